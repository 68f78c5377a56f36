<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Abt_Pic As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmAbout))
        Me.Abt_Pic = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Abt_Pic
        '
        Me.Abt_Pic.Image = CType(resources.GetObject("Abt_Pic.Image"), System.Drawing.Image)
        Me.Abt_Pic.Location = New System.Drawing.Point(0, 0)
        Me.Abt_Pic.Name = "Abt_Pic"
        Me.Abt_Pic.Size = New System.Drawing.Size(568, 424)
        Me.Abt_Pic.TabIndex = 0
        Me.Abt_Pic.TabStop = False
        '
        'FrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(574, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.Abt_Pic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class

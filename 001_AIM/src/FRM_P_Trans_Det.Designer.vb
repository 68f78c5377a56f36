<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_P_Trans_Det
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents P_ID As System.Windows.Forms.ComboBox
    Friend WithEvents BTN_Close As System.Windows.Forms.Button
    Friend WithEvents BTN_New As System.Windows.Forms.Button
    Friend WithEvents View_Summary As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_P_Trans_Det))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.P_Name = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.P_ID = New System.Windows.Forms.ComboBox
        Me.BTN_Close = New System.Windows.Forms.Button
        Me.BTN_New = New System.Windows.Forms.Button
        Me.View_Summary = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.P_Name)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.P_ID)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 72)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'P_Name
        '
        Me.P_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.P_Name.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_Name.ItemHeight = 16
        Me.P_Name.Location = New System.Drawing.Point(8, 40)
        Me.P_Name.Name = "P_Name"
        Me.P_Name.Size = New System.Drawing.Size(280, 24)
        Me.P_Name.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Select Portfolio :"
        '
        'P_ID
        '
        Me.P_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.P_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.P_ID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_ID.ItemHeight = 16
        Me.P_ID.Location = New System.Drawing.Point(240, 8)
        Me.P_ID.Name = "P_ID"
        Me.P_ID.Size = New System.Drawing.Size(48, 24)
        Me.P_ID.TabIndex = 19
        Me.P_ID.Visible = False
        '
        'BTN_Close
        '
        Me.BTN_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Close.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Close.Image = CType(resources.GetObject("BTN_Close.Image"), System.Drawing.Image)
        Me.BTN_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Close.Location = New System.Drawing.Point(224, 96)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(80, 56)
        Me.BTN_Close.TabIndex = 19
        Me.BTN_Close.Text = "&Close"
        Me.BTN_Close.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_New
        '
        Me.BTN_New.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_New.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_New.Image = CType(resources.GetObject("BTN_New.Image"), System.Drawing.Image)
        Me.BTN_New.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_New.Location = New System.Drawing.Point(136, 96)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(80, 56)
        Me.BTN_New.TabIndex = 18
        Me.BTN_New.Text = "&Report"
        Me.BTN_New.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'View_Summary
        '
        Me.View_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.View_Summary.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.View_Summary.Location = New System.Drawing.Point(136, 72)
        Me.View_Summary.Name = "View_Summary"
        Me.View_Summary.Size = New System.Drawing.Size(168, 24)
        Me.View_Summary.TabIndex = 21
        Me.View_Summary.Text = "View Only &Summary"
        '
        'FRM_P_Trans_Det
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 157)
        Me.Controls.Add(Me.View_Summary)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BTN_Close)
        Me.Controls.Add(Me.BTN_New)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_P_Trans_Det"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Portfolio Trading Details Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

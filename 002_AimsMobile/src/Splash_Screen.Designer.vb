Partial Class Splash_Screen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SP_PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Tmr As System.Windows.Forms.Timer
    Friend WithEvents SC_PB As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Splash_Screen))
        Me.SP_PB = New System.Windows.Forms.ProgressBar()
        Me.Tmr = New System.Windows.Forms.Timer()
        Me.SC_PB = New System.Windows.Forms.PictureBox()
        '
        'SP_PB
        '
        Me.SP_PB.Location = New System.Drawing.Point(16, 184)
        Me.SP_PB.Size = New System.Drawing.Size(200, 8)
        '
        'Tmr
        '
        Me.Tmr.Interval = 10
        '
        'SC_PB
        '
        Me.SC_PB.Image = CType(resources.GetObject("SC_PB.Image"), System.Drawing.Image)
        Me.SC_PB.Location = New System.Drawing.Point(16, 40)
        Me.SC_PB.Size = New System.Drawing.Size(200, 128)
        '
        'Splash_Screen
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(254, 318)
        Me.ControlBox = False
        Me.Controls.Add(Me.SC_PB)
        Me.Controls.Add(Me.SP_PB)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(20, 20)
        Me.MinimizeBox = False

    End Sub

End Class

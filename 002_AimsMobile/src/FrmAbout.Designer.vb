<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SC_PB As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents AbtTxt As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmAbout))
        Me.SC_PB = New System.Windows.Forms.PictureBox()
        Me.AbtTxt = New System.Windows.Forms.TextBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MnuClose = New System.Windows.Forms.MenuItem()
        '
        'SC_PB
        '
        Me.SC_PB.Image = CType(resources.GetObject("SC_PB.Image"), System.Drawing.Image)
        Me.SC_PB.Location = New System.Drawing.Point(16, 8)
        Me.SC_PB.Size = New System.Drawing.Size(200, 128)
        '
        'AbtTxt
        '
        Me.AbtTxt.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.AbtTxt.Location = New System.Drawing.Point(8, 136)
        Me.AbtTxt.Multiline = True
        Me.AbtTxt.ReadOnly = True
        Me.AbtTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AbtTxt.Size = New System.Drawing.Size(224, 112)
        Me.AbtTxt.Text = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MnuClose)
        '
        'MnuClose
        '
        Me.MnuClose.Text = "&Close"
        '
        'FrmAbout
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(238, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.AbtTxt)
        Me.Controls.Add(Me.SC_PB)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class

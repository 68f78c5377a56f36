Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents SC_PB As System.Windows.Forms.PictureBox
    Friend WithEvents MainMnu As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Portfolio As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_CP As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_PU As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_AimsAnalyzer As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRpt As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Aims As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExp_Imp As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_AboutAims As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExit As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainFrm))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MainMnu = New System.Windows.Forms.MenuItem
        Me.Mnu_Portfolio = New System.Windows.Forms.MenuItem
        Me.Mnu_CP = New System.Windows.Forms.MenuItem
        Me.Mnu_PU = New System.Windows.Forms.MenuItem
        Me.MnuRpt = New System.Windows.Forms.MenuItem
        Me.Mnu_AimsAnalyzer = New System.Windows.Forms.MenuItem
        Me.Mnu_Aims = New System.Windows.Forms.MenuItem
        Me.MnuExp_Imp = New System.Windows.Forms.MenuItem
        Me.Mnu_AboutAims = New System.Windows.Forms.MenuItem
        Me.MnuExit = New System.Windows.Forms.MenuItem
        Me.SC_PB = New System.Windows.Forms.PictureBox
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MainMnu)
        '
        'MainMnu
        '
        Me.MainMnu.MenuItems.Add(Me.Mnu_Portfolio)
        Me.MainMnu.MenuItems.Add(Me.MnuRpt)
        Me.MainMnu.MenuItems.Add(Me.Mnu_AimsAnalyzer)
        Me.MainMnu.MenuItems.Add(Me.Mnu_Aims)
        Me.MainMnu.MenuItems.Add(Me.MnuExit)
        Me.MainMnu.Text = "Menu"
        '
        'Mnu_Portfolio
        '
        Me.Mnu_Portfolio.MenuItems.Add(Me.Mnu_CP)
        Me.Mnu_Portfolio.MenuItems.Add(Me.Mnu_PU)
        Me.Mnu_Portfolio.Text = "&Portfolio"
        '
        'Mnu_CP
        '
        Me.Mnu_CP.Text = "&Create Portfolio"
        '
        'Mnu_PU
        '
        Me.Mnu_PU.Text = "&Update Portfolio"
        '
        'MnuRpt
        '
        Me.MnuRpt.Text = "&Report"
        '
        'Mnu_AimsAnalyzer
        '
        Me.Mnu_AimsAnalyzer.Text = "&Analyzer"
        '
        'Mnu_Aims
        '
        Me.Mnu_Aims.MenuItems.Add(Me.MnuExp_Imp)
        Me.Mnu_Aims.MenuItems.Add(Me.Mnu_AboutAims)
        Me.Mnu_Aims.Text = "&Aim"
        '
        'MnuExp_Imp
        '
        Me.MnuExp_Imp.Text = "&Export / Import"
        '
        'Mnu_AboutAims
        '
        Me.Mnu_AboutAims.Text = "About &Aims"
        '
        'MnuExit
        '
        Me.MnuExit.Text = "&Exit"
        '
        'SC_PB
        '
        Me.SC_PB.Image = CType(resources.GetObject("SC_PB.Image"), System.Drawing.Image)
        Me.SC_PB.Location = New System.Drawing.Point(16, 40)
        Me.SC_PB.Size = New System.Drawing.Size(200, 128)
        '
        'MainFrm
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(225, Byte), CType(240, Byte), CType(251, Byte))
        Me.ClientSize = New System.Drawing.Size(234, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.SC_PB)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Aimotionless Investment Manager"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class

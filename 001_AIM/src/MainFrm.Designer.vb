<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AIMBrowser As System.Windows.Forms.WebBrowser

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainMnu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuPortfolio As System.Windows.Forms.MenuItem
    Friend WithEvents MnuWCNP As System.Windows.Forms.MenuItem
    Friend WithEvents MnuWAPT As System.Windows.Forms.MenuItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents MnuAnalyzer As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAimsAnalyzer As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAims As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRpt As System.Windows.Forms.MenuItem
    Friend WithEvents MnuRpt_P_T_List As System.Windows.Forms.MenuItem
    Friend WithEvents msnu_help As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_hlp_pdf As System.Windows.Forms.MenuItem
    Friend WithEvents MNUPM As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MNUImpExp As System.Windows.Forms.MenuItem
    Friend WithEvents MNUAbout As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.MainMnu = New System.Windows.Forms.MainMenu(Me.components)
        Me.MnuAims = New System.Windows.Forms.MenuItem
        Me.MNUAbout = New System.Windows.Forms.MenuItem
        Me.MnuExit = New System.Windows.Forms.MenuItem
        Me.MnuPortfolio = New System.Windows.Forms.MenuItem
        Me.MnuWCNP = New System.Windows.Forms.MenuItem
        Me.MnuWAPT = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MNUPM = New System.Windows.Forms.MenuItem
        Me.MnuAnalyzer = New System.Windows.Forms.MenuItem
        Me.MnuAimsAnalyzer = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MNUImpExp = New System.Windows.Forms.MenuItem
        Me.MnuRpt = New System.Windows.Forms.MenuItem
        Me.MnuRpt_P_T_List = New System.Windows.Forms.MenuItem
        Me.msnu_help = New System.Windows.Forms.MenuItem
        Me.mnu_hlp_pdf = New System.Windows.Forms.MenuItem
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.AIMBrowser = New System.Windows.Forms.WebBrowser
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMnu
        '
        Me.MainMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAims, Me.MnuPortfolio, Me.MnuAnalyzer, Me.MenuItem1, Me.MnuRpt, Me.msnu_help})
        '
        'MnuAims
        '
        Me.MnuAims.Index = 0
        Me.MnuAims.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MNUAbout, Me.MnuExit})
        Me.MnuAims.Text = "&AIM"
        '
        'MNUAbout
        '
        Me.MNUAbout.Index = 0
        Me.MNUAbout.Text = "&About"
        '
        'MnuExit
        '
        Me.MnuExit.Index = 1
        Me.MnuExit.Text = "E&xit"
        '
        'MnuPortfolio
        '
        Me.MnuPortfolio.Index = 1
        Me.MnuPortfolio.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuWCNP, Me.MnuWAPT, Me.MenuItem10, Me.MNUPM})
        Me.MnuPortfolio.Text = "&Portfolio"
        '
        'MnuWCNP
        '
        Me.MnuWCNP.Index = 0
        Me.MnuWCNP.Text = "&Create New Portfolio"
        '
        'MnuWAPT
        '
        Me.MnuWAPT.Index = 1
        Me.MnuWAPT.Text = "&Update Portfolio"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Text = "-"
        '
        'MNUPM
        '
        Me.MNUPM.Index = 3
        Me.MNUPM.Text = "&Edit Portfolio"
        '
        'MnuAnalyzer
        '
        Me.MnuAnalyzer.Index = 2
        Me.MnuAnalyzer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAimsAnalyzer})
        Me.MnuAnalyzer.Text = "&Analyzer"
        '
        'MnuAimsAnalyzer
        '
        Me.MnuAimsAnalyzer.Index = 0
        Me.MnuAimsAnalyzer.Text = "Aim's Analyzer"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MNUImpExp})
        Me.MenuItem1.Text = "&Tools"
        '
        'MNUImpExp
        '
        Me.MNUImpExp.Index = 0
        Me.MNUImpExp.Text = "&Export / Import"
        '
        'MnuRpt
        '
        Me.MnuRpt.Index = 4
        Me.MnuRpt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuRpt_P_T_List})
        Me.MnuRpt.Text = "&Reports and Charts"
        '
        'MnuRpt_P_T_List
        '
        Me.MnuRpt_P_T_List.Index = 0
        Me.MnuRpt_P_T_List.Text = "My Portfolio(s) Details"
        '
        'msnu_help
        '
        Me.msnu_help.Index = 5
        Me.msnu_help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu_hlp_pdf})
        Me.msnu_help.Text = "&Help"
        '
        'mnu_hlp_pdf
        '
        Me.mnu_hlp_pdf.Index = 0
        Me.mnu_hlp_pdf.Text = "User Guide - PDF"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(0, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 525)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(693, 62)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.AIMBrowser)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(693, 463)
        Me.Panel1.TabIndex = 9
        '
        'AIMBrowser
        '
        Me.AIMBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AIMBrowser.IsWebBrowserContextMenuEnabled = False
        Me.AIMBrowser.Location = New System.Drawing.Point(0, 0)
        Me.AIMBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.AIMBrowser.Name = "AIMBrowser"
        Me.AIMBrowser.Size = New System.Drawing.Size(691, 461)
        Me.AIMBrowser.TabIndex = 7
        Me.AIMBrowser.Url = New System.Uri("http://www.investmanager.example/Ad.cfm", System.UriKind.Absolute)
        Me.AIMBrowser.WebBrowserShortcutsEnabled = False
        '
        'MainFrm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(696, 525)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Splitter1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMnu
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aimotionless Investment Manager"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

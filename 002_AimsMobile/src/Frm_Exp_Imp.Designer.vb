Partial Class Frm_Exp_Imp
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Exp_Tab As System.Windows.Forms.TabControl
    Friend WithEvents TP0 As System.Windows.Forms.TabPage
    Friend WithEvents TP0_Lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP0_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP1 As System.Windows.Forms.TabPage
    Friend WithEvents TP1_Lbl1 As System.Windows.Forms.Label
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    Friend WithEvents TP1_Lbl0 As System.Windows.Forms.Label
    Friend WithEvents RD0 As System.Windows.Forms.RadioButton
    Friend WithEvents TP2 As System.Windows.Forms.TabPage
    Friend WithEvents TP2_P_ID As System.Windows.Forms.ComboBox
    Friend WithEvents TP2_PD As System.Windows.Forms.TextBox
    Friend WithEvents TP2_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents TP2_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP3 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents tp3_lbl1 As System.Windows.Forms.Label
    Friend WithEvents DataFile As System.Windows.Forms.TextBox
    Friend WithEvents tp3_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents TP4_Lbl5_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl4_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl3_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl2_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl1_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl3 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl5 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl4 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl2 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl0 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MnuClose As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MnuClose = New System.Windows.Forms.MenuItem
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Exp_Tab = New System.Windows.Forms.TabControl
        Me.TP0 = New System.Windows.Forms.TabPage
        Me.TP0_Lbl0 = New System.Windows.Forms.Label
        Me.TP0_lbl1 = New System.Windows.Forms.Label
        Me.TP1 = New System.Windows.Forms.TabPage
        Me.TP1_Lbl1 = New System.Windows.Forms.Label
        Me.RD1 = New System.Windows.Forms.RadioButton
        Me.TP1_Lbl0 = New System.Windows.Forms.Label
        Me.RD0 = New System.Windows.Forms.RadioButton
        Me.TP2 = New System.Windows.Forms.TabPage
        Me.TP2_P_ID = New System.Windows.Forms.ComboBox
        Me.TP2_PD = New System.Windows.Forms.TextBox
        Me.TP2_P_Name = New System.Windows.Forms.ComboBox
        Me.TP2_lbl1 = New System.Windows.Forms.Label
        Me.TP2_lbl0 = New System.Windows.Forms.Label
        Me.TP3 = New System.Windows.Forms.TabPage
        Me.Btn_Browse = New System.Windows.Forms.Button
        Me.tp3_lbl1 = New System.Windows.Forms.Label
        Me.DataFile = New System.Windows.Forms.TextBox
        Me.tp3_lbl0 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.TP4_Lbl5_V = New System.Windows.Forms.Label
        Me.TP4_Lbl4_V = New System.Windows.Forms.Label
        Me.TP4_Lbl3_V = New System.Windows.Forms.Label
        Me.TP4_Lbl2_V = New System.Windows.Forms.Label
        Me.TP4_Lbl1_V = New System.Windows.Forms.Label
        Me.TP4_Lbl1 = New System.Windows.Forms.Label
        Me.TP4_Lbl3 = New System.Windows.Forms.Label
        Me.TP4_Lbl5 = New System.Windows.Forms.Label
        Me.TP4_Lbl4 = New System.Windows.Forms.Label
        Me.TP4_Lbl2 = New System.Windows.Forms.Label
        Me.TP4_Lbl0 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Back = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MnuClose)
        '
        'MnuClose
        '
        Me.MnuClose.Text = "&Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "AimExported.xml"
        Me.OpenFileDialog1.Filter = "xml files (*.xml)|*.xml"
        '
        'Exp_Tab
        '
        Me.Exp_Tab.Controls.Add(Me.TP0)
        Me.Exp_Tab.Controls.Add(Me.TP1)
        Me.Exp_Tab.Controls.Add(Me.TP2)
        Me.Exp_Tab.Controls.Add(Me.TP3)
        Me.Exp_Tab.Controls.Add(Me.TP4)
        Me.Exp_Tab.Location = New System.Drawing.Point(0, 24)
        Me.Exp_Tab.SelectedIndex = 0
        Me.Exp_Tab.Size = New System.Drawing.Size(256, 272)
        '
        'TP0
        '
        Me.TP0.Controls.Add(Me.TP0_Lbl0)
        Me.TP0.Controls.Add(Me.TP0_lbl1)
        Me.TP0.Location = New System.Drawing.Point(4, 22)
        Me.TP0.Size = New System.Drawing.Size(248, 246)
        Me.TP0.Text = "Start"
        '
        'TP0_Lbl0
        '
        Me.TP0_Lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TP0_Lbl0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.TP0_Lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP0_Lbl0.Size = New System.Drawing.Size(192, 20)
        Me.TP0_Lbl0.Text = "Auto Content Wizard"
        '
        'TP0_lbl1
        '
        Me.TP0_lbl1.Location = New System.Drawing.Point(8, 32)
        Me.TP0_lbl1.Size = New System.Drawing.Size(232, 160)
        Me.TP0_lbl1.Text = "Import /Export your data to and fro from any device or PC. (This feature is very u" & _
            "seful when traveling or away from home/office)"
        '
        'TP1
        '
        Me.TP1.Controls.Add(Me.TP1_Lbl1)
        Me.TP1.Controls.Add(Me.RD1)
        Me.TP1.Controls.Add(Me.TP1_Lbl0)
        Me.TP1.Controls.Add(Me.RD0)
        Me.TP1.Location = New System.Drawing.Point(4, 22)
        Me.TP1.Size = New System.Drawing.Size(248, 246)
        Me.TP1.Text = "EI"
        '
        'TP1_Lbl1
        '
        Me.TP1_Lbl1.Location = New System.Drawing.Point(8, 104)
        Me.TP1_Lbl1.Size = New System.Drawing.Size(192, 40)
        Me.TP1_Lbl1.Text = "Import portfolio information on this device / PC"
        '
        'RD1
        '
        Me.RD1.Location = New System.Drawing.Point(8, 80)
        Me.RD1.Size = New System.Drawing.Size(80, 24)
        Me.RD1.Text = "Import"
        '
        'TP1_Lbl0
        '
        Me.TP1_Lbl0.Location = New System.Drawing.Point(8, 32)
        Me.TP1_Lbl0.Size = New System.Drawing.Size(192, 40)
        Me.TP1_Lbl0.Text = "Export your portfolio information on other device / PC"
        '
        'RD0
        '
        Me.RD0.Checked = True
        Me.RD0.Location = New System.Drawing.Point(8, 8)
        Me.RD0.Size = New System.Drawing.Size(80, 24)
        Me.RD0.Text = "Export"
        '
        'TP2
        '
        Me.TP2.Controls.Add(Me.TP2_P_ID)
        Me.TP2.Controls.Add(Me.TP2_PD)
        Me.TP2.Controls.Add(Me.TP2_P_Name)
        Me.TP2.Controls.Add(Me.TP2_lbl1)
        Me.TP2.Controls.Add(Me.TP2_lbl0)
        Me.TP2.Location = New System.Drawing.Point(4, 22)
        Me.TP2.Size = New System.Drawing.Size(248, 246)
        Me.TP2.Text = "SP"
        '
        'TP2_P_ID
        '
        Me.TP2_P_ID.Location = New System.Drawing.Point(16, 176)
        Me.TP2_P_ID.Size = New System.Drawing.Size(48, 22)
        Me.TP2_P_ID.Visible = False
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PD.Location = New System.Drawing.Point(8, 72)
        Me.TP2_PD.MaxLength = 50
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.ReadOnly = True
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(200, 96)
        Me.TP2_PD.Text = ""
        '
        'TP2_P_Name
        '
        Me.TP2_P_Name.Location = New System.Drawing.Point(8, 24)
        Me.TP2_P_Name.Size = New System.Drawing.Size(200, 22)
        '
        'TP2_lbl1
        '
        Me.TP2_lbl1.Location = New System.Drawing.Point(8, 56)
        Me.TP2_lbl1.Size = New System.Drawing.Size(122, 15)
        Me.TP2_lbl1.Text = "Portfolio Description :"
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP2_lbl0.Size = New System.Drawing.Size(94, 15)
        Me.TP2_lbl0.Text = "Select Portfolio :"
        '
        'TP3
        '
        Me.TP3.Controls.Add(Me.Btn_Browse)
        Me.TP3.Controls.Add(Me.tp3_lbl1)
        Me.TP3.Controls.Add(Me.DataFile)
        Me.TP3.Controls.Add(Me.tp3_lbl0)
        Me.TP3.Location = New System.Drawing.Point(4, 22)
        Me.TP3.Size = New System.Drawing.Size(248, 246)
        Me.TP3.Text = "SPF"
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Location = New System.Drawing.Point(160, 32)
        Me.Btn_Browse.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Browse.Text = "B"
        '
        'tp3_lbl1
        '
        Me.tp3_lbl1.Location = New System.Drawing.Point(8, 56)
        Me.tp3_lbl1.Size = New System.Drawing.Size(224, 15)
        Me.tp3_lbl1.Text = "Default file name : AimExported.xml"
        '
        'DataFile
        '
        Me.DataFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DataFile.Location = New System.Drawing.Point(8, 32)
        Me.DataFile.MaxLength = 500
        Me.DataFile.ReadOnly = True
        Me.DataFile.Size = New System.Drawing.Size(152, 22)
        Me.DataFile.Text = ""
        '
        'tp3_lbl0
        '
        Me.tp3_lbl0.ForeColor = System.Drawing.Color.Black
        Me.tp3_lbl0.Location = New System.Drawing.Point(8, 16)
        Me.tp3_lbl0.Size = New System.Drawing.Size(232, 15)
        Me.tp3_lbl0.Text = "Select Aim Exported File :"
        '
        'TP4
        '
        Me.TP4.Controls.Add(Me.TP4_Lbl5_V)
        Me.TP4.Controls.Add(Me.TP4_Lbl4_V)
        Me.TP4.Controls.Add(Me.TP4_Lbl3_V)
        Me.TP4.Controls.Add(Me.TP4_Lbl2_V)
        Me.TP4.Controls.Add(Me.TP4_Lbl1_V)
        Me.TP4.Controls.Add(Me.TP4_Lbl1)
        Me.TP4.Controls.Add(Me.TP4_Lbl3)
        Me.TP4.Controls.Add(Me.TP4_Lbl5)
        Me.TP4.Controls.Add(Me.TP4_Lbl4)
        Me.TP4.Controls.Add(Me.TP4_Lbl2)
        Me.TP4.Controls.Add(Me.TP4_Lbl0)
        Me.TP4.Location = New System.Drawing.Point(4, 22)
        Me.TP4.Size = New System.Drawing.Size(248, 246)
        Me.TP4.Text = "Finish"
        '
        'TP4_Lbl5_V
        '
        Me.TP4_Lbl5_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl5_V.Location = New System.Drawing.Point(104, 136)
        Me.TP4_Lbl5_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_Lbl5_V.Text = "2 / 5"
        '
        'TP4_Lbl4_V
        '
        Me.TP4_Lbl4_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl4_V.Location = New System.Drawing.Point(104, 112)
        Me.TP4_Lbl4_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_Lbl4_V.Text = "12"
        '
        'TP4_Lbl3_V
        '
        Me.TP4_Lbl3_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl3_V.Location = New System.Drawing.Point(104, 88)
        Me.TP4_Lbl3_V.Size = New System.Drawing.Size(136, 15)
        Me.TP4_Lbl3_V.Text = "Conservative"
        '
        'TP4_Lbl2_V
        '
        Me.TP4_Lbl2_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl2_V.Location = New System.Drawing.Point(104, 64)
        Me.TP4_Lbl2_V.Size = New System.Drawing.Size(136, 15)
        Me.TP4_Lbl2_V.Text = "Jordan"
        '
        'TP4_Lbl1_V
        '
        Me.TP4_Lbl1_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl1_V.Location = New System.Drawing.Point(104, 40)
        Me.TP4_Lbl1_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_Lbl1_V.Text = "01-JAN-2005"
        '
        'TP4_Lbl1
        '
        Me.TP4_Lbl1.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl1.Location = New System.Drawing.Point(16, 40)
        Me.TP4_Lbl1.Size = New System.Drawing.Size(87, 15)
        Me.TP4_Lbl1.Text = "Portfolio Date :"
        '
        'TP4_Lbl3
        '
        Me.TP4_Lbl3.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl3.Location = New System.Drawing.Point(14, 88)
        Me.TP4_Lbl3.Size = New System.Drawing.Size(88, 15)
        Me.TP4_Lbl3.Text = "Portfolio Type :"
        '
        'TP4_Lbl5
        '
        Me.TP4_Lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl5.Location = New System.Drawing.Point(5, 136)
        Me.TP4_Lbl5.Size = New System.Drawing.Size(96, 15)
        Me.TP4_Lbl5.Text = "Total Securities :"
        '
        'TP4_Lbl4
        '
        Me.TP4_Lbl4.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl4.Location = New System.Drawing.Point(21, 112)
        Me.TP4_Lbl4.Size = New System.Drawing.Size(81, 15)
        Me.TP4_Lbl4.Text = "Total Trades :"
        '
        'TP4_Lbl2
        '
        Me.TP4_Lbl2.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl2.Location = New System.Drawing.Point(19, 64)
        Me.TP4_Lbl2.Size = New System.Drawing.Size(85, 15)
        Me.TP4_Lbl2.Text = "Portfolio Title :"
        '
        'TP4_Lbl0
        '
        Me.TP4_Lbl0.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP4_Lbl0.Size = New System.Drawing.Size(187, 15)
        Me.TP4_Lbl0.Text = "Imported Information Summary :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btn_Next)
        Me.Panel1.Controls.Add(Me.Btn_Back)
        Me.Panel1.Location = New System.Drawing.Point(0, 245)
        Me.Panel1.Size = New System.Drawing.Size(256, 24)
        '
        'Btn_Next
        '
        Me.Btn_Next.Location = New System.Drawing.Point(120, 0)
        Me.Btn_Next.Size = New System.Drawing.Size(56, 24)
        Me.Btn_Next.Text = "&Next"
        '
        'Btn_Back
        '
        Me.Btn_Back.Location = New System.Drawing.Point(64, 0)
        Me.Btn_Back.Size = New System.Drawing.Size(56, 24)
        Me.Btn_Back.Text = "&Back"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "AimExported.xml"
        Me.SaveFileDialog1.Filter = "xml files (*.xml)|*.xml"
        '
        'Frm_Exp_Imp
        '
        Me.ClientSize = New System.Drawing.Size(258, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Exp_Tab)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Import / Export"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class

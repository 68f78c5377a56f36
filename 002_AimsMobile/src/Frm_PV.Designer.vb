Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Mnu_Close = New System.Windows.Forms.MenuItem
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.W_TC = New System.Windows.Forms.TabControl
        Me.Tp0 = New System.Windows.Forms.TabPage
        Me.tb0_lbl1 = New System.Windows.Forms.Label
        Me.Tp0_lbl00 = New System.Windows.Forms.Label
        Me.Tp0_lbl1 = New System.Windows.Forms.Label
        Me.Tp1 = New System.Windows.Forms.TabPage
        Me.TP2_PD = New System.Windows.Forms.TextBox
        Me.TP1_P_Security = New System.Windows.Forms.TextBox
        Me.TP1_P_Currency = New System.Windows.Forms.TextBox
        Me.TP1_P_Auto_cash = New System.Windows.Forms.TextBox
        Me.TP1_P_I_Cash = New System.Windows.Forms.TextBox
        Me.TP1_P_Mode = New System.Windows.Forms.TextBox
        Me.TP1_P_DT = New System.Windows.Forms.TextBox
        Me.TP1_P_ID = New System.Windows.Forms.ComboBox
        Me.TP1_P_Name = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TP2_lbl0 = New System.Windows.Forms.Label
        Me.Tp2 = New System.Windows.Forms.TabPage
        Me.Btn_Internet_Rate = New System.Windows.Forms.Button
        Me.TB3_SecSR5 = New System.Windows.Forms.TextBox
        Me.TB3_SecSR4 = New System.Windows.Forms.TextBox
        Me.TB3_SecSR3 = New System.Windows.Forms.TextBox
        Me.TB3_SecSR2 = New System.Windows.Forms.TextBox
        Me.TB3_SecS5 = New System.Windows.Forms.TextBox
        Me.TB3_SecS4 = New System.Windows.Forms.TextBox
        Me.TB3_SecS3 = New System.Windows.Forms.TextBox
        Me.TB3_SecS2 = New System.Windows.Forms.TextBox
        Me.TB3_Sec_Lbl5 = New System.Windows.Forms.Label
        Me.TB3_Sec_Lbl4 = New System.Windows.Forms.Label
        Me.TB3_Sec_Lbl3 = New System.Windows.Forms.Label
        Me.TB3_Sec_Lbl2 = New System.Windows.Forms.Label
        Me.TB3_Sec_Lbl1 = New System.Windows.Forms.Label
        Me.TB3_SecSR1 = New System.Windows.Forms.TextBox
        Me.TB3_SecS1 = New System.Windows.Forms.TextBox
        Me.Tp0_lbl2 = New System.Windows.Forms.Label
        Me.TP3_lbl5 = New System.Windows.Forms.Label
        Me.TB3_SecSum = New System.Windows.Forms.TextBox
        Me.TP3_lbl01 = New System.Windows.Forms.Label
        Me.Tp3_lbl1 = New System.Windows.Forms.Label
        Me.Tp3 = New System.Windows.Forms.TabPage
        Me.TP4_lbl5 = New System.Windows.Forms.Label
        Me.More_Invested_Cash = New System.Windows.Forms.TextBox
        Me.TP4_lbl4 = New System.Windows.Forms.Label
        Me.TP4_lbl_IsCashAvail_V = New System.Windows.Forms.Label
        Me.TP4_lbl_IsCashAvail = New System.Windows.Forms.Label
        Me.Tp4_withd_cash = New System.Windows.Forms.TextBox
        Me.TP4_lbl3 = New System.Windows.Forms.Label
        Me.TP4_lbl2 = New System.Windows.Forms.Label
        Me.Tp4_ad_cash = New System.Windows.Forms.TextBox
        Me.TP4_lbl01 = New System.Windows.Forms.Label
        Me.Tp4_Brok_Comi = New System.Windows.Forms.TextBox
        Me.TP4_lbl0 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.Lbl_Auto_Invest = New System.Windows.Forms.Label
        Me.Tp5_lbl3 = New System.Windows.Forms.Label
        Me.Aims_Recom = New System.Windows.Forms.Label
        Me.Lbl_Finish = New System.Windows.Forms.Label
        Me.Tp5_lbl1 = New System.Windows.Forms.Label
        Me.Auto_Invest = New System.Windows.Forms.CheckBox
        Me.SN = New System.Windows.Forms.TextBox
        Me.LSI_PORTFOLIO_VALUE = New System.Windows.Forms.TextBox
        Me.PORTFOLIO_VALUE = New System.Windows.Forms.TextBox
        Me.MRKT_ORDER_BELOW = New System.Windows.Forms.TextBox
        Me.MRKT_ORDER = New System.Windows.Forms.TextBox
        Me.ADVICE = New System.Windows.Forms.TextBox
        Me.BUY_SELL_HOLD = New System.Windows.Forms.TextBox
        Me.PORTFOLIO_CONTROL = New System.Windows.Forms.TextBox
        Me.CASH = New System.Windows.Forms.TextBox
        Me.SHR_SOLD = New System.Windows.Forms.TextBox
        Me.SHR_BOT = New System.Windows.Forms.TextBox
        Me.SHR_OWNED = New System.Windows.Forms.TextBox
        Me.SAFE = New System.Windows.Forms.TextBox
        Me.STK_VALUE = New System.Windows.Forms.TextBox
        Me.TP4_PSV = New System.Windows.Forms.Label
        Me.TP4_PCR = New System.Windows.Forms.Label
        Me.TP4_PV = New System.Windows.Forms.Label
        Me.TP4_PDate = New System.Windows.Forms.Label
        Me.TP4_PDate_V = New System.Windows.Forms.Label
        Me.TP4_PSV_V = New System.Windows.Forms.Label
        Me.TP4_PCR_V = New System.Windows.Forms.Label
        Me.TP4_PV_V = New System.Windows.Forms.Label
        Me.TP4_PSO = New System.Windows.Forms.Label
        Me.TP4_PSB = New System.Windows.Forms.Label
        Me.TP4_PSS = New System.Windows.Forms.Label
        Me.TP4_PC = New System.Windows.Forms.Label
        Me.TP4_PSO_V = New System.Windows.Forms.Label
        Me.TP4_PSB_V = New System.Windows.Forms.Label
        Me.TP4_PSS_V = New System.Windows.Forms.Label
        Me.TP4_PC_V = New System.Windows.Forms.Label
        Me.TP4_PAction_V = New System.Windows.Forms.Label
        Me.TP4_PAction = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Back = New System.Windows.Forms.Button
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.Mnu_Close)
        '
        'Mnu_Close
        '
        Me.Mnu_Close.Text = "&Cancel"
        '
        'W_TC
        '
        Me.W_TC.Controls.Add(Me.Tp0)
        Me.W_TC.Controls.Add(Me.Tp1)
        Me.W_TC.Controls.Add(Me.Tp2)
        Me.W_TC.Controls.Add(Me.Tp3)
        Me.W_TC.Controls.Add(Me.TP4)
        Me.W_TC.Location = New System.Drawing.Point(0, 24)
        Me.W_TC.SelectedIndex = 0
        Me.W_TC.Size = New System.Drawing.Size(240, 272)
        '
        'Tp0
        '
        Me.Tp0.Controls.Add(Me.tb0_lbl1)
        Me.Tp0.Controls.Add(Me.Tp0_lbl00)
        Me.Tp0.Controls.Add(Me.Tp0_lbl1)
        Me.Tp0.Location = New System.Drawing.Point(4, 22)
        Me.Tp0.Size = New System.Drawing.Size(232, 246)
        Me.Tp0.Text = "Start"
        '
        'tb0_lbl1
        '
        Me.tb0_lbl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tb0_lbl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.tb0_lbl1.Location = New System.Drawing.Point(8, 8)
        Me.tb0_lbl1.Size = New System.Drawing.Size(144, 15)
        Me.tb0_lbl1.Text = "Auto Content Wizard"
        '
        'Tp0_lbl00
        '
        Me.Tp0_lbl00.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Tp0_lbl00.Location = New System.Drawing.Point(8, 128)
        Me.Tp0_lbl00.Size = New System.Drawing.Size(216, 56)
        Me.Tp0_lbl00.Text = """How To Make $1000000 In The Stock Market Automatically!"""
        Me.Tp0_lbl00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tp0_lbl1
        '
        Me.Tp0_lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Tp0_lbl1.Location = New System.Drawing.Point(8, 32)
        Me.Tp0_lbl1.Size = New System.Drawing.Size(216, 96)
        Me.Tp0_lbl1.Text = "This Wizard will update the rates of your existing securities in each of your por" & _
            "tfolios and will generate a buy /sell/ hold order using the same algorithms whic" & _
            "h are found in Robert Lichello’s best selling book"
        Me.Tp0_lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tp1
        '
        Me.Tp1.Controls.Add(Me.TP2_PD)
        Me.Tp1.Controls.Add(Me.TP1_P_Security)
        Me.Tp1.Controls.Add(Me.TP1_P_Currency)
        Me.Tp1.Controls.Add(Me.TP1_P_Auto_cash)
        Me.Tp1.Controls.Add(Me.TP1_P_I_Cash)
        Me.Tp1.Controls.Add(Me.TP1_P_Mode)
        Me.Tp1.Controls.Add(Me.TP1_P_DT)
        Me.Tp1.Controls.Add(Me.TP1_P_ID)
        Me.Tp1.Controls.Add(Me.TP1_P_Name)
        Me.Tp1.Controls.Add(Me.Label4)
        Me.Tp1.Controls.Add(Me.TP2_lbl0)
        Me.Tp1.Location = New System.Drawing.Point(4, 22)
        Me.Tp1.Size = New System.Drawing.Size(232, 246)
        Me.Tp1.Text = "Select Portfolio"
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PD.Location = New System.Drawing.Point(8, 72)
        Me.TP2_PD.MaxLength = 50
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.ReadOnly = True
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(208, 96)
        Me.TP2_PD.Text = ""
        '
        'TP1_P_Security
        '
        Me.TP1_P_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Security.Location = New System.Drawing.Point(64, 208)
        Me.TP1_P_Security.MaxLength = 20
        Me.TP1_P_Security.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_Security.Text = ""
        Me.TP1_P_Security.Visible = False
        '
        'TP1_P_Currency
        '
        Me.TP1_P_Currency.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Currency.Location = New System.Drawing.Point(56, 208)
        Me.TP1_P_Currency.MaxLength = 20
        Me.TP1_P_Currency.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_Currency.Text = ""
        Me.TP1_P_Currency.Visible = False
        '
        'TP1_P_Auto_cash
        '
        Me.TP1_P_Auto_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Auto_cash.Location = New System.Drawing.Point(48, 208)
        Me.TP1_P_Auto_cash.MaxLength = 20
        Me.TP1_P_Auto_cash.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_Auto_cash.Text = ""
        Me.TP1_P_Auto_cash.Visible = False
        '
        'TP1_P_I_Cash
        '
        Me.TP1_P_I_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_I_Cash.Location = New System.Drawing.Point(40, 208)
        Me.TP1_P_I_Cash.MaxLength = 20
        Me.TP1_P_I_Cash.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_I_Cash.Text = ""
        Me.TP1_P_I_Cash.Visible = False
        '
        'TP1_P_Mode
        '
        Me.TP1_P_Mode.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Mode.Location = New System.Drawing.Point(32, 208)
        Me.TP1_P_Mode.MaxLength = 20
        Me.TP1_P_Mode.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_Mode.Text = ""
        Me.TP1_P_Mode.Visible = False
        '
        'TP1_P_DT
        '
        Me.TP1_P_DT.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_DT.Location = New System.Drawing.Point(24, 208)
        Me.TP1_P_DT.MaxLength = 20
        Me.TP1_P_DT.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_DT.Text = ""
        Me.TP1_P_DT.Visible = False
        '
        'TP1_P_ID
        '
        Me.TP1_P_ID.Location = New System.Drawing.Point(16, 208)
        Me.TP1_P_ID.Size = New System.Drawing.Size(112, 22)
        Me.TP1_P_ID.Visible = False
        '
        'TP1_P_Name
        '
        Me.TP1_P_Name.Location = New System.Drawing.Point(8, 24)
        Me.TP1_P_Name.Size = New System.Drawing.Size(208, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Size = New System.Drawing.Size(122, 15)
        Me.Label4.Text = "Portfolio Description :"
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP2_lbl0.Size = New System.Drawing.Size(94, 15)
        Me.TP2_lbl0.Text = "Select Portfolio :"
        '
        'Tp2
        '
        Me.Tp2.Controls.Add(Me.Btn_Internet_Rate)
        Me.Tp2.Controls.Add(Me.TB3_SecSR5)
        Me.Tp2.Controls.Add(Me.TB3_SecSR4)
        Me.Tp2.Controls.Add(Me.TB3_SecSR3)
        Me.Tp2.Controls.Add(Me.TB3_SecSR2)
        Me.Tp2.Controls.Add(Me.TB3_SecS5)
        Me.Tp2.Controls.Add(Me.TB3_SecS4)
        Me.Tp2.Controls.Add(Me.TB3_SecS3)
        Me.Tp2.Controls.Add(Me.TB3_SecS2)
        Me.Tp2.Controls.Add(Me.TB3_Sec_Lbl5)
        Me.Tp2.Controls.Add(Me.TB3_Sec_Lbl4)
        Me.Tp2.Controls.Add(Me.TB3_Sec_Lbl3)
        Me.Tp2.Controls.Add(Me.TB3_Sec_Lbl2)
        Me.Tp2.Controls.Add(Me.TB3_Sec_Lbl1)
        Me.Tp2.Controls.Add(Me.TB3_SecSR1)
        Me.Tp2.Controls.Add(Me.TB3_SecS1)
        Me.Tp2.Controls.Add(Me.Tp0_lbl2)
        Me.Tp2.Controls.Add(Me.TP3_lbl5)
        Me.Tp2.Controls.Add(Me.TB3_SecSum)
        Me.Tp2.Controls.Add(Me.TP3_lbl01)
        Me.Tp2.Controls.Add(Me.Tp3_lbl1)
        Me.Tp2.Location = New System.Drawing.Point(4, 22)
        Me.Tp2.Size = New System.Drawing.Size(232, 246)
        Me.Tp2.Text = "Update Portfolio"
        '
        'Btn_Internet_Rate
        '
        Me.Btn_Internet_Rate.Location = New System.Drawing.Point(168, 32)
        Me.Btn_Internet_Rate.Size = New System.Drawing.Size(26, 22)
        Me.Btn_Internet_Rate.Text = "R"
        '
        'TB3_SecSR5
        '
        Me.TB3_SecSR5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR5.Location = New System.Drawing.Point(104, 128)
        Me.TB3_SecSR5.MaxLength = 12
        Me.TB3_SecSR5.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecSR5.Text = ""
        Me.TB3_SecSR5.Visible = False
        '
        'TB3_SecSR4
        '
        Me.TB3_SecSR4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR4.Location = New System.Drawing.Point(104, 104)
        Me.TB3_SecSR4.MaxLength = 12
        Me.TB3_SecSR4.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecSR4.Text = ""
        Me.TB3_SecSR4.Visible = False
        '
        'TB3_SecSR3
        '
        Me.TB3_SecSR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR3.Location = New System.Drawing.Point(104, 80)
        Me.TB3_SecSR3.MaxLength = 12
        Me.TB3_SecSR3.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecSR3.Text = ""
        Me.TB3_SecSR3.Visible = False
        '
        'TB3_SecSR2
        '
        Me.TB3_SecSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR2.Location = New System.Drawing.Point(104, 56)
        Me.TB3_SecSR2.MaxLength = 12
        Me.TB3_SecSR2.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecSR2.Text = ""
        Me.TB3_SecSR2.Visible = False
        '
        'TB3_SecS5
        '
        Me.TB3_SecS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecS5.Enabled = False
        Me.TB3_SecS5.Location = New System.Drawing.Point(32, 128)
        Me.TB3_SecS5.MaxLength = 10
        Me.TB3_SecS5.ReadOnly = True
        Me.TB3_SecS5.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecS5.Text = ""
        Me.TB3_SecS5.Visible = False
        '
        'TB3_SecS4
        '
        Me.TB3_SecS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecS4.Enabled = False
        Me.TB3_SecS4.Location = New System.Drawing.Point(32, 104)
        Me.TB3_SecS4.MaxLength = 10
        Me.TB3_SecS4.ReadOnly = True
        Me.TB3_SecS4.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecS4.Text = ""
        Me.TB3_SecS4.Visible = False
        '
        'TB3_SecS3
        '
        Me.TB3_SecS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecS3.Enabled = False
        Me.TB3_SecS3.Location = New System.Drawing.Point(32, 80)
        Me.TB3_SecS3.MaxLength = 10
        Me.TB3_SecS3.ReadOnly = True
        Me.TB3_SecS3.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecS3.Text = ""
        Me.TB3_SecS3.Visible = False
        '
        'TB3_SecS2
        '
        Me.TB3_SecS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecS2.Enabled = False
        Me.TB3_SecS2.Location = New System.Drawing.Point(32, 56)
        Me.TB3_SecS2.MaxLength = 10
        Me.TB3_SecS2.ReadOnly = True
        Me.TB3_SecS2.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecS2.Text = ""
        Me.TB3_SecS2.Visible = False
        '
        'TB3_Sec_Lbl5
        '
        Me.TB3_Sec_Lbl5.Location = New System.Drawing.Point(8, 128)
        Me.TB3_Sec_Lbl5.Size = New System.Drawing.Size(20, 15)
        Me.TB3_Sec_Lbl5.Text = "5 -"
        Me.TB3_Sec_Lbl5.Visible = False
        '
        'TB3_Sec_Lbl4
        '
        Me.TB3_Sec_Lbl4.Location = New System.Drawing.Point(8, 104)
        Me.TB3_Sec_Lbl4.Size = New System.Drawing.Size(20, 15)
        Me.TB3_Sec_Lbl4.Text = "4 -"
        Me.TB3_Sec_Lbl4.Visible = False
        '
        'TB3_Sec_Lbl3
        '
        Me.TB3_Sec_Lbl3.Location = New System.Drawing.Point(8, 80)
        Me.TB3_Sec_Lbl3.Size = New System.Drawing.Size(20, 15)
        Me.TB3_Sec_Lbl3.Text = "3 -"
        Me.TB3_Sec_Lbl3.Visible = False
        '
        'TB3_Sec_Lbl2
        '
        Me.TB3_Sec_Lbl2.Location = New System.Drawing.Point(8, 56)
        Me.TB3_Sec_Lbl2.Size = New System.Drawing.Size(20, 15)
        Me.TB3_Sec_Lbl2.Text = "2 -"
        Me.TB3_Sec_Lbl2.Visible = False
        '
        'TB3_Sec_Lbl1
        '
        Me.TB3_Sec_Lbl1.Location = New System.Drawing.Point(8, 32)
        Me.TB3_Sec_Lbl1.Size = New System.Drawing.Size(20, 15)
        Me.TB3_Sec_Lbl1.Text = "1 -"
        '
        'TB3_SecSR1
        '
        Me.TB3_SecSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR1.Location = New System.Drawing.Point(104, 32)
        Me.TB3_SecSR1.MaxLength = 12
        Me.TB3_SecSR1.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecSR1.Text = ""
        '
        'TB3_SecS1
        '
        Me.TB3_SecS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecS1.Enabled = False
        Me.TB3_SecS1.Location = New System.Drawing.Point(32, 32)
        Me.TB3_SecS1.MaxLength = 10
        Me.TB3_SecS1.ReadOnly = True
        Me.TB3_SecS1.Size = New System.Drawing.Size(64, 22)
        Me.TB3_SecS1.Text = ""
        '
        'Tp0_lbl2
        '
        Me.Tp0_lbl2.Location = New System.Drawing.Point(104, 16)
        Me.Tp0_lbl2.Size = New System.Drawing.Size(38, 15)
        Me.Tp0_lbl2.Text = "Rate :"
        '
        'TP3_lbl5
        '
        Me.TP3_lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP3_lbl5.Location = New System.Drawing.Point(32, 152)
        Me.TP3_lbl5.Size = New System.Drawing.Size(115, 15)
        Me.TP3_lbl5.Text = "Accumulated Rate : "
        Me.TP3_lbl5.Visible = False
        '
        'TB3_SecSum
        '
        Me.TB3_SecSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSum.Location = New System.Drawing.Point(32, 168)
        Me.TB3_SecSum.MaxLength = 500
        Me.TB3_SecSum.ReadOnly = True
        Me.TB3_SecSum.Size = New System.Drawing.Size(136, 22)
        Me.TB3_SecSum.Text = "0.00"
        Me.TB3_SecSum.Visible = False
        '
        'TP3_lbl01
        '
        Me.TP3_lbl01.Location = New System.Drawing.Point(32, 16)
        Me.TP3_lbl01.Size = New System.Drawing.Size(53, 15)
        Me.TP3_lbl01.Text = "Symbol :"
        '
        'Tp3_lbl1
        '
        Me.Tp3_lbl1.Size = New System.Drawing.Size(126, 15)
        Me.Tp3_lbl1.Text = "Type Securities Rates:"
        '
        'Tp3
        '
        Me.Tp3.Controls.Add(Me.TP4_lbl5)
        Me.Tp3.Controls.Add(Me.More_Invested_Cash)
        Me.Tp3.Controls.Add(Me.TP4_lbl4)
        Me.Tp3.Controls.Add(Me.TP4_lbl_IsCashAvail_V)
        Me.Tp3.Controls.Add(Me.TP4_lbl_IsCashAvail)
        Me.Tp3.Controls.Add(Me.Tp4_withd_cash)
        Me.Tp3.Controls.Add(Me.TP4_lbl3)
        Me.Tp3.Controls.Add(Me.TP4_lbl2)
        Me.Tp3.Controls.Add(Me.Tp4_ad_cash)
        Me.Tp3.Controls.Add(Me.TP4_lbl01)
        Me.Tp3.Controls.Add(Me.Tp4_Brok_Comi)
        Me.Tp3.Controls.Add(Me.TP4_lbl0)
        Me.Tp3.Location = New System.Drawing.Point(4, 22)
        Me.Tp3.Size = New System.Drawing.Size(232, 246)
        Me.Tp3.Text = "Options"
        '
        'TP4_lbl5
        '
        Me.TP4_lbl5.Location = New System.Drawing.Point(8, 224)
        Me.TP4_lbl5.Size = New System.Drawing.Size(192, 40)
        Me.TP4_lbl5.Text = "Amount will be added in cash reserve"
        Me.TP4_lbl5.Visible = False
        '
        'More_Invested_Cash
        '
        Me.More_Invested_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.More_Invested_Cash.Location = New System.Drawing.Point(8, 200)
        Me.More_Invested_Cash.MaxLength = 20
        Me.More_Invested_Cash.ReadOnly = True
        Me.More_Invested_Cash.Size = New System.Drawing.Size(192, 22)
        Me.More_Invested_Cash.Text = "0"
        Me.More_Invested_Cash.Visible = False
        '
        'TP4_lbl4
        '
        Me.TP4_lbl4.Location = New System.Drawing.Point(8, 184)
        Me.TP4_lbl4.Size = New System.Drawing.Size(160, 15)
        Me.TP4_lbl4.Text = "Aim's Advisor Cash Deposit :"
        Me.TP4_lbl4.Visible = False
        '
        'TP4_lbl_IsCashAvail_V
        '
        Me.TP4_lbl_IsCashAvail_V.Location = New System.Drawing.Point(104, 152)
        Me.TP4_lbl_IsCashAvail_V.Size = New System.Drawing.Size(88, 15)
        Me.TP4_lbl_IsCashAvail_V.Text = "0.00"
        '
        'TP4_lbl_IsCashAvail
        '
        Me.TP4_lbl_IsCashAvail.Location = New System.Drawing.Point(8, 152)
        Me.TP4_lbl_IsCashAvail.Size = New System.Drawing.Size(95, 15)
        Me.TP4_lbl_IsCashAvail.Text = "Available Cash : "
        '
        'Tp4_withd_cash
        '
        Me.Tp4_withd_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_withd_cash.Location = New System.Drawing.Point(8, 128)
        Me.Tp4_withd_cash.MaxLength = 12
        Me.Tp4_withd_cash.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_withd_cash.Text = "0"
        '
        'TP4_lbl3
        '
        Me.TP4_lbl3.Location = New System.Drawing.Point(8, 112)
        Me.TP4_lbl3.Size = New System.Drawing.Size(95, 15)
        Me.TP4_lbl3.Text = "Cash Withdraw :"
        '
        'TP4_lbl2
        '
        Me.TP4_lbl2.Location = New System.Drawing.Point(8, 88)
        Me.TP4_lbl2.Size = New System.Drawing.Size(208, 16)
        Me.TP4_lbl2.Text = "Bonus, Bank Intrest , dividend etc"
        '
        'Tp4_ad_cash
        '
        Me.Tp4_ad_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_ad_cash.Location = New System.Drawing.Point(8, 64)
        Me.Tp4_ad_cash.MaxLength = 12
        Me.Tp4_ad_cash.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_ad_cash.Text = "0"
        '
        'TP4_lbl01
        '
        Me.TP4_lbl01.Location = New System.Drawing.Point(8, 48)
        Me.TP4_lbl01.Size = New System.Drawing.Size(84, 15)
        Me.TP4_lbl01.Text = "Cash Deposit :"
        '
        'Tp4_Brok_Comi
        '
        Me.Tp4_Brok_Comi.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_Brok_Comi.Location = New System.Drawing.Point(8, 24)
        Me.Tp4_Brok_Comi.MaxLength = 12
        Me.Tp4_Brok_Comi.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_Brok_Comi.Text = "0"
        '
        'TP4_lbl0
        '
        Me.TP4_lbl0.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP4_lbl0.Size = New System.Drawing.Size(107, 15)
        Me.TP4_lbl0.Text = "Boker Commision :"
        '
        'TP4
        '
        Me.TP4.Controls.Add(Me.Lbl_Auto_Invest)
        Me.TP4.Controls.Add(Me.Tp5_lbl3)
        Me.TP4.Controls.Add(Me.Aims_Recom)
        Me.TP4.Controls.Add(Me.Lbl_Finish)
        Me.TP4.Controls.Add(Me.Tp5_lbl1)
        Me.TP4.Controls.Add(Me.Auto_Invest)
        Me.TP4.Controls.Add(Me.SN)
        Me.TP4.Controls.Add(Me.LSI_PORTFOLIO_VALUE)
        Me.TP4.Controls.Add(Me.PORTFOLIO_VALUE)
        Me.TP4.Controls.Add(Me.MRKT_ORDER_BELOW)
        Me.TP4.Controls.Add(Me.MRKT_ORDER)
        Me.TP4.Controls.Add(Me.ADVICE)
        Me.TP4.Controls.Add(Me.BUY_SELL_HOLD)
        Me.TP4.Controls.Add(Me.PORTFOLIO_CONTROL)
        Me.TP4.Controls.Add(Me.CASH)
        Me.TP4.Controls.Add(Me.SHR_SOLD)
        Me.TP4.Controls.Add(Me.SHR_BOT)
        Me.TP4.Controls.Add(Me.SHR_OWNED)
        Me.TP4.Controls.Add(Me.SAFE)
        Me.TP4.Controls.Add(Me.STK_VALUE)
        Me.TP4.Controls.Add(Me.TP4_PSV)
        Me.TP4.Controls.Add(Me.TP4_PCR)
        Me.TP4.Controls.Add(Me.TP4_PV)
        Me.TP4.Controls.Add(Me.TP4_PDate)
        Me.TP4.Controls.Add(Me.TP4_PDate_V)
        Me.TP4.Controls.Add(Me.TP4_PSV_V)
        Me.TP4.Controls.Add(Me.TP4_PCR_V)
        Me.TP4.Controls.Add(Me.TP4_PV_V)
        Me.TP4.Controls.Add(Me.TP4_PSO)
        Me.TP4.Controls.Add(Me.TP4_PSB)
        Me.TP4.Controls.Add(Me.TP4_PSS)
        Me.TP4.Controls.Add(Me.TP4_PC)
        Me.TP4.Controls.Add(Me.TP4_PSO_V)
        Me.TP4.Controls.Add(Me.TP4_PSB_V)
        Me.TP4.Controls.Add(Me.TP4_PSS_V)
        Me.TP4.Controls.Add(Me.TP4_PC_V)
        Me.TP4.Location = New System.Drawing.Point(4, 22)
        Me.TP4.Size = New System.Drawing.Size(232, 246)
        Me.TP4.Text = "Finish"
        '
        'Lbl_Auto_Invest
        '
        Me.Lbl_Auto_Invest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Lbl_Auto_Invest.Location = New System.Drawing.Point(24, 136)
        Me.Lbl_Auto_Invest.Size = New System.Drawing.Size(200, 40)
        Me.Lbl_Auto_Invest.Visible = False
        '
        'Tp5_lbl3
        '
        Me.Tp5_lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Tp5_lbl3.ForeColor = System.Drawing.Color.Black
        Me.Tp5_lbl3.Location = New System.Drawing.Point(80, 184)
        Me.Tp5_lbl3.Size = New System.Drawing.Size(144, 16)
        Me.Tp5_lbl3.Text = "click finish to save and exit."
        '
        'Aims_Recom
        '
        Me.Aims_Recom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Aims_Recom.Location = New System.Drawing.Point(8, 24)
        Me.Aims_Recom.Size = New System.Drawing.Size(208, 32)
        Me.Aims_Recom.Text = "AIM RECOMMENDATION:    SELL SECURITIES WORTH : AMOUNT"
        '
        'Lbl_Finish
        '
        Me.Lbl_Finish.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Finish.Location = New System.Drawing.Point(8, 336)
        Me.Lbl_Finish.Size = New System.Drawing.Size(360, 15)
        Me.Lbl_Finish.Text = "Click Finish to save the portfolio information and close the wizard"
        '
        'Tp5_lbl1
        '
        Me.Tp5_lbl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Tp5_lbl1.Location = New System.Drawing.Point(8, 8)
        Me.Tp5_lbl1.Size = New System.Drawing.Size(216, 16)
        Me.Tp5_lbl1.Text = "Your portfolio has been updated."
        Me.Tp5_lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Auto_Invest
        '
        Me.Auto_Invest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Auto_Invest.Location = New System.Drawing.Point(8, 136)
        Me.Auto_Invest.Size = New System.Drawing.Size(16, 24)
        Me.Auto_Invest.Visible = False
        '
        'SN
        '
        Me.SN.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SN.Location = New System.Drawing.Point(224, 8)
        Me.SN.MaxLength = 20
        Me.SN.Size = New System.Drawing.Size(56, 22)
        Me.SN.Text = ""
        Me.SN.Visible = False
        '
        'LSI_PORTFOLIO_VALUE
        '
        Me.LSI_PORTFOLIO_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LSI_PORTFOLIO_VALUE.Location = New System.Drawing.Point(256, 8)
        Me.LSI_PORTFOLIO_VALUE.MaxLength = 20
        Me.LSI_PORTFOLIO_VALUE.Size = New System.Drawing.Size(56, 22)
        Me.LSI_PORTFOLIO_VALUE.Text = ""
        Me.LSI_PORTFOLIO_VALUE.Visible = False
        '
        'PORTFOLIO_VALUE
        '
        Me.PORTFOLIO_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PORTFOLIO_VALUE.Location = New System.Drawing.Point(224, 8)
        Me.PORTFOLIO_VALUE.MaxLength = 20
        Me.PORTFOLIO_VALUE.Size = New System.Drawing.Size(56, 22)
        Me.PORTFOLIO_VALUE.Text = ""
        Me.PORTFOLIO_VALUE.Visible = False
        '
        'MRKT_ORDER_BELOW
        '
        Me.MRKT_ORDER_BELOW.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MRKT_ORDER_BELOW.Location = New System.Drawing.Point(224, 8)
        Me.MRKT_ORDER_BELOW.MaxLength = 20
        Me.MRKT_ORDER_BELOW.Size = New System.Drawing.Size(56, 22)
        Me.MRKT_ORDER_BELOW.Text = ""
        Me.MRKT_ORDER_BELOW.Visible = False
        '
        'MRKT_ORDER
        '
        Me.MRKT_ORDER.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MRKT_ORDER.Location = New System.Drawing.Point(288, 8)
        Me.MRKT_ORDER.MaxLength = 20
        Me.MRKT_ORDER.Size = New System.Drawing.Size(56, 22)
        Me.MRKT_ORDER.Text = ""
        Me.MRKT_ORDER.Visible = False
        '
        'ADVICE
        '
        Me.ADVICE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ADVICE.Location = New System.Drawing.Point(224, 8)
        Me.ADVICE.MaxLength = 20
        Me.ADVICE.Size = New System.Drawing.Size(56, 22)
        Me.ADVICE.Text = ""
        Me.ADVICE.Visible = False
        '
        'BUY_SELL_HOLD
        '
        Me.BUY_SELL_HOLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BUY_SELL_HOLD.Location = New System.Drawing.Point(224, 8)
        Me.BUY_SELL_HOLD.MaxLength = 20
        Me.BUY_SELL_HOLD.Size = New System.Drawing.Size(56, 22)
        Me.BUY_SELL_HOLD.Text = ""
        Me.BUY_SELL_HOLD.Visible = False
        '
        'PORTFOLIO_CONTROL
        '
        Me.PORTFOLIO_CONTROL.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PORTFOLIO_CONTROL.Location = New System.Drawing.Point(272, 8)
        Me.PORTFOLIO_CONTROL.MaxLength = 20
        Me.PORTFOLIO_CONTROL.Size = New System.Drawing.Size(56, 22)
        Me.PORTFOLIO_CONTROL.Text = ""
        Me.PORTFOLIO_CONTROL.Visible = False
        '
        'CASH
        '
        Me.CASH.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CASH.Location = New System.Drawing.Point(224, 8)
        Me.CASH.MaxLength = 20
        Me.CASH.Size = New System.Drawing.Size(56, 22)
        Me.CASH.Text = ""
        Me.CASH.Visible = False
        '
        'SHR_SOLD
        '
        Me.SHR_SOLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_SOLD.Location = New System.Drawing.Point(224, 8)
        Me.SHR_SOLD.MaxLength = 20
        Me.SHR_SOLD.Size = New System.Drawing.Size(56, 22)
        Me.SHR_SOLD.Text = ""
        Me.SHR_SOLD.Visible = False
        '
        'SHR_BOT
        '
        Me.SHR_BOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_BOT.Location = New System.Drawing.Point(248, 8)
        Me.SHR_BOT.MaxLength = 20
        Me.SHR_BOT.Size = New System.Drawing.Size(56, 22)
        Me.SHR_BOT.Text = ""
        Me.SHR_BOT.Visible = False
        '
        'SHR_OWNED
        '
        Me.SHR_OWNED.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_OWNED.Location = New System.Drawing.Point(232, 8)
        Me.SHR_OWNED.MaxLength = 20
        Me.SHR_OWNED.Size = New System.Drawing.Size(56, 22)
        Me.SHR_OWNED.Text = ""
        Me.SHR_OWNED.Visible = False
        '
        'SAFE
        '
        Me.SAFE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SAFE.Location = New System.Drawing.Point(224, 8)
        Me.SAFE.MaxLength = 20
        Me.SAFE.Size = New System.Drawing.Size(56, 22)
        Me.SAFE.Text = ""
        Me.SAFE.Visible = False
        '
        'STK_VALUE
        '
        Me.STK_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.STK_VALUE.Location = New System.Drawing.Point(232, 8)
        Me.STK_VALUE.MaxLength = 20
        Me.STK_VALUE.Size = New System.Drawing.Size(56, 22)
        Me.STK_VALUE.Text = ""
        Me.STK_VALUE.Visible = False
        '
        'TP4_PSV
        '
        Me.TP4_PSV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSV.Location = New System.Drawing.Point(10, 72)
        Me.TP4_PSV.Size = New System.Drawing.Size(76, 15)
        Me.TP4_PSV.Text = "Stock Value :"
        Me.TP4_PSV.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP4_PCR
        '
        Me.TP4_PCR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PCR.Location = New System.Drawing.Point(8, 88)
        Me.TP4_PCR.Size = New System.Drawing.Size(80, 15)
        Me.TP4_PCR.Text = "Cash Reserve :"
        Me.TP4_PCR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP4_PV
        '
        Me.TP4_PV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PV.Location = New System.Drawing.Point(0, 104)
        Me.TP4_PV.Size = New System.Drawing.Size(88, 15)
        Me.TP4_PV.Text = "Portfolio Value :"
        Me.TP4_PV.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP4_PDate
        '
        Me.TP4_PDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PDate.Location = New System.Drawing.Point(48, 56)
        Me.TP4_PDate.Size = New System.Drawing.Size(38, 15)
        Me.TP4_PDate.Text = "Date :"
        Me.TP4_PDate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP4_PDate_V
        '
        Me.TP4_PDate_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PDate_V.Location = New System.Drawing.Point(88, 56)
        Me.TP4_PDate_V.Size = New System.Drawing.Size(75, 15)
        Me.TP4_PDate_V.Text = "01-JAN-2005"
        '
        'TP4_PSV_V
        '
        Me.TP4_PSV_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSV_V.Location = New System.Drawing.Point(88, 72)
        Me.TP4_PSV_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_PSV_V.Text = "0.00"
        '
        'TP4_PCR_V
        '
        Me.TP4_PCR_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PCR_V.Location = New System.Drawing.Point(88, 88)
        Me.TP4_PCR_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_PCR_V.Text = "0.00"
        '
        'TP4_PV_V
        '
        Me.TP4_PV_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PV_V.Location = New System.Drawing.Point(88, 104)
        Me.TP4_PV_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_PV_V.Text = "0.00"
        '
        'TP4_PSO
        '
        Me.TP4_PSO.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSO.Location = New System.Drawing.Point(0, 120)
        Me.TP4_PSO.Size = New System.Drawing.Size(88, 15)
        Me.TP4_PSO.Text = "Shares Owned :"
        Me.TP4_PSO.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TP4_PSB
        '
        Me.TP4_PSB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSB.Location = New System.Drawing.Point(352, 16)
        Me.TP4_PSB.Size = New System.Drawing.Size(71, 15)
        Me.TP4_PSB.Text = "Shares Bot :"
        '
        'TP4_PSS
        '
        Me.TP4_PSS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSS.Location = New System.Drawing.Point(344, 40)
        Me.TP4_PSS.Size = New System.Drawing.Size(77, 15)
        Me.TP4_PSS.Text = "Shares Sold :"
        '
        'TP4_PC
        '
        Me.TP4_PC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PC.Location = New System.Drawing.Point(360, 64)
        Me.TP4_PC.Size = New System.Drawing.Size(61, 15)
        Me.TP4_PC.Text = "Currency :"
        '
        'TP4_PSO_V
        '
        Me.TP4_PSO_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSO_V.Location = New System.Drawing.Point(88, 120)
        Me.TP4_PSO_V.Size = New System.Drawing.Size(128, 15)
        Me.TP4_PSO_V.Text = "0.00"
        '
        'TP4_PSB_V
        '
        Me.TP4_PSB_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSB_V.Location = New System.Drawing.Point(416, 16)
        Me.TP4_PSB_V.Size = New System.Drawing.Size(28, 15)
        Me.TP4_PSB_V.Text = "0.00"
        '
        'TP4_PSS_V
        '
        Me.TP4_PSS_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PSS_V.Location = New System.Drawing.Point(424, 40)
        Me.TP4_PSS_V.Size = New System.Drawing.Size(28, 15)
        Me.TP4_PSS_V.Text = "0.00"
        '
        'TP4_PC_V
        '
        Me.TP4_PC_V.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_PC_V.Location = New System.Drawing.Point(424, 64)
        Me.TP4_PC_V.Size = New System.Drawing.Size(28, 15)
        Me.TP4_PC_V.Text = "0.00"
        '
        'TP4_PAction_V
        '
        Me.TP4_PAction_V.Location = New System.Drawing.Point(216, 24)
        Me.TP4_PAction_V.Size = New System.Drawing.Size(0, 15)
        '
        'TP4_PAction
        '
        Me.TP4_PAction.Location = New System.Drawing.Point(160, 24)
        Me.TP4_PAction.Size = New System.Drawing.Size(46, 15)
        Me.TP4_PAction.Text = "Action :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btn_Next)
        Me.Panel1.Controls.Add(Me.Btn_Back)
        Me.Panel1.Location = New System.Drawing.Point(0, 245)
        Me.Panel1.Size = New System.Drawing.Size(240, 24)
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
        'Frm_PV
        '
        Me.ClientSize = New System.Drawing.Size(242, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.W_TC)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Update Portfolio Wizard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

#End Region

End Class

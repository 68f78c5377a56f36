Partial Class PT_Wizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PT_Wizard))
        Me.Btn_Back = New System.Windows.Forms.Button
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.W_TC = New System.Windows.Forms.TabControl
        Me.Tp0 = New System.Windows.Forms.TabPage
        Me.Tp0_lbl00 = New System.Windows.Forms.Label
        Me.TP0_Img_Box0 = New System.Windows.Forms.PictureBox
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
        Me.G2 = New System.Windows.Forms.GroupBox
        Me.LblHintP1 = New System.Windows.Forms.Label
        Me.HintP1 = New System.Windows.Forms.PictureBox
        Me.HintP2 = New System.Windows.Forms.PictureBox
        Me.HintP3 = New System.Windows.Forms.PictureBox
        Me.LblHintP3 = New System.Windows.Forms.Label
        Me.LblHintP2 = New System.Windows.Forms.Label
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.UsrMrkOrd = New System.Windows.Forms.TextBox
        Me.BtnUsrMrkHlp = New System.Windows.Forms.Button
        Me.LblRec1 = New System.Windows.Forms.Label
        Me.LblUsrMrkOrd = New System.Windows.Forms.Label
        Me.TB3_SecSR1 = New System.Windows.Forms.TextBox
        Me.BTN_UPD_All = New System.Windows.Forms.Button
        Me.Add_Symbol = New System.Windows.Forms.Button
        Me.TP3ToTSec = New System.Windows.Forms.Label
        Me.CPGrid = New System.Windows.Forms.DataGrid
        Me.Tp0_lbl2 = New System.Windows.Forms.Label
        Me.TB3_SecSum = New System.Windows.Forms.TextBox
        Me.TP3_lbl5 = New System.Windows.Forms.Label
        Me.Btn_Internet_Rate = New System.Windows.Forms.Button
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
        Me.Aims_Recom = New System.Windows.Forms.Label
        Me.tp4_GP1 = New System.Windows.Forms.GroupBox
        Me.TP4_PAction_V = New System.Windows.Forms.Label
        Me.TP4_PAction = New System.Windows.Forms.Label
        Me.TP4_PC_V = New System.Windows.Forms.Label
        Me.TP4_PC = New System.Windows.Forms.Label
        Me.TP4_PCR_V = New System.Windows.Forms.Label
        Me.TP4_PCR = New System.Windows.Forms.Label
        Me.TP4_PV_V = New System.Windows.Forms.Label
        Me.TP4_PSB_V = New System.Windows.Forms.Label
        Me.TP4_PSO_V = New System.Windows.Forms.Label
        Me.TP4_PSS_V = New System.Windows.Forms.Label
        Me.TP4_PSV_V = New System.Windows.Forms.Label
        Me.TP4_PDate_V = New System.Windows.Forms.Label
        Me.TP4_PV = New System.Windows.Forms.Label
        Me.TP4_PSB = New System.Windows.Forms.Label
        Me.TP4_PSO = New System.Windows.Forms.Label
        Me.TP4_PSS = New System.Windows.Forms.Label
        Me.TP4_PSV = New System.Windows.Forms.Label
        Me.TP4_PDate = New System.Windows.Forms.Label
        Me.Auto_Invest = New System.Windows.Forms.CheckBox
        Me.Tp5_lbl3 = New System.Windows.Forms.Label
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
        Me.Lbl_Finish = New System.Windows.Forms.Label
        Me.Tp5_lbl1 = New System.Windows.Forms.Label
        Me.P1 = New System.Windows.Forms.Panel
        Me.GB4 = New System.Windows.Forms.PictureBox
        Me.GB3 = New System.Windows.Forms.PictureBox
        Me.GB2 = New System.Windows.Forms.PictureBox
        Me.GB1 = New System.Windows.Forms.PictureBox
        Me.Imgb1 = New System.Windows.Forms.PictureBox
        Me.P2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.W_TC.SuspendLayout()
        Me.Tp0.SuspendLayout()
        Me.Tp1.SuspendLayout()
        Me.Tp2.SuspendLayout()
        Me.G2.SuspendLayout()
        Me.G1.SuspendLayout()
        CType(Me.CPGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tp3.SuspendLayout()
        Me.TP4.SuspendLayout()
        Me.tp4_GP1.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Back
        '
        Me.Btn_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Back.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.Location = New System.Drawing.Point(352, 360)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Back.TabIndex = 1
        Me.Btn_Back.Text = "&Back"
        '
        'Btn_Next
        '
        Me.Btn_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Next.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Next.Location = New System.Drawing.Point(440, 360)
        Me.Btn_Next.Name = "Btn_Next"
        Me.Btn_Next.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Next.TabIndex = 2
        Me.Btn_Next.Text = "&Next"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancel.Location = New System.Drawing.Point(528, 360)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Cancel.TabIndex = 3
        Me.Btn_Cancel.Text = "&Cancel"
        '
        'PB
        '
        Me.PB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB.Location = New System.Drawing.Point(0, 390)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(624, 15)
        Me.PB.TabIndex = 8
        '
        'W_TC
        '
        Me.W_TC.Controls.Add(Me.Tp0)
        Me.W_TC.Controls.Add(Me.Tp1)
        Me.W_TC.Controls.Add(Me.Tp2)
        Me.W_TC.Controls.Add(Me.Tp3)
        Me.W_TC.Controls.Add(Me.TP4)
        Me.W_TC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_TC.Location = New System.Drawing.Point(144, 0)
        Me.W_TC.Name = "W_TC"
        Me.W_TC.SelectedIndex = 0
        Me.W_TC.Size = New System.Drawing.Size(472, 352)
        Me.W_TC.TabIndex = 1
        '
        'Tp0
        '
        Me.Tp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp0.Controls.Add(Me.Tp0_lbl00)
        Me.Tp0.Controls.Add(Me.TP0_Img_Box0)
        Me.Tp0.Controls.Add(Me.Tp0_lbl1)
        Me.Tp0.Location = New System.Drawing.Point(4, 25)
        Me.Tp0.Name = "Tp0"
        Me.Tp0.Size = New System.Drawing.Size(464, 323)
        Me.Tp0.TabIndex = 0
        Me.Tp0.Text = "Start"
        '
        'Tp0_lbl00
        '
        Me.Tp0_lbl00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tp0_lbl00.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Tp0_lbl00.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp0_lbl00.Location = New System.Drawing.Point(112, 152)
        Me.Tp0_lbl00.Name = "Tp0_lbl00"
        Me.Tp0_lbl00.Size = New System.Drawing.Size(208, 56)
        Me.Tp0_lbl00.TabIndex = 37
        Me.Tp0_lbl00.Text = """How To Make $1000000 In The Stock Market Automatically!"""
        Me.Tp0_lbl00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TP0_Img_Box0
        '
        Me.TP0_Img_Box0.Image = CType(resources.GetObject("TP0_Img_Box0.Image"), System.Drawing.Image)
        Me.TP0_Img_Box0.Location = New System.Drawing.Point(440, 256)
        Me.TP0_Img_Box0.Name = "TP0_Img_Box0"
        Me.TP0_Img_Box0.Size = New System.Drawing.Size(18, 60)
        Me.TP0_Img_Box0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.TP0_Img_Box0.TabIndex = 32
        Me.TP0_Img_Box0.TabStop = False
        Me.TP0_Img_Box0.Tag = "0"
        '
        'Tp0_lbl1
        '
        Me.Tp0_lbl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tp0_lbl1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Tp0_lbl1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp0_lbl1.Location = New System.Drawing.Point(40, 64)
        Me.Tp0_lbl1.Name = "Tp0_lbl1"
        Me.Tp0_lbl1.Size = New System.Drawing.Size(384, 72)
        Me.Tp0_lbl1.TabIndex = 36
        Me.Tp0_lbl1.Text = "This Wizard will update the rates of your existing securities in each of your port" & _
            "folios and will generate a buy /sell/ hold order using the same algorithms which " & _
            "are found in Robert Lichello’s best selling book"
        Me.Tp0_lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tp1
        '
        Me.Tp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Tp1.Location = New System.Drawing.Point(4, 25)
        Me.Tp1.Name = "Tp1"
        Me.Tp1.Size = New System.Drawing.Size(464, 323)
        Me.Tp1.TabIndex = 1
        Me.Tp1.Text = "Select Portfolio"
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP2_PD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP2_PD.Location = New System.Drawing.Point(24, 120)
        Me.TP2_PD.MaxLength = 150
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.Name = "TP2_PD"
        Me.TP2_PD.ReadOnly = True
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(224, 136)
        Me.TP2_PD.TabIndex = 107
        Me.TP2_PD.Text = ""
        '
        'TP1_P_Security
        '
        Me.TP1_P_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Security.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_Security.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_Security.Location = New System.Drawing.Point(280, 272)
        Me.TP1_P_Security.MaxLength = 20
        Me.TP1_P_Security.Name = "TP1_P_Security"
        Me.TP1_P_Security.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_Security.TabIndex = 106
        Me.TP1_P_Security.Text = ""
        Me.TP1_P_Security.Visible = False
        '
        'TP1_P_Currency
        '
        Me.TP1_P_Currency.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Currency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_Currency.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_Currency.Location = New System.Drawing.Point(280, 240)
        Me.TP1_P_Currency.MaxLength = 20
        Me.TP1_P_Currency.Name = "TP1_P_Currency"
        Me.TP1_P_Currency.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_Currency.TabIndex = 105
        Me.TP1_P_Currency.Text = ""
        Me.TP1_P_Currency.Visible = False
        '
        'TP1_P_Auto_cash
        '
        Me.TP1_P_Auto_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Auto_cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_Auto_cash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_Auto_cash.Location = New System.Drawing.Point(280, 208)
        Me.TP1_P_Auto_cash.MaxLength = 20
        Me.TP1_P_Auto_cash.Name = "TP1_P_Auto_cash"
        Me.TP1_P_Auto_cash.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_Auto_cash.TabIndex = 104
        Me.TP1_P_Auto_cash.Text = ""
        Me.TP1_P_Auto_cash.Visible = False
        '
        'TP1_P_I_Cash
        '
        Me.TP1_P_I_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_I_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_I_Cash.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_I_Cash.Location = New System.Drawing.Point(280, 176)
        Me.TP1_P_I_Cash.MaxLength = 20
        Me.TP1_P_I_Cash.Name = "TP1_P_I_Cash"
        Me.TP1_P_I_Cash.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_I_Cash.TabIndex = 103
        Me.TP1_P_I_Cash.Text = ""
        Me.TP1_P_I_Cash.Visible = False
        '
        'TP1_P_Mode
        '
        Me.TP1_P_Mode.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Mode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_Mode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_Mode.Location = New System.Drawing.Point(280, 144)
        Me.TP1_P_Mode.MaxLength = 20
        Me.TP1_P_Mode.Name = "TP1_P_Mode"
        Me.TP1_P_Mode.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_Mode.TabIndex = 102
        Me.TP1_P_Mode.Text = ""
        Me.TP1_P_Mode.Visible = False
        '
        'TP1_P_DT
        '
        Me.TP1_P_DT.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_DT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1_P_DT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_DT.Location = New System.Drawing.Point(280, 112)
        Me.TP1_P_DT.MaxLength = 20
        Me.TP1_P_DT.Name = "TP1_P_DT"
        Me.TP1_P_DT.Size = New System.Drawing.Size(112, 21)
        Me.TP1_P_DT.TabIndex = 101
        Me.TP1_P_DT.Text = ""
        Me.TP1_P_DT.Visible = False
        '
        'TP1_P_ID
        '
        Me.TP1_P_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_ID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP1_P_ID.ItemHeight = 16
        Me.TP1_P_ID.Location = New System.Drawing.Point(280, 48)
        Me.TP1_P_ID.Name = "TP1_P_ID"
        Me.TP1_P_ID.Size = New System.Drawing.Size(112, 24)
        Me.TP1_P_ID.TabIndex = 14
        Me.TP1_P_ID.Visible = False
        '
        'TP1_P_Name
        '
        Me.TP1_P_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP1_P_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TP1_P_Name.Location = New System.Drawing.Point(24, 48)
        Me.TP1_P_Name.Name = "TP1_P_Name"
        Me.TP1_P_Name.Size = New System.Drawing.Size(224, 24)
        Me.TP1_P_Name.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 18)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Portfolio Description :"
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.AutoSize = True
        Me.TP2_lbl0.Location = New System.Drawing.Point(24, 24)
        Me.TP2_lbl0.Name = "TP2_lbl0"
        Me.TP2_lbl0.Size = New System.Drawing.Size(111, 18)
        Me.TP2_lbl0.TabIndex = 8
        Me.TP2_lbl0.Text = "Select Portfolio :"
        '
        'Tp2
        '
        Me.Tp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp2.Controls.Add(Me.G2)
        Me.Tp2.Controls.Add(Me.G1)
        Me.Tp2.Controls.Add(Me.TB3_SecSR1)
        Me.Tp2.Controls.Add(Me.BTN_UPD_All)
        Me.Tp2.Controls.Add(Me.Add_Symbol)
        Me.Tp2.Controls.Add(Me.TP3ToTSec)
        Me.Tp2.Controls.Add(Me.CPGrid)
        Me.Tp2.Controls.Add(Me.Tp0_lbl2)
        Me.Tp2.Controls.Add(Me.TB3_SecSum)
        Me.Tp2.Controls.Add(Me.TP3_lbl5)
        Me.Tp2.Controls.Add(Me.Btn_Internet_Rate)
        Me.Tp2.Controls.Add(Me.Tp3_lbl1)
        Me.Tp2.Location = New System.Drawing.Point(4, 25)
        Me.Tp2.Name = "Tp2"
        Me.Tp2.Size = New System.Drawing.Size(464, 323)
        Me.Tp2.TabIndex = 2
        Me.Tp2.Text = "Update Portfolio"
        '
        'G2
        '
        Me.G2.Controls.Add(Me.LblHintP1)
        Me.G2.Controls.Add(Me.HintP1)
        Me.G2.Controls.Add(Me.HintP2)
        Me.G2.Controls.Add(Me.HintP3)
        Me.G2.Controls.Add(Me.LblHintP3)
        Me.G2.Controls.Add(Me.LblHintP2)
        Me.G2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.Location = New System.Drawing.Point(200, 176)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(256, 72)
        Me.G2.TabIndex = 131
        Me.G2.TabStop = False
        Me.G2.Text = "Icon Key :"
        '
        'LblHintP1
        '
        Me.LblHintP1.AutoSize = True
        Me.LblHintP1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHintP1.ForeColor = System.Drawing.Color.Black
        Me.LblHintP1.Location = New System.Drawing.Point(48, 16)
        Me.LblHintP1.Name = "LblHintP1"
        Me.LblHintP1.Size = New System.Drawing.Size(121, 16)
        Me.LblHintP1.TabIndex = 136
        Me.LblHintP1.Text = ": Update Security Rate."
        '
        'HintP1
        '
        Me.HintP1.Image = CType(resources.GetObject("HintP1.Image"), System.Drawing.Image)
        Me.HintP1.Location = New System.Drawing.Point(32, 16)
        Me.HintP1.Name = "HintP1"
        Me.HintP1.Size = New System.Drawing.Size(16, 16)
        Me.HintP1.TabIndex = 135
        Me.HintP1.TabStop = False
        '
        'HintP2
        '
        Me.HintP2.Image = CType(resources.GetObject("HintP2.Image"), System.Drawing.Image)
        Me.HintP2.Location = New System.Drawing.Point(8, 32)
        Me.HintP2.Name = "HintP2"
        Me.HintP2.Size = New System.Drawing.Size(40, 16)
        Me.HintP2.TabIndex = 133
        Me.HintP2.TabStop = False
        '
        'HintP3
        '
        Me.HintP3.Image = CType(resources.GetObject("HintP3.Image"), System.Drawing.Image)
        Me.HintP3.Location = New System.Drawing.Point(32, 48)
        Me.HintP3.Name = "HintP3"
        Me.HintP3.Size = New System.Drawing.Size(16, 16)
        Me.HintP3.TabIndex = 132
        Me.HintP3.TabStop = False
        '
        'LblHintP3
        '
        Me.LblHintP3.AutoSize = True
        Me.LblHintP3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHintP3.ForeColor = System.Drawing.Color.Black
        Me.LblHintP3.Location = New System.Drawing.Point(48, 48)
        Me.LblHintP3.Name = "LblHintP3"
        Me.LblHintP3.Size = New System.Drawing.Size(134, 16)
        Me.LblHintP3.TabIndex = 131
        Me.LblHintP3.Text = ": Download Today's Rate."
        '
        'LblHintP2
        '
        Me.LblHintP2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHintP2.ForeColor = System.Drawing.Color.Black
        Me.LblHintP2.Location = New System.Drawing.Point(48, 32)
        Me.LblHintP2.Name = "LblHintP2"
        Me.LblHintP2.Size = New System.Drawing.Size(201, 16)
        Me.LblHintP2.TabIndex = 134
        Me.LblHintP2.Text = ": Download && Update All Security Rate."
        '
        'G1
        '
        Me.G1.Controls.Add(Me.UsrMrkOrd)
        Me.G1.Controls.Add(Me.BtnUsrMrkHlp)
        Me.G1.Controls.Add(Me.LblRec1)
        Me.G1.Controls.Add(Me.LblUsrMrkOrd)
        Me.G1.Location = New System.Drawing.Point(8, 248)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(448, 64)
        Me.G1.TabIndex = 126
        Me.G1.TabStop = False
        Me.G1.Visible = False
        '
        'UsrMrkOrd
        '
        Me.UsrMrkOrd.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UsrMrkOrd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsrMrkOrd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsrMrkOrd.Location = New System.Drawing.Point(192, 32)
        Me.UsrMrkOrd.MaxLength = 12
        Me.UsrMrkOrd.Name = "UsrMrkOrd"
        Me.UsrMrkOrd.Size = New System.Drawing.Size(144, 21)
        Me.UsrMrkOrd.TabIndex = 129
        Me.UsrMrkOrd.Text = "0.00"
        Me.UsrMrkOrd.Visible = False
        '
        'BtnUsrMrkHlp
        '
        Me.BtnUsrMrkHlp.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnUsrMrkHlp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUsrMrkHlp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUsrMrkHlp.Image = CType(resources.GetObject("BtnUsrMrkHlp.Image"), System.Drawing.Image)
        Me.BtnUsrMrkHlp.Location = New System.Drawing.Point(336, 32)
        Me.BtnUsrMrkHlp.Name = "BtnUsrMrkHlp"
        Me.BtnUsrMrkHlp.Size = New System.Drawing.Size(26, 21)
        Me.BtnUsrMrkHlp.TabIndex = 130
        Me.BtnUsrMrkHlp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnUsrMrkHlp.Visible = False
        '
        'LblRec1
        '
        Me.LblRec1.AutoSize = True
        Me.LblRec1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LblRec1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRec1.Location = New System.Drawing.Point(8, 16)
        Me.LblRec1.Name = "LblRec1"
        Me.LblRec1.Size = New System.Drawing.Size(361, 16)
        Me.LblRec1.TabIndex = 127
        Me.LblRec1.Text = "AIM RECOMMENDATION:    SELL SECURITIES WORTH : AMOUNT"
        Me.LblRec1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblRec1.Visible = False
        '
        'LblUsrMrkOrd
        '
        Me.LblUsrMrkOrd.AutoSize = True
        Me.LblUsrMrkOrd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsrMrkOrd.ForeColor = System.Drawing.Color.Black
        Me.LblUsrMrkOrd.Location = New System.Drawing.Point(8, 34)
        Me.LblUsrMrkOrd.Name = "LblUsrMrkOrd"
        Me.LblUsrMrkOrd.Size = New System.Drawing.Size(186, 16)
        Me.LblUsrMrkOrd.TabIndex = 128
        Me.LblUsrMrkOrd.Text = "How much can you actually buy : "
        Me.LblUsrMrkOrd.Visible = False
        '
        'TB3_SecSR1
        '
        Me.TB3_SecSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB3_SecSR1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB3_SecSR1.Location = New System.Drawing.Point(216, 70)
        Me.TB3_SecSR1.MaxLength = 12
        Me.TB3_SecSR1.Name = "TB3_SecSR1"
        Me.TB3_SecSR1.Size = New System.Drawing.Size(88, 21)
        Me.TB3_SecSR1.TabIndex = 4
        Me.TB3_SecSR1.Text = ""
        '
        'BTN_UPD_All
        '
        Me.BTN_UPD_All.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_UPD_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_UPD_All.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_UPD_All.Image = CType(resources.GetObject("BTN_UPD_All.Image"), System.Drawing.Image)
        Me.BTN_UPD_All.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_UPD_All.Location = New System.Drawing.Point(192, 24)
        Me.BTN_UPD_All.Name = "BTN_UPD_All"
        Me.BTN_UPD_All.Size = New System.Drawing.Size(138, 24)
        Me.BTN_UPD_All.TabIndex = 125
        Me.BTN_UPD_All.Text = "             Update All"
        Me.BTN_UPD_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Add_Symbol
        '
        Me.Add_Symbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Add_Symbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add_Symbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Symbol.Image = CType(resources.GetObject("Add_Symbol.Image"), System.Drawing.Image)
        Me.Add_Symbol.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Symbol.Location = New System.Drawing.Point(192, 70)
        Me.Add_Symbol.Name = "Add_Symbol"
        Me.Add_Symbol.Size = New System.Drawing.Size(24, 21)
        Me.Add_Symbol.TabIndex = 5
        Me.Add_Symbol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TP3ToTSec
        '
        Me.TP3ToTSec.AutoSize = True
        Me.TP3ToTSec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP3ToTSec.Location = New System.Drawing.Point(8, 184)
        Me.TP3ToTSec.Name = "TP3ToTSec"
        Me.TP3ToTSec.Size = New System.Drawing.Size(124, 18)
        Me.TP3ToTSec.TabIndex = 124
        Me.TP3ToTSec.Text = "Total Securities : 0"
        '
        'CPGrid
        '
        Me.CPGrid.AllowNavigation = False
        Me.CPGrid.AllowSorting = False
        Me.CPGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CPGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPGrid.CaptionForeColor = System.Drawing.Color.White
        Me.CPGrid.CaptionText = "Portfolio Securities"
        Me.CPGrid.DataMember = ""
        Me.CPGrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.CPGrid.LinkColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.CPGrid.Location = New System.Drawing.Point(8, 24)
        Me.CPGrid.Name = "CPGrid"
        Me.CPGrid.PreferredColumnWidth = 82
        Me.CPGrid.PreferredRowHeight = 21
        Me.CPGrid.ReadOnly = True
        Me.CPGrid.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.CPGrid.SelectionForeColor = System.Drawing.Color.Black
        Me.CPGrid.Size = New System.Drawing.Size(184, 160)
        Me.CPGrid.TabIndex = 7
        '
        'Tp0_lbl2
        '
        Me.Tp0_lbl2.AutoSize = True
        Me.Tp0_lbl2.Location = New System.Drawing.Point(216, 53)
        Me.Tp0_lbl2.Name = "Tp0_lbl2"
        Me.Tp0_lbl2.Size = New System.Drawing.Size(42, 18)
        Me.Tp0_lbl2.TabIndex = 115
        Me.Tp0_lbl2.Text = "Rate :"
        '
        'TB3_SecSum
        '
        Me.TB3_SecSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB3_SecSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB3_SecSum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB3_SecSum.Location = New System.Drawing.Point(8, 224)
        Me.TB3_SecSum.MaxLength = 500
        Me.TB3_SecSum.Name = "TB3_SecSum"
        Me.TB3_SecSum.ReadOnly = True
        Me.TB3_SecSum.Size = New System.Drawing.Size(184, 22)
        Me.TB3_SecSum.TabIndex = 111
        Me.TB3_SecSum.Text = "0.00"
        '
        'TP3_lbl5
        '
        Me.TP3_lbl5.AutoSize = True
        Me.TP3_lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP3_lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP3_lbl5.Location = New System.Drawing.Point(8, 208)
        Me.TP3_lbl5.Name = "TP3_lbl5"
        Me.TP3_lbl5.Size = New System.Drawing.Size(123, 17)
        Me.TP3_lbl5.TabIndex = 114
        Me.TP3_lbl5.Text = "Accumulated Rate : "
        '
        'Btn_Internet_Rate
        '
        Me.Btn_Internet_Rate.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Internet_Rate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Internet_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Internet_Rate.Image = CType(resources.GetObject("Btn_Internet_Rate.Image"), System.Drawing.Image)
        Me.Btn_Internet_Rate.Location = New System.Drawing.Point(304, 70)
        Me.Btn_Internet_Rate.Name = "Btn_Internet_Rate"
        Me.Btn_Internet_Rate.Size = New System.Drawing.Size(26, 21)
        Me.Btn_Internet_Rate.TabIndex = 6
        Me.Btn_Internet_Rate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Tp3_lbl1
        '
        Me.Tp3_lbl1.AutoSize = True
        Me.Tp3_lbl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp3_lbl1.Location = New System.Drawing.Point(8, 8)
        Me.Tp3_lbl1.Name = "Tp3_lbl1"
        Me.Tp3_lbl1.Size = New System.Drawing.Size(163, 18)
        Me.Tp3_lbl1.TabIndex = 70
        Me.Tp3_lbl1.Text = "Update Securities Rates:"
        '
        'Tp3
        '
        Me.Tp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Tp3.Location = New System.Drawing.Point(4, 25)
        Me.Tp3.Name = "Tp3"
        Me.Tp3.Size = New System.Drawing.Size(464, 323)
        Me.Tp3.TabIndex = 3
        Me.Tp3.Text = "Options"
        '
        'TP4_lbl5
        '
        Me.TP4_lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl5.Location = New System.Drawing.Point(16, 224)
        Me.TP4_lbl5.Name = "TP4_lbl5"
        Me.TP4_lbl5.Size = New System.Drawing.Size(440, 24)
        Me.TP4_lbl5.TabIndex = 62
        Me.TP4_lbl5.Text = "Amount will be added in cash reserve"
        Me.TP4_lbl5.Visible = False
        '
        'More_Invested_Cash
        '
        Me.More_Invested_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.More_Invested_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.More_Invested_Cash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.More_Invested_Cash.Location = New System.Drawing.Point(16, 200)
        Me.More_Invested_Cash.MaxLength = 20
        Me.More_Invested_Cash.Name = "More_Invested_Cash"
        Me.More_Invested_Cash.ReadOnly = True
        Me.More_Invested_Cash.Size = New System.Drawing.Size(192, 22)
        Me.More_Invested_Cash.TabIndex = 60
        Me.More_Invested_Cash.Text = "0"
        Me.More_Invested_Cash.Visible = False
        '
        'TP4_lbl4
        '
        Me.TP4_lbl4.AutoSize = True
        Me.TP4_lbl4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl4.Location = New System.Drawing.Point(16, 184)
        Me.TP4_lbl4.Name = "TP4_lbl4"
        Me.TP4_lbl4.Size = New System.Drawing.Size(177, 17)
        Me.TP4_lbl4.TabIndex = 61
        Me.TP4_lbl4.Text = "Aim's Advisor Cash Deposit :"
        Me.TP4_lbl4.Visible = False
        '
        'TP4_lbl_IsCashAvail_V
        '
        Me.TP4_lbl_IsCashAvail_V.AutoSize = True
        Me.TP4_lbl_IsCashAvail_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl_IsCashAvail_V.Location = New System.Drawing.Point(112, 160)
        Me.TP4_lbl_IsCashAvail_V.Name = "TP4_lbl_IsCashAvail_V"
        Me.TP4_lbl_IsCashAvail_V.Size = New System.Drawing.Size(29, 17)
        Me.TP4_lbl_IsCashAvail_V.TabIndex = 59
        Me.TP4_lbl_IsCashAvail_V.Text = "0.00"
        '
        'TP4_lbl_IsCashAvail
        '
        Me.TP4_lbl_IsCashAvail.AutoSize = True
        Me.TP4_lbl_IsCashAvail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl_IsCashAvail.Location = New System.Drawing.Point(16, 160)
        Me.TP4_lbl_IsCashAvail.Name = "TP4_lbl_IsCashAvail"
        Me.TP4_lbl_IsCashAvail.Size = New System.Drawing.Size(97, 17)
        Me.TP4_lbl_IsCashAvail.TabIndex = 58
        Me.TP4_lbl_IsCashAvail.Text = "Available Cash : "
        '
        'Tp4_withd_cash
        '
        Me.Tp4_withd_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_withd_cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp4_withd_cash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp4_withd_cash.Location = New System.Drawing.Point(16, 136)
        Me.Tp4_withd_cash.MaxLength = 12
        Me.Tp4_withd_cash.Name = "Tp4_withd_cash"
        Me.Tp4_withd_cash.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_withd_cash.TabIndex = 56
        Me.Tp4_withd_cash.Text = "0"
        '
        'TP4_lbl3
        '
        Me.TP4_lbl3.AutoSize = True
        Me.TP4_lbl3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl3.Location = New System.Drawing.Point(16, 120)
        Me.TP4_lbl3.Name = "TP4_lbl3"
        Me.TP4_lbl3.Size = New System.Drawing.Size(101, 17)
        Me.TP4_lbl3.TabIndex = 57
        Me.TP4_lbl3.Text = "Cash Withdraw :"
        '
        'TP4_lbl2
        '
        Me.TP4_lbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl2.Location = New System.Drawing.Point(16, 96)
        Me.TP4_lbl2.Name = "TP4_lbl2"
        Me.TP4_lbl2.Size = New System.Drawing.Size(192, 16)
        Me.TP4_lbl2.TabIndex = 55
        Me.TP4_lbl2.Text = "Bonus, Bank Intrest , dividend etc"
        '
        'Tp4_ad_cash
        '
        Me.Tp4_ad_cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_ad_cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp4_ad_cash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp4_ad_cash.Location = New System.Drawing.Point(16, 72)
        Me.Tp4_ad_cash.MaxLength = 12
        Me.Tp4_ad_cash.Name = "Tp4_ad_cash"
        Me.Tp4_ad_cash.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_ad_cash.TabIndex = 52
        Me.Tp4_ad_cash.Text = "0"
        '
        'TP4_lbl01
        '
        Me.TP4_lbl01.AutoSize = True
        Me.TP4_lbl01.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl01.Location = New System.Drawing.Point(16, 56)
        Me.TP4_lbl01.Name = "TP4_lbl01"
        Me.TP4_lbl01.Size = New System.Drawing.Size(91, 17)
        Me.TP4_lbl01.TabIndex = 54
        Me.TP4_lbl01.Text = "Cash Deposit :"
        '
        'Tp4_Brok_Comi
        '
        Me.Tp4_Brok_Comi.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Tp4_Brok_Comi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp4_Brok_Comi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp4_Brok_Comi.Location = New System.Drawing.Point(16, 24)
        Me.Tp4_Brok_Comi.MaxLength = 12
        Me.Tp4_Brok_Comi.Name = "Tp4_Brok_Comi"
        Me.Tp4_Brok_Comi.Size = New System.Drawing.Size(192, 22)
        Me.Tp4_Brok_Comi.TabIndex = 51
        Me.Tp4_Brok_Comi.Text = "0"
        '
        'TP4_lbl0
        '
        Me.TP4_lbl0.AutoSize = True
        Me.TP4_lbl0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl0.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl0.Location = New System.Drawing.Point(16, 8)
        Me.TP4_lbl0.Name = "TP4_lbl0"
        Me.TP4_lbl0.Size = New System.Drawing.Size(128, 18)
        Me.TP4_lbl0.TabIndex = 53
        Me.TP4_lbl0.Text = "Boker Commision :"
        '
        'TP4
        '
        Me.TP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP4.Controls.Add(Me.Aims_Recom)
        Me.TP4.Controls.Add(Me.tp4_GP1)
        Me.TP4.Controls.Add(Me.Auto_Invest)
        Me.TP4.Controls.Add(Me.Tp5_lbl3)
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
        Me.TP4.Controls.Add(Me.Lbl_Finish)
        Me.TP4.Controls.Add(Me.Tp5_lbl1)
        Me.TP4.Location = New System.Drawing.Point(4, 25)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(464, 323)
        Me.TP4.TabIndex = 4
        Me.TP4.Text = "Finish"
        '
        'Aims_Recom
        '
        Me.Aims_Recom.AutoSize = True
        Me.Aims_Recom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Aims_Recom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aims_Recom.Location = New System.Drawing.Point(40, 40)
        Me.Aims_Recom.Name = "Aims_Recom"
        Me.Aims_Recom.Size = New System.Drawing.Size(394, 17)
        Me.Aims_Recom.TabIndex = 126
        Me.Aims_Recom.Text = "AIM RECOMMENDATION:    SELL SECURITIES WORTH : AMOUNT"
        Me.Aims_Recom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tp4_GP1
        '
        Me.tp4_GP1.Controls.Add(Me.TP4_PAction_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PAction)
        Me.tp4_GP1.Controls.Add(Me.TP4_PC_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PC)
        Me.tp4_GP1.Controls.Add(Me.TP4_PCR_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PCR)
        Me.tp4_GP1.Controls.Add(Me.TP4_PV_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSB_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSO_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSS_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSV_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PDate_V)
        Me.tp4_GP1.Controls.Add(Me.TP4_PV)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSB)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSO)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSS)
        Me.tp4_GP1.Controls.Add(Me.TP4_PSV)
        Me.tp4_GP1.Controls.Add(Me.TP4_PDate)
        Me.tp4_GP1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tp4_GP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.tp4_GP1.Location = New System.Drawing.Point(8, 72)
        Me.tp4_GP1.Name = "tp4_GP1"
        Me.tp4_GP1.Size = New System.Drawing.Size(448, 152)
        Me.tp4_GP1.TabIndex = 7
        Me.tp4_GP1.TabStop = False
        Me.tp4_GP1.Text = "Trade Summary :"
        '
        'TP4_PAction_V
        '
        Me.TP4_PAction_V.AutoSize = True
        Me.TP4_PAction_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PAction_V.Location = New System.Drawing.Point(216, 24)
        Me.TP4_PAction_V.Name = "TP4_PAction_V"
        Me.TP4_PAction_V.Size = New System.Drawing.Size(0, 18)
        Me.TP4_PAction_V.TabIndex = 40
        '
        'TP4_PAction
        '
        Me.TP4_PAction.AutoSize = True
        Me.TP4_PAction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PAction.Location = New System.Drawing.Point(160, 24)
        Me.TP4_PAction.Name = "TP4_PAction"
        Me.TP4_PAction.Size = New System.Drawing.Size(55, 18)
        Me.TP4_PAction.TabIndex = 39
        Me.TP4_PAction.Text = "Action :"
        '
        'TP4_PC_V
        '
        Me.TP4_PC_V.AutoSize = True
        Me.TP4_PC_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PC_V.Location = New System.Drawing.Point(336, 120)
        Me.TP4_PC_V.Name = "TP4_PC_V"
        Me.TP4_PC_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PC_V.TabIndex = 38
        Me.TP4_PC_V.Text = "0.00"
        '
        'TP4_PC
        '
        Me.TP4_PC.AutoSize = True
        Me.TP4_PC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PC.Location = New System.Drawing.Point(266, 120)
        Me.TP4_PC.Name = "TP4_PC"
        Me.TP4_PC.Size = New System.Drawing.Size(67, 18)
        Me.TP4_PC.TabIndex = 37
        Me.TP4_PC.Text = "Currency :"
        '
        'TP4_PCR_V
        '
        Me.TP4_PCR_V.AutoSize = True
        Me.TP4_PCR_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PCR_V.Location = New System.Drawing.Point(112, 96)
        Me.TP4_PCR_V.Name = "TP4_PCR_V"
        Me.TP4_PCR_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PCR_V.TabIndex = 34
        Me.TP4_PCR_V.Text = "0.00"
        '
        'TP4_PCR
        '
        Me.TP4_PCR.AutoSize = True
        Me.TP4_PCR.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PCR.Location = New System.Drawing.Point(16, 96)
        Me.TP4_PCR.Name = "TP4_PCR"
        Me.TP4_PCR.Size = New System.Drawing.Size(97, 18)
        Me.TP4_PCR.TabIndex = 33
        Me.TP4_PCR.Text = "Cash Reserve :"
        '
        'TP4_PV_V
        '
        Me.TP4_PV_V.AutoSize = True
        Me.TP4_PV_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PV_V.Location = New System.Drawing.Point(112, 120)
        Me.TP4_PV_V.Name = "TP4_PV_V"
        Me.TP4_PV_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PV_V.TabIndex = 32
        Me.TP4_PV_V.Text = "0.00"
        '
        'TP4_PSB_V
        '
        Me.TP4_PSB_V.AutoSize = True
        Me.TP4_PSB_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSB_V.Location = New System.Drawing.Point(336, 72)
        Me.TP4_PSB_V.Name = "TP4_PSB_V"
        Me.TP4_PSB_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PSB_V.TabIndex = 31
        Me.TP4_PSB_V.Text = "0.00"
        '
        'TP4_PSO_V
        '
        Me.TP4_PSO_V.AutoSize = True
        Me.TP4_PSO_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSO_V.Location = New System.Drawing.Point(336, 48)
        Me.TP4_PSO_V.Name = "TP4_PSO_V"
        Me.TP4_PSO_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PSO_V.TabIndex = 30
        Me.TP4_PSO_V.Text = "0.00"
        '
        'TP4_PSS_V
        '
        Me.TP4_PSS_V.AutoSize = True
        Me.TP4_PSS_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSS_V.Location = New System.Drawing.Point(336, 96)
        Me.TP4_PSS_V.Name = "TP4_PSS_V"
        Me.TP4_PSS_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PSS_V.TabIndex = 29
        Me.TP4_PSS_V.Text = "0.00"
        '
        'TP4_PSV_V
        '
        Me.TP4_PSV_V.AutoSize = True
        Me.TP4_PSV_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSV_V.Location = New System.Drawing.Point(112, 72)
        Me.TP4_PSV_V.Name = "TP4_PSV_V"
        Me.TP4_PSV_V.Size = New System.Drawing.Size(31, 18)
        Me.TP4_PSV_V.TabIndex = 28
        Me.TP4_PSV_V.Text = "0.00"
        '
        'TP4_PDate_V
        '
        Me.TP4_PDate_V.AutoSize = True
        Me.TP4_PDate_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PDate_V.Location = New System.Drawing.Point(112, 48)
        Me.TP4_PDate_V.Name = "TP4_PDate_V"
        Me.TP4_PDate_V.Size = New System.Drawing.Size(84, 18)
        Me.TP4_PDate_V.TabIndex = 27
        Me.TP4_PDate_V.Text = "01-JAN-2005"
        '
        'TP4_PV
        '
        Me.TP4_PV.AutoSize = True
        Me.TP4_PV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PV.Location = New System.Drawing.Point(14, 120)
        Me.TP4_PV.Name = "TP4_PV"
        Me.TP4_PV.Size = New System.Drawing.Size(99, 18)
        Me.TP4_PV.TabIndex = 26
        Me.TP4_PV.Text = "Portfolio Value :"
        '
        'TP4_PSB
        '
        Me.TP4_PSB.AutoSize = True
        Me.TP4_PSB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSB.Location = New System.Drawing.Point(254, 72)
        Me.TP4_PSB.Name = "TP4_PSB"
        Me.TP4_PSB.Size = New System.Drawing.Size(79, 18)
        Me.TP4_PSB.TabIndex = 25
        Me.TP4_PSB.Text = "Shares Bot :"
        '
        'TP4_PSO
        '
        Me.TP4_PSO.AutoSize = True
        Me.TP4_PSO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSO.Location = New System.Drawing.Point(234, 48)
        Me.TP4_PSO.Name = "TP4_PSO"
        Me.TP4_PSO.Size = New System.Drawing.Size(101, 18)
        Me.TP4_PSO.TabIndex = 24
        Me.TP4_PSO.Text = "Shares Owned :"
        '
        'TP4_PSS
        '
        Me.TP4_PSS.AutoSize = True
        Me.TP4_PSS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSS.Location = New System.Drawing.Point(248, 96)
        Me.TP4_PSS.Name = "TP4_PSS"
        Me.TP4_PSS.Size = New System.Drawing.Size(85, 18)
        Me.TP4_PSS.TabIndex = 23
        Me.TP4_PSS.Text = "Shares Sold :"
        '
        'TP4_PSV
        '
        Me.TP4_PSV.AutoSize = True
        Me.TP4_PSV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PSV.Location = New System.Drawing.Point(29, 72)
        Me.TP4_PSV.Name = "TP4_PSV"
        Me.TP4_PSV.Size = New System.Drawing.Size(84, 18)
        Me.TP4_PSV.TabIndex = 22
        Me.TP4_PSV.Text = "Stock Value :"
        '
        'TP4_PDate
        '
        Me.TP4_PDate.AutoSize = True
        Me.TP4_PDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_PDate.Location = New System.Drawing.Point(72, 48)
        Me.TP4_PDate.Name = "TP4_PDate"
        Me.TP4_PDate.Size = New System.Drawing.Size(41, 18)
        Me.TP4_PDate.TabIndex = 21
        Me.TP4_PDate.Text = "Date :"
        '
        'Auto_Invest
        '
        Me.Auto_Invest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Auto_Invest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auto_Invest.Location = New System.Drawing.Point(16, 256)
        Me.Auto_Invest.Name = "Auto_Invest"
        Me.Auto_Invest.Size = New System.Drawing.Size(408, 32)
        Me.Auto_Invest.TabIndex = 125
        Me.Auto_Invest.Text = "Aim’s Advice : add 4708 cash to continue (Un-Check if your are not intrested in Ai" & _
            "m's Advice)"
        Me.Auto_Invest.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Auto_Invest.Visible = False
        '
        'Tp5_lbl3
        '
        Me.Tp5_lbl3.AutoSize = True
        Me.Tp5_lbl3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp5_lbl3.ForeColor = System.Drawing.Color.Black
        Me.Tp5_lbl3.Location = New System.Drawing.Point(88, 296)
        Me.Tp5_lbl3.Name = "Tp5_lbl3"
        Me.Tp5_lbl3.Size = New System.Drawing.Size(368, 18)
        Me.Tp5_lbl3.TabIndex = 124
        Me.Tp5_lbl3.Text = "click FINISH to save the information and exit or BACK to edit."
        '
        'SN
        '
        Me.SN.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SN.Location = New System.Drawing.Point(8, 152)
        Me.SN.MaxLength = 20
        Me.SN.Name = "SN"
        Me.SN.Size = New System.Drawing.Size(56, 21)
        Me.SN.TabIndex = 120
        Me.SN.Text = ""
        Me.SN.Visible = False
        '
        'LSI_PORTFOLIO_VALUE
        '
        Me.LSI_PORTFOLIO_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LSI_PORTFOLIO_VALUE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LSI_PORTFOLIO_VALUE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSI_PORTFOLIO_VALUE.Location = New System.Drawing.Point(328, 152)
        Me.LSI_PORTFOLIO_VALUE.MaxLength = 20
        Me.LSI_PORTFOLIO_VALUE.Name = "LSI_PORTFOLIO_VALUE"
        Me.LSI_PORTFOLIO_VALUE.Size = New System.Drawing.Size(56, 21)
        Me.LSI_PORTFOLIO_VALUE.TabIndex = 119
        Me.LSI_PORTFOLIO_VALUE.Text = ""
        Me.LSI_PORTFOLIO_VALUE.Visible = False
        '
        'PORTFOLIO_VALUE
        '
        Me.PORTFOLIO_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PORTFOLIO_VALUE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PORTFOLIO_VALUE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PORTFOLIO_VALUE.Location = New System.Drawing.Point(264, 200)
        Me.PORTFOLIO_VALUE.MaxLength = 20
        Me.PORTFOLIO_VALUE.Name = "PORTFOLIO_VALUE"
        Me.PORTFOLIO_VALUE.Size = New System.Drawing.Size(56, 21)
        Me.PORTFOLIO_VALUE.TabIndex = 116
        Me.PORTFOLIO_VALUE.Text = ""
        Me.PORTFOLIO_VALUE.Visible = False
        '
        'MRKT_ORDER_BELOW
        '
        Me.MRKT_ORDER_BELOW.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MRKT_ORDER_BELOW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MRKT_ORDER_BELOW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MRKT_ORDER_BELOW.Location = New System.Drawing.Point(264, 176)
        Me.MRKT_ORDER_BELOW.MaxLength = 20
        Me.MRKT_ORDER_BELOW.Name = "MRKT_ORDER_BELOW"
        Me.MRKT_ORDER_BELOW.Size = New System.Drawing.Size(56, 21)
        Me.MRKT_ORDER_BELOW.TabIndex = 115
        Me.MRKT_ORDER_BELOW.Text = ""
        Me.MRKT_ORDER_BELOW.Visible = False
        '
        'MRKT_ORDER
        '
        Me.MRKT_ORDER.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MRKT_ORDER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MRKT_ORDER.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MRKT_ORDER.Location = New System.Drawing.Point(264, 152)
        Me.MRKT_ORDER.MaxLength = 20
        Me.MRKT_ORDER.Name = "MRKT_ORDER"
        Me.MRKT_ORDER.Size = New System.Drawing.Size(56, 21)
        Me.MRKT_ORDER.TabIndex = 114
        Me.MRKT_ORDER.Text = ""
        Me.MRKT_ORDER.Visible = False
        '
        'ADVICE
        '
        Me.ADVICE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ADVICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ADVICE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADVICE.Location = New System.Drawing.Point(200, 200)
        Me.ADVICE.MaxLength = 20
        Me.ADVICE.Name = "ADVICE"
        Me.ADVICE.Size = New System.Drawing.Size(56, 21)
        Me.ADVICE.TabIndex = 113
        Me.ADVICE.Text = ""
        Me.ADVICE.Visible = False
        '
        'BUY_SELL_HOLD
        '
        Me.BUY_SELL_HOLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BUY_SELL_HOLD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BUY_SELL_HOLD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUY_SELL_HOLD.Location = New System.Drawing.Point(200, 176)
        Me.BUY_SELL_HOLD.MaxLength = 20
        Me.BUY_SELL_HOLD.Name = "BUY_SELL_HOLD"
        Me.BUY_SELL_HOLD.Size = New System.Drawing.Size(56, 21)
        Me.BUY_SELL_HOLD.TabIndex = 112
        Me.BUY_SELL_HOLD.Text = ""
        Me.BUY_SELL_HOLD.Visible = False
        '
        'PORTFOLIO_CONTROL
        '
        Me.PORTFOLIO_CONTROL.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PORTFOLIO_CONTROL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PORTFOLIO_CONTROL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PORTFOLIO_CONTROL.Location = New System.Drawing.Point(200, 152)
        Me.PORTFOLIO_CONTROL.MaxLength = 20
        Me.PORTFOLIO_CONTROL.Name = "PORTFOLIO_CONTROL"
        Me.PORTFOLIO_CONTROL.Size = New System.Drawing.Size(56, 21)
        Me.PORTFOLIO_CONTROL.TabIndex = 111
        Me.PORTFOLIO_CONTROL.Text = ""
        Me.PORTFOLIO_CONTROL.Visible = False
        '
        'CASH
        '
        Me.CASH.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CASH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CASH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CASH.Location = New System.Drawing.Point(136, 200)
        Me.CASH.MaxLength = 20
        Me.CASH.Name = "CASH"
        Me.CASH.Size = New System.Drawing.Size(56, 21)
        Me.CASH.TabIndex = 110
        Me.CASH.Text = ""
        Me.CASH.Visible = False
        '
        'SHR_SOLD
        '
        Me.SHR_SOLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_SOLD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SHR_SOLD.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHR_SOLD.Location = New System.Drawing.Point(136, 176)
        Me.SHR_SOLD.MaxLength = 20
        Me.SHR_SOLD.Name = "SHR_SOLD"
        Me.SHR_SOLD.Size = New System.Drawing.Size(56, 21)
        Me.SHR_SOLD.TabIndex = 109
        Me.SHR_SOLD.Text = ""
        Me.SHR_SOLD.Visible = False
        '
        'SHR_BOT
        '
        Me.SHR_BOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_BOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SHR_BOT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHR_BOT.Location = New System.Drawing.Point(136, 152)
        Me.SHR_BOT.MaxLength = 20
        Me.SHR_BOT.Name = "SHR_BOT"
        Me.SHR_BOT.Size = New System.Drawing.Size(56, 21)
        Me.SHR_BOT.TabIndex = 108
        Me.SHR_BOT.Text = ""
        Me.SHR_BOT.Visible = False
        '
        'SHR_OWNED
        '
        Me.SHR_OWNED.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHR_OWNED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SHR_OWNED.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHR_OWNED.Location = New System.Drawing.Point(72, 200)
        Me.SHR_OWNED.MaxLength = 20
        Me.SHR_OWNED.Name = "SHR_OWNED"
        Me.SHR_OWNED.Size = New System.Drawing.Size(56, 21)
        Me.SHR_OWNED.TabIndex = 107
        Me.SHR_OWNED.Text = ""
        Me.SHR_OWNED.Visible = False
        '
        'SAFE
        '
        Me.SAFE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SAFE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SAFE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SAFE.Location = New System.Drawing.Point(72, 176)
        Me.SAFE.MaxLength = 20
        Me.SAFE.Name = "SAFE"
        Me.SAFE.Size = New System.Drawing.Size(56, 21)
        Me.SAFE.TabIndex = 106
        Me.SAFE.Text = ""
        Me.SAFE.Visible = False
        '
        'STK_VALUE
        '
        Me.STK_VALUE.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.STK_VALUE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.STK_VALUE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STK_VALUE.Location = New System.Drawing.Point(72, 152)
        Me.STK_VALUE.MaxLength = 20
        Me.STK_VALUE.Name = "STK_VALUE"
        Me.STK_VALUE.Size = New System.Drawing.Size(56, 21)
        Me.STK_VALUE.TabIndex = 105
        Me.STK_VALUE.Text = ""
        Me.STK_VALUE.Visible = False
        '
        'Lbl_Finish
        '
        Me.Lbl_Finish.AutoSize = True
        Me.Lbl_Finish.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Finish.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Finish.Location = New System.Drawing.Point(8, 336)
        Me.Lbl_Finish.Name = "Lbl_Finish"
        Me.Lbl_Finish.Size = New System.Drawing.Size(424, 18)
        Me.Lbl_Finish.TabIndex = 62
        Me.Lbl_Finish.Text = "Click Finish to save the portfolio information and close the wizard"
        '
        'Tp5_lbl1
        '
        Me.Tp5_lbl1.AutoSize = True
        Me.Tp5_lbl1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Tp5_lbl1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tp5_lbl1.Location = New System.Drawing.Point(96, 8)
        Me.Tp5_lbl1.Name = "Tp5_lbl1"
        Me.Tp5_lbl1.Size = New System.Drawing.Size(264, 22)
        Me.Tp5_lbl1.TabIndex = 6
        Me.Tp5_lbl1.Text = "Your portfolio has been updated."
        Me.Tp5_lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P1.Controls.Add(Me.GB4)
        Me.P1.Controls.Add(Me.GB3)
        Me.P1.Controls.Add(Me.GB2)
        Me.P1.Controls.Add(Me.GB1)
        Me.P1.Controls.Add(Me.Imgb1)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Left
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(144, 390)
        Me.P1.TabIndex = 9
        '
        'GB4
        '
        Me.GB4.Image = CType(resources.GetObject("GB4.Image"), System.Drawing.Image)
        Me.GB4.Location = New System.Drawing.Point(0, 269)
        Me.GB4.Name = "GB4"
        Me.GB4.Size = New System.Drawing.Size(18, 15)
        Me.GB4.TabIndex = 4
        Me.GB4.TabStop = False
        Me.GB4.Visible = False
        '
        'GB3
        '
        Me.GB3.Image = CType(resources.GetObject("GB3.Image"), System.Drawing.Image)
        Me.GB3.Location = New System.Drawing.Point(20, 214)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(18, 15)
        Me.GB3.TabIndex = 3
        Me.GB3.TabStop = False
        Me.GB3.Visible = False
        '
        'GB2
        '
        Me.GB2.Image = CType(resources.GetObject("GB2.Image"), System.Drawing.Image)
        Me.GB2.Location = New System.Drawing.Point(20, 148)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(18, 15)
        Me.GB2.TabIndex = 2
        Me.GB2.TabStop = False
        Me.GB2.Visible = False
        '
        'GB1
        '
        Me.GB1.Image = CType(resources.GetObject("GB1.Image"), System.Drawing.Image)
        Me.GB1.Location = New System.Drawing.Point(20, 79)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(18, 15)
        Me.GB1.TabIndex = 1
        Me.GB1.TabStop = False
        Me.GB1.Visible = False
        '
        'Imgb1
        '
        Me.Imgb1.Image = CType(resources.GetObject("Imgb1.Image"), System.Drawing.Image)
        Me.Imgb1.Location = New System.Drawing.Point(0, 24)
        Me.Imgb1.Name = "Imgb1"
        Me.Imgb1.Size = New System.Drawing.Size(144, 264)
        Me.Imgb1.TabIndex = 0
        Me.Imgb1.TabStop = False
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P2.Controls.Add(Me.PictureBox1)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(144, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(480, 24)
        Me.P2.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 16)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PT_Wizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(624, 405)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.W_TC)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_Next)
        Me.Controls.Add(Me.Btn_Back)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PT_Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wizard : Upate Portfolio"
        Me.W_TC.ResumeLayout(False)
        Me.Tp0.ResumeLayout(False)
        Me.Tp1.ResumeLayout(False)
        Me.Tp2.ResumeLayout(False)
        Me.G2.ResumeLayout(False)
        Me.G1.ResumeLayout(False)
        CType(Me.CPGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tp3.ResumeLayout(False)
        Me.TP4.ResumeLayout(False)
        Me.tp4_GP1.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

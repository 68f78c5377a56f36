Partial Class Frm_CP
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents W_TC As System.Windows.Forms.TabControl
    Friend WithEvents Tp0 As System.Windows.Forms.TabPage
    Friend WithEvents TP0_Img_Box0 As System.Windows.Forms.PictureBox
    Friend WithEvents tb0_lbl0 As System.Windows.Forms.Label
    Friend WithEvents tb0_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Tp1 As System.Windows.Forms.TabPage
    Friend WithEvents tp1_lbl1 As System.Windows.Forms.Label
    Friend WithEvents tp1_lbl0 As System.Windows.Forms.Label
    Friend WithEvents RD0 As System.Windows.Forms.RadioButton
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    Friend WithEvents Tp2 As System.Windows.Forms.TabPage
    Friend WithEvents TP2_PD As System.Windows.Forms.TextBox
    Friend WithEvents TP2_lbl2 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP2_PT As System.Windows.Forms.TextBox
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents Tp3 As System.Windows.Forms.TabPage
    Friend WithEvents SelCurrency As System.Windows.Forms.ListBox
    Friend WithEvents TP3_Auto_Invest_Recom As System.Windows.Forms.Label
    Friend WithEvents Auto_invest As System.Windows.Forms.CheckBox
    Friend WithEvents TP3_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Init_Cash As System.Windows.Forms.TextBox
    Friend WithEvents TP3_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents Brok_Comi As System.Windows.Forms.TextBox
    Friend WithEvents TP4_lbl6 As System.Windows.Forms.Label
    Friend WithEvents TB4_Sec_Lbl5 As System.Windows.Forms.Label
    Friend WithEvents TB4_Sec_Lbl4 As System.Windows.Forms.Label
    Friend WithEvents TB4_Sec_Lbl3 As System.Windows.Forms.Label
    Friend WithEvents TB4_Sec_Lbl2 As System.Windows.Forms.Label
    Friend WithEvents TB4_Sec_Lbl1 As System.Windows.Forms.Label
    Friend WithEvents TB4_SecSR5 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecSR4 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecSR3 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecSR2 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS5 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS4 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS3 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS2 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecSR1 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB4_NoSec As System.Windows.Forms.ComboBox
    Friend WithEvents TP4_lbl00 As System.Windows.Forms.Label
    Friend WithEvents TP4_lbl5 As System.Windows.Forms.Label
    Friend WithEvents TB4_SecSum As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Internet_Rate As System.Windows.Forms.Button
    Friend WithEvents BTN_ISymbol As System.Windows.Forms.Button
    Friend WithEvents TP4_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP4_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP5 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_Finish As System.Windows.Forms.Label
    Friend WithEvents TP5_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP5_CFP_V As System.Windows.Forms.Label
    Friend WithEvents TP5_CFP As System.Windows.Forms.Label
    Friend WithEvents TP5_Action_V As System.Windows.Forms.Label
    Friend WithEvents TP5_Action As System.Windows.Forms.Label
    Friend WithEvents TP5_PC_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PC As System.Windows.Forms.Label
    Friend WithEvents TP5_PIC_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PIC As System.Windows.Forms.Label
    Friend WithEvents TP5_PV_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PSO_V As System.Windows.Forms.Label
    Friend WithEvents TP5_SB_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PCR_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PSV_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PDate_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PV As System.Windows.Forms.Label
    Friend WithEvents TP5_PSO As System.Windows.Forms.Label
    Friend WithEvents TP5_SB As System.Windows.Forms.Label
    Friend WithEvents TP5_PCR As System.Windows.Forms.Label
    Friend WithEvents TP5_PSV As System.Windows.Forms.Label
    Friend WithEvents TP5_PDate As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents FrmMnuCancel As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Back As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.W_TC = New System.Windows.Forms.TabControl
        Me.Tp0 = New System.Windows.Forms.TabPage
        Me.tb0_lbl1 = New System.Windows.Forms.Label
        Me.TP0_Img_Box0 = New System.Windows.Forms.PictureBox
        Me.tb0_lbl0 = New System.Windows.Forms.Label
        Me.Tp1 = New System.Windows.Forms.TabPage
        Me.tp1_lbl1 = New System.Windows.Forms.Label
        Me.tp1_lbl0 = New System.Windows.Forms.Label
        Me.RD0 = New System.Windows.Forms.RadioButton
        Me.RD1 = New System.Windows.Forms.RadioButton
        Me.Tp2 = New System.Windows.Forms.TabPage
        Me.TP2_PD = New System.Windows.Forms.TextBox
        Me.TP2_lbl2 = New System.Windows.Forms.Label
        Me.TP2_lbl1 = New System.Windows.Forms.Label
        Me.TP2_PT = New System.Windows.Forms.TextBox
        Me.TP2_lbl0 = New System.Windows.Forms.Label
        Me.Tp3 = New System.Windows.Forms.TabPage
        Me.SelCurrency = New System.Windows.Forms.ListBox
        Me.TP3_Auto_Invest_Recom = New System.Windows.Forms.Label
        Me.Auto_invest = New System.Windows.Forms.CheckBox
        Me.TP3_lbl1 = New System.Windows.Forms.Label
        Me.Init_Cash = New System.Windows.Forms.TextBox
        Me.TP3_lbl0 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.Brok_Comi = New System.Windows.Forms.TextBox
        Me.TP4_lbl6 = New System.Windows.Forms.Label
        Me.TB4_Sec_Lbl5 = New System.Windows.Forms.Label
        Me.TB4_Sec_Lbl4 = New System.Windows.Forms.Label
        Me.TB4_Sec_Lbl3 = New System.Windows.Forms.Label
        Me.TB4_Sec_Lbl2 = New System.Windows.Forms.Label
        Me.TB4_Sec_Lbl1 = New System.Windows.Forms.Label
        Me.TB4_SecSR5 = New System.Windows.Forms.TextBox
        Me.TB4_SecSR4 = New System.Windows.Forms.TextBox
        Me.TB4_SecSR3 = New System.Windows.Forms.TextBox
        Me.TB4_SecSR2 = New System.Windows.Forms.TextBox
        Me.TB4_SecS5 = New System.Windows.Forms.TextBox
        Me.TB4_SecS4 = New System.Windows.Forms.TextBox
        Me.TB4_SecS3 = New System.Windows.Forms.TextBox
        Me.TB4_SecS2 = New System.Windows.Forms.TextBox
        Me.TB4_SecSR1 = New System.Windows.Forms.TextBox
        Me.TB4_SecS1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB4_NoSec = New System.Windows.Forms.ComboBox
        Me.TP4_lbl00 = New System.Windows.Forms.Label
        Me.TP4_lbl5 = New System.Windows.Forms.Label
        Me.TB4_SecSum = New System.Windows.Forms.TextBox
        Me.Btn_Internet_Rate = New System.Windows.Forms.Button
        Me.BTN_ISymbol = New System.Windows.Forms.Button
        Me.TP4_lbl1 = New System.Windows.Forms.Label
        Me.TP4_lbl0 = New System.Windows.Forms.Label
        Me.TP5 = New System.Windows.Forms.TabPage
        Me.Lbl_Finish = New System.Windows.Forms.Label
        Me.TP5_lbl0 = New System.Windows.Forms.Label
        Me.TP5_CFP_V = New System.Windows.Forms.Label
        Me.TP5_CFP = New System.Windows.Forms.Label
        Me.TP5_Action_V = New System.Windows.Forms.Label
        Me.TP5_Action = New System.Windows.Forms.Label
        Me.TP5_PC_V = New System.Windows.Forms.Label
        Me.TP5_PC = New System.Windows.Forms.Label
        Me.TP5_PIC_V = New System.Windows.Forms.Label
        Me.TP5_PIC = New System.Windows.Forms.Label
        Me.TP5_PV_V = New System.Windows.Forms.Label
        Me.TP5_PSO_V = New System.Windows.Forms.Label
        Me.TP5_SB_V = New System.Windows.Forms.Label
        Me.TP5_PCR_V = New System.Windows.Forms.Label
        Me.TP5_PSV_V = New System.Windows.Forms.Label
        Me.TP5_PDate_V = New System.Windows.Forms.Label
        Me.TP5_PV = New System.Windows.Forms.Label
        Me.TP5_PSO = New System.Windows.Forms.Label
        Me.TP5_SB = New System.Windows.Forms.Label
        Me.TP5_PCR = New System.Windows.Forms.Label
        Me.TP5_PSV = New System.Windows.Forms.Label
        Me.TP5_PDate = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.FrmMnuCancel = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Back = New System.Windows.Forms.Button
        '
        'W_TC
        '
        Me.W_TC.Controls.Add(Me.Tp0)
        Me.W_TC.Controls.Add(Me.Tp1)
        Me.W_TC.Controls.Add(Me.Tp2)
        Me.W_TC.Controls.Add(Me.Tp3)
        Me.W_TC.Controls.Add(Me.TP4)
        Me.W_TC.Controls.Add(Me.TP5)
        Me.W_TC.SelectedIndex = 0
        Me.W_TC.Size = New System.Drawing.Size(232, 280)
        '
        'Tp0
        '
        Me.Tp0.Controls.Add(Me.tb0_lbl1)
        Me.Tp0.Controls.Add(Me.TP0_Img_Box0)
        Me.Tp0.Controls.Add(Me.tb0_lbl0)
        Me.Tp0.Location = New System.Drawing.Point(4, 22)
        Me.Tp0.Size = New System.Drawing.Size(224, 254)
        Me.Tp0.Text = "Start > "
        '
        'tb0_lbl1
        '
        Me.tb0_lbl1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tb0_lbl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.tb0_lbl1.Location = New System.Drawing.Point(8, 16)
        Me.tb0_lbl1.Size = New System.Drawing.Size(144, 15)
        Me.tb0_lbl1.Text = "Auto Content Wizard"
        '
        'TP0_Img_Box0
        '
        Me.TP0_Img_Box0.Location = New System.Drawing.Point(440, 240)
        Me.TP0_Img_Box0.Size = New System.Drawing.Size(18, 60)
        '
        'tb0_lbl0
        '
        Me.tb0_lbl0.Location = New System.Drawing.Point(8, 56)
        Me.tb0_lbl0.Size = New System.Drawing.Size(208, 136)
        Me.tb0_lbl0.Text = "The Portfolio Wizard gets you started with creating a portfolio for AIM to manage" & _
            ". Using Robert Lichello’s method as a starting point, AIM turns your pocket PC i" & _
            "nto a dilligent analyst, researcher and advisor and gives you the supremacy to e" & _
            "xecute automatic, emotion free precise and 100% objective recommendations!"
        '
        'Tp1
        '
        Me.Tp1.Controls.Add(Me.tp1_lbl1)
        Me.Tp1.Controls.Add(Me.tp1_lbl0)
        Me.Tp1.Controls.Add(Me.RD0)
        Me.Tp1.Controls.Add(Me.RD1)
        Me.Tp1.Location = New System.Drawing.Point(4, 22)
        Me.Tp1.Size = New System.Drawing.Size(224, 254)
        Me.Tp1.Text = "Type > "
        '
        'tp1_lbl1
        '
        Me.tp1_lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.tp1_lbl1.Location = New System.Drawing.Point(8, 80)
        Me.tp1_lbl1.Size = New System.Drawing.Size(208, 112)
        Me.tp1_lbl1.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank and 50% will" & _
            " be used to purchase securities."
        '
        'tp1_lbl0
        '
        Me.tp1_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.tp1_lbl0.Size = New System.Drawing.Size(160, 15)
        Me.tp1_lbl0.Text = "Select the type of Portfolio"
        '
        'RD0
        '
        Me.RD0.Location = New System.Drawing.Point(8, 48)
        Me.RD0.Size = New System.Drawing.Size(152, 24)
        Me.RD0.Text = "Aggressive (AIM High)"
        '
        'RD1
        '
        Me.RD1.Checked = True
        Me.RD1.Location = New System.Drawing.Point(8, 24)
        Me.RD1.Size = New System.Drawing.Size(208, 24)
        Me.RD1.Text = "Conservative (Original Algorithm)"
        '
        'Tp2
        '
        Me.Tp2.Controls.Add(Me.TP2_PD)
        Me.Tp2.Controls.Add(Me.TP2_lbl2)
        Me.Tp2.Controls.Add(Me.TP2_lbl1)
        Me.Tp2.Controls.Add(Me.TP2_PT)
        Me.Tp2.Controls.Add(Me.TP2_lbl0)
        Me.Tp2.Location = New System.Drawing.Point(4, 22)
        Me.Tp2.Size = New System.Drawing.Size(224, 254)
        Me.Tp2.Text = "Title > "
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PD.Location = New System.Drawing.Point(8, 112)
        Me.TP2_PD.MaxLength = 50
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(208, 96)
        Me.TP2_PD.Text = ""
        '
        'TP2_lbl2
        '
        Me.TP2_lbl2.Location = New System.Drawing.Point(8, 96)
        Me.TP2_lbl2.Size = New System.Drawing.Size(122, 15)
        Me.TP2_lbl2.Text = "Portfolio Description :"
        '
        'TP2_lbl1
        '
        Me.TP2_lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP2_lbl1.Location = New System.Drawing.Point(8, 48)
        Me.TP2_lbl1.Size = New System.Drawing.Size(208, 48)
        Me.TP2_lbl1.Text = "Give your portfolio a unique name. The title should clearly identify the portfoli" & _
            "o and remind you of its contents"
        '
        'TP2_PT
        '
        Me.TP2_PT.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PT.Location = New System.Drawing.Point(8, 24)
        Me.TP2_PT.MaxLength = 50
        Me.TP2_PT.Size = New System.Drawing.Size(200, 22)
        Me.TP2_PT.Text = ""
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP2_lbl0.Size = New System.Drawing.Size(85, 15)
        Me.TP2_lbl0.Text = "Portfolio Title :"
        '
        'Tp3
        '
        Me.Tp3.Controls.Add(Me.SelCurrency)
        Me.Tp3.Controls.Add(Me.TP3_Auto_Invest_Recom)
        Me.Tp3.Controls.Add(Me.Auto_invest)
        Me.Tp3.Controls.Add(Me.TP3_lbl1)
        Me.Tp3.Controls.Add(Me.Init_Cash)
        Me.Tp3.Controls.Add(Me.TP3_lbl0)
        Me.Tp3.Location = New System.Drawing.Point(4, 22)
        Me.Tp3.Size = New System.Drawing.Size(224, 254)
        Me.Tp3.Text = "Initial Cash > "
        '
        'SelCurrency
        '
        Me.SelCurrency.Items.Add("US Dollar . USD")
        Me.SelCurrency.Items.Add("Afghanistan Afghani . AFA")
        Me.SelCurrency.Items.Add("Albanian Lek . ALL")
        Me.SelCurrency.Items.Add("Algerian Dinar . DZD")
        Me.SelCurrency.Items.Add("Andorran Franc . ADF")
        Me.SelCurrency.Items.Add("Andorran Peseta . ADP")
        Me.SelCurrency.Items.Add("Angolan New Kwanza . AON")
        Me.SelCurrency.Items.Add("Argentine Peso . ARS")
        Me.SelCurrency.Items.Add("Aruban Florin . AWG")
        Me.SelCurrency.Items.Add("Australian Dollar . AUD")
        Me.SelCurrency.Items.Add("Austrian Schilling . ATS")
        Me.SelCurrency.Items.Add("Bahamian Dollar . BSD")
        Me.SelCurrency.Items.Add("Bahraini Dinar . BHD")
        Me.SelCurrency.Items.Add("Bangladeshi Taka . BDT")
        Me.SelCurrency.Items.Add("Barbados Dollar . BBD")
        Me.SelCurrency.Items.Add("Belgian Franc . BEF")
        Me.SelCurrency.Items.Add("Belize Dollar . BZD")
        Me.SelCurrency.Items.Add("Bermudian Dollar . BMD")
        Me.SelCurrency.Items.Add("Bhutan Ngultrum . BTN")
        Me.SelCurrency.Items.Add("Bolivian Boliviano . BOB")
        Me.SelCurrency.Items.Add("Botswana Pula . BWP")
        Me.SelCurrency.Items.Add("Brazilian Real . BRL")
        Me.SelCurrency.Items.Add("British Pound . GBP")
        Me.SelCurrency.Items.Add("Brunei Dollar . BND")
        Me.SelCurrency.Items.Add("Bulgarian Lev . BGL")
        Me.SelCurrency.Items.Add("Burundi Franc . BIF")
        Me.SelCurrency.Items.Add("CFA Franc BCEAO . XOF")
        Me.SelCurrency.Items.Add("CFA Franc BEAC . XAF")
        Me.SelCurrency.Items.Add("CFP Franc . XPF")
        Me.SelCurrency.Items.Add("Cambodian Riel . KHR")
        Me.SelCurrency.Items.Add("Canadian Dollar . CAD")
        Me.SelCurrency.Items.Add("Cape Verde Escudo . CVE")
        Me.SelCurrency.Items.Add("Cayman Islands Dollar . KYD")
        Me.SelCurrency.Items.Add("Chilean Peso . CLP")
        Me.SelCurrency.Items.Add("Chinese Yuan Renminbi . CNY")
        Me.SelCurrency.Items.Add("Colombian Peso . COP")
        Me.SelCurrency.Items.Add("Comoros Franc . KMF")
        Me.SelCurrency.Items.Add("Costa Rican Colon . CRC")
        Me.SelCurrency.Items.Add("Croatian Kuna . HRK")
        Me.SelCurrency.Items.Add("Cuban Convertible Peso . CUC")
        Me.SelCurrency.Items.Add("Cuban Peso . CUP")
        Me.SelCurrency.Items.Add("Cyprus Pound . CYP")
        Me.SelCurrency.Items.Add("Czech Koruna . CZK")
        Me.SelCurrency.Items.Add("Danish Krone . DKK")
        Me.SelCurrency.Items.Add("Djibouti Franc . DJF")
        Me.SelCurrency.Items.Add("Dominican R. Peso . DOP")
        Me.SelCurrency.Items.Add("Dutch Guilder . NLG")
        Me.SelCurrency.Items.Add("ECU . XEU")
        Me.SelCurrency.Items.Add("East Caribbean Dollar . XCD")
        Me.SelCurrency.Items.Add("Ecuador Sucre . ECS")
        Me.SelCurrency.Items.Add("Egyptian Pound . EGP")
        Me.SelCurrency.Items.Add("El Salvador Colon . SVC")
        Me.SelCurrency.Items.Add("Estonian Kroon . EEK")
        Me.SelCurrency.Items.Add("Ethiopian Birr . ETB")
        Me.SelCurrency.Items.Add("Euro . EUR")
        Me.SelCurrency.Items.Add("Falkland Islands Pound . FKP")
        Me.SelCurrency.Items.Add("Fiji Dollar . FJD")
        Me.SelCurrency.Items.Add("Finnish Markka . FIM")
        Me.SelCurrency.Items.Add("French Franc . FRF")
        Me.SelCurrency.Items.Add("Gambian Dalasi . GMD")
        Me.SelCurrency.Items.Add("German Mark . DEM")
        Me.SelCurrency.Items.Add("Ghanaian Cedi . GHC")
        Me.SelCurrency.Items.Add("Gibraltar Pound . GIP")
        Me.SelCurrency.Items.Add("Gold (oz.) . XAU")
        Me.SelCurrency.Items.Add("Greek Drachma . GRD")
        Me.SelCurrency.Items.Add("Guatemalan Quetzal . GTQ")
        Me.SelCurrency.Items.Add("Guinea Franc . GNF")
        Me.SelCurrency.Items.Add("Guyanese Dollar . GYD")
        Me.SelCurrency.Items.Add("Haitian Gourde . HTG")
        Me.SelCurrency.Items.Add("Honduran Lempira . HNL")
        Me.SelCurrency.Items.Add("Hong Kong Dollar . HKD")
        Me.SelCurrency.Items.Add("Hungarian Forint . HUF")
        Me.SelCurrency.Items.Add("Iceland Krona . ISK")
        Me.SelCurrency.Items.Add("Indian Rupee . INR")
        Me.SelCurrency.Items.Add("Indonesian Rupiah . IDR")
        Me.SelCurrency.Items.Add("Iranian Rial . IRR")
        Me.SelCurrency.Items.Add("Iraqi Dinar . IQD")
        Me.SelCurrency.Items.Add("Irish Punt . IEP")
        Me.SelCurrency.Items.Add("Israeli New Shekel . ILS")
        Me.SelCurrency.Items.Add("Italian Lira . ITL")
        Me.SelCurrency.Items.Add("Jamaican Dollar . JMD")
        Me.SelCurrency.Items.Add("Japanese Yen . JPY")
        Me.SelCurrency.Items.Add("Jordanian Dinar . JOD")
        Me.SelCurrency.Items.Add("Kazakhstan Tenge . KZT")
        Me.SelCurrency.Items.Add("Kenyan Shilling . KES")
        Me.SelCurrency.Items.Add("Kuwaiti Dinar . KWD")
        Me.SelCurrency.Items.Add("Lao Kip . LAK")
        Me.SelCurrency.Items.Add("Latvian Lats . LVL")
        Me.SelCurrency.Items.Add("Lebanese Pound . LBP")
        Me.SelCurrency.Items.Add("Lesotho Loti . LSL")
        Me.SelCurrency.Items.Add("Liberian Dollar . LRD")
        Me.SelCurrency.Items.Add("Libyan Dinar . LYD")
        Me.SelCurrency.Items.Add("Lithuanian Litas . LTL")
        Me.SelCurrency.Items.Add("Luxembourg Franc . LUF")
        Me.SelCurrency.Items.Add("Macau Pataca . MOP")
        Me.SelCurrency.Items.Add("Malagasy Ariary . MGA")
        Me.SelCurrency.Items.Add("Malagasy Franc . MGF")
        Me.SelCurrency.Items.Add("Malawi Kwacha . MWK")
        Me.SelCurrency.Items.Add("Malaysian Ringgit . MYR")
        Me.SelCurrency.Items.Add("Maldive Rufiyaa . MVR")
        Me.SelCurrency.Items.Add("Maltese Lira . MTL")
        Me.SelCurrency.Items.Add("Mauritanian Ouguiya . MRO")
        Me.SelCurrency.Items.Add("Mauritius Rupee . MUR")
        Me.SelCurrency.Items.Add("Mexican Peso . MXN")
        Me.SelCurrency.Items.Add("Mongolian Tugrik . MNT")
        Me.SelCurrency.Items.Add("Moroccan Dirham . MAD")
        Me.SelCurrency.Items.Add("Mozambique Metical . MZM")
        Me.SelCurrency.Items.Add("Myanmar Kyat . MMK")
        Me.SelCurrency.Items.Add("NL Antillian Guilder . ANG")
        Me.SelCurrency.Items.Add("Namibia Dollar . NAD")
        Me.SelCurrency.Items.Add("Nepalese Rupee . NPR")
        Me.SelCurrency.Items.Add("New Zealand Dollar . NZD")
        Me.SelCurrency.Items.Add("Nicaraguan Cordoba Oro . NIO")
        Me.SelCurrency.Items.Add("Nigerian Naira . NGN")
        Me.SelCurrency.Items.Add("North Korean Won . KPW")
        Me.SelCurrency.Items.Add("Norwegian Kroner . NOK")
        Me.SelCurrency.Items.Add("Omani Rial . OMR")
        Me.SelCurrency.Items.Add("Pakistan Rupee . PKR")
        Me.SelCurrency.Items.Add("Palladium (oz.) . XPD")
        Me.SelCurrency.Items.Add("Panamanian Balboa . PAB")
        Me.SelCurrency.Items.Add("Papua New Guinea Kina . PGK")
        Me.SelCurrency.Items.Add("Paraguay Guarani . PYG")
        Me.SelCurrency.Items.Add("Peruvian Nuevo Sol . PEN")
        Me.SelCurrency.Items.Add("Philippine Peso . PHP")
        Me.SelCurrency.Items.Add("Platinum (oz.) . XPT")
        Me.SelCurrency.Items.Add("Polish Zloty . PLN")
        Me.SelCurrency.Items.Add("Portuguese Escudo . PTE")
        Me.SelCurrency.Items.Add("Qatari Rial . QAR")
        Me.SelCurrency.Items.Add("Romanian Lei . ROL")
        Me.SelCurrency.Items.Add("Romanian New Lei . RON")
        Me.SelCurrency.Items.Add("Russian Rouble . RUB")
        Me.SelCurrency.Items.Add("Samoan Tala . WST")
        Me.SelCurrency.Items.Add("Sao Tome/Principe Dobra . STD")
        Me.SelCurrency.Items.Add("Saudi Riyal . SAR")
        Me.SelCurrency.Items.Add("Serbian Dinar . CSD")
        Me.SelCurrency.Items.Add("Seychelles Rupee . SCR")
        Me.SelCurrency.Items.Add("Sierra Leone Leone . SLL")
        Me.SelCurrency.Items.Add("Silver (oz.) . XAG")
        Me.SelCurrency.Items.Add("Singapore Dollar . SGD")
        Me.SelCurrency.Items.Add("Slovak Koruna . SKK")
        Me.SelCurrency.Items.Add("Slovenian Tolar . SIT")
        Me.SelCurrency.Items.Add("Solomon Islands Dollar . SBD")
        Me.SelCurrency.Items.Add("Somali Shilling . SOS")
        Me.SelCurrency.Items.Add("South African Rand . ZAR")
        Me.SelCurrency.Items.Add("South-Korean Won . KRW")
        Me.SelCurrency.Items.Add("Spanish Peseta . ESP")
        Me.SelCurrency.Items.Add("Sri Lanka Rupee . LKR")
        Me.SelCurrency.Items.Add("St. Helena Pound . SHP")
        Me.SelCurrency.Items.Add("Sudanese Dinar . SDD")
        Me.SelCurrency.Items.Add("Sudanese Pound . SDP")
        Me.SelCurrency.Items.Add("Suriname Dollar . SRD")
        Me.SelCurrency.Items.Add("Suriname Guilder . SRG")
        Me.SelCurrency.Items.Add("Swaziland Lilangeni . SZL")
        Me.SelCurrency.Items.Add("Swedish Krona . SEK")
        Me.SelCurrency.Items.Add("Swiss Franc . CHF")
        Me.SelCurrency.Items.Add("Syrian Pound . SYP")
        Me.SelCurrency.Items.Add("Taiwan Dollar . TWD")
        Me.SelCurrency.Items.Add("Tanzanian Shilling . TZS")
        Me.SelCurrency.Items.Add("Thai Baht . THB")
        Me.SelCurrency.Items.Add("Tonga Pa'anga . TOP")
        Me.SelCurrency.Items.Add("Trinidad/Tobago Dollar . TTD")
        Me.SelCurrency.Items.Add("Tunisian Dinar . TND")
        Me.SelCurrency.Items.Add("Turkish Lira . TRL")
        Me.SelCurrency.Items.Add("Turkish New Lira . TRY")
        Me.SelCurrency.Items.Add("Uganda Shilling . UGS")
        Me.SelCurrency.Items.Add("Ukraine Hryvnia . UAH")
        Me.SelCurrency.Items.Add("Uruguayan Peso . UYP")
        Me.SelCurrency.Items.Add("Utd. Arab Emir. Dirham . AED")
        Me.SelCurrency.Items.Add("Vanuatu Vatu . VUV")
        Me.SelCurrency.Items.Add("Venezuelan Bolivar . VEB")
        Me.SelCurrency.Items.Add("Vietnamese Dong . VND")
        Me.SelCurrency.Items.Add("Yemeni Rial . YER")
        Me.SelCurrency.Items.Add("Yugoslav Dinar . YUN")
        Me.SelCurrency.Items.Add("Zambian Kwacha . ZMK")
        Me.SelCurrency.Items.Add("Zimbabwe Dollar . ZWD")
        Me.SelCurrency.Location = New System.Drawing.Point(8, 72)
        Me.SelCurrency.Size = New System.Drawing.Size(208, 86)
        '
        'TP3_Auto_Invest_Recom
        '
        Me.TP3_Auto_Invest_Recom.Location = New System.Drawing.Point(88, 168)
        Me.TP3_Auto_Invest_Recom.Size = New System.Drawing.Size(64, 24)
        Me.TP3_Auto_Invest_Recom.Text = "Recommended : Because Portfolio type is agressive"
        Me.TP3_Auto_Invest_Recom.Visible = False
        '
        'Auto_invest
        '
        Me.Auto_invest.Location = New System.Drawing.Point(8, 168)
        Me.Auto_invest.Size = New System.Drawing.Size(56, 32)
        Me.Auto_invest.Text = "DO NOT INVEST MORE CASH OR PURCHASE SECURITIES WHEN MARKET ORDER IS GREATER THAN " & _
            "MY CASH RESERVE."
        Me.Auto_invest.Visible = False
        '
        'TP3_lbl1
        '
        Me.TP3_lbl1.Location = New System.Drawing.Point(8, 56)
        Me.TP3_lbl1.Size = New System.Drawing.Size(98, 15)
        Me.TP3_lbl1.Text = "Select Currency :"
        '
        'Init_Cash
        '
        Me.Init_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Init_Cash.Location = New System.Drawing.Point(8, 24)
        Me.Init_Cash.MaxLength = 12
        Me.Init_Cash.Size = New System.Drawing.Size(208, 22)
        Me.Init_Cash.Text = ""
        '
        'TP3_lbl0
        '
        Me.TP3_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP3_lbl0.Size = New System.Drawing.Size(74, 15)
        Me.TP3_lbl0.Text = "Initial Cash :"
        '
        'TP4
        '
        Me.TP4.Controls.Add(Me.Brok_Comi)
        Me.TP4.Controls.Add(Me.TP4_lbl6)
        Me.TP4.Controls.Add(Me.TB4_Sec_Lbl5)
        Me.TP4.Controls.Add(Me.TB4_Sec_Lbl4)
        Me.TP4.Controls.Add(Me.TB4_Sec_Lbl3)
        Me.TP4.Controls.Add(Me.TB4_Sec_Lbl2)
        Me.TP4.Controls.Add(Me.TB4_Sec_Lbl1)
        Me.TP4.Controls.Add(Me.TB4_SecSR5)
        Me.TP4.Controls.Add(Me.TB4_SecSR4)
        Me.TP4.Controls.Add(Me.TB4_SecSR3)
        Me.TP4.Controls.Add(Me.TB4_SecSR2)
        Me.TP4.Controls.Add(Me.TB4_SecS5)
        Me.TP4.Controls.Add(Me.TB4_SecS4)
        Me.TP4.Controls.Add(Me.TB4_SecS3)
        Me.TP4.Controls.Add(Me.TB4_SecS2)
        Me.TP4.Controls.Add(Me.TB4_SecSR1)
        Me.TP4.Controls.Add(Me.TB4_SecS1)
        Me.TP4.Controls.Add(Me.Label1)
        Me.TP4.Controls.Add(Me.TB4_NoSec)
        Me.TP4.Controls.Add(Me.TP4_lbl00)
        Me.TP4.Controls.Add(Me.TP4_lbl5)
        Me.TP4.Controls.Add(Me.TB4_SecSum)
        Me.TP4.Controls.Add(Me.Btn_Internet_Rate)
        Me.TP4.Controls.Add(Me.BTN_ISymbol)
        Me.TP4.Controls.Add(Me.TP4_lbl1)
        Me.TP4.Controls.Add(Me.TP4_lbl0)
        Me.TP4.Location = New System.Drawing.Point(4, 22)
        Me.TP4.Size = New System.Drawing.Size(224, 254)
        Me.TP4.Text = "Select Securities > "
        '
        'Brok_Comi
        '
        Me.Brok_Comi.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Brok_Comi.Location = New System.Drawing.Point(112, 208)
        Me.Brok_Comi.MaxLength = 12
        Me.Brok_Comi.Size = New System.Drawing.Size(104, 22)
        Me.Brok_Comi.Text = ""
        '
        'TP4_lbl6
        '
        Me.TP4_lbl6.Location = New System.Drawing.Point(112, 192)
        Me.TP4_lbl6.Size = New System.Drawing.Size(104, 15)
        Me.TP4_lbl6.Text = "Broker Commision"
        '
        'TB4_Sec_Lbl5
        '
        Me.TB4_Sec_Lbl5.Location = New System.Drawing.Point(0, 168)
        Me.TB4_Sec_Lbl5.Size = New System.Drawing.Size(20, 15)
        Me.TB4_Sec_Lbl5.Text = "5 -"
        Me.TB4_Sec_Lbl5.Visible = False
        '
        'TB4_Sec_Lbl4
        '
        Me.TB4_Sec_Lbl4.Location = New System.Drawing.Point(0, 144)
        Me.TB4_Sec_Lbl4.Size = New System.Drawing.Size(20, 15)
        Me.TB4_Sec_Lbl4.Text = "4 -"
        Me.TB4_Sec_Lbl4.Visible = False
        '
        'TB4_Sec_Lbl3
        '
        Me.TB4_Sec_Lbl3.Location = New System.Drawing.Point(0, 120)
        Me.TB4_Sec_Lbl3.Size = New System.Drawing.Size(20, 15)
        Me.TB4_Sec_Lbl3.Text = "3 -"
        Me.TB4_Sec_Lbl3.Visible = False
        '
        'TB4_Sec_Lbl2
        '
        Me.TB4_Sec_Lbl2.Location = New System.Drawing.Point(0, 96)
        Me.TB4_Sec_Lbl2.Size = New System.Drawing.Size(20, 15)
        Me.TB4_Sec_Lbl2.Text = "2 -"
        Me.TB4_Sec_Lbl2.Visible = False
        '
        'TB4_Sec_Lbl1
        '
        Me.TB4_Sec_Lbl1.Location = New System.Drawing.Point(0, 72)
        Me.TB4_Sec_Lbl1.Size = New System.Drawing.Size(20, 15)
        Me.TB4_Sec_Lbl1.Text = "1 -"
        '
        'TB4_SecSR5
        '
        Me.TB4_SecSR5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSR5.Location = New System.Drawing.Point(96, 168)
        Me.TB4_SecSR5.MaxLength = 12
        Me.TB4_SecSR5.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecSR5.Text = ""
        Me.TB4_SecSR5.Visible = False
        '
        'TB4_SecSR4
        '
        Me.TB4_SecSR4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSR4.Location = New System.Drawing.Point(96, 144)
        Me.TB4_SecSR4.MaxLength = 12
        Me.TB4_SecSR4.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecSR4.Text = ""
        Me.TB4_SecSR4.Visible = False
        '
        'TB4_SecSR3
        '
        Me.TB4_SecSR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSR3.Location = New System.Drawing.Point(96, 120)
        Me.TB4_SecSR3.MaxLength = 12
        Me.TB4_SecSR3.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecSR3.Text = ""
        Me.TB4_SecSR3.Visible = False
        '
        'TB4_SecSR2
        '
        Me.TB4_SecSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSR2.Location = New System.Drawing.Point(96, 96)
        Me.TB4_SecSR2.MaxLength = 12
        Me.TB4_SecSR2.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecSR2.Text = ""
        Me.TB4_SecSR2.Visible = False
        '
        'TB4_SecS5
        '
        Me.TB4_SecS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecS5.Location = New System.Drawing.Point(24, 168)
        Me.TB4_SecS5.MaxLength = 10
        Me.TB4_SecS5.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecS5.Text = ""
        Me.TB4_SecS5.Visible = False
        '
        'TB4_SecS4
        '
        Me.TB4_SecS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecS4.Location = New System.Drawing.Point(24, 144)
        Me.TB4_SecS4.MaxLength = 10
        Me.TB4_SecS4.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecS4.Text = ""
        Me.TB4_SecS4.Visible = False
        '
        'TB4_SecS3
        '
        Me.TB4_SecS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecS3.Location = New System.Drawing.Point(24, 120)
        Me.TB4_SecS3.MaxLength = 10
        Me.TB4_SecS3.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecS3.Text = ""
        Me.TB4_SecS3.Visible = False
        '
        'TB4_SecS2
        '
        Me.TB4_SecS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecS2.Location = New System.Drawing.Point(24, 96)
        Me.TB4_SecS2.MaxLength = 10
        Me.TB4_SecS2.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecS2.Text = ""
        Me.TB4_SecS2.Visible = False
        '
        'TB4_SecSR1
        '
        Me.TB4_SecSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSR1.Location = New System.Drawing.Point(96, 72)
        Me.TB4_SecSR1.MaxLength = 12
        Me.TB4_SecSR1.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecSR1.Text = ""
        '
        'TB4_SecS1
        '
        Me.TB4_SecS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecS1.Location = New System.Drawing.Point(24, 72)
        Me.TB4_SecS1.MaxLength = 10
        Me.TB4_SecS1.Size = New System.Drawing.Size(48, 22)
        Me.TB4_SecS1.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(96, 56)
        Me.Label1.Size = New System.Drawing.Size(38, 15)
        Me.Label1.Text = "Rate :"
        '
        'TB4_NoSec
        '
        Me.TB4_NoSec.Items.Add("1")
        Me.TB4_NoSec.Items.Add("2")
        Me.TB4_NoSec.Items.Add("3")
        Me.TB4_NoSec.Items.Add("4")
        Me.TB4_NoSec.Items.Add("5")
        Me.TB4_NoSec.Location = New System.Drawing.Point(8, 16)
        Me.TB4_NoSec.Size = New System.Drawing.Size(208, 22)
        '
        'TP4_lbl00
        '
        Me.TP4_lbl00.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl00.Location = New System.Drawing.Point(8, 0)
        Me.TP4_lbl00.Size = New System.Drawing.Size(133, 15)
        Me.TP4_lbl00.Text = "Select # of Securities : "
        '
        'TP4_lbl5
        '
        Me.TP4_lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl5.Location = New System.Drawing.Point(0, 192)
        Me.TP4_lbl5.Size = New System.Drawing.Size(104, 15)
        Me.TP4_lbl5.Text = "Accumulated Rate"
        Me.TP4_lbl5.Visible = False
        '
        'TB4_SecSum
        '
        Me.TB4_SecSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TB4_SecSum.Location = New System.Drawing.Point(0, 208)
        Me.TB4_SecSum.MaxLength = 20
        Me.TB4_SecSum.ReadOnly = True
        Me.TB4_SecSum.Size = New System.Drawing.Size(104, 22)
        Me.TB4_SecSum.Text = "0.00"
        Me.TB4_SecSum.Visible = False
        '
        'Btn_Internet_Rate
        '
        Me.Btn_Internet_Rate.Location = New System.Drawing.Point(144, 72)
        Me.Btn_Internet_Rate.Size = New System.Drawing.Size(26, 21)
        Me.Btn_Internet_Rate.Text = "R"
        '
        'BTN_ISymbol
        '
        Me.BTN_ISymbol.Location = New System.Drawing.Point(72, 72)
        Me.BTN_ISymbol.Size = New System.Drawing.Size(26, 21)
        Me.BTN_ISymbol.Text = "S"
        '
        'TP4_lbl1
        '
        Me.TP4_lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP4_lbl1.Location = New System.Drawing.Point(8, 40)
        Me.TP4_lbl1.Size = New System.Drawing.Size(178, 15)
        Me.TP4_lbl1.Text = "Upto 5 Securities can be added."
        '
        'TP4_lbl0
        '
        Me.TP4_lbl0.Location = New System.Drawing.Point(24, 56)
        Me.TP4_lbl0.Size = New System.Drawing.Size(53, 15)
        Me.TP4_lbl0.Text = "Symbol :"
        '
        'TP5
        '
        Me.TP5.Controls.Add(Me.Lbl_Finish)
        Me.TP5.Controls.Add(Me.TP5_lbl0)
        Me.TP5.Location = New System.Drawing.Point(4, 22)
        Me.TP5.Size = New System.Drawing.Size(224, 254)
        Me.TP5.Text = "Finish."
        '
        'Lbl_Finish
        '
        Me.Lbl_Finish.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Finish.Location = New System.Drawing.Point(16, 200)
        Me.Lbl_Finish.Size = New System.Drawing.Size(200, 32)
        Me.Lbl_Finish.Text = "Click finish to save the information and exit."
        '
        'TP5_lbl0
        '
        Me.TP5_lbl0.Location = New System.Drawing.Point(8, 16)
        Me.TP5_lbl0.Size = New System.Drawing.Size(208, 104)
        '
        'TP5_CFP_V
        '
        Me.TP5_CFP_V.Location = New System.Drawing.Point(344, 24)
        Me.TP5_CFP_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_CFP_V.Text = "0.00"
        '
        'TP5_CFP
        '
        Me.TP5_CFP.Location = New System.Drawing.Point(208, 24)
        Me.TP5_CFP.Size = New System.Drawing.Size(124, 15)
        Me.TP5_CFP.Text = "Cash For Purchasing :"
        '
        'TP5_Action_V
        '
        Me.TP5_Action_V.Location = New System.Drawing.Point(104, 120)
        Me.TP5_Action_V.Size = New System.Drawing.Size(25, 15)
        Me.TP5_Action_V.Text = "Buy"
        '
        'TP5_Action
        '
        Me.TP5_Action.Location = New System.Drawing.Point(54, 120)
        Me.TP5_Action.Size = New System.Drawing.Size(46, 15)
        Me.TP5_Action.Text = "Action :"
        '
        'TP5_PC_V
        '
        Me.TP5_PC_V.Location = New System.Drawing.Point(344, 120)
        Me.TP5_PC_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PC_V.Text = "0.00"
        '
        'TP5_PC
        '
        Me.TP5_PC.Location = New System.Drawing.Point(279, 120)
        Me.TP5_PC.Size = New System.Drawing.Size(61, 15)
        Me.TP5_PC.Text = "Currency :"
        '
        'TP5_PIC_V
        '
        Me.TP5_PIC_V.Location = New System.Drawing.Point(104, 72)
        Me.TP5_PIC_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PIC_V.Text = "0.00"
        '
        'TP5_PIC
        '
        Me.TP5_PIC.Location = New System.Drawing.Point(24, 72)
        Me.TP5_PIC.Size = New System.Drawing.Size(74, 15)
        Me.TP5_PIC.Text = "Initial Cash :"
        '
        'TP5_PV_V
        '
        Me.TP5_PV_V.Location = New System.Drawing.Point(104, 96)
        Me.TP5_PV_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PV_V.Text = "0.00"
        '
        'TP5_PSO_V
        '
        Me.TP5_PSO_V.Location = New System.Drawing.Point(344, 72)
        Me.TP5_PSO_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PSO_V.Text = "0.00"
        '
        'TP5_SB_V
        '
        Me.TP5_SB_V.Location = New System.Drawing.Point(344, 48)
        Me.TP5_SB_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_SB_V.Text = "0.00"
        '
        'TP5_PCR_V
        '
        Me.TP5_PCR_V.Location = New System.Drawing.Point(344, 96)
        Me.TP5_PCR_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PCR_V.Text = "0.00"
        '
        'TP5_PSV_V
        '
        Me.TP5_PSV_V.Location = New System.Drawing.Point(104, 48)
        Me.TP5_PSV_V.Size = New System.Drawing.Size(28, 15)
        Me.TP5_PSV_V.Text = "0.00"
        '
        'TP5_PDate_V
        '
        Me.TP5_PDate_V.Location = New System.Drawing.Point(104, 24)
        Me.TP5_PDate_V.Size = New System.Drawing.Size(75, 15)
        Me.TP5_PDate_V.Text = "01-JAN-2005"
        '
        'TP5_PV
        '
        Me.TP5_PV.Location = New System.Drawing.Point(4, 96)
        Me.TP5_PV.Size = New System.Drawing.Size(92, 15)
        Me.TP5_PV.Text = "Portfolio Value :"
        '
        'TP5_PSO
        '
        Me.TP5_PSO.Location = New System.Drawing.Point(245, 72)
        Me.TP5_PSO.Size = New System.Drawing.Size(91, 15)
        Me.TP5_PSO.Text = "Shares Owned :"
        '
        'TP5_SB
        '
        Me.TP5_SB.Location = New System.Drawing.Point(267, 48)
        Me.TP5_SB.Size = New System.Drawing.Size(71, 15)
        Me.TP5_SB.Text = "Shares Bot :"
        '
        'TP5_PCR
        '
        Me.TP5_PCR.Location = New System.Drawing.Point(249, 96)
        Me.TP5_PCR.Size = New System.Drawing.Size(86, 15)
        Me.TP5_PCR.Text = "Cash Reserve :"
        '
        'TP5_PSV
        '
        Me.TP5_PSV.Location = New System.Drawing.Point(19, 48)
        Me.TP5_PSV.Size = New System.Drawing.Size(76, 15)
        Me.TP5_PSV.Text = "Stock Value :"
        '
        'TP5_PDate
        '
        Me.TP5_PDate.Location = New System.Drawing.Point(62, 24)
        Me.TP5_PDate.Size = New System.Drawing.Size(38, 15)
        Me.TP5_PDate.Text = "Date :"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.FrmMnuCancel)
        '
        'FrmMnuCancel
        '
        Me.FrmMnuCancel.Text = "Cancel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btn_Next)
        Me.Panel1.Controls.Add(Me.Btn_Back)
        Me.Panel1.Location = New System.Drawing.Point(0, 245)
        Me.Panel1.Size = New System.Drawing.Size(248, 24)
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
        'Frm_CP
        '
        Me.ClientSize = New System.Drawing.Size(234, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.W_TC)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Create Portfolio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

#End Region

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CP_Wizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Tp0 As System.Windows.Forms.TabPage
    Friend WithEvents Tp1 As System.Windows.Forms.TabPage
    Friend WithEvents Tp2 As System.Windows.Forms.TabPage
    Friend WithEvents Tp3 As System.Windows.Forms.TabPage
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents TP5 As System.Windows.Forms.TabPage
    Friend WithEvents W_TC As System.Windows.Forms.TabControl
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents Imgb1 As System.Windows.Forms.PictureBox
    Friend WithEvents GB1 As System.Windows.Forms.PictureBox
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    Friend WithEvents RD0 As System.Windows.Forms.RadioButton
    Friend WithEvents tp1_lbl0 As System.Windows.Forms.Label
    Friend WithEvents tp1_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP0_Img_Box0 As System.Windows.Forms.PictureBox
    Friend WithEvents TP2_PT As System.Windows.Forms.TextBox
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GB2 As System.Windows.Forms.PictureBox
    Friend WithEvents GB3 As System.Windows.Forms.PictureBox
    Friend WithEvents GB4 As System.Windows.Forms.PictureBox
    Friend WithEvents tb0_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl2 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Auto_invest As System.Windows.Forms.CheckBox
    Friend WithEvents SelCurrency As System.Windows.Forms.ListBox
    Friend WithEvents TP3_lbl1 As System.Windows.Forms.Label
    Friend WithEvents Init_Cash As System.Windows.Forms.TextBox
    Friend WithEvents TP3_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP4_lbl5 As System.Windows.Forms.Label
    Friend WithEvents TP5_PV As System.Windows.Forms.Label
    Friend WithEvents TP5_PSO As System.Windows.Forms.Label
    Friend WithEvents TP5_SB As System.Windows.Forms.Label
    Friend WithEvents TP5_PCR As System.Windows.Forms.Label
    Friend WithEvents TP5_PSV As System.Windows.Forms.Label
    Friend WithEvents TP5_PDate As System.Windows.Forms.Label
    Friend WithEvents TP5_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP5_PDate_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PSV_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PCR_V As System.Windows.Forms.Label
    Friend WithEvents TP5_SB_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PSO_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PV_V As System.Windows.Forms.Label
    Friend WithEvents TB4_SecSum As System.Windows.Forms.TextBox
    Friend WithEvents GB5 As System.Windows.Forms.PictureBox
    Friend WithEvents TP3_Auto_Invest_Recom As System.Windows.Forms.Label
    Friend WithEvents Brok_Comi As System.Windows.Forms.TextBox
    Friend WithEvents TP4_lbl6 As System.Windows.Forms.Label
    Friend WithEvents TP5_PIC As System.Windows.Forms.Label
    Friend WithEvents TP5_PIC_V As System.Windows.Forms.Label
    Friend WithEvents TP5_PC As System.Windows.Forms.Label
    Friend WithEvents TP5_PC_V As System.Windows.Forms.Label
    Friend WithEvents Lbl_Finish As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TP5_Action As System.Windows.Forms.Label
    Friend WithEvents TP5_Action_V As System.Windows.Forms.Label
    Friend WithEvents TP5_CFP As System.Windows.Forms.Label
    Friend WithEvents TP5_CFP_V As System.Windows.Forms.Label
    Friend WithEvents TP2_PD As System.Windows.Forms.TextBox
    Friend WithEvents CPGrid As System.Windows.Forms.DataGrid
    Friend WithEvents Add_Symbol As System.Windows.Forms.Button
    Friend WithEvents TP4BTN_Del As System.Windows.Forms.Button
    Friend WithEvents TP4ToTSec As System.Windows.Forms.Label
    Friend WithEvents BTN_ISymbol As System.Windows.Forms.Button
    Friend WithEvents TP4_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TB4_SecSR1 As System.Windows.Forms.TextBox
    Friend WithEvents TB4_SecS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Internet_Rate As System.Windows.Forms.Button
    Friend WithEvents LblSecNote As System.Windows.Forms.Label
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents RDBSec0 As System.Windows.Forms.RadioButton
    Friend WithEvents RDBSec1 As System.Windows.Forms.RadioButton
    Friend WithEvents OpnFileDlgImp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents DataFile As System.Windows.Forms.TextBox
    Friend WithEvents LblImport As System.Windows.Forms.Label
    Friend WithEvents Imp_Symbol As System.Windows.Forms.Button
    Friend WithEvents LblSampleCSV As System.Windows.Forms.Label
    Friend WithEvents Hint3Lbl As System.Windows.Forms.Label
    Protected WithEvents Hint3Img As System.Windows.Forms.PictureBox
    Friend WithEvents TP4_lbl4 As System.Windows.Forms.Label
    Friend WithEvents TP4_lbl3 As System.Windows.Forms.Label
    Protected WithEvents Hint2Img As System.Windows.Forms.PictureBox
    Protected WithEvents Hint1Img As System.Windows.Forms.PictureBox
    Friend WithEvents G2 As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CP_Wizard))
        Me.Btn_Back = New System.Windows.Forms.Button
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.W_TC = New System.Windows.Forms.TabControl
        Me.Tp0 = New System.Windows.Forms.TabPage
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
        Me.TP3_Auto_Invest_Recom = New System.Windows.Forms.Label
        Me.Auto_invest = New System.Windows.Forms.CheckBox
        Me.SelCurrency = New System.Windows.Forms.ListBox
        Me.TP3_lbl1 = New System.Windows.Forms.Label
        Me.Init_Cash = New System.Windows.Forms.TextBox
        Me.TP3_lbl0 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.G2 = New System.Windows.Forms.GroupBox
        Me.Hint3Lbl = New System.Windows.Forms.Label
        Me.Hint3Img = New System.Windows.Forms.PictureBox
        Me.TP4_lbl4 = New System.Windows.Forms.Label
        Me.TP4_lbl3 = New System.Windows.Forms.Label
        Me.Hint2Img = New System.Windows.Forms.PictureBox
        Me.Hint1Img = New System.Windows.Forms.PictureBox
        Me.TB4_SecSR1 = New System.Windows.Forms.TextBox
        Me.TB4_SecS1 = New System.Windows.Forms.TextBox
        Me.Btn_Internet_Rate = New System.Windows.Forms.Button
        Me.BTN_ISymbol = New System.Windows.Forms.Button
        Me.DataFile = New System.Windows.Forms.TextBox
        Me.LblSampleCSV = New System.Windows.Forms.Label
        Me.RDBSec1 = New System.Windows.Forms.RadioButton
        Me.RDBSec0 = New System.Windows.Forms.RadioButton
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.LblSecNote = New System.Windows.Forms.Label
        Me.TP4ToTSec = New System.Windows.Forms.Label
        Me.CPGrid = New System.Windows.Forms.DataGrid
        Me.TP4BTN_Del = New System.Windows.Forms.Button
        Me.Add_Symbol = New System.Windows.Forms.Button
        Me.Brok_Comi = New System.Windows.Forms.TextBox
        Me.TP4_lbl6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB4_SecSum = New System.Windows.Forms.TextBox
        Me.TP4_lbl5 = New System.Windows.Forms.Label
        Me.TP4_lbl0 = New System.Windows.Forms.Label
        Me.Imp_Symbol = New System.Windows.Forms.Button
        Me.Btn_Browse = New System.Windows.Forms.Button
        Me.LblImport = New System.Windows.Forms.Label
        Me.TP5 = New System.Windows.Forms.TabPage
        Me.Lbl_Finish = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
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
        Me.TP5_lbl0 = New System.Windows.Forms.Label
        Me.P1 = New System.Windows.Forms.Panel
        Me.GB5 = New System.Windows.Forms.PictureBox
        Me.GB4 = New System.Windows.Forms.PictureBox
        Me.GB3 = New System.Windows.Forms.PictureBox
        Me.GB2 = New System.Windows.Forms.PictureBox
        Me.GB1 = New System.Windows.Forms.PictureBox
        Me.Imgb1 = New System.Windows.Forms.PictureBox
        Me.P2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OpnFileDlgImp = New System.Windows.Forms.OpenFileDialog
        Me.W_TC.SuspendLayout()
        Me.Tp0.SuspendLayout()
        Me.Tp1.SuspendLayout()
        Me.Tp2.SuspendLayout()
        Me.Tp3.SuspendLayout()
        Me.TP4.SuspendLayout()
        Me.G2.SuspendLayout()
        CType(Me.CPGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Back
        '
        Me.Btn_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Back.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.Location = New System.Drawing.Point(344, 344)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Back.TabIndex = 1
        Me.Btn_Back.Text = "&Back"
        '
        'Btn_Next
        '
        Me.Btn_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Next.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Next.Location = New System.Drawing.Point(432, 344)
        Me.Btn_Next.Name = "Btn_Next"
        Me.Btn_Next.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Next.TabIndex = 2
        Me.Btn_Next.Text = "&Next"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancel.Location = New System.Drawing.Point(520, 344)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Cancel.TabIndex = 3
        Me.Btn_Cancel.Text = "&Cancel"
        '
        'PB
        '
        Me.PB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB.Location = New System.Drawing.Point(0, 374)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(616, 15)
        Me.PB.TabIndex = 8
        '
        'W_TC
        '
        Me.W_TC.Controls.Add(Me.Tp0)
        Me.W_TC.Controls.Add(Me.Tp1)
        Me.W_TC.Controls.Add(Me.Tp2)
        Me.W_TC.Controls.Add(Me.Tp3)
        Me.W_TC.Controls.Add(Me.TP4)
        Me.W_TC.Controls.Add(Me.TP5)
        Me.W_TC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_TC.Location = New System.Drawing.Point(137, 0)
        Me.W_TC.Name = "W_TC"
        Me.W_TC.SelectedIndex = 0
        Me.W_TC.Size = New System.Drawing.Size(472, 336)
        Me.W_TC.TabIndex = 1
        '
        'Tp0
        '
        Me.Tp0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp0.Controls.Add(Me.TP0_Img_Box0)
        Me.Tp0.Controls.Add(Me.tb0_lbl0)
        Me.Tp0.Location = New System.Drawing.Point(4, 25)
        Me.Tp0.Name = "Tp0"
        Me.Tp0.Size = New System.Drawing.Size(464, 307)
        Me.Tp0.TabIndex = 0
        Me.Tp0.Text = "Start > "
        '
        'TP0_Img_Box0
        '
        Me.TP0_Img_Box0.Image = CType(resources.GetObject("TP0_Img_Box0.Image"), System.Drawing.Image)
        Me.TP0_Img_Box0.Location = New System.Drawing.Point(440, 240)
        Me.TP0_Img_Box0.Name = "TP0_Img_Box0"
        Me.TP0_Img_Box0.Size = New System.Drawing.Size(18, 60)
        Me.TP0_Img_Box0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.TP0_Img_Box0.TabIndex = 32
        Me.TP0_Img_Box0.TabStop = False
        Me.TP0_Img_Box0.Tag = "0"
        '
        'tb0_lbl0
        '
        Me.tb0_lbl0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb0_lbl0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tb0_lbl0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb0_lbl0.Location = New System.Drawing.Point(40, 48)
        Me.tb0_lbl0.Name = "tb0_lbl0"
        Me.tb0_lbl0.Size = New System.Drawing.Size(384, 152)
        Me.tb0_lbl0.TabIndex = 36
        Me.tb0_lbl0.Text = "The Portfolio Wizard gets you started with creating a portfolio for AIM to manage. Using Robert Lichello’s method as a starting point, AIM turns your computer into a dilligent analyst, researcher and advisor and gives you the supremacy to execute automatic, emotion free precise and 100% objective recommendations!"
        Me.tb0_lbl0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tp1
        '
        Me.Tp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp1.Controls.Add(Me.tp1_lbl1)
        Me.Tp1.Controls.Add(Me.tp1_lbl0)
        Me.Tp1.Controls.Add(Me.RD0)
        Me.Tp1.Controls.Add(Me.RD1)
        Me.Tp1.Location = New System.Drawing.Point(4, 25)
        Me.Tp1.Name = "Tp1"
        Me.Tp1.Size = New System.Drawing.Size(464, 307)
        Me.Tp1.TabIndex = 1
        Me.Tp1.Text = "Type > "
        '
        'tp1_lbl1
        '
        Me.tp1_lbl1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.tp1_lbl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tp1_lbl1.Location = New System.Drawing.Point(32, 104)
        Me.tp1_lbl1.Name = "tp1_lbl1"
        Me.tp1_lbl1.Size = New System.Drawing.Size(424, 80)
        Me.tp1_lbl1.TabIndex = 3
        Me.tp1_lbl1.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank and 50% will be used to purchase securities."
        '
        'tp1_lbl0
        '
        Me.tp1_lbl0.AutoSize = True
        Me.tp1_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.tp1_lbl0.Name = "tp1_lbl0"
        Me.tp1_lbl0.Size = New System.Drawing.Size(174, 18)
        Me.tp1_lbl0.TabIndex = 2
        Me.tp1_lbl0.Text = "Select the type of Portfolio"
        '
        'RD0
        '
        Me.RD0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RD0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD0.Location = New System.Drawing.Point(32, 64)
        Me.RD0.Name = "RD0"
        Me.RD0.Size = New System.Drawing.Size(416, 24)
        Me.RD0.TabIndex = 1
        Me.RD0.Text = "Aggressive (AIM High)"
        '
        'RD1
        '
        Me.RD1.Checked = True
        Me.RD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD1.Location = New System.Drawing.Point(32, 40)
        Me.RD1.Name = "RD1"
        Me.RD1.Size = New System.Drawing.Size(416, 24)
        Me.RD1.TabIndex = 0
        Me.RD1.TabStop = True
        Me.RD1.Text = "Conservative (Original Algorithm)"
        '
        'Tp2
        '
        Me.Tp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp2.Controls.Add(Me.TP2_PD)
        Me.Tp2.Controls.Add(Me.TP2_lbl2)
        Me.Tp2.Controls.Add(Me.TP2_lbl1)
        Me.Tp2.Controls.Add(Me.TP2_PT)
        Me.Tp2.Controls.Add(Me.TP2_lbl0)
        Me.Tp2.Location = New System.Drawing.Point(4, 25)
        Me.Tp2.Name = "Tp2"
        Me.Tp2.Size = New System.Drawing.Size(464, 307)
        Me.Tp2.TabIndex = 2
        Me.Tp2.Text = "Title > "
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.TP2_PD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP2_PD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP2_PD.Location = New System.Drawing.Point(16, 152)
        Me.TP2_PD.MaxLength = 150
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.Name = "TP2_PD"
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(224, 120)
        Me.TP2_PD.TabIndex = 7
        Me.TP2_PD.Text = ""
        '
        'TP2_lbl2
        '
        Me.TP2_lbl2.AutoSize = True
        Me.TP2_lbl2.Location = New System.Drawing.Point(16, 136)
        Me.TP2_lbl2.Name = "TP2_lbl2"
        Me.TP2_lbl2.Size = New System.Drawing.Size(145, 18)
        Me.TP2_lbl2.TabIndex = 6
        Me.TP2_lbl2.Text = "Portfolio Description :"
        '
        'TP2_lbl1
        '
        Me.TP2_lbl1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TP2_lbl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP2_lbl1.Location = New System.Drawing.Point(16, 64)
        Me.TP2_lbl1.Name = "TP2_lbl1"
        Me.TP2_lbl1.Size = New System.Drawing.Size(216, 48)
        Me.TP2_lbl1.TabIndex = 5
        Me.TP2_lbl1.Text = "Give your portfolio a unique name. The title should clearly identify the portfolio and remind you of its contents"
        '
        'TP2_PT
        '
        Me.TP2_PT.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.TP2_PT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP2_PT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP2_PT.Location = New System.Drawing.Point(16, 40)
        Me.TP2_PT.MaxLength = 50
        Me.TP2_PT.Name = "TP2_PT"
        Me.TP2_PT.Size = New System.Drawing.Size(216, 22)
        Me.TP2_PT.TabIndex = 1
        Me.TP2_PT.Text = ""
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.AutoSize = True
        Me.TP2_lbl0.Location = New System.Drawing.Point(16, 24)
        Me.TP2_lbl0.Name = "TP2_lbl0"
        Me.TP2_lbl0.Size = New System.Drawing.Size(99, 18)
        Me.TP2_lbl0.TabIndex = 3
        Me.TP2_lbl0.Text = "Portfolio Title :"
        '
        'Tp3
        '
        Me.Tp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tp3.Controls.Add(Me.TP3_Auto_Invest_Recom)
        Me.Tp3.Controls.Add(Me.Auto_invest)
        Me.Tp3.Controls.Add(Me.SelCurrency)
        Me.Tp3.Controls.Add(Me.TP3_lbl1)
        Me.Tp3.Controls.Add(Me.Init_Cash)
        Me.Tp3.Controls.Add(Me.TP3_lbl0)
        Me.Tp3.Location = New System.Drawing.Point(4, 25)
        Me.Tp3.Name = "Tp3"
        Me.Tp3.Size = New System.Drawing.Size(464, 307)
        Me.Tp3.TabIndex = 3
        Me.Tp3.Text = "Initial Cash > "
        '
        'TP3_Auto_Invest_Recom
        '
        Me.TP3_Auto_Invest_Recom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TP3_Auto_Invest_Recom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP3_Auto_Invest_Recom.Location = New System.Drawing.Point(32, 272)
        Me.TP3_Auto_Invest_Recom.Name = "TP3_Auto_Invest_Recom"
        Me.TP3_Auto_Invest_Recom.Size = New System.Drawing.Size(261, 16)
        Me.TP3_Auto_Invest_Recom.TabIndex = 8
        Me.TP3_Auto_Invest_Recom.Text = "Recommended : Because Portfolio type is Aggressive"
        '
        'Auto_invest
        '
        Me.Auto_invest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Auto_invest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Auto_invest.Location = New System.Drawing.Point(16, 240)
        Me.Auto_invest.Name = "Auto_invest"
        Me.Auto_invest.Size = New System.Drawing.Size(440, 32)
        Me.Auto_invest.TabIndex = 3
        Me.Auto_invest.Text = "DO NOT INVEST MORE CASH OR PURCHASE SECURITIES WHEN MARKET ORDER IS GREATER THAN MY CASH RESERVE."
        '
        'SelCurrency
        '
        Me.SelCurrency.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.SelCurrency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SelCurrency.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelCurrency.ItemHeight = 16
        Me.SelCurrency.Items.AddRange(New Object() {"US Dollar . USD", "Afghanistan Afghani . AFA", "Albanian Lek . ALL", "Algerian Dinar . DZD", "Andorran Franc . ADF", "Andorran Peseta . ADP", "Angolan New Kwanza . AON", "Argentine Peso . ARS", "Aruban Florin . AWG", "Australian Dollar . AUD", _
            "Austrian Schilling . ATS", "Bahamian Dollar . BSD", "Bahraini Dinar . BHD", "Bangladeshi Taka . BDT", "Barbados Dollar . BBD", "Belgian Franc . BEF", "Belize Dollar . BZD", "Bermudian Dollar . BMD", "Bhutan Ngultrum . BTN", "Bolivian Boliviano . BOB", _
            "Botswana Pula . BWP", "Brazilian Real . BRL", "British Pound . GBP", "Brunei Dollar . BND", "Bulgarian Lev . BGL", "Burundi Franc . BIF", "CFA Franc BCEAO . XOF", "CFA Franc BEAC . XAF", "CFP Franc . XPF", "Cambodian Riel . KHR", _
            "Canadian Dollar . CAD", "Cape Verde Escudo . CVE", "Cayman Islands Dollar . KYD", "Chilean Peso . CLP", "Chinese Yuan Renminbi . CNY", "Colombian Peso . COP", "Comoros Franc . KMF", "Costa Rican Colon . CRC", "Croatian Kuna . HRK", "Cuban Convertible Peso . CUC", _
            "Cuban Peso . CUP", "Cyprus Pound . CYP", "Czech Koruna . CZK", "Danish Krone . DKK", "Djibouti Franc . DJF", "Dominican R. Peso . DOP", "Dutch Guilder . NLG", "ECU . XEU", "East Caribbean Dollar . XCD", "Ecuador Sucre . ECS", _
            "Egyptian Pound . EGP", "El Salvador Colon . SVC", "Estonian Kroon . EEK", "Ethiopian Birr . ETB", "Euro . EUR", "Falkland Islands Pound . FKP", "Fiji Dollar . FJD", "Finnish Markka . FIM", "French Franc . FRF", "Gambian Dalasi . GMD", _
            "German Mark . DEM", "Ghanaian Cedi . GHC", "Gibraltar Pound . GIP", "Gold (oz.) . XAU", "Greek Drachma . GRD", "Guatemalan Quetzal . GTQ", "Guinea Franc . GNF", "Guyanese Dollar . GYD", "Haitian Gourde . HTG", "Honduran Lempira . HNL", _
            "Hong Kong Dollar . HKD", "Hungarian Forint . HUF", "Iceland Krona . ISK", "Indian Rupee . INR", "Indonesian Rupiah . IDR", "Iranian Rial . IRR", "Iraqi Dinar . IQD", "Irish Punt . IEP", "Israeli New Shekel . ILS", "Italian Lira . ITL", _
            "Jamaican Dollar . JMD", "Japanese Yen . JPY", "Jordanian Dinar . JOD", "Kazakhstan Tenge . KZT", "Kenyan Shilling . KES", "Kuwaiti Dinar . KWD", "Lao Kip . LAK", "Latvian Lats . LVL", "Lebanese Pound . LBP", "Lesotho Loti . LSL", _
            "Liberian Dollar . LRD", "Libyan Dinar . LYD", "Lithuanian Litas . LTL", "Luxembourg Franc . LUF", "Macau Pataca . MOP", "Malagasy Ariary . MGA", "Malagasy Franc . MGF", "Malawi Kwacha . MWK", "Malaysian Ringgit . MYR", "Maldive Rufiyaa . MVR", _
            "Maltese Lira . MTL", "Mauritanian Ouguiya . MRO", "Mauritius Rupee . MUR", "Mexican Peso . MXN", "Mongolian Tugrik . MNT", "Moroccan Dirham . MAD", "Mozambique Metical . MZM", "Myanmar Kyat . MMK", "NL Antillian Guilder . ANG", "Namibia Dollar . NAD", _
            "Nepalese Rupee . NPR", "New Zealand Dollar . NZD", "Nicaraguan Cordoba Oro . NIO", "Nigerian Naira . NGN", "North Korean Won . KPW", "Norwegian Kroner . NOK", "Omani Rial . OMR", "Pakistan Rupee . PKR", "Palladium (oz.) . XPD", "Panamanian Balboa . PAB", _
            "Papua New Guinea Kina . PGK", "Paraguay Guarani . PYG", "Peruvian Nuevo Sol . PEN", "Philippine Peso . PHP", "Platinum (oz.) . XPT", "Polish Zloty . PLN", "Portuguese Escudo . PTE", "Qatari Rial . QAR", "Romanian Lei . ROL", "Romanian New Lei . RON", _
            "Russian Rouble . RUB", "Samoan Tala . WST", "Sao Tome/Principe Dobra . STD", "Saudi Riyal . SAR", "Serbian Dinar . CSD", "Seychelles Rupee . SCR", "Sierra Leone Leone . SLL", "Silver (oz.) . XAG", "Singapore Dollar . SGD", "Slovak Koruna . SKK", _
            "Slovenian Tolar . SIT", "Solomon Islands Dollar . SBD", "Somali Shilling . SOS", "South African Rand . ZAR", "South-Korean Won . KRW", "Spanish Peseta . ESP", "Sri Lanka Rupee . LKR", "St. Helena Pound . SHP", "Sudanese Dinar . SDD", "Sudanese Pound . SDP", _
            "Suriname Dollar . SRD", "Suriname Guilder . SRG", "Swaziland Lilangeni . SZL", "Swedish Krona . SEK", "Swiss Franc . CHF", "Syrian Pound . SYP", "Taiwan Dollar . TWD", "Tanzanian Shilling . TZS", "Thai Baht . THB", "Tonga Pa'anga . TOP", _
            "Trinidad/Tobago Dollar . TTD", "Tunisian Dinar . TND", "Turkish Lira . TRL", "Turkish New Lira . TRY", "Uganda Shilling . UGS", "Ukraine Hryvnia . UAH", "Uruguayan Peso . UYP", "Utd. Arab Emir. Dirham . AED", "Vanuatu Vatu . VUV", "Venezuelan Bolivar . VEB", _
            "Vietnamese Dong . VND", "Yemeni Rial . YER", "Yugoslav Dinar . YUN", "Zambian Kwacha . ZMK", "Zimbabwe Dollar . ZWD"})
        Me.SelCurrency.Location = New System.Drawing.Point(16, 120)
        Me.SelCurrency.Name = "SelCurrency"
        Me.SelCurrency.Size = New System.Drawing.Size(224, 82)
        Me.SelCurrency.TabIndex = 2
        '
        'TP3_lbl1
        '
        Me.TP3_lbl1.AutoSize = True
        Me.TP3_lbl1.Location = New System.Drawing.Point(16, 96)
        Me.TP3_lbl1.Name = "TP3_lbl1"
        Me.TP3_lbl1.Size = New System.Drawing.Size(115, 18)
        Me.TP3_lbl1.TabIndex = 7
        Me.TP3_lbl1.Text = "Select Currency :"
        '
        'Init_Cash
        '
        Me.Init_Cash.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.Init_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Init_Cash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Init_Cash.Location = New System.Drawing.Point(16, 40)
        Me.Init_Cash.MaxLength = 12
        Me.Init_Cash.Name = "Init_Cash"
        Me.Init_Cash.Size = New System.Drawing.Size(216, 22)
        Me.Init_Cash.TabIndex = 1
        Me.Init_Cash.Text = ""
        '
        'TP3_lbl0
        '
        Me.TP3_lbl0.AutoSize = True
        Me.TP3_lbl0.Location = New System.Drawing.Point(16, 24)
        Me.TP3_lbl0.Name = "TP3_lbl0"
        Me.TP3_lbl0.Size = New System.Drawing.Size(84, 18)
        Me.TP3_lbl0.TabIndex = 5
        Me.TP3_lbl0.Text = "Initial Cash :"
        '
        'TP4
        '
        Me.TP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP4.Controls.Add(Me.G2)
        Me.TP4.Controls.Add(Me.TB4_SecSR1)
        Me.TP4.Controls.Add(Me.TB4_SecS1)
        Me.TP4.Controls.Add(Me.Btn_Internet_Rate)
        Me.TP4.Controls.Add(Me.BTN_ISymbol)
        Me.TP4.Controls.Add(Me.DataFile)
        Me.TP4.Controls.Add(Me.LblSampleCSV)
        Me.TP4.Controls.Add(Me.RDBSec1)
        Me.TP4.Controls.Add(Me.RDBSec0)
        Me.TP4.Controls.Add(Me.Lbl1)
        Me.TP4.Controls.Add(Me.LblSecNote)
        Me.TP4.Controls.Add(Me.TP4ToTSec)
        Me.TP4.Controls.Add(Me.CPGrid)
        Me.TP4.Controls.Add(Me.TP4BTN_Del)
        Me.TP4.Controls.Add(Me.Add_Symbol)
        Me.TP4.Controls.Add(Me.Brok_Comi)
        Me.TP4.Controls.Add(Me.TP4_lbl6)
        Me.TP4.Controls.Add(Me.Label1)
        Me.TP4.Controls.Add(Me.TB4_SecSum)
        Me.TP4.Controls.Add(Me.TP4_lbl5)
        Me.TP4.Controls.Add(Me.TP4_lbl0)
        Me.TP4.Controls.Add(Me.Imp_Symbol)
        Me.TP4.Controls.Add(Me.Btn_Browse)
        Me.TP4.Controls.Add(Me.LblImport)
        Me.TP4.Location = New System.Drawing.Point(4, 25)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(464, 307)
        Me.TP4.TabIndex = 4
        Me.TP4.Text = "Select Securities > "
        '
        'G2
        '
        Me.G2.Controls.Add(Me.Hint3Lbl)
        Me.G2.Controls.Add(Me.Hint3Img)
        Me.G2.Controls.Add(Me.TP4_lbl4)
        Me.G2.Controls.Add(Me.TP4_lbl3)
        Me.G2.Controls.Add(Me.Hint2Img)
        Me.G2.Controls.Add(Me.Hint1Img)
        Me.G2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.Location = New System.Drawing.Point(248, 236)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(184, 66)
        Me.G2.TabIndex = 117
        Me.G2.TabStop = False
        Me.G2.Text = "Icon Key :"
        '
        'Hint3Lbl
        '
        Me.Hint3Lbl.AutoSize = True
        Me.Hint3Lbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hint3Lbl.ForeColor = System.Drawing.Color.Black
        Me.Hint3Lbl.Location = New System.Drawing.Point(32, 16)
        Me.Hint3Lbl.Name = "Hint3Lbl"
        Me.Hint3Lbl.Size = New System.Drawing.Size(78, 16)
        Me.Hint3Lbl.TabIndex = 122
        Me.Hint3Lbl.Text = ": Add Security."
        '
        'Hint3Img
        '
        Me.Hint3Img.Image = CType(resources.GetObject("Hint3Img.Image"), System.Drawing.Image)
        Me.Hint3Img.Location = New System.Drawing.Point(8, 16)
        Me.Hint3Img.Name = "Hint3Img"
        Me.Hint3Img.Size = New System.Drawing.Size(16, 16)
        Me.Hint3Img.TabIndex = 121
        Me.Hint3Img.TabStop = False
        '
        'TP4_lbl4
        '
        Me.TP4_lbl4.AutoSize = True
        Me.TP4_lbl4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl4.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl4.Location = New System.Drawing.Point(32, 32)
        Me.TP4_lbl4.Name = "TP4_lbl4"
        Me.TP4_lbl4.Size = New System.Drawing.Size(134, 16)
        Me.TP4_lbl4.TabIndex = 120
        Me.TP4_lbl4.Text = ": Download Today's Rate."
        '
        'TP4_lbl3
        '
        Me.TP4_lbl3.AutoSize = True
        Me.TP4_lbl3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl3.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl3.Location = New System.Drawing.Point(32, 48)
        Me.TP4_lbl3.Name = "TP4_lbl3"
        Me.TP4_lbl3.Size = New System.Drawing.Size(98, 16)
        Me.TP4_lbl3.TabIndex = 119
        Me.TP4_lbl3.Text = ": Search a symbol."
        '
        'Hint2Img
        '
        Me.Hint2Img.Image = CType(resources.GetObject("Hint2Img.Image"), System.Drawing.Image)
        Me.Hint2Img.Location = New System.Drawing.Point(8, 32)
        Me.Hint2Img.Name = "Hint2Img"
        Me.Hint2Img.Size = New System.Drawing.Size(16, 16)
        Me.Hint2Img.TabIndex = 118
        Me.Hint2Img.TabStop = False
        '
        'Hint1Img
        '
        Me.Hint1Img.Image = CType(resources.GetObject("Hint1Img.Image"), System.Drawing.Image)
        Me.Hint1Img.Location = New System.Drawing.Point(8, 48)
        Me.Hint1Img.Name = "Hint1Img"
        Me.Hint1Img.Size = New System.Drawing.Size(16, 16)
        Me.Hint1Img.TabIndex = 117
        Me.Hint1Img.TabStop = False
        '
        'TB4_SecSR1
        '
        Me.TB4_SecSR1.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.TB4_SecSR1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB4_SecSR1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB4_SecSR1.Location = New System.Drawing.Point(104, 48)
        Me.TB4_SecSR1.MaxLength = 12
        Me.TB4_SecSR1.Name = "TB4_SecSR1"
        Me.TB4_SecSR1.Size = New System.Drawing.Size(80, 21)
        Me.TB4_SecSR1.TabIndex = 6
        Me.TB4_SecSR1.Text = ""
        '
        'TB4_SecS1
        '
        Me.TB4_SecS1.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.TB4_SecS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB4_SecS1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB4_SecS1.Location = New System.Drawing.Point(8, 48)
        Me.TB4_SecS1.MaxLength = 10
        Me.TB4_SecS1.Name = "TB4_SecS1"
        Me.TB4_SecS1.Size = New System.Drawing.Size(64, 21)
        Me.TB4_SecS1.TabIndex = 4
        Me.TB4_SecS1.Text = ""
        '
        'Btn_Internet_Rate
        '
        Me.Btn_Internet_Rate.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Internet_Rate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Internet_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Internet_Rate.Image = CType(resources.GetObject("Btn_Internet_Rate.Image"), System.Drawing.Image)
        Me.Btn_Internet_Rate.Location = New System.Drawing.Point(184, 48)
        Me.Btn_Internet_Rate.Name = "Btn_Internet_Rate"
        Me.Btn_Internet_Rate.Size = New System.Drawing.Size(26, 21)
        Me.Btn_Internet_Rate.TabIndex = 7
        Me.Btn_Internet_Rate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_ISymbol
        '
        Me.BTN_ISymbol.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ISymbol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_ISymbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ISymbol.Image = CType(resources.GetObject("BTN_ISymbol.Image"), System.Drawing.Image)
        Me.BTN_ISymbol.Location = New System.Drawing.Point(72, 48)
        Me.BTN_ISymbol.Name = "BTN_ISymbol"
        Me.BTN_ISymbol.Size = New System.Drawing.Size(26, 21)
        Me.BTN_ISymbol.TabIndex = 5
        Me.BTN_ISymbol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DataFile
        '
        Me.DataFile.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.DataFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataFile.Location = New System.Drawing.Point(8, 48)
        Me.DataFile.MaxLength = 500
        Me.DataFile.Name = "DataFile"
        Me.DataFile.ReadOnly = True
        Me.DataFile.Size = New System.Drawing.Size(176, 22)
        Me.DataFile.TabIndex = 111
        Me.DataFile.TabStop = False
        Me.DataFile.Text = ""
        Me.DataFile.Visible = False
        '
        'LblSampleCSV
        '
        Me.LblSampleCSV.AutoSize = True
        Me.LblSampleCSV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblSampleCSV.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSampleCSV.ForeColor = System.Drawing.Color.Black
        Me.LblSampleCSV.Location = New System.Drawing.Point(288, 8)
        Me.LblSampleCSV.Name = "LblSampleCSV"
        Me.LblSampleCSV.Size = New System.Drawing.Size(117, 17)
        Me.LblSampleCSV.TabIndex = 114
        Me.LblSampleCSV.Text = "( Sample CSV File )"
        '
        'RDBSec1
        '
        Me.RDBSec1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RDBSec1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBSec1.Location = New System.Drawing.Point(216, 5)
        Me.RDBSec1.Name = "RDBSec1"
        Me.RDBSec1.Size = New System.Drawing.Size(72, 24)
        Me.RDBSec1.TabIndex = 109
        Me.RDBSec1.Text = "Import."
        '
        'RDBSec0
        '
        Me.RDBSec0.Checked = True
        Me.RDBSec0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RDBSec0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RDBSec0.Location = New System.Drawing.Point(136, 5)
        Me.RDBSec0.Name = "RDBSec0"
        Me.RDBSec0.Size = New System.Drawing.Size(80, 24)
        Me.RDBSec0.TabIndex = 108
        Me.RDBSec0.TabStop = True
        Me.RDBSec0.Text = "Manual."
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(8, 8)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(123, 21)
        Me.Lbl1.TabIndex = 107
        Me.Lbl1.Text = "Add Securities :"
        '
        'LblSecNote
        '
        Me.LblSecNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSecNote.Location = New System.Drawing.Point(8, 80)
        Me.LblSecNote.Name = "LblSecNote"
        Me.LblSecNote.Size = New System.Drawing.Size(232, 96)
        Me.LblSecNote.TabIndex = 106
        Me.LblSecNote.Text = "Tmp"
        Me.LblSecNote.Visible = False
        '
        'TP4ToTSec
        '
        Me.TP4ToTSec.AutoSize = True
        Me.TP4ToTSec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4ToTSec.Location = New System.Drawing.Point(248, 208)
        Me.TP4ToTSec.Name = "TP4ToTSec"
        Me.TP4ToTSec.Size = New System.Drawing.Size(114, 17)
        Me.TP4ToTSec.TabIndex = 105
        Me.TP4ToTSec.Text = "Total Securities : 0"
        '
        'CPGrid
        '
        Me.CPGrid.AllowNavigation = False
        Me.CPGrid.AllowSorting = False
        Me.CPGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.CPGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CPGrid.CaptionForeColor = System.Drawing.Color.White
        Me.CPGrid.CaptionText = "Portfolio Securities"
        Me.CPGrid.DataMember = ""
        Me.CPGrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CPGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.CPGrid.LinkColor = System.Drawing.Color.FromArgb(CType(180, Byte), CType(208, Byte), CType(248, Byte))
        Me.CPGrid.Location = New System.Drawing.Point(248, 48)
        Me.CPGrid.Name = "CPGrid"
        Me.CPGrid.ReadOnly = True
        Me.CPGrid.SelectionBackColor = System.Drawing.Color.FromArgb(CType(185, Byte), CType(220, Byte), CType(249, Byte))
        Me.CPGrid.SelectionForeColor = System.Drawing.Color.Black
        Me.CPGrid.Size = New System.Drawing.Size(184, 160)
        Me.CPGrid.TabIndex = 10
        Me.CPGrid.TabStop = False
        '
        'TP4BTN_Del
        '
        Me.TP4BTN_Del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TP4BTN_Del.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TP4BTN_Del.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4BTN_Del.Image = CType(resources.GetObject("TP4BTN_Del.Image"), System.Drawing.Image)
        Me.TP4BTN_Del.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TP4BTN_Del.Location = New System.Drawing.Point(432, 88)
        Me.TP4BTN_Del.Name = "TP4BTN_Del"
        Me.TP4BTN_Del.Size = New System.Drawing.Size(19, 19)
        Me.TP4BTN_Del.TabIndex = 103
        Me.TP4BTN_Del.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Add_Symbol
        '
        Me.Add_Symbol.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Symbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Add_Symbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Symbol.Image = CType(resources.GetObject("Add_Symbol.Image"), System.Drawing.Image)
        Me.Add_Symbol.Location = New System.Drawing.Point(216, 48)
        Me.Add_Symbol.Name = "Add_Symbol"
        Me.Add_Symbol.Size = New System.Drawing.Size(24, 22)
        Me.Add_Symbol.TabIndex = 8
        Me.Add_Symbol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Brok_Comi
        '
        Me.Brok_Comi.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.Brok_Comi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Brok_Comi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Brok_Comi.Location = New System.Drawing.Point(8, 280)
        Me.Brok_Comi.MaxLength = 12
        Me.Brok_Comi.Name = "Brok_Comi"
        Me.Brok_Comi.Size = New System.Drawing.Size(184, 22)
        Me.Brok_Comi.TabIndex = 9
        Me.Brok_Comi.Text = "0.00"
        '
        'TP4_lbl6
        '
        Me.TP4_lbl6.AutoSize = True
        Me.TP4_lbl6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl6.Location = New System.Drawing.Point(8, 264)
        Me.TP4_lbl6.Name = "TP4_lbl6"
        Me.TP4_lbl6.Size = New System.Drawing.Size(116, 17)
        Me.TP4_lbl6.TabIndex = 101
        Me.TP4_lbl6.Text = "Broker Commision : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(104, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 17)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Rate :"
        '
        'TB4_SecSum
        '
        Me.TB4_SecSum.BackColor = System.Drawing.Color.FromArgb(CType(219, Byte), CType(253, Byte), CType(230, Byte))
        Me.TB4_SecSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB4_SecSum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB4_SecSum.Location = New System.Drawing.Point(8, 232)
        Me.TB4_SecSum.MaxLength = 20
        Me.TB4_SecSum.Name = "TB4_SecSum"
        Me.TB4_SecSum.ReadOnly = True
        Me.TB4_SecSum.Size = New System.Drawing.Size(184, 22)
        Me.TB4_SecSum.TabIndex = 49
        Me.TB4_SecSum.Text = "0.00"
        '
        'TP4_lbl5
        '
        Me.TP4_lbl5.AutoSize = True
        Me.TP4_lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP4_lbl5.Location = New System.Drawing.Point(8, 216)
        Me.TP4_lbl5.Name = "TP4_lbl5"
        Me.TP4_lbl5.Size = New System.Drawing.Size(116, 17)
        Me.TP4_lbl5.TabIndex = 58
        Me.TP4_lbl5.Text = "Accumulated Rate : "
        '
        'TP4_lbl0
        '
        Me.TP4_lbl0.AutoSize = True
        Me.TP4_lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_lbl0.Location = New System.Drawing.Point(8, 32)
        Me.TP4_lbl0.Name = "TP4_lbl0"
        Me.TP4_lbl0.Size = New System.Drawing.Size(53, 17)
        Me.TP4_lbl0.TabIndex = 6
        Me.TP4_lbl0.Text = "Symbol :"
        '
        'Imp_Symbol
        '
        Me.Imp_Symbol.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imp_Symbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Imp_Symbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Imp_Symbol.Image = CType(resources.GetObject("Imp_Symbol.Image"), System.Drawing.Image)
        Me.Imp_Symbol.Location = New System.Drawing.Point(216, 48)
        Me.Imp_Symbol.Name = "Imp_Symbol"
        Me.Imp_Symbol.Size = New System.Drawing.Size(24, 22)
        Me.Imp_Symbol.TabIndex = 113
        Me.Imp_Symbol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Imp_Symbol.Visible = False
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.Image = CType(resources.GetObject("Btn_Browse.Image"), System.Drawing.Image)
        Me.Btn_Browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Browse.Location = New System.Drawing.Point(184, 48)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Browse.TabIndex = 110
        Me.Btn_Browse.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Browse.Visible = False
        '
        'LblImport
        '
        Me.LblImport.AutoSize = True
        Me.LblImport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImport.ForeColor = System.Drawing.Color.Black
        Me.LblImport.Location = New System.Drawing.Point(8, 32)
        Me.LblImport.Name = "LblImport"
        Me.LblImport.Size = New System.Drawing.Size(86, 17)
        Me.LblImport.TabIndex = 112
        Me.LblImport.Text = "File to import : "
        Me.LblImport.Visible = False
        '
        'TP5
        '
        Me.TP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP5.Controls.Add(Me.Lbl_Finish)
        Me.TP5.Controls.Add(Me.GroupBox1)
        Me.TP5.Controls.Add(Me.TP5_lbl0)
        Me.TP5.Location = New System.Drawing.Point(4, 25)
        Me.TP5.Name = "TP5"
        Me.TP5.Size = New System.Drawing.Size(464, 307)
        Me.TP5.TabIndex = 5
        Me.TP5.Text = "Finish."
        '
        'Lbl_Finish
        '
        Me.Lbl_Finish.AutoSize = True
        Me.Lbl_Finish.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Finish.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Finish.Location = New System.Drawing.Point(56, 280)
        Me.Lbl_Finish.Name = "Lbl_Finish"
        Me.Lbl_Finish.Size = New System.Drawing.Size(397, 18)
        Me.Lbl_Finish.TabIndex = 61
        Me.Lbl_Finish.Text = "Click FINISH to save the information and exit or BACK to edit."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TP5_CFP_V)
        Me.GroupBox1.Controls.Add(Me.TP5_CFP)
        Me.GroupBox1.Controls.Add(Me.TP5_Action_V)
        Me.GroupBox1.Controls.Add(Me.TP5_Action)
        Me.GroupBox1.Controls.Add(Me.TP5_PC_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PC)
        Me.GroupBox1.Controls.Add(Me.TP5_PIC_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PIC)
        Me.GroupBox1.Controls.Add(Me.TP5_PV_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PSO_V)
        Me.GroupBox1.Controls.Add(Me.TP5_SB_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PCR_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PSV_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PDate_V)
        Me.GroupBox1.Controls.Add(Me.TP5_PV)
        Me.GroupBox1.Controls.Add(Me.TP5_PSO)
        Me.GroupBox1.Controls.Add(Me.TP5_SB)
        Me.GroupBox1.Controls.Add(Me.TP5_PCR)
        Me.GroupBox1.Controls.Add(Me.TP5_PSV)
        Me.GroupBox1.Controls.Add(Me.TP5_PDate)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(7, Byte), CType(79, Byte), CType(126, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(448, 144)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Portfolio First Trade Summary :"
        '
        'TP5_CFP_V
        '
        Me.TP5_CFP_V.AutoSize = True
        Me.TP5_CFP_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_CFP_V.Location = New System.Drawing.Point(344, 24)
        Me.TP5_CFP_V.Name = "TP5_CFP_V"
        Me.TP5_CFP_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_CFP_V.TabIndex = 24
        Me.TP5_CFP_V.Text = "0.00"
        '
        'TP5_CFP
        '
        Me.TP5_CFP.AutoSize = True
        Me.TP5_CFP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_CFP.Location = New System.Drawing.Point(208, 24)
        Me.TP5_CFP.Name = "TP5_CFP"
        Me.TP5_CFP.Size = New System.Drawing.Size(138, 18)
        Me.TP5_CFP.TabIndex = 23
        Me.TP5_CFP.Text = "Cash For Purchasing :"
        '
        'TP5_Action_V
        '
        Me.TP5_Action_V.AutoSize = True
        Me.TP5_Action_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_Action_V.Location = New System.Drawing.Point(104, 120)
        Me.TP5_Action_V.Name = "TP5_Action_V"
        Me.TP5_Action_V.Size = New System.Drawing.Size(28, 18)
        Me.TP5_Action_V.TabIndex = 22
        Me.TP5_Action_V.Text = "Buy"
        '
        'TP5_Action
        '
        Me.TP5_Action.AutoSize = True
        Me.TP5_Action.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_Action.Location = New System.Drawing.Point(54, 120)
        Me.TP5_Action.Name = "TP5_Action"
        Me.TP5_Action.Size = New System.Drawing.Size(49, 18)
        Me.TP5_Action.TabIndex = 21
        Me.TP5_Action.Text = "Action :"
        '
        'TP5_PC_V
        '
        Me.TP5_PC_V.AutoSize = True
        Me.TP5_PC_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PC_V.Location = New System.Drawing.Point(344, 120)
        Me.TP5_PC_V.Name = "TP5_PC_V"
        Me.TP5_PC_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PC_V.TabIndex = 20
        Me.TP5_PC_V.Text = "0.00"
        '
        'TP5_PC
        '
        Me.TP5_PC.AutoSize = True
        Me.TP5_PC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PC.Location = New System.Drawing.Point(279, 120)
        Me.TP5_PC.Name = "TP5_PC"
        Me.TP5_PC.Size = New System.Drawing.Size(67, 18)
        Me.TP5_PC.TabIndex = 19
        Me.TP5_PC.Text = "Currency :"
        '
        'TP5_PIC_V
        '
        Me.TP5_PIC_V.AutoSize = True
        Me.TP5_PIC_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PIC_V.Location = New System.Drawing.Point(104, 72)
        Me.TP5_PIC_V.Name = "TP5_PIC_V"
        Me.TP5_PIC_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PIC_V.TabIndex = 16
        Me.TP5_PIC_V.Text = "0.00"
        '
        'TP5_PIC
        '
        Me.TP5_PIC.AutoSize = True
        Me.TP5_PIC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PIC.Location = New System.Drawing.Point(24, 72)
        Me.TP5_PIC.Name = "TP5_PIC"
        Me.TP5_PIC.Size = New System.Drawing.Size(79, 18)
        Me.TP5_PIC.TabIndex = 15
        Me.TP5_PIC.Text = "Initial Cash :"
        '
        'TP5_PV_V
        '
        Me.TP5_PV_V.AutoSize = True
        Me.TP5_PV_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PV_V.Location = New System.Drawing.Point(104, 96)
        Me.TP5_PV_V.Name = "TP5_PV_V"
        Me.TP5_PV_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PV_V.TabIndex = 14
        Me.TP5_PV_V.Text = "0.00"
        '
        'TP5_PSO_V
        '
        Me.TP5_PSO_V.AutoSize = True
        Me.TP5_PSO_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PSO_V.Location = New System.Drawing.Point(344, 72)
        Me.TP5_PSO_V.Name = "TP5_PSO_V"
        Me.TP5_PSO_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PSO_V.TabIndex = 13
        Me.TP5_PSO_V.Text = "0.00"
        '
        'TP5_SB_V
        '
        Me.TP5_SB_V.AutoSize = True
        Me.TP5_SB_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_SB_V.Location = New System.Drawing.Point(344, 48)
        Me.TP5_SB_V.Name = "TP5_SB_V"
        Me.TP5_SB_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_SB_V.TabIndex = 12
        Me.TP5_SB_V.Text = "0.00"
        '
        'TP5_PCR_V
        '
        Me.TP5_PCR_V.AutoSize = True
        Me.TP5_PCR_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PCR_V.Location = New System.Drawing.Point(344, 96)
        Me.TP5_PCR_V.Name = "TP5_PCR_V"
        Me.TP5_PCR_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PCR_V.TabIndex = 11
        Me.TP5_PCR_V.Text = "0.00"
        '
        'TP5_PSV_V
        '
        Me.TP5_PSV_V.AutoSize = True
        Me.TP5_PSV_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PSV_V.Location = New System.Drawing.Point(104, 48)
        Me.TP5_PSV_V.Name = "TP5_PSV_V"
        Me.TP5_PSV_V.Size = New System.Drawing.Size(31, 18)
        Me.TP5_PSV_V.TabIndex = 10
        Me.TP5_PSV_V.Text = "0.00"
        '
        'TP5_PDate_V
        '
        Me.TP5_PDate_V.AutoSize = True
        Me.TP5_PDate_V.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PDate_V.Location = New System.Drawing.Point(104, 24)
        Me.TP5_PDate_V.Name = "TP5_PDate_V"
        Me.TP5_PDate_V.Size = New System.Drawing.Size(84, 18)
        Me.TP5_PDate_V.TabIndex = 9
        Me.TP5_PDate_V.Text = "01-JAN-2005"
        '
        'TP5_PV
        '
        Me.TP5_PV.AutoSize = True
        Me.TP5_PV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PV.Location = New System.Drawing.Point(4, 96)
        Me.TP5_PV.Name = "TP5_PV"
        Me.TP5_PV.Size = New System.Drawing.Size(99, 18)
        Me.TP5_PV.TabIndex = 8
        Me.TP5_PV.Text = "Portfolio Value :"
        '
        'TP5_PSO
        '
        Me.TP5_PSO.AutoSize = True
        Me.TP5_PSO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PSO.Location = New System.Drawing.Point(245, 72)
        Me.TP5_PSO.Name = "TP5_PSO"
        Me.TP5_PSO.Size = New System.Drawing.Size(101, 18)
        Me.TP5_PSO.TabIndex = 7
        Me.TP5_PSO.Text = "Shares Owned :"
        '
        'TP5_SB
        '
        Me.TP5_SB.AutoSize = True
        Me.TP5_SB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_SB.Location = New System.Drawing.Point(265, 48)
        Me.TP5_SB.Name = "TP5_SB"
        Me.TP5_SB.Size = New System.Drawing.Size(79, 18)
        Me.TP5_SB.TabIndex = 6
        Me.TP5_SB.Text = "Shares Bot :"
        '
        'TP5_PCR
        '
        Me.TP5_PCR.AutoSize = True
        Me.TP5_PCR.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PCR.Location = New System.Drawing.Point(249, 96)
        Me.TP5_PCR.Name = "TP5_PCR"
        Me.TP5_PCR.Size = New System.Drawing.Size(97, 18)
        Me.TP5_PCR.TabIndex = 5
        Me.TP5_PCR.Text = "Cash Reserve :"
        '
        'TP5_PSV
        '
        Me.TP5_PSV.AutoSize = True
        Me.TP5_PSV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PSV.Location = New System.Drawing.Point(19, 48)
        Me.TP5_PSV.Name = "TP5_PSV"
        Me.TP5_PSV.Size = New System.Drawing.Size(84, 18)
        Me.TP5_PSV.TabIndex = 4
        Me.TP5_PSV.Text = "Stock Value :"
        '
        'TP5_PDate
        '
        Me.TP5_PDate.AutoSize = True
        Me.TP5_PDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_PDate.Location = New System.Drawing.Point(62, 24)
        Me.TP5_PDate.Name = "TP5_PDate"
        Me.TP5_PDate.Size = New System.Drawing.Size(41, 18)
        Me.TP5_PDate.TabIndex = 3
        Me.TP5_PDate.Text = "Date :"
        '
        'TP5_lbl0
        '
        Me.TP5_lbl0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.TP5_lbl0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP5_lbl0.Location = New System.Drawing.Point(8, 16)
        Me.TP5_lbl0.Name = "TP5_lbl0"
        Me.TP5_lbl0.Size = New System.Drawing.Size(448, 104)
        Me.TP5_lbl0.TabIndex = 4
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(217, Byte), CType(248, Byte))
        Me.P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P1.Controls.Add(Me.GB5)
        Me.P1.Controls.Add(Me.GB4)
        Me.P1.Controls.Add(Me.GB3)
        Me.P1.Controls.Add(Me.GB2)
        Me.P1.Controls.Add(Me.GB1)
        Me.P1.Controls.Add(Me.Imgb1)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Left
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(138, 374)
        Me.P1.TabIndex = 9
        '
        'GB5
        '
        Me.GB5.Image = CType(resources.GetObject("GB5.Image"), System.Drawing.Image)
        Me.GB5.Location = New System.Drawing.Point(0, 280)
        Me.GB5.Name = "GB5"
        Me.GB5.Size = New System.Drawing.Size(18, 15)
        Me.GB5.TabIndex = 5
        Me.GB5.TabStop = False
        Me.GB5.Visible = False
        '
        'GB4
        '
        Me.GB4.Image = CType(resources.GetObject("GB4.Image"), System.Drawing.Image)
        Me.GB4.Location = New System.Drawing.Point(19, 240)
        Me.GB4.Name = "GB4"
        Me.GB4.Size = New System.Drawing.Size(18, 15)
        Me.GB4.TabIndex = 4
        Me.GB4.TabStop = False
        Me.GB4.Visible = False
        '
        'GB3
        '
        Me.GB3.Image = CType(resources.GetObject("GB3.Image"), System.Drawing.Image)
        Me.GB3.Location = New System.Drawing.Point(19, 184)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(18, 15)
        Me.GB3.TabIndex = 3
        Me.GB3.TabStop = False
        Me.GB3.Visible = False
        '
        'GB2
        '
        Me.GB2.Image = CType(resources.GetObject("GB2.Image"), System.Drawing.Image)
        Me.GB2.Location = New System.Drawing.Point(19, 128)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(18, 15)
        Me.GB2.TabIndex = 2
        Me.GB2.TabStop = False
        Me.GB2.Visible = False
        '
        'GB1
        '
        Me.GB1.Image = CType(resources.GetObject("GB1.Image"), System.Drawing.Image)
        Me.GB1.Location = New System.Drawing.Point(19, 75)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(18, 15)
        Me.GB1.TabIndex = 1
        Me.GB1.TabStop = False
        Me.GB1.Visible = False
        '
        'Imgb1
        '
        Me.Imgb1.Image = CType(resources.GetObject("Imgb1.Image"), System.Drawing.Image)
        Me.Imgb1.Location = New System.Drawing.Point(0, 34)
        Me.Imgb1.Name = "Imgb1"
        Me.Imgb1.Size = New System.Drawing.Size(136, 268)
        Me.Imgb1.TabIndex = 0
        Me.Imgb1.TabStop = False
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.Color.FromArgb(CType(197, Byte), CType(217, Byte), CType(248, Byte))
        Me.P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P2.Controls.Add(Me.PictureBox1)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(138, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(478, 24)
        Me.P2.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 16)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'OpnFileDlgImp
        '
        Me.OpnFileDlgImp.AddExtension = False
        Me.OpnFileDlgImp.DefaultExt = "csv"
        Me.OpnFileDlgImp.Filter = "CSV files (*.csv)|*.csv|Text files (*.txt)|*.txt"
        Me.OpnFileDlgImp.InitialDirectory = "C:\"
        Me.OpnFileDlgImp.ReadOnlyChecked = True
        Me.OpnFileDlgImp.RestoreDirectory = True
        Me.OpnFileDlgImp.ShowHelp = True
        Me.OpnFileDlgImp.Title = "Select Historical Data File "
        '
        'CP_Wizard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(616, 389)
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
        Me.Name = "CP_Wizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wizard : Create New Portfolio"
        Me.W_TC.ResumeLayout(False)
        Me.Tp0.ResumeLayout(False)
        Me.Tp1.ResumeLayout(False)
        Me.Tp2.ResumeLayout(False)
        Me.Tp3.ResumeLayout(False)
        Me.TP4.ResumeLayout(False)
        Me.G2.ResumeLayout(False)
        CType(Me.CPGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class Frm_ALZ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_ALZ))
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.LBL_Tip = New System.Windows.Forms.Label()
        Me.Lbl_Import = New System.Windows.Forms.Label()
        Me.BTN_Internet = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_Help = New System.Windows.Forms.RichTextBox()
        Me.Buy_Chk = New System.Windows.Forms.CheckBox()
        Me.BTN_Internet_symbol = New System.Windows.Forms.Button()
        Me.BTN_New = New System.Windows.Forms.Button()
        Me.G2 = New System.Windows.Forms.GroupBox()
        Me.RD0 = New System.Windows.Forms.RadioButton()
        Me.RD1 = New System.Windows.Forms.RadioButton()
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.DataFile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IntCash = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Symbol = New System.Windows.Forms.TextBox()
        Me.G1LBL2 = New System.Windows.Forms.Label()
        Me.G3 = New System.Windows.Forms.GroupBox()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.G4 = New System.Windows.Forms.GroupBox()
        Me.Lbl15 = New System.Windows.Forms.Label()
        Me.Lbl14 = New System.Windows.Forms.Label()
        Me.Lbl13 = New System.Windows.Forms.Label()
        Me.Lbl10 = New System.Windows.Forms.Label()
        Me.Lbl9 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.Lbl5 = New System.Windows.Forms.Label()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Lbl4 = New System.Windows.Forms.Label()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.BTN_Close = New System.Windows.Forms.Button()
        Me.BTNRpt = New System.Windows.Forms.Button()
        Me.RptDet = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl19 = New System.Windows.Forms.Label()
        Me.Lbl17 = New System.Windows.Forms.Label()
        Me.LblMinGain = New System.Windows.Forms.Label()
        Me.Lbl18 = New System.Windows.Forms.Label()
        Me.Lbl16 = New System.Windows.Forms.Label()
        Me.LblMaxGain = New System.Windows.Forms.Label()
        Me.PGetReader = New System.Windows.Forms.PictureBox()
        Me.BTNHLP = New System.Windows.Forms.Button()
        Me.Lbl00 = New System.Windows.Forms.Label()
        Me.LblSPC = New System.Windows.Forms.Label()
        Me.LblSPE = New System.Windows.Forms.Label()
        Me.LblSPS = New System.Windows.Forms.Label()
        Me.Lbl0 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LBLx9 = New System.Windows.Forms.Label()
        Me.Lbl12 = New System.Windows.Forms.Label()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.Lbl11 = New System.Windows.Forms.Label()
        Me.Lbl7 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LBLx8 = New System.Windows.Forms.Label()
        Me.LBLx7 = New System.Windows.Forms.Label()
        Me.LBLx6 = New System.Windows.Forms.Label()
        Me.LBLx4 = New System.Windows.Forms.Label()
        Me.LBLx3 = New System.Windows.Forms.Label()
        Me.LBLx5 = New System.Windows.Forms.Label()
        Me.LBLx2 = New System.Windows.Forms.Label()
        Me.LBLx1 = New System.Windows.Forms.Label()
        Me.AnalyzerGrid = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GB1.SuspendLayout()
        Me.G2.SuspendLayout()
        Me.G3.SuspendLayout()
        Me.G4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AnalyzerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.LBL_Tip)
        Me.GB1.Controls.Add(Me.Lbl_Import)
        Me.GB1.Controls.Add(Me.BTN_Internet)
        Me.GB1.Controls.Add(Me.Label3)
        Me.GB1.Controls.Add(Me.Lbl_Help)
        Me.GB1.Controls.Add(Me.Buy_Chk)
        Me.GB1.Controls.Add(Me.BTN_Internet_symbol)
        Me.GB1.Controls.Add(Me.BTN_New)
        Me.GB1.Controls.Add(Me.G2)
        Me.GB1.Controls.Add(Me.Btn_Browse)
        Me.GB1.Controls.Add(Me.DataFile)
        Me.GB1.Controls.Add(Me.Label2)
        Me.GB1.Controls.Add(Me.IntCash)
        Me.GB1.Controls.Add(Me.Label1)
        Me.GB1.Controls.Add(Me.Symbol)
        Me.GB1.Controls.Add(Me.G1LBL2)
        Me.GB1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(8, 0)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(848, 160)
        Me.GB1.TabIndex = 0
        Me.GB1.TabStop = False
        '
        'LBL_Tip
        '
        Me.LBL_Tip.AutoSize = True
        Me.LBL_Tip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Tip.ForeColor = System.Drawing.Color.Red
        Me.LBL_Tip.Location = New System.Drawing.Point(592, 8)
        Me.LBL_Tip.Name = "LBL_Tip"
        Me.LBL_Tip.Size = New System.Drawing.Size(41, 19)
        Me.LBL_Tip.TabIndex = 104
        Me.LBL_Tip.Text = "TIP :"
        '
        'Lbl_Import
        '
        Me.Lbl_Import.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl_Import.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Import.Location = New System.Drawing.Point(632, 8)
        Me.Lbl_Import.Name = "Lbl_Import"
        Me.Lbl_Import.Size = New System.Drawing.Size(208, 64)
        Me.Lbl_Import.TabIndex = 103
        Me.Lbl_Import.Text = "Once Data file is loaded see different scenarios by clicking on the Import, Mode " & _
            "and Cash Reserve button combinations."
        Me.Lbl_Import.Visible = False
        '
        'BTN_Internet
        '
        Me.BTN_Internet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Internet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_Internet.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Internet.Image = CType(resources.GetObject("BTN_Internet.Image"), System.Drawing.Image)
        Me.BTN_Internet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Internet.Location = New System.Drawing.Point(188, 32)
        Me.BTN_Internet.Name = "BTN_Internet"
        Me.BTN_Internet.Size = New System.Drawing.Size(24, 22)
        Me.BTN_Internet.TabIndex = 102
        Me.BTN_Internet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(579, 17)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Please Note: Analyzer is optimized for monthly rates as per the book. However, yo" & _
            "u can try any scenario."
        '
        'Lbl_Help
        '
        Me.Lbl_Help.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Lbl_Help.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Help.ForeColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.Lbl_Help.Location = New System.Drawing.Point(632, 12)
        Me.Lbl_Help.Name = "Lbl_Help"
        Me.Lbl_Help.ReadOnly = True
        Me.Lbl_Help.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.Lbl_Help.Size = New System.Drawing.Size(208, 56)
        Me.Lbl_Help.TabIndex = 100
        Me.Lbl_Help.Text = ""
        Me.Lbl_Help.Visible = False
        '
        'Buy_Chk
        '
        Me.Buy_Chk.Checked = True
        Me.Buy_Chk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Buy_Chk.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Buy_Chk.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buy_Chk.Location = New System.Drawing.Point(168, 128)
        Me.Buy_Chk.Name = "Buy_Chk"
        Me.Buy_Chk.Size = New System.Drawing.Size(440, 25)
        Me.Buy_Chk.TabIndex = 6
        Me.Buy_Chk.Text = "Do not invest more cash when market order is greater than cash reserve."
        '
        'BTN_Internet_symbol
        '
        Me.BTN_Internet_symbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Internet_symbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_Internet_symbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Internet_symbol.Image = CType(resources.GetObject("BTN_Internet_symbol.Image"), System.Drawing.Image)
        Me.BTN_Internet_symbol.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_Internet_symbol.Location = New System.Drawing.Point(160, 32)
        Me.BTN_Internet_symbol.Name = "BTN_Internet_symbol"
        Me.BTN_Internet_symbol.Size = New System.Drawing.Size(24, 22)
        Me.BTN_Internet_symbol.TabIndex = 2
        Me.BTN_Internet_symbol.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_New
        '
        Me.BTN_New.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTN_New.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_New.Image = CType(resources.GetObject("BTN_New.Image"), System.Drawing.Image)
        Me.BTN_New.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_New.Location = New System.Drawing.Point(760, 96)
        Me.BTN_New.Name = "BTN_New"
        Me.BTN_New.Size = New System.Drawing.Size(80, 56)
        Me.BTN_New.TabIndex = 8
        Me.BTN_New.Text = "&Import"
        Me.BTN_New.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'G2
        '
        Me.G2.Controls.Add(Me.RD0)
        Me.G2.Controls.Add(Me.RD1)
        Me.G2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.Location = New System.Drawing.Point(632, 88)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(120, 64)
        Me.G2.TabIndex = 7
        Me.G2.TabStop = False
        Me.G2.Text = "Mode"
        '
        'RD0
        '
        Me.RD0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RD0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD0.Location = New System.Drawing.Point(8, 37)
        Me.RD0.Name = "RD0"
        Me.RD0.TabIndex = 2
        Me.RD0.Text = "Aggressive"
        '
        'RD1
        '
        Me.RD1.Checked = True
        Me.RD1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD1.Location = New System.Drawing.Point(8, 15)
        Me.RD1.Name = "RD1"
        Me.RD1.TabIndex = 1
        Me.RD1.TabStop = True
        Me.RD1.Text = "Conservative"
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.Image = CType(resources.GetObject("Btn_Browse.Image"), System.Drawing.Image)
        Me.Btn_Browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Browse.Location = New System.Drawing.Point(160, 88)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Browse.TabIndex = 4
        Me.Btn_Browse.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'DataFile
        '
        Me.DataFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DataFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DataFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataFile.Location = New System.Drawing.Point(8, 88)
        Me.DataFile.MaxLength = 500
        Me.DataFile.Name = "DataFile"
        Me.DataFile.ReadOnly = True
        Me.DataFile.Size = New System.Drawing.Size(152, 22)
        Me.DataFile.TabIndex = 99
        Me.DataFile.TabStop = False
        Me.DataFile.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Historical Data File : "
        '
        'IntCash
        '
        Me.IntCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.IntCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IntCash.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntCash.Location = New System.Drawing.Point(8, 128)
        Me.IntCash.MaxLength = 15
        Me.IntCash.Name = "IntCash"
        Me.IntCash.Size = New System.Drawing.Size(152, 22)
        Me.IntCash.TabIndex = 5
        Me.IntCash.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 18)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Initial Invested Cash : "
        '
        'Symbol
        '
        Me.Symbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Symbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Symbol.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Symbol.Location = New System.Drawing.Point(8, 32)
        Me.Symbol.MaxLength = 10
        Me.Symbol.Name = "Symbol"
        Me.Symbol.Size = New System.Drawing.Size(152, 22)
        Me.Symbol.TabIndex = 1
        Me.Symbol.Text = ""
        '
        'G1LBL2
        '
        Me.G1LBL2.AutoSize = True
        Me.G1LBL2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1LBL2.ForeColor = System.Drawing.Color.Black
        Me.G1LBL2.Location = New System.Drawing.Point(8, 16)
        Me.G1LBL2.Name = "G1LBL2"
        Me.G1LBL2.Size = New System.Drawing.Size(113, 18)
        Me.G1LBL2.TabIndex = 8
        Me.G1LBL2.Text = "Security Symbol : "
        '
        'G3
        '
        Me.G3.Controls.Add(Me.AnalyzerGrid)
        Me.G3.Location = New System.Drawing.Point(8, 160)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(848, 272)
        Me.G3.TabIndex = 1
        Me.G3.TabStop = False
        '
        'PB1
        '
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB1.Location = New System.Drawing.Point(0, 599)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(864, 16)
        Me.PB1.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
        Me.OpenFileDialog1.InitialDirectory = "C:\"
        Me.OpenFileDialog1.Title = "Select Historical Data File "
        '
        'G4
        '
        Me.G4.Controls.Add(Me.Lbl15)
        Me.G4.Controls.Add(Me.Lbl14)
        Me.G4.Controls.Add(Me.Lbl13)
        Me.G4.Controls.Add(Me.Lbl10)
        Me.G4.Controls.Add(Me.Lbl9)
        Me.G4.Controls.Add(Me.Lbl6)
        Me.G4.Controls.Add(Me.Lbl5)
        Me.G4.Controls.Add(Me.Lbl2)
        Me.G4.Controls.Add(Me.Lbl1)
        Me.G4.Controls.Add(Me.Lbl4)
        Me.G4.Controls.Add(Me.Lbl3)
        Me.G4.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4.Location = New System.Drawing.Point(8, 440)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(232, 152)
        Me.G4.TabIndex = 20
        Me.G4.TabStop = False
        Me.G4.Text = "Trade Summary && Comparison:"
        Me.G4.Visible = False
        '
        'Lbl15
        '
        Me.Lbl15.AutoSize = True
        Me.Lbl15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl15.Location = New System.Drawing.Point(240, 128)
        Me.Lbl15.Name = "Lbl15"
        Me.Lbl15.Size = New System.Drawing.Size(516, 17)
        Me.Lbl15.TabIndex = 17
        Me.Lbl15.Text = "Buy and Hold Investors are 100% at risk -- that is, 100% of their money is in the" & _
            " market."
        '
        'Lbl14
        '
        Me.Lbl14.AutoSize = True
        Me.Lbl14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl14.Location = New System.Drawing.Point(568, 24)
        Me.Lbl14.Name = "Lbl14"
        Me.Lbl14.Size = New System.Drawing.Size(177, 17)
        Me.Lbl14.TabIndex = 16
        Me.Lbl14.Text = "B.H. Annualized Return : 0.00"
        Me.Lbl14.Visible = False
        '
        'Lbl13
        '
        Me.Lbl13.AutoSize = True
        Me.Lbl13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl13.Location = New System.Drawing.Point(576, 40)
        Me.Lbl13.Name = "Lbl13"
        Me.Lbl13.Size = New System.Drawing.Size(149, 17)
        Me.Lbl13.TabIndex = 15
        Me.Lbl13.Text = "Annualized Return : 0.00"
        Me.Lbl13.Visible = False
        '
        'Lbl10
        '
        Me.Lbl10.AutoSize = True
        Me.Lbl10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl10.Location = New System.Drawing.Point(330, 80)
        Me.Lbl10.Name = "Lbl10"
        Me.Lbl10.Size = New System.Drawing.Size(235, 17)
        Me.Lbl10.TabIndex = 12
        Me.Lbl10.Text = "Buy/Hold Investor Shares Owned : 0.00"
        '
        'Lbl9
        '
        Me.Lbl9.AutoSize = True
        Me.Lbl9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl9.Location = New System.Drawing.Point(42, 80)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.Size = New System.Drawing.Size(125, 17)
        Me.Lbl9.TabIndex = 11
        Me.Lbl9.Text = "Shares Owned : 0.00"
        '
        'Lbl6
        '
        Me.Lbl6.AutoSize = True
        Me.Lbl6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl6.Location = New System.Drawing.Point(404, 64)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(161, 17)
        Me.Lbl6.TabIndex = 6
        Me.Lbl6.Text = "Buy/Hold Investor @ : 0.00"
        '
        'Lbl5
        '
        Me.Lbl5.AutoSize = True
        Me.Lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl5.Location = New System.Drawing.Point(426, 48)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.Size = New System.Drawing.Size(139, 17)
        Me.Lbl5.TabIndex = 5
        Me.Lbl5.Text = "AIM's investor @ : 0.00"
        '
        'Lbl2
        '
        Me.Lbl2.AutoSize = True
        Me.Lbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl2.Location = New System.Drawing.Point(64, 48)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(103, 17)
        Me.Lbl2.TabIndex = 2
        Me.Lbl2.Text = "Total Sold  : 0.00"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(74, 32)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(93, 17)
        Me.Lbl1.TabIndex = 1
        Me.Lbl1.Text = "Total Bot : 0.00"
        '
        'Lbl4
        '
        Me.Lbl4.AutoSize = True
        Me.Lbl4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl4.Location = New System.Drawing.Point(408, 32)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.Size = New System.Drawing.Size(157, 17)
        Me.Lbl4.TabIndex = 4
        Me.Lbl4.Text = "Best Portfolio Value : 0.00"
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl3.Location = New System.Drawing.Point(11, 64)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(156, 17)
        Me.Lbl3.TabIndex = 3
        Me.Lbl3.Text = "More Invested Cash : 0.00"
        '
        'BTN_Close
        '
        Me.BTN_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Close.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Close.Image = CType(resources.GetObject("BTN_Close.Image"), System.Drawing.Image)
        Me.BTN_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Close.Location = New System.Drawing.Point(776, 536)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(80, 56)
        Me.BTN_Close.TabIndex = 10
        Me.BTN_Close.Text = "&Close"
        Me.BTN_Close.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTNRpt
        '
        Me.BTNRpt.Enabled = False
        Me.BTNRpt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNRpt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNRpt.Image = CType(resources.GetObject("BTNRpt.Image"), System.Drawing.Image)
        Me.BTNRpt.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTNRpt.Location = New System.Drawing.Point(776, 448)
        Me.BTNRpt.Name = "BTNRpt"
        Me.BTNRpt.Size = New System.Drawing.Size(80, 56)
        Me.BTNRpt.TabIndex = 22
        Me.BTNRpt.Text = "&Report"
        Me.BTNRpt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'RptDet
        '
        Me.RptDet.Checked = True
        Me.RptDet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RptDet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RptDet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RptDet.Location = New System.Drawing.Point(776, 504)
        Me.RptDet.Name = "RptDet"
        Me.RptDet.Size = New System.Drawing.Size(80, 24)
        Me.RptDet.TabIndex = 23
        Me.RptDet.Text = "Detailed."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl19)
        Me.GroupBox1.Controls.Add(Me.Lbl17)
        Me.GroupBox1.Controls.Add(Me.LblMinGain)
        Me.GroupBox1.Controls.Add(Me.Lbl18)
        Me.GroupBox1.Controls.Add(Me.Lbl16)
        Me.GroupBox1.Controls.Add(Me.LblMaxGain)
        Me.GroupBox1.Controls.Add(Me.PGetReader)
        Me.GroupBox1.Controls.Add(Me.BTNHLP)
        Me.GroupBox1.Controls.Add(Me.Lbl00)
        Me.GroupBox1.Controls.Add(Me.LblSPC)
        Me.GroupBox1.Controls.Add(Me.LblSPE)
        Me.GroupBox1.Controls.Add(Me.LblSPS)
        Me.GroupBox1.Controls.Add(Me.Lbl0)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.LBLx9)
        Me.GroupBox1.Controls.Add(Me.Lbl12)
        Me.GroupBox1.Controls.Add(Me.Lbl8)
        Me.GroupBox1.Controls.Add(Me.Lbl11)
        Me.GroupBox1.Controls.Add(Me.Lbl7)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.LBLx8)
        Me.GroupBox1.Controls.Add(Me.LBLx7)
        Me.GroupBox1.Controls.Add(Me.LBLx6)
        Me.GroupBox1.Controls.Add(Me.LBLx4)
        Me.GroupBox1.Controls.Add(Me.LBLx3)
        Me.GroupBox1.Controls.Add(Me.LBLx5)
        Me.GroupBox1.Controls.Add(Me.LBLx2)
        Me.GroupBox1.Controls.Add(Me.LBLx1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 440)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 152)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trade Summary && Comparison:"
        '
        'Lbl19
        '
        Me.Lbl19.AutoSize = True
        Me.Lbl19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl19.Location = New System.Drawing.Point(624, 128)
        Me.Lbl19.Name = "Lbl19"
        Me.Lbl19.Size = New System.Drawing.Size(31, 18)
        Me.Lbl19.TabIndex = 114
        Me.Lbl19.Text = "0.00"
        '
        'Lbl17
        '
        Me.Lbl17.AutoSize = True
        Me.Lbl17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl17.Location = New System.Drawing.Point(520, 128)
        Me.Lbl17.Name = "Lbl17"
        Me.Lbl17.Size = New System.Drawing.Size(31, 18)
        Me.Lbl17.TabIndex = 113
        Me.Lbl17.Text = "0.00"
        '
        'LblMinGain
        '
        Me.LblMinGain.AutoSize = True
        Me.LblMinGain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinGain.Location = New System.Drawing.Point(408, 128)
        Me.LblMinGain.Name = "LblMinGain"
        Me.LblMinGain.Size = New System.Drawing.Size(107, 18)
        Me.LblMinGain.TabIndex = 112
        Me.LblMinGain.Text = "Draw Down Min :"
        '
        'Lbl18
        '
        Me.Lbl18.AutoSize = True
        Me.Lbl18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl18.Location = New System.Drawing.Point(624, 112)
        Me.Lbl18.Name = "Lbl18"
        Me.Lbl18.Size = New System.Drawing.Size(31, 18)
        Me.Lbl18.TabIndex = 111
        Me.Lbl18.Text = "0.00"
        '
        'Lbl16
        '
        Me.Lbl16.AutoSize = True
        Me.Lbl16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl16.Location = New System.Drawing.Point(520, 112)
        Me.Lbl16.Name = "Lbl16"
        Me.Lbl16.Size = New System.Drawing.Size(31, 18)
        Me.Lbl16.TabIndex = 110
        Me.Lbl16.Text = "0.00"
        '
        'LblMaxGain
        '
        Me.LblMaxGain.AutoSize = True
        Me.LblMaxGain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxGain.Location = New System.Drawing.Point(404, 112)
        Me.LblMaxGain.Name = "LblMaxGain"
        Me.LblMaxGain.Size = New System.Drawing.Size(110, 18)
        Me.LblMaxGain.TabIndex = 109
        Me.LblMaxGain.Text = "Draw Down Max :"
        '
        'PGetReader
        '
        Me.PGetReader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PGetReader.Image = CType(resources.GetObject("PGetReader.Image"), System.Drawing.Image)
        Me.PGetReader.Location = New System.Drawing.Point(96, 112)
        Me.PGetReader.Name = "PGetReader"
        Me.PGetReader.Size = New System.Drawing.Size(88, 32)
        Me.PGetReader.TabIndex = 108
        Me.PGetReader.TabStop = False
        '
        'BTNHLP
        '
        Me.BTNHLP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNHLP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNHLP.Image = CType(resources.GetObject("BTNHLP.Image"), System.Drawing.Image)
        Me.BTNHLP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTNHLP.Location = New System.Drawing.Point(8, 112)
        Me.BTNHLP.Name = "BTNHLP"
        Me.BTNHLP.Size = New System.Drawing.Size(88, 32)
        Me.BTNHLP.TabIndex = 106
        Me.BTNHLP.Text = "    &Guide"
        '
        'Lbl00
        '
        Me.Lbl00.AutoSize = True
        Me.Lbl00.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl00.Location = New System.Drawing.Point(160, 40)
        Me.Lbl00.Name = "Lbl00"
        Me.Lbl00.Size = New System.Drawing.Size(92, 17)
        Me.Lbl00.TabIndex = 11
        Me.Lbl00.Text = "DD-MON-YYYY"
        '
        'LblSPC
        '
        Me.LblSPC.AutoSize = True
        Me.LblSPC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSPC.Location = New System.Drawing.Point(160, 88)
        Me.LblSPC.Name = "LblSPC"
        Me.LblSPC.Size = New System.Drawing.Size(26, 17)
        Me.LblSPC.TabIndex = 28
        Me.LblSPC.Text = "0 %"
        '
        'LblSPE
        '
        Me.LblSPE.AutoSize = True
        Me.LblSPE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSPE.Location = New System.Drawing.Point(160, 72)
        Me.LblSPE.Name = "LblSPE"
        Me.LblSPE.Size = New System.Drawing.Size(29, 17)
        Me.LblSPE.TabIndex = 22
        Me.LblSPE.Text = "0.00"
        '
        'LblSPS
        '
        Me.LblSPS.AutoSize = True
        Me.LblSPS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSPS.Location = New System.Drawing.Point(160, 56)
        Me.LblSPS.Name = "LblSPS"
        Me.LblSPS.Size = New System.Drawing.Size(29, 17)
        Me.LblSPS.TabIndex = 21
        Me.LblSPS.Text = "0.00"
        '
        'Lbl0
        '
        Me.Lbl0.AutoSize = True
        Me.Lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl0.Location = New System.Drawing.Point(160, 24)
        Me.Lbl0.Name = "Lbl0"
        Me.Lbl0.Size = New System.Drawing.Size(92, 17)
        Me.Lbl0.TabIndex = 10
        Me.Lbl0.Text = "DD-MON-YYYY"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(560, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 22)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "COMPARISON"
        '
        'LBLx9
        '
        Me.LBLx9.AutoSize = True
        Me.LBLx9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx9.Location = New System.Drawing.Point(3, 88)
        Me.LBLx9.Name = "LBLx9"
        Me.LBLx9.Size = New System.Drawing.Size(163, 17)
        Me.LBLx9.TabIndex = 27
        Me.LBLx9.Text = "Share Price Change ( - ) % : "
        '
        'Lbl12
        '
        Me.Lbl12.AutoSize = True
        Me.Lbl12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl12.Location = New System.Drawing.Point(624, 80)
        Me.Lbl12.Name = "Lbl12"
        Me.Lbl12.Size = New System.Drawing.Size(31, 18)
        Me.Lbl12.TabIndex = 26
        Me.Lbl12.Text = "0.00"
        '
        'Lbl8
        '
        Me.Lbl8.AutoSize = True
        Me.Lbl8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl8.Location = New System.Drawing.Point(624, 64)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.Size = New System.Drawing.Size(31, 18)
        Me.Lbl8.TabIndex = 25
        Me.Lbl8.Text = "0.00"
        '
        'Lbl11
        '
        Me.Lbl11.AutoSize = True
        Me.Lbl11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl11.Location = New System.Drawing.Point(520, 80)
        Me.Lbl11.Name = "Lbl11"
        Me.Lbl11.Size = New System.Drawing.Size(31, 18)
        Me.Lbl11.TabIndex = 24
        Me.Lbl11.Text = "0.00"
        '
        'Lbl7
        '
        Me.Lbl7.AutoSize = True
        Me.Lbl7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl7.Location = New System.Drawing.Point(520, 64)
        Me.Lbl7.Name = "Lbl7"
        Me.Lbl7.Size = New System.Drawing.Size(31, 18)
        Me.Lbl7.TabIndex = 23
        Me.Lbl7.Text = "0.00"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(608, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(8, 104)
        Me.Panel1.TabIndex = 20
        '
        'LBLx8
        '
        Me.LBLx8.AutoSize = True
        Me.LBLx8.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx8.Location = New System.Drawing.Point(624, 40)
        Me.LBLx8.Name = "LBLx8"
        Me.LBLx8.Size = New System.Drawing.Size(82, 21)
        Me.LBLx8.TabIndex = 19
        Me.LBLx8.Text = "Buy / Hold"
        '
        'LBLx7
        '
        Me.LBLx7.AutoSize = True
        Me.LBLx7.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx7.Location = New System.Drawing.Point(520, 40)
        Me.LBLx7.Name = "LBLx7"
        Me.LBLx7.Size = New System.Drawing.Size(34, 21)
        Me.LBLx7.TabIndex = 18
        Me.LBLx7.Text = "AIM"
        '
        'LBLx6
        '
        Me.LBLx6.AutoSize = True
        Me.LBLx6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx6.Location = New System.Drawing.Point(393, 80)
        Me.LBLx6.Name = "LBLx6"
        Me.LBLx6.Size = New System.Drawing.Size(119, 18)
        Me.LBLx6.TabIndex = 17
        Me.LBLx6.Text = "Simple Return % :"
        '
        'LBLx4
        '
        Me.LBLx4.AutoSize = True
        Me.LBLx4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx4.Location = New System.Drawing.Point(98, 40)
        Me.LBLx4.Name = "LBLx4"
        Me.LBLx4.Size = New System.Drawing.Size(66, 17)
        Me.LBLx4.TabIndex = 16
        Me.LBLx4.Text = "End Date : "
        '
        'LBLx3
        '
        Me.LBLx3.AutoSize = True
        Me.LBLx3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx3.Location = New System.Drawing.Point(95, 24)
        Me.LBLx3.Name = "LBLx3"
        Me.LBLx3.Size = New System.Drawing.Size(70, 17)
        Me.LBLx3.TabIndex = 15
        Me.LBLx3.Text = "Start Date : "
        '
        'LBLx5
        '
        Me.LBLx5.AutoSize = True
        Me.LBLx5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx5.Location = New System.Drawing.Point(408, 64)
        Me.LBLx5.Name = "LBLx5"
        Me.LBLx5.Size = New System.Drawing.Size(107, 18)
        Me.LBLx5.TabIndex = 14
        Me.LBLx5.Text = "Profit / ( Loss ) :"
        '
        'LBLx2
        '
        Me.LBLx2.AutoSize = True
        Me.LBLx2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx2.Location = New System.Drawing.Point(47, 72)
        Me.LBLx2.Name = "LBLx2"
        Me.LBLx2.Size = New System.Drawing.Size(120, 17)
        Me.LBLx2.TabIndex = 13
        Me.LBLx2.Text = "Share Price At End : "
        '
        'LBLx1
        '
        Me.LBLx1.AutoSize = True
        Me.LBLx1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLx1.Location = New System.Drawing.Point(44, 56)
        Me.LBLx1.Name = "LBLx1"
        Me.LBLx1.Size = New System.Drawing.Size(124, 17)
        Me.LBLx1.TabIndex = 12
        Me.LBLx1.Text = "Share Price At Start : "
        '
        'AnalyzerGrid
        '
        Me.AnalyzerGrid.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.AnalyzerGrid.AllowEditing = False
        Me.AnalyzerGrid.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.AnalyzerGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.AnalyzerGrid.ColumnInfo = "20,0,0,0,0,95,Columns:0{Width:31;Name:""Portfolio_ID"";Caption:""S/N"";DataType:System" & _
            ".Int64;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Width:63;Caption:""Trans_id"";DataType:System.Int64;TextAlign:RightC" & _
            "enter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:91;Name:""Symbol_ID"";Caption:""Date"";DataType:System.DateTime;Format:""dd-MMM-yyyy" & _
            """;TextAlign:CenterCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Width:76;Caption:""Rate"";DataType:System.Decimal;TextAlign:RightCent" & _
            "er;}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{Caption:""Stock Value"";DataType:System.Decimal;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "5{Caption:""Safe"";DataType:System.Decimal;TextAlign:Right" & _
            "Center;}" & Global.Microsoft.VisualBasic.ChrW(9) & "6{Caption:""Sahres Owned"";DataType:System.Int64;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "7{Caption:""Shared Bot"";DataType:System.Int64;Te" & _
            "xtAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "8{Caption:""Shares Sold"";DataType:System.Int64;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "9{Caption:""Cash"";DataType:System.De" & _
            "cimal;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "10{Caption:""Portfolio Control"";DataType:System.Decimal;TextAlign:Rig" & _
            "htCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "11{Caption:""Buy/Sell/Hold"";DataType:System.String;TextAlign:LeftCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "12{Caption:""Advice"";DataType:" & _
            "System.Decimal;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "13{Caption:""Market Order"";DataType:System.Decimal;TextAlign" & _
            ":RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "14{Width:105;Caption:""Market Order B"";DataType:System.Decimal;TextAlign:RightCent" & _
            "er;}" & Global.Microsoft.VisualBasic.ChrW(9) & "15{Caption:""Portfolio Value"";DataType:System.Decimal;TextAlign:RightCenter;}" & Global.Microsoft.VisualBasic.ChrW(9) & "16{Caption:""AimMaxGain"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "17{C" & _
            "aption:""AIMMinGain"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "18{Caption:""LSIMaxGain"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "19{Capti" & _
            "on:""LSIMinGain"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.AnalyzerGrid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalyzerGrid.Location = New System.Drawing.Point(8, 10)
        Me.AnalyzerGrid.Name = "AnalyzerGrid"
        Me.AnalyzerGrid.Rows.Count = 1
        Me.AnalyzerGrid.Rows.DefaultSize = 19
        Me.AnalyzerGrid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.AnalyzerGrid.Size = New System.Drawing.Size(832, 252)
        Me.AnalyzerGrid.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Normal{Font:Arial, 9.75pt;BackColor:230, 253, 236;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Alternate{BackColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Fixed{Font:A" & _
                "rial, 9.75pt, style=Bold;BackColor:Teal;ForeColor:226, 253, 225;Border:Flat,1,C" & _
                "ontrolDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Highlight{BackColor:213, 239, 251;ForeColor:Black;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Edito" & _
                "r{BackColor:Window;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Search{BackColor:Highlight;ForeColor:Teal;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Froz" & _
                "en{BackColor:Beige;}" & Global.Microsoft.VisualBasic.ChrW(9) & "EmptyArea{BackColor:240, 254, 235;Border:Flat,1,ControlDarkDark,Both;}" & Global.Microsoft.VisualBasic.ChrW(9) & "GrandTotal{BackColor:Black;ForeC" & _
                "olor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal1{BackColor:Co" & _
                "ntrolDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal2{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal3{BackColor:Con" & _
                "trolDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9) & "Subtotal5{BackColor:Co" & _
                "ntrolDarkDark;ForeColor:White;}" & Global.Microsoft.VisualBasic.ChrW(9))
        Me.AnalyzerGrid.TabIndex = 10
        '
        'Frm_ALZ
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(864, 615)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RptDet)
        Me.Controls.Add(Me.BTNRpt)
        Me.Controls.Add(Me.G4)
        Me.Controls.Add(Me.BTN_Close)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.G3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ALZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Historical Data Analyzer"
        Me.GB1.ResumeLayout(False)
        Me.G2.ResumeLayout(False)
        Me.G3.ResumeLayout(False)
        Me.G4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AnalyzerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

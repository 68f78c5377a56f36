Partial Class FRM_Analyzer
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents Anz_Tab As System.Windows.Forms.TabControl
    Friend WithEvents TP0 As System.Windows.Forms.TabPage
    Friend WithEvents TP1 As System.Windows.Forms.TabPage
    Friend WithEvents TP3 As System.Windows.Forms.TabPage
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents DataFile As System.Windows.Forms.TextBox
    Friend WithEvents Init_Cash As System.Windows.Forms.TextBox
    Friend WithEvents RD0 As System.Windows.Forms.RadioButton
    Friend WithEvents RD1 As System.Windows.Forms.RadioButton
    Friend WithEvents Buy_Chk As System.Windows.Forms.CheckBox
    Friend WithEvents TP0_LBL0 As System.Windows.Forms.Label
    Friend WithEvents TP0_LBL1 As System.Windows.Forms.Label
    Friend WithEvents tp1_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP1_LBL1 As System.Windows.Forms.Label
    Friend WithEvents TP1_LBL3 As System.Windows.Forms.Label
    Friend WithEvents TP1_LBL2 As System.Windows.Forms.Label
    Friend WithEvents TP2_LBL0 As System.Windows.Forms.Label
    Friend WithEvents TP2_LBL1 As System.Windows.Forms.Label
    Friend WithEvents AnalyzerGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Lbl_Status As System.Windows.Forms.Label
    Friend WithEvents SummaryBox As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Download As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Back = New System.Windows.Forms.Button
        Me.Anz_Tab = New System.Windows.Forms.TabControl
        Me.TP0 = New System.Windows.Forms.TabPage
        Me.TP0_LBL1 = New System.Windows.Forms.Label
        Me.TP0_LBL0 = New System.Windows.Forms.Label
        Me.TP1 = New System.Windows.Forms.TabPage
        Me.Btn_Download = New System.Windows.Forms.Button
        Me.TP1_LBL3 = New System.Windows.Forms.Label
        Me.RD0 = New System.Windows.Forms.RadioButton
        Me.RD1 = New System.Windows.Forms.RadioButton
        Me.TP1_LBL2 = New System.Windows.Forms.Label
        Me.TP1_LBL1 = New System.Windows.Forms.Label
        Me.Btn_Browse = New System.Windows.Forms.Button
        Me.DataFile = New System.Windows.Forms.TextBox
        Me.tp1_lbl0 = New System.Windows.Forms.Label
        Me.TP3 = New System.Windows.Forms.TabPage
        Me.TP2_LBL1 = New System.Windows.Forms.Label
        Me.Buy_Chk = New System.Windows.Forms.CheckBox
        Me.Init_Cash = New System.Windows.Forms.TextBox
        Me.TP2_LBL0 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.SummaryBox = New System.Windows.Forms.TextBox
        Me.Lbl_Status = New System.Windows.Forms.Label
        Me.AnalyzerGrid = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "&Cancel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Btn_Next)
        Me.Panel1.Controls.Add(Me.Btn_Back)
        Me.Panel1.Location = New System.Drawing.Point(0, 245)
        Me.Panel1.Size = New System.Drawing.Size(232, 24)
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
        'Anz_Tab
        '
        Me.Anz_Tab.Controls.Add(Me.TP0)
        Me.Anz_Tab.Controls.Add(Me.TP1)
        Me.Anz_Tab.Controls.Add(Me.TP3)
        Me.Anz_Tab.Controls.Add(Me.TP4)
        Me.Anz_Tab.Location = New System.Drawing.Point(0, 24)
        Me.Anz_Tab.SelectedIndex = 0
        Me.Anz_Tab.Size = New System.Drawing.Size(232, 272)
        '
        'TP0
        '
        Me.TP0.Controls.Add(Me.TP0_LBL1)
        Me.TP0.Controls.Add(Me.TP0_LBL0)
        Me.TP0.Location = New System.Drawing.Point(4, 22)
        Me.TP0.Size = New System.Drawing.Size(224, 246)
        Me.TP0.Text = "ANZ"
        '
        'TP0_LBL1
        '
        Me.TP0_LBL1.Location = New System.Drawing.Point(8, 32)
        Me.TP0_LBL1.Size = New System.Drawing.Size(208, 152)
        '
        'TP0_LBL0
        '
        Me.TP0_LBL0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TP0_LBL0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.TP0_LBL0.Location = New System.Drawing.Point(8, 8)
        Me.TP0_LBL0.Size = New System.Drawing.Size(208, 20)
        Me.TP0_LBL0.Text = "Aims Analyzer"
        '
        'TP1
        '
        Me.TP1.Controls.Add(Me.Btn_Download)
        Me.TP1.Controls.Add(Me.TP1_LBL3)
        Me.TP1.Controls.Add(Me.RD0)
        Me.TP1.Controls.Add(Me.RD1)
        Me.TP1.Controls.Add(Me.TP1_LBL2)
        Me.TP1.Controls.Add(Me.TP1_LBL1)
        Me.TP1.Controls.Add(Me.Btn_Browse)
        Me.TP1.Controls.Add(Me.DataFile)
        Me.TP1.Controls.Add(Me.tp1_lbl0)
        Me.TP1.Location = New System.Drawing.Point(4, 22)
        Me.TP1.Size = New System.Drawing.Size(224, 246)
        Me.TP1.Text = "DataFile"
        '
        'Btn_Download
        '
        Me.Btn_Download.Location = New System.Drawing.Point(184, 24)
        Me.Btn_Download.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Download.Text = "D"
        '
        'TP1_LBL3
        '
        Me.TP1_LBL3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP1_LBL3.Location = New System.Drawing.Point(8, 165)
        Me.TP1_LBL3.Size = New System.Drawing.Size(208, 40)
        Me.TP1_LBL3.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank and 50% will" & _
            " be used to purchase securities."
        '
        'RD0
        '
        Me.RD0.Location = New System.Drawing.Point(8, 144)
        Me.RD0.Size = New System.Drawing.Size(208, 16)
        Me.RD0.Text = "Aggressive (AIM High)"
        '
        'RD1
        '
        Me.RD1.Checked = True
        Me.RD1.Location = New System.Drawing.Point(8, 125)
        Me.RD1.Size = New System.Drawing.Size(208, 16)
        Me.RD1.Text = "Conservative (Original Algorithm)"
        '
        'TP1_LBL2
        '
        Me.TP1_LBL2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TP1_LBL2.Location = New System.Drawing.Point(8, 104)
        Me.TP1_LBL2.Size = New System.Drawing.Size(48, 16)
        Me.TP1_LBL2.Text = "Type :"
        '
        'TP1_LBL1
        '
        Me.TP1_LBL1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TP1_LBL1.Location = New System.Drawing.Point(8, 48)
        Me.TP1_LBL1.Size = New System.Drawing.Size(208, 56)
        Me.TP1_LBL1.Text = "AIM’s Historical Analyzer is optimized for 12 months only for the cell phone /PDA " & _
            "due to the limited hardware resources of the device."
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Location = New System.Drawing.Point(160, 24)
        Me.Btn_Browse.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Browse.Text = "B"
        '
        'DataFile
        '
        Me.DataFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DataFile.Location = New System.Drawing.Point(8, 24)
        Me.DataFile.MaxLength = 500
        Me.DataFile.ReadOnly = True
        Me.DataFile.Size = New System.Drawing.Size(152, 22)
        Me.DataFile.Text = ""
        '
        'tp1_lbl0
        '
        Me.tp1_lbl0.ForeColor = System.Drawing.Color.Black
        Me.tp1_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.tp1_lbl0.Size = New System.Drawing.Size(145, 15)
        Me.tp1_lbl0.Text = "Historical Data File :"
        '
        'TP3
        '
        Me.TP3.Controls.Add(Me.TP2_LBL1)
        Me.TP3.Controls.Add(Me.Buy_Chk)
        Me.TP3.Controls.Add(Me.Init_Cash)
        Me.TP3.Controls.Add(Me.TP2_LBL0)
        Me.TP3.Location = New System.Drawing.Point(4, 22)
        Me.TP3.Size = New System.Drawing.Size(224, 246)
        Me.TP3.Text = "ReqInfo"
        '
        'TP2_LBL1
        '
        Me.TP2_LBL1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.TP2_LBL1.Location = New System.Drawing.Point(24, 72)
        Me.TP2_LBL1.Size = New System.Drawing.Size(192, 56)
        Me.TP2_LBL1.Text = "Do not invest more cash when market order is greater than cash reserve."
        '
        'Buy_Chk
        '
        Me.Buy_Chk.Location = New System.Drawing.Point(8, 80)
        Me.Buy_Chk.Size = New System.Drawing.Size(16, 25)
        '
        'Init_Cash
        '
        Me.Init_Cash.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Init_Cash.Location = New System.Drawing.Point(8, 24)
        Me.Init_Cash.MaxLength = 12
        Me.Init_Cash.Size = New System.Drawing.Size(208, 22)
        Me.Init_Cash.Text = ""
        '
        'TP2_LBL0
        '
        Me.TP2_LBL0.Location = New System.Drawing.Point(8, 8)
        Me.TP2_LBL0.Size = New System.Drawing.Size(74, 15)
        Me.TP2_LBL0.Text = "Initial Cash :"
        '
        'TP4
        '
        Me.TP4.Controls.Add(Me.SummaryBox)
        Me.TP4.Controls.Add(Me.Lbl_Status)
        Me.TP4.Controls.Add(Me.AnalyzerGrid)
        Me.TP4.Location = New System.Drawing.Point(4, 22)
        Me.TP4.Size = New System.Drawing.Size(224, 246)
        Me.TP4.Text = "Sumary"
        '
        'SummaryBox
        '
        Me.SummaryBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SummaryBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.SummaryBox.ForeColor = System.Drawing.Color.Black
        Me.SummaryBox.Location = New System.Drawing.Point(0, 24)
        Me.SummaryBox.MaxLength = 50000
        Me.SummaryBox.Multiline = True
        Me.SummaryBox.ReadOnly = True
        Me.SummaryBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SummaryBox.Size = New System.Drawing.Size(216, 192)
        Me.SummaryBox.Text = ""
        '
        'Lbl_Status
        '
        Me.Lbl_Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lbl_Status.Location = New System.Drawing.Point(0, 8)
        Me.Lbl_Status.Size = New System.Drawing.Size(208, 20)
        Me.Lbl_Status.Text = "Status : Processing..."
        '
        'AnalyzerGrid
        '
        Me.AnalyzerGrid.AllowEditing = False
        Me.AnalyzerGrid.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.AnalyzerGrid.Cols.Count = 16
        Me.AnalyzerGrid.Cols.Fixed = 0
        Me.AnalyzerGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.AnalyzerGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnalyzerGrid.Location = New System.Drawing.Point(176, 0)
        Me.AnalyzerGrid.Rows.Count = 1
        Me.AnalyzerGrid.Size = New System.Drawing.Size(48, 32)
        Me.AnalyzerGrid.Styles.EmptyArea.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.AnalyzerGrid.Styles.EmptyArea.Border.Color = System.Drawing.SystemColors.ControlDarkDark
        Me.AnalyzerGrid.Styles.Fixed.BackColor = System.Drawing.SystemColors.Control
        Me.AnalyzerGrid.Styles.Fixed.Border.Color = System.Drawing.SystemColors.ControlDark
        Me.AnalyzerGrid.Styles.Fixed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnalyzerGrid.Styles.Frozen.BackColor = System.Drawing.Color.Beige
        Me.AnalyzerGrid.Styles.Highlight.BackColor = System.Drawing.SystemColors.Highlight
        Me.AnalyzerGrid.Styles.Highlight.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.AnalyzerGrid.Styles.Normal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.AnalyzerGrid.Styles.Search.BackColor = System.Drawing.SystemColors.Highlight
        Me.AnalyzerGrid.Styles.Search.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.AnalyzerGrid.SupportInfo = "OQuUAkoB+QI2C/YDpQCUAioK3wOTAKwC+QufAwQBbQLgC6kD/QAhA8kLxwO+AN8C1Qu+A6AATQNRCq4" & _
            "DtQCUAhIKxgM="
        Me.AnalyzerGrid.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
        '
        'FRM_Analyzer
        '
        Me.ClientSize = New System.Drawing.Size(234, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Anz_Tab)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Aim Analyzer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class

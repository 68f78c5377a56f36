Partial Class RPT_Frm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MNUClose As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents RPT_TAB As System.Windows.Forms.TabControl
    Friend WithEvents TB0 As System.Windows.Forms.TabPage
    Friend WithEvents TB1 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP0_PD As System.Windows.Forms.TextBox
    Friend WithEvents TP0_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents TP0_P_ID As System.Windows.Forms.ComboBox
    Friend WithEvents VD As System.Windows.Forms.CheckBox
    Friend WithEvents SummaryBox As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Status As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MNUClose = New System.Windows.Forms.MenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Btn_Next = New System.Windows.Forms.Button()
        Me.Btn_Back = New System.Windows.Forms.Button()
        Me.RPT_TAB = New System.Windows.Forms.TabControl()
        Me.TB0 = New System.Windows.Forms.TabPage()
        Me.VD = New System.Windows.Forms.CheckBox()
        Me.TP0_P_ID = New System.Windows.Forms.ComboBox()
        Me.TP0_PD = New System.Windows.Forms.TextBox()
        Me.TP0_P_Name = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TP2_lbl0 = New System.Windows.Forms.Label()
        Me.TB1 = New System.Windows.Forms.TabPage()
        Me.SummaryBox = New System.Windows.Forms.TextBox()
        Me.Lbl_Status = New System.Windows.Forms.Label()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MNUClose)
        '
        'MNUClose
        '
        Me.MNUClose.Text = "&Close"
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
        'RPT_TAB
        '
        Me.RPT_TAB.Controls.Add(Me.TB0)
        Me.RPT_TAB.Controls.Add(Me.TB1)
        Me.RPT_TAB.Location = New System.Drawing.Point(0, 24)
        Me.RPT_TAB.SelectedIndex = 0
        Me.RPT_TAB.Size = New System.Drawing.Size(240, 272)
        '
        'TB0
        '
        Me.TB0.Controls.Add(Me.VD)
        Me.TB0.Controls.Add(Me.TP0_P_ID)
        Me.TB0.Controls.Add(Me.TP0_PD)
        Me.TB0.Controls.Add(Me.TP0_P_Name)
        Me.TB0.Controls.Add(Me.Label4)
        Me.TB0.Controls.Add(Me.TP2_lbl0)
        Me.TB0.Location = New System.Drawing.Point(4, 22)
        Me.TB0.Size = New System.Drawing.Size(232, 246)
        Me.TB0.Text = "SP"
        '
        'VD
        '
        Me.VD.Location = New System.Drawing.Point(16, 168)
        Me.VD.Text = "View Details"
        '
        'TP0_P_ID
        '
        Me.TP0_P_ID.Location = New System.Drawing.Point(144, 40)
        Me.TP0_P_ID.Size = New System.Drawing.Size(72, 22)
        Me.TP0_P_ID.Visible = False
        '
        'TP0_PD
        '
        Me.TP0_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP0_PD.Location = New System.Drawing.Point(12, 67)
        Me.TP0_PD.MaxLength = 50
        Me.TP0_PD.Multiline = True
        Me.TP0_PD.ReadOnly = True
        Me.TP0_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP0_PD.Size = New System.Drawing.Size(208, 96)
        Me.TP0_PD.Text = ""
        '
        'TP0_P_Name
        '
        Me.TP0_P_Name.Location = New System.Drawing.Point(12, 19)
        Me.TP0_P_Name.Size = New System.Drawing.Size(208, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 51)
        Me.Label4.Size = New System.Drawing.Size(122, 15)
        Me.Label4.Text = "Portfolio Description :"
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.Location = New System.Drawing.Point(12, 3)
        Me.TP2_lbl0.Size = New System.Drawing.Size(94, 15)
        Me.TP2_lbl0.Text = "Select Portfolio :"
        '
        'TB1
        '
        Me.TB1.Controls.Add(Me.SummaryBox)
        Me.TB1.Controls.Add(Me.Lbl_Status)
        Me.TB1.Location = New System.Drawing.Point(4, 22)
        Me.TB1.Size = New System.Drawing.Size(232, 246)
        Me.TB1.Text = "View"
        '
        'SummaryBox
        '
        Me.SummaryBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SummaryBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.SummaryBox.ForeColor = System.Drawing.Color.Black
        Me.SummaryBox.Location = New System.Drawing.Point(8, 16)
        Me.SummaryBox.MaxLength = 50
        Me.SummaryBox.Multiline = True
        Me.SummaryBox.ReadOnly = True
        Me.SummaryBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SummaryBox.Size = New System.Drawing.Size(216, 176)
        Me.SummaryBox.Text = ""
        '
        'Lbl_Status
        '
        Me.Lbl_Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lbl_Status.Location = New System.Drawing.Point(8, 0)
        Me.Lbl_Status.Size = New System.Drawing.Size(208, 16)
        Me.Lbl_Status.Text = "Status : Processing..."
        '
        'RPT_Frm
        '
        Me.ClientSize = New System.Drawing.Size(242, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RPT_TAB)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Register
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Txt_ORDNO As System.Windows.Forms.TextBox
    Friend WithEvents Lbl0 As System.Windows.Forms.Label
    Friend WithEvents Txt_PName As System.Windows.Forms.TextBox
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Email As System.Windows.Forms.TextBox
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Activate As System.Windows.Forms.Button
    Friend WithEvents MNUExit As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Register))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MNUExit = New System.Windows.Forms.MenuItem()
        Me.Txt_ORDNO = New System.Windows.Forms.TextBox()
        Me.Lbl0 = New System.Windows.Forms.Label()
        Me.Txt_PName = New System.Windows.Forms.TextBox()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Txt_Email = New System.Windows.Forms.TextBox()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.Btn_Activate = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MNUExit)
        '
        'MNUExit
        '
        Me.MNUExit.Text = "&Exit"
        '
        'Txt_ORDNO
        '
        Me.Txt_ORDNO.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Txt_ORDNO.Location = New System.Drawing.Point(8, 40)
        Me.Txt_ORDNO.MaxLength = 50
        Me.Txt_ORDNO.Size = New System.Drawing.Size(200, 22)
        Me.Txt_ORDNO.Text = ""
        '
        'Lbl0
        '
        Me.Lbl0.Location = New System.Drawing.Point(8, 24)
        Me.Lbl0.Size = New System.Drawing.Size(96, 15)
        Me.Lbl0.Text = "Order Number :"
        '
        'Txt_PName
        '
        Me.Txt_PName.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Txt_PName.Location = New System.Drawing.Point(8, 88)
        Me.Txt_PName.MaxLength = 50
        Me.Txt_PName.Size = New System.Drawing.Size(200, 22)
        Me.Txt_PName.Text = ""
        '
        'Lbl1
        '
        Me.Lbl1.Location = New System.Drawing.Point(8, 72)
        Me.Lbl1.Size = New System.Drawing.Size(96, 15)
        Me.Lbl1.Text = "Person Name :"
        '
        'Txt_Email
        '
        Me.Txt_Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Txt_Email.Location = New System.Drawing.Point(8, 136)
        Me.Txt_Email.MaxLength = 50
        Me.Txt_Email.Size = New System.Drawing.Size(200, 22)
        Me.Txt_Email.Text = ""
        '
        'Lbl2
        '
        Me.Lbl2.Location = New System.Drawing.Point(8, 120)
        Me.Lbl2.Size = New System.Drawing.Size(96, 15)
        Me.Lbl2.Text = "Email :"
        '
        'Btn_Activate
        '
        Me.Btn_Activate.Location = New System.Drawing.Point(112, 168)
        Me.Btn_Activate.Size = New System.Drawing.Size(96, 24)
        Me.Btn_Activate.Text = "&Activate"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 200)
        Me.Label1.Size = New System.Drawing.Size(208, 48)
        Me.Label1.Text = "Note : Make sure that given information is same as per registration email / not" & _
            "e."
        '
        'FRM_Register
        '
        Me.ClientSize = New System.Drawing.Size(242, 518)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Activate)
        Me.Controls.Add(Me.Txt_Email)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.Txt_PName)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Txt_ORDNO)
        Me.Controls.Add(Me.Lbl0)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Text = "Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

    End Sub

End Class

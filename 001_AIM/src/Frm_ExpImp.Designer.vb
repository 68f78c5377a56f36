<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ExpImp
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
    Friend WithEvents TP2_PD As System.Windows.Forms.TextBox
    Friend WithEvents TP2_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents TP2_lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP2_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP3 As System.Windows.Forms.TabPage
    Friend WithEvents tp3_lbl1 As System.Windows.Forms.Label
    Friend WithEvents DataFile As System.Windows.Forms.TextBox
    Friend WithEvents tp3_lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents P2 As System.Windows.Forms.Panel
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Next As System.Windows.Forms.Button
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TP4_Lbl1 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl3 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl5 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl4 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl2 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl0 As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl1_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl2_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl3_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl4_V As System.Windows.Forms.Label
    Friend WithEvents TP4_Lbl5_V As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TP2_P_ID As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ExpImp))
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
        Me.P2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.P1 = New System.Windows.Forms.Panel
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.Btn_Next = New System.Windows.Forms.Button
        Me.Btn_Back = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Exp_Tab.SuspendLayout()
        Me.TP0.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.TP2.SuspendLayout()
        Me.TP3.SuspendLayout()
        Me.TP4.SuspendLayout()
        Me.P2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Exp_Tab
        '
        Me.Exp_Tab.Controls.Add(Me.TP0)
        Me.Exp_Tab.Controls.Add(Me.TP1)
        Me.Exp_Tab.Controls.Add(Me.TP2)
        Me.Exp_Tab.Controls.Add(Me.TP3)
        Me.Exp_Tab.Controls.Add(Me.TP4)
        Me.Exp_Tab.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Exp_Tab.Location = New System.Drawing.Point(56, 0)
        Me.Exp_Tab.Name = "Exp_Tab"
        Me.Exp_Tab.SelectedIndex = 0
        Me.Exp_Tab.Size = New System.Drawing.Size(288, 272)
        Me.Exp_Tab.TabIndex = 1
        '
        'TP0
        '
        Me.TP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP0.Controls.Add(Me.TP0_Lbl0)
        Me.TP0.Controls.Add(Me.TP0_lbl1)
        Me.TP0.Location = New System.Drawing.Point(4, 23)
        Me.TP0.Name = "TP0"
        Me.TP0.Size = New System.Drawing.Size(280, 245)
        Me.TP0.TabIndex = 0
        Me.TP0.Text = "Start"
        '
        'TP0_Lbl0
        '
        Me.TP0_Lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TP0_Lbl0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(36, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(159, Byte), Integer))
        Me.TP0_Lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP0_Lbl0.Name = "TP0_Lbl0"
        Me.TP0_Lbl0.Size = New System.Drawing.Size(192, 20)
        Me.TP0_Lbl0.TabIndex = 0
        Me.TP0_Lbl0.Text = "Auto Content Wizard"
        '
        'TP0_lbl1
        '
        Me.TP0_lbl1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TP0_lbl1.Location = New System.Drawing.Point(8, 40)
        Me.TP0_lbl1.Name = "TP0_lbl1"
        Me.TP0_lbl1.Size = New System.Drawing.Size(264, 160)
        Me.TP0_lbl1.TabIndex = 1
        Me.TP0_lbl1.Text = "Import /Export your data to and fro from any device or PC. (This feature is very " & _
            "useful when traveling or away from home/office)"
        '
        'TP1
        '
        Me.TP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP1.Controls.Add(Me.TP1_Lbl1)
        Me.TP1.Controls.Add(Me.RD1)
        Me.TP1.Controls.Add(Me.TP1_Lbl0)
        Me.TP1.Controls.Add(Me.RD0)
        Me.TP1.Location = New System.Drawing.Point(4, 23)
        Me.TP1.Name = "TP1"
        Me.TP1.Size = New System.Drawing.Size(280, 245)
        Me.TP1.TabIndex = 1
        Me.TP1.Text = "EI"
        Me.TP1.Visible = False
        '
        'TP1_Lbl1
        '
        Me.TP1_Lbl1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TP1_Lbl1.Location = New System.Drawing.Point(8, 104)
        Me.TP1_Lbl1.Name = "TP1_Lbl1"
        Me.TP1_Lbl1.Size = New System.Drawing.Size(192, 40)
        Me.TP1_Lbl1.TabIndex = 0
        Me.TP1_Lbl1.Text = "Import portfolio information on this device / PC"
        '
        'RD1
        '
        Me.RD1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RD1.Location = New System.Drawing.Point(8, 80)
        Me.RD1.Name = "RD1"
        Me.RD1.Size = New System.Drawing.Size(80, 24)
        Me.RD1.TabIndex = 1
        Me.RD1.Text = "Import"
        '
        'TP1_Lbl0
        '
        Me.TP1_Lbl0.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TP1_Lbl0.Location = New System.Drawing.Point(8, 32)
        Me.TP1_Lbl0.Name = "TP1_Lbl0"
        Me.TP1_Lbl0.Size = New System.Drawing.Size(192, 40)
        Me.TP1_Lbl0.TabIndex = 2
        Me.TP1_Lbl0.Text = "Export your portfolio information on other device / PC"
        '
        'RD0
        '
        Me.RD0.Checked = True
        Me.RD0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RD0.Location = New System.Drawing.Point(8, 8)
        Me.RD0.Name = "RD0"
        Me.RD0.Size = New System.Drawing.Size(80, 24)
        Me.RD0.TabIndex = 3
        Me.RD0.TabStop = True
        Me.RD0.Text = "Export"
        '
        'TP2
        '
        Me.TP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP2.Controls.Add(Me.TP2_P_ID)
        Me.TP2.Controls.Add(Me.TP2_PD)
        Me.TP2.Controls.Add(Me.TP2_P_Name)
        Me.TP2.Controls.Add(Me.TP2_lbl1)
        Me.TP2.Controls.Add(Me.TP2_lbl0)
        Me.TP2.Location = New System.Drawing.Point(4, 23)
        Me.TP2.Name = "TP2"
        Me.TP2.Size = New System.Drawing.Size(280, 245)
        Me.TP2.TabIndex = 2
        Me.TP2.Text = "SP"
        Me.TP2.Visible = False
        '
        'TP2_P_ID
        '
        Me.TP2_P_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TP2_P_ID.Location = New System.Drawing.Point(208, 24)
        Me.TP2_P_ID.Name = "TP2_P_ID"
        Me.TP2_P_ID.Size = New System.Drawing.Size(48, 22)
        Me.TP2_P_ID.TabIndex = 4
        Me.TP2_P_ID.Visible = False
        '
        'TP2_PD
        '
        Me.TP2_PD.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TP2_PD.Location = New System.Drawing.Point(8, 72)
        Me.TP2_PD.MaxLength = 50
        Me.TP2_PD.Multiline = True
        Me.TP2_PD.Name = "TP2_PD"
        Me.TP2_PD.ReadOnly = True
        Me.TP2_PD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TP2_PD.Size = New System.Drawing.Size(200, 96)
        Me.TP2_PD.TabIndex = 0
        '
        'TP2_P_Name
        '
        Me.TP2_P_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TP2_P_Name.Location = New System.Drawing.Point(8, 24)
        Me.TP2_P_Name.Name = "TP2_P_Name"
        Me.TP2_P_Name.Size = New System.Drawing.Size(200, 22)
        Me.TP2_P_Name.TabIndex = 1
        '
        'TP2_lbl1
        '
        Me.TP2_lbl1.Location = New System.Drawing.Point(8, 56)
        Me.TP2_lbl1.Name = "TP2_lbl1"
        Me.TP2_lbl1.Size = New System.Drawing.Size(122, 15)
        Me.TP2_lbl1.TabIndex = 2
        Me.TP2_lbl1.Text = "Portfolio Description :"
        '
        'TP2_lbl0
        '
        Me.TP2_lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP2_lbl0.Name = "TP2_lbl0"
        Me.TP2_lbl0.Size = New System.Drawing.Size(94, 15)
        Me.TP2_lbl0.TabIndex = 3
        Me.TP2_lbl0.Text = "Select Portfolio :"
        '
        'TP3
        '
        Me.TP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TP3.Controls.Add(Me.Btn_Browse)
        Me.TP3.Controls.Add(Me.tp3_lbl1)
        Me.TP3.Controls.Add(Me.DataFile)
        Me.TP3.Controls.Add(Me.tp3_lbl0)
        Me.TP3.Location = New System.Drawing.Point(4, 23)
        Me.TP3.Name = "TP3"
        Me.TP3.Size = New System.Drawing.Size(280, 245)
        Me.TP3.TabIndex = 3
        Me.TP3.Text = "SPF"
        Me.TP3.Visible = False
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Btn_Browse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.Image = CType(resources.GetObject("Btn_Browse.Image"), System.Drawing.Image)
        Me.Btn_Browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Browse.Location = New System.Drawing.Point(160, 32)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(24, 22)
        Me.Btn_Browse.TabIndex = 5
        Me.Btn_Browse.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tp3_lbl1
        '
        Me.tp3_lbl1.AutoSize = True
        Me.tp3_lbl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tp3_lbl1.Location = New System.Drawing.Point(8, 56)
        Me.tp3_lbl1.Name = "tp3_lbl1"
        Me.tp3_lbl1.Size = New System.Drawing.Size(176, 14)
        Me.tp3_lbl1.TabIndex = 0
        Me.tp3_lbl1.Text = "Default file name : AimExported.xml"
        '
        'DataFile
        '
        Me.DataFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DataFile.Location = New System.Drawing.Point(8, 32)
        Me.DataFile.MaxLength = 500
        Me.DataFile.Name = "DataFile"
        Me.DataFile.ReadOnly = True
        Me.DataFile.Size = New System.Drawing.Size(152, 20)
        Me.DataFile.TabIndex = 2
        '
        'tp3_lbl0
        '
        Me.tp3_lbl0.AutoSize = True
        Me.tp3_lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tp3_lbl0.ForeColor = System.Drawing.Color.Black
        Me.tp3_lbl0.Location = New System.Drawing.Point(8, 16)
        Me.tp3_lbl0.Name = "tp3_lbl0"
        Me.tp3_lbl0.Size = New System.Drawing.Size(145, 15)
        Me.tp3_lbl0.TabIndex = 3
        Me.tp3_lbl0.Text = "Select Aim Exported File :"
        '
        'TP4
        '
        Me.TP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.TP4.Location = New System.Drawing.Point(4, 23)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(280, 245)
        Me.TP4.TabIndex = 4
        Me.TP4.Text = "Finish"
        Me.TP4.Visible = False
        '
        'TP4_Lbl5_V
        '
        Me.TP4_Lbl5_V.AutoSize = True
        Me.TP4_Lbl5_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl5_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl5_V.Location = New System.Drawing.Point(104, 136)
        Me.TP4_Lbl5_V.Name = "TP4_Lbl5_V"
        Me.TP4_Lbl5_V.Size = New System.Drawing.Size(30, 15)
        Me.TP4_Lbl5_V.TabIndex = 16
        Me.TP4_Lbl5_V.Text = "2 / 5"
        '
        'TP4_Lbl4_V
        '
        Me.TP4_Lbl4_V.AutoSize = True
        Me.TP4_Lbl4_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl4_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl4_V.Location = New System.Drawing.Point(104, 112)
        Me.TP4_Lbl4_V.Name = "TP4_Lbl4_V"
        Me.TP4_Lbl4_V.Size = New System.Drawing.Size(21, 15)
        Me.TP4_Lbl4_V.TabIndex = 15
        Me.TP4_Lbl4_V.Text = "12"
        '
        'TP4_Lbl3_V
        '
        Me.TP4_Lbl3_V.AutoSize = True
        Me.TP4_Lbl3_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl3_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl3_V.Location = New System.Drawing.Point(104, 88)
        Me.TP4_Lbl3_V.Name = "TP4_Lbl3_V"
        Me.TP4_Lbl3_V.Size = New System.Drawing.Size(78, 15)
        Me.TP4_Lbl3_V.TabIndex = 14
        Me.TP4_Lbl3_V.Text = "Conservative"
        '
        'TP4_Lbl2_V
        '
        Me.TP4_Lbl2_V.AutoSize = True
        Me.TP4_Lbl2_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl2_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl2_V.Location = New System.Drawing.Point(104, 64)
        Me.TP4_Lbl2_V.Name = "TP4_Lbl2_V"
        Me.TP4_Lbl2_V.Size = New System.Drawing.Size(41, 15)
        Me.TP4_Lbl2_V.TabIndex = 13
        Me.TP4_Lbl2_V.Text = "Sybetix"
        '
        'TP4_Lbl1_V
        '
        Me.TP4_Lbl1_V.AutoSize = True
        Me.TP4_Lbl1_V.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl1_V.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl1_V.Location = New System.Drawing.Point(104, 40)
        Me.TP4_Lbl1_V.Name = "TP4_Lbl1_V"
        Me.TP4_Lbl1_V.Size = New System.Drawing.Size(79, 15)
        Me.TP4_Lbl1_V.TabIndex = 12
        Me.TP4_Lbl1_V.Text = "01-JAN-2005"
        '
        'TP4_Lbl1
        '
        Me.TP4_Lbl1.AutoSize = True
        Me.TP4_Lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl1.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl1.Location = New System.Drawing.Point(16, 40)
        Me.TP4_Lbl1.Name = "TP4_Lbl1"
        Me.TP4_Lbl1.Size = New System.Drawing.Size(87, 15)
        Me.TP4_Lbl1.TabIndex = 6
        Me.TP4_Lbl1.Text = "Portfolio Date :"
        '
        'TP4_Lbl3
        '
        Me.TP4_Lbl3.AutoSize = True
        Me.TP4_Lbl3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl3.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl3.Location = New System.Drawing.Point(14, 88)
        Me.TP4_Lbl3.Name = "TP4_Lbl3"
        Me.TP4_Lbl3.Size = New System.Drawing.Size(87, 15)
        Me.TP4_Lbl3.TabIndex = 7
        Me.TP4_Lbl3.Text = "Portfolio Type :"
        '
        'TP4_Lbl5
        '
        Me.TP4_Lbl5.AutoSize = True
        Me.TP4_Lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl5.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl5.Location = New System.Drawing.Point(5, 136)
        Me.TP4_Lbl5.Name = "TP4_Lbl5"
        Me.TP4_Lbl5.Size = New System.Drawing.Size(98, 15)
        Me.TP4_Lbl5.TabIndex = 8
        Me.TP4_Lbl5.Text = "Total Securities :"
        '
        'TP4_Lbl4
        '
        Me.TP4_Lbl4.AutoSize = True
        Me.TP4_Lbl4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl4.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl4.Location = New System.Drawing.Point(21, 112)
        Me.TP4_Lbl4.Name = "TP4_Lbl4"
        Me.TP4_Lbl4.Size = New System.Drawing.Size(82, 15)
        Me.TP4_Lbl4.TabIndex = 9
        Me.TP4_Lbl4.Text = "Total Trades :"
        '
        'TP4_Lbl2
        '
        Me.TP4_Lbl2.AutoSize = True
        Me.TP4_Lbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl2.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl2.Location = New System.Drawing.Point(19, 64)
        Me.TP4_Lbl2.Name = "TP4_Lbl2"
        Me.TP4_Lbl2.Size = New System.Drawing.Size(84, 15)
        Me.TP4_Lbl2.TabIndex = 10
        Me.TP4_Lbl2.Text = "Portfolio Title :"
        '
        'TP4_Lbl0
        '
        Me.TP4_Lbl0.AutoSize = True
        Me.TP4_Lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP4_Lbl0.ForeColor = System.Drawing.Color.Black
        Me.TP4_Lbl0.Location = New System.Drawing.Point(8, 8)
        Me.TP4_Lbl0.Name = "TP4_Lbl0"
        Me.TP4_Lbl0.Size = New System.Drawing.Size(190, 15)
        Me.TP4_Lbl0.TabIndex = 11
        Me.TP4_Lbl0.Text = "Imported Information Summary :"
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.P2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P2.Controls.Add(Me.PictureBox1)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(56, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(296, 24)
        Me.P2.TabIndex = 13
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 16)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.P1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P1.Dock = System.Windows.Forms.DockStyle.Left
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(56, 309)
        Me.P1.TabIndex = 14
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Cancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancel.Location = New System.Drawing.Point(256, 280)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Cancel.TabIndex = 17
        Me.Btn_Cancel.Text = "&Cancel"
        '
        'Btn_Next
        '
        Me.Btn_Next.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Next.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Next.Location = New System.Drawing.Point(168, 280)
        Me.Btn_Next.Name = "Btn_Next"
        Me.Btn_Next.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Next.TabIndex = 16
        Me.Btn_Next.Text = "&Next"
        '
        'Btn_Back
        '
        Me.Btn_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Back.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.Location = New System.Drawing.Point(80, 280)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(88, 24)
        Me.Btn_Back.TabIndex = 15
        Me.Btn_Back.Text = "&Back"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "AimExported"
        Me.OpenFileDialog1.Filter = "xml files (*.xml)|*.xml"
        Me.OpenFileDialog1.InitialDirectory = "C:\"
        Me.OpenFileDialog1.Title = "Browse to import Aims Exported File"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "AimExported"
        Me.SaveFileDialog1.Filter = "xml files (*.xml)|*.xml"
        Me.SaveFileDialog1.InitialDirectory = "C:\"
        Me.SaveFileDialog1.OverwritePrompt = False
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.Title = "Browse to save the Aims Exported File"
        '
        'Frm_ExpImp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(352, 309)
        Me.Controls.Add(Me.P2)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_Next)
        Me.Controls.Add(Me.Btn_Back)
        Me.Controls.Add(Me.Exp_Tab)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ExpImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export / Import"
        Me.Exp_Tab.ResumeLayout(False)
        Me.TP0.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.TP2.ResumeLayout(False)
        Me.TP2.PerformLayout()
        Me.TP3.ResumeLayout(False)
        Me.TP3.PerformLayout()
        Me.TP4.ResumeLayout(False)
        Me.TP4.PerformLayout()
        Me.P2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAppType
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAppType))
        Me.PIntro = New System.Windows.Forms.Panel
        Me.LBlIntro = New System.Windows.Forms.Label
        Me.Lbl0 = New System.Windows.Forms.Label
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.TxtOrderNo = New System.Windows.Forms.TextBox
        Me.TxtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GPNote = New System.Windows.Forms.GroupBox
        Me.LNKLBL = New System.Windows.Forms.LinkLabel
        Me.LblNote = New System.Windows.Forms.Label
        Me.GBLoading = New System.Windows.Forms.GroupBox
        Me.LC = New MRG.Controls.UI.LoadingCircle
        Me.PB_loading = New System.Windows.Forms.PictureBox
        Me.LBLStatus = New System.Windows.Forms.Label
        Me.BTNClose = New System.Windows.Forms.Button
        Me.BTNActivate = New System.Windows.Forms.Button
        Me.BGWProcess = New System.ComponentModel.BackgroundWorker
        Me.TxtID = New System.Windows.Forms.TextBox
        Me.PIntro.SuspendLayout()
        Me.GPNote.SuspendLayout()
        Me.GBLoading.SuspendLayout()
        CType(Me.PB_loading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PIntro
        '
        Me.PIntro.BackColor = System.Drawing.Color.White
        Me.PIntro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIntro.Controls.Add(Me.LBlIntro)
        Me.PIntro.Location = New System.Drawing.Point(12, 12)
        Me.PIntro.Name = "PIntro"
        Me.PIntro.Size = New System.Drawing.Size(495, 42)
        Me.PIntro.TabIndex = 52
        '
        'LBlIntro
        '
        Me.LBlIntro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBlIntro.Location = New System.Drawing.Point(6, 4)
        Me.LBlIntro.Name = "LBlIntro"
        Me.LBlIntro.Size = New System.Drawing.Size(483, 35)
        Me.LBlIntro.TabIndex = 47
        Me.LBlIntro.Text = "This is a limited trial version and some features have been disabled. If you wish" & _
            " to upgrade to the fully working version, you will need to purchase it. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "." & _
            ""
        '
        'Lbl0
        '
        Me.Lbl0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Lbl0.Location = New System.Drawing.Point(12, 65)
        Me.Lbl0.Name = "Lbl0"
        Me.Lbl0.Size = New System.Drawing.Size(495, 32)
        Me.Lbl0.TabIndex = 53
        Me.Lbl0.Text = "This software will automatically convert into the fully working version, once you" & _
            " submit the Order No, Name and Email address given at the time of purchase."
        Me.Lbl0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TxtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtEmail.Location = New System.Drawing.Point(136, 191)
        Me.TxtEmail.MaxLength = 100
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(296, 22)
        Me.TxtEmail.TabIndex = 3
        Me.TxtEmail.WordWrap = False
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.ForeColor = System.Drawing.Color.Black
        Me.Lbl1.Location = New System.Drawing.Point(89, 195)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(44, 15)
        Me.Lbl1.TabIndex = 54
        Me.Lbl1.Text = "Email :"
        '
        'TxtOrderNo
        '
        Me.TxtOrderNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TxtOrderNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOrderNo.Location = New System.Drawing.Point(136, 112)
        Me.TxtOrderNo.MaxLength = 100
        Me.TxtOrderNo.Name = "TxtOrderNo"
        Me.TxtOrderNo.Size = New System.Drawing.Size(296, 22)
        Me.TxtOrderNo.TabIndex = 1
        Me.TxtOrderNo.WordWrap = False
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TxtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtName.Location = New System.Drawing.Point(136, 152)
        Me.TxtName.MaxLength = 100
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(296, 22)
        Me.TxtName.TabIndex = 2
        Me.TxtName.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(40, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Contact Name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(44, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 15)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Oder Number :"
        '
        'GPNote
        '
        Me.GPNote.Controls.Add(Me.LNKLBL)
        Me.GPNote.Controls.Add(Me.LblNote)
        Me.GPNote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPNote.Location = New System.Drawing.Point(92, 245)
        Me.GPNote.Name = "GPNote"
        Me.GPNote.Size = New System.Drawing.Size(344, 81)
        Me.GPNote.TabIndex = 62
        Me.GPNote.TabStop = False
        '
        'LNKLBL
        '
        Me.LNKLBL.AutoSize = True
        Me.LNKLBL.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LNKLBL.Location = New System.Drawing.Point(59, 43)
        Me.LNKLBL.Name = "LNKLBL"
        Me.LNKLBL.Size = New System.Drawing.Size(215, 15)
        Me.LNKLBL.TabIndex = 12
        Me.LNKLBL.TabStop = True
        Me.LNKLBL.Text = "Click Here to get your Order Number."
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LblNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.LblNote.Location = New System.Drawing.Point(75, 23)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(197, 16)
        Me.LblNote.TabIndex = 11
        Me.LblNote.Text = "I dont have my order number."
        '
        'GBLoading
        '
        Me.GBLoading.BackColor = System.Drawing.Color.Transparent
        Me.GBLoading.Controls.Add(Me.LC)
        Me.GBLoading.Controls.Add(Me.PB_loading)
        Me.GBLoading.Controls.Add(Me.LBLStatus)
        Me.GBLoading.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBLoading.Location = New System.Drawing.Point(92, 251)
        Me.GBLoading.Name = "GBLoading"
        Me.GBLoading.Size = New System.Drawing.Size(344, 75)
        Me.GBLoading.TabIndex = 61
        Me.GBLoading.TabStop = False
        Me.GBLoading.Visible = False
        '
        'LC
        '
        Me.LC.Active = False
        Me.LC.Color = System.Drawing.Color.DarkGray
        Me.LC.InnerCircleRadius = 8
        Me.LC.Location = New System.Drawing.Point(103, 24)
        Me.LC.Name = "LC"
        Me.LC.NumberSpoke = 10
        Me.LC.OuterCircleRadius = 10
        Me.LC.RotationSpeed = 100
        Me.LC.Size = New System.Drawing.Size(31, 29)
        Me.LC.SpokeThickness = 4
        Me.LC.TabIndex = 58
        Me.LC.Text = "LoadingCircle1"
        '
        'PB_loading
        '
        Me.PB_loading.Image = CType(resources.GetObject("PB_loading.Image"), System.Drawing.Image)
        Me.PB_loading.Location = New System.Drawing.Point(103, 55)
        Me.PB_loading.Name = "PB_loading"
        Me.PB_loading.Size = New System.Drawing.Size(140, 13)
        Me.PB_loading.TabIndex = 57
        Me.PB_loading.TabStop = False
        '
        'LBLStatus
        '
        Me.LBLStatus.AutoSize = True
        Me.LBLStatus.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLStatus.ForeColor = System.Drawing.Color.Red
        Me.LBLStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBLStatus.Location = New System.Drawing.Point(142, 31)
        Me.LBLStatus.Name = "LBLStatus"
        Me.LBLStatus.Size = New System.Drawing.Size(89, 16)
        Me.LBLStatus.TabIndex = 56
        Me.LBLStatus.Text = "Processing..."
        Me.LBLStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTNClose
        '
        Me.BTNClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNClose.Location = New System.Drawing.Point(92, 333)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(343, 24)
        Me.BTNClose.TabIndex = 5
        Me.BTNClose.Text = "&Close"
        '
        'BTNActivate
        '
        Me.BTNActivate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BTNActivate.Location = New System.Drawing.Point(89, 219)
        Me.BTNActivate.Name = "BTNActivate"
        Me.BTNActivate.Size = New System.Drawing.Size(343, 24)
        Me.BTNActivate.TabIndex = 4
        Me.BTNActivate.Text = "&Activate"
        '
        'BGWProcess
        '
        Me.BGWProcess.WorkerReportsProgress = True
        Me.BGWProcess.WorkerSupportsCancellation = True
        '
        'TxtID
        '
        Me.TxtID.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TxtID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtID.Location = New System.Drawing.Point(43, 130)
        Me.TxtID.MaxLength = 100
        Me.TxtID.Name = "TxtID"
        Me.TxtID.Size = New System.Drawing.Size(35, 22)
        Me.TxtID.TabIndex = 65
        Me.TxtID.Text = "0"
        Me.TxtID.Visible = False
        Me.TxtID.WordWrap = False
        '
        'FrmAppType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 367)
        Me.Controls.Add(Me.TxtID)
        Me.Controls.Add(Me.BTNClose)
        Me.Controls.Add(Me.BTNActivate)
        Me.Controls.Add(Me.GPNote)
        Me.Controls.Add(Me.GBLoading)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtName)
        Me.Controls.Add(Me.TxtOrderNo)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Lbl0)
        Me.Controls.Add(Me.PIntro)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAppType"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AIM - Convert into professional version."
        Me.PIntro.ResumeLayout(False)
        Me.GPNote.ResumeLayout(False)
        Me.GPNote.PerformLayout()
        Me.GBLoading.ResumeLayout(False)
        Me.GBLoading.PerformLayout()
        CType(Me.PB_loading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIntro As System.Windows.Forms.Panel
    Friend WithEvents LBlIntro As System.Windows.Forms.Label
    Friend WithEvents Lbl0 As System.Windows.Forms.Label
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents TxtOrderNo As System.Windows.Forms.TextBox
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GPNote As System.Windows.Forms.GroupBox
    Friend WithEvents LNKLBL As System.Windows.Forms.LinkLabel
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents GBLoading As System.Windows.Forms.GroupBox
    Friend WithEvents PB_loading As System.Windows.Forms.PictureBox
    Friend WithEvents LBLStatus As System.Windows.Forms.Label
    Friend WithEvents LC As MRG.Controls.UI.LoadingCircle
    Friend WithEvents BTNClose As System.Windows.Forms.Button
    Friend WithEvents BTNActivate As System.Windows.Forms.Button
    Friend WithEvents BGWProcess As System.ComponentModel.BackgroundWorker
    Friend WithEvents TxtID As System.Windows.Forms.TextBox
End Class

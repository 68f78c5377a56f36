<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SymRate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents PB_loading As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Symbol_ID As System.Windows.Forms.TextBox
    Friend WithEvents BTN_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Fetch As System.Windows.Forms.Button
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Irate As System.Windows.Forms.Label
    Friend WithEvents Err As System.Windows.Forms.Label
    Friend WithEvents BGW As System.ComponentModel.BackgroundWorker
    Friend WithEvents LC As MRG.Controls.UI.LoadingCircle

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SymRate))
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.LC = New MRG.Controls.UI.LoadingCircle
        Me.Err = New System.Windows.Forms.Label
        Me.Lbl_Irate = New System.Windows.Forms.Label
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.Btn_Fetch = New System.Windows.Forms.Button
        Me.BTN_Close = New System.Windows.Forms.Button
        Me.PB_loading = New System.Windows.Forms.PictureBox
        Me.Status = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.Symbol_ID = New System.Windows.Forms.TextBox
        Me.BGW = New System.ComponentModel.BackgroundWorker
        Me.G1.SuspendLayout()
        CType(Me.PB_loading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'G1
        '
        Me.G1.Controls.Add(Me.LC)
        Me.G1.Controls.Add(Me.Err)
        Me.G1.Controls.Add(Me.Lbl_Irate)
        Me.G1.Controls.Add(Me.Lbl3)
        Me.G1.Controls.Add(Me.Btn_Fetch)
        Me.G1.Controls.Add(Me.BTN_Close)
        Me.G1.Controls.Add(Me.PB_loading)
        Me.G1.Controls.Add(Me.Status)
        Me.G1.Controls.Add(Me.lbl2)
        Me.G1.Controls.Add(Me.Lbl1)
        Me.G1.Controls.Add(Me.Symbol_ID)
        Me.G1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1.Location = New System.Drawing.Point(8, 0)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(400, 120)
        Me.G1.TabIndex = 8
        Me.G1.TabStop = False
        '
        'LC
        '
        Me.LC.Active = False
        Me.LC.Color = System.Drawing.Color.DarkGray
        Me.LC.InnerCircleRadius = 8
        Me.LC.Location = New System.Drawing.Point(154, 62)
        Me.LC.Name = "LC"
        Me.LC.NumberSpoke = 10
        Me.LC.OuterCircleRadius = 10
        Me.LC.RotationSpeed = 100
        Me.LC.Size = New System.Drawing.Size(25, 28)
        Me.LC.SpokeThickness = 4
        Me.LC.TabIndex = 20
        Me.LC.Text = "LC"
        Me.LC.Visible = False
        '
        'Err
        '
        Me.Err.AutoSize = True
        Me.Err.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Err.ForeColor = System.Drawing.Color.Red
        Me.Err.Location = New System.Drawing.Point(200, 18)
        Me.Err.Name = "Err"
        Me.Err.Size = New System.Drawing.Size(146, 15)
        Me.Err.TabIndex = 19
        Me.Err.Text = "Error : Symbol Not Found"
        Me.Err.Visible = False
        '
        'Lbl_Irate
        '
        Me.Lbl_Irate.AutoSize = True
        Me.Lbl_Irate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Irate.Location = New System.Drawing.Point(104, 56)
        Me.Lbl_Irate.Name = "Lbl_Irate"
        Me.Lbl_Irate.Size = New System.Drawing.Size(33, 16)
        Me.Lbl_Irate.TabIndex = 18
        Me.Lbl_Irate.Text = "0.00"
        '
        'Lbl3
        '
        Me.Lbl3.AutoSize = True
        Me.Lbl3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl3.Location = New System.Drawing.Point(8, 56)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(97, 16)
        Me.Lbl3.TabIndex = 17
        Me.Lbl3.Text = "Symbol Rate :"
        '
        'Btn_Fetch
        '
        Me.Btn_Fetch.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Fetch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Fetch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Fetch.Image = CType(resources.GetObject("Btn_Fetch.Image"), System.Drawing.Image)
        Me.Btn_Fetch.Location = New System.Drawing.Point(224, 40)
        Me.Btn_Fetch.Name = "Btn_Fetch"
        Me.Btn_Fetch.Size = New System.Drawing.Size(80, 56)
        Me.Btn_Fetch.TabIndex = 2
        Me.Btn_Fetch.Text = "&Download"
        Me.Btn_Fetch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BTN_Close
        '
        Me.BTN_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Close.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Close.Image = CType(resources.GetObject("BTN_Close.Image"), System.Drawing.Image)
        Me.BTN_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTN_Close.Location = New System.Drawing.Point(312, 40)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(80, 56)
        Me.BTN_Close.TabIndex = 3
        Me.BTN_Close.Text = "&Close"
        Me.BTN_Close.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PB_loading
        '
        Me.PB_loading.Image = CType(resources.GetObject("PB_loading.Image"), System.Drawing.Image)
        Me.PB_loading.Location = New System.Drawing.Point(8, 80)
        Me.PB_loading.Name = "PB_loading"
        Me.PB_loading.Size = New System.Drawing.Size(140, 13)
        Me.PB_loading.TabIndex = 10
        Me.PB_loading.TabStop = False
        Me.PB_loading.Visible = False
        '
        'Status
        '
        Me.Status.AutoSize = True
        Me.Status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Status.Location = New System.Drawing.Point(8, 96)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(361, 16)
        Me.Status.TabIndex = 12
        Me.Status.Text = "Rate will be downloaded from http://finance.yahoo.com"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(104, 40)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(90, 14)
        Me.lbl2.TabIndex = 11
        Me.lbl2.Text = "e.g. YHOO, ^DJI  "
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(38, 19)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(64, 16)
        Me.Lbl1.TabIndex = 9
        Me.Lbl1.Text = "Symbol :"
        '
        'Symbol_ID
        '
        Me.Symbol_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Symbol_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Symbol_ID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Symbol_ID.Location = New System.Drawing.Point(104, 16)
        Me.Symbol_ID.MaxLength = 20
        Me.Symbol_ID.Name = "Symbol_ID"
        Me.Symbol_ID.Size = New System.Drawing.Size(88, 22)
        Me.Symbol_ID.TabIndex = 1
        '
        'BGW
        '
        '
        'Frm_SymRate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 125)
        Me.Controls.Add(Me.G1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_SymRate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download Symbol Rate"
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        CType(Me.PB_loading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

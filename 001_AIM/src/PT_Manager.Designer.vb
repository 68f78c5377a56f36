<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PT_Manager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Lbl1 As System.Windows.Forms.Label
    Friend WithEvents Lbl2 As System.Windows.Forms.Label
    Friend WithEvents Lbl3 As System.Windows.Forms.Label
    Friend WithEvents PM_P_Name As System.Windows.Forms.ComboBox
    Friend WithEvents PM_PT As System.Windows.Forms.TextBox
    Friend WithEvents PM_PD As System.Windows.Forms.TextBox
    Friend WithEvents BTN_Save As System.Windows.Forms.Button
    Friend WithEvents BTN_Close As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl1 = New System.Windows.Forms.Label
        Me.Lbl2 = New System.Windows.Forms.Label
        Me.Lbl3 = New System.Windows.Forms.Label
        Me.PM_P_Name = New System.Windows.Forms.ComboBox
        Me.PM_PT = New System.Windows.Forms.TextBox
        Me.PM_PD = New System.Windows.Forms.TextBox
        Me.BTN_Save = New System.Windows.Forms.Button
        Me.BTN_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Lbl1
        '
        Me.Lbl1.Location = New System.Drawing.Point(12, 16)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(120, 20)
        Me.Lbl1.Text = "Select Portfolio :"
        '
        'PM_P_Name
        '
        Me.PM_P_Name.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PM_P_Name.Location = New System.Drawing.Point(140, 12)
        Me.PM_P_Name.Name = "PM_P_Name"
        Me.PM_P_Name.Size = New System.Drawing.Size(232, 21)
        Me.PM_P_Name.TabIndex = 0
        '
        'Lbl2
        '
        Me.Lbl2.Location = New System.Drawing.Point(12, 52)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(120, 20)
        Me.Lbl2.Text = "Portfolio Name :"
        '
        'PM_PT
        '
        Me.PM_PT.Location = New System.Drawing.Point(140, 48)
        Me.PM_PT.MaxLength = 50
        Me.PM_PT.Name = "PM_PT"
        Me.PM_PT.Size = New System.Drawing.Size(232, 20)
        Me.PM_PT.TabIndex = 1
        '
        'Lbl3
        '
        Me.Lbl3.Location = New System.Drawing.Point(12, 86)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.Size = New System.Drawing.Size(120, 20)
        Me.Lbl3.Text = "Description :"
        '
        'PM_PD
        '
        Me.PM_PD.Location = New System.Drawing.Point(140, 82)
        Me.PM_PD.Multiline = True
        Me.PM_PD.Name = "PM_PD"
        Me.PM_PD.Size = New System.Drawing.Size(232, 60)
        Me.PM_PD.TabIndex = 2
        '
        'BTN_Save
        '
        Me.BTN_Save.Location = New System.Drawing.Point(216, 156)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(75, 24)
        Me.BTN_Save.TabIndex = 3
        Me.BTN_Save.Text = "&Save"
        '
        'BTN_Close
        '
        Me.BTN_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_Close.Location = New System.Drawing.Point(297, 156)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(75, 24)
        Me.BTN_Close.TabIndex = 4
        Me.BTN_Close.Text = "&Close"
        '
        'PT_Manager
        '
        Me.CancelButton = Me.BTN_Close
        Me.ClientSize = New System.Drawing.Size(384, 192)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.PM_P_Name)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.PM_PT)
        Me.Controls.Add(Me.Lbl3)
        Me.Controls.Add(Me.PM_PD)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.BTN_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PT_Manager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Portfolio"
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CSV_Sample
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

    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents TxtSample As System.Windows.Forms.TextBox
    Friend WithEvents BTNClose As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblNote = New System.Windows.Forms.Label
        Me.TxtSample = New System.Windows.Forms.TextBox
        Me.BTNClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LblNote
        '
        Me.LblNote.Location = New System.Drawing.Point(8, 8)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(276, 32)
        Me.LblNote.Text = "One security a line: its symbol, a comma, and its rate (above zero)."
        '
        'TxtSample
        '
        Me.TxtSample.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.TxtSample.Location = New System.Drawing.Point(8, 44)
        Me.TxtSample.Multiline = True
        Me.TxtSample.Name = "TxtSample"
        Me.TxtSample.ReadOnly = True
        Me.TxtSample.Size = New System.Drawing.Size(276, 90)
        Me.TxtSample.TabStop = False
        Me.TxtSample.Text = "MSFT,27.50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IBM,96.25" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RLM,10"
        '
        'BTNClose
        '
        Me.BTNClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTNClose.Location = New System.Drawing.Point(209, 142)
        Me.BTNClose.Name = "BTNClose"
        Me.BTNClose.Size = New System.Drawing.Size(75, 24)
        Me.BTNClose.TabIndex = 0
        Me.BTNClose.Text = "&Close"
        '
        'CSV_Sample
        '
        Me.AcceptButton = Me.BTNClose
        Me.CancelButton = Me.BTNClose
        Me.ClientSize = New System.Drawing.Size(292, 174)
        Me.Controls.Add(Me.LblNote)
        Me.Controls.Add(Me.TxtSample)
        Me.Controls.Add(Me.BTNClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CSV_Sample"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sample CSV File"
        Me.ResumeLayout(False)

    End Sub

End Class

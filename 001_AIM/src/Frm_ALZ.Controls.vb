Partial Class Frm_ALZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets
    ''' methods in this class bind to their events with Handles clauses, and assigning a new control
    ''' to a field moves those handlers onto it. Each field is Nothing until a control is assigned,
    ''' so using a member before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblSPS As System.Windows.Forms.Label
    Friend WithEvents LblSPE As System.Windows.Forms.Label
    Friend WithEvents Lbl7 As System.Windows.Forms.Label
    Friend WithEvents Lbl11 As System.Windows.Forms.Label
    Friend WithEvents Lbl8 As System.Windows.Forms.Label
    Friend WithEvents Lbl12 As System.Windows.Forms.Label
    Friend WithEvents LBLx8 As System.Windows.Forms.Label
    Friend WithEvents LBLx7 As System.Windows.Forms.Label
    Friend WithEvents LBLx6 As System.Windows.Forms.Label
    Friend WithEvents LBLx4 As System.Windows.Forms.Label
    Friend WithEvents LBLx3 As System.Windows.Forms.Label
    Friend WithEvents LBLx5 As System.Windows.Forms.Label
    Friend WithEvents LBLx2 As System.Windows.Forms.Label
    Friend WithEvents LBLx1 As System.Windows.Forms.Label
    Friend WithEvents LBLx9 As System.Windows.Forms.Label
    Friend WithEvents LblSPC As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BTNHLP As System.Windows.Forms.Button
    Friend WithEvents PGetReader As System.Windows.Forms.PictureBox
    Friend WithEvents LblMaxGain As System.Windows.Forms.Label
    Friend WithEvents Lbl16 As System.Windows.Forms.Label
    Friend WithEvents LblMinGain As System.Windows.Forms.Label
    Friend WithEvents Lbl17 As System.Windows.Forms.Label
    Friend WithEvents Lbl18 As System.Windows.Forms.Label
    Friend WithEvents Lbl19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComponentOne C1FlexGrid rather than a built-in WinForms grid, so its members and events
    ''' follow that library's API.
    ''' </summary>
    Friend WithEvents AnalyzerGrid As C1.Win.C1FlexGrid.C1FlexGrid
End Class

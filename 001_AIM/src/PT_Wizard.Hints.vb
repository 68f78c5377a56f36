Partial Public Class PT_Wizard
    Inherits System.Windows.Forms.Form

    Friend WithEvents G2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' WithEvents fields stay Nothing until assigned; assigning a control wires any Handles clauses
    ''' to it.
    ''' </summary>
    Friend WithEvents LblHintP1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Protected, unlike the Friend labels, so derived forms can also reach these picture boxes.
    ''' </summary>
    Protected WithEvents HintP1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblHintP2 As System.Windows.Forms.Label
    Protected WithEvents HintP2 As System.Windows.Forms.PictureBox
    Protected WithEvents HintP3 As System.Windows.Forms.PictureBox
    Friend WithEvents LblHintP3 As System.Windows.Forms.Label
End Class

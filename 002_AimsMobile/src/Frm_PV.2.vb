Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

End Class

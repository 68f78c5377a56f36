' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the device's on-screen keyboard, which
' AimsMobile's forms switch on. There is no such keyboard here: Enabled is only kept.
Namespace Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Property Enabled As Boolean
    End Class
End Namespace

' Stand-in for DMSoft.SkinCrafter, the skinning engine that AIM's MainFrm creates and never calls.
Namespace DMSoft
    Public Class SkinCrafter
    End Class
End Namespace

''' <summary>
''' The program's first form: fills its progress bar on a timer, then hides and shows MainFrm.
''' It stays the application's main form; MainFrm's Closing ends the program.
''' </summary>
Public Class FRMSplashScreen

    Private Sub FRMSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SP_PB.Value = 0
        Tmr.Enabled = True
    End Sub

    Private Sub Tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr.Tick
        SP_PB.Value = SP_PB.Value + 1
        If SP_PB.Value >= 100 Then
            Tmr.Enabled = False
            ' Hide rather than Close: closing the main form would end the program.
            Me.Hide()
            Dim mainform As New MainFrm()
            mainform.Show()
        End If
    End Sub
End Class

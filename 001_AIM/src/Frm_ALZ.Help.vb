' Gives the form two help buttons that each launch Explorer through Shell: one opens the user
' guide PDF in the startup folder, the other a reader download page. If Shell throws, a message
' naming the target is shown instead.
Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form

    Private Sub BTNHLP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNHLP.Click
        Try
            Shell("explorer.exe " & Application.StartupPath & "\" & "AIM User Guide(PC).pdf", AppWinStyle.MaximizedFocus)

        Catch ex As Exception
            Common_Func.DisplayMessage("Explorer Not Found. Visit: " & Application.StartupPath & "\" & "AIMENGINEuserguide.pdf", 2)
        End Try
    End Sub

    Private Sub PGetReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGetReader.Click
        Try
            Shell("explorer.exe http://www.adobe.com/products/acrobat/readstep2.html", AppWinStyle.MaximizedFocus)

        Catch ex As Exception
            Common_Func.DisplayMessage("Explorer Not Found.Visit: http://www.adobe.com/products/acrobat/readstep2.html", 2)
        End Try
    End Sub
End Class

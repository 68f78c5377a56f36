' An about window that closes itself when the form or its picture is clicked or Escape is pressed,
' and disposes itself as it closes.
Option Strict On
Option Explicit On

Public Class FrmAbout
    Inherits System.Windows.Forms.Form

    Private Sub FrmAbout_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
    End Sub

    Private Sub FrmAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

    Private Sub Abt_Pic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abt_Pic.Click
        Me.Close()
    End Sub

    Private Sub FrmAbout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Escape arrives as character code 27, the same value as Keys.Escape, so the character
        ' code is compared with the key enum directly.
        If Asc(e.KeyChar) = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub FrmAbout_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Me.Dispose()
    End Sub

End Class

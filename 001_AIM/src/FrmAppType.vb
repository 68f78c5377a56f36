Imports System.IO
Imports System.Text
Imports System.Net
Imports AIM.Common_Func

Public Class FrmAppType
    ''' <summary>
    ''' Holds the text extracted from the server reply, or the error text on failure; IsAuthorized
    ''' sets it on the worker thread and the completion handler shows it when activation fails.
    ''' </summary>
    Dim WebResult As String = ""
    ''' <summary>
    ''' Set when the user cancels, so the completion handler skips its messages and closing the
    ''' form.
    ''' </summary>
    Dim IsCancel As Boolean = False

    Private Sub LNKLBL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LNKLBL.LinkClicked
        System.Diagnostics.Process.Start("http://www.lordelix.example/catalog/product_info.php?products_id=31")
    End Sub

    Private Sub BTNActivate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNActivate.Click
        ' The button caption doubles as the state flag, so both branches compare against these
        ' exact caption strings, ampersand included.
        If BTNActivate.Text = "&Activate" Then
            IsCancel = False

            If FrmValidate() = True Then
                BTNActivate.Text = "&Cancel"
                LBLStatus.Text = "Processing..."
                LC.Active = True
                GPNote.Visible = False
                GBLoading.Visible = True
                BTNClose.Enabled = False
                ' The check runs on the BackgroundWorker; the completion handler restores the
                ' controls or closes the form.
                BGWProcess.RunWorkerAsync()
            End If

        ElseIf BTNActivate.Text = "&Cancel" Then
            ' DoWork never checks CancellationPending, so this loop waits until the web request
            ' itself returns while pumping messages to keep the form responsive.
            BGWProcess.CancelAsync()
            IsCancel = True
            LBLStatus.Text = "Canceling..."
            BTNActivate.Enabled = False

            While BGWProcess.IsBusy = True
                Application.DoEvents()
            End While

            LC.Active = False
            BTNActivate.Enabled = True
            BTNActivate.Text = "&Activate"
            GPNote.Visible = True
            GBLoading.Visible = False
            BTNClose.Enabled = True
        End If
    End Sub

    Private Function FrmValidate() As Boolean
        ' Starts as passed; the first empty field shows a message, gets focus and ends the check,
        ' so only one problem is reported at a time.
        FrmValidate = True

        'Validation Code
        If Trim(TxtOrderNo.Text.ToString).Length = 0 Then
            Common_Func.DisplayMessage("Order No cannot be empty", 2)
            TxtOrderNo.Select()
            FrmValidate = False

            Exit Function
        End If

        If Trim(TxtName.Text.ToString).Length = 0 Then
            Common_Func.DisplayMessage("Name cannot be empty", 2)
            TxtName.Select()
            FrmValidate = False

            Exit Function
        End If

        If Trim(TxtEmail.Text.ToString).Length = 0 Then
            Common_Func.DisplayMessage("Email cannot be empty", 2)
            TxtEmail.Select()
            FrmValidate = False

            Exit Function
        End If

    End Function

    Private Sub FrmAppType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oReg As New CRegistry

        ' With both name values empty this yields a single space, which the trimmed check in
        ' FrmValidate still rejects as empty.
        TxtName.Text = Trim(oReg.ReadValueStr(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "UsrFn").ToString) & " " & Trim(oReg.ReadValueStr(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "UsrLn").ToString)
        TxtEmail.Text = Trim(oReg.ReadValueStr(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "UsrEmail").ToString)
        TxtID.Text = Trim(oReg.ReadValueStr(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "UsrID").ToString)

        oReg = Nothing
    End Sub

    Private Sub BGWProcess_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGWProcess.DoWork
        e.Result = IsAuthorized()
    End Sub

    Private Sub BGWProcess_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGWProcess.RunWorkerCompleted
        ' The Boolean from DoWork is compared through its string form, where True becomes "True".
        If e.Result.ToString = "True" Then
            Dim oReg As New CRegistry

            ' Both values are written on success even when IsCancel is set; only the message and
            ' closing are skipped then.
            oReg.WriteValue(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "AppType", "1")
            oReg.WriteValue(oReg.HKeyLocalMachine, "Software\LordeLix\Aim", "OrderNo", Trim(TxtOrderNo.Text.ToString))

            oReg = Nothing

            If IsCancel = False Then
                BTNActivate.Enabled = False
                BTNClose.Enabled = False
                MainFrm.AimType = "1"
                Common_Func.DisplayMessage("AIM Trial has successfully converted into the Full Working Version." & vbCrLf & " Thank you. " & vbCrLf & " Click ok to continue...", 2)
                Me.Close()
            End If

        Else
            ' A failed or unreachable check marks the type as "0" and restores the form to its
            ' idle state.
            MainFrm.AimType = "0"

            If IsCancel = False Then
                Common_Func.DisplayMessage(WebResult.ToString, 2)
            End If

            LC.Active = False
            BTNActivate.Enabled = True
            BTNActivate.Text = "&Activate"
            GPNote.Visible = True
            GBLoading.Visible = False
            BTNClose.Enabled = True
        End If
    End Sub

    Private Function IsAuthorized() As Boolean
        ' Every path in the Try returns explicitly, and the Catch sets False, so this default
        ' never reaches the caller.
        IsAuthorized = True

        Try
            Dim Response As System.Net.HttpWebResponse
            Dim request As System.Net.HttpWebRequest
            Dim ResponseStream As System.IO.StreamReader

            ' Each field is trimmed and escaped with EscapeDataString before it goes into the
            ' query string.
            Dim m_URI = New System.Uri("http://www.lordelix.example/Aim/AIMConvert.cfm?ID=" & System.Uri.EscapeDataString(Trim(TxtID.Text.ToString)) & "&ON=" & System.Uri.EscapeDataString(Trim(TxtOrderNo.Text.ToString)) & "&CN=" & System.Uri.EscapeDataString(Trim(TxtName.Text.ToString)) & "&EM=" & System.Uri.EscapeDataString(Trim(TxtEmail.Text.ToString)))

            request = CType(System.Net.HttpWebRequest.Create(m_URI), System.Net.HttpWebRequest)
            Response = CType(request.GetResponse, System.Net.HttpWebResponse)

            ' The reply is decoded with Windows code page 1252.
            Dim enc As Encoding = Encoding.GetEncoding(1252)
            ResponseStream = New StreamReader(Response.GetResponseStream, enc)
            WebResult = ResponseStream.ReadToEnd()
            Console.Write(WebResult)
            ' Takes the text between the first `<p id="VLD">` marker (12 characters) and the first
            ' `</p>`. With the marker at 5 and `</p>` at 26, it reads 26-5-12 = 9 characters from
            ' position 17. A negative length makes Mid throw, which ends in the Catch.
            WebResult = Trim(Mid(WebResult, InStr(WebResult, "<p id=""VLD"">", CompareMethod.Text) + 12, InStr(WebResult, "</p>", CompareMethod.Text) - InStr(WebResult, "<p id=""VLD"">", CompareMethod.Text) - 12))

            ' Only the exact text "Converted" counts as success; any other text stays in WebResult
            ' for display.
            If WebResult.ToString = "Converted" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            IsAuthorized = False
            ' Any exception, whether network or parsing, is reported as unavailable internet.
            WebResult = "Internet is not available. Error as : " & ex.Message
            Common_Func.DisplayMessage("Internet is not available. Error as : " & ex.Message, 2)
        End Try

    End Function

    Private Sub BTNClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNClose.Click
        Me.Close()
    End Sub
End Class

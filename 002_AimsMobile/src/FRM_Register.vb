''' <summary>
''' Collects an order number, contact name and email, sends them as one HTTP GET query string, and
''' acts on a coded reply. Btn_Activate_Click runs FRM_Validate first and then Get_Ticker_Rate,
''' which asks for confirmation, fetches the page and cuts out a text fragment. The click handler
''' reads that fragment's first character to show an error, show a server message, or write Aim.ini
''' and exit. Domain supplies the request's base address and fullAppPath the folder for Aim.ini.
''' </summary>
Public Class FRM_Register
    Dim Domain As String = "http://www.bluewingsoft.example/aim"
    ''' <summary>
    ''' Directory of the running assembly, fixed when the form is created.
    ''' </summary>
    Dim fullAppPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

    Private Sub FRM_Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("Welcome to Aimotionless Investment Manager (AIM) Activation")
        Txt_ORDNO.Focus()
        InputPanel1.Enabled = True
    End Sub

    Private Sub MNUExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MNUExit.Click
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Returns "0" on cancel, on a blank reply body or on any exception, otherwise the extracted
    ''' fragment.
    ''' </summary>
    Private Function Get_Ticker_Rate(ByVal S_Str As String) As String
        Try
            Dim Res, str As String
            Dim ob As System.Net.HttpWebRequest
            Dim Ok As System.Net.HttpWebResponse
            Dim Pos1, Pos2 As Integer
            Dim SR As System.IO.StreamReader


            Res = "0"
            If MsgBox("Click" + vbCrLf + "OK to start activation. It may take few minutes." & vbCrLf & vbCrLf + "Make sure you are connected to internet", MsgBoxStyle.OKCancel, "AIM Activation") = MsgBoxResult.Ok Then
                Pos1 = 0
                Pos2 = 0
                str = ""

                ' Escaping keeps spaces or ampersands in the fields from breaking the query
                ' string.
                ob = System.Net.WebRequest.Create(Domain + "/PdaAim.cfm?oid=" + Uri.EscapeDataString(S_Str) + "&cn=" + Uri.EscapeDataString(Trim(Txt_PName.Text)) + "&em=" + Uri.EscapeDataString(Trim(Txt_Email.Text)))


                ' The timeout is in milliseconds, so a reply slower than four seconds raises an
                ' exception that the Catch maps to "0".
                ob.Timeout = 4000
                ob.Pipelined = False
                Ok = ob.GetResponse
                SR = New System.IO.StreamReader(Ok.GetResponseStream)
                str = SR.ReadToEnd
                SR.Close()
                ob.Abort()
                Ok.Close()
                ob = Nothing
                Ok = Nothing
                If Trim(str).Length <> 0 Then
                    ' The fragment starts 20 characters past the first "<p name=" match and ends
                    ' before the next "</p>"; if no "</p>" follows, Pos2 is 0, Mid gets a negative
                    ' length and the Catch returns "0".
                    Pos1 = InStr(1, str, "<p name=", CompareMethod.Text) + 20

                    Pos2 = InStr(Pos1, str, "</p>", CompareMethod.Text)

                    str = Mid(str, Pos1, Pos2 - Pos1)
                    Res = Convert.ToString(str)
                End If
            End If

            Return Res
        Catch ex As Exception
            Common_Func.DisplayMessage("Aim's Internet Error : " & ex.Message, 1)
            Return "0"
        End Try
    End Function


    Private Sub Btn_Activate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Activate.Click

        If FRM_Validate() = True Then
            Dim Result As String
            Result = Get_Ticker_Rate(Trim(Txt_ORDNO.Text))


            ' Exactly "0" is a generic failure; "0Bad order" shows "Bad order"; a leading "1"
            ' records activation; any other reply does nothing.
            If Result = "0" Then
                MsgBox("kindly restart the application and submit the correct information", MsgBoxStyle.Critical, "AIM")

            ElseIf Mid(Result, 1, 1) = "0" Then
                MsgBox(Mid(Result, 2, Result.Length), MsgBoxStyle.Information, "AIM")

            ElseIf Mid(Result, 1, 1) = "1" Then
                ' This StreamWriter constructor overwrites an existing Aim.ini rather than
                ' appending.
                Dim S_Read As New System.IO.StreamWriter(fullAppPath & "\Aim.ini")

                S_Read.Write("Order No : " & Trim(Txt_ORDNO.Text))
                S_Read.WriteLine("Contact Name : " & Trim(Txt_PName.Text))
                S_Read.WriteLine("Email : " & Trim(Txt_Email.Text))
                S_Read.WriteLine("-------------------")
                S_Read.Write("Date : " & Date.Now)
                S_Read.Close()
                MsgBox("AIM's has been activated. kindly restart the application", MsgBoxStyle.Information, "AIM")
                Application.Exit()

            End If
        End If
    End Sub

    Private Function FRM_Validate() As Boolean
        Dim str As Boolean = True

        ' Or does not short-circuit, so all three fields are checked, and whitespace-only input
        ' counts as empty.
        If Trim(Txt_ORDNO.Text).Length = 0 Or Trim(Txt_PName.Text).Length = 0 Or Trim(Txt_Email.Text).Length = 0 Then
            MsgBox("Registration information is incomplete", MsgBoxStyle.Critical, "AIM")
            Return False
        End If

        Return str
    End Function
End Class

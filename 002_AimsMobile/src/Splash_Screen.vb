' Acts as the program's entry point: on a 240 by 320 screen, a timer fills a progress bar on the
' splash form. When it is full, the main form opens if Aim.ini sits beside the executable, or the
' registration form if not. Closing the splash form ends the whole application.
Imports System.IO
Imports System.Reflection


Public Class Splash_Screen

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Shared Sub Main()
        Application.Run(New Splash_Screen())


    End Sub
    ''' <summary>
    ''' Folder of the running assembly; gomain looks for Aim.ini here.
    ''' </summary>
    Dim fullAppPath As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)

    Private Sub Tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr.Tick


        SP_PB.Value = SP_PB.Value + 1
        ' Counting up from zero, this is reached on the hundredth tick; the timer is stopped
        ' first, so gomain runs once.
        If SP_PB.Value >= 100 Then

            Tmr.Enabled = False

            gomain()

        End If


    End Sub

    Private Sub gomain()

        ' Hidden rather than closed, because closing triggers Splash_Screen_Closing, which exits
        ' the application.
        Me.Hide()

        Try
            If File.Exists(fullAppPath & "\Aim.ini") = True Then
                Dim mainform As New MainFrm()
                mainform.Show()
                mainform = Nothing
            Else
                Dim F_REG As New FRM_Register()
                F_REG.Show()
                F_REG = Nothing
            End If
        Catch Ex As Exception
            MsgBox("Aims Internal Error as : " & Ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aims Error")
        End Try

    End Sub

    Private Sub Splash_Screen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Only an exact 240 by 320 screen starts the timer; any other size shows the message and
        ' closes the form, ending the application.
        If Screen.PrimaryScreen.Bounds.Height = 320 And Screen.PrimaryScreen.Bounds.Width = 240 Then


            SP_PB.Value = 0
            Tmr.Enabled = True

        Else
            Common_Func.DisplayMessage("Aim designed for Portrait Diplay Mode (Orientation)" & vbNewLine & vbNewLine & vbNewLine & "Start > Settings > System Tab > Screen", 2)
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub Splash_Screen_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Application.Exit()
    End Sub
End Class

''' <summary>The forms that reach the web, answered by the web stand-in through http_proxy.</summary>
Public Class WebTests

    ''' <summary>
    ''' This is the refusal text the web side returns for an unregistered order, and the test
    ''' expects it shown word for word.
    ''' </summary>
    Private Const Refusal As String = "Activation refused: this order is not registered."

    <Fact>
    Public Sub ActivationIsRefusedAndTheTrialStays()
        Dim form As New FrmAppType()
        form.Show()
        form.TxtOrderNo.Text = "A-1001"
        form.TxtName.Text = "Ann Lee"
        form.TxtEmail.Text = "ann@example.com"
        Dim texts As List(Of String) = Ui.Dialogs(
            Sub()
                ' Activate starts background work and changes the button text. Pumping until
                ' "&Activate" returns waits for that work to end, so its message box is captured
                ' inside Dialogs.
                form.BTNActivate.PerformClick()
                Ui.Pump(Function() form.BTNActivate.Text = "&Activate")
            End Sub)
        Assert.Equal({Refusal}, texts)
        Assert.Equal("0", MainFrm.AimType)
        Dim reg As New CRegistry()
        ' A refusal must leave both the in-memory trial flag and the stored AppType registry value
        ' at "0".
        Assert.Equal("0", reg.ReadValueStr(reg.HKeyLocalMachine, "Software\LordeLix\Aim", "AppType"))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ActivationWithoutOrderNumberSendsNothing()
        Dim form As New FrmAppType()
        form.Show()
        form.TxtOrderNo.Text = " "
        ' A blank order number is refused before any request is made, so the worker never starts
        ' and the button keeps its text.
        Dim texts As List(Of String) = Ui.Dialogs(Sub() form.BTNActivate.PerformClick())
        Assert.Equal({"Order No cannot be empty"}, texts)
        Assert.Equal("&Activate", form.BTNActivate.Text)
        Assert.False(form.BGWProcess.IsBusy)
        form.Dispose()
    End Sub

    Private Function Fetch(ByVal symbols As String, ByVal multi As Boolean) As Frm_SymRate
        ' IsMultiRate is a shared flag. It decides whether IRate gets a single rate or a
        ' comma-joined list, one rate per symbol.
        MainFrm.IsMultiRate = multi
        Dim form As New Frm_SymRate()
        form.Show()
        form.Symbol_ID.Text = symbols
        form.Btn_Fetch.PerformClick()
        ' Fetch runs in the background. The button text returning to "&Download" marks the end of
        ' the download.
        Ui.Pump(Function() form.Btn_Fetch.Text = "&Download")
        Return form
    End Function

    <Fact>
    Public Sub RatesComeFromThePricesFile()
        Dim form As Frm_SymRate = Fetch("MSFT", False)
        Assert.Equal("27.5", form.Lbl_Irate.Text)
        Assert.Equal("27.5", MainFrm.IRate)
        form.Dispose()
        form = Fetch("MSFT,XYZ,IBM", True)
        ' XYZ has no price, so 0.00 holds its place between the two known rates.
        Assert.Equal("27.50,0.00,96.25", MainFrm.IRate)
        form.Dispose()
        form = Fetch("XYZ", False)
        Assert.True(form.Err.Visible)
        Assert.Equal("0.00", MainFrm.IRate)
        form.Dispose()
        MainFrm.IsMultiRate = False
        ' The page's dot is read as the decimal point where the culture writes a comma.
        Ui.UnderCommaCulture(Sub() Fetch("MSFT", False).Dispose())
        Assert.Equal("27,5", MainFrm.IRate)
    End Sub

    <Fact>
    Public Sub AFailedDownloadShowsTheErrorMark()
        ' A proxy that refuses every connection, as when the network is down.
        Dim closed As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port. Stopping the listener leaves nothing listening
        ' there, so every connection through this proxy is refused.
        closed.Start()
        Dim port As Integer = CType(closed.LocalEndpoint, Net.IPEndPoint).Port
        closed.Stop()
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
        Try
            Dim form As Frm_SymRate = Fetch("MSFT", False)
            Assert.True(form.Err.Visible)
            Assert.Equal("0.00", MainFrm.IRate)
            form.Dispose()
        Finally
            ' The default proxy is process-wide, so it is restored even if an assertion fails,
            ' keeping later web tests working.
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub
End Class

''' <summary>The forms that reach the web, answered by the web stand-in through http_proxy.</summary>
Public Class WebTests

    ''' <summary>
    ''' Opens a registration form, fills the order number, name and email, and clicks Activate;
    ''' returns the texts of every message box raised meanwhile, each answered with OK, in the order
    ''' they appeared.
    ''' </summary>
    Private Function Register(ByVal order As String) As List(Of String)
        Dim form As New FRM_Register()
        Dim texts As List(Of String) = Ui.Dialogs(
            Sub()
                form.Show()
                form.Txt_ORDNO.Text = order
                form.Txt_PName.Text = "Ann Lee"
                form.Txt_Email.Text = "ann@example.com"
                form.Btn_Activate.PerformClick()
            End Sub)
        form.Dispose()
        Return texts
    End Function

    <Fact>
    Public Sub ActivationIsRefusedAndWritesNoAimIni()
        Assert.Equal("Activation refused: this order is not registered.", Register("A-1001").Last())
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Aim.ini")))
        ' An order number of a single space gets the incomplete-information message rather than a
        ' refusal.
        Assert.Equal("Registration information is incomplete", Register(" ").Last())
    End Sub

    <Fact>
    Public Sub RateButtonsFillTheRateFromThePricesFile()
        Mobile.DemoData()
        Dim create As New Frm_CP()
        Ui.Dialogs(
            Sub()
                create.Show()
                ' With the fifth tab selected, the rate button looks up the symbol typed in
                ' TB4_SecS1 and writes its rate into TB4_SecSR1, as the asserts below check.
                create.W_TC.SelectedIndex = 4
                create.TB4_SecS1.Text = "IBM"
                create.Btn_Internet_Rate.PerformClick()
            End Sub)
        Assert.Equal("96.25", create.TB4_SecSR1.Text)
        ' The page's dot is read as the decimal point where the culture writes a comma.
        Ui.UnderCommaCulture(Sub() Ui.Dialogs(Sub() create.Btn_Internet_Rate.PerformClick()))
        Assert.Equal("96,25", create.TB4_SecSR1.Text)
        create.Dispose()
        Dim update As New Frm_PV()
        Ui.Dialogs(
            Sub()
                update.Show()
                update.W_TC.SelectedIndex = 2
                ' Lets the tab change be handled before the click, so the button acts on the newly
                ' selected tab.
                Application.DoEvents()
                update.Btn_Internet_Rate.PerformClick()
            End Sub)
        Assert.Equal("RLM", update.TB3_SecS1.Text)
        Assert.Equal("10", update.TB3_SecSR1.Text)
        update.Dispose()
    End Sub
End Class

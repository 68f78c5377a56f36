''' <summary>Frm_ALZ: AIM against buy-and-hold on a price history, and its report.</summary>
Public Class AnalyzerTests

    Private Shared Function Analyze(ByVal file As String, Optional ByVal cash As String = "10000") As Frm_ALZ
        Dim form As New Frm_ALZ()
        form.Show()
        form.Symbol.Text = "RLM"
        form.DataFile.Text = file
        form.IntCash.Text = cash
        form.BTN_New.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub AimAgainstBuyAndHoldAndItsReport()
        Dim file As String = Ui.PriceHistory()
        Dim form As Frm_ALZ = Analyze(file)
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = form.AnalyzerGrid
        Dim column As Func(Of Integer, String()) = Function(c) Enumerable.Range(1, grid.Rows.Count - 1).Select(Function(r) CDec(grid(r, c)).ToString("0.##")).ToArray()
        Assert.Equal({"Buy", "Buy", "Buy", "Hold", "Sell", "Sell", "Hold"}, Enumerable.Range(1, 7).Select(Function(r) grid(r, 10).ToString()))
        ' Row 3: cash 5000 less the 75 bought at 8 is 4400; 575 shares at 5 are 2875, 2425 under
        ' the control of 5300, so 2425 less the 288 safe buys 427 shares.
        Assert.Equal({"5000", "5000", "4400", "2265", "2265", "4011", "6363"}, column(8))
        Assert.Equal({"500", "575", "1002", "1002", "808", "612", "612"}, column(5))
        Assert.Equal({"10000", "9000", "7275", "8277", "11283", "13707", "12483"}, column(14))
        Assert.Equal({"10000", "8000", "5000", "6000", "9000", "12000", "10000"}, column(15))
        Assert.Equal("Total Bot : 7735", form.Lbl1.Text)
        Assert.Equal("Total Sold  : 4098", form.Lbl2.Text)
        Assert.Equal("Best Portfolio Value : 13707.00 (S/N :6 , Month :Jun )", form.Lbl4.Text)
        Assert.Equal({"2483.00", "0.00"}, {form.Lbl7.Text, form.Lbl8.Text})
        ' The report opens through the Explorer stand-in; a failure would show a message.
        Assert.Empty(Ui.Dialogs(Sub() form.BTNRpt.PerformClick()))
        Dim html As String = IO.File.ReadAllText(Path.Combine(Application.StartupPath, "ANZRPT.htm"))
        Assert.Contains("13707.00 on  (S/N: 6) ", html)
        Assert.Contains("12000 on  (S/N :6) ", html)
        form.Dispose()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub BlankLinesAndWholeBuyAndHoldSharesOnOtherCash()
        ' Closes 9, 10 and 12 over six months, a blank line between them; 5000 buys 555 shares.
        Dim file As String = Path.Combine(Path.GetTempPath(), "aim-blank.csv")
        IO.File.WriteAllLines(file, {"Date,Open,High,Low,Close,Volume,Adj Close", "2007-07-02,0,0,0,12.00,0,0", "",
                                     "2007-04-02,0,0,0,10.00,0,0", "2007-01-02,0,0,0,9.00,0,0"})
        Dim form As Frm_ALZ = Nothing
        Assert.Empty(Ui.Dialogs(Sub() form = Analyze(file, "5000")))
        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = form.AnalyzerGrid
        Assert.Equal({"4995", "5550", "6660"}, Enumerable.Range(1, grid.Rows.Count - 1).Select(Function(r) CDec(grid(r, 15)).ToString("0.##")))
        Assert.Equal("Buy/Hold Shares Owned : 555", form.Lbl10.Text)
        ' 1660 gained on 5000 is 33 % in six months, 66 % a year; AIM's 831 is 17 %, 34 % a year.
        Assert.Equal({"1660.00", "33 %", "Buy/Hold Annualized Return : 66 %"}, {form.Lbl8.Text, form.Lbl12.Text, form.Lbl14.Text})
        Assert.Equal("Annualized Return : 34 %", form.Lbl13.Text)
        Ui.Dialogs(Sub() form.BTNRpt.PerformClick())
        Dim html As String = IO.File.ReadAllText(Path.Combine(Application.StartupPath, "ANZRPT.htm"))
        ' Three records; compounded over 181 days, 5000 to 5831 is 36.35 % a year and 4995 to 6660 is 78.63 %.
        Dim cell As String = "</td><td bordercolor='#EFEFEF'>"
        Assert.Contains("Records Processed" & cell & "3" & cell & "3<", html)
        Assert.Contains("Shares owned at end period" & cell & "236" & cell & "555<", html)
        Assert.Contains("Annual Return %</strong>" & cell & "<strong>36.35 %</strong>" & cell & "<strong>78.63 %<", html)
        form.Dispose()
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub RefusesToImportWithoutAFile()
        Dim form As Frm_ALZ = Nothing
        Assert.Equal({"Unable to locate Historical Data File"}, Ui.Dialogs(Sub() form = Analyze("")))
        Assert.False(form.BTNRpt.Enabled)
        form.Dispose()
    End Sub
End Class

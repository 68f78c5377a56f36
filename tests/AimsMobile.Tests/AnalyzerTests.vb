''' <summary>FRM_Analyzer: AIM against buy-and-hold on a price history.</summary>
Public Class AnalyzerTests

    Private Shared Function Analyze(ByVal file As String, ByVal cash As String) As FRM_Analyzer
        ' The three Next clicks pass the first page, the price file page and the cash page; the
        ' summary box is filled after the last one.
        Dim analyzer As New FRM_Analyzer()
        analyzer.Show()
        analyzer.Btn_Next.PerformClick()
        analyzer.DataFile.Text = file
        analyzer.Btn_Next.PerformClick()
        analyzer.Init_Cash.Text = cash
        analyzer.Btn_Next.PerformClick()
        Return analyzer
    End Function

    <Fact>
    Public Sub SummarisesAimAgainstBuyAndHold()
        Dim file As String = Ui.PriceHistory()
        Dim analyzer As FRM_Analyzer = Analyze(file, "10000")
        ' Bought 500 at 10, 75 at 8 and 427 at 5; sold 194 at 9 and 196 at 12 (see the AIM tests).
        For Each line As String In {"Aim Total Bot : 7735.00", "Aim Total Sold  : 4098.00", "Shares Owned : 612",
                                    "Aim's Profit (Loss) : 2483.00", "Simple Return : 25 %", "Aim Best Portfolio Value : 13707.00",
                                    "Buy/Hold Investor @ : (2007-07-02) :: 10000.00", "Buy/Hold Simple Return : 0 %"}
            ' Adding vbCrLf makes each expected line match whole, not as the start of a longer
            ' figure.
            Assert.Contains(line & vbCrLf, analyzer.SummaryBox.Text)
        Next
        analyzer.Dispose()
        ' 9996 buys 999 whole shares at 10, not 1000.
        analyzer = Analyze(file, "9996")
        For Each line As String In {"Buy/Hold Investor @ : (2007-07-02) :: 9990.00", "Buy/Hold Investor Shares Owned : 999"}
            Assert.Contains(line & vbCrLf, analyzer.SummaryBox.Text)
        Next
        analyzer.Dispose()
        IO.File.Delete(file)
    End Sub
End Class

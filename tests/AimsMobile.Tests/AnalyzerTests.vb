''' <summary>FRM_Analyzer: AIM against buy-and-hold on a price history.</summary>
Public Class AnalyzerTests

    <Fact>
    Public Sub SummarisesAimAgainstBuyAndHold()
        Dim file As String = Ui.PriceHistory()
        Dim analyzer As New FRM_Analyzer()
        analyzer.Show()
        analyzer.Btn_Next.PerformClick()
        analyzer.DataFile.Text = file
        analyzer.Btn_Next.PerformClick()
        analyzer.Init_Cash.Text = "10000"
        analyzer.Btn_Next.PerformClick()
        ' Bought 500 at 10, 75 at 8 and 427 at 5; sold 194 at 9 and 196 at 12 (see the AIM tests).
        For Each line As String In {"Aim Total Bot : 7735.00", "Aim Total Sold  : 4098.00", "Shares Owned : 612",
                                    "Aim's Profit (Loss) : 2483.00", "Simple Return : 25 %", "Aim Best Portfolio Value : 13707.00",
                                    "Buy/Hold Investor @ : (2007-07-02) :: 10000.00", "Buy/Hold Simple Return : 0 %"}
            Assert.Contains(line & vbCrLf, analyzer.SummaryBox.Text)
        Next
        analyzer.Dispose()
        IO.File.Delete(file)
    End Sub
End Class

''' <summary>PT_Wizard, behind the trial check: a trade row on a portfolio made by CP_Wizard.</summary>
Public Class UpdateTests

    ''' <summary>Types a new rate for each security and finishes the wizard.</summary>
    Private Shared Sub Update(ByVal ParamArray rates As String())
        Dim wizard As New PT_Wizard()
        wizard.Show()
        Assert.Equal("Growth", wizard.TP1_P_Name.Text)
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        Ui.Pump(Function() wizard.CPGrid.IsHandleCreated)
        ' From the last row up: each rate typed recomputes the order, and a smaller order left in
        ' "How much can you actually buy/sell" by a part-typed basket would replace AIM's figure.
        For row As Integer = rates.Length - 1 To 0 Step -1
            wizard.CPGrid.CurrentCell = New DataGridCell(row, 0)
            wizard.TB3_SecSR1.Text = rates(row)
            wizard.Add_Symbol.PerformClick()
        Next
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        wizard.Btn_Next.PerformClick()
    End Sub

    Private Shared Function Last(ByVal file As String, ByVal table As String, ParamArray columns As String()) As String()
        Dim row As DataRow = Ui.ReadData(file).Tables(table).Rows.Cast(Of DataRow)().Last()
        ' Figures are compared as numbers: "25.00" reads as "25".
        Return columns.Select(Function(c) If(IsNumeric(row(c)), CDec(row(c)).ToString("0.##"), row(c).ToString())).ToArray()
    End Function

    <Fact>
    Public Sub AFallBuysAndARiseSells()
        PortfolioTests.Growth().Btn_Next.PerformClick()
        Dim columns As String() = {"SN", "TRANS_ID", "TRANS_RATE", "STK_VALUE", "SAFE", "BUY_SELL_HOLD", "ADVICE", "MRKT_ORDER",
                                   "SHR_BOT", "SHR_SOLD", "SHR_OWNED", "CASH", "PORTFOLIO_CONTROL", "PORTFOLIO_VALUE"}
        ' 166 units at 25 are 4150, 830 under the control of 4980: buy 830 less the 415 safe.
        Update("15", "10")
        Assert.Equal({"2", "1", "25", "4150", "415", "Buy", "830", "415", "16", "0", "182", "5010", "5188", "9160"},
                     Last("P2G_Data.xml", "PORTFOLIO_GRAPH", columns))
        ' 182 units at 40 are 7280, 2092 over the control; the 16 bought at 25 are paid from cash.
        Update("25", "15")
        Assert.Equal({"3", "2", "40", "7280", "728", "Sell", "2092", "1364", "0", "34", "148", "4610", "5188", "11890"},
                     Last("P2G_Data.xml", "PORTFOLIO_GRAPH", columns))
        Assert.Equal({"2", "40"}, Last("P2GT_Data.xml", "PORTFOLIO_TRANS", "TRANS_ID", "TRANS_RATE"))
        Assert.Equal({"2", "IBM", "15"}, Last("P2GT_Data.xml", "PORTFOLIO_TRANS_DETAIL", "TRANS_ID", "SYMBOL_NAME", "SYMBOL_RATE"))
    End Sub
End Class

''' <summary>The portfolio jobs behind the activation check, driven through the forms' controls.</summary>
Public Class PortfolioTests

    ''' <summary>Types a value into a box and leaves it, as its LostFocus handler expects.</summary>
    Private Shared Sub TypeIn(ByVal box As TextBox, ByVal text As String, ByVal nextBox As Control)
        ' Focusing the box, then moving focus elsewhere, makes its LostFocus handler run with the
        ' new text; setting Text alone would not recompute anything.
        box.Focus()
        box.Text = text
        nextBox.Focus()
    End Sub

    ''' <summary>The demo data and, through Frm_CP, portfolio 2 "Growth": MSFT at 20, IBM at 10.</summary>
    Friend Shared Function Growth() As Frm_CP
        Mobile.DemoData()
        Dim wizard As New Frm_CP()
        wizard.Show()
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        wizard.TP2_PT.Text = "Growth"
        wizard.Btn_Next.PerformClick()
        wizard.Init_Cash.Text = "10000"
        wizard.Btn_Next.PerformClick()
        ' A third rate typed, then the row given up: its rate no longer counts.
        wizard.TB4_NoSec.SelectedIndex = 2
        TypeIn(wizard.TB4_SecSR3, "50", wizard.Brok_Comi)
        ' Index 1 means two securities. The rate 50 typed in the third box must then drop out, so
        ' the basket stays 20 + 10 = 30.
        wizard.TB4_NoSec.SelectedIndex = 1
        wizard.TB4_SecS1.Text = "MSFT"
        wizard.TB4_SecS2.Text = "IBM"
        TypeIn(wizard.TB4_SecSR1, "20", wizard.TB4_SecSR2)
        TypeIn(wizard.TB4_SecSR2, "10", wizard.Brok_Comi)
        wizard.Brok_Comi.Text = "10"
        wizard.Btn_Next.PerformClick()
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        Return wizard
    End Function

    ''' <summary>Frm_PV on "Growth" with the rates typed, up to its last page.</summary>
    Private Shared Function Update(ByVal ParamArray rates As String()) As Frm_PV
        Dim wizard As New Frm_PV()
        wizard.Show()
        wizard.Btn_Next.PerformClick()
        ' Index 1 selects the second portfolio, Growth, since the demo portfolio comes first.
        wizard.TP1_P_Name.SelectedIndex = 1
        wizard.Btn_Next.PerformClick()
        ' Each rate box is left for the other, so both LostFocus handlers run before the wizard
        ' moves on. The wizard is returned on its last page, unfinished.
        TypeIn(wizard.TB3_SecSR1, rates(0), wizard.TB3_SecSR2)
        TypeIn(wizard.TB3_SecSR2, rates(1), wizard.TB3_SecSR1)
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        Return wizard
    End Function

    Private Shared Function LastGraphRow(ParamArray columns As String()) As String()
        Dim row As DataRow = Ui.ReadData("P2G_Data.xml").Tables("PORTFOLIO_GRAPH").Rows.Cast(Of DataRow)().Last()
        ' Every requested column must hold a number, since CDec throws on text. "25.00" comes back
        ' as "25".
        Return columns.Select(Function(c) CDec(row(c)).ToString("0.##")).ToArray()
    End Function

    <Fact>
    Public Sub CreateWithTwoSecurities()
        Dim wizard As Frm_CP = Growth()
        ' 5000 buys 166 units at 30; the 20 left and the reserve less commission make 5010.
        Assert.Equal({"4980", "5010", "166"}, {wizard.TP5_PSV_V.Text, wizard.TP5_PCR_V.Text, wizard.TP5_SB_V.Text})
        wizard.Btn_Next.PerformClick()
        Dim portfolios As DataSet = Ui.ReadData("USR_P_Data.xml")
        Assert.Equal("Growth", portfolios.Tables("Portfolio").Rows(1)("Portfolio_Name"))
        Assert.Equal({"MSFT", "IBM"}, portfolios.Tables("Portfolio_Details").Select("Portfolio_ID = 2").Select(Function(r) r("Portfolio_Security_Name")))
        ' At creation PORTFOLIO_CONTROL equals the stock value, 4980, which the later trades are
        ' measured against.
        Assert.Equal({"4980", "498", "166", "5010", "4980"}, LastGraphRow("STK_VALUE", "SAFE", "SHR_OWNED", "CASH", "PORTFOLIO_CONTROL"))
        Assert.Equal(2, Ui.ReadData("P2GT_Data.xml").Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count)
    End Sub

    <Fact>
    Public Sub AnEmptyTitleIsRefused()
        Mobile.DemoData()
        Dim wizard As New Frm_CP()
        wizard.Show()
        ' Jumps to the title page, tab 2, with the title left empty. The refusal keeps the wizard
        ' on that tab.
        wizard.W_TC.SelectedIndex = 2
        Assert.Equal({"Portfolio Name Cannot Be Empty"}, Ui.Dialogs(Sub() wizard.Btn_Next.PerformClick()))
        Assert.Equal(2, wizard.W_TC.SelectedIndex)
        wizard.Dispose()
    End Sub

    ''' <summary>"Growth" after a fall to 25 (a buy) and a rise to 40 (a sale).</summary>
    Friend Shared Sub Traded()
        Growth().Btn_Next.PerformClick()
        Update("15", "10").Btn_Next.PerformClick()
        Update("25", "15").Btn_Next.PerformClick()
    End Sub

    <Fact>
    Public Sub AFallBuysAndARiseSells()
        Growth().Btn_Next.PerformClick()
        Dim columns As String() = {"TRANS_RATE", "STK_VALUE", "SAFE", "ADVICE", "MRKT_ORDER", "SHR_BOT", "SHR_SOLD", "SHR_OWNED", "CASH", "PORTFOLIO_CONTROL"}
        ' 166 units at 25 are 4150, 830 under the control: buy 830 less the 415 safe.
        Update("15", "10").Btn_Next.PerformClick()
        ' Row 0 is the opening row, so row 1 is the first update.
        Assert.Equal("Buy", Ui.ReadData("P2G_Data.xml").Tables("PORTFOLIO_GRAPH").Rows(1)("BUY_SELL_HOLD"))
        Assert.Equal({"25", "4150", "415", "830", "415", "16", "0", "182", "5010", "5188"}, LastGraphRow(columns))
        ' 182 units at 40 are 7280, 2092 over the control; the 16 bought at 25 are paid from cash.
        Update("25", "15").Btn_Next.PerformClick()
        Assert.Equal("Sell", Ui.ReadData("P2G_Data.xml").Tables("PORTFOLIO_GRAPH").Rows(2)("BUY_SELL_HOLD"))
        Assert.Equal({"40", "7280", "728", "2092", "1364", "0", "34", "148", "4610", "5188"}, LastGraphRow(columns))
        ' The cash available for the next trade counts the sale: 4610 and the 1364 sold.
        Dim wizard As Frm_PV = Update("25", "15")
        Assert.Equal("5974", wizard.TP4_lbl_IsCashAvail_V.Text)
        wizard.Dispose()
    End Sub

    <Fact>
    Public Sub AHalfSafeRoundsUp()
        Growth().Btn_Next.PerformClick()
        ' 166 units at 27.50 are 4565.00, and a tenth of that, 456.50, rounds up.
        Dim wizard As Frm_PV = Update("17.50", "10")
        Assert.Equal("457", wizard.SAFE.Text)
        wizard.Dispose()
    End Sub

    <Fact>
    Public Sub ReportSumsTheTrades()
        Traded()
        Dim report As New RPT_Frm()
        report.Show()
        ' Index 1 is Growth. The report is produced on the next page, and its summary text is
        ' checked line by line.
        report.TP0_P_Name.SelectedIndex = 1
        report.VD.Checked = True
        report.Btn_Next.PerformClick()
        ' 182 bought is the 166 opening units plus 16; 182 - 34 = 148 owned. The value 11890 less
        ' the 10000 put in is 1890, about 19 %.
        For Each line As String In {"Portfolio Name :Growth", "Total Bot :182", "Total Sold :34", "Shares Owned :148",
                                    "Reserve Cash :5970", "Current Portfolio Value :11890", "Profit or (Loss) :1890",
                                    "Simple Return % :19", "Action : Sell"}
            Assert.Contains(line & vbCrLf, report.SummaryBox.Text)
        Next
        report.Dispose()
    End Sub

    ''' <summary>Takes Frm_Exp_Imp through its file page with the given file.</summary>
    Private Shared Function ToFile(ByVal import As Boolean, ByVal file As String) As Frm_Exp_Imp
        Dim wizard As New Frm_Exp_Imp()
        wizard.Show()
        wizard.Btn_Next.PerformClick()
        wizard.RD1.Checked = import
        wizard.Btn_Next.PerformClick()
        If Not import Then
            ' Export first asks which portfolio to take. Index 1 is Growth; import skips this
            ' page.
            wizard.TP2_P_Name.SelectedIndex = 1
            wizard.Btn_Next.PerformClick()
        End If
        wizard.DataFile.Text = file
        wizard.Btn_Next.PerformClick()
        Return wizard
    End Function

    Private Shared Sub ExportImport(ByVal import As Boolean, ByVal file As String)
        Dim wizard As Frm_Exp_Imp = ToFile(import, file)
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        wizard.Btn_Next.PerformClick()
    End Sub

    <Fact>
    Public Sub ExportedPortfolioImportsWithBothSecurities()
        Growth().Btn_Next.PerformClick()
        Dim wizard As Frm_Exp_Imp = Nothing
        Assert.Equal({"Invalid / Missing Data File [Exported.Xml]"}, Ui.Dialogs(Sub() wizard = ToFile(False, "")))
        Assert.Equal(3, wizard.Exp_Tab.SelectedIndex)
        wizard.Dispose()
        Dim file As String = Path.Combine(Path.GetTempPath(), "aims-export.xml")
        ExportImport(False, file)
        ExportImport(True, file)
        Dim portfolios As DataSet = Ui.ReadData("USR_P_Data.xml")
        ' Single() also proves that exactly one portfolio got ID 3.
        Assert.Equal("EXP/IMP-Growth", portfolios.Tables("Portfolio").Select("Portfolio_ID = 3").Single()("Portfolio_Name"))
        Assert.Equal({"MSFT", "IBM"}, portfolios.Tables("Portfolio_Details").Select("Portfolio_ID = 3").Select(Function(r) r("Portfolio_Security_Name")))
        Assert.Equal(2, Ui.ReadData("P3GT_Data.xml").Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count)
        ' Growth has no trades after its opening, so only the one graph row is carried over.
        Assert.Equal(1, Ui.ReadData("P3G_Data.xml").Tables("PORTFOLIO_GRAPH").Rows.Count)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub AboutShowsItsTextAndExitCloses()
        Mobile.DemoData()
        Dim main As New MainFrm()
        Ui.Dialogs(Sub() main.Show())
        Dim about As String = ""
        ' The About form is caught as a dialog. Its text is read before the callback closes it.
        Ui.Dialogs(Sub() main.Mnu_AboutAims.PerformClick(), DialogResult.OK,
                   Sub(f)
                       about = CType(f, FrmAbout).AbtTxt.Text
                       f.Close()
                   End Sub)
        Assert.StartsWith("AIMOTIONLESS INVESTMENTS MANAGER uses the same algorithms", about)
        main.MnuExit.PerformClick()
        ' Exit hides the main form; the test only checks that it is no longer visible.
        Assert.False(main.Visible)
    End Sub
End Class

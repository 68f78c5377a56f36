''' <summary>The portfolio jobs, driven through the wizards' own controls and buttons.</summary>
Public Class PortfolioTests

    ''' <summary>Runs CP_Wizard to its summary page: conservative, 10000 cash, 10 commission.</summary>
    Friend Shared Function CreatePortfolio(ByVal name As String, ByVal addSecurities As Action(Of CP_Wizard)) As CP_Wizard
        Dim wizard As New CP_Wizard()
        wizard.Show()
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        wizard.TP2_PT.Text = name
        wizard.Btn_Next.PerformClick()
        wizard.Init_Cash.Text = "10000"
        wizard.Btn_Next.PerformClick()
        Application.DoEvents()
        addSecurities(wizard)
        wizard.Brok_Comi.Text = "10"
        wizard.Btn_Next.PerformClick()
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        Return wizard
    End Function

    Friend Shared Sub TypeIn(ByVal wizard As CP_Wizard, ByVal symbol As String, ByVal rate As String)
        wizard.TB4_SecS1.Text = symbol
        wizard.TB4_SecSR1.Text = rate
        wizard.Add_Symbol.PerformClick()
    End Sub

    Private Shared Function Row(ByVal file As String, ByVal table As String, ByVal id As Integer) As DataRow
        Return Ui.ReadData(file).Tables(table).Select("PORTFOLIO_ID = " & id).Last()
    End Function

    <Fact>
    Public Sub CreateWithTypedSecurities()
        Ui.FreshData()
        Dim main As New MainFrm()
        main.Show()
        Dim wizard As CP_Wizard = CreatePortfolio("Growth", Sub(w)
                                                               TypeIn(w, "MSFT", "20")
                                                               TypeIn(w, "IBM", "10")
                                                           End Sub)
        ' 5000 buys 166 units at 30; the 20 left and the reserve less commission make 5010.
        Assert.Equal("4980", wizard.TP5_PSV_V.Text)
        Assert.Equal("5010", wizard.TP5_PCR_V.Text)
        Assert.Equal("9990", wizard.TP5_PV_V.Text)
        Assert.Equal("166", wizard.TP5_SB_V.Text)
        wizard.Btn_Next.PerformClick()
        Dim portfolio As DataRow = Row("USR_P_Data.xml", "Portfolio", 2)
        Assert.Equal("Growth", portfolio("Portfolio_Name"))
        Assert.Equal("None", portfolio("Portfolio_Description"))
        Assert.Equal("2", portfolio("Portfolio_Security"))
        Assert.Equal("30.00", portfolio("Portfolio_STK_Rate"))
        Assert.Equal({"MSFT", "IBM"}, Ui.ReadData("USR_P_Data.xml").Tables("Portfolio_Details").Select("PORTFOLIO_ID = 2").Select(Function(r) r("Portfolio_Security_Name")))
        Dim graph As DataRow = Row("P2G_Data.xml", "PORTFOLIO_GRAPH", 2)
        Assert.Equal({"4980", "498", "166", "5010", "9990", "9990.00", "Buy"},
                     {graph("STK_VALUE"), graph("SAFE"), graph("SHR_OWNED"), graph("CASH"), graph("PORTFOLIO_VALUE"), graph("LSI_PORTFOLIO_VALUE"), graph("BUY_SELL_HOLD")})
        Assert.Equal(2, Ui.ReadData("P2GT_Data.xml").Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub CreateWithImportedSecurities()
        Ui.FreshData()
        Dim main As New MainFrm()
        main.Show()
        Dim csv As String = Path.GetTempFileName()
        File.WriteAllLines(csv, {"MSFT,27.50", "", "IBM,96.25"})
        Dim opened As New List(Of String)
        Dim wizard As CP_Wizard = CreatePortfolio("Imported", Sub(w)
                                                                 w.RDBSec1.Checked = True
                                                                 Ui.Dialogs(Sub() Ui.Click(w.LblSampleCSV), DialogResult.OK,
                                                                            Sub(f)
                                                                                opened.Add(f.GetType().Name)
                                                                                f.Close()
                                                                            End Sub)
                                                                 w.DataFile.Text = csv
                                                                 w.Imp_Symbol.PerformClick()
                                                             End Sub)
        Assert.Equal({"CSV_Sample"}, opened)
        Assert.Equal("Total Securities : 2", wizard.TP4ToTSec.Text)
        wizard.Btn_Next.PerformClick()
        Assert.Equal("123.75", Row("USR_P_Data.xml", "Portfolio", 2)("Portfolio_STK_Rate"))
        Assert.True(File.Exists(Ui.DataFile("P2G_Data.xml")))
        File.Delete(csv)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub InitialCashOfAHundredIsRefused()
        Dim wizard As New CP_Wizard()
        wizard.Show()
        wizard.W_TC.SelectedIndex = 3
        wizard.Init_Cash.Text = "100"
        Assert.Equal({"Initial Invested Cash Must Be Greater Then 100 "}, Ui.Dialogs(Sub() wizard.Btn_Next.PerformClick()))
        Assert.Equal(3, wizard.W_TC.SelectedIndex)
        wizard.Dispose()
    End Sub
End Class

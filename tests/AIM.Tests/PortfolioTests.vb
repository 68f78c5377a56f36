''' <summary>The portfolio jobs, driven through the wizards' own controls and buttons.</summary>
Public Class PortfolioTests

    ''' <summary>Runs CP_Wizard to its summary page: conservative, 10000 cash, 10 commission.</summary>
    Friend Shared Function CreatePortfolio(ByVal name As String, ByVal addSecurities As Action(Of CP_Wizard)) As CP_Wizard
        ' Each Next click moves the wizard one page on. The first two clicks keep the defaults of
        ' the opening pages, and the next three fill the name, cash and securities pages in turn.
        ' The last Next, after the commission, lands on the summary page. Callers must click Next
        ' once more to write the portfolio to the Data folder.
        Dim wizard As New CP_Wizard()
        wizard.Show()
        wizard.Btn_Next.PerformClick()
        wizard.Btn_Next.PerformClick()
        wizard.TP2_PT.Text = name
        wizard.Btn_Next.PerformClick()
        wizard.Init_Cash.Text = "10000"
        wizard.Btn_Next.PerformClick()
        ' Window messages still queued from the page change run here, before the callback starts
        ' typing into the securities page.
        Application.DoEvents()
        ' The callback runs while the wizard stands on the securities page. The commission box is
        ' set only after the callback returns, so callbacks never need to fill it.
        addSecurities(wizard)
        wizard.Brok_Comi.Text = "10"
        wizard.Btn_Next.PerformClick()
        ' The Next button reads "&Finish" only on the summary page, so this confirms every page
        ' before it accepted its input.
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        Return wizard
    End Function

    ''' <summary>
    ''' Adds one security the way a user would, through the two boxes and the Add button. The rate
    ''' stays text, as typed, so the wizard does its own parsing.
    ''' </summary>
    Friend Shared Sub TypeIn(ByVal wizard As CP_Wizard, ByVal symbol As String, ByVal rate As String)
        wizard.TB4_SecS1.Text = symbol
        wizard.TB4_SecSR1.Text = rate
        wizard.Add_Symbol.PerformClick()
    End Sub

    Private Shared Function Row(ByVal file As String, ByVal table As String, ByVal id As Integer) As DataRow
        ' The file is read afresh on each call. The rows are filtered by PORTFOLIO_ID, and Last()
        ' takes the most recent match; it throws if no row has that ID.
        Return Ui.ReadData(file).Tables(table).Select("PORTFOLIO_ID = " & id).Last()
    End Function

    ''' <summary>The Data folder as MainFrm writes it on a first start: the demo portfolio alone.</summary>
    Friend Shared Sub DemoData()
        ' FreshData resets the Data folder. Showing MainFrm then writes the demo portfolio with ID
        ' 1, so the next portfolio a test creates gets ID 2.
        Ui.FreshData()
        Dim main As New MainFrm()
        main.Show()
        main.Dispose()
    End Sub

    ''' <summary>The demo data and portfolio 2, "Growth": MSFT at 20 and IBM at 10, ready to finish.</summary>
    Friend Shared Function Growth() As CP_Wizard
        DemoData()
        ' The rates add up to 20 + 10 = 30, the basket rate that the summary page prices the units
        ' at.
        Return CreatePortfolio("Growth", Sub(w)
                                             TypeIn(w, "MSFT", "20")
                                             TypeIn(w, "IBM", "10")
                                         End Sub)
    End Function

    <Fact>
    Public Sub CreateWithTypedSecurities()
        Dim wizard As CP_Wizard = Growth()
        ' 5000 buys 166 units at 30; the 20 left and the reserve less commission make 5010.
        Assert.Equal("4980", wizard.TP5_PSV_V.Text)
        Assert.Equal("5010", wizard.TP5_PCR_V.Text)
        ' The portfolio value is stock plus cash: 4980 + 5010 = 9990.
        Assert.Equal("9990", wizard.TP5_PV_V.Text)
        Assert.Equal("166", wizard.TP5_SB_V.Text)
        ' Finish writes USR_P_Data.xml and portfolio 2's graph and transaction files, P2G_Data.xml
        ' and P2GT_Data.xml, which the rest of the test reads.
        wizard.Btn_Next.PerformClick()
        Dim portfolio As DataRow = Row("USR_P_Data.xml", "Portfolio", 2)
        Assert.Equal("Growth", portfolio("Portfolio_Name"))
        Assert.Equal("None", portfolio("Portfolio_Description"))
        ' Portfolio_Security holds the number of securities, and Portfolio_STK_Rate holds their
        ' summed rate with two decimals.
        Assert.Equal("2", portfolio("Portfolio_Security"))
        Assert.Equal("30.00", portfolio("Portfolio_STK_Rate"))
        Assert.Equal({"MSFT", "IBM"}, Ui.ReadData("USR_P_Data.xml").Tables("Portfolio_Details").Select("PORTFOLIO_ID = 2").Select(Function(r) r("Portfolio_Security_Name")))
        Dim graph As DataRow = Row("P2G_Data.xml", "PORTFOLIO_GRAPH", 2)
        ' SAFE is a tenth of the stock value, 4980 / 10 = 498. The graph row repeats the summary
        ' page's figures and marks the opening trade as a Buy.
        Assert.Equal({"4980", "498", "166", "5010", "9990", "9990.00", "Buy"},
                     {graph("STK_VALUE"), graph("SAFE"), graph("SHR_OWNED"), graph("CASH"), graph("PORTFOLIO_VALUE"), graph("LSI_PORTFOLIO_VALUE"), graph("BUY_SELL_HOLD")})
        ' The transaction detail table has one row per security.
        Assert.Equal(2, Ui.ReadData("P2GT_Data.xml").Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count)
    End Sub

    <Fact>
    Public Sub RemoveTakesOutTheCurrentSecurity()
        DemoData()
        Dim wizard As CP_Wizard = CreatePortfolio("Trimmed", Sub(w)
                                                                For Each symbol As String In {"AAPL", "GE", "XOM"}
                                                                    TypeIn(w, symbol, "10")
                                                                Next
                                                                ' DataGridCell(1, 0) makes the second row, GE,
                                                                ' current, so Delete removes GE and leaves AAPL and
                                                                ' XOM.
                                                                w.CPGrid.CurrentCell = New DataGridCell(1, 0)
                                                                w.TP4BTN_Del.PerformClick()
                                                                Assert.Equal({"AAPL", "XOM"}, {w.CPGrid(0, 0), w.CPGrid(1, 0)})
                                                                ' The row before the removed one is current now.
                                                                w.TP4BTN_Del.PerformClick()
                                                                Assert.Equal("XOM", w.CPGrid(0, 0))
                                                                ' Emptied, then filled again.
                                                                w.TP4BTN_Del.PerformClick()
                                                                For Each symbol As String In {"IBM", "KO"}
                                                                    TypeIn(w, symbol, "10")
                                                                Next
                                                                ' With IBM and KO typed in, row 1 is KO. Deleting it
                                                                ' leaves IBM alone, and that is all Finish may
                                                                ' write.
                                                                w.CPGrid.CurrentCell = New DataGridCell(1, 0)
                                                                w.TP4BTN_Del.PerformClick()
                                                            End Sub)
        wizard.Btn_Next.PerformClick()
        Assert.Equal({"IBM"}, Ui.ReadData("USR_P_Data.xml").Tables("Portfolio_Details").Select("PORTFOLIO_ID = 2").Select(Function(r) r("Portfolio_Security_Name")))
    End Sub

    <Fact>
    Public Sub CreateWithImportedSecurities()
        DemoData()
        Dim csv As String = Path.GetTempFileName()
        ' The blank middle line checks that the import skips empty lines; the two filled lines
        ' still give two securities.
        File.WriteAllLines(csv, {"MSFT,27.50", "", "IBM,96.25"})
        Dim opened As New List(Of String)
        Dim wizard As CP_Wizard = CreatePortfolio("Imported", Sub(w)
                                                                 w.RDBSec1.Checked = True
                                                                 ' Clicking the sample label opens a form rather than
                                                                 ' a message. The callback records the form's type
                                                                 ' name and closes it, and OK is given as the answer.
                                                                 Ui.Dialogs(Sub() Ui.Click(w.LblSampleCSV), DialogResult.OK,
                                                                            Sub(f)
                                                                                opened.Add(f.GetType().Name)
                                                                                f.Close()
                                                                            End Sub)
                                                                 ' A path to a missing file makes Import show the
                                                                 ' read error, with the path quoted, and add no
                                                                 ' securities.
                                                                 w.DataFile.Text = csv & ".gone"
                                                                 Assert.Equal({"Kindly browse the data file, Error as : Could not find file """ & csv & ".gone"""},
                                                                              Ui.Dialogs(Sub() w.Imp_Symbol.PerformClick()))
                                                                 w.DataFile.Text = csv
                                                                 w.Imp_Symbol.PerformClick()
                                                             End Sub)
        Assert.Equal({"CSV_Sample"}, opened)
        Assert.Equal("Total Securities : 2", wizard.TP4ToTSec.Text)
        wizard.Btn_Next.PerformClick()
        ' The imported rates add up: 27.50 + 96.25 = 123.75.
        Assert.Equal("123.75", Row("USR_P_Data.xml", "Portfolio", 2)("Portfolio_STK_Rate"))
        Assert.True(File.Exists(Ui.DataFile("P2G_Data.xml")))
        File.Delete(csv)
    End Sub

    <Fact>
    Public Sub InitialCashOfAHundredIsRefused()
        Dim wizard As New CP_Wizard()
        wizard.Show()
        ' Jumps straight to the cash page, tab 3, without going through the earlier pages. A cash
        ' of 100 fails because the check wants more than 100, and the wizard stays on tab 3.
        wizard.W_TC.SelectedIndex = 3
        wizard.Init_Cash.Text = "100"
        Assert.Equal({"Initial Invested Cash Must Be Greater Then 100 "}, Ui.Dialogs(Sub() wizard.Btn_Next.PerformClick()))
        Assert.Equal(3, wizard.W_TC.SelectedIndex)
        wizard.Dispose()
    End Sub

    <Fact>
    Public Sub EditRenamesAndRefusesAnEmptyName()
        Growth().Btn_Next.PerformClick()
        Dim manager As New PT_Manager()
        manager.Show()
        Assert.Equal("Growth", manager.PM_PT.Text)
        ' A single space counts as empty, so the name must be trimmed before the check.
        manager.PM_PT.Text = " "
        Assert.Equal({"Portfolio Name Cannot Be Empty"}, Ui.Dialogs(Sub() manager.BTN_Save.PerformClick()))
        manager.PM_PT.Text = "Income"
        ' An empty description is stored as "None", as it is on creation.
        manager.PM_PD.Text = ""
        manager.BTN_Save.PerformClick()
        Dim portfolio As DataRow = Row("USR_P_Data.xml", "Portfolio", 2)
        Assert.Equal({"Income", "None"}, {portfolio("Portfolio_Name"), portfolio("Portfolio_Description")})
    End Sub

    ''' <summary>Takes Frm_ExpImp through its file page with the given file.</summary>
    Private Shared Function ToFile(ByVal import As Boolean, ByVal file As String) As Frm_ExpImp
        Dim wizard As New Frm_ExpImp()
        wizard.Show()
        ' On export, one more Next passes a page that import skips. The final Next checks the file
        ' path: with a valid path it reaches Finish, and with an empty one it shows an error and
        ' stays on the file page.
        wizard.Btn_Next.PerformClick()
        wizard.RD1.Checked = import
        wizard.Btn_Next.PerformClick()
        If Not import Then wizard.Btn_Next.PerformClick()
        wizard.DataFile.Text = file
        wizard.Btn_Next.PerformClick()
        Return wizard
    End Function

    Private Shared Sub ExportImport(ByVal import As Boolean, ByVal file As String)
        Dim wizard As Frm_ExpImp = ToFile(import, file)
        Assert.Equal("&Finish", wizard.Btn_Next.Text)
        wizard.Btn_Next.PerformClick()
    End Sub

    Private Shared Function Rows(ByVal table As DataTable) As IEnumerable(Of String)
        ' Every column but the portfolio's ID, which the import renumbers.
        Return table.Rows.Cast(Of DataRow)().Select(
            Function(r) String.Join("|", table.Columns.Cast(Of DataColumn)().Where(Function(c) c.ColumnName <> "PORTFOLIO_ID").Select(Function(c) r(c))))
    End Function

    <Fact>
    Public Sub ExportedPortfolioImportsUnderTheNextID()
        Growth().Btn_Next.PerformClick()
        Dim wizard As Frm_ExpImp = Nothing
        ' ToFile runs inside Dialogs so the message is captured; wizard is assigned in the lambda
        ' and still usable afterwards.
        Assert.Equal({"Invalid / Missing Data File [Exported.Xml]"}, Ui.Dialogs(Sub() wizard = ToFile(False, "")))
        Assert.Equal(3, wizard.Exp_Tab.SelectedIndex)
        wizard.Dispose()
        Dim file As String = Path.Combine(Path.GetTempPath(), "aim-export.xml")
        ExportImport(False, file)
        ' Importing the file exported from portfolio 2 creates portfolio 3, whose name gets the
        ' "EXP/IMP-" prefix.
        ExportImport(True, file)
        Assert.Equal("EXP/IMP-Growth", Row("USR_P_Data.xml", "Portfolio", 3)("Portfolio_Name"))
        Assert.Equal(2, Ui.ReadData("USR_P_Data.xml").Tables("Portfolio_Details").Select("PORTFOLIO_ID = 3").Length)
        ' Portfolio 3's graph and transaction files must match portfolio 2's row for row. Only
        ' PORTFOLIO_ID differs, and it is 3 throughout.
        For Each name As String In {"G_Data.xml", "GT_Data.xml"}
            Dim exported As DataSet = Ui.ReadData("P2" & name)
            Dim imported As DataSet = Ui.ReadData("P3" & name)
            For Each table As DataTable In exported.Tables
                Assert.Equal(Rows(table), Rows(imported.Tables(table.TableName)))
                Assert.All(imported.Tables(table.TableName).Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("3", r("PORTFOLIO_ID")))
            Next
        Next
        ' A portfolio without trades or securities leaves those tables out of its exported file.
        Dim bare As DataSet = New DataSet()
        bare.ReadXml(file)
        For Each name As String In {"Portfolio_Details", "PORTFOLIO_TRANS", "PORTFOLIO_TRANS_DETAIL"}
            bare.Tables.Remove(name)
        Next
        bare.WriteXml(file)
        ExportImport(True, file)
        Assert.Equal("EXP/IMP-Growth", Row("USR_P_Data.xml", "Portfolio", 4)("Portfolio_Name"))
        ' Even without the removed tables, the import writes portfolio 4's graph file with one
        ' row.
        Assert.Equal(1, Ui.ReadData("P4G_Data.xml").Tables("PORTFOLIO_GRAPH").Rows.Count)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ReportSumsTheDemoPortfolio()
        DemoData()
        Dim report As New FRM_P_Trans_Det()
        report.Show()
        ' Mono 6.8 hands no document to xdg-open: Process.Start refuses the written report.
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() report.BTN_New.PerformClick())
        ' The report is written to the Data folder before Process.Start fails, so its text can
        ' still be checked.
        Dim html As String = File.ReadAllText(Ui.DataFile("Report.htm"))
        ' Twelve rows; bought 75+427+490+543+653, sold 424+226+582; 16934 against 10000 put in.
        Assert.Contains("1-Dec-06", html)
        ' Each figure includes its cell markup so the value is matched in its own cell. The last
        ' one ends at "<" so that 69 cannot be the start of a longer number; 6934 / 10000 gives 69
        ' %.
        For Each figure As String In {"Total Bot : </td><td nowrap=""nowrap"" bordercolor=""#F8F8F8"">2188",
                                      "Total Sold : </td><td nowrap=""nowrap"" bordercolor=""#F8F8F8"">1232",
                                      "(Loss) : </td><td nowrap=""nowrap"" bordercolor=""#F8F8F8"">6934",
                                      "Simple Return : </td><td nowrap=""nowrap"" bordercolor=""#F8F8F8"">69<"}
            Assert.Contains(figure, html)
        Next
        report.Dispose()
    End Sub
End Class

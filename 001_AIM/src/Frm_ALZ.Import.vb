' Imports a price history file and replays it in a grid to simulate an investment run. The new-run
' button validates the symbol, file and starting cash through Imp_Validate, which leaves the first
' failing check in ErrNumber for Show_Err to report. On success it copies the chosen file to
' FilePath, rebuilds the grid headings and calls ReadFromFiles. ReadFromFiles fills one grid row
' per price line in reverse file order, seeds row 1 with Call_First_Transaction, hands each later
' row to All_Transaction and refreshes the summary after every row. The totals Tbot, TSold, TPV
' and TMIC are reset before each run, and this code re-enables the report buttons only after the
' whole file is processed without error.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1FlexGrid.XlsExport
Imports C1.C1Excel
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the quote site in Explorer, maximized and focused, without waiting for it to close; if
    ''' Shell throws, for example because explorer.exe cannot be started, the address is shown to
    ''' the user instead.
    ''' </summary>
    Private Sub BTN_Internet_symbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Internet_symbol.Click
        Try
            Shell("explorer.exe http://finance.yahoo.com/l", vbMaximizedFocus, False)
        Catch ex As Exception
            Call DisplayMessage("Explorer Not Found.Visit: http://finance.yahoo.com/l ", 2)
        End Try
    End Sub
    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, leaving its code in the
    ''' shared ErrNumber for Show_Err: 1 empty symbol, 2 empty or missing data file, 3 empty cash,
    ''' 31 non-numeric cash, 32 cash below 100. ErrNumber is reset to 0 first, so a passing call
    ''' clears any earlier code.
    ''' </summary>
    Private Function Imp_Validate() As Boolean
        ErrNumber = 0
        Imp_Validate = True
        If Trim(Symbol.Text).Length = 0 Then
            ErrNumber = 1
            Imp_Validate = False
        ElseIf Trim(DataFile.Text).Length = 0 Then
            ErrNumber = 2
            Imp_Validate = False
        ElseIf Not System.IO.File.Exists(Trim(DataFile.Text)) Then
            ErrNumber = 2
            Imp_Validate = False
        ElseIf Trim(IntCash.Text).Length = 0 Then
            ErrNumber = 3
            Imp_Validate = False
        ElseIf Not (IsNumeric(Trim(IntCash.Text))) Then
            ErrNumber = 31
            Imp_Validate = False
        ElseIf CDbl(Trim(IntCash.Text)) < 100 Then
            ErrNumber = 32
            Imp_Validate = False
        End If
        Return Imp_Validate
    End Function

    ''' <summary>
    ''' Maps ErrNumber to a message and moves focus to the control to correct; code 2 focuses the
    ''' browse button rather than the text box. An unknown code, including 0, leaves ErrMain empty
    ''' so no message is shown.
    ''' </summary>
    Private Sub Show_Err()
        Dim ErrMain As String = ""
        If ErrNumber = 1 Then
            ErrMain = "Symbol Cannot Be Empty"
            Symbol.Focus()
        ElseIf ErrNumber = 2 Then
            ErrMain = "Unable to locate Historical Data File"
            Btn_Browse.Focus()
        ElseIf ErrNumber = 3 Then
            ErrMain = "Initial Invested Cash cannot be empty"
            IntCash.Focus()
        ElseIf ErrNumber = 31 Then
            ErrMain = "Initial Invested Cash must be numeric only"
            IntCash.Focus()
        ElseIf ErrNumber = 32 Then
            ErrMain = "Initial Invested Cash must be greater then 100.00"
            IntCash.Focus()
        End If
        If Trim(ErrMain).Length <> 0 Then
            DisplayMessage(ErrMain, 2)
        End If
        ErrMain = Nothing
    End Sub

    ''' <summary>
    ''' Each input's focus handlers swap Lbl_Help and Lbl_Import: gaining focus shows a hint and
    ''' hides the import label, losing focus hides and clears the hint and shows the import label
    ''' again.
    ''' </summary>
    Private Sub Symbol_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Symbol.GotFocus
        Lbl_Help.Text = "Type Security Symbol, you can download the historical data file by clicking on the Explorer button next to the Binocular button. Make sure symbol is correct"
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub Symbol_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Symbol.LostFocus
        Lbl_Help.Visible = False
        Lbl_Import.Visible = True
        Lbl_Help.Text = ""
    End Sub

    Private Sub DataFile_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFile.GotFocus
        Lbl_Help.Text = "Browse to the downloaded Historcial Date File. Only Yahoo Historical Data File [CSV] Format is importable"
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub DataFile_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataFile.LostFocus
        Lbl_Help.Visible = False
        Lbl_Import.Visible = True
        Lbl_Help.Text = ""
    End Sub

    Private Sub IntCash_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntCash.GotFocus
        Lbl_Help.Text = "Type initial cash investment."
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub IntCash_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntCash.LostFocus
        Lbl_Help.Visible = False
        Lbl_Help.Text = ""
        Lbl_Import.Visible = True
    End Sub

    Private Sub RD1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD1.GotFocus
        Lbl_Help.Text = "Conservative Mode: Initial Investment will be divided on 50% bases in reserve cash and stock cash."
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
    End Sub

    Private Sub RD1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD1.LostFocus
        Lbl_Help.Visible = False
        Lbl_Help.Text = ""
        Lbl_Import.Visible = True
    End Sub

    Private Sub RD0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD0.GotFocus
        Lbl_Help.Text = "Aggressive Mode: Initial Investment will be divided 20% to reserve cash and 80% to stock purchasing cash"
        Lbl_Help.Visible = True
        Lbl_Import.Visible = False
        Lbl_Import.Visible = False
    End Sub

    Private Sub RD0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD0.LostFocus
        Lbl_Help.Visible = False
        Lbl_Help.Text = ""
        Lbl_Import.Visible = True
    End Sub


    ''' <summary>
    ''' Only a confirmed dialog changes DataFile; cancelling keeps the previous path.
    ''' </summary>
    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            DataFile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BTN_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_New.Click
        If Imp_Validate() = True Then
            ' A report from an earlier run is removed so it cannot be shown alongside the new
            ' data.
            If File.Exists(Application.StartupPath & "\ANZRPT.htm") = True Then
                System.IO.File.Delete(Application.StartupPath & "\ANZRPT.htm")
            End If
            ' Run totals start from zero for each import; Call_First_Transaction adds to Tbot
            ' rather than assigning it.
            Tbot = 0
            TSold = 0
            TPV = 0
            TMIC = 0
            ' Report buttons stay disabled here until ReadFromFiles finishes the whole file.
            BTNRpt.Enabled = False
            RptDet.Enabled = False
            Try
                ' File.Copy without overwrite throws when the target exists, so the previous
                ' working copy is deleted first.
                If System.IO.File.Exists(FilePath) = True Then
                    System.IO.File.Delete(FilePath)
                End If
                System.IO.File.Copy(DataFile.Text, FilePath)
                AnalyzerGrid.Clear()
                Analyzer_Grid_Heads()
                ' Keeps only the heading row so ReadFromFiles adds data rows starting at index 1.
                AnalyzerGrid.Rows.Count = 1
                ReadFromFiles()
            Catch ex As Exception
                Call DisplayMessage("Aim's Internal Error as : " & ex.Message, 1)
            End Try
        Else
            Call Show_Err()
        End If
    End Sub

    ''' <summary>
    ''' Sets the heading row (row 0) for the 20 columns the run uses, 0 through 19. Columns 4, 9,
    ''' 11, 13 and 16 to 19 receive values but are hidden; visible columns get a fixed width and
    ''' centred text.
    ''' </summary>
    Private Sub Analyzer_Grid_Heads()
        AnalyzerGrid.Cols(0).Visible = True
        AnalyzerGrid(0, 0) = "S/N"
        AnalyzerGrid.Cols(0).WidthDisplay = 23
        AnalyzerGrid.Cols(0).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(0).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(1).Visible = True
        AnalyzerGrid(0, 1) = "Date"
        AnalyzerGrid.Cols(1).WidthDisplay = 60
        AnalyzerGrid.Cols(1).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(1).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(2).Visible = True
        AnalyzerGrid(0, 2) = "Rate"
        AnalyzerGrid.Cols(2).WidthDisplay = 60
        AnalyzerGrid.Cols(2).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(2).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(3).Visible = True
        AnalyzerGrid(0, 3) = "STK Value"
        AnalyzerGrid.Cols(3).WidthDisplay = 70
        AnalyzerGrid.Cols(3).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(3).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(4).Visible = False
        AnalyzerGrid(0, 4) = "Safe"
        AnalyzerGrid.Cols(5).Visible = True
        AnalyzerGrid(0, 5) = "SHR Owned"
        AnalyzerGrid.Cols(5).WidthDisplay = 80
        AnalyzerGrid.Cols(5).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(5).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(6).Visible = True
        AnalyzerGrid(0, 6) = "SHR Bot"
        AnalyzerGrid.Cols(6).WidthDisplay = 55
        AnalyzerGrid.Cols(6).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(6).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(7).Visible = True
        AnalyzerGrid(0, 7) = "SHR Sold"
        AnalyzerGrid.Cols(7).WidthDisplay = 61
        AnalyzerGrid.Cols(7).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(7).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(8).Visible = True
        AnalyzerGrid(0, 8) = "Cash"
        AnalyzerGrid.Cols(8).WidthDisplay = 70
        AnalyzerGrid.Cols(8).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(8).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(9).Visible = False
        AnalyzerGrid(0, 9) = "Portfolio Control"
        AnalyzerGrid.Cols(10).Visible = True
        AnalyzerGrid(0, 10) = "Action"
        AnalyzerGrid.Cols(10).WidthDisplay = 75
        AnalyzerGrid.Cols(10).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(10).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(11).Visible = False
        AnalyzerGrid(0, 11) = "Advice"
        AnalyzerGrid.Cols(12).Visible = True
        AnalyzerGrid(0, 12) = "MRKT Order"
        AnalyzerGrid.Cols(12).WidthDisplay = 80
        AnalyzerGrid.Cols(12).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(12).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(13).Visible = False
        AnalyzerGrid(0, 13) = "MRKT Order Below"
        AnalyzerGrid.Cols(14).Visible = True
        AnalyzerGrid(0, 14) = "Portfolio Value"
        AnalyzerGrid.Cols(14).WidthDisplay = 100
        AnalyzerGrid.Cols(14).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(14).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(15).Visible = True
        AnalyzerGrid(0, 15) = "B.H. Investor"
        AnalyzerGrid.Cols(15).WidthDisplay = 94
        AnalyzerGrid.Cols(15).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(15).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(16).Visible = False
        AnalyzerGrid(0, 16) = "AIMMAXGain"
        AnalyzerGrid.Cols(16).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(16).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(17).Visible = False
        AnalyzerGrid(0, 17) = "AIMMinGain"
        AnalyzerGrid.Cols(17).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(17).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(18).Visible = False
        AnalyzerGrid(0, 18) = "LSIMaxGain"
        AnalyzerGrid.Cols(18).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(18).TextAlignFixed = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(19).Visible = False
        AnalyzerGrid(0, 19) = "LSIMinGain"
        AnalyzerGrid.Cols(19).TextAlign = TextAlignEnum.CenterCenter
        AnalyzerGrid.Cols(19).TextAlignFixed = TextAlignEnum.CenterCenter
    End Sub

    ''' <summary>
    ''' Reads the working copy at FilePath into memory, then builds the grid from it. The first line
    ''' is read and discarded as a heading; every later non-empty line is kept in file order.
    ''' </summary>
    Private Sub ReadFromFiles()
        Dim SpRecord_Next() As String
        Dim i As Int32
        Dim j As Int32
        Dim ContRecord As String
        Dim SplitRecord() As String
        Dim strmRdr As StreamReader
        Try
            strmRdr = New StreamReader(FilePath)
            j = 0
            ' The array starts with one empty slot; if the file has no data lines that slot is
            ' still processed, its split yields a single field, the column 4 lookup throws, and
            ' the catch resets the grid.
            ReDim SpRecord_Next(j)
            ContRecord = strmRdr.ReadLine
            Do
                ContRecord = strmRdr.ReadLine
                ' An empty line compares equal to Nothing here and is neither stored nor counted.
                If ContRecord <> Nothing Then
                    j = j + 1
                    ' ReDim Preserve grows the array by one element per stored line, so j always
                    ' equals the number of lines kept.
                    ReDim Preserve SpRecord_Next(j - 1)
                    SpRecord_Next(j - 1) = ContRecord
                End If
            Loop While ContRecord IsNot Nothing
            strmRdr.Close()
            strmRdr = Nothing
            ' Lines are walked from last to first, so the file's last line becomes grid row 1 and
            ' its first data line the final row.
            For i = 0 To UBound(SpRecord_Next)
                ' Lets the form repaint and handle input while long files are processed.
                Application.DoEvents()
                ' Splits into at most six fields, so anything after the fifth comma stays in the
                ' last one. Field 0 is the date and field 4 the rate; for "d,1,2,3,12.345,9,9" the
                ' rate is rounded with Decimal's default to-even rule to 12.34.
                SplitRecord = Split(SpRecord_Next(UBound(SpRecord_Next) - i), ",", 6, CompareMethod.Text)
                AnalyzerGrid.Rows.Add()
                ' Rows.Count includes the heading row, so after the add this is i + 1, the row's
                ' serial number.
                AnalyzerGrid(i + 1, 0) = AnalyzerGrid.Rows.Count - 1
                AnalyzerGrid(i + 1, 1) = SplitRecord(0)
                AnalyzerGrid(i + 1, 2) = Math.Round(Convert.ToDecimal(SplitRecord(4)), 2)
                ' Row 1 is seeded from the starting cash; every later row is computed by
                ' All_Transaction with the selection first moved to that row's first cell.
                If i = 0 Then
                    Call Call_First_Transaction()
                Else
                    AnalyzerGrid.Select(i + 1, 0, i + 1, 0, True)
                    All_Transaction()
                End If
                ' Column 15 is narrowed once more than twelve data rows exist and kept at its
                ' default width otherwise.
                If i > 11 Then
                    AnalyzerGrid.Cols(15).WidthDisplay = 78
                Else
                    AnalyzerGrid.Cols(15).WidthDisplay = 94
                End If
                ' The summary is refreshed after every row, not once at the end.
                Call Show_Summary()
            Next
            SplitRecord = Nothing
            SpRecord_Next = Nothing
            j = Nothing
            ContRecord = Nothing
            ' Reached only when every line parsed and processed without throwing.
            BTNRpt.Enabled = True
            RptDet.Enabled = True
        Catch ex As Exception
            Call DisplayMessage("Invalid historical date file format, Err as : " & ex.Message, 2)
            BTNRpt.Enabled = False
            RptDet.Enabled = False
            AnalyzerGrid.Rows.Count = 1
            Call Analyzer_Grid_Heads()
        End Try
    End Sub

    ''' <summary>
    ''' Seeds row 1 from the starting cash and that row's rate. The cash is split into stock money
    ''' and reserve, 50/50 when RD1 is checked or 80/20 when RD0 is checked; with neither checked
    ''' both parts are 0.
    ''' </summary>
    Private Sub Call_First_Transaction()
        '**************Part one Transaction sets **********
        Dim IC As Decimal
        Dim STK As Decimal
        Dim SafeC As Decimal
        SafeC = 0
        STK = 0
        If RD1.Checked = True Then
            STK = Math.Round(Convert.ToDecimal(IntCash.Text) / 2, 2)
            SafeC = Math.Round(Convert.ToDecimal(IntCash.Text) / 2, 2)
        ElseIf RD0.Checked = True Then
            STK = Math.Round((Convert.ToDecimal(IntCash.Text) * 80) / 100, 2)
            SafeC = Math.Round((Convert.ToDecimal(IntCash.Text) * 20) / 100, 2)
        End If
        ''''''First Step Transaction Initial state'''''''
        Dim NewSalable_p As Int64
        ' Shares bought is STK / rate rounded, lowered by one if the rounding overshoots, giving
        ' the whole shares the stock money can pay for. With 1000 cash in RD1 mode STK is 500; at
        ' rate 12.35, 500 / 12.35 = 40.49 rounds to 40 and 40 * 12.35 = 494 fits, so 40 stay. A
        ' zero rate makes the division infinite and the Int64 conversion throw.
        NewSalable_p = System.Math.Round(Convert.ToDouble(STK) / CDbl(AnalyzerGrid(1, 2).ToString), 0)
        If NewSalable_p * CDbl(AnalyzerGrid(1, 2).ToString) > Convert.ToDouble(STK) Then
            NewSalable_p = NewSalable_p - 1
        End If
        ' Money not spent on whole shares moves to the reserve: 500 + (500 - 494) = 506 in the
        ' example.
        SafeC = Math.Round(CDec(SafeC + (Convert.ToDouble(STK) - NewSalable_p * CDbl(AnalyzerGrid(1, 2).ToString))), 2)
        AnalyzerGrid(1, 3) = Math.Round(NewSalable_p * CDbl(AnalyzerGrid(1, 2).ToString), 2)
        ' Column 4 gets ten percent of the stock value passed through MyRound, 49.4 before
        ' rounding in the example; the multiplication converts the cell's string to a number.
        AnalyzerGrid(1, 4) = MyRound((AnalyzerGrid(1, 3).ToString * 10) / 100)
        ' Column 15 models putting the whole starting cash into shares: 1000 / 12.35 = 80.97
        ' rounds to 81, 81 * 12.35 = 1000.35 exceeds 1000 so it drops to 80, and 80 * 12.35 = 988
        ' is stored.
        IC = Math.Round(Convert.ToDecimal(IntCash.Text) / Convert.ToDecimal(AnalyzerGrid(1, 2)), 0)
        If (IC * Convert.ToDecimal(AnalyzerGrid(1, 2))) > Convert.ToDecimal(IntCash.Text) Then
            IC = IC - 1
        End If
        IC = IC * Convert.ToDecimal(AnalyzerGrid(1, 2))
        ' On the first day every owned share was just bought, so owned and bought hold the same
        ' count and sold is 0.
        AnalyzerGrid(1, 5) = NewSalable_p
        AnalyzerGrid(1, 6) = NewSalable_p
        AnalyzerGrid(1, 7) = 0
        AnalyzerGrid(1, 8) = SafeC
        AnalyzerGrid(1, 9) = AnalyzerGrid(1, 3)
        AnalyzerGrid(1, 10) = "Buy"
        AnalyzerGrid(1, 11) = 0
        AnalyzerGrid(1, 12) = 0
        AnalyzerGrid(1, 13) = 0
        ' With a numeric operand, + adds rather than concatenates, so the portfolio value is stock
        ' plus reserve: 494 + 506 = 1000.
        AnalyzerGrid(1, 14) = AnalyzerGrid(1, 3).ToString + SafeC
        AnalyzerGrid(1, 15) = IC
        ' Adds the cost of the shares bought to the running total Tbot, 40 * 12.35 = 494 here,
        ' which BTN_New_Click reset to 0 before the run.
        Tbot = Tbot + MyNVL(AnalyzerGrid(1, 6).ToString) * CDbl(AnalyzerGrid(1, 2).ToString)
        AnalyzerGrid(1, 16) = 0
        AnalyzerGrid(1, 17) = 0
        AnalyzerGrid(1, 18) = 0
        AnalyzerGrid(1, 19) = 0
        '**************Part one Transaction sets **********
    End Sub
 
End Class

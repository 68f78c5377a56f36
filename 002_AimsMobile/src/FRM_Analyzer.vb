' Runs a back-test from a price file and compares a rebalancing ("Aim") portfolio against buying
' and holding the same stock. The tab-wizard handlers check the file and the starting cash.
' Entering tab 3 copies the chosen file to a working copy, resets the running totals and calls
' ReadFromFiles. ReadFromFiles fills one grid row per price line: Call_First_Transaction handles
' the first row, All_Transaction handles each later row, and Show_Summary rebuilds the summary
' text after every row. The row methods share state through earlier grid rows and through the
' class-level totals, so rows must be processed in order from row 1 upward.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Reflection

Public Class FRM_Analyzer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Working copy of the chosen price file, kept next to the executable; tab 3 deletes it and
    ''' copies the file over it before each run.
    ''' </summary>
    Dim fullAppPath As String = Path.GetDirectoryName([Assembly].GetExecutingAssembly().Location)
    Dim FilePath As String = fullAppPath + "\AnalyzerData.txt"
    ''' <summary>
    ''' Running total of the money spent on share purchases, added to by Call_First_Transaction and
    ''' by each "Buy" row.
    ''' </summary>
    Dim Tbot As Decimal = 0
    ''' <summary>
    ''' Running total of the money received from "Sell" rows.
    ''' </summary>
    Dim TSold As Decimal = 0
    ''' <summary>
    ''' Highest portfolio value (column 14) seen so far over all data rows, recomputed on every row.
    ''' </summary>
    Dim TPV As Decimal = 0
    ''' <summary>
    ''' Extra cash put in whenever the cash balance went negative while Buy_Chk was unchecked;
    ''' Show_Summary counts it as money invested.
    ''' </summary>
    Dim TMIC As Decimal = 0
    ''' <summary>
    ''' Profit and return strings built by Show_Summary for the Aim and buy/hold sides, with losses
    ''' shown in parentheses.
    ''' </summary>
    Dim AimPL As String = ""
    Dim BHIPL As String = ""
    Dim AimSR As String = ""
    Dim BHISR As String = ""
    ''' <summary>
    ''' Scratch value that Show_Summary reuses for both percentage returns.
    ''' </summary>
    Dim SimpleReturn As Decimal = 0

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The chosen path is checked only later, when Next is pressed on tab 1.
    ''' </summary>
    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click
        If (Me.OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            Me.DataFile.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub
    ''' <summary>
    ''' RD1 and RD0 choose the cash/share split that Call_First_Transaction and All_Transaction
    ''' apply; focusing either one updates the explanation label.
    ''' </summary>
    Private Sub RD1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RD1.GotFocus
        Me.TP1_LBL3.Font = New Font("Arial", 8.25, FontStyle.Regular)
        Me.TP1_LBL3.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank and 50% will be used to purchase securities."
    End Sub
    Private Sub RD0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RD0.GotFocus
        Me.TP1_LBL3.Font = New Font("Arial", 8.25, FontStyle.Bold)
        Me.TP1_LBL3.Text = "Initial investment will be split 20:80, i.e. 20% will go in the bank and 80% will be used to purchase securities."
    End Sub
    ''' <summary>
    ''' Loads the working copy and runs the simulation row by row. Lines are processed in reverse
    ''' file order. With a header and data lines L1, L2, L3, CreditValues holds [L1, L2, L3];
    ''' counter1 = 0 puts L3 in grid row 1 and counter1 = 2 puts L1 in row 3. Any failure, including
    ''' a malformed line, clears the grid back to its header row.
    ''' </summary>
    Private Sub ReadFromFiles()
        Dim CreditValues() As String, counter1 As Integer, NumberOfLines As Integer
        Dim fileReader As StreamReader, index1 As Integer, TextLine As String = ""
        Dim TempCreditValues() As String
        Try

            fileReader = New StreamReader(Me.FilePath) ' Start reading the file
            index1 = 0
            ReDim CreditValues(index1)
            ' The first line is read and discarded as a header, so a file with only a header
            ' leaves CreditValues with a single empty slot.
            TextLine = fileReader.ReadLine() ' Start reading the file
            Do
                index1 = index1 + 1
                TextLine = fileReader.ReadLine() ' Start reading the file
                ' Empty lines are not stored, but index1 still advances; the loop ends only at end
                ' of file, when ReadLine returns Nothing.
                If TextLine <> Nothing Then
                    ReDim Preserve CreditValues(0 To index1 - 1)
                    CreditValues(index1 - 1) = TextLine
                End If
            Loop Until TextLine Is Nothing  'Last line raed
            fileReader.Close()
            fileReader = Nothing          ' Close the file --  not sure wheither required
            ' UBound gives the last index, so the For loop below visits every stored line.
            NumberOfLines = UBound(CreditValues)

            For counter1 = 0 To NumberOfLines

                ' Lets the form repaint and respond while a long file is processed.
                Application.DoEvents()

                ' At most 6 fields are split out; field 0 is used as the date and field 4 as the
                ' closing price. Fewer than 5 fields throws, which goes to the Catch below.
                TempCreditValues = Split(CreditValues(UBound(CreditValues) - counter1), ",", 6, CompareMethod.Text)
                'Second Row onwards entering data
                Me.AnalyzerGrid.Rows.Add()
                'SET Row numuber
                AnalyzerGrid(counter1 + 1, 0) = Me.AnalyzerGrid.Rows.Count - 1
                'Date 
                Me.AnalyzerGrid(counter1 + 1, 1) = TempCreditValues(0)
                'Closing value
                Me.AnalyzerGrid(counter1 + 1, 2) = Math.Round(Convert.ToDecimal(TempCreditValues(4)), 2)
                ' Row 1 gets the opening purchase; every later row needs the row above it, which
                ' is why the order is reversed consistently.
                If counter1 = 0 Then
                    Call Call_First_Transaction()
                Else
                    ' All_Transaction works on RowSel, so the current row must be selected before
                    ' the call.
                    Me.AnalyzerGrid.Select(counter1 + 1, -1)
                    Call All_Transaction()
                End If
                Call Show_Summary()
            Next
            TempCreditValues = Nothing
            CreditValues = Nothing
            index1 = 0
            TextLine = Nothing
        Catch ex As Exception
            ' Resetting to one row keeps only the header, so no partial results stay on screen.
            Call Common_Func.DisplayMessage("Invalid historical date file format, Err as : " & ex.Message, 2)
            Me.AnalyzerGrid.Rows.Count = 1
        End Try
    End Sub
    ''' <summary>
    ''' Acts as Next while the caption is "&amp;Next" and as Close once tab 3 has finished and
    ''' renamed the button.
    ''' </summary>
    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click

        Dim IsOk As Boolean = True
        If Me.Btn_Next.Text = "&Next" Then


            Select Case Me.Anz_Tab.SelectedIndex
                Case 1
                    ' Tab 1 requires a non-blank path to an existing file before the wizard may
                    ' advance.
                    If (Trim(Me.DataFile.Text).Length = 0) Then
                        IsOk = False
                    ElseIf (Not System.IO.File.Exists(Trim(Me.DataFile.Text))) Then
                        IsOk = False
                    End If
                    If Not IsOk Then
                        Call Common_Func.DisplayMessage("Invalid Historical Data File", 2)
                        Me.Btn_Browse.Focus()
                    End If
                Case 2
                    If Trim(Me.Init_Cash.Text).Length = 0 Then
                        IsOk = False
                        Call Common_Func.DisplayMessage("Initial Invested Cash Cannot Be Empty", 2)
                        Me.Init_Cash.Focus()
                    ElseIf Not IsNumeric(Me.Init_Cash.Text) Then
                        IsOk = False
                        Call Common_Func.DisplayMessage("Initial Invested Cash Must Be Numeric", 2)
                        Me.Init_Cash.Focus()
                    ElseIf (IsNumeric(Me.Init_Cash.Text) And Trim(Me.Init_Cash.Text) <= 100) Then
                        IsOk = False
                        Call Common_Func.DisplayMessage("Initial Invested Cash Must Be Greater Then 100 ", 2)
                        Me.Init_Cash.Focus()
                    End If
            End Select
            ' The tab index is only raised when the checks for the current tab passed.
            If Me.Anz_Tab.SelectedIndex <= 5 And Me.Btn_Next.Text = "&Next" And IsOk = True Then
                Me.Anz_Tab.SelectedIndex = Me.Anz_Tab.SelectedIndex + 1
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves back one tab and stops at tab 0.
    ''' </summary>
    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        If Me.Anz_Tab.SelectedIndex > 0 Then
            Me.Anz_Tab.SelectedIndex = Me.Anz_Tab.SelectedIndex - 1
        End If
    End Sub

    ''' <summary>
    ''' Every tab change first restores Back and the "&amp;Next" caption; tab 3 then runs the whole
    ''' analysis at once.
    ''' </summary>
    Private Sub Anz_Tab_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anz_Tab.SelectedIndexChanged
        Me.Btn_Back.Enabled = True
        Me.Btn_Next.Text = "&Next"
        Select Case Me.Anz_Tab.SelectedIndex
            Case 0
                Me.Btn_Back.Enabled = False
                Me.Btn_Next.Focus()
            Case 1
                Me.Btn_Browse.Focus()
            Case 2
                Me.Init_Cash.Focus()
            Case 3

                ' An old working copy is removed so that File.Copy below, which does not
                ' overwrite, can succeed.
                If System.IO.File.Exists(FilePath) = True Then
                    System.IO.File.Delete(FilePath)
                End If
                Cursor.Current = Cursors.WaitCursor
                Me.Lbl_Status.Text = "Status : Processing..."
                Me.AnalyzerGrid.Clear()
                Me.AnalyzerGrid.Rows.Count = 1
                'Reset Global Varibles 
                Call Reset_Global_Var()
                ' Totals are cleared before reading because every row adds to Tbot, TSold and
                ' TMIC.
                System.IO.File.Copy(Me.DataFile.Text, FilePath)
                Call ReadFromFiles()
                Me.Btn_Back.Enabled = True
                ' Renaming the button makes the next press close the form, as Btn_Next_Click
                ' checks this caption.
                Me.Btn_Next.Text = "&Close"
                Me.Btn_Next.Focus()
                Me.Lbl_Status.Text = "Trades Summary && Comparison:"
                Cursor.Current = Cursors.Default

        End Select
    End Sub

    ''' <summary>
    ''' Fills grid row 1 with the opening position. The columns are: 3 share value, 4 a tenth of it,
    ''' 5 shares owned, 6 shares bought, 7 shares sold, 8 cash, 9 the reference value later rows
    ''' compare against, 10 action, 11 to 13 trade amounts, 14 shares plus cash, and 15 the buy/hold
    ''' value.
    ''' </summary>
    Private Sub Call_First_Transaction()

        Dim cash_division_1 As Decimal = 0
        Dim More_invested_cash As Decimal = 0
        Dim Initial_invested_cash As Decimal = 0

        More_invested_cash = 0
        ' RD1 splits the starting cash 50/50; RD0 puts 80% into shares and 20% into cash. If
        ' neither is checked, both parts stay 0.
        If Me.RD1.Checked = True Then
            Initial_invested_cash = Math.Round(Convert.ToDecimal(Me.Init_Cash.Text) / 2, 2)
            More_invested_cash = Math.Round(Convert.ToDecimal(Me.Init_Cash.Text) / 2, 2)
        ElseIf Me.RD0.Checked = True Then
            Initial_invested_cash = Math.Round(Convert.ToDecimal(Me.Init_Cash.Text) * 80 / 100, 2)
            More_invested_cash = Math.Round(Convert.ToDecimal(Me.Init_Cash.Text) * 20 / 100, 2)
        End If
        ' The share count is rounded and then reduced by one if it costs more than the share
        ' budget. With a budget of 500 at price 36, 13.89 rounds to 14, and 14 × 36 = 504 > 500,
        ' so 13 shares are bought.
        Dim No_of_shares_divident As Decimal = Initial_invested_cash / Me.AnalyzerGrid(1, 2)
        Dim No_of_shares_bouth As Int64 = Convert.ToInt64(Math.Round(No_of_shares_divident, 0))
        If No_of_shares_bouth * Me.AnalyzerGrid(1, 2) > Initial_invested_cash Then
            No_of_shares_bouth = No_of_shares_bouth - 1
        End If
        ' Money left over from the share budget moves into cash; in the example, 500 + (500 − 468)
        ' = 532.
        No_of_shares_divident = More_invested_cash + (Initial_invested_cash - (No_of_shares_bouth * Me.AnalyzerGrid(1, 2)))
        More_invested_cash = Math.Round(No_of_shares_divident, 2)
        No_of_shares_divident = No_of_shares_bouth * Me.AnalyzerGrid(1, 2)
        Me.AnalyzerGrid(1, 3) = Math.Round(No_of_shares_divident, 2)
        ' Column 4 is 10% of the share value passed through MyRound; All_Transaction compares
        ' trade sizes against it.
        Me.AnalyzerGrid(1, 4) = Common_Func.MyRound(Me.AnalyzerGrid(1, 3) * 10 / 100)
        ' Buy/hold buys as many whole shares as the full starting cash allows; 1000 at price 33
        ' gives 30 shares, worth 990.
        cash_division_1 = Math.Round(Convert.ToDecimal(Me.Init_Cash.Text) / Convert.ToDecimal(Me.AnalyzerGrid(1, 2)), 0)
        If ((cash_division_1 * Convert.ToDecimal(Me.AnalyzerGrid(1, 2))) > Convert.ToDecimal(Me.Init_Cash.Text)) Then
            cash_division_1 = cash_division_1 - 1
        End If
        cash_division_1 = cash_division_1 * Convert.ToDecimal(Me.AnalyzerGrid(1, 2))
        ' On row 1 shares owned and shares bought are the same amount, since nothing was held
        ' before.
        Me.AnalyzerGrid(1, 5) = No_of_shares_bouth
        Me.AnalyzerGrid(1, 6) = No_of_shares_bouth
        Me.AnalyzerGrid(1, 7) = 0
        Me.AnalyzerGrid(1, 8) = More_invested_cash
        Me.AnalyzerGrid(1, 9) = Me.AnalyzerGrid(1, 3)
        Me.AnalyzerGrid(1, 10) = "Buy"
        Me.AnalyzerGrid(1, 11) = 0
        Me.AnalyzerGrid(1, 12) = 0
        Me.AnalyzerGrid(1, 13) = 0
        ' The opening total equals the starting cash: 468 + 532 = 1000 in the example above.
        Me.AnalyzerGrid(1, 14) = Me.AnalyzerGrid(1, 3) + More_invested_cash
        Me.AnalyzerGrid(1, 15) = cash_division_1

        ' The opening purchase counts toward total bought.
        Tbot = Tbot + (Common_Func.MyNVL(Me.AnalyzerGrid(1, 6)) * Me.AnalyzerGrid(1, 2))

    End Sub
    ''' <summary>
    ''' Simulates one later row from the row above it. Trades decided on a row are settled into cash
    ''' on the next row. Nothing happens when MyNVL of the row's price is 0.
    ''' </summary>
    Private Sub All_Transaction()
        Dim MyteampTotal As Decimal = 0
        If Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.RowSel, 2)) <> 0 Then
            Dim RowNo As Integer = Me.AnalyzerGrid.RowSel
            ' Cash starts as the previous balance. The previous trade is then settled, except for
            ' row 1, whose purchase Call_First_Transaction already took out of cash.
            Me.AnalyzerGrid(RowNo, 8) = Me.AnalyzerGrid(RowNo - 1, 8)
            If Me.AnalyzerGrid(RowNo - 1, 10) = "Buy" And Not (RowNo - 1 = 1) Then
                Me.AnalyzerGrid(RowNo, 8) = Me.AnalyzerGrid(RowNo, 8) - (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo - 1, 6)) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo - 1, 2)))
            ElseIf Me.AnalyzerGrid(RowNo - 1, 10) = "Sell" And Not (RowNo - 1 = 1) Then
                Me.AnalyzerGrid(RowNo, 8) = Me.AnalyzerGrid(RowNo, 8) + (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo - 1, 7)) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo - 1, 2)))
            End If
            ' When buys are not limited to available cash, a negative balance is covered from
            ' outside: the shortfall goes into TMIC and cash resets to 0.
            If ((Me.Buy_Chk.Checked = False) And Me.AnalyzerGrid(RowNo, 8) < 0) Then
                Me.TMIC = Me.TMIC + ((Me.AnalyzerGrid(RowNo, 8)) * -1)
                Me.AnalyzerGrid(RowNo, 8) = 0
            End If
            ' Shares are carried forward and valued at today's price; column 4 is again a tenth of
            ' that value.
            Me.AnalyzerGrid(RowNo, 5) = Me.AnalyzerGrid(RowNo - 1, 5)
            Me.AnalyzerGrid(RowNo, 3) = Math.Round(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 5)) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2)), 2)
            Me.AnalyzerGrid(RowNo, 4) = Common_Func.MyRound(Me.AnalyzerGrid(RowNo, 3) * 10 / 100)
            ' The reference value is carried forward and changes only after a buy (see below).
            Me.AnalyzerGrid(RowNo, 9) = Common_Func.MyRound(Convert.ToDecimal(Me.AnalyzerGrid(RowNo - 1, 9)))

            ' Value above the reference suggests Sell, below suggests Buy. The gap in column 11 is
            ' the size of that move.
            If Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 3)) > Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 9)) Then
                Me.AnalyzerGrid(RowNo, 10) = "Sell"
            ElseIf Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 3)) < Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 9)) Then
                Me.AnalyzerGrid(RowNo, 10) = "Buy"
            Else
                Me.AnalyzerGrid(RowNo, 10) = "None"
            End If

            If Me.AnalyzerGrid(RowNo, 10) = "Sell" Then
                Me.AnalyzerGrid(RowNo, 11) = Common_Func.MyRound(Me.AnalyzerGrid(RowNo, 3) - Me.AnalyzerGrid(RowNo, 9))
            ElseIf Me.AnalyzerGrid(RowNo, 10) = "Buy" Then
                Me.AnalyzerGrid(RowNo, 11) = Common_Func.MyRound(Me.AnalyzerGrid(RowNo, 9) - Me.AnalyzerGrid(RowNo, 3))
            Else
                Me.AnalyzerGrid(RowNo, 11) = 0
            End If
            ' The row total uses the shares and cash held before this row's own trade.
            Me.AnalyzerGrid(RowNo, 14) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 3)) + Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 8))

            ' RD1 trades only when the gap exceeds column 4 by more than 100, and then trades only
            ' the excess. Example: value 3500 against a reference of 5000, with MyRound assumed to
            ' keep whole amounts, gives a gap of 1500 less 350, so 1150 is traded. Smaller gaps
            ' become "Hold", with the amount kept in column 13.
            If Me.RD1.Checked = True Then
                If Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11)) - Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 4)) <= 100 Then
                    Me.AnalyzerGrid(RowNo, 13) = Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11)) - Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 4)))
                    Me.AnalyzerGrid(RowNo, 12) = 0
                    Me.AnalyzerGrid(RowNo, 10) = "Hold"
                Else
                    Me.AnalyzerGrid(RowNo, 12) = Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11)) - Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 4)))
                    Me.AnalyzerGrid(RowNo, 13) = 0
                End If
            ElseIf Me.RD0.Checked = True Then
                ' RD0 trades the whole gap once it reaches column 4; smaller gaps become "Hold".
                If Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11)) < Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 4)) Then
                    Me.AnalyzerGrid(RowNo, 13) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11))
                    Me.AnalyzerGrid(RowNo, 12) = 0
                    Me.AnalyzerGrid(RowNo, 10) = "Hold"
                Else
                    Me.AnalyzerGrid(RowNo, 12) = Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11)))
                    Me.AnalyzerGrid(RowNo, 13) = 0
                End If
            End If
            ' With Buy_Chk checked, a buy larger than the cash on hand is cancelled and marked
            ' "R.Cash Out"; this is why negative cash is only topped up when it is unchecked.
            If Me.Buy_Chk.Checked = True And (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 12)) > 0) And ((Me.AnalyzerGrid(RowNo, 10) = "Buy")) Then
                If (Me.AnalyzerGrid(RowNo, 12) > Me.AnalyzerGrid(RowNo, 8)) Then
                    Me.AnalyzerGrid(RowNo, 13) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 11))
                    Me.AnalyzerGrid(RowNo, 12) = 0
                    Me.AnalyzerGrid(RowNo, 10) = "R.Cash Out"
                End If
            End If

            ' Shares bought are the trade amount divided by price, minus one if that costs more
            ' than the amount. 1150 at price 35 is about 32.86; if MyRound gives 33, then 33 × 35
            ' = 1155 > 1150, so 32 are bought.
            If ((Me.AnalyzerGrid(RowNo, 10) = "Buy") And (Me.AnalyzerGrid(RowNo, 12) <> 0)) Then
                Me.AnalyzerGrid(RowNo, 6) = Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 12)) / Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2)))
                If (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 6)) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2))) > Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 12))) Then
                    Me.AnalyzerGrid(RowNo, 6) = Me.AnalyzerGrid(RowNo, 6) - 1
                End If
                Me.AnalyzerGrid(RowNo, 5) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 5)) + Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 6))
                ' After a buy the reference value rises by half the amount bought: 5000 + 575 =
                ' 5575 in the example. Sells leave it unchanged.
                Me.AnalyzerGrid(RowNo, 9) = Common_Func.MyRound(Convert.ToDecimal(Me.AnalyzerGrid(RowNo, 9) + (Me.AnalyzerGrid(RowNo, 12) / 2)))
            Else
                Me.AnalyzerGrid(RowNo, 6) = 0
            End If

            ' Sells size the share count the same way and reduce shares owned.
            If ((Me.AnalyzerGrid(RowNo, 10) = "Sell") And (Me.AnalyzerGrid(RowNo, 12) <> 0)) Then
                Me.AnalyzerGrid(RowNo, 7) = Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 12)) / Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2)))
                If (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 7)) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2))) > Common_Func.MyRound(Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 12))) Then
                    Me.AnalyzerGrid(RowNo, 7) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 7)) - 1
                End If
                Me.AnalyzerGrid(RowNo, 5) = Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 5)) - Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 7))
            Else
                Me.AnalyzerGrid(RowNo, 7) = 0
            End If
            ' Buy/hold value is the whole number of shares the starting cash bought at the row-1
            ' price, valued at today's price.
            Me.AnalyzerGrid(RowNo, 15) = Math.Round((Math.Floor(Convert.ToDecimal(Me.Init_Cash.Text) / Convert.ToDecimal(Common_Func.MyNVL(Me.AnalyzerGrid(1, 2))))) * Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 2)), 2)
            ' Totals grow only on rows whose final action is still Buy or Sell; Hold and R.Cash
            ' Out add nothing.
            If Me.AnalyzerGrid(RowNo, 10) = "Buy" Then
                MyteampTotal = Tbot + (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 6)) * Me.AnalyzerGrid(RowNo, 2))
                Tbot = Math.Round(MyteampTotal, 2)
            End If

            If Me.AnalyzerGrid(RowNo, 10) = "Sell" Then
                MyteampTotal = TSold + (Common_Func.MyNVL(Me.AnalyzerGrid(RowNo, 7)) * Me.AnalyzerGrid(RowNo, 2))
                TSold = Math.Round(MyteampTotal, 2)
            End If
            ' Takes the maximum of column 14 over all data rows, formatted to two decimals and
            ' converted back into the Decimal field.
            TPV = Format(Me.AnalyzerGrid.Aggregate(C1.Win.C1FlexGrid.AggregateEnum.Max, 1, 14, (Me.AnalyzerGrid.Rows.Count) - 1, 14, C1.Win.C1FlexGrid.AggregateFlags.ExcludeNodes), "####0.00")
        End If
    End Sub
    ''' <summary>
    ''' Builds the summary from the last grid row. Because ReadFromFiles calls it after every row,
    ''' the text always reflects the rows processed so far.
    ''' </summary>
    Private Sub Show_Summary()
        Me.SimpleReturn = 0
        ' Aim profit is the final total minus everything invested, meaning the starting cash plus
        ' TMIC; losses are shown unsigned inside parentheses.
        If Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 14)) - (Common_Func.MyNVL(Me.Init_Cash.Text) + Common_Func.MyNVL(Me.TMIC)) < 0 Then
            AimPL = "(" & (Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 14)) - (Common_Func.MyNVL(Me.Init_Cash.Text) + Common_Func.MyNVL(Me.TMIC))) * -1 & ")"
        Else
            AimPL = Convert.ToString(Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 14)) - (Common_Func.MyNVL(Me.Init_Cash.Text) + Common_Func.MyNVL(Me.TMIC)))
        End If
        If Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 15)) - Common_Func.MyNVL(Me.Init_Cash.Text) < 0 Then
            BHIPL = "(" & (Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 15)) - Common_Func.MyNVL(Me.Init_Cash.Text)) * -1 & ")"
        Else
            BHIPL = Convert.ToString(Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 15)) - Common_Func.MyNVL(Me.Init_Cash.Text))
        End If

        ' Return is profit as a whole percentage of the starting cash. Starting cash 1000 with a
        ' total of 1100 gives "10 %"; a total of 950 gives "(5) %". TMIC is not in the divisor.
        Me.SimpleReturn = Math.Round((Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 14)) - (Common_Func.MyNVL(Me.Init_Cash.Text) + Common_Func.MyNVL(Me.TMIC))) / (Common_Func.MyNVL(Me.Init_Cash.Text) / 100), 0)
        If Me.SimpleReturn < 0 Then
            AimSR = "(" & Me.SimpleReturn * -1 & ") %"
        Else
            AimSR = Convert.ToString(Me.SimpleReturn) & " %"
        End If
        Me.SimpleReturn = 0
        Me.SimpleReturn = Math.Round((Common_Func.MyNVL(Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 15)) - Common_Func.MyNVL(Me.Init_Cash.Text)) / (Common_Func.MyNVL(Me.Init_Cash.Text) / 100), 0)
        If Me.SimpleReturn < 0 Then
            BHISR = "(" & Me.SimpleReturn * -1 & ") %"
        Else
            BHISR = Convert.ToString(Me.SimpleReturn) & " %"
        End If

        ' Buy/hold shares owned are recomputed with Math.Floor, the same way column 15 computes
        ' them.
        Me.SummaryBox.Text = "Start Of Period : " & Me.AnalyzerGrid(1, 1) & vbCrLf & _
        "End Of Period : " & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 1) & vbCrLf & _
        "Aim Total Bot : " & Convert.ToString(Tbot) & vbCrLf & _
        "Aim Total Sold  : " & Convert.ToString(TSold) & vbCrLf & _
        "More Invested Cash : " & Convert.ToString(TMIC) & vbCrLf & _
        "Shares Owned : " & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 5) & vbCrLf & _
        "Aim's Profit (Loss) : " & AimPL & vbCrLf & _
        "Simple Return : " & AimSR & vbCrLf & _
        "Aim Best Portfolio Value : " & Convert.ToString(TPV) & vbCrLf & _
        "AIM's investor @ : (" & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 1) & ") :: " & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 14) & vbCrLf & _
         "Buy/Hold Investor @ : (" & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 1) & ") :: " & Me.AnalyzerGrid(Me.AnalyzerGrid.Rows.Count - 1, 15) & vbCrLf & _
         "Buy/Hold Investor Shares Owned : " & Math.Floor(Convert.ToDecimal(Me.Init_Cash.Text) / Convert.ToDecimal(Common_Func.MyNVL(Me.AnalyzerGrid(1, 2)))) & vbCrLf & _
          "Buy/Hold Investor Profit (Loss) : " & BHIPL & vbCrLf & _
           "Buy/Hold Simple Return : " & BHISR & vbCrLf & _
        vbCrLf & "Buy and Hold Investors are 100% at risk -- that is, 100% of their money is in the market." & vbCrLf & _
        "--------------------------"
    End Sub

    ''' <summary>
    ''' Changing Buy_Chk clears the running totals.
    ''' </summary>
    Private Sub Buy_Chk_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buy_Chk.CheckStateChanged
        Call Reset_Global_Var()
    End Sub
    ''' <summary>
    ''' Clears every accumulated total and summary string; it must run before a new pass because the
    ''' row methods only ever add to the totals.
    ''' </summary>
    Private Sub Reset_Global_Var()
        TMIC = 0
        Tbot = 0
        TSold = 0
        TPV = 0
        TMIC = 0
        AimPL = ""
        BHIPL = ""
        AimSR = ""
        BHISR = ""
        SimpleReturn = 0
    End Sub

    ''' <summary>
    ''' Shows where historical price data can be downloaded.
    ''' </summary>
    Private Sub Btn_Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Download.Click
        MsgBox("Visit http://finance.yahoo.com/q/hp?s=Symbol" & vbCrLf & "To download historical data")
    End Sub

    ''' <summary>
    ''' Sets the introduction text on the first tab.
    ''' </summary>
    Private Sub FRM_Analyzer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TP0_LBL1.Text = "Run historical analysis and compare results with the buy and hold strategy ..." & vbCrLf & _
                        vbCrLf & "A state-of-the-art Historical Analyzer so you can back/test any stock over any period."

    End Sub
End Class

' Walks the user through creating a new investment portfolio over six tab pages, then writes it to
' XML data files under the application's Data folder. Btn_Next checks the current page before
' moving on. W_TC_SelectedIndexChanged then redraws the progress bar, the step images and the
' button captions for the page now shown. Securities entered by hand or imported from a
' comma-separated file collect in CPGridTbl, and GetSumRates totals their rates into TB4_SecSum.
' On entering the last page Cal_New_Port_Values works out the opening cash, share and value
' figures into form fields, and Finish hands those fields to DO_Save, so they must be computed
' first.
Option Explicit On 

Imports System.IO
Imports System.ComponentModel

Public Class CP_Wizard
    Private Sec_index As Integer = 1
    ''' <summary>
    ''' Cash reserve left in the bank after the opening purchase: the reserve share of the initial
    ''' cash minus the commission, plus whatever part of VCash whole units could not use.
    ''' </summary>
    Private VRCash As Decimal = 0
    ''' <summary>
    ''' Part of the initial cash set aside for buying securities: half in the 50:50 mode, 80 percent
    ''' in the 20:80 mode.
    ''' </summary>
    Private VCash As Decimal = 0
    ''' <summary>
    ''' Whole units bought, one unit being one share of every chosen security at the summed rate in
    ''' TB4_SecSum.
    ''' </summary>
    Private VShrOwned As Long = 0
    Private VStkValue As Decimal = 0
    ''' <summary>
    ''' Ten percent of VStkValue, passed through Common_Func.MyRound and saved as the SAFE column.
    ''' </summary>
    Private VSafe As Decimal = 0
    ''' <summary>
    ''' Stock value reached if the whole initial cash less commission bought whole units at once;
    ''' saved as LSI_PORTFOLIO_VALUE.
    ''' </summary>
    Private VLSI_PV As Decimal = 0
    ''' <summary>
    ''' Identifier of the portfolio being saved; DO_Save sets it and uses it both inside the rows
    ''' and in the names of the two per-portfolio files.
    ''' </summary>
    Private P_ID As Integer = 0
    ''' <summary>
    ''' Securities chosen on page 4, with a Symbol and a Rate column; FormatGrid builds the columns
    ''' once and binds the grid to this table.
    ''' </summary>
    Private CPGridTbl As New DataTable
    Private CPGridCol1 As New DataColumn
    Private CPGridCol2 As New DataColumn

#Region "Form Control"

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub CP_Wizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Trap Entry Of Tab Page
        W_TC.SelectedIndex = 0
        ' Selecting the first currency keeps SelectedItem from being Nothing when
        ' Cal_New_Port_Values and DO_Save call ToString on it.
        SelCurrency.SelectedIndex = 0
        ' FormatGrid adds the two columns to CPGridTbl, so it must run only once; adding a column
        ' whose name a DataTable already has throws.
        FormatGrid()
    End Sub

    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        If W_TC.SelectedIndex > 0 Then
            W_TC.SelectedIndex = W_TC.SelectedIndex - 1
        End If
    End Sub

    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        'Validating Step
        If Btn_Next.Text = "&Next" Then
            Dim VFlg As Boolean = True
            Select Case W_TC.SelectedIndex
                ' Pages 1 and 5 have no checks; when a check fails VFlg stays False and the wizard
                ' remains on the page, the check having already shown its message and moved focus.
                Case 1
                Case 2
                    If TP2_Validate() = False Then
                        VFlg = False
                    End If
                Case 3
                    ' The note is refreshed here, once the cash has passed its check.
                    If TP3_Validate() = False Then
                        VFlg = False
                    Else
                        SecurityNote()
                    End If
                Case 4
                    If TP4_Validate() = False Then
                        VFlg = False
                    Else
                        ' With more than one security the share counts refer to combined units, so
                        ' the page-5 labels take the Accumulated wording and move left to fit the
                        ' longer text.
                        If CPGridTbl.Rows.Count > 1 Then
                            TP5_SB.Text = "Accumulated Bot :"
                            TP5_SB.Location = New Point(230, 48)
                            TP5_PSO.Text = "Accumulated Owned :"
                            TP5_PSO.Location = New Point(210, 72)
                        Else
                            TP5_SB.Text = "Shares Bot :"
                            TP5_SB.Location = New Point(265, 48)
                            TP5_PSO.Text = "Shares Owned :"
                            TP5_PSO.Location = New Point(245, 72)
                        End If
                    End If
                Case 5
            End Select
            ' Advancing from page 4 reaches page 5, whose handler switches the caption to Finish,
            ' so this path never moves the index past 5.
            If W_TC.SelectedIndex <= 5 And Btn_Next.Text = "&Next" And VFlg = True Then
                W_TC.SelectedIndex = W_TC.SelectedIndex + 1
            End If
        Else
            DO_Save()
        End If
    End Sub

    Private Sub W_TC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_TC.SelectedIndexChanged
        'Activate Stable Things
        Btn_Back.Enabled = True
        ' Every page change first resets Back and the Next caption, so stepping back from the last
        ' page turns Finish into Next again; the cases below override this for the first and last
        ' pages.
        Btn_Next.Text = "&Next"
        'Activate Images
        Select Case W_TC.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                ' The progress bar rises by 20 per page and stops at 90 on the last page; exactly
                ' one of GB1 to GB5 is shown for pages 1 to 5, and none on page 0.
                PB.Value = 0
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = False
                GB5.Visible = False
                Btn_Next.Focus()
            Case 1
                PB.Value = 20
                GB1.Visible = True
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = False
                GB5.Visible = False
            Case 2
                PB.Value = 40
                GB1.Visible = False
                GB2.Visible = True
                GB3.Visible = False
                GB4.Visible = False
                GB5.Visible = False
                TP2_PT.Focus()
            Case 3
                PB.Value = 60
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = True
                GB4.Visible = False
                GB5.Visible = False
                ' The auto-invest recommendation shows only in the 20:80 mode chosen with RD0.
                If RD0.Checked = True Then
                    TP3_Auto_Invest_Recom.Visible = True
                Else
                    TP3_Auto_Invest_Recom.Visible = False
                End If
                Init_Cash.Focus()
            Case 4
                PB.Value = 80
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = True
                GB5.Visible = False
            Case 5
                Btn_Back.Enabled = True
                Btn_Next.Text = "&Finish"
                PB.Value = 90
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = False
                GB5.Visible = True
                ' Recomputing on each entry to the last page means edits made after going Back are
                ' reflected before Finish saves the figures.
                Cal_New_Port_Values()
                Btn_Next.Focus()
        End Select
    End Sub
#End Region

#Region "TP1 -> Portfolio Type"
    Private Sub RD1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD1.GotFocus
        ' The wording matches the 50:50 split that Cal_New_Port_Values applies when RD1 is
        ' checked.
        tp1_lbl1.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank as cash reserve and 50% will be used to purchase securities. (As per the classic AIM formula)"
    End Sub

    Private Sub RD0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD0.GotFocus
        ' The wording matches the 20:80 split that Cal_New_Port_Values applies when RD0 is
        ' checked.
        tp1_lbl1.Text = "Initial investment will be split 20:80, i.e. 20% will go in the bank as cash reserve and 80% will be used to purchase securities. ( As per the updated and reformulated AIM-HI for the new century – 4th. Edition)"
    End Sub
#End Region

#Region "TP4 -> Security Rates"
    Private Sub BTN_ISymbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ISymbol.Click
        Try
            ' Opens the quotes site in a maximised browser window; if the program cannot be
            ' started, the message gives the address instead.
            Shell("C:\Program Files\Internet Explorer\iexplore.exe http://finance.yahoo.com/l", AppWinStyle.MaximizedFocus)
        Catch err As Exception
            Common_Func.DisplayMessage("Explorer Not Found.Visit: http://finance.yahoo.com/l", 2)
        End Try
    End Sub

    Private Sub Btn_Internet_Rate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Internet_Rate.Click
        ' The symbol and the rate pass through shared fields of MainFrm: ISymbol goes in, and
        ' IRate is read back after the modal Frm_SymRate closes. CFrm_IRate is set only while that
        ' dialog is open.
        If Not Trim(TB4_SecS1.Text).Length = 0 Then
            MainFrm.ISymbol = Trim(TB4_SecS1.Text)
            MainFrm.CFrm_IRate = True
            Dim _SymRate As New Frm_SymRate
            _SymRate.ShowDialog()
            ' The returned rate is placed in the rate box without checks; Add_Symbol_Click
            ' validates it when the row is added.
            TB4_SecSR1.Text = MainFrm.IRate
            _SymRate.Dispose()
            _SymRate = Nothing
            MainFrm.CFrm_IRate = False
            TB4_SecSR1.Focus()
        Else
            Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
        End If
    End Sub
#End Region

#Region "TP1 Frontend Validation"
    ''' <summary>
    ''' Page 1 has nothing to check, so this always reports success.
    ''' </summary>
    Private Function TP1_Validate() As Boolean
        Dim VFlg As Boolean = True
        Return VFlg
    End Function
#End Region

#Region "TP2 Frontend Validation"
    Private Function TP2_Validate() As Boolean
        Dim VFlg As Boolean = True
        ' An empty portfolio name blocks the step; an empty description does not, and is filled
        ' with None so DO_Save stores a value.
        If Trim(TP2_PT.Text).Length = 0 Then
            VFlg = False
            Common_Func.DisplayMessage("Portfolio Name Cannot Be Empty", 2)
            TP2_PT.Focus()
        End If
        If Trim(TP2_PD.Text).Length = 0 Then
            TP2_PD.Text = "None"
        End If
        Return VFlg
    End Function
#End Region

#Region "TP3 Frontend Validation"
    Private Function TP3_Validate() As Boolean
        Dim VFlg As Boolean = True
        ' The checks run in the order empty, non-numeric, too small, so CDbl is reached only for
        ' text that IsNumeric accepted; the amount must exceed 100, so 100 is refused and 100.01
        ' passes.
        If Trim(Init_Cash.Text).Length = 0 Then
            VFlg = False
            Common_Func.DisplayMessage("Initial Invested Cash Cannot Be Empty", 2)
            Init_Cash.Focus()
        ElseIf IsNumeric(Init_Cash.Text) = False Then
            VFlg = False
            Common_Func.DisplayMessage("Initial Invested Cash Must Be Numeric", 2)
            Init_Cash.Focus()
        ElseIf IsNumeric(Init_Cash.Text) And CDbl(Trim(Init_Cash.Text)) <= 100 Then
            VFlg = False
            Common_Func.DisplayMessage("Initial Invested Cash Must Be Greater Then 100 ", 2)
            Init_Cash.Focus()
        End If
        Return VFlg
    End Function
#End Region

#Region "TP4 Frontend Validation"
    Private Function TP4_Validate() As Boolean
        Dim VFlg As Boolean = True
        ' At least one security must be in the grid before the commission is examined.
        If CPGrid.VisibleRowCount <= 0 Then
            VFlg = False
            Common_Func.DisplayMessage("Invalid securities. Atleast one security is required..", 2)
            TB4_SecS1.Focus()
        End If
        If VFlg Then
            If Trim(Brok_Comi.Text).Length = 0 Then
                ' An empty commission becomes 0 so the Convert.ToDecimal calls on Brok_Comi in
                ' Cal_New_Port_Values and DO_Save have a number to parse.
                Brok_Comi.Text = "0"
            ElseIf IsNumeric(Trim(Brok_Comi.Text)) = False Then
                VFlg = False
                Common_Func.DisplayMessage("Brooker commision must be numeric", 2)
                Brok_Comi.Clear()
                Brok_Comi.Focus()
            ElseIf CDbl(Trim(Brok_Comi.Text)) < 0 Then
                VFlg = False
                Common_Func.DisplayMessage("Brooker commision cannot be negative", 2)
                Brok_Comi.Clear()
                Brok_Comi.Focus()
            End If
        End If
        Return VFlg
    End Function
#End Region

#Region "TP5 Finish"
    ''' <summary>
    ''' Turns the initial cash, commission and summed rate into opening figures. Example in the
    ''' 50:50 mode with cash 1000, commission 10 and summed rate 30: VCash is 500 and the reserve
    ''' 490. 500/30 rounds to 17 units, but 17*30 = 510 exceeds 500, so 16 are kept. The 20 left
    ''' over joins the reserve, giving 510; the stock value is 480 and the portfolio value 990.
    ''' </summary>
    Private Sub Cal_New_Port_Values()
        'Assign Value
        If RD1.Checked Then
            TP5_lbl0.Text = "Congratulations your portfolio has been setup. 50% of your initial cash has been deposited in the bank and 50% is available for the purchase of securities."
        Else
            TP5_lbl0.Text = "Congratulations your portfolio has been setup. 20% of your initial cash has been deposited in the bank and 80% is available for the purchase of securities."
        End If

        ' The date is kept as text, and DO_Save copies this label's value into every new row, so
        ' this format is what the data files hold.
        TP5_PDate_V.Text = Format(Now, "dd-MMM-yyyy")
        'Calculations As Per Formula
        VRCash = 0
        VCash = 0
        If RD1.Checked Then
            VCash = Math.Round(Convert.ToDecimal(Init_Cash.Text) / 2, 2)
            VRCash = Math.Round((Convert.ToDecimal(Init_Cash.Text) / 2 - Convert.ToDecimal(Brok_Comi.Text)), 2)
        ElseIf RD0.Checked Then
            VCash = Math.Round(Convert.ToDecimal(Init_Cash.Text) * 80 / 100, 2)
            VRCash = Math.Round((Convert.ToDecimal(Init_Cash.Text) * 20 / 100 - Convert.ToDecimal(Brok_Comi.Text)), 2)
        End If
        ' Rounding to nearest can cost more than VCash, so the step below drops one unit whenever
        ' it does; the result is the largest whole count VCash pays for.
        VShrOwned = CLng(Math.Round(Convert.ToDouble(VCash) / CDbl(Trim(TB4_SecSum.Text)), 0))
        If ((VShrOwned) * CDbl(Trim(TB4_SecSum.Text))) > VCash Then
            VShrOwned = VShrOwned - 1
        End If
        ' Cash that whole units could not use goes back into the reserve, so VStkValue plus VRCash
        ' equals the initial cash less commission, up to cent rounding.
        VRCash = CDec(Math.Round(VRCash + (Convert.ToDouble(VCash) - ((VShrOwned) * CDbl(Trim(TB4_SecSum.Text)))), 2))
        VStkValue = CDec(Math.Round((VShrOwned) * CDbl(Trim(TB4_SecSum.Text)), 2))
        'For Safe
        VSafe = Common_Func.MyRound((VStkValue * 10 / 100))
        ' Same round-then-correct pattern applied to the whole initial cash less commission: with
        ' 1000, 10 and 30 it gives 33 units, 33*30 = 990 fits, and VLSI_PV ends as 990.
        VLSI_PV = Math.Round(((Convert.ToDecimal(Trim(Init_Cash.Text)) - Convert.ToDecimal(Trim(Brok_Comi.Text))) / Convert.ToDecimal(Trim(TB4_SecSum.Text))), 0)
        If (VLSI_PV * Convert.ToDecimal(Trim(TB4_SecSum.Text)) > (Convert.ToDecimal(Trim(Init_Cash.Text)) - Convert.ToDecimal(Trim(Brok_Comi.Text)))) Then
            VLSI_PV = VLSI_PV - 1
        End If
        VLSI_PV = (VLSI_PV * Convert.ToDecimal(Trim(TB4_SecSum.Text)))
        TP5_PSV_V.Text = VStkValue.ToString
        TP5_PIC_V.Text = Trim(Init_Cash.Text)
        TP5_PV_V.Text = Convert.ToString(VStkValue + VRCash)
        TP5_SB_V.Text = Convert.ToString(VShrOwned)
        TP5_PSO_V.Text = Convert.ToString(VShrOwned)
        TP5_PCR_V.Text = Convert.ToString(VRCash)
        ' Shows the initial cash minus the final reserve, each value passed through
        ' Common_Func.MyNVL.
        TP5_CFP_V.Text = CStr((Common_Func.MyNVL(Init_Cash.Text) - Common_Func.MyNVL(CStr(VRCash))))
        TP5_PC_V.Text = SelCurrency.SelectedItem.ToString
    End Sub
#End Region

#Region "TP4 -> Grid Related problems"
    Private Sub FormatGrid()
        'Format Col 1
        CPGridCol1.DataType = Type.GetType("System.String")
        CPGridCol1.ColumnName = "Symbol"
        CPGridCol1.Caption = "Symbol"
        ' Both columns are read-only, so rows change only through the add, delete and import code,
        ' not by editing in the grid.
        CPGridCol1.ReadOnly = True
        CPGridCol1.MaxLength = 10
        CPGridTbl.Columns.Add(CPGridCol1)
        'Format Col2
        CPGridCol2.DataType = Type.GetType("System.Decimal")
        CPGridCol2.ColumnName = "Rate"
        CPGridCol2.Caption = "Rate"
        CPGridCol2.ReadOnly = True
        CPGridCol1.MaxLength = 10
        CPGrid.PreferredColumnWidth = 82
        CPGridTbl.Columns.Add(CPGridCol2)
        'Start The Grid
        CPGrid.RowHeadersVisible = False
        ' Binding after the columns exist gives the grid its two columns even while the table is
        ' empty.
        CPGrid.DataSource = CPGridTbl
    End Sub

    Private Sub Add_Symbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Symbol.Click
        ' A row is added only with a non-empty symbol and a numeric rate above zero; otherwise the
        ' branches below report the first problem found and focus that box.
        If Not Trim(TB4_SecS1.Text).Length = 0 And Not Trim(TB4_SecSR1.Text).Length = 0 And IsNumeric(Trim(TB4_SecSR1.Text)) Then
            If Convert.ToDecimal(Trim(TB4_SecSR1.Text)) > 0 Then
                Dim _Row As DataRow = CPGridTbl.NewRow
                _Row.Item("Symbol") = Trim(TB4_SecS1.Text)
                ' Rates are kept to two decimals, so 12.346 is stored as 12.35.
                _Row.Item("Rate") = Math.Round(Convert.ToDecimal(Trim(TB4_SecSR1.Text)), 2)
                ' Unbound while the row goes in: Mono's DataGrid, bound to an empty table, fails
                ' inside on the first row and then ignores every change of its current cell.
                CPGrid.DataSource = Nothing
                CPGridTbl.Rows.Add(_Row)
                CPGrid.DataSource = CPGridTbl
                ' The new row is the last one, so selecting Count - 1 highlights it.
                CPGrid.Select(CPGridTbl.Rows.Count - 1)
                TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
                'Align Remove
                If Not CPGridTbl.Rows.Count = 0 And CPGrid.CurrentCell.RowNumber = 0 Then
                    TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 67)
                End If
                'Process Completed We Can Restart
                TB4_SecS1.Text = ""
                TB4_SecSR1.Text = ""
                ' Recomputing the total after every add keeps TB4_SecSum, which later divides the
                ' cash, in step with the grid.
                GetSumRates()
                TB4_SecS1.Focus()
            Else
                Common_Func.DisplayMessage("Symbol Rate cannot be less then 0 [Zero] ", 2)
                TB4_SecSR1.Focus()
            End If
        Else
            'Check Here
            If Len(Trim(TB4_SecS1.Text)) = 0 Then
                Common_Func.DisplayMessage("Symbol cannot be empty", 2)
                TB4_SecS1.Focus()
            ElseIf Trim(TB4_SecSR1.Text).Length = 0 Or IsNumeric(Trim(TB4_SecSR1.Text)) = False Then
                Common_Func.DisplayMessage("Symbol Rate cannot be empty / Invalid..", 2)
                TB4_SecSR1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds every row's rate, rounded to two decimals, into TB4_SecSum as text; rates 10.50 and
    ''' 20.25 give 30.75, and an empty table leaves 0.00. This total is the price of one unit of the
    ''' whole selection, which Cal_New_Port_Values and DO_Save read.
    ''' </summary>
    Private Sub GetSumRates()
        Dim VCntr As Integer = 0
        TB4_SecSum.Text = "0.00"
        For VCntr = 0 To CPGridTbl.Rows.Count - 1
            TB4_SecSum.Text = CStr(Convert.ToDecimal(TB4_SecSum.Text) + Math.Round(Common_Func.MyNVL(CStr(CPGridTbl.Rows(VCntr).Item("Rate"))), 2))
        Next
        ' Refreshing the note here keeps its security count in step with the table after each add,
        ' delete or clear.
        SecurityNote()
    End Sub

    Private Sub SecurityNote()
        ' The note appears only with more than one security, and only then is Init_Cash parsed, so
        ' callers that clear the table first can hide it without a valid cash amount.
        If CPGridTbl.Rows.Count > 1 Then
            If RD0.Checked Then
                ' The amounts restate the split used in Cal_New_Port_Values; cash 1000 in the
                ' 20:80 mode shows 200 for the reserve and 800 for purchases.
                LblSecNote.Text = "You have chosen the Aggressive (AIM High) method. AIM requires that you place " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 20), 2)) & " in the cash reserve and  " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 80), 2)) & " to purchase " & CPGridTbl.Rows.Count & " different securities. You can split the " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 80), 2)) & " between the " & CPGridTbl.Rows.Count & " securities in any way you like."
            Else
                LblSecNote.Text = "You have chosen the Conservative (Original Algorithm) method. AIM requires that you place " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 50), 2)) & " in the cash reserve and  " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 50), 2)) & " to purchase " & CPGridTbl.Rows.Count & " different securities. You can split the " & Convert.ToString(Math.Round((CDbl(Init_Cash.Text) / 100 * 50), 2)) & " between the " & CPGridTbl.Rows.Count & " securities in any way you like."
            End If
            LblSecNote.Visible = True
        Else
            LblSecNote.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Removes the row under the current cell and then selects the row before it, or the first row
    ''' when the removed one was first; with rows A, B, C and B current, B goes and A is selected.
    ''' </summary>
    Private Sub TP4BTN_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP4BTN_Del.Click
        'Delete Row
        If CPGridTbl.Rows.Count <> 0 Then
            Dim VIndex As Integer = CPGrid.CurrentCell.RowNumber
            ' The previous row is made current before the removal: Mono's DataGrid keeps a
            ' removed current row as its current cell.
            If VIndex > 0 Then
                CPGrid.CurrentCell = New DataGridCell(VIndex - 1, 0)
            End If
            CPGridTbl.Rows.RemoveAt(VIndex)
            If CPGridTbl.Rows.Count <> 0 Then
                If VIndex - 1 < 0 Then
                    CPGrid.Select(0)
                Else
                    CPGrid.Select(VIndex - 1)
                End If
            End If
            ' When the table becomes empty nothing is selected, but the count and the sum are
            ' still refreshed to show no securities.
            TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
            VIndex = 0
            'Update Sum
            GetSumRates()
        End If
    End Sub

    Private Sub CPGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CPGrid.CurrentCellChanged
        ' Selecting the current row highlights it whole, and the delete button follows it: rows 1
        ' to 5 sit 19 pixels apart, from 92 to 168, and every row after the fifth uses 187.
        CPGrid.Select(CPGrid.CurrentCell.RowNumber)
        'Align Minus Button
        Select Case CPGrid.CurrentCell.RowNumber + 1
            Case 1
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 92)
            Case 2
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 111)
            Case 3
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 130)
            Case 4
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 149)
            Case 5
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 168)
            Case Else
                TP4BTN_Del.Location = New Point(TP4BTN_Del.Location.X, 187)
        End Select
    End Sub
#End Region

#Region "DO_Save ( Saving Of Start Up Portfolio At Index : 0 )"

    ''' <summary>
    ''' Writes the portfolio in three steps. First, USR_P_Data.xml gets a Portfolio row and one
    ''' Portfolio_Details row per security. Then a transaction file and a graph file named after the
    ''' new ID are each built from a schema file. USR_P_Data.xml is written first, so an exception
    ''' in a later step leaves the new portfolio listed without one or both of its own files. Any
    ''' exception is shown as a message and the wizard stays open.
    ''' </summary>
    Private Sub DO_Save()
        Dim DO_SaveDs As DataSet
        Dim DO_SaveDr As DataRow
        Dim VSymCntr As Integer
        'Update P Details file
        DO_SaveDs = New DataSet
        Try
            'Do Main Table
            DO_SaveDs.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")
            ' The new ID is one more than the first column of the last Portfolio row, so it relies
            ' on that row holding the highest ID; a last ID of 7 gives 8. With no Portfolio rows,
            ' indexing Count - 1 throws and the save stops at the message.
            P_ID = CInt(CDbl(DO_SaveDs.Tables("Portfolio").Rows(DO_SaveDs.Tables("Portfolio").Rows.Count - 1)(0).ToString) + 1)
            DO_SaveDr = DO_SaveDs.Tables("Portfolio").NewRow
            DO_SaveDr("PORTFOLIO_ID") = P_ID
            DO_SaveDr("Portfolio_DT") = Trim(TP5_PDate_V.Text)
            DO_SaveDr("Portfolio_Name") = Trim(TP2_PT.Text)
            ' Portfolio_Security stores how many securities were chosen.
            DO_SaveDr("Portfolio_Security") = CPGridTbl.Rows.Count
            DO_SaveDr("Portfolio_I_Cash") = Trim(Init_Cash.Text)
            DO_SaveDr("Portfolio_STK_Rate") = Trim(TB4_SecSum.Text)
            DO_SaveDr("Portfolio_Commision") = Trim(Brok_Comi.Text)
            If RD1.Checked Then
                ' Mode 1 marks the 50:50 split and 0 the 20:80 one, matching RD1 and RD0.
                DO_SaveDr("Portfolio_Mode") = "1"
            Else
                DO_SaveDr("Portfolio_Mode") = "0"
            End If
            DO_SaveDr("Portfolio_Description") = Trim(TP2_PD.Text)
            DO_SaveDr("Portfolio_Currency") = Trim(SelCurrency.SelectedItem.ToString)
            If Auto_invest.Checked Then
                DO_SaveDr("Portfolio_Auto_Invest") = "1"
            Else
                DO_SaveDr("Portfolio_Auto_Invest") = "0"
            End If
            DO_SaveDs.Tables("Portfolio").Rows.Add(DO_SaveDr)
            'Do For Details
            VSymCntr = 0
            For VSymCntr = 0 To CPGridTbl.Rows.Count - 1
                DO_SaveDr = DO_SaveDs.Tables("Portfolio_Details").NewRow
                DO_SaveDr("PORTFOLIO_ID") = P_ID
                ' Securities are numbered by grid order from 0, the same numbering the transaction
                ' file uses for SYMBOL_ID.
                DO_SaveDr("Portfolio_Security_ID") = VSymCntr
                DO_SaveDr("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                DO_SaveDr("Portfolio_Security_Name") = Trim(CPGridTbl.Rows(VSymCntr)("Symbol").ToString)
                DO_SaveDr("Portfolio_Security_Rate") = Math.Round(Common_Func.MyNVL(CPGridTbl.Rows(VSymCntr)("Rate").ToString), 2)
                DO_SaveDs.Tables("Portfolio_Details").Rows.Add(DO_SaveDr)
            Next
            DO_SaveDs.WriteXml(Application.StartupPath & "\Data\USR_P_Data.xml") 'Save Symbol Data
            DO_SaveDs.Clear()
            DO_SaveDs = Nothing
            DO_SaveDr = Nothing

            'Create the New Data Files
            'PGT_Data
            DO_SaveDs = New DataSet
            DO_SaveDs.ReadXml(Application.StartupPath & "\Data\PGT_Data_SCEMA.xml")
            ' One row is dropped from each schema table, so the new file holds only this
            ' portfolio's rows.
            DO_SaveDs.Tables("PORTFOLIO_TRANS").Rows.RemoveAt(0)
            DO_SaveDs.Tables("PORTFOLIO_TRANS_DETAIL").Rows.RemoveAt(0)

            DO_SaveDr = DO_SaveDs.Tables("PORTFOLIO_TRANS").NewRow
            DO_SaveDr("PORTFOLIO_ID") = P_ID
            ' The opening purchase is transaction 0, carrying the summed rate and no added or
            ' withdrawn cash.
            DO_SaveDr("TRANS_ID") = 0
            DO_SaveDr("TRANS_RATE") = Trim(TB4_SecSum.Text)
            DO_SaveDr("TR_COMMISION") = Trim(Brok_Comi.Text)
            DO_SaveDr("TR_ADD_CASH") = 0
            DO_SaveDr("TR_Withdraw_CASH") = 0
            If Auto_invest.Checked Then
                DO_SaveDr("TR_Auto_Invest") = "1"
            Else
                DO_SaveDr("TR_Auto_Invest") = "0"
            End If
            DO_SaveDr("TR_More_Invested_Cash") = "0"
            DO_SaveDs.Tables("PORTFOLIO_TRANS").Rows.Add(DO_SaveDr)
            'Do Detail
            For VSymCntr = 0 To CPGridTbl.Rows.Count - 1
                DO_SaveDr = DO_SaveDs.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                DO_SaveDr("PORTFOLIO_ID") = P_ID
                DO_SaveDr("TRANS_ID") = 0
                DO_SaveDr("TRANS_DT") = Trim(TP5_PDate_V.Text)
                DO_SaveDr("SYMBOL_ID") = VSymCntr
                DO_SaveDr("SYMBOL_NAME") = Trim(CPGridTbl.Rows(VSymCntr)("Symbol").ToString)
                DO_SaveDr("SYMBOL_RATE") = Math.Round(Common_Func.MyNVL(CPGridTbl.Rows(VSymCntr)("Rate").ToString), 2)
                DO_SaveDs.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DO_SaveDr)
            Next
            ' The file name embeds the ID, so portfolio 8 gets P8GT_Data.xml, and the graph file
            ' below becomes P8G_Data.xml.
            DO_SaveDs.WriteXml(Application.StartupPath & "\Data\P" & P_ID & "GT_Data.xml") 'Save Symbol Data
            DO_SaveDs.Clear()
            DO_SaveDs = Nothing
            DO_SaveDr = Nothing
            'PG_Data
            DO_SaveDs = New DataSet
            DO_SaveDs.ReadXml(Application.StartupPath & "\Data\PG_Data_SCEMA.xml")
            DO_SaveDs.Tables("PORTFOLIO_GRAPH").Rows.RemoveAt(0)
            'Do Gr
            DO_SaveDr = DO_SaveDs.Tables("PORTFOLIO_GRAPH").NewRow
            DO_SaveDr("PORTFOLIO_ID") = P_ID
            ' The first graph entry records the opening purchase: shares bought and owned are both
            ' VShrOwned, none are sold, and PORTFOLIO_CONTROL starts equal to the stock value.
            DO_SaveDr("SN") = 1
            DO_SaveDr("TRANS_ID") = 0
            DO_SaveDr("TRANS_DT") = Trim(TP5_PDate_V.Text)
            DO_SaveDr("TRANS_RATE") = Trim(TB4_SecSum.Text)
            DO_SaveDr("STK_VALUE") = VStkValue
            DO_SaveDr("SAFE") = VSafe
            DO_SaveDr("SHR_OWNED") = VShrOwned
            DO_SaveDr("SHR_BOT") = VShrOwned
            DO_SaveDr("SHR_SOLD") = 0
            DO_SaveDr("CASH") = VRCash
            DO_SaveDr("PORTFOLIO_CONTROL") = VStkValue
            DO_SaveDr("BUY_SELL_HOLD") = "Buy"
            DO_SaveDr("ADVICE") = 0
            DO_SaveDr("MRKT_ORDER") = 0
            DO_SaveDr("MRKT_ORDER_BELOW") = 0
            DO_SaveDr("PORTFOLIO_VALUE") = VStkValue + VRCash
            DO_SaveDr("BANK_INTREST") = 0
            DO_SaveDr("COMMISION") = Trim(Brok_Comi.Text)
            DO_SaveDr("LSI_PORTFOLIO_VALUE") = VLSI_PV
            DO_SaveDr("PORTFOLIO_Cash_Withdraw") = 0
            DO_SaveDr("Aim_More_Cash") = 0
            DO_SaveDs.Tables("PORTFOLIO_GRAPH").Rows.Add(DO_SaveDr)
            DO_SaveDs.WriteXml(Application.StartupPath & "\Data\P" & P_ID & "G_Data.xml") 'Save Symbol Data
            DO_SaveDs.Clear()
            DO_SaveDs = Nothing
            DO_SaveDr = Nothing
            ' Closing only after all three writes means a failure anywhere leaves the wizard open.
            Me.Close()
        Catch ex As Exception
            Common_Func.DisplayMessage("Aim's Internal Error As : " & ex.Message, 1)
        End Try
    End Sub

#End Region

#Region "Form Dispose"

    Private Sub CP_Wizard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Disposes the form as it closes, so a closed wizard instance cannot be shown again.
        Me.Dispose()
    End Sub

#End Region

#Region "Import Buttons"
    Private Sub RDBSec0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBSec0.CheckedChanged
        ' Switching to manual entry empties the table, shows the typing controls and hides the
        ' import ones; RDBSec1 does the reverse with the same clearing, so changing mode discards
        ' chosen securities.
        CPGridTbl.Clear()
        GetSumRates()
        TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
        TP4_lbl0.Visible = True
        Label1.Visible = True
        TB4_SecS1.Visible = True
        BTN_ISymbol.Visible = True
        TB4_SecSR1.Visible = True
        Btn_Internet_Rate.Visible = True
        Add_Symbol.Visible = True
        Hint2Img.Visible = True
        TP4_lbl4.Visible = True
        Hint1Img.Visible = True
        TP4_lbl3.Visible = True

        LblImport.Visible = False
        DataFile.Visible = False
        Btn_Browse.Visible = False
        Imp_Symbol.Visible = False
    End Sub

    Private Sub RDBSec1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDBSec1.CheckedChanged
        CPGridTbl.Clear()
        GetSumRates()
        TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
        TP4_lbl0.Visible = False
        Label1.Visible = False
        TB4_SecS1.Visible = False
        BTN_ISymbol.Visible = False
        TB4_SecSR1.Visible = False
        Btn_Internet_Rate.Visible = False
        Add_Symbol.Visible = False
        Hint2Img.Visible = False
        TP4_lbl4.Visible = False
        Hint1Img.Visible = False
        TP4_lbl3.Visible = False

        LblImport.Visible = True
        DataFile.Visible = True
        Btn_Browse.Visible = True
        Imp_Symbol.Visible = True
    End Sub

    Private Sub LblSampleCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblSampleCSV.Click
        Try
            Dim CPSample As New CSV_Sample
            CPSample.ShowDialog()
            CPSample.Dispose()
            CPSample = Nothing
        Catch ex As Exception
            Common_Func.DisplayMessage("Aims Internal Error as " & ex.Message, 1)
        End Try
    End Sub

    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click
        ' Only the chosen path is stored; nothing is read until Imp_Symbol is clicked.
        If OpnFileDlgImp.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Trap The Data File
            DataFile.Text = OpnFileDlgImp.FileName
        End If
    End Sub

    Private Sub Imp_Symbol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imp_Symbol.Click
        If Not Trim(DataFile.Text).Length = 0 Then
            ' The chosen file is copied into the application folder and read from there; an
            ' earlier copy is deleted first because File.Copy without overwrite fails on an
            ' existing target.
            Dim VTmpFile As String = Application.StartupPath & "\CPImpTmp.txt"
            TP4ToTSec.Text = "Loading Securities..."
            'Copy The File To Application Data Directory
            If File.Exists(VTmpFile) Then
                File.Delete(VTmpFile)
            End If
            Try
                File.Copy(DataFile.Text, VTmpFile)
            Catch ex As Exception
                Common_Func.DisplayMessage("Kindly browse the data file, Error as : " & ex.Message, 2)
                TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
                Exit Sub
            End Try
            'Flush Grid
            CPGrid.DataSource = Nothing
            CPGridTbl.Clear()
            ' On failure CPFileReading has already emptied the table and shown its message, so
            ' only the count is reset here.
            If CPFileReading(VTmpFile) Then
                GetSumRates()
                TP4ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count()
            Else
                TP4ToTSec.Text = "Total Securities : 0"
            End If
            CPGrid.DataSource = CPGridTbl
            DataFile.Text = ""
            Add_Symbol.Focus()
        Else
            Common_Func.DisplayMessage("Kindly browse the data file", 2)
            Btn_Browse.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the copied file line by line, adding one row per line, and returns True only if every
    ''' line parsed. On any failure the table is cleared, the copy deleted and a message shown, so a
    ''' bad file never leaves a partial list.
    ''' </summary>
    Private Function CPFileReading(ByVal str As String) As Boolean
        Dim myFile As StreamReader = Nothing
        Try
            Dim FileToRead As String = str
            myFile = New StreamReader(FileToRead)
            Dim Cntr As Integer = 0
            Dim Line As String = ""
            Do
                Cntr = Cntr + 1
                Line = myFile.ReadLine()
                ' Blank lines are skipped, because in Visual Basic an empty string compares equal
                ' to Nothing.
                If Not Line = Nothing Then
                    Dim ImpRowArr As String()
                    ' Splitting into at most two parts keeps everything after the first comma as
                    ' the rate: ABC, 20.127 gives symbol ABC and rate 20.13 after trimming and
                    ' rounding. A line without a comma has no second element, and indexing it
                    ' throws into the Catch.
                    ImpRowArr = Split(Line, ",", 2, CompareMethod.Text)
                    'Grabbing Symbol
                    Dim _Row As DataRow = CPGridTbl.NewRow
                    If Trim(Not ImpRowArr(0).Length = 0) Then
                        _Row.Item("Symbol") = ImpRowArr(0)
                    Else
                        ' Closing and clearing myFile before each throw makes the Catch skip its
                        ' own Close, and the Catch's File.Delete then finds the copy already gone,
                        ' which File.Delete tolerates.
                        TP4ToTSec.Text = "Error in Importing.."
                        myFile.Close()
                        myFile = Nothing
                        File.Delete(str)
                        ' The reported line number counts blank lines too, since Cntr rises before
                        ' every read.
                        Throw New System.Exception("Invalid Symbol at line : " & Cntr)
                    End If
                    'Grabbing Rate
                    If Not Trim(ImpRowArr(1)).Length = 0 And IsNumeric(Trim(ImpRowArr(1))) Then
                        ' A rate of zero or below stops the import, so XYZ,0 fails with the
                        ' zero-rate message.
                        If CDbl(Trim(ImpRowArr(1))) > 0 Then
                            _Row.Item("Rate") = Math.Round(Convert.ToDecimal(Trim(ImpRowArr(1))), 2)
                        Else
                            TP4ToTSec.Text = "Error in Importing.."
                            myFile.Close()
                            myFile = Nothing
                            File.Delete(str)
                            Throw New System.Exception("Rate cannot be less then 0(Zero), at line : " & Cntr)
                        End If
                    Else
                        TP4ToTSec.Text = "Error in Importing.."
                        myFile.Close()
                        myFile = Nothing
                        File.Delete(str)
                        Throw New System.Exception("Invalid Rate at line : " & Cntr)
                    End If
                    CPGridTbl.Rows.Add(_Row)
                End If
            Loop Until Line Is Nothing
            myFile.Close()
            myFile = Nothing
            Return True
        Catch ex As Exception
            If myFile IsNot Nothing Then
                myFile.Close()
                myFile = Nothing
            End If
            Common_Func.DisplayMessage("Invalid data format , Error as : " & ex.Message, 2)
            File.Delete(str)
            CPGridTbl.Clear()
            Return False
        End Try
    End Function
#End Region

End Class

' Handles the trade step of the portfolio wizard. A DataTable-bound grid collects one rate per
' symbol, and the rates are summed into TB3_SecSum. Changes to commission, added cash, withdrawn
' cash or auto-invest update the available-cash label and call Set_New_Trade_Value, and
' Set_Labels_Values shows the resulting Buy/Sell/Hold recommendation. Rates are exchanged with the
' Frm_SymRate dialog through the MainFrm fields ISymbol, IRate, IsMultiRate and CFrm_IRate.
' Do_Save appends the results to the portfolio's graph and transaction XML files and then closes
' the form. FormatGrid must run before any handler touches CPGridTbl, because it creates the
' "Symbol" and "Rate" columns the handlers read.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class PT_Wizard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only the exact texts "R.Cash Out", "Buy", "Sell" and "Hold" get their own layout; any other
    ''' text, such as "None" set when Auto_Invest is unchecked, falls to the last branch and hides
    ''' the recommendation group.
    ''' </summary>
    Private Sub Set_Labels_Values()
        'This Sub displays states of all variables of this form.
        'It reads the Buy,sell values and displyas perticular message

        If BUY_SELL_HOLD.Text = "R.Cash Out" Then

            ' For a reserve cash-out, the recommendation and the market-order entry are hidden,
            ' and UsrMrkOrd is reset to "0.00" so no earlier amount stays in it.
            TP4_PAction_V.Text = "Out of Reserve Cash"
            Aims_Recom.Visible = False
            G1.Visible = False
            LblRec1.Visible = False
            LblUsrMrkOrd.Visible = False
            UsrMrkOrd.Text = "0.00" : UsrMrkOrd.Visible = False
            BtnUsrMrkHlp.Visible = False

        ElseIf BUY_SELL_HOLD.Text = "Buy" Then

            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            ' UsrMrkOrd is prefilled with the same trimmed MRKT_ORDER amount, so the user's order
            ' starts equal to the recommendation, which is the upper limit the help button
            ' describes.
            Aims_Recom.Text = "AIM RECOMMENDATION:   BUY   SECURITIES WORTH: " + Trim(MRKT_ORDER.Text)
            Aims_Recom.Visible = True
            G1.Visible = True
            LblRec1.Text = Aims_Recom.Text
            LblRec1.Visible = True
            LblUsrMrkOrd.Text = "How much can you actually buy : "
            LblUsrMrkOrd.Visible = True
            UsrMrkOrd.Text = Trim(MRKT_ORDER.Text)
            UsrMrkOrd.Visible = True
            BtnUsrMrkHlp.Visible = True

        ElseIf BUY_SELL_HOLD.Text = "Sell" Then

            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            Aims_Recom.Text = "AIM RECOMMENDATION:   SELL   SECURITIES WORTH: " + Trim(MRKT_ORDER.Text)
            Aims_Recom.Visible = True
            G1.Visible = True
            LblRec1.Text = Aims_Recom.Text
            LblRec1.Visible = True
            LblUsrMrkOrd.Text = "How much can you actually sell : "
            LblUsrMrkOrd.Visible = True
            UsrMrkOrd.Text = Trim(MRKT_ORDER.Text)
            UsrMrkOrd.Visible = True
            BtnUsrMrkHlp.Visible = True
        ElseIf BUY_SELL_HOLD.Text = "Hold" Then

            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            ' Hold carries no amount, so the market-order entry and its help button are hidden as
            ' in the cash-out case.
            Aims_Recom.Text = "AIM RECOMMENDATION:   HOLD   - TAKE NO ACTION"
            Aims_Recom.Visible = True
            G1.Visible = True
            LblRec1.Text = Aims_Recom.Text
            LblRec1.Visible = True
            LblUsrMrkOrd.Text = ""
            LblUsrMrkOrd.Visible = False
            UsrMrkOrd.Text = "0.00" : UsrMrkOrd.Visible = False
            BtnUsrMrkHlp.Visible = False

        Else
            ' Fallback for any unrecognised action text: the action label still echoes the text,
            ' but every recommendation control is cleared and hidden.
            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            G1.Visible = False
            Aims_Recom.Text = ""
            Aims_Recom.Visible = False
            LblRec1.Text = Aims_Recom.Text
            LblRec1.Visible = False
            LblUsrMrkOrd.Text = ""
            LblUsrMrkOrd.Visible = False
            UsrMrkOrd.Text = "0.00" : UsrMrkOrd.Visible = False
            BtnUsrMrkHlp.Visible = False

        End If

        ' This dd-MMM-yyyy text is later saved as TRANS_DT by Do_Save, so changing the format
        ' changes the stored dates.
        TP4_PDate_V.Text = Format(Now(), "dd-MMM-yyyy")
        TP4_PSV_V.Text = STK_VALUE.Text
        TP4_PCR_V.Text = CASH.Text
        TP4_PV_V.Text = PORTFOLIO_VALUE.Text
        TP4_PC_V.Text = TP1_P_Currency.Text
        TP4_PSO_V.Text = SHR_OWNED.Text
        TP4_PSB_V.Text = SHR_BOT.Text
        TP4_PSS_V.Text = SHR_SOLD.Text

    End Sub
    ''' <summary>
    ''' Writes to two files per portfolio under the Data folder, named "P" + id + "G_Data.xml" and
    ''' "P" + id + "GT_Data.xml"; for portfolio id 7 these are Data\P7G_Data.xml and
    ''' Data\P7GT_Data.xml. Both files must already exist and contain the needed tables.
    ''' </summary>
    Private Sub Do_Save()
        'This Sub is used to save new records of PT_Wizard() in the portfolio's data files.
        Dim masterds As New DataSet

        ' ReadXml must load a PORTFOLIO_GRAPH table; if it is absent, Tables("PORTFOLIO_GRAPH")
        ' returns Nothing and the NewRow call below throws.
        masterds.ReadXml(Application.StartupPath + "\Data\" + "P" + TP1_P_ID.SelectedItem.ToString + "G_Data.xml")

        Dim UpdatedRow As DataRow = masterds.Tables("PORTFOLIO_GRAPH").NewRow
        'saves pot id in .xml file
        UpdatedRow.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem ' dont change this ...bcs of " graph method "
        ' Numeric fields go through MyNVL. BUY_SELL_HOLD is the one field below stored as its raw
        ' text.
        UpdatedRow.Item("SN") = MyNVL(SN.Text)

        'Saves Transaction Unique id's values in TRANS_ID 
        UpdatedRow.Item("TRANS_ID") = MyNVL(T_ID)

        'Saves values in .xml format file
        UpdatedRow.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)    ' Transaction date corrosponds
        ' TRANS_RATE stores the sum of the grid rates as built by GetSumRates.
        UpdatedRow.Item("TRANS_RATE") = MyNVL(Trim(TB3_SecSum.Text))      ' Transaction rates corrosponds

        UpdatedRow.Item("STK_VALUE") = MyNVL(STK_VALUE.Text)
        UpdatedRow.Item("SAFE") = MyNVL(SAFE.Text)
        UpdatedRow.Item("SHR_OWNED") = MyNVL(SHR_OWNED.Text)
        UpdatedRow.Item("SHR_BOT") = MyNVL(SHR_BOT.Text)

        UpdatedRow.Item("SHR_SOLD") = MyNVL(SHR_SOLD.Text)
        UpdatedRow.Item("CASH") = MyNVL(CASH.Text)
        UpdatedRow.Item("PORTFOLIO_CONTROL") = MyNVL(PORTFOLIO_CONTROL.Text)
        UpdatedRow.Item("BUY_SELL_HOLD") = BUY_SELL_HOLD.Text
        UpdatedRow.Item("ADVICE") = MyNVL(ADVICE.Text)

        UpdatedRow.Item("MRKT_ORDER") = MyNVL(MRKT_ORDER.Text)
        UpdatedRow.Item("MRKT_ORDER_BELOW") = MyNVL(MRKT_ORDER_BELOW.Text)
        UpdatedRow.Item("PORTFOLIO_VALUE") = MyNVL(PORTFOLIO_VALUE.Text)
        ' The added cash is stored under BANK_INTREST and the commission under COMMISION; the
        ' transaction file below stores the same values as TR_ADD_CASH and TR_COMMISION.
        UpdatedRow.Item("BANK_INTREST") = MyNVL(Tp4_ad_cash.Text)
        UpdatedRow.Item("COMMISION") = MyNVL(Tp4_Brok_Comi.Text)

        UpdatedRow.Item("LSI_PORTFOLIO_VALUE") = MyNVL(LSI_PORTFOLIO_VALUE.Text)
        UpdatedRow.Item("PORTFOLIO_Cash_Withdraw") = MyNVL(Tp4_withd_cash.Text)
        UpdatedRow.Item("Aim_More_Cash") = MyNVL(More_Invested_Cash.Text)


        ' The row is added to the in-memory set, and WriteXml then rewrites the whole file with
        ' the old rows plus the new one.
        masterds.Tables("PORTFOLIO_GRAPH").Rows.Add(UpdatedRow)
        masterds.WriteXml(Application.StartupPath + "\Data\" + "P" + TP1_P_ID.SelectedItem.ToString + "G_Data.xml")
        masterds.Clear() : masterds = Nothing
        UpdatedRow = Nothing

        '###############Save files in to Transactions file######################################

        masterds = New DataSet
        ' The second file holds both the PORTFOLIO_TRANS summary table and the
        ' PORTFOLIO_TRANS_DETAIL table, so one read and one write cover both.
        masterds.ReadXml(Application.StartupPath + "\Data\" + "P" + TP1_P_ID.SelectedItem.ToString + "GT_Data.xml")

        UpdatedRow = masterds.Tables("PORTFOLIO_TRANS").NewRow

        UpdatedRow.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem ' dont change this ...bcs of " graph method "
        ' The same T_ID is written to the graph row, the summary row and every detail row, which
        ' ties them together.
        UpdatedRow.Item("TRANS_ID") = T_ID ' Added For PERSONAL Portfolio
        UpdatedRow.Item("TRANS_RATE") = MyNVL(Trim(TB3_SecSum.Text))      ' Transaction rates corrosponds
        UpdatedRow.Item("TR_COMMISION") = MyNVL(Tp4_Brok_Comi.Text)
        UpdatedRow.Item("TR_ADD_CASH") = MyNVL(Tp4_ad_cash.Text)

        UpdatedRow.Item("TR_Withdraw_CASH") = MyNVL(Tp4_withd_cash.Text)
        ' The flag is stored as the string "1" or "0", not as a Boolean.
        If Auto_Invest.Checked = True Then
            UpdatedRow.Item("TR_Auto_Invest") = "1"
        Else
            UpdatedRow.Item("TR_Auto_Invest") = "0"
        End If

        UpdatedRow.Item("TR_More_Invested_Cash") = MyNVL(More_Invested_Cash.Text)


        masterds.Tables("PORTFOLIO_TRANS").Rows.Add(UpdatedRow)

        ' Adds one detail row per grid row. SYMBOL_ID is the 0-based grid index, so the grid's row
        ' order decides the ids.
        For i = 0 To CPGridTbl.Rows.Count - 1
            UpdatedRow = masterds.Tables("PORTFOLIO_TRANS_DETAIL").NewRow

            UpdatedRow.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem ' dont change this ...bcs of " graph method "
            UpdatedRow.Item("TRANS_ID") = T_ID 'Added For PERSONAL Portfolio

            UpdatedRow.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)    ' Transaction date corrosponds

            UpdatedRow.Item("SYMBOL_ID") = i
            UpdatedRow.Item("SYMBOL_NAME") = Trim(CPGridTbl.Rows(i)("Symbol").ToString())
            ' Each rate is rounded to two decimals and stored as text; for example, 12.3456 is
            ' stored as "12.35".
            UpdatedRow.Item("SYMBOL_RATE") = Convert.ToString(Math.Round(MyNVL(CPGridTbl.Rows(i)("Rate").ToString()), 2))

            masterds.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(UpdatedRow)
        Next


        ' Me.Close is reached only after both files have been written; an exception in either
        ' write leaves the form open.
        masterds.WriteXml(Application.StartupPath + "\Data\" + "P" + TP1_P_ID.SelectedItem.ToString + "GT_Data.xml")
        masterds.Clear() : masterds = Nothing
        UpdatedRow = Nothing

        'End of SAVING RECORD IN Transactions
        Me.Close()

    End Sub
    ''' <summary>
    ''' Available cash = B4_Cash_InHand + added cash − commission − withdrawn cash; for example,
    ''' 1000 + 200 − 15 − 100 = 1085. Set_New_Trade_Value runs only for a positive commission, so
    ''' clearing the commission to 0 updates the label but does not recompute.
    ''' </summary>
    Private Sub Tp4_Brok_Comi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tp4_Brok_Comi.TextChanged


        'Start of negative

        TP4_lbl_IsCashAvail_V.Text = MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text) - MyNVL(Tp4_withd_cash.Text)

        If (MyNVL(Tp4_Brok_Comi.Text) > 0) Then
            Set_New_Trade_Value()
        End If

        'End of negative

    End Sub
    ''' <summary>
    ''' Uses the same available-cash formula as the commission handler, and recomputes only when the
    ''' added cash is positive.
    ''' </summary>
    Private Sub Tp4_ad_cash_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tp4_ad_cash.TextChanged
        'Start of addcash

        TP4_lbl_IsCashAvail_V.Text = MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text) - MyNVL(Tp4_withd_cash.Text)

        If (MyNVL(Tp4_ad_cash.Text) > 0) Then
            Set_New_Trade_Value()
        End If

        'End of addcash

    End Sub
    ''' <summary>
    ''' When checked, Req_Cash is copied into More_Invested_Cash before recomputing. When unchecked,
    ''' every result field is reset to "0", BUY_SELL_HOLD to "None" and More_Invested_Cash to "0.0",
    ''' and then Set_New_Trade_Value runs on those zeroed fields.
    ''' </summary>
    Private Sub Auto_Invest_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Auto_Invest.CheckedChanged
        If Auto_Invest.Checked = True Then
            Auto_Invest.Text = "Aim’s Advice : " & Req_Cash & " has been added automatically (Un-Check if you are not interested in Aim's Advice)"
            More_Invested_Cash.Text = MyNVL(Req_Cash.ToString()).ToString()
            Set_New_Trade_Value()

        Else
            STK_VALUE.Text = "0"
            SAFE.Text = "0"
            SHR_OWNED.Text = "0"
            SHR_BOT.Text = "0"
            SHR_SOLD.Text = "0"
            CASH.Text = "0"
            PORTFOLIO_CONTROL.Text = "0"
            BUY_SELL_HOLD.Text = "None"
            ADVICE.Text = "0"
            MRKT_ORDER.Text = "0"
            MRKT_ORDER_BELOW.Text = "0"
            PORTFOLIO_VALUE.Text = "0"
            LSI_PORTFOLIO_VALUE.Text = "0"
            More_Invested_Cash.Text = "0.0"
            Set_New_Trade_Value()

        End If
    End Sub
    ''' <summary>
    ''' Any change to the rate sum resets Req_Cash to zero and More_Invested_Cash to "0", so a
    ''' required-cash amount worked out for an earlier sum is not kept. GetSumRates fires this
    ''' handler on every loop pass.
    ''' </summary>
    Private Sub TB3_SecSum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSum.TextChanged
        Req_Cash = New Decimal
        More_Invested_Cash.Text = "0"
    End Sub
    ''' <summary>
    ''' Creates a read-only string "Symbol" column (max length 10) and a read-only decimal "Rate"
    ''' column, then binds the table to CPGrid. Calling it a second time would make Columns.Add
    ''' throw, because the same column objects are already in the table.
    ''' </summary>
    Private Sub FormatGrid()

        CPGridCol1.DataType = System.Type.GetType("System.String")
        CPGridCol1.ColumnName = "Symbol"
        CPGridCol1.Caption = "Symbol"
        CPGridCol1.ReadOnly = True
        CPGridCol1.MaxLength = 10
        CPGridTbl.Columns.Add(CPGridCol1)


        CPGridCol2.DataType = System.Type.GetType("System.Decimal")
        CPGridCol2.ColumnName = "Rate"
        CPGridCol2.Caption = "Rate"
        CPGridCol2.ReadOnly = True
        CPGridCol1.MaxLength = 10
        CPGrid.PreferredColumnWidth = 82
        CPGridTbl.Columns.Add(CPGridCol2)

        CPGrid.RowHeadersVisible = False
        CPGrid.DataSource = CPGridTbl

    End Sub

    ''' <summary>
    ''' Fetches a rate for the selected row's symbol only: ISymbol is set with IsMultiRate False,
    ''' and CFrm_IRate is True while the dialog is open. The returned IRate goes only into
    ''' TB3_SecSR1; the grid changes only when Add_Symbol is clicked.
    ''' </summary>
    Private Sub Btn_Internet_Rate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Internet_Rate.Click
        Dim InterFrm As Frm_SymRate

        MainFrm.IsMultiRate = False
        ' A blank symbol in column 0 of the current row shows a message instead of opening the
        ' dialog.
        If Trim(CPGridTbl.Rows(CPGrid.CurrentCell.RowNumber).Item(0).ToString()).Length <> 0 Then

            MainFrm.ISymbol = Trim(CPGridTbl.Rows(CPGrid.CurrentCell.RowNumber).Item(0).ToString())
            MainFrm.CFrm_IRate = True
            InterFrm = New Frm_SymRate()
            InterFrm.ShowDialog()
            TB3_SecSR1.Text = MainFrm.IRate
            InterFrm.Dispose()
            InterFrm = Nothing
            MainFrm.CFrm_IRate = False
            TB3_SecSR1.Focus()
        Else
            DisplayMessage("Specified Symbol is not valid", 2)
        End If

    End Sub
    ''' <summary>
    ''' Moves the rate entry controls next to the selected row. Rows 1 to 4 place them at y = 70,
    ''' 91, 112 and 133 (21 pixels apart), with the label 17 pixels higher; every row from 5 on uses
    ''' y = 154. For example, row index 2 gives case 3, so the controls go to y = 112 and the label
    ''' to y = 95.
    ''' </summary>
    Private Sub CPGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CPGrid.CurrentCellChanged
        CPGrid.Select(CPGrid.CurrentCell.RowNumber)

        Select Case CPGrid.CurrentCell.RowNumber + 1
            Case 1
                Add_Symbol.Location = New System.Drawing.Point(Add_Symbol.Location.X, 70)
                TB3_SecSR1.Location = New System.Drawing.Point(TB3_SecSR1.Location.X, 70)
                Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, 70)
                Tp0_lbl2.Location = New System.Drawing.Point(Tp0_lbl2.Location.X, 53)
            Case 2
                Add_Symbol.Location = New System.Drawing.Point(Add_Symbol.Location.X, 91)
                TB3_SecSR1.Location = New System.Drawing.Point(TB3_SecSR1.Location.X, 91)
                Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, 91)
                Tp0_lbl2.Location = New System.Drawing.Point(Tp0_lbl2.Location.X, 74)
            Case 3
                Add_Symbol.Location = New System.Drawing.Point(Add_Symbol.Location.X, 112)
                TB3_SecSR1.Location = New System.Drawing.Point(TB3_SecSR1.Location.X, 112)
                Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, 112)
                Tp0_lbl2.Location = New System.Drawing.Point(Tp0_lbl2.Location.X, 95)
            Case 4
                Add_Symbol.Location = New System.Drawing.Point(Add_Symbol.Location.X, 133)
                TB3_SecSR1.Location = New System.Drawing.Point(TB3_SecSR1.Location.X, 133)
                Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, 133)
                Tp0_lbl2.Location = New System.Drawing.Point(Tp0_lbl2.Location.X, 116)
            Case Else
                Add_Symbol.Location = New System.Drawing.Point(Add_Symbol.Location.X, 154)
                TB3_SecSR1.Location = New System.Drawing.Point(TB3_SecSR1.Location.X, 154)
                Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, 154)
                Tp0_lbl2.Location = New System.Drawing.Point(Tp0_lbl2.Location.X, 137)
        End Select

        ' Loads the selected row's current rate into the entry box, so Add_Symbol starts from the
        ' existing value.
        TB3_SecSR1.Text = Trim(CPGridTbl.Rows(CPGrid.CurrentCell.RowNumber).Item("Rate").ToString())
        TB3_SecSR1.Focus()

    End Sub
    ''' <summary>
    ''' Releases the grid table and its two columns when the form closes.
    ''' </summary>
    Private Sub PT_Wizard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        CPGridTbl.Dispose()
        CPGridCol1.Dispose()
        CPGridCol2.Dispose()

        CPGridTbl = Nothing
        CPGridCol1 = Nothing
        CPGridCol2 = Nothing

        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Only a rate above zero (as read by MyNVL) is accepted. It is rounded to two decimals and
    ''' written to the selected row. The rates are then re-summed, and Set_New_Trade_Value runs only
    ''' when the sum is positive; otherwise the recommendation group is hidden.
    ''' </summary>
    Private Sub Add_Symbol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Add_Symbol.Click

        If MyNVL(TB3_SecSR1.Text) > 0 Then

            ' FormatGrid made the Rate column read-only, so it is made writable just for this
            ' assignment and then locked again.
            CPGridTbl.Columns("Rate").ReadOnly = False

            CPGridTbl.Rows(CPGrid.CurrentCell.RowNumber).Item("Rate") = Math.Round(Convert.ToDecimal(Trim(TB3_SecSR1.Text)), 2)
            CPGridTbl.Columns("Rate").ReadOnly = True
            TB3_SecSR1.Text = "" 'reset
            Call GetSumRates()
            TB3_SecSR1.Focus()

            If MyNVL(TB3_SecSum.Text) > 0 Then
                G1.Visible = True
                Set_New_Trade_Value()
            Else
                G1.Visible = False
            End If

        Else
            DisplayMessage("Symbol Rate cannot be empty / Invalid..", 2)
        End If
    End Sub
    ''' <summary>
    ''' Accumulates through the text box itself: each rate is rounded to two decimals and added to
    ''' the current TB3_SecSum value. For example, rates 10.50 and 20.25 give "30.75". Each
    ''' assignment raises TB3_SecSum_TextChanged.
    ''' </summary>
    Private Sub GetSumRates()

        Dim Idx As Integer = 0
        TB3_SecSum.Text = "0.00"
        For Idx = 0 To CPGridTbl.Rows.Count - 1
            TB3_SecSum.Text = Convert.ToDecimal(TB3_SecSum.Text) + Math.Round(MyNVL(CPGridTbl.Rows(Idx).Item("Rate").ToString()), 2)
        Next

    End Sub
    ''' <summary>
    ''' Builds a comma list with a leading comma that Mid then drops from position 2; for example,
    ''' symbols A and B give ",A,B", which becomes "A,B".
    ''' </summary>
    Private Sub BTN_UPD_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UPD_All.Click
        Dim InterFrm As Frm_SymRate

        MainFrm.IsMultiRate = True
        MainFrm.ISymbol = ""
        For i = 0 To CPGridTbl.Rows.Count - 1
            MainFrm.ISymbol = MainFrm.ISymbol + "," + Trim(CPGridTbl.Rows(i).Item(0).ToString)
        Next

        MainFrm.ISymbol = Mid(Trim(MainFrm.ISymbol), 2, Trim(MainFrm.ISymbol).Length)
        MainFrm.CFrm_IRate = True
        InterFrm = New Frm_SymRate()
        InterFrm.ShowDialog()
        InterFrm.Dispose()
        InterFrm = Nothing
        MainFrm.CFrm_IRate = False

        ' Rates are applied only if IsMultiRate is still True and IRate is neither empty nor
        ' "0.00". The i-th comma-separated value goes to grid row i, so IRate must hold at least
        ' one value per row, in grid order.
        If MainFrm.IsMultiRate = True And Trim(MainFrm.IRate) <> "0.00" And Trim(MainFrm.IRate).Length <> 0 Then
            For i = 0 To CPGridTbl.Rows.Count - 1

                CPGridTbl.Columns("Rate").ReadOnly = False
                CPGridTbl.Rows(i).Item("Rate") = MainFrm.IRate.ToString().Split(",")(i).ToString()
                CPGridTbl.Columns("Rate").ReadOnly = True
            Next

        End If

        ' IsMultiRate is reset so the single-symbol path starts from False. Then the rates are
        ' re-summed and, if the sum is positive, the trade is recomputed.
        MainFrm.IsMultiRate = False
        TB3_SecSR1.Focus()
        GetSumRates()

        If MyNVL(TB3_SecSum.Text) > 0 Then
            G1.Visible = True
            Set_New_Trade_Value()
        Else
            G1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' A positive withdrawal is accepted only if the cash left stays strictly above zero; for
    ''' example, 1000 + 0 − 10 − 990 = 0 is rejected. A rejected amount is reset to "0", which
    ''' raises this handler again through the non-positive branch. Blank or non-numeric input just
    ''' shows the cash without any withdrawal.
    ''' </summary>
    Private Sub Tp4_withd_cash_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tp4_withd_cash.TextChanged


        'start of withdraw
        If IsNumeric(Trim(Tp4_withd_cash.Text)) = True Then
            If MyNVL(Trim(Tp4_withd_cash.Text)) > 0 Then
                If MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text) - MyNVL(Trim(Tp4_withd_cash.Text)) > 0 Then
                    TP4_lbl_IsCashAvail_V.Text = MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text) - MyNVL(Trim(Tp4_withd_cash.Text))
                Else
                    DisplayMessage(Tp4_withd_cash.Text + " Cash is not available.Current portfolio cash reserve is : " & MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text), 2)
                    Tp4_withd_cash.Text = "0"
                End If
            Else
                TP4_lbl_IsCashAvail_V.Text = MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text)

            End If
        Else
            TP4_lbl_IsCashAvail_V.Text = MyNVL(Me.B4_Cash_InHand.ToString()) + MyNVL(Tp4_ad_cash.Text) - MyNVL(Tp4_Brok_Comi.Text)

        End If

        ' As in the other cash handlers, Set_New_Trade_Value runs only for a positive withdrawal.
        If (MyNVL(Tp4_withd_cash.Text) > 0) Then
            Set_New_Trade_Value()
        End If

        'End of withdraw

    End Sub
    ''' <summary>
    ''' Only shows the market-order rule as a message; it does not check UsrMrkOrd.
    ''' </summary>
    Private Sub BtnUsrMrkHlp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUsrMrkHlp.Click

        MessageBox.Show("Market order cannot be " + vbNewLine + _
        "less then or equal to 0 (Zero) " + vbNewLine + _
        "or " + vbNewLine + _
        "greater than AIM’s Recommendation.", "Help", MessageBoxButtons.OK, _
        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, _
        MessageBoxOptions.DefaultDesktopOnly)
    End Sub

End Class

' Drives a five-page tab wizard that records a new trade for a portfolio kept in XML files under
' the application's Data folder. On load it fills the paired name and ID combo boxes from the
' Portfolio table. Choosing a name keeps the ID list in step, reloads the portfolio's details and
' securities into CPGridTbl through P_Changes, and copies the last graph row into the shared L_
' fields through Get_Last_Graph_Values. Next checks the current page with TP2_Validate or
' TP3_Validate before advancing, and each page change moves the shared G1 control and updates the
' progress bar and group boxes. Entering the last page runs Set_New_Trade_Value, which derives the
' new trade from the L_ fields and the entered figures, and Finish calls Do_Save.
Partial Public Class PT_Wizard
    Inherits System.Windows.Forms.Form

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub PT_Wizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' G1 starts detached from Tp3; W_TC_SelectedIndexChanged later attaches it to Tp2 or Tp3
        ' depending on the page entered.
        Tp3.Controls.Remove(G1)

        W_TC.SelectedIndex = 0
        Dim Port As New DataSet
        Dim Port_dv As New DataView
        FormatGrid()
        Port.ReadXml(Application.StartupPath + "\Data\" + "USR_P_Data.xml")
        ' The loop below starts at row 1, so row 0 of Portfolio is never listed. A table holding
        ' only that row counts as having no portfolio. The None/0 placeholder keeps an item at
        ' index 0 in both lists, and ID "0" is how Btn_Next_Click and
        ' TP1_P_Name_SelectedIndexChanged recognise this case.
        If Port.Tables("Portfolio").Rows.Count = 1 Then
            Common_Func.DisplayMessage("Portfolio Not Found. Kindly create your portfolio.", 2)
            TP2_PD.Text = "Portfolio not found.kindly close this wizard and create your portfolio first.."
            TP1_P_Name.Items.Add("None")
            TP1_P_ID.Items.Add("0")
        Else
            ' Names and IDs are added in the same order, so an index in TP1_P_Name points to the
            ' matching ID in TP1_P_ID; TP1_P_Name_SelectedIndexChanged relies on this.
            For i = 1 To Port.Tables("Portfolio").Rows.Count - 1
                TP1_P_Name.Items.Add(Port.Tables("Portfolio").Rows(i)("Portfolio_Name"))
                TP1_P_ID.Items.Add(Port.Tables("Portfolio").Rows(i)("Portfolio_ID"))
            Next
        End If

        ' Selecting the first entry raises TP1_P_Name_SelectedIndexChanged, which loads that
        ' portfolio or the placeholder.
        TP1_P_Name.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rereads the portfolio file and shows the portfolio whose ID is selected in TP1_P_ID. The row
    ''' filter uses the ID text as the comparison value. If several rows match, the fields keep the
    ''' values of the last one.
    ''' </summary>
    Public Sub P_Changes()
        Dim drv As DataRowView
        Dim Port As New DataSet
        Dim Port_dv As New DataView
        Port.ReadXml(Application.StartupPath + "\Data\USR_P_Data.xml")

        Port_dv = New DataView(Port.Tables("Portfolio"))
        Port_dv.RowFilter = " Portfolio_ID = " + Me.TP1_P_ID.SelectedItem.ToString
        For Each drv In Port_dv

            Me.TP1_P_DT.Text = drv.Item("Portfolio_DT").ToString
            Me.TP1_P_Mode.Text = drv.Item("Portfolio_Mode").ToString
            Me.TP1_P_I_Cash.Text = drv.Item("Portfolio_I_Cash").ToString
            Me.TP1_P_Auto_cash.Text = drv.Item("Portfolio_Auto_Invest").ToString
            Me.TP1_P_Currency.Text = drv.Item("Portfolio_Currency").ToString
            TP2_PD.Text = drv.Item("Portfolio_Description").ToString
            Me.TP1_P_Security.Text = drv.Item("Portfolio_Security").ToString

        Next
        Dim rw As DataRow
        Port_dv = New DataView(Port.Tables("Portfolio_Details"))
        Port_dv.RowFilter = " Portfolio_ID = " + Me.TP1_P_ID.SelectedItem.ToString
        ' Clearing before refilling keeps securities from a previously selected portfolio out of
        ' the grid. Each new row gets a Rate of 0.00, which TP2_Validate rejects until the user
        ' enters a positive rate.
        Me.CPGridTbl.Clear()

        For Each drv In Port_dv
            rw = Me.CPGridTbl.NewRow
            rw.Item("Symbol") = drv.Item("Portfolio_Security_Name")
            rw.Item("Rate") = "0.00"
            CPGridTbl.Rows.Add(rw)
            ' Bound again: Mono's read-only DataGrid loses track of a table that was empty.
            CPGrid.DataSource = Nothing : CPGrid.DataSource = CPGridTbl
            Me.CPGrid.Select(0)
            ' The count label is only updated inside the loop, so with no securities it keeps its
            ' earlier text.
            TP3ToTSec.Text = "Total Securities : " & CPGridTbl.Rows.Count
        Next
        Port_dv = Nothing
        Port.Clear()
        Port = Nothing
        drv = Nothing
    End Sub

    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        ' Stops at page 0. The page-change handler then restores the button and group box states.
        If W_TC.SelectedIndex > 0 Then
            W_TC.SelectedIndex -= 1
        End If
    End Sub

    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        ' While the button reads &Next, the current page is checked before moving on. After page 4
        ' sets the text to &Finish, a click saves instead.
        If Btn_Next.Text = "&Next" Then
            Dim CanMove As Boolean = True
            Select Case W_TC.SelectedIndex
                Case 1
                    ' ID 0 is the placeholder added on load when no portfolio exists, so the
                    ' wizard stays on page 1.
                    If Me.TP1_P_ID.SelectedItem.ToString = "0" Then
                        CanMove = False
                        Common_Func.DisplayMessage("Portfolio Not Found. Kindly create your portfolio.", 2)
                    Else
                        CanMove = True
                    End If
                Case 2
                    If TP2_Validate() = False Then CanMove = False
                Case 3
                    If TP3_Validate() = False Then
                        CanMove = False
                    Else
                        ' More than one security row switches the page 4 labels to accumulated
                        ' wording, each with its own position.
                        If CPGridTbl.Rows.Count > 1 Then
                            TP4_PSB.Text = "Accumulated Bot :"
                            TP4_PSB.Location = New Point(218, 72)
                            TP4_PSO.Text = "Accumulated Owned :"
                            TP4_PSO.Location = New Point(200, 48)
                            TP4_PSS.Text = "Accumulated Sold :"
                            TP4_PSS.Location = New Point(212, 96)
                        Else
                            TP4_PSB.Text = "Shares Bot :"
                            TP4_PSB.Location = New Point(254, 72)
                            TP4_PSO.Text = "Shares Owned :"
                            TP4_PSO.Location = New Point(234, 48)
                            TP4_PSS.Text = "Shares Sold :"
                            TP4_PSS.Location = New Point(248, 96)
                        End If
                    End If
            End Select
            ' The index only advances when the page's check passed. Page 0 has no check, so Next
            ' always leaves the intro page.
            If (W_TC.SelectedIndex <= 4) And (Btn_Next.Text = "&Next") And (CanMove) Then W_TC.SelectedIndex += 1
        Else
            Do_Save()
        End If


    End Sub

    Private Sub W_TC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W_TC.SelectedIndexChanged
        ' Each change first re-enables Back and resets the button to &Next, so only pages 0 and 4
        ' need to override them. PB rises by 20 per page.
        Btn_Back.Enabled = True
        Btn_Next.Text = "&Next"
        Select Case W_TC.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                PB.Value = 0
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = False
                Btn_Next.Focus()
            Case 1
                PB.Value = 20
                GB1.Visible = True
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = False
                TP1_P_Name.Focus()
            Case 2
                ' Moves the single G1 control onto Tp2; page 3 moves it back to Tp3, so both pages
                ' show the same control instance.
                Me.Tp3.Controls.Remove(G1)
                Me.Tp2.Controls.Add(G1)
                PB.Value = 40
                GB1.Visible = False
                GB2.Visible = True
                GB3.Visible = False
                GB4.Visible = False
                TB3_SecSR1.Focus()
            Case 3
                Me.Tp2.Controls.Remove(G1)
                Me.Tp3.Controls.Add(G1)
                PB.Value = 60
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = True
                GB4.Visible = False
                Tp4_Brok_Comi.Focus()

                ' Cash before this trade reverses the last recorded order. Example: L_Cash 1000
                ' and L_MRKT_ORDER 200 give 800 after a Buy, 1200 after a Sell, and 1000 for any
                ' other action. TP3_Validate checks withdrawals against the label set here.
                If L_Action = "Buy" Then
                    B4_Cash_InHand = L_Cash - L_MRKT_ORDER
                ElseIf L_Action = "Sell" Then
                    B4_Cash_InHand = L_Cash + L_MRKT_ORDER
                Else
                    B4_Cash_InHand = L_Cash
                End If
                TP4_lbl_IsCashAvail_V.Text = B4_Cash_InHand.ToString

                ' When no extra invested cash is entered, its box and labels are hidden, and this
                ' handler never shows them again.
                If MyNVL(More_Invested_Cash.Text) = 0 Then
                    More_Invested_Cash.Visible = False
                    TP4_lbl5.Visible = False
                    TP4_lbl4.Visible = False
                End If

            Case 4
                ' Runs every time page 4 is entered, so going Back, editing and returning
                ' recomputes all the figures.
                Set_New_Trade_Value()

                PB.Value = 80
                Btn_Back.Enabled = True
                Btn_Next.Text = "&Finish"
                GB1.Visible = False
                GB2.Visible = False
                GB3.Visible = False
                GB4.Visible = True
                Btn_Next.Focus()
        End Select

    End Sub


    Private Sub TP1_P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP1_P_Name.SelectedIndexChanged
        ' Keeps both lists on the same index and clears the security search text. Graph history is
        ' read only for a real portfolio, not for the placeholder ID 0.
        TP1_P_ID.SelectedIndex = TP1_P_Name.SelectedIndex
        TB3_SecSR1.Text = ""
        P_Changes()

        If Me.TP1_P_ID.SelectedItem.ToString <> "0" Then
            Get_Last_Graph_Values()
        End If
    End Sub


    Private Function TP2_Validate() As Boolean
        ' Every grid rate must be a number above zero. The first failing row is selected and
        ' checking stops there.
        TP2_Validate = True
        For i = 0 To CPGridTbl.Rows.Count - 1

            If CDbl(CPGridTbl.Rows(i).Item("Rate").ToString) <= 0 Then
                TP2_Validate = False
                Me.CPGrid.Select(i)
                TB3_SecSR1.Focus()
                Common_Func.DisplayMessage("Invalid Rate(s) entered", 2)
                Exit Function
            End If
        Next
        ' When the user market order box is visible, its value must be numeric, positive and not
        ' above MRKT_ORDER; on failure the box is reset to MRKT_ORDER. Example: MRKT_ORDER 500 and
        ' an entry of 600 fail, and the box shows 500 again.
        If UsrMrkOrd.Visible = True And TP2_Validate = True Then
            If IsNumeric(Trim(UsrMrkOrd.Text)) Then
                If Trim(UsrMrkOrd.Text) > 0 And MyNVL(Trim(UsrMrkOrd.Text)) <= MyNVL(Trim(MRKT_ORDER.Text)) Then
                    TP2_Validate = True
                Else
                    TP2_Validate = False
                    Common_Func.DisplayMessage("Invalid market order. Click on Help button for further help", 2)
                    UsrMrkOrd.Text = Trim(MRKT_ORDER.Text) : UsrMrkOrd.Focus()
                End If
            Else
                TP2_Validate = False
                Common_Func.DisplayMessage("Invalid market order. Click on Help button for further help", 2)
                UsrMrkOrd.Text = Trim(MRKT_ORDER.Text) : UsrMrkOrd.Focus()
            End If
        End If
    End Function


    Private Function TP3_Validate() As Boolean
        TP3_Validate = True
        ' Blank boxes are set to 0 first so they pass the checks below.
        If Trim(Tp4_Brok_Comi.Text).Length = 0 Then Tp4_Brok_Comi.Text = "0"
        If Trim(Tp4_ad_cash.Text).Length = 0 Then Tp4_ad_cash.Text = "0"
        If Trim(Tp4_withd_cash.Text).Length = 0 Then Tp4_withd_cash.Text = "0"

        ' The checks run in order and stop at the first failure, which clears and focuses that
        ' box. Each value must be numeric and not negative, and the withdrawal may not exceed the
        ' cash that page 3 put in TP4_lbl_IsCashAvail_V.
        If IsNumeric(Trim(Tp4_Brok_Comi.Text)) = False Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Brooker commision must be numeric", 2)
            Tp4_Brok_Comi.Clear() : Tp4_Brok_Comi.Focus()
        ElseIf Trim(Tp4_Brok_Comi.Text).ToString < 0 Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Brooker commision cannot be negative", 2)
            Tp4_Brok_Comi.Clear() : Tp4_Brok_Comi.Focus()
        ElseIf IsNumeric(Trim(Tp4_ad_cash.Text)) = False Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Deposit cash amount must be numeric", 2)
            Tp4_ad_cash.Clear() : Tp4_ad_cash.Focus()
        ElseIf Trim(Tp4_ad_cash.Text).ToString < 0 Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Deposit cash amount cannot be negative", 2)
            Tp4_ad_cash.Clear() : Tp4_ad_cash.Focus()
        ElseIf IsNumeric(Trim(Tp4_withd_cash.Text)) = False Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Withdraw cash amount must be numeric", 2)
            Tp4_withd_cash.Clear() : Tp4_withd_cash.Focus()
        ElseIf Trim(Tp4_withd_cash.Text).ToString < 0 Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Withdraw cash amount cannot be negative", 2)
            Tp4_withd_cash.Clear() : Tp4_withd_cash.Focus()
        ElseIf Trim(Tp4_withd_cash.Text).ToString > CDbl(MyNVL(Trim(Me.TP4_lbl_IsCashAvail_V.Text))) Then
            TP3_Validate = False
            Common_Func.DisplayMessage("Withdraw cash amount cannot be greater then available cash", 2)
            Tp4_withd_cash.Clear() : Tp4_withd_cash.Focus()
        End If

    End Function

    ''' <summary>
    ''' Reads the graph file named from the selected ID (ID 7 reads P7G_Data.xml). It copies the
    ''' last PORTFOLIO_GRAPH row into the L_ fields used by page 3 and Set_New_Trade_Value. The next
    ''' TRANS_ID is the last one plus one, and SN is the row count plus one.
    ''' </summary>
    Public Sub Get_Last_Graph_Values()
        Dim Graph_ds As New DataSet
        Graph_ds.ReadXml(Application.StartupPath + "\Data\" + "P" & Me.TP1_P_ID.SelectedItem.ToString & "G_Data.xml")
        T_ID = CDbl(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("TRANS_ID").ToString) + 1

        SN.Text = Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count + 1

        ' Cleared so that a required cash amount from an earlier calculation does not carry over.
        Req_Cash = Nothing
        ' The first row's rate is kept apart; it is the divisor for LSI_PORTFOLIO_VALUE.
        L_First_Trans_Rate = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(0).Item("TRANS_RATE"))
        L_Trans_Rate = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("TRANS_RATE"))
        L_Stk_Value = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("STK_VALUE"))
        L_Shr_Owned = Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_OWNED").ToString
        L_Shr_Bot = Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_BOT").ToString
        L_Shr_Sold = Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_SOLD")
        L_Cash = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("CASH"))
        L_P_Control = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_CONTROL"))
        L_Action = Convert.ToString(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("BUY_SELL_HOLD"))
        L_Advice = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("ADVICE"))
        L_MRKT_ORDER = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("MRKT_ORDER"))
        L_P_Value = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_VALUE"))
        L_BNK_Intrest = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("BANK_INTREST"))
        L_Commision = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("COMMISION"))
        L_BH_Investor = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("LSI_PORTFOLIO_VALUE"))
        L_Cash_With = Convert.ToDecimal(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows(Graph_ds.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_Cash_Withdraw"))

        Graph_ds.Clear()
        Graph_ds = Nothing
    End Sub

    ''' <summary>
    ''' Cash is the last cash plus the deposit and extra invested cash, minus commission and
    ''' withdrawal. Except for the first transaction, the last Buy's cost is then subtracted or the
    ''' last Sell's proceeds added. Example: cash 1000, deposit 100, commission 10 and a last Buy of
    ''' 5 shares at 20 give 1090 - 100 = 990.
    ''' </summary>
    Public Sub Set_New_Trade_Value()

        CASH.Text = ((L_Cash + MyNVL(Tp4_ad_cash.Text)) + MyNVL(More_Invested_Cash.Text)) - MyNVL((Tp4_Brok_Comi.Text)) - CDbl(MyNVL(Tp4_withd_cash.Text).ToString)

        If L_Action = "Buy" And Not (T_ID - 1) = 0 Then
            CASH.Text = CASH.Text - MyNVL(L_Shr_Bot.ToString) * MyNVL(L_Trans_Rate.ToString)
        ElseIf L_Action = "Sell" And Not (T_ID - 1) = 0 Then
            CASH.Text = CASH.Text + MyNVL(L_Shr_Sold.ToString) * MyNVL(L_Trans_Rate.ToString)
        End If

        SHR_OWNED.Text = L_Shr_Owned.ToString
        ' Stock value is shares owned times the price in TB3_SecSum, rounded to 2 places, and SAFE
        ' is 10% of it. Example: 50 shares at 20 give 1000 and SAFE 100.
        STK_VALUE.Text = Math.Round(MyNVL(SHR_OWNED.Text) * MyNVL(TB3_SecSum.Text), 2).ToString

        SAFE.Text = MyRound((MyNVL(STK_VALUE.Text) * 10) / 100).ToString
        PORTFOLIO_CONTROL.Text = MyRound(L_P_Control).ToString

        ' Stock value above PORTFOLIO_CONTROL means Sell, below means Buy, and ADVICE is the gap.
        ' Example: value 1000 and control 1200 give Buy with advice 200.
        If MyNVL(STK_VALUE.Text) > MyNVL(PORTFOLIO_CONTROL.Text) Then
            BUY_SELL_HOLD.Text = "Sell"
        ElseIf MyNVL(STK_VALUE.Text) < MyNVL(PORTFOLIO_CONTROL.Text) Then
            BUY_SELL_HOLD.Text = "Buy"
        Else
            BUY_SELL_HOLD.Text = "None"
        End If

        If BUY_SELL_HOLD.Text = "Sell" Then
            ADVICE.Text = MyRound(MyNVL(STK_VALUE.Text) - MyNVL(PORTFOLIO_CONTROL.Text)).ToString
        ElseIf BUY_SELL_HOLD.Text = "Buy" Then
            ADVICE.Text = MyRound(MyNVL(PORTFOLIO_CONTROL.Text) - MyNVL(STK_VALUE.Text)).ToString
        Else
            ADVICE.Text = "0"
        End If

        ' Mode 1 subtracts SAFE from the advice and holds when the rest is 100 or less. Mode 0
        ' holds when the advice is below SAFE and otherwise orders the full advice. With advice
        ' 200 and SAFE 100, mode 1 gives 100 below and Hold, while mode 0 orders 200. Any other
        ' mode leaves both order boxes as they were.
        If TP1_P_Mode.Text = "1" Then
            If (MyNVL(ADVICE.Text) - MyNVL(SAFE.Text)) <= 100 Then
                MRKT_ORDER_BELOW.Text = MyRound(MyNVL(ADVICE.Text) - MyNVL(SAFE.Text)).ToString
                MRKT_ORDER.Text = "0"
                BUY_SELL_HOLD.Text = "Hold"
            Else
                MRKT_ORDER.Text = MyRound(MyNVL(ADVICE.Text) - MyNVL(SAFE.Text)).ToString
                MRKT_ORDER_BELOW.Text = "0"
            End If
        ElseIf TP1_P_Mode.Text = "0" Then
            If MyNVL(ADVICE.Text) < MyNVL(SAFE.Text) Then
                MRKT_ORDER_BELOW.Text = MyNVL(ADVICE.Text).ToString
                MRKT_ORDER.Text = "0"
                BUY_SELL_HOLD.Text = "Hold"
            Else
                MRKT_ORDER.Text = MyRound(MyNVL(ADVICE.Text)).ToString
                MRKT_ORDER_BELOW.Text = "0"
            End If
        End If


        ' A user order is applied only when it is positive and smaller than the computed one. The
        ' computed value is kept in OrgMrktOrd.
        If MyNVL(UsrMrkOrd.Text) > 0 And MyNVL(UsrMrkOrd.Text) < MyNVL(MRKT_ORDER.Text) Then
            OrgMrktOrd = MRKT_ORDER.Text
            MRKT_ORDER.Text = MyNVL(UsrMrkOrd.Text).ToString
        End If

        ' A Buy larger than the cash becomes R.Cash Out: the order moves to MRKT_ORDER_BELOW,
        ' MRKT_ORDER becomes 0, and Auto_Invest shows the cash to add. Otherwise Auto_Invest is
        ' visible only when extra invested cash is entered.
        If MyNVL(MRKT_ORDER.Text) > MyNVL(CASH.Text) And MyNVL(MRKT_ORDER.Text) > 0 And BUY_SELL_HOLD.Text = "Buy" Then
            Req_Cash = MyNVL(MRKT_ORDER.Text)
            MRKT_ORDER_BELOW.Text = MyNVL(MRKT_ORDER.Text).ToString
            MRKT_ORDER.Text = "0"
            BUY_SELL_HOLD.Text = "R.Cash Out"
            Auto_Invest.Visible = True
            Auto_Invest.Text = "Aim’s Advice : add " & Req_Cash & " cash to continue"
        ElseIf MyNVL(More_Invested_Cash.Text) = 0 Then
            Auto_Invest.Visible = False
        Else : Auto_Invest.Visible = True
        End If

        ' Taken before the share counts below change, so it uses the stock value computed from the
        ' earlier shares owned.
        PORTFOLIO_VALUE.Text = (MyNVL(STK_VALUE.Text) + MyNVL(CASH.Text)).ToString

        If BUY_SELL_HOLD.Text = "Buy" And Not MyNVL(MRKT_ORDER.Text) = 0 Then
            ' Shares are the order divided by the price. If rounding pushes their cost above the
            ' order, one share is dropped. Example: order 210 at 20 gives 10.5; if MyRound yields
            ' 11, then 220 > 210 and 10 are bought. Control then rises by half the order.
            SHR_BOT.Text = MyRound(MyNVL(MRKT_ORDER.Text) / MyNVL(TB3_SecSum.Text)).ToString

            If MyNVL(SHR_BOT.Text) * MyNVL(TB3_SecSum.Text) > MyRound(MyNVL(MRKT_ORDER.Text)) Then
                SHR_BOT.Text = (MyNVL(SHR_BOT.Text) - 1).ToString
            End If

            SHR_OWNED.Text = (MyNVL(SHR_OWNED.Text) + MyNVL(SHR_BOT.Text)).ToString
            PORTFOLIO_CONTROL.Text = MyRound(MyNVL(PORTFOLIO_CONTROL.Text) + (MyNVL(MRKT_ORDER.Text) / 2)).ToString
        Else
            SHR_BOT.Text = "0"
        End If

        If BUY_SELL_HOLD.Text = "Sell" And Not MRKT_ORDER.Text = 0 Then
            ' Same sizing as a Buy, but shares owned drop, and PORTFOLIO_CONTROL is left
            ' unchanged.
            SHR_SOLD.Text = MyRound(MyNVL(MRKT_ORDER.Text) / MyNVL(TB3_SecSum.Text)).ToString

            If MyNVL(SHR_SOLD.Text) * MyNVL(TB3_SecSum.Text) > MyRound(MyNVL(MRKT_ORDER.Text)) Then
                SHR_SOLD.Text = (MyNVL(SHR_SOLD.Text) - 1).ToString
            End If

            SHR_OWNED.Text = (MyNVL(SHR_OWNED.Text) - MyNVL(SHR_SOLD.Text)).ToString
        Else
            SHR_SOLD.Text = "0"
        End If
        ' Initial cash divided by the first transaction rate, times the current price, rounded to
        ' 2 places. Example: initial cash 1000, first rate 10 and price 12 give 1200.
        LSI_PORTFOLIO_VALUE.Text = Math.Round((MyNVL(TP1_P_I_Cash.Text) / MyNVL(L_First_Trans_Rate.ToString)) * MyNVL(TB3_SecSum.Text), 2)
        Set_Labels_Values()

    End Sub

End Class

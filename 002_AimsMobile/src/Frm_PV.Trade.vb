' Computes the next trade recommendation for a portfolio from the previous trade's stored values
' and the current security price, then shows the result in the summary labels. Set_New_Trade_Value
' calls Get_Last_Graph_Values first and reads the L_ fields after it. It rebuilds cash and stock
' value, compares stock value with the portfolio control to pick Buy, Sell or None, and turns the
' gap into a market order according to TP1_P_Mode. It then checks the order against cash, sizes
' whole shares and calls Set_Labels_Values. Intermediate results pass between steps through the
' Text of the form's controls.
Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

    Public Sub Set_New_Trade_Value()
        'Data Recovery Contoral
        Get_Last_Graph_Values()
        ' Cash is the last cash plus added and extra invested cash, minus brokerage and
        ' withdrawals.
        CASH.Text = L_Cash + MyNVL(Tp4_ad_cash.Text) + MyNVL(More_Invested_Cash.Text) - MyNVL(Tp4_Brok_Comi.Text) - MyNVL(Tp4_withd_cash.Text)
        ' The previous trade's shares are settled into cash for every trade except T_ID 1.
        If L_Action = "Buy" And (T_ID - 1 <> 0) Then
            CASH.Text = CDbl(CASH.Text) - CDbl(MyNVL(L_Shr_Bot) * MyNVL(L_Trans_Rate))
        ElseIf L_Action = "Sell" And (T_ID - 1 <> 0) Then
            CASH.Text = CDbl(CASH.Text) + CDbl(MyNVL(L_Shr_Sold) * MyNVL(L_Trans_Rate))
        End If
        SHR_OWNED.Text = L_Shr_Owned
        STK_VALUE.Text = Math.Round(MyNVL(SHR_OWNED.Text) * MyNVL(TB3_SecSum.Text), 2)
        ' The safe margin is 10% of stock value, e.g. 100 shares at 50 give 5000 and a margin of
        ' 500.
        SAFE.Text = MyRound((MyNVL(STK_VALUE.Text) * 10) / 100)
        PORTFOLIO_CONTROL.Text = MyRound(L_P_Control)
        ' With a stock value of 5000 and a control of 6000 this gives Buy with an advice of 1000.
        If MyNVL(STK_VALUE.Text) > (MyNVL(PORTFOLIO_CONTROL.Text)) Then
            BUY_SELL_HOLD.Text = "Sell"
        ElseIf MyNVL(STK_VALUE.Text) < (MyNVL(PORTFOLIO_CONTROL.Text)) Then
            BUY_SELL_HOLD.Text = "Buy"
        Else
            BUY_SELL_HOLD.Text = "None"
        End If
        If BUY_SELL_HOLD.Text = "Sell" Then
            ADVICE.Text = MyRound(MyNVL(STK_VALUE.Text) - MyNVL(PORTFOLIO_CONTROL.Text))
        ElseIf BUY_SELL_HOLD.Text = "Buy" Then
            ADVICE.Text = MyRound(MyNVL(PORTFOLIO_CONTROL.Text) - MyNVL(STK_VALUE.Text))
        Else
            ADVICE.Text = 0
        End If
        If CDbl(TP1_P_Mode.Text) = 1 Then '<-- MODE 1
            ' In mode 1 the safe margin is subtracted from the advice: 1000 - 500 = 500 exceeds
            ' 100, so the order is 500. A gap of 100 or less becomes a Hold.
            If (MyNVL(ADVICE.Text) - MyNVL(SAFE.Text)) <= 100 Then
                MRKT_ORDER_BELOW.Text = MyRound(MyNVL(ADVICE.Text) - MyNVL(SAFE.Text))
                MRKT_ORDER.Text = 0
                BUY_SELL_HOLD.Text = "Hold"
            Else
                MRKT_ORDER.Text = MyRound(MyNVL(ADVICE.Text) - MyNVL(SAFE.Text))
                MRKT_ORDER_BELOW.Text = 0
            End If
        ElseIf CDbl(TP1_P_Mode.Text) = 0 Then
            ' In mode 0 the full advice is ordered unless it is below the safe margin. With 1000
            ' against 500 the order is 1000. When stock value is 0, advice and margin are both 0,
            ' so the state stays None.
            If MyNVL(ADVICE.Text) < MyNVL(SAFE.Text) Then
                MRKT_ORDER_BELOW.Text = MyNVL(ADVICE.Text)
                MRKT_ORDER.Text = 0
                BUY_SELL_HOLD.Text = "Hold"
            Else
                MRKT_ORDER.Text = MyRound(MyNVL(ADVICE.Text))
                MRKT_ORDER_BELOW.Text = 0
            End If
        End If
        'Required Cash control 
        If MyNVL(MRKT_ORDER.Text) > MyNVL(CASH.Text) And (MyNVL(MRKT_ORDER.Text) > 0 And BUY_SELL_HOLD.Text = "Buy") Then
            ' A buy larger than the cash reserve is not placed. The order moves to the below
            ' field, and the needed amount is shown as an invitation to add cash.
            Req_Cash = MyNVL(MRKT_ORDER.Text)
            MRKT_ORDER_BELOW.Text = MyNVL(MRKT_ORDER.Text)
            MRKT_ORDER.Text = 0
            BUY_SELL_HOLD.Text = "R.Cash Out"
            Auto_Invest.Visible = True
            Lbl_Auto_Invest.Visible = True
            Lbl_Auto_Invest.Text = "Aim’s Advice : add " & Req_Cash & " cash to continue"
        ElseIf MyNVL(More_Invested_Cash.Text) = 0 Then
            Auto_Invest.Visible = False
            Lbl_Auto_Invest.Visible = False
        Else
            Auto_Invest.Visible = True
            Lbl_Auto_Invest.Visible = True
        End If
        ' Portfolio value uses the stock value from before this trade's shares are added or
        ' removed.
        PORTFOLIO_VALUE.Text = MyNVL(STK_VALUE.Text) + MyNVL(CASH.Text)
        If BUY_SELL_HOLD.Text = "Buy" And MyNVL(MRKT_ORDER.Text) <> 0 Then
            SHR_BOT.Text = MyRound(MyNVL(MRKT_ORDER.Text) / MyNVL(TB3_SecSum.Text))
            ' If rounding the share count up makes the cost exceed the order, one share is
            ' dropped. At price 50, an order of 500 gives 10 shares with no drop.
            If (MyNVL(SHR_BOT.Text) * MyNVL(TB3_SecSum.Text)) > MyRound(MyNVL(MRKT_ORDER.Text)) Then
                SHR_BOT.Text = MyNVL(SHR_BOT.Text) - 1
            End If
            SHR_OWNED.Text = MyNVL(SHR_OWNED.Text) + MyNVL(SHR_BOT.Text)
            ' Only buys raise the control, by half the order: 6000 + 500 / 2 = 6250. Sells leave
            ' it unchanged.
            PORTFOLIO_CONTROL.Text = MyRound(MyNVL(PORTFOLIO_CONTROL.Text) + (MyNVL(MRKT_ORDER.Text) / 2))
        Else '<-- AGGIUNTO 11/03/2013
            SHR_BOT.Text = 0
        End If
        If BUY_SELL_HOLD.Text = "Sell" And CDbl(MRKT_ORDER.Text) <> 0 Then
            SHR_SOLD.Text = MyRound(MyNVL(MRKT_ORDER.Text) / MyNVL(TB3_SecSum.Text))
            If (MyNVL(SHR_SOLD.Text) * MyNVL(TB3_SecSum.Text)) > MyRound(MyNVL(MRKT_ORDER.Text)) Then
                SHR_SOLD.Text = MyNVL(SHR_SOLD.Text) - 1
            End If
            SHR_OWNED.Text = MyNVL(SHR_OWNED.Text) - MyNVL(SHR_SOLD.Text)
        Else
            SHR_SOLD.Text = 0
        End If
        ' Shows what the initial cash would be worth had it all bought shares at the first trade
        ' rate and been held at today's price.
        LSI_PORTFOLIO_VALUE.Text = Math.Round(MyNVL(TP1_P_I_Cash.Text) / MyNVL(L_First_Trans_Rate) * MyNVL(TB3_SecSum.Text), 2)
        Set_Labels_Values()
    End Sub

    ''' <summary>
    ''' Converts the decision state into label text and recommendation visibility. For R.Cash Out
    ''' and None the recommendation banner is hidden.
    ''' </summary>
    Private Sub Set_Labels_Values()
        If BUY_SELL_HOLD.Text = "R.Cash Out" Then
            TP4_PAction_V.Text = "Out of Reserve Cash"
            Aims_Recom.Visible = False
        ElseIf BUY_SELL_HOLD.Text = "Buy" Then
            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            Aims_Recom.Text = "AIM RECOMMENDATION:   BUY   SECURITIES WORTH: " & Trim(MRKT_ORDER.Text)
            Aims_Recom.Visible = True
        ElseIf BUY_SELL_HOLD.Text = "Sell" Then
            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            Aims_Recom.Text = "AIM RECOMMENDATION:   SELL   SECURITIES WORTH: " & Trim(MRKT_ORDER.Text)
            Aims_Recom.Visible = True
        ElseIf BUY_SELL_HOLD.Text = "Hold" Then
            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            Aims_Recom.Text = "AIM RECOMMENDATION:   HOLD   - TAKE NO ACTION"
            Aims_Recom.Visible = True
        Else
            TP4_PAction_V.Text = BUY_SELL_HOLD.Text
            Aims_Recom.Text = ""
            Aims_Recom.Visible = False
        End If
        ' The displayed date is the time of recalculation, not the trade's date.
        TP4_PDate_V.Text = Format(Now, "dd-MMM-yyyy")

        TP4_PSV_V.Text = STK_VALUE.Text '<--- Securities Values

        TP4_PCR_V.Text = CASH.Text '<--- Cash Reserve

        TP4_PV_V.Text = PORTFOLIO_VALUE.Text

        TP4_PC_V.Text = TP1_P_Currency.Text '<--- Portfolio Currency

        TP4_PSO_V.Text = SHR_OWNED.Text '<--- # SHr Owned

        TP4_PSB_V.Text = SHR_BOT.Text '<--- # SHr Bought

        TP4_PSS_V.Text = SHR_SOLD.Text '<--- # SHr Sold


    End Sub


End Class

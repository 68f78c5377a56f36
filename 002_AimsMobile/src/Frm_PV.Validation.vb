' Validates two tabs of a portfolio form and loads the latest saved graph row for the chosen
' portfolio into class-level variables. Both validators check their fields in a fixed ElseIf order
' and stop at the first failure. On failure they show a message, move focus to the failing control
' and return False. Get_Last_Graph_Values reads the portfolio's XML file into a DataSet and sets
' the next transaction id and serial number from it. It then copies the first row's rate and the
' last row's values into the L_ variables used elsewhere in the partial class.
Imports System.IO
Imports System.Xml
Imports System.Drawing.Drawing2D
Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

#Region "Check Data "
    ''' <summary>
    ''' The count in TP1_P_Security.Text sets how many symbol/rate pairs are required, from 1 to 5.
    ''' A count of N checks pairs 1 through N, and each pair needs a non-blank symbol and a rate
    ''' above zero. A count matching no Case leaves IsValid at True, so the function returns True
    ''' without checking anything.
    ''' </summary>
    Private Function TP2_Validate() As Boolean
        Dim IsValid As Boolean = True

        ' The Text is compared against integer Case values, so the string is converted to a number
        ' before matching; text "3" selects Case 3.
        Select Case TP1_P_Security.Text
            Case 1
                If Trim(TB3_SecS1.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2)
                    TB3_SecS1.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR1.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2)
                    TB3_SecSR1.Focus()
                End If
            ' Each higher Case repeats every check of the lower ones and adds one more pair. With
            ' count 3, rate 2 at "0" and symbol 3 blank, only the rate (2) message appears and
            ' focus goes to TB3_SecSR2.
            Case 2
                If Trim(TB3_SecS1.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2)
                    TB3_SecS1.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR1.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2)
                    TB3_SecSR1.Focus()
                ElseIf Trim(TB3_SecS2.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2)
                    TB3_SecS2.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR2.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2)
                    TB3_SecSR2.Focus()
                End If
            Case 3
                If Trim(TB3_SecS1.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2)
                    TB3_SecS1.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR1.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2)
                    TB3_SecSR1.Focus()
                ElseIf Trim(TB3_SecS2.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2)
                    TB3_SecS2.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR2.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2)
                    TB3_SecSR2.Focus()
                ElseIf Trim(TB3_SecS3.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2)
                    TB3_SecS3.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR3.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2)
                    TB3_SecSR3.Focus()
                End If
            Case 4
                If Trim(TB3_SecS1.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2)
                    TB3_SecS1.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR1.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2)
                    TB3_SecSR1.Focus()
                ElseIf Trim(TB3_SecS2.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2)
                    TB3_SecS2.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR2.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2)
                    TB3_SecSR2.Focus()
                ElseIf Trim(TB3_SecS3.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2)
                    TB3_SecS3.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR3.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2)
                    TB3_SecSR3.Focus()
                ElseIf Trim(TB3_SecS4.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (4) Cannot Be Empty", 2)
                    TB3_SecS4.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR4.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (4)", 2)
                    TB3_SecSR4.Focus()
                End If
            ' Case 5 is the largest count handled, so pairs beyond the fifth are never required.
            Case 5
                If Trim(TB3_SecS1.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2)
                    TB3_SecS1.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR1.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2)
                    TB3_SecSR1.Focus()
                ElseIf Trim(TB3_SecS2.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2)
                    TB3_SecS2.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR2.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2)
                    TB3_SecSR2.Focus()
                ElseIf Trim(TB3_SecS3.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2)
                    TB3_SecS3.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR3.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2)
                    TB3_SecSR3.Focus()
                ElseIf Trim(TB3_SecS4.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (4) Cannot Be Empty", 2)
                    TB3_SecS4.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR4.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (4)", 2)
                    TB3_SecSR4.Focus()
                ElseIf Trim(TB3_SecS5.Text).Length = 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Security Symbol (5) Cannot Be Empty", 2)
                    TB3_SecS5.Focus()
                ElseIf Convert.ToDouble(Common_Func.MyNVL(Trim(TB3_SecSR5.Text))) <= 0 Then
                    IsValid = False
                    Common_Func.DisplayMessage("Invalid Security Symbol Rate (5)", 2)
                    TB3_SecSR5.Focus()
                End If
        End Select
        ' Assigning to the function name sets the Boolean it returns.
        TP2_Validate = IsValid
    End Function


    ''' <summary>
    ''' Checks commission, deposit and withdrawal in that order and reports only the first problem.
    ''' The withdrawal must also not exceed the available cash shown on the form.
    ''' </summary>
    Private Function TP3_Validate() As Boolean
        Dim IsValid As Boolean = True
        ' Blank boxes are written back as "0" before any check. Empty input therefore counts as
        ' zero and passes, and the form keeps these zeros even if a later check fails.
        If Trim(Tp4_Brok_Comi.Text).Length = 0 Then
            Tp4_Brok_Comi.Text = "0"
        End If
        If Trim(Tp4_ad_cash.Text).Length = 0 Then
            Tp4_ad_cash.Text = "0"
        End If
        If Trim(Tp4_withd_cash.Text).Length = 0 Then
            Tp4_withd_cash.Text = "0"
        End If
        ' IsNumeric is tested before the sign check for each box, so the "< 0" comparison below
        ' only sees text that converts to a number.
        If Not (IsNumeric(Trim(Tp4_Brok_Comi.Text))) Then
            IsValid = False
            Common_Func.DisplayMessage("Brooker commision must be numeric", 2)
            Tp4_Brok_Comi.Focus()
        ElseIf Trim(Tp4_Brok_Comi.Text) < 0 Then
            IsValid = False
            Common_Func.DisplayMessage("Brooker commision cannot be negative", 2)
            Tp4_Brok_Comi.Focus()
        ElseIf Not (IsNumeric(Trim(Tp4_ad_cash.Text))) Then
            IsValid = False
            Common_Func.DisplayMessage("Deposit cash amount must be numeric", 2)
            Tp4_ad_cash.Focus()
        ElseIf Trim(Tp4_ad_cash.Text) < 0 Then
            IsValid = False
            Common_Func.DisplayMessage("Deposit cash amount cannot be negative", 2)
            Tp4_ad_cash.Focus()
        ElseIf Not (IsNumeric(Trim(Tp4_withd_cash.Text))) Then
            IsValid = False
            Common_Func.DisplayMessage("Withdraw cash amount must be numeric", 2)
            Tp4_withd_cash.Focus()
        ElseIf Trim(Tp4_withd_cash.Text) < 0 Then
            IsValid = False
            Common_Func.DisplayMessage("Withdraw cash amount cannot be negative", 2)
            Tp4_withd_cash.Focus()
        ElseIf Trim(Tp4_withd_cash.Text) > Convert.ToDouble(Common_Func.MyNVL(Trim(TP4_lbl_IsCashAvail_V.Text))) Then
            IsValid = False
            Common_Func.DisplayMessage("Withdraw cash amount cannot be greater then available cash", 2)
            Tp4_withd_cash.Focus()
        End If
        TP3_Validate = IsValid
    End Function
#End Region

#Region "Get Last Value From Database For Particular Poartfolio_id"
    ''' <summary>
    ''' Needs the selected portfolio's file to exist and its PORTFOLIO_GRAPH table to hold at least
    ''' one row. The last row is found as Rows.Count - 1, which would be -1 on an empty table.
    ''' </summary>
    Sub Get_Last_Graph_Values()
        Dim DS As New DataSet()

        ' The path is built from the selected portfolio id. Item 7 gives
        ' fullAppPath\Data\P7G_Data.xml, and FileMode.Open throws if that file is absent.
        Dim FS As New FileStream(fullAppPath + "\Data\P" & Me.TP1_P_ID.SelectedItem & "G_Data.xml", FileMode.Open)
        Dim XmlR As New XmlTextReader(FS)
        ' ReadXml builds tables from the file's elements, so the PORTFOLIO_GRAPH table and the
        ' column names read below come from the XML itself.
        DS.ReadXml(XmlR)
        ' The data set now holds the rows, so the reader and stream are closed before any lookup
        ' or conversion below can fail.
        XmlR.Close()
        FS.Close()

        ' The next transaction id is one past the last row's TRANS_ID: a last id of 41 gives 42.
        T_ID = Convert.ToInt64(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("TRANS_ID") + 1)
        ' The serial number shown is the row count plus one, so 12 saved rows display 13 for the
        ' entry being prepared.
        Me.SN.Text = DS.Tables("PORTFOLIO_GRAPH").Rows.Count + 1
        ' The required cash is reset to zero each time a portfolio's history is loaded, so no
        ' amount carries over from an earlier load.
        Req_Cash = 0

        ' The rate is taken from the first row, not the last. This keeps the starting rate of the
        ' history next to the latest one.
        L_First_Trans_Rate = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(0).Item("TRANS_RATE"))
        ' All the remaining L_ values come from the last row, so they describe the portfolio's
        ' most recent saved state.
        L_Trans_Rate = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("TRANS_RATE"))
        L_Stk_Value = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("STK_VALUE"))
        ' Share counts are converted to Int64 and money-like columns to Decimal, so those columns
        ' must hold text in matching number formats.
        L_Shr_Owned = Convert.ToInt64(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_OWNED"))
        L_Shr_Bot = Convert.ToInt64(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_BOT"))
        L_Shr_Sold = Convert.ToInt64(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("SHR_SOLD"))
        L_Cash = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("CASH"))
        L_P_Control = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_CONTROL"))
        ' BUY_SELL_HOLD is kept as a string; every other value loaded here is numeric.
        L_Action = Convert.ToString(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("BUY_SELL_HOLD"))
        L_Advice = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("ADVICE"))
        L_MRKT_ORDER = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("MRKT_ORDER"))
        L_P_Value = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_VALUE"))
        L_BNK_Intrest = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("BANK_INTREST"))
        L_Commision = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("COMMISION"))
        ' LSI_PORTFOLIO_VALUE is stored in L_BH_Investor, so the variable name does not match the
        ' column name.
        L_BH_Investor = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("LSI_PORTFOLIO_VALUE"))
        L_Cash_With = Convert.ToDecimal(DS.Tables("PORTFOLIO_GRAPH").Rows(DS.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item("PORTFOLIO_Cash_Withdraw"))
        ' The DataSet is emptied and released once its values have been copied into the
        ' class-level variables, since nothing else holds a reference to it.
        DS.Clear()
        DS = Nothing
    End Sub
#End Region

End Class

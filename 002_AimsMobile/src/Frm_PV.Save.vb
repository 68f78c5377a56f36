' Records a portfolio transaction entered on this form by adding rows to two per-portfolio XML
' files, then closes the form. Do_Save reads each file into a DataSet, adds a PORTFOLIO_GRAPH row
' to the first file, adds a PORTFOLIO_TRANS row and one PORTFOLIO_TRANS_DETAIL row per security to
' the second, and writes each DataSet back in full. Text-changed handlers keep the available-cash
' label and the extra-cash field in step with user edits. The checkbox handler either fills in the
' required cash or zeroes the result fields, and both branches then recompute through
' Set_New_Trade_Value. Form load fills the portfolio name and ID lists in matching order, and
' Get_Ticker_Rate can fetch a rate from a quote web page.
Option Compare Text
Imports System.Net
Imports System.IO
Imports System.Xml
Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

    Private Sub Do_Save()
        Dim DSN As New DataSet
        Dim DR As DataRow
        'Save Portfolio Data
        Dim fs As New FileStream(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "G_Data.xml", FileMode.Open)
        Dim reader As New XmlTextReader(fs)
        ' ReadXml infers the tables from the file's contents, so the file must already hold a
        ' PORTFOLIO_GRAPH table. If it does not, Tables returns Nothing and the NewRow call below
        ' fails. FileMode.Open also throws when the file does not exist.
        DSN.ReadXml(reader)
        fs.Close()
        reader.Close()

        ' The new row takes the schema read from the file, and every column set below must exist
        ' in that schema. The row belongs to DSN until Rows.Add attaches it.
        DR = DSN.Tables("PORTFOLIO_GRAPH").NewRow
        DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
        DR.Item("SN") = Common_Func.MyNVL(SN.Text)
        DR.Item("TRANS_ID") = Common_Func.MyNVL(T_ID)
        DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
        DR.Item("TRANS_RATE") = Common_Func.MyNVL(Trim(TB3_SecSum.Text))
        DR.Item("STK_VALUE") = Common_Func.MyNVL(STK_VALUE.Text)
        DR.Item("SAFE") = Common_Func.MyNVL(SAFE.Text)
        DR.Item("SHR_OWNED") = Common_Func.MyNVL(SHR_OWNED.Text)
        DR.Item("SHR_BOT") = Common_Func.MyNVL(SHR_BOT.Text)
        DR.Item("SHR_SOLD") = Common_Func.MyNVL(SHR_SOLD.Text)
        DR.Item("CASH") = Common_Func.MyNVL(CASH.Text)
        DR.Item("PORTFOLIO_CONTROL") = Common_Func.MyNVL(PORTFOLIO_CONTROL.Text)
        ' BUY_SELL_HOLD is stored as raw text without MyNVL, so a word such as "None", set by the
        ' checkbox handler, is saved as it stands.
        DR.Item("BUY_SELL_HOLD") = (BUY_SELL_HOLD.Text)
        DR.Item("ADVICE") = Common_Func.MyNVL(ADVICE.Text)
        DR.Item("MRKT_ORDER") = Common_Func.MyNVL(MRKT_ORDER.Text)
        DR.Item("MRKT_ORDER_BELOW") = Common_Func.MyNVL(MRKT_ORDER_BELOW.Text)
        DR.Item("PORTFOLIO_VALUE") = Common_Func.MyNVL(PORTFOLIO_VALUE.Text)
        DR.Item("BANK_INTREST") = Common_Func.MyNVL(Tp4_ad_cash.Text)
        DR.Item("COMMISION") = Common_Func.MyNVL(Tp4_Brok_Comi.Text)
        DR.Item("LSI_PORTFOLIO_VALUE") = Common_Func.MyNVL(LSI_PORTFOLIO_VALUE.Text)
        DR.Item("PORTFOLIO_Cash_Withdraw") = Common_Func.MyNVL(Tp4_withd_cash.Text)
        DR.Item("Aim_More_Cash") = Common_Func.MyNVL(More_Invested_Cash.Text)
        DSN.Tables("PORTFOLIO_GRAPH").Rows.Add(DR)

        'Try Mobile Delete()
        If File.Exists(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "G_Data.xml") Then
            File.Delete(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "G_Data.xml")
        End If
        ' The whole DataSet is written back, so the file keeps every row read above plus the one
        ' new row. Each save therefore adds one row to the portfolio's history.
        DSN.WriteXml(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "G_Data.xml")
        DSN.Clear()
        DSN = Nothing
        DR = Nothing
        'Save Transaction Data
        DSN = New DataSet
        fs = New FileStream(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "GT_Data.xml", FileMode.Open)
        reader = New XmlTextReader(fs)
        DSN.ReadXml(reader)
        fs.Close()
        reader.Close()
        DR = DSN.Tables("PORTFOLIO_TRANS").NewRow
        DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
        ' Here T_ID is stored directly, while the graph row stored it through MyNVL.
        DR.Item("TRANS_ID") = T_ID
        DR.Item("TRANS_RATE") = Common_Func.MyNVL(Trim(TB3_SecSum.Text))
        DR.Item("TR_COMMISION") = Common_Func.MyNVL(Tp4_Brok_Comi.Text)
        DR.Item("TR_ADD_CASH") = Common_Func.MyNVL(Tp4_ad_cash.Text)
        DR.Item("TR_Withdraw_CASH") = Common_Func.MyNVL(Tp4_withd_cash.Text)
        ' The auto-invest choice is saved as the string "1" or "0", not as a Boolean.
        If Auto_Invest.Checked Then
            DR.Item("TR_Auto_Invest") = "1"
        Else
            DR.Item("TR_Auto_Invest") = "0"
        End If

        DR.Item("TR_More_Invested_Cash") = Common_Func.MyNVL(More_Invested_Cash.Text)
        DSN.Tables("PORTFOLIO_TRANS").Rows.Add(DR)

        ' The bound is the text of TP1_P_Security, converted implicitly to a number, and
        ' non-numeric text throws. With "3", rows are added for slots 1 to 3. Values above 5 add
        ' only five rows, because there is no Case beyond 5. Zero or less adds no rows at all.
        For i = 1 To TP1_P_Security.Text
            Select Case i
                Case 1
                    DR = DSN.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                    DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
                    DR.Item("TRANS_ID") = T_ID
                    DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
                    ' SYMBOL_ID is the 1-based slot number, matching the TB3_SecSn and TB3_SecSRn
                    ' textbox pair read for that slot.
                    DR.Item("SYMBOL_ID") = i
                    DR.Item("SYMBOL_NAME") = Trim(TB3_SecS1.Text)
                    DR.Item("SYMBOL_RATE") = Trim(TB3_SecSR1.Text)
                    DSN.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DR)
                Case 2
                    DR = DSN.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                    DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
                    DR.Item("TRANS_ID") = T_ID
                    DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
                    DR.Item("SYMBOL_ID") = i
                    DR.Item("SYMBOL_NAME") = Trim(TB3_SecS2.Text)
                    DR.Item("SYMBOL_RATE") = Trim(TB3_SecSR2.Text)
                    DSN.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DR)
                Case 3
                    DR = DSN.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                    DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
                    DR.Item("TRANS_ID") = T_ID
                    DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
                    DR.Item("SYMBOL_ID") = i
                    DR.Item("SYMBOL_NAME") = Trim(TB3_SecS3.Text)
                    DR.Item("SYMBOL_RATE") = Trim(TB3_SecSR3.Text)
                    DSN.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DR)
                Case 4
                    DR = DSN.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                    DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
                    DR.Item("TRANS_ID") = T_ID
                    DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
                    DR.Item("SYMBOL_ID") = i
                    DR.Item("SYMBOL_NAME") = Trim(TB3_SecS4.Text)
                    DR.Item("SYMBOL_RATE") = Trim(TB3_SecSR4.Text)
                    DSN.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DR)
                Case 5
                    DR = DSN.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                    DR.Item("PORTFOLIO_ID") = TP1_P_ID.SelectedItem
                    DR.Item("TRANS_ID") = T_ID
                    DR.Item("TRANS_DT") = Trim(TP4_PDate_V.Text)
                    DR.Item("SYMBOL_ID") = i
                    DR.Item("SYMBOL_NAME") = Trim(TB3_SecS5.Text)
                    DR.Item("SYMBOL_RATE") = Trim(TB3_SecSR5.Text)
                    DSN.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(DR)
            End Select
        Next

        'Try Mobile I/O
        If File.Exists(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "GT_Data.xml") Then
            File.Delete(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "GT_Data.xml")
        End If
        DSN.WriteXml(fullAppPath & "\Data\P" & TP1_P_ID.SelectedItem & "GT_Data.xml")
        DSN.Clear()
        DSN = Nothing
        DR = Nothing
        ' The form closes only if both files were written. Any exception above leaves the form
        ' open and propagates to the caller of Do_Save.
        Me.Close()
    End Sub

    Private Sub Tp4_Brok_Comi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tp4_Brok_Comi.TextChanged
        ' Available cash is cash in hand plus added cash, minus commission. For example, 1000 +
        ' 200 − 15 gives 1185. The handler below uses the same formula, so editing either field
        ' refreshes the label.
        TP4_lbl_IsCashAvail_V.Text = (Common_Func.MyNVL(B4_Cash_InHand) + Common_Func.MyNVL(Tp4_ad_cash.Text)) - Common_Func.MyNVL(Tp4_Brok_Comi.Text)
    End Sub

    Private Sub Tp4_ad_cash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tp4_ad_cash.TextChanged
        TP4_lbl_IsCashAvail_V.Text = (Common_Func.MyNVL(B4_Cash_InHand) + Common_Func.MyNVL(Tp4_ad_cash.Text)) - Common_Func.MyNVL(Tp4_Brok_Comi.Text)
    End Sub

    Private Sub Auto_Invest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auto_Invest.CheckStateChanged
        If Auto_Invest.Checked Then
            ' Checking the box shows Req_Cash in the advice label and copies it into
            ' More_Invested_Cash, and then the trade values are recomputed.
            Lbl_Auto_Invest.Text = "Aim’s Advice : " & Req_Cash & " has been added automatically (Un-Check if you are not interested in Aim's Advice)"
            More_Invested_Cash.Text = Common_Func.MyNVL(Req_Cash)
            Set_New_Trade_Value()
        Else
            ' Unchecking the box resets every displayed result to 0 and the action to "None"
            ' before recomputing. If the form is saved in this state, those zero values are
            ' written.
            STK_VALUE.Text = 0
            SAFE.Text = 0
            SHR_OWNED.Text = 0
            SHR_BOT.Text = 0
            SHR_SOLD.Text = 0
            CASH.Text = 0
            PORTFOLIO_CONTROL.Text = 0
            BUY_SELL_HOLD.Text = "None"
            ADVICE.Text = 0
            MRKT_ORDER.Text = 0
            MRKT_ORDER_BELOW.Text = 0
            PORTFOLIO_VALUE.Text = 0
            LSI_PORTFOLIO_VALUE.Text = 0
            More_Invested_Cash.Text = 0.0
            Set_New_Trade_Value()
        End If
    End Sub

    Private Sub TB3_SecSum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB3_SecSum.TextChanged
        ' A new rate sum clears the required cash and the extra-cash field. A later check of
        ' Auto_Invest then adds 0 unless Req_Cash is set again elsewhere.
        Req_Cash = 0
        More_Invested_Cash.Text = 0
    End Sub

    Private Sub Frm_PV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        W_TC.SelectedIndex = 0
        Dim DS As New DataSet
        ds.ReadXml(fullAppPath & "\Data\USR_P_Data.xml")
        ' Names and IDs are added in the same row order, so one index refers to the same portfolio
        ' in both lists.
        For i = 0 To ds.Tables("Portfolio").Rows.Count - 1
            TP1_P_Name.Items.Add(ds.Tables("Portfolio").Rows.Item(i)("Portfolio_Name"))
            TP1_P_ID.Items.Add(ds.Tables("Portfolio").Rows.Item(i)("Portfolio_ID"))
        Next
        ' If the file has no Portfolio rows, setting index 0 throws.
        TP1_P_Name.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Returns 0 in three cases: when the user picks Cancel, when the page comes back empty, and
    ''' when any step throws. Otherwise it returns the number parsed from the page.
    ''' </summary>
    Private Function Get_Ticker_Rate(ByVal S_Str As String) As Double
        Try
            Get_Ticker_Rate = 0
            Dim Str As String
            If MsgBox("Click" & vbCrLf & "OK to start downloading the latest Rate of " & S_Str & vbCrLf & vbCrLf & "CANCEL to type manually", MsgBoxStyle.OKCancel, "Aims") = MsgBoxResult.Ok Then
                Str = ""
                Dim req As HttpWebRequest = HttpWebRequest.Create("http://finance.yahoo.com/q?s=" & S_Str)
                ' The timeout is 4000 milliseconds. A slow connection raises a WebException, which
                ' the outer Catch reports as an internet error.
                req.Timeout = 4000
                req.Pipelined = 1
                Dim resp As HttpWebResponse = req.GetResponse
                Dim Rdr As New StreamReader(resp.GetResponseStream)
                Try
                    Str = Rdr.ReadToEnd
                Finally
                    Rdr.Close()
                    ' The reader, the request and the response are released in the Finally block
                    ' even if ReadToEnd fails.
                    req.Abort()
                    resp.Close()
                End Try
                If Trim(Str).Length = 0 Then
                    Return Get_Ticker_Rate
                End If
                ' Under Option Compare Text this match ignores case. The rate is the text between
                ' the first "<big><b>" and the next "</b></big>". If the marker is missing, the
                ' slice is not a number, the conversion throws and the catch returns 0. The page
                ' writes the rate with a dot, whatever the device's culture.
                Dim index_start As Int32 = InStr(1, Str, "<big><b>")
                ' The search for the end marker starts just past the start marker, which is 8
                ' characters long. For example, with the start at 100 and the end at 114, Mid
                ' takes 114 − 100 − 8 = 6 characters from position 108.
                Dim index_end As Int32 = InStr(index_start + 8, Str, "</b></big>")
                Str = Mid(Str, index_start + 8, (index_end - index_start) - 8)
                Return Convert.ToDouble(Str, Globalization.CultureInfo.InvariantCulture)
            End If
        Catch exc As Exception
            ' Every failure is shown to the user as an internet error, including parse failures,
            ' and then the rate falls back to 0.
            Common_Func.DisplayMessage("Aim's Internet Error : " & exc.Message, Common_Func.enMessage.ErrorMsg)
            Return 0
        End Try
    End Function
End Class

' Runs a page-by-page wizard on the W_TC tab control for a portfolio form. Back and Next move
' between pages, and entering each page sets focus and prepares that page's values. Choosing a
' portfolio name reloads its fields and up to five security names from an XML file, then shows
' only as many security rows as the portfolio's security count. The rate boxes share Sec_Index,
' set when one gets focus, so the rate button knows which symbol to look up; leaving any rate box
' recomputes the rounded total. On the last page Next is relabelled Finish, and the next click
' calls Do_Save instead of advancing.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Xml
Imports Microsoft.VisualBasic
Imports C1.CF.C1FlexGrid
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices


Partial Public Class Frm_PV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the form from the menu; nothing is saved here.
    ''' </summary>
    Private Sub Mnu_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Close.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills page 1 and the security-name boxes for the portfolio selected in TP1_P_ID, reading the
    ''' XML file again on every call rather than keeping a cached copy.
    ''' </summary>
    Sub P_Changes()
        Dim l_DataSet_P_LS As New DataSet
        Dim Dv2 As New DataView
        Dim Dr2 As DataRowView
        ' The data file sits in a Data folder under fullAppPath, and both the Portfolio and
        ' Portfolio_Details tables come from this one read.
        l_DataSet_P_LS.ReadXml(fullAppPath + "\Data\USR_P_Data.xml")

        Dv2 = New DataView(l_DataSet_P_LS.Tables("Portfolio"))
        ' The selected ID is concatenated into the filter unquoted, so the column is compared as a
        ' number; a selected item of 3 gives the filter " Portfolio_ID = 3".
        Dv2.RowFilter = " Portfolio_ID = " & TP1_P_ID.SelectedItem
        For Each Dr2 In Dv2
            ' Each matching row overwrites these fields, so if several rows share the ID, the last
            ' one in view order is what stays on screen.
            TP1_P_DT.Text = Dr2("Portfolio_DT")
            TP1_P_Mode.Text = Dr2("Portfolio_Mode")
            TP1_P_I_Cash.Text = Dr2("Portfolio_I_Cash")
            TP1_P_Auto_cash.Text = Dr2("Portfolio_Auto_Invest")
            TP1_P_Currency.Text = Dr2("Portfolio_Currency")
            TP2_PD.Text = Dr2("Portfolio_Description")
            TP1_P_Security.Text = Dr2("Portfolio_Security")
        Next
        Dv2 = New DataView(l_DataSet_P_LS.Tables("Portfolio_Details"))
        Dv2.RowFilter = " Portfolio_ID = " & TP1_P_ID.SelectedItem
        ' p_count numbers detail rows in view order, starting at 1; rows past the fifth match no
        ' case and are ignored.
        Dim p_count As Integer = 1
        For Each Dr2 In Dv2
            Select Case p_count
                Case 1
                    TB3_SecS1.Text = Dr2("Portfolio_Security_Name")
                Case 2
                    TB3_SecS2.Text = Dr2("Portfolio_Security_Name")
                Case 3
                    TB3_SecS3.Text = Dr2("Portfolio_Security_Name")
                Case 4
                    TB3_SecS4.Text = Dr2("Portfolio_Security_Name")
                Case 5
                    TB3_SecS5.Text = Dr2("Portfolio_Security_Name")
            End Select
            p_count = p_count + 1
        Next
        Dv2 = Nothing

        l_DataSet_P_LS.Clear()
        l_DataSet_P_LS = Nothing
        Dr2 = Nothing
        ' Has to run after TP1_P_Security is filled above, because it reads the security count
        ' from that box.
        Securities_Inputs_Status()

    End Sub

    ''' <summary>
    ''' Every pass of the loop sets all five rows completely, so only the last pass, where i equals
    ''' the count, decides the final layout. A count of 3 runs cases 1, 2 and 3 and leaves rows 1 to
    ''' 3 visible, with the total placed under row 3. A count of 0 or less skips the loop and leaves
    ''' visibility as it was. Counts above 5 end in case 5's layout. CInt raises an exception if the
    ''' text is not numeric.
    ''' </summary>
    Private Sub Securities_Inputs_Status()
        For i = 1 To CInt(TP1_P_Security.Text)
            Select Case i
                Case 1
                    TB3_Sec_Lbl1.Visible = True
                    TB3_SecS1.Visible = True
                    TB3_SecSR1.Visible = True

                    TB3_Sec_Lbl2.Visible = False
                    TB3_SecS2.Visible = False
                    TB3_SecSR2.Visible = False

                    TB3_Sec_Lbl3.Visible = False
                    TB3_SecS3.Visible = False
                    TB3_SecSR3.Visible = False

                    TB3_Sec_Lbl4.Visible = False
                    TB3_SecS4.Visible = False
                    TB3_SecSR4.Visible = False

                    TB3_Sec_Lbl5.Visible = False
                    TB3_SecS5.Visible = False
                    TB3_SecSR5.Visible = False
                    ' With a single security there is nothing to add up, so the total label and
                    ' box stay hidden.
                    TP3_lbl5.Visible = False
                    TB3_SecSum.Visible = False

                Case 2
                    TB3_Sec_Lbl1.Visible = True
                    TB3_SecS1.Visible = True
                    TB3_SecSR1.Visible = True

                    TB3_Sec_Lbl2.Visible = True
                    TB3_SecS2.Visible = True
                    TB3_SecSR2.Visible = True

                    TB3_Sec_Lbl3.Visible = False
                    TB3_SecS3.Visible = False
                    TB3_SecSR3.Visible = False

                    TB3_Sec_Lbl4.Visible = False
                    TB3_SecS4.Visible = False
                    TB3_SecSR4.Visible = False

                    TB3_Sec_Lbl5.Visible = False
                    TB3_SecS5.Visible = False
                    TB3_SecSR5.Visible = False

                    TP3_lbl5.Visible = True
                    TB3_SecSum.Visible = True
                    ' Puts the total label 25 pixels below the last visible security box and the
                    ' total box 17 pixels below that label; if TB3_SecS2 is at Y 60, the label
                    ' moves to 85 and the box to 102.
                    TP3_lbl5.Location = New Point(TP3_lbl5.Location.X, TB3_SecS2.Location.Y + 25)
                    TB3_SecSum.Location = New Point(TB3_SecSum.Location.X, TP3_lbl5.Location.Y + 17)

                Case 3
                    TB3_Sec_Lbl1.Visible = True
                    TB3_SecS1.Visible = True
                    TB3_SecSR1.Visible = True

                    TB3_Sec_Lbl2.Visible = True
                    TB3_SecS2.Visible = True
                    TB3_SecSR2.Visible = True

                    TB3_Sec_Lbl3.Visible = True
                    TB3_SecS3.Visible = True
                    TB3_SecSR3.Visible = True

                    TB3_Sec_Lbl4.Visible = False
                    TB3_SecS4.Visible = False
                    TB3_SecSR4.Visible = False

                    TB3_Sec_Lbl5.Visible = False
                    TB3_SecS5.Visible = False
                    TB3_SecSR5.Visible = False

                    TP3_lbl5.Visible = True
                    TB3_SecSum.Visible = True
                    TP3_lbl5.Location = New Point(TP3_lbl5.Location.X, TB3_SecS3.Location.Y + 25)
                    TB3_SecSum.Location = New Point(TB3_SecSum.Location.X, TP3_lbl5.Location.Y + 17)

                Case 4
                    TB3_Sec_Lbl1.Visible = True
                    TB3_SecS1.Visible = True
                    TB3_SecSR1.Visible = True

                    TB3_Sec_Lbl2.Visible = True
                    TB3_SecS2.Visible = True
                    TB3_SecSR2.Visible = True

                    TB3_Sec_Lbl3.Visible = True
                    TB3_SecS3.Visible = True
                    TB3_SecSR3.Visible = True

                    TB3_Sec_Lbl4.Visible = True
                    TB3_SecS4.Visible = True
                    TB3_SecSR4.Visible = True

                    TB3_Sec_Lbl5.Visible = False
                    TB3_SecS5.Visible = False
                    TB3_SecSR5.Visible = False

                    TP3_lbl5.Visible = True
                    TB3_SecSum.Visible = True
                    TP3_lbl5.Location = New Point(TP3_lbl5.Location.X, TB3_SecS4.Location.Y + 25)
                    TB3_SecSum.Location = New Point(TB3_SecSum.Location.X, TP3_lbl5.Location.Y + 17)

                Case 5
                    TB3_Sec_Lbl1.Visible = True
                    TB3_SecS1.Visible = True
                    TB3_SecSR1.Visible = True

                    TB3_Sec_Lbl2.Visible = True
                    TB3_SecS2.Visible = True
                    TB3_SecSR2.Visible = True

                    TB3_Sec_Lbl3.Visible = True
                    TB3_SecS3.Visible = True
                    TB3_SecSR3.Visible = True

                    TB3_Sec_Lbl4.Visible = True
                    TB3_SecS4.Visible = True
                    TB3_SecSR4.Visible = True

                    TB3_Sec_Lbl5.Visible = True
                    TB3_SecS5.Visible = True
                    TB3_SecSR5.Visible = True

                    TP3_lbl5.Visible = True
                    TB3_SecSum.Visible = True
                    TP3_lbl5.Location = New Point(TP3_lbl5.Location.X, TB3_SecS5.Location.Y + 25)
                    TB3_SecSum.Location = New Point(TB3_SecSum.Location.X, TP3_lbl5.Location.Y + 17)
            End Select
        Next
        ' Whatever the count, the rate button starts out level with row 1, which matches Sec_Index
        ' 1 when TB3_SecSR1 gets focus on page 2.
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS1.Location.Y)

    End Sub

    ''' <summary>
    ''' Steps back one page and does nothing on the first page, so the index never goes below 0.
    ''' </summary>
    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        If W_TC.SelectedIndex > 0 Then
            W_TC.SelectedIndex = W_TC.SelectedIndex - 1
        End If
    End Sub


    ''' <summary>
    ''' The button's caption picks its mode: "&amp;Next" tries to advance, and any other caption,
    ''' which is "&amp;Finish" on page 4, saves.
    ''' </summary>
    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        If Btn_Next.Text = "&Next" Then
            Dim Can_Go_Next As Boolean = True
            ' Only pages 2 and 3 have validation that can block moving forward; the other pages
            ' always advance.
            Select Case W_TC.SelectedIndex
                Case 2
                    If TP2_Validate() = False Then
                        Can_Go_Next = False
                    End If
                Case 3
                    If TP3_Validate() = False Then
                        Can_Go_Next = False
                    End If
                Case Else

            End Select

            ' Advances only while validation passed, and only from page index 4 or below.
            If W_TC.SelectedIndex <= 4 And Btn_Next.Text = "&Next" And Can_Go_Next = True Then
                W_TC.SelectedIndex = W_TC.SelectedIndex + 1
            End If
        Else
            Do_Save()
        End If
    End Sub

    ''' <summary>
    ''' Each page change first resets Back to enabled and the caption to "&amp;Next", so
    ''' "&amp;Finish" appears only while page 4 is showing.
    ''' </summary>
    Private Sub W_TC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles W_TC.SelectedIndexChanged
        Btn_Back.Enabled = True
        Btn_Next.Text = "&Next"
        Select Case W_TC.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                Btn_Next.Focus()
            Case 1
                TP1_P_Name.Focus()
            Case 2
                TB3_SecSR1.Focus()
            Case 3
                ' Called on entering page 3, before the cash calculation below reads L_Action,
                ' L_Cash and L_MRKT_ORDER.
                Get_Last_Graph_Values()
                Tp4_Brok_Comi.Focus()
                ' The comparisons are case-sensitive: only "Buy" subtracts and only "Sell" adds.
                ' Any other value leaves the cash unchanged. For example, with L_Cash 1000 and
                ' L_MRKT_ORDER 250, Buy gives 750 and Sell gives 1250.
                If L_Action = "Buy" Then
                    B4_Cash_InHand = L_Cash - L_MRKT_ORDER
                ElseIf L_Action = "Sell" Then
                    B4_Cash_InHand = L_Cash + L_MRKT_ORDER
                Else
                    B4_Cash_InHand = L_Cash
                End If
                ' Shows the cash that would remain after the pending order.
                TP4_lbl_IsCashAvail_V.Text = B4_Cash_InHand
                ' When the extra invested cash reads as zero through MyNVL, that box and its two
                ' labels are hidden; nothing in this handler shows them again.
                If MyNVL(More_Invested_Cash.Text) = 0 Then
                    More_Invested_Cash.Visible = False
                    TP4_lbl5.Visible = False
                    TP4_lbl4.Visible = False
                End If
            Case 4
                ' Runs each time page 4 is entered. After that, the relabelled Next button saves
                ' on the next click instead of advancing.
                Set_New_Trade_Value()
                Btn_Back.Enabled = True
                Btn_Next.Text = "&Finish"
                Btn_Next.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The name and ID lists are kept in step by index. The ID list has to be updated first,
    ''' because P_Changes filters on TP1_P_ID.SelectedItem.
    ''' </summary>
    Private Sub TP1_P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP1_P_Name.SelectedIndexChanged
        TP1_P_ID.SelectedIndex = TP1_P_Name.SelectedIndex
        P_Changes()
    End Sub


    ''' <summary>
    ''' Each rate box, on getting focus, moves the rate button level with its row and stores its row
    ''' number in Sec_Index for Btn_Internet_Rate_Click.
    ''' </summary>
    Private Sub TB3_SecSR1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR1.GotFocus
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS1.Location.Y)
        Sec_Index = 1
    End Sub
    Private Sub TB3_SecSR2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR2.GotFocus
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS2.Location.Y)
        Sec_Index = 2
    End Sub
    Private Sub TB3_SecSR3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR3.GotFocus
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS3.Location.Y)
        Sec_Index = 3
    End Sub
    Private Sub TB3_SecSR4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR4.GotFocus
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS4.Location.Y)
        Sec_Index = 4
    End Sub
    Private Sub TB3_SecSR5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR5.GotFocus
        Btn_Internet_Rate.Location = New Point(Btn_Internet_Rate.Location.X, TB3_SecS5.Location.Y)
        Sec_Index = 5
    End Sub


    ''' <summary>
    ''' Leaving any rate box recomputes the total of all five boxes, hidden rows included, with
    ''' MyNVL applied to each and the result rounded to two places; 10.123 plus 5.2 shows as 15.32.
    ''' </summary>
    Private Sub TB3_SecSR5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR5.LostFocus

        TB3_SecSum.Text = Math.Round(MyNVL(TB3_SecSR5.Text) + MyNVL(TB3_SecSR4.Text) + MyNVL(TB3_SecSR3.Text) + MyNVL(TB3_SecSR2.Text) + MyNVL(TB3_SecSR1.Text), 2)
    End Sub
    Private Sub TB3_SecSR4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR4.LostFocus
        TB3_SecSum.Text = Math.Round(MyNVL(TB3_SecSR5.Text) + MyNVL(TB3_SecSR4.Text) + MyNVL(TB3_SecSR3.Text) + MyNVL(TB3_SecSR2.Text) + MyNVL(TB3_SecSR1.Text), 2)
    End Sub
    Private Sub TB3_SecSR3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR3.LostFocus
        TB3_SecSum.Text = Math.Round(MyNVL(TB3_SecSR5.Text) + MyNVL(TB3_SecSR4.Text) + MyNVL(TB3_SecSR3.Text) + MyNVL(TB3_SecSR2.Text) + MyNVL(TB3_SecSR1.Text), 2)
    End Sub
    Private Sub TB3_SecSR2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR2.LostFocus
        TB3_SecSum.Text = Math.Round(MyNVL(TB3_SecSR5.Text) + MyNVL(TB3_SecSR4.Text) + MyNVL(TB3_SecSR3.Text) + MyNVL(TB3_SecSR2.Text) + MyNVL(TB3_SecSR1.Text), 2)
    End Sub
    Private Sub TB3_SecSR1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB3_SecSR1.LostFocus
        TB3_SecSum.Text = Math.Round(MyNVL(TB3_SecSR5.Text) + MyNVL(TB3_SecSR4.Text) + MyNVL(TB3_SecSR3.Text) + MyNVL(TB3_SecSR2.Text) + MyNVL(TB3_SecSR1.Text), 2)
    End Sub


    ''' <summary>
    ''' Looks up a rate for the security in the row last recorded in Sec_Index and writes it into
    ''' that row's rate box. A symbol that is blank or only spaces shows a message instead, and a
    ''' Sec_Index outside 1 to 5 does nothing.
    ''' </summary>
    Private Sub Btn_Internet_Rate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Internet_Rate.Click

        Select Case Sec_Index
            Case 1
                If Trim(TB3_SecS1.Text).Length <> 0 Then
                    TB3_SecSR1.Text = Convert.ToString(Get_Ticker_Rate(TB3_SecS1.Text))
                    ' Moving focus back to the rate box fires its GotFocus handler again, and
                    ' leaving it later updates the total.
                    TB3_SecSR1.Focus()
                Else
                    DisplayMessage("Specified Symbol is not valid", 2)
                End If
            Case 2
                If Trim(TB3_SecS2.Text).Length <> 0 Then
                    TB3_SecSR2.Text = Convert.ToString(Get_Ticker_Rate(TB3_SecS2.Text))
                    TB3_SecSR2.Focus()
                Else
                    DisplayMessage("Specified Symbol is not valid", 2)
                End If
            Case 3
                If Trim(TB3_SecS3.Text).Length <> 0 Then
                    TB3_SecSR3.Text = Convert.ToString(Get_Ticker_Rate(TB3_SecS3.Text))
                    TB3_SecSR3.Focus()
                Else
                    DisplayMessage("Specified Symbol is not valid", 2)
                End If
            Case 4
                If Trim(TB3_SecS4.Text).Length <> 0 Then
                    TB3_SecSR4.Text = Convert.ToString(Get_Ticker_Rate(TB3_SecS4.Text))
                    TB3_SecSR4.Focus()
                Else
                    DisplayMessage("Specified Symbol is not valid", 2)
                End If
            Case 5
                If Trim(TB3_SecS5.Text).Length <> 0 Then
                    TB3_SecSR5.Text = Convert.ToString(Get_Ticker_Rate(TB3_SecS5.Text))
                    TB3_SecSR5.Focus()
                Else
                    DisplayMessage("Specified Symbol is not valid", 2)
                End If
        End Select
    End Sub
End Class

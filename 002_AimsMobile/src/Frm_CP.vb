' Runs a six-page wizard that collects a new portfolio's name, starting cash, split mode, up to
' five securities with their rates and a broker commission, then computes and saves the opening
' position. Btn_Next validates pages 2 to 4 before advancing. Each page change fires
' W_TC_SelectedIndexChanged, which on page 5 calls Cal_New_Port_Values to fill the summary labels
' and the V-prefixed fields. Finish then calls DO_Save, which reads those fields, so page 5 must
' be reached before saving. Sec_index is set when a row's box gets focus and tells the
' rate-download button which row to fill.
Partial Public Class Frm_CP
    ''' <summary>
    ''' Row, 1 to 5, of the security whose symbol or rate box last had focus.
    ''' Btn_Internet_Rate_Click reads it to pick the symbol to look up and the rate box to fill. It
    ''' starts at 1 so the button works before any row has been focused.
    ''' </summary>
    Dim Sec_index As Integer = 1
    ''' <summary>
    ''' Cash left in the bank after buying. It starts as the bank share of the starting cash minus
    ''' the commission, and Cal_New_Port_Values then adds whatever the securities purchase did not
    ''' spend.
    ''' </summary>
    Dim VRCash As Decimal = 0
    ''' <summary>
    ''' Part of the starting cash set aside for securities, before it is spent on whole units.
    ''' </summary>
    Dim VCash As Decimal = 0
    ''' <summary>
    ''' Whole units bought, where one unit costs the summed rate of all chosen securities held in
    ''' TB4_SecSum.
    ''' </summary>
    Dim VShrOwned As Long = 0
    ''' <summary>
    ''' VStkValue is what the bought units cost. VSafe is a tenth of that, passed through
    ''' Common_Func.MyRound; both are written to the graph row.
    ''' </summary>
    Dim VStkValue As Decimal = 0, VSafe As Decimal = 0
    ''' <summary>
    ''' Value reached by spending all starting cash less commission on whole units. It is saved as
    ''' LSI_PORTFOLIO_VALUE in the graph row.
    ''' </summary>
    Dim VLSI_PV As Decimal = 0
    ''' <summary>
    ''' Id given to the new portfolio by DO_Save. It is also part of the per-portfolio file names.
    ''' </summary>
    Dim P_ID As Integer = 0

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Defaults are set on load so the page index, the security count and SelCurrency each start
    ''' with a selection. Later code reads the count and currency through SelectedItem without
    ''' checking whether anything is selected.
    ''' </summary>
    Private Sub Frm_CP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        W_TC.SelectedIndex = 0       'Go To Task = 0
        TB4_NoSec.SelectedIndex = 0 '1 Security
        SelCurrency.SelectedIndex = 0
    End Sub

    Private Sub W_TC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_TC.SelectedIndexChanged
        ' Back and the Next caption are reset first on every page change, so leaving page 5 with
        ' Back turns Finish back into Next. The cases below then override these for the first and
        ' last pages.
        Btn_Back.Enabled = True
        Btn_Next.Text = "&Next"

        ' Pages: 0 intro, 1 mode choice, 2 name and description, 3 starting cash, 4 securities and
        ' commission, 5 summary.
        Select Case W_TC.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                Btn_Next.Focus()
            Case 1
            Case 2
                TP2_PT.Focus()
            Case 3
                If RD0.Checked = True Then
                    Me.TP3_Auto_Invest_Recom.Visible = False
                Else
                    Me.TP3_Auto_Invest_Recom.Visible = False
                End If
                Init_Cash.Focus()
            Case 4
                TB4_NoSec.Focus()
            Case 5
                Btn_Back.Enabled = True
                ' Btn_Next_Click tests this caption: once it reads Finish, the next click saves
                ' rather than advancing.
                Btn_Next.Text = "&Finish"
                ' Values are recomputed every time page 5 is entered, so edits made after going
                ' Back are picked up before saving.
                Call Cal_New_Port_Values()
                Btn_Next.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' Focusing a mode option rewrites tp1_lbl1 to describe that mode's split; this one shows 50:50
    ''' in regular type. The same ratios are applied in Cal_New_Port_Values.
    ''' </summary>
    Private Sub RD1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD1.GotFocus
        'Conservative :Aim Lichello (Original Mode of Algorithm )
        tp1_lbl1.Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
        tp1_lbl1.Text = "Initial investment will be split 50:50, i.e. 50% will go in the bank and 50% will be used to purchase securities."
    End Sub
    ''' <summary>
    ''' The 20:80 option shows its description in bold. RD1 not being checked is what DO_Save stores
    ''' as mode 0.
    ''' </summary>
    Private Sub RD0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RD0.GotFocus
        tp1_lbl1.Font = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        tp1_lbl1.Text = "Initial investment will be split 20:80, i.e. 20% will go in the bank and 80% will be used to purchase securities."
    End Sub
    ''' <summary>
    ''' Shows the first counter security rows (label, symbol box, rate box) and hides the rest. The
    ''' rate total appears only for two or more rows. Its label is moved 25 pixels below the last
    ''' visible symbol box, and its box 17 pixels below that label, so the total follows the list. A
    ''' counter outside 1 to 5 leaves the layout unchanged.
    ''' </summary>
    Private Sub Show_Set_Sec_inputs(ByVal counter As Integer)

        Select Case counter
            Case 1
                TB4_Sec_Lbl1.Visible = True : TB4_SecS1.Visible = True : TB4_SecSR1.Visible = True
                TB4_Sec_Lbl2.Visible = False : TB4_SecS2.Visible = False : TB4_SecSR2.Visible = False
                TB4_Sec_Lbl3.Visible = False : TB4_SecS3.Visible = False : TB4_SecSR3.Visible = False
                TB4_Sec_Lbl4.Visible = False : TB4_SecS4.Visible = False : TB4_SecSR4.Visible = False
                TB4_Sec_Lbl5.Visible = False : TB4_SecS5.Visible = False : TB4_SecSR5.Visible = False
                TP4_lbl5.Visible = False : TB4_SecSum.Visible = False
            Case 2
                TB4_Sec_Lbl1.Visible = True : TB4_SecS1.Visible = True : TB4_SecSR1.Visible = True
                TB4_Sec_Lbl2.Visible = True : TB4_SecS2.Visible = True : TB4_SecSR2.Visible = True
                TB4_Sec_Lbl3.Visible = False : TB4_SecS3.Visible = False : TB4_SecSR3.Visible = False
                TB4_Sec_Lbl4.Visible = False : TB4_SecS4.Visible = False : TB4_SecSR4.Visible = False
                TB4_Sec_Lbl5.Visible = False : TB4_SecS5.Visible = False : TB4_SecSR5.Visible = False
                TP4_lbl5.Visible = True : TB4_SecSum.Visible = True

                TP4_lbl5.Location = New System.Drawing.Point(TP4_lbl5.Location.X, TB4_SecS2.Location.Y + 25)
                TB4_SecSum.Location = New System.Drawing.Point(TB4_SecSum.Location.X, TP4_lbl5.Location.Y + 17)
            Case 3
                TB4_Sec_Lbl1.Visible = True : TB4_SecS1.Visible = True : TB4_SecSR1.Visible = True
                TB4_Sec_Lbl2.Visible = True : TB4_SecS2.Visible = True : TB4_SecSR2.Visible = True
                TB4_Sec_Lbl3.Visible = True : TB4_SecS3.Visible = True : TB4_SecSR3.Visible = True
                TB4_Sec_Lbl4.Visible = False : TB4_SecS4.Visible = False : TB4_SecSR4.Visible = False
                TB4_Sec_Lbl5.Visible = False : TB4_SecS5.Visible = False : TB4_SecSR5.Visible = False
                TP4_lbl5.Visible = True : TB4_SecSum.Visible = True

                TP4_lbl5.Location = New System.Drawing.Point(TP4_lbl5.Location.X, TB4_SecS3.Location.Y + 25)
                TB4_SecSum.Location = New System.Drawing.Point(TB4_SecSum.Location.X, TP4_lbl5.Location.Y + 17)
            Case 4
                TB4_Sec_Lbl1.Visible = True : TB4_SecS1.Visible = True : TB4_SecSR1.Visible = True
                TB4_Sec_Lbl2.Visible = True : TB4_SecS2.Visible = True : TB4_SecSR2.Visible = True
                TB4_Sec_Lbl3.Visible = True : TB4_SecS3.Visible = True : TB4_SecSR3.Visible = True
                TB4_Sec_Lbl4.Visible = True : TB4_SecS4.Visible = True : TB4_SecSR4.Visible = True
                TB4_Sec_Lbl5.Visible = False : TB4_SecS5.Visible = False : TB4_SecSR5.Visible = False
                TP4_lbl5.Visible = True : TB4_SecSum.Visible = True
                TP4_lbl5.Location = New System.Drawing.Point(TP4_lbl5.Location.X, TB4_SecS4.Location.Y + 25)
                TB4_SecSum.Location = New System.Drawing.Point(TB4_SecSum.Location.X, TP4_lbl5.Location.Y + 17)
            Case 5
                TB4_Sec_Lbl1.Visible = True : TB4_SecS1.Visible = True : TB4_SecSR1.Visible = True
                TB4_Sec_Lbl2.Visible = True : TB4_SecS2.Visible = True : TB4_SecSR2.Visible = True
                TB4_Sec_Lbl3.Visible = True : TB4_SecS3.Visible = True : TB4_SecSR3.Visible = True
                TB4_Sec_Lbl4.Visible = True : TB4_SecS4.Visible = True : TB4_SecSR4.Visible = True
                TB4_Sec_Lbl5.Visible = True : TB4_SecS5.Visible = True : TB4_SecSR5.Visible = True
                TP4_lbl5.Visible = True : TB4_SecSum.Visible = True
                TP4_lbl5.Location = New System.Drawing.Point(TP4_lbl5.Location.X, TB4_SecS5.Location.Y + 25)
                TB4_SecSum.Location = New System.Drawing.Point(TB4_SecSum.Location.X, TP4_lbl5.Location.Y + 17)
        End Select
    End Sub

    Private Sub TB4_NoSec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_NoSec.SelectedIndexChanged
        ' SelectedItem is converted to the row count, so the list's items must convert to the
        ' numbers 1 to 5.
        Call Show_Set_Sec_inputs(CType(Me.TB4_NoSec.SelectedItem, Integer))
        ' A hidden row's rate leaves the summed rate.
        For Each RateBox As TextBox In New TextBox() {TB4_SecSR2, TB4_SecSR3, TB4_SecSR4, TB4_SecSR5}
            ' Clearing a hidden box and recomputing through the first row's LostFocus handler
            ' keeps TB4_SecSum limited to the visible rows. Row 1 is never hidden, so it is not in
            ' the list. Both statements after Then run only for a hidden, non-empty box.
            If Not RateBox.Visible And RateBox.Text <> "" Then RateBox.Text = "" : TB4_SecSR1_LostFocus(sender, e)
        Next
        ' The helper buttons return to row 1, since the row they sat beside may just have been
        ' hidden.
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS1.Location.Y)

        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS1.Location.Y)
    End Sub
    ''' <summary>
    ''' Each symbol box, on focus, moves the two helper buttons beside its row and records that row
    ''' in Sec_index. The rate-download button then acts on that row.
    ''' </summary>
    Private Sub TB4_SecS1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecS1.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS1.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS1.Location.Y)
        Sec_index = 1
    End Sub
    Private Sub TB4_SecS2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecS2.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS2.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS2.Location.Y)
        Sec_index = 2
    End Sub
    Private Sub TB4_SecS3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecS3.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS3.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS3.Location.Y)
        Sec_index = 3
    End Sub
    Private Sub TB4_SecS4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecS4.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS4.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS4.Location.Y)
        Sec_index = 4
    End Sub
    Private Sub TB4_SecS5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecS5.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS5.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS5.Location.Y)
        Sec_index = 5
    End Sub
    ''' <summary>
    ''' Rate boxes do the same but align the buttons with their row's symbol box, so the buttons
    ''' mark the row rather than the box.
    ''' </summary>
    Private Sub TB4_SecSR1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR1.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS1.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS1.Location.Y)
        Sec_index = 1
    End Sub
    Private Sub TB4_SecSR2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR2.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS2.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS2.Location.Y)
        Sec_index = 2
    End Sub
    Private Sub TB4_SecSR3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR3.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS3.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS3.Location.Y)
        Sec_index = 3
    End Sub
    Private Sub TB4_SecSR4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR4.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS4.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS4.Location.Y)
        Sec_index = 4
    End Sub
    Private Sub TB4_SecSR5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR5.GotFocus
        BTN_ISymbol.Location = New System.Drawing.Point(BTN_ISymbol.Location.X, TB4_SecS5.Location.Y)
        Btn_Internet_Rate.Location = New System.Drawing.Point(Btn_Internet_Rate.Location.X, TB4_SecS5.Location.Y)
        Sec_index = 5
    End Sub
    ''' <summary>
    ''' Every rate box's LostFocus recomputes TB4_SecSum as the sum of all five rates, rounded to
    ''' two places. Hidden boxes count unless they have been emptied. For example, rates 12.5 and
    ''' 20.25 give 32.75. Cal_New_Port_Values uses this sum as the price of one unit.
    ''' </summary>
    Private Sub TB4_SecSR5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR5.LostFocus
        TB4_SecSum.Text = Math.Round(Common_Func.MyNVL(TB4_SecSR5.Text) + Common_Func.MyNVL(TB4_SecSR4.Text) + Common_Func.MyNVL(TB4_SecSR3.Text) + Common_Func.MyNVL(TB4_SecSR2.Text) + Common_Func.MyNVL(TB4_SecSR1.Text), 2)
    End Sub
    Private Sub TB4_SecSR4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR4.LostFocus
        TB4_SecSum.Text = Math.Round(Common_Func.MyNVL(TB4_SecSR5.Text) + Common_Func.MyNVL(TB4_SecSR4.Text) + Common_Func.MyNVL(TB4_SecSR3.Text) + Common_Func.MyNVL(TB4_SecSR2.Text) + Common_Func.MyNVL(TB4_SecSR1.Text), 2)
    End Sub
    Private Sub TB4_SecSR3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR3.LostFocus
        TB4_SecSum.Text = Math.Round(Common_Func.MyNVL(TB4_SecSR5.Text) + Common_Func.MyNVL(TB4_SecSR4.Text) + Common_Func.MyNVL(TB4_SecSR3.Text) + Common_Func.MyNVL(TB4_SecSR2.Text) + Common_Func.MyNVL(TB4_SecSR1.Text), 2)
    End Sub
    Private Sub TB4_SecSR2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR2.LostFocus
        TB4_SecSum.Text = Math.Round(Common_Func.MyNVL(TB4_SecSR5.Text) + Common_Func.MyNVL(TB4_SecSR4.Text) + Common_Func.MyNVL(TB4_SecSR3.Text) + Common_Func.MyNVL(TB4_SecSR2.Text) + Common_Func.MyNVL(TB4_SecSR1.Text), 2)
    End Sub
    Private Sub TB4_SecSR1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB4_SecSR1.LostFocus
        TB4_SecSum.Text = Math.Round(Common_Func.MyNVL(TB4_SecSR5.Text) + Common_Func.MyNVL(TB4_SecSR4.Text) + Common_Func.MyNVL(TB4_SecSR3.Text) + Common_Func.MyNVL(TB4_SecSR2.Text) + Common_Func.MyNVL(TB4_SecSR1.Text), 2)
    End Sub
    ''' <summary>
    ''' Only tells the user where symbols can be looked up; nothing is filled in.
    ''' </summary>
    Private Sub BTN_ISymbol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_ISymbol.Click
        MsgBox("Visit http://finance.yahoo.com/l to find the security symbol")
    End Sub
    ''' <summary>
    ''' Fills the rate box of the row in Sec_index from Get_Ticker_Rate, then focuses it. Leaving
    ''' that box runs its LostFocus handler and refreshes the total. A blank symbol shows a message
    ''' instead.
    ''' </summary>
    Private Sub Btn_Internet_Rate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Internet_Rate.Click
        Select Case Sec_index
            Case 1
                If Trim(TB4_SecS1.Text).Length <> 0 Then
                    ' Get_Ticker_Rate returns 0 on cancel or error, so the box then shows 0, which
                    ' TP4_Validate rejects as not above zero.
                    TB4_SecSR1.Text = Convert.ToString(Get_Ticker_Rate(TB4_SecS1.Text))
                    TB4_SecSR1.Focus()
                Else
                    Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
                End If

            Case 2
                If Trim(TB4_SecS2.Text).Length <> 0 Then
                    TB4_SecSR2.Text = Convert.ToString(Get_Ticker_Rate(TB4_SecS2.Text))
                    TB4_SecSR2.Focus()
                Else
                    Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
                End If

            Case 3
                If Trim(TB4_SecS3.Text).Length <> 0 Then
                    TB4_SecSR3.Text = Convert.ToString(Get_Ticker_Rate(TB4_SecS3.Text))
                    TB4_SecSR3.Focus()
                Else
                    Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
                End If


            Case 4
                If Trim(TB4_SecS4.Text).Length <> 0 Then
                    TB4_SecSR4.Text = Convert.ToString(Get_Ticker_Rate(TB4_SecS4.Text))
                    TB4_SecSR4.Focus()
                Else
                    Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
                End If

            Case 5
                If Trim(TB4_SecS5.Text).Length <> 0 Then
                    TB4_SecSR5.Text = Convert.ToString(Get_Ticker_Rate(TB4_SecS5.Text))
                    TB4_SecSR5.Focus()
                Else
                    Common_Func.DisplayMessage("Specified Symbol is not valid", 2)
                End If

        End Select
    End Sub

    Private Function TP1_Validate() As Boolean
        Dim IsValid As Boolean = True

        Return IsValid
    End Function
    ''' <summary>
    ''' Requires a non-blank portfolio name. A blank description is replaced with None even when the
    ''' name check fails, and that text is what DO_Save stores as Portfolio_Description.
    ''' </summary>
    Private Function TP2_Validate() As Boolean
        Dim IsValid As Boolean = True
        If Trim(TP2_PT.Text).Length = 0 Then
            IsValid = False : Common_Func.DisplayMessage("Portfolio Name Cannot Be Empty", 2) : TP2_PT.Focus()
        End If
        If Trim(TP2_PD.Text).Length = 0 Then TP2_PD.Text = "None"
        Return IsValid
    End Function
    ''' <summary>
    ''' Checks the starting cash in order: present, numeric, then above 100. So 100 is rejected and
    ''' 100.01 passes. Only the first failing check shows a message and takes focus.
    ''' </summary>
    Private Function TP3_Validate() As Boolean
        Dim IsValid As Boolean = True
        If Trim(Init_Cash.Text).Length = 0 Then
            IsValid = False : Common_Func.DisplayMessage("Initial Invested Cash Cannot Be Empty", 2) : Init_Cash.Focus()
        ElseIf IsNumeric(Init_Cash.Text) = False Then
            IsValid = False : Common_Func.DisplayMessage("Initial Invested Cash Must Be Numeric", 2) : Init_Cash.Focus()
        ElseIf IsNumeric(Init_Cash.Text) And (CDbl(Trim(Init_Cash.Text)) <= 100) Then
            IsValid = False : Common_Func.DisplayMessage("Initial Invested Cash Must Be Greater Then 100 ", 2) : Init_Cash.Focus()
        End If
        Return IsValid
    End Function
    ''' <summary>
    ''' Checks each shown row in order, symbol before rate, and stops at the first problem, focusing
    ''' that box. A rate must come out above zero after Common_Func.MyNVL, so a 0 left by a
    ''' cancelled download fails here. Commission is checked only after every row passes.
    ''' </summary>
    Private Function TP4_Validate() As Boolean
        Dim IsValid As Boolean = True
        ' SelectedItem is compared with 1 to 5, the same counts that drive Show_Set_Sec_inputs.
        Select Case TB4_NoSec.SelectedItem
            Case 1
                If Trim(TB4_SecS1.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2) : TB4_SecS1.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR1.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2) : TB4_SecSR1.Focus()
                End If
            Case 2
                If Trim(TB4_SecS1.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2) : TB4_SecS1.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR1.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2) : TB4_SecSR1.Focus()
                ElseIf Trim(TB4_SecS2.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2) : TB4_SecS2.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR2.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2) : TB4_SecSR2.Focus()
                End If
            Case 3
                If Trim(TB4_SecS1.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2) : TB4_SecS1.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR1.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2) : TB4_SecSR1.Focus()
                ElseIf Trim(TB4_SecS2.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2) : TB4_SecS2.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR2.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2) : TB4_SecSR2.Focus()
                ElseIf Trim(TB4_SecS3.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2) : TB4_SecS3.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR3.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2) : TB4_SecSR3.Focus()
                End If
            Case 4
                If Trim(TB4_SecS1.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2) : TB4_SecS1.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR1.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2) : TB4_SecSR1.Focus()
                ElseIf Trim(TB4_SecS2.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2) : TB4_SecS2.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR2.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2) : TB4_SecSR2.Focus()
                ElseIf Trim(TB4_SecS3.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2) : TB4_SecS3.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR3.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2) : TB4_SecSR3.Focus()
                ElseIf Trim(TB4_SecS4.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (4) Cannot Be Empty", 2) : TB4_SecS4.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR4.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (4)", 2) : TB4_SecSR4.Focus()
                End If
            Case 5
                If Trim(TB4_SecS1.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (1) Cannot Be Empty", 2) : TB4_SecS1.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR1.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (1)", 2) : TB4_SecSR1.Focus()
                ElseIf Trim(TB4_SecS2.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (2) Cannot Be Empty", 2) : TB4_SecS2.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR2.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (2)", 2) : TB4_SecSR2.Focus()
                ElseIf Trim(TB4_SecS3.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (3) Cannot Be Empty", 2) : TB4_SecS3.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR3.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (3)", 2) : TB4_SecSR3.Focus()
                ElseIf Trim(TB4_SecS4.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (4) Cannot Be Empty", 2) : TB4_SecS4.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR4.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (4)", 2) : TB4_SecSR4.Focus()
                ElseIf Trim(TB4_SecS5.Text).Length = 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Security Symbol (5) Cannot Be Empty", 2) : TB4_SecS5.Focus()
                ElseIf CDbl(Common_Func.MyNVL(Trim(TB4_SecSR5.Text))) <= 0 Then
                    IsValid = False : Common_Func.DisplayMessage("Invalid Security Symbol Rate (5)", 2) : TB4_SecSR5.Focus()
                End If
        End Select
        If IsValid = True Then

            ' A blank commission becomes 0 rather than an error, because Cal_New_Port_Values and
            ' DO_Save convert Brok_Comi.Text directly. Zero is allowed; negatives are refused.
            If Trim(Brok_Comi.Text).Length = 0 Then
                Brok_Comi.Text = "0"
            ElseIf IsNumeric(Trim(Brok_Comi.Text)) = False Then
                IsValid = False : Common_Func.DisplayMessage("Brooker commision must be numeric", 2) : Brok_Comi.Focus()
            ElseIf CDbl(Trim(Brok_Comi.Text)) < 0 Then
                IsValid = False : Common_Func.DisplayMessage("Brooker commision cannot be negative", 2) : Brok_Comi.Focus()
            End If
        End If

        Return IsValid
    End Function
    ''' <summary>
    ''' Computes the opening position from Init_Cash, Brok_Comi and TB4_SecSum into the V-prefixed
    ''' fields and the page 5 labels. Worked case in 50:50 mode with cash 1000, commission 10 and
    ''' sum 33: VCash is 500 and VRCash starts at 490. 500/33 is about 15.15, so 15 units cost 495.
    ''' The 5 left over goes to the bank, giving VRCash 495 and VStkValue 495, and VSafe comes from
    ''' 49.5.
    ''' </summary>
    Private Sub Cal_New_Port_Values()
        If RD1.Checked = True Then
            TP5_lbl0.Text = "Congratulations your portfolio has been setup. 50% of your initial cash has been deposited in the bank and 50% is available for the purchase of securities."
        Else
            TP5_lbl0.Text = "Congratulations your portfolio has been setup. 20% of your initial cash has been deposited in the bank and 80% is available for the purchase of securities."
        End If

        ' This date text is reused as the date of every row DO_Save writes.
        Me.TP5_PDate_V.Text = Format(Now, "dd-MMM-yyyy")

        ' Reset so that if neither mode option is checked, no values remain from an earlier visit
        ' to the page.
        VRCash = 0
        VCash = 0

        If RD1.Checked = True Then
            ' In 50:50 mode half goes to securities and the commission comes out of the bank half.
            VCash = Math.Round(Convert.ToDecimal(Init_Cash.Text) / 2, 2)
            VRCash = Math.Round(Convert.ToDecimal(Init_Cash.Text) / 2 - Convert.ToDecimal(Brok_Comi.Text), 2)
        ElseIf RD0.Checked = True Then
            ' In 20:80 mode, 80% goes to securities and the commission comes out of the 20% bank
            ' share. For example, 1000 with commission 10 gives VCash 800 and VRCash 190.
            VCash = Math.Round((Convert.ToDecimal(Init_Cash.Text) * 80) / 100, 2)
            VRCash = Math.Round(((Convert.ToDecimal(Init_Cash.Text) * 20) / 100 - Convert.ToDecimal(Brok_Comi.Text)), 2)
        End If

        ' Units are the securities cash divided by the summed rate, rounded to a whole number.
        VShrOwned = Math.Round(CDbl(VCash) / CDbl(Trim(TB4_SecSum.Text)), 0)

        ' Rounding can go up, so one unit is dropped if the total would cost more than VCash. At a
        ' rate of 30, 500 gives about 16.67, which rounds to 17 costing 510, so it becomes 16
        ' costing 480.
        If VShrOwned * CDbl(Trim(TB4_SecSum.Text)) > CDbl(VCash) Then
            VShrOwned = VShrOwned - 1
        End If

        ' Cash not spent on whole units is added to the bank cash; in the 16-unit case, 20 is
        ' added.
        VRCash = Math.Round(VRCash + (CDbl(VCash) - VShrOwned * CDbl(Trim(TB4_SecSum.Text))), 2)
        VStkValue = Math.Round(VShrOwned * CDbl(Trim(TB4_SecSum.Text)), 2)
        ' Ten percent of the stock value, 49.5 for a stock value of 495, before
        ' Common_Func.MyRound.
        VSafe = Common_Func.MyRound(((VStkValue * 10) / 100))

        ' Same whole-unit purchase as above, but with all starting cash less commission. 990/33
        ' gives 30 units, which are kept because 30 times 33 is not above 990, so VLSI_PV ends as
        ' 990.
        VLSI_PV = Math.Round((Convert.ToDecimal(Trim(Init_Cash.Text)) - Convert.ToDecimal(Trim(Brok_Comi.Text))) / Convert.ToDecimal(Trim(TB4_SecSum.Text)), 0)

        If (VLSI_PV * Convert.ToDecimal(Trim(TB4_SecSum.Text))) > (Convert.ToDecimal(Trim(Init_Cash.Text)) - Convert.ToDecimal(Trim(Brok_Comi.Text))) Then
            VLSI_PV = VLSI_PV - 1
        End If
        VLSI_PV = VLSI_PV * Convert.ToDecimal(Trim(TB4_SecSum.Text))

        'Show Camculated New Portfolio Values  Statment Screen
        '=========================================================================
        TP5_PSV_V.Text = VStkValue
        TP5_PIC_V.Text = Trim(Init_Cash.Text)
        ' Portfolio value is stock plus bank cash, 990 in the 50:50 worked case.
        TP5_PV_V.Text = VStkValue + VRCash
        ' Shares bought and shares owned are the same at setup, since nothing was held before.
        TP5_SB_V.Text = VShrOwned
        TP5_PSO_V.Text = VShrOwned
        TP5_PCR_V.Text = VRCash
        ' Cash put into securities is shown as starting cash minus bank cash. 1000 minus 495 gives
        ' 505, which includes the commission.
        TP5_CFP_V.Text = Common_Func.MyNVL(Init_Cash.Text) - Common_Func.MyNVL(VRCash)
        ' The currency shown here is the same SelCurrency selection that DO_Save stores.
        Me.TP5_PC_V.Text = Me.SelCurrency.SelectedItem

    End Sub
    ''' <summary>
    ''' Saves the new portfolio in three steps, then closes the form. First it adds a Portfolio row
    ''' and one detail row per security to USR_P_Data.xml. Then it writes a transaction file and a
    ''' graph file whose names include P_ID. Each step reads its file, edits the DataSet and writes
    ''' it back before the next step starts. An exception part-way therefore leaves earlier files
    ''' written; the error is shown and the form stays open.
    ''' </summary>
    Private Sub DO_Save()
        Dim dsUSR As New DataSet
        Dim drUSR As DataRow
        Dim DBCon As String
        Dim Index As Integer
        Try
            ' Data files are found in a Data folder beside the running assembly.
            DBCon = System.IO.Path.GetDirectoryName( _
                System.Reflection.Assembly.GetExecutingAssembly.Location)
            'UsrP_Data
            dsUSR.ReadXml(DBCon & "\Data\USR_P_Data.xml")
            ' The new id is one more than column 0 of the last Portfolio row, so the table must
            ' already hold a row. For example, a last id of 6 gives 7.
            P_ID = Convert.ToInt64(dsUSR.Tables("Portfolio").Rows(dsUSR.Tables("Portfolio").Rows.Count - 1).Item(0) + 1)
            drUSR = dsUSR.Tables("Portfolio").NewRow
            drUSR("PORTFOLIO_ID") = P_ID
            drUSR("Portfolio_DT") = Trim(TP5_PDate_V.Text)
            drUSR("Portfolio_Name") = Trim(TP2_PT.Text)
            ' The chosen count of securities is stored, matching the number of detail rows added
            ' below.
            drUSR("Portfolio_Security") = TB4_NoSec.SelectedItem
            drUSR("Portfolio_I_Cash") = Trim(Init_Cash.Text)
            drUSR("Portfolio_STK_Rate") = Trim(TB4_SecSum.Text)
            drUSR("Portfolio_Commision") = Trim(Brok_Comi.Text)

            ' Mode 1 is the 50:50 split chosen by RD1, and 0 is the 20:80 split.
            If RD1.Checked = True Then
                drUSR("Portfolio_Mode") = "1"
            Else
                drUSR("Portfolio_Mode") = "0"
            End If
            drUSR("Portfolio_Description") = Trim(TP2_PD.Text)
            drUSR("Portfolio_Currency") = Trim(Me.SelCurrency.SelectedItem)
            If Auto_invest.Checked = True Then
                drUSR("Portfolio_Auto_Invest") = "1"
            Else
                drUSR("Portfolio_Auto_Invest") = "0"
            End If
            dsUSR.Tables("Portfolio").Rows.Add(drUSR)
            'portfolio_DETAIL
            Index = 0
            ' Index selects which row's symbol and rate boxes to copy. The saved
            ' Portfolio_Security_ID is that row number, from 1 to the chosen count.
            For Index = 1 To TB4_NoSec.SelectedItem
                Select Case Index
                    Case 1
                        drUSR = dsUSR.Tables("Portfolio_Details").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("Portfolio_Security_ID") = Index
                        drUSR("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                        drUSR("Portfolio_Security_Name") = Trim(TB4_SecS1.Text)
                        drUSR("Portfolio_Security_Rate") = Trim(TB4_SecSR1.Text)
                        dsUSR.Tables("Portfolio_Details").Rows.Add(drUSR)
                    Case 2
                        drUSR = dsUSR.Tables("Portfolio_Details").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("Portfolio_Security_ID") = Index
                        drUSR("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                        drUSR("Portfolio_Security_Name") = Trim(TB4_SecS2.Text)
                        drUSR("Portfolio_Security_Rate") = Trim(TB4_SecSR2.Text)
                        dsUSR.Tables("Portfolio_Details").Rows.Add(drUSR)
                    Case 3
                        drUSR = dsUSR.Tables("Portfolio_Details").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("Portfolio_Security_ID") = Index
                        drUSR("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                        drUSR("Portfolio_Security_Name") = Trim(TB4_SecS3.Text)
                        drUSR("Portfolio_Security_Rate") = Trim(TB4_SecSR3.Text)
                        dsUSR.Tables("Portfolio_Details").Rows.Add(drUSR)
                    Case 4
                        drUSR = dsUSR.Tables("Portfolio_Details").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("Portfolio_Security_ID") = Index
                        drUSR("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                        drUSR("Portfolio_Security_Name") = Trim(TB4_SecS4.Text)
                        drUSR("Portfolio_Security_Rate") = Trim(TB4_SecSR4.Text)
                        dsUSR.Tables("Portfolio_Details").Rows.Add(drUSR)
                    Case 5
                        drUSR = dsUSR.Tables("Portfolio_Details").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("Portfolio_Security_ID") = Index
                        drUSR("Portfolio_Security_DT") = Trim(TP5_PDate_V.Text)
                        drUSR("Portfolio_Security_Name") = Trim(TB4_SecS5.Text)
                        drUSR("Portfolio_Security_Rate") = Trim(TB4_SecSR5.Text)
                        dsUSR.Tables("Portfolio_Details").Rows.Add(drUSR)
                End Select
            Next Index
            ' The whole DataSet, earlier portfolios included, is written back over the file it was
            ' read from.
            dsUSR.WriteXml(DBCon & "\Data\USR_P_Data.xml")
            dsUSR.Clear() : dsUSR = Nothing : drUSR = Nothing
            'End UsrP_Data

            'PGT_Data.xml
            dsUSR = New DataSet
            ' The schema file is read as a template. Its first row in each table is removed, so
            ' the new file holds only this portfolio's rows. Each table must therefore hold at
            ' least one row for RemoveAt(0).
            dsUSR.ReadXml(DBCon & "\Data\PGT_Data_SCEMA.xml")
            dsUSR.Tables("PORTFOLIO_TRANS").Rows.RemoveAt(0)
            dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.RemoveAt(0)

            drUSR = dsUSR.Tables("PORTFOLIO_TRANS").NewRow()
            drUSR("PORTFOLIO_ID") = P_ID
            ' Transaction 0 records the setup itself, with no added or withdrawn cash.
            drUSR("TRANS_ID") = 0
            drUSR("TRANS_RATE") = Trim(TB4_SecSum.Text)
            drUSR("TR_COMMISION") = Trim(Brok_Comi.Text)
            drUSR("TR_ADD_CASH") = 0
            drUSR("TR_Withdraw_CASH") = 0
            If Auto_invest.Checked = True Then
                drUSR("TR_Auto_Invest") = "1"
            Else
                drUSR("TR_Auto_Invest") = "0"
            End If
            drUSR("TR_More_Invested_Cash") = "0"

            dsUSR.Tables("PORTFOLIO_TRANS").Rows.Add(drUSR)


            ' One detail row per security under transaction 0, matching the Portfolio_Details rows
            ' written above.
            For Index = 1 To TB4_NoSec.SelectedItem
                Select Case Index
                    Case 1
                        drUSR = dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("TRANS_ID") = 0
                        drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)

                        drUSR("SYMBOL_ID") = Index
                        drUSR("SYMBOL_NAME") = Trim(TB4_SecS1.Text)
                        drUSR("SYMBOL_RATE") = Trim(TB4_SecSR1.Text)
                        dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(drUSR)
                    Case 2
                        drUSR = dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("TRANS_ID") = 0
                        drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)

                        drUSR("SYMBOL_ID") = Index
                        drUSR("SYMBOL_NAME") = Trim(TB4_SecS2.Text)
                        drUSR("SYMBOL_RATE") = Trim(TB4_SecSR2.Text)
                        dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(drUSR)
                    Case 3
                        drUSR = dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("TRANS_ID") = 0
                        drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)

                        drUSR("SYMBOL_ID") = Index
                        drUSR("SYMBOL_NAME") = Trim(TB4_SecS3.Text)
                        drUSR("SYMBOL_RATE") = Trim(TB4_SecSR3.Text)
                        dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(drUSR)
                    Case 4
                        drUSR = dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("TRANS_ID") = 0
                        drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)

                        drUSR("SYMBOL_ID") = Index
                        drUSR("SYMBOL_NAME") = Trim(TB4_SecS4.Text)
                        drUSR("SYMBOL_RATE") = Trim(TB4_SecSR4.Text)
                        dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(drUSR)
                    Case 5
                        drUSR = dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                        drUSR("PORTFOLIO_ID") = P_ID
                        drUSR("TRANS_ID") = 0
                        drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)

                        drUSR("SYMBOL_ID") = Index
                        drUSR("SYMBOL_NAME") = Trim(TB4_SecS5.Text)
                        drUSR("SYMBOL_RATE") = Trim(TB4_SecSR5.Text)
                        dsUSR.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(drUSR)
                End Select
            Next Index
            ' The file name includes the id, so portfolio 7 writes P7GT_Data.xml, replacing any
            ' file of that name.
            dsUSR.WriteXml(DBCon & "\Data\P" & P_ID & "GT_Data.xml")
            dsUSR.Clear() : dsUSR = Nothing : drUSR = Nothing
            'End PGT_Data.xml

            'PG_Data.xml
            dsUSR = New DataSet
            ' The graph file uses the same template approach: its first row is dropped and one
            ' opening row is added.
            dsUSR.ReadXml(DBCon & "\Data\PG_Data_SCEMA.xml")
            dsUSR.Tables("PORTFOLIO_GRAPH").Rows.RemoveAt(0)

            drUSR = dsUSR.Tables("PORTFOLIO_GRAPH").NewRow()
            drUSR("PORTFOLIO_ID") = P_ID
            ' The opening row is SN 1 at transaction 0. It records the purchase made at setup, so
            ' shares bought equal shares owned and none are sold.
            drUSR("SN") = 1
            drUSR("TRANS_ID") = 0
            drUSR("TRANS_DT") = Trim(TP5_PDate_V.Text)
            drUSR("TRANS_RATE") = Trim(TB4_SecSum.Text)
            drUSR("STK_VALUE") = VStkValue
            drUSR("SAFE") = VSafe
            drUSR("SHR_OWNED") = VShrOwned
            drUSR("SHR_BOT") = VShrOwned
            drUSR("SHR_SOLD") = 0
            drUSR("CASH") = VRCash
            ' PORTFOLIO_CONTROL starts equal to the stock value just bought.
            drUSR("PORTFOLIO_CONTROL") = VStkValue
            drUSR("BUY_SELL_HOLD") = "Buy"
            drUSR("ADVICE") = 0
            drUSR("MRKT_ORDER") = 0
            drUSR("MRKT_ORDER_BELOW") = 0
            drUSR("PORTFOLIO_VALUE") = VStkValue + VRCash
            drUSR("BANK_INTREST") = 0
            drUSR("COMMISION") = Trim(Brok_Comi.Text)
            ' VLSI_PV from Cal_New_Port_Values is stored here; in the worked case it is 990, next
            ' to a PORTFOLIO_VALUE of 990.
            drUSR("LSI_PORTFOLIO_VALUE") = VLSI_PV
            drUSR("PORTFOLIO_Cash_Withdraw") = 0
            drUSR("Aim_More_Cash") = 0
            dsUSR.Tables("PORTFOLIO_GRAPH").Rows.Add(drUSR)

            ' Written as P followed by the id and G_Data.xml, e.g. P7G_Data.xml for portfolio 7.
            dsUSR.WriteXml(DBCon & "\Data\P" & P_ID & "G_Data.xml")
            dsUSR.Clear() : dsUSR = Nothing : drUSR = Nothing
            'End PG_Data.xml
            Me.Close()

        Catch ex As Exception
            ' Any failure while reading, editing or writing the files lands here. P_ID keeps
            ' whatever value it had already received.
            Common_Func.DisplayMessage("Aim's Internal Error As : " & ex.Message, Common_Func.enMessage.ErrorMsg)
        End Try
    End Sub
    Private Sub FrmMnuCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrmMnuCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Next validates the current page (only pages 2 to 4 have checks) and advances one page when
    ''' they pass. Changing the page runs W_TC_SelectedIndexChanged. When the caption reads Finish,
    ''' which is set on page 5, the click saves instead.
    ''' </summary>
    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        If Btn_Next.Text = "&Next" Then
            Dim MoveNext As Boolean = True
            Select Case W_TC.SelectedIndex
                Case 2
                    If TP2_Validate() = False Then MoveNext = False
                Case 3
                    If TP3_Validate() = False Then MoveNext = False
                Case 4
                    If TP4_Validate() = False Then MoveNext = False
            End Select
            ' Page 5 never reaches this line, because its caption is Finish, so the index stays
            ' within the six pages.
            If W_TC.SelectedIndex <= 5 And Btn_Next.Text = "&Next" And MoveNext = True Then
                W_TC.SelectedIndex = W_TC.SelectedIndex + 1
            End If
        Else
            Call DO_Save()
        End If
    End Sub
    ''' <summary>
    ''' Going back needs no validation. W_TC_SelectedIndexChanged restores the Next caption when
    ''' leaving page 5.
    ''' </summary>
    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        If W_TC.SelectedIndex > 0 Then
            W_TC.SelectedIndex = W_TC.SelectedIndex - 1
        End If
    End Sub
    ''' <summary>
    ''' Asks whether to download the rate for S_Str; Cancel returns 0 so the user types the rate in.
    ''' OK fetches the quote page with a 4-second timeout and reads the number between the first
    ''' "&lt;big&gt;&lt;b&gt;" and the next "&lt;/b&gt;&lt;/big&gt;". Any error, including text that
    ''' is not a number, shows a message and returns 0.
    ''' </summary>
    Private Function Get_Ticker_Rate(ByVal S_Str As String) As Double
        Try
            Get_Ticker_Rate = 0
            If MsgBox("Click" & vbCrLf & "OK to start downloading the latest Rate of " & S_Str & _
                       vbCrLf & vbCrLf & "CANCEL to type manually", MsgBoxStyle.OKCancel, "Aims") = MsgBoxResult.OK Then
                Dim strResponse As String
                strResponse = "" 'Empty the variable
                Dim HttpReq As System.Net.HttpWebRequest
                Dim HttpResp As System.Net.HttpWebResponse
                Dim stmResponseReader As System.IO.StreamReader

                HttpReq = CType(System.Net.WebRequest.Create("http://finance.yahoo.com/q?s=" & S_Str), System.Net.HttpWebRequest)
                HttpReq.Timeout = 4000 'Optional, to set the timeout of the application
                HttpReq.Pipelined = True 'Optional, to allow pipeline
                HttpResp = CType(HttpReq.GetResponse, System.Net.HttpWebResponse)
                stmResponseReader = New System.IO.StreamReader(HttpResp.GetResponseStream)
                Try
                    strResponse = stmResponseReader.ReadToEnd 'Read all that data into memory!
                Finally
                    ' Reader, request and response are released even if reading fails; the outer
                    ' Catch then reports the error.
                    stmResponseReader.Close() : HttpReq.Abort() : HttpResp.Close()
                End Try
                If Trim(strResponse).Length <> 0 Then
                    Dim Sp_in, Ep_in As Integer
                    ' Positions are 1-based, and the number starts 8 characters after the opening
                    ' marker, which is the marker's length. With the marker at 100 and the closing
                    ' marker at 113, Mid starts at 108 and takes 112 minus 107, which is 5
                    ' characters.
                    Sp_in = InStr(1, strResponse, "<big><b>", CompareMethod.Text)
                    Ep_in = InStr(Sp_in + 8, strResponse, "</b></big>", CompareMethod.Text)
                    strResponse = Mid(strResponse, Sp_in + 8, (Ep_in - 1) - (Sp_in + 7))
                    ' The page writes the rate with a dot, whatever the device's culture.
                    Get_Ticker_Rate = Convert.ToDouble(strResponse, Globalization.CultureInfo.InvariantCulture)
                End If

            End If
            ' Reached with 0 when the user cancels or the page comes back blank.
            Return Get_Ticker_Rate
        Catch ex As Exception
            Common_Func.DisplayMessage("Aim's Internet Error : " & ex.Message, Common_Func.enMessage.ErrorMsg)
            Get_Ticker_Rate = 0
        End Try

    End Function
End Class

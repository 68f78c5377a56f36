' Shows a two-step report wizard for one portfolio whose data lives in XML files under the
' application's Data folder. On load, parallel name and ID lists are filled from the portfolio
' file; choosing a name keeps the ID list on the same index and shows that portfolio's
' description. Moving to the second tab runs Get_Rpt_Results, which reads the portfolio record,
' its transaction file and its graph file, computes totals, reserve cash, profit and simple
' return, and writes them as text into SummaryBox. Form-level strings carry values from the
' calculations to the text assembly, and the Next button becomes a Close button once the report is
' shown.
Imports System.IO
Imports System.Reflection
Public Class RPT_Frm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Directory of the running assembly; every XML path below is this directory followed by
    ''' "\Data\" and a file name.
    ''' </summary>
    Dim fullAppPath As String = System.IO.Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
    ''' <summary>
    ''' Reused by Get_Rpt_Results for each file it reads in turn and set to Nothing after each
    ''' section, so no file's rows outlive the section that uses them.
    ''' </summary>
    Dim Dset As DataSet
    'Portfilio
    Dim PN As String = "", PD As String = "", PT As String = ""
    'GT
    Dim TS As String = "0", IIC As String = "0", MIC As String = "0", TIC As String = "0", PC As String = ""
    'GT_DATA
    Dim PSD As String = "", PED As String = ""
    'GT_DATA Remaining Variables
    Dim PRC As String = "0", TotB As String = "0", TotS As String = "0", SOwn As String = "0", PV As String = "0", PPL As String = "0", PSR As String = "0"
    ''' <summary>
    ''' Sum of the transaction file's column index 7, reset to 0 at the start of every report so
    ''' that returning to the report tab does not add to the earlier total.
    ''' </summary>
    Dim More_Cash_Invested As Decimal = 0

    ''' <summary>
    ''' Shared loop counter for Get_Rpt_Results; the Load handler declares its own local i, which
    ''' hides this one.
    ''' </summary>
    Dim i As Integer = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub MNUClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MNUClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both lists are filled in the same loop, so equal indices refer to the same portfolio;
    ''' copying the index selects the matching ID, which goes unquoted into the RowFilter as a
    ''' numeric comparison. If several rows match, the last one's description remains.
    ''' </summary>
    Private Sub TP0_P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP0_P_Name.SelectedIndexChanged
        TP0_P_ID.SelectedIndex = TP0_P_Name.SelectedIndex
        Dim Dset_1 As New DataSet
        Dim Dview_P As New DataView
        Dim drv_P As DataRowView
        Dset_1.ReadXml(fullAppPath & "\Data\USR_P_Data.xml")
        Dview_P = New DataView(Dset_1.Tables("Portfolio"))
        Dview_P.RowFilter = " Portfolio_ID = " & TP0_P_ID.SelectedItem
        For Each drv_P In Dview_P
            TP0_PD.Text = drv_P.Item("Portfolio_Description")
        Next
        Dview_P = Nothing
        Dset_1.Clear()
        Dset_1 = Nothing
        drv_P = Nothing
    End Sub

    ''' <summary>
    ''' Setting TP0_P_Name.SelectedIndex to 0 at the end raises its SelectedIndexChanged handler,
    ''' which syncs the ID list and shows the first description; this needs the Portfolio table to
    ''' have at least one row.
    ''' </summary>
    Private Sub RPT_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RPT_TAB.SelectedIndex = 0
        Dim i As Integer = 0
        Dim Dset_1 As New DataSet
        Dim Dview_P As New DataView
        Dset_1.ReadXml(fullAppPath & "\Data\USR_P_Data.xml")

        For i = 0 To Dset_1.Tables("Portfolio").Rows.Count - 1
            TP0_P_Name.Items.Add(Dset_1.Tables("Portfolio").Rows(i).Item("Portfolio_Name"))
            TP0_P_ID.Items.Add(Dset_1.Tables("Portfolio").Rows(i).Item("Portfolio_ID"))
        Next

        TP0_P_Name.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' While the caption is "&amp;Next", the tab index is advanced, never past 2. Once the report
    ''' tab has changed the caption to "&amp;Close", the same button closes the form instead.
    ''' </summary>
    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        If Btn_Next.Text = "&Next" Then
            If RPT_TAB.SelectedIndex <= 1 And Btn_Next.Text = "&Next" Then
                RPT_TAB.SelectedIndex = RPT_TAB.SelectedIndex + 1
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        If RPT_TAB.SelectedIndex > 0 Then
            RPT_TAB.SelectedIndex = RPT_TAB.SelectedIndex - 1
        End If
    End Sub

    ''' <summary>
    ''' Every tab change first restores the Next caption and enables Back. Only tab 1 builds the
    ''' report, synchronously and under a wait cursor, and then switches the caption to
    ''' "&amp;Close".
    ''' </summary>
    Private Sub RPT_TAB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RPT_TAB.SelectedIndexChanged
        Btn_Back.Enabled = True
        Btn_Next.Text = "&Next"
        Select Case RPT_TAB.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                Btn_Next.Focus()
            Case 1
                Btn_Back.Enabled = True
                Lbl_Status.Text = "Generating Report..."
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                SummaryBox.Text = ""
                Call Get_Rpt_Results()
                Btn_Next.Text = "&Close"
                Lbl_Status.Text = "Report Viewer :"
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Btn_Next.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Reads three files for the selected portfolio ID: USR_P_Data.xml for the header,
    ''' P&lt;id&gt;GT_Data.xml for added cash and P&lt;id&gt;G_Data.xml for the trade rows, whose
    ''' last row supplies the closing figures. Results go into the form-level strings, which are
    ''' then written to SummaryBox.
    ''' </summary>
    Private Sub Get_Rpt_Results()
        '################# Get Portfolio Data ########################
        Dset = New DataSet
        Dim Dview_P As New DataView

        Dim drv_P As DataRowView
        Dset.ReadXml(fullAppPath & "\Data\USR_P_Data.xml")

        Dview_P = New DataView(Dset.Tables("Portfolio"))
        Dview_P.RowFilter = " Portfolio_ID = " & TP0_P_ID.SelectedItem

        For Each drv_P In Dview_P
            PN = drv_P.Item("Portfolio_Name")
            PD = drv_P.Item("Portfolio_DT")
            ' Portfolio_Mode 1 is reported as Conservative; any other value is reported as
            ' Aggressive.
            If drv_P.Item("Portfolio_Mode") = 1 Then
                PT = "Conservative"
            Else
                PT = "Aggressive"
            End If

            TS = drv_P.Item("Portfolio_Security")
            IIC = drv_P.Item("Portfolio_I_Cash")
            PC = drv_P.Item("Portfolio_Currency")
        Next
        Dview_P = Nothing
        Dset.Clear()
        Dset = Nothing
        drv_P = Nothing
        '################# Get Portfolio Data ########################

        '#################  Calculate More Invested Cash ##################
        Dset = New DataSet
        Dset.ReadXml(fullAppPath & "\Data\P" & CStr(TP0_P_ID.SelectedItem) & "GT_Data.xml")

        More_Cash_Invested = 0
        For i = 0 To Dset.Tables("PORTFOLIO_TRANS").Rows.Count - 1
            More_Cash_Invested = More_Cash_Invested + MyNVL(Dset.Tables("PORTFOLIO_TRANS").Rows(i).Item(7))
        Next
        MIC = More_Cash_Invested
        ' Total invested cash is initial cash plus added cash, rounded to 2 places; for example,
        ' IIC "10000" and MIC 1000.5 give 11000.5.
        TIC = Decimal.Round(CDec(IIC) + CDec(MIC), 2)
        Dset.Clear()
        Dset = Nothing
        '#################  Calculate More Invested Cash ##################

        '##########################   Calculate Total Bot & Sold   ##########################
        Dset = New DataSet
        Dset.ReadXml(fullAppPath & "\Data\P" & CStr(TP0_P_ID.SelectedItem) & "G_Data.xml")
        ' Columns 8 and 9 of every graph row are summed as totals bought and sold.
        Dim TBot, TSold As Integer : TBot = 0 : TSold = 0 : i = 0
        For i = 0 To Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1
            TBot = TBot + CLng(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item(8))
            TSold = TSold + CLng(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item(9))
        Next
        '##########################   Calculate Total Bot & Sold   ##########################

        '########################  Share Owned  ##########################
        Dim SO As Decimal = 0
        ' Reserve cash comes from the last graph row. The quotient of column 14 by column 4 is
        ' rounded, then lowered by one if that many units would exceed column 14. For example,
        ' 1000 / 280 = 3.57 rounds to 4, and 4 * 280 = 1120 > 1000, so 3 units worth 840 are kept.
        ' For Buy the result is column 10 plus column 21 minus 840; for Sell it is plus 840. Any
        ' other action, or a zero column 14, keeps column 10 alone. The table must have at least
        ' one row.
        If Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(12) = "Buy" And (Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14) <> 0) Then
            SO = Decimal.Round(CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14)) / CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4)), 0)
            If (SO * CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4))) > CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14)) Then SO = SO - 1
            SO = CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(10)) + CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(21)) - (SO * CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4)))
        ElseIf Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(12) = "Sell" And (Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14) <> 0) Then
            SO = Decimal.Round(CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14)) / CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4)), 0)
            If (SO * CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4))) > CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(14)) Then SO = SO - 1
            SO = CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(10)) + CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(21)) + (SO * CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(4)))
        Else
            SO = CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(10))
        End If
        '################################### Share Owned ####################################

        '#########################################  Profit Or Loss  #####################################
        Dim PL As Decimal = CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(16)) - CDec(TIC)
        ' Profit is the last row's column 16 minus total invested cash. A loss is shown unsigned
        ' in parentheses, so -250 prints as "(250)".
        If PL < 0 Then
            PPL = "(" & (PL * -1) & ")"
        Else
            PPL = PL
        End If
        '#########################################  Profit Or Loss  #####################################

        '#########################################  Simple Return  #####################################
        Dim SR As Decimal = Decimal.Round((CDec(Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(16)) - CDec(TIC)) / (CDec(IIC) / 100), 0)
        ' Simple return divides the same gain by one percent of the initial cash only, not total
        ' invested cash, and rounds to a whole number. A gain of 500 with IIC 10000 gives 500 /
        ' 100 = 5. A negative result is shown in parentheses like the profit.
        If SR < 0 Then
            PSR = "(" & (SR * -1) & ")"
        Else
            PSR = SR
        End If
        '#########################################  Simple Return  #####################################

        PSD = Dset.Tables("PORTFOLIO_GRAPH").Rows(0).Item(3)
        ' The period runs from column 3 of the first graph row to column 3 of the last, so row
        ' order in the file determines the dates shown.
        PED = Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(3)
        ' SO now holds a cash amount, not a share count; it is rounded to 2 places for Reserve
        ' Cash, while Shares Owned is taken from the last row's column 7.
        PRC = Decimal.Round(SO, 2)
        TotB = TBot : TotS = TSold
        SOwn = Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(7)
        PV = Dset.Tables("PORTFOLIO_GRAPH").Rows(Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1).Item(16)
        Dset.Clear()
        Dset = Nothing

        ' The header values are form fields assigned only inside the filtered loop, so if no
        ' portfolio row matches, values from the previous report are printed again.
        SummaryBox.Text = "-----------------------------*" & vbCrLf & _
                          "Portfolio Basic Information" & vbCrLf & _
                          "-----------------------------*" & vbCrLf & _
                          "Portfolio Name :" & PN & vbCrLf & _
                          "Portfolio Date :" & PD & vbCrLf & _
                          "Portfolio Type :" & PT & vbCrLf & _
                          "Total Securities :" & TS & vbCrLf & _
                          "Initial Invested Cash :" & IIC & vbCrLf & _
                          "More Invested Cash :" & MIC & vbCrLf & _
                          "Total Invested Cash :" & TIC & vbCrLf & _
                          "Currency :" & PC & vbCrLf & vbCrLf

        SummaryBox.Text = SummaryBox.Text & _
                          "--------------------------*" & vbCrLf & _
                          "Portfolio Trade(s) Summary" & vbCrLf & _
                          "--------------------------*" & vbCrLf & _
                          "Start Of Period :" & PSD & vbCrLf & _
                          "End Of Period :" & PED & vbCrLf & _
                          "Reserve Cash :" & PRC & vbCrLf & _
                          "Total Bot :" & TotB & vbCrLf & _
                          "Total Sold :" & TotS & vbCrLf & _
                          "Shares Owned :" & SOwn & vbCrLf & _
                          "Current Portfolio Value :" & PV & vbCrLf & _
                          "Profit or (Loss) :" & PPL & vbCrLf & _
                          "Simple Return % :" & PSR & vbCrLf
        ' The per-trade listing rereads the graph file because the dataset was discarded above. It
        ' reads columns by name rather than by index and appends one block of text per row.
        If VD.Checked Then
            Dset = New DataSet
            Dset.ReadXml(fullAppPath & "\Data\P" & CStr(TP0_P_ID.SelectedItem) & "G_Data.xml")
            SummaryBox.Text = SummaryBox.Text & _
                              "-------------------------*" & vbCrLf & _
                              "Portfolio Trade(s) Details" & vbCrLf & _
                              "-------------------------*" & vbCrLf
            For i = 0 To Dset.Tables("PORTFOLIO_GRAPH").Rows.Count - 1
                SummaryBox.Text = SummaryBox.Text & _
                                  "S/N : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SN")) & vbCrLf & _
                                  "Date : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("TRANS_DT")) & vbCrLf & _
                                  "Rate : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("TRANS_RATE")) & vbCrLf & _
                                  "Share Owned : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SHR_OWNED")) & vbCrLf & _
                                  "Action : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("BUY_SELL_HOLD")) & vbCrLf & _
                                  "Portfolio Value : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_VALUE")) & vbCrLf & _
                                  "Commisoin : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("COMMISION")) & vbCrLf & _
                                  "Bank Intrest : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("BANK_INTREST")) & vbCrLf & _
                                  "More Invested Cash : " & CStr(Dset.Tables("PORTFOLIO_GRAPH").Rows(i).Item("Aim_More_Cash")) & vbCrLf & _
                                  "=========" & vbCrLf
            Next
            Dset.Clear()
            Dset = Nothing
        End If
    End Sub
End Class

Option Explicit On

Imports System.IO
Imports D = Common_Func
Imports DS = Common_Dictionary.Symbol
Imports DE = Common_Dictionary.Exchange
Imports C1.Win.C1FlexGrid
Imports Microsoft.Win32
Imports DBFeed = Common_DBFeed

Partial Public Class Frm_ALZ
    Inherits System.Windows.Forms.Form

#Region " Web Report Generator "
    ''' <summary>
    ''' Builds an HTML report comparing the AIM columns of AnalyzerGrid with the buy-and-hold
    ''' columns. It saves the report as ANZRPT.htm in the application start-up folder and opens it.
    ''' Grid row 0 is the header, so data starts at row 1, and the last data row is Rows.Count - 1.
    ''' </summary>
    Private Sub BTNRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNRpt.Click

        ' With only the header row there is no row 1 to read. Every start figure below indexes row
        ' 1, so the report is skipped.
        If AnalyzerGrid.Rows.Count = 1 Then Exit Sub
        ' TPVD becomes the S/N suffix printed after "on" in the AIM Best Portfolio value cell,
        ' next to TPV, a running total kept outside this method rather than read from the grid
        ' here. The test below joins its two FindRow calls with And, which does not short-circuit,
        ' so both searches always run. Each search repeats the Aggregate and the Format, and the
        ' assignment runs the same search a third time.
        Dim TPVD As String = ""
        ' Looks up the S/N (column 0) of the row that holds the highest AIM portfolio value
        ' (column 14). The lookup matches cell text exactly against the maximum formatted as
        ' "####0.00", e.g. 12345.6 becomes "12345.60". If no cell shows that exact text, FindRow
        ' gives -1 and TPVD stays empty. A result of 0 would be the header row, so it is also
        ' ignored.
        If Not AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False) = -1 And Not AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False) = 0 Then
            ' Column 0 holds the serial number that ReadFromFiles wrote, which equals the row
            ' index, so a maximum found on grid row 7 gives " (S/N: 7)". FindRow starts at row 1
            ' in column 14 with case-sensitive full matching and no wrap-around. When two rows
            ' share the maximum, the first one is returned.
            TPVD = " (S/N: " & Convert.ToString(AnalyzerGrid(AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 14, AnalyzerGrid.Rows.Count - 1, 14, AggregateFlags.ExcludeNodes), "####0.00"), 1, 14, True, True, False), 0)) & ")" : End If

        ' BHTPVD is the suffix for the buy-and-hold Best Portfolio value cell. That cell prints
        ' BHTPV, the whole-number form of the same column 15 maximum, so it can show 10250 beside
        ' a suffix found by matching the text "10250.50".
        Dim BHTPVD As String = ""
        ' Same lookup for the buy-and-hold value in column 15. BHTPVD stays empty when nothing
        ' matches.
        If Not AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 15, AnalyzerGrid.Rows.Count - 1, 15, AggregateFlags.ExcludeNodes), "####0.00"), 1, 15, True, True, False) = -1 And Not AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 15, AnalyzerGrid.Rows.Count - 1, 15, AggregateFlags.ExcludeNodes), "####0.00"), 1, 15, True, True, False) = 0 Then
            ' The label built here is " (S/N :", spaced differently from TPVD's " (S/N: ".
            ' Anything that reads the two Best Portfolio value cells from the report has to allow
            ' both forms.
            BHTPVD = " (S/N :" & Convert.ToString(AnalyzerGrid(AnalyzerGrid.FindRow(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 15, AnalyzerGrid.Rows.Count - 1, 15, AggregateFlags.ExcludeNodes), "####0.00"), 1, 15, True, True, False), 0)) & ")" : End If

        ' BHTPV is the buy-and-hold maximum cut to a whole number by CInt. CInt rounds halves to
        ' even, so 10250.50 gives 10250 and 10251.50 gives 10252. TF is the number of days between
        ' the first and last data rows (column 1). It feeds the time frame line and the annual
        ' return exponent 365 / TF.
        Dim strRpt As String = "", BHTPV As Integer = CInt(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 15, AnalyzerGrid.Rows.Count - 1, 15, AggregateFlags.ExcludeNodes), "####0.00")), TF As Integer = CInt(DateDiff(DateInterval.Day, Convert.ToDateTime(AnalyzerGrid(1, 1).ToString), Convert.ToDateTime(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 1).ToString)))

        ' Any failure inside this block ends at the single message below and nothing is rethrown.
        ' That covers a non-numeric IntCash, an unreadable grid value, or a file that cannot be
        ' written.
        Try



            ' Start figures come from row 1 and end figures from row Rows.Count - 1. Price change
            ' is (start - end) / start x 100, rounded to 0: a move from 30 to 27 gives 10, shown
            ' red as "(10)", and a move from 30 to 33 gives -10, shown as 10. Buy-and-hold shares
            ' are Floor(IntCash / start rate) at both ends, so 1000 / 30 gives 33. Its reserve is
            ' IntCash minus row 1 column 15, so 1000 - 990 = 10. Simple return divides the gain by
            ' IntCash / 100, so 1100 against 1000 gives 10. Annual return is ((end / start)^(365 /
            ' TF) - 1) x 100, reached through the 100000 and 1000 steps: a ratio of 1.21 over 730
            ' days gives 10. The P2P Min is negated and bracketed whatever its sign.
            strRpt = "<!DOCTYPE html PUBLIC '-//W3C//DTD XHTML 1.0 Transitional//EN' 'http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd'>" & _
                     "<html xmlns='http://www.w3.org/1999/xhtml'>" & _
                     "<head><meta http-equiv='Content-Type' content='text/html; charset=utf-8' />" & _
                     "<title>AIM ANALYSIS &amp; COMPARISON FOR " & Trim(Symbol.Text) & "</title>" & _
                     "<style type='text/css'>" & _
                     "body,td,th {font-family: Verdana, Arial, Helvetica, sans-serif;font-size: 10px;color: #000000;}" & _
                     "body {background-color: white;margin-left: 0px;margin-top: 0px;margin-right: 0px;margin-bottom: 0px;}" & _
                     ".style1 {color: #FF0000}.style2 {font-size: 16px;font-weight: bold;font-family: Verdana, Arial, Helvetica, sans-serif;}" & _
                     ".style5 {font-family: Verdana, Arial, Helvetica, sans-serif;font-size: 9px;font-weight: bold;}</style></head>" & _
                     "<body leftmargin='0' topmargin='0' rightmargin='0' bottommargin='0' marginwidth='0' marginheight='0'>" & _
                     "<br /><table width='700' border='1' align='center' cellpadding='3' cellspacing='3' bordercolor='#000000'>" & _
                     "<tr><td align='center' valign='middle' bordercolor='#CCCCCC' bgcolor='#EFEFEF' class='style2'>" & _
                     "<span class='style2'>AIM ANALYSIS &amp; COMPARISON FOR <span class='style1'>" & Trim(Symbol.Text) & "</span> </span></td>" & _
                     "</tr><tr><td bordercolor='#FFFFFF'><table width='700' border='1' cellpadding='3' cellspacing='3' bordercolor='#CCCCCC'>" & _
                     "<tr><td width='400' class='style2'>LEGEND</td><td width='150' class='style2'>AIM</td><td width='150' class='style2'>BUY / HOLD </td></tr>" & _
                     "<tr><td bordercolor='#FFFFFF'>Start date : " & AnalyzerGrid(1, 1).ToString & " </td><td bordercolor='#FFFFFF'>&nbsp;</td><td bordercolor='#FFFFFF'>&nbsp;</td></tr>" & _
                     "<tr><td bordercolor='#FFFFFF'>End Date : " & AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 1).ToString & " </td><td bordercolor='#FFFFFF'>&nbsp;</td><td bordercolor='#FFFFFF'>&nbsp;</td></tr>" & _
                     "<tr><td bordercolor='#FFFFFF'>Time Frame : " & Convert.ToString(TF) & " Days, " & Convert.ToString(Math.Round(TF / 365 * 12, 1)) & " Months,  " & Convert.ToString(Math.Round(TF / 365, 1)) & " Years.</td><td bordercolor='#FFFFFF'>&nbsp;</td><td bordercolor='#FFFFFF'>&nbsp;</td></tr>" & _
                     "<tr><td bordercolor='#FFFFFF'>AIM Investment Style: " & IIf(RD1.Checked = True, "Conservative (50% cash in reserve)", "AIM-HI (20% cash in reserve)").ToString & "</td><td bordercolor='#FFFFFF'>&nbsp;</td><td bordercolor='#FFFFFF'>&nbsp;</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Original Investment</td><td bordercolor='#EFEFEF'>" & Trim(IntCash.Text) & "</td><td bordercolor='#EFEFEF'>" & Trim(IntCash.Text) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Initial number of shares</td><td bordercolor='#EFEFEF'>" & AnalyzerGrid(1, 5).ToString & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(Math.Floor(Convert.ToDecimal(IntCash.Text) / Convert.ToDecimal(MyNVL(AnalyzerGrid(1, 2).ToString)))) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Shares owned at end period</td><td bordercolor='#EFEFEF'>" & AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 5).ToString & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(Math.Floor(Convert.ToDecimal(IntCash.Text) / Convert.ToDecimal(MyNVL(AnalyzerGrid(1, 2).ToString)))) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Share price at start</td><td bordercolor='#EFEFEF'>" & Convert.ToString(MyNVL(AnalyzerGrid(1, 2).ToString)) & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(MyNVL(AnalyzerGrid(1, 2).ToString)) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Share price at end</td><td bordercolor='#EFEFEF'>" & Convert.ToString(MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Share Price Change    + (<span class='style1'> - </span>) %</td><td bordercolor='#EFEFEF'>" & IIf(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0) > 0, "<span class='style1'>(" & Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0)) & ")</span>" _
                                                                                                , CDbl(Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0))) * -1).ToString & " % </td><td bordercolor='#EFEFEF'>" & IIf(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0) > 0, "<span class='style1'>(" & Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0)) & ")</span>" _
                                                                                                  , CDbl(Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(1, 2).ToString) - MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 2).ToString)) / MyNVL(AnalyzerGrid(1, 2).ToString)) * 100, 0))) * -1).ToString & " % </td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Current Cash reserve</td><td bordercolor='#EFEFEF'>" & Convert.ToString(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 8)) & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(MyNVL(IntCash.Text) - MyNVL(AnalyzerGrid(1, 15).ToString)) & "</td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Extra Cash invested</td><td bordercolor='#EFEFEF'>" & Convert.ToString(TMIC) & "</td><td bordercolor='#EFEFEF'><span class='Style1'>0.00</span></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Portfolio value</strong></td><td bordercolor='#EFEFEF'><strong>" & Convert.ToString(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14)) & "</strong></td><td bordercolor='#EFEFEF'><strong>" & Convert.ToString(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15)) & "</strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Best Portfolio value</strong></td><td bordercolor='#EFEFEF'><strong>" & Convert.ToString(TPV) & " on " & Convert.ToString(TPVD) & " </strong></td><td bordercolor='#EFEFEF'><strong>" & Convert.ToString(BHTPV) & " on " & Convert.ToString(BHTPVD) & " </strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Profit / ( <span class='style1'>Loss</span> )</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) < 0, "<span class='style1'>(" & Convert.ToString((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) * -1) & ")</span>", Convert.ToString(MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC)))).ToString & "</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) < 0, "<span class='style1'>(" & Convert.ToString((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) * -1) & ")</span>", Convert.ToString(MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text))).ToString & "</strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Simple return %</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf(Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) / (MyNVL(IntCash.Text) / 100)), 0) < 0, "<span class='style1'>(" & Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) / (MyNVL(IntCash.Text) / 100)), 0) * -1) & ")</span>", Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) - (MyNVL(IntCash.Text) + MyNVL(TMIC))) / (MyNVL(IntCash.Text) / 100)), 0))).ToString & " %</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf(Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) / (MyNVL(IntCash.Text) / 100)), 0) < 0, "<span class='style1'>(" & Convert.ToString(Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) / (MyNVL(IntCash.Text) / 100)), 0) * -1) & ")</span>", Math.Round(((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) - MyNVL(IntCash.Text)) / (MyNVL(IntCash.Text) / 100)), 0)).ToString & " %</strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Annual Return %</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) / MyNVL(AnalyzerGrid(1, 14).ToString)) ^ (365 / TF) - 1)) / 1000, 2) < 0, "<span class='style1'>( " & Convert.ToString(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) / MyNVL(AnalyzerGrid(1, 14).ToString)) ^ (365 / TF) - 1)) / 1000, 2) * -1) & " )</span>", Convert.ToString(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 14).ToString) / MyNVL(AnalyzerGrid(1, 14).ToString)) ^ (365 / TF) - 1)) / 1000, 2))).ToString & " %</strong></td><td bordercolor='#EFEFEF'><strong>" & IIf(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) / MyNVL(AnalyzerGrid(1, 15).ToString)) ^ (365 / TF) - 1)) / 1000, 2) < 0, "<span class='style1'>( " & Convert.ToString(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) / MyNVL(AnalyzerGrid(1, 15).ToString)) ^ (365 / TF) - 1)) / 1000, 2) * -1) & " )</span>", Convert.ToString(Math.Round(Math.Round(100000 * ((MyNVL(AnalyzerGrid(AnalyzerGrid.Rows.Count - 1, 15).ToString) / MyNVL(AnalyzerGrid(1, 15).ToString)) ^ (365 / TF) - 1)) / 1000, 2))).ToString & " %</strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Draw Down<br>Over All(OvAl) Gain %</strong></td><td bordercolor='#EFEFEF'><strong>Max: " & Trim(Lbl16.Text) & "<br>Min: <span class='style1'>" & Trim(Lbl17.Text) & "</span></strong></td><td bordercolor='#EFEFEF'><strong>Max: " & Trim(Lbl18.Text) & "<br>Min: <span class='style1'>" & Trim(Lbl19.Text) & "</span></strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'><strong>Draw Down<br>Point to Point(P2P) Gain %</strong></td><td bordercolor='#EFEFEF'><strong>Max: " & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 17, AnalyzerGrid.Rows.Count - 1, 17, AggregateFlags.ExcludeNodes), "####0.00"))) & " %<br>Min: <span class='style1'>(" & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(AggregateEnum.Min, 1, 17, AnalyzerGrid.Rows.Count - 1, 17, AggregateFlags.ExcludeNodes), "####0.00")) * -1) & ")</span>%</strong></td><td bordercolor='#EFEFEF'><strong>Max: " & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(AggregateEnum.Max, 1, 19, AnalyzerGrid.Rows.Count - 1, 19, AggregateFlags.ExcludeNodes), "####0.00"))) & " %<br>Min: <span class='style1'>(" & Convert.ToString(Convert.ToDecimal(Format(AnalyzerGrid.Aggregate(AggregateEnum.Min, 1, 19, AnalyzerGrid.Rows.Count - 1, 19, AggregateFlags.ExcludeNodes), "####0.00")) * -1) & ")</span>%</strong></td></tr>" & _
                     "<tr><td bordercolor='#EFEFEF'>Records Processed</td><td bordercolor='#EFEFEF'>" & Convert.ToString(AnalyzerGrid.Rows.Count - 1) & "</td><td bordercolor='#EFEFEF'>" & Convert.ToString(AnalyzerGrid.Rows.Count - 1) & "</td></tr>" & _
                     "</table></td></tr></table>"

            ' The optional detail table has one HTML row per grid data row. The header has 16
            ' columns: the first row holds 12 blank cells plus the 4-column DRAW DOWN span over
            ' the last four. The cell list in the loop must stay in this same order, or values
            ' will sit under the wrong headings.
            If RptDet.Checked = True Then
                ' This statement appends only the table frame and the two header rows; the data
                ' rows come from the loop below. The four draw-down headings run AIM OvAl, AIM
                ' P2P, B&H OvAl and B&H P2P. The loop fills them from columns 16, 17, 18 and 19 in
                ' that order, so moving a heading means moving its matching cell too.
                strRpt += "<hr align='center' color='black' size='1' width='400' noshade='noshade' />" & _
                          "<table width='700' border='1' align='center' cellpadding='3' cellspacing='3' bordercolor='#000000'><tr><td align='center' valign='middle' bordercolor='#CCCCCC' bgcolor='#EFEFEF' class='style2'>" & _
                          "AIM ANALYSIS  FOR <span class='style1'>" & Trim(Symbol.Text) & "</span> " & _
                          "</td></tr><tr><td bordercolor='#FFFFFF'><table width='700' border='1' cellpadding='2' cellspacing='2' bordercolor='#CCCCCC'>" & _
                          "<tr><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td nowrap='nowrap' bordercolor='white'>&nbsp;</td><td colspan='4' align='center' valign='middle' nowrap='nowrap' class='style5'>D R A W &nbsp;&nbsp;&nbsp;&nbsp; D O W N</td></tr>" & _
                    "<tr><td width='1' nowrap='nowrap'><span class='style5'>S/N</span></td><td width='1' nowrap='nowrap'><strong>Date</strong></td><td width='1' nowrap='nowrap'><strong>Rate</strong></td><td width='1' nowrap='nowrap'><strong>STK Value</strong></td><td width='1' nowrap='nowrap'><strong>SHR Owned</strong></td><td width='1' nowrap='nowrap'><strong>SHR Bot</strong></td><td width='1' nowrap='nowrap'><strong>SHR Sold</strong></td><td width='1' nowrap='nowrap'><strong>Cash</strong></td><td width='1' nowrap='nowrap'><strong>Action</strong></td><td width='1' nowrap='nowrap'><strong>MRKT Oder</strong></td><td width='1' nowrap='nowrap'><strong>Portfolio Value</strong></td><td width='1' nowrap='nowrap'><strong>B.H. Investor</strong></td><td width='1' nowrap='nowrap'><strong>AIM<br>OvAl Gain%</strong></td><td width='1' nowrap='nowrap'><strong>AIM<br>P2P Gain%</strong></td><td width='1' nowrap='nowrap'><strong>B&amp;H<br>OvAl Gain%</strong></td><td width='1' nowrap='nowrap'><strong>B&amp;H<br>P2P Gain%</strong></td></tr>"

                ' Starts at 1 so the grid header row is not written as data. Grid columns 4, 9, 11
                ' and 13 are not written, so the detail table has 16 cells per row, not 20.
                For i As Integer = 1 To AnalyzerGrid.Rows.Count - 1

                    ' The last four cells (columns 16 to 19) show negative gains as red
                    ' parenthesised absolute values, the same convention as the summary.
                    strRpt += "<tr><td align='center' valign='middle' nowrap='nowrap'>" & AnalyzerGrid(i, 0).ToString & "</td>" & _
                            "<td  align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 1).ToString & "</td>" & _
                            "<td  align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 2).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 3).ToString & "</td>" & _
                             "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 5).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 6).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 7).ToString & "</td>" & _
                              "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 8).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 10).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 12).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 14).ToString & "</td>" & _
                             "<td align='center' nowrap='nowrap'>" & AnalyzerGrid(i, 15).ToString & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & Convert.ToString(IIf(MyNVL(AnalyzerGrid(i, 16).ToString) < 0, "<span class='style1'>(" & Convert.ToString(MyNVL(AnalyzerGrid(i, 16).ToString) * -1) & ")</span>", MyNVL(AnalyzerGrid(i, 16).ToString))) & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & Convert.ToString(IIf(MyNVL(AnalyzerGrid(i, 17).ToString) < 0, "<span class='style1'>(" & Convert.ToString(MyNVL(AnalyzerGrid(i, 17).ToString) * -1) & ")</span>", MyNVL(AnalyzerGrid(i, 17).ToString))) & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & Convert.ToString(IIf(MyNVL(AnalyzerGrid(i, 18).ToString) < 0, "<span class='style1'>(" & Convert.ToString(MyNVL(AnalyzerGrid(i, 18).ToString) * -1) & ")</span>", MyNVL(AnalyzerGrid(i, 18).ToString))) & "</td>" & _
                            "<td align='center' nowrap='nowrap'>" & Convert.ToString(IIf(MyNVL(AnalyzerGrid(i, 19).ToString) < 0, "<span class='style1'>(" & Convert.ToString(MyNVL(AnalyzerGrid(i, 19).ToString) * -1) & ")</span>", MyNVL(AnalyzerGrid(i, 19).ToString))) & "</td></tr>"
                Next
                ' Closes the inner detail table and its outer frame table. Both were opened in the
                ' header string above.
                strRpt += "</table></td></tr></table>"

            End If
            ' Nothing touches the disk until the string is complete. An exception while building
            ' it therefore reaches the catch with any earlier ANZRPT.htm still in place. This text
            ' closes body and html and then adds a line break after them.
            strRpt += "</body></html><br />"
            ' The report always uses the same file name, so each run replaces the previous report.
            If File.Exists(System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm") Then
                ' Delete throws if another process holds the file open. That exception goes to the
                ' catch below, and no report is written.
                File.Delete(System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm")
            End If
            ' File.Create opens a new empty file for writing. The same path is passed to explorer
            ' later, wrapped in quotes because the start-up folder may contain spaces.
            Dim fs As FileStream = File.Create(System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm")
            ' GetBytes returns only the encoded text. The True flag affects GetPreamble, so no
            ' byte-order mark is written here.
            Dim info As Byte() = New System.Text.UTF8Encoding(True).GetBytes(strRpt)
            ' The byte count comes from the encoded array, not from strRpt.Length, because UTF-8
            ' uses more than one byte for characters outside ASCII, such as any in the symbol
            ' text. This encoding matches the charset that the report's meta tag declares.
            fs.Write(info, 0, info.Length)
            fs.Flush()
            ' Closing before Shell releases the file, so explorer and the viewer it starts open a
            ' complete report rather than one this process still holds.
            fs.Close()

            ' Wait is True, so the form is blocked until the launched explorer process exits.
            Shell("explorer.exe """ & System.Windows.Forms.Application.StartupPath & "\ANZRPT.htm""", AppWinStyle.MaximizedFocus, True)

        Catch ex As Exception
            ' Reached for any exception in the block. The user sees only the exception text, and
            ' the report may not have been written or opened.
            DisplayMessage("AIM Internal Error as : " & ex.Message, 1)
            ' The catch leaves BTNRpt and RptDet enabled, so the user can run the report again
            ' once the cause is dealt with.
            Exit Sub
        End Try


    End Sub
#End Region

End Class

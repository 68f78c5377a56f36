' Lists the saved portfolios, lets the user pick one, and on request builds an HTML report for it.
' The report combines the portfolio's own row with its transaction files, totals the trades and
' cash, writes Report.htm in the Data folder and opens it with the program associated with that
' file type. The two combo boxes are filled in the same row order and kept aligned by index, and
' the hidden ID list's selected item decides which files the report reads. The form is disposed as
' it closes, and the Close button first clears a flag on MainFrm.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.IO

Public Class FRM_P_Trans_Det

    ''' <summary>
    ''' Reads every row of the Portfolio table into two parallel combo boxes, names in P_Name and
    ''' IDs in P_ID, so index i in one always matches index i in the other.
    ''' </summary>
    Private Sub FRM_P_Trans_Det_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim P_Data As New DataSet
        Dim i As Integer = 0

        P_Data.ReadXml(Application.StartupPath + "\Data\USR_P_Data.xml")
        For i = 0 To P_Data.Tables("Portfolio").Rows.Count - 1
            P_Name.Items.Add(P_Data.Tables("Portfolio").Rows(i).Item("Portfolio_Name"))
            P_ID.Items.Add(P_Data.Tables("Portfolio").Rows(i).Item("Portfolio_ID"))

        Next
        ' Selecting the first entry fires P_Name_SelectedIndexChanged, which also selects the
        ' matching ID. If the file holds no portfolio rows, setting index 0 on an empty combo box
        ' throws ArgumentOutOfRangeException.
        P_Name.SelectedIndex = 0
    End Sub

    Private Sub P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P_Name.SelectedIndexChanged
        ' Keeps P_ID on the same index as P_Name. This depends on both lists having been filled
        ' from the same rows in the same order.
        P_ID.SelectedIndex = P_Name.SelectedIndex
    End Sub

    ''' <summary>
    ''' Builds the whole report as one string in three parts: header, optional transaction table,
    ''' then summary. It then writes the string to disk and opens the file.
    ''' </summary>
    Private Sub BTN_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_New.Click

        Dim PData As New DataSet
        Dim FS As FileStream
        Dim FileText As String
        Dim TransText As String

        Dim counter As Integer
        Dim output As Byte()

        Dim Port_Data As New DataSet

        ' Page header and inline styles. style1 is used for section titles and style9 for the
        ' small transaction-table text.
        FileText = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" _
        + "<html xmlns=""http://www.w3.org/1999/xhtml"">" _
        + "<head>" _
        + "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />" _
        + "<title>Aimotionless Investment Manager" _
        + "</title><style type=""text/css""><!--" _
        + "body,td,th {" _
        + "font-family: Arial, Helvetica, sans-serif;" _
        + "font-size: 12px;" _
        + "}" _
        + "body {" _
        + "	margin-left: 0px;" _
        + "	margin-top: 0px;" _
        + "	margin-right: 0px;" _
        + "	margin-bottom: 0px;" _
        + "}" _
        + ".style1 {" _
        + "	font-size: 16px;" _
        + "	font-weight: bold;" _
        + "}" _
        + ".style9 {font-size: 10px; font-family: Verdana, Arial, Helvetica, sans-serif; }" _
        + "--></style></head><body>"

        PData.ReadXml(Application.StartupPath + "\Data\USR_P_Data.xml")
        ' The filter compares Portfolio_ID against the unquoted selected ID. Because this merge
        ' comes first, the matching portfolio row lands in Port_Data.Tables(0), which the header
        ' reads as Rows(0).
        Port_Data.Merge(PData.Tables("Portfolio").Select("Portfolio_ID = " + P_ID.SelectedItem.ToString))
        ' The temporary DataSet is emptied and released before being reused for the next file.
        PData.Clear()
        PData.Dispose()
        PData = Nothing

        PData = New DataSet
        ' The per-portfolio file name is built from the ID; for ID 3 this reads Data\P3G_Data.xml.
        ' Tables merged from it keep their names, and rows go into any existing table of the same
        ' name.
        PData.ReadXml(Application.StartupPath + "\Data\" + "P" + P_ID.SelectedItem.ToString + "G_Data.xml")
        Port_Data.Merge(PData)
        PData.Clear()
        PData.Dispose()
        PData = Nothing

        PData = New DataSet
        ' Second per-portfolio file, for ID 3 Data\P3GT_Data.xml. The loop below reads
        ' Port_Data.Tables(1), so the order of the tables these files add decides which table is
        ' listed as transactions.
        PData.ReadXml(Application.StartupPath + "\Data\" + "P" + P_ID.SelectedItem.ToString + "GT_Data.xml")
        Port_Data.Merge(PData)
        PData.Clear()
        PData.Dispose()
        PData = Nothing

        If File.Exists(Application.StartupPath + "\Data\" + "Report.xml") Then
            File.Delete(Application.StartupPath + "\Data\" + "Report.xml")
        End If

        ' Portfolio header table. A Portfolio_Mode of "1" shows as Conservative and any other
        ' value as Aggressive. A Portfolio_Auto_Invest of "0" shows as No and any other value as
        ' Yes.
        FileText = FileText + "<table width=""600"" border=""0"" align=""center"" cellpadding=""3"" cellspacing=""3"">" _
        + "<tr>" _
        + "<td colspan=""4"" align=""center"" valign=""middle""><span class=""style1"">Aimotionless Investment Manager</span></td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td colspan=""4"">Report Date: " + Format(Now, "MM/dd/yyyy") + " (mm/dd/yyyy)</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td width=""74"" nowrap=""nowrap""><strong>Protfolio ID : </strong></td>" _
        + "<td colspan=""3"" nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_ID").ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td nowrap=""nowrap"">Name : </td>" _
        + "<td colspan=""3"" nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_Name").ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td nowrap=""nowrap"">Date : </td> <td width=""221"" nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_DT").ToString + "</td>" _
        + "<td width=""109"" nowrap=""nowrap"">Securities : </td><td width=""157"" nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_Security").ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td nowrap=""nowrap"">Mode : </td>" _
        + "<td nowrap=""nowrap"">" + (IIf(Port_Data.Tables(0).Rows(0)("Portfolio_Mode").ToString = "1", "Conservative", "Aggressive")).ToString + "</td> <td nowrap=""nowrap"">Currency : </td>" _
        + "<td nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_Currency").ToString + "</td>" _
        + "</tr> <tr>" _
        + "<td nowrap=""nowrap"">initial Cash : </td>" _
        + "<td nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_I_Cash").ToString + "</td>" _
        + "<td nowrap=""nowrap"">Auto Invest : </td>" _
        + "<td nowrap=""nowrap"">" + (IIf(Port_Data.Tables(0).Rows(0)("Portfolio_Auto_Invest").ToString = "0", "No", "Yes")).ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td nowrap=""nowrap"">Description : </td><td colspan=""3"" nowrap=""nowrap"">" + Port_Data.Tables(0).Rows(0)("Portfolio_Description").ToString + "</td>" _
        + "</tr>" _
        + "</table> "

        TransText = ""
        Dim Buy_Shr As Integer = 0
        Dim Sell_Shr As Integer = 0
        ' Non_Inv_Cash starts at the initial cash and grows by each row's Aim_More_Cash. It ends
        ' as the total cash put into the portfolio, which profit is measured against.
        Dim Non_Inv_Cash As Decimal = Convert.ToDecimal(Port_Data.Tables(0).Rows(0)("Portfolio_I_Cash").ToString)
        counter = 0

        TransText += "<p align=""center""><span class=""style1"">Protfolio Transaction Details</span></p>" _
        + "<table width=""600"" border=""1"" align=""center"" cellpadding=""3"" cellspacing=""3"" bordercolor=""#000000"">" _
        + "<tr>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">S/N</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Date</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Rate</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">STK Value </span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Shares Owned</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Shares Bot </span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Shares Sold </span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Cash</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Action</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Market Order</span></td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8""><span class=""style9"">Portfolio Value </span></td>" _
        + "</tr>"

        ' One HTML row per transaction. The S/N column is the 1-based position, counter + 1.
        For counter = 0 To Port_Data.Tables(1).Rows.Count - 1

            TransText += "<tr>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + (counter + 1).ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("TRANS_DT").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("TRANS_RATE").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("STK_VALUE").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("SHR_OWNED").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("SHR_BOT").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("SHR_SOLD").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("CASH").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("BUY_SELL_HOLD").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("MRKT_ORDER").ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"" class=""style9"">" + Port_Data.Tables(1).Rows(counter)("PORTFOLIO_VALUE").ToString + "</td>" _
        + "</tr>"

            ' Only rows whose action is exactly "Buy" or "Sell" (case-sensitive) and whose ADVICE
            ' is not "0" add to the share totals. Hold rows and rows with ADVICE "0" add nothing.
            If Port_Data.Tables(1).Rows(counter)("BUY_SELL_HOLD").ToString = "Buy" And Port_Data.Tables(1).Rows(counter)("ADVICE").ToString <> "0" Then
                Buy_Shr += Convert.ToInt64(Port_Data.Tables(1).Rows(counter)("SHR_BOT").ToString)

            ElseIf Port_Data.Tables(1).Rows(counter)("BUY_SELL_HOLD").ToString = "Sell" And Port_Data.Tables(1).Rows(counter)("ADVICE").ToString <> "0" Then
                Sell_Shr += Convert.ToInt64(Port_Data.Tables(1).Rows(counter)("SHR_SOLD").ToString)

            End If
            ' Added for every row whatever its action. The value must parse as a decimal, so an
            ' empty cell throws FormatException.
            Non_Inv_Cash += Convert.ToDecimal(Port_Data.Tables(1).Rows(counter)("Aim_More_Cash").ToString)

        Next
        TransText += "</table>"

        ' With View_Summary checked, the transaction table is left out. Its totals are still used,
        ' because the loop above has already run.
        If View_Summary.Checked = False Then
            FileText += TransText
        End If

        ' Profit is the last row's PORTFOLIO_VALUE minus all cash put in, rounded to a whole
        ' number. The table needs at least one row, or Rows(-1) throws.
        Dim Profit As Decimal = Math.Round(Convert.ToDecimal(Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("PORTFOLIO_VALUE").ToString) - Non_Inv_Cash, 0)
        ' Return divides the same difference by one percent of the initial cash only. Example:
        ' initial cash 10000, Aim_More_Cash totalling 500, last value 11550 gives Profit 1050 and
        ' Return 1050 / 100 = 10.5. Decimal Math.Round rounds half to even, so 10.5 becomes 10. An
        ' initial cash of 0 throws DivideByZeroException.
        Dim [Return] As Decimal = Math.Round((Convert.ToDecimal(Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("PORTFOLIO_VALUE").ToString) - Non_Inv_Cash) / (Convert.ToDecimal(Port_Data.Tables(0).Rows(0)("Portfolio_I_Cash").ToString) / 100), 0)

        ' Summary table. Reserve cash, shares owned and current value come from the last
        ' transaction row, and dates span the first to the last row. Negative Profit or Return is
        ' shown in parentheses without the sign, so -250 appears as (250).
        TransText = "<p align=""center""><span class=""style1"">Portfolio Summary</span> </p>" _
        + "<table width=""600"" border=""1"" align=""center"" cellpadding=""3"" cellspacing=""3"" bordercolor=""#000000"">" _
        + "<tr>" _
        + "<td width=""126"" align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Start of Period: </td>" _
        + "<td width=""201"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Port_Data.Tables(1).Rows(0)("TRANS_DT").ToString + "</td>" _
        + "<td width=""89"" align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">End Of Period : </td>" _
        + "<td width=""135"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("TRANS_DT").ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Reserve Cash : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("CASH").ToString + "</td>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Total Bot : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Buy_Shr.ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Shares Owned : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("SHR_OWNED").ToString + "</td>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Total Sold : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Sell_Shr.ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Current Potfolio value : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + Port_Data.Tables(1).Rows((Port_Data.Tables(1).Rows.Count - 1))("PORTFOLIO_VALUE").ToString + "</td>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Profit ot (Loss) : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + (IIf(Profit < 0, "(" + (Profit * -1).ToString + ")", Profit.ToString)).ToString + "</td>" _
        + "</tr>" _
        + "<tr>" _
        + "<td align=""right"" nowrap=""nowrap"" bordercolor=""#F8F8F8"">Simple Return : </td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">" + (IIf([Return] < 0, "(" + ([Return] * -1).ToString + ")", [Return].ToString)).ToString + "</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">&nbsp;</td>" _
        + "<td nowrap=""nowrap"" bordercolor=""#F8F8F8"">&nbsp;</td>" _
        + "</tr>" _
        + "</table>"

        ' The summary is always appended, whatever the View_Summary setting.
        FileText += TransText + "</body></html><br />"

        ' Any earlier report is removed so the new file replaces it.
        If File.Exists(Application.StartupPath + "\Data\" + "Report.htm") Then
            File.Delete(Application.StartupPath + "\Data\" + "Report.htm")
        End If

        FS = File.Create(Application.StartupPath + "\Data\" + "Report.htm")
        ' GetBytes emits no byte-order mark even though the encoding is built with True. The meta
        ' tag in the header is what declares UTF-8 to the browser.
        output = New System.Text.UTF8Encoding(True).GetBytes(FileText)
        FS.Write(output, 0, output.Length)
        FS.Flush()
        FS.Close()
        ' Hands the file to the shell, which opens it with the program associated with .htm files.
        System.Diagnostics.Process.Start(Application.StartupPath + "\Data\" + "Report.htm")

    End Sub

    Private Sub BTN_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Close.Click
        ' Clears the Rpt_Fired flag on MainFrm before closing this form.
        MainFrm.Rpt_Fired = False
        Me.Close()
    End Sub

    Private Sub FRM_P_Trans_Det_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Disposes the form as it closes. A closed instance cannot be shown again, so a new one
        ' must be created.
        Me.Dispose()
    End Sub

End Class

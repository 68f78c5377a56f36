' Runs a tabbed wizard that either exports one portfolio to a single XML file or imports such a
' file as a new portfolio in the application's own XML data files. Back and Next move between
' tabs, and the import path skips the portfolio-selection tab in both directions. Reaching tab 4
' runs Export_P or Import_P, which build the merged data in New_DSet and fill the summary labels.
' Finish then calls Do_save, which writes that data out. DSet and New_DSet are form fields because
' they must survive from tab 4 until Finish, and every data file is resolved under the Data folder
' beside the executable.
Imports System.Xml
Imports System.IO

Public Class Frm_Exp_Imp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared between the tab-4 builders and Do_save. New_DSet holds the export or import payload.
    ''' During import, DSet still holds the loaded user portfolio list that Do_save appends to.
    ''' </summary>
    Dim DSet, New_DSet As DataSet
    ''' <summary>
    ''' Folder of the running assembly; every data file path below is built as this folder plus a
    ''' Data subfolder, independent of the current working directory.
    ''' </summary>
    Dim fullAppPath As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

    ''' <summary>
    ''' The same button serves as Next and Finish; its caption, set by Exp_Tab_SelectedIndexChanged,
    ''' decides which branch runs.
    ''' </summary>
    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click

        If Btn_Next.Text = "&Next" Then
            ' Each increment raises SelectedIndexChanged, so stepping onto tab 4 immediately
            ' builds the export or import data.
            If Me.Exp_Tab.SelectedIndex <= 4 And Btn_Next.Text = "&Next" Then
                ' Tab 3 stops with a blank file: Import_P reads that file as soon as tab 4 opens,
                ' and the export is written there on Finish.
                If (Me.Exp_Tab.SelectedIndex = 3 And Trim(Me.DataFile.Text).Length = 0) Then
                    Call Common_Func.DisplayMessage("Invalid / Missing Data File [Exported.Xml]", 2)
                Else
                    ' Tab 3 is left only once a file path is present, so Export_P and Import_P can
                    ' rely on DataFile.Text being non-blank.
                    Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex + 1
                End If
            End If

            ' In import mode (RD1), landing on tab 2 jumps straight on to tab 3, because tab 2
            ' only chooses which existing portfolio to export. From tab 1 this gives 1 → 2 → 3 in
            ' one click.
            If RD1.Checked And Exp_Tab.SelectedIndex = 2 Then
                Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex + 1
            End If
        Else
            ' Reached only while the caption reads Finish, which is set on tab 4 after New_DSet
            ' has been built.
            Call Do_save()
        End If

    End Sub

    ''' <summary>
    ''' Resets Back and the Next caption on every tab change, so leaving tab 4 turns Finish back
    ''' into Next. Re-entering tab 4 rebuilds New_DSet from scratch.
    ''' </summary>
    Private Sub Exp_Tab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exp_Tab.SelectedIndexChanged
        Btn_Back.Enabled = True
        Btn_Next.Text = "&Next"
        Select Case Exp_Tab.SelectedIndex
            Case 0
                Btn_Back.Enabled = False
                Btn_Next.Focus()
            Case 2
                TP2_P_Name.Focus()
            Case 3
                Btn_Browse.Focus()
                ' The same label and path box serve both modes; the caption tells the user whether
                ' a save target or an existing exported file is wanted.
                If RD0.Checked Then
                    tp3_lbl0.Text = "Select Path to save :"

                ElseIf RD1.Checked Then
                    tp3_lbl0.Text = "Select Aim Exported File :"

                End If
            ' Entering this tab is what triggers the data work. Each arrival re-reads the source
            ' files, so changing the file or portfolio and coming back gives a fresh summary.
            Case 4
                Btn_Back.Enabled = True
                Btn_Next.Text = "&Finish"

                If RD0.Checked Then
                    TP4_Lbl0.Text = "Exported Information Summary :"
                    ' Export_P reads the portfolio chosen on tab 2 through TP2_P_ID.SelectedItem.
                    Call Export_P()

                ElseIf RD1.Checked Then
                    TP4_Lbl0.Text = "Imported Information Summary :"
                    ' Import_P reads the file named in DataFile, so a bad path or foreign XML
                    ' fails here rather than on Finish.
                    Call Import_P()
                End If

                Btn_Next.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The chosen path goes into DataFile, which Btn_Next checks on tab 3 and Do_save splits into
    ''' folder and file name.
    ''' </summary>
    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click

        If Me.RD0.Checked Then

            ' A save dialog is used for export because the target file may not exist yet.
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.DataFile.Text = Me.SaveFileDialog1.FileName
            End If

        ElseIf Me.RD1.Checked AndAlso Me.OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' For import the file must already exist; cancelling either dialog leaves DataFile
            ' unchanged.
            Me.DataFile.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the forward skip in Btn_Next_Click so that import mode never shows tab 2.
    ''' </summary>
    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        ' Import on tab 3 first drops to 2, and the general step below then lands on 1, giving 3 →
        ' 1.
        If Me.Exp_Tab.SelectedIndex = 3 And Me.RD1.Checked = True Then
            Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex - 1
        End If
        ' Tab 0 is the first tab, so Back does nothing there; its button is also disabled by the
        ' tab-change handler.
        If Exp_Tab.SelectedIndex > 0 Then
            Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex - 1
        End If

    End Sub

    ''' <summary>
    ''' Fills two parallel combo boxes from the user portfolio file. Item i of TP2_P_Name and item i
    ''' of TP2_P_ID describe the same portfolio row, and the rest of the form relies on that
    ''' alignment.
    ''' </summary>
    Private Sub Frm_Exp_Imp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Integer = 0
        Exp_Tab.SelectedIndex = 0

        Dim USR_Set As New DataSet

        ' ReadXml raises an exception if the file is missing or malformed; nothing here catches
        ' it.
        USR_Set.ReadXml(fullAppPath + "\Data\USR_P_Data.xml")

        ' Both lists are filled in one pass over the same rows, which keeps their indexes paired.
        For I = 0 To USR_Set.Tables("Portfolio").Rows.Count - 1
            TP2_P_Name.Items.Add(USR_Set.Tables("Portfolio").Rows(I).Item("Portfolio_Name"))
            TP2_P_ID.Items.Add(USR_Set.Tables("Portfolio").Rows(I).Item("Portfolio_ID"))
        Next

        ' Raises TP2_P_Name_SelectedIndexChanged, which syncs the ID list and shows the
        ' description. It needs at least one Portfolio row, because index 0 on an empty list
        ' throws.
        TP2_P_Name.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Keeps the hidden ID selection in step with the visible name and shows the matching
    ''' portfolio's description. The file is re-read on each change rather than cached.
    ''' </summary>
    Private Sub TP2_P_Name_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TP2_P_Name.SelectedIndexChanged
        Dim USR_Set As New DataSet, USR_View As New DataView
        Dim Row_v As DataRowView
        ' Depends on the index pairing set up in Frm_Exp_Imp_Load; the ID list is never sorted or
        ' filtered on its own.
        TP2_P_ID.SelectedIndex = TP2_P_Name.SelectedIndex

        USR_Set.ReadXml(fullAppPath + "\Data\USR_P_Data.xml")
        USR_View = New DataView(USR_Set.Tables("Portfolio"))
        ' The filter is built by text concatenation with an unquoted ID, so it matches only when
        ' Portfolio_ID holds a plain number such as 7, giving " Portfolio_ID = 7".
        USR_View.RowFilter = " Portfolio_ID = " & Me.TP2_P_ID.SelectedItem

        ' If several rows share the ID, the description shown is the last match's; with no match
        ' the old text stays.
        For Each Row_v In USR_View
            TP2_PD.Text = Row_v("Portfolio_Description")

        Next

        USR_View = Nothing

        USR_Set.Clear()
        USR_Set = Nothing
        Row_v = Nothing

    End Sub

    ''' <summary>
    ''' Builds New_DSet from the selected portfolio's header row, its detail rows and the rows of
    ''' its two per-portfolio files (P{id}G_Data.xml and P{id}GT_Data.xml). It also fills the tab-4
    ''' summary labels. Nothing is written to disk here; Do_save does that on Finish.
    ''' </summary>
    Private Sub Export_P()
        DSet = New DataSet
        New_DSet = New DataSet("Main_Portfolio")

        Dim row_V As DataRow
        Dim reader As XmlTextReader
        Dim stream As FileStream
        Dim i As Integer = 0

        ' Loads the user portfolio file so its schema can be cloned and its rows filtered by the
        ' selected ID.
        DSet.ReadXml(fullAppPath + "\Data\USR_P_Data.xml")
        'Export Portfolio Start
        New_DSet = DSet.Clone
        ' Copies only the first Portfolio row whose ID equals the selection; the loop index is
        ' pushed to its end after a match.
        For i = 0 To DSet.Tables("Portfolio").Rows.Count - 1

            If (DSet.Tables("Portfolio").Rows(i).Item("Portfolio_ID") = TP2_P_ID.SelectedItem) Then
                row_V = New_DSet.Tables("Portfolio").NewRow
                row_V("Portfolio_ID") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_ID")
                row_V("Portfolio_DT") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_DT")
                row_V("Portfolio_Name") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Name")
                row_V("Portfolio_Security") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Security")
                row_V("Portfolio_I_Cash") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_I_Cash")
                row_V("Portfolio_STK_Rate") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_STK_Rate")
                row_V("Portfolio_Commision") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Commision")
                row_V("Portfolio_Mode") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Mode")
                row_V("Portfolio_Description") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Description")
                row_V("Portfolio_Currency") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Currency")
                row_V("Portfolio_Auto_Invest") = DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Auto_Invest")

                New_DSet.Tables("Portfolio").Rows.Add(row_V)
                row_V = Nothing
                i = DSet.Tables("Portfolio").Rows.Count - 1
            End If
        Next

        ' Unlike the header loop, this one copies every detail row with the selected ID, so a
        ' portfolio can carry several detail rows.
        For i = 0 To DSet.Tables("Portfolio_Details").Rows.Count - 1

            If (DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_ID") = TP2_P_ID.SelectedItem) Then
                row_V = New_DSet.Tables("Portfolio_Details").NewRow
                row_V("Portfolio_ID") = DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_ID")
                row_V("Portfolio_Security_ID") = DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_Security_ID")
                row_V("Portfolio_Security_DT") = DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_Security_DT")
                row_V("Portfolio_Security_Name") = DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_Security_Name")
                row_V("Portfolio_Security_Rate") = DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_Security_Rate")

                New_DSet.Tables("Portfolio_Details").Rows.Add(row_V)
                row_V = Nothing
            End If
        Next
        'Export Portfolio Stop

        Me.TP4_Lbl1_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_DT")
        ' The summary reads row 0, which assumes the selected ID matched a Portfolio row; with no
        ' match, Rows(0) throws.
        Me.TP4_Lbl2_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Name")
        ' Mode 1 is shown as Conservative and every other value as Aggressive, so 2, 0 or a blank
        ' all read Aggressive.
        If New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Mode") = 1 Then
            Me.TP4_Lbl3_V.Text = "Conservative"
        Else
            Me.TP4_Lbl3_V.Text = "Aggressive"
        End If
        Me.TP4_Lbl5_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Security")

        ' DSet is emptied and replaced before each per-portfolio file is loaded. It is reused only
        ' as a temporary reader inside this method.
        DSet.Clear()
        DSet = Nothing

        'Export Portfolio Transaction Start
        DSet = New DataSet
        ' FileMode.Open throws if the graph file for this portfolio ID does not exist. For ID 7
        ' the path ends in \Data\P7G_Data.xml.
        stream = New FileStream(fullAppPath + "\Data\P" & Me.TP2_P_ID.SelectedItem & "G_Data.xml", FileMode.Open)
        reader = New XmlTextReader(stream)
        DSet.ReadXml(reader)
        stream.Close()
        reader.Close()

        ' The cloned schema holds only the tables of the user file, so the graph table is added
        ' here by hand. Columns.Add with only a name creates string columns, so values are copied
        ' as text.
        New_DSet.Tables.Add("PORTFOLIO_GRAPH")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("PORTFOLIO_ID")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("SN")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("TRANS_ID")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("TRANS_DT")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("TRANS_RATE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("STK_VALUE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("SAFE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("SHR_OWNED")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("SHR_BOT")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("SHR_SOLD")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("CASH")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("PORTFOLIO_CONTROL")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("BUY_SELL_HOLD")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("ADVICE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("MRKT_ORDER")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("MRKT_ORDER_BELOW")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("PORTFOLIO_VALUE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("BANK_INTREST")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("COMMISION")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("LSI_PORTFOLIO_VALUE")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("PORTFOLIO_Cash_Withdraw")
        New_DSet.Tables("PORTFOLIO_GRAPH").Columns.Add("Aim_More_Cash")

        ' Every row in the graph file is copied with no ID filter, as the file already belongs to
        ' one portfolio.
        For i = 0 To DSet.Tables("PORTFOLIO_GRAPH").Rows.Count - 1
            row_V = New_DSet.Tables("PORTFOLIO_GRAPH").NewRow
            row_V("PORTFOLIO_ID") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_ID")
            row_V("SN") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SN")
            row_V("TRANS_ID") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("TRANS_ID")
            row_V("TRANS_DT") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("TRANS_DT")
            row_V("TRANS_RATE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("TRANS_RATE")
            row_V("STK_VALUE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("STK_VALUE")
            row_V("SAFE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SAFE")
            row_V("SHR_OWNED") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SHR_OWNED")
            row_V("SHR_BOT") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SHR_BOT")
            row_V("SHR_SOLD") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("SHR_SOLD")
            row_V("CASH") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("CASH")
            row_V("PORTFOLIO_CONTROL") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_CONTROL")
            row_V("BUY_SELL_HOLD") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("BUY_SELL_HOLD")
            row_V("ADVICE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("ADVICE")
            row_V("MRKT_ORDER") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("MRKT_ORDER")
            row_V("MRKT_ORDER_BELOW") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("MRKT_ORDER_BELOW")
            row_V("PORTFOLIO_VALUE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_VALUE")
            row_V("BANK_INTREST") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("BANK_INTREST")
            row_V("COMMISION") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("COMMISION")
            row_V("LSI_PORTFOLIO_VALUE") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("LSI_PORTFOLIO_VALUE")
            row_V("PORTFOLIO_Cash_Withdraw") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_Cash_Withdraw")
            row_V("Aim_More_Cash") = DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("Aim_More_Cash")


            New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Add(row_V)
            row_V = Nothing
        Next
        DSet.Clear()
        DSet = Nothing
        'Export Portfolio Transaction Start
        DSet = New DataSet
        ' The second per-portfolio file supplies both transaction tables; for ID 7 it is
        ' \Data\P7GT_Data.xml.
        stream = New FileStream(fullAppPath + "\Data\P" & Me.TP2_P_ID.SelectedItem & "GT_Data.xml", FileMode.Open)
        reader = New XmlTextReader(stream)
        DSet.ReadXml(reader)
        stream.Close()
        reader.Close()
        ' Built by hand with string columns, like PORTFOLIO_GRAPH; the column names must match
        ' those Do_save copies on import.
        New_DSet.Tables.Add("PORTFOLIO_TRANS")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("PORTFOLIO_ID")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TRANS_ID")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TRANS_RATE")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TR_COMMISION")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TR_ADD_CASH")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TR_Withdraw_CASH")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TR_Auto_Invest")
        New_DSet.Tables("PORTFOLIO_TRANS").Columns.Add("TR_More_Invested_Cash")

        For i = 0 To DSet.Tables("PORTFOLIO_TRANS").Rows.Count - 1
            row_V = New_DSet.Tables("PORTFOLIO_TRANS").NewRow
            row_V("PORTFOLIO_ID") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("PORTFOLIO_ID")
            row_V("TRANS_ID") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TRANS_ID")
            row_V("TRANS_RATE") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TRANS_RATE")
            row_V("TR_COMMISION") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TR_COMMISION")
            row_V("TR_ADD_CASH") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TR_ADD_CASH")
            row_V("TR_Withdraw_CASH") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TR_Withdraw_CASH")
            row_V("TR_Auto_Invest") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TR_Auto_Invest")
            row_V("TR_More_Invested_Cash") = DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("TR_More_Invested_Cash")

            New_DSet.Tables("PORTFOLIO_TRANS").Rows.Add(row_V)
            row_V = Nothing
        Next

        ' Filled from the same DSet loaded from the GT file, before DSet is cleared below.
        New_DSet.Tables.Add("PORTFOLIO_TRANS_DETAIL")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("PORTFOLIO_ID")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("TRANS_ID")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("TRANS_DT")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("SYMBOL_ID")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("SYMBOL_NAME")
        New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Columns.Add("SYMBOL_RATE")


        ' Copied in full and unfiltered, like the other per-portfolio tables.
        For i = 0 To DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count - 1
            row_V = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
            row_V("PORTFOLIO_ID") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("PORTFOLIO_ID")
            row_V("TRANS_ID") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("TRANS_ID")
            row_V("TRANS_DT") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("TRANS_DT")
            row_V("SYMBOL_ID") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("SYMBOL_ID")
            row_V("SYMBOL_NAME") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("SYMBOL_NAME")
            row_V("SYMBOL_RATE") = DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("SYMBOL_RATE")

            New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(row_V)

            row_V = Nothing
        Next

        ' The summary count is the number of graph rows, not of transaction rows.
        Me.TP4_Lbl4_V.Text = New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count

        DSet.Clear()
        DSet = Nothing
    End Sub

    ''' <summary>
    ''' Loads the chosen export file into New_DSet and rewrites every PORTFOLIO_ID in it to a fresh
    ''' ID, so the import becomes a new portfolio. It also fills the summary labels. DSet keeps the
    ''' loaded user file so Do_save can append the new rows to it.
    ''' </summary>
    Private Sub Import_P()
        Dim INTR As Integer = 0
        Dim I_new As Integer = 0
        Dim row_v As DataRow

        DSet = New DataSet
        New_DSet = New DataSet
        DSet.ReadXml(fullAppPath + "\Data\USR_P_Data.xml")

        ' The new ID is one more than the ID in the last Portfolio row, not the largest ID. If the
        ' last row has ID 7, the import becomes 8. The user file needs at least one Portfolio row,
        ' or the index becomes -1 and throws.
        I_new = (DSet.Tables("Portfolio").Rows(DSet.Tables("Portfolio").Rows.Count - 1).Item("Portfolio_ID")) + 1

        ' Import relies on the file carrying all five tables by the names used below, as written
        ' by Export_P; a missing table makes the loops throw.
        New_DSet.ReadXml(Trim((Me.DataFile.Text)))

        ' Every header row gets the same new ID. The name prefix keeps an imported copy apart from
        ' the original, for example "Growth" becomes "EXP/IMP-Growth".
        For INTR = 0 To New_DSet.Tables("Portfolio").Rows.Count - 1
            New_DSet.Tables("Portfolio").Rows(INTR).Item("Portfolio_ID") = I_new
            New_DSet.Tables("Portfolio").Rows(INTR).Item("Portfolio_Name") = "EXP/IMP-" & New_DSet.Tables("Portfolio").Rows(INTR).Item("Portfolio_Name")
        Next

        Me.TP4_Lbl1_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_DT")
        Me.TP4_Lbl2_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Name")
        If New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Mode") = 1 Then
            Me.TP4_Lbl3_V.Text = "Conservative"
        Else
            Me.TP4_Lbl3_V.Text = "Aggressive"
        End If
        Me.TP4_Lbl5_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Security")

        ' Details, graph and transaction rows are all re-pointed to the new ID, so the related
        ' rows stay tied to the new header row.
        For INTR = 0 To New_DSet.Tables("Portfolio_Details").Rows.Count - 1
            New_DSet.Tables("Portfolio_Details").Rows(INTR).Item("Portfolio_ID") = I_new
        Next

        For INTR = 0 To New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_GRAPH").Rows(INTR).Item("PORTFOLIO_ID") = I_new
        Next

        ' Matches the count shown after an export, so the user sees the same summary on both
        ' sides.
        Me.TP4_Lbl4_V.Text = New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count

        For INTR = 0 To New_DSet.Tables("PORTFOLIO_TRANS").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_TRANS").Rows(INTR).Item("PORTFOLIO_ID") = I_new
        Next

        For INTR = 0 To New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(INTR).Item("PORTFOLIO_ID") = I_new
        Next

    End Sub

    ''' <summary>
    ''' Finish action. In export mode it writes New_DSet to the chosen file. In import mode it
    ''' appends the rows to the user portfolio file and writes the new portfolio's two per-portfolio
    ''' files, then closes the form. It requires Export_P or Import_P to have run on tab 4 first.
    ''' </summary>
    Private Sub Do_save()
        'Save Exported /Imported data in xml file format
        Dim path As String = Mid(Trim(DataFile.Text), 1, Trim(DataFile.Text).Length - Mid(Trim(DataFile.Text), Trim(DataFile.Text).LastIndexOfAny("\") + 2).Length)
        ' Takes the text after the last backslash. LastIndexOfAny is 0-based and Mid is 1-based,
        ' hence +2. For "C:\Out\a.xml" the index is 6, so Mid from 8 gives "a.xml", and the path
        ' above keeps the first 12-5=7 characters, "C:\Out\".
        Dim file_name As String = Mid(Trim(DataFile.Text), Trim(DataFile.Text).LastIndexOfAny("\") + 2)
        Dim NEW_P_Row As DataRow
        Dim Int_R As Integer = 0

        If RD0.Checked Then
            ' The existing file is deleted first so the export fully replaces it.
            If File.Exists(path & file_name) Then
                File.Delete(path & file_name)
            End If
            ' New_DSet is dropped after writing, so Finish cannot write twice from the same build.
            New_DSet.WriteXml((path & file_name))
            New_DSet.Clear()
            New_DSet = Nothing
        ElseIf RD1.Checked = True Then
            ' The file names use the ID of the last header row. Import_P gave every header row the
            ' same new ID, so this equals that ID.
            Dim NEW__ID As Integer = CInt((New_DSet.Tables("Portfolio").Rows(New_DSet.Tables("Portfolio").Rows.Count - 1).Item("Portfolio_ID")))
            ' Rows are copied field by field into DSet, which still holds the user file loaded in
            ' Import_P, so the import is appended after the existing portfolios.
            For Int_R = 0 To New_DSet.Tables("Portfolio").Rows.Count - 1
                'Save Portfolio

                NEW_P_Row = DSet.Tables("Portfolio").NewRow
                NEW_P_Row("Portfolio_ID") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_ID")
                NEW_P_Row("Portfolio_DT") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_DT")
                NEW_P_Row("Portfolio_Name") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Name")
                NEW_P_Row("Portfolio_Security") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Security")
                NEW_P_Row("Portfolio_I_Cash") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_I_Cash")
                NEW_P_Row("Portfolio_STK_Rate") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_STK_Rate")
                NEW_P_Row("Portfolio_Commision") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Commision")
                NEW_P_Row("Portfolio_Mode") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Mode")
                NEW_P_Row("Portfolio_Description") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Description")
                NEW_P_Row("Portfolio_Currency") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Currency")
                NEW_P_Row("Portfolio_Auto_Invest") = New_DSet.Tables("Portfolio").Rows(Int_R).Item("Portfolio_Auto_Invest")

                DSet.Tables("Portfolio").Rows.Add(NEW_P_Row)

            Next

            ' Save Portfolio's item


            For Int_R = 0 To New_DSet.Tables("Portfolio_Details").Rows.Count - 1

                ' Detail rows already carry the new ID from Import_P, so they link to the header
                ' row added above.
                NEW_P_Row = DSet.Tables("Portfolio_Details").NewRow
                NEW_P_Row("Portfolio_ID") = New_DSet.Tables("Portfolio_Details").Rows(Int_R).Item("Portfolio_ID")
                NEW_P_Row("Portfolio_Security_ID") = New_DSet.Tables("Portfolio_Details").Rows(Int_R).Item("Portfolio_Security_ID")
                NEW_P_Row("Portfolio_Security_DT") = New_DSet.Tables("Portfolio_Details").Rows(Int_R).Item("Portfolio_Security_DT")
                NEW_P_Row("Portfolio_Security_Name") = New_DSet.Tables("Portfolio_Details").Rows(Int_R).Item("Portfolio_Security_Name")
                NEW_P_Row("Portfolio_Security_Rate") = New_DSet.Tables("Portfolio_Details").Rows(Int_R).Item("Portfolio_Security_Rate")

                DSet.Tables("Portfolio_Details").Rows.Add(NEW_P_Row)
                NEW_P_Row = Nothing
            Next

            ' The user file is rewritten in full from DSet, existing rows plus the appended ones.
            DSet.WriteXml((fullAppPath + "\Data\USR_P_Data.xml"))
            DSet.Clear()
            DSet = Nothing

            ' The per-portfolio files start from a template file rather than an empty DataSet, so
            ' the table and column layout follows the template.
            DSet = New DataSet
            DSet.ReadXml(fullAppPath + "\Data\PG_Data_SCEMA.xml")
            ' The template's first row is removed so only imported rows remain; this needs the
            ' template to hold at least one row.
            DSet.Tables("PORTFOLIO_GRAPH").Rows.RemoveAt(0)

            For Int_R = 0 To New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count - 1

                NEW_P_Row = DSet.Tables("PORTFOLIO_GRAPH").NewRow
                NEW_P_Row("PORTFOLIO_ID") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("PORTFOLIO_ID")
                NEW_P_Row("SN") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("SN")
                NEW_P_Row("TRANS_ID") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("TRANS_ID")
                NEW_P_Row("TRANS_DT") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("TRANS_DT")
                NEW_P_Row("TRANS_RATE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("TRANS_RATE")
                NEW_P_Row("STK_VALUE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("STK_VALUE")
                NEW_P_Row("SAFE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("SAFE")
                NEW_P_Row("SHR_OWNED") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("SHR_OWNED")
                NEW_P_Row("SHR_BOT") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("SHR_BOT")
                NEW_P_Row("SHR_SOLD") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("SHR_SOLD")
                NEW_P_Row("CASH") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("CASH")
                NEW_P_Row("PORTFOLIO_CONTROL") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("PORTFOLIO_CONTROL")
                NEW_P_Row("BUY_SELL_HOLD") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("BUY_SELL_HOLD")
                NEW_P_Row("ADVICE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("ADVICE")
                NEW_P_Row("MRKT_ORDER") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("MRKT_ORDER")
                NEW_P_Row("MRKT_ORDER_BELOW") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("MRKT_ORDER_BELOW")
                NEW_P_Row("PORTFOLIO_VALUE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("PORTFOLIO_VALUE")
                NEW_P_Row("BANK_INTREST") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("BANK_INTREST")
                NEW_P_Row("COMMISION") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("COMMISION")
                NEW_P_Row("LSI_PORTFOLIO_VALUE") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("LSI_PORTFOLIO_VALUE")
                NEW_P_Row("PORTFOLIO_Cash_Withdraw") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("PORTFOLIO_Cash_Withdraw")
                NEW_P_Row("Aim_More_Cash") = New_DSet.Tables("PORTFOLIO_GRAPH").Rows(Int_R).Item("Aim_More_Cash")

                DSet.Tables("PORTFOLIO_GRAPH").Rows.Add(NEW_P_Row)
                NEW_P_Row = Nothing

            Next

            ' Creates the graph file under the new ID, the same name pattern Export_P reads, e.g.
            ' P8G_Data.xml for ID 8.
            DSet.WriteXml((fullAppPath + "\Data\P" & NEW__ID & "G_Data.xml"))
            DSet.Clear()
            DSet = Nothing
            DSet = New DataSet
            ' Same template approach for the transaction file: both tables lose their first row
            ' before the import's rows are added.
            DSet.ReadXml(fullAppPath + "\Data\PGT_Data_SCEMA.xml")
            DSet.Tables("PORTFOLIO_TRANS").Rows.RemoveAt(0)
            DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.RemoveAt(0)
            For Int_R = 0 To New_DSet.Tables("PORTFOLIO_TRANS").Rows.Count - 1

                NEW_P_Row = DSet.Tables("PORTFOLIO_TRANS").NewRow
                NEW_P_Row("PORTFOLIO_ID") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("PORTFOLIO_ID")
                NEW_P_Row("TRANS_ID") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TRANS_ID")
                NEW_P_Row("TRANS_RATE") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TRANS_RATE")
                NEW_P_Row("TR_COMMISION") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TR_COMMISION")
                NEW_P_Row("TR_ADD_CASH") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TR_ADD_CASH")
                NEW_P_Row("TR_Withdraw_CASH") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TR_Withdraw_CASH")
                NEW_P_Row("TR_Auto_Invest") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TR_Auto_Invest")
                NEW_P_Row("TR_More_Invested_Cash") = New_DSet.Tables("PORTFOLIO_TRANS").Rows(Int_R).Item("TR_More_Invested_Cash")


                DSet.Tables("PORTFOLIO_TRANS").Rows.Add(NEW_P_Row)

            Next

            For Int_R = 0 To New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count - 1

                NEW_P_Row = DSet.Tables("PORTFOLIO_TRANS_DETAIL").NewRow
                NEW_P_Row("PORTFOLIO_ID") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("PORTFOLIO_ID")
                NEW_P_Row("TRANS_ID") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("TRANS_ID")
                NEW_P_Row("TRANS_DT") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("TRANS_DT")
                NEW_P_Row("SYMBOL_ID") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("SYMBOL_ID")
                NEW_P_Row("SYMBOL_NAME") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("SYMBOL_NAME")
                NEW_P_Row("SYMBOL_RATE") = New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(Int_R).Item("SYMBOL_RATE")

                DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Add(NEW_P_Row)

                NEW_P_Row = Nothing
            Next
            ' Produces P{id}GT_Data.xml for the new ID, matching the file Export_P reads for a
            ' portfolio.
            DSet.WriteXml((fullAppPath + "\Data\P" & NEW__ID & "GT_Data.xml"))
            DSet.Clear()
            DSet = Nothing
            ' New_DSet is released only after all three files are written, because each copy loop
            ' reads from it.
            New_DSet.Clear()
            New_DSet = Nothing
        End If

        ' Runs in both modes; an exception anywhere above skips it and leaves the form open.
        Me.Close()
    End Sub

    ' Start Main Menu Command 
    Private Sub MnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuClose.Click
        ' Closes without saving; any data built on tab 4 is discarded with the form.
        Me.Close()
    End Sub
    ' End Main Menu Command 
End Class

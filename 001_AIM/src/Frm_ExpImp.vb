' Runs a wizard that either exports one portfolio from the application's XML data files to a
' single XML file or imports such a file as a new portfolio. The pages go: mode choice on tab 1
' (RD0 export, RD1 import), portfolio choice on tab 2 (skipped on import), file path on tab 3, and
' a summary on tab 4. Entering tab 4 runs Export_P or Import_P, which build New_DSet and fill the
' summary labels. Finish then calls Do_save, which writes the data from those fields, so the
' summary step must run before saving.
Imports System.IO
Public Class Frm_ExpImp
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' On import, this holds the USR_P_Data contents that Import_P reads and that Do_save adds to
    ''' and rewrites. Load and TP2_P_Name_SelectedIndexChanged declare locals of the same name,
    ''' which hide it.
    ''' </summary>
    Dim DSet As DataSet
    Dim New_DSet As DataSet

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Btn_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Next.Click
        ' The button's caption acts as the wizard state. "&Next" moves forward; "&Finish", set
        ' when tab 4 is entered, saves.
        If Btn_Next.Text = "&Next" Then
            ' If Marked to Export Portfolio 
            If Exp_Tab.SelectedIndex = 2 And TP2_P_ID.SelectedItem.ToString = "0" Then
                Common_Func.DisplayMessage("Portfolio Not Found. Kindly create your portfolio.", 2)
                Exp_Tab.SelectedIndex = 2
            ElseIf Exp_Tab.SelectedIndex <= 4 And Btn_Next.Text = "&Next" Then
                If Exp_Tab.SelectedIndex = 3 And Trim(DataFile.Text).Length = 0 Then
                    Common_Func.DisplayMessage("Invalid / Missing Data File [Exported.Xml]", 2)
                Else
                    Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex + 1
                End If
            End If
            ' On import, the portfolio comes from the file, so reaching tab 2 skips on to tab 3.
            ' For example, Next on tab 1 goes to 2, then to 3.
            If RD1.Checked = True And Exp_Tab.SelectedIndex = 2 Then
                Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex + 1
            End If
        Else
            'Then Update the base depend on what the selection 
            'If user want to export just save the data as xml 
            'If user want to import from device / PC combine the both data files
            Do_save()

        End If

    End Sub

    ''' <summary>
    ''' Each page change first resets Back and the caption, then applies page-specific settings. The
    ''' summary is rebuilt every time tab 4 is entered.
    ''' </summary>
    Private Sub Exp_Tab_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exp_Tab.SelectedIndexChanged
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
                If RD0.Checked = True Then
                    tp3_lbl0.Text = "Select Path to save :"
                ElseIf RD1.Checked = True Then
                    tp3_lbl0.Text = "Select Aim Exported File :"
                End If
            Case 4
                Btn_Back.Enabled = True
                Btn_Next.Text = "&Finish"
                If RD0.Checked = True Then
                    TP4_Lbl0.Text = "Exported Information Summary :"
                    'Execute Export Summary
                    Export_P()
                ElseIf RD1.Checked = True Then
                    TP4_Lbl0.Text = "Imported Information Summary :"
                    'Execute Import Summary
                    Import_P()
                End If
                Btn_Next.Focus()
        End Select
    End Sub


    ''' <summary>
    ''' The same DataFile box holds the save target on export and the source file on import.
    ''' </summary>
    Private Sub Btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Browse.Click
        If RD0.Checked = True Then
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                DataFile.Text = SaveFileDialog1.FileName
            End If
        ElseIf RD1.Checked = True Then
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                DataFile.Text = OpenFileDialog1.FileName
            End If
        End If
    End Sub

    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        ' This mirrors the skip in Btn_Next_Click: on import, Back from tab 3 lands on tab 1.
        If Exp_Tab.SelectedIndex = 3 And RD1.Checked = True Then
            Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex - 1
        End If
        If Exp_Tab.SelectedIndex > 0 Then
            Exp_Tab.SelectedIndex = Exp_Tab.SelectedIndex - 1
        End If
    End Sub

    Private Sub Frm_ExpImp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Exp_Tab.SelectedIndex = 0
        Dim DSet As DataSet = New DataSet
        Dim DView As DataView = New DataView
        Dim Z As Integer = 0

        DSet.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")
        ' Row 0 of Portfolio is never listed, so a table holding only that row counts as having no
        ' portfolio.
        If DSet.Tables("Portfolio").Rows.Count = 1 Then
            Common_Func.DisplayMessage("Portfolio Not Found. Kindly create your portfolio.", 2)
            TP2_PD.Text = "Portfolio not found.kindly close this wizard and create your portfolio first.."
            TP2_P_Name.Items.Add("None")
            TP2_P_ID.Items.Add("0")
        Else
            ' Names and IDs go into the two combos in the same order, so index i means the same
            ' portfolio in both. The selection handler relies on this.
            For Z = 1 To DSet.Tables("Portfolio").Rows.Count - 1
                TP2_P_Name.Items.Add(DSet.Tables("Portfolio").Rows(Z).Item("Portfolio_Name"))
                TP2_P_ID.Items.Add(DSet.Tables("Portfolio").Rows(Z).Item("Portfolio_ID"))
            Next
        End If
        TP2_P_Name.SelectedIndex = 0
        TP2_P_ID.SelectedIndex = 0

    End Sub

    Private Sub TP2_P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP2_P_Name.SelectedIndexChanged
        ' Keeping the hidden ID combo in step with the name gives the ID used by the filter here
        ' and by Export_P.
        TP2_P_ID.SelectedIndex = TP2_P_Name.SelectedIndex
        Dim D_Row As DataRowView
        Dim DSet As DataSet = New DataSet
        Dim DView As DataView = New DataView

        ' The file is re-read on every selection just to show the chosen portfolio's description.
        DSet.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")

        DView = New DataView(DSet.Tables("Portfolio"))
        DView.RowFilter = " Portfolio_ID = " & TP2_P_ID.SelectedItem.ToString
        For Each D_Row In DView
            TP2_PD.Text = D_Row.Item("Portfolio_Description").ToString
        Next
        DView = Nothing
        DSet.Clear()
        DSet = Nothing
        D_Row = Nothing

    End Sub

    ''' <summary>
    ''' Collects the selected portfolio row and its Portfolio_Details rows from USR_P_Data. It then
    ''' merges in the whole per-portfolio graph and transaction files named from the ID, e.g. ID 3
    ''' reads P3G_Data.xml and P3GT_Data.xml.
    ''' </summary>
    Private Sub Export_P()
        DSet = New DataSet
        New_DSet = New DataSet
        DSet.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")
        New_DSet.Merge(DSet.Tables("Portfolio").Select("Portfolio_ID = " & TP2_P_ID.SelectedItem.ToString))
        New_DSet.Merge(DSet.Tables("Portfolio_Details").Select("Portfolio_ID = " & TP2_P_ID.SelectedItem.ToString))
        ' Row 0 is the row matched by the selected ID in the first Merge.
        TP4_Lbl1_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_DT").ToString
        TP4_Lbl2_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Name").ToString
        If New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Mode").ToString = "1" Then
            TP4_Lbl3_V.Text = "Conservative"
        Else
            TP4_Lbl3_V.Text = "Aggressive"
        End If
        TP4_Lbl5_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Security").ToString
        DSet.Clear()
        DSet = Nothing
        DSet = New DataSet
        DSet.ReadXml(Application.StartupPath & "\Data\P" & TP2_P_ID.SelectedItem.ToString & "G_Data.xml")
        New_DSet.Merge(DSet)
        ' The summary shows the number of graph rows that will be exported.
        TP4_Lbl4_V.Text = New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count.ToString
        DSet.Clear()
        DSet = Nothing
        DSet = New DataSet
        DSet.ReadXml(Application.StartupPath & "\Data\P" & TP2_P_ID.SelectedItem.ToString & "GT_Data.xml")
        New_DSet.Merge(DSet)
        DSet.Clear()
        DSet = Nothing

    End Sub

    ''' <summary>
    ''' Reads the exported file into New_DSet and re-keys every table to a fresh portfolio ID, so
    ''' Do_save can add it alongside existing portfolios without reusing an ID.
    ''' </summary>
    Private Sub Import_P()
        Dim i, new_Portfolio_ID As Integer
        new_Portfolio_ID = 0
        DSet = New DataSet
        New_DSet = New DataSet

        DSet.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")
        ' The new ID is one more than the ID in the last Portfolio row. For example, a last ID of
        ' 7 gives 8.
        new_Portfolio_ID = CInt(DSet.Tables("Portfolio").Rows(DSet.Tables("Portfolio").Rows.Count - 1).Item("Portfolio_ID").ToString) + 1

        New_DSet.ReadXml(Trim(DataFile.Text))
        ' A table without rows is not written to the exported file, so it is added back empty.
        For Each TName As String In New String() {"Portfolio_Details", "PORTFOLIO_GRAPH", "PORTFOLIO_TRANS", "PORTFOLIO_TRANS_DETAIL"}
            If New_DSet.Tables(TName) Is Nothing Then New_DSet.Tables.Add(TName)
        Next
        ' Each imported Portfolio row takes the new ID and gets an "EXP/IMP-" prefix on its name.
        ' This makes imported copies recognisable.
        For i = 0 To New_DSet.Tables("Portfolio").Rows.Count - 1
            New_DSet.Tables("Portfolio").Rows(i).Item("Portfolio_ID") = new_Portfolio_ID
            New_DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Name") = "EXP/IMP-" & New_DSet.Tables("Portfolio").Rows(i).Item("Portfolio_Name").ToString
        Next
        TP4_Lbl1_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_DT").ToString
        TP4_Lbl2_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Name").ToString
        If New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Mode").ToString = "1" Then
            TP4_Lbl3_V.Text = "Conservative"
        Else
            TP4_Lbl3_V.Text = "Aggressive"
        End If
        TP4_Lbl5_V.Text = New_DSet.Tables("Portfolio").Rows(0).Item("Portfolio_Security").ToString
        ' The child tables get the same new ID so they stay linked to the re-keyed portfolio.
        For i = 0 To New_DSet.Tables("Portfolio_Details").Rows.Count - 1
            New_DSet.Tables("Portfolio_Details").Rows(i).Item("Portfolio_ID") = new_Portfolio_ID
        Next
        For i = 0 To New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_GRAPH").Rows(i).Item("PORTFOLIO_ID") = new_Portfolio_ID
        Next
        TP4_Lbl4_V.Text = New_DSet.Tables("PORTFOLIO_GRAPH").Rows.Count.ToString
        For i = 0 To New_DSet.Tables("PORTFOLIO_TRANS").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_TRANS").Rows(i).Item("PORTFOLIO_ID") = new_Portfolio_ID
        Next
        For i = 0 To New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows.Count - 1
            New_DSet.Tables("PORTFOLIO_TRANS_DETAIL").Rows(i).Item("PORTFOLIO_ID") = new_Portfolio_ID
        Next
    End Sub

    ''' <summary>
    ''' Export writes New_DSet to the chosen file. Import adds the portfolio rows to USR_P_Data and
    ''' writes the graph and transaction tables to new per-portfolio files.
    ''' </summary>
    Private Sub Do_save()
        Dim P_Path As String
        Dim P_FileName As String
        Dim newID As Integer
        ' This splits the path at the last backslash into a folder part (ending in the backslash)
        ' and the file name. For "C:\x\a.xml", LastIndexOfAny gives 4, so Mid from 6 gives
        ' "a.xml", and the first 10−5=5 characters give "C:\x\".
        P_Path = Mid(Trim(DataFile.Text), 1, Trim(DataFile.Text).Length - Mid(Trim(DataFile.Text), Trim(DataFile.Text).LastIndexOfAny("\") + 2).Length)
        P_FileName = Mid(Trim(DataFile.Text), Trim(DataFile.Text).LastIndexOfAny("\") + 2)

        If RD0.Checked = True Then
            ' Any existing file at the target is deleted before WriteXml writes the new one.
            If File.Exists(P_Path & P_FileName) = True Then
                File.Delete(P_Path & P_FileName)
            End If
            New_DSet.WriteXml(P_Path & P_FileName)
            New_DSet.Clear()
            New_DSet = Nothing
        ElseIf RD1.Checked = True Then
            ' The ID is read back from the rows Import_P re-keyed, so the file names below match
            ' the new portfolio.
            newID = CInt(New_DSet.Tables("Portfolio").Rows(New_DSet.Tables("Portfolio").Rows.Count - 1).Item("Portfolio_ID").ToString)
            ' DSet still holds USR_P_Data as read in Import_P. Adding the imported rows and
            ' writing it back replaces the master file.
            DSet.Merge(New_DSet.Tables("Portfolio"))
            DSet.Merge(New_DSet.Tables("Portfolio_Details"))
            DSet.WriteXml(Application.StartupPath & "\Data\USR_P_Data.xml")
            DSet.Clear()
            DSet = Nothing
            ' The graph table and the two transaction tables each go to their own file, named in
            ' the same P{ID}G / P{ID}GT pattern that Export_P reads.
            DSet = New DataSet
            DSet.Merge(New_DSet.Tables("PORTFOLIO_GRAPH"))
            DSet.WriteXml(Application.StartupPath & "\Data\P" & newID & "G_Data.xml")
            DSet.Clear()
            DSet = Nothing
            DSet = New DataSet
            DSet.Merge(New_DSet.Tables("PORTFOLIO_TRANS"))
            DSet.Merge(New_DSet.Tables("PORTFOLIO_TRANS_DETAIL"))
            DSet.WriteXml(Application.StartupPath & "\Data\P" & newID & "GT_Data.xml")
            DSet.Clear()
            DSet = Nothing
            New_DSet.Clear()
            New_DSet = Nothing
        End If

        Me.Close()

    End Sub

    Private Sub Frm_ExpImp_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The form is disposed when it closes, so each use of the wizard needs a new instance.
        Me.Dispose()
    End Sub
End Class

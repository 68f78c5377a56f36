''' <summary>
''' Edit Portfolio: lists the user's portfolios as PT_Wizard's Select Portfolio step does, and
''' saves the chosen one's name and description with the rules of CP_Wizard's Title step.
''' </summary>
Public Class PT_Manager

    Private Port As New DataSet

    Private Sub PT_Manager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Port.ReadXml(Application.StartupPath & "\Data\USR_P_Data.xml")
        ' As in PT_Wizard, row 0 is the demo portfolio and is never listed.
        If Port.Tables("Portfolio").Rows.Count = 1 Then
            Common_Func.DisplayMessage("Portfolio Not Found. Kindly create your portfolio.", 2)
            BTN_Save.Enabled = False
        Else
            For i As Integer = 1 To Port.Tables("Portfolio").Rows.Count - 1
                PM_P_Name.Items.Add(Port.Tables("Portfolio").Rows(i)("Portfolio_Name"))
            Next
            PM_P_Name.SelectedIndex = 0
        End If
    End Sub

    Private Sub PM_P_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PM_P_Name.SelectedIndexChanged
        Dim Dr As DataRow = Port.Tables("Portfolio").Rows(PM_P_Name.SelectedIndex + 1)
        PM_PT.Text = Dr("Portfolio_Name").ToString
        PM_PD.Text = Dr("Portfolio_Description").ToString
    End Sub

    Private Sub BTN_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Save.Click
        If Trim(PM_PT.Text).Length = 0 Then
            Common_Func.DisplayMessage("Portfolio Name Cannot Be Empty", 2)
            PM_PT.Focus()
            Exit Sub
        End If
        If Trim(PM_PD.Text).Length = 0 Then
            ' An empty description is stored as "None".
            PM_PD.Text = "None"
        End If
        Dim Dr As DataRow = Port.Tables("Portfolio").Rows(PM_P_Name.SelectedIndex + 1)
        Dr("Portfolio_Name") = Trim(PM_PT.Text)
        Dr("Portfolio_Description") = Trim(PM_PD.Text)
        Port.WriteXml(Application.StartupPath & "\Data\USR_P_Data.xml")
        Me.Close()
    End Sub
End Class

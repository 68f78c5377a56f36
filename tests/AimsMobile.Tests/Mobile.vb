Public Module Mobile

    ''' <summary>The demo Data files alone, as MainFrm writes them on a first start.</summary>
    Public Sub DemoData()
        Ui.FreshData()
        Dim main As New MainFrm()
        Ui.Dialogs(Sub() main.Show())
        main.Dispose()
    End Sub
End Module

''' <summary>
''' Checks a first start. After the Data folder is reset, the splash screen is shown and the message
''' loop is pumped until a MainFrm opens. The test then expects the splash hidden, AimType "0", and
''' demo portfolio 1 written with its schema, graph and transaction files.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub SplashHandsOverToMainFrmWhichWritesTheDemoData()
        Ui.FreshData()
        Dim splash As New FRMSplashScreen()
        splash.Show()
        Ui.Pump(Function() Application.OpenForms.OfType(Of MainFrm)().Any())
        Dim main As MainFrm = Application.OpenForms.OfType(Of MainFrm)().First()
        Assert.False(splash.Visible)
        Assert.Equal("0", MainFrm.AimType)
        For Each name As String In {"USR_P_Data.xml", "PG_Data_SCEMA.xml", "PGT_Data_SCEMA.xml", "P1G_Data.xml", "P1GT_Data.xml"}
            Assert.True(File.Exists(Ui.DataFile(name)), name)
        Next
        Dim portfolios As DataSet = Ui.ReadData("USR_P_Data.xml")
        Assert.Equal("1", portfolios.Tables("Portfolio").Rows(0)("Portfolio_ID"))
        Assert.True(Ui.ReadData("P1GT_Data.xml").Tables(0).Rows.Count > 0)
        main.Dispose()
        splash.Dispose()
    End Sub
End Class

''' <summary>
''' Checks startup without Aim.ini, where showing the splash leads to a visible registration form,
''' one welcome message box and a hidden splash, and checks that demo data writes five XML files
''' into the Data folder beside the program.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub SplashOpensTheRegistrationWithoutAimIni()
        Assert.False(File.Exists(Path.Combine(Application.StartupPath, "Aim.ini")))
        Dim splash As New Splash_Screen()
        Dim texts As List(Of String) = Ui.Dialogs(
            Sub()
                splash.Show()
                ' Pump returns once a registration form is visible, or fails the test after its
                ' timeout.
                Ui.Pump(Function() Application.OpenForms.OfType(Of FRM_Register)().Any(Function(f) f.Visible))
            End Sub)
        Assert.False(splash.Visible)
        Assert.Equal("Welcome to Aimotionless Investment Manager (AIM) Activation", texts.Single())
        Application.OpenForms.OfType(Of FRM_Register)().Single().Dispose()
        splash.Dispose()
    End Sub

    <Fact>
    Public Sub MainFrmWritesTheDataFilesBesideTheProgram()
        Mobile.DemoData()
        For Each name As String In {"USR_P_Data.xml", "PG_Data_SCEMA.xml", "PGT_Data_SCEMA.xml", "P1G_Data.xml", "P1GT_Data.xml"}
            Assert.True(File.Exists(Ui.DataFile(name)), name)
        Next
        Assert.False(Directory.Exists(Path.Combine(Application.StartupPath, "file:")))
    End Sub
End Class

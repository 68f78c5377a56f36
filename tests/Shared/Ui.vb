Imports System.Reflection

' The forms share one Data folder beside the runner, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the programs' forms as a user would, under Mono in an X screen: pumps the message
''' loop, answers the message boxes the forms raise and reads the files they leave.
''' </summary>
Public Module Ui

    ''' <summary>Pumps messages until the condition holds; fails the test after the timeout.</summary>
    Public Sub Pump(ByVal until As Func(Of Boolean), Optional ByVal timeoutMs As Integer = 15000)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until until()
            If watch.ElapsedMilliseconds > timeoutMs Then Assert.Fail("timed out waiting for the form")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action while a timer answers every message box it raises; returns their texts.
    ''' Any other form that opens is handed to onForm once, which may fill and close it.
    ''' </summary>
    Public Function Dialogs(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK,
                            Optional ByVal onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not seen.Contains(f)).ToList()
                For Each f As Form In forms
                    Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        texts.Add(CStr(text.GetValue(f)))
                        seen.Add(f)
                        f.DialogResult = answer
                        Exit Sub
                    End If
                Next
                Dim dialog As Form = forms.LastOrDefault(Function(f) f.Modal)
                If dialog IsNot Nothing AndAlso onForm IsNot Nothing Then
                    seen.Add(dialog)
                    onForm(dialog)
                End If
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Runs the action where the culture writes decimals with a comma (de-DE).</summary>
    Public Sub UnderCommaCulture(ByVal action As Action)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            action()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a label.</summary>
    Public Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A price history in the quote server's layout, newest first: closes 10, 8, 5, 6, 9, 12
    ''' and 10 at the start of each month from January 2007, so AIM buys, holds and sells.
    ''' </summary>
    Public Function PriceHistory() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "aim-history.csv")
        IO.File.WriteAllLines(file, {"Date,Open,High,Low,Close,Volume,Adj Close",
            "2007-07-02,0,0,0,10.00,0,0", "2007-06-01,0,0,0,12.00,0,0", "2007-05-01,0,0,0,9.00,0,0",
            "2007-04-02,0,0,0,6.00,0,0", "2007-03-01,0,0,0,5.00,0,0", "2007-02-01,0,0,0,8.00,0,0",
            "2007-01-02,0,0,0,10.00,0,0"})
        Return file
    End Function

    Public Function DataFile(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, "Data", name)
    End Function

    ''' <summary>Removes the Data folder beside the program, as on a machine that never ran it.</summary>
    Public Sub FreshData()
        Dim folder As String = Path.Combine(Application.StartupPath, "Data")
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
    End Sub

    Public Function ReadData(ByVal name As String) As DataSet
        Dim ds As New DataSet()
        ds.ReadXml(DataFile(name))
        Return ds
    End Function
End Module

Imports Microsoft.Win32

''' <summary>
''' Reads and writes the program's values in the registry. A value that is absent reads as "0",
''' the program's value for "not set", so a machine without the key stays a trial.
''' </summary>
Public Class CRegistry

    Public ReadOnly HKeyLocalMachine As RegistryKey = Registry.LocalMachine

    Public Function ReadValueStr(ByVal Hive As RegistryKey, ByVal SubKey As String, ByVal ValueName As String) As String
        Using Key As RegistryKey = Hive.OpenSubKey(SubKey)
            If Key Is Nothing Then Return "0"
            Return Convert.ToString(Key.GetValue(ValueName, "0"))
        End Using
    End Function

    Public Sub WriteValue(ByVal Hive As RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByVal Value As String)
        Using Key As RegistryKey = Hive.CreateSubKey(SubKey)
            Key.SetValue(ValueName, Value)
        End Using
    End Sub
End Class

''' <summary>
''' Stand-in for Windows Explorer, which the programs start as Shell("explorer.exe " &amp; target).
''' Explorer takes its whole command tail as one path or address, so the arguments are joined
''' into one; Windows separators become "/" and the target is handed on to xdg-open. It returns
''' at once, as Explorer does once the target is handed to its viewer.
''' </summary>
Module Explorer

    Sub Main(ByVal args() As String)
        Dim target As String = String.Join(" ", args).Trim(""""c).Replace("\"c, "/"c)
        Process.Start(New ProcessStartInfo("xdg-open", """" & target & """") With {.UseShellExecute = False})
    End Sub
End Module

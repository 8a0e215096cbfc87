' Stand-in for the desktop's URL handler. Mono 6.8 (Debian) fails Process.Start on a URL with
' "Cannot find the specified file" even where xdg-open is on PATH, so the program's call is
' handed to xdg-open here. Declared in the program's own source, this type takes precedence over
' System's Process in the program.
Namespace Global.System.Diagnostics

    Friend Class Process
        Public Shared Sub Start(ByVal url As String)
            Shell("xdg-open " & url, AppWinStyle.NormalFocus)
        End Sub
    End Class

End Namespace

' STAND-IN for System.Diagnostics.Process.Start(url), the one member of Process that Solrora calls.
' Under Debian's Mono 6.8 the framework's Start finds xdg-open for a URL and then fails inside its
' shell-execute, which reaches for Windows' Kernel32, and the uncaught Win32Exception ends the
' program. Declared in the program's own source, this type takes the framework's place for every
' call in Solrora, and hands the URL to xdg-open, which opens the desktop's browser.
Namespace Global.System.Diagnostics

    Public Class Process
        Public Shared Sub Start(ByVal url As String)
            Shell("xdg-open " & url)
        End Sub
    End Class

End Namespace

' Stand-in for System.Diagnostics.Process: under Mono, Process.Start of a document or an address
' finds xdg-open but never runs it. Only the Start(fileName) that ArwApp calls; it hands the name to
' xdg-open, as Windows hands it to its associated program, with "\" as the path separator "/".
Namespace Global.System.Diagnostics
    Public Class Process
        Public Shared Sub Start(fileName As String)
            Shell("xdg-open """ & fileName.Replace("\", "/") & """", AppWinStyle.NormalFocus)
        End Sub
    End Class
End Namespace

' Stand-in for System.Diagnostics.Process.Start(String), built into the program only off
' Windows: Mono can't hand a link to the desktop's browser itself, so it goes to xdg-open.
Public Class Process

    Public Shared Function Start(fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", fileName)
    End Function
End Class

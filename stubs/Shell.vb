' Stand-in for Microsoft.VisualBasic's Shell, built into the program only off Windows:
' Mono's Shell can't start a program named by a Windows path. Under the mapping of
' MONO_IOMAP=all, drive C: is the folder "C:" under the working folder, whatever the
' letter's case, and backslashes are slashes.
Public Module ShellStandIn

    Public Function Shell(PathName As String) As Integer
        Dim mapped = Char.ToUpperInvariant(PathName(0)) & PathName.Substring(1).Replace("\"c, "/"c)
        Return System.Diagnostics.Process.Start(IO.Path.GetFullPath(mapped)).Id
    End Function
End Module

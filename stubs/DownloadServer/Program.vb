' Stand-in for the lab's download server: serves the files of one folder by the request's
' path, over HTTP on this machine. The program reaches it through http_proxy.
' Usage: DownloadServer.exe FOLDER PORT
Imports System.IO
Imports System.Net

Module Program

    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & args(1) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim file = Path.Combine(args(0), context.Request.Url.AbsolutePath.TrimStart("/"c))
            If IO.File.Exists(file) Then
                Dim bytes = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = bytes.Length
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module

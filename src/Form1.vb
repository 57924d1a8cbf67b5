Imports System.Net
Imports System.ComponentModel

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnStartDownload_Click(sender As Object, e As EventArgs) Handles btnStartDownload.Click
        Dim client As WebClient = New WebClient()
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf client_DownloadCompleted
        My.Computer.FileSystem.CreateDirectory("C:\dravovel_pro")
        client.DownloadFileAsync(New Uri("http://www.labdownloads.example/dw2/EQA_cyto2.exe"), "C:\dravovel_pro\EQA_cyto2.exe")
        btnStartDownload.Text = "Download in Progress"
        btnStartDownload.Enabled = False
    End Sub

    Private Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        Dim bytesIn = e.BytesReceived
        Dim totalBytes = e.TotalBytesToReceive
        If totalBytes <= 0 Then
            Return
        End If
        Dim percentage = bytesIn / totalBytes * 100
        progressBar.Value = CInt(Math.Truncate(percentage))
    End Sub

    Private Sub client_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        If e.Cancelled OrElse e.Error IsNot Nothing Then
            MessageBox.Show("Download Failed")
            btnStartDownload.Text = "Start Download"
            btnStartDownload.Enabled = True
            Return
        End If
        MessageBox.Show("Download Complete")
        btnStartDownload.Text = "Start Download"
        btnStartDownload.Enabled = True
        Shell("c:\dravovel_pro\EQA_cyto2.exe")
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("http://www.labdownloads.example/dw2/EQA_cyto2.exe")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Process.Start("http://www.labdownloads.example/dw2/EQA_cyto2.rar")
    End Sub
End Class

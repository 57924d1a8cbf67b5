Imports System.Runtime.InteropServices

' The program's jobs, each started as its Main starts it, against the stand-ins that ./run
' starts and points it at. Each test works in a new folder: drive C: and downloads/ lie there.
Public Class ProgramTests

    Private ReadOnly served As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/www/dw2")
    Private closedByTest As Boolean

    Public Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim main = RunProgram()
        Assert.Equal("FENMEVIK Download ", main.Text)
        Assert.Equal(New Drawing.Size(32, 32), main.Icon.Size)
        Assert.Equal("Download", main.btnStartDownload.Text)
    End Sub

    <Fact>
    Public Sub DownloadFetchesTheFileStartsItAndCloses()
        Dim main As aldetec.Form1
        Dim saved = dup(1)
        Using output As New FileStream("stdout.txt", FileMode.Create)
            dup2(output.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            main = RunProgram(Function(form) form.btnStartDownload)
            dup2(saved, 1)
        End Using
        Assert.Equal(File.ReadAllBytes(Path.Combine(served, "EQA_cyto2.exe")), File.ReadAllBytes("C:/dravovel_pro/EQA_cyto2.exe"))
        Assert.Equal(main.progressBar.Maximum, main.progressBar.Value)
        Assert.False(closedByTest)
        Assert.True(Eventually(Function() File.ReadAllText("stdout.txt").Contains("EQA_cyto2 started")))
    End Sub

    <Fact>
    Public Sub DownloadThatCannotBeSavedFails()
        Directory.CreateDirectory("C:/dravovel_pro/EQA_cyto2.exe")
        Dim main = RunProgram(Function(form) form.btnStartDownload)
        Assert.Equal("Start Download", main.btnStartDownload.Text)
        Assert.True(closedByTest)
        Assert.False(File.Exists("C:/dravovel_pro/EQA_cyto2.exe"))
    End Sub

    <Fact>
    Public Sub DirectLinksBringBothFiles()
        RunProgram(Function(form) form.Button1, Function(form) form.Button2)
        For Each name In {"EQA_cyto2.exe", "EQA_cyto2.rar"}
            Dim expected = File.ReadAllBytes(Path.Combine(served, name))
            Assert.True(Eventually(Function() File.Exists("downloads/" & name) AndAlso File.ReadAllBytes("downloads/" & name).SequenceEqual(expected)))
        Next
    End Sub

    ' Runs the program until its window closes. Every 200 ms: clicks the given buttons once the
    ' window is open, answers each message box, and closes the window once its Download
    ' button is enabled.
    Private Function RunProgram(ParamArray clicks() As Func(Of aldetec.Form1, Button)) As aldetec.Form1
        Dim main As aldetec.Form1 = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If main Is Nothing AndAlso TypeOf open Is aldetec.Form1 Then
                            main = open
                            For Each click In clicks
                                click(main).PerformClick()
                            Next
                        ElseIf open IsNot main Then
                            open.Close()
                        ElseIf main.btnStartDownload.Enabled Then
                            closedByTest = True
                            open.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            Call New Global.aldetec.My.MyApplication().Run(New String() {})
        End Using
        Return main
    End Function

    Private Shared Function Eventually(check As Func(Of Boolean)) As Boolean
        For i = 1 To 100
            If check() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    <DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function
End Class

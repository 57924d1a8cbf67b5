' Stand-in for the downloaded EQA_cyto2.exe: it only says that it started.
Module Program

    Sub Main()
        Console.WriteLine("EQA_cyto2 started")
    End Sub
End Module

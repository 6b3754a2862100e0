' Stand-in for the Windows shell (explorer.exe): prints what it was asked to open, and appends it to
' the file that EXPLORER_STANDIN_LOG names, if set, so that a test can read it.
Module Explorer
    Sub Main()
        Dim line As String = "explorer: " & String.Join(" ", Environment.GetCommandLineArgs(), 1, Environment.GetCommandLineArgs().Length - 1)
        Console.WriteLine(line)
        Dim log As String = Environment.GetEnvironmentVariable("EXPLORER_STANDIN_LOG")
        If Not String.IsNullOrEmpty(log) Then IO.File.AppendAllText(log, line & Environment.NewLine)
    End Sub
End Module

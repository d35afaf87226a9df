' Stand-in for the desktop's opener; the browser is not rebuilt. Mono's Process.Start runs the program
' on PATH that bears the address's name and never reaches an opener, so the build installs this one under
' the site's name. It reports the address it was started for, on standard output and, where OPENER_LOG
' names a file, as a line added to that file.
Module Opener
    Sub Main(ByVal args As String())
        Dim address = IO.Path.GetFileName(args(0))
        Console.WriteLine("Opening " & address)
        Dim log = Environment.GetEnvironmentVariable("OPENER_LOG")
        If log <> "" Then IO.File.AppendAllText(log, address & vbLf)
    End Sub
End Module

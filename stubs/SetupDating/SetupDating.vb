' Stand-in for the setup program SetupDating.exe, which is not to be had here: it only shows that it ran.
Module SetupDating

    Sub Main()
        Dim line As String = "SetupDating ran in " & System.IO.Directory.GetCurrentDirectory()
        System.Console.WriteLine(line)
        System.IO.File.WriteAllText("SetupDating.log", line & System.Environment.NewLine)
    End Sub

End Module

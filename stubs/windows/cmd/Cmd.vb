' Stands in for the Windows command interpreter (cmd.exe). "cmd /c PROGRAM ARGS" runs PROGRAM
' (found in this program's folder or on PATH, with or without .exe) with ARGS, passes its output
' on and ends with its exit code; started without /c it just ends.
Module Cmd

    Function Main() As Integer
        Dim commandLine As Match = Regex.Match(Command(), "^\s*/c\s+(""[^""]+""|\S+)\s*(.*)$", RegexOptions.IgnoreCase)
        If Not commandLine.Success Then Return 0
        Dim program As String = commandLine.Groups(1).Value.Trim(""""c)
        Dim folders As IEnumerable(Of String) = {AppDomain.CurrentDomain.BaseDirectory}.Concat(Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator))
        Dim found As String = folders.SelectMany(Function(folder) {Path.Combine(folder, program), Path.Combine(folder, program & ".exe")}).FirstOrDefault(AddressOf File.Exists)
        If found Is Nothing Then
            Console.Error.WriteLine("'" & program & "' is not recognized as an internal or external command," & vbCrLf & "operable program or batch file.")
            Return 9009
        End If
        Using child As Process = Process.Start(New ProcessStartInfo(found, commandLine.Groups(2).Value) With {.UseShellExecute = False})
            child.WaitForExit()
            Return child.ExitCode
        End Using
    End Function

End Module

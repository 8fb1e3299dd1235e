' Stands in for the Windows network shell (netsh.exe), for the one command the program gives it:
' "netsh wlan show interfaces" lists each wireless interface of /sys/class/net (those with a
' wireless folder) in netsh's format, with its name, physical address and state, and prints
' netsh's "There is no wireless interface on the system." where there is none.
Module Netsh

    Function Main(ByVal args As String()) As Integer
        If String.Join(" ", args).ToLowerInvariant() <> "wlan show interfaces" Then
            Console.WriteLine("The following command was not found: " & String.Join(" ", args) & ".")
            Return 1
        End If
        Dim interfaces As String() = Directory.GetDirectories("/sys/class/net").Where(Function(folder) Directory.Exists(Path.Combine(folder, "wireless"))).ToArray()
        If interfaces.Length = 0 Then
            Console.WriteLine("There is no wireless interface on the system.")
            Return 0
        End If
        Console.WriteLine()
        Console.WriteLine(If(interfaces.Length = 1, "There is 1 interface on the system:", "There are " & interfaces.Length & " interfaces on the system:"))
        For Each folder As String In interfaces
            Console.WriteLine()
            Console.WriteLine("    Name                   : " & Path.GetFileName(folder))
            Console.WriteLine("    Physical address       : " & File.ReadAllText(Path.Combine(folder, "address")).Trim())
            Console.WriteLine("    State                  : " & If(File.ReadAllText(Path.Combine(folder, "operstate")).Trim() = "up", "connected", "disconnected"))
        Next
        Return 0
    End Function

End Module

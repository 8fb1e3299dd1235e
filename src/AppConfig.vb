''' <summary>
''' Settings of the program. The address that the connection checks ping is read from the
''' environment variable PING_HOST, and is 8.8.8.8 when that is not set.
''' </summary>
Public NotInheritable Class AppConfig

    Public Shared ReadOnly Property PingHost As String
        Get
            Dim host As String = Environment.GetEnvironmentVariable("PING_HOST")
            Return If(String.IsNullOrEmpty(host), "8.8.8.8", host)
        End Get
    End Property

End Class

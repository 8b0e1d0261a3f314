' Part of the MSComm stand-in (see MSComm.vb) and of the regulator stand-in: where COM port n is.
' The environment variable PTERM_COMM holds "host:base" (default localhost:47000); COMn is host:(base + n).
Module MSCommSetting
    Public Function CommHost() As String
        Dim s As String = CommSetting()
        Return s.Substring(0, s.LastIndexOf(":"c))
    End Function

    Public Function CommTcpPort(ByVal ComPort As Integer) As Integer
        Dim s As String = CommSetting()
        Return CInt(s.Substring(s.LastIndexOf(":"c) + 1)) + ComPort
    End Function

    Private Function CommSetting() As String
        Dim s As String = Environment.GetEnvironmentVariable("PTERM_COMM")
        If String.IsNullOrEmpty(s) Then s = "localhost:47000"
        Return s
    End Function
End Module

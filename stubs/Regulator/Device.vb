' Stand-in for the regulator, a device that is not to be had here: a Modbus RTU slave on the TCP port
' that the MSComm stand-in uses for a COM number (see MSCommSetting.vb).
' Usage: mono Regulator.exe <COM number> [registers file]. The file holds lines "address value".
' It keeps words 0-149, answers frames addressed to its word 1 (function 3 reads n words, function 6
' writes one and echoes the frame), ignores a frame whose CRC fails and prints one line per request.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Device
    Public ReadOnly Words(149) As Integer
    Private Listener As TcpListener

    Public Shared Sub Main(ByVal args As String())
        Dim d As New Device
        If args.Length > 1 Then d.Load(args(1))
        d.Start(CInt(args(0)))
        Console.WriteLine("Regulator on COM" & args(0) & ", address " & d.Words(1))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Load(ByVal path As String)
        For Each line As String In File.ReadAllLines(path)
            Dim f As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            Dim address, value As Integer
            If f.Length >= 2 AndAlso Integer.TryParse(f(0), address) AndAlso Integer.TryParse(f(1), value) Then
                Words(address) = value And &HFFFF
            End If
        Next
    End Sub

    Public Sub Start(ByVal comPort As Integer)
        Dim ip As IPAddress = Array.Find(Dns.GetHostAddresses(CommHost()), Function(a) a.AddressFamily = AddressFamily.InterNetwork)
        Listener = New TcpListener(ip, CommTcpPort(comPort))
        Listener.Server.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, True)
        Listener.Start()
        Dim t As New Thread(AddressOf AcceptClients)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        Listener.Stop()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim client As TcpClient = Listener.AcceptTcpClient()
                Dim t As New Thread(Sub() Serve(client))
                t.IsBackground = True
                t.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        client.NoDelay = True
        Dim stream As NetworkStream = client.GetStream()
        Dim received As New List(Of Byte), chunk(255) As Byte
        Try
            Do
                Dim n As Integer = stream.Read(chunk, 0, chunk.Length)
                If n = 0 Then Exit Do
                received.AddRange(chunk.Take(n))
                Do While received.Count >= 8
                    Dim frame As Byte() = received.GetRange(0, 8).ToArray()
                    If Crc16(frame, 6) <> frame(6) + frame(7) * 256 Then
                        received.Clear()
                        Exit Do
                    End If
                    received.RemoveRange(0, 8)
                    Dim served As String = Nothing
                    Dim reply As Byte() = Answer(frame, served)
                    If reply IsNot Nothing Then stream.Write(reply, 0, reply.Length)
                    If served IsNot Nothing Then Console.WriteLine(served)
                Loop
            Loop
        Catch ex As IOException
        End Try
        client.Close()
    End Sub

    ' The reply to one frame whose CRC is good, or Nothing when the frame is not for this device.
    Private Function Answer(ByVal frame As Byte(), ByRef served As String) As Byte()
        Dim address As Integer = frame(2) * 256 + frame(3)
        Dim value As Integer = frame(4) * 256 + frame(5)
        SyncLock Words
            If frame(0) <> Words(1) Then Return Nothing
            If frame(1) = 3 AndAlso value > 0 AndAlso address + value <= Words.Length Then
                Dim reply As New List(Of Byte) From {frame(0), 3, CByte(value * 2)}
                For i As Integer = address To address + value - 1
                    reply.Add(CByte(Words(i) >> 8))
                    reply.Add(CByte(Words(i) And &HFF))
                Next
                served = "read " & address & "-" & (address + value - 1)
                Return WithCrc(reply)
            ElseIf frame(1) = 6 AndAlso address < Words.Length Then
                Words(address) = value
                served = "write " & address & " = " & value
                Return frame
            End If
        End SyncLock
        Return Nothing
    End Function

    Private Shared Function WithCrc(ByVal data As List(Of Byte)) As Byte()
        Dim crc As Integer = Crc16(data.ToArray(), data.Count)
        data.Add(CByte(crc And &HFF))
        data.Add(CByte(crc >> 8))
        Return data.ToArray()
    End Function

    ' Modbus CRC-16: polynomial A001 (reflected), start FFFF.
    Public Shared Function Crc16(ByVal data As Byte(), ByVal count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor data(i)
            For bit As Integer = 1 To 8
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function
End Class

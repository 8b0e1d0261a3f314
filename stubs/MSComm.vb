' Stand-in for the MSComm serial control (AxMSCommLib.AxMSComm, MSCommLib), a COM control that is not to
' be had here. Mono's SerialPort cannot open a pseudo-terminal on this kernel, so the bytes go over TCP:
' CommPort n connects to the address that MSCommSetting gives. Only the members P-Term uses are here.
Imports System.ComponentModel
Imports System.Net.Sockets

Namespace Global.MSCommLib
    Public Enum HandshakeConstants
        comNone = 0
    End Enum
End Namespace

Namespace Global.AxMSCommLib
    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private Client As TcpClient

        Public Property OcxState As AxHost.State
        Public Property CommPort As Short
        Public Property Settings As String
        Public Property Handshaking As MSCommLib.HandshakeConstants
        Public Property InBufferSize As Short
        Public Property OutBufferSize As Short
        Public Property InputLen As Short
        Public Property DTREnable As Boolean
        Public Property RTSEnable As Boolean

        ' True connects to the port's address or throws; False disconnects.
        Public Property PortOpen As Boolean
            Get
                Return Client IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    If Client IsNot Nothing Then Throw New InvalidOperationException("Port already open")
                    Client = New TcpClient(PTerminal.MSCommSetting.CommHost(), PTerminal.MSCommSetting.CommTcpPort(CommPort))
                    Client.NoDelay = True
                ElseIf Client IsNot Nothing Then
                    Client.Close()
                    Client = Nothing
                End If
            End Set
        End Property

        ' Bytes received and not yet read; setting 0 discards them.
        Public Property InBufferCount As Short
            Get
                Return If(Client Is Nothing, 0, Client.Available)
            End Get
            Set(ByVal value As Short)
                If value = 0 AndAlso Client IsNot Nothing Then ReadBytes(Client.Available)
            End Set
        End Property

        ' Output is sent at once, so nothing is ever waiting to go out.
        Public Property OutBufferCount As Short
            Get
                Return 0
            End Get
            Set(ByVal value As Short)
            End Set
        End Property

        ' Up to InputLen waiting bytes (all of them when InputLen is 0), one character each.
        Public ReadOnly Property Input As Object
            Get
                Dim n As Integer = Client.Available
                If InputLen > 0 AndAlso InputLen < n Then n = InputLen
                Return ReadBytes(n)
            End Get
        End Property

        Public WriteOnly Property Output As Object
            Set(ByVal value As Object)
                Dim s As String = CStr(value)
                Dim bytes(s.Length - 1) As Byte
                For i As Integer = 0 To s.Length - 1
                    bytes(i) = CByte(Asc(s(i)))
                Next
                Client.GetStream().Write(bytes, 0, bytes.Length)
            End Set
        End Property

        Private Function ReadBytes(ByVal n As Integer) As String
            Dim bytes(n - 1) As Byte, got As Integer
            Do While got < n
                got += Client.GetStream().Read(bytes, got, n - got)
            Loop
            Dim s As New System.Text.StringBuilder
            For Each b As Byte In bytes
                s.Append(Chr(b))
            Next
            Return s.ToString()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            PortOpen = False
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace

''' <summary>
''' Builds Modbus RTU-style frames, sends them through the MSComm control on frmPrincipale and reads
''' the replies back. CMD_RXNWords and CMD_TXWord encode the slave id frmMain.intIDScheda, a
''' function code, an address and a value with BinByte and BinWord. They append CRC_16, send with
''' Put_Data_NoWait and collect the reply with Get_Data. PORT_Open must succeed first, because the
''' send and receive routines return at once on a closed port. Failures clear frmMain.FlagComm, and
''' some also clear StatComm. The remaining helpers convert numbers to binary character strings or
''' fixed-width hex text, read numbers back from received characters, and test or change single
''' bits.
''' </summary>
Friend Module SerialComm
    ''' <summary>
    ''' Timeouts are compared against GetTickCount. TOUT_INVIO bounds the wait for the output buffer
    ''' to drain, and the other two bound the wait for an expected reply.
    ''' </summary>
    Public Const TOUT_INVIO                     As Short = 200  'tempo d'attesa dopo invio
    Public Const TOUT_LETTURA_WAIT              As Short = 300  'tempo d'attesa lettura con nWait
    Public Const TOUT_LETTURA_NOWAIT            As Short = 300  'tempo d'attesa lettura senza nWait

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Reads the first two characters as a big-endian word and returns its value as decimal text.
    ''' For example, codes 01h and 2Ch give the high digit "1" plus the zero-padded low byte "2C",
    ''' so "&amp;H12C" parses to "300".
    ''' </summary>
    Public Function StrWord(ByRef Value) As String                  'Carattere in Word
        Dim s As String, n As String, nS As Object
        s = "&H"
        n = Hex(Asc(Mid(Value, 1, 1)))
        nS = Asc(Mid(Value, 2, 1))
        StrWord = LTrim(Str(Val(s & n & CharByte(nS))))
    End Function

    ''' <summary>
    ''' Sends function 3 for NWord registers starting at Indirizzo and expects id, function, byte
    ''' count, NWord*2 data bytes and a 2-byte CRC. With NWord = 2 the reply is 9 bytes, the CRC
    ''' covers bytes 1-7 and is compared with bytes 8-9, and bytes 4-7 become 8 hex characters such
    ''' as "0012002C". A CRC mismatch or any error returns "".
    ''' </summary>
    Public Function CMD_RXNWords(ByVal Indirizzo As Integer, ByVal NWord As Integer) As String
        On Error GoTo Check
        Dim stOut As String
        stOut = BinByte(frmMain.intIDScheda) & BinByte(3) & BinWord(Indirizzo) & BinWord(NWord)
        stOut = stOut & CRC_16(stOut)
        Call Put_Data_NoWait(stOut)
        ' If Get_Data times out it returns Nothing, which Mid treats as empty, so the CRC test
        ' fails and "" is returned.
        stOut = Get_Data(NWord * 2 + 5)
        If CRC_16(Mid(stOut, 1, NWord * 2 + 3)) = Mid(stOut, NWord * 2 + 4, 2) Then
            stOut = Mid(stOut, 4, NWord * 2)
            stOut = ConvToAscii(stOut)
            Return stOut
        End If
Check:
        Return ""
    End Function

    ''' <summary>
    ''' Sends function 6 to write one word and reads back as many bytes as were sent (8). The raw
    ''' reply is returned without a CRC check, and an error returns "".
    ''' </summary>
    Public Function CMD_TXWord(ByVal Indirizzo As Integer, ByVal Dato As Integer) As String
        On Error GoTo Check
        Dim stOut As String
        stOut = BinByte(frmMain.intIDScheda) & BinByte(6) & BinWord(Indirizzo) & BinWord(Dato)
        stOut = stOut & CRC_16(stOut)
        Call Put_Data_NoWait(stOut)
        stOut = Get_Data(Len(stOut))
        Return stOut
Check:
        Return ""
    End Function

    ''' <summary>
    ''' Returns the character code as decimal text, so "A" gives "65".
    ''' </summary>
    Function StrByte(ByRef Value) As String                         'Carattere in Byte (Bin to Ascii) (1 byte)
        Dim siAsc As String, nAsc As Object
        siAsc = "&H"
        nAsc = Asc(Value)
        StrByte = LTrim(Str(Val(siAsc & Hex(nAsc))))
    End Function

    ''' <summary>
    ''' Same method as StrWord over four big-endian bytes: the first byte's hex is unpadded and the
    ''' next three are padded to two digits before parsing.
    ''' </summary>
    Function StrLong(ByRef Value) As String                         'Carattere in Long    (4 bytes)
        Dim s(4) As String, n2 As Object, n1 As Object, n0 As Object
        s(0) = "&H" : s(1) = Hex(Asc(Mid(Value, 1, 1)))
        n2 = Asc(Mid(Value, 2, 1)) : s(2) = CharByte(n2)
        n1 = Asc(Mid(Value, 3, 1)) : s(3) = CharByte(n1)
        n0 = Asc(Mid(Value, 4, 1)) : s(4) = CharByte(n0)
        StrLong = LTrim(Str(Val(s(0) & s(1) & s(2) & s(3) & s(4))))
    End Function

    ''' <summary>
    ''' Hex converts the value to hex text, which is padded to 4 digits or cut to the last 4 (the
    ''' low 16 bits). The result is emitted as two characters, high byte first. For example, 300
    ''' becomes "012C", then Chr(1) &amp; Chr(&amp;H2C).
    ''' </summary>
    Function BinWord(ByRef Value As String) As String               'Word in Bin (Ascii to Bin) (2 bytes)
        Dim temp As String : temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : BinWord = "000" & temp
            Case 2 : BinWord = "00" & temp
            Case 3 : BinWord = "0" & temp
            Case 4 : BinWord = temp
            Case Else : BinWord = Right(temp, 4)
        End Select
        temp = BinWord
        BinWord = Chr(Val("&h" & Left(temp, 2)))
        BinWord = BinWord & Chr(Val("&h" & Right(temp, 2)))
    End Function

    ''' <summary>
    ''' Sums the character codes and returns the low byte of the sum as two hex digits, not as a
    ''' binary character. For example, "AB" gives 65 + 66 = 131, which is "83".
    ''' </summary>
    Function Checksum(ByRef Stringa As String) As String           'Calcolo della checksum    (Ascii to Bin) (1 byte)
        Dim s As Double, I As Double
        s = 0
        For I = 1 To Len(Stringa)
            s = s + Asc(Mid(Stringa, I, 1))
        Next
        Checksum = CharByte(s)
    End Function

    ''' <summary>
    ''' Modbus CRC-16: start at FFFFh, XOR in each byte, then make 8 right shifts, XORing A001h
    ''' whenever a 1 bit is shifted out. iCRC stays within 0..FFFFh, so \ 2 acts as a plain right
    ''' shift.
    ''' </summary>
    Function CRC_16(ByRef OutputString As String) As String         'Calcolo del CRC_16        (Ascii to Bin) (2 bytes)
        Dim doShift As Boolean, iCRC As Integer, sDest As String, lPoly As Object, I As Short, J As Short, LenStr As Short, LoByte As Byte
        LenStr = Len(OutputString)
        iCRC = &HFFFF
        lPoly = &HA001
        For I = 1 To LenStr
            LoByte = Asc(Mid(OutputString, I, 1))
            iCRC = iCRC Xor LoByte
            For J = 1 To 8
                doShift = (iCRC And 1)
                iCRC = iCRC \ 2
                If doShift Then
                    iCRC = iCRC Xor lPoly
                End If
            Next J
        Next I
        ' Low byte goes first, which is the order the CRC takes on the wire and the order
        ' CMD_RXNWords compares it in.
        sDest = Chr(iCRC Mod 256) & Chr(iCRC \ 256)
        CRC_16 = sDest
    End Function

    ''' <summary>
    ''' Pads to 8 hex digits or keeps the last 8, then emits four characters, most significant
    ''' first. For example, 70000 becomes "00011170", giving bytes 00, 01, 11, 70. An empty Value is
    ''' replaced by "0" in the caller's variable too, because it is ByRef.
    ''' </summary>
    Function BinLong(ByRef Value) As String                         'Long in Bin (4 bytes)
        Dim temp As String
        If Value = "" Then Value = "0"
        temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : BinLong = "0000000" & temp
            Case 2 : BinLong = "000000" & temp
            Case 3 : BinLong = "00000" & temp
            Case 4 : BinLong = "0000" & temp
            Case 5 : BinLong = "000" & temp
            Case 6 : BinLong = "00" & temp
            Case 7 : BinLong = "0" & temp
            Case 8 : BinLong = temp
            Case Else : BinLong = Right(temp, 8)
        End Select
        temp = BinLong
        BinLong = Chr(Val("&h" & Left(temp, 2)))
        BinLong = BinLong & Chr(Val("&h" & Mid(temp, 3, 2)))
        BinLong = BinLong & Chr(Val("&h" & Mid(temp, 5, 2)))
        BinLong = BinLong & Chr(Val("&h" & Mid(temp, 7, 2)))
    End Function

    ''' <summary>
    ''' Returns 6 hex digits, keeping only the low 24 bits when the value is longer. Like BinLong,
    ''' it writes "0" back into an empty ByRef argument.
    ''' </summary>
    Function CharTreByte(ByRef Value) As String                     'Carattere in 3 Byte
        Dim temp As String
        If Value = "" Then Value = "0"
        temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : CharTreByte = "00000" & temp
            Case 2 : CharTreByte = "0000" & temp
            Case 3 : CharTreByte = "000" & temp
            Case 4 : CharTreByte = "00" & temp
            Case 5 : CharTreByte = "0" & temp
            Case 6 : CharTreByte = temp
            Case Else : CharTreByte = Right(temp, 6)
        End Select
    End Function

    ''' <summary>
    ''' Bit is zero-based here: Data = 5 with Bit = 2 uses mask 4 and returns True.
    ''' </summary>
    Function BitGet(ByRef Data As Object, ByRef Bit As Short) As Boolean      'Ritorna lo stato di un BIT ( 0/1 )
        Dim Maschera As Integer, MaskBit As Integer
        Maschera = 2 ^ Bit
        MaskBit = Maschera And Data
        If MaskBit <> 0 Then BitGet = True Else BitGet = False
    End Function

    ''' <summary>
    ''' Unlike BitGet, BitSet and BitClear, Bit is one-based here: Bit = 1 toggles the lowest bit.
    ''' For example, Data = 4 with Bit = 3 uses mask 4, finds it set and clears it, giving 0.
    ''' </summary>
    Sub BitNot(ByRef Data As Object, ByRef Bit As Short)                      'Inverte lo stato di un BIT ( 0 --> 1, 1 --> 0 )
        Dim Maschera As Short, MaskBit As Integer
        MaskBit = 2 ^ (Bit - 1)
        MaskBit = MaskBit And Data
        If MaskBit = 0 Then
            Maschera = 2 ^ (Bit - 1)
            Data = (Data Or Maschera)
        Else
            Maschera = 2 ^ (Bit - 1)
            Maschera = Not Maschera
            Data = (Data And Maschera)
        End If
    End Sub

    ''' <summary>
    ''' Bit is zero-based, and the UShort mask limits it to 0..15; 2 ^ 16 would not fit.
    ''' </summary>
    Sub BitSet(ByRef Data As Object, ByRef Bit As Short)                      'Scrive 1 a Bit specificato
        Dim Maschera As UShort
        Maschera = 2 ^ Bit
        Data = (Data Or Maschera)
    End Sub

    ''' <summary>
    ''' Zero-based like BitSet. The mask is the 16-bit complement of the chosen bit.
    ''' </summary>
    Sub BitClear(ByRef Data As Object, ByRef Bit As Short)                    'Scrive 0 a Bit specificato
        Dim Maschera As UShort
        Maschera = 2 ^ Bit
        Maschera = Not Maschera
        Data = (Data And Maschera)
    End Sub

    ''' <summary>
    ''' Collects exactly NCar characters, asking Input for only the remaining count each pass. It
    ''' gives up once GetTickCount passes the start value plus 50, or when the port is closed. On
    ''' timeout it returns Nothing, and an error clears frmMain.FlagComm.
    ''' </summary>
    Function Get_Data(ByRef NCar As Short) As String    'Recupera dati in ricezione
        On Error GoTo Check
        Dim TimeOut As Integer
        Dim Risposta As String
        With frmPrincipale.SerialComm
            If .PortOpen = False Then Exit Function
            TimeOut = GetTickCount + 50
            Do While TimeOut > GetTickCount
                ' The deadline is checked only inside this loop; the outer loop runs once and
                ' leaves through Exit Do when the count is reached.
                Do While Len(Risposta) <> NCar
                    .InputLen = NCar - Len(Risposta)
                    If .InputLen > 0 Then
                        If .PortOpen = False Then Exit Function
                        Risposta = Risposta + .Input
                    End If
                    If TimeOut < GetTickCount Then Exit Function
                Loop
                Get_Data = Risposta
                Exit Do
            Loop
        End With
        Exit Function
Check:
        frmMain.FlagComm = 0
    End Function

    ''' <summary>
    ''' Sets 9600 baud, no parity, 8 data bits and 1 stop bit, with no handshaking and DTR and RTS
    ''' held low. InputLen 0 makes Input return the whole receive buffer.
    ''' </summary>
    Sub PORT_Config()       'Configurazione delle porte
        With frmPrincipale.SerialComm
            .Settings = "9600,N,8,1"
            .Handshaking = MSCommLib.HandshakeConstants.comNone
            .OutBufferCount = 0
            .InBufferCount = 0
            .InBufferSize = 300
            .OutBufferSize = 300
            .InputLen = 0
            .DTREnable = False
            .RTSEnable = False
        End With
    End Sub

    ''' <summary>
    ''' Configures and opens the port only when it is closed, using frmMain.intComPort as the port
    ''' number. It returns True if the port ends up open.
    ''' </summary>
    Function PORT_Open() As Boolean         'Apre la porta di comunicazione
        On Error GoTo Check
        With frmPrincipale.SerialComm
            If Not .PortOpen Then
                Call PORT_Config()
                .OutBufferCount = 0
                .InBufferCount = 0
                .CommPort = frmMain.intComPort
                .PortOpen = True
                Err.Clear()
            End If
            If Not .PortOpen Then
                PORT_Open = False : frmMain.FlagComm = 0
            Else
                PORT_Open = True
            End If
        End With
' The success path also reaches this label, but Err.Number is 0 there. After a failure the port is
' closed, both status flags are zeroed and the result stays False.
Check:
        If Err.Number <> 0 Then
            Call PORT_Close()
            frmMain.FlagComm = 0 : frmMain.StatComm = 0
            Exit Function
        End If
    End Function

    Sub PORT_Close()         'Chiude le porte
        If frmPrincipale.SerialComm.PortOpen Then frmPrincipale.SerialComm.PortOpen = False
    End Sub

    ''' <summary>
    ''' Empties both buffers before writing so stale bytes are not taken as the reply. Without
    ''' Risposta it waits up to TOUT_INVIO for the output buffer to drain. With Risposta it waits up
    ''' to TOUT_LETTURA_NOWAIT until enough bytes arrive and the whole input equals Risposta.
    ''' Application.DoEvents keeps the UI responsive while it waits.
    ''' </summary>
    Function Put_Data_NoWait(ByRef Stringa As String, Optional ByRef Risposta As Object = Nothing) As Boolean
        On Error GoTo Check
        Dim TimeOut As Integer

        With frmPrincipale.SerialComm
            If .PortOpen = False Then Exit Function

            .OutBufferCount = 0
            .InBufferCount = 0
            .InputLen = 0

            .Output = Stringa
            If IsNothing(Risposta) Then
                TimeOut = GetTickCount() + TOUT_INVIO
                Do While TimeOut > GetTickCount
                    If .PortOpen = False Then Exit Function
                    If .OutBufferCount = 0 Then Put_Data_NoWait = True : Exit Function
                    Application.DoEvents()
                Loop
            Else
                TimeOut = GetTickCount + TOUT_LETTURA_NOWAIT
                Do While TimeOut > GetTickCount
                    If .PortOpen = False Then Exit Function
                    If .InBufferCount >= Len(Risposta) Then
                        ' Input consumes the whole buffer because InputLen is 0, so a mismatched
                        ' or longer reply is discarded and the comparison restarts on later bytes.
                        If .Input = Risposta Then Put_Data_NoWait = True : Exit Function
                    End If
                    Application.DoEvents()
                Loop
            End If
        End With

Check:
        If Err.Number <> 0 Then
            Call PORT_Close()
            frmMain.FlagComm = 0 : frmMain.StatComm = 0
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Same protocol as Put_Data_NoWait, but it busy-waits without DoEvents and uses
    ''' TOUT_LETTURA_WAIT. It has no error handler, so exceptions from the control reach the caller.
    ''' </summary>
    Function Put_Data(ByRef Stringa As String, Optional ByRef Risposta As Object = Nothing) As Boolean
        Dim TimeOut As Integer
        With frmPrincipale.SerialComm
            .OutBufferCount = 0
            .InBufferCount = 0
            .InputLen = 0
            If .PortOpen = False Then Exit Function

            .Output = Stringa
            If IsNothing(Risposta) Then
                TimeOut = GetTickCount + TOUT_INVIO
                Do While TimeOut > GetTickCount
                    If .OutBufferCount = 0 Then Put_Data = True : Exit Function
                Loop
            Else
                TimeOut = GetTickCount + TOUT_LETTURA_WAIT
                Do While TimeOut > GetTickCount
                    If .InBufferCount >= Len(Risposta) Then
                        If .Input = Risposta Then Put_Data = True : Exit Function
                    End If
                Loop
            End If
        End With
    End Function

    ''' <summary>
    ''' Keeps the low byte and returns it as one character. For example, 258 becomes "102", which is
    ''' cut to "02", giving Chr(2).
    ''' </summary>
    Function BinByte(ByRef Value As Integer) As String              'Byte in Bin   (Ascii to Bin) (1 byte)
        Dim temp As String : temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : BinByte = "0" & temp
            Case 2 : BinByte = temp
            Case Else : BinByte = Right(temp, 2)
        End Select
        temp = BinByte
        BinByte = Chr(Val("&h" & temp))
    End Function

    ''' <summary>
    ''' Returns two hex digits for the low byte, so 10 gives "0A". An empty value is treated as 0.
    ''' </summary>
    Function CharByte(ByRef Value) As String                     'Carattere in Byte 
        Dim temp As String
        If CStr(Value) = "" Then Value = "0"
        temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : CharByte = "0" & temp
            Case 2 : CharByte = temp
            Case Else : CharByte = Right(temp, 2)
        End Select
    End Function

    ''' <summary>
    ''' Returns 8 hex digits, keeping only the low 32 bits when the value is longer.
    ''' </summary>
    Function CharLong(ByRef Value) As String
        Dim temp As String
        If Value = "" Then Value = "0"
        temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : CharLong = "0000000" & temp
            Case 2 : CharLong = "000000" & temp
            Case 3 : CharLong = "00000" & temp
            Case 4 : CharLong = "0000" & temp
            Case 5 : CharLong = "000" & temp
            Case 6 : CharLong = "00" & temp
            Case 7 : CharLong = "0" & temp
            Case 8 : CharLong = temp
            Case Else : CharLong = Right(temp, 8)
        End Select
    End Function

    ''' <summary>
    ''' Returns 4 hex digits, keeping only the low 16 bits when the value is longer.
    ''' </summary>
    Function CharWord(ByRef Value As Integer) As String
        Dim temp As String
        If Value = 0 Then Value = "0"
        temp = Hex(Value)
        Select Case Len(temp)
            Case 1 : CharWord = "000" & temp
            Case 2 : CharWord = "00" & temp
            Case 3 : CharWord = "0" & temp
            Case 4 : CharWord = temp
            Case Else : CharWord = Right(temp, 4)
        End Select
    End Function

    ''' <summary>
    ''' Turns each character into two hex digits, so Chr(0) &amp; Chr(&amp;H2C) gives "002C". It
    ''' consumes Stringa from the front, which leaves the caller's ByRef variable empty.
    ''' </summary>
    Private Function ConvToAscii(ByRef Stringa As String) As String

        'Convert Binary 2 Ascii
        Dim I As Short, iSuo As String, sOutput As String
        If Len(Stringa) > 0 Then
            For I = 1 To Len(Stringa)
                iSuo = Hex(CShort(Asc(Stringa)))
                If Len(iSuo) < 2 Then iSuo = "0" & iSuo
                sOutput = sOutput & iSuo
                Stringa = Right(Stringa, Len(Stringa) - 1)
            Next I
        End If
        ConvToAscii = sOutput
    End Function

    ''' <summary>
    ''' Probes the port by opening and closing it. The control's CommPort is left at ComPort, and
    ''' PORT_Open later sets it again from frmMain.intComPort.
    ''' </summary>
    Public Function IsPortAvailable(ByVal ComPort As Integer) As Boolean
        With frmPrincipale.SerialComm
            .CommPort = ComPort
            Try
                .PortOpen = True
                .PortOpen = False
                Return True
            Catch
                Return False
            End Try
        End With
    End Function

End Module

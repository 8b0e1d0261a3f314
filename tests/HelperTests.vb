' Checks the serial and file helpers directly, without a regulator. SerialComm is tested against
' fixed Modbus and conversion values and for its bit numbering on a boxed integer. The file
' operations of GestioneFile and GestioneFileDataBase run in turn against one temp folder. Methods
' that open a file dialog run through UIAsync and are answered with ChooseFile. Those that only
' touch a text box and the main window's document name and path run inside UI, on the program's
' thread.
Imports System.IO
Imports PTerminal

''' <summary>The file and serial helpers that the program rests on.</summary>
Public Class HelperTests
    <Fact>
    Public Sub Crc16_OfAKnownModbusFrame()
        ' Device 1, function 3, start 0, count 1 is the standard read of one holding register,
        ' whose CRC is appended as the two bytes 84 and 0A, low byte first.
        Assert.Equal(Chr(&H84) & Chr(&HA), SerialComm.CRC_16(Chr(1) & Chr(3) & Chr(0) & Chr(0) & Chr(0) & Chr(1)))
    End Sub

    <Fact>
    Public Sub Conversions_KeepTheLowBytes_HighByteFirst()
        ' 300 is 012C in hex, so BinWord gives 01 and then 2C; 70000 is 11170, and only its low
        ' two bytes 11 70 are kept.
        Assert.Equal(Chr(1) & Chr(&H2C), SerialComm.BinWord("300"))
        Assert.Equal(Chr(&H11) & Chr(&H70), SerialComm.BinWord("70000"))
        ' BinByte keeps the low byte 2C of 300, and BinLong gives four bytes, so 65536 (10000 hex)
        ' becomes 00 01 00 00.
        Assert.Equal(Chr(&H2C), SerialComm.BinByte(300))
        Assert.Equal(Chr(0) & Chr(1) & Chr(0) & Chr(0), SerialComm.BinLong("65536"))
        ' The Char forms give hex text padded to 2, 4, 8 or 6 digits; the Str forms read bytes
        ' back, high byte first, into decimal text.
        Assert.Equal("0A", SerialComm.CharByte(10))
        Assert.Equal("012C", SerialComm.CharWord(300))
        Assert.Equal("0000012C", SerialComm.CharLong("300"))
        Assert.Equal("00012C", SerialComm.CharTreByte("300"))
        Assert.Equal("300", SerialComm.StrWord(Chr(1) & Chr(&H2C)))
        Assert.Equal("200", SerialComm.StrByte(Chr(200)))
        Assert.Equal("65536", SerialComm.StrLong(Chr(0) & Chr(1) & Chr(0) & Chr(0)))
        ' Checksum sums the character codes and keeps the low byte as two hex digits: z is 7A,
        ' three of them make 16E, giving 6E.
        Assert.Equal("6E", SerialComm.Checksum("zzz"))
    End Sub

    <Fact>
    Public Sub Bits_CountFromZero_ButBitNotFromOne()
        ' x changes after each Bit call, so the methods take it by reference; it is held as Object
        ' to match them.
        Dim x As Object = 5
        ' 5 is 101 in binary: bit 2 is set and bit 1 is clear, so BitGet counts from bit 0.
        Assert.True(SerialComm.BitGet(x, 2))
        Assert.False(SerialComm.BitGet(x, 1))
        ' Setting bit 15 adds 32768, giving 32773; clearing bit 0 then gives 32772.
        SerialComm.BitSet(x, 15)
        Assert.Equal(32773, CInt(x))
        SerialComm.BitClear(x, 0)
        Assert.Equal(32772, CInt(x))
        ' BitNot counts from 1: position 1 flips bit 0 back, giving 32773, and position 3 clears
        ' bit 2 (worth 4), giving 32769.
        SerialComm.BitNot(x, 1)
        Assert.Equal(32773, CInt(x))
        SerialComm.BitNot(x, 3)
        Assert.Equal(32769, CInt(x))
    End Sub

    <Fact>
    Public Sub FileManipulation_OpenPathSaveSaveAsAndOpenForAdding_BothClasses()
        Dim w = Window
        Dim dir = Path.Combine(Path.GetTempPath(), "pterm-files")
        Directory.CreateDirectory(dir)
        Dim first = Path.Combine(dir, "a.csv"), second = Path.Combine(dir, "b.csv")
        ' Both classes run the same steps against the same two files, and first is rewritten to
        ' one at the start of each pass.
        For Each kind In {"GestioneFile", "GestioneFileDataBase"}
            File.WriteAllText(first, "one")
            Dim t As New TextBox
            UI(Sub()
                   If kind = "GestioneFile" Then GestioneFile.FileManipulation.OpenPath(first, t) Else GestioneFileDataBase.FileManipulation.OpenPath(first, t)
                   Assert.Equal("one", t.Text)
                   Assert.Equal("a.csv", w.DocumentName)
                   ' Opening a missing file leaves the window's document path on a.csv, so the
                   ' Save that follows writes back to a.csv.
                   If kind = "GestioneFile" Then GestioneFile.FileManipulation.OpenPath(Path.Combine(dir, "none"), t) Else GestioneFileDataBase.FileManipulation.OpenPath(Path.Combine(dir, "none"), t)
                   Assert.Equal(first, w.DocumentPath)
                   t.Text = "two"
                   If kind = "GestioneFile" Then GestioneFile.FileManipulation.Save(t) Else GestioneFileDataBase.FileManipulation.Save(t)
               End Sub)
            Assert.Equal("two", File.ReadAllText(first))

            ' SaveAs shows a save dialog, so it is started without waiting and answered by
            ' ChooseFile; the wait on File.Exists holds until the program has written b.csv.
            UIAsync(Sub() If kind = "GestioneFile" Then GestioneFile.FileManipulation.SaveAs(t, "csv") Else GestioneFileDataBase.FileManipulation.SaveAs(t, "csv"))
            ChooseFile(second)
            WaitUntil(Function() File.Exists(second))
            Assert.Equal("b.csv", UI(Function() w.DocumentName))
            Assert.Equal("two", File.ReadAllText(second))

            Dim added As New TextBox
            UIAsync(Sub() If kind = "GestioneFile" Then GestioneFile.FileManipulation.OpenFileForAdding(added) Else GestioneFileDataBase.FileManipulation.OpenFileForAdding(added))
            ' first is rewritten before the dialog is answered, so the empty box ends up holding
            ' only three. The document path stays on b.csv, which shows that adding a file leaves
            ' the open document unchanged.
            File.WriteAllText(first, "three")
            ChooseFile(first)
            WaitUntil(Function() UI(Function() added.Text) = "three")
            Assert.Equal(second, UI(Function() w.DocumentPath))
            ' Removing b.csv lets the next pass's wait on File.Exists see the new save rather than
            ' this one.
            File.Delete(second)
        Next
    End Sub

    <Fact>
    Public Sub CheckCommandLine_OpensTheFirstArgument()
        Dim w = Window
        ' The file name is the test process's own first argument, which CheckCommandLine must
        ' open. The file is deleted afterwards even when an assertion fails.
        Dim name = Environment.GetCommandLineArgs()(1)
        File.WriteAllText(name, "from the command line")
        Try
            For Each kind In {"GestioneFile", "GestioneFileDataBase"}
                Dim t As New TextBox
                UI(Sub() If kind = "GestioneFile" Then GestioneFile.FileManipulation.CheckCommandLine(t) Else GestioneFileDataBase.FileManipulation.CheckCommandLine(t))
                Assert.Equal("from the command line", t.Text)
            Next
        Finally
            File.Delete(name)
        End Try
    End Sub

    <Fact>
    Public Sub EncryptFile_DecryptFile_RoundTrip()
        ' GetTempFileName creates each file empty, so the encrypt and decrypt outputs overwrite
        ' existing files.
        Dim plain = Path.GetTempFileName(), secret = Path.GetTempFileName(), back = Path.GetTempFileName()
        File.WriteAllText(plain, "05 00123 setting")
        ' The same eight-character key encrypts and decrypts; the encrypted file must differ from
        ' the text, and decrypting it must give the text back exactly.
        GestioneFileDataBase.FileManipulation.EncryptFile(plain, secret, "k3y-8chr")
        Assert.NotEqual("05 00123 setting", File.ReadAllText(secret))
        GestioneFileDataBase.FileManipulation.DecryptFile(secret, back, "k3y-8chr")
        Assert.Equal("05 00123 setting", File.ReadAllText(back))
    End Sub
End Class

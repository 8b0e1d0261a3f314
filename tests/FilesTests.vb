Imports System.IO
Imports PTerminal

Public Class FilesTests
    ''' <summary>A stand-in on COM n, connected.</summary>
    Private Shared Function Connected(ByVal n As Integer) As Regulator.Device
        Dim reg = Regulator(n)
        Connect(reg, n)
        Return reg
    End Function

    ''' <summary>
    ''' Names a fresh file from a GUID in the temp folder; the file is created only when text is
    ''' given, so Download can wait for the program to create it.
    ''' </summary>
    Private Shared Function TempFile(ByVal ext As String, Optional ByVal text As String = Nothing) As String
        Dim f = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
        If text IsNot Nothing Then File.WriteAllText(f, text)
        Return f
    End Function

    ''' <summary>Menu Download, one of its choices, saved to a new temp file; returns the file.</summary>
    Private Shared Function Download(ByVal choice As Func(Of frmDownload, Button), ByVal ext As String) As String
        Dim f = TempFile(ext)
        ' UIAsync because the menu shows frmDownload modally, and a blocking UI call would not
        ' return until the dialog closed.
        UIAsync(Sub() Window.Download.PerformClick())
        Dim d = Opened(Of frmDownload)()
        UIAsync(Sub() choice(d).PerformClick())
        ChooseFile(f)
        ' Closing the dialog before the file is written would cancel the save.
        WaitUntil(Function() File.Exists(f))
        UI(Sub() d.Close())
        Return f
    End Function

    ''' <summary>Menu Upload with the file, then frmUpload's Upload as EXPERT; returns the message.</summary>
    Private Shared Function Upload(ByVal f As String) As String
        ' The Upload menu asks for the file first and only then shows frmUpload, so ChooseFile
        ' comes before Opened here.
        UIAsync(Sub() Window.Upload.PerformClick())
        ChooseFile(f)
        Dim u = Opened(Of frmUpload)()
        ' The upload runs with the user set to EXPERT, and the user is set back to USER once the
        ' message is read so that later tests run as USER.
        frmMain.Utente = "EXPERT"
        UIAsync(Sub() u.cmd1.PerformClick())
        ' Assigning to the function name sets the return value while the remaining steps still
        ' run.
        Upload = MessageShown()
        frmMain.Utente = "USER"
        UI(Sub() u.Close())
    End Function

    <Fact>
    Public Sub DatFile_UploadedBack_RestoresChangedWords()
        Dim reg = Connected(40)
        Dim f = Download(Function(d) d.cmd1, ".dat")
        reg.Words(5) = 1111 : reg.Words(20) = 2222
        Assert.Equal("Upload completed", Upload(f))
        Assert.Equal({1000, 12000}, {reg.Words(5), reg.Words(20)})
        Disconnect() : reg.Stop()
    End Sub

    <Fact>
    Public Sub SetFile_ChangesOnlyWords10To30()
        Dim reg = Connected(41)
        Dim f = Download(Function(d) d.cmd2, ".set")
        reg.Words(5) = 1111 : reg.Words(20) = 2222
        Disconnect() : Connect(reg, 41)
        Upload(f)
        ' Word 5 keeps the changed 1111 while word 20 returns to 12000, so the set file restores
        ' word 20 but not word 5.
        Assert.Equal({1111, 12000}, {reg.Words(5), reg.Words(20)})
        Disconnect() : reg.Stop()
    End Sub

    <Fact>
    Public Sub AlarmsLog_HoldsCountersAndRunningHours()
        Dim reg = Connected(42)
        Dim text = File.ReadAllText(Download(Function(d) d.cmd3, ".txt"))
        ' Alarm rows are fixed-width: an index, then three eight-digit counters, each column
        ' padded with spaces.
        Assert.Contains("  1        00000002      00000015      00000040      ", text)
        Assert.Contains("  12       00000000      00000000      00012600      ", text)
        Assert.Contains("Running Hours:  3:34.05", text)
        Disconnect() : reg.Stop()
    End Sub

    <Fact>
    Public Sub EditDataBase_SaveWritesTheEdit()
        Dim f = TempFile(".csv", "a;b" & vbCrLf)
        UIAsync(Sub() Window.butEDIT.PerformClick())
        ChooseFile(f)
        Dim e = Opened(Of frmEditDataBase)()
        UI(Sub()
               ' The new line goes after the existing line break, so the saved file must hold
               ' exactly the two lines with no line break added after the second.
               e.TextBox1.Text &= "1;2"
               e.cmd1.PerformClick()
               e.Close()
           End Sub)
        Assert.Equal("a;b" & vbCrLf & "1;2", File.ReadAllText(f))
    End Sub

    <Fact>
    Public Sub OpenFileForAdding_AppendsTheChosenFile()
        ' Both file classes get the same check: a box holding a;, a chosen file holding b, and a
        ' result of a;b, so the chosen file's text goes after what the box held.
        For Each add In New Action(Of TextBox)() {AddressOf GestioneFile.FileManipulation.OpenFileForAdding, AddressOf GestioneFileDataBase.FileManipulation.OpenFileForAdding}
            ' The box is made on the program's thread, where the method reads and writes it.
            Dim t = UI(Function() New TextBox With {.Text = "a;"})
            UIAsync(Sub() add(t))
            ChooseFile(TempFile(".txt", "b"))
            WaitUntil(Function() UI(Function() t.Text) = "a;b")
        Next
    End Sub

    <Fact>
    Public Sub ComPort_ListsServedPortOnly_AndConnectUsesTheChoice()
        Dim other = Regulator(43), reg = Regulator(16)
        Connect(other, 43)
        ' A port among COM1-15 with nothing behind it (other tests use some of them).
        Dim free = Enumerable.Range(1, 15).First(Function(n)
                                                     Try
                                                         Call New Net.Sockets.TcpClient("localhost", MSCommSetting.CommTcpPort(n)).Close()
                                                         Return False
                                                     Catch
                                                         Return True
                                                     End Try
                                                 End Function)
        UIAsync(Sub() Window.butCOM.PerformClick())
        Dim p = Opened(Of frmComPort)()
        Dim items = UI(Function() p.ListBox1.Items.Cast(Of String)().ToList())
        ' other was connected before the port list opened, so FlagComm 0 here shows the program is
        ' disconnected while the list is shown.
        Assert.Equal(0, frmMain.FlagComm)
        Assert.Contains("COM16", items)
        Assert.DoesNotContain("COM" & free, items)
        UI(Sub()
               p.ListBox1.SelectedItem = "COM16"
               p.cmd1.PerformClick()
               ' Choosing COM16 and then clicking cmdComm connects to reg, after which intComPort
               ' holds 16.
               Window.cmdComm.PerformClick()
           End Sub)
        WaitUntil(Function() frmMain.FlagComm = 3)
        Assert.Equal(16, frmMain.intComPort)
        Disconnect() : reg.Stop() : other.Stop()
    End Sub

    <Fact>
    Public Sub Upload_SkipsHeaderAndIndex00Lines()
        Dim reg = Connected(44)
        ' The file has a header line starting with %, a line for index 00 and one for index 13,
        ' each giving a two-digit index and a five-digit value.
        Upload(TempFile(".set", "% 12 00777" & vbCrLf & "00 00077" & vbCrLf & "13 00042" & vbCrLf))
        ' The EEPROM copy's first entry and word 12 keep their earlier values, 19 and 6, while
        ' word 13 takes 42.
        Assert.Equal({19, 6, 42}, {CInt(frmMain.udtEEPROMCopia(0)), reg.Words(12), reg.Words(13)})
        Disconnect() : reg.Stop()
    End Sub

    <Fact>
    Public Sub Upload_FileWithoutParameterLines_SendsNothing()
        Dim reg = Connected(45)
        reg.Words(12) = 777
        ' A file with only a header line gets a message saying nothing was sent, and word 12 keeps
        ' the 777 written before.
        Assert.Contains("nothing was sent", Upload(TempFile(".dat", "% 12 00042" & vbCrLf)))
        Assert.Equal(777, reg.Words(12))
        Disconnect() : reg.Stop()
    End Sub
End Class

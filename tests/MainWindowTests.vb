Imports PTerminal

''' <summary>The main window, run from Sub Main against the regulator stand-in.</summary>
Public Class MainWindowTests
    <Fact>
    Public Sub Start_ShowsMainWindowAsNormalUser()
        Dim w = Window
        Assert.Equal("P-Term v. 1.00", UI(Function() w.Text))
        WaitUntil(Function() UI(Function() w.lblMode.Text) = "User : NORMAL")
        Assert.Equal("USER", frmMain.Utente)
        Assert.False(UI(Function() Application.OpenForms.OfType(Of frmStart)().Any()))
    End Sub

    <Fact>
    Public Sub Connect_ShowsRegulatorValues_ThenDisconnectClosesPort()
        Dim reg = Regulator(1)
        ' Live words of this test's own, so that nothing left on the screen by another test passes.
        reg.Words(32) = 1111 : reg.Words(36) = 2000 : reg.Words(37) = 550 : reg.Words(38) = 4
        reg.Words(45) = 8192 : reg.Words(55) = 10000 : reg.Words(145) = 7200
        Try
            ' Connect returns only when FlagComm is 3 and STAT_2_Precedente equals word 38, here
            ' 4, so at least one full status poll has run.
            Connect(reg, 1)
            Dim w = Window
            ' The labels are polled rather than read once, because polling fills them in over
            ' several cycles after the connection is made.
            WaitUntil(Function() UI(Function() w.lblTipo.Text) = "DER1")
            ' The leading field is the hour count from word 145: 7200 shows as 2, and
            ' Hours_ReadAgainOnRequest shows that adding 3600 raises it by one.
            WaitUntil(Function() UI(Function() w.lblHours.Text) = "2:04.05")
            WaitUntil(Function() UI(Function() w.lblVOLT.Text) = "173.2")
            ' The five images are taken after the first values show, so the wait below can tell
            ' when every box has been drawn again.
            Dim boxes = {w.picGouge1, w.picGouge2, w.picGrafico1, w.picGrafico2, w.picGrafico3}
            Dim drawn = UI(Function() boxes.Select(Function(b) b.Image).ToArray())
            UI(Sub()
                   Assert.Equal("55.0", w.lblHertz.Text)
                   Assert.Equal("1111", w.lblPot1.Text)
                   Assert.Equal("32767", w.lblPot4.Text)
                   Assert.Equal(" 31 %", w.lblAmp.Text)
                   Assert.Equal(" 25 %", w.lblAmp1.Text)
                   ' A lit or dark alarm is checked by object identity: the alarm box must hold
                   ' the very Image of the red or grey LED box.
                   Assert.Same(w.picLedRosso.Image, w.picLedAlarm3.Image)
                   Assert.Same(w.picLedGrigio.Image, w.picLedAlarm2.Image)
                   Assert.Equal("Addr: 1", w.lblAddress.Text)
                   Assert.Equal("Disconnect", w.cmdComm.Text)
               End Sub)
            ' This waits until all five boxes hold new images, so the old ones are the ones the
            ' program has replaced.
            WaitUntil(Function() UI(Function() Enumerable.Range(0, 5).All(Function(i) boxes(i).Image IsNot drawn(i))))
            ' Each drawing replaced is released (a disposed image has no size).
            For Each old In drawn
                Assert.Throws(Of ArgumentException)(Function() old.Width)
            Next
            Disconnect()
            ' PortOpen can be checked at once, because Disconnect clicks through Invoke, which
            ' returns only after the click has run on the program's thread.
            Assert.False(UI(Function() w.SerialComm.PortOpen))
            WaitUntil(Function() UI(Function() w.cmdComm.Text) = "Connect")
        Finally
            ' This second Disconnect is harmless after the first, because Disconnect clicks only
            ' while FlagComm is not 0.
            Disconnect()
            reg.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Connect_AutomaticSearchWalksTheSerialPortNames()
        ' Under Mono every /dev/ttyS* name gives port 0 by the Mid(name, 4) rule.
        Dim reg = Regulator(0)
        Try
            UI(Sub()
                   ' A selected port of 0 starts the automatic search that walks the serial port
                   ' names.
                   frmMain.intComPortSelect = 0
                   Window.cmdComm.PerformClick()
               End Sub)
            ' With no serial port names the search has nothing to try, so the test only checks
            ' that FlagComm still reads 1 after half a second.
            If My.Computer.Ports.SerialPortNames.Count > 0 Then
                WaitUntil(Function() frmMain.FlagComm = 3)
                Assert.Equal(0, frmMain.intComPort)
            Else
                Threading.Thread.Sleep(500)
                Assert.Equal(1, frmMain.FlagComm)
            End If
        Finally
            Disconnect()
            reg.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Connect_Failures_PortThatCannotOpenDropsBack_SilentRegulatorShowsComStatRed()
        Dim w = Window
        UI(Sub()
               frmMain.intComPortSelect = 9
               w.cmdComm.PerformClick()
           End Sub)
        WaitUntil(Function() frmMain.FlagComm = 0)
        WaitUntil(Function() UI(Function() w.cmdComm.Text) = "Connect")

        Dim other = Regulator(8)
        ' Word 1 differs from the shipped registers, and with it the test expects the COM LED red
        ' and FlagComm held at 1, never reaching 3.
        other.Words(1) = 7
        Try
            UI(Sub()
                   frmMain.intComPortSelect = 8
                   frmMain.intComPort = 8
                   w.cmdComm.PerformClick()
               End Sub)
            WaitUntil(Function() UI(Function() w.shpLedCom2.Image Is w.picLedRosso.Image))
            Assert.Equal(1, frmMain.FlagComm)
        Finally
            Disconnect()
            other.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub VoltageScale_FollowsTheCheckedRadio()
        Dim w = Window
        Dim radios = {w.optVolt0, w.optVolt1, w.optVolt2, w.optVolt3}
        ' The expected top labels match the radios by index, for example optVolt2 gives scale 2
        ' with a top of 350.
        Dim tops = {"600", "300", "350", "175"}
        For i = 0 To 3
            Dim radio = radios(i)
            UI(Sub() radio.Checked = True)
            Assert.Equal(i, frmMain.intScalaVolt)
            Assert.Equal(tops(i), UI(Function() w.lblScala1G.Text))
        Next
        ' The run shares one window, so the test ends on optVolt1 rather than leaving the last
        ' radio checked.
        UI(Sub() w.optVolt1.Checked = True)
    End Sub

    <Fact>
    Public Sub PotDisplayMode_IntRedrawsAtOnce()
        Dim reg = Regulator(2)
        Try
            Connect(reg, 2)
            Dim w = Window
            UI(Sub() w.optPotPerc.Checked = True)
            WaitUntil(Function() UI(Function() w.lblPot1.Text) = "49 %")
            ' The switch and the read run in one Invoke, so "16340" proves the label is redrawn by
            ' the radio change itself, not by a later poll; in percent mode the same value shows
            ' as "49 %".
            Assert.Equal("16340", UI(Function()
                                          w.optPotInt.Checked = True
                                          Return w.lblPot1.Text
                                      End Function))
        Finally
            Disconnect()
            reg.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Hours_ReadAgainOnRequest()
        Dim reg = Regulator(3)
        Try
            Connect(reg, 3)
            Dim w = Window
            WaitUntil(Function() UI(Function() w.lblHours.Text) = "3:34.05")
            reg.Words(145) += 3600
            UI(Sub()
                   ' The button is made visible only for the click, because PerformClick raises
                   ' Click only on a control that can be selected.
                   w.cmdHours.Visible = True
                   w.cmdHours.PerformClick()
                   w.cmdHours.Visible = False
               End Sub)
            WaitUntil(Function() UI(Function() w.lblHours.Text) = "4:34.05")
        Finally
            Disconnect()
            reg.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Configuration_ShowsMenuBarAndOpensSettings()
        Dim w = Window
        UI(Sub() w.butCFG.PerformClick())
        Assert.True(UI(Function() w.MainMenu1.Visible AndAlso w._Menu_1.DropDown.Visible))
        ' The drop-down is closed so that no open menu is left on the window the run shares.
        UI(Sub() w._Menu_1.HideDropDown())
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim w = Window
        Dim closing As Boolean
        ' Cancelling the close keeps the shared window alive; the flag proves the Exit item did
        ' start a close.
        Dim keepOpen As FormClosingEventHandler = Sub(s, e)
                                                      closing = True
                                                      e.Cancel = True
                                                  End Sub
        UI(Sub()
               AddHandler w.FormClosing, keepOpen
               w._MenuFile_0.PerformClick()
               RemoveHandler w.FormClosing, keepOpen
           End Sub)
        Assert.True(closing)
    End Sub

    <Fact>
    Public Sub About_ShowsVersion_HelpShowsShippedFile()
        ' BeginInvoke is needed because the box is modal; Invoke would block until it closed, and
        ' MessageShown is what closes it.
        UIAsync(Sub() Window._MenuHelp_1.PerformClick())
        Assert.Equal("P-Term v. 1.00", MessageShown())
        UIAsync(Sub() Window.butHELP.PerformClick())
        ' The Help text must equal Help.txt in the test's base directory in full.
        Assert.Equal(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help.txt")), MessageShown())
    End Sub
End Class

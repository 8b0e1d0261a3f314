Imports PTerminal

''' <summary>
''' The password dialogs and the settings dialogs, run from the main window against the regulator
''' stand-in. Each dialog test starts from word 10 = A5A5 and toggles the bits the dialog owns, so the
''' expected word 10 is A5A5 Xor those bits and every other bit must survive.
''' </summary>
Public Class SettingsTests
    Implements IDisposable
    Private Dev As Regulator.Device

    ''' <summary>
    ''' Open connects with word 10 set to A5A5 and word 17 set as given, and makes the user EXPERT
    ''' directly, without the password dialog; the entry is clicked asynchronously because the
    ''' dialog it opens is modal.
    ''' </summary>
    Private Function Open(Of T As Form)(ByVal com As Integer, ByVal entry As ToolStripItem, Optional ByVal word17 As Integer = 12298) As T
        Dev = Regulator(com)
        Dev.Words(10) = &HA5A5
        Dev.Words(17) = word17
        Connect(Dev, com)
        frmMain.Utente = "EXPERT"
        UIAsync(Sub() entry.PerformClick())
        Return Opened(Of T)()
    End Function

    ''' <summary>
    ''' Waits for the reload after a write, with no wait dialog left open, then checks udtEEPROM
    ''' against words 0-31 and word 31 against the checksum of words 1-30.
    ''' </summary>
    Private Sub Reloaded()
        ' A visible frmAttesa means the write and reload are still in progress, so the check waits
        ' for it to close and for polling to be back in state 3.
        WaitUntil(Function() Not UI(Function() Application.OpenForms.OfType(Of frmAttesa)().Any(Function(x) x.Visible)) AndAlso frmMain.FlagComm = 3)
        ' The checksum is the low 16 bits of the sum; for example, a sum of 70000 gives 70000 -
        ' 65536 = 4464.
        Assert.Equal(Dev.Words.Skip(1).Take(30).Sum() And &HFFFF, Dev.Words(31))
        ' The words are converted to Double so the element-by-element comparison with udtEEPROM is
        ' made on equal types.
        Assert.Equal(Dev.Words.Take(32).Select(Function(w) CDbl(w)), frmMain.udtEEPROM.Take(32))
    End Sub

    ''' <summary>
    ''' Fills each text box given with the text after it, then presses the button, on the program's
    ''' thread without waiting (the press may show a modal box).
    ''' </summary>
    Private Sub Press(ByVal button As Button, ByVal ParamArray boxesAndTexts() As Object)
        UIAsync(Sub()
                    ' The arguments must come in box, text pairs; Step 2 reads each box at i and
                    ' its text at i + 1.
                    For i = 0 To boxesAndTexts.Length - 1 Step 2
                        CType(boxesAndTexts(i), TextBox).Text = CStr(boxesAndTexts(i + 1))
                    Next
                    button.PerformClick()
                End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Reverse closes the forms opened last first, so dialogs close before the forms that
        ' opened them; xUnit disposes the class after each test, so every test starts with only
        ' the main window, a USER login and no connection.
        UI(Sub() Application.OpenForms.OfType(Of Form)().Where(Function(x) x IsNot Window AndAlso x.Visible).Reverse().ToList().ForEach(Sub(x) x.Close()))
        frmMain.Utente = "USER"
        Disconnect()
        If Dev IsNot Nothing Then Dev.Stop()
    End Sub

    <Fact>
    Public Sub Password_WrongRefused_RightMakesExpert()
        UIAsync(Sub() Window._MenuSettings_1.PerformClick())
        Dim apo = Opened(Of frmAPO)()
        ' As USER, confirming the APO dialog asks for a password before anything is written.
        Press(apo.cmd1)
        Dim p = Opened(Of frmPassword)()
        Press(p.cmd1, p.TextBox1, "nope")
        Assert.Equal("Wrong or empty password", MessageShown())
        ' The wrong password leaves the user level unchanged; the second try below, with the right
        ' password, raises it.
        Assert.Equal("USER", frmMain.Utente)
        Press(apo.cmd1)
        p = Opened(Of frmPassword)()
        Press(p.cmd1, p.TextBox1, "expert")
        WaitUntil(Function() UI(Function() Window.lblMode.Text) = "User : EXPERT")
    End Sub

    <Fact>
    Public Sub ModifyPassword_ChecksThenNewOneAccepted()
        Try
            UIAsync(Sub() Window.butPWD.PerformClick())
            Dim m = Opened(Of frmModifyPassword)()
            ' Each case gives the current password, the new password and its repeat, and after
            ' them the words of the message expected.
            For Each s In {"nope x x The current password is wrong", "expert x y The two new passwords differ", "expert new1 new1 Password changed"}
                Dim v = s.Split(" "c)
                Press(m.cmd1, m.TextBox1, v(0), m.TextBox2, v(1), m.TextBox3, v(2))
                Assert.Equal(String.Join(" ", v.Skip(3)), MessageShown())
            Next
            ' The default instance is opened through UIAsync so that it belongs to the program's
            ' thread, where default instances live.
            UIAsync(Sub() PTerminal.My.MyProject.Forms.frmPassword.ShowDialog())
            Dim p = Opened(Of frmPassword)()
            Press(p.cmd1, p.TextBox1, "new1")
            WaitUntil(Function() frmMain.Utente = "EXPERT")
        Finally
            ' The password file is rewritten with the original password even if an assertion
            ' fails, so later tests can still log in.
            GestioneFileDataBase.FileManipulation.EncryptString("expert", PasswordFile, PasswordKey)
        End Try
    End Sub

    <Fact>
    Public Sub Potentiometers_ChangeWords19To22AndBits8To11()
        Dim f = Open(Of frmPot)(20, Window._MenuSettings_0)
        ' Each box is inverted rather than set, so each one flips its own bit whatever it first
        ' showed: four boxes flip bits 8 to 11, giving Xor F00.
        UI(Sub() Array.ForEach({f.CheckBox1, f.CheckBox2, f.CheckBox3, f.CheckBox4}, Sub(c) c.Checked = Not c.Checked))
        Press(f.cmd1, f.TextBox1, "1", f.TextBox2, "2", f.TextBox3, "3", f.TextBox4, "4")
        Reloaded()
        Assert.Equal({1, 2, 3, 4}, Dev.Words.Skip(19).Take(4))
        Assert.Equal(&HA5A5 Xor &HF00, Dev.Words(10))
    End Sub

    <Fact>
    Public Sub Apo_ChangesWord17AndBit5()
        ' Delay 3 with bit 11 set, which no box owns and which must not round the delay up.
        Dim f = Open(Of frmAPO)(21, Window._MenuSettings_1, 12298 Or &H800)
        Assert.Equal(3, UI(Function() f.TrackBar1.Value))
        UI(Sub() f.CheckBox1.Checked = True)
        UI(Sub() f.CheckBox9.Checked = True)
        Press(f.cmd1)
        Reloaded()
        ' The expected 12299 is 14346 without the 2048 of bit 11, plus 1 from the checked boxes.
        Assert.Equal(12298 + 1, Dev.Words(17))
        Assert.Equal(&HA5A5 Xor &H20, Dev.Words(10))
    End Sub

    <Fact>
    Public Sub Advanced_ChangesWordsAndBits_WaitDialogClosesItself()
        Dim f = Open(Of frmAdvanced)(22, Window._MenuSettings_2)
        ' Eight boxes flip eight bits, the set bits of 30CF: 0 to 3, 6, 7, 12 and 13.
        UI(Sub() Array.ForEach({f.CheckBox1, f.CheckBox2, f.CheckBox3, f.CheckBox4, f.CheckBox5, f.CheckBox6, f.CheckBox9, f.CheckBox10}, Sub(c) c.Checked = Not c.Checked))
        Press(f.cmd1, f.TextBox1, "1", f.TextBox2, "2", f.TextBox3, "3", f.TextBox4, "4")
        Opened(Of frmAttesa)()
        Reloaded()
        Assert.Equal({1, 2, 3, 4}, {Dev.Words(16), Dev.Words(25), Dev.Words(8), Dev.Words(9)})
        Assert.Equal(&HA5A5 Xor &H30CF, Dev.Words(10))
    End Sub

    <Fact>
    Public Sub Advanced_ReadsWritesAndCyclicReadsWords()
        Dim f = Open(Of frmAdvanced)(23, Window._MenuSettings_2)
        Press(f.cmdRead, f.TextBox5, "3")
        ' The value "12" for word 3 comes from registers.txt, since Open does not set word 3.
        WaitUntil(Function() UI(Function() f.TextBox6.Text) = "12")
        Press(f.cmdWrite, f.TextBox5, "30", f.TextBox6, "77")
        ' The single-word write is followed by the same reload and checksum check as a dialog
        ' write.
        Reloaded()
        Assert.Equal(77, Dev.Words(30))
        UI(Sub() f.TextBox5.Text = "32")
        UI(Sub() f.CheckBox7.Checked = True)
        Dim shown = Function() UI(Function() String.Join(" ", f.TextBox7.Text, f.TextBox8.Text, f.TextBox9.Text, f.TextBox10.Text))
        WaitUntil(Function() shown() = "16340 8000 20000 32767")
        Dev.Words(33) = 1234
        ' Only the second box follows the change to word 33, so the cyclic read fetches the words
        ' again and does not cache them.
        WaitUntil(Function() shown() = "16340 1234 20000 32767")
        ' The cyclic read is turned off before Dispose closes the dialog.
        UI(Sub() f.CheckBox7.Checked = False)
    End Sub

    <Fact>
    Public Sub UfloAndLams_ChangeWordsAndBits4And14()
        Dim f = Open(Of frmUFLO)(24, Window._MenuSettings_5)
        UI(Sub() f.TextBox2.Text = "2")
        ' Editing TextBox2 sets intP21Mod to 1 at once; after the write, the last line expects it
        ' back at 0.
        Assert.Equal(1, f.intP21Mod)
        UI(Sub() f.Option1.Checked = True)
        UI(Sub() f.Option4.Checked = True)
        Press(f.cmd1, f.TextBox1, "1", f.TextBox3, "3", f.TextBox4, "4", f.TextBox8, "5")
        Opened(Of frmAttesa)()
        Reloaded()
        Assert.Equal({1, 2, 3, 4, 5}, {Dev.Words(14), Dev.Words(21), Dev.Words(23), Dev.Words(24), Dev.Words(18)})
        ' Option1 and Option4 flip bits 4 and 14, which is 4010.
        Assert.Equal(&HA5A5 Xor &H4010, Dev.Words(10))
        Assert.Equal(0, f.intP21Mod)
    End Sub

    <Fact>
    Public Sub NonNumericField_SendsNothing()
        Dim f = Open(Of frmPot)(25, Window._MenuSettings_0)
        Press(f.cmd1, f.TextBox1, "5", f.TextBox2, "12a")
        Assert.Equal("Not a valid number (0 to 65535): 12a", MessageShown())
        ' After the invalid entry FlagComm is still 3, and word 19 keeps its shipped value of
        ' 16000 even though TextBox1 held a valid 5, so the dialog writes nothing at all.
        Assert.Equal(3, frmMain.FlagComm)
        Assert.Equal(16000, Dev.Words(19))
    End Sub
End Class

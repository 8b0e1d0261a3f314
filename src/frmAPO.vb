' Edits two stored configuration words taken from frmMain.udtEEPROM and hands the edited values
' back to frmMain. Load splits the DELAY_SELECT_APO word into eight flag checkboxes (values 1 to
' 128) and a trackbar delay (multiples of 4096), and shows one ADDR_CONF bit as the
' CheckBox9/CheckBox10 pair. The CheckedChanged and TextChanged handlers paint the edited control
' and cmd1 yellow, and only Load resets these colours. cmd1 rebuilds both words, stores them on
' frmMain and sets FlagComm to 5, but only for an EXPERT user when StatComm is 0 and FlagComm is
' 3.
Option Strict Off
Option Explicit On
Public Class frmAPO
    Inherits System.Windows.Forms.Form
    Private intConf As Integer
    Private intAddrConf As UInt16
    Private intDelay As Integer

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click

        ' The password dialog is modal, so the EXPERT check below runs after it closes. Whatever
        ' value frmMain.Utente holds at that point decides whether the save goes ahead.
        If frmMain.Utente = "USER" Then
            frmPassword.ShowDialog()
        End If

        If frmMain.Utente = "EXPERT" Then
            If frmMain.StatComm = 0 Then
                If frmMain.FlagComm = 3 Then

                    ' The word is rebuilt from zero instead of from the loaded value, so bits 8 to
                    ' 11 come out clear whatever was read. Only the eight checkboxes and the delay
                    ' contribute to it.
                    intConf = 0

                    If CheckBox1.Checked = True Then
                        intConf = intConf + 1
                    End If

                    If CheckBox2.Checked = True Then
                        intConf = intConf + 2
                    End If

                    If CheckBox3.Checked = True Then
                        intConf = intConf + 4
                    End If

                    If CheckBox4.Checked = True Then
                        intConf = intConf + 8
                    End If

                    If CheckBox5.Checked = True Then
                        intConf = intConf + 16
                    End If

                    If CheckBox6.Checked = True Then
                        intConf = intConf + 32
                    End If

                    If CheckBox7.Checked = True Then
                        intConf = intConf + 64
                    End If

                    If CheckBox8.Checked = True Then
                        intConf = intConf + 128
                    End If

                    ' Example: with CheckBox1 and CheckBox3 checked and the trackbar at 3, the
                    ' flags give 1 + 4 = 5, the delay gives 3 * 4096 = 12288, and intConf becomes
                    ' 12293.
                    intDelay = TrackBar1.Value
                    intDelay = intDelay * 4096
                    intConf = intConf + intDelay

                    'Bit 5 Address Configuration
                    BitClear(intAddrConf, _CNFG_W_FREE_1)
                    ' The other bits of intAddrConf keep their loaded values. Only CheckBox10 is
                    ' read here; CheckBox9's state does not affect the saved word.
                    If CheckBox10.Checked = True Then
                        BitSet(intAddrConf, _CNFG_W_FREE_1)
                    End If

                    ' Both words are stored on frmMain before FlagComm changes to 5, so they are
                    ' already in place when that flag value is seen.
                    frmMain.intDELAY_SELECT_APO = intConf

                    frmMain.intADDR_CONF = intAddrConf

                    frmMain.FlagComm = 5

                End If
            End If
        End If

    End Sub

    Private Sub frmAPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim result As Boolean

        ' Under Option Strict Off the EEPROM entries are converted implicitly. intAddrConf is
        ' UInt16, so an entry outside 0 to 65535 raises an overflow error here.
        intConf = frmMain.udtEEPROM(DELAY_SELECT_APO)

        intAddrConf = frmMain.udtEEPROM(ADDR_CONF)

        ' The delay is the word's top four bits, so the integer division drops the low 12 bits.
        intDelay = intConf \ 4096

        ' Clearing every box first makes each box show only the stored bits. Boxes that are
        ' already unchecked raise no CheckedChanged event.
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False

        ' BitGet is given positions 0 to 7 for CheckBox1 to CheckBox8. These match the values 1 to
        ' 128 that cmd1_Click adds back on save.
        result = BitGet(intConf, 0)
        If result = True Then
            CheckBox1.Checked = True
        End If

        result = BitGet(intConf, 1)
        If result = True Then
            CheckBox2.Checked = True
        End If


        result = BitGet(intConf, 2)
        If result = True Then
            CheckBox3.Checked = True
        End If

        result = BitGet(intConf, 3)
        If result = True Then
            CheckBox4.Checked = True
        End If

        result = BitGet(intConf, 4)
        If result = True Then
            CheckBox5.Checked = True
        End If

        result = BitGet(intConf, 5)
        If result = True Then
            CheckBox6.Checked = True
        End If

        result = BitGet(intConf, 6)
        If result = True Then
            CheckBox7.Checked = True
        End If

        result = BitGet(intConf, 7)
        If result = True Then
            CheckBox8.Checked = True
        End If

        result = BitGet(intAddrConf, _CNFG_W_FREE_1)
        If result = True Then
            CheckBox10.Checked = True
        Else
            ' The Else branch means exactly one box of the pair is checked after load: CheckBox10
            ' when the bit is set, CheckBox9 when it is clear.
            CheckBox9.Checked = True
        End If

        ' TrackBar.Value throws outside 0 to 15.
        If intDelay > TrackBar1.Maximum Then intDelay = TrackBar1.Maximum

        ' When the new value differs from the current one, this raises ValueChanged, which also
        ' fills TextBox1. The next line still sets the text for the case where the value did not
        ' change, for example 0.
        TrackBar1.Value = intDelay

        TextBox1.Text = TrackBar1.Value

        ' Setting the checkboxes and the text above fires their change handlers, which paint the
        ' controls yellow. These resets must therefore come after them so the form opens with no
        ' edits marked.
        TextBox1.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

        CheckBox1.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox2.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox3.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox4.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox5.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox6.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox7.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox8.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox9.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        CheckBox10.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

        cmd1.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

        ' Example: a stored firmware version of 17 puts "(Default)" beside lblDef17, while 18 or
        ' more puts it beside lblDef18.
        If frmMain.udtEEPROM(VER_FIRM) < 18 Then

            lblDef17.Text = "(Default)"
            lblDef18.Text = ""

        Else

            lblDef18.Text = "(Default)"
            lblDef17.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Scroll covers dragging the trackbar, and ValueChanged below also covers changes made in
    ''' code. Either text update fires TextBox1_TextChanged, which marks the edit.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        TextBox1.Text = TrackBar1.Value
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        TextBox1.Text = TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Each flag handler marks only its own box and the save button. The colour stays yellow until
    ''' the form loads again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        CheckBox1.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        CheckBox2.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        CheckBox3.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        CheckBox4.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        CheckBox5.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        CheckBox6.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        CheckBox7.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        CheckBox8.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' CheckBox9 and CheckBox10 form a pair, so a change to either one highlights both.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        CheckBox9.BackColor = System.Drawing.Color.Yellow
        CheckBox10.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        CheckBox9.BackColor = System.Drawing.Color.Yellow
        CheckBox10.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' The text follows the trackbar, so any delay change marks TextBox1 and cmd1.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox1.BackColor = System.Drawing.Color.Yellow
        cmd1.BackColor = System.Drawing.Color.Yellow
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

End Class

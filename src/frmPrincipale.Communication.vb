Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmPrincipale
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs one step of the device communication state machine chosen by FlagComm. Each case
	''' performs its serial exchanges and then sets FlagComm to the next step: 1 finds the port, 2
	''' loads words 0 to 31, 9 sums the hour counters, and 3 polls. Steps 4 to 7 and 11 to 13 write
	''' values, and 8 and 10 do one-off reads. StatComm is cleared at the start of a step and set to
	''' 1 whenever a reply comes back empty, so it reports whether the last step failed.
	''' </summary>
	Private Sub RefreshData()
        ' The `Case = n` form is a relational case, so it behaves the same as `Case n`.
        Select Case FlagComm
            ' Connection step. It probes the firmware-version word, and the first port that
            ' answers moves the machine to 2.
            Case = 1
                Dim strRispostaFind As String
                ' When intComPortSelect is 0, every serial port name on the machine is tried in
                ' turn. Otherwise only the preselected intComPort is opened.
                If intComPortSelect = 0 Then
                    Dim myPort As String
                    For Each myPort In My.Computer.Ports.SerialPortNames
                        ' Takes the text after the first three characters as the port number, for
                        ' example "COM12" gives Mid "12" and then 12.
                        intComPort = Val(Mid(myPort, 4))
                        If PORT_Open() = True Then
                            StatComm = 0
                            strRispostaFind = CMD_RXNWords(VER_FIRM, 1)
                            ' An empty reply means nothing answered on this port. The port is
                            ' closed before the next name is tried, and FlagComm drops to 0, so it
                            ' is 0 after the loop if no port replied.
                            If strRispostaFind = "" Then
                                StatComm = 1
                                PORT_Close()
                                FlagComm = 0
                                StatComm = 0
                            Else
                                ' Leaving the loop keeps the answering port open for all later
                                ' steps.
                                FlagComm = 2
                                Exit For
                            End If
                        End If
                    Next
                Else
                    If PORT_Open() = True Then
                        StatComm = 0
                        strRispostaFind = CMD_RXNWords(VER_FIRM, 1)
                        ' On the fixed port, a missing reply leaves FlagComm at 1, so the next
                        ' call probes again.
                        If strRispostaFind = "" Then
                            StatComm = 1
                        Else
                            FlagComm = 2
                        End If
                    End If
                End If


            ' Loads the 32-word parameter image by reading eight blocks of four words starting at
            ' addresses 0, 4, 8 and so on up to 28.
            Case = 2
                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_RXNWords(0, 4)
                strRisposta = strRisposta & CMD_RXNWords(4, 4)
                strRisposta = strRisposta & CMD_RXNWords(8, 4)
                strRisposta = strRisposta & CMD_RXNWords(12, 4)
                strRisposta = strRisposta & CMD_RXNWords(16, 4)
                strRisposta = strRisposta & CMD_RXNWords(20, 4)
                strRisposta = strRisposta & CMD_RXNWords(24, 4)
                strRisposta = strRisposta & CMD_RXNWords(28, 4)

                ' The concatenation is empty only if all eight reads failed. A partial failure
                ' yields a shorter string and is caught by the length test below.
                If strRisposta = "" Then
                    StatComm = 1
                Else
                    ' Each word arrives as 4 hex characters, so a complete image is 32 × 4 = 128
                    ' characters. Anything shorter leaves udtEEPROM untouched and FlagComm at 2,
                    ' so the whole load is retried on the next call.
                    If Len(strRisposta) = 128 Then
                        Dim idxVar As Integer
                        For idxVar = 0 To 31
                            ' Word idxVar starts at character idxVar*4+1. For example, word 1 is
                            ' characters 5 to 8, and "00FF" there gives 255.
                            udtEEPROM(idxVar) = CInt("&H" & Mid(strRisposta, idxVar * 4 + 1, 4))
                        Next
                        ' After a successful load, the hour counters are read next (step 9).
                        FlagComm = 9
                    End If
                End If

            ' Cyclic polling step. Words 32 to 35 and the optional user window are read on every
            ' call, while a slower group runs only when SwitchComm3 reaches 6.
            Case = 3

                Dim strRisposta As String
                StatComm = 0

                ' SwitchComm3 is reset to 1 after the slow group. The counter then climbs 2, 3, 4,
                ' 5, 6, so the slow group runs on every fifth call from then on.
                SwitchComm3 = SwitchComm3 + 1
                If SwitchComm3 = 6 Then
                    ' Reads the four status words at 36 to 39 into STAT_0 to STAT_3.
                    strRisposta = CMD_RXNWords(36, 4)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        STAT_0 = CInt("&H" & Mid(strRisposta, 1, 4))
                        STAT_1 = CInt("&H" & Mid(strRisposta, 5, 4))
                        STAT_2 = CInt("&H" & Mid(strRisposta, 9, 4))
                        STAT_3 = CInt("&H" & Mid(strRisposta, 13, 4))
                    End If
                    ' Compares STAT_2 with its last recorded value, whether or not this read
                    ' succeeded. A change sends the machine to step 9 so the hour total is
                    ' refreshed. Step 9 then returns here.
                    If STAT_2 <> STAT_2_Precedente Then
                        FlagComm = 9
                        STAT_2_Precedente = STAT_2
                    End If


                    ' Reads the words at addresses 42 to 45 into intL42 to intL45.
                    strRisposta = CMD_RXNWords(42, 4)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        intL42 = CInt("&H" & Mid(strRisposta, 1, 4))
                        intL43 = CInt("&H" & Mid(strRisposta, 5, 4))
                        ' CInt of a 4-digit hex string yields 0 to 65535. Values with the top bit
                        ' set, which means above 32767, are shown as 0 instead.
                        If intL43 > 32767 Then
                            intL43 = 0
                        End If
                        intL44 = CInt("&H" & Mid(strRisposta, 9, 4))
                        intL45 = CInt("&H" & Mid(strRisposta, 13, 4))
                    End If

                    ' Word 55 and the pair 53 to 54 are read separately from the 42 block.
                    strRisposta = CMD_RXNWords(55, 1)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        intL55 = CInt("&H" & Mid(strRisposta, 1, 4))
                    End If

                    strRisposta = CMD_RXNWords(53, 2)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        intL53 = CInt("&H" & Mid(strRisposta, 1, 4))
                        intL54 = CInt("&H" & Mid(strRisposta, 5, 4))
                    End If

                    SwitchComm3 = 1
                End If

                ' Reads the words at 32 to 35 on every call of this step.
                strRisposta = CMD_RXNWords(32, 4)
                If strRisposta = "" Then
                    StatComm = 1
                Else
                    intL32 = CInt("&H" & Mid(strRisposta, 1, 4))
                    intL33 = CInt("&H" & Mid(strRisposta, 5, 4))
                    intL34 = CInt("&H" & Mid(strRisposta, 9, 4))
                    intL35 = CInt("&H" & Mid(strRisposta, 13, 4))
                End If

                ' When cyclic reading is enabled, four consecutive words are read starting at the
                ' user-chosen intCiclicReadAddress.
                If intCiclicReadEnable > 0 Then
                    strRisposta = CMD_RXNWords(intCiclicReadAddress, 4)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        ' Whichever slot address 26 lands in is decoded with Val instead of CInt.
                        ' Slot 1 is at base 26, slot 2 at base 25, slot 3 at base 24 and slot 4 at
                        ' base 23. Val reads a 4-digit hex string as a signed 16-bit value, so
                        ' "FFFF" gives -1, whereas CInt gives 65535.
                        If intCiclicReadAddress = 26 Then
                            intCiclicRead1 = Val("&H" & Mid(strRisposta, 1, 4))
                        Else
                            intCiclicRead1 = CInt("&H" & Mid(strRisposta, 1, 4))
                        End If
                        If intCiclicReadAddress = 25 Then
                            intCiclicRead2 = Val("&H" & Mid(strRisposta, 5, 4))
                        Else
                            intCiclicRead2 = CInt("&H" & Mid(strRisposta, 5, 4))
                        End If
                        If intCiclicReadAddress = 24 Then
                            intCiclicRead3 = Val("&H" & Mid(strRisposta, 9, 4))
                        Else
                            intCiclicRead3 = CInt("&H" & Mid(strRisposta, 9, 4))
                        End If
                        If intCiclicReadAddress = 23 Then
                            intCiclicRead4 = Val("&H" & Mid(strRisposta, 13, 4))
                        Else
                            intCiclicRead4 = CInt("&H" & Mid(strRisposta, 13, 4))
                        End If
                    End If

                Else
                    intCiclicRead1 = 0
                    intCiclicRead2 = 0
                    intCiclicRead3 = 0
                    intCiclicRead4 = 0
                End If

            ' Writes the first group of parameters (P_VOLT, P_STAB, P_HZ, P_AMP and ADDR_CONF) to
            ' the device. A failed write only sets StatComm and does not stop the later writes.
            Case = 4

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_TXWord(P_VOLT, intP_VOLT)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_STAB, intP_STAB)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_HZ, intP_HZ)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_AMP, intP_AMP)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(ADDR_CONF, intADDR_CONF)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                ' The local copy udtEEPROM is updated after the writes, whether or not they
                ' succeeded. The checksum is computed and sent only once every new value is in
                ' place.
                udtEEPROM(P_VOLT) = intP_VOLT
                udtEEPROM(P_STAB) = intP_STAB
                udtEEPROM(P_HZ) = intP_HZ
                udtEEPROM(P_AMP) = intP_AMP
                udtEEPROM(ADDR_CONF) = intADDR_CONF

                ' The checksum word at ADD_CSUM is written last, after all data words in this
                ' step.
                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                ' Only a fully successful step restores the normal colours on the editing form's
                ' controls.
                If StatComm = 0 Then
                    frmPot.cmd1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmPot.TextBox1.BackColor = System.Drawing.Color.White
                    frmPot.TextBox2.BackColor = System.Drawing.Color.White
                    frmPot.TextBox3.BackColor = System.Drawing.Color.White
                    frmPot.TextBox4.BackColor = System.Drawing.Color.White
                End If

                ' Returning to step 2 reloads the whole 32-word image from the device.
                FlagComm = 2

            ' Writes DELAY_SELECT_APO and ADDR_CONF. It then mirrors both values and sends the
            ' checksum, following the same pattern as step 4.
            Case = 5

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_TXWord(DELAY_SELECT_APO, intDELAY_SELECT_APO)

                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(ADDR_CONF, intADDR_CONF)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                udtEEPROM(DELAY_SELECT_APO) = intDELAY_SELECT_APO
                udtEEPROM(ADDR_CONF) = intADDR_CONF

                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                If StatComm = 0 Then
                    frmAPO.TextBox1.BackColor = System.Drawing.Color.White
                    frmAPO.CheckBox1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox2.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox3.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox4.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox5.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox6.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox7.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox8.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox9.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.CheckBox10.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAPO.cmd1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                End If

                FlagComm = 2

            ' Writes the frmAdvanced parameters (ADDR_CONF, VARIAZ_MAX_VEXT, TEMPO_IN_CORTO,
            ' MULTIF1 and MULTIF2), then mirrors them and sends the checksum.
            Case = 6

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_TXWord(ADDR_CONF, intADDR_CONF)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(VARIAZ_MAX_VEXT, intVARIAZ_MAX_VEXT)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(TEMPO_IN_CORTO, intTEMPO_IN_CORTO)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(MULTIF1, intMULTIF1_)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(MULTIF2, intMULTIF2_)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                udtEEPROM(ADDR_CONF) = intADDR_CONF
                udtEEPROM(VARIAZ_MAX_VEXT) = intVARIAZ_MAX_VEXT
                udtEEPROM(TEMPO_IN_CORTO) = intTEMPO_IN_CORTO
                udtEEPROM(MULTIF1) = intMULTIF1_
                udtEEPROM(MULTIF2) = intMULTIF2_

                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                If StatComm = 0 Then
                    frmAdvanced.cmd1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.TextBox1.BackColor = System.Drawing.Color.White
                    frmAdvanced.TextBox2.BackColor = System.Drawing.Color.White
                    frmAdvanced.TextBox3.BackColor = System.Drawing.Color.White
                    frmAdvanced.TextBox4.BackColor = System.Drawing.Color.White

                    frmAdvanced.CheckBox1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox2.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox3.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox4.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox5.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox6.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox9.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmAdvanced.CheckBox10.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)

                End If
                FlagComm = 2

                ' Show does not block: Mono never fires tmrComm inside its own Tick, so a modal wait
                ' here would never end. FlagComm is already 2, so the next call reloads the settings.
                frmAttesa.Show()

            ' Writes one arbitrary word, intWordData, to intWordAddress, and then refreshes the
            ' checksum.
            Case = 7

                Dim strRisposta As String
                StatComm = 0
                strRisposta = CMD_TXWord(intWordAddress, intWordData)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                ' Only addresses strictly between 0 and ADD_CSUM are copied into udtEEPROM.
                ' Address 0, and addresses at ADD_CSUM or above, are sent to the device but are
                ' not mirrored.
                If intWordAddress > 0 And intWordAddress < ADD_CSUM Then
                    udtEEPROM(intWordAddress) = intWordData
                End If

                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                ' If the write succeeded and the word belongs to frmAdvanced's parameter set, that
                ' form is rebuilt from the updated values.
                If StatComm = 0 Then
                    If intWordAddress = ADDR_CONF Then
                        frmAdvanced.InitForm()
                    ElseIf intWordAddress = VARIAZ_MAX_VEXT Then
                        frmAdvanced.InitForm()
                    ElseIf intWordAddress = TEMPO_IN_CORTO Then
                        frmAdvanced.InitForm()
                    ElseIf intWordAddress = MULTIF1 Then
                        frmAdvanced.InitForm()
                    ElseIf intWordAddress = MULTIF2 Then
                        frmAdvanced.InitForm()
                    End If


                End If
                FlagComm = 2

            ' Reads one word at intWordAddress and shows it in frmAdvanced.TextBox6, then goes
            ' back to polling.
            Case = 8

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_RXNWords(intWordAddress, 1)
                If strRisposta = "" Then
                    StatComm = 1
                Else
                    ' PAR_SOVRAVELOCITA is shown as signed 16-bit through Val, so "FFFF" displays
                    ' as -1. Other addresses are shown unsigned through CInt and are also kept in
                    ' intWordData.
                    If intWordAddress = PAR_SOVRAVELOCITA Then
                        frmAdvanced.TextBox6.Text = CStr(CInt(Val("&H" & Mid(strRisposta, 1, 4))))
                    Else
                        intWordData = CInt("&H" & Mid(strRisposta, 1, 4))
                        frmAdvanced.TextBox6.Text = CStr(intWordData)
                    End If
                End If
                FlagComm = 3

            ' Reads nine hour counters, each made of a TTH and a TTL word, and shows their sum as
            ' hours, minutes and seconds.
            Case = 9

                Dim strRisposta As String
                Dim dblTempSecondi As Double
                StatComm = 0

                ' Each TTH word is read just before its TTL word, so each pair concatenates into
                ' one 8-hex-digit, 32-bit value.
                strRisposta = CMD_RXNWords(TTH_A01, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A01, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A02, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A02, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A03, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A03, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A04, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A04, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A05, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A05, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A06, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A06, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A07, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A07, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A08, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A08, 1)

                strRisposta = strRisposta & CMD_RXNWords(TTH_A12, 1)
                strRisposta = strRisposta & CMD_RXNWords(TTL_A12, 1)

                If strRisposta = "" Then
                    StatComm = 1
                Else
                    ' Nine pairs × 8 characters = 72. If any single read fails, the length check
                    ' fails and the label keeps its previous text.
                    If Len(strRisposta) = 72 Then
                        ' For example, "0001" followed by "2C00" becomes &H00012C00, which is
                        ' 76800 seconds. Each of the nine counters is added the same way.
                        dblTempSecondi = CDbl("&H" & Mid(strRisposta, 1, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 9, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 17, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 25, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 33, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 41, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 49, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 57, 8))
                        dblTempSecondi = dblTempSecondi + CDbl("&H" & Mid(strRisposta, 65, 8))

                        lblHours.Text = SecondsToHMS(dblTempSecondi)
                    End If
                End If
                ' After the hour counters are read, the machine always goes back to the polling
                ' step 3.
                FlagComm = 3

            ' Reads the alarm counters, which are stored as 32-bit pairs of consecutive words,
            ' into udtEEPROMAllarmi.
            Case = 10
                Dim strRisposta As String
                StatComm = 0

                Dim intRead As Integer
                ' Addresses 74 to 120 in steps of 2 give 24 pairs. Pair (intRead-74)/2 fills
                ' indices 0 to 23, for example 120 gives (120-74)/2 = 23.
                For intRead = 74 To 120 Step 2
                    strRisposta = CMD_RXNWords(intRead, 1)
                    strRisposta = strRisposta & CMD_RXNWords(intRead + 1, 1)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        udtEEPROMAllarmi((intRead - 74) / 2) = CDbl("&H" & Mid(strRisposta, 1, 8))
                    End If
                Next

                ' This loop visits 140, 142 and 144 only. The same formula places these pairs at
                ' indices 33, 34 and 35, leaving 24 to 32 unchanged.
                For intRead = 140 To 145 Step 2
                    strRisposta = CMD_RXNWords(intRead, 1)
                    strRisposta = strRisposta & CMD_RXNWords(intRead + 1, 1)
                    If strRisposta = "" Then
                        StatComm = 1
                    Else
                        udtEEPROMAllarmi((intRead - 74) / 2) = CDbl("&H" & Mid(strRisposta, 1, 8))
                    End If
                Next


                FlagComm = 3
            ' Writes the saved parameter copy udtEEPROMCopia back to the device word by word, for
            ' words 1 to 30.
            Case = 11

                Dim strRisposta As String
                StatComm = 0

                Dim intVar As Integer

                ' Word 0 is not sent. The checksum word is sent separately, after the mirror is
                ' refreshed.
                For intVar = 1 To 30
                    strRisposta = CMD_TXWord(intVar, udtEEPROMCopia(intVar))
                    If strRisposta = "" Then
                        StatComm = 1
                    End If
                Next

                For intVar = 1 To 30
                    udtEEPROM(intVar) = udtEEPROMCopia(intVar)
                Next

                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                ' EEpProg is set to 1 only when every write, including the checksum, got a reply.
                If StatComm = 0 Then
                    EEpProg = 1
                End If

                FlagComm = 2

            ' Writes the frmUFLO parameters and then mirrors them and sends the checksum. Note
            ' that P_HZ is taken from intPHZ here, not from intP_HZ as in steps 4 and 13.
            Case = 12

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_TXWord(LIMITE_VOUT, intLIMITE_VOUT)

                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_HZ, intPHZ)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(PENDENZA_VF, intPENDENZA_VF)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(RAMP_START, intRAMP_START)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(STEP_SP_VAR, intSTEP_SP_VAR)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(ADDR_CONF, intADDR_CONF)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                udtEEPROM(LIMITE_VOUT) = intLIMITE_VOUT
                udtEEPROM(P_HZ) = intPHZ
                udtEEPROM(PENDENZA_VF) = intPENDENZA_VF
                udtEEPROM(RAMP_START) = intRAMP_START
                udtEEPROM(STEP_SP_VAR) = intSTEP_SP_VAR
                udtEEPROM(ADDR_CONF) = intADDR_CONF


                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                If StatComm = 0 Then
                    frmUFLO.cmd1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.TextBox1.BackColor = System.Drawing.Color.White
                    frmUFLO.TextBox2.BackColor = System.Drawing.Color.White
                    frmUFLO.TextBox3.BackColor = System.Drawing.Color.White
                    frmUFLO.TextBox4.BackColor = System.Drawing.Color.White
                    frmUFLO.TextBox8.BackColor = System.Drawing.Color.White
                    frmUFLO.Option1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.Option2.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.Option3.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.Option4.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.GroupBox1.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    frmUFLO.GroupBox2.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
                    ' intP21Mod is cleared only after a successful write, so a failed write leaves
                    ' frmUFLO's modified flag in place.
                    frmUFLO.intP21Mod = 0
                End If

                FlagComm = 2

                frmAttesa.Show()

            ' Writes the same five words as step 4, plus one extra word at intWordAddress, and
            ' then sends the checksum.
            Case = 13

                Dim strRisposta As String
                StatComm = 0

                strRisposta = CMD_TXWord(P_VOLT, intP_VOLT)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_STAB, intP_STAB)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_HZ, intP_HZ)
                If strRisposta = "" Then
                    StatComm = 1
                End If
                strRisposta = CMD_TXWord(P_AMP, intP_AMP)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(ADDR_CONF, intADDR_CONF)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                strRisposta = CMD_TXWord(intWordAddress, intWordData)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                udtEEPROM(P_VOLT) = intP_VOLT
                udtEEPROM(P_STAB) = intP_STAB
                udtEEPROM(P_HZ) = intP_HZ
                udtEEPROM(P_AMP) = intP_AMP
                udtEEPROM(ADDR_CONF) = intADDR_CONF
                ' Unlike step 7, the extra word is mirrored into udtEEPROM without any check on
                ' its address range.
                udtEEPROM(intWordAddress) = intWordData

                strRisposta = CMD_TXWord(ADD_CSUM, CalChecksumEEprom)
                If strRisposta = "" Then
                    StatComm = 1
                End If

                ' Returning to step 2 reloads the device image so that the local copy matches what
                ' was written.
                FlagComm = 2

                frmAttesa.Show()

        End Select
    End Sub
End Class

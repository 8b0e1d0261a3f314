' Turns the instrument's raw status words (STAT_0, STAT_1, STAT_2), the udtEEPROM configuration
' array and the intL32 to intL55 readings into the main window's console: voltage, frequency,
' current and reference values, two needle dials, four potentiometer readouts, and communication
' and alarm LEDs. RefreshDesktop drives this and writes its results back into form-level fields
' such as Volts, Hertz, RifHertz, Amp and AmpThreshold. It calls SetLancetta_1 and SetLancetta_2,
' which redraw a dial needle onto a fresh bitmap each time. SecondsToHMS and CalChecksumEEprom are
' separate helpers that share none of this state.
#Region " Imports "
Imports System.Drawing.Drawing2D

#End Region

Partial Friend Class frmPrincipale
    Inherits System.Windows.Forms.Form

#Region " Subprocedure "

    ''' <summary>
    ''' Splits a seconds count into "H:MM.SS" text; for example, 3725 gives hours 1, minutes 125 \
    ''' 60 = 2 and seconds 5, so the result is "1:02.05". Minutes and seconds are separated by a
    ''' dot, not a colon.
    ''' </summary>
    Private Function SecondsToHMS(ByRef secondi As Double) As String

        Dim hours, minutes, seconds As Integer
        ' assegna i dati da visualizzare                         
        hours = secondi \ 3600
        ' Dropping whole hours first keeps minutes in the range 0 to 59.
        minutes = (secondi Mod 3600) \ 60
        seconds = secondi Mod 3600 Mod 60

        ' "#####0" shows at least one hour digit and never pads the hours, while minutes and
        ' seconds are always padded to two digits.
        SecondsToHMS = Format(hours, "#####0") & ":" & _
                        Format(minutes, "00") & "." & _
                        Format(seconds, "00")


    End Function

    ''' <summary>
    ''' Sums EEPROM words 1 through 30 (word 0 is left out) into the function's own return variable,
    ''' which starts at 0.
    ''' </summary>
    Private Function CalChecksumEEprom() As Integer
        Dim intK As Integer

        For intK = 1 To 30
            CalChecksumEEprom = CalChecksumEEprom + udtEEPROM(intK)
        Next intK

        ' The "&H" prefix makes CInt read the text from CharWord as a hexadecimal literal, so the
        ' checksum is the number that hex text stands for.
        CalChecksumEEprom = CInt("&H" + PTerminal.SerialComm.CharWord(CalChecksumEEprom))

    End Function

    ''' <summary>
    ''' Rebuilds every console value and indicator from the current shared state, so it has to run
    ''' after the status words and EEPROM copy have been updated.
    ''' </summary>
    Private Sub RefreshDesktop()

        Dim bWertVar As Boolean


        If Utente = "USER" Then
            lblMode.Text = "User : NORMAL"
        Else
            lblMode.Text = "User : EXPERT"
        End If

        Volts = GetVolts(STAT_0)              ' Calcolo tensione
        Voltsx10 = GetVoltsx10(STAT_0)        ' calcolo valore centesimale della tensione

        ' Cauclo riferimento tensione
        If intL44 > 0 Then
            ' Reference voltage scales Volts by the ratio intL43 / intL44; the guard stops a zero
            ' or negative divisor and shows 0 instead.
            RifVolts = Volts * (intL43 / intL44)
        Else
            RifVolts = 0
        End If

        ' Calcolo dei Hertz da visualizzare sul quadrante                        
        bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_JUMP_5060)

        ' When the jump bit is set, the 50/60 Hz choice follows live status bit 15 of STAT_2;
        ' otherwise it comes from the stored config bit _CNFG_W_VAL_J5060.
        If bWertVar = True Then
            ' Impostazione sicazzo
            bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 15)
            If bWertVar = True Then
                int5060HZ = 60
            Else
                int5060HZ = 50
            End If
        Else
            bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_VAL_J5060)
            If bWertVar = True Then
                int5060HZ = 60
            Else
                int5060HZ = 50
            End If

        End If


        lblJpHz.Text = "SET-UP  " & int5060HZ & "Hz"

        ' STAT_1 holds tenths of a hertz, so 500 becomes 50.0 Hz; Hertzx10 keeps the raw value for
        ' the label.
        Hertz = STAT_1 / 10
        Hertzx10 = STAT_1


        ' The reference frequency maps a 0 to 32767 value onto 40 to 50 Hz for a 50 Hz setting, or
        ' 48 to 60 Hz for 60 Hz. With config bit TRIM2 set, the live pot value intL34 is used;
        ' otherwise the stored P_HZ is used. For example, intL34 = 16384 at 50 Hz gives about
        ' 45.0.
        If Hertz > 0 Then
            If int5060HZ = 50 Then
                bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM2) 'controlla crossarea 50-60
                If bWertVar = True Then
                    RifHertz = 40 + (intL34 * 10 / 32767)
                Else
                    RifHertz = 40 + (udtEEPROM(P_HZ) * 10 / 32767)
                End If

            Else
                bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM2) 'controlla crossarea50 60
                If bWertVar = True Then
                    RifHertz = 48 + (intL34 * 12) / 32767
                Else
                    RifHertz = 48 + (udtEEPROM(P_HZ) * 12 / 32767)
                End If

            End If


        Else
            RifHertz = 0
        End If


        ' A full-scale reading of 32767 is 100 %, so 16384 shows about 50 %.
        Amp = intL45 * 100 / 32767  'corretto 5a 16 bit

        AmpInt = intL45

        ' On firmware below 15, config bit TRIM3 chooses the live pot value intL35 or the stored
        ' P_AMP as the threshold; newer firmware always takes intL55.
        If udtEEPROM(VER_FIRM) < 15 Then
            bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM3)
            If bWertVar = True Then
                AmpThreshold = intL35 * 100 / 32767           ' Sogliazzo corretto 5a 16 bit
                AmpThresholdInt = intL35

            Else
                AmpThreshold = udtEEPROM(P_AMP) * 100 / 32767
                AmpThresholdInt = udtEEPROM(P_AMP)

            End If
        Else
            AmpThreshold = intL55 * 100 / 32767           ' Sogliazzo corretto 16 bit
            AmpThresholdInt = intL55
        End If



        ' visualizza i dati sulla console 
        SetLancetta_1(Volts)
        lblVOLT.Text = Format(Voltsx10 / 10, "##0.0")

        SetLancetta_2(Hertz)
        lblHertz.Text = Format(Hertzx10 / 10, "##0.0")

        ' Str puts a leading space before positive numbers, and the value is shown unrounded.
        lblAmp1.Text = Str(Amp) & " %"

        lblAmp.Text = Str(AmpThreshold) & " %"


        ' DISEGNA CARICO
        ' ***************************************************************************************************************
        If StatComm = 0 AndAlso FlagComm = 3 Then
            ' The load graphs are redrawn only while communication reports no error (StatComm 0)
            ' and FlagComm is 3.
            DisegnaGrafico1()
            DisegnaGrafico2()
            DisegnaGrafico3()


        End If
        ' ***************************************************************************************************************

        If optPotPerc.Checked = True Then

            ' Visualizza percentuale della custodia posato su ciascun potenziometro
            If intL32 > 32680 Then
                ' Percent mode: readings above 32680 clamp to 100 %; below that, integer division
                ' truncates, so 16384 gives 1638400 \ 32767 = 50 %.
                lblPot1.Text = "100 %"
            Else
                lblPot1.Text = intL32 * 100 \ 32767 & " %"
            End If

            If intL33 > 32680 Then
                lblPot2.Text = "100 %"
            Else
                lblPot2.Text = intL33 * 100 \ 32767 & " %"
            End If

            If intL34 > 32680 Then
                lblPot3.Text = "100 %"
            Else
                lblPot3.Text = intL34 * 100 \ 32767 & " %"
            End If

            If intL35 > 32680 Then
                lblPot4.Text = "100 %"
            Else
                lblPot4.Text = intL35 * 100 \ 32767 & " %"
            End If

        ElseIf optPotInt.Checked = True Then

            ' Visualizza VALORI INTERI SU OGNIUNO DEI DUE PORTI
            lblPot1.Text = intL32

            lblPot2.Text = intL33

            lblPot3.Text = intL34

            lblPot4.Text = intL35

        Else


            ' proporzionale su 8
            If intL32 < 80 Then
                ' Scale mode shows 1.0 below 80 and 11.0 above 32680. In between, (20 +
                ' x*80/32680)/10 runs from about 2.0 to 10.0, so 16340 gives (20+40)/10 = 6.0;
                ' both ends jump past that range.
                lblPot1.Text = Format(1, "#0.0")
            ElseIf intL32 > 32680 Then
                lblPot1.Text = Format(11, "#0.0")
            Else
                lblPot1.Text = Format((20 + (intL32 * 80) / 32680) / 10, "#0.0")
            End If

            If intL33 < 80 Then
                lblPot2.Text = Format(1, "#0.0")
            ElseIf intL33 > 32680 Then
                lblPot2.Text = Format(11, "#0.0")
            Else
                lblPot2.Text = Format((20 + (intL33 * 80) / 32680) / 10, "#0.0")
            End If

            If intL34 < 80 Then
                lblPot3.Text = Format(1, "#0.0")
            ElseIf intL34 > 32680 Then
                lblPot3.Text = Format(11, "#0.0")
            Else
                lblPot3.Text = Format((20 + (intL34 * 80) / 32680) / 10, "#0.0")
            End If

            If intL35 < 80 Then
                lblPot4.Text = Format(1, "#0.0")
            ElseIf intL35 > 32680 Then
                lblPot4.Text = Format(11, "#0.0")
            Else
                lblPot4.Text = Format((20 + (intL35 * 80) / 32680) / 10, "#0.0")
            End If

        End If

        ' Knob positions use the same cut-offs: 0 below 80, 100 above 32680, and otherwise 10 +
        ' x*80/32680 (about 10 to 90), so 16340 gives 50.
        If intL32 < 80 Then
            SetPotenziometro0(0)
        ElseIf intL32 > 32680 Then
            SetPotenziometro0(100)
        Else
            SetPotenziometro0(10 + (intL32 * 80) / 32680)
        End If

        If intL33 < 80 Then
            SetPotenziometro1(0)
        ElseIf intL33 > 32680 Then
            SetPotenziometro1(100)
        Else
            SetPotenziometro1(10 + (intL33 * 80) / 32680)
        End If


        If intL34 < 80 Then
            SetPotenziometro2(0)
        ElseIf intL34 > 32680 Then
            SetPotenziometro2(100)
        Else
            SetPotenziometro2(10 + (intL34 * 80) / 32680)
        End If

        If intL35 < 80 Then
            SetPotenziometro3(0)
        ElseIf intL35 > 32680 Then
            SetPotenziometro3(100)
        Else
            SetPotenziometro3(10 + (intL35 * 80) / 32680)
        End If


        ' stat 10  	Presenza potenziometri optional
        ' 0-7   	tipo terminale
        ' 8     PO1
        ' 9     PO2
        ' 10    PO3
        ' 11    PO4

        '********************************potenziometriiiiiiiii
        bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM0)
        ' Each pot icon follows its TRIM config bit; TRIM2 and TRIM3 are the same bits that choose
        ' live intL34 and intL35 above.
        If bWertVar = True Then
            _picPot_0.BackgroundImage = picPotON.BackgroundImage
        Else
            _picPot_0.BackgroundImage = picPotOFF.BackgroundImage
        End If

        bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM1)
        If bWertVar = True Then
            _picPot_1.BackgroundImage = picPotON.BackgroundImage
        Else
            _picPot_1.BackgroundImage = picPotOFF.BackgroundImage
        End If

        bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM2)
        If bWertVar = True Then
            _picPot_2.BackgroundImage = picPotON.BackgroundImage
        Else
            _picPot_2.BackgroundImage = picPotOFF.BackgroundImage
        End If

        bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(ADDR_CONF), _CNFG_W_TRIM3)
        If bWertVar = True Then
            _picPot_3.BackgroundImage = picPotON.BackgroundImage
        Else
            _picPot_3.BackgroundImage = picPotOFF.BackgroundImage
        End If

        ' The button caption set here is tested again further down to decide whether to show the
        ' instrument type.
        If FlagComm > 1 Then
            cmdComm.Text = "Disconnect"
            shpLedCom1.Image = picLedVerde.Image
        Else
            cmdComm.Text = "Connect"
            shpLedCom1.Image = picLedGiallo.Image
        End If

        ' A good StatComm clears ErrComm before the ErrComm check below, so the third LED also
        ' turns green whenever StatComm is 0.
        If StatComm = 0 Then
            ErrComm = 0
            shpLedCom2.Image = picLedVerde.Image

        Else
            shpLedCom2.Image = picLedRosso.Image
        End If

        If ErrComm = 0 Then
            shpLedCom3.Image = picLedVerde.Image
        Else
            shpLedCom3.Image = picLedRosso.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 0)             ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm1.Image = picLedRosso.Image
        Else
            picLedAlarm1.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 1)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm2.Image = picLedRosso.Image
        Else
            picLedAlarm2.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 2)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm3.Image = picLedRosso.Image
        Else
            picLedAlarm3.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 3)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm4.Image = picLedRosso.Image
        Else
            picLedAlarm4.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 4)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm5.Image = picLedRosso.Image
        Else
            picLedAlarm5.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 5)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm6.Image = picLedRosso.Image
        Else
            picLedAlarm6.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 6)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm7.Image = picLedRosso.Image
        Else
            picLedAlarm7.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 7)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm11.Image = picLedRosso.Image
        Else
            picLedAlarm11.Image = picLedGrigio.Image
        End If



        ' Bit 11 lights green, unlike the red alarm bits 0 to 7, 12 and 13; STAT_2 bits 8 to 10
        ' are not shown here.
        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 11)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm8.Image = picLedVerde.Image
        Else
            picLedAlarm8.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 12)              ' Stato allarmi

        If bWertVar = True Then
            picLedAlarm9.Image = picLedRosso.Image
        Else
            picLedAlarm9.Image = picLedGrigio.Image
        End If

        bWertVar = PTerminal.SerialComm.BitGet(STAT_2, 13)              ' Stato allarmi
        If bWertVar = True Then
            picLedAlarm10.Image = picLedRosso.Image
        Else
            picLedAlarm10.Image = picLedGrigio.Image
        End If


        ' With no alarm bits set, LED 12 turns red only on even seconds and only while the link is
        ' up with SwitchComm3 above 0, so it blinks across refreshes. If STAT_2 is 0 on an even
        ' second but the link test fails, the image is left as it was.
        If STAT_2 = 0 And Second(Now) Mod 2 = 0 Then
            If StatComm = 0 AndAlso FlagComm = 3 AndAlso SwitchComm3 > 0 Then
                picLedAlarm12.Image = picLedRosso.Image
            End If
        Else
            picLedAlarm12.Image = picLedGrigio.Image
        End If


        ' The type is worked out only while the caption is "Disconnect", which means FlagComm > 1
        ' above; otherwise the label is cleared.
        If cmdComm.Text = "Disconnect" Then
            ' verifica se Display LCD
            If udtEEPROM(VER_FIRM) > 20 Then
                ' Only firmware above 20 checks the exact CONFIG_SW1 values &H4412 and &H4B12 for
                ' DER2; otherwise bit DER1 chooses between DER1 and DSR.
                If udtEEPROM(CONFIG_SW1) = &H4412 Or udtEEPROM(CONFIG_SW1) = &H4B12 Then
                    strTipoStrumento = "DER2"
                    lblTipo.Text = strTipoStrumento
                Else
                    bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(CONFIG_SW1), DER1)        ' Strumento Det. Rel3
                    If bWertVar = True Then
                        strTipoStrumento = "DER1"
                        lblTipo.Text = strTipoStrumento
                    Else
                        strTipoStrumento = "DSR"
                        lblTipo.Text = strTipoStrumento
                    End If

                End If
            Else
                bWertVar = PTerminal.SerialComm.BitGet(udtEEPROM(CONFIG_SW1), DER1)        ' Strumento Det. Rel3
                If bWertVar = True Then
                    strTipoStrumento = "DER1"
                    lblTipo.Text = strTipoStrumento
                Else
                    strTipoStrumento = "DSR"
                    lblTipo.Text = strTipoStrumento
                End If

            End If


        Else
            lblTipo.Text = ""
        End If

        lblAddress.Text = "Addr: " & udtEEPROM(ADDR_SLAVE)

    End Sub

#End Region


    Private Sub SetLancetta_1(ByRef intPosLancetta As Short)

        Dim bmpDraw As Bitmap
        Dim grDraw As Graphics

        Dim widBMP As Integer
        Dim hghBMP As Integer

        Dim centroX1 As Short
        Dim centroY1 As Short

        Dim ScalaMax As Short
        Dim Lunghezza As Short

        Dim Penna As Pen
        Dim Angolo As Single

        widBMP = picGouge1.Width
        hghBMP = picGouge1.Height

        bmpDraw = New Bitmap(widBMP, hghBMP)

        grDraw = System.Drawing.Graphics.FromImage(bmpDraw)

        Penna = New System.Drawing.Pen(Color.Red, 4)

        centroX1 = 64
        centroY1 = 72


        ' Scale settings 0 and 2 use the 600 dial face with a ScalaMax of 1000; any other setting
        ' uses the 300 face with a ScalaMax of 500.
        If intScalaVolt = 0 Or intScalaVolt = 2 Then 'corretto
            picGouge1.BackgroundImage = picFondoscalaVolt600.BackgroundImage
            ScalaMax = 1000
        Else
            picGouge1.BackgroundImage = picFondoscalaVolt300.BackgroundImage
            ScalaMax = 500
        End If

        Lunghezza = 55


        ' The angle is pos*PI/ScalaMax - 0.8*PI, a 180 degree sweep. A position of 0 sits at -144
        ' degrees, 0.3*ScalaMax points straight up (with ScalaMax 1000, 300 gives an end point of
        ' (64,17)) and ScalaMax sits at +36 degrees. Out-of-range positions are not clamped.
        Angolo = intPosLancetta * (PI / ScalaMax) - (PI / 2) - (3 * PI / 10)


        Lancetta1_X1 = centroX1
        Lancetta1_Y1 = centroY1

        ' Screen y grows downward. For angles from -PI to PI both branches give centre +
        ' Lunghezza*sin, so negative angles place the tip above the centre.
        If Angolo < PI And Angolo >= 0 Then
            Lancetta1_Y2 = centroY1 + Math.Abs(Lunghezza * Math.Sin(Angolo))
        Else
            Lancetta1_Y2 = centroY1 - Math.Abs(Lunghezza * Math.Sin(Angolo))
        End If


        ' For a position of 0, cos(-144 degrees) = -0.809 gives an X2 of about 19.5, and Y2 is
        ' about 39.7, so the tip is up and to the left.
        Lancetta1_X2 = centroX1 + Lunghezza * Math.Cos(Angolo)

        grDraw.SmoothingMode = SmoothingMode.AntiAlias

        grDraw.DrawLine(Penna, Lancetta1_X1, Lancetta1_Y1, Lancetta1_X2, Lancetta1_Y2)
        grDraw.Dispose()
        Penna.Dispose()

        ' The old bitmap is disposed before it is replaced, so repeated refreshes do not pile up
        ' undisposed images; Refresh then repaints at once.
        If picGouge1.Image IsNot Nothing Then picGouge1.Image.Dispose()
        picGouge1.Image = bmpDraw

        picGouge1.Refresh()

    End Sub


    ''' <summary>
    ''' Same needle drawing as SetLancetta_1, on picGouge2, with its end points kept in the
    ''' Lancetta2 fields.
    ''' </summary>
    Private Sub SetLancetta_2(ByRef intPosLancetta As Short)

        Dim bmpDraw As Bitmap
        Dim grDraw As Graphics

        Dim widBMP As Integer
        Dim hghBMP As Integer

        Dim centroX2 As Short
        Dim centroY2 As Short

        Dim ScalaMax As Short
        Dim Lunghezza As Short

        Dim Penna As Pen
        Dim Angolo As Single

        widBMP = picGouge2.Width
        hghBMP = picGouge2.Height

        bmpDraw = New Bitmap(widBMP, hghBMP)

        grDraw = System.Drawing.Graphics.FromImage(bmpDraw)
        Penna = New System.Drawing.Pen(Color.Red, 4)

        centroX2 = 64
        centroY2 = 72

        ' The fixed ScalaMax of 125 places 0 Hz at -144 degrees, 37.5 Hz straight up and 125 Hz at
        ' +36 degrees.
        ScalaMax = 125

        Lunghezza = 55


        ' For 50 Hz the angle is 0.4*PI - 0.8*PI = -72 degrees, which puts the tip at about
        ' (81,20).
        Angolo = intPosLancetta * (PI / ScalaMax) - (PI / 2) - (3 * PI / 10)


        Lancetta2_X1 = centroX2
        Lancetta2_Y1 = centroY2

        If Angolo < PI And Angolo >= 0 Then
            Lancetta2_Y2 = centroY2 + Math.Abs(Lunghezza * Math.Sin(Angolo))
        Else
            Lancetta2_Y2 = centroY2 - Math.Abs(Lunghezza * Math.Sin(Angolo))
        End If


        Lancetta2_X2 = centroX2 + Lunghezza * Math.Cos(Angolo)

        grDraw.SmoothingMode = SmoothingMode.AntiAlias

        grDraw.DrawLine(Penna, Lancetta2_X1, Lancetta2_Y1, Lancetta2_X2, Lancetta2_Y2)
        grDraw.Dispose()
        Penna.Dispose()

        If picGouge2.Image IsNot Nothing Then picGouge2.Image.Dispose()
        picGouge2.Image = bmpDraw

        picGouge2.Refresh()

    End Sub


End Class

' Builds three plain-text reports in the txtData box of frmPrincipale from word arrays held on
' frmMain: a full parameter listing, a settings-only listing and an alarm log. Each Sub overwrites
' the box with its first assignment and then appends one CRLF-terminated line per statement, so
' whatever the box held before is lost. The two parameter listings print each word of udtEEPROM as
' a five-digit zero-padded number next to its index and a tab-separated label. They also choose
' two of those labels from the word at VER_FIRM. The alarm log reads udtEEPROMAllarmi in groups of
' three and takes the running hours from lblHours, so both must be filled before it is called.
Option Strict Off
Option Explicit On

Namespace GestioneFile
''' <summary>
''' Holds only Shared subs and keeps no state of its own; all input and output go through frmMain
''' and frmPrincipale.
''' </summary>
Public Class TextEditing

    ''' <summary>
    ''' Writes a header of percent-prefixed lines, then one line for each index 0 to 30 of
    ''' udtEEPROM, laid out as index, space, five-digit value, space, tab, label. For example, a
    ''' word of 42 at index 19 comes out as "19 00042", then a tab and "Voltage setting".
    ''' </summary>
    Public Shared Sub CreaAllData()
        Dim DataPresa As String

        ' The slash in the pattern is the current culture's date separator placeholder, so on a
        ' culture that uses dots the date prints with dots. The two spaces before the hour are
        ' literal, and HH gives a 24-hour clock.
        DataPresa = System.DateTime.Now.ToString("dd/MM/yyyy  HH:mm")

        ' Plain assignment, not concatenation, clears any earlier report before the header starts.
        frmPrincipale.txtData.Text = "% DALVERO S.p.A." & vbCrLf

        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Digital Regulators for Synchronous Alternators DSR/DER1" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Configuration and Settings File" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Date: " & DataPresa & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Note: " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% ATTENTION: Refer to manual for text formatting" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        ' Format pads to five digits but never cuts longer values, so 123456 prints all six digits
        ' and pushes the label right, and a negative value gets a leading minus before the five
        ' digits. The blank before each label is followed by a literal tab character inside the
        ' string.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "00 " & Format(frmMain.udtEEPROM(0), "00000") & " 	Firmware revision" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "01 " & Format(frmMain.udtEEPROM(1), "00000") & " 	ModBus slave address" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "02 " & Format(frmMain.udtEEPROM(2), "00000") & " 	Software configuration" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "03 " & Format(frmMain.udtEEPROM(3), "00000") & " 	Serial number, high part" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "04 " & Format(frmMain.udtEEPROM(4), "00000") & " 	Serial number, low part" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "05 " & Format(frmMain.udtEEPROM(5), "00000") & " 	RMS sensing calibration" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "06 " & Format(frmMain.udtEEPROM(6), "00000") & " 	AVG sensing calibration" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "07 " & Format(frmMain.udtEEPROM(7), "00000") & " 	Measured voltage calibration" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "08 " & Format(frmMain.udtEEPROM(8), "00000") & " 	Start-up current limit time" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "09 " & Format(frmMain.udtEEPROM(9), "00000") & " 	Start-up current limit level" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "10 " & Format(frmMain.udtEEPROM(10), "00000") & " 	Configuration word" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "11 " & Format(frmMain.udtEEPROM(11), "00000") & " 	Shift to Left proportional gain" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "12 " & Format(frmMain.udtEEPROM(12), "00000") & " 	Shift to Left integral gain" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "13 " & Format(frmMain.udtEEPROM(13), "00000") & " 	Coefficient tieing Ki to Kp" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "14 " & Format(frmMain.udtEEPROM(14), "00000") & " 	Vout / Vaux Ratio" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "15 " & Format(frmMain.udtEEPROM(15), "00000") & " 	Reference equivalent to Vext" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "16 " & Format(frmMain.udtEEPROM(16), "00000") & " 	Limitation of Vext Variation" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "17 " & Format(frmMain.udtEEPROM(17), "00000") & " 	APO delay & alarm settings" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "18 " & Format(frmMain.udtEEPROM(18), "00000") & " 	Step limitation reference" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "19 " & Format(frmMain.udtEEPROM(19), "00000") & " 	Voltage setting" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "20 " & Format(frmMain.udtEEPROM(20), "00000") & " 	Stability" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "21 " & Format(frmMain.udtEEPROM(21), "00000") & " 	Freq. threshold +-10% freq.nom." & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "22 " & Format(frmMain.udtEEPROM(22), "00000") & " 	Over-excitation threshold" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "23 " & Format(frmMain.udtEEPROM(23), "00000") & " 	V/F Slope" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "24 " & Format(frmMain.udtEEPROM(24), "00000") & " 	V/F curve slope at start up" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "25 " & Format(frmMain.udtEEPROM(25), "00000") & " 	Short circuit time" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "26 " & Format(frmMain.udtEEPROM(26), "00000") & " 	Overspeed threshold" & vbCrLf
        ' The label for index 27 depends on the word at VER_FIRM: below 18 it reads shutdown
        ' threshold, and at 18 or above it reads under excitation threshold. Only the text
        ' changes; the same word is printed either way.
        If frmMain.udtEEPROM(VER_FIRM) < 18 Then
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "27 " & Format(frmMain.udtEEPROM(27), "00000") & " 	Shutdown threshold" & vbCrLf
        Else
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "27 " & Format(frmMain.udtEEPROM(27), "00000") & " 	Under excitation threshold" & vbCrLf
        End If
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "28 " & Format(frmMain.udtEEPROM(28), "00000") & " 	Ki Over-excitation regulator" & vbCrLf
        ' Same VER_FIRM test as for index 27, here switching the label of index 29 between the Kp
        ' regulator text and the AMP/F slope text.
        If frmMain.udtEEPROM(VER_FIRM) < 18 Then
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "29 " & Format(frmMain.udtEEPROM(29), "00000") & " 	Kp Over-excitation regulator" & vbCrLf
        Else
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "29 " & Format(frmMain.udtEEPROM(29), "00000") & " 	AMP/F Slope" & vbCrLf
        End If
        ' Index 30 is the last line, and the text ends with a CRLF.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "30 " & Format(frmMain.udtEEPROM(30), "00000") & " 	Thermal dispersion coefficient" & vbCrLf


    End Sub

    ''' <summary>
    ''' Same header style and line layout as CreaAllData, but with the title "Settings File" and
    ''' only indices 10 to 30, so indices 0 to 9 never appear in this report.
    ''' </summary>
    Public Shared Sub CreaSettingsData()
        Dim DataPresa As String

        DataPresa = System.DateTime.Now.ToString("dd/MM/yyyy  HH:mm")

        frmPrincipale.txtData.Text = "% DALVERO S.p.A." & vbCrLf

        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Digital Regulators for Synchronous Alternators DSR/DER1" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Settings File" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Date: " & DataPresa & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% Note: " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% ATTENTION: Refer to manual for text formatting" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "% " & vbCrLf
        ' The listing starts at index 10. From here to the end, the lines match CreaAllData word
        ' for word, so a label changed in one Sub must be changed in the other to keep the two
        ' reports consistent.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "10 " & Format(frmMain.udtEEPROM(10), "00000") & " 	Configuration word" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "11 " & Format(frmMain.udtEEPROM(11), "00000") & " 	Shift to Left proportional gain" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "12 " & Format(frmMain.udtEEPROM(12), "00000") & " 	Shift to Left integral gain" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "13 " & Format(frmMain.udtEEPROM(13), "00000") & " 	Coefficient tieing Ki to Kp" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "14 " & Format(frmMain.udtEEPROM(14), "00000") & " 	Vout / Vaux Ratio" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "15 " & Format(frmMain.udtEEPROM(15), "00000") & " 	Reference equivalent to Vext" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "16 " & Format(frmMain.udtEEPROM(16), "00000") & " 	Limitation of Vext Variation" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "17 " & Format(frmMain.udtEEPROM(17), "00000") & " 	APO delay & alarm settings" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "18 " & Format(frmMain.udtEEPROM(18), "00000") & " 	Step limitation reference" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "19 " & Format(frmMain.udtEEPROM(19), "00000") & " 	Voltage setting" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "20 " & Format(frmMain.udtEEPROM(20), "00000") & " 	Stability" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "21 " & Format(frmMain.udtEEPROM(21), "00000") & " 	Freq. threshold +-10% freq.nom." & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "22 " & Format(frmMain.udtEEPROM(22), "00000") & " 	Over-excitation threshold" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "23 " & Format(frmMain.udtEEPROM(23), "00000") & " 	V/F Slope" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "24 " & Format(frmMain.udtEEPROM(24), "00000") & " 	V/F curve slope at start up" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "25 " & Format(frmMain.udtEEPROM(25), "00000") & " 	Short circuit time" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "26 " & Format(frmMain.udtEEPROM(26), "00000") & " 	Overspeed threshold" & vbCrLf
        ' Same VER_FIRM test as in CreaAllData; the word is read from udtEEPROM to choose the
        ' label even though this report does not print it.
        If frmMain.udtEEPROM(VER_FIRM) < 18 Then
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "27 " & Format(frmMain.udtEEPROM(27), "00000") & " 	Shutdown threshold" & vbCrLf
        Else
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "27 " & Format(frmMain.udtEEPROM(27), "00000") & " 	Under excitation threshold" & vbCrLf
        End If
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "28 " & Format(frmMain.udtEEPROM(28), "00000") & " 	Ki Over-excitation regulator" & vbCrLf
        If frmMain.udtEEPROM(VER_FIRM) < 18 Then
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "29 " & Format(frmMain.udtEEPROM(29), "00000") & " 	Kp Over-excitation regulator" & vbCrLf
        Else
            frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "29 " & Format(frmMain.udtEEPROM(29), "00000") & " 	AMP/F Slope" & vbCrLf
        End If
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "30 " & Format(frmMain.udtEEPROM(30), "00000") & " 	Thermal dispersion coefficient" & vbCrLf


    End Sub

    ''' <summary>
    ''' Produces a column-aligned alarm table rather than a percent-commented listing. Its header
    ''' lines carry no % sign, and it adds a serial number and the running hours to the date.
    ''' </summary>
    Public Shared Sub CreaAlarmData()

        Dim DataPresa As String

        Dim dt As DateTime = DateTime.Now
        ' Same date pattern as the other two reports, so the same culture-dependent separator
        ' applies.
        DataPresa = dt.ToString("dd/MM/yyyy  HH:mm")

        frmPrincipale.txtData.Text = "DALVERO S.p.A." & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Digital Regulators for Synchronous Alternators DSR/DER1" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Alarms Log" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & " " & vbCrLf
        ' The serial number is two udtEEPROM words, each padded to five digits and joined with no
        ' separator. For example, a high word of 12 and a low word of 345 print as 0001200345. A
        ' word above 99999 would widen its half and break that fixed width.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "AVR:       " & Format(frmMain.udtEEPROM(N_SERIE_WH), "00000") & Format(frmMain.udtEEPROM(N_SERIE_WL), "00000") & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Date:      " & DataPresa & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Note:      " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & " " & vbCrLf
        ' These three heading rows line up with the value columns below, each of which is eight
        ' digits followed by six spaces.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Alarm      Number of    Duration of    Overall   " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Code       Events       Last Event     Duration  " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "                          [sec]          [sec]   " & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & " " & vbCrLf
        ' Each alarm code n reads three consecutive words of udtEEPROMAllarmi starting at 3 × (n −
        ' 1): number of events, duration of the last event and overall duration in seconds, as the
        ' column headings show. Code 1 uses indices 0, 1 and 2. Each pattern yields eight
        ' zero-padded digits plus six trailing literal spaces, so 57 becomes "00000057" followed
        ' by six spaces.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  1        " & Format(frmMain.udtEEPROMAllarmi(0), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(1), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(2), "00000000      ") & "     EEPROM Error" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  2        " & Format(frmMain.udtEEPROMAllarmi(3), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(4), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(5), "00000000      ") & "     Over Voltage" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  3        " & Format(frmMain.udtEEPROMAllarmi(6), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(7), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(8), "00000000      ") & "     Under Voltage" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  4        " & Format(frmMain.udtEEPROMAllarmi(9), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(10), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(11), "00000000      ") & "     Short Circuit" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  5        " & Format(frmMain.udtEEPROMAllarmi(12), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(13), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(14), "00000000      ") & "     Over Excitation" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  6        " & Format(frmMain.udtEEPROMAllarmi(15), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(16), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(17), "00000000      ") & "     Under Speed" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  7        " & Format(frmMain.udtEEPROMAllarmi(18), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(19), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(20), "00000000      ") & "     Over Speed" & vbCrLf
        ' Code 8 uses indices 21 to 23, which closes the run of consecutive codes.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  8        " & Format(frmMain.udtEEPROMAllarmi(21), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(22), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(23), "00000000      ") & "     Under Excitation / Loss of Excitation" & vbCrLf
        ' Code 12 uses indices 33 to 35, which fits the 3 × (n − 1) rule; codes 9 to 11, whose
        ' words would be 24 to 32, get no row. The prefix is two spaces, "12" and seven spaces,
        ' eleven characters in all like the one-digit rows, so the values stay in the same
        ' columns.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "  12       " & Format(frmMain.udtEEPROMAllarmi(33), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(34), "00000000      ") & Format(frmMain.udtEEPROMAllarmi(35), "00000000      ") & "     Correct working" & vbCrLf
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & " " & vbCrLf
        ' The running hours are copied as text from lblHours, not read from either word array, so
        ' the report shows whatever that label held when this Sub ran, with no reformatting.
        frmPrincipale.txtData.Text = frmPrincipale.txtData.Text & "Running Hours:  " & frmPrincipale.lblHours.Text & vbCrLf


    End Sub

End Class
End Namespace

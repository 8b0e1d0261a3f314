Imports Microsoft.VisualBasic
Imports System

''' <summary>
''' Holds application-wide state: version strings, the user level, communication flags and counters,
''' and EEPROM value arrays with named index constants.
''' </summary>
Module frmMain
    Public VersioneSoftware, Versione As String
    Public PathApplicazione As String
    Public Utente As String
    Public intIDScheda As Short
    Public intIDSchedaColl As Integer
    Public int5060HZ As Integer
    Public strTipoStrumento As String
    Public intScalaVolt As Integer
    Public Volts As UInt16
    Public Voltsx10 As UInt16
    Public RifVolts As UInt16
    Public Hertz As UInt16
    Public Hertzx10 As UInt16
    Public RifHertz As UInt16
    Public Amp As UInt16
    Public AmpThreshold As UInt16
    Public AmpInt As UInt16
    Public AmpThresholdInt As UInt16
    Public intComPort As Integer
    Public intComPortSelect As Integer
    Public FlagComm As Short
    Public FlagAttesa As Integer
    Public StatComm As Integer
    Public SwitchComm3 As Integer
    Public ErrComm As Integer
    Public EEpProg As Integer
    ''' <summary>
    ''' Main sizes these arrays. ReDim(36) gives 37 alarm slots, and ReDim(32) gives 33 slots for
    ''' udtEEPROM and udtEEPROMCopia.
    ''' </summary>
    Public udtEEPROMAllarmi() As Double
    Public udtEEPROM() As Double
    ''' <summary>
    ''' VER_FIRM through ADD_CSUM run from 0 to 31. All of these fit inside the 33-slot arrays that
    ''' Main allocates.
    ''' </summary>
    Public Const DER1 As Integer = 14
    Public Const VER_FIRM As Integer = 0
    Public Const ADDR_SLAVE As Integer = 1
    Public Const CONFIG_SW1 As Integer = 2
    Public Const N_SERIE_WH As Integer = 3
    Public Const N_SERIE_WL As Integer = 4
    Public Const K_TARA_RMS As Integer = 5
    Public Const K_TARA_AVG As Integer = 6
    Public Const K_TARA_VISU As Integer = 7
    Public Const MULTIF1 As Integer = 8
    Public Const MULTIF2 As Integer = 9
    Public Const ADDR_CONF As Integer = 10
    Public Const SHIFT_P As Integer = 11
    Public Const SHIFT_I As Integer = 12
    Public Const KP2KI As Integer = 13
    Public Const LIMITE_VOUT As Integer = 14
    Public Const P_VEXT As Integer = 15
    Public Const VARIAZ_MAX_VEXT As Integer = 16
    Public Const DELAY_SELECT_APO As Integer = 17
    Public Const STEP_SP_VAR As Integer = 18
    Public Const P_VOLT As Integer = 19
    Public Const P_STAB As Integer = 20
    Public Const P_HZ As Integer = 21
    Public Const P_AMP As Integer = 22
    Public Const PENDENZA_VF As Integer = 23
    Public Const RAMP_START As Integer = 24
    Public Const TEMPO_IN_CORTO As Integer = 25
    Public Const PAR_SOVRAVELOCITA As Integer = 26
    Public Const SOGLIA_F_SHUTDOWN As Integer = 27
    Public Const KI_REG As Integer = 28
    Public Const KP_REG As Integer = 29
    Public Const R_SCARICA As Integer = 30
    Public Const ADD_CSUM As Integer = 31
    Public Const _CNFG_W_RMS As Short = 0
    Public Const _CNFG_W_STEP As Short = 1
    Public Const _CNFG_W_OFFSET As Short = 2
    Public Const _CNFG_W_32CP As Short = 3
    Public Const _CNFG_W_JUMP_5060 As Short = 4
    Public Const _CNFG_W_FREE_1 As Short = 5
    Public Const _CNFG_W_3PH As Short = 6
    Public Const _CNFG_W_RAM_VEXT As Short = 7
    Public Const _CNFG_W_TRIM0 As Short = 8
    Public Const _CNFG_W_TRIM1 As Short = 9
    Public Const _CNFG_W_TRIM2 As Short = 10
    Public Const _CNFG_W_TRIM3 As Short = 11
    Public Const _CNFG_W_EXT_IN As Short = 12
    Public Const _CNFG_W_DAC As Short = 13
    Public Const _CNFG_W_VAL_J5060 As Short = 14
    Public Const _CNFG_W_NO_CTO As Short = 15
    Public intL32 As Integer
    Public intL33 As Integer
    Public intL34 As Integer
    Public intL35 As Integer
    Public STAT_0 As Integer
    Public STAT_1 As Integer
    Public STAT_2 As Integer
    Public STAT_2_Precedente As Integer
    Public STAT_3 As Integer
    Public intL42 As Integer
    Public intL43 As Integer
    Public intL44 As Integer
    Public intL45 As Integer
    Public intL53 As Integer
    Public intL54 As Integer
    Public intL55 As Integer
    ''' <summary>
    ''' Each TTH constant is followed by its TTL at the next value. From A01 to A08 the pairs step
    ''' by 6, from 78 to 120, and A12 at 144 continues the same step: 120 + 4 × 6.
    ''' </summary>
    Public Const TTH_A01 As Integer = 78
    Public Const TTL_A01 As Integer = 79
    Public Const TTH_A02 As Integer = 84
    Public Const TTL_A02 As Integer = 85
    Public Const TTH_A03 As Integer = 90
    Public Const TTL_A03 As Integer = 91
    Public Const TTH_A04 As Integer = 96
    Public Const TTL_A04 As Integer = 97
    Public Const TTH_A05 As Integer = 102
    Public Const TTL_A05 As Integer = 103
    Public Const TTH_A06 As Integer = 108
    Public Const TTL_A06 As Integer = 109
    Public Const TTH_A07 As Integer = 114
    Public Const TTL_A07 As Integer = 115
    Public Const TTH_A08 As Integer = 120
    Public Const TTL_A08 As Integer = 121
    Public Const TTH_A12 As Integer = 144
    Public Const TTL_A12 As Integer = 145
    Public intADDR_CONF As UInt16
    Public intP_VOLT As UInt16
    Public intP_STAB As UInt16
    Public intP_HZ As UInt16
    Public intP_AMP As UInt16
    Public intDELAY_SELECT_APO As UInt16
    Public intVARIAZ_MAX_VEXT As UInt16
    Public intTEMPO_IN_CORTO As UInt16
    Public intMULTIF1_ As UInt16
    Public intMULTIF2_ As UInt16
    Public intLIMITE_VOUT As UInt16
    Public intPHZ As UInt16
    Public intPENDENZA_VF As UInt16
    Public intRAMP_START As UInt16
    Public intSTEP_SP_VAR As UInt16
    Public udtEEPROMCopia() As Double
    Public intCiclicReadEnable As UInt16
    Public intCiclicReadAddress As UInt16
    Public intCiclicRead1 As Integer
    Public intCiclicRead2 As Integer
    Public intCiclicRead3 As Integer
    Public intCiclicRead4 As Integer
    Public intWordAddress As UInt16
    Public intWordData As UInt16
    ''' <summary>
    ''' The key has eight ASCII characters, so it yields the eight bytes that DES requires when it
    ''' is passed as sKey to the FileManipulation methods.
    ''' </summary>
    Public Const PasswordKey As String = "pT3rm8Ky"
    ''' <summary>
    ''' This is a bare name. EncryptString and DecryptString place such names in the application
    ''' directory.
    ''' </summary>
    Public Const PasswordFile As String = "Password.dat"

    ''' <summary>
    ''' Sets the versions, array sizes and starting user, shows the main form and closes frmStart.
    ''' It then pumps messages forever, so Main itself never returns.
    ''' </summary>
    Sub Main()
        VersioneSoftware = "P-Term v. 1.00"
        Versione = "v. 1.00"
        ReDim udtEEPROM(32)
        ReDim udtEEPROMCopia(32)
        ReDim udtEEPROMAllarmi(36)
        ' The trailing backslash lets file names be appended directly.
        PathApplicazione = My.Application.Info.DirectoryPath & "\"
        Utente = "USER"
        frmPrincipale.Show()
        frmStart.Close()
        While True
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' The Apply rule of the settings dialogs: asks for the password while the user is USER, then is
    ''' True only for EXPERT with the link up and polling (StatComm = 0, FlagComm = 3).
    ''' </summary>
    Public Function ApplyAllowed() As Boolean
        ' Utente is checked again after the dialog closes, so only a change made while the dialog
        ' is open can let this call pass.
        If Utente = "USER" Then
            frmPassword.ShowDialog()
        End If
        ' VB's And evaluates every operand, which is harmless here because each one is a plain
        ' comparison. For example, EXPERT with StatComm 0 and FlagComm 2 gives False.
        Return Utente = "EXPERT" And StatComm = 0 And FlagComm = 3
    End Function

    ''' <summary>
    ''' True when every box holds a whole number that fits a word (0 to 65535); otherwise says which
    ''' value is refused.
    ''' </summary>
    Public Function WordsValid(ByVal ParamArray boxes() As TextBox) As Boolean
        ' Stops at the first bad box, so only one message is shown. A call with no boxes returns
        ' True.
        For Each t As TextBox In boxes
            ' The parsed value is discarded, and only success matters. Empty text, "-1", "1.5" and
            ' "70000" fail, while "65535" passes.
            If Not UShort.TryParse(t.Text, Nothing) Then
                MsgBox("Not a valid number (0 to 65535): " & t.Text, MsgBoxStyle.Exclamation)
                Return False
            End If
        Next
        Return True
    End Function

End Module

' Runs the main form's startup, shutdown and timer ticks. On load it shows an optional logo from
' the current directory and sizes the seven chart arrays. It then sets default selections and the
' scale, picks the first serial port whose number parses above zero, and draws the three chart
' backgrounds. After that, tmrComm calls RefreshData on each tick and tmrRefresh calls
' RefreshDesktop. Closing the form ends the whole process.
Imports System.IO


Partial Friend Class frmPrincipale
    Inherits System.Windows.Forms.Form
#Region "DICHIARAZIONI"

    Public WithEvents lblScala1F As System.Windows.Forms.Label
    Public WithEvents lblScala1G As System.Windows.Forms.Label
    Public WithEvents lblScala3G As System.Windows.Forms.Label
    Public WithEvents lblScala3F As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents _MenuSettings_5 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents lblTipo As System.Windows.Forms.Label
    Public WithEvents lblMode As System.Windows.Forms.Label
    Public WithEvents picPotON As System.Windows.Forms.Panel
    Public WithEvents picPotOFF As System.Windows.Forms.Panel
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents Label61 As System.Windows.Forms.Label
    Public WithEvents Label60 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label

    Public WithEvents Label63 As System.Windows.Forms.Label
#End Region
    ''' <summary>
    ''' Busy-waits by spinning the CPU until GetTickCount returns at least 20 more than it did at
    ''' entry, so the calling thread stays blocked and does nothing else meanwhile.
    ''' </summary>
    Private Sub Delay()
        Dim L_Counter As Integer

        L_Counter = GetTickCount() + 20
        Do
        Loop Until L_Counter <= GetTickCount
    End Sub

	Public Sub frmPrincipale_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'CARICA IMMAGINE LOGO DA FILE
		Dim imgTmpImg As Bitmap
		' CurDir is the process working directory. Logo.png takes priority, and Logo.bmp is used
		' only when no PNG exists. With neither file, picLogo keeps whatever image it already had.
		If File.Exists(CurDir() & "\Logo.png") Then
			imgTmpImg = New Bitmap(CurDir() & "\Logo.png")
			picLogo.Image = imgTmpImg
		ElseIf File.Exists(CurDir() & "\Logo.bmp") Then 
			imgTmpImg = New Bitmap(CurDir() & "\Logo.bmp")
			picLogo.Image = imgTmpImg
		End If
        'ridimensiono il vettore per i dati del grafico
        ReDim udtGrafico1(360)
        ' An upper bound of 360 gives each array 361 slots, indices 0 to 360. ReDim without
        ' Preserve discards any earlier contents.
        ReDim udtGrafico2(360)
        ReDim udtGrafico3(360)
        ReDim udtGrafico1Riferimento43(360)
        ReDim udtGrafico1Riferimento44(360)
        ReDim udtGrafico2Riferimento(360)
        ReDim udtGrafico3Riferimento(360)
        'assegno il titolo del programma
        Me.Text = VersioneSoftware
        ' These defaults are set before SetScala runs, so it sees optPotInt and optVolt1 already
        ' checked.
        intIDScheda = 1
        StatComm = 1
        optPotInt.Checked = True
        optVolt1.Checked = True
        SetScala()

        ' Mid$ from position 4 drops the first three characters, so "COM7" becomes "7" and then 7.
        ' Names are tried in the order the system returns them. If none gives a number above zero,
        ' intComPort keeps the last parsed value, or its earlier value when no ports exist.
        For Each port As String In My.Computer.Ports.SerialPortNames

            'rimuovo COM per lasciare solo il numero
            intComPort = CInt(Val(Mid$(port, 4)))
            If intComPort > 0 Then
                Exit For 'se trovo una porta esco dal ciclo
            End If

        Next
        'disegno sfondo grafico 1
        DisegnaGrafico1()
        'disegno sfondo grafico 2
        DisegnaGrafico2()
        'disegno sfondo grafico 3
        DisegnaGrafico3()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, so closing this form also tears down any other open
    ''' forms.
    ''' </summary>
    Private Sub frmPrincipale_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    
    ''' <summary>
    ''' Each tmrComm tick performs one RefreshData pass on the UI thread.
    ''' </summary>
    Private Sub tmrComm_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrComm.Tick

        'LEGGO LE INFORMAZIONI DELLO SLAVE CORRENTE
        RefreshData()
    End Sub

	''' <summary>
	''' Each tmrRefresh tick calls RefreshDesktop again, independent of the communication timer.
	''' </summary>
	Private Sub tmrRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
        'RICARICO LE IMMAGINI SULLA DESKTOP CHE POTREBBERO ESSERE SOVRASCRITTE
        RefreshDesktop()
    End Sub

End Class

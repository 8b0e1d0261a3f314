' Defines the main window as a Windows Forms form. The constructor builds its controls through
' InitializeComponent, and Dispose releases the components container before the base form cleans
' up. Its controls include a serial-port ActiveX control, two timers, menu items, buttons,
' radio-button groups, picture boxes and a text box, declared WithEvents so handlers can bind to
' them with Handles clauses. After the designer region it keeps form-wide state: document path and
' name, a counter, four Short values, endpoint coordinates for three segments, and Short arrays
' with start positions for three graphs and their reference curves.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPrincipale
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base form must exist before InitializeComponent adds child controls to it.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit Dispose call. During finalization only the
		' base cleanup runs.
		If Disposing Then
			' The components container can be Nothing, so this check avoids a null reference on
			' Dispose.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base Dispose runs in both paths, releasing the window handle and the child controls.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents HScroll2 As System.Windows.Forms.HScrollBar
	Public WithEvents tmrComm As System.Windows.Forms.Timer
	Public WithEvents SerialComm As AxMSCommLib.AxMSComm
	''' <summary>
	''' LabelArray keeps several labels under one indexed name, in the style of VB6 control arrays.
	''' </summary>
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Friend WithEvents picFondoscalaVolt600 As System.Windows.Forms.PictureBox
	Friend WithEvents picFondoscalaVolt300 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
	Friend WithEvents _Menu_2 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Upload As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Download As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents txtData As System.Windows.Forms.TextBox
	Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
	Friend WithEvents _MenuSettings_4 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents lblJpHz As System.Windows.Forms.Label
	Friend WithEvents picLedAlarm11 As System.Windows.Forms.PictureBox
	Friend WithEvents picLedAlarm12 As System.Windows.Forms.PictureBox
	Friend WithEvents optPotTags As System.Windows.Forms.RadioButton
	Friend WithEvents optPotInt As System.Windows.Forms.RadioButton
	Friend WithEvents optPotPerc As System.Windows.Forms.RadioButton
	Friend WithEvents cmd1 As System.Windows.Forms.Button
	Friend WithEvents picLogo As System.Windows.Forms.PictureBox
	Friend WithEvents butCFG As System.Windows.Forms.Button
	Friend WithEvents butCOM As System.Windows.Forms.Button
	Friend WithEvents butPWD As System.Windows.Forms.Button
	Friend WithEvents butHELP As System.Windows.Forms.Button
	Friend WithEvents butEDIT As System.Windows.Forms.Button
	Friend WithEvents optVolt3 As System.Windows.Forms.RadioButton
	Friend WithEvents optVolt2 As System.Windows.Forms.RadioButton
	Friend WithEvents optVolt1 As System.Windows.Forms.RadioButton
	Friend WithEvents optVolt0 As System.Windows.Forms.RadioButton
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region
	Public DocumentPath As String
	''' <summary>
	''' A new document is named "Untitled", while DocumentPath starts as Nothing.
	''' </summary>
	Public DocumentName As String = "Untitled"
	
	'Contatore ciclo di tempo Comm
	Public lngTimer As Integer
	
	'Valore del Pot
	Public Pot1 As Short
	Public Pot2 As Short
	Public Pot3 As Short
	Public Pot4 As Short
	
	'Coordinate della Lancetta 1
	Public Lancetta1_X1 As Short
	Public Lancetta1_Y1 As Short
	Public Lancetta1_X2 As Short
	Public Lancetta1_Y2 As Short
	
	'Coordinate della Lancetta 2
	Public Lancetta2_X1 As Short
	Public Lancetta2_Y1 As Short
	Public Lancetta2_X2 As Short
	Public Lancetta2_Y2 As Short
	
	'Coordinate della Lancetta3
	Public Lancetta3_X1 As Short
	Public Lancetta3_Y1 As Short
	Public Lancetta3_X2 As Short
	Public Lancetta3_Y2 As Short
	
	'Variabili per gestire i grafici IstoC,IstoP e KCC
	Dim udtGrafico1() As Short
	Dim intInizioGrafico1 As Short
	Dim udtGrafico2() As Short
	Dim intInizioGrafico2 As Short
	Dim udtGrafico3() As Short
	Dim intInizioGrafico3 As Short
	''' <summary>
	''' Graph 1 has two reference arrays, while graphs 2 and 3 have one each.
	''' </summary>
	Dim udtGrafico1Riferimento43() As Short
	Dim udtGrafico1Riferimento44() As Short
	Dim udtGrafico2Riferimento() As Short
	Dim udtGrafico3Riferimento() As Short
	
	''' <summary>
	''' One As clause types both names, so StartGraf1 and StartGraf1Ref are both UShort (0 to
	''' 65535), unlike the signed Short start indices above.
	''' </summary>
	Dim StartGraf1, StartGraf1Ref As UShort
	Dim StartGraf2, StartGraf2Ref As UShort
	Dim StartGraf3, StartGraf3Ref As UShort
End Class

Imports System.Threading
Imports PTerminal

''' <summary>
''' Runs P-Term's own Sub Main once, on its own thread, for the whole test run, with the MSComm
''' stand-in pointed at a loopback base of its own. Tests act on the program's forms through UI,
''' which runs their code on that thread (default instances are per thread), and start regulator
''' stand-ins with Regulator.
''' </summary>
Module ProgramHost
    Private MainWindow As Form

    Sub New()
        Environment.SetEnvironmentVariable("PTERM_COMM", "localhost:48100")
    End Sub

    Public ReadOnly Property Window As frmPrincipale
        Get
            SyncLock GetType(ProgramHost)
                If MainWindow Is Nothing Then
                    Dim t As New Thread(AddressOf frmMain.Main)
                    t.IsBackground = True
                    t.SetApartmentState(ApartmentState.STA)
                    t.Start()
                    ' Load draws the third graph last.
                    WaitUntil(Function() Application.OpenForms.Count > 0 AndAlso CType(Application.OpenForms(0), frmPrincipale).picGrafico3.Image IsNot Nothing)
                    MainWindow = Application.OpenForms(0)
                End If
                Return CType(MainWindow, frmPrincipale)
            End SyncLock
        End Get
    End Property

    ''' <summary>Runs code on the program's thread and returns its result.</summary>
    Public Function UI(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Window.Invoke(f), T)
    End Function

    Public Sub UI(ByVal a As Action)
        Window.Invoke(a)
    End Sub

    ''' <summary>Starts code that shows a modal dialog on the program's thread, without waiting.</summary>
    Public Sub UIAsync(ByVal a As Action)
        Window.BeginInvoke(a)
    End Sub

    Public Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Now < limit, "timed out")
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>The open form of type T, once it is shown.</summary>
    Public Function Opened(Of T As Form)() As T
        Dim f As T = Nothing
        WaitUntil(Function()
                      f = UI(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible))
                      Return f IsNot Nothing
                  End Function)
        Return f
    End Function

    ''' <summary>A regulator stand-in on COM n, with the sample registers shipped beside it.</summary>
    Public Function Regulator(ByVal comPort As Integer) As Regulator.Device
        Dim d As New Regulator.Device
        d.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registers.txt"))
        d.Start(comPort)
        Return d
    End Function

    ''' <summary>
    ''' Connects the program to the regulator on COM n through cmdComm, as a user does, and waits
    ''' until polling has read its status once (a new STAT_2 sends polling once to state 9).
    ''' </summary>
    Public Sub Connect(ByVal reg As Regulator.Device, ByVal comPort As Integer)
        UI(Sub()
               frmMain.intComPortSelect = comPort
               frmMain.intComPort = comPort
               Window.cmdComm.PerformClick()
           End Sub)
        WaitUntil(Function() frmMain.STAT_2_Precedente = reg.Words(38) AndAlso frmMain.FlagComm = 3)
    End Sub

    Public Sub Disconnect()
        UI(Sub() If frmMain.FlagComm <> 0 Then Window.cmdComm.PerformClick())
    End Sub
    ''' <summary>Waits for the message box the program shows, closes it and returns its text.</summary>
    Public Function MessageShown() As String
        Dim box As Form = Shown("MessageBoxForm")
        Return UI(Function()
                      box.Close()
                      Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                  End Function)
    End Function

    ''' <summary>Answers the file dialog the program shows with a path, typed as a user would.</summary>
    Public Sub ChooseFile(ByVal path As String)
        Dim dialog As Form = Shown("DialogForm")
        UI(Sub()
               dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
               CType(dialog.AcceptButton, Button).PerformClick()
           End Sub)
    End Sub

    Private ReadOnly Answered As New List(Of Form)

    ''' <summary>The next form of that type shown, one not answered before (a closed one may linger).</summary>
    Private Function Shown(ByVal typeName As String) As Form
        Dim f As Form = Nothing
        WaitUntil(Function()
                      f = UI(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = typeName AndAlso x.Visible AndAlso Not Answered.Contains(x)))
                      Return f IsNot Nothing
                  End Function)
        Answered.Add(f)
        Return f
    End Function
End Module

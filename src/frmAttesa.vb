Option Strict Off
Option Explicit On
''' <summary>
''' "Please wait" dialog shown by states 6, 12 and 13 while the settings are reloaded.
''' </summary>
Public Class frmAttesa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the dialog away once polling is back (FlagComm = 3) or the link has failed. It is hidden,
    ''' not closed: Mono refuses to close a form while a modal dialog (the settings dialog) is active.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If frmMain.FlagComm = 3 Or frmMain.StatComm = 1 Or frmMain.FlagComm = 0 Then
            Me.Hide()
        End If
    End Sub

End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Saves what was read from the regulator to a file: all data (.dat), the settings (.set) or the
''' alarms log (.txt). Each choice acts only while connected (StatComm = 0, FlagComm = 3).
''' </summary>
Public Class frmDownload
    Inherits System.Windows.Forms.Form

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If frmMain.StatComm = 0 And frmMain.FlagComm = 3 Then
            GestioneFile.TextEditing.CreaAllData()
            GestioneFile.FileManipulation.SaveAs(frmPrincipale.txtData, "dat")
        End If
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        If frmMain.StatComm = 0 And frmMain.FlagComm = 3 Then
            GestioneFile.TextEditing.CreaSettingsData()
            GestioneFile.FileManipulation.SaveAs(frmPrincipale.txtData, "set")
        End If
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        If frmMain.StatComm = 0 And frmMain.FlagComm = 3 Then
            ' tmrComm runs state 10, which reads the alarm counters and goes back to 3.
            frmMain.FlagComm = 10
            Do While frmMain.FlagComm = 10
                Application.DoEvents()
            Loop
            GestioneFile.TextEditing.CreaAlarmData()
            GestioneFile.FileManipulation.SaveAs(frmPrincipale.txtData, "txt")
        End If
    End Sub

End Class

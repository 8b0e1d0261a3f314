Option Strict Off
Option Explicit On
''' <summary>
''' Chooses the port state 1 connects on: "Automatic" or one of COM1-COM16 that can be opened.
''' </summary>
Public Class frmComPort
    Inherits System.Windows.Forms.Form

    Private Sub frmComPort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intPorta As Integer

        ' An open link would hold the port and hide it from the list, so it is closed as
        ' cmdComm_Click does.
        If frmMain.FlagComm <> 0 Then
            frmMain.FlagComm = 0
            PORT_Close()
        End If

        ' The dialog instance is kept between showings, and Load runs at each one.
        ListBox1.Items.Clear()
        ListBox1.Items.Add("Automatic")
        For intPorta = 1 To 16
            If IsPortAvailable(intPorta) Then
                ListBox1.Items.Add("COM" & intPorta)
            End If
        Next
        ListBox1.SelectedIndex = Math.Max(0, ListBox1.Items.IndexOf("COM" & frmMain.intComPortSelect))
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        ' 0 selects the automatic search of state 1.
        If ListBox1.SelectedIndex > 0 Then
            frmMain.intComPort = Val(Mid(ListBox1.Text, 4))
        Else
            frmMain.intComPort = 0
        End If
        frmMain.intComPortSelect = frmMain.intComPort
    End Sub

End Class

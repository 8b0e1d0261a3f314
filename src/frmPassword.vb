Option Strict Off
Option Explicit On
''' <summary>
''' Asks for the password kept in PasswordFile. The right one raises the access level to EXPERT.
''' </summary>
Public Class frmPassword
    Inherits System.Windows.Forms.Form

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        ' An empty entry is refused even when the file cannot be read and DecryptString gives "".
        If TextBox1.Text <> "" AndAlso TextBox1.Text = GestioneFileDataBase.FileManipulation.DecryptString(PasswordFile, PasswordKey) Then
            frmMain.Utente = "EXPERT"
        Else
            MsgBox("Wrong or empty password", MsgBoxStyle.Exclamation)
        End If
        TextBox1.Text = ""
        Me.Close()
    End Sub

End Class

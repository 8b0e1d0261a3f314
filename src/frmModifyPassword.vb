Option Strict Off
Option Explicit On
''' <summary>
''' Replaces the password kept in PasswordFile once the current one is given and the new one is
''' typed twice alike.
''' </summary>
Public Class frmModifyPassword
    Inherits System.Windows.Forms.Form

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        If TextBox1.Text <> GestioneFileDataBase.FileManipulation.DecryptString(PasswordFile, PasswordKey) Then
            MsgBox("The current password is wrong", MsgBoxStyle.Exclamation)
        ElseIf TextBox2.Text <> TextBox3.Text Then
            MsgBox("The two new passwords differ", MsgBoxStyle.Exclamation)
        Else
            GestioneFileDataBase.FileManipulation.EncryptString(TextBox2.Text, PasswordFile, PasswordKey)
            MsgBox("Password changed", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub

End Class

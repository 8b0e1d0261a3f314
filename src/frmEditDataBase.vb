Option Strict Off
Option Explicit On
''' <summary>
''' Edits the .csv file that GestioneFileDataBase.FileManipulation.Open loaded into
''' frmPrincipale.txtData. Save and Save As put the text back into txtData before writing it.
''' </summary>
Public Class frmEditDataBase
    Inherits System.Windows.Forms.Form

    Private Sub frmEditDataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = frmPrincipale.txtData.Text
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        frmPrincipale.txtData.Text = TextBox1.Text
        GestioneFileDataBase.FileManipulation.Save(frmPrincipale.txtData)
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        frmPrincipale.txtData.Text = TextBox1.Text
        GestioneFileDataBase.FileManipulation.SaveAs(frmPrincipale.txtData, "csv")
    End Sub

End Class

Option Strict Off
Option Explicit On
''' <summary>
''' Shows the .dat or .set file that GestioneFile.FileManipulation.Open loaded into
''' frmPrincipale.txtData, and on Upload writes its parameter lines to the regulator (state 11).
''' </summary>
Public Class frmUpload
    Inherits System.Windows.Forms.Form

    Private Sub frmUpload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = frmPrincipale.txtData.Text
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        Dim intRighe As Integer
        Dim strCampi() As String

        If ApplyAllowed() Then

            ' Words the file does not list keep the values read from the regulator.
            frmMain.udtEEPROM.CopyTo(frmMain.udtEEPROMCopia, 0)

            ' A parameter line is "NN value ...", NN from 01 to 30. "%" header lines and
            ' index 00 (firmware revision) are skipped.
            For Each strRiga As String In TextBox1.Lines
                strCampi = Split(Trim(strRiga), " ")
                If UBound(strCampi) > 0 AndAlso strCampi(0) Like "##" AndAlso Val(strCampi(0)) >= 1 AndAlso Val(strCampi(0)) <= 30 AndAlso IsNumeric(strCampi(1)) Then
                    frmMain.udtEEPROMCopia(Val(strCampi(0))) = Val(strCampi(1))
                    intRighe = intRighe + 1
                End If
            Next

            If intRighe = 0 Then
                MsgBox("No parameter line (NN value) in this file: nothing was sent.", MsgBoxStyle.Exclamation, "Upload")
            Else
                frmMain.EEpProg = 0
                frmMain.FlagComm = 11
                ' tmrComm runs state 11, which sets EEpProg = 1 when every write succeeded
                ' and then hands over to state 2.
                Do While frmMain.FlagComm = 11
                    Application.DoEvents()
                Loop
                If frmMain.EEpProg = 1 Then
                    MsgBox("Upload completed", MsgBoxStyle.Information, "Upload")
                End If
            End If

        End If

    End Sub

End Class

' Shared helpers move text between disk files and a TextBox, recording the current document's full
' path and file name in frmPrincipale's shared DocumentPath and DocumentName. Open, SaveAs and
' OpenPath set both values. Save relies on one of them having run first. CheckCommandLine hands
' the first launch argument to OpenPath, while OpenFileForAdding appends text without touching the
' stored document.
Imports System.IO
Namespace GestioneFile
    Public Class FileManipulation
        ''' <summary>
        ''' Cancelling the dialog leaves the text and the stored document unchanged. Otherwise the
        ''' file's whole content replaces the TextBox text, and then frmUpload is shown modally.
        ''' </summary>
        Public Shared Sub Open(ByVal txtDisplay As TextBox)

            'Variable references to dialog, stream, and file
            Dim opnDlg As New OpenFileDialog
            Dim myStream As StreamReader
            Dim infoReader As FileInfo

            With opnDlg
                .DefaultExt = "dat"
                .Title = "Open"
                .Filter = "Data Files (*.dat;*.set)|*.dat;*.set|All Files (*.*)|*.*"
                .Multiselect = False
                If (.ShowDialog = DialogResult.OK) Then
                    frmPrincipale.DocumentPath = .FileName
                    infoReader = New FileInfo(frmPrincipale.DocumentPath)
                    frmPrincipale.DocumentName = infoReader.Name

                    ' True makes StreamReader detect the encoding from a byte order mark.
                    myStream = New StreamReader(frmPrincipale.DocumentPath, True)
                    txtDisplay.Text = myStream.ReadToEnd()
                    myStream.Close()
                    ' Pending messages are processed so the loaded text is painted before the
                    ' modal dialog blocks.
                    Application.DoEvents()
                    frmUpload.ShowDialog()
                End If
            End With
        End Sub

        ''' <summary>
        ''' The file at DocumentPath is overwritten with the current text.
        ''' </summary>
        Public Shared Sub Save(ByVal txtDisplay As TextBox)

            Dim myStream As StreamWriter

            myStream = New StreamWriter(frmPrincipale.DocumentPath)
            myStream.Write(txtDisplay.Text)
            myStream.Close()
        End Sub

        Public Shared Sub SaveAs(ByVal txtDisplay As TextBox, ByVal strTipo As String)

            Dim savDlg As New SaveFileDialog
            Dim myStream As StreamWriter
            Dim infoReader As FileInfo

            With savDlg
                ' strTipo is an extension without the dot, for example "set" gives "Data Files
                ' (*.set) |*.set| All Files (*.*)|*.*".
                .Filter = "Data Files (*." & strTipo & ") |*." & strTipo & "| All Files (*.*)|*.*"
                .Title = "Save As"
                If (savDlg.ShowDialog = DialogResult.OK) Then
                    frmPrincipale.DocumentPath = savDlg.FileName
                    myStream = New StreamWriter(frmPrincipale.DocumentPath)
                    myStream.Write(txtDisplay.Text)
                    myStream.Close()
                    infoReader = New FileInfo(frmPrincipale.DocumentPath)
                    frmPrincipale.DocumentName = infoReader.Name
                End If
            End With
        End Sub

        Public Shared Sub CheckCommandLine(ByVal txtDisplay As TextBox)
            ' An empty Command() means the program started without arguments, and only the first
            ' argument is used.
            If Command() <> "" Then
                Dim cmdLine As String

                cmdLine = My.Application.CommandLineArgs(0)

                OpenPath(cmdLine, txtDisplay)
            End If
        End Sub

        Public Shared Sub OpenPath(ByVal Path As String, ByVal txtDisplay As TextBox)

            Dim infoReader As FileInfo
            Dim myStream As StreamReader

            ' For a path that does not exist, nothing happens and the current text is kept.
            If File.Exists(Path) Then
                infoReader = New FileInfo(Path)
                frmPrincipale.DocumentName = infoReader.Name
                ' FullName stores an absolute path even when a relative one was passed.
                frmPrincipale.DocumentPath = infoReader.FullName
                myStream = New StreamReader(Path, True)
                txtDisplay.Text = myStream.ReadToEnd()
                myStream.Close()
            End If

        End Sub

        ''' <summary>
        ''' The stored document is not changed, so a later Save writes the combined text to the
        ''' current document.
        ''' </summary>
        Public Shared Sub OpenFileForAdding(ByVal txtDisplay As TextBox)

            'Variable references to dialog and stream
            Dim opnDlg As New OpenFileDialog
            Dim myStream As StreamReader

            With opnDlg
                .DefaultExt = "txt"
                .Title = "Open"
                .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
                .Multiselect = False
                If (.ShowDialog = DialogResult.OK) Then
                    myStream = New StreamReader(.FileName, True)
                    txtDisplay.Text &= myStream.ReadToEnd()
                    myStream.Close()
                End If
            End With
        End Sub

    End Class
End Namespace

Imports Microsoft.VisualBasic
Imports System

Imports System.IO
Imports System.Text
Imports System.Windows
Imports System.Windows.Forms

Imports System.Security
Imports System.Security.Cryptography

Namespace GestioneFileDataBase
''' <summary>
''' Shared helpers with no instance state that move text between a TextBox and files, and that
''' encrypt or decrypt files with DES. The file helpers share the current document through
''' frmPrincipale.DocumentPath and frmPrincipale.DocumentName.
''' </summary>
Public Class FileManipulation

    ''' <summary>
    ''' Runs only on OK: it records the chosen path and file name, loads the whole file into the
    ''' box, then opens frmEditDataBase modally. Cancel leaves the box, the path and the name
    ''' unchanged.
    ''' </summary>
    Public Shared Sub Open(ByVal txtDisplay As TextBox)
        'Create a New instance of the OpenFileDialog Class
        Dim opnDlg As New OpenFileDialog

        'Give the dialog a Title, and a file filter
        With opnDlg
            .DefaultExt = "csv"
            .Title = "Open"
            .Filter = "Data Files (*.csv)|*.csv|All Files (*.*)|*.*"
            .Multiselect = False          'Allow only one file to be selected.

            'The ShowDialog Method Returns a DialogResult that must therefore be
            'tested against, Below, If the User Clicks Open, then the file 
            'opened, If Not, then do nothing at all.

            If .ShowDialog() = DialogResult.OK Then
                ' The path is stored before reading, so a later Save writes back to this same
                ' file.
                frmPrincipale.DocumentPath = .FileName

                'Create a New instance of the FileInfo Class
                Dim f As New FileInfo(frmPrincipale.DocumentPath)
                frmPrincipale.DocumentName = f.Name

                'Create a New instance of the StreamReader
                Dim myStream As New StreamReader(frmPrincipale.DocumentPath, True)
                'Read all the file
                txtDisplay.Text = myStream.ReadToEnd()

                myStream.Close()

                ' Pending window messages, such as the repaint of the newly filled box, are
                ' handled before the modal edit form takes over the message loop.
                Application.DoEvents()

                frmEditDataBase.ShowDialog()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Overwrites the file at DocumentPath with the box text. It relies on Open, OpenPath or SaveAs
    ''' having set that path first.
    ''' </summary>
    Public Shared Sub Save(ByVal txtDisplay As TextBox)
        Dim myStream As New StreamWriter(frmPrincipale.DocumentPath)
        myStream.Write(txtDisplay.Text)
        myStream.Close()
    End Sub

    ''' <summary>
    ''' strTipo only builds the filter. For example, "csv" gives "Data Files (*.csv) |*.csv| All
    ''' Files (*.*)|*.*". The file is written before the path and name are updated, and nothing
    ''' changes on Cancel.
    ''' </summary>
    Public Shared Sub SaveAs(ByVal txtDisplay As TextBox, ByVal strTipo As String)
        Dim savDlg As New SaveFileDialog, FInfo As FileInfo, myStream As StreamWriter
        With savDlg
            .Filter = "Data Files (*." & strTipo & ") |*." & strTipo & "| All Files (*.*)|*.*"
            .Title = "Save As"
            If .ShowDialog = DialogResult.OK Then
                frmPrincipale.DocumentPath = .FileName
                myStream = New StreamWriter(frmPrincipale.DocumentPath)
                myStream.Write(txtDisplay.Text)
                myStream.Close()
                FInfo = New FileInfo(frmPrincipale.DocumentPath)
                frmPrincipale.DocumentName = FInfo.Name
            End If
        End With
    End Sub

    ''' <summary>
    ''' Command() returns the raw argument text. When it is not empty, only the first parsed
    ''' argument is used as a path, and any other arguments are ignored.
    ''' </summary>
    Public Shared Sub CheckCommandLine(ByVal txtDisplay As TextBox)
        If Command() <> "" Then
            Dim Path As String = My.Application.CommandLineArgs.Item(0)
            OpenPath(Path, txtDisplay)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the file is missing. FullName stores an absolute path, so a relative
    ''' argument is resolved against the current directory. Unlike Open, this does not show the edit
    ''' form.
    ''' </summary>
    Public Shared Sub OpenPath(ByVal Path As String, ByVal txtDisplay As TextBox)
        If File.Exists(Path) Then
            Dim f As New FileInfo(Path)
            frmPrincipale.DocumentName = f.Name
            frmPrincipale.DocumentPath = f.FullName
            Dim myStream As New StreamReader(Path, True)
            txtDisplay.Text = myStream.ReadToEnd
            myStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends the chosen file to the existing text. DocumentPath is not touched, so Save still
    ''' targets the open document.
    ''' </summary>
    Public Shared Sub OpenFileForAdding(ByVal txtDisplay As TextBox)
        Dim opnDlg As New OpenFileDialog
        With opnDlg
            .DefaultExt = "txt"
            .Title = "Open"
            .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            .Multiselect = False
            If .ShowDialog = DialogResult.OK Then
                Dim myStream As New StreamReader(.FileName, True)
                txtDisplay.Text &= myStream.ReadToEnd()
                myStream.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Key and IV are both the ASCII bytes of sKey, and DES takes exactly 8 bytes. A key of any
    ''' other length throws, and every exception ends in the message box.
    ''' </summary>
    Public Shared Sub EncryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Try
            Dim fsInput As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
            Dim fsEncrypted As New FileStream(sOutputFilename, FileMode.Create, FileAccess.Write)
            Dim DES As New DESCryptoServiceProvider
            Dim cryptostream As CryptoStream
            DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
            DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
            Dim desencrypt As ICryptoTransform = DES.CreateEncryptor()
            cryptostream = New CryptoStream(fsEncrypted, desencrypt, CryptoStreamMode.Write)
            ' The array upper bound is length minus one. A 10-byte file gives bound 9, which means
            ' 10 elements, and an empty file gives bound -1, which means no elements. With the
            ' provider's default PKCS7 padding, 10 bytes encrypt to 16 and an empty file encrypts
            ' to 8.
            Dim byteinput(CInt(fsInput.Length - 1)) As Byte
            fsInput.Read(byteinput, 0, byteinput.Length)
            cryptostream.Write(byteinput, 0, byteinput.Length)
            ' Closing the CryptoStream writes the final padded block and also closes fsEncrypted.
            cryptostream.Close()
            fsInput.Close()
            fsInput.Dispose()
        Catch ex As Exception
            MessageBox.Show("Opps! Something went wrong! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The output goes into the application directory. DecryptString reads from that same place,
    ''' given the same bare file name and key.
    ''' </summary>
    Public Shared Sub EncryptString(ByVal sInput As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Try
            Dim fsEncrypted As New FileStream(My.Application.Info.DirectoryPath & "/" & sOutputFilename, FileMode.Create, FileAccess.Write)
            Dim DES As New DESCryptoServiceProvider
            Dim cryptostream As CryptoStream
            Dim bytearrayinput() As Byte
            DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
            DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
            Dim desencrypt As ICryptoTransform = DES.CreateEncryptor()
            cryptostream = New CryptoStream(fsEncrypted, desencrypt, CryptoStreamMode.Write)
            Dim strinput As New ASCIIEncoding
            ' ASCII encoding turns every character above 127 into "?", so such text does not come
            ' back unchanged.
            bytearrayinput = strinput.GetBytes(sInput)
            cryptostream.Write(bytearrayinput, 0, bytearrayinput.Length)
            cryptostream.Close()
        Catch ex As Exception
            MessageBox.Show("Opps! Something went wrong! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A wrong key or a damaged file usually fails on the padding while reading, and the error is
    ''' shown in the message box.
    ''' </summary>
    Public Shared Sub DecryptFile(ByVal sInputFilename As String, ByVal sOutputFilename As String, ByVal sKey As String)
        Try
            Dim DES As New DESCryptoServiceProvider
            'A 64 bit key and IV is required for this provider.
            'Set secret key For DES algorithm.
            DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
            'Set initialization vector.
            DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
            'Create a file stream To read the encrypted file back.
            Dim fsread As New FileStream(sInputFilename, FileMode.Open, FileAccess.Read)
            'Create a DES decryptor from the DES instance.
            Dim desdecrypt As ICryptoTransform = DES.CreateDecryptor()
            'Create crypto stream set To read And Do a 
            'DES decryption transform on incoming bytes.
            Dim cryptostreamDecr As New CryptoStream(fsread, desdecrypt, CryptoStreamMode.Read)
            'Write the decrypted contents to the output file.
            Dim fsDecrypted As New StreamWriter(sOutputFilename)
            ' The decrypted bytes are decoded as text by the StreamReader and written back out by
            ' the StreamWriter, so the output is UTF-8 text and not a byte-for-byte copy.
            fsDecrypted.Write(New StreamReader(cryptostreamDecr).ReadToEnd)
            fsDecrypted.Flush()
            fsDecrypted.Close()
            fsread.Close()
            fsread.Dispose()
        Catch ex As Exception
            MessageBox.Show("Opps! Something went wrong! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the decrypted text of a file in the application directory. Any failure, such as a
    ''' missing file, shows a message and returns "".
    ''' </summary>
    Public Shared Function DecryptString(ByVal sInputFilename As String, ByVal sKey As String) As String
        Try
            Dim DES As New DESCryptoServiceProvider
            DES.Key = ASCIIEncoding.ASCII.GetBytes(sKey)
            DES.IV = ASCIIEncoding.ASCII.GetBytes(sKey)
            Dim fsread As New FileStream(My.Application.Info.DirectoryPath & "/" & sInputFilename, FileMode.Open, FileAccess.Read)
            Dim desdecrypt As ICryptoTransform = DES.CreateDecryptor()
            Dim cryptostreamDecr As New CryptoStream(fsread, desdecrypt, CryptoStreamMode.Read)
            Dim reader As New StreamReader(cryptostreamDecr)
            ' Assigning to the function name sets the return value, and the Catch branch overrides
            ' it with "".
            DecryptString = reader.ReadToEnd()
            fsread.Close()
            fsread.Dispose()
        Catch ex As Exception
            MessageBox.Show("Opps! Something went wrong! " & ex.Message)
            DecryptString = ""
        End Try
    End Function

End Class
End Namespace

''' <summary>
''' Start-up form. Sub Main closes it once the main window is shown; it holds nothing.
''' </summary>
Public Class frmStart
    Inherits System.Windows.Forms.Form
End Class

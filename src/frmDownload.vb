Public Class frmDownload
    Inherits System.Windows.Forms.Form
End Class

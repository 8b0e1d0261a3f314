Public Class frmUpload
    Inherits System.Windows.Forms.Form
End Class

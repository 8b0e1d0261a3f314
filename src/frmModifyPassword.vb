Public Class frmModifyPassword
    Inherits System.Windows.Forms.Form
End Class

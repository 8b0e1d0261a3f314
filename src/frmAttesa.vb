Public Class frmAttesa
    Inherits System.Windows.Forms.Form
End Class

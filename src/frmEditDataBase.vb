Public Class frmEditDataBase
    Inherits System.Windows.Forms.Form
End Class

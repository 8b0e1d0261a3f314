Public Class frmComPort
    Inherits System.Windows.Forms.Form
End Class

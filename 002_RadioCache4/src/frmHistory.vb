Public Class frmHistory
    Inherits System.Windows.Forms.Form
End Class

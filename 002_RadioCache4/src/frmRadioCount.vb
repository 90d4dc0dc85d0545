Public Class frmRadioCount
    Inherits System.Windows.Forms.Form
End Class

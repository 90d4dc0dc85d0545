Public Class frmRadioType
    Inherits System.Windows.Forms.Form
End Class

Public Class frmEquip
    Inherits System.Windows.Forms.Form
    Public parmRadioCache As Boolean
End Class

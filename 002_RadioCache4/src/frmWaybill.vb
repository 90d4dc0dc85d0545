Public Class frmWaybill
    Inherits System.Windows.Forms.Form
End Class

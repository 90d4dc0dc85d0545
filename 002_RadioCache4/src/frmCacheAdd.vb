Public Class frmCacheAdd
    Inherits System.Windows.Forms.Form
End Class

Public Class frmCacheDelete
    Inherits System.Windows.Forms.Form
End Class

Public Class frmCellSate
    Inherits System.Windows.Forms.Form
End Class

Public Class frmPersonnel
    Inherits System.Windows.Forms.Form
End Class

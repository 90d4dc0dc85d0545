Public Class frmEquipType
    Inherits System.Windows.Forms.Form
End Class

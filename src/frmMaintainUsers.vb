Friend Class frmMaintainUsers
    Inherits System.Windows.Forms.Form
End Class

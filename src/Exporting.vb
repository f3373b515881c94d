'// Progress window shown while frmDataCaptured exports the list; the caller sets its caption.
Friend Class Exporting
    Inherits System.Windows.Forms.Form
End Class

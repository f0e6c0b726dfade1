' PLACEHOLDER: replaced by its issue's work.
Public Class frmSupplier
    Inherits System.Windows.Forms.Form
End Class

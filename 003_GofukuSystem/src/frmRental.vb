' PLACEHOLDER: replaced by its issue's work.
Public Class frmRental
    Inherits System.Windows.Forms.Form
End Class

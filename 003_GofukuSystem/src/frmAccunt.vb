' PLACEHOLDER: replaced by its issue's work.
Public Class frmAccunt
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmZipSearch
    Inherits System.Windows.Forms.Form
End Class

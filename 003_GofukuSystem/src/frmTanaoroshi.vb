' PLACEHOLDER: replaced by its issue's work.
Public Class frmTanaoroshi
    Inherits System.Windows.Forms.Form
End Class

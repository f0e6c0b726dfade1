' PLACEHOLDER: replaced by its issue's work.
Public Class frmDemand
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmMenber
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmStockedList
    Inherits System.Windows.Forms.Form
End Class

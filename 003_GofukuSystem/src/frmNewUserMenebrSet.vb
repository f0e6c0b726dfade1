' PLACEHOLDER: replaced by its issue's work.
Public Class frmNewUserMenebrSet
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmNewUserRelationSet
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmPlanItem
    Inherits System.Windows.Forms.Form
End Class

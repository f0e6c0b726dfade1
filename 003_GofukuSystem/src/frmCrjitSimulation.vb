' PLACEHOLDER: replaced by its issue's work.
Public Class frmCrjitSimulation
    Inherits System.Windows.Forms.Form
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmNewUser
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property NewUserEntryInstance(ByVal intCode As Integer) As frmNewUser
        Get
            Return New frmNewUser
        End Get
    End Property
End Class

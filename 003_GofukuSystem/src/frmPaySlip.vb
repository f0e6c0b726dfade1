' PLACEHOLDER: replaced by its issue's work.
Public Class frmPaySlip
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property PaySlipEntryInstance(Optional ByVal strCode As String = "") As frmPaySlip
        Get
            Return New frmPaySlip
        End Get
    End Property
End Class

' PLACEHOLDER: replaced by its issue's work.
Public Class frmMoneySlip
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property MoneySlipEntryInstance(Optional ByVal strCode As String = "") As frmMoneySlip
        Get
            Return New frmMoneySlip
        End Get
    End Property
End Class

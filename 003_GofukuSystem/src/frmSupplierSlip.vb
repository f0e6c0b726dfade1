' PLACEHOLDER: replaced by its issue's work.
Public Class frmSupplierSlip
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property SupplierSlipEntryInstance(Optional ByVal strCode As String = "") As frmSupplierSlip
        Get
            Return New frmSupplierSlip
        End Get
    End Property
End Class

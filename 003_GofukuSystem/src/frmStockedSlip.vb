' PLACEHOLDER: replaced by its issue's work.
Public Class frmStockedSlip
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property StockedSlipEntryInstance() As frmStockedSlip
        Get
            Return New frmStockedSlip
        End Get
    End Property
End Class

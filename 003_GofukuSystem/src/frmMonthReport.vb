' PLACEHOLDER: replaced by its issue's work.
Public Class frmMonthReport
    Inherits System.Windows.Forms.Form
    Public Shared ReadOnly Property SalesMonthReportInstance() As frmMonthReport
        Get
            Return New frmMonthReport
        End Get
    End Property
    Public Shared ReadOnly Property StockMonthReportInstance() As frmMonthReport
        Get
            Return New frmMonthReport
        End Get
    End Property
End Class

' CrystalDecisions.Shared and CrystalDecisions.ReportSource: stand in for the Crystal Reports
' types of those namespaces, whose original is not available. Written from their callers in
' 003_GofukuSystem/src (basPrint.vb, rptDayFinishMoneyPay.vb).
Namespace CrystalDecisions.Shared

    ''' <summary>Page margins in twips (1/1440 inch).</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer
    End Structure

    Public Enum PaperSize
        PaperA3
        PaperA4
        PaperA5
        PaperB4
        PaperB5
    End Enum

    Public Enum PaperOrientation
        Portrait
        Landscape
    End Enum

    Public Enum PaperSource
        Auto
        Manual
    End Enum

    ''' <summary>Request passed to ICachedReport.GetCustomizedCacheKey.</summary>
    Public Class RequestContext
    End Class

    ''' <summary>Named only as the ToolboxBitmap type of CachedrptDayFinishMoneyPay.</summary>
    Public Class ExportOptions
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    ''' <summary>Report factory for viewers (CachedrptDayFinishMoneyPay).</summary>
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

''' <summary>
''' 帳票エンジンの起動を早めるための空の帳票(メニュー起動時に読み込んで破棄する)。
''' </summary>
Public Class rptDummyReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The setter ignores its value, so the name always stays rptDummyReport.rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptDummyReport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

End Class

' PLACEHOLDER: replaced by issue 10's work.
Module basCrystalReport
    Public Structure usrCrystalReportTag
        Public cryObject As CrystalDecisions.CrystalReports.Engine.ReportClass
        Public npgDataSet As DataSet
        Public shtReportEnviron As Short
    End Structure
    Public Function cryGetReport(ByVal strReportName As String, ByVal objStartCode As Object, ByVal objEndCode As Object, ByVal a0 As Object, ByVal a1 As Object, ByVal a2 As Object, ByVal a3 As Object, ByVal a4 As Object, ByVal a5 As Object, ByVal a6 As Object, ByVal a7 As Object, ByVal a8 As Object, ByVal a9 As Object, ByVal a10 As Object, ByVal a11 As Object, ByVal a12 As Object, ByVal a13 As Object, ByVal a14 As Object) As usrCrystalReportTag
        Return New usrCrystalReportTag
    End Function
End Module

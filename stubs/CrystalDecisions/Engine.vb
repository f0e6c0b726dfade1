' CrystalDecisions.CrystalReports.Engine: stands in for the Crystal Reports engine, whose
' original is not available. Written from its callers in 003_GofukuSystem/src (basPrint.vb,
' frmSelect.vb, rptDayFinishMoneyPay.vb). There is no layout (.rpt): a report holds the
' DataSet handed to it, the viewer shows its tables and PrintToPrinter writes them as text.
Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>Report object: data, print options and (empty) layout sections.</summary>
    Public Class ReportDocument
        Inherits ComponentModel.Component

        Private dsData As DataSet
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ''' <summary>Name of the output file without extension (the class name by default).</summary>
        Protected Overridable ReadOnly Property ReportName As String
            Get
                Return [GetType]().Name
            End Get
        End Property

        ''' <summary>The layout would be loaded here; the stand-in has none, so nothing is read.</summary>
        Public Sub Load()
        End Sub

        Public Sub SetDataSource(ByVal dsValue As DataSet)
            dsData = dsValue
        End Sub

        Friend ReadOnly Property DataSource As DataSet
            Get
                Return dsData
            End Get
        End Property

        ''' <summary>
        ''' Stands in for the printer: writes every table of the data source as tab-separated
        ''' text (column names, then rows; a blank line between tables) to
        ''' %TEMP%\ReportName.txt. Copies and page range are not used.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim sbText As New Text.StringBuilder
            If dsData IsNot Nothing Then
                For Each tbl As DataTable In dsData.Tables
                    If sbText.Length > 0 Then sbText.AppendLine()
                    Dim strCells As New List(Of String)
                    For Each col As DataColumn In tbl.Columns
                        strCells.Add(col.ColumnName)
                    Next
                    sbText.AppendLine(String.Join(vbTab, strCells))
                    For Each row As DataRow In tbl.Rows
                        strCells.Clear()
                        For Each objValue As Object In row.ItemArray
                            strCells.Add(Convert.ToString(objValue).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))
                        Next
                        sbText.AppendLine(String.Join(vbTab, strCells))
                    Next
                Next
            End If
            IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetTempPath(), ReportName & ".txt"), sbText.ToString())
        End Sub

    End Class

    ''' <summary>Report class; ResourceName names the report (e.g. "売上元帳.rpt").</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private strResourceName As String = ""

        Public Overridable Property ResourceName As String
            Get
                Return strResourceName
            End Get
            Set(ByVal value As String)
                strResourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""

        Protected Overrides ReadOnly Property ReportName As String
            Get
                If String.IsNullOrEmpty(ResourceName) Then Return MyBase.ReportName
                Return IO.Path.GetFileNameWithoutExtension(ResourceName)
            End Get
        End Property

    End Class

    Public Class PrintOptions
        Private mrgPage As [Shared].PageMargins

        ''' <summary>Margins in twips (a copy; change it and hand it to ApplyPageMargins).</summary>
        Public ReadOnly Property PageMargins As [Shared].PageMargins
            Get
                Return mrgPage
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As [Shared].PageMargins)
            mrgPage = margins
        End Sub

        Public Property PrinterName As String = ""
        Public Property PaperSize As [Shared].PaperSize
        Public Property PaperOrientation As [Shared].PaperOrientation
        Public Property PaperSource As [Shared].PaperSource
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    ''' <summary>Layout sections by position; without a layout each is created when first asked for.</summary>
    Public Class Sections
        Private lstSection As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Do While lstSection.Count <= index
                    lstSection.Add(New Section With {.Name = "Section" & (lstSection.Count + 1)})
                Loop
                Return lstSection(index)
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String
    End Class

End Namespace

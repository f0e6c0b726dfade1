' CrystalDecisions.Windows.Forms.CrystalReportViewer: stands in for the Crystal Reports
' viewer, whose original is not available. Written from its callers in 003_GofukuSystem/src
' (frmPrintView.vb/.Designer.vb). It shows the tables of the report's data source in grids,
' one tab per table.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private tabTables As New TabControl With {.Dock = DockStyle.Fill}

        ''' <summary>The report to show (a ReportDocument).</summary>
        Public Property ReportSource As Object
        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowPrintButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True

        Public Sub New()
            Controls.Add(tabTables)
        End Sub

        ''' <summary>Shows the current data of ReportSource.</summary>
        Public Sub RefreshReport()
            tabTables.TabPages.Clear()
            Dim rpt As CrystalReports.Engine.ReportDocument = TryCast(ReportSource, CrystalReports.Engine.ReportDocument)
            If rpt Is Nothing OrElse rpt.DataSource Is Nothing Then Exit Sub
            For Each tbl As DataTable In rpt.DataSource.Tables
                Dim tab As New TabPage(tbl.TableName)
                tab.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .DataSource = tbl})
                tabTables.TabPages.Add(tab)
            Next
        End Sub

    End Class

End Namespace

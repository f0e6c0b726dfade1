''' <summary>
''' 月次帳票。売上(SalesMonthReportInstance)・仕入(StockMonthReportInstance)の日計表・入出金日計表・在庫表
''' (売上は売上伝票一覧も)を、期間を指定して印刷・プレビューする。選んだ帳票の表示名が帳票名。
''' </summary>
Public Class frmMonthReport

    ''' <summary>
    ''' One cached screen per mode (sales, purchases); each is created on first use with shtMode
    ''' fixed by the object initializer and kept until it is disposed.
    ''' </summary>
    Private Shared frmSalesMonthReport As frmMonthReport     '売上の月次帳票
    Private Shared frmStockMonthReport As frmMonthReport     '仕入の月次帳票
    Private shtMode As Short                                 '0:売上 1:仕入

    Public Shared ReadOnly Property SalesMonthReportInstance() As frmMonthReport
        Get
            ' A closed window is disposed, so the next access builds a new one with the same mode.
            If frmSalesMonthReport Is Nothing OrElse frmSalesMonthReport.IsDisposed Then
                frmSalesMonthReport = New frmMonthReport With {.shtMode = 0}
            End If
            Return frmSalesMonthReport
        End Get
    End Property

    Public Shared ReadOnly Property StockMonthReportInstance() As frmMonthReport
        Get
            If frmStockMonthReport Is Nothing OrElse frmStockMonthReport.IsDisposed Then
                frmStockMonthReport = New frmMonthReport With {.shtMode = 1}
            End If
            Return frmStockMonthReport
        End Get
    End Property

    Private Sub frmMonthReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "月次帳票(" & IIf(shtMode = 0, "売上", "仕入") & ")"
        ' The 売上伝票一覧 option is offered only on the sales screen (mode 0).
        optSalesSlipList.Visible = (shtMode = 0)

        '期間は今月
        txtStartDate.inpExValue = New Date(Today.Year, Today.Month, 1)
        ' The end date is the first of next month minus one day, so a month of 30 days gives day
        ' 30 and February also gets its real last day.
        txtEndDate.inpExValue = New Date(Today.Year, Today.Month, 1).AddMonths(1).AddDays(-1)

    End Sub

    ''' <summary>
    ''' Print and preview share this handler; the sender tells them apart when the report is run.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click, cmdPreview.Click
        ' Fifteen argument slots are passed to the report command; only slot 0 (the mode) is
        ' filled here.
        Dim objArg(14) As Object

        If IsDate(txtStartDate.inpExValue) = False OrElse IsDate(txtEndDate.inpExValue) = False Then
            MessageBox.Show("日付が不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Equal start and end dates pass, so a one-day period is allowed.
        If CDate(txtEndDate.inpExValue) < CDate(txtStartDate.inpExValue) Then
            MessageBox.Show("期間の指定が正しくありません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        objArg(0) = shtMode
        ' The report name is the text of the checked radio button in grpReport; First needs
        ' exactly such a button to be checked.
        basReportPrintCommand(sender Is cmdPrint, grpReport.Controls.OfType(Of RadioButton).First(Function(opt) opt.Checked).Text, _
                              txtStartDate.inpExValue, txtEndDate.inpExValue, objArg)

    End Sub

End Class

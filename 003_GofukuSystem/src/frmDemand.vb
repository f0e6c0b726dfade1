''' <summary>
''' 請求書発行。Tag は「モード TAB 得意先コード」: 一括 = 得意先の範囲を指定 (メニュー)、個別 = そのコードの得意先だけ
''' (顧客名登録)。fncDemandDataMake で請求データを作り、請求書を印刷・プレビューする。
''' </summary>
Public Class frmDemand

    Private clsSearch As New clsSearch                          'マスタ検索
    ''' <summary>
    ''' Filled by clsSearch.fncUserSearch and shared by Load and txtCode_Validating. Each lookup
    ''' overwrites it, so it holds the last customer searched.
    ''' </summary>
    Private usrUser As clsSearch.usrUserTag = Nothing           '得意先

    '締日の日付(その月の締日、月末を越える締日は月末)
    Private Function fncCloseDate(ByVal dteMonth As Date) As Date
        ' Clamps the company close day to the length of the month. A close day of 31 in a 30-day
        ' month gives the 30th, while a close day of 20 gives the 20th in every month.
        Return New Date(dteMonth.Year, dteMonth.Month, Math.Min(CInt(usrCompany.shtDemandDay), Date.DaysInMonth(dteMonth.Year, dteMonth.Month)))
    End Function

    Private Sub frmDemand_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmDemand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The appended tab makes sure strWork(1) exists even when Tag holds only a mode or is
        ' empty, so indexing it cannot go out of range.
        Dim strWork() As String = Split(fncStringConvert(Me.Tag) & vbTab, vbTab)
        Dim usrWork As usrTableMinMaxTag
        Dim dteEnd As Date

        If strWork(0) = "個別" Then
            '指定の得意先だけ
            usrWork.strMinCode = strWork(1)
            usrWork.strMaxCode = strWork(1)
            ' fncUserSearch returns True on failure, so an unknown code leaves the name blank. IIf
            ' evaluates its condition first, so strUserName is read after the lookup has filled
            ' usrUser.
            usrWork.strMinName = IIf(clsSearch.fncUserSearch(strWork(1), usrUser), "", usrUser.strUserName)
            usrWork.strMaxName = usrWork.strMinName
            ' In individual mode the range is pinned to the one customer, so the range inputs are
            ' disabled.
            grpUser.Enabled = False
        Else
            usrWork = fncTableMinMaxGet("固定客")
        End If
        txtStartCode.inpExValue = usrWork.strMinCode
        lblStartName.Text = usrWork.strMinName
        txtEndCode.inpExValue = usrWork.strMaxCode
        lblEndName.Text = usrWork.strMaxName

        '期間は直近の締日まで
        dteEnd = fncCloseDate(Today)
        ' If this month's close day is still ahead of today, the latest closed period ended last
        ' month. With close day 20 and today the 15th, the end is the 20th of last month and the
        ' start below is the 21st of the month before.
        If dteEnd > Today Then dteEnd = fncCloseDate(Today.AddMonths(-1))
        txtStartDate.inpExValue = fncCloseDate(dteEnd.AddMonths(-1)).AddDays(1)
        txtEndDate.inpExValue = dteEnd
        txtDemandDate.inpExValue = Today

    End Sub

    Private Sub txtCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartCode.inpExClick, txtEndCode.inpExClick

        Using frmL As New frmList
            frmL.Tag = "固定客"
            frmL.ShowDialog(Me)
        End Using
        ' 一覧の選択は「コード/家族番号」でこのフォームの Tag に返る
        If fncStringConvert(Me.Tag).Length = 0 Then Exit Sub
        ' The click sender is a control inside the InputEx, so its Parent is the code box to fill.
        ' Setting inpExTextChange makes the Validating handler look up the name.
        With CType(CType(sender, Control).Parent, InputEx.InputEx)
            .inpExValue = Split(Me.Tag, "/")(0)
            .inpExTextChange = True
        End With
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

    End Sub

    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStartCode.Validating, txtEndCode.Validating
        Dim txtCode As InputEx.InputEx = CType(sender, InputEx.InputEx)
        ' One handler serves both code boxes, and the label beside the sender receives the name.
        Dim lblName As Label = IIf(txtCode Is txtStartCode, lblStartName, lblEndName)

        ' An unchanged code skips the lookup and keeps the current name label.
        If txtCode.inpExTextChange = False Then Exit Sub
        If clsSearch.fncUserSearch(txtCode.inpExValue, usrUser) Then
            MessageBox.Show("得意先の検索に失敗しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            lblName.Text = ""
            ' Cancelling keeps focus in the code box until a known customer code is entered.
            e.Cancel = True
        Else
            lblName.Text = usrUser.strUserName
        End If

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click, cmdPreview.Click
        Dim objArg(14) As Object

        If IsDate(txtStartDate.inpExValue) = False OrElse IsDate(txtEndDate.inpExValue) = False OrElse IsDate(txtDemandDate.inpExValue) = False Then
            MessageBox.Show("日付が不正です。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Rejects an end date before the start date, or an end code below the start code. The
        ' codes are compared as the values the boxes hold.
        If CDate(txtEndDate.inpExValue) < CDate(txtStartDate.inpExValue) OrElse txtEndCode.inpExValue < txtStartCode.inpExValue Then
            MessageBox.Show("範囲の指定が正しくありません。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' fncDemandDataMake returns True on failure. The code range, the period and the
        ' zero-balance checkbox decide which data it builds.
        If fncDemandDataMake(txtStartCode.inpExValue, txtEndCode.inpExValue, CDate(txtStartDate.inpExValue), CDate(txtEndDate.inpExValue), chkAllZero.Checked) Then
            Cursor = Cursors.Default
            MessageBox.Show("請求書のデータ作成に失敗しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Cursor = Cursors.Default

        ' Only slots 0 to 4 of the 15-element argument array are filled, and the rest go to the
        ' report as Nothing.
        objArg(0) = txtDemandDate.inpExValue
        objArg(1) = txtStartDate.inpExValue & "～" & txtEndDate.inpExValue
        objArg(2) = txtComment1.inpExValue
        objArg(3) = txtComment2.inpExValue
        ' The carry-over option is passed as the number 1 or 0.
        objArg(4) = IIf(chkCarryOver.Checked, 1, 0)
        ' Both buttons share this handler: True prints when cmdPrint was clicked, and False shows
        ' a preview.
        basReportPrintCommand(sender Is cmdPrint, "請求書", txtStartCode.inpExValue, txtEndCode.inpExValue, objArg)

    End Sub

End Class

Imports DataGridViewEx
''' <summary>
''' Ledger list form that runs in one of two modes, chosen by the first tab-separated part of Tag.
''' "売上元帳" uses Q_SalesLedger, customer codes and customer lookup. Any other name uses
''' Q_StockLedger, numeric supplier codes and supplier lookup. Load reads Tag, resolves the optional
''' code and builds the grid. After that, filter edits, date changes and code changes rebuild the
''' SQL and rebind the same DataSet table.
''' </summary>
Public Class frmLedger
    '------------------------------------------------------------------------------
    '  Urikake Area
    '------------------------------------------------------------------------------
    '/*----------------------------------------------------------------------------
    ' *  forms変数
    ' *---------------------------------------------------------------------------*/
    Private Shared frmSalesLadger As frmLedger      '売上元帳リスト
    ''' <summary>
    ''' Each shared field holds the latest form for its mode. The matching Instance getter closes a
    ''' still-open form before creating its replacement, so each mode has at most one live form
    ''' opened through these getters.
    ''' </summary>
    Private Shared frmStockLadger As frmLedger      '仕入元帳リスト
    '
    Private clsCtl As New clsControlEnabel          'Controrデータ操作
    ''' <summary>
    ''' Set in Load from Tag. Every mode switch in this class compares it with "売上元帳", so any other
    ''' value behaves as the supplier ledger. The one exception is Load's caption Select Case, which
    ''' names both lists explicitly.
    ''' </summary>
    Private strListName As String                   'リスト名称

    ''' <summary>
    ''' Layout filled by fncSplitRead in subGridInitialize. It supplies the source table name used
    ''' for the DataSet table, and per-column IME modes that grdFilter_CellEnter reads.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag   'GridList
    ''' <summary>
    ''' Returned when grdList is bound. IsTheSameCellValue and the double-click handler read each
    ''' row's "-"-separated key from this column.
    ''' </summary>
    Private shtPrimaryKeyIndex As Short             'Column:キー
    '
    Private shtFormIndex As Short                   'FormSizeIndex
    '
    Private clsList As New clsDataView              'ListGridデータ操作
    ''' <summary>
    ''' One DataSet and adapter are reused by every reload. pglCursorOpen refills the table named by
    ''' usrGrid.strSourceTable, which grdList is bound to.
    ''' </summary>
    Private npgDataSet As New DataSet               'データセット
    Private npgDataAdapter As New Npgsql.NpgsqlDataAdapter    'アダプター
    ''' <summary>
    ''' Stays True while subGridInitialize rebuilds the columns, so ColumnWidthChanged does not copy
    ''' widths into grdFilter while the two grids may not yet match.
    ''' </summary>
    Private blnGridWidthChage As Boolean            'Width 変更
    ''' <summary>
    ''' Set by KeyPress whenever a grid cell editor has focus. grdFilter_CurrentCellChanged rebuilds
    ''' the filter only when it is set, and always clears it afterwards.
    ''' </summary>
    Private blnDataChage As Boolean = False         'データ変更
    '
    Private clsSearch As New clsSearch                  '検索関数
    Private usrSupplier As New clsSearch.usrSupplierTag     '仕入先
    Private usrUser As New clsSearch.usrUserTag             '得意先
    Private strDatabaseUserCode As String = ""          '検索用得意先コード
    '
    Public Shared ReadOnly Property SalesLadgerInstance(Optional ByVal strUserCode As String = "") As frmLedger
        Get
            '
            If frmSalesLadger IsNot Nothing Then
                ' A disposed form is simply replaced. An open one is closed first, which raises
                ' its FormClosing handler and saves its size before the new form is created.
                If frmSalesLadger.IsDisposed Then
                Else
                    frmSalesLadger.Close()
                End If
            End If
            '
            frmSalesLadger = New frmLedger
            ' Tag carries "list name<TAB>customer code". Load splits it on the tab to get the mode
            ' and an optional code to look up.
            frmSalesLadger.Tag = "売上元帳" & vbTab & strUserCode
            frmSalesLadger.shtFormIndex = basUtility.fncFormSizeRecovery("売上元帳", frmSalesLadger)
            Return frmSalesLadger
        End Get
        '
    End Property
    '
    Public Shared ReadOnly Property StockLadgerInstance(Optional ByVal intSupplierCode As String = "") As frmLedger
        Get
            '
            If frmStockLadger IsNot Nothing Then
                If frmStockLadger.IsDisposed Then
                Else
                    frmStockLadger.Close()
                End If
            End If
            '
            frmStockLadger = New frmLedger
            ' IIf turns a null code into "", so Tag always has a second tab-separated part.
            frmStockLadger.Tag = "仕入元帳" & vbTab & IIf(String.IsNullOrEmpty(intSupplierCode), "", intSupplierCode)
            frmStockLadger.shtFormIndex = basUtility.fncFormSizeRecovery("仕入元帳", frmStockLadger)
            Return frmStockLadger
        End Get
        '
    End Property
    '
    Public Function IsTheSameCellValue(ByVal column As Integer, ByVal row As Integer) As Boolean
        '
        Dim Value1 As String = basUtility.fncStringConvert(grdList.Item(shtPrimaryKeyIndex, row).Value)   '主キー
        ' The key of the given row is compared with the key of the following row. On the last row,
        ' or when either key is empty, the result is False.
        Dim Value2 As String = ""
        If grdList.RowCount > row + 1 Then
            Value2 = basUtility.fncStringConvert(grdList.Item(shtPrimaryKeyIndex, row + 1).Value)   '次行の主キー
        End If
        '主キーのいずれかが存在しない場合
        If Value1.Length = 0 OrElse Value2.Length = 0 Then Return False
        ' If the third character of the next key is "2", it is rewritten to "1" before comparing.
        ' Example: a row keyed "x-1-55" followed by "x-2-55" compares as equal, so the two rows
        ' are treated as one slip group and the method returns True for the first row.
        If Value2.Substring(2, 1) = "2" Then
            ' The Mid$ statement replaces one character in place at 1-based position 3, the same
            ' position that Substring(2, 1) read.
            Mid$(Value2, 3, 1) = "1"
        End If
        If Value1 = Value2 Then
            Return True
        End If
        Return False
        '
    End Function
    '
    Private Function subUserNameSearch(ByVal strUserCode As String) As Boolean
        '顧客検索
        subUserNameSearch = False
        ' A True return from either search is treated as failure. The message is shown, and the
        ' code, name and closing-day label are cleared. The same True is returned, which lets
        ' txtUserCode_Validating keep focus on the code box.
        If strListName = "売上元帳" Then
            If clsSearch.fncUserSearch(strUserCode, usrUser) Then
                MessageBox.Show("固定客の検索に失敗しました。", strListName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                subUserNameSearch = True
            End If
        Else
            '仕入先
            If clsSearch.fncSupplierSearch(strUserCode, usrSupplier) Then
                MessageBox.Show("仕入先の検索に失敗しました。", strListName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                subUserNameSearch = True
            End If
        End If
        If subUserNameSearch Then
            txtUserCode.inpExValue = ""
            lblUserName.Text = ""
            lblDemandDay.Text = ""
        Else
            With clsSearch
                If strListName = "売上元帳" Then
                    txtUserCode.inpExValue = usrUser.strUserCode
                    lblUserName.Text = usrUser.strUserName
                    ' On the sales side the closing day comes from the company settings
                    ' (usrCompany). On the supplier side it comes from the supplier record just
                    ' found.
                    lblDemandDay.Text = "締日：" & basUtility.usrCompany.shtDemandDay.ToString
                Else
                    txtUserCode.inpExValue = usrSupplier.intSupplierCode
                    lblUserName.Text = usrSupplier.strSupplierName
                    lblDemandDay.Text = "締日：" & usrSupplier.shtDemandDay.ToString
                End If
            End With
        End If
        Return subUserNameSearch
        '
    End Function
    '
    '------------------------------------------------------------------------------
    '   各種サブルーチン
    '------------------------------------------------------------------------------
    Private Function subDataSourceGet(ByVal strCondition As String) As String
        '
        Dim intCarryOver As Long    '前期残高
        Dim intMonthInfo As Long()  '月間情報
        Dim strTableName As String
        Dim strExpression As String '検索条件
        Dim strMonthValue As String()   '月間情報(取得値)
        Dim strCommand As String    'SQL文字列

        '
        strTableName = IIf(strListName = "売上元帳", "Q_SalesLedger", "Q_StockLedger")
        ' A customer code is passed through fncDatabaseString, while a supplier code is converted
        ' to a number. The one expression limits every query below to the chosen account.
        strExpression = "(" & IIf(strListName = "売上元帳", _
                                "UserCode=" & basUtility.fncDatabaseString(txtUserCode.inpExValue, False), _
                                "SupplierCode=" & basUtility.fncNumericConvert(txtUserCode.inpExValue)) & ")"
        '繰越し金額計算：開始日付以前
        strCommand = "SELECT Sum(StockPrice-PayPrice) AS Carry FROM " & strTableName & _
            " WHERE (SlipDate < " & basUtility.fncDatabaseDate(0, txtStartDate.inpExValue) & ") AND " & strExpression & ";"
        ' Carry-over is the sum of StockPrice minus PayPrice for slips dated before the start
        ' date. The same column names serve both the sales and the stock views.
        intCarryOver = basUtility.fncNumericConvert(basUtility.pglExcuteScalar(Cnn, strCommand))
        '仕入金額、売上金額集計
        strCommand = "SELECT Sum(CASE SlipClass WHEN 1 THEN StockPrice ELSE 0 END) AS Stock, " & _
                              "Sum(CASE SlipClass WHEN 2 THEN StockPrice ELSE 0 END) AS Tax, " & _
                              "Sum(PayPrice) AS Pay FROM " & strTableName & _
                        " WHERE (SlipDate Between " & basUtility.fncDatabaseDate(0, txtStartDate.inpExValue) & _
                            " AND " & basUtility.fncDatabaseDate(0, txtEndDate.inpExValue) & ") AND " & strExpression & ";"
        ' Returns one row of three sums over the period: SlipClass 1 amounts, SlipClass 2 amounts
        ' (shown as tax), and all PayPrice. These are read back by position in that order.
        strMonthValue = basUtility.pglExcuteScalarLine(Cnn, strCommand)
        intMonthInfo = New Long() {basUtility.fncNumericConvert(strMonthValue(0)), _
                                   basUtility.fncNumericConvert(strMonthValue(1)), _
                                   basUtility.fncNumericConvert(strMonthValue(2))}
        ' The all-"#" format prints zero as an empty label. These totals ignore the filter
        ' condition, because strCondition only reaches the list query below.
        lblBeferTotal.Text = intCarryOver.ToString("##,###,###")           '繰越し
        lblStockTotal.Text = intMonthInfo(0).ToString("##,###,###")        '仕入金額/売上金額
        lblTaxTotal.Text = intMonthInfo(1).ToString("##,###,###")          '消費税
        lblPayTotal.Text = intMonthInfo(2).ToString("##,###,###")          '支払金額/入金金額
        ' Balance = carry-over + amounts + tax − payments. Example: 10,000 + 50,000 + 5,000 −
        ' 20,000 shows "45,000".
        lblBalanceTotal.Text = (intCarryOver + intMonthInfo(0) + intMonthInfo(1) - intMonthInfo(2)).ToString("##,###,###")  '残高

        '再設定
        strCommand = "SELECT *, " & intCarryOver.ToString & _
            "+Sum(StockPrice-PayPrice) OVER(Order BY ListKey) AS RengeTotal FROM " & strTableName & _
                    " WHERE (SlipDate Between " & basUtility.fncDatabaseDate(0, txtStartDate.inpExValue) & _
                        " AND " & basUtility.fncDatabaseDate(0, txtEndDate.inpExValue) & ") AND " & strExpression
        ' The window sum is evaluated after WHERE, so an added filter also drops the excluded rows
        ' from RengeTotal. Each row's running total starts from the unfiltered carry-over, then
        ' accumulates in ListKey order. The Length test is True for any non-empty condition.
        If strCondition.Length Then
            strCommand &= " AND (" & strCondition & ")"
        End If
        '
        Return strCommand & " ORDER BY ListKey;"
        '
    End Function
    '
    Private Sub subGridInitialize()
        '
        Dim GridColumn As DataGridViewColumn
        '
        blnGridWidthChage = True
        '初期データ抽出
        Dim intGetCount = basUtility.fncSplitRead(strListName, usrGrid)
        ' fncSplitRead has just reloaded the layout. This rebuilds the columns, whereas
        ' subGridDataSourceSet only rebinds data.
        With usrGrid
            ' The string comparison is True for any non-empty table name. With no table, the grid
            ' is left unbound.
            If .strSourceTable > "" Then
                Dim strSQL As String
                '各種データ
                strSQL = subDataSourceGet("")
                basUtility.pglCursorOpen(Cnn, strSQL, .strSourceTable, npgDataAdapter, npgDataSet)
                'データーグリッドビューのフォーマット設定
                shtPrimaryKeyIndex = clsList.dgvBoundSingleLineAttch(grdList, npgDataSet.Tables(.strSourceTable), False, usrGrid, intGetCount)
                ' The filter row is built from the same layout, so its columns match grdList index
                ' for index. Width copying and scroll mirroring rely on that match.
                clsList.dgvFilterLineAttch(grdFilter, False, usrGrid, intGetCount)
            End If
            '
            For Each GridColumn In grdList.Columns
                ' Sorting is disabled because RengeTotal and the grouping in IsTheSameCellValue
                ' both depend on rows staying in ListKey order.
                GridColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            ' Width changes are forwarded to grdFilter again only after both grids are rebuilt.
            blnGridWidthChage = False
        End With
        '
    End Sub
    ''' <summary>
    ''' Re-runs the query with an optional filter and rebinds grdList. Column layout and formatting
    ''' stay as subGridInitialize left them.
    ''' </summary>
    Private Sub subGridDataSourceSet(Optional ByVal strCondition As String = "")
        '
        Dim strSQL As String
        ' The close box is hidden while the query runs and the grid is rebound.
        ControlBox = False
        With usrGrid
            If .strSourceTable.Length Then
                '各種データ
                strSQL = subDataSourceGet(strCondition)
                basUtility.pglCursorOpen(Cnn, strSQL, .strSourceTable, npgDataAdapter, npgDataSet)
                ' Column field names are set before the table is assigned as DataSource.
                clsDataView.dgvFieldNameSet(grdList, npgDataSet.Tables(.strSourceTable))
                '
                'データソースの設定
                grdList.DataSource = npgDataSet.Tables(.strSourceTable)
            End If
        End With
        ControlBox = True
        '
    End Sub
    '
    '------------------------------------------------------------------------------
    '   メニューバーイベント
    '------------------------------------------------------------------------------
    '/*----------------------------------------------------------------------------
    ' * フィルター　解除
    ' *---------------------------------------------------------------------------*/
    Private Sub cmdFilterOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilterOff.Click
        '
        clsCtl.basControlEnabel(Me, False)
        '
        clsList.dgvFilterLineClear(grdFilter)
        ' Called without a condition, so the list and its running totals cover the whole period
        ' again.
        subGridDataSourceSet()
        '
        clsCtl.basControlEnabel(Me, True)
        '
    End Sub
    '/*----------------------------------------------------------------------------
    ' *  データグリッド設定
    ' *---------------------------------------------------------------------------*/
    Private Sub cmdGridSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGridSetup.Click
        '
        clsCtl.basControlEnabel(Me, False)
        '
        Using frmSplitSetup As New frmSplitSetup
            ' The setup dialog is told which list's layout to edit.
            frmSplitSetup.Tag = strListName
            frmSplitSetup.ShowDialog(Me)
        End Using
        ' Runs after the dialog closes, so the layout is re-read and columns are rebuilt with any
        ' saved changes.
        subGridInitialize()
        '
        clsCtl.basControlEnabel(Me, True)
        '
    End Sub
    '
    '------------------------------------------------------------------------------
    '   Formイベント
    '------------------------------------------------------------------------------
    '/*----------------------------------------------------------------------------
    ' *  form終了イベント
    ' *---------------------------------------------------------------------------*/
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '
        Call basUtility.basFormSizeMemorySave(Me, shtFormIndex, strListName)
        Dispose()
        '
    End Sub
    '/*****************************************************************************
    ' * KeyPressイベント.
    ' * （フォーム内の任意のキーが押された時に処理が行われます）
    ' *：引数...
    ' *           sender  : イベント発生元のオブジェクト
    ' *           e       : イベント引数 e.KeyChar : ASCIIコード
    ' *：戻り値...
    ' *
    ' *****************************************************************************/
    Private Sub frm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The editor type name does not say which grid is being edited. Typing in either grid's
        ' cell editor sets the flag.
        If TypeName(Me.ActiveControl) = "DataGridViewTextBoxEditingControl" Then
            blnDataChage = True 'フィルターに文字が入力された場合
        End If
    End Sub
    '/*----------------------------------------------------------------------------
    ' *  フォームロードイベント
    ' *---------------------------------------------------------------------------*/
    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        Dim strArguments() As String
        '
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        '
        strArguments = Split(Tag, vbTab)
        '
        strListName = strArguments(0)
        Text = strListName & "一覧"
        Call basUtility.basInpexControlInvalidCharacterSet(Me)
        ' This replaces the size index already set by the Instance getter. FormClosing later saves
        ' under this index.
        shtFormIndex = basUtility.fncFormSizeRecovery(strListName, Me)
        '
        'ラベル＆コントロール名称設定
        lblUserCaption.Text = IIf(strListName = "売上元帳", "固定客", "仕入先")
        '画面上の値を初期化
        txtStartDate.inpExValue = basUtility.usrCompany.dteStartDate
        txtEndDate.inpExValue = basUtility.usrCompany.dteEndDate
        '
        Select Case strListName
            ' Only these two names get column captions. The remaining captions and all value
            ' labels are set the same way for both modes.
            Case "仕入元帳"
                lblStockTotalName.Text = "仕入金額"
                lblPayTotalName.Text = "支払金額"
            Case "売上元帳"
                lblStockTotalName.Text = "売上金額"
                lblPayTotalName.Text = "入金金額"
        End Select
        lblBeferTotalName.Text = "前期残高"
        lblTaxTotalName.Text = "消費税"
        lblBalanceTotalName.Text = "残高"
        ' Totals start blank. subDataSourceGet fills them on the first load.
        lblStockTotal.Text = ""
        lblPayTotal.Text = ""
        lblBeferTotal.Text = ""
        lblTaxTotal.Text = ""
        lblBalanceTotal.Text = ""
        txtUserCode.inpExValue = ""
        lblUserName.Text = ""
        lblDemandDay.Text = ""
        '
        If strArguments.Length > 1 Then
            '検索引数付き
            If strArguments(1).Length Then
                ' The code from Tag is placed first. The lookup then overwrites it with the found
                ' code or clears it on failure. subGridInitialize then queries with whatever code
                ' is left.
                txtUserCode.inpExValue = strArguments(1)
                Call subUserNameSearch(strArguments(1))     '顧客検索
            End If
        End If
        'データグリッドビューデータ設定
        subGridInitialize()
        '
        Cursor = System.Windows.Forms.Cursors.Default
        '
    End Sub
    '/*****************************************************************************
    ' * Form変更イベント.
    ' *****************************************************************************/
    Private Sub frm_FormResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '
        With grdFilter
            ' The filter row and the list share the client width. The list sits directly under the
            ' filter row and leaves 60 pixels below it.
            .Width = Me.ClientSize.Width
        End With
        With grdList
            .Top = grdFilter.Top + grdFilter.Height
            .Height = Me.ClientSize.Height - .Top - 60
            .Width = Me.ClientSize.Width
        End With
        '
    End Sub
    '/*----------------------------------------------------------------------------
    ' *  ColumnWidthChangedイベント
    ' *---------------------------------------------------------------------------*/
    Private Sub grdList_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles grdList.ColumnWidthChanged
        '幅を連動させる
        If blnGridWidthChage = False Then
            ' Widths are copied by column index, which relies on both grids having the same
            ' columns in the same order.
            grdFilter.Columns.Item(e.Column.Index).Width = e.Column.Width
        End If
    End Sub
    '/*****************************************************************************
    ' * DataGridViewイベント.
    ' * DatagridViewダブルクリック時に選択されたSlipKey参照画面を呼ぶ.
    ' * SlipKeyをパースして画面を表示する.
    ' *****************************************************************************/
    Private Sub grdList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.DoubleClick
        Dim StrSlipKey() As String, StrSlipKeyString As String
        '選択行のデータ取得
        If grdList.CurrentRow Is Nothing OrElse grdList.CurrentRow.IsNewRow Then Exit Sub
        ' The key column holds a "-"-separated key.
        StrSlipKeyString = grdList.CurrentRow.Cells(shtPrimaryKeyIndex).Value.ToString
        ' First part "1" rows are skipped. The second part is the record kind, and the third is
        ' the slip code passed to the entry form.
        StrSlipKey = Split(StrSlipKeyString, "-")
        'InfoClass=1(残高)の場合はスキップ
        If StrSlipKey(0) = "1" Then Exit Sub
        '取得したSlipKeyを解析し適切な態様で伝票コード引数を設定し呼出し
        Select Case strListName     '選択元モード
            Case "売上元帳"
                '売上伝票なら 1-xx-売上コード 形式、入金伝票なら 1-3-入金コード)
                Select Case StrSlipKey(1)    'レコード種別（売掛、消費税、入金）
                    ' Kinds "1" and "2" open the same slip entry, because a tax row belongs to its
                    ' slip. Any kind other than 1, 2 or 3 opens nothing.
                    Case "1", "2"
                        '売掛or消費税
                        frmSalesSlip.SalesSlipEntryInstance(StrSlipKey(2)).Show()
                    Case "3"
                        '入金
                        frmMoneySlip.MoneySlipEntryInstance(StrSlipKey(2)).Show()
                End Select
            ' Any list name other than "売上元帳" is routed to the supplier-side slip forms.
            Case Else   '"仕入元帳"
                '仕入伝票なら 1-xx-仕入コード 形式、支払伝票なら 1-3-支払コード)
                Select Case StrSlipKey(1)    'レコード種別（買掛、消費税、入金）
                    Case "1", "2"
                        '買掛or消費税
                        frmSupplierSlip.SupplierSlipEntryInstance(StrSlipKey(2)).Show()
                    Case "3"
                        '支払
                        frmPaySlip.PaySlipEntryInstance(StrSlipKey(2)).Show()
                End Select
        End Select
        '
    End Sub
    '/*****************************************************************************
    ' * DataGridViewイベント.
    ' * DatagridViewセル書式設定.
    ' * DataGridViewセル書式設定を行う（伝票グループの乱線を省く）
    ' * DataGridViewセル罫線設定を行う（伝票グループ最終の細線を省く）
    ' * 　　※cmdFilterOffボタンにてグリッドビューを再設定した時点で表示が直る。
    ' *：引数...
    ' *           sender  : イベント発生元のオブジェクト.
    ' *           e       : イベント引数.
    ' *****************************************************************************/
    Private Sub grdList_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles grdList.CellFormatting
        ' Header rows (index −1) have no key to compare.
        If e.RowIndex < 0 Then Exit Sub
        Select Case grdList.Columns(e.ColumnIndex).DataPropertyName
            Case "SlipPrice", "RengeTotal"
                ' When a row shares its key with the next row, its SlipPrice and RengeTotal are
                ' blanked. In a slip-plus-tax group, the amount and running total therefore show
                ' only on the group's last row.
                If IsTheSameCellValue(e.ColumnIndex, e.RowIndex) Then
                    ' FormattingApplied tells the grid the blank text is final, so the underlying
                    ' value is not formatted over it.
                    e.Value = ""
                    e.FormattingApplied = True
                End If
        End Select
    End Sub
    '/*****************************************************************************
    ' * DataGridViewイベント.
    ' * DatagridViewセル罫線設定.
    ' *：引数...
    ' *           sender  : .
    ' *           e       : e.ColumnIndex : 列座標
    ' *                   : e.RowIndex    : 行座標
    ' *****************************************************************************/
    Private Sub grdList_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles grdList.CellPainting
        '清書消費税列
        If e.RowIndex < 0 Then Exit Sub
        ' Row-header cells (column −1) are left to default painting.
        If e.ColumnIndex < 0 Then Exit Sub
        Select Case grdList.Columns(e.ColumnIndex).DataPropertyName
            Case "TaxInPrice", "RengeTotal"
                ' Removing the bottom border of TaxInPrice and RengeTotal inside a group makes the
                ' rows of one slip read as a single block.
                If IsTheSameCellValue(e.ColumnIndex, e.RowIndex) Then
                    '罫線を表示しない
                    e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
                Else
                    e.AdvancedBorderStyle.Bottom = grdList.AdvancedCellBorderStyle.Bottom
                End If
            Case Else
                ' Every other column gets the grid's default bottom border. Any border cleared for
                ' a grouped cell is not carried over to other cells.
                e.AdvancedBorderStyle.Bottom = grdList.AdvancedCellBorderStyle.Bottom
        End Select
    End Sub
    '/*****************************************************************************
    ' * ScrollEventHandlerイベント.
    ' * Datagridviewスクロール.
    ' *：引数...
    ' *           sender  : .
    ' *           e       : イベント引数.
    ' *****************************************************************************/
    Private Sub grdList_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdList.Scroll
        '
        grdFilter.HorizontalScrollingOffset = grdList.HorizontalScrollingOffset
        '
    End Sub
    ''' <summary>
    ''' The two handlers mirror horizontal offsets, keeping each filter cell above its list column
    ''' whichever grid is scrolled.
    ''' </summary>
    Private Sub grdFilter_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdFilter.Scroll
        '
        grdList.HorizontalScrollingOffset = grdFilter.HorizontalScrollingOffset
        '
    End Sub
    ''' <summary>
    ''' Each filter column switches the IME to the mode stored for it in the layout.
    ''' </summary>
    Private Sub grdFilter_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFilter.CellEnter
        'Gridフィルターライン　ImeModeセット
        grdFilter.ImeMode = usrGrid.shtIMEMode(e.ColumnIndex)
        Exit Sub
    End Sub

    Private Sub grdFilter_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFilter.CurrentCellChanged
        Dim strFilter As String, strArg As String
        Dim shtIndex As Short
        Dim blnFilterError As Boolean = False
        With grdFilter
            ' No current cell means there is nothing to commit.
            If .CurrentCell Is Nothing Then Exit Sub
            ' EndEdit commits the typed text into the cell before row 0's values are read.
            .EndEdit()
            If blnDataChage Then
                strFilter = ""
                For shtIndex = 0 To grdFilter.Columns.Count - 1
                    strArg = basUtility.fncStringConvert(grdFilter.Item(shtIndex, 0).Value)
                    If strArg.Length Then
                        ' Each non-empty filter cell becomes one expression. An empty result stops
                        ' the loop and marks the whole filter as invalid.
                        strArg = clsList.subBuildFilterExpression(shtIndex, strArg, usrGrid)
                        If strArg.Length < 1 Then blnFilterError = True : Exit For
                        ' Expressions are joined with AND. Example: two filled cells giving E1 and
                        ' E2 produce "E1 AND E2", which subDataSourceGet appends to the list
                        ' query's WHERE.
                        strFilter &= IIf(strFilter.Length, " AND ", "") & strArg
                    End If
                Next
                If Not blnFilterError Then
                    ' Only a fully valid filter reloads the grid. On error, the grid keeps its
                    ' previous contents.
                    Call subGridDataSourceSet(strFilter)
                Else
                    MessageBox.Show("検索文字に誤りがあります", "フィルター検索", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' Cleared in every case, so an invalid filter is not re-reported until more text is
            ' typed.
            blnDataChage = False
        End With
    End Sub
    '/*****************************************************************************
    ' * InpExClickハンドラ.
    ' *****************************************************************************/
    Private Sub txtUserCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserCode.inpExClick
        '仕入先、顧客の選択
        Using chldFrm As New frmList
            ' The picker is told which list to show.
            chldFrm.Tag = IIf(strListName = "売上元帳", "固定客", "仕入先")
            chldFrm.ShowDialog(Me)
        End Using
        ' The picker returns its choice by writing to this form's Tag, which Load has already
        ' consumed. The part before "/" is the code, and an empty Tag means no choice.
        If Me.Tag.ToString.Length Then
            Dim strArguments() As String = Split(Me.Tag.ToString, "/")
            txtUserCode.inpExValue = strArguments(0)  'ユーザーコード設定
            ' Marking the text as changed makes the Validating that follows the focus move run the
            ' lookup and reload.
            txtUserCode.inpExTextChange = True
            'フォーカスセット
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
        '
    End Sub
    '/*****************************************************************************
    ' * InpExValidatingハンドラ.
    ' *****************************************************************************/
    Private Sub txtUserCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUserCode.Validating
        '
        If txtUserCode.inpExTextChange Then
            ' A changed, non-empty code is looked up. A failed lookup keeps focus, and a
            ' successful one reloads the list without a filter condition.
            If txtUserCode.inpExValue.Length Then
                '顧客検索
                If subUserNameSearch(txtUserCode.inpExValue) Then
                    e.Cancel = True
                Else
                    'データグリッドビューデータ設定
                    subGridDataSourceSet()
                    e.Cancel = False
                End If
            Else
                ' A changed but empty code also keeps focus in the box.
                e.Cancel = True
                Exit Sub
            End If
        Else
            ' An unchanged code passes without another lookup.
            e.Cancel = False
        End If
        '
    End Sub
    '/*****************************************************************************
    ' * InpExValidatingハンドラ.
    ' *****************************************************************************/
    Private Sub txtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndDate.Validating, txtStartDate.Validating
        ' Both date boxes share this handler, and the sender identifies which box is being
        ' validated.
        Dim objThis As InputEx.InputEx = sender
        '
        If objThis.inpExTextChange Then
            ' A changed value that IsDate rejects keeps focus. A valid one reloads the list for
            ' the new period without a filter condition.
            If IsDate(objThis.inpExValue) Then
                'データグリッドビューデータ設定
                subGridDataSourceSet()
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
        '
    End Sub
    '/*****************************************************************************
    ' * Click ハンドラ.
    ' * 印刷
    ' *****************************************************************************/
    Private Sub cmdPrinter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click, cmdPrivew.Click
        Dim PrintFlag As Short
        Dim ReportArgument() As Object
        Dim ArgFormula() As String
        '
        Call clsCtl.basControlEnabel(Me, False)
        ' The print and preview buttons share this handler. Flag 1 is sent for the print button
        ' and 0 for preview.
        PrintFlag = IIf(sender.Name = "cmdPrinter", 1, 0)
        '----CommandID:売上元帳ならSalesLadger or 仕入元帳ならStockLadger↑
        '----Argument1:検索用別IDキー(得意先コードか仕入先コード)
        '----Argument2:検索用別キー(得意先コードまたは仕入先の名称)
        '----Argument3:抽出期間の上限(yyyy/mm/dd)
        '----Argument4:抽出期間の下限(yyyy/mm/dd)
        '
        Using frmLedgerPrint As New frmLedgerPrint
            ' The print dialog receives list name, code and customer name, tab-separated.
            frmLedgerPrint.Tag = strListName & vbTab & txtUserCode.inpExValue & vbTab & lblUserName.Text
            frmLedgerPrint.ShowDialog(Me)
        End Using
        ' The dialog reports back through this form's Tag as tab-separated parts. An empty Tag
        ' means nothing is printed.
        If Me.Tag.ToString.Length Then
            ArgFormula = Split(Me.Tag, vbTab)
            '
            ReDim ReportArgument(14)
            ReportArgument(0) = ArgFormula(2)       '抽出期間の上限(yyyy/mm/dd)
            ReportArgument(1) = ArgFormula(3)       '抽出期間の下限(yyyy/mm/dd)
            ' Parts 0 and 1 go in as separate arguments, and parts 2 and 3 fill the first two of
            ' the fifteen report slots. The remaining slots are left as Nothing.
            basPrint.basReportPrintCommand(PrintFlag, strListName, ArgFormula(0), ArgFormula(1), ReportArgument)
        End If
        '
        Call clsCtl.basControlEnabel(Me, True)
        '
    End Sub

End Class

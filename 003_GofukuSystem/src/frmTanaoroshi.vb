''' <summary>
''' 棚卸表: T_Tanaoroshi shown as the list 棚卸表合計 (one row per goods code) or 棚卸表詳細
''' (its carried, purchase and sales lines). 初期化 rebuilds the sheet, a double-click edits a
''' total row, 印刷/ﾋﾞｭｰ give the 棚卸表 report.
''' </summary>
Public Class frmTanaoroshi

    Private strMessageBoxCaption As String = "棚卸表"
    ''' <summary>
    ''' Selects which list setup subGridInitialize reads, and whether a double-click may edit rows.
    ''' </summary>
    Private strListName As String = "棚卸表合計"
    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Column index of the row key in grdList, returned by dgvBoundSingleLineAttch and read by
    ''' grdList_DoubleClick.
    ''' </summary>
    Private shtPrimaryKeyIndex As Short
    Private clsList As New clsDataView
    ''' <summary>
    ''' Holds the table named by usrGrid.strSourceTable, filled by pglCursorOpen and bound to
    ''' grdList.
    ''' </summary>
    Private npgDataSet As New DataSet
    Private npgDataAdapter As New NpgsqlDataAdapter
    Private clsSearch As New clsSearch
    Private usrSupplier As New clsSearch.usrSupplierTag

    '*****************************************************************************************
    ' T_Tanaoroshi の作り直し（SQL 1 本、トランザクション内）
    '   SlipClass 0 = 繰越在庫行（T_StockedSlip、開始日前の仕入・販売も繰越数に入れる）
    '   SlipClass 1 = 期間内の仕入行、2 = 期間内の販売行、3 = 商品番号ごとの合計行
    '   在庫管理する商品（T_Item.ItemStockCheck = 0）だけを対象にする。
    '   旧合計行は一旦 SlipClass -1 に退避し、残すフラグ（chk1～chk10）の項目を新しい合計行へ戻す
    '   （日付・商品名は旧行が空なら新しい値のまま）。
    '*****************************************************************************************
    Private Const cstrBuildSQL As String = _
        "UPDATE T_Tanaoroshi SET SlipClass = -1 WHERE SlipClass = 3;" & _
        "DELETE FROM T_Tanaoroshi WHERE SlipClass >= 0;" & _
        "INSERT INTO T_Tanaoroshi (GoodsCode, SlipClass, SlipCode, SlipDate, SupplierCode, UserCode, UserName, GoodsName, ItemCost, " & _
        "  CarryCount, InCount, OutCount, ReferencePrice, StartDate, EndDate, EntryDate, EditDate) " & _
        "SELECT CASE WHEN m.ItemNumber IS NULL THEN m.ItemCode ELSE m.ItemCode || '-' || m.ItemNumber END, " & _
        "  m.SlipClass, m.SlipCode, m.SlipDate, m.SupplierCode, m.UserCode, m.UserName, m.GoodsName, m.ItemCost, " & _
        "  CASE WHEN m.SlipClass = 0 THEN m.ItemCount WHEN m.SlipDate >= @s THEN 0 WHEN m.SlipClass = 1 THEN m.ItemCount ELSE -m.ItemCount END, " & _
        "  CASE WHEN m.SlipClass = 1 AND m.SlipDate >= @s THEN m.ItemCount ELSE 0 END, " & _
        "  CASE WHEN m.SlipClass = 2 AND m.SlipDate >= @s THEN m.ItemCount ELSE 0 END, " & _
        "  m.ReferencePrice, @s, @e, now(), now() " & _
        "FROM (SELECT s.ItemCode::text AS ItemCode, s.ItemNumber, 0 AS SlipClass, s.SlipCode::text AS SlipCode, s.StockItemDate AS SlipDate, " & _
        "        s.SupplierCode, NULL AS UserCode, NULL AS UserName, s.ItemName AS GoodsName, s.ItemCost, s.ItemCount, s.SalesPrice AS ReferencePrice " & _
        "      FROM T_StockedSlip s " & _
        "      UNION ALL SELECT d.ItemCode::text, d.ItemNumber, 1, s.SlipCode::text, s.SlipDate, s.SupplierCode, NULL, NULL, " & _
        "        d.ItemName, d.ItemCost, d.ItemCount, d.SalesPrice " & _
        "      FROM T_SupplierSlip s JOIN T_SupplierSlipDetail d ON d.SlipCode = s.SlipCode " & _
        "      UNION ALL SELECT d.ItemCode, d.ItemNumber, 2, s.SlipCode, s.SalesDate, d.SupplierCode, s.UserCode, s.UserName, " & _
        "        d.ItemName, 0, d.ItemCount, d.ItemCost " & _
        "      FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode WHERE COALESCE(d.ItemGroup, '') <> 'S') m " & _
        "JOIN T_Item t ON t.ItemCode::text = m.ItemCode AND t.ItemStockCheck = 0 " & _
        "WHERE m.SlipClass = 0 OR m.SlipDate <= @e;" & _
        "INSERT INTO T_Tanaoroshi (GoodsCode, SlipClass, SlipDate, SupplierCode, GoodsName, ItemCost, CarryCount, InCount, OutCount, " & _
        "  StockCount, ReferencePrice, StartDate, EndDate, EntryDate, EditDate) " & _
        "SELECT DISTINCT ON (GoodsCode) GoodsCode, 3, SlipDate, SupplierCode, GoodsName, ItemCost, " & _
        "  Sum(CarryCount) OVER w, Sum(InCount) OVER w, Sum(OutCount) OVER w, Sum(CarryCount + InCount - OutCount) OVER w, " & _
        "  ReferencePrice, @s, @e, now(), now() " & _
        "FROM T_Tanaoroshi WHERE SlipClass >= 0 WINDOW w AS (PARTITION BY GoodsCode) " & _
        "ORDER BY GoodsCode, SlipClass = 2, SlipDate DESC;" & _
        "UPDATE T_Tanaoroshi n SET AdjustCount1 = CASE WHEN @k1 THEN o.AdjustCount1 ELSE 0 END, " & _
        "  AdjustCount2 = CASE WHEN @k2 THEN o.AdjustCount2 ELSE 0 END, AdjustCount3 = CASE WHEN @k3 THEN o.AdjustCount3 ELSE 0 END, " & _
        "  AdjustCount4 = CASE WHEN @k4 THEN o.AdjustCount4 ELSE 0 END, SlipDate = COALESCE(CASE WHEN @k5 THEN o.SlipDate END, n.SlipDate), " & _
        "  ReferencePrice = CASE WHEN @k6 THEN o.ReferencePrice ELSE n.ReferencePrice END, " & _
        "  GoodsName = COALESCE(CASE WHEN @k7 THEN o.GoodsName END, n.GoodsName), " & _
        "  SupplierCode = CASE WHEN @k8 THEN o.SupplierCode ELSE n.SupplierCode END, " & _
        "  ItemComment1 = CASE WHEN @k9 THEN o.ItemComment1 END, ItemComment2 = CASE WHEN @k9 THEN o.ItemComment2 END, " & _
        "  ItemCost = CASE WHEN @k10 THEN o.ItemCost ELSE n.ItemCost END " & _
        "FROM T_Tanaoroshi o WHERE n.SlipClass = 3 AND o.SlipClass = -1 AND o.GoodsCode = n.GoodsCode;" & _
        "UPDATE T_Tanaoroshi SET StockCount = CarryCount + InCount - OutCount + AdjustCount1 + AdjustCount2 + AdjustCount3 + AdjustCount4 " & _
        "  WHERE SlipClass = 3;" & _
        "DELETE FROM T_Tanaoroshi WHERE SlipClass = -1;"

    '*****************************************************************************************
    'プロシージャ名 : 棚卸表の作り直し
    'Parameter : strArg frmTanaoroshiInitialize の戻り値（開始日, 終了日, 残すフラグ×10）
    '戻り値      True=失敗　False=成功
    Private Function fncTanaoroshiBuild(ByVal strArg() As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        ' The whole rebuild script runs in one transaction, so after an error the previous sheet,
        ' including the kept total-row values, stays as it was.
        pglBeginTransaction(Cnn)
        Try
            Using npgCommand As New NpgsqlCommand(cstrBuildSQL, Cnn)
                ' @s and @e are the period bounds taken from strArg(0) and strArg(1).
                npgCommand.Parameters.AddWithValue("s", CDate(strArg(0)))
                npgCommand.Parameters.AddWithValue("e", CDate(strArg(1)))
                ' Flags start at strArg(2): strArg(i + 1) feeds @k i, so strArg(2) is @k1 and
                ' strArg(11) is @k10; only the text "1" gives True.
                For shtIndex As Short = 1 To 10
                    npgCommand.Parameters.AddWithValue("k" & shtIndex, strArg(shtIndex + 1) = "1")
                Next
                ' All statements of cstrBuildSQL are sent as a single command.
                npgCommand.ExecuteNonQuery()
            End Using
            pglCommitTransaction(Cnn)
            fncTanaoroshiBuild = False
        Catch ex As NpgsqlException
            pglRollbackTransaction(Cnn)
            MessageBox.Show(ex.Message, strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            fncTanaoroshiBuild = True
        End Try
        Me.Cursor = Cursors.Default
    End Function

    '*****************************************************************************************
    'プロシージャ名 : grid初期化（strListName の一覧を表示）
    Private Sub subGridInitialize()
        ' Reads the column setup for strListName; the returned index is passed on to the grid
        ' binding.
        Dim shtSplitIndex As Short = fncSplitRead(strListName, usrGrid)
        ' 一覧項目が未設定（設定 ボタンで作る）なら表示しない
        If usrGrid.strSourceTable > "" Then
            pglCursorOpen(Cnn, "SELECT * FROM " & usrGrid.strSourceTable & ";", usrGrid.strSourceTable, npgDataAdapter, npgDataSet)
            shtPrimaryKeyIndex = clsList.dgvBoundSingleLineAttch(grdList, npgDataSet.Tables(usrGrid.strSourceTable), False, usrGrid, shtSplitIndex)
            ' The grid is read-only; rows are changed through frmTanaoroshiEdit.
            grdList.ReadOnly = True
        Else
            grdList.DataSource = Nothing
            grdList.Columns.Clear()
        End If
        ' Substring(3) drops 棚卸表, so 棚卸表合計 gives the caption 棚卸表（合計）.
        Text = strMessageBoxCaption & "（" & strListName.Substring(3) & "）"
        ' Every row written by a rebuild carries the same StartDate and EndDate, so any one row
        ' gives the period.
        lblPeriod.Text = "集計期間 " & pglExcuteScalar(Cnn, "SELECT to_char(StartDate, 'YYYY/MM/DD') || ' ～ ' || to_char(EndDate, 'YYYY/MM/DD') FROM T_Tanaoroshi LIMIT 1;")
    End Sub

#Region "イベントプロシージャ"

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        subGridInitialize()
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTotal.Click, cmdDitails.Click
        ' One handler serves both buttons; the sender picks the list.
        strListName = IIf(sender Is cmdTotal, "棚卸表合計", "棚卸表詳細")
        subGridInitialize()
    End Sub

    Private Sub cmdGridSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGridSet.Click
        Using frm As New frmSplitSetup
            frm.Tag = strListName
            frm.ShowDialog(Me)
        End Using
        ' The setup is re-read after the dialog in case it was changed.
        subGridInitialize()
    End Sub

    Private Sub cmdInitialize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInitialize.Click
        Using frm As New frmTanaoroshiInitialize
            frm.ShowDialog(Me)
        End Using
        ' 戻り値: 開始日 TAB 終了日 TAB 残すフラグ×10（空 = 中止）
        If Me.Tag.ToString.Length Then
            ' The values are split on tabs and passed to the rebuild; only a False result, meaning
            ' success, reloads the grid.
            If Not fncTanaoroshiBuild(Split(Me.Tag, vbTab)) Then subGridInitialize()
        End If
    End Sub

    Private Sub grdList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.DoubleClick
        ' Only the total list can be edited, and only when a row is current.
        If strListName <> "棚卸表合計" OrElse grdList.CurrentRow Is Nothing Then Exit Sub
        Using frm As New frmTanaoroshiEdit
            ' The row key is handed to the edit form through its Tag.
            frm.Tag = grdList.CurrentRow.Cells(shtPrimaryKeyIndex).Value.ToString
            frm.ShowDialog(Me)
        End Using
        ' 戻り値: frmTanaoroshiEdit.cmdSave_Click の 12 項目をこの順に行へ戻す
        If Me.Tag.ToString.Length Then
            ' The 12 returned values are written by position into the bound DataRow, so the grid
            ' shows them without re-reading; position 2 is the supplier code.
            Dim strValue() As String = Split(Me.Tag, vbTab)
            Dim strField() As String = {"SlipDate", "ItemCost", "SupplierCode", "AdjustCount1", "AdjustCount2", "AdjustCount3", _
                                        "AdjustCount4", "StockCount", "Comment1", "Comment2", "StockPrice", "ReferencePrice"}
            Dim drRow As DataRow = CType(grdList.CurrentRow.DataBoundItem, DataRowView).Row
            For shtIndex As Short = 0 To 11
                drRow(strField(shtIndex)) = strValue(shtIndex)
            Next
            ' The supplier name is looked up again from the new code and left blank when it is not
            ' found.
            drRow("SupplierName") = IIf(clsSearch.fncSupplierSearch(CInt(strValue(2)), usrSupplier), "", usrSupplier.strSupplierName)
        End If
    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click, cmdPrivew.Click
        Using frm As New frmTanaoroshiPrint
            frm.ShowDialog(Me)
        End Using
        ' 戻り値: 開始商品番号 TAB 終了商品番号 TAB 在庫数量のあるものだけ(True/False)
        If Me.Tag.ToString.Length Then
            Dim strArg() As String = Split(Me.Tag, vbTab)
            ' The first argument is True for cmdPrinter and False for cmdPrivew; the three values
            ' from frmTanaoroshiPrint follow in order.
            basReportPrintCommand(sender Is cmdPrinter, "棚卸表", strArg(0), strArg(1), strArg(2), "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        End If
    End Sub

#End Region

End Class

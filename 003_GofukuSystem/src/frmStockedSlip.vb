''' <summary>
''' 在庫伝票登録。繰越在庫を T_StockedSlip に記録する(1行=1伝票番号)。同じ在庫日・仕入先の行を
''' 1枚の伝票として明細に並べる。在庫明細(Q_StockedList)と繰越在庫修正が読む行。
''' </summary>
Public Class frmStockedSlip

    ''' <summary>
    ''' Cached instance handed out by StockedSlipEntryInstance.
    ''' </summary>
    Private Shared frmStockedSlipEntry As frmStockedSlip
    Private clsCtl As New clsControlEnabel
    Private clsList As New clsDataView
    Private strMessageCaption As String = "在庫伝票登録"
    Private Const cntLockTable As String = "T_StockedSlip"
    Private Const cntLockKeyField As String = "SlipCode"
    Private Const cntLockKeyType As String = "Numeric"
    ''' <summary>
    ''' Caps both the grid's row count and the LIMIT of the load query, so at most 50 rows of one
    ''' date/supplier group are shown and rewritten.
    ''' </summary>
    Private Const cntDetailsMax As Short = 50               '明細の最大行数
    Private usrGrid As clsDataView.usrSplitColumnsTag       '明細の列定義
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Passed as the previous key to every lock call, and replaced after each load or save.
    ''' </summary>
    Private objPrimaryKey As Object = 0                     '読み込んだ先頭の伝票番号(新規は0)
    ''' <summary>
    ''' subSlipDelete removes exactly these numbers before the grid is re-inserted. Rows that were
    ''' loaded but then removed from the grid therefore disappear from the table.
    ''' </summary>
    Private intSlipCodes() As Integer = {}                  '読み込んだ伝票番号
    Private clsSearch As New clsSearch
    Private usrSupplier As clsSearch.usrSupplierTag         '仕入先
    Private usrItem As clsSearch.usrItemTag                 '商品

    Public Shared ReadOnly Property StockedSlipEntryInstance() As frmStockedSlip
        Get
            ' FormClosing calls Dispose, so once the form is closed the next access builds a fresh
            ' form instead of returning the dead one.
            If frmStockedSlipEntry Is Nothing OrElse frmStockedSlipEntry.IsDisposed Then frmStockedSlipEntry = New frmStockedSlip
            Return frmStockedSlipEntry
        End Get
    End Property

#Region "汎用関数"
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        blnDataChanged = True
    End Sub

    '仕入先を読み名称を表示する。戻値：見つからない時True
    Private Function subSupplierSearch() As Boolean
        ' A code below 1 counts as not found without any lookup. Otherwise the lookup's result
        ' decides and fills usrSupplier, which the INSERT in subDataSave reads. The function name
        ' serves as the return variable and is read back on the next line.
        subSupplierSearch = fncNumericConvert(txtSupplierCode.inpExValue) < 1 OrElse _
            clsSearch.fncSupplierSearch(CInt(fncNumericConvert(txtSupplierCode.inpExValue)), usrSupplier)
        lblSupplierName.Text = IIf(subSupplierSearch, "", usrSupplier.strSupplierName)
    End Function

    '伝票番号の行と同じ在庫日・仕入先の行を表示する(0は新規)。戻値：ロックに失敗した時True
    Private Function subSQL(ByVal intCode As Integer) As Boolean
        Dim shtRow As Short = 0
        Dim tblSlip As DataTable

        ' Moving focus off the inputs lets a field being edited validate before the form is
        ' cleared.
        ToolStrip1.Focus()
        ' The lock switch runs in its own short transaction. If it fails, it rolls back and
        ' returns before any control is touched, so the current screen and objPrimaryKey stay as
        ' they were.
        pglBeginTransaction(Cnn)
        Dim strMessage As String = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If strMessage.Length Then
            pglRollbackTransaction(Cnn)
            MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        pglCommitTransaction(Cnn)

        basFormControlClear(Me)
        lblSupplierName.Text = ""
        clsList.basKsGridClear(ksgList)
        ' The self-join returns every row that shares slip intCode's supplier and stock date. IS
        ' NOT DISTINCT FROM lets two null dates match. Ordering by SlipCode puts the lowest number
        ' in grid row 1. When nothing matches, the grid stays empty and the form becomes a new
        ' entry.
        tblSlip = fncParameterTableGet("SELECT s.* FROM T_StockedSlip s JOIN T_StockedSlip k ON k.SlipCode = @p0 " & _
            "AND s.SupplierCode = k.SupplierCode AND s.StockItemDate IS NOT DISTINCT FROM k.StockItemDate ORDER BY s.SlipCode LIMIT @p1;", intCode, CInt(cntDetailsMax))
        ' With no rows this is ReDim to -1, an empty array, so a later delete removes nothing.
        ReDim intSlipCodes(tblSlip.Rows.Count - 1)
        For Each drSlip As DataRow In tblSlip.Rows
            ' The join guarantees the same date and supplier on every row, so assigning them once
            ' per row leaves a single value.
            txtStockItemDate.inpExValue = fncDateConvert(drSlip("StockItemDate"))
            txtSupplierCode.inpExValue = drSlip("SupplierCode").ToString
            intSlipCodes(shtRow) = CInt(drSlip("SlipCode"))
            ' Incremented before the cells are written because grid rows start at 1 while
            ' intSlipCodes starts at 0.
            shtRow += 1
            With ksgList
                ' Column 1 carries the existing slip number so that subDataSave reuses it. Rows
                ' typed in by hand have 0 there and receive a new number.
                .Cell(shtRow, 1).Value = drSlip("SlipCode")
                .Cell(shtRow, 2).Value = drSlip("ItemCode")
                .Cell(shtRow, 3).Value = drSlip("ItemNumber").ToString
                .Cell(shtRow, 4).Value = drSlip("ItemName").ToString
                .Cell(shtRow, 5).Value = drSlip("ItemUnit").ToString
                .Cell(shtRow, 6).Value = drSlip("ItemCount")
                .Cell(shtRow, 7).Value = drSlip("ItemCost")
                .Cell(shtRow, 8).Value = drSlip("SalesPrice")
                .Cell(shtRow, 9).Value = drSlip("ItemComment1").ToString
                .Cell(shtRow, 10).Value = drSlip("ItemComment2").ToString
            End With
        Next
        If shtRow Then
            subSupplierSearch()
            ' Entry and edit dates are shown from the lowest-numbered row only.
            basEntryDateRefresh(lblEntryDate, tblSlip.Rows(0)("EntryDate"), tblSlip.Rows(0)("EditDate"), vbLf)
        Else
            ' A new entry starts with the date set to usrCompany.dteStartDate.
            txtStockItemDate.inpExValue = usrCompany.dteStartDate
            basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        End If
        ' Holds the requested number, not necessarily the group's lowest. Opening 12 from a group
        ' of 10, 12 and 15 keeps 12 here while grid row 1 shows 10.
        objPrimaryKey = IIf(shtRow, intCode, 0)
        lblEntryMode.Text = IIf(shtRow, "訂正", "新規")
        ' Cleared after every control is filled, so the load itself does not count as an edit.
        blnDataChanged = False
        usrKsGridFluge.Initialize()
        ksgList.Draw()
        txtStockItemDate.Focus()
        Return False
    End Function

    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""
        Dim shtCount As Short = 0

        '編集中の値を確定させる
        ksgList.SetNoFocus()
        Dim objActiveControl As Control = ActiveControl
        txtStockItemDate.Select()
        txtSupplierCode.Select()
        If objActiveControl IsNot Nothing Then objActiveControl.Select()
        ' Abort signals that nothing changed, and the save dialog is not shown.
        If blnDataChanged = False Then Return DialogResult.Abort

        ' Counts the grid rows that have an item code (column 2); only such rows are saved.
        For shtRow As Short = 1 To cntDetailsMax
            If fncStringConvert(ksgList.Cell(shtRow, 2).Value).Length Then shtCount += 1
        Next
        ' The checks run in order and only the first failure is reported.
        If IsDate(txtStockItemDate.inpExValue) = False Then
            strMessage = "在庫日が不正です"
        ElseIf subSupplierSearch() Then
            strMessage = "仕入先が不正です"
        ElseIf shtCount = 0 Then
            strMessage = "商品欄が入力されていません"
        End If
        Using frmCheck As New frmSave
            ' An empty message makes frmSave enable Save and ask to save. Any message shows the
            ' error and disables Save, leaving only Ignore or Cancel.
            frmCheck.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmCheck.ShowDialog(Me)
        End Using
    End Function

    Private Function subSlipDelete() As Boolean
        ' All loaded or last-saved numbers are passed as one array to ANY, so the whole group is
        ' removed in a single statement. A True return means failure, as the callers' rollback
        ' paths show.
        Return pglParameterExcute("DELETE FROM T_StockedSlip WHERE SlipCode = ANY(@p0);", intSlipCodes)
    End Function

    '行ごとに伝票番号を付けて書く(新しい行は最大値+1)。戻値：Retry=画面に留まる OK=保存した Ignore=保存しなかった
    Private Function subDataSave() As DialogResult
        Dim lstSlipCodes As New List(Of Integer)
        Dim intCode As Integer
        ' Any result other than OK is returned untouched for the caller to act on.
        Dim dlgResult As DialogResult = fncSlipSaveAnswer(subDataSaveCheck())
        If dlgResult <> DialogResult.OK Then Return dlgResult

        Cursor = Cursors.WaitCursor
        pglBeginTransaction(Cnn)
        ' A failed write lock sets blnError, which skips the delete and the insert loop and ends
        ' in a rollback.
        Dim blnError As Boolean = fncRecordLockControl(Cnn, "Write", cntLockTable).Length <> 0
        ' The next code is fetched once and then incremented locally. Several new rows in one save
        ' therefore get consecutive numbers: with 31 returned and two new rows, they become 31 and
        ' 32.
        Dim intNextCode As Integer = fncPrimaryKeyNextCodeGet(Cnn, cntLockTable, cntLockKeyField)
        ' Delete-then-insert rewrites the whole group. Kept rows keep their numbers, and every row
        ' takes the header's date and supplier, so changing the header moves the entire group.
        If Not blnError Then blnError = subSlipDelete()
        For shtRow As Short = 1 To cntDetailsMax
            If blnError Then Exit For
            With ksgList
                If fncStringConvert(.Cell(shtRow, 2).Value).Length Then
                    intCode = CInt(fncNumericConvert(.Cell(shtRow, 1).Value))
                    ' Rows with 0 (new rows) take the next free number.
                    If intCode = 0 Then intCode = intNextCode : intNextCode += 1
                    ' The number is written back to column 1, so saving again reuses it instead of
                    ' allocating another.
                    .Cell(shtRow, 1).Value = intCode
                    lstSlipCodes.Add(intCode)
                    ' @p12 fills both EntryDate and EditDate with Now, so every rewritten row also
                    ' gets a fresh EntryDate. EditUser is the computer name.
                    blnError = pglParameterExcute("INSERT INTO T_StockedSlip(SlipCode, StockItemDate, SupplierCode, ItemCode, ItemNumber, ItemName, ItemUnit, " & _
                        "ItemCount, ItemCost, SalesPrice, ItemComment1, ItemComment2, EntryDate, EditDate, EditUser) " & _
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p12, @p13);", _
                        intCode, CDate(txtStockItemDate.inpExValue), usrSupplier.intSupplierCode, CInt(fncNumericConvert(.Cell(shtRow, 2).Value)), _
                        fncStringConvert(.Cell(shtRow, 3).Value), fncStringConvert(.Cell(shtRow, 4).Value), fncStringConvert(.Cell(shtRow, 5).Value), _
                        CInt(fncNumericConvert(.Cell(shtRow, 6).Value)), CInt(fncNumericConvert(.Cell(shtRow, 7).Value)), _
                        CInt(fncNumericConvert(.Cell(shtRow, 8).Value)), fncStringConvert(.Cell(shtRow, 9).Value), _
                        fncStringConvert(.Cell(shtRow, 10).Value), Now, strComputerName)
                End If
            End With
        Next
        Cursor = Cursors.Default
        If blnError Then
            pglRollbackTransaction(Cnn)
            ' Retry keeps the user on the form after the rollback.
            Return DialogResult.Retry
        End If
        pglCommitTransaction(Cnn)
        ' The saved numbers become the set that the next save or delete replaces, and grid row 1's
        ' number becomes the key passed to the lock calls.
        intSlipCodes = lstSlipCodes.ToArray
        objPrimaryKey = intSlipCodes(0)
        lblEntryMode.Text = "訂正"
        blnDataChanged = False
        Return DialogResult.OK
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        usrSupplier.Initialize()
        usrItem.Initialize()
        usrGrid.Initialize(10)
        ' Column definitions 0 to 9 line up with grid columns 1 to 10 as used by Cell(row, col)
        ' throughout this form.
        usrGrid.Add(0, "伝票番号", "SlipCode", "Int32", 9, "", 3, 5, 0, True, 64)
        usrGrid.Add(1, "商品コード", "ItemCode", "Int32", 6, "", 3, 6)
        usrGrid.Add(2, "商品番号", "ItemNumber", "String", 20, "", 3, 7)
        usrGrid.Add(3, "商品名", "ItemName", "String", 50, "", 4, 13)
        usrGrid.Add(4, "単位", "ItemUnit", "String", 4, "", 4, 4)
        usrGrid.Add(5, "数量", "ItemCount", "Int32", 6, "#,###", 3, 5, 0, False, 64)
        usrGrid.Add(6, "単価", "ItemCost", "Int32", 9, "##,###,###", 3, 7, 0, False, 64)
        usrGrid.Add(7, "売価", "SalesPrice", "Int32", 9, "##,###,###", 3, 7, 0, False, 64)
        usrGrid.Add(8, "摘要1", "ItemComment1", "String", 50, "", 4, 10)
        usrGrid.Add(9, "摘要2", "ItemComment2", "String", 50, "", 4, 10)
        ' Sizes the grid to cntDetailsMax rows, matching the 1 to cntDetailsMax loops in the save
        ' code.
        clsList.KsGridSingleLineAttch(ksgList, cntDetailsMax, True, usrGrid)
        basInpexControlInvalidCharacterSet(Me)
        ' Only the form's direct children are scanned. Grid edits are tracked separately in
        ' Editer_Leave and the line commands.
        For Each ctlControl As Control In Controls
            If TypeOf ctlControl Is InputEx.InputEx Then AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
        Next
        ' The form always opens on an empty new-entry screen.
        subSQL(0)
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Retry cancels the close. Every other result goes on to release the lock and dispose the
        ' form.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If
        pglBeginTransaction(Cnn)
        fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey)
        pglCommitTransaction(Cnn)
        Dispose()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        basSlipEnterKey(Me, e)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        clsCtl.basControlEnabel(Me, False)
        ' After a successful save or a discarded edit, the screen resets to a new entry. Retry
        ' leaves the current data in place.
        If subDataSave() <> DialogResult.Retry Then subSQL(0)
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        clsCtl.basControlEnabel(Me, False)
        basFormColorChange(Me, "Delete")
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            pglBeginTransaction(Cnn)
            ' On an unsaved new screen intSlipCodes is empty, so the delete removes nothing and
            ' the screen is simply reset.
            If subSlipDelete() Then
                pglRollbackTransaction(Cnn)
            Else
                pglCommitTransaction(Cnn)
                ' Zeroed before reloading, so subSQL's lock call receives 0 as the previous key.
                objPrimaryKey = 0
                subSQL(0)
            End If
        End If
        basFormColorChange(Me, "Nomal")
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteLine.Click
        ' The change flag is set only when the grid command reports that a line was actually
        ' removed.
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLineInsert.Click
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Using frmChild As New frmList
            frmChild.Tag = "在庫伝票"
            frmChild.ShowDialog(Me)
        End Using
        ' The chosen slip number comes back through this form's Tag. An empty Tag means nothing is
        ' loaded.
        If fncStringConvert(Tag).Length Then subSQL(CInt(fncNumericConvert(Tag)))
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSearch.Click
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Dim intCode As Integer = fncSlipCodeInput(Me, strMessageCaption, cntLockTable)
        ' A zero code skips loading and keeps the current screen.
        If intCode Then subSQL(intCode)
    End Sub

    Private Sub txtSupplierCode_inpExClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtSupplierCode.inpExClick
        Using frmChild As New frmList
            frmChild.Tag = "仕入先"
            frmChild.ShowDialog(Me)
        End Using
        If fncStringConvert(Tag).Length Then
            txtSupplierCode.inpExValue = Tag.ToString
            ' Marking the text as changed makes the Validating handler look up the supplier when
            ' focus moves on.
            txtSupplierCode.inpExTextChange = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtSupplierCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupplierCode.Validating
        ' The message does not cancel validation, so the user can leave the field.
        ' subDataSaveCheck still rejects the supplier at save time.
        If txtSupplierCode.inpExTextChange AndAlso subSupplierSearch() Then
            MessageBox.Show("仕入先の検索に失敗しました", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub txtStockItemDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtStockItemDate.Validating
        ' Only an edited, invalid date keeps focus in the field.
        e.Cancel = txtStockItemDate.inpExTextChange AndAlso IsDate(txtStockItemDate.inpExValue) = False
    End Sub
#End Region

#Region "KsGridイベント"
    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        basSlipGridCellGet(ksgList, usrKsGridFluge)
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        ' Row 0 and the slip number column are not checked.
        If e.LastRow < 1 OrElse e.LastCol < 2 Then Exit Sub
        Dim strValue As String = clsList.fncCurrentCellValueGet(ksgList, e.LastCol, usrGrid)
        Dim strError As String = ""
        Select Case e.LastCol
            Case 2
                ' The item code must exist. Name and unit are filled in Editer_Leave.
                If strValue.Length AndAlso clsSearch.fncItemSearch(strValue, usrItem) Then strError = "商品検索に失敗しました"
            Case 6, 7, 8
                ' Amount columns are checked with the display commas removed, since formats like
                ' "##,###,###" insert them.
                If strValue.Length Then strError = fncInputTextCheck(0, strValue.Replace(",", ""), 9)
            Case Else
                If fncDatabaseInvalidCharacterCheck(strValue) Then strError = "許可されない文字が含まれています"
        End Select
        If strError.Length Then
            ' The error is reported and the cell move is cancelled, so the cursor stays on the bad
            ' cell.
            clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, e.LastRow, e.LastCol, usrGrid)
            e.Cancel = True
        End If
    End Sub

    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        ' Only an edit that changed the cell counts.
        If fncSlipGridChanged(ksgList, usrKsGridFluge) = False Then Exit Sub
        blnDataChanged = True
        With ksgList
            ' After a successful item lookup, the name and unit are copied into columns 4 and 5.
            ' Any other column is left as typed.
            If usrKsGridFluge.shtCellCol = 2 AndAlso clsSearch.fncItemSearch(fncStringConvert(.Cell(usrKsGridFluge.shtCellRow, 2).Value), usrItem) = False Then
                .Cell(usrKsGridFluge.shtCellRow, 4).Value = usrItem.strItemName
                .Cell(usrKsGridFluge.shtCellRow, 5).Value = usrItem.strItemUnit
            End If
        End With
    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        basSlipGridMouseDown(ksgList, usrKsGridFluge)
    End Sub
#End Region

End Class

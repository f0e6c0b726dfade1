''' <summary>
''' 仕入伝票登録。仕入先からの仕入を T_SupplierSlip と T_SupplierSlipDetail に記録する。商品は T_Item の
''' コードで、消費税は仕入先の課税方式・端数処理と消費税カレンダーの税率で計算する。
''' 仕入元帳(Q_StockLedger)の仕入行と消費税行はここで書いた伝票。
''' </summary>
Public Class frmSupplierSlip

    ''' <summary>
    ''' Single shared instance handed out by SupplierSlipEntryInstance; a new form replaces it once
    ''' the previous one is disposed.
    ''' </summary>
    Private Shared frmSupplierSlipEntry As frmSupplierSlip
    Private clsCtl As New clsControlEnabel
    Private clsList As New clsDataView
    Private strMessageCaption As String = "仕入伝票登録"
    ''' <summary>
    ''' Table, key field and key type are passed together to fncRecordLockControl and
    ''' fncPrimaryKeyEntryCheck, so locking and number checks act on T_SupplierSlip.SlipCode.
    ''' </summary>
    Private Const cntLockTable As String = "T_SupplierSlip"
    Private Const cntLockKeyField As String = "SlipCode"
    Private Const cntLockKeyType As String = "Numeric"
    ''' <summary>
    ''' Grid rows 1 to 20 are the only detail lines; loading, totalling, checking and saving all
    ''' loop over exactly this range.
    ''' </summary>
    Private Const cntDetailsMax As Short = 20               '明細の最大行数
    Private usrGrid As clsDataView.usrSplitColumnsTag       '明細の列定義
    ''' <summary>
    ''' Grid edit state shared with basSlipGridCellGet, basSlipGridMouseDown and fncSlipGridChanged;
    ''' it is reset after each load.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private shtEntryMode As Short                           '0:新規 1:訂正
    ''' <summary>
    ''' Set by any InputEx text change, grid edit or line insert/delete. While it is False,
    ''' subDataSaveCheck returns Abort and nothing is written.
    ''' </summary>
    Private blnDataChanged As Boolean
    ''' <summary>
    ''' Slip number currently loaded, or 0 while a new slip is entered. Saving deletes under this
    ''' number but inserts under the number typed in txtSlipCode, so changing the number moves the
    ''' slip.
    ''' </summary>
    Private objPrimaryKey As Object = 0                     '読み込んだ伝票番号(新規は0)
    ''' <summary>
    ''' Kept from the loaded row so a resave writes the original EntryDate back while EditDate gets
    ''' Now.
    ''' </summary>
    Private objEntryDate As Object                          '登録日
    Private clsSearch As New clsSearch
    Private usrSupplier As clsSearch.usrSupplierTag         '仕入先
    Private usrItem As clsSearch.usrItemTag                 '商品
    ''' <summary>
    ''' Filled by subSlipTotalRefresh and read by subDataSave for the header amounts.
    ''' </summary>
    Private usrSlipTotal As basUtility.usrSlipStructureTag  '伝票の金額

    Public Shared ReadOnly Property SupplierSlipEntryInstance(Optional ByVal strCode As String = "") As frmSupplierSlip
        Get
            ' Any open entry form is closed first, which runs its save prompt. If that close is
            ' cancelled with Retry, the form is not disposed, so the existing form is returned and
            ' strCode is not applied to it.
            If frmSupplierSlipEntry IsNot Nothing AndAlso frmSupplierSlipEntry.IsDisposed = False Then frmSupplierSlipEntry.Close()
            If frmSupplierSlipEntry Is Nothing OrElse frmSupplierSlipEntry.IsDisposed Then
                frmSupplierSlipEntry = New frmSupplierSlip
                ' Tag carries the slip code to frm_FormLoad, which passes it to subSQL; an empty
                ' string opens a new slip.
                frmSupplierSlipEntry.Tag = strCode
            End If
            Return frmSupplierSlipEntry
        End Get
    End Property

#Region "汎用関数"
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        blnDataChanged = True
    End Sub

    '明細の金額と消費税を計算して表示する
    Private Sub subSlipTotalRefresh()
        Dim lngPrice As Long
        ' Totals are rebuilt from the grid on every call; the tax rate is taken from the slip date
        ' only when that date is valid.
        usrSlipTotal.Initialize(cntDetailsMax)
        If IsDate(txtSlipDate.inpExValue) Then usrSlipTotal.sngTaxPercent = fncTaxPercentGet(CDate(txtSlipDate.inpExValue))
        With ksgList
            For shtRow As Short = 1 To cntDetailsMax
                ' Amount is quantity (column 5) times cost (column 6), e.g. 3 × 1,200 = 3,600; it
                ' is stored in the totals array for every one of the 20 rows.
                lngPrice = CLng(fncNumericConvert(.Cell(shtRow, 5).Value) * fncNumericConvert(.Cell(shtRow, 6).Value))
                ' The amount cell is shown only when column 1 holds an item code; otherwise it is
                ' cleared.
                .Cell(shtRow, 7).Value = IIf(fncStringConvert(.Cell(shtRow, 1).Value).Length, lngPrice, "")
                usrSlipTotal.lngDetailsPrice(shtRow - 1) = lngPrice
                ' The tax class text in column 8 is turned back into its code for each row, so the
                ' calculation can handle each line by its own class.
                usrSlipTotal.shtDetailsTaxClass(shtRow - 1) = fncTaxInputModeCodeGet(fncStringConvert(.Cell(shtRow, 8).Value))
            Next
        End With
        ' Supplier tax type and rounding decide how the row amounts become slip totals and tax,
        ' which is why a supplier change triggers a refresh.
        basGoodsSlipColculation(0, usrSupplier.shtTaxType, usrSupplier.shtTaxRound, usrSlipTotal)
        ' With this format of only # placeholders, a zero total shows as an empty label rather
        ' than 0.
        lblSlipTotal.Text = usrSlipTotal.lngSlipTotal.ToString("##,###,###")
        lblInTax.Text = usrSlipTotal.lngSlipTaxInTaxPrice.ToString("##,###,###")
        lblOutTax.Text = usrSlipTotal.lngSlipTaxOutTaxPrice.ToString("##,###,###")
        ' Only the out-tax amount is added to the slip total here; the in-tax amount is not added.
        lblTaxInTotal.Text = (usrSlipTotal.lngSlipTotal + usrSlipTotal.lngSlipTaxOutTaxPrice).ToString("##,###,###")
        ' The rate is held as a fraction, so it is multiplied by 100 for the label.
        lblInTaxPercent.Text = "内税(" & (usrSlipTotal.sngTaxPercent * 100).ToString & "%)"
        lblOutTaxPercent.Text = "外税(" & (usrSlipTotal.sngTaxPercent * 100).ToString & "%)"
    End Sub

    '仕入先を読み名称を表示する。戻値：見つからない時True
    Private Function subSupplierSearch() As Boolean
        ' A code below 1 counts as not found without calling the search; otherwise the search
        ' result (True = not found) is returned, and usrSupplier supplies the name and tax
        ' settings.
        subSupplierSearch = fncNumericConvert(txtSupplierCode.inpExValue) < 1 OrElse _
            clsSearch.fncSupplierSearch(CInt(fncNumericConvert(txtSupplierCode.inpExValue)), usrSupplier)
        ' The name is blanked when the supplier is not found.
        lblSupplierName.Text = IIf(subSupplierSearch, "", usrSupplier.strSupplierName)
    End Function

    '伝票番号の伝票を表示する(空文字は新規)。戻値：ロックに失敗した時True
    Private Function subSQL(ByVal strCode As String) As Boolean
        Dim intCode As Integer = CInt(fncNumericConvert(strCode))
        Dim tblSlip As DataTable
        Dim shtRow As Short = 0

        ' Moving focus to the toolbar lets the active input finish validating before the form is
        ' cleared.
        ToolStrip1.Focus()
        pglBeginTransaction(Cnn)
        ' The lock call receives both the slip held so far and the requested one. A non-empty
        ' message means the requested slip cannot be taken, so the form keeps the current slip and
        ' True is returned.
        Dim strMessage As String = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If strMessage.Length Then
            pglRollbackTransaction(Cnn)
            MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        pglCommitTransaction(Cnn)

        ' The form is cleared only after the lock succeeds, so a failed lock leaves the entered
        ' data on screen.
        basFormControlClear(Me)
        lblSupplierName.Text = ""
        clsList.basKsGridClear(ksgList)
        tblSlip = fncParameterTableGet("SELECT * FROM T_SupplierSlip WHERE SlipCode=@p0;", intCode)
        ' A found row switches to correction mode (1); otherwise the form is in new mode (0).
        shtEntryMode = CShort(IIf(tblSlip.Rows.Count, 1, 0))
        If shtEntryMode <> 0 Then
            With tblSlip.Rows(0)
                txtSlipCode.inpExValue = .Item("SlipCode").ToString
                txtSlipDate.inpExValue = .Item("SlipDate")
                txtSupplierSlipCode.inpExValue = .Item("SupplierSlipCode").ToString
                txtSupplierCode.inpExValue = .Item("SupplierCode").ToString
                subSupplierSearch()
                objEntryDate = .Item("EntryDate")
                basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
            End With
            ' Details load in SerialNo order into grid rows 1 onward; rows past cntDetailsMax are
            ' not loaded.
            For Each drDetail As DataRow In fncParameterTableGet("SELECT * FROM T_SupplierSlipDetail WHERE SlipCode=@p0 ORDER BY SerialNo;", intCode).Rows
                shtRow += 1
                If shtRow > cntDetailsMax Then Exit For
                ksgList.Cell(shtRow, 1).Value = drDetail("ItemCode")
                ksgList.Cell(shtRow, 2).Value = drDetail("ItemNumber").ToString
                ksgList.Cell(shtRow, 3).Value = drDetail("ItemName").ToString
                ksgList.Cell(shtRow, 4).Value = drDetail("ItemUnit").ToString
                ksgList.Cell(shtRow, 5).Value = drDetail("ItemCount")
                ksgList.Cell(shtRow, 6).Value = drDetail("ItemCost")
                ' The stored tax class code is shown as its text in column 8; column 7 is left for
                ' subSlipTotalRefresh to compute.
                ksgList.Cell(shtRow, 8).Value = fncTaxInputModeStringGet(drDetail("TaxClass"))
                ksgList.Cell(shtRow, 9).Value = drDetail("SalesPrice")
                ksgList.Cell(shtRow, 10).Value = drDetail("ItemComment").ToString
            Next
        Else
            ' A new slip is offered the next key of T_SupplierSlip.
            txtSlipCode.inpExValue = fncPrimaryKeyNextCodeGet(Cnn, cntLockTable, cntLockKeyField).ToString
            txtSlipDate.inpExValue = Now.Date
            objEntryDate = Now
            basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        End If
        subSlipTotalRefresh()
        ' Saving accepts only slip codes of 1 or more, so the delete under 0 done when a new slip
        ' is saved removes nothing.
        objPrimaryKey = IIf(shtEntryMode <> 0, intCode, 0)
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' The change flag is cleared after all the loading writes, so loaded values do not count
        ' as edits.
        blnDataChanged = False
        usrKsGridFluge.Initialize()
        ksgList.Draw()
        txtSlipCode.Focus()
        Return False
    End Function

    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""
        Dim shtCount As Short = 0

        '編集中の値を確定させる
        ksgList.SetNoFocus()
        Dim objActiveControl As Control = ActiveControl
        txtSlipCode.Select()
        txtSlipDate.Select()
        If objActiveControl IsNot Nothing Then objActiveControl.Select()
        If blnDataChanged = False Then Return DialogResult.Abort

        ' Counts rows that have an item code; rows without one are also skipped when saving.
        For shtRow As Short = 1 To cntDetailsMax
            If fncStringConvert(ksgList.Cell(shtRow, 1).Value).Length Then shtCount += 1
        Next
        ' Checks run in order and only the first failure is reported, e.g. a valid date before the
        ' period start gives the 前期 message even if the supplier is also wrong.
        If fncNumericConvert(txtSlipCode.inpExValue) < 1 Then
            strMessage = "伝票番号が入力されていません"
        ElseIf IsDate(txtSlipDate.inpExValue) = False Then
            strMessage = "仕入日が不正です"
        ElseIf usrCompany.dteStartDate > CDate(txtSlipDate.inpExValue) Then
            strMessage = "前期の伝票を登録できません。"
        ElseIf subSupplierSearch() Then
            strMessage = "仕入先が不正です"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, cntLockKeyType, txtSlipCode.inpExValue, objPrimaryKey) Then
            strMessage = "伝票番号が重複しています"
        ElseIf shtCount = 0 Then
            strMessage = "商品欄が入力されていません"
        End If
        Using frmCheck As New frmSave
            ' frmSave receives the message, then "True" when no check failed, then "False",
            ' separated by tabs; its dialog result is returned.
            frmCheck.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmCheck.ShowDialog(Me)
        End Using
    End Function

    Private Function subSlipDelete() As Boolean
        ' Both tables are cleared in one statement under objPrimaryKey; callers treat a True
        ' result as failure.
        Return pglParameterExcute("DELETE FROM T_SupplierSlipDetail WHERE SlipCode=@p0; DELETE FROM T_SupplierSlip WHERE SlipCode=@p0;", CInt(objPrimaryKey))
    End Function

    '戻値：Retry=画面に留まる OK=保存した Ignore=保存しなかった
    Private Function subDataSave() As DialogResult
        Dim blnError As Boolean = False
        Dim shtSerialNo As Short = 0
        Dim intCode As Integer = CInt(fncNumericConvert(txtSlipCode.inpExValue))
        ' Any answer other than OK is returned unchanged, so callers get Retry or the not-saved
        ' result without anything being written.
        Dim dlgResult As DialogResult = fncSlipSaveAnswer(subDataSaveCheck())
        If dlgResult <> DialogResult.OK Then Return dlgResult

        Cursor = Cursors.WaitCursor
        pglBeginTransaction(Cnn)
        ' Only a new slip takes the table write lock; a non-empty message aborts the save.
        If shtEntryMode = 0 Then blnError = fncRecordLockControl(Cnn, "Write", cntLockTable).Length <> 0
        ' The old copy under objPrimaryKey is removed first, then the header and details are
        ' inserted under intCode, all within one transaction.
        If Not blnError Then blnError = subSlipDelete()
        If Not blnError Then
            ' Totals are recalculated right before writing so the stored amounts match the grid.
            subSlipTotalRefresh()
            ' @p12 fills both EditUser and LockUser with the computer name; TaxPrice is the out
            ' tax plus the in tax; WeDemandDate comes from the slip date and the supplier's demand
            ' day.
            blnError = pglParameterExcute("INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode, SupplierSlipCode, DetailPrice, InTaxPrice, " & _
                "TaxOutPrice, TaxPrice, SlipTaxPercent, WeDemandDate, EntryDate, EditDate, EditUser, LockUser) " & _
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p12);", _
                intCode, CDate(txtSlipDate.inpExValue), usrSupplier.intSupplierCode, txtSupplierSlipCode.inpExValue, _
                CInt(usrSlipTotal.lngSlipTotal), CInt(usrSlipTotal.lngSlipTaxInTaxPrice), CInt(usrSlipTotal.lngSlipTaxOutTotal), _
                CInt(usrSlipTotal.lngSlipTaxOutTaxPrice + usrSlipTotal.lngSlipTaxInTaxPrice), CDec(usrSlipTotal.sngTaxPercent), _
                fncSlipDemandDate(txtSlipDate.inpExValue, usrSupplier.shtDemandDay), objEntryDate, Now, strComputerName)
        End If
        ' SerialNo counts only filled rows, so filled grid rows 1, 3 and 4 are stored as 1, 2 and
        ' 3.
        For shtRow As Short = 1 To cntDetailsMax
            If blnError Then Exit For
            With ksgList
                If fncStringConvert(.Cell(shtRow, 1).Value).Length Then
                    shtSerialNo += 1
                    ' ItemCost comes from column 6 and ItemCount from column 5, in the order of
                    ' the column list.
                    blnError = pglParameterExcute("INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, TaxClass, ItemCode, ItemNumber, ItemName, ItemUnit, " & _
                        "ItemCost, ItemCount, ItemComment, SalesPrice) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10);", _
                        intCode, CInt(shtSerialNo), CInt(fncTaxInputModeCodeGet(fncStringConvert(.Cell(shtRow, 8).Value))), _
                        CInt(fncNumericConvert(.Cell(shtRow, 1).Value)), fncStringConvert(.Cell(shtRow, 2).Value), _
                        fncStringConvert(.Cell(shtRow, 3).Value), fncStringConvert(.Cell(shtRow, 4).Value), _
                        CInt(fncNumericConvert(.Cell(shtRow, 6).Value)), CInt(fncNumericConvert(.Cell(shtRow, 5).Value)), _
                        fncStringConvert(.Cell(shtRow, 10).Value), CInt(fncNumericConvert(.Cell(shtRow, 9).Value)))
                End If
            End With
        Next
        Cursor = Cursors.Default
        ' A failed statement rolls back the deletes and inserts together; Retry keeps callers on
        ' the form.
        If blnError Then
            pglRollbackTransaction(Cnn)
            Return DialogResult.Retry
        End If
        pglCommitTransaction(Cnn)
        ' After saving, the saved number becomes the loaded slip and the form stays in correction
        ' mode.
        shtEntryMode = 1
        lblEntryMode.Text = "訂正"
        objPrimaryKey = intCode
        blnDataChanged = False
        Return DialogResult.OK
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        usrSupplier.Initialize()
        usrItem.Initialize()
        ' Ten columns with indices 0 to 9; the grid addresses them as columns 1 to 10, so
        ' Cell(row, 1) is 商品コード.
        usrGrid.Initialize(10)
        usrGrid.Add(0, "商品コード", "ItemCode", "Int32", 6, "", 3, 6)
        usrGrid.Add(1, "商品番号", "ItemNumber", "String", 20, "", 3, 7)
        usrGrid.Add(2, "商品名", "ItemName", "String", 50, "", 4, 13)
        usrGrid.Add(3, "単位", "ItemUnit", "String", 4, "", 4, 4)
        usrGrid.Add(4, "数量", "ItemCount", "Int32", 6, "#,###", 3, 5, 0, False, 64)
        usrGrid.Add(5, "単価", "ItemCost", "Int32", 9, "##,###,###", 3, 7, 0, False, 64)
        usrGrid.Add(6, "金額", "StockPrice", "Int32", 10, "##,###,###", 3, 8, 0, True, 64)
        ' The tax class is chosen from the two texts 外税 and 内税, which fncTaxInputModeCodeGet turns
        ' into codes.
        usrGrid.Add(7, "課税", "TaxClass", "String", 4, "", 3, 4, 1, False, 16, "外税|内税")
        usrGrid.Add(8, "売価", "SalesPrice", "Int32", 9, "##,###,###", 3, 7, 0, False, 64)
        usrGrid.Add(9, "摘要", "ItemComment", "String", 50, "", 4, 10)
        clsList.KsGridSingleLineAttch(ksgList, cntDetailsMax, True, usrGrid)
        basInpexControlInvalidCharacterSet(Me)
        ' Only InputEx controls placed directly on the form get the change handler, because
        ' Controls lists direct children only.
        For Each ctlControl As Control In Controls
            If TypeOf ctlControl Is InputEx.InputEx Then AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
        Next
        ' The Tag set by SupplierSlipEntryInstance picks the slip to open.
        subSQL(fncStringConvert(Tag))
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing first offers to save; Retry cancels the close.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If
        pglBeginTransaction(Cnn)
        ' Releases the lock on objPrimaryKey in its own transaction before the form is disposed.
        fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey)
        pglCommitTransaction(Cnn)
        Dispose()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        basSlipEnterKey(Me, e)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        ' Controls are disabled while saving and reloading, then enabled again.
        clsCtl.basControlEnabel(Me, False)
        ' Any result except Retry, whether saved or declined, opens a blank new slip.
        If subDataSave() <> DialogResult.Retry Then subSQL("")
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        clsCtl.basControlEnabel(Me, False)
        basFormColorChange(Me, "Delete")
        ' The confirmation defaults to No.
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            pglBeginTransaction(Cnn)
            If subSlipDelete() Then
                pglRollbackTransaction(Cnn)
            Else
                pglCommitTransaction(Cnn)
                ' Reset before subSQL so the lock call no longer names the deleted slip.
                objPrimaryKey = 0
                subSQL("")
            End If
        End If
        basFormColorChange(Me, "Nomal")
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteLine.Click
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption, 1) Then
            blnDataChanged = True
            ' Removing a line changes the amounts, so totals are recomputed; inserting a blank
            ' line adds nothing, so the insert handler below does not recompute.
            subSlipTotalRefresh()
        End If
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLineInsert.Click
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Using frmChild As New frmList
            frmChild.Tag = "仕入伝票"
            frmChild.ShowDialog(Me)
        End Using
        ' A non-empty Tag after the list closes is taken as the slip to load.
        If fncStringConvert(Tag).Length Then subSQL(Tag.ToString)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSearch.Click
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Dim intCode As Integer = fncSlipCodeInput(Me, strMessageCaption, cntLockTable)
        ' A result of 0 means nothing was chosen; any other code is loaded.
        If intCode Then subSQL(intCode.ToString)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' Only a stored slip in correction mode can print; its number is passed as both the from
        ' and the to key.
        If subDataSave() = DialogResult.Retry OrElse shtEntryMode = 0 Then Exit Sub
        basReportPrintCommand(True, "仕入伝票", objPrimaryKey, objPrimaryKey, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub txtSupplierCode_inpExClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtSupplierCode.inpExClick
        Using frmChild As New frmList
            frmChild.Tag = "仕入先"
            frmChild.ShowDialog(Me)
        End Using
        If fncStringConvert(Tag).Length Then
            txtSupplierCode.inpExValue = Tag.ToString
            ' Marks the code as changed so Validating runs the supplier search for the chosen
            ' code.
            txtSupplierCode.inpExTextChange = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtSupplierCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupplierCode.Validating
        ' A failed search only warns and does not cancel; otherwise the totals are recalculated
        ' with the supplier's tax settings.
        If txtSupplierCode.inpExTextChange AndAlso subSupplierSearch() Then
            MessageBox.Show("仕入先の検索に失敗しました", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            subSlipTotalRefresh()
        End If
    End Sub

    Private Sub txtSlipDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSlipDate.Validating
        ' An invalid date blocks leaving the box; a valid one refreshes totals because the tax
        ' rate depends on the date.
        e.Cancel = txtSlipDate.inpExTextChange AndAlso IsDate(txtSlipDate.inpExValue) = False
        If Not e.Cancel Then subSlipTotalRefresh()
    End Sub
#End Region

#Region "KsGridイベント"
    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        ' Records the cell just entered so a later change can be detected.
        basSlipGridCellGet(ksgList, usrKsGridFluge)
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        ' Validates the cell being left; a row or column below 1 means there was no previous cell.
        If e.LastRow < 1 OrElse e.LastCol < 1 Then Exit Sub
        Dim strValue As String = clsList.fncCurrentCellValueGet(ksgList, e.LastCol, usrGrid)
        Dim strError As String = ""
        Select Case e.LastCol
            Case 1
                ' An item code that cannot be found is rejected; an empty code is allowed.
                If strValue.Length AndAlso clsSearch.fncItemSearch(strValue, usrItem) Then strError = "商品検索に失敗しました"
            Case 5, 6, 9
                ' Quantity, cost and sales price are checked as numbers after thousands separators
                ' are removed.
                If strValue.Length Then strError = fncInputTextCheck(0, strValue.Replace(",", ""), 9)
            Case Else
                If fncDatabaseInvalidCharacterCheck(strValue) Then strError = "許可されない文字が含まれています"
        End Select
        If strError.Length Then
            clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, e.LastRow, e.LastCol, usrGrid)
            ' Cancelling keeps the cursor on the rejected cell.
            e.Cancel = True
        End If
    End Sub

    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        ' Only a real change marks the slip as changed and recalculates.
        If fncSlipGridChanged(ksgList, usrKsGridFluge) Then
            blnDataChanged = True
            With ksgList
                ' A found item fills name and unit; column 8 gets the text for tax code 0 only
                ' when empty, so a class already chosen is kept.
                If usrKsGridFluge.shtCellCol = 1 AndAlso clsSearch.fncItemSearch(fncStringConvert(.Cell(usrKsGridFluge.shtCellRow, 1).Value), usrItem) = False Then
                    .Cell(usrKsGridFluge.shtCellRow, 3).Value = usrItem.strItemName
                    .Cell(usrKsGridFluge.shtCellRow, 4).Value = usrItem.strItemUnit
                    If fncStringConvert(.Cell(usrKsGridFluge.shtCellRow, 8).Value) = "" Then .Cell(usrKsGridFluge.shtCellRow, 8).Value = fncTaxInputModeStringGet(0)
                End If
            End With
            subSlipTotalRefresh()
        End If
    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        basSlipGridMouseDown(ksgList, usrKsGridFluge)
    End Sub
#End Region

End Class

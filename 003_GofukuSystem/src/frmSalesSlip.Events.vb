Partial Public Class frmSalesSlip
    Inherits System.Windows.Forms.Form

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '	機能：明細グリッド・部門名・単位名を用意し、Tagの伝票(空なら新規)を表示する
        Dim strSectionList As String = ""
        Dim strUnitList As String = ""
        Dim shtIndex As Short

        strMessageCaption = "売上伝票"
        clsCtl = New clsControlEnabel
        clsList = New clsDataView
        clsSearch = New clsSearch
        usrItem.Initialize()
        usrPlanItem.Initialize()
        usrSupplier.Initialize()
        usrMenber.Initialize()

        '部門名(T_Master 400番台)：名称から部門コードと課所別金額(1～10)の位置を引く
        htSectionName = New Hashtable
        htSectionPrice = New Hashtable
        Using dstList As New DataSet, dadList As New NpgsqlDataAdapter
            pglCursorOpen(Cnn, "SELECT MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 400 AND 499 ORDER BY MasterCode;", "T_Master", dadList, dstList)
            For Each drList As DataRow In dstList.Tables(0).Rows
                ' The position is taken before the name is added to htSectionName, so with
                ' distinct names the first one read gets 0 and the third gets 2.
                htSectionPrice(drList("MasterName").ToString) = htSectionName.Count
                htSectionName(drList("MasterName").ToString) = drList("MasterCode")
                ' Each name gets a leading "|", the same pipe-separated form as the "|S" list of
                ' the 区分 column; the joined text becomes the choice list of the 部門 column.
                strSectionList &= "|" & drList("MasterName").ToString
            Next
            pglCursorOpen(Cnn, "SELECT MasterName FROM Q_UnitList ORDER BY MasterCode;", "Q_UnitList", dadList, dstList)
            For Each drList As DataRow In dstList.Tables(0).Rows
                strUnitList &= "|" & drList("MasterName").ToString
            Next
        End Using

        '明細は2行で1件：上の行が商品、下の行が部門と仕入先(幅0の列は使わない)
        ReDim usrGrid(1)
        usrGrid(0).Initialize(13)
        usrGrid(1).Initialize(13)
        ' 区分 takes either an empty value or "S". "S" marks a set item, whose code the cell
        ' handlers below look up as a plan item.
        usrGrid(0).Add(0, "区分", "ItemGroup", "String", 1, "", 3, 6, 1, False, 32, "|S")
        usrGrid(0).Add(1, "コード", "ItemCode", "String", 10, "", 3, 6, 0, False, 16)
        usrGrid(0).Add(3, "商品番号", "ItemNumber", "String", 10, "", 3, 8, 0, False, 16)
        usrGrid(0).Add(5, "商品名", "ItemName", "String", 30, "", 4, 20, 0, False, 16)
        usrGrid(0).Add(6, "単位", "ItemUnit", "String", 4, "", 3, 4, 1, False, 16, strUnitList)
        usrGrid(0).Add(8, "数量", "ItemCount", "Int32", 6, "#,##0", 3, 4, 0, False, 64)
        usrGrid(0).Add(9, "単価", "ItemCost", "Int32", 10, "#,##0", 3, 8, 0, False, 64)
        usrGrid(0).Add(10, "金額", "ItemPrice", "Int32", 10, "#,##0", 3, 8, 0, False, 64)
        usrGrid(0).Add(11, "課税", "TaxClass", "String", 2, "", 3, 4, 1, False, 32, "外税|内税")
        usrGrid(1).Add(0, "部門", "SectionName", "String", 5, "", 3, 6, 1, False, 16, strSectionList)
        usrGrid(1).Add(3, "仕入先", "SupplierCode", "Int32", 6, "", 3, 8, 0, False, 64)
        usrGrid(1).Add(5, "仕入先名", "SupplierName", "String", 30, "", 3, 20, 0, True, 16)
        ' Every index still without a caption gets a zero-width entry, so both rows define all 13
        ' columns before the grid is attached.
        For shtIndex = 0 To 12
            If usrGrid(0).strCaption(shtIndex) Is Nothing Then usrGrid(0).Add(shtIndex, "", "", "String", 0, "", 3, 0, 0, True)
            If usrGrid(1).strCaption(shtIndex) Is Nothing Then usrGrid(1).Add(shtIndex, "", "", "String", 0, "", 3, 0, 0, True)
        Next shtIndex
        ' In the grid, columns sit one place to the right of these indexes: the item code, index
        ' 1, is read from column 2. Detail n takes rows 2n+2 and 2n+3.
        Call clsList.KsGridMultiLineAttch(ksgList, cntDetailsMax, True, usrGrid)

        Call basInpexControlInvalidCharacterSet(Me)

        'イベント割当
        Call subFormControlEventsAdd(Me)

        ' New slips default to today's date, and the tax rate is looked up for that date.
        dteDefultDate = Now.Date
        sngDefultTaxPercent = fncTaxPercentGet(dteDefultDate)
        objPrimaryKey = ""
        ' A slip locked by another computer leaves a new slip on screen.
        If subSQL(fncStringConvert(Me.Tag)) Then subSQL("")
    End Sub

    ''' <summary>
    ''' If the save prompt returns Retry, the form stays open. Otherwise the lock on the shown slip
    ''' is released in its own transaction, and if that fails the form also stays open and shows the
    ''' message.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '	機能：保存確認ののち、伝票のロックを解除して閉じる

        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        Call pglBeginTransaction(Cnn)
        ' An empty result means success; any text is an error message, which is shown after the
        ' rollback.
        Dim strMessage As String = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        If strMessage.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)

    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '   機能：エンターキーで次のコントロールへ移動する(KsGrid・NewInputはそれ自身で移動)

        With Me
            ' ProductName is the product name of the assembly that holds the focused control, so
            ' KsGrid and NewInput controls are recognised by their component and not by their
            ' control name.
            Dim strProductName As String = .ActiveControl.ProductName()

            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = False
                    Select Case strProductName
                        Case "KsGrid"

                        Case "NewInput"

                        Case Else
                            ' Controls without a name are left to the default Enter handling.
                            If .ActiveControl.Name <> "" Then
                                .SelectNextControl(.ActiveControl, True, True, True, True)
                                e.Handled = True
                            End If

                    End Select

            End Select

        End With

    End Sub
#End Region

#Region "共通処理"
    '------------------------------------------------------------------------------------------------------------------------
    '　機能：保存確認・保存を行い、登録済みの伝票は読み直す(年間金額・購入品の控えをデータベースに合わせる)
    '　戻値：True=画面に留まる
    '------------------------------------------------------------------------------------------------------------------------
    Private Function subDataSaveReload() As Boolean
        ' Any result other than OK from the save prompt keeps the current screen. An existing slip
        ' (shtEntryMode not 0) is read again, and the caller stays when that read returns True.
        ' With shtEntryMode 0 the method returns False and the caller goes on.
        If subDataSave() <> DialogResult.OK Then Return True
        If shtEntryMode <> 0 Then Return subSQL(objPrimaryKey.ToString)
        Return False
    End Function

    '------------------------------------------------------------------------------------------------------------------------
    '　機能：伝票番号が登録されていれば表示する
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub subSlipCodeOpen(ByVal strCode As String, ByVal strCaption As String)
        ' An empty code does nothing and shows no message.
        If strCode.Length = 0 Then Exit Sub
        ' The code is checked in T_SalesSlip first, so an unknown code gives a message and the
        ' shown slip stays on screen.
        If fncParameterTableGet("SELECT SlipCode FROM T_SalesSlip WHERE SlipCode=@p0;", strCode).Rows.Count Then
            Call subSQL(strCode)
        Else
            Call MessageBox.Show(strCode & "を発見出来ませんでした", strCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    '　機能：明細グリッドの金額・課税区分・処理区分から伝票を集計する
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub subDetailsTotalSet()
        Dim shtIndex As Short
        Dim shtRow As Short

        For shtIndex = 0 To cntDetailsMax - 1
            ' Detail n's item row is grid row (n + 1) * 2, so detail 0 is on row 2 and detail 4 on
            ' row 10. Its amount, tax-class text and process class come from columns 11, 12 and 13
            ' of that row.
            shtRow = (shtIndex + 1) * 2
            usrSlipTotal.lngDetailsPrice(shtIndex) = fncNumericConvert(ksgList.Cell(shtRow, 11).Value)
            usrSlipTotal.shtDetailsTaxClass(shtIndex) = fncTaxInputModeCodeGet(fncStringConvert(ksgList.Cell(shtRow, 12).Value))
            usrSlipTotal.shtDetailsProcessClass(shtIndex) = fncNumericConvert(ksgList.Cell(shtRow, 13).Value)
        Next shtIndex
        ' Mode 0 totals from the detail values; the tax boxes call with mode 1 after tax amounts
        ' are typed in by hand.
        Call subSlipTotalRefresh(0)
    End Sub
#End Region

#Region "ツールバー"
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Controls stay disabled while the save prompt and reload run.
        Call clsCtl.basControlEnabel(Me, False)
        ' A blank new slip is shown only when subDataSaveReload does not keep the current one on
        ' screen.
        If Not subDataSaveReload() Then subSQL("")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        '	機能：表示中の伝票と同じ内容の新規伝票にする
        If subDataSaveReload() Then Exit Sub

        ' The shown slip's lock is released because the screen now holds an unsaved copy under a
        ' new number.
        Call pglBeginTransaction(Cnn)
        Call fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        Call pglCommitTransaction(Cnn)

        ' Entry mode 0 marks the copy as not yet stored, which cmdPrint and cmdDelete check before
        ' touching the database.
        shtEntryMode = 0
        objPrimaryKey = ""
        txtSlipCode.inpExValue = subNewPrimaryKeyGet()
        lblEntryMode.Text = "新規"
        Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        ' The copy belongs to no customer yet, so saving reads and adds the customer's totals anew.
        Call usrYearPrice.Initialize("", txtSalesDate.inpExValue, 0)
        ' This is reset in the same way as the yearly totals above, because the copy has no stored
        ' items yet.
        Call usrGetItem.Initialize("", "")
        ' Marks the copy as changed even though no field was edited.
        blnDataChanged = True
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        '	機能：伝票を削除し、読込んだ時の金額・商品を顧客の年間金額・購入品から戻す
        Dim strMessage As String = ""
        Dim blnError As Boolean

        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")

        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            ' Only a stored slip touches the database; an unsaved one is just cleared.
            If shtEntryMode <> 0 Then
                Call pglBeginTransaction(Cnn)
                ' The customer's T_User record is locked before its totals are changed; a
                ' non-empty result is the lock error.
                strMessage = fncRecordLockControl(Cnn, "Read", "T_User", "UserCode", cntLockKeyType, "", usrYearPrice.strUserCode)
                blnError = strMessage.Length <> 0
                If Not blnError Then
                    ' Each customer record is read fresh, and then the amounts and items loaded
                    ' with this slip are taken off it.
                    Call usrYearPrice.Read()
                    usrYearPrice.Subtraction()
                    Call usrGetItem.Read()
                    usrGetItem.Subtraction()
                    ' OrElse stops at the first step that returns True, meaning an error. The slip
                    ' rows are deleted only after both customer records were saved, details before
                    ' the header, and any failure rolls the whole transaction back.
                    blnError = usrYearPrice.DataSave() OrElse usrGetItem.DataSave() OrElse
                        pglParameterExcute("DELETE FROM T_SalesSlipDetail WHERE SlipCode=@p0; DELETE FROM T_SalesSlip WHERE SlipCode=@p0;", objPrimaryKey.ToString)
                End If
                If blnError Then
                    Call pglRollbackTransaction(Cnn)
                    ' Only a lock failure shows a message here; failures in the save and delete
                    ' steps show none at this point.
                    If strMessage.Length Then MessageBox.Show(strMessage, strMessageCaption & "削除", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' On success the customer lock is released inside the same transaction before
                    ' the commit, and then a blank slip is shown.
                    Call fncRecordLockControl(Cnn, "Close", "T_User", "UserCode", cntLockKeyType, usrYearPrice.strUserCode, Nothing)
                    Call pglCommitTransaction(Cnn)
                    subSQL("")
                End If
            Else
                subSQL("")
            End If

        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click
        ' The last argument is the number of grid rows per detail, so a whole two-row detail is
        ' inserted; totals are recomputed because the details shifted.
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption & "行挿入", 2) Then
            blnDataChanged = True
            Call subDetailsTotalSet()
        End If
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteLine.Click
        ' A whole two-row detail is removed, and the totals are recomputed.
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption & "行削除", 2) Then
            blnDataChanged = True
            Call subDetailsTotalSet()
        End If
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdList.Click
        If subDataSaveReload() Then Exit Sub
        Call clsCtl.basControlEnabel(Me, False)

        Using frmChildTmp As New frmList()
            ' The list opens in sales-slip mode and leaves the chosen slip code in this form's
            ' Tag, which subSlipCodeOpen reads below.
            frmChildTmp.Tag = "売上伝票"
            Call frmChildTmp.ShowDialog(Me)
        End Using
        Call subSlipCodeOpen(fncStringConvert(Me.Tag), strMessageCaption & "一覧")

        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If subDataSaveReload() Then Exit Sub
        Call clsCtl.basControlEnabel(Me, False)

        ' The default instance of frmInputBox is used, and it leaves the typed code in this form's
        ' Tag.
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する伝票番号を入力してください"
            .InputMode = InputEx.InputEx.eInputMode.Text
            .InputLength = 10
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With
        Call subSlipCodeOpen(fncStringConvert(Me.Tag), strMessageCaption & "検索")

        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        '	機能：保存した伝票を印刷する
        If subDataSaveReload() OrElse shtEntryMode = 0 Then Exit Sub
        ' The key is passed as both ends of the range, so only this slip is printed.
        Call basReportPrintCommand(True, "売上伝票", objPrimaryKey, objPrimaryKey, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub cmdUserEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUserEdit.Click
        ' Opens the customer entry for the typed phone number as a non-modal window; nothing
        ' happens when the box is empty.
        If txtUserCode.inpExValue.Length Then frmUser.UserEntryInstance(txtUserCode.inpExValue).Show()
    End Sub
#End Region

#Region "ヘッダー項目"
    Private Sub txtSlipCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSlipCode.Enter
        ' With automatic numbering the code is given on saving, so the entry starts at the date.
        If usrCompany.shtSalesSlipInputMode <> 0 Then Me.SelectNextControl(txtSlipCode, True, True, True, True)
    End Sub

    Private Sub txtSalesDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSalesDate.Validating
        '	機能：売上日の消費税率(T_TaxCalender)で集計し直す
        If txtSalesDate.inpExTextChange = False Then Exit Sub
        ' A wrong date is reported here and refused again on saving; cancelling would keep the form
        ' from closing.
        If IsDate(txtSalesDate.inpExValue) = False Then
            MessageBox.Show("売上日が不正です", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The rate for the new date is taken and the totals are rebuilt with it.
        usrSlipTotal.sngTaxPercent = fncTaxPercentGet(CDate(txtSalesDate.inpExValue))
        Call subDetailsTotalSet()
    End Sub

    Private Sub txtUserCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserCode.inpExClick
        Using frmChildTmp As New frmList()
            frmChildTmp.Tag = "固定客"
            frmChildTmp.ShowDialog(Me)
        End Using
        If fncStringConvert(Me.Tag).Length Then
            ' Only the part of the list's answer before the first "/" is used as the customer
            ' code.
            txtUserCode.inpExValue = Split(Me.Tag.ToString, "/")(0)
            ' Marking the box as changed makes its Validating handler look the customer up when
            ' focus moves on.
            txtUserCode.inpExTextChange = True
            Me.SelectNextControl(txtUserCode, True, True, True, True)
        End If
    End Sub

    Private Sub txtUserCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUserCode.Validating
        '	機能：電話番号(顧客コード)の家族名をお客様名に並べる。空・未登録の番号はお客様名を空にし、
        '	      保存時にも「顧客名が不正です」で受け付けない
        Dim strMessage As String = ""

        If txtUserCode.inpExTextChange = False Then Exit Sub
        If txtUserCode.inpExValue.Length = 0 Then
            cboUserName.Items.Clear()
            strMessage = "電話番号が入力されていません"
        ElseIf fncUserNameComboSet(txtUserCode.inpExValue, cboUserName) Then
            strMessage = "電話番号「" & txtUserCode.inpExValue & "」の顧客は登録されていません"
        End If
        If strMessage.Length Then
            MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' The first family name is selected as the customer name.
            cboUserName.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtMenberCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtIntroductionMenberCode.inpExClick, txtChageMenberCode.inpExClick, txtSalesManCode.inpExClick
        ' The click comes from an inner part of the box, so its Parent is the InputEx; one handler
        ' serves the introducer, person-in-charge and salesman boxes.
        Dim txtCode As InputEx.InputEx = CType(sender, Control).Parent

        Using frmChildTmp As New frmList()
            frmChildTmp.Tag = "従業員"
            frmChildTmp.ShowDialog(Me)
        End Using
        If fncStringConvert(Me.Tag).Length Then
            txtCode.inpExValue = Me.Tag.ToString
            txtCode.inpExTextChange = True
            Me.SelectNextControl(txtCode, True, True, True, True)
        End If
    End Sub

    Private Sub txtMenberCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles txtIntroductionMenberCode.Validating, txtChageMenberCode.Validating, txtSalesManCode.Validating
        '	機能：紹介者・担当者・販売員の名前をT_Menberから表示する
        Dim txtCode As InputEx.InputEx = sender
        ' Here sender is the InputEx itself. The label is chosen by comparing it with the three
        ' boxes, and any other box falls to the salesman label.
        Dim lblName As Label

        If txtCode.inpExTextChange = False Then Exit Sub
        If txtCode Is txtIntroductionMenberCode Then
            lblName = lblIntroductionMenberName
        ElseIf txtCode Is txtChageMenberCode Then
            lblName = lblChageMenberName
        Else
            lblName = lblSalesManName
        End If
        ' The label is cleared first so that an empty or unknown code leaves no old name behind.
        lblName.Text = ""
        If txtCode.inpExValue.Length = 0 Then Exit Sub
        ' fncMenberSearch returns True when the staff number is not found and otherwise fills
        ' usrMenber; an unknown code is also cleared from the box.
        If clsSearch.fncMenberSearch(fncNumericConvert(txtCode.inpExValue), usrMenber) Then
            MessageBox.Show("従業員「" & txtCode.inpExValue & "」は登録されていません", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtCode.inpExValue = ""
        Else
            lblName.Text = usrMenber.strMenberName
        End If
    End Sub

    Private Sub txtSalesManCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesManCode.Validated
        ' The last header item leads on to the first item code of the detail grid.
        Call clsList.basKsGridSetFocus(ksgList, 2, 2)
    End Sub

    Private Sub txtTax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInTax.Validating, txtOutTax.Validating
        '	機能：手入力した内税・外税額で集計する
        If CType(sender, InputEx.InputEx).inpExTextChange = False Then Exit Sub
        ' Both tax amounts are read whichever box changed, and mode 1 totals from these
        ' hand-entered amounts.
        usrSlipTotal.lngSlipTaxInTaxPrice = fncNumericConvert(txtInTax.inpExValue)
        usrSlipTotal.lngSlipTaxOutTaxPrice = fncNumericConvert(txtOutTax.inpExValue)
        Call subSlipTotalRefresh(1)
    End Sub
#End Region

#Region "明細グリッド"
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' After an error message the click that closed it must not start editing or dragging.
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        ' Entering a cell stores its position and starting value; Editer_Leave compares against
        ' strCellValue so that only real changes are looked up.
        usrKsGridFluge.blnDataChangeFluge = False
        usrKsGridFluge.shtCellRow = CType(ksgList.Focusing.Row, System.Int16)
        usrKsGridFluge.shtCellCol = CType(ksgList.Focusing.Col, System.Int16)
        ' Column 0 and rows 0 and 1 are skipped, so there strCellValue keeps the previous cell's
        ' value.
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 1 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        '	機能：離れるセルの入力値を確認する
        Dim shtRow As Short = ksgList.Focusing.Row
        Dim shtCol As Short = ksgList.Focusing.Col
        Dim strErrorMessage As String = ""
        Dim strText As String

        ' Fixed header cells and empty values are not checked.
        If shtRow < ksgList.FixedRows OrElse shtCol < ksgList.FixedCols Then Exit Sub
        strText = clsList.fncCurrentCellValueGet(ksgList, shtRow, shtCol, usrGrid)
        If strText.Length = 0 Then Exit Sub

        If fncDatabaseInvalidCharacterCheck(strText) Then
            strErrorMessage = "不正な文字が含まれています。"
        ElseIf shtRow Mod 2 = 0 Then
            ' Even rows hold items: column 2 is the item code and columns 9 to 11 are the count,
            ' unit price and amount.
            Select Case shtCol
                Case 2
                    ' Set items ("S") have text codes; item codes are T_Item's numbers.
                    If fncStringConvert(ksgList.Cell(shtRow, 1).Value) <> "S" AndAlso (IsNumeric(strText) = False OrElse strText.Length > 4) Then
                        ' For example, "0123" passes, while "12345" and "12A" are refused for an
                        ' item that is not a set.
                        strErrorMessage = "商品コードは4桁までの数字です"
                    End If
                Case 9, 10, 11
                    If IsNumeric(strText) = False Then strErrorMessage = "数字のみの入力です"
            End Select
        ElseIf shtCol = 4 AndAlso (IsNumeric(strText) = False OrElse strText.Length > 9) Then
            ' On odd rows column 4 is the supplier code, which must be numeric and at most 9
            ' characters.
            strErrorMessage = "数字のみの入力です"
        End If

        If strErrorMessage.Length Then
            ' Cancelling keeps focus in the bad cell, and basCurrentCellValueError then reports
            ' the error with usrKsGridFluge.
            e.Cancel = True
            Call clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strErrorMessage, strMessageCaption, shtRow, shtCol, usrGrid)
        End If
    End Sub

    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        '	機能：変更された商品・セット商品・仕入先のコードをマスタから転送し、伝票を集計し直す
        Dim shtRow As Short = ksgList.Focusing.Row
        Dim shtCol As Short = ksgList.Focusing.Col
        Dim strValue As String

        If shtRow < ksgList.FixedRows Then Exit Sub
        strValue = fncStringConvert(ksgList.Cell(shtRow, shtCol).Value)
        ' Only non-empty values that differ from the one stored on entry are looked up in the
        ' masters.
        If strValue.Length <> 0 AndAlso strValue <> usrKsGridFluge.strCellValue Then
            With ksgList
                If shtRow Mod 2 = 0 AndAlso shtCol = 2 Then
                    If fncStringConvert(.Cell(shtRow, 1).Value) = "S" Then
                        ' Each transfer function returns True when the code is not found, and the
                        ' code cell is then cleared.
                        If subPlanItemInfomationTransfer(strValue, shtRow) Then .Cell(shtRow, 2).Value = ""
                    ElseIf subItemInfomationTransfer(strValue, shtRow) Then
                        .Cell(shtRow, 2).Value = ""
                    Else
                        ' A found item gets a count of 1 and the company's default tax mode only
                        ' where those cells are still empty, so values typed by hand stay.
                        If fncStringConvert(.Cell(shtRow, 9).Value).Length = 0 Then .Cell(shtRow, 9).Value = 1
                        If fncStringConvert(.Cell(shtRow, 12).Value).Length = 0 Then .Cell(shtRow, 12).Value = fncTaxInputModeStringGet(usrCompany.shtTaxInput)
                    End If
                ElseIf shtRow Mod 2 = 1 AndAlso shtCol = 4 Then
                    ' An unknown supplier clears both its code and the supplier name in column 6.
                    If subSupplierInfomationTransfer(strValue, shtRow) Then
                        .Cell(shtRow, 4).Value = ""
                        .Cell(shtRow, 6).Value = ""
                    End If
                End If
            End With
        End If
        ' Totals and the redraw run every time the editor is left, whether or not the value
        ' changed.
        Call subDetailsTotalSet()
        ksgList.Draw()
    End Sub
#End Region

End Class

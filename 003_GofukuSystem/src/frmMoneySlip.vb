''' <summary>
''' 入金伝票登録。顧客からの入金を T_MoneySlip と T_MoneyDetails(MoneyType = T_ClassItem 0-9)に
''' 記録する。売上元帳(Q_SalesLedger)の入金行はここで書いた明細。
''' </summary>
Public Class frmMoneySlip

    ''' <summary>
    ''' The single entry screen handed out by MoneySlipEntryInstance, and disposed in FormClosing.
    ''' </summary>
    Private Shared frmMoneySlipEntry As frmMoneySlip
    Private clsCtl As New clsControlEnabel
    Private clsList As New clsDataView
    Private strMessageCaption As String = "入金伝票登録"
    Private Const cntLockTable As String = "T_MoneySlip"
    Private Const cntLockKeyField As String = "SlipCode"
    Private Const cntLockKeyType As String = "Numeric"
    ''' <summary>
    ''' Totals, checks and saves all loop over grid rows 1 to this value.
    ''' </summary>
    Private Const cntDetailsMax As Short = 10               '明細の最大行数
    Private usrGrid As clsDataView.usrSplitColumnsTag       '明細の列定義
    ''' <summary>
    ''' Grid edit state shared with the basSlip and fncSlip grid helpers, reset after each load.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    ''' <summary>
    ''' Filled from fncClassNameGet(0). Saving stores the first index whose name matches the cell
    ''' text.
    ''' </summary>
    Private strClassName() As String                        '入金区分名(添字=MoneyType)
    Private shtEntryMode As Short                           '0:新規 1:訂正
    Private blnDataChanged As Boolean
    Private objPrimaryKey As Object = 0                     '読み込んだ伝票番号(新規は0)
    ''' <summary>
    ''' Kept from the loaded row, or Now for a new slip, so the delete-and-reinsert save keeps the
    ''' original EntryDate.
    ''' </summary>
    Private objEntryDate As Object                          '登録日

    ''' <summary>
    ''' Any open instance is closed first, which runs its save prompt. If that close is cancelled,
    ''' the form is not disposed and the same instance is returned with its current slip. Otherwise
    ''' a new form is built with strCode in Tag for Load to read.
    ''' </summary>
    Public Shared ReadOnly Property MoneySlipEntryInstance(Optional ByVal strCode As String = "") As frmMoneySlip
        Get
            If frmMoneySlipEntry IsNot Nothing AndAlso frmMoneySlipEntry.IsDisposed = False Then frmMoneySlipEntry.Close()
            If frmMoneySlipEntry Is Nothing OrElse frmMoneySlipEntry.IsDisposed Then
                frmMoneySlipEntry = New frmMoneySlip
                frmMoneySlipEntry.Tag = strCode
            End If
            Return frmMoneySlipEntry
        End Get
    End Property

#Region "汎用関数"
    ''' <summary>
    ''' Handles the customer combo directly, and Load hooks the InputEx boxes to this same handler.
    ''' </summary>
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboUserName.SelectedIndexChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Sums the amount column over all ten rows, converting each cell with fncNumericConvert.
    ''' </summary>
    Private Function fncSlipTotal() As Long
        Dim lngTotal As Long = 0
        For shtRow As Short = 1 To cntDetailsMax
            lngTotal += CLng(fncNumericConvert(ksgList.Cell(shtRow, 2).Value))
        Next
        Return lngTotal
    End Function

    Private Sub subSlipTotalRefresh()
        ' With this custom format a total of 1234567 shows as 1,234,567, and a total of 0 shows as
        ' an empty label.
        lblSlipTotal.Text = fncSlipTotal().ToString("##,###,###")
    End Sub

    '伝票番号の伝票を表示する(空文字は新規)。戻値：ロックに失敗した時True
    Private Function subSQL(ByVal strCode As String) As Boolean
        ' The lock moves from the held key to this code before anything is cleared. On failure the
        ' current slip stays on screen.
        Dim intCode As Integer = CInt(fncNumericConvert(strCode))
        Dim tblSlip As DataTable
        Dim shtRow As Short = 0

        ToolStrip1.Focus()
        pglBeginTransaction(Cnn)
        Dim strMessage As String = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If strMessage.Length Then
            pglRollbackTransaction(Cnn)
            MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        pglCommitTransaction(Cnn)

        ' Screen, name list and grid are cleared before filling, so no values from the previous
        ' slip remain.
        basFormControlClear(Me)
        cboUserName.Items.Clear()
        clsList.basKsGridClear(ksgList)
        tblSlip = fncParameterTableGet("SELECT * FROM T_MoneySlip WHERE SlipCode=@p0;", intCode)
        ' Any row found means edit mode.
        shtEntryMode = CShort(IIf(tblSlip.Rows.Count, 1, 0))
        If shtEntryMode <> 0 Then
            With tblSlip.Rows(0)
                txtSlipCode.inpExValue = .Item("SlipCode").ToString
                txtInDate.inpExValue = .Item("InDate")
                txtUserCode.inpExValue = .Item("UserCode").ToString
                ' The name list is rebuilt for the stored customer code, and then the stored name
                ' is set as the combo text.
                fncUserNameComboSet(txtUserCode.inpExValue, cboUserName)
                cboUserName.Text = .Item("UserName").ToString
                txtMemo1.inpExValue = .Item("Memo1").ToString
                objEntryDate = .Item("EntryDate")
                basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
            End With
            For Each drDetail As DataRow In fncParameterTableGet("SELECT * FROM T_MoneyDetails WHERE SlipCode=@p0 ORDER BY SerialNo;", intCode).Rows
                shtRow += 1
                ' Details beyond the tenth row are not shown.
                If shtRow > cntDetailsMax Then Exit For
                ' MoneyType Mod 10 keeps the index within 0 to 9, so a type of 13 would show class
                ' name 3.
                ksgList.Cell(shtRow, 1).Value = strClassName(CInt(drDetail("MoneyType")) Mod 10)
                ksgList.Cell(shtRow, 2).Value = drDetail("ItemPrice")
                ksgList.Cell(shtRow, 3).Value = drDetail("ItemNote").ToString
            Next
        Else
            ' A new slip is offered the next number. In new mode the save takes a Write lock on
            ' the table before inserting.
            txtSlipCode.inpExValue = fncPrimaryKeyNextCodeGet(Cnn, cntLockTable, cntLockKeyField).ToString
            txtInDate.inpExValue = Now.Date
            objEntryDate = Now
            basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        End If
        subSlipTotalRefresh()
        ' The held key stays 0 for a new slip, so the delete step of its first save targets
        ' SlipCode 0.
        objPrimaryKey = IIf(shtEntryMode <> 0, intCode, 0)
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' Reset after filling, because the fills raise the hooked change events.
        blnDataChanged = False
        usrKsGridFluge.Initialize()
        ksgList.Draw()
        txtSlipCode.Focus()
        ' Returns False explicitly after a successful load.
        Return False
    End Function

    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""
        Dim shtCount As Short = 0
        Dim strClass As String

        '編集中の値を確定させる
        ksgList.SetNoFocus()
        ' Bouncing focus through two boxes and back to the control that was active makes pending
        ' edits run their validation before the checks read them.
        Dim objActiveControl As Control = ActiveControl
        txtSlipCode.Select()
        txtInDate.Select()
        If objActiveControl IsNot Nothing Then objActiveControl.Select()
        ' An unchanged screen returns Abort here, and subDataSave passes it through
        ' fncSlipSaveAnswer.
        If blnDataChanged = False Then Return DialogResult.Abort

        ' Counts rows with a non-zero amount. A counted row whose class is empty or not in
        ' strClassName sets -1 and stops the loop. Zero-amount rows are ignored whatever their
        ' class or note, so amounts 5000, 0 and 3000 with valid classes count 2.
        For shtRow As Short = 1 To cntDetailsMax
            If fncNumericConvert(ksgList.Cell(shtRow, 2).Value) <> 0 Then
                strClass = fncStringConvert(ksgList.Cell(shtRow, 1).Value)
                ' The empty check comes first because strClassName can hold empty names, which
                ' IndexOf would otherwise match.
                If strClass = "" OrElse Array.IndexOf(strClassName, strClass) < 0 Then shtCount = -1 : Exit For
                shtCount += 1
            End If
        Next
        ' Only the first failing check is reported, in this order.
        If fncNumericConvert(txtSlipCode.inpExValue) < 1 Then
            strMessage = "伝票番号が入力されていません"
        ElseIf IsDate(txtInDate.inpExValue) = False Then
            strMessage = "入金日が不正です"
        ElseIf usrCompany.dteStartDate > CDate(txtInDate.inpExValue) Then
            ' Entry dates before the company's period start date are refused.
            strMessage = "前期の伝票を登録できません。"
        ElseIf cboUserName.Text.Length < 1 Then
            strMessage = "顧客名が不正です"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, cntLockKeyType, txtSlipCode.inpExValue, objPrimaryKey) Then
            strMessage = "伝票番号が重複しています"
        ElseIf shtCount < 0 Then
            strMessage = "入金区分が入力されていません"
        ElseIf shtCount = 0 Then
            strMessage = "明細が入力されていません"
        End If
        Using frmCheck As New frmSave
            ' The same three-field Tag as in frmMenber: error text, a save-allowed flag and
            ' "False".
            frmCheck.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmCheck.ShowDialog(Me)
        End Using
    End Function

    Private Function subSlipDelete() As Boolean
        ' Both statements use the held key, so the details are removed before the header. True
        ' means failure.
        Return pglParameterExcute("DELETE FROM T_MoneyDetails WHERE SlipCode=@p0; DELETE FROM T_MoneySlip WHERE SlipCode=@p0;", CInt(objPrimaryKey))
    End Function

    '戻値：Retry=画面に留まる OK=保存した Ignore=保存しなかった
    Private Function subDataSave() As DialogResult
        Dim blnError As Boolean = False
        Dim shtSerialNo As Short = 0
        Dim intCode As Integer = CInt(fncNumericConvert(txtSlipCode.inpExValue))
        ' Saving deletes and reinserts the whole slip in one transaction. Any result other than OK
        ' returns before the transaction starts.
        Dim dlgResult As DialogResult = fncSlipSaveAnswer(subDataSaveCheck())
        If dlgResult <> DialogResult.OK Then Return dlgResult

        Cursor = Cursors.WaitCursor
        pglBeginTransaction(Cnn)
        ' Only new slips take the Write lock on the table, passed without key arguments.
        If shtEntryMode = 0 Then blnError = fncRecordLockControl(Cnn, "Write", cntLockTable).Length <> 0
        ' The old slip, found by the held key, is removed first, so changing the slip number moves
        ' the slip to the new number.
        If Not blnError Then blnError = subSlipDelete()
        If Not blnError Then
            ' @p9 writes the computer name to both EditUser and LockUser. The total is recomputed
            ' from the grid, and WeDemandDate is derived from the entry date and the company close
            ' day.
            blnError = pglParameterExcute("INSERT INTO T_MoneySlip(SlipCode, InDate, UserCode, UserName, MoneyTotal, Memo1, WeDemandDate, " & _
                "EntryDate, EditDate, EditUser, LockUser) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p9);", _
                intCode, CDate(txtInDate.inpExValue), txtUserCode.inpExValue, cboUserName.Text, CInt(fncSlipTotal()), _
                txtMemo1.inpExValue, fncSlipDemandDate(txtInDate.inpExValue, usrCompany.shtDemandDay), objEntryDate, Now, strComputerName)
        End If
        ' Only rows with a non-zero amount are inserted, and SerialNo is renumbered from 1.
        ' Amounts on rows 2 and 5 are saved as SerialNo 1 and 2, so gaps disappear.
        For shtRow As Short = 1 To cntDetailsMax
            ' Once a statement fails, no further statements run.
            If blnError Then Exit For
            With ksgList
                If fncNumericConvert(.Cell(shtRow, 2).Value) <> 0 Then
                    shtSerialNo += 1
                    ' The class text is stored as its index in strClassName, the reverse of the
                    ' Mod 10 lookup on load.
                    blnError = pglParameterExcute("INSERT INTO T_MoneyDetails(SlipCode, SerialNo, MoneyType, ItemPrice, ItemNote) VALUES (@p0, @p1, @p2, @p3, @p4);", _
                        intCode, CInt(shtSerialNo), Array.IndexOf(strClassName, fncStringConvert(.Cell(shtRow, 1).Value)), _
                        CInt(fncNumericConvert(.Cell(shtRow, 2).Value)), fncStringConvert(.Cell(shtRow, 3).Value))
                End If
            End With
        Next
        Cursor = Cursors.Default
        ' Any failure rolls back the header, the details and the table lock together, and Retry
        ' keeps the user on the screen.
        If blnError Then
            pglRollbackTransaction(Cnn)
            Return DialogResult.Retry
        End If
        pglCommitTransaction(Cnn)
        ' After a save the screen stays in edit mode on the saved number.
        shtEntryMode = 1
        lblEntryMode.Text = "訂正"
        objPrimaryKey = intCode
        blnDataChanged = False
        Return DialogResult.OK
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Class names are loaded before the grid is defined, because the dropdown is built from
        ' them.
        strClassName = fncClassNameGet(0)
        usrGrid.Initialize(3)
        ' usrGrid entries 0 to 2 appear as grid columns 1 to 3 (class, amount, note). The dropdown
        ' joins the non-empty class names with "|".
        usrGrid.Add(0, "入金区分", "MoneyType", "String", 20, "", 3, 12, 1, False, 16, String.Join("|", strClassName.Where(Function(s) s <> "")))
        usrGrid.Add(1, "金額", "ItemPrice", "Int32", 9, "##,###,###", 3, 12, 0, False, 64)
        usrGrid.Add(2, "摘要", "ItemNote", "String", 50, "", 4, 30)
        ' Attaches cntDetailsMax rows to the grid using the definitions above.
        clsList.KsGridSingleLineAttch(ksgList, cntDetailsMax, True, usrGrid)
        basInpexControlInvalidCharacterSet(Me)
        For Each ctlControl As Control In Controls
            ' Only top-level InputEx boxes are hooked to the change flag.
            If TypeOf ctlControl Is InputEx.InputEx Then AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
        Next
        ' Tag holds the slip code given to MoneySlipEntryInstance, and an empty value opens a new
        ' slip.
        subSQL(fncStringConvert(Tag))
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A failed or cancelled save keeps the form open.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If
        pglBeginTransaction(Cnn)
        ' Releases the held lock before Dispose. After that, MoneySlipEntryInstance sees the form
        ' as disposed and builds a new one.
        fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey)
        pglCommitTransaction(Cnn)
        Dispose()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        basSlipEnterKey(Me, e)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        clsCtl.basControlEnabel(Me, False)
        ' Any result but Retry moves to a blank new slip.
        If subDataSave() <> DialogResult.Retry Then subSQL("")
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        clsCtl.basControlEnabel(Me, False)
        basFormColorChange(Me, "Delete")
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            pglBeginTransaction(Cnn)
            ' True from subSlipDelete means failure, and the screen is left as it is.
            If subSlipDelete() Then
                pglRollbackTransaction(Cnn)
            Else
                pglCommitTransaction(Cnn)
                ' The key goes to 0 before the reload, so subSQL does not pass the deleted slip as
                ' the old lock key.
                objPrimaryKey = 0
                subSQL("")
            End If
        End If
        basFormColorChange(Me, "Nomal")
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteLine.Click
        ' The total is refreshed because the removed row may have held an amount.
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption, 1) Then
            blnDataChanged = True
            subSlipTotalRefresh()
        End If
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLineInsert.Click
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        ' Retry stays on the slip, and any other result goes on to the list.
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Using frmChild As New frmList
            frmChild.Tag = "入金伝票"
            frmChild.ShowDialog(Me)
        End Using
        ' frmList returns the selected slip number in this form's Tag.
        If fncStringConvert(Tag).Length Then subSQL(Tag.ToString)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSearch.Click
        If subDataSave() = DialogResult.Retry Then Exit Sub
        Dim intCode As Integer = fncSlipCodeInput(Me, strMessageCaption, cntLockTable)
        ' A code of zero means nothing was chosen, and any other value is loaded.
        If intCode Then subSQL(intCode.ToString)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        ' Only a stored slip can be printed. An unsaved new slip stays in mode 0 and exits, while
        ' a successful save switches to mode 1 first.
        If subDataSave() = DialogResult.Retry OrElse shtEntryMode = 0 Then Exit Sub
        ' The held slip number is both the start and the end of the range, and the remaining
        ' arguments are empty strings.
        basReportPrintCommand(True, "入金伝票", objPrimaryKey, objPrimaryKey, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
    End Sub

    Private Sub txtUserCode_inpExClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtUserCode.inpExClick
        Using frmChild As New frmList
            frmChild.Tag = "固定客"
            frmChild.ShowDialog(Me)
        End Using
        If fncStringConvert(Tag).Length Then
            ' frmList returns "code/family number", and the part before the slash is the customer
            ' code.
            txtUserCode.inpExValue = Split(Tag.ToString, "/")(0)
            ' Marking the box as changed makes the Validating handler fill the name list.
            txtUserCode.inpExTextChange = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtUserCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUserCode.Validating
        If txtUserCode.inpExTextChange = False Then Exit Sub
        '空・未登録の番号はお客様名を空にする(保存時に「顧客名が不正です」)
        If fncUserNameComboSet(txtUserCode.inpExValue, cboUserName) Then
            MessageBox.Show(IIf(txtUserCode.inpExValue.Length, "電話番号「" & txtUserCode.inpExValue & "」の顧客は登録されていません", "電話番号が入力されていません"), _
                            strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' A known customer gets the first name in the list.
            cboUserName.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtInDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInDate.Validating
        ' Focus is held only when the date was edited and is not a valid date.
        e.Cancel = txtInDate.inpExTextChange AndAlso IsDate(txtInDate.inpExValue) = False
    End Sub
#End Region

#Region "KsGridイベント"
    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        ' Passes the newly entered cell to basSlipGridCellGet, which updates usrKsGridFluge.
        basSlipGridCellGet(ksgList, usrKsGridFluge)
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        ' Positions with a row or column below 1 are skipped.
        If e.LastRow < 1 OrElse e.LastCol < 1 Then Exit Sub
        ' Reads the value being left, using the column definitions in usrGrid.
        Dim strValue As String = clsList.fncCurrentCellValueGet(ksgList, e.LastCol, usrGrid)
        Dim strError As String = ""
        Select Case e.LastCol
            Case 2
                ' Amounts are checked with commas removed, against the 9-digit width of the amount
                ' column. An empty cell is allowed.
                If strValue.Length Then strError = fncInputTextCheck(0, strValue.Replace(",", ""), 9)
            Case 3
                ' Notes are checked for characters the database does not allow.
                If fncDatabaseInvalidCharacterCheck(strValue) Then strError = "許可されない文字が含まれています"
        End Select
        If strError.Length Then
            ' Shows the error, and e.Cancel keeps the cursor in the bad cell.
            clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, e.LastRow, e.LastCol, usrGrid)
            e.Cancel = True
        End If
    End Sub

    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        ' Only a real change marks the screen as changed and refreshes the total.
        If fncSlipGridChanged(ksgList, usrKsGridFluge) Then
            blnDataChanged = True
            subSlipTotalRefresh()
        End If
    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        basSlipGridMouseDown(ksgList, usrKsGridFluge)
    End Sub
#End Region

End Class

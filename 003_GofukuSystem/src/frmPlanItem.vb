''' <summary>
''' セット商品の登録画面。見出しはT_PlanItem、構成商品はT_PlanItemDetail(SerialNo順)。
''' 売上伝票はclsSearch.fncPlanItemSearchで読み、部門(T_Master 4xx)のない明細はそこで落ちるので
''' 商品コードのある行には部門を必須とする。
''' </summary>
Public Class frmPlanItem
    Private clsCtl As New clsControlEnabel
    Private clsList As New clsDataView
    Private clsSearch As New clsSearch
    Private strMessageCaption As String = "セット商品"

    'ロック制御用定数
    Private Const cntLockTable As String = "T_PlanItem"
    Private Const cntLockKeyField As String = "PlanCode"
    Private Const cntLockKeyType As String = "String"

    ''' <summary>
    ''' Column layout shared by the grid setup and clsList's cell value reads.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    ''' <summary>
    ''' Filled by fncItemSearch in Grid_EditerValidated, then copied into the row's name and unit.
    ''' </summary>
    Private usrItem As clsSearch.usrItemTag
    Private shtEntryMode As Short                                           '0=新規、1=訂正
    Private blnDataChanged As Boolean = False                               'データ変更Flag
    Private objPrimaryKey As Object = ""                                    '現在表示コード

#Region "汎用関数"
    '画面上のコントロールのチェンジイベントをデータ変更Flagにフックする
    Private Sub subFormControlEventsAdd()
        AddHandler txtPlanCode.inpExTextCganged, AddressOf Control_TextChanged
        AddHandler txtPlanName.inpExTextCganged, AddressOf Control_TextChanged
        ' The grid's leave event is attached here, not by Handles, together with the header
        ' controls.
        AddHandler ksgList.Editer_Leave, AddressOf Grid_EditerValidated
    End Sub

    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' セルの値が入った時と違えば変更とする。商品コードが変わった時は商品名と単位をT_Itemから写す。
    ''' </summary>
    Private Sub Grid_EditerValidated(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CellType As KamoyaSolutions.KsGrid.CellTypes)
        With usrKsGridFluge
            ' Compared with the text saved in ksgList_AfterCellChange: re-entering "12" into a
            ' cell that held "12" returns without marking a change.
            If .strCellValue = fncStringConvert(ksgList.Cell(.shtCellRow, .shtCellCol).Value) Then Exit Sub
            blnDataChanged = True
            ' A False search result means the item was found. Its name and unit then overwrite
            ' columns 4 and 5; an unknown code leaves them as typed.
            If .shtCellCol = 2 AndAlso clsSearch.fncItemSearch(fncStringConvert(ksgList.Cell(.shtCellRow, 2).Value), usrItem) = False Then
                ksgList.Cell(.shtCellRow, 4).Value = usrItem.strItemName
                ksgList.Cell(.shtCellRow, 5).Value = usrItem.strItemUnit
            End If
        End With
    End Sub

    ''' <summary>
    ''' 指定コードのセット商品を表示する。なければ新規の空画面にする。
    ''' 戻値：ロック制御に失敗した時True(画面はそのまま)
    ''' </summary>
    Private Function subSQL(ByVal strCode As String) As Boolean

        '現在表示コードのロックを解除し、指定コードをロック
        ksgList.SetNoFocus()
        Call pglBeginTransaction(Cnn)
        ' Releases the lock on objPrimaryKey and locks strCode, even when strCode is empty for a
        ' new screen.
        Dim Message = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, strCode)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        Call pglCommitTransaction(Cnn)

        ' Only the grid is cleared here; the header controls are overwritten when found and
        ' cleared only in the new branch.
        Call clsList.basKsGridClear(ksgList)
        Using dtbPlan As DataTable = fncParameterTableGet("SELECT * FROM T_PlanItem WHERE PlanCode=@p0;", strCode)
            If dtbPlan.Rows.Count <> 0 Then
                shtEntryMode = 1
                txtPlanCode.inpExValue = dtbPlan.Rows(0).Item("PlanCode").ToString
                txtPlanName.inpExValue = dtbPlan.Rows(0).Item("PlanName").ToString
                Call basEntryDateRefresh(lblEntryDate, dtbPlan.Rows(0).Item("EntryDate"), dtbPlan.Rows(0).Item("EditDate"), vbLf)

                ' The LEFT JOIN keeps details whose SectionCode has no master row; their
                ' department shows blank.
                Using dtbDetail As DataTable = fncParameterTableGet("SELECT d.*, m.MasterName AS SectionName FROM T_PlanItemDetail d " _
                        & "LEFT JOIN T_Master m ON m.MasterCode = d.SectionCode WHERE d.PlanCode=@p0 ORDER BY d.SerialNo;", strCode)
                    ' Row 0 is the header, so at most Rows-1 details fit. With 25 details and a
                    ' 21-row grid, only the first 20 are shown.
                    For intRow As Integer = 0 To Math.Min(dtbDetail.Rows.Count, ksgList.Rows - 1) - 1
                        With dtbDetail.Rows(intRow)
                            ksgList.Cell(intRow + 1, 1).Value = .Item("SectionName").ToString
                            ksgList.Cell(intRow + 1, 2).Value = .Item("ItemCode")
                            ksgList.Cell(intRow + 1, 3).Value = .Item("ItemNumber").ToString
                            ksgList.Cell(intRow + 1, 4).Value = .Item("ItemName").ToString
                            ksgList.Cell(intRow + 1, 5).Value = .Item("ItemUnit").ToString
                            ksgList.Cell(intRow + 1, 6).Value = .Item("ItemCount")
                            ksgList.Cell(intRow + 1, 7).Value = .Item("ItemCost")
                            ksgList.Cell(intRow + 1, 8).Value = .Item("ItemPrice")
                            ' The stored tax code is shown as the same text used in the grid's
                            ' choice list.
                            ksgList.Cell(intRow + 1, 9).Value = fncTaxInputModeStringGet(.Item("TaxClass"))
                            ksgList.Cell(intRow + 1, 10).Value = .Item("SupplierCode")
                        End With
                    Next
                End Using
            Else
                shtEntryMode = 0
                Call basFormControlClear(Me)
                Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
            End If
        End Using

        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' Set even when no row was found, so a new screen keeps the code it was opened with
        ' (normally empty). The function ends with its default False.
        objPrimaryKey = strCode
        blnDataChanged = False
        ksgList.Draw()
        txtPlanCode.Focus()
    End Function

    ''' <summary>
    ''' 入力チェックを行い、データ保存画面を表示する。変更がない時は表示せずIgnoreを返す。
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""

        '入力中のセルを確定させる
        ksgList.SetNoFocus()
        ' Ignore means nothing to save; subDataSave treats it as OK, so the caller continues.
        If blnDataChanged = False Then Return DialogResult.Ignore
        Dim strCode As String = fncStringConvert(txtPlanCode.inpExValue)

        '入力チェック
        If strCode = "" Then
            strMessage = "コード"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, "String", strCode, objPrimaryKey) = True Then
            strMessage = "コード(重複)"
        ElseIf fncStringConvert(txtPlanName.inpExValue) = "" Then
            strMessage = "名称"
        Else
            ' Any row with an item code needs a department. An item in row 3 with a blank
            ' department reports "3行目の部門".
            For intRow As Integer = 1 To ksgList.Rows - 1
                If fncNumericConvert(ksgList.Cell(intRow, 2).Value) > 0 AndAlso fncStringConvert(ksgList.Cell(intRow, 1).Value) = "" Then
                    strMessage = intRow & "行目の部門"
                    Exit For
                End If
            Next
        End If

        'データ保存ダイアログコール
        Using frmTmp As Form = New frmSave()
            ' An empty message allows saving in the dialog; otherwise the message is shown and
            ' saving is refused.
            frmTmp.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmTmp.ShowDialog(Me)
        End Using
    End Function

    ''' <summary>
    ''' 見出しをINSERTまたはUPDATE(コードの変更を含む)し、明細は消して商品コードのある行を詰めて入れ直す。
    ''' 部門は名称からコード(4xx)に、加工区分は商品マスタから取る。
    ''' </summary>
    Private Function subUpdateMaster(ByVal strCode As String) As Boolean
        Dim strSQL As String
        If shtEntryMode = 0 Then
            strSQL = "INSERT INTO T_PlanItem (PlanCode, PlanName, EntryDate, EditDate, EditUser, LockUser) VALUES (@p0, @p1, @p2, @p2, @p3, @p3);"
        Else
            ' @p4 is the code loaded from the database, so this UPDATE can also rename the plan.
            ' The INSERT ignores @p4.
            strSQL = "UPDATE T_PlanItem SET PlanCode=@p0, PlanName=@p1, EditDate=@p2, EditUser=@p3, LockUser=@p3 WHERE PlanCode=@p4;"
        End If
        If pglParameterExcute(strSQL, strCode, txtPlanName.inpExValue, Now, strComputerName, objPrimaryKey) Then Return True
        ' Details under both the new and the old code are removed, so a rename leaves no rows
        ' under the old code.
        If pglParameterExcute("DELETE FROM T_PlanItemDetail WHERE PlanCode=@p0 OR PlanCode=@p1;", strCode, objPrimaryKey) Then Return True

        Dim intSerialNo As Integer = 0
        ' Rows without an item code are skipped and SerialNo is packed: items on rows 1, 2 and 5
        ' are stored as 1, 2 and 3.
        For intRow As Integer = 1 To ksgList.Rows - 1
            Dim intItemCode As Integer = CInt(fncNumericConvert(ksgList.Cell(intRow, 2).Value))
            If intItemCode < 1 Then Continue For
            intSerialNo += 1
            ' The department name becomes the first T_Master code in 400-499 with that name, or 0.
            ' ItemClass comes from T_Item, or 0 when the item is missing.
            strSQL = "INSERT INTO T_PlanItemDetail (PlanCode, SerialNo, SectionCode, TaxClass, SupplierCode, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount, ItemPrice, ItemClass) " _
                & "VALUES (@p0, @p1, COALESCE((SELECT MasterCode FROM T_Master WHERE MasterCode BETWEEN 400 AND 499 AND MasterName=@p2 LIMIT 1), 0), @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, " _
                & "COALESCE((SELECT ItemClass FROM T_Item WHERE ItemCode=@p5), 0));"
            ' Column 7 (cost) is passed before column 6 (count), matching ItemCost, ItemCount in
            ' the column list.
            If pglParameterExcute(strSQL, strCode, intSerialNo, fncStringConvert(ksgList.Cell(intRow, 1).Value),
                    CInt(fncTaxInputModeCodeGet(fncStringConvert(ksgList.Cell(intRow, 9).Value))),
                    CInt(fncNumericConvert(ksgList.Cell(intRow, 10).Value)), intItemCode,
                    fncStringConvert(ksgList.Cell(intRow, 3).Value), fncStringConvert(ksgList.Cell(intRow, 4).Value),
                    fncStringConvert(ksgList.Cell(intRow, 5).Value), CInt(fncNumericConvert(ksgList.Cell(intRow, 7).Value)),
                    CInt(fncNumericConvert(ksgList.Cell(intRow, 6).Value)), CInt(fncNumericConvert(ksgList.Cell(intRow, 8).Value))) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' 戻値：Retry=画面に留まる(保存失敗または保存画面のキャンセル)、OK=続行してよい
    ''' </summary>
    Private Function subDataSave() As DialogResult
        Dim intResult As DialogResult = subDataSaveCheck()

        If intResult = DialogResult.OK Then
            Dim strCode As String = fncStringConvert(txtPlanCode.inpExValue)
            Cursor = Cursors.WaitCursor
            Call pglBeginTransaction(Cnn)
            If subUpdateMaster(strCode) Then
                Call pglRollbackTransaction(Cnn)
                intResult = DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)
                '保存したコードが現在表示コード(訂正)になる
                blnDataChanged = False
                shtEntryMode = 1
                objPrimaryKey = strCode
                lblEntryMode.Text = "訂正"
            End If
            Cursor = Cursors.Default
        End If

        ' Cancel from the save dialog and a failed write both become Retry; OK and Ignore become
        ' OK.
        Return IIf(intResult = DialogResult.Retry OrElse intResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSection As String = ""
        Dim strUnit As String = ""

        '部門と単位の選択肢(T_Master)
        For Each drRow As DataRow In fncParameterTableGet("SELECT MasterName FROM Q_SectionList ORDER BY MasterCode;").Rows
            ' The IIf keeps a leading separator out, giving lists such as "A|B|C" for the grid's
            ' choices.
            strSection &= IIf(strSection.Length, "|", "") & drRow(0).ToString
        Next
        For Each drRow As DataRow In fncParameterTableGet("SELECT MasterName FROM Q_UnitList ORDER BY MasterCode;").Rows
            strUnit &= IIf(strUnit.Length, "|", "") & drRow(0).ToString
        Next

        usrGrid.Initialize(10)
        usrGrid.Add(0, "部門", "SectionName", "String", 10, "", 4, 6, 1, False, clsDataView.Alignment.Left, strSection)
        usrGrid.Add(1, "商品コード", "ItemCode", "Int32", 4, "####", 3, 6)
        usrGrid.Add(2, "品番", "ItemNumber", "String", 20, "", 3, 8)
        usrGrid.Add(3, "商品名", "ItemName", "String", 50, "", 4, 16)
        usrGrid.Add(4, "単位", "ItemUnit", "String", 4, "", 4, 4, 1, False, clsDataView.Alignment.Left, strUnit)
        usrGrid.Add(5, "数量", "ItemCount", "Int32", 5, "#,###", 3, 4, 0, False, clsDataView.Alignment.Right)
        usrGrid.Add(6, "単価", "ItemCost", "Int32", 10, "#,###", 3, 8, 0, False, clsDataView.Alignment.Right)
        usrGrid.Add(7, "売価", "ItemPrice", "Int32", 10, "#,###", 3, 8, 0, False, clsDataView.Alignment.Right)
        ' The tax column offers only the texts for codes 0 and 1, which subUpdateMaster turns back
        ' into codes.
        usrGrid.Add(8, "課税", "TaxClass", "String", 2, "", 3, 4, 1, False, clsDataView.Alignment.Left, fncTaxInputModeStringGet(0) & "|" & fncTaxInputModeStringGet(1))
        usrGrid.Add(9, "仕入先", "SupplierCode", "Int32", 4, "####", 3, 5)
        Call clsList.KsGridSingleLineAttch(ksgList, cgintMaxRentalRow, True, usrGrid)

        usrKsGridFluge.Initialize()
        Call basInpexControlInvalidCharacterSet(Me)
        Call subFormControlEventsAdd()
        ' Starts on an empty new screen, so the first lock call is made for an empty code.
        subSQL("")
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The lock is released only when the user did not choose to stay.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        Dim Message = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        ' A failed unlock is reported and keeps the form open.
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'エンターキーで次のコントロールへ(グリッドは自分で移動する)
        If e.KeyCode = Keys.Enter AndAlso Me.ActiveControl.ProductName <> "KsGrid" AndAlso Me.ActiveControl.Name <> "" Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Call clsCtl.basControlEnabel(Me, False)
        ' Only OK (saved or nothing to save) moves to a new screen; Retry keeps the current one.
        If subDataSave() = DialogResult.OK Then subSQL("")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")
        ' Set before the message box, so the next mouse down in the grid ends any drag or resize
        ' and drops focus.
        usrKsGridFluge.blnMouseDownEvent = True

        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除",
             MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            '新規画面はDBに行がないので画面のクリアのみ
            If shtEntryMode <> 0 Then
                Call pglBeginTransaction(Cnn)
                ' OrElse stops at the first failure, so the header is deleted only after its
                ' details were.
                If pglParameterExcute("DELETE FROM T_PlanItemDetail WHERE PlanCode=@p0;", objPrimaryKey) OrElse
                        pglParameterExcute("DELETE FROM T_PlanItem WHERE PlanCode=@p0;", objPrimaryKey) Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    objPrimaryKey = ""
                End If
            End If
            ' The screen is reset to a new entry whether or not the delete committed.
            subSQL("")
        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdList.Click
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        Using frmChildTmp As New frmList()
            frmChildTmp.Tag = strMessageCaption
            Call frmChildTmp.ShowDialog(Me)
        End Using

        '選択されたコードを読込み画面を再表示する
        If fncStringConvert(Me.Tag).Length Then subSQL(Me.Tag)
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        ' The dialog returns the typed code in this form's Tag: up to 10 letters or digits, with
        ' input method editing turned off.
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索するセット商品コードを入力してください"
            .InputMode = InputEx.InputEx.eInputMode.ALPHABET_NUMBER
            .InputLength = 10
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With

        'コードがあれば表示する
        Dim strCode As String = fncStringConvert(Me.Tag)
        If strCode.Length Then
            ' Checked first because subSQL opens an empty new screen for an unknown code instead
            ' of reporting it.
            If fncParameterTableGet("SELECT PlanCode FROM T_PlanItem WHERE PlanCode=@p0;", strCode).Rows.Count Then
                subSQL(strCode)
            Else
                Call MessageBox.Show(strCode & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteLine.Click
        usrKsGridFluge.blnMouseDownEvent = True
        ' Flags the next grid mouse down to end drag or resize after the confirmation message.
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click
        usrKsGridFluge.blnMouseDownEvent = True
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption, 1) Then blnDataChanged = True
    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        'メッセージ表示後のマウスダウンはドラッグ等を終わらせてフォーカスを外す
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False
            ksgList.Mouse.Drag.Finish()
            ksgList.Mouse.SizeAdjuster.Finish()
            ksgList.SetNoFocus()
        End If
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        '入ったセルと値を覚える(変更の判定用)
        usrKsGridFluge.shtCellRow = ksgList.Focusing.Row
        usrKsGridFluge.shtCellCol = ksgList.Focusing.Col
        If usrKsGridFluge.shtCellRow > 0 AndAlso usrKsGridFluge.shtCellCol > 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub
#End Region

End Class

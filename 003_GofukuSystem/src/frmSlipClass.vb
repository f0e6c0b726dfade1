' Lets the user edit the class names stored in T_ClassItem in two ten-row grids: ksgMoney holds
' the rows with codes below 10 and ksgPay holds the rest. On load, subSQL builds both grids and
' fills them from one ordered query. While the user edits, key presses mark which grid changed,
' and the cell-change handlers check each cell before the cursor may leave it. Closing the form
' runs subDataSave, which asks through frmSave whether to save and then rewrites each grid's ten
' names in one transaction. A failed or cancelled save keeps the form open; otherwise, if anything
' changed, a reminder names the slip screens to update.
Imports EvrenexSolutions.KsGrid
Imports Npgsql

Public Class frmSlipClass

    Private strMessageCaption As String = "入出金区分設定"               ''//メッセージボックスタイトルバー

    ''' <summary>
    ''' One column definition shared by both grids: subSQL fills it for each grid in turn, and
    ''' BeforeCellChange passes it for whichever grid is active.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag                       ''//グリッド設定領域

    ''' <summary>
    ''' Set only by frm_KeyDown and cleared only after loading in subSQL, so saving does not reset
    ''' them; FormClosing reads them after the save to decide on the reminder.
    ''' </summary>
    Private blnDataChanged() As Boolean = New Boolean() {False, False}      ''//データ変更フラグ（0:入金相手の区分、1:支払相手の区分）

    ''' <summary>
    ''' Per-edit flags shared by the grid event handlers; initialised on load and again at the end
    ''' of subSQL.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag                 ''//KsGrid制御用各文字穏やフラグ設定時呼び出す
    Private clsList As New clsDataView                                      ''//リストデータソース

    Private Sub subSQL()
        Dim dtsYmdSet As DataSet
        Dim adpYmdSet As NpgsqlDataAdapter
        Dim intCount1 As Short
        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        ' The same column-0 slot is filled once per grid, each time just before that grid is
        ' attached with 10 rows and a 20-character name column.
        usrGrid.Initialize(1)
        usrGrid.Add(0, "入金区分名", "ClassName", "String", 20, "", Cells.CellMode_Normal, 20)
        clsList.KsGridSingleLineAttch(ksgMoney, 10, True, usrGrid)                    ''//KsGrid基本オプション属性設定

        usrGrid.Add(0, "支払区分名", "ClassName", "String", 20, "", Cells.CellMode_Normal, 20)
        clsList.KsGridSingleLineAttch(ksgPay, 10, True, usrGrid)                      ''//KsGrid基本オプション属性設定

        dtsYmdSet = New DataSet

        Using dtsYmdSet

            adpYmdSet = New NpgsqlDataAdapter

            Using adpYmdSet

                ''//区分名を取得するSQL文を実行
                pglCursorOpen(Cnn, "SELECT * FROM T_ClassItem Order BY ClassCode;", _
                              "T_ClassItem", adpYmdSet, dtsYmdSet)

                With dtsYmdSet.Tables.Item("T_ClassItem")

                    ''//SQLの送信結果をグリッドに表示
                    For intCount1 = 0 To .Rows.Count - 1
                        ' Rows are placed by their position in the ClassCode-ordered result, not
                        ' by the code value itself.
                        If .Rows(intCount1).Item("ClassCode") < 10 Then

                            ksgMoney.Cell(intCount1 + 1, 1).Value = .Rows(intCount1).Item("ClassName").ToString

                        Else
                            ' For example, the row at index 10 lands in ksgPay row 1 and the row
                            ' at index 19 in row 10.
                            ksgPay.Cell(intCount1 - 9, 1).Value = .Rows(intCount1).Item("ClassName").ToString
                        End If
                    Next
                End With
            End Using
        End Using

        ''//KsGridに表の内容を表示
        ksgMoney.Draw()
        ksgPay.Draw()
        ''//データ更新フラグのクリア
        blnDataChanged(0) = False
        blnDataChanged(1) = False

        ''//各フラグの初期化
        usrKsGridFluge.Initialize()

        Me.Cursor = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' 登録データの有無チェック
    ''' </summary>
    ''' <returns>入力データに欠損がある場合 Retry</returns>
    ''' <remarks></remarks>
    Private Function subDataSaveCheck() As System.Windows.Forms.DialogResult
        ''//最終行でデータの書き込みを行うために、カレントセルの移動を行う
        subDataSaveCheck = Windows.Forms.DialogResult.OK

        ''//最後に編集していたセルのフォーカスを外す。
        ksgMoney.SetNoFocus()
        ' Taking focus off both grids ends any open cell edit, so the typed value is in the grid
        ' before it is read for saving.
        ksgPay.SetNoFocus()

        ' When neither grid was changed, no dialog is shown and OK is returned, which lets
        ' subDataSave go on to write the names unchanged.
        If blnDataChanged(0) = True OrElse blnDataChanged(1) = True Then
            Using buf As Form = New frmSave

                ' The tab-separated option values are handed to frmSave through Tag, and its
                ' answer becomes this method's result.
                buf.Tag = vbTab & True.ToString & vbTab & False.ToString
                subDataSaveCheck = buf.ShowDialog(Me)

            End Using
        End If
    End Function

    ''' <summary>
    ''' ワークテーブルの更新
    ''' </summary>
    ''' <param name="ksg">対象のグリッド</param>
    ''' <param name="shtClassCode">区分（0：入金 1：支払い）</param>
    ''' <returns>true: 失敗 flase: 成功</returns>
    ''' <remarks></remarks>
    Private Function subItemClassUpdate(ByRef ksg As KsGrid, ByVal shtClassCode As Short) As Boolean
        Dim strUpdateWork As String
        Dim blnReturn As Boolean
        Dim shtCount2 As Short

        With ksg

            ' Each of the ten grid rows maps to one class code, shtClassCode*10 + row index; for
            ' example, ksgPay row 3 (index 2) updates ClassCode 12.
            For shtCount2 = 0 To 9

                strUpdateWork = "UPDATE T_ClassItem SET ClassName=" & _
                        fncDatabaseString(.Cell(shtCount2 + 1, 1).Value, False) & _
                        " WHERE ClassCode=" & (shtClassCode * 10 + shtCount2).ToString & ";"

                ' pglExcute returns True on failure; the loop stops at the first failed row, and
                ' that True is returned so the caller rolls back.
                blnReturn = pglExcute(Cnn, strUpdateWork)

                ''//分類の更新
                If blnReturn = True Then
                    Exit For        ''//エラー発生時

                End If
            Next
        End With

        Return blnReturn
    End Function

    ''' <summary>
    ''' 入力データの保存
    ''' </summary>
    ''' <returns>入力データの欠損及び、データ登録失敗時 Retry</returns>
    ''' <remarks></remarks>
    Private Function subDataSave() As System.Windows.Forms.DialogResult
        subDataSave = subDataSaveCheck()

        ' Only OK saves; any other answer from the save dialog skips the database work.
        If subDataSave = Windows.Forms.DialogResult.OK Then

            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            ''//登録確認メッセージでyesを選択した場合

            ''//DB処理開始
            pglBeginTransaction(Cnn)

            ''//入金区分の更新
            If subItemClassUpdate(ksgMoney, 0) = False Then

                ''//支払区分の更新
                If subItemClassUpdate(ksgPay, 1) = False Then
                    ' Both groups are committed together only when both updates succeed; a failure
                    ' in either rolls back the whole transaction.
                    pglCommitTransaction(Cnn)

                Else
                    pglRollbackTransaction(Cnn)
                    subDataSave = Windows.Forms.DialogResult.Retry

                End If

            Else
                ''//ロールバック
                pglRollbackTransaction(Cnn)
                subDataSave = Windows.Forms.DialogResult.Retry

            End If

            Me.Cursor = Windows.Forms.Cursors.Default
        End If

        ' A failed save and キャンセル (Cancel) become Retry, on which FormClosing cancels the close;
        ' every other result becomes OK.
        Return IIf(subDataSave = Windows.Forms.DialogResult.Retry OrElse subDataSave = Windows.Forms.DialogResult.Cancel, _
                   Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.OK)
    End Function

    Private Sub frm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strBuf As String
        ' Retry keeps the form open so the user can correct the data or try again.
        If subDataSave() = Windows.Forms.DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        Else
            If blnDataChanged(0) = True OrElse blnDataChanged(1) = True Then

                strBuf = ""

                ''//入金の登録後に終了する場合
                If blnDataChanged(0) = True Then
                    strBuf = "「入金伝票登録」"
                End If

                ' When both grids changed, the two screen names are joined, giving
                ' 「入金伝票登録」「支払伝票登録」 before the message text.
                If blnDataChanged(1) = True Then
                    strBuf = strBuf & "「支払伝票登録」"
                End If

                MessageBox.Show(strBuf + "一覧表の「表設」を実施してください", strMessageCaption, _
                                Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim strControlName As String

        ' ProductName of the active control is compared below to tell a KsGrid or NewInput control
        ' apart from other controls.
        strControlName = ActiveControl.ProductName

        Select Case e.KeyCode
            ' Typing, deleting or pasting keys mark a grid as changed: a control named ksgMoney
            ' sets index 0, and any other active control sets index 1.
            Case Keys.Back, Keys.Delete, Keys.Space, Keys.A To Keys.Z, _
                 Keys.D0 To Keys.D9, Keys.OemSemicolon To Keys.ProcessKey, _
                 Keys.NumPad0 To Keys.Divide
                ''//一覧の変更時
                blnDataChanged(IIf(ActiveControl.Name = "ksgMoney", 0, 1)) = True
            Case Keys.Return

                ' Enter moves focus to the next control only for named controls that are not
                ' grids; in a grid the key is left for the grid to handle.
                If strControlName <> "KsGrid" AndAlso _
                   strControlName <> "NewInput" AndAlso _
                   ActiveControl.Name <> "" Then
                    ''//KSGrid とテキストボックスの内容を変更してEnterキーを押されたときに、内容を更新をする
                    SelectNextControl(ActiveControl, True, True, True, True)
                    e.Handled = True
                Else
                    e.Handled = False
                End If
        End Select
    End Sub

    ''' <summary>
    ''' subSQL runs after this and initialises the flags again once the grids are filled.
    ''' </summary>
    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''//各フラグの初期化
        usrKsGridFluge.Initialize()

        ''＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        ''＊　機能：フォームロード時に呼出し
        subSQL()
    End Sub

    ''' <summary>
    ''' KsGridオプション用関数群
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgMoney.MouseDown, ksgPay.MouseDown
        '' ＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        '' ＊　機能：一覧の「列幅」を固定する
        ''//初回起動の場合列幅の修正を行う
        If usrKsGridFluge.blnMouseDownEvent = True Then
            ''//データを０にする
            usrKsGridFluge.blnMouseDownEvent = False
            ' Runs only while blnMouseDownEvent is True, which this handler then clears, so the
            ' column-width lock happens once per initialisation.
            With TryCast(sender, KsGrid)
                ''//マウスの動作不可
                .Mouse.Drag.Finish()
                ''//マウスの動作不可
                .Mouse.SizeAdjuster.Finish()

                ''//列幅変更防止のための選択は一旦不可にする
                .SetNoFocus()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Ends the edit tracking started in Editer_TextChanged once the cursor has moved to a new
    ''' cell.
    ''' </summary>
    Private Sub ksgList_AfterCellChange(ByVal sender As System.Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgPay.AfterCellChange, ksgMoney.AfterCellChange
        ' ＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        ''//データ変更フラグを False にする
        usrKsGridFluge.blnDataChangeFluge = False

    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As System.Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgPay.BeforeCellChange, ksgMoney.BeforeCellChange
        Dim strError As String
        Dim ksgCurrent As KsGrid
        Dim stbTarget As String

        strError = ""
        ksgCurrent = TryCast(Me.ActiveControl, KsGrid)

        With e

            ' Negative indices mean no cell was active before the move, so there is nothing to
            ' check.
            If .LastRow >= 0 And .LastCol >= 0 Then
                ''//変更前の値を取得する
                stbTarget = clsList.fncCurrentCellValueGet(ksgCurrent, .LastCol, usrGrid)

                If fncDatabaseInvalidCharacterCheck(stbTarget) = True Then
                    ''//不正な文字が含まれている場合
                    strError = "不正な文字が含まれています。"
                Else
                    ' The limit of 20 matches the 20-character name column defined in subSQL.
                    strError = fncInputTextCheck(1, stbTarget, 20)
                End If

                ' Any non-empty error message counts as a failure, and cancelling keeps the cursor
                ' on the bad cell.
                If strError.Length Then
                    ''//エラーチップスの表示と同時にセルを変更できないようにする。
                    clsList.basCurrentCellValueError(ksgCurrent, usrKsGridFluge, _
                                                     strError, strMessageCaption, .LastRow, .LastCol, usrGrid)
                    ''//編集を無効にする。
                    .Cancel = True
                Else
                    .Cancel = False
                End If
            End If
        End With

        ''//ActionTextChanged時の動作は不可にする
        usrKsGridFluge.blnEditerLeaveEvent = e.Cancel
    End Sub

    ''' <summary>
    ''' This only tracks the edit in progress; the save flags in blnDataChanged are set by
    ''' frm_KeyDown instead.
    ''' </summary>
    Private Sub ksgList_Editer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgMoney.Editer_TextChanged, ksgPay.Editer_TextChanged
        ''//「区分名」の値を変更した場合に True にする
        usrKsGridFluge.blnDataChangeFluge = True
    End Sub

    ''' <summary>
    ''' Leaving the editor ends the edit in progress, just as a completed cell change does.
    ''' </summary>
    Private Sub ksgList_Editer_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgMoney.Editer_Leave, ksgPay.Editer_Leave
        ''//データ変更フラグを False にする
        usrKsGridFluge.blnDataChangeFluge = False
    End Sub
End Class

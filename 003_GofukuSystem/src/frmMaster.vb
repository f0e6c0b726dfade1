''' <summary>
''' Maintains one category of name records in the T_Master table, chosen at load from the form's
''' Tag, which fixes a hundreds base (100 to 600) and a name length limit. Load reads that
''' category's rows into a two-column grid, showing each code as MasterCode Mod 100. Control and
''' grid events set a shared dirty flag, and the grid cell handlers validate edits. Closing calls
''' subDataSave, which checks for duplicate codes, asks through frmSave, then deletes and reinserts
''' the whole category in one transaction. A Retry result cancels the close.
''' </summary>
Public Class frmMaster
    '制御クラスを定義
    Private clsCtl As New clsControlEnabel
    Private strMessageCaption As String
    ''' <summary>
    ''' Used both as the table name in the SQL and as the name of the DataSet table that
    ''' pglCursorOpen fills and the load loop reads.
    ''' </summary>
    Private Const cntLockTable As String = "T_Master"
    ''' <summary>
    ''' Names the key column, and is also passed to the grid as the code column's field name.
    ''' </summary>
    Private Const cntLockKey As String = "MasterCode"
    Private usrGrid As clsDataView.usrSplitColumnsTag
    '変更チェックフラグ
    Dim blnDataChanged As Boolean = False 'Falseで初期化
    ''' <summary>
    ''' Shared by the grid handlers and buttons: AfterCellChange records the focused cell and its
    ''' value, Grid_EditerValidated compares against them, and blnMouseDownEvent is raised by
    ''' buttons or errors and consumed once by ksgList_MouseDown.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private clsList As New clsDataView
    ''' <summary>
    ''' Hundreds base of the current category, for example 300; stays 0 if the Tag matches no case
    ''' in the load Select.
    ''' </summary>
    Private shtCodeClass As Short
    Private shtNameMaxLength As Short

    ''' <summary>
    ''' Walks the control tree recursively, but only descends into GroupBox, TabControl and TabPage,
    ''' so controls inside other containers get no change handler.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        Dim objControls As Object

        For Each objControls In objForm.Controls

            'コントロールのタイプを判定
            If TypeOf objControls Is InputEx.InputEx Then
                'テキストタイプ
                AddHandler CType(objControls, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is System.Windows.Forms.TextBox Then
                'テキストタイプ
                AddHandler CType(objControls, System.Windows.Forms.TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is System.Windows.Forms.CheckBox Then
                'チェックボックスタイプ
                AddHandler CType(objControls, System.Windows.Forms.CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is System.Windows.Forms.ComboBox Then
                'コンボボックス
                AddHandler CType(objControls, System.Windows.Forms.ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is System.Windows.Forms.RadioButton Then
                'ラジオボタンタイプ
                AddHandler CType(objControls, System.Windows.Forms.RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is KamoyaSolutions.KsGrid.KsGrid Then
                'グリッドタイプ
                AddHandler CType(objControls, KamoyaSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                ' Both the editor's Leave and CheckedChanged go to the same handler, which decides
                ' by value comparison whether anything changed.
                AddHandler CType(objControls, KamoyaSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated

            ElseIf TypeOf objControls Is System.Windows.Forms.GroupBox _
                    Or TypeOf objControls Is System.Windows.Forms.TabControl _
                    Or TypeOf objControls Is System.Windows.Forms.TabPage Then
                Call subFormControlEventsAdd(objControls)
            End If
        Next

    End Sub
    Private Sub Control_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        blnDataChanged = True

    End Sub
    Private Sub Grid_EditerValidated(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CellType As KamoyaSolutions.KsGrid.CellTypes)

        ' Compares the value saved by AfterCellChange with the cell's current value, so leaving an
        ' editor without altering the text does not mark the form dirty.
        If usrKsGridFluge.strCellValue <> fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If

    End Sub
    ''' <summary>
    ''' Returns Ignore without showing a dialog when nothing changed; otherwise it returns whatever
    ''' frmSave returns, and subDataSave saves only on OK.
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""

        '複数（同時）入力チェック
        Dim shtCode As Short
        Dim shtSortCode() As Short
        Dim i As Integer
        Dim j As Integer

        '破棄されるコントロールを消去してチェックを行う
        ksgList.SetNoFocus()
        If blnDataChanged = False Then
            Return Windows.Forms.DialogResult.Ignore
        End If

        '配列の初期化
        With ksgList
            ' Holds Rows + 1 elements, but only indices 0 to Rows - 2 are filled, so the last two
            ' stay 0 and sort to the front, where the <> 0 test skips them.
            ReDim shtSortCode(.Rows)
            'クロスチェック用にデータを配列に保管
            For i = 1 To .Rows - 1
                shtSortCode(i - 1) = CType(fncNumericConvert(.Cell(i, 1).Value), System.Int16)
            Next
            ' Sorting puts equal codes next to each other, so comparing each element with the
            ' previous one is enough: codes 5, 3, 5 become 0, 0, 3, 5, 5 and the second 5 sets the
            ' message.
            Array.Sort(shtSortCode)

            'クロスチェック
            For j = 1 To shtSortCode.Length
                'コードの重複をチェック
                If shtSortCode(j - 1) <> 0 And shtCode = shtSortCode(j - 1) Then
                    strMessage = "コードに重複があります"
                Else
                    shtCode = shtSortCode(j - 1)
                End If
            Next
        End With

        Using frmSaveForm As New frmSave()

            'Tagをセットする
            frmSaveForm.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            'frmSaveFormを表示する
            Return frmSaveForm.ShowDialog(Me)
        End Using

    End Function

    Private Function subDataSave() As DialogResult
        Dim blnRXError As Boolean = False

        subDataSave = subDataSaveCheck()

        If subDataSave = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            pglBeginTransaction(Cnn)

            'UPDATE に使用する SQL コマンドを作る
            Dim strSQL As String = "DELETE FROM T_Master Where MasterCode/100 = " & (shtCodeClass / 100#).ToString & ";"
            blnRXError = pglExcute(Cnn, strSQL)

            If blnRXError = False Then
                With ksgList
                    Dim i As Short
                    ' Rows whose code cell is empty are skipped; the stored key is the base plus
                    ' the grid code, so code 7 in the 200 category is written as 207, which load
                    ' shows again as 207 Mod 100 = 7.
                    For i = 1 To .Rows - 1
                        If fncStringConvert(.Cell(i, 1).Value) > "" Then
                            strSQL = "INSERT INTO T_Master (MasterCode, MasterName) VALUES (" & _
                                shtCodeClass + .Cell(i, 1).Value & ", " & _
                                fncDatabaseString(.Cell(i, 2).Value, False) & ");"
                            blnRXError = pglExcute(Cnn, strSQL)
                            ' The first failing statement stops the loop so that the rollback
                            ' below undoes the delete as well as any earlier inserts.
                            If blnRXError Then Exit For
                        End If
                    Next
                End With
            End If

            If blnRXError Then
                'トランザクションをロールバック
                pglRollbackTransaction(Cnn)
                ' Retry tells frm_FormClosing to keep the form open with the edits still in the
                ' grid.
                subDataSave = Windows.Forms.DialogResult.Retry
            Else
                'コミット
                pglCommitTransaction(Cnn)
                blnDataChanged = False '変更フラグをクリア
            End If
            Cursor = Cursors.Default
        End If
        ' Cancel becomes Retry, which keeps the form open; every other result becomes OK, so
        ' Ignore lets the form close without saving.
        Return CType(IIf(subDataSave = Windows.Forms.DialogResult.Retry OrElse subDataSave = Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.OK), System.Windows.Forms.DialogResult)
    End Function
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim strSQL As String
        Dim blnError As Boolean

        ' Controls are disabled and the colour changed for the duration of the confirmation, then
        ' restored at the end whatever the answer.
        clsCtl.basControlEnabel(Me, False)
        basFormColorChange(Me, "Delete")
        usrKsGridFluge.blnMouseDownEvent = True

        '実際の削除確認
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) _
            = System.Windows.Forms.DialogResult.Yes Then

            pglBeginTransaction(Cnn)

            ' Deletes every row of the current category, not only the rows shown in the grid.
            strSQL = "DELETE FROM T_Master " & _
                    "WHERE MasterCode/100 = " & (shtCodeClass / 100#).ToString & ";"

            blnError = pglExcute(Cnn, strSQL)

            If blnError = False Then
                'コミット
                pglCommitTransaction(Cnn)
            Else
                pglRollbackTransaction(Cnn)
            End If

            ' The grid is cleared after either commit or rollback, and blnDataChanged is not
            ' changed here.
            Call clsList.basKsGridClear(ksgList)

        End If

        basFormColorChange(Me, "Nomal")
        clsCtl.basControlEnabel(Me, True)

    End Sub
    Private Sub cmdDeleteLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteLine.Click

        clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        ' Me.Tag and Me.Text hold the same string after load, since load copies the Tag into Text.
        If clsList.KsGridLineDeleteCommand(ksgList, Me.Tag, 1) Then blnDataChanged = True
        clsCtl.basControlEnabel(Me, True)

    End Sub
    Private Sub cmdLineInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click

        clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        If clsList.KsGridLineInstertCommand(ksgList, Me.Text, 1) Then blnDataChanged = True
        clsCtl.basControlEnabel(Me, True)

    End Sub
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' subDataSave returns Retry when the user cancels the save dialog or the database work
        ' fails; either one keeps the form open.
        If subDataSave() = Windows.Forms.DialogResult.Retry Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim objType As String

        ' Enter moves to the next control unless the active control is a KsGrid, a NewInput
        ' control, or has an empty Name; in those cases the key is left unhandled for the control
        ' itself.
        objType = ActiveControl.ProductName
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = False
                If objType <> "KsGrid" Then
                    If objType = "NewInput" Then
                    ElseIf ActiveControl.Name = "" Then
                    Else
                        SelectNextControl(ActiveControl, True, True, True, True)
                        e.Handled = True
                    End If
                End If

        End Select
    End Sub

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        Dim dtsExecute As DataSet
        Dim daExecute As Npgsql.NpgsqlDataAdapter
        Dim shtCounter As Short
        Dim shtCode As Short
        ' Default number of grid rows; only the 部門 category lowers it to 10.
        Dim shtGridRows As Short = 50
        Cursor = Cursors.WaitCursor

        ' The Tag string selects the category, serves as the caption of message boxes, and becomes
        ' the window title.
        strMessageCaption = CType(Me.Tag, System.String)

        '名称マスタ専用処理
        Select Case Me.Tag
            Case "住居名登録"
                '100単位の値としてDBに保管
                shtCodeClass = 100
                shtNameMaxLength = 5
            Case "続柄名登録"
                '200単位の値としてDBに保管
                shtCodeClass = 200
                shtNameMaxLength = 5
            Case "職業名登録"
                '300単位の値としてDBに保管
                shtCodeClass = 300
                shtNameMaxLength = 5
            Case "部門名登録"
                '400単位の値としてDBに保管
                shtCodeClass = 400
                shtNameMaxLength = 5
                shtGridRows = 10
            Case "催事名登録"
                '500単位の値としてDBに保管
                shtCodeClass = 500
                shtNameMaxLength = 10
            Case "商品単位名登録"
                '600単位の値としてDBに保管
                shtCodeClass = 600
                shtNameMaxLength = 4
        End Select

        ' グリッドの表示項目の設定
        usrGrid.Initialize(2)
        '列追加
        usrGrid.Add(0, "コード", cntLockKey, "Int32", 2, "####", 3, 4, 0, False, 64, Nothing)
        usrGrid.Add(1, "名称", "MasterName", "String", 15, "", 4, 15, 0, False, 16, Nothing)
        Call clsList.KsGridSingleLineAttch(ksgList, shtGridRows, True, usrGrid, False)

        Me.Text = CType(Me.Tag, System.String)
        Call clsList.basKsGridClear(ksgList)
        strSQL = "SELECT * FROM T_Master " & _
                    "Where MasterCode/100=" & (shtCodeClass / 100#).ToString & " " & _
                    "ORDER BY MasterCode;"

        dtsExecute = New DataSet
        Using dtsExecute
            daExecute = New Npgsql.NpgsqlDataAdapter
            Using daExecute
                ' Rows arrive ordered by MasterCode and fill grid rows from 1 upward, the same
                ' first data row that the save loops use.
                Call pglCursorOpen(Cnn, strSQL, cntLockTable, daExecute, dtsExecute)

                With dtsExecute.Tables(cntLockTable)
                    For shtCounter = 0 To .Rows.Count - 1
                        shtCode = .Rows(shtCounter)(cntLockKey)
                        ksgList.Cell(shtCounter + 1, 1).Value = .Rows(shtCounter)(cntLockKey) Mod 100
                        ksgList.Cell(shtCounter + 1, 2).Value = .Rows(shtCounter)("MasterName").ToString
                    Next
                End With
            End Using
        End Using

        'イベント制御
        Call subFormControlEventsAdd(Me)

        '終了処理
        With ksgList
            .Draw()
            .SetFocus(1, 1, True)
        End With

        Call usrKsGridFluge.Initialize()
        ' Cleared again in case drawing or focusing the grid raised change events.
        blnDataChanged = False

        '終了処理
        Cursor = Cursors.Default
    End Sub
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        '同一セルのダブルクリック時にマウスダウンで編集文字を全選択するイベントにジャ
        '損するための措置
        If usrKsGridFluge.blnMouseDownEvent Then
            ' The flag is consumed here, so the suppression applies only to the first mouse down
            ' after it was set.
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                '再々フォーカスをはずす
                .SetNoFocus()
            End With
        End If
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange

        ' Captures the newly focused cell and its value as the baseline that Grid_EditerValidated
        ' compares against.
        usrKsGridFluge.blnDataChangeFluge = False

        usrKsGridFluge.shtCellRow = CType(ksgList.Focusing.Row, System.Int16)
        usrKsGridFluge.shtCellCol = CType(ksgList.Focusing.Col, System.Int16)

        ' Row or column 0 is not a data cell, so no baseline value is read for it.
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 0 Then
            'データの確保
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        Dim strErrorMessage As String = ""

        With ksgList  'ksgList With構文開始

            Dim inpText As String

            inpText = fncStringConvert(.Focusing.EditerTextBox.Text)
            ' Empty input is not validated and lets the cell change go ahead.
            If inpText.Length <> 0 Then
                If fncDatabaseInvalidCharacterCheck(inpText) Then
                    strErrorMessage = "不正な文字が含まれています。"
                    '必須アイテム入力チェック
                ElseIf .Focusing.Col = 1 Then
                    '数字に変換可能か？
                    If IsNumeric(inpText) = False OrElse CDbl(inpText) < 0 Then
                        strErrorMessage = "数字のみの入力です"
                    ElseIf inpText.Length > 2 Then
                        strErrorMessage = "コードは2桁までです"
                    End If

                ' The name limit comes from the category, for example 10 characters for 催事 and 4
                ' for 商品単位.
                ElseIf .Focusing.Col = 2 And inpText.Length > shtNameMaxLength Then
                    strErrorMessage = shtNameMaxLength.ToString & "文字まで入力できます"
                End If

                If strErrorMessage.Length <> 0 Then
                    'エラーのため終了
                    e.Cancel = True
                    'マウスダウンイベントフラグをオンにする
                    usrKsGridFluge.blnMouseDownEvent = True

                    ' After a rejection the focus change is cancelled, the editor text is cleared
                    ' and the editor is shown and focused again, so the user stays in the same
                    ' cell.
                    MessageBox.Show(strErrorMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    '入力欄をクリア
                    ksgList.Focusing.EditerTextBox.Clear()
                    ksgList.Focusing.EditerTextBox.Show()
                    ksgList.Focusing.EditerTextBox.Focus()

                Else
                    e.Cancel = False
                End If
            End If

        End With 'ksgList With構文終了

    End Sub
End Class

' Lets the user view and edit how many of each listed item one customer has bought. The counts are
' stored as one character per item inside that customer's strGetItem string. Load reads the
' customer kind, key and array index from the tab-separated form Tag, then hooks change tracking
' onto the input controls. subSQL then fills the grid from T_Item, reading each count at the
' item's ItemIndex position. Grid edits run through AfterCellChange (remember the old value),
' BeforeCellChange (one-digit check) and Editer_Leave (write the digit back), and closing reports
' to the owner whether anything changed.
Imports Microsoft.VisualBasic.ControlChars
Imports EvrenexSolutions.Extensions
Imports Npgsql
Imports InputEx
Imports KsGridEx

Public Class frmUserGetItem
    Private clsCtl As New clsControlEnabel()
    Private strMessageCaption As String = "購入商品履歴"

    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Shared grid-edit state: the focused cell and its value before editing, a changed flag, and
    ''' the cancelled-edit flag passed from BeforeCellChange to Editer_Leave.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private shtFormIndex As Short       'Formサイズ復元用

    Private clsList As New clsDataView  '集計用クラス
    Private blnDataChanged As Boolean = False   'データが更新されたらTrue
    Private strProcessName As String            '処理中のデータ 固定客/新規客 の識別
    ''' <summary>
    ''' Index into usrUserMenber when strProcessName is 固定客, otherwise into usrNewUserMenber.
    ''' </summary>
    Private shtUserIndex As Short               '固定客/新規客 の構造体配列用
    Private objPrimaryKey As Object             '主キー

    ''' <summary>
    ''' Walks the control tree and routes each control's change event to a handler that sets
    ''' blnDataChanged, so closing can report edits.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        Dim ctl As Object
        For Each ctl In objForm.Controls
            If TypeOf ctl Is InputEx.InputEx Then
                AddHandler CType(ctl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is TextBox Then
                AddHandler CType(ctl, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is CheckBox Then
                AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is ComboBox Then
                AddHandler CType(ctl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is RadioButton Then
                AddHandler CType(ctl, RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is EvrenexSolutions.KsGrid.KsGrid Then
                ' Leaving a grid editor and toggling a grid checkbox both go through the same
                ' old-value comparison.
                AddHandler CType(ctl, EvrenexSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                AddHandler CType(ctl, EvrenexSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated

            ElseIf TypeOf ctl Is GroupBox Or _
                TypeOf ctl Is TabControl Or _
                TypeOf ctl Is TabPage Then
                ' Only GroupBox, TabControl and TabPage are descended into, so controls inside any
                ' other container get no handler.
                Call subFormControlEventsAdd(ctl)
            End If
        Next
    End Sub
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub
    Private Sub Grid_EditerValidated(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes)
        ' Compares against the value captured in AfterCellChange. For example, old "2" and new "3"
        ' set both flags, while retyping "2" sets neither.
        If usrKsGridFluge.strCellValue <> fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If
    End Sub
    '********************************************************************************
    'SQL文のセット
    Private Sub subSQL(Optional ByVal shtTopRow As Short = 0)
        Dim strSQL As String
        Dim shtLp As Short
        Dim shtRowCount As Short
        Dim shtGetItem As Short


        'マウスカーソルをビジー状態にする
        Cursor = Cursors.WaitCursor
        ' Pumps messages so the wait cursor is shown before the query blocks the UI.
        My.Application.DoEvents()

        ' Defines four grid columns. The fourth holds ItemIndex, the position of the item's count
        ' inside strGetItem.
        usrGrid.Initialize(4)
        usrGrid.Add(0, "コード", "ItemCode", "Int32", 5, "#####", 3, 6, 0, True, 64, Nothing)
        usrGrid.Add(1, "商品名", "ItemName", "String", 10, "", 3, 20, 0, True, 16, Nothing)
        usrGrid.Add(2, "数量", "GetItem", "Int32", 1, "#####", 3, 3, 0, False, 64, Nothing)
        usrGrid.Add(3, "主キー", "ItemIndex", "Int32", 10, "", 3, 0, 0, True, 16, Nothing)


        ' Lists only items with GetItemShow=0 and a positive ItemCode, ordered by code, so row
        ' order follows ItemCode and not ItemIndex.
        strSQL = "SELECT ItemCode, ItemName, ItemIndex FROM T_Item WHERE GetItemShow=0 AND ItemCode>0 ORDER BY ItemCode;"

        '購入できる商品
        Using dstList As New DataSet, dadList As New NpgsqlDataAdapter
            pglCursorOpen(Cnn, strSQL, "T_Item", dadList, dstList)
            With dstList.Tables(0)
                shtRowCount = .Rows.Count

                ' Sizes the grid to one line per returned item before the cells are filled.
                Call clsList.KsGridSingleLineAttch(ksgList, shtRowCount, True, usrGrid, False)

                For shtLp = 0 To shtRowCount - 1
                    shtGetItem = .Rows(shtLp)("ItemIndex")

                    ' Grid rows and columns start at 1, while DataTable rows start at 0, hence
                    ' shtLp + 1.
                    ksgList.Cell(shtLp + 1, 1).Value = .Rows(shtLp)("ItemCode")
                    ksgList.Cell(shtLp + 1, 2).Value = .Rows(shtLp)("ItemName")
                    If strProcessName = "固定客" Then
                        ' ItemIndex is 1-based. ItemIndex 5 reads Substring(4, 1), the fifth
                        ' character. strGetItem must be at least ItemIndex characters long,
                        ' otherwise Substring throws.
                        ksgList.Cell(shtLp + 1, 3).Value = usrUserMenber(shtUserIndex).strGetItem.Substring(shtGetItem - 1, 1)
                    Else
                        ksgList.Cell(shtLp + 1, 3).Value = usrNewUserMenber(shtUserIndex).strGetItem.Substring(shtGetItem - 1, 1)
                    End If

                    ' Keeps ItemIndex in the row so Editer_Leave can find the character to
                    ' overwrite.
                    ksgList.Cell(shtLp + 1, 4).Value = shtGetItem

                Next shtLp

            End With
        End Using

        ksgList.Draw()
        ' Clears the edit-tracking state so values from before the reload are not compared against
        ' the new rows.
        usrKsGridFluge.Initialize()
        'マウスカーソルをビジー状態からもとに戻す
        Cursor = Cursors.Default
    End Sub
    'Enterキーが入力された時の動作
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim strControlType As String
        ' The branches below compare this ProductName with "KsGrid" and "NewInput" to decide
        ' whether Enter should move focus.
        strControlType = Me.ActiveControl.ProductName
        Select Case e.KeyCode
            ' Editing and character keys fall through with no action, so Enter is the only key
            ' handled.
            Case Keys.Back, Keys.Delete, Keys.Space, Keys.D0 To Keys.D9, Keys.A To Keys.Z, Keys.NumPad0 To Keys.Divide, Keys.OemSemicolon To Keys.ProcessKey
            Case Keys.Enter
                e.Handled = False
                'KsGrid内で最後に行き着いたときはカーソル移動をキャンセル
                If strControlType = "KsGrid" Then
                Else
                    '新規入力ボタン
                    If strControlType = "NewInput" Then
                    ElseIf Me.ActiveControl.Name = "" Then
                    Else
                        ' Moves focus forward with wrap-around, and marks the key handled only
                        ' when focus actually moves.
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        e.Handled = True
                    End If
                End If
        End Select

    End Sub
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'フォームサイズの復元
        Call basFormSizeMemorySave(Me, shtFormIndex, strMessageCaption)
        'フラグの設定
        Me.Owner.Tag = IIf(blnDataChanged, "1", "0")
        Me.Dispose()
    End Sub

    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strTagLine() As String
        '固定客 or 新規客の識別
        strTagLine = Split(Me.Tag, vbTab)
        strProcessName = strTagLine(0)          '処理中のデータ固定客/新規客 の識別
        objPrimaryKey = strTagLine(1)           '呼び出されたPrimaryKey
        ' The string field is converted implicitly to Short, so it must be numeric.
        shtUserIndex = strTagLine(2)            '呼び出された固定客配列Index
        '全てのコントロールにイベントを追加
        Call subFormControlEventsAdd(Me)

        '******************************************************************************************
        '前回のサイズに復元
        shtFormIndex = fncFormSizeRecovery(strMessageCaption, Me)

        ' Any kind other than 固定客 is treated as a new customer.
        If strProcessName = "固定客" Then
            Me.Text = usrUserMenber(shtUserIndex).strUserName + " 購入商品数"
        Else
            Me.Text = usrNewUserMenber(shtUserIndex).strUserName + " 購入商品数"
        End If


        Call subSQL()

    End Sub
    'フォームがリサイズされた時の処理
    Private Sub frm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With ksgList
            ' Keeps the grid filling the form, minus fixed margins of 8 in width and 32 in height.
            .Width = Me.Width - 8
            .Height = Me.Height - 32
            .Draw()
        End With
    End Sub
    '*************************************************************************************************
    'Dataグリッド
    'マウスダウンイベント Gotfocus の時　即座にセルが選択できるように
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' Runs only once per raised flag. The flag is cleared first, and any pending drag or
        ' resize in the grid is ended.
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub
    'チェックボックスがクリックされた後の動作
    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        ' Resets the changed flag and records the newly focused cell, so Grid_EditerValidated
        ' compares against this cell's starting value.
        usrKsGridFluge.blnDataChangeFluge = False
        usrKsGridFluge.shtCellRow = ksgList.Focusing.Row
        usrKsGridFluge.shtCellCol = ksgList.Focusing.Col
        ' The starting value is captured only for positive row and column indexes.
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub
    'The state of a single cell is about to be changed Cancel プロパティが False に設定されているか、
    '何も設定されていない場合、ユーザーによるこのセルの状態の変更が承認されます 
    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        Dim strError As String = ""
        Dim strValue As String
        With e
            ' Validates the cell being left only when a previous cell exists.
            If .LastRow >= 0 And .LastCol >= 0 Then
                strValue = clsList.fncCurrentCellValueGet(ksgList, .LastCol, usrGrid)
                ' An empty value skips the digit check and is accepted.
                If strValue.Length Then
                    Select Case .LastCol
                        Case 3      '数量
                            ' The count is stored as a single character, so any value longer than
                            ' one character is rejected. For example, "12" fails while "7" passes.
                            If strValue.Length > 1 Then
                                strError = "1桁の数字を入力してください"
                            End If
                    End Select
                End If
                'エラーが発生したとき
                If strError.Length Then
                    Call clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, .LastRow, .LastCol, usrGrid)
                    ' Cancelling keeps the user in the invalid cell, and e.Cancel is copied to
                    ' blnEditerLeaveEvent so the next Editer_Leave writes nothing.
                    .Cancel = True
                Else
                    .Cancel = False
                End If

            End If
        End With
        '数値範囲チェックのエラーをEditer_Leaveへ
        usrKsGridFluge.blnEditerLeaveEvent = e.Cancel

    End Sub
    '編集が終了した後
    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        Dim shtItemIndex As Short
        ' A rejected edit is skipped once, and the flag is cleared for the following edit.
        If usrKsGridFluge.blnEditerLeaveEvent Then
            usrKsGridFluge.blnEditerLeaveEvent = False
        Else
            If usrKsGridFluge.blnDataChangeFluge Then
                With ksgList.Focusing
                    Select Case .Col
                        Case 3  '数量
                            ' Reads the ItemIndex stored in hidden column 4 of the same row.
                            shtItemIndex = ksgList.Cell(.Row, 4).Value
                            If strProcessName = "固定客" Then
                                ' The Mid statement replaces one character in place. With
                                ' ItemIndex 5 and value 3, the fifth character becomes "3",
                                ' mirroring the read done in subSQL.
                                Mid(usrUserMenber(shtUserIndex).strGetItem, shtItemIndex, 1) = fncNumericConvert(ksgList.Cell(.Row, .Col).Value).ToString
                            Else
                                Mid(usrNewUserMenber(shtUserIndex).strGetItem, shtItemIndex, 1) = fncNumericConvert(ksgList.Cell(.Row, .Col).Value).ToString
                            End If

                    End Select
                End With

            End If


        End If
    End Sub

    '****************************************************************************************************

End Class

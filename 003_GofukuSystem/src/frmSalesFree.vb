' Edits the T_SalesFree rows of one numbered class at a time: a name field plus a grid where each
' line holds a count and seven percentages. subSQL loads a class into the form and records it in
' objPrimaryKey and shtEntryMode. Handlers wired by subFormControlEventsAdd, the grid snapshot in
' ksgList_AfterCellChange and the line commands set blnDataChanged. Closing, 新規 and 一覧 each call
' subDataSave first. That call confirms through subDataSaveCheck, then has subUpdateMaster delete
' and reinsert the class inside a transaction, committing or rolling back.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel '入力チェック用インポート
Imports System.Data
Imports System.Windows.Forms
Imports KamoyaSolutions.KsGrid 'KsGrid用
Imports Npgsql 'PostgreSql用
Imports NpgsqlTypes


''' <summary>
''' ローン手数料設定メンテナンス
''' </summary>
''' <remarks></remarks>
Public Class frmSalesFree

    ''' <summary>
    ''' Each button handler disables every control with this at its start and re-enables them at its
    ''' end, so no second action can begin during a save, delete or dialog.
    ''' </summary>
    Dim clsCtl As New clsControlEnabel '各コントロールのenable設定を行う

    ''' <summary>
    ''' Set in frm_FormLoad and used as the caption, or caption prefix, of every message box here.
    ''' </summary>
    Dim strMessageCaption As String '画面名（メッセージボックスのキャプション表示用）

    ''' <summary>
    ''' Set by Control_TextChanged, Grid_EditerValidated and the line insert and delete buttons;
    ''' cleared by subSQL after loading and by subDataSave after a commit. subDataSaveCheck skips
    ''' the prompt entirely while it is False.
    ''' </summary>
    Dim blnDataChanged As Boolean = False '画面項目の更新状態
    ''' <summary>
    ''' Holds the focused cell's row, column and value as taken in ksgList_AfterCellChange, plus
    ''' blnMouseDownEvent, which makes the next grid mouse-down end drags and drop focus.
    ''' </summary>
    Dim usrKsGridFluge As clsDataView.usrKsGridEventTag 'KsGrid状態変更用
    Dim clsList As New clsDataView 'GridControl共通処理用インスタンス
    Dim clsSearch As New clsSearch '共通項目処理用インスタンス

    ''' <summary>
    ''' 0 when the loaded class had no rows (shown as 新規), 1 when rows were found (訂正);
    ''' cmdDelete_Click only issues its DELETE when this is nonzero.
    ''' </summary>
    Dim shtEntryMode As Short
    ''' <summary>
    ''' Class code kept as a string. subSQL sets it before querying, so save and delete target the
    ''' displayed class even when that class has no rows yet.
    ''' </summary>
    Dim objPrimaryKey As Object 'プライマリキー

    '-- コントロール操作用イベント関連 ----------------------------------------------------------------------

    ' 子フォーム上にあるコントロールを走査し、適切なイベントハンドラを追加する。
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)

        Dim objControls As Object

        ' Only direct children are checked, with recursion into GroupBox, TabControl and TabPage
        ' alone; a control inside any other container gets no handler and will not mark the form
        ' as changed.
        For Each objControls In objForm.Controls
            '子フォーム上の各コントロールに対する処理
            If TypeOf objControls Is InputEx.InputEx Then
                'テキストの変更
                AddHandler TryCast(objControls, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is TextBox Then
                'テキストの変更
                AddHandler TryCast(objControls, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is CheckBox Then
                'チェックON/Off
                AddHandler TryCast(objControls, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is ComboBox Then
                'テキストの変更
                AddHandler TryCast(objControls, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControls Is System.Windows.Forms.RadioButton Then
                'RadioButtonのチェックON/Off
                AddHandler TryCast(objControls, System.Windows.Forms.RadioButton).CheckedChanged, AddressOf Control_TextChanged

            ElseIf TypeOf objControls Is KamoyaSolutions.KsGrid.KsGrid Then
                'KsGridの場合はEditerのCheckedChanged?とValidatedにイベントハンドラ追加
                AddHandler TryCast(objControls, KamoyaSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                ' Both editor events go to one handler that compares against the snapshot, so
                ' leaving an editor without altering the value does not mark the form dirty.
                AddHandler TryCast(objControls, KamoyaSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated
            ElseIf TypeOf objControls Is System.Windows.Forms.GroupBox _
                    Or TypeOf objControls Is System.Windows.Forms.TabControl _
                    Or TypeOf objControls Is System.Windows.Forms.TabPage Then
                '上記以外で子コントロールを持っているかも知れないクラス
                Call subFormControlEventsAdd(objControls)

            End If
        Next

    End Sub

    '子フォームコントロールのText変更[True Casting]
    Private Sub Control_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Programmatic changes fire this too, which is why subSQL clears the flag again after
        ' filling the controls.
        blnDataChanged = True
    End Sub

    'KsGridのデータ変更
    Private Sub Grid_EditerValidated(ByVal sender As System.Object, ByVal e As System.EventArgs _
                     , ByVal CellType As KamoyaSolutions.KsGrid.CellTypes)
        ' イベント発生元のセルの値と、変更のフラグがセットされたときのセルの値を比較して
        ' それぞれの値が異なる場合にはデータの変更があったものとみなし、
        ' KsGridの変更フラグと変更を検知する変数に値をセットする
        If usrKsGridFluge.strCellValue <> _
                basUtility.fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) _
            Then
            ' Example: snapshot "3" and the cell now reads "4", so both flags are set; snapshot
            ' "3" and cell "3" leaves them untouched.
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If

    End Sub

    ''' <summary>
    ''' Callers also pass strings, which are converted to Short here, so the value must be numeric.
    ''' A row belongs to it when SalesFreeCode is the class followed by SalesFreeCount.
    ''' </summary>
    Private Sub subSQL(ByVal shtCode As Short)
        '*****************************************************************************
        '機　能：（SUB）表示データ取得
        '返り値：
        '機能説明：
        '引き数：shtCode -
        '備　考：
        '*****************************************************************************

        Dim i As Short

        Dim strSQL As String 'SQL文
        Dim dtb As System.Data.DataTable 'データテーブル

        Me.Cursor = Cursors.WaitCursor

        ' The same string is later prefixed to each count when rows are written, e.g. class 2 with
        ' count 5 gives code "25". The grid is cleared before querying so lines from a previously
        ' shown class cannot survive into this one.
        objPrimaryKey = shtCode.ToString

        'KsGridの値のクリア
        Call clsList.basKsGridClear(ksgList)

        'SQL文の設定
        strSQL = "SELECT * FROM T_SalesFree " & _
                    "WHERE SalesFreeCode = " & basUtility.fncDatabaseString(objPrimaryKey.ToString, False) & " || SalesFreeCount" & _
                        " ORDER BY SalesFreeCount;"

        'データセットクリア
        Using DS As New DataSet

            ' pglCursorOpen fills the DataSet table T_SalesFree from the query; ORDER BY makes
            ' grid lines appear in ascending count.
            Using ntdaData As New NpgsqlDataAdapter
                'テーブル検索
                Call basUtility.pglCursorOpen(Cnn, strSQL, "T_SalesFree", ntdaData, DS)

                'データテーブルの設定
                dtb = DS.Tables("T_SalesFree")

                ' The name and the change-history dates are taken from the first row only;
                ' subUpdateMaster writes the same name into every row of a class.
                If dtb.Rows.Count <> 0 Then
                    'データがある場合 ---------------------------------------------

                    '登録／訂正の区別＝訂正
                    shtEntryMode = 1

                    '各項目へのデータセット
                    txtName.inpExValue = dtb.Rows(0).Item("SalesFreeName").ToString

                    '変更履歴の表示
                    Call basUtility.basEntryDateRefresh(lblEntryDate, dtb.Rows(0).Item("EntryDate"), _
                                            dtb.Rows(0).Item("EditDate"), vbLf)

                    'KsGridの件数分ループ
                    For i = 0 To dtb.Rows.Count - 1

                        'KsGridへのデータの設定

                        ksgList.Cell(i + 1, 1).Value = dtb.Rows(i).Item("SalesFreeCount")
                        ksgList.Cell(i + 1, 2).Value = dtb.Rows(i).Item("SalesFreePercent1")
                        ksgList.Cell(i + 1, 3).Value = dtb.Rows(i).Item("SalesFreePercent2")
                        ksgList.Cell(i + 1, 4).Value = dtb.Rows(i).Item("SalesFreePercent3")
                        ksgList.Cell(i + 1, 5).Value = dtb.Rows(i).Item("SalesFreePercent4")
                        ksgList.Cell(i + 1, 6).Value = dtb.Rows(i).Item("SalesFreePercent5")
                        ksgList.Cell(i + 1, 7).Value = dtb.Rows(i).Item("SalesFreePercent6")
                        ksgList.Cell(i + 1, 8).Value = dtb.Rows(i).Item("SalesFreePercent7")

                    Next i

                Else
                    'データがない場合 ---------------------------------------------

                    'フォームのクリア
                    Call basUtility.basFormControlClear(Me)

                    '登録／訂正の区別＝新規
                    shtEntryMode = 0

                    '変更履歴の消去
                    Call basUtility.basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)

                End If

                ' Below, the entry-mode label is set and blnDataChanged cleared; filling txtName
                ' and the grid fired the change handlers, and without the reset freshly loaded
                ' data would count as edited.
                dtb = Nothing

            End Using

        End Using

        'エントリーモード表示
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")

        'データ変更フラグのクリア
        blnDataChanged = False

        'KsGridの再描画
        ksgList.Draw()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Returns Abort without any prompt when nothing changed or the name is blank. Otherwise it
    ''' checks the counts for duplicates and returns the result of the frmSave dialog. That dialog
    ''' receives, tab-separated in its Tag, the message and a True/False flag that is True only when
    ''' no duplicate was found.
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        '*****************************************************************************
        '機　能：画面データ保存
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim i As Short
        Dim shtCount As Short
        Dim strMessage As String = ""
        Dim shtCount2 As Short
        Dim strTemp As String

        '各種チェック
        strTemp = basUtility.fncStringConvert(txtName.inpExValue)

        shtCount2 = 0

        'フォーカスの設定
        ksgList.SetNoFocus()
        ' Focus is moved off the grid to txtName before the cells are read, so no grid cell is
        ' left in edit while values are collected.
        txtName.Focus()

        ' データ更新チェック ------------------------------------
        If Not blnDataChanged OrElse strTemp = "" Then
            ' A blank name counts as nothing to save even when the grid was edited, so those grid
            ' edits get no confirmation.
            Return DialogResult.Abort
        End If

        ' コードチェック ------------------------------------
        'SearchKsGrid()を使用するにあたり、引数分の配列を宣言
        Dim arrSearch(19) As Short
        ' The array has 20 elements and the grid has 15 data rows, so the unused tail stays 0,
        ' sorts to the front and is ignored by the duplicate check, which runs over all 20.
        For i = 1 To ksgList.Rows - 1
            ' Each count is converted with Convert.ToInt16, so a value above 32767 raises an
            ' overflow here.
            arrSearch(i - 1) = Convert.ToInt16(basUtility.fncNumericConvert(ksgList.Cell(i, 1).Value)) 'コードの取得
        Next

        ' 入力した一覧の中でのコードの重複チェック
        Array.Sort(arrSearch)
        ' After sorting, equal counts sit next to each other. Example: counts 3, 5, 3 sort to the
        ' zeros, then 3, 3, 5; at the second 3 shtCount2 already holds 3, so the message is set.
        For i = 1 To arrSearch.Length
            ' Zero entries are excluded, so several empty lines never count as duplicates of each
            ' other.
            If Not arrSearch(i - 1) = 0 And shtCount2 = arrSearch(i - 1) Then
                strMessage = "回数に重複があります"
            Else
                ' Remembers the last value seen so the next element can be compared with its
                ' neighbour.
                shtCount2 = arrSearch(i - 1)
            End If
        Next

        ' 確認処理
        Using frmSave As New frmSave

            'メッセージボックスに表示する内容
            frmSave.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "Flase"

            'フォームの表示
            Return frmSave.ShowDialog(Me)

        End Using
    End Function

    ''' <summary>
    ''' Deletes every row of the class (code = key followed by count), then reinserts one row per
    ''' grid line. Returns True on failure. It runs inside the transaction opened by subDataSave,
    ''' so a failed insert lets the deletion be rolled back as well.
    ''' </summary>
    Private Function subUpdateMaster() As Boolean
        Dim i As Short

        Dim strSQL As String
        Dim blnError As Boolean

        ' Only the class's own codes match, so class 1 leaves class 10's "103" alone.
        strSQL = "DELETE FROM T_SalesFree WHERE SalesFreeCode = '" & objPrimaryKey & "' || SalesFreeCount;"

        '商品マスターの削除テーブルから行の削除
        blnError = basUtility.pglExcute(Cnn, strSQL)

        ' Inserts are attempted only when the delete succeeded; pglExcute reports an error by
        ' returning True.
        If Not blnError Then
            For i = 1 To ksgList.Rows - 1
                ' Lines whose count converts to 0 are skipped, so empty grid lines produce no
                ' rows.
                If (basUtility.fncNumericConvert(ksgList.Cell(i, 1).Value)) <> 0 Then

                    ' The code is the key string followed by the count, the name comes from
                    ' txtName for every row, EntryDate and EditDate both receive today's date
                    ' because rows are rebuilt on each save, and EditUser receives the computer
                    ' name.
                    strSQL = "INSERT INTO T_SalesFree(SalesFreeCode, SalesFreeName, SalesFreeCount, " & _
                                                "SalesFreePercent1, SalesFreePercent2, SalesFreePercent3, SalesFreePercent4, SalesFreePercent5, SalesFreePercent6, SalesFreePercent7, " & _
                                                "EntryDate, EditDate, EditUser) " & _
                                        "VALUES (" & _
                                        basUtility.fncDatabaseString((objPrimaryKey & +ksgList.Cell(i, 1).Value).ToString, False) & ", " & _
                                        basUtility.fncDatabaseString(txtName.inpExValue, False) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 1).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 2).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 3).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 4).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 5).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 6).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 7).Value) & ", " & _
                                        basUtility.fncNumericConvert(ksgList.Cell(i, 8).Value) & ", " & _
                                        basUtility.fncDatabaseDate(1, Now.Date) & ", " & basUtility.fncDatabaseDate(1, Now.Date) & ", " & _
                                        basUtility.fncDatabaseString(basUtility.strComputerName, False) & ");"

                    blnError = basUtility.pglExcute(Cnn, strSQL)

                    '挿入処理が失敗したらExit for
                    If blnError Then
                        ' The first failed insert stops the loop with blnError still True, and
                        ' subDataSave then rolls back the delete together with any earlier
                        ' inserts.
                        Exit For
                    End If

                End If
            Next i
        End If

        Return blnError

    End Function

    ''' <summary>
    ''' Returns Retry when the update failed and was rolled back, or on キャンセル. Every other result
    ''' becomes OK, including Abort and 保存しない, so callers go ahead without saving.
    ''' </summary>
    Private Function subDataSave() As DialogResult
        '*****************************************************************************
        ' 機　能：画面データの保存
        '返り値：Retry - 保存に失敗、またはキャンセル
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim intReply As DialogResult

        '戻り値の初期化
        intReply = subDataSaveCheck()

        'メッセージが返された時の保存処理実行。
        If intReply = DialogResult.OK Then

            ' The wait cursor is shown and DoEvents lets the screen repaint after the confirmation
            ' dialog closes, before the database work starts.
            Me.Cursor = Cursors.WaitCursor

            My.Application.DoEvents()

            'トランザクション開始
            basUtility.pglBeginTransaction(Cnn)

            '保存処理
            If subUpdateMaster() Then
                'エラーの場合
                'ロールバック
                basUtility.pglRollbackTransaction(Cnn)
                ' blnDataChanged stays True here, so the next close or navigation asks again.
                intReply = DialogResult.Retry
            Else
                '正常終了の場合
                'コミット
                basUtility.pglCommitTransaction(Cnn)
                ' Cleared only after the commit, so a later close or navigation does not prompt
                ' for data already saved.
                blnDataChanged = False
            End If

            Me.Cursor = Cursors.Default

        End If

        Return IIf(intReply = DialogResult.Retry OrElse intReply = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)

    End Function

    ''' <summary>
    ''' Every close, including the window's own close button, first runs the save check.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) _
                            Handles MyBase.FormClosing
        '*****************************************************************************
        ' 機　能：画面データ保存
        '返り値：
        '機能説明：
        '引き数：
        '*****************************************************************************

        If subDataSave() = DialogResult.Retry Then
            ' Closing is cancelled after a rolled-back save or キャンセル so the edits stay on screen.
            e.Cancel = True
        End If

    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        '*****************************************************************************
        ' 機　能：Enterキーで各々の項目へ移動
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim strTemp As String
        ' ProductName of the active control decides whether Enter is handled here; KsGrid and
        ' NewInput controls are left to process Enter themselves, and the grid moves right on
        ' Enter as set in frm_FormLoad.
        strTemp = Me.ActiveControl.ProductName

        Select Case e.KeyCode

            Case Keys.Enter
                e.Handled = False
                If strTemp <> "KsGrid" AndAlso strTemp <> "NewInput" Then
                    ' A control with an empty Name is not advanced from. Setting Handled stops the
                    ' Enter key from also reaching the control that has just lost focus.
                    If Me.ActiveControl.Name <> "" Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        e.Handled = True
                    End If
                End If

        End Select

    End Sub

    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*****************************************************************************
        ' 機　能：画面ロード処理
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim i As Integer
        Dim j As Integer
        Dim shtCount As Short

        ' Order matters: the grid is built, the usrKsGridFluge state is initialised and handlers
        ' are wired before subSQL(1) loads class 1, and that load clears the dirty flag the
        ' handlers raise.
        Me.Cursor = Cursors.WaitCursor

        strMessageCaption = "ローン率"

        'KsGridのセットアップ
        With ksgList
            ' 16 rows are one header line plus 15 data lines; 9 columns are the row-number column,
            ' the count and seven percentages.
            .Rows = 16
            .Cols = 9
            .User.MoveFocusWhenEnterKey = MovingDirectionFocus.Right

            ' セル操作 ---------------------------------
            .DefaultCell.TextStyle.FontSize = 11
            ' The height follows the grid font; for example a 9-point font gives 9 × 2.6 = 23.4.
            .DefaultCell.Height = ksgList.Font.SizeInPoints * 2.6
            .DefaultCell.Appearance = CellFrameAppearance.Flat '10.000 @091030

            ' フォーカス制御 ---------------------------
            .Focusing.FocusingMethod = FocusingMethods.CornersForFocusCol
            .Focusing.EnterEditableMethod = EnterEditableMethods.CheckAndEdit

            '-- 枠線制御 ----------------------------------------------------
            '枠線制御　FixedLineBackColorAutoSet = False とする。
            .Grid.FixedLineBackColorAutoSet = False

            .FixedRows = 1 '1行目項目名
            ' The fixed column 0 shows line numbers 1 to 15 and cannot take focus.
            .FixedCols = 1 '1列目行数

            '偶数行の背景色を薄い黄色にする
            'この処理はグリッドサイズの変更が行われたら呼ぶ必要あり
            For i = 1 To ksgList.Rows - 1
                If i Mod 2 <> 0 Then
                    ksgList.Row(i).BackColor = Color.White
                Else
                    ksgList.Row(i).BackColor = Color.LemonChiffon
                End If
            Next

            '1列目
            .Col(0).Width = ksgList.Font.SizeInPoints * 2.7
            .Col(0).BackColor = Color.WhiteSmoke
            .Col(0).CanFocus = False
            .Col(0).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.CenterMiddle

            'タイトル番号
            For i = 1 To .Rows - 1
                .Cell(i, 0).BackColor = Color.Silver
                If i <> 0 Then .Cell(i, 0).Value = i
            Next

            '項目名の設定
            .Values.ValueString(0, 1) = "回数"
            .Values.ValueString(0, 2) = "Skip0"
            .Values.ValueString(0, 3) = "Skip1"
            .Values.ValueString(0, 4) = "Skip2"
            .Values.ValueString(0, 5) = "Skip3"
            .Values.ValueString(0, 6) = "Skip4"
            .Values.ValueString(0, 7) = "Skip5"
            .Values.ValueString(0, 8) = "Skip6"

            '2列目～
            For j = 1 To .Cols - 1
                .Col(j).CellType = KamoyaSolutions.KsGrid.CellTypes.TextBox
                .Col(j).CanFocus = True
                ' Width scales with the font; at 9 points it is 6 × 9 × 1.2 = 64.8.
                .Col(j).Width = 6 * ksgList.Font.SizeInPoints * 1.2
                .Col(j).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.LeftMiddle
                ' IME is disabled because every editable cell takes numeric input.
                .Col(j).ImeMode = System.Windows.Forms.ImeMode.Disable
            Next

            'Header
            .Row(0).BackColor = Color.DarkBlue
            .Row(0).ForeColor = Color.White
            .Row(0).CellType = KamoyaSolutions.KsGrid.CellTypes.ComboBox
            .Row(0).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.CenterMiddle

        End With

        'InpExコントロールにデフォルトの無効文字をセット
        Call basUtility.basInpexControlInvalidCharacterSet(Me)

        'マウス状況の初期化
        usrKsGridFluge.Initialize()

        'フォームコントロールイベントの一括設定
        Call subFormControlEventsAdd(Me)

        'データ表示
        Call subSQL(1)

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        '*****************************************************************************
        ' 機　能：新規入力
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim i As Short
        Dim shtCount As Short

        '種別ごとの設定ステータス
        Dim blnFlug(9) As Boolean

        Dim intCount As Integer

        ' Stays −1 when no free class is found among 1 to 10.
        Dim intCodeMax As Short = -1

        '種別
        blnFlug(0) = False
        ' One flag per class, where index = class − 1, so classes 1 to 10 map to indexes 0 to 9.
        blnFlug(1) = False
        blnFlug(2) = False
        blnFlug(3) = False
        blnFlug(4) = False
        blnFlug(5) = False
        blnFlug(6) = False
        blnFlug(7) = False
        blnFlug(8) = False
        ' subDataSave runs before anything else, so pending edits are saved or dropped first; on
        ' Retry the current class stays on screen.
        blnFlug(9) = False

        'すべてのコントロールをDisable
        Call clsCtl.basControlEnabel(Me, False)

        '各項目の登録状況取得
        If subDataSave() = DialogResult.OK Then

            Using dsData = New DataSet
                Using ntdaData = New NpgsqlDataAdapter
                    'テーブル検索
                    Call basUtility.pglCursorOpen(Cnn, "Select * FROM Q_SalesFreeList;", _
                                                  "Q_SalesFreeList", ntdaData, dsData)

                    With dsData.Tables("Q_SalesFreeList")

                        If .Rows.Count <> 0 Then

                            For i = 0 To .Rows.Count - 1
                                ' The Class column must hold 1 to 10, since any other value
                                ' indexes outside blnFlug.
                                blnFlug(.Rows(i).Item("Class") - 1) = True
                            Next

                        End If

                    End With

                End Using
            End Using


            '入力候補データ選定
            For shtCount = 0 To 9
                ' Picks the lowest unused class. Example: classes 1, 2 and 4 exist, so index 2 is
                ' the first False and intCodeMax becomes 3.
                If Not blnFlug(shtCount) Then
                    intCodeMax = shtCount + 1
                    Exit For
                End If
            Next

            ' All ten classes are in use, so no new class is offered.
            If intCodeMax < 0 Then
                ' The flag is set before the message box so the next grid mouse-down only ends any
                ' drag and drops focus.
                usrKsGridFluge.blnMouseDownEvent = True
                MessageBox.Show("登録範囲を超えました", strMessageCaption & "登録", _
                           MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' A class with no rows loads as an empty form in 新規 mode.
                Call subSQL(intCodeMax)
            End If

        End If

        'すべてのコントロールをEnable
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        '*****************************************************************************
        ' 機　能：削除処理
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        Dim strSQL As String

        'すべてのコントロールをDisable
        Call clsCtl.basControlEnabel(Me, False)

        ' The form switches to its delete colouring while the confirmation is shown and is
        ' restored with "Nomal" afterwards.
        Call basUtility.basFormColorChange(Me, "Delete")

        usrKsGridFluge.blnMouseDownEvent = True

        ' Button2 makes No the default. Whatever the answer, the class is reloaded through subSQL
        ' afterwards; after a successful delete it comes back empty in 新規 mode, and in any case
        ' the reload replaces the screen contents.
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) _
           = DialogResult.Yes Then

            ' A class that was never saved has nothing to delete, so no transaction is opened.
            If shtEntryMode <> 0 Then

                'トランザクション開始
                basUtility.pglBeginTransaction(Cnn)

                ' Uses the same class match as the save, so every count row of the table is
                ' removed together.
                strSQL = "DELETE FROM T_SalesFree WHERE SalesFreeCode = '" & objPrimaryKey.ToString & "' || SalesFreeCount;"

                '商品マスターの削除テーブルから行の削除
                If Not basUtility.pglExcute(Cnn, strSQL) Then
                    ' pglExcute returns False on success, so that case commits and an error rolls
                    ' back.
                    basUtility.pglCommitTransaction(Cnn)
                Else
                    Call basUtility.pglRollbackTransaction(Cnn)
                End If

            End If

        End If

        'データ表示
        Call subSQL(objPrimaryKey)

        '元に戻す
        Call basUtility.basFormColorChange(Me, "Nomal")

        'すべてのコントロールをEnable
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdList.Click
        '*****************************************************************************
        ' 機　能：一覧の表示
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        'すべてのコントロールをDisable
        Call clsCtl.basControlEnabel(Me, False)

        If subDataSave() = DialogResult.OK Then

            ' The list form receives its title through Tag; after it closes, this form's own Tag
            ' is read for the selection.
            Using frmDispList As New frmList

                'メッセージボックスに表示する内容
                frmDispList.Tag = "ローン料率"
                'フォームの表示
                frmDispList.ShowDialog(Me)

            End Using

            '選択されたデータを表示
            If Me.Tag.ToString.Length <> 0 Then
                ' Only the first character of Me.Tag is used as the class code, and subSQL
                ' converts it to Short; an empty Tag keeps the current class.
                Call subSQL(Me.Tag.Substring(0, 1))
            End If

        End If

        'すべてのコントロールをEnable
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteLine.Click
        '*****************************************************************************
        ' 機　能：行削除
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        'すべてのコントロールをDisable
        Call clsCtl.basControlEnabel(Me, False)

        ' Set before the command so the next grid mouse-down, after any dialog it shows, ends
        ' drags and clears focus.
        usrKsGridFluge.blnMouseDownEvent = True

        ' The shared routine returns True when it removed a line, and only then is the form marked
        ' changed.
        If clsList.KsGridLineDeleteCommand(ksgList, "ローン料率", 1) Then blnDataChanged = True

        'すべてのコントロールをEnable
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click
        '*****************************************************************************
        ' 機　能：行挿入
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        'すべてのコントロールをDisable
        Call clsCtl.basControlEnabel(Me, False)

        usrKsGridFluge.blnMouseDownEvent = True

        ' As with line deletion, only a True result from the shared insert routine marks the form
        ' changed.
        If clsList.KsGridLineInstertCommand(ksgList, "ローン料率", 1) Then blnDataChanged = True

        'すべてのコントロールをEnable
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        '*****************************************************************************
        ' 機　能：KsGridマウスホイールスクロール防止用
        '返り値：
        '機能説明：
        '引き数： 
        '*****************************************************************************

        If usrKsGridFluge.blnMouseDownEvent Then
            ' Cleared first so that only one mouse-down is intercepted for each time the flag is
            ' set.
            usrKsGridFluge.blnMouseDownEvent = False

            With ksgList
                ' Ends any drag or column resizing started by this click, then removes focus from
                ' the grid.
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If

    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As System.Object, _
                                        ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) _
                                        Handles ksgList.AfterCellChange
        '*****************************************************************************
        ' 機　能：変更があった場合フラグをTrueにする。
        '返り値：
        '機能説明：
        '引き数：
        '*****************************************************************************

        usrKsGridFluge.blnDataChangeFluge = False
        ' Records the newly focused cell and its value as the baseline that Grid_EditerValidated
        ' compares against.
        usrKsGridFluge.shtCellRow = ksgList.Focusing.Row
        usrKsGridFluge.shtCellCol = ksgList.Focusing.Col

        ' Header row 0 and number column 0 are excluded, so their contents never become the
        ' baseline.
        If usrKsGridFluge.shtCellCol > 0 AndAlso usrKsGridFluge.shtCellRow > 0 Then
            usrKsGridFluge.strCellValue _
                = basUtility.fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If

    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As System.Object, _
                ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) _
                Handles ksgList.BeforeCellChange
        '*****************************************************************************
        ' 機　能：KsGrid入力データの内容チェック
        '返り値：
        '機能説明：
        '引き数：
        '*****************************************************************************

        Dim tmpStr As String

        Dim strMessage As String = ""

        If e.LastRow >= 0 And e.LastCol >= 0 Then

            With ksgList.Focusing
                tmpStr = basUtility.fncStringConvert(.EditerTextBox.Text)
                If tmpStr.Length > 0 Then
                    ' Column 1 (回数) is checked with the argument 2 and the percentage columns with
                    ' 2.2; empty text is not checked at all.
                    strMessage = basUtility.fncInputTextCheck(0, tmpStr, CSng(IIf(e.LastCol = 1, 2, 2.2)))
                End If
                If strMessage.Length <> 0 Then
                    ' Cancelling keeps focus on the same cell; the editor is then cleared and
                    ' refocused so a new value must be typed.
                    e.Cancel = True
                    usrKsGridFluge.blnMouseDownEvent = True
                    MessageBox.Show(strMessage, strMessageCaption, _
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    .EditerTextBox.Clear()
                    .EditerTextBox.Show()
                    .EditerTextBox.Focus()
                Else
                    e.Cancel = False
                End If
            End With

        End If

    End Sub

    Private Sub ksgList_Editer_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs, _
                                            ByVal CellType As KamoyaSolutions.KsGrid.CellTypes) _
                                            Handles ksgList.Editer_Enter
        '*****************************************************************************
        '機　能：KsGridのFocus制御
        '返り値：
        '機能説明：検索に必要なコードを入力したかどうかを見て、アクセス制御を行う
        '引き数：
        '備　考：
        '*****************************************************************************

        If txtName.inpExValue.Length = 0 Then
            ' Grid input is refused until a name is entered, matching subDataSaveCheck, which
            ' treats a blank name as nothing to save.
            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show("ｺｰﾄﾞが指定されていません", strMessageCaption, _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtName.Focus()
        End If

    End Sub

    Private Sub txtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
        '*****************************************************************************
        '機　能：コードのフォーカスを離れる
        '返り値：
        '機能説明：
        '引き数：
        '備　考：
        '*****************************************************************************

        ksgList.SetFocus(1, 1, True)

    End Sub

End Class

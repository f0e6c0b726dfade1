' Maintains the item master table T_Item: it loads one row by code into the form's controls,
' tracks user edits, and writes them back with an UPDATE. New items are never inserted; a save
' takes over the placeholder row with the highest negative code, and a delete moves the row to a
' new lowest negative code. Record locks are taken and released through fncRecordLockControl
' inside transactions on Cnn when a code is loaded, when a new item is saved and when the form
' closes. Every action that leaves the current record (New, List, Search, closing) first calls
' subDataSave. A Retry result keeps the user on the current record, and OK lets the action go on.
Option Explicit On
Public Class frmItem
    ''' <summary>
    ''' Disables the form's controls while a toolbar action runs and enables them again afterwards.
    ''' </summary>
    Private clsCtl As New clsControlEnabel
    ''' <summary>
    ''' Used as the caption of every message box, and as the prefix for the delete and search
    ''' captions.
    ''' </summary>
    Private strMessageCaption As String = "商品名"

    'ロック制御用定数
    Private Const cntLockTable As String = "T_Item"
    ''' <summary>
    ''' The table, key field and key type are passed together to the lock routine. The table name is
    ''' also the name of the DataSet table read in subSQL and the table given to the duplicate-key
    ''' check.
    ''' </summary>
    Private Const cntLockKeyField As String = "ItemCode"
    Private Const cntLockKeyType As String = "Numeric"
    Private clsSearch As New clsSearch

    ''' <summary>
    ''' Set by subSQL from whether the loaded code has a row. It decides whether a save takes a
    ''' write lock and a placeholder row, and whether delete touches the database.
    ''' </summary>
    Private shtEntryMode As Short                                           '0=新規、1=訂正
    ''' <summary>
    ''' A False value makes subDataSaveCheck return Ignore without showing the save dialog.
    ''' </summary>
    Private blnDataChanged As Boolean = False                               'データ変更Flag
    ''' <summary>
    ''' Holds the code last loaded or saved. It goes to the lock routine as the key to release, to
    ''' the duplicate check, and to the UPDATE and delete as the key of an existing row.
    ''' </summary>
    Private objPrimaryKey As Object                                         '現在表示コード

#Region "汎用関数"
    ''' <summary>
    ''' Only GroupBox, TabControl and TabPage are searched for nested controls, so inputs inside any
    ''' other kind of container are not tracked. It is called once, from Load.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        '   機能：画面上のコントロールのチェンジイベントをデータ変更Flagにフックする
        '   引数：objForm   -   イベントをフックするフォーム
        '   戻値：なし

        For Each ctlControl As Object In objForm.Controls

            If TypeOf ctlControl Is InputEx.InputEx Then
                'InputExの場合
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged   'なるべくならinpExTextChangedは使わない事
            ElseIf TypeOf ctlControl Is TextBox Then
                'TextBoxの場合
                AddHandler CType(ctlControl, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is CheckBox Then
                'CheckBoxの場合
                AddHandler CType(ctlControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                'ComboBoxの場合
                AddHandler CType(ctlControl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is RadioButton Then
                'RadioButtonの場合
                AddHandler CType(ctlControl, RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is GroupBox Or TypeOf ctlControl Is TabControl Or TypeOf ctlControl Is TabPage Then
                ' Nested inputs are hooked the same way, so an edit inside a group or tab page
                ' also sets the flag.
                Call subFormControlEventsAdd(ctlControl)
            End If

        Next
    End Sub

    ''' <summary>
    ''' All hooked change events share this handler, and it does not look at which control raised
    ''' the event.
    ''' </summary>
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '   機能：画面上のコントロールのテキストチェンジイベントをデータ変更Flagにフックする
        '   引数：sender    -   イベント発生Object
        '         e         -   任意        
        '   戻値：なし

        blnDataChanged = True

    End Sub

    ''' <summary>
    ''' The lock on the old key is swapped for a lock on the new code before anything is read. If
    ''' that fails, the function returns True and leaves the screen, the current key and the entry
    ''' mode as they were.
    ''' </summary>
    Private Function subSQL(ByVal shtCode As Short) As Boolean
        '   機能：コードを読みDBの内容を画面に表示する
        '   引数：shtCode   -   コード
        '   戻値：ロック制御に失敗した時True
        '   備考：

        Dim strSQL As String                                                        'SQL文
        With Me

            '現在表示コードのロックを解除
            Call ToolStrip1.Focus()
            Call pglBeginTransaction(Cnn)
            ' A non-empty message means the lock routine failed. The routine is given both the
            ' current key (objPrimaryKey) and the requested code.
            Dim Message = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, shtCode)
            If Message.Length <> 0 Then
                Call pglRollbackTransaction(Cnn)
                Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return True
            End If
            Call pglCommitTransaction(Cnn)

            Cursor = Cursors.WaitCursor

            '指定コードの商品名を読込
            strSQL = "SELECT * FROM T_Item WHERE ItemCode=" & shtCode.ToString & ";"

            Using objMasterDataset As New DataSet

                Using objMsaterDataadapter As New Npgsql.NpgsqlDataAdapter
                    ' Fills the DataSet under a table named after cntLockTable, which is the name
                    ' the next lines index by.
                    Call pglCursorOpen(Cnn, strSQL, cntLockTable, objMsaterDataadapter, objMasterDataset)

                    If objMasterDataset.Tables(cntLockTable).Rows.Count <> 0 Then
                        '表示コードが存在すればDBを参照し画面に表示
                        shtEntryMode = 1
                        With objMasterDataset.Tables(cntLockTable).Rows(0)
                            txtItemCode.inpExValue = .Item(cntLockKeyField).ToString
                            txtItemName.inpExValue = .Item("ItemName").ToString
                            cboItemUnit.Text = .Item("ItemUnit").ToString
                            ' Each boolean column is shown as a pair of radio buttons, and on save
                            ' the pair is written back as 0 or 1.
                            txtItemStckSerialNo.inpExValue = fncNumericConvert(.Item("ItemStockSerialNo"))
                            ' ItemIndex is later used by delete as the character position in each
                            ' user's GetItem string.
                            lblItemIndex.Text = CType(.Item("ItemIndex"), String)

                            If CType(.Item("ItemClass"), Boolean) = True Then
                                optItemClass1.Checked = True
                            Else
                                optItemClass0.Checked = True
                            End If

                            If CType(.Item("ItemStockCheck"), Boolean) = True Then
                                optStockCheck1.Checked = True
                            Else
                                optStockCheck0.Checked = True
                            End If

                            If CType(.Item("GetItemShow"), Boolean) = True Then
                                optGetItemShowCheck1.Checked = True
                            Else
                                optGetItemShowCheck0.Checked = True
                            End If

                            Call basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
                        End With
                    Else
                        '表示コードが存在しなければ初期化
                        shtEntryMode = 0
                        ' When no row exists, the controls are cleared and the form is in
                        ' new-entry mode, so a save will take a placeholder row.
                        Call basFormControlClear(Me)
                        Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
                    End If
                End Using
            End Using

            lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
            ' Stored even when no row was found. At start-up this makes 0 the current key.
            objPrimaryKey = shtCode
            ' Reset last because filling the controls above raised change events that set the
            ' flag.
            blnDataChanged = False
            txtItemCode.Focus()
        End With

        Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' A Retry or Cancel from the dialog is turned into Retry by subDataSave. Only OK leads to the
    ''' UPDATE.
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        '   機能：入力チェックを行い、データ保存画面を表示する
        '   引数：なし
        '   戻値：データ保存画面の選択結果(変更がない時はIgnore)
        '   備考：

        Dim intResult As DialogResult                                                    '一時保管用変数
        Dim strMessage As String                        '汎用変数
        Dim shtCode As Int16                            '新コード
        strMessage = ""                                 'こうしないとなぜか表示エラーになる

        '強制フォーカス喪失(Lostfoscusイベントを発生させるため)
        With Me
            ' Two different controls are selected before the original one, so focus really leaves
            ' the active control even when it is one of these two.
            Dim objControl As Control = .ActiveControl
            txtItemCode.Select()
            txtItemName.Select()
            objControl.Select()
        End With

        ' A code of 0, or no change since the last load or save, returns Ignore, which subDataSave
        ' reports as OK.
        shtCode = Convert.ToInt16(fncNumericConvert(txtItemCode.inpExValue))
        'データ変更チェック
        If blnDataChanged = False Or shtCode = 0 Then Return DialogResult.Ignore

        '入力チェック
        If shtCode < 1 Then
            ' Only negative codes reach this branch, because 0 has already returned Ignore;
            ' placeholder-style codes cannot be entered.
            strMessage = "コードが指定されていません"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, "Int32", shtCode, objPrimaryKey) = True Then
            ' The check is given the current key as well as the new code.
            strMessage = "コードが重複しています。"
        ElseIf fncStringConvert(txtItemName.inpExValue) = "" Then
            strMessage = "商品名が入力されていません"
        ElseIf shtEntryMode = 0 AndAlso fncNumericConvert(pglExcuteScalar(Cnn, "SELECT MIN(ItemCode) FROM T_Item;")) > 0 Then
            ' A new entry needs a placeholder row with a negative code. For example, MIN = -3
            ' passes this check, while MIN = 5 blocks the save.
            strMessage = "追加場所が入力されていません"
        End If

        'データ保存ダイアログコール
        Using frmTmp As Form = New frmSave()
            ' The Tag is tab-separated: the error message, then "True" only when there is no
            ' message, then "False".
            frmTmp.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            intResult = frmTmp.ShowDialog(Me)
        End Using
        Return intResult

    End Function

    ''' <summary>
    ''' Only an OK from the save dialog runs the UPDATE. A failed lock or a failed UPDATE returns
    ''' Retry so the caller stays on the record.
    ''' </summary>
    Private Function subDataSave() As DialogResult
        '   機能：データ保存ダイアログコールとその選択内容ごとの処理呼出
        '   引数：
        '   戻値：
        '   備考

        'UPDATE
        Dim intResult As DialogResult = subDataSaveCheck()
        If intResult = DialogResult.OK Then
            Call pglBeginTransaction(Cnn)

            '新規登録時は行ロックを行う
            If shtEntryMode = 0 Then
                ' Only new entries take this lock, and they take it before the placeholder row is
                ' picked by the MAX query below.
                Dim Message = fncRecordLockControl(Cnn, "Write", cntLockTable, "", "", Nothing, Nothing)
                If Message.Length <> 0 Then
                    Call pglRollbackTransaction(Cnn)
                    Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return DialogResult.Retry
                End If
            End If

            Cursor = Cursors.WaitCursor

            Dim shtNewCode As Int16                     '新コード
            Dim intNewPrimary As Integer                '新PrimaryKey
            Dim strSQL As String                        'sql文

            '新規時は仮登録コード(負数)の最大値を更新対象とする
            shtNewCode = Convert.ToInt16(fncNumericConvert(txtItemCode.inpExValue))
            If shtEntryMode = 0 Then
                ' The highest negative code is the row overwritten. For example, with placeholders
                ' -1, -2 and -5, the row -1 gets the entered code.
                intNewPrimary = fncNumericConvert(pglExcuteScalar(Cnn, "SELECT Max(ItemCode) FROM T_Item Where ItemCode<0;"))
            Else
                ' objPrimaryKey may hold a string after a save, and CType converts it here.
                intNewPrimary = CType(objPrimaryKey, Integer)
            End If

            ' Every editable column is overwritten. The radio pairs become 0 or 1, EditDate
            ' becomes today's date, and EditUser and LockUser become the computer name.
            strSQL = "UPDATE T_Item SET " _
            & "ItemCode=" & shtNewCode.ToString _
            & ", ItemName=" & fncDatabaseString(txtItemName.inpExValue, False) _
            & ", ItemClass=" & IIf(optItemClass0.Checked, 0, 1).ToString _
            & ", ItemStockCheck=" & IIf(optStockCheck0.Checked, 0, 1) _
            & ", ItemStockSerialNo=" & fncNumericConvert(txtItemStckSerialNo.inpExValue) _
            & ", ItemUnit=" & fncDatabaseString(cboItemUnit.Text, False) _
            & ", GetItemShow=" & IIf(optGetItemShowCheck0.Checked, 0, 1) _
            & ", EditDate = " & fncDatabaseDate(0, Now.Date) _
            & ", EditUser = " & fncDatabaseString(strComputerName, False) _
            & ", LockUser = " & fncDatabaseString(strComputerName, False) _
            & " WHERE ItemCode=" & intNewPrimary.ToString & ";"

            ' A True result from pglExcute is treated as failure, so the transaction is rolled
            ' back and the user stays on the form.
            If pglExcute(Cnn, strSQL) = True Then
                Call pglRollbackTransaction(Cnn)
                intResult = System.Windows.Forms.DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)

                blnDataChanged = False
                ' The entered code becomes the current key (訂正), so later duplicate checks, lock
                ' calls and saves use it.
                shtEntryMode = 1
                objPrimaryKey = txtItemCode.inpExValue
                lblEntryMode.Text = "訂正"

            End If

            Cursor = Cursors.Default
        End If

        ' キャンセル (Cancel) is reported as Retry, so callers stay; Ignore and any other result are
        ' reported as OK, so callers go on with their action.
        Return IIf(intResult = DialogResult.Retry OrElse intResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)

    End Function
#End Region

#Region "フォームイベント"
    ''' <summary>
    ''' The save prompt runs first. Afterwards the lock on the current key is released with "Close",
    ''' and a failure of that release cancels the close.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '	機能：チェックを行ったのち、フォームをクローズする
        '	引数：sender	-	イベント発生Object
        '	戻値：e			-  True:キャンセル
        '	備考：なし

        '   保存確認Dialogの表示
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        Dim Message = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)

        Call Me.Dispose()

    End Sub

    ''' <summary>
    ''' When Enter is pressed, focus moves to the next control, except for KsGrid and NewInput
    ''' controls, where the key is left unhandled so it reaches the control.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '   機能：特殊キー入力時の制御
        '   引数：sender    -   イベントの発生したオブジェクト
        '         e         -   イベント
        '   戻値：なし

        With Me
            ' ProductName is the product name of the assembly that defines the active control's
            ' type, which is how grid and custom input controls are told apart.
            Dim strProductName As String = .ActiveControl.ProductName()

            Select Case e.KeyCode
                '       押されたキーはエンターキー
                Case Keys.Enter
                    e.Handled = False
                    Select Case strProductName
                        Case "KsGrid"

                        Case "NewInput"

                        Case Else
                            If .ActiveControl.Name <> "" Then
                                ' The arguments mean forward, tab stops only, nested controls
                                ' included, and wrap around at the end.
                                .SelectNextControl(.ActiveControl, True, True, True, True)
                                e.Handled = True
                            End If

                    End Select

            End Select

        End With

    End Sub

    ''' <summary>
    ''' The unit combo is filled before the first load so that the ItemUnit text can be shown. The
    ''' change handlers are hooked before subSQL, and subSQL clears the flag they set.
    ''' </summary>
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '	機能：フォーロード時の標準的な処理をする
        '	引数：sender	-	イベント発生Object
        '		  e			-  	任意
        '	戻値：なし
        '	備考：なし

        Call basSQLCursorComboSet(Me.cboItemUnit, "SELECT MasterName FROM Q_UnitList ORDER BY MasterCode;")

        Call basInpexControlInvalidCharacterSet(Me)

        'イベント割当
        Call subFormControlEventsAdd(Me)

        '初期表示なのでPrimaryKeyは未設定
        objPrimaryKey = 0
        ' Loads code 0, which has no row, so the form opens blank in new-entry mode.
        subSQL(objPrimaryKey)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        '	機能：ツールバーの新規ボタンをクリックされた時、新規用のレコードセットを
        '		  作成後、新規入力用の表示をする
        '	引数：sender	-	イベント発生Object	New()
        '		  e	    	-	任意
        '	戻値：なし
        '	備考：なし

        Call clsCtl.basControlEnabel(Me, False)

        ' After a save or Ignore, loading code 0 releases the lock on the current code and shows a
        ' blank new entry.
        If subDataSave() = DialogResult.OK Then subSQL(0)

        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    ''' <summary>
    ''' For a saved item, the item's flag is cleared in every user's GetItem string and the row is
    ''' moved to a placeholder code. Both steps run in one transaction and both are undone if either
    ''' fails.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        '   削除ボタンクリック時
        '   機能：削除ボタンクリック時に該当レコードを削除する
        '   引数：sender    -   イベント発生Object
        '         e         -   任意
        '   戻値：なし
        '   備考：

        Dim blnResult As Boolean
        Dim shtItemIndex As Int16   '共通のためInt16
        Dim strSQL As String
        Dim intNewPrimary As Integer

        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")

        If MessageBox.Show("画面データが削除されます。よろしいですか",
             strMessageCaption & "削除",
             MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            If shtEntryMode <> 0 Then

                Call pglBeginTransaction(Cnn)
                shtItemIndex = CType(lblItemIndex.Text, Int16)

                ' PostgreSQL Overlay replaces the single character at position ItemIndex (counted
                ' from 1) with '0' in every T_UserMenber row.
                strSQL = "UPDATE T_UserMenber SET GetItem=Overlay(GetItem placing '0' from " & shtItemIndex.ToString & ");"

                blnResult = pglExcute(Cnn, strSQL)

                ' The row is only moved when the GetItem update did not report failure.
                If blnResult = False Then
                    ' The deleted row moves one below the lowest code, and never above -1, and
                    ' becomes a row a new entry can take over. For example, with MIN = -2 it gets
                    ' -3; with MIN = 1 it gets -1.
                    intNewPrimary = Math.Min(fncNumericConvert(pglExcuteScalar(Cnn, "SELECT MIN(ItemCode) FROM T_Item;")), 0) - 1
                    ' The row is found by the current key, so the entered code in the text box
                    ' plays no part in the delete.
                    strSQL = "UPDATE T_Item SET ItemCode=" & intNewPrimary.ToString & " WHERE ItemCode=" & objPrimaryKey.ToString & ";"
                    blnResult = pglExcute(Cnn, strSQL)
                End If

                If blnResult = True Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    ' The deleted code no longer exists, so the form moves to a blank new entry.
                    subSQL(0)

                End If

            Else
                ' An unsaved new entry has nothing in the database, so the form is only cleared.
                subSQL(0)

            End If

        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdList.Click
        '	機能：一覧ボタンクリック時に一覧表示用FORMを表示する
        '	引数：sender	-	イベント発生Object
        '         e       -	任意
        '	戻値：なし
        '	備考：なし

        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)

        'ListFormの表示
        Using frmChildTmp As New frmList()
            ' The Tag tells the list form which master to list. After the dialog closes, the code
            ' reads Me.Tag as the chosen code.
            frmChildTmp.Tag = "商品名"
            Call frmChildTmp.ShowDialog(Me)
        End Using

        '選択されたコードを読込み画面を再表示する
        If Me.Tag.length Then subSQL(Me.Tag)
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        '	機能：検索ボタンクリック時に検索条件の入力フォームをコールする
        '	引数：sender	-	イベント発生Object
        '		  e	        -  	任意
        '	戻値：なし
        '	備考：なし
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)

        '入力フォームのコール
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する商品コードを入力してください"
            .InputMode = InputEx.InputEx.eInputMode.InpNumber
            ' At most four digits, so the largest value, 9999, fits in the Int16 conversion below.
            .InputLength = 4
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With

        '先頭に移動要求のあったCode
        Dim shtCode As Short = Convert.ToInt16(fncNumericConvert(Me.Tag))

        '選択し、コードがDBに存在する場合は編集できるように表示
        If shtCode <> 0 Then
            ' Checks that the row exists before loading, so a missing code shows a message instead
            ' of a blank new entry.
            Dim strSQL As String = "SELECT ItemCode FROM T_Item WHERE ItemCode=" & shtCode & ";"

            ' The code is loaded only when the scalar result converts to the searched code; any
            ' other result shows the not-found message.
            If fncNumericConvert(pglExcuteScalar(Cnn, strSQL)) = shtCode Then
                subSQL(shtCode)
            Else
                Call MessageBox.Show(shtCode & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

        Call clsCtl.basControlEnabel(Me, True)

    End Sub
#End Region


End Class

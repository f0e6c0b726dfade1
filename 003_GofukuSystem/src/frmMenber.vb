''' <summary>
''' 従業員(T_Menber)の登録画面。伝票や顧客の担当者・紹介者・販売員コードはこのコードで名前を引く。
''' </summary>
Public Class frmMenber
    Private clsCtl As New clsControlEnabel
    Private strMessageCaption As String = "従業員"

    'ロック制御用定数
    Private Const cntLockTable As String = "T_Menber"
    ''' <summary>
    ''' Table, key field and key type are passed to fncRecordLockControl so that locks are held per
    ''' employee code.
    ''' </summary>
    Private Const cntLockKeyField As String = "MenberCode"
    Private Const cntLockKeyType As String = "Numeric"

    Private shtEntryMode As Short                                           '0=新規、1=訂正
    Private blnDataChanged As Boolean = False                               'データ変更Flag
    ''' <summary>
    ''' Code whose lock this screen holds, 0 on the first blank screen. It is passed as the old key
    ''' whenever the lock is moved or released.
    ''' </summary>
    Private objPrimaryKey As Object = 0                                     '現在表示コード

#Region "汎用関数"
    '画面上のコントロールのチェンジイベントをデータ変更Flagにフックする
    Private Sub subFormControlEventsAdd()
        ' Only direct children of the form are hooked, so inputs placed inside containers do not
        ' set the change flag.
        For Each ctlControl As Control In Me.Controls
            If TypeOf ctlControl Is InputEx.InputEx Then
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                AddHandler CType(ctlControl, ComboBox).SelectedIndexChanged, AddressOf Control_TextChanged
            End If
        Next
    End Sub

    ''' <summary>
    ''' Any hooked input or combo change marks the screen as changed, which decides whether
    ''' subDataSaveCheck shows the save dialog.
    ''' </summary>
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' 指定コードを表示する。行がなければ新規の空画面にする。
    ''' 戻値：ロック制御に失敗した時True(画面はそのまま)
    ''' </summary>
    Private Function subSQL(ByVal intCode As Integer) As Boolean

        '現在表示コードのロックを解除し、指定コードをロック
        Call ToolStrip1.Focus()
        ' The lock move runs in its own transaction. A non-empty message means it failed, so it is
        ' rolled back and True is returned with the screen and objPrimaryKey unchanged.
        Call pglBeginTransaction(Cnn)
        Dim Message = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        Call pglCommitTransaction(Cnn)

        ' A missing row, including code 0, switches to new mode instead of reporting an error.
        Using dtbMenber As DataTable = fncParameterTableGet("SELECT * FROM T_Menber WHERE MenberCode=@p0;", intCode)
            If dtbMenber.Rows.Count <> 0 Then
                shtEntryMode = 1
                With dtbMenber.Rows(0)
                    txtMenberCode.inpExValue = .Item("MenberCode").ToString
                    txtMenberName.inpExValue = .Item("MenberName").ToString
                    ' MenberClass is stored as the combo index, in the item order set at load: 0
                    ' 社員, 1 パート, 2 紹介者, 3 その他.
                    cboMenberClass.SelectedIndex = .Item("MenberClass")
                    txtMenberZip.inpExValue = .Item("MenberZip").ToString
                    txtMenberAddress1.inpExValue = .Item("MenberAddress1").ToString
                    txtMenberAddress2.inpExValue = .Item("MenberAddress2").ToString
                    txtMenberTel.inpExValue = .Item("MenberTel").ToString
                    txtMenberPoketTel.inpExValue = .Item("MenberPoketTel").ToString
                    Call basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
                End With
            Else
                shtEntryMode = 0
                Call basFormControlClear(Me)
                ' A cleared screen defaults the class to the first item.
                cboMenberClass.SelectedIndex = 0
                Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
            End If
        End Using

        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' The requested code becomes the held key even when no row exists, so subSQL(0) leaves the
        ' key at 0.
        objPrimaryKey = intCode
        ' Reset last, because filling the controls above raises the hooked change events.
        blnDataChanged = False
        ' Reaching the end returns the default False, meaning the lock step succeeded.
        txtMenberCode.Focus()
    End Function

    ''' <summary>
    ''' 入力チェックを行い、データ保存画面を表示する。変更がない時は表示せずIgnoreを返す。
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""

        ' Nothing changed: no dialog is shown, and callers map Ignore to continuing.
        If blnDataChanged = False Then Return DialogResult.Ignore
        ' The checks below run in order and only the first failure is reported: a code below 1,
        ' then a taken code, then an empty name.
        Dim intCode As Integer = CInt(fncNumericConvert(txtMenberCode.inpExValue))

        '入力チェック
        If intCode < 1 Then
            strMessage = "コード"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, "Int32", intCode, objPrimaryKey) = True Then
            ' fncPrimaryKeyEntryCheck also receives the held key, and a True result is treated as
            ' a duplicate code.
            strMessage = "コード(重複)"
        ElseIf fncStringConvert(txtMenberName.inpExValue) = "" Then
            strMessage = "氏名"
        End If

        'データ保存ダイアログコール
        Using frmTmp As Form = New frmSave()
            ' frmSave reads Tag as three tab-separated fields: the error text, "True" only when
            ' there is no error, and "False". Its dialog result is returned as it stands.
            frmTmp.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmTmp.ShowDialog(Me)
        End Using
    End Function

    ''' <summary>
    ''' 保存確認の上、新規はINSERT、訂正はUPDATE(コードの変更を含む)する。
    ''' 戻値：Retry=画面に留まる(保存失敗または保存画面のキャンセル)、OK=続行してよい
    ''' </summary>
    Private Function subDataSave() As DialogResult
        Dim intResult As DialogResult = subDataSaveCheck()

        If intResult = DialogResult.OK Then
            Dim strSQL As String
            Dim intCode As Integer = CInt(fncNumericConvert(txtMenberCode.inpExValue))

            ' The entry mode, not the entered code, picks INSERT or UPDATE.
            If shtEntryMode = 0 Then
                ' @p8 fills both EntryDate and EditDate with the same Now, and @p9 writes the
                ' computer name as both EditUser and LockUser.
                strSQL = "INSERT INTO T_Menber (MenberCode, MenberName, MenberClass, MenberZip, MenberAddress1, MenberAddress2, MenberTel, MenberPoketTel, " _
                    & "EntryDate, EditDate, EditUser, LockUser) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p8, @p9, @p9);"
            Else
                ' The WHERE uses @p10, the held key, while @p0 is the entered code, so editing the
                ' code renames the row. For example, held 5 and entered 7 changes row 5 to code 7.
                strSQL = "UPDATE T_Menber SET MenberCode=@p0, MenberName=@p1, MenberClass=@p2, MenberZip=@p3, MenberAddress1=@p4, MenberAddress2=@p5, " _
                    & "MenberTel=@p6, MenberPoketTel=@p7, EditDate=@p8, EditUser=@p9, LockUser=@p9 WHERE MenberCode=@p10;"
            End If

            Cursor = Cursors.WaitCursor
            Call pglBeginTransaction(Cnn)
            ' Arguments map to @p0 through @p10 in order. pglParameterExcute returns True on
            ' failure, which rolls back and returns Retry.
            If pglParameterExcute(strSQL, intCode, txtMenberName.inpExValue, cboMenberClass.SelectedIndex, txtMenberZip.inpExValue,
                    txtMenberAddress1.inpExValue, txtMenberAddress2.inpExValue, txtMenberTel.inpExValue, txtMenberPoketTel.inpExValue,
                    Now, strComputerName, CInt(objPrimaryKey)) Then
                Call pglRollbackTransaction(Cnn)
                intResult = DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)
                '保存したコードが現在表示コード(訂正)になる
                blnDataChanged = False
                shtEntryMode = 1
                objPrimaryKey = intCode
                lblEntryMode.Text = "訂正"
            End If
            Cursor = Cursors.Default
        End If

        ' Retry and Cancel both become Retry. Every other result, including Ignore for an
        ' unchanged screen and OK after a save, becomes OK.
        Return IIf(intResult = DialogResult.Retry OrElse intResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The item order fixes the MenberClass numbers stored in the table.
        basComboboxItemSet(cboMenberClass, -1, "社員", "パート", "紹介者", "その他")
        Call basInpexControlInvalidCharacterSet(Me)
        Call subFormControlEventsAdd()
        ' The form starts with no held code and opens a blank new screen.
        objPrimaryKey = 0
        subSQL(0)
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Retry (a failed save or a cancelled dialog) keeps the form open before any lock is
        ' released.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        ' Releases the held lock. A failure shows the message and cancels the close.
        Dim Message = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'エンターキーで次のコントロールへ
        If e.KeyCode = Keys.Enter AndAlso Me.ActiveControl.Name <> "" Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Controls are disabled while the save prompt and reload run, and enabled again whatever
        ' the outcome.
        Call clsCtl.basControlEnabel(Me, False)
        ' Only OK moves to a blank new screen, while Retry stays on the current record.
        If subDataSave() = DialogResult.OK Then subSQL(0)
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")

        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除",
             MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            '新規画面はDBに行がないので画面のクリアのみ
            If shtEntryMode <> 0 Then
                Call pglBeginTransaction(Cnn)
                ' Deletes by the held key, not by the code currently typed in the box.
                If pglParameterExcute("DELETE FROM T_Menber WHERE MenberCode=@p0;", CInt(objPrimaryKey)) Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    ' With the key at 0, the following subSQL(0) passes no deleted code as the old
                    ' lock key. If the delete failed, the key is kept and the screen still reloads
                    ' blank.
                    objPrimaryKey = 0
                End If
            End If
            subSQL(0)
        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdList.Click
        ' Changes must be saved or left unchanged first, and Retry leaves before the list opens.
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        Using frmChildTmp As New frmList()
            ' The caption doubles as the list type to show.
            frmChildTmp.Tag = strMessageCaption
            Call frmChildTmp.ShowDialog(Me)
        End Using

        '選択されたコードを読込み画面を再表示する
        If fncStringConvert(Me.Tag).Length Then subSQL(CInt(fncNumericConvert(Me.Tag)))
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        ' The default instance of frmInputBox is used, and the entered code is read back from this
        ' form's Tag below.
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する従業員コードを入力してください"
            .InputMode = InputEx.InputEx.eInputMode.InpNumber
            ' Accepts up to four digits in number mode with the IME off.
            .InputLength = 4
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With

        'コードがあれば表示する
        Dim intCode As Integer = CInt(fncNumericConvert(Me.Tag))
        If intCode <> 0 Then
            ' The existence check keeps a mistyped code from opening a blank new record, which
            ' subSQL would do for a missing row.
            If fncParameterTableGet("SELECT MenberCode FROM T_Menber WHERE MenberCode=@p0;", intCode).Rows.Count Then
                subSQL(intCode)
            Else
                Call MessageBox.Show(intCode & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub
#End Region

End Class

''' <summary>
''' 仕入先・経費先の登録画面。Tagのタブの前が"仕入先"ならSupplierClass=0、"経費先"なら1の行を扱う。
''' 両者はT_Supplierの一つのコード体系を共有するので、コードの重複は区分をまたいでチェックする。
''' </summary>
Public Class frmSupplier
    Private clsCtl As New clsControlEnabel
    ''' <summary>
    ''' Set from Tag in Load. Used in captions and messages, and passed to frmList to choose its
    ''' list.
    ''' </summary>
    Private strMessageCaption As String                                     '仕入先 または 経費先

    'ロック制御用定数
    Private Const cntLockTable As String = "T_Supplier"
    Private Const cntLockKeyField As String = "SupplierCode"
    Private Const cntLockKeyType As String = "Numeric"

    ''' <summary>
    ''' Written as SupplierClass on save and used to filter both loading and searching.
    ''' </summary>
    Private shtSupplierClass As Short                                       '0=仕入先、1=経費先
    Private shtEntryMode As Short                                           '0=新規、1=訂正
    Private blnDataChanged As Boolean = False                               'データ変更Flag
    ''' <summary>
    ''' Also the WHERE key of the UPDATE, so it must hold the code the row had when loaded.
    ''' </summary>
    Private objPrimaryKey As Object = 0                                     '現在表示コード

#Region "汎用関数"
    '画面上のコントロールのチェンジイベントをデータ変更Flagにフックする
    Private Sub subFormControlEventsAdd()
        ' Only the form's direct children are scanned.
        For Each ctlControl As Control In Me.Controls
            If TypeOf ctlControl Is InputEx.InputEx Then
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is CheckBox Then
                ' Checkbox and combo changes set the same flag as text edits.
                AddHandler CType(ctlControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                AddHandler CType(ctlControl, ComboBox).SelectedIndexChanged, AddressOf Control_TextChanged
            End If
        Next
    End Sub

    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' 指定コード(この区分の行)を表示する。行がなければ新規の空画面にする。
    ''' 戻値：ロック制御に失敗した時True(画面はそのまま)
    ''' </summary>
    Private Function subSQL(ByVal intCode As Integer) As Boolean

        '現在表示コードのロックを解除し、指定コードをロック
        Call ToolStrip1.Focus()
        Call pglBeginTransaction(Cnn)
        ' The old key objPrimaryKey and the new key intCode are both passed, so one call moves the
        ' lock.
        Dim Message = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        Call pglCommitTransaction(Cnn)

        ' Filtering by class means a code that exists only under the other class opens as an empty
        ' new screen.
        Using dtbSupplier As DataTable = fncParameterTableGet("SELECT * FROM T_Supplier WHERE SupplierCode=@p0 AND SupplierClass=@p1;", intCode, shtSupplierClass)
            If dtbSupplier.Rows.Count <> 0 Then
                shtEntryMode = 1
                With dtbSupplier.Rows(0)
                    txtSupplierCode.inpExValue = .Item("SupplierCode").ToString
                    txtSupplierName.inpExValue = .Item("SupplierName").ToString
                    txtZipCode.inpExValue = .Item("ZipCode").ToString
                    txtAddress1.inpExValue = .Item("Address1").ToString
                    txtAddress2.inpExValue = .Item("Address2").ToString
                    txtTelNo.inpExValue = .Item("TelNo").ToString
                    txtFaxNo.inpExValue = .Item("FaxNo").ToString
                    txtDemandDay.inpExValue = .Item("DemandDay").ToString
                    txtCarryOver.inpExValue = .Item("CarryOver").ToString
                    ' The stored value is used directly as the combo index, and the index is saved
                    ' back, so the item order in Load defines the stored codes.
                    cboTaxType.SelectedIndex = .Item("TaxType")
                    cboTaxRound.SelectedIndex = .Item("TaxRound")
                    cboCollectSite.SelectedIndex = .Item("CollectSite")
                    txtCollectDay.inpExValue = .Item("CollectDay").ToString
                    cboBankPaidCharge.SelectedIndex = .Item("BankPaidCharge")
                    ' Any non-zero value counts as checked, and saving writes 1 or 0.
                    chkPromissoryNote.Checked = (.Item("PromissoryNote") <> 0)
                    Call basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
                End With
            Else
                shtEntryMode = 0
                Call basFormControlClear(Me)
                '区分は先頭の選択肢(コード0)を初期値にする
                cboTaxType.SelectedIndex = 0
                cboTaxRound.SelectedIndex = 0
                cboCollectSite.SelectedIndex = 0
                cboBankPaidCharge.SelectedIndex = 0
                Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
            End If
        End Using

        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' Set even when no row was found, for example 0 for the new screen.
        objPrimaryKey = intCode
        blnDataChanged = False
        txtSupplierCode.Focus()
    End Function

    ''' <summary>
    ''' 入力チェックを行い、データ保存画面を表示する。変更がない時は表示せずIgnoreを返す。
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""

        ' Unchanged data skips the dialog. subDataSave then treats Ignore as OK to continue.
        If blnDataChanged = False Then Return DialogResult.Ignore
        Dim intCode As Integer = CInt(fncNumericConvert(txtSupplierCode.inpExValue))

        '入力チェック(コードは仕入先・経費先の両方で重複不可)
        If intCode < 1 Then
            strMessage = "コード"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, "Int32", intCode, objPrimaryKey) = True Then
            strMessage = "コード(重複)"
        ElseIf fncStringConvert(txtSupplierName.inpExValue) = "" Then
            strMessage = "名称"
        End If

        'データ保存ダイアログコール
        Using frmTmp As Form = New frmSave()
            ' An empty message enables Save in frmSave. A message makes it show the problem with
            ' Save disabled.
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
            Dim intCode As Integer = CInt(fncNumericConvert(txtSupplierCode.inpExValue))

            If shtEntryMode = 0 Then
                strSQL = "INSERT INTO T_Supplier (SupplierCode, SupplierClass, SupplierName, ZipCode, Address1, Address2, TelNo, FaxNo, " _
                    & "DemandDay, CarryOver, TaxType, TaxRound, CollectSite, CollectDay, BankPaidCharge, PromissoryNote, EntryDate, EditDate, EditUser, LockUser) " _
                    & "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p16, @p17, @p17);"
            Else
                ' SupplierCode is set to the new code @p0, but rows are found by @p18, the code
                ' that was loaded. Showing 12 and typing 15 rewrites row 12 as code 15.
                strSQL = "UPDATE T_Supplier SET SupplierCode=@p0, SupplierClass=@p1, SupplierName=@p2, ZipCode=@p3, Address1=@p4, Address2=@p5, " _
                    & "TelNo=@p6, FaxNo=@p7, DemandDay=@p8, CarryOver=@p9, TaxType=@p10, TaxRound=@p11, CollectSite=@p12, CollectDay=@p13, " _
                    & "BankPaidCharge=@p14, PromissoryNote=@p15, EditDate=@p16, EditUser=@p17, LockUser=@p17 WHERE SupplierCode=@p18;"
            End If

            Cursor = Cursors.WaitCursor
            Call pglBeginTransaction(Cnn)
            ' Parameters bind in order @p0 to @p18, with objPrimaryKey last. A True result means
            ' failure and leads to a rollback.
            If pglParameterExcute(strSQL, intCode, shtSupplierClass, txtSupplierName.inpExValue, txtZipCode.inpExValue,
                    txtAddress1.inpExValue, txtAddress2.inpExValue, txtTelNo.inpExValue, txtFaxNo.inpExValue,
                    CInt(fncNumericConvert(txtDemandDay.inpExValue)), CInt(fncNumericConvert(txtCarryOver.inpExValue)),
                    cboTaxType.SelectedIndex, cboTaxRound.SelectedIndex, cboCollectSite.SelectedIndex,
                    CInt(fncNumericConvert(txtCollectDay.inpExValue)), cboBankPaidCharge.SelectedIndex,
                    IIf(chkPromissoryNote.Checked, 1, 0), Now, strComputerName, CInt(objPrimaryKey)) Then
                Call pglRollbackTransaction(Cnn)
                intResult = DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)
                '保存したコードが現在表示コード(訂正)になる
                blnDataChanged = False
                shtEntryMode = 1
                ' The saved code becomes the current code, so the next UPDATE finds the row under
                ' its new number.
                objPrimaryKey = intCode
                lblEntryMode.Text = "訂正"
            End If
            Cursor = Cursors.Default
        End If

        ' Cancel and a failed save both become Retry, keeping the user on the screen. OK and
        ' Ignore, whether unchanged or discarded, both become OK, letting the caller continue.
        Return IIf(intResult = DialogResult.Retry OrElse intResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Tag "仕入先<TAB>" または "経費先<TAB>"(frmListがOwner.Tagを書き換える前に読む)
        strMessageCaption = Split(fncStringConvert(Me.Tag), vbTab)(0)
        shtSupplierClass = IIf(strMessageCaption = "経費先", 1, 0)
        Me.Text = IIf(shtSupplierClass = 0, "仕入先名登録", "経費先登録")

        basComboboxItemSet(cboTaxType, -1, "内訳", "内訳税率別", "伝票集計")
        Call basRoundTypeComboSet(cboTaxRound)
        cboCollectSite.Items.Clear()
        ' Items are added for codes 0 to 3 in order, so SelectedIndex equals the code.
        For shtCode As Short = 0 To 3
            cboCollectSite.Items.Add(fncCollectSiteStringGet(shtCode))
        Next
        basComboboxItemSet(cboBankPaidCharge, -1, fncBankPaidChargeStringGet(0), fncBankPaidChargeStringGet(1))

        Call basInpexControlInvalidCharacterSet(Me)
        Call subFormControlEventsAdd()
        subSQL(0)
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Retry cancels the close before the lock is touched.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        ' If releasing the lock fails, the form stays open.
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
        Call clsCtl.basControlEnabel(Me, False)
        ' Only OK moves on to a new screen. Retry keeps the current data.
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
                ' Deletes by code alone, without SupplierClass.
                If pglParameterExcute("DELETE FROM T_Supplier WHERE SupplierCode=@p0;", CInt(objPrimaryKey)) Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    objPrimaryKey = 0
                End If
            End If
            ' Resets to a new screen after every Yes, including after a failed delete.
            subSQL(0)
        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdList.Click
        ' Retry means the data is still unsaved, so the list is not opened.
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        Using frmChildTmp As New frmList()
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
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する" & strMessageCaption & "コードを入力してください"
            .InputMode = InputEx.InputEx.eInputMode.InpNumber
            ' Codes are limited to four numeric digits with the IME off.
            .InputLength = 4
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With

        'この区分にコードがあれば表示する
        Dim intCode As Integer = CInt(fncNumericConvert(Me.Tag))
        If intCode <> 0 Then
            ' The code must exist under this class. A code belonging only to the other class is
            ' reported as not found.
            If fncParameterTableGet("SELECT SupplierCode FROM T_Supplier WHERE SupplierCode=@p0 AND SupplierClass=@p1;", intCode, shtSupplierClass).Rows.Count Then
                subSQL(intCode)
            Else
                Call MessageBox.Show(intCode & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub
#End Region

End Class

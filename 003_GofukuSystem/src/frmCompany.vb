''' <summary>
''' Edits the shared company record and several environment-file settings through one form. On load,
''' the combo lists are filled and change handlers are wired to the input controls. subSQL then
''' copies the usrCompany and usrEnviron values into the controls and clears the dirty flag. Any
''' later edit sets blnDataChanged. Closing the form runs subDataSave, which calls subDataSaveCheck
''' to validate and show the save dialog, then updates T_Company inside a transaction and rewrites
''' the environment file; a Retry result cancels the close. The postal-code field fills the address
''' either from a picker dialog or when the field is validated after a change.
''' </summary>
Public Class frmCompany
    Private clsSearch As New clsSearch
    ''' <summary>
    ''' Dirty flag. It is set by Control_TextChanged and cleared after loading and after a committed
    ''' save; subDataSaveCheck skips the save dialog while it is False.
    ''' </summary>
    Private blnDataChanged As Boolean = False
    Private usrZip As clsSearch.usrZipTag = Nothing
    '****************************************************************
    '★データ変更処理
    '****************************************************************
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        Dim objControl As Object
        '----------------------------------------------------------------
        '■各コントロールのイベントを設定する
        For Each objControl In objForm.Controls
            If TypeOf objControl Is InputEx.InputEx Then
                AddHandler CType(objControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf objControl Is TextBox Then
                AddHandler CType(objControl, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControl Is CheckBox Then
                AddHandler CType(objControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControl Is ComboBox Then
                AddHandler CType(objControl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControl Is RadioButton Then
                AddHandler CType(objControl, RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf objControl Is GroupBox Or TypeOf objControl Is TabControl Or TypeOf objControl Is TabPage Then
                ' Recursing into a container wires the controls inside it, so fields placed on tab
                ' pages or in group boxes also mark the form dirty.
                Call subFormControlEventsAdd(objControl)
            End If
        Next objControl
    End Sub
    '****************************************************************
    '★コントロールのデータ変更発生処理
    '****************************************************************
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every wired control shares this one handler, so any edit, including a programmatic
        ' assignment, marks the form as changed.
        blnDataChanged = True
    End Sub
    '***************************************************************************************************
    '機能      :各テキストボックスにデータベースから取得したデータをセットする
    '返り値    :なし
    '機能説明  :
    '更新履歴  :2008/06/16 新規作成
    '***************************************************************************************************
    Private Sub subSQL()

        '会社名
        txtName.inpExValue = usrCompany.strName
        '住所（１）
        txtAddress1.inpExValue = usrCompany.strAddress1
        '住所（２）
        txtAddress2.inpExValue = usrCompany.strAddress2
        '郵便番号
        txtZipCode.inpExValue = usrCompany.strZipCode
        '電話番号
        txtTELNo.inpExValue = usrCompany.strTelNo
        'FAX番号
        txtFaxNo.inpExValue = usrCompany.strFaxNo
        '銀行
        txtBankName1.inpExValue = usrCompany.strBankName
        ' Stored numeric codes are used directly as combo indexes, so the combos must already be
        ' filled; frm_FormLoad fills them before calling this method.
        cboBankClass1.SelectedIndex = usrCompany.shtBankClass
        txtBankCode1.inpExValue = usrCompany.strBankCode
        '計上期間（開始日）
        txtStartDate.inpExValue = usrCompany.dteStartDate
        txtEndDate.inpExValue = usrCompany.dteEndDate
        cboTaxRound.SelectedIndex = usrCompany.shtTaxRound
        txtDemandDay.inpExValue = usrCompany.shtDemandDay
        cboTaxInput.SelectedIndex = usrCompany.shtTaxInput
        cboSlipCodeMode.SelectedIndex = usrCompany.shtSalesSlipInputMode
        cboStockItemCodeMode.SelectedIndex = usrCompany.shtStockItemInputMode
        '用紙サイズ
        cboSlipSize.Text = IIf(basUtility.usrEnviron(25).strValue = "A5", "A5", "A4")

        'バックアップ設定
        If basUtility.usrEnviron(1).strValue = "localhost" Then
            ' Environment entry 26 is read as a number: 0 leaves both boxes unchecked, 1 checks
            ' only auto backup, and 2 checks both. For example, "2" gives autoBackup = 2, so both
            ' boxes are checked.
            Dim autoBackup As Short = basUtility.fncNumericConvert(basUtility.usrEnviron(26).strValue)
            grpAutoBackup.Enabled = True
            chkAutoBackup.Checked = IIf(autoBackup <> 0, True, False)
            chkDayBackup.Checked = IIf(autoBackup = 2, True, False)
        Else
            ' When entry 1 is not "localhost", the backup group is disabled and its check boxes
            ' keep their current state.
            grpAutoBackup.Enabled = False
        End If

        '請求書の日付表示
        cboDate.SelectedIndex = IIf(basUtility.fncNumericConvert(basUtility.usrEnviron(27).strValue), 1, 0)
        chkMoney.Checked = IIf(basUtility.fncNumericConvert(basUtility.usrEnviron(28).strValue), True, False)

        'フラグを取り消す
        blnDataChanged = False

        ' By this point the flag has already been cleared, because every assignment above raised
        ' the wired change handlers; focus then starts at the company name.
        txtName.Focus()
    End Sub
    '***************************************************************************************************
    '機能      :未入力項目がないことを確認する
    '返り値    :保存確認画面の結果
    '機能説明  :
    '更新履歴  :2008/06/16 新規作成
    '***************************************************************************************************
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String = ""
        Dim strValue As String
        Dim objActControl As System.Windows.Forms.Control = Me.ActiveControl
        Dim dtResult As DialogResult


        ' Moving focus through the postal-code and address fields and back to the active control
        ' lets their validation run, such as the postal-code address lookup, before the values
        ' below are read.
        txtZipCode.Select()
        txtAddress1.Select()
        objActControl.Select()

        strValue = basUtility.fncStringConvert(txtName.inpExValue)

        '入力項目がない場合抜ける
        If blnDataChanged = False OrElse strValue = "" Then
            ' Nothing changed, or the company name is blank, so no dialog is shown; subDataSave
            ' turns Ignore into OK and the form closes without saving.
            Return DialogResult.Ignore
        End If
        ' Only the first failing item in this chain is reported. For example, if both the address
        ' and the phone number are empty, only "住所" is reported.
        If basUtility.fncStringConvert(txtName.inpExValue).Length = 0 Then
            strMessage = "会社名"
        ElseIf basUtility.fncStringConvert(txtAddress1.inpExValue).Length = 0 Then
            strMessage = "住所"
        ElseIf basUtility.fncStringConvert(txtZipCode.inpExValue).Length = 0 Then
            strMessage = "郵便番号"
        ElseIf basUtility.fncStringConvert(txtTELNo.inpExValue).Length = 0 Then
            strMessage = "電話番号"
        ElseIf basUtility.fncStringConvert(txtBankName1.inpExValue).Length = 0 Then
            strMessage = "取引銀行名"
        ElseIf cboBankClass1.SelectedIndex < 0 Then
            strMessage = "口座種別"
        ElseIf basUtility.fncStringConvert(txtBankCode1.inpExValue).Length = 0 Then
            strMessage = "口座番号"
        ElseIf Not IsDate(txtStartDate.inpExValue) Or
            Not IsDate(txtEndDate.inpExValue) Then
            strMessage = "会計期間"
        ElseIf cboTaxRound.SelectedIndex < 0 Then
            strMessage = "端数処理"
        ElseIf basUtility.fncNumericConvert(txtDemandDay.inpExValue) < 1 OrElse basUtility.fncNumericConvert(txtDemandDay.inpExValue) > 31 Then
            strMessage = "閉め日"
        ElseIf cboTaxInput.SelectedIndex < 0 Then
            strMessage = "課税モード"
        ElseIf cboSlipCodeMode.SelectedIndex < 0 Then
            strMessage = "売上伝票番号入力方法"
        ElseIf cboStockItemCodeMode.SelectedIndex < 0 Then
            strMessage = "在庫伝票番号入力方法"
        ElseIf cboDate.SelectedIndex < 0 Then
            strMessage = "請求書の日付表示"
        End If
        If strMessage.Length = 0 Then
            ' The date order is checked only when every other item passed. A start date equal to
            ' or later than the end date reports "会計期間".
            If txtStartDate.inpExValue >= txtEndDate.inpExValue Then strMessage = "会計期間"
        End If

        '■保存メッセージ表示
        '-------------------------------------------------
        Using objForm As System.Windows.Forms.Form = New frmSave
            ' The dialog receives three tab-separated fields: the failing item name (empty when
            ' all items pass), "True" only when nothing failed, and a constant "False".
            objForm.Tag = strMessage & vbTab & IIf(strMessage.Length <> 0, "False", "True") & vbTab & "False"
            dtResult = objForm.ShowDialog(Me)
        End Using
        Return dtResult
    End Function

    '***************************************************************************************************
    '機能      :会社基本情報を保存する
    '返り値    :なし
    '機能説明  :
    '更新履歴  :2008/06/11 新規作成
    '***************************************************************************************************
    Private Function subDataSave() As DialogResult
        Dim strSql As String

        Dim dtResult As DialogResult
        Dim blnSave As Boolean

        dtResult = subDataSaveCheck()
        ' Only OK from the save dialog leads to writing; Ignore, Retry and Cancel skip everything
        ' down to the final result mapping.
        blnSave = dtResult = DialogResult.OK

        If blnSave = True Then

            Cursor.Current = Cursors.WaitCursor

            ' The shared company record is updated before the database write; a copy of the
            ' previous values is kept so that a rollback can restore them.
            Dim usrCompanyBackup As usrCompanyTag = usrCompany
            ' usrCompany is overwritten from the controls first, so the SQL below is built from
            ' the same values that stay in memory after a commit.
            usrCompany.strName = basUtility.fncStringConvert(txtName.inpExValue)
            usrCompany.strAddress1 = basUtility.fncStringConvert(txtAddress1.inpExValue)
            usrCompany.strAddress2 = basUtility.fncStringConvert(txtAddress2.inpExValue)
            usrCompany.strZipCode = basUtility.fncStringConvert(txtZipCode.inpExValue)
            usrCompany.strTelNo = basUtility.fncStringConvert(txtTELNo.inpExValue)
            usrCompany.strFaxNo = basUtility.fncStringConvert(txtFaxNo.inpExValue)

            usrCompany.strBankName = basUtility.fncStringConvert(txtBankName1.inpExValue)
            usrCompany.shtBankClass = cboBankClass1.SelectedIndex
            usrCompany.strBankCode = basUtility.fncStringConvert(txtBankCode1.inpExValue)
            usrCompany.dteStartDate = txtStartDate.inpExValue
            usrCompany.dteEndDate = txtEndDate.inpExValue
            usrCompany.shtTaxRound = cboTaxRound.SelectedIndex
            usrCompany.shtDemandDay = basUtility.fncNumericConvert(txtDemandDay.inpExValue)
            usrCompany.shtTaxInput = cboTaxInput.SelectedIndex
            usrCompany.shtSalesSlipInputMode = cboSlipCodeMode.SelectedIndex
            usrCompany.shtStockItemInputMode = cboStockItemCodeMode.SelectedIndex

            ' Text fields go through fncDatabaseString, while combo indexes and the closing day
            ' are appended as plain numbers. The statement has no WHERE clause, so it applies to
            ' every row of T_Company.
            strSql = "UPDATE T_Company " & _
                "SET " & _
                "Name=" & basUtility.fncDatabaseString(usrCompany.strName, False) & ", " & _
                "Address1=" & basUtility.fncDatabaseString(usrCompany.strAddress1, False) & ", " & _
                "Address2=" & basUtility.fncDatabaseString(usrCompany.strAddress2, False) & ", " & _
                "ZipCode=" & basUtility.fncDatabaseString(usrCompany.strZipCode, False) & ", " & _
                "TelNo=" & basUtility.fncDatabaseString(usrCompany.strTelNo, False) & ", " & _
                "FaxNo=" & basUtility.fncDatabaseString(usrCompany.strFaxNo, False) & ", " & _
                "BankName=" & basUtility.fncDatabaseString(usrCompany.strBankName, False) & ", " & _
                "BankClass=" & usrCompany.shtBankClass & ", " & _
                "BankCode=" & basUtility.fncDatabaseString(usrCompany.strBankCode, False)
            strSql = strSql & ", " & _
                "StartDate=" & basUtility.fncDatabaseDate(0, usrCompany.dteStartDate) & ", " & _
                "EndDate=" & basUtility.fncDatabaseDate(0, usrCompany.dteEndDate) & ", " & _
                 "TaxRound=" & usrCompany.shtTaxRound.ToString & ", " & _
                 "DemandDay=" & usrCompany.shtDemandDay.ToString & ", " & _
                 "TaxInput=" & usrCompany.shtTaxInput.ToString & ", " & _
                 "SalesSlipInputMode=" & usrCompany.shtSalesSlipInputMode.ToString & ", " & _
                 "StockItemInputMode=" & usrCompany.shtStockItemInputMode.ToString & ";"
            basUtility.pglBeginTransaction(Cnn)
            ' A True result from pglExcute rolls the transaction back and restores
            ' usrCompanyBackup. The environment settings are then left unwritten and the dirty
            ' flag stays set.
            If basUtility.pglExcute(Cnn, strSql) = True Then
                basUtility.pglRollbackTransaction(Cnn)
                usrCompany = usrCompanyBackup
            Else
                ' The environment entries and the environment file are changed only after the
                ' database commit.
                basUtility.pglCommitTransaction(Cnn)

                '用紙サイズ
                usrEnviron(25).strValue = cboSlipSize.Text

                'バックアップ設定
                If basUtility.usrEnviron(1).strValue = "localhost" Then
                    If chkAutoBackup.Checked = True Then
                        ' Writes the encoding that subSQL reads back: "2" for daily backup, "1"
                        ' for auto backup only, and an empty string when backup is off or the
                        ' database is not local.
                        basUtility.usrEnviron(26).strValue = IIf(chkDayBackup.Checked = True, "2", "1")
                    Else
                        basUtility.usrEnviron(26).strValue = ""
                    End If
                Else
                    basUtility.usrEnviron(26).strValue = ""
                End If

                '請求書の日付表示
                basUtility.usrEnviron(27).strValue = cboDate.SelectedIndex
                '請求書に入金明細を表示
                basUtility.usrEnviron(28).strValue = IIf(chkMoney.Checked = True, 1, 0)

                '環境ファイル書き込み
                basEnvironWrite(0, basUtility.strEnvironFilePath)
                ' The flag is cleared only on a committed save, so a rolled-back attempt still
                ' counts as unsaved.
                blnDataChanged = False
            End If
            Cursor.Current = Cursors.Default

        End If

        ' キャンセル (Cancel) is returned as Retry, which keeps the form open; every other result,
        ' including a rolled-back update, is returned as OK.
        subDataSave = IIf(dtResult = DialogResult.Retry OrElse dtResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)
    End Function

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A Retry result, produced when the save dialog returns Retry or Cancel, keeps the form
        ' open.
        If Me.subDataSave() = DialogResult.Retry Then
            e.Cancel = True
        End If
    End Sub
    Private Sub frm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' The ProductName of the focused control decides how Enter is handled. For a "KsGrid" or
        ' "NewInput" control, or an unnamed control, the key passes through unchanged.
        Dim strControl As String = Me.ActiveControl.ProductName
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = False
                If strControl <> "KsGrid" Then
                    If strControl = "NewInput" Then

                    Else
                        If Me.ActiveControl.Name = "" Then

                        Else
                            ' Enter acts like Tab, and marking it handled stops the key from
                            ' reaching the control.
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            '改行キーを無効にする
                            e.Handled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    '***************************************************************************************************
    '機能      :設定画面起動時の処理
    '返り値    :なし
    '機能説明  :
    '更新履歴  :2008/06/11 新規作成
    '***************************************************************************************************
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before subSQL because subSQL assigns SelectedIndex values that
        ' would be out of range on empty lists.
        Call basComboList.basRoundTypeComboSet(cboTaxRound)
        Call basComboList.basBankClassComboSet(cboBankClass1)
        Call basComboList.basSlipCodeModeComboSet(cboSlipCodeMode)
        Call basComboList.basSlipCodeModeComboSet(cboStockItemCodeMode)
        Call basComboList.basTaxInputModeComboSet(cboTaxInput)

        'コンボボックスの設定を行う
        basUtility.basComboboxItemSet(cboSlipSize, -1, "A4", "A5")
        basUtility.basComboboxItemSet(cboDate, -1, "月日", "年月日")

        '郵便番号検索クラス初期化（画面処理後のデータ取得にも使用するため）
        usrZip.Initialize()

        Call basUtility.basInpexControlInvalidCharacterSet(Me)

        ' Handlers are wired before subSQL, which is why subSQL must reset the dirty flag after
        ' filling the controls.
        Call subFormControlEventsAdd(Me)

        Call subSQL()

    End Sub

    Private Sub txtZipCode_inpSpClick(sender As Object, e As System.EventArgs) Handles txtZipCode.inpExClick
        Dim strZip() As String

        Using objForm As System.Windows.Forms.Form = My.Forms.frmList

            ' The list form receives a caption and a SQL condition built from the current postal
            ' code, separated by a tab.
            objForm.Tag = "郵便番号" & vbTab & "ZipCode=" & basUtility.fncDatabaseString(txtZipCode.inpExValue, False)
            objForm.ShowDialog(Me)
            'No Closeしなかった場合処理をおこなわない。
            If Me.Tag.ToString.Length <> 0 Then
                strZip = CType(basUtility.fncZipCodeSearch(0, Me.Tag), String())
                txtZipCode.inpExValue = strZip(0)
                ' Setting inpExTextChange makes the Validated handler run the address lookup when
                ' SelectNextControl moves focus away.
                txtZipCode.inpExTextChange = True
                SelectNextControl(ActiveControl, True, True, True, True)

            End If
        End Using
    End Sub

    Private Sub txtZipCode_Validated(sender As Object, e As System.EventArgs) Handles txtZipCode.Validated
        Dim strZip() As String

        If txtZipCode.inpExTextChange = True Then
            If txtZipCode.inpExValue.Length > 0 Then
                strZip = CType(basUtility.fncZipCodeSearch(1, txtZipCode.inpExValue), String())
                ' The address is overwritten only when the lookup returns a non-empty first
                ' element; element 1 then holds the address text.
                If strZip(0).Length <> 0 Then
                    txtAddress1.inpExValue = strZip(1)
                End If
            End If
        End If
    End Sub

    Private Sub chkAutoBackup_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkAutoBackup.CheckedChanged
        ' The daily option can be changed only while automatic backup is checked.
        If chkAutoBackup.Checked = True Then
            chkDayBackup.Enabled = True
        Else
            chkDayBackup.Enabled = False
        End If
    End Sub
End Class

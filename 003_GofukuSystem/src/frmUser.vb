''' <summary>
''' 顧客名簿登録。T_User(電話番号 UserCode がキー)と家族 T_UserMenber を登録する。
''' 家族の寸法・購入品は usrUserMenber に持ち、frmUserGage / frmUserGetItem がそれを直接編集し、
''' 顧客の保存と一緒に書き込む。
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUser
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The one open instance; UserEntryInstance closes it and creates a new one only when it is
    ''' Nothing or already disposed.
    ''' </summary>
    Private Shared frmUserEntry As frmUser
    ''' <summary>
    ''' Used by toolbar and grid commands to turn the form's controls off and back on around dialogs
    ''' and grid edits.
    ''' </summary>
    Private clsCtl As New clsControlEnabel
    Private strMessageCaption As String = "顧客名簿"

    'ロック制御用定数
    Private Const cntLockTable As String = "T_User"
    ''' <summary>
    ''' Key field and key type passed to fncRecordLockControl and fncPrimaryKeyEntryCheck, so the
    ''' lock, the duplicate check and the saved row all use the same column.
    ''' </summary>
    Private Const cntLockKeyField As String = "UserCode"
    Private Const cntLockKeyType As String = "String"

    '電話番号を変えた時にコードを書き換えるテーブル
    Private ReadOnly strUserCodeTable() As String = {"T_User", "T_UserMenber", "T_UserCrjit", "T_SalesSlip", "T_MoneySlip", "T_YearSalesSlip", "T_YearMoneySlip"}

    ''' <summary>
    ''' Column layout of the family grid, built in frm_FormLoad and passed to clsList when cell
    ''' values are read or rejected.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Grid edit state: the cell and its value when focus arrived, whether it changed, and one-shot
    ''' flags set by the toolbar commands.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private clsList As New clsDataView
    Private clsSearch As New clsSearch
    ''' <summary>
    ''' Result buffers filled by clsSearch when a staff code or a master code is checked in
    ''' txtCode_Validating.
    ''' </summary>
    Private usrMenber As clsSearch.usrMenberTag
    Private usrMaster As clsSearch.usrMasterTag
    Private strRelationName() As String             '続柄名(0は空白)
    ''' <summary>
    ''' Parallel to strRelationName: position n of the name list and position n of this array
    ''' describe the same entry, which subGridBufferSet relies on when it maps a chosen name back to
    ''' its code.
    ''' </summary>
    Private shtRelationCode() As Short
    Private strJobName() As String                  '職業名(0は空白)
    Private shtJobCode() As Short

    ''' <summary>
    ''' Chooses between INSERT plus UPDATE (0) and UPDATE only (1) in subDataSave; it also decides
    ''' whether cmdDelete and cmdCopy touch the database.
    ''' </summary>
    Private shtEntryMode As Short                   '0=新規、1=訂正
    ''' <summary>
    ''' Set by any control or grid edit; subDataSaveCheck returns Ignore while it is False, so
    ''' navigating away without edits never opens the save dialog.
    ''' </summary>
    Private blnDataChanged As Boolean = False       'データ変更Flag
    ''' <summary>
    ''' UserCode of the record now shown and locked, or "" for a new record; it is the old key when
    ''' the phone number is changed and the key released on close.
    ''' </summary>
    Private objPrimaryKey As Object = ""            '現在表示コード

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer disposal pattern: the base form is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' 顧客名簿登録フォームのインスタンスを返す。開いている画面は閉じてから作り直す。"" は新規。
    ''' </summary>
    Public Shared ReadOnly Property UserEntryInstance(ByVal strCode As String) As frmUser
        Get
            ' Closing runs frm_FormClosing, which may save, release the lock and dispose the form;
            ' if that handler cancels the close, the form stays alive and is returned with its old
            ' Tag.
            If frmUserEntry IsNot Nothing AndAlso frmUserEntry.IsDisposed = False Then
                frmUserEntry.Close()
            End If
            If frmUserEntry Is Nothing OrElse frmUserEntry.IsDisposed Then
                ' The start code travels in Tag and is read once in frm_FormLoad.
                frmUserEntry = New frmUser()
                frmUserEntry.Tag = strCode
            End If
            Return frmUserEntry
        End Get
    End Property

#Region "汎用関数"
    ''' <summary>
    ''' Walks the control tree, recursing only into GroupBox containers, so controls inside other
    ''' container types get no change handler.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        For Each ctlControl As Object In objForm.Controls
            If TypeOf ctlControl Is InputEx.InputEx Then
                ' Every edit of these controls only raises blnDataChanged; nothing here reads the
                ' new value.
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is CheckBox Then
                AddHandler CType(ctlControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                AddHandler CType(ctlControl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is EvrenexSolutions.KsGrid.KsGrid Then
                ' Grid edits are caught when the editor is left rather than per keystroke.
                AddHandler CType(ctlControl, EvrenexSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
            ElseIf TypeOf ctlControl Is GroupBox Then
                Call subFormControlEventsAdd(ctlControl)
            End If
        Next
    End Sub

    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    Private Sub Grid_EditerValidated(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes)
        ' Compares the value recorded in ksgList_AfterCellChange with the cell's value now, so
        ' retyping the same text does not count as a change.
        If usrKsGridFluge.strCellValue <> fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If
    End Sub

    '   コードの表示(0は空欄)
    Private Function fncCodeText(ByVal objValue As Object) As String
        ' Example: 0, "" or an unparsable value gives "", while 12 gives "12". IIf evaluates both
        ' branches before choosing.
        Return IIf(fncNumericConvert(objValue) = 0, "", fncStringConvert(objValue))
    End Function

    '   家族グリッドの内容を usrUserMenber に移す(寸法・購入品はそのまま)
    Private Sub subGridBufferSet()
        ' Drops grid focus first so an open cell editor commits its text before the cells are
        ' read.
        ksgList.SetNoFocus()
        ' Grid rows are 1-based while usrUserMenber is 0-based, so grid row r goes to slot r-1.
        For shtRow As Short = 1 To cntFamilyMax
            With usrUserMenber(shtRow - 1)
                .strUserName = fncStringConvert(ksgList.Cell(shtRow, 1).Value)
                .strBerthday = fncStringConvert(ksgList.Cell(shtRow, 2).Value)
                ' Array.IndexOf gives -1 for a name not in the list; Math.Max turns that into 0,
                ' the blank entry, so an unknown or empty name stores the code at position 0
                ' instead of failing.
                .shtRelationCode = shtRelationCode(Math.Max(Array.IndexOf(strRelationName, fncStringConvert(ksgList.Cell(shtRow, 3).Value)), 0))
                .shtJobCode = shtJobCode(Math.Max(Array.IndexOf(strJobName, fncStringConvert(ksgList.Cell(shtRow, 4).Value)), 0))
                ' An empty or non-numeric cell converts to 0.
                .shtGroupupYear = CShort(fncNumericConvert(ksgList.Cell(shtRow, 5).Value))
                ' Only the six grid columns are copied; the measurement and purchase fields stay
                ' as the child forms left them.
                .strMenberComment = fncStringConvert(ksgList.Cell(shtRow, 6).Value)
            End With
        Next
    End Sub

    ''' <summary>
    ''' コードを読み画面に表示する。ロック制御に失敗した時True(画面はそのまま)。
    ''' </summary>
    Private Function subSQL(ByVal strCode As String) As Boolean
        ' Moving focus to the toolbar fires any pending Validating on the current input before the
        ' screen is reloaded.
        Call ToolStrip1.Focus()
        Call pglBeginTransaction(Cnn)
        ' Takes the read lock on strCode and hands over from the previous key in objPrimaryKey
        ' inside one transaction; a non-empty message means the lock failed.
        Dim strMessage As String = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, strCode)
        If strMessage.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returns before clearing anything, so the caller still sees the previous record and
            ' its lock.
            Return True
        End If
        Call pglCommitTransaction(Cnn)

        Cursor = Cursors.WaitCursor
        Call basFormControlClear(Me)
        lblChageMenberName.Text = ""
        lblIntroductionMenberName.Text = ""
        lblHouseRenge.Text = ""
        ' Clears the controls, name labels, grid and every family buffer so a new or unknown code
        ' shows an empty screen.
        Call clsList.basKsGridClear(ksgList)
        For shtIndex As Short = 0 To cntFamilyMax - 1
            usrUserMenber(shtIndex).Initialize()
        Next

        ' One query returns the customer plus the names behind its codes. House type code n is
        ' looked up as master code 100+n, e.g. HouseRenge 3 joins MasterCode 103; a code of 0
        ' gives no match and an empty name.
        Dim tblUser As DataTable = fncParameterTableGet("SELECT u.*, c.MenberName AS ChageMenberName, i.MenberName AS IntroductionMenberName, " & _
            "h.MasterName AS HouseRengeName FROM T_User u LEFT JOIN T_Menber c ON c.MenberCode = u.ChageMenberCode " & _
            "LEFT JOIN T_Menber i ON i.MenberCode = u.IntroductionMenberCode " & _
            "LEFT JOIN T_Master h ON h.MasterCode = 100 + u.HouseRenge AND u.HouseRenge > 0 WHERE u.UserCode = @p0;", strCode)
        ' A row found means correction mode with this code as the key; no row means new entry with
        ' an empty key, though the lock taken above was for strCode.
        If tblUser.Rows.Count <> 0 Then
            shtEntryMode = 1
            With tblUser.Rows(0)
                txtTEL.inpExValue = .Item("UserCode").ToString
                txtUserControlCode.inpExValue = .Item("UserControlCode").ToString
                txtChageMenberCode.inpExValue = fncCodeText(.Item("ChageMenberCode"))
                lblChageMenberName.Text = .Item("ChageMenberName").ToString
                txtIntroductionMenberCode.inpExValue = fncCodeText(.Item("IntroductionMenberCode"))
                lblIntroductionMenberName.Text = .Item("IntroductionMenberName").ToString
                txtHouseRenge.inpExValue = fncCodeText(.Item("HouseRenge"))
                lblHouseRenge.Text = .Item("HouseRengeName").ToString
                txtHouseMark.inpExValue = .Item("HouseMark").ToString
                txtZipCode.inpExValue = .Item("ZipCode").ToString
                txtAddress1.inpExValue = .Item("Address1").ToString
                txtAddress2.inpExValue = .Item("Address2").ToString
                txtAriaCode.inpExValue = .Item("AriaCode").ToString
                ' Check1 to Check3 are stored as integers; any non-zero value ticks the box.
                chkCheck1.Checked = (.Item("Check1") <> 0)
                chkCheck2.Checked = (.Item("Check2") <> 0)
                chkCheck3.Checked = (.Item("Check3") <> 0)
                txtComment.inpExValue = .Item("Comment").ToString
                cboDemandSendName.Text = .Item("DemandSendName").ToString
                cboGuidanceSendName.Text = .Item("GuidanceSendName").ToString
                cboDocumentSendName.Text = .Item("DocumentSendName").ToString
                ' A stored index larger than the list shows the last item instead of throwing.
                cboBankClass.SelectedIndex = Math.Min(CInt(.Item("BankClass")), cboBankClass.Items.Count - 1)
                cboPayType.SelectedIndex = Math.Min(CInt(.Item("PayType")), cboPayType.Items.Count - 1)
                txtBankName.inpExValue = .Item("BankName").ToString
                txtBankCode.inpExValue = .Item("BankCode").ToString
                txtBankEntryName.inpExValue = .Item("BankEntryName").ToString
                txtSalesYear1.inpExValue = fncCodeText(.Item("SalesYear1"))
                txtSalesPrice1.inpExValue = .Item("SalesPrice1").ToString
                txtSalesYear2.inpExValue = fncCodeText(.Item("SalesYear2"))
                txtSalesPrice2.inpExValue = .Item("SalesPrice2").ToString
                txtSalesYear3.inpExValue = fncCodeText(.Item("SalesYear3"))
                txtSalesPrice3.inpExValue = .Item("SalesPrice3").ToString
                txtCarryOver.inpExValue = .Item("CarryOver").ToString
                ' Shows the entry and edit timestamps on lblEntryDate, split by a line feed.
                Call basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
            End With

            '家族(寸法・購入品は固定長の文字列に揃える)
            Dim shtRow As Short = 0
            ' Relation and job names come from master codes 200+n and 300+n; family rows are read
            ' in UserMenberIndex order, matching the compacted indexes written by subDataSave.
            For Each rowMenber As DataRow In fncParameterTableGet("SELECT m.*, r.MasterName AS RelationName, j.MasterName AS JobName FROM T_UserMenber m " & _
                    "LEFT JOIN T_Master r ON r.MasterCode = 200 + m.RelationCode AND m.RelationCode > 0 " & _
                    "LEFT JOIN T_Master j ON j.MasterCode = 300 + m.JobCode AND m.JobCode > 0 " & _
                    "WHERE m.UserCode = @p0 ORDER BY m.UserMenberIndex;", strCode).Rows
                ' Rows beyond cntFamilyMax are ignored, so they are lost on the next save, which
                ' rewrites every family row.
                If shtRow >= cntFamilyMax Then Exit For
                With usrUserMenber(shtRow)
                    .strUserName = rowMenber("UserName").ToString
                    ' Birthdays are kept as yyyy/MM/dd text, the same format
                    ' ksgList_BeforeCellChange writes, and stay empty when the column is not a
                    ' date.
                    .strBerthday = If(IsDate(rowMenber("Berthday")), CDate(rowMenber("Berthday")).ToString("yyyy/MM/dd"), "")
                    .shtRelationCode = CShort(rowMenber("RelationCode"))
                    .shtJobCode = CShort(rowMenber("JobCode"))
                    .shtGroupupYear = CShort(rowMenber("GroupupYear"))
                    .strMenberComment = rowMenber("MenberComment").ToString
                    ' The stored text is put in front of the freshly initialised buffer and cut to
                    ' 60 characters, so a short stored value is padded from the buffer and a
                    ' longer one is truncated; GageSize and GetItem work the same way at 360 and
                    ' 500.
                    .strGagePoint = Strings.Left(rowMenber("GagePoint").ToString & .strGagePoint, 60)
                    .strGageSize = Strings.Left(rowMenber("GageSize").ToString & .strGageSize, 360)
                    .strGageComment = rowMenber("GageComment").ToString
                    .strGetItem = Strings.Left(rowMenber("GetItem").ToString & .strGetItem, 500)
                    ' The grid shows the names from the join, not the codes; subGridBufferSet
                    ' later converts those names back to codes.
                    ksgList.Cell(shtRow + 1, 1).Value = .strUserName
                    ksgList.Cell(shtRow + 1, 2).Value = .strBerthday
                    ksgList.Cell(shtRow + 1, 3).Value = rowMenber("RelationName").ToString
                    ksgList.Cell(shtRow + 1, 4).Value = rowMenber("JobName").ToString
                    ksgList.Cell(shtRow + 1, 5).Value = fncCodeText(.shtGroupupYear)
                    ksgList.Cell(shtRow + 1, 6).Value = .strMenberComment
                End With
                shtRow += 1S
            Next
            objPrimaryKey = strCode
        Else
            shtEntryMode = 0
            Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
            objPrimaryKey = ""
        End If

        ' Resetting the flags last matters: loading the controls fired every change handler, and
        ' without this the just-loaded record would count as edited.
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ksgList.Draw()
        usrKsGridFluge.Initialize()
        blnDataChanged = False
        txtTEL.Focus()
        Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' 入力チェックを行い保存画面を表示する。変更がない時はIgnore。
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        ' Empty message means every check passed; otherwise it names the first field that failed.
        Dim strMessage As String = ""

        '強制フォーカス喪失(入力中の値を確定させるため)
        ksgList.SetNoFocus()
        ' Selecting txtTEL and then txtUserControlCode forces Validating on whatever had focus,
        ' including txtTEL's own code assignment, before focus is restored; a canceled validation
        ' keeps focus where it was.
        Dim objControl As Control = Me.ActiveControl
        txtTEL.Select()
        txtUserControlCode.Select()
        If objControl IsNot Nothing Then objControl.Select()

        ' Ignore tells subDataSave that nothing needs saving, and callers carry on as if the save
        ' had succeeded.
        If blnDataChanged = False Then Return DialogResult.Ignore

        If txtTEL.inpExValue.Length = 0 Then
            strMessage = "電話番号"
        ElseIf fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, cntLockKeyType, txtTEL.inpExValue, objPrimaryKey) Then
            strMessage = "電話番号(重複)"
        ElseIf fncStringConvert(ksgList.Cell(1, 1).Value).Length = 0 Then
            strMessage = "氏名"
        End If

        Using frmTmp As New frmSave()
            ' Tag holds three tab-separated fields: the failed item, "True" only when no check
            ' failed, and a fixed "False".
            frmTmp.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            Return frmTmp.ShowDialog(Me)
        End Using
    End Function

    ''' <summary>
    ''' 保存確認と保存。Retry(保存失敗・キャンセル)の時は画面に留まる。それ以外はOK。
    ''' </summary>
    Private Function subDataSave() As DialogResult
        ' Cancel in the dialog becomes Retry so the caller stays on the screen; any other non-OK
        ' answer, including Ignore, becomes OK and the caller goes on without saving.
        Dim intResult As DialogResult = subDataSaveCheck()
        If intResult = DialogResult.Cancel Then Return DialogResult.Retry
        If intResult <> DialogResult.OK Then Return DialogResult.OK

        ' The new key is taken before subGridBufferSet moves the grid into usrUserMenber.
        Dim strCode As String = txtTEL.inpExValue
        Dim blnError As Boolean = False
        Call subGridBufferSet()
        Cursor = Cursors.WaitCursor
        Call pglBeginTransaction(Cnn)

        If shtEntryMode = 0 Then
            ' A new customer gets a minimal row first so that the single UPDATE below fills in
            ' every field for both new and corrected records.
            blnError = pglParameterExcute("INSERT INTO T_User(UserCode, EntryDate) VALUES (@p0, @p1);", strCode, Now)
        ElseIf strCode <> objPrimaryKey.ToString Then
            '電話番号の変更は顧客の伝票・ローンのコードも書き換える
            For Each strTable As String In strUserCodeTable
                ' Every table in strUserCodeTable, including T_User itself, is moved from the old
                ' key to the new one, so the UPDATE below finds the row under strCode; the first
                ' failure stops the loop and rolls back everything.
                blnError = pglParameterExcute("UPDATE " & strTable & " SET UserCode = @p0 WHERE UserCode = @p1;", strCode, objPrimaryKey)
                If blnError Then Exit For
            Next
        End If

        If Not blnError Then
            ' @p0 is the key and @p30 fills both EditUser and LockUser.
            blnError = pglParameterExcute("UPDATE T_User SET UserControlCode=@p1, ChageMenberCode=@p2, IntroductionMenberCode=@p3, HouseRenge=@p4, " & _
                "HouseMark=@p5, ZipCode=@p6, Address1=@p7, Address2=@p8, AriaCode=@p9, Check1=@p10, Check2=@p11, Check3=@p12, Comment=@p13, " & _
                "DemandSendName=@p14, GuidanceSendName=@p15, DocumentSendName=@p16, BankClass=@p17, PayType=@p18, BankName=@p19, " & _
                "BankCode=@p20, BankEntryName=@p21, SalesYear1=@p22, SalesPrice1=@p23, SalesYear2=@p24, SalesPrice2=@p25, " & _
                "SalesYear3=@p26, SalesPrice3=@p27, CarryOver=@p28, EditDate=@p29, EditUser=@p30, LockUser=@p30 WHERE UserCode=@p0;", _
                strCode, fncStringConvert(txtUserControlCode.inpExValue), CInt(fncNumericConvert(txtChageMenberCode.inpExValue)), _
                CInt(fncNumericConvert(txtIntroductionMenberCode.inpExValue)), CInt(fncNumericConvert(txtHouseRenge.inpExValue)), _
                fncStringConvert(txtHouseMark.inpExValue), fncStringConvert(txtZipCode.inpExValue), fncStringConvert(txtAddress1.inpExValue), _
                fncStringConvert(txtAddress2.inpExValue), fncStringConvert(txtAriaCode.inpExValue), _
                IIf(chkCheck1.Checked, 1, 0), IIf(chkCheck2.Checked, 1, 0), IIf(chkCheck3.Checked, 1, 0), fncStringConvert(txtComment.inpExValue), _
                fncStringConvert(cboDemandSendName.Text), fncStringConvert(cboGuidanceSendName.Text), fncStringConvert(cboDocumentSendName.Text), _
                Math.Max(cboBankClass.SelectedIndex, 0), Math.Max(cboPayType.SelectedIndex, 0), fncStringConvert(txtBankName.inpExValue), _
                fncStringConvert(txtBankCode.inpExValue), fncStringConvert(txtBankEntryName.inpExValue), _
                CInt(fncNumericConvert(txtSalesYear1.inpExValue)), CInt(fncNumericConvert(txtSalesPrice1.inpExValue)), _
                CInt(fncNumericConvert(txtSalesYear2.inpExValue)), CInt(fncNumericConvert(txtSalesPrice2.inpExValue)), _
                CInt(fncNumericConvert(txtSalesYear3.inpExValue)), CInt(fncNumericConvert(txtSalesPrice3.inpExValue)), _
                CInt(fncNumericConvert(txtCarryOver.inpExValue)), Now, strComputerName)
        End If

        '家族は入れ替え(氏名のある行を詰めて登録)
        If Not blnError Then blnError = pglParameterExcute("DELETE FROM T_UserMenber WHERE UserCode = @p0;", strCode)
        ' Numbers the saved family rows consecutively: with names in slots 0 and 2 and slot 1
        ' empty, the rows are stored with indexes 0 and 1.
        Dim shtIndex As Short = 0
        For shtRow As Short = 0 To cntFamilyMax - 1
            If blnError Then Exit For
            With usrUserMenber(shtRow)
                ' A non-zero length converts to True; slots without a name are skipped, which also
                ' drops their measurements and purchases.
                If .strUserName.Length Then
                    ' An invalid or empty birthday is written as DBNull.
                    blnError = pglParameterExcute("INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName, Berthday, RelationCode, JobCode, " & _
                        "MenberComment, GroupupYear, GagePoint, GageSize, GageComment, GetItem) " & _
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11);", _
                        strCode, CInt(shtIndex), .strUserName, If(IsDate(.strBerthday), CObj(CDate(.strBerthday)), DBNull.Value), _
                        CInt(.shtRelationCode), CInt(.shtJobCode), .strMenberComment, CInt(.shtGroupupYear), _
                        .strGagePoint, .strGageSize, .strGageComment, .strGetItem)
                    shtIndex += 1S
                End If
            End With
        Next

        ' Any failed statement rolls back the whole save, so T_User, the related tables and
        ' T_UserMenber change together or not at all.
        If blnError Then
            Call pglRollbackTransaction(Cnn)
            intResult = DialogResult.Retry
        Else
            Call pglCommitTransaction(Cnn)
            ' After a successful save the record is treated as a loaded correction under the new
            ' key.
            blnDataChanged = False
            shtEntryMode = 1
            lblEntryMode.Text = "訂正"
            objPrimaryKey = strCode
            intResult = DialogResult.OK
        End If
        Cursor = Cursors.Default
        Return intResult
    End Function

    '   保存後の顧客コードを返す(未登録は空)
    Private Function fncSavedCodeGet() As String
        ' Returns "" when the user stays on the screen, and also for a new customer that was never
        ' saved, because objPrimaryKey is still "".
        If subDataSave() <> DialogResult.OK Then Return ""
        Return objPrimaryKey.ToString
    End Function

    '   選択中の家族のインデックス(氏名がなければ-1)
    Private Function fncFamilyIndexGet() As Short
        ' The grid is copied into the buffers first so a name typed but not yet committed counts.
        Call subGridBufferSet()
        ' The grid row last entered, recorded in ksgList_AfterCellChange; grid row 1 gives index
        ' 0, and a header or unset row gives a negative value.
        Dim shtIndex As Short = CShort(usrKsGridFluge.shtCellRow - 1)
        If shtIndex < 0 OrElse shtIndex >= cntFamilyMax OrElse usrUserMenber(shtIndex).strUserName.Length = 0 Then
            MessageBox.Show("家族を選択してください", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End If
        Return shtIndex
    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read before subSQL because Tag is later reused to carry results back from child dialogs.
        Dim strStartCode As String = fncStringConvert(Me.Tag)

        ' The three check box captions come from environment entries 11 to 13.
        chkCheck1.Text = usrEnviron(11).strValue
        chkCheck2.Text = usrEnviron(12).strValue
        chkCheck3.Text = usrEnviron(13).strValue
        Call basBankClassComboSet(cboBankClass)
        Call basSQLCursorComboSet(cboPayType, "SELECT COALESCE(ClassName, '') FROM T_ClassItem WHERE ClassCode < 10 ORDER BY ClassCode;")

        usrGrid.Initialize(6)
        usrGrid.Add(0, "氏名", "UserName", "String", 20, "", 4, 12, 0, False, 16, Nothing)
        usrGrid.Add(1, "生年月日", "Berthday", "DateTime", 10, "", 3, 9, 0, False, 16, Nothing)
        ' Loaded before the grid columns because the relation and job columns take their dropdown
        ' items from these arrays joined with "|".
        strRelationName = fncMasterListGet("Q_BloodList", shtRelationCode)
        strJobName = fncMasterListGet("Q_JobList", shtJobCode)
        usrGrid.Add(2, "続柄", "RelationName", "String", 10, "", 3, 7, 1, False, 16, Join(strRelationName, "|"))
        usrGrid.Add(3, "職業", "JobName", "String", 10, "", 3, 8, 1, False, 16, Join(strJobName, "|"))
        usrGrid.Add(4, "成人年", "GroupupYear", "Int32", 4, "", 3, 5, 0, False, 64, Nothing)
        usrGrid.Add(5, "摘要", "MenberComment", "String", 100, "", 4, 29, 0, False, 16, Nothing)
        ' Builds cntFamilyMax single-line rows from usrGrid.
        Call clsList.KsGridSingleLineAttch(ksgList, cntFamilyMax, True, usrGrid, False)

        usrMenber.Initialize()
        usrMaster.Initialize()
        Call basInpexControlInvalidCharacterSet(Me)
        ' Handlers are attached before the first load; the change flag that loading sets is reset
        ' at the end of subSQL.
        Call subFormControlEventsAdd(Me)

        ' If the start code cannot be locked, the form opens on an empty new record.
        If subSQL(strStartCode) Then subSQL("")
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unsaved changes are offered for saving first; Retry (save failed or canceled) keeps the
        ' form open.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        ' Releases the lock held on objPrimaryKey; if the release fails, the form stays open.
        Dim strMessage As String = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        If strMessage.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)

        ' Disposing here lets UserEntryInstance see IsDisposed and create a new instance next
        ' time.
        Call Me.Dispose()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Me.ActiveControl IsNot Nothing Then
            ' KsGrid and NewInput controls use Enter themselves; for other named controls Enter
            ' moves to the next control in tab order.
            Select Case Me.ActiveControl.ProductName
                Case "KsGrid", "NewInput"
                Case Else
                    If Me.ActiveControl.Name <> "" Then
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    End If
            End Select
            e.Handled = False
        End If
    End Sub

    '   電話番号に英字だけを入れた時は、その英字を頭にした次の番号を振る
    Private Sub txtTEL_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTEL.Validating
        ' Runs only for an edited, non-empty value with no digit in it; any value with a digit is
        ' kept as typed.
        If txtTEL.inpExTextChange = False OrElse txtTEL.inpExValue.Length = 0 OrElse txtTEL.inpExValue Like "*#*" Then Exit Sub
        Dim strCode As String = fncNextUserCodeGet(txtTEL.inpExValue)
        ' An empty result means no free number is left for that prefix; canceling keeps focus in
        ' the field.
        If strCode.Length = 0 Then
            MessageBox.Show(txtTEL.inpExValue & "の番号に空きがありません", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        Else
            txtTEL.inpExValue = strCode
        End If
    End Sub

    '   担当者・紹介者・住居の一覧選択
    Private Sub txtCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChageMenberCode.inpExClick, txtIntroductionMenberCode.inpExClick, txtHouseRenge.inpExClick
        ' The click comes from an inner part of the InputEx, so the InputEx is its parent.
        Dim txtCode As InputEx.InputEx = CType(sender, Control).Parent
        Using frmChild As New frmList()
            frmChild.Tag = IIf(txtCode Is txtHouseRenge, "住居名", "従業員")
            frmChild.ShowDialog(Me)
        End Using
        ' The list dialog returns its choice in this form's Tag; a non-empty value is taken and
        ' marked as edited, so txtCode_Validating looks up its name.
        If fncStringConvert(Me.Tag).Length Then
            txtCode.inpExValue = Me.Tag
            txtCode.inpExTextChange = True
            Me.SelectNextControl(txtCode, True, True, True, True)
        End If
    End Sub

    '   担当者・紹介者・住居の名称表示
    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtChageMenberCode.Validating, txtIntroductionMenberCode.Validating, txtHouseRenge.Validating
        Dim txtCode As InputEx.InputEx = sender
        If txtCode.inpExTextChange = False Then Exit Sub
        ' Code 0 or an empty field is not looked up and clears the name label.
        Dim shtCode As Short = CShort(fncNumericConvert(txtCode.inpExValue))
        Dim strName As String = ""
        Dim blnError As Boolean = False
        If shtCode <> 0 Then
            If txtCode Is txtHouseRenge Then
                ' Both searches return True when the code is not found; the message then names the
                ' code, and focus stays in the field.
                blnError = clsSearch.fncMasterSearch("住居", shtCode, usrMaster)
                If Not blnError Then strName = usrMaster.strMasterName
            Else
                blnError = clsSearch.fncMenberSearch(shtCode, usrMenber)
                If Not blnError Then strName = usrMenber.strMenberName
            End If
        End If
        If blnError Then
            MessageBox.Show(shtCode & "は登録されていません", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        ElseIf txtCode Is txtChageMenberCode Then
            lblChageMenberName.Text = strName
        ElseIf txtCode Is txtIntroductionMenberCode Then
            lblIntroductionMenberName.Text = strName
        Else
            lblHouseRenge.Text = strName
        End If
    End Sub

    '   郵便番号の一覧選択
    Private Sub txtZipCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipCode.inpExClick
        Using frmChild As New frmList()
            ' When a postal code is already typed, it is passed as a ZipCode filter after the tab.
            frmChild.Tag = "郵便番号" & IIf(txtZipCode.inpExValue.Length, vbTab & "ZipCode=" & fncDatabaseString(txtZipCode.inpExValue, False), "")
            frmChild.ShowDialog(Me)
        End Using
        If fncStringConvert(Me.Tag).Length Then
            ' fncZipCodeSearch returns the postal code at position 0 and the address at 1.
            Dim strZip() As String = fncZipCodeSearch(0, Me.Tag)
            txtZipCode.inpExValue = strZip(0)
            txtAddress1.inpExValue = strZip(1)
            Me.SelectNextControl(txtZipCode, True, True, True, True)
        End If
    End Sub

    Private Sub txtZipCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZipCode.Validated
        If txtZipCode.inpExTextChange AndAlso txtZipCode.inpExValue.Length Then
            Dim strZip() As String = fncZipCodeSearch(1, txtZipCode.inpExValue)
            ' An empty postal code in the result means no match; the typed value and the address
            ' are then left unchanged.
            If strZip(0).Length <> 0 Then
                txtZipCode.inpExValue = strZip(0)
                txtAddress1.inpExValue = strZip(1)
            End If
        End If
    End Sub

    '   宛名コンボには家族の氏名を並べる
    Private Sub cboSendName_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDemandSendName.DropDown, cboGuidanceSendName.DropDown, cboDocumentSendName.DropDown
        Dim cbo As ComboBox = sender
        Dim strText As String = cbo.Text
        ' The list is rebuilt on each drop-down from the grid's non-empty name cells, and the
        ' current text is put back so a typed name survives.
        cbo.Items.Clear()
        For shtRow As Short = 1 To cntFamilyMax
            If fncStringConvert(ksgList.Cell(shtRow, 1).Value).Length Then cbo.Items.Add(fncStringConvert(ksgList.Cell(shtRow, 1).Value))
        Next
        cbo.Text = strText
    End Sub
#End Region

#Region "家族グリッド"
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' blnMouseDownEvent is set by the line and delete commands; the next mouse down on the
        ' grid ends any drag or resize and drops focus, once.
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        ' Records the cell just entered and its value as the baseline used by
        ' Grid_EditerValidated.
        usrKsGridFluge.blnDataChangeFluge = False
        usrKsGridFluge.shtCellRow = ksgList.Focusing.Row
        usrKsGridFluge.shtCellCol = ksgList.Focusing.Col
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        ' Header row and column 0 are not validated.
        If e.LastRow < 1 OrElse e.LastCol < 1 Then Exit Sub
        Dim strValue As String = clsList.fncCurrentCellValueGet(ksgList, e.LastCol, usrGrid)
        Dim strError As String = ""
        ' Empty cells are allowed in both checked columns.
        If strValue.Length Then
            Select Case e.LastCol
                Case 2      '生年月日
                    If IsDate(strValue) = False Then strError = "日付が正しくありません"
                Case 5      '成人年
                    ' The year column takes at most four characters and must be numeric.
                    If strValue.Length > 4 OrElse IsNumeric(strValue) = False Then strError = "年が正しくありません"
            End Select
        End If
        If strError.Length Then
            Call clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, e.LastRow, e.LastCol, usrGrid)
            ' Canceling keeps the cursor on the wrong cell after clsList shows the message.
            e.Cancel = True
        ElseIf e.LastCol = 2 AndAlso strValue.Length Then
            ' A valid date is rewritten as yyyy/MM/dd, the format subSQL also uses.
            ksgList.Focusing.EditerTextBox.Text = CDate(strValue).ToString("yyyy/MM/dd")
        End If
        ' Tells the grid's editor-leave handling whether this cell change was refused.
        usrKsGridFluge.blnEditerLeaveEvent = e.Cancel
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click
        Call clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        ' The focused row is read before the grid command changes it.
        Dim shtRow As Short = CShort(ksgList.Focusing.Row)
        If clsList.KsGridLineInstertCommand(ksgList, strMessageCaption, 1) Then
            ' The family buffer is shifted in step with the grid rows so measurements and
            ' purchases stay with their person; row r of the grid is slot r-1.
            Call basUserInsertLine(CShort(shtRow - 1), usrUserMenber)
            blnDataChanged = True
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteLine.Click
        Call clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        Dim shtRow As Short = CShort(ksgList.Focusing.Row)
        If clsList.KsGridLineDeleteCommand(ksgList, strMessageCaption, 1) Then
            Call basUserDeleteLine(CShort(shtRow - 1), usrUserMenber)
            blnDataChanged = True
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub
#End Region

#Region "ツールバー"
    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Navigation first offers to save; Retry keeps the current record on screen.
        If subDataSave() <> DialogResult.OK Then Exit Sub
        Call clsCtl.basControlEnabel(Me, False)
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する電話番号を入力してください"
            .InputMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
            .InputLength = 15
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With
        ' frmInputBox returns the typed code in this form's Tag.
        Dim strCode As String = fncStringConvert(Me.Tag)
        If strCode.Length Then
            ' The code is checked first because subSQL would open an unknown code as a new entry.
            If fncParameterTableGet("SELECT UserCode FROM T_User WHERE UserCode = @p0;", strCode).Rows.Count Then
                subSQL(strCode)
            Else
                MessageBox.Show(strCode & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdList.Click
        If subDataSave() <> DialogResult.OK Then Exit Sub
        Call clsCtl.basControlEnabel(Me, False)
        Using frmChild As New frmList()
            frmChild.Tag = "固定客"
            frmChild.ShowDialog(Me)
        End Using
        'キーは「顧客コード/家族番号」
        If fncStringConvert(Me.Tag).Length Then subSQL(Split(Me.Tag, "/")(0))
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    '   画面を複写して新規の顧客にする(電話番号・残高・買上実績・購入品は引き継がない)
    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        ' The record is saved or left alone first, then its lock is released because the copy will
        ' be a different customer.
        If subDataSave() <> DialogResult.OK Then Exit Sub
        If shtEntryMode <> 0 Then
            Call pglBeginTransaction(Cnn)
            Call fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
            Call pglCommitTransaction(Cnn)
        End If
        shtEntryMode = 0
        objPrimaryKey = ""
        ' Phone, carry-over and the three sales year and price pairs are cleared; address, family
        ' rows and measurements stay.
        For Each txtClear As InputEx.InputEx In {txtTEL, txtCarryOver, txtSalesYear1, txtSalesPrice1, txtSalesYear2, txtSalesPrice2, txtSalesYear3, txtSalesPrice3}
            txtClear.inpExValue = ""
        Next
        For shtIndex As Short = 0 To cntFamilyMax - 1
            ' Purchases are reset to 500 "0" characters, the length subSQL gives GetItem.
            usrUserMenber(shtIndex).strGetItem = New String("0"c, 500)
        Next
        lblEntryMode.Text = "新規"
        Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        ' Marks the copy as unsaved so leaving the screen offers to save it.
        blnDataChanged = True
        txtTEL.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")
        usrKsGridFluge.blnMouseDownEvent = True
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Dim blnError As Boolean = False
            ' A new, never saved record has nothing in the database; it is only cleared from the
            ' screen.
            If shtEntryMode <> 0 Then
                Call pglBeginTransaction(Cnn)
                ' Family rows and the customer are deleted in one transaction; on failure both are
                ' rolled back and the screen is kept.
                blnError = pglParameterExcute("DELETE FROM T_UserMenber WHERE UserCode = @p0;", objPrimaryKey)
                If Not blnError Then blnError = pglParameterExcute("DELETE FROM T_User WHERE UserCode = @p0;", objPrimaryKey)
                If blnError Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    objPrimaryKey = ""
                End If
            End If
            ' Reloads an empty new screen after a successful delete or a discarded new record.
            If Not blnError Then subSQL("")
        End If
        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        chkCheck1.Checked = True
        chkCheck2.Checked = True
        chkCheck3.Checked = True
    End Sub

    Private Sub cmdFamilyForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGage.Click, cmdGetItem.Click
        ' Returns -1 after a message when no named family row is selected.
        Dim shtIndex As Short = fncFamilyIndexGet()
        If shtIndex < 0 Then Exit Sub
        Using frmChild As Form = If(sender Is cmdGage, CType(New frmUserGage, Form), New frmUserGetItem)
            ' Tag passes "固定客", the customer key (empty for an unsaved customer) and the 0-based
            ' family index, separated by tabs.
            frmChild.Tag = "固定客" & vbTab & objPrimaryKey.ToString & vbTab & shtIndex.ToString
            frmChild.ShowDialog(Me)
        End Using
        '子画面で変更があれば "1" が返る
        If fncStringConvert(Me.Tag) = "1" Then blnDataChanged = True
    End Sub

    Private Sub cmpPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmpPicture.Click
        ' These dialogs need a saved customer code; for an unsaved new customer the code is empty
        ' and nothing opens.
        Dim strCode As String = fncSavedCodeGet()
        If strCode.Length = 0 Then Exit Sub
        Using frmChild As New frmUserPicture()
            frmChild.Tag = strCode
            frmChild.ShowDialog(Me)
        End Using
    End Sub

    Private Sub cmdLedger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLedger.Click
        Dim strCode As String = fncSavedCodeGet()
        ' frmLedger is opened non-modally through its own instance property.
        If strCode.Length Then frmLedger.SalesLadgerInstance(strCode).Show()
    End Sub

    Private Sub cmdDemand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDemand.Click
        Dim strCode As String = fncSavedCodeGet()
        If strCode.Length = 0 Then Exit Sub
        'この顧客だけの請求書
        frmDemand.Tag = "個別" & vbTab & strCode
        frmDemand.ShowDialog(Me)
    End Sub

    '   ローン(繰越分 T_UserCrjit と今期の入金伝票)の支払予定を表示する
    Private Sub cmdCrjit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCrjit.Click
        Dim strCode As String = fncSavedCodeGet()
        If strCode.Length = 0 Then Exit Sub
        Dim strMessage As String = ""
        Dim usrCrjitCalc As New usrCrjitCalcTag
        ' First day of the current month; payments before it are not listed.
        Dim dteThisMonth As Date = CDate(Now.ToString("yyyy/MM") & "/01")
        ' Carried-over loans and loan lines from this customer's payment slips are combined and
        ' sorted by the third column, the start date.
        For Each rowCrjit As DataRow In fncParameterTableGet("SELECT CrjitNumber, CrjitCounter, CrjitStartDate, CrjitBoonthAddMonth, CrjitBoonthAddPrice, CrjitPayPrice, CrjitComment " & _
                "FROM T_UserCrjit WHERE UserCode = @p0 UNION ALL SELECT d.CrjitNumber, d.CrjitCounter, d.CrjitStartDate, d.CrjitBoonthAddMonth, " & _
                "d.CrjitBoonthAddPrice, d.CrjitPayPrice, d.CrjitComment FROM T_MoneySlip s JOIN T_MoneyDetails d ON d.SlipCode = s.SlipCode " & _
                "WHERE s.UserCode = @p0 AND d.CrjitCounter > 0 ORDER BY 3;", strCode).Rows
            usrCrjitCalc.Initialize()
            ' Start date is moved to the first of its month so AddMonths below produces
            ' month-start dates comparable with dteThisMonth.
            usrCrjitCalc.dteStartDate = CDate(CDate(rowCrjit("CrjitStartDate")).ToString("yyyy/MM") & "/01")
            ' The number of installments is capped at 72.
            usrCrjitCalc.shtCounter = CShort(Math.Min(CInt(rowCrjit("CrjitCounter")), 72))
            usrCrjitCalc.lngPayTotal = CLng(rowCrjit("CrjitPayPrice"))
            usrCrjitCalc.lngBoonasAddPrice = CLng(rowCrjit("CrjitBoonthAddPrice"))
            'ボーナス加算月は文字列中の数字二つ
            Dim regMonth = System.Text.RegularExpressions.Regex.Matches(rowCrjit("CrjitBoonthAddMonth").ToString & " 0 0", "\d+")
            ' Mod 13 keeps months in 0 to 12, e.g. 14 becomes 1.
            usrCrjitCalc.shtBoonasMonth(0) = CShort(fncNumericConvert(regMonth(0).Value) Mod 13)
            usrCrjitCalc.shtBoonasMonth(1) = CShort(fncNumericConvert(regMonth(1).Value) Mod 13)
            ' A True result skips this loan in the listing.
            If fncCrjitPeyCalc(usrCrjitCalc) Then Continue For

            strMessage &= rowCrjit("CrjitNumber").ToString & " " & usrCrjitCalc.dteStartDate.ToString("yyyy/MM") & "から" & usrCrjitCalc.shtCounter & "回 総額" & _
                          usrCrjitCalc.lngPayTotal.ToString("#,0") & "円 " & rowCrjit("CrjitComment").ToString & vbCrLf
            ' Example: a loan that started three months ago with 10 installments prints
            ' installments 4 to 10, those from this month onward.
            For shtCounter As Short = 0 To usrCrjitCalc.shtCounter - 1
                Dim dtePay As Date = usrCrjitCalc.dteStartDate.AddMonths(shtCounter)
                If dtePay >= dteThisMonth Then strMessage &= "  " & dtePay.ToString("yyyy/MM") & " " & usrCrjitCalc.lngPayPrice(shtCounter).ToString("#,0") & "円" & vbCrLf
            Next
        Next
        ' With no loan lines at all, a fixed message is shown instead.
        MessageBox.Show(IIf(strMessage.Length, strMessage, "ローンの登録はありません"), strMessageCaption & "ローン", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

End Class

''' <summary>
''' Prospective customer entry (新規名簿登録). One T_NewUser row with its family in
''' T_NewUserMenber; the family is held in usrNewUserMenber while the screen is open, where
''' frmUserGage and frmUserGetItem edit it. NewUserCode is given as MAX+1 on the first save.
''' </summary>
Public Class frmNewUser
    ''' <summary>
    ''' The single screen handed out by NewUserEntryInstance.
    ''' </summary>
    Private Shared frmNewUserEntry As frmNewUser
    ''' <summary>
    ''' Disables and re-enables the form around dialogs and saves so buttons can't be pressed twice.
    ''' </summary>
    Private clsCtl As New clsControlEnabel
    Private strMessageCaption As String = "新規名簿"

    'ロック制御用定数
    Private Const cntLockTable As String = "T_NewUser"
    ''' <summary>
    ''' Key field and type passed to fncRecordLockControl for the row of the displayed code.
    ''' </summary>
    Private Const cntLockKeyField As String = "NewUserCode"
    Private Const cntLockKeyType As String = "Numeric"
    Private clsSearch As New clsSearch
    Private clsList As New clsDataView
    Private usrGrid As clsDataView.usrSplitColumnsTag                       '家族一覧定義体
    ''' <summary>
    ''' Lookup buffers reused by every member and master search; each label reads the buffer right
    ''' after its own search.
    ''' </summary>
    Private usrMenber As clsSearch.usrMenberTag
    Private usrMaster As clsSearch.usrMasterTag

    ''' <summary>
    ''' Parallel arrays filled on Load: the name at index i belongs to the code at index i, and
    ''' index 0 is the fallback for unknown codes and names.
    ''' </summary>
    Private strRelationName() As String                                     '続柄名(0は空白)
    Private shtRelationCode() As Short
    Private strJobName() As String                                          '職業名(0は空白)
    Private shtJobCode() As Short

    ''' <summary>
    ''' Set by subSQL (found or not) and switched to 1 after a successful save of a new entry.
    ''' </summary>
    Private shtEntryMode As Short                                           '0=新規、1=訂正
    ''' <summary>
    ''' Raised by the change handlers and cleared after each load and successful save; when it is
    ''' False the save dialog is skipped.
    ''' </summary>
    Private blnDataChanged As Boolean = False                               'データ変更Flag
    ''' <summary>
    ''' Code currently shown, used as the previous key when the next code is locked and as the key
    ''' for updates and deletes.
    ''' </summary>
    Private objPrimaryKey As Object                                         '現在表示コード

    ''' <summary>
    ''' One screen at a time, because the family is kept in the shared usrNewUserMenber. An open
    ''' screen is closed first (asking to save); code 0 opens an empty new entry.
    ''' </summary>
    Public Shared ReadOnly Property NewUserEntryInstance(ByVal intCode As Integer) As frmNewUser
        Get
            ' Close runs FormClosing, which asks to save; if the user cancels, the form stays
            ' undisposed and the old screen is returned without the new code.
            If frmNewUserEntry IsNot Nothing AndAlso frmNewUserEntry.IsDisposed = False Then
                frmNewUserEntry.Close()
            End If
            If frmNewUserEntry Is Nothing OrElse frmNewUserEntry.IsDisposed Then
                frmNewUserEntry = New frmNewUser
                ' The code travels in Tag and is read once by the Load handler.
                frmNewUserEntry.Tag = intCode
            End If
            Return frmNewUserEntry
        End Get
    End Property

#Region "汎用関数"
    ''' <summary>
    ''' Only GroupBox containers are walked recursively; controls inside other containers get no
    ''' change hook.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        '   機能：画面上のコントロールのチェンジイベントをデータ変更Flagにフックする

        For Each ctlControl As Object In objForm.Controls
            If TypeOf ctlControl Is InputEx.InputEx Then
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is CheckBox Then
                AddHandler CType(ctlControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                AddHandler CType(ctlControl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is GroupBox Then
                Call subFormControlEventsAdd(ctlControl)
            End If
        Next
    End Sub

    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    Private Sub ksgList_Editer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_TextChanged
        blnDataChanged = True
    End Sub

    ''' <summary>
    ''' Grid row n + 1 shows usrNewUserMenber(n). 続柄 and 職業 show the master names.
    ''' </summary>
    Private Sub subMenberToGrid()
        ' Grid rows start at 1, so row r shows slot r − 1 and columns 1 to 6 follow the six
        ' columns defined on Load.
        For shtRow As Short = 1 To cntFamilyMax
            With usrNewUserMenber(shtRow - 1)
                ksgList.Cell(shtRow, 1).Value = .strUserName
                ' A year of 0 is shown as a blank cell rather than "0".
                ksgList.Cell(shtRow, 2).Value = IIf(.shtGroupupYear = 0, "", .shtGroupupYear.ToString)
                ksgList.Cell(shtRow, 3).Value = .strBerthday
                ' An unknown code gives IndexOf = −1, Math.Max turns it into 0, and the blank name
                ' at index 0 is shown.
                ksgList.Cell(shtRow, 4).Value = strRelationName(Math.Max(Array.IndexOf(shtRelationCode, .shtRelationCode), 0))
                ksgList.Cell(shtRow, 5).Value = strJobName(Math.Max(Array.IndexOf(shtJobCode, .shtJobCode), 0))
                ksgList.Cell(shtRow, 6).Value = .strMenberComment
            End With
        Next
        ksgList.Draw()
    End Sub

    Private Sub subGridToMenber()
        ' Reverse of subMenberToGrid; it must run before the slots are validated, saved or handed
        ' to a child screen, since grid edits live only in the cells until then.
        For shtRow As Short = 1 To cntFamilyMax
            With usrNewUserMenber(shtRow - 1)
                .strUserName = fncStringConvert(ksgList.Cell(shtRow, 1).Value)
                .shtGroupupYear = Convert.ToInt16(fncNumericConvert(ksgList.Cell(shtRow, 2).Value))
                .strBerthday = fncStringConvert(ksgList.Cell(shtRow, 3).Value)
                ' Grid text that matches no master name falls back to the code at index 0, the
                ' same blank entry used for display.
                .shtRelationCode = shtRelationCode(Math.Max(Array.IndexOf(strRelationName, fncStringConvert(ksgList.Cell(shtRow, 4).Value)), 0))
                .shtJobCode = shtJobCode(Math.Max(Array.IndexOf(strJobName, fncStringConvert(ksgList.Cell(shtRow, 5).Value)), 0))
                .strMenberComment = fncStringConvert(ksgList.Cell(shtRow, 6).Value)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Shows the names of the staff member, the introducer and the house kind for the codes.
    ''' </summary>
    Private Sub subNameRefresh()
        ' A True result of fncMenberSearch is treated as no match and leaves the label empty;
        ' otherwise the found name is shown.
        lblChageMenberName.Text = IIf(clsSearch.fncMenberSearch(fncNumericConvert(txtChageMenberCode.inpExValue), usrMenber), "", usrMenber.strMenberName)
        lblIntroductionMenberName.Text = IIf(clsSearch.fncMenberSearch(fncNumericConvert(txtIntroductionMenberCode.inpExValue), usrMenber), "", usrMenber.strMenberName)
        ' House kinds come from the master of kind "住居".
        lblHouseRenge.Text = IIf(clsSearch.fncMasterSearch("住居", fncNumericConvert(txtHouseRenge.inpExValue), usrMaster), "", usrMaster.strMasterName)
    End Sub

    ''' <summary>
    ''' When the lock call fails the screen stays as it was.
    ''' </summary>
    Private Sub subSQL(ByVal intCode As Integer)
        '   機能：コードを読みDBの内容を画面に表示する

        Dim shtIndex As Short = 0

        Call ToolStrip1.Focus()
        Call pglBeginTransaction(Cnn)
        ' The Read lock gets both the previous key and the new code; a non-empty message means the
        ' lock failed and nothing is loaded.
        Dim Message = fncRecordLockControl(Cnn, "Read", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, intCode)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The lock change is committed on its own before the data is read.
        Call pglCommitTransaction(Cnn)

        Cursor = Cursors.WaitCursor

        ' All family slots are cleared first, so a smaller family leaves no members from the
        ' previously shown prospect.
        For shtIndex = 0 To cntFamilyMax - 1
            usrNewUserMenber(shtIndex).Initialize()
        Next

        Dim tblUser As DataTable = fncParameterTableGet("SELECT * FROM T_NewUser WHERE NewUserCode=@p0;", intCode)
        If tblUser.Rows.Count <> 0 Then
            ' A found row puts the screen into correction mode; any code without a row, including
            ' 0, goes to the Else branch.
            shtEntryMode = 1
            With tblUser.Rows(0)
                txtTEL.inpExValue = .Item("TelNo").ToString
                txtUserControlCode.inpExValue = .Item("UserControlCode").ToString
                ' Zero codes are shown as blank boxes instead of 0.
                txtChageMenberCode.inpExValue = IIf(.Item("ChageMenberCode") = 0, "", .Item("ChageMenberCode"))
                txtIntroductionMenberCode.inpExValue = IIf(.Item("IntroductionMenberCode") = 0, "", .Item("IntroductionMenberCode"))
                cboGuidanceSendName.Text = .Item("GuidanceSendName").ToString
                txtZipCode.inpExValue = .Item("ZipCode").ToString
                txtAddress1.inpExValue = .Item("Address1").ToString
                txtAddress2.inpExValue = .Item("Address2").ToString
                txtAriaCode.inpExValue = .Item("AriaCode").ToString
                txtHouseRenge.inpExValue = IIf(.Item("HouseRenge") = 0, "", .Item("HouseRenge"))
                txtHouseMark.inpExValue = .Item("HouseMark").ToString
                ' Check flags are stored as numbers; any non-zero value counts as checked, and a
                ' save writes 1 or 0.
                chkCheck1.Checked = (.Item("Check1") <> 0)
                chkCheck2.Checked = (.Item("Check2") <> 0)
                chkCheck3.Checked = (.Item("Check3") <> 0)
                txtComment.inpExValue = .Item("Comment").ToString
                Call basEntryDateRefresh(lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
            End With

            ' Members are packed from index 0 in their stored order.
            shtIndex = 0
            ' Rows beyond cntFamilyMax are skipped, so only the first cntFamilyMax members by
            ' UserMenberIndex are held.
            For Each rowMenber As DataRow In fncParameterTableGet("SELECT * FROM T_NewUserMenber WHERE NewUserCode=@p0 ORDER BY UserMenberIndex;", intCode).Rows
                If shtIndex >= cntFamilyMax Then Exit For
                With usrNewUserMenber(shtIndex)
                    .strUserName = rowMenber("UserName").ToString
                    .shtGroupupYear = rowMenber("GroupupYear")
                    .strBerthday = If(IsDBNull(rowMenber("Berthday")), "", Format(rowMenber("Berthday"), "yyyy/MM/dd"))
                    .shtRelationCode = rowMenber("RelationCode")
                    .shtJobCode = rowMenber("JobCode")
                    .strMenberComment = rowMenber("MenberComment").ToString
                    ' Null gauges keep the blank values of Initialize (the import stores no sizes).
                    If Not IsDBNull(rowMenber("GagePoint")) Then .strGagePoint = rowMenber("GagePoint")
                    If Not IsDBNull(rowMenber("GageSize")) Then .strGageSize = rowMenber("GageSize")
                    .strGageComment = rowMenber("GageComment").ToString
                    .strGetItem = rowMenber("GetItem")
                End With
                shtIndex += 1
            Next
        Else
            ' No row for the code: the screen becomes a cleared new entry.
            shtEntryMode = 0
            Call basFormControlClear(Me)
            Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)
        End If

        ' Runs in both branches, so the grid and name labels always match the slots just loaded or
        ' cleared.
        Call subMenberToGrid()
        Call subNameRefresh()
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' The requested code is kept even when no row exists, so a new entry usually carries 0
        ' until it is saved.
        objPrimaryKey = intCode
        ' Filling the boxes fires the hooked change events, so the flag is reset only after
        ' everything is shown.
        blnDataChanged = False
        txtTEL.Focus()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns Ignore without showing the save dialog when nothing changed.
    ''' </summary>
    Private Function subDataSaveCheck() As DialogResult
        '   機能：入力チェックを行い、データ保存画面を表示する

        Dim strMessage As String = ""
        Dim intResult As DialogResult

        ' Commits the open grid editor and the value of the active box.
        ksgList.SetNoFocus()
        Me.Validate()

        ' Ignore is later mapped to OK by subDataSave, so callers go on without a dialog or a
        ' write.
        If blnDataChanged = False Then Return DialogResult.Ignore

        Call subGridToMenber()
        ' When every slot has an empty name the message is "氏名"; a later birthday error overwrites
        ' it, so only the last failing item is reported.
        If Array.TrueForAll(usrNewUserMenber, Function(usr) usr.strUserName.Length = 0) Then strMessage = "氏名"
        For Each usr As usrUserMenberTag In usrNewUserMenber
            ' Only named members are checked, and an empty birthday is allowed; a text such as
            ' "abc" fails IsDate and sets "生年月日".
            If usr.strUserName.Length AndAlso usr.strBerthday.Length AndAlso IsDate(usr.strBerthday) = False Then strMessage = "生年月日"
        Next

        Using frmTmp As Form = New frmSave()
            ' frmSave reads three tab-separated fields from Tag: the failing item, "True" only
            ' when no item failed, and a fixed "False".
            frmTmp.Tag = strMessage & vbTab & IIf(strMessage = "", "True", "False") & vbTab & "False"
            intResult = frmTmp.ShowDialog(Me)
        End Using
        Return intResult
    End Function

    ''' <summary>
    ''' OK of the save dialog writes the prospect and replaces all its members; the members
    ''' without a name are left out and the rest are numbered again from 0. Returns Retry when the
    ''' screen must stay (write failed or the dialog was cancelled), otherwise OK.
    ''' </summary>
    Private Function subDataSave() As DialogResult

        Dim intResult As DialogResult = subDataSaveCheck()
        ' Only OK from the dialog writes; every other result skips to the final mapping.
        If intResult = DialogResult.OK Then
            Dim intCode As Integer
            Dim blnError As Boolean = False
            Dim shtIndex As Short = 0

            ' The lock, insert, update and member rewrite share one transaction, so any failure
            ' leaves the database unchanged.
            Call pglBeginTransaction(Cnn)
            Cursor = Cursors.WaitCursor

            If shtEntryMode = 0 Then
                '新規登録時はテーブルをロックして次のコードで登録する
                Dim Message = fncRecordLockControl(Cnn, "Write", cntLockTable, "", "", Nothing, Nothing)
                ' A failed table lock rolls back and returns Retry, keeping the screen open with
                ' its input.
                If Message.Length <> 0 Then
                    Call pglRollbackTransaction(Cnn)
                    Cursor = Cursors.Default
                    Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return DialogResult.Retry
                End If
                intCode = fncPrimaryKeyNextCodeGet(Cnn, cntLockTable, cntLockKeyField)
                ' The new row holds only the key, entry date and LockUser; the UPDATE below fills
                ' the fields for both new and corrected entries.
                blnError = pglParameterExcute("INSERT INTO T_NewUser (NewUserCode, EntryDate, LockUser) VALUES (@p0, @p1, @p2);", intCode, Now, strComputerName)
            Else
                intCode = CInt(objPrimaryKey)
            End If

            ' pglParameterExcute returns True on error; each later step runs only while no earlier
            ' step failed.
            If blnError = False Then
                blnError = pglParameterExcute("UPDATE T_NewUser SET TelNo=@p1, UserControlCode=@p2, ChageMenberCode=@p3, IntroductionMenberCode=@p4, " _
                    & "HouseRenge=@p5, ZipCode=@p6, Address1=@p7, Address2=@p8, AriaCode=@p9, HouseMark=@p10, Check1=@p11, Check2=@p12, Check3=@p13, " _
                    & "GuidanceSendName=@p14, Comment=@p15, EditDate=@p16, EditUser=@p17 WHERE NewUserCode=@p0;", _
                    intCode, fncStringConvert(txtTEL.inpExValue), fncStringConvert(txtUserControlCode.inpExValue), _
                    CInt(fncNumericConvert(txtChageMenberCode.inpExValue)), CInt(fncNumericConvert(txtIntroductionMenberCode.inpExValue)), _
                    CInt(fncNumericConvert(txtHouseRenge.inpExValue)), fncStringConvert(txtZipCode.inpExValue), _
                    fncStringConvert(txtAddress1.inpExValue), fncStringConvert(txtAddress2.inpExValue), fncStringConvert(txtAriaCode.inpExValue), _
                    fncStringConvert(txtHouseMark.inpExValue), IIf(chkCheck1.Checked, 1, 0), IIf(chkCheck2.Checked, 1, 0), IIf(chkCheck3.Checked, 1, 0), _
                    fncStringConvert(cboGuidanceSendName.Text), fncStringConvert(txtComment.inpExValue), Now, strComputerName)
            End If
            ' Members are replaced as a whole: all stored rows are deleted and the named slots
            ' inserted again.
            If blnError = False Then blnError = pglParameterExcute("DELETE FROM T_NewUserMenber WHERE NewUserCode=@p0;", intCode)

            For Each usr As usrUserMenberTag In usrNewUserMenber
                ' shtIndex grows only for inserted members, so names in slots 0 and 2 are stored
                ' as indexes 0 and 1.
                If blnError = False AndAlso usr.strUserName.Length Then
                    blnError = pglParameterExcute("INSERT INTO T_NewUserMenber (NewUserCode, UserMenberIndex, UserName, GroupupYear, Berthday, RelationCode, JobCode, " _
                        & "MenberComment, GagePoint, GageSize, GageComment, GetItem) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11);", _
                        intCode, CInt(shtIndex), usr.strUserName, CInt(usr.shtGroupupYear), If(IsDate(usr.strBerthday), CObj(CDate(usr.strBerthday)), DBNull.Value), _
                        CInt(usr.shtRelationCode), CInt(usr.shtJobCode), usr.strMenberComment, usr.strGagePoint, usr.strGageSize, usr.strGageComment, usr.strGetItem)
                    shtIndex += 1
                End If
            Next

            If blnError Then
                Call pglRollbackTransaction(Cnn)
                ' On error the changes stay flagged, so closing or moving on asks again.
                intResult = DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)
                ' After a commit the screen becomes a correction of the saved code, including a
                ' code just drawn for a new entry.
                blnDataChanged = False
                objPrimaryKey = intCode
                shtEntryMode = 1
                lblEntryMode.Text = "訂正"
            End If

            Cursor = Cursors.Default
        End If

        ' Retry and Cancel keep the screen (Retry); OK and Ignore let the caller go on (OK).
        Return IIf(intResult = DialogResult.Retry OrElse intResult = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)

    End Function
#End Region

#Region "フォームイベント"
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        '   保存確認Dialogの表示
        If subDataSave() = DialogResult.Retry Then
            ' Cancelling the close keeps the form and its lock as they are.
            e.Cancel = True
            Exit Sub
        End If

        '現在表示コードのロックを解除
        Call pglBeginTransaction(Cnn)
        ' The Close lock call releases the lock of the displayed code; if it fails the form stays
        ' open.
        Dim Message = fncRecordLockControl(Cnn, "Close", cntLockTable, cntLockKeyField, cntLockKeyType, objPrimaryKey, Nothing)
        If Message.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            Call MessageBox.Show(Message, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Cancel = True
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)

        ' The form is disposed here, so the next NewUserEntryInstance call builds a new screen.
        Call Me.Dispose()

    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        '   機能：エンターキーで次のコントロールへ(グリッドと複数行入力は除く)

        If e.KeyCode = Keys.Enter AndAlso ActiveControl IsNot Nothing AndAlso ActiveControl.Name <> "" _
            AndAlso ActiveControl IsNot ksgList AndAlso ActiveControl IsNot txtComment Then
            Me.SelectNextControl(ActiveControl, True, True, True, True)
        End If

    End Sub

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Names and codes are loaded as index-paired lists for the 続柄 and 職業 columns.
        strRelationName = fncMasterListGet("Q_BloodList", shtRelationCode)
        strJobName = fncMasterListGet("Q_JobList", shtJobCode)

        '家族一覧の項目を設定する
        usrGrid.Initialize(6)
        usrGrid.Add(0, "氏名", "UserName", "String", 20, "", 4, 15, 0, False, 16)
        usrGrid.Add(1, "成人年度", "GroupupYear", "Int32", 4, "", 3, 6, 0, False, 64)
        usrGrid.Add(2, "生年月日", "Berthday", "DateTime", 10, "", 3, 10, 0, False, 32)
        ' The choice columns get the master names joined with "|" as their item list.
        usrGrid.Add(3, "続柄", "RelationCode", "Int32", 3, "", 4, 8, 1, False, 16, Join(strRelationName, "|"))
        usrGrid.Add(4, "職業", "JobCode", "Int32", 3, "", 4, 8, 1, False, 16, Join(strJobName, "|"))
        usrGrid.Add(5, "摘要", "MenberComment", "String", 100, "", 4, 40, 0, False, 16)
        ' The grid gets cntFamilyMax rows, one per family slot.
        Call clsList.KsGridSingleLineAttch(ksgList, cntFamilyMax, True, usrGrid)

        'チェック項目名は環境設定から
        chkCheck1.Text = usrEnviron(11).strValue
        chkCheck2.Text = usrEnviron(12).strValue
        chkCheck3.Text = usrEnviron(13).strValue

        usrMenber.Initialize()
        usrMaster.Initialize()
        Call basInpexControlInvalidCharacterSet(Me)
        ' Change hooks are added after the controls are set up, and subSQL clears the flag after
        ' loading anyway.
        Call subFormControlEventsAdd(Me)

        ' The first Read lock has no previous code, so 0 is passed as the old key.
        objPrimaryKey = 0
        subSQL(CInt(fncNumericConvert(Me.Tag)))
    End Sub

    Private Sub txtCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChageMenberCode.Validated, txtIntroductionMenberCode.Validated, txtHouseRenge.Validated
        Call subNameRefresh()
    End Sub

    ''' <summary>
    ''' The side buttons pick a staff member (担当者, 紹介者) or a house kind from the list.
    ''' </summary>
    Private Sub txtCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChageMenberCode.inpExClick, txtIntroductionMenberCode.inpExClick, txtHouseRenge.inpExClick

        Using frmChildTmp As New frmList()
            ' frmList is told which list to show; the chosen code is read back from this form's
            ' Tag, and an empty Tag means nothing was chosen.
            frmChildTmp.Tag = IIf(sender Is txtHouseRenge, "住居名", "従業員")
            Call frmChildTmp.ShowDialog(Me)
        End Using
        If Me.Tag.ToString.Length Then
            CType(sender, InputEx.InputEx).inpExValue = Me.Tag
            Call subNameRefresh()
        End If

    End Sub

    Private Sub cboGuidanceSendName_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGuidanceSendName.DropDown
        '案内状宛名は家族の氏名から選ぶ
        cboGuidanceSendName.Items.Clear()
        For shtRow As Short = 1 To cntFamilyMax
            If fncStringConvert(ksgList.Cell(shtRow, 1).Value).Length Then cboGuidanceSendName.Items.Add(fncStringConvert(ksgList.Cell(shtRow, 1).Value))
        Next
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        Call clsCtl.basControlEnabel(Me, False)
        ' The blank entry opens only after a successful save or when nothing changed; Retry keeps
        ' the current prospect.
        If subDataSave() = DialogResult.OK Then subSQL(0)
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")

        ' The second button (No) is the default, so Enter does not delete.
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除",
             MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            ' A new-mode screen has no row in the database, so it is only cleared.
            If shtEntryMode <> 0 Then
                Call pglBeginTransaction(Cnn)
                ' Both tables are cleared by one call in one transaction; a True result means an
                ' error and rolls back.
                If pglParameterExcute("DELETE FROM T_NewUserMenber WHERE NewUserCode=@p0; DELETE FROM T_NewUser WHERE NewUserCode=@p0;", CInt(objPrimaryKey)) Then
                    Call pglRollbackTransaction(Cnn)
                Else
                    Call pglCommitTransaction(Cnn)
                    subSQL(0)
                End If
            Else
                subSQL(0)
            End If

        End If

        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    ''' <summary>
    ''' 寸法 and 購入品 work on the family member of the focused grid row.
    ''' </summary>
    Private Sub cmdGage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGage.Click, cmdGetItem.Click

        Dim shtRow As Short = ksgList.Focusing.Row
        ' Row 0 or a row without a name can't be used, since the child screens work on an existing
        ' family member.
        If shtRow < 1 OrElse fncStringConvert(ksgList.Cell(shtRow, 1).Value).Length = 0 Then
            Call MessageBox.Show("家族の行を選択してください", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Call clsCtl.basControlEnabel(Me, False)
        ' The slots must hold the grid's current values because the child screens edit the shared
        ' usrNewUserMenber.
        Call subGridToMenber()
        Using frmChildTmp As Form = If(sender Is cmdGage, CType(New frmUserGage, Form), New frmUserGetItem)
            ' Tag passes "新規客", the prospect code and the slot index; grid row 3 is slot 2.
            frmChildTmp.Tag = "新規客" & vbTab & objPrimaryKey.ToString & vbTab & (shtRow - 1).ToString
            Call frmChildTmp.ShowDialog(Me)
        End Using
        ' A child that reports "1" in this form's Tag has changed the member, so the prospect
        ' counts as changed.
        If Me.Tag.ToString = "1" Then blnDataChanged = True
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdList.Click

        ' Changes must be saved or left unchanged before another prospect can be loaded.
        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        Using frmChildTmp As New frmList()
            frmChildTmp.Tag = "新規客"
            Call frmChildTmp.ShowDialog(Me)
        End Using

        ' The list key is UserControlCode/NewUserCode/UserMenberIndex.
        If Me.Tag.ToString.Length Then subSQL(CInt(fncNumericConvert(Split(Me.Tag, "/")(1))))
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        If subDataSave() <> DialogResult.OK Then Exit Sub

        Call clsCtl.basControlEnabel(Me, False)
        With frmInputBox
            .Caption = strMessageCaption & "検索"
            .Message = "検索する電話番号を入力してください"
            .InputMode = InputEx.InputEx.eInputMode.OnlyAllCharacter
            .InputLength = 15
            ' Phone numbers are typed with the IME off and at most 15 characters.
            .InputIMEMode = Windows.Forms.ImeMode.Disable
            .InputCharacterCasing = InputEx.InputEx.eCharacterCast.NormalCharacter
            .ShowDialog(Me)
        End With

        If Me.Tag.ToString.Length Then
            ' When several prospects share a number, the one with the lowest code is opened.
            Dim tblUser As DataTable = fncParameterTableGet("SELECT NewUserCode FROM T_NewUser WHERE TelNo=@p0 ORDER BY NewUserCode LIMIT 1;", Me.Tag.ToString)
            If tblUser.Rows.Count Then
                subSQL(tblUser.Rows(0)("NewUserCode"))
            Else
                Call MessageBox.Show(Me.Tag.ToString & "を発見出来ませんでした", strMessageCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
        Call clsCtl.basControlEnabel(Me, True)

    End Sub
#End Region

End Class

Partial Public Class frmUserSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One saved condition set (one row of UserSearch.Xml). strSearchItem(line, 0) is the item of
    ''' cboSearchItem1-5 (line 0-4), strSearchItem(line, 1-5) the values of txtCondition(line+1)0-4.
    ''' </summary>
    Private Structure usrConditionTag
        Public strCaption As String
        Public strSearchItem(,) As String
    End Structure

    'チェック項目(Check1～3)の選択肢。位置が値(0:無 1:有)
    Private ReadOnly strCheckItem() As String = {"無", "有"}

    'ドロップダウンを閉じる間(フォーカスが条件欄へ移っても)入力の設定をしない
    Private blnInputEnd As Boolean

    Private Function fncSearchItemCombo(ByVal intLine As Integer) As ComboBox
        Return CType(Me.Controls("cboSearchItem" & (intLine + 1).ToString), ComboBox)
    End Function

    Private Function fncConditionText(ByVal intLine As Integer, ByVal intNo As Integer) As InputEx.InputEx
        Return CType(Me.Controls("txtCondition" & (intLine + 1).ToString & intNo.ToString), InputEx.InputEx)
    End Function

    ''' <summary>
    ''' The combos are filled first, then each saved condition gets its table before subFileRead.
    ''' The grid is sized to usrCondition.Length rows before the captions are written into it.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim intCount As Integer

        '条件項目(空白は未使用の行)
        For intCount = 0 To 4
            With fncSearchItemCombo(intCount).Items
                ' The blank first item is index 0. Setting SelectedIndex to 0 therefore marks a
                ' line as unused, and subConditionClear and ksgList_DoubleClick rely on this.
                .Add("")
                For Each strItem As String In strSearchItem
                    ' Empty entries of strSearchItem are skipped, but positions still matter,
                    ' because fncConditionSQL finds the field at the same index in strSearchField.
                    If fncStringConvert(strItem).Length <> 0 Then .Add(strItem)
                Next
            End With
        Next
        cboMemberShip.Items.AddRange(New String() {"固定客", "新規客"})
        basSQLCursorComboSet(cboMenber, "SELECT MenberName FROM T_Menber ORDER BY MenberCode;")
        basSQLCursorComboSet(cboHouse, "SELECT MasterName FROM Q_HouseList ORDER BY MasterCode;")
        basSQLCursorComboSet(cboRelation, "SELECT MasterName FROM Q_BloodList ORDER BY MasterCode;")
        basSQLCursorComboSet(cboJob, "SELECT MasterName FROM Q_JobList ORDER BY MasterCode;")
        ' The index of the chosen check item is its stored value: 無 is 0 and 有 is 1.
        cboCheck.Items.AddRange(strCheckItem)

        '保存検索条件
        For intCount = 0 To usrCondition.Length - 1
            ' Gives every saved condition a 5 x 6 table (0-4, 0-5), so cmdSave_Click can write
            ' into any row.
            ReDim usrCondition(intCount).strSearchItem(4, 5)
        Next
        subFileRead()
        usrGrid.Initialize(1)
        usrGrid.Add(0, "保存検索条件名", "Caption", "String", 30, "", 4, 40)
        clsList.KsGridSingleLineAttch(ksgList, CShort(usrCondition.Length), True, usrGrid)
        subConditionListSet()

        ' Emptied before subConditionClear, so its call to subConditionInputEnd writes nothing
        ' back, since no condition box has been entered yet.
        strThisSearchItem = ""
        subConditionClear()
        lblAllUserCount.Text = pglExcuteScalar(Cnn, "SELECT Count(*) FROM Q_AllUserList;")
    End Sub

    '保存検索条件名をグリッドに表示
    Private Sub subConditionListSet()
        ' Grid rows start at 1, so entry intCount is shown on row intCount + 1, column 1.
        For intCount As Integer = 0 To usrCondition.Length - 1
            ksgList.Cell(intCount + 1, 1).Value = usrCondition(intCount).strCaption
        Next
        ksgList.Draw()
        usrKsGridFluge.Initialize()
    End Sub

    '開いているドロップダウンの値を条件欄へ戻す
    Private Sub subConditionInputEnd()
        ' While this is True, txtCondition_Enter returns at once, so focus moving back to a
        ' condition box during the write-back does not start a new input.
        blnInputEnd = True
        If strThisSearchItem <> "" Then subInputControlGet(txtThisInpBox, strThisSearchItem)
        ' Cleared so a second call, e.g. from cmdSearch_Click after a drop-down's Leave, writes
        ' nothing again.
        strThisSearchItem = ""
        blnInputEnd = False
    End Sub

    Private Sub subConditionClear()
        subConditionInputEnd()
        For intLine As Integer = 0 To 4
            fncSearchItemCombo(intLine).SelectedIndex = 0
            For intNo As Integer = 0 To 4
                fncConditionText(intLine, intNo).inpExValue = ""
            Next
        Next
        lblSerchUserCount.Text = ""
    End Sub

    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClear.Click
        subConditionClear()
    End Sub

    Private Sub txtCondition_Enter(ByVal sender As Object, ByVal e As EventArgs) _
            Handles txtCondition10.Enter, txtCondition11.Enter, txtCondition12.Enter, txtCondition13.Enter, txtCondition14.Enter, _
                    txtCondition20.Enter, txtCondition21.Enter, txtCondition22.Enter, txtCondition23.Enter, txtCondition24.Enter, _
                    txtCondition30.Enter, txtCondition31.Enter, txtCondition32.Enter, txtCondition33.Enter, txtCondition34.Enter, _
                    txtCondition40.Enter, txtCondition41.Enter, txtCondition42.Enter, txtCondition43.Enter, txtCondition44.Enter, _
                    txtCondition50.Enter, txtCondition51.Enter, txtCondition52.Enter, txtCondition53.Enter, txtCondition54.Enter
        If blnInputEnd Then Exit Sub
        txtThisInpBox = CType(sender, InputEx.InputEx)
        '条件項目の無い行は入力の設定をしない
        If fncSearchItemCombo(CInt(txtThisInpBox.Name.Substring(12, 1)) - 1).Text.Length = 0 Then Exit Sub
        ' The returned item is kept until subConditionInputEnd, which hands it back to
        ' subInputControlGet.
        strThisSearchItem = subInputControlSet(txtThisInpBox)
    End Sub

    Private Sub cboDropDown_Leave(ByVal sender As Object, ByVal e As EventArgs) _
            Handles cboCheck.Leave, cboHouse.Leave, cboJob.Leave, cboMemberShip.Leave, cboMenber.Leave, cboRelation.Leave
        subConditionInputEnd()
    End Sub

    ''' <summary>
    ''' SQL of one condition value on Q_AllUserList; the value goes into npgCommand as a parameter.
    ''' Names of staff, house, relation and job are matched through their masters, check items take
    ''' 無/有, numeric items a number with an optional leading comparison (e.g. ">=20"), the other
    ''' items match a part of the text. "" when the value does not fit the item.
    ''' </summary>
    Private Function fncConditionSQL(ByVal npgCommand As NpgsqlCommand, ByVal strItem As String, ByVal strValue As String) As String
        ' The item's position in strSearchItem picks the field of the same position in
        ' strSearchField.
        Dim strField As String = strSearchField(Array.IndexOf(strSearchItem, strItem))
        ' Names follow the count of parameters already added. cmdSearch_Click adds @p0 first, so
        ' conditions get @p1, @p2 and so on in the order they are built.
        Dim strParameter As String = "@p" & npgCommand.Parameters.Count.ToString
        Dim strOperator As String = "="

        Select Case strItem
            Case "名簿名"
                npgCommand.Parameters.AddWithValue(strParameter, strValue)
                Return strField & "=" & strParameter
            Case "担当者", "紹介者"
                npgCommand.Parameters.AddWithValue(strParameter, strValue)
                Return strField & " IN (SELECT MenberCode FROM T_Menber WHERE MenberName=" & strParameter & ")"
            Case "住居", "続柄", "職業"
                npgCommand.Parameters.AddWithValue(strParameter, strValue)
                Return strField & " IN (SELECT MasterCode FROM " & _
                       IIf(strItem = "住居", "Q_HouseList", IIf(strItem = "続柄", "Q_BloodList", "Q_JobList")) & _
                       " WHERE MasterName=" & strParameter & ")"
            Case "最新買上年度", "買上実績", "年齢", "誕生月", "成人年度"
                ' Two-character operators are tried before one-character ones, so ">=20" takes
                ' ">=" and not ">". For example, ">= 20" becomes field>=@p1 with the value 20, and
                ' "20" alone keeps "=".
                For Each strWork As String In New String() {">=", "<=", "<>", ">", "<", "="}
                    If strValue.StartsWith(strWork) Then
                        strOperator = strWork
                        strValue = strValue.Substring(strWork.Length).Trim
                        Exit For
                    End If
                Next
                ' A non-numeric remainder returns "" before any parameter is added, and the caller
                ' reports this as an input error.
                If Not IsNumeric(strValue) Then Return ""
                npgCommand.Parameters.AddWithValue(strParameter, CDec(strValue))
                Return strField & strOperator & strParameter
            ' The three check item names come from usrEnviron at run time. Cases are tried in
            ' order, so a name equal to an earlier item would take that earlier case.
            Case usrEnviron(11).strValue, usrEnviron(12).strValue, usrEnviron(13).strValue
                If Array.IndexOf(strCheckItem, strValue) < 0 Then Return ""
                npgCommand.Parameters.AddWithValue(strParameter, Array.IndexOf(strCheckItem, strValue))
                Return strField & "=" & strParameter
            Case Else
                npgCommand.Parameters.AddWithValue(strParameter, strValue)
                ' The value is only concatenated into the pattern, so any % or _ typed in it still
                ' acts as a LIKE wildcard.
                Return strField & " LIKE '%' || " & strParameter & " || '%'"
        End Select
    End Function

    ''' <summary>
    ''' 抽出: values of one line are joined by 又は (OR), the lines by かつ (AND). The matching people
    ''' of Q_AllUserList (固定客 and 新規客) replace this computer's rows of T_TempUserSearch, and
    ''' frmUserSearchList shows them.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSearch.Click
        Dim strWhere As String = ""
        Dim strLine As String
        Dim strItem As String
        Dim strValue As String
        Dim intCount As Integer

        ' Writes back an open drop-down's value first, so the box being edited is included in the
        ' search.
        subConditionInputEnd()

        ' One command holds every parameter. @p0 is the computer name and is shared by the DELETE
        ' and the INSERT.
        Using npgCommand As New NpgsqlCommand("", Cnn)
            npgCommand.Parameters.AddWithValue("@p0", strComputerName)
            For intLine As Integer = 0 To 4
                strItem = fncSearchItemCombo(intLine).Text
                strLine = ""
                For intNo As Integer = 0 To 4
                    strValue = fncStringConvert(fncConditionText(intLine, intNo).inpExValue)
                    ' A line without an item, and empty values, add nothing.
                    If strItem.Length <> 0 AndAlso strValue.Length <> 0 Then
                        strValue = fncConditionSQL(npgCommand, strItem, strValue)
                        If strValue.Length = 0 Then
                            MessageBox.Show("「" & strItem & "」の条件内容に誤りがあります", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Leaves before the database is touched. The Using disposes the
                            ' command with its parameters.
                            fncConditionText(intLine, intNo).Focus()
                            Exit Sub
                        End If
                        strLine = strLine & IIf(strLine.Length <> 0, " OR ", "") & strValue
                    End If
                Next
                ' For example, 年齢 with ">=20" and "<30" on one line and 誕生月 "5" on another gives "
                ' WHERE (f1>=@p1 OR f1<@p2) AND (f2=@p3)". With no conditions the WHERE is empty
                ' and every row is copied.
                If strLine.Length <> 0 Then strWhere = strWhere & IIf(strWhere.Length <> 0, " AND ", " WHERE ") & "(" & strLine & ")"
            Next

            clsCtl.basControlEnabel(Me, False)
            Me.Cursor = Cursors.WaitCursor
            Try
                ' DELETE and INSERT commit together. If either throws, the transaction is disposed
                ' uncommitted and Npgsql rolls it back, so this computer's earlier rows remain.
                Using npgTransaction As NpgsqlTransaction = Cnn.BeginTransaction()
                    npgCommand.CommandText = "DELETE FROM T_TempUserSearch WHERE ComputerName=@p0;"
                    npgCommand.ExecuteNonQuery()
                    ' row_number numbers the copied rows 1..n in EntryCode, TelNo, UserMenberIndex
                    ' order, every CheckMark starts True, and a missing RelationCode becomes 0.
                    npgCommand.CommandText = "INSERT INTO T_TempUserSearch (ComputerName, Code, CheckMark, MemberShip, EntryCode, TelNo, UserName, " _
                        & "GuidanceSendName, Berthday, RelationCode, UserControlCode, ChageMenberName, IntroductionMenberName, RelationName, " _
                        & "JobName, MenberComment, HouseRengeName, ZipCode, Address, AriaCode) " _
                        & "SELECT @p0, row_number() OVER (ORDER BY EntryCode, TelNo, UserMenberIndex), True, MemberShip, EntryCode, TelNo, UserName, " _
                        & "GuidanceSendName, Berthday, COALESCE(RelationCode, 0), UserControlCode, ChageMenberName, IntroductionMenberName, RelationName, " _
                        & "JobName, MenberComment, HouseRengeName, ZipCode, Address, AriaCode FROM Q_AllUserList" & strWhere & ";"
                    ' The INSERT's affected-row count is the number of matching people.
                    intCount = npgCommand.ExecuteNonQuery()
                    npgTransaction.Commit()
                End Using
            Catch ex As NpgsqlException
                Me.Cursor = Cursors.Default
                MessageBox.Show(ex.Message, strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                clsCtl.basControlEnabel(Me, True)
                Exit Sub
            End Try
        End Using
        Me.Cursor = Cursors.Default

        lblSerchUserCount.Text = intCount.ToString
        If intCount = 0 Then
            MessageBox.Show("条件に該当する顧客がありません", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Controls stay disabled while the list is open and are enabled again once it closes.
            Using frmUserSearchList As New frmUserSearchList
                frmUserSearchList.ShowDialog(Me)
            End Using
        End If
        clsCtl.basControlEnabel(Me, True)
    End Sub

    '保存: 「保存検索条件」で選んだ行に、その行の条件名で今の条件を保存する
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' Grid rows are 1-based, so row 3 is usrCondition(2). The row is read before SetNoFocus
        ' and is given back with SetFocus afterwards.
        Dim intRow As Integer = ksgList.Focusing.Row

        subConditionInputEnd()
        ksgList.SetNoFocus()
        ' A row below 1 means no row is focused. In that case Math.Max below moves the focus to
        ' row 1.
        If intRow < 1 OrElse fncStringConvert(ksgList.Cell(intRow, 1).Value).Length = 0 Then
            MessageBox.Show("「保存検索条件」の行に条件名を入力してください", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ksgList.SetFocus(Math.Max(intRow, 1), 1, True)
            ksgList.Focus()
            Exit Sub
        End If
        With usrCondition(intRow - 1)
            .strCaption = fncStringConvert(ksgList.Cell(intRow, 1).Value)
            For intLine As Integer = 0 To 4
                ' An unused line stores the blank item "". When loaded, it maps back to index 0.
                .strSearchItem(intLine, 0) = fncSearchItemCombo(intLine).Text
                For intNo As Integer = 0 To 4
                    .strSearchItem(intLine, intNo + 1) = fncStringConvert(fncConditionText(intLine, intNo).inpExValue)
                Next
            Next
        End With
        ' The whole usrCondition array is written, not only this row.
        subFileWrite()
        ksgList.SetFocus(intRow, 1, True)
    End Sub

    '一覧: 保存されている検索条件を表示し直す
    Private Sub cmdList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdList.Click
        ksgList.SetNoFocus()
        subFileRead()
        subConditionListSet()
        ksgList.SetFocus(1, 1, True)
        ksgList.Focus()
    End Sub

    Private Sub cmdLineInsert_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdLineInsert.Click
        Dim intRow As Integer = ksgList.Focusing.Row

        If clsList.KsGridLineInstertCommand(ksgList, strMessageBoxCaption) Then
            ' Shifts entries down from the chosen row and drops the last one. For example, with 10
            ' entries and row 3, entries 2..8 move to 3..9.
            For intCount As Integer = usrCondition.Length - 1 To intRow Step -1
                usrCondition(intCount) = usrCondition(intCount - 1)
            Next
            usrCondition(intRow - 1).strCaption = ""
            ' After the shift, entries intRow - 1 and intRow share one strSearchItem array,
            ' because the structure copy copies only the array reference. ReDim gives the new
            ' blank entry its own array, whereas clearing in place would also blank the moved
            ' entry.
            ReDim usrCondition(intRow - 1).strSearchItem(4, 5)
        End If
    End Sub

    Private Sub cmdDeleteLine_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDeleteLine.Click
        Dim intRow As Integer = ksgList.Focusing.Row

        If clsList.KsGridLineDeleteCommand(ksgList, strMessageBoxCaption) Then
            ' Shifts later entries up over the deleted one. For example, with 10 entries and row
            ' 3, entries 3..9 move to 2..8.
            For intCount As Integer = intRow - 1 To usrCondition.Length - 2
                usrCondition(intCount) = usrCondition(intCount + 1)
            Next
            usrCondition(usrCondition.Length - 1).strCaption = ""
            ' The last two entries share one array after the shift, so ReDim is needed here for
            ' the same reason as in cmdLineInsert_Click.
            ReDim usrCondition(usrCondition.Length - 1).strSearchItem(4, 5)
        End If
    End Sub

    'ダブルクリックした保存検索条件を条件欄に表示する
    Private Sub ksgList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ksgList.DoubleClick
        Dim intRow As Integer = ksgList.Focusing.Row
        Dim cboItem As ComboBox

        ' Rows without a caption hold no saved condition and are ignored.
        If intRow < 1 OrElse fncStringConvert(usrCondition(intRow - 1).strCaption).Length = 0 Then Exit Sub
        subConditionClear()
        With usrCondition(intRow - 1)
            For intLine As Integer = 0 To 4
                cboItem = fncSearchItemCombo(intLine)
                ' An item that is not in the list gives -1, which becomes 0, the blank unused
                ' line.
                cboItem.SelectedIndex = Math.Max(cboItem.Items.IndexOf(fncStringConvert(.strSearchItem(intLine, 0))), 0)
                For intNo As Integer = 0 To 4
                    fncConditionText(intLine, intNo).inpExValue = fncStringConvert(.strSearchItem(intLine, intNo + 1))
                Next
            Next
        End With
    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' Runs only while the flag is set. The flag is cleared at once, so the drag, resize and
        ' focus are ended only once per setting.
        If usrKsGridFluge.blnMouseDownEvent = True Then
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub

    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        Dim strError As String

        With e
            ' Checks only when leaving a real cell whose text was typed into.
            If .LastRow > 0 AndAlso .LastCol > 0 AndAlso usrKsGridFluge.blnDataChangeFluge Then
                ' The limit of 30 matches the length given to the Caption column in frm_Load.
                strError = fncInputTextCheck(1, clsList.fncCurrentCellValueGet(ksgList, .LastCol, usrGrid), 30)
                If strError.Length <> 0 Then
                    clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageBoxCaption, .LastRow, .LastCol, usrGrid)
                    ' Cancelling keeps the focus on the rejected cell.
                    .Cancel = True
                End If
            End If
        End With
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        usrKsGridFluge.blnDataChangeFluge = False
    End Sub

    Private Sub ksgList_Editer_TextChanged(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_TextChanged
        ' Typing sets the flag. It is read by ksgList_BeforeCellChange and ksgList_Editer_Leave,
        ' and cleared after a cell change or when the editor is left.
        usrKsGridFluge.blnDataChangeFluge = True
    End Sub

    '条件名の書き換えを保存検索条件へ反映する(ファイルへは保存・終了時に書き込む)
    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        If usrKsGridFluge.blnDataChangeFluge AndAlso ksgList.Focusing.Row > 0 Then
            usrCondition(ksgList.Focusing.Row - 1).strCaption = fncStringConvert(ksgList.Cell(ksgList.Focusing.Row, 1).Value)
        End If
        usrKsGridFluge.blnDataChangeFluge = False
    End Sub

End Class

Imports Npgsql

Public Class frmUserSearchList
    ''' <summary>
    ''' Helper used to switch the form's controls off before each long or modal operation and back
    ''' on afterwards; each handler pairs a False call with a True call on every exit path.
    ''' </summary>
    Dim clsCtl As New clsControlEnabel
    ''' <summary>
    ''' Used both as the message box caption and as the key under which the grid layout
    ''' (fncSplitRead, frmSplitSetup.Tag) and the form size (fncFormSizeRecovery,
    ''' basFormSizeMemorySave) are stored.
    ''' </summary>
    Private strMessageCaption As String = "検索結果"

    '項目設定
    Private usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' Column index of the key column, returned when subGridInitialize binds the grid; it stays -1
    ''' until then. CellValueChanged and CellDoubleClick read each row's Code from this column.
    ''' </summary>
    Private shtPrimaryKeyIndex As Short = -1
    ''' <summary>
    ''' Index returned when the form size is restored, and handed back to basFormSizeMemorySave when
    ''' the form closes.
    ''' </summary>
    Private shtFormIndex As Short

    'dataViewオブジェクト
    Private clsList As New clsDataView
    ''' <summary>
    ''' Shared by every query on this form: each pglCursorOpen call refills this data set through
    ''' the same adapter.
    ''' </summary>
    Private npgDataSet As New DataSet
    Private npgDataAdapter As New NpgsqlDataAdapter

    'Gridデータ編集関連
    Private blnGridWidthChage As Boolean
    ''' <summary>
    ''' Marks that the filter row was edited. subFilterAttch rebuilds the query only when this is
    ''' True, and always resets it afterwards.
    ''' </summary>
    Private blnDataChage As Boolean = False

    ''' <summary>
    ''' The edits still pending for one grid row. They are written to T_TempUserSearch by
    ''' subDatabaseUpdate.
    ''' </summary>
    Private usrDataChageRow As usrDataChageRowTag

    ''' <summary>
    ''' Holds one slot per grid column, addressed by the column index: the slot keeps the bound
    ''' field name and its new value. A key of 0 means no row is pending.
    ''' </summary>
    Private Structure usrDataChageRowTag
        Dim lngPrimaryKey As Long
        Dim strFiled() As String
        Dim strValue() As String

        ''' <summary>
        ''' Must run before any CellValueChanged, since that handler writes into these arrays;
        ''' subGridInitialize calls it last. For example, 5 columns give arrays with slots 0 to 4.
        ''' </summary>
        Public Sub Initialize(ByVal shtDetailsCount As Short)
            ReDim strFiled(0 To shtDetailsCount - 1)
            ReDim strValue(0 To shtDetailsCount - 1)
            Me.Clear()
        End Sub

        ''' <summary>
        ''' Keeps the array lengths but resets every slot to Nothing and the key to 0, so
        ''' subDatabaseUpdate then finds nothing to write.
        ''' </summary>
        Public Sub Clear()
            lngPrimaryKey = 0
            Array.Clear(strFiled, 0, strFiled.Length)
            Array.Clear(strValue, 0, strValue.Length)
        End Sub
    End Structure

    '**********************************************************************
    '処 理 名：項目設定チェック関数
    '関 数 名：subCheckColumnNoGet
    '戻 り 値：Boolean - 「選択」項目が無い時 True
    '**********************************************************************
    Private Function subCheckColumnNoGet() As Boolean

        ' Returns True when no grid column is bound to CheckMark. The loop stops at the first
        ' match. cmdGridSet keeps reopening the setup dialog while this returns True.
        Dim shtColumnNo As Short
        Dim blnColumnNoUse As Boolean = True

        With grdList
            For shtColumnNo = 0 To .Columns.Count - 1
                If .Columns(shtColumnNo).DataPropertyName = "CheckMark" Then
                    blnColumnNoUse = False
                    Exit For
                End If
            Next
        End With

        Return blnColumnNoUse

    End Function

    '**********************************************************************
    '処 理 名：グリッド初期設定
    '関 数 名：subGridInitialize
    '戻 り 値：なし
    '引    数：なし
    '処理説明：
    '**********************************************************************
    Private Sub subGridInitialize(ByVal blnMode As Boolean)
        Dim shtDetailsCount As Short

        Dim strSQL As String

        blnGridWidthChage = True
        ' Loads the saved column setup for this caption into usrGrid and returns the number of
        ' detail columns. That count sizes both the grid and the pending-row arrays.
        shtDetailsCount = basUtility.fncSplitRead(strMessageCaption, usrGrid)

        ' Only a non-empty table name is bound. With none, the grids stay unbound, but the form
        ' size is still restored and the pending row is still sized.
        If usrGrid.strSourceTable > "" Then
            strSQL = "SELECT * FROM " & usrGrid.strSourceTable & ";"

            basUtility.pglCursorOpen(Cnn, strSQL, usrGrid.strSourceTable, npgDataAdapter, npgDataSet)

            ' Binds the whole table and returns the index of the key column. The filter row is
            ' then built from the same setup, so its columns line up with the list by index.
            shtPrimaryKeyIndex = clsList.dgvBoundSingleLineAttch(grdList, npgDataSet.Tables(usrGrid.strSourceTable), False, usrGrid, shtDetailsCount)
            grdList.SelectionMode = DataGridViewSelectionMode.CellSelect

            'フィルター項目の設定
            clsList.dgvFilterLineAttch(grdFilter, False, usrGrid, shtDetailsCount)

        End If

        blnGridWidthChage = False

        'フォームサイズ復旧
        shtFormIndex = fncFormSizeRecovery(strMessageCaption, Me)

        usrDataChageRow.Initialize(shtDetailsCount)

    End Sub

    '**********************************************************************
    '処 理 名：グリッドデータソースの設定
    '関 数 名：subGridDataSourceSet
    '戻 り 値：なし
    '引    数：strCondition - 抽出条件
    '処理説明：
    '**********************************************************************
    Private Sub subGridDataSourceSet(Optional ByVal strCondition As String = "")

        Dim strSQL As String

        ' The condition is appended after WHERE only when it is non-empty. For example, table T
        ' with condition "A=1" gives "SELECT * FROM T Where A=1;", and no condition gives "SELECT
        ' * FROM T;".
        If usrGrid.strSourceTable > "" Then
            strSQL = "SELECT * FROM " & usrGrid.strSourceTable & IIf(strCondition.Length <> 0, " Where " & strCondition, "") & ";"

            pglCursorOpen(Cnn, strSQL, usrGrid.strSourceTable, npgDataAdapter, npgDataSet)
            clsDataView.dgvFieldNameSet(grdList, npgDataSet.Tables(usrGrid.strSourceTable))
            grdList.DataSource = npgDataSet.Tables(usrGrid.strSourceTable)

            ' Rebinding drops the grid's sort, so the saved sort is applied again. Any
            ' strSortClass other than "ASC" sorts descending.
            If usrGrid.strSortCaption.Length <> 0 Then
                Dim Column As DataGridViewColumn = grdList.Columns(usrGrid.shtSortIndex)

                If usrGrid.strSortClass = "ASC" Then
                    grdList.Sort(Column, System.ComponentModel.ListSortDirection.Ascending)
                Else
                    grdList.Sort(Column, System.ComponentModel.ListSortDirection.Descending)
                End If
            End If
        End If

        ' Discards the pending row, because it referred to rows of the old data source.
        usrDataChageRow.Clear()

    End Sub

    Private Sub subDatabaseUpdate()
        Dim strSQL As String
        Dim shtCNT As Short

        Dim strUpdateString As String

        ' Validate pushes the value of an open cell editor into the grid first. This lets
        ' CellValueChanged record it before the SET list is built.
        Me.Validate()

        If usrDataChageRow.lngPrimaryKey <> 0 Then
            strUpdateString = ""

            ' Only slots holding a field name are written, joined with ", ". CheckMark is written
            ' as its raw text (for example CheckMark=True). Every other field goes through
            ' fncDatabaseString, so columns 1 and 3 changed give "Field1=<v1>, Field3=<v3>".
            For shtCNT = 0 To usrDataChageRow.strFiled.Length - 1
                If fncStringConvert(usrDataChageRow.strFiled(shtCNT)).Length <> 0 Then
                    Select Case usrDataChageRow.strFiled(shtCNT)
                        Case "CheckMark"
                            strUpdateString = strUpdateString & IIf(strUpdateString.Length <> 0, ", ", "") & usrDataChageRow.strFiled(shtCNT) & "=" & usrDataChageRow.strValue(shtCNT)

                        Case Else
                            strUpdateString = strUpdateString & IIf(strUpdateString.Length <> 0, ", ", "") & usrDataChageRow.strFiled(shtCNT) & "=" & fncDatabaseString(usrDataChageRow.strValue(shtCNT), False)

                    End Select
                End If
            Next

            ' The row is found by this computer's name plus the Code taken from the key column.
            strSQL = "UPDATE T_TempUserSearch Set " & strUpdateString & " Where ComputerName=" & fncDatabaseString(strComputerName, False) & " AND Code=" & usrDataChageRow.lngPrimaryKey.ToString & ";"
            pglExcute(Cnn, strSQL)
        End If

        ' Cleared in every case, so the same edits are never written twice.
        usrDataChageRow.Clear()
    End Sub

    Private Sub subFilterAttch()
        Dim shtCNT As Short
        Dim strFilterValue As String
        Dim strFilterString As String
        Dim blnFilterError As Boolean = False

        ' With no current filter cell there is nothing to read. EndEdit below commits the text
        ' still being typed so the loop sees it.
        If grdFilter.CurrentCell Is Nothing Then Exit Sub

        grdFilter.EndEdit()

        If blnDataChage Then

            strFilterString = ""
            For shtCNT = 0 To grdFilter.Columns.Count - 1
                strFilterValue = fncStringConvert(grdFilter(shtCNT, 0).Value)

                If strFilterValue.Length <> 0 Then
                    ' An empty result means the text could not be turned into a condition. The
                    ' loop then stops, shows the error, and leaves the grid unchanged.
                    strFilterValue = clsList.subBuildFilterExpression(shtCNT, strFilterValue, usrGrid)
                    If strFilterValue.Length < 1 Then
                        blnFilterError = True
                        Exit For
                    Else
                        ' Conditions from several filled columns are combined with AND. For
                        ' example, two filled cells give "cond1 AND cond2".
                        strFilterString = strFilterString & IIf(strFilterString.Length <> 0, " AND ", "") & strFilterValue
                    End If
                End If
            Next

            If Not blnFilterError Then
                subGridDataSourceSet(strFilterString)
            Else
                MessageBox.Show("検索文字に誤りがあります", "フィルター検索", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
        End If
        blnDataChage = False

    End Sub

    Private Sub cmdFilterOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilterOff.Click

        clsCtl.basControlEnabel(Me, False)
        ' Empties every filter cell and reloads the table with no WHERE clause.
        clsList.dgvFilterLineClear(grdFilter)
        subGridDataSourceSet()
        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdGridSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGridSet.Click

        clsCtl.basControlEnabel(Me, False)

        ' The setup dialog is shown again, and the grid rebuilt, until the layout contains a
        ' CheckMark column. Cancelling the dialog therefore cannot leave the grid without one.
        Do
            Using frmSplitSetup As New frmSplitSetup
                frmSplitSetup.Tag = strMessageCaption
                frmSplitSetup.ShowDialog(Me)
            End Using
            subGridInitialize(True)
            If subCheckColumnNoGet() = False Then Exit Do
            MessageBox.Show("「選択」項目は必須です。", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Loop

        clsCtl.basControlEnabel(Me, True)

    End Sub

    'フォームが閉じられようとする時に発生するイベントの処理
    'データの保存とかをする
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        grdList.Update()

        ' Writes any edits still pending for the current row before the form goes away. The form
        ' size is then saved under the index obtained at load.
        subDatabaseUpdate()

        'フォームサイズの保存
        basFormSizeMemorySave(Me, shtFormIndex, strMessageCaption)

        Me.Dispose()
    End Sub

    'フォームが初めて表示される直前に起きるイベントの処理処理
    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Cursor = Cursors.WaitCursor
        subGridInitialize(False)
        ' Lays out both grids once, because Resize may not fire before the first display.
        frm_FormResize(sender, e)
        Me.Cursor = Cursors.Default

    End Sub

    'フォームのサイズが変わった時に発生するイベントの処理
    '       複数行リストの大きさを合わせる
    Private Sub frm_FormResize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        grdFilter.Width = Me.ClientSize.Width
        With grdList
            ' The list sits directly under the filter row and fills the rest of the client area.
            ' Both grids share the same width so their columns stay aligned.
            .Top = grdFilter.Top + grdFilter.Height
            .Height = Me.ClientSize.Height - .Top
            .Width = Me.ClientSize.Width

        End With
    End Sub

    Private Sub grdList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.CellDoubleClick
        Dim frmList As frmList
        Dim strMember() As String
        Dim strSQL As String

        With e
            ' Only the two name columns open the family list. A double-click on any other column
            ' does nothing.
            Select Case grdList.Columns(.ColumnIndex).DataPropertyName
                Case "GuidanceSendName", "UserName"

                    strSQL = "SELECT MemberShip, EntryCode, TelNo FROM T_TempUserSearch Set Where ComputerName=" & _
                                    fncDatabaseString(strComputerName, False) & " And Code=" & grdList(shtPrimaryKeyIndex, .RowIndex).Value & ";"

                    ' Reads membership type, entry code and phone number for the clicked row's
                    ' Code. With fewer than three values returned, nothing is opened.
                    strMember = pglExcuteScalarLine(Cnn, strSQL)
                    If strMember.Length < 3 Then Exit Sub

                    frmList = New frmList

                    ' The Tag passes a caption and a condition to frmList, separated by a tab. For
                    ' 固定客, the phone number is used as a quoted UserCode; for any other
                    ' membership, the entry code is used unquoted as NewUserCode.
                    Select Case strMember(0)
                        Case "固定客"
                            frmList.Tag = "固定客家族" & vbTab & "UserCode=" & fncDatabaseString(strMember(2), False)

                        Case Else
                            frmList.Tag = "新規客家族" & vbTab & "NewUserCode=" & strMember(1)

                    End Select

                    frmList.ShowDialog(Me)
                    frmList.Dispose()
                    ' The value picked in frmList comes back through this form's Tag. When that
                    ' Tag is non-empty, it replaces the current cell.
                    If Me.Tag.ToString.Length <> 0 Then
                        ' The double-click left the cell in edit mode; ending it first keeps the
                        ' editor's old text from overwriting the picked name.
                        grdList.EndEdit()
                        grdList.CurrentCell.Value = Me.Tag
                        grdList.EndEdit()
                    End If
            End Select
        End With

    End Sub

    'チェックマークをクリックした時に直ぐに保存
    Private Sub grdList_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdList.CurrentCellDirtyStateChanged
        ' Committing at once makes CellValueChanged fire as soon as a check box is clicked,
        ' instead of only when the cell is left.
        If grdList.IsCurrentCellDirty Then
            grdList.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub grdList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.CellValueChanged
        ' Records the row key plus the column's field name and value in that column's slot. A
        ' second change to the same column overwrites the first one.
        usrDataChageRow.lngPrimaryKey = grdList(shtPrimaryKeyIndex, e.RowIndex).Value
        usrDataChageRow.strFiled(e.ColumnIndex) = grdList.Columns(e.ColumnIndex).DataPropertyName
        usrDataChageRow.strValue(e.ColumnIndex) = grdList(e.ColumnIndex, e.RowIndex).Value
    End Sub

    Private Sub grdList_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles grdList.ColumnWidthChanged
        ' Copies a user's width change onto the filter column with the same index. This relies on
        ' both grids having the same column order.
        If blnGridWidthChage = False Then
            grdFilter.Columns(e.Column.Index).Width = e.Column.Width
        End If
    End Sub

    'スクロール位置を合わせる
    Private Sub grdList_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdList.Scroll
        ' The two Scroll handlers mirror the horizontal offset in each direction, so the filter
        ' cells stay above their list columns.
        grdFilter.HorizontalScrollingOffset = grdList.HorizontalScrollingOffset
    End Sub

    Private Sub grdFilter_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFilter.CurrentCellDirtyStateChanged
        With grdFilter
            ' The list's column at the filter's current position decides the filter type. A
            ' CheckMark filter cell opens no text editor, so the change is marked here and applied
            ' at once. Text filters are marked in EditingControlShowing and applied when the
            ' current cell changes.
            If grdList.Columns(.CurrentCellAddress.X).DataPropertyName = "CheckMark" Then
                If grdFilter.IsCurrentCellDirty Then
                    blnDataChage = True
                    subFilterAttch()
                End If
            End If
        End With
    End Sub

    Private Sub grdFilter_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdFilter.EditingControlShowing
        blnDataChage = True
    End Sub

    Private Sub grdFilter_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles grdFilter.Scroll
        grdList.HorizontalScrollingOffset = grdFilter.HorizontalScrollingOffset
    End Sub

    Private Sub grdFilter_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdFilter.CellEnter
        ' Switches the input mode to the one saved for this column as the user enters it.
        grdFilter.ImeMode = usrGrid.shtIMEMode(e.ColumnIndex)
    End Sub

    Private Sub grdFilter_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFilter.CurrentCellChanged
        subFilterAttch()
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Dim frmExport As frmExport

        ' Closes the default instance of the export form, if it is open, before a separate
        ' instance is shown modally.
        My.Forms.frmExport.Close()
        clsCtl.basControlEnabel(Me, False)

        frmExport = New frmExport
        With frmExport
            .Tag = "顧客検索結果"
            .ShowDialog(Me)
        End With

        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOn.Click, cmdOff.Click
        Dim blnCheckMark As Boolean
        Dim strMessage As String
        Dim strSQL As String

        clsCtl.basControlEnabel(Me, False)
        ' cmdOff clears every check; cmdOn, the other button wired here, sets every check.
        blnCheckMark = IIf((TryCast(sender, ToolStripButton).Name) = "cmdOff", False, True)

        strMessage = "総てのチェックを" & IIf(blnCheckMark, "入れます", "外します") & "。よろしいですか"
        Select Case MessageBox.Show(strMessage, strMessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case DialogResult.Yes

                ' Concatenating the Boolean inserts True or False into the SQL. Only rows
                ' belonging to this computer are changed.
                strSQL = "UPDATE T_TempUserSearch SET CheckMark=" & blnCheckMark & " WHERE ComputerName=" _
                        & fncDatabaseString(strComputerName, False) & ";"

                ' A True result from pglExcute is treated as failure here. On success, the filter
                ' is cleared and the grid reloaded, so every row shows the new mark.
                If pglExcute(Cnn, strSQL) Then
                    MessageBox.Show("設定に失敗しました", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    clsList.dgvFilterLineClear(grdFilter)
                    subGridDataSourceSet()
                End If
        End Select

        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdOnryOne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOnryOne.Click
        Dim strSQL As String

        clsCtl.basControlEnabel(Me, False)

        ' Lists only the rows whose Address occurs more than once, grouped together by Address and
        ' ordered by RelationCode within each address. The saved sort is not applied again here.
        strSQL = "SELECT * FROM Q_UserSearchList WHERE Address In (SELECT Address FROM Q_UserSearchList GROUP BY Address HAVING Count(Address)>1) ORDER BY Address, RelationCode;"

        pglCursorOpen(Cnn, strSQL, "Q_UserSearchList", npgDataAdapter, npgDataSet)
        clsList.dgvFilterLineClear(grdFilter)
        clsDataView.dgvFieldNameSet(grdList, npgDataSet.Tables(0))
        grdList.DataSource = npgDataSet.Tables(0)

        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click, cmdPrivew.Click
        Dim varArg() As Object
        Dim shtHokanMode As Short

        ' Pending edits are written first, so the report reads the current data.
        subDatabaseUpdate()

        ' The printer button gives mode 1 and the preview button gives 0. Of the 15 report
        ' arguments, only slot 0 is set: 1 for a Yes answer, 0 for No. Cancel re-enables the form
        ' and returns without printing.
        shtHokanMode = IIf((CType(sender, ToolStripButton).Name) = "cmdPrinter", 1, 0)
        ReDim varArg(0 To 14)

        clsCtl.basControlEnabel(Me, False)

        Select Case MessageBox.Show("「案内状宛名」(連名印刷)をしますか", strMessageCaption & "印刷", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                varArg(0) = 1
            Case DialogResult.No
                varArg(0) = 0
            Case Else
                clsCtl.basControlEnabel(Me, True)
                Exit Sub
        End Select

        basReportPrintCommand(shtHokanMode <> 0, "顧客検索DM", Nothing, Nothing, varArg)

        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub grdList_RowLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdList.RowLeave
        ' Flushing on every row change keeps the pending record limited to a single row.
        If e.RowIndex >= 0 Then
            subDatabaseUpdate()
        End If
    End Sub

    Private Sub cmdChenge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChenge.Click
        Dim strSQL As String

        clsCtl.basControlEnabel(Me, False)
        ' Commits any open edit before the confirmation dialog appears.
        grdList.EndEdit()

        If MessageBox.Show("名前と連名を入れ替えます。よろしいですか", strMessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            clsCtl.basControlEnabel(Me, True)
            Exit Sub
        End If

        ' In one UPDATE, both right-hand sides read the values as they were before the update, so
        ' the two columns are swapped rather than one copied over the other.
        strSQL = "UPDATE T_TempUserSearch SET UserName=GuidanceSendName, GuidanceSendName=UserName WHERE ComputerName=" _
                & fncDatabaseString(strComputerName, False) & ";"

        pglBeginTransaction(Cnn)

        ' A True result means failure and rolls back. Otherwise, the change is committed and the
        ' grid reloaded to show the swapped names.
        If pglExcute(Cnn, strSQL) Then
            pglRollbackTransaction(Cnn)
            MessageBox.Show("入れ替えに失敗しました", strMessageCaption, MessageBoxButtons.OK)
        Else
            pglCommitTransaction(Cnn)
            subGridDataSourceSet()
        End If

        clsCtl.basControlEnabel(Me, True)

    End Sub

End Class

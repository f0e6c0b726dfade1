''' <summary>
''' 担当者登録: the prospective customers (Q_NewUserMenberSetList, layout and size
''' "新規客従業員登録") with their staff member in charge. The rows selected in the list get the
''' staff member entered above at once (T_NewUser.ChageMenberCode) and the list is read again.
''' </summary>
Public Class frmNewUserMenebrSet
    Private clsCtl As New clsControlEnabel
    Private strListName As String = "新規客従業員登録"
    Private usrGrid As clsDataView.usrSplitColumnsTag
    Private shtPrimaryKeyIndex As Short
    Private shtFormIndex As Short
    Private clsList As New clsDataView
    Private npgDataSet As New DataSet
    Private npgDataAdapter As New NpgsqlDataAdapter
    Private blnGridWidthChage As Boolean
    Private blnDataChage As Boolean = False
    Private strCondition As String = ""                 '現在のフィルター条件
    Private clsSearch As New clsSearch
    Private usrMenber As clsSearch.usrMenberTag

    Private Sub subGridInitialize()

        blnGridWidthChage = True

        ' Loads the saved column layout and source table for strListName and returns the split
        ' used for binding.
        Dim shtSplitIndex As Short = fncSplitRead(strListName, usrGrid)

        If usrGrid.strSourceTable > "" Then
            ' The first read has no filter; later reads go through subGridDataSourceSet with
            ' strCondition.
            pglCursorOpen(Cnn, "SELECT * FROM " & usrGrid.strSourceTable & ";", usrGrid.strSourceTable, npgDataAdapter, npgDataSet)

            ' The returned index of the key column is what cmdEntry uses to read prospect codes
            ' from selected rows.
            shtPrimaryKeyIndex = clsList.dgvBoundSingleLineAttch(grdList, npgDataSet.Tables(usrGrid.strSourceTable), False, usrGrid, shtSplitIndex)
            grdList.ReadOnly = True

            clsList.dgvFilterLineAttch(grdFilter, False, usrGrid, shtSplitIndex)
        End If
        ' A rebuilt layout starts without a filter, so the old condition can't refer to missing
        ' columns.
        strCondition = ""

        blnGridWidthChage = False

        ' The returned slot is where the size is saved when the form closes.
        shtFormIndex = fncFormSizeRecovery(strListName, Me)

    End Sub

    Private Sub subGridDataSourceSet()

        Me.Cursor = Cursors.WaitCursor

        If usrGrid.strSourceTable > "" Then
            ' strCondition is added as the WHERE text; an empty condition reads the whole source.
            pglCursorOpen(Cnn, "SELECT * FROM " & usrGrid.strSourceTable & IIf(strCondition.Length, " Where " & strCondition, "") & ";", usrGrid.strSourceTable, npgDataAdapter, npgDataSet)
            grdList.DataSource = npgDataSet.Tables(usrGrid.strSourceTable)

            ' The saved sort column and direction are applied again after each read.
            If usrGrid.strSortCaption.Length Then
                grdList.Sort(grdList.Columns(usrGrid.shtSortIndex), IIf(usrGrid.strSortClass = "ASC", System.ComponentModel.ListSortDirection.Ascending, System.ComponentModel.ListSortDirection.Descending))
            End If
        End If

        Me.Cursor = Cursors.Default

    End Sub

#Region "イベントプロシージャ"

    Private Sub cmdFilterOff_Click(sender As Object, e As EventArgs) Handles cmdFilterOff.Click
        'フィルター解除
        clsList.dgvFilterLineClear(grdFilter)
        strCondition = ""
        subGridDataSourceSet()
    End Sub

    Private Sub cmdGridSet_Click(sender As Object, e As EventArgs) Handles cmdGridSet.Click
        Using setup As New frmSplitSetup
            setup.Tag = strListName
            setup.ShowDialog(Me)
        End Using
        ' Rebuilding applies the layout just edited in frmSplitSetup.
        subGridInitialize()
    End Sub

    ''' <summary>
    ''' Code 0 takes the staff member off the selected rows.
    ''' </summary>
    Private Sub cmdEntry_Click(sender As Object, e As EventArgs) Handles cmdEntry.Click

        ' A blank code becomes 0, which takes the staff member off the selected rows.
        Dim intCode As Integer = CInt(fncNumericConvert(txtChageMenberCode.inpExValue))
        Dim strMessage As String = ""

        If grdList.SelectedRows.Count = 0 Then
            strMessage = "登録する行を選択してください"
        ElseIf intCode <> 0 AndAlso clsSearch.fncMenberSearch(intCode, usrMenber) Then
            strMessage = "担当者が登録されていません"
        End If
        If strMessage.Length Then
            MessageBox.Show(strMessage, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show("選択した" & grdList.SelectedRows.Count & "件の担当者を登録します。よろしいですか", Me.Text,
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        ' Prospect codes are read from the key column of each selected row.
        Dim intUserCode() As Integer = grdList.SelectedRows.Cast(Of DataGridViewRow).Select(Function(row) CInt(row.Cells(shtPrimaryKeyIndex).Value)).ToArray

        Call clsCtl.basControlEnabel(Me, False)
        Call pglBeginTransaction(Cnn)
        ' All selected prospects are updated in one statement using PostgreSQL ANY over the code
        ' array; a True result means an error and rolls back.
        If pglParameterExcute("UPDATE T_NewUser SET ChageMenberCode=@p0, EditDate=@p1, EditUser=@p2 WHERE NewUserCode=ANY(@p3);", intCode, Now, strComputerName, intUserCode) Then
            Call pglRollbackTransaction(Cnn)
        Else
            Call pglCommitTransaction(Cnn)
            ' Reloading keeps the current filter and shows the new staff names.
            subGridDataSourceSet()
        End If
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub txtChageMenberCode_inpExClick(sender As Object, e As EventArgs) Handles txtChageMenberCode.inpExClick
        Using frmChildTmp As New frmList()
            frmChildTmp.Tag = "従業員"
            Call frmChildTmp.ShowDialog(Me)
        End Using
        If Me.Tag.ToString.Length Then
            txtChageMenberCode.inpExValue = Me.Tag
            ' Calling Validated refreshes the name label for the code just picked.
            txtChageMenberCode_Validated(sender, e)
        End If
    End Sub

    Private Sub txtChageMenberCode_Validated(sender As Object, e As EventArgs) Handles txtChageMenberCode.Validated
        lblChageMenberName.Text = IIf(clsSearch.fncMenberSearch(fncNumericConvert(txtChageMenberCode.inpExValue), usrMenber), "", usrMenber.strMenberName)
    End Sub

    Private Sub frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'サイズと位置を記録
        basFormSizeMemorySave(Me, shtFormIndex, strListName)
    End Sub

    Private Sub frm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Only typing in a grid text editor marks the filter as edited; grdList is read-only, so
        ' this is the filter row.
        If TypeName(ActiveControl) = "DataGridViewTextBoxEditingControl" Then blnDataChage = True
    End Sub

    Private Sub frm_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        usrMenber.Initialize()
        Call basInpexControlInvalidCharacterSet(Me)
        lblChageMenberName.Text = ""
        subGridInitialize()
        ' Lays out the two grids once before the form is shown.
        frm_FormResize(sender, e)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub frm_FormResize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        grdFilter.Width = Me.ClientSize.Width
        With grdList
            ' The list sits directly under the one-row filter grid and fills the rest of the
            ' window.
            .Top = (grdFilter.Top + grdFilter.Height)
            .Height = (Me.ClientSize.Height - .Top)
            .Width = (Me.ClientSize.Width)
        End With

    End Sub

    Private Sub grdList_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles grdList.ColumnWidthChanged
        ' The guard stops width syncing while columns are built; afterwards each filter column
        ' follows its list column.
        If blnGridWidthChage = False Then grdFilter.Columns(e.Column.Index).Width = e.Column.Width
    End Sub

    Private Sub grdList_Scroll(sender As Object, e As ScrollEventArgs) Handles grdList.Scroll
        ' Horizontal scrolling is mirrored in both directions so filter cells stay above their
        ' columns.
        grdFilter.HorizontalScrollingOffset = grdList.HorizontalScrollingOffset
    End Sub

    Private Sub grdFilter_Scroll(sender As Object, e As ScrollEventArgs) Handles grdFilter.Scroll
        grdList.HorizontalScrollingOffset = grdFilter.HorizontalScrollingOffset
    End Sub

    Private Sub grdFilter_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdFilter.CellEnter
        ' Each filter column uses the IME mode saved for that column.
        grdFilter.ImeMode = usrGrid.shtIMEMode(e.ColumnIndex)
    End Sub

    ''' <summary>
    ''' As in frmList: leaving an edited filter cell reads the list again with all filter cells.
    ''' </summary>
    Private Sub grdFilter_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdFilter.CurrentCellChanged

        ' CurrentCell can be Nothing while the grid is rebuilt; nothing is filtered then.
        If grdFilter.CurrentCell Is Nothing Then Exit Sub
        ' Ends the edit so the typed text is in the cell value read below.
        grdFilter.EndEdit()

        If blnDataChage Then
            Dim strFilter As String
            Dim strWhere As String = ""
            Dim blnFilterError As Boolean = False
            For shtCol As Short = 0 To grdFilter.Columns.Count - 1
                strFilter = fncStringConvert(grdFilter(shtCol, 0).Value)
                If strFilter.Length Then
                    strFilter = clsList.subBuildFilterExpression(shtCol, strFilter, usrGrid)
                    ' An empty result means the text could not be turned into a condition; the
                    ' loop stops and the old condition stays.
                    If strFilter.Length < 1 Then blnFilterError = True : Exit For
                    ' Filled filter cells are joined with AND, so two filled columns must both
                    ' match.
                    strWhere &= IIf(strWhere.Length, " AND ", "") & strFilter
                End If
            Next

            If Not blnFilterError Then
                strCondition = strWhere
                subGridDataSourceSet()
            Else
                MessageBox.Show("検索文字に誤りがあります", "フィルター検索", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' Cleared even after an error, so the same text is not checked again until something new
        ' is typed.
        blnDataChage = False

    End Sub

#End Region

End Class

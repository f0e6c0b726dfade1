''' <summary>
''' Edits the consumption tax rate calendar as a grid of start date, end date and whole-number
''' percent, read from and written back to T_TaxCalender. On load the grid is filled from the table
''' and only then are change handlers attached, so loading itself never marks the screen as changed.
''' Control handlers, grid edits, delete and insert all set blnDataChanged; grid edits count only
''' when the cell text differs from the snapshot in usrKsGridFluge taken as the cell was entered. On
''' closing, subDataSave asks whether to save and replaces the whole table in one transaction. A
''' failed save or a cancel keeps the form open. Rates are stored as fractions and shown multiplied
''' by 100.
''' </summary>
Public Class frmTaxCalender
    Dim clsCtl As New clsControlEnabel                             '入力コントロール有効無効クラス
    Dim strMessageCaption As String = "消費税率設定"
    Dim usrGrid As clsDataView.usrSplitColumnsTag
    ''' <summary>
    ''' True once anything on screen differs from what was loaded; while False, closing skips the
    ''' save prompt entirely.
    ''' </summary>
    Dim blnDataChanged As Boolean = False
    ''' <summary>
    ''' Holds the focused cell's row, column and starting text for change detection, plus
    ''' blnMouseDownEvent, a one-shot request for the next grid MouseDown to end any drag or resize
    ''' and drop focus.
    ''' </summary>
    Dim usrKsGridFluge As clsDataView.usrKsGridEventTag
    Dim clsList As New clsDataView

#Region " ユーザー記述 "

    ''' <summary>
    ''' Walks the control tree and hooks every edit event to the change flag, descending only into
    ''' GroupBox, TabControl and TabPage containers. Each call adds handlers again, so running it
    ''' twice would attach duplicates.
    ''' </summary>
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        Dim ctl As Object
        For Each ctl In objForm.Controls
            If TypeOf ctl Is InputEx.InputEx Then
                AddHandler CType(ctl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is TextBox Then
                AddHandler CType(ctl, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is CheckBox Then
                AddHandler CType(ctl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is ComboBox Then
                AddHandler CType(ctl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is RadioButton Then
                AddHandler CType(ctl, RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctl Is EvrenexSolutions.KsGrid.KsGrid Then
                AddHandler CType(ctl, EvrenexSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                AddHandler CType(ctl, EvrenexSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated
            ElseIf TypeOf ctl Is GroupBox Or TypeOf ctl Is TabControl Or TypeOf ctl Is TabPage Then
                subFormControlEventsAdd(ctl)
            End If
        Next
    End Sub

    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnDataChanged = True
    End Sub

    Private Sub Grid_EditerValidated(ByVal sender As Object, ByVal e As System.EventArgs, _
                                     ByVal CellType As EvrenexSolutions.KsGrid.CellTypes)
        ' Uses the stored focused cell rather than sender: a snapshot of "8" and a cell now
        ' reading "10" marks a change, while retyping "8" does not.
        If usrKsGridFluge.strCellValue <> fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If
    End Sub

    Private Function subDataSaveCheck() As DialogResult
        ' Focus leaves the grid before the flag is read, so an edit still open in a cell is dealt
        ' with first.
        ksgList.SetNoFocus()

        If blnDataChanged = False Then
            Return DialogResult.Ignore
        End If
        Using frm As New frmSave()
            frm.Tag = vbTab & "True" & vbTab & "False"
            subDataSaveCheck = frm.ShowDialog(Me)
        End Using


    End Function

    ''' <summary>
    ''' Returns OK or Retry for FormClosing. Only the frmSave result OK writes to the database; the
    ''' write is a full replace, with all rows deleted and then the grid inserted row by row.
    ''' </summary>
    Private Function subDataSave() As DialogResult
        Dim blnErrorFlug As Boolean
        Dim strSQL As String
        Dim shtCurRow As Short

        subDataSave = subDataSaveCheck()

        If subDataSave = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Call pglBeginTransaction(Cnn)

            strSQL = "DELETE FROM T_TaxCalender;"
            ' pglExcute returns True on failure, so blnErrorFlug stays False while every statement
            ' succeeds.
            blnErrorFlug = pglExcute(Cnn, strSQL)

            If Not blnErrorFlug Then

                With ksgList
                    For shtCurRow = .FixedRows To .Rows - 1
                        ' Rows lacking a valid date in either column 1 or column 2 are skipped
                        ' without warning, so blank trailing rows add nothing.
                        If IsDate(.Cell(shtCurRow, 1).Value) And IsDate(.Cell(shtCurRow, 2).Value) Then
                            ' The percent is stored as a fraction: 10 in column 3 is written as
                            ' 0.1.
                            strSQL = "INSERT INTO T_TaxCalender(StartDate, EndDate, TaxPercent) VALUES (" & _
                                fncDatabaseDate(0, .Cell(shtCurRow, 1).Value) & ", " & _
                                fncDatabaseDate(0, .Cell(shtCurRow, 2).Value) & ", " & _
                                fncNumericConvert(.Cell(shtCurRow, 3).Value) / 100 & ");"

                            blnErrorFlug = pglExcute(Cnn, strSQL)
                            If blnErrorFlug Then Exit For
                        End If
                    Next
                End With
            End If

            ' Any failure, in the delete or in any insert, rolls back everything, so the table
            ' never keeps half a save.
            If blnErrorFlug Then
                Call pglRollbackTransaction(Cnn)
                subDataSave = DialogResult.Retry
            Else
                Call pglCommitTransaction(Cnn)
            End If
            Me.Cursor = Cursors.Default
        End If
        ' A failed save and キャンセル (Cancel) become Retry, which keeps the form open; every other
        ' result becomes OK, including Ignore for an unchanged screen.
        subDataSave = IIf(subDataSave = DialogResult.Retry OrElse subDataSave = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK)

    End Function

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Retry means the transaction was rolled back or the user chose キャンセル, so closing is
        ' cancelled and the user keeps the entered data.
        If subDataSave() = DialogResult.Retry Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim strControlName As String = Me.ActiveControl.ProductName
        Select Case e.KeyCode

            Case Keys.Enter
                e.Handled = False
                ' Enter moves to the next control, except inside the grid, the NewInput control or
                ' an unnamed control, where the key is left for that control to handle.
                If strControlName <> "KsGrid" AndAlso strControlName <> "NewInput" AndAlso Me.ActiveControl.Name <> "" Then
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If

        End Select
    End Sub

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strSQL As String
        Dim shtCurRow As Short

        Me.Cursor = Cursors.WaitCursor

        ' Grid columns 1 to 3 take usrGrid entries 0 to 2, which is why cells are addressed from
        ' column 1 here and in saving.
        usrGrid.Initialize(3)
        usrGrid.Add(0, "開始日付", "StartDate", "Date", 10, "yyyy/MM/dd", 3, 7, 0, False, 16, Nothing)
        usrGrid.Add(1, "終了日付", "EndDate", "DateTime", 10, "yyyy/MM/dd", 3, 7, 0, False, 16, Nothing)
        usrGrid.Add(2, "税率(%)", "TaxPercent", "Int32", 2, "##", 3, 5, 0, False, 64, Nothing)
        Call clsList.KsGridSingleLineAttch(ksgList, 10, True, usrGrid, False)
        Call clsList.basKsGridClear(ksgList)


        strSQL = "SELECT * FROM T_TaxCalender ORDER BY StartDate;"

        Using dst As New DataSet
            Using adp As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "T_TaxCalender", adp, dst)
                With dst.Tables(0)
                    For shtCurRow = 0 To .Rows.Count - 1
                        ' Rows start below the grid's fixed rows, ordered by StartDate; dates are
                        ' shown in the current culture's short date format.
                        ksgList.Cell(shtCurRow + ksgList.FixedRows, 1).Value = CDate(.Rows(shtCurRow).Item("StartDate")).ToShortDateString
                        ksgList.Cell(shtCurRow + ksgList.FixedRows, 2).Value = CDate(.Rows(shtCurRow).Item("EndDate")).ToShortDateString
                        ' Stored fractions become whole percents for display: 0.08 shows as 8.
                        ksgList.Cell(shtCurRow + ksgList.FixedRows, 3).Value = .Rows(shtCurRow).Item("TaxPercent") * 100
                    Next
                End With
            End Using
        End Using


        ' Handlers are attached only after the grid has been filled, so loaded values do not raise
        ' the change flag.
        Call subFormControlEventsAdd(Me)

        With ksgList
            .Draw()
            .SetFocus(1, 1, True)
        End With
        usrKsGridFluge.Initialize()
        ' Cleared again in case anything during setup already set it.
        Me.blnDataChanged = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' The flag is consumed on first use, so only the click right after a message box or button
        ' action finishes the drag and resize and drops focus.
        If usrKsGridFluge.blnMouseDownEvent = True Then
            usrKsGridFluge.blnMouseDownEvent = False
            With Me.ksgList
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub

    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        usrKsGridFluge.blnDataChangeFluge = False
        usrKsGridFluge.shtCellRow = ksgList.Focusing.Row
        usrKsGridFluge.shtCellCol = ksgList.Focusing.Col
        ' Row 0 and column 0 are excluded from the snapshot; an earlier snapshot value is then
        ' kept as it was.
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub

    ''' <summary>
    ''' Runs before focus leaves a cell; e.Cancel keeps the user in the cell. Empty text always
    ''' passes.
    ''' </summary>
    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        Dim strText As String
        Dim strErrorMsg As String

        With ksgList
            strErrorMsg = ""
            strText = fncStringConvert(.Focusing.EditerTextBox.Text)
            If strText.Length = 0 Then Exit Sub
            Select Case .Focusing.Col
                Case 1, 2
                    If IsDate(strText) = False Then
                        strErrorMsg = "日付が正しくありません"
                    End If
                Case 3
                    ' At most two characters and numeric: "10" passes; "100" and "8.5" fail.
                    If strText.Length > 2 OrElse IsNumeric(strText) = False Then
                        strErrorMsg = "税率が正しくありません"
                    End If
            End Select


            If strErrorMsg.Length <> 0 Then
                e.Cancel = True
                usrKsGridFluge.blnMouseDownEvent = True
                MessageBox.Show(strErrorMsg, strMessageCaption,
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The bad text is cleared and the editor reopened, so the user retypes in the same
                ' cell.
                .Focusing.EditerTextBox.Clear()
                .Focusing.EditerTextBox.Show()
                .Focusing.EditerTextBox.Focus()
            Else
                e.Cancel = False
            End If
        End With
    End Sub


    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        ' Controls stay disabled and the form recoloured while the confirmation is open; the
        ' default button is No.
        Call clsCtl.basControlEnabel(Me, False)
        Call basFormColorChange(Me, "Delete")
        usrKsGridFluge.blnMouseDownEvent = True
        If MessageBox.Show("画面データが削除されます。よろしいですか", strMessageCaption & "削除", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            ' Only the grid is cleared; the table itself is emptied on the next successful save.
            Call clsList.basKsGridClear(ksgList)
            blnDataChanged = True
        End If
        Call basFormColorChange(Me, "Nomal")
        Call clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdDeleteLine_Click(sender As Object, e As EventArgs) Handles cmdDeleteLine.Click
        Call clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        ' Only a True result from the line command marks the screen as changed.
        If clsList.KsGridLineDeleteCommand(ksgList, Me.Tag, 1) Then blnDataChanged = True
        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdLineInsert_Click(sender As Object, e As EventArgs) Handles cmdLineInsert.Click
        Call clsCtl.basControlEnabel(Me, False)
        usrKsGridFluge.blnMouseDownEvent = True
        ' Unlike line delete, this passes the form's Text rather than its Tag.
        If clsList.KsGridLineInstertCommand(ksgList, Me.Text, 1) Then blnDataChanged = True
        Call clsCtl.basControlEnabel(Me, True)
    End Sub


#End Region

End Class

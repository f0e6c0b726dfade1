' A settings form for the table layout named by the form's Tag: twenty column slots, each a
' caption and a display width, plus a sort field, a sort order and a block column count. On load,
' fncSplitCaptionComboSet fills usrSetupGrid with every available column definition, and
' fncSplitRead fills usrFileSplit with the saved layout, which is then shown in the grid. On
' closing, the frmSave dialog decides the outcome. OK rebuilds usrFileSplit from the grid through
' subGridToBufferTransfer and writes it with basSplitWrite, and Cancel keeps the form open.
Imports KamoyaSolutions.KsGrid
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class frmSplitSetup
#Region " 宣言 "
    Private strMessageCaption As String
    Private clsGrid As clsDataView = New clsDataView()

    ' ユーザー定義変数
    Private usrGrid As clsDataView.usrSplitColumnsTag
    Private usrFileSplit As clsDataView.usrSplitColumnsTag
    Private usrSetupGrid As clsDataView.usrSplitColumnsTag
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    Private clsList As clsDataView = New clsDataView
#End Region

#Region " フォームドロード "
    ''' <summary>
    ''' Rebuilds every slot of usrFileSplit from the grid by looking up each row's caption in
    ''' usrSetupGrid. For example, if row 3 holds the caption found at index 5, slot 2 takes entry
    ''' 5's field, type, format and other attributes, but takes its width from row 3's second
    ''' column.
    ''' </summary>
    Private Sub subGridToBufferTransfer()
        Dim intI As Short
        Dim intJ As Short

        ' The source table and the key field always come from the setup definitions, not from the
        ' saved file.
        usrFileSplit.strSourceTable = usrSetupGrid.strSourceTable
        usrFileSplit.strPrimaryKeyField = usrSetupGrid.strPrimaryKeyField

        For intI = 0 To 19
            ' Grid data rows start at 1, so slot intI is read from row intI+1. A blank or unknown
            ' caption gives -1.
            intJ = Array.IndexOf(usrSetupGrid.strCaption, ksgList.Values.ValueString(intI + 1, 1))

            ' An unmatched row becomes an empty slot with zeroed numbers, so clearing a row in the
            ' grid removes that column when saved.
            If intJ < 0 Then
                usrFileSplit.strCaption(intI) = ""
                usrFileSplit.strFields(intI) = ""
                usrFileSplit.strDataType(intI) = ""
                usrFileSplit.shtWidth(intI) = 0
                usrFileSplit.strFormat(intI) = ""
                usrFileSplit.shtAlignment(intI) = 0
                usrFileSplit.shtControl(intI) = 0
                usrFileSplit.blnControlLock(intI) = False
                usrFileSplit.sngDataLength(intI) = 0
                usrFileSplit.shtIMEMode(intI) = 0
                usrFileSplit.strDropdownList(intI) = ""
            Else
                usrFileSplit.strCaption(intI) = usrSetupGrid.strCaption(intJ)
                usrFileSplit.strFields(intI) = usrSetupGrid.strFields(intJ)
                usrFileSplit.strDataType(intI) = usrSetupGrid.strDataType(intJ)
                usrFileSplit.shtWidth(intI) = CType(basUtility.fncNumericConvert(ksgList.Values.ValueString(intI + 1, 2)), Short)
                usrFileSplit.strFormat(intI) = usrSetupGrid.strFormat(intJ)
                usrFileSplit.shtAlignment(intI) = usrSetupGrid.shtAlignment(intJ)
                usrFileSplit.shtControl(intI) = usrSetupGrid.shtControl(intJ)
                usrFileSplit.blnControlLock(intI) = usrSetupGrid.blnControlLock(intJ)
                usrFileSplit.sngDataLength(intI) = usrSetupGrid.sngDataLength(intJ)
                usrFileSplit.shtIMEMode(intI) = usrSetupGrid.shtIMEMode(intJ)
                usrFileSplit.strDropdownList(intI) = usrSetupGrid.strDropdownList(intJ)
            End If
        Next

        ' The sort index is a position among the rebuilt slots, not in usrSetupGrid, so it follows
        ' the grid's row order.
        intJ = Array.IndexOf(usrFileSplit.strCaption, Me.cboSortField.Text)

        ' The length test matters because IndexOf with an empty text could match an empty slot and
        ' point the sort at a blank column.
        If intJ < 0 OrElse Me.cboSortField.Text.Length = 0 Then
            usrFileSplit.strSortCaption = ""
            usrFileSplit.strSortClass = ""
            usrFileSplit.shtSortIndex = -1
        Else
            usrFileSplit.strSortCaption = cboSortField.Text
            usrFileSplit.shtSortIndex = intJ

            ' Any condition text other than "降順" is saved as ASC.
            usrFileSplit.strSortClass = IIf(Me.cboSortCondition.Text = "降順", "DESC", "ASC")
        End If

        usrFileSplit.shtBlockColumn = Me.numBlockColumn.Value
    End Sub

    Private Sub frm_FormClosing(ByVal sender As System.Object,
                                ByVal e As System.Windows.Forms.FormClosingEventArgs
                                ) Handles MyBase.FormClosing

        Dim dlg As Windows.Forms.DialogResult

        ksgList.SetNoFocus()

        Using frm As Form = New frmSave
            frm.Tag = vbTab & "True" & vbTab & "False"
            dlg = frm.ShowDialog(Me)
        End Using

        ' Only OK writes the file. Cancel blocks the close, and any other result closes without
        ' saving.
        Select Case dlg

            Case Windows.Forms.DialogResult.OK  ' 上書きの場合
                ' グリッドのデータを構造体に送る
                subGridToBufferTransfer()

                ' 構造体からのファイル書き込み
                basSplitWrite(Me.Tag, usrFileSplit)

            Case Windows.Forms.DialogResult.Cancel    ' 中止の場合

                e.Cancel = True
        End Select

    End Sub

    Private Sub frm_FormLoad(ByVal sender As System.Object,
                             ByVal e As System.EventArgs
                             ) Handles MyBase.Load

        Dim shtI As Short
        Dim strDropdown As String

        Me.Cursor = Cursors.WaitCursor

        ' Used as the title of validation error messages.
        strMessageCaption = "表設の設定(" & Me.Tag & ")"

        ' KsGridの初期設定
        usrKsGridFluge.Initialize()

        ' 分割ファイル用のコンボボックスに表示するデータを読込む
        usrSetupGrid = fncSplitCaptionComboSet(Me.Tag)

        strDropdown = ""

        Me.cboSortField.Items.Clear()

        ' Builds a pipe-separated list of all captions for the grid's caption dropdown, and fills
        ' the sort combo box with the same captions. Entering that combo box later replaces these
        ' items.
        For shtI = 0 To usrSetupGrid.strCaption.Length - 1
            strDropdown = strDropdown & IIf(strDropdown.Length <> 0, "|", "") & usrSetupGrid.strCaption(shtI)
            Me.cboSortField.Items.Add(usrSetupGrid.strCaption(shtI))
        Next

        basComboboxItemSet(Me.cboSortCondition, -1, "昇順", "降順")

        ' グリッドの初期設定
        usrGrid.Initialize(2)
        usrGrid.Add(0, "項目名", "Caption", "String", 1, "", 3, 20, 1, False, clsDataView.Alignment.Left, strDropdown)
        usrGrid.Add(1, "表示幅", "Value", "Int32", 3, "###", 3, 10, 0, False, clsDataView.Alignment.Right)

        ' Attaches the two-column definition to the grid with 20 data rows, one per slot.
        clsGrid.KsGridSingleLineAttch(ksgList, 20, True, usrGrid)

        ' 構造体へのファイル読み込み
        fncSplitRead(Me.Tag, usrFileSplit)

        ' 構造体のデータをグリッドへ表示

        For shtI = 0 To 19
            ' Row r shows slot r-1, the reverse of the mapping used when saving.
            Me.ksgList.Values.ValueString(shtI + 1, 1) = usrFileSplit.strCaption(shtI)
            Me.ksgList.Values.ValueString(shtI + 1, 2) = usrFileSplit.shtWidth(shtI)
        Next shtI

        Me.cboSortField.Text = usrFileSplit.strSortCaption
        ' Any saved class other than "DESC", including an empty one, shows as ascending.
        Me.cboSortCondition.Text = IIf(usrFileSplit.strSortClass = "DESC", "降順", "昇順")
        Me.numBlockColumn.Value = usrFileSplit.shtBlockColumn

        ' For these two ledger tags the sort controls are disabled. The loaded sort values still
        ' stay in the controls and are written back on save.
        Select Case Me.Tag

            Case "売上元帳", "仕入元帳"
                Me.cboSortField.Enabled = False
                Me.cboSortCondition.Enabled = False

            Case Else
                Me.cboSortField.Enabled = True
                Me.cboSortCondition.Enabled = True
        End Select

        ksgList.Draw()
        Me.Text = "表設定" & "(" & Me.Tag & ")"

        Me.Cursor = Cursors.Default

    End Sub
#End Region

#Region " KsGridイベント "
    Private Sub ksgList_MouseDown(sender As Object,
                                  e As KamoyaSolutions.KsGrid.CellMouseEventArgs
                                  ) Handles ksgList.MouseDown

        ' The flag is set only by the line insert and delete buttons. It makes the next mouse-down
        ' on the grid end any drag or column resize and clear focus, once per click.
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False

            With Me.ksgList
                .Mouse.Drag.Finish()

                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If
    End Sub

#End Region

#Region " KsGridイベント "
    Private Sub ksg_BeforeCellChange(sender As Object,
                                     e As CellChangeEventArgs
                                    ) Handles ksgList.BeforeCellChange
        Dim strMsg As String = ""
        Dim strText As String

        With e
            .Cancel = False

            ' Only the cell being left is checked, and only column 2, the width, is validated. Its
            ' length limit is taken from usrGrid at index LastCol-1, so leaving any row's column 2
            ' uses usrGrid.sngDataLength(1).
            If .LastRow >= 0 And .LastCol >= 0 Then
                strText = clsList.fncCurrentCellValueGet(Me.ksgList, .LastCol, usrGrid)
                If Not strText.Length = 0 Then
                    Select Case .LastCol

                        Case 2
                            strMsg = basUtility.fncInputTextCheck(0, strText, usrGrid.sngDataLength(.LastCol - 1))
                    End Select
                End If

                ' On an error the message is shown and the move is cancelled, so the user stays in
                ' the invalid cell.
                If strMsg.Length <> 0 Then
                    clsList.basCurrentCellValueError(Me.ksgList, usrKsGridFluge, strMsg, strMessageCaption, .LastRow, .LastCol, usrGrid)
                    e.Cancel = True
                End If
            End If
            ' エディット・リーブイベントのキャンセル状態を保存
            usrKsGridFluge.blnEditerLeaveEvent = e.Cancel
        End With

    End Sub
#End Region

#Region " ボタンイベント "
    'ユーザー定義値行の削除
    Private Sub cmdLineDelete_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles cmdLineDelete.Click

        ' Arms the one-time cleanup in ksgList_MouseDown for the grid's next mouse-down.
        usrKsGridFluge.blnMouseDownEvent = True

        clsGrid.KsGridLineDeleteCommand(Me.ksgList, "表設の設定(" & Me.Tag & ")", 1)
    End Sub

    'ユーザー定義行挿入
    Private Sub cmdLineInsert_Click(ByVal sender As Object, _
                                    ByVal e As System.EventArgs _
                                    ) Handles cmdLineInsert.Click

        ' Same cleanup flag as the delete button, set before the insert runs.
        usrKsGridFluge.blnMouseDownEvent = True
        clsGrid.KsGridLineInstertCommand(Me.ksgList, "表設の設定(" & Me.Tag & ")", 1)

    End Sub
#End Region

#Region " デラックスセル並換え項目 "
    ''' <summary>
    ''' Refills the sort choices with the captions currently entered in the grid, skipping blank
    ''' rows. Captions removed from the grid therefore stop being offered, unlike the full list
    ''' loaded at start.
    ''' </summary>
    Private Sub cboSortField_Enter(ByVal sender As Object,
                                  ByVal e As System.EventArgs
                                  ) Handles cboSortField.Enter
        Dim shtI As Short

        With Me.cboSortField
            .Items.Clear()

            For shtI = 1 To ksgList.Rows - 1
                If Me.ksgList.Values.ValueString(shtI, 1).Length <> 0 Then
                    .Items.Add(Me.ksgList.Values.ValueString(shtI, 1))
                End If
            Next shtI
        End With
    End Sub
#End Region

End Class

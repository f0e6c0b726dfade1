' Marks the sales slip as changed whenever the user edits an input. subFormControlEventsAdd walks
' a control collection and attaches handlers, so that text, check, combo and radio changes set
' blnDataChanged through Control_TextChanged. Grid editor leave and checked-change events go to
' Grid_EditerValidated instead. That handler sets blnDataChanged, and the grid helper's own change
' flag, only when the cell at the stored row and column differs from the stored cell value. Group
' boxes, tab controls and tab pages are searched recursively so that nested inputs are covered.
Partial Public Class frmSalesSlip
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    '　機能：データ変更通知呼出処理
    '　引数：objForm ：フォーム
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)

        ' Typed as Object because the same parameter receives the form and, through recursion,
        ' container controls.
        Dim objCtl As Object

        'すべてのコントロールに変更イベントを追加
        For Each objCtl In objForm.Controls

            ' The first matching branch wins, so each control gets handlers from one branch only;
            ' InputEx is tested before TextBox.
            If TypeOf objCtl Is InputEx.InputEx Then

                AddHandler CType(objCtl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged

            ElseIf TypeOf objCtl Is TextBox Then

                AddHandler CType(objCtl, TextBox).TextChanged, AddressOf Control_TextChanged

            ElseIf TypeOf objCtl Is CheckBox Then

                AddHandler CType(objCtl, CheckBox).CheckedChanged, AddressOf Control_TextChanged

            ElseIf TypeOf objCtl Is ComboBox Then

                AddHandler CType(objCtl, ComboBox).TextChanged, AddressOf Control_TextChanged

            ElseIf TypeOf objCtl Is RadioButton Then

                AddHandler CType(objCtl, RadioButton).CheckedChanged, AddressOf Control_TextChanged

            ElseIf TypeOf objCtl Is EvrenexSolutions.KsGrid.KsGrid Then

                ' Grid events carry an extra CellType argument, so they use a handler that
                ' compares cell values instead of flagging on every event.
                AddHandler CType(objCtl, EvrenexSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                AddHandler CType(objCtl, EvrenexSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated

            ElseIf TypeOf objCtl Is GroupBox _
                Or TypeOf objCtl Is TabControl _
                Or TypeOf objCtl Is TabPage Then

                ' Only these three container types are searched, so inputs inside any other
                ' container get no handler.
                Call subFormControlEventsAdd(objCtl)
            End If
        Next

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：データ変更通知処理
    '　引数：sender　：イベント発生オブジェクト
    '　　　　e       : イベントパラメータ
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub Control_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'データ変更通知設定
        blnDataChanged = True

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：データグリッドユーザーコントロ－ルデータ変更通知処理
    '　引数：sender　：イベント発生オブジェクト
    '　　　　e       : イベントパラメータ
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub Grid_EditerValidated(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal CellType As EvrenexSolutions.KsGrid.CellTypes)

        'データ入力が変わった場合
        If usrKsGridFluge.strCellValue <> basUtility.fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then

            'データ変更通知設定
            blnDataChanged = True

            'データ変更
            usrKsGridFluge.blnDataChangeFluge = True

        End If

    End Sub

End Class

''' <summary>
''' 入金・仕入・支払・在庫伝票の共通処理。SQLの値はパラメータで渡す(basParameterSQL)。
''' </summary>
Module basSlip

    '入出金区分名(shtBase=0:入金 10:支払)。添字+shtBaseが区分コード
    Public Function fncClassNameGet(ByVal shtBase As Short) As String()
        ' There are ten slots, 0 to 9. A code with no T_ClassItem row leaves its slot as Nothing.
        ' For example, shtBase 10 with ClassCode 13 fills strName(3).
        Dim strName(9) As String
        ' @p0 is used at both ends of the range, so the query reads shtBase through shtBase + 9.
        For Each drClass As DataRow In fncParameterTableGet("SELECT ClassCode, ClassName FROM T_ClassItem WHERE ClassCode BETWEEN @p0 AND @p0 + 9;", CInt(shtBase)).Rows
            strName(CInt(drClass("ClassCode")) - shtBase) = drClass("ClassName").ToString
        Next
        Return strName
    End Function

    '締日(0は月末)からその日付の締め日を得る
    Public Function fncSlipDemandDate(ByVal objDate As Object, ByVal shtDemandDay As Short) As Date
        ' Any day below 1 becomes 31 before fncDemandDateMake is called, so 0 becomes 31 while 20
        ' stays 20.
        Return fncDemandDateMake(CDate(objDate), CShort(IIf(shtDemandDay < 1, 31, shtDemandDay)))
    End Function

    '保存確認の結果を保存処理の分岐に: OK=保存 Retry=画面に留まる Ignore=保存せずに続ける
    Public Function fncSlipSaveAnswer(ByVal dlgResult As DialogResult) As DialogResult
        ' Cancel is handled like Retry, so dismissing the question keeps the screen open. Any
        ' other answer, such as No, continues without saving.
        Select Case dlgResult
            Case DialogResult.OK
                Return DialogResult.OK
            Case DialogResult.Cancel, DialogResult.Retry
                Return DialogResult.Retry
            Case Else
                Return DialogResult.Ignore
        End Select
    End Function

    'Enterキーで次のコントロールへ(KsGridとInputExは自分で処理する)
    Public Sub basSlipEnterKey(ByVal frm As Form, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter OrElse frm.ActiveControl Is Nothing Then Exit Sub
        ' ProductName is the product of the control's assembly, so this matches by the library
        ' that defines the control rather than by its type.
        Select Case frm.ActiveControl.ProductName
            Case "KsGrid", "NewInput"
            Case Else
                ' Controls with an empty Name are not moved from. SelectNextControl goes forward
                ' through tab stops, including nested ones, and wraps at the end.
                If frm.ActiveControl.Name <> "" Then frm.SelectNextControl(frm.ActiveControl, True, True, True, True)
        End Select
    End Sub

    '明細グリッド: フォーカスを受けたセルの値を覚える(AfterCellChange)
    Public Sub basSlipGridCellGet(ByVal ksg As EvrenexSolutions.KsGrid.KsGrid, ByRef usrKsGridFluge As clsDataView.usrKsGridEventTag)
        usrKsGridFluge.shtCellRow = CShort(ksg.Focusing.Row)
        usrKsGridFluge.shtCellCol = CShort(ksg.Focusing.Col)
        ' When no cell has focus the row or column is negative, and the remembered value is left
        ' unchanged.
        If usrKsGridFluge.shtCellRow >= 0 AndAlso usrKsGridFluge.shtCellCol >= 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(ksg.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub

    '明細グリッド: 編集を終えたセルの値が変わったか(Editer_Leave)
    Public Function fncSlipGridChanged(ByVal ksg As EvrenexSolutions.KsGrid.KsGrid, ByRef usrKsGridFluge As clsDataView.usrKsGridEventTag) As Boolean
        With usrKsGridFluge
            If .shtCellRow < 0 OrElse .shtCellCol < 0 Then Return False
            Dim strValue As String = fncStringConvert(ksg.Cell(.shtCellRow, .shtCellCol).Value)
            ' The comparison uses the converted strings. Storing the new value means a second call
            ' with no further edit returns False.
            fncSlipGridChanged = (.strCellValue <> strValue)
            .strCellValue = strValue
        End With
    End Function

    '明細グリッド: エラー表示の後のマウス操作を止める(MouseDown)
    Public Sub basSlipGridMouseDown(ByVal ksg As EvrenexSolutions.KsGrid.KsGrid, ByRef usrKsGridFluge As clsDataView.usrKsGridEventTag)
        ' One MouseDown uses up the flag: it ends any drag or resize and removes the grid's focus.
        If usrKsGridFluge.blnMouseDownEvent = False Then Exit Sub
        usrKsGridFluge.blnMouseDownEvent = False
        ksg.Mouse.Drag.Finish()
        ksg.Mouse.SizeAdjuster.Finish()
        ksg.SetNoFocus()
    End Sub

    '伝票番号を入力させ、strTableにあればその番号を返す(なければ0)
    Public Function fncSlipCodeInput(ByVal frm As Form, ByVal strCaption As String, ByVal strTable As String) As Integer
        Dim intCode As Integer
        With frmInputBox
            .Caption = strCaption & "検索"
            .Message = "検索する伝票番号を入力してください"
            .InputMode = InputEx.InputEx.eInputMode.InpNumber
            .InputLength = 9
            .ShowDialog(frm)
        End With
        ' The entered number is read from frm.Tag after the dialog closes, not from the dialog
        ' itself.
        intCode = CInt(fncNumericConvert(frm.Tag))
        ' A result of 0 means no code was given, so the table is not queried.
        If intCode = 0 Then Return 0
        ' The table name is concatenated into the SQL and only the code is bound.
        If fncParameterTableGet("SELECT SlipCode FROM " & strTable & " WHERE SlipCode=@p0;", intCode).Rows.Count = 0 Then
            MessageBox.Show(intCode.ToString & "を発見出来ませんでした", strCaption & "検索", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End If
        Return intCode
    End Function

End Module

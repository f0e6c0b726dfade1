' Saves the search form's 50 condition lines to an XML file in the application data folder, and
' lays list-based pickers over the condition input box. Each line holds a caption and five
' search-item columns, and each column is a tab-joined group of six strings. subFileRead splits
' these into usrCondition(line).strSearchItem(column, index), and subFileWrite joins them back
' when the form closes; a missing file is first filled with blank lines. subInputControlSet reads
' which condition row has focus, sets up the input and may lay a combo box over it.
' subInputControlGet must then get the item name it returned, so it can hide the overlays and copy
' the choice back.
Imports System.Drawing.Color
Imports EvrenexSolutions.DataGridViewEx
Imports System.IO

Partial Public Class frmUserSearch
    Inherits System.Windows.Forms.Form

    '検索条件格納領域

    Private Sub subFileDataTableSet(ByRef dset As System.Data.DataSet, _
                                    ByRef dtbl As System.Data.DataTable)
        ' Tables.Add creates the table inside dset, and through ByRef the caller's variable now
        ' points to it, replacing whatever table was passed in.
        dtbl = dset.Tables.Add("Search")
        With dtbl.Columns
            ' Column order matters: subFileCreate fills rows by position, with Caption first and
            ' then SearchItem1 to SearchItem5.
            .Add("Caption", Type.GetType("System.String"))
            .Add("SearchItem1", Type.GetType("System.String"))
            .Add("SearchItem2", Type.GetType("System.String"))
            .Add("SearchItem3", Type.GetType("System.String"))
            .Add("SearchItem4", Type.GetType("System.String"))
            .Add("SearchItem5", Type.GetType("System.String"))
        End With
    End Sub

    Private Sub subFileCreate(ByVal strFileName As String)
        'データセット作成
        Dim dsetInput As New DataSet("Search")
        Dim dtblInput As New DataTable()
        subFileDataTableSet(dsetInput, dtblInput)
        'データテーブルの作成
        For intCount As Short = 0 To 50 - 1
            ' Each column gets five tabs, so it later splits into six empty strings, one for each
            ' of the six slots that subFileRead fills and subFileWrite joins.
            dtblInput.Rows.Add("", _
                        New String(Chr(Keys.Tab), 5), _
                        New String(Chr(Keys.Tab), 5), _
                        New String(Chr(Keys.Tab), 5), _
                        New String(Chr(Keys.Tab), 5), _
                        New String(Chr(Keys.Tab), 5))
        Next
        'XML ファイルに書き込みます
        Using wfile As StreamWriter = New StreamWriter(strFileName, False, System.Text.Encoding.Default)
            ' WriteSchema stores the column types in the file so ReadXml rebuilds the same string
            ' columns, and both sides use Encoding.Default so the bytes decode the same way.
            Call dsetInput.WriteXml(wfile, XmlWriteMode.WriteSchema)
        End Using
        'dataset を閉じる
        dsetInput.Dispose()
        ' dtblInput is the table owned by dsetInput after subFileDataTableSet, not a separate
        ' object.
        dtblInput.Dispose()
    End Sub

    Private Sub subFileRead()
        Dim strFileName As String = _
            basUtility.strApplicationDataFolder & "\UserSearch.Xml"
        Dim dsetConditionRead As New DataSet("Search")
        Dim intRowCount As Short
        Dim intRecordCount As Short
        Dim intStringCount As Short
        Dim strWork(4) As String
        Dim strWorks() As String

        ' ファイルの存在チェック
        If Not File.Exists(strFileName) Then
            '無ければ新規作成
            Call subFileCreate(strFileName)
        End If

        ' XML ファイルをデータセットに読み込みます
        Using sr As New StreamReader(strFileName, System.Text.Encoding.Default)
            ' The embedded schema lets ReadXml recreate the Search table with its six named
            ' columns.
            Call dsetConditionRead.ReadXml(sr)

            ' The first table must hold at least 50 rows; subFileCreate and subFileWrite always
            ' write exactly 50.
            For intRowCount = 0S To 50S - 1S
                With dsetConditionRead.Tables(0).Rows(intRowCount)
                    usrCondition(intRowCount).strCaption = .Item("Caption").ToString
                    strWork(0) = .Item("SearchItem1").ToString
                    strWork(1) = .Item("SearchItem2").ToString
                    strWork(2) = .Item("SearchItem3").ToString
                    strWork(3) = .Item("SearchItem4").ToString
                    strWork(4) = .Item("SearchItem5").ToString
                End With
                For intRecordCount = 0S To 5S - 1S
                    ' For example, "a", tab, "b" and four more tabs splits into
                    ' {"a","b","","","",""}, which fills indices 0 to 5 of this column.
                    strWorks = Split(strWork(intRecordCount), Chr(Keys.Tab))
                    For intStringCount = 0 To CInt(strWorks.Length - 1S)
                        usrCondition(intRowCount).strSearchItem(intRecordCount, intStringCount) = _
                                                                   strWorks(intStringCount)
                    Next
                Next
            Next
        End Using
    End Sub

    Private Sub subFileWrite()
        Dim strFileName As String = _
            basUtility.strApplicationDataFolder & "\UserSearch.Xml"
        Dim dsetConditionWrite As New DataSet("Search")
        Dim dtblConditionWrite As New DataTable()
        Dim intLineNo As Short
        Dim intColumnNo As Short
        Dim strWork As String
        Dim intItemNo As Integer

        'データセット作成
        subFileDataTableSet(dsetConditionWrite, dtblConditionWrite)

        With dtblConditionWrite
            ' レコードの作成
            For intLineNo = 0S To 50S - 1S
                ' Rows start empty, so Rows(intLineNo) addresses the row just added.
                Call .Rows.Add(.NewRow)
                .Rows(intLineNo).Item("Caption") = usrCondition(intLineNo).strCaption
                For intColumnNo = 0S To 5S - 1S
                    strWork = ""
                    ' The tab goes before every item except the first, so six items give five
                    ' tabs. For example, "a" followed by five empty items becomes "a" plus five
                    ' tabs, which subFileRead splits back the same way.
                    For intItemNo = 0 To 6 - 1
                        strWork = strWork & _
                                  IIf(intItemNo <> 0, Chr(Keys.Tab), "") & _
                                  usrCondition(intLineNo).strSearchItem(intColumnNo, intItemNo)
                    Next
                    ' Maps column index 0 to 4 onto SearchItem1 to SearchItem5.
                    Select Case intColumnNo
                        Case 0
                            .Rows(intLineNo).Item("SearchItem1") = strWork
                        Case 1
                            .Rows(intLineNo).Item("SearchItem2") = strWork
                        Case 2
                            .Rows(intLineNo).Item("SearchItem3") = strWork
                        Case 3
                            .Rows(intLineNo).Item("SearchItem4") = strWork
                        Case 4
                            .Rows(intLineNo).Item("SearchItem5") = strWork
                    End Select

                Next
            Next
        End With

        ' XML ファイルに書き込みます
        Using sw As New StreamWriter(strFileName, False, System.Text.Encoding.Default)
            ' Append is False, so the whole file is replaced with the current 50 lines.
            Call dsetConditionWrite.WriteXml(sw, XmlWriteMode.WriteSchema)
        End Using
    End Sub

    Private Function subConditionActiveLineNumber() As Short
        Dim strWork As String

        strWork = ActiveControl.Name

        If InStr(strWork, "cboSearchItem") <> 0 Then
            ' "cboSearchItem" is 13 characters, so Substring(13, 1) takes the one digit after it;
            ' for example, "cboSearchItem3" gives 3. "txtCondition" is 12 characters and is read
            ' the same way.
            Return CShort(strWork.Substring(13, 1))
        ElseIf InStr(strWork, "txtCondition") <> 0 Then
            Return CShort(strWork.Substring(12, 1))
        Else
            ' -1 means the focused control is not part of a condition row.
            Return -1
        End If
    End Function

    Private Function subInputControlSet(ByRef txtInp As InputEx.InputEx) As String
        Dim intLineNo As Short
        Dim strSearchItem As String

        intLineNo = subConditionActiveLineNumber()

        ' -1 and any other number fall to Case Else, so the fifth row's item is used.
        Select Case intLineNo
            Case 1
                strSearchItem = cboSearchItem1.Text
            Case 2
                strSearchItem = cboSearchItem2.Text
            Case 3
                strSearchItem = cboSearchItem3.Text
            Case 4
                strSearchItem = cboSearchItem4.Text
            Case Else
                strSearchItem = cboSearchItem5.Text
        End Select

        With txtInp
            ' These input settings apply to every item; only the IME mode and the overlay depend
            ' on the item name.
            .inpExButtonSize = 0
            .inpExCharacterCasing = InputEx.InputEx.eCharacterCast.Normal
            .inpExLength = 30
            .inpExMode = InputEx.InputEx.eInputMode.strLinguistic
            ' The fixed names are checked before the usrEnviron cases, so an environment value
            ' equal to one of them takes the earlier branch. IME mode is set only in the first and
            ' last branches; overlay branches keep the previous mode.
            Select Case strSearchItem
                Case "名称", "住所", "共通摘要", "個人摘要"
                    .inpExImeMode = Windows.Forms.ImeMode.Hiragana
                Case "名簿名"
                    ' The combo is placed at the input's position and width and starts with its
                    ' current value, so it shows over the input box.
                    cboMemberShip.Top = .Top
                    cboMemberShip.Left = .Left
                    cboMemberShip.Width = .Width
                    cboMemberShip.Text = .inpExValue
                    cboMemberShip.Visible = True
                Case "担当者", "紹介者"
                    cboMenber.Top = .Top
                    cboMenber.Left = .Left
                    cboMenber.Width = .Width
                    cboMenber.Text = .inpExValue
                    cboMenber.Visible = True
                Case "住居"
                    cboHouse.Top = .Top
                    cboHouse.Left = .Left
                    cboHouse.Width = .Width
                    cboHouse.Text = .inpExValue
                    cboHouse.Visible = True
                Case "続柄"
                    cboRelation.Top = .Top
                    cboRelation.Left = .Left
                    cboRelation.Width = .Width
                    cboRelation.Text = .inpExValue
                    cboRelation.Visible = True
                Case "職業"
                    cboJob.Top = .Top
                    cboJob.Left = .Left
                    cboJob.Width = .Width
                    cboJob.Text = .inpExValue
                    cboJob.Visible = True
                ' The three item names held in usrEnviron entries 11 to 13 all share cboCheck.
                Case usrEnviron(11).strValue, usrEnviron(12).strValue, usrEnviron(13).strValue
                    cboCheck.Top = .Top
                    cboCheck.Left = .Left
                    cboCheck.Width = .Width
                    cboCheck.Text = .inpExValue
                    cboCheck.Visible = True
                Case Else
                    .inpExImeMode = Windows.Forms.ImeMode.Disable
            End Select
        End With

        ' DoEvents handles pending window messages, such as painting the overlay, before control
        ' returns.
        My.Application.DoEvents()

        ' The caller keeps this name and passes it to subInputControlGet, so the same overlay's
        ' text is copied back.
        Return strSearchItem
    End Function

    Private Sub subInputControlGet(ByRef txtInp As InputEx.InputEx, ByVal strSearchItem As String)
        ' All six overlays are hidden whatever the item is, so one left visible by
        ' subInputControlSet is always cleared.
        cboMemberShip.Visible = False
        cboMenber.Visible = False
        cboHouse.Visible = False
        cboRelation.Visible = False
        cboJob.Visible = False
        cboCheck.Visible = False
        With txtInp
            ' Only overlay items copy text back; free-text items already hold what was typed.
            Select Case strSearchItem
                Case "名簿名"
                    .inpExValue = cboMemberShip.Text
                Case "担当者", "紹介者"
                    .inpExValue = cboMenber.Text
                Case "住居"
                    .inpExValue = cboHouse.Text
                Case "続柄"
                    .inpExValue = cboRelation.Text
                Case "職業"
                    .inpExValue = cboJob.Text
                Case usrEnviron(11).strValue, usrEnviron(12).strValue, usrEnviron(13).strValue
                    .inpExValue = cboCheck.Text
                Case Else
                    'Do Nothing
            End Select
        End With
        My.Application.DoEvents()
    End Sub

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        '検索項目書き込み
        subFileWrite()
        Me.Dispose()
    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim strWork As String

        ' ProductName comes from the assembly that defines the active control's type, which is how
        ' grid and input-library controls are told apart.
        strWork = ActiveControl.ProductName

        Select Case e.KeyCode
            ' Editing and character keys pass through to the control unchanged.
            Case Keys.Back, Keys.Delete, Keys.Space, _
                 Keys.D0 To Keys.D9, Keys.A To Keys.Z, Keys.NumPad0 To Keys.Divide, _
                 Keys.Oem1 To Keys.ProcessKey
                'nop
            Case Keys.Enter
                e.Handled = False
                Select Case strWork
                    ' In these controls Enter stays unhandled so the control can use it itself.
                    Case "KsGrid"
                        'nop
                    Case "NewInput"
                        'nop
                    Case Else
                        If ActiveControl.Name <> "" Then
                            '明細以外はテキスト
                            SelectNextControl(ActiveControl, True, True, True, True)
                            e.Handled = True
                        End If
                End Select
            Case Else
                'nop
        End Select
    End Sub

End Class

''' <summary>
''' After 外部名簿変換: the relation values of the imported family members, as they came from
''' the file, are matched with the 続柄 master (T_Master 200 block) and written back. Tag is
''' frmInport's result "count TAB next NewUserCode TAB True", so the import covers the codes
''' from next - count to next - 1.
''' </summary>
Public Class frmNewUserRelationSet
    Private clsCtl As New clsControlEnabel
    Private strMessageCaption As String = "続柄変換"
    Private clsList As New clsDataView
    Private usrGrid As clsDataView.usrSplitColumnsTag

    Private intStartCode As Integer                 'インポートした最初のNewUserCode
    Private intEndCode As Integer                   'インポート後の次のNewUserCode
    Private strRelationName() As String             '続柄名(0は空白)
    Private shtRelationCode() As Short
    Private intValue() As Integer                   '変換前の値(グリッドの行順)

    Private Sub frmNewUserRelationSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'フォームをメモリ上から破棄する
        Me.Dispose()

    End Sub

    Private Sub frmNewUserRelationSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim strTag() As String = Split(Me.Tag, vbTab)
        intEndCode = CInt(strTag(1))
        intStartCode = intEndCode - CInt(strTag(0))

        strRelationName = fncMasterListGet("Q_BloodList", shtRelationCode)

        Dim tblRelation As DataTable = fncParameterTableGet("SELECT RelationCode, COUNT(*) AS MenberCount FROM T_NewUserMenber " _
            & "WHERE NewUserCode>=@p0 AND NewUserCode<@p1 GROUP BY RelationCode ORDER BY RelationCode;", intStartCode, intEndCode)

        usrGrid.Initialize(3)
        usrGrid.Add(0, "変換前", "RelationCode", "Int32", 4, "", 3, 8, 0, True, 64)
        usrGrid.Add(1, "人数", "MenberCount", "Int32", 5, "", 3, 6, 0, True, 64)
        usrGrid.Add(2, "続柄", "RelationName", "String", 10, "", 4, 12, 1, False, 16, Join(strRelationName, "|"))
        Call clsList.KsGridSingleLineAttch(ksgList, tblRelation.Rows.Count, True, usrGrid)

        ' A value that is already a 続柄 code starts with that name; the others start blank.
        ReDim intValue(tblRelation.Rows.Count - 1)
        For shtRow As Short = 1 To tblRelation.Rows.Count
            intValue(shtRow - 1) = tblRelation.Rows(shtRow - 1)("RelationCode")
            ksgList.Cell(shtRow, 1).Value = intValue(shtRow - 1)
            ksgList.Cell(shtRow, 2).Value = tblRelation.Rows(shtRow - 1)("MenberCount")
            ksgList.Cell(shtRow, 3).Value = strRelationName(Math.Max(Array.IndexOf(shtRelationCode, CShort(intValue(shtRow - 1))), 0))
        Next
        ksgList.Draw()

    End Sub

    ''' <summary>
    ''' One UPDATE maps every value at once, so a value changed into another listed value is not
    ''' changed a second time. A blank 続柄 writes 0 (none).
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim intNewValue(intValue.Length - 1) As Integer

        ksgList.SetNoFocus()
        For shtRow As Short = 1 To intValue.Length
            intNewValue(shtRow - 1) = shtRelationCode(Math.Max(Array.IndexOf(strRelationName, fncStringConvert(ksgList.Cell(shtRow, 3).Value)), 0))
        Next

        Call clsCtl.basControlEnabel(Me, False)
        Call pglBeginTransaction(Cnn)
        If pglParameterExcute("UPDATE T_NewUserMenber m SET RelationCode=v.NewCode FROM unnest(@p0, @p1) AS v(OldCode, NewCode) " _
            & "WHERE m.RelationCode=v.OldCode AND m.NewUserCode>=@p2 AND m.NewUserCode<@p3;", intValue, intNewValue, intStartCode, intEndCode) Then
            Call pglRollbackTransaction(Cnn)
            Call clsCtl.basControlEnabel(Me, True)
            Exit Sub
        End If
        Call pglCommitTransaction(Cnn)

        MessageBox.Show("続柄を変換しました", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

End Class

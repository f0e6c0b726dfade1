''' <summary>新規客関係: 新規名簿登録, 外部名簿変換 (続柄変換), 担当者登録.</summary>
Public Class NewUserTests

    ''' <summary>
    ''' Each test starts from an empty database that holds only a company row, so the menu opens
    ''' without the company screen. It also holds staff member 1, named 山田, whose code the entry and
    ''' assignment tests use.
    ''' </summary>
    Private Sub Prepare()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        Sql("INSERT INTO T_Menber(MenberCode, MenberName) VALUES (1, '山田')")
        WriteEnviron()
        ResetDialogs()
    End Sub

    ' 外部名簿変換 from the menu; the queued dialog answers drive the import screen.
    Private Sub ConvertFromMenu()
        ' The menu is shown without pumping, and the conversion button runs the import screen; the
        ' answers queued by the caller fill and submit it, and the menu is closed once the click
        ' returns.
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               menu.cmdNewUserConvert.PerformClick()
               menu.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub EntryIsSavedOnCloseAndReopens()
        Prepare()
        Dim code As Object = Nothing
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               menu.cmdNewUserEntry.PerformClick()
               ' Single fails the test unless exactly one entry form is open.
               Dim frm = Application.OpenForms.OfType(Of GofukuSystem.frmNewUser).Single()
               frm.txtTEL.inpExValue = "075-111-2222"
               ' Staff code 1 is the member inserted by Prepare, whose name the reopened form is
               ' expected to show.
               frm.txtChageMenberCode.inpExValue = "1"
               frm.chkCheck1.Checked = True
               frm.ksgList.Cell(1, 1).Value = "京都花子"
               frm.ksgList.Cell(1, 4).Value = "長女"
               ' Closing the form raises a dialog, and the handler queued just before it answers
               ' OK so the entry is saved.
               OnDialog(Sub(f) f.DialogResult = DialogResult.OK)
               frm.Close()
               code = Scalar("SELECT NewUserCode FROM T_NewUser WHERE TelNo='075-111-2222' AND ChageMenberCode=1 AND Check1=1")
               ' The relation typed as 長女 is stored as code 6, the same code the import test
               ' expects for 長女.
               Assert.Equal(6, Scalar("SELECT RelationCode FROM T_NewUserMenber WHERE NewUserCode=@p0 AND UserName='京都花子'", code))

               ' Reopening by the saved code must bring back the phone, the staff name looked up
               ' from code 1, and the relation.
               frm = GofukuSystem.frmNewUser.NewUserEntryInstance(code)
               frm.Show()
               Assert.Equal({"075-111-2222", "山田", "長女"}, {frm.txtTEL.inpExValue, frm.lblChageMenberName.Text, frm.ksgList.Cell(1, 4).Value})
               frm.Close()
               menu.Close()
           End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ImportedRelationsAreMappedOntoTheMaster()
        Prepare()
        Dim file As String = Path.Combine(Path.GetTempPath(), "newuser_import.csv")
        ' Three Shift-JIS rows of five comma-separated fields: relation codes 11 and 12 twice,
        ' then 11 and 13 once.
        IO.File.WriteAllText(file, "075-1,京都一郎,11,京都花子,12" & vbCrLf & "075-2,大阪一郎,11,大阪花子,12" & vbCrLf & "075-3,奈良一郎,11,奈良花子,13" & vbCrLf,
                             Text.Encoding.GetEncoding("Shift-JIS"))
        ' The names are written into column 2 of list rows 1 to 5, pairing the CSV columns in
        ' order with these import fields.
        Dim fields() As String = {"電話番号", "親氏名(氏+名)", "親続柄コード", "対象者氏名(氏+名)", "対象者続柄コード"}
        Dim values As String = ""
        ' BeginInvoke defers the filling until the dialog's own message loop runs it, after this
        ' handler has returned.
        OnDialog(Sub(f) f.BeginInvoke(Sub()
                                          Dim imp = CType(f, GofukuSystem.frmInport)
                                          imp.lblInportFile.Text = file
                                          imp.cboSeparator.SelectedIndex = 2
                                          ' The control code becomes a prefix numbered per
                                          ' imported row, giving A1, A2 and A3 in the stored rows.
                                          imp.txtControlCode.inpExValue = "A"
                                          For i As Integer = 0 To fields.Length - 1
                                              imp.ksgList.Cell(i + 1, 2).Value = fields(i)
                                          Next
                                          imp.cmdInport.PerformClick()
                                      End Sub))
        OnDialog(Sub(f) f.BeginInvoke(Sub()
                                          Dim rel = CType(f, GofukuSystem.frmNewUserRelationSet)
                                          ' At most the first three rows after row 0 are read;
                                          ' column 1 lists the distinct source codes (11, 12, 13),
                                          ' and column 3 gets the master relation chosen for each.
                                          For r As Integer = 1 To Math.Min(3, rel.ksgList.Rows - 1)
                                              values &= rel.ksgList.Cell(r, 1).Value & ","
                                              rel.ksgList.Cell(r, 3).Value = {"本人", "長女", "次女"}(r - 1)
                                          Next
                                          rel.cmdSave.PerformClick()
                                      End Sub))
        ConvertFromMenu()
        ' Both messages must appear, in this order: the finished import, then the relation
        ' conversion.
        Assert.Equal({"インポート処理を完了しました。終了します", "続柄を変換しました"}, Messages)
        Assert.Equal("11,12,13,", values)
        Dim imported = Rows("SELECT n.TelNo, n.UserControlCode, m.UserName, m.RelationCode FROM T_NewUser n JOIN T_NewUserMenber m USING (NewUserCode) ORDER BY NewUserCode, UserMenberIndex")
        ' Traced through the mapping, 11 became 本人 (code 1), 12 became 長女 (code 6) and 13 became
        ' 次女 (code 7), so every parent is stored as 1 and only 奈良花子 gets 7.
        Assert.Equal("075-1 A1 京都一郎 1|075-1 A1 京都花子 6|075-2 A2 大阪一郎 1|075-2 A2 大阪花子 6|075-3 A3 奈良一郎 1|075-3 A3 奈良花子 7",
                     String.Join("|", imported.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
    End Sub

    <Fact>
    Public Sub ImportStopsAtABadRowAndKeepsNone()
        Prepare()
        Dim file As String = Path.Combine(Path.GetTempPath(), "newuser_import_bad.csv")
        ' a row with more columns than the list maps, then a relation code past Int16
        For Each bad As String In {"075-2,大阪一郎,11" & New String(","c, 50), "075-2,大阪一郎,99999"}
            IO.File.WriteAllText(file, "075-1,京都一郎,11" & vbCrLf & bad & vbCrLf & "075-3,奈良一郎,11" & vbCrLf, Text.Encoding.GetEncoding("Shift-JIS"))
            OnDialog(Sub(f) f.BeginInvoke(Sub()
                                              Dim imp = CType(f, GofukuSystem.frmInport)
                                              imp.lblInportFile.Text = file
                                              imp.cboSeparator.SelectedIndex = 2
                                              imp.ksgList.Cell(1, 2).Value = "電話番号"
                                              imp.ksgList.Cell(2, 2).Value = "親氏名(氏+名)"
                                              imp.ksgList.Cell(3, 2).Value = "親続柄コード"
                                              imp.cmdInport.PerformClick()
                                              imp.Close()
                                          End Sub))
            ConvertFromMenu()
        Next
        Assert.Equal({"インポート処理を中断しました", "インポート処理を中断しました"}, Messages)
        ' Nothing from either pass is kept, not even the good first row, and no SystemLock entry
        ' is left in T_Process after the stop.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM T_NewUser"))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM T_Process WHERE ProcessName = 'SystemLock'"))
    End Sub

    <Fact>
    Public Sub ImportWithoutAFileIsRefused()
        Prepare()
        OnDialog(Sub(f) f.BeginInvoke(Sub()
                                          Dim imp = CType(f, GofukuSystem.frmInport)
                                          imp.lblInportFile.Text = ""
                                          imp.cmdInport.PerformClick()
                                          imp.Close()
                                      End Sub))
        ConvertFromMenu()
        Assert.Equal({"ファイル名が指定されていません"}, Messages)
        ' The empty file name is refused before anything reaches T_NewUser.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM T_NewUser"))
    End Sub

    <Fact>
    Public Sub StaffIsAssignedToTheSelectedProspects()
        Prepare()
        ' Three prospects, codes 1 to 3, each with one member at index 0.
        Sql("INSERT INTO T_NewUser(NewUserCode, TelNo) VALUES (1, '075-1'), (2, '075-2'), (3, '075-3')")
        Sql("INSERT INTO T_NewUserMenber(NewUserCode, UserMenberIndex, UserName) VALUES (1, 0, '京都一郎'), (2, 0, '大阪一郎'), (3, 0, '奈良一郎')")
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               ' the list layout as 表設定 saves it: every column of the definition, width 10
               Dim def = GofukuSystem.fncSplitCaptionComboSet("新規客従業員登録")
               Dim layout As New GofukuSystem.clsDataView.usrSplitColumnsTag
               layout.Initialize(20)
               layout.SourceAdd(def.strSourceTable, def.strPrimaryKeyField)
               For i As Short = 0 To 19
                   If i < def.strCaption.Length Then
                       layout.Add(i, def.strCaption(i), def.strFields(i), def.strDataType(i), def.sngDataLength(i), def.strFormat(i), def.shtIMEMode(i), 10, 0, False, 16, "")
                   Else
                       layout.Add(i, "", "", "", 0, "", 0, 0, 0, False, 0, "")
                   End If
               Next
               GofukuSystem.basSplitWrite("新規客従業員登録", layout)

               menu.cmdNewUserChageMenberEntry.PerformClick()
               Dim frm = GofukuSystem.My.MyProject.Forms.frmNewUserMenebrSet
               Pump()
               frm.grdList.ClearSelection()
               For Each row As DataGridViewRow In frm.grdList.Rows
                   ' Only rows whose bound NewUserCode is 1 or 2 stay selected, so the
                   ' confirmation counts two.
                   row.Selected = CInt(CType(row.DataBoundItem, DataRowView)("NewUserCode")) <= 2
               Next
               frm.txtChageMenberCode.inpExValue = "1"
               frm.cmdEntry.PerformClick()
               ' Ordered by code, the grid shows 山田 for codes 1 and 2 and an empty name for code
               ' 3, hence the trailing comma.
               Assert.Equal("山田,山田,", String.Join(",", frm.grdList.Rows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.DataBoundItem("NewUserCode")).Select(Function(r) r.DataBoundItem("ChageMenberName").ToString)))
               frm.Close()
               menu.Close()
           End Sub)
        Assert.Equal({"選択した2件の担当者を登録します。よろしいですか"}, Messages)
        ' The database agrees: only prospects 1 and 2 carry staff code 1.
        Assert.Equal("1,2", String.Join(",", Rows("SELECT NewUserCode FROM T_NewUser WHERE ChageMenberCode=1 ORDER BY 1").Cast(Of DataRow).Select(Function(r) r(0))))
    End Sub

End Class

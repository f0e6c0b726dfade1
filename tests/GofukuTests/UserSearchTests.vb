''' <summary>顧客検索 (frmUserSearch → T_TempUserSearch → frmUserSearchList).</summary>
Public Class UserSearchTests

    ' Two fixed customers (one in 京都 with two members) and one prospect in 京都; opens 顧客検索 from the menu.
    Private Sub Start(ByVal body As Action(Of GofukuSystem.frmSelect, GofukuSystem.frmUserSearch))
        ' Each test calls Start, so every test begins with a fresh database.
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        ' A 京都 search matches the two members of 0751111111 and the one prospect member. The 大阪
        ' customer never matches.
        Sql("INSERT INTO T_User(UserCode, Address1) VALUES ('0751111111', '京都市左京区'), ('0662222222', '大阪市北区')")
        Sql("INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('0751111111', 0, '京田 花子'), ('0751111111', 1, '京田 一郎'), ('0662222222', 0, '大川 梅')")
        Sql("INSERT INTO T_NewUser(NewUserCode, TelNo, Address1) VALUES (1, '0753333333', '京都市北区')")
        Sql("INSERT INTO T_NewUserMenber(NewUserCode, UserMenberIndex, UserName) VALUES (1, 0, '北野 桜')")
        ' Index 99 holds the lower-cased computer name. This is the ComputerName that the
        ' T_TempUserSearch rows are checked against.
        WriteEnviron()
        ResetDialogs()
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               menu.cmdUserSearch.PerformClick()
               Pump()
               ' The search form opened by the click is reached through its My.Forms default
               ' instance.
               body(menu, GofukuSystem.My.MyProject.Forms.frmUserSearch)
               menu.Close()
           End Sub)
    End Sub

    ''' <summary>
    ''' Only the first condition item and its value are set.
    ''' </summary>
    Private Sub Search(ByVal frm As GofukuSystem.frmUserSearch, ByVal strItem As String, ByVal strValue As String)
        frm.cboSearchItem1.SelectedItem = strItem
        frm.txtCondition10.inpExValue = strValue
        frm.cmdSearch.PerformClick()
    End Sub

    <Fact>
    Public Sub SearchFillsTheLoginsRowsAndOpensTheList()
        Dim strList As String = ""
        Start(Sub(menu, frm)
                  ' The result list opens as a modal form. Its name is recorded, and the form is
                  ' closed so the search returns.
                  OnDialog(Sub(f)
                               strList = f.Name
                               f.Close()
                           End Sub)
                  Search(frm, "住所", "京都")
                  Pump()
                  frm.Close()
              End Sub)
        Assert.Empty(Messages)
        ' Rows are filtered by this login's computer name and by CheckMark. Ordering by Code puts
        ' the two fixed customers ahead of the prospect.
        Dim found = Rows("SELECT MemberShip, UserName FROM T_TempUserSearch WHERE ComputerName=@p0 AND CheckMark ORDER BY Code", SystemInformation.ComputerName.ToLower)
        Assert.Equal({"固定客", "京田 花子", "固定客", "京田 一郎", "新規客", "北野 桜"},
                     {found(0)(0), found(0)(1), found(1)(0), found(1)(1), found(2)(0), found(2)(1)})
        Assert.Equal(3, found.Count)
        Assert.Equal("frmUserSearchList", strList)
    End Sub

    <Fact>
    Public Sub NoMatchGivesMessageAndNoList()
        Start(Sub(menu, frm)
                  Search(frm, "住所", "札幌")
                  Pump()
                  frm.Close()
              End Sub)
        Assert.Equal({"条件に該当する顧客がありません"}, Messages)
        ' When nothing matches, no rows are left in the table for any computer.
        Assert.Equal(0L, Scalar("SELECT Count(*) FROM T_TempUserSearch"))
    End Sub

    <Fact>
    Public Sub SavedConditionIsReadBack()
        Start(Sub(menu, frm)
                  frm.cboSearchItem1.SelectedItem = "名簿名"
                  frm.txtCondition10.inpExValue = "新規客"
                  frm.ksgList.SetFocus(2, 1, True)
                  ' This names grid row 2 as 見込み客, and cmdSave stores the current condition under
                  ' that name.
                  frm.ksgList.Cell(2, 1).Value = "見込み客"
                  frm.cmdSave.PerformClick()
                  frm.Close()
                  Pump()
                  menu.cmdUserSearch.PerformClick()
                  Pump()
                  ' After the close, the default instance is a new form. The empty cboSearchItem1
                  ' shows that nothing was carried over except through the saved condition.
                  frm = GofukuSystem.My.MyProject.Forms.frmUserSearch
                  Assert.Equal("", frm.cboSearchItem1.Text)
                  frm.ksgList.SetFocus(2, 1, True)
                  ' Controls have no PerformClick for double clicks, so OnDoubleClick is invoked
                  ' by reflection. This raises DoubleClick on row 2 and loads its saved condition
                  ' back into the fields.
                  GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.ksgList, {EventArgs.Empty})
                  Assert.Equal({"見込み客", "名簿名", "新規客"}, {frm.ksgList.Cell(2, 1).Value, frm.cboSearchItem1.Text, frm.txtCondition10.inpExValue})
                  frm.Close()
              End Sub)
        Assert.Empty(Messages)
    End Sub

End Class

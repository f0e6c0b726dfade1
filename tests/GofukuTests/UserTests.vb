''' <summary>
''' Drives the customer register form frmUser end to end from the menu form, then checks what
''' reaches T_User and T_UserMenber and which dialogs appear. Every test goes through WithUserForm,
''' which resets the database, adds a company row and, for a non-empty code, an existing customer
''' with one member, then runs the test body inside Ui. Each dialog the form opens is answered by a
''' callback registered with OnDialog before the click or Close that opens it. Checks on saved rows
''' run only after WithUserForm returns and the menu has been closed.
''' </summary>
Public Class UserTests

    ' Starts the menu, opens 顧客名簿登録 (code "" from the menu button, else the list entry point) and runs body on the form.
    Private Sub WithUserForm(ByVal strCode As String, ByVal body As Action(Of GofukuSystem.frmUser))
        DbReset()
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2025-04-01', '2026-03-31')")
        WriteEnviron()
        ResetDialogs()
        ' String.Length converts implicitly to Boolean, so "" gives 0 and False and skips seeding;
        ' a Nothing code would throw here instead.
        If strCode.Length Then
            Sql("INSERT INTO T_User(UserCode) VALUES (@p0)", strCode)
            Sql("INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES (@p0, 0, '山田 花子')", strCode)
        End If
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump()
               ' An existing customer code opens the form directly for that customer, while an
               ' empty code goes through the menu button as a new entry.
               If strCode.Length Then GofukuSystem.frmUser.UserEntryInstance(strCode).Show() Else menu.cmdUserEntry.PerformClick()
               Pump()
               ' Single throws unless exactly one frmUser is open, so a test fails loudly if
               ' opening produced no form or a duplicate.
               Dim frm = Application.OpenForms.OfType(Of GofukuSystem.frmUser).Single()
               body(frm)
               Pump()
               menu.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub SavesCustomerWithFamily()
        Dim strSaveTag As String = ""
        WithUserForm("", Sub(frm)
                             frm.txtTEL.inpExValue = "0312345678"
                             ' "0" is the member code entered on the form; the saved rows below
                             ' are what the test checks, not this value.
                             frm.txtChageMenberCode.inpExValue = "0"
                             frm.chkCheck2.Checked = True
                             frm.cboPayType.SelectedIndex = 1
                             frm.ksgList.Cell(1, 1).Value = "山田 花子"
                             frm.ksgList.Cell(1, 2).Value = "1980/01/15"
                             frm.ksgList.Cell(1, 3).Value = "本人"
                             frm.ksgList.Cell(3, 1).Value = "山田 太郎"
                             frm.ksgList.Cell(3, 3).Value = "夫"
                             frm.ksgList.Cell(3, 4).Value = "会社員"
                             OnDialog(Sub(f)
                                          strSaveTag = CStr(f.Tag)
                                          f.DialogResult = DialogResult.OK
                                      End Sub)
                             frm.Close()
                             Assert.True(frm.IsDisposed)
                         End Sub)
        ' The save dialog's Tag holds three tab-separated fields; with a telephone number given,
        ' the first field is empty, unlike the refused save below.
        Assert.Equal(vbTab & "True" & vbTab & "False", strSaveTag)
        Assert.Empty(Messages)
        Dim rowUser As DataRow = Rows("SELECT * FROM T_User")(0)
        Assert.Equal("0312345678", rowUser("UserCode"))
        ' Check1 stays 0 because only chkCheck2 was ticked, and PayType 1 comes from SelectedIndex
        ' 1; LockUser is never set, so it stays NULL.
        Assert.Equal(New Object() {0, 1, 1, DBNull.Value}, {rowUser("Check1"), rowUser("Check2"), rowUser("PayType"), rowUser("LockUser")})
        Dim rowsMenber = Rows("SELECT UserMenberIndex, UserName, Berthday, RelationCode, JobCode, length(GageSize) AS SizeLength FROM T_UserMenber ORDER BY 1")
        Assert.Equal(2, rowsMenber.Count)
        ' Grid row 1 becomes member index 0 and grid row 3 index 1; "本人" is stored as RelationCode
        ' 1 and "夫" as 2 with "会社員" as JobCode 1, and both members get a 360-character GageSize.
        Assert.Equal(New Object() {0, "山田 花子", #1/15/1980#, 1, 0, 360}, rowsMenber(0).ItemArray)
        ' The birthday cell of grid row 3 was left blank, so Berthday is NULL.
        Assert.Equal(New Object() {1, "山田 太郎", DBNull.Value, 2, 1, 360}, rowsMenber(1).ItemArray)
    End Sub

    <Fact>
    Public Sub RefusesSaveWithoutTelephoneAndStays()
        Dim strSaveTag As String = ""
        WithUserForm("", Sub(frm)
                             frm.txtAddress1.inpExValue = "東京都"
                             frm.ksgList.Cell(1, 1).Value = "山田 花子"
                             OnDialog(Sub(f)
                                          strSaveTag = CStr(f.Tag)
                                          ' Cancel on the missing-telephone dialog must leave the
                                          ' form open, as the next assertion checks.
                                          f.DialogResult = DialogResult.Cancel
                                      End Sub)
                             frm.Close()
                             Pump()
                             Assert.False(frm.IsDisposed)
                             ' Ignore lets the form close without saving, which is why T_User
                             ' stays empty.
                             OnDialog(Sub(f) f.DialogResult = DialogResult.Ignore)
                             frm.Close()
                             Assert.True(frm.IsDisposed)
                         End Sub)
        Assert.Equal("電話番号" & vbTab & "False" & vbTab & "False", strSaveTag)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_User"))
    End Sub

    <Fact>
    Public Sub KeepsMeasurementsAfterGageCloses()
        WithUserForm("0311112222", Sub(frm)
                                       ' Selecting grid row 1 makes member 0 the one whose
                                       ' measurements the gage dialog edits.
                                       frm.ksgList.SetFocus(1, 1, True)
                                       OnDialog(Sub(f)
                                                    Dim gage = DirectCast(f, GofukuSystem.frmUserGage)
                                                    gage.txtGage1.Text = "165.0"
                                                    ' OnKeyDown is protected on Form, so reflection is
                                                    ' the only way the test can feed the D5 key straight
                                                    ' to the gage dialog.
                                                    GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gage, {New KeyEventArgs(Keys.D5)})
                                                    gage.Close()
                                                End Sub)
                                       frm.cmdGage.PerformClick()
                                       ' The value typed as "165.0" is held right-aligned in a
                                       ' six-character field, " 165.0", and it is already in
                                       ' usrUserMenber before the customer is saved.
                                       Assert.Equal(" 165.0", GofukuSystem.basGofukuSystem.usrUserMenber(0).strGageSize.Substring(0, 6))
                                       OnDialog(Sub(f) f.DialogResult = DialogResult.OK)
                                       frm.Close()
                                   End Sub)
        Assert.Empty(Messages)
        Assert.Equal(" 165.0", Scalar("SELECT substr(GageSize, 1, 6) FROM T_UserMenber WHERE UserCode = '0311112222'"))
    End Sub

    <Fact>
    Public Sub PictureThumbnailsShowPhotosAndThePlaceholder()
        ' A unique temp folder per run keeps photos from other runs out of the listing; the
        ' trailing "/" lets paths below be built by plain concatenation.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "gofuku-pictures-" & Guid.NewGuid.ToString("N")) & "/"
        Directory.CreateDirectory(folder & "0311112222")
        For Each name As String In {"a.png", "b.png"}
            Using photo As New Bitmap(40, 30)
                photo.Save(folder & "0311112222/" & name, Imaging.ImageFormat.Png)
            End Using
        Next
        ' The text file sits next to the two PNGs, so the dialog is expected to list three files
        ' and make three thumbnails.
        File.WriteAllText(folder & "0311112222/memo.txt", "memo")
        WithUserForm("0311112222", Sub(frm)
                                       ' The picture folder is set only once the form is open,
                                       ' after WriteEnviron has already run in WithUserForm.
                                       GofukuSystem.basUtility.usrEnviron(2).strValue = folder
                                       File.Copy(Path.Combine(RepoRoot, "003_GofukuSystem/src/ErrorImage.png"), Path.Combine(AppDataFolder, "ErrorImage.png"), True)
                                       OnDialog(Sub(f)
                                                    Dim picture = DirectCast(f, GofukuSystem.frmUserPicture)
                                                    picture.tvFolders.SelectedNode = picture.tvFolders.Nodes(0)
                                                    picture.chkDetail.Checked = True
                                                    Assert.Equal(3, picture.lvFile.Items.Count)
                                                    Assert.Equal(3, picture.ilThumbnailList.Images.Count)
                                                    ' Switching the detail view off must keep all three
                                                    ' entries listed.
                                                    picture.chkDetail.Checked = False
                                                    Assert.Equal(3, picture.lvFile.Items.Count)
                                                    picture.Close()
                                                End Sub)
                                       frm.cmpPicture.PerformClick()
                                       OnDialog(Sub(f) f.DialogResult = DialogResult.OK)
                                       frm.Close()
                                   End Sub)
        Assert.Empty(Messages)
    End Sub

End Class

''' <summary>
''' Master data screens opened from the menu: suppliers / expense payees, staff, set items,
''' measurement names, items, postcode search and stock list, and the masters that already existed.
''' </summary>
Public Class MasterTests

    ' Fresh database and settings, the menu shown while body runs (on the UI thread).
    Private Shared Sub WithMenu(ByVal body As Action(Of GofukuSystem.frmSelect))
        ' The company period here is 2026, and each test starts from a reset database, freshly
        ' written settings and cleared dialog answers.
        DbReset()
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2026-01-01', '2026-12-31')")
        WriteEnviron()
        ResetDialogs()
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               ' Pump(300) lets the shown menu process its pending messages before the test acts
               ' on it.
               Pump(300)
               Try
                   body(menu)
               Finally
                   ' a failed step may leave screens open; they would keep the menu from closing
                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot menu).ToList()
                       f.Dispose()
                   Next
                   menu.Close()
               End Try
           End Sub)
    End Sub

    ' Acts on the next modal form once its own message loop runs, so that the dialogs it opens
    ' in turn (frmSave) are answered too.
    Private Shared Sub OnForm(ByVal action As Action(Of Form))
        ' BeginInvoke posts the action to the modal form, so it runs from that form's own message
        ' loop; dialogs the action opens, such as the save prompt on Close, are then answered by
        ' the handlers registered after this one, in the order they open.
        OnDialog(Sub(f) f.BeginInvoke(New MethodInvoker(Sub() action(f))))
    End Sub

    Private Shared Sub AnswerSave(ByVal answer As DialogResult)
        ' Setting DialogResult on a modal form closes it with that result; in these tests OK
        ' stands for 保存, Ignore for 保存しない and Cancel for キャンセル, which keeps the screen open.
        OnDialog(Sub(f) f.DialogResult = answer)
    End Sub

    ' Types text into a grid cell the way a key press opens the cell editor, then leaves the cell.
    Private Shared Sub GridType(ByVal grid As EvrenexSolutions.KsGrid.KsGrid, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        ' SetFocus makes the cell current; the non-public BeginEdit is invoked through reflection
        ' with the text, as a typed key would start the editor, and SetNoFocus then leaves the
        ' cell so the value is committed and checked like a user's entry.
        grid.SetFocus(row, col, True)
        GetType(EvrenexSolutions.KsGrid.KsGrid).GetMethod("BeginEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {text, True})
        grid.SetNoFocus()
    End Sub

    <Fact>
    Public Sub Supplier_TaxTypeAndRoundingReadBackBySupplierSearch()
        Dim usr As GofukuSystem.clsSearch.usrSupplierTag = Nothing
        WithMenu(Sub(menu)
                     ' Supplier 1 is typed and cmdNew raises the first save prompt, where OK saves
                     ' 京都織物; supplier 2 is typed and Close raises the second, where OK saves 大阪商事,
                     ' hence two rows in Q_SupplierList.
                     OnForm(Sub(f)
                                  Dim s = CType(f, GofukuSystem.frmSupplier)
                                  s.txtSupplierCode.inpExValue = "1" : s.txtSupplierName.inpExValue = "京都織物"
                                  s.cboTaxType.SelectedIndex = 2 : s.cboTaxRound.SelectedIndex = 1
                                  s.cmdNew.PerformClick()
                                  s.txtSupplierCode.inpExValue = "2" : s.txtSupplierName.inpExValue = "大阪商事"
                                  s.Close()
                              End Sub)
                     AnswerSave(DialogResult.OK)
                     AnswerSave(DialogResult.OK)
                     menu.cmdSupplierEntry.PerformClick()
                     usr.Initialize()
                     ' fncSupplierSearch is expected to return False for the found code 1 and to
                     ' fill usr, which is read after the menu has closed.
                     Assert.False(New GofukuSystem.clsSearch().fncSupplierSearch(1, usr))
                 End Sub)
        Assert.Equal("京都織物", usr.strSupplierName)
        ' SelectedIndex 2 of the tax type and 1 of the rounding read back as 2S and 1S.
        Assert.Equal(2S, usr.shtTaxType)
        Assert.Equal(1S, usr.shtTaxRound)
        Assert.Equal(2L, Scalar("SELECT count(*) FROM Q_SupplierList"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ExpensePayee_CodeOfASupplierRefused_OwnCodeSaved()
        Dim refusal As String = ""
        WithMenu(Sub(menu)
                     ' Code 1 already belongs to a supplier of class 0, so the payee screen must
                     ' refuse it.
                     Sql("INSERT INTO T_Supplier(SupplierCode, SupplierClass, SupplierName) VALUES (1, 0, '京都織物')")
                     OnForm(Sub(f)
                                  Dim s = CType(f, GofukuSystem.frmSupplier)
                                  s.txtSupplierCode.inpExValue = "1" : s.txtSupplierName.inpExValue = "電気代"
                                  ' The first Close meets the duplicate refusal, answered Cancel,
                                  ' so the screen stays open and the code can be changed to 10;
                                  ' the second Close is answered OK.
                                  s.Close()
                                  s.txtSupplierCode.inpExValue = "10"
                                  s.Close()
                              End Sub)
                     OnDialog(Sub(f)
                                  refusal = CType(f, GofukuSystem.frmSave).lblMessage.Text
                                  f.DialogResult = DialogResult.Cancel
                              End Sub)
                     AnswerSave(DialogResult.OK)
                     menu.cmdCostryEntry.PerformClick()
                 End Sub)
        Assert.StartsWith("コード(重複)", refusal)
        ' The payee went in under 10 and the supplier list still has its single row.
        Assert.Equal("電気代", Scalar("SELECT CostlyName FROM Q_CostlyList WHERE CostlyCode = 10"))
        Assert.Equal(1L, Scalar("SELECT count(*) FROM Q_SupplierList"))
    End Sub

    <Fact>
    Public Sub Menber_SavedFoundDeleted_NamesFoundByMenberSearch()
        Dim usr As GofukuSystem.clsSearch.usrMenberTag = Nothing
        WithMenu(Sub(menu)
                     menu.cmdMenberEntry.PerformClick()
                     Dim m = GofukuSystem.My.MyProject.Forms.frmMenber
                     m.txtMenberCode.inpExValue = "1" : m.txtMenberName.inpExValue = "山田花子"
                     ' Registered before cmdNew, whose save prompt for member 1 it answers with
                     ' OK.
                     AnswerSave(DialogResult.OK)
                     m.cmdNew.PerformClick()
                     m.txtMenberCode.inpExValue = "2" : m.txtMenberName.inpExValue = "鈴木一郎" : m.cboMenberClass.SelectedIndex = 1
                     AnswerSave(DialogResult.OK)
                     ' The search first raises the save prompt for member 2, answered above, and
                     ' then asks for a code; 1 brings member 1 back.
                     OnDialog(Sub(f)
                                  CType(f, GofukuSystem.frmInputBox).txtInput.inpExValue = "1"
                                  CType(f, GofukuSystem.frmInputBox).cmdOK.PerformClick()
                              End Sub)
                     m.cmdSearch.PerformClick()
                     Assert.Equal("山田花子", m.txtMenberName.inpExValue)
                     m.cmdDelete.PerformClick()
                     m.Close()
                     usr.Initialize()
                     Assert.False(New GofukuSystem.clsSearch().fncMenberSearch(2, usr))
                 End Sub)
        Assert.Equal("鈴木一郎", usr.strMenberName)
        ' Each row becomes code:class; "2:1" means member 1 was deleted and member 2 kept class 1
        ' from SelectedIndex 1.
        Assert.Equal("2:1", Scalar("SELECT string_agg(MenberCode || ':' || MenberClass, ',') FROM T_Menber"))
    End Sub

    <Fact>
    Public Sub PlanItem_DetailRowsReadBackByPlanItemSearch()
        Dim usr As GofukuSystem.clsSearch.usrPlanItemTag = Nothing
        WithMenu(Sub(menu)
                     Sql("INSERT INTO T_Supplier(SupplierCode, SupplierName) VALUES (1, '京都織物')")
                     ' The subquery picks the row with the largest ItemCode and renumbers it as
                     ' item 5, 袋帯, class 1.
                     Sql("UPDATE T_Item SET ItemCode = 5, ItemName = '袋帯', ItemUnit = '本', ItemClass = 1 WHERE ItemCode = (SELECT max(ItemCode) FROM T_Item)")
                     menu.cmdPlanItemEntry.PerformClick()
                     Dim p = GofukuSystem.My.MyProject.Forms.frmPlanItem
                     p.txtPlanCode.inpExValue = "SET1" : p.txtPlanName.inpExValue = "振袖セット"
                     ' Each entry is row,column,text: row 1 gets section 帯, item 5, count 2 in
                     ' column 6, price 30000 in column 8, 内税 in column 9 and supplier 1 in column
                     ' 10; row 2 gets section 呉服, item 5 and the name 長襦袢 in column 4.
                     For Each cell In {"1,1,帯", "1,2,5", "1,6,2", "1,8,30000", "1,9,内税", "1,10,1", "2,1,呉服", "2,2,5", "2,4,長襦袢"}
                         Dim v() As String = cell.Split(","c)
                         GridType(p.ksgList, CInt(v(0)), CInt(v(1)), v(2))
                     Next
                     AnswerSave(DialogResult.OK)
                     p.Close()
                     usr.Initialize()
                     Assert.False(New GofukuSystem.clsSearch().fncPlanItemSearch("SET1", usr))
                 End Sub)
        Assert.Equal("振袖セット", usr.strPlanName)
        ' Take(3) reaches one slot past the two rows entered; that slot holds Nothing and 0.
        Assert.Equal({"帯", "呉服", Nothing}, usr.strSectionName.Take(3))
        ' Row 1 takes its name 袋帯 from the item master, while row 2, the same item 5, keeps the
        ' typed 長襦袢.
        Assert.Equal({"袋帯", "長襦袢"}, usr.strItemName.Take(2))
        Assert.Equal({5S, 5S, 0S}, usr.shtItemCode.Take(3))
        ' Row 1 reads back count 2, price 30000, 内税 as tax class 1, supplier 1, and item class 1
        ' from the item master.
        Assert.Equal({2, 30000, 1, 1, 1}, {usr.intItemCount(0), usr.intItemPrice(0), usr.shtTaxClass(0), usr.shtSupplierCode(0), usr.shtItemClass(0)})
        Assert.Equal("京都織物", usr.strSupplierName(0))
    End Sub

    <Fact>
    Public Sub PlanItem_ItemRowWithoutSectionRefused()
        Dim refusal As String = ""
        WithMenu(Sub(menu)
                     menu.cmdPlanItemEntry.PerformClick()
                     Dim p = GofukuSystem.My.MyProject.Forms.frmPlanItem
                     p.txtPlanCode.inpExValue = "SET2" : p.txtPlanName.inpExValue = "帯セット"
                     ' Only row 1's item code is filled; its section stays empty.
                     GridType(p.ksgList, 1, 2, "5")
                     OnDialog(Sub(f)
                                  refusal = CType(f, GofukuSystem.frmSave).lblMessage.Text
                                  ' The refusal names row 1's section; Ignore closes without
                                  ' saving, so T_PlanItem stays empty.
                                  f.DialogResult = DialogResult.Ignore
                              End Sub)
                     p.Close()
                 End Sub)
        Assert.StartsWith("1行目の部門", refusal)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_PlanItem"))
    End Sub

    <Fact>
    Public Sub GageSetup_NamesSavedAndReadAgainForTheGaugeScreen()
        Dim strName4 As String = "", strInput4 As String = "", caption4 As String = ""
        WithMenu(Sub(menu)
                     OnForm(Sub(f)
                                  Dim g = CType(f, GofukuSystem.frmGageSetup)
                                  ' Read before anything is changed: the caption the screen opens
                                  ' with for field 4.
                                  caption4 = g.txtCaption4.inpExValue
                                  g.txtGageName67.inpExValue = "裄丈"
                                  g.cboInput67.SelectedIndex = 1
                                  g.Close()
                              End Sub)
                     AnswerSave(DialogResult.OK)
                     menu.cmdGageSetup.PerformClick()
                     strName4 = GofukuSystem.basUtility.usrGage.strName4
                     strInput4 = GofukuSystem.basUtility.usrGage.strInput4
                 End Sub)
        Assert.Equal("体型", caption4)
        ' strName4 holds names in slots of 10 characters; the name typed into txtGageName67 sits
        ' at characters 60 to 69, and Trim drops the padding.
        Assert.Equal("裄丈", strName4.Substring(60, 10).Trim)
        Assert.Equal("111111100000000", strInput4)
        ' The in-memory usrGage.strName4, read after the setup closed, must equal the Name4 column
        ' of T_GageEnviron.
        Assert.Equal(strName4, Scalar("SELECT Name4 FROM T_GageEnviron"))
    End Sub

    <Fact>
    Public Sub Item_UnitFromComboSavedFoundAndDeleted()
        WithMenu(Sub(menu)
                     menu.cmdItemEntry.PerformClick()
                     Dim i = GofukuSystem.My.MyProject.Forms.frmItem
                     ' The unit combo opens with 6 entries; index 0 is saved as 反, as the query
                     ' after cmdNew shows.
                     Assert.Equal(6, i.cboItemUnit.Items.Count)
                     i.txtItemCode.inpExValue = "7" : i.txtItemName.inpExValue = "長襦袢"
                     i.cboItemUnit.SelectedIndex = 0
                     i.optItemClass0.Checked = True : i.optStockCheck0.Checked = True : i.optGetItemShowCheck0.Checked = True
                     ' Registered before cmdNew, whose save prompt writes item 7.
                     AnswerSave(DialogResult.OK)
                     i.cmdNew.PerformClick()
                     Assert.Equal("反", Scalar("SELECT ItemUnit FROM T_Item WHERE ItemCode = 7"))
                     OnDialog(Sub(f)
                                  CType(f, GofukuSystem.frmInputBox).txtInput.inpExValue = "7"
                                  CType(f, GofukuSystem.frmInputBox).cmdOK.PerformClick()
                              End Sub)
                     ' The search asks for a code; 7 reloads the item together with its unit text.
                     i.cmdSearch.PerformClick()
                     Assert.Equal("反", i.cboItemUnit.Text)
                     i.cmdDelete.PerformClick()
                     i.Close()
                 End Sub)
        ' Only codes above 0 are counted, so rows with code 0 or below are outside the check.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_Item WHERE ItemCode > 0"))
    End Sub

    <Fact>
    Public Sub Item_SavedAgainOnTheSameScreen_DeletedWithNoFreeSlotLeft()
        WithMenu(Sub(menu)
                     menu.cmdItemEntry.PerformClick()
                     Dim i = GofukuSystem.My.MyProject.Forms.frmItem
                     ' Each search registers the input box answer before clicking, since the box
                     ' is modal.
                     Dim search = Sub(code As String)
                                      OnDialog(Sub(f)
                                                   CType(f, GofukuSystem.frmInputBox).txtInput.inpExValue = code
                                                   CType(f, GofukuSystem.frmInputBox).cmdOK.PerformClick()
                                               End Sub)
                                      i.cmdSearch.PerformClick()
                                  End Sub
                     ' saved by a search for a code that isn't there, so the new item stays on screen
                     i.txtItemCode.inpExValue = "7" : i.txtItemName.inpExValue = "長襦袢"
                     ' Answers the save prompt that search("99") raises for the unsaved item 7.
                     AnswerSave(DialogResult.OK)
                     search("99")
                     i.txtItemName.inpExValue = "長襦袢2"
                     ' The renamed item is saved again on cmdNew; string_agg returning only 長襦袢2,
                     ' with no comma, shows the second save replaced the row instead of adding
                     ' one.
                     AnswerSave(DialogResult.OK)
                     i.cmdNew.PerformClick()
                     Assert.Equal("長襦袢2", Scalar("SELECT string_agg(ItemName, ',') FROM T_Item WHERE ItemCode = 7"))
                     ' Rows with negative codes are removed before item 7 is deleted; at the end
                     ' no row with a code of 0 or more remains.
                     Sql("DELETE FROM T_Item WHERE ItemCode < 0")
                     search("7")
                     i.cmdDelete.PerformClick()
                     i.Close()
                 End Sub)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_Item WHERE ItemCode >= 0"))
    End Sub

    <Fact>
    Public Sub ZipSearch_ListsWithLayout_ImportsPostcodes_StockListOpens()
        Dim csv As String = Path.Combine(Path.GetTempPath(), "zip_master_test.csv")
        ' Four lines in Shift-JIS; the last one has no postcode.
        File.WriteAllText(csv, "6040003,京都府" & vbCrLf & "6040004,京都府" & vbCrLf & "6040005,京都府" & vbCrLf & ",京都府" & vbCrLf, Text.Encoding.GetEncoding("Shift-JIS"))
        Dim importTitle As String = "", listed As Integer
        WithMenu(Sub(menu)
                     Sql("INSERT INTO T_ZipNew(ZipKey, ZipCode, Address1) VALUES (1, '604-0001', '京都府'), (2, '604-0002', '京都府')")
                     menu.cmdZipEntry.PerformClick()
                     Dim z = GofukuSystem.My.MyProject.Forms.frmZipSearch
                     OnForm(Sub(f)
                                ' Row 1 of the layout grid gets caption 番号 and width 8; closing
                                ' the setup raises the save prompt answered OK below.
                                CType(f, GofukuSystem.frmSplitSetup).ksgList.Values.ValueString(1, 1) = "番号"
                                CType(f, GofukuSystem.frmSplitSetup).ksgList.Values.ValueString(1, 2) = "8"
                                f.Close()
                            End Sub)
                     AnswerSave(DialogResult.OK)
                     z.cmdGridSet.PerformClick()
                     ' Only the two rows inserted at the start are listed.
                     listed = z.grdList.Rows.Count
                     OnForm(Sub(f)
                                Dim imp = CType(f, GofukuSystem.frmInport)
                                importTitle = imp.Text
                                ' The file path is set on the label directly, and file columns 1
                                ' and 2 are mapped to 郵便番号 and 住所（県）.
                                imp.lblInportFile.Text = csv
                                imp.cboSeparator.SelectedIndex = 2
                                GridType(imp.ksgList, 1, 2, "郵便番号")
                                GridType(imp.ksgList, 2, 2, "住所（県）")
                                imp.cmdInport.PerformClick()
                            End Sub)
                     ' Single finds the one toolbar item with text 取込 and fails if there is none
                     ' or more than one.
                     z.ToolStrip1.Items.Cast(Of ToolStripItem).Single(Function(b) b.Text = "取込").PerformClick()
                     Assert.Equal(4, z.grdList.Rows.Count)   ' the row without a postcode too
                     z.Close()
                     ' The stock list comes up modeless from the menu, so its default instance can
                     ' be checked and closed right away.
                     menu.cmdStockedList.PerformClick()
                     Assert.Equal("在庫明細一覧", GofukuSystem.My.MyProject.Forms.frmStockedList.Text)
                     GofukuSystem.My.MyProject.Forms.frmStockedList.Close()
                 End Sub)
        Assert.Equal(2, listed)
        Assert.Equal("郵便番号インポート", importTitle)
        ' The import replaced the two earlier rows, and 6040003 is stored as 604-0003; string_agg
        ' skips NULL, so the row without a postcode, counted as the fourth grid row, is absent
        ' from the string.
        Assert.Equal("604-0003,604-0004,604-0005", Scalar("SELECT string_agg(ZipCode, ',' ORDER BY ZipKey) FROM T_ZipNew"))
    End Sub

    <Fact>
    Public Sub ExistingMasters_OpenFromMenu_SectionMasterSaves()
        Dim titles As New List(Of String)
        WithMenu(Sub(menu)
                     ' An answer is registered for each screen before its button is clicked, so
                     ' the titles are collected in click order.
                     For Each b As Button In {menu.cmdHouse, menu.cmdFamilyMenber, menu.cmdJob, menu.cmdEvbents, menu.cmdItemUnit,
                                              menu.cmdSalesFreeEntry, menu.cmdSlipClass, menu.cmdTaxCalender, menu.cmdCompanyEntry, menu.cmdDepartment}
                         OnForm(Sub(f)
                                      titles.Add(f.Text)
                                      If f.Text = "部門名登録" Then
                                          ' Row 7 is typed below the existing departments;
                                          ' AnswerSave is registered before f.Close so the prompt
                                          ' Close raises is answered with 保存.
                                          GridType(CType(f, GofukuSystem.frmMaster).ksgList, 7, 1, "7")
                                          GridType(CType(f, GofukuSystem.frmMaster).ksgList, 7, 2, "下駄")
                                          AnswerSave(DialogResult.OK)
                                      End If
                                      f.Close()
                                  End Sub)
                         b.PerformClick()
                         Pump(300)   ' lets the answerer see the reused default instance closed
                     Next
                 End Sub)
        Assert.Equal({"住居名登録", "続柄名登録", "職業名登録", "催事名登録", "商品単位名登録", "ローン手数料設定", "入金・支払伝票区分", "消費税率設定", "会社基本情報", "部門名登録"}, titles)
        ' Department 7 is stored as MasterCode 407.
        Assert.Equal("下駄", Scalar("SELECT MasterName FROM T_Master WHERE MasterCode = 407"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub CodeMaster_SavePromptCancelStays_DontSaveWritesNothing_LineDeleteAloneSaved()
        Dim refusal As String = "", stayed As Boolean
        WithMenu(Sub(menu)
                     ' (the schema holds departments 1-6) the same code twice (the largest codes): キャンセル goes back, 保存しない closes unsaved
                     OnForm(Sub(f)
                                Dim m = CType(f, GofukuSystem.frmMaster)
                                ' Rows 7 and 8 both get code 9, which the save prompt refuses as a
                                ' duplicate.
                                GridType(m.ksgList, 7, 1, "9")
                                GridType(m.ksgList, 8, 1, "9")
                                m.Close()
                                ' Read between the two Close calls: still visible after the Cancel
                                ' answer.
                                stayed = m.Visible
                                m.Close()
                            End Sub)
                     OnDialog(Sub(f)
                                  refusal = CType(f, GofukuSystem.frmSave).lblMessage.Text
                                  f.DialogResult = DialogResult.Cancel
                              End Sub)
                     AnswerSave(DialogResult.Ignore)
                     menu.cmdDepartment.PerformClick()
                     Pump(300)
                     ' 行削 of the first row, and nothing else: the prompt comes and 保存 writes it
                     OnForm(Sub(f)
                                Dim m = CType(f, GofukuSystem.frmMaster)
                                ' Row 1 is made current so 行削 removes it; its delete confirmation
                                ' is the one message the test expects.
                                m.ksgList.SetFocus(1, 1, True)
                                m.cmdDeleteLine.PerformClick()
                                m.Close()
                            End Sub)
                     AnswerSave(DialogResult.OK)
                     menu.cmdDepartment.PerformClick()
                 End Sub)
        Assert.True(stayed)
        Assert.Equal("コードに重複があります" & vbCrLf & "このままでは保存できません。", refusal)
        ' Integer division by 100 picks codes 400 to 499: department 1 (401) is gone and no row
        ' for code 9 was written.
        Assert.Equal("402,403,404,405,406", Scalar("SELECT string_agg(MasterCode::text, ',' ORDER BY MasterCode) FROM T_Master WHERE MasterCode / 100 = 4"))
        Assert.Equal({"行を削除します。よろしいですか"}, Messages)
    End Sub

    <Fact>
    Public Sub CodeMaster_NegativeCodeRefused()
        WithMenu(Sub(menu)
                     OnForm(Sub(f)
                                Dim m = CType(f, GofukuSystem.frmMaster)
                                ' typed, then left for the name cell, where the code is checked
                                m.ksgList.SetFocus(7, 1, True)
                                ' BeginEdit is called directly, unlike GridType, so -5 stays in
                                ' the editor until SetFocus moves to the name cell and the code is
                                ' checked.
                                GetType(EvrenexSolutions.KsGrid.KsGrid).GetMethod("BeginEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m.ksgList, {"-5", True})
                                m.ksgList.SetFocus(7, 2, True)
                                ' The name is typed only after the code was refused.
                                GridType(m.ksgList, 7, 2, "下駄")
                                m.Close()
                            End Sub)
                     AnswerSave(DialogResult.OK)
                     menu.cmdDepartment.PerformClick()
                 End Sub)
        Assert.Equal({"数字のみの入力です"}, Messages)
        ' No row named 下駄 was saved.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_Master WHERE MasterName = '下駄'"))
    End Sub

    <Fact>
    Public Sub LoanRates_Class1AndClass10KeptApart()
        Dim shown As String = ""
        WithMenu(Sub(menu)
                     ' Two rate sets with count 3: Loan1 under code 13 and Loan10 under 103.
                     Sql("INSERT INTO T_SalesFree(SalesFreeCode, SalesFreeName, SalesFreeCount) VALUES ('13', 'Loan1', 3), ('103', 'Loan10', 3)")
                     OnForm(Sub(f)
                                Dim r = CType(f, GofukuSystem.frmSalesFree)
                                ' An empty cell (2,1) shows that only Loan1's single count is on
                                ' screen, not Loan10's.
                                shown = r.txtName.inpExValue & ":" & r.ksgList.Cell(2, 1).Value
                                GridType(r.ksgList, 1, 1, "6")
                                r.Close()
                            End Sub)
                     AnswerSave(DialogResult.OK)
                     menu.cmdSalesFreeEntry.PerformClick()
                 End Sub)
        Assert.Equal("Loan1:", shown)
        ' The codes read as class then count: 1 and 3 gave 13, 10 and 3 gave 103; changing Loan1's
        ' count to 6 gives 16, while 103 stays.
        Assert.Equal("103,16", Scalar("SELECT string_agg(SalesFreeCode, ',' ORDER BY SalesFreeCode) FROM T_SalesFree"))
    End Sub

    <Fact>
    Public Sub LoanRates_SameCountTwiceRefused()
        Dim refusal As String = "", canSave As Boolean = True
        WithMenu(Sub(menu)
                     OnForm(Sub(f)
                                Dim r = CType(f, GofukuSystem.frmSalesFree)
                                r.txtName.inpExValue = "TestLoan"
                                ' Rows 1 and 2 both get count 12.
                                GridType(r.ksgList, 1, 1, "12")
                                GridType(r.ksgList, 2, 1, "12")
                                r.Close()
                            End Sub)
                     OnDialog(Sub(f)
                                  refusal = CType(f, GofukuSystem.frmSave).lblMessage.Text
                                  ' cmdSave is read while the prompt is open and is expected to be
                                  ' disabled; Ignore then closes without saving.
                                  canSave = CType(f, GofukuSystem.frmSave).cmdSave.Enabled
                                  f.DialogResult = DialogResult.Ignore
                              End Sub)
                     menu.cmdSalesFreeEntry.PerformClick()
                 End Sub)
        Assert.StartsWith("回数に重複があります" & vbCrLf, refusal)
        Assert.False(canSave)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_SalesFree"))
    End Sub

End Class

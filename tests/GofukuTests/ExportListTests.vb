''' <summary>エクスポート (frmExport) and the lists 全顧客名簿 / 販売商品一覧 (frmList).</summary>
Public Class ExportListTests

    ''' <summary>
    ''' Each WithMenu deletes and recreates this folder, so every test starts with it empty; Csv
    ''' reads its files from here, and the missing-folder test points the export at a subfolder of
    ''' it that is never created.
    ''' </summary>
    Private Shared ReadOnly strFolder As String = Path.Combine(Path.GetTempPath(), "gofuku-export")

    ' Customer 0311112222 (山田花子, staff 担当 太郎) with sales slip 1 in the period 2024/04/01-2025/03/31 and slip 2
    ' before it, a receipt, a purchase of 101-A1 from supplier 1 and its payment, a stocktaking row, prospect N001
    ' (北野桜) and a search result. Starts the menu with the export folder (Environ 96, ending in "\" as 保存先 keeps it).
    Private Shared Sub WithMenu(ByVal folder As String, ByVal body As Action(Of GofukuSystem.frmSelect))
        DbReset()
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2024-04-01', '2025-03-31');" &
            "INSERT INTO T_Menber(MenberCode, MenberName) VALUES (1, '担当 太郎');" &
            "INSERT INTO T_User(UserCode, ChageMenberCode) VALUES ('0311112222', 1);" &
            "INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('0311112222', 0, '山田花子');" &
            "INSERT INTO T_NewUser(NewUserCode, TelNo, UserControlCode) VALUES (1, '0753333333', 'N001');" &
            "INSERT INTO T_NewUserMenber(NewUserCode, UserMenberIndex, UserName) VALUES (1, 0, '北野桜');" &
            "INSERT INTO T_Supplier(SupplierCode, SupplierName) VALUES (1, '京都織物');" &
            "UPDATE T_Item SET ItemCode = 101, ItemName = '小紋', ItemUnit = '反' WHERE ItemIndex = 1;" &
            "INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, UserName, ChageMenberCode, DetailPrice, TaxOutPrice, TaxPrice, SectionSalesPrice1, WeDemandDate) VALUES " &
            "('1', '2024-05-10', '0311112222', '山田花子', 1, 50000, 50000, 5000, 50000, '2024-05-20'), ('2', '2023-05-10', '0311112222', '山田花子', 1, 9000, 9000, 900, 9000, '2023-05-20');" &
            "INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, SupplierCode, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCount, ItemCost, ItemPrice) VALUES " &
            "('1', 1, 1, '101', 'A1', '小紋', '反', 1, 50000, 50000), ('2', 1, 1, '101', NULL, '小紋', '反', 1, 9000, 9000);" &
            "INSERT INTO T_MoneySlip(SlipCode, InDate, UserCode, UserName, MoneyTotal) VALUES (1, '2024-05-31', '0311112222', '山田花子', 55000);" &
            "INSERT INTO T_MoneyDetails(SlipCode, SerialNo, MoneyType, ItemPrice) VALUES (1, 1, 0, 55000);" &
            "INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode, DetailPrice, TaxOutPrice, TaxPrice, WeDemandDate) VALUES (1, '2024-05-01', 1, 30000, 30000, 3000, '2024-05-20');" &
            "INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount) VALUES (1, 1, 101, 'A1', '小紋', '反', 30000, 1);" &
            "INSERT INTO T_PaySlip(SlipCode, OutDate, SupplierCode, PayTotal) VALUES (1, '2024-06-10', 1, 33000);" &
            "INSERT INTO T_PayDetails(SlipCode, SerialNo, PayType, ItemPrice) VALUES (1, 1, 11, 33000);" &
            "INSERT INTO T_Tanaoroshi(GoodsCode, SlipClass, SlipDate, SupplierCode, GoodsName, ItemCost, InCount, OutCount) VALUES ('101-A1', 3, '2025-03-31', 1, '小紋', 30000, 1, 1);")
        ' The search result row is keyed by the lower-cased computer name, passed as @p0; it is
        ' the row that export kind 19 writes, with CheckMark true shown as ○.
        Sql("INSERT INTO T_TempUserSearch(ComputerName, Code, CheckMark, MemberShip, TelNo, UserName) VALUES (@p0, 1, true, '固定客', '0311112222', '山田花子')", SystemInformation.ComputerName.ToLower)
        If Directory.Exists(strFolder) Then Directory.Delete(strFolder, True)
        Directory.CreateDirectory(strFolder)
        WriteEnviron()
        ResetDialogs()
        TestEnv.WithMenu(Sub(menu)
                             GofukuSystem.usrEnviron(96).strValue = folder & "\"     ' the folder chosen with 保存先
                             body(menu)
                         End Sub)
    End Sub

    ' Picks the kind, marks 出力 on the rows whose caption is listed (captions "" = keep the grid) and runs 実行.
    Private Shared Sub Export(ByVal f As GofukuSystem.frmExport, ByVal kind As Integer, ByVal captions As String)
        ' Controls looks the option button up by name, so kind must match an existing optSelect
        ' button; a missing name gives Nothing, and setting Checked then throws
        ' NullReferenceException.
        CType(f.grpSelect.Controls("optSelect" & kind), RadioButton).Checked = True
        ' Rows start after the fixed header rows; column 1 holds a field caption and column 2 the
        ' 出力 mark.
        For r = f.ksgList.FixedRows To f.ksgList.Rows - 1
            ' A non-empty captions string rewrites every row, marking the listed captions and
            ' blanking the rest, e.g. "電話番号,氏名" marks those two rows and clears 管理番号; an empty
            ' string changes nothing, so the marks the form opened with stay.
            If captions.Length Then f.ksgList.Cell(r, 2).Value = If(captions.Split(","c).Contains(f.ksgList.Cell(r, 1).Value), "出力", "")
        Next
        ' The click runs the export; its message, 完了 or an error, is collected in Messages.
        f.cmdOK.PerformClick()
    End Sub

    ' The CSV's lines without quotes and the empty last field, joined by "/".
    Private Shared Function Csv(ByVal name As String) As String
        ' Example: the line "1","山田花子",55000, becomes 1,山田花子,55000; TrimEnd drops every trailing
        ' comma, not only one, and joining with "/" makes the text directly comparable with the
        ' InlineData strings.
        Return String.Join("/", File.ReadAllLines(Path.Combine(strFolder, name & ".csv")).Select(Function(l) l.Replace("""", "").TrimEnd(","c)))
    End Function

    ''' <summary>
    ''' Each case gives the option number, the CSV file name and the expected text, header line
    ''' first; the sales kinds list only slip 1, and 55000 is its 50000 plus 5000 tax, so kind 5
    ''' lists slip 1 twice, once for the sale and once for the receipt.
    ''' </summary>
    <Theory>
    <InlineData(1, "売上伝票（商品明細付き）", "伝票番号,税込金額,商品名,金額/1,55000,小紋,50000")>
    <InlineData(2, "売上伝票（商品明細なし）", "伝票番号,氏名,税込金額/1,山田花子,55000")>
    <InlineData(3, "仕入伝票（商品明細付き）", "伝票番号,メーカー名,管理番号,金額/1,京都織物,A1,30000")>
    <InlineData(4, "仕入伝票（商品明細なし）", "伝票番号,税込金額/1,33000")>
    <InlineData(5, "売上元帳（伝票単位）", "伝票番号,売上額,入金額/1,55000,0/1,0,55000")>
    <InlineData(6, "売上元帳（明細付き）", "商品名,売上額,入金額/小紋,50000,0/消費税,5000,0/現金,0,55000")>
    <InlineData(7, "仕入元帳（伝票単位）", "仕入先名,仕入額,支払額/京都織物,33000,0/京都織物,0,33000")>
    <InlineData(8, "仕入元帳（明細付き）", "商品名,金額,支払額/小紋,30000,0/消費税,3000,0/振込,0,33000")>
    <InlineData(9, "在庫表", "商品コード,仕入数,販売数/101-A1,1,0/101-A1,0,1")>
    <InlineData(10, "棚卸表", "商品番号,仕入数,販売数/101-A1,1,1")>
    <InlineData(11, "部門別売上一覧", "呉服,帯/50000,0")>
    <InlineData(12, "固定客名簿", "電話番号,担当者,氏名/0311112222,担当 太郎,山田花子")>
    <InlineData(13, "仕入先名簿", "コード,名称,支払サイト/1,京都織物,当月")>
    <InlineData(14, "顧客月別売上一覧", "コード,客名,4月売上,5月売上/0311112222,山田花子,0,50000")>
    <InlineData(15, "仕入先月別売上一覧", "名称,5月売上/京都織物,30000")>
    <InlineData(16, "商品名", "コード,名称,単位/101,小紋,反")>
    <InlineData(17, "販売商品一覧", "伝票番号,商品コード,金額/1,101-A1,50000")>
    <InlineData(18, "新規客名簿", "管理番号,電話番号,氏名/N001,0753333333,北野桜")>
    <InlineData(19, "顧客検索結果一覧", "選択,対象者名,電話番号/○,山田花子,0311112222")>
    Public Sub ExportKindWritesItsRowsWithTheChosenColumns(ByVal kind As Integer, ByVal name As String, ByVal expected As String)
        ' The header line doubles as the captions to mark, e.g. "伝票番号,税込金額/1,33000" marks 伝票番号 and
        ' 税込金額, so each case checks that exactly the marked columns are written.
        Dim captions As String = expected.Split("/"c)(0)
        WithMenu(strFolder, Sub(menu)
                                ' Here frmExport comes up as a modal dialog of the search list, so
                                ' it is driven from an OnDialog handler registered before the
                                ' click.
                                If kind = 19 Then
                                    ' 顧客検索結果 is exported from the search result list
                                    ' (once the dialog's Load, which pumps messages itself, has ended and the dialog idles)
                                    OnDialog(Sub(d)
                                                 ' Declared first and assigned afterwards, so the
                                                 ' lambda can name itself when it unsubscribes.
                                                 Dim idle As EventHandler = Nothing
                                                 idle = Sub()
                                                            ' Application.Idle fires each time the message queue
                                                            ' empties, so the handler removes itself first and
                                                            ' the export runs once.
                                                            RemoveHandler Application.Idle, idle
                                                            Export(d, kind, captions)
                                                            d.Close()
                                                        End Sub
                                                 ' Subscribing inside the OnDialog callback makes the
                                                 ' export wait until the dialog is up and its queue
                                                 ' has drained.
                                                 AddHandler Application.Idle, idle
                                             End Sub)
                                    Using list As New GofukuSystem.frmUserSearchList
                                        list.Show()
                                        ' PerformClick returns only after the modal frmExport has
                                        ' been closed by the Idle handler.
                                        list.cmdExport.PerformClick()
                                        list.Close()
                                    End Using
                                Else
                                    ' From the menu the click returns with frmExport still open,
                                    ' so its default instance is driven directly and closed
                                    ' afterwards.
                                    menu.cmdExport.PerformClick()
                                    Dim f = GofukuSystem.My.MyProject.Forms.frmExport
                                    Export(f, kind, captions)
                                    f.Close()
                                End If
                            End Sub)
        ' Exactly one message, 完了; any error message would make the arrays differ.
        Assert.Equal({"完了"}, Messages)
        Assert.Equal(expected, Csv(name))
    End Sub

    <Fact>
    Public Sub ChosenColumnsAreKeptForTheNextExport()
        WithMenu(strFolder, Sub(menu)
                                menu.cmdExport.PerformClick()
                                Export(GofukuSystem.My.MyProject.Forms.frmExport, 18, "電話番号,氏名")
                                GofukuSystem.My.MyProject.Forms.frmExport.Close()
                                ' The file is deleted so the CSV read at the end can only come
                                ' from the second export.
                                File.Delete(Path.Combine(strFolder, "新規客名簿.csv"))
                                menu.cmdExport.PerformClick()
                                ' Empty captions leave the grid as it reopened, so the CSV holds
                                ' just 電話番号 and 氏名 only if the form restored the earlier marks.
                                Export(GofukuSystem.My.MyProject.Forms.frmExport, 18, "")
                                GofukuSystem.My.MyProject.Forms.frmExport.Close()
                            End Sub)
        Assert.Equal("電話番号,氏名/0753333333,北野桜", Csv("新規客名簿"))
    End Sub

    <Fact>
    Public Sub ExportToAFolderThatIsGoneShowsTheErrorAndWritesNothing()
        Dim blnEnabled As Boolean
        ' The "gone" subfolder is never created, so the export target does not exist.
        WithMenu(Path.Combine(strFolder, "gone"), Sub(menu)
                                                      menu.cmdExport.PerformClick()
                                                      Dim f = GofukuSystem.My.MyProject.Forms.frmExport
                                                      Export(f, 2, "伝票番号")
                                                      ' Read before Close: cmdOK is expected to stay
                                                      ' enabled after the error.
                                                      blnEnabled = f.cmdOK.Enabled
                                                      f.Close()
                                                  End Sub)
        ' Assert.Single demands exactly one message, and it must name the missing folder.
        Assert.Contains("gone", Assert.Single(Messages))
        Assert.True(blnEnabled)
        ' The base folder stays empty: neither the subfolder nor a file was created.
        Assert.Empty(Directory.GetFileSystemEntries(strFolder))
    End Sub

    ' Clicks a cell with the mouse; a double-click selects the cell and raises the grid's DoubleClick.
    Private Shared Sub ClickCell(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer, Optional ByVal times As Integer = 1)
        ' cutOverflow False gives the cell's whole rectangle even when part of it is hidden; 5
        ' pixels in from its corner keeps the click off the border.
        Dim rect As Rectangle = grid.GetCellDisplayRectangle(col, row, False)
        Dim pt As Point = grid.PointToScreen(New Point(rect.X + 5, rect.Y + 5))
        ' A real pointer click at the screen point, so the grid receives the same mouse messages
        ' as from a user; Pump lets them be handled.
        ProgramProcess.Xdo("mousemove " & pt.X & " " & pt.Y & " click 1")
        Pump()
        If times = 2 Then
            ' The second click is not sent as a mouse event: the cell is made current and the
            ' grid's protected OnDoubleClick is invoked through reflection, since it is not
            ' public.
            grid.CurrentCell = grid.Rows(row).Cells(col)
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
            Pump()
        End If
    End Sub

    ' Opens the list from the menu (empty until its layout is set), picks the columns in 表設 (width 10) and a
    ' descending sort column ("" = none) and saves them.
    Private Shared Function OpenList(ByVal button As Button, ByVal name As String, ByVal sort As String, ParamArray captions() As String) As GofukuSystem.frmList
        ' Deleting the saved layout file makes the list open without a layout and therefore
        ' without rows, which the assertion below checks.
        File.Delete(Path.Combine(AppDataFolder, name & ".Xml"))
        button.PerformClick()
        Pump()
        Dim list = Application.OpenForms.OfType(Of GofukuSystem.frmList).Single
        Assert.Equal(0, list.grdList.Rows.Count)
        ' Registered before cmdGridSet is clicked; grid rows from 1 take one caption each in
        ' column 1 and width 10 in column 2, and the nested handler answers the next dialog the
        ' setup opens with OK.
        OnDialog(Sub(d)
                     Dim setup = CType(d, GofukuSystem.frmSplitSetup)
                     For i = 0 To captions.Length - 1
                         setup.ksgList.Values.ValueString(i + 1, 1) = captions(i)
                         setup.ksgList.Values.ValueString(i + 1, 2) = "10"
                     Next
                     setup.cboSortField.Text = sort
                     setup.cboSortCondition.Text = "降順"
                     OnDialog(Sub(s) s.DialogResult = DialogResult.OK)
                     ' BeginInvoke queues the close, so it runs from the setup dialog's own
                     ' message loop after this handler has returned.
                     d.BeginInvoke(Sub() d.Close())
                 End Sub)
        list.cmdGridSet.PerformClick()
        Pump()
        Return list
    End Function

    Private Shared Function Shown(ByVal list As GofukuSystem.frmList) As String
        ' Only visible cells count, with their formatted values, so 50000 comes out as "50,000";
        ' cells of a row are joined by a space and rows by "/".
        Return String.Join("/", list.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Where(Function(c) c.Visible).Select(Function(c) c.FormattedValue))))
    End Function

    <Fact>
    Public Sub AllUserListShowsTheCustomersSortedFiltersAndOpensTheCustomer()
        Dim rows As New List(Of String)
        WithMenu(strFolder, Sub(menu)
                                ' Sorted on 電話番号 descending, so 0753333333 (北野桜) lists before
                                ' 0311112222 (山田花子).
                                Dim list = OpenList(menu.cmdAllUserList, "全顧客名簿", "電話番号", "名簿", "氏名", "電話番号")
                                rows.Add(Shown(list))
                                ' keys given to the 電話番号 filter cell, then a click on another cell
                                Dim filter = Sub(keys As String)
                                                 list.grdFilter.Focus()
                                                 ' Column 2 of the one-row filter grid is the filter
                                                 ' for 電話番号, the third caption chosen (index 2).
                                                 list.grdFilter.CurrentCell = list.grdFilter(2, 0)
                                                 ' BeginEdit(True) selects the whole cell text, so
                                                 ' the later single BackSpace removes all of "031".
                                                 list.grdFilter.BeginEdit(True)
                                                 Pump()
                                                 ' Keyboard focus goes to the list's window so the
                                                 ' typed keys reach the open cell editor.
                                                 ProgramProcess.Xdo("windowfocus " & list.Handle.ToInt64)
                                                 ProgramProcess.Xdo(keys)
                                                 Pump()
                                                 ' Moving to another cell ends the edit, which
                                                 ' applies the filter.
                                                 list.grdFilter.CurrentCell = list.grdFilter(1, 0)
                                                 Pump()
                                                 rows.Add(Shown(list))
                                             End Sub
                                filter("type --delay 80 031")
                                ClickCell(list.grdList, 1, 0, 2)
                                Dim user = Application.OpenForms.OfType(Of GofukuSystem.frmUser).Single
                                rows.Add(user.txtTEL.inpExValue)
                                user.Close()
                                filter("key BackSpace")     ' the filter text deleted: every customer again
                                list.Close()
                            End Sub)
        Assert.Empty(Messages)
        ' Unfiltered, filtered by 031, the phone number on the opened customer, then unfiltered
        ' again.
        Assert.Equal({"新規客 北野桜 0753333333/固定客 山田花子 0311112222", "固定客 山田花子 0311112222", "0311112222", "新規客 北野桜 0753333333/固定客 山田花子 0311112222"}, rows)
    End Sub

    <Fact>
    Public Sub SalesItemListShowsTheSoldItemsAndOpensTheSlip()
        Dim rows As New List(Of String)
        WithMenu(strFolder, Sub(menu)
                                Dim list = OpenList(menu.cmdSalesItemList, "販売商品一覧", "", "伝票番号", "商品番号", "金額", "顧客名")
                                rows.Add(Shown(list))
                                ClickCell(list.grdList, 1, 0, 2)
                                Dim slip = Application.OpenForms.OfType(Of GofukuSystem.frmSalesSlip).Single
                                rows.Add(slip.txtSlipCode.inpExValue & " " & slip.txtUserCode.inpExValue)
                                slip.Close()
                                list.Close()
                            End Sub)
        Assert.Empty(Messages)
        ' The item code joins ItemCode and ItemNumber with "-" (101-A1); slip 2 has no ItemNumber
        ' and shows 101 alone, and unlike export kind 17 the list also shows slip 2.
        Assert.Equal({"1 101-A1 50,000 山田花子/2 101 9,000 山田花子", "1 0311112222"}, rows)
    End Sub

End Class

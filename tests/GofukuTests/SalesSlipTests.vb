''' <summary>
''' Exercises the sales slip entry screen against a freshly reset database. Setup seeds the
''' customer, items, staff member and tax period that the typed codes must resolve to. WithSlipForm
''' then opens the form, either from the menu or by slip code, inside Ui, and each test types as a
''' user would and checks both the screen and the tables through Scalar. OnDialog handlers are
''' installed before the form opens, so any dialog that appears is answered and its Tag kept for
''' later asserts. No test body presses a save button; the rows the first test checks are already
''' written when WithSlipForm returns, after the slip form has been closed.
''' </summary>
Public Class SalesSlipTests

    ' A customer with one family member, two items (GetItem digits 1 and 2), a staff member and a 10% tax period.
    Private Sub Setup()
        DbReset()
        Sql("INSERT INTO T_Company(Name) VALUES ('テスト呉服店')")
        Sql("INSERT INTO T_TaxCalender VALUES ('2019-10-01', '2099-12-31', 0.1)")
        Sql("INSERT INTO T_User(UserCode) VALUES ('0312345678')")
        Sql("INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('0312345678', 0, 'テスト 花子')")
        ' The tests expect digit n of the member's GetItem to count items with ItemIndex n:
        ' selling one of item 1 and two of item 2 reads back as 120.
        Sql("INSERT INTO T_Item(ItemCode, ItemName, ItemUnit, ItemIndex) VALUES (1, '訪問着', '枚', 1), (2, '帯', '本', 2)")
        Sql("INSERT INTO T_Menber(MenberCode, MenberName) VALUES (1, '担当 一郎')")
        WriteEnviron()
        ResetDialogs()
    End Sub

    ' Runs body with the menu open and the sales slip form that open shows, then closes both.
    Private Sub WithSlipForm(ByVal open As Action, ByVal body As Action(Of GofukuSystem.frmSalesSlip))
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               ' Pump(500) gives the menu time to finish showing before open runs, since in the
               ' first test open clicks a button on this same default instance.
               Pump(500)
               open()
               Pump()
               ' Single fails the test if open showed no slip form or more than one.
               Dim frm = Application.OpenForms.OfType(Of GofukuSystem.frmSalesSlip)().Single()
               body(frm)
               frm.Close()
               ' Pumping after the close lets the form's closing work finish before the menu is
               ' closed.
               Pump()
               menu.Close()
           End Sub)
    End Sub

    ' Types into a box as a user would; the next Focus raises its Validating.
    Private Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Focus()
        ' Validation runs only when focus leaves the box, so a lookup such as the customer name is
        ' checked only after another control is focused, as the first test does with txtMemo1.
        box.Text = text
    End Sub

    ' Types into a grid cell through the cell editor; moving on commits it.
    Private Sub TypeCell(ByVal grid As EvrenexSolutions.KsGrid.KsGrid, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        ' SetFocus with True opens the cell's editor; the text is committed only when another cell
        ' is focused or SetNoFocus runs.
        grid.SetFocus(row, col, True)
        grid.Focusing.EditerTextBox.Text = text
        grid.Focusing.EditerTextBox.Show()
    End Sub

    <Fact>
    Public Sub SavesSlipWithRowsAndCustomerTotals()
        Setup()
        Dim saveTag As String = Nothing
        OnDialog(Sub(f)
                     saveTag = CStr(f.Tag)
                     f.DialogResult = DialogResult.OK
                 End Sub)
        WithSlipForm(Sub() GofukuSystem.My.MyProject.Forms.frmSelect.cmdSalesSlipEntry.PerformClick(),
                     Sub(frm)
                         Type(frm.txtSlipCode, "1001")
                         Type(frm.txtUserCode, "0312345678")
                         Type(frm.txtChageMenberCode, "1")
                         frm.txtMemo1.Focus()
                         Assert.Equal("テスト 花子", frm.cboUserName.Text)
                         Assert.Equal("担当 一郎", frm.lblChageMenberName.Text)
                         ' Column 2 takes the item code, 9 the count and 11 the unit price; the
                         ' first line's count is never typed, yet it is stored as 1.
                         TypeCell(frm.ksgList, 2, 2, "1")
                         TypeCell(frm.ksgList, 2, 11, "50000")
                         TypeCell(frm.ksgList, 4, 2, "2")
                         TypeCell(frm.ksgList, 4, 9, "2")
                         TypeCell(frm.ksgList, 4, 11, "30000")
                         ' Commits the 30000 still in the editor, without which the total would
                         ' miss the second line.
                         frm.ksgList.SetNoFocus()
                         Assert.Equal("帯", frm.ksgList.Cell(4, 6).Value)
                         ' 1 × 50000 + 2 × 30000 = 80000 before tax, plus 10% from the tax period,
                         ' gives 88,000.
                         Assert.Equal("88,000", frm.lblTaxInTotal.Text)
                     End Sub)
        Assert.Empty(Messages)
        ' The first tab field is empty here, where the refused-customer test finds an error
        ' message, and the second is True, where that test finds False.
        Assert.Equal("" & vbTab & "True" & vbTab & "False", saveTag)
        Assert.Equal("0312345678/テスト 花子/1/80000/8000",
                     Scalar("SELECT UserCode || '/' || UserName || '/' || ChageMenberCode || '/' || TaxOutPrice || '/' || TaxPrice FROM T_SalesSlip WHERE SlipCode = '1001'"))
        Assert.Equal("1 訪問着 1 50000,2 帯 2 30000",
                     Scalar("SELECT string_agg(ItemCode || ' ' || ItemName || ' ' || ItemCount || ' ' || ItemPrice, ',' ORDER BY SerialNo) FROM T_SalesSlipDetail WHERE SlipCode = '1001'"))
        Assert.Equal(Today.Year & "/80000", Scalar("SELECT SalesYear1 || '/' || SalesPrice1 FROM T_User"))
        Assert.Equal("120", Scalar("SELECT left(GetItem, 3) FROM T_UserMenber"))
    End Sub

    ' Round-up tax on a tax-included price, with a fraction below one tenth and with a whole amount the Single rate
    ' would leave a trace above; a negative amount rounded up away from zero; a billing day past the end of February.
    <Fact>
    Public Sub TaxRoundUpAndBillingDayRules()
        ' Expected values: 1101 × 0.1 / 1.1 ≈ 100.09 rounds up to 101; 1080 × 0.08 / 1.08 is
        ' exactly 80 and must not be lifted to 81 by the inexact Single rate; −1001 × 0.1 = −100.1
        ' moves away from zero to −101.
        Assert.Equal({101L, 80L, -101L}, {GofukuSystem.fncUsedTax(1, 2, 0.1F, 1101), GofukuSystem.fncUsedTax(1, 2, 0.08F, 1080), GofukuSystem.fncUsedTax(0, 2, 0.1F, -1001)})
        ' Billing day 30 does not exist in that February, so the expected result is its last day,
        ' the same date passed in.
        Assert.Equal(#2/28/2025#, GofukuSystem.fncDemandDateMake(#2/28/2025#, 30))
    End Sub

    <Fact>
    Public Sub DeleteRemovesSlipAndReversesCustomerTotals()
        Setup()
        ' Seeds the state the first test leaves behind: an 80000 slip holding one of item 1 and
        ' two of item 2.
        Sql("INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, UserName, DetailPrice, TaxOutPrice, TaxPrice, SlipTaxPercent) " &
            "VALUES ('1001', current_date, '0312345678', 'テスト 花子', 80000, 80000, 8000, 0.1)")
        Sql("INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, ItemCode, ItemName, ItemCount, ItemPrice) VALUES ('1001', 1, '1', '訪問着', 1, 50000), ('1001', 2, '2', '帯', 2, 30000)")
        ' SalesPrice1 starts at 90000 so the reversal shows: 90000 − 80000 = 10000.
        Sql("UPDATE T_User SET SalesYear1 = @p0, SalesPrice1 = 90000", Today.Year)
        ' GetItem digits 1 and 2 become 2 and 3; deleting one of item 1 and two of item 2 leaves 1
        ' and 1.
        Sql("UPDATE T_UserMenber SET GetItem = overlay(GetItem placing '23' from 1)")
        WithSlipForm(Sub() GofukuSystem.frmSalesSlip.SalesSlipEntryInstance("1001").Show(),
                     Sub(frm)
                         Assert.Equal("訪問着", frm.ksgList.Cell(2, 6).Value)
                         frm.cmdDelete.PerformClick()
                         ' An empty customer box shows the form was cleared after the delete.
                         Assert.Equal("", frm.txtUserCode.inpExValue)
                     End Sub)
        Assert.Equal({"画面データが削除されます。よろしいですか"}, Messages)
        Assert.Equal(0L, Scalar("SELECT (SELECT count(*) FROM T_SalesSlip) + (SELECT count(*) FROM T_SalesSlipDetail)"))
        Assert.Equal(Today.Year & "/10000", Scalar("SELECT SalesYear1 || '/' || SalesPrice1 FROM T_User"))
        Assert.Equal("110", Scalar("SELECT left(GetItem, 3) FROM T_UserMenber"))
    End Sub

    <Fact>
    Public Sub RefusesUnknownCustomerCode()
        Setup()
        Dim saveTag As String = Nothing
        OnDialog(Sub(f)
                     saveTag = CStr(f.Tag)
                     f.DialogResult = DialogResult.Ignore
                 End Sub)
        WithSlipForm(Sub() GofukuSystem.My.MyProject.Forms.frmSelect.cmdSalesSlipEntry.PerformClick(),
                     Sub(frm)
                         Type(frm.txtSlipCode, "1001")
                         Type(frm.txtUserCode, "0999999999")
                         ' Leaving the customer box runs the lookup; with no matching customer,
                         ' the name list stays empty.
                         frm.txtChageMenberCode.Focus()
                         Assert.Equal(0, frm.cboUserName.Items.Count)
                     End Sub)
        Assert.Equal({"電話番号「0999999999」の顧客は登録されていません"}, Messages)
        ' StartsWith is used because the Tag goes on after its second field.
        Assert.StartsWith("顧客名が不正です" & vbTab & "False", saveTag)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_SalesSlip"))
    End Sub

End Class

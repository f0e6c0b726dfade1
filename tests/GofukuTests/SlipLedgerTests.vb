''' <summary>Receipt, purchase, payment and stock slips; the ledgers and the payment control sheet.</summary>
Public Class SlipLedgerTests

    ' A customer 0311112222 (山田花子), supplier 1 (締日 20), item 101 and the period 2024/04/01-2025/03/31;
    ' the menu is started and handed to body.
    Private Shared Sub WithMenu(ByVal body As Action(Of GofukuSystem.frmSelect))
        DbReset()
        ' The expected dates below match supplier 1 closing on the 20th and paying on the 10th a
        ' month later; the final UPDATE names item 101 only if the reset database already holds a
        ' row with ItemIndex 1.
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2024-04-01', '2025-03-31');" &
            "INSERT INTO T_User(UserCode) VALUES ('0311112222');" &
            "INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('0311112222', 0, '山田花子');" &
            "INSERT INTO T_Supplier(SupplierCode, SupplierName, DemandDay, CollectSite, CollectDay) VALUES (1, '京都織物', 20, 1, 10);" &
            "UPDATE T_Item SET ItemCode = 101, ItemName = '小紋', ItemUnit = '反' WHERE ItemIndex = 1;")
        WriteEnviron()
        ResetDialogs()
        TestEnv.WithMenu(body)
    End Sub

    ' Types text into a cell through the grid's editor, as a user does.
    Private Shared Sub TypeCell(ByVal grid As EvrenexSolutions.KsGrid.KsGrid, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        ' The editor is shown before its text is set, and SetNoFocus commits at once, so every
        ' call leaves the cell stored and the totals current.
        grid.SetFocus(row, col, True)
        grid.Focusing.EditerTextBox.Show()
        grid.Focusing.EditerTextBox.Text = text
        grid.SetNoFocus()
    End Sub

    Private Shared Function Opened(Of T As Form)() As T
        ' Single fails the test when the menu button opened no such form, or more than one.
        Return Application.OpenForms.OfType(Of T).Single
    End Function

    ' Closes the form answering 保存 in frmSave.
    Private Shared Sub CloseAndSave(ByVal frm As Form)
        ' The handler is registered before Close so that it is in place for the prompt the close
        ' raises.
        OnDialog(Sub(d) d.DialogResult = DialogResult.OK)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MoneySlipIsSavedAndLowersTheSalesLedger()
        WithMenu(Sub(menu)
                     menu.cmdMoneySlipEntry.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmMoneySlip)()
                     ' Setting inpExValue, flagging inpExTextChange and calling ValidateChildren
                     ' takes the place of typing and leaving the box, so the customer lookup runs.
                     f.txtInDate.inpExValue = "2024/05/10"
                     f.txtUserCode.inpExValue = "0311112222"
                     f.txtUserCode.inpExTextChange = True
                     f.ValidateChildren()
                     ' Column 1 holds the payment type and column 2 the amount; the table stores
                     ' 現金 as 0 and 振込 as 1.
                     f.ksgList.Cell(1, 1).Value = "現金"
                     TypeCell(f.ksgList, 1, 2, "30000")
                     f.ksgList.Cell(2, 1).Value = "振込"
                     TypeCell(f.ksgList, 2, 2, "20000")
                     CloseAndSave(f)
                 End Sub)
        Assert.Empty(Messages)
        ' 30000 + 20000 = 50000.
        Assert.Equal(50000, Scalar("SELECT MoneyTotal FROM T_MoneySlip WHERE UserName = '山田花子'"))
        Assert.Equal("0:30000 1:20000", Scalar("SELECT string_agg(MoneyType || ':' || ItemPrice, ' ' ORDER BY SerialNo) FROM T_MoneyDetails"))
        ' A receipt counts as payment against the customer, so StockPrice − PayPrice sums to
        ' −50000.
        Assert.Equal(-50000L, Scalar("SELECT Sum(StockPrice - PayPrice) FROM Q_SalesLedger WHERE UserCode = '0311112222'"))
    End Sub

    <Fact>
    Public Sub PaySlipRefusesAnUnknownPayeeAndLowersTheStockLedger()
        WithMenu(Sub(menu)
                     menu.cmdPaySlipEntry.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmPaySlip)()
                     f.txtOutDate.inpExValue = "2024/05/31"
                     ' Code 9 does not exist and gives the one expected message; the valid
                     ' supplier 1 is entered after it.
                     f.txtSupplierCode.inpExValue = "9"
                     f.txtSupplierCode.inpExTextChange = True
                     f.ValidateChildren()
                     f.txtSupplierCode.inpExValue = "1"
                     f.txtSupplierCode.inpExTextChange = True
                     f.ValidateChildren()
                     Assert.Equal("京都織物", f.lblSupplierName.Text)
                     f.ksgList.Cell(1, 1).Value = "振込"
                     TypeCell(f.ksgList, 1, 2, "40000")
                     ' 振込 and 振込手数料 are stored as PayType 11 and 16; 40000 + 660 = 40660.
                     f.ksgList.Cell(2, 1).Value = "振込手数料"
                     TypeCell(f.ksgList, 2, 2, "660")
                     CloseAndSave(f)
                 End Sub)
        Assert.Equal({"支払先の検索に失敗しました"}, Messages)
        ' The 31st is past the supplier's closing day 20, so the expected WeDemandDate is the next
        ' closing, the 20th of the following month.
        Assert.Equal("40660 2024-06-20", Scalar("SELECT PayTotal || ' ' || WeDemandDate FROM T_PaySlip WHERE SupplierCode = 1"))
        Assert.Equal("11 16", Scalar("SELECT string_agg(PayType::text, ' ' ORDER BY SerialNo) FROM T_PayDetails"))
        Assert.Equal(-40660L, Scalar("SELECT Sum(StockPrice - PayPrice) FROM Q_StockLedger WHERE SupplierCode = 1"))
    End Sub

    <Fact>
    Public Sub SupplierSlipTakesItemsAndTaxAndRaisesTheStockLedger()
        WithMenu(Sub(menu)
                     menu.cmdStockSlipEntry.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmSupplierSlip)()
                     f.txtSlipDate.inpExValue = "2024/05/10"
                     f.txtSupplierCode.inpExValue = "1"
                     f.txtSupplierCode.inpExTextChange = True
                     f.ValidateChildren()
                     ' Each line is row, count and unit cost; column 1 takes the item code, 5 the
                     ' count and 6 the cost.
                     For Each line In {({"1", "2", "10000"}), ({"2", "1", "5000"})}
                         TypeCell(f.ksgList, CInt(line(0)), 1, "101")
                         TypeCell(f.ksgList, CInt(line(0)), 5, line(1))
                         TypeCell(f.ksgList, CInt(line(0)), 6, line(2))
                     Next
                     ' 2 × 10000 + 1 × 5000 = 25000, plus 2500 tax, gives 27,500.
                     Assert.Equal("27,500", f.lblTaxInTotal.Text)
                     CloseAndSave(f)
                 End Sub)
        Assert.Empty(Messages)
        Assert.Equal("25000 25000 2500 0.1", Scalar("SELECT concat_ws(' ', DetailPrice, TaxOutPrice, TaxPrice, SlipTaxPercent) FROM T_SupplierSlip"))
        ' Both detail rows take their name and unit from item 101.
        Assert.Equal(2L, Scalar("SELECT count(*) FROM T_SupplierSlipDetail WHERE ItemName = '小紋' AND ItemUnit = '反' AND TaxClass = 0"))
        ' The purchase raises the supplier balance by its tax-included total.
        Assert.Equal(27500L, Scalar("SELECT Sum(StockPrice - PayPrice) FROM Q_StockLedger WHERE SupplierCode = 1"))
    End Sub

    <Fact>
    Public Sub StockedSlipWritesOneRowPerLineForTheStockList()
        WithMenu(Sub(menu)
                     menu.cmdStockItem.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmStockedSlip)()
                     f.txtSupplierCode.inpExValue = "1"
                     f.txtSupplierCode.inpExTextChange = True
                     f.ValidateChildren()
                     ' Each line is row, item number and count; column 2 takes the item code, 3
                     ' the item number, 6 the count and 7 the cost.
                     For Each line In {({"1", "A1", "3"}), ({"2", "A2", "1"})}
                         TypeCell(f.ksgList, CInt(line(0)), 2, "101")
                         TypeCell(f.ksgList, CInt(line(0)), 3, line(1))
                         TypeCell(f.ksgList, CInt(line(0)), 6, line(2))
                         TypeCell(f.ksgList, CInt(line(0)), 7, "8000")
                     Next
                     CloseAndSave(f)
                 End Sub)
        Assert.Empty(Messages)
        ' GoodsCode joins item code and item number; no date is typed, and the rows are expected
        ' on the first day of the T_Company period.
        Assert.Equal("1:101-A1:3 2:101-A2:1", Scalar("SELECT string_agg(SlipCode || ':' || GoodsCode || ':' || ItemCount, ' ' ORDER BY SlipCode) FROM Q_StockedSlipList WHERE StockItemDate = '2024-04-01' AND ItemName = '小紋'"))
        ' 3 × 8000 + 1 × 8000 = 32000.
        Assert.Equal(32000L, Scalar("SELECT Sum(StockPrice) FROM Q_StockedList"))
    End Sub

    <Fact>
    Public Sub StockLedgerShowsTheRunningBalanceOverTwoSlips()
        Dim balances As New List(Of String)
        WithMenu(Sub(menu)
                     ' One 25000 purchase with 2500 tax, and one 20000 payment, for supplier 1.
                     Sql("INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode, DetailPrice, TaxOutPrice, TaxPrice) VALUES (1, '2024-05-10', 1, 25000, 25000, 2500);" &
                         "INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, ItemCode, ItemName, ItemCost, ItemCount) VALUES (1, 1, 101, '小紋', 12500, 2);" &
                         "INSERT INTO T_PaySlip(SlipCode, OutDate, SupplierCode, PayTotal) VALUES (1, '2024-05-31', 1, 20000);" &
                         "INSERT INTO T_PayDetails(SlipCode, SerialNo, PayType, ItemPrice) VALUES (1, 1, 11, 20000);")
                     ' The ledger is opened directly for supplier 1 rather than from the menu.
                     Dim f = GofukuSystem.frmLedger.StockLadgerInstance("1")
                     f.Show()
                     ' 表設: the columns of the layout, in order, 10 wide
                     OnDialog(Sub(d)
                                  ' The layout dialog is filled with every caption of the 仕入元帳
                                  ' layout, each 10 wide, before its save prompt is answered.
                                  Dim grid = CType(d, GofukuSystem.frmSplitSetup).ksgList
                                  Dim captions = GofukuSystem.basSplit.fncSplitCaptionComboSet("仕入元帳").strCaption
                                  For i = 0 To captions.Length - 1
                                      grid.Values.ValueString(i + 1, 1) = captions(i)
                                      grid.Values.ValueString(i + 1, 2) = "10"
                                  Next
                                  ' BeginInvoke posts the close to the message queue, so it runs
                                  ' after this handler returns; CloseAndSave installs its own
                                  ' handler for the layout dialog's prompt.
                                  d.BeginInvoke(Sub() CloseAndSave(d))
                              End Sub)
                     ' The ledger rows are read only after the layout has been saved.
                     f.cmdGridSetup.PerformClick()
                     For Each row As DataGridViewRow In f.grdList.Rows
                         ' Running balance by row: the 25000 purchase, then its 2500 tax making
                         ' 27500, then the 20000 payment leaving 7500.
                         balances.Add(row.DataBoundItem("SlipClass") & ":" & row.DataBoundItem("RengeTotal"))
                     Next
                     balances.Add(f.lblUserName.Text & " " & f.lblBalanceTotal.Text)
                     f.Close()
                 End Sub)
        Assert.Empty(Messages)
        Assert.Equal({"1:25000", "2:27500", "3:7500", "京都織物 7,500"}, balances)
    End Sub

    <Fact>
    Public Sub PayControlSchedulesTheBankTransferAndSavesIt()
        WithMenu(Sub(menu)
                     menu.cmdPayControl.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmPayControl)()
                     f.txtCode.inpExValue = "1"
                     f.txtCode.inpExTextChange = True
                     f.ValidateChildren()
                     ' In each column, row 1 is the purchase date and row 5 its amount.
                     TypeCell(f.ksgList, 1, 1, "2024/05/10")
                     TypeCell(f.ksgList, 5, 1, "27500")
                     ' a second month column beside one with a purchase date
                     TypeCell(f.ksgList, 1, 2, "2024/06/20")
                     TypeCell(f.ksgList, 5, 2, "96000")
                     ' Row 6 is added to the bank payment only: the second column's BankPayPrice
                     ' is 96000 + 9600 = 105600, while its StockPrice stays 96000.
                     TypeCell(f.ksgList, 6, 2, "9600")
                     CloseAndSave(f)
                 End Sub)
        Assert.Empty(Messages)
        ' BankPayDate matches closing on the 20th and paying on the 10th a month later: the 10th
        ' of May closes on the 20th and is paid on the 10th of June, and the 20th of June, itself
        ' a closing day, is paid on the 10th of July.
        Assert.Equal("0 1 1 2024-05-10 27500 2024-06-10 27500 | 0 1 2 2024-06-20 96000 2024-07-10 105600", Scalar("SELECT string_agg(concat_ws(' ', Class, Code, SerialNo, StockDate, StockPrice, BankPayDate, BankPayPrice), ' | ' ORDER BY SerialNo) FROM T_PayControl"))
    End Sub

    <Fact>
    Public Sub PayControlSavePromptCancelStaysAndDontSaveWritesNothing()
        Dim stayed As Boolean
        WithMenu(Sub(menu)
                     menu.cmdPayControl.PerformClick()
                     Dim f = Opened(Of GofukuSystem.frmPayControl)()
                     f.txtCode.inpExValue = "1"
                     f.txtCode.inpExTextChange = True
                     f.ValidateChildren()
                     TypeCell(f.ksgList, 1, 1, "2024/05/10")
                     TypeCell(f.ksgList, 5, 1, "27500")
                     ' Cancel on the save prompt keeps the form open.
                     OnDialog(Sub(d) d.DialogResult = DialogResult.Cancel)
                     f.Close()
                     stayed = Not f.IsDisposed
                     ' Ignore closes the form without writing, leaving T_PayControl empty.
                     OnDialog(Sub(d) d.DialogResult = DialogResult.Ignore)
                     f.Close()
                 End Sub)
        Assert.True(stayed)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM T_PayControl"))
    End Sub

End Class

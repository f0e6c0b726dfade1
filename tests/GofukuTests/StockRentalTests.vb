''' <summary>棚卸表, レンタル予約状況 and 支払シュミレーション, opened from the menu.</summary>
Public Class StockRentalTests

    ' Starts the menu, clicks the button and runs body with the screen it opened, then closes both.
    ' layout: list whose layout is first saved as 表設定 would (every column, width 10).
    Private Sub FromMenu(Of T As Form)(ByVal button As Func(Of GofukuSystem.frmSelect, Button), ByVal screen As Func(Of T), ByVal body As Action(Of T), Optional ByVal layout As String = Nothing)
        ' Everything runs inside Ui on the menu's default instance; Pump(300) lets each show or
        ' click settle.
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               Pump(300)
               ' When a layout name is given, its definition is written through basSplitWrite
               ' before the screen opens, so the list uses it.
               If layout IsNot Nothing Then
                   Dim def = GofukuSystem.fncSplitCaptionComboSet(layout)
                   Dim split As New GofukuSystem.clsDataView.usrSplitColumnsTag
                   ' Twenty columns are written: each one with a caption takes its field, type,
                   ' length, format and IME mode at width 10, and the rest are added empty with
                   ' width 0.
                   split.Initialize(20)
                   split.SourceAdd(def.strSourceTable, def.strPrimaryKeyField)
                   For i As Short = 0 To 19
                       If i < def.strCaption.Length Then split.Add(i, def.strCaption(i), def.strFields(i), def.strDataType(i), def.sngDataLength(i), def.strFormat(i), def.shtIMEMode(i), 10, 0, False, 16, "") Else split.Add(i, "", "", "", 0, "", 0, 0, 0, False, 0, "")
                   Next
                   GofukuSystem.basSplitWrite(layout, split)
               End If
               button(menu).PerformClick()
               Pump(300)
               ' screen is called again for the close, which reaches the same form while the
               ' default instance is still open.
               body(screen())
               screen().Close()
               menu.Close()
           End Sub)
    End Sub

    ' Fresh database with the company (period 2025) and settings.
    Private Sub Reset()
        DbReset()
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2025-01-01', '2025-12-31')")
        WriteEnviron()
        ResetDialogs()
    End Sub

    <Fact>
    Public Sub StocktakingInitialiseAndEdit()
        Reset()
        Sql("INSERT INTO T_Item(ItemCode, ItemName, ItemIndex) VALUES (100, '訪問着', 1)")
        ' Stock taken in on the period's first day: 5 of 100-A1.
        Sql("INSERT INTO T_StockedSlip(SlipCode, StockItemDate, SupplierCode, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount, SalesPrice) VALUES (1, '2025-01-01', 1, 100, 'A1', '訪問着', 10000, 5, 20000)")
        Sql("INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode) VALUES (1, '2025-04-10', 1), (2, '2025-05-10', 1)")
        ' A purchase of 1 in April, then 3 at 12000 in May.
        Sql("INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount, SalesPrice) VALUES (1, 1, 100, 'A1', '訪問着', 10000, 1, 20000), (2, 1, 100, 'A1', '訪問着', 12000, 3, 24000)")
        Sql("INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, UserName) VALUES ('1', '2025-05-20', '0311112222', '山田花子')")
        ' A sale of 2 in May.
        Sql("INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemCount, ItemCost, ItemPrice) VALUES ('1', 1, '100', 'A1', '訪問着', 2, 24000, 48000)")
        ' the previous sheet: adjustment 1 is kept (chk1 on), comment and cost are not (chk9, chk10 off)
        Sql("INSERT INTO T_Tanaoroshi(GoodsCode, SlipClass, AdjustCount1, ItemComment1, StartDate, EndDate) VALUES ('100-A1', 3, -1, '汚れあり', '2025-04-01', '2025-04-30')")
        FromMenu(Function(m) m.cmdTanaoroshi, Function() GofukuSystem.My.MyProject.Forms.frmTanaoroshi,
                 Sub(tan)
                     OnDialog(Sub(f)
                                  Dim init = DirectCast(f, GofukuSystem.frmTanaoroshiInitialize)
                                  ' Initialises for May with chk9 and chk10 off, so the previous
                                  ' comment and cost are not carried.
                                  init.txtStartDate.inpExValue = "2025/05/01"
                                  init.txtEndDate.inpExValue = "2025/05/31"
                                  init.chk9.Checked = False
                                  init.chk10.Checked = False
                                  init.cmdOK.PerformClick()
                              End Sub)
                     tan.cmdInitialize.PerformClick()
                     ' carried 5 + April purchase 1, May purchase 3, May sale 2, kept adjustment -1
                     Dim row = Rows("SELECT CarryCount, InCount, OutCount, AdjustCount1, StockCount, ItemCost, ItemComment1 FROM T_Tanaoroshi WHERE SlipClass = 3")
                     Assert.Equal(1, row.Count)
                     ' CarryCount 5 + 1 = 6 puts April before the sheet; StockCount 6 + 3 − 2 − 1
                     ' = 6; ItemCost is the May purchase's 12000; the comment is null because chk9
                     ' is off.
                     Assert.Equal(New Object() {6, 3, 2, -1, 6, 12000, DBNull.Value}, row(0).ItemArray)
                     Assert.Equal(1, tan.grdList.RowCount)

                     OnDialog(Sub(f)
                                  Dim edit = DirectCast(f, GofukuSystem.frmTanaoroshiEdit)
                                  ' Focus moves on to txtItemComment1 before saving, so the
                                  ' adjustment box is validated with its new value.
                                  edit.txtAdjustCount2.Focus()
                                  edit.txtAdjustCount2.Text = "2"
                                  edit.txtItemComment1.Focus()
                                  edit.cmdSave.PerformClick()
                              End Sub)
                     tan.grdList.CurrentCell = tan.grdList(0, 0)
                     ' OnDoubleClick is protected, so it is invoked by reflection to open the edit
                     ' dialog for the current row.
                     GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tan.grdList, {EventArgs.Empty})
                     ' StockCount goes from 6 to 8 once adjustment 2 is added.
                     Assert.Equal(8, Scalar("SELECT StockCount FROM T_Tanaoroshi WHERE SlipClass = 3"))
                     ' The list's bound row must show the new count as well, not just the table.
                     Assert.Equal(8, CInt(CType(tan.grdList.Rows(0).DataBoundItem, DataRowView)("StockCount")))
                 End Sub, "棚卸表合計")
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RentalScheduleShowsTwoSlips()
        Reset()
        ' Two slips rent the same goods, 200-K1, on the 5th to 7th and the 10th to 12th of June,
        ' so they share one grid row.
        Sql("INSERT INTO T_SalesSlip(SlipCode, SalesDate, RentalStartDate, RentalEndDate, UserName) VALUES ('R1', '2025-05-20', '2025-06-05', '2025-06-07', '山田'), ('R2', '2025-05-25', '2025-06-10', '2025-06-12', '鈴木')")
        Sql("INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemCount) VALUES ('R1', 1, '200', 'K1', '振袖', 1), ('R2', 1, '200', 'K1', '振袖', 1)")
        FromMenu(Function(m) m.cmdRental, Function() GofukuSystem.My.MyProject.Forms.frmRental,
                 Sub(rental)
                     OnDialog(Sub(f)
                                  Dim sched = DirectCast(f, GofukuSystem.frmRentalSchedule)
                                  sched.txtStartDate.inpExValue = "2025/06/01"
                                  sched.txtEndDate.inpExValue = "2025/06/30"
                                  sched.cmdOk.PerformClick()
                              End Sub)
                     rental.cmdSchedule.PerformClick()
                     Dim grid = rental.grdList
                     Assert.Equal(1, grid.RowCount)
                     ' Column 0 holds the goods code; columns 5 to 14 are days 4 to 13: empty on
                     ' the 4th, 山田 on the 5th to 7th, empty on the 8th and 9th, 鈴木 on the 10th to
                     ' 12th, empty on the 13th.
                     Assert.Equal("200-K1", grid(0, 0).Value)
                     ' columns 2.. are 06/01..06/30
                     Assert.Equal(New Object() {Nothing, "山田", "山田", "山田", Nothing, Nothing, "鈴木", "鈴木", "鈴木", Nothing},
                                  Enumerable.Range(5, 10).Select(Function(c) grid(c, 0).Value).ToArray())
                 End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RentalScheduleRefusesOver60Days()
        Reset()
        FromMenu(Function(m) m.cmdRental, Function() GofukuSystem.My.MyProject.Forms.frmRental,
                 Sub(rental)
                     ' The period label is kept so the test can show it is unchanged when the
                     ' range is refused.
                     Dim period As String = rental.lblPeriod.Text
                     OnDialog(Sub(f)
                                  Dim sched = DirectCast(f, GofukuSystem.frmRentalSchedule)
                                  sched.txtStartDate.inpExValue = "2025/06/01"
                                  ' The first of June to the first of August is 61 days apart,
                                  ' over the 60-day limit.
                                  sched.txtEndDate.inpExValue = "2025/08/01"
                                  ' clicked outside the dialog answerer, so that the message box is answered
                                  sched.BeginInvoke(Sub()
                                                        sched.cmdOk.PerformClick()
                                                        sched.Close()
                                                    End Sub)
                              End Sub)
                     rental.cmdSchedule.PerformClick()
                     Assert.Equal(period, rental.lblPeriod.Text)
                 End Sub)
        ' The refusal message is the only one recorded.
        Assert.Equal(New String() {"日数は60日範囲です。"}, Messages.ToArray())
    End Sub

    <Fact>
    Public Sub TwelveInstalmentsWithTwoBonusesAddUpToTotal()
        Reset()
        FromMenu(Function(m) m.cmdCrjitSimulation, Function() GofukuSystem.My.MyProject.Forms.frmCrjitSimulation,
                 Sub(sim)
                     sim.txtStartDate.inpExValue = "2025/04/01"
                     sim.txtCounter.inpExValue = "12"
                     sim.cboBoonasMonth1.SelectedIndex = 7
                     sim.cboBoonasMonth2.SelectedIndex = 12
                     sim.txtBoonasAddPrice.inpExValue = "10000"
                     sim.txtPayTotal.inpExValue = "100000"
                     ' With 100000 and two 10000 bonuses, 80000 is left for twelve regular
                     ' payments: 80000 / 12 ≈ 6667 is cut to 6600, and the first payment takes the
                     ' rest, 80000 − 11 × 6600 = 7400.
                     sim.cmdCalc.PerformClick()
                     Dim pay = sim.grdList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("PayPrice").Value)).ToArray()
                     Assert.Equal(100000L, pay.Sum())
                     ' 2025/07 (4th) and 2025/12 (9th) carry the bonus on top of the regular 6,600
                     Assert.Equal({7400L, 6600, 6600, 16600, 6600, 6600, 6600, 6600, 16600, 6600, 6600, 6600}, pay)
                 End Sub)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LoanFeeTableAddsItsPercentForTheCountAndRefusesACountItLacks()
        Reset()
        ' Two fee rows, for 12 and for 24 instalments; neither covers 18.
        Sql("INSERT INTO T_SalesFree(SalesFreeCode, SalesFreeName, SalesFreeCount, SalesFreePercent1, SalesFreePercent2) VALUES ('112', 'TestLoan', 12, 5.5, 6), ('124', 'TestLoan', 24, 10.2, 11)")
        Dim fees As New List(Of String)
        FromMenu(Function(m) m.cmdCrjitSimulation, Function() GofukuSystem.My.MyProject.Forms.frmCrjitSimulation,
                 Sub(sim)
                     sim.txtStartDate.inpExValue = "2025/04/01"
                     sim.txtCounter.inpExValue = "12"
                     sim.txtPayTotal.inpExValue = "100000"
                     ' Code 1 is entered while the rows are keyed 112 and 124; the expected name
                     ' and 5.5% fee match the 12-instalment row.
                     sim.txtSalesFreeCode.inpExValue = "1"
                     fees.Add(sim.lblSalesFreeName.Text)
                     ' 5.5% of 100000 is 5,500, so the total and the sum of the payments are both
                     ' 105,500.
                     sim.cmdCalc.PerformClick()
                     fees.Add(sim.lblFee.Text & " " & sim.lblTotal.Text & " " & sim.grdList.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CLng(r.Cells("PayPrice").Value)))
                     sim.txtCounter.inpExValue = "18"
                     ' No row has 18 instalments, so the calculation is refused with the one
                     ' expected message and the list is left with no rows.
                     sim.cmdCalc.PerformClick()
                     fees.Add(sim.grdList.Rows.Count.ToString)
                 End Sub)
        Assert.Equal({"TestLoan", "5,500 105,500 105500", "0"}, fees)
        Assert.Equal({"ローン料率に18回の料率がありません"}, Messages)
    End Sub

End Class

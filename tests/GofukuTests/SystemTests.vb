''' <summary>
''' System jobs from the menu: user accounts (ﾕｰｻﾞｱｶｳﾝﾄ設定), backup and restore, year-end update.
''' </summary>
Public Class SystemTests

    ' Starts the menu, runs body on the UI thread, closes the menu.

    ' A fresh database with a company whose period is 2025/04/01-2026/03/31 (demand day 20).
    Private Shared Sub Prepare()
        ' DbReset drops and recreates datadb, so Prepare must run before any test inserts its own
        ' rows, or those rows would be wiped.
        DbReset()
        ' The year-update test depends on this period. Its closing leaves 2026-04-01 to
        ' 2027-03-31, and only slips dated inside the period are moved.
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2025-04-01', '2026-03-31')")
        ' Called with no pairs, WriteEnviron writes only the host (index 1) and the lower-cased
        ' computer name (index 99). It also clears the program's cached settings, so an index 97
        ' folder set by an earlier test is not read again.
        WriteEnviron()
        ' Messages and queued handlers are cleared, so each test's message assertions see only its
        ' own boxes.
        ResetDialogs()
    End Sub

    ' A folder and its day folder (日付別) that the database server can write to (COPY runs as the
    ' postgres OS user), ending in "\" as 保存先 stores it; lower case, as the backup lower-cases paths.
    Private Shared Function BackupFolder() As String
        ' The GUID gives every call a folder of its own, so CSV files from other runs never
        ' satisfy the File.Exists checks.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "gofuku-backup-" & Guid.NewGuid.ToString("N"))
        ' The day folder is named from Now.Day, for example "7_day" on the 7th. The year-update
        ' test rebuilds the same name when it looks for t_salesslip.csv.
        Directory.CreateDirectory(Path.Combine(dir, Now.Day & "_day"))
        ' WaitForExit makes sure the permissions are in place before the server writes there.
        Process.Start("chmod", "-R 777 " & dir).WaitForExit()
        ' Callers strip this trailing "\" with TrimEnd before adding "/" parts.
        Return dir & "\"
    End Function

    <Fact>
    Public Sub Accunt_AddedComputerStartsTheProgram_RemovedLoginIsGone()
        ' The form is given the mixed-case "Gofuku-Test-PC", but the list, role and T_Process
        ' checks all use this lower-case form.
        Const pc As String = "gofuku-test-pc"
        Dim listed As Boolean
        Dim started As Object = Nothing
        Prepare()
        ' The name contains hyphens, so PostgreSQL needs it double-quoted. Dropping the role first
        ' keeps a role left by an earlier run from affecting Add.
        Sql("DROP ROLE IF EXISTS """ & pc & """")
        ' Each OnDialog handler is used once. dialogTimer dequeues it when the modal frmAccunt
        ' appears and runs it through BeginInvoke.
        OnDialog(Sub(f)
                     Dim accunt = CType(f, GofukuSystem.frmAccunt)
                     accunt.txtComputerName.Text = "Gofuku-Test-PC"
                     accunt.cmdAdd.PerformClick()
                     ' The result is stored here and asserted only after WithMenu returns.
                     listed = accunt.lstAccunt.Items.Contains(pc)
                     accunt.Close()
                 End Sub)
        WithMenu(Sub(menu) menu.cmdUserAccunt.PerformClick())
        ' that computer starts the program under its own login
        Dim admin As String = GofukuSystem.strComputerName
        ' Starting the menu with this name logs in as the new role. The Finally block restores the
        ' admin name, so the later delete runs as admin.
        GofukuSystem.strComputerName = pc
        Try
            ' Scalar returns Nothing when there is no row, so a missing T_Process row fails the
            ' "Login" check.
            WithMenu(Sub(menu) started = Scalar("SELECT ProcessName FROM T_Process WHERE ComputerName=@p0", pc))
        Finally
            GofukuSystem.strComputerName = admin
        End Try
        OnDialog(Sub(f)
                     Dim accunt = CType(f, GofukuSystem.frmAccunt)
                     accunt.lstAccunt.SelectedItem = pc
                     ' The default MessageAnswer answers Yes to the confirmation. That box is the
                     ' only message, so adding the account showed none.
                     accunt.cmdDelete.PerformClick()
                     accunt.Close()
                 End Sub)
        WithMenu(Sub(menu) menu.cmdUserAccunt.PerformClick())
        Assert.True(listed)
        Assert.Equal("Login", started)
        ' count(*) comes back as bigint, hence 0L.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM pg_roles WHERE rolname=@p0", pc))
        Assert.Equal({pc & "を削除しますか"}, Messages)
    End Sub

    <Fact>
    Public Sub Backup_NoFolderRefused_ThenBackupAndRestoreBringAChangedRowBack()
        Dim folder As String = BackupFolder()
        Prepare()
        Sql("INSERT INTO T_User(UserCode, Address1) VALUES ('0751234567', '京都市中京区')")
        ' The same handler is queued again before each of the three clicks. With chkDayBackup off,
        ' the CSV files go straight into the folder rather than its day folder.
        Dim run As Action(Of Form) = Sub(f)
                                         Dim backup = CType(f, GofukuSystem.frmBackup)
                                         backup.chkDayBackup.Checked = False
                                         backup.cmdOK.PerformClick()
                                         f.Close()
                                     End Sub
        WithMenu(Sub(menu)
                     OnDialog(run)
                     ' The first click runs before index 97 is set to the folder, so the first
                     ' message is フォルダーが存在しません.
                     menu.cmdBackup.PerformClick()
                     ' the folder chosen (保存先 keeps it in Environ 97)
                     GofukuSystem.usrEnviron(97).strValue = folder
                     OnDialog(run)
                     ' Backup writes one lower-cased CSV per table, for example t_user.csv.
                     menu.cmdBackup.PerformClick()
                     ' The row is changed after the backup, so that restore has a visible value to
                     ' bring back.
                     Sql("UPDATE T_User SET Address1='変更後'")
                     OnDialog(run)
                     menu.cmdRestore.PerformClick()
                 End Sub)
        Assert.Equal({"フォルダーが存在しません", "処理を完了しました", "処理を完了しました"}, Messages)
        Assert.Equal("京都市中京区", Scalar("SELECT Address1 FROM T_User"))
        ' The trailing "\" is replaced with "/" because the check runs against the Unix file
        ' system.
        Assert.True(File.Exists(folder.TrimEnd("\"c) & "/t_user.csv"))
    End Sub

    <Fact>
    Public Sub YearUpdate_MovesLastYearsSlipsAndSetsTheCarryOvers()
        Dim folder As String = BackupFolder()
        Prepare()
        ' Expected carry-overs follow from these rows. The customer gets 10000 + 50000 + 5000 −
        ' 40000 = 25000. The supplier gets 30000 + 3000 − 20000 = 13000. Slip 2 falls after
        ' EndDate, so it stays in T_SalesSlip.
        Sql("INSERT INTO T_User(UserCode, CarryOver) VALUES ('U1', 10000);" &
            "INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, DetailPrice, TaxOutPrice, TaxPrice, WeDemandDate) VALUES ('1', '2025-10-01', 'U1', 50000, 50000, 5000, '2025-10-20'), ('2', '2026-04-10', 'U1', 1000, 1000, 100, '2026-04-20');" &
            "INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, SectionCode, ItemCode, ItemName, ItemCount, ItemCost, ItemPrice) VALUES ('1', 1, 401, '5', '訪問着', 1, 50000, 50000), ('2', 1, 401, '6', '帯揚', 1, 1000, 1000);" &
            "INSERT INTO T_MoneySlip(SlipCode, InDate, UserCode, MoneyTotal, WeDemandDate) VALUES (1, '2025-11-01', 'U1', 40000, '2025-11-20');" &
            "INSERT INTO T_MoneyDetails(SlipCode, SerialNo, MoneyType, ItemPrice, CrjitNumber, CrjitCounter, CrjitStartDate, CrjitPayPrice) VALUES (1, 1, 2, 40000, 'L-1', 12, '2025-11-01', 3000);" &
            "INSERT INTO T_Supplier(SupplierCode, SupplierName) VALUES (1, '京都織物');" &
            "INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode, DetailPrice, TaxOutPrice, TaxPrice, WeDemandDate) VALUES (1, '2025-09-01', 1, 30000, 30000, 3000, '2025-09-20');" &
            "INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount, SalesPrice) VALUES (1, 1, 5, 'A1', '訪問着', 30000, 1, 80000);" &
            "INSERT INTO T_PaySlip(SlipCode, OutDate, SupplierCode, PayTotal, WeDemandDate) VALUES (1, '2025-12-01', 1, 20000, '2025-12-20');" &
            "INSERT INTO T_PayDetails(SlipCode, SerialNo, PayType, ItemPrice) VALUES (1, 1, 10, 20000);" &
            "INSERT INTO T_Item(ItemCode, ItemIndex, ItemName, ItemUnit) VALUES (5, 1, '訪問着', '枚');" &
            "INSERT INTO T_Tanaoroshi(GoodsCode, SlipClass, SlipDate, SupplierCode, GoodsName, ItemCost, StockCount, ReferencePrice) VALUES ('5-A1', 3, '2025-09-01', 1, '訪問着', 30000, 1, 80000);")
        ' April has only 30 days, so demand day 31 turns the entered 2025/04/01 into 2025/04/30.
        Sql("UPDATE T_Company SET DemandDay = 31")   ' 末日: April's closing is the 30th
        Dim refused As Boolean, ledgerDate As String = ""
        OnDialog(Sub(f)
                     Dim year = CType(f, GofukuSystem.frmYearUpdate)
                     ' a month out of range keeps the date box from being left
                     year.txtYearLedgerDate.inpExValue = "2025/13/01"
                     ' ValidateChildren returns False when the date box cancels validation, which
                     ' is what refused records.
                     refused = Not year.ValidateChildren()
                     year.txtYearLedgerDate.inpExValue = "2025/04/01"
                     ' Validating a correct date lets the box reformat it to the closing day,
                     ' which is then read back.
                     year.ValidateChildren()
                     ledgerDate = year.txtYearLedgerDate.inpExValue
                     year.cmdOK.PerformClick()
                     year.Close()
                 End Sub)
        WithMenu(Sub(menu)
                     ' The year update also writes a backup into today's day folder under this
                     ' path.
                     GofukuSystem.usrEnviron(97).strValue = folder   ' the backup folder chosen
                     menu.cmdYearUpdate.PerformClick()
                 End Sub)
        Assert.True(refused)
        Assert.Equal("2025/04/30", ledgerDate)
        Assert.Equal({"処理を完了しました"}, Messages)
        Assert.Equal("2", Scalar("SELECT string_agg(SlipCode, ',') FROM T_SalesSlip"))
        ' The old carry-over becomes the slip at StorageKey −1 (TaxOutPrice 10000, item 繰越額). The
        ' moved slip 1 keeps key 1, and DESC order puts it first.
        Assert.Equal("1:1,-1:-1", Scalar("SELECT string_agg(StorageKey || ':' || SlipCode, ',' ORDER BY StorageKey DESC) FROM T_YearSalesSlip"))
        Assert.Equal(10000, Scalar("SELECT TaxOutPrice FROM T_YearSalesSlip WHERE StorageKey=-1"))
        Assert.Equal("訪問着,繰越額", Scalar("SELECT string_agg(ItemName, ',' ORDER BY StorageKey DESC) FROM T_YearSalesSlipDetail"))
        ' The single count means one money detail, one supplier slip detail and one pay detail
        ' share the same StorageKey.
        Assert.Equal(1L, Scalar("SELECT count(*) FROM T_YearMoneyDetails JOIN T_YearSupplierSlipDetail USING (StorageKey) JOIN T_YearPayDetails USING (StorageKey)"))
        ' The money, supplier and pay slips are all dated inside the period, so none remain.
        Assert.Equal(0L, Scalar("SELECT (SELECT count(*) FROM T_MoneySlip) + (SELECT count(*) FROM T_SupplierSlip) + (SELECT count(*) FROM T_PaySlip)"))
        Assert.Equal(25000, Scalar("SELECT CarryOver FROM T_User"))
        Assert.Equal(13000, Scalar("SELECT CarryOver FROM T_Supplier"))
        ' Stock comes from the T_Tanaoroshi row, with its cost, count and price, plus the unit 枚
        ' taken from T_Item code 5.
        Assert.Equal("5 A1 1 80000 枚", Scalar("SELECT concat_ws(' ', ItemCode, ItemNumber, ItemCount, SalesPrice, ItemUnit) FROM T_StockedSlip"))
        ' The money detail carrying CrjitNumber L-1 is kept for the customer after its slip is
        ' moved.
        Assert.Equal("L-1", Scalar("SELECT CrjitNumber FROM T_UserCrjit WHERE UserCode='U1'"))
        Assert.Equal("2026-04-01 2027-03-31", Scalar("SELECT StartDate || ' ' || EndDate FROM T_Company"))
        ' Now.Day is read again here, matching the folder that BackupFolder created.
        Assert.True(File.Exists(folder.TrimEnd("\"c) & "/" & Now.Day & "_day/t_salesslip.csv"))
    End Sub

End Class

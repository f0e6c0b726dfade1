''' <summary>
''' Checks report data and the menu-driven print screens against one seeded database. Every test
''' calls Seed first, and a shared flag makes it fill the tables only once. ReportRows calls
''' cryGetReport on the UI thread over the shared connection, then compares chosen columns of the
''' first returned table with an expected string. The Fact tests open the menu and answer each
''' dialog it raises through handlers queued with OnDialog. Dispose runs after each test: it closes
''' the shared connection and clears the Npgsql pools.
''' </summary>
Public Class ReportTests
    Implements IDisposable
    ''' <summary>
    ''' It is Shared, so it outlives the per-test instances, and it is set only after every insert
    ''' has run, so a failed seed is tried again by the next test.
    ''' </summary>
    Private Shared blnSeeded As Boolean

    ' leaves no open or pooled session behind for the next class's database reset
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Close alone returns the session to the Npgsql pool; ClearAllPools also closes the pooled
        ' physical connections.
        If GofukuSystem.basUtility.Cnn IsNot Nothing Then GofukuSystem.basUtility.Cnn.Close()
        NpgsqlConnection.ClearAllPools()
    End Sub

    ' customers U001 (staff 1) / U002, supplier 10 / expense payee 20, one slip of each kind in May 2024
    Private Shared Sub Seed()
        If blnSeeded Then Return
        DbReset()
        Dim cn As String = SystemInformation.ComputerName.ToLower
        ' The statements run as one batch, with @p0 bound to the lower-case computer name that
        ' keys the T_TempGage and T_TempUserSearch rows. The amounts line up: S1 is 10000 plus
        ' 1000 tax, and the supplier slip is 4000 plus 400 tax, paid by one 4400 payment. U001's
        ' 在庫表 carry-over of 12000 is its 1000 plus S1's 11000, S1 lying before that range.
        Sql("INSERT INTO T_Company(Name, StartDate, EndDate) VALUES ('テスト呉服店', '2024-04-01', '2025-03-31');
            INSERT INTO T_Menber(MenberCode, MenberName) VALUES (1, '担当一郎');
            INSERT INTO T_User(UserCode, ChageMenberCode, ZipCode, Address1, Address2, DemandSendName, CarryOver) VALUES
                ('U001', 1, '100-0001', '東京都', '1-2', '山田花子', 1000), ('U002', 0, NULL, '大阪府', NULL, '鈴木', 0);
            INSERT INTO T_UserMenber(UserCode, UserMenberIndex, UserName) VALUES ('U001', 0, '山田花子'), ('U002', 0, '鈴木');
            INSERT INTO T_SalesSlip(SlipCode, SalesDate, UserCode, UserName, ChageMenberCode, DetailPrice, TaxOutPrice, TaxPrice) VALUES
                ('S1', '2024-05-10', 'U001', '山田花子', 1, 10000, 10000, 1000), ('S2', '2024-05-20', 'U002', '鈴木', 0, 5000, 5000, 500);
            INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, ItemCode, ItemName, ItemCount, ItemPrice) VALUES
                ('S1', 1, '5', '帯', 1, 10000), ('S2', 1, '6', '着物', 1, 5000);
            INSERT INTO T_MoneySlip(SlipCode, InDate, UserCode, UserName, MoneyTotal) VALUES (1, '2024-05-15', 'U001', '山田花子', 3000);
            INSERT INTO T_MoneyDetails(SlipCode, SerialNo, MoneyType, ItemPrice) VALUES (1, 1, 0, 2000), (1, 2, 1, 1000);
            INSERT INTO T_Supplier(SupplierCode, SupplierClass, SupplierName, CarryOver) VALUES (10, 0, '京都織物', 500), (20, 1, '運送屋', 0);
            INSERT INTO T_SupplierSlip(SlipCode, SlipDate, SupplierCode, DetailPrice, TaxOutPrice, TaxPrice) VALUES (1, '2024-05-11', 10, 4000, 4000, 400);
            INSERT INTO T_SupplierSlipDetail(SlipCode, SerialNo, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount) VALUES (1, 1, 5, '001', '帯', 2000, 2);
            INSERT INTO T_PaySlip(SlipCode, OutDate, SupplierCode, PayTotal) VALUES (1, '2024-05-25', 10, 4400);
            INSERT INTO T_PayDetails(SlipCode, SerialNo, PayType, ItemPrice) VALUES (1, 1, 11, 4400);
            INSERT INTO T_PayControl(Class, Code, SerialNo, BankPayDate, BankPayPrice) VALUES (0, 10, 1, '2024-05-25', 4400), (1, 20, 1, '2024-06-25', 100);
            INSERT INTO T_TempGage(ComputerName, SerialNo, GageName, GageSize, HouseMark) VALUES (@p0, 1, '身丈', '4.20', '丸に橘');
            INSERT INTO T_TempUserSearch(ComputerName, Code, CheckMark, MemberShip, TelNo, UserName) VALUES
                (@p0, 1, true, '固定客', 'U001', '山田花子'), (@p0, 2, false, '固定客', 'U002', '鈴木');
            INSERT INTO T_Tanaoroshi(GoodsCode, SlipClass, GoodsName, SupplierCode, StockCount) VALUES ('5-001', 3, '帯', 10, 2), ('5-002', 3, '帯', 10, 0);", cn)
        WriteEnviron()
        blnSeeded = True
    End Sub

    Private Shared Function Cell(ByVal objValue As Object) As String
        ' Dates are formatted with escaped slashes so the culture's date separator is never
        ' substituted. DBNull passes through Convert.ToString as an empty string, which is why
        ' U002's missing staff name shows as an empty field in its 在庫表 row.
        Return If(TypeOf objValue Is Date, CDate(objValue).ToString("yyyy\/MM\/dd"), Convert.ToString(objValue))
    End Function

    ' expected: column names, then one line per row ("|" between lines)
    <Theory>
    <InlineData("売上伝票", "S1", "S1", "", "", "", "SlipCode,UserName,ChageMenberName,ItemCode,ItemName,OutTaxPrice|S1,山田花子,担当一郎,5,帯,1000")>
    <InlineData("入金伝票", 1, 1, "", "", "", "SlipCode,ClassName,ItemPrice|1,現金,2000|1,振込,1000")>
    <InlineData("仕入伝票", 1, 1, "", "", "", "SupplierName,ItemNumber,ItemCount,TaxPrice|京都織物,001,2,400")>
    <InlineData("支払伝票", 1, 1, "", "", "", "SupplierName,ClassName,ItemPrice|京都織物,振込,4400")>
    <InlineData("売上元帳", "U001", "U001", "2024/05/12", "2024/05/31", "", "ItemName,StockPrice,PayPrice|繰越,11000,0|現金,0,2000|振込,0,1000")>
    <InlineData("仕入元帳", 10, 10, "2024/05/01", "2024/05/31", "", "UserName,ItemName,StockPrice,PayPrice|京都織物,帯,4000,0|京都織物,消費税,400,0|京都織物,振込,0,4400")>
    <InlineData("振込支払一覧表", "2024/05/01", "2024/05/31", 0, "", "", "Code,Name,BankPayPrice|10,京都織物,4400")>
    <InlineData("支払年間台帳", 20, 20, 1, "", "", "Code,Name,BankPayPrice|20,運送屋,100")>
    <InlineData("仕立伝票", "U001", "U001", "山田花子", True, False, "UserName,GageName,HouseMark,CompanyName,HouseMarkPrint,CommentPrint|山田花子,身丈,丸に橘,テスト呉服店,1,0")>
    <InlineData("顧客検索DM", Nothing, Nothing, 1, "", "", "GuidanceNamePrint,UserName,Address1,Address2|1,山田花子,東京都,1-2")>
    <InlineData("棚卸表", "5-001", "5-999", "True", "", "", "GoodsCode,SupplierName,StockCount|5-001,京都織物,2")>
    <InlineData("日計表", "2024/05/01", "2024/05/31", 0, "", "", "SalesStockFluge,SlipDate,TaxOutTotal,TaxPriceTotal,TaxInTotal|0,2024/05/10,10000,1000,11000|0,2024/05/20,5000,500,5500")>
    <InlineData("入出金日計表", "2024/05/01", "2024/05/31", 1, "", "", "SalesStockFluge,SlipDate,GrandTotal,Total2,ClassName2,Total1,ClassName1|1,2024/05/25,4400,4400,振込,0,現金")>
    <InlineData("在庫表", "2024/05/12", "2024/05/31", 0, "", "", "UserCode,UserName,ChageMenberName,CarryOver,StockPrice,StockTax,PayTotal,Pay1,Pay2|U001,山田花子,担当一郎,12000,0,0,3000,2000,1000|U002,鈴木,,0,5000,500,0,0,0")>
    <InlineData("在庫表", "2024/05/01", "2024/05/31", 1, "", "", "ProcessName,UserCode,UserName,CarryOver,StockPrice,PayTotal,Pay2|仕入,10,京都織物,500,4000,4400,4400")>
    <InlineData("売上伝票一覧", "2024/05/15", "2024/05/31", "", "", "", "SlipCode,UserName,TaxInPrice,ItemName|S2,鈴木,5500,着物")>
    Public Sub ReportRows(ByVal strName As String, ByVal objStart As Object, ByVal objEnd As Object, ByVal a0 As Object, ByVal a1 As Object, ByVal a2 As Object, ByVal strExpected As String)
        Seed()
        Dim tbl As DataTable = Nothing
        Ui(Sub()
               ' The shared connection is reused while it is open; otherwise it is opened again
               ' through pglCnn against DbHost's datadb database under the program's computer
               ' name.
               If GofukuSystem.basUtility.Cnn Is Nothing OrElse GofukuSystem.basUtility.Cnn.State <> ConnectionState.Open Then
                   GofukuSystem.basUtility.Cnn = GofukuSystem.basUtility.pglCnn(DbHost, "datadb", GofukuSystem.basUtility.strComputerName, "password")
               End If
               ' Only the report name and the next five values vary; the remaining twelve
               ' arguments are empty strings, and only the first table of the returned data set is
               ' compared.
               tbl = GofukuSystem.basCrystalReport.cryGetReport(strName, objStart, objEnd, a0, a1, a2, "", "", "", "", "", "", "", "", "", "", "", "").npgDataSet.Tables(0)
           End Sub)
        Dim strLines() As String = strExpected.Split("|"c)
        Dim strColumns() As String = strLines(0).Split(","c)
        ' Each row becomes the listed columns' values joined by commas and is compared, in order,
        ' with the expected lines after the header. For example, the 入金伝票 case expects exactly two
        ' rows, "1,現金,2000" then "1,振込,1000". Columns that are not listed are ignored.
        Assert.Equal(strLines.Skip(1), tbl.Rows.Cast(Of DataRow).Select(Function(row) String.Join(",", strColumns.Select(Function(col) Cell(row(col))))))
    End Sub

    ' 請求書発行 from the menu, narrowed to one customer, printed through the stand-in printer
    <Fact>
    Public Sub DemandPrintsCustomerLedger()
        Seed()
        ResetDialogs()
        Dim strFile As String = Path.Combine(Path.GetTempPath(), "請求書.txt")
        ' The output file is deleted first so that a file left by an earlier run cannot satisfy
        ' the checks.
        File.Delete(strFile)
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               OnDialog(Sub(f)
                            Dim frm = DirectCast(f, GofukuSystem.frmDemand)
                            frm.txtStartCode.inpExValue = "U001"
                            frm.txtEndCode.inpExValue = "U001"
                            frm.txtStartDate.inpExValue = "2024/05/01"
                            frm.txtEndDate.inpExValue = "2024/05/31"
                            ' Printing and closing are posted with BeginInvoke, so they run once
                            ' the demand screen's own message loop is going, after the range
                            ' fields have been set.
                            frm.BeginInvoke(Sub()
                                                frm.cmdPrint.PerformClick()
                                                frm.Close()
                                            End Sub)
                        End Sub)
               menu.cmdDemand.PerformClick()
               menu.Close()
           End Sub)
        ' The printed file is tab-separated with a header line, and columns are found by name, so
        ' their order can change without breaking the test.
        Dim strRows As String()() = File.ReadAllLines(strFile).Select(Function(s) s.Split(ControlChars.Tab)).ToArray()
        Dim intName As Integer = Array.IndexOf(strRows(0), "ItemName")
        ' The ledger lines must come in this order: carry-over, the sale, its tax, then the two
        ' receipts.
        Assert.Equal({"繰越", "帯", "消費税", "現金", "振込"}, strRows.Skip(1).Select(Function(r) r(intName)))
        Assert.All(strRows.Skip(1), Sub(r) Assert.Equal("U001", r(Array.IndexOf(strRows(0), "UserCode"))))
    End Sub

    ' 月次帳票 preview: the printer, paper and margins chosen in frmPrintView are saved to PrintEnviron.Xml
    <Fact>
    Public Sub PreviewKeepsPrintSettings()
        Seed()
        ResetDialogs()
        Dim strResource As String = ""
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               menu.cmdSalesMonthReprt.PerformClick()
               Dim frm = GofukuSystem.frmMonthReport.SalesMonthReportInstance
               frm.txtStartDate.inpExValue = "2024/05/01"
               frm.txtEndDate.inpExValue = "2024/05/31"
               ' slot 12 (日計表) as saved earlier: A4 portrait, manual feed
               GofukuSystem.basPrint.basPrintEnvironMemorySave(12, "", "A4", "A4", "普通紙", "縦向き", "手差し", 10, 10, 10, 10)
               OnDialog(Sub(f)
                            Dim view = DirectCast(f, GofukuSystem.frmPrintView)
                            Dim choose As EventHandler = Sub()
                                                             ' The report loaded for the preview is recorded so
                                                             ' the test can check that 日計表.rpt was used.
                                                             strResource = GofukuSystem.basPrint.cryRpt.ResourceName
                                                             view.cboPrinterName.Items.Add("TestPrinter")
                                                             view.cboPrinterName.SelectedIndex = 0
                                                             view.cboBasePaper.Text = "B5"
                                                             view.cboOrientation.Text = "横向き"
                                                             view.cboPaperBin.Text = "自動"
                                                             view.nudTopMargin.Value = 15
                                                             ' キャンセル stays on the preview; the second close saves
                                                             Dim tmrClose As New System.Windows.Forms.Timer With {.Interval = 300}
                                                             AddHandler tmrClose.Tick, Sub()
                                                                                           tmrClose.Stop()
                                                                                           OnDialog(Sub(s) DirectCast(s, GofukuSystem.frmSave).cmdSave.PerformClick())
                                                                                           view.Close()
                                                                                       End Sub
                                                             OnDialog(Sub(s)
                                                                          DirectCast(s, GofukuSystem.frmSave).cmdCancel.PerformClick()
                                                                          tmrClose.Start()
                                                                      End Sub)
                                                             ' The first close is posted rather than called, so
                                                             ' it runs after the choices above are applied and
                                                             ' this handler has returned.
                                                             view.BeginInvoke(Sub() view.Close())
                                                         End Sub
                            ' Load pumps messages before it fills the form: then wait until it is shown
                            If view.CrystalReportViewer1.ReportSource Is Nothing Then AddHandler view.Shown, choose Else choose(view, Nothing)
                        End Sub)
               frm.cmdPreview.PerformClick()
               frm.Close()
               menu.Close()
               ' The in-memory slot is cleared and the settings file is read again, so the
               ' assertions check what was written to PrintEnviron.Xml rather than what is still
               ' in memory.
               GofukuSystem.basPrint.usrPrintEnviron(12) = Nothing
               GofukuSystem.basPrint.fncPrintEnvironRead()
           End Sub)
        Assert.Equal("日計表.rpt", strResource)
        With GofukuSystem.basPrint.usrPrintEnviron(12)
            ' Both the base and the print paper size come back as B5, although only the base paper
            ' was chosen.
            Assert.Equal({"TestPrinter", "B5", "B5", "横向き", "自動", "15"}, {.strPrinterName, .strBasePaperSize, .strPrintPaperSize, .strOrientation, .strPaperBin, .shtTopMargin.ToString})
        End With
        ' Only messages beginning with "unexpected" fail this test; other message boxes are
        ' allowed.
        Assert.DoesNotContain(Messages, Function(s) s.StartsWith("unexpected"))
    End Sub

    ' the period check of 月次帳票 refuses an end before the start: no preview opens
    <Fact>
    Public Sub MonthReportRefusesEndBeforeStart()
        Seed()
        ResetDialogs()
        Ui(Sub()
               Dim menu = GofukuSystem.My.MyProject.Forms.frmSelect
               menu.Show()
               menu.cmdStockMonthReprt.PerformClick()
               Dim frm = GofukuSystem.frmMonthReport.StockMonthReportInstance
               frm.txtStartDate.inpExValue = "2024/05/31"
               frm.txtEndDate.inpExValue = "2024/05/01"
               ' With the end before the start, the period check shows its message, and the test
               ' requires it to be the only message.
               frm.cmdPreview.PerformClick()
               frm.Close()
               menu.Close()
           End Sub)
        Assert.Equal({"期間の指定が正しくありません。"}, Messages)
    End Sub
End Class

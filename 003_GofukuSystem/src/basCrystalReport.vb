''' <summary>
''' 帳票データの作成。帳票名ごとに ReportDataSet の表をデータベースから作り、帳票と印刷設定番号を返す。
''' </summary>
Module basCrystalReport

    ''' <summary>
    ''' cryGetReport returns this: the report object, a DataSet holding the one filled table, and
    ''' the report's position in strReportNames.
    ''' </summary>
    Public Structure usrCrystalReportTag
        Dim cryObject As CrystalDecisions.CrystalReports.Engine.ReportClass    '帳票
        Dim npgDataSet As DataSet                                               '帳票データ(ReportDataSetの表ひとつ)
        Dim shtReportEnviron As Short                                           '印刷設定番号(usrPrintEnviron 0-49)
    End Structure

    '帳票名(並び順が印刷設定番号)
    Private ReadOnly strReportNames() As String = {"売上伝票", "入金伝票", "仕入伝票", "支払伝票", "売上元帳", "仕入元帳", _
        "振込支払一覧表", "支払年間台帳", "仕立伝票", "請求書", "顧客検索DM", "棚卸表", "日計表", "入出金日計表", "在庫表", "売上伝票一覧"}

    ''' <summary>
    ''' Shared by 仕立伝票 and 請求書. Both queries must bring in T_Company under alias c, and each does so
    ''' by CROSS JOIN.
    ''' </summary>
    Private Const strCompanyColumns As String = "c.Name AS CompanyName, c.ZipCode AS CompanyZip, c.Address1 AS CompanyAddress1, " & _
        "c.Address2 AS CompanyAddress2, c.TelNo AS CompanyTel, c.FaxNo AS CompanyFax"

    ' ********************************************************************************************************
    '   機能      : 帳票の取得
    '   引数      : 帳票名、開始・終了(伝票番号・コード・日付)、パラメータ1-15
    '               売上伝票/入金伝票/仕入伝票/支払伝票 : 伝票番号の範囲 (売上伝票のP1 = 見出し区分)
    '               売上元帳/仕入元帳   : 得意先・仕入先コードの範囲、P1-P2 = 期間
    '               振込支払一覧表      : 振込日の範囲、P1 = 0仕入先/1経費先
    '               支払年間台帳        : 支払先コードの範囲、P1 = 0仕入先/1経費先
    '               仕立伝票            : 顧客コード、P1 = 氏名、P2 = 家紋印刷、P3 = 備考印刷 (T_TempGage)
    '               請求書              : 得意先コードの範囲、P1 = 請求日、P2 = 見出し、P3-P4 = コメント、P5 = 繰越印刷 (T_TempLedger)
    '               顧客検索DM          : P1 = 1連名印刷 (検索結果のチェック行)
    '               棚卸表              : 商品番号の範囲、P1 = True 在庫数量のあるもののみ
    '               日計表/入出金日計表/在庫表 : 日付の範囲、P1 = 0売上/1仕入
    '               売上伝票一覧        : 売上日の範囲
    ' ********************************************************************************************************
    Public Function cryGetReport(ByVal strReportName As String, ByVal objStartCode As Object, ByVal objEndCode As Object, _
                                 ByVal a0 As Object, ByVal a1 As Object, ByVal a2 As Object, ByVal a3 As Object, ByVal a4 As Object, _
                                 ByVal a5 As Object, ByVal a6 As Object, ByVal a7 As Object, ByVal a8 As Object, ByVal a9 As Object, _
                                 ByVal a10 As Object, ByVal a11 As Object, ByVal a12 As Object, ByVal a13 As Object, ByVal a14 As Object) As usrCrystalReportTag
        ' This is a Structure, so cryTag starts with its fields at Nothing or 0 and is handed back
        ' by value.
        Dim cryTag As usrCrystalReportTag
        Dim strTable As String = ""
        Dim strSQL As String = ""
        ' For 入金伝票, 仕入伝票, 支払伝票, 日計表 and 入出金日計表 this stays empty until the second Select Case fills
        ' it.
        Dim objValue() As Object = {}
        ' a0 also acts as the sales/stock switch for 日計表, 入出金日計表 and 在庫表: a value converting to 0
        ' selects sales, anything else selects stock. Only those three reports read strFinish.
        Dim blnSales As Boolean = (fncNumericConvert(a0) = 0)
        ' 売上/仕入で読む集計ビューと列: {0}集計 {1}コード {2}日付 {3}金額 {4}税 {5}入出金 {6}入出金一覧 {7}日付 {8}種類列 {9}区分の先頭 {10}名称 {11}担当
        Dim strFinish() As String = IIf(blnSales, _
            New String() {"Q_SalesFinish", "UserCode", "SalesDate", "SalesPrice", "SalesTax", "MoneyTotal", "Q_MoneyList", "InDate", "Money", "0", _
                          "(SELECT UserName FROM Q_UserList q WHERE q.UserCode = a.UserCode ORDER BY RelationCode LIMIT 1)", _
                          "(SELECT MenberName FROM T_User u JOIN T_Menber m ON m.MenberCode = u.ChageMenberCode WHERE u.UserCode = a.UserCode)"}, _
            New String() {"Q_StockFinish", "SupplierCode", "StockDate", "StockPrice", "StockTax", "PayTotal", "Q_PayList", "OutDate", "Pay", "10", _
                          "(SELECT SupplierName FROM T_Supplier p WHERE p.SupplierCode = a.SupplierCode)", "NULL"})

        ' The first Select Case picks the target table and builds the SQL. For most reports it
        ' also fills objValue, and the array order decides which value becomes @p0, @p1 and so on.
        Select Case strReportName
            Case "売上伝票", "売上伝票一覧"
                ' Both variants share one SELECT. They differ only in target table, in the WHERE
                ' column (slip code versus sales date) and in the ordering.
                strTable = IIf(strReportName = "売上伝票", "tblSalesSlip", "tblSalesSlipList")
                ' OutTaxPrice is TaxOutPrice + TaxPrice - DetailPrice; for example, 10,000 + 1,000
                ' - 9,500 gives 1,500. ItemCode becomes an integer only when it is an optional
                ' minus sign followed by 1 to 9 digits, which always fits an integer. Any other
                ' text gives NULL instead of a cast error.
                strSQL = "SELECT @p2 AS PrintCaption, @p0 AS StartDate, @p1 AS EndDate, s.SlipCode, s.SalesDate, s.LimitDate, s.RentalStartDate, " & _
                         "s.RentalEndDate, s.UserCode, s.UserName, s.IntroductionMenberName, s.ChageMenberName, s.SalesmanName, s.DetailPrice, " & _
                         "s.InProcessCost, s.TaxOutPrice + s.TaxPrice - s.DetailPrice AS OutTaxPrice, s.TaxInPrice, s.Memo1, s.Memo2, d.SerialNo, " & _
                         "CASE WHEN d.ItemCode ~ '^-?[0-9]{1,9}$' THEN d.ItemCode::integer END AS ItemCode, d.ItemNumber, d.ItemName, d.ItemUnit, d.ItemCount, d.ItemCost, d.ItemPrice " & _
                         "FROM Q_SalesSlipList s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode " & _
                         IIf(strReportName = "売上伝票", "WHERE s.SlipCode BETWEEN @p0 AND @p1 ORDER BY s.SlipCode, d.SerialNo", _
                                                        "WHERE s.SalesDate BETWEEN @p0 AND @p1 ORDER BY s.SalesDate, s.SlipCode, d.SerialNo")
                If strReportName = "売上伝票" Then
                    ' Slip codes are bound as text, and @p2 carries a0 as PrintCaption.
                    objValue = {CStr(objStartCode), CStr(objEndCode), CInt(fncNumericConvert(a0))}
                Else
                    ' The list variant binds dates, and PrintCaption is fixed at 0.
                    objValue = {CDate(objStartCode), CDate(objEndCode), 0}
                End If

            Case "入金伝票"
                strTable = "tblMoneySlip"
                ' The SQL ends with a space and no WHERE. The second Select Case appends the
                ' slip-number range and the ORDER BY.
                strSQL = "SELECT s.SlipCode, s.InDate, s.UserCode, s.UserName, s.MoneyTotal, d.SerialNo, c.ClassName, d.ItemPrice, d.ItemNote, " & _
                         "d.CrjitPayPrice, d.CrjitComment FROM T_MoneySlip s JOIN T_MoneyDetails d ON d.SlipCode = s.SlipCode " & _
                         "LEFT JOIN T_ClassItem c ON c.ClassCode = d.MoneyType "

            Case "仕入伝票"
                strTable = "tblSupplierSlip"
                strSQL = "SELECT s.SlipCode, s.SlipDate, s.SupplierCode, p.SupplierName, s.TaxOutPrice, s.TaxPrice, d.SerialNo, d.TaxClass, " & _
                         "d.ItemCode, d.ItemNumber, d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemComment " & _
                         "FROM T_SupplierSlip s JOIN T_SupplierSlipDetail d ON d.SlipCode = s.SlipCode " & _
                         "LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode "

            Case "支払伝票"
                strTable = "tblPaySlip"
                strSQL = "SELECT s.SlipCode, s.OutDate, s.SupplierCode, p.SupplierName, s.PayTotal, d.SerialNo, c.ClassName, d.ItemPrice, d.ItemNote " & _
                         "FROM T_PaySlip s JOIN T_PayDetails d ON d.SlipCode = s.SlipCode " & _
                         "LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode LEFT JOIN T_ClassItem c ON c.ClassCode = d.PayType "

            Case "売上元帳", "仕入元帳"
                ' 期間の明細と、得意先(仕入先)ごとの開始日前の繰越行
                strTable = "tblLedger"
                ' {0} is the ledger view (the stock one also joins T_Supplier for names), {1} the
                ' partner code and {2} its name. The UNION adds one 繰越 row per partner, summing
                ' StockPrice - PayPrice before @p2 and dated @p2. ORDER BY 2, 14 sorts by the text
                ' code, then ListKey. The carry row's '' sorts ahead of any non-empty ListKey.
                ' Because codes are compared as text, supplier 10 sorts before 9.
                strSQL = String.Format("SELECT @p4 AS ProcessName, {1}::text AS UserCode, {2} AS UserName, SlipCode, SlipDate, GoodsCode, " & _
                         "ItemName, ItemUnit, ItemCost, ItemCount, StockPrice, SlipPrice, PayPrice, ListKey FROM {0} " & _
                         "WHERE {1} BETWEEN @p0 AND @p1 AND SlipDate BETWEEN @p2 AND @p3 " & _
                         "UNION ALL SELECT @p4, {1}::text, Min({2}), NULL, @p2, NULL, '繰越', NULL, 0, 0, Sum(StockPrice - PayPrice), 0, 0, '' " & _
                         "FROM {0} WHERE {1} BETWEEN @p0 AND @p1 AND SlipDate < @p2 GROUP BY {1} ORDER BY 2, 14", _
                         IIf(strReportName = "売上元帳", "Q_SalesLedger q", "Q_StockLedger q LEFT JOIN T_Supplier p ON p.SupplierCode = q.SupplierCode"), _
                         IIf(strReportName = "売上元帳", "q.UserCode", "q.SupplierCode"), _
                         IIf(strReportName = "売上元帳", "q.UserName", "p.SupplierName"))
                If strReportName = "売上元帳" Then
                    ' Customer codes are bound as text and supplier codes as integers, so the two
                    ' parameter lists differ only there. @p4 carries the report name into
                    ' ProcessName.
                    objValue = {CStr(objStartCode), CStr(objEndCode), CDate(a0), CDate(a1), strReportName}
                Else
                    objValue = {CInt(fncNumericConvert(objStartCode)), CInt(fncNumericConvert(objEndCode)), CDate(a0), CDate(a1), strReportName}
                End If

            Case "振込支払一覧表", "支払年間台帳"
                strTable = "tblPayControl"
                ' @p2 filters on c.Class. The name always comes from T_Supplier by c.Code, and the
                ' LEFT JOIN leaves Name NULL when no supplier row matches.
                strSQL = "SELECT c.*, p.SupplierName AS Name FROM T_PayControl c LEFT JOIN T_Supplier p ON p.SupplierCode = c.Code WHERE c.Class = @p2 AND " & _
                         IIf(strReportName = "振込支払一覧表", "c.BankPayDate BETWEEN @p0 AND @p1 ORDER BY c.BankPayDate, c.Code, c.SerialNo", _
                                                               "c.Code BETWEEN @p0 AND @p1 ORDER BY c.Code, c.SerialNo")
                ' The transfer list filters on BankPayDate and therefore binds dates. The annual
                ' ledger filters on c.Code and binds integers.
                If strReportName = "振込支払一覧表" Then
                    objValue = {CDate(objStartCode), CDate(objEndCode), CInt(fncNumericConvert(a0))}
                Else
                    objValue = {CInt(fncNumericConvert(objStartCode)), CInt(fncNumericConvert(objEndCode)), CInt(fncNumericConvert(a0))}
                End If

            Case "仕立伝票"
                strTable = "tblGage"
                strSQL = "SELECT @p0 AS UserName, g.SerialNo, g.GageName, g.GageSize, g.HouseMark, g.GageComment, " & strCompanyColumns & _
                         ", @p1 AS HouseMarkPrint, @p2 AS CommentPrint FROM T_TempGage g CROSS JOIN T_Company c " & _
                         "WHERE g.ComputerName = @p3 ORDER BY g.SerialNo"
                ' The two print flags become 1 or 0. @p3 limits the rows to this computer's
                ' T_TempGage entries.
                objValue = {CStr(a0), IIf(CBool(a1), 1, 0), IIf(CBool(a2), 1, 0), strComputerName}

            Case "請求書"
                ' fncDemandDataMake が作った T_TempLedger(LedgerType=0)
                strTable = "tblDemand"
                ' Only this computer's LedgerType 0 rows are read. @p7 and @p8 (DemandPrint,
                ' MoneyPrint) come from settings usrEnviron(27) and (28), not from the arguments.
                strSQL = "SELECT t.SlipDate, t.SlipClass, t.GoodsCode, t.ItemName, t.ItemUnit, t.ItemCost, t.ItemCount, t.ItemPrice, t.PayPrice, " & _
                         "t.UserCode, t.ListKey, u.ZipCode, u.Address1, u.Address2, u.DemandSendName, @p2 AS DemandDate, @p3 AS Caption, " & _
                         "@p4 AS Comment1, @p5 AS Comment2, @p6 AS CarryOverPrint, @p7 AS DemandPrint, @p8 AS MoneyPrint, " & strCompanyColumns & _
                         ", c.BankName AS CompanyBankName, c.BankCode AS CompanyBankCode FROM T_TempLedger t JOIN T_User u ON u.UserCode = t.UserCode " & _
                         "CROSS JOIN T_Company c WHERE t.ComputerName = @p9 AND t.LedgerType = 0 AND t.UserCode BETWEEN @p0 AND @p1 ORDER BY t.UserCode, t.ListKey"
                ' a4 becomes @p6, CarryOverPrint.
                objValue = {CStr(objStartCode), CStr(objEndCode), CDate(a0), CStr(a1), CStr(a2), CStr(a3), CInt(fncNumericConvert(a4)), _
                            CInt(fncNumericConvert(usrEnviron(27).strValue)), CInt(fncNumericConvert(usrEnviron(28).strValue)), strComputerName}

            Case "顧客検索DM"
                ' 顧客検索結果のチェックした行(宛名は固定客・新規客の住所)
                strTable = "tblDmSheet"
                ' Address1 falls back from the fixed customer, to the new customer, to the list's
                ' own Address; Address2 has no third fallback. Each LEFT JOIN matches only for its
                ' own MemberShip value, so at most one of u and n is non-null per row.
                strSQL = "SELECT @p0 AS GuidanceNamePrint, q.ZipCode, COALESCE(u.Address1, n.Address1, q.Address) AS Address1, " & _
                         "COALESCE(u.Address2, n.Address2) AS Address2, q.UserName, q.GuidanceSendName, q.UserControlCode FROM Q_UserSearchList q " & _
                         "LEFT JOIN T_User u ON q.MemberShip = '固定客' AND u.UserCode = q.TelNo " & _
                         "LEFT JOIN T_NewUser n ON q.MemberShip = '新規客' AND n.NewUserCode = q.EntryCode WHERE q.CheckMark ORDER BY q.Code"
                ' Only @p0 is bound here. Which rows print depends entirely on CheckMark.
                objValue = {CInt(fncNumericConvert(a0))}

            Case "棚卸表"
                strTable = "tblTanaoroshi"
                ' The condition (StockCount <> 0 OR NOT @p2) keeps every goods row when @p2 is
                ' false and only nonzero stock when it is true.
                strSQL = "SELECT GoodsCode, GoodsName, SupplierName, StockCount FROM Q_TanaoroshiList " & _
                         "WHERE GoodsCode BETWEEN @p0 AND @p1 AND (StockCount <> 0 OR NOT @p2) ORDER BY GoodsCode"
                ' @p2 is true only when a0's string form is exactly "True", which a Boolean True
                ' produces. Any other value counts as false.
                objValue = {CStr(objStartCode), CStr(objEndCode), CStr(a0) = "True"}

            Case "日計表"
                strTable = "tblDayFinishSalesStock"
                ' The same daily totals run over Q_SalesFinish or Q_StockFinish, depending on
                ' strFinish. HAVING drops days where both sums are zero.
                strSQL = String.Format("SELECT @p0 AS StartDate, @p1 AS EndDate, @p2 AS SalesStockFluge, {2} AS SlipDate, Sum({3}) AS TaxOutTotal, " & _
                         "Sum({4}) AS TaxPriceTotal, Sum({3} + {4}) AS TaxInTotal FROM {0} WHERE {2} BETWEEN @p0 AND @p1 " & _
                         "GROUP BY {2} HAVING Sum({3}) <> 0 OR Sum({4}) <> 0 ORDER BY {2}", strFinish)

            Case "入出金日計表"
                strTable = "tblDayFinishMoneyPay"
                ' Parameters for this report come from the second Select Case.
                strSQL = String.Format("SELECT @p0 AS StartDate, @p1 AS EndDate, @p2 AS SalesStockFluge, {7} AS SlipDate, Sum({5}) AS GrandTotal", strFinish)
                For intIndex As Integer = 1 To 10
                    ' This adds ten column pairs: sums of {8}1 to {8}10 (for example Money1 to
                    ' Money10), each labelled by ClassCode base + index - 1. For stock the base is
                    ' 10, so Pay3 is labelled by ClassCode 12.
                    strSQL &= String.Format(", Sum({0}{1}) AS Total{1}, (SELECT ClassName FROM T_ClassItem WHERE ClassCode = {2}) AS ClassName{1}", _
                                            strFinish(8), intIndex, CInt(strFinish(9)) + intIndex - 1)
                Next
                ' The rows come from the money or pay list view {6}, grouped by its own date
                ' column {7}.
                strSQL &= String.Format(" FROM {6} WHERE {7} BETWEEN @p0 AND @p1 GROUP BY {7} ORDER BY {7}", strFinish)

            Case "在庫表"
                ' 得意先(仕入先)ごとの 繰越・期間の売上(仕入)・税・入金(支払)と種類別の入金(支払)
                strTable = "tblStockFinish"
                ' {10} and {11} are correlated subqueries on alias a, so they depend on the
                ' derived table named a below. For stock, {11} is simply NULL.
                strSQL = String.Format("SELECT @p3 AS ProcessName, a.{1}::text AS UserCode, {10} AS UserName, {11} AS ChageMenberName, " & _
                         "a.CarryOver, a.StockPrice, a.StockTax, a.PayTotal, @p0 AS StartDate, @p1 AS EndDate", strFinish)
                For intIndex As Integer = 1 To 10
                    strSQL &= String.Format(", COALESCE(k.Pay{0}, 0) AS Pay{0}, (SELECT ClassName FROM T_ClassItem WHERE ClassCode = {1}) AS ClassName{0}", _
                                            intIndex, CInt(strFinish(9)) + intIndex - 1)
                Next
                ' In derived table a, rows dated before @p0 add CarryOver + price + tax - payment
                ' into CarryOver, and rows from @p0 to @p1 go into the period totals. For example,
                ' one earlier row with CarryOver 0, price 1,000, tax 100 and payment 600 gives
                ' CarryOver 500.
                strSQL &= String.Format(" FROM (SELECT {1}, Sum(CASE WHEN {2} < @p0 THEN CarryOver + {3} + {4} - {5} ELSE 0 END) AS CarryOver, " & _
                         "Sum(CASE WHEN {2} >= @p0 THEN {3} ELSE 0 END) AS StockPrice, Sum(CASE WHEN {2} >= @p0 THEN {4} ELSE 0 END) AS StockTax, " & _
                         "Sum(CASE WHEN {2} >= @p0 THEN {5} ELSE 0 END) AS PayTotal FROM {0} WHERE {2} <= @p1 GROUP BY {1}) a " & _
                         "LEFT JOIN (SELECT {1}", strFinish)
                For intIndex As Integer = 1 To 10
                    strSQL &= String.Format(", Sum({0}{1}) AS Pay{1}", strFinish(8), intIndex)
                Next
                ' k holds each partner's ten payment-type sums within the period. The LEFT JOIN
                ' plus COALESCE give 0 for partners with no payments. The final WHERE drops
                ' partners whose four main figures are all zero.
                strSQL &= String.Format(" FROM {6} WHERE {7} BETWEEN @p0 AND @p1 GROUP BY {1}) k ON k.{1} = a.{1} " & _
                         "WHERE a.CarryOver <> 0 OR a.StockPrice <> 0 OR a.StockTax <> 0 OR a.PayTotal <> 0 ORDER BY a.{1}", strFinish)
                ' @p2 is 0 for sales and 1 for stock, and @p3 is the ProcessName caption.
                objValue = {CDate(objStartCode), CDate(objEndCode), IIf(blnSales, 0, 1), IIf(blnSales, "売上", "仕入")}
        End Select

        ' The second Select Case supplies the WHERE clause and parameters that the first case left
        ' out for these reports.
        Select Case strReportName
            Case "入金伝票", "仕入伝票", "支払伝票"
                strSQL &= "WHERE s.SlipCode BETWEEN @p0 AND @p1 ORDER BY s.SlipCode, d.SerialNo"
                ' These three slip types bind integer slip numbers, whereas 売上伝票 binds text.
                objValue = {CInt(fncNumericConvert(objStartCode)), CInt(fncNumericConvert(objEndCode))}
            Case "日計表", "入出金日計表"
                objValue = {CDate(objStartCode), CDate(objEndCode), IIf(blnSales, 0, 1)}
        End Select

        '帳票の表を作る
        Dim tblReport As DataTable = New ReportDataSet().Tables(strTable).Clone()
        Using npgCommand As New NpgsqlCommand(strSQL, Cnn), npgAdapter As New NpgsqlDataAdapter(npgCommand) With {.MissingSchemaAction = MissingSchemaAction.Ignore}
            ' Names follow the array order: objValue(0) is p0, objValue(1) is p1, and so on.
            For intIndex As Integer = 0 To objValue.Length - 1
                npgCommand.Parameters.AddWithValue("p" & intIndex, objValue(intIndex))
            Next
            ' The query runs on the shared Cnn connection.
            npgAdapter.Fill(tblReport)
        End Using

        ' The new DataSet takes the typed dataset's name and holds only this one table.
        cryTag.npgDataSet = New DataSet("ReportDataSet")
        cryTag.npgDataSet.Tables.Add(tblReport)
        ' 入出金日計表 uses its own report class. Every other name loads the resource "<name>.rpt".
        If strReportName = "入出金日計表" Then
            cryTag.cryObject = New rptDayFinishMoneyPay
        Else
            cryTag.cryObject = New CrystalDecisions.CrystalReports.Engine.ReportClass With {.ResourceName = strReportName & ".rpt"}
        End If
        ' The position in strReportNames is the print-settings number; for example, 請求書 gives 9. A
        ' name not in the list gives -1.
        cryTag.shtReportEnviron = Array.IndexOf(strReportNames, strReportName)
        Return cryTag
    End Function

End Module

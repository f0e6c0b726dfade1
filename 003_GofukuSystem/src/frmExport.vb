' Lets the user pick one of nineteen predefined reports, choose which of its columns to write,
' limit it by a code range and a date range, and save it as a CSV file in a chosen folder. Each
' report builder returns an usrExportNameInfoTag holding its SQL, file name, code-range kind and
' record index. When asked, a builder also fills ksgList with one row per exportable column,
' pre-checked from the choices saved in strExportFile. Changing the option saves the current
' checks, rebuilds the grid and resets the code range. OK then runs one of three CSV writers.
Option Explicit On

Public Class frmExport

    ''----------------------------------------
    ''Private Type
    ''----------------------------------------
    Private Structure usrExportNameInfoTag
        ''' <summary>
        ''' Selects the kind of code range. Values 0 to 4 index strGroupRangCaption and choose the
        ''' min/max lookup, the name search and the list dialog's table. -1 means the report has no
        ''' code range, so the range group is disabled.
        ''' </summary>
        Dim shtListIndex As Short
        ''' <summary>
        ''' Identifies this report's record in strExportFile, where its column checks are read and
        ''' written. The builders use 1 to 19. The value 0 set at load means no report has been
        ''' built yet, so opt_CheckedChanged skips saving.
        ''' </summary>
        Dim shtRecordIndex As Short
        ''' <summary>
        ''' Base name of the CSV file. The writers append it to the folder shown in lblFilePath,
        ''' followed by ".csv".
        ''' </summary>
        Dim strExportFileName As String
        ''' <summary>
        ''' Full query text with the current range inputs already spliced in, so it reflects the
        ''' inputs at the moment the builder ran. The writers call subNameSelect(False) again just
        ''' before exporting to pick up later edits.
        ''' </summary>
        Dim strSourceSQL As String
    End Structure

    ''' <summary>
    ''' Accumulator used by the monthly list writer. It holds the code, name and charge name of the
    ''' code being summed, plus its twelve monthly totals.
    ''' </summary>
    Private Structure usrCalculateAriaTag
        Dim strUserCode As String
        Dim strUserName As String
        Dim strChageName As String
        ''' <summary>
        ''' Sized to twelve entries by subUserCalculateListExport. Entry n holds the total for rows
        ''' whose WeDemandDate month is n+1, so month 1 lands in entry 0 and month 12 in entry 11.
        ''' </summary>
        Dim lngPrice() As Long
    End Structure

    ''----------------------------------------
    ''Private Variable
    ''----------------------------------------
    Private clsCtl As New clsControlEnabel
    Private strMessageBoxCaption As String = "エクスポート"
    ''' <summary>
    ''' Holds the saved output checks of every report, one record per shtRecordIndex.
    ''' fncExportItemRead reads it when a grid is built, and basInportWrite writes it when the
    ''' option changes or the form closes.
    ''' </summary>
    Private strExportFile As String = strApplicationDataFolder & "\Export.dat"
    '' 名前取得
    Private clsSearch As New clsSearch
    ''' <summary>
    ''' Result buffers, one per code-range kind. subNameSearch fills them through the clsSearch
    ''' lookups, and txtCode_Validating reads the matching name from them afterwards.
    ''' </summary>
    Private usrSupplier As clsSearch.usrSupplierTag
    Private usrUser As clsSearch.usrUserTag
    Private usrItem As clsSearch.usrItemTag
    Private usrNewUser As clsSearch.usrNewUserTag
    Private usrGoodsCode As clsSearch.usrGoodsCodeTag
    Private clsList As New clsDataView
    ''' <summary>
    ''' Column layout for ksgList. It is built once in frm_FormLoad and handed to clsList each time
    ''' subGridRowsCountSet resizes the grid.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag
    Private blnDataChanged As Boolean = False
    ''' <summary>
    ''' Flag tested by ksgList_MouseDown. While it is set, the next mouse down ends any pending row
    ''' drag or column resize.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag

    ''' <summary>
    ''' Captions for the code-range group, indexed by shtListIndex 0 to 4. subNameSearch reuses them
    ''' in its failure message.
    ''' </summary>
    Private strGroupRangCaption() As String = {"固定客範囲", "仕入先範囲", "品番範囲", "新規客範囲", "商品番号"}
    ''' <summary>
    ''' The report currently shown. It is set by opt_CheckedChanged and by each writer, and read by
    ''' the close handler, the code validation, the name search and the list dialog to know which
    ''' table the codes belong to.
    ''' </summary>
    Private usrExportNameInfoThis As usrExportNameInfoTag

    ''' <summary>
    ''' Month numbers of the twelve months of the business year, in order from its first month,
    ''' filled in frm_FormLoad. They label the monthly sales columns and key them to lngPrice slots.
    ''' </summary>
    Private shtCompanyMonth(11) As Short
    ''' <summary>
    ''' Names of the ten sales sections, loaded from T_Master at load and used as grid captions in
    ''' the section sales report. Slots with no matching master row stay empty.
    ''' </summary>
    Private strSectionName() As String = {"", "", "", "", "", "", "", "", "", ""}

    ''----------------------------------------
    ''Private Function & Sub
    ''----------------------------------------
    Private Sub subGridTransfer(ByVal shtIndex As Short, ByVal shtSpliter As Short, ByVal strCaption As String, ByVal strFieldName As String, ByVal blnOutput As Boolean)
        ' Writes one exportable column into ksgList. The row is shtIndex offset by FixedRows, so
        ' with one fixed row, index 0 lands in row 1. Column 2 holds "出力" when checked and is
        ' empty otherwise; the header and data writers compare against exactly that text. Column 3
        ' holds the result field name the writers read each record by. Column 4 stores shtSpliter.
        Dim shtRow As Short
        With ksgList
            shtRow = CShort(shtIndex + .FixedRows)
            .Cell(shtRow, 1).Value = strCaption
            .Cell(shtRow, 2).Value = IIf(blnOutput, "出力", "")
            .Cell(shtRow, 3).Value = strFieldName
            .Cell(shtRow, 4).Value = shtSpliter
        End With
    End Sub

    Private Sub subGridRowsCountSet(ByVal shtRowCount As Short)

        ' Resizes ksgList through clsList using the usrGrid layout. Every builder calls this
        ' before its subGridTransfer calls, with a count equal to the rows it then writes; for
        ' example 27 for indexes 0 to 26.
        clsList.KsGridSingleLineAttch(ksgList, shtRowCount, True, usrGrid, False)

    End Sub

    Private Function subSalesSlipDetailExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Sales slips joined to their detail lines, one result row per line. T_Menber is joined
        ' three times under separate aliases, so the charge, introducer and salesman codes each
        ' get their own name column. The LEFT JOINs keep lines whose member code has no match,
        ' giving a null name. TaxInPrice is computed as TaxOutPrice+TaxPrice, e.g. 1000 + 100 =
        ' 1100. Both ranges use BETWEEN, so their ends are included.
        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 1
        udtReturn.strExportFileName = "売上伝票（商品明細付き）"
        udtReturn.strSourceSQL = "SELECT T_SalesSlip.*, T_SalesSlipDetail.*, TaxOutPrice+TaxPrice AS TaxInPrice, " _
                                        & "T_Menber.MenberName As ChageMenberName, T_Menber_1.MenberName As IntroductionMenberName, " _
                                        & "T_Menber_2.MenberName As SalesmanMenberName " _
                                        & "FROM (((T_SalesSlip INNER JOIN T_SalesSlipDetail ON T_SalesSlip.SlipCode = T_SalesSlipDetail.SlipCode) " _
                                        & "LEFT JOIN T_Menber ON ChageMenbercode = T_Menber.MenberCode) " _
                                        & "LEFT JOIN T_Menber AS T_Menber_1 ON IntroductionMenberCode = T_Menber_1.MenberCode) " _
                                        & "LEFT JOIN T_Menber AS T_Menber_2 ON SalesmanCode = T_Menber_2.MenberCode " _
                                        & "WHERE (UserCode Between " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SalesDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "ORDER BY UserCode, T_SalesSlip.SalesDate, T_SalesSlip.SlipCode, SerialNo;"
        ' Only when building the grid: load this report's saved checks by record index, then list
        ' its columns. The returned array is indexed by row, so it needs at least as many entries
        ' as the rows listed here.
        If blnGridTransfer Then

            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(27)
            subGridTransfer(0, 0, "伝票番号", "SlipCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "売上日", "SalesDate", blnDefaultChecked(1))
            subGridTransfer(2, 0, "納期日", "LimitDate", blnDefaultChecked(2))
            subGridTransfer(3, 0, "レンタル開始日", "RentalStartDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "レンタル終了日", "RentalEndDate", blnDefaultChecked(4))
            subGridTransfer(5, 0, "電話番号", "UserCode", blnDefaultChecked(5))
            subGridTransfer(6, 0, "氏名", "UserName", blnDefaultChecked(6))
            subGridTransfer(7, 0, "担当者コード", "ChageMenberCode", blnDefaultChecked(7))
            subGridTransfer(8, 0, "担当者名", "ChageMenberName", blnDefaultChecked(8))
            subGridTransfer(9, 0, "紹介者コード", "IntroductionMenberCode", blnDefaultChecked(9))
            subGridTransfer(10, 0, "紹介者名", "IntroductionMenberName", blnDefaultChecked(10))
            subGridTransfer(11, 0, "販売者コード", "SalesmanCode", blnDefaultChecked(11))
            subGridTransfer(12, 0, "販売者名", "SalesmanMenberName", blnDefaultChecked(12))
            subGridTransfer(13, 0, "内)加工費", "InProcessCost", blnDefaultChecked(13))
            subGridTransfer(14, 0, "税前金額", "TaxOutPrice", blnDefaultChecked(14))
            subGridTransfer(15, 0, "消費税", "TaxPrice", blnDefaultChecked(15))
            subGridTransfer(16, 0, "税込金額", "TaxInPrice", blnDefaultChecked(16))
            subGridTransfer(17, 0, "摘要1", "Memo1", blnDefaultChecked(17))
            subGridTransfer(18, 0, "摘要2", "Memo2", blnDefaultChecked(18))
            ' Spliter 1 marks the columns that come from the detail table; 0 marks the slip header
            ' columns.
            subGridTransfer(19, 1, "商品名コード", "ItemCode", blnDefaultChecked(19))
            subGridTransfer(20, 1, "管理番号", "ItemNumber", blnDefaultChecked(20))
            subGridTransfer(21, 1, "商品名", "ItemName", blnDefaultChecked(21))
            subGridTransfer(22, 1, "単位", "ItemUnit", blnDefaultChecked(22))
            subGridTransfer(23, 1, "数量", "ItemCount", blnDefaultChecked(23))
            subGridTransfer(24, 1, "単価", "ItemCost", blnDefaultChecked(24))
            subGridTransfer(25, 1, "金額", "ItemPrice", blnDefaultChecked(25))
            subGridTransfer(26, 1, "ﾒｰｶｰｺｰﾄﾞ", "SupplierCode", blnDefaultChecked(26))

        End If

        Return udtReturn

    End Function

    Private Function subSalesSlipListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Slip-level sales list from the Q_SalesSlipList query, filtered by customer code and
        ' sales date. It shares list kind 0 with the detail report but has its own record index 2,
        ' so its column checks are saved separately.
        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 2

        udtReturn.strExportFileName = "売上伝票（商品明細なし）"
        udtReturn.strSourceSQL = "SELECT * FROM Q_SalesSlipList " _
                                & "WHERE (UserCode Between " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                & "AND (SalesDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                & "ORDER BY UserCode, SalesDate, SlipCode;"
        If blnGridTransfer Then

            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(19)
            subGridTransfer(0, 0, "伝票番号", "SlipCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "売上日", "SalesDate", blnDefaultChecked(1))
            subGridTransfer(2, 0, "納期日", "LimitDate", blnDefaultChecked(2))
            subGridTransfer(3, 0, "レンタル開始日", "RentalStartDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "レンタル終了日", "RentalEndDate", blnDefaultChecked(4))
            subGridTransfer(5, 0, "電話番号", "UserCode", blnDefaultChecked(5))
            subGridTransfer(6, 0, "氏名", "UserName", blnDefaultChecked(6))
            subGridTransfer(7, 0, "担当者コード", "ChageMenberCode", blnDefaultChecked(7))
            subGridTransfer(8, 0, "担当者名", "ChageMenberName", blnDefaultChecked(8))
            subGridTransfer(9, 0, "紹介者コード", "IntroductionMenberCode", blnDefaultChecked(9))
            subGridTransfer(10, 0, "紹介者名", "IntroductionMenberName", blnDefaultChecked(10))
            subGridTransfer(11, 0, "販売者コード", "SalesmanCode", blnDefaultChecked(11))
            ' Here the salesman name field is SalesmanName, while the detail report's own SQL
            ' aliases it SalesmanMenberName. Column 3 must match the result column name exactly,
            ' because the writers look each value up by it.
            subGridTransfer(12, 0, "販売者名", "SalesmanName", blnDefaultChecked(12))
            subGridTransfer(13, 0, "内)加工費", "InProcessCost", blnDefaultChecked(13))
            subGridTransfer(14, 0, "税前金額", "TaxOutPrice", blnDefaultChecked(14))
            subGridTransfer(15, 0, "消費税", "TaxPrice", blnDefaultChecked(15))
            subGridTransfer(16, 0, "税込金額", "TaxInPrice", blnDefaultChecked(16))
            subGridTransfer(17, 0, "摘要1", "Memo1", blnDefaultChecked(17))
            subGridTransfer(18, 0, "摘要2", "Memo2", blnDefaultChecked(18))
        End If

        Return udtReturn

    End Function

    Private Function subStockSlipDetailExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Purchase slips with their detail lines, ranged by supplier code and slip date. The INNER
        ' JOIN on T_Supplier keeps only slips whose supplier code exists there. ItemPrice is
        ' derived per line as ItemCost*ItemCount, e.g. 500 × 3 = 1500. SupplierCode is qualified
        ' with T_SupplierSlip in the filter and ordering because both joined tables carry it.
        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 3
        udtReturn.strExportFileName = "仕入伝票（商品明細付き）"
        udtReturn.strSourceSQL = "SELECT T_SupplierSlip.*, T_SupplierSlipDetail.*, SupplierName, TaxOutPrice+TaxPrice AS TaxInPrice, ItemCost*ItemCount As ItemPrice " _
                                        & "FROM (T_SupplierSlip INNER JOIN T_SupplierSlipDetail " _
                                        & "ON T_SupplierSlip.SlipCode = T_SupplierSlipDetail.SlipCode) " _
                                        & "INNER JOIN T_Supplier ON T_SupplierSlip.SupplierCode = T_Supplier.SupplierCode " _
                                        & "WHERE (T_SupplierSlip.SupplierCode Between " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "ORDER BY T_SupplierSlip.SupplierCode, SlipDate, T_SupplierSlip.SlipCode, SerialNo;"

        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)
            subGridRowsCountSet(16)
            subGridTransfer(0, 0, "伝票番号", "SlipCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "仕入日", "SlipDate", blnDefaultChecked(1))
            subGridTransfer(2, 0, "メーカーコード", "SupplierCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "メーカー名", "SupplierName", blnDefaultChecked(3))
            subGridTransfer(4, 0, "税前金額", "TaxOutPrice", blnDefaultChecked(4))
            subGridTransfer(5, 0, "消費税", "TaxPrice", blnDefaultChecked(5))
            subGridTransfer(6, 0, "税込金額", "TaxInPrice", blnDefaultChecked(6))
            subGridTransfer(7, 0, "メーカー伝票番号", "SupplierSlipCode", blnDefaultChecked(7))
            subGridTransfer(8, 1, "商品名コード", "ItemCode", blnDefaultChecked(8))
            subGridTransfer(9, 1, "管理番号", "ItemNumber", blnDefaultChecked(9))
            subGridTransfer(10, 1, "商品名", "ItemName", blnDefaultChecked(10))
            subGridTransfer(11, 1, "単位", "ItemUnit", blnDefaultChecked(11))
            subGridTransfer(12, 1, "数量", "ItemCount", blnDefaultChecked(12))
            subGridTransfer(13, 1, "単価", "ItemCost", blnDefaultChecked(13))
            subGridTransfer(14, 1, "金額", "ItemPrice", blnDefaultChecked(14))
            subGridTransfer(15, 1, "摘要", "ItemComment", blnDefaultChecked(15))
        End If

        Return udtReturn

    End Function

    Private Function subStockSlipListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 4
        udtReturn.strExportFileName = "仕入伝票（商品明細なし）"

        ' TaxPrice is derived here as TaxInPrice-TaxOutPrice, e.g. 1100 - 1000 = 100, to supply
        ' the tax column the grid lists.
        udtReturn.strSourceSQL = "SELECT *, TaxInPrice-TaxOutPrice as TaxPrice FROM Q_SupplierSlipList " _
                                & "WHERE (SupplierCode Between " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                & "AND (SlipDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                & "ORDER BY SupplierCode, SlipDate, SlipCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(7)
            subGridTransfer(0, 0, "伝票番号", "SlipCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "仕入日", "SlipDate", blnDefaultChecked(1))
            subGridTransfer(2, 0, "メーカーコード", "SupplierCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "メーカー名", "SupplierName", blnDefaultChecked(3))
            subGridTransfer(4, 0, "税前金額", "TaxOutPrice", blnDefaultChecked(4))
            subGridTransfer(5, 0, "消費税", "TaxPrice", blnDefaultChecked(5))
            subGridTransfer(6, 0, "税込金額", "TaxInPrice", blnDefaultChecked(6))
        End If

        Return udtReturn

    End Function

    Private Function subSalesLedgerListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' One row per customer slip. Ledger lines are grouped by code, name, slip and date, with
        ' StockPrice summed as Sales and PayPrice as Money. For example, two lines of 3000 and
        ' 2000 on one slip give Sales 5000. Every column selected without a Sum must stay in the
        ' GROUP BY.
        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 5
        udtReturn.strExportFileName = "売上元帳（伝票単位）"
        udtReturn.strSourceSQL = "SELECT UserCode, UserName, SlipCode, SlipDate, Sum(StockPrice) As Sales, Sum(PayPrice) AS Money " _
                                        & "From Q_SalesLedger " _
                                        & "WHERE (UserCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "Group By UserCode, UserName, SlipCode, SlipDate " _
                                        & "ORDER BY UserCode, SlipDate, SlipCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)
            subGridRowsCountSet(6)
            subGridTransfer(0, 0, "電話番号", "UserCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "氏名", "UserName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "伝票番号", "SlipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "売上日", "SlipDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "売上額", "Sales", blnDefaultChecked(4))
            subGridTransfer(5, 0, "入金額", "Money", blnDefaultChecked(5))
        End If

        Return udtReturn

    End Function

    Private Function subSalesLedgerDetailExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Every ledger line within both ranges, with no grouping, ordered by customer code and
        ' then ListKey.
        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 6
        udtReturn.strExportFileName = "売上元帳（明細付き）"
        udtReturn.strSourceSQL = "SELECT * From Q_SalesLedger " _
                                        & "WHERE (UserCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "ORDER BY UserCode, ListKey;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)
            subGridRowsCountSet(12)
            subGridTransfer(0, 0, "電話番号", "UserCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "氏名", "UserName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "伝票番号", "SlipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "売上日", "SlipDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "商品コード", "GoodsCode", blnDefaultChecked(4))
            subGridTransfer(5, 0, "商品名", "ItemName", blnDefaultChecked(5))
            subGridTransfer(6, 1, "単位", "ItemUnit", blnDefaultChecked(6))
            subGridTransfer(7, 1, "数量", "ItemCount", blnDefaultChecked(7))
            subGridTransfer(8, 1, "単価", "ItemCost", blnDefaultChecked(8))
            subGridTransfer(9, 1, "売上額", "StockPrice", blnDefaultChecked(9))
            subGridTransfer(10, 0, "入金額", "PayPrice", blnDefaultChecked(10))
            subGridTransfer(11, 1, "摘要", "ItemComment", blnDefaultChecked(11))
        End If

        Return udtReturn

    End Function

    Private Function subStockLedgerListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Purchase counterpart of the sales ledger list. Lines are grouped per supplier slip, and
        ' the sums are named Sales and Money, matching the field names the grid rows use.
        ' SupplierName comes from the INNER JOIN on T_Supplier.
        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 7
        udtReturn.strExportFileName = "仕入元帳（伝票単位）"
        udtReturn.strSourceSQL = "SELECT Q_StockLedger.SupplierCode , SupplierName, SlipCode, SlipDate, " _
                                        & "Sum(StockPrice) AS Sales, Sum(PayPrice) AS Money " _
                                        & "From Q_StockLedger INNER JOIN T_Supplier " _
                                        & "ON Q_StockLedger.SupplierCode = T_Supplier.SupplierCode " _
                                        & "WHERE (Q_StockLedger.SupplierCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "Group BY  Q_StockLedger.SupplierCode , SupplierName, SlipCode, SlipDate " _
                                        & "ORDER BY Q_StockLedger.SupplierCode, SupplierName, SlipDate, SlipCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)
            subGridRowsCountSet(6)
            subGridTransfer(0, 0, "仕入先コード", "SupplierCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "仕入先名", "SupplierName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "伝票番号", "SlipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "仕入日", "SlipDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "仕入額", "Sales", blnDefaultChecked(4))
            subGridTransfer(5, 0, "支払額", "Money", blnDefaultChecked(5))
        End If

        Return udtReturn

    End Function

    Private Function subStockLedgerDetailExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Every purchase ledger line within the ranges, with the supplier name joined in, ordered
        ' by supplier code and then ListKey.
        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 8
        udtReturn.strExportFileName = "仕入元帳（明細付き）"
        udtReturn.strSourceSQL = "SELECT Q_StockLedger.*, SupplierName From Q_StockLedger INNER JOIN T_Supplier " _
                                        & "ON Q_StockLedger.SupplierCode = T_Supplier.SupplierCode " _
                                        & "WHERE (Q_StockLedger.SupplierCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "ORDER BY Q_StockLedger.SupplierCode, ListKey;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)
            subGridRowsCountSet(11)
            subGridTransfer(0, 0, "仕入先コード", "SupplierCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "仕入先名", "SupplierName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "伝票番号", "SlipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "仕入日", "SlipDate", blnDefaultChecked(3))
            subGridTransfer(4, 0, "商品コード", "GoodsCode", blnDefaultChecked(4))
            subGridTransfer(5, 0, "商品名", "ItemName", blnDefaultChecked(5))
            subGridTransfer(6, 1, "単位", "ItemUnit", blnDefaultChecked(6))
            subGridTransfer(7, 0, "数量", "ItemCount", blnDefaultChecked(7))
            subGridTransfer(8, 0, "単価", "ItemCost", blnDefaultChecked(8))
            subGridTransfer(9, 0, "金額", "StockPrice", blnDefaultChecked(9))
            subGridTransfer(10, 0, "支払額", "PayPrice", blnDefaultChecked(10))
        End If

        Return udtReturn

    End Function

    Private Function subZaikoListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        '' 在庫表
        udtReturn.shtListIndex = 4
        ' List kind 4, so the code range is a goods code range. Rows are filtered on GoodsCode and
        ' SlipDate and ordered by goods, date and then customer code.
        udtReturn.shtRecordIndex = 9
        udtReturn.strExportFileName = "在庫表"
        udtReturn.strSourceSQL = "SELECT * FROM Q_StockedList " _
                                        & "WHERE (GoodsCode Between " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "ORDER BY GoodsCode, SlipDate, UserCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(17)
            subGridTransfer(0, 0, "日付", "SlipDate", blnDefaultChecked(0))
            subGridTransfer(1, 0, "電話番号", "UserCode", blnDefaultChecked(1))
            subGridTransfer(2, 0, "お客様名", "UserName", blnDefaultChecked(2))
            subGridTransfer(3, 0, "商品コード", "GoodsCode", blnDefaultChecked(3))
            subGridTransfer(4, 0, "商品名", "GoodsName", blnDefaultChecked(4))
            subGridTransfer(5, 0, "単位", "ItemUnit", blnDefaultChecked(5))
            subGridTransfer(6, 0, "仕入先コード", "SupplierCode", blnDefaultChecked(6))
            subGridTransfer(7, 0, "仕入先名", "SupplierName", blnDefaultChecked(7))
            subGridTransfer(8, 0, "在庫数", "StockCount", blnDefaultChecked(8))
            subGridTransfer(9, 0, "在庫単価", "StockCost", blnDefaultChecked(9))
            subGridTransfer(10, 0, "在庫金額", "StockPrice", blnDefaultChecked(10))
            subGridTransfer(11, 0, "仕入数", "OrderCount", blnDefaultChecked(11))
            subGridTransfer(12, 0, "仕入単価", "OrderCost", blnDefaultChecked(12))
            subGridTransfer(13, 0, "仕入金額", "OrderPrice", blnDefaultChecked(13))
            ' SalseCount is the field name as written here. Column 3 must equal the result column
            ' name of Q_StockedList for the value lookup to succeed.
            subGridTransfer(14, 0, "販売数", "SalseCount", blnDefaultChecked(14))
            subGridTransfer(15, 0, "販売単価", "SalesCost", blnDefaultChecked(15))
            subGridTransfer(16, 0, "販売金額", "SalesPrice", blnDefaultChecked(16))
        End If

        Return udtReturn

    End Function

    Private Function subAnInventoryExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        '' 棚卸表
        udtReturn.shtListIndex = 4
        ' Also list kind 4, but only the goods code range filters this report; the date inputs
        ' take no part in its query.
        udtReturn.shtRecordIndex = 10
        udtReturn.strExportFileName = "棚卸表"
        udtReturn.strSourceSQL = "SELECT * FROM Q_TanaoroshiList WHERE (GoodsCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") ORDER BY GoodsCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(18)
            subGridTransfer(0, 0, "日付", "SlipDate", blnDefaultChecked(0))
            subGridTransfer(1, 0, "商品番号", "GoodsCode", blnDefaultChecked(1))
            subGridTransfer(2, 0, "商品名", "GoodsName", blnDefaultChecked(2))
            subGridTransfer(3, 0, "仕入先コード", "SupplierCode", blnDefaultChecked(3))
            subGridTransfer(4, 0, "仕入先名", "SupplierName", blnDefaultChecked(4))
            subGridTransfer(5, 0, "仕入単価", "ItemCost", blnDefaultChecked(5))
            subGridTransfer(6, 0, "売単価", "ReferencePrice", blnDefaultChecked(6))
            subGridTransfer(7, 0, "繰越数", "CarryCount", blnDefaultChecked(7))
            subGridTransfer(8, 0, "仕入数", "InCount", blnDefaultChecked(8))
            subGridTransfer(9, 0, "販売数", "OutCount", blnDefaultChecked(9))
            subGridTransfer(10, 0, "調整数1", "AdjustCount1", blnDefaultChecked(10))
            subGridTransfer(11, 0, "調整数2", "AdjustCount2", blnDefaultChecked(11))
            subGridTransfer(12, 0, "調整数3", "AdjustCount3", blnDefaultChecked(12))
            subGridTransfer(13, 0, "調整数4", "AdjustCount4", blnDefaultChecked(13))
            subGridTransfer(14, 0, "在庫数", "StockCount", blnDefaultChecked(14))
            subGridTransfer(15, 0, "在庫金額", "StockPrice", blnDefaultChecked(15))
            subGridTransfer(16, 0, "摘要1", "ItemComment1", blnDefaultChecked(16))
            subGridTransfer(17, 0, "摘要2", "ItemComment2", blnDefaultChecked(17))
        End If

        Return udtReturn

    End Function

    Private Function subUserListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Customer list ranged on UserCode but ordered by UserPrimaryKey. Its "寸法" row maps to
        ' GageSize, which makes subCsvFileHederWrite and subUserDirectExport expand it into one
        ' column per enabled measurement slot plus a comment column.
        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 11
        udtReturn.strExportFileName = "固定客名簿"
        udtReturn.strSourceSQL = "SELECT Q_UserList.* FROM Q_UserList WHERE UserCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & " Order BY UserPrimaryKey;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(15)
            subGridTransfer(0, 0, "電話番号", "UserCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "管理番号", "UserControlCode", blnDefaultChecked(1))
            subGridTransfer(2, 0, "〒", "ZipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "住所", "Address", blnDefaultChecked(3))
            subGridTransfer(4, 0, "住居", "HouseRengeName", blnDefaultChecked(4))
            subGridTransfer(5, 0, "担当者", "ChageMenberName", blnDefaultChecked(5))
            subGridTransfer(6, 0, "紹介者", "IntroductionMenberName", blnDefaultChecked(6))
            subGridTransfer(7, 0, "地区コード", "AriaCode", blnDefaultChecked(7))
            subGridTransfer(8, 0, "摘要", "Comment", blnDefaultChecked(8))
            subGridTransfer(9, 0, "氏名", "UserName", blnDefaultChecked(9))
            subGridTransfer(10, 0, "生年月日", "Berthday", blnDefaultChecked(10))
            subGridTransfer(11, 0, "続柄", "RelationName", blnDefaultChecked(11))
            subGridTransfer(12, 0, "職業", "JobName", blnDefaultChecked(12))
            subGridTransfer(13, 0, "個人摘要", "MenberComment", blnDefaultChecked(13))
            subGridTransfer(14, 0, "寸法", "GageSize", blnDefaultChecked(14))
        End If

        Return udtReturn

    End Function

    Private Function subSupplierListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' Supplier master list ranged and ordered by SupplierCode, without a date filter.
        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 12
        udtReturn.strExportFileName = "仕入先名簿"
        udtReturn.strSourceSQL = "SELECT * From Q_SupplierList WHERE SupplierCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & " Order BY SupplierCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(12)
            subGridTransfer(0, 0, "コード", "SupplierCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "名称", "SupplierName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "〒", "ZipCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "住所", "Address", blnDefaultChecked(3))
            subGridTransfer(4, 0, "TEL", "TelNo", blnDefaultChecked(4))
            subGridTransfer(5, 0, "FAX", "FaxNo", blnDefaultChecked(5))
            subGridTransfer(6, 0, "閉め日", "DemandDay", blnDefaultChecked(6))
            subGridTransfer(7, 0, "税計算", "TaxTypeName", blnDefaultChecked(7))
            subGridTransfer(8, 0, "端数処理", "TaxRoundName", blnDefaultChecked(8))
            subGridTransfer(9, 0, "前期買掛残", "CarryOver", blnDefaultChecked(9))
            subGridTransfer(10, 0, "支払サイト", "CollectSiteName", blnDefaultChecked(10))
            subGridTransfer(11, 0, "支払日", "CollectDay", blnDefaultChecked(11))
        End If

        Return udtReturn

    End Function

    Private Function subNewUserListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' List kind 3: both the range and the ordering use UserControlCode. cmdOK_Click sends this
        ' report, like the customer list, through subUserDirectExport because it also carries a
        ' GageSize row.
        udtReturn.shtListIndex = 3
        udtReturn.shtRecordIndex = 13
        udtReturn.strExportFileName = "新規客名簿"
        udtReturn.strSourceSQL = "SELECT * FROM Q_NewUserList WHERE UserControlCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & " Order BY UserControlCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(16)
            subGridTransfer(0, 0, "管理番号", "UserControlCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "〒", "ZipCode", blnDefaultChecked(1))
            subGridTransfer(2, 0, "住所", "Address", blnDefaultChecked(2))
            subGridTransfer(3, 0, "電話番号", "TelNo", blnDefaultChecked(3))
            subGridTransfer(4, 0, "住居", "HouseRengeName", blnDefaultChecked(4))
            subGridTransfer(5, 0, "担当者", "ChageMenberName", blnDefaultChecked(5))
            subGridTransfer(6, 0, "紹介者", "IntroductionMenberName", blnDefaultChecked(6))
            subGridTransfer(7, 0, "地区コード", "AriaCode", blnDefaultChecked(7))
            subGridTransfer(8, 0, "摘要", "Comment", blnDefaultChecked(8))
            subGridTransfer(9, 0, "氏名", "UserName", blnDefaultChecked(9))
            subGridTransfer(10, 0, "生年月日", "Berthday", blnDefaultChecked(10))
            subGridTransfer(11, 0, "続柄", "RelationName", blnDefaultChecked(11))
            subGridTransfer(12, 0, "職業", "JobName", blnDefaultChecked(12))
            subGridTransfer(13, 0, "成人年度", "GroupupYear", blnDefaultChecked(13))
            subGridTransfer(14, 0, "個人摘要", "MenberComment", blnDefaultChecked(14))
            subGridTransfer(15, 0, "寸法", "GageSize", blnDefaultChecked(15))
        End If

        Return udtReturn

    End Function

    Private Function subUserSalesListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = 0
        udtReturn.shtRecordIndex = 14
        udtReturn.strExportFileName = "顧客月別売上一覧"
        ' One row per customer, charge member and WeDemandDate, with TaxOutPrice summed, and
        ' Min(UserName) gives each group a single name. subUserCalculateListExport then folds
        ' these rows into one line per UserCode. The SQL must therefore return UserCode, Name,
        ' ChageMenberName, WeDemandDate and SalesTotal, ordered by UserCode.
        udtReturn.strSourceSQL = "SELECT UserCode, Min(UserName) As Name, ChageMenberName, WeDemandDate, Sum(TaxOutPrice) AS SalesTotal From Q_SalesSlipList " _
                                        & "WHERE (SalesDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "AND (UserCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "GROUP BY UserCode, ChageMenberName, WeDemandDate ORDER BY UserCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(15)
            subGridTransfer(0, 0, "コード", "UserCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "客名", "Name", blnDefaultChecked(1))
            subGridTransfer(2, 0, "担当者", "ChageMenberName", blnDefaultChecked(2))
            ' Each monthly row's caption is the month number plus a suffix, and its field name is
            ' that month minus one, as text. With a first month of 4, row 3 gets field "3", which
            ' subStructureExport turns into lngPrice(3), the slot collecting WeDemandDate month 4.
            ' Months run 4 to 12, then 1 to 3, so the twelve rows cover slots 0 to 11 once each.
            subGridTransfer(3, 0, shtCompanyMonth(0).ToString & "月売上", (shtCompanyMonth(0) - 1).ToString, blnDefaultChecked(3))
            subGridTransfer(4, 0, shtCompanyMonth(1).ToString & "月売上", (shtCompanyMonth(1) - 1).ToString, blnDefaultChecked(4))
            subGridTransfer(5, 0, shtCompanyMonth(2).ToString & "月売上", (shtCompanyMonth(2) - 1).ToString, blnDefaultChecked(5))
            subGridTransfer(6, 0, shtCompanyMonth(3).ToString & "月売上", (shtCompanyMonth(3) - 1).ToString, blnDefaultChecked(6))
            subGridTransfer(7, 0, shtCompanyMonth(4).ToString & "月売上", (shtCompanyMonth(4) - 1).ToString, blnDefaultChecked(7))
            subGridTransfer(8, 0, shtCompanyMonth(5).ToString & "月売上", (shtCompanyMonth(5) - 1).ToString, blnDefaultChecked(8))
            subGridTransfer(9, 0, shtCompanyMonth(6).ToString & "月売上", (shtCompanyMonth(6) - 1).ToString, blnDefaultChecked(9))
            subGridTransfer(10, 0, shtCompanyMonth(7).ToString & "月売上", (shtCompanyMonth(7) - 1).ToString, blnDefaultChecked(10))
            subGridTransfer(11, 0, shtCompanyMonth(8).ToString & "月売上", (shtCompanyMonth(8) - 1).ToString, blnDefaultChecked(11))
            subGridTransfer(12, 0, shtCompanyMonth(9).ToString & "月売上", (shtCompanyMonth(9) - 1).ToString, blnDefaultChecked(12))
            subGridTransfer(13, 0, shtCompanyMonth(10).ToString & "月売上", (shtCompanyMonth(10) - 1).ToString, blnDefaultChecked(13))
            subGridTransfer(14, 0, shtCompanyMonth(11).ToString & "月売上", (shtCompanyMonth(11) - 1).ToString, blnDefaultChecked(14))
        End If

        Return udtReturn

    End Function

    Private Function subSupplierSalesListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = 1
        udtReturn.shtRecordIndex = 15
        udtReturn.strExportFileName = "仕入先月別売上一覧"
        ' Supplier rows are aliased to UserCode, Name and ChageMenberName so the same monthly
        ' writer can process them. ChageMenberName is a constant empty string, and this grid lists
        ' no charge column, so it is never written.
        udtReturn.strSourceSQL = "SELECT SupplierCode AS UserCode, SupplierName as Name, '' AS ChageMenberName, WeDemandDate, Sum(TaxOutPrice) AS SalesTotal " _
                                        & "From Q_SupplierSlipList " _
                                        & "WHERE (SlipDate Between " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "AND (SupplierCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "GROUP BY SupplierCode, SupplierName, WeDemandDate ORDER BY SupplierCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(14)
            subGridTransfer(0, 0, "コード", "UserCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "名称", "Name", blnDefaultChecked(1))
            subGridTransfer(2, 0, shtCompanyMonth(0).ToString & "月売上", (shtCompanyMonth(0) - 1).ToString, blnDefaultChecked(2))
            subGridTransfer(3, 0, shtCompanyMonth(1).ToString & "月売上", (shtCompanyMonth(1) - 1).ToString, blnDefaultChecked(3))
            subGridTransfer(4, 0, shtCompanyMonth(2).ToString & "月売上", (shtCompanyMonth(2) - 1).ToString, blnDefaultChecked(4))
            subGridTransfer(5, 0, shtCompanyMonth(3).ToString & "月売上", (shtCompanyMonth(3) - 1).ToString, blnDefaultChecked(5))
            subGridTransfer(6, 0, shtCompanyMonth(4).ToString & "月売上", (shtCompanyMonth(4) - 1).ToString, blnDefaultChecked(6))
            subGridTransfer(7, 0, shtCompanyMonth(5).ToString & "月売上", (shtCompanyMonth(5) - 1).ToString, blnDefaultChecked(7))
            subGridTransfer(8, 0, shtCompanyMonth(6).ToString & "月売上", (shtCompanyMonth(6) - 1).ToString, blnDefaultChecked(8))
            subGridTransfer(9, 0, shtCompanyMonth(7).ToString & "月売上", (shtCompanyMonth(7) - 1).ToString, blnDefaultChecked(9))
            subGridTransfer(10, 0, shtCompanyMonth(8).ToString & "月売上", (shtCompanyMonth(8) - 1).ToString, blnDefaultChecked(10))
            subGridTransfer(11, 0, shtCompanyMonth(9).ToString & "月売上", (shtCompanyMonth(9) - 1).ToString, blnDefaultChecked(11))
            subGridTransfer(12, 0, shtCompanyMonth(10).ToString & "月売上", (shtCompanyMonth(10) - 1).ToString, blnDefaultChecked(12))
            subGridTransfer(13, 0, shtCompanyMonth(11).ToString & "月売上", (shtCompanyMonth(11) - 1).ToString, blnDefaultChecked(13))
        End If

        Return udtReturn

    End Function

    Private Function subItemListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = 2
        udtReturn.shtRecordIndex = 16
        udtReturn.strExportFileName = "商品名"
        ' Item master list of list kind 2, ranged and ordered by ItemCode, with no date filter.
        udtReturn.strSourceSQL = "SELECT * From Q_ItemList " _
                                        & "WHERE ItemCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & " " _
                                        & "Order BY ItemCode;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            ' The barcode label column exists only when blnBarcodeInput is set, so the row count
            ' is 5 or 6, matching the rows written below.
            subGridRowsCountSet(CShort(5 + IIf(blnBarcodeInput, 1, 0)))
            subGridTransfer(0, 0, "コード", "ItemCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "名称", "ItemName", blnDefaultChecked(1))
            subGridTransfer(2, 0, "商品分類", "ItemCalssName", blnDefaultChecked(2))
            subGridTransfer(3, 0, "在庫確認", "ItemStockCheckName", blnDefaultChecked(3))
            subGridTransfer(4, 0, "単位", "ItemUnit", blnDefaultChecked(4))
            If blnBarcodeInput Then
                subGridTransfer(5, 0, "バーコード札", "ItemBarcodeSizeName", blnDefaultChecked(5))
            End If
        End If

        Return udtReturn

    End Function

    Private Function subSalesItemListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = 4
        udtReturn.shtRecordIndex = 17
        udtReturn.strExportFileName = "販売商品一覧"
        ' One row per sold goods line, ranged by goods code and slip date, ordered by goods and
        ' then date.
        udtReturn.strSourceSQL = "SELECT * From Q_SalesItemList " _
                                        & "WHERE (GoodsCode BETWEEN " & fncDatabaseString(txtStartCode.inpExValue, False) & " AND " & fncDatabaseString(txtEndCode.inpExValue, False) & ") " _
                                        & "AND (SlipDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                        & "Order BY GoodsCode, SlipDate;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(10)
            subGridTransfer(0, 0, "伝票番号", "SlipCode", blnDefaultChecked(0))
            subGridTransfer(1, 0, "売上日", "SlipDate", blnDefaultChecked(1))
            subGridTransfer(2, 0, "顧客コード", "UserCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "顧客名", "UserName", blnDefaultChecked(3))
            subGridTransfer(4, 0, "商品コード", "GoodsCode", blnDefaultChecked(4))
            subGridTransfer(5, 0, "商品名", "ItemName", blnDefaultChecked(5))
            subGridTransfer(6, 0, "単位", "ItemUnit", blnDefaultChecked(6))
            subGridTransfer(7, 0, "数量", "ItemCount", blnDefaultChecked(7))
            subGridTransfer(8, 0, "単価", "ItemCost", blnDefaultChecked(8))
            subGridTransfer(9, 0, "金額", "ItemPrice", blnDefaultChecked(9))
        End If

        Return udtReturn

    End Function

    Private Function subSectionSalesListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        ' List kind -1: the code range group is disabled, and only the date range filters. Ten
        ' section totals are summed per WeDemandDate from T_SalesSlip and aliased _Section1 to
        ' _Section10, the names the grid rows use.
        udtReturn.shtListIndex = -1
        udtReturn.shtRecordIndex = 18
        udtReturn.strExportFileName = "部門別売上一覧"
        udtReturn.strSourceSQL = "SELECT WeDemandDate, Sum(SectionSalesPrice1) AS _Section1, Sum(SectionSalesPrice2) AS _Section2, Sum(SectionSalesPrice3) AS _Section3, " _
                                    & "Sum(SectionSalesPrice4) AS _Section4, Sum(SectionSalesPrice5) AS _Section5, " _
                                    & "Sum(SectionSalesPrice6) AS _Section6, Sum(SectionSalesPrice7) AS _Section7, Sum(SectionSalesPrice8) AS _Section8, " _
                                    & "Sum(SectionSalesPrice9) AS _Section9, Sum(SectionSalesPrice10) AS _Section10 " _
                                    & "From T_SalesSlip " _
                                    & "WHERE (SalesDate BETWEEN " & fncDatabaseDate(0, txtStartDate.inpExValue) & " AND " & fncDatabaseDate(0, txtEndDate.inpExValue) & ") " _
                                    & "Group BY WeDemandDate Order BY WeDemandDate;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(11)
            subGridTransfer(0, 0, "日付", "WeDemandDate", blnDefaultChecked(0))
            ' Captions come from strSectionName, so a section with no T_Master row gives a grid
            ' row with an empty caption.
            subGridTransfer(1, 0, strSectionName(0), "_Section1", blnDefaultChecked(1))
            subGridTransfer(2, 0, strSectionName(1), "_Section2", blnDefaultChecked(2))
            subGridTransfer(3, 0, strSectionName(2), "_Section3", blnDefaultChecked(3))
            subGridTransfer(4, 0, strSectionName(3), "_Section4", blnDefaultChecked(4))
            subGridTransfer(5, 0, strSectionName(4), "_Section5", blnDefaultChecked(5))
            subGridTransfer(6, 0, strSectionName(5), "_Section6", blnDefaultChecked(6))
            subGridTransfer(7, 0, strSectionName(6), "_Section7", blnDefaultChecked(7))
            subGridTransfer(8, 0, strSectionName(7), "_Section8", blnDefaultChecked(8))
            subGridTransfer(9, 0, strSectionName(8), "_Section9", blnDefaultChecked(9))
            subGridTransfer(10, 0, strSectionName(9), "_Section10", blnDefaultChecked(10))
        End If

        Return udtReturn

    End Function

    Private Function subUserSearchListExport(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim udtReturn As New usrExportNameInfoTag
        Dim blnDefaultChecked() As Boolean

        udtReturn.shtListIndex = -1
        udtReturn.shtRecordIndex = 19
        udtReturn.strExportFileName = "顧客検索結果一覧"
        ' Exports the rows this computer left in T_TempUserSearch, matched on strComputerName, so
        ' no code or date range applies. The SQL derives a mark from CheckMark, the age in whole
        ' years from Berthday using PostgreSQL's age and extract, and the birth month as a number
        ' via to_char and to_number.
        udtReturn.strSourceSQL = "SELECT *, " _
                                    & " CASE CheckMark WHEN True THEN '○' ELSE '×' END AS CheckMarkName," _
                                    & " extract(year from age(current_date,Berthday)) AS MyAge," _
                                    & " to_number(to_char(Berthday,'MM'),'99') AS BerthdayMonth " _
                                    & "from T_TempUserSearch Where ComputerName=" & fncDatabaseString(strComputerName, False) & " " _
                                    & "ORDER BY Code;"
        If blnGridTransfer Then
            blnDefaultChecked = fncExportItemRead(udtReturn.shtRecordIndex, strExportFile)

            subGridRowsCountSet(20)
            subGridTransfer(0, 0, "選択", "CheckMarkName", blnDefaultChecked(0))
            subGridTransfer(1, 0, "名簿名", "MemberShip", blnDefaultChecked(1))
            subGridTransfer(2, 0, "登録番号", "EntryCode", blnDefaultChecked(2))
            subGridTransfer(3, 0, "管理番号", "UserControlCode", blnDefaultChecked(3))
            subGridTransfer(4, 0, "担当者名", "ChageMenberName", blnDefaultChecked(4))
            subGridTransfer(5, 0, "紹介者名", "IntroductionMenberName", blnDefaultChecked(5))
            subGridTransfer(6, 0, "対象者名", "UserName", blnDefaultChecked(6))
            subGridTransfer(7, 0, "連名", "GuidanceSendName", blnDefaultChecked(7))
            subGridTransfer(8, 0, "生年月日", "Berthday", blnDefaultChecked(8))
            subGridTransfer(9, 0, "誕生月", "BerthdayMonth", blnDefaultChecked(9))
            subGridTransfer(10, 0, "年齢", "MyAge", blnDefaultChecked(10))
            subGridTransfer(11, 0, "続柄名", "RelationName", blnDefaultChecked(11))
            subGridTransfer(12, 0, "職業名", "JobName", blnDefaultChecked(12))
            subGridTransfer(13, 0, "個人摘要", "MenberComment", blnDefaultChecked(13))
            subGridTransfer(14, 0, "住居名", "HouseRengeName", blnDefaultChecked(14))
            ' ChageMenberName is listed twice, at rows 4 and 15; both read the same result column.
            subGridTransfer(15, 0, "担当者", "ChageMenberName", blnDefaultChecked(15))
            subGridTransfer(16, 0, "〒", "ZipCode", blnDefaultChecked(16))
            subGridTransfer(17, 0, "住所", "Address", blnDefaultChecked(17))
            subGridTransfer(18, 0, "電話番号", "TelNo", blnDefaultChecked(18))
            subGridTransfer(19, 0, "検索ワード", "AriaCode", blnDefaultChecked(19))
        End If

        Return udtReturn

    End Function

    Private Function subNameSelect(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag

        ' Returns the builder of the first checked option, in the order tested; optSelect18 is
        ' tested before optSelect17. When none of options 1 to 18 is checked, the customer search
        ' result export is the fallback. That is how optSelect19 is served without a test of its
        ' own. With blnGridTransfer False, only the SQL and names are rebuilt, and the grid and
        ' the user's checks are left alone.
        If optSelect1.Checked Then Return subSalesSlipDetailExport(blnGridTransfer)
        If optSelect2.Checked Then Return subSalesSlipListExport(blnGridTransfer)
        If optSelect3.Checked Then Return subStockSlipDetailExport(blnGridTransfer)
        If optSelect4.Checked Then Return subStockSlipListExport(blnGridTransfer)
        If optSelect5.Checked Then Return subSalesLedgerListExport(blnGridTransfer)
        If optSelect6.Checked Then Return subSalesLedgerDetailExport(blnGridTransfer)
        If optSelect7.Checked Then Return subStockLedgerListExport(blnGridTransfer)
        If optSelect8.Checked Then Return subStockLedgerDetailExport(blnGridTransfer)
        If optSelect9.Checked Then Return subZaikoListExport(blnGridTransfer)
        If optSelect10.Checked Then Return subAnInventoryExport(blnGridTransfer)
        If optSelect11.Checked Then Return subSectionSalesListExport(blnGridTransfer)
        If optSelect12.Checked Then Return subUserListExport(blnGridTransfer)
        If optSelect13.Checked Then Return subSupplierListExport(blnGridTransfer)
        If optSelect14.Checked Then Return subUserSalesListExport(blnGridTransfer)
        If optSelect15.Checked Then Return subSupplierSalesListExport(blnGridTransfer)
        If optSelect16.Checked Then Return subItemListExport(blnGridTransfer)
        If optSelect18.Checked Then Return subNewUserListExport(blnGridTransfer)
        If optSelect17.Checked Then Return subSalesItemListExport(blnGridTransfer)
        Return subUserSearchListExport(blnGridTransfer)

    End Function

    Private Function subCodeReangMinMaxGet(ByVal blnGridTransfer As Boolean) As usrExportNameInfoTag
        Dim usrReturn As usrExportNameInfoTag
        Dim usrTableMinMax As New usrTableMinMaxTag

        ' Rebuilds the grid for the selected report, then fetches the lowest and highest code,
        ' with their names, for the report's list kind. For kind -1, no lookup runs and
        ' usrTableMinMax keeps its new, empty value.
        usrReturn = subNameSelect(blnGridTransfer)
        lblStatus.Text = "subCodeReangMinMaxGet fncTableMinMaxGet"
        ' DoEvents lets the status label repaint while the lookup runs.
        My.Application.DoEvents()

        Select Case usrReturn.shtListIndex
            Case 0
                usrTableMinMax = fncTableMinMaxGet("固定客")
            Case 1
                usrTableMinMax = fncTableMinMaxGet("仕入先")
            Case 2
                usrTableMinMax = fncTableMinMaxGet("商品名")
            Case 3
                usrTableMinMax = fncTableMinMaxGet("新規先")
            Case 4
                usrTableMinMax = fncTableMinMaxGet("商品番号")
        End Select
        lblStatus.Text = "subCodeReangMinMaxGet fncTableMinMaxGet End"
        My.Application.DoEvents()

        ' Without a code range, the group is disabled and the range inputs keep their last values.
        ' Otherwise, the caption is switched and both ends are reset to the table's full range,
        ' replacing whatever the user had typed.
        If usrReturn.shtListIndex < 0 Then
            grpCodeRang.Enabled = False
        Else
            grpCodeRang.Enabled = True
            grpCodeRang.Text = strGroupRangCaption(usrReturn.shtListIndex)

            txtStartCode.inpExValue = usrTableMinMax.strMinCode
            lblUserName1.Text = usrTableMinMax.strMinName

            txtEndCode.inpExValue = usrTableMinMax.strMaxCode
            lblUserName2.Text = usrTableMinMax.strMaxName
        End If
        ' Redraw the rebuilt grid and scroll back to its first row.
        ksgList.Draw()
        ksgList.TopRow = 1
        Return usrReturn

    End Function

    Private Function subNameSearch(ByVal strCode As String) As Boolean
        Dim blnReturn As Boolean = False

        ' Looks the code up in the table for the current list kind and fills the matching buffer.
        ' A True result from the search is treated as failure: the message is shown and True is
        ' returned, which makes txtCode_Validating cancel. For a list kind outside 0 to 4, nothing
        ' is searched and False is returned. Supplier codes pass through CInt, so they are
        ' expected to be numeric text.
        Select Case usrExportNameInfoThis.shtListIndex
            Case 0
                blnReturn = clsSearch.fncUserSearch(strCode, usrUser)
            Case 1
                blnReturn = clsSearch.fncSupplierSearch(CInt(strCode), usrSupplier)
            Case 2
                blnReturn = clsSearch.fncItemSearch(strCode, usrItem)
            Case 3
                blnReturn = clsSearch.fncNewUserSearch(strCode, usrNewUser)
            Case 4
                blnReturn = clsSearch.fncGoodsCodeSearch(strCode, usrGoodsCode)
        End Select

        If blnReturn Then
            MessageBox.Show(strGroupRangCaption(usrExportNameInfoThis.shtListIndex) & _
                            "の検索に失敗しました。", strMessageBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Return blnReturn

    End Function


    ''----------------------------------------
    ''Private Event
    ''----------------------------------------

    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Saves the grid's checks for the current report before the form is disposed. Reports with
        ' list kind -1, the section sales and customer search results, are skipped here; their
        ' checks are saved only when the option changes.
        If usrExportNameInfoThis.shtListIndex >= 0 Then
            basInportWrite(ksgList, usrExportNameInfoThis.shtRecordIndex, strExportFile)
        End If

        Me.Dispose()

    End Sub

    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim strControlName As String

        ' ProductName of the focused control tells the grid and the custom input control apart
        ' from the rest.
        strControlName = ActiveControl.ProductName

        Select Case e.KeyCode
            ' Any editing key sets blnDataChanged.
            Case Keys.Delete, Keys.Back, Keys.Space _
                 , Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9 _
                 , Keys.A, Keys.B, Keys.C, Keys.D, Keys.E, Keys.F, Keys.G, Keys.H, Keys.I, Keys.J _
                 , Keys.K, Keys.L, Keys.M, Keys.N, Keys.O, Keys.P, Keys.Q, Keys.R, Keys.S, Keys.T _
                 , Keys.U, Keys.V, Keys.W, Keys.X, Keys.Y, Keys.Z _
                 , Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9 _
                 , Keys.Add, Keys.Decimal, Keys.Divide, Keys.Multiply, Keys.Separator, Keys.Subtract _
                 , Keys.OemSemicolon To Keys.ProcessKey
                blnDataChanged = True

            ' Enter moves focus to the next control in tab order and consumes the key. It passes
            ' through unchanged inside the grid or a NewInput control, or when the focused control
            ' has no name.
            Case Keys.Enter
                e.Handled = False

                If strControlName <> "KsGrid" AndAlso strControlName <> "NewInput" _
                      AndAlso ActiveControl.Name <> "" Then
                    SelectNextControl(ActiveControl, True, True, True, True)
                    e.Handled = True
                End If

        End Select

    End Sub

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dteCompanyStartDate As Date
        Dim strSql As String

        Me.Cursor = Cursors.WaitCursor
        ' Builds the twelve month numbers of the business year. With a start date on the first of
        ' a month, adding a month and stepping back a day gives the last day of the start month.
        ' Each pass then adds one month, so a start in month 4 yields 4, 5, ... 12, 1, 2, 3.
        dteCompanyStartDate = DateAdd(DateInterval.Day, -1, usrCompany.dteStartDate.AddMonths(1))
        For shtCount As Short = 0 To 11
            shtCompanyMonth(shtCount) = CShort(dteCompanyStartDate.Month)
            dteCompanyStartDate = dteCompanyStartDate.AddMonths(1)
        Next shtCount

        ' Four grid columns: item caption, output toggle with the choices blank or "出力", field
        ' name and spliter. They are defined in the same order as the values subGridTransfer
        ' writes to columns 1 to 4.
        usrGrid.Initialize(4)
        usrGrid.Add(0, "出力項目名", "ItemName", "String", 25, "", 4, 12, 0, True, 16, Nothing)
        usrGrid.Add(1, "書き出し", "Output", "String", 4, "", 4, 6, 1, False, 16, " |出力")
        usrGrid.Add(2, "フィールド名", "FieldsName", "String", 50, "", 3, 0, 0, True, 16, Nothing)
        usrGrid.Add(3, "分類", "Spliter", "Int32", 50, "", 3, 0, 0, True, 16, Nothing)

        ' Reset the search buffers before any lookup fills them.
        usrUser.Initialize()
        usrSupplier.Initialize()
        usrItem.Initialize()
        usrNewUser.Initialize()
        usrGoodsCode.Initialize()

        ' Section names are the T_Master rows with codes 400 to 499, in code order. The loop
        ' stores them by row position into strSectionName's ten slots, so that range is expected
        ' to hold at most ten rows.
        strSql = "SELECT * FROM T_Master Where MasterCode Between 400 and 499 Order By MasterCode;"

        Using dsYear As New DataSet
            Using daYear As New Npgsql.NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSql, "T_Section", daYear, dsYear)

                With dsYear.Tables(0)
                    For shtCount As Integer = 0 To .Rows.Count - 1
                        strSectionName(shtCount) = CStr(.Rows(shtCount).Item("MasterName"))
                    Next shtCount
                End With
            End Using
        End Using

        ' Record index 0 and list index -1 mark that no report is shown yet. The first
        ' CheckedChanged therefore saves nothing, and the code search stays idle.
        usrExportNameInfoThis.shtRecordIndex = 0
        usrExportNameInfoThis.shtListIndex = -1
        lblStatus.Text = "Load"
        My.Application.DoEvents()
        ' The date range defaults to the business year's start and end.
        txtStartDate.inpExValue = CStr(usrCompany.dteStartDate)
        txtEndDate.inpExValue = CStr(usrCompany.dteEndDate)
        '' 帳票保存先
        lblFilePath.Text = usrEnviron(96).strValue
        ' Checking an option raises opt_CheckedChanged, which builds the first grid. A Tag of
        ' "顧客検索結果" switches to the customer search result report instead.
        optSelect1.Checked = True
        If Me.Tag = "顧客検索結果" Then optSelect19.Checked = True
        lblStatus.Text = ""
        lblStatus.Text = "Load End"
        My.Application.DoEvents()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As EvrenexSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        ' Runs only while the flag is set. It clears the flag, then ends any row drag and column
        ' resize in progress and removes the grid's focus.
        If usrKsGridFluge.blnMouseDownEvent Then

            usrKsGridFluge.blnMouseDownEvent = False

            With ksgList
                ''２．データグリッドで行入れ替えを実施中場合の終了処理
                .Mouse.Drag.Finish()
                .Mouse.SizeAdjuster.Finish()
                .SetNoFocus()
            End With
        End If

    End Sub

    ''----------------------------------------
    ''Control Event
    ''----------------------------------------

    Private Function subDatabaseFieldValue(ByVal strDataType As String, ByVal objValue As Object) As Object

        ' Converts a record value for writing, chosen by the .NET type name of its DataTable
        ' column. Strings and numbers go through the shared converters. Dates become the long date
        ' text of the current culture, and DBNull or non-date values give an empty string. Any
        ' other type name, for example Boolean, shows an error and returns Nothing.
        Select Case strDataType
            Case "String"
                Return fncStringConvert(objValue)
            Case "DateTime"
                If IsDate(objValue) AndAlso Not IsDBNull(objValue) Then
                    Return CDate(objValue).ToLongDateString
                Else
                    Return ""
                End If
            Case "Int32", "Int64", "Double", "Decimal"
                Return fncNumericConvert(objValue)
            Case Else
                MessageBox.Show("subDatabaseFieldValueで" & strDataType & "型は定義されていません", _
                                "SystemError", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
                Return Nothing
        End Select

    End Function

    Private Sub subCsvFileHederWrite(ByVal shtChn As Short)
        Dim shtFilesCount As Short
        Dim strSepareteName As String
        Dim strSepareteUnitName As String
        Dim strColName As String
        Dim shtUnitCount, shtCount As Short

        With ksgList
            ' Writes the header line: one caption per grid row marked "出力", in grid order. This is
            ' the same order in which the data writers emit values.
            For shtFilesCount = .FixedRows To .Rows - 1
                If .Cell(shtFilesCount, 2).Value = "出力" Then
                    ' A "寸法" row becomes a block of headers. For each of the four measurement
                    ' groups, each of its 15 slots whose first value in strInputN is "1" gets a
                    ' header made of the group caption, a slash and the slot's name from strNameN.
                    ' A final "寸法摘要" header follows. subUserDirectExport walks the same groups,
                    ' slots and test, so both must change together or headers and values shift.
                    If .Cell(shtFilesCount, 1).Value = "寸法" Then
                        For shtUnitCount = 0 To 3
                            Select Case shtUnitCount
                                Case 0
                                    strSepareteName = usrGage.strCaption1
                                    strColName = usrGage.strName1
                                    strSepareteUnitName = usrGage.strInput1
                                Case 1
                                    strSepareteName = usrGage.strCaption2
                                    strColName = usrGage.strName2
                                    strSepareteUnitName = usrGage.strInput2
                                Case 2
                                    strSepareteName = usrGage.strCaption3
                                    strColName = usrGage.strName3
                                    strSepareteUnitName = usrGage.strInput3
                                Case Else
                                    strSepareteName = usrGage.strCaption4
                                    strColName = usrGage.strName4
                                    strSepareteUnitName = usrGage.strInput4
                            End Select
                            For shtCount = 1 To 15
                                Select Case fncStringSeparateValueGet(shtCount, 1, strSepareteUnitName)
                                    Case "1"
                                        Write(shtChn, strSepareteName & "/" & fncStringSeparateValueGet(shtCount, 10, strColName))
                                End Select
                            Next shtCount
                        Next shtUnitCount
                        Write(shtChn, "寸法摘要")
                    Else
                        Write(shtChn, .Cell(shtFilesCount, 1).Value)
                    End If
                End If
            Next shtFilesCount
        End With

        ' Terminates the header line.
        WriteLine(shtChn, "")

    End Sub

    Private Sub subUserDirectExport()
        Dim shtCount As Int32
        Dim varCol As Object
        Dim strSepareteUnitName As String
        Dim strSepareteName As String
        Dim strNumerData As String
        Dim shtChn As Short
        Dim strFileName As String


        ' Rebuilds the SQL from the current inputs without touching the grid, so the user's checks
        ' are kept.
        usrExportNameInfoThis = subNameSelect(False)

        '' 帳票出力
        strFileName = lblFilePath.Text & usrExportNameInfoThis.strExportFileName & ".csv"

        ' FreeFile supplies an unused file number. An IOException while opening shows its message
        ' and ends the export before anything is written.
        shtChn = FreeFile()

        Try
            '' ファイルのオープン
            FileOpen(shtChn, strFileName, OpenMode.Output)
        Catch tmpExcept As System.IO.IOException

            MessageBox.Show(tmpExcept.Message.ToString, strMessageBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

        '' タイトル行のセット
        subCsvFileHederWrite(shtChn)

        Using dsExport As New DataSet
            Using daExport As New Npgsql.NpgsqlDataAdapter
                ' All result rows are loaded into the DataSet at once. Each record is then written
                ' as one line, with values only for grid rows marked "出力".
                pglCursorOpen(Cnn, usrExportNameInfoThis.strSourceSQL, "Export", daExport, dsExport)

                With dsExport.Tables(0)
                    For shtCount = 0 To .Rows.Count - 1
                        For shtFilesCount As Short = ksgList.FixedRows To ksgList.Rows - 1
                            If ksgList.Cell(shtFilesCount, 2).Value = "出力" Then
                                varCol = fncStringConvert(.Rows(shtCount).Item(ksgList.Cell(shtFilesCount, 3).Value))
                                ' The GageSize row expands into one value per enabled slot, taken
                                ' from the record's GageSize text at position group×15+slot. For
                                ' example, group 2 slot 3 reads position 33, and the four groups
                                ' cover positions 1 to 60. GageComment is written last, matching
                                ' the header block.
                                If ksgList.Cell(shtFilesCount, 3).Value = "GageSize" Then
                                    For shtUnitCount As Short = 0 To 3
                                        Select Case shtUnitCount
                                            Case 0
                                                strSepareteUnitName = usrGage.strInput1
                                                strSepareteName = usrGage.strClass1
                                            Case 1
                                                strSepareteUnitName = usrGage.strInput2
                                                strSepareteName = usrGage.strClass2
                                            Case 2
                                                strSepareteUnitName = usrGage.strInput3
                                                strSepareteName = usrGage.strClass3
                                            Case Else
                                                strSepareteUnitName = usrGage.strInput4
                                                strSepareteName = usrGage.strClass4
                                        End Select

                                        For shtFieldsCount As Short = 1 To 15
                                            Select Case fncStringSeparateValueGet(shtFieldsCount, 1, strSepareteUnitName)
                                                Case "1"
                                                    Select Case fncStringSeparateValueGet(shtFieldsCount, 1, strSepareteName)
                                                        Case "1"
                                                            strNumerData = fncKataSeStringGet(fncStringSeparateValueGet(CShort(shtUnitCount * 15 + shtFieldsCount), 1, .Rows(shtCount).Item("GagePoint"))) & " "
                                                        Case "2"
                                                            strNumerData = fncHiroBachiStringGet(fncStringSeparateValueGet(CShort(shtUnitCount * 15 + shtFieldsCount), 1, .Rows(shtCount).Item("GagePoint"))) & " "
                                                        Case "3"
                                                            strNumerData = fncFutuGenrokuStringGet(fncStringSeparateValueGet(CShort(shtUnitCount * 15 + shtFieldsCount), 1, .Rows(shtCount).Item("GagePoint"))) & " "
                                                        Case Else
                                                            strNumerData = ""
                                                    End Select

                                                    Write(shtChn, subDatabaseFieldValue("String", fncStringSeparateValueGet(CShort(shtUnitCount * 15 + shtFieldsCount), 6, .Rows(shtCount).Item("GageSize"))))
                                            End Select
                                        Next shtFieldsCount
                                    Next shtUnitCount
                                    Write(shtChn, subDatabaseFieldValue("String", fncStringConvert(.Rows(shtCount).Item("GageComment"))))
                                Else
                                    ' Other checked columns are converted according to their
                                    ' DataTable column type.
                                    Write(shtChn, subDatabaseFieldValue(.Columns(ksgList.Cell(shtFilesCount, 3).Value).DataType.Name, varCol))
                                End If
                            End If
                        Next shtFilesCount

                        WriteLine(shtChn, "")

                        ' Shows how many rows remain, counting down to 1 on the last row.
                        lblStatus.Text = usrExportNameInfoThis.strExportFileName & " " & (.Rows.Count - shtCount).ToString()
                        My.Application.DoEvents()
                    Next shtCount
                End With
            End Using
        End Using
        FileClose(shtChn)

        lblStatus.Text = ""
        MessageBox.Show("完了", strMessageBoxCaption, _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub subDirectExport()
        Dim shtCount As Int32
        Dim varCol As Object
        Dim shtChn As Short
        Dim strFileName As String


        ' Same flow as subUserDirectExport, but without the measurement expansion: one value per
        ' checked grid row for every record.
        usrExportNameInfoThis = subNameSelect(False)

        '' 帳票出力
        strFileName = lblFilePath.Text & usrExportNameInfoThis.strExportFileName & ".csv"

        shtChn = FreeFile()

        Try
            '' ファイルのオープン
            FileOpen(shtChn, strFileName, OpenMode.Output)
        Catch tmpExcept As System.IO.IOException

            MessageBox.Show(tmpExcept.Message.ToString, strMessageBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

        '' タイトル行のセット
        subCsvFileHederWrite(shtChn)
        Using dsExport As New DataSet
            Using daExport As New Npgsql.NpgsqlDataAdapter
                pglCursorOpen(Cnn, usrExportNameInfoThis.strSourceSQL, "Export", daExport, dsExport)

                With dsExport.Tables(0)
                    For shtCount = 0 To .Rows.Count - 1
                        For shtFilesCount As Short = ksgList.FixedRows To ksgList.Rows - 1
                            ' Every grid row's field is read, checked or not, so each field name
                            ' in column 3 must exist in the result; only checked rows are written.
                            varCol = .Rows(shtCount).Item(ksgList.Cell(shtFilesCount, 3).Value)
                            ' Nothing becomes an empty string; DBNull is left for the converters
                            ' in subDatabaseFieldValue.
                            If varCol Is Nothing Then
                                varCol = ""
                            End If

                            If ksgList.Cell(shtFilesCount, 2).Value = "出力" Then

                                Write(shtChn, subDatabaseFieldValue(.Columns(ksgList.Cell(shtFilesCount, 3).Value).DataType.Name, varCol))

                            End If
                        Next shtFilesCount

                        WriteLine(shtChn, "")

                        lblStatus.Text = usrExportNameInfoThis.strExportFileName & " " & (.Rows.Count - shtCount).ToString()
                        My.Application.DoEvents()
                    Next shtCount
                End With
            End Using
        End Using
        FileClose(shtChn)

        lblStatus.Text = ""
        MessageBox.Show("完了", strMessageBoxCaption, _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub subStructureExport(ByVal shtChan As Short, ByVal usrCalculateAria As usrCalculateAriaTag)
        Dim shtFilesCount As Short

        ' Writes one line for the accumulated code. An empty code means nothing has been
        ' accumulated yet, as on the first call from subUserCalculateListExport, so no line is
        ' written.
        If usrCalculateAria.strUserCode.Length < 1 Then Exit Sub

        With ksgList
            For shtFilesCount = .FixedRows To .Rows - 1
                If .Cell(shtFilesCount, 2).Value = "出力" Then
                    ' Field names decide the value. The three text fields are matched by name; any
                    ' other field is a month slot number such as "3", converted to an index into
                    ' lngPrice.
                    Select Case .Cell(shtFilesCount, 3).Value
                        Case "UserCode"
                            Write(shtChan, usrCalculateAria.strUserCode)
                        Case "Name"
                            Write(shtChan, usrCalculateAria.strUserName)
                        Case "ChageMenberName"
                            Write(shtChan, usrCalculateAria.strChageName)
                        Case Else
                            Write(shtChan, usrCalculateAria.lngPrice(CInt(.Cell(shtFilesCount, 3).Value)))
                    End Select
                End If
            Next shtFilesCount
        End With

        WriteLine(shtChan, "")

    End Sub

    Private Sub subUserCalculateListExport()
        Dim shtCount As Int32
        Dim shtChn As Short
        Dim strFileName As String
        Dim usrCalculateAria As New usrCalculateAriaTag

        usrExportNameInfoThis = subNameSelect(False)

        '' 帳票出力
        strFileName = lblFilePath.Text & usrExportNameInfoThis.strExportFileName & ".csv"

        shtChn = CShort(FreeFile())

        ' Twelve month slots, indexed 0 to 11.
        ReDim usrCalculateAria.lngPrice(11)

        Try
            '' ファイルのオープン
            FileOpen(shtChn, strFileName, OpenMode.Output)
        Catch tmpExcept As System.IO.IOException
            MessageBox.Show(tmpExcept.Message.ToString, strMessageBoxCaption, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '' タイトル行のセット
        subCsvFileHederWrite(shtChn)

        ' Starting with an empty code makes the first record trigger a group change whose flush is
        ' skipped.
        usrCalculateAria.strUserCode = ""
        Using dsExport As New DataSet
            Using daExport As New Npgsql.NpgsqlDataAdapter
                pglCursorOpen(Cnn, usrExportNameInfoThis.strSourceSQL, "Export", daExport, dsExport)

                With dsExport.Tables("Export")
                    For shtCount = 0 To .Rows.Count - 1
                        ' Control break: rows arrive ordered by UserCode, so a new code means the
                        ' previous code is complete. Its line is written, then the buffer is reset
                        ' to the new code's name and charge with zeroed totals.
                        If usrCalculateAria.strUserCode <> .Rows(shtCount).Item("UserCode").ToString Then
                            subStructureExport(shtChn, usrCalculateAria)
                            usrCalculateAria.strUserCode = CStr(.Rows(shtCount).Item("UserCode"))
                            usrCalculateAria.strUserName = .Rows(shtCount).Item("Name").ToString
                            usrCalculateAria.strChageName = .Rows(shtCount).Item("ChageMenberName").ToString
                            Array.Clear(usrCalculateAria.lngPrice, 0, 12)
                            lblStatus.Text = usrExportNameInfoThis.strExportFileName & " " & (.Rows.Count - shtCount).ToString()
                            My.Application.DoEvents()
                        End If
                        ' Adds the row's SalesTotal to the slot of its WeDemandDate month, e.g.
                        ' month 4 into lngPrice(3). Rows of the same month for one code add up in
                        ' that slot.
                        usrCalculateAria.lngPrice(CDate(.Rows(shtCount).Item("WeDemandDate")).Month - 1) = usrCalculateAria.lngPrice(CDate(.Rows(shtCount).Item("WeDemandDate")).Month - 1) + .Rows(shtCount).Item("SalesTotal")
                    Next shtCount
                End With
            End Using
        End Using

        ' Flushes the last code, since no later row triggered its line.
        subStructureExport(shtChn, usrCalculateAria)

        FileClose(shtChn)

        lblStatus.Text = ""
        MessageBox.Show("完了", strMessageBoxCaption, _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Controls are disabled for the duration of the export and re-enabled afterwards.
        clsCtl.basControlEnabel(Me, False)
        ' The monthly lists need aggregation and the customer and new customer lists need
        ' measurement expansion. Every other report is written row for row.
        If optSelect14.Checked Or optSelect15.Checked Then
            subUserCalculateListExport()
        ElseIf optSelect12.Checked Or optSelect18.Checked Then
            subUserDirectExport()
        Else
            subDirectExport()
        End If

        clsCtl.basControlEnabel(Me, True)

    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim FBD As New FolderBrowserDialog

        FBD.Description = "フォルダを指定してください。"
        FBD.RootFolder = Environment.SpecialFolder.Desktop
        ' The dialog starts from the saved export folder and does not offer a new-folder button.
        FBD.SelectedPath = usrEnviron(96).strValue
        FBD.ShowNewFolderButton = False

        If FBD.ShowDialog(Me) = DialogResult.OK Then

            ' The path is kept with a trailing backslash because the writers append the file name
            ' directly.
            If Not FBD.SelectedPath.EndsWith("\") Then
                lblFilePath.Text = FBD.SelectedPath & "\"
            Else
                lblFilePath.Text = FBD.SelectedPath
            End If

            ' Stores the folder in the environment settings and writes them out, so the same
            ' folder is used next time.
            usrEnviron(96).strValue = lblFilePath.Text
            basEnvironWrite(0, strEnvironFilePath)

        End If

    End Sub


    Private Sub txtStartCode_inpSpClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStartCode.inpExClick, txtEndCode.inpExClick

        Using frmListThis As Form = New frmList
            ' Tells the list dialog which table to list through its Tag, based on the current list
            ' kind. For kind -1, the Tag is left unset.
            Select Case usrExportNameInfoThis.shtListIndex
                Case 0
                    frmListThis.Tag = "固定客"
                Case 1
                    frmListThis.Tag = "仕入先"
                Case 2
                    frmListThis.Tag = "商品名"
                Case 3
                    frmListThis.Tag = "新規客"
                Case 4
                    frmListThis.Tag = "商品番号"
            End Select
            frmListThis.ShowDialog(Me)
        End Using

        ' After the dialog, this form's Tag is checked. When it is non-empty, its first
        ' slash-separated part becomes the start or end code, chosen by whether the sender is
        ' named "cmdStartCode", and focus moves on.
        If Me.Tag.ToString.Length <> 0 Then
            With Split(CStr(Me.Tag), "/")
                If TryCast(sender, Button).Name = "cmdStartCode" Then
                    txtStartCode.inpExValue = .GetValue(0).ToString
                Else
                    txtEndCode.inpExValue = .GetValue(0).ToString
                End If
            End With
            SelectNextControl(ActiveControl, True, True, True, True)
        End If

    End Sub

    Private Sub txtCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndCode.Validating, txtStartCode.Validating
        Dim txtInput As InputEx.InputEx
        Dim shtControlIndex As Short
        Dim lblLabareObject As Label

        txtInput = CType(sender, InputEx.InputEx)

        ' Index 0 for the start box, 1 for the end box. IIf treats 1 as True, so the start box
        ' pairs with lblUserName1 and the end box with lblUserName2.
        shtControlIndex = CShort(IIf(txtInput.Name = "txtStartCode", 0, 1))

        lblLabareObject = CType(IIf(shtControlIndex, lblUserName2, lblUserName1), Label)

        ' An empty code is accepted and clears its name label.
        If txtInput.inpExValue = "" Then
            lblLabareObject.Text = ""
            e.Cancel = False
            Exit Sub
        End If

        ' A failed lookup clears the label and cancels validation, which keeps focus in the box.
        If subNameSearch(txtInput.inpExValue) Then
            lblLabareObject.Text = ""
            e.Cancel = True
            Exit Sub
        End If

        ' On success, the name comes from the buffer that subNameSearch filled for the current
        ' list kind.
        With usrExportNameInfoThis
            Select Case .shtListIndex
                Case 0
                    lblLabareObject.Text = usrUser.strUserName
                Case 1
                    lblLabareObject.Text = usrSupplier.strSupplierName
                Case 2
                    lblLabareObject.Text = usrItem.strItemName
                Case 3
                    lblLabareObject.Text = usrNewUser.strUserName
                Case 4
                    lblLabareObject.Text = usrGoodsCode.strGoodsName
            End Select

        End With

    End Sub


    Private Sub opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSelect18.CheckedChanged, optSelect17.CheckedChanged, optSelect16.CheckedChanged, optSelect15.CheckedChanged, optSelect14.CheckedChanged, optSelect13.CheckedChanged, optSelect12.CheckedChanged, optSelect11.CheckedChanged, optSelect10.CheckedChanged, optSelect9.CheckedChanged, optSelect8.CheckedChanged, optSelect7.CheckedChanged, optSelect6.CheckedChanged, optSelect5.CheckedChanged, optSelect4.CheckedChanged, optSelect3.CheckedChanged, optSelect2.CheckedChanged, optSelect1.CheckedChanged
        lblStatus.Text = "opt_CheckedChanged"
        My.Application.DoEvents()
        ' Runs for every option change, including the option being cleared. The grid still holds
        ' the previous report's rows, so they are saved under that report's record index.
        ' subCodeReangMinMaxGet then rebuilds the grid, checks and code range for the newly
        ' selected report.
        If usrExportNameInfoThis.shtRecordIndex > 0 Then
            basInportWrite(ksgList, usrExportNameInfoThis.shtRecordIndex, strExportFile)
            lblStatus.Text = "opt_CheckedChanged WriteEnd"
            My.Application.DoEvents()
        End If

        usrExportNameInfoThis = subCodeReangMinMaxGet(True)
        lblStatus.Text = "opt_CheckedChanged End"
        My.Application.DoEvents()
    End Sub

    Private Sub txtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEndDate.Validating, txtStartDate.Validating
        Dim txtDate As InputEx.InputEx

        txtDate = CType(sender, InputEx.InputEx)

        ' Anything that is not a date, including an empty value, fails validation and keeps focus
        ' in the box.
        If IsDate(txtDate.inpExValue) = False Then
            e.Cancel = True
        End If

    End Sub
End Class

''' <summary>
''' Runs the year-end close of the trading database from one button. It first writes CSV backups of
''' the transaction tables through its own connection. Then, inside one transaction on the shared
''' connection Cnn, it copies the closed period's sales, money, supplier and pay slips into the
''' yearly ledger tables, rebuilds carried stock, receivable and payable balances, credit rows and
''' the pay control table, deletes the closed slips, trims old yearly ledger rows, advances the
''' accounting period and writes carry-over opening rows. Each step function returns True on
''' failure; cmdOK_Click rolls back at the first True and otherwise commits, and the steps must keep
''' their order because later ones delete what earlier ones read. Progress reaches lblStatus through
''' subProcessStatus, which counts steps in two shared fields.
''' </summary>
Public Class frmYearUpdate
    Private clsCtl As New clsControlEnabel
    Private strMessageBoxCaption As String = "年次更新"
    ''' <summary>
    ''' Name of the step last shown by subProcessStatus; a change of this name is what advances
    ''' shtUpdateCount.
    ''' </summary>
    Private strUpdateProcessName As String = ""
    ''' <summary>
    ''' Step number shown as n in the "(n/28)" status prefix; it is only ever incremented, in
    ''' subProcessStatus.
    ''' </summary>
    Private shtUpdateCount As Short = 0

    ''' <summary>
    ''' Copies each table listed by the pg_tables query to one CSV per table in the chosen folder,
    ''' using PostgreSQL COPY TO. COPY TO writes on the database server's file system, so the folder
    ''' must be reachable from the server under the same path. Returns True on failure, including a
    ''' folder that does not exist, and stops at the first failed COPY. It obtains its own
    ''' connection rather than using Cnn, so the files it writes are outside the transaction that
    ''' cmdOK_Click may later roll back.
    ''' </summary>
    Private Function subBackup() As Boolean
        Dim blnCallBack As Boolean
        Dim strPath As String
        Dim cnn As Npgsql.NpgsqlConnection
        Dim strSQL As String
        Dim strFileName As String
        Dim strTableName As String
        Dim shtItemCount As Short
        Dim shtCounter As Short

        strPath = lblFilePath.Text
        ' With daily backup on, a subfolder named from the day of the month is used, e.g. day 7
        ' gives <folder>7_Day\. cmdSelect_Click keeps a trailing backslash on lblFilePath, so the
        ' name is appended directly.
        If chkDayBackup.Checked = True Then
            strPath = strPath & Now.Day.ToString & "_Day\"
        End If

        '指定されたフォルダがない場合にはエラーとする
        If System.IO.Directory.Exists(LCase(strPath)) = False Then Return True

        'サーバーデータベース接続
        cnn = pglCnn(usrEnviron(1).strValue, LCase("DataDB"), "postgres", "password")

        'データベース内のトランザクションに関連するテーブル名の一覧を作成
        strSQL = "select TableName from pg_tables where tablename like " & "'" & "t" & "_" & "%" & "'" & " order by tablename;"
        ' The table list is loaded once into this DataSet, and each of its rows drives one COPY
        ' below.
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(cnn, strSQL, "TableList", dtaGet, dtsGet)

                'データテーブル群を代入

                '項目数をカウント
                With dtsGet.Tables(0)
                    shtItemCount = CShort(.Rows.Count)

                    For shtCounter = 0 To CShort(shtItemCount - 1)
                        strTableName = .Rows(shtCounter).Item("TableName").ToString

                        'バックアップファイル名を取得
                        strFileName = LCase(Replace(strPath, "\", "/") & strTableName) & ".csv"


                        ' Status reads as (k/total) name, e.g. (3/40) while the third of 40 tables
                        ' is copied; DoEvents repaints the label because the loop runs on the UI
                        ' thread.
                        lblStatus.Text = "(" & (shtCounter + 1).ToString & "/" & shtItemCount.ToString & ") " & strTableName & "コピー中"
                        My.Application.DoEvents()
                        ' The whole target name is lower-cased and its backslashes become forward
                        ' slashes, so folder \\srv\Bk\ with table t_x gives //srv/bk/t_x.csv. CSV
                        ' HEADER writes the column names as the first line.
                        strSQL = "Copy " & strTableName & " TO " & "'" & strFileName & "'" & " CSV HEADER;"

                        ' A True from pglExcute is treated as failure here and in every step of
                        ' this form; the loop stops and that True is returned.
                        blnCallBack = pglExcute(cnn, strSQL)
                        If blnCallBack = True Then
                            Exit For
                        End If
                    Next

                End With
            End Using
        End Using

        'ＤＢ切り離し
        cnn.Close()
        ' The backup connection is closed here after the loop, including when a COPY has failed.
        ' An empty table list leaves blnCallBack at its default False, so the backup counts as
        ' done.
        cnn.Dispose()

        '終了
        Return blnCallBack
    End Function

    ''' <summary>
    ''' Shows progress as "(step/28) name count". A new step name bumps the step number once, so
    ''' repeated calls with the same name inside a loop only change the count. The count is
    ''' formatted with ##,###,###, which groups thousands (12345 becomes 12,345) and prints nothing
    ''' for 0, so a call without a counter shows just the name.
    ''' </summary>
    Private Sub subProcessStatus(ByVal strProcessName As String, Optional ByVal intCounter As Integer = 0)
        If strUpdateProcessName <> strProcessName Then
            strUpdateProcessName = strProcessName
            shtUpdateCount += CShort(1)
        End If

        lblStatus.Text = "(" & shtUpdateCount.ToString & "/28)" & strProcessName & intCounter.ToString("##,###,###")
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns one more than the largest StorageKey in the given yearly table, giving
    ''' subYearLedgerUpdate its first free key. The query runs on the shared connection inside the
    ''' open transaction. Carry-over rows use negative keys, so they do not raise the maximum.
    ''' </summary>
    Private Function subYearTableKeyMaxGet(ByVal strTableName As String) As Integer
        Dim strSQL As String

        'キーの最大値取得
        strSQL = "SELECT Max(StorageKey) FROM " & strTableName & ";"
        subYearTableKeyMaxGet = CInt(fncNumericConvert(pglExcuteScalar(Cnn, strSQL)) + 1)
    End Function

    ''' <summary>
    ''' Moves the closed period into the yearly ledger in four passes that share one pattern. Sales,
    ''' money, supplier and pay slips dated on or before the period end are read in date and then
    ''' slip-code order. Each header is copied whole into the yearly header table under a new
    ''' StorageKey, and its detail lines are copied by INSERT ... SELECT with that same key. Keys
    ''' run on from the table's current maximum, one per slip. The source slips stay in place here;
    ''' subUriageUpdate and subShiireUpdate delete them later. Returns True at the first failed
    ''' statement.
    ''' </summary>
    Private Function subYearLedgerUpdate() As Boolean
        Dim blnCallBack As Boolean
        Dim strSQL As String
        Dim intCounter As Integer
        Dim strInsertSQL(1) As String
        Dim intStorageKey As Integer

        '年間売上伝票の追加
        subProcessStatus("年間売上伝票追加")
        ' Starting key: e.g. a current maximum of 500 gives 501, so the first slip below is stored
        ' as 501 and the next as 502.
        intStorageKey = subYearTableKeyMaxGet("T_YearSalesSlip")
        strSQL = "SELECT * FROM T_SalesSlip " & _
           "Where SalesDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & " " & _
           "ORDER BY SalesDate, SlipCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "SalesSlip", dtaGet, dtsGet)

                'データテーブル群を代入
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        'ステータス表示
                        subProcessStatus("年間売上伝票追加", .Rows.Count - intCounter)

                        ' fncDatabaseTableCopySQL is used as returning the column list in element
                        ' 0 and the matching value list in element 1 for row intCounter;
                        ' StorageKey is prepended to both.
                        strInsertSQL = fncDatabaseTableCopySQL(dtsGet.Tables(0), CShort(intCounter), "", 0)
                        strSQL = "INSERT INTO T_YearSalesSlip(StorageKey, " & _
                                strInsertSQL(0) & ") VALUES (" & _
                                intStorageKey.ToString & ", " & _
                                strInsertSQL(1) & ");"
                        ' The header goes in first; if it fails, the loop stops before any of its
                        ' details are copied.
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        '伝票明細を追加
                        strSQL = "INSERT INTO T_YearSalesSlipDetail(StorageKey, SlipCode, SerialNo, SectionCode, TaxClass, SupplierCode, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount, ItemPrice, ItemClass) " & _
                            "SELECT " & intStorageKey.ToString & ", SlipCode, SerialNo, SectionCode, TaxClass, SupplierCode, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount, ItemPrice, ItemClass FROM T_SalesSlipDetail " & _
                                "Where SlipCode=" & fncDatabaseString(.Rows(intCounter)("SlipCode"), False) & ";"
                        ' Details are matched by SlipCode in the live detail table and receive the
                        ' header's StorageKey, which ties header and lines together in the yearly
                        ' tables.
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        'キーＩＤアップ
                        intStorageKey += 1
                    Next

                End With
            End Using
        End Using

        '終了判定
        If blnCallBack = True Then Return True


        '年間入金伝票の追加
        subProcessStatus("年間入金伝票追加")
        ' Reached only when every sales slip was copied, since a failure above has already
        ' returned True. The money pass repeats the same steps against T_MoneySlip and
        ' T_MoneyDetails, filtered on InDate.
        intStorageKey = subYearTableKeyMaxGet("T_YearMoneySlip")
        strSQL = "SELECT * FROM T_MoneySlip " & _
           "Where InDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & " " & _
           "ORDER BY InDate, SlipCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "MoneySlip", dtaGet, dtsGet)

                'データテーブル群を代入
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        'ステータス表示
                        subProcessStatus("年間入金伝票追加", .Rows.Count - intCounter)

                        strInsertSQL = fncDatabaseTableCopySQL(dtsGet.Tables(0), CShort(intCounter), "", 0)
                        strSQL = "INSERT INTO T_YearMoneySlip(StorageKey, " & _
                                strInsertSQL(0) & ") VALUES (" & _
                                intStorageKey.ToString & ", " & _
                                strInsertSQL(1) & ");"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        '伝票明細を追加
                        strSQL = "INSERT INTO T_YearMoneyDetails(StorageKey, SlipCode, SerialNo, MoneyType, ItemPrice, ItemNote) " & _
                            "SELECT " & intStorageKey.ToString & ", SlipCode, SerialNo, MoneyType, ItemPrice, ItemNote FROM T_MoneyDetails " & _
                                "Where SlipCode=" & fncDatabaseString(.Rows(intCounter)("SlipCode"), False) & ";"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        'キーＩＤアップ
                        intStorageKey += 1
                    Next

                End With
            End Using
        End Using

        '終了判定
        If blnCallBack = True Then Return True


        '年間仕入伝票の追加
        subProcessStatus("年間仕入伝票追加")
        ' Supplier slips are filtered and ordered on SlipDate.
        intStorageKey = subYearTableKeyMaxGet("T_YearSupplierSlip")
        strSQL = "SELECT * FROM T_SupplierSlip " & _
           "Where SlipDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & " " & _
           "ORDER BY SlipDate, SlipCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "SupplierSlip", dtaGet, dtsGet)

                'データテーブル群を代入
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        'ステータス表示
                        subProcessStatus("年間仕入伝票追加", .Rows.Count - intCounter)

                        strInsertSQL = fncDatabaseTableCopySQL(dtsGet.Tables(0), CShort(intCounter), "", 0)
                        strSQL = "INSERT INTO T_YearSupplierSlip(StorageKey, " & _
                                strInsertSQL(0) & ") VALUES (" & _
                                intStorageKey.ToString & ", " & _
                                strInsertSQL(1) & ");"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        '伝票明細を追加
                        strSQL = "INSERT INTO T_YearSupplierSlipDetail(StorageKey, SlipCode, SerialNo, TaxClass, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount, ItemComment, SalesPrice) " & _
                            "SELECT " & intStorageKey.ToString & ", SlipCode, SerialNo, TaxClass, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCost, ItemCount, ItemComment, SalesPrice FROM T_SupplierSlipDetail" & _
                                " Where SlipCode=" & .Rows(intCounter)("SlipCode") & ";"
                        ' In this pass SlipCode goes into the detail query as its raw value,
                        ' without fncDatabaseString, so it is read as a number in SQL and must
                        ' hold numeric text.
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        'キーＩＤアップ
                        intStorageKey += 1
                    Next

                End With
            End Using
        End Using

        '終了判定
        If blnCallBack = True Then Return True


        '年間支払伝票の追加
        subProcessStatus("年間支払伝票追加")
        ' Pay slips are filtered on OutDate. The result of this last pass is returned directly; it
        ' is False when no pay slip falls in the period.
        intStorageKey = subYearTableKeyMaxGet("T_YearPaySlip")
        strSQL = "SELECT * FROM T_PaySlip " & _
           "Where OutDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & " " & _
           "ORDER BY OutDate, SlipCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "PaySlip", dtaGet, dtsGet)

                'データテーブル群を代入
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        'ステータス表示
                        subProcessStatus("年間支払伝票追加", .Rows.Count - intCounter)

                        strInsertSQL = fncDatabaseTableCopySQL(dtsGet.Tables(0), CShort(intCounter), "", 0)
                        strSQL = "INSERT INTO T_YearPaySlip(StorageKey, " & _
                                strInsertSQL(0) & ") VALUES (" & _
                                intStorageKey.ToString & ", " & _
                                strInsertSQL(1) & ");"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        '伝票明細を追加
                        strSQL = "INSERT INTO T_YearPayDetails(StorageKey, SlipCode, SerialNo, PayType, ItemPrice, ItemNote) " & _
                            "SELECT " & intStorageKey.ToString & ", SlipCode, SerialNo, PayType, ItemPrice, ItemNote FROM T_PayDetails " & _
                                "Where SlipCode=" & fncDatabaseString(.Rows(intCounter)("SlipCode"), False) & ";"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                        'キーＩＤアップ
                        intStorageKey += 1
                    Next

                End With
            End Using
        End Using

        '終了
        Return blnCallBack
    End Function

    ''' <summary>
    ''' Rebuilds the carried-stock table from scratch. It empties T_StockedSlip, inserts one row per
    ''' T_Tanaoroshi record with SlipClass 3, fills ItemUnit from T_Item, then sets
    ''' ItemStockSerialNo to 1 on every item. Returns True at the first failed statement and False
    ''' when all succeed.
    ''' </summary>
    Private Function subZaikoUpdate() As Boolean
        Dim strSQL As String
        Dim intCounter As Integer
        Dim strItemName() As String

        subProcessStatus("繰越在庫の削除")
        '繰越在庫の削除
        strSQL = "DELETE FROM T_StockedSlip;"
        If pglExcute(Cnn, strSQL) = True Then Return True


        subProcessStatus("繰越在庫の追加")


        '繰越在庫の追加
        strItemName = New String(1) {}
        ' Rows are read in GoodsCode order, and SlipCode is numbered 1, 2, 3 … in that order;
        ' because the table was emptied first, the numbering starts at 1 on each run.
        strSQL = "SELECT * FROM T_Tanaoroshi Where SlipClass=3 ORDER BY GoodsCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "T_Tanaoroshi", dtaGet, dtsGet)

                For intCounter = 0 To dtsGet.Tables(0).Rows.Count - 1
                    With dtsGet.Tables(0).Rows(intCounter)

                        'ステータス表示
                        subProcessStatus("繰越在庫の追加", dtsGet.Tables(0).Rows.Count - intCounter)
                        ' GoodsCode is split on hyphens. Element 0 goes in unquoted as ItemCode
                        ' and element 1 quoted as ItemNumber, e.g. 1205-B gives ItemCode 1205 and
                        ' ItemNumber 'B'. Each GoodsCode read here therefore needs at least one
                        ' hyphen, and its part before the first hyphen must be numeric text.
                        strItemName = Split(CStr(.Item("GoodsCode")), "-")

                        ' SupplierCode, ItemCost, StockCount and ReferencePrice are concatenated
                        ' as they stand and so go in as numeric literals; the text columns go
                        ' through fncDatabaseString.
                        strSQL = "INSERT INTO T_StockedSlip(SlipCode, StockItemDate, SupplierCode, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount, SalesPrice, ItemComment1, ItemComment2)" & _
                            "VALUES(" & (intCounter + 1).ToString & ", " & _
                            fncDatabaseDate(0, .Item("SlipDate")) & ", " & .Item("SupplierCode") & ", " & strItemName(0) & ", " & fncDatabaseString(strItemName(1), False) & ", " & fncDatabaseString(.Item("GoodsName"), False) & ", " & .Item("ItemCost") & ", " & .Item("StockCount") & ", " & .Item("ReferencePrice") & ", " & fncDatabaseString(.Item("ItemComment1"), False) & ", " & fncDatabaseString(.Item("ItemComment2"), False) & ");"
                        If pglExcute(Cnn, strSQL) = True Then Return True
                    End With
                Next
            End Using
        End Using

        ' The unit is filled in after all rows exist, by a correlated subquery; a stock row whose
        ' ItemCode has no match in T_Item gets a null ItemUnit.
        strSQL = "update T_StockedSlip set ItemUnit = (Select T_Item.ItemUnit from T_Item Where T_StockedSlip.ItemCode = T_Item.ItemCode);"
        If pglExcute(Cnn, strSQL) = True Then Return True

        ' This UPDATE has no WHERE clause, so it applies to every row of T_Item.
        strSQL = "UPDATE T_Item SET ItemStockSerialNo = 1;"
        If pglExcute(Cnn, strSQL) = True Then Return True


        Return False
    End Function

    ''' <summary>
    ''' Sets each customer's carried receivable to the balance at the period end. The query groups
    ''' Q_SalesFinish by UserCode and sums CarryOver + SalesPrice + SalesTax - MoneyTotal over rows
    ''' dated up to the end date, e.g. 10,000 carried, 5,000 sold, 500 tax and 3,000 received gives
    ''' 12,500. Only customers returned by the query are updated; all others keep their CarryOver.
    ''' cmdOK_Click calls it before subUriageUpdate deletes the period's sales and money slips.
    ''' </summary>
    Private Function subUrikakeUpdate() As Boolean
        Dim strSQL As String
        Dim blnCallBack As Boolean
        Dim intCounter As Integer

        '売掛金を設定する


        '各得意先の売掛金残高を求める
        strSQL = "SELECT UserCode, SUM(CarryOver+SalesPrice+SalesTax-MoneyTotal) AS Carry From Q_SalesFinish" & _
            " WHERE SalesDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & " Group By UserCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "Urikake", dtaGet, dtsGet)
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        subProcessStatus("売掛金の更新", dtsGet.Tables(0).Rows.Count - intCounter)

                        ' fncNumericConvert turns the Carry value into the number written. The
                        ' first failed UPDATE returns True at once.
                        strSQL = "UPDATE T_User Set CarryOver=" & fncNumericConvert(.Rows(intCounter).Item("Carry")) & _
                            " WHERE UserCode=" & fncDatabaseString(.Rows(intCounter).Item("UserCode"), False) & ";"
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then
                            Return True
                        End If
                    Next

                End With
            End Using
        End Using

        Return False
    End Function

    ''' <summary>
    ''' Refreshes customer credit rows. Rows of T_UserCrjit whose end, CrjitStartDate moved by
    ''' CrjitCounter months through F_AddDate, lies before the period end are deleted. Then
    ''' money-slip lines of the period with a positive CrjitCounter are read, and those still
    ''' running at the period end are inserted with new CrjitIndex keys taken from the current
    ''' maximum plus one. Returns True on the first failure.
    ''' </summary>
    Private Function subCreditUpdate() As Boolean
        Dim strSQL As String
        Dim intStorageKey As Integer
        Dim intCounter As Integer
        Dim intCounterEnd As Integer
        Dim blnExecute As Boolean

        subProcessStatus("クレジット終了分の削除")
        '期限終了分を削除
        strSQL = "DELETE FROM T_UserCrjit WHERE F_AddDate(CrjitStartDate, CrjitCounter, 'month') < " & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        If pglExcute(Cnn, strSQL) = True Then Return True

        subProcessStatus("クレジットの追加")

        'キーの最大値を取得
        intStorageKey = CInt(fncNumericConvert(pglExcuteScalar(Cnn, "Select Max(CrjitIndex) As IndexCount FROM T_UserCrjit;")) + 1)

        'クレジットの更新
        blnExecute = False
        ' Joining slip and detail gives each credit line its customer and credit fields; only
        ' lines dated within the period with CrjitCounter above 0 are read.
        strSQL = "SELECT * FROM T_MoneySlip INNER JOIN T_MoneyDetails ON T_MoneySlip.SlipCode = T_MoneyDetails.SlipCode " & _
            "WHERE (InDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & _
            ") AND (CrjitCounter>0);"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                'データテーブルを生成
                Call pglCursorOpen(Cnn, strSQL, "UserCrjit", dtaGet, dtsGet)
                intCounterEnd = dtsGet.Tables(0).Rows.Count

                With dtsGet.Tables(0)
                    For intCounter = 0 To intCounterEnd - 1
                        With .Rows(intCounter)
                            'レコード数表示
                            subProcessStatus("クレジットの追加", intCounterEnd - intCounter)

                            ' A line is inserted when its start plus CrjitCounter + 1 months is on
                            ' or after the period end. For example, with CrjitCounter 6, a start
                            ' more than seven months before the end date is skipped. DateAdd by
                            ' months clamps the day to the last day of a shorter month.
                            If DateAdd(DateInterval.Month, CDbl(.Item("CrjitCounter") + 1), CDate(.Item("CrjitStartDate"))) >= usrCompany.dteEndDate Then
                                strSQL = "INSERT INTO T_UserCrjit(UserCode, CrjitIndex, CrjitNumber, CrjitCounter, CrjitStartDate, CrjitBoonthAddMonth, CrjitBoonthAddPrice, CrjitPayPrice, CrjitComment, CrjitPayMonth)" & _
                                    "VALUES(" & fncDatabaseString(.Item("UserCode"), False) & ", " & intStorageKey.ToString & ", " & fncDatabaseString(.Item("CrjitNumber"), False) & ", " & .Item("CrjitCounter") & ", " & fncDatabaseDate(0, .Item("CrjitStartDate")) & ", " & fncDatabaseString(.Item("CrjitBoonthAddMonth"), False) & ", " & .Item("CrjitBoonthAddPrice") & ", " & .Item("CrjitPayPrice") & ", " & fncDatabaseString(.Item("CrjitComment"), False) & ", " & fncDatabaseString(.Item("CrjitPayMonth"), False) & ");"
                                blnExecute = pglExcute(Cnn, strSQL)
                                If blnExecute = True Then
                                    Exit For
                                End If
                            End If
                        End With

                        ' The key advances for every line read, inserted or not, so skipped lines
                        ' leave gaps in CrjitIndex.
                        intStorageKey += 1
                    Next
                End With
            End Using
        End Using
        If blnExecute = True Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Deletes the period's sales and money slips from the live tables after they have been copied
    ''' to the yearly ledger. Detail lines are deleted first because they are found through a
    ''' subquery on their header's date; if the headers went first, that subquery would match
    ''' nothing and the details would remain. The last DELETE's result is returned as the step
    ''' result.
    ''' </summary>
    Private Function subUriageUpdate() As Boolean
        Dim strSQL As String

        subProcessStatus("売上伝票詳細の削除")
        strSQL = "DELETE FROM T_SalesSlipDetail WHERE SlipCode IN (SELECT SlipCode From T_SalesSlip WHERE SalesDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ");"
        If pglExcute(Cnn, strSQL) = True Then Return True

        subProcessStatus("売上伝票の削除")
        strSQL = "DELETE FROM T_SalesSlip WHERE SalesDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        If pglExcute(Cnn, strSQL) = True Then Return True


        '入金伝票明細の削除
        subProcessStatus("入金伝票明細の削除")
        ' Money slips follow the same order: their lines are selected through T_MoneySlip.InDate
        ' before the headers are deleted.
        strSQL = "DELETE FROM T_MoneyDetails WHERE SlipCode IN (SELECT SlipCode From T_MoneySlip WHERE InDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ");"
        If pglExcute(Cnn, strSQL) = True Then Return True

        '入金伝票の削除
        subProcessStatus("入金伝票の削除")
        strSQL = "DELETE FROM T_MoneySlip WHERE InDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        Return pglExcute(Cnn, strSQL)
    End Function

    ''' <summary>
    ''' Supplier counterpart of subUrikakeUpdate. It sums Carryover + StockPrice + StockTax -
    ''' PayTotal per SupplierCode from Q_StockFinish up to the period end and writes the result to
    ''' T_Supplier.CarryOver, e.g. 8,000 + 2,000 + 200 - 5,000 = 5,200. cmdOK_Click calls it before
    ''' subShiireUpdate removes the period's supplier and pay slips. Returns True when an UPDATE
    ''' fails, and False when all succeed or no row is returned.
    ''' </summary>
    Private Function subKaikakeUpdate() As Boolean
        Dim strSQL As String
        Dim blnCallBack As Boolean
        Dim intCounter As Integer

        blnCallBack = False

        '各仕入先の買掛金残高を求める
        strSQL = "SELECT SupplierCode, Sum(Carryover + StockPrice + StockTax - PayTotal) AS CarryOver" & _
            " From Q_StockFinish" & _
            " WHERE StockDate <= " & fncDatabaseDate(0, usrCompany.dteEndDate) & " Group By SupplierCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "Kaikake", dtaGet, dtsGet)

                'データ代入＆ループ
                With dtsGet.Tables(0)
                    For intCounter = 0 To .Rows.Count - 1
                        'レコード数表示
                        subProcessStatus("買掛金の更新", dtsGet.Tables(0).Rows.Count - intCounter)

                        '買掛金の更新
                        strSQL = "UPDATE T_Supplier Set CarryOver=" & fncNumericConvert(.Rows(intCounter).Item("CarryOver")) & _
                            " WHERE SupplierCode=" & .Rows(intCounter).Item("SupplierCode") & ";"
                        ' SupplierCode was concatenated without quoting just above, so it is
                        ' written as a numeric literal.
                        blnCallBack = pglExcute(Cnn, strSQL)
                        If blnCallBack = True Then Exit For

                    Next

                End With
            End Using
        End Using

        Return blnCallBack
    End Function

    ''' <summary>
    ''' Deletes the period's supplier and pay slips. In each case detail lines go first, for the
    ''' same reason as in subUriageUpdate, and the last DELETE's result is returned.
    ''' </summary>
    Private Function subShiireUpdate() As Boolean
        Dim strSQL As String

        '仕入伝票の削除
        subProcessStatus("仕入伝票詳細の削除")
        strSQL = "DELETE FROM T_SupplierSlipDetail WHERE SlipCode IN (SELECT SlipCode From T_SupplierSlip WHERE SlipDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ");"
        If pglExcute(Cnn, strSQL) = True Then Return True

        subProcessStatus("仕入伝票の削除")
        strSQL = "DELETE FROM T_SupplierSlip WHERE SlipDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        If pglExcute(Cnn, strSQL) = True Then Return True


        '支払伝票明細の削除
        subProcessStatus("支払伝票明細の削除")
        strSQL = "DELETE FROM T_PayDetails WHERE SlipCode IN (SELECT SlipCode From T_PaySlip WHERE OutDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ");"
        If pglExcute(Cnn, strSQL) = True Then Return True

        '支払伝票の削除
        subProcessStatus("支払伝票の削除")
        strSQL = "DELETE FROM T_PaySlip WHERE OutDate<=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        Return pglExcute(Cnn, strSQL)
    End Function

    ''' <summary>
    ''' Formats a value for both the CSV and the SQL in subPayControlUpdate: a date becomes
    ''' fncDatabaseDate's literal, and anything else becomes the text Null. The test compares the
    ''' yyyy/MM/dd text as a string, so any date in the year 1900 or later passes, while one in 1899
    ''' or earlier sorts below 1900/01/00 and becomes Null.
    ''' </summary>
    Private Function subExportDate(ByVal varDate As Object) As String
        Dim strDate As String

        If IsDate(varDate) = True Then
            strDate = CDate(varDate).ToString("yyyy/MM/dd")
            If strDate > "1900/01/00" Then
                subExportDate = fncDatabaseDate(0, strDate)
            Else
                subExportDate = "Null"
            End If
        Else
            subExportDate = "Null"
        End If
    End Function

    ''' <summary>
    ''' Rebuilds T_PayControl for the new period. One query returns the rows still open after the
    ''' period end plus summary rows for settled ones. These rows are written to PayControl.csv in
    ''' the application data folder, the table is emptied, and the same rows are inserted again from
    ''' the DataSet with SerialNo renumbered from 0 within each Class and Code. The CSV is deleted
    ''' at the end. Returns True on a failed statement.
    ''' </summary>
    Private Function subPayControlUpdate() As Boolean
        Dim blnCallBack As Boolean
        Dim strSQL As String
        Dim strKeyCode As String
        Dim shtCounter As Integer
        Dim shtCount As Integer
        Dim strPayDate As String
        Dim strWriteFile As String
        Dim shtWriteFileNo As Short
        Dim shtSerial As Short
        Dim shtLines As Integer
        Dim shtLineCounter As Integer

        ' Period end as an SQL date literal, reused many times in the query below.
        strPayDate = fncDatabaseDate(0, usrCompany.dteEndDate)
        strWriteFile = strApplicationDataFolder & "\PayControl.csv"

        '書き出し開始
        shtWriteFileNo = CShort(FreeFile())
        FileOpen(shtWriteFileNo, strWriteFile, OpenMode.Output)

        subProcessStatus("支払管理の書出")

        '支払管理を書き出す
        strSQL = "SELECT Class, Code, SerialNo, StockDate, StockPrice, StockTax, StockAdjust, AdjustComment, BankPayDate, BankPayPrice, BankChage, BillPayDate, BillPayPrice, CashPayDate, CashPayPrice, OffsetPayDate, OffsetPayPrice, OffsetComment" & _
            " FROM T_PayControl WHERE Coalesce(StockDate," & strPayDate & ")>" & strPayDate & " OR Coalesce(BankPayDate," & strPayDate & ")>" & strPayDate & " OR Coalesce(BillPayDate," & strPayDate & ")>" & strPayDate & " OR Coalesce(CashPayDate," & strPayDate & ")>" & strPayDate & " OR Coalesce(OffsetPayDate," & strPayDate & ")>" & strPayDate & _
            " Union All" & _
            " SELECT Class, Code, -1, " & fncDatabaseDate(0, DateAdd("m", -1, usrCompany.dteEndDate)) & ", Sum(StockPrice+StockTax+StockAdjust-BankPayPrice-BillPayPrice-CashPayPrice-OffsetPayPrice), 0, 0, Null, Null, 0, 0, Null , 0, Null, 0, Null, 0, Null" & _
            " From T_PayControl WHERE Coalesce(StockDate," & strPayDate & ")<=" & strPayDate & " AND Coalesce(BankPayDate," & strPayDate & ")<=" & strPayDate & " AND Coalesce(BillPayDate," & strPayDate & ")<=" & strPayDate & " AND Coalesce(CashPayDate," & strPayDate & ")<=" & strPayDate & " AND Coalesce(OffsetPayDate," & strPayDate & ")<=" & strPayDate & " Group By Class, Code Having Sum(StockPrice + StockTax + StockAdjust - BankPayPrice - BillPayPrice - CashPayPrice-OffsetPayPrice) < 0" & _
            " ORDER BY Class, Code, SerialNo, StockDate, BankPayDate, BillPayDate, CashPayDate, OffsetPayDate;"
        ' A row is kept as it is when any of its five dates is after the period end; a null date
        ' is coalesced to the end date itself and so never counts as after it. All other rows,
        ' whose dates all fall on or before the end, collapse into one row per Class and Code.
        ' That row has SerialNo -1, a StockDate one month before the end, and StockPrice equal to
        ' stock + tax + adjust minus the four payments, and it exists only when that sum is below
        ' 0. Sorting by SerialNo puts it ahead of rows with non-negative serials.
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                Call pglCursorOpen(Cnn, strSQL, "TableList", dtaGet, dtsGet)

                'データテーブル群を代入
                shtCount = dtsGet.Tables(0).Rows.Count
                shtLines = shtCount
                For shtCounter = 0 To shtCount - 1
                    subProcessStatus("支払管理の書出", shtCount - shtCounter)

                    With dtsGet.Tables(0).Rows(shtCounter)

                        ' VB Write emits comma-separated, quoted fields, so these six calls make
                        ' one CSV line per row, ended by WriteLine.
                        Write(shtWriteFileNo, .Item("Class"), fncStringConvert(.Item("Code")))
                        Write(shtWriteFileNo, subExportDate(.Item("StockDate")), fncNumericConvert(.Item("StockPrice")), fncNumericConvert(.Item("StockTax")), fncNumericConvert(.Item("StockAdjust")), fncDatabaseString(.Item("AdjustComment"), False))
                        Write(shtWriteFileNo, subExportDate(.Item("BankPayDate")), fncNumericConvert(.Item("BankPayPrice")), fncNumericConvert(.Item("BankChage")))
                        Write(shtWriteFileNo, subExportDate(.Item("BillPayDate")), fncNumericConvert(.Item("BillPayPrice")))
                        Write(shtWriteFileNo, subExportDate(.Item("CashPayDate")), fncNumericConvert(.Item("CashPayPrice")))
                        WriteLine(shtWriteFileNo, subExportDate(.Item("OffsetPayDate")), fncNumericConvert(.Item("OffsetPayPrice")), fncDatabaseString(.Item("OffsetComment"), False))
                    End With
                Next

                '書き出し終了
                FileClose(shtWriteFileNo)

                '支払管理テーブルの削除
                strSQL = "DELETE FROM T_PayControl;"
                ' Every row is removed, not just the settled ones; the rows to keep are
                ' re-inserted from the DataSet already in memory, not read back from the CSV.
                If pglExcute(Cnn, strSQL) = True Then Return True

                '支払管理テーブルに登録
                shtLineCounter = 0
                strKeyCode = ""
                For shtCounter = 0 To shtCount - 1
                    shtLineCounter = shtLineCounter + 1
                    subProcessStatus("支払管理更新中", shtLines - shtLineCounter)

                    With dtsGet.Tables(0).Rows(shtCounter)
                        ' A new Class plus Code text restarts the serial at 0, e.g. a summary row
                        ' followed by two open rows for the same Class and Code become serials 0,
                        ' 1 and 2.
                        If strKeyCode <> .Item("Class").ToString & fncStringConvert(.Item("Code")) Then
                            strKeyCode = .Item("Class").ToString & fncStringConvert(.Item("Code"))
                            shtSerial = 0
                        End If

                        strSQL = "INSERT INTO T_PayControl(Class, Code, SerialNo, StockDate, StockPrice, StockTax, StockAdjust, AdjustComment, BankPayDate, BankPayPrice, BankChage, BillPayDate, BillPayPrice ,CashPayDate ,CashPayPrice, OffsetPayDate, OffsetPayPrice, OffsetComment)" & _
                            "VALUES (" & fncNumericConvert(.Item("Class")) & " ," & fncDatabaseString(fncStringConvert(.Item("Code")), False) & " ," & shtSerial.ToString & _
                            " ," & subExportDate(.Item("StockDate")) & " ," & fncNumericConvert(.Item("StockPrice")) & " ," & fncNumericConvert(.Item("StockTax")) & " ," & fncNumericConvert(.Item("StockAdjust")) & " ," & fncDatabaseString(.Item("AdjustComment"), False) & _
                            " ," & subExportDate(.Item("BankPayDate")) & " ," & fncNumericConvert(.Item("BankPayPrice")) & " ," & fncNumericConvert(.Item("BankChage")) & _
                            " ," & subExportDate(.Item("BillPayDate")) & " ," & fncNumericConvert(.Item("BillPayPrice")) & _
                            " ," & subExportDate(.Item("CashPayDate")) & " ," & fncNumericConvert(.Item("CashPayPrice")) & _
                            " ," & subExportDate(.Item("OffsetPayDate")) & " ," & fncNumericConvert(.Item("OffsetPayPrice")) & " ," & fncDatabaseString(.Item("OffsetComment"), False) & ");"
                    End With

                    blnCallBack = pglExcute(Cnn, strSQL)
                    If blnCallBack = True Then Exit For

                    shtSerial += CShort(1)
                Next
            End Using
        End Using

        '一時ファイルを削除
        Kill(strWriteFile)

        Return blnCallBack
    End Function

    ''' <summary>
    ''' Trims the yearly sales and money ledgers to the date in txtYearLedgerDate. Each part runs
    ''' only when the earliest WeDemandDate in its header table is before that date, and then
    ''' deletes headers dated before it, removing detail rows first through their StorageKey.
    ''' Carry-over rows from an earlier run hold the fixed carry-over date as both slip date and
    ''' WeDemandDate, so when they exist the check passes and they are deleted;
    ''' subYearUserCarryOverSet writes fresh ones later in cmdOK_Click.
    ''' </summary>
    Private Function subSalesYearLedgerUpdate() As Boolean
        Dim strSQL As String
        Dim varDate As String

        '日付のチェック
        subProcessStatus("年間売上台帳の削除")
        strSQL = "SELECT Min(WeDemandDate) FROM T_YearSalesSlip;"
        ' The scalar comes back as text. A null or non-date value fails IsDate and skips the
        ' deletion, so an empty ledger is left untouched.
        varDate = pglExcuteScalar(Cnn, strSQL)
        If IsDate(varDate) = True AndAlso CDate(varDate) < CDate(txtYearLedgerDate.inpExValue) Then
            strSQL = "DELETE FROM T_YearSalesSlipDetail WHERE " & _
                " StorageKey In (SELECT StorageKey FROM T_YearSalesSlip WHERE SalesDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ");"
            If pglExcute(Cnn, strSQL) = True Then Return True

            strSQL = "DELETE FROM T_YearSalesSlip WHERE SalesDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ";"
            If pglExcute(Cnn, strSQL) = True Then Return True
        End If

        '年間入金台帳の削除
        subProcessStatus("年間入金台帳の削除")
        ' Money slips are trimmed on InDate in the same way.
        strSQL = "SELECT Min(WeDemandDate) FROM T_YearMoneySlip;"
        varDate = pglExcuteScalar(Cnn, strSQL)
        If IsDate(varDate) = True AndAlso CDate(varDate) < CDate(txtYearLedgerDate.inpExValue) Then
            strSQL = "DELETE FROM T_YearMoneyDetails WHERE " & _
                " StorageKey In (SELECT StorageKey FROM T_YearMoneySlip WHERE InDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ");"
            If pglExcute(Cnn, strSQL) = True Then Return True

            strSQL = "DELETE FROM T_YearMoneySlip WHERE InDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ";"
            If pglExcute(Cnn, strSQL) = True Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Supplier and pay counterpart of subSalesYearLedgerUpdate. It trims on SlipDate and OutDate
    ''' with the same earliest-WeDemandDate check and deletes detail rows first.
    ''' </summary>
    Private Function subSupplierYearLedgerUpdate() As Boolean
        Dim strSQL As String
        Dim varDate As String

        '日付のチェック
        '年間仕入台帳の削除
        subProcessStatus("年間仕入台帳の削除")
        strSQL = "SELECT Min(WeDemandDate) FROM T_YearSupplierSlip;"
        varDate = pglExcuteScalar(Cnn, strSQL)
        If IsDate(varDate) = True AndAlso CDate(varDate) < CDate(txtYearLedgerDate.inpExValue) Then
            strSQL = "DELETE FROM T_YearSupplierSlipDetail WHERE" & _
                " StorageKey In (SELECT StorageKey FROM T_YearSupplierSlip WHERE SlipDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ");"
            If pglExcute(Cnn, strSQL) = True Then Return True

            strSQL = "DELETE FROM T_YearSupplierSlip WHERE SlipDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ";"
            If pglExcute(Cnn, strSQL) = True Then Return True
        End If

        '年間支払台帳の削除
        subProcessStatus("年間支払台帳の削除")
        strSQL = "SELECT Min(WeDemandDate) FROM T_YearPaySlip;"
        varDate = pglExcuteScalar(Cnn, strSQL)
        If IsDate(varDate) = True AndAlso CDate(varDate) < CDate(txtYearLedgerDate.inpExValue) Then
            strSQL = "DELETE FROM T_YearPayDetails WHERE" & _
                " StorageKey In (SELECT StorageKey FROM T_YearPaySlip WHERE OutDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ");"
            If pglExcute(Cnn, strSQL) = True Then Return True

            strSQL = "DELETE FROM T_YearPaySlip WHERE OutDate<" & fncDatabaseDate(0, txtYearLedgerDate.inpExValue) & ";"
            If pglExcute(Cnn, strSQL) = True Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Writes one opening-balance slip per supplier into the yearly supplier ledger. The balance is
    ''' the supplier's CarryOver, set to the period-end figure by subKaikakeUpdate, minus the stock
    ''' and plus the payments that Q_StockLedger reports for SlipYear 1, e.g. 5,200 - 9,000 + 6,000
    ''' = -1,800. A zero result writes nothing. Each slip and its single detail line use the negated
    ''' SupplierCode as both StorageKey and SlipCode, so supplier 12 gives -12.
    ''' </summary>
    Private Function subYearSupplierCarryOverSet() As Boolean
        Dim strSQL As String
        Dim shtSupplierCode As Short
        Dim lngCarryOver As Long
        Dim lngCarryNext As Long
        Dim intCounterStart As Integer
        Dim intCounter As Integer
        Dim intCounterEnd As Integer
        Dim strCallBack(1) As String

        '繰越金額残高の設定
        strSQL = "SELECT SupplierCode, CarryOver FROM T_Supplier ORDER BY SupplierCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                'データテーブルを生成
                Call pglCursorOpen(Cnn, strSQL, "T_Supplier", dtaGet, dtsGet)

                With dtsGet.Tables(0)
                    'ループの初期設定
                    intCounterStart = 0
                    intCounterEnd = .Rows.Count - 1

                    For intCounter = intCounterStart To intCounterEnd

                        With .Rows(intCounter)

                            'データの設定
                            shtSupplierCode = CShort(.Item("SupplierCode"))
                            lngCarryOver = CLng(.Item("CarryOver"))

                        End With

                        '年間仕入伝票に繰越残高を設定
                        strSQL = "SELECT SUM(StockPrice),SUm(PayPrice) FROM Q_StockLedger Where (SlipYear = 1) And (SupplierCode=" & shtSupplierCode.ToString & ");"
                        ' pglExcuteScalarLine is used as returning the two sums of one row as
                        ' text: element 0 holds the stock and element 1 the payments.
                        strCallBack = pglExcuteScalarLine(Cnn, strSQL)

                        lngCarryOver = CLng(lngCarryOver - fncNumericConvert(strCallBack(0)) + fncNumericConvert(strCallBack(1)))
                        If lngCarryOver <> 0 Then
                            lngCarryNext = 0

                            ' lngCarryNext is always 0 here, so the header stores the whole
                            ' balance as DetailPrice and TaxOutPrice, with zero tax.
                            strSQL = "INSERT INTO T_YearSupplierSlip(StorageKey, SlipCode, SlipDate, SupplierCode, DetailPrice, InTaxPrice, TaxOutPrice, TaxPrice, WeDemandDate)" & _
                                "VALUES(" & CStr(-1 * shtSupplierCode) & ", " & CStr(-1 * shtSupplierCode) & ", '1900/01/01', " & CStr(shtSupplierCode) & ", " & lngCarryOver.ToString & ", " & lngCarryNext.ToString & ", " & (lngCarryOver - lngCarryNext).ToString & ", " & lngCarryNext.ToString & ", '1900/01/01');"
                            If pglExcute(Cnn, strSQL) = True Then Return True

                            '年間仕入伝票詳細に繰越残高を設定
                            strSQL = "INSERT INTO T_YearSupplierSlipDetail(StorageKey, SlipCode, SerialNo, TaxClass, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount)" & _
                                "VALUES(" & CStr(-1 * shtSupplierCode) & ", " & CStr(-1 * shtSupplierCode) & ", 1, 1, 0, Null, '繰越額', " & lngCarryOver.ToString & ", 1);"
                            ' The detail line holds the balance as ItemCost with ItemCount 1.
                            If pglExcute(Cnn, strSQL) = True Then Return True
                        End If

                        'ステータス表示
                        subProcessStatus("年間仕入残高設定", .Rows.Count - intCounter)
                    Next
                End With
            End Using
        End Using

        Return False
    End Function

    ''' <summary>
    ''' Customer counterpart of subYearSupplierCarryOverSet. The opening balance is
    ''' T_User.CarryOver, set to the period-end figure by subUrikakeUpdate, minus the customer's
    ''' TaxOutPrice + TaxPrice total in the yearly sales ledger and plus their MoneyTotal in the
    ''' yearly money ledger, e.g. 12,000 - 30,000 + 25,000 = 7,000. A non-zero balance gets one
    ''' header row and one detail row. cmdOK_Click runs this after the ledger trimming.
    ''' </summary>
    Private Function subYearUserCarryOverSet() As Boolean
        Dim strSQL As String
        Dim strUserCode As String
        Dim lngCarryOver As Long
        Dim lngStorageKey As Long
        Dim lngCarryNext As Long
        Dim intCounterStart As Integer
        Dim intCounter As Integer
        Dim intCounterEnd As Integer
        Dim strCallBack(1) As String

        ' Keys are counted down from 0: the first customer with a balance gets -1 and the next -2,
        ' in UserCode order and independent of the customer codes.
        lngStorageKey = 0
        '繰越金額残高の設定
        strSQL = "SELECT UserCode, CarryOver FROM T_User ORDER BY UserCode;"
        Using dtsGet As New DataSet
            Using dtaGet As New Npgsql.NpgsqlDataAdapter
                'データテーブルを生成
                Call pglCursorOpen(Cnn, strSQL, "T_Supplier", dtaGet, dtsGet)

                With dtsGet.Tables(0)
                    'ループの初期設定
                    intCounterStart = 0
                    intCounterEnd = .Rows.Count - 1

                    For intCounter = intCounterStart To intCounterEnd

                        With .Rows(intCounter)

                            'データの設定
                            strUserCode = CStr(.Item("UserCode"))
                            lngCarryOver = CLng(.Item("CarryOver"))

                        End With

                        '年間売上伝票に繰越残高を入力
                        strSQL = "SELECT SUM(TaxOutPrice+TaxPrice) FROM T_YearSalesSlip WHERE UserCode=" & fncDatabaseString(strUserCode, False) & ";"
                        ' These sums include the rows that subYearLedgerUpdate copied into the
                        ' yearly ledgers earlier in the same transaction.
                        strCallBack(0) = pglExcuteScalar(Cnn, strSQL)
                        strSQL = "SELECT SUM(MoneyTotal) FROM T_YearMoneySlip WHERE UserCode=" & fncDatabaseString(strUserCode, False) & ";"
                        strCallBack(1) = pglExcuteScalar(Cnn, strSQL)

                        lngCarryOver = CLng(lngCarryOver - fncNumericConvert(strCallBack(0)) + fncNumericConvert(strCallBack(1)))
                        If lngCarryOver <> 0 Then
                            lngStorageKey -= 1
                            lngCarryNext = 0

                            ' The balance is stored in DetailPrice, TaxOutPrice and
                            ' SectionSalesPrice1, with zero tax and zero InProcessCost; the detail
                            ' row below repeats it as ItemCost and ItemPrice.
                            strSQL = "INSERT INTO T_YearSalesSlip(StorageKey, SlipCode, SalesDate, UserCode, UserName, DetailPrice, InTaxPrice, InProcessCost, TaxOutPrice, TaxPrice, SectionSalesPrice1, WeDemandDate)" & _
                                "VALUES(" & CStr(lngStorageKey) & ", " & CStr(lngStorageKey) & ", '1900/01/01', " & fncDatabaseString(strUserCode, False) & ", Null, " & lngCarryOver.ToString & ", " & lngCarryNext.ToString & ", 0, " & (lngCarryOver - lngCarryNext).ToString & ", " & lngCarryNext.ToString & ", " & lngCarryOver.ToString & ", '1900/01/01');"
                            If pglExcute(Cnn, strSQL) = True Then Return True
                            strSQL = "INSERT INTO T_YearSalesSlipDetail(StorageKey, SlipCode, SerialNo, SectionCode, TaxClass, ItemCode, ItemNumber, ItemName, ItemCost, ItemCount, ItemPrice, ItemClass)" & _
                                "VALUES(" & CStr(lngStorageKey) & ", " & CStr(lngStorageKey) & ", 1, 401, 1, 0, Null, '繰越額', " & lngCarryOver.ToString & ", 1, " & lngCarryOver.ToString & ", 0);"
                            If pglExcute(Cnn, strSQL) = True Then Return True

                        End If

                        'ステータス表示
                        subProcessStatus("年間売上残高設定", .Rows.Count - intCounter)
                    Next
                End With
            End Using
        End Using

        Return False
    End Function

    ''' <summary>
    ''' Advances both period dates by one year, first in usrCompany and then in T_Company. DateAdd
    ''' turns a 29 February into 28 February in a non-leap year. None of the steps that run after
    ''' this one in cmdOK_Click reads dteEndDate.
    ''' </summary>
    Private Function subCompanyUpdate() As Boolean
        Dim strSQL As String

        subProcessStatus("会計期間の更新")
        '会計期間の更新
        usrCompany.dteStartDate = DateAdd(DateInterval.Year, 1, usrCompany.dteStartDate)
        usrCompany.dteEndDate = DateAdd(DateInterval.Year, 1, usrCompany.dteEndDate)
        strSQL = "UPDATE T_Company SET StartDate=" & fncDatabaseDate(0, usrCompany.dteStartDate) & _
            ", EndDate=" & fncDatabaseDate(0, usrCompany.dteEndDate) & ";"
        Return pglExcute(Cnn, strSQL)
    End Function

    ''' <summary>
    ''' Runs the year-end steps in a fixed order on the shared connection inside one transaction.
    ''' Each step returns True on failure, which jumps to ROLLBACK_END; reaching the end of the list
    ''' jumps to COMMIT_END. The order matters: slips are copied to the yearly ledger, and balances
    ''' and credits are updated, before the period's slips are deleted, and ledger trimming comes
    ''' before the carry-over rows are written. Controls are disabled for the whole run and enabled
    ''' again at PROCESS_END on both paths.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'マウスポインタを砂時計にする
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the wait cursor appear before the long run starts.
        My.Application.DoEvents()

        'コントロール使用不可
        clsCtl.basControlEnabel(Me, False)

        'トランザクションの開始
        pglBeginTransaction(Cnn)

        'バックアップ
        If subBackup() = True Then GoTo ROLLBACK_END

        '年度移動
        If subYearLedgerUpdate() = True Then GoTo ROLLBACK_END

        '繰越在庫の更新
        If subZaikoUpdate() = True Then GoTo ROLLBACK_END

        '売掛金の更新
        If subUrikakeUpdate() = True Then GoTo ROLLBACK_END

        '得意先のクレジットを更新
        If subCreditUpdate() = True Then GoTo ROLLBACK_END

        '売上伝票の削除
        If subUriageUpdate() = True Then GoTo ROLLBACK_END

        '買掛金の更新
        If subKaikakeUpdate() = True Then GoTo ROLLBACK_END

        '仕入伝票の削除
        If subShiireUpdate() = True Then GoTo ROLLBACK_END

        '支払管理の更新
        If subPayControlUpdate() = True Then GoTo ROLLBACK_END

        '１年間以上前の売上台帳
        If subSalesYearLedgerUpdate() = True Then GoTo ROLLBACK_END

        '１年間以上前の仕入台帳
        If subSupplierYearLedgerUpdate() = True Then GoTo ROLLBACK_END

        '会計期間の設定
        If subCompanyUpdate() = True Then GoTo ROLLBACK_END

        '仕入残高の更新
        If subYearSupplierCarryOverSet() = True Then GoTo ROLLBACK_END

        '売上残高の更新
        If subYearUserCarryOverSet() = True Then GoTo ROLLBACK_END

        '実行
        GoTo COMMIT_END

ROLLBACK_END:
        ' Undoes every database change made on Cnn since pglBeginTransaction; the backup CSVs,
        ' written through the other connection, remain.
        pglRollbackTransaction(Cnn)
        ' subCompanyUpdate has already moved the period in memory; the stored one is read back.
        Call fncCompanyRead(Cnn)
        Me.Cursor = Cursors.Default
        MessageBox.Show("処理に失敗しました", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        GoTo PROCESS_END

COMMIT_END:
        ' Makes every step's changes permanent together; fncCompanyRead then reloads the company
        ' record, which now holds the advanced period.
        pglCommitTransaction(Cnn)
        '会社情報再読込み
        Call fncCompanyRead(Cnn)
        Me.Cursor = Cursors.Default
        MessageBox.Show("処理を完了しました", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

PROCESS_END:
        ' Both the commit and the rollback path reach this label, so the status label is cleared
        ' either way.
        lblStatus.Text = ""

        'コントロール使用可能
        clsCtl.basControlEnabel(Me, True)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frmYearUpdate_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    ''' <summary>
    ''' Shows the backup folder from usrEnviron(97) and proposes the ledger trimming date. The
    ''' proposal takes the earliest WeDemandDate in the yearly sales ledger, skipping carry-over
    ''' rows by requiring a SalesDate after their fixed date. It adds one year and uses the month
    ''' and day of the period start, e.g. an earliest year N with a 04/01 start gives N+1/04/01.
    ''' With no such row, the period start itself is proposed.
    ''' </summary>
    Private Sub frmYearUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        Dim varDate As String

        lblFilePath.Text = usrEnviron(97).strValue
        lblStatus.Text = ""

        '前回年次更新該当日付の取得
        strSQL = "SELECT Min(WeDemandDate) FROM T_YearSalesSlip Where SalesDate>" & fncDatabaseDate(0, CDate("1900/01/01")) & ";"
        varDate = pglExcuteScalar(Cnn, strSQL)

        If IsDate(varDate) = True Then
            txtYearLedgerDate.inpExValue = DateAdd(DateInterval.Year, 1, CDate(varDate)).ToString("yyyy") & "/" & usrCompany.dteStartDate.ToString("MM/dd")
        Else
            txtYearLedgerDate.inpExValue = usrCompany.dteStartDate.ToString("yyyy") & "/" & usrCompany.dteStartDate.ToString("MM/dd")
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the backup folder. The choice is accepted only when the database server
    ''' setting is localhost or the path begins with \\, because COPY in subBackup writes on the
    ''' server. Otherwise a message asks for a network folder, and lblFilePath keeps its value. A
    ''' trailing backslash is added when missing, because subBackup appends the day folder and the
    ''' file names directly.
    ''' </summary>
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim tmp As New FolderBrowserDialog

        ' ダイアログの説明を設定する（何のフォルダを選択するのかを明示する）
        tmp.Description = "フォルダを指定してください。"

        ' 初期表示するディレクトリを指定する
        tmp.RootFolder = System.Environment.SpecialFolder.Desktop

        ' デフォルトで選択するパス（フォルダ）を設定する
        tmp.SelectedPath = usrEnviron(97).strValue

        'ユーザーが新しいフォルダを作成できないようにする
        tmp.ShowNewFolderButton = False

        'ダイアログの表示
        If tmp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '選択したフォルダをテキストボックスへ表示する
            Dim strPath As String = tmp.SelectedPath

            '固定ネットワークか確認
            If usrEnviron(1).strValue = "localhost" OrElse (usrEnviron(1).strValue <> "localhost" AndAlso strPath.Substring(0, 2) = "\\") Then
                '文字列右側確認
                If Not tmp.SelectedPath.EndsWith("\") Then
                    lblFilePath.Text = tmp.SelectedPath & "\"
                Else
                    lblFilePath.Text = tmp.SelectedPath
                End If
            Else
                MessageBox.Show("ネットワークから選択して下さい", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub txtYearLedgerDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtYearLedgerDate.Validating
        If IsDate(txtYearLedgerDate.inpExValue) Then
            ' Keeps the year and month entered and replaces the day with the company demand day,
            ' e.g. month 02 with demand day 20 becomes yyyy/02/20; a day past the month's end
            ' becomes its last day. A value that is not a date cancels validation and keeps focus
            ' here.
            Dim dteDate As Date = CDate(txtYearLedgerDate.inpExValue)
            txtYearLedgerDate.inpExValue = dteDate.ToString("yyyy/MM") & "/" & Math.Min(CInt(usrCompany.shtDemandDay), Date.DaysInMonth(dteDate.Year, dteDate.Month)).ToString
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub
End Class

''' <summary>
''' Builds column layouts for grid list views, one private builder per list. Each builder creates a
''' clsDataView.usrSplitColumnsTag by assigning it to its own function name, calls Initialize with
''' the column count and SourceAdd with a source name and one of its fields, then adds each column
''' (index, caption, field name, type name, size and format) in index order. The public
''' fncSplitCaptionComboSet is the only caller of the builders: it picks one by an exact caption
''' string and returns the newly built object, or Nothing when no case assigns a result. The payment
''' and receipt builders first read T_ClassItem through the shared connection Cnn, because ten of
''' their amount-column captions come from that table. Nothing is kept between calls, so every call
''' builds a fresh object.
''' </summary>
Module basSplit


    ''' <summary>
    ''' Every builder in the module follows this order: create the tag through the function name,
    ''' Initialize with the count, SourceAdd, then Add columns 0 to count−1. The object left in the
    ''' function name at End Function is what the caller receives. This one is the first of six
    ''' two-column MasterCode/MasterName lists that differ only in view name and name caption
    ''' (House, Blood, Job, Section, Event, Unit).
    ''' </summary>
    Private Function subHouseSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subHouseSet = New clsDataView.usrSplitColumnsTag
        ' The count given to Initialize has to stay equal to the number of Add calls below, here
        ' two (indices 0 and 1). Adding or removing a column means changing this number and
        ' renumbering the indices in step.
        subHouseSet.Initialize(2) '列数指定

        'SQL文設定
        subHouseSet.SourceAdd("Q_HouseList", "MasterCode", "")

        'キャプション設定
        subHouseSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        ' The seventh argument is 3 on the numeric code column and 4 on the name column. The same
        ' split runs through the whole module: every date and numeric column passes 3, while most
        ' name and free-text columns pass 4.
        subHouseSet.Add(1, "住居名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Same two-column master layout as subHouseSet, read from Q_BloodList, with a relation-name
    ''' caption on column 1.
    ''' </summary>
    Private Function subBloodSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subBloodSet = New clsDataView.usrSplitColumnsTag
        subBloodSet.Initialize(2) '列数指定

        'SQL文設定
        subBloodSet.SourceAdd("Q_BloodList", "MasterCode", "")

        'キャプション設定
        subBloodSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        subBloodSet.Add(1, "続柄名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Same two-column master layout, read from Q_JobList. The job-name caption matches the "職業名"
    ''' case that selects it in the dispatcher.
    ''' </summary>
    Private Function subJobSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subJobSet = New clsDataView.usrSplitColumnsTag
        subJobSet.Initialize(2) '列数指定

        'SQL文設定
        subJobSet.SourceAdd("Q_JobList", "MasterCode", "")

        'キャプション設定
        subJobSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        subJobSet.Add(1, "職業名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Same two-column master layout, read from Q_SectionList. The dispatcher reaches it through
    ''' the "部門名" caption.
    ''' </summary>
    Private Function subSectionSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSectionSet = New clsDataView.usrSplitColumnsTag
        subSectionSet.Initialize(2) '列数指定

        'SQL文設定
        subSectionSet.SourceAdd("Q_SectionList", "MasterCode", "")

        'キャプション設定
        subSectionSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        subSectionSet.Add(1, "部門名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Same two-column master layout, read from Q_EventList. The dispatcher reaches it through the
    ''' "催事名" caption.
    ''' </summary>
    Private Function subEventSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subEventSet = New clsDataView.usrSplitColumnsTag
        subEventSet.Initialize(2) '列数指定

        'SQL文設定
        subEventSet.SourceAdd("Q_EventList", "MasterCode", "")

        'キャプション設定
        subEventSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        subEventSet.Add(1, "催事名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Postal-code lookup with nine columns: the code, four address columns (three parts plus the
    ''' full address), then four reading columns that mirror them.
    ''' </summary>
    Private Function subZipSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subZipSet = New clsDataView.usrSplitColumnsTag
        ' 9 = the code column + four address columns + four reading columns.
        subZipSet.Initialize(9) '列数指定

        'SQL文設定
        subZipSet.SourceAdd("Q_ZipList", "ZipKey", "")

        'キャプション設定
        subZipSet.Add(0, "番号", "ZipCode", "String", 7, "", 3)
        ' Only the address columns in this builder pass an eighth argument. It is 50 each time,
        ' equal to their fifth argument.
        subZipSet.Add(1, "都道府県", "Address1", "String", 50, "", 4, 50)
        subZipSet.Add(2, "市区町村", "Address2", "String", 50, "", 4, 50)
        subZipSet.Add(3, "町域", "Address3", "String", 50, "", 4, 50)
        subZipSet.Add(4, "全住所", "Address", "String", 50, "", 4, 50)

        ' Columns 5 to 8 pair with columns 1 to 4 in the same order (SubAddress1 with Address1,
        ' and so on up to SubAddress with Address). They pass 6 as the seventh argument, a value
        ' no other builder uses.
        subZipSet.Add(5, "都道府県よみ", "SubAddress1", "String", 50, "", 6, 50)
        subZipSet.Add(6, "市区町村よみ", "SubAddress2", "String", 50, "", 6, 50)
        subZipSet.Add(7, "町域よみ", "SubAddress3", "String", 50, "", 6, 50)
        subZipSet.Add(8, "全住所よみ", "SubAddress", "String", 50, "", 6, 50)

    End Function
    ''' <summary>
    ''' The dispatcher reaches this builder through the "ローン料率" caption. Its source field Class is
    ''' not one of the four displayed columns.
    ''' </summary>
    Private Function subSalesFreeSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSalesFreeSet = New clsDataView.usrSplitColumnsTag
        subSalesFreeSet.Initialize(4) '列数指定

        'SQL文設定
        subSalesFreeSet.SourceAdd("Q_SalesFreeList", "Class", "")

        'キャプション設定
        subSalesFreeSet.Add(0, "名称", "SalesFreeName", "String", 10, "", 4)
        ' The custom date format yy/MM/dd prints a two-digit year, then month and day. In .NET
        ' custom date formats the slash becomes the current culture's date separator.
        subSalesFreeSet.Add(1, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesFreeSet.Add(2, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        ' The EditUser column passes 63 as its fifth argument in every builder that lists it.
        subSalesFreeSet.Add(3, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Same two-column master layout, read from Q_UnitList. The dispatcher reaches it through
    ''' "商品単位名".
    ''' </summary>
    Private Function subUnitSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subUnitSet = New clsDataView.usrSplitColumnsTag
        subUnitSet.Initialize(2) '列数指定

        'SQL文設定
        subUnitSet.SourceAdd("Q_UnitList", "MasterCode", "")

        'キャプション設定
        subUnitSet.Add(0, "コード", "MasterCode", "Int32", 4, "####", 3)
        subUnitSet.Add(1, "商品単位名", "MasterName", "String", 10, "", 4)

    End Function
    ''' <summary>
    ''' Item master list with ten columns. The dispatcher reaches it through the "商品名" caption.
    ''' </summary>
    Private Function subItemSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subItemSet = New clsDataView.usrSplitColumnsTag
        subItemSet.Initialize(10) '列数指定

        'SQL文設定
        subItemSet.SourceAdd("Q_ItemList", "ItemCode", "")

        'キャプション設定
        subItemSet.Add(0, "コード", "ItemCode", "Int32", 4, "####", 3)
        subItemSet.Add(1, "商品名", "ItemName", "String", 20, "", 4)
        ' Field names are passed as literal strings, so ItemCalssName stays exactly as written
        ' here.
        subItemSet.Add(2, "分類", "ItemCalssName", "String", 2, "", 4)
        subItemSet.Add(3, "在庫確認", "ItemStockCheckName", "String", 3, "", 4)
        ' The format "##,###,###" groups thousands: 1234567 prints "1,234,567", 500 prints "500",
        ' and 0 prints empty. The three empty commas skip the optional eighth to tenth arguments,
        ' so the alignment lands in the eleventh position, as it does on every right-aligned
        ' column in the module.
        subItemSet.Add(4, "在庫連番", "ItemStockSerialNo", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subItemSet.Add(5, "商品単位", "ItemUnit", "String", 5, "", 4)
        subItemSet.Add(6, "手持商品表示", "GetItemShowName", "String", 5, "", 4)
        subItemSet.Add(7, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subItemSet.Add(8, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subItemSet.Add(9, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Supplier master with 17 columns. Its layout matches subCostlySet column for column, except
    ''' for the code and name fields and the view, so a layout change made to one usually belongs in
    ''' the other too.
    ''' </summary>
    Private Function subSupplierSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSupplierSet = New clsDataView.usrSplitColumnsTag
        subSupplierSet.Initialize(17) '列数指定

        'SQL文設定
        subSupplierSet.SourceAdd("Q_SupplierList", "SupplierCode", "")

        'キャプション設定
        subSupplierSet.Add(0, "コード", "SupplierCode", "Int32", 4, "####", 3)
        subSupplierSet.Add(1, "名称", "SupplierName", "String", 50, "", 4)
        subSupplierSet.Add(2, "郵便番号", "ZipCode", "String", 8, "", 3)
        subSupplierSet.Add(3, "住所", "Address", "String", 100, "", 4)
        subSupplierSet.Add(4, "TEL", "TelNo", "String", 20, "", 3)
        subSupplierSet.Add(5, "FAX", "FaxNo", "String", 20, "", 3)
        ' DemandDay uses "##", so a value of 25 shows "25" and a value of 0 shows blank.
        subSupplierSet.Add(6, "閉め日", "DemandDay", "Int32", 2, "##", 3)
        ' CarryOver is the one money column in this list. A negative balance such as -1500 prints
        ' "-1,500".
        subSupplierSet.Add(7, "前期買掛残", "CarryOver", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSupplierSet.Add(8, "消費税計算", "TaxTypeName", "String", 5, "", 4)
        subSupplierSet.Add(9, "端数処理", "TaxRoundName", "String", 5, "", 4)
        subSupplierSet.Add(10, "支払サイト", "CollectSiteName", "String", 5, "", 4)
        ' CollectDay has no format string, unlike DemandDay. A value of 0 therefore prints "0"
        ' instead of blank.
        subSupplierSet.Add(11, "支払日", "CollectDay", "Int32", 2, "", 3)
        subSupplierSet.Add(12, "振込手数料", "BankPaidChargeName", "String", 5, "", 4)
        subSupplierSet.Add(13, "手形支払", "PromissoryNoteName", "String", 5, "", 4)
        subSupplierSet.Add(14, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSet.Add(15, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSet.Add(16, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Expense-party master reached through "経費先". Apart from CostlyCode, CostlyName and
    ''' Q_CostlyList, its 17 columns copy subSupplierSet exactly.
    ''' </summary>
    Private Function subCostlySet() As clsDataView.usrSplitColumnsTag

        '初期化
        subCostlySet = New clsDataView.usrSplitColumnsTag
        subCostlySet.Initialize(17) '列数指定

        'SQL文設定
        subCostlySet.SourceAdd("Q_CostlyList", "CostlyCode", "")

        'キャプション設定
        subCostlySet.Add(0, "コード", "CostlyCode", "Int32", 4, "####", 3)
        subCostlySet.Add(1, "名称", "CostlyName", "String", 50, "", 4)
        subCostlySet.Add(2, "郵便番号", "ZipCode", "String", 8, "", 3)
        subCostlySet.Add(3, "住所", "Address", "String", 100, "", 4)
        subCostlySet.Add(4, "TEL", "TelNo", "String", 20, "", 3)
        subCostlySet.Add(5, "FAX", "FaxNo", "String", 20, "", 3)
        subCostlySet.Add(6, "閉め日", "DemandDay", "Int32", 2, "##", 3)
        subCostlySet.Add(7, "前期買掛残", "CarryOver", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subCostlySet.Add(8, "消費税計算", "TaxTypeName", "String", 5, "", 4)
        subCostlySet.Add(9, "端数処理", "TaxRoundName", "String", 5, "", 4)
        subCostlySet.Add(10, "支払サイト", "CollectSiteName", "String", 5, "", 4)
        subCostlySet.Add(11, "支払日", "CollectDay", "Int32", 2, "", 3)
        subCostlySet.Add(12, "振込手数料", "BankPaidChargeName", "String", 5, "", 4)
        subCostlySet.Add(13, "手形支払", "PromissoryNoteName", "String", 5, "", 4)
        subCostlySet.Add(14, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subCostlySet.Add(15, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subCostlySet.Add(16, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Staff list reached through "従業員". Its fields use the Menber spelling throughout, as the view
    ''' name Q_MenberList does.
    ''' </summary>
    Private Function subMenberSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subMenberSet = New clsDataView.usrSplitColumnsTag
        subMenberSet.Initialize(10) '列数指定

        'SQL文設定
        subMenberSet.SourceAdd("Q_MenberList", "MenberCode", "")

        'キャプション設定
        subMenberSet.Add(0, "コード", "MenberCode", "Int32", 4, "####", 3)
        subMenberSet.Add(1, "氏名", "MenberName", "String", 15, "", 4)
        ' MenberClassName is a display name with no numeric format. MenberCode, not this column,
        ' is the SourceAdd field.
        subMenberSet.Add(2, "区分", "MenberClassName", "String", 8, "", 4)
        subMenberSet.Add(3, "郵便番号", "MenberZip", "String", 8, "", 3)
        subMenberSet.Add(4, "住所", "Address", "String", 100, "", 4)
        subMenberSet.Add(5, "TEL", "MenberTel", "String", 20, "", 3)
        subMenberSet.Add(6, "携帯TEL", "MenberPoketTel", "String", 20, "", 3)
        subMenberSet.Add(7, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subMenberSet.Add(8, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subMenberSet.Add(9, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Purchase-slip list with 12 columns, keyed on SlipCode, which is also column 0.
    ''' </summary>
    Private Function subSupplierSlipSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSupplierSlipSet = New clsDataView.usrSplitColumnsTag
        subSupplierSlipSet.Initialize(12) '列数指定

        'SQL文設定
        subSupplierSlipSet.SourceAdd("Q_SupplierSlipList", "SlipCode", "")

        'キャプション設定
        subSupplierSlipSet.Add(0, "伝票番号", "SlipCode", "Int32", 10, "##########", 3)
        subSupplierSlipSet.Add(1, "仕入日", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSlipSet.Add(2, "仕入先", "SupplierCode", "Int32", 4, "####", 3)
        subSupplierSlipSet.Add(3, "仕入先名", "SupplierName", "String", 50, "", 4)
        ' DetailPrice, TaxOutPrice and TaxInPrice all share the grouped, right-aligned money
        ' format.
        subSupplierSlipSet.Add(4, "商品金額", "DetailPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSupplierSlipSet.Add(5, "税前金額", "TaxOutPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSupplierSlipSet.Add(6, "税込合計", "TaxInPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSupplierSlipSet.Add(7, "閉め日", "WeDemandDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSlipSet.Add(8, "仕入先伝票番号", "SupplierSlipCode", "String", 20, "", 3)
        subSupplierSlipSet.Add(9, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSlipSet.Add(10, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subSupplierSlipSet.Add(11, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Payment-slip list. Ten of its 18 column captions come from T_ClassItem at call time, so
    ''' every call runs a query through the shared connection Cnn before the tag is built.
    ''' </summary>
    Private Function subPaySlipSet() As clsDataView.usrSplitColumnsTag

        Dim iLoopIndex As Short
        ' Ten slots, indices 0 to 9, one for each amount column Pay1 to Pay10 added below.
        Dim clsClassItemNames(9) As String
        Dim strSQL As String
        Dim datClassItemList As DataTable

        '支払項目名称取得（分類コード10から）
        strSQL = "SELECT * FROM T_ClassItem WHERE ClassCode>9 ORDER BY ClassCode;"
        Using dsClassItemList As New DataSet
            Using adpClassItemList As New Npgsql.NpgsqlDataAdapter
                ' The code relies on pglCursorOpen filling a table named "T_ClassItem" in
                ' dsClassItemList from Cnn, because the next line reads that table by name.
                pglCursorOpen(Cnn, strSQL, "T_ClassItem", adpClassItemList, dsClassItemList)
                datClassItemList = dsClassItemList.Tables("T_ClassItem")
                ' More than ten rows would index past clsClassItemNames and throw
                ' IndexOutOfRangeException. Fewer than ten leave the trailing slots Nothing, so
                ' those Pay columns get a Nothing caption.
                For iLoopIndex = 0 To datClassItemList.Rows.Count - 1
                    ' A DBNull ClassName turns into an empty string through ToString, giving an
                    ' empty caption rather than an exception.
                    clsClassItemNames(iLoopIndex) = datClassItemList.Rows(iLoopIndex).Item("ClassName").ToString
                Next
                ' The names have already been copied into the string array, so the dataset and
                ' adapter being disposed at End Using does not affect the captions used below.
                datClassItemList = Nothing
            End Using
        End Using
        '初期化
        subPaySlipSet = New clsDataView.usrSplitColumnsTag
        ' 18 = four fixed leading columns + ten Pay columns + four trailing columns (total, dates,
        ' editor).
        subPaySlipSet.Initialize(18) '列数指定

        'SQL文設定
        subPaySlipSet.SourceAdd("Q_PayList", "SlipCode", "")

        'キャプション設定
        subPaySlipSet.Add(0, "伝票番号", "SlipCode", "Int32", 10, "##########", 3)
        subPaySlipSet.Add(1, "支払日", "OutDate", "DateTime", 10, "yy/MM/dd", 3)
        subPaySlipSet.Add(2, "支払先", "SupplierCode", "Int32", 4, "####", 3)
        subPaySlipSet.Add(3, "支払名", "SupplierName", "String", 50, "", 4)
        ' Index arithmetic: iLoopIndex 4 takes name 0 and field "Pay1", and iLoopIndex 13 takes
        ' name 9 and field "Pay10". The name index and field number are both offsets of the grid
        ' index, so moving the range means changing all three together.
        For iLoopIndex = 4 To 13
            subPaySlipSet.Add(iLoopIndex, clsClassItemNames(iLoopIndex - 4), ("Pay" & (iLoopIndex - 3).ToString), "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        Next
        ' PayTotal takes index 14, directly after the loop's last index, 13.
        subPaySlipSet.Add(14, "支払総額", "PayTotal", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subPaySlipSet.Add(15, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subPaySlipSet.Add(16, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subPaySlipSet.Add(17, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Regular-customer list reached through "固定客", with 21 columns. It reads the same Q_UserList
    ''' view as subUserFamilySet but passes UserPrimaryKey as the SourceAdd field.
    ''' </summary>
    Private Function subUserSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subUserSet = New clsDataView.usrSplitColumnsTag
        subUserSet.Initialize(21) '列数指定

        'SQL文設定
        subUserSet.SourceAdd("Q_UserList", "UserPrimaryKey", "")

        'キャプション設定
        subUserSet.Add(0, "氏名", "UserName", "String", 15, "", 4)
        ' Berthday is used as spelled. The same field name appears in every customer builder.
        subUserSet.Add(1, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3)
        subUserSet.Add(2, "続柄コード", "RelationCode", "Int32", 3, "###", 3)
        subUserSet.Add(3, "続柄名", "RelationName", "String", 10, "", 4)
        subUserSet.Add(4, "職業コード", "JobCode", "Int32", 3, "###", 3)
        subUserSet.Add(5, "職業名", "JobName", "String", 10, "", 4)
        subUserSet.Add(6, "摘要", "MenberComment", "String", 100, "", 4)
        subUserSet.Add(7, "管理番号", "UserControlCode", "String", 15, "", 3)
        ' The ChageMenber and IntroductionMenber pairs each show a code column followed by its
        ' name column, a pattern repeated in subNewUserSet and subAllUserSet.
        subUserSet.Add(8, "担当者コード", "ChageMenberCode", "Int32", 4, "####", 3)
        subUserSet.Add(9, "担当者名", "ChageMenberName", "String", 15, "", 4)
        subUserSet.Add(10, "紹介者コード", "IntroductionMenberCode", "Int32", 4, "####", 3)
        subUserSet.Add(11, "紹介者名", "IntroductionMenberName", "String", 15, "", 4)
        subUserSet.Add(12, "住居コード", "HouseRengeCode", "Int32", 3, "###", 3)
        subUserSet.Add(13, "住居名", "HouseRengeName", "String", 10, "", 4)
        subUserSet.Add(14, "郵便番号", "ZipCode", "String", 8, "", 3)
        subUserSet.Add(15, "住所", "Address", "String", 100, "", 4)
        ' The phone-number caption is paired with the UserCode field, and the sales-slip,
        ' receipt-slip, stock and rental lists make the same pairing.
        subUserSet.Add(16, "電話番号", "UserCode", "String", 15, "", 3)
        ' AriaCode passes 2 as the seventh argument here and in subNewUserSet. subAllUserSet and
        ' subSearchListSet pass 3 for the same field.
        subUserSet.Add(17, "検索ワード", "AriaCode", "String", 20, "", 2)
        subUserSet.Add(18, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subUserSet.Add(19, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subUserSet.Add(20, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Sales-slip list reached through "売上伝票", with 17 columns.
    ''' </summary>
    Private Function subSalesSlipSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSalesSlipSet = New clsDataView.usrSplitColumnsTag
        subSalesSlipSet.Initialize(17) '列数指定

        'SQL文設定
        subSalesSlipSet.SourceAdd("Q_SalesSlipList", "SlipCode", "")

        'キャプション設定
        subSalesSlipSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subSalesSlipSet.Add(1, "売上日", "SalesDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesSlipSet.Add(2, "納期日", "LimitDate", "DateTime", 10, "yy/MM/dd", 3)
        ' The rental start and end dates sit beside the sales and delivery dates, all formatted
        ' yy/MM/dd.
        subSalesSlipSet.Add(3, "レンタル開始日", "RentalStartDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesSlipSet.Add(4, "レンタル終了日", "RentalEndDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesSlipSet.Add(5, "電話番号", "UserCode", "String", 15, "", 3)
        subSalesSlipSet.Add(6, "担当者", "ChageMenberName", "String", 15, "", 4)
        subSalesSlipSet.Add(7, "紹介者", "IntroductionMenberName", "String", 15, "", 4)
        subSalesSlipSet.Add(8, "販売者", "SalesmanName", "String", 15, "", 4)
        subSalesSlipSet.Add(9, "氏名", "UserName", "String", 15, "", 4)
        subSalesSlipSet.Add(10, "税前金額", "TaxOutPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesSlipSet.Add(11, "税込合計", "TaxInPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' Memo1 and Memo2 are both free-text columns that pass 100 as the fifth argument.
        subSalesSlipSet.Add(12, "摘要", "Memo1", "String", 100, "", 4)
        subSalesSlipSet.Add(13, "社内摘要", "Memo2", "String", 100, "", 4)
        subSalesSlipSet.Add(14, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesSlipSet.Add(15, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesSlipSet.Add(16, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Receipt-slip list. It mirrors subPaySlipSet, but reads the other half of T_ClassItem and
    ''' places its ten amount columns one position later.
    ''' </summary>
    Private Function subMoneySlipSet() As clsDataView.usrSplitColumnsTag

        Dim iLoopIndex As Short
        ' Ten slots, indices 0 to 9, matching the fields Money1 to Money10.
        Dim clsClassItemNames(9) As String
        Dim strSQL As String
        Dim datClassItemList As DataTable
        '入金項目名称取得（分類コード10未満）
        strSQL = "SELECT * FROM T_ClassItem WHERE ClassCode<10 ORDER BY ClassCode;"
        Using dsClassItemList As New DataSet
            Using adpClassItemList As New Npgsql.NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "T_ClassItem", adpClassItemList, dsClassItemList)
                datClassItemList = dsClassItemList.Tables("T_ClassItem")
                ' The same limits apply as in subPaySlipSet: an eleventh row throws
                ' IndexOutOfRangeException, and missing rows leave Nothing captions.
                For iLoopIndex = 0 To datClassItemList.Rows.Count - 1
                    clsClassItemNames(iLoopIndex) = datClassItemList.Rows(iLoopIndex).Item("ClassName").ToString
                Next
                datClassItemList = Nothing
            End Using
        End Using
        '初期化
        subMoneySlipSet = New clsDataView.usrSplitColumnsTag
        ' 19 = five fixed leading columns + ten Money columns + four trailing columns.
        subMoneySlipSet.Initialize(19) '列数指定

        'SQL文設定
        subMoneySlipSet.SourceAdd("Q_MoneyList", "SlipCode", "")

        'キャプション設定
        subMoneySlipSet.Add(0, "伝票番号", "SlipCode", "Int32", 10, "##########", 3)
        subMoneySlipSet.Add(1, "入金日", "InDate", "DateTime", 10, "yy/MM/dd", 3)
        subMoneySlipSet.Add(2, "電話番号", "UserCode", "String", 15, "", 3)
        subMoneySlipSet.Add(3, "お客様名", "UserName", "String", 15, "", 4)
        subMoneySlipSet.Add(4, "摘要", "Memo1", "String", 100, "", 4)
        ' iLoopIndex 5 takes name 0 and field "Money1", and iLoopIndex 14 takes name 9 and field
        ' "Money10". The offsets are 5 and 4 here, against 4 and 3 in the payment builder, because
        ' of the extra Memo1 column at index 4.
        For iLoopIndex = 5 To 14
            subMoneySlipSet.Add(iLoopIndex, clsClassItemNames(iLoopIndex - 5), ("Money" & (iLoopIndex - 4).ToString), "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        Next
        ' MoneyTotal takes index 15, right after the loop's last index, 14.
        subMoneySlipSet.Add(15, "入金総額", "MoneyTotal", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subMoneySlipSet.Add(16, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subMoneySlipSet.Add(17, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subMoneySlipSet.Add(18, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Purchase ledger with 14 columns, sourced from Q_StockLedger with the field LedgerKey, which
    ''' is not displayed.
    ''' </summary>
    Private Function subStockLedgerSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subStockLedgerSet = New clsDataView.usrSplitColumnsTag
        subStockLedgerSet.Initialize(14) '列数指定

        'SQL文設定
        subStockLedgerSet.SourceAdd("Q_StockLedger", "LedgerKey", "")

        'キャプション設定
        subStockLedgerSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subStockLedgerSet.Add(1, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subStockLedgerSet.Add(2, "商品番号", "GoodsCode", "String", 30, "", 3)
        subStockLedgerSet.Add(3, "商品名", "ItemName", "String", 50, "", 4)
        subStockLedgerSet.Add(4, "単位", "ItemUnit", "String", 4, "", 4)
        ' Unit cost, quantity, purchase amount, slip amount, payment and balance all use the
        ' grouped, right-aligned Int32 format.
        subStockLedgerSet.Add(5, "仕入単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(6, "仕入数量", "ItemCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(7, "仕入金額", "StockPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(8, "伝票金額", "SlipPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(9, "支払金額", "PayPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' RengeTotal is used as spelled. The sales ledger uses the same field.
        subStockLedgerSet.Add(10, "残高", "RengeTotal", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(11, "摘要", "ItemComment", "String", 50, "", 4)
        ' SupplierCode here uses "#####" with 10 as its fifth argument and right alignment, unlike
        ' the "####" supplier-code columns in the master and slip lists.
        subStockLedgerSet.Add(12, "仕入先", "SupplierCode", "Int32", 10, "#####", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockLedgerSet.Add(13, "仕入先伝票番号", "SupplierSlipCode", "String", 15, "", 3)

    End Function

    ''' <summary>
    ''' Sales ledger with 13 columns. It reuses the purchase ledger's field names (ItemCost,
    ''' ItemCount, StockPrice, SlipPrice, PayPrice, RengeTotal) under sales captions and drops
    ''' SupplierSlipCode.
    ''' </summary>
    Private Function subSalesLedgerSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSalesLedgerSet = New clsDataView.usrSplitColumnsTag
        subSalesLedgerSet.Initialize(13) '列数指定

        'SQL文設定
        subSalesLedgerSet.SourceAdd("Q_SalesLedger", "LedgerKey", "")

        'キャプション設定
        subSalesLedgerSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subSalesLedgerSet.Add(1, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesLedgerSet.Add(2, "商品番号", "GoodsCode", "String", 30, "", 3)
        subSalesLedgerSet.Add(3, "商品名", "ItemName", "String", 50, "", 4)
        subSalesLedgerSet.Add(4, "単位", "ItemUnit", "String", 4, "", 4)
        subSalesLedgerSet.Add(5, "売上単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesLedgerSet.Add(6, "売上数量", "ItemCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' The sales-amount caption is paired with the StockPrice field, and the receipt caption
        ' two lines down with PayPrice, because both ledgers use the same field names.
        subSalesLedgerSet.Add(7, "売上金額", "StockPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesLedgerSet.Add(8, "伝票金額", "SlipPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesLedgerSet.Add(9, "入金金額", "PayPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesLedgerSet.Add(10, "残高", "RengeTotal", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesLedgerSet.Add(11, "摘要", "ItemComment", "String", 50, "", 4)
        subSalesLedgerSet.Add(12, "仕入先", "SupplierCode", "Int32", 10, "#####", 3, , , , DataGridViewContentAlignment.MiddleRight)

    End Function
    ''' <summary>
    ''' New-customer list reached through "新規客", with 23 columns. It follows subUserSet but adds
    ''' NewUserCode, TelNo and GroupupYear and has no UserCode column.
    ''' </summary>
    Private Function subNewUserSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subNewUserSet = New clsDataView.usrSplitColumnsTag
        subNewUserSet.Initialize(23) '列数指定

        'SQL文設定
        subNewUserSet.SourceAdd("Q_NewUserList", "UserPrimaryKey", "")

        'キャプション設定
        subNewUserSet.Add(0, "コード", "NewUserCode", "Int32", 10, "##########", 3)
        subNewUserSet.Add(1, "電話番号", "TelNo", "String", 15, "", 3)
        subNewUserSet.Add(2, "氏名", "UserName", "String", 15, "", 4)
        ' GroupupYear uses "####", so a four-digit year prints as is and 0 prints blank.
        subNewUserSet.Add(3, "成人年度", "GroupupYear", "Int32", 4, "####", 3)
        subNewUserSet.Add(4, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserSet.Add(5, "続柄コード", "RelationCode", "Int32", 3, "###", 3)
        subNewUserSet.Add(6, "続柄名", "RelationName", "String", 10, "", 4)
        subNewUserSet.Add(7, "職業コード", "JobCode", "Int32", 3, "###", 3)
        subNewUserSet.Add(8, "職業名", "JobName", "String", 10, "", 4)
        subNewUserSet.Add(9, "摘要", "MenberComment", "String", 100, "", 4)
        subNewUserSet.Add(10, "管理番号", "UserControlCode", "String", 15, "", 3)
        subNewUserSet.Add(11, "担当者コード", "ChageMenberCode", "Int32", 4, "####", 3)
        subNewUserSet.Add(12, "担当者名", "ChageMenberName", "String", 15, "", 4)
        subNewUserSet.Add(13, "紹介者コード", "IntroductionMenberCode", "Int32", 4, "####", 3)
        subNewUserSet.Add(14, "紹介者名", "IntroductionMenberName", "String", 15, "", 4)
        subNewUserSet.Add(15, "住居コード", "HouseRengeCode", "Int32", 3, "###", 3)
        subNewUserSet.Add(16, "住居名", "HouseRengeName", "String", 10, "", 4)
        subNewUserSet.Add(17, "郵便番号", "ZipCode", "String", 8, "", 3)
        subNewUserSet.Add(18, "住所", "Address", "String", 100, "", 4)
        ' The 2 on AriaCode matches the value passed for the same column in subUserSet.
        subNewUserSet.Add(19, "検索ワード", "AriaCode", "String", 20, "", 2)
        subNewUserSet.Add(20, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserSet.Add(21, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserSet.Add(22, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' New-customer staff assignment list with 11 columns. NewUserCode is both the SourceAdd field
    ''' and column 0.
    ''' </summary>
    Private Function subNewUserMenberSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subNewUserMenberSet = New clsDataView.usrSplitColumnsTag
        subNewUserMenberSet.Initialize(11) '列数指定

        'SQL文設定
        subNewUserMenberSet.SourceAdd("Q_NewUserMenberSetList", "NewUserCode", "")

        'キャプション設定
        subNewUserMenberSet.Add(0, "登録番号", "NewUserCode", "Int32", 10, "##########", 3)
        subNewUserMenberSet.Add(1, "電話番号", "TelNo", "String", 15, "", 3)
        ' TopUserName and NextUserName are two separate name columns for the same registration.
        subNewUserMenberSet.Add(2, "代表者", "TopUserName", "String", 15, "", 4)
        subNewUserMenberSet.Add(3, "該当者", "NextUserName", "String", 15, "", 4)
        subNewUserMenberSet.Add(4, "管理番号", "UserControlCode", "String", 15, "", 3)
        subNewUserMenberSet.Add(5, "担当者名", "ChageMenberName", "String", 15, "", 4)
        subNewUserMenberSet.Add(6, "紹介者名", "IntroductionMenberName", "String", 15, "", 4)
        subNewUserMenberSet.Add(7, "住居コード", "HouseRengeCode", "Int32", 3, "###", 3)
        subNewUserMenberSet.Add(8, "住居名", "HouseRengeName", "String", 10, "", 4)
        subNewUserMenberSet.Add(9, "郵便番号", "ZipCode", "String", 8, "", 3)
        subNewUserMenberSet.Add(10, "住所", "Address", "String", 100, "", 4)

    End Function
    ''' <summary>
    ''' Set-item list reached through "セット商品". PlanCode is a String, so it is shown as stored text
    ''' without the numeric "####" format.
    ''' </summary>
    Private Function subPlanItemSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subPlanItemSet = New clsDataView.usrSplitColumnsTag
        subPlanItemSet.Initialize(5) '列数指定

        'SQL文設定
        subPlanItemSet.SourceAdd("Q_PlanItemList", "PlanCode", "")

        'キャプション設定
        subPlanItemSet.Add(0, "コード", "PlanCode", "String", 10, "", 3)
        subPlanItemSet.Add(1, "名称", "PlanName", "String", 50, "", 4)
        subPlanItemSet.Add(2, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subPlanItemSet.Add(3, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subPlanItemSet.Add(4, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Combined customer roster with 24 columns, sourced with the field UserPrimary, which is not
    ''' displayed.
    ''' </summary>
    Private Function subAllUserSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subAllUserSet = New clsDataView.usrSplitColumnsTag
        subAllUserSet.Initialize(24) '列数指定

        'SQL文設定
        subAllUserSet.SourceAdd("Q_AllUserList", "UserPrimary", "")

        'キャプション設定
        subAllUserSet.Add(0, "名簿", "MemberShip", "String", 3, "", 4)
        ' EntryCode uses nine # characters, so values print ungrouped and 0 prints blank.
        subAllUserSet.Add(1, "登録番号", "EntryCode", "Int32", 10, "#########", 3)
        subAllUserSet.Add(2, "氏名", "UserName", "String", 15, "", 4)
        subAllUserSet.Add(3, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3)
        subAllUserSet.Add(4, "続柄コード", "RelationCode", "Int32", 3, "###", 3)
        subAllUserSet.Add(5, "続柄名", "RelationName", "String", 10, "", 4)
        subAllUserSet.Add(6, "職業コード", "JobCode", "Int32", 3, "###", 3)
        subAllUserSet.Add(7, "職業名", "JobName", "String", 10, "", 4)
        subAllUserSet.Add(8, "個人摘要", "MenberComment", "String", 100, "", 4)
        subAllUserSet.Add(9, "管理番号", "UserControlCode", "String", 15, "", 3)
        subAllUserSet.Add(10, "担当者コード", "ChageMenberCode", "Int32", 4, "####", 3)
        subAllUserSet.Add(11, "担当者名", "ChageMenberName", "String", 15, "", 4)
        subAllUserSet.Add(12, "紹介者コード", "IntroductionMenberCode", "Int32", 4, "####", 3)
        subAllUserSet.Add(13, "紹介者名", "IntroductionMenberName", "String", 15, "", 4)
        subAllUserSet.Add(14, "住居コード", "HouseRengeCode", "Int32", 3, "###", 3)
        subAllUserSet.Add(15, "住居名", "HouseRengeName", "String", 10, "", 4)
        subAllUserSet.Add(16, "郵便番号", "ZipCode", "String", 8, "", 3)
        subAllUserSet.Add(17, "住所", "Address", "String", 100, "", 4)
        subAllUserSet.Add(18, "電話番号", "TelNo", "String", 15, "", 3)
        subAllUserSet.Add(19, "地区コード", "AriaCode", "String", 20, "", 3)
        ' Comment passes 200 as its fifth argument, the largest such value in the module.
        subAllUserSet.Add(20, "摘要", "Comment", "String", 200, "", 3)
        subAllUserSet.Add(21, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subAllUserSet.Add(22, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subAllUserSet.Add(23, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Stocked-slip detail list reached through "在庫伝票", with 15 columns.
    ''' </summary>
    Private Function subStockedSlipListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subStockedSlipListSet = New clsDataView.usrSplitColumnsTag
        subStockedSlipListSet.Initialize(15) '列数指定

        'SQL文設定
        subStockedSlipListSet.SourceAdd("Q_StockedSlipList", "SlipCode", "")

        'キャプション設定
        subStockedSlipListSet.Add(0, "伝票番号", "SlipCode", "Int32", 10, "", 3)
        subStockedSlipListSet.Add(1, "日付", "StockItemDate", "DateTime", 10, "yy/MM/dd", 3)
        subStockedSlipListSet.Add(2, "仕入先コード", "SupplierCode", "Int32", 4, "####", 3)
        subStockedSlipListSet.Add(3, "仕入先名", "SupplierName", "String", 15, "", 4)
        subStockedSlipListSet.Add(4, "商品番号", "GoodsCode", "String", 30, "", 3)
        subStockedSlipListSet.Add(5, "商品名", "ItemName", "String", 50, "", 4)
        subStockedSlipListSet.Add(6, "単位", "ItemUnit", "String", 4, "", 4)
        subStockedSlipListSet.Add(7, "数量", "ItemCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedSlipListSet.Add(8, "単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedSlipListSet.Add(9, "売価", "SalesPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedSlipListSet.Add(10, "摘要1", "Comment1", "String", 50, "", 4)
        subStockedSlipListSet.Add(11, "摘要2", "Comment2", "String", 50, "", 4)
        subStockedSlipListSet.Add(12, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subStockedSlipListSet.Add(13, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subStockedSlipListSet.Add(14, "更新者名", "EditUser", "String", 63, "", 3)

    End Function
    ''' <summary>
    ''' Stock detail list with 18 columns. After the descriptive columns it shows three
    ''' count/cost/amount groups: stock, purchase (Order...) and sales.
    ''' </summary>
    Private Function subStockedListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subStockedListSet = New clsDataView.usrSplitColumnsTag
        subStockedListSet.Initialize(18) '列数指定

        'SQL文設定
        subStockedListSet.SourceAdd("Q_StockedList", "GrobalSlipCode", "")

        'キャプション設定
        subStockedListSet.Add(0, "伝票番号", "SlipCode", "Int32", 10, "", 3)
        subStockedListSet.Add(1, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subStockedListSet.Add(2, "電話番号", "UserCode", "String", 15, "", 3)
        subStockedListSet.Add(3, "氏名", "UserName", "String", 15, "", 4)
        subStockedListSet.Add(4, "商品番号", "GoodsCode", "String", 30, "", 3)
        subStockedListSet.Add(5, "商品名", "GoodsName", "String", 50, "", 4)
        subStockedListSet.Add(6, "単位", "ItemUnit", "String", 4, "", 4)
        subStockedListSet.Add(7, "仕入先コード", "SupplierCode", "Int32", 4, "####", 3)
        subStockedListSet.Add(8, "仕入先名", "SupplierName", "String", 15, "", 4)
        subStockedListSet.Add(9, "在庫数量", "StockCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(10, "在庫単価", "StockCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(11, "在庫金額", "StockPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(12, "仕入数量", "OrderCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(13, "仕入単価", "OrderCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(14, "仕入金額", "OrderPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' SalseCount is used as spelled, next to SalesCost and SalesPrice.
        subStockedListSet.Add(15, "販売数量", "SalseCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(16, "販売単価", "SalesCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subStockedListSet.Add(17, "販売金額", "SalesPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)

    End Function

    ''' <summary>
    ''' Search-result list reached through "検索結果", with 19 columns. Column 0 is the module's only
    ''' Boolean column.
    ''' </summary>
    Private Function subSearchListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSearchListSet = New clsDataView.usrSplitColumnsTag
        subSearchListSet.Initialize(19) '列数指定

        'SQL文設定
        subSearchListSet.SourceAdd("Q_UserSearchList", "Code", "")

        'キャプション設定
        subSearchListSet.Add(0, "選択", "CheckMark", "Boolean", 1, "", 4, , 3, , DataGridViewContentAlignment.MiddleCenter)
        ' Most columns in this builder pass True as the tenth argument. Columns 0, 2, 3 and 12 do
        ' not.
        subSearchListSet.Add(1, "名簿", "MemberShip", "String", 5, "", 3, , , True)
        subSearchListSet.Add(2, "氏名", "UserName", "String", 15, "", 4)
        subSearchListSet.Add(3, "連名", "GuidanceSendName", "String", 20, "", 4)
        subSearchListSet.Add(4, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3, , , True)
        ' The caption 誕生月 appears twice, on column 5 (BerthdayMnth, "##", fifth argument 2) and
        ' column 7 (BerthdayMonth, "###", fifth argument 3). Captions are not unique, and the
        ' field names tell the columns apart.
        subSearchListSet.Add(5, "誕生月", "BerthdayMnth", "Int32", 2, "##", 3, , , True)
        subSearchListSet.Add(6, "年齢", "MyAge", "Int32", 3, "###", 3, , , True)
        subSearchListSet.Add(7, "誕生月", "BerthdayMonth", "Int32", 3, "###", 3, , , True)
        subSearchListSet.Add(8, "続柄名", "RelationName", "String", 10, "", 4, , , True)
        subSearchListSet.Add(9, "職業名", "JobName", "String", 10, "", 4, , , True)
        subSearchListSet.Add(10, "個人摘要", "MenberComment", "String", 100, "", 4, , , True)
        subSearchListSet.Add(11, "管理番号", "UserControlCode", "String", 15, "", 3, , , True)
        subSearchListSet.Add(12, "担当者名", "ChageMenberName", "String", 15, "", 4)
        subSearchListSet.Add(13, "紹介者名", "IntroductionMenberName", "String", 15, "", 4, , , True)
        subSearchListSet.Add(14, "住居名", "HouseRengeName", "String", 10, "", 4, , , True)
        subSearchListSet.Add(15, "郵便番号", "ZipCode", "String", 8, "", 3, , , True)
        subSearchListSet.Add(16, "住所", "Address", "String", 100, "", 4, , , True)
        subSearchListSet.Add(17, "電話番号", "TelNo", "String", 15, "", 3, , , True)
        subSearchListSet.Add(18, "検索ワード", "AriaCode", "String", 20, "", 3, , , True)

    End Function
    ''' <summary>
    ''' Stock-take summary reached through "棚卸表合計", with 18 columns. GoodsCode is both the SourceAdd
    ''' field and column 1.
    ''' </summary>
    Private Function subTanaoroshiListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subTanaoroshiListSet = New clsDataView.usrSplitColumnsTag
        subTanaoroshiListSet.Initialize(18) '列数指定

        'SQL文設定
        subTanaoroshiListSet.SourceAdd("Q_TanaoroshiList", "GoodsCode", "")

        'キャプション設定
        subTanaoroshiListSet.Add(0, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subTanaoroshiListSet.Add(1, "商品番号", "GoodsCode", "String", 30, "", 3)
        subTanaoroshiListSet.Add(2, "商品名", "GoodsName", "String", 50, "", 4)
        subTanaoroshiListSet.Add(3, "仕入先コード", "SupplierCode", "Int32", 4, "####", 3)
        subTanaoroshiListSet.Add(4, "仕入先名", "SupplierName", "String", 15, "", 4)
        subTanaoroshiListSet.Add(5, "仕入単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(6, "売単価", "ReferencePrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' The quantity columns run carry-over, in, out, four adjustment columns, then resulting
        ' stock, each grouped and right-aligned.
        subTanaoroshiListSet.Add(7, "繰越数", "CarryCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(8, "仕入数", "InCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(9, "販売数", "OutCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(10, "調整1", "AdjustCount1", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(11, "調整2", "AdjustCount2", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(12, "調整3", "AdjustCount3", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(13, "調整4", "AdjustCount4", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(14, "在庫数", "StockCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(15, "在庫金額", "StockPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiListSet.Add(16, "摘要1", "Comment1", "String", 50, "", 4)
        subTanaoroshiListSet.Add(17, "摘要2", "Comment2", "String", 50, "", 4)

    End Function
    ''' <summary>
    ''' Stock-take detail reached through "棚卸表詳細". Its 13 columns are SlipCode, then the summary's
    ''' columns 0 to 9 in the same order, then the customer code and name.
    ''' </summary>
    Private Function subTanaoroshiDitailsListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subTanaoroshiDitailsListSet = New clsDataView.usrSplitColumnsTag
        subTanaoroshiDitailsListSet.Initialize(13) '列数指定

        'SQL文設定
        subTanaoroshiDitailsListSet.SourceAdd("Q_TanaoroshiDitails", "GrobalKey", "")

        'キャプション設定
        subTanaoroshiDitailsListSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subTanaoroshiDitailsListSet.Add(1, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subTanaoroshiDitailsListSet.Add(2, "商品番号", "GoodsCode", "String", 30, "", 3)
        subTanaoroshiDitailsListSet.Add(3, "商品名", "GoodsName", "String", 50, "", 4)
        subTanaoroshiDitailsListSet.Add(4, "仕入先コード", "SupplierCode", "Int32", 4, "####", 3)
        subTanaoroshiDitailsListSet.Add(5, "仕入先名", "SupplierName", "String", 15, "", 4)
        subTanaoroshiDitailsListSet.Add(6, "仕入単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiDitailsListSet.Add(7, "売単価", "ReferencePrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiDitailsListSet.Add(8, "繰越数", "CarryCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiDitailsListSet.Add(9, "仕入数", "InCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subTanaoroshiDitailsListSet.Add(10, "販売数", "OutCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' The customer-code caption uses the String field UserCode, not an Int32 code, so no
        ' numeric format applies.
        subTanaoroshiDitailsListSet.Add(11, "販売先コード", "UserCode", "String", 15, "", 3)
        subTanaoroshiDitailsListSet.Add(12, "販売先名", "UserName", "String", 15, "", 4)

    End Function

    ''' <summary>
    ''' Sold-items list reached through "販売商品一覧", with 10 columns, sourced with the field ListKey,
    ''' which is not displayed.
    ''' </summary>
    Private Function subSalesItemListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subSalesItemListSet = New clsDataView.usrSplitColumnsTag
        subSalesItemListSet.Initialize(10) '列数指定

        'SQL文設定
        subSalesItemListSet.SourceAdd("Q_SalesItemList", "ListKey", "")

        'キャプション設定
        subSalesItemListSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subSalesItemListSet.Add(1, "日付", "SlipDate", "DateTime", 10, "yy/MM/dd", 3)
        subSalesItemListSet.Add(2, "商品番号", "GoodsCode", "String", 30, "", 3)
        subSalesItemListSet.Add(3, "商品名", "ItemName", "String", 50, "", 4)
        subSalesItemListSet.Add(4, "単位", "ItemUnit", "String", 4, "", 4)
        subSalesItemListSet.Add(5, "単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesItemListSet.Add(6, "数量", "ItemCount", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' ItemPrice has its own field name here, while the ledgers use StockPrice for the amount.
        subSalesItemListSet.Add(7, "金額", "ItemPrice", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subSalesItemListSet.Add(8, "電話番号", "UserCode", "String", 15, "", 3)
        subSalesItemListSet.Add(9, "顧客名", "UserName", "String", 15, "", 4)

    End Function

    ''' <summary>
    ''' Two-column goods-number picker. subRentalGoodsCodeListSet has the same layout and reads
    ''' Q_RentalGoodsCodeList.
    ''' </summary>
    Private Function subGoodsCodeListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subGoodsCodeListSet = New clsDataView.usrSplitColumnsTag
        subGoodsCodeListSet.Initialize(2) '列数指定

        'SQL文設定
        subGoodsCodeListSet.SourceAdd("Q_GoodsCodeList", "GoodsCode", "")

        'キャプション設定
        subGoodsCodeListSet.Add(0, "商品番号", "GoodsCode", "String", 30, "", 3)
        subGoodsCodeListSet.Add(1, "商品名", "ItemName", "String", 50, "", 4)

    End Function

    ''' <summary>
    ''' Rental reservation list reached through "レンタル予約", with 13 columns, sourced with the field
    ''' Key, which is not displayed.
    ''' </summary>
    Private Function subRentalListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subRentalListSet = New clsDataView.usrSplitColumnsTag
        subRentalListSet.Initialize(13) '列数指定

        'SQL文設定
        subRentalListSet.SourceAdd("Q_RentalLedger", "Key", "")

        'キャプション設定
        subRentalListSet.Add(0, "伝票番号", "SlipCode", "String", 10, "", 3)
        subRentalListSet.Add(1, "売上日", "SalesDate", "DateTime", 10, "yy/MM/dd", 3)
        subRentalListSet.Add(2, "予約開始", "RentalStartDate", "DateTime", 10, "yy/MM/dd", 3)
        subRentalListSet.Add(3, "予約終了", "RentalEndDate", "DateTime", 10, "yy/MM/dd", 3)
        subRentalListSet.Add(4, "電話番号", "UserCode", "String", 15, "", 3)
        subRentalListSet.Add(5, "顧客名", "UserName", "String", 15, "", 4)
        subRentalListSet.Add(6, "商品番号", "GoodsCode", "String", 30, "", 3)
        subRentalListSet.Add(7, "商品名", "ItemName", "String", 50, "", 4)
        subRentalListSet.Add(8, "単位", "ItemUnit", "String", 4, "", 3)
        ' ItemCount uses "##,###" with 4 as its fifth argument, so 1200 prints "1,200" and 0
        ' prints blank.
        subRentalListSet.Add(9, "数", "ItemCount", "Int32", 4, "##,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        subRentalListSet.Add(10, "単価", "ItemCost", "Int32", 10, "##,###,###", 3, , , , DataGridViewContentAlignment.MiddleRight)
        ' SalesPrice is the only column in this builder that passes True as the tenth argument.
        subRentalListSet.Add(11, "売価", "SalesPrice", "Int32", 10, "##,###,###", 3, , , True, DataGridViewContentAlignment.MiddleRight)
        ' Schedule is a plain String column with no format.
        subRentalListSet.Add(12, "スケジュール", "Schedule", "String", 10, "", 3)

    End Function

    ''' <summary>
    ''' Same two columns as subGoodsCodeListSet but read from the rental goods view. The dispatcher
    ''' reaches it through "レンタル商品番号".
    ''' </summary>
    Private Function subRentalGoodsCodeListSet() As clsDataView.usrSplitColumnsTag

        '初期化
        subRentalGoodsCodeListSet = New clsDataView.usrSplitColumnsTag
        subRentalGoodsCodeListSet.Initialize(2) '列数指定

        'SQL文設定
        subRentalGoodsCodeListSet.SourceAdd("Q_RentalGoodsCodeList", "GoodsCode", "")

        'キャプション設定
        subRentalGoodsCodeListSet.Add(0, "商品番号", "GoodsCode", "String", 30, "", 3)
        subRentalGoodsCodeListSet.Add(1, "商品名", "ItemName", "String", 50, "", 4)

    End Function

    ''' <summary>
    ''' Family subset of the regular-customer list. It reads the same Q_UserList view as subUserSet
    ''' but passes UserName as the SourceAdd field, and its seven columns are subUserSet's columns 0
    ''' to 6 in the same order.
    ''' </summary>
    Private Function subUserFamilySet() As clsDataView.usrSplitColumnsTag

        '初期化
        subUserFamilySet = New clsDataView.usrSplitColumnsTag
        subUserFamilySet.Initialize(7) '列数指定

        'SQL文設定
        subUserFamilySet.SourceAdd("Q_UserList", "UserName", "")

        'キャプション設定
        subUserFamilySet.Add(0, "氏名", "UserName", "String", 15, "", 4)
        subUserFamilySet.Add(1, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3)
        subUserFamilySet.Add(2, "続柄コード", "RelationCode", "Int32", 3, "###", 3)
        subUserFamilySet.Add(3, "続柄名", "RelationName", "String", 10, "", 4)
        subUserFamilySet.Add(4, "職業コード", "JobCode", "Int32", 3, "###", 3)
        subUserFamilySet.Add(5, "職業名", "JobName", "String", 10, "", 4)
        subUserFamilySet.Add(6, "摘要", "MenberComment", "String", 100, "", 4)

    End Function

    ''' <summary>
    ''' Family subset of the new-customer list. Its 11 columns are subNewUserSet's columns 2 to 9
    ''' followed by the three entry/edit columns, read from Q_NewUserList with UserName as the
    ''' SourceAdd field.
    ''' </summary>
    Private Function subNewUserFamilySet() As clsDataView.usrSplitColumnsTag

        '初期化
        subNewUserFamilySet = New clsDataView.usrSplitColumnsTag
        subNewUserFamilySet.Initialize(11) '列数指定

        'SQL文設定
        subNewUserFamilySet.SourceAdd("Q_NewUserList", "UserName", "")

        'キャプション設定
        subNewUserFamilySet.Add(0, "氏名", "UserName", "String", 15, "", 4)
        subNewUserFamilySet.Add(1, "成人年度", "GroupupYear", "Int32", 4, "####", 3)
        subNewUserFamilySet.Add(2, "生年月日", "Berthday", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserFamilySet.Add(3, "続柄コード", "RelationCode", "Int32", 3, "###", 3)
        subNewUserFamilySet.Add(4, "続柄名", "RelationName", "String", 10, "", 4)
        subNewUserFamilySet.Add(5, "職業コード", "JobCode", "Int32", 3, "###", 3)
        subNewUserFamilySet.Add(6, "職業名", "JobName", "String", 10, "", 4)
        subNewUserFamilySet.Add(7, "摘要", "MenberComment", "String", 100, "", 4)
        subNewUserFamilySet.Add(8, "登録日", "EntryDate", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserFamilySet.Add(9, "更新日", "EditDate", "DateTime", 10, "yy/MM/dd", 3)
        subNewUserFamilySet.Add(10, "更新者名", "EditUser", "String", 63, "", 3)

    End Function

    ''' <summary>
    ''' Maps a caption to its column layout by exact string comparison and returns a newly built
    ''' tag. A caption with no Case, and the "バーコード出力" case, never assign the function name, so VB
    ''' returns Nothing and callers must test for it. Each of the module's 34 private builders is
    ''' reached through exactly one Case.
    ''' </summary>
    Public Function fncSplitCaptionComboSet(ByVal strRecordCaption As String) As clsDataView.usrSplitColumnsTag

        ' The case strings are the only lookup keys. A new layout needs both a private builder and
        ' a Case here, and renaming a caption here breaks callers that pass the old string.
        Select Case strRecordCaption
            ' The case keys are independent of the column captions: "商品名" here selects subItemSet,
            ' although other builders also use 商品名 as a column caption.
            Case "商品名" '使用可
                fncSplitCaptionComboSet = subItemSet()
            Case "セット商品" '使用可
                fncSplitCaptionComboSet = subPlanItemSet()
            Case "郵便番号" '使用可
                fncSplitCaptionComboSet = subZipSet()
            Case "ローン料率" '使用可
                fncSplitCaptionComboSet = subSalesFreeSet()
            Case "住居名" '使用可
                fncSplitCaptionComboSet = subHouseSet()
            Case "続柄名" '使用可
                fncSplitCaptionComboSet = subBloodSet()
            Case "職業名" '使用可
                fncSplitCaptionComboSet = subJobSet()
            Case "部門名" '使用可
                fncSplitCaptionComboSet = subSectionSet()
            Case "催事名" '使用可
                fncSplitCaptionComboSet = subEventSet()
            Case "商品単位名" '使用可
                fncSplitCaptionComboSet = subUnitSet()

            Case "従業員" '使用可
                fncSplitCaptionComboSet = subMenberSet()
            Case "固定客" '使用可
                fncSplitCaptionComboSet = subUserSet()
            Case "仕入先" '使用可
                fncSplitCaptionComboSet = subSupplierSet()
            Case "売上伝票" '使用可
                fncSplitCaptionComboSet = subSalesSlipSet()
            ' This case and "支払伝票" query T_ClassItem on every call, so they need the shared
            ' connection to be usable and reflect the current class names each time.
            Case "入金伝票" '使用可
                fncSplitCaptionComboSet = subMoneySlipSet()
            Case "売上元帳" '使用可
                fncSplitCaptionComboSet = subSalesLedgerSet()

            Case "仕入伝票" '使用可
                fncSplitCaptionComboSet = subSupplierSlipSet()
            Case "支払伝票" '使用可
                fncSplitCaptionComboSet = subPaySlipSet()
            Case "仕入元帳" '使用可
                fncSplitCaptionComboSet = subStockLedgerSet()

            Case "在庫明細" '使用可
                fncSplitCaptionComboSet = subStockedListSet()

            ' The new-customer cases select layouts separate from the regular-customer ones,
            ' although several columns are shared.
            Case "新規客"
                fncSplitCaptionComboSet = subNewUserSet()
            Case "新規客従業員登録"
                fncSplitCaptionComboSet = subNewUserMenberSet()


            ' The search-result layout is the only one with the Boolean check column.
            Case "検索結果"
                fncSplitCaptionComboSet = subSearchListSet()
            Case "全顧客名簿"
                fncSplitCaptionComboSet = subAllUserSet()
            Case "経費先"
                fncSplitCaptionComboSet = subCostlySet()

            Case "在庫伝票"
                fncSplitCaptionComboSet = subStockedSlipListSet()

            ' The summary and detail stock-take layouts share their first columns; see
            ' subTanaoroshiDitailsListSet.
            Case "棚卸表合計"
                fncSplitCaptionComboSet = subTanaoroshiListSet()
            Case "棚卸表詳細"
                fncSplitCaptionComboSet = subTanaoroshiDitailsListSet()
            Case "販売商品一覧"
                fncSplitCaptionComboSet = subSalesItemListSet()
            Case "商品番号"
                fncSplitCaptionComboSet = subGoodsCodeListSet()

            ' This case assigns nothing, so the result is Nothing, the same as for an unmatched
            ' caption.
            Case "バーコード出力"
                'フォームによる出力設定
            Case "レンタル予約"
                fncSplitCaptionComboSet = subRentalListSet()
            Case "レンタル商品番号"
                fncSplitCaptionComboSet = subRentalGoodsCodeListSet()
            ' The two family cases return column subsets of the "固定客" and "新規客" layouts.
            Case "固定客家族"
                fncSplitCaptionComboSet = subUserFamilySet()
            Case "新規客家族"
                fncSplitCaptionComboSet = subNewUserFamilySet()
        End Select
    End Function

End Module

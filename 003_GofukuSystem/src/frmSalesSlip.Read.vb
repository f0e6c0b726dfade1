' Loads a sales slip into the entry form, keeps its totals and tax labels current, validates it
' before saving, and folds its amounts into per-customer year-tax and item tallies. subSQL is the
' entry point. It takes a record lock, reads the slip header and up to 25 detail lines into the
' grid and into the usrSlipTotal arrays, and then primes the usrYearPrice and usrGetItem buffers
' from what was loaded. subDataSaveCheck runs the input checks and the customer lock checks, and
' passes the result to a frmSave confirmation dialog. subUserInfoUpdateQuery relies on the state
' subSQL left behind (shtEntryMode, the buffers, the original customer code) to remove the old
' contribution and add the current one.
Imports Npgsql

Partial Public Class frmSalesSlip
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------
    '　フォームのインスタンス
    '-------------------------------------------------

    '-------------------------------------------------
    '　メッセージボックス用　Caption　セットテキスト
    '-------------------------------------------------

    '-------------------------------------------------
    '　使用テーブル名
    '-------------------------------------------------

    '-------------------------------------------------
    '　レコードロック用キー項目名
    '-------------------------------------------------

    '-------------------------------------------------
    '　レコードロック用キー項目フィールドタイプ
    '-------------------------------------------------

    '-------------------------------------------------
    '　入力項目が変更された場合
    '-------------------------------------------------

    '------------------------------------------------------------------------------------------------------------------------
    ' タグ情報
    '------------------------------------------------------------------------------------------------------------------------


    '------------------------------------------------------------------------------------------------------------------------
    'KsGridデータビュークラス
    '------------------------------------------------------------------------------------------------------------------------

    '-------------------------------------------------
    '　登録処理モード(0:新規/1:訂正)
    '-------------------------------------------------

    '-------------------------------------------------
    '　主キー情報
    '-------------------------------------------------

#Region "変数定義"
#End Region

    '------------------------------------------------------------------------------------------------------------------------
    '　プロパティ名：　　SalesSlipEntryInstance
    '
    '　機能：　　　　　　売上伝票入力フォームのインスタンスを返す
    '
    '------------------------------------------------------------------------------------------------------------------------
    Public Shared ReadOnly Property SalesSlipEntryInstance(ByVal strStartCode As String) As frmSalesSlip
        Get
            ' Close disposes a form that was shown modelessly, so the next test then builds a
            ' fresh form that carries the new start code in Tag. A form that Close leaves
            ' undisposed is returned unchanged, with its previous Tag.
            If frmSalesSlipEntry IsNot Nothing AndAlso frmSalesSlipEntry.IsDisposed = False Then
                frmSalesSlipEntry.Close()
            End If
            If frmSalesSlipEntry Is Nothing OrElse frmSalesSlipEntry.IsDisposed Then
                frmSalesSlipEntry = New frmSalesSlip()
                frmSalesSlipEntry.Tag = strStartCode
            End If
            Return frmSalesSlipEntry
        End Get
    End Property

    '------------------------------------------------------------------------------------------------------------------------
    '　サブルーチン名：　　subSlipTotalRefresh
    '
    '　機能：　　　　　　伝票の集計を行う
    '
    '　機能説明：
    '
    '　備考：
    '
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub subSlipTotalRefresh(ByVal shtColculatMode As Short)
        ' Recalculates usrSlipTotal in place from the given mode, a fixed 1 and the company tax
        ' rounding. Every label below reads from usrSlipTotal, so this call must come first.
        Call basGoodsSlipColculation(shtColculatMode, 1, usrCompany.shtTaxRound, usrSlipTotal)
        ' The "####,###,###" format groups thousands, so 1234567 shows as "1,234,567". Because the
        ' format has only # placeholders, a total of zero prints as an empty string.
        lblSlipTotal.Text = usrSlipTotal.lngSlipTotal.ToString("####,###,###")
        lblSlipTotal.ForeColor = fncTextColorGet(usrSlipTotal.lngSlipTotal)
        txtOutTax.inpExValue = usrSlipTotal.lngSlipTaxOutTaxPrice
        txtInTax.inpExValue = usrSlipTotal.lngSlipTaxInTaxPrice
        ' The rate is held as a fraction and multiplied by 100 for display, so a stored 0.1 shows
        ' as "内税(10%)".
        lblInTaxPercent.Text = "内税(" & (usrSlipTotal.sngTaxPercent * 100).ToString & "%)"
        lblOutTaxPercent.Text = "外税(" & (usrSlipTotal.sngTaxPercent * 100).ToString & "%)"
        lblTaxInTotal.Text = usrSlipTotal.lngDisplayTaxInTotal.ToString("####,###,###")
        lblTaxInTotal.ForeColor = fncTextColorGet(usrSlipTotal.lngDisplayTaxInTotal)
    End Sub
    '------------------------------------------------------------------------------------------------------------------------
    'サブルーチン名：　　subSQL
    '
    '機能：　　　　　　　SQL文を実行し、フォームに反映する。
    '
    '戻り値：　　　　　　True=失敗　False=成功
    '
    '引数：　　
    '     　　引数名　　　　　　　型　  I/O　内容
    '       　strCode　　　      　String　I　　<システムコード|空文字 空文字:新規>
    '
    '機能説明：
    '        　　データセットとして、フォームに表示する。
    '
    '備考：
    '------------------------------------------------------------------------------------------------------------------------
    Private Function subSQL(ByVal strCode As String) As Boolean
        Dim strSelectSQL As String              'SELECT SQL文
        Dim shtDetailsIndex As Short            'shtDetailsIndex　ローカルカウンタ
        Dim shtGridSubIndex As Short            'ブレーク時Gridカウンタ
        Dim strMessage As String                '編集モード決定時のエラーメッセージ
        Dim lngSalesSlipInTax As Long           '内税額の退避
        Dim lngSalesSlipOutTax As Long          '外税額の退避
        '--------------------------------------------------------------------------------------------------------------------
        '前のウィンドウのマスタをロック
        '--------------------------------------------------------------------------------------------------------------------
        ToolStrip1.Focus()
        ' The lock check runs inside a transaction. Each outcome below either rolls it back (lock
        ' refused) or commits it (lock taken), so neither path leaves the transaction open.
        Call pglBeginTransaction(Cnn)

        '--------------------------------------------------------------------------------------------------------------------
        '編集モード決定　レコード更新状態確認
        '--------------------------------------------------------------------------------------------------------------------
        strMessage = fncRecordLockControl(Cnn _
                                            , "Read" _
                                            , cntLockTable _
                                            , cntLockKeyField _
                                            , cntLockKeyType _
                                            , objPrimaryKey _
                                            , strCode)

        ' A non-empty message means fncRecordLockControl refused the read. Nothing on the form has
        ' been cleared yet, and returning True reports the failure to the caller.
        If strMessage.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            MessageBox.Show(strMessage _
                            , strMessageCaption _
                            , MessageBoxButtons.OK _
                            , MessageBoxIcon.Error)
            Return True
        End If

        '--------------------------------------------------------------------------------------------------------------------
        '前のウィンドウのマスタをロック解除
        '--------------------------------------------------------------------------------------------------------------------
        Call pglCommitTransaction(Cnn)

        ' Both later returns put the cursor back to Default: the empty-header exit and the normal
        ' end of the function.
        Cursor = Cursors.WaitCursor

        '------------------------------------------------------------------------------------------------------------------------
        'ローカル変数初期化
        '------------------------------------------------------------------------------------------------------------------------
        Call basFormControlClear(Me)
        ' These three name labels are blanked next to basFormControlClear so that a new or
        ' reloaded slip shows no names left over from the previous one.
        lblIntroductionMenberName.Text = ""
        lblChageMenberName.Text = ""
        lblSalesManName.Text = ""

        '------------------------------------------------------------------------------------------------------------------------
        'グリッドを初期化する
        '------------------------------------------------------------------------------------------------------------------------
        Call clsList.basKsGridClear(Me.ksgList)
        ' Each detail occupies a pair of grid rows, so the totals are sized at one slot per two
        ' rows. The / operator here is floating division, and its result is converted to
        ' Initialize's parameter type.
        usrSlipTotal.Initialize(Me.ksgList.Rows / 2)

        '------------------------------------------------------------------------------------------------------------------------
        '検査種類はコンボでReadOnlyなの外税額は初期化しない
        '------------------------------------------------------------------------------------------------------------------------

        If strCode.Length <> 0 Then
            '--------------------------------------------------------------------------------------------------------------------
            'モード設定
            '--------------------------------------------------------------------------------------------------------------------
            shtEntryMode = 1

            '------------------------------------------------------------------------------------------------------------------------
            'ヘッダーデータをフォームにセットする
            '------------------------------------------------------------------------------------------------------------------------

            Dim dsList As DataSet
            Dim daList As NpgsqlDataAdapter
            Dim drList As DataRow

            ' T_Menber is joined three times under different aliases so that the charge,
            ' introduction and salesman names come back in one row. Because the joins are LEFT
            ' JOINs, a slip whose member code has no match still returns, with a null name that
            ' ToString turns into "".
            strSelectSQL = "SELECT " _
                & "T_SalesSlip.*, " _
                & "T_Menber.MenberName AS ChageMenberName, " _
                & "T_Menber_1.MenberName AS IntroductionMenberName, " _
                & "T_Menber_2.MenberName AS SalesmanName " _
                & "FROM " _
                & "((T_SalesSlip " _
                & "LEFT JOIN " _
                & "T_Menber " _
                & "ON " _
                & "T_SalesSlip.ChageMenberCode = T_Menber.MenberCode) " _
                & "LEFT JOIN " _
                & "T_Menber AS T_Menber_1 " _
                & "ON " _
                & "T_SalesSlip.IntroductionMenberCode = T_Menber_1.MenberCode) " _
                & "LEFT JOIN " _
                & "T_Menber AS T_Menber_2 " _
                & "ON " _
                & "T_SalesSlip.SalesmanCode = T_Menber_2.MenberCode " _
            & "Where " _
                & "T_SalesSlip.SlipCode=" & fncDatabaseString(strCode, False) & ";"
            ' The data set is created before the Try, and the adapter is checked against Nothing,
            ' so that the Finally block can dispose whichever of them exists.
            dsList = New DataSet

            Try
                daList = New NpgsqlDataAdapter
                ' An unknown slip code leaves the result empty; the cursor is then reset and True
                ' is returned. The Finally block still disposes the adapter and the data set.
                pglCursorOpen(Cnn _
                                , strSelectSQL _
                                , cntLockTable _
                                , daList _
                                , dsList)

                '------------------------------------------------------------------------------------------------------------------------
                'ヘッダ情報セット処理
                '------------------------------------------------------------------------------------------------------------------------
                If dsList.Tables(0).Rows.Count = 0 Then
                    Cursor = Cursors.Default
                    Return True
                End If
                ' Only the first row is used, because the slip code is the lookup key for the
                ' header.
                drList = dsList.Tables(0).Rows(0)
                '------------------------------------------------------------------------------------------------------------------------
                '主キー値と税率を設定する
                '------------------------------------------------------------------------------------------------------------------------
                usrSlipTotal.sngTaxPercent = CType(drList("SlipTaxPercent"), Single)
                ' The key column is read through cntLockKeyField, the same field name the lock
                ' control used, so the slip code shown matches the locked key.
                txtSlipCode.inpExValue = drList(cntLockKeyField).ToString
                txtSalesDate.inpExValue = drList("SalesDate")
                ' A non-date value, such as a database null, becomes Nothing, which leaves the
                ' date box empty instead of failing the assignment.
                txtLimitDate.inpExValue = IIf(IsDate(drList("LimitDate")) = True, drList("LimitDate"), Nothing)
                txtRentalStartDate.inpExValue = IIf(IsDate(drList("RentalStartDate")) = True, drList("RentalStartDate"), Nothing)
                txtRentalEndDate.inpExValue = IIf(IsDate(drList("RentalEndDate")) = True, drList("RentalEndDate"), Nothing)
                txtUserCode.inpExValue = drList("UserCode")
                ' The name combo is filled for this customer code before the stored name is
                ' written into its text.
                Call fncUserNameComboSet(txtUserCode.inpExValue, cboUserName)
                cboUserName.Text = drList("UserName").ToString
                txtIntroductionMenberCode.inpExValue = drList("IntroductionMenberCode").ToString
                lblIntroductionMenberName.Text = drList("IntroductionMenberName").ToString
                txtChageMenberCode.inpExValue = drList("ChageMenberCode").ToString
                lblChageMenberName.Text = drList("ChageMenberName").ToString
                txtSalesManCode.inpExValue = drList("SalesManCode").ToString
                lblSalesManName.Text = drList("SalesManName").ToString

                txtMemo1.inpExValue = drList("Memo1").ToString          '　メモ１
                txtMemo2.inpExValue = drList("Memo2").ToString          '　メモ２

                ' Out-tax is the total tax minus the inner tax. For example, TaxPrice 1000 and
                ' InTaxPrice 300 give 700 out and 300 in. Both are held in locals so they can be
                ' written back after the detail read and recalculation below.
                lngSalesSlipOutTax = drList("TaxPrice") - drList("InTaxPrice") '　外税額
                lngSalesSlipInTax = drList("InTaxPrice")                       '　内税額

                ' Shows the entry and edit dates on lblEntryDate, separated by a line feed.
                Call basEntryDateRefresh(lblEntryDate, drList("EntryDate"), drList("EditDate"), vbLf)
            Finally
                If daList IsNot Nothing Then
                    daList.Dispose()
                End If
                If dsList IsNot Nothing Then
                    dsList.Dispose()
                End If
            End Try

            ' The detail query adds the supplier name and the section name (from T_Master).
            ' Sorting by SerialNo makes the n-th detail land in the n-th grid row pair.
            strSelectSQL = "SELECT " _
            & "T_SalesSlipDetail.*, " _
            & "SupplierName, " _
            & "MasterName AS SectionName " _
        & "FROM " _
            & "(T_SalesSlipDetail " _
            & "LEFT JOIN " _
            & "T_Supplier " _
            & "ON " _
            & "T_SalesSlipDetail.SupplierCode = T_Supplier.SupplierCode) " _
            & " " _
            & "LEFT JOIN " _
            & "T_Master " _
            & "ON " _
            & "T_SalesSlipDetail.SectionCode = T_Master.MasterCode " _
        & "Where " _
            & "SlipCode=" & fncDatabaseString(strCode, False) & " " _
        & "ORDER BY SerialNo;"

            Dim dsTmpList As DataSet
            Dim daTmpList As NpgsqlDataAdapter
            Dim drTmpList As DataRow
            dsTmpList = New DataSet

            Try
                daTmpList = New NpgsqlDataAdapter
                pglCursorOpen(Cnn _
                                , strSelectSQL _
                                , cntLockTable _
                                , daTmpList _
                                , dsTmpList)

                '------------------------------------------------------------------------------------------------------------------------
                'データ読込み処理
                '------------------------------------------------------------------------------------------------------------------------
                For shtDetailsIndex = 0 To dsTmpList.Tables(0).Rows.Count - 1
                    ' The Short counter indexes both the usrSlipTotal detail arrays and, through
                    ' shtGridSubIndex, the grid rows.
                    drTmpList = dsTmpList.Tables(0).Rows(shtDetailsIndex)

                    usrSlipTotal.shtDetailsTaxClass(shtDetailsIndex) = drTmpList("TaxClass")    '課税区分
                    usrSlipTotal.shtDetailsProcessClass(shtDetailsIndex) = drTmpList("ItemClass")   '処理区分
                    usrSlipTotal.lngDetailsPrice(shtDetailsIndex) = drTmpList("ItemPrice")
                    ' The per-line tax starts at zero, and the slip calculation that follows the
                    ' loop works from these arrays.
                    usrSlipTotal.lngDetailsTaxPrice(shtDetailsIndex) = 0

                    ' ３．課税区分が外税の時の場合
                    If usrSlipTotal.shtDetailsTaxClass(shtDetailsIndex) Then
                        ' Any nonzero TaxClass counts as True and adds to the out-tax goods total,
                        ' and zero adds to the in-tax total. For example, lines of 5000 with class
                        ' 1 and 3000 with class 0 give 5000 out and 3000 in.
                        usrSlipTotal.lngGoodsTaxOutTotal += drTmpList("ItemPrice")
                    Else
                        ' ４．課税区分が内税の時の場合
                        usrSlipTotal.lngGoodsTaxInTotal += drTmpList("ItemPrice")
                    End If

                    ' Detail n uses grid rows (n+1)*2 and the row after it. Detail 0 fills rows 2
                    ' and 3, and detail 24 fills rows 50 and 51. The upper row holds the item
                    ' fields, and the lower row holds the section and supplier.
                    shtGridSubIndex = (shtDetailsIndex + 1) * 2
                    ksgList.Cell(shtGridSubIndex, 1).Value = drTmpList("ItemGroup").ToString
                    ksgList.Cell(shtGridSubIndex, 2).Value = drTmpList("ItemCode").ToString
                    ksgList.Cell(shtGridSubIndex, 4).Value = drTmpList("ItemNumber").ToString
                    ksgList.Cell(shtGridSubIndex, 6).Value = drTmpList("ItemName").ToString
                    ksgList.Cell(shtGridSubIndex, 7).Value = drTmpList("ItemUnit").ToString
                    ksgList.Cell(shtGridSubIndex, 9).Value = drTmpList("ItemCount")
                    ' Each numeric cell's colour comes from fncTextColorGet applied to its own
                    ' value, as the footer labels do.
                    ksgList.Cell(shtGridSubIndex, 9).ForeColor = fncTextColorGet(drTmpList("ItemCount"))
                    ksgList.Cell(shtGridSubIndex, 10).Value = drTmpList("ItemCost")
                    ksgList.Cell(shtGridSubIndex, 10).ForeColor = fncTextColorGet(drTmpList("ItemCost"))
                    ksgList.Cell(shtGridSubIndex, 11).Value = drTmpList("ItemPrice")
                    ksgList.Cell(shtGridSubIndex, 11).ForeColor = fncTextColorGet(drTmpList("ItemPrice"))
                    ' Column 12 shows the tax class as text from fncTaxInputModeStringGet, while
                    ' column 13 keeps the raw ItemClass value.
                    ksgList.Cell(shtGridSubIndex, 12).Value = fncTaxInputModeStringGet(drTmpList("TaxClass"))
                    ksgList.Cell(shtGridSubIndex, 13).Value = drTmpList("ItemClass")
                    ksgList.Cell(shtGridSubIndex + 1, 1).Value = drTmpList("SectionName").ToString
                    ksgList.Cell(shtGridSubIndex + 1, 4).Value = drTmpList("SupplierCode").ToString
                    ksgList.Cell(shtGridSubIndex + 1, 6).Value = drTmpList("SupplierName").ToString
                Next shtDetailsIndex

                '------------------------------------------------------------------------------------------------------------------------
                'フッダ情報計算処理(明細情報を読み終わったあとに設定する)
                '------------------------------------------------------------------------------------------------------------------------
                Call basGoodsSlipColculation(0, usrSupplier.shtTaxType, usrSupplier.shtTaxRound, usrSlipTotal)

            Finally
                ' Finally disposes the detail adapter and data set even if a row conversion in the
                ' loop throws.
                If daTmpList IsNot Nothing Then
                    daTmpList.Dispose()
                End If
                If dsTmpList IsNot Nothing Then
                    dsTmpList.Dispose()
                End If
            End Try

            ' The tax amounts stored on the slip are written back over whatever the calculation
            ' produced, so the form shows the saved taxes.
            txtOutTax.inpExValue = lngSalesSlipOutTax
            txtInTax.inpExValue = lngSalesSlipInTax
            usrSlipTotal.lngSlipTaxInTaxPrice = lngSalesSlipInTax
            usrSlipTotal.lngSlipTaxOutTaxPrice = lngSalesSlipOutTax
        Else
            '--------------------------------------------------------------------------------------------------------------------
            'モード設定
            '--------------------------------------------------------------------------------------------------------------------
            shtEntryMode = 0
            ' A new slip starts from the default sales date and the default tax rate, and the rate
            ' labels are set directly from that default.
            txtSalesDate.inpExValue = dteDefultDate
            usrSlipTotal.sngTaxPercent = sngDefultTaxPercent
            lblInTaxPercent.Text = "内税(" & (sngDefultTaxPercent * 100).ToString & "%)"
            lblOutTaxPercent.Text = "外税(" & (sngDefultTaxPercent * 100).ToString & "%)"
            Call basEntryDateRefresh(lblEntryDate, Nothing, Nothing, vbLf)

            ' Numbering is automatic only when the company input mode is nonzero. Otherwise the
            ' user types the slip code, and subDataSaveCheck checks it for duplicates.
            If usrCompany.shtSalesSlipInputMode <> 0 Then
                '-------------------------------------------------------------------------------
                '自動採番
                '-------------------------------------------------------------------------------
                txtSlipCode.inpExValue = subNewPrimaryKeyGet()
            End If
        End If

        '------------------------------------------------------------------------------------------------------------------------
        'フッダ情報計算処理
        '------------------------------------------------------------------------------------------------------------------------
        subSlipTotalRefresh(1)

        '------------------------------------------------------------------------------------------------------------------------
        '年税額読込
        '------------------------------------------------------------------------------------------------------------------------
        Call usrYearPrice.Initialize(txtUserCode.inpExValue, txtSalesDate.inpExValue, usrSlipTotal.lngSlipTaxOutTotal)

        '------------------------------------------------------------------------------------------------------------------------
        '前月分報入
        '------------------------------------------------------------------------------------------------------------------------
        Call usrGetItem.Initialize(txtUserCode.inpExValue, fncAllSpaceDelete(cboUserName.Text))

        ' Captures the item code (column 2) and count (column 9) of all 25 detail rows into
        ' usrGetItem.shtItem, stepping through the even rows 2 to 50. For a new slip the grid was
        ' just cleared, so every captured value comes from converting an empty cell.
        shtGridSubIndex = 2
        For shtDetailsIndex = 0 To 24
            '------------------------------------------------------------------------------------------------------------------------
            '商品コード　個数
            '------------------------------------------------------------------------------------------------------------------------
            usrGetItem.shtItem(shtDetailsIndex, 0) = fncNumericConvert(ksgList.Cell(shtGridSubIndex, 2).Value)
            usrGetItem.shtItem(shtDetailsIndex, 1) = fncNumericConvert(ksgList.Cell(shtGridSubIndex, 9).Value)
            shtGridSubIndex += 2
        Next shtDetailsIndex

        ' objPrimaryKey keeps the key the slip was loaded with, "" for a new slip.
        ' subDataSaveCheck passes it to fncPrimaryKeyEntryCheck alongside the typed code.
        objPrimaryKey = strCode
        lblEntryMode.Text = IIf(shtEntryMode <> 0, "訂正", "新規")
        ' The flag is cleared only after every control is filled, so loading values does not count
        ' as an edit. While it is False, subDataSaveCheck returns Abort.
        blnDataChanged = False
        ' The grid is redrawn once, after all of its cells have been set.
        ksgList.Draw()

        '-------------------------------------------------
        '　フラグを初期化
        '-------------------------------------------------
        usrKsGridFluge.Initialize()

        txtSlipCode.Focus()
        Cursor = Cursors.Default
        ' Assigning to the function name sets the return value to False, meaning the load
        ' succeeded.
        subSQL = False
    End Function
    ''' <summary>
    ''' Returns the largest numeric SlipCode plus one when numbering is automatic, for example
    ''' "1235" when the highest code is "1234", and "" when codes are entered by hand.
    ''' </summary>
    Private Function subNewPrimaryKeyGet() As String
        '-------------------------------------------
        '売上伝票番号の最大値を検索
        '-------------------------------------------
        Dim strSelectSQL As String
        Dim decKeyValue As Decimal

        If usrCompany.shtSalesSlipInputMode <> 0 Then
            '--------------------------------------
            '自動採番
            '--------------------------------------
            strSelectSQL = "SELECT MAX(TO_NUMBER(SlipCode,'9999999999')) AS MaxCode FROM T_SalesSlip;"
            ' The scalar is converted to Decimal through fncNumericConvert, so the +1 below is
            ' Decimal arithmetic before the result is turned back into a string.
            decKeyValue = fncNumericConvert(pglExcuteScalar(Cnn, strSelectSQL))
            Return (decKeyValue + 1).ToString
        Else
            Return ""
        End If
    End Function


    '------------------------------------------------------------------------------------------------------------------------
    'サブルーチン名：　　subUserTableLockUserGet
    '
    '機能：　　　　　　　UserTableのロックユーザを確認する
    '
    '戻り値：　　　　　　エラーメッセージ
    '
    '引数：　　
    '     　　引数名　　　　　　　　型　  I/O　内容
    '       　strUserCode　          String　I　　<顧客ユーザーコード>
    '
    '機能説明：
    '        　　
    '
    '備考：
    '------------------------------------------------------------------------------------------------------------------------
    Private Function subUserTableLockUserGet(ByVal strUserCode As String) As String
        Dim strUserName As String
        Dim strSQL As String

        ' Reads which machine currently holds the lock on this customer's T_User row.
        strSQL = "SELECT LockUser FROM T_User" _
            & " WHERE UserCode = " & fncDatabaseString(strUserCode, False) & ";"

        strUserName = pglExcuteScalar(Cnn, strSQL)
        ' An empty lock holder, or one equal to this machine's name, means no conflict and returns
        ' "". Any other name produces a message naming the holder, which subDataSaveCheck treats
        ' as a blocking error.
        Select Case strUserName
            Case strComputerName
                Return ""
            Case ""
                Return ""
            Case Else
                Return strUserName & "が顧客登録を行ってます。閉じもらってください。"
        End Select
    End Function
    '------------------------------------------------------------------------------------------------------------------------
    'サブルーチン名：　　subDataSaveCheck
    '
    '機能：　　　　　　　Checkフォーム呼出し処理
    '
    '戻り値：　　　　　　ダイアログボックスの戻り値
    '
    '引数：　　
    '     　
    '機能説明：
    '        　　登録実行確認のフォームを開き、戻り値により、Query発行を行う。
    '
    '備考：ビジネスロジックであるため、電文には出力されない
    '
    '------------------------------------------------------------------------------------------------------------------------
    Private Function subDataSaveCheck() As DialogResult
        Dim strMessage As String        'エラー情報
        Dim objActiveControl As Control         'Focus退避用
        Dim dlgResult As DialogResult   'フォームClose時の戻り値
        Dim shtIndex As Short           'カウンタ
        Dim shtProductCount As Short

        strMessage = ""

        '------------------------------------------------------------------------------------------------------------------------
        '編集中のデータを反映する
        '------------------------------------------------------------------------------------------------------------------------
        Me.ksgList.SetNoFocus()
        ' The focused control is captured after the grid edit has been committed. The two date
        ' boxes are then selected in turn so that their focus events validate them, and focus
        ' returns to the saved control.
        objActiveControl = Me.ActiveControl

        '-------------------------------------------------
        '　日付を指定し、フォーカスをイベントを発生させ日付の入力チェックを行う。
        '-------------------------------------------------
        Me.txtSalesDate.Select()
        Me.txtLimitDate.Select()
        objActiveControl.Select()

        '------------------------------------------------------------------------------------------------------------------------
        '　入力項目がない場合は、Close処理のみ実行
        '------------------------------------------------------------------------------------------------------------------------
        If blnDataChanged = False Then
            ' When nothing was changed, Abort is returned without validating or showing the
            ' dialog.
            Return DialogResult.Abort
        End If

        '------------------------------------------------------------------------------------------------------------------------
        '入力値チェック
        '------------------------------------------------------------------------------------------------------------------------
        If txtSlipCode.inpExValue.Length < 1 Then
            ' The checks run in order, and the first failure sets the message. A later check runs
            ' only while every earlier one has passed.
            strMessage = "伝票番号が入力されていません"
        ElseIf IsDate(txtSalesDate.inpExValue) = False Then
            strMessage = "売上日が不正です"
        ElseIf usrCompany.dteStartDate > txtSalesDate.inpExValue Then
            strMessage = "前期の伝票を登録できません。"
        ElseIf cboUserName.Text.Length < 1 Then
            strMessage = "顧客名が不正です"
        ElseIf usrCompany.shtSalesSlipInputMode = 0 AndAlso fncPrimaryKeyEntryCheck(cntLockTable, cntLockKeyField, cntLockKeyType, txtSlipCode.inpExValue, objPrimaryKey) Then
            strMessage = "伝票番号が重複しています"
        Else
            ' Counts the detail pairs that have an item code in column 2, stepping two rows at a
            ' time from row 2. A count of zero is rejected.
            shtProductCount = 0
            With Me.ksgList
                For shtIndex = 2 To .Rows - 1 Step 2
                    If fncStringConvert(.Cell(shtIndex, 2).Value).Length <> 0 Then
                        shtProductCount += 1
                    End If
                Next shtIndex
            End With
            If shtProductCount < 1 Then
                strMessage = "商品欄が入力されていません"
            End If
        End If
        ' The lock checks run only when the input passed. The original customer, taken from
        ' usrYearPrice.strUserCode as set when the slip was loaded, is checked first, then the
        ' current customer if the code changed.
        If strMessage.Length = 0 Then
            strMessage = subUserTableLockUserGet(usrYearPrice.strUserCode)
            If strMessage.Length = 0 Then
                If usrYearPrice.strUserCode <> txtUserCode.inpExValue Then
                    strMessage = subUserTableLockUserGet(txtUserCode.inpExValue)
                End If
            End If
        End If
        Using frmCheck As New frmSave()
            ' Tag carries three tab-separated fields: the message, "True" when there is no error
            ' and "False" otherwise, and a literal "False". With no error it reads vbTab & "True"
            ' & vbTab & "False".
            frmCheck.Tag = strMessage & vbTab _
                                & IIf(strMessage = "", "True", "False") & vbTab _
                                & "False"
            ' The dialog's result is passed back unchanged, and Using disposes frmSave once
            ' ShowDialog returns.
            dlgResult = frmCheck.ShowDialog(Me)
        End Using
        Return dlgResult
    End Function


    '------------------------------------------------------------------------------------------------------------------------
    'サブルーチン名：　　subUserInfoUpdateQuery
    '
    '機能：　　　　　　　検索ユーザー情報の更新処理
    '
    '戻り値：　　　　　　エラーの場合は、True
    '
    '機能説明：
    '        　　更新処理を行う。
    '
    '備考：
    '
    '------------------------------------------------------------------------------------------------------------------------
    Private Function subUserInfoUpdateQuery() As Boolean
        Dim shtRowIndex As Short
        Dim shtColIndex As Short
        Dim shtGridSubIndex As Short

        '------------------------------------------------------------------------------------------------------------------------
        '今月分報入
        '------------------------------------------------------------------------------------------------------------------------
        If shtEntryMode Then
            ' In correction mode (any nonzero shtEntryMode), both buffers are re-read and the
            ' slip's earlier contribution is subtracted before the current values are added.
            Call usrYearPrice.Read()
            usrYearPrice.Subtraction()
            Call usrGetItem.Read()
            usrGetItem.Subtraction()

            '------------------------------------------------------------------------------------------------------------------------
            '前のレコードと異なる場合
            '------------------------------------------------------------------------------------------------------------------------
            If txtUserCode.inpExValue <> usrYearPrice.strUserCode Then
                ' If the customer changed, the old customer's buffers are saved immediately. The
                ' first save that reports True stops the update with an error.
                If usrYearPrice.DataSave() Then
                    Return True
                End If
                If usrGetItem.DataSave() Then
                    Return True
                End If
            End If
            ' A changed customer name alone also saves the item buffer, so when both the code and
            ' the name changed, that buffer is saved twice.
            If fncAllSpaceDelete(cboUserName.Text) <> usrGetItem.strUserName Then
                If usrGetItem.DataSave() Then
                    Return True
                End If
            End If
        End If

        '------------------------------------------------------------------------------------------------------------------------
        'バッファが変わった場合
        '------------------------------------------------------------------------------------------------------------------------
        If usrYearPrice.strUserCode <> txtUserCode.inpExValue Then
            ' When the buffer belongs to a different customer than the form now shows, both
            ' buffers are re-initialized for the current customer and read. This covers a
            ' correction that changed customer, as well as a new slip whose customer differs from
            ' the one at load.
            Call usrYearPrice.Initialize(txtUserCode.inpExValue, txtSalesDate.inpExValue, usrSlipTotal.lngSlipTaxOutTotal)
            Call usrYearPrice.Read()
            Call usrGetItem.Initialize(txtUserCode.inpExValue, fncAllSpaceDelete(cboUserName.Text))
            Call usrGetItem.Read()
        Else
            ' For the same customer, the year buffer is re-initialized with the current date and
            ' out-tax total, and the item buffer is reset and read only if the name changed.
            Call usrYearPrice.Initialize(txtUserCode.inpExValue, txtSalesDate.inpExValue, usrSlipTotal.lngSlipTaxOutTotal)
            If fncAllSpaceDelete(cboUserName.Text) <> usrGetItem.strUserName Then
                Call usrGetItem.Initialize(txtUserCode.inpExValue, fncAllSpaceDelete(cboUserName.Text))
                Call usrGetItem.Read()
            End If
        End If

        '------------------------------------------------------------------------------------------------------------------------
        '明細情報を前のレコードと付け合す
        '------------------------------------------------------------------------------------------------------------------------
        usrYearPrice.Addition()
        ' Adds the code and count of all 25 detail rows, using the same even-row walk as the
        ' snapshot in subSQL.
        shtGridSubIndex = 2
        For shtRowIndex = 0 To 24
            '------------------------------------------------------------------------------------------------------------------------
            '商品コード　個数
            '------------------------------------------------------------------------------------------------------------------------
            usrGetItem.Addition(fncNumericConvert(ksgList.Cell(shtGridSubIndex, 2).Value), fncNumericConvert(ksgList.Cell(shtGridSubIndex, 9).Value))
            shtGridSubIndex += 2
        Next shtRowIndex

        '------------------------------------------------------------------------------------------------------------------------
        '抽出した値を更新
        '------------------------------------------------------------------------------------------------------------------------
        If usrYearPrice.DataSave Then
            ' The year buffer is saved first, and its failure returns True without saving the
            ' items. Otherwise the item save's result becomes the return value.
            Return True
        End If
        Return usrGetItem.DataSave()

    End Function

End Class

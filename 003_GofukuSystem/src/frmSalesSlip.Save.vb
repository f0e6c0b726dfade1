' Saves a sales slip and fills its detail grid from search results. subDataSave runs the pre-save
' check and opens a transaction. It then takes record locks on T_User, plus a table lock for a new
' slip, and calls the user update, subKeyUpdateQuery for the slip header and subDetailsUpdateQuery
' for the lines, committing only if none reports an error and rolling back otherwise. pglExcute
' and the search functions return True on failure, so in this code True means stop. ksgList holds
' each detail as a pair of rows starting at row 2, and detail index n sits at row 2n+2, which ties
' the grid to the per-detail arrays in usrSlipTotal.
Partial Public Class frmSalesSlip
    Inherits System.Windows.Forms.Form


    Private Function subKeyUpdateQuery() As String

        Dim strRecord As String '作業レコードバッファ
        ' The slip total shown on the label is parsed back to a number and stored as DetailPrice.
        Dim lngDetailPrice As Long = Convert.ToInt64(fncNumericConvert(lblSlipTotal.Text)) '明細金額
        Dim lngSalesPrice As Long
        ' Per-section sales, where index 0–9 maps to SectionSalesPrice1–10; a section code outside
        ' 0–9 raises an index error when it is accumulated below.
        Dim lngSectionSalesPrice(9) As Long
        Dim lngTaxPrice As Long = usrSlipTotal.lngSlipTaxOutTaxPrice + usrSlipTotal.lngSlipTaxInTaxPrice '税合計金額 = 増税分+内税分
        Dim shtArrayCounter As Short
        Dim strSectionCode As String
        Dim strSeikyushoKey As String
        Dim shtLoopCounter As Short

        '値の初期化
        lngSectionSalesPrice(0) = 0
        lngSectionSalesPrice(1) = 0
        lngSectionSalesPrice(2) = 0
        lngSectionSalesPrice(3) = 0
        lngSectionSalesPrice(4) = 0
        lngSectionSalesPrice(5) = 0
        lngSectionSalesPrice(6) = 0
        lngSectionSalesPrice(7) = 0
        lngSectionSalesPrice(8) = 0
        lngSectionSalesPrice(9) = 0

        ' shtArrayCounter is the detail index into the usrSlipTotal arrays; it advances for every
        ' pair, filled or not, so it stays aligned with the grid: row 3 gives 0, row 5 gives 1.
        shtArrayCounter = 0
        With ksgList

            '各区分別売上の設定
            For shtLoopCounter = 3 To .Rows - 1 Step 2

                If fncStringConvert(.Cell(shtLoopCounter, 1).Value).Length <> 0 Then

                    ' The lookup result must be a string CShort can parse, because it indexes the
                    ' totals array directly.
                    strSectionCode = CStr(htSectionPrice.Item(.Cell(shtLoopCounter, 1).Value))
                    ' With a nonzero tax class the detail's tax is subtracted before adding, e.g.
                    ' price 1100 with tax 100 adds 1000; class 0 adds the price unchanged.
                    If usrSlipTotal.shtDetailsTaxClass(shtArrayCounter) <> 0 Then
                        lngSalesPrice = usrSlipTotal.lngDetailsPrice(shtArrayCounter) - usrSlipTotal.lngDetailsTaxPrice(shtArrayCounter)
                    Else
                        lngSalesPrice = usrSlipTotal.lngDetailsPrice(shtArrayCounter)
                    End If
                    ' Several details with the same section code add into one total.
                    lngSectionSalesPrice(CShort(strSectionCode)) = lngSectionSalesPrice(CShort(strSectionCode)) + lngSalesPrice

                End If
                shtArrayCounter = shtArrayCounter + 1

            Next

        End With

        ' Nonzero entry mode means the slip already exists; the UPDATE matches the key loaded
        ' earlier (objPrimaryKey), so this statement can also change the slip code itself.
        If shtEntryMode <> 0 Then

            ' This key is returned to subDataSave, which passes it on as the SlipCode for the
            ' detail rows.
            strSeikyushoKey = txtSlipCode.inpExValue
            strRecord = "UPDATE T_SalesSlip SET " & _
                        "SlipCode = " & fncDatabaseString(txtSlipCode.inpExValue, False) & ", " & _
                        "SalesDate = " & fncDatabaseDate(0, txtSalesDate.inpExValue) & ", " & _
                        "LimitDate = " & fncDatabaseDate(0, txtLimitDate.inpExValue) & ", " & _
                        "RentalStartDate = " & fncDatabaseDate(0, txtRentalStartDate.inpExValue) & ", " & _
                        "RentalEndDate = " & fncDatabaseDate(0, txtRentalEndDate.inpExValue) & ", " & _
                        "UserCode = " & fncDatabaseString(txtUserCode.inpExValue, False) & ", " & _
                        "UserName = " & fncDatabaseString(cboUserName.Text, False) & ", " & _
                        "ChageMenberCode = " & fncNumericConvert(txtChageMenberCode.inpExValue) & ", " & _
                        "IntroductionMenberCode = " & fncNumericConvert(txtIntroductionMenberCode.inpExValue) & ", " & _
                        "SalesmanCode = " & fncNumericConvert(txtSalesManCode.inpExValue) & ", " & _
                        "DetailPrice = " & lngDetailPrice.ToString & ", " & _
                        "InTaxPrice = " & usrSlipTotal.lngSlipTaxInTaxPrice.ToString & ", " & _
                        "TaxOutPrice =" & usrSlipTotal.lngSlipTaxOutTotal.ToString & ", " & _
                        "InProcessCost =" & usrSlipTotal.lngSlipProcessTaxOutTotal.ToString & ", " & _
                        "TaxPrice = " & CStr(lngTaxPrice) & ", " & _
                        "SlipTaxPercent = " & usrSlipTotal.sngTaxPercent.ToString & ", " & _
                        "SectionSalesPrice1 = " & lngSectionSalesPrice(0).ToString & ", " & _
                        "SectionSalesPrice2 = " & lngSectionSalesPrice(1).ToString & ", " & _
                        "SectionSalesPrice3 = " & lngSectionSalesPrice(2).ToString & ", " & _
                        "SectionSalesPrice4 = " & lngSectionSalesPrice(3).ToString & ", " & _
                        "SectionSalesPrice5 = " & lngSectionSalesPrice(4).ToString & ", " & _
                        "SectionSalesPrice6 = " & lngSectionSalesPrice(5).ToString & ", " & _
                        "SectionSalesPrice7 = " & lngSectionSalesPrice(6).ToString & ", " & _
                        "SectionSalesPrice8 = " & lngSectionSalesPrice(7).ToString & ", " & _
                        "SectionSalesPrice9 = " & lngSectionSalesPrice(8).ToString & ", " & _
                        "SectionSalesPrice10 = " & lngSectionSalesPrice(9).ToString & ", " & _
                        "Memo1 = " & fncDatabaseString(txtMemo1.inpExValue, False) & ", " & _
                        "Memo2 = " & fncDatabaseString(txtMemo2.inpExValue, False) & ", " & _
                        "WeDemandDate = " & fncDatabaseDate(0, fncDemandDateMake(CDate(txtSalesDate.inpExValue), usrCompany.shtDemandDay)) & ", " & _
                        "EditDate = " & fncDatabaseDate(0, Now.Date) & ", " & _
                        "EditUser = " & fncDatabaseString(strComputerName, False) & ", " & _
                        "LockUser = " & fncDatabaseString(strComputerName, False) & _
                                " WHERE SlipCode = " & fncDatabaseString(objPrimaryKey.ToString, False) & ";"

        Else

            ' For a new slip the code may be generated here when the company setting is nonzero;
            ' it is written back to the text box so the form, the INSERT and the returned key all
            ' agree.
            If usrCompany.shtSalesSlipInputMode <> 0 Then txtSlipCode.inpExValue = subNewPrimaryKeyGet()
            strSeikyushoKey = txtSlipCode.inpExValue
            ' The INSERT carries the same fields as the UPDATE plus EntryDate; EntryDate and
            ' EditDate both take today's date, with 1 instead of 0 as the first argument.
            strRecord = "INSERT INTO T_SalesSlip(SlipCode, SalesDate, LimitDate, RentalStartDate, RentalEndDate, UserCode, UserName, " & _
                                                "ChageMenberCode, IntroductionMenberCode, SalesmanCode, " & _
                                                "DetailPrice, InTaxPrice, TaxOutPrice, InProcessCost, TaxPrice, SlipTaxPercent, " & _
                                                "SectionSalesPrice1, SectionSalesPrice2, SectionSalesPrice3, SectionSalesPrice4, SectionSalesPrice5, " & _
                                                "SectionSalesPrice6, SectionSalesPrice7, SectionSalesPrice8, SectionSalesPrice9, SectionSalesPrice10, Memo1, Memo2, WeDemandDate, " & _
                                                "EntryDate, EditDate, EditUser, LockUser) " & _
                                    "VALUES (" & fncDatabaseString(txtSlipCode.inpExValue, False) & ", " & _
                                                fncDatabaseDate(0, txtSalesDate.inpExValue) & ", " & _
                                                fncDatabaseDate(0, txtLimitDate.inpExValue) & ", " & _
                                                fncDatabaseDate(0, txtRentalStartDate.inpExValue) & ", " & _
                                                fncDatabaseDate(0, txtRentalEndDate.inpExValue) & ", " & _
                                                fncDatabaseString(txtUserCode.inpExValue, False) & ", " & _
                                                fncDatabaseString(cboUserName.Text, False) & ", " & _
                                                fncNumericConvert(txtChageMenberCode.inpExValue) & ", " & _
                                                fncNumericConvert(txtIntroductionMenberCode.inpExValue) & ", " & _
                                                fncNumericConvert(txtSalesManCode.inpExValue) & ", " & _
                                                lngDetailPrice.ToString & ", " & _
                                                usrSlipTotal.lngSlipTaxInTaxPrice.ToString & ", " & _
                                                usrSlipTotal.lngSlipTaxOutTotal.ToString & ", " & _
                                                usrSlipTotal.lngSlipProcessTaxOutTotal.ToString & ", " & _
                                                CStr(lngTaxPrice) & ", " & _
                                                usrSlipTotal.sngTaxPercent.ToString & ", " & _
                                                lngSectionSalesPrice(0).ToString & ", " & _
                                                lngSectionSalesPrice(1).ToString & ", " & _
                                                lngSectionSalesPrice(2).ToString & ", " & _
                                                lngSectionSalesPrice(3).ToString & ", " & _
                                                lngSectionSalesPrice(4).ToString & ", " & _
                                                lngSectionSalesPrice(5).ToString & ", " & _
                                                lngSectionSalesPrice(6).ToString & ", " & _
                                                lngSectionSalesPrice(7).ToString & ", " & _
                                                lngSectionSalesPrice(8).ToString & ", " & _
                                                lngSectionSalesPrice(9).ToString & ", " & _
                                                fncDatabaseString(txtMemo1.inpExValue, False) & ", " & _
                                                fncDatabaseString(txtMemo2.inpExValue, False) & ", " & _
                                                fncDatabaseDate(0, fncDemandDateMake(CDate(txtSalesDate.inpExValue), usrCompany.shtDemandDay)) & ", " & _
                                                fncDatabaseDate(1, Now.Date) & ", " & _
                                                fncDatabaseDate(1, Now.Date) & ", " & _
                                                fncDatabaseString(strComputerName, False) & ", " & _
                                                fncDatabaseString(strComputerName, False) & ");"

        End If
        ' pglExcute returns True on failure, so an empty string is this function's failure signal
        ' and a non-empty key its success.
        If pglExcute(Cnn, strRecord) Then
            subKeyUpdateQuery = ""
        Else
            subKeyUpdateQuery = strSeikyushoKey
        End If

    End Function

    Private Function subDetailsUpdateQuery(ByVal strPrimaryKey As String) As Boolean

        Dim shtSection As Short
        Dim strItemtType As String
        ' All old lines of the slip loaded as objPrimaryKey are removed first and the whole grid
        ' is re-inserted, so deleted or reordered lines need no separate handling.
        Dim strQuery As String = "DELETE FROM T_SalesSlipDetail Where SlipCode=" & fncDatabaseString(objPrimaryKey, False) & ";"

        ' The return variable holds the result of each statement; True means failure, so a failed
        ' delete is returned at once and nothing is inserted.
        subDetailsUpdateQuery = pglExcute(Cnn, strQuery)
        If Not subDetailsUpdateQuery Then

            With ksgList
                ' Even rows are the first row of each pair; SerialNo is row/2, so row 2 gives 1
                ' and row 4 gives 2, and skipped empty pairs leave gaps in the numbering.
                For shtLoopCounter As Short = 2 To .Rows - 1 Step 2

                    ' A pair is saved only if its code column (2) is filled.
                    If fncStringConvert(.Cell(shtLoopCounter, 2).Value).Length <> 0 Then

                        strItemtType = fncStringConvert(.Cell(shtLoopCounter, 1).Value())
                        ' An "S" row is a set header, stored with section 0, supplier 0, empty
                        ' unit and zero count, cost and price; other rows take their section from
                        ' the second row's section name through htSectionName.
                        If strItemtType = "S" Then
                            shtSection = 0
                        Else
                            shtSection = CType(htSectionName(.Cell(shtLoopCounter + 1, 1).Value), Short)
                        End If
                        ' Column 12 holds the tax mode text, converted to a code, and column 13
                        ' the item class; IIf evaluates both branches, so the cells are read even
                        ' for set headers, but only the chosen value is stored.
                        strQuery = "INSERT INTO T_SalesSlipDetail(SlipCode, SerialNo, SectionCode, TaxClass, SupplierCode, ItemGroup, ItemCode, ItemNumber, ItemName, ItemUnit, ItemCount, ItemCost, ItemPrice, ItemClass) " & _
                                    "VALUES (" & fncDatabaseString(strPrimaryKey, False) & ", " & _
                                                 (shtLoopCounter / 2).ToString & ", " & _
                                                 CStr(shtSection) & ", " & _
                                                 CStr(fncTaxInputModeCodeGet(CStr(.Cell(shtLoopCounter, 12).Value))) & ", " & _
                                                 IIf(strItemtType = "S", 0, fncNumericConvert(.Cell(shtLoopCounter + 1, 4).Value)) & ", " & _
                                                 fncDatabaseString(strItemtType, False) & ", " & _
                                                 fncDatabaseString(.Cell(shtLoopCounter, 2).Value, False) & ", " & _
                                                 fncDatabaseString(.Cell(shtLoopCounter, 4).Value, False) & ", " & _
                                                 fncDatabaseString(.Cell(shtLoopCounter, 6).Value, False) & ", " & _
                                                 fncDatabaseString(IIf(strItemtType = "S", "", .Cell(shtLoopCounter, 7).Value), False) & ", " & _
                                                 fncNumericConvert(IIf(strItemtType = "S", 0, .Cell(shtLoopCounter, 9).Value)) & ", " & _
                                                 fncNumericConvert(IIf(strItemtType = "S", 0, .Cell(shtLoopCounter, 10).Value)) & ", " & _
                                                 fncNumericConvert(IIf(strItemtType = "S", 0, .Cell(shtLoopCounter, 11).Value)) & ", " & _
                                                 fncNumericConvert(.Cell(shtLoopCounter, 13).Value) & ");"
                        subDetailsUpdateQuery = pglExcute(Cnn, strQuery)
                        ' Stops at the first failed insert and returns True; subDataSave then
                        ' rolls back the whole transaction, including the delete above.
                        If subDetailsUpdateQuery Then Exit For

                    End If

                Next
            End With
        End If

    End Function

    Private Function subDataSave() As DialogResult

        Dim strLockKey As String
        Dim blnError As Boolean
        Dim strSeikyushoKey As String
        Dim dlgReturn As DialogResult

        ' The check runs before any transaction is opened, so a rejected check leaves nothing to
        ' roll back.
        dlgReturn = subDataSaveCheck()
        If dlgReturn <> DialogResult.OK Then
            ' Retry from the check, and Cancel (back to the form) of frmSave, keep the form; any other
            ' non-OK result is reported as OK.
            subDataSave = CType(IIf(dlgReturn = DialogResult.Retry OrElse dlgReturn = DialogResult.Cancel, DialogResult.Retry, DialogResult.OK), DialogResult)
            Exit Function
        End If

        'ロック制御が始まり
        Call pglBeginTransaction(Cnn)

        ' Locks the user record the form was loaded with; a non-empty return is the error message.
        ' Each lock failure here rolls back, shows the message and returns Retry so the form stays
        ' open.
        strLockKey = fncRecordLockControl(Cnn, "Read", "T_User", "UserCode", cntLockKeyType, "", usrYearPrice.strUserCode)
        If strLockKey.Length <> 0 Then
            Call pglRollbackTransaction(Cnn)
            ' The flag is set before the modal message box, as on every failure path in this
            ' class.
            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show(strLockKey, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return DialogResult.Retry
        End If
        ' If the user code was changed on the form, the new user's record is locked too, so both
        ' records are held during the save.
        If usrYearPrice.strUserCode <> txtUserCode.inpExValue Then
            strLockKey = fncRecordLockControl(Cnn, "Read", "T_User", "UserCode", cntLockKeyType, "", txtUserCode.inpExValue)
            If strLockKey.Length <> 0 Then
                Call pglRollbackTransaction(Cnn)
                usrKsGridFluge.blnMouseDownEvent = True
                MessageBox.Show(strLockKey, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return DialogResult.Retry
            End If
        End If
        ' Only a new slip takes the write lock on cntLockTable, and it is taken before
        ' subKeyUpdateQuery may generate a key and insert.
        If shtEntryMode = 0 Then
            strLockKey = fncRecordLockControl(Cnn, "Write", cntLockTable, "", "", Nothing, Nothing)
            If strLockKey.Length <> 0 Then
                Call pglRollbackTransaction(Cnn)
                usrKsGridFluge.blnMouseDownEvent = True
                MessageBox.Show(strLockKey, strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return DialogResult.Retry
            End If
        End If
        Cursor = Cursors.WaitCursor

        '更新処理
        blnError = subUserInfoUpdateQuery()
        ' Each step returns True on error, and a step runs only if the earlier ones succeeded:
        ' user info first, then the header, then the lines under the key the header step returned.
        If Not blnError Then
            strSeikyushoKey = subKeyUpdateQuery()
            ' An empty key means the header statement failed.
            blnError = CBool(IIf(strSeikyushoKey.Length <> 0, False, True))
            If Not blnError Then blnError = subDetailsUpdateQuery(strSeikyushoKey)
        End If

        ' Any failure rolls back every statement of this save and yields Retry.
        If blnError Then
            Call pglRollbackTransaction(Cnn)
            dlgReturn = DialogResult.Retry
        Else

            'ロック制御終了
            Call fncRecordLockControl(Cnn, "Close", "T_User", "UserCode", cntLockKeyType, usrYearPrice.strUserCode, Nothing)
            ' Closes the second user lock only when the code changed, matching the locks opened
            ' above.
            If usrYearPrice.strUserCode <> txtUserCode.inpExValue Then
                Call fncRecordLockControl(Cnn, "Close", "T_User", "UserCode", cntLockKeyType, txtUserCode.inpExValue, Nothing)
            End If

            blnDataChanged = False
            ' blnError is False in this branch, so the mode always becomes 1 and the next save
            ' issues an UPDATE instead of an INSERT.
            shtEntryMode = CShort(IIf(blnError, shtEntryMode, 1))
            lblEntryMode.Text = CStr(IIf(shtEntryMode <> 0, "訂正", "新規"))
            '処理終了
            Call pglCommitTransaction(Cnn)
            ' After commit the saved code becomes the key that the next UPDATE and detail DELETE
            ' match.
            objPrimaryKey = txtSlipCode.inpExValue.ToString
        End If
        Cursor = Cursors.Default
        ' Retry only when a save step failed; otherwise OK.
        subDataSave = CType(IIf(dlgReturn = DialogResult.Retry, DialogResult.Retry, DialogResult.OK), DialogResult)

    End Function


    Private Function subSupplierInfomationTransfer(ByVal strCode As String, ByVal shtRow As Short) As Boolean

        ' CInt throws if strCode isn't numeric, so callers must pass a numeric code.
        Dim intCode As Integer = CInt(strCode)

        ' The search returns True on failure; the function then returns True and leaves the grid
        ' unchanged. On success it falls through and returns False.
        If clsSearch.fncSupplierSearch(intCode, usrSupplier) Then

            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show("提供先検索に失敗しました", strMessageCaption & "転送", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True

        End If

        With ksgList
            ' Columns 4 and 6 of the given row receive the supplier code and name;
            ' subDetailsUpdateQuery reads them from the second row of a pair.
            .Cell(shtRow, 4).Value = usrSupplier.intSupplierCode
            .Cell(shtRow, 6).Value = usrSupplier.strSupplierName
        End With
        ' Draw and DoEvents repaint the grid immediately instead of waiting for the next message
        ' loop pass.
        ksgList.Draw()
        Call My.Application.DoEvents()

    End Function


    Private Function subItemInfomationTransfer(ByVal strCode As String, ByVal shtRow As Short) As Boolean

        If clsSearch.fncItemSearch(strCode, usrItem) Then

            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show("商品検索に失敗しました", strMessageCaption & "転送", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True

        End If

        With ksgList
            ' Clearing column 1 marks the row as a plain item rather than a set header.
            .Cell(shtRow, 1).Value = ""
            .Cell(shtRow, 2).Value = usrItem.intItemCode.ToString
            .Cell(shtRow, 6).Value = usrItem.strItemName
            .Cell(shtRow, 7).Value = usrItem.strItemUnit
            .Cell(shtRow, 13).Value = usrItem.shtItemClass
        End With
        ' Maps the row to its detail index (row 2 gives 0, row 4 gives 1) so the class kept in
        ' usrSlipTotal matches the grid.
        usrSlipTotal.shtDetailsProcessClass(CInt((shtRow / 2) - 1)) = usrItem.shtItemClass
        ksgList.Draw()
        Call My.Application.DoEvents()

    End Function


    Private Function subPlanItemInfomationTransfer(ByVal strCode As String, ByVal shtRow As Short) As Boolean

        Dim shtCount As Short

        If clsSearch.fncPlanItemSearch(strCode, usrPlanItem) Then

            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show("セット商品検索に失敗しました", strMessageCaption & "転送", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return True

        End If

        With ksgList
            ' The header row is marked "S" and its amounts zeroed so it carries no price; its
            ' second row is cleared so it adds no section sales.
            .Cell(shtRow, 1).Value = "S"
            .Cell(shtRow, 2).Value = usrPlanItem.strPlanCode
            .Cell(shtRow, 4).Value = ""
            .Cell(shtRow, 6).Value = usrPlanItem.strPlanName
            .Cell(shtRow, 7).Value = ""
            .Cell(shtRow, 9).Value = 0
            .Cell(shtRow, 10).Value = 0
            .Cell(shtRow, 11).Value = 0
            .Cell(shtRow, 12).Value = ""
            .Cell(shtRow, 13).Value = 0
            .Cell(shtRow + 1, 1).Value = ""
            .Cell(shtRow + 1, 4).Value = ""
            .Cell(shtRow + 1, 6).Value = ""
            ' Components fill the following pairs, one pair per component.
            shtRow = shtRow + 2
            For shtCount = 0 To usrPlanItem.intItemCost.Length - 1

                ' Stops at the first code below 1 or when the grid has no rows left, so components
                ' beyond the last row are not written.
                If usrPlanItem.shtItemCode(shtCount) < 1 OrElse shtRow >= .Rows Then Exit For

                .Cell(shtRow, 1).Value = ""
                .Cell(shtRow, 2).Value = usrPlanItem.shtItemCode(shtCount)
                .Cell(shtRow, 4).Value = usrPlanItem.strItemNumber(shtCount)
                .Cell(shtRow, 6).Value = usrPlanItem.strItemName(shtCount)
                .Cell(shtRow, 7).Value = usrPlanItem.strItemUnit(shtCount)
                .Cell(shtRow, 9).Value = usrPlanItem.intItemCount(shtCount)
                .Cell(shtRow, 10).Value = usrPlanItem.intItemCost(shtCount)
                .Cell(shtRow, 11).Value = usrPlanItem.intItemPrice(shtCount)
                .Cell(shtRow, 12).Value = fncTaxInputModeStringGet(usrPlanItem.shtTaxClass(shtCount))
                .Cell(shtRow, 13).Value = usrPlanItem.shtItemClass(shtCount)
                ' The second row gets the section name, supplier code and supplier name, which the
                ' save functions read back.
                .Cell(shtRow + 1, 1).Value = usrPlanItem.strSectionName(shtCount)
                .Cell(shtRow + 1, 4).Value = usrPlanItem.shtSupplierCode(shtCount)
                .Cell(shtRow + 1, 6).Value = usrPlanItem.strSupplierName(shtCount)
                ' Detail arrays are filled directly, e.g. a header at row 4 puts its first
                ' component at row 6, index 2.
                usrSlipTotal.shtDetailsTaxClass(CInt((shtRow / 2) - 1)) = usrPlanItem.shtTaxClass(shtCount)
                usrSlipTotal.shtDetailsProcessClass(CInt((shtRow / 2) - 1)) = usrPlanItem.shtItemClass(shtCount)
                usrSlipTotal.lngDetailsPrice(CInt((shtRow / 2) - 1)) = usrPlanItem.intItemPrice(shtCount)
                shtRow = shtRow + 2

            Next
        End With
        ' Totals are recomputed only after every row and array entry has been written.
        Call subSlipTotalRefresh(0)
        ksgList.Draw()
        Call My.Application.DoEvents()

    End Function

End Class

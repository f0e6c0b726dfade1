' Edits one stock-taking row, the T_Tanaoroshi row with SlipClass 3 for the goods code the opener
' puts in this form's Tag. Load fills the controls from that row and its supplier name. Editing
' any adjustment count recalculates the stock total shown. Save writes the values back in a
' transaction and hands them to the owner form as one tab-separated string in Owner.Tag. Owner.Tag
' is cleared on load, so it stays empty if the form closes without a successful save.
Imports Npgsql

Public Class frmTanaoroshiEdit
    ''' <summary>
    ''' The search object and supplier record are kept at form level so the supplier Validating
    ''' handler can fill usrSupplier and then read strSupplierName from it.
    ''' </summary>
    Dim clsSearch As New clsSearch
    Dim usrSupplier As New clsSearch.usrSupplierTag

    Private Sub frmTanaoroshiEdit_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control, except in grid or custom input controls, which handle
    ''' Enter themselves. Every other key is left to the control.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim strName As String
        Dim KeyCode As Keys
        strName = Me.ActiveControl.ProductName
        KeyCode = e.KeyCode
        Select Case KeyCode
            ' Ordinary typing keys match here but do nothing, so they are never treated as
            ' navigation.
            Case Keys.Delete, Keys.Back, Keys.Space, Keys.D0 To Keys.D9, _
                    Keys.A To Keys.Z, Keys.NumPad0 To Keys.Divide, _
                    Keys.OemSemicolon To Keys.ProcessKey
            Case Keys.Enter
                '2010/05/10　KsGridとInputExには共通処理をさせないよう修正-------------ここから↓2+----------------------------------------------------------
                e.Handled = False
                ' ProductName reports the assembly product of the active control, so these
                ' branches pick out controls by their library rather than by instance name.
                If strName = "KsGrid" Then
                ElseIf strName = "NewInput" Then
                ElseIf Me.ActiveControl.Name = "" Then
                Else
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                    e.Handled = True
                End If
                '2010/05/10　KsGridとInputExには共通処理をさせないよう修正-------------ここまで↑2+----------------------------------------------------------
        End Select
    End Sub

    ''' <summary>
    ''' Assumes the query returns at least one row; Rows(0) is read without a count check.
    ''' </summary>
    Private Sub frmTanaoroshiEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim StrSQL As String
        Dim ds As DataSet
        Dim adpTanaoroshi As NpgsqlDataAdapter

        '数字系項目のIMEコントロールを無効化
        basUtility.basInpexControlInvalidCharacterSet(Me)

        ' The goods code comes from this form's Tag and is passed through fncDatabaseString before
        ' being joined into the SQL text.
        StrSQL = "SELECT T_Tanaoroshi.*, SupplierName FROM T_Tanaoroshi LEFT JOIN T_Supplier ON T_Tanaoroshi.SupplierCode = T_Supplier.SupplierCode" & _
                " Where GoodsCode=" & basUtility.fncDatabaseString(Me.Tag.ToString, False) & " AND SlipClass=3;"
        ds = New DataSet
        Using ds
            adpTanaoroshi = New NpgsqlDataAdapter
            Using adpTanaoroshi
                basUtility.pglCursorOpen(Cnn, StrSQL, "T_Tanaoroshi", adpTanaoroshi, ds)
                With ds.Tables(0).Rows(0)
                    lblGoodsCode.Text = .Item("GoodsCode")
                    txtGoodsName.inpExValue = .Item("GoodsName")
                    txtSlipDate.inpExValue = .Item("SlipDate")
                    txtItemCost.inpExValue = .Item("ItemCost")
                    ' With the "##,###" format a zero count shows as a blank label rather than
                    ' "0".
                    lblCarryCount.Text = basUtility.fncNumericConvert(.Item("CarryCount")).ToString("##,###")
                    txtSupplierCode.inpExValue = .Item("SupplierCode")
                    lblSupplierName.Text = .Item("SupplierName").ToString
                    lblInCount.Text = basUtility.fncNumericConvert(.Item("InCount")).ToString("##,###")
                    lblOutCount.Text = basUtility.fncNumericConvert(.Item("OutCount")).ToString("##,###")
                    txtAdjustCount1.inpExValue = .Item("AdjustCount1")
                    txtAdjustCount2.inpExValue = .Item("AdjustCount2")
                    txtAdjustCount3.inpExValue = .Item("AdjustCount3")
                    txtAdjustCount4.inpExValue = .Item("AdjustCount4")
                    lblStockCount.Text = basUtility.fncNumericConvert(.Item("StockCount")).ToString("##,###")
                    txtReferencePrice.inpExValue = basUtility.fncNumericConvert(.Item("ReferencePrice"))
                    txtItemComment1.inpExValue = .Item("ItemComment1").ToString
                    txtItemComment2.inpExValue = .Item("ItemComment2").ToString
                    basUtility.basEntryDateRefresh(Me.lblEntryDate, .Item("EntryDate"), .Item("EditDate"), vbLf)
                End With
            End Using
        End Using
        ' Clearing Owner.Tag here means the owner sees an empty Tag unless cmdSave later replaces
        ' it.
        Owner.Tag = ""
    End Sub

    ''' <summary>
    ''' The transaction starts only after the date check, so an invalid date exits without opening
    ''' one.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim intCost As Integer
        Dim intSupplier As Integer
        Dim strComment(1) As String
        Dim intAdjustCount(3) As Integer
        Dim intStockCount As Integer
        Dim intReferencePrice As Integer
        Dim datSlipDate As Date
        Dim strSQL As String
        '整合性check
        If Not IsDate(txtSlipDate.inpExValue) Then
            MessageBox.Show("日付が不正です", "棚卸表編集", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        basUtility.pglBeginTransaction(Cnn)
        ' The button is disabled during the update and re-enabled on both the failure and success
        ' paths.
        cmdSave.Enabled = False
        datSlipDate = txtSlipDate.inpExValue
        intCost = basUtility.fncNumericConvert(txtItemCost.inpExValue)
        intSupplier = basUtility.fncNumericConvert(txtSupplierCode.inpExValue)
        intAdjustCount(0) = basUtility.fncNumericConvert(txtAdjustCount1.inpExValue)
        intAdjustCount(1) = basUtility.fncNumericConvert(txtAdjustCount2.inpExValue)
        intAdjustCount(2) = basUtility.fncNumericConvert(txtAdjustCount3.inpExValue)
        intAdjustCount(3) = basUtility.fncNumericConvert(txtAdjustCount4.inpExValue)
        ' The stock count is read back from its label, the value last computed by
        ' txtAdjustCount_Validated, and is not recalculated here.
        intStockCount = basUtility.fncNumericConvert(lblStockCount.Text)
        intReferencePrice = basUtility.fncNumericConvert(txtReferencePrice.inpExValue)
        strComment(0) = txtItemComment1.inpExValue
        strComment(1) = txtItemComment2.inpExValue
        strSQL = "UPDATE T_Tanaoroshi SET SlipDate=" & basUtility.fncDatabaseDate(0, datSlipDate) & _
                    ", ItemCost=" & CStr(intCost) & _
                    ", SupplierCode=" & CStr(intSupplier) & _
                    ", AdjustCount1=" & CStr(intAdjustCount(0)) & _
                    ", AdjustCount2=" & CStr(intAdjustCount(1)) & _
                    ", AdjustCount3=" & CStr(intAdjustCount(2)) & _
                    ", AdjustCount4=" & CStr(intAdjustCount(3)) & _
                    ", StockCount=" & CStr(intStockCount) & _
                    ", ReferencePrice=" & CStr(intReferencePrice) & _
                    ", ItemComment1=" & basUtility.fncDatabaseString(strComment(0), False) & _
                    ", ItemComment2=" & basUtility.fncDatabaseString(strComment(1), False) & _
                    " WHERE SlipClass=3 And GoodsCode=" & basUtility.fncDatabaseString(lblGoodsCode.Text, False) & ";"
        ' pglExcute returning True is treated as failure: the transaction is rolled back and the
        ' form stays open for another try.
        If basUtility.pglExcute(Cnn, strSQL) Then
            basUtility.pglRollbackTransaction(Cnn)
            cmdSave.Enabled = True
            Exit Sub
        Else
            ' 正常終了時処理
            basUtility.pglCommitTransaction(Cnn)
            ' Field order is date, cost, supplier, adjustments 1 to 4, stock, comment 1, comment
            ' 2, cost times stock, reference price. For example, cost 500 and stock 12 put 6000 in
            ' the eleventh field.
            Owner.Tag = datSlipDate & vbTab & intCost & vbTab & intSupplier & vbTab & _
                intAdjustCount(0) & vbTab & intAdjustCount(1) & vbTab & _
                intAdjustCount(2) & vbTab & intAdjustCount(3) & vbTab & intStockCount & vbTab & strComment(0) & vbTab & _
                strComment(1) & vbTab & (basUtility.fncNumericConvert(txtItemCost.inpExValue) * basUtility.fncNumericConvert(lblStockCount.Text)).ToString & _
                vbTab & intReferencePrice
            cmdSave.Enabled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stock is carry-over plus receipts minus issues plus the four adjustments. For example, carry
    ''' 10, in 5, out 3 and adjustments 1, 0, -2, 0 give 10+5-3+1+0-2+0 = 11.
    ''' </summary>
    Private Sub txtAdjustCount_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtAdjustCount1.Validated, txtAdjustCount2.Validated, txtAdjustCount3.Validated, txtAdjustCount4.Validated
        ' Indexes 0 to 2 hold the read-only counts from the labels and 3 to 6 the editable
        ' adjustments; only index 2 is subtracted.
        Dim intAdjustCount(6) As Integer
        intAdjustCount(0) = basUtility.fncNumericConvert(lblCarryCount.Text)
        intAdjustCount(1) = basUtility.fncNumericConvert(lblInCount.Text)
        intAdjustCount(2) = basUtility.fncNumericConvert(lblOutCount.Text)
        intAdjustCount(3) = basUtility.fncNumericConvert(txtAdjustCount1.inpExValue)
        intAdjustCount(4) = basUtility.fncNumericConvert(txtAdjustCount2.inpExValue)
        intAdjustCount(5) = basUtility.fncNumericConvert(txtAdjustCount3.inpExValue)
        intAdjustCount(6) = basUtility.fncNumericConvert(txtAdjustCount4.inpExValue)
        lblStockCount.Text = (intAdjustCount(0) + intAdjustCount(1) - intAdjustCount(2) + intAdjustCount(3) + intAdjustCount(4) + intAdjustCount(5) + intAdjustCount(6)).ToString("##,###")
    End Sub

    ''' <summary>
    ''' The list dialog is opened with the supplier category in its Tag. After it closes, the result
    ''' is read from this form's Tag.
    ''' </summary>
    Private Sub txtSupplierCode_inpSpClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSupplierCode.inpExClick
        Using frm As Form = New frmList
            frm.Tag = "仕入先"
            frm.ShowDialog(Me)
        End Using
        ' A non-empty Tag is taken as the chosen code. It is marked as changed so the Validating
        ' handler looks up the supplier name when focus moves on.
        If Not Me.Tag.ToString.Length = 0 Then
            txtSupplierCode.inpExValue = Me.Tag
            txtSupplierCode.inpExTextChange = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub txtSupplierCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupplierCode.Validating
        Dim intSupplierCode As Integer
        ' The lookup runs only when the code was edited, so leaving an unchanged field keeps the
        ' name loaded from the database.
        If txtSupplierCode.inpExTextChange Then
            intSupplierCode = basUtility.fncNumericConvert(txtSupplierCode.inpExValue)
            ' A blank or zero code is accepted and clears the supplier name, allowing a row with
            ' no supplier.
            If intSupplierCode = 0 Then
                e.Cancel = False
                lblSupplierName.Text = ""
                Exit Sub
            End If
            ' fncSupplierSearch returning True means the code was not found; cancelling keeps
            ' focus in the field until a valid code is entered.
            If clsSearch.fncSupplierSearch(intSupplierCode, usrSupplier) Then
                e.Cancel = True
            Else
                e.Cancel = False
                lblSupplierName.Text = usrSupplier.strSupplierName
            End If
        End If
    End Sub
End Class

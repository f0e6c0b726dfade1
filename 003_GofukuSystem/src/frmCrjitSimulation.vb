''' <summary>
''' 支払シュミレーション: start month, number of instalments (1-72), two bonus months with the
''' bonus add amount, and the total; 計算 lists the monthly payments of fncCrjitPeyCalc. With a fee
''' table of ローン料率登録 chosen (its class, from the list), the percent of that table for the
''' number of instalments and the Skip adds a fee to the total first.
''' </summary>
Public Class frmCrjitSimulation

    Private strMessageBoxCaption As String = "支払シュミレーション"

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim usrCrjitCalc As New usrCrjitCalcTag
        usrCrjitCalc.Initialize()
        txtStartDate.inpExValue = usrCrjitCalc.dteStartDate
        txtCounter.inpExValue = usrCrjitCalc.shtCounter
        ' 項目の位置 = 月（0 = ボーナス月なし）
        For shtMonth As Short = 0 To 12
            cboBoonasMonth1.Items.Add(IIf(shtMonth, shtMonth & "月", ""))
            cboBoonasMonth2.Items.Add(IIf(shtMonth, shtMonth & "月", ""))
        Next
        cboBoonasMonth1.SelectedIndex = 0
        cboBoonasMonth2.SelectedIndex = 0
        cboSkip.SelectedIndex = 0
        grdList.Columns.Add("Counter", "回")
        grdList.Columns.Add("PayMonth", "支払月")
        grdList.Columns.Add("PayPrice", "支払額")
        grdList.Columns("PayPrice").DefaultCellStyle.Format = "#,##0"
        grdList.Columns("PayPrice").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Dim usrCrjitCalc As New usrCrjitCalcTag
        usrCrjitCalc.Initialize()
        grdList.Rows.Clear()
        ' lngPayPrice は 72 回分
        If Not IsDate(txtStartDate.inpExValue) OrElse fncNumericConvert(txtCounter.inpExValue) > 72 Then
            MessageBox.Show("開始月または支払回数（1～72回）が不正です", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        With usrCrjitCalc
            .dteStartDate = CDate(txtStartDate.inpExValue).AddDays(1 - CDate(txtStartDate.inpExValue).Day)
            .shtCounter = fncNumericConvert(txtCounter.inpExValue)
            .shtBoonasMonth(0) = cboBoonasMonth1.SelectedIndex
            .shtBoonasMonth(1) = cboBoonasMonth2.SelectedIndex
            .lngBoonasAddPrice = fncNumericConvert(txtBoonasAddPrice.inpExValue)
            .lngPayTotal = fncNumericConvert(txtPayTotal.inpExValue)
        End With
        ' 手数料 = 支払総額 × the table's percent (T_SalesFree: code = class & 回数, Skip0-6 = Percent1-7) / 100
        lblFee.Text = ""
        lblTotal.Text = ""
        If fncStringConvert(txtSalesFreeCode.inpExValue).Length Then
            Dim dtbRate As DataTable = fncParameterTableGet("SELECT * FROM T_SalesFree WHERE SalesFreeCode = @p0 AND SalesFreeCount = @p1;", _
                txtSalesFreeCode.inpExValue & usrCrjitCalc.shtCounter.ToString, CInt(usrCrjitCalc.shtCounter))
            If dtbRate.Rows.Count = 0 Then
                MessageBox.Show("ローン料率に" & usrCrjitCalc.shtCounter & "回の料率がありません", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim lngFee As Long = Int(usrCrjitCalc.lngPayTotal * CDec(dtbRate.Rows(0)("SalesFreePercent" & (cboSkip.SelectedIndex + 1))) / 100)
            usrCrjitCalc.lngPayTotal += lngFee
            lblFee.Text = Format(lngFee, "#,##0")
            lblTotal.Text = Format(usrCrjitCalc.lngPayTotal, "#,##0")
        End If
        If fncCrjitPeyCalc(usrCrjitCalc) Then
            MessageBox.Show("支払総額と支払回数を入力してください", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For shtIndex As Short = 0 To usrCrjitCalc.shtCounter - 1
            grdList.Rows.Add(shtIndex + 1, usrCrjitCalc.dteStartDate.AddMonths(shtIndex).ToString("yyyy/MM"), usrCrjitCalc.lngPayPrice(shtIndex))
        Next
    End Sub

    ' 一覧: the fee tables of ローン料率登録; frmList hands back the chosen class in Me.Tag
    Private Sub txtSalesFreeCode_inpExClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesFreeCode.inpExClick
        Using dlgWork As New frmList
            dlgWork.Tag = "ローン料率"
            dlgWork.ShowDialog(Me)
        End Using
        If Me.Tag.ToString.Length Then txtSalesFreeCode.inpExValue = CStr(Me.Tag)
    End Sub

    Private Sub txtSalesFreeCode_inpExTextCganged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalesFreeCode.inpExTextCganged
        Dim dtbName As DataTable = fncParameterTableGet("SELECT SalesFreeName FROM Q_SalesFreeList WHERE Class = @p0;", CInt(fncNumericConvert(txtSalesFreeCode.inpExValue)))
        lblSalesFreeName.Text = If(dtbName.Rows.Count, fncStringConvert(dtbName.Rows(0)(0)), "")
    End Sub

End Class

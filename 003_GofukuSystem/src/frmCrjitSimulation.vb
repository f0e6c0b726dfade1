''' <summary>
''' 支払シュミレーション: start month, number of instalments (1-72), two bonus months with the
''' bonus add amount, and the total; 計算 lists the monthly payments of fncCrjitPeyCalc.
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
        If fncCrjitPeyCalc(usrCrjitCalc) Then
            MessageBox.Show("支払総額と支払回数を入力してください", strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For shtIndex As Short = 0 To usrCrjitCalc.shtCounter - 1
            grdList.Rows.Add(shtIndex + 1, usrCrjitCalc.dteStartDate.AddMonths(shtIndex).ToString("yyyy/MM"), usrCrjitCalc.lngPayPrice(shtIndex))
        Next
    End Sub

End Class

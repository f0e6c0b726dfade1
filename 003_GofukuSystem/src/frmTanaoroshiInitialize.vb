' Shows a dialog that collects a stocktaking date range and ten check-box flags, then hands the
' result to its owner form through Owner.Tag. On load it pre-fills the dates from the first
' T_Tanaoroshi row, or from the company period if the table is empty. OK validates the dates and
' writes a tab-separated string to Owner.Tag.
Imports System
Imports Npgsql

Public Class frmTanaoroshiInitialize

    Private strMessageBoxCaption As String = "棚卸表"
    Private Sub frmAnInventoryInitialize_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub frmAnInventoryInitialize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Using objDataSet As New DataSet
            Using objAdapter As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, "SELECT *  FROM T_Tanaoroshi Limit 1;", "T_Tanaoroshi", objAdapter, objDataSet)
                With objDataSet.Tables(0)
                    ' Dates from an existing row take priority over the company period.
                    If .Rows.Count <> 0 Then
                        txtStartDate.inpExValue = .Rows(0)("StartDate")
                        txtEndDate.inpExValue = .Rows(0)("EndDate")
                    Else
                        txtStartDate.inpExValue = usrCompany.dteStartDate
                        txtEndDate.inpExValue = usrCompany.dteEndDate
                    End If
                End With
            End Using
        End Using
        ' The Tag stays empty unless OK succeeds, so an empty Tag marks a dialog closed without
        ' confirming.
        Owner.Tag = ""
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim strErrMsg As String = "日付が不正です"
        If IsDate(txtStartDate.inpExValue) AndAlso IsDate(txtEndDate.inpExValue) Then
            ' The start must be strictly earlier than the end, so equal dates are rejected.
            If txtStartDate.inpExValue >= txtEndDate.inpExValue Then
                strErrMsg = "対象日付の範囲が不正です"
            ElseIf CDate(txtStartDate.inpExValue) < usrCompany.dteStartDate Then
                strErrMsg = "開始日付を当期開始日付前は指定できません"
            Else
                strErrMsg = ""
            End If
        End If
        If strErrMsg.Length <> 0 Then
            MessageBox.Show(strErrMsg, strMessageBoxCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            Dim aFlg() As Boolean = {chk1.Checked, chk2.Checked, chk3.Checked, chk4.Checked, chk5.Checked, chk6.Checked, chk7.Checked, chk8.Checked, chk9.Checked, chk10.Checked}
            For iLoop As Int16 = 0 To aFlg.Length - 1
                ' strErrMsg is empty here and is reused as a buffer. Each box adds a tab followed
                ' by 1 or 0.
                strErrMsg &= vbTab & IIf(aFlg(iLoop), "1", "0")
            Next
            ' For example, with only chk1 ticked the Tag is start, end, 1, then nine 0s: twelve
            ' tab-separated fields.
            Owner.Tag = txtStartDate.inpExValue & vbTab & txtEndDate.inpExValue & strErrMsg
            Me.Close()
        End If
    End Sub

End Class

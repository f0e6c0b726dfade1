''' <summary>
''' Date-range dialog that receives a start and end date through its own Tag as tab-separated text,
''' lets the user edit them, and on OK writes the ordered pair back to the owner's Tag in the same
''' format.
''' </summary>
Public Class frmRentalSchedule

    Private Sub frmRentalSchedule_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub frmRentalSchedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コントロールの引き渡し形式　開始日	終了日
        Dim _ControlData() As String = Split(Me.Tag, vbTab)

        txtStartDate.inpExValue = _ControlData(0)
        txtEndDate.inpExValue = _ControlData(1)
        ' The owner's Tag is emptied up front, so closing without a valid OK leaves it empty and
        ' the owner sees no selection.
        Me.Owner.Tag = ""

    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        'コントロールの引き渡し
        If IsDate(txtStartDate.inpExValue) = True AndAlso IsDate(txtEndDate.inpExValue) = True Then
            Dim _DayList(1) As Date
            _DayList(0) = txtStartDate.inpExValue
            _DayList(1) = txtEndDate.inpExValue

            Dim _Diff As Long = DateDiff(DateInterval.Day, _DayList(0), _DayList(1))

            ' Reversed input is swapped rather than rejected; an end date 9 days before the start
            ' gives -9, which becomes 9.
            If _Diff < 0 Then
                _DayList(1) = txtStartDate.inpExValue
                _DayList(0) = txtEndDate.inpExValue

                _Diff = _Diff * -1
            End If

            ' The same date (0 days) or a span over 60 days is refused, and the dialog stays open.
            If _Diff = 0 Or _Diff > 60 Then
                MessageBox.Show("日数は60日範囲です。", "日程", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Me.Owner.Tag = _DayList(0).ToString("yyyy/MM/dd") & vbTab & _DayList(1).ToString("yyyy/MM/dd")
            Me.Close()

        Else
            MessageBox.Show("日付が正しくありません。", "日程", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class

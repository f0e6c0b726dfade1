''' <summary>
''' レンタル予約状況: the rental periods of the sales slips (Q_RentalLedger) as a schedule, one
''' row per rental goods code and one column per day of the period chosen with 日程
''' (frmRentalSchedule, at most 60 days). A booked day shows the customer's name.
''' </summary>
Public Class frmRental

    ''' <summary>
    ''' The period shown on opening runs from today through 30 days later, so the first schedule has
    ''' 31 day columns; cmdSchedule_Click replaces both dates.
    ''' </summary>
    Private dteStartDate As Date = Today
    Private dteEndDate As Date = Today.AddDays(30)

    '*****************************************************************************************
    'プロシージャ名 : 日程表の作成
    Private Sub subScheduleSet()
        ' The loop below runs from 0 to this count inclusive, so an end 30 days after the start
        ' gives 31 columns, D0 to D30.
        Dim shtDays As Short = DateDiff(DateInterval.Day, dteStartDate, dteEndDate)
        Dim intRow As Integer = -1

        lblPeriod.Text = "日程範囲 " & dteStartDate.ToString("yyyy/MM/dd") & " ～ " & dteEndDate.ToString("yyyy/MM/dd")
        With grdList
            .Rows.Clear()
            .Columns.Clear()
            .Columns.Add("GoodsCode", "商品番号")
            .Columns.Add("ItemName", "商品名")
            .Columns("ItemName").Width = 200
            .Columns("ItemName").Frozen = True
            ' Day columns follow the two text columns, so day shtDay sits in grid column shtDay +
            ' 2, the same index used when the cells are filled below.
            For shtDay As Short = 0 To shtDays
                .Columns.Add("D" & shtDay, dteStartDate.AddDays(shtDay).ToString("MM/dd"))
                .Columns(shtDay + 2).Width = 70
            Next
        End With

        ' Picks each rental that overlaps the period, treating a rental with no end date as a
        ' one-day booking. Sorting by goods code keeps each code's rentals next to each other,
        ' which the new-row check below relies on.
        Using npgAdapter As New NpgsqlDataAdapter("SELECT GoodsCode, ItemName, UserName, RentalStartDate, " & _
                "COALESCE(RentalEndDate, RentalStartDate) AS EndDate FROM Q_RentalLedger " & _
                "WHERE RentalStartDate <= @e AND COALESCE(RentalEndDate, RentalStartDate) >= @s ORDER BY GoodsCode, RentalStartDate;", Cnn), _
              tblRental As New DataTable
            npgAdapter.SelectCommand.Parameters.AddWithValue("s", dteStartDate)
            npgAdapter.SelectCommand.Parameters.AddWithValue("e", dteEndDate)
            npgAdapter.Fill(tblRental)
            For Each drRental As DataRow In tblRental.Rows
                '商品番号が変わったら行を追加
                If intRow < 0 OrElse grdList(0, intRow).Value <> drRental("GoodsCode").ToString Then
                    intRow = grdList.Rows.Add(drRental("GoodsCode").ToString, drRental("ItemName").ToString)
                End If
                '予約期間の日に顧客名を入れる（重なれば / で続ける）
                For shtDay As Short = 0 To shtDays
                    ' A day counts as booked when it lies between the rental's start and end, both
                    ' days included.
                    If dteStartDate.AddDays(shtDay) >= drRental("RentalStartDate") AndAlso dteStartDate.AddDays(shtDay) <= drRental("EndDate") Then
                        With grdList(shtDay + 2, intRow)
                            .Value = IIf(fncStringConvert(.Value).Length, .Value & "/", "") & drRental("UserName").ToString
                            .Style.BackColor = Color.LightPink
                        End With
                    End If
                Next
            Next
        End Using
    End Sub

#Region "イベントプロシージャ"

    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        subScheduleSet()
    End Sub

    Private Sub cmdSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchedule.Click
        ' The dialog gets the current range in its Tag and leaves its answer in this form's Tag,
        ' which is read after it closes.
        Using frm As New frmRentalSchedule
            frm.Tag = dteStartDate.ToString("yyyy/MM/dd") & vbTab & dteEndDate.ToString("yyyy/MM/dd")
            frm.ShowDialog(Me)
        End Using
        ' 戻り値: 開始日 TAB 終了日（空 = 変更なし）
        If Me.Tag.ToString.Length Then
            Dim strDate() As String = Split(Me.Tag, vbTab)
            dteStartDate = CDate(strDate(0))
            dteEndDate = CDate(strDate(1))
            subScheduleSet()
        End If
    End Sub

#End Region

End Class

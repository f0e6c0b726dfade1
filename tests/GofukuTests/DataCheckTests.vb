''' <summary>GofukuDataCheck (繰越在庫修正).</summary>
Public Class DataCheckTests

    <Fact>
    Public Sub UpdateSwapsCountAndPriceOfEveryStockRow()
        DbReset()
        ' Two rows with different values show a swap row by row: slip 1 goes from (3, 5000) to
        ' (5000, 3) and slip 2 from (7, 12000) to (12000, 7), as the last assertion checks.
        Sql("INSERT INTO T_StockedSlip(SlipCode, ItemCount, SalesPrice) VALUES (1, 3, 5000), (2, 7, 12000)")
        WriteEnviron(1, "localhost")
        ResetDialogs()
        Ui(Sub()
               Using frm As New GofukuDataCheck.frmUpdate
                   frm.Show()
                   frm.cmdUpdate.PerformClick()
                   frm.Close()
               End Using
           End Sub)
        Assert.Contains("更新が完了しました。", Messages)
        Dim swapped = Rows("SELECT ItemCount, SalesPrice FROM T_StockedSlip ORDER BY SlipCode")
        Assert.Equal({5000, 3, 12000, 7}, {swapped(0)(0), swapped(0)(1), swapped(1)(0), swapped(1)(1)})
    End Sub

End Class

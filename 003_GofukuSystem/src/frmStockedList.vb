''' <summary>
''' 在庫明細。frmListの"在庫明細"一覧(Q_StockedList)をそのまま使う。
''' </summary>
Public Class frmStockedList
    Inherits frmList

    Public Sub New()
        ' Tag is set in the constructor, before the form loads, to choose which list frmList
        ' shows.
        Tag = "在庫明細"
    End Sub

End Class

' Sorts a WinForms ListView by one column when Execute is called. Each call flips between
' ascending and descending order. Column 0 is compared as text and other columns as whole numbers.
Option Strict On
Option Explicit On
Public Class FileSorter
    Implements System.Collections.IComparer

    Private Column As Integer
    ''' <summary>
    ''' Starts at Descending so that the first Execute call flips it to Ascending.
    ''' </summary>
    Private SortOrder As SortOrder = SortOrder.Descending
    Private BindingListView As ListView

    Sub New(ByVal BindingListView As ListView)
        Me.BindingListView = BindingListView
    End Sub


    Sub Execute(ByVal Column As Integer)
        '//指定された列番号（Column）に基づいてソートを行います
        Me.Column = Column
        If SortOrder = SortOrder.Ascending Then
            SortOrder = SortOrder.Descending
        Else
            SortOrder = SortOrder.Ascending
        End If

        ' Assigning ListViewItemSorter already makes the ListView sort, so Sort is called
        ' explicitly only once this sorter is installed.
        If IsNothing(BindingListView.ListViewItemSorter) Then
            BindingListView.ListViewItemSorter = Me
        Else
            BindingListView.Sort()
        End If
    End Sub


    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim Text1 As String = CType(x, ListViewItem).SubItems(Column).Text
        Dim Text2 As String = CType(y, ListViewItem).SubItems(Column).Text

        If Column = 0 Then
            '//文字の大小比較（デフォルト）：名前や種類
            If SortOrder = SortOrder.Ascending Then
                Compare = System.Collections.Comparer.Default.Compare(Text1, Text2)
            Else
                Compare = System.Collections.Comparer.Default.Compare(Text2, Text1)
            End If
        Else
            Dim DelLen As Integer
            ' Column 1 drops a three-character " KB" suffix before parsing. For example, "120 KB"
            ' keeps Left(6 - 3) = "120", which gives 120. Other columns parse the whole text.
            If Column = 1 Then DelLen = Len(" KB")

            Dim Value1 As Long
            ' An empty cell counts as -1, which places it before zero in ascending order.
            If Text1 = "" Then
                Value1 = -1
            Else
                Value1 = CLng(Left(Text1, Len(Text1) - DelLen))
            End If

            Dim Value2 As Long
            If Text2 = "" Then
                Value2 = -1
            Else
                Value2 = CLng(Left(Text2, Len(Text2) - DelLen))
            End If

            If SortOrder = SortOrder.Ascending Then
                Compare = System.Collections.Comparer.Default.Compare(Value1, Value2)
            Else
                Compare = System.Collections.Comparer.Default.Compare(Value2, Value1)
            End If
        End If
    End Function

End Class

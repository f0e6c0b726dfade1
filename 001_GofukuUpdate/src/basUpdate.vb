''' <summary>
''' Keeps one module-wide table of item codes and their matching index numbers as two parallel
''' arrays that share slot numbers. Initialize must run first to size both arrays; Add then
''' overwrites one given zero-based slot.
''' </summary>
Module basUpdate

    '商品コードと商品表示順の一覧(購入品の桁位置を引くため)-----------------------------------------------------------------------
    Public Structure usrItemUserGetTag
        Public shtItemCode() As Short                  '　商品コード
        Public shtItemIndex() As Short                 '　商品内商品コード内直線番号

        '   配列のインデックス付与
        Public Sub Initialize(ByVal shtCount As Short)
            ReDim shtItemCode(shtCount - 1)
            ReDim shtItemIndex(shtCount - 1)
        End Sub

        Public Sub Add(ByVal shtCount As Short, ByVal shtCode As Short, ByVal shtIndex As Short)
            Me.shtItemCode(shtCount) = shtCode
            Me.shtItemIndex(shtCount) = shtIndex
        End Sub

    End Structure

    Public usrItemUserGet As New usrItemUserGetTag

End Module

''' <summary>
''' コンボボックスの選択肢と、その区分コード(選択肢の位置)と文字列の変換。
''' 区分コードは選択肢のインデックスなので、並び順を変えると保存済みの値の意味が変わる。
''' </summary>
Module basComboList

    Private ReadOnly strRoundType() As String = {"四捨五入", "切り捨て", "切り上げ"}     'fncRoundValueのモード
    Private ReadOnly strBankClass() As String = {"普通", "当座"}
    Private ReadOnly strSlipCodeMode() As String = {"手入力", "自動採番"}                'SalesSlipInputMode<>0で自動採番
    Private ReadOnly strTaxInputMode() As String = {"外税", "内税"}                    '明細の課税区分(0以外は税込)
    Private ReadOnly strCollectSite() As String = {"当月", "翌月", "翌々月", "翌々々月"}  'F_CollectSiteNameと同じ
    Private ReadOnly strBankPaidCharge() As String = {"先方", "当社"}                 '振込手数料の負担
    ''' <summary>
    ''' Index 0 is blank so that code 0 shows an empty choice, and the real options start at code 1
    ''' (肩 = 1, 背 = 2). The next two lists follow the same layout.
    ''' </summary>
    Private ReadOnly strKataSe() As String = {"", "肩", "背"}                          '型紙
    Private ReadOnly strHiroBachi() As String = {"", "広巾", "バチ広"}                  '広巾・バチ広
    Private ReadOnly strFutuGenroku() As String = {"", "普通", "元禄"}                  '腹幅・幅

    '区分コードから文字列を得る(範囲外は空文字)
    Private Function fncListStringGet(ByVal strList() As String, ByVal objCode As Object) As String
        ' fncNumericConvert runs before CShort, which lets the 型紙, 広巾 and 腹幅 lookups pass their
        ' codes as strings. CShort throws OverflowException if the converted number is outside the
        ' Short range.
        Dim shtCode As Short = CShort(fncNumericConvert(objCode))
        ' Out-of-range codes give an empty string instead of an index error. For example,
        ' fncCollectSiteStringGet(4) returns "" because strCollectSite holds codes 0 to 3, and -1
        ' likewise returns "".
        If shtCode < 0 OrElse shtCode >= strList.Length Then Return ""
        Return strList(shtCode)
    End Function

    '文字列から区分コードを得る(見つからなければ0)
    Private Function fncListCodeGet(ByVal strList() As String, ByVal strValue As String) As Short
        ' Array.IndexOf gives -1 for text that is not in the list, and Math.Max lifts that to 0,
        ' so unknown text maps to the first entry. For example, "税込" gives 0 (外税). Matching is on
        ' the whole string, not on part of it.
        Return CShort(Math.Max(Array.IndexOf(strList, fncStringConvert(strValue)), 0))
    End Function

    Public Sub basRoundTypeComboSet(ByRef cbo As ComboBox)
        ' Every *ComboSet routine passes its whole array to basComboboxItemSet with the same -1
        ' argument; only the list differs.
        basComboboxItemSet(cbo, -1, strRoundType)
    End Sub

    Public Sub basBankClassComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strBankClass)
    End Sub

    Public Sub basSlipCodeModeComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strSlipCodeMode)
    End Sub

    Public Sub basTaxInputModeComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strTaxInputMode)
    End Sub

    Public Function fncTaxInputModeStringGet(ByVal objCode As Object) As String
        Return fncListStringGet(strTaxInputMode, objCode)
    End Function

    Public Function fncTaxInputModeCodeGet(ByVal strValue As String) As Short
        Return fncListCodeGet(strTaxInputMode, strValue)
    End Function

    Public Function fncCollectSiteStringGet(ByVal shtCode As Short) As String
        Return fncListStringGet(strCollectSite, shtCode)
    End Function

    Public Function fncBankPaidChargeStringGet(ByVal shtCode As Short) As String
        Return fncListStringGet(strBankPaidCharge, shtCode)
    End Function

    Public Function fncBankPaidChargeCodeGet(ByVal strValue As String) As Short
        Return fncListCodeGet(strBankPaidCharge, strValue)
    End Function

    Public Sub basKataSeComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strKataSe)
    End Sub

    ''' <summary>
    ''' The code arrives as text, so "2" gives 背 and "3" gives an empty string.
    ''' </summary>
    Public Function fncKataSeStringGet(ByVal strCode As String) As String
        Return fncListStringGet(strKataSe, strCode)
    End Function

    Public Sub basHiroBachiComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strHiroBachi)
    End Sub

    Public Function fncHiroBachiStringGet(ByVal strCode As String) As String
        Return fncListStringGet(strHiroBachi, strCode)
    End Function

    Public Sub basFutuGenrokuComboSet(ByRef cbo As ComboBox)
        basComboboxItemSet(cbo, -1, strFutuGenroku)
    End Sub

    Public Function fncFutuGenrokuStringGet(ByVal strCode As String) As String
        Return fncListStringGet(strFutuGenroku, strCode)
    End Function

    'SQLの1列目をコンボボックスの選択肢にする
    Public Sub basSQLCursorComboSet(ByRef cbo As ComboBox, ByVal strSQL As String)
        Using dstList As New DataSet
            Using daList As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "List", daList, dstList)
                ' The list is cleared only after the query has run, and is then refilled from the
                ' result.
                cbo.Items.Clear()
                ' Tables.Count acts as a Boolean here. When no table was filled, the combo stays
                ' empty instead of failing on Tables(0).
                If dstList.Tables.Count Then
                    For Each drList As DataRow In dstList.Tables(0).Rows
                        ' Only column 0 is read, taking each value's ToString text, so a NULL cell
                        ' adds an empty entry.
                        cbo.Items.Add(drList(0).ToString)
                    Next
                End If
            End Using
        End Using
    End Sub

End Module

' Keeps shared customer and family state and the helper routines of a sales system backed by
' PostgreSQL. The helpers pack and slice fixed-width strings, split installment payments, look up
' the lowest and highest codes, and build report rows in per-computer temporary tables.
' usrYearPriceTag and usrGetItemTag are used in the order Initialize, Read, Subtraction or
' Addition, DataSave, against T_User and T_UserMenber. usrGetItemTag.Addition only has an effect
' once the module-level usrItemUserGet arrays are filled, because they map item codes to digit
' positions. fncDemandDataMake and fncUserGageSlipDataMake delete this computer's temporary rows,
' insert new ones and then commit, or roll back when any insert fails. fncUserGageSlipDataMake
' reads the basUtility.usrGage settings that basGageEnvironRead fills.
Option Explicit On
Imports Npgsql
Imports EvrenexSolutions.KsGrid

Module basGofukuSystem

    'EXPORT_DATUM for EXPORT_ITEM 付箋用環境設定データテーブル----------------------------------------------------------------------------
    Private Structure usrExportDataTag
        ''' <summary>
        ''' Each record of the random-access export settings file holds this one fixed 60-character
        ''' string, so every record has the same length. Each character is a flag, and "0" means the
        ''' item is not written.
        ''' </summary>
        <VBFixedString(60)> Public strWriteFluge As String

        Public Sub Initialize()
            ' Turns all 60 flags off.
            Me.strWriteFluge = New String("0"c, 60)
        End Sub

        Public Sub DataSet(ByVal strValue As String)
            ' Pads with zeros and then cuts to 60 characters, so short input leaves the remaining
            ' flags off and long input is truncated; for example "101" becomes "101" followed by
            ' 57 zeros.
            Me.strWriteFluge = (strValue & New String("0"c, 60)).Substring(0, 60)
        End Sub
    End Structure

    Public Const cntFamilyMax As Integer = 15                  '一人が管理できる家族数
    ''' <summary>
    ''' Also sets the row count of usrGetItemTag.shtItem, which holds one slip's item codes and
    ''' counts.
    ''' </summary>
    Public Const cgintMaxRentalRow As Integer = 25             'セット商品の明細最大行数(売上伝票の明細行数)
    ' The tables that a backup writes and a restore expects a file for: every name starting with
    ' "t_" (the underscore escaped), in name order.
    Public Const cntBackupTableListSQL As String = "select TableName from pg_tables where tablename like 't!_%' escape '!' order by tablename;"

    'USER_MENBER 送信データのHistoryテーブル----------------------------------------------------------------------------------------
    Public Structure usrItemUserGetTag
        Public shtItemCode() As Short                  '　商品コード
        Public shtItemIndex() As Short                 '　商品内商品コード内直線番号

        '   配列のインデックス付与
        Public Sub Initialize(ByVal shtCount As Short)
            ' Gives both arrays shtCount entries, indexed 0 to shtCount-1, and discards any
            ' earlier contents.
            ReDim shtItemCode(shtCount - 1)
            ReDim shtItemIndex(shtCount - 1)
        End Sub

        ''' <summary>
        ''' shtCount here is the index to fill and must be below the count given to Initialize. The
        ''' code and its position share an index, which lets usrGetItemTag.Addition look up the
        ''' position at the index where it found the code.
        ''' </summary>
        Public Sub Add(ByVal shtCount As Short, ByVal shtCode As Short, ByVal shtIndex As Short)
            Me.shtItemCode(shtCount) = shtCode
            Me.shtItemIndex(shtCount) = shtIndex
        End Sub

    End Structure

    '顧客の年間売上金額(T_User.SalesYear1-3/SalesPrice1-3、買上年1が最新の年)------------------------------------------------
    Public Structure usrYearPriceTag
        Public strUserCode As String                   '　顧客コード
        Public shtYear As Short                        '　伝票の売上年
        Public lngTotal As Long                        '　伝票の税抜金額
        Public intYear() As Integer                    '　買上年1-3(Readで読込む)
        Public lngPrice() As Long                      '　買上金額1-3

        '   伝票の顧客・売上日・金額を控える(読込んだ年間金額はそのまま残す)
        Public Sub Initialize(ByVal strCode As String, ByVal strDate As String, ByVal lngSlipTotal As Long)
            strUserCode = strCode
            ' A string that is not a date gives year 0, and with year 0 subPriceAdd leaves the
            ' yearly totals untouched.
            shtYear = IIf(IsDate(strDate), Year(CDate(strDate)), 0)
            lngTotal = lngSlipTotal
        End Sub

        ''' <summary>
        ''' Must run before Subtraction, Addition or DataSave, because those do nothing while the
        ''' arrays are unset.
        ''' </summary>
        Public Sub Read()
            Dim tblUser As DataTable = fncParameterTableGet("SELECT SalesYear1, SalesPrice1, SalesYear2, SalesPrice2, SalesYear3, SalesPrice3 FROM T_User WHERE UserCode=@p0;", fncStringConvert(strUserCode))
            ReDim intYear(2)
            ReDim lngPrice(2)
            ' The columns alternate year and price, so pair i comes from columns 2i and 2i+1. When
            ' the customer has no row, both arrays stay at three zero entries.
            If tblUser.Rows.Count Then
                For shtIndex As Short = 0 To 2
                    intYear(shtIndex) = tblUser.Rows(0)(shtIndex * 2)
                    lngPrice(shtIndex) = tblUser.Rows(0)(shtIndex * 2 + 1)
                Next
            End If
        End Sub

        ''' <summary>
        ''' Removes the slip total from its year. When that year is not among the three stored
        ''' years, nothing changes, because the False argument stops a new slot from being created.
        ''' </summary>
        Public Sub Subtraction()
            Call subPriceAdd(-lngTotal, False)
        End Sub

        ''' <summary>
        ''' Adds the slip total to its year and opens a slot for that year when needed.
        ''' </summary>
        Public Sub Addition()
            Call subPriceAdd(lngTotal, True)
        End Sub

        '   売上年の金額に加える。無い年は加算時だけ年の新しい順の位置に入れ、最も古い年を外す
        Private Sub subPriceAdd(ByVal lngValue As Long, ByVal blnNewYear As Boolean)
            ' Stops when Read has not been called or the slip date was not a valid date.
            If intYear Is Nothing OrElse shtYear = 0 Then Exit Sub
            ' The value is widened to Integer because Array.IndexOf compares boxed values with
            ' Equals, and a Short never equals an Integer element.
            Dim shtIndex As Short = Array.IndexOf(intYear, CInt(shtYear))
            If shtIndex < 0 Then
                If Not blnNewYear Then Exit Sub
                shtIndex = 0
                ' Finds the first slot whose year is not newer than the slip year, which keeps the
                ' slots in newest-first order. With years {Y, Y-2, Y-3} and a slip year of Y-1,
                ' the search stops at index 1. Empty slots hold year 0, so with {0,0,0} the search
                ' stops at index 0.
                Do While shtIndex < 3 AndAlso intYear(shtIndex) > shtYear
                    shtIndex += 1
                Loop
                ' A slip year older than all three stored years is not recorded.
                If shtIndex > 2 Then Exit Sub
                ' Copies from the back toward the insert point, so each slot is copied before it
                ' is overwritten and the oldest slot is dropped. In the example {Y, Y-2, Y-3}, Y-2
                ' moves to slot 2 and Y-3 is lost.
                For shtMove As Short = 2 To shtIndex + 1 Step -1
                    intYear(shtMove) = intYear(shtMove - 1)
                    lngPrice(shtMove) = lngPrice(shtMove - 1)
                Next
                intYear(shtIndex) = shtYear
                lngPrice(shtIndex) = 0
            End If
            ' A newly opened slot starts at 0, so after this line it holds only this slip's
            ' amount.
            lngPrice(shtIndex) += lngValue
        End Sub

        '   戻り値 True=エラー
        Public Function DataSave() As Boolean
            ' When Read was never called, nothing is written and the function returns False (no
            ' error).
            If intYear Is Nothing Then Return False
            ' Writes all three year and amount pairs back, and returns the result of
            ' pglParameterExcute as the error flag.
            Return pglParameterExcute("UPDATE T_User SET SalesYear1=@p0, SalesPrice1=@p1, SalesYear2=@p2, SalesPrice2=@p3, SalesYear3=@p4, SalesPrice3=@p5 WHERE UserCode=@p6;", _
                                      intYear(0), CInt(lngPrice(0)), intYear(1), CInt(lngPrice(1)), intYear(2), CInt(lngPrice(2)), fncStringConvert(strUserCode))
        End Function
    End Structure

    '家族の購入品(T_UserMenber.GetItem、T_Item.ItemIndexの位置に0～9の個数)--------------------------------------------------
    Public Structure usrGetItemTag
        Public strUserCode As String                   '　顧客コード
        Public strUserName As String                   '　家族名(空白なし)
        Public strGetItem As String                    '　購入品の桁(Readで読込む、家族が無ければ空)
        Public shtItem(,) As Short                     '　読込んだ伝票の商品コード(,0)と個数(,1)

        ''' <summary>
        ''' Clears the loaded digits and allocates a zero-filled item table of cgintMaxRentalRow
        ''' rows. The caller puts a slip's item codes into column 0 and their counts into column 1.
        ''' </summary>
        Public Sub Initialize(ByVal strCode As String, ByVal strName As String)
            strUserCode = strCode
            strUserName = strName
            strGetItem = ""
            ReDim shtItem(cgintMaxRentalRow - 1, 1)
        End Sub

        ''' <summary>
        ''' The family row is matched on UserName after TRANSLATE removes full-width and half-width
        ''' spaces, so strUserName must already contain no spaces.
        ''' </summary>
        Public Sub Read()
            Dim tblMenber As DataTable = fncParameterTableGet("SELECT GetItem FROM T_UserMenber WHERE UserCode=@p0 AND TRANSLATE(UserName,'　 ','')=@p1;", fncStringConvert(strUserCode), fncStringConvert(strUserName))
            ' Stays empty when no family row matches. An empty value makes Addition stop at its
            ' length check and makes DataSave write nothing.
            strGetItem = IIf(tblMenber.Rows.Count, fncStringConvert(tblMenber.Rows(0)(0)), "")
        End Sub

        '   読込んだ伝票の商品を購入品から引く
        Public Sub Subtraction()
            ' Goes through every row of the slip table and negates each count. Rows with code 0
            ' are skipped by the code check in Addition.
            For shtIndex As Short = 0 To shtItem.GetUpperBound(0)
                Call Addition(shtItem(shtIndex, 0), -shtItem(shtIndex, 1))
            Next
        End Sub

        '   商品の個数を購入品の桁に加える(0～9に収める)
        Public Sub Addition(ByVal shtCode As Short, ByVal shtCount As Short)
            ' Item codes below 1 are ignored, and so is every call made before usrItemUserGet has
            ' been filled.
            If shtCode < 1 OrElse usrItemUserGet.shtItemCode Is Nothing Then Exit Sub
            ' Both sides are Short here, so the boxed comparison in IndexOf can match.
            Dim shtIndex As Short = Array.IndexOf(usrItemUserGet.shtItemCode, shtCode)
            If shtIndex < 0 Then Exit Sub
            ' The mapped value is a 1-based character position inside strGetItem, and it must fall
            ' within the loaded string.
            Dim shtPosition As Short = usrItemUserGet.shtItemIndex(shtIndex)
            If shtPosition < 1 OrElse shtPosition > strGetItem.Length Then Exit Sub
            ' The Mid statement replaces a single character in place. The new digit is clamped to
            ' 0..9: a digit of 8 plus 3 gives "9", and a digit of 1 minus 2 gives "0". Val returns
            ' 0 for a character that is not a digit.
            Mid(strGetItem, shtPosition, 1) = Math.Min(Math.Max(Val(Mid(strGetItem, shtPosition, 1)) + shtCount, 0), 9).ToString
        End Sub

        '   戻り値 True=エラー
        Public Function DataSave() As Boolean
            ' No family row was loaded, so there is nothing to save and the function reports
            ' success.
            If fncStringConvert(strGetItem).Length = 0 Then Return False
            ' Matches the row the same way Read does, so the update reaches the row that was read.
            Return pglParameterExcute("UPDATE T_UserMenber SET GetItem=@p0 WHERE UserCode=@p1 AND TRANSLATE(UserName,'　 ','')=@p2;", _
                                      strGetItem, fncStringConvert(strUserCode), fncStringConvert(strUserName))
        End Function
    End Structure

    ''' <summary>
    ''' Holds one editable family row. usrUserMenber and usrNewUserMenber each hold cntFamilyMax of
    ''' these rows.
    ''' </summary>
    Public Structure usrUserMenberTag
        Public strUserName As String
        Public strBerthday As String
        Public shtRelationCode As Short
        Public shtJobCode As Short
        Public strMenberComment As String
        Public shtGroupupYear As Short
        Public strGagePoint As String
        Public strGageSize As String
        Public strGageComment As String
        Public strGetItem As String

        ''' <summary>
        ''' Resets the row to blank. The gage strings have fixed widths: 60 one-character points and
        ''' 360 characters for sizes, which is 60 fields of six characters. These are the same
        ''' widths that fncUserGageSlipDataMake slices at gage index times cntFamilyMax plus
        ''' position. GetItem is 500 zeros.
        ''' </summary>
        Public Sub Initialize()
            strUserName = ""
            strBerthday = ""
            shtRelationCode = 0
            shtJobCode = 0
            shtGroupupYear = 0
            strMenberComment = ""
            strGagePoint = New String("0"c, 60)
            strGageSize = New String(" "c, 360)
            strGageComment = ""
            strGetItem = New String("0"c, 500)
        End Sub
    End Structure

    ''' <summary>
    ''' Maps item codes to GetItem digit positions. It must be filled with Initialize and then Add
    ''' before usrGetItemTag.Addition changes anything.
    ''' </summary>
    Public usrItemUserGet As New usrItemUserGetTag
    ''' <summary>
    ''' Both arrays have indexes 0 to cntFamilyMax-1, and basUserDeleteLine and basUserInsertLine
    ''' shift their rows.
    ''' </summary>
    Public usrUserMenber(cntFamilyMax - 1) As usrUserMenberTag
    Public usrNewUserMenber(cntFamilyMax - 1) As usrUserMenberTag

    Public blnBarcodeInput As Boolean = False       'バーコードスキャナーが入力中

    '   ゲージ環境設定読み込み
    '
    '   機能
    '　              ゲージの環境設定を読み込む
    '
    '   戻り値
    '       なし
    '----------------------------------------------------------------------------------------------------------------------------------
    Public Sub basGageEnvironRead()
        Dim rowPoint As DataRow

        Using dtsPoint As New DataSet
            Using pgaPoint As New NpgsqlDataAdapter
                ' Only the first row of T_GageEnviron is used, so the table must contain at least
                ' one row.
                basUtility.pglCursorOpen(basUtility.Cnn, "SELECT * FROM T_GageEnviron;", "T_GageEnviron", pgaPoint, dtsPoint)
                rowPoint = dtsPoint.Tables("T_GageEnviron").Rows(0)

                With basUtility.usrGage
                    .strCaption1 = rowPoint("Caption1").ToString
                    ' Each name string is padded or cut to 150 characters, which is cntFamilyMax
                    ' fields of 10 characters; fncUserGageSlipDataMake slices it with a width of
                    ' 10. The input and class strings become cntFamilyMax one-character flags.
                    .strName1 = Left(rowPoint("Name1").ToString & Space(150), 150)
                    .strInput1 = Left(rowPoint("Input1").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strClass1 = Left(rowPoint("Class1").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strCaption2 = rowPoint("Caption2").ToString
                    .strName2 = Left(rowPoint("Name2").ToString & Space(150), 150)
                    .strInput2 = Left(rowPoint("Input2").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strClass2 = Left(rowPoint("Class2").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strCaption3 = rowPoint("Caption3").ToString
                    .strName3 = Left(rowPoint("Name3").ToString & Space(150), 150)
                    .strInput3 = Left(rowPoint("Input3").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strClass3 = Left(rowPoint("Class3").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strCaption4 = rowPoint("Caption4").ToString
                    .strName4 = Left(rowPoint("Name4").ToString & Space(150), 150)
                    .strInput4 = Left(rowPoint("Input4").ToString & Space(cntFamilyMax), cntFamilyMax)
                    .strClass4 = Left(rowPoint("Class4").ToString & Space(cntFamilyMax), cntFamilyMax)
                End With
                rowPoint = Nothing
            End Using
        End Using
    End Sub
    '   文字列を指定されたの長さに区切る
    '
    '   機能
    '               渡された文字列を区切る
    '
    '   引数              インデックス      in　     shtIndex                            インデックス
    '                         データ長          in　     shtGetLength                      データ長
    '                         区切る文字列   in　ref　strData　　　     　              切り出したい文字列
    '
    '   戻り値      指定された文字列
    Public Function fncStringSeparateValueGet(ByVal shtIndex As Short, _
                                              ByVal shtGetLength As Short, ByRef strData As Object) As String
        Dim strDataEx As String

        strDataEx = strData.ToString
        ' Returns an empty string for empty data, or when the field starts beyond the end of the
        ' data.
        If strDataEx.Length < 1 OrElse strDataEx.Length < (shtIndex - 1) * shtGetLength Then
            Return ""
        End If

        ' Adds one field width of spaces so that a short last field can still be cut, then trims
        ' the result. With "ABCDEFG" and a width of 3, field 2 gives "DEF" and field 3 gives "G".
        ' A field that starts exactly at the end of the data gives "".
        Return Trim((strDataEx & New String(" "c, shtGetLength)).Substring((shtIndex - 1) * shtGetLength, shtGetLength))
    End Function

    ''' <summary>
    ''' Holds the inputs of an installment plan: start month, number of payments, up to two bonus
    ''' months (0 means none), the extra bonus amount and the total. fncCrjitPeyCalc writes the
    ''' monthly amounts into lngPayPrice.
    ''' </summary>
    Public Structure usrCrjitCalcTag
        Public dteStartDate As Date
        Public shtCounter As Short
        Public shtBoonasMonth() As Short
        Public lngBoonasAddPrice As Long
        Public lngPayTotal As Long
        Public lngPayPrice() As Long
        Public strNumber As String
        Public strComment As String

        Public Sub Initialize()
            ' There are 72 monthly slots, indexed 0 to 71, so the payment count has to stay within
            ' 72.
            ReDim lngPayPrice(71)
            Array.Clear(lngPayPrice, 0, 72)
            ReDim shtBoonasMonth(1)
            Array.Clear(shtBoonasMonth, 0, 2)
            strNumber = ""
            shtCounter = 1
            ' Sets the start to the first day of the current month and the plan to a single
            ' payment.
            dteStartDate = CDate(Now.Date.ToString("yyyy/MM") & "/01")
            lngBoonasAddPrice = 0
            lngPayTotal = 0
            strComment = ""
        End Sub
    End Structure

    '   クリジットの金額計算
    '
    '   機能
    '               希望の月数をもとにクリジットの月額を求める
    '
    '   引数              月額計算過去カウンタ      in　ref   usrCrjitCalc                            実績テーブルの情報
    '
    '   戻り値      True=失敗　False=成功
    '-----------------------------------------------------------------------------------------------------------------------
    Public Function fncCrjitPeyCalc(ByRef usrCrjitCalc As usrCrjitCalcTag) As Boolean
        Dim shtCounter As Short
        Dim dteNewDate As Date
        Dim lngBoonasTotal As Long
        Dim lngPayPrice As Long
        Dim dblPayPrice As Double
        Dim dblLastProic As Double

        ' Returns True (failure) when the total or the payment count is below 1, and leaves the
        ' slots unchanged.
        If usrCrjitCalc.lngPayTotal < 1 OrElse usrCrjitCalc.shtCounter < 1 Then
            Return True
        End If

        ' The bonus amount is kept only if at least one bonus month is set. With a zero amount,
        ' both months are cleared. A month number is never 0, so a cleared month never matches in
        ' the loops below.
        If Not usrCrjitCalc.lngBoonasAddPrice = 0 Then
            If usrCrjitCalc.shtBoonasMonth(0) = 0 AndAlso usrCrjitCalc.shtBoonasMonth(1) = 0 Then
                usrCrjitCalc.lngBoonasAddPrice = 0
            End If
        Else
            usrCrjitCalc.shtBoonasMonth(0) = 0
            usrCrjitCalc.shtBoonasMonth(1) = 0
        End If

        '   ボーナス加算月が何回くるか調べる 
        lngBoonasTotal = 0
        ' Counts how many of the shtCounter months, starting at dteStartDate, fall in a bonus
        ' month. Each such month carries lngBoonasAddPrice on top of the regular payment.
        For shtCounter = 0 To usrCrjitCalc.shtCounter - 1
            dteNewDate = DateAdd(DateInterval.Month, shtCounter, usrCrjitCalc.dteStartDate)
            Select Case dteNewDate.Month
                Case usrCrjitCalc.shtBoonasMonth(0), usrCrjitCalc.shtBoonasMonth(1)
                    lngBoonasTotal = lngBoonasTotal + 1
            End Select
        Next shtCounter

        '   通常値の計算
        '       実際にはボーナス数分を計算しない
        lngPayPrice = usrCrjitCalc.lngPayTotal - usrCrjitCalc.lngBoonasAddPrice * lngBoonasTotal

        ' The part left after the bonus additions is divided evenly and rounded down to a multiple
        ' of 100. For 100,000 over 3 months with no bonus, 100000/3/100 is 333.33, which becomes
        ' 333 and so 33,300 per month.
        dblPayPrice = Int(lngPayPrice / usrCrjitCalc.shtCounter / 100) * 100
        ' The first month takes the remainder so the payments add up to the total. In the example,
        ' 100000 - 33,300 x 2 = 33,400.
        dblLastProic = lngPayPrice - dblPayPrice * (usrCrjitCalc.shtCounter - 1)

        ' Fills slots 0 to shtCounter-1, and later slots keep their earlier values. For 100,000
        ' over 6 months with a bonus of 10,000 that is hit once, the base is 90,000, each month is
        ' 15,000 and the bonus month is 25,000.
        For shtCounter = 0 To usrCrjitCalc.shtCounter - 1
            dteNewDate = DateAdd(DateInterval.Month, shtCounter, usrCrjitCalc.dteStartDate)
            Select Case dteNewDate.Month
                Case usrCrjitCalc.shtBoonasMonth(0), usrCrjitCalc.shtBoonasMonth(1)
                    ' The first month takes the remainder, and it also takes the bonus when it
                    ' falls in a bonus month.
                    If Not shtCounter = 0 Then
                        usrCrjitCalc.lngPayPrice(shtCounter) = CLng(dblPayPrice + usrCrjitCalc.lngBoonasAddPrice)
                    Else
                        usrCrjitCalc.lngPayPrice(shtCounter) = CLng(dblLastProic + usrCrjitCalc.lngBoonasAddPrice)
                    End If
                Case Else
                    If Not shtCounter = 0 Then
                        usrCrjitCalc.lngPayPrice(shtCounter) = CLng(dblPayPrice)
                    Else
                        usrCrjitCalc.lngPayPrice(shtCounter) = CLng(dblLastProic)
                    End If
            End Select
        Next
        ' False means the slots were filled.
        Return False
    End Function

    '   数字を数字に捨象して背景で埋める
    '       例　　1→　　01
    '
    '   機能
    '               渡された数字に数字を背景する
    '
    '   引数               数字の全長                    　in                                        shtLength
    '                            背景をつける数字文字列   in　ref　strValue　　　　　　 　 　　　　 objValue
    '
    '   戻り値      新しく組み立てられた文字列
    Public Function fncNumericMargenSet(ByVal shtLength As Short, ByVal objValue As Object) As String
        Dim lngTotalLength As Long
        Dim strNumberBuild As String

        ' The value is converted to Long, so a fraction is rounded before padding.
        lngTotalLength = CLng(basUtility.fncNumericConvert(objValue))
        strNumberBuild = ""
        ' For a negative number, the minus sign takes one character of the width and the digits
        ' are padded from the absolute value.
        If lngTotalLength < 0 Then
            strNumberBuild = "-"
            shtLength -= 1
            lngTotalLength = lngTotalLength * -1
        End If
        ' Adding 10^width puts a leading 1 in front of zeros, and Substring(1) then drops that 1.
        ' For 7 with width 2, 107 gives "07". For -5 with width 3, the sign leaves width 2, and
        ' 105 gives "-05".
        lngTotalLength = CLng(lngTotalLength + 10 ^ shtLength)

        Return strNumberBuild & lngTotalLength.ToString.Substring(1, shtLength)
    End Function

    '   文字を文字で右詰めし背景を空白で埋める
    '       例　　total→　total
    '
    '   機能
    '               渡された文字列を右詰めする
    '
    '   引数               文字の全長                    　in                                        shtLength
    '                            背景をつける文字列     　in　ref　strValue　　　　　　 　 　　　　 objValue
    '
    '   戻り値      新しく組み立てられた文字列
    Public Function fncStringMargenSet(ByVal shtLength As Short, ByVal objValue As Object) As String
        Dim strValue As String         '　渡されてきたChar文字列

        strValue = basUtility.fncStringConvert(objValue)
        ' A string longer than the width is cut to its first shtLength characters instead of being
        ' padded.
        If shtLength < strValue.Length Then
            Return strValue.Substring(0, shtLength)
        End If

        ' Pads on the left with spaces, so "total" with a width of 7 becomes "  total".
        Return New String(" "c, shtLength - strValue.Length) & strValue
    End Function

    Public Function fncDatabaseMargenSet(ByVal shtLength As Short, ByVal objValue1 As Object, _
                                         ByVal objValue2 As Object, ByVal objValue3 As Object) As String
        ' Joins three zero-padded numbers of equal width, for example 1, 2 and 3 at width 2 give
        ' "010203", and passes the result through basUtility.fncDatabaseString for use in SQL.
        Return basUtility.fncDatabaseString(fncNumericMargenSet(shtLength, objValue1) & _
                                 fncNumericMargenSet(shtLength, objValue2) & _
                                 fncNumericMargenSet(shtLength, objValue3), False)
    End Function

    '   ユーザーコードからユーザー家族のコンボを作る
    '
    '   機能
    '               戻すユーザーコードからT_UserMenerをコンボにする
    '
    '   戻り値      Boolean   True=非作成　False=作成
    '-----------------------------------------------------------------------------------------------------------------------------------------------
    Public Function fncUserNameComboSet(ByVal strCode As String, _
                                        ByRef cbo As ComboBox) As Boolean
        Dim strSQL As String
        Dim tblUser As DataTable
        Dim shtCounter As Short                     'ループ用

        ' Lists the customer's family names in UserMenberIndex order, and that is the order the
        ' combo box items take.
        strSQL = "SELECT UserName FROM T_UserMenber Where UserCode = " & basUtility.fncDatabaseString(strCode, False) & " ORDER BY UserMenberIndex;"

        Using dtsUser As New DataSet
            Using pgaUser As New NpgsqlDataAdapter
                basUtility.pglCursorOpen(basUtility.Cnn, strSQL, "T_UserName", pgaUser, dtsUser)
                ' Clears the combo box first, so names from a previous customer never remain.
                cbo.Items.Clear()
                tblUser = dtsUser.Tables(0)
                For shtCounter = 0 To tblUser.Rows.Count - 1
                    cbo.Items.Add(tblUser.Rows(shtCounter)("UserName").ToString)
                Next shtCounter
                tblUser = Nothing
            End Using
        End Using

        ' True means no names were added, so the customer has no family rows.
        Return CBool(IIf(cbo.Items.Count <> 0, False, True))
    End Function

    '   指定スルテーブルの最小値と最大値を検索する
    '
    '   機能
    '               引数から渡されたテーブルの中の最小値と最大値のコードを返す
    '
    '   引数              strTableName    in                                 検索したいテーブル名
    '
    '   戻り値      strTableName.strMinCode        最小値のコード
    '                        strTableName.strMinName         最小値の名称
    '                        strTableName.strMaxCode         最大値のコード
    '                        strTableName.strMaxName         最大値の名称
    '------------------------------------------------------------------------------------------------------------
    Public Structure usrTableMinMaxTag
        Public strMinCode As String
        Public strMinName As String
        Public strMaxCode As String
        Public strMaxName As String
    End Structure
    ''' <summary>
    ''' Looks up the lowest and highest code, with their names, for one of the listed Japanese keys.
    ''' Each query returns the lowest row or rows first and the highest last, because they are
    ''' sorted by Code. The first and last rows then give the result.
    ''' </summary>
    Public Function fncTableMinMaxGet(ByVal strTableName As String) As usrTableMinMaxTag
        Dim usrTableMinMax As usrTableMinMaxTag
        Dim strSQL As String
        Dim tblRange As DataTable

        strSQL = ""
        Select Case strTableName
            Case "固定客"
                ' The codes come from T_User and the names from T_UserMenber, so a customer with
                ' several family rows returns several rows. Sorting only by Code does not decide
                ' which family name comes first or last.
                strSQL = "SELECT UserCode AS Code, UserName AS Name FROM T_UserMenber WHERE UserCode = " & _
                         "(SELECT MIN(UserCode) FROM T_User) " & _
                         "UNION ALL SELECT UserCode, UserName FROM T_UserMenber WHERE UserCode = " & _
                         "(SELECT MAX(UserCode) FROM T_User) " & _
                         "ORDER BY Code;"

            Case "仕入先"
                strSQL = "SELECT SupplierCode AS Code, SupplierName AS Name FROM T_Supplier WHERE SupplierCode = " & _
                         "(SELECT MIN(SupplierCode) FROM T_Supplier) " & _
                         "UNION ALL SELECT SupplierCode, SupplierName FROM T_Supplier WHERE SupplierCode = " & _
                         "(SELECT MAX(SupplierCode) FROM T_Supplier) " & _
                         "ORDER BY Code;"

            Case "経費先"
                ' 経費先は SupplierClass = 1 の支払先
                strSQL = "SELECT SupplierCode AS Code, SupplierName AS Name FROM T_Supplier WHERE SupplierCode IN " & _
                         "((SELECT MIN(SupplierCode) FROM T_Supplier WHERE SupplierClass = 1), " & _
                         "(SELECT MAX(SupplierCode) FROM T_Supplier WHERE SupplierClass = 1)) ORDER BY Code;"

            Case "従業員"
                strSQL = "Select MenberCode AS Code, MenberName AS Name From T_Menber WHERE MenberCode = " & _
                         "(SELECT MIN(MenberCode) FROM T_Menber) " & _
                         "UNION ALL Select MenberCode AS Code, MenberName AS Name From T_Menber WHERE MenberCode = " & _
                         "(SELECT MAX(MenberCode) FROM T_Menber) " & _
                         "ORDER BY Code;"

            Case "商品名"
                ' The lowest item code is chosen only from codes above 0. The highest has no such
                ' limit.
                strSQL = "SELECT ItemCode AS Code, ItemName AS Name FROM T_Item WHERE ItemCode = " & _
                         "(SELECT MIN(ItemCode) FROM T_Item WHERE ItemCode > 0) " & _
                         "UNION ALL SELECT ItemCode, ItemName FROM T_Item WHERE ItemCode = " & _
                         "(SELECT MAX(ItemCode) FROM T_Item) " & _
                         "ORDER BY Code;"

            Case "新規先"
                strSQL = "SELECT UserControlCode AS Code, UserName AS Name FROM Q_NewUserList WHERE UserControlCode = " & _
                         "(SELECT MIN(UserControlCode) FROM Q_NewUserList) " & _
                         "UNION ALL SELECT UserControlCode, UserName FROM Q_NewUserList WHERE UserControlCode = " & _
                         "(SELECT MAX(UserControlCode) FROM Q_NewUserList) " & _
                         "ORDER BY Code;"

            Case "商品番号"
                ' GROUP BY merges repeated GoodsCode and ItemName pairs from the view into single
                ' rows.
                strSQL = "SELECT GoodsCode AS Code, ItemName AS Name FROM Q_GoodsCodeList WHERE GoodsCode = " & _
                         "(SELECT MIN(GoodsCode) FROM Q_GoodsCodeList) GROUP BY GoodsCode, ItemName " & _
                         "UNION ALL SELECT GoodsCode, ItemName FROM Q_GoodsCodeList WHERE GoodsCode = " & _
                         "(SELECT MAX(GoodsCode) FROM Q_GoodsCodeList) GROUP BY GoodsCode, ItemName " & _
                         "ORDER BY Code;"
        End Select

        Using dtsRange As New DataSet
            Using pgaRange As New NpgsqlDataAdapter
                basUtility.pglCursorOpen(basUtility.Cnn, strSQL, "Range", pgaRange, dtsRange)
                tblRange = dtsRange.Tables(0)
                ' When no rows come back, all four fields are empty strings.
                If tblRange.Rows.Count <> 0 Then
                    usrTableMinMax.strMinCode = tblRange.Rows(0)("Code").ToString
                    usrTableMinMax.strMinName = tblRange.Rows(0)("Name").ToString
                    usrTableMinMax.strMaxCode = tblRange.Rows(tblRange.Rows.Count - 1)("Code").ToString
                    usrTableMinMax.strMaxName = tblRange.Rows(tblRange.Rows.Count - 1)("Name").ToString
                Else
                    usrTableMinMax.strMinCode = ""
                    usrTableMinMax.strMinName = ""
                    usrTableMinMax.strMaxCode = ""
                    usrTableMinMax.strMaxName = ""
                End If
                tblRange = Nothing
            End Using
        End Using

        Return usrTableMinMax
    End Function

    ''' <summary>
    ''' Deletes one row by moving every later row up one place and blanking the last row. Deleting
    ''' row 2 copies row 3 into 2, and so on through row 14 into 13, and then row 14 is reset.
    ''' </summary>
    Public Sub basUserDeleteLine(ByVal shtDeleteLine As Short, ByRef usrBuffer() As usrUserMenberTag)
        Dim shtLine As Short

        For shtLine = shtDeleteLine + 1 To cntFamilyMax - 1
            With usrBuffer(shtLine - 1)
                .strUserName = usrBuffer(shtLine).strUserName
                .strBerthday = usrBuffer(shtLine).strBerthday
                .shtRelationCode = usrBuffer(shtLine).shtRelationCode
                .shtJobCode = usrBuffer(shtLine).shtJobCode
                .strMenberComment = usrBuffer(shtLine).strMenberComment
                .shtGroupupYear = usrBuffer(shtLine).shtGroupupYear
                .strGagePoint = usrBuffer(shtLine).strGagePoint
                .strGageSize = usrBuffer(shtLine).strGageSize
                .strGageComment = usrBuffer(shtLine).strGageComment
                .strGetItem = usrBuffer(shtLine).strGetItem
            End With
        Next
        ' The last row is reset because the loop leaves it holding a copy of itself.
        usrBuffer(cntFamilyMax - 1).Initialize()
    End Sub

    ''' <summary>
    ''' Opens a blank row at shtInsertLine by moving rows down one place, and the row at
    ''' cntFamilyMax-1 is lost. Inserting at row 2 copies row 13 into 14, and so on down to row 2
    ''' into 3, and then row 2 is reset.
    ''' </summary>
    Public Sub basUserInsertLine(ByVal shtInsertLine As Short, ByRef usrBuffer() As usrUserMenberTag)
        Dim shtLine As Short

        ' Runs from the end toward the insert point, so each row is copied before it is
        ' overwritten.
        For shtLine = (cntFamilyMax - 1) - 1 To shtInsertLine Step -1
            With usrBuffer(shtLine + 1)
                .strUserName = usrBuffer(shtLine).strUserName
                .strBerthday = usrBuffer(shtLine).strBerthday
                .shtRelationCode = usrBuffer(shtLine).shtRelationCode
                .shtJobCode = usrBuffer(shtLine).shtJobCode
                .strMenberComment = usrBuffer(shtLine).strMenberComment
                .shtGroupupYear = usrBuffer(shtLine).shtGroupupYear
                .strGagePoint = usrBuffer(shtLine).strGagePoint
                .strGageSize = usrBuffer(shtLine).strGageSize
                .strGageComment = usrBuffer(shtLine).strGageComment
                .strGetItem = usrBuffer(shtLine).strGetItem
            End With
        Next
        usrBuffer(shtInsertLine).Initialize()
    End Sub

    '   デマンド伝票の作成
    '
    '   機能
    '               現在表示のデマンド伝票作成
    '
    '   引数              strStartUserCode        [in]                        ユーザーマスター指定開始コード
    '                         strEndUserCode            [in]                        ユーザーマスター指定終了コード
    '                         dteStartDate                 [in]                        マスター指定開始日付
    '                         dteEndDate                     [in]                        マスター指定終了日付
    '                         blnAllZero                     [in]                         0も演算項目に入れるか否か
    '
    '   戻り値      True=失敗　False=成功
    '----------------------------------------------------------------------------------------------------------------------------------------
    Public Function fncDemandDataMake(ByVal strStartUserCode As String, ByVal strEndUserCode As String, _
                                      ByVal dteStartDate As Date, ByVal dteEndDate As Date, _
                                      ByVal blnAllZero As Boolean) As Boolean
        Dim blnReturn As Boolean
        Dim strSQL As String
        Dim strUserCode As String
        Dim intCount As Integer
        Dim strBuild() As String
        Dim strLineBuild() As String

        ' Deletes this computer's earlier ledger rows of type 0 before the transaction begins. If
        ' the delete fails, the function returns True and no transaction is started.
        strSQL = "DELETE FROM T_TempLedger WHERE ComputerName=" & basUtility.fncDatabaseString(basUtility.strComputerName, False) & " AND LedgerType=0;"
        If basUtility.pglExcute(basUtility.Cnn, strSQL) Then
            Return True
        End If

        ReDim strLineBuild(1)
        ReDim strBuild(2)
        basUtility.pglBeginTransaction(basUtility.Cnn)

        ' Selects customers from the start code to the end code inclusive, since BETWEEN includes
        ' both ends.
        strSQL = "SELECT UserCode FROM T_User WHERE UserCode Between " & _
                  basUtility.fncDatabaseString(strStartUserCode, False) & _
                  " AND " & _
                  basUtility.fncDatabaseString(strEndUserCode, False) & _
                  " ORDER BY UserCode;"

        Using dtsUser As New DataSet
            Using pgaUser As New NpgsqlDataAdapter
                pglCursorOpen(Cnn, strSQL, "Range", pgaUser, dtsUser)
                'データテーブルに取り出した行数ループ
                For intCount = 0 To dtsUser.Tables(0).Rows.Count - 1
                    strUserCode = CStr(dtsUser.Tables(0).Rows(intCount)("UserCode"))

                    ' The carried balance is the sales minus the payments on all slips dated
                    ' before the start date.
                    strSQL = "SELECT Sum(StockPrice-PayPrice) As Carry FROM Q_SalesLedger WHERE UserCode=" & _
                        basUtility.fncDatabaseString(strUserCode, False) & _
                        " AND SlipDate<" & _
                        basUtility.fncDatabaseDate(0, dteStartDate) & ";"
                    ' Passed through fncNumericConvert so that the CDbl check below can parse the
                    ' value.
                    strBuild(0) = CStr(basUtility.fncNumericConvert(pglExcuteScalar(Cnn, strSQL)))

                    strSQL = "SELECT Sum(StockPrice) As Sales, Sum(PayPrice) As Money FROM Q_SalesLedger WHERE (UserCode=" & _
                              basUtility.fncDatabaseString(strUserCode, False) & _
                              ") AND (SlipDate Between " & _
                               basUtility.fncDatabaseDate(0, dteStartDate) & _
                               " And " & _
                               basUtility.fncDatabaseDate(0, dteEndDate) & ");"
                    ' Reads the period's sales and payments as one row. The period includes both
                    ' end dates.
                    strLineBuild = basUtility.pglExcuteScalarLine(Cnn, strSQL)
                    strBuild(1) = CStr(basUtility.fncNumericConvert(strLineBuild(0)))
                    strBuild(2) = CStr(basUtility.fncNumericConvert(strLineBuild(1)))

                    '       戻って来た値がすべて０の時はデマンドデータを書かない
                    If (CDbl(strBuild(0)) + CDbl(strBuild(1))) - CDbl(strBuild(2)) = 0 AndAlso blnAllZero = False Then
                        Continue For
                    End If

                    ' Copies the customer's period slips into the temporary ledger. StockPrice
                    ' goes into ItemPrice and ItemComment goes into Memo.
                    strSQL = "INSERT INTO T_TempLedger(ComputerName, LedgerType, SlipYear, SlipClass, " & _
                             "UserCode, SlipCode, SlipDate, GoodsCode, ItemName, ItemUnit, ItemCost, ItemCount, ItemPrice, " & _
                             "TaxClass, PayPrice, Memo, ListKey) SELECT " & _
                             basUtility.fncDatabaseString(basUtility.strComputerName, False) & _
                             ", 0, SlipYear, SlipClass, " & _
                             "UserCode, SlipCode, SlipDate, GoodsCode, ItemName, ItemUnit, ItemCost, ItemCount, StockPrice, " & _
                             "TaxClass, PayPrice, ItemComment, ListKey FROM Q_SalesLedger WHERE " & _
                             "(UserCode=" & _
                             basUtility.fncDatabaseString(strUserCode, False) & _
                             ") AND (SlipDate Between " & _
                             basUtility.fncDatabaseDate(0, dteStartDate) & _
                             " And " & _
                             basUtility.fncDatabaseDate(0, dteEndDate) & ");"
                    blnReturn = pglExcute(Cnn, strSQL)

                    '   伝票区分０の繰越行を生成する
                    If blnReturn = False Then
                        ' The carry row puts the carried balance in ItemCost, the period sales in
                        ' ItemPrice and the period payments in PayPrice. It uses SlipYear 1,
                        ' SlipClass 0, SlipCode 0, the date 1900/01/01, LedgerKey '1-1-0' and
                        ' ListKey '1900/01/01'.
                        strSQL = "INSERT INTO T_TempLedger(ComputerName, LedgerType, SlipYear, SlipClass, " & _
                                "UserCode, SlipCode, SlipDate, ItemName, ItemCost, ItemPrice, " & _
                                "TaxClass, PayPrice, Memo, LedgerKey, ListKey)VALUES(" & _
                                basUtility.fncDatabaseString(basUtility.strComputerName, False) & _
                                ", 0" & _
                                ", 1" & _
                                ", 0" & _
                                ", " & basUtility.fncDatabaseString(strUserCode, False) & _
                                ", 0" & _
                                ", '1900/01/01'" & _
                                ", '繰越'" & _
                                "," & strBuild(0) & _
                                ", " & strBuild(1) & _
                                ", 1" & _
                                ", " & strBuild(2) & _
                                ", Null" & _
                                ", '1-1-0'" & _
                                ", '1900/01/01'" & _
                                ");"
                        blnReturn = pglExcute(Cnn, strSQL)
                    End If
                    ' Stops at the first failed insert, and the whole transaction is then rolled
                    ' back.
                    If blnReturn Then
                        Exit For
                    End If
                Next intCount
            End Using
        End Using

        ' When there are no customers in the range, blnReturn stays False and an empty transaction
        ' is committed.
        If blnReturn Then
            basUtility.pglRollbackTransaction(basUtility.Cnn)
        Else
            basUtility.pglCommitTransaction(basUtility.Cnn)
        End If
        Return blnReturn
    End Function

    '   付箋ファイルの書き込み項目を読む
    Public Function fncExportItemRead(ByVal shtRecordIndex As Short, ByVal strExportFile As String) As Boolean()
        Dim shtFile As Short
        Dim shtCount As Short
        Dim shtItemCount As Short
        Dim udtExportData As New usrExportDataTag
        Dim blnWriteItem() As Boolean

        shtFile = CShort(FreeFile())
        ' When the file is missing, it is created with 20 records of all "0", and all 60 returned
        ' flags are False whatever shtRecordIndex is.
        If Not System.IO.File.Exists(strExportFile) Then
            udtExportData.Initialize()
            FileOpen(shtFile, strExportFile, OpenMode.Random, , , Len(udtExportData))
            For shtCount = 1 To 20
                FilePut(shtFile, udtExportData, shtCount)
            Next shtCount
        Else
            FileOpen(shtFile, strExportFile, OpenMode.Random, , , Len(udtExportData))
            ' Random-access record numbers start at 1, so shtRecordIndex selects the record with
            ' that number.
            FileGet(shtFile, udtExportData, shtRecordIndex)
        End If
        FileClose(shtFile)

        ' Gives one Boolean per character of the fixed 60-character record, where "0" is False and
        ' any other character is True.
        shtItemCount = CShort(udtExportData.strWriteFluge.Length)
        ReDim blnWriteItem(shtItemCount - 1)
        For shtCount = 0 To shtItemCount - 1
            blnWriteItem(shtCount) = CBool(IIf(udtExportData.strWriteFluge.Substring(shtCount, 1) = "0", False, True))
        Next shtCount
        Return blnWriteItem
    End Function

    '   付箋ファイルの書き込み項目を書き込む
    Public Sub basInportWrite(ByRef grd As KsGrid, ByVal shtRecordIndex As Short, ByVal strExportFile As String)
        Dim shtFile As Short
        Dim udtExportData As New usrExportDataTag
        Dim strLine As String
        Dim shtCount As Short

        '   開始レコードが０の時は保存しない
        If shtRecordIndex = 0 Then
            Return
        End If

        '   付箋でファイルイン用の文字列を作成
        strLine = ""
        With grd
            ' Builds one character per grid row after the fixed rows: "1" when column 2 shows
            ' "出力", otherwise "0".
            For shtCount = .FixedRows To .Rows - 1
                strLine = strLine & IIf(.Cell(shtCount, 2).Value = "出力", "1", "0")
            Next shtCount
        End With

        ' Pads with zeros or cuts to 60 flags, the fixed record length that fncExportItemRead
        ' expects.
        udtExportData.DataSet(strLine)
        shtFile = CShort(FreeFile())
        FileOpen(shtFile, strExportFile, OpenMode.Random, , , Len(udtExportData))
        ' Overwrites only record shtRecordIndex, and the other records stay as they were.
        FilePut(shtFile, udtExportData, shtRecordIndex)
        FileClose(shtFile)
    End Sub

    ''' <summary>
    ''' Writes each table named in cntBackupTableListSQL to its own CSV file with a header row.
    ''' Returns "" on success, or a message when the folder is missing or a COPY fails.
    ''' </summary>
    Public Function fncBackup(ByVal cn As NpgsqlConnection, ByVal strFilePath As String, ByVal lblStatus As Label) As String
        Dim blnFail As Boolean
        Dim shtTable As Short
        Dim shtTableCount As Short
        Dim strSql As String
        Dim strTableName As String
        Dim strFileName As String
        Dim tblTable As DataTable

        '   フォルダーのチェック
        If System.IO.Directory.Exists(LCase(strFilePath)) = False Then
            Return ("フォルダーが存在しません")
        End If

        strSql = cntBackupTableListSQL
        Using dtsTable As New DataSet
            Using pgaTable As New NpgsqlDataAdapter
                basUtility.pglCursorOpen(cn, strSql, "TableList", pgaTable, dtsTable)
                tblTable = dtsTable.Tables(0)
                shtTableCount = CShort(tblTable.Rows.Count)

                For shtTable = 0 To shtTableCount - 1
                    strTableName = tblTable.Rows(shtTable)("TableName").ToString
                    ' The table name is appended directly to the folder path, so strFilePath has
                    ' to end with a separator. "C:\Backup\" and t_user give
                    ' "c:/backup/t_user.csv". The whole path is lowercased.
                    strFileName = LCase(Replace(strFilePath, "\", "/") & strTableName) & ".csv"
                    If lblStatus IsNot Nothing Then
                        ' Shows progress such as "(3/12) t_item" followed by the copying text.
                        ' DoEvents lets the label repaint while the loop is running.
                        lblStatus.Text = _
                        "(" & _
                        (shtTable + 1).ToString & _
                        "/" & _
                        shtTableCount.ToString & _
                        ") " & _
                        strTableName & _
                        "コピー中"
                        My.Application.DoEvents()
                    End If

                    ' COPY ... TO a file name is carried out by the PostgreSQL server, so the path
                    ' is resolved on the server's machine. Double quotes are doubled inside the
                    ' identifier and single quotes inside the literal.
                    strSql = "Copy """ & Replace(strTableName, """", """""") & """ TO '" & Replace(strFileName, "'", "''") & "' CSV HEADER;"
                    blnFail = basUtility.pglExcute(cn, strSql)
                    ' Stops at the first failure, and the remaining tables are not written.
                    If blnFail Then
                        Exit For
                    End If
                Next shtTable
                tblTable = Nothing
            End Using
        End Using

        Return If(blnFail = True, "処理中にエラーが発生しました", "")
    End Function

    '   ゲージ集計データの作成
    '
    '   機能
    '               全員のSI数を集計する
    '
    '   戻り値      True=失敗　False=成功
    '---------------------------------------------------------------------------------
    Public Function fncUserGageSlipDataMake(ByVal strUserCode As String, ByVal strUserName As String, ByVal shtGageIndex As Short) As Boolean
        Dim blnReturn As Boolean
        Dim strSQL As String
        Dim strfamilyBuild() As String
        Dim strBuild() As String
        Dim strFamily As String
        Dim strCheck As String
        Dim strFamilyInput As String
        Dim shtIndex As Short

        '   ゲージ関連のデータを取り出す
        strSQL = "SELECT GagePoint, GageSize, GageComment, HouseMark FROM T_User INNER JOIN " & _
                    "T_UserMenber ON T_User.UserCode = T_UserMenber.UserCode Where T_User.UserCode =" & _
                    fncDatabaseString(strUserCode, False) & _
                    " AND UserName = " & _
                    basUtility.fncDatabaseString(strUserName, False) & _
                    ";"
        strBuild = basUtility.pglExcuteScalarLine(basUtility.Cnn, strSQL)
        '   未登録の顧客・家族は作成できない
        If strBuild.Length < 4 Then Return True

        ' The transaction begins before the delete, so the delete and all 15 inserts are committed
        ' or rolled back together.
        basUtility.pglBeginTransaction(basUtility.Cnn)
        '   一時テーブルのデータを全部削除    
        blnReturn = basUtility.pglExcute(basUtility.Cnn, _
                                         "DELETE FROM T_TempGage Where ComputerName=" & _
                                         fncDatabaseString(strComputerName, False) & ";")
        If blnReturn Then
            GoTo fncExit
        End If

        '　箇所名称を書き込む
        ReDim strfamilyBuild(1)
        ' Selects the settings of one gage. Any index above 2 uses the fourth gage.
        Select Case shtGageIndex
            Case 0
                strFamily = usrGage.strName1
                strFamilyInput = usrGage.strInput1
                strCheck = usrGage.strClass1
            Case 1
                strFamily = usrGage.strName2
                strFamilyInput = usrGage.strInput2
                strCheck = usrGage.strClass2
            Case 2
                strFamily = usrGage.strName3
                strFamilyInput = usrGage.strInput3
                strCheck = usrGage.strClass3
            Case Else
                strFamily = usrGage.strName4
                strFamilyInput = usrGage.strInput4
                strCheck = usrGage.strClass4
        End Select

        ' Inserts one row for every position from 1 to cntFamilyMax, and unused positions get
        ' blank name and size. On success, T_TempGage therefore holds SerialNo 1 to 15 for this
        ' computer.
        For shtIndex = 1 To cntFamilyMax
            '   空きが存在しているとき
            If fncStringSeparateValueGet(shtIndex, 1, strFamilyInput) = "1" Then
                ' Gets this position's 10-character name from the 150-character name string.
                strfamilyBuild(0) = fncStringSeparateValueGet(shtIndex, 10, strFamily)
                ' The size field number is the gage index times cntFamilyMax plus the position,
                ' with 6 characters per field. Gage index 1, position 3 gives field 18, which
                ' starts at offset (18-1) x 6 = 102 in GageSize.
                strfamilyBuild(1) = fncStringSeparateValueGet(shtGageIndex * cntFamilyMax + shtIndex, 6, strBuild(1))        '　ゲージデータの取り出し
                ' The class flag decides which converter turns the one-character point into a
                ' prefix. The size is then right-aligned in 10 characters, so "12.5" gets 6
                ' leading spaces. Any other class leaves the size without a prefix.
                Select Case fncStringSeparateValueGet(shtIndex, 1, strCheck)
                    Case "1"
                        strfamilyBuild(1) = fncKataSeStringGet(fncStringSeparateValueGet(shtGageIndex * cntFamilyMax + shtIndex, 1, strBuild(0))) & _
                                          New String(" "c, 10 - strfamilyBuild(1).Length) & strfamilyBuild(1)
                    Case "2"
                        strfamilyBuild(1) = fncHiroBachiStringGet(fncStringSeparateValueGet(shtGageIndex * cntFamilyMax + shtIndex, 1, strBuild(0))) & _
                                        New String(" "c, 10 - strfamilyBuild(1).Length) & strfamilyBuild(1)

                    Case "3"
                        strfamilyBuild(1) = fncFutuGenrokuStringGet(fncStringSeparateValueGet(shtGageIndex * cntFamilyMax + shtIndex, 1, strBuild(0))) & _
                                         New String(" "c, 10 - strfamilyBuild(1).Length) & strfamilyBuild(1)
                End Select

            Else
                strfamilyBuild(0) = ""
                strfamilyBuild(1) = ""
            End If
            ' GageComment and HouseMark are the same on every row, because they come from the
            ' single joined record.
            strSQL = "INSERT INTO T_TempGage(ComputerName, SerialNo, GageName, GageSize, " & _
                        "GageComment, HouseMark) VALUES (" & _
                        fncDatabaseString(strComputerName, False) & ", " & shtIndex.ToString & ", " & _
                        fncDatabaseString(strfamilyBuild(0), False) & ", " & fncDatabaseString(strfamilyBuild(1), False) & _
                        ", " & fncDatabaseString(strBuild(2), False) & ", " & _
                        fncDatabaseString(strBuild(3), False) & ");"

            blnReturn = pglExcute(Cnn, strSQL)
            If blnReturn Then
                GoTo fncExit
            End If
        Next shtIndex

' Both the failed delete and any failed insert jump here, so the transaction is always closed.
fncExit:
        If blnReturn Then
            basUtility.pglRollbackTransaction(basUtility.Cnn)
        Else
            basUtility.pglCommitTransaction(basUtility.Cnn)
        End If
        Return blnReturn
    End Function
    ''' <summary>
    ''' Returns the business year of a date: the year of the company start date plus the number of
    ''' one-year steps the start and end dates are moved until the date falls inside them. Both ends
    ''' are inclusive. For a period running from April of year Y to March of Y+1, a date in May of
    ''' Y+2 needs two steps and gives Y+2.
    ''' </summary>
    Public Function fncBuyYearGet(ByVal dteBuyDate As Date) As Short
        Dim dteDate(1) As Date
        Dim shtYearCounter As Short

        shtYearCounter = 0
        dteDate(0) = usrCompany.dteStartDate
        dteDate(1) = usrCompany.dteEndDate

        ' A date before the first period returns -1.
        If usrCompany.dteStartDate > dteBuyDate Then
            Return -1
        End If

        Do
            If dteDate(0) <= dteBuyDate And dteBuyDate <= dteDate(1) Then
                Return CShort(basUtility.usrCompany.dteStartDate.Year + shtYearCounter)
            End If

            shtYearCounter = shtYearCounter + 1S
            ' Moves both ends forward one year together, so each window keeps the length of the
            ' company's period.
            dteDate(0) = DateAdd(DateInterval.Year, 1, dteDate(0))
            dteDate(1) = DateAdd(DateInterval.Year, 1, dteDate(1))
        Loop
    End Function

End Module

#Region "インポート"
Imports System.Windows.Forms
Imports InputEx
Imports Npgsql
Imports System.Data
Imports System.Text
Imports System.IO
Imports DataGridViewEx
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.AccessControl
#End Region

''' <summary>
''' Shared helpers for a Windows Forms application that stores its data in PostgreSQL through
''' Npgsql. They cover SQL execution and literal building, transaction handling, system and record
''' locks, consumption-tax and slip-total arithmetic, XML persistence of settings, and form and
''' control utilities. Database helpers either take a connection or use the public Cnn field. The
''' begin, commit and rollback routines share the single private npgTrans, so only one transaction
''' is tracked at a time. SQL text is built by concatenation, with fncDatabaseString,
''' fncDatabaseDate and fncNumericConvert producing the literals and the keyword Null for empty
''' values. Environment entries, grid column layouts and form sizes are held in fixed-size public
''' arrays and structures that are loaded from and saved to schema-bearing XML files, and most
''' database routines report Npgsql errors in a message box instead of throwing.
''' </summary>
Module basUtility

    ''' <summary>
    ''' Shared connection used by the helpers that take no connection argument: the tax rate lookup,
    ''' next user code, primary key duplicate check and postal code search. It has to be open before
    ''' any of those run; pglCnn returns a connection that can be stored here.
    ''' </summary>
    Public Cnn As NpgsqlConnection = Nothing
    ''' <summary>
    ''' Holds the one transaction that pglBeginTransaction starts and that pglCommitTransaction or
    ''' pglRollbackTransaction finishes. Both reset it to Nothing, so only one transaction can be
    ''' tracked at a time, and a second begin replaces the reference to the first.
    ''' </summary>
    Private npgTrans As NpgsqlTransaction = Nothing

    ''' <summary>
    ''' Each row pairs a raw character (column 0) with its escaped form (column 1); only backslash
    ''' and apostrophe change, while the control characters map to themselves. Loops bounded by Rank
    ''' - 1 visit rows 0 and 1 only, because Rank is 2 for this array, whereas
    ''' fncDatabaseInvalidCharacterCheck uses GetLength(0) and checks all six rows.
    ''' </summary>
    Private strDatabaseInvalidCharacter(,) As String = _
        {{"\", "\\"}, {"'", "\'"}, {vbCr, vbCr}, {vbLf, vbLf}, {vbNullChar, vbNullChar}, {vbTab, vbTab}}

    ''' <summary>
    ''' Lower-cased machine name. It is the identity written into T_Process and into the LockUser
    ''' column, and the lock functions compare against it to tell this computer from others.
    ''' </summary>
    Public strComputerName As String = SystemInformation.ComputerName.ToLower
    ''' <summary>
    ''' Folder holding the Split layout XML files and FormSize.Xml. It must be set before
    ''' fncSplitRead, basSplitWrite, fncFormSizeRead or basFormSizeWrite run, because their paths
    ''' are built from it by plain concatenation with a backslash.
    ''' </summary>
    Public strApplicationDataFolder As String
    Public strApplicationProgramFolder As String
    ''' <summary>
    ''' Colour that basFormColorChange restores for any command it does not map to red or magenta.
    ''' </summary>
    Public colBackColor As System.Drawing.Color

    Public blnAdministrator As Boolean
    Public blnGuest As Boolean

    'Enviroment設定Structure
    Public Structure usrEnvironTag
        Dim strName As String
        Dim strValue As String
    End Structure
    ''' <summary>
    ''' One hundred name/value slots, indices 0 to 99. basEnvironRead and basEnvironWrite copy
    ''' exactly these 100 entries, the names to or from one file and the values to or from another.
    ''' </summary>
    Public usrEnviron(99) As usrEnvironTag
    Public strEnvironFilePath As String
    ''' <summary>
    ''' Created empty; its EnvironTable exists only after basEnvironRead has loaded a file in value
    ''' mode (0), so basEnvironWrite in that mode needs a prior read to have a table to clear and
    ''' fill.
    ''' </summary>
    Private dsetEnvironValue As New DataSet("EnvironValue")
    ''' <summary>
    ''' Same arrangement for the names: EnvironTable appears only after basEnvironRead in a nonzero
    ''' mode, which basEnvironWrite in that mode relies on.
    ''' </summary>
    Private dsetEnvironName As New DataSet("EnvironName")

    ' 会社情報関連
    Public Structure usrCompanyTag
        Dim strName As String
        Dim strAddress1 As String
        Dim strAddress2 As String
        Dim strZipCode As String
        Dim strTelNo As String
        Dim strFaxNo As String
        Dim strBankName As String
        Dim shtBankClass As Short
        Dim strBankCode As String
        Dim dteStartDate As Date
        Dim dteEndDate As Date
        Dim shtTaxRound As Short
        Dim shtDemandDay As Short
        Dim shtTaxInput As Short
        Dim shtSalesSlipInputMode As Short
        Dim shtStockItemInputMode As Short
    End Structure
    ''' <summary>
    ''' Filled by fncCompanyRead from the first T_Company row, or with fixed defaults when the table
    ''' has no row.
    ''' </summary>
    Public usrCompany As usrCompanyTag

    'Form Size,Sta記憶 Structure
    Public Structure usrFormSizeTag
        Dim strFormName As String
        Dim shtWidth As Short
        Dim shtHeight As Short
        Dim eFormWindowState As FormWindowState
    End Structure
    ''' <summary>
    ''' Fifty saved form-size slots, 0 to 49. A slot whose strFormName is empty is free and can be
    ''' taken by basFormSizeMemorySave.
    ''' </summary>
    Public usrFormSize(49) As usrFormSizeTag

    'Gage Structure
    Public Structure usrGageTag
        Dim strCaption1 As String
        Dim strName1 As String
        Dim strInput1 As String
        Dim strClass1 As String
        Dim strCaption2 As String
        Dim strName2 As String
        Dim strInput2 As String
        Dim strClass2 As String
        Dim strCaption3 As String
        Dim strName3 As String
        Dim strInput3 As String
        Dim strClass3 As String
        Dim strCaption4 As String
        Dim strName4 As String
        Dim strInput4 As String
        Dim strClass4 As String
    End Structure
    Public usrGage As usrGageTag

    '納品書、請求書、受領書の内訳格納Structure
    Public Structure usrSlipStructureTag
        Dim sngTaxPercent As Single 'sngTaxPercent:消費税の割合
        ''' <summary>
        ''' Per-detail arrays, all sized together by Initialize; index i in each refers to the same
        ''' slip line. A nonzero tax class makes basGoodsSlipColculation extract the tax contained
        ''' in the line price, zero makes it compute tax on top of the price. A nonzero process
        ''' class routes the price into the process totals instead of the goods totals.
        ''' </summary>
        Dim shtDetailsTaxClass As Short()
        Dim shtDetailsProcessClass As Short()
        Dim lngDetailsPrice As Long()
        Dim lngDetailsTaxPrice As Long()
        Dim shtDetailsArray As Short()
        Dim lngGoodsTaxOutTotal As Long
        Dim lngGoodsTaxInTotal As Long
        Dim lngProcessTaxOutTotal As Long
        Dim lngProcessTaxInTotal As Long
        Dim lngSlipTotal As Long
        Dim lngSlipProcessTaxOutTotal As Long
        Dim lngSlipTaxOutTaxPrice As Long
        Dim lngSlipTaxInTaxPrice As Long
        Dim lngSlipTaxOutTotal As Long
        Dim lngSlipTaxInTotal As Long
        Dim lngDisplayTaxInTotal As Long
        ''' <summary>
        ''' Must run before basGoodsSlipColculation, which takes its loop bound from
        ''' shtDetailsTaxClass and cannot work on arrays that were never allocated. A count of 0
        ''' gives empty arrays with upper bound -1, so the calculation loop then does nothing.
        ''' </summary>
        Sub Initialize(ByVal shtDetailCount As Short)
            ReDim shtDetailsTaxClass(shtDetailCount - 1)
            ReDim shtDetailsProcessClass(shtDetailCount - 1)
            ReDim lngDetailsPrice(shtDetailCount - 1)
            ReDim lngDetailsTaxPrice(shtDetailCount - 1)
            ReDim shtDetailsArray(shtDetailCount - 1)
            Array.Clear(shtDetailsTaxClass, 0, shtDetailCount)
            Array.Clear(shtDetailsProcessClass, 0, shtDetailCount)
            Array.Clear(lngDetailsPrice, 0, shtDetailCount)
            Array.Clear(lngDetailsTaxPrice, 0, shtDetailCount)
            ' Every total is reset as well, so a reused structure starts from zero before mode 0
            ' recalculation or manual entry.
            lngGoodsTaxOutTotal = 0 : lngGoodsTaxInTotal = 0
            lngProcessTaxOutTotal = 0 : lngProcessTaxInTotal = 0
            lngSlipTotal = 0 : lngSlipProcessTaxOutTotal = 0
            lngSlipTaxOutTaxPrice = 0 : lngSlipTaxInTaxPrice = 0
            lngSlipTaxOutTotal = 0 : lngSlipTaxInTotal = 0 : lngDisplayTaxInTotal = 0
        End Sub
    End Structure
#Region "Tエントリー関連"
    ''' <summary>
    ''' After the list dialog in fncZipCodeSearch closes, a non-empty value here is read as the
    ''' ZipKey to look up.
    ''' </summary>
    Public strCodeSearch As String
    'frmInportが列設定(usrSplitColumnsTag.Add)のIMEモードとコントロール種別に渡す値(0=テキスト、1=コンボボックス)
    Public Enum dgvAlignment As Short
        MiddleLeft = 0
        MiddleCenter = 1
    End Enum
#End Region '"Tエントリー関連"

#Region "F関数・Sub"

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     インプットボックスにInvalidCharacterを設定する </summary>
    ''' <param name="objForm">
    '''     [in/out] フォーム </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basInpexControlInvalidCharacterSet(ByRef objForm As Object)

        Dim varCtrl As Object
        Dim inpCtrl As InputEx.InputEx
        Dim shtResult As Short
        ' Sized by Rank - 1, which is 1 for the two-dimensional table, so the array holds two
        ' characters.
        Dim charInvalidCharacter(strDatabaseInvalidCharacter.Rank - 1) As Char

        ' Data Base InvalidCharacterをCharの配列にする
        For shtResult = 0 To strDatabaseInvalidCharacter.Rank - 1
            ' Column 0 holds the raw characters, so the controls receive the backslash and the
            ' apostrophe, the two rows this loop reaches.
            charInvalidCharacter(shtResult) = CChar(strDatabaseInvalidCharacter(shtResult, 0))
        Next shtResult

        ' objForm is late-bound, so any object exposing a Controls collection works. Only InputEx
        ' controls are changed, and the method recurses into GroupBox containers but not into
        ' other containers such as panels or tab pages.
        For Each varCtrl In objForm.Controls

            If TypeOf (varCtrl) Is InputEx.InputEx Then
                inpCtrl = TryCast(varCtrl, InputEx.InputEx)
                inpCtrl.inpExInvalidCharacter = charInvalidCharacter
                ' Negative values in these controls are drawn in red, the same colour
                ' fncTextColorGet returns for negative numbers.
                inpCtrl.inpExMinusNumberColor = Drawing.Color.Red
            ElseIf TypeOf (varCtrl) Is GroupBox Then
                basInpexControlInvalidCharacterSet(varCtrl)
            End If
        Next varCtrl
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     FormのControlオブジェクトをクリアする</summary>
    ''' <param name="objForm">
    '''     [in/out] フォーム </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basFormControlClear(ByRef objForm As Object)

        Dim varCtrl As Object

        ' The first matching TypeOf branch wins, so InputEx is tested before the standard control
        ' types. Only the listed types are reset, and GroupBox contents are cleared by recursion
        ' into the same routine.
        For Each varCtrl In objForm.Controls
            If TypeOf (varCtrl) Is InputEx.InputEx Then
                Dim inp As InputEx.InputEx
                inp = TryCast(varCtrl, InputEx.InputEx)
                inp.inpExValue = ""
            ElseIf TypeOf (varCtrl) Is TextBox Then
                Dim txt As TextBox
                txt = TryCast(varCtrl, TextBox)
                txt.Text = ""
            ElseIf TypeOf (varCtrl) Is CheckBox Then
                Dim chk As CheckBox
                chk = TryCast(varCtrl, CheckBox)
                chk.Checked = False
            ElseIf TypeOf (varCtrl) Is ComboBox Then
                Dim cmb As ComboBox
                cmb = TryCast(varCtrl, ComboBox)
                ' Clearing the selection alone may leave typed text in an editable combo box, so
                ' Text is emptied as well.
                cmb.SelectedIndex = -1
                cmb.Text = ""
            ElseIf TypeOf (varCtrl) Is MaskedTextBox Then
                Dim masktxt As MaskedTextBox
                masktxt = TryCast(varCtrl, MaskedTextBox)
                masktxt.Text = ""
            ElseIf TypeOf (varCtrl) Is GroupBox Then
                basFormControlClear(varCtrl)
            End If
        Next varCtrl
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     消費税の取得 </summary>
    ''' <param name="dte">
    '''     [in] 基準日付 </param>
    ''' <returns>
    '''     消費税% </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncTaxPercentGet(ByVal dte As Date) As Single

        Dim strSelectSQL As String

        ' The date becomes a quoted, date-only literal from fncDatabaseDate(0, ...), and the rate
        ' row whose StartDate to EndDate range covers that date is selected.
        strSelectSQL = "SELECT TaxPercent FROM T_TaxCalender Where " & _
            fncDatabaseDate(0, dte) & " BETWEEN StartDate And EndDate;"
        ' No matching row or a query error gives an empty string from pglExcuteScalar, which
        ' fncNumericConvert turns into 0. The Decimal is narrowed to Single on return. fncUsedTax
        ' multiplies amounts by this value directly, so a rate stored as 0.08 gives 80 on 1000.
        Return fncNumericConvert(pglExcuteScalar(Cnn, strSelectSQL))
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     数字変換 </summary>
    ''' <param name="varCheckData">
    '''     [in] チェック変数 </param>
    ''' <returns>
    '''     変換後数値 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncNumericConvert(ByVal varCheckData As Object) As Decimal

        ' Input that IsNumeric rejects, including Nothing, DBNull and an empty string, returns 0
        ' instead of throwing, which is why callers can feed it raw query results.
        If IsNumeric(varCheckData) Then
            Return CDec(varCheckData)
        End If

        Return 0
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     日付の文字型変換 </summary>
    ''' <param name="varValue">
    '''     [in] 変数 </param>
    ''' <returns>
    '''     変換後日付 </returns> 
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDateConvert(ByVal varValue As Object) As String

        ' Non-dates and DBNull give an empty string. Callers such as basEntryDateRefresh test the
        ' result's Length to learn whether a usable date is present.
        If Not IsDate(varValue) OrElse IsDBNull(varValue) Then
            Return ""
        End If

        ' PadLeft(10) guarantees at least ten characters so Substring(0, 10) cannot throw on short
        ' text. A value whose text starts with the text of Date's minimum value is treated as no
        ' date.
        If varValue.ToString.PadLeft(10).Substring(0, 10) = "0001/01/01" Then
            Return ""
        End If

        If IsDate(varValue) Then
            ' Dates earlier than the cutoff compared here are also treated as missing.
            If CDate(varValue) < CDate("1901/01/01") Then
                Return ""
            Else
                ' The Date is converted to String implicitly on return, using VB's date-to-string
                ' rules, so a value with a nonzero time keeps the time in the text.
                Return CDate(varValue)
            End If
        Else
            Return ""
        End If
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     文字列変換 </summary>
    ''' <param name="varData">
    '''     [in] 文字列 </param>
    ''' <returns>
    '''     変換後文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncStringConvert(ByVal varData As Object) As String

        ' ##Add no.2 start 2006/05/08
        Dim strAnswer As String
        Dim shtStringLength As Short
        ' ##Add no.2 e n d 2006/05/08

        If IsDBNull(varData) OrElse IsNothing(varData) Then
            ' Nothing and DBNull both map to an empty string.
            Return ""
        Else

            ' ##Add no.2 start 2006/05/08
            strAnswer = Trim(varData.ToString)
            'NullまたはEmptyは""に変換
            If strAnswer = "" OrElse strAnswer = "Null" OrElse _
                strAnswer = "Empty" Then
                ' The words Null and Empty, after trimming, also count as no value. This lets the
                ' keyword Null produced by fncDatabaseString be read back as empty, which
                ' fncRecordLockControl relies on.
                Return ""
            Else
                ' "\0" 以降が存在した時は切り捨てる
                ' "\0" 以降にゴミが入っていることがまれに発生する為
                shtStringLength = CShort(strAnswer.IndexOf(ControlChars.NullChar))
                If shtStringLength >= 0 Then
                    Return Trim(strAnswer.Substring(0, shtStringLength))
                Else
                    Return strAnswer
                End If
                ' ##Add no.2 end 2006/05/08
            End If

        End If
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     帰社日作成 </summary>
    ''' <param name="dteInputDate">
    '''     [in]  帰社日の基になる日付 </param>
    ''' <param name="shtDemandDay">
    '''     [in]  支払日 </param>
    ''' <returns>
    '''     帰社日yyyy/mm/dd </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDemandDateMake(ByVal dteInputDate As Date, _
            ByVal shtDemandDay As Short) As Date

        Dim dteDate As Date
        Dim dteDemandDate As Date

        ' 1ヶ月後の指定された日の次の日を求める

        If shtDemandDay = 31 Then      ' 月末の場合
            ' Thirty-one means month end. The code first steps back to day 1 of the input month,
            ' then adds a month and subtracts a day, giving the last day of the input's own month;
            ' an input on the 10th of a 30-day month gives the 30th.
            dteDate = DateAdd("d", -DateAndTime.Day(dteInputDate) + 1, dteInputDate)
            dteDemandDate = DateAdd("d", -1, DateAdd("m", 1, dteDate))
        Else
            ' Adding a month and stepping back shtDemandDay days lands in the month whose day-N
            ' date is on or after the input. With day 20, an input on the 10th falls back into the
            ' same month and gives its 20th. An input on the 21st lands on the 1st of the next
            ' month and gives that month's 20th.
            dteDate = DateAdd("d", -shtDemandDay, DateAdd("m", 1, dteInputDate))
            ' Math.Min clamps the day to the month length, so day 30 in a 28-day month yields the
            ' 28th instead of an invalid date from the Date constructor.
            dteDemandDate = New Date(dteDate.Year, dteDate.Month, _
                 Math.Min(CInt(shtDemandDay), Date.DaysInMonth(dteDate.Year, dteDate.Month)))
        End If

        Return dteDemandDate
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Round Function </summary>
    ''' <param name="dblRoundVal">
    '''     [in]  丸め前の値 </param>
    ''' <param name="shtMode">
    '''     [in]  丸めモード（0=四捨五入、1=切り捨て、2=切り上げ） </param>
    ''' <returns>
    '''     丸め後の値 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncRoundValue(ByVal dblRoundVal As Decimal, ByVal shtMode As Short) _
            As Long

        Dim alhaValue As Double
        Dim lngResult As Long

        ' Sign multiplied by a rounded absolute value makes every mode symmetric about zero. A
        ' mode other than 0, 1 or 2 leaves lngResult at 0.
        Select Case shtMode
            Case 0
                ' Half away from zero: 2.5 gives 3, -2.5 gives -3, and 2.4 gives 2.
                lngResult = Sign(dblRoundVal) * Int(Math.Abs(dblRoundVal) + 0.5)
            Case 1
                ' Truncation toward zero: 2.7 gives 2 and -2.7 gives -2.
                lngResult = Sign(dblRoundVal) * Int(Math.Abs(dblRoundVal))
            Case 2
                alhaValue = Math.Abs(dblRoundVal)
                ' Whole numbers stay as they are; anything else moves one step away from zero, so
                ' 2.1 gives 3 and -2.1 gives -3.
                If Int(alhaValue) = alhaValue Then
                    lngResult = Sign(dblRoundVal) * Int(alhaValue)
                Else
                    lngResult = Sign(dblRoundVal) * (Int(alhaValue) + 1)
                End If
        End Select

        Return lngResult
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     データチェック </summary>
    ''' <param name="shtDataType">
    '''     [in]  チェックするフィールドのDB T_Setup DataType </param>
    ''' <param name="strValue">
    '''     [in]  文字列 </param>
    ''' <param name="sngMaxLength">
    '''     [in]  長さ </param>
    ''' <returns>
    '''     エラーならエラーメッセージ </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncInputTextCheck(ByVal shtDataType As Short, _
                                    ByVal strValue As String, _
                                    ByVal sngMaxLength As Single) As String

        Dim shtIntegerCount As Short
        Dim decDecimalCount As Decimal
        Dim shtZeroCount As Short
        Dim shtStringIndex As Short
        Dim strMessage As String
        Dim shtDecimalZeroCount As Short

        ' sngMaxLength packs two limits. Its integer part is the allowed length, or the allowed
        ' integer digits when a point is present, and its fraction written as digits is the number
        ' of decimal places. Example: 7.2 gives shtIntegerCount 7 and decDecimalCount 0.2.
        shtIntegerCount = CShort(Int(sngMaxLength))
        decDecimalCount = CDec(sngMaxLength) - shtIntegerCount
        ' The text length of the fraction minus the leading "0." is its digit count: 0.2 gives 1
        ' and 0.12 gives 2.
        shtZeroCount = decDecimalCount.ToString.Length - 2
        ' InStr is 1-based and returns 0 when there is no point, so the value doubles as a flag in
        ' the numeric checks below.
        shtStringIndex = InStr(1, strValue, ".")

        strMessage = ""

        ' Any nonzero data type is treated as text, and only the integer part of the limit applies
        ' as the maximum length.
        If shtDataType <> 0 Then '文字列の場合
            If strValue.Length > shtIntegerCount Then
                strMessage = shtIntegerCount.ToString & "文字までの入力です"
            End If
        Else '数値の場合
            '小数部の0を作る
            If decDecimalCount Then
                ' Scales the fraction back to a whole count of decimal places: 0.2 times 10^1
                ' gives 2, and 0.12 times 10^2 gives 12.
                shtDecimalZeroCount = (decDecimalCount * 10 ^ shtZeroCount)
            Else
                shtDecimalZeroCount = 0
            End If
            If IsNumeric(strValue) Then
                If shtStringIndex Then '少数点のある場合
                    ' Digits before the point number shtStringIndex - 1. With limit 7.2, 123.45
                    ' has 3 integer and 2 decimal digits and passes, while 123.456 fails the
                    ' decimal check.
                    If shtStringIndex - 1 > shtIntegerCount Then
                        strMessage = "桁数がオーバーしてます"
                    ElseIf strValue.Length - shtStringIndex > shtDecimalZeroCount Then
                        strMessage = "少数部の桁数がオーバーしてます"
                    End If
                Else '少数点のない場合
                    ' Without a point, the whole string, including any minus sign, is compared
                    ' with the integer limit, so -1234567 fails a limit of 7.
                    If strValue.Length > shtIntegerCount Then
                        strMessage = "桁数がオーバーしてます"
                    End If
                End If
            Else '数値変換できなければ
                ' An empty string also lands here, because IsNumeric rejects it.
                strMessage = "数字入力のみ可能です"
            End If
        End If
        ' An empty result means the value passed; otherwise the text is the first problem found.
        Return strMessage
    End Function

    ' ##ADD 4.00
    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     納品書、受領書、請求書の各種金額計算ルーチン </summary>
    ''' <param name="shtColculatMode">
    '''     [in]  計算の種類(0=内訳から、1=内訳入力済み) </param>
    ''' <param name="shtTaxMode">
    '''     [in]  消費税課税計算（0=内訳、1=内訳（税率異なる）、2=伝票集計） </param>
    ''' <param name="shtTaxRound">
    '''     [in]  消費税計算の丸め設定（0=四捨五入、1=切り捨て、2=切り上げ） </param>
    ''' <param name="usrSlip">
    '''     [in/out]  内訳、計Structure </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basGoodsSlipColculation(ByVal shtColculatMode As Short, _
            ByVal shtTaxMode As Short, ByVal shtTaxRound As Short, ByRef usrSlip As usrSlipStructureTag)

        Dim shtCount As Short      ' カウンター
        Dim shtLast As Short       ' 明細数－１

        ' The loop bound comes from the tax-class array, so all detail arrays must have been sized
        ' together by Initialize.
        shtLast = usrSlip.shtDetailsTaxClass.GetUpperBound(0)

        ' Mode 0 rebuilds every total from the detail arrays. Any other mode skips to the derived
        ' totals below and uses the totals and slip tax amounts already held in usrSlip.
        If shtColculatMode = 0 Then
            usrSlip.lngGoodsTaxOutTotal = 0
            usrSlip.lngGoodsTaxInTotal = 0
            usrSlip.lngProcessTaxOutTotal = 0
            usrSlip.lngProcessTaxInTotal = 0
            usrSlip.lngSlipTaxOutTaxPrice = 0     ' 伝票課税売消費税額
            usrSlip.lngSlipTaxInTaxPrice = 0      ' 伝票課税仕消費税額

            For shtCount = 0 To shtLast
                '消費税の計算
                If usrSlip.shtDetailsTaxClass(shtCount) Then    ' 課税対象の場合

                    ' The tax contained in the line price is extracted with fncUsedTax mode 1 and
                    ' stored per line; 1080 at 0.08 gives 80.
                    usrSlip.lngDetailsTaxPrice(shtCount) = _
                        fncUsedTax(1, shtTaxRound, usrSlip.sngTaxPercent, _
                            usrSlip.lngDetailsPrice(shtCount))
                    usrSlip.lngSlipTaxInTaxPrice += _
                        usrSlip.lngDetailsTaxPrice(shtCount)

                    ' 課税計の計算
                    If usrSlip.shtDetailsProcessClass(shtCount) Then ' 外注加工品の時
                        usrSlip.lngProcessTaxInTotal += _
                            usrSlip.lngDetailsPrice(shtCount)
                    Else
                        usrSlip.lngGoodsTaxInTotal += _
                            usrSlip.lngDetailsPrice(shtCount)
                    End If
                Else                                             ' 非課税対象の場合
                    ' The tax to add on top of the price comes from fncUsedTax mode 0; 1000 at
                    ' 0.08 gives 80.
                    usrSlip.lngDetailsTaxPrice(shtCount) = _
                        fncUsedTax(0, shtTaxRound, usrSlip.sngTaxPercent, _
                            usrSlip.lngDetailsPrice(shtCount))
                    usrSlip.lngSlipTaxOutTaxPrice += _
                        usrSlip.lngDetailsTaxPrice(shtCount)

                    If usrSlip.shtDetailsProcessClass(shtCount) Then ' 外注加工品の時
                        usrSlip.lngProcessTaxOutTotal += _
                            usrSlip.lngDetailsPrice(shtCount)
                    Else
                        usrSlip.lngGoodsTaxOutTotal += _
                            usrSlip.lngDetailsPrice(shtCount)
                    End If
                End If

            Next shtCount

            '伝票消費税額の集計
            If shtTaxMode < 2 Then
                ' For tax modes 0 and 1, the slip tax is recalculated once from the summed prices,
                ' replacing the per-line sums built in the loop; mode 2 keeps the per-line sums.
                ' The two can differ by rounding: three lines of 10 at 0.08 rounded half up give 1
                ' each, 3 in all, while 30 at once gives 2.
                usrSlip.lngSlipTaxOutTaxPrice = fncUsedTax(0, shtTaxRound, usrSlip.sngTaxPercent, _
                    usrSlip.lngGoodsTaxOutTotal + _
                    usrSlip.lngProcessTaxOutTotal)
                usrSlip.lngSlipTaxInTaxPrice = fncUsedTax(1, shtTaxRound, usrSlip.sngTaxPercent, _
                    usrSlip.lngGoodsTaxInTotal + usrSlip.lngProcessTaxInTotal)
            End If

        End If
        ' Gross of every line regardless of tax class. Worked example with rate 0.08 and rounding
        ' mode 0: one exclusive goods line of 1000 and one inclusive goods line of 1080 give
        ' out-tax 80, in-tax 80 and a total of 2080.
        usrSlip.lngSlipTotal = usrSlip.lngGoodsTaxOutTotal + usrSlip.lngProcessTaxOutTotal + _
            usrSlip.lngGoodsTaxInTotal + usrSlip.lngProcessTaxInTotal       ' 総額
        ' Process items with the tax contained in the inclusive ones removed. Process lines of 500
        ' exclusive and 540 inclusive at 0.08 give 500 + 540 - 40 = 1000.
        usrSlip.lngSlipProcessTaxOutTotal = usrSlip.lngProcessTaxOutTotal + _
            usrSlip.lngProcessTaxInTotal - fncUsedTax(1, shtTaxRound, _
            usrSlip.sngTaxPercent, usrSlip.lngProcessTaxInTotal)        '加工品外税合計
        ' Total without the included tax; continuing the example, 2080 - 80 = 2000.
        usrSlip.lngSlipTaxOutTotal = usrSlip.lngSlipTotal - usrSlip.lngSlipTaxInTaxPrice    ' 外税計
        ' Total with the added tax on top; continuing the example, 2080 + 80 = 2160.
        usrSlip.lngSlipTaxInTotal = usrSlip.lngSlipTotal + usrSlip.lngSlipTaxOutTaxPrice    ' 内税計
        ' Tax mode 0 displays the plain total, and the other modes display the total with the
        ' added tax.
        usrSlip.lngDisplayTaxInTotal = IIf(shtTaxMode = 0, usrSlip.lngSlipTotal, usrSlip.lngSlipTaxInTotal)    ' 内税計

    End Sub

    ''' <summary>
    ''' A nonzero shtMode writes the names and zero writes the values, each from usrEnviron into its
    ''' own data set. EnvironTable must already exist from basEnvironRead in the same mode, since
    ''' nothing here creates it. The file is replaced and written with its schema so the reader can
    ''' rebuild the typed table.
    ''' </summary>
    Public Sub basEnvironWrite(ByVal shtMode As Short, _
                                ByVal strFilePath As String)

        Dim shtCount As Short

        Using stmWriter As New StreamWriter(strFilePath, False, System.Text.Encoding.Default)

            ' Table内容の設定
            ' dsetValueに登録した値をWriteXmlで書込み
            If shtMode <> 0 Then
                ' Clearing first makes Rows(shtCount) below refer to the row just added, so rows 0
                ' to 99 line up with usrEnviron indices.
                dsetEnvironName.Tables("EnvironTable").Rows.Clear()
            Else
                dsetEnvironValue.Tables("EnvironTable").Rows.Clear()
            End If

            For shtCount = 0 To 99
                If shtMode <> 0 Then
                    dsetEnvironName.Tables("EnvironTable").Rows.Add()
                    With usrEnviron(shtCount)
                        dsetEnvironName.Tables("EnvironTable").Rows(shtCount).Item("Name") = .strName
                    End With
                Else
                    dsetEnvironValue.Tables("EnvironTable").Rows.Add()
                    With usrEnviron(shtCount)
                        dsetEnvironValue.Tables("EnvironTable").Rows(shtCount).Item("Value") = .strValue
                    End With

                End If
            Next shtCount

            If shtMode <> 0 Then
                ' WriteSchema embeds the table definition, so a later ReadXml into an empty data
                ' set recreates EnvironTable with its columns.
                dsetEnvironName.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
            Else
                dsetEnvironValue.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Loads the names (nonzero mode) or the values (zero mode) into usrEnviron. The file must
    ''' supply at least 100 rows in EnvironTable, otherwise Rows(shtCount) throws. Encoding.Default
    ''' matches the writer.
    ''' </summary>
    Public Sub basEnvironRead(ByVal shtMode As Short, _
                                ByVal strFilePath As String)

        Dim shtCount As Short

        Using stmReader As New StreamReader(strFilePath, Encoding.Default)
            If shtMode <> 0 Then
                dsetEnvironName.ReadXml(stmReader)
            Else
                dsetEnvironValue.ReadXml(stmReader)
            End If

            ' 各自レコード生成
            For shtCount = 0 To 99
                If shtMode <> 0 Then
                    ' ToString turns a DBNull cell into an empty string, so missing entries become
                    ' empty names or values.
                    usrEnviron(shtCount).strName = dsetEnvironName.Tables("EnvironTable").Rows(shtCount)("Name").ToString()
                Else
                    usrEnviron(shtCount).strValue = dsetEnvironValue.Tables("EnvironTable").Rows(shtCount)("Value").ToString()
                End If
            Next shtCount
        End Using

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     dsetのデータテーブルにレイアウトを作る </summary>
    ''' <param name="dset">
    '''     [in/out] 提携するデータセット </param>
    ''' <param name="dtbl">
    '''     [in/out] 拡張するデータテーブル </param>
    ''' ---------------------------------------------------------------------------------------
    Private Sub subSplitDataTableSet(ByRef dset As DataSet, ByRef dtbl As DataTable)

        ' Tables.Add creates the table inside dset, and the ByRef parameter is repointed to it, so
        ' the DataTable the caller created beforehand is replaced by the one owned by dset.
        dtbl = dset.Tables.Add("SplitValue")

        With dtbl
            ' Seventeen columns in this order; subSplitFileCreate adds rows by position, so its
            ' value list has to keep the same order.
            .Columns.Add("Caption", Type.GetType("System.String"))
            .Columns.Add("Field", Type.GetType("System.String"))
            .Columns.Add("DataType", Type.GetType("System.String"))
            .Columns.Add("Width", Type.GetType("System.Int16"))
            .Columns.Add("Format", Type.GetType("System.String"))
            .Columns.Add("Alignment", Type.GetType("System.Int16"))
            .Columns.Add("Control", Type.GetType("System.Int16"))
            .Columns.Add("ControlLock", Type.GetType("System.Boolean"))
            .Columns.Add("DataLength", Type.GetType("System.Single"))
            .Columns.Add("IMEMode", Type.GetType("System.Int16"))
            .Columns.Add("DropdownList", Type.GetType("System.String"))
            .Columns.Add("SourceTable", Type.GetType("System.String"))
            .Columns.Add("PrimaryKeyField", Type.GetType("System.String"))
            .Columns.Add("SortCaption", Type.GetType("System.String"))
            .Columns.Add("SortIndex", Type.GetType("System.Int16"))
            .Columns.Add("SortClass", Type.GetType("System.String"))
            .Columns.Add("BlockColumn", Type.GetType("System.Int16"))

        End With

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     レイアウトを作る </summary>
    ''' <param name="strFileName">
    '''     [in] 作るファイル名 </param>
    ''' ---------------------------------------------------------------------------------------
    Private Sub subSplitFileCreate(ByVal strFileName As String)

        Dim dset As New DataSet("SplitSetup")
        Dim dtbl As New DataTable
        Dim shtIndex As Short
        Dim stmWriter As StreamWriter

        'データテーブルを作る************************
        subSplitDataTableSet(dset, dtbl)

        'データテーブルの内容確保********************
        For shtIndex = 0 To 19
            ' Twenty blank rows, one per possible grid column. Values follow the column order
            ' above, so the numeric columns start at 0 and ControlLock at False, which keeps the
            ' CShort, CSng and CBool conversions in fncSplitRead away from DBNull.
            dtbl.Rows.Add("", "", "", 0, "", 0, 0, False, 0, 0, "", "", "", "", 0, "", 0)
        Next shtIndex

        'データテーブルの内容を書き込む**************
        stmWriter = New StreamWriter(strFileName, False, Encoding.Default)
        Try
            dset.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
        Finally
            If stmWriter IsNot Nothing Then
                stmWriter.Dispose()
            End If
        End Try
        dset.Dispose()
        dtbl.Dispose()

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Split情報の読み込み </summary>
    ''' <param name="strRecordCaption">
    '''     [in] File Name </param>
    ''' <param name="usrSplitColumns">
    '''     [in/out] レイアウト </param>
    ''' <returns>
    '''     Column数 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncSplitRead(ByVal strRecordCaption As String, _
                ByRef usrSplitColumns As clsDataView.usrSplitColumnsTag) As Short

        Dim strFileName As String
        Dim dset As DataSet
        Dim shtCount As Short, shtColumnCount As Short

        ' The record caption becomes the file name inside strApplicationDataFolder, so each
        ' caption has its own layout file.
        strFileName = strApplicationDataFolder & "\" & strRecordCaption & ".Xml"
        dset = New DataSet("SplitSetup")
        shtColumnCount = 0

        ' Split情報クリア
        usrSplitColumns.Initialize(20)

        ' ファイルがなければ作る
        If Not File.Exists(strFileName) Then
            ' A missing layout is first created with blank rows, so the read below finds the 20
            ' rows it indexes.
            subSplitFileCreate(strFileName)
        End If

        ' 読込み
        Using stmReader As New StreamReader(strFileName, Encoding.Default)
            ' ReadXml recreates the SplitValue table from the schema that the writers embed.
            dset.ReadXml(stmReader)

            ' 各自レコード生成
            With dset.Tables("SplitValue").Rows(0)
                ' The source table, key, sort and block settings are taken from row 0 only;
                ' basSplitWrite repeats them on every row.
                usrSplitColumns.SourceAdd(CStr(.Item("SourceTable")), _
                                        CStr(.Item("PrimaryKeyField")), _
                                        CStr(.Item("SortCaption")), _
                                        CShort(.Item("SortIndex")), _
                                        CStr(.Item("SortClass")), _
                                        CShort(.Item("BlockColumn")))
            End With

            For shtCount = 0 To 19
                With dset.Tables("SplitValue").Rows(shtCount)
                    ' Each of the 20 rows is passed to Add, blank or not. Text fields go through
                    ' fncStringConvert, so DBNull becomes empty text.
                    usrSplitColumns.Add(shtCount, _
                                        fncStringConvert(.Item("Caption")), _
                                         fncStringConvert(.Item("Field")), _
                                         fncStringConvert(.Item("DataType")), _
                                         CSng(.Item("DataLength")), _
                                        fncStringConvert(.Item("Format")), _
                                         CShort(.Item("IMEMode")), _
                                         CShort(.Item("Width")), _
                                         CShort(.Item("Control")), _
                                         CBool(.Item("ControlLock")), _
                                         CShort(.Item("Alignment")), _
                                         fncStringConvert(.Item("DropdownList")))

                    ' Only rows with a caption are counted. The result is therefore the number of
                    ' captioned rows, not the index of the last one, and a blank row in the middle
                    ' is still added but not counted.
                    If fncStringConvert(.Item("Caption")) <> "" Then
                        shtColumnCount += 1
                    End If
                End With
            Next shtCount

        End Using
        '取得項目数を返す
        Return shtColumnCount
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Split情報の書き込み </summary>
    ''' <param name="strRecordCaption">
    '''     [in] File Name </param>
    ''' <param name="usrSplitColumns">
    '''     [in/out] レイアウト </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basSplitWrite(ByVal strRecordCaption As String, _
                ByRef usrSplitColumns As clsDataView.usrSplitColumnsTag)

        Dim strFileName As String
        Dim dset As New DataSet("SplitSetup")
        Dim dtbl As New DataTable
        Dim shtCount As Short
        Dim shtResult(1) As Short
        Dim stmWriter As StreamWriter

        strFileName = strApplicationDataFolder & "\" & strRecordCaption & ".Xml"

        'データテーブルを作る************************
        subSplitDataTableSet(dset, dtbl)

        'データテーブルの内容********************
        With dtbl
            ' Exactly 20 rows are written, taken from indexes 0 to 19 of usrSplitColumns. The
            ' source and sort settings are copied into every row, while fncSplitRead reads them
            ' from row 0.
            For shtCount = 0 To 19
                ' Rows.Add(.NewRow) appends an empty row with the table's schema, which the next
                ' lines fill by index.
                .Rows.Add(.NewRow)
                .Rows(shtCount).Item("Caption") = usrSplitColumns.strCaption(shtCount)
                .Rows(shtCount).Item("Field") = usrSplitColumns.strFields(shtCount)
                .Rows(shtCount).Item("DataType") = usrSplitColumns.strDataType(shtCount)
                .Rows(shtCount).Item("Width") = usrSplitColumns.shtWidth(shtCount)
                .Rows(shtCount).Item("Format") = usrSplitColumns.strFormat(shtCount)
                .Rows(shtCount).Item("Alignment") = usrSplitColumns.shtAlignment(shtCount)
                .Rows(shtCount).Item("Control") = usrSplitColumns.shtControl(shtCount)
                .Rows(shtCount).Item("ControlLock") = usrSplitColumns.blnControlLock(shtCount)
                .Rows(shtCount).Item("DataLength") = usrSplitColumns.sngDataLength(shtCount)
                .Rows(shtCount).Item("IMEMode") = usrSplitColumns.shtIMEMode(shtCount)
                .Rows(shtCount).Item("DropdownList") = usrSplitColumns.strDropdownList(shtCount)
                .Rows(shtCount).Item("SourceTable") = usrSplitColumns.strSourceTable
                .Rows(shtCount).Item("PrimaryKeyField") = usrSplitColumns.strPrimaryKeyField
                .Rows(shtCount).Item("SortCaption") = usrSplitColumns.strSortCaption
                .Rows(shtCount).Item("SortIndex") = usrSplitColumns.shtSortIndex
                .Rows(shtCount).Item("SortClass") = usrSplitColumns.strSortClass
                .Rows(shtCount).Item("BlockColumn") = usrSplitColumns.shtBlockColumn
            Next shtCount
        End With

        'データテーブルの内容を書き込む**************
        stmWriter = New StreamWriter(strFileName, False, Encoding.Default)
        Try
            dset.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
        Finally
            If stmWriter IsNot Nothing Then
                stmWriter.Dispose()
            End If
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     dsetのデータテーブルにレイアウトを作る </summary>
    ''' <param name="dset">
    '''     [in/out] 提携するデータセット </param>
    ''' <param name="dtbl">
    '''     [in/out] 拡張するデータテーブル </param>
    ''' ---------------------------------------------------------------------------------------
    Private Sub subFormSizeDataTableSet(ByRef dset As DataSet, ByRef dtbl As DataTable)
        ' As in subSplitDataTableSet, the caller's DataTable variable is repointed to the new
        ' table inside dset.
        dtbl = dset.Tables.Add("SizeValue")

        With dtbl
            .Columns.Add("FormName", Type.GetType("System.String"))
            .Columns.Add("Width", Type.GetType("System.Int16"))
            .Columns.Add("Height", Type.GetType("System.Int16"))
            .Columns.Add("WindowState", Type.GetType("System.Int16"))
        End With
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     レイアウトを作る </summary>
    ''' <param name="strFileName">
    '''     [in] 作るファイル名 </param>
    ''' ---------------------------------------------------------------------------------------
    Private Sub subFormSizeCreate(ByVal strFileName As String)

        Dim dset As New DataSet("FormSize")
        Dim dtbl As New DataTable
        Dim shtIndex As Short
        Dim stmWriter As StreamWriter

        'データテーブルを作る************************
        subFormSizeDataTableSet(dset, dtbl)

        'データテーブルの内容確保********************
        For shtIndex = 0 To 49
            ' Only FormName, Width and Height get values. WindowState stays DBNull, which
            ' fncFormSizeRead turns into 0 (FormWindowState.Normal) through fncNumericConvert.
            dtbl.Rows.Add("", 0, 0)
        Next shtIndex

        'データテーブルの内容を書き込む**************
        stmWriter = New StreamWriter(strFileName, False, Encoding.Default)
        Try
            dset.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
        Finally
            If stmWriter IsNot Nothing Then
                stmWriter.Dispose()
            End If
        End Try
        dset.Dispose()
        dtbl.Dispose()
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     FormSize情報の読み込み </summary>
    ''' ---------------------------------------------------------------------------------------
    Public Sub fncFormSizeRead()

        Dim strFileName As String
        Dim dset As DataSet
        Dim shtCount As Short     '読込みの時に使う　書込みのが昔の変数

        ' One fixed file serves all forms; each of its 50 rows is one slot.
        strFileName = strApplicationDataFolder & "\FormSize.Xml"
        dset = New DataSet("FormSize")
        shtCount = 0

        ' ファイルがなければ作る
        If Not File.Exists(strFileName) Then
            subFormSizeCreate(strFileName)
        End If

        ' 読込み
        Using stmReader As New StreamReader(strFileName, Encoding.Default)
            ' ReadXml rebuilds SizeValue from the embedded schema written by subFormSizeCreate or
            ' basFormSizeWrite.
            dset.ReadXml(stmReader)

            ' 各自レコード生成  
            With dset.Tables("SizeValue")
                ' The file must hold at least 50 rows, as both writers produce.
                For shtCount = 0 To 49
                    usrFormSize(shtCount).strFormName = .Rows(shtCount)("FormName").ToString()
                    ' fncNumericConvert maps DBNull or bad text to 0, and CShort throws if a
                    ' stored size lies outside the Short range.
                    usrFormSize(shtCount).shtWidth = CShort(fncNumericConvert(.Rows(shtCount)("Width")))
                    usrFormSize(shtCount).shtHeight = CShort(fncNumericConvert(.Rows(shtCount)("Height")))
                    ' The stored integer is the FormWindowState value: 0 Normal, 1 Minimized, 2
                    ' Maximized.
                    usrFormSize(shtCount).eFormWindowState = _
                          CInt(fncNumericConvert(.Rows(shtCount)("WindowState")))
                Next shtCount
            End With

        End Using

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     FormSize情報の書き込み </summary>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basFormSizeWrite()
        Dim strFileName As String
        Dim dset As New DataSet("FormSize")
        Dim dtbl As New DataTable
        Dim shtCount As Short
        Dim stmWriter As StreamWriter

        strFileName = strApplicationDataFolder & "\FormSize.Xml"

        'データテーブルを作る************************
        subFormSizeDataTableSet(dset, dtbl)

        'データテーブルの内容********************
        With dtbl
            ' All 50 slots are written, including empty ones, so the file keeps the fixed row
            ' count that fncFormSizeRead expects.
            For shtCount = 0 To 49
                .Rows.Add(.NewRow)
                .Rows(shtCount).Item("FormName") = usrFormSize(shtCount).strFormName
                .Rows(shtCount).Item("Width") = usrFormSize(shtCount).shtWidth
                .Rows(shtCount).Item("Height") = usrFormSize(shtCount).shtHeight
                .Rows(shtCount).Item("WindowState") = usrFormSize(shtCount).eFormWindowState
            Next
        End With

        'データテーブルの内容を書き込む**************
        stmWriter = New StreamWriter(strFileName, False, Encoding.Default)
        Try
            dset.WriteXml(stmWriter, XmlWriteMode.WriteSchema)
        Finally
            If stmWriter IsNot Nothing Then
                stmWriter.Dispose()
            End If
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Size情報セット </summary>
    ''' <param name="frm">
    '''     [in]  セットするフォーム名 </param>
    ''' <param name="shtSavePosition">
    '''     [in]  セットする場所 </param>
    ''' <param name="strSaveName">
    '''     [in]  セットする名前 </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basFormSizeMemorySave(ByRef frm As Form, _
                ByVal shtSavePosition As Short, ByVal strSaveName As String)

        ' A negative position means take the first free slot. Under VB string comparison an
        ' uninitialised Nothing name also equals an empty string and counts as free. When all 50
        ' slots are named, the position stays negative.
        If shtSavePosition < 0 Then
            For shtIndex As Short = 0 To 49
                If usrFormSize(shtIndex).strFormName = "" Then
                    shtSavePosition = shtIndex
                    Exit For
                End If
            Next shtIndex
        End If

        '登録場所がない
        If shtSavePosition < 0 Then
            MessageBox.Show("フォームサイズ保存場所がありません", _
                        "SizeSave", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '記録
        With usrFormSize(shtSavePosition)
            ' With -1, a name already saved gets another slot instead of overwriting the old one.
            ' fncFormSizeRecovery uses only the first slot with a matching name.
            .strFormName = strSaveName
            ' CShort throws OverflowException for a size above 32767.
            .shtWidth = CShort(frm.Width)
            .shtHeight = CShort(frm.Height)
            ' A minimized form is recorded as Normal, so it is not later restored minimized.
            If frm.WindowState = FormWindowState.Minimized Then
                .eFormWindowState = FormWindowState.Normal
            Else
                .eFormWindowState = frm.WindowState
            End If
        End With

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     セーブされているFormSizeで、フォームを正常表示する </summary>
    ''' <param name="strProcessName">
    '''     [in] フォーム名 </param>
    ''' <param name="frm">
    '''     [in/out]  正常表示したいフォーム </param>
    ''' <returns>
    '''     SizeSaveが見つかった場所 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncFormSizeRecovery(ByVal strProcessName As String, ByRef frm As Form) _
            As Short

        Dim shtSavePosition As Short    ' SizeSaveOK時は「Size」ｾｰﾌﾞ場所、NG時は「－１」

        shtSavePosition = -1

        'レストアサイズがないか記録場所をサーチ
        For shtIndex As Short = 0 To 49
            ' The first slot whose name matches wins. WindowState is applied before the size, and
            ' the saved size is used only for Normal, so a maximized form keeps its default normal
            ' bounds.
            If usrFormSize(shtIndex).strFormName = strProcessName Then
                With usrFormSize(shtIndex)
                    frm.WindowState = .eFormWindowState
                    If .eFormWindowState = FormWindowState.Normal Then
                        frm.Width = CInt(.shtWidth)
                        frm.Height = CInt(.shtHeight)
                    End If
                End With
                shtSavePosition = shtIndex
                Exit For
            End If
        Next shtIndex

        '記録がなかったら通常表示
        If shtSavePosition < 0 Then
            ' Without a saved entry, the form is forced to Normal.
            frm.WindowState = FormWindowState.Normal
        End If

        frm.Activate()

        ' Returns the slot index, or -1 when nothing was saved under strProcessName.
        Return shtSavePosition

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォームを開く処理。開いていたらアクティブにする </summary>
    ''' <param name="strSizeName">
    '''     [in] register name </param>
    ''' <param name="frm">
    '''     [in/out] form object </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basSelectFormActive(ByRef frm As Form, Optional ByVal strSizeName As String = "")
        ' A form that is already open is set back to Normal and brought forward. A form that is
        ' not open gets its saved size and state first, but only when strSizeName is non-empty.
        If fncFormIsLoad(frm) Then
            frm.WindowState = FormWindowState.Normal
            frm.Activate()
        Else
            If strSizeName.Length Then
                fncFormSizeRecovery(strSizeName, frm)
            End If
        End If
        ' Show runs in both branches, so an open but hidden form becomes visible again.
        frm.Show()
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Formがロードされているのか </summary>
    ''' <param name="frm">
    '''     [in] フォーム </param>
    ''' <returns>
    '''     True:ロードされている False:ロードされていない </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncFormIsLoad(ByRef frm As Form) As Boolean

        Dim blnStatus As Boolean

        blnStatus = False

        ' Reference comparison against every open form; the loop keeps going after a match, but
        ' the result is the same.
        For Each check As Form In System.Windows.Forms.Application.OpenForms
            If check Is frm Then
                blnStatus = True
            End If
        Next

        Return blnStatus

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Formがロードされている時Closeする </summary>
    ''' <param name="frm">
    '''     [in/out] クローズするフォーム </param>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncLoadingFormClose(ByRef frm As Form) As Boolean

        Dim blnStatus As Boolean

        ' The open check happens before Close, so the return value tells whether a close was
        ' requested.
        blnStatus = fncFormIsLoad(frm)
        If blnStatus Then
            frm.Close()
        End If

        Return blnStatus

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     ロードされているChildFormをクローズする </summary>
    ''' <param name="frm">
    '''     [in] フォーム </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basChildFormClose(ByVal frm As Form)

        ' OpenForms is copied into an ArrayList first, because closing a form removes it from
        ' Application.OpenForms, which would break enumeration of the live collection. Every open
        ' form except frm is closed and disposed, whether or not it is an MDI child.
        For Each fm As Form In New ArrayList(Application.OpenForms)
            If fm IsNot frm Then
                fm.Close()
                fm.Dispose()
            End If
        Next fm
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     役職者名生成 </summary>
    ''' <param name="varPostName">
    '''     [in]  職名 </param>
    ''' <param name="varOfficial">
    '''     [in]  職務名 </param>
    ''' <param name="varChageName">
    '''     [in]  氏名 </param>
    ''' <returns>
    '''     生成された文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncPostNameCreate(ByVal varPostName As Object, ByVal varOfficial As Object, _
            ByVal varChageName As Object) As String
        ' Each part is normalised, so Nothing, DBNull and the word Null become empty; the parts
        ' are joined with single spaces and the result is trimmed. Inner spaces are not collapsed,
        ' so A, an empty part and C give A, two spaces, C.
        fncPostNameCreate = Trim(fncStringConvert(fncStringConvert(varPostName) & " " & _
            fncStringConvert(varOfficial) & " " & fncStringConvert(varChageName)))
    End Function


#End Region

#Region "F関数・Sub   Npgsql関係"

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     サーバーへの接続オープン </summary>
    ''' <param name="strServer">
    '''     [in] サーバー名 </param>
    ''' <param name="strDbName">
    '''     [in] データーベース名 </param>
    ''' <param name="strUserName">
    '''     [in] ユーザー名 </param>
    ''' <param name="strPassword">
    '''     [in] パスワード </param>
    ''' <returns>
    '''     Connectionオブジェクト </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function pglCnn(ByVal strServer As String, _
                            ByVal strDbName As String, _
                            ByVal strUserName As String, _
                            ByVal strPassword As String) _
                                As NpgsqlConnection

        Dim Cn As NpgsqlConnection
        Dim pgEx As NpgsqlException
        Dim strConnectionString As String

        Cn = New NpgsqlConnection

        Try
            ' Port 5432 and a 60-second timeout are fixed, and the server, user, password and
            ' database values are inserted into the connection string as given.
            strConnectionString = "Server=" & strServer & _
                            ";Port=5432;User Id=" & strUserName & _
                            ";Password=" & strPassword & _
                            ";Timeout=60;Database=" & strDbName & ";"
            Cn.ConnectionString = strConnectionString

            ' Open sits inside the Try, so a refused login or an unreachable server is reported
            ' here.
            Cn.Open()

        Catch ex As NpgsqlException
            ' Only NpgsqlException is handled. The message is shown and the unopened connection is
            ' still returned, so callers must check its State; other exception types propagate.
            pgEx = ex
            ' The cursor is reset before the message box, here and in the other Npgsql handlers,
            ' so the box is not shown under a wait cursor.
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "Connection:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)

        End Try

        Return Cn
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     サーバーへのコネクションクローズ </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub pglDisconnect(ByRef pgCn As NpgsqlConnection)
        Try

            ' Errors from Close are shown in a message box and not rethrown.
            pgCn.Close()

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "Close:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)

        End Try

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     トランザクション開始 </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub pglBeginTransaction(ByRef pgCn As NpgsqlConnection)
        Try

            ' Serializable isolation. The transaction is kept in the module field rather than
            ' returned, which is where commit and rollback look for it; on failure npgTrans keeps
            ' its previous value.
            npgTrans = pgCn.BeginTransaction(IsolationLevel.Serializable)

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "BeginTransaction:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     コミット </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub pglCommitTransaction(ByRef pgCn As NpgsqlConnection)
        Try
            ' Commit is skipped when no transaction was started, and pgCn itself is not used.
            If npgTrans IsNot Nothing Then
                npgTrans.Commit()
            End If

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "Commit:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
        Finally
            ' Cleared even when Commit fails, so a later commit or rollback does nothing until a
            ' new transaction begins.
            npgTrans = Nothing
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     ロールバック </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub pglRollbackTransaction(ByRef pgCn As NpgsqlConnection)
        Try

            ' Rollback is skipped when no transaction is held, and pgCn is not used.
            If npgTrans IsNot Nothing Then
                npgTrans.Rollback()
            End If

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "Rollback:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
        Finally
            ' Cleared in every case, matching the commit path.
            npgTrans = Nothing
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     検索データ獲得 </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' <param name="strSelectSQL">
    '''     [in] Select文（末尾に";"を入れる） </param>
    ''' <param name="strTableName">
    '''     [in] 取得したデータのテーブル名 </param>
    ''' <param name="npgDataAdapter">
    '''     [in/out] 取得したデータのデータアダプター </param>
    ''' <param name="npgDataSet">
    '''     [in/out] 取得したデータのデータセット </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub pglCursorOpen(ByRef pgCn As NpgsqlConnection, _
                                ByVal strSelectSQL As String, _
                                ByVal strTableName As String, _
                                ByRef npgDataAdapter As NpgsqlDataAdapter, _
                                ByRef npgDataSet As DataSet)
        Try

            With npgDataAdapter

                .SelectCommand = New NpgsqlCommand
                With .SelectCommand
                    .CommandText() = 1
                    .CommandText = strSelectSQL
                    .Connection = pgCn
                End With
            End With

            ' Every table in npgDataSet is removed before filling, so the data set holds only this
            ' query's result and callers can read it as Tables(0).
            npgDataSet.Tables.Clear()
            npgDataAdapter.Fill(npgDataSet, strTableName)

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(pgEx.ToString, _
                            "CursorOpen:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
            ' On a query error, an empty table with the requested name is added, so code that
            ' reads Tables(0) or Tables(strTableName) afterwards finds a table with no rows
            ' instead of failing.
            If Not npgDataSet.Tables.Contains(strTableName) Then
                npgDataSet.Tables.Add(strTableName)
            End If
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Excute実行 </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' <param name="strSQL">
    '''     [in] SQL文 （末尾に";"を入れる） </param>
    ''' <returns>
    '''     True:エラー False:正常終了 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function pglExcute(ByRef pgCn As NpgsqlConnection, _
                                ByVal strSQL As String) As Boolean ' CeckOK

        ' The result is inverted: False means the statement ran, True means it failed.
        pglExcute = False
        Try
            Using npgCommand As NpgsqlCommand = New NpgsqlCommand(strSQL, pgCn)
                ' The affected-row count is discarded, so an UPDATE that matches no rows still
                ' returns False.
                npgCommand.ExecuteNonQuery()
            End Using

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            ' The SQL text, not the exception detail, goes in the message body, and the server
            ' message goes in the title.
            MessageBox.Show(strSQL, _
                            "Execute:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
            pglExcute = True
        End Try

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     SQL実行文 集約関数データ獲得 </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' <param name="strSQL">
    '''     [in] SQL文 （末尾に";"を入れる） </param>
    ''' <returns>
    '''     値の取得箇所の値 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function pglExcuteScalar(ByRef pgCn As NpgsqlConnection, _
                                ByVal strSQL As String) _
                                 As String ' CeckOK

        ' Starts as empty text, which is also the result when the query returns no row or fails.
        pglExcuteScalar = ""
        Try
            Using npgCommand As NpgsqlCommand = New NpgsqlCommand(strSQL, pgCn)
                Dim obj As Object
                obj = npgCommand.ExecuteScalar()
                ' ExecuteScalar gives Nothing for no rows. A SQL NULL arrives as DBNull, whose
                ' ToString is empty, so both reach callers as an empty string that
                ' fncNumericConvert turns into 0.
                If obj Is Nothing = False Then
                    pglExcuteScalar = obj.ToString()
                End If
            End Using

        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException

            pgEx = ex
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, _
                            "ExecuteScalar:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)
        End Try
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     SQL実行文 集約関数データ獲得 </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' <param name="strSQL">
    '''     [in] SQL文 （末尾に";"を入れる） </param>
    ''' ---------------------------------------------------------------------------------------
    Public Function pglExcuteScalarLine(ByRef pgCn As NpgsqlConnection, _
                                    ByVal strSQL As String) As String() ' CeckOK

        Dim shtIndex As Short
        ' A one-element array holding Nothing is returned when no row is read or the query fails.
        ' Callers get an array in every handled case but cannot assume it has one element per
        ' column.
        Dim strDataArray() As String = New String() {Nothing} ' ##ADD 2010.01.20

        'StringArrayをメンバでした場合のエラーに対応
        ' ユニット毎に一つのエラーとする為
        ' ##ADD s t a r t 2010.01.20
        Try
            Using npgCommand As NpgsqlCommand = New NpgsqlCommand(strSQL, pgCn)
                Using reader As NpgsqlDataReader = npgCommand.ExecuteReader
                    With reader
                        ' Only the first row is used.
                        If .Read() Then
                            ' ReDim sizes the array to the column count, replacing the one-element
                            ' placeholder.
                            ReDim strDataArray(.FieldCount - 1)
                            For shtIndex = 0 To .FieldCount - 1
                                ' Each column is converted with ToString, so a NULL column becomes
                                ' empty text.
                                strDataArray(shtIndex) = reader.Item(shtIndex).ToString
                            Next shtIndex
                        End If
                    End With
                End Using
            End Using
        Catch ex As NpgsqlException
            Dim pgEx As NpgsqlException
            pgEx = ex

            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, _
                            "ExecuteScalarLine:" & pgEx.BaseMessage, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Hand)

        End Try
        ' ##ADD e n d 2010.01.20

        Return strDataArray

    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     DBへ渡すデータ作成 </summary>
    ''' <param name="strDataType">
    '''     [in] データタイプ </param>
    ''' <param name="objValue">
    '''     [in] 値 </param>
    ''' <returns>
    '''     DB用データ </returns>
    ''' ---------------------------------------------------------------------------------------
    Private Function fncDatabaseFieldValue(ByVal strDataType As String, _
                                ByVal objValue As Object) As Object

        ' Chooses the SQL literal form from the .NET type name of the value or column. Strings are
        ' quoted by fncDatabaseString, DateTime gets date and time from fncDatabaseDate(1, ...),
        ' numbers become a Decimal that the caller concatenates, and Boolean becomes True, False
        ' or Null.
        Select Case strDataType
            Case "String"
                Return fncDatabaseString(objValue)                        'VarChar
            Case "DateTime"
                Return fncDatabaseDate(1, objValue)                       'TimeStamp
            Case "Int16", "Int32", "Int64", "Single", "Double", "Decimal"
                Return fncNumericConvert(objValue)
            Case "Boolean"
                If IsDBNull(objValue) OrElse IsNothing(objValue) Then Return "Null"
                Return IIf(CBool(objValue), "True", "False")
            Case Else
                ' Any other type name is shown in a message box and Nothing is returned, which
                ' concatenates as empty text into the caller's SQL.
                MessageBox.Show(strDataType)
        End Select

        Return Nothing
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     レコードのコピー </summary>
    ''' <param name="pgCn">
    '''     [in] Connection Object </param>
    ''' <param name="strSourceTable">
    '''     [in] テーブル名 </param>
    ''' <param name="strPrimaryKeyName">
    '''     [in] プライマリーキーのフィールド名 </param>
    ''' <param name="objPrimaryOriginalValue">
    '''     [in] 旧番号 </param>
    ''' <param name="objPrimaryNewValue">
    '''     [in] 新番号 </param>
    ''' <returns>
    '''     True:エラー False:正常終了 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseRecordCopy(ByRef pgCn As NpgsqlConnection, _
            ByVal strSourceTable As String, ByVal strPrimaryKeyName As String, _
            ByVal objPrimaryOriginalValue As Object, _
            ByVal objPrimaryNewValue As Object) As Boolean

        Dim strSQL(1) As String
        Dim shtRowIndex As Short
        Dim shtColumnIndex As Short

        ' Stays False when the source key finds no rows, so copying nothing is not reported as an
        ' error.
        fncDatabaseRecordCopy = False

        'コピー元のレコードを獲得
        Using Dtset As New DataSet
            Using NpgDataAdapter As New NpgsqlDataAdapter

                'コピー元のレコードのSQL
                strSQL(0) = "SELECT * FROM " & strSourceTable & " WHERE " & _
                    strPrimaryKeyName & "=" & _
                    fncDatabaseFieldValue(objPrimaryOriginalValue.GetType().Name, objPrimaryOriginalValue) & _
                    ";"
                ' The original key becomes a literal chosen by its own runtime type name: an
                ' Integer key 5 gives =5 and a String key gives a quoted literal. The rows end up
                ' in Dtset.Tables(0), because pglCursorOpen clears the data set first.
                pglCursorOpen(pgCn, strSQL(0), strSourceTable, NpgDataAdapter, Dtset)

                'コピー元のレコードから新番号で作成するSQLを生成する
                With Dtset.Tables(0)
                    ' Each source row becomes one INSERT, and the column list comes from the
                    ' result set, so every column of the table is copied.
                    For shtRowIndex = 0 To .Rows.Count - 1

                        strSQL(0) = ""
                        strSQL(1) = ""

                        For shtColumnIndex = 0 To .Columns.Count - 1

                            ' A Short used as a condition: a comma precedes every column after the
                            ' first.
                            If shtColumnIndex Then
                                strSQL(0) = strSQL(0) & ","
                                strSQL(1) = strSQL(1) & ","
                            End If
                            strSQL(0) = strSQL(0) & .Columns(shtColumnIndex).ColumnName.ToString
                            ' Case-insensitive match on the key column; its value is replaced by
                            ' the new key, formatted according to the column's type.
                            If .Columns(shtColumnIndex).ColumnName.ToString.ToUpper = strPrimaryKeyName.ToUpper Then
                                strSQL(1) = strSQL(1) & fncDatabaseFieldValue(.Columns(shtColumnIndex).DataType.Name, objPrimaryNewValue)
                            Else
                                strSQL(1) = strSQL(1) & fncDatabaseFieldValue(.Columns(shtColumnIndex).DataType.Name, .Rows(shtRowIndex).Item(shtColumnIndex))
                            End If
                        Next

                        ' Column names are inserted unquoted, as the SELECT returned them.
                        strSQL(0) = "INSERT INTO " & strSourceTable & "( " & strSQL(0) & ") VALUES (" & strSQL(1) & ");"
                        ' pglExcute returns True on failure, and that becomes this function's
                        ' result. The loop stops at the first failed insert, and earlier inserts
                        ' stay unless the caller's transaction is rolled back.
                        fncDatabaseRecordCopy = pglExcute(pgCn, strSQL(0))

                        If fncDatabaseRecordCopy Then Exit For

                    Next shtRowIndex
                End With

            End Using
        End Using

    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォーマットしたデータを返す </summary>
    ''' <param name="intMode">
    '''     [in] 0:年月日 1:年月日時分秒</param>
    ''' <param name="varData">
    '''     [in] データ </param>
    ''' <returns>
    '''     DBへ入力するための文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseDate(ByVal intMode As Integer, _
                            ByVal varData As Object) As String
        ' Non-date input, including Nothing, DBNull and empty text, becomes the bare keyword Null,
        ' unquoted so it can be concatenated straight into SQL.
        If IsDate(varData) Then
            If intMode Then
                ' A nonzero mode adds the time in 24-hour form. In a .NET custom format, the slash
                ' stands for the current culture's date separator.
                fncDatabaseDate = "'" & CDate(varData).ToString("yyyy/MM/dd HH:mm:ss") & "'"
            Else
                fncDatabaseDate = "'" & CDate(varData).ToString("yyyy/MM/dd") & "'"
            End If
        Else
            fncDatabaseDate = "Null"
        End If
    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     strDatabaseInvalidCharacter Check </summary>
    ''' <param name="varText">
    '''     [in] Chack Text </param>
    ''' <returns>
    '''     True:存在する False:存在しない </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseInvalidCharacterCheck(ByVal varText As Object) As Boolean

        Dim strText As String
        Dim shtCount As Short
        Dim shtLast As Short

        strText = fncStringConvert(varText)
        shtCount = 0

        ' GetLength(0) is 6, so every row of the table is checked here, unlike in the loops
        ' bounded by Rank.
        For shtLast = 0 To strDatabaseInvalidCharacter.GetLength(0) - 1
            ' Adds one for each raw character found at least once; only whether the sum is nonzero
            ' matters.
            shtCount += IIf(strText.IndexOf(strDatabaseInvalidCharacter(shtLast, 0)) < 0, 0, 1)
        Next shtLast

        Return IIf(shtCount, True, False)

    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Database Insert用になるようにInvalidCaracterを変換する </summary>
    ''' <param name="blnMode">
    '''     [in] True:追加（Databseから） False:削除（Database用に） </param>
    ''' <param name="varText">
    '''     [in] 変換元 </param>
    ''' <returns>
    '''     変換後の文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseInvalidStringConvert(ByVal blnMode As Boolean, _
            ByVal varText As Object) As String

        Dim strText As String
        Dim shtCount As Short

        strText = fncStringConvert(varText)

        ' True reverses the escaping, from column 1 back to column 0. Only rows 0 and 1 are
        ' visited because Rank - 1 is 1, so only backslash and apostrophe are affected.
        If blnMode Then
            For shtCount = 0 To strDatabaseInvalidCharacter.Rank - 1
                strText = Replace(strText, strDatabaseInvalidCharacter(shtCount, 1), _
                    strDatabaseInvalidCharacter(shtCount, 0))
            Next shtCount
            Return strText
        Else
            If strText.Length Then
                ' Backslash is escaped before the apostrophe, so the backslash added in front of
                ' an apostrophe is not doubled again. The text a'b becomes a\'b inside single
                ' quotes.
                For shtCount = 0 To strDatabaseInvalidCharacter.Rank - 1
                    strText = Replace(strText, strDatabaseInvalidCharacter(shtCount, 0), _
                        strDatabaseInvalidCharacter(shtCount, 1))
                Next
                Return "'" & strText & "'"
            Else
                ' Empty text becomes the unquoted keyword Null.
                Return "Null"
            End If
        End If

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Databaseへ渡す文字列をフォーマットする </summary>
    ''' <param name="varText">
    '''     [in] 文字列 </param>
    ''' <param name="blnSpace">
    '''     [in] Trim指定 </param>
    ''' <returns>
    '''     フォーマット後の文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseString(ByVal varText As Object, _
                            Optional ByVal blnSpace As Boolean = False) As String

        If IsDBNull(varText) OrElse IsNothing(varText) Then
            fncDatabaseString = ""
        Else
            fncDatabaseString = varText.ToString
        End If

        ' By default the text is trimmed, and the words Null and Empty become empty through
        ' fncStringConvert; with blnSpace True the text is kept as given.
        If Not blnSpace Then fncDatabaseString = fncStringConvert(fncDatabaseString)
        If fncDatabaseString.Length Then
            ' Apostrophes are doubled and the text is quoted, so it's becomes 'it''s'. Empty text
            ' yields the unquoted keyword Null.
            Return "'" & fncDatabaseString.Replace("'", "''") & "'"
        Else
            Return "Null"
        End If

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     会社情報の読み込み </summary>
    ''' <param name="Cnn">
    '''     [in] Connection Object </param>
    ''' <returns>
    '''     True:存在しない False:存在する </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncCompanyRead(ByRef Cnn As NpgsqlConnection) As Boolean

        Dim dtblDate As New DataTable
        Dim dadaDate As NpgsqlDataAdapter
        Dim strSQL As String

        strSQL = "SELECT * FROM T_Company;"
        dadaDate = New NpgsqlDataAdapter(strSQL, Cnn)
        ' Fill has no error handling here, so a query failure throws to the caller. The parameter
        ' Cnn shadows the module field of the same name.
        dadaDate.Fill(dtblDate)
        If dtblDate.Rows.Count Then
            ' Only the first row of T_Company is used.
            With dtblDate.Rows(0)
                usrCompany.strName = .Item("Name").ToString
                usrCompany.strAddress1 = .Item("Address1").ToString
                usrCompany.strAddress2 = .Item("Address2").ToString
                usrCompany.strZipCode = .Item("ZipCode").ToString
                usrCompany.strTelNo = .Item("TelNo").ToString
                usrCompany.strFaxNo = .Item("FaxNo").ToString
                usrCompany.strBankName = .Item("BankName").ToString
                ' CShort on a NULL column throws, so the numeric company columns must hold values.
                usrCompany.shtBankClass = CShort(.Item("BankClass"))
                usrCompany.strBankCode = .Item("BankCode").ToString
                ' Missing or invalid start and end dates fall back to today.
                usrCompany.dteStartDate = IIf(IsDate(.Item("StartDate")), .Item("StartDate"), Date.Today)
                usrCompany.dteEndDate = IIf(IsDate(.Item("EndDate")), .Item("EndDate"), Date.Today)
                usrCompany.shtTaxRound = CShort(.Item("TaxRound"))
                usrCompany.shtDemandDay = CShort(.Item("DemandDay"))
                usrCompany.shtTaxInput = CShort(.Item("TaxInput"))
                usrCompany.shtSalesSlipInputMode = CShort(.Item("SalesSlipInputMode"))
                usrCompany.shtStockItemInputMode = CShort(.Item("StockItemInputMode"))
            End With

            ' The result is inverted: False means a company row was found.
            fncCompanyRead = False
        Else
            usrCompany.strName = ""
            usrCompany.strAddress1 = ""
            usrCompany.strAddress2 = ""
            usrCompany.strZipCode = ""
            usrCompany.strTelNo = ""
            usrCompany.strFaxNo = ""
            usrCompany.strBankName = ""
            usrCompany.shtBankClass = 0
            usrCompany.strBankCode = ""
            usrCompany.shtTaxInput = 0
            usrCompany.shtSalesSlipInputMode = 0
            usrCompany.shtStockItemInputMode = 0
            usrCompany.dteStartDate = Now()
            usrCompany.dteEndDate = Now()
            usrCompany.shtTaxRound = 0
            ' Defaults when the table is empty: demand day 20, rounding mode 0 and the current
            ' time for both dates; the function then returns True.
            usrCompany.shtDemandDay = 20
            fncCompanyRead = True
        End If
        dtblDate = Nothing
        dadaDate = Nothing
    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Backgroundカラー関連 </summary>
    ''' <param name="frm">
    '''     [in] Chack form </param>
    ''' <param name="strCommand">
    '''     [in] コマンド(Delete:赤色 Warning:赤茶Nomal:元色に戻す) </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basFormColorChange(ByVal frm As Form, ByVal strCommand As String)
        ' Delete sets red, the second case sets magenta, and any other command restores
        ' colBackColor.
        Select Case strCommand
            Case "Delete"
                frm.BackColor = Color.Red

            Case "Waning"
                frm.BackColor = Color.Magenta
            Case Else
                frm.BackColor = colBackColor
        End Select
        ' DoEvents lets the form repaint in the new colour before the caller continues with longer
        ' work on the UI thread.
        My.Application.DoEvents()

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     次のユーザーコードを獲得 </summary>
    ''' <param name="strUserClass">
    '''     [in] T_User型式 </param>
    ''' <returns>
    '''     次のコード </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncNextUserCodeGet(ByVal strUserClass As String) As String

        Dim shtNextCode As Integer
        Dim strSelect As String

        ' Reads the characters after the class prefix as a number, only from codes that start with
        ' the prefix, and takes the highest.
        strSelect = "SELECT MAX(to_number(SUBSTR(UserCode," & _
            CStr(Len(strUserClass) + 1) & ",10),'999999999')) AS MaxCode " & _
            "FROM T_User " & _
            "Where SUBSTR(UserCode,1," & Len(strUserClass) & ")=" & _
            fncDatabaseString(strUserClass) & ";"
        ' An empty result, meaning no codes exist for this class yet, becomes 0, so the first code
        ' is 1.
        shtNextCode = fncNumericConvert(pglExcuteScalar(Cnn, strSelect)) + 1
        ' Values above 999 return an empty string, so at most 999 codes exist per class.
        If shtNextCode > 999 Then
            Return ""
        Else
            ' Adding 10000 and keeping the last four digits zero-pads the number: prefix A with a
            ' maximum of 12 gives 13 and then A0013.
            Return strUserClass & Right(CStr(10000 + shtNextCode), 4)
        End If

    End Function                                    ' 次の番号

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     Primary Key文の次の番号を取得する </summary>
    ''' <param name="Cn">
    '''     [in] コネクション </param>
    ''' <param name="strTableName">
    '''     [in] テーブル名 </param>
    ''' <param name="strPrimaryKeyField">
    '''     [in] プライマリーキーフィールド名 </param>
    ''' <returns>
    '''     次の番号 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncPrimaryKeyNextCodeGet(ByVal Cn As NpgsqlConnection, _
        ByVal strTableName As String, ByVal strPrimaryKeyField As String) As Integer

        Dim strSQL As String

        strSQL = "SELECT MAX(" & strPrimaryKeyField & ") AS MaxCode FROM " & _
            strTableName & ";"

        ' MAX over an empty table is NULL, which arrives as empty text and becomes 0, so the first
        ' key is 1.
        Return fncNumericConvert(pglExcuteScalar(Cn, strSQL)) + 1

    End Function

    Private Function subValueToString(ByVal objValue As Object) As String

        Dim strWork As String

        strWork = fncStringConvert(objValue)
        ' Zero counts as no key, just like empty text, so a numeric key of 0 and an empty string
        ' are treated alike.
        Select Case strWork
            Case "", "0"
                Return ""
            Case Else
                Return strWork
        End Select

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     プライマリキー変更時の重複入力チェック </summary>
    ''' <param name="strTableName">
    '''     [in] テーブル名 </param>
    ''' <param name="strPrimaryKeyField">
    '''     [in] プライマリーキーのフィールド名 </param>
    ''' <param name="strFieldType">
    '''     [in] フィールドの型式("String" or "Interger") </param>
    ''' <param name="objThisKeyValue">
    '''     [in] 変更後のキー </param>
    ''' <param name="objRecordKeyValue">
    '''     [in] レコードのキー </param>
    ''' <returns>
    '''     True：NG False：OK </returns>
    ''' <history>   
    '''     ver 4.00    2009.12.14  キーがからの時のエラー処理を追加
    ''' </history>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncPrimaryKeyEntryCheck(ByVal strTableName As String, ByVal strPrimaryKeyField As String, _
            ByVal strFieldType As String, ByVal objThisKeyValue As Object, ByVal objRecordKeyValue As Object) As Boolean

        Dim shtResult As Short
        Dim strSQL As String
        Dim strRecode As String
        Dim strKeyValue As String

        ' String keys become quoted literals, or Null when empty. Any other type goes through
        ' fncNumericConvert, so an empty key becomes 0, and the Decimal is stored as text for both
        ' the comparison and the SQL.
        If strFieldType = "String" Then
            strRecode = fncDatabaseString(subValueToString(objRecordKeyValue))
            strKeyValue = fncDatabaseString(subValueToString(objThisKeyValue))
        Else
            strRecode = fncNumericConvert(subValueToString(objRecordKeyValue))
            strKeyValue = fncNumericConvert(subValueToString(objThisKeyValue))
        End If

        strSQL = "SELECT Count(" & strPrimaryKeyField & ") As RowsCount FROM " & _
            strTableName & " WHERE " & strPrimaryKeyField & "=" & strKeyValue & ";"
        ' Counts the existing rows that already hold the new key.
        shtResult = fncNumericConvert(pglExcuteScalar(Cnn, strSQL))

        ' ADD s t a r t 2009.12.17
        ' キーがからだった時外に投げる
        If subValueToString(objRecordKeyValue).Length = 0 Then
            ' For a record that has no key yet, any existing row with the new key is a duplicate.
            Return IIf(shtResult, True, False)
        End If
        ' ADD e n d 2009.12.17

        If strRecode = strKeyValue Then
            ' Key unchanged: the record itself accounts for one match, so only a count of 2 or
            ' more is a duplicate. Editing record 5 without changing its key counts 1 and returns
            ' False.
            If shtResult < 2 Then
                Return False
            End If
        Else
            ' Key changed: any existing row with the new key is a duplicate, so changing 5 to 7
            ' while 7 exists counts 1 and returns True.
            If shtResult = 0 Then
                Return False
            End If
        End If

        Return True
    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     文字色設定 </summary>
    ''' <param name="objValue">
    '''     [in] チェックする値 </param>
    ''' <returns>
    '''     セットする色 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncTextColorGet(ByVal objValue As Object) As System.Drawing.Color

        ' Non-numeric values count as 0 and stay black.
        Return If(fncNumericConvert(objValue) < 0, Color.Red, Color.Black)

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     システム全体のロックコントロール
    ''' </summary>
    ''' <param name="Cn">
    '''     [in] コネクション </param>
    ''' <param name="strProcess">
    '''     [in] プロセス </param>
    ''' <returns>
    '''     DbError：エラー "":正常 </returns>
    ''' <history>   
    '''     ver 6.23    2013.01.16  "Login"のコントロールを追加
    ''' </history> 
    ''' ---------------------------------------------------------------------------------------
    Public Function fncSystemLockControl(ByVal Cn As NpgsqlConnection, _
            ByVal strProcess As String) As String

        Dim blnError As Boolean
        Dim strSQL As String                ' ##ADD 2010.02.23
        ' An empty result means success. A non-empty one is either a message naming another
        ' computer or DbError.
        fncSystemLockControl = ""            ' 2010.02.23 OK

        blnError = False
        ' All cases run inside one transaction, so the exclusive table lock taken below is held
        ' until the commit or rollback at the end.
        pglBeginTransaction(Cn)

        ' SystemLock and Login share T_Process: a SystemLock row from any computer blocks logins,
        ' and any row from another computer blocks a SystemLock.
        Select Case strProcess
            Case "SystemLock"

                ' ACCESS EXCLUSIVE makes competing lock and login requests on T_Process wait for
                ' this transaction.
                pglExcute(Cn, "LOCK TABLE T_Process IN ACCESS EXCLUSIVE MODE;")
                strSQL = "SELECT ComputerName FROM T_Process " & _
                         "WHERE ComputerName<>" & _
                         fncDatabaseString(strComputerName) & ";"
                ' Only the first computer name returned is reported.
                fncSystemLockControl = pglExcuteScalar(Cn, strSQL)
                If fncSystemLockControl.Length Then
                    ' A blocking computer is reported as text, but blnError stays False, so the
                    ' transaction still commits, which releases the table lock.
                    fncSystemLockControl = fncSystemLockControl & "が使用中。ロックできません"
                Else
                    strSQL = "INSERT INTO T_Process(ComputerName, ProcessName) " & _
                                     "VALUES (" & _
                                    fncDatabaseString(strComputerName) & ", " & _
                                    fncDatabaseString("SystemLock") & ");"
                    blnError = pglExcute(Cn, strSQL)
                End If

            Case "SystemUnLock"

                pglExcute(Cn, "LOCK TABLE T_Process IN ACCESS EXCLUSIVE MODE;")
                ' Removes every SystemLock row, whichever computer wrote it.
                blnError = pglExcute(Cn, "DELETE FROM T_Process " & _
                "WHERE ProcessName='SystemLock';")

            Case "Login"            ' ADD 2013.01.16

                pglExcute(Cn, "LOCK TABLE T_Process IN ACCESS EXCLUSIVE MODE;")
                ' Any SystemLock row, including one written by this computer, blocks a login.
                fncSystemLockControl = pglExcuteScalar(Cn, "SELECT ComputerName FROM T_Process " & _
                            "WHERE ProcessName='SystemLock';")
                If fncSystemLockControl.Length Then
                    fncSystemLockControl = fncSystemLockControl & "がロックしています"
                Else
                    strSQL = "INSERT INTO T_Process(ComputerName, ProcessName) " & _
                                     "VALUES (" & _
                                    fncDatabaseString(strComputerName) & ", " & _
                                    fncDatabaseString("Login") & ");"
                    blnError = pglExcute(Cn, strSQL)
                End If

            Case "Logout"
                ' Deletes every row for this computer, both its Login entry and any SystemLock
                ' entry; this case takes no table lock.
                strSQL = "DELETE FROM T_Process " & "WHERE ComputerName=" & _
                 fncDatabaseString(strComputerName) & ";"

                blnError = pglExcute(Cn, strSQL)

        End Select

        ' A failed insert or delete rolls back and replaces any text with DbError.
        If blnError Then
            pglRollbackTransaction(Cn)
            fncSystemLockControl = "DbError"
        Else
            pglCommitTransaction(Cn)
        End If

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     レコードロックコントロール </summary>
    ''' <param name="Cn">
    '''     [in] コネクション </param>
    ''' <param name="strProcess">
    '''     [in] プロセス </param>
    ''' <param name="strLockTable">
    '''     [in] ロックするテーブル名 </param>
    ''' <param name="strPrimaryFieldName">
    '''     [in] プライマリーキーのフィールド名 </param>
    ''' <param name="strPrimaryFieldType">
    '''     [in] プライマリーキーのフィールドタイプ(Numeric/String) </param>
    ''' <param name="objThisKey">
    '''     [in] 現在のレコードのプライマリーキー </param>
    ''' <param name="objNextKey">
    '''     [in] 検索するレコードのプライマリーキー </param>
    ''' <returns>
    '''     LockしているコンピューターNameか"DbError"または""(正常終了) </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncRecordLockControl(ByVal Cn As NpgsqlConnection, _
            ByVal strProcess As String, ByVal strLockTable As String, _
            Optional ByVal strPrimaryFieldName As String = "", _
            Optional ByVal strPrimaryFieldType As String = "", _
            Optional ByVal objThisKey As Object = Nothing, _
            Optional ByVal objNextKey As Object = Nothing) As String

        Dim blnError As Boolean
        Dim strSQL As String
        Dim strPrimaryKey(1) As String
        Dim dblKeyValue As Decimal                  ' PrimaryKeyの保管
        Dim strLockUser As String

        fncRecordLockControl = ""                   ' 2010.02.23 OK

        blnError = False

        Select Case strPrimaryFieldType
            Case "Numeric"
                ' For numeric keys, 0 or non-numeric input becomes an empty string, so a zero key
                ' means no record; otherwise the key text is inserted unquoted into the SQL.
                dblKeyValue = fncNumericConvert(objThisKey)

                objThisKey = IIf(CBool(dblKeyValue), dblKeyValue.ToString, "")

                dblKeyValue = fncNumericConvert(objNextKey)
                objNextKey = IIf(CBool(dblKeyValue), dblKeyValue.ToString, "")

                strPrimaryKey(0) = objThisKey.ToString
                strPrimaryKey(1) = objNextKey.ToString

            Case "String"

                ' String keys become quoted literals, or the keyword Null when empty. Passing that
                ' through fncStringConvert turns Null back into empty text, so strPrimaryKey is
                ' empty when no key was given.
                objThisKey = fncDatabaseString(objThisKey)
                objNextKey = fncDatabaseString(objNextKey)

                strPrimaryKey(0) = fncStringConvert(objThisKey)
                strPrimaryKey(1) = fncStringConvert(objNextKey)

        End Select

        ' Read moves a per-record lock from the current record to the next one, Write locks the
        ' whole table, and Close releases the current record; other process names change nothing.
        Select Case strProcess
            Case "Read"
                '前のレコードと現在のレコードのキーが同じならスキップ
                If objNextKey = objThisKey Then
                    ' Moving to the same record changes no lock.
                    Exit Function
                End If

                '次のレコードのロックをチェックする
                If strPrimaryKey(1).Length Then
                    ' FOR UPDATE row-locks the target record while its LockUser is read. In
                    ' PostgreSQL that row lock lasts only until the surrounding transaction ends,
                    ' and this function does not start one.
                    strSQL = "SELECT LockUser FROM " & strLockTable & " Where " & strPrimaryFieldName & _
                        " = " & objNextKey & " FOR UPDATE;"
                    strLockUser = pglExcuteScalar(Cn, strSQL)
                    ' A record held by another computer is refused. An empty LockUser or this
                    ' computer's own name lets it be claimed.
                    If strLockUser.Length AndAlso strLockUser <> strComputerName Then
                        fncRecordLockControl = "「" & strLockUser & "」がロックしています"
                        blnError = True
                    Else
                        strSQL = "UPDATE " & strLockTable & " SET LockUser = " & _
                            fncDatabaseString(strComputerName) & " Where " & strPrimaryFieldName & _
                            " = " & objNextKey & ";"

                        blnError = pglExcute(Cn, strSQL)
                    End If
                End If

                ' 0レコード検索時繰り返しを避ける
                ' 前のレコード（今のレコード）のクリア
                If blnError = 0 AndAlso strPrimaryKey(0).Length Then
                    ' After the new record is claimed, the previous record's LockUser is cleared,
                    ' so moving from A to B locks B and releases A; on refusal A stays locked.
                    strSQL = "UPDATE " & strLockTable & " SET LockUser = Null" & _
                        " Where " & strPrimaryFieldName & _
                        " = " & objThisKey & ";"

                    blnError = pglExcute(Cn, strSQL)
                End If

            Case "Write"
                ' Write takes an exclusive lock on the whole table instead of a single record,
                ' held until the caller's transaction ends.
                blnError = pglExcute(Cn, "LOCK TABLE " & strLockTable & " IN ACCESS EXCLUSIVE MODE;")

            Case "Close"
                '最後のレコードのロックをチェックする
                If strPrimaryKey(0).Length Then
                    ' Close releases only the current record.
                    strSQL = "UPDATE " & strLockTable & " SET LockUser = Null" & _
                        " Where " & strPrimaryFieldName & _
                        " = " & objThisKey & ";"

                    blnError = pglExcute(Cn, strSQL)
                End If
        End Select

        ' DbError is set only when no lock message is already present, so a refusal keeps its
        ' message.
        If blnError AndAlso fncRecordLockControl = "" Then
            fncRecordLockControl = "DbError"
        End If

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     消費税計算 </summary>
    ''' <param name="shtTaxMode">
    '''     [in] モード(1:外税のから内税に 0:内税から外税に) </param>
    ''' <param name="shtRoundMode">
    '''     [in] 丸め方(0:四捨五入 1:切り捨て 2:切り上げ </param>
    ''' <param name="sngTaxPercen">
    '''     [in] 消費税率 </param>
    ''' <param name="lngMoney">
    '''     [in]  金額 </param>
    ''' <returns>
    '''     消費税金額 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncUsedTax(ByVal shtTaxMode As Short, ByVal shtRoundMode As Short, _
            ByVal sngTaxPercen As Single, ByVal lngMoney As Long) As Long

        Dim decMoney As Decimal

        ' A nonzero mode extracts the tax contained in a tax-included amount: 1080 at 0.08 gives
        ' 1080 - 1000 = 80.
        If shtTaxMode Then
            decMoney = lngMoney - (lngMoney / (1 + CDec(sngTaxPercen)))
            Select Case shtRoundMode
                Case 1
                    ' Case 1 truncates toward zero.
                    fncUsedTax = CLng(Fix(decMoney))
                Case 2
                    fncUsedTax = fncRoundValue(decMoney, 2)
                Case 0
                    ' Case 0 rounds half away from zero. A rounding mode other than 0, 1 or 2
                    ' leaves the result at 0.
                    fncUsedTax = Fix(decMoney + IIf(decMoney < 0, -0.5, 0.5))
            End Select
        Else
            ' Zero mode computes the tax to add: the amount times the rate as a Single product,
            ' rounded by fncRoundValue. For example, 1005 at 0.08 is about 80.4, which gives 80
            ' for modes 0 and 1 and 81 for mode 2.
            fncUsedTax = fncRoundValue(lngMoney * sngTaxPercen, shtRoundMode)
        End If
    End Function


    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     参照TABLEデータからレコードコピーを作成するSQLを獲得する
    ''' </summary>
    ''' <param name="dstTable">
    '''     [in/out] 参照TABLEデータ </param>
    ''' <param name="shtTableRowsIndex">
    '''     [in] 参照index </param>
    ''' <param name="strPrimaryKeyField">
    '''     [in] PrimaryKeyField </param>
    ''' <param name="strAppendKeyValue">
    '''     [in] 追加するkey </param>
    ''' <returns>
    '''    Insert行のSQL </returns>
    ''' <history>   
    '''     ver 4.00    2013.10.26  bug Nullで登録されているカラムの時、コピーできなかった誤処理を訂正
    ''' </history>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDatabaseTableCopySQL(ByRef dstTable As System.Data.DataTable, _
        ByVal shtTableRowsIndex As Short, ByVal strPrimaryKeyField As String, _
        ByVal strAppendKeyValue As String) As String()

        Dim strColumnName As String
        Dim shtColumn As Short
        ' Element 0 collects the column list and element 1 the values list for one INSERT; the
        ' caller puts them into the statement.
        Dim strInsert() As String = {"", ""}

        ' Arrays are reference types, so assigning the array before the loop still returns it
        ' filled.
        fncDatabaseTableCopySQL = strInsert

        With dstTable
            For shtColumn = 0 To .Columns.Count - 1
                strColumnName = .Columns(shtColumn).ColumnName
                strInsert(0) = strInsert(0) & IIf(strInsert(0).Length, ", ", "") & strColumnName
                strInsert(1) = strInsert(1) & IIf(strInsert(1).Length, ", ", "")
                ' The column's .NET type chooses the literal: strings are quoted, dates are
                ' written date-only, and everything else is written as raw text.
                Select Case UCase(.Columns(shtColumn).DataType.ToString)
                    Case "SYSTEM.STRING"

                        ' The key column is matched case-insensitively, and its value is replaced
                        ' by strAppendKeyValue.
                        If strColumnName.ToLower = strPrimaryKeyField.ToLower Then
                            strInsert(1) = strInsert(1) & fncDatabaseString(strAppendKeyValue)
                        Else
                            strInsert(1) = strInsert(1) & fncDatabaseString(.Rows(shtTableRowsIndex).Item(shtColumn))
                        End If

                    Case "SYSTEM.DATETIME"

                        If strColumnName.ToLower = strPrimaryKeyField.ToLower Then
                            strInsert(1) = strInsert(1) & fncDatabaseDate(0, strAppendKeyValue)
                        Else
                            ' DateTime columns are written date-only through fncDatabaseDate(0,
                            ' ...), so any time part of the source is not copied, and NULL becomes
                            ' Null.
                            strInsert(1) = strInsert(1) & fncDatabaseDate(0, .Rows(shtTableRowsIndex).Item(shtColumn))
                        End If

                    Case Else

                        If strColumnName.ToLower = strPrimaryKeyField.ToLower Then
                            strInsert(1) = strInsert(1) & strAppendKeyValue
                        Else
                            ' Other types are written unquoted with ToString, and DBNull as Null;
                            ' Boolean values appear as True or False.
                            strInsert(1) = strInsert(1) & IIf(IsDBNull(.Rows(shtTableRowsIndex).Item(shtColumn)), "Null", .Rows(shtTableRowsIndex).Item(shtColumn).ToString)
                        End If
                End Select
            Next shtColumn
        End With

    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     ファイル名に使えない文字のチェック </summary>
    ''' <param name="strFileName">
    '''     [in] ファイル名 </param>
    ''' <returns>
    '''     True:使えない文字がある False:ない </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncInvalidFileNameCheck(ByVal strFileName As String) As Boolean

        Dim charInvalid() As Char = Path.GetInvalidFileNameChars()

        ' Any character from Path.GetInvalidFileNameChars, such as a path separator, makes the
        ' result True.
        If strFileName.IndexOfAny(charInvalid) < 0 Then
            Return False
        End If

        Return True
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォルダのコピー </summary>
    ''' <param name="stSourcePath">
    '''     [in] コピー元フォルダ </param>
    ''' <param name="stDestPath">
    '''     [in] コピー先フォルダ </param>
    ''' <param name="bOverwrite">
    '''     [in] True:上書きする </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basCopyDirectory(ByVal stSourcePath As String, ByVal stDestPath As String, _
            ByVal bOverwrite As Boolean)

        ' A missing source folder is ignored without error.
        If Not Directory.Exists(stSourcePath) Then
            Exit Sub
        End If

        ' コピー先のフォルダがなければ作る
        If Not Directory.Exists(stDestPath) Then
            ' A newly created folder gets the source folder's attributes. bOverwrite is then
            ' forced on, so the new folder and its subfolders are filled completely.
            Directory.CreateDirectory(stDestPath)
            File.SetAttributes(stDestPath, File.GetAttributes(stSourcePath))
            bOverwrite = True
        End If

        ' ファイルのコピー
        If bOverwrite Then
            For Each stCopyFrom As String In Directory.GetFiles(stSourcePath)
                Dim stCopyTo As String = Path.Combine(stDestPath, Path.GetFileName(stCopyFrom))
                ' Overwrite mode replaces existing files.
                File.Copy(stCopyFrom, stCopyTo, True)
            Next
        Else
            For Each stCopyFrom As String In Directory.GetFiles(stSourcePath)
                Dim stCopyTo As String = Path.Combine(stDestPath, Path.GetFileName(stCopyFrom))
                ' Otherwise only files missing at the destination are copied, and existing files
                ' keep their content.
                If Not File.Exists(stCopyTo) Then
                    File.Copy(stCopyFrom, stCopyTo, False)
                End If
            Next
        End If

        ' サブフォルダのコピー
        For Each stCopyFrom As String In Directory.GetDirectories(stSourcePath)
            Dim stCopyTo As String = Path.Combine(stDestPath, Path.GetFileName(stCopyFrom))
            ' The recursion passes the possibly forced bOverwrite flag down into each subfolder.
            basCopyDirectory(stCopyFrom, stCopyTo, bOverwrite)
        Next

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     ファイルを開くダイアログ </summary>
    ''' <param name="strCaption">
    '''     [in] タイトル </param>
    ''' <param name="strStartFileName">
    '''     [in] 初期ファイル名 </param>
    ''' <param name="strFilter">
    '''     [in] フィルター </param>
    ''' <param name="blnMultiSelect">
    '''     [in] 複数選択 </param>
    ''' <returns>
    '''     選択されたファイル名(タブ区切り) </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncOpenFileDialog(ByVal strCaption As String, ByVal strStartFileName As String, _
            ByVal strFilter As String, Optional ByVal blnMultiSelect As Boolean = False) As String

        Dim ofd As OpenFileDialog
        Dim strFileNames As String = ""

        ofd = New OpenFileDialog
        ofd.Title = strCaption
        ' A start path supplies both the initial folder and the suggested file name; without one,
        ' the dialog starts at the root of drive C.
        If strStartFileName.Length Then
            ofd.InitialDirectory = Path.GetDirectoryName(strStartFileName)
            ofd.FileName = Path.GetFileName(strStartFileName)
        Else
            ofd.InitialDirectory = "C:\"
            ofd.FileName = ""
        End If
        ofd.Filter = strFilter
        ' FilterIndex is 1-based, so the second filter pair in strFilter is selected first.
        ofd.FilterIndex = 2
        ofd.RestoreDirectory = True
        ofd.Multiselect = blnMultiSelect

        If ofd.ShowDialog() = DialogResult.OK Then
            For Each strFile As String In ofd.FileNames
                ' Selected paths are joined with tabs, so two files give the first path, a tab,
                ' then the second. Cancelling returns an empty string.
                strFileNames &= IIf(strFileNames.Length, vbTab, "") & strFile
            Next
        End If

        ofd.Dispose()
        Return strFileNames
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォルダ選択ダイアログ </summary>
    ''' <param name="strCaption">
    '''     [in] 説明 </param>
    ''' <param name="strStartFolder">
    '''     [in] 初期フォルダ </param>
    ''' <returns>
    '''     選択されたフォルダ </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncOpenFolderDialog(ByVal strCaption As String, ByVal strStartFolder As String) As String

        Dim fbd As New FolderBrowserDialog

        fbd.Description = strCaption
        ' The Desktop root keeps the whole tree browsable, while SelectedPath preselects
        ' strStartFolder or drive C.
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        If strStartFolder.Length Then
            fbd.SelectedPath = strStartFolder
        Else
            fbd.SelectedPath = "C:"
        End If
        fbd.ShowNewFolderButton = True

        If fbd.ShowDialog() = DialogResult.OK Then
            ' A trailing backslash is removed, so a drive root returns as C: without the
            ' backslash, like other folders that have none.
            Return IIf(fbd.SelectedPath.Last = "\", _
                fbd.SelectedPath.Substring(0, fbd.SelectedPath.Length - 1), fbd.SelectedPath)
        End If

        Return ""
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     郵便番号検索 </summary>
    ''' <param name="shtMode">
    '''     [in] 0:ZipKeyで検索 それ以外:郵便番号で検索 </param>
    ''' <param name="objCode">
    '''     [in] 検索するコード </param>
    ''' <returns>
    '''     郵便番号と住所 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncZipCodeSearch(ByVal shtMode As Short, ByVal objCode As Object) As String()

        ' The two empty strings remain the result when the postal code search finds nothing.
        Dim strResult() As String = {"", ""}
        Dim strSQL As String
        Dim strSelectSQL As String

        ' Mode 0 looks up one ZipKey; any other mode searches by postal code and may ask the user
        ' to choose.
        Select Case shtMode
            Case 0
                strSQL = "SELECT ZipCode, Address FROM Q_ZipList Where ZipKey=" & fncNumericConvert(objCode).ToString & ";"
                ' The result is whatever pglExcuteScalarLine returns: the postal code and address,
                ' or a single Nothing element when no row matches.
                strResult = pglExcuteScalarLine(Cnn, strSQL)

            Case Else
                Using npgDataAdapter As New NpgsqlDataAdapter
                    Using dset As New DataSet

                        strSelectSQL = "SELECT ZipCode, Address FROM Q_ZipList WHERE ZipCode=" & _
                            fncDatabaseString(objCode)
                        ' The table is named T_Zip, but pglCursorOpen clears the data set, so it
                        ' is read back as Tables(0).
                        pglCursorOpen(Cnn, strSelectSQL, "T_Zip", npgDataAdapter, dset)

                        With dset.Tables(0)
                            Select Case .Rows.Count
                                ' One match fills the two-element result, and no match leaves it
                                ' as two empty strings.
                                Case 1
                                    strResult(0) = .Rows(0)("ZipCode").ToString
                                    strResult(1) = .Rows(0)("Address").ToString
                                Case 0
                                Case Else
                                    ' 複数ある時は一覧から選択する
                                    Using frm As Form = New frmList
                                        ' The form's Tag carries a caption and a WHERE condition,
                                        ' separated by a tab.
                                        frm.Tag = "郵便番号" & vbTab & "ZipCode = " & fncDatabaseString(objCode)
                                        frm.ShowDialog()
                                    End Using
                                    ' A non-empty strCodeSearch after the dialog closes is read as
                                    ' the chosen ZipKey and looked up.
                                    If strCodeSearch.Length Then
                                        strSelectSQL = "SELECT ZipCode, Address FROM Q_ZipList Where ZipKey=" & _
                                            fncNumericConvert(strCodeSearch).ToString & ";"
                                        strResult = pglExcuteScalarLine(Cnn, strSelectSQL)
                                    End If
                            End Select
                        End With

                    End Using
                End Using
        End Select

        Return strResult
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     登録日、更新日の表示 </summary>
    ''' <param name="lbl">
    '''     [in/out] 表示するラベル </param>
    ''' <param name="objEntry">
    '''     [in] 登録日 </param>
    ''' <param name="objUpdate">
    '''     [in] 更新日 </param>
    ''' <param name="strSeparater">
    '''     [in] 区切り文字 </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basEntryDateRefresh(ByRef lbl As Label, ByVal objEntry As Object, _
            ByVal objUpdate As Object, ByVal strSeparater As String)

        Dim strDate(1) As String

        ' fncDateConvert filters out DBNull, non-dates and values before its cutoff, so CDate is
        ' reached only with a usable date.
        If fncDateConvert(objEntry).Length Then
            strDate(0) = CDate(objEntry).ToShortDateString
        Else
            ' Ten spaces stand in for a missing date so the two halves of the label keep their
            ' positions.
            strDate(0) = New String(" "c, 10)
        End If

        If fncDateConvert(objUpdate).Length Then
            strDate(1) = CDate(objUpdate).ToShortDateString
        Else
            strDate(1) = New String(" "c, 10)
        End If

        With lbl
            ' Dates use the current culture's short date format, and strSeparater is placed
            ' between the entry and update parts.
            .Text = "登録日:" & strDate(0) & strSeparater & "更新日:" & strDate(1)
        End With

    End Sub

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォルダのアクセス権をEveryoneフルコントロールに設定する </summary>
    ''' <param name="strFolder">
    '''     [in] フォルダ </param>
    ''' <returns>
    '''     エラーメッセージ ""：正常 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncDirectoryAccessRuleSet(ByVal strFolder As String) As String

        Dim dirInfo As New DirectoryInfo(strFolder)
        Dim strMessage As String = ""

        Try
            Dim accessRule As FileSystemAccessRule
            Dim dirSecurity As DirectorySecurity = dirInfo.GetAccessControl()

            ' Adds an Allow rule that gives FullControl to the Everyone account, inherited by
            ' subfolders and files. Existing rules stay in place.
            accessRule = New FileSystemAccessRule("Everyone", FileSystemRights.FullControl, _
                InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
                PropagationFlags.None, AccessControlType.Allow)
            dirSecurity.AddAccessRule(accessRule)
            dirInfo.SetAccessControl(dirSecurity)

        Catch ex As Exception
            ' Any exception raised inside the Try is returned as its message; an empty string
            ' means the rule was applied.
            strMessage = ex.Message
        End Try

        Return strMessage
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     全てのスペース（半角・全角）を削除する </summary>
    ''' <param name="objValue">
    '''     [in] 文字列 </param>
    ''' <returns>
    '''     スペース削除後の文字列 </returns>
    ''' ---------------------------------------------------------------------------------------
    Public Function fncAllSpaceDelete(ByVal objValue As Object) As String

        ' fncStringConvert first maps Nothing, DBNull, Null and Empty to empty text. Half-width
        ' spaces are removed here and full-width spaces on the next line.
        Dim strValue As String = fncStringConvert(objValue).Replace(" ", "")

        Return strValue.Replace("　", "")
    End Function

    ''' ---------------------------------------------------------------------------------------
    ''' <summary>
    '''     コンボボックスにアイテムをセットする </summary>
    ''' <param name="cbo">
    '''     [in/out] コンボボックス </param>
    ''' <param name="shtIndex">
    '''     [in] 選択するインデックス </param>
    ''' <param name="strItem">
    '''     [in] アイテム </param>
    ''' ---------------------------------------------------------------------------------------
    Public Sub basComboboxItemSet(ByRef cbo As ComboBox, ByVal shtIndex As Short, _
            ByVal ParamArray strItem() As String)

        Dim shtCount As Short

        With cbo
            ' Existing items are replaced. A shtIndex of -1 leaves nothing selected, and an index
            ' outside the new items throws.
            .Items.Clear()
            For shtCount = 0 To strItem.Length - 1
                .Items.Add(strItem(shtCount))
            Next shtCount
            .SelectedIndex = shtIndex
        End With

    End Sub

#End Region

End Module

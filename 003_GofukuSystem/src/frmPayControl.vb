''' <summary>
''' Tracks what is owed and paid to one payee, either a supplier or an expense payee depending on
''' shtUserMode, in a grid where each non-fixed column is one T_PayControl record and each row is
''' one field. Entering a code looks up the payee, and subSQL loads its records ordered by stock
''' date and derives the balance rows. Cell events then validate edits and rerun the per-column
''' calculations. Any edit sets blnDataChanged, and subDataSave asks the user and rewrites all of
''' the payee's records in one transaction before the code changes, the mode changes, a report is
''' printed or the form closes. A set of holiday routines moves a computed bank transfer date
''' forward past weekends and Japanese public holidays.
''' </summary>
Public Class frmPayControl

    ' ######################################################################################################
    ' Name     : frmPayControl
    ' Comment  : 支払管理
    ' History  : 2009/07/01 - 作成
    ' ######################################################################################################

    '####################################################################################################
    '   定数定義
    '####################################################################################################
    Private clsCtl As New clsControlEnabel
    ''' <summary>
    ''' Caption shared by every message box on this form, and also passed to the grid error helper.
    ''' </summary>
    Private strMessageCaption As String = "支払管理"
    ''' <summary>
    ''' Table name passed to pglCursorOpen when the records are read; subUpdateMaster writes the
    ''' same table.
    ''' </summary>
    Private Const cntLockTable As String = "T_PayControl"
    Private Const cntLockKey As String = "Code"
    ''' <summary>
    ''' Returned by fncFormSizeRecovery at load and handed back to basFormSizeMemorySave on close,
    ''' so the window size is stored under the same slot.
    ''' </summary>
    Private shtFormIndex As Int16                       ' フォームインデックス
    ''' <summary>
    ''' Column tag store filled at load; fncCurrentCellValueGet and basCurrentCellValueError read it
    ''' to get and report the value being edited.
    ''' </summary>
    Private usrGrid As clsDataView.usrSplitColumnsTag   ' GRID抜出用データ保管場所
    ''' <summary>
    ''' Set by any wired control change or real grid edit, and cleared after a load or a successful
    ''' save; subDataSave only prompts while it is True.
    ''' </summary>
    Private blnDataChanged As Boolean = False           '　データ更新有りフラグ 
    ''' <summary>
    ''' State shared by the grid handlers: AfterCellChange records the focused cell and its starting
    ''' value, Grid_EditerValidated compares against it, BeforeCellChange sets blnEditerLeaveEvent
    ''' when a value is rejected, and Editer_Enter sets blnMouseDownEvent.
    ''' </summary>
    Private usrKsGridFluge As clsDataView.usrKsGridEventTag
    ''' <summary>
    ''' Helper that clears the grid and reads and reports cell values during validation.
    ''' </summary>
    Private clsList As New clsDataView

    Private objPrimaryKey As Object                     '　Primaryレコードのファイル上位置
    Private clsSearch As New clsSearch
    ''' <summary>
    ''' Both payee records are filled by the same fncSupplierSearch call; shtUserMode decides which
    ''' one is used.
    ''' </summary>
    Private usrSupplier As clsSearch.usrSupplierTag     ' 仕入先情報
    Private usrCostly As clsSearch.usrSupplierTag       ' 経費先情報
    ''' <summary>
    ''' Also written as the Class column of T_PayControl, so supplier and expense records that share
    ''' a code stay apart; frmList and the print dialog receive it too.
    ''' </summary>
    Private shtUserMode As Int16                        ' 末端画面モード0=仕入先/1=経費先
    ''' <summary>
    ''' Payment terms of the loaded payee, copied from usrSupplier or usrCostly by subPayUserSearch;
    ''' shtCollectSite and shtCollectDay drive the transfer date and shtBankPaidCharge drives the
    ''' fee bearer in subBankPayCalculation.
    ''' </summary>
    Private Structure usrPayInfoTag
        Dim shtCode As Int16
        Dim strName As String
        Dim shtCollectSite As Int16
        Dim shtCollectDay As Int16
        Dim shtBankPaidCharge As Int16
        Dim shtPromissoryNote As Int16
    End Structure
    Private usrPayInfo As usrPayInfoTag             ' 支払い先情報


    '####################################################################################################
    '   イベントメソッド
    '####################################################################################################
    Private Sub subFormControlEventsAdd(ByRef objForm As Object)
        ' Walks the control tree and attaches a change handler to each input control. GroupBox,
        ' TabControl and TabPage are searched recursively; controls inside any other container
        ' type are not reached. Grid editor leave and check events go to Grid_EditerValidated,
        ' which only flags a real value change.
        Dim ctlControl As Object
        For Each ctlControl In objForm.Controls
            If TypeOf ctlControl Is InputEx.InputEx Then
                AddHandler CType(ctlControl, InputEx.InputEx).inpExTextCganged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is TextBox Then
                AddHandler CType(ctlControl, TextBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is CheckBox Then
                AddHandler CType(ctlControl, CheckBox).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is ComboBox Then
                AddHandler CType(ctlControl, ComboBox).TextChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is RadioButton Then
                AddHandler CType(ctlControl, RadioButton).CheckedChanged, AddressOf Control_TextChanged
            ElseIf TypeOf ctlControl Is KamoyaSolutions.KsGrid.KsGrid Then
                AddHandler CType(ctlControl, KamoyaSolutions.KsGrid.KsGrid).Editer_Leave, AddressOf Grid_EditerValidated
                AddHandler CType(ctlControl, KamoyaSolutions.KsGrid.KsGrid).Editer_CheckedChanged, AddressOf Grid_EditerValidated
            ElseIf TypeOf ctlControl Is GroupBox Or TypeOf ctlControl Is TabControl Or TypeOf ctlControl Is TabPage Then
                ' The container itself is passed in, and its Controls collection is walked the
                ' same way.
                Call subFormControlEventsAdd(ctlControl)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Any change event from a wired control marks the form as changed. This handler cannot tell a
    ''' user edit from one made by code, so code that fills controls clears blnDataChanged
    ''' afterwards.
    ''' </summary>
    Private Sub Control_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        '　データ更新！！！
        blnDataChanged = True
    End Sub
    ''' <summary>
    ''' Compares the value that AfterCellChange recorded for the cell, as a string, with the cell's
    ''' current value. Only a difference sets the form flag and blnDataChangeFluge, and Editer_Leave
    ''' needs the latter before it recalculates. Typing "1000" over "1000" leaves both flags
    ''' unchanged.
    ''' </summary>
    Private Sub Grid_EditerValidated(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As KamoyaSolutions.KsGrid.CellTypes)
        '　データ更新！！！
        If usrKsGridFluge.strCellValue <> fncStringConvert(ksgList.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value) Then
            blnDataChanged = True
            usrKsGridFluge.blnDataChangeFluge = True
        End If
    End Sub
    ''' <summary>
    ''' Steps dteDate by intMode days (1 forward, -1 back) until ktHolidayName gives no name, so
    ''' Saturdays, Sundays, public holidays and substitute holidays are all skipped. Example: a
    ''' Saturday with intMode 1 moves to Sunday, then to Monday, and stops there unless that Monday
    ''' is itself a holiday.
    ''' </summary>
    Private Function subBankOpenDateGet( _
        ByVal dteDate As DateTime, _
        ByVal intMode As Integer _
        ) As DateTime
        ' Any non-empty seed makes the loop test the original date at least once.
        Dim strWork As String = "xxxxxx"

        ' An unset String returned by ktHolidayName compares equal to "" in VB, so an ordinary
        ' weekday also ends the loop.
        While strWork <> ""
            strWork = ktHolidayName(dteDate)
            If strWork <> "" Then dteDate = DateAdd("d", intMode, dteDate)
        End While
        subBankOpenDateGet = dteDate
    End Function
    ''' <summary>
    ''' Returns the holiday name from prv祝日 when there is one. Otherwise, a Monday whose previous
    ''' day was a holiday gets "振替休日" from the cutoff onward, and a plain Sunday or Saturday gets
    ''' its day name. Any other day leaves strAns unset.
    ''' </summary>
    Private Function ktHolidayName(ByVal 日付 As Date) As String     '祝日件名 関数
        'プロシージャ概要====================================================
        '　　機　能：日付より祝日名を返します。
        '　　概　要：日付部分のみ考慮します。
        '　　渡り値：string 祝日のNameです
        '#####################################################################
        '#####################################################################
        '　　関数名  ：ktHolidayName
        '
        '　　機能　  　　　　　　　　　　入力（引数，他)
        '　　日付より祝日名を返します。　(date)日付
        '
        '　　機能　　　　　　　はい　　　 (string) 祝日 ("", "振替休日", "国民の休日")
        '　　休日ではありません　　　　　　　いいえ
        '----------------------------------------------------------------------
        '------- 変数定義
        Dim strHoliday As String                '祝日名
        Dim dteDate As DateTime                 '計算 日付
        Dim strAns As String                    '関数 戻り値
        ' DateSerial drops the time of day, so equality tests against date literals in prv祝日 match
        ' exactly.
        dteDate = DateSerial(日付.Year, 日付.Month, 日付.Day)
        '
        strHoliday = prv祝日(dteDate)
        If strHoliday = "" Then            '祝日は ？ 
            ' With Sunday as day 1 by default, a Monday is checked against the day before it,
            ' which is a Sunday; that Sunday being a holiday makes the Monday a substitute
            ' holiday.
            If Weekday(dteDate) = vbMonday Then    '　　**　月曜日は
                If dteDate >= #4/12/1973# Then
                    strHoliday = prv祝日(DateAdd("d", -1, dteDate))    '　　　　　１日前が祝日であれば，
                    If strHoliday <> "" Then             '　　　　　'MEMO　flag = 1
                        strAns = "振替休日"
                    Else    '　　　　　それ以外は，
                        strAns = ""
                    End If
                Else    ' 1973年4月12日以前であれば，
                    strAns = ""
                End If
            ElseIf Weekday(日付) = vbSunday Then    '　　**　日祝日は
                strAns = "日曜日"
            ElseIf Weekday(日付) = vbSaturday Then    '　　**　土祝日は
                strAns = "土曜日"
            End If
        Else
            strAns = strHoliday

        End If
        ktHolidayName = strAns
    End Function

    ''' <summary>
    ''' Gives the holiday name for a date, chosen by month. It uses fixed days, the nth Monday of a
    ''' month, the equinox days from prv春分日 and prv秋分日, and single dated events; an empty string
    ''' means no holiday.
    ''' </summary>
    Private Function prv祝日(ByVal 日付 As Date) As String     '祝日 関数
        'プロシージャ概要====================================================
        '　　機　能：日付より祝日名を返します。
        '　　概　要：日付部分のみ考慮します。
        '　　渡り値：string 祝日のNameです
        '
        ' 　　関数名  ：prv祝日
        'Microsoft VB6.0に関数「SYS祝日」を新規に追加し，関数定義を行う。
        '
        '　　機能　  　　　　　　　　　　入力（引数，他)
        '　　日付より祝日名を返します。　(date)日付
        '
        '　　機能　　　　　　　はい　　　 (string) 祝日 ("", "振替休日", "国民の休日")
        '　　休日ではありません　　　　　　　いいえ
        '
        '　処理条件
        '　　>　指定日付が祝日であれば，祝日名をかえします。
        '　　使用関数  ：prv春分日，prv秋分日
        '

        '------- 変数定義
        Dim intYear As Integer     '計算 年
        Dim intMonth As Integer     '計算 月
        Dim intDay As Integer     '計算 日
        Dim intDaya As Integer     '計算 日
        Dim strKey As String     '計算 キー
        Dim strAns As String = ""     '関数 戻り値
        intYear = 日付.Year    '年取り出し
        intMonth = 日付.Month    '月取り出し
        intDay = 日付.Day    '日取り出し

        ' Dates before this cutoff match no holiday; the empty Then branch leaves strAns as "".
        If 日付 < #7/20/1948# Then
        Else
            Select Case intMonth
                Case 1
                    If intDay = 1 Then
                        strAns = "元日" '-- 元日 (1/1)
                    ElseIf intYear >= 2000 Then '-- 成人の日( 2000 年～)(１月第２月曜日)
                        ' strKey joins the week-of-month number ((day - 1) \ 7) + 1 with Weekday
                        ' (Sunday = 1, Monday = 2), so "22" means the second Monday. Example: the
                        ' 10th falling on a Monday gives (9 \ 7) + 1 = 2 and weekday 2, so the key
                        ' is "22".
                        strKey = CStr(((intDay - 1) \ 7) + 1) & CStr((Weekday(日付)))
                        If strKey = "22" Then
                            strAns = "成人の日"
                        End If
                    ElseIf intDay = 15 Then '-- 成人の日(～1999 年)(1/15)
                        strAns = "成人の日"
                    End If
                Case 2
                    If intDay = 11 Then
                        If intYear >= 1967 Then '-- 建国記念の日(2/11)
                            strAns = "建国記念の日"
                        End If
                    ElseIf 日付 = #2/24/1989# Then
                        strAns = "昭和天皇の大喪の礼"
                    End If
                Case 3
                    ' prv春分日 returns 99 outside its year range, and no day equals 99, so no
                    ' equinox holiday is produced there.
                    If intDay = prv春分日(intYear) Then '-- 春分の日
                        strAns = "春分の日"
                    End If
                Case 4
                    If intDay = 29 Then '-- 4月29日
                        If intYear >= 2007 Then
                            strAns = "昭和の日"
                        ElseIf intYear >= 1989 Then
                            strAns = "みどりの日"
                        Else
                            strAns = "天皇誕生日"
                        End If
                    ElseIf 日付 = #4/10/1959# Then
                        strAns = "皇太子明仁親王の結婚の儀"
                    End If
                Case 5
                    If intDay = 3 Then '-- 憲法記念日 (5/3)
                        strAns = "憲法記念日"
                    ElseIf intDay = 4 Then '-- みどりの日 (5/4 ( 2007 年～）,5/3,5/4（1986 年～2006 年）)
                        If intYear >= 2007 Then
                            strAns = "みどりの日"
                        ElseIf intYear >= 1986 Then ' 5/3,5/4
                            ' The 4th lies between the 3rd and the 5th. In the years of this
                            ' branch it counts as 国民の休日 when Weekday is above 2, that is, on any
                            ' day from Tuesday to Saturday.
                            If Weekday(日付) > 2 Then
                                strAns = "国民の休日"
                            End If
                        End If
                    ElseIf intDay = 5 Then '-- こどもの日 (5/5)
                        strAns = "こどもの日"
                    ElseIf intDay = 6 Then '-- 振替休日  ( 2007 年～）
                        If intYear >= 2007 Then
                            ' In the years of this branch, the 6th is a substitute holiday on a
                            ' Tuesday or a Wednesday, which is when the 4th or the 3rd fell on a
                            ' Sunday.
                            Select Case Weekday(日付)
                                Case vbTuesday, vbWednesday
                                    strAns = "振替休日"
                            End Select
                        End If
                    End If
                Case 6
                    If 日付 = #6/9/1993# Then
                        strAns = "皇太子徳仁親王の結婚の儀"
                    End If
                Case 7
                    If intYear >= 2003 Then '-- 海の日(７月第3月曜日)
                        ' "32" is the third Monday, using the same key as in January.
                        strKey = CStr(((intDay - 1) \ 7) + 1) & CStr((Weekday(日付)))
                        If strKey = "32" Then
                            strAns = "海の日"
                        End If
                    ElseIf intYear >= 1996 Then
                        If intDay = 20 Then
                            strAns = "海の日"
                        End If
                    End If
                Case 9
                    ' Computed once and reused for the check on the Tuesday before the equinox.
                    intDaya = prv秋分日(intYear)
                    If intDay = intDaya Then '-- 秋分の日
                        strAns = "秋分の日"
                    ElseIf intYear >= 2003 Then '-- 敬老の日(９月第3月曜日)
                        strKey = CStr(((intDay - 1) \ 7) + 1) & CStr((Weekday(日付)))
                        If strKey = "32" Then
                            strAns = "敬老の日"
                        ElseIf Weekday(日付) = vbTuesday Then
                            If intDay = intDaya - 1 Then
                                strAns = "国民の休日"
                            End If
                        End If
                    ElseIf intYear >= 1966 Then
                        If intDay = 15 Then
                            strAns = "敬老の日"
                        End If
                    End If
                Case 10
                    If intYear >= 2000 Then '-- 体育の日 (10月第2月曜日)
                        strKey = CStr(((intDay - 1) \ 7) + 1) & CStr((Weekday(日付)))
                        If strKey = "22" Then
                            strAns = "体育の日"
                        End If
                    ElseIf intYear >= 1966 Then
                        If intDay = 10 Then '-- 体育の日 (10/10)
                            strAns = "体育の日"
                        End If
                    End If
                Case 11
                    If intDay = 3 Then  '-- 文化の日(11/3)
                        strAns = "文化の日"
                    ElseIf intDay = 23 Then  '-- 勤労感謝の日(11/23)
                        strAns = "勤労感謝の日"
                    ElseIf 日付 = #11/12/1990# Then
                        strAns = "即位礼正殿の儀"
                    End If
                Case 12
                    If intDay = 23 Then
                        If intYear >= 1989 Then
                            strAns = "天皇誕生日"
                        End If
                    End If
            End Select
        End If
        prv祝日 = strAns

    End Function
    ''' <summary>
    ''' Gives the March equinox day as a whole number. The formula is a linear term of 0.242194 days
    ''' per year counted from 1980, minus a leap-year correction by whole fours. Example for 年 =
    ''' 2010: 20.8431 + 0.242194 × 30 = 28.1089, Fix(30 / 4) = 7, and 28.1089 − 7 = 21.1089, which
    ''' truncates to 21. Years outside the covered ranges give 99, which matches no day.
    ''' </summary>
    Private Function prv春分日(ByVal 年 As Integer) As Integer     '春分日 関数

        '------- 変数定義
        Dim intAns As Integer     '関数 戻り値
        '
        If 年 <= 1947 Then
            intAns = 99
        ElseIf 年 <= 1979 Then
            intAns = Fix(20.8357 + 0.242194 * (年 - 1980) - Fix((年 - 1983) / 4))
        ElseIf 年 <= 2099 Then
            intAns = Fix(20.8431 + 0.242194 * (年 - 1980) - Fix((年 - 1980) / 4))
        ElseIf 年 <= 2150 Then
            intAns = Fix(21.851 + 0.242194 * (年 - 1980) - Fix((年 - 1980) / 4))
        Else
            intAns = 99
        End If
        Return intAns
    End Function
    ''' <summary>
    ''' Uses the same method for the September equinox, with its own constants. Example for 年 =
    ''' 2010: 23.2488 + 7.2658 = 30.5146, minus 7 gives 23.5146, which truncates to 23. Years
    ''' outside the ranges give 99.
    ''' </summary>
    Private Function prv秋分日(ByVal 年 As Integer) As Integer     '秋分日 関数
        '------- 変数定義
        Dim intAns As Integer     '関数 戻り値

        If 年 <= 1947 Then
            intAns = 99
        ElseIf 年 <= 1979 Then
            intAns = Fix(23.2588 + 0.242194 * (年 - 1980) - Fix((年 - 1983) / 4))
        ElseIf 年 <= 2099 Then
            intAns = Fix(23.2488 + 0.242194 * (年 - 1980) - Fix((年 - 1980) / 4))
        ElseIf 年 <= 2150 Then
            intAns = Fix(24.2488 + 0.242194 * (年 - 1980) - Fix((年 - 1980) / 4))
        Else
            intAns = 99
        End If
        Return intAns
    End Function
    ''' <summary>
    ''' Looks up the code as a supplier or an expense payee, according to shtUserMode, and treats a
    ''' False search result as found. With blnTransMode True, a found payee's terms are copied into
    ''' usrPayInfo and shown in txtCode, lblName and lblInfomation; with False the call only checks
    ''' that the code exists. The search result is returned unchanged, so True means the lookup
    ''' failed.
    ''' </summary>
    Private Function subPayUserSearch( _
    ByVal shtCode As Int16, _
    ByVal blnTransMode As Boolean _
    ) As Boolean
        Dim blnAns As Boolean
        If shtUserMode = 0 Then
            blnAns = clsSearch.fncSupplierSearch(shtCode, usrSupplier)
            If blnAns = False And blnTransMode Then
                usrPayInfo.shtCode = shtCode
                usrPayInfo.strName = usrSupplier.strSupplierName
                usrPayInfo.shtCollectSite = usrSupplier.shtCollectSite
                usrPayInfo.shtCollectDay = usrSupplier.shtCollectDay
                usrPayInfo.shtBankPaidCharge = usrSupplier.shtBankPaidCharge
                usrPayInfo.shtPromissoryNote = usrSupplier.shtPromissoryNote
            End If
        Else
            blnAns = clsSearch.fncSupplierSearch(shtCode, usrCostly)
            If blnAns = False And blnTransMode Then
                usrPayInfo.shtCode = shtCode
                usrPayInfo.strName = usrCostly.strSupplierName
                usrPayInfo.shtCollectSite = usrCostly.shtCollectSite
                usrPayInfo.shtCollectDay = usrCostly.shtCollectDay
                usrPayInfo.shtBankPaidCharge = usrCostly.shtBankPaidCharge
                usrPayInfo.shtPromissoryNote = usrCostly.shtPromissoryNote
            End If
        End If
        If blnAns = False And blnTransMode Then
            txtCode.inpExValue = CStr(usrPayInfo.shtCode)
            lblName.Text = usrPayInfo.strName
            ' The label shows the payment site, the pay day, whether bills are used and who bears
            ' the transfer fee; IIf shows ○ for any nonzero shtPromissoryNote.
            lblInfomation.Text = fncCollectSiteStringGet(usrPayInfo.shtCollectSite) & "/" & usrPayInfo.shtCollectDay.ToString & "日支払" & _
                " 手形:" & IIf(usrPayInfo.shtPromissoryNote, "○", "×") & " 振込手数料:" & _
                 fncBankPaidChargeStringGet(usrPayInfo.shtBankPaidCharge)
        End If
        Return blnAns
    End Function
    ''' <summary>
    ''' Returns lngValue as a Long only when the date converts to a valid date and blnCondition
    ''' holds, and 0 otherwise; subPayMoneyGet uses it to sum payments that fall inside a period.
    ''' </summary>
    Private Function subConditionValueGet( _
            ByVal lngValue As Object, _
            ByVal dteDate As DateTime, _
            ByVal blnCondition As Boolean _
            ) As Long
        If IsDate(fncDateConvert(dteDate)) = False Then
            Return 0
        End If
        If blnCondition Then
            Return CLng(fncNumericConvert(lngValue))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Sums the four payment amounts (transfer row 12, bill row 15, cash row 17, offset row 19)
    ''' over every data column whose matching date (row 11, 14, 16 or 18) lies in the closed range
    ''' from dteStartDate to dteEndDate. Payments are matched by their own dates, not by their
    ''' column. Example: a 50,000 transfer and a 20,000 cash payment dated inside the range give
    ''' 70,000.
    ''' </summary>
    Private Function subPayMoneyGet( _
            ByVal dteStartDate As DateTime, _
            ByVal dteEndDate As DateTime _
            ) As Long
        Dim dteWork As DateTime
        Dim lngAns As Long = 0
        Dim intCol As Short
        Dim ksgWork As KamoyaSolutions.KsGrid.KsGrid = ksgList
        ksgWork.SetNoFocus()
        For intCol = ksgWork.FixedCols To ksgWork.Cols - 1
            '支払期間の仕入分
            dteWork = CDate(IIf(IsDate(ksgWork.Cell(11, intCol).Value), ksgWork.Cell(11, intCol).Value, Nothing))
            lngAns = lngAns + subConditionValueGet(ksgWork.Cell(12, intCol).Value, dteWork, _
                dteWork >= dteStartDate And dteEndDate >= dteWork)
            dteWork = CDate(IIf(IsDate(ksgWork.Cell(14, intCol).Value), ksgWork.Cell(14, intCol).Value, Nothing))
            lngAns = lngAns + subConditionValueGet(ksgWork.Cell(15, intCol).Value, dteWork, _
                dteWork >= dteStartDate And dteEndDate >= dteWork)
            dteWork = CDate(IIf(IsDate(ksgWork.Cell(16, intCol).Value), ksgWork.Cell(16, intCol).Value, Nothing))
            lngAns = lngAns + subConditionValueGet(ksgWork.Cell(17, intCol).Value, dteWork, _
                dteWork >= dteStartDate And dteEndDate >= dteWork)
            dteWork = CDate(IIf(IsDate(ksgWork.Cell(18, intCol).Value), ksgWork.Cell(18, intCol).Value, Nothing))
            lngAns = lngAns + subConditionValueGet(ksgWork.Cell(19, intCol).Value, dteWork, _
                dteWork >= dteStartDate And dteEndDate >= dteWork)
        Next
        ' Only the local reference is cleared; ksgList is untouched.
        ksgWork = Nothing
        Return lngAns
    End Function
    ''' <summary>
    ''' Replaces the payee's stored records. It deletes every T_PayControl row with this Class and
    ''' Code, then inserts one row for each data column that has a valid date in row 1, 11, 14, 16
    ''' or 18, using the column index as SerialNo. Columns with no date are dropped. True means
    ''' failure: the first failed statement stops the inserts and the whole transaction is rolled
    ''' back, so the old rows remain.
    ''' </summary>
    Private Function subUpdateMaster() As Boolean
        Dim strSQL As String
        Dim blnAns As Boolean = False
        Dim shtCol As Int16
        Call pglBeginTransaction(Cnn)
        ' Deleting first means removed or renumbered columns leave no old rows behind.
        strSQL = "DELETE FROM T_PayControl WHERE Class=" & shtUserMode.ToString & " AND Code=" & CStr(usrPayInfo.shtCode) & ";"
        blnAns = pglExcute(Cnn, strSQL)

        With ksgList
            If blnAns = False Then
                For shtCol = .FixedCols To .Cols - 1
                    If IsDate(fncDateConvert(.Cell(1, shtCol).Value)) Or IsDate(fncDateConvert(.Cell(11, shtCol).Value)) Or IsDate(fncDateConvert(.Cell(14, shtCol).Value)) Or IsDate(fncDateConvert(.Cell(16, shtCol).Value)) Or IsDate(fncDateConvert(.Cell(18, shtCol).Value)) Then
                        strSQL = "INSERT INTO T_PayControl(Class, Code, SerialNo, StockDate, StockPrice, StockTax, StockAdjust, AdjustComment, BankPayDate, BankPayPrice, BankChage, BillPayDate, BillPayPrice, CashPayDate, CashPayPrice, OffsetPayDate, OffsetPayPrice, OffsetComment) VALUES (" & _
                            CStr(shtUserMode) & ", " & CStr(usrPayInfo.shtCode) & ", " & CStr(shtCol) & ", " & _
                            fncDatabaseDate(0, .Cell(1, shtCol).Value) & ", " & fncNumericConvert(.Cell(5, shtCol).Value).ToString & ", " & fncNumericConvert(.Cell(6, shtCol).Value).ToString & ", " & fncNumericConvert(.Cell(7, shtCol).Value).ToString & ", " & fncDatabaseString(.Cell(8, shtCol).Value, False)
                        ' Row 13 holds the fee-bearer text picked in the combo;
                        ' fncBankPaidChargeCodeGet turns it back into the code stored in
                        ' BankChage.
                        strSQL = strSQL & ", " & fncDatabaseDate(0, .Cell(11, shtCol).Value) & ", " & fncNumericConvert(.Cell(12, shtCol).Value).ToString & ", " & CStr(fncBankPaidChargeCodeGet(CStr(.Cell(13, shtCol).Value))) & ", " & fncDatabaseDate(0, .Cell(14, shtCol).Value) & ", " & fncNumericConvert(.Cell(15, shtCol).Value).ToString & ", " & fncDatabaseDate(0, .Cell(16, shtCol).Value) & ", " & fncNumericConvert(.Cell(17, shtCol).Value).ToString & ", " & _
                                    fncDatabaseDate(0, .Cell(18, shtCol).Value) & ", " & fncNumericConvert(.Cell(19, shtCol).Value).ToString & ", " & fncDatabaseString(.Cell(20, shtCol).Value, False) & ");"

                        blnAns = pglExcute(Cnn, strSQL)
                        If blnAns Then Exit For
                    End If
                Next
            End If
        End With
        If blnAns Then
            Call pglRollbackTransaction(Cnn)
        Else
            Call pglCommitTransaction(Cnn)
        End If
        Return blnAns

    End Function
    ''' <summary>
    ''' Returns Retry when the caller must stay (the user cancelled or the save failed) and OK
    ''' otherwise. Nothing is asked when no payee is loaded, the user is not an administrator, or
    ''' nothing changed. Otherwise frmSave is shown, and any answer other than Cancel or Ignore
    ''' writes through subUpdateMaster.
    ''' </summary>
    Private Function subDataSave() As DialogResult
        Dim Ans As DialogResult
        ksgList.SetNoFocus()
        If txtCode.inpExValue = "" Then Return DialogResult.OK
        If usrPayInfo.shtCode = 0 Then Return DialogResult.OK
        If blnAdministrator = False Then Return DialogResult.OK
        If blnDataChanged = False Then Return DialogResult.OK
        Using frmFlm As Form = New frmSave
            frmFlm.Tag = vbTab & "True" & vbTab & "False"
            Ans = frmFlm.ShowDialog(Me)
        End Using
        Select Case Ans
            ' キャンセル: Retry tells the caller to stay and keep editing.
            Case DialogResult.Cancel
                Return DialogResult.Retry
            ' 保存しない discards the edits without writing them and leaves the change flag as it is.
            Case DialogResult.Ignore
                Return DialogResult.OK
            Case Else
                ' Retry tells the caller to stay, because saving failed.
                If subUpdateMaster() = False Then
                    ' The flag is cleared only after a successful write, so a failed save still
                    ' prompts on the next attempt.
                    blnDataChanged = False
                    Return DialogResult.OK
                Else
                    Return DialogResult.Retry
                End If
        End Select
    End Function
    ''' <summary>
    ''' Clears the grid, looks up the payee with transfer, and loads its records ordered by
    ''' StockDate and SerialNo, one record per column. For each column it fills the stored fields
    ''' and then derives row 9 (stock + tax + adjustment), row 2 (the previous column's row 10), row
    ''' 3 (payments dated after the previous stock date up to this one), row 4, row 10 and row 21. A
    ''' code of 0 or a failed lookup leaves the grid empty and focuses txtCode.
    ''' </summary>
    Private Sub subSQL(ByVal shtCode As Int16)
        Dim shtTable As Int16
        Dim intRow As Int16
        Dim strSQL As String
        Dim dteDateWork As DateTime
        Dim lngStockMoney(3), lngPayMoney(3) As Long

        ' intRow serves as the column index; it starts at FixedRows, which equals FixedCols
        ' because both are set to 1 at load.
        intRow = ksgList.FixedRows()
        Call clsList.basKsGridClear(ksgList)
        If shtCode = 0 Then
            txtCode.Focus()
        Else
            If subPayUserSearch(shtCode, True) Then
                MessageBox.Show("支払先の検索に失敗しました", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtCode.Focus()
            Else
                strSQL = "SELECT * FROM T_PayControl WHERE Class=" & shtUserMode.ToString & " AND Code = " & CStr(shtCode) & " ORDER BY StockDate, SerialNo;"
                ' SQL実行
                Using DsWork As New DataSet, Adapter As New Npgsql.NpgsqlDataAdapter
                    Call pglCursorOpen(Cnn, strSQL, cntLockTable, Adapter, DsWork)
                    For shtTable = 0 To DsWork.Tables(0).Rows.Count - 1
                        With DsWork.Tables(0).Rows(shtTable)
                            lngStockMoney(0) = CLng(fncNumericConvert(.Item("StockPrice")))
                            lngStockMoney(1) = CLng(fncNumericConvert(.Item("StockTax")))
                            lngStockMoney(2) = CLng(fncNumericConvert(.Item("StockAdjust")))
                            ksgList.Cell(1, intRow).Value = fncDateConvert(.Item("StockDate"))
                            ksgList.Cell(5, intRow).Value = lngStockMoney(0)
                            ksgList.Cell(6, intRow).Value = lngStockMoney(1)
                            ksgList.Cell(7, intRow).Value = lngStockMoney(2)
                            ksgList.Cell(8, intRow).Value = .Item("AdjustComment").ToString
                            ' A payment's cells are filled only when its date is valid; otherwise
                            ' its amount counts as 0 and its cells stay blank from the clear.
                            If IsDate(fncDateConvert(.Item("BankPayDate"))) Then
                                lngPayMoney(0) = CLng(fncNumericConvert(.Item("BankPayPrice")))
                                ksgList.Cell(11, intRow).Value = fncDateConvert(.Item("BankPayDate"))
                                ksgList.Cell(12, intRow).Value = lngPayMoney(0)
                                ksgList.Cell(13, intRow).Value = fncBankPaidChargeStringGet(CShort(.Item("BankChage")))
                            Else
                                lngPayMoney(0) = 0
                            End If
                            If IsDate(fncDateConvert(.Item("BillPayDate"))) Then
                                lngPayMoney(1) = CLng(fncNumericConvert(.Item("BillPayPrice")))
                                ksgList.Cell(14, intRow).Value = fncDateConvert(.Item("BillPayDate"))
                                ksgList.Cell(15, intRow).Value = lngPayMoney(1)
                            Else
                                lngPayMoney(1) = 0
                            End If
                            If IsDate(fncDateConvert(.Item("CashPayDate"))) Then
                                lngPayMoney(2) = CLng(fncNumericConvert(.Item("CashPayPrice")))
                                ksgList.Cell(16, intRow).Value = fncDateConvert(.Item("CashPayDate"))
                                ksgList.Cell(17, intRow).Value = lngPayMoney(2)
                            Else
                                lngPayMoney(2) = 0
                            End If
                            If IsDate(fncDateConvert(.Item("OffsetPayDate"))) Then
                                lngPayMoney(3) = CLng(fncNumericConvert(.Item("OffsetPayPrice")))
                                ksgList.Cell(18, intRow).Value = fncDateConvert(.Item("OffsetPayDate"))
                                ksgList.Cell(19, intRow).Value = lngPayMoney(3)
                                ksgList.Cell(20, intRow).Value = .Item("OffsetComment").ToString
                            Else
                                lngPayMoney(3) = 0
                            End If
                            '計算
                            lngStockMoney(3) = lngStockMoney(0) + lngStockMoney(1) + lngStockMoney(2)
                            ksgList.Cell(9, intRow).Value = lngStockMoney(3)

                            ' The first column has no predecessor, so its previous billed amount
                            ' and its paid amount both start at 0.
                            If intRow = ksgList.FixedRows() Then
                                lngStockMoney(0) = 0
                                lngStockMoney(1) = 0
                            Else
                                ' Slots 0 and 1 of lngStockMoney now hold the previous billed and
                                ' paid amounts. Example: a previous row 10 of 100,000 and 60,000
                                ' paid in between give row 4 = 40,000; with this column's 55,000,
                                ' row 10 becomes 95,000.
                                lngStockMoney(0) = CLng(fncNumericConvert(ksgList.Cell(10, intRow - 1).Value))   '前請求額取寄
                                ksgList.Cell(2, intRow).Value = lngStockMoney(0)
                                dteDateWork = DateAdd("d", 1, ksgList.Cell(1, intRow - 1).Value)
                                ' subPayMoneyGet reads the payment cells already written,
                                ' including this column's, so it must run after they are filled.
                                lngStockMoney(1) = subPayMoneyGet(dteDateWork, ksgList.Cell(1, intRow).Value)
                                ksgList.Cell(3, intRow).Value = lngStockMoney(1)
                            End If
                            ksgList.Cell(4, intRow).Value = lngStockMoney(0) - lngStockMoney(1)
                            lngStockMoney(2) = lngStockMoney(0) - lngStockMoney(1) + lngStockMoney(3)
                            ksgList.Cell(10, intRow).Value = lngStockMoney(2)

                            ' Row 21 is this column's total minus its transfer, bill and cash
                            ' amounts.
                            ksgList.Cell(21, intRow).Value = lngStockMoney(3) - lngPayMoney(0) - lngPayMoney(1) - lngPayMoney(2)
                        End With
                        intRow = intRow + 1
                    Next
                End Using
            End If
        End If
        ksgList.Draw()
        blnDataChanged = False
    End Sub
    ''' <summary>
    ''' Recomputes one column's derived rows the same way subSQL does on load. Row 2 comes from the
    ''' previous column's row 10, row 3 from the payments dated after the previous stock date, row 4
    ''' is 2 − 3, row 9 is 5 + 6 + 7, row 10 is 4 + 9, and row 21 is row 9 minus rows 12, 15, 17 and
    ''' 19. Only this column is updated; later columns that depend on its row 10 are not touched.
    ''' </summary>
    Private Sub subThisMonthCalculation(ByVal shtCurrentCol As Short)
        Dim lngStockMoney(3) As Long
        With ksgList
            lngStockMoney(0) = 0
            lngStockMoney(1) = 0
            lngStockMoney(2) = 0
            lngStockMoney(3) = 0
            '列計算
            If shtCurrentCol > 1 Then
                lngStockMoney(2) = CLng(fncNumericConvert(.Cell(10, shtCurrentCol - 1).Value))   '前請求額取寄
            End If
            .Cell(2, shtCurrentCol).Value = lngStockMoney(2)
            ' Both stock dates must be valid before DateAdd runs on them; otherwise the paid
            ' amount stays 0.
            If shtCurrentCol > 1 And _
            IsDate(.Cell(1, shtCurrentCol).Value) And _
            IsDate(.Cell(1, shtCurrentCol - 1).Value) Then
                lngStockMoney(3) = subPayMoneyGet(DateAdd("d", 1, .Cell(1, shtCurrentCol - 1).Value), .Cell(1, shtCurrentCol).Value)
            End If
            .Cell(3, shtCurrentCol).Value = lngStockMoney(3)
            .Cell(4, shtCurrentCol).Value = lngStockMoney(2) - lngStockMoney(3)
            lngStockMoney(0) = CLng(fncNumericConvert(.Cell(5, shtCurrentCol).Value) + fncNumericConvert(.Cell(6, shtCurrentCol).Value) + fncNumericConvert(.Cell(7, shtCurrentCol).Value))
            .Cell(9, shtCurrentCol).Value = lngStockMoney(0)
            .Cell(10, shtCurrentCol).Value = lngStockMoney(2) - lngStockMoney(3) + lngStockMoney(0)
            lngStockMoney(1) = CLng(fncNumericConvert(.Cell(12, shtCurrentCol).Value) + fncNumericConvert(.Cell(15, shtCurrentCol).Value) + fncNumericConvert(.Cell(17, shtCurrentCol).Value) + fncNumericConvert(.Cell(19, shtCurrentCol).Value))
            .Cell(21, shtCurrentCol).Value = lngStockMoney(0) - lngStockMoney(1)
        End With

    End Sub
    ''' <summary>
    ''' Proposes the bank transfer for a column after its stock amounts change. The amount is rows 5
    ''' to 7 minus rows 15, 17 and 19: for example, 100,000 + 10,000 + 0 with a 30,000 bill gives
    ''' 80,000. Despite the names, lngPayMoney holds the stock total and lngStockMoney holds the
    ''' other payments.
    ''' </summary>
    Private Sub subBankPayCalculation(ByVal shtCurrentCol As Short)
        Dim intCol As Short
        Dim dteDateWork As DateTime, lngMoney As Long
        Dim lngStockMoney, lngPayMoney As Long
        With ksgList
            lngStockMoney = 0
            For intCol = 15 To 19 Step 2
                lngStockMoney = lngStockMoney + fncNumericConvert(.Cell(intCol, shtCurrentCol).Value)
            Next intCol
            lngPayMoney = 0
            For intCol = 5 To 7
                lngPayMoney = lngPayMoney + fncNumericConvert(.Cell(intCol, shtCurrentCol).Value)
            Next intCol
            ' The stock date is moved ahead shtCollectSite months and set to the 1st of that
            ' month. fncDemandDateMake then applies shtCollectDay, and subBankOpenDateGet moves
            ' the result forward off weekends and holidays. With a site of 1, a stock date in one
            ' month starts from the 1st of the next month.
            dteDateWork = CDate(DateAdd("m", usrPayInfo.shtCollectSite, .Cell(1, shtCurrentCol).Value).ToString("yyyy/MM") & "/01")
            dteDateWork = fncDemandDateMake(dteDateWork, usrPayInfo.shtCollectDay)
            dteDateWork = subBankOpenDateGet(dteDateWork, 1)

            lngMoney = lngPayMoney - lngStockMoney
            .Cell(11, shtCurrentCol).Value = dteDateWork.ToString("yyyy/MM/dd")
            .Cell(12, shtCurrentCol).Value = lngMoney
            ' Fee code 1 is chosen when the payee's terms hold 1 or the amount is below the value
            ' in usrEnviron(20); otherwise code 0 is chosen.
            If usrPayInfo.shtBankPaidCharge = 1 Or _
            lngMoney < fncNumericConvert(usrEnviron(20).strValue) Then
                .Cell(13, shtCurrentCol).Value = fncBankPaidChargeStringGet(1)  '振手負担元方
            Else
                .Cell(13, shtCurrentCol).Value = fncBankPaidChargeStringGet(0)  '振手負担先方
            End If
            ' Rows 11 to 13 are written first, so the column totals, including row 21, use the new
            ' transfer amount.
            Call subThisMonthCalculation(shtCurrentCol)
        End With
    End Sub
    ''' <summary>
    ''' A Retry from subDataSave cancels the close and keeps the unsaved edits on screen. Otherwise
    ''' the window size is stored under shtFormIndex and the form is disposed.
    ''' </summary>
    Private Sub frm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '----- フォームを閉じるとき
        If subDataSave() = DialogResult.Retry Then      ' リターンならキャンセル
            e.Cancel = True
        Else
            Call basFormSizeMemorySave(Me, shtFormIndex, "支払管理")
            Call Dispose()
        End If

    End Sub
    ''' <summary>
    ''' Keeps the grid filling the form, with 20 pixels less than the form width and 40 below its
    ''' top offset, then redraws it.
    ''' </summary>
    Private Sub frm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        '----- サイズ変更時
        With ksgList
            .Width = (Me.Width - 20)
            .Height = Me.Height - .Top - 40
            .Draw()
        End With
    End Sub
    ''' <summary>
    ''' Turns Enter into a move to the next control, except when the active control reports
    ''' ProductName "KsGrid" or "NewInput" or has an empty Name.
    ''' </summary>
    Private Sub frm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim strCtl As String = Me.ActiveControl.ProductName        ' 現在のアクティブコントロール名取得
        Select Case e.KeyCode
            Case Keys.Enter      'エンターキー時，コントロール移動を行う．（KSGrid以外）
                e.Handled = False
                ' Ksgrid以外，かつコントロール名称が入力されている場合
                If strCtl <> "KsGrid" Then
                    If strCtl = "NewInput" Then     ' NewInput,KSGContainerならば該当
                    Else
                        If Me.ActiveControl.Name = "" Then
                        Else
                            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                            e.Handled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Builds the grid as 22 rows by 21 columns: row 0 numbers the columns, column 0 labels the
    ''' fields, and each of the 20 data columns holds one record. Rows 2, 3, 4, 9, 10 and 21 are
    ''' derived and cannot take focus. The change handlers are attached last, after the controls are
    ''' cleared and initialised, so the setup does not mark the form as changed.
    ''' </summary>
    Private Sub frm_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '***********************************************************************
        '  FormLoad処理
        '***********************************************************************
        Dim shtCtlCol As Short
        Dim shtCount As Int16

        Cursor = Cursors.WaitCursor
        ' USRグリッドの制御
        usrGrid.Initialize(21)
        usrGrid.Add(0, "", "Name", "String", 20, "", KamoyaSolutions.KsGrid.PictureDisplayPositions.BestFit, KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleLeft, 0, True, KamoyaSolutions.KsGrid.eLengthCharacter.Zen, Nothing)
        For shtCount = 1 To 20
            usrGrid.Add(CShort(shtCount), shtCount.ToString, "Pay" & shtCount.ToString, "String", 20, "", KamoyaSolutions.KsGrid.PictureDisplayPositions.BestFit, KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleLeft, 0, False, KamoyaSolutions.KsGrid.eLengthCharacter.Zen, Nothing)
        Next

        With ksgList

            .Rows = 22
            .Cols = 21
            'ブックのデフォルトの設定
            .DefaultCell.TextStyle.FontSize = .Font.Size    'フォントの大きさを設定
            .User.MoveFocusWhenEnterKey = KamoyaSolutions.KsGrid.MovingDirectionFocus.RightDown   '「Rightボタンを押したとき」と「Enterキーを押したとき」のカーソル移動とフォーカスの設定
            .DefaultCell.Height = CInt(.Font.SizeInPoints * 2.6)    '高さ設定
            .DefaultCell.Appearance = KamoyaSolutions.KsGrid.CellFrameAppearance.Border '罫線の表示設定
            ' Focusの設定
            .Focusing.FocusingMethod = KamoyaSolutions.KsGrid.FocusingMethods.SingleCell   '単一セルだけを選択可能にする設定
            .Focusing.EnterEditableMethod = KamoyaSolutions.KsGrid.EnterEditableMethods.EnterOnly   '編集可能なセルでEnterキーを押すだけで編集状態にする設定
            .Focusing.MovingDirectionOfFocus = KamoyaSolutions.KsGrid.MovingDirectionFocus.RightDown   '選択対象セルをRight方向、そのほかの設定をDown方向にする設定
            ' Gridの設定
            .Grid.FixedLineBackColorAutoSet = False
            .FixedRows = 1      ' ヘッダー行を固定
            .FixedCols = 1      ' 左端列を固定
            .Col(0).Width = CInt(6 * .Font.SizeInPoints * 1.2)
            .Col(0).BackColor = Color.WhiteSmoke
            .Col(0).CanFocus = False
            .Col(0).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleLeft
            ' Despite its name, shtCtlCol runs over rows here: each row's label cell in column 0
            ' is shaded and numbered.
            For shtCtlCol = 0 To .Rows - 1     'メンテナンス用カラムは塗つぶし状態
                .Cell(shtCtlCol, 0).BackColor = Color.Silver
                If shtCtlCol <> 0 Then .Cell(shtCtlCol, 0).Value = shtCtlCol.ToString
            Next shtCtlCol
            For shtCtlCol = 1 To .Cols - 1 '画面初期化
                .Col(shtCtlCol).Width = CInt(7 * .Font.SizeInPoints * 1.2)
                .Cell(0, shtCtlCol).Value = shtCtlCol.ToString
            Next shtCtlCol
            .Row(0).BackColor = Color.DarkBlue
            .Row(0).ForeColor = Color.White
            .Row(0).CellType = KamoyaSolutions.KsGrid.CellTypes.Label
            .Row(0).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            '行名称設定
            .Values.ValueString(1, 0) = "仕入日"
            .Row(1).TextStyle.FormatString = "yyyy/MM/dd"
            .Row(1).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            .Row(1).ImeMode = Windows.Forms.ImeMode.Disable
            .Values.ValueString(2, 0) = "前請求額"
            .Row(2).TextStyle.FormatString = "##,###,###"
            .Row(2).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(2).BackColor = Color.PeachPuff
            .Row(2).CanFocus = False

            .Values.ValueString(3, 0) = "支払額"
            .Row(3).TextStyle.FormatString = "##,###,###"
            .Row(3).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(3).BackColor = Color.PeachPuff
            .Row(3).CanFocus = False
            .Values.ValueString(4, 0) = "繰越額"
            .Row(4).TextStyle.FormatString = "##,###,###"
            .Row(4).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(4).BackColor = Color.PeachPuff
            .Row(4).CanFocus = False

            .Values.ValueString(5, 0) = "仕入額"
            .Row(5).TextStyle.FormatString = "##,###,###"
            .Row(5).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(6, 0) = "消費税額"
            .Row(6).TextStyle.FormatString = "##,###,###"
            .Row(6).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(7, 0) = "調整額"
            .Row(7).TextStyle.FormatString = "##,###,###"
            .Row(7).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(8, 0) = "調整摘要"
            .Row(8).Height = .DefaultCell.Height * 2
            .Row(8).ImeMode = Windows.Forms.ImeMode.Hiragana
            .Values.ValueString(9, 0) = "月仕入額"
            .Row(9).TextStyle.FormatString = "##,###,###"
            .Row(9).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(9).BackColor = Color.PeachPuff
            .Row(9).CanFocus = False
            .Values.ValueString(10, 0) = "請求額"
            .Row(10).TextStyle.FormatString = "##,###,###"
            .Row(10).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(10).BackColor = Color.PeachPuff
            .Row(10).CanFocus = False
            .Values.ValueString(11, 0) = "振込払日"
            .Row(11).TextStyle.FormatString = "yyyy/MM/dd"
            .Row(11).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            .Values.ValueString(12, 0) = "振込額"
            .Row(12).TextStyle.FormatString = "##,###,###"
            .Row(12).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(13, 0) = "振手負担"
            For shtCtlCol = 1 To .Cols - 1
                ' Row 13 is a combo in every data column, so the fee bearer can only be one of its
                ' two texts.
                .Cell(13, shtCtlCol).CellType = KamoyaSolutions.KsGrid.CellTypes.Combo
                .Cell(13, shtCtlCol).ComboItem = Split("先方|当社", "|")
            Next
            .Values.ValueString(14, 0) = "手形払日"
            .Row(14).TextStyle.FormatString = "yyyy/MM/dd"
            .Row(14).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            .Values.ValueString(15, 0) = "手形額"
            .Row(15).TextStyle.FormatString = "##,###,###"
            .Row(15).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(16, 0) = "現金払日"
            .Row(16).TextStyle.FormatString = "yyyy/MM/dd"
            .Row(16).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            .Values.ValueString(17, 0) = "現金額"
            .Row(17).TextStyle.FormatString = "##,###,###"
            .Row(17).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(18, 0) = "相殺日"
            .Row(18).TextStyle.FormatString = "yyyy/MM/dd"
            .Row(18).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleCenter
            .Values.ValueString(19, 0) = "相殺額"
            .Row(19).TextStyle.FormatString = "##,###,###"
            .Row(19).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Values.ValueString(20, 0) = "相殺摘要"
            .Row(20).Height = .DefaultCell.Height * 2
            .Row(20).ImeMode = Windows.Forms.ImeMode.Hiragana
            .Values.ValueString(21, 0) = "払の差額"
            .Row(21).TextStyle.FormatString = "##,###,###"
            .Row(21).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleRight
            .Row(21).BackColor = Color.Pink
            .Row(21).CanFocus = False
            .Col(0).TextStyle.Alignment = KamoyaSolutions.KsGrid.StringAlignmentHV.MiddleLeft   '0列目
            .Draw()
        End With

        ' 以降の画面部分
        shtUserMode = 0     ' 仕入先
        shtFormIndex = fncFormSizeRecovery("支払管理", Me)
        Call basFormControlClear(Me)
        lblName.Text = ""
        lblInfomation.Text = ""
        usrPayInfo.shtCode = 0
        '入力域初期化
        Call basInpexControlInvalidCharacterSet(Me)

        ' 初期化
        usrSupplier.Initialize()    ' 仕入先情報Class
        usrCostly.Initialize()      ' 経費先情報Class
        objPrimaryKey = -1          ' 主キーを適当な値で初期化
        usrKsGridFluge.Initialize() ' Ksgridフラグの初期化
        '　イベント設定
        Call subFormControlEventsAdd(Me)

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' With no payee loaded there is nothing to edit: the user is told and focus goes to txtCode.
    ''' blnMouseDownEvent makes the next grid MouseDown stop the drag and resize in progress and
    ''' drop the grid focus.
    ''' </summary>
    Private Sub ksgList_Editer_Enter(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As KamoyaSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Enter
        '入力前処理
        If lblName.Text.Length = 0 Then
            usrKsGridFluge.blnMouseDownEvent = True
            MessageBox.Show("支払先が指定されていません", strMessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtCode.Focus()
        End If
    End Sub
    Private Sub ksgList_MouseDown(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellMouseEventArgs) Handles ksgList.MouseDown
        '---- グリッドマウスダウン時
        If usrKsGridFluge.blnMouseDownEvent Then
            usrKsGridFluge.blnMouseDownEvent = False
            With ksgList
                .Mouse.Drag.Finish()            '   マウスのドラッグを停止
                .Mouse.SizeAdjuster.Finish()    '   マウスの列のサイズ調整機能を停止
                .SetNoFocus()                   '   フォーカスを外す
            End With
        End If
    End Sub
    ''' <summary>
    ''' Records the newly focused cell and its value as a string, and clears blnDataChangeFluge, so
    ''' Grid_EditerValidated can tell a real edit from a value left as it was. The header row and
    ''' the label column are not recorded.
    ''' </summary>
    Private Sub ksgList_AfterCellChange(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.AfterCellChange
        '***********************************************************************
        '  入力後イベント
        '***********************************************************************
        Dim usrGrid As KamoyaSolutions.KsGrid.KsGrid = ksgList

        usrKsGridFluge.blnDataChangeFluge = False
        usrKsGridFluge.shtCellRow = usrGrid.Focusing.Row
        usrKsGridFluge.shtCellCol = usrGrid.Focusing.Col
        If usrKsGridFluge.shtCellCol > 0 And usrKsGridFluge.shtCellRow > 0 Then
            usrKsGridFluge.strCellValue = fncStringConvert(usrGrid.Cell(usrKsGridFluge.shtCellRow, usrKsGridFluge.shtCellCol).Value)
        End If
    End Sub
    ''' <summary>
    ''' Validates the value of the cell being left, by its row, before focus moves. Dates must be
    ''' valid and not before the company start date. A nonzero amount needs its date: row 1 for rows
    ''' 5 to 7, or the row just above for rows 12, 15, 17 and 19. Comment rows 8 and 20 reject the
    ''' characters that fncDatabaseInvalidCharacterCheck flags, while row 13 and empty values pass.
    ''' On an error the helper reports it and the move is cancelled.
    ''' </summary>
    Private Sub ksgList_BeforeCellChange(ByVal sender As Object, ByVal e As KamoyaSolutions.KsGrid.CellChangeEventArgs) Handles ksgList.BeforeCellChange
        '***********************************************************************
        '  入力際イベント
        '***********************************************************************
        Dim strInValue As String
        Dim strError As String = ""

        With e
            If .LastRow >= 0 And .LastCol >= 0 Then
                strInValue = clsList.fncCurrentCellValueGet(ksgList, .LastCol, usrGrid)
                If strInValue.Length Then
                    Select Case .LastRow
                        Case 13
                        Case 1, 11, 14, 16, 18
                            If IsDate(strInValue) Then
                                If basUtility.usrCompany.dteStartDate <= CDate(strInValue) Then
                                Else
                                    strError = "前期の日付は入力できません"
                                End If
                            Else
                                strError = "日付が不正です"
                            End If
                        Case 5, 6, 7
                            ' CBool of the number is True for any nonzero amount, so 0 may be
                            ' entered without a date.
                            If CBool(fncNumericConvert(strInValue)) Then
                                If IsDate(ksgList.Cell(1, .LastCol).Value) = False Then
                                    strError = "日付が入力されていません"
                                End If
                            End If
                        Case 12, 15, 17, 19
                            If CBool(fncNumericConvert(strInValue)) Then
                                If IsDate(ksgList.Cell(.LastRow - 1, .LastCol).Value) = False Then
                                    strError = "日付が入力されていません"
                                End If
                            End If
                        Case 8, 20
                            If fncDatabaseInvalidCharacterCheck(strInValue) Then
                                strError = "許可されない文字が含まれています"
                            End If
                        Case Else
                    End Select
                End If
                If strError.Length Then
                    Call clsList.basCurrentCellValueError(ksgList, usrKsGridFluge, strError, strMessageCaption, .LastRow, .LastCol, usrGrid)
                    .Cancel = True
                Else
                    .Cancel = False
                End If
            End If
        End With
        ' A cancelled move makes the next Editer_Leave skip its recalculation once, because that
        ' value was rejected.
        usrKsGridFluge.blnEditerLeaveEvent = e.Cancel

    End Sub
    ''' <summary>
    ''' Runs only after a real change that was not rejected. Clearing a stock date blanks rows 5 to
    ''' 8, and a stock amount triggers the transfer proposal. Clearing a payment date blanks the
    ''' amount below it. Afterwards the column's derived rows are recomputed.
    ''' </summary>
    Private Sub ksgList_Editer_Leave(ByVal sender As Object, ByVal e As System.EventArgs, ByVal CellType As KamoyaSolutions.KsGrid.CellTypes) Handles ksgList.Editer_Leave
        Dim usrFocus As KamoyaSolutions.KsGrid.Infrastructure.Focusing
        Dim shtWork As Int16
        Dim strWork As String
        If usrKsGridFluge.blnEditerLeaveEvent Then
            usrKsGridFluge.blnEditerLeaveEvent = False
        Else
            If usrKsGridFluge.blnDataChangeFluge Then
                With ksgList
                    usrFocus = .Focusing
                    strWork = CStr(.Cell(usrFocus.Row, usrFocus.Col).Value)
                    Select Case usrFocus.Row
                        Case 1
                            If strWork.Length = 0 Then
                                For shtWork = 5 To 8
                                    .Cell(shtWork, usrFocus.Col).Value = ""
                                Next
                            End If
                        Case 5, 6, 7
                            ' subBankPayCalculation already ends with subThisMonthCalculation, so
                            ' this path computes the column twice.
                            If strWork.Length Then Call subBankPayCalculation(CShort(usrFocus.Col))
                        Case 11, 14, 16, 18
                            ' Each payment date row has its amount in the next row: 11 and 12, 14
                            ' and 15, 16 and 17, 18 and 19.
                            If strWork.Length = 0 Then .Cell(usrFocus.Row + 1, usrFocus.Col).Value = ""
                    End Select
                    Call subThisMonthCalculation(CShort(usrFocus.Col))
                End With
            End If
        End If

    End Sub
#Region "担当者ボタン"
    ''' <summary>
    ''' Entering the code field offers to save the current payee's edits before a new code can be
    ''' typed.
    ''' </summary>
    Private Sub txtCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.Enter
        Call subDataSave()          ' 前データを保存
    End Sub
    ''' <summary>
    ''' Opens frmList for the current payee kind, and the chosen code comes back in Me.Tag; an empty
    ''' Tag means nothing was picked. Setting inpExTextChange and moving focus lets
    ''' txtCode_Validating load the payee.
    ''' </summary>
    Private Sub txtCode_inpSpClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.inpExClick
        Using dlgWork As Form = New frmList
            dlgWork.Tag = IIf(shtUserMode = 0, "仕入先", IIf(shtUserMode = 1, "経費先", "リベート先"))
            dlgWork.ShowDialog(Me)
        End Using
        If Me.Tag.ToString.Length Then
            txtCode.inpExValue = CStr(Me.Tag)
            txtCode.inpExTextChange = True
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Runs only when the text has changed. The lookup without transfer checks that the code exists
    ''' and cancels validation when it does not, which keeps focus in txtCode. subSQL then loads the
    ''' records, and focus returns to row 1 in the previously focused column, or in column 1.
    ''' </summary>
    Private Sub txtCode_Validating(ByVal sender As Object, _
                                   ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCode.Validating
        Dim strSupplierCode As String
        Dim shtCell As Int16
        With txtCode
            If .inpExTextChange Then
                strSupplierCode = .inpExValue
                e.Cancel = subPayUserSearch(CShort(strSupplierCode), False)
                If e.Cancel = False Then
                    shtCell = ksgList.Focusing.Col
                    Call subSQL(CShort(strSupplierCode))        ' 該当レコードを読込
                    If shtCell < 1 Then
                        ksgList.SetFocus(1, 1, True)
                    Else
                        ksgList.SetFocus(1, shtCell, True)
                    End If
                    ' Cleared again after the focus change, so the load does not count as an edit.
                    blnDataChanged = False
                End If
            End If
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Handles both the supplier button and the expense button; the button name picks mode 0 or 1.
    ''' Pending edits are offered for saving first. A mode change clears the form, because codes in
    ''' the two modes refer to different payees.
    ''' </summary>
    Private Sub cmdSupplier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSupplier.Click, cmdCostry.Click
        '****************************************************************
        '   仕入先登録ボタン
        '****************************************************************
        Dim shtTemp As Int16

        Call clsCtl.basControlEnabel(Me, False)
        Call subDataSave()
        Select Case sender.name
            Case "cmdSupplier"
                shtTemp = 0
            Case Else
                shtTemp = 1
        End Select
        If shtTemp <> shtUserMode Then
            shtUserMode = shtTemp
            Call basFormControlClear(Me)
            Call clsList.basKsGridClear(ksgList)
            lblName.Text = ""
            lblInfomation.Text = ""
            usrPayInfo.shtCode = 0
            txtCode.Focus()
        End If
        Call clsCtl.basControlEnabel(Me, True)
    End Sub
    ''' <summary>
    ''' Removes the focused column: every data column to its right shifts one place left, and the
    ''' last column is blanked. Example: with 20 data columns, deleting column 3 moves 4 into 3
    ''' through 20 into 19 and clears 20. Values move as stored, derived rows included, without
    ''' recalculation, and are written only through subDataSave.
    ''' </summary>
    Private Sub cmdLineDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineDelete.Click
        '***********************************************************************
        '   行削除制御
        '***********************************************************************
        Dim shtValue() As Int16
        Dim shtLoop_1 As Int16
        Dim shtLoop_2 As Int16
        Dim usrGrid As KamoyaSolutions.KsGrid.KsGrid
        Dim strMsg2 As String

        Call clsCtl.basControlEnabel(Me, False)
        usrGrid = ksgList
        With usrGrid
            '   数値にフォーカス?(選択がない場合 Currentセル)
            If .Focusing.Row >= .FixedRows And _
                .Focusing.Col >= .FixedCols Then
                ReDim shtValue(1)
                shtValue(0) = CShort(.Focusing.Row)
                shtValue(1) = CShort(.Focusing.Col)
                '   ボタン押下時の確認メッセージ
                strMsg2 = shtValue(1).ToString & "列を削除します。よろしいですか"
                If MessageBox.Show(strMsg2, strMessageCaption & "削除", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                    .SetNoFocus()
                    For shtLoop_1 = shtValue(1) To .Cols - 2
                        For shtLoop_2 = .FixedRows To .Rows - 1
                            .Cell(shtLoop_2, shtLoop_1).Value = .Cell(shtLoop_2, shtLoop_1 + 1).Value
                        Next
                    Next shtLoop_1
                    For shtLoop_2 = .FixedRows To .Rows - 1
                        .Cell(shtLoop_2, .Cols - 1).Value = ""
                    Next
                    blnDataChanged = True
                End If
                .SetFocus(shtValue(0), .FixedCols, True)
            End If
        End With

        Call clsCtl.basControlEnabel(Me, True)
    End Sub

    ''' <summary>
    ''' Opens a blank column at the focused position by shifting that column and every column to its
    ''' right one place right. The value in the last column is lost. Focus then moves to the stock
    ''' date of the new column.
    ''' </summary>
    Private Sub cmdLineInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineInsert.Click
        '***********************************************************************
        '   行挿入制御
        '***********************************************************************
        Dim shtValue() As Int16
        Dim shtLoop_1 As Int16
        Dim intLoop_2 As Int32
        Dim usrGrid As KamoyaSolutions.KsGrid.KsGrid
        Dim strMsg2 As String

        Call clsCtl.basControlEnabel(Me, False)
        usrGrid = ksgList
        With usrGrid
            '   数値にフォーカス?(選択がない場合 Currentセル)
            If .Focusing.Row >= .FixedRows And _
                .Focusing.Col >= .FixedCols Then
                ReDim shtValue(1)
                shtValue(0) = CShort(.Focusing.Row)
                shtValue(1) = CShort(.Focusing.Col)
                strMsg2 = shtValue(1).ToString & "列に挿入します。よろしいですか"
                '   ボタン押下時の確認メッセージ
                If MessageBox.Show(strMsg2, strMessageCaption & "挿入", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, System.Windows.Forms.MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                    .SetNoFocus()
                    ' Counting down from Cols − 2 copies each column into the next one before that
                    ' next one is overwritten.
                    For shtLoop_1 = .Cols - 2 To shtValue(1) Step -1
                        For intLoop_2 = .FixedRows To .Rows - 1
                            .Cell(intLoop_2, shtLoop_1 + 1).Value = .Cell(intLoop_2, shtLoop_1).Value
                        Next
                    Next shtLoop_1
                    For shtLoop_1 = .FixedRows To .Rows - 1
                        .Cell(shtLoop_1, shtValue(1)).Value = ""
                    Next
                End If
                .SetFocus(1, shtValue(1), True)
            End If
        End With
        Call clsCtl.basControlEnabel(Me, True)
    End Sub
    ''' <summary>
    ''' Handles both the print and the preview button; shtTemp is 1 for print and 0 for preview.
    ''' Pending edits are offered for saving, then frmPayControlPrint is shown with the mode in its
    ''' Tag. Its choice comes back in Me.Tag as tab-separated fields: field 0 picks the report ("0"
    ''' for the transfer list, anything else for the yearly ledger), and fields 1 and 2 go to
    ''' basReportPrintCommand with the mode in objPara(0).
    ''' </summary>
    Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdPrinter.Click, cmdPrivew.Click
        '***********************************************************************
        '   印刷/ビューボタンクリック時処理
        '***********************************************************************
        Dim shtTemp As Int16
        Dim objPara() As Object

        Call clsCtl.basControlEnabel(Me, False)
        Call subDataSave()          ' データを保存

        shtTemp = CShort(IIf(CType(sender, ToolStripButton).Name = "cmdPrinter", 1, 0))
        frmPayControlPrint.Tag = shtUserMode
        frmPayControlPrint.ShowDialog(Me)

        If Me.Tag.ToString.Length Then
            ReDim objPara(14)
            Dim strValue() As String
            strValue = Split(CStr(Me.Tag), vbTab)
            objPara(0) = shtUserMode
            Call basReportPrintCommand(shtTemp, IIf(strValue(0) = "0", "振込支払一覧表", "支払年間台帳"), strValue(1), strValue(2), objPara)
        End If


        Call clsCtl.basControlEnabel(Me, True)
    End Sub


End Class

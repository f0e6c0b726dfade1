Imports System.IO
Imports System.Security.AccessControl
Imports Npgsql

Module Module1

    ''' <summary>
    ''' Module-wide connection field that any caller can share; it starts as Nothing and nothing in
    ''' this module assigns it.
    ''' </summary>
    Public Cnn As NpgsqlConnection = Nothing
    ''' <summary>
    ''' Holds the single open transaction. pglBeginTransaction sets it, and pglCommitTransaction or
    ''' pglRollbackTransaction use it and then reset it to Nothing, so only one transaction can be
    ''' tracked at a time.
    ''' </summary>
    Private npgTrans As NpgsqlTransaction = Nothing

    Public strComputerName As String = SystemInformation.ComputerName.ToLower()  'コンピュータ名称
    ''' <summary>
    ''' Declared with upper bound 99, so it has 100 slots (0 to 99), matching the 0 To 99 loops in
    ''' basEnvironRead and basEnvironWrite.
    ''' </summary>
    Public usrEnviron(99) As usrEnvironTag
    Public strEnvironFilePath As String = ""

    ''' <summary>
    ''' Names and values are kept in two separate data sets. Each is loaded from and saved to its
    ''' own XML file, and shtMode in basEnvironRead and basEnvironWrite picks which one.
    ''' </summary>
    Private dsetEnvironValue As New DataSet("EnvironValue")
    Private dsetEnvironName As New DataSet("EnvironName")

    Public Structure usrEnvironTag  '環境設定
        Dim strName As String
        Dim strValue As String
    End Structure

    ''' <summary>
    ''' IsNumeric decides the path: any value it accepts is converted with CType to Decimal, and
    ''' anything else, including Nothing or text, becomes zero instead of raising an error.
    ''' </summary>
    Public Function fncNumericConvert(ByVal varCheckData As Object) As Decimal
        If IsNumeric(varCheckData) = True Then
            Return CType(varCheckData, Decimal)
        Else
            Return Decimal.Zero
        End If
    End Function
    '文字列をデータベース形式の日付に変換
	Public Function fncDateConvert(ByVal varValue As Object) As String
        ' A value that already parses as a date returns right away, converted to its string form.
        ' Every other input falls through to the branches below, all of which return an empty
        ' string.
        If IsDate(varValue) = True Then
            Return CType(varValue, Date)
        End If

        If fncStringConvert(varValue) = "" Then
            Return ""
        ElseIf IsDate(varValue) AndAlso CType(varValue, Date) < CType("1800/01/01", Date) Then
            Return ""
		Else
			Return ""
		End If
	End Function
	'find the end of string with nulls
	Public Function fncStringConvert(ByVal varData As Object) As String
		Dim strTemp As String
		Dim shtItr As Short

		' DBNull and Nothing are both mapped to an empty string before ToString is called, so
		' database nulls never reach the trimming below.
		If IsDBNull(varData) = True OrElse IsNothing(varData) = True Then
			Return ""
		End If

		strTemp = Trim(varData.ToString)
		' The literal words Null and Empty are also treated as no value once trimmed.
		If strTemp = "" OrElse strTemp = "Null" OrElse strTemp = "Empty" Then
			Return ""
		End If

        ' Cuts the text at the first Chr(0) and trims again, so "AB" followed by two nul
        ' characters becomes "AB".
        shtItr = CType(strTemp.IndexOf(Chr(0)), Short)
        If shtItr >= 0 Then
            Return Trim(strTemp.Substring(0, shtItr))
        Else
            Return strTemp
        End If

    End Function
    '請求日作成.
    Public Function fncDemandDateMake(ByVal dteInputDate As Date, ByVal shtDemandDay As Short) As Date
        Dim dteTarget As Date

        ' A demand day of 31 means month end: step back to day 1, add a month, then subtract one
        ' day. An input anywhere in a 30-day month therefore gives day 30 of that month.
        If shtDemandDay = 31 Then
            dteTarget = DateAdd("d", -DateAndTime.Day(dteInputDate) + 1, dteInputDate)  '月初へ
            Return DateAdd("d", -1, DateAdd("m", 1, dteTarget))   '当月の末日
        Else
            ' Adding one month and subtracting the demand day lands in the month whose closing day
            ' is on or after the input. With demand day 20, input day 20 yields day 20 of the same
            ' month, and input day 21 yields day 20 of the next month.
            dteTarget = DateAdd("d", -shtDemandDay, DateAdd("m", 1, dteInputDate))
            ' Math.Min clamps the day to the month length, so demand day 30 in a 28-day month
            ' gives day 28.
            Return DateValue(dteTarget.ToString("yyyy/MM/") & Math.Min(shtDemandDay, Date.DaysInMonth(dteTarget.Year, dteTarget.Month)))
        End If
    End Function
    '小数点以下の値に対して
    Public Function fncRoundValue(ByVal dblRoundVal As Double, ByVal shtMode As Short) As Long
        Dim lngRoundVal As Long
        Dim dblWork As Double

        ' Rounding is done on the absolute value and the sign is put back afterwards, so negatives
        ' mirror positives. For -2.5, mode 0 gives -3, mode 1 gives -2 and mode 2 gives -3. Any
        ' other mode leaves the result at 0.
        Select Case shtMode
            Case 0  '四捨五入
                lngRoundVal = CType(Math.Sign(dblRoundVal) * Int(Math.Abs(dblRoundVal) + 0.5), Long)
            Case 1  '切り捨て
                lngRoundVal = CType(Math.Sign(dblRoundVal) * Int(Math.Abs(dblRoundVal)), Long)
            Case 2  '切り上げ
                dblWork = Math.Abs(dblRoundVal)
                ' Whole numbers are not pushed up, so 3.0 stays 3 under mode 2 while 3.01 becomes
                ' 4.
                If dblWork = Int(dblWork) Then
                    lngRoundVal = Math.Sign(dblRoundVal) * Int(dblWork)
                Else
                    lngRoundVal = Math.Sign(dblRoundVal) * (Int(dblWork) + 1)
                End If
        End Select

        Return lngRoundVal
    End Function
    'Environment.dat作成処理
    Public Sub basEnvironWrite(ByVal shtMode As Short, ByVal strFilePath As String)
        Dim intItr As Short
        ' The writer is created before the Try with append set to False, so the target file is
        ' already truncated if a later step throws.
        Dim xmlFile As New StreamWriter(strFilePath, False, System.Text.Encoding.Default)

        Try
            ' shtMode nonzero selects the name data set and column, zero selects the value data
            ' set. The same test repeats in each step below.
            If shtMode <> 0 Then    'Name
                ' The EnvironTable table must already exist in the chosen data set, as created by
                ' an earlier basEnvironRead load. Rows are cleared so the 100 rows added next line
                ' up with usrEnviron indexes 0 to 99.
                dsetEnvironName.Tables("EnvironTable").Rows.Clear()
            Else                    'Value
                dsetEnvironValue.Tables("EnvironTable").Rows.Clear()
            End If

            For intItr = 0 To 99
                If shtMode <> 0 Then    'Name
                    dsetEnvironName.Tables("EnvironTable").Rows.Add()
                    dsetEnvironName.Tables("EnvironTable").Rows(intItr)("Name") = usrEnviron(intItr).strName
                Else                    'Value
                    dsetEnvironValue.Tables("EnvironTable").Rows.Add()
                    dsetEnvironValue.Tables("EnvironTable").Rows(intItr)("Value") = usrEnviron(intItr).strValue
                End If
            Next

            If shtMode <> 0 Then    'Name
                ' WriteSchema stores the table definition in the file, which lets ReadXml rebuild
                ' EnvironTable and its column when basEnvironRead loads the file.
                dsetEnvironName.WriteXml(xmlFile, XmlWriteMode.WriteSchema)
            Else                    'Value
                dsetEnvironValue.WriteXml(xmlFile, XmlWriteMode.WriteSchema)
            End If

        Finally
            If Not xmlFile Is Nothing Then
                xmlFile.Dispose()
            End If
        End Try

    End Sub
    'Environment.dat読み込み処理
    Public Sub basEnvironRead(ByVal shtMode As Short, ByVal strFilePath As String)
        Dim intItr As Short
        Dim xmlFile As New StreamReader(strFilePath, System.Text.Encoding.Default)

        Try
            If shtMode <> 0 Then    'Name
                dsetEnvironName.ReadXml(xmlFile)
            Else                    'Value
                dsetEnvironValue.ReadXml(xmlFile)
            End If

            ' The loaded table must contain at least 100 rows, since rows 0 to 99 are read by
            ' index. Each value is copied into the matching slot of usrEnviron, one field per
            ' mode.
            For intItr = 0 To 99
                If shtMode <> 0 Then
                    usrEnviron(intItr).strName = dsetEnvironName.Tables("EnvironTable").Rows(intItr)("Name").ToString
                Else
                    usrEnviron(intItr).strValue = dsetEnvironValue.Tables("EnvironTable").Rows(intItr)("Value").ToString
                End If
            Next

        Finally
            If Not xmlFile Is Nothing Then
                xmlFile.Dispose()
            End If
        End Try
    End Sub

    'pglCnn
    Public Function pglCnn(ByVal strServer As String, ByVal strDbName As String, ByVal strUserName As String, ByVal strPassword As String) As NpgsqlConnection
        Dim pgCn As New NpgsqlConnection()
        Dim connStr As String

        Try
            ' The port is fixed at 5432, and the other settings are concatenated straight into the
            ' connection string.
            connStr = "Server=" & strServer & ";Port=5432;User Id=" & strUserName & ";Password=" & strPassword & ";Database=" & strDbName & ";"
            pgCn.ConnectionString = connStr
            pgCn.Open()

        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "Connection:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return pgCn
    End Function
    'pglDisconnect
    Public Sub pglDisconnect(ByRef pgCn As NpgsqlConnection)
        Try
            pgCn.Close()
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "Close:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'pglBeginTransaction
    Public Sub pglBeginTransaction(ByRef pgCn As NpgsqlConnection)
        Try
            ' Serializable isolation is requested. The transaction is kept in the module field
            ' rather than returned, for the commit and rollback routines to find.
            npgTrans = pgCn.BeginTransaction(IsolationLevel.Serializable)
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "BeginTransaction:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'pglCommitTransaction
    Public Sub pglCommitTransaction(ByRef pgCn As NpgsqlConnection)
        Try
            ' If no transaction is pending, nothing is committed. The Finally clears the field
            ' even when Commit throws.
            If npgTrans IsNot Nothing Then
                npgTrans.Commit()
            End If
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "Commit:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            npgTrans = Nothing
        End Try
    End Sub
    'pglRollbackTransaction
    Public Sub pglRollbackTransaction(ByRef pgCn As NpgsqlConnection)
        Try
            If npgTrans IsNot Nothing Then
                npgTrans.Rollback()
            End If
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "Rollback:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Clearing the field in Finally lets a new pglBeginTransaction start cleanly after
            ' either outcome.
            npgTrans = Nothing
        End Try
    End Sub
    'pglCursorOpen
    Public Sub pglCursorOpen(ByRef pgCn As NpgsqlConnection, ByVal strSelectSQL As String, ByVal strTableName As String, ByRef npgDataAdapter As NpgsqlDataAdapter, ByRef npgDataSet As DataSet)
        Try
            With npgDataAdapter
                .SelectCommand = New NpgsqlCommand
                With .SelectCommand
                    .CommandText = 1        'クリア
                    .CommandText = strSelectSQL
                    .Connection = pgCn
                End With
            End With
            ' Every table in the passed data set is removed first, so after Fill it holds only the
            ' table named strTableName with this query's rows.
            npgDataSet.Tables.Clear()
            npgDataAdapter.Fill(npgDataSet, strTableName)

        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(ex.ToString, "CursorOpen:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'pglExcute
    Public Function pglExcute(ByRef pgCn As NpgsqlConnection, ByVal strSQL As String) As Boolean
        Dim blnErr As Boolean = False

        ' The return value is True when the statement failed and False on success. On failure the
        ' SQL text, not the exception, is shown in the dialog.
        Try
            Using pgCommand As New NpgsqlCommand(strSQL, pgCn)
                pgCommand.ExecuteNonQuery()
            End Using

        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "Execute:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnErr = True
        End Try

        Return blnErr
    End Function
    'pglExcuteScalar
    Public Function pglExcuteScalar(ByRef pgCn As NpgsqlConnection, ByVal strSQL As String) As String
        Dim objScalar As Object
        Dim strScalar As String = ""
        Dim pgCmd As NpgsqlCommand

        Try
            pgCmd = New NpgsqlCommand(strSQL, pgCn)
            Try
                objScalar = pgCmd.ExecuteScalar
                ' An empty result set gives Nothing and a database null gives DBNull, and both
                ' come back as an empty string. An error also returns an empty string, so callers
                ' cannot tell these cases apart.
                If objScalar IsNot Nothing Then
                    strScalar = objScalar.ToString
                End If
            Finally
                If pgCmd IsNot Nothing Then DirectCast(pgCmd, IDisposable).Dispose()
            End Try

        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "ExecuteScalar:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return strScalar
    End Function
    'pglExcuteScalarLine
    Public Function pglExcuteScalarLine(ByRef pgCn As NpgsqlConnection, ByVal strSQL As String) As String()
        Dim strReturn(0) As String
        Dim pgCmd As NpgsqlCommand
        Dim rdr As NpgsqlDataReader
        Dim shtItr As Short

        ' If no row is read or the query fails, the result is a one-element array holding Nothing.
        ' Callers can test element 0 for Nothing to detect that.
        strReturn(0) = Nothing
        Try
            pgCmd = New NpgsqlCommand(strSQL, pgCn)
            Try
                rdr = pgCmd.ExecuteReader
                Try
                    With rdr
                        If .Read Then
                            ' Only the first row is used. The array is resized to its column count
                            ' and each column is converted to text, with nulls becoming empty
                            ' strings.
                            ReDim strReturn(.FieldCount - 1)
                            For shtItr = 0 To .FieldCount - 1 Step 1
                                strReturn(shtItr) = rdr(shtItr).ToString
                            Next
                        End If
                    End With

                Finally
                    If rdr IsNot Nothing Then DirectCast(rdr, IDisposable).Dispose()
                End Try
            Finally
                If pgCmd IsNot Nothing Then DirectCast(pgCmd, IDisposable).Dispose()
            End Try

        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "ExecuteScalarLine:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return strReturn
    End Function
    'データベースの日付け形式に変換
    Public Function fncDatabaseDate(ByVal intMode As Integer, ByVal varData As Object) As String
        ' The result is meant to be spliced into SQL text: a date becomes a quoted literal such as
        ' 'yyyy/MM/dd' (with the time added when intMode is nonzero), and anything else becomes
        ' the bare keyword Null.
        If IsDate(varData) = True Then
            If intMode <> 0 Then    'yyyy/MM/dd HH:mm:ss形式
                Return "'" & CType(varData, Date).ToString("yyyy/MM/dd HH:mm:ss") & "'"
            Else                    'yyyy/MM/dd形式
                Return "'" & CType(varData, Date).ToString("yyyy/MM/dd") & "'"
            End If
        Else
            Return "Null"
        End If
    End Function
    'データベースの文字形式に変換
    Public Function fncDatabaseString(ByVal varText As Object, Optional ByVal blnSpace As Boolean = False) As String
        Dim strWork As String

        ' varText must not be Nothing, because ToString is called before any check.
        strWork = varText.ToString
        ' Unless blnSpace is True, the text goes through fncStringConvert: it is trimmed, cut at
        ' the first nul, and the words Null and Empty become empty.
        If blnSpace = False Then
            strWork = fncStringConvert(strWork)
        End If

        If strWork.Length <> 0 Then
            ' Single quotes are doubled for SQL, so it's becomes 'it''s'. An empty result gives
            ' the keyword Null instead of ''.
            Return "'" & strWork.Replace("'", "''") & "'"
        Else
            Return "Null"
        End If
    End Function
    '消費税計算式
    Public Function fncUsedTax(ByVal shtTaxMode As Short, ByVal shtRoundMode As Short, ByVal sngTaxPercen As Single, ByVal lngMoney As Long) As Long
        Dim lngUsedTax As Long
        Dim curMoney As Decimal

        ' sngTaxPercen is used as a fraction. For tax-included amounts the tax is the amount minus
        ' the amount divided by (1 + rate), so 1100 at 0.1 gives 1100 - 1000 = 100.
        If shtTaxMode <> 0 Then     '内税計算
            curMoney = lngMoney - (lngMoney / (1 + CDec(sngTaxPercen)))
            Select Case shtRoundMode
                Case 1  '切り捨て
                    lngUsedTax = Fix(curMoney)
                Case 2  '切り上げ
                    lngUsedTax = fncRoundValue(curMoney, 2)
                Case 0  '四捨五入
                    ' Adding a signed half before Fix rounds half away from zero, the same rule as
                    ' fncRoundValue mode 0.
                    lngUsedTax = Fix(curMoney + IIf(curMoney < 0, -0.5, 0.5))
            End Select
        Else                        '外税計算
            ' For tax-excluded amounts the tax is the amount times the rate, rounded by
            ' fncRoundValue using the same mode numbers.
            lngUsedTax = fncRoundValue(lngMoney * sngTaxPercen, shtRoundMode)
        End If

        Return lngUsedTax
    End Function
    'アクセス権設定
    Public Function fncDirectoryAccessRuleSet(ByVal strFolder As String) As String
        Dim objFol As DirectoryInfo = New DirectoryInfo(strFolder)
        Dim strErr As String = ""

        Try
            Dim fol As System.Security.AccessControl.DirectorySecurity = objFol.GetAccessControl
            ' Adds an allow rule giving the Everyone account full control, inherited by subfolders
            ' and files, on top of the folder's existing rules.
            Dim fls As New System.Security.AccessControl.FileSystemAccessRule("Everyone", FileSystemRights.FullControl,
                                                                              InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow)
            fol.AddAccessRule(fls)
            objFol.SetAccessControl(fol)

        Catch ex As Exception
            ' Errors are not raised. The message is returned instead, and an empty string means
            ' the rule was applied.
            strErr = ex.Message
        End Try

        Return strErr
    End Function
    'ファイルのバージョン情報を取得する
    Public Function fncGetVersion(ByVal strFile As String) As String
        Dim fvi As System.Diagnostics.FileVersionInfo =
                System.Diagnostics.FileVersionInfo.GetVersionInfo(strFile)
        Return fvi.FileVersion.ToString()
    End Function
    'SQL実行.
    Public Function fncSQLFileExcute(ByRef pgCn As NpgsqlConnection, ByVal strSQLFileName As String, Optional ByVal blnSemicolon As Boolean = False) As Boolean
        Dim strRead As String
        Dim strEx As String = ""
        Dim blnErr As Boolean = False
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding( _
            "Shift-JIS")

        'StreamReaderはShift-JISを使う
        Dim sr As New System.IO.StreamReader(strSQLFileName, enc)

        Try
            Do While sr.Peek() >= 0
                strRead = Trim(sr.ReadLine())
                ';で終わる行を文の終わりとする指定なら、その行までを空行と同じに実行する
                If blnSemicolon AndAlso strRead.EndsWith(";") AndAlso InStr(strRead, "/*", CompareMethod.Text) = 0 Then
                    strEx = strEx & strRead & vbCrLf
                    strRead = ""
                End If
                If strRead.Length <> 0 Then 'SQL発行
                    If InStr(strRead, "/*", CompareMethod.Text) = 0 Then
                        strEx = strEx & strRead & vbCrLf
                    End If
                ElseIf strEx.Length <> 0 Then   '実行.
                    ' pglExcute returns True on failure, which stops reading at the first failing
                    ' statement and leaves the rest of the file unexecuted.
                    blnErr = pglExcute(pgCn, strEx)
                    If blnErr = True Then
                        Exit Do
                    End If
                    strEx = ""
                End If
            Loop

        Finally
            sr.Close()
        End Try

        ' Runs the last gathered statement when the file does not end with a blank line, but only
        ' if nothing has failed. The result is True on failure, like pglExcute.
        If blnErr = False AndAlso strEx.Length > 0 Then
            blnErr = pglExcute(pgCn, strEx)
        End If
        Return blnErr
    End Function

End Module

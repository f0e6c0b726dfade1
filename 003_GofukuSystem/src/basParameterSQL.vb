''' <summary>
''' 値をパラメータ(@p0, @p1 ...の順)で渡すSQLの実行。エラー表示と戻値はpglExcuteに合わせる。空文字はNull。
''' 接続はCnn。トランザクション中ならその中で実行される。
''' </summary>
Module basParameterSQL

    Private Function fncParameterCommand(ByVal strSQL As String, ByVal objValues() As Object) As NpgsqlCommand
        Dim cmd As New NpgsqlCommand(strSQL, Cnn)
        ' Parameters are named p0, p1 and onward in array order, matching @p0, @p1 in strSQL.
        For shtIndex As Short = 0 To CShort(objValues.Length - 1)
            ' 空文字はNullで書く(fncDatabaseStringと同じ)
            Dim objValue As Object = objValues(shtIndex)
            ' Both Nothing and "" become DBNull. A non-string value never equals "", so zero and
            ' other values pass unchanged.
            If objValue Is Nothing OrElse "".Equals(objValue) Then objValue = DBNull.Value
            cmd.Parameters.AddWithValue("p" & shtIndex, objValue)
        Next
        Return cmd
    End Function

    '更新系SQLの実行  戻値：True=エラー
    Public Function pglParameterExcute(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As Boolean
        Try
            ' The command is disposed even when execution fails. Exceptions other than
            ' NpgsqlException reach the caller.
            Using cmd As NpgsqlCommand = fncParameterCommand(strSQL, objValues)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As NpgsqlException
            ' The cursor is reset to the default before the message box is shown.
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "Execute:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return True
        End Try
        Return False
    End Function

    'SELECTの結果を返す(エラー時は空のテーブル)
    Public Function fncParameterTableGet(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As DataTable
        Dim dtb As New DataTable
        Try
            Using cmd As NpgsqlCommand = fncParameterCommand(strSQL, objValues), da As New NpgsqlDataAdapter(cmd)
                da.Fill(dtb)
            End Using
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "CursorOpen:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
        ' The same table object is returned on error. Callers therefore see an error only as the
        ' message box, and otherwise check Rows.Count.
        Return dtb
    End Function

End Module

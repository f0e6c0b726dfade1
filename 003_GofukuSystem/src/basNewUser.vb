''' <summary>
''' SQL with parameters and master lists for the new-customer screens. Values are passed as
''' @p0, @p1, ... in order; an empty string goes to the database as Null, as fncDatabaseString
''' writes it.
''' </summary>
Module basNewUser

    Private Function subCommandGet(ByVal strSQL As String, ByVal objValue() As Object) As NpgsqlCommand
        Dim npgCommand As New NpgsqlCommand(strSQL, Cnn)
        For shtIndex As Short = 0 To objValue.Length - 1
            If TypeOf objValue(shtIndex) Is String AndAlso CStr(objValue(shtIndex)).Length = 0 Then objValue(shtIndex) = DBNull.Value
            npgCommand.Parameters.AddWithValue("p" & shtIndex, objValue(shtIndex))
        Next
        Return npgCommand
    End Function

    ''' <summary>
    '''     Excute実行 (True:エラー False:正常終了) </summary>
    Public Function pglParameterExcute(ByVal strSQL As String, ByVal ParamArray objValue() As Object) As Boolean
        Try
            Using npgCommand As NpgsqlCommand = subCommandGet(strSQL, objValue)
                npgCommand.ExecuteNonQuery()
            End Using
        Catch ex As NpgsqlException
            Cursor.Current = Cursors.Default
            MessageBox.Show(strSQL, "Execute:" & ex.BaseMessage, MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return True
        End Try
        Return False
    End Function

    ''' <summary>
    '''     検索データ獲得 </summary>
    Public Function pglParameterTableGet(ByVal strSQL As String, ByVal ParamArray objValue() As Object) As DataTable
        Dim tblData As New DataTable
        Using npgCommand As NpgsqlCommand = subCommandGet(strSQL, objValue), npgDataAdapter As New NpgsqlDataAdapter(npgCommand)
            npgDataAdapter.Fill(tblData)
        End Using
        Return tblData
    End Function

    ''' <summary>
    ''' Names of a master list (Q_BloodList, Q_JobList) for a grid combo with their codes in
    ''' shtCode; index 0 is the blank entry, code 0.
    ''' </summary>
    Public Function fncMasterListGet(ByVal strListName As String, ByRef shtCode() As Short) As String()
        Dim tblMaster As DataTable = pglParameterTableGet("SELECT MasterCode, MasterName FROM " & strListName & " ORDER BY MasterCode;")
        Dim strName(tblMaster.Rows.Count) As String
        ReDim shtCode(tblMaster.Rows.Count)
        strName(0) = ""
        For shtIndex As Short = 1 To tblMaster.Rows.Count
            strName(shtIndex) = tblMaster.Rows(shtIndex - 1)("MasterName").ToString
            shtCode(shtIndex) = tblMaster.Rows(shtIndex - 1)("MasterCode")
        Next
        Return strName
    End Function

End Module

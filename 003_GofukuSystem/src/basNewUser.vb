''' <summary>
''' Master lists for the customer and new-customer screens.
''' </summary>
Module basNewUser

    ''' <summary>
    ''' Names of a master list (Q_BloodList, Q_JobList) for a grid combo, with their codes in
    ''' shtCode; index 0 is the blank entry, code 0.
    ''' </summary>
    Public Function fncMasterListGet(ByVal strListName As String, ByRef shtCode() As Short) As String()
        Dim tblMaster As DataTable = fncParameterTableGet("SELECT MasterCode, MasterName FROM " & strListName & " ORDER BY MasterCode;")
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

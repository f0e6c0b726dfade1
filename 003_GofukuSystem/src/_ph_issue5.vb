' PLACEHOLDER: replaced by issue 5's work.
Module PlaceholderIssue5
    Public Structure usrYearPriceTag
        Public strUserCode As String
        Public Sub Initialize(ByVal strCode As String, ByVal strDate As String, ByVal lngTotal As Long)
        End Sub
        Public Sub Read()
        End Sub
        Public Sub Subtraction()
        End Sub
        Public Sub Addition()
        End Sub
        Public Function DataSave() As Boolean
            Return False
        End Function
    End Structure
    Public Structure usrGetItemTag
        Public strUserName As String
        Public shtItem(,) As Short
        Public Sub Initialize(ByVal strCode As String, ByVal strName As String)
            ReDim shtItem(24, 1)
        End Sub
        Public Sub Read()
        End Sub
        Public Sub Subtraction()
        End Sub
        Public Sub Addition(ByVal shtCode As Short, ByVal shtCount As Short)
        End Sub
        Public Function DataSave() As Boolean
            Return False
        End Function
    End Structure
End Module

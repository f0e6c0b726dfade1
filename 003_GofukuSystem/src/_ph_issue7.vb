' PLACEHOLDER: replaced by issue 7's work.
Module PlaceholderIssue7
    Public Structure usrConditionTag
        Public strCaption As String
        Public strSearchItem(,) As String
    End Structure
End Module

' BaseMessage was the server's message text in the Npgsql release this code was written for;
' the current Npgsql keeps it in PostgresException.MessageText.
Public Module NpgsqlExtension
    <System.Runtime.CompilerServices.Extension()>
    Public Function BaseMessage(ByVal ex As Npgsql.NpgsqlException) As String
        If TypeOf ex Is Npgsql.PostgresException Then Return DirectCast(ex, Npgsql.PostgresException).MessageText
        Return ex.Message
    End Function
End Module

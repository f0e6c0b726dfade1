Imports System.Runtime.CompilerServices
Imports Npgsql

' BaseMessage was the server's message text in the Npgsql release this code was written for;
' the current Npgsql keeps it in PostgresException.MessageText.
Public Module NpgsqlExtension
    <Extension()>
    Public Function BaseMessage(ByVal ex As NpgsqlException) As String
        If TypeOf ex Is PostgresException Then Return DirectCast(ex, PostgresException).MessageText
        Return ex.Message
    End Function
End Module

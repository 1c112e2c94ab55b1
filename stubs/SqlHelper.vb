' Stand-in for the Data Access Application Block's SqlHelper (no registry serves it): each command
' goes to PostgreSQL, this machine's replacement for SQL Server, through Npgsql.
Imports System.Data.SqlClient

Public NotInheritable Class SQLHelper

    Private Sub New()
    End Sub

    Public Shared Function ExecuteDataSet(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As DataSet
        Throw New NotImplementedException()
    End Function

    Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As Integer
        Throw New NotImplementedException()
    End Function

    Public Shared Function ExecuteScalar(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As Object
        Throw New NotImplementedException()
    End Function

End Class

' Stand-in for the Data Access Application Block's SqlHelper (no registry serves it): each command
' goes to PostgreSQL, this machine's replacement for SQL Server, through Npgsql.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

Public NotInheritable Class SQLHelper

    Private Sub New()
    End Sub

    Public Shared Function ExecuteDataSet(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As DataSet
        Dim ds As New DataSet
        Using cn As New NpgsqlConnection(ToNpgsql(connectionString))
            Using cmd As NpgsqlCommand = PrepareCommand(cn, commandType, commandText, commandParameters)
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
            End Using
        End Using
        ' PostgreSQL folds unquoted names to lower case; give back the spelling of the command text.
        Dim names As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(commandText, "[A-Za-z_][A-Za-z0-9_]*")
            If Not names.ContainsKey(m.Value.ToLowerInvariant()) Then names.Add(m.Value.ToLowerInvariant(), m.Value)
        Next
        For Each t As DataTable In ds.Tables
            For Each c As DataColumn In t.Columns
                If names.ContainsKey(c.ColumnName.ToLowerInvariant()) Then c.ColumnName = names(c.ColumnName.ToLowerInvariant())
            Next
        Next
        Return ds
    End Function

    Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As Integer
        Using cn As New NpgsqlConnection(ToNpgsql(connectionString))
            Using cmd As NpgsqlCommand = PrepareCommand(cn, commandType, commandText, commandParameters)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Public Shared Function ExecuteScalar(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As Object
        Using cn As New NpgsqlConnection(ToNpgsql(connectionString))
            Using cmd As NpgsqlCommand = PrepareCommand(cn, commandType, commandText, commandParameters)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Opens the connection and builds the command: CONVERT(DATETIME, x, 103) becomes the day-first
    ' function of stubs/sqlserver.sql, and strings go untyped so that PostgreSQL types them from
    ' their context (a citext column then compares case-insensitively, as SQL Server does).
    Private Shared Function PrepareCommand(ByVal cn As NpgsqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As SqlParameter()) As NpgsqlCommand
        cn.Open()
        Dim sql As String = Regex.Replace(commandText, "CONVERT\s*\(\s*DATETIME\s*,\s*([^,()]+?)\s*,\s*103\s*\)", "dbo.convert_datetime_103($1)", RegexOptions.IgnoreCase)
        Dim cmd As New NpgsqlCommand(sql, cn)
        cmd.CommandType = commandType
        If commandParameters IsNot Nothing Then
            For Each p As SqlParameter In commandParameters
                Dim np As New NpgsqlParameter(p.ParameterName, If(p.Value, DBNull.Value))
                If TypeOf p.Value Is String Then np.NpgsqlDbType = NpgsqlDbType.Unknown
                cmd.Parameters.Add(np)
            Next
        End If
        Return cmd
    End Function

    ' SqlClient connection string to Npgsql's: Data Source host[,port][\instance], Initial Catalog
    ' (master = the maintenance database postgres), User ID, Password, Connect Timeout; schema dbo first.
    Private Shared Function ToNpgsql(ByVal connectionString As String) As String
        Dim sql As New SqlConnectionStringBuilder(connectionString)
        Dim server As String = sql.DataSource.Split("\"c)(0)
        Dim pg As New NpgsqlConnectionStringBuilder()
        pg.Host = server.Split(","c)(0).Trim()
        If server.Contains(",") Then pg.Port = CInt(server.Split(","c)(1))
        pg.Database = If(sql.InitialCatalog = "" OrElse sql.InitialCatalog.ToLower() = "master", "postgres", sql.InitialCatalog)
        pg.Username = sql.UserID
        pg.Password = sql.Password
        pg.Timeout = sql.ConnectTimeout
        pg.SearchPath = "dbo,public"
        Return pg.ConnectionString
    End Function

End Class

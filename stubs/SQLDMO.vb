' Stand-in for SQL-DMO (the COM library for SQL Server management): the servers are this machine's PostgreSQL,
' listed and read through SQLHelper. LoginSecure (Windows authentication) here means the User ID and Password
' of the ConnectionString appSetting; without it Connect takes the login and password it is given.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Net.Sockets

Namespace SQLDMO

    Public Class Application

        ''' <summary>
        ''' The database servers that answer on this machine: PostgreSQL on the loopback port 5432,
        ''' named as a Data Source reaches it.
        ''' </summary>
        Public Function ListAvailableSQLServers() As NameList
            Dim names As New NameList
            Try
                Using probe As New TcpClient()
                    probe.Connect("127.0.0.1", 5432)
                    names.Add("127.0.0.1")
                End Using
            Catch ex As SocketException
            End Try
            Return names
        End Function

    End Class

    Public Class NameList
        Private ReadOnly mNames As New List(Of String)

        Friend Sub Add(ByVal name As String)
            mNames.Add(name)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mNames.Count
            End Get
        End Property

        ' 1-based, as in SQL-DMO.
        Default Public ReadOnly Property Item(ByVal index As Integer) As String
            Get
                Return mNames(index - 1)
            End Get
        End Property
    End Class

    Public Class SQLServer
        Private ReadOnly mDatabases As New List(Of Database)

        Public Property LoginTimeout() As Integer
        Public Property LoginSecure() As Boolean

        ' Throws when the server can't be reached or refuses the login.
        Public Sub Connect(ByVal serverName As String, Optional ByVal login As String = "", Optional ByVal password As String = "")
            Dim cnx As SqlConnectionStringBuilder
            If LoginSecure Then
                cnx = New SqlConnectionStringBuilder(ConfigurationManager.AppSettings("ConnectionString"))
            Else
                cnx = New SqlConnectionStringBuilder()
                cnx.UserID = login
                cnx.Password = password
            End If
            cnx.DataSource = serverName
            cnx.InitialCatalog = "master"
            If LoginTimeout > 0 Then cnx.ConnectTimeout = LoginTimeout
            Dim ds As DataSet = SQLHelper.ExecuteDataSet(cnx.ConnectionString, CommandType.Text, "SELECT datname FROM pg_database ORDER BY datname", Nothing)
            mDatabases.Clear()
            For Each row As DataRow In ds.Tables(0).Rows
                mDatabases.Add(New Database(CStr(row(0))))
            Next
        End Sub

        ' Connect holds no connection open, so there is nothing to close.
        Public Sub DisConnect()
        End Sub

        Public ReadOnly Property Databases() As List(Of Database)
            Get
                Return mDatabases
            End Get
        End Property
    End Class

    Public Class Database
        Private ReadOnly mName As String

        Friend Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        ' PostgreSQL's own databases.
        Public ReadOnly Property SystemObject() As Boolean
            Get
                Return mName = "postgres" OrElse mName = "template0" OrElse mName = "template1"
            End Get
        End Property
    End Class

End Namespace

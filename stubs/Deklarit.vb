' Stand-in for DeKlarit's runtime (the library behind its generated code, which can't be had): the
' transaction that mdlLogging opens, and the base of the typed DataAdapters in PhoneMonitoringBF.
Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' mdlLogging opens one around its adapter's Update but never hands it to the adapter, so Commit and
''' Dispose have nothing to pass on: each adapter command commits by itself.
''' </summary>
Public Class DeklaritTransaction
    Implements IDisposable

    Public Sub Commit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class

''' <summary>
''' Fill loads the first table of a DataSet from a SELECT, and Update writes that table's added,
''' changed and deleted rows back to one database table by its identity key.
''' </summary>
Public MustInherit Class DeklaritDataAdapter

    Private ReadOnly m_strTable As String
    Private ReadOnly m_strKey As String
    Private ReadOnly m_strSelect As String
    Private ReadOnly m_strFilter As String

    ''' <param name="tableName">The table that Update writes (and the name of a table that Fill adds).</param>
    ''' <param name="keyName">The identity key; Nothing for a view.</param>
    ''' <param name="selectText">Fill's SELECT, in the column order the callers read.</param>
    ''' <param name="filterText">Fill's WHERE when keys are given, keys as @p0, @p1...; by default the key.</param>
    Protected Sub New(ByVal tableName As String, ByVal keyName As String, ByVal selectText As String, Optional ByVal filterText As String = Nothing)
        m_strTable = tableName
        m_strKey = keyName
        m_strSelect = selectText
        m_strFilter = If(filterText, keyName & " = @p0")
    End Sub

    Private Shared ReadOnly Property ConnectionString() As String
        Get
            Return ConfigurationManager.AppSettings("ConnectionString")
        End Get
    End Property

    Private Shared Function Parameters(ByVal values As IList(Of Object)) As SqlParameter()
        Dim params(values.Count - 1) As SqlParameter
        For i As Integer = 0 To values.Count - 1
            params(i) = New SqlParameter("@p" & i, If(values(i), DBNull.Value))
        Next
        Return params
    End Function

    ''' <summary>
    ''' With no keys every row; otherwise the rows that match the filter.
    ''' </summary>
    Public Sub Fill(ByVal dataSet As DataSet, ByVal ParamArray keys() As Object)
        Dim strSQL As String = m_strSelect
        If keys.Length > 0 Then strSQL &= " WHERE " & m_strFilter
        Dim result As DataSet = SQLHelper.ExecuteDataSet(ConnectionString, CommandType.Text, strSQL, Parameters(keys))
        Dim source As DataTable = result.Tables(0)

        If dataSet.Tables.Count = 0 Then
            result.Tables.Remove(source)
            source.TableName = m_strTable
            dataSet.Tables.Add(source)
        Else
            ' A typed table: its rows are made by the table, so they come out typed.
            dataSet.Tables(0).Load(source.CreateDataReader())
        End If
    End Sub

    Public Sub Update(ByVal dataSet As DataSet)
        Dim table As DataTable = dataSet.Tables(0)
        Dim names As New List(Of String)
        For Each column As DataColumn In table.Columns
            If String.Compare(column.ColumnName, m_strKey, True) <> 0 Then names.Add(column.ColumnName)
        Next

        For Each row As DataRow In table.Rows
            Dim values As New List(Of Object)
            Select Case row.RowState
                Case DataRowState.Added
                    ' The database gives the key, and the row gets it back.
                    For Each name As String In names
                        values.Add(row(name))
                    Next
                    Dim strSQL As String = "INSERT INTO " & m_strTable & " (" & String.Join(", ", names) & ") VALUES (" & _
                        String.Join(", ", Enumerable.Range(0, names.Count).Select(Function(i) "@p" & i)) & ") RETURNING " & m_strKey
                    Dim id As Object = SQLHelper.ExecuteScalar(ConnectionString, CommandType.Text, strSQL, Parameters(values))
                    row(m_strKey) = id
                Case DataRowState.Modified
                    For Each name As String In names
                        values.Add(row(name))
                    Next
                    values.Add(row(m_strKey, DataRowVersion.Original))
                    Dim strSQL As String = "UPDATE " & m_strTable & " SET " & _
                        String.Join(", ", names.Select(Function(n, i) n & " = @p" & i)) & " WHERE " & m_strKey & " = @p" & names.Count
                    SQLHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, strSQL, Parameters(values))
                Case DataRowState.Deleted
                    values.Add(row(m_strKey, DataRowVersion.Original))
                    SQLHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, "DELETE FROM " & m_strTable & " WHERE " & m_strKey & " = @p0", Parameters(values))
            End Select
        Next
        table.AcceptChanges()
    End Sub

End Class

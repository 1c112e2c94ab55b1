Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection

' Shared plumbing of the business objects: the connection string, running SQL through SQLHelper
' and copying a result row into an object's properties.
Friend Module BOData

    Friend Function Cnx() As String
        Return ConfigurationManager.AppSettings("ConnectionString")
    End Function

    Friend Function P(ByVal name As String, ByVal value As Object) As SqlParameter
        Return New SqlParameter(name, If(value, DBNull.Value))
    End Function

    Friend Function Query(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As DataSet
        Return SQLHelper.ExecuteDataSet(Cnx(), CommandType.Text, sql, params)
    End Function

    Friend Function Scalar(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As Object
        Return SQLHelper.ExecuteScalar(Cnx(), CommandType.Text, sql, params)
    End Function

    Friend Sub Execute(ByVal sql As String, ByVal ParamArray params() As SqlParameter)
        SQLHelper.ExecuteNonQuery(Cnx(), CommandType.Text, sql, params)
    End Sub

    ' The first row of the query; a missing row throws.
    Friend Function FirstRow(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As DataRow
        Dim t As DataTable = Query(sql, params).Tables(0)
        If t.Rows.Count = 0 Then Throw New DataException("No row found: " & sql)
        Return t.Rows(0)
    End Function

    ' Copies each column into the property of the same name (NULL leaves the default), and the
    ' row and its DataSet into the <Type>Row and <Type>DataSet properties.
    Friend Sub Load(ByVal target As Object, ByVal row As DataRow)
        Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim t As Type = target.GetType()
        For Each col As DataColumn In row.Table.Columns
            Dim prop As PropertyInfo = t.GetProperty(col.ColumnName, flags)
            If prop IsNot Nothing AndAlso prop.CanWrite AndAlso Not IsDBNull(row(col)) Then
                prop.SetValue(target, Convert.ChangeType(row(col), prop.PropertyType), Nothing)
            End If
        Next
        SetIfFits(target, t.GetProperty(t.Name & "DataSet", flags), row.Table.DataSet)
        SetIfFits(target, t.GetProperty(t.Name & "Row", flags), row)
    End Sub

    Private Sub SetIfFits(ByVal target As Object, ByVal prop As PropertyInfo, ByVal value As Object)
        If prop IsNot Nothing AndAlso prop.PropertyType.IsInstanceOfType(value) Then prop.SetValue(target, value, Nothing)
    End Sub

End Module

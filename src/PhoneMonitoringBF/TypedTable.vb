Imports System.Reflection

''' <summary>
''' Base of the typed tables: the columns are given as name, type pairs in table order, and the rows
''' are of type TRow, so indexing and LINQ give typed rows.
''' </summary>
Public MustInherit Class TypedTable(Of TRow As DataRow)
    Inherits TypedTableBase(Of TRow)

    Protected Sub New(ByVal name As String, ByVal ParamArray columns() As Object)
        TableName = name
        For i As Integer = 0 To columns.Length - 1 Step 2
            Me.Columns.Add(CStr(columns(i)), CType(columns(i + 1), Type))
        Next
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
        Get
            Return CType(Rows(index), TRow)
        End Get
    End Property

    Protected Overrides Function GetRowType() As Type
        Return GetType(TRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return CType(Activator.CreateInstance(GetType(TRow), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, New Object() {builder}, Nothing), DataRow)
    End Function

End Class

''' <summary>
''' Base of the typed rows: a column holding DBNull reads as the property type's default.
''' </summary>
Public MustInherit Class TypedRow
    Inherits DataRow

    Protected Sub New(ByVal builder As DataRowBuilder)
        MyBase.New(builder)
    End Sub

    Protected Function GetValue(Of T)(ByVal column As String) As T
        Dim value As Object = Me(column)
        If IsDBNull(value) Then Return Nothing
        Return DirectCast(value, T)
    End Function

End Class

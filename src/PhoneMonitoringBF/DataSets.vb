' The typed DataSets: Fill of the matching DataAdapter loads Tables(0). Those whose tables or rows
' the code uses by name are typed (one table, typed rows); the others are plain DataSets.

Public Class xErrorLoggingDataSet
    Inherits DataSet

    ''' <summary>
    ''' The initializer creates the table once per DataSet, before the constructor body runs. The
    ''' property therefore already holds the table when New adds it to Tables.
    ''' </summary>
    Public ReadOnly Property xErrorLogging() As New xErrorLoggingDataTable

    Public Sub New()
        ' This is the only table added, so it is Tables(0), the table the matching adapter's Fill
        ' loads.
        Tables.Add(xErrorLogging)
    End Sub

    Public Class xErrorLoggingDataTable
        Inherits TypedTable(Of xErrorLoggingRow)

        Public Sub New()
            ' These are name and type pairs, which TypedTable's constructor reads two at a time.
            ' Their order is the position order used by ItemArray below and by the adapter's
            ' SELECT.
            MyBase.New("xErrorLogging", "ErrorLoggingID", GetType(Integer), "ErrorLoggingDescription", GetType(String), "ErrorLoggingDate", GetType(Date), "UserID", GetType(Integer))
        End Sub

        ''' <summary>
        ''' The row is only added to this table and returned; nothing in this method touches the
        ''' database.
        ''' </summary>
        Public Function AddxErrorLoggingRow(ByVal ErrorLoggingDescription As String, ByVal ErrorLoggingDate As Date, ByVal UserID As Integer) As xErrorLoggingRow
            ' NewRow goes through TypedTable.NewRowFromBuilder, which builds an xErrorLoggingRow,
            ' so this CType cannot fail.
            Dim row As xErrorLoggingRow = CType(NewRow(), xErrorLoggingRow)
            ' Nothing leaves the identity key to the database.
            row.ItemArray = New Object() {Nothing, ErrorLoggingDescription, ErrorLoggingDate, UserID}
            Rows.Add(row)
            Return row
        End Function

    End Class

    Public Class xErrorLoggingRow
        Inherits TypedRow

        ''' <summary>
        ''' The constructor is Friend, so outside code cannot New a row directly. TypedTable reaches
        ''' it by reflection, with the NonPublic binding flag, when NewRow is called.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class

Public Class xCompanyTypesDataSet
    Inherits DataSet

    Public ReadOnly Property xCompanyTypes() As New xCompanyTypesDataTable

    Public Sub New()
        Tables.Add(xCompanyTypes)
    End Sub

    Public Class xCompanyTypesDataTable
        Inherits TypedTable(Of xCompanyTypesRow)

        Public Sub New()
            ' CompanyTypeShow is Boolean here and is what vwCompanyTypeByBlnShow filters on.
            MyBase.New("xCompanyTypes", "CompanyTypeID", GetType(Integer), "CompanyTypeName", GetType(String), "CompanyTypeShow", GetType(Boolean))
        End Sub

    End Class

    Public Class xCompanyTypesRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CompanyTypeID() As Integer
            Get
                ' GetValue uses DirectCast, so the boxed value must be exactly Integer. If the
                ' column type in the constructor changed to Long, this getter would throw
                ' InvalidCastException.
                Return GetValue(Of Integer)("CompanyTypeID")
            End Get
            Set(ByVal value As Integer)
                ' The setter writes the value as given; these properties give no way to store
                ' DBNull.
                Me("CompanyTypeID") = value
            End Set
        End Property

        Public Property CompanyTypeName() As String
            Get
                ' A NULL name reads as Nothing.
                Return GetValue(Of String)("CompanyTypeName")
            End Get
            Set(ByVal value As String)
                Me("CompanyTypeName") = value
            End Set
        End Property

        Public Property CompanyTypeShow() As Boolean
            Get
                ' A NULL CompanyTypeShow reads as False, the same as a stored False, so the two
                ' cannot be told apart through this property.
                Return GetValue(Of Boolean)("CompanyTypeShow")
            End Get
            Set(ByVal value As Boolean)
                Me("CompanyTypeShow") = value
            End Set
        End Property

    End Class

End Class

Public Class xCompaniesDataSet
    Inherits DataSet

    Public ReadOnly Property xCompanies() As New xCompaniesDataTable

    Public Sub New()
        Tables.Add(xCompanies)
    End Sub

    Public Class xCompaniesDataTable
        Inherits TypedTable(Of xCompaniesRow)

        Public Sub New()
            ' CompanyTypeID is Integer here while the xCompanies business object holds it as Long.
            ' BOData.Load bridges the two with Convert.ChangeType.
            MyBase.New("xCompanies", "CompanyID", GetType(Integer), "CompanyCode", GetType(String), "CompanyName", GetType(String), "CompanyABN", GetType(String), "CompanyDate", GetType(Date), "CompanyIsActive", GetType(Boolean), "CompanyNote", GetType(String), "CompanyTypeID", GetType(Integer), "CompanyWebsite", GetType(String))
        End Sub

    End Class

    ''' <summary>
    ''' The xCompanies business object takes this typed row in its constructor and copies its
    ''' columns by name.
    ''' </summary>
    Public Class xCompaniesRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CompanyID() As Integer
            Get
                Return GetValue(Of Integer)("CompanyID")
            End Get
            Set(ByVal value As Integer)
                Me("CompanyID") = value
            End Set
        End Property

        Public Property CompanyCode() As String
            Get
                Return GetValue(Of String)("CompanyCode")
            End Get
            Set(ByVal value As String)
                Me("CompanyCode") = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return GetValue(Of String)("CompanyName")
            End Get
            Set(ByVal value As String)
                Me("CompanyName") = value
            End Set
        End Property

        Public Property CompanyABN() As String
            Get
                Return GetValue(Of String)("CompanyABN")
            End Get
            Set(ByVal value As String)
                Me("CompanyABN") = value
            End Set
        End Property

        Public Property CompanyDate() As Date
            Get
                ' A NULL CompanyDate reads as Nothing for Date, which is 1/1/0001 00:00:00.
                Return GetValue(Of Date)("CompanyDate")
            End Get
            Set(ByVal value As Date)
                Me("CompanyDate") = value
            End Set
        End Property

        Public Property CompanyIsActive() As Boolean
            Get
                ' A NULL CompanyIsActive reads as False, so the company looks inactive.
                Return GetValue(Of Boolean)("CompanyIsActive")
            End Get
            Set(ByVal value As Boolean)
                Me("CompanyIsActive") = value
            End Set
        End Property

        Public Property CompanyNote() As String
            Get
                Return GetValue(Of String)("CompanyNote")
            End Get
            Set(ByVal value As String)
                Me("CompanyNote") = value
            End Set
        End Property

        Public Property CompanyTypeID() As Integer
            Get
                ' A NULL type reads as 0.
                Return GetValue(Of Integer)("CompanyTypeID")
            End Get
            Set(ByVal value As Integer)
                Me("CompanyTypeID") = value
            End Set
        End Property

        Public Property CompanyWebsite() As String
            Get
                Return GetValue(Of String)("CompanyWebsite")
            End Get
            Set(ByVal value As String)
                Me("CompanyWebsite") = value
            End Set
        End Property

    End Class

End Class

Public Class xAttachmentDataSet
    Inherits DataSet

    Public ReadOnly Property xAttachment() As New xAttachmentDataTable

    Public Sub New()
        Tables.Add(xAttachment)
    End Sub

    Public Class xAttachmentDataTable
        Inherits TypedTable(Of xAttachmentRow)

        Public Sub New()
            ' Same pattern as xErrorLogging: four columns in the order xAttachmentDataAdapter
            ' selects them.
            MyBase.New("xAttachment", "AttachmentID", GetType(Integer), "AttachmentForeignID", GetType(Integer), "AttachmentTypeID", GetType(Integer), "AttachmentFileName", GetType(String))
        End Sub

    End Class

    Public Class xAttachmentRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class

Public Class xDefaultsDataSet
    Inherits DataSet

    Public ReadOnly Property xDefaults() As New xDefaultsDataTable

    Public Sub New()
        Tables.Add(xDefaults)
    End Sub

    Public Class xDefaultsDataTable
        Inherits TypedTable(Of xDefaultsRow)

        Public Sub New()
            MyBase.New("xDefaults", "DefaultID", GetType(Integer), "DefaultName", GetType(String), "DefaultValue", GetType(String))
        End Sub

    End Class

    Public Class xDefaultsRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class

Public Class xPrivilegesDataSet
    Inherits DataSet

    Public ReadOnly Property xPrivileges() As New xPrivilegesDataTable

    Public Sub New()
        Tables.Add(xPrivileges)
    End Sub

    Public Class xPrivilegesDataTable
        Inherits TypedTable(Of xPrivilegesRow)

        Public Sub New()
            ' PrivilegeLevel is Integer, the same type ClsUserPermission converts it to with CInt.
            MyBase.New("xPrivileges", "PrivilegeID", GetType(Integer), "PrivilegeLevel", GetType(Integer), "PrivilegeDescription", GetType(String))
        End Sub

    End Class

    Public Class xPrivilegesRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class

Public Class xSalutationDataSet
    Inherits DataSet

    Public ReadOnly Property xSalutation() As New xSalutationDataTable

    Public Sub New()
        Tables.Add(xSalutation)
    End Sub

    Public Class xSalutationDataTable
        Inherits TypedTable(Of xSalutationRow)

        Public Sub New()
            ' Two columns only: ID and name, as xSalutationDataAdapter selects them.
            MyBase.New("xSalutation", "SalutationID", GetType(Integer), "SalutationName", GetType(String))
        End Sub

    End Class

    Public Class xSalutationRow
        Inherits TypedRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

    End Class

End Class

''' <summary>
''' This DataSet declares no tables. Tables(0) and its columns come only from what the adapter's
''' Fill loads, and its rows are plain DataRow objects read by name or position.
''' </summary>
Public Class vwCompanyTypeByBlnShowDataSet
    Inherits DataSet
End Class

Public Class vwCompaniesDataSet
    Inherits DataSet
End Class

Public Class vwAddressDataSet
    Inherits DataSet
End Class

Public Class xAddressesDataSet
    Inherits DataSet
End Class

Public Class xAddressTypesDataSet
    Inherits DataSet
End Class

Public Class vwCompanyInfoContactsDataSet
    Inherits DataSet
End Class

Public Class xContactsDataSet
    Inherits DataSet
End Class

Public Class sAttachmentDataSet
    Inherits DataSet
End Class

Public Class xAttachmentTypeDataSet
    Inherits DataSet
End Class

Public Class xDepartmentDataSet
    Inherits DataSet
End Class

''' <summary>
''' Like the other plain DataSets, this one has no typed rows; user columns, the password included,
''' are read by name.
''' </summary>
Public Class xUsersDataSet
    Inherits DataSet
End Class

Public Class vwUsersByExactUserNameDataSet
    Inherits DataSet
End Class

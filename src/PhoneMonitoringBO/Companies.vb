Imports PhoneMonitoringBF

' Companies (table xCompanies), company types, trading-as links and contacts.

Public Class xCompanies
    ''' <summary>
    ''' Load sets this only when the row's DataSet is an xCompaniesDataSet, since SetIfFits checks
    ''' the type. A row from any other DataSet leaves it Nothing.
    ''' </summary>
    Public Property xCompaniesDataSet As xCompaniesDataSet
    Public Property xCompaniesRow As xCompaniesDataSet.xCompaniesRow
    Public Property CompanyID As Long
    Public Property CompanyCode As String
    Public Property CompanyName As String
    Public Property CompanyABN As String
    Public Property CompanyDate As Date
    Public Property CompanyIsActive As Boolean
    Public Property CompanyNote As String
    ''' <summary>
    ''' This is Long while the table column is Integer; Convert.ChangeType in Load widens the value.
    ''' </summary>
    Public Property CompanyTypeID As Long
    Public Property CompanyWebsite As String

    ''' <summary>
    ''' The constructor takes a typed row, such as one from xCompaniesCollection's table.
    ''' </summary>
    Public Sub New(ByVal row As xCompaniesDataSet.xCompaniesRow)
        BOData.Load(Me, row)
    End Sub
End Class

''' <summary>
''' All companies, as the typed table xCompaniesDataTable.
''' </summary>
Public Class xCompaniesCollection
    ''' <summary>
    ''' This is Nothing until Fill runs.
    ''' </summary>
    Public Property xCompaniesDataTable As xCompaniesDataSet.xCompaniesDataTable

    ''' <summary>
    ''' Each call uses a new DataSet and adapter and loads every company, since the SELECT has no
    ''' condition.
    ''' </summary>
    Public Sub Fill()
        Dim ds As New xCompaniesDataSet
        Dim da As New xCompaniesDataAdapter
        da.Fill(ds)
        ' ds.xCompanies is the same table the adapter's Fill loaded as Tables(0).
        xCompaniesDataTable = ds.xCompanies
    End Sub
End Class

Public Class xCompanyTypes
    ''' <summary>
    ''' The type is a plain DataSet, so SetIfFits accepts the DataSet of any row.
    ''' </summary>
    Public Property xCompanyTypesDataSet As DataSet
    Public Property xCompanyTypesRow As DataRow
    Public Property CompanyTypeID As Long
    Public Property CompanyTypeName As String
    Public Property CompanyTypeShow As Boolean

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub
End Class

''' <summary>
''' All company types, as the typed table xCompanyTypesDataTable.
''' </summary>
Public Class xCompanyTypesCollection
    Public Property xCompanyTypesDataTable As xCompanyTypesDataSet.xCompanyTypesDataTable

    Public Sub Fill()
        Dim ds As New xCompanyTypesDataSet
        Dim da As New xCompanyTypesDataAdapter
        da.Fill(ds)
        ' This keeps the typed table Fill loaded; its rows read NULL columns as defaults through
        ' TypedRow.GetValue.
        xCompanyTypesDataTable = ds.xCompanyTypes
    End Sub
End Class

''' <summary>
''' Links a company (CompanyID) to one of its trading-as companies (TradeAsID, 0 for none).
''' </summary>
Public Class CompanyTradeAs
    Public Property CompanyTradeAsDataSet As DataSet
    Public Property CompanyTradeAsRow As DataRow
    Public Property CompanyTradeAsID As Long
    Public Property CompanyID As Long
    ''' <summary>
    ''' A NULL TradeAsID also reads as 0, since Load leaves the default.
    ''' </summary>
    Public Property TradeAsID As Long

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    Public Sub Fill(ByVal id As Long)
        ' FirstRow throws a DataException when no link has this ID.
        BOData.Load(Me, BOData.FirstRow("SELECT CompanyTradeAsID, CompanyID, TradeAsID FROM CompanyTradeAs WHERE CompanyTradeAsID = @ID", BOData.P("@ID", id)))
    End Sub
End Class

Public Class xContacts
    Public Property xContactsDataSet As DataSet
    Public Property xContactsRow As DataRow
    Public Property ContactID As Long
    Public Property ContactCode As String
    Public Property ContactPosition As String
    Public Property ContactFirstName As String
    Public Property ContactLastName As String
    Public Property ContactInitials As String
    Public Property ContactPhone1 As String
    Public Property ContactPhone2 As String
    Public Property ContactMobile As String
    Public Property ContactFax As String
    Public Property ContactEmail As String
    Public Property ContactNote As String
    Public Property ContactIsActive As Boolean
    Public Property SalutationID As Long
    Public Property CompanyID As Long
    Public Property DepartmentID As Long
    ''' <summary>
    ''' Convert.ChangeType returns a Byte() value unchanged when the target type is Byte(). A NULL
    ''' picture leaves this Nothing.
    ''' </summary>
    Public Property ContactPicture As Byte()

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    Public Sub Fill(ByVal id As Long)
        ' The column list is the same as xContactsDataAdapter's. FirstRow throws a DataException
        ' when the contact is missing.
        BOData.Load(Me, BOData.FirstRow("SELECT ContactID, ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, " & _
            "ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, " & _
            "CompanyID, DepartmentID, ContactPicture FROM xContacts WHERE ContactID = @ID", BOData.P("@ID", id)))
    End Sub
End Class

Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports PhoneMonitoringBO

''' <summary>
''' The program's data access: every read and write of the forms goes through these shared members,
''' which hand their SQL with SqlParameter values to SQLHelper. A text filter of "" and an ID filter
''' of 0 mean "any".
''' </summary>
Public Class clsDatabaseFunctions

#Region "Helpers"

    ''' <summary>
    ''' Read again on every call. Query, Exec and Scalar all connect through it, while the two
    ''' database-creation methods build or receive their own connection strings.
    ''' </summary>
    Private Shared Function Cnx() As String
        Return ConfigurationManager.AppSettings("ConnectionString")
    End Function

    Private Shared Function P(ByVal name As String, ByVal value As Object) As SqlParameter
        Return New SqlParameter(name, If(value, DBNull.Value))
    End Function

    ''' <summary>
    ''' Every caller reads Tables(0) of the result.
    ''' </summary>
    Private Shared Function Query(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As DataSet
        Return SQLHelper.ExecuteDataSet(Cnx(), CommandType.Text, sql, params)
    End Function

    ''' <summary>
    ''' Callers treat the result as the number of affected rows; several return "&gt; 0" as success,
    ''' and UserUpdate inserts when it is 0.
    ''' </summary>
    Private Shared Function Exec(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As Integer
        Return SQLHelper.ExecuteNonQuery(Cnx(), CommandType.Text, sql, params)
    End Function

    ''' <summary>
    ''' Used to read back new IDs from INSERT ... RETURNING and single values such as COUNT(*).
    ''' </summary>
    Private Shared Function Scalar(ByVal sql As String, ByVal ParamArray params() As SqlParameter) As Object
        Return SQLHelper.ExecuteScalar(Cnx(), CommandType.Text, sql, params)
    End Function

    ' One business object a row of the query.
    Private Shared Function ListOf(Of T)(ByVal make As Func(Of DataRow, T), ByVal sql As String, ByVal ParamArray params() As SqlParameter) As List(Of T)
        ' Builds one object per row in query order. An empty result gives an empty list, never
        ' Nothing.
        Dim lst As New List(Of T)
        For Each row As DataRow In Query(sql, params).Tables(0).Rows
            lst.Add(make(row))
        Next
        Return lst
    End Function

    ' The first row's business object, or Nothing when there is no row.
    Private Shared Function FirstOf(Of T As Class)(ByVal make As Func(Of DataRow, T), ByVal sql As String, ByVal ParamArray params() As SqlParameter) As T
        ' Builds the object for every row before taking the first. The query's ORDER BY therefore
        ' decides which row wins when several match, e.g. the lowest ID among duplicate names.
        Return ListOf(make, sql, params).FirstOrDefault()
    End Function

    ' Companies go through the typed xCompanies table, as xCompanies wraps its typed rows.
    Private Shared Function CompanyList(ByVal where As String, ByVal ParamArray params() As SqlParameter) As List(Of xCompanies)
        ' The untyped result is copied into the typed xCompanies table through a DataReader, which
        ' matches its columns by name, so CompanySelect must keep the typed table's column names.
        ' The "where" text may begin with a JOIN, as in GetTradingAsCompanies. Callers must not
        ' add their own ORDER BY, because one is appended here.
        Dim ds As New PhoneMonitoringBF.xCompaniesDataSet
        ds.xCompanies.Load(Query(CompanySelect & where & " ORDER BY c.CompanyName", params).Tables(0).CreateDataReader())
        Dim lst As New List(Of xCompanies)
        For Each row As PhoneMonitoringBF.xCompaniesDataSet.xCompaniesRow In ds.xCompanies.Rows
            lst.Add(New xCompanies(row))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' The trailing space lets callers append a WHERE or JOIN directly, and the alias c is what
    ''' those fragments refer to.
    ''' </summary>
    Private Const CompanySelect As String = "SELECT c.CompanyID, c.CompanyCode, c.CompanyName, c.CompanyABN, c.CompanyDate, " & _
        "c.CompanyIsActive, c.CompanyNote, c.CompanyTypeID, c.CompanyWebsite FROM xCompanies c "

    ''' <summary>
    ''' Returns False so that a catch block can log and return in one statement. The exception
    ''' itself is dropped, and the caller sees only False. Methods returning objects call it and
    ''' then return Nothing themselves.
    ''' </summary>
    Private Shared Function Failed(ByVal strFunction As String, ByVal ex As Exception) As Boolean
        clsGeneralMethods.WriteToLogFile("clsDatabaseFunctions." & strFunction, ex.Message)
        Return False
    End Function

#End Region

#Region "Company status and types"

    ''' <summary>
    ''' Counts exact name matches, so a result above 0 means the status name already exists;
    ''' StatusInsert itself does no such check.
    ''' </summary>
    Public Shared Function StatusCheck(ByVal strName As String) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM xCompanyStatus WHERE StatusName = @Name", P("@Name", strName)))
    End Function

    Public Shared Sub StatusInsert(ByVal strName As String)
        Exec("INSERT INTO xCompanyStatus (StatusName) VALUES (@Name)", P("@Name", strName))
    End Sub

    ''' <summary>
    ''' Company types of that name ("" = all) whose Show flag is blnShow. Throws when the database
    ''' can't be reached: the connection test relies on it.
    ''' </summary>
    Public Shared Function CompanyTypeGetDataset(ByVal strName As String, ByVal blnShow As Boolean) As DataSet
        ' An empty name matches every type because "@Name = ''" is then true. The Show flag is
        ' always compared, so there is no "any" value for it: ("", True) gives every shown type
        ' and no hidden one.
        Return Query("SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes " & _
            "WHERE (CompanyTypeName = @Name OR @Name = '') AND CompanyTypeShow = @Show ORDER BY CompanyTypeID", P("@Name", strName), P("@Show", blnShow))
    End Function

    Public Shared Sub CompanyTypeInsert(ByVal strName As String, ByVal blnShow As Boolean)
        Exec("INSERT INTO xCompanyTypes (CompanyTypeName, CompanyTypeShow) VALUES (@Name, @Show)", P("@Name", strName), P("@Show", blnShow))
    End Sub

    ''' <summary>
    ''' Gives the lowest-ID type when the name is duplicated, and Nothing when no type has the name.
    ''' </summary>
    Public Shared Function GetCompanyType(ByVal strName As String) As xCompanyTypes
        Return FirstOf(Function(r) New xCompanyTypes(r), "SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes " & _
            "WHERE CompanyTypeName = @Name ORDER BY CompanyTypeID", P("@Name", strName))
    End Function

    Public Shared Function GetCompanyTypeListAll() As DataSet
        Return Query("SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes ORDER BY CompanyTypeID")
    End Function

#End Region

#Region "Companies and trading-as"

    ''' <summary>
    ''' Companies by code and name (parts of them), type name, active flag and the type's Show flag.
    ''' </summary>
    Public Shared Function CompanyGetDataset(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean, ByVal blnTypeShow As Boolean) As DataSet
        ' Code and name match as substrings, so "" matches any non-NULL value, while a company
        ' with a NULL code or name never matches. The inner JOIN drops companies whose type ID has
        ' no xCompanyTypes row. Characters such as % or _ typed by the user act as LIKE wildcards.
        Return Query("SELECT c.CompanyID, c.CompanyCode, c.CompanyName, c.CompanyABN, c.CompanyDate, c.CompanyIsActive, c.CompanyNote, " & _
            "c.CompanyTypeID, c.CompanyWebsite, t.CompanyTypeName, t.CompanyTypeShow FROM xCompanies c JOIN xCompanyTypes t ON t.CompanyTypeID = c.CompanyTypeID " & _
            "WHERE c.CompanyCode LIKE '%' || @Code || '%' AND c.CompanyName LIKE '%' || @Name || '%' AND (t.CompanyTypeName = @Type OR @Type = '') " & _
            "AND c.CompanyIsActive = @Active AND t.CompanyTypeShow = @Show ORDER BY c.CompanyName", _
            P("@Code", strCode), P("@Name", strName), P("@Type", strType), P("@Active", blnIsActive), P("@Show", blnTypeShow))
    End Function

    ''' <summary>
    ''' Inserts a company of the type named strType; intCompanyID receives its new ID.
    ''' </summary>
    Public Shared Function CompanyInsert(ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal strType As String, ByVal strWebsite As String, ByRef intCompanyID As Integer) As Boolean
        Try
            ' The type ID is looked up by name inside the insert: MIN takes the lowest ID when the
            ' name is duplicated and gives NULL when no type has the name. CompanyDate is stamped
            ' with Now here, and CompanyUpdate never changes it. intCompanyID is assigned only
            ' after the insert returns, so on failure it keeps the caller's value.
            intCompanyID = CInt(Scalar("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite) " & _
                "VALUES (@Code, @Name, @ABN, @Date, @Active, @Note, (SELECT MIN(CompanyTypeID) FROM xCompanyTypes WHERE CompanyTypeName = @Type), @Website) RETURNING CompanyID", _
                P("@Code", strCode), P("@Name", strName), P("@ABN", strABN), P("@Date", Now), P("@Active", blnIsActive), P("@Note", strNote), P("@Type", strType), P("@Website", strWebsite)))
            Return True
        Catch ex As Exception
            Return Failed("CompanyInsert", ex)
        End Try
    End Function

    Public Shared Function CompanyUpdate(ByVal intCompanyID As Integer, ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCompanyTypeID As Integer, ByVal strWebsite As String) As Boolean
        Try
            ' Unlike CompanyInsert, the type is given by ID. Success does not depend on a row
            ' matching: an unknown intCompanyID still returns True.
            Exec("UPDATE xCompanies SET CompanyCode = @Code, CompanyName = @Name, CompanyABN = @ABN, CompanyIsActive = @Active, CompanyNote = @Note, " & _
                "CompanyTypeID = @TypeID, CompanyWebsite = @Website WHERE CompanyID = @ID", P("@Code", strCode), P("@Name", strName), P("@ABN", strABN), _
                P("@Active", blnIsActive), P("@Note", strNote), P("@TypeID", intCompanyTypeID), P("@Website", strWebsite), P("@ID", intCompanyID))
            Return True
        Catch ex As Exception
            Return Failed("CompanyUpdate", ex)
        End Try
    End Function

    ''' <summary>
    ''' Has no Try, so errors reach the caller instead of being logged.
    ''' </summary>
    Public Shared Sub CompanyChangeStatus(ByVal intCompanyID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xCompanies SET CompanyIsActive = @Active WHERE CompanyID = @ID", P("@Active", blnIsActive), P("@ID", intCompanyID))
    End Sub

    Public Shared Function GetCompany(ByVal lngCompanyID As Long) As xCompanies
        ' Includes inactive companies, and gives Nothing when no row has that ID.
        Return CompanyList("WHERE c.CompanyID = @ID", P("@ID", lngCompanyID)).FirstOrDefault()
    End Function

    ''' <summary>
    ''' The company with that ID; the caller passes a combo's value, which is no ID while the text matches no row.
    ''' </summary>
    Public Shared Function GetCompanyByID(ByVal objCompanyID As Object) As DataSet
        ' A value IsNumeric rejects, such as the text "Acme" or Nothing, becomes 0, which matches
        ' no company unless one has ID 0; "12" becomes 12.
        Return Query(CompanySelect & "WHERE c.CompanyID = @ID", P("@ID", If(IsNumeric(objCompanyID), CLng(objCompanyID), 0L)))
    End Function

    Public Shared Function GetCompanyByCodeName(ByVal strCode As String, ByVal strName As String) As DataSet
        ' Both filters are exact, with "" meaning any, so ("", "") returns every company, active
        ' or not. There is no ORDER BY, so row order is not fixed.
        Return Query(CompanySelect & "WHERE (c.CompanyCode = @Code OR @Code = '') AND (c.CompanyName = @Name OR @Name = '')", P("@Code", strCode), P("@Name", strName))
    End Function

    Public Shared Function GetAllCompanies() As List(Of xCompanies)
        ' Only active companies are returned; the boolean column serves as the whole condition.
        Return CompanyList("WHERE c.CompanyIsActive")
    End Function

    ''' <summary>
    ''' The companies calls are taken for: the own ("Default") and employee companies, and every
    ''' company that has trading-as names.
    ''' </summary>
    Public Shared Function GetInternalCompanies() As List(Of xCompanies)
        ' A company needs to be active and either of type Default or Employee, or be the head
        ' (CompanyID) of a link whose TradeAsID is not NULL. The NULL-TradeAs links that
        ' GetTradingAsLink creates for calls without a trading-as name therefore do not count.
        Return CompanyList("WHERE c.CompanyIsActive AND (c.CompanyTypeID IN (SELECT CompanyTypeID FROM xCompanyTypes WHERE CompanyTypeName IN ('Default', 'Employee')) " & _
            "OR c.CompanyID IN (SELECT CompanyID FROM CompanyTradeAs WHERE TradeAsID IS NOT NULL))")
    End Function

    ''' <summary>
    ''' Inserts a trading-as company and links it to its head company (none when lngHeadCompanyID is 0);
    ''' lngNewCompanyID receives the new company's ID.
    ''' </summary>
    Public Shared Function CompanyInsertTradingAs(ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal strType As String, ByVal strWebsite As String, ByVal lngHeadCompanyID As Long, ByRef lngNewCompanyID As Long) As Boolean
        ' CompanyInsert logs its own failure, so an insert failure returns False here without a
        ' second log entry.
        Dim intNewID As Integer
        If Not CompanyInsert(strCode, strName, strABN, blnIsActive, strNote, strType, strWebsite, intNewID) Then Return False
        ' Set before the link insert, so if the link fails the caller gets False together with the
        ' ID of the company that was already inserted.
        lngNewCompanyID = intNewID
        Try
            ' The head is stored as CompanyID and the new company as TradeAsID. With no head, the
            ' company is inserted without any link.
            If lngHeadCompanyID > 0 Then
                Exec("INSERT INTO CompanyTradeAs (CompanyID, TradeAsID) VALUES (@Head, @TradeAs)", P("@Head", lngHeadCompanyID), P("@TradeAs", lngNewCompanyID))
            End If
            Return True
        Catch ex As Exception
            Return Failed("CompanyInsertTradingAs", ex)
        End Try
    End Function

    Public Shared Function GetTradingAsCompanies(ByVal lngHeadCompanyID As Long) As List(Of xCompanies)
        ' Joins the links whose TradeAsID is the listed company and whose CompanyID is the head. A
        ' company set inactive by TradingAsCompanySetInActive drops out of this list while its
        ' link row stays.
        Return CompanyList("JOIN CompanyTradeAs l ON l.TradeAsID = c.CompanyID WHERE l.CompanyID = @Head AND c.CompanyIsActive", P("@Head", lngHeadCompanyID))
    End Function

    ''' <summary>
    ''' The link of a company and one of its trading-as companies (0 = none), created when missing.
    ''' </summary>
    Public Shared Function GetTradingAsLink(ByVal lngCompanyID As Long, ByVal lngTradeAsID As Long) As CompanyTradeAs
        ' COALESCE lets a trading-as ID of 0 find a link stored with a NULL TradeAsID. For
        ' example, (5, 0) finds the row with CompanyID 5 and TradeAsID NULL. Duplicate links
        ' resolve to the lowest CompanyTradeAsID.
        Dim strSelect As String = "SELECT CompanyTradeAsID, CompanyID, TradeAsID FROM CompanyTradeAs WHERE CompanyID = @Company AND COALESCE(TradeAsID, 0) = @TradeAs ORDER BY CompanyTradeAsID"
        Dim link As CompanyTradeAs = FirstOf(Function(r) New CompanyTradeAs(r), strSelect, P("@Company", lngCompanyID), P("@TradeAs", lngTradeAsID))
        If link Is Nothing Then
            ' NULLIF stores 0 as NULL, matching the COALESCE in the select. The row is then read
            ' back with the same select rather than through RETURNING, so a company without a
            ' trading-as name still ends up with exactly the link the next lookup finds.
            Exec("INSERT INTO CompanyTradeAs (CompanyID, TradeAsID) VALUES (@Company, NULLIF(@TradeAs, 0))", P("@Company", lngCompanyID), P("@TradeAs", lngTradeAsID))
            link = FirstOf(Function(r) New CompanyTradeAs(r), strSelect, P("@Company", lngCompanyID), P("@TradeAs", lngTradeAsID))
        End If
        Return link
    End Function

    ''' <summary>
    ''' Gives Nothing when no link has that ID.
    ''' </summary>
    Public Shared Function GetCompanyTradeAS(ByVal lngCompanyTradeAsID As Long) As CompanyTradeAs
        Return FirstOf(Function(r) New CompanyTradeAs(r), "SELECT CompanyTradeAsID, CompanyID, TradeAsID FROM CompanyTradeAs WHERE CompanyTradeAsID = @ID", P("@ID", lngCompanyTradeAsID))
    End Function

    Public Shared Sub TradingAsCompanySetInActive(ByVal lngCompanyID As Long)
        ' Only deactivates the company; its CompanyTradeAs rows are kept. CInt throws for an ID
        ' beyond the Integer range.
        CompanyChangeStatus(CInt(lngCompanyID), False)
    End Sub

#End Region

#Region "Contacts"

    ''' <summary>
    ''' Ends with a space so WHERE clauses can be appended. ContactPicture is written by the insert
    ''' and update methods but is not part of this select.
    ''' </summary>
    Private Const ContactSelect As String = "SELECT ContactID, ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, " & _
        "ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID FROM xContacts "

    Public Shared Function ContactGetDataset(ByVal lngCompanyID As Long, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        ' The company must match exactly, while code and names match exactly or "" for any.
        ' Contacts saved with company 0 are stored with a NULL CompanyID, so no company ID, 0
        ' included, finds them here.
        Return Query(ContactSelect & "WHERE CompanyID = @Company AND (ContactCode = @Code OR @Code = '') AND (ContactFirstName = @First OR @First = '') " & _
            "AND (ContactLastName = @Last OR @Last = '') ORDER BY ContactID", P("@Company", lngCompanyID), P("@Code", strCode), P("@First", strFirstName), P("@Last", strLastName))
    End Function

    Public Shared Function ContactForCompanyGetDataset(ByVal intCompanyID As Integer) As DataSet
        ' Only active contacts, and only the ID and the two name columns, sorted by first name.
        Return Query("SELECT ContactID, ContactFirstName, ContactLastName FROM xContacts WHERE CompanyID = @Company AND ContactIsActive ORDER BY ContactFirstName", P("@Company", intCompanyID))
    End Function

    Public Shared Function ContactInsert(ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSalutationID As Integer, ByVal intCompanyID As Integer, ByVal intDepartmentID As Integer, ByVal bytPicture As Byte()) As Boolean
        Try
            ' Salutation, company and department IDs of 0 are stored as NULL through NULLIF, and a
            ' Nothing picture becomes NULL through P.
            Exec("INSERT INTO xContacts (ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, " & _
                "ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture) VALUES (@Code, @Position, @First, @Last, " & _
                "@Initials, @Phone1, @Phone2, @Mobile, @Fax, @Email, @Note, @Active, NULLIF(@Salutation, 0), NULLIF(@Company, 0), NULLIF(@Department, 0), @Picture)", _
                P("@Code", strCode), P("@Position", strPosition), P("@First", strFirstName), P("@Last", strLastName), P("@Initials", strInitials), P("@Phone1", strPhone1), _
                P("@Phone2", strPhone2), P("@Mobile", strMobile), P("@Fax", strFax), P("@Email", strEmail), P("@Note", strNote), P("@Active", blnIsActive), _
                P("@Salutation", intSalutationID), P("@Company", intCompanyID), P("@Department", intDepartmentID), P("@Picture", bytPicture))
            Return True
        Catch ex As Exception
            Return Failed("ContactInsert", ex)
        End Try
    End Function

    Public Shared Function ContactUpdate(ByVal intContactID As Integer, ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strPhone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSalutationID As Integer, ByVal intCompanyID As Integer, ByVal intDepartmentID As Integer, ByVal bytPicture As Byte()) As Boolean
        Try
            ' Every column is overwritten, the picture included, so passing Nothing for bytPicture
            ' clears a stored picture. ContactUpdatePicture changes only the picture.
            Exec("UPDATE xContacts SET ContactCode = @Code, ContactPosition = @Position, ContactFirstName = @First, ContactLastName = @Last, ContactInitials = @Initials, " & _
                "ContactPhone1 = @Phone1, ContactPhone2 = @Phone2, ContactMobile = @Mobile, ContactFax = @Fax, ContactEmail = @Email, ContactNote = @Note, " & _
                "ContactIsActive = @Active, SalutationID = NULLIF(@Salutation, 0), CompanyID = NULLIF(@Company, 0), DepartmentID = NULLIF(@Department, 0), " & _
                "ContactPicture = @Picture WHERE ContactID = @ID", _
                P("@Code", strCode), P("@Position", strPosition), P("@First", strFirstName), P("@Last", strLastName), P("@Initials", strInitials), P("@Phone1", strPhone1), _
                P("@Phone2", strPhone2), P("@Mobile", strMobile), P("@Fax", strFax), P("@Email", strEmail), P("@Note", strNote), P("@Active", blnIsActive), _
                P("@Salutation", intSalutationID), P("@Company", intCompanyID), P("@Department", intDepartmentID), P("@Picture", bytPicture), P("@ID", intContactID))
            Return True
        Catch ex As Exception
            Return Failed("ContactUpdate", ex)
        End Try
    End Function

    Public Shared Sub ContactUpdatePicture(ByVal intContactID As Integer, ByVal bytPicture As Byte())
        ' A Nothing picture is stored as NULL.
        Exec("UPDATE xContacts SET ContactPicture = @Picture WHERE ContactID = @ID", P("@Picture", bytPicture), P("@ID", intContactID))
    End Sub

    Public Shared Sub ContactUpdateStatus(ByVal intContactID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xContacts SET ContactIsActive = @Active WHERE ContactID = @ID", P("@Active", blnIsActive), P("@ID", intContactID))
    End Sub

    Public Shared Sub ContactDelete(ByVal intContactID As Integer)
        ' Has no Try, so a failing delete throws to the caller.
        Exec("DELETE FROM xContacts WHERE ContactID = @ID", P("@ID", intContactID))
    End Sub

    ''' <summary>
    ''' The active contacts of a company (none when no company is chosen).
    ''' </summary>
    Public Shared Function GetContacts(ByVal lngCompanyID As Long) As List(Of xContacts)
        ' Company 0 returns nothing, because a company of 0 is stored as NULL and NULL never
        ' equals @Company.
        Return ListOf(Function(r) New xContacts(r), ContactSelect & "WHERE CompanyID = @Company AND ContactIsActive ORDER BY ContactID", P("@Company", lngCompanyID))
    End Function

    Public Shared Function GetContactsByID(ByVal lngContactID As Long) As xContacts
        ' Gives Nothing when no contact has that ID.
        Return FirstOf(Function(r) New xContacts(r), ContactSelect & "WHERE ContactID = @ID", P("@ID", lngContactID))
    End Function

    Public Shared Function GetContactsByCodeName(ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        ' Searches every company, inactive contacts included, with exact matches and "" meaning
        ' any. There is no ORDER BY.
        Return Query(ContactSelect & "WHERE (ContactCode = @Code OR @Code = '') AND (ContactFirstName = @First OR @First = '') AND (ContactLastName = @Last OR @Last = '')", _
            P("@Code", strCode), P("@First", strFirstName), P("@Last", strLastName))
    End Function

#End Region

#Region "Addresses and their lookups"

    ''' <summary>
    ''' The addresses of a company, as shown in the address grids; [8] is the address type ID.
    ''' </summary>
    Public Shared Function AddressGetDataset(ByVal lngCompanyID As Long) As DataSet
        ' The LEFT JOINs keep addresses whose lookup IDs are NULL, showing empty names for them.
        ' The column order is relied on by index: 0 AddressID, 1 type name, 2 and 3 the lines, 4
        ' suburb, 5 postcode, 6 state, 7 country, 8 AddressTypeID.
        Return Query("SELECT a.AddressID, t.AddressTypeName, a.AddressLine1, a.AddressLine2, s.SuburbName, p.PostcodeNumber, st.StateName, c.CountryName, a.AddressTypeID " & _
            "FROM xAddresses a LEFT JOIN xAddressTypes t ON t.AddressTypeID = a.AddressTypeID LEFT JOIN xSuburb s ON s.SuburbID = a.SuburbID " & _
            "LEFT JOIN xPostcode p ON p.PostcodeID = a.PostcodeID LEFT JOIN xState st ON st.StateID = a.StateID LEFT JOIN xCountry c ON c.CountryID = a.CountryID " & _
            "WHERE a.CompanyID = @Company ORDER BY a.AddressID", P("@Company", lngCompanyID))
    End Function

    Public Shared Sub AddressInsert(ByVal strLine1 As String, ByVal strLine2 As String, ByVal lngAddressTypeID As Long, ByVal lngSuburbID As Long, ByVal lngStateID As Long, ByVal lngPostcodeID As Long, ByVal lngCountryID As Long, ByVal intCompanyID As Integer)
        ' Lookup IDs of 0 are stored as NULL, but the company ID is stored as given, 0 included.
        Exec("INSERT INTO xAddresses (AddressLine1, AddressLine2, AddressTypeID, SuburbID, StateID, PostcodeID, CountryID, CompanyID) VALUES (@Line1, @Line2, " & _
            "NULLIF(@Type, 0), NULLIF(@Suburb, 0), NULLIF(@State, 0), NULLIF(@Postcode, 0), NULLIF(@Country, 0), @Company)", P("@Line1", strLine1), P("@Line2", strLine2), _
            P("@Type", lngAddressTypeID), P("@Suburb", lngSuburbID), P("@State", lngStateID), P("@Postcode", lngPostcodeID), P("@Country", lngCountryID), P("@Company", intCompanyID))
    End Sub

    Public Shared Sub AddressUpdate(ByVal intAddressID As Integer, ByVal strLine1 As String, ByVal strLine2 As String, ByVal lngAddressTypeID As Long, ByVal lngSuburbID As Long, ByVal lngStateID As Long, ByVal lngPostcodeID As Long, ByVal lngCountryID As Long, ByVal intCompanyID As Integer)
        ' Rewrites every column, the company included, so an address can be moved to another
        ' company. Lookup IDs of 0 clear the reference to NULL.
        Exec("UPDATE xAddresses SET AddressLine1 = @Line1, AddressLine2 = @Line2, AddressTypeID = NULLIF(@Type, 0), SuburbID = NULLIF(@Suburb, 0), StateID = NULLIF(@State, 0), " & _
            "PostcodeID = NULLIF(@Postcode, 0), CountryID = NULLIF(@Country, 0), CompanyID = @Company WHERE AddressID = @ID", P("@Line1", strLine1), P("@Line2", strLine2), _
            P("@Type", lngAddressTypeID), P("@Suburb", lngSuburbID), P("@State", lngStateID), P("@Postcode", lngPostcodeID), P("@Country", lngCountryID), _
            P("@Company", intCompanyID), P("@ID", intAddressID))
    End Sub

    Public Shared Function AddressDelete(ByVal lngAddressID As Long) As Boolean
        Try
            ' Returns True only when a row was deleted. An unknown ID returns False without a log
            ' entry, while a database error returns False with one.
            Return Exec("DELETE FROM xAddresses WHERE AddressID = @ID", P("@ID", lngAddressID)) > 0
        Catch ex As Exception
            Return Failed("AddressDelete", ex)
        End Try
    End Function

    Public Shared Function AddressTypeGetDataset(ByVal strName As String, ByVal blnIsActive As Boolean) As DataSet
        ' The active flag is always compared, so inactive types are only found by passing False.
        Return Query("SELECT AddressTypeID, AddressTypeName, AddressTypeIsActive FROM xAddressTypes WHERE (AddressTypeName = @Name OR @Name = '') " & _
            "AND AddressTypeIsActive = @Active ORDER BY AddressTypeID", P("@Name", strName), P("@Active", blnIsActive))
    End Function

    Public Shared Sub AddressTypeInsert(ByVal strName As String, ByVal blnIsActive As Boolean)
        Exec("INSERT INTO xAddressTypes (AddressTypeName, AddressTypeIsActive) VALUES (@Name, @Active)", P("@Name", strName), P("@Active", blnIsActive))
    End Sub

    Public Shared Sub AddressTypeUpdate(ByVal intAddressTypeID As Integer, ByVal strName As String)
        ' Changes only the name; the active flag is left as it is.
        Exec("UPDATE xAddressTypes SET AddressTypeName = @Name WHERE AddressTypeID = @ID", P("@Name", strName), P("@ID", intAddressTypeID))
    End Sub

    Public Shared Sub AddressTypeUpdateStatus(ByVal intAddressTypeID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xAddressTypes SET AddressTypeIsActive = @Active WHERE AddressTypeID = @ID", P("@Active", blnIsActive), P("@ID", intAddressTypeID))
    End Sub

    Public Shared Function SuburbGetDataset(ByVal strName As String) As DataSet
        ' Sorted by name rather than by ID.
        Return Query("SELECT SuburbID, SuburbName FROM xSuburb WHERE (SuburbName = @Name OR @Name = '') ORDER BY SuburbName", P("@Name", strName))
    End Function

    Public Shared Function SuburbCheck(ByVal strName As String) As Boolean
        ' Checks an exact name. Passing "" returns True as soon as any suburb exists, because ""
        ' means any.
        Return SuburbGetDataset(strName).Tables(0).Rows.Count > 0
    End Function

    Public Shared Sub SuburbInsert(ByVal strName As String)
        ' Does no duplicate check; SuburbCheck is the separate test for that.
        Exec("INSERT INTO xSuburb (SuburbName) VALUES (@Name)", P("@Name", strName))
    End Sub

    Public Shared Function PostcodeGetDataset(ByVal strPostcode As String) As DataSet
        ' Postcodes are compared and stored as text, so "0800" and "800" are different values.
        Return Query("SELECT PostcodeID, PostcodeNumber FROM xPostcode WHERE (PostcodeNumber = @Number OR @Number = '') ORDER BY PostcodeNumber", P("@Number", strPostcode))
    End Function

    Public Shared Function PostcodeCheck(ByVal strPostcode As String) As Boolean
        ' As with SuburbCheck, "" returns True whenever the table has any row.
        Return PostcodeGetDataset(strPostcode).Tables(0).Rows.Count > 0
    End Function

    Public Shared Sub PostcodeInsert(ByVal strPostcode As String)
        Exec("INSERT INTO xPostcode (PostcodeNumber) VALUES (@Number)", P("@Number", strPostcode))
    End Sub

    Public Shared Function StateGetDataset(ByVal strName As String) As DataSet
        Return Query("SELECT StateID, StateName FROM xState WHERE (StateName = @Name OR @Name = '') ORDER BY StateID", P("@Name", strName))
    End Function

    Public Shared Function StateCheck(ByVal strName As String) As Boolean
        ' Checks an exact name; "" is true for any non-empty table.
        Return StateGetDataset(strName).Tables(0).Rows.Count > 0
    End Function

    Public Shared Sub StateInsert(ByVal strName As String)
        Exec("INSERT INTO xState (StateName) VALUES (@Name)", P("@Name", strName))
    End Sub

    Public Shared Function CountryGetDataset(ByVal strCode As String, ByVal strName As String) As DataSet
        ' Code and name are exact filters, with "" meaning any.
        Return Query("SELECT CountryID, CountryCode, CountryName FROM xCountry WHERE (CountryCode = @Code OR @Code = '') AND (CountryName = @Name OR @Name = '') " & _
            "ORDER BY CountryID", P("@Code", strCode), P("@Name", strName))
    End Function

    Public Shared Function CountryCheck(ByVal strName As String) As Boolean
        ' Checks by name only: the empty code means any code.
        Return CountryGetDataset("", strName).Tables(0).Rows.Count > 0
    End Function

    Public Shared Sub CountryInsert(ByVal strCode As String, ByVal strName As String)
        Exec("INSERT INTO xCountry (CountryCode, CountryName) VALUES (@Code, @Name)", P("@Code", strCode), P("@Name", strName))
    End Sub

#End Region

#Region "Salutations, departments, privileges, defaults, configuration"

    Public Shared Function SalutationGetDataset(ByVal strName As String) As DataSet
        Return Query("SELECT SalutationID, SalutationName FROM xSalutation WHERE (SalutationName = @Name OR @Name = '') ORDER BY SalutationID", P("@Name", strName))
    End Function

    Public Shared Sub SalutationInsert(ByVal strName As String)
        Exec("INSERT INTO xSalutation (SalutationName) VALUES (@Name)", P("@Name", strName))
    End Sub

    Public Shared Sub SalutationUpdate(ByVal intSalutationID As Integer, ByVal strName As String)
        Exec("UPDATE xSalutation SET SalutationName = @Name WHERE SalutationID = @ID", P("@Name", strName), P("@ID", intSalutationID))
    End Sub

    Public Shared Function DepartmentGetDataset(ByVal strCode As String, ByVal strName As String, ByVal blnIsActive As Boolean) As DataSet
        ' Sorted by name, and the active flag is always compared.
        Return Query("SELECT DepartmentID, DepartmentCode, DepartmentName, DepartmentIsActive FROM xDepartment WHERE (DepartmentCode = @Code OR @Code = '') " & _
            "AND (DepartmentName = @Name OR @Name = '') AND DepartmentIsActive = @Active ORDER BY DepartmentName", P("@Code", strCode), P("@Name", strName), P("@Active", blnIsActive))
    End Function

    Public Shared Sub DepartmentInsert(ByVal strCode As String, ByVal strName As String, ByVal blnIsActive As Boolean)
        Exec("INSERT INTO xDepartment (DepartmentCode, DepartmentName, DepartmentIsActive) VALUES (@Code, @Name, @Active)", P("@Code", strCode), P("@Name", strName), P("@Active", blnIsActive))
    End Sub

    Public Shared Sub DepartmentUpdate(ByVal intDepartmentID As Integer, ByVal strCode As String, ByVal strName As String)
        ' The active flag is left unchanged; DepartmentUpdateStatus sets it.
        Exec("UPDATE xDepartment SET DepartmentCode = @Code, DepartmentName = @Name WHERE DepartmentID = @ID", P("@Code", strCode), P("@Name", strName), P("@ID", intDepartmentID))
    End Sub

    Public Shared Sub DepartmentUpdateStatus(ByVal intDepartmentID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xDepartment SET DepartmentIsActive = @Active WHERE DepartmentID = @ID", P("@Active", blnIsActive), P("@ID", intDepartmentID))
    End Sub

    Public Shared Function PrivilegeGetDataset(ByVal strDescription As String) As DataSet
        ' Matches the exact description, or every privilege for "".
        Return Query("SELECT PrivilegeID, PrivilegeLevel, PrivilegeDescription FROM xPrivileges WHERE (PrivilegeDescription = @Description OR @Description = '') " & _
            "ORDER BY PrivilegeID", P("@Description", strDescription))
    End Function

    ''' <summary>
    ''' The seeding inserts levels 1 to 3 in order, so on a new database the IDs equal the levels.
    ''' </summary>
    Public Shared Sub PrivilegeInsert(ByVal intLevel As Integer, ByVal strDescription As String)
        ' Does not check whether the level already exists.
        Exec("INSERT INTO xPrivileges (PrivilegeLevel, PrivilegeDescription) VALUES (@Level, @Description)", P("@Level", intLevel), P("@Description", strDescription))
    End Sub

    ''' <summary>
    ''' Columns: [0] DefaultID, [1] DefaultName, [2] DefaultValue.
    ''' </summary>
    Public Shared Function DefaultGetDataset(ByVal strName As String) As DataSet
        ' With "" every default is returned. When a name occurs more than once, all its rows come
        ' back in ID order.
        Return Query("SELECT DefaultID, DefaultName, DefaultValue FROM xDefaults WHERE (DefaultName = @Name OR @Name = '') ORDER BY DefaultID", P("@Name", strName))
    End Function

    Public Shared Sub DefaultInsert(ByVal strName As String, ByVal strValue As String)
        ' Always adds a row, so inserting an existing name creates a second row rather than
        ' replacing the value.
        Exec("INSERT INTO xDefaults (DefaultName, DefaultValue) VALUES (@Name, @Value)", P("@Name", strName), P("@Value", strValue))
    End Sub

    Public Shared Function ConfigurationGetDataset(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As DataSet
        ' All three filters match as substrings. COALESCE lets NULL values and PCs match the ""
        ' pattern, while a NULL key never matches. For example, ("Mail", "", "") returns every key
        ' containing "Mail", whatever its value or PC.
        Return Query("SELECT ConfigurationKey, ConfigurationValue, ConfigurationPC FROM xConfiguration WHERE ConfigurationKey LIKE '%' || @Key || '%' " & _
            "AND COALESCE(ConfigurationValue, '') LIKE '%' || @Value || '%' AND COALESCE(ConfigurationPC, '') LIKE '%' || @PC || '%' ORDER BY ConfigurationKey", _
            P("@Key", strKey), P("@Value", strValue), P("@PC", strPC))
    End Function

    Public Shared Sub ConfigurationInsert(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)
        Exec("INSERT INTO xConfiguration (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (@Key, @Value, @PC)", P("@Key", strKey), P("@Value", strValue), P("@PC", strPC))
    End Sub

    Public Shared Sub ConfigurationUpdate(ByVal strOldKey As String, ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)
        ' Matches on the old key alone, which lets the key be renamed. Every row with that key is
        ' rewritten, including rows stored for other PCs.
        Exec("UPDATE xConfiguration SET ConfigurationKey = @Key, ConfigurationValue = @Value, ConfigurationPC = @PC WHERE ConfigurationKey = @OldKey", _
            P("@Key", strKey), P("@Value", strValue), P("@PC", strPC), P("@OldKey", strOldKey))
    End Sub

#End Region

#Region "Attachments"

    ''' <summary>
    ''' The attachment with that ID; [3] is its file path.
    ''' </summary>
    Public Shared Function AttachmentGetDataset(ByVal intAttachmentID As Integer) As DataSet
        ' Columns by index: 0 AttachmentID, 1 AttachmentForeignID, 2 AttachmentTypeID, 3
        ' AttachmentFileName.
        Return Query("SELECT AttachmentID, AttachmentForeignID, AttachmentTypeID, AttachmentFileName FROM xAttachment WHERE AttachmentID = @ID", P("@ID", intAttachmentID))
    End Function

    Public Shared Sub AttachmentInsert(ByVal intForeignID As Integer, ByVal intAttachmentTypeID As Integer, ByVal strFileName As String)
        ' A type of 0 is stored as NULL, while the foreign ID is stored as given.
        Exec("INSERT INTO xAttachment (AttachmentForeignID, AttachmentTypeID, AttachmentFileName) VALUES (@Foreign, NULLIF(@Type, 0), @File)", _
            P("@Foreign", intForeignID), P("@Type", intAttachmentTypeID), P("@File", strFileName))
    End Sub

    Public Shared Sub AttachmentUpdate(ByVal intAttachmentID As Integer, ByVal intAttachmentTypeID As Integer, ByVal strFileName As String)
        ' A type of 0 clears the type to NULL.
        Exec("UPDATE xAttachment SET AttachmentTypeID = NULLIF(@Type, 0), AttachmentFileName = @File WHERE AttachmentID = @ID", _
            P("@Type", intAttachmentTypeID), P("@File", strFileName), P("@ID", intAttachmentID))
    End Sub

    Public Shared Sub AttachmentUpdateFileName(ByVal intAttachmentID As Integer, ByVal strFileName As String)
        Exec("UPDATE xAttachment SET AttachmentFileName = @File WHERE AttachmentID = @ID", P("@File", strFileName), P("@ID", intAttachmentID))
    End Sub

    Public Shared Function AttachmentTypeGetDataset(ByVal strDescription As String, ByVal blnIsActive As Boolean) As DataSet
        ' "" gives every description. The active flag is always compared.
        Return Query("SELECT AttachmentTypeID, AttachmentTypeDescription, AttachmentTypeIsActive FROM xAttachmentType " & _
            "WHERE (AttachmentTypeDescription = @Description OR @Description = '') AND AttachmentTypeIsActive = @Active ORDER BY AttachmentTypeID", _
            P("@Description", strDescription), P("@Active", blnIsActive))
    End Function

    Public Shared Sub AttachmentTypeInsert(ByVal strDescription As String)
        ' New types always start active, since the flag is written as a literal true.
        Exec("INSERT INTO xAttachmentType (AttachmentTypeDescription, AttachmentTypeIsActive) VALUES (@Description, true)", P("@Description", strDescription))
    End Sub

    Public Shared Sub AttachmentTypeUpdate(ByVal intAttachmentTypeID As Integer, ByVal strDescription As String)
        Exec("UPDATE xAttachmentType SET AttachmentTypeDescription = @Description WHERE AttachmentTypeID = @ID", P("@Description", strDescription), P("@ID", intAttachmentTypeID))
    End Sub

    Public Shared Sub AttachmentTypeUpdateStatus(ByVal intAttachmentTypeID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xAttachmentType SET AttachmentTypeIsActive = @Active WHERE AttachmentTypeID = @ID", P("@Active", blnIsActive), P("@ID", intAttachmentTypeID))
    End Sub

#End Region

#Region "Users"

    ''' <summary>
    ''' Users by name (part of it), privilege description ("" = any) and active flag:
    ''' UserID, UserName, first and last name, PrivilegeID, PrivilegeDescription.
    ''' </summary>
    Public Shared Function UsersGetDataset(ByVal strUserName As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean) As DataSet
        ' The join takes the lowest-ID UserInfo row, so a user with several rows appears once, and
        ' a user with none appears with NULL names. The privilege test sits in WHERE, so a user
        ' without a matching privilege row is listed only when the filter is "". The name matches
        ' as a substring.
        Return Query("SELECT u.UserID, u.UserName, i.UserInfoFirstName, i.UserInfoLastName, u.PrivilegeID, p.PrivilegeDescription FROM xUsers u " & _
            "LEFT JOIN UserInfo i ON i.UserInfoID = (SELECT MIN(UserInfoID) FROM UserInfo WHERE UserID = u.UserID) LEFT JOIN xPrivileges p ON p.PrivilegeID = u.PrivilegeID " & _
            "WHERE u.UserName LIKE '%' || @Name || '%' AND (p.PrivilegeDescription = @Privilege OR @Privilege = '') AND u.UserIsActive = @Active ORDER BY u.UserName", _
            P("@Name", strUserName), P("@Privilege", strPrivilege), P("@Active", blnIsActive))
    End Function

    ''' <summary>
    ''' Inserts the user and its UserInfo row.
    ''' </summary>
    Public Shared Sub UserInsert(ByVal strUserName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean, ByVal intPrivilegeID As Integer, ByVal strFirstName As String, ByVal strLastName As String, ByVal strEmail As String)
        ' A single statement: the xUsers insert returns the new UserID, and the UserInfo insert
        ' reads it from the CTE u. The notification and desktop-alert columns are not written, so
        ' they take the table's defaults.
        Exec("WITH u AS (INSERT INTO xUsers (UserName, UserPassword, UserIsActive, PrivilegeID) VALUES (@Name, @Password, @Active, @Privilege) RETURNING UserID) " & _
            "INSERT INTO UserInfo (UserInfoEmail, UserID, UserInfoFirstName, UserInfoLastName) SELECT @Email, UserID, @First, @Last FROM u", _
            P("@Name", strUserName), P("@Password", strPassword), P("@Active", blnIsActive), P("@Privilege", intPrivilegeID), P("@Email", strEmail), P("@First", strFirstName), P("@Last", strLastName))
    End Sub

    ''' <summary>
    ''' Updates the user and its UserInfo row (inserted when the user has none).
    ''' </summary>
    Public Shared Sub UserUpdate(ByVal strUserName As String, ByVal strPassword As String, ByVal blnIsActive As Boolean, ByVal intPrivilegeID As Integer, ByVal strFirstName As String, ByVal strLastName As String, ByVal intUserID As Integer, ByVal strEmail As String)
        ' The user row and the UserInfo rows are changed by separate statements.
        Exec("UPDATE xUsers SET UserName = @Name, UserPassword = @Password, UserIsActive = @Active, PrivilegeID = @Privilege WHERE UserID = @ID", _
            P("@Name", strUserName), P("@Password", strPassword), P("@Active", blnIsActive), P("@Privilege", intPrivilegeID), P("@ID", intUserID))
        ' Updates every UserInfo row of the user, not only the first. When none is affected, e.g.
        ' a user created without details, the insert below adds one.
        If Exec("UPDATE UserInfo SET UserInfoEmail = @Email, UserInfoFirstName = @First, UserInfoLastName = @Last WHERE UserID = @ID", _
                P("@Email", strEmail), P("@First", strFirstName), P("@Last", strLastName), P("@ID", intUserID)) = 0 Then
            Exec("INSERT INTO UserInfo (UserInfoEmail, UserID, UserInfoFirstName, UserInfoLastName) VALUES (@Email, @ID, @First, @Last)", _
                P("@Email", strEmail), P("@ID", intUserID), P("@First", strFirstName), P("@Last", strLastName))
        End If
    End Sub

    Public Shared Sub UsersChangeStatus(ByVal intUserID As Integer, ByVal blnIsActive As Boolean)
        Exec("UPDATE xUsers SET UserIsActive = @Active WHERE UserID = @ID", P("@Active", blnIsActive), P("@ID", intUserID))
    End Sub

    Public Shared Function GetXUser(ByVal lngUserID As Long) As xUsers
        ' Any exception is logged and turned into Nothing.
        Try
            Dim user As New xUsers
            user.Fill(lngUserID)
            Return user
        Catch ex As Exception
            Failed("GetXUser", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The same column list as UserInfoCollection.FillByUserID, so UserInfo objects from either
    ''' source carry the same fields.
    ''' </summary>
    Private Const UserInfoSelect As String = "SELECT UserInfoID, UserInfoEmail, UserInfoIsSendNotification, UserID, UserInfoFirstName, UserInfoLastName, " & _
        "UserInfoEnableDesktopAlert, UserInfoDesktopAlertLoopTime FROM UserInfo "

    ''' <summary>
    ''' The user's (xUsers.UserID) details, or Nothing.
    ''' </summary>
    Public Shared Function GetUserInfo(ByVal lngUserID As Long) As UserInfo
        ' Takes the lowest UserInfoID, the same row UsersGetDataset shows. Gives Nothing when the
        ' user has no row, e.g. for user ID 0.
        Return FirstOf(Function(r) New UserInfo(r), UserInfoSelect & "WHERE UserID = @ID ORDER BY UserInfoID", P("@ID", lngUserID))
    End Function

    ''' <summary>
    ''' The details of every active user.
    ''' </summary>
    Public Shared Function GetUserInfoListAll() As List(Of UserInfo)
        ' A user with several UserInfo rows appears once per row. Inactive users are left out by
        ' the subquery.
        Return ListOf(Function(r) New UserInfo(r), UserInfoSelect & "WHERE UserID IN (SELECT UserID FROM xUsers WHERE UserIsActive) ORDER BY UserInfoFirstName")
    End Function

    Public Shared Function UserInfoInsert(ByVal strEmail As String, ByVal blnIsSendNotification As Boolean, ByVal lngUserID As Long, ByVal strFirstName As String, ByVal strLastName As String, ByVal blnEnableDesktopAlert As Boolean, ByVal dblLoopTime As Double) As Boolean
        Try
            ' Always adds a row, even when the user already has one.
            Exec("INSERT INTO UserInfo (UserInfoEmail, UserInfoIsSendNotification, UserID, UserInfoFirstName, UserInfoLastName, UserInfoEnableDesktopAlert, " & _
                "UserInfoDesktopAlertLoopTime) VALUES (@Email, @Notify, @User, @First, @Last, @Alert, @Loop)", P("@Email", strEmail), P("@Notify", blnIsSendNotification), _
                P("@User", lngUserID), P("@First", strFirstName), P("@Last", strLastName), P("@Alert", blnEnableDesktopAlert), P("@Loop", dblLoopTime))
            Return True
        Catch ex As Exception
            Return Failed("UserInfoInsert", ex)
        End Try
    End Function

    Public Shared Function UserInfoUpdate(ByVal strEmail As String, ByVal blnIsSendNotification As Boolean, ByVal lngUserID As Long, ByVal lngUserInfoID As Long, ByVal strFirstName As String, ByVal strLastName As String, ByVal blnEnableDesktopAlert As Boolean, ByVal dblLoopTime As Double) As Boolean
        Try
            ' Matches by UserInfoID and also rewrites UserID, so a row can be moved to another
            ' user. Returns True only when the row exists.
            Return Exec("UPDATE UserInfo SET UserInfoEmail = @Email, UserInfoIsSendNotification = @Notify, UserID = @User, UserInfoFirstName = @First, " & _
                "UserInfoLastName = @Last, UserInfoEnableDesktopAlert = @Alert, UserInfoDesktopAlertLoopTime = @Loop WHERE UserInfoID = @ID", P("@Email", strEmail), _
                P("@Notify", blnIsSendNotification), P("@User", lngUserID), P("@First", strFirstName), P("@Last", strLastName), P("@Alert", blnEnableDesktopAlert), _
                P("@Loop", dblLoopTime), P("@ID", lngUserInfoID)) > 0
        Catch ex As Exception
            Return Failed("UserInfoUpdate", ex)
        End Try
    End Function

    Public Shared Sub DisableWindowAlert(ByVal lngUserID As Long)
        ' Turns off the alert on every UserInfo row of the user. There is no Try, so errors reach
        ' the caller.
        Exec("UPDATE UserInfo SET UserInfoEnableDesktopAlert = false WHERE UserID = @ID", P("@ID", lngUserID))
    End Sub

#End Region

#Region "Call lookups"

    Public Shared Function GetCallStatus(ByVal strName As String) As CallStatus
        ' Matches the exact name and gives Nothing when the name is absent. InsertMessage depends
        ' on an "Unprocessed" row existing.
        Return FirstOf(Function(r) New CallStatus(r), "SELECT CallStatusID, CallStatus FROM CallStatus WHERE CallStatus = @Name ORDER BY CallStatusID", P("@Name", strName))
    End Function

    Public Shared Function CallStatusListAll() As List(Of CallStatus)
        Return ListOf(Function(r) New CallStatus(r), "SELECT CallStatusID, CallStatus FROM CallStatus ORDER BY CallStatusID")
    End Function

    Public Shared Function GetCallPriority(ByVal strName As String) As CallPriority
        Return FirstOf(Function(r) New CallPriority(r), "SELECT CallPriorityID, CallPriority FROM CallPriority WHERE CallPriority = @Name ORDER BY CallPriorityID", P("@Name", strName))
    End Function

    Public Shared Function GetCallPriorityByID(ByVal lngID As Long) As CallPriority
        Return FirstOf(Function(r) New CallPriority(r), "SELECT CallPriorityID, CallPriority FROM CallPriority WHERE CallPriorityID = @ID", P("@ID", lngID))
    End Function

    Public Shared Function CallPriorityListAll() As List(Of CallPriority)
        Return ListOf(Function(r) New CallPriority(r), "SELECT CallPriorityID, CallPriority FROM CallPriority ORDER BY CallPriorityID")
    End Function

    ''' <summary>
    ''' lngNewID is read back from the object after Update, so it stays unchanged when Update
    ''' throws.
    ''' </summary>
    Public Shared Function CallPriorityInsert(ByVal strName As String, ByRef lngNewID As Long) As Boolean
        Try
            Dim item As New CallPriority
            item.CallPriority = strName
            item.Update()
            lngNewID = item.CallPriorityID
            Return True
        Catch ex As Exception
            Return Failed("CallPriorityInsert", ex)
        End Try
    End Function

    Public Shared Function CallPriorityUpdate(ByVal strName As String, ByVal lngID As Long) As Boolean
        Try
            ' Returns True only when a priority with that ID exists.
            Return Exec("UPDATE CallPriority SET CallPriority = @Name WHERE CallPriorityID = @ID", P("@Name", strName), P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallPriorityUpdate", ex)
        End Try
    End Function

    ''' <summary>
    ''' False while a call uses the priority (the foreign key refuses the delete).
    ''' </summary>
    Public Shared Function CallPriorityDelete(ByVal lngID As Long) As Boolean
        Try
            ' An unknown ID returns False without a log entry, while a refused delete returns
            ' False and is logged.
            Return Exec("DELETE FROM CallPriority WHERE CallPriorityID = @ID", P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallPriorityDelete", ex)
        End Try
    End Function

    Public Shared Function GetCallReferral(ByVal strSource As String) As CallReferral
        Return FirstOf(Function(r) New CallReferral(r), "SELECT CallReferralID, CallReferralSource FROM CallReferral WHERE CallReferralSource = @Name ORDER BY CallReferralID", P("@Name", strSource))
    End Function

    Public Shared Function CallReferralListAll() As List(Of CallReferral)
        Return ListOf(Function(r) New CallReferral(r), "SELECT CallReferralID, CallReferralSource FROM CallReferral ORDER BY CallReferralID")
    End Function

    Public Shared Function CallReferralInsert(ByVal strSource As String, ByRef lngNewID As Long) As Boolean
        Try
            Dim item As New CallReferral
            item.CallReferralSource = strSource
            ' The new ID is taken from the object once Update returns, mirroring
            ' CallPriorityInsert.
            item.Update()
            lngNewID = item.CallReferralID
            Return True
        Catch ex As Exception
            Return Failed("CallReferralInsert", ex)
        End Try
    End Function

    Public Shared Function CallReferralUpdate(ByVal strSource As String, ByVal lngID As Long) As Boolean
        Try
            ' Returns True only when a referral with that ID exists.
            Return Exec("UPDATE CallReferral SET CallReferralSource = @Name WHERE CallReferralID = @ID", P("@Name", strSource), P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallReferralUpdate", ex)
        End Try
    End Function

    ''' <summary>
    ''' False while a call uses the referral source (the foreign key refuses the delete).
    ''' </summary>
    Public Shared Function CallReferralDelete(ByVal lngID As Long) As Boolean
        Try
            ' An unknown ID returns False without logging, and a refused delete is logged.
            Return Exec("DELETE FROM CallReferral WHERE CallReferralID = @ID", P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallReferralDelete", ex)
        End Try
    End Function

    Public Shared Function GetCallEnquiryType(ByVal strName As String) As CallEnquiryType
        Return FirstOf(Function(r) New CallEnquiryType(r), "SELECT CallEnquiryTypeID, CallEnquiryType FROM CallEnquiryType WHERE CallEnquiryType = @Name ORDER BY CallEnquiryTypeID", P("@Name", strName))
    End Function

    Public Shared Function GetCallEnquiryTypeByID(ByVal lngID As Long) As CallEnquiryType
        Return FirstOf(Function(r) New CallEnquiryType(r), "SELECT CallEnquiryTypeID, CallEnquiryType FROM CallEnquiryType WHERE CallEnquiryTypeID = @ID", P("@ID", lngID))
    End Function

    Public Shared Function CallEnquiryTypeListAll() As List(Of CallEnquiryType)
        Return ListOf(Function(r) New CallEnquiryType(r), "SELECT CallEnquiryTypeID, CallEnquiryType FROM CallEnquiryType ORDER BY CallEnquiryTypeID")
    End Function

    Public Shared Function CallEnquiryTypeInsert(ByVal strName As String, ByRef lngNewID As Long) As Boolean
        Try
            Dim item As New CallEnquiryType
            item.CallEnquiryType = strName
            ' Works like CallPriorityInsert: lngNewID is only written when Update does not throw.
            item.Update()
            lngNewID = item.CallEnquiryTypeID
            Return True
        Catch ex As Exception
            Return Failed("CallEnquiryTypeInsert", ex)
        End Try
    End Function

    Public Shared Function CallEnquiryTypeUpdate(ByVal strName As String, ByVal lngID As Long) As Boolean
        Try
            ' Returns True only when an enquiry type with that ID exists.
            Return Exec("UPDATE CallEnquiryType SET CallEnquiryType = @Name WHERE CallEnquiryTypeID = @ID", P("@Name", strName), P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallEnquiryTypeUpdate", ex)
        End Try
    End Function

    ''' <summary>
    ''' False while a call uses the enquiry type (the foreign key refuses the delete).
    ''' </summary>
    Public Shared Function CallEnquiryTypeDelete(ByVal lngID As Long) As Boolean
        Try
            ' An unknown ID returns False without logging, and a refused delete is logged.
            Return Exec("DELETE FROM CallEnquiryType WHERE CallEnquiryTypeID = @ID", P("@ID", lngID)) > 0
        Catch ex As Exception
            Return Failed("CallEnquiryTypeDelete", ex)
        End Try
    End Function

#End Region

#Region "Calls"

    ''' <summary>
    ''' Logs a new call: the company and trading-as pair becomes its CompanyTradeAs link, and the
    ''' three status dates start at the call date. With blnSendEmail the referred user gets the
    ''' missed-call e-mail.
    ''' </summary>
    Public Shared Function SaveCall(ByVal dtCallDate As Date, ByVal lngContactID As Long, ByVal strEnquiry As String, ByVal lngCustomerID As Long, ByVal lngReferToUserID As Long, ByVal lngReferralID As Long, ByVal lngEnquiryTypeID As Long, ByVal lngPriorityID As Long, ByVal lngStatusID As Long, ByVal lngCompanyID As Long, ByVal lngTradeAsID As Long, ByVal strPhone As String, ByVal strFax As String, ByVal blnSendEmail As Boolean, ByVal strMobile As String, ByVal strEmail As String, ByVal strNotes As String, ByVal lngLoggedByUserID As Long) As Boolean
        Try
            ' The link is found or created in its own statement before the call insert. A company
            ' with trading-as 0 therefore gets a link with a NULL TradeAsID.
            Dim lngLinkID As Long = GetTradingAsLink(lngCompanyID, lngTradeAsID).CompanyTradeAsID
            ' Optional references of 0 become NULL. The link ID is stored as given, and @Date
            ' fills CallDate and the follow-up, pending and completed dates alike. RETURNING gives
            ' the new call's ID for the e-mail step.
            Dim lngCallID As Long = CLng(Scalar("INSERT INTO Call (CallDate, CustomerID, ContactID, CallEnquiry, UserID, CallReferralID, CallEnquiryTypeID, CallPriorityID, " & _
                "CallStatusID, CompanyTradeAsID, CallContactPhone, CallContactFax, CallContactMobile, CallContactEmail, CallNotes, CallFollowupDate, CallPendingDate, " & _
                "CallCompletedDate, CallLoggedByUserID) VALUES (@Date, NULLIF(@Customer, 0), NULLIF(@Contact, 0), @Enquiry, NULLIF(@ReferTo, 0), NULLIF(@Referral, 0), " & _
                "NULLIF(@EnquiryType, 0), NULLIF(@Priority, 0), NULLIF(@Status, 0), @Link, @Phone, @Fax, @Mobile, @Email, @Notes, @Date, @Date, @Date, " & _
                "NULLIF(@LoggedBy, 0)) RETURNING callID", P("@Date", dtCallDate), P("@Customer", lngCustomerID), P("@Contact", lngContactID), P("@Enquiry", strEnquiry), _
                P("@ReferTo", lngReferToUserID), P("@Referral", lngReferralID), P("@EnquiryType", lngEnquiryTypeID), P("@Priority", lngPriorityID), P("@Status", lngStatusID), _
                P("@Link", lngLinkID), P("@Phone", strPhone), P("@Fax", strFax), P("@Mobile", strMobile), P("@Email", strEmail), P("@Notes", strNotes), P("@LoggedBy", lngLoggedByUserID)))

            ' Runs only after the insert. A refer-to user of 0, or a user without UserInfo, gives
            ' Nothing, and then no e-mail is sent.
            If blnSendEmail Then
                Dim referTo As UserInfo = GetUserInfo(lngReferToUserID)
                If Not referTo Is Nothing Then
                    Dim objCall As New Calls
                    objCall.Fill(lngCallID)
                    ' The call is re-read by its new ID so the e-mail uses the stored row. Trim
                    ' drops the stray space when a name part is empty, and a Nothing address
                    ' becomes "". Because this is inside the Try, an exception here also returns
                    ' False although the call is already saved.
                    clsUtility.SendMissedCallNotificationEmail(objCall, Trim(referTo.UserInfoFirstName & " " & referTo.UserInfoLastName), If(referTo.UserInfoEmail, ""))
                End If
            End If
            Return True
        Catch ex As Exception
            Return Failed("SaveCall", ex)
        End Try
    End Function

    ''' <summary>
    ''' Changes a call's status and stamps that status's date (Unprocessed puts all three back to the call date).
    ''' </summary>
    Public Shared Function EditCall(ByVal lngCallID As Long, ByVal lngStatusID As Long) As Boolean
        Try
            ' The UPDATE ... FROM join turns the status ID into its name, which picks the date to
            ' stamp. 'Pending' sets CallPendingDate to @Now and keeps the other two dates.
            ' 'Unprocessed' resets all three to CallDate. An unknown status ID joins no row, so
            ' nothing is updated and the result is False.
            Return Exec("UPDATE Call c SET CallStatusID = s.CallStatusID, " & _
                "CallCompletedDate = CASE s.CallStatus WHEN 'Completed' THEN @Now WHEN 'Unprocessed' THEN c.CallDate ELSE c.CallCompletedDate END, " & _
                "CallFollowupDate = CASE s.CallStatus WHEN 'FollowUp' THEN @Now WHEN 'Unprocessed' THEN c.CallDate ELSE c.CallFollowupDate END, " & _
                "CallPendingDate = CASE s.CallStatus WHEN 'Pending' THEN @Now WHEN 'Unprocessed' THEN c.CallDate ELSE c.CallPendingDate END " & _
                "FROM CallStatus s WHERE s.CallStatusID = @Status AND c.callID = @ID", P("@Now", Now), P("@Status", lngStatusID), P("@ID", lngCallID)) > 0
        Catch ex As Exception
            Return Failed("EditCall", ex)
        End Try
    End Function

    Public Shared Function EditCall(ByVal dtCallDate As Date, ByVal lngContactID As Long, ByVal strEnquiry As String, ByVal lngCustomerID As Long, ByVal lngReferToUserID As Long, ByVal lngReferralID As Long, ByVal lngEnquiryTypeID As Long, ByVal lngPriorityID As Long, ByVal lngStatusID As Long, ByVal lngCompanyID As Long, ByVal lngTradeAsID As Long, ByVal strPhone As String, ByVal strFax As String, ByVal strNotes As String, ByVal dtFollowupDate As Date, ByVal dtPendingDate As Date, ByVal dtCompletedDate As Date, ByVal lngCallID As Long, ByVal strMobile As String, ByVal strEmail As String) As Boolean
        Try
            ' Recomputes the link, so changing the company or trading-as reuses or creates the
            ' matching CompanyTradeAs row. All three status dates are written exactly as passed,
            ' with no stamping.
            Dim lngLinkID As Long = GetTradingAsLink(lngCompanyID, lngTradeAsID).CompanyTradeAsID
            Return Exec("UPDATE Call SET CallDate = @Date, CustomerID = NULLIF(@Customer, 0), ContactID = NULLIF(@Contact, 0), CallEnquiry = @Enquiry, " & _
                "UserID = NULLIF(@ReferTo, 0), CallReferralID = NULLIF(@Referral, 0), CallEnquiryTypeID = NULLIF(@EnquiryType, 0), CallPriorityID = NULLIF(@Priority, 0), " & _
                "CallStatusID = NULLIF(@Status, 0), CompanyTradeAsID = @Link, CallContactPhone = @Phone, CallContactFax = @Fax, CallContactMobile = @Mobile, " & _
                "CallContactEmail = @Email, CallNotes = @Notes, CallFollowupDate = @Followup, CallPendingDate = @Pending, CallCompletedDate = @Completed WHERE callID = @ID", _
                P("@Date", dtCallDate), P("@Customer", lngCustomerID), P("@Contact", lngContactID), P("@Enquiry", strEnquiry), P("@ReferTo", lngReferToUserID), _
                P("@Referral", lngReferralID), P("@EnquiryType", lngEnquiryTypeID), P("@Priority", lngPriorityID), P("@Status", lngStatusID), P("@Link", lngLinkID), _
                P("@Phone", strPhone), P("@Fax", strFax), P("@Mobile", strMobile), P("@Email", strEmail), P("@Notes", strNotes), P("@Followup", dtFollowupDate), _
                P("@Pending", dtPendingDate), P("@Completed", dtCompletedDate), P("@ID", lngCallID)) > 0
        Catch ex As Exception
            Return Failed("EditCall", ex)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the call; throws on failure.
    ''' </summary>
    Public Shared Sub DeleteCall(ByVal lngCallID As Long)
        Exec("DELETE FROM Call WHERE callID = @ID", P("@ID", lngCallID))
    End Sub

    ''' <summary>
    ''' Calls by whole days from dtStart to dtEnd (when blnUseDateRange), company and trading-as
    ''' (through the call's CompanyTradeAs link), status, priority, refer-to user, customer and
    ''' enquiry type; 0 = any.
    ''' </summary>
    Public Shared Function SearchCall(ByVal dtStart As Date, ByVal dtEnd As Date, ByVal blnUseDateRange As Boolean, ByVal lngCompanyID As Long, ByVal lngTradeAsID As Long, ByVal lngStatusID As Long, ByVal lngPriorityID As Long, ByVal lngReferToUserID As Long, ByVal lngCustomerID As Long, ByVal lngEnquiryTypeID As Long) As vwCallCollection
        ' All filters are exact IDs where 0 means any.
        Dim lst As New vwCallCollection
        ' Whole days are selected by taking the start at midnight and the day after the end as an
        ' exclusive bound. For example, the 3rd to the 5th gives CallDate >= 3rd 00:00 and < 6th
        ' 00:00, which includes all of the 5th. Company and trading-as are matched through the
        ' link row, so a nonzero trading-as never matches a link with NULL TradeAsID. ReferTo
        ' shows the first name from the user's lowest-ID UserInfo row. Results are newest first,
        ' with ties broken by ID.
        For Each row As DataRow In Query("SELECT c.callID AS ID, p.CallPriority AS Priority, s.CallStatus AS Status, e.CallEnquiryType AS EnquiryType, c.CallDate, " & _
                "(SELECT UserInfoFirstName FROM UserInfo WHERE UserID = c.UserID ORDER BY UserInfoID LIMIT 1) AS ReferTo, c.CallContactPhone AS Phone, " & _
                "cu.CompanyName AS Customer, c.CallEnquiry AS Enquiry, lu.UserName AS LoggedByUserName FROM Call c " & _
                "LEFT JOIN CallPriority p ON p.CallPriorityID = c.CallPriorityID LEFT JOIN CallStatus s ON s.CallStatusID = c.CallStatusID " & _
                "LEFT JOIN CallEnquiryType e ON e.CallEnquiryTypeID = c.CallEnquiryTypeID LEFT JOIN xCompanies cu ON cu.CompanyID = c.CustomerID " & _
                "LEFT JOIN xUsers lu ON lu.UserID = c.CallLoggedByUserID LEFT JOIN CompanyTradeAs l ON l.CompanyTradeAsID = c.CompanyTradeAsID " & _
                "WHERE (NOT @UseDates OR (c.CallDate >= @Start AND c.CallDate < @End)) AND (@Company = 0 OR l.CompanyID = @Company) " & _
                "AND (@TradeAs = 0 OR l.TradeAsID = @TradeAs) AND (@Status = 0 OR c.CallStatusID = @Status) AND (@Priority = 0 OR c.CallPriorityID = @Priority) " & _
                "AND (@ReferTo = 0 OR c.UserID = @ReferTo) AND (@Customer = 0 OR c.CustomerID = @Customer) AND (@EnquiryType = 0 OR c.CallEnquiryTypeID = @EnquiryType) " & _
                "ORDER BY c.CallDate DESC, c.callID DESC", P("@UseDates", blnUseDateRange), P("@Start", dtStart.Date), P("@End", dtEnd.Date.AddDays(1)), _
                P("@Company", lngCompanyID), P("@TradeAs", lngTradeAsID), P("@Status", lngStatusID), P("@Priority", lngPriorityID), P("@ReferTo", lngReferToUserID), _
                P("@Customer", lngCustomerID), P("@EnquiryType", lngEnquiryTypeID)).Tables(0).Rows
            lst.Add(New vwCall(row))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' One row a user: the calls referred to the user, counted by status.
    ''' </summary>
    Public Shared Function GetUserCallStats() As List(Of vwAllUserStats)
        ' The LEFT JOINs keep users with no calls, giving them a row of zeros, because
        ' COUNT(c.callID) skips NULLs. Inactive users are included. The status names must match
        ' the four literals exactly.
        Return ListOf(Function(r) New vwAllUserStats(r), "SELECT u.UserID, u.UserName, " & _
            "COUNT(c.callID) FILTER (WHERE s.CallStatus = 'Unprocessed') AS Unprocessed, COUNT(c.callID) FILTER (WHERE s.CallStatus = 'FollowUp') AS FollowUp, " & _
            "COUNT(c.callID) FILTER (WHERE s.CallStatus = 'Pending') AS Pending, COUNT(c.callID) FILTER (WHERE s.CallStatus = 'Completed') AS Completed, " & _
            "COUNT(c.callID) AS Total FROM xUsers u LEFT JOIN Call c ON c.UserID = u.UserID LEFT JOIN CallStatus s ON s.CallStatusID = c.CallStatusID " & _
            "GROUP BY u.UserID, u.UserName ORDER BY u.UserName")
    End Function

#End Region

#Region "Messages"

    Public Shared Function InsertMessage(ByVal strMessage As String, ByVal dtMessageDate As Date, ByVal lngFromUserID As Long, ByVal lngToUserID As Long, ByVal strTitle As String) As Boolean
        Try
            ' A new CallMessage has ID 0, so Update takes its insert branch.
            Dim msg As New CallMessage
            msg.CallMessage = strMessage
            msg.CallMessageDate = dtMessageDate
            msg.xUsersFromUserID = lngFromUserID
            msg.xUsersToUserID = lngToUserID
            msg.CallMessageTitle = strTitle
            ' The "Unprocessed" status is looked up on every call. If no such row exists,
            ' GetCallStatus returns Nothing, reading its ID throws, and the catch returns False.
            msg.CallStatusID = GetCallStatus("Unprocessed").CallStatusID
            msg.Update()
            Return True
        Catch ex As Exception
            Return Failed("InsertMessage", ex)
        End Try
    End Function

    Public Shared Function GetCallMessage(ByVal lngMessageID As Long) As CallMessage
        ' Any exception is logged and turned into Nothing.
        Try
            Dim msg As New CallMessage
            msg.Fill(lngMessageID)
            Return msg
        Catch ex As Exception
            Failed("GetCallMessage", ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Deletes the message; throws on failure.
    ''' </summary>
    Public Shared Sub DeleteMessage(ByVal lngMessageID As Long)
        ' Has no Try, so errors reach the caller.
        Exec("DELETE FROM CallMessage WHERE CallMessageID = @ID", P("@ID", lngMessageID))
    End Sub

    ''' <summary>
    ''' Ends with the recipient condition and a space, so callers append "AND ..." or "ORDER BY".
    ''' The LEFT JOINs keep messages whose sender, recipient or status has no matching row.
    ''' </summary>
    Private Const MessageSelect As String = "SELECT m.CallMessageID AS MessageID, m.CallMessageTitle AS Title, m.CallMessage AS Message, m.CallMessageDate AS MessageDate, " & _
        "m.xUsersFromUserID AS FromUserID, f.UserName AS FromUser, m.xUsersToUserID AS ToUserID, t.UserName AS ToUser, m.CallStatusID AS StatusID, s.CallStatus AS Status " & _
        "FROM CallMessage m LEFT JOIN xUsers f ON f.UserID = m.xUsersFromUserID LEFT JOIN xUsers t ON t.UserID = m.xUsersToUserID " & _
        "LEFT JOIN CallStatus s ON s.CallStatusID = m.CallStatusID WHERE m.xUsersToUserID = @User "

    ''' <summary>
    ''' The messages sent to the user, newest first.
    ''' </summary>
    Public Shared Function GetMessageViewListAll(ByVal lngUserID As Long) As List(Of vwMessage)
        ' Sorted newest first by message date.
        Return ListOf(Function(r) New vwMessage(r), MessageSelect & "ORDER BY m.CallMessageDate DESC", P("@User", lngUserID))
    End Function

    ''' <summary>
    ''' The messages sent to the user, by whole days (when blnUseDateRange), keyword in the title or
    ''' text, and status (0 = any).
    ''' </summary>
    Public Shared Function SearchMessage(ByVal lngUserID As Long, ByVal blnUseDateRange As Boolean, ByVal dtStart As Date, ByVal dtEnd As Date, ByVal strKeyword As String, ByVal lngStatusID As Long) As List(Of vwMessage)
        ' Uses the same whole-day range as SearchCall. A keyword of "" matches any message whose
        ' title or text is not NULL, and status 0 means any. When blnUseDateRange is False the
        ' bounds are still computed but ignored.
        Return ListOf(Function(r) New vwMessage(r), MessageSelect & "AND (NOT @UseDates OR (m.CallMessageDate >= @Start AND m.CallMessageDate < @End)) " & _
            "AND (m.CallMessageTitle LIKE '%' || @Keyword || '%' OR m.CallMessage LIKE '%' || @Keyword || '%') AND (@Status = 0 OR m.CallStatusID = @Status) " & _
            "ORDER BY m.CallMessageDate DESC", P("@User", lngUserID), P("@UseDates", blnUseDateRange), P("@Start", dtStart.Date), P("@End", dtEnd.Date.AddDays(1)), _
            P("@Keyword", strKeyword), P("@Status", lngStatusID))
    End Function

#End Region

#Region "Database creation"

    ''' <summary>
    ''' Creates the database on the server; a failure comes back in strErr.
    ''' </summary>
    Public Shared Function CreateDatabaseForEnterprise(ByRef strErr As String, ByVal strServer As String, ByVal strDatabase As String, ByVal strLogin As String, ByVal strPassword As String) As Boolean
        Try
            ' Connects to the master database with the given login rather than the configured
            ' connection string, because the target database does not exist yet.
            Dim builder As New SqlConnectionStringBuilder
            builder.DataSource = strServer
            builder.InitialCatalog = "master"
            builder.UserID = strLogin
            builder.Password = strPassword
            ' The name is double-quoted with any embedded double quote doubled, so My"Db is sent
            ' as "My""Db" and stays one identifier.
            SQLHelper.ExecuteNonQuery(builder.ConnectionString, CommandType.Text, "CREATE DATABASE """ & strDatabase.Replace("""", """""") & """", Nothing)
            Return True
        Catch ex As Exception
            ' strErr is written only on failure; on success it keeps the caller's value.
            strErr = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the schema script Database\NetAdvantage.sql (beside the program) on the database of the
    ''' connection string; a failure comes back in strErr.
    ''' </summary>
    Public Shared Function RunCreateScriptsForSingleEnterprise(ByRef strErr As String, ByVal strConnectionString As String) As Boolean
        Try
            ' The path is built from the program's base directory, so the current working
            ' directory does not matter. A missing file fails here and its message goes to strErr.
            Dim strScript As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "NetAdvantage.sql"))
            ' The whole file is sent as a single command text.
            SQLHelper.ExecuteNonQuery(strConnectionString, CommandType.Text, strScript, Nothing)
            Return True
        Catch ex As Exception
            strErr = ex.Message
            Return False
        End Try
    End Function

#End Region

End Class

' The DataAdapters: each names its table, its key and the SELECT that Fill runs (DeklaritDataAdapter
' does the work). Views are SELECTs with joins, in the column order the forms read by position.

Public Class xErrorLoggingDataAdapter
    Inherits DeklaritDataAdapter

    ''' <summary>
    ''' The column order here matches the order in which xErrorLoggingDataTable declares its columns
    ''' (ID, description, date, user). AddxErrorLoggingRow fills rows by position through ItemArray,
    ''' so both lists must change together.
    ''' </summary>
    Public Sub New()
        MyBase.New("xErrorLogging", "ErrorLoggingID", "SELECT ErrorLoggingID, ErrorLoggingDescription, ErrorLoggingDate, UserID FROM xErrorLogging")
    End Sub

End Class

Public Class xCompanyTypesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xCompanyTypes", "CompanyTypeID", "SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes")
    End Sub

End Class

Public Class vwCompanyTypeByBlnShowDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' This is the same SELECT as xCompanyTypesDataAdapter, with Nothing in place of the key
        ' and a fourth argument that adds a condition with one parameter, @p0, on CompanyTypeShow.
        ' The other view-style adapters in this file (vwCompanies, vwAddress,
        ' vwCompanyInfoContacts, sAttachment, vwUsersByExactUserName) follow the same form.
        MyBase.New("vwCompanyTypeByBlnShow", Nothing, "SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes", "CompanyTypeShow = @p0")
    End Sub

End Class

Public Class xCompaniesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xCompanies", "CompanyID", "SELECT CompanyID, CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite FROM xCompanies")
    End Sub

End Class

''' <summary>
''' Keys: code and name (parts of them), type name, active, type shown.
''' </summary>
Public Class vwCompaniesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' The parameters are, in order: @p0 code part, @p1 name part, @p2 type name, @p3 active,
        ' @p4 type shown. COALESCE turns a NULL code or name into '', so an empty @p0 gives LIKE
        ' '%%', which matches every row; @p0 = 'AB' matches codes such as 'XABY'. Type name and
        ' shown are compared with =, so a company whose CompanyTypeID finds no type has NULL in
        ' those columns and fails those two tests.
        MyBase.New("vwCompanies", Nothing, _
            "SELECT c.CompanyID, c.CompanyCode, c.CompanyName, c.CompanyABN, c.CompanyDate, c.CompanyIsActive, c.CompanyNote, " & _
            "c.CompanyTypeID, c.CompanyWebsite, t.CompanyTypeName, t.CompanyTypeShow FROM xCompanies c LEFT JOIN xCompanyTypes t ON t.CompanyTypeID = c.CompanyTypeID", _
            "COALESCE(c.CompanyCode, '') LIKE '%' || @p0 || '%' AND COALESCE(c.CompanyName, '') LIKE '%' || @p1 || '%' " & _
            "AND t.CompanyTypeName = @p2 AND c.CompanyIsActive = @p3 AND t.CompanyTypeShow = @p4")
    End Sub

End Class

''' <summary>
''' Key: the company. The last column, hidden by the grids, is the address type.
''' </summary>
Public Class vwAddressDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' Grids read these columns by position, so the order is fixed: ID, type name, two lines,
        ' suburb, postcode, state, country, then AddressTypeID. Each lookup is a LEFT JOIN, so an
        ' address with a missing suburb, postcode, state, country or type still appears, with NULL
        ' in that name.
        MyBase.New("vwAddress", Nothing, _
            "SELECT a.AddressID, t.AddressTypeName, a.AddressLine1, a.AddressLine2, s.SuburbName, p.PostcodeNumber, st.StateName, " & _
            "co.CountryName, a.AddressTypeID FROM xAddresses a LEFT JOIN xAddressTypes t ON t.AddressTypeID = a.AddressTypeID " & _
            "LEFT JOIN xSuburb s ON s.SuburbID = a.SuburbID LEFT JOIN xPostcode p ON p.PostcodeID = a.PostcodeID " & _
            "LEFT JOIN xState st ON st.StateID = a.StateID LEFT JOIN xCountry co ON co.CountryID = a.CountryID", _
            "a.CompanyID = @p0")
    End Sub

End Class

Public Class xAddressesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' This table adapter keeps the lookups as IDs. The vwAddress adapter returns their names
        ' instead, so editing goes through this adapter and display goes through the view.
        MyBase.New("xAddresses", "AddressID", "SELECT AddressID, AddressLine1, AddressLine2, AddressTypeID, SuburbID, StateID, PostcodeID, CountryID, CompanyID FROM xAddresses")
    End Sub

End Class

Public Class xAddressTypesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xAddressTypes", "AddressTypeID", "SELECT AddressTypeID, AddressTypeName, AddressTypeIsActive FROM xAddressTypes")
    End Sub

End Class

''' <summary>
''' Keys: the company and active. The last column, hidden by the grids, is the company.
''' </summary>
Public Class vwCompanyInfoContactsDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' Only SalutationName is joined; the rest comes from xContacts. ContactIsActive is tested
        ' by @p1 but is not returned. CompanyID comes last so that grids reading by position can
        ' hide it.
        MyBase.New("vwCompanyInfoContacts", Nothing, _
            "SELECT c.ContactID, c.ContactCode, c.ContactPosition, s.SalutationName, c.ContactFirstName, c.ContactLastName, " & _
            "c.ContactPhone1, c.ContactPhone2, c.ContactMobile, c.ContactFax, c.ContactEmail, c.ContactNote, c.CompanyID " & _
            "FROM xContacts c LEFT JOIN xSalutation s ON s.SalutationID = c.SalutationID", _
            "c.CompanyID = @p0 AND c.ContactIsActive = @p1")
    End Sub

End Class

Public Class xContactsDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' This column list is the same, in the same order, as the one xContacts.Fill selects. Each
        ' name matches a property of the xContacts object, which is what BOData.Load needs to copy
        ' the values.
        MyBase.New("xContacts", "ContactID", "SELECT ContactID, ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture FROM xContacts")
    End Sub

End Class

''' <summary>
''' Key: the contact (the attachments' foreign id).
''' </summary>
Public Class sAttachmentDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' @p0 is compared with AttachmentForeignID, which holds the contact's ID. The LEFT JOIN
        ' keeps attachments whose type is missing, with a NULL description.
        MyBase.New("sAttachment", Nothing, _
            "SELECT a.AttachmentID, a.AttachmentFileName, t.AttachmentTypeDescription FROM xAttachment a " & _
            "LEFT JOIN xAttachmentType t ON t.AttachmentTypeID = a.AttachmentTypeID", _
            "a.AttachmentForeignID = @p0")
    End Sub

End Class

Public Class xAttachmentDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' The column order matches xAttachmentDataTable: ID, foreign ID, type ID, file name.
        MyBase.New("xAttachment", "AttachmentID", "SELECT AttachmentID, AttachmentForeignID, AttachmentTypeID, AttachmentFileName FROM xAttachment")
    End Sub

End Class

Public Class xAttachmentTypeDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xAttachmentType", "AttachmentTypeID", "SELECT AttachmentTypeID, AttachmentTypeDescription, AttachmentTypeIsActive FROM xAttachmentType")
    End Sub

End Class

Public Class xDefaultsDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' Defaults are plain name and value pairs; DefaultValue is declared as String in
        ' xDefaultsDataTable, whatever it holds.
        MyBase.New("xDefaults", "DefaultID", "SELECT DefaultID, DefaultName, DefaultValue FROM xDefaults")
    End Sub

End Class

Public Class xDepartmentDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xDepartment", "DepartmentID", "SELECT DepartmentID, DepartmentCode, DepartmentName, DepartmentIsActive FROM xDepartment")
    End Sub

End Class

Public Class xPrivilegesDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' PrivilegeLevel is the number ClsUserPermission.HasAccess switches on (1, 2, 3).
        ' PrivilegeID is the key a user row points to.
        MyBase.New("xPrivileges", "PrivilegeID", "SELECT PrivilegeID, PrivilegeLevel, PrivilegeDescription FROM xPrivileges")
    End Sub

End Class

Public Class xSalutationDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        MyBase.New("xSalutation", "SalutationID", "SELECT SalutationID, SalutationName FROM xSalutation")
    End Sub

End Class

Public Class xUsersDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' UserPassword comes back with every row this adapter loads.
        MyBase.New("xUsers", "UserID", "SELECT UserID, UserName, UserPassword, UserIsActive, PrivilegeID FROM xUsers")
    End Sub

End Class

Public Class vwUsersByExactUserNameDataAdapter
    Inherits DeklaritDataAdapter

    Public Sub New()
        ' The columns are the same as xUsersDataAdapter, but the match is an exact = on UserName,
        ' unlike the partial LIKE matches in vwCompanies.
        MyBase.New("vwUsersByExactUserName", Nothing, "SELECT UserID, UserName, UserPassword, UserIsActive, PrivilegeID FROM xUsers", "UserName = @p0")
    End Sub

End Class

Namespace xPrivilegesDataSetTableAdapters

    ''' <summary>
    ''' frmPrivilegeView imports this namespace; the adapter is the same as xPrivilegesDataAdapter.
    ''' </summary>
    Public Class xPrivilegesTableAdapter
        Inherits xPrivilegesDataAdapter
    End Class

End Namespace

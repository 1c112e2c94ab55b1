''' <summary>
''' Holds process-wide state as public module fields that any code in the program can read or
''' overwrite. It covers the IDs of the records being worked on, the selected company, a call date
''' range, a report file name, mail settings and the signed-in user. Nothing here gives them
''' starting values, so numbers start at 0, strings and the picture at Nothing, and Booleans at
''' False until a caller assigns them.
''' </summary>
Module ApplicationVariables

    Public gResult As Integer
    Public gUserID As Integer
    Public gSalutationID As Integer
    Public gDepartmentID As Integer
    Public gCompanyTypeID As Integer
    Public gPrivilegeID As Integer
    Public gDefaultID As Integer
    Public gAttachmentTypeID As Integer
    Public gAttachmentForiegnID As Integer
    Public gAttachmentID As Integer
    Public gstrSavePath As String
    Public gConfigurationKey As String
    Public gCompanyID As Integer
    Public gContactPicture As Byte() 'Holds the Contact picture
    Public gAddressID As Integer
    Public gContactID As Integer
    Public gLicRequested As Boolean
    Public gTrial As String
    Public gAddressTypeID As Integer
    Public gCompanyType As String
    Public gSuburbID As Integer
    Public gPostcodeID As Integer
    Public gStateID As Integer
    Public gCountryID As Integer
    Public gJobID As Integer
    Public gJobUpdate As Boolean
    Public gJobType As String
    Public gConstructionCodeID As Integer
    Public gStrDatabaseName As String

    ' Current User
    Private objCurrenUser As PhoneMonitoringBO.xUsers

    Public Property CurrentUser() As PhoneMonitoringBO.xUsers
        Get
            Return objCurrenUser
        End Get
        Set(ByVal value As PhoneMonitoringBO.xUsers)
            objCurrenUser = value
        End Set
    End Property

    Public gSelectedCompany As String
    Public gSelectedCompanyID As String

    ''' <summary>
    ''' Clears the name and the ID together so the two never describe different companies; an empty
    ''' string, not Nothing, is what marks no selection.
    ''' </summary>
    Public Sub ClearCompanySelection()
        gSelectedCompanyID = ""
        gSelectedCompany = ""
    End Sub

    Public gCallStartDate As Date
    Public gCallEndDate As Date
    Public gSelectAll As Boolean
    Public gRptFileName As String

    Public gSmtpHost As String
    Public gEMailSentFrom As String
    Public gEMailUserName As String
    Public gEmailPassword As String

    Public gChilkatUnlockCode As String

End Module

''' <summary>
''' The rights of one privilege, by its PrivilegeLevel (its Number), which mdlStartUp seeds as
''' 1 Administrator, 2 General User, 3 Guest User. Any other level has no rights.
''' </summary>
Public Class ClsUserPermission

    Public Enum PermissionType
        Read
        Write
        Delete
    End Enum

    Public Enum Section
        Administrations
        Contacts
        Messages
        PhoneMonitoring
        MyAccount
        Maintenance
        Reports
        Settings
    End Enum

    Private m_intPrivilegeLevel As Integer

    Public Sub New(ByVal privilegeID As Integer)
        For Each row As DataRow In clsDatabaseFunctions.PrivilegeGetDataset("").Tables(0).Rows
            If CInt(row("PrivilegeID")) = privilegeID Then m_intPrivilegeLevel = CInt(row("PrivilegeLevel"))
        Next
    End Sub

    Public Function HasAccess(ByVal permission As PermissionType, ByVal area As Section) As Boolean
        Select Case m_intPrivilegeLevel
            Case 1
                ' Administrator: everything
                Return True
            Case 2
                ' General User: everything but administration and maintenance
                Return area <> Section.Administrations AndAlso area <> Section.Maintenance
            Case 3
                ' Guest User: reads calls, messages and the own account only
                Return permission = PermissionType.Read AndAlso _
                    (area = Section.PhoneMonitoring OrElse area = Section.Messages OrElse area = Section.MyAccount)
            Case Else
                Return False
        End Select
    End Function

End Class

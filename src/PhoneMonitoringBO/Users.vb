' Users (table xUsers) and their details (table UserInfo).

Public Class xUsers
    Public Property xUsersDataSet As DataSet
    Public Property xUsersRow As DataRow
    Public Property UserID As Long
    Public Property UserName As String
    Public Property UserPassword As String
    Public Property UserIsActive As Boolean
    Public Property PrivilegeID As Long

    Public Sub New()
    End Sub

    Public Sub Fill(ByVal id As Long)
        ' Follows the same pattern as CallMessage.Fill: the first row for that UserID goes to
        ' BOData.Load.
        BOData.Load(Me, BOData.FirstRow("SELECT UserID, UserName, UserPassword, UserIsActive, PrivilegeID FROM xUsers WHERE UserID = @ID", BOData.P("@ID", id)))
    End Sub
End Class

Public Class UserInfo
    Public Property UserInfoDataSet As DataSet
    Public Property UserInfoRow As DataRow
    Public Property UserInfoID As Long
    Public Property UserInfoEmail As String
    Public Property UserInfoIsSendNotification As Boolean
    Public Property UserID As Long
    Public Property UserInfoFirstName As String
    Public Property UserInfoLastName As String
    Public Property UserInfoEnableDesktopAlert As Boolean
    Public Property UserInfoDesktopAlertLoopTime As Double

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Used for the rows of UserInfoCollection and of the clsDatabaseFunctions UserInfo queries,
    ''' whose column lists match these properties.
    ''' </summary>
    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub
End Class

''' <summary>
''' The UserInfo rows of one user.
''' </summary>
Public Class UserInfoCollection
    Inherits List(Of UserInfo)

    Public Sub FillByUserID(ByVal userID As Long)
        ' Clearing first makes each call replace the list rather than add to it, and a user
        ' without rows leaves it empty.
        Clear()
        ' Ordered by UserInfoID, so the first item is the same row that
        ' clsDatabaseFunctions.GetUserInfo returns and UsersGetDataset joins, since both take the
        ' lowest UserInfoID.
        For Each row As DataRow In BOData.Query("SELECT UserInfoID, UserInfoEmail, UserInfoIsSendNotification, UserID, UserInfoFirstName, " & _
                "UserInfoLastName, UserInfoEnableDesktopAlert, UserInfoDesktopAlertLoopTime FROM UserInfo WHERE UserID = @ID ORDER BY UserInfoID", _
                BOData.P("@ID", userID)).Tables(0).Rows
            Add(New UserInfo(row))
        Next
    End Sub
End Class

' Messages between users (table CallMessage), the inbox rows (vwMessage) and the per-user call stats.

Public Class CallMessage
    ''' <summary>
    ''' CallMessageDataSet and CallMessageRow are not set by Fill or read by Update.
    ''' </summary>
    Public Property CallMessageDataSet As DataSet
    Public Property CallMessageRow As DataRow
    Public Property CallMessageID As Long
    Public Property CallMessageTitle As String
    Public Property CallMessage As String
    Public Property CallMessageDate As Date
    Public Property xUsersFromUserID As Long
    Public Property xUsersToUserID As Long
    Public Property CallStatusID As Long

    Public Sub New()
    End Sub

    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT CallMessageID, CallMessageTitle, CallMessage, CallMessageDate, xUsersFromUserID, " & _
            "xUsersToUserID, CallStatusID FROM CallMessage WHERE CallMessageID = @ID", BOData.P("@ID", id)))
    End Sub

    Public Sub Update()
        ' One parameter array serves both branches, and the INSERT text simply leaves @ID unused.
        ' A CallStatusID of 0 is passed as Nothing instead of 0; every other value goes in as it
        ' is.
        Dim params() As System.Data.SqlClient.SqlParameter = {BOData.P("@Title", CallMessageTitle), BOData.P("@Message", CallMessage), _
            BOData.P("@Date", CallMessageDate), BOData.P("@From", xUsersFromUserID), BOData.P("@To", xUsersToUserID), _
            BOData.P("@Status", If(CallStatusID = 0, Nothing, CObj(CallStatusID))), BOData.P("@ID", CallMessageID)}
        ' An ID of 0 marks an unsaved message. The insert's RETURNING value is written back to
        ' CallMessageID, so a second Update on the same object takes the UPDATE branch for that
        ' row instead of inserting again.
        If CallMessageID = 0 Then
            CallMessageID = CLng(BOData.Scalar("INSERT INTO CallMessage (CallMessageTitle, CallMessage, CallMessageDate, xUsersFromUserID, " & _
                "xUsersToUserID, CallStatusID) VALUES (@Title, @Message, @Date, @From, @To, @Status) RETURNING CallMessageID", params))
        Else
            BOData.Execute("UPDATE CallMessage SET CallMessageTitle = @Title, CallMessage = @Message, CallMessageDate = @Date, " & _
                "xUsersFromUserID = @From, xUsersToUserID = @To, CallStatusID = @Status WHERE CallMessageID = @ID", params)
        End If
    End Sub
End Class

Public Class vwMessage
    Public Property vwMessageDataSet As DataSet
    Public Property vwMessageRow As DataRow
    Public Property MessageID As Long
    Public Property Title As String
    Public Property Message As String
    Public Property MessageDate As Date
    Public Property FromUserID As Long
    Public Property FromUser As String
    Public Property ToUserID As Long
    Public Property ToUser As String
    Public Property StatusID As Long
    Public Property Status As String

    ''' <summary>
    ''' The rows come from clsDatabaseFunctions.MessageSelect, whose column aliases repeat these
    ''' property names.
    ''' </summary>
    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub
End Class

''' <summary>
''' One user's calls (those referred to the user), counted by status.
''' </summary>
Public Class vwAllUserStats
    Public Property vwAllUserStatsDataSet As DataSet
    Public Property vwAllUserStatsRow As DataRow
    Public Property UserID As Long
    Public Property UserName As String
    Public Property Unprocessed As Long
    Public Property FollowUp As Long
    Public Property Pending As Long
    Public Property Completed As Long
    ''' <summary>
    ''' Counts every call referred to the user, including calls with no status or a status other
    ''' than the four counted ones. Total can therefore exceed their sum: 2 Completed plus 1 call
    ''' without a status gives Completed 2 and Total 3.
    ''' </summary>
    Public Property Total As Long

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub
End Class

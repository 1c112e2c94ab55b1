' The call lookup objects: status, priority, referral source and enquiry type.
' Each has New(), Fill(id) and Update() (insert when new, else update).

Public Class CallStatus
    ''' <summary>
    ''' BOData.Load sets this property and CallStatusRow because their names are the class name plus
    ''' "DataSet" and "Row". Renaming the class without renaming them would leave both Nothing.
    ''' </summary>
    Public Property CallStatusDataSet As DataSet
    Public Property CallStatusRow As DataRow
    Public Property CallStatusID As Long
    ''' <summary>
    ''' The property has the same name as the column CallStatus, which is how Load finds it. Load
    ''' matches names ignoring case.
    ''' </summary>
    Public Property CallStatus As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Each column that matches a writable property by name is copied. NULL columns and columns
    ''' with no matching property leave the property at its default (0, Nothing).
    ''' </summary>
    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    ''' <summary>
    ''' FirstRow throws a DataException when no row has this ID, so a missing status fails here and
    ''' never returns an empty object.
    ''' </summary>
    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT CallStatusID, CallStatus FROM CallStatus WHERE CallStatusID = @ID", BOData.P("@ID", id)))
    End Sub

    Public Sub Update()
        ' An ID of 0 marks an object never saved. Example: a new status named "Open" gets an
        ' INSERT; if RETURNING yields 5, CallStatusID becomes 5 and the next Update runs the
        ' UPDATE for ID 5.
        If CallStatusID = 0 Then
            CallStatusID = CLng(BOData.Scalar("INSERT INTO CallStatus (CallStatus) VALUES (@Name) RETURNING CallStatusID", BOData.P("@Name", CallStatus)))
        Else
            ' A name of Nothing is sent as DBNull through BOData.P.
            BOData.Execute("UPDATE CallStatus SET CallStatus = @Name WHERE CallStatusID = @ID", BOData.P("@Name", CallStatus), BOData.P("@ID", CallStatusID))
        End If
    End Sub
End Class

Public Class CallPriority
    Public Property CallPriorityDataSet As DataSet
    Public Property CallPriorityRow As DataRow
    Public Property CallPriorityID As Long
    Public Property CallPriority As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT CallPriorityID, CallPriority FROM CallPriority WHERE CallPriorityID = @ID", BOData.P("@ID", id)))
    End Sub

    Public Sub Update()
        If CallPriorityID = 0 Then
            ' This follows the same insert-or-update rule as CallStatus.Update, with 0 meaning a
            ' priority not yet saved.
            CallPriorityID = CLng(BOData.Scalar("INSERT INTO CallPriority (CallPriority) VALUES (@Name) RETURNING CallPriorityID", BOData.P("@Name", CallPriority)))
        Else
            BOData.Execute("UPDATE CallPriority SET CallPriority = @Name WHERE CallPriorityID = @ID", BOData.P("@Name", CallPriority), BOData.P("@ID", CallPriorityID))
        End If
    End Sub
End Class

Public Class CallReferral
    Public Property CallReferralDataSet As DataSet
    Public Property CallReferralRow As DataRow
    Public Property CallReferralID As Long
    ''' <summary>
    ''' This property is named CallReferralSource, not CallReferral, to match the column name that
    ''' Load copies from.
    ''' </summary>
    Public Property CallReferralSource As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT CallReferralID, CallReferralSource FROM CallReferral WHERE CallReferralID = @ID", BOData.P("@ID", id)))
    End Sub

    Public Sub Update()
        If CallReferralID = 0 Then
            ' The new key is stored back into CallReferralID, so a second Update becomes an UPDATE
            ' rather than a second insert.
            CallReferralID = CLng(BOData.Scalar("INSERT INTO CallReferral (CallReferralSource) VALUES (@Name) RETURNING CallReferralID", BOData.P("@Name", CallReferralSource)))
        Else
            BOData.Execute("UPDATE CallReferral SET CallReferralSource = @Name WHERE CallReferralID = @ID", BOData.P("@Name", CallReferralSource), BOData.P("@ID", CallReferralID))
        End If
    End Sub
End Class

Public Class CallEnquiryType
    Public Property CallEnquiryTypeDataSet As DataSet
    Public Property CallEnquiryTypeRow As DataRow
    Public Property CallEnquiryTypeID As Long
    Public Property CallEnquiryType As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub

    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT CallEnquiryTypeID, CallEnquiryType FROM CallEnquiryType WHERE CallEnquiryTypeID = @ID", BOData.P("@ID", id)))
    End Sub

    Public Sub Update()
        If CallEnquiryTypeID = 0 Then
            ' The same pattern applies here: ID 0 inserts and stores the returned key.
            CallEnquiryTypeID = CLng(BOData.Scalar("INSERT INTO CallEnquiryType (CallEnquiryType) VALUES (@Name) RETURNING CallEnquiryTypeID", BOData.P("@Name", CallEnquiryType)))
        Else
            BOData.Execute("UPDATE CallEnquiryType SET CallEnquiryType = @Name WHERE CallEnquiryTypeID = @ID", BOData.P("@Name", CallEnquiryType), BOData.P("@ID", CallEnquiryTypeID))
        End If
    End Sub
End Class

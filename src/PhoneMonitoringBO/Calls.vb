' A logged call (table Call) and the rows of the call search (vwCall).

Public Class Calls
    ''' <summary>
    ''' Load sets this and CallsRow only because they follow the class name Calls.
    ''' </summary>
    Public Property CallsDataSet As DataSet
    Public Property CallsRow As DataRow
    ''' <summary>
    ''' The lowercase callID matches the column callID; Load ignores case in any event.
    ''' </summary>
    Public Property callID As Long
    Public Property CallDate As Date
    Public Property CustomerID As Long
    Public Property ContactID As Long
    Public Property CallEnquiry As String
    Public Property UserID As Long
    Public Property CallReferralID As Long
    Public Property CallEnquiryTypeID As Long
    Public Property CallPriorityID As Long
    Public Property CallStatusID As Long
    Public Property CompanyTradeAsID As Long
    Public Property CallContactPhone As String
    Public Property CallContactFax As String
    Public Property CallContactMobile As String
    Public Property CallContactEmail As String
    Public Property CallNotes As String
    ''' <summary>
    ''' A NULL follow-up date leaves Date's default, 1/1/0001, the same value a call that was never
    ''' filled has. The same holds for the pending and completed dates.
    ''' </summary>
    Public Property CallFollowupDate As Date
    Public Property CallPendingDate As Date
    Public Property CallCompletedDate As Date
    Public Property CallLoggedByUserID As Long

    Public Sub New()
    End Sub

    ''' <summary>
    ''' This class has Fill but no Update. FirstRow throws a DataException when no call has this ID.
    ''' </summary>
    Public Sub Fill(ByVal id As Long)
        BOData.Load(Me, BOData.FirstRow("SELECT callID, CallDate, CustomerID, ContactID, CallEnquiry, UserID, CallReferralID, " & _
            "CallEnquiryTypeID, CallPriorityID, CallStatusID, CompanyTradeAsID, CallContactPhone, CallContactFax, CallContactMobile, " & _
            "CallContactEmail, CallNotes, CallFollowupDate, CallPendingDate, CallCompletedDate, CallLoggedByUserID " & _
            "FROM Call WHERE callID = @ID", BOData.P("@ID", id)))
    End Sub
End Class

''' <summary>
''' One row of the call search, as the call list shows it.
''' </summary>
Public Class CallInfo
    ''' <summary>
    ''' Load looks for the runtime type's name plus "DataSet" and "Row". These two properties are
    ''' named for vwCall, so they are set only when the object is a vwCall; a plain CallInfo leaves
    ''' them Nothing.
    ''' </summary>
    Public Property vwCallDataSet As DataSet
    Public Property vwCallRow As DataRow
    ''' <summary>
    ''' The search row's columns must be named ID, Priority, Status and so on for Load to copy them.
    ''' </summary>
    Public Property ID As Long
    Public Property Priority As String
    Public Property Status As String
    Public Property EnquiryType As String
    Public Property CallDate As Date
    Public Property ReferTo As String
    Public Property Phone As String
    Public Property Customer As String
    Public Property Enquiry As String
    Public Property LoggedByUserName As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal row As DataRow)
        BOData.Load(Me, row)
    End Sub
End Class

Public Class vwCall
    Inherits CallInfo

    ''' <summary>
    ''' The object's runtime type is vwCall, so the base constructor's Load finds vwCallDataSet and
    ''' vwCallRow and sets them.
    ''' </summary>
    Public Sub New(ByVal row As DataRow)
        MyBase.New(row)
    End Sub
End Class

''' <summary>
''' The result of SearchCall: its elements are vwCall, and it is also a List(Of CallInfo).
''' </summary>
Public Class vwCallCollection
    Inherits List(Of CallInfo)
End Class

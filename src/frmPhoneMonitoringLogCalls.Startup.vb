' Provides the form for logging a phone call, either as a new record or as an edit of a stored
' call. For edits, the constructors load the call and keep the search-result ID list with the
' shown call's position. On load, layout and data setup run first, then the form copies the
' parent's window state and sizes its main group box to the parent. Data setup fills the pick
' lists and defaults, and in edit mode overwrites them with the loaded call's values.
Imports Microsoft.Practices.ObjectBuilder
Imports PhoneMonitoringBO
Imports Deklarit.Practices.CompositeUI.WinForms
Imports CyroFen.Messaging.ObjectBuilder
Imports CyroFen.Messaging.Security
Imports CyroFen.Messaging.Utility
Imports CyroFen.Messaging.Components
Imports CyroFen.Messaging.CustomExceptions
Imports CyroFen.Messaging.SystemConstants

Partial Public Class frmPhoneMonitoringLogCalls
    Inherits System.Windows.Forms.Form

#Region "Fields"
    ''' <summary>
    ''' IDs from the list the form was opened from; in edit mode it holds the caller's own list
    ''' object, not a copy.
    ''' </summary>
    Dim lstSearchResultIDs As New List(Of Long)
    ''' <summary>
    ''' Position of the displayed call within that ID list; stays 0 when no list is given.
    ''' </summary>
    Dim lngIndexOfDisplayedID As Long = 0
#End Region

#Region "Properties"
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        mode = FormMode.Create
    End Sub

    Public Sub New(ByRef frm As Form)
        MyBase.New()

        InitializeComponent()
        mode = FormMode.Create
        frmParent = frm
    End Sub

    Public Sub New(ByVal lngID As Long, ByVal lstIds As List(Of Long), ByVal lngIndexOfDisplayedID As Long, ByRef frm As Form)
        MyBase.New()
        InitializeComponent()
        ' An ID of zero or less falls back to create mode, leaving the ID list empty and
        ' callCurrent unset.
        If lngID > 0 Then
            mode = FormMode.Edit
            callCurrent = New Calls
            callCurrent.Fill(lngID)
            lstSearchResultIDs = lstIds
            Me.lngIndexOfDisplayedID = lngIndexOfDisplayedID
        Else
            mode = FormMode.Create
        End If

        frmParent = frm
    End Sub
#End Region

#Region "Form Events"
    Private Sub frmPhoneMonitoringLogCalls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitFormLayout()
        InitFormData()
        ' Without a parent, window state and group box size stay as designed.
        If frmParent IsNot Nothing Then
            If frmParent.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If
            ' Height is the parent's height minus the stats control and a margin that depends on
            ' the parent's type; other parent types keep the designed height.
            If frmParent.GetType Is My.Forms.frmMainMenu.GetType Then
                ugbMain.Size = New Size(ugbMain.Size.Width, frmParent.Size.Height - UcCallStats1.Height - 90)
            ElseIf frmParent.GetType Is My.Forms.frmPhoneCallList.GetType Then
                ugbMain.Size = New Size(ugbMain.Size.Width, frmParent.Size.Height - UcCallStats1.Height - 10)
            End If
        End If
    End Sub
#End Region

#Region "Form Inits"

    Private Sub InitFormData()

        Try
            InitCbxCompanyName()
            InitCbxInquiryType()
            InitCbxCalledFromCompany()
            InitCbxPriority()
            InitCbxReferral()
            InitCallStatus()
            InitCbxReferTo()
            InitDefaultValue()
            ' Seconds are dropped: a call at 14:05:37 shows as 02:05 PM.
            dtpTimeOfCall.Value = ToTheMinute(DateTime.Now)
            ' Runs after the defaults so stored values replace them, including the time of call.
            If mode = FormMode.Edit Then
                cbxCustomerContactName.Value = callCurrent.ContactID
                txtCallNotes.Text = callCurrent.CallNotes
                txtInquiry.Text = callCurrent.CallEnquiry
                dtpTimeOfCall.Value = ToTheMinute(callCurrent.CallDate)
                txtFaxNo.Text = callCurrent.CallContactFax
                txtTeleNo.Text = callCurrent.CallContactPhone
                txtEmail.Text = callCurrent.CallContactEmail
                txtMobileNo.Text = callCurrent.CallContactMobile
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so the form still opens with whatever was filled
            ' before the failure.
            clsGeneralMethods.WriteToLogFile("InitFormDataLogCall", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Zeroes seconds and milliseconds while keeping the date, hour and minute.
    ''' </summary>
    Private Shared Function ToTheMinute(ByVal d As Date) As Date
        Return New Date(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0)
    End Function

#End Region

End Class

' Shows counts of calls and messages for the current user and for everyone, each label holding the
' number of rows a database search returns. The counts load when the control loads and again each
' time a timer fires. The timer's Elapsed event is raised off the UI thread, so both paths go
' through InitFormData, which marshals InitAllStats onto the control's thread. The date picker
' handlers rerun only the personal or only the general group.
Imports PhoneMonitoringBusinessFramework

Public Class ucCallStats

    Private timerUpdate As System.Timers.Timer
    ''' <summary>
    ''' Milliseconds, so 100000 refreshes the counts every 100 seconds.
    ''' </summary>
    Private dblUpdateInterval As Double = 100000
    Private Delegate Sub MakeDelegate()

    Public Sub New()
        InitializeComponent()

        Me.timerUpdate = New System.Timers.Timer(dblUpdateInterval)
        ' InitFormData takes no parameters; VB's relaxed delegate conversion lets it handle
        ' Elapsed anyway.
        AddHandler Me.timerUpdate.Elapsed, AddressOf InitFormData
        Me.timerUpdate.Start()
        System.GC.KeepAlive(Me.timerUpdate)
    End Sub
    Private Sub ucCallStats_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitFormData()
    End Sub

    Private Sub InitFormData()
        Try
            Dim d As New MakeDelegate(AddressOf InitAllStats)
            ' Invoke runs the refresh synchronously on the thread that owns the labels; any
            ' exception from the call or the queries is discarded, leaving the labels as they
            ' were.
            Me.Invoke(d)
        Catch ex As Exception

        End Try
    End Sub
    Sub InitAllStats()
        InitMyCallStats()
        InitMyMessageStats()

        InitGeneralCallStats()
    End Sub

    Private Sub InitMyCallStats()
        ' These three searches differ only in the boolean flag and in a status ID looked up by
        ' name; the user ID limits them to the current user.
        lblMyTotal.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, False, 0, 0, 0, 0, ApplicationVariables.CurrentUser.UserID, 0, 0).Count.ToString
        lblMyDailyCalls.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, True, 0, 0, 0, 0, ApplicationVariables.CurrentUser.UserID, 0, 0).Count.ToString
        lblMyIncompleteDailyCalls.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, False, 0, 0, clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID, 0, ApplicationVariables.CurrentUser.UserID, 0, 0).Count.ToString
    End Sub

    Private Sub InitGeneralCallStats()
        ' Same filters as the personal group, but with 0 where the current user's ID went.
        lblTDailyCalls.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, True, 0, 0, 0, 0, 0, 0, 0).Count.ToString
        lblTIncompleteDaily.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, False, 0, 0, clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID, 0, 0, 0, 0).Count.ToString
        lblTFollowUp.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, False, 0, 0, clsDatabaseFunctions.GetCallStatus("FollowUp").CallStatusID, 0, 0, 0, 0).Count.ToString
        lblTPending.Text = clsDatabaseFunctions.SearchCall(Date.Now, Date.Now, False, 0, 0, clsDatabaseFunctions.GetCallStatus("Pending").CallStatusID, 0, 0, 0, 0).Count.ToString

    End Sub

    Private Sub InitMyMessageStats()
        lblMyMessages.Text = clsDatabaseFunctions.SearchMessage(ApplicationVariables.CurrentUser.UserID, False, Date.Now, Date.Now, "", 0).Count.ToString
        ' The message filter reuses the ID of the "Unprocessed" call status.
        lblMyIncompleteMessages.Text = clsDatabaseFunctions.SearchMessage(ApplicationVariables.CurrentUser.UserID, False, Date.Now, Date.Now, "", clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID).Count.ToString
    End Sub

    Private Sub dtpStartDate_ValueChanged_1(sender As System.Object, e As System.EventArgs)
        InitMyCallStats()
        InitMyMessageStats()
    End Sub

    Private Sub dtpEndDate_ValueChanged_1(sender As System.Object, e As System.EventArgs)

        InitMyCallStats()
        InitMyMessageStats()
    End Sub
    Private Sub dtpGStartDate_ValueChanged_1(sender As System.Object, e As System.EventArgs)
        InitGeneralCallStats()
    End Sub
    Private Sub dtpGEndDate_ValueChanged_1(sender As System.Object, e As System.EventArgs)
        InitGeneralCallStats()
    End Sub
End Class

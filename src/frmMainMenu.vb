' The form is the application's main window. Its side menu shows only the groups the user has read
' access to, and its right-hand panel holds one child form at a time. When minimised it hides in
' the tray, and a repeating desktop alert reports the day's unprocessed calls. Each menu pick
' disposes the child in the field frm, then makes a new child and passes it to ShowChildForm; the
' Resize handler then lays out the controls of known child types. The shared timer raises
' OnTimedDesktopAlert on a thread-pool thread, which uses Invoke to run ShowAlert on the UI thread
' unless dateTimeSnoozedUntil still lies ahead. A logout that ends in a new login runs the Load
' handler again, which rebuilds the menu, the timer and the first child.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win

Public Class frmMainMenu
    ''' <summary>
    ''' The single child form shown in the right-hand panel. It is disposed before a menu pick, the
    ''' missed-call link or a re-login replaces it, and the Resize handler re-lays it out.
    ''' </summary>
    Dim frm As Form
    ''' <summary>
    ''' Last state that was not Minimized; the tray double-click restores it, so the window never
    ''' comes back from the tray still minimised.
    ''' </summary>
    Dim previousWindowState As FormWindowState 'application windows state
    ''' <summary>
    ''' Shared so the Shared method ToggleDesktopAlertThread can start and stop it; each run of the
    ''' Load handler disposes it and makes a new one.
    ''' </summary>
    Shared timerDesktopAlert As Timers.Timer
    ''' <summary>
    ''' Info for the most recently shown alert window, kept so the Disable Alert menu item can close
    ''' it.
    ''' </summary>
    Shared windowAlertInfo As UltraDesktopAlertWindowInfo
    ''' <summary>
    ''' Alerts are shown only once this time has passed; a snooze sets it ahead and
    ''' ToggleDesktopAlertThread sets it one minute back.
    ''' </summary>
    Shared dateTimeSnoozedUntil As Date = Date.Now

    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Uses the designer-made toolbarManager and alertWindow, so it has to come after
            ' InitializeComponent; it builds the popup that the alert's drop-down button opens.
            InitDektopAlertToolbarManager()
            ' Add any initialization after the InitializeComponent() call.
            clsFormUtilities.RemoveCloseButton(Me)
        Catch ex As Exception
            ' A failure is only reported; the form is still constructed, possibly without the
            ' alert popup.
            MsgBox("Error: " & vbCrLf & ex.ToString & ex.StackTrace, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

#Region "FORM METHODS AND EVENTS"
#Region "ON LOAD EVENT"
    ''' <summary>
    ''' Also called directly, with Nothing arguments, after a successful re-login, so it reads
    ''' neither sender nor e. It resets the title, the menu groups, the alert timer and the first
    ''' child each time.
    ''' </summary>
    Private Sub frmMainParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strFormTitle As String

            ' Falls back to the assembly name when the title is empty; GetFileNameWithoutExtension
            ' drops the last dotted part, so a name such as "Calls.App" gives "Calls".
            If Not My.Application.Info.Title = "" Then
                strFormTitle = My.Application.Info.Title
            Else
                strFormTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            Me.Text = String.Format("{0}", strFormTitle)

            ' Group visibility depends on the logged-in user, so a re-login re-evaluates it before
            ' the first child opens.
            InitExMainMenuVisibility()

            'Set previous window state
            previousWindowState = IIf(Me.WindowState = System.Windows.Forms.FormWindowState.Minimized, System.Windows.Forms.FormWindowState.Normal, Me.WindowState)

            ' The timer is made even with a zero loop time, so that a loop time saved later in My
            ' Account reaches it: ToggleDesktopAlertThread sets the interval (a zero one throws and
            ' is logged) before it starts the timer. A re-login disposes the previous user's timer.
            If timerDesktopAlert IsNot Nothing Then timerDesktopAlert.Dispose()
            timerDesktopAlert = New Timers.Timer
            ' Elapsed is raised on a thread-pool thread because no SynchronizingObject is set,
            ' which is why the handler marshals to the UI with Invoke.
            AddHandler timerDesktopAlert.Elapsed, New System.Timers.ElapsedEventHandler(AddressOf OnTimedDesktopAlert)
            ' Reads the current user's alert setting from the database and starts or leaves
            ' stopped the new timer accordingly.
            ToggleDesktopAlertThread()
            ' The call list opens first, matching the Calls group that InitExMainMenuVisibility
            ' selects.
            frm = New frmPhoneCallList(Me)
            ShowChildForm(frm)

            ' Gives the tray icon its right-click menu with the Open, About, Log Out and Exit
            ' items handled at the end of this class.
            notifyIcon.ContextMenuStrip = popUpMenu

        Catch ex As Exception
            ' Any failure, including one during a re-login, is only shown; the rest of the load
            ' steps are skipped.
            MsgBox("Error: " & vbCrLf & ex.ToString & ex.StackTrace, MsgBoxStyle.Critical, "Error")
        End Try

    End Sub
#End Region

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Called whenever the window handle is created, including re-creation after a
            ' ShowInTaskbar change, so the extra class style bit is ORed in each time while the
            ' base styles are kept.
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
#End Region

#Region "Desktop Alert Thread"
    ''' <summary>
    ''' Called at load and after Disable Alert, this method looks up the current user and follows
    ''' their alert flag. It sets the interval and starts the timer when alerts are enabled, and
    ''' stops the timer when they are disabled. Errors are only logged, and the timer keeps whatever
    ''' state it had.
    ''' </summary>
    Public Shared Sub ToggleDesktopAlertThread()
        Dim user As PhoneMonitoringBO.UserInfo
        Try
            ' Clears any active snooze so the next tick can alert. For example, a user snoozed for
            ' 2h sees alerts again on the first tick after this runs.
            dateTimeSnoozedUntil = Date.Now.AddMinutes(-1)
            user = clsDatabaseFunctions.GetUserInfo(ApplicationVariables.CurrentUser.UserID)
            If Not IsNothing(user) And user.UserInfoEnableDesktopAlert = True Then
                timerDesktopAlert.Interval = ClsAppData.DesktopAlertLoopTime
                timerDesktopAlert.Start()
                GC.KeepAlive(timerDesktopAlert)
                timerDesktopAlert.Start()
            ElseIf Not IsNothing(user) And user.UserInfoEnableDesktopAlert = False Then
                ' Only stopped, not disposed, so a later call can start the same timer again.
                timerDesktopAlert.Stop()
            End If
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("ToggleDesktopAlertThread", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless, matching ShowAlert, so Invoke can run ShowAlert on the UI thread.
    ''' </summary>
    Private Delegate Sub MakeDelegate()

    ''' <summary>
    ''' Bound to this form instance by AddHandler in the Load handler. Invoke waits for ShowAlert to
    ''' finish, and the timer is stopped around the call so ticks cannot pile up while the query and
    ''' alert run. The next wait therefore counts from after the alert. An exception skips the
    ''' restart, so the timer then stays stopped until ToggleDesktopAlertThread runs again.
    ''' </summary>
    Private Sub OnTimedDesktopAlert()
        Try
            timerDesktopAlert.Stop()
            ' Compare is below zero only when the snooze time is earlier than now. With a
            ' 10-minute snooze taken at 09:00, a tick at 09:05 shows nothing and a tick at 09:11
            ' shows the alert.
            If Date.Compare(dateTimeSnoozedUntil, Date.Now) < 0 Then
                Dim showAlertDelegate As MakeDelegate = AddressOf ShowAlert
                Me.Invoke(showAlertDelegate)
            End If
            timerDesktopAlert.Start()
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("OnTimeDesktopAlert", ex.Message)
        End Try
    End Sub

    Private Sub ShowAlert()
        Dim unprocessedCallList As List(Of PhoneMonitoringBO.CallInfo)
        Dim unprocessedCallCount As Integer
        ' Asks for today's calls with the status whose ID is looked up by the name "Unprocessed",
        ' filtered to the current user's ID; the alert text uses only the number of rows returned.
        unprocessedCallList = clsDatabaseFunctions.SearchCall(Date.Today, Date.Today, False, 0, 0, clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID, 0, ApplicationVariables.CurrentUser.UserID, 0, 0)
        unprocessedCallCount = unprocessedCallList.Count
        ' An empty result shows nothing; three rows show "You've 3 unprocessed call(s)".
        If unprocessedCallCount > 0 Then
            ' Keeps the returned window info so the DisableAlert case in toolbarManager_ToolClick
            ' can close this window.
            windowAlertInfo = alertWindow.Show("Phone Alert", "You've " & unprocessedCallCount.ToString & " unprocessed call(s)")
        End If
    End Sub

    ''' <summary>
    ''' The alert's link and its "OpenMissedCall" button both lead to the same handling.
    ''' </summary>
    Private Sub alertWindow_DesktopAlertLinkClicked(ByVal sender As System.Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs) Handles alertWindow.DesktopAlertLinkClicked
        OpenMyMissedCall()
    End Sub

    Private Sub alertWindow_AlertButtonClicked(ByVal sender As System.Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs) Handles alertWindow.AlertButtonClicked
        ' Only the button key "OpenMissedCall" is acted on; any other key is ignored.
        Select Case e.Button.Key
            Case "OpenMissedCall"
                OpenMyMissedCall()
        End Select
    End Sub

    ''' <summary>
    ''' Brings the main window back from the tray and replaces the current child with a call list
    ''' built with the extra True argument. The tray double-click handler is reused for the restore
    ''' and reads neither of its arguments.
    ''' </summary>
    Private Sub OpenMyMissedCall()
        If Not IsNothing(frm) Then
            frm.Dispose()
        End If
        notifyIcon_MouseDoubleClick(Nothing, Nothing)
        frm = New frmPhoneCallList(True, Me)
        ShowChildForm(frm)
    End Sub


#End Region
#Region "FORM SIZE AND CLOSING EVENTS"
#Region "ON FORM CLOSING EVENT"
    ''' <summary>
    ''' Every close request but a Windows logoff or shutdown is cancelled and turned into a minimise,
    ''' which OnResize then sends to the tray. MyBase.OnFormClosing is never called, so the
    ''' FormClosing event never fires for this form.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        ' Only CloseReason.WindowsShutDown returns before the cancel; every other reason reaches
        ' the cancel below.
        If e.CloseReason = CloseReason.WindowsShutDown Then Return
        e.Cancel = True
        ' Setting Minimized runs OnResize, which shows the tray icon and removes the taskbar
        ' button.
        Me.WindowState = FormWindowState.Minimized
    End Sub
#End Region

#Region "CONTROL BOX RESIZE EVENT"
    ''' <summary>
    ''' Mono leaves a Maximized form with a fixed border at its designer size: it then fills the
    ''' screen's working area.
    ''' </summary>
    Private Sub frmMainMenu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim area As Rectangle = Screen.FromControl(Me).WorkingArea
        ' Contains is false when the form is smaller than the working area. For example, an
        ' 800x600 form on a 1920x1040 area is set to Normal and then given the whole area. Setting
        ' Normal first makes the bounds take effect, and the Resize handler then lays out the
        ' child in its Normal branch.
        If Me.WindowState = FormWindowState.Maximized AndAlso Not Me.Bounds.Contains(area) Then
            Me.WindowState = FormWindowState.Normal
            Me.Bounds = area
        End If
    End Sub

    ''' <summary>
    ''' Base OnResize raises the Resize event, so frmMainMenu_Resize and the tray handling run only
    ''' while gResult is above zero. That means never during the login dialog, which sets it to -1
    ''' first.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        If ApplicationVariables.gResult > 0 Then
            MyBase.OnResize(e)
            ' Records the last visible state so the tray double-click can restore it.
            If Me.WindowState <> FormWindowState.Minimized Then
                previousWindowState = Me.WindowState
            End If

            ' The tray icon is visible exactly while the window is minimised.
            If Me.WindowState = FormWindowState.Minimized Then
                notifyIcon.Visible = True
            Else
                notifyIcon.Visible = False
            End If

            ' Hides the taskbar button while in the tray; only the double-click restore sets it
            ' back to True.
            If notifyIcon.Visible Then
                Me.ShowInTaskbar = False
            End If
        End If

    End Sub
#End Region
#End Region

#Region "RIGHT CLICK MENU STRIP AND NOTIFICATION TRAY EVENTS"
    ''' <summary>
    ''' previousWindowState is never Minimized: the Load handler maps Minimized to Normal, and
    ''' OnResize records only other states. Setting it runs OnResize, which hides the icon again.
    ''' The child is then maximised to fill the panel.
    ''' </summary>
    Private Sub notifyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles notifyIcon.MouseDoubleClick
        notifyIcon.Visible = False
        Me.WindowState = previousWindowState 'restore to previous window state
        ShowInTaskbar = True

        frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub LogoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutToolStripMenuItem.Click
        Dim frmLogin As frmLogin

        ' Removes the saved user name and password settings before the login dialog opens.
        clsAppconfigSettings.RemoveSetting("UserName")
        clsAppconfigSettings.RemoveSetting("Password")

        frmLogin = New frmLogin(True)
        ' Set to -1 so OnResize is skipped during the dialog, and so that after it closes only a
        ' value above zero set during the dialog counts as a new login.
        ApplicationVariables.gResult = -1
        frmLogin.ShowDialog()

        If ApplicationVariables.gResult > 0 Then
            If Not IsNothing(frm) Then
                frm.Dispose()
            End If
            ' Re-running the load disposes the old user's timer, rebuilds the menu groups for the
            ' new privilege and opens a new call list.
            frmMainParent_Load(Nothing, Nothing)
        Else
            ' Any result other than a successful login ends the application.
            Me.Dispose()
            Me.Close()
            Application.Exit()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim Response As Integer = 0

        ' MsgBox returns a MsgBoxResult, held as an Integer and compared with Yes; No leaves
        ' everything running.
        Response = MsgBox("Are you sure to exit this application?", MsgBoxStyle.YesNo, "Exit Application")

        If Response = MsgBoxResult.Yes Then
            Application.Exit()
            Me.Dispose()
            Me.Close()
        End If
    End Sub
#End Region

#Region "TOOLBAR MENU STRIPS"
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frmAboutBox As frmAboutBox

        frmAboutBox = New frmAboutBox
        frmAboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' The current child is disposed before the key is matched, so a key not listed below leaves
    ''' the panel empty. Keys must match the explorer bar item keys exactly, including spaces and
    ''' case.
    ''' </summary>
    Private Sub exMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles exMainMenu.ItemClick
        If Not frm Is Nothing Then
            frm.Dispose()
        End If

        Dim selectedItem As String = e.Item.Key
        Select Case selectedItem
            'Administration
            Case "Users"
                frm = New frmUsersView(Me)
                ShowChildForm(frm)
            Case "Configurations"
                frm = New frmConfigurationView(Me)
                ShowChildForm(frm)
            Case "Defaults"
                frm = New frmDefaultView(Me)
                ShowChildForm(frm)
            Case "Address Type"
                frm = New frmAddressTypeView(Me)
                ShowChildForm(frm)
            Case "Attachment Type"
                frm = New frmAttachmentTypeView(Me)
                ShowChildForm(frm)
            Case "Company Type"
                frm = New frmCompanyTypeView(Me)
                ShowChildForm(frm)
            Case "Privileges"
                frm = New frmPrivilegeView(Me)
                ShowChildForm(frm)
            Case "Departments"
                frm = New frmDepartmentView(Me)
                ShowChildForm(frm)
            Case "Salutation"
                frm = New frmSalutationView(Me)
                ShowChildForm(frm)
            Case "Performance Report"
                ' The report forms are made without the main form passed in, unlike the other
                ' children.
                frm = New frmReportCallPerformance
                ShowChildForm(frm)
            Case "Contact Type Call Report"
                frm = New frmReportContactTypeCall
                ShowChildForm(frm)
            Case "Referral Report"
                frm = New frmReportReferral
                ShowChildForm(frm)
            Case "Monthly Contact Type Call Report"
                frm = New frmReportMonthlyContactType
                ShowChildForm(frm)
                'Contacts
            Case "Customers"
                ' The Customers, Suppliers and Employees items all open frmCompanyView, and this
                ' global is what tells them apart. It must be set before the constructor runs.
                ApplicationVariables.gCompanyType = "Customers"
                frm = New frmCompanyView(Me)
                ShowChildForm(frm)
            Case "Suppliers"
                ApplicationVariables.gCompanyType = "Suppliers"
                frm = New frmCompanyView(Me)
                ShowChildForm(frm)
            Case "Employees"
                ApplicationVariables.gCompanyType = "Employees"
                frm = New frmCompanyView(Me)
                ShowChildForm(frm)
                'Messages
            Case "Inbox"
                frm = New frmMessageInbox(Me)
                ShowChildForm(frm)
                'PhoneMonitoring
            Case "PhoneMonitoringCalls"
                frm = New frmPhoneCallList(Me)
                ShowChildForm(frm)
            Case "PhoneMonitoringLogCalls"
                frm = New frmPhoneMonitoringLogCalls(Me)
                ShowChildForm(frm)
            Case "PhoneMonitoringCallStats"
                frm = New FrmPhoneCallStats(Me)
                ShowChildForm(frm)
                'My account
            Case "MyAccountGeneral"
                frm = New frmUserGeneralInfoView(Me)
                ShowChildForm(frm)
                'Settings
            Case "SettingsGeneral"
                frm = New frmGeneralSetting(Me)
                ShowChildForm(frm)
            Case "SettingsCallAttributes"
                frm = New frmPhoneMonitoringAttributesView(Me)
                ShowChildForm(frm)
            Case "Company Information"
                frm = New frmCompanyInfoView(Me)
                ShowChildForm(frm)

        End Select

    End Sub

    ''' <summary>
    ''' The child is made a non-top-level form and then placed in the right-hand panel, so it shows
    ''' beside the side menu (Mono refuses a panel as the parent of a form with an MDI parent). Its
    ''' own title is always replaced.
    ''' </summary>
    Private Sub ShowChildForm(ByVal frmChild As Form)
        ' A top-level form cannot be added to a container, so TopLevel must be False before Parent
        ' is set; Manual start position keeps WinForms from recomputing the location.
        frmChild.TopLevel = False
        frmChild.StartPosition = FormStartPosition.Manual
        frmChild.Parent = SplitContainer1.Panel2
        frmChild.Dock = DockStyle.Fill
        frmChild.Text = "Window"
        frmChild.Show()
    End Sub

    ''' <summary>
    ''' Each group's visibility is set both ways from the Read permission of one section, so a
    ''' re-login with a lower privilege also hides groups an earlier user could see. The
    ''' PhoneMonitoring section controls the group keyed "Calls".
    ''' </summary>
    Private Sub InitExMainMenuVisibility()
        Dim UserPrivilegeID As Long = ApplicationVariables.CurrentUser.PrivilegeID
        Dim userPermission As ClsUserPermission = New ClsUserPermission(CInt(UserPrivilegeID))

        'Call list will be auto selected first
        exMainMenu.Groups("Calls").Selected = True

        'Administration
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Administrations) Then
            Me.exMainMenu.Groups("Administration").Visible = False
        Else
            Me.exMainMenu.Groups("Administration").Visible = True
        End If
        'contacts
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Contacts) Then
            Me.exMainMenu.Groups("Contacts").Visible = False
        Else
            Me.exMainMenu.Groups("Contacts").Visible = True
        End If
        'messages
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Messages) Then
            Me.exMainMenu.Groups("Messages").Visible = False
        Else
            Me.exMainMenu.Groups("Messages").Visible = True
        End If
        'Phone monitoring
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.PhoneMonitoring) Then
            Me.exMainMenu.Groups("Calls").Visible = False
        Else
            Me.exMainMenu.Groups("Calls").Visible = True
        End If

        'My Account
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.MyAccount) Then
            Me.exMainMenu.Groups("MyAccount").Visible = False
        Else
            Me.exMainMenu.Groups("MyAccount").Visible = True
        End If

        'Maintenance
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Maintenance) Then
            Me.exMainMenu.Groups("Maintenance").Visible = False
        Else
            Me.exMainMenu.Groups("Maintenance").Visible = True
        End If

        'Reports
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Reports) Then
            Me.exMainMenu.Groups("Reports").Visible = False
        Else
            Me.exMainMenu.Groups("Reports").Visible = True
        End If

        'Settings
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Read, ClsUserPermission.Section.Settings) Then
            Me.exMainMenu.Groups("Settings").Visible = False
        Else
            Me.exMainMenu.Groups("Settings").Visible = True
        End If
    End Sub
#End Region

#Region "DESKTOP ALERT TOOLBAR MANAGER INITIALIZATION"
    Private Sub InitDektopAlertToolbarManager()
        ' The tools go into the root collection first, because the popup below adds its instances
        ' by key and needs those keys to exist.
        toolbarManager.Tools.AddRange(New ToolBase() _
               {New ButtonTool("Snooze5m"), _
               New ButtonTool("Snooze10m"), _
               New ButtonTool("Snooze15m"), _
               New ButtonTool("Snooze30m"), _
               New ButtonTool("Snooze1h"), _
               New ButtonTool("Snooze2h"), _
               New ButtonTool("DisableAlert")})

        toolbarManager.Tools("Snooze5m").SharedProps.Caption = "Snooze 5m"
        toolbarManager.Tools("Snooze10m").SharedProps.Caption = "Snooze 10m"
        toolbarManager.Tools("Snooze15m").SharedProps.Caption = "Snooze 15m"
        toolbarManager.Tools("Snooze30m").SharedProps.Caption = "Snooze 30m"
        toolbarManager.Tools("Snooze1h").SharedProps.Caption = "Snooze 1h"
        toolbarManager.Tools("Snooze2h").SharedProps.Caption = "Snooze 2h"
        toolbarManager.Tools("DisableAlert").SharedProps.Caption = "Disable Alert"


        ' The key "PopupMenu1" is how alertWindow_DropDownButtonClicked finds this popup again.
        Dim pop As PopupMenuTool = New PopupMenuTool("PopupMenu1")
        toolbarManager.Tools.Add(pop)

        pop.Tools.AddToolRange(New String() _
                    {"Snooze5m", _
                    "Snooze10m", _
                    "Snooze15m", _
                    "Snooze30m", _
                    "Snooze1h", _
                    "Snooze2h", _
                    "DisableAlert"})

        ' IsFirstInGroup draws a separator before the item, setting the snooze items apart from
        ' Disable Alert.
        pop.Tools("Snooze5m").InstanceProps.IsFirstInGroup = True

        pop.Tools("DisableAlert").InstanceProps.IsFirstInGroup = True

        AddHandler toolbarManager.ToolClick, AddressOf Me.toolbarManager_ToolClick
        AddHandler alertWindow.DropDownButtonClicked, AddressOf alertWindow_DropDownButtonClicked

        ' Shows the drop-down button on each alert window; clicking it opens the snooze popup.
        alertWindow.DropDownButtonVisible = Infragistics.Win.DefaultableBoolean.True

    End Sub
#End Region

#Region "DROP DOWN BUTTON EVENT"
    ''' <summary>
    ''' A snooze replaces any earlier one rather than extending it. Snooze30m clicked at 14:00 sets
    ''' 14:30, even if a 2h snooze was running. Disable Alert first writes the flag to the database,
    ''' so that ToggleDesktopAlertThread reads it back and stops the timer. It then closes the open
    ''' alert window.
    ''' </summary>
    Private Sub toolbarManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolbarManager.ToolClick
        Select Case e.Tool.Key
            Case "Snooze5m"
                dateTimeSnoozedUntil = Date.Now.AddMinutes(5)
            Case "Snooze10m"
                dateTimeSnoozedUntil = Date.Now.AddMinutes(10)
            Case "Snooze15m"
                dateTimeSnoozedUntil = Date.Now.AddMinutes(15)
            Case "Snooze30m"
                dateTimeSnoozedUntil = Date.Now.AddMinutes(30)
            Case "Snooze1h"
                dateTimeSnoozedUntil = Date.Now.AddHours(1)
            Case "Snooze2h"
                dateTimeSnoozedUntil = Date.Now.AddHours(2)
            Case "DisableAlert"

                clsDatabaseFunctions.DisableWindowAlert(ApplicationVariables.CurrentUser.UserID)

                ToggleDesktopAlertThread()
                windowAlertInfo.Close()
        End Select
    End Sub

    Private Sub alertWindow_DropDownButtonClicked(ByVal sender As Object, ByVal e As DropDownButtonClickedEventArgs) Handles alertWindow.DropDownButtonClicked
        ' Looks up by key the popup built in InitDektopAlertToolbarManager.
        Dim popup As PopupMenuTool = CType(toolbarManager.Tools("PopupMenu1"), PopupMenuTool)

        ' Opens at the bottom-left corner of the clicked button, owned by the alert window that
        ' raised the event.
        popup.ShowPopup(New Point(e.ButtonScreenRect.Left, e.ButtonScreenRect.Bottom), e.WindowInfo.DesktopAlertWindow)
    End Sub
#End Region

#Region "FORM SIZE CHANGE EVENT"

    ''' <summary>
    ''' Re-lays out the current child's controls from the main form's height. The child's
    ''' WindowState follows the main window: Maximized when it is Maximized and Normal otherwise.
    ''' Reading My.Forms.X creates that form's default instance if none exists; only its type is
    ''' compared. Unlisted child types get no layout here.
    ''' </summary>
    Private Sub frmMainMenu_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If frm Is Nothing Then
            'do nothing
        Else
            If Me.WindowState = FormWindowState.Maximized Then
                frm.WindowState = FormWindowState.Maximized
                If frm.GetType Is My.Forms.frmPhoneCallList.GetType Then
                    ' Grid height is the main height minus the stats and group box heights minus
                    ' 130. With 900, 150 and 100 it is 520. The pager then goes 5 px below the
                    ' grid's new bottom, so it must follow the resize.
                    CType(frm, frmPhoneCallList).dgCall.Size = New Size(CType(frm, frmPhoneCallList).dgCall.Size.Width, Me.Size.Height - CType(frm, frmPhoneCallList).UcCallStats1.Height - CType(frm, frmPhoneCallList).UltraGroupBox1.Height - 130)
                    CType(frm, frmPhoneCallList).gridNav.Location = New Point(CType(frm, frmPhoneCallList).dgCall.Location.X, CType(frm, frmPhoneCallList).dgCall.Location.Y + CType(frm, frmPhoneCallList).dgCall.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmPhoneMonitoringLogCalls.GetType Then
                    ' Margin is 70 here but 85 in the Normal branch; the two branches differ for
                    ' this form, the call stats, departments and inbox, so keep both in step when
                    ' changing either.
                    CType(frm, frmPhoneMonitoringLogCalls).ugbMain.Size = New Size(CType(frm, frmPhoneMonitoringLogCalls).ugbMain.Size.Width, Me.Size.Height - CType(frm, frmPhoneMonitoringLogCalls).UcCallStats1.Height - 70)
                ElseIf frm.GetType Is My.Forms.FrmPhoneCallStats.GetType Then
                    CType(frm, FrmPhoneCallStats).UltraGroupBox1.Size = New Size(CType(frm, FrmPhoneCallStats).UltraGroupBox1.Size.Width, Me.Size.Height - CType(frm, FrmPhoneCallStats).UcCallStats1.Height - 65)
                    CType(frm, FrmPhoneCallStats).gridNav.Location = New Point(CType(frm, FrmPhoneCallStats).dgCall.Location.X, CType(frm, FrmPhoneCallStats).dgCall.Location.Y + CType(frm, FrmPhoneCallStats).dgCall.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmUsersView.GetType Then
                    CType(frm, frmUsersView).gridUserNav.Size = New Size(CType(frm, frmUsersView).gridUserNav.Size.Width, Me.Size.Height - CType(frm, frmUsersView).UltraGroupBox1.Height - 135)
                    CType(frm, frmUsersView).gridNav.Location = New Point(CType(frm, frmUsersView).gridUserNav.Location.X, CType(frm, frmUsersView).gridUserNav.Location.Y + CType(frm, frmUsersView).gridUserNav.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmAttachmentTypeView.GetType Then
                    CType(frm, frmAttachmentTypeView).dg.Size = New Size(CType(frm, frmAttachmentTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmAttachmentTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmAttachmentTypeView).gridNav.Location = New Point(CType(frm, frmAttachmentTypeView).dg.Location.X, CType(frm, frmAttachmentTypeView).dg.Location.Y + CType(frm, frmAttachmentTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmDepartmentView.GetType Then
                    CType(frm, frmDepartmentView).dg.Size = New Size(CType(frm, frmDepartmentView).dg.Size.Width, Me.Size.Height - CType(frm, frmDepartmentView).UltraGroupBox1.Height - 135)
                    CType(frm, frmDepartmentView).gridNav.Location = New Point(CType(frm, frmDepartmentView).dg.Location.X, CType(frm, frmDepartmentView).dg.Location.Y + CType(frm, frmDepartmentView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyView.GetType Then
                    ' The plus on gridNav.Height is as written. With a height of 900, box 1 at 200
                    ' and the pager at 30, boxes 2 and 3 become 605 and the grid 545. The grid is
                    ' computed from box 2's new height, so this order has to stay.
                    CType(frm, frmCompanyView).UltraGroupBox2.Size = New Size(CType(frm, frmCompanyView).UltraGroupBox2.Size.Width, Me.Size.Height - CType(frm, frmCompanyView).UltraGroupBox1.Height + CType(frm, frmCompanyView).gridNav.Height - 125)
                    CType(frm, frmCompanyView).UltraGroupBox3.Size = New Size(CType(frm, frmCompanyView).UltraGroupBox3.Size.Width, Me.Size.Height - CType(frm, frmCompanyView).UltraGroupBox1.Height + CType(frm, frmCompanyView).gridNav.Height - 125)
                    CType(frm, frmCompanyView).dg.Size = New Size(CType(frm, frmCompanyView).dg.Size.Width, CType(frm, frmCompanyView).UltraGroupBox2.Height - CType(frm, frmCompanyView).gridNav.Height - 30)
                    CType(frm, frmCompanyView).gridNav.Location = New Point(CType(frm, frmCompanyView).dg.Location.X, CType(frm, frmCompanyView).dg.Location.Y + CType(frm, frmCompanyView).dg.Height + 5)
                    ' The employee grid copies the height just given to the main grid.
                    CType(frm, frmCompanyView).dgEmployee.Size = New Size(CType(frm, frmCompanyView).dgEmployee.Size.Width, CType(frm, frmCompanyView).dg.Size.Height)
                ElseIf frm.GetType Is My.Forms.frmMessageInbox.GetType Then
                    CType(frm, frmMessageInbox).UltraGroupBox2.Size = New Size(CType(frm, frmMessageInbox).UltraGroupBox2.Size.Width, Me.Size.Height - CType(frm, frmMessageInbox).UltraGroupBox1.Height - CType(frm, frmMessageInbox).UltraGroupBox3.Height - 120)
                ElseIf frm.GetType Is My.Forms.frmPhoneMonitoringAttributesView.GetType Then
                    ' These three group boxes take the main height minus 80 in both branches.
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox1.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox1.Size.Width, Me.Size.Height - 80)
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox2.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox2.Size.Width, Me.Size.Height - 80)
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox3.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox3.Size.Width, Me.Size.Height - 80)
                ElseIf frm.GetType Is My.Forms.frmConfigurationView.GetType Then
                    CType(frm, frmConfigurationView).dg.Size = New Size(CType(frm, frmConfigurationView).dg.Size.Width, Me.Size.Height - CType(frm, frmConfigurationView).UltraGroupBox1.Height - 135)
                    CType(frm, frmConfigurationView).gridNav.Location = New Point(CType(frm, frmConfigurationView).dg.Location.X, CType(frm, frmConfigurationView).dg.Location.Y + CType(frm, frmConfigurationView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmDefaultView.GetType Then
                    CType(frm, frmDefaultView).dg.Size = New Size(CType(frm, frmDefaultView).dg.Size.Width, Me.Size.Height - CType(frm, frmDefaultView).UltraGroupBox1.Height - 135)
                    CType(frm, frmDefaultView).gridNav.Location = New Point(CType(frm, frmDefaultView).dg.Location.X, CType(frm, frmDefaultView).dg.Location.Y + CType(frm, frmDefaultView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyTypeView.GetType Then
                    CType(frm, frmCompanyTypeView).dg.Size = New Size(CType(frm, frmCompanyTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmCompanyTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmCompanyTypeView).gridNav.Location = New Point(CType(frm, frmCompanyTypeView).dg.Location.X, CType(frm, frmCompanyTypeView).dg.Location.Y + CType(frm, frmCompanyTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmPrivilegeView.GetType Then
                    ' This form subtracts its Search control's height instead of a group box.
                    CType(frm, frmPrivilegeView).dg.Size = New Size(CType(frm, frmPrivilegeView).dg.Size.Width, Me.Size.Height - CType(frm, frmPrivilegeView).Search.Height - 135)
                    CType(frm, frmPrivilegeView).gridNav.Location = New Point(CType(frm, frmPrivilegeView).dg.Location.X, CType(frm, frmPrivilegeView).dg.Location.Y + CType(frm, frmPrivilegeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmSalutationView.GetType Then
                    CType(frm, frmSalutationView).dg.Size = New Size(CType(frm, frmSalutationView).dg.Size.Width, Me.Size.Height - CType(frm, frmSalutationView).UltraGroupBox1.Height - 135)
                    CType(frm, frmSalutationView).gridNav.Location = New Point(CType(frm, frmSalutationView).dg.Location.X, CType(frm, frmSalutationView).dg.Location.Y + CType(frm, frmSalutationView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmAddressTypeView.GetType Then
                    CType(frm, frmAddressTypeView).dg.Size = New Size(CType(frm, frmAddressTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmAddressTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmAddressTypeView).gridNav.Location = New Point(CType(frm, frmAddressTypeView).dg.Location.X, CType(frm, frmAddressTypeView).dg.Location.Y + CType(frm, frmAddressTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyInfoView.GetType Then
                    ' The three upper group boxes and a 140 margin are subtracted, leaving box 4
                    ' the remaining height.
                    CType(frm, frmCompanyInfoView).UltraGroupBox4.Size = New Size(CType(frm, frmCompanyInfoView).UltraGroupBox4.Size.Width, Me.Size.Height - CType(frm, frmCompanyInfoView).UltraGroupBox1.Height - CType(frm, frmCompanyInfoView).UltraGroupBox2.Height - CType(frm, frmCompanyInfoView).UltraGroupBox3.Height - 140)
                End If

            Else
                ' Normal state for the child whenever the main window is not Maximized, including
                ' Minimized.
                frm.WindowState = FormWindowState.Normal
                If frm.GetType Is My.Forms.frmPhoneCallList.GetType Then
                    CType(frm, frmPhoneCallList).dgCall.Size = New Size(CType(frm, frmPhoneCallList).dgCall.Size.Width, Me.Size.Height - CType(frm, frmPhoneCallList).UcCallStats1.Height - CType(frm, frmPhoneCallList).UltraGroupBox1.Height - 130)
                    CType(frm, frmPhoneCallList).gridNav.Location = New Point(CType(frm, frmPhoneCallList).dgCall.Location.X, CType(frm, frmPhoneCallList).dgCall.Location.Y + CType(frm, frmPhoneCallList).dgCall.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmPhoneMonitoringLogCalls.GetType Then
                    CType(frm, frmPhoneMonitoringLogCalls).ugbMain.Size = New Size(CType(frm, frmPhoneMonitoringLogCalls).ugbMain.Size.Width, Me.Size.Height - CType(frm, frmPhoneMonitoringLogCalls).UcCallStats1.Height - 85)
                ElseIf frm.GetType Is My.Forms.FrmPhoneCallStats.GetType Then
                    CType(frm, FrmPhoneCallStats).UltraGroupBox1.Size = New Size(CType(frm, FrmPhoneCallStats).UltraGroupBox1.Size.Width, Me.Size.Height - CType(frm, FrmPhoneCallStats).UcCallStats1.Height - 85)
                    CType(frm, FrmPhoneCallStats).gridNav.Location = New Point(CType(frm, FrmPhoneCallStats).dgCall.Location.X, CType(frm, FrmPhoneCallStats).dgCall.Location.Y + CType(frm, FrmPhoneCallStats).dgCall.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmUsersView.GetType Then
                    CType(frm, frmUsersView).gridUserNav.Size = New Size(CType(frm, frmUsersView).gridUserNav.Size.Width, Me.Size.Height - CType(frm, frmUsersView).UltraGroupBox1.Height - 135)
                    CType(frm, frmUsersView).gridNav.Location = New Point(CType(frm, frmUsersView).gridUserNav.Location.X, CType(frm, frmUsersView).gridUserNav.Location.Y + CType(frm, frmUsersView).gridUserNav.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmAttachmentTypeView.GetType Then
                    CType(frm, frmAttachmentTypeView).dg.Size = New Size(CType(frm, frmAttachmentTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmAttachmentTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmAttachmentTypeView).gridNav.Location = New Point(CType(frm, frmAttachmentTypeView).dg.Location.X, CType(frm, frmAttachmentTypeView).dg.Location.Y + CType(frm, frmAttachmentTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmDepartmentView.GetType Then
                    ' Margin 140 here against 135 in the Maximized branch.
                    CType(frm, frmDepartmentView).dg.Size = New Size(CType(frm, frmDepartmentView).dg.Size.Width, Me.Size.Height - CType(frm, frmDepartmentView).UltraGroupBox1.Height - 140)
                    CType(frm, frmDepartmentView).gridNav.Location = New Point(CType(frm, frmDepartmentView).dg.Location.X, CType(frm, frmDepartmentView).dg.Location.Y + CType(frm, frmDepartmentView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyView.GetType Then
                    CType(frm, frmCompanyView).UltraGroupBox2.Size = New Size(CType(frm, frmCompanyView).UltraGroupBox2.Size.Width, Me.Size.Height - CType(frm, frmCompanyView).UltraGroupBox1.Height + CType(frm, frmCompanyView).gridNav.Height - 125)
                    CType(frm, frmCompanyView).UltraGroupBox3.Size = New Size(CType(frm, frmCompanyView).UltraGroupBox3.Size.Width, Me.Size.Height - CType(frm, frmCompanyView).UltraGroupBox1.Height + CType(frm, frmCompanyView).gridNav.Height - 125)
                    CType(frm, frmCompanyView).dg.Size = New Size(CType(frm, frmCompanyView).dg.Size.Width, CType(frm, frmCompanyView).UltraGroupBox2.Height - CType(frm, frmCompanyView).gridNav.Height - 30)
                    CType(frm, frmCompanyView).gridNav.Location = New Point(CType(frm, frmCompanyView).dg.Location.X, CType(frm, frmCompanyView).dg.Location.Y + CType(frm, frmCompanyView).dg.Height + 5)
                    CType(frm, frmCompanyView).dgEmployee.Size = New Size(CType(frm, frmCompanyView).dgEmployee.Size.Width, CType(frm, frmCompanyView).dg.Size.Height)
                ElseIf frm.GetType Is My.Forms.frmMessageInbox.GetType Then
                    CType(frm, frmMessageInbox).UltraGroupBox2.Size = New Size(CType(frm, frmMessageInbox).UltraGroupBox2.Size.Width, Me.Size.Height - CType(frm, frmMessageInbox).UltraGroupBox1.Height - CType(frm, frmMessageInbox).UltraGroupBox3.Height - 130)
                ElseIf frm.GetType Is My.Forms.frmPhoneMonitoringAttributesView.GetType Then
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox1.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox1.Size.Width, Me.Size.Height - 80)
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox2.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox2.Size.Width, Me.Size.Height - 80)
                    CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox3.Size = New Size(CType(frm, frmPhoneMonitoringAttributesView).UltraGroupBox3.Size.Width, Me.Size.Height - 80)
                ElseIf frm.GetType Is My.Forms.frmConfigurationView.GetType Then
                    CType(frm, frmConfigurationView).dg.Size = New Size(CType(frm, frmConfigurationView).dg.Size.Width, Me.Size.Height - CType(frm, frmConfigurationView).UltraGroupBox1.Height - 135)
                    CType(frm, frmConfigurationView).gridNav.Location = New Point(CType(frm, frmConfigurationView).dg.Location.X, CType(frm, frmConfigurationView).dg.Location.Y + CType(frm, frmConfigurationView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmDefaultView.GetType Then
                    CType(frm, frmDefaultView).dg.Size = New Size(CType(frm, frmDefaultView).dg.Size.Width, Me.Size.Height - CType(frm, frmDefaultView).UltraGroupBox1.Height - 135)
                    CType(frm, frmDefaultView).gridNav.Location = New Point(CType(frm, frmDefaultView).dg.Location.X, CType(frm, frmDefaultView).dg.Location.Y + CType(frm, frmDefaultView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyTypeView.GetType Then
                    CType(frm, frmCompanyTypeView).dg.Size = New Size(CType(frm, frmCompanyTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmCompanyTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmCompanyTypeView).gridNav.Location = New Point(CType(frm, frmCompanyTypeView).dg.Location.X, CType(frm, frmCompanyTypeView).dg.Location.Y + CType(frm, frmCompanyTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmPrivilegeView.GetType Then
                    CType(frm, frmPrivilegeView).dg.Size = New Size(CType(frm, frmPrivilegeView).dg.Size.Width, Me.Size.Height - CType(frm, frmPrivilegeView).Search.Height - 135)
                    CType(frm, frmPrivilegeView).gridNav.Location = New Point(CType(frm, frmPrivilegeView).dg.Location.X, CType(frm, frmPrivilegeView).dg.Location.Y + CType(frm, frmPrivilegeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmSalutationView.GetType Then
                    CType(frm, frmSalutationView).dg.Size = New Size(CType(frm, frmSalutationView).dg.Size.Width, Me.Size.Height - CType(frm, frmSalutationView).UltraGroupBox1.Height - 135)
                    CType(frm, frmSalutationView).gridNav.Location = New Point(CType(frm, frmSalutationView).dg.Location.X, CType(frm, frmSalutationView).dg.Location.Y + CType(frm, frmSalutationView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmAddressTypeView.GetType Then
                    CType(frm, frmAddressTypeView).dg.Size = New Size(CType(frm, frmAddressTypeView).dg.Size.Width, Me.Size.Height - CType(frm, frmAddressTypeView).UltraGroupBox1.Height - 135)
                    CType(frm, frmAddressTypeView).gridNav.Location = New Point(CType(frm, frmAddressTypeView).dg.Location.X, CType(frm, frmAddressTypeView).dg.Location.Y + CType(frm, frmAddressTypeView).dg.Height + 5)
                ElseIf frm.GetType Is My.Forms.frmCompanyInfoView.GetType Then
                    CType(frm, frmCompanyInfoView).UltraGroupBox4.Size = New Size(CType(frm, frmCompanyInfoView).UltraGroupBox4.Size.Width, Me.Size.Height - CType(frm, frmCompanyInfoView).UltraGroupBox1.Height - CType(frm, frmCompanyInfoView).UltraGroupBox2.Height - CType(frm, frmCompanyInfoView).UltraGroupBox3.Height - 140)
                End If
            End If
            ' Runs in both states. The error label goes 5 px below the group box, at an X of the
            ' box's width minus 130.
            If frm.GetType Is My.Forms.frmGeneralSetting.GetType Then
                CType(frm, frmGeneralSetting).lblErrorInfo.Location = New Point(CType(frm, frmGeneralSetting).grpbxLogCallDefault.Width - 130, CType(frm, frmGeneralSetting).grpbxLogCallDefault.Location.Y + CType(frm, frmGeneralSetting).grpbxLogCallDefault.Height + 5)
            ElseIf frm.GetType Is My.Forms.frmUserGeneralInfoView.GetType Then
                CType(frm, frmUserGeneralInfoView).lblErrorInfo.Location = New Point(CType(frm, frmUserGeneralInfoView).UltraGroupBox1.Width - 130, CType(frm, frmUserGeneralInfoView).UltraGroupBox1.Location.Y + CType(frm, frmUserGeneralInfoView).UltraGroupBox1.Height + 5)
            End If
        End If
    End Sub
#End Region



    ''' <summary>
    ''' Maximising runs OnResize, which hides the tray icon. Unlike the double-click restore, it
    ''' ignores previousWindowState and leaves ShowInTaskbar and the child's state unchanged.
    ''' </summary>
    Private Sub mitOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitOpen.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Same as the toolbar About item, but centred on the screen.
    ''' </summary>
    Private Sub mitAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitAbout.Click
        Dim frmAboutBox As frmAboutBox

        frmAboutBox = New frmAboutBox
        frmAboutBox.StartPosition = FormStartPosition.CenterScreen
        frmAboutBox.ShowDialog()
    End Sub
    ''' <summary>
    ''' Same steps as LogoutToolStripMenuItem_Click, with the login dialog centred on the screen.
    ''' </summary>
    Private Sub mitLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitLogOut.Click
        Dim frmLogin As frmLogin

        clsAppconfigSettings.RemoveSetting("UserName")
        clsAppconfigSettings.RemoveSetting("Password")

        frmLogin = New frmLogin(True)
        ApplicationVariables.gResult = -1
        frmLogin.StartPosition = FormStartPosition.CenterScreen
        frmLogin.ShowDialog()

        If ApplicationVariables.gResult > 0 Then
            If Not IsNothing(frm) Then
                frm.Dispose()
            End If
            frmMainParent_Load(Nothing, Nothing)
        Else
            Me.Dispose()
            Me.Close()
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation and exit as ExitToolStripMenuItem_Click, reached from the tray menu.
    ''' </summary>
    Private Sub mitExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitExit.Click
        Dim Response As Integer = 0

        Response = MsgBox("Are you sure to exit this application?", MsgBoxStyle.YesNo, "Exit Application")

        If Response = MsgBoxResult.Yes Then
            Application.Exit()
            Me.Dispose()
            Me.Close()
        End If
    End Sub
End Class

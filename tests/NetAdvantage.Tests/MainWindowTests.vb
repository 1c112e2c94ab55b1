Imports NetAdvantage
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Each test opens the main window, either through mdlStartUp.Main with a scripted login or
''' directly through Open, then checks its explorer bar groups, its view panel and its menus.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The admin user with ID 1, used by Open(1) and by LoginAs("admin", "admin"), is expected to
    ''' exist after Db.Fresh.
    ''' </summary>
    Public Sub New()
        Db.Fresh()
    End Sub

    ' The main window as after a login of that user.
    Private Shared Function Open(ByVal intUserID As Integer) As frmMainMenu
        ' Both values are set before the window is created and shown, matching what a successful
        ' login leaves: gResult above zero, as the login test checks.
        ApplicationVariables.CurrentUser = clsDatabaseFunctions.GetXUser(intUserID)
        ApplicationVariables.gResult = 1
        Dim m As New frmMainMenu
        m.Show()
        Return m
    End Function

    ' The form shown in the main window's view panel, or Nothing.
    Private Shared Function View(ByVal m As frmMainMenu) As Form
        ' Disposed forms are filtered out first, so a replaced and disposed view is not counted.
        ' SingleOrDefault throws if two live forms share the panel, so every View call also checks
        ' that at most one view is open.
        Return m.SplitContainer1.Panel2.Controls.OfType(Of Form)().SingleOrDefault(Function(f) Not f.IsDisposed)
    End Function

    Private Shared Function Groups(ByVal m As frmMainMenu) As String
        ' Keys of the visible groups in collection order, joined by single spaces, for example
        ' "Messages Calls MyAccount" for the guest user.
        Return String.Join(" ", m.exMainMenu.Groups.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup)().Where(Function(g) g.Visible).Select(Function(g) g.Key))
    End Function

    ''' <summary>
    ''' This only registers a handler; the typing and the OK click happen when a frmLogin is next
    ''' shown, so call it before the action that opens the login dialog.
    ''' </summary>
    Private Shared Sub LoginAs(ByVal strName As String, ByVal strPassword As String)
        Ui.OnShown(Of frmLogin)(Sub(f)
                                    f.txtUserName.Text = strName
                                    f.txtPassword.Text = strPassword
                                    f.btnOK.PerformClick()
                                End Sub)
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindowWithTheCallListClosingKeepsItAndExitAsksFirst()
        Dim groupsShown As String = Nothing, view As Form = Nothing, openAfterClose As Boolean, openAfterNo As Boolean
        ' Kept outside the lambdas so that the assertion after Run can read whether the close
        ' handling set Cancel.
        Dim shutdown As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        LoginAs("admin", "admin")
        ' BeginInvoke defers these steps until the window's Shown handling has returned.
        Ui.OnShown(Of frmMainMenu)(Sub(m) m.BeginInvoke(Sub()
                                                            groupsShown = Groups(m)
                                                            view = MainWindowTests.View(m)
                                                            ' Closing sends the window to the tray: the program goes on.
                                                            m.Close()
                                                            openAfterClose = Not m.IsDisposed AndAlso m.Visible
                                                            ' The queued No answers the first exit confirmation,
                                                            ' so the window must still exist afterwards.
                                                            Ui.Answers.Enqueue(DialogResult.No)
                                                            m.ExitToolStripMenuItem.PerformClick()
                                                            openAfterNo = Not m.IsDisposed
                                                            ' A Windows logoff or shutdown is not held up.
                                                            Ui.Invoke(m, "OnFormClosing", shutdown)
                                                            ' This second exit click has no queued answer. Two
                                                            ' identical confirmations are expected in total, one
                                                            ' for each exit click, and the shutdown close adds
                                                            ' none.
                                                            m.ExitToolStripMenuItem.PerformClick()
                                                        End Sub))
        Ui.Run(Sub() Ui.Invoke(GetType(mdlStartUp), "Main"))
        ' The admin sees all eight groups, in this order.
        Assert.Equal("Administration Maintenance Reports Contacts Messages Calls MyAccount Settings", groupsShown)
        Assert.IsType(Of frmPhoneCallList)(view)
        Assert.True(openAfterClose)
        Assert.True(openAfterNo)
        Assert.False(shutdown.Cancel)
        Assert.Equal({"Are you sure to exit this application?", "Are you sure to exit this application?"}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub LogoutFromBothMenusLogsInAnotherUserWithTheirGroupsAndAFailedLoginEnds()
        ' The two users get privilege IDs 2 and 3, and their visible group lists are checked
        ' below.
        clsDatabaseFunctions.UserInsert("general", "g", True, 2, "Gen", "User", "g@localhost")
        clsDatabaseFunctions.UserInsert("guest", "h", True, 3, "Guest", "User", "h@localhost")
        Dim info = clsDatabaseFunctions.GetUserInfo(1)
        ' This is the same save of user 1's info as in the desktop alert test, so that Open(1)
        ' finds alerts enabled, which adminTimer.Enabled confirms.
        clsDatabaseFunctions.UserInfoUpdate(info.UserInfoEmail, False, 1, info.UserInfoID, info.UserInfoFirstName, "", True, 1)
        ' A loop time of 1 is in place when the admin window opens. It is set back to 0 right
        ' after the logout and before the timer check.
        ClsAppData.DesktopAlertLoopTime = 1
        ' timerDesktopAlert is a private Shared field, so it is read by reflection. The lambda
        ' fetches the current timer on each call, so the admin's timer and the one after the
        ' logout can be compared.
        Dim alertTimer = Function() CType(GetType(frmMainMenu).GetField("timerDesktopAlert", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Timers.Timer)
        Ui.Run(Sub()
                   Dim m = Open(1)
                   Dim adminTimer = alertTimer()
                   Assert.True(adminTimer.Enabled)
                   ' This is registered before the logout click, which opens the login dialog that
                   ' the handler fills in.
                   LoginAs("general", "g")
                   m.LogoutToolStripMenuItem.PerformClick()
                   ClsAppData.DesktopAlertLoopTime = 0
                   ' The admin's alerts stop with the admin's session; general has them off.
                   Assert.False(adminTimer.Enabled OrElse alertTimer().Enabled)
                   Assert.Equal("general", ApplicationVariables.CurrentUser.UserName)
                   Assert.Equal("Reports Contacts Messages Calls MyAccount Settings", Groups(m))
                   Assert.IsType(Of frmPhoneCallList)(View(m))
                   LoginAs("guest", "h")
                   ' mitLogOut is the second logout entry and must do the same as
                   ' LogoutToolStripMenuItem: the guest then sees only three groups.
                   m.mitLogOut.PerformClick()
                   Assert.Equal("Messages Calls MyAccount", Groups(m))
                   ' Cancelling the login that follows a logout must dispose the main window and
                   ' leave no saved UserName setting.
                   Ui.OnShown(Of frmLogin)(Sub(f) f.btnCancel.PerformClick())
                   m.LogoutToolStripMenuItem.PerformClick()
                   Assert.True(m.IsDisposed)
                   Assert.Null(clsAppconfigSettings.ReadSetting("UserName"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutFromTheFileAndTrayMenusShowsTheProgram()
        Dim titles As New List(Of String)
        Ui.Run(Sub()
                   Dim m = Open(1)
                   ' Both About entries are clicked in turn, and a fresh handler is registered
                   ' before each click.
                   For Each item In {m.AboutToolStripMenuItem, m.mitAbout}
                       Ui.OnShown(Of frmAboutBox)(Sub(f)
                                                      titles.Add(f.LabelVersion.Text)
                                                      f.OKButton.PerformClick()
                                                  End Sub)
                       item.PerformClick()
                   Next
               End Sub)
        ' Two titles show that the dialog opened once for each entry, each with a version label
        ' starting "Version ".
        Assert.Equal(2, titles.Count)
        Assert.All(titles, Sub(t) Assert.StartsWith("Version ", t))
    End Sub

    <Fact>
    Public Sub EachExplorerBarItemOpensItsView()
        Dim opened As New List(Of String)
        Ui.Run(Sub()
                   Dim m = Open(1)
                   ' Hidden groups and items are skipped, so the expected list holds only what the
                   ' admin can reach, in group order and then item order.
                   For Each g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In m.exMainMenu.Groups
                       If Not g.Visible Then Continue For
                       m.exMainMenu.SelectedGroup = g
                       For Each i As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem In g.Items
                           If Not i.Visible Then Continue For
                           ' The group is made selected first. The item is then clicked through
                           ' the last Button inside the explorer bar whose Text equals the item's
                           ' text.
                           m.exMainMenu.Controls.OfType(Of Button)().Last(Function(b) b.Text = i.Text).PerformClick()
                           Dim v = View(m)
                           ' Each entry reads key=view type name, with " hidden" added when the
                           ' view is not visible and nothing after "=" when no view is shown, for
                           ' example "Users=frmUsersView".
                           opened.Add(i.Key & "=" & If(v Is Nothing, "", v.GetType().Name & If(v.Visible, "", " hidden")))
                       Next
                   Next
               End Sub)
        Assert.Equal({"Users=frmUsersView", "Configurations=frmConfigurationView", "Defaults=frmDefaultView",
                      "Address Type=frmAddressTypeView", "Attachment Type=frmAttachmentTypeView", "Company Type=frmCompanyTypeView",
                      "Privileges=frmPrivilegeView", "Departments=frmDepartmentView", "Salutation=frmSalutationView",
                      "Performance Report=frmReportCallPerformance", "Contact Type Call Report=frmReportContactTypeCall",
                      "Referral Report=frmReportReferral", "Monthly Contact Type Call Report=frmReportMonthlyContactType",
                      "Customers=frmCompanyView", "Suppliers=frmCompanyView", "Employees=frmCompanyView", "Inbox=frmMessageInbox",
                      "PhoneMonitoringCalls=frmPhoneCallList", "PhoneMonitoringLogCalls=frmPhoneMonitoringLogCalls",
                      "PhoneMonitoringCallStats=FrmPhoneCallStats", "MyAccountGeneral=frmUserGeneralInfoView",
                      "SettingsGeneral=frmGeneralSetting", "SettingsCallAttributes=frmPhoneMonitoringAttributesView"}, opened)
        ' No message box may appear while any of the views opens.
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub DesktopAlertShowsTheUnprocessedCountOpensTheCallsSnoozesAndDisables()
        Dim company As Integer
        ' company is later used as the call's company ID, so the insert fills it in.
        clsDatabaseFunctions.CompanyInsert("AC", "Acme", "", True, "", "Default", "", company)
        ' One call in the Unprocessed status for this company, so the alert reads a count of 1.
        clsDatabaseFunctions.SaveCall(Now, 0, "Ring", 0, 1, 0, 0, 0, clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID, company, 0, "1", "", False, "", "", "", 1)
        Dim info = clsDatabaseFunctions.GetUserInfo(1)
        clsDatabaseFunctions.UserInfoUpdate(info.UserInfoEmail, False, 1, info.UserInfoID, info.UserInfoFirstName, "", True, 1)
        ' Every minute, as My Account saves it.
        ClsAppData.DesktopAlertLoopTime = 1
        Ui.Run(Sub()
                   Dim m = Open(1)
                   ' The alert windows are matched by type name among the open forms.
                   Dim alerts = Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "AlertWindow").ToList()
                   ' The timed handler is called directly instead of waiting a minute for the
                   ' timer.
                   Ui.Invoke(m, "OnTimedDesktopAlert")
                   Dim alert = alerts().Single()
                   Dim link = alert.Controls.OfType(Of LinkLabel)().Single()
                   Assert.Equal("You've 1 unprocessed call(s)", link.Text)
                   ' The link and the alert's button each put a new list of the user's unprocessed calls in the view.
                   Dim before = View(m)
                   Ui.Invoke(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
                   Dim afterLink = View(m)
                   ' The alert's own action button is found by excluding the buttons captioned "v"
                   ' and "X".
                   alert.Controls.OfType(Of Button)().First(Function(b) b.Text <> "v" AndAlso b.Text <> "X").PerformClick()
                   Dim afterButton = View(m)
                   Assert.True(before IsNot afterLink AndAlso afterLink IsNot afterButton AndAlso before.IsDisposed AndAlso afterLink.IsDisposed)
                   ' The list left in the view holds just the single unprocessed call.
                   Assert.Equal(1, CType(afterButton, frmPhoneCallList).dgCall.Rows.Count)
                   alert.Close()
                   ' After Snooze5m, an immediate timed alert must show no window.
                   Ui.Invoke(m, "toolbarManager_ToolClick", m.toolbarManager, New ToolClickEventArgs(m.toolbarManager.Tools("Snooze5m")))
                   Ui.Invoke(m, "OnTimedDesktopAlert")
                   Assert.Empty(alerts())
                   ' DisableAlert must persist: UserInfoEnableDesktopAlert reads False when
                   ' fetched again.
                   Ui.Invoke(m, "toolbarManager_ToolClick", m.toolbarManager, New ToolClickEventArgs(m.toolbarManager.Tools("DisableAlert")))
                   Assert.False(clsDatabaseFunctions.GetUserInfo(1).UserInfoEnableDesktopAlert)
                   ' Set back to 0 before Run ends, as in the logout test.
                   ClsAppData.DesktopAlertLoopTime = 0
               End Sub)
    End Sub

End Class

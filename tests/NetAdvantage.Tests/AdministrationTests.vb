Imports NetAdvantage

''' <summary>
''' Tests of the user, configuration and default screens, driven through their forms and checked
''' against grid columns, shown messages and database rows. xUnit builds a new instance for every
''' Fact, so the constructor runs before each test.
''' </summary>
Public Class AdministrationTests

    ''' <summary>
    ''' Runs before each test. The row lists asserted below expect only the admin user, and the
    ''' defaults Document Path and State, to exist when a test starts.
    ''' </summary>
    Public Sub New()
        Db.Fresh()
    End Sub

    ''' <summary>
    ''' Fills a user edit form with a General User whose last name is always Smith and whose email
    ''' is built from the user name. Every caller clicks Insert right after it.
    ''' </summary>
    Private Shared Sub NewUser(ByVal name As String, ByVal first As String)
        Ui.SaveDialog(Of frmUserEdit)(Sub(f)
                                          f.txtUserName.Text = name
                                          f.txtUserPassword.Text = "pw"
                                          f.cmbUserPrivilege.Text = "General User"
                                          f.txtFirstName.Text = first
                                          f.txtLastName.Text = "Smith"
                                          f.txtEmail.Text = name & "@example.com"
                                      End Sub)
    End Sub

    ''' <summary>
    ''' Covers adding two users, filtering by name and privilege, editing one, and deleting one. The
    ''' deleted user then shows up only among inactive users.
    ''' </summary>
    <Fact>
    Public Sub UsersAddSearchEditAndDeactivate()
        Ui.Run(Sub()
                   Dim v As New frmUsersView(New Form)
                   v.Show()
                   NewUser("jsmith", "John")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   NewUser("bjones", "Bob")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' jsmith was added before bjones, yet it is listed last, so the grid is ordered
                   ' by user name. Column 1 is the user name and column 2 the first name, so
                   ' element 1 of column 2 is bjones's first name.
                   Assert.Equal({"admin", "bjones", "jsmith"}, Ui.Column(v.gridUserNav.Rows, 1))
                   Assert.Equal("Bob", Ui.Column(v.gridUserNav.Rows, 2)(1))

                   ' Both new users have the last name Smith, but only jsmith comes back. So the
                   ' name box matches part of the user name, not the last name.
                   v.txtUserName.Text = "smith"
                   v.cmbPrivileges.Text = "General User"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"jsmith"}, Ui.Column(v.gridUserNav.Rows, 1))
                   ' An empty name with Administrator selected leaves the privilege as the only
                   ' filter, and admin is the only administrator.
                   v.txtUserName.Text = ""
                   v.cmbPrivileges.Text = "Administrator"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"admin"}, Ui.Column(v.gridUserNav.Rows, 1))

                   ' Clearing the privilege lists all three users again. Row 2 is then jsmith, the
                   ' third in name order.
                   v.cmbPrivileges.Text = ""
                   v.btnSearch.PerformClick()
                   v.gridUserNav.ActiveRow = v.gridUserNav.Rows(2)
                   ' Captures what the edit dialog shows before its fields are changed, so the
                   ' assertion can prove it opened with jsmith's stored values.
                   Dim loaded As String = ""
                   Ui.SaveDialog(Of frmUserEdit)(Sub(f)
                                                     loaded = f.txtFirstName.Text & " " & f.txtEmail.Text & " " & f.cmbUserPrivilege.Text
                                                     f.txtUserName.Text = "jsmith2"
                                                     f.cmbUserPrivilege.Text = "Guest User"
                                                     f.txtLastName.Text = "Smythe"
                                                 End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal("John jsmith@example.com General User", loaded)
                   ' Columns 1, 2, 3 and 5 hold user name, first name, last name and privilege.
                   ' Row 2 still holds the edited user because "jsmith2" still sorts after
                   ' "bjones".
                   Assert.Equal({"jsmith2", "John", "Smythe", "Guest User"}, {1, 2, 3, 5}.Select(Function(i) Ui.Column(v.gridUserNav.Rows, i)(2)))

                   ' Row 1 is bjones. After Delete it disappears from the active list, yet
                   ' searching with IsActive unticked finds it, so Delete deactivates the user
                   ' rather than removing the row.
                   v.gridUserNav.ActiveRow = v.gridUserNav.Rows(1)
                   Ui.ClickItem(v.UltraExplorerBar1, "Delete")
                   Assert.Equal({"admin", "jsmith2"}, Ui.Column(v.gridUserNav.Rows, 1))
                   v.chkIsActive.Checked = False
                   v.btnSearch.PerformClick()
                   Assert.Equal({"bjones"}, Ui.Column(v.gridUserNav.Rows, 1))
               End Sub)
    End Sub

    ''' <summary>
    ''' User names are compared without regard to case: "ADMIN" is refused because "admin" exists.
    ''' Renaming jsmith to "admin" is refused as well.
    ''' </summary>
    <Fact>
    Public Sub UserNameTakenIsRefusedOnAddAndOnEdit()
        Ui.Run(Sub()
                   Dim v As New frmUsersView(New Form)
                   v.Show()
                   NewUser("jsmith", "John")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   NewUser("ADMIN", "Other")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Assert.Equal("Username already existed!", Ui.Messages.Last())
                   ' Row 1 is jsmith, since admin sorts first.
                   v.gridUserNav.ActiveRow = v.gridUserNav.Rows(1)
                   Ui.SaveDialog(Of frmUserEdit)(Sub(f) f.txtUserName.Text = "admin")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   ' Two messages in all, one for each refused save. The list keeps its old names,
                   ' so neither the insert nor the rename reached the database.
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.Equal({"admin", "jsmith"}, Ui.Column(v.gridUserNav.Rows, 1))
               End Sub)
    End Sub

    ''' <summary>
    ''' The user is inserted directly, outside the screens, before the log-calls form opens. The
    ''' test expects the user picked through Select in the users view to become the call's refer-to
    ''' user.
    ''' </summary>
    <Fact>
    Public Sub SelectReturnsTheUserToLogCallsReferTo()
        clsDatabaseFunctions.UserInsert("jsmith", "pw", True, 2, "John", "Smith", "j@example.com")
        Ui.Run(Sub()
                   Dim lc As New frmPhoneMonitoringLogCalls(New Form)
                   lc.Show()
                   ' Set up before the button click at the next step, because this lambda acts on
                   ' the users view that the click brings up. Row 1 is jsmith, after admin.
                   Ui.OnShown(Of frmUsersView)(Sub(v)
                                                   v.gridUserNav.ActiveRow = v.gridUserNav.Rows(1)
                                                   Ui.ClickItem(v.UltraExplorerBar1, "Select")
                                               End Sub)
                   lc.btnNewUser.PerformClick()
                   ' The combo shows the first name while its Value holds the UserID. Both sides
                   ' go through CLng, so the database's integer type does not affect the
                   ' comparison.
                   Assert.Equal("John", lc.cbxReferTo.Text)
                   Assert.Equal(CLng(Db.Scalar("SELECT UserID FROM xUsers WHERE UserName = 'jsmith'")), CLng(lc.cbxReferTo.Value))
               End Sub)
    End Sub

    ''' <summary>
    ''' Three saves are tried. The first leaves PC empty and is refused. The third repeats the key
    ''' "MailHost" in lower case and is refused too. Only the two distinct keys are stored.
    ''' </summary>
    <Fact>
    Public Sub ConfigurationsAddSearchAndEditAndAnEmptyFieldIsRefused()
        Ui.Run(Sub()
                   Dim v As New frmConfigurationView(New Form)
                   v.Show()
                   Dim refused As Boolean
                   Ui.SaveDialog(Of frmConfigurationEdit)(Sub(f)
                                                              f.txtKey.Text = "MailHost"
                                                              f.txtValue.Text = "smtp.local"
                                                              f.btnSaveExit.PerformClick()
                                                              ' True only when the form stays open and its error
                                                              ' label is shown, which proves the save with an
                                                              ' empty PC was refused rather than closed.
                                                              refused = f.Visible AndAlso f.lblErrorInfo.Visible
                                                              ' PC is filled after the refused click, so the
                                                              ' dialog's final save succeeds and MailHost appears
                                                              ' in the grid.
                                                              f.txtPC.Text = "PC1"
                                                          End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmConfigurationEdit)(Sub(f)
                                                              f.txtKey.Text = "ReportPath"
                                                              f.txtValue.Text = "/srv/reports"
                                                              f.txtPC.Text = "PC2"
                                                          End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Dim stayed As Boolean
                   Ui.SaveDialog(Of frmConfigurationEdit)(Sub(f)
                                                              ' Differs from "MailHost" only in case, and is still
                                                              ' rejected as an existing key.
                                                              f.txtKey.Text = "mailhost"
                                                              f.txtValue.Text = "other"
                                                              f.txtPC.Text = "PC3"
                                                              f.btnSaveExit.PerformClick()
                                                              stayed = f.Visible
                                                          End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Assert.True(refused)
                   Assert.True(stayed)
                   Assert.Equal("Configuration Key already existed!", Ui.Messages.Last())
                   Assert.Equal({"MailHost", "ReportPath"}, Ui.Column(v.dg.Rows, 0))

                   ' Filters by PC: only ReportPath was saved for PC2.
                   v.txtPC.Text = "PC2"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"ReportPath"}, Ui.Column(v.dg.Rows, 0))
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Dim loaded As String = ""
                   Ui.SaveDialog(Of frmConfigurationEdit)(Sub(f)
                                                              loaded = f.txtValue.Text
                                                              f.txtValue.Text = "/srv/new"
                                                          End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal("/srv/reports", loaded)
                   ' Column 1 holds the value. The grid shows the new value after Update, while
                   ' the dialog had loaded the old one.
                   Assert.Equal({"/srv/new"}, Ui.Column(v.dg.Rows, 1))
               End Sub)
    End Sub

    ''' <summary>
    ''' Covers the default screen. A save with an empty value is refused. Rows can be added, found
    ''' by a case-blind name search, edited, and deleted after confirmation.
    ''' </summary>
    <Fact>
    Public Sub DefaultsAddSearchEditAndDeleteAndAnEmptyFieldIsRefused()
        Ui.Run(Sub()
                   Dim v As New frmDefaultView(New Form)
                   v.Show()
                   Dim refused As Boolean
                   Ui.SaveDialog(Of frmDefaultEdit)(Sub(f)
                                                        f.txtName.Text = "Country"
                                                        f.btnSaveExit.PerformClick()
                                                        refused = f.Visible AndAlso f.lblErrorInfo.Visible
                                                        f.txtValue.Text = "Australia"
                                                    End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmDefaultEdit)(Sub(f)
                                                        f.txtName.Text = "Currency"
                                                        f.txtValue.Text = "AUD"
                                                    End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Assert.True(refused)
                   ' Document Path and State exist before the test, and the two new names follow
                   ' in the order they were added, so this grid is not sorted by name.
                   Assert.Equal({"Document Path", "State", "Country", "Currency"}, Ui.Column(v.dg.Rows, 1))

                   ' A lower-case search text still finds "State".
                   v.txtDefault.Text = "state"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"State"}, Ui.Column(v.dg.Rows, 1))
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.SaveDialog(Of frmDefaultEdit)(Sub(f) f.txtValue.Text = "N.S.W.")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   ' Checked through the database function rather than the grid. Column 2 of the
                   ' first row is the stored value.
                   Assert.Equal("N.S.W.", clsDatabaseFunctions.DefaultGetDataset("State").Tables(0).Rows(0).Item(2))

                   v.txtDefault.Text = "Country"
                   v.btnSearch.PerformClick()
                   v.dg.ActiveRow = v.dg.Rows(0)
                   ' OK is queued before the Delete click that asks for it.
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.ClickItem(v.UltraExplorerBar1, "Delete")
                   Assert.Empty(v.dg.Rows)
                   ' Four defaults minus Country leaves 3.
                   Assert.Equal(3L, CLng(Db.Scalar("SELECT COUNT(*) FROM xDefaults")))
               End Sub)
    End Sub

End Class

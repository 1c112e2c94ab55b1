Imports NetAdvantage
Imports Infragistics.Win.UltraWinExplorerBar

Public Class MessageTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so this runs before every test; bob's name
        ' and password are both "bob", which Start relies on.
        Db.Fresh()
        clsDatabaseFunctions.UserInsert("bob", "bob", True, 2, "Bob", "Brown", "bob@example.com")
    End Sub

    ''' <summary>Logs the user in (the password is the name) and shows the main window.</summary>
    Private Shared Function Start(ByVal user As String) As frmMainMenu
        ' Logs in first and only then builds frmMainMenu, so the main window is created after the
        ' login click has run.
        Dim login As New frmLogin(True)
        login.Show()
        login.txtUserName.Text = user
        login.txtPassword.Text = user
        login.btnOK.PerformClick()
        Dim main As New frmMainMenu
        main.Show()
        Return main
    End Function

    ''' <summary>Clicks an explorer-bar item through its form's ItemClick handler.</summary>
    Private Shared Sub Click(ByVal form As Form, ByVal bar As UltraExplorerBar, ByVal group As String, ByVal item As String)
        ' The handler name is the bar's Name plus "_ItemClick", for example "exMainMenu_ItemClick"
        ' for the main menu; group and item are key strings into the bar's Groups and Items.
        Ui.Invoke(form, bar.Name & "_ItemClick", bar, New ItemEventArgs(bar.Groups(group).Items(item)))
    End Sub

    Private Shared Function Open(Of T As Form)(ByVal main As frmMainMenu, ByVal group As String, ByVal item As String) As T
        Click(main, main.exMainMenu, group, item)
        ' Single throws unless the click left exactly one form of type T in the right-hand panel,
        ' so a second copy or a missing form fails the test here.
        Return main.SplitContainer1.Panel2.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>Makes a cell of the row current, as a click on the row does.</summary>
    Private Shared Sub Activate(ByVal grid As DataGridView, ByVal row As Integer)
        ' A cell in a hidden column cannot be made current in a DataGridView, so the cell comes
        ' from the last visible column; setting CurrentCell moves the current row as a click
        ' would.
        grid.CurrentCell = grid.Rows(row).Cells(grid.Columns.Cast(Of DataGridViewColumn)().Last(Function(c) c.Visible).Index)
    End Sub

    Private Shared Sub Send(ByVal f As frmMessageNew)
        ' Send is the new-message form's own explorer-bar item, reached through the same Click
        ' path as the menus.
        Click(f, f.UltraExplorerBar1, "General", "GeneralSend")
    End Sub

    Private Shared Function Status(ByVal title As String) As String
        ' Looks the message up by its title and joins to the status table to give the status name,
        ' such as "Completed" or "Unprocessed", rather than its ID.
        Return CStr(Db.Scalar("SELECT s.CallStatus FROM CallMessage m JOIN CallStatus s ON s.CallStatusID = m.CallStatusID WHERE m.CallMessageTitle = '" & title & "'"))
    End Function

    <Fact>
    Public Sub NewMessageRefusesEmptyFieldsThenReachesTheRecipientsInboxAndStats()
        ' Admin writes to bob; then a second login as bob checks his stats and inbox.
        Ui.Run(Sub()
                   Dim main = Start("admin")
                   Dim inbox = Open(Of frmMessageInbox)(main, "Messages", "Inbox")
                   ' This block handles the new-message form, which the GeneralNewMessage click
                   ' below opens.
                   Ui.OnShown(Of frmMessageNew)(Sub(f)
                                                    ' The first send, with every field empty, must be
                                                    ' refused with the error label set and nothing
                                                    ' stored.
                                                    Send(f)
                                                    Assert.Equal("Fields in red means Compulsory or Invalid Data", f.lblErrorInfo.Text)
                                                    ' Value 2 is bob, the UserID that the account test
                                                    ' reads bob's row by.
                                                    f.cbxTo.Value = 2L
                                                    f.txtTitle.Text = "Lunch order"
                                                    f.txtMessage.Text = "Please call the caterer."
                                                    Send(f)
                                                End Sub)
                   Click(inbox, inbox.UltraExplorerBar1, "General", "GeneralNewMessage")
                   ' After sending, the inbox must be usable again; the count of one shows that
                   ' the refused send stored nothing.
                   Assert.True(inbox.Enabled)
                   Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM CallMessage")))
                   ' Admin's own inbox stays empty because the message went to bob, not to the
                   ' sender.
                   Assert.Equal(0, inbox.dgMessages.Rows.Count)
                   ' The first main window is disposed before logging in as bob, so the OfType
                   ' lookups below find only the new window's forms.
                   main.Dispose()

                   main = Start("bob")
                   ' After bob logs in, the main panel holds the call list, whose stats count the
                   ' message as his and as not yet completed.
                   Dim stats = main.SplitContainer1.Panel2.Controls.OfType(Of frmPhoneCallList)().Single().UcCallStats1
                   Assert.Equal("1", stats.lblMyMessages.Text)
                   Assert.Equal("1", stats.lblMyIncompleteMessages.Text)
                   inbox = Open(Of frmMessageInbox)(main, "Messages", "Inbox")
                   Assert.Equal("admin", inbox.dgMessages.Rows(0).Cells("FromUser").Value)
                   ' Making row 0 current fills the reading pane with that message's title and
                   ' text.
                   Activate(inbox.dgMessages, 0)
                   Assert.Equal("Lunch order", inbox.lblTitle.Text)
                   Assert.Equal("Please call the caterer.", inbox.txtMessage.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompletedBoxSetsTheStatusAndSearchFiltersByStatusKeywordAndDate()
        ' The first argument is the body and the last the title, as the Title column and the
        ' keyword search below show; Lunch is a minute later.
        clsDatabaseFunctions.InsertMessage("Budget figures", Date.Now, 1, 2, "Budget")
        clsDatabaseFunctions.InsertMessage("Lunch at noon", Date.Now.AddMinutes(1), 1, 2, "Lunch")
        Ui.Run(Sub()
                   Dim inbox = Open(Of frmMessageInbox)(Start("bob"), "Messages", "Inbox")
                   ' Rows come newest first, so row 1 is Budget and row 0 is Lunch; ticking the
                   ' box writes Completed to the current message at once.
                   Activate(inbox.dgMessages, 1)
                   inbox.cbxCompleted.Checked = True
                   Assert.Equal("Completed", Status("Budget"))
                   Activate(inbox.dgMessages, 0)
                   ' The box follows the current message, so moving to Lunch, which is still
                   ' Unprocessed, clears it.
                   Assert.False(inbox.cbxCompleted.Checked)
                   Activate(inbox.dgMessages, 1)
                   ' Unticking writes Unprocessed back; ticking again leaves Budget Completed for
                   ' the status searches.
                   inbox.cbxCompleted.Checked = False
                   Assert.Equal("Unprocessed", Status("Budget"))
                   inbox.cbxCompleted.Checked = True

                   ' With Budget Completed and Lunch Unprocessed, each status search returns
                   ' exactly one row.
                   inbox.rdbCompleted.Checked = True
                   inbox.btnSearch.PerformClick()
                   Assert.Equal("Budget", inbox.dgMessages.Rows(0).Cells("Title").Value)
                   Assert.Equal(1, inbox.dgMessages.Rows.Count)
                   inbox.rdbUnprocesed.Checked = True
                   inbox.btnSearch.PerformClick()
                   Assert.Equal("Lunch", inbox.dgMessages.Rows(0).Cells("Title").Value)
                   Assert.Equal(1, inbox.dgMessages.Rows.Count)
                   ' Lunch is made current before the keyword search, so the pane must switch to
                   ' the row the search makes active.
                   Activate(inbox.dgMessages, 0)
                   inbox.rdbAnyStatus.Checked = True
                   ' "FIGURES" matches only the body "Budget figures", so the keyword search looks
                   ' at the message text and ignores case.
                   inbox.txtKeyword.Text = "FIGURES"
                   inbox.btnSearch.PerformClick()
                   Assert.Equal("Budget", inbox.dgMessages.Rows(0).Cells("Title").Value)
                   ' The pane shows the row that the search made active, so the box writes that message.
                   Assert.Equal("Budget", inbox.lblTitle.Text)
                   ' Unticking changes only the shown message, Budget; Lunch was already
                   ' Unprocessed.
                   inbox.cbxCompleted.Checked = False
                   Assert.Equal({"Unprocessed", "Unprocessed"}, {Status("Budget"), Status("Lunch")})
                   ' Changing the status does not rerun the search, so the grid still has the one
                   ' row.
                   Assert.Equal(1, inbox.dgMessages.Rows.Count)
                   inbox.txtKeyword.Text = ""
                   ' A range of today to today holds both messages, made at Now and Now plus a
                   ' minute.
                   inbox.cbxIsUseDateRange.Checked = True
                   inbox.dtpStart.DateTime = Date.Today
                   inbox.dtpEnd.DateTime = Date.Today
                   inbox.btnSearch.PerformClick()
                   Assert.Equal(2, inbox.dgMessages.Rows.Count)
                   ' Nine days back to yesterday ends before today, so neither message falls in
                   ' it.
                   inbox.dtpStart.DateTime = Date.Today.AddDays(-9)
                   inbox.dtpEnd.DateTime = Date.Today.AddDays(-1)
                   inbox.btnSearch.PerformClick()
                   Assert.Equal(0, inbox.dgMessages.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReplyQuotesTheMessageAndGoesBackToTheSender()
        ' Admin sends to bob, so bob's reply must be addressed to admin, user 1.
        clsDatabaseFunctions.InsertMessage("Please call the caterer.", Date.Now, 1, 2, "Lunch order")
        Ui.Run(Sub()
                   Dim main = Start("bob")
                   Dim inbox = Open(Of frmMessageInbox)(main, "Messages", "Inbox")
                   Ui.OnShown(Of frmMessageNew)(Sub(f)
                                                    ' The reply form prefills the title with "RE:" and
                                                    ' quotes the sender's name and the original text at
                                                    ' the end of the body.
                                                    Assert.Equal("RE:Lunch order", f.txtTitle.Text)
                                                    Assert.EndsWith("admin Wrote:" & vbCrLf & "Please call the caterer.", f.txtMessage.Text)
                                                    Assert.Equal(1L, CLng(f.cbxTo.Value))
                                                    ' The recipient is fixed to the sender and the box
                                                    ' is disabled.
                                                    Assert.False(f.cbxTo.Enabled)
                                                    ' The new text goes in front, so the quote stays at
                                                    ' the end.
                                                    f.txtMessage.Text = "Booked." & f.txtMessage.Text
                                                    Send(f)
                                                End Sub)
                   Click(inbox, inbox.UltraExplorerBar1, "General", "GeneralReply")
                   main.Dispose()

                   ' Admin's inbox receives the reply from bob, and a new message starts as
                   ' Unprocessed.
                   inbox = Open(Of frmMessageInbox)(Start("admin"), "Messages", "Inbox")
                   Assert.Equal("RE:Lunch order", inbox.dgMessages.Rows(0).Cells("Title").Value)
                   Assert.Equal("bob", inbox.dgMessages.Rows(0).Cells("FromUser").Value)
                   Assert.Equal("Unprocessed", inbox.dgMessages.Rows(0).Cells("Status").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndDeletesOnlyTheSelectedMessages()
        clsDatabaseFunctions.InsertMessage("One", Date.Now, 1, 2, "One")
        clsDatabaseFunctions.InsertMessage("Two", Date.Now, 1, 2, "Two")
        clsDatabaseFunctions.InsertMessage("Three", Date.Now, 1, 2, "Three")
        Ui.Run(Sub()
                   Dim inbox = Open(Of frmMessageInbox)(Start("bob"), "Messages", "Inbox")
                   Dim grid As DataGridView = inbox.dgMessages
                   ' With no row selected, Delete only shows the prompt and deletes nothing.
                   grid.ClearSelection()
                   Click(inbox, inbox.UltraExplorerBar1, "General", "GeneralDelete")
                   Assert.StartsWith("Please select Message(s) to delete", Ui.Messages.Last())
                   grid.Rows(0).Selected = True
                   grid.Rows(2).Selected = True
                   ' With Cancel queued as the answer, the two selected messages must stay: the
                   ' count stays at three.
                   Ui.Answers.Enqueue(DialogResult.Cancel)
                   Click(inbox, inbox.UltraExplorerBar1, "General", "GeneralDelete")
                   Assert.Equal(3L, CLng(Db.Scalar("SELECT COUNT(*) FROM CallMessage")))
                   Ui.Answers.Enqueue(DialogResult.OK)
                   ' With OK, rows 0 and 2 go, so the one row left in the table has row 1's title.
                   Click(inbox, inbox.UltraExplorerBar1, "General", "GeneralDelete")
                   Assert.Equal("Are you sure to delete selected Message?", Ui.Messages.Last())
                   Assert.Equal("Message(s) Deleted", inbox.lblErrorInfo.Text)
                   Assert.Equal(inbox.dgMessages.Rows(1).Cells("Title").Value, Db.Scalar("SELECT CallMessageTitle FROM CallMessage"))
                   ' A deleted row is hidden rather than removed, so the grid still has three rows
                   ' and row 1 stays at index 1.
                   Assert.False(grid.Rows(0).Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MyAccountShowsAndSavesTheUserInfoAndTheAlertTimerTakesTheSavedInterval()
        Ui.Run(Sub()
                   Dim main = Start("bob")
                   Dim view = Open(Of frmUserGeneralInfoView)(main, "MyAccount", "MyAccountGeneral")
                   Assert.Equal("Bob", view.txtFirstName.Text)
                   Assert.Equal("Brown", view.txtLastName.Text)
                   Assert.Equal("bob@example.com", view.txtEmail.Text)
                   ' Both an email without "@" and a loop time of 0 are refused; the message lists
                   ' each fault on its own line, each ending in a newline.
                   view.txtEmail.Text = "bob"
                   view.txtDesktopAlertLooptime.Text = "0"
                   Click(view, view.uebMainMenu, "General", "Save")
                   Assert.Equal("Email is not valid" & Environment.NewLine & "Invalid desktop alert time" & Environment.NewLine, Ui.Messages.Last())
                   view.txtFirstName.Text = "Robert"
                   view.txtEmail.Text = "robert@example.com"
                   view.chkEmailNotification.Checked = True
                   view.chkDesktopAlert.Checked = True
                   view.txtDesktopAlertLooptime.Text = "3"
                   Click(view, view.uebMainMenu, "General", "Save")
                   Assert.Equal("Saved", view.lblErrorInfo.Text)
                   ' bob's row has UserID 2; the fields are joined with spaces into one string, so
                   ' a single comparison checks names, email, both flags and the loop time.
                   Assert.Equal("Robert Brown robert@example.com true true 3", Db.Scalar("SELECT UserInfoFirstName || ' ' || UserInfoLastName || ' ' || UserInfoEmail || ' ' || " &
                       "UserInfoIsSendNotification || ' ' || UserInfoEnableDesktopAlert || ' ' || UserInfoDesktopAlertLoopTime FROM UserInfo WHERE UserID = 2"))
                   ' The alert timer is a private shared field of frmMainMenu, so it is read by
                   ' reflection; saving with desktop alerts on restarts it.
                   Dim timer = CType(GetType(frmMainMenu).GetField("timerDesktopAlert", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Timers.Timer)
                   ' The saved loop time is in minutes: 3 × 60 000 ms = 180 000 ms.
                   Assert.Equal(180000.0, timer.Interval)
                   Assert.True(timer.Enabled)
                   ' A resize keeps what is typed and not saved.
                   view.txtFirstName.Text = "Rob"
                   view.Width += 1
                   Assert.Equal({"Rob", "3"}, {view.txtFirstName.Text, view.txtDesktopAlertLooptime.Text})
                   ' The timer and the loop time are shared, so they are stopped and reset to keep
                   ' them out of later tests.
                   timer.Stop()
                   ClsAppData.DesktopAlertLoopTime = 0
               End Sub)
    End Sub

End Class

Imports System.IO
Imports Infragistics.Win.UltraWinExplorerBar
Imports NetAdvantage

''' <summary>
''' Implements IDisposable so that xUnit calls Dispose after each test. The app defaults that the
''' first test sets then do not leak into other tests.
''' </summary>
Public Class LogCallTests
    Implements IDisposable

    ''' <summary>
    ''' Notification mails are written as files here. The constructor deletes and recreates the
    ''' folder, so each test starts with it empty.
    ''' </summary>
    Private Const MailDir As String = "/tmp/netadvantage-tests-mail"
    ' Us (own company) trades as Us Trading; Staff Co (employees) trades as Staff Trading. Acme's contact
    ' is Jane Doe, Bravo's is Bob Ray; sue is a second user.
    Private us, usTrading, staff, staffTrading, acme, bravo As Integer
    ''' <summary>
    ''' Held as Long because they are read back through CLng. jane and bob are ContactIDs, and sue
    ''' is a UserID.
    ''' </summary>
    Private sue, jane, bob As Long

    Public Sub New()
        Db.Fresh()
        clsDatabaseFunctions.CompanyInsert("US", "Us", "", True, "", "Default", "", us)
        clsDatabaseFunctions.CompanyInsert("ST", "Staff Co", "", True, "", "Employee", "", staff)
        clsDatabaseFunctions.CompanyInsert("AC", "Acme", "", True, "", "Customer", "", acme)
        clsDatabaseFunctions.CompanyInsert("BR", "Bravo", "", True, "", "Customer", "", bravo)
        Dim l As Long
        ' CompanyInsertTradingAs returns the new ID as a Long through l, which is reused for both
        ' calls and narrowed with CInt.
        clsDatabaseFunctions.CompanyInsertTradingAs("UT", "Us Trading", "", True, "", "TradingAs", "", us, l) : usTrading = CInt(l)
        clsDatabaseFunctions.CompanyInsertTradingAs("STT", "Staff Trading", "", True, "", "TradingAs", "", staff, l) : staffTrading = CInt(l)
        ' The sixth, eighth and ninth arguments come back on the log-call form as telephone,
        ' mobile and fax. For jane these are 9111, 0400 and 9222, as the first test asserts.
        clsDatabaseFunctions.ContactInsert("JD", "", "Jane", "Doe", "", "9111", "", "0400", "9222", "jane@acme.com.au", "", True, 0, acme, 0, Nothing)
        clsDatabaseFunctions.ContactInsert("BR", "", "Bob", "Ray", "", "9333", "", "0411", "9444", "bob@bravo.com.au", "", True, 0, bravo, 0, Nothing)
        ' sue's email is the address that the notification test expects in the mail.
        clsDatabaseFunctions.UserInsert("sue", "sue", True, 2, "Sue", "Smith", "sue@us.com.au")
        sue = CLng(Db.Scalar("SELECT UserID FROM xUsers WHERE UserName = 'sue'"))
        jane = CLng(Db.Scalar("SELECT ContactID FROM xContacts WHERE ContactFirstName = 'Jane'"))
        bob = CLng(Db.Scalar("SELECT ContactID FROM xContacts WHERE ContactFirstName = 'Bob'"))
        ' Recreating the folder lets later tests check for no mail file at all, or for exactly
        ' one.
        If Directory.Exists(MailDir) Then Directory.Delete(MailDir, True)
        Directory.CreateDirectory(MailDir)
    End Sub

    ' The defaults and the login (gResult) go back to their start-up values for the other tests.
    Public Sub Dispose() Implements IDisposable.Dispose
        gResult = 0
        ClsAppData.DefaultCompanyTradeAsLinkID = 0
        ClsAppData.DefaultReferToID = 0
        ClsAppData.DefaultEnquiryTypeID = 0
    End Sub

    ' Logs in as admin, opens the main window and clicks the item of that group.
    Friend Shared Function OpenFromMenu(Of T As Form)(ByVal group As String, ByVal item As String) As T
        Dim login As New frmLogin(True)
        login.Show()
        login.txtUserName.Text = "admin"
        login.txtPassword.Text = "admin"
        login.btnOK.PerformClick()
        Dim menu As New frmMainMenu
        menu.Show()
        Click(menu.exMainMenu, group, item)
        ' Single fails unless exactly one form of type T sits in the main window's right panel
        ' after the click.
        Return menu.SplitContainer1.Panel2.Controls.OfType(Of T)().Single()
    End Function

    ' Clicks the button that the explorer bar shows for the item of that key in that group.
    Friend Shared Sub Click(ByVal bar As UltraExplorerBar, ByVal group As String, ByVal item As String)
        ' The group can be named by its key or by its text.
        Dim g As UltraExplorerBarGroup = bar.Groups.Cast(Of UltraExplorerBarGroup)().First(Function(x) x.Key = group OrElse x.Text = group)
        bar.SelectedGroup = g
        Dim buttons = bar.Controls.OfType(Of Button)().ToList()
        ' The bar's buttons run as a group header followed by that group's items, so the search
        ' for the item's text starts just after the header. If no header has the group's text,
        ' FindIndex gives -1 and the search starts at the first button.
        buttons.Skip(buttons.FindIndex(Function(b) b.Text = g.Text) + 1).First(Function(b) b.Text = g.Items(item).Text).PerformClick()
    End Sub

    ' The first failure of a dialog handler (the dialog is closed on it), rethrown by Check.
    Friend Shared Failure As Exception

    ' Ui.OnShown, with a failure kept for Check instead of left in the dialog's timer tick.
    Friend Shared Sub OnShown(Of T As Form)(ByVal handler As Action(Of T))
        Ui.OnShown(Of T)(Sub(d)
                             Try
                                 handler(d)
                             Catch ex As Exception
                                 ' Only the first exception is kept, so later failures that follow
                                 ' from it do not hide the cause.
                                 If Failure Is Nothing Then Failure = ex
                                 d.Close()
                             End Try
                         End Sub)
    End Sub

    ''' <summary>
    ''' Called after Ui.Run. Failure is cleared before the throw, so a failure is reported once and
    ''' never carried into the next test.
    ''' </summary>
    Friend Shared Sub Check()
        Dim ex As Exception = Failure
        Failure = Nothing
        If ex IsNot Nothing Then Throw New Exception("A dialog's handler failed", ex)
    End Sub

    ''' <summary>
    ''' Head is the trading link's company, and TradeAsID is its trading name. where is raw SQL;
    ''' "TRUE" picks the first call when only one exists. With no matching call, Rows(0) throws.
    ''' </summary>
    Private Shared Function CallRow(ByVal where As String) As DataRow
        Return SQLHelper.ExecuteDataSet(Db.Cnx, CommandType.Text, "SELECT c.*, s.CallStatus, l.CompanyID AS Head, l.TradeAsID FROM Call c JOIN CallStatus s ON s.CallStatusID = c.CallStatusID " &
                                        "JOIN CompanyTradeAs l ON l.CompanyTradeAsID = c.CompanyTradeAsID WHERE " & where, Nothing).Tables(0).Rows(0)
    End Function

    ''' <summary>
    ''' grid is typed as Object so that grids and combos can both be passed; their Rows is resolved
    ''' late-bound.
    ''' </summary>
    Private Shared Function Rows(ByVal grid As Object) As IEnumerable(Of Infragistics.Win.UltraWinGrid.UltraGridRow)
        Return CType(grid.Rows, IEnumerable).Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)()
    End Function

    <Fact>
    Public Sub LogCallStartsWithTheDefaultsFillsTheContactAndSavesTheCall()
        Dim enquiry As Long
        clsDatabaseFunctions.CallEnquiryTypeInsert("Sales", enquiry)
        ' The defaults are set before the form opens. The start-up values asserted below come from
        ' them, apart from the priority and referral texts.
        ClsAppData.DefaultCompanyTradeAsLinkID = clsDatabaseFunctions.GetTradingAsLink(us, usTrading).CompanyTradeAsID
        ClsAppData.DefaultReferToID = sue
        ClsAppData.DefaultEnquiryTypeID = enquiry
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmPhoneMonitoringLogCalls)("Calls", "PhoneMonitoringLogCalls")
                   Assert.Equal({"Us", "Us Trading", "Sue", "Sales", "Normal", "None"}, {f.cbxCompanyName.Text, f.cbxTradingAs.Text, f.cbxReferTo.Text, f.cbxInquiryType.Text, f.cbxPriority.Text, f.cbxReferral.Text})
                   ' Choosing the customer limits the contact combo to that company's contacts.
                   f.cbxCustomerCompany.Value = acme
                   Assert.Equal({"Jane"}, Rows(f.cbxCustomerContactName).Select(Function(r) CStr(r.Cells("ContactFirstName").Value)))
                   ' Choosing the contact copies its telephone, fax, mobile and email into the
                   ' form.
                   f.cbxCustomerContactName.Value = jane
                   Assert.Equal({"9111", "9222", "0400", "jane@acme.com.au"}, {f.txtTeleNo.Text, f.txtFaxNo.Text, f.txtMobileNo.Text, f.txtEmail.Text})
                   f.txtInquiry.Text = "Wants a quote"
                   f.rdbPending.Checked = True
                   Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Saved", f.lblErrorInfo.Text)
                   ' After the save, the customer is cleared, but the trading name is kept for the
                   ' next call.
                   Assert.Equal({"", "Us Trading"}, {f.cbxCustomerCompany.Text, f.cbxTradingAs.Text})
               End Sub)
        Dim c = CallRow("TRUE")
        ' CObj makes the expected array hold Objects, so it can be compared with the row's values.
        Assert.Equal({CObj(us), usTrading, acme, CInt(jane), CInt(sue), "Pending", "Wants a quote", "9111", "jane@acme.com.au", 1},
                     {c("Head"), c("TradeAsID"), c("CustomerID"), c("ContactID"), c("UserID"), c("CallStatus"), c("CallEnquiry"), c("CallContactPhone"), c("CallContactEmail"), c("CallLoggedByUserID")})
        ' No mail file is written, because the send-email box was not checked.
        Assert.Empty(Directory.GetFiles(MailDir))
    End Sub

    <Fact>
    Public Sub EmailNotificationMailsTheMissedCallToTheReferredUser()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmPhoneMonitoringLogCalls)("Calls", "PhoneMonitoringLogCalls")
                   f.cbxCompanyName.Value = staff
                   f.cbxTradingAs.Value = staffTrading
                   f.cbxReferTo.Value = sue
                   f.cbxPriority.Text = "Urgent"
                   f.cbxCustomerCompany.Value = bravo
                   f.cbxCustomerContactName.Value = bob
                   f.txtInquiry.Text = "Call back today"
                   f.chkSendEmail.Checked = True
                   Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Saved", f.lblErrorInfo.Text)
               End Sub)
        ' Single fails unless exactly one mail was written for the one saved call.
        Dim mail As String = File.ReadAllText(Directory.GetFiles(MailDir).Single())
        Assert.Contains("Subject: [Urgent] Missed Call From Bravo / Bob Ray", mail)
        Assert.Contains("sue@us.com.au", mail)
        ' The body names the customer, the contact, its phone and the enquiry, and gives the
        ' selected trading name after "TO:".
        For Each line In {"Customer : Bravo", "Contact/Name : Bob Ray", "Contact/Phone : 9333", "Enquiry : Call back today", "TO: Staff Trading"}
            Assert.Contains(line, mail)
        Next
    End Sub

    <Fact>
    Public Sub SaveRefusesTheEmptyRequiredFieldsAndABadEmail()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmPhoneMonitoringLogCalls)("Calls", "PhoneMonitoringLogCalls")
                   f.cbxReferral.Text = ""
                   Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Fields in red are invalid", f.lblErrorInfo.Text)
                   Dim combos = {f.cbxCompanyName, f.cbxTradingAs, f.cbxReferTo, f.cbxInquiryType, f.cbxCustomerCompany, f.cbxCustomerContactName, f.cbxPriority, f.cbxReferral}
                   ' With nothing chosen, all combos except inquiry type and priority turn red.
                   Assert.Equal({True, True, True, False, True, True, False, True}, combos.Select(Function(c) c.Appearance.BackColor = Drawing.Color.Red))
                   f.cbxCompanyName.Value = us
                   f.cbxTradingAs.Value = usTrading
                   f.cbxReferTo.Value = 1
                   f.cbxReferral.Text = "None"
                   f.cbxCustomerCompany.Value = acme
                   f.cbxCustomerContactName.Value = jane
                   f.txtEmail.Text = "jane@"
                   Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Fields in red are invalid", f.lblErrorInfo.Text)
                   ' Once every combo holds a value, only the malformed email keeps the save
                   ' refused.
                   Assert.Equal({False, True}, {combos.Any(Function(c) c.Appearance.BackColor = Drawing.Color.Red), f.txtEmail.BackColor = Drawing.Color.Red})
                   ' Still refused for the referral: an emptied email is no longer red, nor is one whose
                   ' top-level domain has four letters.
                   f.cbxReferral.Text = ""
                   For Each strEmail In {"", "jane@acme.info"}
                       f.txtEmail.Text = strEmail
                       Click(f.uebMainMenu, "General", "GeneralSave")
                       Assert.False(f.txtEmail.BackColor = Drawing.Color.Red, strEmail)
                   Next
               End Sub)
        ' None of the refused saves wrote a call.
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM Call")))
    End Sub

    <Fact>
    Public Sub EditFromTheCallListShowsTheCallAndSaveAllStoresTheNewStatusWithItsDate()
        Dim status As Long = clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID
        Dim priority As Long = clsDatabaseFunctions.GetCallPriority("Medium").CallPriorityID
        Dim referral As Long = clsDatabaseFunctions.GetCallReferral("None").CallReferralID
        Dim enquiry As Long = clsDatabaseFunctions.GetCallEnquiryType("None").CallEnquiryTypeID
        ' Two calls for different customers and companies. Only the first is opened and changed;
        ' the second must keep its status.
        clsDatabaseFunctions.SaveCall(#3/2/2026 9:00 AM#, jane, "First", acme, 1, referral, enquiry, priority, status, us, usTrading, "9111", "", False, "", "", "Notes", 1)
        clsDatabaseFunctions.SaveCall(#3/3/2026 9:00 AM#, bob, "Second", bravo, 1, referral, enquiry, priority, status, staff, staffTrading, "9333", "", False, "", "", "", 1)
        Dim shown As String() = Nothing, saved As String = Nothing, reopened As String() = Nothing
        ' Set up before the list opens the form. BeginInvoke posts the body to run after the
        ' current handler returns, when the form's fields have been filled from the call.
        OnShown(Of frmPhoneMonitoringLogCalls)(Sub(f) f.BeginInvoke(Sub()
                                                                          shown = {f.cbxCompanyName.Text, f.cbxTradingAs.Text, f.cbxCustomerCompany.Text, f.cbxCustomerContactName.Text, f.cbxPriority.Text,
                                                                                   f.txtInquiry.Text, f.txtCallNotes.Text, f.txtTeleNo.Text, CStr(f.rdbUnProcessed.Checked), CStr(f.chkSendEmail.Visible)}
                                                                          f.txtCallNotes.Text = "Quoted"
                                                                          f.rdbCompleted.Checked = True
                                                                          Click(f.uebMainMenu, "General", "GeneralSaveAll")
                                                                          saved = f.lblErrorInfo.Text
                                                                          ' Read after Save All: the form stays on the call
                                                                          ' with the new status and notes.
                                                                          reopened = {CStr(f.rdbCompleted.Checked), f.txtCallNotes.Text}
                                                                          Click(f.uebMainMenu, "General", "Exit")
                                                                      End Sub))
        Ui.Run(Sub()
                   Dim list = OpenFromMenu(Of frmPhoneCallList)("Calls", "PhoneMonitoringCalls")
                   ' The row is found by its Enquiry cell, because the list's order is not relied
                   ' on.
                   list.dgCall.ActiveRow = Rows(list.dgCall).Single(Function(r) CStr(r.Cells("Enquiry").Value) = "First")
                   Click(list.UltraExplorerBar1, "General", "Update")
               End Sub)
        Assert.Equal({"Us", "Us Trading", "Acme", "Jane", "Medium", "First", "Notes", "9111", "True", "False"}, shown)
        Assert.Equal("Saved", saved)
        Assert.Equal({"True", "Quoted"}, reopened)
        Dim c = CallRow("CallEnquiry = 'First'")
        Assert.Equal({CObj("Completed"), "Quoted", #3/2/2026 9:00 AM#, #3/2/2026 9:00 AM#}, {c("CallStatus"), c("CallNotes"), c("CallPendingDate"), c("CallFollowupDate")})
        Assert.True(CDate(c("CallCompletedDate")) > Now.AddMinutes(-5))
        Assert.Equal("Unprocessed", CallRow("CallEnquiry = 'Second'")("CallStatus"))
    End Sub

    <Fact>
    Public Sub LeavingAnUnknownCustomerOrContactOffersQuickAdd()
        Dim offered As New List(Of String)
        ' One handler per expected quick-add dialog: the loop registers two. Each handler records
        ' the prefilled company name and first name, then exits without saving.
        For i = 1 To 2
            OnShown(Of frmQuickAddCustomer)(Sub(q)
                                                   offered.Add(q.txtName.Text & "/" & q.txtFirstName.Text)
                                                   q.btnExit.PerformClick()
                                               End Sub)
        Next
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmPhoneMonitoringLogCalls)("Calls", "PhoneMonitoringLogCalls")
                   ' An unknown customer opens quick add with its typed name and an empty first
                   ' name.
                   f.cbxCustomerCompany.Text = "Zeta"
                   Ui.Invoke(f, "cbxCustomerCompany_Leave", f.cbxCustomerCompany, EventArgs.Empty)
                   f.cbxCustomerCompany.Value = acme
                   ' A known customer with an unknown contact opens quick add with both names
                   ' filled. The leave that follows, on a known contact, offers nothing; that is
                   ' why there are exactly two messages and two entries.
                   f.cbxCustomerContactName.Text = "Tom"
                   Ui.Invoke(f, "cbxCustomerContactName_Leave", f.cbxCustomerContactName, EventArgs.Empty)
                   f.cbxCustomerContactName.Value = jane
                   Ui.Invoke(f, "cbxCustomerContactName_Leave", f.cbxCustomerContactName, EventArgs.Empty)
               End Sub)
        ' Check comes before the asserts, so a failed dialog handler is reported as such and not
        ' as a wrong list.
        Check()
        Assert.Equal({"Customer not exist! Do you want to create now?", "Contact not exist! Do you want to create now?"}, Ui.Messages)
        Assert.Equal({"Zeta/", "Acme/Tom"}, offered)
    End Sub

    ' When the dialog T shows, types text into its box and clicks its Save button.
    Private Shared Sub AddOnShown(Of T As Form)(ByVal box As String, ByVal text As String)
        OnShown(Of T)(Sub(d)
                          ' Single requires exactly one control with each name anywhere in the
                          ' dialog.
                          d.Controls.Find(box, True).Single().Text = text
                             CType(d.Controls.Find("btnSaveExit", True).Single(), Button).PerformClick()
                         End Sub)
    End Sub

    <Fact>
    Public Sub DotButtonsOpenTheirDialogsAndSelectWhatWasAddedOrPicked()
        ApplicationVariables.gContactPicture = New Byte() {}
        ' As a contact opened from the company view leaves it.
        ApplicationVariables.gContactID = CInt(jane)
        ' Sales is the only department, so the contact dialog's first department row is Sales.
        clsDatabaseFunctions.DepartmentInsert("SA", "Sales", True)
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmPhoneMonitoringLogCalls)("Calls", "PhoneMonitoringLogCalls")
                   ' Each add dialog saves a new entry, and the matching combo on the log-call
                   ' form then selects it.
                   AddOnShown(Of FrmPhonePriorityEdit)("txtPriority", "Critical")
                   f.btnNewPriority.PerformClick()
                   AddOnShown(Of FrmPhoneReferralEdit)("txtReferral", "Radio")
                   f.btnNewReferral.PerformClick()
                   AddOnShown(Of FrmPhoneEnquiryTypeEdit)("txtEnquiry", "Repairs")
                   f.btnNewEnquiryType.PerformClick()
                   Assert.Equal({"Critical", "Radio", "Repairs"}, {f.cbxPriority.Text, f.cbxReferral.Text, f.cbxInquiryType.Text})
                   OnShown(Of frmCompanyView)(Sub(v)
                                                     v.dg.ActiveRow = Rows(v.dg).Single(Function(r) CStr(r.Cells("CompanyName").Value) = "Staff Co")
                                                     Click(v.UltraExplorerBar1, "Company", "CompanySelect")
                                                 End Sub)
                   f.btnNewCompany.PerformClick()
                   OnShown(Of frmCompanyEdit)(Sub(d)
                                                     d.txtCode.Text = "SR"
                                                     d.txtName.Text = "Staff Retail"
                                                     Click(d.uebMainMenu, "Company", "Save")
                                                 End Sub)
                   f.btnNewTradingAs.PerformClick()
                   OnShown(Of frmCompanyView)(Sub(v)
                                                     v.dg.ActiveRow = Rows(v.dg).Single(Function(r) CStr(r.Cells("CompanyName").Value) = "Bravo")
                                                     Click(v.UltraExplorerBar1, "Company", "CompanySelect")
                                                 End Sub)
                   f.btnNewCustomerCompany.PerformClick()
                   OnShown(Of frmUsersView)(Sub(v)
                                                   v.gridUserNav.ActiveRow = Rows(v.gridUserNav).Single(Function(r) CStr(r.Cells("UserName").Value) = "sue")
                                                   Click(v.UltraExplorerBar1, "Users", "Select")
                                               End Sub)
                   f.btnNewUser.PerformClick()
                   OnShown(Of frmContactEdit)(Sub(d)
                                                     d.txtCode.Text = "AL"
                                                     d.txtFirstName.Text = "Amy"
                                                     d.txtLastName.Text = "Lee"
                                                     d.cmbSalutation.SelectedRow = d.cmbSalutation.Rows(0)
                                                     d.cmbDepartment.SelectedRow = d.cmbDepartment.Rows(0)
                                                     d.btnSaveExit.PerformClick()
                                                 End Sub)
                   f.btnNewContact.PerformClick()
                   Assert.Equal({"Staff Co", "Staff Retail", "Bravo", "Sue", "Amy"}, {f.cbxCompanyName.Text, f.cbxTradingAs.Text, f.cbxCustomerCompany.Text, f.cbxReferTo.Text, f.cbxCustomerContactName.Text})
               End Sub)
        Check()
        ' Exactly one trading link joins Staff Retail to staff.
        Assert.Equal(1L, CLng(Db.Scalar("SELECT COUNT(*) FROM CompanyTradeAs l JOIN xCompanies c ON c.CompanyID = l.TradeAsID WHERE c.CompanyName = 'Staff Retail' AND l.CompanyID = " & staff)))
    End Sub

End Class

Imports NetAdvantage
Imports PhoneMonitoringBO
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Tests of the call list inside the main menu, logged in as admin, over three calls seeded per
''' test. Results are compared as sorted enquiry texts of the visible rows, such as "A C".
''' </summary>
Public Class CallListTests

    ' Three calls: A (today, Acme trading as Acme Trading, Cust One, Urgent, Unprocessed, to admin), B (ten days ago,
    ' Beta, Cust Two, Normal, Pending, to Jane) and C (today, Acme, Cust Two, Normal, Unprocessed, to admin, Sales).
    Private acme As Integer

    ''' <summary>
    ''' Runs before each test. acme is kept in a field because the call stats test logs a further
    ''' call for that company.
    ''' </summary>
    Public Sub New()
        Db.Fresh()
        Dim beta, cust1, cust2 As Integer, trade As Long
        ' acme is filled in by this call and then used as the company id of calls A and C.
        clsDatabaseFunctions.CompanyInsert("AC", "Acme", "", True, "", "Default", "", acme)
        ' trade receives the id of the Acme to Acme Trading link. Only call A is saved with it, so
        ' only A matches a trading-as filter.
        clsDatabaseFunctions.CompanyInsertTradingAs("AT", "Acme Trading", "", True, "", "TradingAs", "", acme, trade)
        clsDatabaseFunctions.CompanyInsert("BE", "Beta", "", True, "", "Default", "", beta)
        clsDatabaseFunctions.CompanyInsert("C1", "Cust One", "", True, "", "Customer", "", cust1)
        clsDatabaseFunctions.CompanyInsert("C2", "Cust Two", "", True, "", "Customer", "", cust2)
        clsDatabaseFunctions.UserInsert("jane", "pw", True, 2, "Jane", "Doe", "jane@localhost")
        ' Saved before the lookups below, so that "Sales" can be found by name.
        Dim sales As New CallEnquiryType With {.CallEnquiryType = "Sales"}
        sales.Update()
        ' Lookup values are fetched by name so the test does not depend on their ids.
        Dim none As Long = clsDatabaseFunctions.GetCallEnquiryType("None").CallEnquiryTypeID
        Dim salesID As Long = clsDatabaseFunctions.GetCallEnquiryType("Sales").CallEnquiryTypeID
        Dim urgent As Long = clsDatabaseFunctions.GetCallPriority("Urgent").CallPriorityID
        Dim normal As Long = clsDatabaseFunctions.GetCallPriority("Normal").CallPriorityID
        Dim unprocessed As Long = clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID
        Dim pending As Long = clsDatabaseFunctions.GetCallStatus("Pending").CallStatusID
        ' The fifth argument is the user the call refers to: 1 for admin, 2 for jane. Each save
        ' must report success before any test runs.
        Assert.True(clsDatabaseFunctions.SaveCall(Now, 0, "A", cust1, 1, 0, none, urgent, unprocessed, acme, trade, "1", "", False, "", "", "", 1))
        ' Dated ten days back, so B falls outside the date filter used later, which starts two
        ' days ago.
        Assert.True(clsDatabaseFunctions.SaveCall(Now.AddDays(-10), 0, "B", cust2, 2, 0, none, normal, pending, beta, 0, "2", "", False, "", "", "", 1))
        Assert.True(clsDatabaseFunctions.SaveCall(Now, 0, "C", cust2, 1, 0, salesID, normal, unprocessed, acme, 0, "3", "", False, "", "", "", 1))
    End Sub

    ' The main window as admin, as after the login; its call list.
    Private Shared Function OpenCallList() As frmPhoneCallList
        ' Both values are set before frmMainMenu is created, so the menu opens as user 1.
        ApplicationVariables.CurrentUser = clsDatabaseFunctions.GetXUser(1)
        ApplicationVariables.gResult = 1
        Dim m As New frmMainMenu
        m.Show()
        ' Single fails the test unless exactly one call list was placed in the menu's right panel.
        Return m.SplitContainer1.Panel2.Controls.OfType(Of frmPhoneCallList)().Single()
    End Function

    ' The enquiries of the calls the grid shows, sorted.
    Private Shared Function Found(ByVal l As frmPhoneCallList) As String
        ' Hidden rows are skipped, so rows that a filter hides count as not found. Sorting makes
        ' the result independent of grid order; visible rows C then A give "A C".
        Return String.Join(" ", l.dgCall.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.Hidden).Select(Function(r) CStr(r.Cells("Enquiry").Value)).OrderBy(Function(s) s))
    End Function

    Private Shared Function Search(ByVal l As frmPhoneCallList) As String
        l.btnSearch.PerformClick()
        Return Found(l)
    End Function

    ' Clicks an explorer-bar item as a user does.
    Private Shared Sub Click(ByVal l As frmPhoneCallList, ByVal text As String)
        ' Explorer-bar items appear here as Button controls. Last picks the final one when several
        ' share the text.
        l.UltraExplorerBar1.Controls.OfType(Of Button)().Last(Function(b) b.Text = text).PerformClick()
    End Sub

    Private Shared Function Status(ByVal enquiry As String) As String
        ' Returns the status name, not its id; for example "Completed" for A after Mark As
        ' Completed.
        Return CStr(Db.Scalar("SELECT s.CallStatus FROM Call c JOIN CallStatus s ON s.CallStatusID = c.CallStatusID WHERE c.CallEnquiry = '" & enquiry & "'"))
    End Function

    <Fact>
    Public Sub FiltersFillSearchFindsByEachFilterAndClearClears()
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   ' It opens on the user's unprocessed calls.
                   Assert.Equal("A C", Found(l))
                   ' Priority shows 3 rows (Normal, Medium, Urgent). Company shows 2, for the two
                   ' Default companies Acme and Beta. Refer To shows 2, for admin and jane, and
                   ' Enquiry shows 2, for None and Sales.
                   Assert.Equal({2, 5, 4, 3, 2, 2}, {l.cbxCompanyName, l.cbxCustomerCompany, l.cbxStatus, l.cbxPriority, l.cbxReferTo, l.cbxEnquiry}.Select(Function(c) c.Rows.Count))
                   ' The opening filters (status and refer to) are emptied, so a search finds all
                   ' three calls, including B, which is Pending and referred to Jane.
                   l.btnClear.PerformClick()
                   Assert.Equal("", l.cbxStatus.Text & l.cbxReferTo.Text)
                   Assert.Equal("A B C", Search(l))
                   l.cbxCompanyName.Text = "Acme"
                   ' Enter in the criteria searches, as the button does.
                   Ui.Invoke(l, "ProcessDialogKey", Keys.Enter)
                   Assert.Equal("A C", Found(l))
                   ' Once Acme is chosen, the trading-as list holds only Acme's single link.
                   Assert.Equal(1, l.cbxTradingAs.Rows.Count)
                   l.cbxTradingAs.Text = "Acme Trading"
                   Assert.Equal("A", Search(l))
                   ' Each tuple gives a filter box, the value to enter and the expected enquiries.
                   ' Clear runs before each one so that filters do not add up; Cust Two, for
                   ' instance, matches both B and C.
                   For Each f In {Tuple.Create(l.cbxStatus, "Pending", "B"), Tuple.Create(l.cbxPriority, "Urgent", "A"), Tuple.Create(l.cbxReferTo, "Jane", "B"),
                                  Tuple.Create(l.cbxEnquiry, "Sales", "C"), Tuple.Create(l.cbxCustomerCompany, "Cust Two", "B C")}
                       l.btnClear.PerformClick()
                       f.Item1.Text = f.Item2
                       Assert.Equal(f.Item3, Search(l))
                   Next
                   l.cbxCustomerCompany.Text = ""
                   l.btnClear.PerformClick()
                   ' A start date two days ago keeps today's calls A and C and drops B, which is
                   ' ten days old.
                   l.cbEnableDate.Checked = True
                   l.dtpStartDate.Value = Date.Today.AddDays(-2)
                   Assert.Equal("A C", Search(l))
                   ' No message box appeared during any of the searches.
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' The handler records the enquiry shown by the log-call form and closes it. The assertion
    ''' comes after Run, once the double-click has been handled.
    ''' </summary>
    <Fact>
    Public Sub DoubleClickOpensTheCallInTheLogCallScreen()
        Dim enquiry As String = Nothing
        Ui.OnShown(Of frmPhoneMonitoringLogCalls)(Sub(f)
                                                      enquiry = f.txtInquiry.Text
                                                      f.Close()
                                                  End Sub)
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   Dim row = l.dgCall.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("Enquiry").Value) = "C")
                   ' Column 2 and the row index of call C form the cell that is double-clicked.
                   Ui.Invoke(l.dgCall, "OnCellDoubleClick", New DataGridViewCellEventArgs(2, row.Index))
               End Sub)
        Assert.Equal("C", enquiry)
    End Sub

    <Fact>
    Public Sub DeleteAsksThenDeletesTheSelectedCalls()
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   l.btnClear.PerformClick()
                   Assert.Equal("A B C", Search(l))
                   Dim grid As DataGridView = l.dgCall
                   For Each r As DataGridViewRow In grid.Rows
                       ' Selects every row except A, that is B and C, through the DataGridView
                       ' rows, each of which carries its UltraGridRow in Tag.
                       r.Selected = CType(r.Tag, UltraGridRow).Cells("Enquiry").Value <> "A"
                   Next
                   ' The first Delete is declined and the count stays 3. The second goes ahead,
                   ' and both prompts name the 2 selected calls.
                   Ui.Answers.Enqueue(DialogResult.No)
                   Click(l, "Delete")
                   Assert.Equal(3L, Db.Scalar("SELECT COUNT(*) FROM Call"))
                   Click(l, "Delete")
                   ' Only A remains, in the table and in the grid.
                   Assert.Equal("A", Db.Scalar("SELECT string_agg(CallEnquiry, ' ') FROM Call"))
                   Assert.Equal("A", Found(l))
                   Assert.Equal({"Are you sure to delete 2 call(s)?", "Are you sure to delete 2 call(s)?"}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' Calls are chosen by ticking column 0, not by row selection. With nothing ticked, only a
    ''' message is shown.
    ''' </summary>
    <Fact>
    Public Sub MarkAsCompletedAndMarkAsUnprocessedChangeTheTickedCalls()
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   Click(l, "Mark As Completed")
                   Assert.Equal("You have not selected any Calls !" & vbCrLf & "Please tick in checkboxes to select Calls !", Ui.Messages.Single())
                   l.dgCall.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("Enquiry").Value) = "A").Cells(0).Value = True
                   Click(l, "Mark As Completed")
                   Assert.Equal("Completed", Status("A"))
                   ' The list still carries its opening unprocessed filter, so the completed call
                   ' A drops out and only C remains.
                   Assert.Equal("C", Found(l))
                   l.cbxStatus.Text = "Completed"
                   Assert.Equal("A", Search(l))
                   ' Row 0 is A, the only row the Completed filter shows.
                   l.dgCall.Rows(0).Cells(0).Value = True
                   Click(l, "Mark As Unprocessed")
                   Assert.Equal("Unprocessed", Status("A"))
                   ' A is unprocessed again, so the list filtered on Completed comes back empty,
                   ' which shows the grid reloads after a mark.
                   Assert.Equal("", Found(l))
               End Sub)
    End Sub

    ''' <summary>
    ''' With three rows: Last moves to 2, Previous to 1, First to 0 and Next to 1.
    ''' </summary>
    <Fact>
    Public Sub NavigatorMovesTheActiveRow()
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   l.btnClear.PerformClick()
                   Search(l)
                   Dim moves As New List(Of Integer)
                   For Each b In {l.gridNav.btnLast, l.gridNav.btnPrevious, l.gridNav.btnFirst, l.gridNav.btnNext}
                       b.PerformClick()
                       moves.Add(l.dgCall.ActiveRow.Index)
                   Next
                   Assert.Equal({2, 1, 0, 1}, moves)
               End Sub)
    End Sub

    ''' <summary>
    ''' D is added for admin, five days back and FollowUp, along with one message. The "My" counts
    ''' are admin's: total 3 (A, C, D), today 2 (A, C), incomplete today 2, messages 1, incomplete
    ''' messages 1. The totals count today's A and C, FollowUp D and Pending B.
    ''' </summary>
    <Fact>
    Public Sub CallStatsShowTheUsersCounts()
        clsDatabaseFunctions.InsertMessage("Ring back", Now, 2, 1, "Note")
        Dim followUp As Long = clsDatabaseFunctions.GetCallStatus("FollowUp").CallStatusID
        clsDatabaseFunctions.SaveCall(Now.AddDays(-5), 0, "D", 0, 1, 0, 0, 0, followUp, acme, 0, "4", "", False, "", "", "", 1)
        Ui.Run(Sub()
                   Dim s = OpenCallList().UcCallStats1
                   Assert.Equal({"3", "2", "2", "1", "1"}, {s.lblMyTotal, s.lblMyDailyCalls, s.lblMyIncompleteDailyCalls, s.lblMyMessages, s.lblMyIncompleteMessages}.Select(Function(x) x.Text))
                   Assert.Equal({"2", "2", "1", "1"}, {s.lblTDailyCalls, s.lblTIncompleteDaily, s.lblTFollowUp, s.lblTPending}.Select(Function(x) x.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintSearchResultsPreviewsAfterThePageSetup()
        ' Starts at -1, so the assertion fails if the preview never appears.
        Dim pages As Integer = -1
        Ui.OnShown(Of PrintPreviewDialog)(Sub(d)
                                              ' The pages of the previewed document.
                                              Dim pc As New Drawing.Printing.PreviewPrintController
                                              ' PreviewPrintController records the printed pages
                                              ' as images instead of sending them to a printer, so
                                              ' the page count can be read back.
                                              d.Document.PrintController = pc
                                              d.Document.Print()
                                              pages = pc.GetPreviewPageInfo().Length
                                              d.Close()
                                          End Sub)
        Ui.Run(Sub()
                   Dim l = OpenCallList()
                   ' The page setup (a dialog of the printing system) is answered with OK.
                   Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Page Setup" AndAlso x.Visible)
                                          If f Is Nothing Then Exit Sub
                                          t.Stop()
                                          CType(f.AcceptButton, Button).PerformClick()
                                      End Sub
                   t.Start()
                   Click(l, "Print Search Results")
                   ' Disposed after Click returns, which happens only once Page Setup and the
                   ' preview have closed.
                   t.Dispose()
               End Sub)
        ' The list's opening calls fit on one page.
        Assert.Equal(1, pages)
    End Sub

End Class

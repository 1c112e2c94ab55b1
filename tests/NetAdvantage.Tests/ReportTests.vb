Imports NetAdvantage

Public Class ReportTests

    ' Calls logged on 3 Feb, 2 Mar, 5 Mar (23:30) and 9 Mar 2026, each with its own referral source; the
    ' dates are chosen so that a month-first reading of the day-first dates picks other calls.
    Public Sub New()
        Db.Fresh()
        ' CompanyInsert returns each new company's ID through its last argument.
        Dim us, acme, bravo As Integer
        clsDatabaseFunctions.CompanyInsert("US", "Us", "", True, "", "Default", "", us)
        clsDatabaseFunctions.CompanyInsert("AC", "Acme", "", True, "", "Customer", "", acme)
        clsDatabaseFunctions.CompanyInsert("BR", "Bravo", "", True, "", "Customer", "", bravo)
        ' Lookup IDs are fetched by name, so the calls below use whatever IDs the seeded tables
        ' hold.
        Dim enquiry As Long = clsDatabaseFunctions.GetCallEnquiryType("None").CallEnquiryTypeID
        Dim priority As Long = clsDatabaseFunctions.GetCallPriority("Normal").CallPriorityID
        Dim status As Long = clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID
        ' Visual Basic date literals are always month-first, so #2/3/2026# is 3 February and
        ' #3/5/2026 11:30 PM# is 5 March, late in the day.
        For Each c In {Tuple.Create(#2/3/2026 10:00 AM#, acme, "Feb3"), Tuple.Create(#3/2/2026 9:00 AM#, acme, "Mar2"),
                       Tuple.Create(#3/5/2026 11:30 PM#, bravo, "Mar5"), Tuple.Create(#3/9/2026 11:00 AM#, acme, "Mar9")}
            Dim referral As Long
            ' Each call gets its own referral source named by its tag, so the Referral report can
            ' tell the calls apart.
            clsDatabaseFunctions.CallReferralInsert(c.Item3, referral)
            ' Every call is logged for the company "Us", with Acme or Bravo as the second company
            ' argument; SaveCall must return True.
            Assert.True(clsDatabaseFunctions.SaveCall(c.Item1, 0, "Enquiry " & c.Item3, c.Item2, 0, referral, enquiry, priority, status, us, 0, "", "", False, "", "", "", 1))
        Next
    End Sub

    ' Logs in as admin, opens the main window and clicks the Reports item of that key.
    Private Function OpenFromMenu(Of T As Form)(ByVal key As String) As T
        Dim login As New frmLogin(True)
        login.Show()
        login.txtUserName.Text = "admin"
        login.txtPassword.Text = "admin"
        login.btnOK.PerformClick()
        Dim menu As New frmMainMenu
        menu.Show()
        ' The Reports group is selected before its item is clicked, and the item is found by its
        ' shown text.
        menu.exMainMenu.SelectedGroup = menu.exMainMenu.Groups("Reports")
        Ui.ClickItem(menu.exMainMenu, menu.exMainMenu.Groups("Reports").Items(key).Text)
        Return menu.SplitContainer1.Panel2.Controls.OfType(Of T)().Single()
    End Function

    ' Clicks Run Report and gives back the texts and the rows' values of column that the viewer shows.
    Private Function Run(ByVal btnRunReport As Button, ByVal column As String, ByRef texts As List(Of String)) As List(Of String)
        btnRunReport.PerformClick()
        ' Last takes the viewer opened by this click, so a test that runs a report twice reads the
        ' newest one.
        Dim viewer As frmReportViewer = Application.OpenForms.OfType(Of frmReportViewer)().Last()
        ' The texts are the report's header lines; the tests skip the first one and read the dates
        ' and company after it.
        texts = viewer.crystalRptVw.Controls.OfType(Of FlowLayoutPanel)().Single().Controls.Cast(Of Control)().Select(Function(c) c.Text).ToList()
        Dim grid As DataGridView = viewer.crystalRptVw.Controls.OfType(Of DataGridView)().Single()
        ' Dates become "dd/MM HH:mm", so 2 March 9:00 gives "02/03 09:00"; other values are
        ' formatted with an empty format string.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Format(r.Cells(column).Value, If(TypeOf r.Cells(column).Value Is Date, "dd/MM HH:mm", ""))).ToList()
    End Function

    <Fact>
    Public Sub PerformanceReportShowsTheChosenCompanysCallsOfTheRange()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmReportCallPerformance)("Performance Report")
                   ' For Acme, 2 to 5 March holds only the Mar2 call: Mar5 belongs to Bravo and
                   ' Mar9 is after the range.
                   f.cbxCompany.SelectedIndex = f.cbxCompany.FindStringExact("Acme")
                   f.dtPkStartDate.Value = #3/2/2026#
                   f.dtPkEndDate.Value = #3/5/2026#
                   Dim texts As List(Of String) = Nothing
                   Assert.Equal({"02/03 09:00"}, Run(f.btnRunReport, "CallDate", texts))
                   Assert.Equal({Format(#3/2/2026#, "dd-MMM-yyyy"), Format(#3/5/2026#, "dd-MMM-yyyy"), "Acme"}, texts.Skip(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactTypeCallReportShowsEveryCallOfTheRangeWithItsCompanyType()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmReportContactTypeCall)("Contact Type Call Report")
                   f.dtPkStartDate.Value = #3/2/2026#
                   f.dtPkEndDate.Value = #3/5/2026#
                   Dim texts As List(Of String) = Nothing
                   ' The Mar5 call at 23:30 is included, so the end date covers its whole day;
                   ' both calls' companies are Customer companies.
                   Assert.Equal({"02/03 09:00", "05/03 23:30"}, Run(f.btnRunReport, "CallDate", texts))
                   Assert.Equal({"Customer", "Customer"}, Run(f.btnRunReport, "CompanyTypeName", texts))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReferralReportShowsTheRangeOrWithAllDatesEveryCall()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmReportReferral)("Referral Report")
                   f.dtPkStartDate.Value = #3/2/2026#
                   f.dtPkEndDate.Value = #3/5/2026#
                   Dim texts As List(Of String) = Nothing
                   ' The rows are sorted before comparing, so only which calls appear is checked,
                   ' not their order.
                   Assert.Equal({"Mar2", "Mar5"}, Run(f.btnRunReport, "CallReferralSource", texts).OrderBy(Function(s) s))
                   ' Select-all drops the date range: all four calls appear and the header no
                   ' longer shows the start date.
                   f.chkSelectAll.Checked = True
                   Assert.Equal({"Feb3", "Mar2", "Mar5", "Mar9"}, Run(f.btnRunReport, "CallReferralSource", texts).OrderBy(Function(s) s))
                   Assert.DoesNotContain(Format(#3/2/2026#, "dd-MMM-yyyy"), texts)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonthlyContactTypeCallReportShowsTheRangeAndIsEmptyForARangeWithoutCalls()
        Ui.Run(Sub()
                   Dim f = OpenFromMenu(Of frmReportMonthlyContactType)("Monthly Contact Type Call Report")
                   f.dtPkStartDate.Value = #2/1/2026#
                   f.dtPkEndDate.Value = #3/2/2026#
                   Dim texts As List(Of String) = Nothing
                   ' 1 February to 2 March takes Feb3 and the Mar2 call at 9:00 on the end day, in
                   ' date order.
                   Assert.Equal({"03/02 10:00", "02/03 09:00"}, Run(f.btnRunReport, "CallDate", texts))
                   ' Mar9 is the latest call, so 10 to 31 March gives an empty report.
                   f.dtPkStartDate.Value = #3/10/2026#
                   f.dtPkEndDate.Value = #3/31/2026#
                   Assert.Empty(Run(f.btnRunReport, "CallDate", texts))
               End Sub)
    End Sub

End Class

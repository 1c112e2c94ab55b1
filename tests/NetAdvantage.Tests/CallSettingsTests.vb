Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage

''' <summary>
''' Tests of the call-attribute, call-stats and general-settings screens, each opened from the main
''' menu. xUnit calls Dispose after every test, which resets the saved defaults.
''' </summary>
Public Class CallSettingsTests
    Implements IDisposable

    ' Us (own company) trades as Us Trading and Us Online; Acme is a customer; sue is a second user.
    Private us, usTrading, usOnline, acme As Integer
    ''' <summary>
    ''' Read back from xUsers by name, because UserInsert returns no id.
    ''' </summary>
    Private sue As Long

    ''' <summary>
    ''' Runs before each test. Us is created before its two trading-as links, because both take its
    ''' id.
    ''' </summary>
    Public Sub New()
        Db.Fresh()
        Dim l As Long
        clsDatabaseFunctions.CompanyInsert("US", "Us", "", True, "", "Default", "", us)
        clsDatabaseFunctions.CompanyInsert("AC", "Acme", "", True, "", "Customer", "", acme)
        ' The link id arrives as a Long in l, which is reused for the second link.
        clsDatabaseFunctions.CompanyInsertTradingAs("UT", "Us Trading", "", True, "", "TradingAs", "", us, l) : usTrading = CInt(l)
        clsDatabaseFunctions.CompanyInsertTradingAs("UO", "Us Online", "", True, "", "TradingAs", "", us, l) : usOnline = CInt(l)
        clsDatabaseFunctions.UserInsert("sue", "sue", True, 2, "Sue", "Smith", "sue@us.com.au")
        sue = CLng(Db.Scalar("SELECT UserID FROM xUsers WHERE UserName = 'sue'"))
    End Sub

    ' The defaults and the login (gResult) go back to their start-up values for the other tests.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The general-settings test sets these through the screen and checks them after Run.
        ' Without this reset, later tests would start with its defaults.
        gResult = 0
        ClsAppData.DefaultCompanyTradeAsLinkID = 0
        ClsAppData.DefaultReferToID = 0
        ClsAppData.DefaultEnquiryTypeID = 0
    End Sub

    ' A call for Us / Us Trading from Acme, referred to the user, with that status.
    Private Sub LogCall(ByVal userID As Long, ByVal status As String)
        ' The company is Us, traded as Us Trading; the customer is Acme. Referral None, enquiry
        ' None and priority Normal become the rows the attribute test cannot delete.
        Assert.True(clsDatabaseFunctions.SaveCall(Now, 0, "", acme, userID, clsDatabaseFunctions.GetCallReferral("None").CallReferralID, clsDatabaseFunctions.GetCallEnquiryType("None").CallEnquiryTypeID,
                                                  clsDatabaseFunctions.GetCallPriority("Normal").CallPriorityID, clsDatabaseFunctions.GetCallStatus(status).CallStatusID, us, usTrading, "", "", False, "", "", "", 1))
    End Sub

    Private Shared Function Cells(ByVal rows As IEnumerable, ByVal column As String) As List(Of String)
        ' Returns each row's text in that column, in grid order.
        Return rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells(column).Value)).ToList()
    End Function

    ' Insert (refused empty, then saved), Update (shows the value, saves the new one) and Delete (refused while
    ' a call uses the row) of one group of the Call Attributes screen.
    Private Shared Sub InsertUpdateDelete(Of T As Form)(ByVal v As frmPhoneMonitoringAttributesView, ByVal group As String, ByVal grid As UltraGrid, ByVal column As String, ByVal box As String, ByVal used As String)
        ' Removes spaces from the group name, so "Enquiry Type" gives item keys such as
        ' "EnquiryTypeInsert".
        Dim key As String = group.Replace(" ", "")
        Dim seen As String = Nothing
        ' The empty save and the next entry run after the timer's ticks, so that its message is answered and a
        ' dialog that closed on it is seen to.
        Ui.OnShown(Of T)(Sub(d) d.BeginInvoke(Sub()
                                                  CType(d.Controls.Find("btnSaveExit", True).Single(), Button).PerformClick()
                                                  d.BeginInvoke(Sub()
                                                                    ' Fax is entered only after the empty save was
                                                                    ' refused, so the insert still ends with one Fax
                                                                    ' row.
                                                                    d.Controls.Find(box, True).Single().Text = "Fax"
                                                                    CType(d.Controls.Find("btnSaveExit", True).Single(), Button).PerformClick()
                                                                End Sub)
                                              End Sub))
        LogCallTests.Click(v.uebMainMenu, group, key & "Insert")
        Assert.Contains("Fax", Cells(grid.Rows, column))
        ' Single fails if Fax was stored twice.
        grid.ActiveRow = grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells(column).Value) = "Fax")
        Ui.OnShown(Of T)(Sub(d)
                             seen = d.Controls.Find(box, True).Single().Text
                             d.Controls.Find(box, True).Single().Text = "Email"
                             CType(d.Controls.Find("btnSaveExit", True).Single(), Button).PerformClick()
                         End Sub)
        LogCallTests.Click(v.uebMainMenu, group, key & "Update")
        Assert.Equal("Fax", seen)
        ' After the update, Fax is gone and Email takes its place, listed after the used row.
        Assert.Equal({used, "Email"}, Cells(grid.Rows, column).Where(Function(x) x = used OrElse x = "Email" OrElse x = "Fax"))
        ' Each delete is confirmed with OK. The used row is refused because the call logged by the
        ' test refers to it, while Email is removed.
        For Each name In {used, "Email"}
            grid.ActiveRow = grid.Rows.Cast(Of UltraGridRow).Single(Function(r) CStr(r.Cells(column).Value) = name)
            Ui.Answers.Enqueue(DialogResult.OK)
            LogCallTests.Click(v.uebMainMenu, group, key & "Delete")
        Next
        Assert.Equal({used}, Cells(grid.Rows, column).Where(Function(x) x = used OrElse x = "Email"))
    End Sub

    <Fact>
    Public Sub CallAttributesAddEditAndDeletePrioritiesReferralsAndEnquiryTypes()
        ' The call uses Normal, None and None, the rows passed below as the ones that must survive
        ' Delete.
        LogCall(1, "Unprocessed")
        Ui.Run(Sub()
                   Dim v = LogCallTests.OpenFromMenu(Of frmPhoneMonitoringAttributesView)("Settings", "SettingsCallAttributes")
                   ' Seeded priorities, in grid order.
                   Assert.Equal({"Normal", "Medium", "Urgent"}, Cells(v.dgPriority.Rows, "CallPriority"))
                   InsertUpdateDelete(Of FrmPhonePriorityEdit)(v, "Priority", v.dgPriority, "CallPriority", "txtPriority", "Normal")
                   InsertUpdateDelete(Of FrmPhoneReferralEdit)(v, "Referral", v.dgReferral, "CallReferralSource", "txtReferral", "None")
                   InsertUpdateDelete(Of FrmPhoneEnquiryTypeEdit)(v, "Enquiry Type", v.dgEnquiryType, "CallEnquiryType", "txtEnquiry", "None")
               End Sub)
        ' For each group, one message for the refused empty save and one for the refused delete of
        ' the used row. Confirmation prompts are filtered out.
        Dim refused As String() = {"Insert Priority Value", "Delete Priority Failed! Make sure this data is not used.", "Insert Referral Value",
                                   "Delete Referral Failed. Make sure this data is not used", "Insert Referral Value", "Delete Enquiry Type Failed. Make sure this data is not used"}
        Assert.Equal(refused, Ui.Messages.Where(Function(m) Not m.StartsWith("Are you sure")))
    End Sub

    <Fact>
    Public Sub CallStatsCountEachUsersCallsByStatus()
        ' Admin gets 1 Unprocessed and 2 Completed, a total of 3; sue gets 1 FollowUp and 1
        ' Pending, a total of 2.
        For Each c In {Tuple.Create(1L, "Unprocessed"), Tuple.Create(1L, "Completed"), Tuple.Create(1L, "Completed"), Tuple.Create(sue, "FollowUp"), Tuple.Create(sue, "Pending")}
            LogCall(c.Item1, c.Item2)
        Next
        Ui.Run(Sub()
                   Dim f = LogCallTests.OpenFromMenu(Of FrmPhoneCallStats)("Calls", "PhoneMonitoringCallStats")
                   Dim rows = f.dgCall.Rows.Cast(Of UltraGridRow).Select(Function(r) String.Join(" ", {"UserName", "Unprocessed", "FollowUp", "Pending", "Completed", "Total"}.Select(Function(k) r.Cells(k).Value)))
                   Assert.Equal({"admin 1 0 0 2 3", "sue 0 1 1 0 2"}, rows)
                   ' That column of the stats view is present but hidden.
                   Assert.True(f.dgCall.DisplayLayout.Bands(0).Columns("vwAllUserStatsRow").Hidden)
               End Sub)
    End Sub

    <Fact>
    Public Sub GeneralSettingsSaveTheDefaultsWhichComeBackAndStartLogCalls()
        Dim enquiry As Long
        ' enquiry receives the new Sales id, later chosen as the default enquiry type.
        clsDatabaseFunctions.CallEnquiryTypeInsert("Sales", enquiry)
        Ui.Run(Sub()
                   Dim f = LogCallTests.OpenFromMenu(Of frmGeneralSetting)("Settings", "SettingsGeneral")
                   ' The settings form sits in a panel of the main menu, and FindForm on that
                   ' panel returns the menu.
                   Dim menu = CType(f.Parent.FindForm(), frmMainMenu)
                   f.cbxCompany.Value = us
                   ' Us Online comes before Us Trading although it was added second, so the list
                   ' is ordered by name.
                   Assert.Equal({"Us Online", "Us Trading"}, Cells(f.cbxTradingAs.Rows, "CompanyName"))
                   ' A name that is not in the list leaves no valid link, and the save is refused
                   ' with the label text.
                   f.cbxTradingAs.Text = "Nowhere"
                   LogCallTests.Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Please select TradeAs Company", f.lblErrorInfo.Text)
                   f.cbxTradingAs.Value = usOnline
                   f.cbxEnquiryType.Value = enquiry
                   f.cbxReferTo.Value = sue
                   LogCallTests.Click(f.uebMainMenu, "General", "GeneralSave")
                   Assert.Equal("Saved", f.lblErrorInfo.Text)
                   ' Opening Log Calls after the save shows the saved defaults in its boxes.
                   LogCallTests.Click(menu.exMainMenu, "Calls", "PhoneMonitoringLogCalls")
                   Dim l = menu.SplitContainer1.Panel2.Controls.OfType(Of frmPhoneMonitoringLogCalls)().Single()
                   Assert.Equal({"Us", "Us Online", "Sue", "Sales"}, {l.cbxCompanyName.Text, l.cbxTradingAs.Text, l.cbxReferTo.Text, l.cbxInquiryType.Text})
                   LogCallTests.Click(menu.exMainMenu, "Settings", "SettingsGeneral")
                   ' Reopening the settings fetches the form from the panel again, and it shows
                   ' the stored values.
                   f = menu.SplitContainer1.Panel2.Controls.OfType(Of frmGeneralSetting)().Single()
                   Assert.Equal({"Us", "Us Online", "Sue", "Sales"}, {f.cbxCompany.Text, f.cbxTradingAs.Text, f.cbxReferTo.Text, f.cbxEnquiryType.Text})
               End Sub)
        ' After Run, the stored default is the link between Us and Us Online; Dispose clears it
        ' for the next test.
        Assert.Equal(clsDatabaseFunctions.GetTradingAsLink(us, usOnline).CompanyTradeAsID, ClsAppData.DefaultCompanyTradeAsLinkID)
    End Sub

End Class

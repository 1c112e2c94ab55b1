Imports System.IO
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage

''' <summary>
''' Runs under xUnit, which builds a new instance for each test, so the constructor's setup is
''' repeated before every test.
''' </summary>
Public Class CompanyTests

    Public Sub New()
        Db.Fresh()
        ' The Sales department is added before every test because the contact dialogs below select
        ' it by its name, and a contact save relies on it.
        clsDatabaseFunctions.DepartmentInsert("SAL", "Sales", True)
    End Sub

    ''' <summary>Clicks an item of an explorer bar as the user does: its group's header, then the item.</summary>
    Private Shared Sub Click(ByVal bar As UltraExplorerBar, ByVal group As String, ByVal item As String)
        ' Items such as Insert, Update and Delete exist under several groups (Company, Addresses,
        ' Contacts), and only the item key is passed on, so the group is selected first.
        bar.Groups(group).Selected = True
        Ui.ClickItem(bar, item)
    End Sub

    ''' <summary>
    ''' Looks the item up by group and key in uebMainMenu and passes it, wrapped in ItemEventArgs,
    ''' with the handler name UltraExplorerBar1_ItemClick. The trading-as items are reached this way
    ''' instead of through Click.
    ''' </summary>
    Private Shared Sub ItemClick(ByVal f As frmCompanyEdit, ByVal group As String, ByVal item As String)
        Ui.Invoke(f, "UltraExplorerBar1_ItemClick", f.uebMainMenu, New ItemEventArgs(f.uebMainMenu.Groups(group).Items(item)))
    End Sub

    ''' <summary>
    ''' Fills code and name, then saves. Used for first saves and for edits alike; the second test
    ''' passes blank values on purpose to draw out the validation messages.
    ''' </summary>
    Private Shared Sub Code(ByVal f As frmCompanyEdit, ByVal strCode As String, ByVal strName As String)
        f.txtCode.Text = strCode
        f.txtName.Text = strName
        Click(f.uebMainMenu, "Company", "Save")
    End Sub

    ''' <summary>
    ''' Each query passed here must yield one value that CInt can convert. The tests use it for IDs
    ''' and for COUNT(*) results.
    ''' </summary>
    Private Shared Function Id(ByVal sql As String) As Integer
        Return CInt(Db.Scalar(sql))
    End Function

    <Fact>
    Public Sub CompanyViewShowsItsTypeInsertsSearchesAndMakesInactive()
        Dim acme As Integer
        clsDatabaseFunctions.CompanyInsert("ZEN", "Zenith Staff", "", True, "", "Employee", "", acme)
        ' The JC contact belongs to the employee company just inserted, so it is what the staff
        ' grid lists further down.
        clsDatabaseFunctions.ContactInsert("JC", "", "Jane", "Citizen", "", "", "", "", "", "", "", True, 1, acme, 1, New Byte() {})
        Ui.Run(Sub()
                   ' Each entry is a gCompanyType value and the type text the view should then
                   ' show. For example, "Customers|Customer" splits into "Customers" for the
                   ' global and "Customer" for the expected cmbTypes text. Opened this way, the
                   ' view also hides CompanySelect.
                   For Each t In {"Customers|Customer", "Suppliers|Supplier", "Employees|Employee"}
                       gCompanyType = t.Split("|"c)(0)
                       Dim v As New frmCompanyView(New Form)
                       v.Show()
                       Assert.Equal(t.Split("|"c)(1), v.cmbTypes.Text)
                       Assert.False(v.UltraExplorerBar1.Groups("Company").Items("CompanySelect").Visible)
                       v.Close()
                   Next
                   ' gCompanyType is left at Employees from the loop's last pass, so this view
                   ' opens on that type. The inserted company takes that type, and Zenith Staff is
                   ' listed beside it.
                   Dim f As New frmCompanyView(New Form)
                   f.Show()
                   ' Set up before the Insert click below that brings up the edit form. The form's
                   ' type combo is disabled, because the view has already fixed the type.
                   Ui.OnShown(Of frmCompanyEdit)(Sub(e)
                                                     Assert.False(e.cmbCoType.Enabled)
                                                     Code(e, "BOLT", "Bolt Supplies")
                                                     Click(e.uebMainMenu, "Company", "Exit")
                                                 End Sub)
                   Click(f.UltraExplorerBar1, "Company", "Insert")
                   Assert.Equal("Bolt Supplies", f.dg.Rows(0).Cells(2).Value)
                   ' The type is read back from the database to show that the insert took the
                   ' view's type and not one chosen in the edit form.
                   Assert.Equal(3, Id("SELECT CompanyTypeID FROM xCompanies WHERE CompanyCode = 'BOLT'"))
                   ' A contact of another company, opened from Staff, stays with that company when saved.
                   CType(f.dg, DataGridView).CurrentCell = CType(f.dg, DataGridView).Rows(1).Cells(1)
                   ' With Bolt Supplies asserted at row 0, row 1 is the only other company, Zenith
                   ' Staff. Its staff grid therefore holds just the JC contact.
                   f.dgEmployee.ActiveRow = f.dgEmployee.Rows(0)
                   ' Set up before the double-click that opens the contact for editing; only the
                   ' position changes, so the saved row can be found by it.
                   Ui.SaveDialog(Of frmContactEdit)(Sub(c) c.txtPosition.Text = "Buyer")
                   Ui.Invoke(f, "dgEmployee_DoubleClick", f.dgEmployee, EventArgs.Empty)
                   Assert.Equal({"Jane"}, Ui.Column(f.dgEmployee.Rows, 1))
                   ' Reading CompanyID by the new position proves the saved row is the edited
                   ' contact, and that saving from the staff grid left its company as it was.
                   Assert.Equal(acme, Id("SELECT CompanyID FROM xContacts WHERE ContactPosition = 'Buyer'"))

                   ' "Nut" matches neither company, so the grid empties. "bolt" then finds Bolt
                   ' Supplies despite the different case, and finds only it.
                   f.txtName.Text = "Nut"
                   f.btnSearch.PerformClick()
                   Assert.Equal(0, f.dg.Rows.Count)
                   f.txtName.Text = "bolt"
                   f.btnSearch.PerformClick()
                   Assert.Equal(1, f.dg.Rows.Count)

                   ' After the search, row 0 is Bolt Supplies. The edit keeps the code BOLT, so
                   ' the save is an update of this company, not a second one.
                   f.dg.ActiveRow = f.dg.Rows(0)
                   Ui.OnShown(Of frmCompanyEdit)(Sub(e)
                                                     Code(e, "BOLT", "Bolt Traders")
                                                     e.Close()
                                                 End Sub)
                   Click(f.UltraExplorerBar1, "Company", "Update")
                   Assert.Equal("Bolt Traders", f.dg.Rows(0).Cells(2).Value)
                   f.dg.ActiveRow = f.dg.Rows(0)
                   ' Delete asks to confirm, so OK is queued before the click so that the delete
                   ' goes ahead.
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Click(f.UltraExplorerBar1, "Company", "Delete")
                   Assert.Equal(0, f.dg.Rows.Count)
                   ' The row is gone from the grid but still found in xCompanies. Delete therefore
                   ' marks the company inactive rather than removing it.
                   Assert.False(CBool(Db.Scalar("SELECT CompanyIsActive FROM xCompanies WHERE CompanyCode = 'BOLT'")))
               End Sub)
    End Sub

    <Fact>
    Public Sub CompanyEditAddsUpdatesAndDeletesAddressesContactsAndTradingAs()
        Ui.Run(Sub()
                   ' gCompanyID 0 with Create mode makes the form add a new company;
                   ' gCompanyTypeID sets the type it is stored with.
                   gCompanyID = 0
                   gCompanyTypeID = 2
                   Dim f As New frmCompanyEdit(frmCompanyEdit.FormMode.Create)
                   f.Show()
                   f.txtCode.Focus()
                   Assert.True(f.txtCode.Focused)
                   ' Three saves. The first, with both fields blank, reports only the code
                   ' message. The second reports only the name message. The third saves. The exact
                   ' two-element list shows that validation stops at the first blank field and
                   ' that the final save shows no message.
                   Code(f, "", "")
                   Code(f, "ACME", "")
                   Code(f, "ACME", "Acme Pty")
                   Assert.Equal({"Company code can not be blank.", "Company name can not be blank."}, Ui.Messages)
                   ' After the save, the form has put the new company's ID into gCompanyID, so
                   ' later child records attach to it.
                   Dim intID As Integer = Id("SELECT CompanyID FROM xCompanies WHERE CompanyCode = 'ACME'")
                   Assert.Equal(intID, gCompanyID)
                   ' Saved again, the new company is updated rather than refused as a duplicate of itself.
                   f.txtNote.Text = "Head office"
                   Click(f.uebMainMenu, "Company", "Save")
                   Assert.Equal("Head office", Db.Scalar("SELECT CompanyNote FROM xCompanies WHERE CompanyID = " & intID))

                   ' OnLostFocus is raised after the suburb and postcode are typed, as leaving
                   ' each combo would, so the typed values are taken up before the dialog saves.
                   Ui.SaveDialog(Of frmAddressEdit)(Sub(a)
                                                        a.cmbAddressTypes.Text = "Postal"
                                                        a.txtLine1.Text = "1 Hay St"
                                                        a.cmbSuburbs.Text = "Subiaco"
                                                        Ui.Invoke(a.cmbSuburbs, "OnLostFocus", EventArgs.Empty)
                                                        a.cmbPostcode.Text = "6008"
                                                        Ui.Invoke(a.cmbPostcode, "OnLostFocus", EventArgs.Empty)
                                                    End Sub)
                   ' Cell 2 of the address grid holds the first address line.
                   Click(f.uebMainMenu, "Addresses", "Insert")
                   Assert.Equal("1 Hay St", f.dgAddresses.Rows(0).Cells(2).Value)
                   f.dgAddresses.ActiveRow = f.dgAddresses.Rows(0)
                   Ui.SaveDialog(Of frmAddressEdit)(Sub(a) a.txtLine1.Text = "2 Hay St")
                   Click(f.uebMainMenu, "Addresses", "Update")
                   Assert.Equal({"Postal", "2 Hay St", "", "Subiaco", "6008", "W.A.", "Australia"},
                                Enumerable.Range(1, 7).Select(Function(i) CStr(f.dgAddresses.Rows(0).Cells(i).Value)))

                   Ui.SaveDialog(Of frmContactEdit)(Sub(c)
                                                        c.cmbSalutation.Text = "Ms"
                                                        c.txtCode.Text = "JC"
                                                        c.txtFirstName.Text = "Jane"
                                                        c.txtLastName.Text = "Citizen"
                                                        c.cmbDepartment.Text = "Sales"
                                                    End Sub)
                   ' Cell 4 of the contact grid holds the first name.
                   Click(f.uebMainMenu, "Contacts", "Insert")
                   Assert.Equal("Jane", f.dgContacts.Rows(0).Cells(4).Value)
                   f.dgContacts.ActiveRow = f.dgContacts.Rows(0)
                   Ui.SaveDialog(Of frmContactEdit)(Sub(c) c.txtFirstName.Text = "Janet")
                   Click(f.uebMainMenu, "Contacts", "Update")
                   ' Cells 1, 3, 4 and 5 are code, salutation, first name and last name; cell 2 is
                   ' not compared.
                   Assert.Equal({"JC", "Ms", "Janet", "Citizen"}, {1, 3, 4, 5}.Select(Function(i) CStr(f.dgContacts.Rows(0).Cells(i).Value)))

                   ' The trading-as dialog opens with its type combo on TradingAs. It is closed
                   ' directly after saving, instead of through Exit.
                   Ui.OnShown(Of frmCompanyEdit)(Sub(t)
                                                     Assert.Equal("TradingAs", t.cmbCoType.Text)
                                                     Code(t, "ACMEW", "Acme Widgets")
                                                     t.Close()
                                                 End Sub)
                   ' The trading-as dialog is a frmCompanyEdit too: this one hides, so that only the dialog answers.
                   f.Hide()
                   ' The trading-as items are raised through ItemClick rather than Click.
                   ItemClick(f, "TradingAs", "TradingAsInsert")
                   ' The trading-as grid is read by its CompanyName column key, not by position.
                   Assert.Equal("Acme Widgets", f.dgTradingAs.Rows(0).Cells("CompanyName").Value)
                   f.dgTradingAs.ActiveRow = f.dgTradingAs.Rows(0)
                   Ui.OnShown(Of frmCompanyEdit)(Sub(t)
                                                     Code(t, "ACMEW", "Acme Gadgets")
                                                     t.Close()
                                                 End Sub)
                   ItemClick(f, "TradingAs", "TradingAsUpdate")
                   ' The main form is shown again only after both trading-as dialogs have closed.
                   f.Show()
                   Assert.Equal("Acme Gadgets", f.dgTradingAs.Rows(0).Cells("CompanyName").Value)
                   ' Renaming the trading-as company left the head company's own name unchanged,
                   ' although both are saved through the same form class.
                   Assert.Equal("Acme Pty", Db.Scalar("SELECT CompanyName FROM xCompanies WHERE CompanyID = " & intID))

                   ' Each grid's single row is made active before its group's Delete. No
                   ' confirmation is queued for these deletes, and all three grids end empty.
                   f.dgAddresses.ActiveRow = f.dgAddresses.Rows(0)
                   Click(f.uebMainMenu, "Addresses", "Delete")
                   f.dgContacts.ActiveRow = f.dgContacts.Rows(0)
                   Click(f.uebMainMenu, "Contacts", "Delete")
                   f.dgTradingAs.ActiveRow = f.dgTradingAs.Rows(0)
                   Click(f.uebMainMenu, "TradingAs", "Delete")
                   Assert.Equal(0, f.dgAddresses.Rows.Count + f.dgContacts.Rows.Count + f.dgTradingAs.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressRefusesEmptyFieldsAndAddsTypedAndDialogLookups()
        Dim intID As Integer
        clsDatabaseFunctions.CompanyInsert("ACME", "Acme Pty", "", True, "", "Customer", "", intID)
        Ui.Run(Sub()
                   ' A new address is attached to gCompanyID; gAddressID 0 and the 0 argument open
                   ' the form for a new address.
                   gCompanyID = intID
                   gAddressID = 0
                   Dim a As New frmAddressEdit(0)
                   a.Show()
                   Assert.Equal("W.A.", a.cmbStates.Text)
                   Assert.Equal("Australia", a.cmbCountries.Text)
                   ' Saving with the type, line and suburb empty shows the error label and writes
                   ' no address row.
                   a.btnSaveExit.PerformClick()
                   Assert.True(a.lblErrorInfo.Visible)
                   Assert.Equal(0, Id("SELECT COUNT(*) FROM xAddresses"))

                   a.cmbAddressTypes.Text = "Physical"
                   a.cmbSuburbs.Text = "Subiaco"
                   Ui.Invoke(a.cmbSuburbs, "OnLostFocus", EventArgs.Empty)
                   a.cmbStates.Text = ""
                   ' A state name not in xState, once its combo loses focus, is added to the table
                   ' and stays as the combo's text. The count of 1 shows it was added once.
                   a.cmbStates.Text = "Jervis Bay"
                   Ui.Invoke(a.cmbStates, "OnLostFocus", EventArgs.Empty)
                   Assert.Equal(1, Id("SELECT COUNT(*) FROM xState WHERE StateName = 'Jervis Bay'"))
                   Assert.Equal("Jervis Bay", a.cmbStates.Text)
                   ' Each dot button opens its edit dialog. What that dialog saves becomes the
                   ' address form's value, replacing what was typed.
                   Ui.SaveDialog(Of frmPostcodeEdit)(Sub(d) d.txtPostcode.Text = "2540")
                   a.btnPostcodes.PerformClick()
                   ' A country without a code is refused with a message. The same button is then
                   ' pressed again with a code, and that attempt is accepted.
                   Ui.SaveDialog(Of frmCountryEdit)(Sub(d) d.txtCountry.Text = "New Zealand")
                   a.btnCountries.PerformClick()
                   Assert.Equal("Country code is empty.", Ui.Messages.Last())
                   Ui.SaveDialog(Of frmCountryEdit)(Sub(d)
                                                        d.txtCountry.Text = "New Zealand"
                                                        d.txtCode.Text = "NZ"
                                                    End Sub)
                   a.btnCountries.PerformClick()
                   Ui.Invoke(a.cmbCountries, "OnLostFocus", EventArgs.Empty)
                   Ui.SaveDialog(Of frmSuburbEdit)(Sub(d) d.txtSuburb.Text = "Hyams Beach")
                   a.btnSuburbs.PerformClick()
                   Ui.SaveDialog(Of frmStateEdit)(Sub(d) d.txtState.Text = "N.S.W.")
                   a.btnState.PerformClick()
                   a.btnSaveExit.PerformClick()
                   ' The joined row shows the dialog values winning. Hyams Beach replaced the
                   ' typed Subiaco, and N.S.W. replaced Jervis Bay. The postcode and country come
                   ' from their dialogs as well. The || operator joins the five names into one
                   ' string.
                   Assert.Equal("Physical|Hyams Beach|2540|N.S.W.|New Zealand", Db.Scalar("SELECT t.AddressTypeName || '|' || s.SuburbName || '|' || p.PostcodeNumber || '|' || " & _
                       "st.StateName || '|' || c.CountryName FROM xAddresses a JOIN xAddressTypes t ON t.AddressTypeID = a.AddressTypeID JOIN xSuburb s ON s.SuburbID = a.SuburbID " & _
                       "JOIN xPostcode p ON p.PostcodeID = a.PostcodeID JOIN xState st ON st.StateID = a.StateID JOIN xCountry c ON c.CountryID = a.CountryID WHERE a.CompanyID = " & intID))
                   ' The state added through its dialog exists exactly once.
                   Assert.Equal(1, Id("SELECT COUNT(*) FROM xState WHERE StateName = 'N.S.W.'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactRefusesEmptyNameAndADuplicateCodeAndClearsItsPicture()
        Dim intID As Integer
        clsDatabaseFunctions.CompanyInsert("ACME", "Acme Pty", "", True, "", "Customer", "", intID)
        Ui.Run(Sub()
                   gCompanyID = intID
                   ' Each pass resets gContactID and gContactPicture so the form starts as a new
                   ' contact. Tab 1 stays hidden until the first successful save. The last name is
                   ' set to the code so that the two contacts differ.
                   For Each strCode In {"C1", "C2"}
                       gContactID = 0
                       gContactPicture = Nothing
                       Dim f As New frmContactEdit(frmContactEdit.FormMode.Create)
                       f.Show()
                       Assert.False(f.UltraTabControl1.Tabs(1).Visible)
                       f.cmbSalutation.Text = "Mr"
                       f.cmbDepartment.Text = "Sales"
                       f.txtCode.Text = strCode
                       f.txtFirstName.Text = "John"
                       ' The first save lacks a last name and is refused with the error label; the
                       ' second save succeeds and reveals tab 1.
                       f.btnSaveExit.PerformClick()
                       Assert.True(f.lblErrorInfo.Visible)
                       f.txtLastName.Text = strCode
                       f.btnSaveExit.PerformClick()
                       Assert.Equal("Contact Saved", f.lblMsg.Text)
                       Assert.True(f.UltraTabControl1.Tabs(1).Visible)
                       f.Close()
                   Next
                   Assert.Equal(2, Id("SELECT COUNT(*) FROM xContacts WHERE CompanyID = " & intID))

                   ' Editing C2 to take C1's code is refused with a message. The count shows that
                   ' C1 was not written a second time.
                   gContactID = Id("SELECT ContactID FROM xContacts WHERE ContactCode = 'C2'")
                   Dim e As New frmContactEdit(frmContactEdit.FormMode.Edit)
                   e.Show()
                   e.txtCode.Text = "C1"
                   e.btnSaveExit.PerformClick()
                   Assert.Equal("Duplicate Contact Code! Try again!", Ui.Messages.Last())
                   Assert.Equal(1, Id("SELECT COUNT(*) FROM xContacts WHERE ContactCode = 'C1'"))

                   ' The stored picture is set to NULL before clearing, so the length read
                   ' afterwards can only come from what the clear wrote.
                   Dbx("UPDATE xContacts SET ContactPicture = NULL WHERE ContactID = " & gContactID)
                   e.UltraTabControl1.SelectedTab = e.UltraTabControl1.Tabs(2)
                   e.btnClearPicture.PerformClick()
                   Assert.NotNull(e.pbPicture.Image)
                   ' After the clear, the picture box shows an image, and the stored bytes are as
                   ' long as the cross.jpg file in the working directory. Clearing therefore
                   ' stores that image and not NULL.
                   Assert.Equal(New FileInfo("cross.jpg").Length,
                                CLng(Db.Scalar("SELECT LENGTH(ContactPicture) FROM xContacts WHERE ContactID = " & gContactID)))
               End Sub)
    End Sub

    Private Shared Sub Dbx(ByVal sql As String)
        ' Runs a statement that returns no rows through SQLHelper on Db.Cnx.
        SQLHelper.ExecuteNonQuery(Db.Cnx, CommandType.Text, sql, Nothing)
    End Sub

    <Fact>
    Public Sub ContactAttachmentsAreAddedUpdatedAndDeletedWithTheirFile()
        Dim intID As Integer
        clsDatabaseFunctions.CompanyInsert("ACME", "Acme Pty", "", True, "", "Customer", "", intID)
        clsDatabaseFunctions.ContactInsert("JC", "", "Jane", "Citizen", "", "", "", "", "", "", "", True, 1, intID, 1, New Byte() {})
        clsDatabaseFunctions.AttachmentTypeInsert("Letter")
        ' Two temporary files serve as attachments. files(1) is removed by the delete below;
        ' files(0) is removed at the end.
        Dim files = {Path.GetTempFileName(), Path.GetTempFileName()}
        Ui.Run(Sub()
                   gCompanyID = intID
                   gContactID = Id("SELECT ContactID FROM xContacts")
                   Dim f As New frmContactEdit(frmContactEdit.FormMode.Edit)
                   f.Show()
                   f.UltraTabControl1.SelectedTab = f.UltraTabControl1.Tabs(1)
                   Dim shown As New List(Of String)
                   ' shown gathers one entry per dialog. The first is whether an empty save shows
                   ' the error label. The second is the file name an existing attachment opens
                   ' with. The third is the empty name of a new one.
                   Ui.SaveDialog(Of frmAttachmentEdit)(Sub(a)
                                                           a.btnSaveExit.PerformClick()
                                                           shown.Add(a.lblErrorInfo.Visible.ToString)
                                                           a.cmbAttachmentType.Text = "Letter"
                                                           a.txtFileName.Text = files(0)
                                                       End Sub)
                   f.btnAdd.PerformClick()
                   f.dgAttachments.ActiveRow = f.dgAttachments.Rows(0)
                   Ui.SaveDialog(Of frmAttachmentEdit)(Sub(a)
                                                           shown.Add(a.txtFileName.Text)
                                                           a.txtFileName.Text = files(1)
                                                       End Sub)
                   ' The update swaps the first attachment's file for files(1). The second add
                   ' then reuses files(0), leaving one attachment for each file.
                   f.btnUpdate.PerformClick()
                   Ui.SaveDialog(Of frmAttachmentEdit)(Sub(a)
                                                           shown.Add(a.txtFileName.Text)
                                                           a.cmbAttachmentType.Text = "Letter"
                                                           a.txtFileName.Text = files(0)
                                                       End Sub)
                   f.btnAdd.PerformClick()
                   Assert.Equal({"True", files(0), ""}, shown)
                   Assert.Equal(2, Id("SELECT COUNT(*) FROM xAttachment WHERE AttachmentForeignID = " & gContactID))
                   ' Both lists are sorted before comparing, so the grid's row order does not
                   ' matter.
                   Assert.Equal(files.OrderBy(Function(x) x), Ui.Column(f.dgAttachments.Rows, 1).OrderBy(Function(x) x))

                   f.dgAttachments.ActiveRow = f.dgAttachments.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells(1).Value) = files(1))
                   f.btnDelete.PerformClick()
                   ' Deleting the attachment removed its file from disk as well as its row from
                   ' the grid.
                   Assert.False(File.Exists(files(1)))
                   Assert.Equal(files(0), f.dgAttachments.Rows(0).Cells(1).Value)
                   Assert.Equal(1, f.dgAttachments.Rows.Count)
               End Sub)
        File.Delete(files(0))
    End Sub

    <Fact>
    Public Sub LogCallsPicksACustomerAndQuickAddsAnUnknownOneRefusingAnUnknownType()
        Ui.Run(Sub()
                   Dim lc As New frmPhoneMonitoringLogCalls(New Form)
                   lc.Show()
                   ' A company inserted in the picker, with a contact, and then selected.
                   Ui.OnShown(Of frmCompanyView)(Sub(v)
                                                     Ui.OnShown(Of frmCompanyEdit)(Sub(e)
                                                                                       e.cmbCoType.Text = "Customer"
                                                                                       Code(e, "GAM", "Gamma Glass")
                                                                                       ' The contact's company is found by a query with no
                                                                                       ' WHERE clause. That works because Gamma Glass is
                                                                                       ' the only company this test has created.
                                                                                       clsDatabaseFunctions.ContactInsert("GG1", "", "Gina", "Glass", "", "", "", "", "", "", "", True, 1, Id("SELECT CompanyID FROM xCompanies"), 1, New Byte() {})
                                                                                       Click(e.uebMainMenu, "Company", "Exit")
                                                                                   End Sub)
                                                     Click(v.UltraExplorerBar1, "Company", "Insert")
                                                     v.dg.ActiveRow = v.dg.Rows(0)
                                                     Click(v.UltraExplorerBar1, "Company", "Select")
                                                 End Sub)
                   lc.btnNewCustomerCompany.PerformClick()
                   Assert.Equal("Gamma Glass", lc.cbxCustomerCompany.Text)
                   Assert.Equal("Gina", lc.cbxCustomerContactName.Rows(0).Cells("ContactFirstName").Value)

                   Dim refused As Boolean
                   ' The type Wholesaler is unknown, so the first save is refused. The dialog
                   ' stays visible and only one company exists. The type is then changed to
                   ' Customer. No company name is typed in the dialog; it comes from the text left
                   ' in the customer combo.
                   Ui.SaveDialog(Of frmQuickAddCustomer)(Sub(f)
                                                             f.cmbCoType.Text = "Wholesaler"
                                                             f.txtCode.Text = "BOB"
                                                             f.cmbSalutation.Text = "Mr"
                                                             f.txtContactCode.Text = "BOB1"
                                                             f.txtFirstName.Text = "Bob"
                                                             f.txtLastName.Text = "Brown"
                                                             f.cmbDepartment.Text = "Sales"
                                                             f.btnSaveExit.PerformClick()
                                                             refused = f.Visible AndAlso Id("SELECT COUNT(*) FROM xCompanies") = 1
                                                             f.cmbCoType.Text = "Customer"
                                                         End Sub)
                   ' Clearing before setting the text makes the combo take Bob's Shop as a new
                   ' entry. Leaving it then offers to create the unknown customer.
                   lc.cbxCustomerCompany.Text = ""
                   lc.cbxCustomerCompany.Text = "Bob's Shop"
                   Ui.Invoke(lc.cbxCustomerCompany, "OnLeave", EventArgs.Empty)
                   Assert.True(refused)
                   Assert.Contains("Customer not exist! Do you want to create now?", Ui.Messages)
                   Assert.Equal(gCompanyID, CInt(lc.cbxCustomerCompany.Value))
                   Assert.Equal("Bob", lc.cbxCustomerContactName.Text)
                   ' The apostrophe is doubled for the SQL literal. The query ties the new
                   ' company, with CompanyTypeID 2 as set up in the dialog, to the BOB1 contact.
                   Assert.Equal(gCompanyID, Id("SELECT c.CompanyID FROM xCompanies c JOIN xContacts k ON k.CompanyID = c.CompanyID " & _
                                               "WHERE c.CompanyName = 'Bob''s Shop' AND c.CompanyTypeID = 2 AND k.ContactCode = 'BOB1'"))
               End Sub)
    End Sub

End Class

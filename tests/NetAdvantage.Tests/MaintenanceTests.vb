Imports NetAdvantage

''' <summary>
''' Each test drives one lookup-table maintenance view through insert, search and update, and
''' sometimes delete or a refused save. It then checks that another form's combo lists the changed
''' values.
''' </summary>
Public Class MaintenanceTests

    Public Sub New()
        Db.Fresh()
    End Sub

    <Fact>
    Public Sub AddressTypesAddSearchAndEditAndShowInTheAddressForm()
        Ui.Run(Sub()
                   ' The view is opened through the main menu's Maintenance group, so it is hosted
                   ' in the main window; the size check below relies on this.
                   Dim v = LogCallTests.OpenFromMenu(Of frmAddressTypeView)("Maintenance", "Address Type")
                   ' Each SaveDialog is set up just before the click that opens the edit form, and
                   ' its lambda sets the value the new row should hold.
                   Ui.SaveDialog(Of frmAddressTypeEdit)(Sub(f) f.txtAddressType.Text = "Delivery")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmAddressTypeEdit)(Sub(f) f.txtAddressType.Text = "Billing")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' Postal and Physical already exist in a fresh database, so the two inserts
                   ' follow them in insert order.
                   Assert.Equal({"Postal", "Physical", "Delivery", "Billing"}, Ui.Column(v.dg.Rows, 1))
                   ' Lower-case "billing" must still find "Billing", so the search ignores case.
                   v.txtType.Text = "billing"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Billing"}, Ui.Column(v.dg.Rows, 1))
                   ' The view hosted in the main window stays in place.
                   Assert.Equal(v.Parent.ClientSize, v.Size)
                   ' Rows(0) of the filtered grid is Billing. After Update the grid shows all four
                   ' types again, with the search box cleared.
                   v.dg.ActiveRow = v.dg.Rows(0)
                   v.txtType.Text = ""
                   ' &= appends to the loaded text, so the edit form must open with "Billing"
                   ' filled in for the result to be "Billing Office".
                   Ui.SaveDialog(Of frmAddressTypeEdit)(Sub(f) f.txtAddressType.Text &= " Office")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal({"Postal", "Physical", "Delivery", "Billing Office"}, Ui.Column(v.dg.Rows, 1))

                   ' A new address form must list the same four types, including the renamed one,
                   ' in its combo.
                   Dim a As New frmAddressEdit(0)
                   a.Show()
                   Assert.Equal({"Postal", "Physical", "Delivery", "Billing Office"}, Ui.Column(a.cmbAddressTypes.Rows, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachmentTypesAddSearchEditAndDeactivate()
        Ui.Run(Sub()
                   ' Built with a plain new Form rather than opened from the menu.
                   Dim v As New frmAttachmentTypeView(New Form)
                   v.Show()
                   Ui.SaveDialog(Of frmAttachmentTypeEdit)(Sub(f) f.txtName.Text = "Contract")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmAttachmentTypeEdit)(Sub(f) f.txtName.Text = "Invoice")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' A fresh database has no attachment types, so only the two inserts are listed.
                   Assert.Equal({"Contract", "Invoice"}, Ui.Column(v.dg.Rows, 1))
                   v.txtType.Text = "Invoice"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Invoice"}, Ui.Column(v.dg.Rows, 1))
                   v.txtType.Text = ""
                   ' Rows(0) of the still-filtered grid is Invoice, so Update renames Invoice.
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.SaveDialog(Of frmAttachmentTypeEdit)(Sub(f) f.txtName.Text = "Tax Invoice")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal({"Contract", "Tax Invoice"}, Ui.Column(v.dg.Rows, 1))
                   ' The grid is unfiltered after the update, so Rows(0) is now Contract. After
                   ' Delete, with the queued OK, it no longer appears.
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.ClickItem(v.UltraExplorerBar1, "Delete")
                   Assert.Equal({"Tax Invoice"}, Ui.Column(v.dg.Rows, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub CompanyTypesAddSearchAndEditAndShowInTheCompanyFormAndAnEmptyNameIsRefused()
        Ui.Run(Sub()
                   Dim v As New frmCompanyTypeView(New Form)
                   v.Show()
                   Dim refused As Boolean
                   ' The first Save and Exit, with the name still empty, must keep the form open
                   ' with lblErrorInfo visible; only then is Partner filled in.
                   Ui.SaveDialog(Of frmCompanyTypeEdit)(Sub(f)
                                                            f.btnSaveExit.PerformClick()
                                                            refused = f.Visible AndAlso f.lblErrorInfo.Visible
                                                            f.txtCompanyType.Text = "Partner"
                                                        End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmCompanyTypeEdit)(Sub(f) f.txtCompanyType.Text = "Agent")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Assert.True(refused)
                   ' Customer, Employee and Supplier exist from the start, and the refused save
                   ' added no row.
                   Assert.Equal({"Customer", "Employee", "Supplier", "Partner", "Agent"}, Ui.Column(v.dg.Rows, 1))
                   v.txtType.Text = "Partner"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Partner"}, Ui.Column(v.dg.Rows, 1))
                   v.dg.ActiveRow = v.dg.Rows(0)
                   v.txtType.Text = ""
                   Dim loaded As String = ""
                   ' loaded captures what the edit form shows when it opens, so the assertion
                   ' proves that Update loads the active row, Partner.
                   Ui.SaveDialog(Of frmCompanyTypeEdit)(Sub(f)
                                                            loaded = f.txtCompanyType.Text
                                                            f.txtCompanyType.Text = "Reseller"
                                                        End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal("Partner", loaded)
                   Assert.Equal({"Customer", "Employee", "Supplier", "Reseller", "Agent"}, Ui.Column(v.dg.Rows, 1))

                   ' The company form's type combo must pick up both the renamed type and the new
                   ' one.
                   Dim c As New frmCompanyEdit(frmCompanyEdit.FormMode.Create)
                   c.Show()
                   Assert.Contains("Reseller", Ui.Column(c.cmbCoType.Rows, 1))
                   Assert.Contains("Agent", Ui.Column(c.cmbCoType.Rows, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrivilegesAddSearchAndEditAndShowInTheUserFormAndAnEmptyFieldIsRefused()
        Ui.Run(Sub()
                   ' In the main window, which fills the screen, the Search button is not hidden by the right-hand panel.
                   Dim v = LogCallTests.OpenFromMenu(Of frmPrivilegeView)("Maintenance", "Privileges")
                   Dim panel = v.SplitContainer1.Panel1
                   ' The point 5,5 inside btnSearch, in screen coordinates, must fall within
                   ' Panel1's client area.
                   Assert.True(panel.RectangleToScreen(panel.ClientRectangle).Contains(v.btnSearch.PointToScreen(New Drawing.Point(5, 5))))
                   Dim refused As Boolean
                   Ui.SaveDialog(Of frmPrivilegeEdit)(Sub(f)
                                                          ' A number without a description must be refused.
                                                          f.txtNumber.Text = "4"
                                                          f.btnSaveExit.PerformClick()
                                                          refused = f.Visible AndAlso f.lblErrorInfo.Visible
                                                          f.txtDescription.Text = "Auditor"
                                                      End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmPrivilegeEdit)(Sub(f)
                                                          f.txtNumber.Text = "2"
                                                          f.txtDescription.Text = "Front Desk"
                                                      End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Assert.True(refused)
                   ' Column 2 holds the description and column 1 the number; three privileges
                   ' exist from the start.
                   Assert.Equal({"Administrator", "General User", "Guest User", "Auditor", "Front Desk"}, Ui.Column(v.dg.Rows, 2))
                   v.txtPrivileges.Text = "Auditor"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Auditor"}, Ui.Column(v.dg.Rows, 2))
                   v.dg.ActiveRow = v.dg.Rows(0)
                   v.txtPrivileges.Text = ""
                   Ui.SaveDialog(Of frmPrivilegeEdit)(Sub(f)
                                                          f.txtNumber.Text = "6"
                                                          f.txtDescription.Text = "Senior Auditor"
                                                      End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   ' Columns 1 and 2 are read and the fourth value of each is taken, so Auditor's
                   ' row must now show number 6 and description Senior Auditor.
                   Assert.Equal({"6", "Senior Auditor"}, {1, 2}.Select(Function(i) Ui.Column(v.dg.Rows, i)(3)))

                   gUserID = 0
                   Dim u As New frmUserEdit(frmUserEdit.FormMode.Create)
                   u.Show()
                   ' The user form's privilege combo must show the renamed privilege in its old
                   ' place.
                   Assert.Equal({"Administrator", "General User", "Guest User", "Senior Auditor", "Front Desk"}, Ui.Column(u.cmbUserPrivilege.Rows, 2))
                   ' A user of the new privilege has the rights of its Number: 2, a general user's.
                   clsDatabaseFunctions.UserInsert("desk", "d", True, CInt(Db.Scalar("SELECT PrivilegeID FROM xPrivileges WHERE PrivilegeLevel = 2 AND PrivilegeID > 3")), "Front", "Desk", "d@localhost")
                   ' CurrentUser is set before frmMainMenu is created, as in MainWindowTests.Open.
                   CurrentUser = clsDatabaseFunctions.GetXUser(CInt(Db.Scalar("SELECT UserID FROM xUsers WHERE UserName = 'desk'")))
                   Dim m As New frmMainMenu
                   m.Show()
                   ' These are the same six groups the general user sees in the logout test.
                   Assert.Equal({"Reports", "Contacts", "Messages", "Calls", "MyAccount", "Settings"},
                                m.exMainMenu.Groups.Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup)().Where(Function(g) g.Visible).Select(Function(g) g.Key))
               End Sub)
    End Sub

    <Fact>
    Public Sub DepartmentsAddSearchEditAndDeactivateAndShowInTheContactForm()
        Ui.Run(Sub()
                   Dim v As New frmDepartmentView(New Form)
                   v.Show()
                   Ui.SaveDialog(Of frmDepartmentEdit)(Sub(f)
                                                           f.txtDepartmentCode.Text = "ACC"
                                                           f.txtDepartmentName.Text = "Accounts"
                                                       End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmDepartmentEdit)(Sub(f)
                                                           f.txtDepartmentCode.Text = "SAL"
                                                           f.txtDepartmentName.Text = "Sales"
                                                       End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' Column 2 holds the name; a fresh database has no departments.
                   Assert.Equal({"Accounts", "Sales"}, Ui.Column(v.dg.Rows, 2))
                   ' This search is by code, so "SAL" finds Sales.
                   v.txtDepartmentCode.Text = "SAL"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Sales"}, Ui.Column(v.dg.Rows, 2))
                   v.txtDepartmentCode.Text = ""
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.SaveDialog(Of frmDepartmentEdit)(Sub(f) f.txtDepartmentName.Text = "Sales and Marketing")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal({"Accounts", "Sales and Marketing"}, Ui.Column(v.dg.Rows, 2))
                   ' The grid is unfiltered after the update, so Rows(0) is Accounts. After
                   ' Delete, with the queued OK, it is gone from the list.
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.Answers.Enqueue(DialogResult.OK)
                   Ui.ClickItem(v.UltraExplorerBar1, "Delete")
                   Assert.Equal({"Sales and Marketing"}, Ui.Column(v.dg.Rows, 2))

                   ' Both IDs are cleared before the contact form opens in Create mode, and its
                   ' department combo must then leave out the removed Accounts.
                   gCompanyID = 0
                   gContactID = 0
                   Dim c As New frmContactEdit(frmContactEdit.FormMode.Create)
                   c.Show()
                   Assert.Equal({"Sales and Marketing"}, Ui.Column(c.cmbDepartment.Rows, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ADepartmentCodeTakenOrAnEmptyFieldIsRefused()
        ' Accounts with code ACC exists before the view opens, so the code typed below has
        ' something to collide with.
        clsDatabaseFunctions.DepartmentInsert("ACC", "Accounts", True)
        Ui.Run(Sub()
                   Dim v As New frmDepartmentView(New Form)
                   v.Show()
                   Ui.SaveDialog(Of frmDepartmentEdit)(Sub(f)
                                                           ' The first Save and Exit has the name empty and is
                                                           ' refused. The Save that follows, with the name
                                                           ' filled in, is refused because "acc" matches "ACC".
                                                           f.txtDepartmentCode.Text = "acc"
                                                           f.btnSaveExit.PerformClick()
                                                           f.txtDepartmentName.Text = "Accounting"
                                                       End Sub)
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' Both refusals appear in this order, and the grid still holds only the
                   ' original Accounts row.
                   Assert.Equal({"Please fill in the fields.", "Department Code already existed!"}, Ui.Messages)
                   Assert.Equal({"Accounts"}, Ui.Column(v.dg.Rows, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub SalutationsAddSearchAndEditAndShowInTheContactForm()
        Ui.Run(Sub()
                   Dim v As New frmSalutationView(New Form)
                   v.Show()
                   Ui.SaveDialog(Of frmSalutationEdit)(Sub(f) f.txtSalutation.Text = "Dr")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   Ui.SaveDialog(Of frmSalutationEdit)(Sub(f) f.txtSalutation.Text = "Prof")
                   Ui.ClickItem(v.UltraExplorerBar1, "Insert")
                   ' Mr, Mrs, Miss and Ms exist from the start, and the inserts follow them.
                   Assert.Equal({"Mr", "Mrs", "Miss", "Ms", "Dr", "Prof"}, Ui.Column(v.dg.Rows, 1))
                   v.txtSalutation.Text = "Prof"
                   v.btnSearch.PerformClick()
                   Assert.Equal({"Prof"}, Ui.Column(v.dg.Rows, 1))
                   v.txtSalutation.Text = ""
                   v.dg.ActiveRow = v.dg.Rows(0)
                   Ui.SaveDialog(Of frmSalutationEdit)(Sub(f) f.txtSalutation.Text = "Professor")
                   Ui.ClickItem(v.UltraExplorerBar1, "Update")
                   Assert.Equal({"Mr", "Mrs", "Miss", "Ms", "Dr", "Professor"}, Ui.Column(v.dg.Rows, 1))

                   gCompanyID = 0
                   gContactID = 0
                   Dim c As New frmContactEdit(frmContactEdit.FormMode.Create)
                   c.Show()
                   ' The contact form's salutation combo must show the renamed Professor after the
                   ' four built-in ones.
                   Assert.Equal({"Mr", "Mrs", "Miss", "Ms", "Dr", "Professor"}, Ui.Column(c.cmbSalutation.Rows, 1))
               End Sub)
    End Sub

End Class

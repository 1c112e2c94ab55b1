''' <summary>
''' Shows and edits the single company of type Default, its addresses, its contacts and the active
''' trading-as companies, each in its own group box and grid. On load it hides menu items by the
''' user's permissions, fills the text boxes from the single Default company row, stores that row's
''' ID in the global gCompanyID and then binds the three grids. The explorer-bar menu drives every
''' change: an item either saves the text boxes, opens an edit dialog or asks before deleting, and
''' the affected grid is then rebound. Focusing a grid or a text box selects the matching menu group
''' and clears the other grids' active rows. Globals (gCompanyID, gAddressID, gContactID,
''' gContactPicture) hold the IDs set here before the edit forms are opened.
''' </summary>
Public Class frmCompanyInfoView
    ''' <summary>
    ''' Owner form whose window state is copied on load; only the ByRef constructor sets it.
    ''' </summary>
    Private frmParent As Form
    ''' <summary>
    ''' Stores the calling form so Load can match its maximized or normal state.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmParent = frm

    End Sub
    ''' <summary>
    ''' Designer constructor; it leaves frmParent as Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Permissions are applied first, then PopulateForm runs. Its returned ID becomes gCompanyID
    ''' and selects the addresses and contacts shown. The trading-as grid needs no ID because it
    ''' filters by company type. When there is no single Default company row, PopulateForm returns 0
    ''' and both grids are filled for ID 0.
    ''' </summary>
    Private Sub frmCompanyInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        InitExMainMenuVisibility()
        Dim CompanyID As Integer = PopulateForm()
        gCompanyID = CompanyID
        PopulateTradingAsGrid()
        PopulateAddressGrid(CompanyID)
        PopulateContactGrid(CompanyID)

        ' Sizes the bottom group box to the height left after the three upper boxes, less an
        ' 80-pixel margin when maximized or 145 otherwise. For example, a form 900 pixels high
        ' with upper boxes of 150, 200 and 200 gives 900 - 550 - 145 = 205 pixels in normal state.
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            UltraGroupBox4.Size = New Size(UltraGroupBox4.Size.Width, Me.Size.Height - UltraGroupBox1.Height - UltraGroupBox2.Height - UltraGroupBox3.Height - 80)
        Else
            Me.WindowState = FormWindowState.Normal
            UltraGroupBox4.Size = New Size(UltraGroupBox4.Size.Width, Me.Size.Height - UltraGroupBox1.Height - UltraGroupBox2.Height - UltraGroupBox3.Height - 145)
        End If

    End Sub

    ''' <summary>
    ''' Shows a coloured status message. Its X position is the bottom box's width minus 250, and it
    ''' sits 5 pixels below that box's bottom edge, so it follows the height set on load.
    ''' </summary>
    Private Sub SetTextResult(ByVal strText As String, ByVal color As Color)
        lblErrorInfo.ForeColor = color
        lblErrorInfo.Text = strText
        lblErrorInfo.Location = New Point(UltraGroupBox4.Width - 250, UltraGroupBox4.Location.Y + UltraGroupBox4.Height + 5)
    End Sub

    ''' <summary>
    ''' Dispatches each menu click first by group text, then by item text; text that matches no case
    ''' does nothing. Apart from Save, each branch refreshes its grid after the action. Address
    ''' Insert is the exception and refreshes only when its dialog returns OK.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Select Case e.Item.Group.Text
            Case "Company Information"
                Select Case e.Item.Text
                    Case "Save"
                        ' Looks up the Default company again instead of relying on the ID loaded
                        ' earlier. Exactly one row takes the update path; zero or several rows
                        ' take the insert path.
                        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Default", True, False)
                        If ds.Tables(0).Rows.Count = 1 Then
                            Dim id As Object = ds.Tables(0).Rows(0).Item(0)
                            gCompanyID = id
                            ' Passes the fetched row's own CompanyTypeID, so saving edits keeps
                            ' the company's type unchanged.
                            If clsDatabaseFunctions.CompanyUpdate(CInt(gCompanyID), txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, CInt(ds.Tables(0).Rows(0).Item("CompanyTypeID")), txtWebsite.Text) Then
                                SetTextResult("Company Information Saved", Color.Green)
                            Else
                                SetTextResult("Company Information Saved Error", Color.Red)
                            End If
                        Else
                            ' No single Default company exists. It is inserted only if exactly one
                            ' company type named Default is found; zero or several types stop the
                            ' save with a red message.
                            ds.Clear()
                            ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)
                            If ds.Tables(0).Rows.Count = 1 Then
                                Dim id As Object = ds.Tables(0).Rows(0).Item(0)
                                ' gCompanyID is the last argument to CompanyInsert. The form is
                                ' not reloaded afterwards, so the address and contact grids keep
                                ' the ID read on load.
                                If clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, "Default", txtWebsite.Text, gCompanyID) Then
                                    SetTextResult("Company Information Saved", Color.Green)
                                Else
                                    SetTextResult("Company Information Saved Error", Color.Red)
                                End If
                            Else
                                SetTextResult("Default Address Type does not exists", Color.Red)
                            End If
                        End If
                End Select
            Case "Addresses"
                Select Case e.Item.Text
                    Case "Insert"
                        ' Zero is passed to frmAddressEdit for a new address. The grid is reloaded
                        ' only when the dialog returns OK.
                        gAddressID = 0
                        Dim frm As New frmAddressEdit(gAddressID)
                        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            PopulateAddressGrid(gCompanyID)
                        End If
                    Case "Update"
                        ' With no active row, ActiveRow is Nothing and the call throws. That case
                        ' and an empty key both fall back to 0, so the dialog gets the same
                        ' argument as for Insert.
                        Try
                            If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                Dim id As Object = dgAddresses.ActiveRow.Cells(0).Value
                                gAddressID = id
                            Else
                                gAddressID = 0
                            End If
                        Catch ex As Exception
                            gAddressID = 0
                        End Try
                        Dim frm As New frmAddressEdit(gAddressID)
                        ' The result is ignored here, and the grid reloads whether or not the
                        ' dialog was confirmed.
                        frm.ShowDialog()
                        PopulateAddressGrid(gCompanyID)
                    Case "Delete"
                        ' Declared without a type, so it holds the MsgBox result as Object.
                        ' Answering No skips the delete, but the grid below is still reloaded.
                        Dim MsgBoxButtonClicked
                        MsgBoxButtonClicked = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                        Select Case MsgBoxButtonClicked
                            Case MsgBoxResult.Yes
                                ' With no active row the exception is caught: nothing is
                                ' deleted and an error message is shown.
                                Try
                                    If Not dgAddresses.ActiveRow.Cells(0).Value Is Nothing Then
                                        Dim id As Object = dgAddresses.ActiveRow.Cells(0).Value
                                        gAddressID = id
                                        ' Cell 0 is the hidden first column, taken as the address
                                        ' key and converted to Long for the delete call.
                                        If clsDatabaseFunctions.AddressDelete(CLng(id)) Then
                                            SetTextResult("Deleted Company Address", Color.Green)
                                        Else
                                            SetTextResult("Deleted Error", Color.Red)
                                        End If
                                    End If
                                Catch ex As Exception
                                    SetTextResult("Deleted Error", Color.Red)
                                End Try
                        End Select
                        PopulateAddressGrid(gCompanyID)
                End Select
            Case "Contacts"
                Select Case e.Item.Text
                    Case "Insert"
                        ' frmContactEdit receives only a mode, not an ID. Resetting gContactID
                        ' keeps an ID left by an earlier Update out of the global while the Create
                        ' dialog is open.
                        gContactID = 0
                        Dim frm As New frmContactEdit(frmContactEdit.FormMode.Create)
                        frm.ShowDialog()
                        PopulateContactGrid(gCompanyID)
                    Case "Update"
                        ' Same fallback as address Update: no active row, or an empty key, leaves
                        ' gContactID at 0 before the Edit-mode dialog opens.
                        Try
                            If Not dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                Dim id As Object = dgContacts.ActiveRow.Cells(0).Value
                                gContactID = id
                            Else
                                gContactID = 0
                            End If
                        Catch ex As Exception
                            gContactID = 0
                        End Try
                        Dim frm As New frmContactEdit(frmContactEdit.FormMode.Edit)
                        frm.ShowDialog()
                        PopulateContactGrid(gCompanyID)
                    Case "Delete"
                        Dim MsgBoxButtonClicked
                        MsgBoxButtonClicked = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")
                        Select Case MsgBoxButtonClicked
                            Case MsgBoxResult.Yes
                                Try
                                    If Not dgContacts.ActiveRow.Cells(0).Value Is Nothing Then
                                        Dim id As Object = dgContacts.ActiveRow.Cells(0).Value
                                        gContactID = id
                                        ' The contact's status is set to False rather than
                                        ' deleted. The call's result is not checked, so the green
                                        ' message shows whenever no exception is thrown.
                                        clsDatabaseFunctions.ContactUpdateStatus(CInt(id), False)
                                        SetTextResult("Deleted Company Contact", Color.Green)
                                    End If
                                Catch ex As Exception
                                    SetTextResult("Deleted Error", Color.Red)
                                End Try
                        End Select
                        PopulateContactGrid(gCompanyID)
                End Select
                ' Runs after every item in the Contacts group, including Delete and unmatched
                ' items.
                gContactPicture = Nothing
            Case "Trading As"
                Select Case e.Item.Text
                    Case "Insert"
                        ' gCompanyID holds 0 while the edit form is open and is restored afterwards.
                        ' Address and contact refreshes read that global.
                        Dim savedCompanyID = gCompanyID
                        gCompanyID = 0
                        Dim frm As New frmCompanyEdit(True, gCompanyID, 0, Nothing, frmCompanyEdit.FormMode.Create)
                        frm.ShowDialog()
                        gCompanyID = savedCompanyID
                        PopulateTradingAsGrid()
                    Case "Update"
                        Dim id As Long
                        Try
                            ' The key is read by name from the hidden CompanyID column. No active
                            ' row, or no value, gives 0.
                            If Not dgTradingAs.ActiveRow.Cells("CompanyID").Value Is Nothing Then
                                id = dgTradingAs.ActiveRow.Cells("CompanyID").Value
                            Else
                                id = 0
                            End If
                        Catch ex As Exception
                            id = 0
                        End Try
                        ' Passes the current company through gCompanyID and the selected
                        ' trading-as company as id, in Edit mode.
                        Dim frm As New frmCompanyEdit(True, gCompanyID, id, Nothing, frmCompanyEdit.FormMode.Edit)
                        frm.ShowDialog()
                        PopulateTradingAsGrid()
                    Case "Delete"
                        Dim MsgBoxButtonClicked
                        MsgBoxButtonClicked = MsgBox("Are you sure you want to delete this company?", MsgBoxStyle.YesNo, "Delete Data")
                        Select Case MsgBoxButtonClicked
                            Case MsgBoxResult.Yes
                                Try
                                    If Not dgTradingAs.ActiveRow.Cells("CompanyID").Value Is Nothing Then
                                        ' Reads the trading-as company's ID into a local, leaving
                                        ' gCompanyID for the address and contact refreshes.
                                        Dim id As Object = dgTradingAs.ActiveRow.Cells("CompanyID").Value
                                        ' Marks the company inactive instead of removing it, and
                                        ' the result is not checked. The refresh below drops it
                                        ' because PopulateTradingAsGrid lists only active
                                        ' companies.
                                        clsDatabaseFunctions.CompanyChangeStatus(id, False)
                                        SetTextResult("Deleted Company", Color.Green)
                                    End If
                                Catch ex As Exception
                                    SetTextResult("Deleted Error", Color.Red)
                                End Try
                        End Select
                        PopulateTradingAsGrid()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Fills the companies view with the filter arguments shown. Only when exactly one row returns
    ''' does it set the five text boxes from fixed column positions and take column 0 as the ID.
    ''' With zero or several rows the boxes are left untouched and 0, the Integer default, is
    ''' returned.
    ''' </summary>
    Private Function PopulateForm() As Integer
        Dim ds As New PhoneMonitoringBF.vwCompaniesDataSet
        Dim adp As New PhoneMonitoringBF.vwCompaniesDataAdapter
        Dim id As Integer
        Dim Address As String = "Default"
        adp.Fill(ds, "", "", Address, True, False)
        If ds.Tables(0).Rows.Count = 1 Then
            txtCode.Text = ds.Tables(0).Rows(0).Item(1)
            txtName.Text = ds.Tables(0).Rows(0).Item(2)
            ' Columns 3, 6 and 8 go through ToString, so a DBNull value shows as an empty string.
            txtABN.Text = ds.Tables(0).Rows(0).Item(3).ToString()
            txtNote.Text = ds.Tables(0).Rows(0).Item(6).ToString()
            txtWebsite.Text = ds.Tables(0).Rows(0).Item(8).ToString()
            id = ds.Tables(0).Rows(0).Item(0)
        Else
        End If
        Return id
    End Function

    ''' <summary>
    ''' Binds the address view rows for the given company ID. InitializeLayout then sets widths and
    ''' captions by column position.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        Dim ds As New PhoneMonitoringBF.vwAddressDataSet
        Dim adp As New PhoneMonitoringBF.vwAddressDataAdapter
        adp.Fill(ds, ID)
        dgAddresses.DataSource = ds
        dgAddresses.DataBind()
    End Sub

    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the key read by the Addresses Update and Delete items. It is hidden here
        ' and must stay the first column for those reads to work.
        dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"
        dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    ''' <summary>
    ''' Finds the ID of the company type named TradingAs, then lists every active company with that
    ''' type ID, each wrapped in an xCompanies object. If no such type exists, FirstOrDefault yields
    ''' the default value and only companies carrying that type ID are listed.
    ''' </summary>
    Private Sub PopulateTradingAsGrid()
        Dim xCompaniesType As New PhoneMonitoringBO.xCompanyTypesCollection
        xCompaniesType.Fill()
        Dim TradingAsID = (From row In xCompaniesType.xCompanyTypesDataTable
                           Where row.CompanyTypeName = "TradingAs"
                           Select row.CompanyTypeID).FirstOrDefault

        Dim xCompanies As New PhoneMonitoringBO.xCompaniesCollection
        xCompanies.Fill()
        Dim companies = (From row In xCompanies.xCompaniesDataTable
                         Where row.CompanyTypeID = TradingAsID And row.CompanyIsActive
                         Select New PhoneMonitoringBO.xCompanies(row)).ToList
        ' The grid is bound to a list of objects, so its columns come from their public
        ' properties. The dataset and row properties are hidden in InitializeLayout.
        dgTradingAs.DataSource = companies
        dgTradingAs.DataBind()
    End Sub

    ''' <summary>
    ''' Columns are found by property name, not position, so renaming an xCompanies property breaks
    ''' the matching line here.
    ''' </summary>
    Private Sub dgTradingAs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout, dgTradingAs.InitializeLayout
        dgTradingAs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgTradingAs.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        dgTradingAs.DisplayLayout.Bands(0).Columns("xCompaniesDataSet").Hidden = True
        dgTradingAs.DisplayLayout.Bands(0).Columns("xCompaniesRow").Hidden = True
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Code"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Name"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyABN").Header.Caption = "ABN"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyDate").Header.Caption = "Date"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyIsActive").Header.Caption = "IsActive"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyNote").Header.Caption = "Note"
        dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyWebsite").Header.Caption = "Website"
    End Sub

    ''' <summary>
    ''' Rebinds the contacts view for the given company ID, with True as the second filter argument.
    ''' It is called after each Contacts action so status changes show at once.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)
        Dim ds As New PhoneMonitoringBF.vwCompanyInfoContactsDataSet
        Dim adp As New PhoneMonitoringBF.vwCompanyInfoContactsDataAdapter
        adp.Fill(ds, ID, True)
        dgContacts.DataSource = ds
        dgContacts.DataBind()
    End Sub

    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 is the key read by the Contacts Update and Delete items. Column 7 (Phone 2) is
        ' hidden but still given a width and caption, which apply only if it is shown again.
        dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"
        dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"
        dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"
        dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"
        dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"
        dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True
        dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"
        dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"
        dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"
        dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"
        dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"
        dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True
    End Sub

    ''' <summary>
    ''' Reads the current user's privilege. Without Write on the Administrations section it hides
    ''' Insert and Update in all four groups; without Delete it hides Delete in all four. The
    ''' Trading As group is selected first as the starting group.
    ''' </summary>
    Private Sub InitExMainMenuVisibility()
        Dim ID As Long = ApplicationVariables.CurrentUser.PrivilegeID
        Dim userPermission As New ClsUserPermission(ID)
        uebMainMenu.Groups("Trading As").Selected = True
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Write, ClsUserPermission.Section.Administrations) Then
            uebMainMenu.Groups("Company Information").Items("Insert").Visible = False
            uebMainMenu.Groups("Company Information").Items("Update").Visible = False
            uebMainMenu.Groups("Addresses").Items("Insert").Visible = False
            uebMainMenu.Groups("Addresses").Items("Update").Visible = False
            uebMainMenu.Groups("Contacts").Items("Insert").Visible = False
            uebMainMenu.Groups("Contacts").Items("Update").Visible = False
            uebMainMenu.Groups("Trading As").Items("Insert").Visible = False
            uebMainMenu.Groups("Trading As").Items("Update").Visible = False
        End If
        If Not userPermission.HasAccess(ClsUserPermission.PermissionType.Delete, ClsUserPermission.Section.Administrations) Then
            uebMainMenu.Groups("Company Information").Items("Delete").Visible = False
            uebMainMenu.Groups("Addresses").Items("Delete").Visible = False
            uebMainMenu.Groups("Contacts").Items("Delete").Visible = False
            uebMainMenu.Groups("Trading As").Items("Delete").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking a grid selects its menu group and clears the other two grids' active rows, so only
    ''' this grid keeps a selected row.
    ''' </summary>
    Private Sub dgAddresses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAddresses.Click
        uebMainMenu.Groups("Addresses").Selected = True
        dgContacts.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Same group sync as the addresses grid, for the Contacts group.
    ''' </summary>
    Private Sub dgContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgContacts.Click
        uebMainMenu.Groups("Contacts").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Same group sync as the addresses grid, for the Trading As group.
    ''' </summary>
    Private Sub dgTradingAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTradingAs.Click
        uebMainMenu.Groups("Trading As").Selected = True
        dgContacts.ActiveRow = Nothing
        dgAddresses.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Cells can be activated without a click, for example from the keyboard, so the same group
    ''' sync as the Click handler runs here too.
    ''' </summary>
    Private Sub dgAddresses_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAddresses.AfterCellActivate
        uebMainMenu.Groups("Addresses").Selected = True
        dgContacts.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub

    Private Sub dgContacts_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgContacts.AfterCellActivate
        uebMainMenu.Groups("Contacts").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub

    Private Sub dgTradingAs_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTradingAs.AfterCellActivate
        uebMainMenu.Groups("Trading As").Selected = True
        dgContacts.ActiveRow = Nothing
        dgAddresses.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Entering any company text box selects the Company Information group, whose Save reads these
    ''' boxes. It also clears the active rows of all three grids.
    ''' </summary>
    Private Sub txtCode_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.AfterEnterEditMode
        uebMainMenu.Groups("Company Information").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub

    Private Sub txtABN_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtABN.AfterEnterEditMode
        uebMainMenu.Groups("Company Information").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub

    Private Sub txtName_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.AfterEnterEditMode
        uebMainMenu.Groups("Company Information").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub

    Private Sub txtNote_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNote.AfterEnterEditMode
        uebMainMenu.Groups("Company Information").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub

    Private Sub txtWebsite_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWebsite.AfterEnterEditMode
        uebMainMenu.Groups("Company Information").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub
End Class

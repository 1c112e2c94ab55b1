''' <summary>
''' Edits one company record and its addresses, contacts and trading-as companies, working from the
''' shared gCompanyID or, in trading-as mode, from a head company and an edited ID passed to the
''' constructor. Load binds the type list first, then fills the grids and fields, and records the
''' loaded code in m_strCode. The explorer-bar ItemClick handler dispatches on group and item text
''' to save the company or open child edit forms, and reloads the matching grid once each modal
''' dialog closes. ValidateEntry runs before every insert or update, and mode decides how it judges
''' duplicate codes. Grid click and edit-mode handlers keep the selected menu group in step with the
''' grid in use and clear the other grids' active rows, which the Update and Delete items rely on.
''' </summary>
Public Class frmCompanyEdit
    ''' <summary>
    ''' True puts the form in trading-as mode. Load then fixes the type to the TradingAs type and
    ''' disables the Contacts and TradingAs groups, and Save inserts or updates a trading-as company
    ''' instead of a main one.
    ''' </summary>
    Private blnIsTradingAsType As Boolean = False
    ''' <summary>
    ''' Parent company passed to CompanyInsertTradingAs when a new trading-as company is saved.
    ''' </summary>
    Private lngHeadCompanyID As Long = 0
    ''' <summary>
    ''' ID of the company being edited. A value of 0 sends Save down an insert path or the
    ''' gCompanyID update path.
    ''' </summary>
    Private lngEditedCompanyID As Long = 0
    ''' <summary>
    ''' Type ID that Load fixes in cmbCoType; 0 falls back to gCompanyTypeID.
    ''' </summary>
    Private lngCompanyTypeID As Long = 0
    ''' <summary>
    ''' Code as last loaded or saved, trimmed after a save. In Edit mode, a code already in the
    ''' database passes validation only when it equals this value.
    ''' </summary>
    Private m_strCode As String = ""
    ''' <summary>
    ''' Optional combo from the caller. After a trading-as insert it is rebound to the head
    ''' company's trading-as list, set to the edited ID, and the form closes. When it is Nothing,
    ''' the form stays open after the insert.
    ''' </summary>
    Private cmbCompany As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' Create checks the code that is about to be inserted for duplicates; Edit allows the
    ''' company's own code.
    ''' </summary>
    Enum FormMode
        Create
        Edit
    End Enum
    ''' <summary>
    ''' Set by every constructor and switched to Edit after each successful insert, so a later Save
    ''' does not treat the code just stored as a duplicate.
    ''' </summary>
    Dim mode As FormMode

    ''' <summary>
    ''' Only sets the mode, so the form works purely from gCompanyID and gCompanyTypeID.
    ''' </summary>
    Public Sub New(ByVal m As FormMode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mode = m
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Trading-as editor. An edited ID of 0 inserts a new trading-as company under
    ''' lngHeadCompanyID, and an ID above 0 loads and updates that company. cmbCompany may be
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal blnIsTradingAsType As Boolean, ByVal lngHeadCompanyID As Long, _
                ByVal lngEditedCompanyID As Long, ByRef cmbCompany As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal m As FormMode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.blnIsTradingAsType = blnIsTradingAsType
        Me.lngHeadCompanyID = lngHeadCompanyID
        Me.lngEditedCompanyID = lngEditedCompanyID
        Me.cmbCompany = cmbCompany
        mode = m
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Fixes the type shown in cmbCoType; the record itself still comes from gCompanyID.
    ''' </summary>
    Public Sub New(ByVal blnIsTradingType As Boolean, ByVal lngCompanyTypeID As Long, ByVal m As FormMode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.lngCompanyTypeID = lngCompanyTypeID
        Me.blnIsTradingAsType = blnIsTradingType
        mode = m
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Stores an edited ID without turning on trading-as mode. Load still fills the form from
    ''' gCompanyID, and Save uses this ID only when gCompanyID is 0.
    ''' </summary>
    Public Sub New(ByVal lngEditedID As Long, ByVal m As FormMode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.lngEditedCompanyID = lngEditedID
        mode = m
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The type list is bound before any cmbCoType.Value is set, so the value can match a list row.
    ''' PopulateForm runs after the type is fixed, so a stored company's own type (item 7) replaces
    ''' it. With an ID of 0 the fixed type stays.
    ''' </summary>
    Private Sub frmCompanyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCompanyType()
        PopulateAddressGrid(gCompanyID)
        PopulateContactGrid(gCompanyID)

        ' A trading-as company is a child record, so contacts and nested trading-as entries are
        ' disabled and the fields load from lngEditedCompanyID, if one is set. The address and
        ' contact grids above still come from gCompanyID.
        If blnIsTradingAsType Then
            cmbCoType.Value = clsDatabaseFunctions.GetCompanyType("TradingAs").CompanyTypeID
            cmbCoType.Enabled = False
            uebMainMenu.Groups("Contacts").Enabled = False
            uebMainMenu.Groups("TradingAs").Enabled = False
            If lngEditedCompanyID > 0 Then
                PopulateForm(CInt(lngEditedCompanyID))
            End If
        Else
            ' Both branches lock the type and load gCompanyID; they differ only in where the type
            ' comes from.
            If lngCompanyTypeID > 0 Then
                cmbCoType.Value = lngCompanyTypeID
                cmbCoType.Enabled = False
                PopulateForm(gCompanyID)
                PopulateTradingAsGrid(gCompanyID)
            Else
                cmbCoType.Value = gCompanyTypeID
                cmbCoType.Enabled = False
                PopulateForm(gCompanyID)
                PopulateTradingAsGrid(gCompanyID)
            End If

        End If
        ' Leaves no row selected in any grid after binding.
        dgAddresses.Selected.Rows.Clear()
        dgContacts.Selected.Rows.Clear()
        dgTradingAs.Selected.Rows.Clear()
        ' Captured after PopulateForm so that Edit-mode validation accepts the company's own
        ' stored code. When nothing was loaded, this is whatever txtCode held at load.
        m_strCode = txtCode.Text
    End Sub

    ''' <summary>
    ''' Dispatches on group and item display text, so renaming a caption changes which branch runs.
    ''' Any exception that no branch catches is shown and logged by the outer Try.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Dim blnCompanyOK As Boolean = True
        Dim objFrm As System.Windows.Forms.Form


        Dim strKey As String = ""
        Try
            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            If ValidateEntry() Then
                                ' Save picks one path. A brand-new main company is inserted. In
                                ' trading-as mode, an edited ID of 0 inserts under the head
                                ' company and an ID above 0 updates that company. Otherwise
                                ' gCompanyID, then lngEditedCompanyID, is updated. Example: a
                                ' trading-as form with edited ID 12 takes the trading-as update
                                ' path even when gCompanyID is 5.
                                If gCompanyID = 0 And lngEditedCompanyID = 0 And Not blnIsTradingAsType Then
                                    ' Inserts pass the type's display text, while updates pass
                                    ' CInt(cmbCoType.Value), the type ID, as bound in
                                    ' PopulateCompanyType.
                                    blnCompanyOK = clsDatabaseFunctions.CompanyInsert(GetSaveCode(), txtName.Text, _
                                        txtABN.Text, True, txtNote.Text, cmbCoType.Text, txtWebsite.Text, gCompanyID)
                                    If blnCompanyOK Then
                                        lblMsg.Text = "Company Saved."
                                        mode = FormMode.Edit
                                        m_strCode = txtCode.Text.Trim
                                    End If
                                Else
                                    If blnIsTradingAsType And lngEditedCompanyID = 0 Then
                                        blnCompanyOK = clsDatabaseFunctions.CompanyInsertTradingAs(GetSaveCode(), txtName.Text, _
                                            txtABN.Text, True, txtNote.Text, cmbCoType.Text, txtWebsite.Text, lngHeadCompanyID, lngEditedCompanyID)

                                        ' Refreshes the caller's combo only when one was supplied
                                        ' and the edited company can be read back. Close does not
                                        ' stop this method, so the message below is still set.
                                        If Not IsNothing(cmbCompany) Then
                                            Dim objCompany As PhoneMonitoringBO.xCompanies = clsDatabaseFunctions.GetCompany(lngEditedCompanyID)
                                            If Not IsNothing(objCompany) Then
                                                cmbCompany.DataSource = clsDatabaseFunctions.GetTradingAsCompanies(lngHeadCompanyID)
                                                cmbCompany.DataBind()
                                                cmbCompany.Value = lngEditedCompanyID
                                                Me.Close()
                                            End If
                                        End If
                                        If blnCompanyOK Then
                                            lblMsg.Text = "Company Saved."
                                            mode = FormMode.Edit
                                            m_strCode = txtCode.Text.Trim
                                        End If
                                    ElseIf blnIsTradingAsType And lngEditedCompanyID > 0 Then
                                        ' Updates store txtCode.Text as typed; GetSaveCode's
                                        ' replacement of default codes applies only to inserts.
                                        blnCompanyOK = clsDatabaseFunctions.CompanyUpdate(CInt(lngEditedCompanyID), _
                                            txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, _
                                            CInt(cmbCoType.Value), txtWebsite.Text)
                                        If blnCompanyOK Then
                                            lblMsg.Text = "Company Updated."
                                        End If
                                    ElseIf gCompanyID > 0 Then
                                        blnCompanyOK = clsDatabaseFunctions.CompanyUpdate(gCompanyID, _
                                            txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, _
                                            CInt(cmbCoType.Value), txtWebsite.Text)
                                        If blnCompanyOK Then
                                            lblMsg.Text = "Company Updated."
                                        End If
                                    ElseIf lngEditedCompanyID > 0 Then
                                        blnCompanyOK = clsDatabaseFunctions.CompanyUpdate(CInt(lngEditedCompanyID), _
                                            txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, _
                                            CInt(cmbCoType.Value), txtWebsite.Text)
                                        If blnCompanyOK Then
                                            lblMsg.Text = "Company Updated."
                                        End If
                                    Else
                                        MsgBox("Company ID is 0", MsgBoxStyle.OkOnly, "Error")
                                    End If
                                End If
                            End If
                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Addresses"
                    ' A new address needs a saved company, so before Insert an unsaved one is
                    ' validated and inserted first, with the code Save would use. If that fails, no
                    ' address form opens.
                    If gCompanyID = 0 And e.Item.Text = "Insert" Then
                        If Not ValidateEntry() Then Exit Sub
                        blnCompanyOK = clsDatabaseFunctions.CompanyInsert(GetSaveCode(), txtName.Text, txtABN.Text, _
                                                True, txtNote.Text, cmbCoType.Text, txtWebsite.Text, gCompanyID)
                        If Not blnCompanyOK Then
                            lblMsg.Text = "Error - can not save company."
                            Exit Sub
                        End If
                        ' Switching to Edit and recording the code keeps a later Save from
                        ' rejecting the code just inserted.
                        mode = FormMode.Edit
                        m_strCode = txtCode.Text.Trim
                    End If
                    strKey = e.Item.Text
                    Select Case strKey
                        Case "Insert"
                            ' Reset to 0 before opening the address form for a new record; the
                            ' grid reloads after the modal dialog closes.
                            gAddressID = 0

                            objFrm = New frmAddressEdit(0)
                            objFrm.ShowDialog()
                            PopulateAddressGrid(gCompanyID)

                        Case "Update"
                            Try
                                If Not dgAddresses.ActiveRow Is Nothing Then
                                    ' Cells(0) is the ID column that dgAddresses_InitializeLayout
                                    ' hides. The value goes both to gAddressID and to the form's
                                    ' constructor.
                                    Dim addressid As Integer = CInt(dgAddresses.ActiveRow.Cells(0).Value)
                                    gAddressID = addressid '--global variable
                                    objFrm = New frmAddressEdit(gAddressID)
                                    objFrm.ShowDialog()
                                    PopulateAddressGrid(gCompanyID)
                                Else
                                    ' No active row means there is nothing to edit. This happens
                                    ' after working in another grid, because those grids' handlers
                                    ' clear this grid's ActiveRow.
                                    gAddressID = 0

                                End If
                            Catch ex As Exception
                                gAddressID = 0
                                clsGeneralMethods.WriteToLogFile("UpdateAddresses", ex.Message)
                                Exit Sub
                            End Try

                        Case "Delete"
                            Try
                                If Not dgAddresses.ActiveRow Is Nothing Then

                                    ' Deletion runs only on Yes, and the row ID is read after the
                                    ' prompt.
                                    Dim intResponse As Integer = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                                    Select Case intResponse

                                        Case vbYes
                                            Dim addressid As Integer = CInt(dgAddresses.ActiveRow.Cells(0).Value)
                                            gAddressID = addressid
                                            clsDatabaseFunctions.AddressDelete(addressid)
                                            PopulateAddressGrid(gCompanyID)

                                        Case vbNo
                                    End Select

                                End If

                            Catch ex As Exception
                                clsGeneralMethods.WriteToLogFile("DeleteAddress", ex.Message)
                                Exit Sub
                            End Try

                        Case "Exit"
                            Me.Close()

                    End Select
                Case "Contacts"
                    strKey = e.Item.Text
                    Select Case strKey
                        Case "Insert"
                            gContactID = 0 '--global variable
                            ' The contact form's constructor takes only a mode, so the selection
                            ' is held in gContactID before the form opens: 0 here, the row's ID in
                            ' Update.
                            objFrm = New frmContactEdit(frmContactEdit.FormMode.Create)
                            objFrm.ShowDialog()
                            PopulateContactGrid(gCompanyID)
                        Case "Update"
                            Try
                                If Not dgContacts.ActiveRow Is Nothing Then
                                    Dim contactid As Integer = CInt(dgContacts.ActiveRow.Cells(0).Value)
                                    gContactID = contactid '-global variable
                                    objFrm = New frmContactEdit(frmContactEdit.FormMode.Edit)
                                    objFrm.ShowDialog()
                                    PopulateContactGrid(gCompanyID)
                                Else
                                    gContactID = 0
                                End If
                            Catch ex As Exception
                                gContactID = 0
                                clsGeneralMethods.WriteToLogFile("UpdateContact", ex.Message)
                                Exit Sub
                            End Try

                        Case "Delete"
                            Try
                                If Not dgContacts.ActiveRow Is Nothing Then

                                    Dim intResponse As Integer = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")
                                    Select Case intResponse

                                        Case vbYes
                                            Dim contactid As Integer = CInt(dgContacts.ActiveRow.Cells(0).Value)
                                            gContactID = contactid '-the selected contact

                                            clsDatabaseFunctions.ContactDelete(gContactID)
                                            PopulateContactGrid(gCompanyID)

                                        Case vbNo
                                    End Select

                                End If
                            Catch ex As Exception
                                clsGeneralMethods.WriteToLogFile("DeleteContact", ex.Message)
                                Exit Sub
                            End Try

                        Case "Exit"
                            Me.Close()
                    End Select

                Case "Trading As"
                    strKey = e.Item.Text
                    Select Case strKey
                        Case "Insert"

                            ' These locals shadow the form's fields of the same names. Passing
                            ' Nothing for the combo means the child form stays open after its
                            ' insert instead of closing itself.
                            Dim blnIsTradeAsFormType As Boolean = True
                            Dim lngHeadCompanyID As Long = gCompanyID
                            Dim lngEditedCompanyID As Long = 0
                            Dim cmbCompany As Infragistics.Win.UltraWinGrid.UltraCombo = Nothing
                            objFrm = New frmCompanyEdit(blnIsTradeAsFormType, lngHeadCompanyID, lngEditedCompanyID, cmbCompany, FormMode.Create)
                            objFrm.ShowDialog()
                            PopulateTradingAsGrid(gCompanyID)
                        Case "Update"
                            Try
                                If Not dgTradingAs.ActiveRow Is Nothing Then
                                    ' Trading-as rows are read by the CompanyID column key, not by
                                    ' position as in the other grids.
                                    Dim tradingAsID As Long = CInt(dgTradingAs.ActiveRow.Cells("CompanyID").Value)
                                    Dim blnIsTradeAsFormType As Boolean = True
                                    Dim lngHeadCompanyID As Long = gCompanyID
                                    Dim lngEditedCompanyID As Long = tradingAsID
                                    Dim cmbCompany As Infragistics.Win.UltraWinGrid.UltraCombo = Nothing
                                    objFrm = New frmCompanyEdit(blnIsTradeAsFormType, lngHeadCompanyID, lngEditedCompanyID, cmbCompany, FormMode.Edit)
                                    objFrm.ShowDialog()
                                    PopulateTradingAsGrid(gCompanyID)
                                Else
                                    MsgBox("Please Select TradeAs Company", MsgBoxStyle.OkOnly, "Info")
                                End If
                            Catch ex As Exception
                                MsgBox("Error", MsgBoxStyle.OkOnly, "Error")
                                clsGeneralMethods.WriteToLogFile("UpdateTradingAs", ex.Message)
                                Exit Sub
                            End Try

                        Case "Delete"
                            Try
                                If Not dgTradingAs.ActiveRow Is Nothing Then
                                    ' As the prompt says, the company is set inactive rather than
                                    ' deleted, and the grid is then reloaded.
                                    Dim intResponse As Integer = MsgBox("Are you sure you want to make this TradingAs Company inactive?", MsgBoxStyle.YesNo, "Set Company Status")
                                    Select Case intResponse

                                        Case vbYes
                                            Dim lngEditedCompanyID As Long = CInt(dgTradingAs.ActiveRow.Cells("CompanyID").Value)
                                            clsDatabaseFunctions.TradingAsCompanySetInActive(lngEditedCompanyID)
                                            PopulateTradingAsGrid(gCompanyID)
                                        Case vbNo
                                    End Select
                                End If
                            Catch ex As Exception
                                MsgBox("Error", MsgBoxStyle.OkOnly, "Error")
                                clsGeneralMethods.WriteToLogFile("DeleteTradingAs", ex.Message)
                                Exit Sub
                            End Try

                        Case "Exit"
                            Me.Close()
                    End Select
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Accessing Menu" & ex.Message)
            clsGeneralMethods.WriteToLogFile("CompanyEditMenu", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing for IDs of 0 or less. After binding, it hides the dataset, row and type ID
    ''' columns of the bound list by key.
    ''' </summary>
    Private Sub PopulateTradingAsGrid(ByVal longCompanyID As Integer)
        If longCompanyID > 0 Then
            dgTradingAs.DataSource = clsDatabaseFunctions.GetTradingAsCompanies(longCompanyID)
            dgTradingAs.DataBind()
            dgTradingAs.DisplayLayout.Bands(0).Columns("xCompaniesDataSet").Hidden = True
            dgTradingAs.DisplayLayout.Bands(0).Columns("xCompaniesRow").Hidden = True
            dgTradingAs.DisplayLayout.Bands(0).Columns("CompanyTypeID").Hidden = True
        End If
    End Sub
    ''' <summary>
    ''' An ID of 0 leaves the grid bound to whatever it held before, which is nothing on a new
    ''' company. Each call fills a new dataset for the company and replaces the old data source.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        If ID = 0 Then
            Exit Sub '--Nothing
        End If
        Dim dsAddresses As New PhoneMonitoringBF.vwAddressDataSet
        Dim daAddresses As New PhoneMonitoringBF.vwAddressDataAdapter
        daAddresses.Fill(dsAddresses, ID)
        dgAddresses.DataSource = dsAddresses
        dgAddresses.DataBind()
    End Sub
    ''' <summary>
    ''' Columns are set by position, so the layout depends on the view's column order. Column 0
    ''' holds the address ID read by the Update and Delete items and stays hidden.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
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
    ''' Same pattern as PopulateAddressGrid: an ID of 0 leaves the grid unchanged, and any other ID
    ''' binds a fresh dataset filled for that company.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)

        If ID = 0 Then
            Exit Sub
        End If
        Dim dsContacts As New PhoneMonitoringBF.vwCompanyInfoContactsDataSet
        Dim daContacts As New PhoneMonitoringBF.vwCompanyInfoContactsDataAdapter
        daContacts.Fill(dsContacts, ID, True)
        dgContacts.DataSource = dsContacts
        dgContacts.DataBind()
    End Sub
    ''' <summary>
    ''' Positional, as for addresses; column 0 is the contact ID read by the menu handlers. Column 7
    ''' gets a caption and a width but stays hidden.
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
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
    ''' ValueMember makes cmbCoType.Value the type ID, and DisplayMember makes its Text the type
    ''' name. The update paths use the ID and the insert paths use the name.
    ''' </summary>
    Private Sub PopulateCompanyType()

        cmbCoType.DataSource = clsDatabaseFunctions.GetCompanyTypeListAll()
        cmbCoType.ValueMember = "CompanyTypeID"
        cmbCoType.DisplayMember = "CompanyTypeName"
        cmbCoType.DataBind()

    End Sub
    ''' <summary>
    ''' Hides the first column of the type list and shows the second at a width of 200.
    ''' </summary>
    Private Sub cmbCoType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub


    ''' <summary>
    ''' Returns False when the code or name is blank, or when the code is already in use. Any
    ''' exception is shown and logged, and the function returns False.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try

            ' IsNullOrEmpty lets a code made only of spaces through; the name check below behaves
            ' the same way.
            If String.IsNullOrEmpty(txtCode.Text) Then
                MessageBox.Show("Company code can not be blank.", "Insert/Update Company", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' Create mode rejects any existing company with the code that will be inserted.
            If mode = FormMode.Create Then
                ' Uses GetSaveCode so that a default code is checked as the generated
                ' name-plus-type code that would actually be stored.
                Dim dsCoCode As DataSet = clsDatabaseFunctions.GetCompanyByCodeName(GetSaveCode(), "")
                If dsCoCode.Tables(0).Rows.Count > 0 Then
                    MessageBox.Show("Duplicate Company Code! Try again!", "Insert/Update Company", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Else 'Edit
                'the user did not change
                'the user changed and there is a duplicate
                Dim dsCoCode As DataSet = clsDatabaseFunctions.GetCompanyByCodeName(txtCode.Text, "")
                ' A match is accepted only when the trimmed text still equals m_strCode. Example:
                ' a company loaded as ACME and saved unchanged finds itself and passes, but
                ' changing the code to one another company already holds fails.
                If dsCoCode.Tables(0).Rows.Count > 0 Then
                    If Not m_strCode.Equals(txtCode.Text.Trim) Then
                        MessageBox.Show("Duplicate Company Code! Try again!", "Insert/Update Company", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If
            End If

            ' The name is checked last, so a duplicate code is reported before a blank name.
            If String.IsNullOrEmpty(txtName.Text) Then
                MessageBox.Show("Company name can not be blank.", "Insert/Update Company", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Error ValidateEntry" & ex.Message)
            clsGeneralMethods.WriteToLogFile("ValidateCompany", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The code an insert stores. Any code containing "default" in any case, including the
    ''' untouched "[Default]", is replaced by the name plus the type text: name "North Depot" with
    ''' type "Branch" gives the code "North Depot Branch".
    ''' </summary>
    Private Function GetSaveCode() As String
        ' A blank name or type still yields the space between them. Example: name "North Depot"
        ' with no type gives "North Depot " with a trailing space.
        If txtCode.Text.ToLower.Contains("default") Then
            Return txtName.Text & " " & cmbCoType.Text
        End If
        Return txtCode.Text
    End Function


    ''' <summary>
    ''' Reads the first row by column position (1, 2, 3, 6, 7), plus CompanyWebsite by name. Code
    ''' and name are cast directly, so a null in either throws. The other fields use ToString and
    ''' show blank for nulls. A failed fill or a missing row shows a message, and the fields from
    ''' the failing one onward keep their previous values.
    ''' </summary>
    Private Sub PopulateForm(ByVal intID As Integer)

        If intID = 0 Then
            Exit Sub '--Nothing
        End If
        Dim dsCompany As New PhoneMonitoringBF.xCompaniesDataSet
        Dim daCompany As New PhoneMonitoringBF.xCompaniesDataAdapter
        Try
            daCompany.Fill(dsCompany, CLng(intID))
            txtCode.Text = CType(dsCompany.Tables(0).Rows(0).Item(1), String)
            txtName.Text = CType(dsCompany.Tables(0).Rows(0).Item(2), String)
            txtABN.Text = dsCompany.Tables(0).Rows(0).Item(3).ToString()
            txtNote.Text = dsCompany.Tables(0).Rows(0).Item(6).ToString()
            ' Item 7 is the type ID, assigned as the combo's value so it matches ValueMember.
            cmbCoType.Value = dsCompany.Tables(0).Rows(0).Item(7)
            txtWebsite.Text = dsCompany.Tables(0).Rows(0).Item("CompanyWebsite").ToString()

        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking a grid selects its menu group and clears the other grids' active rows, so Update
    ''' and Delete only find a row in the grid used last.
    ''' </summary>
    Private Sub dgAddresses_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAddresses.Click
        uebMainMenu.Groups("Addresses").Selected = True
        dgContacts.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub
    Private Sub dgContacts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgContacts.Click
        uebMainMenu.Groups("Contacts").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
    End Sub
    ''' <summary>
    ''' The group is looked up here by the key TradingAs, while ItemClick matches the caption
    ''' Trading As.
    ''' </summary>
    Private Sub dgTradingAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTradingAs.Click
        uebMainMenu.Groups("TradingAs").Selected = True
        dgContacts.ActiveRow = Nothing
        dgAddresses.ActiveRow = Nothing
    End Sub
    ''' <summary>
    ''' Moving into a cell has the same effect as a click on the grid.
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
        uebMainMenu.Groups("TradingAs").Selected = True
        dgContacts.ActiveRow = Nothing
        dgAddresses.ActiveRow = Nothing
    End Sub
    ''' <summary>
    ''' Entering any company field or opening the type list selects the Company group and clears all
    ''' three grids' active rows. A following Update or Delete on any grid then finds nothing
    ''' selected.
    ''' </summary>
    Private Sub txtCode_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.AfterEnterEditMode, txtName.AfterEnterEditMode, _
        txtABN.AfterEnterEditMode, txtNote.AfterEnterEditMode, txtWebsite.AfterEnterEditMode, cmbCoType.AfterDropDown
        uebMainMenu.Groups("Company").Selected = True
        dgAddresses.ActiveRow = Nothing
        dgTradingAs.ActiveRow = Nothing
        dgContacts.ActiveRow = Nothing
    End Sub

End Class

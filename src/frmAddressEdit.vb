''' <summary>
''' A Windows Forms dialog for creating or editing one company address. Load binds the address type,
''' suburb, postcode, state and country combos from clsDatabaseFunctions, applies the stored default
''' state, and then loads the address named by ApplicationVariables.gAddressID. When the user types
''' into the suburb, postcode, state or country box and leaves it, AutoInsert adds the value if it
''' is missing, and the list is rebound with that id selected. The editor buttons open sub-dialogs
''' and then rebind, selecting the id left in ApplicationVariables. Save validates, updates or
''' inserts depending on gAddressID, and closes with DialogResult OK.
''' </summary>
Public Class frmAddressEdit
    Private m_AddressID As Integer = 0

    Public Sub New(ByVal intAddressId As Integer)
        InitializeComponent()
        m_AddressID = intAddressId
    End Sub

    Private Sub frmAddressEdit_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        'populate the combo boxes
        PoplulateAddressTypes()

        ' Zero means no preselection for suburbs, postcodes and states. For countries,
        ' PoplulateCountries treats zero as a request to select value 1.
        PoplulateSuburbs(0)
        PoplulatePostcodes(0)
        PoplulateStates(0)
        PoplulateCountries(0)

        ' This runs after the state list is bound, because it sets cmbStates.Value. PopulateForm
        ' runs last so that a loaded address overrides the default state and the default country.
        UpdateDefaults()

        'Call PopulateForm
        PopulateForm(ApplicationVariables.gCompanyID, ApplicationVariables.gAddressID)
    End Sub

    ''' <summary>
    ''' All five required combos are checked even after one fails, so every empty field turns red at
    ''' once. Filled fields are set back to white, so each call clears the highlights from an
    ''' earlier failed attempt. lblErrorInfo is shown when any check fails.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim blnValidated As Boolean = True

        If cmbAddressTypes.Text.Equals("") Then
            cmbAddressTypes.Appearance.BackColor = Color.Red
            blnValidated = False
        Else
            cmbAddressTypes.Appearance.BackColor = Color.White
        End If

        If cmbSuburbs.Text.Length = 0 Then
            cmbSuburbs.Appearance.BackColor = Color.Red
            blnValidated = False
        Else
            cmbSuburbs.Appearance.BackColor = Color.White
        End If

        If cmbPostcode.Text.Length = 0 Then
            cmbPostcode.Appearance.BackColor = Color.Red
            blnValidated = False
        Else
            cmbPostcode.Appearance.BackColor = Color.White
        End If

        If cmbStates.Text.Length = 0 Then
            cmbStates.Appearance.BackColor = Color.Red
            blnValidated = False
        Else
            cmbStates.Appearance.BackColor = Color.White
        End If

        If cmbCountries.Text.Length = 0 Then
            cmbCountries.Appearance.BackColor = Color.Red
            blnValidated = False
        Else
            cmbCountries.Appearance.BackColor = Color.White
        End If

        If blnValidated Then
            lblErrorInfo.Visible = False
        Else
            lblErrorInfo.Visible = True
        End If

        Return blnValidated
    End Function

#Region "Addresses Types"
    Private Sub PoplulateAddressTypes()
        Dim ds As DataSet

        'load dataset
        ds = clsDatabaseFunctions.AddressTypeGetDataset("", True)

        'set datacource and datavariables
        cmbAddressTypes.DataSource = ds
        cmbAddressTypes.DisplayMember = "AddressTypeName"
        cmbAddressTypes.ValueMember = "AddressTypeID"
        cmbAddressTypes.DataBind()

    End Sub

    ''' <summary>
    ''' The indexes assume the dataset's column order: id first (hidden), the shown name second, and
    ''' a third column hidden. If the query returns columns in another order, the wrong column is
    ''' displayed.
    ''' </summary>
    Private Sub cmbAddressTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbAddressTypes.InitializeLayout
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Address Type"
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Width = 350
        cmbAddressTypes.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub
#End Region

#Region "Suburbs"
    Private Sub PoplulateSuburbs(ByVal intID As Integer)
        Dim ds As DataSet

        'load dataset
        ds = clsDatabaseFunctions.SuburbGetDataset("")

        'set datacource and datavariables
        cmbSuburbs.DataSource = ds
        cmbSuburbs.DisplayMember = "SuburbName"
        cmbSuburbs.ValueMember = "SuburbID"
        cmbSuburbs.DataBind()

        ' An id of zero or less leaves the freshly bound list without a forced selection.
        If intID > 0 Then
            cmbSuburbs.Value = intID
        End If
    End Sub

    Private Sub cmbSuburbs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSuburbs.InitializeLayout
        cmbSuburbs.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Suburbs"
        cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    ''' <summary>
    ''' Any non-empty text, including an item picked from the list, goes through AutoInsert, which
    ''' returns its id. The list is then reloaded so a new row appears and is selected. For example,
    ''' typing a suburb not yet stored calls SuburbInsert; if the lookup then returns id 42,
    ''' PoplulateSuburbs(42) rebinds and selects 42.
    ''' </summary>
    Private Sub cmbSuburbs_LostFocus(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles cmbSuburbs.LostFocus
        Dim strIDX As Integer

        If Not String.IsNullOrEmpty(cmbSuburbs.Text) Then
            strIDX = AutoInsert(cmbSuburbs.Text, Category.Suburb)
            'refresh List
            PoplulateSuburbs(strIDX)
        End If
    End Sub
#End Region

#Region "Postcode"
    Private Sub PoplulatePostcodes(ByVal intID As Integer)
        Dim ds As DataSet

        'load dataset
        ds = clsDatabaseFunctions.PostcodeGetDataset("")

        'set datacource and datavariables
        cmbPostcode.DataSource = ds
        cmbPostcode.DisplayMember = "PostcodeNumber"
        cmbPostcode.ValueMember = "PostcodeID"
        cmbPostcode.DataBind()

        If intID > 0 Then
            cmbPostcode.Value = intID
        End If
    End Sub

    Private Sub cmbPostcode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPostcode.InitializeLayout
        cmbPostcode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Postcodes"
        cmbPostcode.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    Private Sub cmbPostcode_LostFocus(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles cmbPostcode.LostFocus
        Dim strIDX As Integer

        ' Same pattern as suburbs: the postcode text is looked up or inserted, then the list is
        ' rebound on the returned id.
        If Not String.IsNullOrEmpty(cmbPostcode.Text) Then
            strIDX = AutoInsert(cmbPostcode.Text, Category.Postcode)
            'refresh List
            PoplulatePostcodes(strIDX)
        End If
    End Sub
#End Region

#Region "State"
    Private Sub PoplulateStates(ByVal intID As Integer)
        Dim ds As DataSet

        'load dataset
        ds = clsDatabaseFunctions.StateGetDataset("")

        'set datacource and datavariables
        cmbStates.DataSource = ds
        cmbStates.DisplayMember = "StateName"
        cmbStates.ValueMember = "StateID"
        cmbStates.DataBind()

        If intID > 0 Then
            cmbStates.Value = intID
        End If

    End Sub

    Private Sub cmbStates_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStates.InitializeLayout
        cmbStates.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStates.DisplayLayout.Bands(0).Columns(1).Header.Caption = "States"
        cmbStates.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    Private Sub cmbStates_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStates.LostFocus
        Dim strIDX As Integer

        ' Same pattern as suburbs, applied to the state table.
        If Not String.IsNullOrEmpty(cmbStates.Text) Then
            strIDX = AutoInsert(cmbStates.Text, Category.State)
            'refresh List
            PoplulateStates(strIDX)
        End If
    End Sub
#End Region

#Region "Country"
    Private Sub PoplulateCountries(ByVal intID As Integer)
        Dim ds As DataSet

        'load dataset
        ds = clsDatabaseFunctions.CountryGetDataset("", "")

        'set datacource and datavariables
        cmbCountries.DataSource = ds
        cmbCountries.DisplayMember = "CountryName"
        cmbCountries.ValueMember = "CountryID"
        cmbCountries.DataBind()

        ' When no positive id is given, the country defaults to value 1, so the form never starts
        ' with an empty country.
        If intID > 0 Then
            cmbCountries.Value = intID
        Else
            cmbCountries.Value = 1
        End If
    End Sub

    Private Sub cmbCountries_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCountries.InitializeLayout
        cmbCountries.DisplayLayout.Bands(0).Columns(0).Hidden = True
        ' The country dataset has a code column at index 1 and the name at index 2, unlike the
        ' other lists, which have the name at index 1.
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbCountries.DisplayLayout.Bands(0).Columns(1).Width = 100

        cmbCountries.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Countries"
        cmbCountries.DisplayLayout.Bands(0).Columns(2).Width = 250
    End Sub

    Private Sub cmbCountries_LostFocus(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles cmbCountries.LostFocus
        Dim strIDX As Integer

        ' The text here is the display member, CountryName, so AutoInsert looks the country up by
        ' name.
        If Not String.IsNullOrEmpty(cmbCountries.Text) Then
            strIDX = AutoInsert(cmbCountries.Text, Category.Country)
            'refresh List
            PoplulateCountries(strIDX)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' For each category it checks whether the exact text exists, inserts it if not, then
    ''' re-queries by the same text and returns the first column of the first row as the id. Rows(0)
    ''' needs the lookup to return a row; an empty result throws. If several rows come back, the
    ''' first row's id is used.
    ''' </summary>
    Private Function AutoInsert(ByVal strValue As String, ByVal cat As Category) As Integer
        Dim intId As Integer
        Dim ds As DataSet

        Select Case cat
            Case Category.Suburb
                If clsDatabaseFunctions.SuburbCheck(strValue) = False Then
                    'insert string
                    clsDatabaseFunctions.SuburbInsert(strValue)
                End If

                'get id to return
                ds = clsDatabaseFunctions.SuburbGetDataset(strValue)
                intId = CInt(ds.Tables(0).Rows(0).Item(0))
            Case Category.Postcode
                If clsDatabaseFunctions.PostcodeCheck(strValue) = False Then
                    'insert string
                    clsDatabaseFunctions.PostcodeInsert(strValue)
                End If

                'get id to return
                ds = clsDatabaseFunctions.PostcodeGetDataset(strValue)
                intId = CInt(ds.Tables(0).Rows(0).Item(0))
            Case Category.State
                If clsDatabaseFunctions.StateCheck(strValue) = False Then
                    'insert string
                    clsDatabaseFunctions.StateInsert(strValue)
                End If

                'get id to return
                ds = clsDatabaseFunctions.StateGetDataset(strValue)
                intId = CInt(ds.Tables(0).Rows(0).Item(0))
            Case Category.Country
                If clsDatabaseFunctions.CountryCheck(strValue) = False Then
                    'insert string
                    clsDatabaseFunctions.CountryInsert(Mid(strValue, 1, 3), strValue)
                End If

                'get id to return
                ds = clsDatabaseFunctions.CountryGetDataset("", strValue)
                intId = CInt(ds.Tables(0).Rows(0).Item(0))
        End Select


        ' If cat matches no case, intId stays 0, which the populate methods treat as "no
        ' selection".
        Return intId
    End Function

    ''' <summary>
    ''' The default is applied only when exactly one "State" default row exists and its third column
    ''' is non-empty. That value is used to look up the state, and the state's id is selected only
    ''' when exactly one state matches. Zero or several matches leave the state combo unchanged.
    ''' </summary>
    Private Sub UpdateDefaults()
        Dim ds As DataSet
        Dim ds2 As DataSet
        'gbl State
        ds = clsDatabaseFunctions.DefaultGetDataset("State")

        If ds.Tables(0).Rows.Count = 1 Then
            If Not String.IsNullOrEmpty(ds.Tables(0).Rows(0).Item(2)) Then
                ds2 = clsDatabaseFunctions.StateGetDataset(ds.Tables(0).Rows(0).Item(2))

                If ds2.Tables(0).Rows.Count = 1 Then
                    cmbStates.Value = ds2.Tables(0).Rows(0).Item(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing is loaded when intAddID is 0, which is the new-address case. Otherwise, the typed
    ''' adapter fills one address row. Its column positions are: 1 line one, 2 line two, 3 type, 4
    ''' suburb, 5 state, 6 postcode, 7 country. Rows(0) needs the fill to return a row.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intAddID As Integer)
        If intAddID <> 0 Then
            Dim ds As New PhoneMonitoringBF.xAddressesDataSet
            Dim dta As New PhoneMonitoringBF.xAddressesDataAdapter()

            ' Load the address row into table
            dta.Fill(ds, intAddID)
            '
            'populate form
            '
            cmbAddressTypes.Value = ds.Tables(0).Rows(0).Item(3)
            txtLine1.Text = CStr(ds.Tables(0).Rows(0).Item(1))
            txtLine2.Text = CStr(ds.Tables(0).Rows(0).Item(2))
            cmbSuburbs.Value = ds.Tables(0).Rows(0).Item(4)
            cmbPostcode.Value = ds.Tables(0).Rows(0).Item(6)
            cmbStates.Value = ds.Tables(0).Rows(0).Item(5)
            cmbCountries.Value = ds.Tables(0).Rows(0).Item(7)

        End If
    End Sub

    ''' <summary>
    ''' It loads the company's addresses and returns the id (column 0) of the first row whose column
    ''' 8 equals intType, or 0 when none match. For example, intType 2 matching a row whose id is 15
    ''' returns 15.
    ''' </summary>
    Private Function ValidateData(ByVal intType As Integer, ByVal intCoID As Integer) As Integer
        Dim intAddressID As Integer = 0
        Dim ds As DataSet

        ds = clsDatabaseFunctions.AddressGetDataset(CStr(intCoID))

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' This compares an Integer with an Object cell, which relies on late-bound conversion
            ' of the cell value.
            If intType = ds.Tables(0).Rows(i).Item(8) Then
                intAddressID = CInt(ds.Tables(0).Rows(i).Item(0))
                Exit For
            End If
        Next i

        Return intAddressID
    End Function

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Setting DialogResult closes the modal form without saving. The caller sees No.
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Private Sub btnAddressType_Click(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)
        ' After the address type editor closes, the list is rebound without an id, so no
        ' particular address type is reselected.
        Dim AddrType As New frmAddressTypeEdit

        AddrType.ShowDialog()
        'refresh address type
        PoplulateAddressTypes()

    End Sub


    Private Sub btnSuburbs_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnSuburbs.Click
        Dim Suburb As New frmSuburbEdit

        ' After the suburb editor closes, the list reloads and selects whatever
        ' ApplicationVariables.gSuburbID holds at that point. A value of zero or less leaves no
        ' selection.
        Suburb.ShowDialog()
        'refresh Suburb
        PoplulateSuburbs(ApplicationVariables.gSuburbID)
    End Sub

    Private Sub btnPostcodes_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnPostcodes.Click
        Dim Postc As New frmPostcodeEdit

        ' The postcode list is reselected from ApplicationVariables.gPostcodeID after the editor
        ' closes, with the same zero rule as the other lists.
        Postc.ShowDialog()
        'refresh Postcode
        PoplulatePostcodes(ApplicationVariables.gPostcodeID)
    End Sub

    Private Sub btnCountries_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnCountries.Click
        Dim Cntry As New frmCountryEdit

        ' If ApplicationVariables.gCountryID is zero or less after the editor closes,
        ' PoplulateCountries falls back to selecting value 1.
        Cntry.ShowDialog()
        'refresh Country
        PoplulateCountries(ApplicationVariables.gCountryID)
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Nothing is saved and the form stays open while validation fails. Both branches pass the
        ' combo Values (ids, not display text) along with ApplicationVariables.gCompanyID.
        If ValidateInput() Then
            ' A positive gAddressID means the form was opened on an existing address, so that row
            ' is updated. Otherwise a new address row is inserted.
            If ApplicationVariables.gAddressID > 0 Then
                'Call Update
                clsDatabaseFunctions.AddressUpdate(ApplicationVariables.gAddressID, _
                                                   txtLine1.Text, _
                                                   txtLine2.Text, _
                                                   cmbAddressTypes.Value, _
                                                   cmbSuburbs.Value, _
                                                   cmbStates.Value, _
                                                   cmbPostcode.Value, _
                                                   cmbCountries.Value, _
                                                   ApplicationVariables.gCompanyID)
            Else
                'Call Insert
                clsDatabaseFunctions.AddressInsert(txtLine1.Text, _
                                                   txtLine2.Text, _
                                                   cmbAddressTypes.Value, _
                                                   cmbSuburbs.Value, _
                                                   cmbStates.Value, _
                                                   cmbPostcode.Value, _
                                                   cmbCountries.Value, _
                                                   ApplicationVariables.gCompanyID)
            End If

            ' Setting DialogResult to OK closes the modal form and tells the caller that a save
            ' happened.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnState.Click
        Dim State As New frmStateEdit

        ' After the state editor closes, the list reloads and selects
        ' ApplicationVariables.gStateID.
        State.ShowDialog()
        'refresh state
        PoplulateStates(ApplicationVariables.gStateID)
    End Sub

    ''' <summary>
    ''' These values pick which table AutoInsert checks, inserts into and reads the id back from.
    ''' </summary>
    Private Enum Category As Integer
        Suburb = 0
        Postcode = 1
        State = 2
        Country = 3
    End Enum
End Class

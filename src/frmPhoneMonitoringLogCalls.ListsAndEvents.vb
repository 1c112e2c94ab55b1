' Populates and drives a call-logging form that records a phone call against an internal company,
' a trading-as entity, a customer company and contact, and several lookup lists. The Init routines
' each bind one lookup combo, hide every grid column except the display ones and, in Edit mode,
' select the value stored on callCurrent. Value-changed handlers chain dependent lists: the
' company picks the trading-as list, the customer company picks the contact list, and the contact
' fills the phone, fax, mobile and email boxes. SaveCall validates, then creates or edits through
' clsDatabaseFunctions. The grid buttons step through lstSearchResultIDs and reload the form.
Imports PhoneMonitoringBusinessLogicLayer
Imports PhoneMonitoringBusinessFramework
Imports PhoneMonitoringBO

Partial Public Class frmPhoneMonitoringLogCalls
    Inherits System.Windows.Forms.Form

#Region "Variables Declarations"

#End Region

#Region "SupportFunction"
    ''' <summary>
    ''' Only acts when a call is loaded in Edit mode. It maps the stored status text to a radio
    ''' button, and any text other than the three known names falls through to Unprocessed. The four
    ''' history labels use a 12-hour clock with AM/PM, so 14:05 on 3 March 2024 shows as 03/03/24
    ''' 02:05 PM.
    ''' </summary>
    Private Sub InitCallStatus()

        Dim stsCurrent As CallStatus
        Dim dt As DateTime
        If Not (callCurrent Is Nothing) AndAlso mode = FormMode.Edit Then
            stsCurrent = New CallStatus
            stsCurrent.Fill(callCurrent.CallStatusID)
            If stsCurrent.CallStatus = "FollowUp" Then
                Me.rdbFollowUp.Checked = True
            ElseIf stsCurrent.CallStatus = "Pending" Then
                Me.rdbPending.Checked = True
            ElseIf stsCurrent.CallStatus = "Completed" Then
                Me.rdbCompleted.Checked = True
            Else
                Me.rdbUnProcessed.Checked = True
            End If
            Me.lbLUUnprocessed.Text = callCurrent.CallDate.ToString("dd/MM/yy hh:mm tt")
            Me.lblLUFollowUp.Text = callCurrent.CallFollowupDate.ToString("dd/MM/yy hh:mm tt")
            Me.lblLUCmpleted.Text = callCurrent.CallCompletedDate.ToString("dd/MM/yy hh:mm tt")
            Me.lblLUPending.Text = callCurrent.CallPendingDate.ToString("dd/MM/yy hh:mm tt")
        Else
        End If
    End Sub

    ''' <summary>
    ''' The caption and width are set by column index 4, so they depend on the column order returned
    ''' by GetInternalCompanies, not on the column name unhidden above it. In Edit mode the company
    ''' comes from the call's trade-as link, not from a company ID on the call itself.
    ''' </summary>
    Private Sub InitCbxCompanyName()

        Me.cbxCompanyName.DisplayMember = "CompanyName"
        Me.cbxCompanyName.ValueMember = "CompanyID"
        Me.cbxCompanyName.DataSource = clsDatabaseFunctions.GetInternalCompanies()
        Me.cbxCompanyName.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxCompanyName.DisplayLayout.Bands)
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns(4).Width = 200
        If mode = FormMode.Edit Then
            ' Setting Value here fires cbxCompanyName_ValueChanged, which rebinds the trading-as
            ' list for this company.
            Dim ctaCurrent As New CompanyTradeAs
            ctaCurrent.Fill(callCurrent.CompanyTradeAsID)
            Me.cbxCompanyName.Value = ctaCurrent.CompanyID
        End If

    End Sub

    ''' <summary>
    ''' Applies application-wide defaults, and a default is used only when its ID is greater than
    ''' zero. The company is set before InitCbxTradingAs is called and the trading-as value is set
    ''' after it, because the trading-as list must be bound to the chosen company before its
    ''' TradeAsID can be selected.
    ''' </summary>
    Private Sub InitDefaultValue()
        Dim ctaCurrent As CompanyTradeAs
        Dim lngCompanyTradeAsID As Long = ClsAppData.DefaultCompanyTradeAsLinkID
        Dim lngDefaultReferToID As Long = ClsAppData.DefaultReferToID
        Dim lngDefaultInquiryTypeI As Long = ClsAppData.DefaultEnquiryTypeID

        If (lngCompanyTradeAsID > 0) Then

            ctaCurrent = New CompanyTradeAs()
            ctaCurrent.Fill(lngCompanyTradeAsID)
            Me.cbxCompanyName.Value = ctaCurrent.CompanyID
            InitCbxTradingAs()
            Me.cbxTradingAs.Value = ctaCurrent.TradeAsID

        End If

        If (lngDefaultReferToID > 0) Then

            Me.cbxReferTo.Value = lngDefaultReferToID

        End If

        ' initlize the enquiry type using the default
        If (lngDefaultInquiryTypeI > 0) Then

            Me.cbxInquiryType.Value = lngDefaultInquiryTypeI

        End If

    End Sub

    ''' <summary>
    ''' The text is set to "None" before the Edit-mode value is applied, so a new call shows None
    ''' unless a default enquiry type is applied later.
    ''' </summary>
    Private Sub InitCbxInquiryType()

        Me.cbxInquiryType.DisplayMember = "CallEnquiryType"
        Me.cbxInquiryType.ValueMember = "CallEnquiryTypeID"
        Me.cbxInquiryType.DataSource = clsDatabaseFunctions.CallEnquiryTypeListAll
        Me.cbxInquiryType.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxInquiryType.DisplayLayout.Bands)
        Me.cbxInquiryType.DisplayLayout.Bands(0).Columns("CallEnquiryType").Hidden = False
        Me.cbxInquiryType.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Enquiry Type"
        Me.cbxInquiryType.DisplayLayout.Bands(0).Columns(3).Width = 250
        Me.cbxInquiryType.Text = "None"
        If mode = FormMode.Edit Then
            Me.cbxInquiryType.Value = callCurrent.CallEnquiryTypeID
        End If

    End Sub

    ''' <summary>
    ''' Both branches bind the same user list, and only Edit mode then selects the call's UserID.
    ''' SelectedRow is cleared before rebinding so no earlier row stays selected. The captions after
    ''' the branch use column indices 6, 7 and 3, so they rely on the column order of
    ''' GetUserInfoListAll.
    ''' </summary>
    Public Sub InitCbxReferTo()
        If mode = FormMode.Edit Then
            Me.cbxReferTo.SelectedRow = Nothing
            Me.cbxReferTo.DisplayMember = "UserInfoFirstName"
            Me.cbxReferTo.ValueMember = "UserID"
            Me.cbxReferTo.DataSource = clsDatabaseFunctions.GetUserInfoListAll
            Me.cbxReferTo.DataBind()
            clsUtility.HideAllColumnInBands(Me.cbxReferTo.DisplayLayout.Bands)
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoFirstName").Hidden = False
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoLastName").Hidden = False
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoEmail").Hidden = False
            Me.cbxReferTo.Value = callCurrent.UserID
        Else
            Me.cbxReferTo.SelectedRow = Nothing
            Me.cbxReferTo.DisplayMember = "UserInfoFirstName"
            Me.cbxReferTo.ValueMember = "UserID"
            Me.cbxReferTo.DataSource = clsDatabaseFunctions.GetUserInfoListAll
            Me.cbxReferTo.DataBind()
            clsUtility.HideAllColumnInBands(Me.cbxReferTo.DisplayLayout.Bands)
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoFirstName").Hidden = False
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoLastName").Hidden = False
            Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoEmail").Hidden = False
        End If
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(6).Header.Caption = "First Name"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Last Name"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Email"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(3).Width = 200
    End Sub

    Private Sub InitCbxTradingAs()
        ' This branch runs on every company change while editing. It rebinds the list for the
        ' selected company and selects the call's saved trading-as ID when it belongs to that company.
        If mode = FormMode.Edit Then
            Me.cbxTradingAs.DisplayMember = "CompanyName"
            Me.cbxTradingAs.ValueMember = "CompanyID"

            ' CLng of an empty company value gives 0, so the list is fetched for company 0 rather
            ' than failing.
            Me.cbxTradingAs.DataSource = clsDatabaseFunctions.GetTradingAsCompanies(CLng(cbxCompanyName.Value))
            Me.cbxTradingAs.DataBind()
            clsUtility.HideAllColumnInBands(Me.cbxTradingAs.DisplayLayout.Bands)
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False

            ' The saved trade-as is selected only when its owning company equals the selected
            ' company, so switching to another company while editing leaves the trading-as combo
            ' without the old value.
            Dim ctaCurrent As New CompanyTradeAs
            ctaCurrent.Fill(callCurrent.CompanyTradeAsID)
            If CLng(ctaCurrent.CompanyID) = CLng(cbxCompanyName.Value) Then
                Me.cbxTradingAs.Value = ctaCurrent.TradeAsID
            End If
        Else
            ' In Create mode a missing company unbinds the list, which leaves DataSource as
            ' Nothing.
            If IsNothing(cbxCompanyName.Value) Then
                Me.cbxTradingAs.DataSource = Nothing
                Me.cbxTradingAs.DataBind()
            Else
                Me.cbxTradingAs.SelectedRow = Nothing
                Me.cbxTradingAs.DisplayMember = "CompanyName"
                Me.cbxTradingAs.ValueMember = "CompanyID"
                Me.cbxTradingAs.DataSource = clsDatabaseFunctions.GetTradingAsCompanies(CLng(cbxCompanyName.Value))
                Me.cbxTradingAs.DataBind()
                clsUtility.HideAllColumnInBands(Me.cbxTradingAs.DisplayLayout.Bands)
                Me.cbxTradingAs.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
            End If

        End If

        ' Captions are applied only when a list is bound, because with no DataSource Bands(0) has
        ' no column at index 4 to address.
        If Not IsNothing(Me.cbxTradingAs.DataSource) Then
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns(4).Width = 200
        End If
    End Sub

    ''' <summary>
    ''' Binds every company as a possible caller. Setting Value in Edit mode fires
    ''' cbxCustomerCompany_ValueChanged, which loads that customer's contacts.
    ''' </summary>
    Private Sub InitCbxCalledFromCompany()


        Me.cbxCustomerCompany.DisplayMember = "CompanyName"
        Me.cbxCustomerCompany.ValueMember = "CompanyID"
        Me.cbxCustomerCompany.DataSource = clsDatabaseFunctions.GetAllCompanies
        Me.cbxCustomerCompany.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxCustomerCompany.DisplayLayout.Bands)
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns(4).Width = 200
        If mode = FormMode.Edit Then
            Me.cbxCustomerCompany.Value = callCurrent.CustomerID
        End If

    End Sub

    ''' <summary>
    ''' The contact list is fetched for whatever customer company is selected at that moment, so
    ''' this must run after cbxCustomerCompany has a value. In Edit mode it reselects the call's
    ''' ContactID on every reload, even after the user has chosen a different customer company.
    ''' </summary>
    Private Sub InitCbxCustomerContactName()

        Me.cbxCustomerContactName.DisplayMember = "ContactFirstName"
        Me.cbxCustomerContactName.ValueMember = "ContactID"
        Me.cbxCustomerContactName.DataSource = clsDatabaseFunctions.GetContacts(cbxCustomerCompany.Value)
        Me.cbxCustomerContactName.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxCustomerContactName.DisplayLayout.Bands)
        Me.cbxCustomerContactName.DisplayLayout.Bands(0).Columns("ContactLastName").Hidden = False
        Me.cbxCustomerContactName.DisplayLayout.Bands(0).Columns("ContactFirstName").Hidden = False
        Me.cbxCustomerContactName.DisplayLayout.Bands(0).Columns(5).Header.Caption = "First Name"
        Me.cbxCustomerContactName.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Last Name"

        If mode = FormMode.Edit Then
            Me.cbxCustomerContactName.Value = callCurrent.ContactID
        End If

    End Sub

    ''' <summary>
    ''' Defaults the display text to "Normal". Edit mode then overrides it with the call's priority
    ''' ID.
    ''' </summary>
    Private Sub InitCbxPriority()

        Me.cbxPriority.DisplayMember = "CallPriority"
        Me.cbxPriority.ValueMember = "CallPriorityID"
        Me.cbxPriority.DataSource = clsDatabaseFunctions.CallPriorityListAll
        Me.cbxPriority.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxPriority.DisplayLayout.Bands)
        Me.cbxPriority.DisplayLayout.Bands(0).Columns("CallPriority").Hidden = False
        Me.cbxPriority.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Priority"
        Me.cbxPriority.Text = "Normal"
        If mode = FormMode.Edit Then

            Me.cbxPriority.Value = callCurrent.CallPriorityID
        Else
        End If

    End Sub

    ''' <summary>
    ''' Defaults the display text to "None". Edit mode then overrides it with the call's referral
    ''' ID.
    ''' </summary>
    Private Sub InitCbxReferral()

        Me.cbxReferral.DisplayMember = "CallReferralSource"
        Me.cbxReferral.ValueMember = "CallReferralID"
        Me.cbxReferral.DataSource = clsDatabaseFunctions.CallReferralListAll
        Me.cbxReferral.DataBind()
        clsUtility.HideAllColumnInBands(Me.cbxReferral.DisplayLayout.Bands)
        Me.cbxReferral.DisplayLayout.Bands(0).Columns("CallReferralSource").Hidden = False
        Me.cbxReferral.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Referral Source"
        Me.cbxReferral.Text = "None"
        If mode = FormMode.Edit Then
            Me.cbxReferral.Value = callCurrent.CallReferralID
        Else
        End If

    End Sub

    ''' <summary>
    ''' The send-email option appears only when creating, which matches EditCall taking no email
    ''' flag. Create mode starts as Unprocessed and hides Save All, Exit and the four history-date
    ''' labels, since a new call has no stored dates.
    ''' </summary>
    Private Sub InitFormLayout()

        If mode = FormMode.Edit Then
            Me.chkSendEmail.Visible = False
        Else
            Me.rdbUnProcessed.Checked = True
            Me.uebMainMenu.Groups("General").Items("GeneralSaveAll").Visible = False
            Me.uebMainMenu.Groups("General").Items("Exit").Visible = False
            Me.lblLUCmpleted.Visible = False
            Me.lblLUFollowUp.Visible = False
            Me.lblLUPending.Visible = False
            Me.lbLUUnprocessed.Visible = False
        End If

    End Sub

#End Region

#Region "Events implement"

    ''' <summary>
    ''' Dispatches on the explorer-bar group key and then on the item key. Keys that match no case
    ''' are ignored.
    ''' </summary>
    Private Sub uebMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick

        Select Case e.Item.Group.Key

            Case "General"
                Select Case e.Item.Key
                    Case "GeneralSave"
                        SaveCall()
                    Case "GeneralSaveAll"
                        SaveCallAll()
                    Case "Exit"
                        Me.Close()
                    Case Else
                End Select

            Case Else
        End Select

    End Sub

    Private Sub cbxCompanyName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCompanyName.ValueChanged

        ' init the trading as
        If Me.cbxCompanyName.Text.Length > 0 Then
            InitCbxTradingAs()
        End If

    End Sub

    Private Sub cbxCustomerCompany_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCustomerCompany.ValueChanged

        ' The contact text is cleared on every customer change, before the contact list is
        ' reloaded.
        Me.cbxCustomerContactName.Text = ""

        ' init the customer contacts
        If Me.cbxCustomerCompany.Text.Length > 0 Then
            InitCbxCustomerContactName()
        End If

    End Sub

    ''' <summary>
    ''' Any change of contact, including one made by code during loading, overwrites the fax, phone,
    ''' email and mobile boxes with the contact's stored details. A cleared contact empties all four
    ''' boxes.
    ''' </summary>
    Private Sub cbxCustomerContactName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCustomerContactName.ValueChanged

        If Not IsNothing(Me.cbxCustomerContactName.Value) Then
            ' set the contacts details
            Dim cntCurrent As New xContacts

            cntCurrent.Fill(CLng(Me.cbxCustomerContactName.Value))
            Me.txtFaxNo.Text = cntCurrent.ContactFax
            Me.txtTeleNo.Text = cntCurrent.ContactPhone1
            Me.txtEmail.Text = cntCurrent.ContactEmail
            Me.txtMobileNo.Text = cntCurrent.ContactMobile
        Else
            Me.txtFaxNo.Text = ""
            Me.txtTeleNo.Text = ""
            Me.txtEmail.Text = ""
            Me.txtMobileNo.Text = ""

        End If


    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SaveCall()
    End Sub

    Private Sub btnNewCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewCompany.Click

        ' The shared company-type setting is assigned before the view is created and stays set
        ' after it closes.
        ApplicationVariables.gCompanyType = "Employees"

        With New frmCompanyView(Me.cbxCompanyName, Me)
            .ControlBox = True
            .FormBorderStyle = FormBorderStyle.Fixed3D
            .ShowDialog()
        End With
        ' Rebinds the company list after the dialog closes so a company added there can be picked.
        InitCbxCompanyName()

    End Sub

    Private Sub btnNewTradingAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewTradingAs.Click

        ' CLng of an empty value gives 0, so with no company selected the check fails and the
        ' message is shown instead of opening the editor.
        If (CLng(cbxCompanyName.Value) > 0) Then

            ' The trading-as combo itself is passed to the editor. Unlike the company button, this
            ' handler does not rebind the list afterwards.
            With New frmCompanyEdit(True, CLng(cbxCompanyName.Value), 0, cbxTradingAs, frmCompanyEdit.FormMode.Create)
                .ShowDialog()
            End With

        Else

            MsgBox("You have not selected a Company", MsgBoxStyle.OkOnly, "Trading As Company Info")

        End If

    End Sub

    ''' <summary>
    ''' The enquiry-type combo is handed to the dialog, and nothing is rebound here once the dialog
    ''' closes.
    ''' </summary>
    Private Sub btnNewEnquiryType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewEnquiryType.Click
        With New FrmPhoneEnquiryTypeEdit(Me.cbxInquiryType)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Uses the "All" company type, unlike the "Employees" type for internal companies. The
    ''' customer company list is rebound once the dialog closes.
    ''' </summary>
    Private Sub btnNewCustomerCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewCustomerCompany.Click

        ApplicationVariables.gCompanyType = "All"
        With New frmCompanyView(Me.cbxCustomerCompany, Me)
            .WindowState = FormWindowState.Normal
            .FormBorderStyle = FormBorderStyle.Fixed3D
            .ControlBox = True
            .ShowDialog()
        End With
        InitCbxCalledFromCompany()

    End Sub

    ''' <summary>
    ''' The priority combo is handed to the dialog, and nothing is rebound here once the dialog
    ''' closes.
    ''' </summary>
    Private Sub btnNewPriority_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewPriority.Click
        With New FrmPhonePriorityEdit(Me.cbxPriority)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' The referral combo is handed to the dialog, and nothing is rebound here once the dialog
    ''' closes.
    ''' </summary>
    Private Sub btnNewReferral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewReferral.Click
        With New FrmPhoneReferralEdit(Me.cbxReferral)
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Jumps to the last search result. With five IDs the index becomes 4. The call is refilled
    ''' before InitFormData so the form shows the new record.
    ''' </summary>
    Private Sub btnGridFinalRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        callCurrent.Fill(lstSearchResultIDs(lstSearchResultIDs.Count - 1))
        lngIndexOfDisplayedID = lstSearchResultIDs.Count - 1
        InitFormData()

    End Sub

    ''' <summary>
    ''' Jumps to the first search result and records index 0 as the displayed position.
    ''' </summary>
    Private Sub btnGridStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        callCurrent.Fill(lstSearchResultIDs(0))
        lngIndexOfDisplayedID = 0
        InitFormData()

    End Sub

    ''' <summary>
    ''' Moves one position forward. The stored index changes only after Fill, and the form is
    ''' redrawn from the refilled call.
    ''' </summary>
    Private Sub btnGridNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim lngNewIndex As Long = lngIndexOfDisplayedID + 1
        callCurrent.Fill(lstSearchResultIDs(lngNewIndex))
        lngIndexOfDisplayedID = lngNewIndex
        InitFormData()

    End Sub

    ''' <summary>
    ''' Moves one position back, in the same order of steps as the Next button.
    ''' </summary>
    Private Sub btnGridPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim lngNewIndex As Long = lngIndexOfDisplayedID - 1
        callCurrent.Fill(lstSearchResultIDs(lngNewIndex))
        lngIndexOfDisplayedID = lngNewIndex
        InitFormData()

    End Sub

#End Region

#Region "BoilerPlate Code"

    ''' <summary>
    ''' Nothing is saved unless ValidateFormData passes. Focus returns to the company combo in every
    ''' case, even when validation fails.
    ''' </summary>
    Private Sub SaveCall()

        If ValidateFormData() Then

            Dim dtCompleted As DateTime
            Dim dtPending As DateTime
            Dim dtRePhone As DateTime

            If mode = FormMode.Create Then
                ' The call status ID comes from GetCallStatusID, and the current user's ID is
                ' recorded as the creator. A failed save leaves the entered data on the form.
                If Not clsDatabaseFunctions.SaveCall(CDate(dtpTimeOfCall.Value), _
                    cbxCustomerContactName.Value, Me.txtInquiry.Text, _
                    cbxCustomerCompany.Value, cbxReferTo.Value, _
                    cbxReferral.Value, cbxInquiryType.Value, _
                    cbxPriority.Value, GetCallStatusID(), cbxCompanyName.Value, _
                    cbxTradingAs.Value, txtTeleNo.Text, Me.txtFaxNo.Text, _
                    Me.chkSendEmail.Checked, Me.txtMobileNo.Text, Me.txtEmail.Text, Me.txtCallNotes.Text, _
                    ApplicationVariables.CurrentUser.UserID) Then

                    lblErrorInfo.ForeColor = Color.Red
                    lblErrorInfo.Text = "Save Failed"

                Else
                    ' After a successful create the statistics are refreshed and the form is
                    ' cleared, ready for the next call.
                    Me.lblErrorInfo.ForeColor = Color.Green
                    Me.lblErrorInfo.Text = "Saved"
                    ' refresh the statistics
                    Me.UcCallStats1.InitAllStats()

                    ' clear the current form data
                    Me.ClearFormData()


                End If

            Else
                ' keep the current history dates
                dtPending = Me.callCurrent.CallPendingDate
                ' The follow-up, pending and completed dates are copied from the loaded call and
                ' passed back unchanged, so editing keeps the existing history dates.
                dtCompleted = Me.callCurrent.CallCompletedDate
                dtRePhone = Me.callCurrent.CallFollowupDate

                ' The edit is keyed by the loaded call's callID.
                If Not clsDatabaseFunctions.EditCall(CDate(dtpTimeOfCall.Value), cbxCustomerContactName.Value, Me.txtInquiry.Text, cbxCustomerCompany.Value, _
                cbxReferTo.Value, cbxReferral.Value, cbxInquiryType.Value, _
                cbxPriority.Value, GetCallStatusID(), cbxCompanyName.Value, cbxTradingAs.Value, txtTeleNo.Text, Me.txtFaxNo.Text, Me.txtCallNotes.Text, dtRePhone, dtPending, dtCompleted, Me.callCurrent.callID, Me.txtMobileNo.Text, Me.txtEmail.Text) Then
                    ' Whether the edit succeeds or fails, the statistics are refreshed, the call
                    ' is refetched by its ID and the form is redrawn from the stored record.
                    lblErrorInfo.ForeColor = Color.Red
                    lblErrorInfo.Text = "Save Failed"

                Else
                    Me.lblErrorInfo.ForeColor = Color.Green
                    Me.lblErrorInfo.Text = "Saved"
                End If

                ' refresh the statistics
                Me.UcCallStats1.InitAllStats()

                ' refetch the current call
                Me.callCurrent.Fill(Me.callCurrent.callID)

                ' update the form with the contents of the refetch call object
                InitFormData()
            End If


        End If

        Me.cbxCompanyName.Select()
    End Sub

#End Region


End Class

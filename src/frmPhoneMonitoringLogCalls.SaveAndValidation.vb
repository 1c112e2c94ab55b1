' Saves a logged phone call and validates the form's inputs before any database call. SaveCallAll
' runs ValidateFormData first, then calls SaveCall or EditCall according to mode, taking the
' status ID from the radio buttons through GetCallStatusID. When editing, it also stamps status
' dates through GetUpdatedStatusDate, starting from the dates stored on callCurrent. The Leave
' handlers on the customer company and contact combos look up what the user typed and offer a
' quick-add form when nothing matches. After such a form closes with OK, they reload the combos
' and select the last row.
Imports PhoneMonitoringBO

Partial Public Class frmPhoneMonitoringLogCalls
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The mode field holds one of these values, and SaveCallAll uses it to choose between
    ''' inserting a new call and updating callCurrent.
    ''' </summary>
    Private Enum FormMode
        Create = 0
        Edit = 1
    End Enum


    ''' <summary>
    ''' Nothing is written when validation fails, and focus goes back to cbxCompanyName on every
    ''' path, so the user can retry or start the next call.
    ''' </summary>
    Private Sub SaveCallAll()
        Dim indError As Boolean

        If ValidateFormData() = True Then

            If mode = FormMode.Create Then
                ' Each combo value passed through CLng here has already been checked to be greater
                ' than zero by ValidateFormData; the saved flag is inverted so True means failure.
                indError = Not clsDatabaseFunctions.SaveCall(CDate(dtpTimeOfCall.Value), CLng(cbxCustomerContactName.Value), txtInquiry.Text, CLng(cbxCustomerCompany.Value), CLng(cbxReferTo.Value), CLng(cbxReferral.Value), _
                       CLng(cbxInquiryType.Value), CLng(cbxPriority.Value), GetCallStatusID, CLng(cbxCompanyName.Value), CLng(cbxTradingAs.Value), txtTeleNo.Text, txtFaxNo.Text, chkSendEmail.Checked, _
                       txtMobileNo.Text, txtEmail.Text, txtCallNotes.Text, ApplicationVariables.CurrentUser.UserID)

                If indError = True Then
                    lblErrorInfo.ForeColor = Color.Red
                    lblErrorInfo.Text = "Save Failed"
                Else
                    lblErrorInfo.ForeColor = Color.Green
                    lblErrorInfo.Text = "Saved"

                    ' The stats refresh and the form clear happen only after a successful insert,
                    ' so a failed save leaves the entered data in place for another try.
                    UcCallStats1.InitAllStats()

                    ClearFormData()
                End If
            Else
                ' Copying the stored dates first means only the date that matches the newly chosen
                ' status is overwritten; the other two keep their earlier values.
                Dim dateFoll, datePend, dateComp As Date
                datePend = callCurrent.CallPendingDate
                dateComp = callCurrent.CallCompletedDate
                dateFoll = callCurrent.CallFollowupDate

                GetUpdatedStatusDate(datePend, dateFoll, dateComp)

                indError = Not clsDatabaseFunctions.EditCall(CDate(dtpTimeOfCall.Value), CLng(cbxCustomerContactName.Value), txtInquiry.Text, CLng(cbxCustomerCompany.Value), CLng(cbxReferTo.Value), CLng(cbxReferral.Value), _
                       CLng(cbxInquiryType.Value), CLng(cbxPriority.Value), GetCallStatusID, CLng(cbxCompanyName.Value), CLng(cbxTradingAs.Value), txtTeleNo.Text, txtFaxNo.Text, txtCallNotes.Text, _
                       dateFoll, datePend, dateComp, callCurrent.callID, txtMobileNo.Text, txtEmail.Text)

                If indError Then
                    lblErrorInfo.ForeColor = Color.Red
                    lblErrorInfo.Text = "Save Failed"
                Else
                    lblErrorInfo.ForeColor = Color.Green
                    lblErrorInfo.Text = "Saved"
                End If

                ' Unlike the create path, these steps run whether or not EditCall succeeded: the
                ' call is re-read by its ID and InitFormData repaints the form from the stored
                ' record.
                UcCallStats1.InitAllStats()

                callCurrent.Fill(callCurrent.callID)

                InitFormData()
            End If

        End If

        cbxCompanyName.Select()
    End Sub


    ''' <summary>
    ''' Starts from the UnProcessed status ID and overrides it with the first checked radio, in the
    ''' order Completed, FollowUp, Pending. For example, with rdbPending checked, two lookups run
    ''' and Pending's ID is returned; with none of the three checked, the result is UnProcessed.
    ''' </summary>
    Private Function GetCallStatusID() As Long

        GetCallStatusID = clsDatabaseFunctions.GetCallStatus("UnProcessed").CallStatusID

        If rdbCompleted.Checked Then
            GetCallStatusID = clsDatabaseFunctions.GetCallStatus("Completed").CallStatusID
        ElseIf rdbFollowUp.Checked Then
            GetCallStatusID = clsDatabaseFunctions.GetCallStatus("FollowUp").CallStatusID
        ElseIf rdbPending.Checked Then
            GetCallStatusID = clsDatabaseFunctions.GetCallStatus("Pending").CallStatusID
        End If

    End Function

    ''' <summary>
    ''' The ByRef dates are updated in place. The checked status gets DateTime.Now; for example,
    ''' changing a pending call to Completed sets only dateCompleted and keeps the pending date.
    ''' Choosing UnProcessed sets all three back to the call's original CallDate. With no radio
    ''' checked, all three are left untouched.
    ''' </summary>
    Private Sub GetUpdatedStatusDate(ByRef datePending As Date, ByRef dateFollowUp As Date, ByRef dateCompleted As Date)
        If rdbCompleted.Checked Then
            dateCompleted = DateTime.Now
        ElseIf rdbFollowUp.Checked Then
            dateFollowUp = DateTime.Now
        ElseIf rdbPending.Checked Then
            datePending = DateTime.Now
        ElseIf rdbUnProcessed.Checked Then
            dateCompleted = callCurrent.CallDate
            dateFollowUp = callCurrent.CallDate
            datePending = callCurrent.CallDate
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored status name of callCurrent and returns True only when a radio other than
    ''' the one matching that name is checked; a stored name that matches none of the four branches
    ''' gives False.
    ''' </summary>
    Private Function IsCallStatusChanged() As Boolean
        IsCallStatusChanged = False

        Dim callStatusCurrentDetails As New CallStatus()
        callStatusCurrentDetails.Fill(callCurrent.CallStatusID)

        If callStatusCurrentDetails.CallStatus = "FollowUp" Then
            If rdbCompleted.Checked Or rdbPending.Checked Or rdbUnProcessed.Checked Then
                IsCallStatusChanged = True
            End If
        ElseIf callStatusCurrentDetails.CallStatus = "Pending" Then
            If rdbCompleted.Checked Or rdbFollowUp.Checked Or rdbUnProcessed.Checked Then
                IsCallStatusChanged = True
            End If
        ElseIf callStatusCurrentDetails.CallStatus = "Completed" Then
            If rdbPending.Checked Or rdbFollowUp.Checked Or rdbUnProcessed.Checked Then
                IsCallStatusChanged = True
            End If
        ElseIf callStatusCurrentDetails.CallStatus = "Unprocessed" Then
            If rdbPending.Checked Or rdbFollowUp.Checked Or rdbCompleted.Checked Then
                IsCallStatusChanged = True
            End If
        End If
    End Function


    ''' <summary>
    ''' Every check runs without stopping early, so all invalid fields turn red together. A field
    ''' that is valid now is set back to white, which clears red left over from an earlier attempt.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim indValid As Boolean = True
        Dim sbErrorMessage As New Text.StringBuilder

        If cbxCustomerContactName.Value <= 0 Then
            indValid = False
            cbxCustomerContactName.Appearance.BackColor = Color.Red
        Else
            cbxCustomerContactName.Appearance.BackColor = Color.White
        End If

        If cbxCompanyName.Value <= 0 Then
            indValid = False
            cbxCompanyName.Appearance.BackColor = Color.Red
        Else
            cbxCompanyName.Appearance.BackColor = Color.White
        End If

        If cbxTradingAs.Value <= 0 Then
            indValid = False
            cbxTradingAs.Appearance.BackColor = Color.Red
        Else
            cbxTradingAs.Appearance.BackColor = Color.White
        End If

        If cbxCustomerCompany.Value <= 0 Then
            indValid = False
            cbxCustomerCompany.Appearance.BackColor = Color.Red
        Else
            cbxCustomerCompany.Appearance.BackColor = Color.White
        End If

        If cbxInquiryType.Value <= 0 Then
            indValid = False
            cbxInquiryType.Appearance.BackColor = Color.Red
        Else
            cbxInquiryType.Appearance.BackColor = Color.White
        End If

        If cbxPriority.Value <= 0 Then
            indValid = False
            cbxPriority.Appearance.BackColor = Color.Red
        Else
            cbxPriority.Appearance.BackColor = Color.White
        End If

        If cbxReferral.Value <= 0 Then
            indValid = False
            cbxReferral.Appearance.BackColor = Color.Red
        Else
            cbxReferral.Appearance.BackColor = Color.White
        End If

        If cbxReferTo.Value <= 0 Then
            indValid = False
            cbxReferTo.Appearance.BackColor = Color.Red
        Else
            cbxReferTo.Appearance.BackColor = Color.White
        End If


        ' Email is optional: an empty box is valid and turns white, and only a non-empty value is
        ' checked by clsUtility.ValidateEmailAddress.
        If txtEmail.Text.Length > 0 Then
            If clsUtility.ValidateEmailAddress(txtEmail.Text) = False Then
                indValid = False
                txtEmail.BackColor = Color.Red
            Else
                txtEmail.BackColor = Color.White
            End If
        Else
            txtEmail.BackColor = Color.White
        End If


        ' Only the failure message is set here; SaveCallAll writes the success text after the
        ' database call.
        If indValid = False Then
            lblErrorInfo.ForeColor = Color.Red
            lblErrorInfo.Text = "Fields in red are invalid"
        End If

        Return indValid

    End Function

    ''' <summary>
    ''' Free-text boxes and lookup combos are blanked, but priority and referral get the display
    ''' texts "Normal" and "None" so the next call starts with those choices; InitDefaultValue then
    ''' runs last.
    ''' </summary>
    Private Sub ClearFormData()
        txtCallNotes.Text = ""
        txtFaxNo.Text = ""
        txtInquiry.Text = ""
        txtTeleNo.Text = ""

        cbxTradingAs.Text = ""
        cbxCustomerCompany.Text = ""
        cbxCompanyName.Text = ""
        cbxReferTo.Text = ""
        cbxCustomerContactName.Text = ""
        cbxPriority.Text = "Normal"
        cbxReferral.Text = "None"

        txtMobileNo.Text = ""
        txtEmail.Text = ""

        InitDefaultValue()
    End Sub


    Private Sub cbxCustomerContactName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbxCustomerContactName.InitializeLayout

    End Sub

    ''' <summary>
    ''' Runs only when something was typed. A Nothing result from the lookup ends the handler
    ''' silently; an empty first table means no company matched the combo's value, and the user is
    ''' asked whether to create one from the typed text.
    ''' </summary>
    Private Sub cbxCustomerCompany_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCustomerCompany.Leave
        Dim lngSelected As Integer = -1
        Dim dsCompanyDetails As DataSet = Nothing

        If cbxCustomerCompany.Text.Trim.Length = 0 Then
            Return
        End If

        'check user exist
        dsCompanyDetails = clsDatabaseFunctions.GetCompanyByID(cbxCustomerCompany.Value)

        If dsCompanyDetails Is Nothing Then
            Return
        End If

        If dsCompanyDetails.Tables(0).Rows.Count <= 0 Then
            lngSelected = MsgBox("Customer not exist! Do you want to create now?", MsgBoxStyle.YesNo, "Form Validation")

            If lngSelected = MsgBoxResult.Yes Then
                Dim customerEditForm As frmQuickAddCustomer = New frmQuickAddCustomer(Me, cbxCustomerCompany.Text)

                ' On OK the company list is reloaded, the ID now held in
                ' ApplicationVariables.gCompanyID is selected, and the last contact row becomes
                ' the selected contact.
                If customerEditForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    InitCbxCalledFromCompany()
                    cbxCustomerCompany.Value = ApplicationVariables.gCompanyID

                    If cbxCustomerContactName.Rows.Count > 0 Then
                        cbxCustomerContactName.SelectedRow = cbxCustomerContactName.Rows(cbxCustomerContactName.Rows.Count - 1)
                    End If
                End If
            Else
                ' Declining the quick-add moves on to the contact combo and leaves the unmatched
                ' company text in place.
                cbxCustomerContactName.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A contact is only checked while a company is present. A contact typed with no company is
    ''' rejected, and focus is pushed back to the company combo.
    ''' </summary>
    Private Sub cbxCustomerContactName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCustomerContactName.Leave
        Dim lngSelected As Integer = -1
        Dim contactDetails As xContacts = Nothing
        Dim companyData As xCompanies

        If cbxCustomerCompany.Text.Length > 0 Then
            If cbxCustomerContactName.Text.Length = 0 Then
                Exit Sub
            End If

            ' A Nothing result means no contact has this ID, which leads to the offer to create
            ' one using the company's ID, code and type.
            contactDetails = clsDatabaseFunctions.GetContactsByID(CLng(cbxCustomerContactName.Value))

            If contactDetails Is Nothing Then
                lngSelected = MsgBox("Contact not exist! Do you want to create now?", MsgBoxStyle.YesNo, "Form Validation")
                If lngSelected = MsgBoxResult.Yes Then
                    companyData = clsDatabaseFunctions.GetCompany(cbxCustomerCompany.Value)

                    If companyData IsNot Nothing Then
                        Dim contactEditForm As frmQuickAddCustomer = New frmQuickAddCustomer(Me, companyData.CompanyID, companyData.CompanyCode, cbxCustomerCompany.Text, cbxCustomerContactName.Text, companyData.CompanyTypeID)
                        If contactEditForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            InitCbxCalledFromCompany()
                            InitCbxCustomerContactName()

                            If cbxCustomerContactName.Rows.Count > 0 Then
                                cbxCustomerContactName.SelectedRow = cbxCustomerContactName.Rows(cbxCustomerContactName.Rows.Count - 1)
                            End If
                        End If
                    Else
                        ' Reached when the company record can't be loaded, so no quick-add form
                        ' opens and focus returns to the contact combo.
                        cbxCustomerContactName.Focus()
                    End If
                End If
            End If
        Else
            If cbxCustomerContactName.Text.Length > 0 Then
                MsgBox("Please select 'Company From' first!", MsgBoxStyle.Information, "Form Validation")
                cbxCustomerCompany.Select()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the user view as a modal, fixed-border dialog with a control box; its dialog result is
    ''' not used.
    ''' </summary>
    Private Sub btnNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewUser.Click
        Dim userForm As New frmUsersView(Me)
        userForm.ControlBox = True
        userForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        userForm.WindowState = FormWindowState.Normal
        userForm.ShowDialog()
    End Sub

    Private Sub btnNewContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewContact.Click
        ' A company must be chosen first. Its ID is placed in ApplicationVariables.gCompanyID
        ' before the contact form opens, and gContactID is cleared so that the form creates one.
        If CLng(cbxCustomerCompany.Value) > 0 Then
            ApplicationVariables.gCompanyID = CInt(cbxCustomerCompany.Value)
            ApplicationVariables.gContactID = 0

            ' After OK the contact list is reloaded for the chosen company, and its last row is
            ' selected.
            Dim contactForm As New frmContactEdit(frmContactEdit.FormMode.Create)
            If contactForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                InitCbxCustomerContactName()

                If cbxCustomerContactName.Rows.Count > 0 Then
                    cbxCustomerContactName.SelectedRow = cbxCustomerContactName.Rows(cbxCustomerContactName.Rows.Count - 1)
                End If
            End If
        Else
            MsgBox("You have not selected a 'Company From' value", MsgBoxStyle.Information, "Create Customer Contact")
        End If
    End Sub

End Class

''' <summary>
''' Creates or edits one contact of the current company, taking its ids and picture from
''' ApplicationVariables globals rather than from arguments. Load binds the salutation and
''' department lists first, then fills the fields and attachment grid when gContactID is nonzero.
''' Save validates the fields, finds or generates the contact code, checks for duplicates, and then
''' updates or inserts the contact. The attachment buttons and picture buttons write to the database
''' as soon as they are used, keyed by gContactID, and refresh the grid or picture box afterwards.
''' </summary>
Public Class frmContactEdit
    Public Enum FormMode As Integer
        Create
        Edit
    End Enum
    Dim mode As FormMode
    Dim m_strContactCode As String
    Public Sub New(ByVal m As FormMode)
        InitializeComponent()
        mode = m
    End Sub
    Private Sub frmContactEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default for a new contact; PopulateForm overwrites it from the stored row when editing.
        chkIsActive.Checked = True
        ' Both lookups are bound before PopulateForm so the Value it assigns to each combo has a
        ' row to match.
        PoplulateSalutation()
        PoplulateDepartment(0)
        PopulateForm(ApplicationVariables.gCompanyID, ApplicationVariables.gContactID)
        ' Sets the attachment owner id to this contact before any attachment dialog is opened from
        ' this form.
        ApplicationVariables.gAttachmentForiegnID = ApplicationVariables.gContactID
        ' For an existing contact PopulateForm has already filled the grid, so this fills it a
        ' second time; for id 0 it returns at once.
        PopulateDataGrid(ApplicationVariables.gContactID)
        ' A new contact has no id yet, so the second and third tabs stay hidden until a save
        ' succeeds and btnSaveExit shows them again.
        If ApplicationVariables.gContactID = 0 Then
            UltraTabControl1.Tabs(1).Visible = False
            UltraTabControl1.Tabs(2).Visible = False
        End If
        cmbSalutation.Select()
    End Sub
    ''' <summary>
    ''' Rebinds the full department list; a positive intID then preselects that department, while 0
    ''' or less leaves the selection to the combo.
    ''' </summary>
    Private Sub PoplulateDepartment(ByVal intID As Integer)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.DepartmentGetDataset("", "", True)
        cmbDepartment.DataSource = ds
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentID"
        cmbDepartment.DataBind()
        If intID > 0 Then
            cmbDepartment.Value = intID
        End If
    End Sub
    Private Sub cmbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbDepartment.InitializeLayout
        ' Column positions follow the dataset's column order: 0 and 3 are hidden, 1 is the code
        ' and 2 is the name.
        cmbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 200
        cmbDepartment.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub
    Private Sub PoplulateSalutation()
        Dim ds As DataSet
        ds = clsDatabaseFunctions.SalutationGetDataset("")
        cmbSalutation.DataSource = ds
        cmbSalutation.DisplayMember = "SalutationName"
        cmbSalutation.ValueMember = "SalutationID"
        cmbSalutation.DataBind()
    End Sub
    Private Sub cmbSalutation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout
        cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
    ''' <summary>
    ''' Id 0 leaves the grid untouched. Load errors are shown to the user and not rethrown.
    ''' </summary>
    Private Sub PopulateDataGrid(ByVal intID As Integer)
        If intID = 0 Then Exit Sub
        Dim ds As New PhoneMonitoringBF.sAttachmentDataSet
        Dim da As New PhoneMonitoringBF.sAttachmentDataAdapter
        Try
            da.Fill(ds, intID)
            dgAttachments.DataSource = (ds.Tables(0))
        Catch ex As Exception
            MessageBox.Show("Error Populating grid" & ex.Message)
        End Try
    End Sub
    Private Sub dgAttachments_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAttachments.InitializeLayout
        ' btnToFile and the delete and update buttons depend on this column order: cell 0 holds
        ' the attachment id and cell 1 holds the file path.
        dgAttachments.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgAttachments.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAttachments.DisplayLayout.Bands(0).Columns(1).Header.Caption = "File Path"
        dgAttachments.DisplayLayout.Bands(0).Columns(2).Width = 150
        dgAttachments.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Type"
    End Sub
    ''' <summary>
    ''' Checks every required field in one pass so that all failures are shown red together; fields
    ''' that pass are reset to white. The duplicate-code case is the exception: it shows a message
    ''' and returns False at once, leaving later fields' colours unchanged.
    ''' </summary>
    Private Function CheckData(ByVal strContactCode As String) As Boolean
        Dim IsValid As Boolean = True
        If cmbSalutation.Value Is Nothing Then
            lblErrorInfo.Visible = True
            cmbSalutation.Appearance.BackColor = Color.Red
            IsValid = False
        Else
            cmbSalutation.Appearance.BackColor = Color.White
        End If
        If String.IsNullOrEmpty(strContactCode) = True Then
            lblErrorInfo.Visible = True
            txtCode.Appearance.BackColor = Color.Red
            IsValid = False
        Else
            ' Only new contacts (gContactID 0 or less) are checked for a duplicate code here;
            ' edits are checked in btnSaveExit.
            If ApplicationVariables.gContactID <= 0 Then
                Dim ds As DataSet = clsDatabaseFunctions.ContactGetDataset(ApplicationVariables.gCompanyID, strContactCode, "", "")
                If ds.Tables(0).Rows.Count > 0 Then
                    MessageBox.Show("Duplicate Contact Code! Try again!", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                Else
                    txtCode.Appearance.BackColor = Color.White
                End If
            End If
        End If
        If String.IsNullOrEmpty(txtFirstName.Text) = True Then
            lblErrorInfo.Visible = True
            txtFirstName.Appearance.BackColor = Color.Red
            IsValid = False
        Else
            txtFirstName.Appearance.BackColor = Color.White
        End If
        If String.IsNullOrEmpty(txtLastName.Text) = True Then
            lblErrorInfo.Visible = True
            txtLastName.Appearance.BackColor = Color.Red
            IsValid = False
        Else
            txtLastName.Appearance.BackColor = Color.White
        End If
        If cmbDepartment.Value Is Nothing Then
            lblErrorInfo.Visible = True
            cmbDepartment.Appearance.BackColor = Color.Red
            IsValid = False
        Else
            cmbDepartment.Appearance.BackColor = Color.White
        End If
        ' lblErrorInfo is hidden only when every check passed.
        If IsValid = True Then
            lblErrorInfo.Visible = False
        End If
        Return IsValid
    End Function
    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intContactID As Integer)
        ' Id 0 means create mode, so the form stays blank apart from the Load defaults.
        If intContactID = 0 Then Exit Sub
        Dim ds As New PhoneMonitoringBF.xContactsDataSet
        Dim da As New PhoneMonitoringBF.xContactsDataAdapter
        Try
            ' Fields are read from row 0 by position (1 to 16, skipping 14). A missing row or a
            ' value that cannot convert throws, and the catch shows it; fields assigned before the
            ' failure keep their values.
            da.Fill(ds, intContactID)
            txtCode.Text = ds.Tables(0).Rows(0).Item(1)
            ' Keeps the code as loaded so that ValidateContactCode can tell later whether the user
            ' changed it.
            m_strContactCode = txtCode.Text
            txtPosition.Text = ds.Tables(0).Rows(0).Item(2)
            txtFirstName.Text = ds.Tables(0).Rows(0).Item(3)
            txtLastName.Text = ds.Tables(0).Rows(0).Item(4)
            txtInitials.Text = ds.Tables(0).Rows(0).Item(5)
            txtPhone1.Text = ds.Tables(0).Rows(0).Item(6)
            txtPhone2.Text = ds.Tables(0).Rows(0).Item(7)
            txtMobile.Text = ds.Tables(0).Rows(0).Item(8)
            txtFax.Text = ds.Tables(0).Rows(0).Item(9)
            txtEmail.Text = ds.Tables(0).Rows(0).Item(10)
            txtNote.Text = ds.Tables(0).Rows(0).Item(11)
            chkIsActive.Checked = ds.Tables(0).Rows(0).Item(12)
            cmbSalutation.Value = ds.Tables(0).Rows(0).Item(13)
            cmbDepartment.Value = ds.Tables(0).Rows(0).Item(15)
            ' Once this global is set, btnSaveExit does not substitute the default picture.
            ApplicationVariables.gContactPicture = ds.Tables(0).Rows(0).Item(16)
            pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(ApplicationVariables.gContactPicture)
            PopulateDataGrid(intContactID)
        Catch ex As Exception
            MessageBox.Show("Populateform failed :" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the column 0 id of the first contact in the company with this code, or 0 if there is
    ''' none. It serves both as the lookup for new contacts and as the duplicate check for edits.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Integer, ByVal strCode As String) As Integer
        Dim intID As Integer = 0
        Dim ds As DataSet
        ds = clsDatabaseFunctions.ContactGetDataset(intCoID, strCode, "", "")
        If ds.Tables(0).Rows.Count > 0 Then
            intID = ds.Tables(0).Rows(0).Item(0)
        Else
            intID = 0
        End If
        Return intID
    End Function
    ''' <summary>
    ''' Searches by the current txtCode text. If no contact has that code, it returns True. If
    ''' matches exist, it returns True only when strCode equals the trimmed text, meaning the code
    ''' is unchanged. An exception is logged and falls through to the initial True.
    ''' </summary>
    Private Function ValidateContactCode(ByVal strCode As String) As Boolean
        Dim isValid As Boolean = True
        Dim ds As New DataSet
        Try
            ds = clsDatabaseFunctions.GetContactsByCodeName(txtCode.Text, "", "")
            If ds.Tables(0).Rows.Count > 0 Then
                If strCode.Equals(txtCode.Text.Trim) = True Then
                    Return True
                Else
                    MessageBox.Show("Duplicate Contact Code! Try again!", "Insert/Update Contact", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtCode.Select()
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("ValidateContactCode", ex.Message)
        End Try
        Return isValid
    End Function
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim ret As Boolean
        Dim intID As Integer
        Dim strCode As String = ""
        Dim strPath As String
        Dim intCheckID As Integer
        ' Any code containing "default", in any letter case, is replaced with a generated one. For
        ' example, code "Default", first name "Ann", last name "Lee" and company 7 give "Ann Lee
        ' 7".
        If txtCode.Text.Trim.ToLower.Contains("default") = True Then
            strCode = txtFirstName.Text & " " & txtLastName.Text & " " & ApplicationVariables.gCompanyID.ToString
        Else
            strCode = txtCode.Text
        End If
        Dim isValidData As Boolean = CheckData(strCode)
        If isValidData = True Then
            ' CheckData has just rejected new contacts whose code already exists, using the same
            ' lookup. So for a new contact ValidateData normally returns 0, which leads to
            ' ContactInsert.
            If ApplicationVariables.gContactID > 0 Then
                intID = ApplicationVariables.gContactID
            Else
                intID = ValidateData(ApplicationVariables.gCompanyID, strCode)
            End If
            ' With no picture loaded, the configured DefaultPicturePath is used if that file
            ' exists; otherwise cross.jpg in the startup folder is used.
            If ApplicationVariables.gContactPicture Is Nothing Then
                If System.IO.File.Exists(System.Configuration.ConfigurationManager.AppSettings("DefaultPicturePath")) = True Then
                    strPath = System.Configuration.ConfigurationManager.AppSettings("DefaultPicturePath")
                Else
                    strPath = Application.StartupPath & "\cross.jpg"
                End If
                ApplicationVariables.gContactPicture = clsGeneralMethods.ReadImageToByteArray(strPath)
            End If
            If intID > 0 Then
                ' A result of 0 means no contact in the company has this code, so the update goes
                ' ahead. Otherwise the match may be this contact itself. For example, code "A1"
                ' loaded and left unchanged finds its own row, and ValidateContactCode("A1")
                ' passes. Changing the code to another contact's "B2" shows the duplicate message
                ' and stops.
                intCheckID = ValidateData(ApplicationVariables.gCompanyID, strCode)
                If intCheckID = 0 Then 'not duplicated 
                    ret = clsDatabaseFunctions.ContactUpdate(intID, strCode, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, ApplicationVariables.gCompanyID, cmbDepartment.Value, ApplicationVariables.gContactPicture)
                Else
                    If ValidateContactCode(m_strContactCode) = True Then
                        ret = clsDatabaseFunctions.ContactUpdate(intID, strCode, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, ApplicationVariables.gCompanyID, cmbDepartment.Value, ApplicationVariables.gContactPicture)
                    Else
                        Exit Sub
                    End If
                End If

            Else
                ret = clsDatabaseFunctions.ContactInsert(strCode, txtPosition.Text, txtFirstName.Text, txtLastName.Text, txtInitials.Text, txtPhone1.Text, txtPhone2.Text, txtMobile.Text, txtFax.Text, txtEmail.Text, txtNote.Text, chkIsActive.Checked, cmbSalutation.Value, ApplicationVariables.gCompanyID, cmbDepartment.Value, ApplicationVariables.gContactPicture)
            End If
            ' Setting DialogResult closes the form when it was opened with ShowDialog. On failure
            ' the form stays open with the error text.
            If ret = True Then
                UltraTabControl1.Tabs(1).Visible = True
                UltraTabControl1.Tabs(2).Visible = True
                lblMsg.Appearance.ForeColor = Color.Green
                lblMsg.Text = "Contact Saved"
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                lblMsg.Text = "Error! Contact Not Saved"
            End If
        End If
    End Sub
    Private Sub btnSalutation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmSalutationEdit
        frm.ShowDialog()
        ' Rebinding after the dialog closes makes salutations added there selectable.
        PoplulateSalutation()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Id 0 is what the dialog receives for a new attachment; btnUpdate passes the selected
        ' row's id instead.
        ApplicationVariables.gAttachmentID = 0
        Dim frm As New frmAttachmentEdit()
        frm.ShowDialog()
        PopulateDataGrid(ApplicationVariables.gContactID)
    End Sub
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim intID As Integer = 0
        Try
            ' With no active row the cast throws, and the id falls back to 0, the same value Add
            ' uses.
            intID = CInt(dgAttachments.ActiveRow.Cells(0).Value)
        Catch ex As Exception
            intID = 0
        End Try
        ApplicationVariables.gAttachmentID = intID
        Dim frm As New frmAttachmentEdit()
        frm.ShowDialog()
        PopulateDataGrid(ApplicationVariables.gContactID)
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim ds As New PhoneMonitoringBF.xAttachmentDataSet
        Dim da As New PhoneMonitoringBF.xAttachmentDataAdapter
        Dim ret As Integer
        ret = MsgBox("Are you sure you want to delete attachment?", MsgBoxStyle.YesNo, "Delete Attachment")
        Select Case ret
            ' 6 is the value of MsgBoxResult.Yes; any other answer does nothing.
            Case 6
                Try
                    Dim intID As Integer = CInt(dgAttachments.ActiveRow.Cells(0).Value)
                    Dim dsA As DataSet = clsDatabaseFunctions.AttachmentGetDataset(intID)
                    ' The file on disk, taken from column 3 of the attachment record, is deleted
                    ' before the row. If the file deletion throws, the row is kept, and the grid
                    ' is refreshed in either case.
                    System.IO.File.Delete(dsA.Tables(0).Rows(0).Item(3))
                    da.Fill(ds, intID)
                    ds.xAttachment(0).Delete()
                    da.Update(ds)
                    lblMsg.Appearance.ForeColor = Color.Green
                    lblMsg.Text = "Attachment deleted"
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                PopulateDataGrid(ApplicationVariables.gContactID)
        End Select
    End Sub
    Private Sub btnToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToFile.Click
        Try
            ' The destination folder is column 2 of the first default row, and the copy keeps the
            ' source file name. The two-argument File.Copy throws if that file already exists. The
            ' record is then repointed to the copy, while the source file stays where it was.
            Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset(ApplicationVariables.gstrSavePath)
            Dim strSavePath As String = ds.Tables(0).Rows(0).Item(2)
            Dim strSourceFilePath As String = dgAttachments.ActiveRow.Cells(1).Value
            Dim strDestinationFilePath As String = (strSavePath & "\" & System.IO.Path.GetFileName(strSourceFilePath))
            System.IO.File.Copy(strSourceFilePath, strDestinationFilePath)
            clsDatabaseFunctions.AttachmentUpdateFileName(dgAttachments.ActiveRow.Cells(0).Value, strDestinationFilePath)
            lblMsg.Text = "Files Copied to default location"
            PopulateDataGrid(ApplicationVariables.gContactID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub btnAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPicture.Click
        Dim op As New OpenFileDialog()
        Dim strPath As String = ""
        Try
            op.Title = "Add Picture"
            op.InitialDirectory = "c:\"
            op.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
            ' Index 2 selects the second filter entry; both entries match every file.
            op.FilterIndex = 2
            op.RestoreDirectory = True
            If op.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                strPath = op.FileName
                ' The chosen picture is stored for gContactID immediately, without waiting for
                ' Save.
                ApplicationVariables.gContactPicture = clsGeneralMethods.ReadImageToByteArray(strPath)
                clsDatabaseFunctions.ContactUpdatePicture(ApplicationVariables.gContactID, ApplicationVariables.gContactPicture)
                pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(ApplicationVariables.gContactPicture)
            End If
        Catch ex As Exception
            MessageBox.Show("Error Saving picture " & ex.Message)
        End Try
    End Sub
    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        Dim frm As New frmDepartmentEdit(frmDepartmentEdit.FormMode.Create)
        frm.ShowDialog()
        ' After the dialog, rebinding with gDepartmentID preselects that department when it is
        ' positive. The global is then reset to 0 so a later rebind does not reuse it.
        PoplulateDepartment(ApplicationVariables.gDepartmentID)
        ApplicationVariables.gDepartmentID = 0
    End Sub
    Private Sub btnClearPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPicture.Click
        ' Resets the picture to the same default btnSaveExit uses and saves it immediately. Any
        ' error here is swallowed without a message.
        Try
            Dim strPath As String
            If System.IO.File.Exists(System.Configuration.ConfigurationManager.AppSettings("DefaultPicturePath")) = True Then
                strPath = System.Configuration.ConfigurationManager.AppSettings("DefaultPicturePath")
            Else
                strPath = Application.StartupPath & "\cross.jpg"
            End If
            ApplicationVariables.gContactPicture = clsGeneralMethods.ReadImageToByteArray(strPath)
            clsDatabaseFunctions.ContactUpdatePicture(ApplicationVariables.gContactID, ApplicationVariables.gContactPicture)
            pbPicture.Image = clsGeneralMethods.GetImageFromByteArray(ApplicationVariables.gContactPicture)
        Catch ex As Exception

        End Try
    End Sub
End Class

' A small dialog that adds a customer company and one contact for it in a single save, using
' PhoneMonitoringBO's database helpers for lookup lists, duplicate checks and inserts. Load fills
' three combo boxes from the database and copies the constructor's values into the fields. Save
' runs both validators, inserts the company unless its code already exists, then checks the
' contact code, resolves the company ID and inserts the contact. A mode flag set by the chosen
' constructor decides whether an existing company code is an error or is reused. The outcome
' reaches the caller through DialogResult.
Imports PhoneMonitoringBO
Imports System.Configuration

Public Class frmQuickAddCustomer
    Inherits System.Windows.Forms.Form

#Region "Private Variables"
    Private m_frmParent As Form
    Private m_lngCompanyID As Long = 0
    Private m_strCompanyCode As String
    Private m_strCustomerName As String
    Private m_strContactFirstName As String
    ''' <summary>
    ''' Zero means no company type was passed in, so Load leaves the type combo unselected.
    ''' </summary>
    Private m_lngCompanyTypeID As Long = 0
    ''' <summary>
    ''' True means both the company and the contact are new, so an existing company code is rejected
    ''' on save; False allows reuse of an existing company.
    ''' </summary>
    Private m_blnIsAddCustomerAndContact As Boolean = True
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Add-both mode: only the customer name is prefilled and the company ID stays 0 until save
    ''' looks it up.
    ''' </summary>
    Public Sub New(ByRef frm As Form, ByVal strCustName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_frmParent = frm
        m_strCustomerName = strCustName
    End Sub

    ''' <summary>
    ''' Existing-company mode: the caller supplies ID, code, type and contact first name, and the
    ''' mode flag is cleared so save will not reject the company code as a duplicate.
    ''' </summary>
    Public Sub New(ByRef frm As Form, ByVal lngCompID As Long, ByVal strCode As String, ByVal strCustName As String, ByVal strContactFirstName As String, ByVal lngCompTypeID As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_frmParent = frm
        m_lngCompanyID = lngCompID
        m_strCompanyCode = strCode
        m_strCustomerName = strCustName
        m_strContactFirstName = strContactFirstName
        m_lngCompanyTypeID = lngCompTypeID
        m_blnIsAddCustomerAndContact = False
    End Sub
#End Region

#Region "Form Methods"
    Private Sub frmQuickAddCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PoplulateCompanyType()
        ' Zero skips the preselection step in PoplulateDepartment, since it only sets a value when
        ' the ID is greater than 0.
        PoplulateDepartment(0)
        PoplulateSalutation()

        If Not String.IsNullOrEmpty(m_strCompanyCode) Then
            txtCode.Text = m_strCompanyCode
        End If
        txtName.Text = m_strCustomerName
        txtFirstName.Text = m_strContactFirstName

        If m_lngCompanyTypeID <> 0 Then
            cmbCoType.Value = m_lngCompanyTypeID
        End If

        ' Focus goes to the first field still needing input: the code, then the company type,
        ' otherwise the salutation.
        If txtCode.TextLength = 0 Then
            txtCode.Select()
        Else
            If cmbCoType.Text.Equals("") Then
                cmbCoType.Select()
            Else
                cmbSalutation.Select()
            End If
        End If
    End Sub

    Private Sub PoplulateCompanyType()
        Dim dtsCompanyType As DataSet
        dtsCompanyType = clsDatabaseFunctions.CompanyTypeGetDataset("", True)
        Me.cmbCoType.DataSource = dtsCompanyType
        Me.cmbCoType.DisplayMember = "CompanyTypeName"
        Me.cmbCoType.ValueMember = "CompanyTypeID"
        Me.cmbCoType.DataBind()
        ' The first column (the ID) is hidden so the dropdown shows only readable columns.
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub PoplulateSalutation()
        Dim dtsSalutation As DataSet
        dtsSalutation = clsDatabaseFunctions.SalutationGetDataset("")
        Me.cmbSalutation.DataSource = dtsSalutation
        Me.cmbSalutation.DisplayMember = "SalutationName"
        Me.cmbSalutation.ValueMember = "SalutationID"
        Me.cmbSalutation.DataBind()
        cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Binds all departments and, when intID is positive, selects that department before the grid
    ''' columns are captioned and sized.
    ''' </summary>
    Private Sub PoplulateDepartment(ByVal intID As Integer)
        Dim dtsDepartment As DataSet
        dtsDepartment = clsDatabaseFunctions.DepartmentGetDataset("", "", True)
        Me.cmbDepartment.DataSource = dtsDepartment
        Me.cmbDepartment.DisplayMember = "DepartmentName"
        Me.cmbDepartment.ValueMember = "DepartmentID"
        Me.cmbDepartment.DataBind()

        If intID > 0 Then
            cmbDepartment.Value = intID
        End If
        cmbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 200
        cmbDepartment.DisplayLayout.Bands(0).Columns(3).Hidden = True
    End Sub

    ''' <summary>
    ''' Every check sets the field to red or back to white, so a second attempt clears highlights
    ''' from an earlier failure; all three checks run even after one fails.
    ''' </summary>
    Private Function ValidateCompanyInput() As Boolean
        Dim blnIsValid As Boolean = True
        If txtCode.TextLength <= 0 Then
            blnIsValid = False
            txtCode.Appearance.BackColor = Color.Red
        Else
            txtCode.Appearance.BackColor = Color.White
        End If

        If txtName.TextLength <= 0 Then
            blnIsValid = False
            txtName.Appearance.BackColor = Color.Red
        Else
            txtName.Appearance.BackColor = Color.White
        End If

        Dim objCoType As xCompanyTypes

        ' The type is validated by looking up the typed text, not by the combo selection, so free
        ' text that matches no type is rejected.
        objCoType = clsDatabaseFunctions.GetCompanyType(cmbCoType.Text)
        If IsNothing(objCoType) Then
            blnIsValid = False
            cmbCoType.Appearance.BackColor = Color.Red
        Else
            cmbCoType.Appearance.BackColor = Color.White
        End If

        Return blnIsValid
    End Function

    Private Function ValidateContactInput() As Boolean
        Dim blnIsValid As Boolean = True
        Dim dtsMaster As DataSet = Nothing

        If cmbSalutation.Text.Trim.Length <= 0 Then
            blnIsValid = False
            cmbSalutation.Appearance.BackColor = Color.Red
        Else
            cmbSalutation.Appearance.BackColor = Color.White
        End If
        If txtContactCode.TextLength <= 0 Then
            blnIsValid = False
            txtContactCode.Appearance.BackColor = Color.Red
        Else
            txtContactCode.Appearance.BackColor = Color.White
        End If
        If txtFirstName.TextLength <= 0 Then
            blnIsValid = False
            txtFirstName.Appearance.BackColor = Color.Red
        Else
            txtFirstName.Appearance.BackColor = Color.White
        End If
        If txtLastName.TextLength <= 0 Then
            blnIsValid = False
            txtLastName.Appearance.BackColor = Color.Red
        Else
            txtLastName.Appearance.BackColor = Color.White
        End If
        If cmbDepartment.Text.Length <= 0 Then
            blnIsValid = False
            cmbDepartment.Appearance.BackColor = Color.Red
        Else
            cmbDepartment.Appearance.BackColor = Color.White
        End If

        ' This database lookup recolors the salutation after the emptiness check, so the final
        ' color follows the lookup while either failure still leaves the result false.
        dtsMaster = clsDatabaseFunctions.SalutationGetDataset(cmbSalutation.Text)
        If dtsMaster.Tables(0).Rows.Count <= 0 Then
            cmbSalutation.Appearance.BackColor = Color.Red
            blnIsValid = False
        Else
            cmbSalutation.Appearance.BackColor = Color.White
        End If

        ' Department text is likewise checked against the database, overriding the earlier color
        ' for that field.
        dtsMaster = clsDatabaseFunctions.DepartmentGetDataset("", cmbDepartment.Text, True)
        If dtsMaster.Tables(0).Rows.Count <= 0 Then
            cmbDepartment.Appearance.BackColor = Color.Red
            blnIsValid = False
        Else
            cmbDepartment.Appearance.BackColor = Color.White
        End If

        Return blnIsValid
    End Function

    ''' <summary>
    ''' Returns the first column of the matching contact row only when exactly one row is found; no
    ''' match or several matches both give 0.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Integer, ByVal strCode As String) As Integer
        Dim intID As Integer = 0
        Dim dtsMaster As DataSet

        dtsMaster = clsDatabaseFunctions.ContactGetDataset(CStr(intCoID), strCode, "", "")
        If dtsMaster.Tables(0).Rows.Count = 1 Then
            intID = CInt(dtsMaster.Tables(0).Rows(0)(0))
        Else
            intID = 0
        End If
        Return intID
    End Function
#End Region

#Region "Control Method"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' No tells the caller nothing was saved.
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim blnAddCompanyGood As Boolean = True
        Dim blnContactOK As Boolean = True
        Dim dtsMaster As DataSet = Nothing

        ' VB And evaluates both sides, so both validators always run and every invalid field gets
        ' highlighted at once.
        If Me.ValidateCompanyInput = True And Me.ValidateContactInput = True Then
            Dim intContactID As Integer
            Dim strCompanyCode As String = ""
            Dim strContactCode As String = ""

            ' A code containing "default" in any case is replaced by name plus type, e.g. name
            ' "Acme" with type "Retail" gives "Acme Retail".
            If txtCode.Text.ToLower.Contains("default") = True Then
                strCompanyCode = txtName.Text & " " & cmbCoType.Text
            Else
                strCompanyCode = txtCode.Text
            End If
            dtsMaster = clsDatabaseFunctions.GetCompanyByCodeName(strCompanyCode, "")
            If dtsMaster.Tables(0).Rows.Count = 0 Then
                ' Insert failure is only recorded here; the contact is still attempted and the
                ' combined error appears at the end.
                If clsDatabaseFunctions.CompanyInsert(strCompanyCode, txtName.Text, "", True, "", cmbCoType.Text, "", ApplicationVariables.gCompanyID) = False Then
                    blnAddCompanyGood = False
                End If
            Else
                ' In existing-company mode a matching code is the expected company, so processing
                ' continues with it.
                If Me.m_blnIsAddCustomerAndContact = True Then
                    MsgBox("Duplicate 'Company Code'! Try again.", MsgBoxStyle.Information, "Form Validation")
                    txtCode.SelectAll()
                    Exit Sub
                End If
            End If


            If ApplicationVariables.gContactID > 0 Then
                intContactID = ApplicationVariables.gContactID
            Else
                intContactID = Me.ValidateData(ApplicationVariables.gCompanyID, txtCode.Text)
            End If

            ' A picture is only loaded when none is held globally: the configured default path if
            ' that file exists, otherwise cross.jpg in the startup folder; later saves reuse it.
            If ApplicationVariables.gContactPicture Is Nothing Then
                Dim strFileName As String
                If System.IO.File.Exists(ConfigurationManager.AppSettings("DefaultPicturePath")) = True Then
                    strFileName = ConfigurationManager.AppSettings("DefaultPicturePath")
                Else
                    strFileName = Application.StartupPath & "\cross.jpg"
                End If
                ApplicationVariables.gContactPicture = clsGeneralMethods.ReadImageToByteArray(strFileName)
            End If

            ' Same "default" rule as the company code, e.g. "Jane", "Doe" and company ID 7 give
            ' "Jane Doe 7".
            If txtContactCode.Text.ToLower.Contains("default") = True Then
                strContactCode = txtFirstName.Text & " " & txtLastName.Text & " " & ApplicationVariables.gCompanyID.ToString
            Else
                strContactCode = txtContactCode.Text
            End If
            dtsMaster = clsDatabaseFunctions.GetContactsByCodeName(strContactCode, "", "")
            If dtsMaster.Tables(0).Rows.Count > 0 Then
                MsgBox("Duplicate 'Contact Code'! Try again.", MsgBoxStyle.Information, "Form Validation")
                txtContactCode.SelectAll()
                ' The company may already have been inserted above, so the mode flag is cleared to
                ' stop the next Save click rejecting that company as a duplicate.
                Me.m_blnIsAddCustomerAndContact = False
                Exit Sub
            Else
                ' In add-both mode the ID is still 0, so the company is re-read by code after the
                ' insert to get its generated CompanyID.
                If m_lngCompanyID = 0 Then
                    dtsMaster = clsDatabaseFunctions.GetCompanyByCodeName(strCompanyCode, "")
                    If dtsMaster.Tables(0).Rows.Count > 0 Then
                        m_lngCompanyID = CLng(dtsMaster.Tables(0).Rows(0).Item("CompanyID").ToString)
                    Else
                        MsgBox("Error! Customer and Contact not saved.")
                        txtCode.SelectAll()
                        Exit Sub
                    End If
                End If
                ' The Long company ID is narrowed with CInt; salutation and department come from
                ' the combo Values, which validation has checked exist.
                If clsDatabaseFunctions.ContactInsert(strContactCode, "", txtFirstName.Text, txtLastName.Text, "", "", "", "", "", "", "", True, CInt(cmbSalutation.Value), CInt(m_lngCompanyID), CInt(cmbDepartment.Value), ApplicationVariables.gContactPicture) = False Then
                    blnContactOK = False
                End If
            End If

            ' OK is set only when both inserts reported success; otherwise the form stays open
            ' with an error message.
            If blnAddCompanyGood = True And blnContactOK = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Error! Customer and Contact not saved.")
            End If
        End If
    End Sub
#End Region 'Control Methods

End Class

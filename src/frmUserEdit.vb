''' <summary>
''' A Windows form that creates or edits one user account. On load it fills the privilege dropdown,
''' then loads the user whose ID is in ApplicationVariables.gUserID into the fields, if that ID is
''' nonzero. On save it checks the required fields first. It then looks up user IDs by exact
''' username to choose between inserting a user, updating the loaded one, or rejecting a name
''' another user already holds. The constructor's mode decides whether a name match may still lead
''' to an update, and m_strUserName carries the loaded name from PopulateForm to the save handler.
''' </summary>
Public Class frmUserEdit

    Public Enum FormMode
        Create
        Edit
    End Enum

    ''' <summary>
    ''' Stays empty unless PopulateForm loads a record; the save handler uses its length to tell
    ''' whether an existing user was loaded.
    ''' </summary>
    Private m_strUserName As String = ""
    ''' <summary>
    ''' Only Edit lets a save go on when the looked-up name already belongs to a user; in Create
    ''' mode any match is reported as a duplicate.
    ''' </summary>
    Private mode As FormMode

    Public Sub New(ByVal m As FormMode)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        mode = m
    End Sub

#Region "Private Functions"

    ''' <summary>
    ''' Binds the combo to the dataset from PrivilegeGetDataset, showing PrivilegeDescription and
    ''' storing PrivilegeID, so cmbUserPrivilege.Value is the ID that the save handler converts with
    ''' CInt.
    ''' </summary>
    Private Sub PopulatePrivilegeCombo()
        Dim dsPrivilege As DataSet = clsDatabaseFunctions.PrivilegeGetDataset("")
        cmbUserPrivilege.DataSource = dsPrivilege
        cmbUserPrivilege.DisplayMember = "PrivilegeDescription"
        cmbUserPrivilege.ValueMember = "PrivilegeID"
        cmbUserPrivilege.DataBind()
    End Sub

    ''' <summary>
    ''' Hides the first two columns and widens the third, so the dropdown shows one column; this
    ''' depends on the column order of the privilege dataset.
    ''' </summary>
    Private Sub cmbUserPrivilege_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUserPrivilege.InitializeLayout

        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(1).Hidden = True
        cmbUserPrivilege.DisplayLayout.Bands(0).Columns(2).Width = 150

        Return

    End Sub

    ''' <summary>
    ''' Returns the first column of the first row that matches the exact username, which callers
    ''' treat as the user ID. It returns 0 when no row matches and -1 for a null or empty name. For
    ''' example, a match whose first column is 12 returns 12. Errors are logged and rethrown so the
    ''' save handler reports them.
    ''' </summary>
    Private Function ValidateData(ByVal strUsername As String) As Integer
        Dim result As Integer = 0
        Try
            If String.IsNullOrEmpty(strUsername) Then
                result = -1
            Else
                Dim ds As New PhoneMonitoringBF.vwUsersByExactUserNameDataSet
                Dim da As New PhoneMonitoringBF.vwUsersByExactUserNameDataAdapter

                da.Fill(ds, strUsername)

                If ds.Tables(0).Rows.Count > 0 Then
                    result = CInt(ds.Tables(0).Rows(0).Item(0))
                Else
                    result = 0
                End If
            End If

        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("CheckingDuplicateUserName", ex.Message)
            Throw
        End Try

        Return result

    End Function

    ''' <summary>
    ''' ID 0 means there is no user to load, so the form keeps its defaults. Columns 1 to 4 are read
    ''' by position only when exactly one row comes back.
    ''' </summary>
    Private Sub PopulateForm(ByVal ID As Integer)
        Dim userInfo As PhoneMonitoringBO.UserInfo

        If ID = 0 Then
            Return
        End If

        Dim ds As New PhoneMonitoringBF.xUsersDataSet
        Dim da As New PhoneMonitoringBF.xUsersDataAdapter

        da.Fill(ds, ID)

        If ds Is Nothing Then
            Return
        End If

        If ds.Tables(0).Rows.Count = 1 Then
            txtUserName.Text = CStr(ds.Tables(0).Rows(0).Item(1))
            ' Keeps the loaded name apart from the text box, so save can still find the original
            ' record after the name is edited.
            m_strUserName = CStr(ds.Tables(0).Rows(0).Item(1))
            txtUserPassword.Text = CStr(ds.Tables(0).Rows(0).Item(2))

            If CBool(ds.Tables(0).Rows(0).Item(3)) Then
                chkIsActive.Checked = True
            Else
                chkIsActive.Checked = False
            End If

            cmbUserPrivilege.Value = ds.Tables(0).Rows(0).Item(4)

            ' The name and email fields come from a separate lookup; if it returns Nothing, they
            ' stay empty and validation will then require them.
            userInfo = clsDatabaseFunctions.GetUserInfo(ID)
            If userInfo IsNot Nothing Then
                txtFirstName.Text = userInfo.UserInfoFirstName
                txtLastName.Text = userInfo.UserInfoLastName
                txtEmail.Text = userInfo.UserInfoEmail
            End If
        End If

    End Sub

#End Region

#Region "Form Events"

    Private Sub frmUserEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Active defaults to checked and PopulateForm overwrites it when a record loads; the combo
        ' is filled before PopulateForm sets its Value.
        chkIsActive.Checked = True
        'set the defaults
        PopulatePrivilegeCombo()

        PopulateForm(ApplicationVariables.gUserID)

        Return
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If ValidateInputData() Then
                Dim DupUserID As Integer
                Dim iCurrentUserID As Integer

                ' Looks up the loaded name when there is one, otherwise the typed name; for
                ' example, when user ann is renamed to bob, DupUserID is ann's ID.
                Dim oldUserName As String = m_strUserName
                If oldUserName.Length > 0 Then
                    DupUserID = ValidateData(oldUserName)
                Else
                    DupUserID = ValidateData(txtUserName.Text.Trim)
                End If

                ' 0 means no user holds the looked-up name, so a new record is inserted, even in
                ' Edit mode.
                If DupUserID = 0 Then 'create record
                    clsDatabaseFunctions.UserInsert(txtUserName.Text.Trim, txtUserPassword.Text, chkIsActive.Checked, _
                                                      CInt(cmbUserPrivilege.Value), txtFirstName.Text.Trim, txtLastName.Text.Trim, _
                                                      txtEmail.Text.Trim)
                Else
                    If mode = FormMode.Edit Then
                        ' Checks whether the typed name is taken. For example, renaming ID 5: a
                        ' result of 0 (free) or 5 (name unchanged) updates ID 5, while 8 reports a
                        ' duplicate and keeps the form open.
                        iCurrentUserID = ValidateData(txtUserName.Text.Trim) 'if this username has been assigned to another user
                        If iCurrentUserID = 0 Then 'username might have been changed nothing was assigned to this username
                            clsDatabaseFunctions.UserUpdate(txtUserName.Text.Trim, txtUserPassword.Text, chkIsActive.Checked, _
                                         CInt(cmbUserPrivilege.Value), txtFirstName.Text.Trim, txtLastName.Text.Trim, _
                                          DupUserID, txtEmail.Text.Trim)
                        ElseIf DupUserID = iCurrentUserID Then
                            clsDatabaseFunctions.UserUpdate(txtUserName.Text.Trim, txtUserPassword.Text, chkIsActive.Checked, _
                                         CInt(cmbUserPrivilege.Value), txtFirstName.Text.Trim, txtLastName.Text.Trim, _
                                          DupUserID, txtEmail.Text.Trim)
                        Else
                            MsgBox("Username already existed!", MsgBoxStyle.Exclamation, "Update Info")
                            txtUserName.Select()
                            Return
                        End If
                    Else
                        MsgBox("Username already existed!", MsgBoxStyle.Exclamation, "Insert/Update Info")
                        txtUserName.Select()
                        Return
                    End If
                End If


                ' Reached only after an insert or update; the duplicate branches return early and
                ' leave the form open.
                Me.Close()
            End If

        Catch ex As Exception
            ' Any failure, including lookup errors rethrown by ValidateData, is logged and shown,
            ' and the form stays open.
            clsGeneralMethods.WriteToLogFile("SaveExitUpdUserClicked", ex.Message)
            MsgBox("The user could not be saved: " & ex.Message, MsgBoxStyle.Critical, "Insert/Update Info")
        End Try

        Return
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

        Return
    End Sub

#End Region

#Region "Validation Functions"

    ''' <summary>
    ''' Runs every check and collects one line per problem, so a single message lists them all; it
    ''' returns False if any check failed. Username and password are not trimmed here, so text made
    ''' only of spaces passes.
    ''' </summary>
    Private Function ValidateInputData() As Boolean
        Dim flag As Boolean = True
        Dim sb As New System.Text.StringBuilder

        'validate userName
        If txtUserName.Text.Count = 0 Then
            flag = False
            sb.AppendLine("Username is empty")
        End If

        'validate password
        If txtUserPassword.Text.Count = 0 Then
            flag = False
            sb.AppendLine("Password is empty")
        End If

        'validate userPrivilege
        If cmbUserPrivilege.Value Is Nothing Or cmbUserPrivilege.Text.Equals("") Then
            flag = False
            sb.AppendLine("User Privilege is empty")
        End If

        'validate first name
        If txtFirstName.Text.Count = 0 Then
            flag = False
            sb.AppendLine("FirstName is empty")
        End If

        'validate last name
        If txtLastName.Text.Count = 0 Then
            flag = False
            sb.AppendLine("LastName is empty")
        End If

        'validate email
        If txtEmail.Text.Length <= 0 Then
            flag = False
            sb.AppendLine("Email is empty")
        Else
            ' The format check runs only when the email is not empty, so an empty email gives one
            ' message, not two.
            If Not clsUtility.ValidateEmailAddress(txtEmail.Text) Then
                flag = False
                sb.AppendLine("Email is not valid")
            End If
        End If

        If Not flag Then
            MsgBox(sb.ToString, MsgBoxStyle.Exclamation, "Info")
        End If

        Return flag

    End Function

#End Region

End Class

''' <summary>
''' Logs a user in: on success CurrentUser, gUserID and a positive gResult are set and the login
''' is remembered in the "UserName" and "Password" settings, which Logout removes. Cancel leaves
''' gResult as it was (0 at start-up, -1 after a logout), so the caller ends the program.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' True when shown after a logout, which has just removed the remembered login.
    ''' </summary>
    Private m_blnRelogin As Boolean

    Public Sub New(ByVal blnRelogin As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_blnRelogin = blnRelogin
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' At start-up the last login is offered again. After a logout the settings are gone from
        ' the file, but ConfigurationManager still holds what it read, so they are not read then.
        If Not m_blnRelogin Then
            txtUserName.Text = clsAppconfigSettings.ReadSetting("UserName")
            txtPassword.Text = clsAppconfigSettings.ReadSetting("Password")
        End If
    End Sub

    ''' <summary>
    ''' The user's ID for an exact user name, or 0 when there is no such user.
    ''' </summary>
    Private Function GetUserID(ByVal strUserName As String) As Integer
        Dim ds As New PhoneMonitoringBF.vwUsersByExactUserNameDataSet
        Dim da As New PhoneMonitoringBF.vwUsersByExactUserNameDataAdapter

        da.Fill(ds, strUserName)
        If ds.Tables(0).Rows.Count > 0 Then
            Return CInt(ds.Tables(0).Rows(0).Item(0))
        End If
        Return 0
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim intUserID As Integer
        Dim ds As New PhoneMonitoringBF.xUsersDataSet
        Dim da As New PhoneMonitoringBF.xUsersDataAdapter

        If txtUserName.Text.Trim.Length = 0 Then
            MsgBox("Please enter your user name.", MsgBoxStyle.Exclamation, "Login")
            txtUserName.Select()
            Exit Sub
        End If

        Try
            intUserID = GetUserID(txtUserName.Text.Trim)
            If intUserID > 0 Then
                da.Fill(ds, intUserID)
            End If

            ' Row columns: 1 name, 2 password, 3 active, 4 privilege. An unknown name and a wrong
            ' password get the same answer.
            If intUserID <= 0 OrElse ds.Tables(0).Rows.Count = 0 OrElse _
               ds.Tables(0).Rows(0).Item(2).ToString <> txtPassword.Text Then
                MsgBox("The user name or password is incorrect.", MsgBoxStyle.Exclamation, "Login")
                txtPassword.Select()
                Exit Sub
            End If

            ' Users are never deleted, only made inactive, so this is what shuts a user out.
            If Not CBool(ds.Tables(0).Rows(0).Item(3)) Then
                MsgBox("This user is not active.", MsgBoxStyle.Exclamation, "Login")
                Exit Sub
            End If

            ApplicationVariables.CurrentUser = clsDatabaseFunctions.GetXUser(intUserID)
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("Login", ex.Message)
            MsgBox("Login failed: " & ex.Message, MsgBoxStyle.Critical, "Login")
            Exit Sub
        End Try

        ApplicationVariables.gUserID = intUserID
        ApplicationVariables.gResult = 1

        ' Remembering the login is a convenience: a config file that can't be written doesn't stop
        ' the login.
        Try
            clsAppconfigSettings.WriteSetting("UserName", txtUserName.Text.Trim)
            clsAppconfigSettings.WriteSetting("Password", txtPassword.Text)
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("Login", ex.Message)
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

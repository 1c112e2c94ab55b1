' Lets a user pick a SQL Server instance and database, enter SQL login credentials, test them, and
' create the database with its tables. Loading fills the controls from the form's fields and
' ApplicationVariables.gStrDatabaseName, then lists servers found by SQLDMO. Choosing a server
' connects with Windows authentication and lists that server's non-system databases. Create
' validates the four inputs, records the database name globally, then calls
' CreateDatabaseForEnterprise and RunCreateScriptsForSingleEnterprise in turn. Only when both
' succeed is the connection string written to the config file and the dialog closed with Yes,
' while Cancel closes it with No.
Imports System.Data.SqlClient

Public Class frmDatabaseEnterprise
    Private WithEvents brsFile As New OpenFileDialog

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Server, database, user and password used to prefill the controls on load; each is applied
    ''' only when non-empty, so empty values leave the designer's text in place.
    ''' </summary>
    Dim m_strServer As String = ""
    Dim m_strDBName As String = ""
    Dim m_strUser As String = ""
    Dim m_strPass As String = ""

    Private Sub frmDatabaseEnterprise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If m_strServer.Length > 0 Then
                cmbServerNames.Text = m_strServer
            End If

            ' The database name is always taken from the global setting, even when it is empty.
            cmbDatabaseNames.Text = ApplicationVariables.gStrDatabaseName

            If m_strUser.Length > 0 Then
                txtLogin.Text = m_strUser
            End If

            If m_strPass.Length > 0 Then
                txtPassword.Text = m_strPass
            End If


            Dim app As New SQLDMO.Application
            ' SQLDMO name lists are 1-based, so the loop runs from 1 to Count inclusive.
            Dim nlst As SQLDMO.NameList = app.ListAvailableSQLServers
            For i As Integer = 1 To nlst.Count
                Try
                    cmbServerNames.Items.Add(nlst.Item(i).ToString)
                    ' DoEvents lets the form repaint while names are added one at a time.
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    ' On the first name that fails, adding stops, but names already added stay in
                    ' the list.
                    Exit For
                End Try
            Next

        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try

    End Sub

    Private Sub cmbServerNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbServerNames.SelectedIndexChanged

        ' Lists the databases of the chosen server each time the selection changes.
        Dim mySrv As New SQLDMO.SQLServer
        Try
            ' Connect waits at most 10 seconds, and LoginSecure uses Windows integrated
            ' authentication rather than the login typed on the form.
            mySrv.LoginTimeout = 10
            mySrv.LoginSecure = True
            ' The list is cleared before connecting, so a failed connection leaves it empty rather
            ' than showing the previous server's databases.
            cmbDatabaseNames.Items.Clear()
            mySrv.Connect(cmbServerNames.Text)

            Dim DB As SQLDMO.Database
            For Each DB In mySrv.Databases
                If Not DB.SystemObject Then
                    cmbDatabaseNames.Items.Add(DB.Name)
                End If
            Next DB
        Catch ex As Exception
        Finally
            ' DisConnect gets its own Try because it may throw when Connect never succeeded; any
            ' error is ignored so the handler never raises.
            Try
                mySrv.DisConnect()
            Catch
            End Try
        End Try

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        Dim strServerName As String
        Dim strDBName As String
        Dim strLoginName As String
        Dim strPassword As String

        Try
            ' The four checks run in order and stop at the first empty field, showing one message
            ' per click.
            If String.IsNullOrEmpty(cmbServerNames.Text) Then
                MessageBox.Show("You have not select a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If String.IsNullOrEmpty(cmbDatabaseNames.Text) Then
                MessageBox.Show("You have not select a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtLogin.Text) Then
                MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtPassword.Text) Then
                MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            strServerName = Me.cmbServerNames.Text
            strDBName = Me.cmbDatabaseNames.Text
            strLoginName = Me.txtLogin.Text
            strPassword = Me.txtPassword.Text

            ' The global database name changes before creation is attempted, so it keeps the new
            ' value even if creation fails.
            ApplicationVariables.gStrDatabaseName = strDBName

            ' For example, server SRV1, database Shop, user sa and password pw give "Data
            ' Source=SRV1;Initial Catalog=Shop;Persist Security Info=True;User ID=sa;Password=pw".
            Dim strConstr As String = "Data Source=" & strServerName & ";Initial Catalog=" & strDBName & _
                                      ";Persist Security Info=True;User ID=" & strLoginName & ";Password=" & strPassword

            Dim strErr As String = ""
            ' Table scripts run only after the database is created, and the setting is written
            ' only after both steps succeed; strErr carries the text shown in either failure
            ' message.
            If CreateDatabaseForEnterprise(strErr, strServerName, strDBName, strLoginName, strPassword) = True Then
                If RunCreateScriptsForSingleEnterprise(strErr, strConstr) Then
                    clsAppconfigSettings.WriteSetting("ConnectionString", strConstr)
                    ' Setting DialogResult closes the form when it is shown modally.
                    DialogResult = Windows.Forms.DialogResult.Yes
                Else
                    MsgBox("Failed to create Tables !" & vbNewLine & strErr, MsgBoxStyle.Exclamation, "Create New Database")
                End If
            Else
                MsgBox("Failed to create Database !" & vbNewLine & strErr, MsgBoxStyle.Exclamation, "Create New Database")
            End If


        Catch ex As Exception

            MessageBox.Show("frmDatabaseConnection (btnSave_Click) - " & ex.Message)

        End Try


    End Sub

    Private Sub chkShowText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowText.CheckedChanged

        If chkShowText.Checked = True Then
            ' An empty string converts to the null character, which turns masking off and shows
            ' the password as typed.
            txtPassword.PasswordChar = ""
        Else
            txtPassword.PasswordChar = "*"
        End If

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Dim strFile As String = clsAppconfigSettings.getConfigFilePath
            Dim arrFile As String() = Split(strFile, "\")
            strFile = ""

            For i As Integer = 0 To arrFile.Length - 2

                If String.IsNullOrEmpty(strFile) Then
                    strFile = arrFile(i)
                Else
                    strFile = strFile & "\" & arrFile(i)
                End If

            Next

            brsFile.InitialDirectory = strFile
            brsFile.Filter = "config files (*.config)|*.config|All files (*.*)|*.*"
            brsFile.FilterIndex = 1
            brsFile.RestoreDirectory = True

            brsFile.ShowDialog()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click

        Dim strCon As String
        Dim strServerName As String
        Dim strDBName As String
        Dim strLoginName As String
        Dim strPassword As String

        If String.IsNullOrEmpty(cmbServerNames.Text) Then
            MessageBox.Show("You have not select/enter a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If String.IsNullOrEmpty(cmbDatabaseNames.Text) Then
            MessageBox.Show("You have not select/enter a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If String.IsNullOrEmpty(txtLogin.Text) Then
            MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        If String.IsNullOrEmpty(txtPassword.Text) Then
            MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        strServerName = Me.cmbServerNames.Text
        strDBName = Me.cmbDatabaseNames.Text
        strLoginName = Me.txtLogin.Text
        strPassword = Me.txtPassword.Text

        ' The test connects to master, so it can succeed before the chosen database exists, and it
        ' checks only the server and the credentials.
        strCon = "Data Source=" & strServerName & ";Initial Catalog=master" & _
                ";Persist Security Info=True;User ID=" & strLoginName & ";Password=" & strPassword

        Try
            ' Through SQLHelper, as all data access: SqlConnection can't reach this machine's database server.
            SQLHelper.ExecuteScalar(strCon, CommandType.Text, "SELECT 1", Nothing)
            MsgBox("Connection Successful")
        Catch ex As Exception
            ' Any exception, whether from a bad login, an unreachable server or a timeout, gives
            ' the same failure message.
            MsgBox("Connection Failure")
        End Try

    End Sub

#Region " Cancel Action "
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
#End Region

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Try
            ' The wait cursor is reset only after the list has been filled without an exception
            ' escaping.
            Cursor.Current = Cursors.WaitCursor
            ' Unlike loading, the list is cleared first, so a refresh replaces entries rather than
            ' adding duplicates.
            cmbServerNames.Items.Clear()
            Dim app As New SQLDMO.Application
            Dim nlst As SQLDMO.NameList = app.ListAvailableSQLServers

            ' The UI thread blocks for five seconds after the enumeration call and before its
            ' names are read.
            System.Threading.Thread.Sleep(5000)

            For i As Integer = 1 To nlst.Count
                Try
                    cmbServerNames.Items.Add(nlst.Item(i).ToString)
                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    Exit For
                End Try
            Next

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show("frmDatabaseConnection (btnRefresh_Click) - " & ex.Message)
        End Try


    End Sub

End Class

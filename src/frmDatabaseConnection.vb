' Lets the user pick a SQL Server and database and store a connection string in the application
' settings. On construction it checks whether the stored setting already works and exposes the
' answer through IsConnectionOk. When the form loads, SQL-DMO lists the reachable servers. Picking
' a server connects with Windows authentication to fill the database list. Saving validates the
' four inputs, builds the string with SqlConnectionStringBuilder, writes it under the
' ConnectionString key and closes the dialog, while other handlers toggle password masking, browse
' from the config file's folder or exit the application.
Imports PhoneMonitoringBusinessFramework
Imports System.Text
Imports System.Data.SqlClient

Public Class frmDatabaseConnection

    ''' <summary>
    ''' Created in the constructor and reused by every browse, so the dialog keeps its filter and
    ''' directory settings between clicks.
    ''' </summary>
    Private WithEvents brsFile As OpenFileDialog

    ''' <summary>
    ''' Set once in the constructor from TestDBConnection, so it reflects the stored setting as it
    ''' was when the form was created, not any value saved later.
    ''' </summary>
    Private blnIsConnectionOk As Boolean

    Public Property IsConnectionOk() As Boolean
        Get
            Return Me.blnIsConnectionOk
        End Get
        Set(value As Boolean)
            blnIsConnectionOk = value
        End Set
    End Property

    Public Sub New()
        brsFile = New OpenFileDialog()

        InitializeComponent()
        ' The test runs before the form is shown, so a caller can read IsConnectionOk right after
        ' construction and decide whether the dialog is needed at all.
        IsConnectionOk = TestDBConnection()
    End Sub

    ''' <summary>
    ''' A missing ConnectionString setting gives False without touching the database. Otherwise a
    ''' dataset request through clsDatabaseFunctions must finish without throwing. The returned data
    ''' is not inspected, and any exception counts as a failed connection.
    ''' </summary>
    Private Function TestDBConnection() As Boolean
        Try
            If clsAppconfigSettings.ReadSetting("ConnectionString") Is Nothing Then
                Return False
            Else
                Dim myDataSet As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)

                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub frmDatabaseConnection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SQLApp As SQLDMO.Application
        Dim lstNames As SQLDMO.NameList
        Dim lngCount As Integer

        Try
            ' SQL-DMO returns a NameList that is indexed from 1, which is why the loop runs from 1
            ' to Count.
            SQLApp = New SQLDMO.Application
            lstNames = SQLApp.ListAvailableSQLServers

            For lngCount = 1 To lstNames.Count
                Try
                    cmbServerNames.Items.Add(lstNames.Item(lngCount).ToString)
                    ' Lets the form repaint while the list fills. An error on any single entry
                    ' stops the loop and keeps the names added so far.
                    Application.DoEvents()
                Catch exnext As Exception
                    Exit For
                End Try
            Next
        Catch ex As Exception
            Debug.Write(ex.Message)
        End Try
    End Sub

    'select a server name and populated the database names
    Private Sub cmbServerNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbServerNames.SelectedIndexChanged
        Dim SQLServer As New SQLDMO.SQLServer
        Dim DBase As SQLDMO.Database

        Try
            ' The list is cleared first, so a failed connection leaves it empty rather than
            ' showing the previous server's databases.
            cmbDatabaseNames.Items.Clear()

            SQLServer.LoginTimeout = 10
            ' Integrated Windows login with a 10-second limit is used only to list databases; the
            ' saved string uses the SQL login typed below.
            SQLServer.LoginSecure = True
            SQLServer.Connect(cmbServerNames.Text)

            For Each DBase In SQLServer.Databases
                If Not DBase.SystemObject Then
                    cmbDatabaseNames.Items.Add(DBase.Name)
                End If
            Next
        Catch ex As Exception
        Finally
            Try
                ' Disconnect runs even when Connect failed, and its own error is swallowed so it
                ' cannot escape the handler.
                SQLServer.DisConnect()
            Catch
            End Try
        End Try
    End Sub

    'save the values to the appconfig
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strServerName As String
        Dim strDatabaseName As String
        Dim strUserName As String
        Dim strPassword As String

        Try
            ' The checks run in this order and only the first empty field is reported. Nothing is
            ' written until all four have values.
            If String.IsNullOrEmpty(cmbServerNames.Text) Then
                MessageBox.Show("You have not select a SQL server.", "Server Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf String.IsNullOrEmpty(cmbDatabaseNames.Text) Then
                MessageBox.Show("You have not select a Database.", "Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf String.IsNullOrEmpty(txtLogin.Text) Then
                MessageBox.Show("You have not enter a login name.", "Login Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf String.IsNullOrEmpty(txtPassword.Text) Then
                MessageBox.Show("You have not enter a password name.", "Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                strServerName = cmbServerNames.Text
                strDatabaseName = cmbDatabaseNames.Text
                strUserName = txtLogin.Text
                strPassword = txtPassword.Text

                Dim strConnectionString As String
                Dim objBuilder As New SqlConnectionStringBuilder()
                objBuilder.DataSource = strServerName
                objBuilder.InitialCatalog = strDatabaseName
                ' PersistSecurityInfo = True keeps the password in the connection string after a
                ' connection opens, and the builder quotes values that contain separators.
                objBuilder.PersistSecurityInfo = True
                objBuilder.UserID = strUserName
                objBuilder.Password = strPassword
                strConnectionString = objBuilder.ConnectionString

                clsAppconfigSettings.WriteSetting("ConnectionString", strConnectionString)

                ' Setting DialogResult closes a dialog shown with ShowDialog, and the caller
                ' receives Cancel: the new connection string takes effect after a restart.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show("frmDatabaseConnection (btnSave_Click) - " & ex.Message)
        End Try
    End Sub

    Private Sub chkShowText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowText.CheckedChanged
        ' Checked shows the password as typed, and unchecked masks every character with an
        ' asterisk.
        If chkShowText.Checked = True Then
            txtPassword.PasswordChar = ""
        Else
            txtPassword.PasswordChar = "*"
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim strFileName As String

        Dim strDirectory() As String
        Dim strPath As String
        Dim intCounter As Integer

        Try
            strFileName = clsAppconfigSettings.getConfigFilePath

            strDirectory = Split(strFileName, "\")
            strPath = ""

            ' The loop stops at Length - 2, so the last element, the file name, is dropped. For
            ' example, C:\App\bin\app.exe.config splits into four parts and rebuilds as
            ' C:\App\bin.
            For intCounter = 0 To strDirectory.Length - 2
                If String.IsNullOrEmpty(strPath) Then
                    strPath = strDirectory(intCounter)
                Else
                    strPath = strPath & "\" & strDirectory(intCounter)
                End If
            Next

            brsFile.InitialDirectory = strPath
            brsFile.Filter = "config files (*.config)|*.config|All files (*.*)|*.*"
            brsFile.FilterIndex = 1
            brsFile.RestoreDirectory = True

            brsFile.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExitProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitProgram.Click
        ' Ends the whole application, not just this dialog.
        Application.Exit()
    End Sub

    Function GetFileContents(ByVal strFullPath As String) As String
        Try
            Dim objReader As New System.IO.StreamReader(strFullPath)
            Dim sContents As String

            ' Reads the entire file in one call. On any failure the exception message is returned
            ' in place of the file contents.
            sContents = objReader.ReadToEnd()
            objReader.Close()

            Return sContents
        Catch Ex As Exception
            Return Ex.Message
        End Try
    End Function

    Private Function ParseContents(ByVal strContents As String, ByVal strOldConnectionString As String, ByVal strNewConnectionString As String) As String
        Dim objNewContents As New System.Text.StringBuilder(strContents)
        Dim objNewConnectionString As New System.Text.StringBuilder

        objNewConnectionString.Append(strNewConnectionString.ToString)

        ' StringBuilder.Replace changes every occurrence, so contents a=X;b=X with old X and new Y
        ' become a=Y;b=Y.
        objNewContents.Replace(strOldConnectionString, objNewConnectionString.ToString)

        Return objNewContents.ToString

    End Function

End Class

Imports System.Data.SqlClient
Imports System.IO
Imports NetAdvantage

Public Class StartupTests

    Public Sub New()
        Db.Fresh()
    End Sub

    ' The program's own config file, which the connection screens write.
    Private Shared ReadOnly ExeConfig As String = clsAppconfigSettings.getConfigFilePath()

    <Fact>
    Public Sub UnreachableDatabaseOpensTheDialogWhichRefusesEmptyFieldsSavesAndAsksForARestart()
        ' The config file is read first so the Finally block can restore it after the dialog has
        ' rewritten it.
        Dim original As String = File.ReadAllText(ExeConfig)
        ' The connection goes to the "master" catalog, so the test database can be dropped while
        ' nothing is connected to it.
        Dim b As New SqlConnectionStringBuilder(Db.Cnx) With {.InitialCatalog = "master"}
        ' Pools are cleared so that no pooled connection to the dropped database is reused later.
        Npgsql.NpgsqlConnection.ClearAllPools()
        ' With the database gone, Main cannot connect at startup and opens the connection dialog.
        SQLHelper.ExecuteNonQuery(b.ConnectionString, CommandType.Text, "DROP DATABASE netadvantage_test WITH (FORCE)", Nothing)
        Dim servers As New List(Of String), databases As New List(Of String)
        Try
            ' The clicks run after the timer's tick, so that the timer can answer their message boxes.
            Ui.OnShown(Of frmDatabaseConnection)(Sub(f) f.BeginInvoke(Sub()
                                                      servers.AddRange(f.cmbServerNames.Items.Cast(Of String)())
                                                      ' Each Save adds one more field than the one before,
                                                      ' so the five messages come in order: server,
                                                      ' database, login, password, then saved.
                                                      f.btnSave.PerformClick()
                                                      f.cmbServerNames.SelectedIndex = 0
                                                      databases.AddRange(f.cmbDatabaseNames.Items.Cast(Of String)())
                                                      f.btnSave.PerformClick()
                                                      ' The database name is typed, not picked, and the
                                                      ' listed names are checked below to include it and
                                                      ' leave out template1.
                                                      f.cmbDatabaseNames.Text = "netadvantage"
                                                      f.btnSave.PerformClick()
                                                      f.txtLogin.Text = "netadvantage"
                                                      f.btnSave.PerformClick()
                                                      f.txtPassword.Text = "netadvantage"
                                                      f.btnSave.PerformClick()
                                                  End Sub))
            Ui.Run(Sub() Ui.Invoke(GetType(mdlStartUp), "Main"))
            Assert.Equal({"127.0.0.1"}, servers)
            Assert.Contains("netadvantage", databases)
            Assert.DoesNotContain("template1", databases)
            Assert.Equal({"You have not select a SQL server.", "You have not select a Database.", "You have not enter a login name.",
                          "You have not enter a password name.", "Connection string saved. You must restart program to activate new setting"}, Ui.Messages)
            ' The saved connection string is read back from the config file's "ConnectionString"
            ' entry and must reach a database that has the admin user.
            Dim saved As String = Xml.Linq.XDocument.Load(ExeConfig).Descendants("add").First(Function(x) x.@key = "ConnectionString").@value
            Assert.Equal(1, CInt(SQLHelper.ExecuteScalar(saved, CommandType.Text, "SELECT COUNT(*) FROM xUsers WHERE UserName = 'admin'", Nothing)))
        Finally
            File.WriteAllText(ExeConfig, original)
        End Try
    End Sub

    <Fact>
    Public Sub FirstStartOnAnEmptyDatabaseSeedsEachLookupOnceAndTheNextStartAddsNoneWithoutTheDialog()
        ' c holds the test connection's parts; err receives the failure text and serves as the
        ' assertion's message.
        Dim c As New SqlConnectionStringBuilder(Db.Cnx), err As String = ""
        Npgsql.NpgsqlConnection.ClearAllPools()
        SQLHelper.ExecuteNonQuery(New SqlConnectionStringBuilder(Db.Cnx) With {.InitialCatalog = "master"}.ConnectionString, CommandType.Text, "DROP DATABASE netadvantage_test WITH (FORCE)", Nothing)
        ' Creating the database and running the create scripts leaves every lookup table empty, as
        ' the next assertion checks.
        Assert.True(clsDatabaseFunctions.CreateDatabaseForEnterprise(err, c.DataSource, c.InitialCatalog, c.UserID, c.Password) AndAlso clsDatabaseFunctions.RunCreateScriptsForSingleEnterprise(err, Db.Cnx), err)
        Dim counts As String = "SELECT (SELECT COUNT(*) FROM xCompanyStatus) || ',' || (SELECT COUNT(*) FROM CallStatus) || ',' || (SELECT COUNT(*) FROM CallPriority) || ',' || " &
            "(SELECT COUNT(*) FROM CallReferral) || ',' || (SELECT COUNT(*) FROM CallEnquiryType) || ',' || (SELECT COUNT(*) FROM xAddressTypes) || ',' || " &
            "(SELECT COUNT(*) FROM xSalutation) || ',' || (SELECT COUNT(*) FROM xState) || ',' || (SELECT COUNT(*) FROM xDefaults)"
        Assert.Equal("0,0,0,0,0,0,0,0,0", Db.Scalar(counts))
        For start As Integer = 1 To 2
            gResult = 0 ' as at a program's start: not logged in
            Dim dialogShown As Boolean = False
            ' If the connection dialog ever shows, it is answered No; the assertion below expects
            ' it never to appear.
            Ui.OnShown(Of frmDatabaseConnection)(Sub(f)
                                                      dialogShown = True
                                                      f.DialogResult = DialogResult.No
                                                  End Sub)
            ' The login is cancelled, so each pass runs only the startup seeding.
            Ui.OnShown(Of frmLogin)(Sub(f) f.btnCancel.PerformClick())
            Ui.Run(Sub() Ui.Invoke(GetType(mdlStartUp), "Main"))
            Assert.False(dialogShown)
            Assert.Empty(Ui.Messages)
            ' Both passes give the same counts, so the first start seeds each lookup and the
            ' second adds none.
            Assert.Equal("4,4,3,1,1,2,4,7,2", Db.Scalar(counts))
        Next
        Assert.Equal("1 Default,2 Customer,3 Employee,4 Supplier,5 TradingAs", Db.Scalar("SELECT string_agg(CompanyTypeID || ' ' || CompanyTypeName, ',' ORDER BY CompanyTypeID) FROM xCompanyTypes"))
        Assert.Equal("1 Administrator,2 General User,3 Guest User", Db.Scalar("SELECT string_agg(PrivilegeID || ' ' || PrivilegeDescription, ',' ORDER BY PrivilegeID) FROM xPrivileges"))
        Assert.Equal("1 Aus Australia", Db.Scalar("SELECT string_agg(CountryID || ' ' || CountryCode || ' ' || CountryName, ',') FROM xCountry"))
        ' Names compare case-insensitively, as on SQL Server.
        Assert.Equal("Unprocessed", clsDatabaseFunctions.GetCallStatus("UnProcessed").CallStatus)
    End Sub

    <Fact>
    Public Sub LogErrWritesItsRow()
        ' The logged row carries the current gUserID, here 1.
        gUserID = 1
        mdlLogging.LogErr("Disk full")
        Assert.Equal("Disk full 1", Db.Scalar("SELECT ErrorLoggingDescription || ' ' || UserID FROM xErrorLogging"))
    End Sub

    <Fact>
    Public Sub EnterpriseScreenTestsTheLoginCreatesADatabaseWithTheSchemaAndReportsAFailure()
        Dim original As String = File.ReadAllText(ExeConfig)
        Dim b As New SqlConnectionStringBuilder(Db.Cnx) With {.InitialCatalog = "master"}
        ' A database left by an earlier run is dropped, so the first create starts from nothing.
        SQLHelper.ExecuteNonQuery(b.ConnectionString, CommandType.Text, "DROP DATABASE IF EXISTS netadvantage_test_ent WITH (FORCE)", Nothing)
        Try
            Ui.Run(Sub()
                       Dim f As New frmDatabaseEnterprise
                       f.Show()
                       f.cmbServerNames.SelectedIndex = 0
                       f.cmbDatabaseNames.Text = "netadvantage_test_ent"
                       f.txtLogin.Text = "netadvantage"
                       ' The wrong password gives "Connection Failure" and the right one gives
                       ' "Connection Successful", the first two messages.
                       f.txtPassword.Text = "wrong"
                       f.btnTest.PerformClick()
                       f.txtPassword.Text = "netadvantage"
                       f.btnTest.PerformClick()
                       ' A successful create sets the dialog result to Yes and writes the new
                       ' catalog into the config file.
                       f.btnCreate.PerformClick()
                       Assert.Equal(DialogResult.Yes, f.DialogResult)
                       ' Creating the same database a second time is expected to give the third
                       ' message, the failure.
                       f.btnCreate.PerformClick()
                       Assert.Equal({"Connection Failure", "Connection Successful"}, Ui.Messages.Take(2))
                       Assert.StartsWith("Failed to create Database !", Ui.Messages(2))
                   End Sub)
            Dim saved As String = Xml.Linq.XDocument.Load(ExeConfig).Descendants("add").First(Function(x) x.@key = "ConnectionString").@value
            Assert.Contains("Initial Catalog=netadvantage_test_ent", saved)
            Assert.Equal(1, CInt(SQLHelper.ExecuteScalar(saved, CommandType.Text, "SELECT COUNT(*) FROM xUsers WHERE UserName = 'admin'", Nothing)))
        Finally
            ' The Finally block restores the config, clears pooled connections and drops the
            ' created database, whether or not the assertions passed.
            File.WriteAllText(ExeConfig, original)
            Npgsql.NpgsqlConnection.ClearAllPools()
            SQLHelper.ExecuteNonQuery(b.ConnectionString, CommandType.Text, "DROP DATABASE IF EXISTS netadvantage_test_ent WITH (FORCE)", Nothing)
        End Try
    End Sub

End Class

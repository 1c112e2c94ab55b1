' Starts the program. Main first records the running executable's folder in a fixed text file. It
' then checks the database connection and, if the check fails, lets the frmDatabaseConnection
' dialog decide whether to exit or continue. LoadMainForm seeds lookup and setting rows through
' LoadProgramDefaults, shows the login dialog, and runs the main menu only when gResult is
' positive afterwards. Seeding is check-then-insert for every fixed value, so repeated starts add
' only the rows that are missing.
Imports PhoneMonitoringBO
Imports System.IO

Module mdlStartUp

    ' *** Program Variables ***
    Dim blnValid As Boolean = False


    <STAThread()> _
    Public Sub Main()

        Try
            ' The file is deleted and recreated on every start, so it holds only the folder of the
            ' copy now running.
            Dim DeletePath As Boolean = File.Exists("C:\ValvaRioPath.txt")
            If DeletePath = True Then
                File.Delete("C:\ValvaRioPath.txt")
            End If

            Dim fs As IO.FileStream = _
              New FileStream("C:\ValvaRioPath.txt", FileMode.Create)
            Dim sw As StreamWriter = New StreamWriter(fs)

            ' GetExecutingAssembly.Location is this program's file, and GetDirectoryName strips
            ' the file name, leaving the folder it runs from.
            sw.WriteLine(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location))
            sw.Close()
            fs.Close()
        Catch ex As Exception

        End Try

        ' A failure while writing the path file is swallowed by the empty Catch above, so startup
        ' always goes on to the database check.
        Try
            ' Check connection to database
            Dim db As New frmDatabaseConnection
            Dim blnValidDBConnection As Boolean
            ' The connection dialog is shown only when this check fails; a good connection goes
            ' straight to LoadMainForm.
            blnValidDBConnection = db.IsConnectionOk

            'Continue on with the application

            If blnValidDBConnection = False Then
                ' Display database selection form showing current connection string

                Dim Results As DialogResult = db.ShowDialog()

                ' The dialog result picks one of three paths. No exits, and Cancel exits after a
                ' saved connection string because the new setting takes effect only on restart.
                ' Any other result, such as Yes, continues to LoadMainForm.
                If Results = Windows.Forms.DialogResult.No Then
                    ' User has selected No - kill application
                    MessageBox.Show("Can not connect to database. Exiting Program.", "Connecting To Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' No message loop has started yet, so after Exit the method simply runs to its
                    ' end and Main returns.
                    Application.Exit()
                ElseIf Results = Windows.Forms.DialogResult.Cancel Then
                    'Program must be restarted to activate new settings
                    MessageBox.Show("Connection string saved. You must restart program to activate new setting", "Save Connection String", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Exit()
                Else
                    'User has selected yes - load program
                    LoadMainForm()
                End If

            Else
                LoadMainForm()
            End If
        Catch ex As Exception
            ' Exceptions from the connection check, the default seeding or the login are logged
            ' with their text and stack trace before a generic message is shown.
            clsGeneralMethods.WriteToLogFile("MDL StartUp", vbCrLf & ex.ToString & ex.StackTrace)
            MsgBox("Unexpected Error. Please contact support.", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Defaults are seeded before the login dialog opens. After the modal login closes, gResult
    ''' decides whether the main menu runs as the application's message loop.
    ''' </summary>
    Private Sub LoadMainForm()

        ' Load the default values for the program
        LoadProgramDefaults()

        Dim login As New frmLogin(False)
        login.ShowDialog()

        ' A gResult of zero or less exits without showing the main menu.
        If gResult > 0 Then

            ' Application.Run blocks until frmMainMenu closes, so Main returns only after the user
            ' leaves the main menu.
            Application.Run(New frmMainMenu)

        Else

            Application.Exit()

        End If

    End Sub

    ''' <summary>
    ''' Each block looks up one fixed value and inserts it only when the lookup finds nothing. It
    ''' uses three lookup styles: a count from StatusCheck, a DataSet whose first table has no rows,
    ''' or a returned object that is Nothing. The method ends by reading the Document Path setting
    ''' into gstrSavePath.
    ''' </summary>
    Private Sub LoadProgramDefaults()

        ' Company Status Type
        If clsDatabaseFunctions.StatusCheck("Active") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Active")
        End If

        If clsDatabaseFunctions.StatusCheck("Pending") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Pending")
        End If

        If clsDatabaseFunctions.StatusCheck("Complete") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Complete")
        End If

        If clsDatabaseFunctions.StatusCheck("Cancelled") <= 0 Then
            clsDatabaseFunctions.StatusInsert("Cancelled")
        End If

        ' Company Types
        Dim ds As DataSet

        ' The second argument is passed the same way to the lookup and to the insert. For example,
        ' Customer is checked and inserted with True, and Default with False.
        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Company Type Exists

            clsDatabaseFunctions.CompanyTypeInsert("Default", False)
            ds.Clear()


        End If


        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Customer", True)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Company Type Exists

            clsDatabaseFunctions.CompanyTypeInsert("Customer", True)
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Employee", True)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Company Type Exists

            clsDatabaseFunctions.CompanyTypeInsert("Employee", True)
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("Supplier", True)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Company Type Exists

            clsDatabaseFunctions.CompanyTypeInsert("Supplier", True)
            ds.Clear()

        End If

        ds = clsDatabaseFunctions.CompanyTypeGetDataset("TradingAs", False)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Company Type Exists

            clsDatabaseFunctions.CompanyTypeInsert("TradingAs", False)
            ds.Clear()

        End If

        ' Call Status Type
        Dim dsCallStatus As CallStatus = clsDatabaseFunctions.GetCallStatus("Completed")

        ' A Nothing result is taken as absent. A new CallStatus object is then filled and saved
        ' through its own Update rather than through a clsDatabaseFunctions insert.
        If IsNothing(dsCallStatus) Then
            dsCallStatus = New CallStatus
            dsCallStatus.CallStatus = "Completed"
            dsCallStatus.Update()
        End If

        dsCallStatus = clsDatabaseFunctions.GetCallStatus("FollowUp")

        If IsNothing(dsCallStatus) Then
            dsCallStatus = New CallStatus
            dsCallStatus.CallStatus = "FollowUp"
            dsCallStatus.Update()
        End If

        dsCallStatus = clsDatabaseFunctions.GetCallStatus("Pending")

        If IsNothing(dsCallStatus) Then
            dsCallStatus = New CallStatus
            dsCallStatus.CallStatus = "Pending"
            dsCallStatus.Update()
        End If

        dsCallStatus = clsDatabaseFunctions.GetCallStatus("Unprocessed")

        If IsNothing(dsCallStatus) Then
            dsCallStatus = New CallStatus
            dsCallStatus.CallStatus = "Unprocessed"
            dsCallStatus.Update()
        End If

        ' Call Priority Type
        Dim dsCallPriority As CallPriority = clsDatabaseFunctions.GetCallPriority("Normal")

        If IsNothing(dsCallPriority) Then
            dsCallPriority = New CallPriority
            dsCallPriority.CallPriority = "Normal"
            dsCallPriority.Update()
        End If

        dsCallPriority = clsDatabaseFunctions.GetCallPriority("Medium")

        If IsNothing(dsCallPriority) Then
            dsCallPriority = New CallPriority
            dsCallPriority.CallPriority = "Medium"
            dsCallPriority.Update()
        End If

        dsCallPriority = clsDatabaseFunctions.GetCallPriority("Urgent")

        If IsNothing(dsCallPriority) Then
            dsCallPriority = New CallPriority
            dsCallPriority.CallPriority = "Urgent"
            dsCallPriority.Update()
        End If

        ' Call Referral Type
        Dim dsCallReferral As CallReferral = clsDatabaseFunctions.GetCallReferral("None")

        If IsNothing(dsCallReferral) Then
            dsCallReferral = New CallReferral
            ' This block sets CallReferralSource, while the status and priority blocks set a
            ' property with the same name as the class.
            dsCallReferral.CallReferralSource = "None"
            dsCallReferral.Update()
        End If

        ' Call Enquiry Type
        Dim dsCallEnquiryType As CallEnquiryType = clsDatabaseFunctions.GetCallEnquiryType("None")

        If IsNothing(dsCallEnquiryType) Then
            dsCallEnquiryType = New CallEnquiryType
            dsCallEnquiryType.CallEnquiryType = "None"
            dsCallEnquiryType.Update()
        End If


        ' Address Type
        ds = clsDatabaseFunctions.AddressTypeGetDataset("Postal", True)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Address Type Exists

            clsDatabaseFunctions.AddressTypeInsert("Postal", True)
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.AddressTypeGetDataset("Physical", True)

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Address Type Exists

            clsDatabaseFunctions.AddressTypeInsert("Physical", True)
            ds.Clear()


        End If

        'Privilege
        ds = clsDatabaseFunctions.PrivilegeGetDataset("Administrator")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Privilege Exists

            clsDatabaseFunctions.PrivilegeInsert(1, "Administrator")
            ds.Clear()


        End If
        'Privilege
        ds = clsDatabaseFunctions.PrivilegeGetDataset("General User")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Privilege Exists

            clsDatabaseFunctions.PrivilegeInsert(2, "General User")
            ds.Clear()


        End If
        'Privilege
        ds = clsDatabaseFunctions.PrivilegeGetDataset("Guest User")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Privilege Exists

            clsDatabaseFunctions.PrivilegeInsert(3, "Guest User")
            ds.Clear()


        End If

        ' Salutation
        ds = clsDatabaseFunctions.SalutationGetDataset("Mr")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Salutation Exists

            clsDatabaseFunctions.SalutationInsert("Mr")
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Mrs")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Salutation Exists

            clsDatabaseFunctions.SalutationInsert("Mrs")
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Miss")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Salutation Exists

            clsDatabaseFunctions.SalutationInsert("Miss")
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.SalutationGetDataset("Ms")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default Salutation Exists

            clsDatabaseFunctions.SalutationInsert("Ms")
            ds.Clear()


        End If

        ' State
        ds = clsDatabaseFunctions.StateGetDataset("W.A.")

        ' Each state is looked up and inserted with the same spelling, dots included.
        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("W.A.")
            ds.Clear()


        End If

        ds = clsDatabaseFunctions.StateGetDataset("N.S.W.")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("N.S.W.")
            ds.Clear()


        End If
        ds = clsDatabaseFunctions.StateGetDataset("Vic")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("Vic")
            ds.Clear()


        End If
        ds = clsDatabaseFunctions.StateGetDataset("S.A.")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("S.A.")
            ds.Clear()


        End If
        ds = clsDatabaseFunctions.StateGetDataset("Qld")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("Qld")
            ds.Clear()


        End If
        ds = clsDatabaseFunctions.StateGetDataset("N.T.")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("N.T.")
            ds.Clear()


        End If
        ds = clsDatabaseFunctions.StateGetDataset("Tas")

        If ds.Tables(0).Rows.Count < 1 Then
            'No Default State Exists

            clsDatabaseFunctions.StateInsert("Tas")
            ds.Clear()


        End If

        ' Country
        ds = clsDatabaseFunctions.CountryGetDataset("Aus", "Australia")

        ' The country is matched by both its code and its name. A row with the same code but a
        ' different name therefore leads to another insert attempt.
        If ds.Tables(0).Rows.Count < 1 Then
            'No Default County Exists

            clsDatabaseFunctions.CountryInsert("Aus", "Australia")
            ds.Clear()

        End If

        ' Get application settings from the database
        ds = clsDatabaseFunctions.DefaultGetDataset("Document Path")

        ' With no stored Document Path, the current user's local application data folder becomes
        ' the default.
        If ds.Tables(0).Rows.Count < 1 Then
            'No Document Path
            clsDatabaseFunctions.DefaultInsert("Document Path", Application.LocalUserAppDataPath)
            ds.Clear()
        End If

        ' The query is run again after a possible insert, because on a first start the earlier
        ' DataSet was empty and Rows(0) below would not exist.
        ds = clsDatabaseFunctions.DefaultGetDataset("Document Path")

        ' Set application settings
        gstrSavePath = ds.Tables(0).Rows(0).Item(1)

        ds = clsDatabaseFunctions.DefaultGetDataset("State")

        ' A missing State default is stored as W.A., but it is not read into a variable here.
        If ds.Tables(0).Rows.Count < 1 Then
            'No default State
            clsDatabaseFunctions.DefaultInsert("State", "W.A.")
            ds.Clear()
        End If

        ' Only the DataSet from the last query is disposed here; each earlier one was replaced
        ' when ds was reassigned.
        ds.Dispose()

    End Sub

End Module

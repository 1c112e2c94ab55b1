' Records error text in two ways. LogErr inserts a row with the text, the current time and gUserID
' into xErrorLogging inside a transaction. ExceptionHandler appends a timestamped block to Log.txt
' in the executable's folder.
Imports PhoneMonitoringBF
Imports PhoneMonitoringBO
Imports System.IO

Module mdlLogging

    Private strCnn As Object = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")

    Public Sub LogErr(ByVal strDescription As String)
        Dim blnResult As Boolean
        Dim trn As New DeklaritTransaction()
        Dim ds As New xErrorLoggingDataSet
        Dim da As New xErrorLoggingDataAdapter

        Try

            ds.xErrorLogging.AddxErrorLoggingRow(strDescription, Now(), gUserID)
            da.Update(ds)
            ' Commit runs only after Update succeeds. Any exception skips it and is caught without
            ' being rethrown.
            trn.Commit()
            blnResult = True
            Return

        Catch ex As Exception
            blnResult = False

        Finally
            ds.Dispose()

            trn.Dispose()

        End Try
    End Sub

    Public Sub ExceptionHandler(ByVal strDescription As String)
        WriteLogFile(strDescription)
    End Sub

    Private Sub WriteLogFile(ByVal strDescription As String)

        Dim strPath As String = Application.StartupPath + "\Log.txt"

        ' The True argument opens Log.txt in append mode and creates it if absent, so each call
        ' adds an entry below earlier ones.
        Using sw As StreamWriter = New StreamWriter(strPath, True)

            'Write to log file
            sw.WriteLine("Logged - " & Now())
            sw.WriteLine("")
            sw.WriteLine(strDescription)
            sw.WriteLine("--------------------------------------------")
            sw.Close()

        End Using

    End Sub

End Module

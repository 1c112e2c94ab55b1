Imports System.Configuration
Imports System.IO
Imports System.Net.Configuration
Imports System.Net.Mail

''' <summary>
''' Only shared members: logging, picture conversion and mail.
''' </summary>
Public Class clsGeneralMethods

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Appends an entry to Log.txt beside the executable, as mdlLogging's text log does.
    ''' </summary>
    ''' <param name="strSource">Where the entry comes from</param>
    ''' <param name="strMessage">The entry's text</param>
    Public Shared Sub WriteToLogFile(ByVal strSource As String, ByVal strMessage As String)

        ' Most callers log from inside a Catch, so a log that can't be written must not throw.
        Try
            Using sw As StreamWriter = New StreamWriter(Path.Combine(Application.StartupPath, "Log.txt"), True)
                sw.WriteLine("Logged - " & Now() & " - " & strSource)
                sw.WriteLine(strMessage)
                sw.WriteLine("--------------------------------------------")
            End Using
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads a picture file whole, for storing in the database.
    ''' </summary>
    Public Shared Function ReadImageToByteArray(ByVal strPath As String) As Byte()
        Return File.ReadAllBytes(strPath)
    End Function

    ''' <summary>
    ''' Turns stored picture bytes back into an image; no bytes give Nothing.
    ''' </summary>
    Public Shared Function GetImageFromByteArray(ByVal bytImage As Byte()) As Image
        If bytImage Is Nothing OrElse bytImage.Length = 0 Then Return Nothing

        ' The stream stays open: an image read from a stream needs it for as long as it lives.
        Return Image.FromStream(New MemoryStream(bytImage))
    End Function

    ''' <summary>
    ''' Sends a plain-text mail. The SMTP host (or pickup directory) and the default sender come
    ''' from the mailSettings of the program's .exe.config.
    ''' </summary>
    Public Shared Sub SendEmail(ByVal strSubject As String, ByVal strBody As String, ByVal strFromAddress As String, _
                                ByVal strToName As String, ByVal strToAddress As String)

        Using msg As New MailMessage()
            ' With no sender given, SmtpClient uses the "from" of the mailSettings.
            If Not String.IsNullOrEmpty(strFromAddress) Then
                msg.From = New MailAddress(strFromAddress)
            End If
            msg.To.Add(New MailAddress(strToAddress, strToName))
            msg.Subject = strSubject
            msg.Body = strBody

            Using smtp As New SmtpClient()
                ' Mono's SmtpClient takes only the network host from mailSettings, so a pickup
                ' directory set there is applied here.
                Dim cfg As SmtpSection = CType(ConfigurationManager.GetSection("system.net/mailSettings/smtp"), SmtpSection)
                If cfg IsNot Nothing AndAlso cfg.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory Then
                    smtp.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                    smtp.PickupDirectoryLocation = cfg.SpecifiedPickupDirectory.PickupDirectoryLocation
                End If
                smtp.Send(msg)
            End Using
        End Using

    End Sub

End Class

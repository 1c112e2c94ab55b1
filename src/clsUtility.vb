' Shared helpers for a phone-monitoring client: hiding grid columns, checking email address
' format, and building and sending missed-call notification emails. The notification path starts
' at SendMissedCallNotificationEmail. It has CreateMissedCallNotificationContent fill the plain
' text, HTML and subject strings through ByRef arguments, using database lookups on the call's
' IDs. It then passes the subject and plain text to clsGeneralMethods.SendEmail.
' GetMissedCallNotificationMessage and SendMail form a second route, which packs both bodies into
' one MailMessage and sends it asynchronously. Errors on either route are written to the log file
' instead of reaching the caller.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Net.Mail
Imports PhoneMonitoringBO
Imports PhoneMonitoringBusinessFramework
Imports System.Text

Public Class clsUtility

#Region "Shared Methods"

    ''' <summary>
    ''' Visits every column of every band and hides it. Nothing is restored afterwards, so any
    ''' column that should stay visible must be unhidden after this call.
    ''' </summary>
    Public Shared Sub HideAllColumnInBands(ByVal bands As Infragistics.Win.UltraWinGrid.BandsCollection)
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn

        For Each band In bands
            For Each column In band.Columns
                column.Hidden = True
            Next
        Next
    End Sub

    ' This functions sends email notification for missed call
    Public Shared Function SendMissedCallNotificationEmail(ByVal objCall As Calls, ByVal strToName As String, ByVal strToMailAddress As String) As Boolean
        Dim strPlaintContent As String = ""
        Dim strHtmlContent As String = ""
        Dim strMessageSubject As String = ""
        Try
            'Send Email Notification 
            CreateMissedCallNotificationContent(objCall, strPlaintContent, strHtmlContent, strMessageSubject)

            ' Returns True only once SendEmail has returned. With an empty address, or with any
            ' exception from the lookups or the send, the function ends without Return, so the
            ' result is the Boolean default False. A Nothing address throws on Length and is
            ' logged the same way.
            If strToMailAddress.Length > 0 Then
                clsGeneralMethods.SendEmail(strMessageSubject, strPlaintContent, gEMailSentFrom, strToName, strToMailAddress)
                Return True
            End If
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("SendMissedCallNotificationEmail", ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both bodies go in as alternate views of one message. The sender is
    ''' ClsAppData.MissedNotificationEmailFrom with the display name "Missed Call". An address that
    ''' MailAddress cannot parse throws a FormatException to the caller.
    ''' </summary>
    Private Shared Function GetMissedCallNotificationMessage(strToMailAddress As String, strPlainContent As String, strHtmlContent As String, ByVal strMessageSubject As String) As MailMessage
        Dim msg As New MailMessage()
        msg.From = New MailAddress(ClsAppData.MissedNotificationEmailFrom, "Missed Call")
        msg.To.Add(New MailAddress(strToMailAddress))
        msg.Subject = strMessageSubject

        Dim plainView As AlternateView = AlternateView.CreateAlternateViewFromString(strPlainContent, Nothing, "text/plain")

        Dim htmlView As AlternateView = AlternateView.CreateAlternateViewFromString(strHtmlContent, Nothing, "text/html")

        ' Plain is added before HTML because mail clients prefer the last alternative they
        ' support, so HTML is shown where it can be.
        msg.AlternateViews.Add(plainView)
        msg.AlternateViews.Add(htmlView)
        Return msg
    End Function

    Private Shared Sub CreateMissedCallNotificationContent(ByVal objCall As Calls, ByRef strOutPlainContent As String, ByRef strOutHtmlContent As String, ByRef strOutMessageSubject As String)
        Dim objContact As PhoneMonitoringBO.xContacts
        ' These lookups are outside any Try in this method, so a failure propagates to
        ' SendMissedCallNotificationEmail's handler. The recipient company takes two steps:
        ' CompanyTradeAsID gives a trade-as record, and its TradeAsID is then looked up as a
        ' company.
        Dim strTradeAsFrom As xCompanies = clsDatabaseFunctions.GetCompany(objCall.CustomerID)
        Dim strTradeTO As xCompanies = clsDatabaseFunctions.GetCompany(clsDatabaseFunctions.GetCompanyTradeAS(objCall.CompanyTradeAsID).TradeAsID)
        Dim objCallEnquiryType As CallEnquiryType
        Dim objCallPriority As CallPriority
        objContact = clsDatabaseFunctions.GetContactsByID(objCall.ContactID)
        objCallEnquiryType = clsDatabaseFunctions.GetCallEnquiryTypeByID(objCall.CallEnquiryTypeID)
        objCallPriority = clsDatabaseFunctions.GetCallPriorityByID(objCall.CallPriorityID)

        Dim strBuiderPlain As New StringBuilder()
        Dim strBuiderHtml As New StringBuilder()

        Try
            ' If any lookup returned Nothing, this concatenation throws and the subject falls back
            ' to "Missed Call". Otherwise it reads "[<priority>] Missed Call From <customer> /
            ' <first> <last>".
            strOutMessageSubject = "[" & objCallPriority.CallPriority & "]" & " Missed Call From " & strTradeAsFrom.CompanyName & " / " & objContact.ContactFirstName & " " & objContact.ContactLastName
        Catch ex As Exception
            strOutMessageSubject = "Missed Call"
        End Try

        ' Each body has its own Try, so a failure in one leaves the other intact. On failure the
        ' body becomes a fixed notice and the exception message is logged.
        Try
            strBuiderHtml.Append("<h2>Call Info</h2>")

            strBuiderHtml.Append("<h4>From</h4>")
            ' Formats as full weekday name, two-digit day, full month name, four-digit year, then
            ' 12-hour time with an AM/PM designator.
            strBuiderHtml.Append("Time : " & objCall.CallDate.ToString("dddd, dd MMMM yyyy  hh:mm tt") & "<br>")
            strBuiderHtml.Append("Priority : " & objCallPriority.CallPriority & "<br>")
            strBuiderHtml.Append("Customer : " & strTradeAsFrom.CompanyName & "<br>")
            strBuiderHtml.Append("Contact/Name : " & objContact.ContactFirstName & " " & objContact.ContactLastName & "<br>")
            strBuiderHtml.Append("Contact/Phone : " & objCall.CallContactPhone & "<br>")
            strBuiderHtml.Append("Contact/Mobile : " & objCall.CallContactMobile & "<br>")
            strBuiderHtml.Append("Contact/Fax : " & objCall.CallContactFax & "<br>")
            strBuiderHtml.Append("Contact/Email : " & objCall.CallContactEmail & "<br>")
            strBuiderHtml.Append("Enquiry : " & objCall.CallEnquiry & "<br><br>")

            strBuiderHtml.Append("<h4>To</h4>")
            strBuiderHtml.Append(strTradeTO.CompanyName)
            strOutHtmlContent = strBuiderHtml.ToString()
        Catch ex As Exception
            strOutHtmlContent = "<h4>Corrupted Call Info Object, Cannot Retrieve Informations</h4>"
            clsGeneralMethods.WriteToLogFile("Corrupted HTMLEmail Object", ex.Message)
        End Try

        Try

            strBuiderPlain.Append("---------------------- Call Info ----------------------" & vbNewLine & vbNewLine)

            strBuiderPlain.AppendLine("FROM:")
            ' AppendLine plus the trailing vbNewLine leaves a blank line after each field. The
            ' enquiry line adds three more breaks before the separator.
            strBuiderPlain.AppendLine("Time : " & objCall.CallDate.ToString("dddd, dd MMMM yyyy  hh:mm tt") & vbNewLine)
            strBuiderPlain.AppendLine("Priority : " & objCallPriority.CallPriority & vbNewLine)
            strBuiderPlain.AppendLine("Customer : " & strTradeAsFrom.CompanyName & vbNewLine)
            strBuiderPlain.AppendLine("Contact/Name : " & objContact.ContactFirstName & " " & objContact.ContactLastName & vbNewLine)
            strBuiderPlain.AppendLine("Contact/Phone : " & objCall.CallContactPhone & vbNewLine)
            strBuiderPlain.AppendLine("Contact/Mobile : " & objCall.CallContactMobile & vbNewLine)
            strBuiderPlain.AppendLine("Contact/Fax : " & objCall.CallContactFax & vbNewLine)
            strBuiderPlain.AppendLine("Contact/Email : " & objCall.CallContactEmail & vbNewLine)
            strBuiderPlain.AppendLine("Enquiry : " & objCall.CallEnquiry & vbNewLine & vbNewLine & vbNewLine)
            strBuiderPlain.AppendLine("-------------------------------------------------------" & vbNewLine)
            strBuiderPlain.AppendLine("TO: " & strTradeTO.CompanyName)

            strOutPlainContent = strBuiderPlain.ToString()
        Catch ex As Exception
            strOutPlainContent = "Corrupted Call Info Object, Cannot Retrieve Informations"
            clsGeneralMethods.WriteToLogFile("Corrupted PlainEmail Object", ex.Message)
        End Try

    End Sub

    Public Shared Sub SendMail(ByVal message As MailMessage)
        Try
            Dim client As New SmtpClient()
            ' The client is disposed in the completion handler because SendAsync returns before
            ' the send finishes. The parameterless SmtpClient reads its host and credentials from
            ' application configuration. Only exceptions thrown before SendAsync returns reach the
            ' Catch.
            AddHandler client.SendCompleted, Sub(sender, e) DirectCast(sender, SmtpClient).Dispose()
            client.SendAsync(message, Nothing)
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("SendMail", ex.Message)
        End Try
    End Sub


    Public Shared Function ValidateEmailAddress(ByVal strEmailAddress As String) As Boolean
        strEmailAddress = Trim(strEmailAddress)
        ' After trimming, the local part may hold word characters, dots and hyphens. The domain
        ' needs one label of letters, digits or hyphens, any number of further dotted labels, and
        ' must end in one or two labels of at least two letters. So a domain with no dot fails,
        ' and so does a plus sign in the local part.
        Return Text.RegularExpressions.Regex.IsMatch(strEmailAddress, "^[\w\.\-]+@[a-zA-Z0-9\-]+(\.[a-zA-Z0-9\-]{1,})*(\.[a-zA-Z]{2,}){1,2}$")
    End Function
#End Region

End Class

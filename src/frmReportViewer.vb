' Loads a Crystal Reports file named by the shared value gRptFileName from the application's
' startup folder, fills its heading text objects and binds it to rows fetched from SQL Server,
' then shows it in the viewer. The load handler picks a branch by the exact report path, sets the
' date and company captions, and builds a parameterised query for that report. The first table of
' the result becomes the report's data source. Closing the form detaches the document from the
' viewer and releases it, so the load and close handlers share the document only through the
' viewer's ReportSource.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports DeKlarit.Practices.CompositeUI
Imports System.Data
Imports System.Data.SqlClient

Public Class frmReportViewer

    Private Sub crystalRptVw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crystalRptVw.Load
        Dim objRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ds As DataSet
        Dim tObo As TextObject
        Dim tObo1 As TextObject
        Dim tObo2 As TextObject
        Dim tObo3 As TextObject
        Dim strSQL As String
        Dim params As SqlParameter() = Nothing
        ' The connection string is read from application settings on every load, so a changed
        ' setting takes effect the next time the viewer opens.
        Dim cnx As String = clsAppconfigSettings.ReadSetting("ConnectionString")
        Dim str As String = System.Windows.Forms.Application.StartupPath
        ' gRptFileName is relative to the startup folder and carries its own "Reports\" prefix.
        ' That same text must match one of the Case labels below exactly.
        str = str & "\" & gRptFileName
        ' A missing or unreadable file is logged with both the error and the full path, and the
        ' form stays open with an empty viewer.
        Try
            objRpt.Load(str)
        Catch ex As Exception
            clsGeneralMethods.WriteToLogFile("Load Report", ex.Message)
            clsGeneralMethods.WriteToLogFile("File Path", str)
            ' The half-loaded document is disposed before leaving, because nothing else holds a
            ' reference to it.
            objRpt.Dispose()
            Exit Sub
        End Try

        'all reports will be listed here
        Select Case gRptFileName
            ' Each Case fills report fields by their design-time names. Renaming a text object in
            ' the .rpt file makes ReportObjects return nothing for that name, and the next Text
            ' assignment then fails.
            Case "Reports\rptCallPerformance.rpt"
                tObo = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom")
                tObo1 = objRpt.ReportDefinition.ReportObjects("txtPeriodTo")
                ' Format$ with "dd-MMM-yyyy" renders the fifth day of the third month as 05-Mar-
                ' followed by the four-digit year. The month abbreviation follows the current
                ' culture.
                tObo.Text = Format$(Convert.ToDateTime(gCallStartDate), "dd-MMM-yyyy")
                tObo1.Text = Format$(Convert.ToDateTime(gCallEndDate), "dd-MMM-yyyy")

                Dim objTxt As TextObject
                objTxt = objRpt.ReportDefinition.ReportObjects("txtCompanyName")
                objTxt.Text = gSelectedCompany

                ' The company filter is a substring match. A value of "Acme" becomes the pattern
                ' %Acme% and matches any company name containing it.
                strSQL = "SELECT dbo.Call.callID, dbo.Call.CallDate, dbo.Call.CustomerID, " & _
                            "dbo.xCompanies.CompanyName FROM dbo.Call,dbo.xCompanies " & _
                            "WHERE dbo.Call.CustomerID = dbo.xCompanies.CompanyID AND " & _
                            "(dbo.xCompanies.CompanyName LIKE '%' + @CompanyName + '%') AND " & _
                            "(dbo.Call.CallDate BETWEEN CONVERT(DATETIME, @StartDate, 103) AND " & _
                            "CONVERT(DATETIME, @EndDate, 103))"

                ' A null gSelectedCompany is replaced by an empty string, giving the pattern %% so
                ' every company matches. The dates go in as strings and the server parses them
                ' with CONVERT style 103, which reads day/month/year.
                params = New SqlParameter() {New SqlParameter("@CompanyName", If(gSelectedCompany, String.Empty)), _
                                             New SqlParameter("@StartDate", CStr(gCallStartDate)), _
                                             New SqlParameter("@EndDate", CStr(gCallEndDate))}
                ds = SQLHelper.ExecuteDataSet(cnx, CommandType.Text, strSQL, params)


            ' This report repeats each date pair in two places on the layout, so all four text
            ' objects receive the same two values.
            Case "Reports\rptContactTypeCall.rpt"
                tObo = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom")
                tObo1 = objRpt.ReportDefinition.ReportObjects("txtPeriodTo")
                tObo2 = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom2")
                tObo3 = objRpt.ReportDefinition.ReportObjects("txtPeriodTo2")
                tObo.Text = Format$(Convert.ToDateTime(gCallStartDate), "dd-MMM-yyyy")
                tObo1.Text = Format$(Convert.ToDateTime(gCallEndDate), "dd-MMM-yyyy")
                tObo2.Text = Format$(Convert.ToDateTime(gCallStartDate), "dd-MMM-yyyy")
                tObo3.Text = Format$(Convert.ToDateTime(gCallEndDate), "dd-MMM-yyyy")

                ' The inner query reaches the company through CompanyTradeAs, and the outer join
                ' looks up the customer's company again to get its type name. A call is dropped if
                ' any of these joins finds no match.
                strSQL = "SELECT derivedtbl_1.callID, derivedtbl_1.CallDate, " & _
                            "derivedtbl_1.CustomerID, derivedtbl_1.CompanyID, " & _
                            "xCompanies_1.CompanyName, derivedtbl_1.CallEnquiry, " & _
                            "derivedtbl_1.CallEnquiryTypeID, derivedtbl_1.EnquiryType, " & _
                            "dbo.xCompanyTypes.CompanyTypeName " & _
                            "FROM (SELECT dbo.Call.callID, dbo.Call.CallDate, " & _
                            "dbo.Call.CustomerID, dbo.xCompanies.CompanyID, " & _
                            "dbo.xCompanies.CompanyName, dbo.Call.CallEnquiry, " & _
                            "dbo.Call.CallEnquiryTypeID, dbo.CallEnquiryType.CallEnquiryType AS EnquiryType " & _
                            "FROM dbo.Call INNER JOIN dbo.CompanyTradeAs ON " & _
                            "dbo.Call.CompanyTradeAsID = dbo.CompanyTradeAs.CompanyTradeAsID " & _
                            "INNER JOIN dbo.xCompanies ON " & _
                            "dbo.CompanyTradeAs.CompanyID = dbo.xCompanies.CompanyID " & _
                            "INNER JOIN dbo.CallEnquiryType ON " & _
                            "dbo.Call.CallEnquiryTypeID = dbo.CallEnquiryType.CallEnquiryTypeID) " & _
                            "AS derivedtbl_1 INNER JOIN dbo.xCompanies AS xCompanies_1 ON " & _
                            "derivedtbl_1.CustomerID = xCompanies_1.CompanyID INNER JOIN " & _
                            "dbo.xCompanyTypes ON xCompanies_1.CompanyTypeID = dbo.xCompanyTypes.CompanyTypeID " & _
                            "WHERE CallDate BETWEEN CONVERT(DATETIME, @StartDate,103) AND CONVERT(DATETIME, @EndDate,103) " & _
                            "ORDER BY CallDate"

                params = New SqlParameter() {New SqlParameter("@StartDate", CStr(gCallStartDate)), _
                                             New SqlParameter("@EndDate", CStr(gCallEndDate))}
                ds = SQLHelper.ExecuteDataSet(cnx, CommandType.Text, strSQL, params)

            Case "Reports\rptReferral.rpt"
                tObo = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom")
                tObo1 = objRpt.ReportDefinition.ReportObjects("txtPeriodTo")
                ' When gSelectAll is set, the date range is not applied to the query. The caption
                ' swaps to the report's own minimum and maximum date fields instead of the chosen
                ' period.
                If gSelectAll = False Then
                    tObo.Text = Format$(Convert.ToDateTime(gCallStartDate), "dd-MMM-yyyy")
                    tObo1.Text = Format$(Convert.ToDateTime(gCallEndDate), "dd-MMM-yyyy")

                    strSQL = "SELECT dbo.Call.CallReferralID AS NumOfRef, " & _
                            "dbo.CallReferral.CallReferralSource " & _
                            "FROM dbo.Call INNER JOIN dbo.CallReferral ON " & _
                            "dbo.Call.CallReferralID = dbo.CallReferral.CallReferralID " & _
                            "WHERE (dbo.Call.CallDate BETWEEN CONVERT(DATETIME, " & _
                            "@StartDate, 103) AND CONVERT(DATETIME, @EndDate, 103)) "

                    params = New SqlParameter() {New SqlParameter("@StartDate", CStr(gCallStartDate)), _
                                                 New SqlParameter("@EndDate", CStr(gCallEndDate))}
                Else
                    ' Suppressing the period fields and unsuppressing the min/max fields, then
                    ' moving the latter onto the former's positions, keeps the heading layout the
                    ' same in both modes.
                    objRpt.ReportDefinition.ReportObjects("txtPeriodFrom").ObjectFormat.EnableSuppress = True
                    objRpt.ReportDefinition.ReportObjects("txtPeriodTo").ObjectFormat.EnableSuppress = True
                    objRpt.ReportDefinition.ReportObjects("txtMinDate").ObjectFormat.EnableSuppress = False
                    objRpt.ReportDefinition.ReportObjects("txtMaxDate").ObjectFormat.EnableSuppress = False
                    objRpt.ReportDefinition.ReportObjects("txtMinDate").Left = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom").Left
                    objRpt.ReportDefinition.ReportObjects("txtMinDate").Top = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom").Top
                    objRpt.ReportDefinition.ReportObjects("txtMaxDate").Left = objRpt.ReportDefinition.ReportObjects("txtPeriodTo").Left
                    objRpt.ReportDefinition.ReportObjects("txtMaxDate").Top = objRpt.ReportDefinition.ReportObjects("txtPeriodTo").Top
                    ' This query has no parameters, and params stays Nothing for the call below.
                    ' It returns CallDate where the dated query does not.
                    strSQL = "SELECT dbo.Call.CallReferralID, dbo.Call.CallDate, " & _
                            "dbo.CallReferral.CallReferralSource " & _
                            "FROM dbo.Call INNER JOIN dbo.CallReferral ON " & _
                            "dbo.Call.CallReferralID = dbo.CallReferral.CallReferralID "
                End If

                ds = SQLHelper.ExecuteDataSet(cnx, CommandType.Text, strSQL, params)

            ' The SQL and parameters here are identical to the contact-type report. Only the
            ' report file and its captions differ, so the monthly layout does its own grouping.
            Case "Reports\rptMonthlyContactTypeCall.rpt"
                tObo = objRpt.ReportDefinition.ReportObjects("txtPeriodFrom")
                tObo1 = objRpt.ReportDefinition.ReportObjects("txtPeriodTo")
                tObo.Text = Format$(Convert.ToDateTime(gCallStartDate), "dd-MMM-yyyy")
                tObo1.Text = Format$(Convert.ToDateTime(gCallEndDate), "dd-MMM-yyyy")

                strSQL = "SELECT derivedtbl_1.callID, derivedtbl_1.CallDate, " & _
                            "derivedtbl_1.CustomerID, derivedtbl_1.CompanyID, " & _
                            "xCompanies_1.CompanyName, derivedtbl_1.CallEnquiry, " & _
                            "derivedtbl_1.CallEnquiryTypeID, derivedtbl_1.EnquiryType, " & _
                            "dbo.xCompanyTypes.CompanyTypeName " & _
                            "FROM (SELECT dbo.Call.callID, dbo.Call.CallDate, " & _
                            "dbo.Call.CustomerID, dbo.xCompanies.CompanyID, " & _
                            "dbo.xCompanies.CompanyName, dbo.Call.CallEnquiry, " & _
                            "dbo.Call.CallEnquiryTypeID, dbo.CallEnquiryType.CallEnquiryType AS EnquiryType " & _
                            "FROM dbo.Call INNER JOIN dbo.CompanyTradeAs ON " & _
                            "dbo.Call.CompanyTradeAsID = dbo.CompanyTradeAs.CompanyTradeAsID " & _
                            "INNER JOIN dbo.xCompanies ON " & _
                            "dbo.CompanyTradeAs.CompanyID = dbo.xCompanies.CompanyID " & _
                            "INNER JOIN dbo.CallEnquiryType ON " & _
                            "dbo.Call.CallEnquiryTypeID = dbo.CallEnquiryType.CallEnquiryTypeID) " & _
                            "AS derivedtbl_1 INNER JOIN dbo.xCompanies AS xCompanies_1 ON " & _
                            "derivedtbl_1.CustomerID = xCompanies_1.CompanyID INNER JOIN " & _
                            "dbo.xCompanyTypes ON xCompanies_1.CompanyTypeID = dbo.xCompanyTypes.CompanyTypeID " & _
                            "WHERE CallDate BETWEEN CONVERT(DATETIME, @StartDate,103) AND CONVERT(DATETIME, @EndDate,103) " & _
                            "ORDER BY CallDate"

                params = New SqlParameter() {New SqlParameter("@StartDate", CStr(gCallStartDate)), _
                                             New SqlParameter("@EndDate", CStr(gCallEndDate))}
                ds = SQLHelper.ExecuteDataSet(cnx, CommandType.Text, strSQL, params)

        End Select

        ' Only the first table of the returned DataSet is bound. Each query's column names must
        ' therefore match the fields the .rpt file was designed against.
        objRpt.SetDataSource(ds.Tables(0))
        Me.crystalRptVw.ReportSource = objRpt
        crystalRptVw.Refresh()
    End Sub

    Private Sub frmReportViewer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' TryCast yields Nothing when no report was ever assigned, for example after a failed
        ' load, and the cleanup is then skipped.
        Dim rpt As ReportDocument = TryCast(Me.crystalRptVw.ReportSource, ReportDocument)
        ' The viewer is detached before Close and Dispose so it no longer holds a document that
        ' has been released.
        Me.crystalRptVw.ReportSource = Nothing
        If rpt IsNot Nothing Then
            rpt.Close()
            rpt.Dispose()
        End If
    End Sub
End Class

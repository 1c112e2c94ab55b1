Public Class frmReportContactTypeCall

    ''' <summary>
    ''' No company filter is used here, and any company values already set are left in place.
    ''' </summary>
    Private Sub frmReportContactTypeCall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ApplicationVariables.gCallStartDate = Format(Today.Date, "yyyy-MM-dd 00:00:00") 'Set default date to today for start date time
        ApplicationVariables.gCallEndDate = Format(Today.Date, "yyyy-MM-dd 23:59:59") 'Set default date to today for end date time

        ApplicationVariables.gRptFileName = "Reports\rptContactTypeCall.rpt" 'Set the rpt file name
        ' This raises ValueChanged, which replaces the start value set above.
        dtPkStartDate.Value = Today.AddMonths(-1) 'Set default date to one month back from today

    End Sub

    Private Sub btnRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunReport.Click
        Dim frmRptViewer As New frmReportViewer
        frmRptViewer.Show()
    End Sub

    Private Sub dtPkStartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtPkStartDate.ValueChanged
        ApplicationVariables.gCallStartDate = Format(dtPkStartDate.Value.Date, "yyyy-MM-dd 00:00:00")
    End Sub

    Private Sub dtPkEndDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtPkEndDate.ValueChanged
        ApplicationVariables.gCallEndDate = Format(dtPkEndDate.Value.Date, "yyyy-MM-dd 23:59:59")
    End Sub
End Class

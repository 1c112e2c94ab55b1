''' <summary>
''' The report filter reaches the viewer only through ApplicationVariables; the viewer is created
''' with no arguments.
''' </summary>
Public Class frmReportCallPerformance

    Private Sub frmPerformanceReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Populate the combo box with companys in the database
        PopulateCompanyCombo()

        ApplicationVariables.gCallStartDate = Format(Today.Date, "yyyy-MM-dd 00:00:00") 'Set default date to today for start date time
        ApplicationVariables.gCallEndDate = Format(Today.Date, "yyyy-MM-dd 23:59:59") 'Set default date to today for end date time

        ApplicationVariables.ClearCompanySelection() ' Empty the company values in the application variables

        ApplicationVariables.gRptFileName = "Reports\rptCallPerformance.rpt" 'Set the rpt file name

        ' This raises ValueChanged, which replaces the start value set above. The end picker stays
        ' on today, so the end value above holds until it changes.
        dtPkStartDate.Value = Today.AddMonths(-1) 'Set default date to one month back from today

        ' Get the combo selected text and put it in the app variables
        If cbxCompany.Items.Count > 0 Then
            ' The clear above wiped the company values, and reselecting an index that is already 0
            ' may not raise SelectedIndexChanged, so the values are copied here directly.
            cbxCompany.SelectedIndex = 0
            ApplicationVariables.gSelectedCompany = cbxCompany.Text
            ApplicationVariables.gSelectedCompanyID = cbxCompany.SelectedValue.ToString
        End If

    End Sub
    ''' <summary>
    ''' Copies each company's name and ID into a two-column table. With no rows the combo stays
    ''' empty, and Load then selects nothing.
    ''' </summary>
    Private Sub PopulateCompanyCombo()
        ' Build the dataset
        Dim ds As New PhoneMonitoringBF.xCompaniesDataSet
        ' Create table adapter
        Dim da As New PhoneMonitoringBF.xCompaniesDataAdapter
        ' Go fill the da
        da.Fill(ds)

        ' declare a datatable to hold the results
        Dim dt As New DataTable

        ' Add columns to the datatable
        dt.Columns.Add("CompanyName", GetType(String))
        dt.Columns.Add("CompanyID", GetType(String))

        ' Populate the datatable from the ds
        Dim r As DataRow
        Dim newrow As DataRow
        For Each r In ds.Tables(0).Rows
            newrow = dt.NewRow
            newrow("CompanyID") = r.Item("CompanyID")
            newrow("CompanyName") = r.Item("CompanyName")
            dt.Rows.Add(newrow)
        Next

        ' Make the combobox a dropdown box instead of a combo box
        cbxCompany.DropDownStyle = ComboBoxStyle.DropDownList

        ' Populate combo box
        With cbxCompany
            .DataSource = dt
            .DisplayMember = "CompanyName"
            .ValueMember = "CompanyID"
        End With

    End Sub

    Private Sub btnRunReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRunReport.Click
        Dim blnCanRunReport As Boolean = True 'Start by assuming we can run the report, then validate to find out
        ' Checking to see if a company was selected before running the report
        If ApplicationVariables.gSelectedCompany.Length = 0 Or cbxCompany.SelectedIndex = -1 Then
            blnCanRunReport = False ' No rows present (user did not select any component)
            MsgBox("Please select a Company", MsgBoxStyle.Critical, "Error Data")

        End If

        ' Make sure the start date is less than the end date
        Dim diffOfDates As New TimeSpan()
        ' This compares the picker values, times included, not the stored date strings. A positive
        ' result means the start is later than the end, and any fraction of an hour counts.
        diffOfDates = CDate(dtPkStartDate.Value).Subtract(CDate(dtPkEndDate.Value))

        If diffOfDates.TotalHours > 0 Then
            blnCanRunReport = False
            MsgBox("Start DateTime is greater than End Date Time !", MsgBoxStyle.Critical, "Invalid Date")
        End If


        If blnCanRunReport = True Then
            ' A new viewer opens on every click, so several can be open at once.
            Dim frmRptViewer As New frmReportViewer
            frmRptViewer.Show()
        End If
    End Sub

    Private Sub cbxCompany_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCompany.SelectedIndexChanged
        ' If SelectedValue is Nothing, ToString throws after the name has already been stored, so
        ' the ID keeps its earlier value.
        Try
            ApplicationVariables.gSelectedCompany = cbxCompany.Text
            ApplicationVariables.gSelectedCompanyID = cbxCompany.SelectedValue.ToString
        Catch ex As Exception
            'surpress
        End Try
    End Sub

    Private Sub dtPkStartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtPkStartDate.ValueChanged
        ApplicationVariables.gCallStartDate = Format(dtPkStartDate.Value.Date, "yyyy-MM-dd 00:00:00")
    End Sub

    Private Sub dtPickerEndDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtPkEndDate.ValueChanged
        ApplicationVariables.gCallEndDate = Format(dtPkEndDate.Value.Date, "yyyy-MM-dd 23:59:59")
    End Sub
End Class

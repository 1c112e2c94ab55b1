Public Class frmDefaultEdit

#Region "EventHandlers"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "PrivateProcedures"

    Private Sub PopulateForm(ByVal intID As Integer)

        ' 0 means a new default, so the fields start blank.
        If intID = 0 Then Exit Sub

        Dim dtsDefaults As New PhoneMonitoringBF.xDefaultsDataSet
        Dim dtaDefaults As New PhoneMonitoringBF.xDefaultsDataAdapter
        dtaDefaults.Fill(dtsDefaults, intID)

        ' Column 1 is the name and column 2 the value, as frmDefaultView lists them.
        txtName.Text = dtsDefaults.Tables(0).Rows(0).Item(1)
        txtValue.Text = dtsDefaults.Tables(0).Rows(0).Item(2).ToString

    End Sub

    ''' <summary>
    ''' Marks an empty field red; True when the field has text.
    ''' </summary>
    Private Function CheckField(ByVal txt As Infragistics.Win.UltraWinEditors.UltraTextEditor) As Boolean
        If String.IsNullOrEmpty(txt.Text) Then
            txt.Appearance.BackColor = Color.Red
            Return False
        End If
        txt.Appearance.BackColor = Color.White
        Return True
    End Function

#End Region

#Region "Operation Procedures"

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' If the name or the value is empty then give info and stop saving.
        Dim blnValid As Boolean = CheckField(txtName) And CheckField(txtValue)
        lblErrorInfo.Visible = Not blnValid
        If Not blnValid Then Exit Sub

        ' An ID of 0 means a new default and is inserted; any other value updates that record.
        If ApplicationVariables.gDefaultID = 0 Then
            ' Insert
            clsDatabaseFunctions.DefaultInsert(txtName.Text, txtValue.Text)
        Else
            ' Update, through the adapter as frmDefaultView's Delete does
            Dim dtsDefaults As New PhoneMonitoringBF.xDefaultsDataSet
            Dim dtaDefaults As New PhoneMonitoringBF.xDefaultsDataAdapter
            dtaDefaults.Fill(dtsDefaults, ApplicationVariables.gDefaultID)
            dtsDefaults.xDefaults(0).Item(1) = txtName.Text
            dtsDefaults.xDefaults(0).Item(2) = txtValue.Text
            dtaDefaults.Update(dtsDefaults)
        End If
        Me.Close()

    End Sub

#End Region


    Private Sub frmDefaultEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gDefaultID)
    End Sub
End Class

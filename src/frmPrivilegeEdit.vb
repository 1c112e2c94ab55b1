Public Class frmPrivilegeEdit

#Region "EventHandlers"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "PrivateProcedures"

    Private Sub PopulateForm(ByVal intID As Integer)

        ' 0 means a new privilege, so the fields start blank.
        If intID = 0 Then Exit Sub

        Dim dtsPrivileges As New PhoneMonitoringBF.xPrivilegesDataSet
        Dim dtaPrivileges As New PhoneMonitoringBF.xPrivilegesDataAdapter
        dtaPrivileges.Fill(dtsPrivileges, intID)

        ' Column 1 is the number given to PrivilegeInsert and column 2 the description.
        txtNumber.Text = dtsPrivileges.Tables(0).Rows(0).Item(1).ToString
        txtDescription.Text = dtsPrivileges.Tables(0).Rows(0).Item(2)

    End Sub

    ''' <summary>
    ''' Marks an empty field (or, for the number, one that is not a whole number) red; True when
    ''' it is fine.
    ''' </summary>
    Private Function CheckField(ByVal txt As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal blnNumber As Boolean) As Boolean
        If String.IsNullOrEmpty(txt.Text) OrElse (blnNumber AndAlso Not Integer.TryParse(txt.Text, Nothing)) Then
            txt.Appearance.BackColor = Color.Red
            Return False
        End If
        txt.Appearance.BackColor = Color.White
        Return True
    End Function

#End Region

#Region "Operation Procedures"

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' If the number or the description is missing then give info and stop saving.
        Dim blnValid As Boolean = CheckField(txtNumber, True) And CheckField(txtDescription, False)
        lblErrorInfo.Visible = Not blnValid
        If Not blnValid Then Exit Sub

        ' An ID of 0 means a new privilege and is inserted; any other value updates that record.
        If ApplicationVariables.gPrivilegeID = 0 Then
            ' Insert
            clsDatabaseFunctions.PrivilegeInsert(CInt(txtNumber.Text), txtDescription.Text)
        Else
            ' Update, through the adapter as frmPrivilegeView's Delete does
            Dim dtsPrivileges As New PhoneMonitoringBF.xPrivilegesDataSet
            Dim dtaPrivileges As New PhoneMonitoringBF.xPrivilegesDataAdapter
            dtaPrivileges.Fill(dtsPrivileges, ApplicationVariables.gPrivilegeID)
            dtsPrivileges.xPrivileges(0).Item(1) = CInt(txtNumber.Text)
            dtsPrivileges.xPrivileges(0).Item(2) = txtDescription.Text
            dtaPrivileges.Update(dtsPrivileges)
        End If
        Me.Close()

    End Sub

#End Region


    Private Sub frmPrivilegeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gPrivilegeID)
    End Sub
End Class

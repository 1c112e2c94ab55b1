Imports PhoneMonitoringBF

Public Class frmCompanyTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Reset so the next opening of this dialog starts as a new entry.
        gCompanyTypeID = 0
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' An empty name marks the field red, shows the warning and keeps the dialog open unsaved.
        If String.IsNullOrEmpty(txtCompanyType.Text) Then
            txtCompanyType.Appearance.BackColor = Color.Red
            lblErrorInfo.Visible = True
            Exit Sub
        End If

        ' A positive gCompanyTypeID renames an existing type; zero or below inserts a new one.
        If Not gCompanyTypeID <= 0 Then
            'update, through the adapter as frmCompanyTypeView's Delete does
            Dim Table As New xCompanyTypesDataSet
            Dim Adapter As New xCompanyTypesDataAdapter
            Adapter.Fill(Table, gCompanyTypeID)
            Table.xCompanyTypes(0).CompanyTypeName = txtCompanyType.Text
            Adapter.Update(Table)
        Else
            'insert, shown so that the list (which shows only shown types) has it
            clsDatabaseFunctions.CompanyTypeInsert(txtCompanyType.Text, True)
        End If
        gCompanyTypeID = 0
        Me.Close()
    End Sub

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only an existing type preloads its current name.
        If Not gCompanyTypeID <= 0 Then

            Dim Table As New xCompanyTypesDataSet
            Dim Adapter As New xCompanyTypesDataAdapter
            Adapter.Fill(Table, gCompanyTypeID)
            txtCompanyType.Text = Table.Tables(0).Rows(0)(1)

        End If
    End Sub
End Class

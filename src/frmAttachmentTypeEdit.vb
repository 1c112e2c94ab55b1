''' <summary>
''' Edits the name of one attachment type, chosen by the shared
''' ApplicationVariables.gAttachmentTypeID. On load the form fills the name box from that ID when it
''' is nonzero. Saving first rejects an empty name. It then inserts a new type when the ID is zero
''' and updates the existing one otherwise, and closes the form.
''' </summary>
Public Class frmAttachmentTypeEdit

#Region "EventHandlers"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "PrivateProcedures"

    Private Sub PopulateForm(ByVal intID As Integer)

        ' An ID of zero means a new type, so the name box stays blank.
        If intID = 0 Then Exit Sub

        Dim dtsAttachmentType As New PhoneMonitoringBF.xAttachmentTypeDataSet
        Dim dtaAttachmentType As New PhoneMonitoringBF.xAttachmentTypeDataAdapter
        dtaAttachmentType.Fill(dtsAttachmentType, intID)

        ' Reads the second column of the first returned row, so the fill must return at least one
        ' row.
        txtName.Text = dtsAttachmentType.Tables(0).Rows(0).Item(1)

    End Sub

#End Region

#Region "Operation Procedures"

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        ' If the type name is empty then give info and stop saving.
        If String.IsNullOrEmpty(txtName.Text) Then
            txtName.Appearance.BackColor = Color.Red
            lblErrorInfo.Visible = True
            Exit Sub
        Else
            txtName.Appearance.BackColor = Color.White
            lblErrorInfo.Visible = False
        End If

        ' Zero selects insert, matching the blank form PopulateForm leaves for a new type.
        If ApplicationVariables.gAttachmentTypeID = 0 Then
            ' Insert
            clsDatabaseFunctions.AttachmentTypeInsert(txtName.Text)
        Else
            ' Update
            clsDatabaseFunctions.AttachmentTypeUpdate(ApplicationVariables.gAttachmentTypeID, txtName.Text)
        End If
        Me.Close()

    End Sub

#End Region


    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gAttachmentTypeID)
    End Sub
End Class

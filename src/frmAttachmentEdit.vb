''' <summary>
''' Edits one attachment record for a contact. Load binds the attachment-type list and then fills
''' the fields from the record whose ID is in gAttachmentID. Save checks both fields, then inserts
''' or updates by that same shared ID, and closes once the checks pass. The file name can be typed
''' or picked with Browse.
''' </summary>
Public Class frmAttachmentEdit

#Region "EventHandlers"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim op As New OpenFileDialog()
        op.Title = "Attachment"
        ' A single all-files filter, so any file type can be attached.
        op.Filter = "All files (*.*)|*.*"
        op.RestoreDirectory = True
        ' Cancelling the picker leaves the current file name as it was.
        If op.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtFileName.Text = op.FileName
        End If
    End Sub

    Private Sub cmbAttachmentType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbAttachmentType.InitializeLayout
        ' Only the description is shown; the ID stays bound as the value.
        For i As Integer = 0 To cmbAttachmentType.DisplayLayout.Bands(0).Columns.Count - 1
            cmbAttachmentType.DisplayLayout.Bands(0).Columns(i).Hidden = (i <> 1)
        Next
        ' Every column but column 1 was hidden above, so this width applies to the only visible
        ' column.
        cmbAttachmentType.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

#End Region

#Region "PrivateProcedures"

    Private Sub PopulateTypes()
        cmbAttachmentType.DataSource = clsDatabaseFunctions.AttachmentTypeGetDataset("", True)
        cmbAttachmentType.DisplayMember = "AttachmentTypeDescription"
        cmbAttachmentType.ValueMember = "AttachmentTypeID"
        cmbAttachmentType.DataBind()
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)

        ' 0 means a new attachment, so the fields start blank.
        If intID = 0 Then Exit Sub

        Dim dtsAttachment As New PhoneMonitoringBF.xAttachmentDataSet
        Dim dtaAttachment As New PhoneMonitoringBF.xAttachmentDataAdapter
        ' The reads below expect Fill to return a row for intID.
        dtaAttachment.Fill(dtsAttachment, intID)

        ' Columns: 0 ID, 1 owning contact, 2 attachment type, 3 file name.
        cmbAttachmentType.Value = dtsAttachment.Tables(0).Rows(0).Item(2)
        ' ToString turns a null file name into an empty string.
        txtFileName.Text = dtsAttachment.Tables(0).Rows(0).Item(3).ToString

    End Sub

#End Region

#Region "Operation Procedures"

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Both checks run even when the first fails, so every empty field is marked in one pass.
        Dim blnValid As Boolean = True

        ' A type not in the list or an empty file name is marked red and nothing is saved.
        If IsNothing(cmbAttachmentType.Value) Then
            cmbAttachmentType.Appearance.BackColor = Color.Red
            blnValid = False
        Else
            cmbAttachmentType.Appearance.BackColor = Color.White
        End If
        If String.IsNullOrEmpty(txtFileName.Text) Then
            txtFileName.Appearance.BackColor = Color.Red
            blnValid = False
        Else
            txtFileName.Appearance.BackColor = Color.White
        End If
        ' The warning label shows only while a check fails.
        lblErrorInfo.Visible = Not blnValid
        If Not blnValid Then Exit Sub

        ' An ID of 0 adds an attachment to the contact in gAttachmentForiegnID; any other value
        ' updates that attachment.
        If ApplicationVariables.gAttachmentID = 0 Then
            ' Insert
            clsDatabaseFunctions.AttachmentInsert(ApplicationVariables.gAttachmentForiegnID, CInt(cmbAttachmentType.Value), txtFileName.Text)
        Else
            ' Update
            clsDatabaseFunctions.AttachmentUpdate(ApplicationVariables.gAttachmentID, CInt(cmbAttachmentType.Value), txtFileName.Text)
        End If
        Me.Close()

    End Sub

#End Region


    Private Sub frmAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The types are bound first, so the stored type that PopulateForm sets as the value has a
        ' row to match.
        PopulateTypes()
        PopulateForm(ApplicationVariables.gAttachmentID)
    End Sub
End Class

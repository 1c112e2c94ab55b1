Public Class frmConfigurationEdit

#Region "EventHandlers"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

#End Region

#Region "PrivateProcedures"

    Private Sub PopulateForm(ByVal strKey As String)

        ' An empty key means a new configuration, so the fields start blank.
        If String.IsNullOrEmpty(strKey) Then Exit Sub

        Dim row As DataRow = KeyRow(strKey)
        If row IsNot Nothing Then
            txtKey.Text = row.Item(0).ToString
            txtValue.Text = row.Item(1).ToString
            txtPC.Text = row.Item(2).ToString
        End If

    End Sub

    ''' <summary>
    ''' The row whose key is this one, or Nothing: the lookup matches keys loosely.
    ''' </summary>
    Private Function KeyRow(ByVal strKey As String) As DataRow
        For Each row As DataRow In clsDatabaseFunctions.ConfigurationGetDataset(strKey, "", "").Tables(0).Rows
            If String.Compare(row.Item(0).ToString, strKey, True) = 0 Then Return row
        Next
        Return Nothing
    End Function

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

        ' If the key, the value or the PC is empty then give info and stop saving.
        Dim blnValid As Boolean = CheckField(txtKey) And CheckField(txtValue) And CheckField(txtPC)
        lblErrorInfo.Visible = Not blnValid
        If Not blnValid Then Exit Sub

        ' A key that another configuration holds is refused, and the dialog stays open.
        If String.Compare(txtKey.Text, ApplicationVariables.gConfigurationKey, True) <> 0 AndAlso KeyRow(txtKey.Text) IsNot Nothing Then
            MsgBox("Configuration Key already existed!", MsgBoxStyle.Exclamation, "Insert/Update Configuration")
            txtKey.Select()
            Exit Sub
        End If

        ' An empty gConfigurationKey means a new configuration; otherwise the row with that key is
        ' updated, its key included.
        If String.IsNullOrEmpty(ApplicationVariables.gConfigurationKey) Then
            ' Insert
            clsDatabaseFunctions.ConfigurationInsert(txtKey.Text, txtValue.Text, txtPC.Text)
        Else
            ' Update
            clsDatabaseFunctions.ConfigurationUpdate(ApplicationVariables.gConfigurationKey, txtKey.Text, txtValue.Text, txtPC.Text)
        End If
        Me.Close()

    End Sub

#End Region


    Private Sub frmConfigurationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gConfigurationKey)
    End Sub
End Class

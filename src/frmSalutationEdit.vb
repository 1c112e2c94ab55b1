''' <summary>
''' Adds or renames a salutation, choosing between the two by the shared value gSalutationID. A
''' value of 0 means a new entry; a positive id loads the current text on open, and saving updates
''' that row.
''' </summary>
Public Class frmSalutationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when the lookup for the given text returns one or more rows, and False for an
    ''' empty first table.
    ''' </summary>
    Private Function ValidateData(ByVal strData As Object) As Boolean
        Dim ds As DataSet = clsDatabaseFunctions.SalutationGetDataset(CStr(strData))
        If ds.Tables(0).Rows.Count >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Text that is empty once leading and trailing spaces are removed is rejected here.
        If String.IsNullOrEmpty(Me.txtSalutation.Text.Trim) = True Then
            MsgBox("Salutation is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' Zero selects insert. Any other id is passed to the update together with the trimmed
        ' text.
        If gSalutationID = 0 Then
            clsDatabaseFunctions.SalutationInsert(txtSalutation.Text.Trim)
        Else
            clsDatabaseFunctions.SalutationUpdate(gSalutationID, Me.txtSalutation.Text.Trim)
        End If

        'close form
        Me.Close()
    End Sub

    Private Sub frmSalutationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(gSalutationID)
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)

        Dim xDS As New PhoneMonitoringBF.xSalutationDataSet
        Dim xTA As New PhoneMonitoringBF.xSalutationDataAdapter

        ' Ids of zero or below leave the box empty. A positive id with no matching row fails at
        ' Rows(0), and column index 1 is taken as the salutation text.
        If intID > 0 Then
            xTA.Fill(xDS, CLng(intID))
            Me.txtSalutation.Text = CStr(xDS.Tables(0).Rows(0)(1))
        End If
    End Sub
End Class

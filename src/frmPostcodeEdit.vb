' Makes sure a typed postcode exists in the database and records its ID for the rest of the
' program. ValidateData is true when the lookup returns at least one row. On save, a postcode with
' no row is inserted and then looked up again, and the first column of the first row goes into
' ApplicationVariables.gPostcodeID before the form closes.
Imports PhoneMonitoringBusinessFramework

Public Class frmPostcodeEdit
#Region "Service"

#End Region
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Function ValidateData(ByVal strData As Object) As Boolean
        Dim sqlDS As DataSet

        sqlDS = clsDatabaseFunctions.PostcodeGetDataset(strData)

        If sqlDS.Tables(0).Rows.Count < 1 Then
            ValidateData = False
        Else
            ValidateData = True

        End If

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim sqlDS As DataSet

        ' An empty box shows a message and keeps the form open without touching gPostcodeID.
        If String.IsNullOrEmpty(txtPostcode.Text) Then
            MsgBox("Postcode is empty.", vbOKOnly, "Data Error")
        Else
            If Not ValidateData(txtPostcode.Text) Then
                clsDatabaseFunctions.PostcodeInsert(txtPostcode.Text)
            End If
            sqlDS = clsDatabaseFunctions.PostcodeGetDataset(txtPostcode.Text)
            ApplicationVariables.gPostcodeID = CInt(sqlDS.Tables(0).Rows(0).Item(0))
            Me.Close()
        End If
    End Sub
End Class

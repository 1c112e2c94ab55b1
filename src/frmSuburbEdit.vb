''' <summary>
''' Saves a typed suburb name and hands its ID back in ApplicationVariables.gSuburbID. An empty name
''' gets a message and the form stays open. Otherwise SuburbInsert runs only when SuburbCheck
''' returns False, and the first row of SuburbGetDataset then gives the ID before the form closes.
''' </summary>
Public Class frmSuburbEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim sqlDS As DataSet

        If String.IsNullOrEmpty(txtSuburb.Text) Then
            MsgBox("Suburb is empty.", vbOKOnly, "Data Error")
        Else
            If Not clsDatabaseFunctions.SuburbCheck(txtSuburb.Text) Then
                clsDatabaseFunctions.SuburbInsert(txtSuburb.Text)
            End If
            ' Read back after any insert so the caller gets the stored row's ID.
            sqlDS = clsDatabaseFunctions.SuburbGetDataset(txtSuburb.Text)
            ApplicationVariables.gSuburbID = CInt(sqlDS.Tables(0).Rows(0).Item(0))
            Me.Close()
        End If
    End Sub
End Class

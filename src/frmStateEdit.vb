''' <summary>
''' Saves a typed state name and hands its ID back in ApplicationVariables.gStateID. An empty name
''' gets a message and the form stays open. Otherwise StateInsert runs only when StateCheck returns
''' False, and the first row of StateGetDataset then gives the ID before the form closes.
''' </summary>
Public Class frmStateEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim sqlDS As DataSet

        If String.IsNullOrEmpty(txtState.Text) Then
            MsgBox("State is empty.", vbOKOnly, "Data Error")
        Else
            If Not clsDatabaseFunctions.StateCheck(txtState.Text) Then
                clsDatabaseFunctions.StateInsert(txtState.Text)
            End If
            ' Read back after any insert so the caller gets the stored row's ID.
            sqlDS = clsDatabaseFunctions.StateGetDataset(txtState.Text)
            ApplicationVariables.gStateID = CInt(sqlDS.Tables(0).Rows(0).Item(0))
            Me.Close()
        End If
    End Sub
End Class

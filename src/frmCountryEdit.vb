''' <summary>
''' Saves a country by name and hands its ID back through gCountryID. A name not yet stored is
''' inserted with the typed code, and the row then found by name supplies the ID.
''' </summary>
Public Class frmCountryEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim sqlDS As DataSet

        ' Each empty field gets its own message, and the dialog stays open.
        If String.IsNullOrEmpty(txtCountry.Text) Then
            MsgBox("Country is empty.", vbOKOnly, "Data Error")
        ElseIf String.IsNullOrEmpty(txtCode.Text) Then
            MsgBox("Country code is empty.", vbOKOnly, "Data Error")
        Else
            If Not clsDatabaseFunctions.CountryCheck(txtCountry.Text) Then
                clsDatabaseFunctions.CountryInsert(txtCode.Text, txtCountry.Text)
            End If
            ' Read back by name only: an existing country keeps the code it was stored with.
            sqlDS = clsDatabaseFunctions.CountryGetDataset("", txtCountry.Text)
            ' Column 0 of the first matching row is the ID.
            ApplicationVariables.gCountryID = CInt(sqlDS.Tables(0).Rows(0).Item(0))
            Me.Close()
        End If
    End Sub
End Class

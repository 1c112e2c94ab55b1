' Lets the user edit or add one address type: the shared gAddressTypeID picks between loading and
' updating an existing record or inserting a new one, and it is reset to 0 whenever the form
' closes through its buttons.
Imports PhoneMonitoringBF
Imports System.Data.SqlClient


Public Class frmAddressTypeEdit


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Resetting the shared ID here means the next opening of the form starts as a new entry
        ' instead of reloading this record.
        gAddressTypeID = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when the lookup for this text yields at least one row; any exception is treated
    ''' as False.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Dim Table As DataSet = clsDatabaseFunctions.AddressTypeGetDataset(strData, True)
            If Table.Tables(0).Rows.Count >= 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Empty text stops the save: the box turns red, the error label shows, and nothing is
        ' written.
        If String.IsNullOrEmpty(txtAddressType.Text) Then
            If String.IsNullOrEmpty(txtAddressType.Text) Then
                txtAddressType.Appearance.BackColor = Color.Red
                lblErrorInfo.Visible = True
            Else
                txtAddressType.Appearance.BackColor = Color.White
                lblErrorInfo.Visible = False
            End If

            Exit Sub

        End If


        ' An ID above 0 updates that record, while 0 or a negative ID inserts a new one.
        If Not gAddressTypeID <= 0 Then
            'update
            clsDatabaseFunctions.AddressTypeUpdate(gAddressTypeID, txtAddressType.Text)

        Else
            'insert

            clsDatabaseFunctions.AddressTypeInsert(txtAddressType.Text, True)

        End If
        gAddressTypeID = 0
        Me.Close()
    End Sub


    Private Sub frmAddressTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not gAddressTypeID <= 0 Then

            Dim Table As New xAddressTypesDataSet
            Dim Adapter As New xAddressTypesDataAdapter
            Adapter.Fill(Table, gAddressTypeID)
            ' The text comes from the second column of the first row filled for this ID.
            txtAddressType.Text = Table.Tables(0).Rows(0)(1)

        End If
    End Sub
End Class

' Lists the attachments tied to the shared gAttachmentForiegnID and runs the insert, update and
' delete actions chosen from the explorer bar. Insert and update set the shared gAttachmentTypeID
' before opening frmAttachmentEdit modally. Delete removes the active row's record through the
' typed adapter, and every load, search or bar click rebinds the grid.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports ApplicationVariables
Imports PhoneMonitoringBF

Public Class frmAttachmentView
    ''' <summary>
    ''' Each call binds a fresh dataset and reattaches gridNav, so navigation follows the new data.
    ''' </summary>
    Private Sub PopulateDG(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.AttachmentGetDataset(intID)
        dg.DataSource = ds
        dg.DataBind()
        gridNav.MyGrid = dg
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
    End Sub

    Private Sub frmAttachmentView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateDG(gAttachmentForiegnID)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDG(gAttachmentForiegnID)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strAction As String = e.Item.Text

        ' Actions are matched on the item's caption, so a renamed item falls silently to Case
        ' Else.
        Select Case strAction
            Case "Insert"
                gAttachmentTypeID = 0
                Dim frmInsert As New frmAttachmentEdit
                frmInsert.ShowDialog()
                frmInsert.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim obj As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ' The first cell is taken as the key; an unconvertible value such as DBNull
                    ' falls back to 0, the same value Insert uses.
                    gAttachmentTypeID = CInt(obj)
                Catch ex As Exception
                    gAttachmentTypeID = 0
                End Try
                Dim frmUpdate As New frmAttachmentEdit
                frmUpdate.ShowDialog()
                frmUpdate.Dispose()
            Case "Delete"
                Dim answer = MsgBox("Are you sure you want to delete Attachment?", MsgBoxStyle.OkCancel, "Deleting Attachment")
                Select Case answer
                    Case MsgBoxResult.Ok
                        Dim ds As New xAttachmentDataSet
                        Dim da As New xAttachmentDataAdapter

                        '****** Load the dataSet from the dataAdapter
                        If dg.ActiveRow Is Nothing Then Exit Select
                        Dim obj As Object = dg.ActiveRow.Cells(0).Value

                        Try
                            da.Fill(ds, obj)
                            ' An empty fill makes index 0 throw, which the catch reports.
                            ds.xAttachment(0).Delete()
                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("Attachment was not deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Attachment")
                        End Try
                End Select

            Case Else
        End Select
        ' Runs after every click, including Cancel and Case Else.
        Call PopulateDG(gAttachmentForiegnID)
    End Sub
End Class

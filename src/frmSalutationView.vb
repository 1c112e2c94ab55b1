''' <summary>
''' Lists salutations in a grid filtered by the search box text, and lets the user insert, update or
''' delete one from an explorer bar. Load sizes the grid from the parent form's height and fills it
''' with an empty filter. Search and every explorer bar click refill it with the current search
''' text. Insert and Update hand the chosen ID to the edit dialog through the shared gSalutationID,
''' which is set before the dialog opens.
''' </summary>
Public Class frmSalutationView

    ''' <summary>
    ''' Set only by the constructor that takes a form; Load reads its window state and height.
    ''' </summary>
    Dim frmParent As System.Windows.Forms.Form


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByRef frm As Form)
        MyBase.New()
        InitializeComponent()
        frmParent = frm
    End Sub
    Private Sub PopulateDG(ByVal strSalutation As String)
        Dim customersDS As DataSet = clsDatabaseFunctions.SalutationGetDataset(strSalutation)
        dg.DataSource = customersDS
        dg.DataBind()
        ' The navigator is handed the grid again after every rebind.
        gridNav.MyGrid = dg

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Column 0 holds the salutation ID; it is hidden but still read from ActiveRow.Cells(0).
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub frmSalutationView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' Grid height is the parent's height minus the group box height minus 135, e.g. 800 -
            ' 100 - 135 = 565.
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        Else
            Me.WindowState = FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        End If
        ' The navigator sits 5 pixels below the grid's bottom edge.
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

        PopulateDG("")


    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtSalutation.Text)
    End Sub


    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strKey As String = e.Item.Text

        Select Case strKey
            Case "Insert"
                gSalutationID = 0
                Dim frm As New frmSalutationEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim salutationID As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ' A value that cannot convert falls back to 0, the same ID Insert uses.
                    gSalutationID = CInt(salutationID)
                Catch ex As Exception
                    gSalutationID = 0
                End Try
                Dim frm As New frmSalutationEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Delete"
                Dim salutationID As Object = MsgBox("Are you sure you want to delete user?", vbOKCancel, "Deleting User")
                Select Case salutationID
                    Case vbOK
                        Dim salutationDS As New PhoneMonitoringBF.xSalutationDataSet
                        Dim salutationAdapter As New PhoneMonitoringBF.xSalutationDataAdapter
                        ' The user confirms before the row check; Exit Select leaves only this
                        ' inner Select, so the refresh still runs.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        salutationID = dg.ActiveRow.Cells(0).Value
                        Try
                            ' Fill loads the rows for this ID, and the first one is deleted; any
                            ' failure here is shown in a message box instead of being raised.
                            salutationAdapter.Fill(salutationDS, salutationID)
                            salutationDS.xSalutation(0).Delete()
                            salutationAdapter.Update(salutationDS)
                        Catch ex As Exception
                            MsgBox("Unable to delete salutation: " & ex.Message, vbOKOnly, "Deleting User")
                        End Try
                End Select

        End Select
        ' Runs after every item click, including a cancelled delete, so the grid shows what the
        ' dialog changed.
        PopulateDG(txtSalutation.Text)
    End Sub

    
End Class

''' <summary>
''' Lists address types in a grid, filtered by the search text, and lets the user insert, update or
''' delete them. PopulateDG reloads the grid from the database helper and connects the navigator to
''' it. It runs on load with an empty filter, after each search and after each explorer-bar action.
''' The active row's first cell holds the ID, which is handed to the edit dialog through the shared
''' gAddressTypeID before the dialog opens.
''' </summary>
Public Class frmAddressTypeView
    Dim frmParent As Form

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' btnSearch_Click reads the parent's window state and height, so this constructor must be used
    ''' wherever searching is possible.
    ''' </summary>
    Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.frmParent = frm

    End Sub

    Private Sub PopulateDG(ByVal strType As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.AddressTypeGetDataset(strType, True)
        dg.DataSource = ds
        dg.DataBind()
        gridNav.MyGrid = dg
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        ' Column 0 stays in the data even though it is hidden, because Update and Delete read the
        ' ID from it.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub
    Private Sub frmAddressTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If Me.frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' The height fills the parent below the search group. For example, parent 800 and
            ' group box 100 give 800 - 100 - 135 = 565.
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        Else
            Me.WindowState = FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        End If
        ' Keeps the navigator 5 pixels below the grid's new bottom edge.
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        PopulateDG(txtType.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strKey As String = e.Item.Text
        Select Case strKey
            Case "Insert"
                ' Zero is also the fallback when Update cannot convert the cell value.
                gAddressTypeID = 0
                Dim frm As New frmAddressTypeEdit()
                frm.ShowDialog()
                frm.Dispose()

            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim objID As Object = dg.ActiveRow.Cells(0).Value

                Try
                    gAddressTypeID = CInt(objID)
                Catch ex As Exception
                    gAddressTypeID = 0
                End Try
                Dim frm As New frmAddressTypeEdit()
                frm.ShowDialog()
                frm.Dispose()

            Case "Delete"
                Dim i As Object = MsgBox("Are you sure you want to delete Address Type?", MsgBoxStyle.OkCancel, "Deleting Address Type")
                Select Case i
                    Case MsgBoxResult.Ok
                        If dg.ActiveRow Is Nothing Then Exit Select
                        Dim objID As Object = dg.ActiveRow.Cells(0).Value
                        Try
                            ' The delete is sent as a status update with False, not as a row
                            ' removal.
                            clsDatabaseFunctions.AddressTypeUpdateStatus(CInt(objID), CStr(False))
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting Address Type")
                        End Try
                End Select

            Case Else

        End Select
        ' Refreshes with the current filter after every item, including unmatched ones.
        PopulateDG(txtType.Text)
    End Sub
End Class

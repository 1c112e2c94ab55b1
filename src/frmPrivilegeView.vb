' Shows privileges in a grid, filtered by the description typed into the search box, and lets the
' explorer bar add, edit or delete them. Insert and Update pass a privilege ID to the edit dialog
' through the shared ApplicationVariables.gPrivilegeID, and Delete removes the active row's record
' through the table adapter. Every explorer bar click, like every search, ends by rebinding the
' grid with the current search text.
Imports System.Windows.Forms
Imports PhoneMonitoringBF.xPrivilegesDataSetTableAdapters
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Public Class frmPrivilegeView
    ''' <summary>
    ''' Read in Load to size the grid, and set only by the constructor that takes a form.
    ''' </summary>
    Private frmParent As Form
#Region "New"
    Public Sub New(ByRef frm As Form)
        InitializeComponent()
        frmParent = frm
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Populate Datagrid With Privileges"
    ''' <summary>
    ''' Rebinds the grid and hands it to the navigator again, so the navigator follows the newly
    ''' bound data.
    ''' </summary>
    Private Sub PopulateDG(ByVal strDescription As String)
        Dim ds As DataSet = clsDatabaseFunctions.PrivilegeGetDataset(strDescription)
        dg.DataSource = ds
        dg.DataBind()
        gridNav.MyGrid = dg
    End Sub

#End Region

#Region "Layout"
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the privilege ID that Update and Delete read from the active row.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
    End Sub
#End Region

    Private Sub frmPrivilegeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' The grid height follows the parent form: a parent 800 high with a search panel 100
            ' high gives 800 - 100 - 135 = 565.
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - Me.Search.Height - 135)
        Else
            Me.WindowState = FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - Me.Search.Height - 135)
        End If
        ' Keeps the navigator 5 pixels below the grid's bottom edge.
        gridNav.Location = New System.Drawing.Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        Call PopulateDG("")
    End Sub

#Region "Ultra Bar Insert/Update/Delete"
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strSelectedItemForUltraBar As String = e.Item.Text

        Select Case strSelectedItemForUltraBar
            Case "Insert"
                ' An ID of 0 is what Insert hands to the edit dialog.
                ApplicationVariables.gPrivilegeID = 0
                Dim f As New frmPrivilegeEdit
                f.ShowDialog()
                f.Dispose()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim strPrivilegeID As Object = dg.ActiveRow.Cells(0).Value
                Try
                    ApplicationVariables.gPrivilegeID = CType(strPrivilegeID, Integer)
                Catch ex As Exception
                    ' A value that cannot be converted falls back to 0, the same ID that Insert
                    ' passes.
                    ApplicationVariables.gPrivilegeID = 0
                End Try
                Dim f As New frmPrivilegeEdit
                f.ShowDialog()
                f.Dispose()
            Case "Delete"

                Dim msgConfirm As Object
                msgConfirm = MsgBox("Are you sure you want to delete Privileges?", MsgBoxStyle.OkCancel, "Deleting Privileges")

                Select Case msgConfirm
                    Case MsgBoxResult.Ok

                        Dim xPrivileges As New PhoneMonitoringBF.xPrivilegesDataSet
                        Dim xPrivilegesTa As New PhoneMonitoringBF.xPrivilegesDataAdapter
                        ' Exit Select leaves only the inner Select, so the grid is still reloaded.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        Dim mPrivilegeID As Object = dg.ActiveRow.Cells(0).Value
                        ' Any failure in the fill, delete or update is reported, and the grid is
                        ' still reloaded below.
                        Try
                            xPrivilegesTa.Fill(xPrivileges, mPrivilegeID)
                            ' The fill by ID is expected to load that privilege, and Update then
                            ' sends the row's deletion to the database.
                            xPrivileges.xPrivileges(0).Delete()
                            xPrivilegesTa.Update(xPrivileges)
                        Catch ex As Exception
                            MsgBox("Unable to delete privilege: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Privileges")
                        End Try

                End Select
            Case Else
        End Select
        ' Runs after every item, even a cancelled delete, and keeps the current search filter.
        Call PopulateDG(txtPrivileges.Text)
    End Sub
#End Region


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call PopulateDG(txtPrivileges.Text)
    End Sub
End Class

' Lists records returned by clsDatabaseFunctions.DefaultGetDataset in an Infragistics grid,
' filtered by the search text, and lets the user insert, update or delete them. Insert and Update
' pass a record ID to frmDefaultEdit through ApplicationVariables.gDefaultID before opening it
' modally. Delete loads the record by ID through a PhoneMonitoringBF adapter and removes it. After
' any explorer-bar click the grid reloads with the current search text.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frmDefaultView

	''' <summary>
	''' Read only in Load to match the parent's window state and height; the parameterless
	''' constructor leaves a new unshown Form here.
	''' </summary>
	Dim frmParent As New Form

#Region "Forms_Events"
#Region "Main Form"

	Public Sub New(ByRef frm As Form)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		frmParent = frm
		

	End Sub

	Public Sub New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
	End Sub

	Private Sub PopulateDG(ByVal strKey As String)
		Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset(strKey)
		dg.DataSource = ds
		dg.DataBind()
		' The navigator is pointed at the grid again after every reload.
		gridNav.MyGrid = dg
	End Sub

#End Region
#Region "Grid"
	Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
		dg.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched
		' Column 0 holds the ID that Update and Delete read from the active row, so it is hidden
		' rather than removed.
		dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
		dg.DisplayLayout.Bands(0).Columns(1).Width = 200
	End Sub
#End Region

	Private Sub frmDefaultView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		' Both branches size the grid the same way: parent height minus the group box height minus
		' 135 pixels.
		Call PopulateDG("")
		If frmParent.WindowState = FormWindowState.Maximized Then
			Me.WindowState = FormWindowState.Maximized
			dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
		Else
			Me.WindowState = FormWindowState.Normal
			dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
		End If


		' Must follow the resize, since it places the navigator 5 pixels below the grid's new
		' bottom edge.
		gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

	End Sub

	Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

		Select Case e.Item.Text
			Case "Insert"
				ApplicationVariables.gDefaultID = 0
				Dim frm As New frmDefaultEdit
				frm.ShowDialog()
				frm.Dispose()

			Case "Update"
				Dim strID As Object
				' With no active row or a non-numeric value, the exception sets ID 0, the same
				' value Insert uses.
				Try
					strID = dg.ActiveRow.Cells.Item(0).Value
					ApplicationVariables.gDefaultID = CInt(strID)
				Catch ex As Exception
					ApplicationVariables.gDefaultID = 0
				End Try
				Dim frm As New frmDefaultEdit
				frm.ShowDialog()
				frm.Dispose()

			Case "Delete"
				Dim intResponse As Object
				intResponse = MsgBox("Are you sure you want to delete Defaults?", MsgBoxStyle.OkCancel, "Deleting Defaults")
				Select Case intResponse
					Case MsgBoxResult.Ok
						Dim ds As New PhoneMonitoringBF.xDefaultsDataSet
						Dim da As New PhoneMonitoringBF.xDefaultsDataAdapter
						Dim strID As Object
						' A missing active row or record throws here, and the message box shows it
						' without deleting anything.
						Try
							strID = dg.ActiveRow.Cells.Item(0).Value
							da.Fill(ds, strID)
							ds.xDefaults.Item(0).Delete()
							da.Update(ds)
						Catch ex As Exception
							MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting Defaults")
						End Try
				End Select
			Case Else
		End Select

		' This runs for every item, including unmatched texts and cancelled deletes.
		Call PopulateDG(txtDefault.Text)

	End Sub
#End Region
	Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
		Call PopulateDG(txtDefault.Text)
	End Sub
End Class

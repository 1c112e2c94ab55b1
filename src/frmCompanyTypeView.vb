' Lists company types in a grid and lets the user insert, update or hide them from an explorer
' bar. Insert and Update set gCompanyTypeID (0 for a new type, otherwise the selected row's first
' cell) before opening frmCompanyTypeEdit modally. Delete clears the row's CompanyTypeShow flag
' instead of removing it. After any item click the grid is reloaded with the current search text,
' and every load re-points gridNav at the grid.
Imports PhoneMonitoringBF

Public Class frmCompanyTypeView

    Dim frmParent As Windows.Forms.Form

    ''' <summary>
    ''' Load reads this parent's window state and height to size the grid.
    ''' </summary>
    Public Sub New(ByRef frm As Windows.Forms.Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmParent = frm

    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmCompanyTypeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmParent.WindowState = Windows.Forms.FormWindowState.Maximized Then
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
            ' Grid height is the parent height minus the search group box minus 135 pixels, so a
            ' parent 800 high with a 65-pixel group box gives 600.
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        Else
            Me.WindowState = Windows.Forms.FormWindowState.Normal
            dg.Size = New Size(dg.Size.Width, frmParent.Size.Height - UltraGroupBox1.Height - 135)
        End If
        ' Places the navigator 5 pixels below the grid, so it must run after the grid height is
        ' set.
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
        PopulateDG("", True)

    End Sub

    Private Sub PopulateDG(ByVal strType As String, ByVal boolShow As Boolean)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyTypeGetDataset(strType, boolShow)
        dg.DataSource = ds
        dg.DataBind()
        ' set the reference to the grid we want to navigate.
        Me.gridNav.MyGrid = dg
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' The hidden first column holds the ID that Update and Delete read from Cells(0).
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text, True)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Insert"
                gCompanyTypeID = 0
                Dim frm As New frmCompanyTypeEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Update"
                Dim _selected As Object
                If dg.ActiveRow Is Nothing Then Exit Select
                _selected = dg.ActiveRow.Cells(0).Value
                Try
                    ' A value that can't convert to Integer falls back to 0, the same ID that
                    ' Insert uses.
                    gCompanyTypeID = CType(_selected, Integer)
                Catch ex As Exception
                    gCompanyTypeID = 0
                End Try
                Dim frm As New frmCompanyTypeEdit
                frm.ShowDialog()
                frm.Dispose()
            Case "Delete"
                Dim msgReturn As Object
                Dim CompanyType As xCompanyTypesDataSet
                Dim CompanyTypeTA As xCompanyTypesDataAdapter

                msgReturn = MsgBox("Are you sure you want to delete Company Type?", MsgBoxStyle.OkCancel, "Deleting Company Type")
                Select Case msgReturn
                    Case MsgBoxResult.Ok
                        CompanyType = New xCompanyTypesDataSet
                        CompanyTypeTA = New xCompanyTypesDataAdapter
                        Dim _selected As Object
                        ' This Exit Select leaves only the inner Select, so the reload below still
                        ' runs.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        _selected = dg.ActiveRow.Cells(0).Value
                        Try
                            CompanyTypeTA.Fill(CompanyType, _selected)
                            ' If Fill returns no rows, indexing row 0 throws and the message box
                            ' reports it.
                            CompanyType.xCompanyTypes(0).CompanyTypeShow = False
                            CompanyTypeTA.Update(CompanyType)
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting Company Type")
                        End Try
                End Select

            Case Else
        End Select
        ' Also runs after a cancelled delete or an unmatched item.
        PopulateDG(txtType.Text, True)
    End Sub
End Class

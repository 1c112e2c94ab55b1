' Lists users in a grid filtered by user name, privilege text and an active flag, and handles
' insert, edit, deactivate and select actions from an explorer bar. Load fills the privilege
' combo, then shows active users, and sizes the form and grid from the parent form given to the
' constructor. Every explorer bar action except a successful Select ends by re-running the grid
' query with the current filter controls, so changes show at once. Insert, Update and Delete pass
' the chosen user by setting the shared gUserID before opening the edit form or changing status.
Imports PhoneMonitoringBF

Public Class frmUsersView
    Private frmParent As System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parent set here decides whether Select is offered and drives window state and grid
    ''' height; the parameterless constructor leaves it Nothing, so Load skips that block.
    ''' </summary>
    Public Sub New(ByRef frm As System.Windows.Forms.Form)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.frmParent = frm
    End Sub

    Private Sub frmUsersView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCombo()
        chkIsActive.Checked = True
        ' The first query uses blank name and privilege filters and the active flag just checked,
        ' so only active users appear.
        PopulateDG("", "", chkIsActive.Checked)
        gridNav.MyGrid = gridUserNav
        If Not (frmParent Is Nothing) Then
            ' Select is shown only when opened from the call-logging form, because its handler
            ' casts frmParent to that type.
            If frmParent.GetType Is My.Forms.frmPhoneMonitoringLogCalls.GetType Then
                UltraExplorerBar1.Groups("Users").Items("Select").Visible = True
            Else
                UltraExplorerBar1.Groups("Users").Items("Select").Visible = False
            End If
            If Me.frmParent.WindowState = FormWindowState.Maximized Then
                Me.WindowState = FormWindowState.Maximized
                ' Grid height is parent height minus the filter group box and a fixed 135; e.g. a
                ' 700 parent and a 100 group box give 465. Both branches size the grid the same
                ' way.
                Me.gridUserNav.Size = New Size(Me.gridUserNav.Size.Width, Me.frmParent.Size.Height - UltraGroupBox1.Height - 135)
            Else
                Me.WindowState = FormWindowState.Normal
                Me.gridUserNav.Size = New Size(Me.gridUserNav.Size.Width, Me.frmParent.Size.Height - UltraGroupBox1.Height - 135)
            End If
        End If
        ' The pager is placed 5 pixels below the grid, so this must run after any resize above.
        gridNav.Location = New System.Drawing.Point(gridUserNav.Location.X, gridUserNav.Location.Y + gridUserNav.Height + 5)


    End Sub

    Private Sub PopulateDG(ByVal strUserName As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean)
        Dim xDataset As DataSet = clsDatabaseFunctions.UsersGetDataset(strUserName, strPrivilege, blnIsActive)
        ' When the dataset is Nothing the pager keeps its current visibility, but the grid is
        ' still bound below.
        If Not (xDataset Is Nothing) Then
            If xDataset.Tables(0).Rows.Count > 0 Then
                gridNav.Visible = True
            Else
                gridNav.Visible = False
            End If
        End If
        gridUserNav.DataSource = xDataset
        gridUserNav.DataBind()

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridUserNav.InitializeLayout
        gridUserNav.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Column 0 holds the user ID that Update, Delete and Select read by index, so it is hidden
        ' yet must stay first.
        gridUserNav.DisplayLayout.Bands(0).Columns(0).Hidden = True
        gridUserNav.DisplayLayout.Bands(0).Columns(1).Width = 100
        gridUserNav.DisplayLayout.Bands(0).Columns(2).Width = 100
        gridUserNav.DisplayLayout.Bands(0).Columns(3).Width = 100
        gridUserNav.DisplayLayout.Bands(0).Columns(4).Hidden = True
        gridUserNav.DisplayLayout.Bands(0).Columns(5).Width = 100
    End Sub

    Private Sub PopulateCombo()
        Dim xDataSet As New xPrivilegesDataSet
        Dim xDataAdapter As New xPrivilegesDataAdapter
        xDataAdapter.Fill(xDataSet)
        cmbPrivileges.DataSource = xDataSet
        cmbPrivileges.DisplayMember = "PrivilegeDescription"
        cmbPrivileges.DataBind()

    End Sub

    Private Sub cmbPrivileges_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPrivileges.InitializeLayout
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cmbPrivileges.DisplayLayout.Bands(0).Columns(2).Width = 250
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The privilege filter is the combo's displayed text, not a key.
        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case Is = "Insert"
                ' Resetting gUserID to 0 before Create keeps a previously selected user from
                ' carrying over.
                gUserID = 0
                Dim frm As New frmUserEdit(frmUserEdit.FormMode.Create)
                frm.ShowDialog()
                frm.Dispose()
            Case Is = "Update"
                Try
                    If Not gridUserNav.ActiveRow Is Nothing Then
                        Dim cellValue As Object = gridUserNav.ActiveRow.Cells(0).Value 'You can have this off of a column as well
                        ' The cell value is converted late to gUserID; on failure the catch resets
                        ' it to 0 and logs.
                        gUserID = cellValue
                        Dim frm As New frmUserEdit(frmUserEdit.FormMode.Edit)
                        frm.ShowDialog()
                        frm.Dispose()
                    End If
                Catch ex As Exception
                    gUserID = 0
                    clsGeneralMethods.WriteToLogFile("UserUpdateMnuClicked", ex.Message)

                End Try
            Case Is = "Delete"
                Try
                    If Not gridUserNav.ActiveRow Is Nothing Then
                        Dim result = System.Windows.Forms.MessageBox.Show("Are you sure you want to make user inactive?", "User Status", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        Select Case result
                            ' Only Yes acts, and the user is marked inactive rather than removed,
                            ' so it leaves the grid only while the active filter is checked.
                            Case Is = vbYes
                                Dim cellValue As Object = gridUserNav.ActiveRow.Cells(0).Value 'You can have this off of a column as well
                                gUserID = cellValue
                                clsDatabaseFunctions.UsersChangeStatus(gUserID, False)
                        End Select
                    End If
                Catch ex As Exception
                    gUserID = 0
                    clsGeneralMethods.WriteToLogFile("UserDeleteMnuClicked", ex.Message)
                    MsgBox("The user could not be made inactive.", MsgBoxStyle.Exclamation, "User Status")

                End Try
            Case Is = "Select"
                Try
                    If Not gridUserNav.ActiveRow Is Nothing Then
                        ' The parent's refer-to list is reinitialised before its text is set to
                        ' the selected user's first name.
                        CType(frmParent, frmPhoneMonitoringLogCalls).InitCbxReferTo()
                        CType(frmParent, frmPhoneMonitoringLogCalls).cbxReferTo.Text = clsDatabaseFunctions.GetUserInfo(gridUserNav.ActiveRow.Cells(0).Value).UserInfoFirstName
                        Me.Close()
                        ' Exit Sub skips the refresh below because this form has just been closed.
                        Exit Sub
                    End If
                Catch ex As Exception
                    clsGeneralMethods.WriteToLogFile("SelectUser", ex.Message)
                End Try
        End Select
        ' Runs after every other path, including cancelled dialogs and failed actions, so the grid
        ' always reflects the current filters.
        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)
    End Sub


End Class

''' <summary>
''' Maintains three lookup lists, referrals, enquiry types and priorities, each in its own grid and
''' edited through an explorer-bar menu. On load it copies the parent form's window state and
''' height, then fills all three grids from clsDatabaseFunctions list calls. Each menu key opens an
''' edit dialog or a delete confirmation for one list, and that list's grid is reloaded only after
''' the dialog returns OK or the delete function returns True. The activation and click handlers on
''' each grid clear the active row of the other two and switch the menu group, so commands act on
''' the grid last touched.
''' </summary>
Public Class frmPhoneMonitoringAttributesView

    ''' <summary>
    ''' Set only by the constructor that takes a form; the Load handler reads its WindowState and
    ''' Size, so it must not be Nothing when the form is shown.
    ''' </summary>
    Dim frmParent As Form

#Region " Constructors "
    ''' <summary>
    ''' Keeps the calling form so Load can size this form to match it; InitializeComponent must run
    ''' first because it creates the grids and group boxes that the handlers use.
    ''' </summary>
    Public Sub New(ByRef frm As Form)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmParent = frm
    End Sub

    ''' <summary>
    ''' Leaves frmParent as Nothing, and the Load handler dereferences frmParent, so showing a form
    ''' built this way stops at the first line of Load.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region
#Region "Form Load"
    ''' <summary>
    ''' Copies only Maximized; any other parent state, including Minimized, gives this form Normal.
    ''' </summary>
    Private Sub PhoneMonitoringAttributesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the same window state
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' Each group box keeps its designer width and takes the parent's height less 80 pixels,
        ' e.g. a parent 700 high gives boxes 620 high; all three get the same height so the grids
        ' line up.
        UltraGroupBox1.Size = New Size(UltraGroupBox1.Size.Width, frmParent.Size.Height - 80)
        UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, frmParent.Size.Height - 80)
        UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, frmParent.Size.Height - 80)
        'eventually load the informations
        InitAllDataGrid()

    End Sub
#End Region

    ''' <summary>
    ''' Keys are compared as exact strings, so a menu item whose key matches none of these cases
    ''' does nothing; intId stays 0 except in the Update branches.
    ''' </summary>
    Private Sub uebMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Dim frm As Form
        Dim intId As Long
        Select Case e.Item.Key
            Case Is = "PriorityInsert" 'Insert
                ' Insert passes 0, a value the Update branches never pass, since they require an
                ' ID above zero; the grid is reloaded only when the dialog returns OK, so a
                ' cancelled dialog leaves the grid as it was.
                frm = New frmPhonePriorityEdit(0)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    InitPriorityDataGrid()
                End If
            Case Is = "PriorityUpdate" ' Update
                ' A result of 0 means no active row in this grid, which also happens right after
                ' another grid was activated, since its handlers clear this grid's ActiveRow.
                intId = GetSelectedPriorityID()
                If intId > 0 Then
                    'Go to the detail form
                    frm = New frmPhonePriorityEdit(intId)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitPriorityDataGrid()
                    End If
                Else
                    MsgBox("No Priority Row Selected", MsgBoxStyle.OkOnly, "Info")
                End If
            Case Is = "PriorityDelete" 'Delete
                ' DeletePriority returns True after a cancelled or failed delete as well, so the
                ' grid is reloaded in those cases too; only a missing selection skips the reload.
                If DeletePriority() Then
                    InitPriorityDataGrid()
                End If

            Case Is = "ReferralInsert" 'Insert
                frm = New frmPhoneReferralEdit(0)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    InitReferralDataGrid()
                End If
            Case Is = "ReferralUpdate" ' Update
                intId = GetSelectedReferralID()
                If intId > 0 Then
                    'Go to the detail form
                    frm = New frmPhoneReferralEdit(intId)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitReferralDataGrid()
                    End If
                Else
                    MsgBox("No Referral Row Selected", MsgBoxStyle.OkOnly, "Info")
                End If
            Case Is = "ReferralDelete" 'Delete
                If DeleteReferral() Then
                    InitReferralDataGrid()
                End If
            Case Is = "EnquiryTypeInsert" 'Insert
                frm = New frmPhoneEnquiryTypeEdit(0)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    InitEnquiryTypeDataGrid()

                End If
            Case Is = "EnquiryTypeUpdate" ' Update
                intId = GetSelectedEnquiryTypeID()
                If intId > 0 Then
                    'Go to the detail form
                    frm = New frmPhoneEnquiryTypeEdit(intId)
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        InitEnquiryTypeDataGrid()

                    End If
                Else
                    MsgBox("No EnquiryType Row Selected", MsgBoxStyle.OkOnly, "Info")
                End If
            Case Is = "EnquiryTypeDelete" 'Delete
                If DeleteEnquiryType() Then
                    InitEnquiryTypeDataGrid()
                End If


        End Select

    End Sub
#Region "Data Grid"
    ''' <summary>
    ''' Runs when the grid is bound, so it reapplies on every DataBind from the Init routines; the
    ''' column names must match properties of the bound list or the Columns lookup fails.
    ''' </summary>
    Private Sub dgPriority_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgPriority.InitializeLayout
        dgPriority.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgPriority.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Hidden columns are still in the band, so GetSelectedPriorityID can read the ID from the
        ' active row even though the user never sees it.
        dgPriority.DisplayLayout.Bands(0).Columns("CallPriorityID").Hidden = True
        dgPriority.DisplayLayout.Bands(0).Columns("CallPriorityDataSet").Hidden = True
        dgPriority.DisplayLayout.Bands(0).Columns("CallPriorityRow").Hidden = True
        ' With headers off and AutoFitStyle set to ResizeAllColumns, the visible columns share the
        ' full grid width.
        dgPriority.DisplayLayout.Bands(0).ColHeadersVisible = False
    End Sub
    Private Sub dgReferral_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgReferral.InitializeLayout
        dgReferral.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgReferral.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        dgReferral.DisplayLayout.Bands(0).Columns("CallReferralID").Hidden = True
        dgReferral.DisplayLayout.Bands(0).Columns("CallReferralDataSet").Hidden = True
        dgReferral.DisplayLayout.Bands(0).Columns("CallReferralRow").Hidden = True
        dgReferral.DisplayLayout.Bands(0).ColHeadersVisible = False
    End Sub
    Private Sub dgEnquiryType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEnquiryType.InitializeLayout
        dgEnquiryType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgEnquiryType.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        dgEnquiryType.DisplayLayout.Bands(0).Columns("CallEnquiryTypeID").Hidden = True
        dgEnquiryType.DisplayLayout.Bands(0).Columns("CallEnquiryTypeDataSet").Hidden = True
        dgEnquiryType.DisplayLayout.Bands(0).Columns("CallEnquiryTypeRow").Hidden = True
        dgEnquiryType.DisplayLayout.Bands(0).ColHeadersVisible = False
    End Sub
    ''' <summary>
    ''' Each list is loaded by its own routine, so the menu handler can refresh one grid without
    ''' reloading the other two.
    ''' </summary>
    Private Sub InitAllDataGrid()
        InitReferralDataGrid()
        InitEnquiryTypeDataGrid()
        InitPriorityDataGrid()

    End Sub
    Private Sub InitReferralDataGrid()
        ' Assigning a new list replaces the previous rows and clears any active row, so after a
        ' reload no row is selected until the user picks one again.
        dgReferral.DataSource = clsDatabaseFunctions.CallReferralListAll()
        dgReferral.DataBind()
    End Sub
    Private Sub InitEnquiryTypeDataGrid()
        dgEnquiryType.DataSource = clsDatabaseFunctions.CallEnquiryTypeListAll()
        dgEnquiryType.DataBind()
    End Sub
    Private Sub InitPriorityDataGrid()
        dgPriority.DataSource = clsDatabaseFunctions.CallPriorityListAll()
        dgPriority.DataBind()
    End Sub
    ''' <summary>
    ''' Returns False only when no referral row is active; it returns True whether the user
    ''' confirms, cancels or the delete fails, and the caller reloads on True.
    ''' </summary>
    Private Function DeleteReferral() As Boolean
        ' Get the selectedId
        DeleteReferral = True
        Dim intId As Long = GetSelectedReferralID()
        Dim r As MsgBoxResult
        If intId > 0 Then
            r = MsgBox("Are you sure you want to Delete Referral(s)", MsgBoxStyle.OkCancel, "Delete Referral(s)")
            If r = MsgBoxResult.Ok Then
                ' A False result from CallReferralDelete is shown as a critical message and is not
                ' reported to the caller through the return value.
                If Not clsDatabaseFunctions.CallReferralDelete(intId) Then
                    'there is some relationship
                    MsgBox("Delete Referral Failed. Make sure this data is not used", MsgBoxStyle.Critical, "Error")

                End If
            End If
        Else
            DeleteReferral = False
            MsgBox("No Referral Row Selected", MsgBoxStyle.OkOnly, "Info")
        End If
    End Function
    ''' <summary>
    ''' Same flow as DeleteReferral for the priority grid: False only with no active row, True
    ''' otherwise.
    ''' </summary>
    Private Function DeletePriority() As Boolean
        ' Get the selectedId
        DeletePriority = True
        Dim intId As Long = GetSelectedPriorityID()
        Dim r As MsgBoxResult
        If intId > 0 Then
            r = MsgBox("Are you sure you want to Delete Priority(s)", MsgBoxStyle.OkCancel, "Delete Priority(s)")
            If r = MsgBoxResult.Ok Then
                If Not clsDatabaseFunctions.CallPriorityDelete(intId) Then
                    'there is some relationship
                    MsgBox("Delete Priority Failed! Make sure this data is not used.", MsgBoxStyle.Critical, "Error")
                End If
            End If
        Else
            DeletePriority = False
            MsgBox("No Priority Row Selected", MsgBoxStyle.OkOnly, "Info")
        End If
    End Function
    ''' <summary>
    ''' Same flow for the enquiry type grid; the "No EnquiryType Row Selected" text matches the one
    ''' shown by the Update branch.
    ''' </summary>
    Private Function DeleteEnquiryType() As Boolean
        ' Get the selectedId
        DeleteEnquiryType = True

        Dim intId As Long = GetSelectedEnquiryTypeID()
        Dim r As MsgBoxResult
        If intId > 0 Then
            r = MsgBox("Are you sure you want to Delete Enquiry type(s)", MsgBoxStyle.OkCancel, "Delete Enquiry Type(s)")
            If r = MsgBoxResult.Ok Then
                If Not clsDatabaseFunctions.CallEnquiryTypeDelete(intId) Then
                    'there is some relationship
                    MsgBox("Delete Enquiry Type Failed. Make sure this data is not used", MsgBoxStyle.Critical, "Error")
                End If
            End If
        Else
            DeleteEnquiryType = False
            MsgBox("No EnquiryType Row Selected", MsgBoxStyle.OkOnly, "Info")
        End If
    End Function
    ''' <summary>
    ''' Returns 0 when the grid has no active row; callers treat any value above 0 as a selection,
    ''' so a stored ID of 0 or below reads as no selection.
    ''' </summary>
    Private Function GetSelectedReferralID() As Long
        GetSelectedReferralID = 0
        If Not dgReferral.ActiveRow Is Nothing Then
            ' CLng converts the hidden ID cell to Long; a DBNull or non-numeric value would make
            ' the conversion throw.
            GetSelectedReferralID = CLng(dgReferral.ActiveRow.Cells("CallReferralID").Value)
        End If
    End Function
    Private Function GetSelectedPriorityID() As Long
        GetSelectedPriorityID = 0
        If Not dgPriority.ActiveRow Is Nothing Then
            GetSelectedPriorityID = CLng(dgPriority.ActiveRow.Cells("CallPriorityID").Value)
        End If
    End Function
    Private Function GetSelectedEnquiryTypeID() As Long
        GetSelectedEnquiryTypeID = 0
        If Not dgEnquiryType.ActiveRow Is Nothing Then
            GetSelectedEnquiryTypeID = CLng(dgEnquiryType.ActiveRow.Cells("CallEnquiryTypeID").Value)
        End If
    End Function
    ''' <summary>
    ''' Row activation, cell activation, click and double-click on any grid all do the same two
    ''' things: select the matching menu group and clear the other grids' active rows, so at most
    ''' one grid holds a row the commands can act on.
    ''' </summary>
    Private Sub dgPriority_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPriority.AfterRowActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Priority")
        dgEnquiryType.ActiveRow = Nothing
        dgReferral.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Cell activation is handled as well as row activation because clicking a cell in a row that
    ''' is already active may not raise AfterRowActivate again.
    ''' </summary>
    Private Sub dgReferral_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgReferral.AfterCellActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Referral")
        dgEnquiryType.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    Private Sub dgEnquiryType_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEnquiryType.AfterCellActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Enquiry Type")
        dgReferral.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    Private Sub dgPriority_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPriority.AfterCellActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Priority")
        dgEnquiryType.ActiveRow = Nothing
        dgReferral.ActiveRow = Nothing
    End Sub

    Private Sub dgReferral_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgReferral.AfterRowActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Referral")
        dgEnquiryType.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    Private Sub dgEnquiryType_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEnquiryType.AfterRowActivate
        'deactivate other grid
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Enquiry Type")
        dgReferral.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Click covers clicks that change no activation, such as on the row already active, so the
    ''' menu group still follows the grid clicked.
    ''' </summary>
    Private Sub dgPriority_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPriority.Click
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Priority")
        dgEnquiryType.ActiveRow = Nothing
        dgReferral.ActiveRow = Nothing

    End Sub

    Private Sub dgPriority_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPriority.DoubleClick
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Priority")
        dgEnquiryType.ActiveRow = Nothing
        dgReferral.ActiveRow = Nothing
    End Sub

    Private Sub dgReferral_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgReferral.Click
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Referral")
        dgEnquiryType.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing

    End Sub

    Private Sub dgReferral_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgReferral.DoubleClick
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Referral")
        dgEnquiryType.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    Private Sub dgEnquiryType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEnquiryType.Click
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Enquiry Type")
        dgReferral.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub

    ''' <summary>
    ''' Double-click only syncs the menu group and other grids here; it does not open the edit
    ''' dialog, which is reached through the menu's Update item.
    ''' </summary>
    Private Sub dgEnquiryType_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEnquiryType.DoubleClick
        uebMainMenu.SelectedGroup = uebMainMenu.Groups("Enquiry Type")
        dgReferral.ActiveRow = Nothing
        dgPriority.ActiveRow = Nothing
    End Sub
#End Region

End Class

' Lists companies in a filterable grid and shows the contacts of the active company row in a
' second grid. An explorer bar launches create, edit, deactivate and select actions. Load fixes
' the company-type filter from the global gCompanyType, fills the company grid, and sizes the
' panels from the parent form's window state. Activating a company row stores its ID in intCoID,
' which both the contact refresh and the contact edit dialog read. Most actions end by requerying
' the company grid with the current filter fields.
Imports PhoneMonitoringBF
Imports Infragistics.Win.UltraWinGrid

Public Class frmCompanyView
    ''' <summary>
    ''' ID of the company whose contacts are shown, taken from column 0 of the active company row;
    ''' it stays 0 until a row is activated.
    ''' </summary>
    Dim intCoID As Integer
    ''' <summary>
    ''' Combo that receives the picked company ID on Select; when it is Nothing, Load hides the
    ''' Select item.
    ''' </summary>
    Dim cmbCompany As UltraCombo
    ''' <summary>
    ''' Load and Resize size the panels from this form; Resize does nothing when it is Nothing or is
    ''' the main menu.
    ''' </summary>
    Dim frmParent As Form
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Picker mode: the caller's combo is filled when the user chooses Select.
    ''' </summary>
    Public Sub New(ByRef cmbCompany As UltraCombo, ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.cmbCompany = cmbCompany
        frmParent = frm
    End Sub
    ''' <summary>
    ''' Browse mode with no target combo, so Select is hidden at load.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        frmParent = frm
    End Sub
    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list starts filtered to active companies.
        chkIsActive.Checked = True
        ' Loads every company type first; the "All" branch below replaces this with the shown-only
        ' list.
        Me.PopulateCombo()
        ' The type is locked for the fixed categories; only "All" re-enables it, and any other
        ' gCompanyType value leaves the combo unset and disabled.
        cmbTypes.Enabled = False
        Select Case ApplicationVariables.gCompanyType
            Case Is = "Employees"
                cmbTypes.Value = 3
            Case Is = "Suppliers"
                cmbTypes.Value = 4
            Case Is = "Customers"
                cmbTypes.Value = 2
            Case Is = "All"
                ' For "All" the user may switch types, starting from type 2.
                Me.PopulateComboOnlyShow()
                cmbTypes.Value = 2
                cmbTypes.Enabled = True
        End Select

        ' The filter passes the type's display text, not its ID.
        Me.PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

        If IsNothing(cmbCompany) Then
            UltraExplorerBar1.Groups("Company").Items("CompanySelect").Visible = False
        End If
        ' Group box height is form height minus the top box plus the navigator minus a margin,
        ' e.g. 700 - 150 + 30 - 70 = 510; the company grid then gets 510 - 30 - 30 = 450.
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized

            ' The margin is 70 under the main menu and 110 under any other parent.
            If frmParent.GetType Is My.Forms.frmMainMenu.GetType Then
                UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 70)
                UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 70)
            Else
                UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 110)
                UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 110)
            End If
            dg.Size = New Size(dg.Size.Width, UltraGroupBox2.Height - gridNav.Height - 30)
        Else
            Me.WindowState = FormWindowState.Normal
            UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 130)
            UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 130)
            dg.Size = New Size(dg.Size.Width, UltraGroupBox2.Height - gridNav.Height - 30)
        End If

        ' The contact grid matches the company grid's height, and the navigator sits 5 pixels
        ' below the company grid.
        dgEmployee.Size = New Size(dgEmployee.Size.Width, dg.Size.Height)
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)

    End Sub

    ''' <summary>
    ''' Clears the contact grid first, because the previously active company may drop out of the new
    ''' result set.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean)
        dgEmployee.DataSource = Nothing
        dg.DataBind()
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, blnIsActive, True)
        dg.DataSource = ds
        dg.DataBind()
        ' The navigator is re-pointed after each rebind so it follows the new data source.
        gridNav.MyGrid = dg
    End Sub
    ''' <summary>
    ''' Uses intCoID from the last activated row. Any failure is logged and the staff grid is
    ''' cleared.
    ''' </summary>
    Private Sub PopulateDGEmployee()
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.ContactForCompanyGetDataset(intCoID)
            dgEmployee.DataSource = ds
            dgEmployee.DataBind()
        Catch ex As Exception
            dgEmployee.DataSource = Nothing
            clsGeneralMethods.WriteToLogFile("CompanyContacts", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Handles both cell and row activation so clicking any cell loads contacts; if there is no
    ''' active row the exception is swallowed and intCoID keeps its previous value.
    ''' </summary>
    Private Sub dg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.AfterCellActivate, dg.AfterRowActivate
        Try
            intCoID = dg.ActiveRow.Cells(0).Value
            PopulateDGEmployee()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Columns are addressed by position: 0 is the hidden ID, 1 the code, 2 the name, 3 to 7
    ''' hidden, 8 the website. Reordering the query's columns would mislabel them.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '//HIDE A COLUMN
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        '//CHANGE THE CAPTION FOR A COLUMN
        dg.DisplayLayout.Bands(0).Columns(1).Width = 80
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns(2).Width = 400
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(6).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(7).Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyTypeID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Website"
        dg.DisplayLayout.Bands(0).Columns(8).Width = 200

    End Sub
    ''' <summary>
    ''' Passes the contact and company IDs through globals rather than the constructor; because the
    ''' dialog is modal, the contact refresh runs only after it closes.
    ''' </summary>
    Private Sub dgEmployee_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEmployee.DoubleClick
        Try
            Dim intContactID As Integer = dgEmployee.ActiveRow.Cells(0).Value
            ApplicationVariables.gContactID = intContactID
            ApplicationVariables.gCompanyID = intCoID
            Dim frmContact As Form
            frmContact = New frmContactEdit(frmContactEdit.FormMode.Edit)
            frmContact.ShowDialog()
            PopulateDGEmployee()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Relies on column 0 being the contact ID and columns 1 and 2 the first and last names.
    ''' </summary>
    Private Sub dgEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEmployee.InitializeLayout
        dgEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        '//HIDE A COLUMN
        dgEmployee.DisplayLayout.Bands(0).Columns(0).Hidden = True
        '//CHANGE THE CAPTION FOR A COLUMN
        dgEmployee.DisplayLayout.Bands(0).Columns(1).Header.Caption = "First Name"
        dgEmployee.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Last Name"
    End Sub
    ''' <summary>
    ''' Binds all company types, with the ID as the value and the name as the display text.
    ''' </summary>
    Private Sub PopulateCombo()
        Dim dsCompanyTypes As New xCompanyTypesDataSet
        Dim daCompanyTypes As New xCompanyTypesDataAdapter
        daCompanyTypes.Fill(dsCompanyTypes)
        Me.cmbTypes.DataSource = dsCompanyTypes
        Me.cmbTypes.DisplayMember = "CompanyTypeName"
        Me.cmbTypes.ValueMember = "CompanyTypeID"
        Me.cmbTypes.DataBind()
    End Sub
    ''' <summary>
    ''' Filled with True, this list holds only the types the view returns for that flag.
    ''' </summary>
    Private Sub PopulateComboOnlyShow()
        Dim dsCompanyTypes As New vwCompanyTypeByBlnShowDataSet
        Dim daCompanyTypes As New vwCompanyTypeByBlnShowDataAdapter
        daCompanyTypes.Fill(dsCompanyTypes, True)
        Me.cmbTypes.DataSource = dsCompanyTypes
        Me.cmbTypes.DisplayMember = "CompanyTypeName"
        Me.cmbTypes.ValueMember = "CompanyTypeID"
        Me.cmbTypes.DataBind()
    End Sub
    Private Sub cmbTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout

        ' Column 0 is the type ID, which is kept as the value but hidden in the dropdown.
        cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200

    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)
    End Sub
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        ' Published for every action, including Select and the early exits.
        ApplicationVariables.gCompanyTypeID = cmbTypes.Value

        ' Dispatches on the item's caption, so these strings must match the explorer bar's
        ' captions exactly.
        Select Case e.Item.Text
            Case Is = "Insert"
                ' Zero marks that no existing company is being edited.
                ApplicationVariables.gCompanyID = 0
                Dim frmCompanyEdit As New frmCompanyEdit(frmCompanyEdit.FormMode.Create)
                frmCompanyEdit.ShowDialog()
            Case Is = "Update"
                ' Without an active row, Update does nothing and skips the refresh.
                If Not dg.ActiveRow Is Nothing Then
                    Dim intKey As Object
                    Try
                        intKey = dg.ActiveRow.Cells(0).Value
                        ApplicationVariables.gCompanyID = intKey
                        Dim frmCompanyEdit As New frmCompanyEdit(CLng(intKey), frmCompanyEdit.FormMode.Edit)
                        frmCompanyEdit.ShowDialog()
                    Catch ex As Exception
                        ' On failure the global is reset and the refresh is skipped.
                        ApplicationVariables.gCompanyID = 0
                        clsGeneralMethods.WriteToLogFile("CompanyUpdate", ex.Message)
                        Exit Sub
                    End Try

                Else
                    Exit Sub
                End If
            Case Is = "Delete"
                Try
                    Dim intKey As Object
                    If Not dg.ActiveRow Is Nothing Then
                        Dim msg As Object
                        Dim Style As Object
                        Dim Response As Object
                        Dim Title As Object
                        ' Delete only sets the company inactive, after an OK confirmation;
                        ' choosing Cancel still falls through to the refresh.
                        msg = "Are you sure you want to make company inactive?"    ' Define message.
                        Style = vbOKCancel + vbDefaultButton1    ' Define buttons.
                        Title = "Change Status"
                        ' Display message.
                        Response = MsgBox(msg, Style, Title)
                        If Response = vbOK Then
                            intKey = dg.ActiveRow.Cells(0).Value
                            clsDatabaseFunctions.CompanyChangeStatus(intKey, False)
                        End If

                    Else
                        Exit Sub
                    End If
                Catch ex As Exception
                    clsGeneralMethods.WriteToLogFile("DeleteCompany", ex.Message)
                    MsgBox("The company could not be made inactive.", MsgBoxStyle.Exclamation, "Change Status")
                    Exit Sub
                End Try

            Case Is = "Select"
                If Not dg.ActiveRow Is Nothing Then
                    ' Writes the chosen ID into the caller's combo and closes without refreshing.
                    cmbCompany.Value = dg.ActiveRow.Cells(0).Value
                    Me.Close()
                    Exit Sub
                Else
                    Exit Sub
                End If
        End Select
        ' Reached after Insert, a successful Update, and a confirmed or cancelled Delete.
        Me.PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)
    End Sub
    Private Sub cmbTypes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTypes.ValueChanged
        ' Every type change requeries, including a value set while the form loads.
        Me.PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)
    End Sub

    Private Sub frmCompanyView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Skipped when there is no parent or the parent is the main menu.
        If frmParent Is Nothing Then
            Exit Sub
        End If
        If frmParent.GetType Is My.Forms.frmMainMenu.GetType Then
            Exit Sub
        End If

        If Me.WindowState = FormWindowState.Maximized Then
            ' Margins differ from Load's: 105 when maximized and 120 otherwise; the grid, contact
            ' grid and navigator follow the same chain as at load.
            UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 105)
            UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 105)
            dg.Size = New Size(dg.Size.Width, UltraGroupBox2.Height - gridNav.Height - 30)
        Else
            UltraGroupBox2.Size = New Size(UltraGroupBox2.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 120)
            UltraGroupBox3.Size = New Size(UltraGroupBox3.Size.Width, Me.Size.Height - UltraGroupBox1.Height + gridNav.Height - 120)
            dg.Size = New Size(dg.Size.Width, UltraGroupBox2.Height - gridNav.Height - 30)
        End If
        dgEmployee.Size = New Size(dgEmployee.Size.Width, dg.Size.Height)
        gridNav.Location = New Point(dg.Location.X, dg.Location.Y + dg.Height + 5)
    End Sub
End Class

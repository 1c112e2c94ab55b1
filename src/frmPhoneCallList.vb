' Shows a searchable grid of phone calls. The constructors fill each filter combo from
' business-layer lists and can preload the current user's unprocessed calls, and btnSearch
' rebuilds the result from the filter getters. The latest result is kept in lstResult, which is
' both the grid's data source and the ID list handed to the call-editing dialog on double-click or
' Update. Choosing a company reloads the trading-as combo through its ValueChanged handler.
' Explorer bar items delete selected rows, open the editor, print, or switch ticked calls between
' completed and unprocessed, then repeat the search by clicking btnSearch.
Imports PhoneMonitoringBO

Public Class frmPhoneCallList
    ''' <summary>
    ''' Host form passed in by two of the constructors. The Load handler reads its window state and
    ''' height.
    ''' </summary>
    Private frmParent As Form = Nothing
    ''' <summary>
    ''' Last call-editing dialog opened from this list. It is kept so the next open can dispose it
    ''' before a new one is created.
    ''' </summary>
    Private frmEdit As Form = Nothing
    ''' <summary>
    ''' Read by InitFormData to decide whether the grid is preloaded. Only the constructor taking
    ''' the flag changes it; the other two keep True.
    ''' </summary>
    Private blnShowMyUnprocessedCall As Boolean = True 'default show unprocessed call
    ''' <summary>
    ''' Result of the latest search. It is bound to dgCall and also read by ExtractIds, so the IDs
    ''' given to the editor come from whatever list was last assigned here.
    ''' </summary>
    Private lstResult As vwCallCollection = New vwCallCollection

    Public Sub New(ByVal blnIsShowMyUnprocessedCall As Boolean, ByRef frm As Form)
        ' This call is required by Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.blnShowMyUnprocessedCall = blnIsShowMyUnprocessedCall
        Me.frmParent = frm
        ' Runs after the flag is stored, so the caller's choice decides whether unprocessed calls
        ' are loaded.
        InitFormData()
    End Sub

    ''' <summary>
    ''' Leaves frmParent as Nothing and the flag at True, so the current user's unprocessed calls
    ''' are preloaded.
    ''' </summary>
    Public Sub New()
        ' This call is required by Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitFormData()
    End Sub

    Public Sub New(ByRef frm As Form)
        ' This call is required by Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitFormData()
        ' frmParent is set after InitFormData, which does not read it. The Load handler that does
        ' read it runs later.
        Me.frmParent = frm
    End Sub

    ''' <summary>
    ''' The Load handler reads frmParent's WindowState and Size to size the grid. Without a parent
    ''' form the designer layout is kept.
    ''' </summary>
    Private Sub frmPhoneCallList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsNothing(frmParent) Then
            Return
        End If
        ' Both branches size the grid and navigator the same way; only the window state copied
        ' from the parent differs.
        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            ' Grid height is the parent's height minus the stats control, the filter group box and
            ' a fixed 130-pixel margin. For example, parent 900, stats 120 and group 200 give
            ' 900-120-200-130 = 450.
            Me.dgCall.Size = New Size(Me.dgCall.Size.Width, frmParent.Size.Height - Me.UcCallStats1.Height - Me.UltraGroupBox1.Height - 130)
            ' The navigator goes 5 pixels below the grid's new bottom edge, so it must be placed
            ' after the grid is resized.
            Me.gridNav.Location = New Point(Me.dgCall.Location.X, Me.dgCall.Location.Y + Me.dgCall.Height + 5)

        Else
            Me.WindowState = FormWindowState.Normal
            Me.dgCall.Size = New Size(Me.dgCall.Size.Width, frmParent.Size.Height - Me.UcCallStats1.Height - Me.UltraGroupBox1.Height - 130)
            Me.gridNav.Location = New Point(Me.dgCall.Location.X, Me.dgCall.Location.Y + Me.dgCall.Height + 5)
        End If
    End Sub

    ''' <summary>
    ''' Fills every filter combo, presets Refer To to the logged-in user and presets company and
    ''' trading-as from the default link, then optionally runs the first search. Any exception is
    ''' shown and logged, and whatever was set before the failure stays in place.
    ''' </summary>
    Private Sub InitFormData()
        Dim cmp As CompanyTradeAs
        Try
            InitCbxCompanyName()
            InitCbxInquiryType()
            InitCbxCalledFromCompany()
            InitCbxPriority()
            InitCbxCallStatus()
            InitCbxReferTo()
            ' The combos are all bound above before any Value is assigned here.
            Me.cbxReferTo.Value = CurrentUser.UserID
            ' cmp can be Nothing when there is no default link. In that case the company and
            ' trading-as filters stay empty.
            cmp = GetCompanyTradeAS(DefaultCompanyTradeAsLinkID)
            If Not IsNothing(cmp) Then
                ' Assigning the company raises cbxCompanyName_ValueChanged, which reloads the
                ' trading-as list for that company. The trading-as value is therefore set only
                ' after this line.
                Me.cbxCompanyName.Value = cmp.CompanyID
                ' A company ID of zero or less counts as no company, so no trading-as is chosen.
                If Me.cbxCompanyName.Value > 0 Then
                    Me.cbxTradingAs.Value = cmp.TradeAsID
                End If
            End If
            If blnShowMyUnprocessedCall Then
                ' The status filter is preset to Unprocessed so the combo matches the preloaded
                ' rows and a later search keeps the same filter.
                Me.cbxStatus.Value = GetCallStatus("Unprocessed").CallStatusID 'default to show unprocessed call first
                ' Passes today for both dates with the date flag False, the preset company and
                ' trading-as, the unprocessed status and the current user as Refer To. The zeros
                ' leave priority, customer company and enquiry type unfiltered, the same 0 the
                ' getters return for an empty combo.
                lstResult = SearchCall(Date.Now, Date.Now, False, GetCompanyID, GetTradeAsID, GetCallStatus("Unprocessed").CallStatusID, 0, CurrentUser.UserID, 0, 0) 'filter by user (logincode)
                Me.dgCall.DataSource = lstResult
                Me.dgCall.DataBind()
            End If
            ' When the grid was not preloaded, lstResult is still the empty collection from its
            ' initializer, so the navigator is hidden.
            If (Not lstResult Is Nothing) Then
                If (lstResult.Count > 0) Then
                    ' The navigator is attached to the grid only when there are rows to page
                    ' through.
                    Me.gridNav.MyGrid = Me.dgCall
                    Me.gridNav.Visible = True
                Else
                    Me.gridNav.Visible = False
                End If
            End If
            ' The start date defaults to a week back. It reaches SearchCall together with
            ' cbEnableDate.Checked on the next search.
            Me.dtpStartDate.DateTime = Date.Today.AddDays(-7)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error")
            WriteToLogFile("CallList", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the internal companies, hides every column, then unhides only the name and ID the user
    ''' picks from. Captions are set by position, so indexes 2 and 4 must stay the ID and name
    ''' columns of that list.
    ''' </summary>
    Private Sub InitCbxCompanyName()
        Me.cbxCompanyName.DisplayMember = "CompanyName"
        Me.cbxCompanyName.ValueMember = "CompanyID"
        'All internal companies are displayed.
        Me.cbxCompanyName.DataSource = GetInternalCompanies()
        Me.cbxCompanyName.DataBind()
        HideAllColumnInBands(Me.cbxCompanyName.DisplayLayout.Bands)
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = False
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company ID"
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
        Me.cbxCompanyName.DisplayLayout.Bands(0).Columns(4).Width = 200
    End Sub

    ''' <summary>
    ''' Same pattern as the company combo. Positions 2 and 3 must be the ID and name columns of the
    ''' enquiry type list.
    ''' </summary>
    Private Sub InitCbxInquiryType()
        Me.cbxEnquiry.DisplayMember = "CallEnquiryType"
        Me.cbxEnquiry.ValueMember = "CallEnquiryTypeID"
        Me.cbxEnquiry.DataSource = CallEnquiryTypeListAll()
        Me.cbxEnquiry.DataBind()
        HideAllColumnInBands(Me.cbxEnquiry.DisplayLayout.Bands)
        Me.cbxEnquiry.DisplayLayout.Bands(0).Columns("CallEnquiryType").Hidden = False
        Me.cbxEnquiry.DisplayLayout.Bands(0).Columns("CallEnquiryTypeID").Hidden = False
        Me.cbxEnquiry.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Enquiry Type"
        Me.cbxEnquiry.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Enquiry ID"
        Me.cbxEnquiry.DisplayLayout.Bands(0).Columns(3).Width = 200
    End Sub

    ''' <summary>
    ''' Shows four user columns. The positional captions 5, 6, 7 and 3 must line up with UserID,
    ''' first name, last name and email in the user list.
    ''' </summary>
    Private Sub InitCbxReferTo()
        Me.cbxReferTo.DisplayMember = "UserInfoFirstName"
        Me.cbxReferTo.ValueMember = "UserID"
        Me.cbxReferTo.DataSource = GetUserInfoListAll()
        Me.cbxReferTo.DataBind()
        HideAllColumnInBands(Me.cbxReferTo.DisplayLayout.Bands)
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserID").Hidden = False
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoFirstName").Hidden = False
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoLastName").Hidden = False
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoEmail").Hidden = False
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(5).Header.Caption = "User ID"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(6).Header.Caption = "First Name"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Last Name"
        Me.cbxReferTo.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Email"
    End Sub

    ''' <summary>
    ''' Called on every company change. With no company it unbinds and blanks the trading-as combo.
    ''' Otherwise it clears the selected row before rebinding, so an entry from the previous
    ''' company's list is not left selected.
    ''' </summary>
    Private Sub InitCbxTradingAs()

        If IsNothing(Me.cbxCompanyName.Value) Then
            Me.cbxTradingAs.DataSource = Nothing
            Me.cbxTradingAs.DataBind()
            Me.cbxTradingAs.Text = ""
            Me.cbxTradingAs.Value = Nothing
        Else
            Me.cbxTradingAs.SelectedRow = Nothing
            Me.cbxTradingAs.DisplayMember = "CompanyName"
            Me.cbxTradingAs.ValueMember = "CompanyID"
            ' The company value is converted to Long for the business-layer lookup of that
            ' company's trading-as companies.
            Me.cbxTradingAs.DataSource = GetTradingAsCompanies(CType(Me.cbxCompanyName.Value, Long))
            Me.cbxTradingAs.DataBind()
            HideAllColumnInBands(Me.cbxTradingAs.DisplayLayout.Bands)
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = False
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company ID"
            Me.cbxTradingAs.DisplayLayout.Bands(0).Columns(4).Width = 200
        End If


    End Sub

    ''' <summary>
    ''' Unlike the company filter, this list holds all companies. btnSearchCustomerCompany opens a
    ''' search dialog that is given this same combo.
    ''' </summary>
    Private Sub InitCbxCalledFromCompany()
        Me.cbxCustomerCompany.DisplayMember = "CompanyName"
        Me.cbxCustomerCompany.ValueMember = "CompanyID"
        Me.cbxCustomerCompany.DataSource = GetAllCompanies() 'get all companies
        Me.cbxCustomerCompany.DataBind()
        HideAllColumnInBands(Me.cbxCustomerCompany.DisplayLayout.Bands)
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = False
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Company Name"
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company ID"
        Me.cbxCustomerCompany.DisplayLayout.Bands(0).Columns(4).Width = 200
    End Sub

    ''' <summary>
    ''' Binds call priorities and shows only the name and ID, captioned by position 3 and 2.
    ''' </summary>
    Private Sub InitCbxPriority()
        Me.cbxPriority.DisplayMember = "CallPriority"
        Me.cbxPriority.ValueMember = "CallPriorityID"
        Me.cbxPriority.DataSource = CallPriorityListAll()
        Me.cbxPriority.DataBind()
        HideAllColumnInBands(Me.cbxPriority.DisplayLayout.Bands)
        Me.cbxPriority.DisplayLayout.Bands(0).Columns("CallPriority").Hidden = False
        Me.cbxPriority.DisplayLayout.Bands(0).Columns("CallPriorityID").Hidden = False
        Me.cbxPriority.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Priority"
        Me.cbxPriority.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Priority ID"
    End Sub

    ''' <summary>
    ''' Binds call statuses. dgCall_InitializeLayout compares this combo's text with Completed to
    ''' choose the tick column and the mark action.
    ''' </summary>
    Private Sub InitCbxCallStatus()
        Me.cbxStatus.DisplayMember = "CallStatus"
        Me.cbxStatus.ValueMember = "CallStatusID"
        Me.cbxStatus.DataSource = CallStatusListAll()
        Me.cbxStatus.DataBind()
        HideAllColumnInBands(Me.cbxStatus.DisplayLayout.Bands)
        Me.cbxStatus.DisplayLayout.Bands(0).Columns("CallStatus").Hidden = False
        Me.cbxStatus.DisplayLayout.Bands(0).Columns("CallStatusID").Hidden = False
        Me.cbxStatus.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Status ID"
        Me.cbxStatus.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Call Status"
    End Sub

    ''' <summary>
    ''' Blanking a combo's Text makes its getter return 0, which drops that filter on the next
    ''' search. Both dates reset to now.
    ''' </summary>
    Private Sub ClearForm()
        Me.cbxCompanyName.Text = ""
        Me.cbxTradingAs.Text = ""
        Me.cbxReferTo.Text = ""
        Me.cbxEnquiry.Text = ""
        Me.cbxStatus.Text = ""
        Me.cbxPriority.Text = ""
        Me.lblErrorInfo.Text = ""
        Me.dtpStartDate.Value = Now()
        Me.dtpEndDate.Value = Now()
    End Sub

    Private Function GetStartDate() As Date
        ' Parses the picker value's string form. btnSearch calls ValidateDate first, so this runs
        ' only after the same parse has succeeded.
        Return Date.Parse(Me.dtpStartDate.Value)
    End Function

    Private Function GetEndDate() As Date
        Return Date.Parse(Me.dtpEndDate.Value)
    End Function

    ''' <summary>
    ''' Every ID getter follows one rule: empty combo text gives 0, meaning no filter, and otherwise
    ''' the bound Value is converted to Long.
    ''' </summary>
    Private Function GetCompanyID() As Long
        Dim intID As Long = 0
        If Me.cbxCompanyName.Text.Count > 0 Then
            intID = CType(Me.cbxCompanyName.Value, Long)
        End If
        Return intID
    End Function

    Private Function GetTradeAsID() As Long
        Dim intID As Long = 0
        If Me.cbxTradingAs.Text.Count > 0 Then
            intID = CType(Me.cbxTradingAs.Value, Long)
        End If
        Return intID
    End Function


    Private Function GetCustomerCompanyID() As Long
        Dim intID As Long = 0
        If Me.cbxCustomerCompany.Text.Count > 0 Then
            intID = CType(Me.cbxCustomerCompany.Value, Long)
        End If
        Return intID
    End Function

    Private Function GetPriorityID() As Long
        Dim intID As Long = 0
        If Me.cbxPriority.Text.Count > 0 Then
            intID = CType(Me.cbxPriority.Value, Long)
        End If
        Return intID
    End Function

    Private Function GetStatusID() As Long
        Dim intID As Long = 0
        If Me.cbxStatus.Text.Count > 0 Then
            intID = CType(Me.cbxStatus.Value, Long)
        End If
        Return intID
    End Function

    Private Function GetReferToID() As Long
        Dim intID As Long = 0
        If Me.cbxReferTo.Text.Count > 0 Then
            intID = CType(Me.cbxReferTo.Value, Long)
        End If
        Return intID
    End Function

    Private Function GetEnquiryID() As Long
        Dim intID As Long = 0
        If Me.cbxEnquiry.Text.Count > 0 Then
            intID = CType(Me.cbxEnquiry.Value, Long)
        End If
        Return intID
    End Function

    ''' <summary>
    ''' Checks only that both picker values parse as dates; it does not compare start with end. On
    ''' failure it warns the user and returns False, and btnSearch then skips the search.
    ''' </summary>
    Private Function ValidateDate() As Boolean
        Dim b As Boolean = True
        Try
            Dim dtEnd As Date = Date.Parse(Me.dtpEndDate.Value)
            Dim dtStart As Date = Date.Parse(Me.dtpStartDate.Value)
        Catch ex As Exception
            b = False
            MsgBox("StartDate or EndDate is not valid", MsgBoxStyle.Exclamation, "Info")
        End Try
        Return b
    End Function

    ''' <summary>
    ''' Collects the IDs of lstResult in list order. The editor receives this list together with the
    ''' index of the row that was opened.
    ''' </summary>
    Private Function ExtractIds() As List(Of Long)
        Dim lstIds As List(Of Long) = New List(Of Long)
        For Each c As vwCall In lstResult
            lstIds.Add(c.ID)
        Next
        Return lstIds
    End Function

    ''' <summary>
    ''' Opens the editing dialog for the double-clicked call, passing its ID, all IDs of the current
    ''' result, the row's index and this form.
    ''' </summary>
    Private Sub dgCall_DoubleClickRow(ByVal sender As Object, _
                                      ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgCall.DoubleClickRow
        Try
            'Get the selected ID from dgCall row
            Dim lngId As Long = CType(e.Row.Cells("ID").Value, Long)
            'Launches the Call Log form and passes the Call ID.
            If IsNothing(frmEdit) Then
                ' ShowDialog blocks until the editor closes, so this handler does not return while
                ' it is open.
                frmEdit = New frmPhoneMonitoringLogCalls(lngId, ExtractIds, e.Row.Index, Me)
                frmEdit.FormBorderStyle = FormBorderStyle.FixedSingle
                frmEdit.Dock = DockStyle.None
                frmEdit.ControlBox = True
                frmEdit.MinimizeBox = True
                frmEdit.MaximizeBox = True
                frmEdit.ShowDialog()
            Else
                ' The previous editor instance is disposed before a new one is built for this row.
                frmEdit.Dispose()
                frmEdit = New frmPhoneMonitoringLogCalls(lngId, ExtractIds, e.Row.Index, Me)
                frmEdit.FormBorderStyle = FormBorderStyle.FixedSingle
                frmEdit.Dock = DockStyle.None
                frmEdit.ControlBox = True
                frmEdit.MinimizeBox = True
                frmEdit.MaximizeBox = True
                frmEdit.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error")
            WriteToLogFile("CallList", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a status message in lblErrorInfo and moves it under the right end of the grid. It sits
    ''' 250 pixels left of the grid's width and 5 pixels below its bottom; a 1000-wide grid puts it
    ''' at x 750.
    ''' </summary>
    Private Sub SetTextResult(ByVal strText As String, ByVal color As System.Drawing.Color)
        Me.lblErrorInfo.ForeColor = color
        Me.lblErrorInfo.Text = strText
        Me.lblErrorInfo.Location = New Point(Me.dgCall.Width - 250, Me.dgCall.Location.Y + Me.dgCall.Height + 5)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        ' Dispatches on the item key; any other key does nothing.
        Select Case e.Item.Key
            Case "GeneralDelete"
                Dim lngCodID As Long
                Dim i As Boolean
                lngCodID = 0
                i = True
                ' Deletes through the business layer and then hides each row instead of removing
                ' it from lstResult. A failure on one row sets the message and clears the flag,
                ' but the loop goes on with the remaining rows.
                If Me.dgCall.Selected.Rows.Count > 0 Then
                    If MsgBox("Are you sure to delete " & Me.dgCall.Selected.Rows.Count.ToString & " call(s)?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                        'Collect the table row number that the button was clicked on
                        For Each currentrow As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.dgCall.Selected.Rows
                            Try
                                lngCodID = CType(currentrow.Cells("ID").Value, Long)
                                DeleteCall(lngCodID)
                                currentrow.Hidden = True
                            Catch
                                SetTextResult("Failed to delete call(s)", Color.Red)
                                i = False
                            End Try
                        Next
                        ' The success text, stats refresh and selection clearing happen only when
                        ' every delete succeeded. The count is read before Clear, so it equals the
                        ' rows just processed.
                        If i Then
                            SetTextResult(Me.dgCall.Selected.Rows.Count.ToString & " Call(s) Deleted", Color.Green)
                            UcCallStats1.InitAllStats()
                            Me.dgCall.Selected.Rows.Clear()
                        End If
                    End If
                Else
                    ' With nothing selected, the hint appears only when the grid has visible rows.
                    If (Me.dgCall.Rows.VisibleRowCount > 0) Then
                        SetTextResult("Please select call to delete" & vbCrLf & "Click on Row's Button" & vbCrLf & "Use 'Ctrl' key for multiple rows", Color.Red)
                    End If
                End If
            Case "Update"
                Dim lngId As Long
                Dim blnOk As Boolean
                lngId = 0
                blnOk = True
                Try
                    ' Update uses the active row, not the selection. Errors here are only logged
                    ' and never shown.
                    If Not IsNothing(Me.dgCall.ActiveRow) Then
                        lngId = CType(Me.dgCall.ActiveRow.Cells("ID").Value, Long)

                        If IsNothing(frmEdit) Then
                            frmEdit = New frmPhoneMonitoringLogCalls(lngId, ExtractIds, Me.dgCall.ActiveRow.Index, Me)
                            frmEdit.FormBorderStyle = FormBorderStyle.FixedSingle
                            frmEdit.Dock = DockStyle.None
                            frmEdit.ControlBox = True
                            frmEdit.MinimizeBox = True
                            frmEdit.WindowState = FormWindowState.Normal
                            frmEdit.ShowDialog()
                        Else
                            frmEdit.Dispose()
                            frmEdit = New frmPhoneMonitoringLogCalls(lngId, ExtractIds, Me.dgCall.ActiveRow.Index, Me)
                            frmEdit.FormBorderStyle = FormBorderStyle.FixedSingle
                            frmEdit.Dock = DockStyle.None
                            frmEdit.ControlBox = True
                            frmEdit.MinimizeBox = True
                            frmEdit.WindowState = FormWindowState.Normal
                            frmEdit.ShowDialog()
                        End If
                    Else
                        SetTextResult("Please select a call.", Color.Red)
                    End If
                Catch ex As Exception
                    WriteToLogFile("GeneralSelect", ex.Message)
                End Try
            Case "Print"
                'Printing directly from the dgCall
                PrintGrid()
            Case "MarkCompleted"
                Dim result As Boolean = False
                Try
                    ' Ticked rows are found by the text of cell 0, which is the checkbox column
                    ' InitializeLayout inserts at position 0. Each ticked row is set to Completed,
                    ' and the stats refresh after every successful edit.
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.dgCall.Rows
                        If row.Cells(0).Text = "True" Then
                            If EditCall(CType(row.Cells("ID").Value, Long), GetCallStatus("Completed").CallStatusID) Then
                                UcCallStats1.InitAllStats()
                                result = True
                            End If
                        End If
                    Next
                    ' If any edit succeeded, clicking btnSearch reloads the grid with the current
                    ' filters. Otherwise the user is told nothing was ticked, which also happens
                    ' when every edit returned False.
                    If result Then
                        Me.btnSearch.PerformClick()
                    Else
                        MsgBox("You have not selected any Calls !" & vbCrLf & "Please tick in checkboxes to select Calls !", MsgBoxStyle.Information, "Mark Completed Call")
                    End If
                Catch ex As Exception
                    WriteToLogFile("MarkComplete", ex.Message)
                End Try

            ' Mirrors MarkCompleted but sets the status back to Unprocessed. InitializeLayout
            ' offers this item only when the status filter reads Completed.
            Case "MarkUnprocessed"
                Dim result As Boolean = False
                Try
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.dgCall.Rows
                        If row.Cells(0).Text = "True" Then
                            If EditCall(CType(row.Cells("ID").Value, Long), GetCallStatus("Unprocessed").CallStatusID) Then
                                UcCallStats1.InitAllStats()
                                result = True
                            End If
                        End If
                    Next
                    If result Then
                        Me.btnSearch.PerformClick()
                    Else
                        MsgBox("You have not selected any Calls !" & vbCrLf & "Please tick in checkboxes to select Calls !", MsgBoxStyle.Information, "Mark Unprocessed Call")
                    End If
                Catch ex As Exception
                    WriteToLogFile("MarkUnprocessed", ex.Message)
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Builds a standalone grid over a DataTable of the visible columns of the selected rows, with
    ''' the values stored as text. It returns Nothing when rows exist but none are selected, and an
    ''' empty unbound grid when dgCall has no rows or an exception was logged.
    ''' </summary>
    Private Function GetDataGridForPrinting() As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim dtPrint As DataTable = Nothing
        Dim dSet As DataSet = Nothing
        Dim i As Integer
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim DR1 As DataRow = Nothing
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = New Infragistics.Win.UltraWinGrid.UltraGrid

        Try
            dtPrint = New DataTable("PrintingTable")

            If Me.dgCall.Rows.Count > 0 Then
                If Me.dgCall.Selected.Rows.Count = 0 Then
                    MsgBox("Please select data for printing." & vbCrLf & "Click on Row's Button." & vbCrLf & "Use Ctrl for multiple rows selection.", MsgBoxStyle.Information, "Label Printing")
                    Return Nothing
                End If
                ' Table columns are named by header caption and added only for columns not hidden
                ' in dgCall.
                For Each col In Me.dgCall.DisplayLayout.Bands(0).Columns
                    'add unhidden column to print datatable
                    If Not col.Hidden Then
                        dtPrint.Columns.Add(col.Header.Caption)
                    End If
                Next
                MsgBox("columns: " & dtPrint.Columns.Count.ToString & ", cells: " & Me.dgCall.Selected.Rows(0).Cells.Count.ToString)
                For Each row In Me.dgCall.Selected.Rows
                    'create new DataRow object in print datatable
                    DR1 = dtPrint.NewRow
                    For i = 0 To row.Cells.Count - 1
                        'add unhidden column values to print datatable
                        If Not Me.dgCall.DisplayLayout.Bands(0).Columns(i).Hidden Then
                            DR1.Item(i) = row.Cells(i).Value.ToString
                        End If
                    Next
                    'add DataRow to print datatable
                    dtPrint.Rows.Add(DR1)
                Next
                MsgBox("Dt rows: " & dtPrint.Rows.Count.ToString)

                grid.DataSource = dtPrint
                grid.DataBind()
            End If
        Catch ex As Exception
            WriteToLogFile("GetDataForPrinting", ex.Message)
        End Try
        Return grid
    End Function

    ''' <summary>
    ''' Opens page setup defaulting to landscape. On OK it previews dgCall itself with its current
    ''' layout, using the document that holds the chosen settings.
    ''' </summary>
    Private Sub PrintGrid()
        Dim doc As New System.Drawing.Printing.PrintDocument
        Dim dlg As New PageSetupDialog
        Try
            dlg.Document = doc
            dlg.PageSettings.Landscape = True
            dlg.AllowPrinter = True
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.dgCall.PrintPreview(Me.dgCall.DisplayLayout, doc)
            End If
        Catch ex As Exception
            WriteToLogFile("PrintGrid(PhoneCallList)", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when dgCall's layout is built on binding. It hides the key and row-object columns, sets
    ''' widths and captions, then adds a boolean checkbox column at position 0 for ticking calls.
    ''' </summary>
    Private Sub dgCall_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgCall.InitializeLayout
        Me.dgCall.DisplayLayout.Bands(0).Columns("ID").Hidden = True
        Me.dgCall.DisplayLayout.Bands(0).Columns("vwCallDataSet").Hidden = True
        Me.dgCall.DisplayLayout.Bands(0).Columns("vwCallRow").Hidden = True
        Me.dgCall.DisplayLayout.Bands(0).Columns("Priority").Width = 60
        Me.dgCall.DisplayLayout.Bands(0).Columns("Status").Width = 60
        Me.dgCall.DisplayLayout.Bands(0).Columns("EnquiryType").Width = 80
        Me.dgCall.DisplayLayout.Bands(0).Columns("CallDate").Width = 110
        Me.dgCall.DisplayLayout.Bands(0).Columns("ReferTo").Width = 80
        Me.dgCall.DisplayLayout.Bands(0).Columns("Phone").Width = 80
        Me.dgCall.DisplayLayout.Bands(0).Columns("Customer").Width = 180
        Me.dgCall.DisplayLayout.Bands(0).Columns("Enquiry").Width = 180
        Me.dgCall.DisplayLayout.Bands(0).Columns("EnquiryType").Header.Caption = "Enquiry Type"
        Me.dgCall.DisplayLayout.Bands(0).Columns("ReferTo").Header.Caption = "Refer To"
        Me.dgCall.DisplayLayout.Bands(0).Columns("CallDate").Header.Caption = "Date"
        ' Shows day/month/two-digit year followed by 12-hour time with AM/PM.
        Me.dgCall.DisplayLayout.Bands(0).Columns("CallDate").Format = "dd/MM/yy hh:mm tt"
        Me.dgCall.DisplayLayout.Bands(0).Columns("LoggedByUserName").Header.Caption = "Logged By"
        Me.dgCall.DisplayLayout.Bands(0).Columns("LoggedByUserName").Width = 80

        'Make adjustments to the dataset for Complete Status
        If Not cbxStatus.Text.Equals("Completed") Then
            ' The Exists check keeps the column from being inserted twice when the layout is built
            ' again after a later search.
            If Not Me.dgCall.DisplayLayout.Bands(0).Columns.Exists("Completed") Then
                Me.dgCall.DisplayLayout.Bands(0).Columns.Insert(0, "Completed").DataType = GetType(System.Boolean)
                Me.dgCall.DisplayLayout.Bands(0).Columns("Completed").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                Me.dgCall.DisplayLayout.Bands(0).Columns("Completed").Width = 47
            End If
            Me.UltraExplorerBar1.Groups("General").Items("MarkCompleted").Visible = True
            Me.UltraExplorerBar1.Groups("General").Items("MarkUnprocessed").Visible = False
        Else
            If Not Me.dgCall.DisplayLayout.Bands(0).Columns.Exists("Unprocessed") Then
                Me.dgCall.DisplayLayout.Bands(0).Columns.Insert(0, "Unprocessed").DataType = GetType(System.Boolean)
                Me.dgCall.DisplayLayout.Bands(0).Columns("Unprocessed").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                Me.dgCall.DisplayLayout.Bands(0).Columns("Unprocessed").Width = 60
            End If
            Me.UltraExplorerBar1.Groups("General").Items("MarkCompleted").Visible = False
            Me.UltraExplorerBar1.Groups("General").Items("MarkUnprocessed").Visible = True
        End If
    End Sub

    Private Shared Function DeepCopy(Of T)(ByVal obj As T) As T
        Return obj
    End Function

    ''' <summary>
    ''' Sets the global company type to Customers before opening the company search dialog, which is
    ''' handed the customer company combo and this form.
    ''' </summary>
    Private Sub btnSearchCustomerCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomerCompany.Click
        Dim frmChildForm As Form
        gCompanyType = "Customers"
        frmChildForm = New frmCompanyView(Me.cbxCustomerCompany, Me)
        frmChildForm.WindowState = FormWindowState.Normal
        frmChildForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        frmChildForm.ControlBox = True
        frmChildForm.ShowDialog()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only blanks the filters; the grid keeps its rows until the next search.
        ClearForm()
    End Sub

    ''' <summary>
    ''' Searches only after both dates parse. The grid and navigator are rebound only when the
    ''' result is not Nothing.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim bl As Boolean = ValidateDate()
        If bl Then
            ' Argument order matches the first search in InitFormData: dates, date flag, company,
            ' trading-as, status, priority, refer-to, customer company, enquiry type.
            lstResult = SearchCall(GetStartDate, GetEndDate, Me.cbEnableDate.Checked, GetCompanyID, _
                                GetTradeAsID, GetStatusID, GetPriorityID, GetReferToID, GetCustomerCompanyID, GetEnquiryID)
            If Not lstResult Is Nothing Then
                Me.dgCall.DataSource = lstResult
                Me.dgCall.DataBind()
                If lstResult.Count > 0 Then
                    Me.gridNav.MyGrid = Me.dgCall
                    Me.gridNav.Visible = True
                Else
                    Me.gridNav.Visible = False
                End If
            End If
        End If
    End Sub

    Private Sub cbxCompanyName_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cbxCompanyName.InitializeLayout
    End Sub

    ''' <summary>
    ''' Reloads the trading-as list on every company change, including the preset made in
    ''' InitFormData.
    ''' </summary>
    Private Sub cbxCompanyName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCompanyName.ValueChanged
        InitCbxTradingAs()
    End Sub
End Class

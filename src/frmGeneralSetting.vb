' Lets the user pick a default company with its trading-as company, a default enquiry type and a
' default refer-to user, all held through ClsAppData. On load, four combos are filled from
' clsDatabaseFunctions and then preselected from the stored defaults. The trading-as list depends
' on the chosen company and is rebuilt whenever the company changes. The save menu item validates
' the entries and writes them back, turning the company and trading-as pair into a single link ID
' through GetTradingAsLink.
Imports PhoneMonitoringBO

Public Class frmGeneralSetting

#Region "Variables"
    ''' <summary>
    ''' Set only by the constructor that takes a form, so it is Nothing when the parameterless
    ''' constructor is used; read only to copy the parent's window state.
    ''' </summary>
    Dim frmParent As Form
#End Region

#Region "Constructor"
    Public Sub New(ByRef frm As Form)

        ' This call is required by the designer.
        InitializeComponent()
        frmParent = frm
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Form Event"
    Private Sub frmGeneralSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        InitCbxCompany()
        InitCbxReferTo()
        InitCbxEnquiryType()

        Dim iCompanytradeAsID As Long = ClsAppData.DefaultCompanyTradeAsLinkID
        Dim iReferToID As Long = ClsAppData.DefaultReferToID
        Dim iEnquiryTypeID As Long = ClsAppData.DefaultEnquiryTypeID

        ' The stored default is a company/trade-as link ID, not a company ID; zero or less means
        ' no default. Fill resolves it into both parts.
        If iCompanytradeAsID > 0 Then
            Dim oCompanyTradeAs As New CompanyTradeAs()
            oCompanyTradeAs.Fill(iCompanytradeAsID)
            cbxCompany.Value = oCompanyTradeAs.CompanyID

            ' InitCbxTradeAs blanks the text and rebinds the list for the company just set, so the
            ' trading-as value has to be assigned after this call.
            InitCbxTradeAs()

            cbxTradingAs.Value = oCompanyTradeAs.TradeAsID

        End If

        ' Zero is what the save step stores for a cleared enquiry type or refer-to, so these
        ' checks leave the combo empty in that case.
        If iEnquiryTypeID > 0 Then
            cbxEnquiryType.Value = iEnquiryTypeID
        End If

        If iReferToID > 0 Then
            cbxReferTo.Value = iReferToID
        End If

        ' The form opens maximized only when it has a parent that is maximized.
        If frmParent IsNot Nothing AndAlso frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
#End Region

#Region "Control Event"
    ''' <summary>
    ''' Rebuilds the trading-as list, and clears its text, on every company change so the previous
    ''' company's trading-as entry does not remain.
    ''' </summary>
    Private Sub cbxCompany_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxCompany.ValueChanged
        InitCbxTradeAs()

    End Sub
#End Region

#Region "Menu Event"
    Private Sub uebMainMenu_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Select Case e.Item.Key
            Case "GeneralSave"
                Try
                    If ValidateData() = True Then
                        ' An empty company removes the stored link default instead of storing
                        ' zero.
                        If cbxCompany.Text.Equals(String.Empty) Then
                            ClsAppData.RemoveDefaultCompanyTradeAsLinkID()
                        Else
                            If cbxTradingAs.Text.Length = 0 Then
                                ' No trading-as entry chosen, so 0 is passed as the trade-as
                                ' argument and the link is looked up for the company alone.
                                ClsAppData.DefaultCompanyTradeAsLinkID = clsDatabaseFunctions.GetTradingAsLink(cbxCompany.Value, 0).CompanyTradeAsID
                            Else
                                ClsAppData.DefaultCompanyTradeAsLinkID = clsDatabaseFunctions.GetTradingAsLink(cbxCompany.Value, cbxTradingAs.Value).CompanyTradeAsID
                            End If
                        End If
                        If cbxEnquiryType.Text.Equals(String.Empty) Then
                            ClsAppData.DefaultEnquiryTypeID = 0
                        Else
                            ClsAppData.DefaultEnquiryTypeID = cbxEnquiryType.Value
                        End If
                        If cbxReferTo.Text.Equals(String.Empty) Then
                            ClsAppData.DefaultReferToID = 0
                        Else
                            ClsAppData.DefaultReferToID = cbxReferTo.Value
                        End If
                        SetTextResult("Saved", Drawing.Color.Green)
                    End If
                Catch
                    ' Any exception in the lookups or assignments ends the save here; defaults
                    ' written earlier in the block keep their new values.
                    SetTextResult("Save Failed", Drawing.Color.Red)
                End Try

        End Select
    End Sub
#End Region
#Region "Procedures"
    Private Sub SetTextResult(ByVal strText As String, ByVal color As Drawing.Color)
        lblErrorInfo.ForeColor = color
        lblErrorInfo.Text = strText
        ' Puts the label 130 px left of the group box's right edge and 5 px below it. For example,
        ' width 600, Y 10 and height 200 place it at (470, 215).
        lblErrorInfo.Location = New System.Drawing.Point(grpbxLogCallDefault.Width - 130, grpbxLogCallDefault.Location.Y + grpbxLogCallDefault.Height + 5)
    End Sub

    Private Sub InitCbxCompany()
        cbxCompany.DisplayMember = "CompanyName"
        cbxCompany.ValueMember = "CompanyID"

        cbxCompany.DataSource = clsDatabaseFunctions.GetInternalCompanies()
        cbxCompany.DataBind()


        ' Hides every column and then shows only the display column. The caption and width are set
        ' by column position, so they depend on the column order of the returned data.
        clsUtility.HideAllColumnInBands(cbxCompany.DisplayLayout.Bands)

        cbxCompany.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        cbxCompany.DisplayLayout.Bands(0).Columns().Item(4).Header.Caption = "Company Name"
        cbxCompany.DisplayLayout.Bands(0).Columns().Item(4).Width = 200
    End Sub

    Private Sub InitCbxTradeAs()
        cbxTradingAs.Text = ""
        cbxTradingAs.DisplayMember = "CompanyName"
        cbxTradingAs.ValueMember = "CompanyID"

        ' When no company is selected, Value is Nothing and CLng turns it into 0 for the lookup.
        cbxTradingAs.DataSource = clsDatabaseFunctions.GetTradingAsCompanies(CLng(cbxCompany.Value))
        cbxTradingAs.DataBind()

        clsUtility.HideAllColumnInBands(cbxTradingAs.DisplayLayout.Bands)

        cbxTradingAs.DisplayLayout.Bands(0).Columns("CompanyName").Hidden = False
        cbxTradingAs.DisplayLayout.Bands(0).Columns().Item(4).Header.Caption = "Company Name"
        cbxTradingAs.DisplayLayout.Bands(0).Columns().Item(4).Width = 200
    End Sub

    Private Sub InitCbxEnquiryType()
        cbxEnquiryType.DisplayMember = "CallEnquiryType"
        cbxEnquiryType.ValueMember = "CallEnquiryTypeID"

        cbxEnquiryType.DataSource = clsDatabaseFunctions.CallEnquiryTypeListAll()
        cbxEnquiryType.DataBind()

        clsUtility.HideAllColumnInBands(cbxEnquiryType.DisplayLayout.Bands)

        cbxEnquiryType.DisplayLayout.Bands(0).Columns("CallEnquiryType").Hidden = False
        cbxEnquiryType.DisplayLayout.Bands(0).Columns().Item(3).Header.Caption = "Enquiry Type"
        cbxEnquiryType.DisplayLayout.Bands(0).Columns().Item(3).Width = 200
    End Sub

    Private Sub InitCbxReferTo()
        ' Clears any current selection before the list is rebound.
        cbxReferTo.SelectedRow = Nothing
        cbxReferTo.DisplayMember = "UserInfoFirstName"
        cbxReferTo.ValueMember = "UserID"

        cbxReferTo.DataSource = clsDatabaseFunctions.GetUserInfoListAll()
        cbxReferTo.DataBind()

        clsUtility.HideAllColumnInBands(cbxReferTo.DisplayLayout.Bands)

        cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoFirstName").Hidden = False
        cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoLastName").Hidden = False
        cbxReferTo.DisplayLayout.Bands(0).Columns("UserInfoEmail").Hidden = False
        cbxReferTo.DisplayLayout.Bands(0).Columns().Item(6).Header.Caption = "First Name"
        cbxReferTo.DisplayLayout.Bands(0).Columns().Item(7).Header.Caption = "Last Name"
        cbxReferTo.DisplayLayout.Bands(0).Columns().Item(3).Header.Caption = "Email"
    End Sub

    ''' <summary>
    ''' Rejects text that was typed but does not match a list item, meaning text is present but
    ''' Value is Nothing. Empty text passes. Both checks always run, so when both fail, the
    ''' trading-as message replaces the company message.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim bCheck As Boolean = True
        If cbxCompany.Text.Length > 0 And cbxCompany.Value Is Nothing Then
            bCheck = False
            SetTextResult("Please select Company", Drawing.Color.Red)
        End If
        If cbxTradingAs.Text.Length > 0 And cbxTradingAs.Value Is Nothing Then
            bCheck = False
            SetTextResult("Please select TradeAs Company", Drawing.Color.Red)
        End If

        Return bCheck

    End Function
#End Region

End Class

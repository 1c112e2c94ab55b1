Partial Class frmPhoneMonitoringLogCalls
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Up As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Refresh As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Close As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneMonitoringLogCalls))
        Me.ugbMain = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnNewContact = New System.Windows.Forms.Button
        Me.btnNewUser = New System.Windows.Forms.Button
        Me.lblErrorInfo = New System.Windows.Forms.Label
        Me.chkSendEmail = New System.Windows.Forms.CheckBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cbxCustomerContactName = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtInquiry = New System.Windows.Forms.TextBox
        Me.btnNewTradingAs = New System.Windows.Forms.Button
        Me.cbxTradingAs = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnNewReferral = New System.Windows.Forms.Button
        Me.btnNewPriority = New System.Windows.Forms.Button
        Me.btnNewEnquiryType = New System.Windows.Forms.Button
        Me.btnNewCustomerCompany = New System.Windows.Forms.Button
        Me.btnNewCompany = New System.Windows.Forms.Button
        Me.ubxCallNotes = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtCallNotes = New System.Windows.Forms.TextBox
        Me.ubxCallStatus = New Infragistics.Win.Misc.UltraGroupBox
        Me.lbLUUnprocessed = New System.Windows.Forms.Label
        Me.rdbUnProcessed = New System.Windows.Forms.RadioButton
        Me.lblLUCmpleted = New System.Windows.Forms.Label
        Me.lblLUPending = New System.Windows.Forms.Label
        Me.lblLUFollowUp = New System.Windows.Forms.Label
        Me.rdbPending = New System.Windows.Forms.RadioButton
        Me.rdbCompleted = New System.Windows.Forms.RadioButton
        Me.rdbFollowUp = New System.Windows.Forms.RadioButton
        Me.cbxReferral = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label11 = New System.Windows.Forms.Label
        Me.cbxPriority = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFaxNo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtTeleNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbxReferTo = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxCustomerCompany = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxInquiryType = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbxCompanyName = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dtpTimeOfCall = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UcCallStats1 = New ucCallStats
        Me.uebMainMenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        CType(Me.ugbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbMain.SuspendLayout()
        CType(Me.cbxCustomerContactName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cbxTradingAs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ubxCallNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ubxCallNotes.SuspendLayout()
        CType(Me.ubxCallStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ubxCallStatus.SuspendLayout()
        CType(Me.cbxReferral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxReferTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxCustomerCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxInquiryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbxCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTimeOfCall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.uebMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ugbMain
        '
        Me.ugbMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ugbMain.Controls.Add(Me.btnNewContact)
        Me.ugbMain.Controls.Add(Me.btnNewUser)
        Me.ugbMain.Controls.Add(Me.lblErrorInfo)
        Me.ugbMain.Controls.Add(Me.chkSendEmail)
        Me.ugbMain.Controls.Add(Me.txtEmail)
        Me.ugbMain.Controls.Add(Me.Label9)
        Me.ugbMain.Controls.Add(Me.txtMobileNo)
        Me.ugbMain.Controls.Add(Me.Label13)
        Me.ugbMain.Controls.Add(Me.cbxCustomerContactName)
        Me.ugbMain.Controls.Add(Me.UltraGroupBox1)
        Me.ugbMain.Controls.Add(Me.btnNewTradingAs)
        Me.ugbMain.Controls.Add(Me.cbxTradingAs)
        Me.ugbMain.Controls.Add(Me.Label12)
        Me.ugbMain.Controls.Add(Me.btnNewReferral)
        Me.ugbMain.Controls.Add(Me.btnNewPriority)
        Me.ugbMain.Controls.Add(Me.btnNewEnquiryType)
        Me.ugbMain.Controls.Add(Me.btnNewCustomerCompany)
        Me.ugbMain.Controls.Add(Me.btnNewCompany)
        Me.ugbMain.Controls.Add(Me.ubxCallNotes)
        Me.ugbMain.Controls.Add(Me.ubxCallStatus)
        Me.ugbMain.Controls.Add(Me.cbxReferral)
        Me.ugbMain.Controls.Add(Me.Label11)
        Me.ugbMain.Controls.Add(Me.cbxPriority)
        Me.ugbMain.Controls.Add(Me.Label10)
        Me.ugbMain.Controls.Add(Me.txtFaxNo)
        Me.ugbMain.Controls.Add(Me.Label8)
        Me.ugbMain.Controls.Add(Me.txtTeleNo)
        Me.ugbMain.Controls.Add(Me.Label7)
        Me.ugbMain.Controls.Add(Me.Label6)
        Me.ugbMain.Controls.Add(Me.cbxReferTo)
        Me.ugbMain.Controls.Add(Me.Label5)
        Me.ugbMain.Controls.Add(Me.cbxCustomerCompany)
        Me.ugbMain.Controls.Add(Me.Label4)
        Me.ugbMain.Controls.Add(Me.cbxInquiryType)
        Me.ugbMain.Controls.Add(Me.Label3)
        Me.ugbMain.Controls.Add(Me.cbxCompanyName)
        Me.ugbMain.Controls.Add(Me.dtpTimeOfCall)
        Me.ugbMain.Controls.Add(Me.Label2)
        Me.ugbMain.Controls.Add(Me.Label1)
        Me.ugbMain.Location = New System.Drawing.Point(3, 84)
        Me.ugbMain.Name = "ugbMain"
        Me.ugbMain.Size = New System.Drawing.Size(684, 670)
        Me.ugbMain.TabIndex = 0
        Me.ugbMain.Text = "Log Calls"
        '
        'btnNewContact
        '
        Me.btnNewContact.Location = New System.Drawing.Point(372, 230)
        Me.btnNewContact.Name = "btnNewContact"
        Me.btnNewContact.Size = New System.Drawing.Size(25, 23)
        Me.btnNewContact.TabIndex = 46
        Me.btnNewContact.TabStop = False
        Me.btnNewContact.Text = "..."
        Me.btnNewContact.UseVisualStyleBackColor = True
        '
        'btnNewUser
        '
        Me.btnNewUser.Location = New System.Drawing.Point(372, 131)
        Me.btnNewUser.Name = "btnNewUser"
        Me.btnNewUser.Size = New System.Drawing.Size(25, 23)
        Me.btnNewUser.TabIndex = 45
        Me.btnNewUser.TabStop = False
        Me.btnNewUser.Text = "..."
        Me.btnNewUser.UseVisualStyleBackColor = True
        '
        'lblErrorInfo
        '
        Me.lblErrorInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErrorInfo.AutoSize = True
        Me.lblErrorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorInfo.ForeColor = System.Drawing.Color.Red
        Me.lblErrorInfo.Location = New System.Drawing.Point(470, 640)
        Me.lblErrorInfo.Name = "lblErrorInfo"
        Me.lblErrorInfo.Size = New System.Drawing.Size(0, 16)
        Me.lblErrorInfo.TabIndex = 44
        Me.lblErrorInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSendEmail
        '
        Me.chkSendEmail.AutoSize = True
        Me.chkSendEmail.Location = New System.Drawing.Point(558, 141)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Size = New System.Drawing.Size(107, 17)
        Me.chkSendEmail.TabIndex = 14
        Me.chkSendEmail.Text = "Email Notification"
        Me.chkSendEmail.UseVisualStyleBackColor = True
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(558, 114)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(102, 20)
        Me.txtEmail.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(437, 111)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(5)
        Me.Label9.Size = New System.Drawing.Size(42, 23)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Email"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMobileNo.Location = New System.Drawing.Point(558, 84)
        Me.txtMobileNo.MaxLength = 50
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(102, 20)
        Me.txtMobileNo.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(437, 81)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(5)
        Me.Label13.Size = New System.Drawing.Size(65, 23)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Mobile No"
        '
        'cbxCustomerContactName
        '
        Me.cbxCustomerContactName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxCustomerContactName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxCustomerContactName.DisplayLayout.Appearance = Appearance1
        Me.cbxCustomerContactName.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxCustomerContactName.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerContactName.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCustomerContactName.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cbxCustomerContactName.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCustomerContactName.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cbxCustomerContactName.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxCustomerContactName.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxCustomerContactName.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxCustomerContactName.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cbxCustomerContactName.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxCustomerContactName.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerContactName.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxCustomerContactName.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cbxCustomerContactName.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxCustomerContactName.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerContactName.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cbxCustomerContactName.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cbxCustomerContactName.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxCustomerContactName.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cbxCustomerContactName.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cbxCustomerContactName.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxCustomerContactName.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cbxCustomerContactName.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxCustomerContactName.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxCustomerContactName.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxCustomerContactName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxCustomerContactName.Location = New System.Drawing.Point(135, 231)
        Me.cbxCustomerContactName.MaxDropDownItems = 20
        Me.cbxCustomerContactName.Name = "cbxCustomerContactName"
        Me.cbxCustomerContactName.Size = New System.Drawing.Size(231, 22)
        Me.cbxCustomerContactName.TabIndex = 7
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtInquiry)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(17, 327)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(380, 313)
        Me.UltraGroupBox1.TabIndex = 16
        Me.UltraGroupBox1.Text = "Enquiry"
        '
        'txtInquiry
        '
        Me.txtInquiry.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInquiry.Location = New System.Drawing.Point(16, 25)
        Me.txtInquiry.Multiline = True
        Me.txtInquiry.Name = "txtInquiry"
        Me.txtInquiry.Size = New System.Drawing.Size(349, 277)
        Me.txtInquiry.TabIndex = 15
        '
        'btnNewTradingAs
        '
        Me.btnNewTradingAs.Location = New System.Drawing.Point(372, 98)
        Me.btnNewTradingAs.Name = "btnNewTradingAs"
        Me.btnNewTradingAs.Size = New System.Drawing.Size(25, 23)
        Me.btnNewTradingAs.TabIndex = 36
        Me.btnNewTradingAs.TabStop = False
        Me.btnNewTradingAs.Text = "..."
        Me.btnNewTradingAs.UseVisualStyleBackColor = True
        '
        'cbxTradingAs
        '
        Me.cbxTradingAs.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxTradingAs.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxTradingAs.DisplayLayout.Appearance = Appearance13
        Me.cbxTradingAs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxTradingAs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxTradingAs.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxTradingAs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cbxTradingAs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxTradingAs.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cbxTradingAs.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxTradingAs.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxTradingAs.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxTradingAs.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.cbxTradingAs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxTradingAs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.cbxTradingAs.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxTradingAs.DisplayLayout.Override.CellAppearance = Appearance20
        Me.cbxTradingAs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxTradingAs.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxTradingAs.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.cbxTradingAs.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.cbxTradingAs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxTradingAs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.cbxTradingAs.DisplayLayout.Override.RowAppearance = Appearance23
        Me.cbxTradingAs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxTradingAs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.cbxTradingAs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxTradingAs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxTradingAs.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxTradingAs.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxTradingAs.Location = New System.Drawing.Point(135, 99)
        Me.cbxTradingAs.MaxDropDownItems = 20
        Me.cbxTradingAs.Name = "cbxTradingAs"
        Me.cbxTradingAs.Size = New System.Drawing.Size(231, 22)
        Me.cbxTradingAs.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(14, 98)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(5)
        Me.Label12.Size = New System.Drawing.Size(68, 23)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "Trading As"
        '
        'btnNewReferral
        '
        Me.btnNewReferral.Location = New System.Drawing.Point(372, 296)
        Me.btnNewReferral.Name = "btnNewReferral"
        Me.btnNewReferral.Size = New System.Drawing.Size(25, 23)
        Me.btnNewReferral.TabIndex = 33
        Me.btnNewReferral.TabStop = False
        Me.btnNewReferral.Text = "..."
        Me.btnNewReferral.UseVisualStyleBackColor = True
        '
        'btnNewPriority
        '
        Me.btnNewPriority.Location = New System.Drawing.Point(372, 266)
        Me.btnNewPriority.Name = "btnNewPriority"
        Me.btnNewPriority.Size = New System.Drawing.Size(25, 23)
        Me.btnNewPriority.TabIndex = 32
        Me.btnNewPriority.TabStop = False
        Me.btnNewPriority.Text = "..."
        Me.btnNewPriority.UseVisualStyleBackColor = True
        '
        'btnNewEnquiryType
        '
        Me.btnNewEnquiryType.Location = New System.Drawing.Point(372, 165)
        Me.btnNewEnquiryType.Name = "btnNewEnquiryType"
        Me.btnNewEnquiryType.Size = New System.Drawing.Size(25, 23)
        Me.btnNewEnquiryType.TabIndex = 30
        Me.btnNewEnquiryType.TabStop = False
        Me.btnNewEnquiryType.Text = "..."
        Me.btnNewEnquiryType.UseVisualStyleBackColor = True
        '
        'btnNewCustomerCompany
        '
        Me.btnNewCustomerCompany.Location = New System.Drawing.Point(372, 199)
        Me.btnNewCustomerCompany.Name = "btnNewCustomerCompany"
        Me.btnNewCustomerCompany.Size = New System.Drawing.Size(25, 23)
        Me.btnNewCustomerCompany.TabIndex = 29
        Me.btnNewCustomerCompany.TabStop = False
        Me.btnNewCustomerCompany.Text = "..."
        Me.btnNewCustomerCompany.UseVisualStyleBackColor = True
        '
        'btnNewCompany
        '
        Me.btnNewCompany.Location = New System.Drawing.Point(372, 64)
        Me.btnNewCompany.Name = "btnNewCompany"
        Me.btnNewCompany.Size = New System.Drawing.Size(25, 23)
        Me.btnNewCompany.TabIndex = 28
        Me.btnNewCompany.TabStop = False
        Me.btnNewCompany.Text = "..."
        Me.btnNewCompany.UseVisualStyleBackColor = True
        '
        'ubxCallNotes
        '
        Me.ubxCallNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ubxCallNotes.Controls.Add(Me.txtCallNotes)
        Me.ubxCallNotes.Location = New System.Drawing.Point(440, 327)
        Me.ubxCallNotes.Name = "ubxCallNotes"
        Me.ubxCallNotes.Size = New System.Drawing.Size(220, 313)
        Me.ubxCallNotes.TabIndex = 17
        Me.ubxCallNotes.Text = "Call Notes"
        '
        'txtCallNotes
        '
        Me.txtCallNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCallNotes.Location = New System.Drawing.Point(17, 25)
        Me.txtCallNotes.Multiline = True
        Me.txtCallNotes.Name = "txtCallNotes"
        Me.txtCallNotes.Size = New System.Drawing.Size(185, 277)
        Me.txtCallNotes.TabIndex = 21
        '
        'ubxCallStatus
        '
        Me.ubxCallStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ubxCallStatus.Controls.Add(Me.lbLUUnprocessed)
        Me.ubxCallStatus.Controls.Add(Me.rdbUnProcessed)
        Me.ubxCallStatus.Controls.Add(Me.lblLUCmpleted)
        Me.ubxCallStatus.Controls.Add(Me.lblLUPending)
        Me.ubxCallStatus.Controls.Add(Me.lblLUFollowUp)
        Me.ubxCallStatus.Controls.Add(Me.rdbPending)
        Me.ubxCallStatus.Controls.Add(Me.rdbCompleted)
        Me.ubxCallStatus.Controls.Add(Me.rdbFollowUp)
        Me.ubxCallStatus.Location = New System.Drawing.Point(440, 177)
        Me.ubxCallStatus.Name = "ubxCallStatus"
        Me.ubxCallStatus.Size = New System.Drawing.Size(220, 142)
        Me.ubxCallStatus.TabIndex = 15
        Me.ubxCallStatus.Text = "Call Status"
        '
        'lbLUUnprocessed
        '
        Me.lbLUUnprocessed.AutoSize = True
        Me.lbLUUnprocessed.Location = New System.Drawing.Point(119, 23)
        Me.lbLUUnprocessed.Margin = New System.Windows.Forms.Padding(5)
        Me.lbLUUnprocessed.Name = "lbLUUnprocessed"
        Me.lbLUUnprocessed.Padding = New System.Windows.Forms.Padding(5)
        Me.lbLUUnprocessed.Size = New System.Drawing.Size(78, 23)
        Me.lbLUUnprocessed.TabIndex = 28
        Me.lbLUUnprocessed.Text = "LastUpdated"
        '
        'rdbUnProcessed
        '
        Me.rdbUnProcessed.AutoSize = True
        Me.rdbUnProcessed.Location = New System.Drawing.Point(13, 22)
        Me.rdbUnProcessed.Margin = New System.Windows.Forms.Padding(5)
        Me.rdbUnProcessed.Name = "rdbUnProcessed"
        Me.rdbUnProcessed.Padding = New System.Windows.Forms.Padding(5)
        Me.rdbUnProcessed.Size = New System.Drawing.Size(99, 27)
        Me.rdbUnProcessed.TabIndex = 27
        Me.rdbUnProcessed.Text = "UnProcessed"
        Me.rdbUnProcessed.UseVisualStyleBackColor = True
        '
        'lblLUCmpleted
        '
        Me.lblLUCmpleted.AutoSize = True
        Me.lblLUCmpleted.Location = New System.Drawing.Point(119, 110)
        Me.lblLUCmpleted.Margin = New System.Windows.Forms.Padding(5)
        Me.lblLUCmpleted.Name = "lblLUCmpleted"
        Me.lblLUCmpleted.Padding = New System.Windows.Forms.Padding(5)
        Me.lblLUCmpleted.Size = New System.Drawing.Size(78, 23)
        Me.lblLUCmpleted.TabIndex = 26
        Me.lblLUCmpleted.Text = "LastUpdated"
        '
        'lblLUPending
        '
        Me.lblLUPending.AutoSize = True
        Me.lblLUPending.Location = New System.Drawing.Point(119, 81)
        Me.lblLUPending.Margin = New System.Windows.Forms.Padding(5)
        Me.lblLUPending.Name = "lblLUPending"
        Me.lblLUPending.Padding = New System.Windows.Forms.Padding(5)
        Me.lblLUPending.Size = New System.Drawing.Size(78, 23)
        Me.lblLUPending.TabIndex = 25
        Me.lblLUPending.Text = "LastUpdated"
        '
        'lblLUFollowUp
        '
        Me.lblLUFollowUp.AutoSize = True
        Me.lblLUFollowUp.Location = New System.Drawing.Point(119, 53)
        Me.lblLUFollowUp.Margin = New System.Windows.Forms.Padding(5)
        Me.lblLUFollowUp.Name = "lblLUFollowUp"
        Me.lblLUFollowUp.Padding = New System.Windows.Forms.Padding(5)
        Me.lblLUFollowUp.Size = New System.Drawing.Size(78, 23)
        Me.lblLUFollowUp.TabIndex = 24
        Me.lblLUFollowUp.Text = "LastUpdated"
        '
        'rdbPending
        '
        Me.rdbPending.AutoSize = True
        Me.rdbPending.Location = New System.Drawing.Point(13, 80)
        Me.rdbPending.Margin = New System.Windows.Forms.Padding(5)
        Me.rdbPending.Name = "rdbPending"
        Me.rdbPending.Padding = New System.Windows.Forms.Padding(5)
        Me.rdbPending.Size = New System.Drawing.Size(74, 27)
        Me.rdbPending.TabIndex = 2
        Me.rdbPending.Text = "Pending"
        Me.rdbPending.UseVisualStyleBackColor = True
        '
        'rdbCompleted
        '
        Me.rdbCompleted.AutoSize = True
        Me.rdbCompleted.Location = New System.Drawing.Point(13, 109)
        Me.rdbCompleted.Margin = New System.Windows.Forms.Padding(5)
        Me.rdbCompleted.Name = "rdbCompleted"
        Me.rdbCompleted.Padding = New System.Windows.Forms.Padding(5)
        Me.rdbCompleted.Size = New System.Drawing.Size(85, 27)
        Me.rdbCompleted.TabIndex = 1
        Me.rdbCompleted.Text = "Completed"
        Me.rdbCompleted.UseVisualStyleBackColor = True
        '
        'rdbFollowUp
        '
        Me.rdbFollowUp.AutoSize = True
        Me.rdbFollowUp.Location = New System.Drawing.Point(13, 51)
        Me.rdbFollowUp.Margin = New System.Windows.Forms.Padding(5)
        Me.rdbFollowUp.Name = "rdbFollowUp"
        Me.rdbFollowUp.Padding = New System.Windows.Forms.Padding(5)
        Me.rdbFollowUp.Size = New System.Drawing.Size(79, 27)
        Me.rdbFollowUp.TabIndex = 0
        Me.rdbFollowUp.Text = "FollowUp"
        Me.rdbFollowUp.UseVisualStyleBackColor = True
        '
        'cbxReferral
        '
        Me.cbxReferral.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxReferral.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxReferral.DisplayLayout.Appearance = Appearance25
        Me.cbxReferral.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxReferral.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxReferral.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxReferral.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.cbxReferral.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxReferral.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.cbxReferral.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxReferral.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxReferral.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxReferral.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.cbxReferral.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxReferral.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.cbxReferral.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxReferral.DisplayLayout.Override.CellAppearance = Appearance32
        Me.cbxReferral.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxReferral.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxReferral.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.cbxReferral.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.cbxReferral.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxReferral.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.cbxReferral.DisplayLayout.Override.RowAppearance = Appearance35
        Me.cbxReferral.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxReferral.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.cbxReferral.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxReferral.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxReferral.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxReferral.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxReferral.Location = New System.Drawing.Point(135, 299)
        Me.cbxReferral.MaxDropDownItems = 20
        Me.cbxReferral.Name = "cbxReferral"
        Me.cbxReferral.Size = New System.Drawing.Size(231, 22)
        Me.cbxReferral.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(14, 296)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5)
        Me.Label11.Name = "Label11"
        Me.Label11.Padding = New System.Windows.Forms.Padding(5)
        Me.Label11.Size = New System.Drawing.Size(54, 23)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Referral"
        '
        'cbxPriority
        '
        Me.cbxPriority.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxPriority.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxPriority.DisplayLayout.Appearance = Appearance37
        Me.cbxPriority.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxPriority.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxPriority.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxPriority.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.cbxPriority.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxPriority.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.cbxPriority.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxPriority.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxPriority.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxPriority.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.cbxPriority.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxPriority.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.cbxPriority.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxPriority.DisplayLayout.Override.CellAppearance = Appearance44
        Me.cbxPriority.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxPriority.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxPriority.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.cbxPriority.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.cbxPriority.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxPriority.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.cbxPriority.DisplayLayout.Override.RowAppearance = Appearance47
        Me.cbxPriority.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxPriority.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.cbxPriority.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxPriority.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxPriority.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxPriority.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxPriority.Location = New System.Drawing.Point(135, 266)
        Me.cbxPriority.MaxDropDownItems = 20
        Me.cbxPriority.Name = "cbxPriority"
        Me.cbxPriority.Size = New System.Drawing.Size(231, 22)
        Me.cbxPriority.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(14, 263)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(5)
        Me.Label10.Size = New System.Drawing.Size(48, 23)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Priority"
        '
        'txtFaxNo
        '
        Me.txtFaxNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFaxNo.Location = New System.Drawing.Point(558, 54)
        Me.txtFaxNo.MaxLength = 50
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(102, 20)
        Me.txtFaxNo.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(437, 51)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5)
        Me.Label8.Name = "Label8"
        Me.Label8.Padding = New System.Windows.Forms.Padding(5)
        Me.Label8.Size = New System.Drawing.Size(51, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Fax No"
        '
        'txtTeleNo
        '
        Me.txtTeleNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTeleNo.Location = New System.Drawing.Point(558, 24)
        Me.txtTeleNo.MaxLength = 50
        Me.txtTeleNo.Name = "txtTeleNo"
        Me.txtTeleNo.Size = New System.Drawing.Size(102, 20)
        Me.txtTeleNo.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(437, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5)
        Me.Label7.Size = New System.Drawing.Size(85, 23)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Telephone No"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(14, 230)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5)
        Me.Label6.Size = New System.Drawing.Size(112, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Called From Contact"
        '
        'cbxReferTo
        '
        Me.cbxReferTo.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxReferTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxReferTo.DisplayLayout.Appearance = Appearance49
        Me.cbxReferTo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxReferTo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxReferTo.DisplayLayout.GroupByBox.Appearance = Appearance50
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxReferTo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance51
        Me.cbxReferTo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Control
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance52.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxReferTo.DisplayLayout.GroupByBox.PromptAppearance = Appearance52
        Me.cbxReferTo.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxReferTo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxReferTo.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxReferTo.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.cbxReferTo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxReferTo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Me.cbxReferTo.DisplayLayout.Override.CardAreaAppearance = Appearance55
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxReferTo.DisplayLayout.Override.CellAppearance = Appearance56
        Me.cbxReferTo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxReferTo.DisplayLayout.Override.CellPadding = 0
        Appearance57.BackColor = System.Drawing.SystemColors.Control
        Appearance57.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance57.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxReferTo.DisplayLayout.Override.GroupByRowAppearance = Appearance57
        Appearance58.TextHAlignAsString = "Left"
        Me.cbxReferTo.DisplayLayout.Override.HeaderAppearance = Appearance58
        Me.cbxReferTo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxReferTo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Me.cbxReferTo.DisplayLayout.Override.RowAppearance = Appearance59
        Me.cbxReferTo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance60.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxReferTo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance60
        Me.cbxReferTo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxReferTo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxReferTo.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxReferTo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxReferTo.Location = New System.Drawing.Point(135, 132)
        Me.cbxReferTo.MaxDropDownItems = 20
        Me.cbxReferTo.Name = "cbxReferTo"
        Me.cbxReferTo.Size = New System.Drawing.Size(231, 22)
        Me.cbxReferTo.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(14, 131)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5)
        Me.Label5.Size = New System.Drawing.Size(59, 23)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Refer To"
        '
        'cbxCustomerCompany
        '
        Me.cbxCustomerCompany.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxCustomerCompany.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxCustomerCompany.DisplayLayout.Appearance = Appearance61
        Me.cbxCustomerCompany.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxCustomerCompany.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance62.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance62.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerCompany.DisplayLayout.GroupByBox.Appearance = Appearance62
        Appearance63.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCustomerCompany.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance63
        Me.cbxCustomerCompany.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance64.BackColor2 = System.Drawing.SystemColors.Control
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance64.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCustomerCompany.DisplayLayout.GroupByBox.PromptAppearance = Appearance64
        Me.cbxCustomerCompany.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxCustomerCompany.DisplayLayout.MaxRowScrollRegions = 1
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxCustomerCompany.DisplayLayout.Override.ActiveCellAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.SystemColors.Highlight
        Appearance66.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxCustomerCompany.DisplayLayout.Override.ActiveRowAppearance = Appearance66
        Me.cbxCustomerCompany.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxCustomerCompany.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerCompany.DisplayLayout.Override.CardAreaAppearance = Appearance67
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxCustomerCompany.DisplayLayout.Override.CellAppearance = Appearance68
        Me.cbxCustomerCompany.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxCustomerCompany.DisplayLayout.Override.CellPadding = 0
        Appearance69.BackColor = System.Drawing.SystemColors.Control
        Appearance69.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance69.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance69.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCustomerCompany.DisplayLayout.Override.GroupByRowAppearance = Appearance69
        Appearance70.TextHAlignAsString = "Left"
        Me.cbxCustomerCompany.DisplayLayout.Override.HeaderAppearance = Appearance70
        Me.cbxCustomerCompany.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxCustomerCompany.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.cbxCustomerCompany.DisplayLayout.Override.RowAppearance = Appearance71
        Me.cbxCustomerCompany.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxCustomerCompany.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.cbxCustomerCompany.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxCustomerCompany.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxCustomerCompany.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxCustomerCompany.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxCustomerCompany.Location = New System.Drawing.Point(135, 199)
        Me.cbxCustomerCompany.MaxDropDownItems = 20
        Me.cbxCustomerCompany.Name = "cbxCustomerCompany"
        Me.cbxCustomerCompany.Size = New System.Drawing.Size(231, 22)
        Me.cbxCustomerCompany.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(14, 198)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5)
        Me.Label4.Size = New System.Drawing.Size(87, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Company From"
        '
        'cbxInquiryType
        '
        Me.cbxInquiryType.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxInquiryType.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Appearance73.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxInquiryType.DisplayLayout.Appearance = Appearance73
        Me.cbxInquiryType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxInquiryType.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance74.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance74.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance74.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance74.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxInquiryType.DisplayLayout.GroupByBox.Appearance = Appearance74
        Appearance75.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxInquiryType.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance75
        Me.cbxInquiryType.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance76.BackColor2 = System.Drawing.SystemColors.Control
        Appearance76.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance76.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxInquiryType.DisplayLayout.GroupByBox.PromptAppearance = Appearance76
        Me.cbxInquiryType.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxInquiryType.DisplayLayout.MaxRowScrollRegions = 1
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxInquiryType.DisplayLayout.Override.ActiveCellAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.SystemColors.Highlight
        Appearance78.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxInquiryType.DisplayLayout.Override.ActiveRowAppearance = Appearance78
        Me.cbxInquiryType.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxInquiryType.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Me.cbxInquiryType.DisplayLayout.Override.CardAreaAppearance = Appearance79
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Appearance80.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxInquiryType.DisplayLayout.Override.CellAppearance = Appearance80
        Me.cbxInquiryType.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxInquiryType.DisplayLayout.Override.CellPadding = 0
        Appearance81.BackColor = System.Drawing.SystemColors.Control
        Appearance81.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance81.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance81.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxInquiryType.DisplayLayout.Override.GroupByRowAppearance = Appearance81
        Appearance82.TextHAlignAsString = "Left"
        Me.cbxInquiryType.DisplayLayout.Override.HeaderAppearance = Appearance82
        Me.cbxInquiryType.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxInquiryType.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Me.cbxInquiryType.DisplayLayout.Override.RowAppearance = Appearance83
        Me.cbxInquiryType.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance84.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxInquiryType.DisplayLayout.Override.TemplateAddRowAppearance = Appearance84
        Me.cbxInquiryType.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxInquiryType.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxInquiryType.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxInquiryType.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxInquiryType.Location = New System.Drawing.Point(135, 165)
        Me.cbxInquiryType.MaxDropDownItems = 20
        Me.cbxInquiryType.Name = "cbxInquiryType"
        Me.cbxInquiryType.Size = New System.Drawing.Size(231, 22)
        Me.cbxInquiryType.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(14, 165)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5)
        Me.Label3.Size = New System.Drawing.Size(75, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Inquiry Type"
        '
        'cbxCompanyName
        '
        Me.cbxCompanyName.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cbxCompanyName.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cbxCompanyName.DisplayLayout.Appearance = Appearance85
        Me.cbxCompanyName.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbxCompanyName.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance86.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance86.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCompanyName.DisplayLayout.GroupByBox.Appearance = Appearance86
        Appearance87.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCompanyName.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance87
        Me.cbxCompanyName.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance88.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance88.BackColor2 = System.Drawing.SystemColors.Control
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cbxCompanyName.DisplayLayout.GroupByBox.PromptAppearance = Appearance88
        Me.cbxCompanyName.DisplayLayout.MaxColScrollRegions = 1
        Me.cbxCompanyName.DisplayLayout.MaxRowScrollRegions = 1
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbxCompanyName.DisplayLayout.Override.ActiveCellAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.Highlight
        Appearance90.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cbxCompanyName.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.cbxCompanyName.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cbxCompanyName.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Me.cbxCompanyName.DisplayLayout.Override.CardAreaAppearance = Appearance91
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Appearance92.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cbxCompanyName.DisplayLayout.Override.CellAppearance = Appearance92
        Me.cbxCompanyName.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cbxCompanyName.DisplayLayout.Override.CellPadding = 0
        Appearance93.BackColor = System.Drawing.SystemColors.Control
        Appearance93.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance93.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance93.BorderColor = System.Drawing.SystemColors.Window
        Me.cbxCompanyName.DisplayLayout.Override.GroupByRowAppearance = Appearance93
        Appearance94.TextHAlignAsString = "Left"
        Me.cbxCompanyName.DisplayLayout.Override.HeaderAppearance = Appearance94
        Me.cbxCompanyName.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cbxCompanyName.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BorderColor = System.Drawing.Color.Silver
        Me.cbxCompanyName.DisplayLayout.Override.RowAppearance = Appearance95
        Me.cbxCompanyName.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance96.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cbxCompanyName.DisplayLayout.Override.TemplateAddRowAppearance = Appearance96
        Me.cbxCompanyName.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cbxCompanyName.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cbxCompanyName.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cbxCompanyName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cbxCompanyName.Location = New System.Drawing.Point(135, 65)
        Me.cbxCompanyName.MaxDropDownItems = 20
        Me.cbxCompanyName.Name = "cbxCompanyName"
        Me.cbxCompanyName.Size = New System.Drawing.Size(231, 22)
        Me.cbxCompanyName.TabIndex = 2
        '
        'dtpTimeOfCall
        '
        Me.dtpTimeOfCall.FormatProvider = New System.Globalization.CultureInfo("en-AU")
        Me.dtpTimeOfCall.Location = New System.Drawing.Point(135, 33)
        Me.dtpTimeOfCall.MaskInput = "{date} {time}"
        Me.dtpTimeOfCall.Name = "dtpTimeOfCall"
        Me.dtpTimeOfCall.Size = New System.Drawing.Size(231, 21)
        Me.dtpTimeOfCall.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(14, 64)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5)
        Me.Label2.Size = New System.Drawing.Size(92, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Company Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(14, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5)
        Me.Label1.Size = New System.Drawing.Size(68, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date/Time"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UcCallStats1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ugbMain)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uebMainMenu)
        Me.SplitContainer1.Size = New System.Drawing.Size(818, 768)
        Me.SplitContainer1.SplitterDistance = 694
        Me.SplitContainer1.TabIndex = 1
        '
        'UcCallStats1
        '
        Me.UcCallStats1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcCallStats1.Location = New System.Drawing.Point(3, -2)
        Me.UcCallStats1.Name = "UcCallStats1"
        Me.UcCallStats1.Size = New System.Drawing.Size(684, 89)
        Me.UcCallStats1.TabIndex = 1
        '
        'uebMainMenu
        '
        Me.uebMainMenu.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {Up, Refresh, Close})
        UltraExplorerBarGroup1.Key = "General"
        UltraExplorerBarGroup1.Text = "General"
        Appearance194.Image = My.Resources.Resources.SelectSave
        Up.Settings.AppearancesLarge.Appearance = Appearance194
        Up.Key = "GeneralSave"
        Up.Text = "Save"
        Appearance195.Image = My.Resources.Resources.SelectSave
        Refresh.Settings.AppearancesLarge.Appearance = Appearance195
        Refresh.Key = "GeneralSaveAll"
        Refresh.Text = "Save All"
        Appearance196.Image = My.Resources.Resources.SelectLogout
        Close.Settings.AppearancesSmall.Appearance = Appearance196
        Close.Key = "Exit"
        Close.Text = "Exit"
        Me.uebMainMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.uebMainMenu.GroupSettings.Style = CType(5, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.uebMainMenu.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.uebMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.uebMainMenu.Name = "uebMainMenu"
        Me.uebMainMenu.Size = New System.Drawing.Size(116, 764)
        Me.uebMainMenu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.uebMainMenu.TabIndex = 0
        '
        'frmPhoneMonitoringLogCalls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(818, 768)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPhoneMonitoringLogCalls"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Call"
        CType(Me.ugbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbMain.ResumeLayout(False)
        Me.ugbMain.PerformLayout()
        CType(Me.cbxCustomerContactName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cbxTradingAs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ubxCallNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ubxCallNotes.ResumeLayout(False)
        Me.ubxCallNotes.PerformLayout()
        CType(Me.ubxCallStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ubxCallStatus.ResumeLayout(False)
        Me.ubxCallStatus.PerformLayout()
        CType(Me.cbxReferral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxPriority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxReferTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxCustomerCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxInquiryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbxCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTimeOfCall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.uebMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactEdit))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblErrorInfo = New Infragistics.Win.Misc.UltraLabel
        Me.btnDepartment = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.cmbDepartment = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.chkIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPosition = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbSalutation = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.txtFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.txtMobile = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtInitials = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.txtFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnToFile = New Infragistics.Win.Misc.UltraButton
        Me.btnDelete = New Infragistics.Win.Misc.UltraButton
        Me.btnUpdate = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.dgAttachments = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnClearPicture = New Infragistics.Win.Misc.UltraButton
        Me.btnAddPicture = New Infragistics.Win.Misc.UltraButton
        Me.pbPicture = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.lblMsg = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSalutation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInitials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dgAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(756, 369)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.lblErrorInfo)
        Me.UltraGroupBox1.Controls.Add(Me.btnDepartment)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Controls.Add(Me.cmbDepartment)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.chkIsActive)
        Me.UltraGroupBox1.Controls.Add(Me.txtCode)
        Me.UltraGroupBox1.Controls.Add(Me.txtPosition)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txtNote)
        Me.UltraGroupBox1.Controls.Add(Me.cmbSalutation)
        Me.UltraGroupBox1.Controls.Add(Me.txtFax)
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveExit)
        Me.UltraGroupBox1.Controls.Add(Me.txtMobile)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtPhone2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.txtPhone1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtInitials)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtLastName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.txtFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(16, 15)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(730, 341)
        Me.UltraGroupBox1.TabIndex = 26
        Me.UltraGroupBox1.Text = "Contact"
        '
        'lblErrorInfo
        '
        Appearance1.ForeColor = System.Drawing.Color.Red
        Me.lblErrorInfo.Appearance = Appearance1
        Me.lblErrorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorInfo.Location = New System.Drawing.Point(6, 289)
        Me.lblErrorInfo.Name = "lblErrorInfo"
        Me.lblErrorInfo.Size = New System.Drawing.Size(190, 15)
        Me.lblErrorInfo.TabIndex = 27
        Me.lblErrorInfo.Text = "Fields in RED are required."
        Me.lblErrorInfo.Visible = False
        '
        'btnDepartment
        '
        Me.btnDepartment.Location = New System.Drawing.Point(681, 117)
        Me.btnDepartment.Name = "btnDepartment"
        Me.btnDepartment.Size = New System.Drawing.Size(30, 22)
        Me.btnDepartment.TabIndex = 26
        Me.btnDepartment.Text = "..."
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(608, 276)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 45)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "Exit"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbDepartment.DisplayLayout.Appearance = Appearance2
        Me.cmbDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbDepartment.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance125.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance125.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance125.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance125.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.GroupByBox.Appearance = Appearance125
        Appearance126.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDepartment.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance126
        Me.cmbDepartment.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance127.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance127.BackColor2 = System.Drawing.SystemColors.Control
        Appearance127.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance127.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbDepartment.DisplayLayout.GroupByBox.PromptAppearance = Appearance127
        Me.cmbDepartment.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbDepartment.DisplayLayout.MaxRowScrollRegions = 1
        Appearance128.BackColor = System.Drawing.SystemColors.Window
        Appearance128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbDepartment.DisplayLayout.Override.ActiveCellAppearance = Appearance128
        Appearance129.BackColor = System.Drawing.SystemColors.Highlight
        Appearance129.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbDepartment.DisplayLayout.Override.ActiveRowAppearance = Appearance129
        Me.cmbDepartment.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbDepartment.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance130.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.Override.CardAreaAppearance = Appearance130
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Appearance131.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbDepartment.DisplayLayout.Override.CellAppearance = Appearance131
        Me.cmbDepartment.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbDepartment.DisplayLayout.Override.CellPadding = 0
        Appearance132.BackColor = System.Drawing.SystemColors.Control
        Appearance132.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance132.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance132.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance132.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbDepartment.DisplayLayout.Override.GroupByRowAppearance = Appearance132
        Appearance133.TextHAlignAsString = "Left"
        Me.cmbDepartment.DisplayLayout.Override.HeaderAppearance = Appearance133
        Me.cmbDepartment.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbDepartment.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance134.BackColor = System.Drawing.SystemColors.Window
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.cmbDepartment.DisplayLayout.Override.RowAppearance = Appearance134
        Me.cmbDepartment.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance135.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbDepartment.DisplayLayout.Override.TemplateAddRowAppearance = Appearance135
        Me.cmbDepartment.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbDepartment.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbDepartment.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbDepartment.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbDepartment.Location = New System.Drawing.Point(443, 116)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(232, 22)
        Me.cmbDepartment.TabIndex = 11
        '
        'UltraLabel1
        '
        Appearance136.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel1.Appearance = Appearance136
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 64)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Code :"
        '
        'UltraLabel13
        '
        Appearance137.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel13.Appearance = Appearance137
        Me.UltraLabel13.Location = New System.Drawing.Point(369, 121)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel13.TabIndex = 24
        Me.UltraLabel13.Text = "Department :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(369, 63)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 21)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Position :"
        '
        'chkIsActive
        '
        Me.chkIsActive.Location = New System.Drawing.Point(443, 198)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(120, 20)
        Me.chkIsActive.TabIndex = 14
        Me.chkIsActive.Text = "Is Active"
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(91, 63)
        Me.txtCode.MaxLength = 50
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(268, 21)
        Me.txtCode.TabIndex = 2
        Me.txtCode.Text = "[Default]"
        '
        'txtPosition
        '
        Me.txtPosition.Location = New System.Drawing.Point(443, 63)
        Me.txtPosition.MaxLength = 50
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(268, 21)
        Me.txtPosition.TabIndex = 9
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(91, 198)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(268, 21)
        Me.txtEmail.TabIndex = 7
        '
        'UltraLabel3
        '
        Appearance138.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel3.Appearance = Appearance138
        Me.UltraLabel3.Location = New System.Drawing.Point(17, 91)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "First Name :"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(91, 225)
        Me.txtNote.MaxLength = 50
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(620, 21)
        Me.txtNote.TabIndex = 8
        '
        'cmbSalutation
        '
        Me.cmbSalutation.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance139.BackColor = System.Drawing.SystemColors.Window
        Appearance139.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSalutation.DisplayLayout.Appearance = Appearance139
        Me.cmbSalutation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSalutation.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance140.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance140.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance140.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance140.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.GroupByBox.Appearance = Appearance140
        Appearance141.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSalutation.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance141
        Me.cmbSalutation.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance142.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance142.BackColor2 = System.Drawing.SystemColors.Control
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance142.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSalutation.DisplayLayout.GroupByBox.PromptAppearance = Appearance142
        Me.cmbSalutation.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSalutation.DisplayLayout.MaxRowScrollRegions = 1
        Appearance143.BackColor = System.Drawing.SystemColors.Window
        Appearance143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSalutation.DisplayLayout.Override.ActiveCellAppearance = Appearance143
        Appearance144.BackColor = System.Drawing.SystemColors.Highlight
        Appearance144.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSalutation.DisplayLayout.Override.ActiveRowAppearance = Appearance144
        Me.cmbSalutation.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSalutation.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance145.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.Override.CardAreaAppearance = Appearance145
        Appearance146.BorderColor = System.Drawing.Color.Silver
        Appearance146.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSalutation.DisplayLayout.Override.CellAppearance = Appearance146
        Me.cmbSalutation.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSalutation.DisplayLayout.Override.CellPadding = 0
        Appearance147.BackColor = System.Drawing.SystemColors.Control
        Appearance147.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance147.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance147.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance147.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSalutation.DisplayLayout.Override.GroupByRowAppearance = Appearance147
        Appearance148.TextHAlignAsString = "Left"
        Me.cmbSalutation.DisplayLayout.Override.HeaderAppearance = Appearance148
        Me.cmbSalutation.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSalutation.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance149.BackColor = System.Drawing.SystemColors.Window
        Appearance149.BorderColor = System.Drawing.Color.Silver
        Me.cmbSalutation.DisplayLayout.Override.RowAppearance = Appearance149
        Me.cmbSalutation.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance150.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSalutation.DisplayLayout.Override.TemplateAddRowAppearance = Appearance150
        Me.cmbSalutation.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSalutation.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSalutation.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSalutation.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.cmbSalutation.Location = New System.Drawing.Point(91, 35)
        Me.cmbSalutation.Name = "cmbSalutation"
        Me.cmbSalutation.Size = New System.Drawing.Size(162, 22)
        Me.cmbSalutation.TabIndex = 1
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(443, 171)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(268, 21)
        Me.txtFax.TabIndex = 13
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(499, 276)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(103, 45)
        Me.btnSaveExit.TabIndex = 15
        Me.btnSaveExit.Text = "Save"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(91, 171)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(268, 21)
        Me.txtMobile.TabIndex = 6
        '
        'UltraLabel4
        '
        Appearance151.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel4.Appearance = Appearance151
        Me.UltraLabel4.Location = New System.Drawing.Point(17, 119)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Last Name :"
        '
        'txtPhone2
        '
        Me.txtPhone2.Location = New System.Drawing.Point(443, 144)
        Me.txtPhone2.MaxLength = 50
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(268, 21)
        Me.txtPhone2.TabIndex = 12
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(369, 90)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel5.TabIndex = 11
        Me.UltraLabel5.Text = "Initials :"
        '
        'txtPhone1
        '
        Me.txtPhone1.Location = New System.Drawing.Point(91, 144)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(268, 21)
        Me.txtPhone1.TabIndex = 5
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 146)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Text = "Phone 1 :"
        '
        'txtInitials
        '
        Me.txtInitials.Location = New System.Drawing.Point(443, 90)
        Me.txtInitials.MaxLength = 50
        Me.txtInitials.Name = "txtInitials"
        Me.txtInitials.Size = New System.Drawing.Size(268, 21)
        Me.txtInitials.TabIndex = 10
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(369, 150)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel7.TabIndex = 17
        Me.UltraLabel7.Text = "Phone 2 :"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(91, 117)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(268, 21)
        Me.txtLastName.TabIndex = 4
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(17, 173)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel8.TabIndex = 18
        Me.UltraLabel8.Text = "Mobile :"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(91, 90)
        Me.txtFirstName.MaxLength = 50
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(268, 21)
        Me.txtFirstName.TabIndex = 3
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(369, 177)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel9.TabIndex = 19
        Me.UltraLabel9.Text = "Fax :"
        '
        'UltraLabel12
        '
        Appearance152.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel12.Appearance = Appearance152
        Me.UltraLabel12.Location = New System.Drawing.Point(17, 35)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel12.TabIndex = 22
        Me.UltraLabel12.Text = "Salutation :"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(17, 199)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel10.TabIndex = 20
        Me.UltraLabel10.Text = "Email :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(17, 227)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(68, 15)
        Me.UltraLabel11.TabIndex = 21
        Me.UltraLabel11.Text = "Note :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnToFile)
        Me.UltraTabPageControl2.Controls.Add(Me.btnDelete)
        Me.UltraTabPageControl2.Controls.Add(Me.btnUpdate)
        Me.UltraTabPageControl2.Controls.Add(Me.btnAdd)
        Me.UltraTabPageControl2.Controls.Add(Me.dgAttachments)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(756, 369)
        '
        'btnToFile
        '
        Me.btnToFile.Location = New System.Drawing.Point(650, 106)
        Me.btnToFile.Name = "btnToFile"
        Me.btnToFile.Size = New System.Drawing.Size(103, 45)
        Me.btnToFile.TabIndex = 4
        Me.btnToFile.Text = "Save to File"
        Me.btnToFile.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(650, 310)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 45)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "Delete"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(650, 259)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(103, 45)
        Me.btnUpdate.TabIndex = 2
        Me.btnUpdate.Text = "Update"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(650, 208)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(103, 45)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        '
        'dgAttachments
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgAttachments.DisplayLayout.Appearance = Appearance14
        Me.dgAttachments.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.dgAttachments.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgAttachments.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAttachments.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.dgAttachments.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgAttachments.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.dgAttachments.DisplayLayout.MaxColScrollRegions = 1
        Me.dgAttachments.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgAttachments.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgAttachments.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.dgAttachments.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgAttachments.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgAttachments.DisplayLayout.Override.CellAppearance = Appearance9
        Me.dgAttachments.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgAttachments.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.dgAttachments.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.dgAttachments.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.dgAttachments.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgAttachments.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.dgAttachments.DisplayLayout.Override.RowAppearance = Appearance12
        Me.dgAttachments.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgAttachments.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.dgAttachments.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgAttachments.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgAttachments.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgAttachments.Location = New System.Drawing.Point(11, 13)
        Me.dgAttachments.Name = "dgAttachments"
        Me.dgAttachments.Size = New System.Drawing.Size(633, 342)
        Me.dgAttachments.TabIndex = 0
        Me.dgAttachments.Text = "UltraGrid1"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnClearPicture)
        Me.UltraTabPageControl4.Controls.Add(Me.btnAddPicture)
        Me.UltraTabPageControl4.Controls.Add(Me.pbPicture)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(756, 369)
        '
        'btnClearPicture
        '
        Me.btnClearPicture.Location = New System.Drawing.Point(640, 311)
        Me.btnClearPicture.Name = "btnClearPicture"
        Me.btnClearPicture.Size = New System.Drawing.Size(103, 45)
        Me.btnClearPicture.TabIndex = 2
        Me.btnClearPicture.Text = "Clear Picture"
        '
        'btnAddPicture
        '
        Me.btnAddPicture.Location = New System.Drawing.Point(640, 260)
        Me.btnAddPicture.Name = "btnAddPicture"
        Me.btnAddPicture.Size = New System.Drawing.Size(103, 45)
        Me.btnAddPicture.TabIndex = 1
        Me.btnAddPicture.Text = "Add/Change Picture"
        '
        'pbPicture
        '
        Me.pbPicture.BorderShadowColor = System.Drawing.Color.Empty
        Me.pbPicture.Location = New System.Drawing.Point(12, 14)
        Me.pbPicture.Name = "pbPicture"
        Me.pbPicture.Size = New System.Drawing.Size(622, 342)
        Me.pbPicture.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(884, 593)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(756, 369)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(12, 12)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(760, 395)
        Me.UltraTabControl1.TabIndex = 27
        UltraTab1.Key = "General Details"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "General Details"
        UltraTab2.Key = "Attachments"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Attachments"
        UltraTab3.Key = "Picture"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Picture"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'lblMsg
        '
        Appearance121.TextHAlignAsString = "Right"
        Me.lblMsg.Appearance = Appearance121
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(13, 413)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(756, 32)
        Me.lblMsg.TabIndex = 28
        '
        'frmContactEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContactEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSalutation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInitials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.dgAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dgAttachments As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbDepartment As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPosition As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmbSalutation As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtMobile As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPhone2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPhone1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtInitials As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnUpdate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnToFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pbPicture As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents btnDepartment As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClearPicture As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAddPicture As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblMsg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblErrorInfo As Infragistics.Win.Misc.UltraLabel
End Class

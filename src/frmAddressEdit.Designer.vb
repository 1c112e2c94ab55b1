<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddressEdit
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
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddressEdit))
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtLine1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtLine2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbSuburbs = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSaveExit = New Infragistics.Win.Misc.UltraButton
        Me.btnSuburbs = New Infragistics.Win.Misc.UltraButton
        Me.btnPostcodes = New Infragistics.Win.Misc.UltraButton
        Me.cmbPostcode = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbStates = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.btnCountries = New Infragistics.Win.Misc.UltraButton
        Me.cmbCountries = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbAddressTypes = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblErrorInfo = New Infragistics.Win.Misc.UltraLabel
        Me.btnState = New Infragistics.Win.Misc.UltraButton
        CType(Me.txtLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPostcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCountries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 55)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Line 1 :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 84)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Line 2 :"
        '
        'txtLine1
        '
        Me.txtLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine1.Location = New System.Drawing.Point(73, 54)
        Me.txtLine1.MaxLength = 50
        Me.txtLine1.Name = "txtLine1"
        Me.txtLine1.Size = New System.Drawing.Size(449, 21)
        Me.txtLine1.TabIndex = 2
        '
        'txtLine2
        '
        Me.txtLine2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLine2.Location = New System.Drawing.Point(73, 81)
        Me.txtLine2.MaxLength = 50
        Me.txtLine2.Name = "txtLine2"
        Me.txtLine2.Size = New System.Drawing.Size(449, 21)
        Me.txtLine2.TabIndex = 3
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 113)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Suburb :"
        '
        'cmbSuburbs
        '
        Me.cmbSuburbs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSuburbs.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbSuburbs.DisplayLayout.Appearance = Appearance18
        Me.cmbSuburbs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbSuburbs.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSuburbs.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSuburbs.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.cmbSuburbs.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbSuburbs.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.cmbSuburbs.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbSuburbs.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbSuburbs.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbSuburbs.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.cmbSuburbs.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbSuburbs.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSuburbs.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbSuburbs.DisplayLayout.Override.CellAppearance = Appearance25
        Me.cmbSuburbs.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbSuburbs.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbSuburbs.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance27.TextHAlignAsString = "Left"
        Me.cmbSuburbs.DisplayLayout.Override.HeaderAppearance = Appearance27
        Me.cmbSuburbs.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbSuburbs.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.cmbSuburbs.DisplayLayout.Override.RowAppearance = Appearance28
        Me.cmbSuburbs.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbSuburbs.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.cmbSuburbs.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbSuburbs.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbSuburbs.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbSuburbs.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbSuburbs.Location = New System.Drawing.Point(73, 108)
        Me.cmbSuburbs.Name = "cmbSuburbs"
        Me.cmbSuburbs.Size = New System.Drawing.Size(410, 22)
        Me.cmbSuburbs.TabIndex = 4
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(447, 225)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 40)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Location = New System.Drawing.Point(366, 225)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(75, 40)
        Me.btnSaveExit.TabIndex = 8
        Me.btnSaveExit.Text = "Save/Exit"
        '
        'btnSuburbs
        '
        Me.btnSuburbs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSuburbs.Location = New System.Drawing.Point(489, 108)
        Me.btnSuburbs.Name = "btnSuburbs"
        Me.btnSuburbs.Size = New System.Drawing.Size(33, 23)
        Me.btnSuburbs.TabIndex = 7
        Me.btnSuburbs.Text = "..."
        '
        'btnPostcodes
        '
        Me.btnPostcodes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPostcodes.Location = New System.Drawing.Point(489, 136)
        Me.btnPostcodes.Name = "btnPostcodes"
        Me.btnPostcodes.Size = New System.Drawing.Size(33, 23)
        Me.btnPostcodes.TabIndex = 10
        Me.btnPostcodes.Text = "..."
        '
        'cmbPostcode
        '
        Me.cmbPostcode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPostcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbPostcode.DisplayLayout.Appearance = Appearance1
        Me.cmbPostcode.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbPostcode.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPostcode.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPostcode.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.cmbPostcode.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbPostcode.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.cmbPostcode.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbPostcode.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPostcode.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbPostcode.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.cmbPostcode.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbPostcode.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPostcode.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbPostcode.DisplayLayout.Override.CellAppearance = Appearance8
        Me.cmbPostcode.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbPostcode.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbPostcode.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.cmbPostcode.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.cmbPostcode.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbPostcode.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.cmbPostcode.DisplayLayout.Override.RowAppearance = Appearance11
        Me.cmbPostcode.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbPostcode.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.cmbPostcode.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbPostcode.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbPostcode.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbPostcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbPostcode.Location = New System.Drawing.Point(73, 136)
        Me.cmbPostcode.Name = "cmbPostcode"
        Me.cmbPostcode.Size = New System.Drawing.Size(410, 22)
        Me.cmbPostcode.TabIndex = 5
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 141)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Postcode :"
        '
        'cmbStates
        '
        Me.cmbStates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbStates.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbStates.DisplayLayout.Appearance = Appearance13
        Me.cmbStates.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbStates.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStates.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStates.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.cmbStates.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbStates.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.cmbStates.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbStates.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbStates.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbStates.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.cmbStates.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbStates.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStates.DisplayLayout.Override.CardAreaAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbStates.DisplayLayout.Override.CellAppearance = Appearance34
        Me.cmbStates.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbStates.DisplayLayout.Override.CellPadding = 0
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Appearance35.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance35.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbStates.DisplayLayout.Override.GroupByRowAppearance = Appearance35
        Appearance36.TextHAlignAsString = "Left"
        Me.cmbStates.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.cmbStates.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbStates.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.cmbStates.DisplayLayout.Override.RowAppearance = Appearance37
        Me.cmbStates.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbStates.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
        Me.cmbStates.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbStates.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbStates.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbStates.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbStates.Location = New System.Drawing.Point(73, 164)
        Me.cmbStates.Name = "cmbStates"
        Me.cmbStates.Size = New System.Drawing.Size(410, 22)
        Me.cmbStates.TabIndex = 6
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 169)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel5.TabIndex = 11
        Me.UltraLabel5.Text = "State :"
        '
        'btnCountries
        '
        Me.btnCountries.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCountries.Location = New System.Drawing.Point(489, 192)
        Me.btnCountries.Name = "btnCountries"
        Me.btnCountries.Size = New System.Drawing.Size(33, 23)
        Me.btnCountries.TabIndex = 16
        Me.btnCountries.Text = "..."
        '
        'cmbCountries
        '
        Me.cmbCountries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCountries.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbCountries.DisplayLayout.Appearance = Appearance39
        Me.cmbCountries.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbCountries.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCountries.DisplayLayout.GroupByBox.Appearance = Appearance40
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCountries.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.cmbCountries.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbCountries.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.cmbCountries.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbCountries.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbCountries.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Highlight
        Appearance44.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbCountries.DisplayLayout.Override.ActiveRowAppearance = Appearance44
        Me.cmbCountries.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbCountries.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCountries.DisplayLayout.Override.CardAreaAppearance = Appearance45
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbCountries.DisplayLayout.Override.CellAppearance = Appearance46
        Me.cmbCountries.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbCountries.DisplayLayout.Override.CellPadding = 0
        Appearance47.BackColor = System.Drawing.SystemColors.Control
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbCountries.DisplayLayout.Override.GroupByRowAppearance = Appearance47
        Appearance48.TextHAlignAsString = "Left"
        Me.cmbCountries.DisplayLayout.Override.HeaderAppearance = Appearance48
        Me.cmbCountries.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbCountries.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Me.cmbCountries.DisplayLayout.Override.RowAppearance = Appearance49
        Me.cmbCountries.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbCountries.DisplayLayout.Override.TemplateAddRowAppearance = Appearance50
        Me.cmbCountries.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbCountries.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbCountries.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbCountries.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbCountries.Location = New System.Drawing.Point(73, 192)
        Me.cmbCountries.Name = "cmbCountries"
        Me.cmbCountries.Size = New System.Drawing.Size(410, 22)
        Me.cmbCountries.TabIndex = 7
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 197)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Text = "Country :"
        '
        'cmbAddressTypes
        '
        Me.cmbAddressTypes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAddressTypes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbAddressTypes.DisplayLayout.Appearance = Appearance51
        Me.cmbAddressTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbAddressTypes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbAddressTypes.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbAddressTypes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.cmbAddressTypes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbAddressTypes.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.cmbAddressTypes.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbAddressTypes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbAddressTypes.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Highlight
        Appearance56.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbAddressTypes.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.cmbAddressTypes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbAddressTypes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAddressTypes.DisplayLayout.Override.CardAreaAppearance = Appearance57
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbAddressTypes.DisplayLayout.Override.CellAppearance = Appearance58
        Me.cmbAddressTypes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbAddressTypes.DisplayLayout.Override.CellPadding = 0
        Appearance59.BackColor = System.Drawing.SystemColors.Control
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbAddressTypes.DisplayLayout.Override.GroupByRowAppearance = Appearance59
        Appearance60.TextHAlignAsString = "Left"
        Me.cmbAddressTypes.DisplayLayout.Override.HeaderAppearance = Appearance60
        Me.cmbAddressTypes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbAddressTypes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Me.cmbAddressTypes.DisplayLayout.Override.RowAppearance = Appearance61
        Me.cmbAddressTypes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance62.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbAddressTypes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance62
        Me.cmbAddressTypes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbAddressTypes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbAddressTypes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbAddressTypes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbAddressTypes.Location = New System.Drawing.Point(73, 26)
        Me.cmbAddressTypes.Name = "cmbAddressTypes"
        Me.cmbAddressTypes.Size = New System.Drawing.Size(449, 22)
        Me.cmbAddressTypes.TabIndex = 0
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 31)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(61, 23)
        Me.UltraLabel7.TabIndex = 17
        Me.UltraLabel7.Text = "Type :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.lblErrorInfo)
        Me.UltraGroupBox1.Controls.Add(Me.btnState)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Controls.Add(Me.cmbAddressTypes)
        Me.UltraGroupBox1.Controls.Add(Me.btnSaveExit)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.btnCountries)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.cmbCountries)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtLine1)
        Me.UltraGroupBox1.Controls.Add(Me.txtLine2)
        Me.UltraGroupBox1.Controls.Add(Me.cmbStates)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.cmbSuburbs)
        Me.UltraGroupBox1.Controls.Add(Me.btnPostcodes)
        Me.UltraGroupBox1.Controls.Add(Me.btnSuburbs)
        Me.UltraGroupBox1.Controls.Add(Me.cmbPostcode)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(532, 279)
        Me.UltraGroupBox1.TabIndex = 20
        Me.UltraGroupBox1.Text = "Address"
        '
        'lblErrorInfo
        '
        Appearance66.ForeColor = System.Drawing.Color.Red
        Me.lblErrorInfo.Appearance = Appearance66
        Me.lblErrorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorInfo.Location = New System.Drawing.Point(72, 242)
        Me.lblErrorInfo.Name = "lblErrorInfo"
        Me.lblErrorInfo.Size = New System.Drawing.Size(265, 23)
        Me.lblErrorInfo.TabIndex = 19
        Me.lblErrorInfo.Text = "Red fields are required"
        Me.lblErrorInfo.Visible = False
        '
        'btnState
        '
        Me.btnState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnState.Location = New System.Drawing.Point(489, 163)
        Me.btnState.Name = "btnState"
        Me.btnState.Size = New System.Drawing.Size(33, 23)
        Me.btnState.TabIndex = 18
        Me.btnState.Text = "..."
        '
        'frmAddressEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddressEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Address"
        CType(Me.txtLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPostcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCountries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAddressTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLine1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtLine2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbSuburbs As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSaveExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSuburbs As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPostcodes As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbPostcode As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbStates As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCountries As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbCountries As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbAddressTypes As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnState As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblErrorInfo As Infragistics.Win.Misc.UltraLabel
End Class

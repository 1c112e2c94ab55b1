<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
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
        Me.components = New System.ComponentModel.Container
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem19 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem20 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem21 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem27 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem28 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem29 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem34 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem35 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem36 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem38 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem22 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem39 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem40 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem42 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem41 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Dim UltraDesktopAlertButton1 As Infragistics.Win.Misc.UltraDesktopAlertButton = New Infragistics.Win.Misc.UltraDesktopAlertButton
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LogoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.exMainMenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.notifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.alertWindow = New Infragistics.Win.Misc.UltraDesktopAlert(Me.components)
        Me._frmMainMenu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMainMenu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMainMenu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.popUpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mitOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mitLogOut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mitAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mitExit = New System.Windows.Forms.ToolStripMenuItem
        Me.toolbarManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.exMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.alertWindow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popUpMenu.SuspendLayout()
        CType(Me.toolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1012, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogoutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'LogoutToolStripMenuItem
        '
        Me.LogoutToolStripMenuItem.Name = "LogoutToolStripMenuItem"
        Me.LogoutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LogoutToolStripMenuItem.Text = "&Logout"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(116, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.exMainMenu)
        Me.SplitContainer1.Size = New System.Drawing.Size(1012, 708)
        Me.SplitContainer1.SplitterDistance = 183
        Me.SplitContainer1.TabIndex = 9
        '
        'exMainMenu
        '
        Me.exMainMenu.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "Users"
        Appearance1.Image = Global.NetAdvantage.My.Resources.Resources.Users
        UltraExplorerBarItem1.Settings.AppearancesLarge.Appearance = Appearance1
        UltraExplorerBarItem1.Text = "Users"
        UltraExplorerBarItem5.Key = "Company Information"
        Appearance6.Image = Global.NetAdvantage.My.Resources.Resources.CompanyInfo
        UltraExplorerBarItem5.Settings.AppearancesLarge.Appearance = Appearance6
        UltraExplorerBarItem5.Text = "Company Information"
        UltraExplorerBarItem5.Visible = False
        UltraExplorerBarItem7.Key = "Configurations"
        Appearance7.Image = Global.NetAdvantage.My.Resources.Resources.Configuration
        UltraExplorerBarItem7.Settings.AppearancesLarge.Appearance = Appearance7
        UltraExplorerBarItem7.Text = "Configurations"
        UltraExplorerBarItem2.Key = "Defaults"
        Appearance43.Image = Global.NetAdvantage.My.Resources.Resources.Default1
        UltraExplorerBarItem2.Settings.AppearancesLarge.Appearance = Appearance43
        UltraExplorerBarItem2.Text = "Defaults"
        UltraExplorerBarItem4.Key = "Database Management"
        UltraExplorerBarItem4.Text = "Database Management"
        UltraExplorerBarItem4.Visible = False
        UltraExplorerBarItem18.Key = "Security"
        UltraExplorerBarItem18.Text = "Security"
        UltraExplorerBarItem18.Visible = False
        UltraExplorerBarItem19.Key = "Options"
        UltraExplorerBarItem19.Text = "Options"
        UltraExplorerBarItem19.Visible = False
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem5, UltraExplorerBarItem7, UltraExplorerBarItem2, UltraExplorerBarItem4, UltraExplorerBarItem18, UltraExplorerBarItem19})
        UltraExplorerBarGroup1.Key = "Administration"
        UltraExplorerBarGroup1.Text = "Administration"
        UltraExplorerBarItem20.Key = "Address Type"
        Appearance17.Image = Global.NetAdvantage.My.Resources.Resources.Address
        UltraExplorerBarItem20.Settings.AppearancesSmall.Appearance = Appearance17
        UltraExplorerBarItem20.Text = "Address Type"
        UltraExplorerBarItem21.Key = "Attachment Type"
        Appearance22.Image = Global.NetAdvantage.My.Resources.Resources.AttachmentType
        UltraExplorerBarItem21.Settings.AppearancesSmall.Appearance = Appearance22
        UltraExplorerBarItem21.Text = "Attachment Type"
        UltraExplorerBarItem27.Key = "Company Type"
        Appearance24.Image = Global.NetAdvantage.My.Resources.Resources.CompanyInfo1
        UltraExplorerBarItem27.Settings.AppearancesSmall.Appearance = Appearance24
        UltraExplorerBarItem27.Text = "Company Type"
        UltraExplorerBarItem28.Key = "Privileges"
        Appearance26.Image = Global.NetAdvantage.My.Resources.Resources.Privileges
        UltraExplorerBarItem28.Settings.AppearancesSmall.Appearance = Appearance26
        UltraExplorerBarItem28.Text = "Privileges"
        UltraExplorerBarItem29.Key = "Departments"
        Appearance2.Image = Global.NetAdvantage.My.Resources.Resources.Departments
        UltraExplorerBarItem29.Settings.AppearancesSmall.Appearance = Appearance2
        UltraExplorerBarItem29.Text = "Departments"
        UltraExplorerBarItem34.Key = "Salutation"
        Appearance3.Image = Global.NetAdvantage.My.Resources.Resources.Companies
        UltraExplorerBarItem34.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem34.Text = "Salutation"
        UltraExplorerBarItem35.Key = "Attachment"
        Appearance20.Image = Global.NetAdvantage.My.Resources.Resources.AttachmentType1
        UltraExplorerBarItem35.Settings.AppearancesSmall.Appearance = Appearance20
        UltraExplorerBarItem35.Text = "Attachment"
        UltraExplorerBarItem35.Visible = False
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem20, UltraExplorerBarItem21, UltraExplorerBarItem27, UltraExplorerBarItem28, UltraExplorerBarItem29, UltraExplorerBarItem34, UltraExplorerBarItem35})
        Appearance12.Image = Global.NetAdvantage.My.Resources.Resources.Save
        UltraExplorerBarGroup2.ItemSettings.AppearancesSmall.Appearance = Appearance12
        UltraExplorerBarGroup2.Key = "Maintenance"
        UltraExplorerBarGroup2.Text = "Maintenance"
        UltraExplorerBarGroup2.Visible = False
        UltraExplorerBarItem36.Key = "Performance Report"
        Appearance19.Image = Global.NetAdvantage.My.Resources.Resources.Notepad
        UltraExplorerBarItem36.Settings.AppearancesSmall.Appearance = Appearance19
        UltraExplorerBarItem36.Settings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarItem36.Settings.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.ItemStyle)
        UltraExplorerBarItem36.Settings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarItem36.Text = "Performance Report"
        UltraExplorerBarItem36.ToolTipText = "Performance report on each company, showing number of call in x month and x year " & _
            "in line chart"
        UltraExplorerBarItem38.Key = "Contact Type Call Report"
        Appearance15.Image = Global.NetAdvantage.My.Resources.Resources.Notepad
        UltraExplorerBarItem38.Settings.AppearancesSmall.Appearance = Appearance15
        UltraExplorerBarItem38.Settings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[True]
        UltraExplorerBarItem38.Text = "Contact Type Call Report"
        UltraExplorerBarItem38.ToolTipText = "Report on total principle calls for all company"
        UltraExplorerBarItem8.Key = "Referral Report"
        Appearance16.Image = Global.NetAdvantage.My.Resources.Resources.Notepad
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance16
        UltraExplorerBarItem8.Text = "Referral Source Report"
        UltraExplorerBarItem14.Key = "Monthly Contact Type Call Report"
        Appearance9.Image = Global.NetAdvantage.My.Resources.Resources.Notepad
        UltraExplorerBarItem14.Settings.AppearancesSmall.Appearance = Appearance9
        UltraExplorerBarItem14.Text = "Monthly Contact Type Call Report"
        UltraExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem36, UltraExplorerBarItem38, UltraExplorerBarItem8, UltraExplorerBarItem14})
        UltraExplorerBarGroup3.Key = "Reports"
        UltraExplorerBarGroup3.Text = "Reports"
        UltraExplorerBarGroup3.Visible = False
        UltraExplorerBarItem6.Key = "Customers"
        Appearance13.Image = Global.NetAdvantage.My.Resources.Resources.Address
        UltraExplorerBarItem6.Settings.AppearancesLarge.Appearance = Appearance13
        UltraExplorerBarItem6.Text = "Customers"
        UltraExplorerBarItem9.Key = "Suppliers"
        Appearance18.Image = Global.NetAdvantage.My.Resources.Resources.Address
        UltraExplorerBarItem9.Settings.AppearancesLarge.Appearance = Appearance18
        UltraExplorerBarItem9.Text = "Suppliers"
        UltraExplorerBarItem13.Key = "Employees"
        Appearance11.Image = Global.NetAdvantage.My.Resources.Resources.Address
        UltraExplorerBarItem13.Settings.AppearancesLarge.Appearance = Appearance11
        UltraExplorerBarItem13.Text = "Employees"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem6, UltraExplorerBarItem9, UltraExplorerBarItem13})
        UltraExplorerBarGroup4.Key = "Contacts"
        UltraExplorerBarGroup4.Text = "Contacts"
        UltraExplorerBarItem22.Key = "Inbox"
        Appearance14.Image = Global.NetAdvantage.My.Resources.Resources.Office_MAIL
        UltraExplorerBarItem22.Settings.AppearancesLarge.Appearance = Appearance14
        UltraExplorerBarItem22.Text = "Inbox"
        UltraExplorerBarGroup5.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem22})
        UltraExplorerBarGroup5.Key = "Messages"
        UltraExplorerBarGroup5.Text = "Messages"
        UltraExplorerBarItem39.Key = "PhoneMonitoringCalls"
        Appearance4.Image = Global.NetAdvantage.My.Resources.Resources.phone21
        UltraExplorerBarItem39.Settings.AppearancesLarge.Appearance = Appearance4
        UltraExplorerBarItem39.Text = "Calls"
        UltraExplorerBarItem40.Key = "PhoneMonitoringLogCalls"
        Appearance49.Image = Global.NetAdvantage.My.Resources.Resources.Documents_2
        UltraExplorerBarItem40.Settings.AppearancesLarge.ActiveAppearance = Appearance49
        Appearance48.Image = Global.NetAdvantage.My.Resources.Resources.Documents_2
        UltraExplorerBarItem40.Settings.AppearancesLarge.Appearance = Appearance48
        UltraExplorerBarItem40.Text = "Log Calls"
        UltraExplorerBarItem42.Key = "PhoneMonitoringCallStats"
        Appearance51.Image = Global.NetAdvantage.My.Resources.Resources.ChartPie256
        UltraExplorerBarItem42.Settings.AppearancesLarge.ActiveAppearance = Appearance51
        Appearance46.Image = Global.NetAdvantage.My.Resources.Resources.ChartPie256
        UltraExplorerBarItem42.Settings.AppearancesLarge.Appearance = Appearance46
        UltraExplorerBarItem42.Text = "Call Stats"
        UltraExplorerBarGroup7.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem39, UltraExplorerBarItem40, UltraExplorerBarItem42})
        Appearance47.Image = Global.NetAdvantage.My.Resources.Resources.Types
        UltraExplorerBarGroup7.ItemSettings.AppearancesLarge.Appearance = Appearance47
        UltraExplorerBarGroup7.Key = "Calls"
        UltraExplorerBarGroup7.Text = "Calls"
        UltraExplorerBarItem41.Key = "MyAccountGeneral"
        Appearance42.Image = Global.NetAdvantage.My.Resources.Resources.UserInfo256
        UltraExplorerBarItem41.Settings.AppearancesLarge.ActiveAppearance = Appearance42
        Appearance44.Image = Global.NetAdvantage.My.Resources.Resources.UserInfo256
        UltraExplorerBarItem41.Settings.AppearancesLarge.Appearance = Appearance44
        UltraExplorerBarItem41.Text = "General"
        UltraExplorerBarGroup8.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem41})
        UltraExplorerBarGroup8.Key = "MyAccount"
        UltraExplorerBarGroup8.Text = "MyAccount"
        UltraExplorerBarItem10.Key = "SettingsGeneral"
        Appearance5.Image = Global.NetAdvantage.My.Resources.Resources.settings1
        UltraExplorerBarItem10.Settings.AppearancesLarge.Appearance = Appearance5
        UltraExplorerBarItem10.Text = "General"
        UltraExplorerBarItem11.Key = "SettingsCallAttributes"
        Appearance10.Image = Global.NetAdvantage.My.Resources.Resources.settings1
        UltraExplorerBarItem11.Settings.AppearancesLarge.Appearance = Appearance10
        UltraExplorerBarItem11.Text = "Call Attributes"
        UltraExplorerBarGroup6.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem10, UltraExplorerBarItem11})
        UltraExplorerBarGroup6.Key = "Settings"
        UltraExplorerBarGroup6.Text = "Settings"
        Me.exMainMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup7, UltraExplorerBarGroup8, UltraExplorerBarGroup6})
        Me.exMainMenu.GroupSettings.Style = CType(5, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.exMainMenu.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.exMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.exMainMenu.Name = "exMainMenu"
        Me.exMainMenu.Size = New System.Drawing.Size(179, 704)
        Me.exMainMenu.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.exMainMenu.TabIndex = 0
        Me.exMainMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'notifyIcon
        '
        Me.notifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.notifyIcon.BalloonTipText = "Phone Manager"
        Me.notifyIcon.Icon = CType(resources.GetObject("notifyIcon.Icon"), System.Drawing.Icon)
        Me.notifyIcon.Text = "PhoneManager"
        '
        'alertWindow
        '
        Appearance32.Image = Global.NetAdvantage.My.Resources.Resources.phone
        UltraDesktopAlertButton1.Appearance = Appearance32
        UltraDesktopAlertButton1.Key = "OpenMissedCall"
        UltraDesktopAlertButton1.ToolTipText = "Open Missed Call"
        Me.alertWindow.AlertButtons.AddRange(New Infragistics.Win.Misc.UltraDesktopAlertButton() {UltraDesktopAlertButton1})
        Me.alertWindow.AllowMove = Infragistics.Win.DefaultableBoolean.[False]
        Me.alertWindow.AutoClose = Infragistics.Win.DefaultableBoolean.[True]
        Me.alertWindow.AutoCloseDelay = 60000
        Me.alertWindow.ButtonImageSize = New System.Drawing.Size(32, 32)
        Me.alertWindow.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.alertWindow.DropDownButtonVisible = Infragistics.Win.DefaultableBoolean.[True]
        '
        '_frmMainMenu_Toolbars_Dock_Area_Left
        '
        Me._frmMainMenu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainMenu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmMainMenu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMainMenu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMainMenu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frmMainMenu_Toolbars_Dock_Area_Left.Name = "_frmMainMenu_Toolbars_Dock_Area_Left"
        Me._frmMainMenu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 708)
        Me._frmMainMenu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.toolbarManager
        '
        '_frmMainMenu_Toolbars_Dock_Area_Right
        '
        Me._frmMainMenu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainMenu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmMainMenu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMainMenu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMainMenu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1012, 24)
        Me._frmMainMenu_Toolbars_Dock_Area_Right.Name = "_frmMainMenu_Toolbars_Dock_Area_Right"
        Me._frmMainMenu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 708)
        Me._frmMainMenu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.toolbarManager
        '
        '_frmMainMenu_Toolbars_Dock_Area_Top
        '
        Me._frmMainMenu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainMenu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmMainMenu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMainMenu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMainMenu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMainMenu_Toolbars_Dock_Area_Top.Name = "_frmMainMenu_Toolbars_Dock_Area_Top"
        Me._frmMainMenu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1012, 0)
        Me._frmMainMenu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.toolbarManager
        '
        '_frmMainMenu_Toolbars_Dock_Area_Bottom
        '
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 732)
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.Name = "_frmMainMenu_Toolbars_Dock_Area_Bottom"
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1012, 0)
        Me._frmMainMenu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.toolbarManager
        '
        'popUpMenu
        '
        Me.popUpMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mitOpen, Me.mitLogOut, Me.ToolStripSeparator2, Me.mitAbout, Me.ToolStripSeparator1, Me.mitExit})
        Me.popUpMenu.Name = "popUpMenu"
        Me.popUpMenu.Size = New System.Drawing.Size(118, 104)
        '
        'mitOpen
        '
        Me.mitOpen.Name = "mitOpen"
        Me.mitOpen.Size = New System.Drawing.Size(117, 22)
        Me.mitOpen.Text = "Open"
        '
        'mitLogOut
        '
        Me.mitLogOut.Name = "mitLogOut"
        Me.mitLogOut.Size = New System.Drawing.Size(117, 22)
        Me.mitLogOut.Text = "Log Out"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(114, 6)
        '
        'mitAbout
        '
        Me.mitAbout.Name = "mitAbout"
        Me.mitAbout.Size = New System.Drawing.Size(117, 22)
        Me.mitAbout.Text = "About"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(114, 6)
        '
        'mitExit
        '
        Me.mitExit.Name = "mitExit"
        Me.mitExit.Size = New System.Drawing.Size(117, 22)
        Me.mitExit.Text = "Exit"
        '
        'toolbarManager
        '
        Me.toolbarManager.DesignerFlags = 1
        Me.toolbarManager.DockWithinContainer = Me
        Me.toolbarManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 732)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._frmMainMenu_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMainMenu_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me._frmMainMenu_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMainMenu_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.MinimumSize = New System.Drawing.Size(1022, 736)
        Me.Name = "frmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ValvaRio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.exMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.alertWindow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popUpMenu.ResumeLayout(False)
        CType(Me.toolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LogoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exMainMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents notifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents alertWindow As Infragistics.Win.Misc.UltraDesktopAlert
    Friend WithEvents toolbarManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmMainMenu_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainMenu_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainMenu_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMainMenu_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents popUpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mitOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mitAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mitExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mitLogOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

End Class

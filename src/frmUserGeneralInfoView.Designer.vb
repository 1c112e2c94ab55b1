<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserGeneralInfoView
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
        Dim SaveGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Save As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserGeneralInfoView))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lblErrorInfo = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtDesktopAlertLooptime = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkDesktopAlert = New System.Windows.Forms.CheckBox
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.FirstName = New System.Windows.Forms.Label
        Me.chkEmailNotification = New System.Windows.Forms.CheckBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uebMainMenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.uebMainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblErrorInfo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uebMainMenu)
        Me.SplitContainer1.Size = New System.Drawing.Size(818, 768)
        Me.SplitContainer1.SplitterDistance = 674
        Me.SplitContainer1.TabIndex = 0
        '
        'lblErrorInfo
        '
        Me.lblErrorInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErrorInfo.AutoSize = True
        Me.lblErrorInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorInfo.Location = New System.Drawing.Point(550, 174)
        Me.lblErrorInfo.Name = "lblErrorInfo"
        Me.lblErrorInfo.Size = New System.Drawing.Size(0, 16)
        Me.lblErrorInfo.TabIndex = 1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.ContentPadding.Bottom = 10
        Me.UltraGroupBox1.ContentPadding.Left = 50
        Me.UltraGroupBox1.ContentPadding.Right = 10
        Me.UltraGroupBox1.ContentPadding.Top = 10
        Me.UltraGroupBox1.Controls.Add(Me.txtDesktopAlertLooptime)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.chkDesktopAlert)
        Me.UltraGroupBox1.Controls.Add(Me.txtLastName)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.txtFirstName)
        Me.UltraGroupBox1.Controls.Add(Me.FirstName)
        Me.UltraGroupBox1.Controls.Add(Me.chkEmailNotification)
        Me.UltraGroupBox1.Controls.Add(Me.txtEmail)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(664, 168)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "General"
        '
        'txtDesktopAlertLooptime
        '
        Me.txtDesktopAlertLooptime.Location = New System.Drawing.Point(280, 143)
        Me.txtDesktopAlertLooptime.MaxLength = 10
        Me.txtDesktopAlertLooptime.Name = "txtDesktopAlertLooptime"
        Me.txtDesktopAlertLooptime.Size = New System.Drawing.Size(28, 20)
        Me.txtDesktopAlertLooptime.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(314, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Minutes"
        '
        'chkDesktopAlert
        '
        Me.chkDesktopAlert.AutoSize = True
        Me.chkDesktopAlert.Location = New System.Drawing.Point(147, 145)
        Me.chkDesktopAlert.Name = "chkDesktopAlert"
        Me.chkDesktopAlert.Size = New System.Drawing.Size(132, 17)
        Me.chkDesktopAlert.TabIndex = 5
        Me.chkDesktopAlert.Text = "Desktop Alert In Every"
        Me.chkDesktopAlert.UseVisualStyleBackColor = True
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(147, 62)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(10)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(271, 20)
        Me.txtLastName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(56, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 5, 50, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "LastName :"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(147, 36)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(10)
        Me.txtFirstName.MaxLength = 50
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(271, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'FirstName
        '
        Me.FirstName.AutoSize = True
        Me.FirstName.ForeColor = System.Drawing.Color.Red
        Me.FirstName.Location = New System.Drawing.Point(56, 39)
        Me.FirstName.Margin = New System.Windows.Forms.Padding(5, 5, 50, 5)
        Me.FirstName.Name = "FirstName"
        Me.FirstName.Size = New System.Drawing.Size(60, 13)
        Me.FirstName.TabIndex = 30
        Me.FirstName.Text = "FirstName :"
        '
        'chkEmailNotification
        '
        Me.chkEmailNotification.AutoSize = True
        Me.chkEmailNotification.Location = New System.Drawing.Point(147, 121)
        Me.chkEmailNotification.Name = "chkEmailNotification"
        Me.chkEmailNotification.Size = New System.Drawing.Size(107, 17)
        Me.chkEmailNotification.TabIndex = 4
        Me.chkEmailNotification.Text = "Email Notification"
        Me.chkEmailNotification.UseVisualStyleBackColor = True
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(147, 88)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(10)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(271, 20)
        Me.txtEmail.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(56, 91)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 5, 50, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Email :"
        '
        'uebMainMenu
        '
        Me.uebMainMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Save.Key = "Save"
        Appearance20.Image = Global.NetAdvantage.My.Resources.Resources.SelectSave
        Save.Settings.AppearancesLarge.Appearance = Appearance20
        Save.Text = "Save"
        SaveGroup.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {Save})
        SaveGroup.Key = "General"
        SaveGroup.Text = "General"
        Me.uebMainMenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {SaveGroup})
        Me.uebMainMenu.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImagesWithText
        Me.uebMainMenu.ImageSizeLarge = New System.Drawing.Size(60, 60)
        Me.uebMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.uebMainMenu.Name = "uebMainMenu"
        Me.uebMainMenu.Size = New System.Drawing.Size(136, 764)
        Me.uebMainMenu.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.uebMainMenu.TabIndex = 0
        '
        'frmUserGeneralInfoView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 768)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUserGeneralInfoView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "My Settings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.uebMainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkEmailNotification As System.Windows.Forms.CheckBox
    Friend WithEvents uebMainMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents FirstName As System.Windows.Forms.Label
    Friend WithEvents chkDesktopAlert As System.Windows.Forms.CheckBox
    Friend WithEvents txtDesktopAlertLooptime As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblErrorInfo As System.Windows.Forms.Label
End Class

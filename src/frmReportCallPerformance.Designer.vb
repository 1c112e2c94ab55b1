<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportCallPerformance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportCallPerformance))
        Me.cbxCompany = New System.Windows.Forms.ComboBox()
        Me.dtPkEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtPkStartDate = New System.Windows.Forms.DateTimePicker()
        Me.btnRunReport = New System.Windows.Forms.Button()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxCompany
        '
        Me.cbxCompany.FormattingEnabled = True
        Me.cbxCompany.Location = New System.Drawing.Point(87, 19)
        Me.cbxCompany.Name = "cbxCompany"
        Me.cbxCompany.Size = New System.Drawing.Size(196, 21)
        Me.cbxCompany.TabIndex = 9
        Me.cbxCompany.Text = "Select a company"
        '
        'dtPkEndDate
        '
        Me.dtPkEndDate.Location = New System.Drawing.Point(87, 88)
        Me.dtPkEndDate.Name = "dtPkEndDate"
        Me.dtPkEndDate.Size = New System.Drawing.Size(196, 20)
        Me.dtPkEndDate.TabIndex = 8
        '
        'dtPkStartDate
        '
        Me.dtPkStartDate.Location = New System.Drawing.Point(87, 53)
        Me.dtPkStartDate.Name = "dtPkStartDate"
        Me.dtPkStartDate.Size = New System.Drawing.Size(196, 20)
        Me.dtPkStartDate.TabIndex = 7
        '
        'btnRunReport
        '
        Me.btnRunReport.Location = New System.Drawing.Point(335, 19)
        Me.btnRunReport.Name = "btnRunReport"
        Me.btnRunReport.Size = New System.Drawing.Size(105, 48)
        Me.btnRunReport.TabIndex = 6
        Me.btnRunReport.Text = "Run Report"
        Me.btnRunReport.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(13, 90)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(58, 13)
        Me.lblEndDate.TabIndex = 2
        Me.lblEndDate.Text = "End Date: "
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(13, 56)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(58, 13)
        Me.lblStartDate.TabIndex = 1
        Me.lblStartDate.Text = "Start Date:"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(13, 22)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(57, 13)
        Me.lblCompanyName.TabIndex = 0
        Me.lblCompanyName.Text = "Company: "
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.cbxCompany)
        Me.UltraGroupBox1.Controls.Add(Me.dtPkEndDate)
        Me.UltraGroupBox1.Controls.Add(Me.dtPkStartDate)
        Me.UltraGroupBox1.Controls.Add(Me.btnRunReport)
        Me.UltraGroupBox1.Controls.Add(Me.lblEndDate)
        Me.UltraGroupBox1.Controls.Add(Me.lblStartDate)
        Me.UltraGroupBox1.Controls.Add(Me.lblCompanyName)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(10, 11)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(488, 142)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.Text = "Search"
        '
        'frmReportCallPerformance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 162)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReportCallPerformance"
        Me.Text = "Performance Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents btnRunReport As System.Windows.Forms.Button
    Friend WithEvents dtPkEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtPkStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbxCompany As System.Windows.Forms.ComboBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class

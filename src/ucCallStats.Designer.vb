<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCallStats
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMyTotal = New System.Windows.Forms.Label
        Me.lblMyTotalCall = New System.Windows.Forms.Label
        Me.lblMyIncompleteMessages = New System.Windows.Forms.Label
        Me.lblMyMessages = New System.Windows.Forms.Label
        Me.lblMyIncompleteDailyCalls = New System.Windows.Forms.Label
        Me.lblMyDailyCalls = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTPending = New System.Windows.Forms.Label
        Me.lblTFollowUp = New System.Windows.Forms.Label
        Me.lblTIncompleteDaily = New System.Windows.Forms.Label
        Me.lblTDailyCalls = New System.Windows.Forms.Label
        Me.lblaa = New System.Windows.Forms.Label
        Me.lblxx = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.lblMyTotal)
        Me.UltraGroupBox1.Controls.Add(Me.lblMyTotalCall)
        Me.UltraGroupBox1.Controls.Add(Me.lblMyIncompleteMessages)
        Me.UltraGroupBox1.Controls.Add(Me.lblMyMessages)
        Me.UltraGroupBox1.Controls.Add(Me.lblMyIncompleteDailyCalls)
        Me.UltraGroupBox1.Controls.Add(Me.lblMyDailyCalls)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(419, 81)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.Text = "My Stats"
        '
        'lblMyTotal
        '
        Me.lblMyTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMyTotal.AutoSize = True
        Me.lblMyTotal.Location = New System.Drawing.Point(91, 27)
        Me.lblMyTotal.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyTotal.Name = "lblMyTotal"
        Me.lblMyTotal.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyTotal.Size = New System.Drawing.Size(37, 23)
        Me.lblMyTotal.TabIndex = 9
        Me.lblMyTotal.Text = "N/A"
        '
        'lblMyTotalCall
        '
        Me.lblMyTotalCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMyTotalCall.AutoSize = True
        Me.lblMyTotalCall.Location = New System.Drawing.Point(28, 27)
        Me.lblMyTotalCall.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyTotalCall.Name = "lblMyTotalCall"
        Me.lblMyTotalCall.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyTotalCall.Size = New System.Drawing.Size(66, 23)
        Me.lblMyTotalCall.TabIndex = 8
        Me.lblMyTotalCall.Text = "Total Calls"
        '
        'lblMyIncompleteMessages
        '
        Me.lblMyIncompleteMessages.AutoSize = True
        Me.lblMyIncompleteMessages.Location = New System.Drawing.Point(260, 50)
        Me.lblMyIncompleteMessages.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyIncompleteMessages.Name = "lblMyIncompleteMessages"
        Me.lblMyIncompleteMessages.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyIncompleteMessages.Size = New System.Drawing.Size(37, 23)
        Me.lblMyIncompleteMessages.TabIndex = 7
        Me.lblMyIncompleteMessages.Text = "N/A"
        '
        'lblMyMessages
        '
        Me.lblMyMessages.AutoSize = True
        Me.lblMyMessages.Location = New System.Drawing.Point(92, 50)
        Me.lblMyMessages.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyMessages.Name = "lblMyMessages"
        Me.lblMyMessages.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyMessages.Size = New System.Drawing.Size(37, 23)
        Me.lblMyMessages.TabIndex = 6
        Me.lblMyMessages.Text = "N/A"
        '
        'lblMyIncompleteDailyCalls
        '
        Me.lblMyIncompleteDailyCalls.AutoSize = True
        Me.lblMyIncompleteDailyCalls.Location = New System.Drawing.Point(260, 27)
        Me.lblMyIncompleteDailyCalls.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyIncompleteDailyCalls.Name = "lblMyIncompleteDailyCalls"
        Me.lblMyIncompleteDailyCalls.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyIncompleteDailyCalls.Size = New System.Drawing.Size(37, 23)
        Me.lblMyIncompleteDailyCalls.TabIndex = 5
        Me.lblMyIncompleteDailyCalls.Text = "N/A"
        '
        'lblMyDailyCalls
        '
        Me.lblMyDailyCalls.AutoSize = True
        Me.lblMyDailyCalls.Location = New System.Drawing.Point(376, 27)
        Me.lblMyDailyCalls.Margin = New System.Windows.Forms.Padding(5)
        Me.lblMyDailyCalls.Name = "lblMyDailyCalls"
        Me.lblMyDailyCalls.Padding = New System.Windows.Forms.Padding(5)
        Me.lblMyDailyCalls.Size = New System.Drawing.Size(37, 23)
        Me.lblMyDailyCalls.TabIndex = 4
        Me.lblMyDailyCalls.Text = "N/A"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(141, 50)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5)
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Incomplete Messages"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 50)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5)
        Me.Label3.Size = New System.Drawing.Size(92, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Total Messages"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(167, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5)
        Me.Label2.Size = New System.Drawing.Size(94, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Incomplete Calls"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(313, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5)
        Me.Label1.Size = New System.Drawing.Size(65, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Daily Calls"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.lblTPending)
        Me.UltraGroupBox2.Controls.Add(Me.lblTFollowUp)
        Me.UltraGroupBox2.Controls.Add(Me.lblTIncompleteDaily)
        Me.UltraGroupBox2.Controls.Add(Me.lblTDailyCalls)
        Me.UltraGroupBox2.Controls.Add(Me.lblaa)
        Me.UltraGroupBox2.Controls.Add(Me.lblxx)
        Me.UltraGroupBox2.Controls.Add(Me.Label15)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(428, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(387, 81)
        Me.UltraGroupBox2.TabIndex = 3
        Me.UltraGroupBox2.Text = "Company Stats"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 24)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5)
        Me.Label5.Size = New System.Drawing.Size(65, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Daily Calls"
        '
        'lblTPending
        '
        Me.lblTPending.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTPending.AutoSize = True
        Me.lblTPending.Location = New System.Drawing.Point(347, 50)
        Me.lblTPending.Margin = New System.Windows.Forms.Padding(5)
        Me.lblTPending.Name = "lblTPending"
        Me.lblTPending.Padding = New System.Windows.Forms.Padding(5)
        Me.lblTPending.Size = New System.Drawing.Size(37, 23)
        Me.lblTPending.TabIndex = 7
        Me.lblTPending.Text = "N/A"
        '
        'lblTFollowUp
        '
        Me.lblTFollowUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTFollowUp.AutoSize = True
        Me.lblTFollowUp.Location = New System.Drawing.Point(347, 24)
        Me.lblTFollowUp.Margin = New System.Windows.Forms.Padding(5)
        Me.lblTFollowUp.Name = "lblTFollowUp"
        Me.lblTFollowUp.Padding = New System.Windows.Forms.Padding(5)
        Me.lblTFollowUp.Size = New System.Drawing.Size(37, 23)
        Me.lblTFollowUp.TabIndex = 6
        Me.lblTFollowUp.Text = "N/A"
        '
        'lblTIncompleteDaily
        '
        Me.lblTIncompleteDaily.AutoSize = True
        Me.lblTIncompleteDaily.Location = New System.Drawing.Point(100, 50)
        Me.lblTIncompleteDaily.Margin = New System.Windows.Forms.Padding(5)
        Me.lblTIncompleteDaily.Name = "lblTIncompleteDaily"
        Me.lblTIncompleteDaily.Padding = New System.Windows.Forms.Padding(5)
        Me.lblTIncompleteDaily.Size = New System.Drawing.Size(37, 23)
        Me.lblTIncompleteDaily.TabIndex = 5
        Me.lblTIncompleteDaily.Text = "N/A"
        '
        'lblTDailyCalls
        '
        Me.lblTDailyCalls.AutoSize = True
        Me.lblTDailyCalls.Location = New System.Drawing.Point(100, 24)
        Me.lblTDailyCalls.Margin = New System.Windows.Forms.Padding(5)
        Me.lblTDailyCalls.Name = "lblTDailyCalls"
        Me.lblTDailyCalls.Padding = New System.Windows.Forms.Padding(5)
        Me.lblTDailyCalls.Size = New System.Drawing.Size(37, 23)
        Me.lblTDailyCalls.TabIndex = 4
        Me.lblTDailyCalls.Text = "N/A"
        '
        'lblaa
        '
        Me.lblaa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblaa.AutoSize = True
        Me.lblaa.Location = New System.Drawing.Point(267, 50)
        Me.lblaa.Margin = New System.Windows.Forms.Padding(5)
        Me.lblaa.Name = "lblaa"
        Me.lblaa.Padding = New System.Windows.Forms.Padding(5)
        Me.lblaa.Size = New System.Drawing.Size(81, 23)
        Me.lblaa.TabIndex = 3
        Me.lblaa.Text = "Pending Calls"
        '
        'lblxx
        '
        Me.lblxx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblxx.AutoSize = True
        Me.lblxx.Location = New System.Drawing.Point(262, 24)
        Me.lblxx.Margin = New System.Windows.Forms.Padding(5)
        Me.lblxx.Name = "lblxx"
        Me.lblxx.Padding = New System.Windows.Forms.Padding(5)
        Me.lblxx.Size = New System.Drawing.Size(86, 23)
        Me.lblxx.TabIndex = 2
        Me.lblxx.Text = "FollowUp Calls"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 50)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(5)
        Me.Label15.Size = New System.Drawing.Size(94, 23)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Incomplete Calls"
        '
        'ucCallStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Name = "ucCallStats"
        Me.Size = New System.Drawing.Size(818, 83)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMyIncompleteMessages As System.Windows.Forms.Label
    Friend WithEvents lblMyMessages As System.Windows.Forms.Label
    Friend WithEvents lblMyIncompleteDailyCalls As System.Windows.Forms.Label
    Friend WithEvents lblMyDailyCalls As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTPending As System.Windows.Forms.Label
    Friend WithEvents lblTFollowUp As System.Windows.Forms.Label
    Friend WithEvents lblTIncompleteDaily As System.Windows.Forms.Label
    Friend WithEvents lblTDailyCalls As System.Windows.Forms.Label
    Friend WithEvents lblaa As System.Windows.Forms.Label
    Friend WithEvents lblxx As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblMyTotal As System.Windows.Forms.Label
    Friend WithEvents lblMyTotalCall As System.Windows.Forms.Label

End Class

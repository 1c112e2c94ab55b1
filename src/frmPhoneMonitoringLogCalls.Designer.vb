<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneMonitoringLogCalls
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

    Friend WithEvents ugbMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTimeOfCall As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cbxCompanyName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cbxInquiryType As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbxReferTo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbxCustomerCompany As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInquiry As System.Windows.Forms.TextBox
    Friend WithEvents txtFaxNo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTeleNo As System.Windows.Forms.TextBox
    Friend WithEvents cbxReferral As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbxPriority As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ubxCallStatus As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents rdbPending As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCompleted As System.Windows.Forms.RadioButton
    Friend WithEvents rdbFollowUp As System.Windows.Forms.RadioButton
    Friend WithEvents ubxCallNotes As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtCallNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblLUCmpleted As System.Windows.Forms.Label
    Friend WithEvents lblLUPending As System.Windows.Forms.Label
    Friend WithEvents lblLUFollowUp As System.Windows.Forms.Label
    Friend WithEvents btnNewEnquiryType As System.Windows.Forms.Button
    Friend WithEvents btnNewCustomerCompany As System.Windows.Forms.Button
    Friend WithEvents btnNewCompany As System.Windows.Forms.Button
    Friend WithEvents btnNewReferral As System.Windows.Forms.Button
    Friend WithEvents btnNewPriority As System.Windows.Forms.Button
    Friend WithEvents btnNewTradingAs As System.Windows.Forms.Button
    Friend WithEvents cbxTradingAs As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbLUUnprocessed As System.Windows.Forms.Label
    Friend WithEvents rdbUnProcessed As System.Windows.Forms.RadioButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cbxCustomerContactName As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents uebMainMenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkSendEmail As System.Windows.Forms.CheckBox
    Friend WithEvents lblErrorInfo As System.Windows.Forms.Label
    Friend WithEvents UcCallStats1 As ucCallStats
    Friend WithEvents btnNewUser As System.Windows.Forms.Button
    Friend WithEvents btnNewContact As System.Windows.Forms.Button
End Class

' Adds or edits one call referral source in a dialog. The ID constructor loads an existing record
' into the text box, and a zero ID makes the save insert instead of update. When the dialog is
' built with a combo, a successful insert rebinds that combo to the full referral list and selects
' the new row. Validation runs first, so an empty value leaves the form open.
Imports PhoneMonitoringBusinessFramework

Public Class FrmPhoneReferralEdit
    ''' <summary>
    ''' Zero marks a new referral; any value above zero is the record to update and the one
    ''' InitFormData loads.
    ''' </summary>
    Private lngEditedID As Long = 0
    ''' <summary>
    ''' Left Nothing unless the combo constructor is used; only then does an insert refresh a
    ''' caller's list.
    ''' </summary>
    Private cmbReferral As Infragistics.Win.UltraWinGrid.UltraCombo


    Public Sub New(ByRef cmbReferral As Infragistics.Win.UltraWinGrid.UltraCombo)

        ' This call is required by the designer.
        InitializeComponent()

        Me.cmbReferral = cmbReferral

    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


    End Sub
    Public Sub New(ByVal lngPriorityID As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lngEditedID = lngPriorityID

        InitFormData()


    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim lngID As Long

        If ValidateData() Then

            If lngEditedID > 0 Then

                If clsDatabaseFunctions.CallReferralUpdate(txtReferral.Text, lngEditedID) = False Then
                    MsgBox("Edit failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                End If

            Else

                lngID = 0
                ' lngID starts at zero, so the combo refresh below runs only if the insert call
                ' leaves it above zero.
                If clsDatabaseFunctions.CallReferralInsert(txtReferral.Text, lngID) = False Then
                    MsgBox("Save failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                Else

                    If Not IsNothing(cmbReferral) Then
                        If lngID > 0 Then
                            cmbReferral.DataSource = clsDatabaseFunctions.CallReferralListAll()
                            cmbReferral.DataBind()
                            ' Selecting by value needs the rebind first, or the new ID would not
                            ' be among the combo's rows.
                            cmbReferral.Value = lngID
                        End If

                    End If

                End If

            End If

            ' The form closes with OK unless the save failed (Abort); an empty value keeps it open.
            If Me.DialogResult <> Windows.Forms.DialogResult.Abort Then Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub InitFormData()
        Dim objReferral As PhoneMonitoringBO.CallReferral

        If lngEditedID > 0 Then
            objReferral = New PhoneMonitoringBO.CallReferral
            objReferral.Fill(lngEditedID)
            txtReferral.Value = objReferral.CallReferralSource
        End If

    End Sub

    Private Function ValidateData() As Boolean
        ValidateData = True

        ' Count counts characters here, so only an empty text fails; a single space passes.
        If txtReferral.Text.Count < 1 Then
            MsgBox("Insert Referral Value", vbOKOnly, "Info")
            ValidateData = False

        End If
    End Function

End Class

Public Class FrmPhonePriorityEdit
    Dim lngEditedID As Long = 0
    Dim cmbPriority As Infragistics.Win.UltraWinGrid.UltraCombo

    ''' <summary>
    ''' Takes the combo that is refreshed and set to a newly inserted priority. The other
    ''' constructors leave it Nothing, so no combo is updated.
    ''' </summary>
    Public Sub New(ByRef cmbPriority As Infragistics.Win.UltraWinGrid.UltraCombo)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.cmbPriority = cmbPriority

    End Sub


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' A positive ID loads the existing value for editing. Zero or less leaves the box empty, and
    ''' saving then inserts.
    ''' </summary>
    Sub New(ByVal lngPriorityID As Long)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        lngEditedID = lngPriorityID

        InitFormData()

    End Sub

    ''' <summary>
    ''' The form closes with OK, or with Abort when a save fails, so the caller sees the failure.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim lngReturnID As Long


        If ValidateData() Then

            If lngEditedID > 0 Then
                If clsDatabaseFunctions.CallPriorityUpdate(txtPriority.Text, lngEditedID) = False Then
                    MsgBox("Edit failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                End If
            Else
                lngReturnID = 0
                If clsDatabaseFunctions.CallPriorityInsert(txtPriority.Text, lngReturnID) = False Then
                    MsgBox("Save failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                Else
                    If Not IsNothing(cmbPriority) Then
                        ' The combo is rebound and set only when the insert returned a positive
                        ' ID.
                        If lngReturnID > 0 Then
                            cmbPriority.DataSource = clsDatabaseFunctions.CallPriorityListAll()
                            cmbPriority.DataBind()
                            cmbPriority.Value = lngReturnID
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
        If lngEditedID > 0 Then
            Dim callStService As New PhoneMonitoringBO.CallPriority()
            callStService.Fill(lngEditedID)
            txtPriority.Value = callStService.CallPriority
        End If

    End Sub

    Private Function ValidateData() As Boolean
        Dim indValid As Boolean = True

        ' Only empty text is rejected.
        If txtPriority.Text.Count <= 0 Then
            MsgBox("Insert Priority Value", MsgBoxStyle.OkOnly, "Info")
            indValid = False
        End If

        Return indValid
    End Function


End Class

' Dialog for adding a new call enquiry type or renaming an existing one. The constructor chosen
' sets the mode. An ID above zero loads that record's text and makes Save update it; otherwise
' Save inserts a new row. When a combo was passed in and the insert yields an ID above zero, the
' combo is rebound to the full list and set to the new entry. Save reports Abort on a failed
' database call and OK otherwise.
Imports PhoneMonitoringBO
Public Class FrmPhoneEnquiryTypeEdit

#Region " Class Members "
    ''' <summary>
    ''' Zero means insert mode. Any value above zero is the record being edited, and both
    ''' InitFormData and Save read it.
    ''' </summary>
    Private lngEditedID As Long = 0
    ''' <summary>
    ''' Combo to refresh after an insert. It stays Nothing for the other constructors, so no refresh
    ''' happens then.
    ''' </summary>
    Private cmbEnquiryType As Infragistics.Win.UltraWinGrid.UltraCombo

#End Region

#Region " Constructors / Destructors "
    Public Sub New(ByRef cmbEnquiryType As Infragistics.Win.UltraWinGrid.UltraCombo)
        MyBase.New()
        InitializeComponent()
        Me.cmbEnquiryType = cmbEnquiryType
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Edit-mode constructor. The ID must be stored before InitFormData runs, since that method
    ''' reads it.
    ''' </summary>
    Public Sub New(ByVal lngPriorityID As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        lngEditedID = lngPriorityID
        InitFormData()
    End Sub
#End Region

#Region " Events "
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If ValidateData() Then
            If lngEditedID > 0 Then
                If clsDatabaseFunctions.CallEnquiryTypeUpdate(txtEnquiry.Text, lngEditedID) = False Then
                    MsgBox("Edit failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                End If
            Else
                Dim id As Long = 0

                If clsDatabaseFunctions.CallEnquiryTypeInsert(txtEnquiry.Text, id) = False Then
                    MsgBox("Save failed", MsgBoxStyle.OkOnly, "Error")
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                Else
                    ' successful, new enquiry type added
                    If IsNothing(cmbEnquiryType) = False Then
                        ' The list is reloaded before Value is set, so the new ID is among the
                        ' combo's rows when it is selected.
                        If id > 0 Then
                            cmbEnquiryType.DataSource = clsDatabaseFunctions.CallEnquiryTypeListAll()
                            cmbEnquiryType.DataBind()
                            cmbEnquiryType.Value = id
                        End If
                    End If
                End If

            End If

            ' The dialog closes even after a failed save.
            ' The form closes with OK unless the save failed (Abort); an empty value keeps it open.
            If Me.DialogResult <> Windows.Forms.DialogResult.Abort Then Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
#End Region

#Region " Methods "
    Private Sub InitFormData()
        If lngEditedID > 0 Then
            Dim BO As New CallEnquiryType
            BO.Fill(lngEditedID)
            txtEnquiry.Value = BO.CallEnquiryType
        End If
    End Sub

    Private Function ValidateData() As Boolean
        Dim blnOK As Boolean = True

        ' Only an empty box fails; text made only of spaces passes.
        If Me.txtEnquiry.Text.Length <= 0 Then
            MsgBox("Insert Referral Value", MsgBoxStyle.OkOnly, "Info")
            blnOK = False
        End If

        Return blnOK
    End Function

#End Region

End Class

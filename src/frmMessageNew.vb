''' <summary>
''' A form for writing a message to another user, either new or as a reply to an existing message
''' chosen by its ID. Both constructors build the controls and then call InitFormData, which fills
''' the recipient list from all users. For a reply, it also loads the original message to prefill
''' the title and quoted body, and locks the recipient to the original sender. Sending starts from
''' the explorer bar's "GeneralSend" item, which validates the three fields and stores the message
''' with the current user as sender and the current time.
''' </summary>
Public Class frmMessageNew
    ''' <summary>
    ''' Zero or a negative value means a new message; a positive value is taken as the ID of the
    ''' message being answered.
    ''' </summary>
    Private lngMessageID As Long = 0

    Public Sub New()
        InitializeComponent()
        InitFormData()
    End Sub

    Public Sub New(ByVal lngMessageID As Long)
        InitializeComponent()
        ' Set before InitFormData, because both it and InitToCbBox read this field to decide
        ' whether to prefill a reply.
        Me.lngMessageID = lngMessageID
        InitFormData()
    End Sub

    Private Sub btnSend_Click()
        If ValidateFormData() = True Then
            ' The recipient is the combo's selected UserID converted to Long, and the insert
            ' reports failure by returning False.
            If clsDatabaseFunctions.InsertMessage(txtMessage.Text, DateTime.Now, ApplicationVariables.CurrentUser.UserID, CLng(cbxTo.Value), txtTitle.Text) = False Then
                MsgBox("Send Message Failed.", MsgBoxStyle.Critical, "Error")
            Else
                ' Closes only on success; a failed insert keeps the typed text. Close, not Dispose:
                ' under Mono a modal dialog disposed in its own handler leaves its owner disabled.
                Me.Close()
            End If
        End If
    End Sub

    Private Sub InitFormData()
        InitToCbBox()

        If lngMessageID > 0 Then
            Dim moMessage As PhoneMonitoringBO.CallMessage = clsDatabaseFunctions.GetCallMessage(lngMessageID)
            Dim moSender As PhoneMonitoringBO.xUsers

            txtTitle.Text = "RE:" + moMessage.CallMessageTitle
            ' Five line breaks come before the quoted original, so the reply is typed above it.
            txtMessage.Text = vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf
            txtMessage.Text += "MessageSent On " + moMessage.CallMessageDate.ToString("dd MMMM yyyy hh:mm tt") + vbCrLf
            moSender = clsDatabaseFunctions.GetXUser(moMessage.xUsersFromUserID)
            txtMessage.Text += moSender.UserName + " Wrote:" + vbCrLf
            txtMessage.Text += moMessage.CallMessage
        End If

    End Sub

    Private Sub InitToCbBox()
        cbxTo.DisplayMember = "UserInfoFirstName"
        cbxTo.ValueMember = "UserID"
        cbxTo.DataSource = clsDatabaseFunctions.GetUserInfoListAll()
        cbxTo.DataBind()
        ' Every column is hidden first, so the dropdown shows only the four columns made visible
        ' below.
        clsUtility.HideAllColumnInBands(cbxTo.DisplayLayout.Bands)
        cbxTo.DisplayLayout.Bands(0).Columns("UserID").Hidden = False
        cbxTo.DisplayLayout.Bands(0).Columns("UserInfoFirstName").Hidden = False
        cbxTo.DisplayLayout.Bands(0).Columns("UserInfoLastName").Hidden = False
        cbxTo.DisplayLayout.Bands(0).Columns("UserInfoEmail").Hidden = False

        If lngMessageID > 0 Then
            Dim moMessage As PhoneMonitoringBO.CallMessage = clsDatabaseFunctions.GetCallMessage(lngMessageID)

            ' A reply goes back to whoever sent the original, and the combo is disabled so that
            ' recipient can't be changed.
            cbxTo.Value = moMessage.xUsersFromUserID
            cbxTo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every field is checked rather than stopping at the first failure, so all bad fields turn red
    ''' at once; valid ones are reset to white, clearing marks from an earlier attempt.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim blnValid As Boolean = True

        If cbxTo.Value <= 0 Then
            blnValid = False
            cbxTo.Appearance.BackColor = Color.Red
        Else
            cbxTo.Appearance.BackColor = Color.White
        End If

        If txtTitle.Text = "" Then
            blnValid = False
            txtTitle.BackColor = Color.Red
        Else
            txtTitle.BackColor = Color.White
        End If

        If txtMessage.Text = "" Then
            blnValid = False
            txtMessage.BackColor = Color.Red
        Else
            txtMessage.BackColor = Color.White
        End If

        If blnValid = False Then
            lblErrorInfo.ForeColor = Color.Red
            lblErrorInfo.Text = "Fields in red means Compulsory or Invalid Data"
        End If

        Return blnValid
    End Function

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        ' Only the "GeneralSend" key does anything; clicks on any other item are ignored.
        Select Case e.Item.Key
            Case "GeneralSend"
                btnSend_Click()
        End Select
    End Sub

    Private Sub UltraGroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGroupBox1.Click

    End Sub
End Class

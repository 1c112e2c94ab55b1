' Shows the current user's messages in a grid and lets them filter by date range, keyword and
' status, mark a message completed or unprocessed, delete selected rows, and open the compose form
' for a new message or a reply. The constructor that takes a parent form loads the full message
' list and the default start date; Load then sizes the grid area from that parent's height.
' Activating a row copies its title, text and status into the detail controls. Toggling the
' completed checkbox writes the status to the database and then to the grid cell. Status IDs are
' always looked up by the names "Completed" and "Unprocessed".
Imports Infragistics.Win
Imports PhoneMonitoringBO
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar

Public Class frmMessageInbox

    ''' <summary>
    ''' Holds the compose form opened last; it is disposed before a new one replaces it.
    ''' </summary>
    Private frm As Form
    Private frmParent As Form

#Region "Constructor"

    Public Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Data loads before frmParent is set, which works because InitFormData never reads it; Load
    ''' does read it, and only this constructor sets it.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitFormData()
        frmParent = frm

    End Sub

#End Region

#Region "Form Event"

    ''' <summary>
    ''' Both branches give the grid box the same height, the parent's height minus the top and
    ''' bottom group boxes minus 135; a parent 800 high with boxes of 100 and 60 gives 505.
    ''' </summary>
    Private Sub frmMessageInbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblErrorInfo.Text = ""

        'Set Form Size
        If frmParent.WindowState = FormWindowState.Maximized Then

            'Set Form State
            Me.WindowState = FormWindowState.Maximized

            'Size of Ultra Grid
            Me.UltraGroupBox2.Size = New System.Drawing.Size(Me.UltraGroupBox2.Size.Width, frmParent.Size.Height - Me.UltraGroupBox1.Height - Me.UltraGroupBox3.Height - 135)
        Else

            'Set Form State
            Me.WindowState = FormWindowState.Normal

            'Size of Ultra Grid
            Me.UltraGroupBox2.Size = New System.Drawing.Size(Me.UltraGroupBox2.Size.Width, frmParent.Size.Height - Me.UltraGroupBox1.Height - Me.UltraGroupBox3.Height - 135)
        End If

    End Sub
    Private Sub dgMessages_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMessages.AfterRowActivate
        If Not IsNothing(Me.dgMessages.ActiveRow) Then
            Dim activeRow As UltraGridRow = Me.dgMessages.ActiveRow

            Try
                ' If a cell is missing, the exception is swallowed, so the
                ' fields above may still show parts of the previously selected row.
                Me.txtMessage.Text = Convert.ToString(activeRow.Cells("Message").Value)
                Me.lblTitle.Text = Convert.ToString(activeRow.Cells("Title").Value)
                ' Comparison ignores case, and any status other than completed, including empty,
                ' clears the checkbox.
                If (Convert.ToString(activeRow.Cells("Status").Value).ToLower() = "completed") Then
                    ' Changing Checked here raises cbxCompleted_CheckedChanged, so activating a
                    ' row whose status differs from the checkbox also saves that same status back
                    ' to the database.
                    Me.cbxCompleted.Checked = True
                Else
                    Me.cbxCompleted.Checked = False
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub cbxCompleted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxCompleted.CheckedChanged

        If Not IsNothing(Me.dgMessages.ActiveRow) Then
            Dim activeRow As UltraGridRow = Me.dgMessages.ActiveRow

            Try
                ' The ID goes through its text form, so an empty cell throws and is reported as a
                ' failed update.
                Dim msgID As Long = CType(activeRow.Cells("MessageID").Value.ToString, Long)
                Dim msg As CallMessage = clsDatabaseFunctions.GetCallMessage(msgID)
                Dim strStatus As String
                If (Me.cbxCompleted.Checked) Then
                    msg.CallStatusID = clsDatabaseFunctions.GetCallStatus("Completed").CallStatusID
                    ' The grid cell is updated after the save, so the list shows the new status
                    ' without another search.
                    strStatus = "Completed"
                Else
                    msg.CallStatusID = clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID
                    strStatus = "Unprocessed"
                End If
                ' The save comes before the grid cell changes, so a failed save leaves the grid
                ' showing the old status.
                msg.Update()
                activeRow.Cells("Status").Value = strStatus
            Catch ex As Exception
                SetTextResult("Failed to update Message", Color.Red)
            End Try
        Else
            SetTextResult("Please Select Message!", Color.Red)
            ' Unchecking raises this handler again, but with still no active row it only resets
            ' the message and the already false checkbox, so it does not loop.
            Me.cbxCompleted.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The date pickers' values round-trip through text in the current culture; a status ID of 0
    ''' comes from GetMessageStatusID when the any-status option is chosen.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        'Load Grid on given condition
        Me.dgMessages.DataSource = clsDatabaseFunctions.SearchMessage(ApplicationVariables.CurrentUser.UserID, _
                                                                      Me.cbxIsUseDateRange.Checked, Date.Parse(CStr(Me.dtpStart.Value)), Date.Parse(CStr(Me.dtpEnd.Value)), _
                                                                      Me.txtKeyword.Text, GetMessageStatusID())
        Me.dgMessages.DataBind()
    End Sub

    ''' <summary>
    ''' Every column named here must exist in the bound data, or the indexer throws while the grid
    ''' lays out.
    ''' </summary>
    Private Sub dgMessages_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgMessages.InitializeLayout

        Me.dgMessages.DisplayLayout.Bands(0).Columns("StatusID").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("FromUserID").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("ToUserID").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("ToUser").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("vwMessageDataSet").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("vwMessageRow").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("Message").Hidden = True
        Me.dgMessages.DisplayLayout.Bands(0).Columns("MessageID").Hidden = True

        ' ResizeAllColumns scales the widths below to fill the grid, so they act as proportions
        ' rather than fixed pixels.
        Me.dgMessages.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Me.dgMessages.DisplayLayout.Bands(0).Columns("Title").Width = 320
        Me.dgMessages.DisplayLayout.Bands(0).Columns("MessageDate").Width = 90
        Me.dgMessages.DisplayLayout.Bands(0).Columns("FromUser").Width = 70
        Me.dgMessages.DisplayLayout.Bands(0).Columns("Status").Width = 70

        Me.dgMessages.DisplayLayout.Bands(0).Columns("MessageDate").Header.Caption = "Message Date"
        Me.dgMessages.DisplayLayout.Bands(0).Columns("FromUser").Header.Caption = "From"
        ' hh is a 12-hour clock, so 14:05 shows as 02:05 PM.
        Me.dgMessages.DisplayLayout.Bands(0).Columns("MessageDate").Format = "dd/MM/yy hh:mm tt"

    End Sub
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' The keys must match the item keys set on the explorer bar; any other item does nothing.
        Select Case e.Item.Key

            Case "GeneralNewMessage"
                NewMessage()

            Case "GeneralDelete"
                DeleteMessage()

            Case "GeneralReply"
                Reply()

        End Select

    End Sub

#End Region

#Region "Form Function"

    Private Sub InitFormData()

        'Init Data to Grid
        InitDgMessage()

        'Default value for Report Option
        Me.dtpStart.DateTime = Date.Now.AddDays(-7)

    End Sub
    Private Sub InitDgMessage()

        'Search Option
        Me.rdbAnyStatus.Checked = True

        'Load List of Message for Current User to Grid
        Me.dgMessages.DataSource = clsDatabaseFunctions.GetMessageViewListAll(ApplicationVariables.CurrentUser.UserID)
        Me.dgMessages.DataBind()

    End Sub
    Private Sub NewMessage()
        If (Not IsNothing(frm)) Then
            frm.Dispose()
        End If

        frm = New frmMessageNew()
        ' The dialog blocks until closed, and the grid is not reloaded afterwards.
        frm.ShowDialog()

    End Sub
    Private Sub DeleteMessage()
        Dim intMessageID As Long = 0
        Dim isNoError As Boolean = True

        If (Me.dgMessages.Selected.Rows.Count > 0) Then

            'Alert Questions get OK
            If (MsgBox("Are you sure to delete selected Message?", MsgBoxStyle.OkCancel, "Delete Message") = 1) Then

                'Get Select Row
                Dim row As RowEnumerator = Me.dgMessages.Selected.Rows.GetEnumerator

                'Delete with MessageID
                Do While row.MoveNext
                    ' Each row is deleted on its own, so a failure on one still lets later rows be
                    ' tried.
                    Dim activerow As UltraGridRow = row.Current
                    Try
                        intMessageID = CType(activerow.Cells("MessageID").Value, Long)
                        clsDatabaseFunctions.DeleteMessage(intMessageID)
                        ' The row is only hidden; it stays in the bound data until the grid is
                        ' loaded again.
                        activerow.Hidden = True
                    Catch ex As Exception
                        SetTextResult("Failed to delete Message(s)", Drawing.Color.Red)
                        isNoError = False
                    End Try
                Loop

                ' The green message appears only when every selected row was deleted; a single
                ' failure leaves the red one in place.
                If (isNoError = True) Then
                    SetTextResult("Message(s) Deleted", Drawing.Color.Green)
                End If
            End If
        Else
            MsgBox("Please select Message(s) to delete" + vbCrLf + "Click on Row's Button" + vbCrLf + "Use 'Ctrl' key to select multiple rows", MsgBoxStyle.Exclamation, "Delete Message")
        End If

    End Sub
    Private Sub Reply()

        If Not IsNothing(Me.dgMessages.ActiveRow) Then
            Dim activeRow As UltraGridRow = Me.dgMessages.ActiveRow

            Try
                'Default reply for caller
                If (Not IsNothing(frm)) Then frm.Dispose()
                ' Passing the message's ID opens the compose form as a reply to it.
                frm = New frmMessageNew(CType(activeRow.Cells("MessageID").Value.ToString, Long))
                frm.ShowDialog()

            Catch ex As Exception
                SetTextResult("Failed to Load", Color.Red)
            End Try

        Else
            SetTextResult("Please Select Message!", Color.Red)
        End If
    End Sub

    Private Function GetMessageStatusID() As Long
        ' Stays 0 when neither status option is checked, which is the any-status case.
        Dim statusID As Long = 0

        If (Me.rdbCompleted.Checked) Then
            statusID = clsDatabaseFunctions.GetCallStatus("Completed").CallStatusID
        ElseIf (Me.rdbUnprocesed.Checked) Then
            statusID = clsDatabaseFunctions.GetCallStatus("Unprocessed").CallStatusID
        End If

        Return statusID

    End Function
    Private Sub SetTextResult(ByVal strText As String, ByVal color As Drawing.Color)
        lblErrorInfo.ForeColor = color
        lblErrorInfo.Text = strText
        ' Places the label 130 pixels left of the grid box's right edge and 5 pixels below its
        ' bottom, so it follows the height set in Load.
        lblErrorInfo.Location = New System.Drawing.Point(Me.UltraGroupBox2.Width - 130, Me.UltraGroupBox2.Location.Y + Me.UltraGroupBox2.Height + 5)
    End Sub

#End Region

End Class

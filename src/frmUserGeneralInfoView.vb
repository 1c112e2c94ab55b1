' Edits the current user's profile: first and last name, email, notification and desktop-alert
' settings, and the alert loop time. On load, the fields are filled from the first user-info
' record found for the current user, and the window copies the parent form's maximized or normal
' state. Choosing Save in the explorer bar validates the fields and stores the loop time in the
' application data. It then inserts a record when the user has none, or updates the existing one,
' and signals the main menu's desktop alert thread. The save outcome appears in a label placed
' under the group box.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports PhoneMonitoringBO

Public Class frmUserGeneralInfoView
    Inherits System.Windows.Forms.Form
    Private frmParent As Form
    ''' <summary>
    ''' Stays False until the end of Load, so Resize events raised during loading reload the fields.
    ''' </summary>
    Private blnLoaded As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load reads frmParent.WindowState, so the form must be created through this constructor and
    ''' not the parameterless one.
    ''' </summary>
    Public Sub New(ByRef frm As Form)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        frmParent = frm
    End Sub
    Private Sub frmUserGeneralInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitFormData()

        If frmParent.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
        ' Set only after WindowState is assigned, so the resize caused by maximizing still goes
        ' through InitFormData.
        blnLoaded = True
    End Sub

    Private Sub uebMainMenu_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles uebMainMenu.ItemClick
        Dim frmMainMenu As frmMainMenu
        Select Case e.Item.Group.Key
            Case "General"
                Select Case e.Item.Key
                    Case "Save"
                        If SaveUserInfo() Then
                            ' Assumes this form sits three containers below a frmMainMenu; any
                            ' other nesting makes this cast fail.
                            frmMainMenu = CType(Me.Parent.Parent.Parent, frmMainMenu)
                            frmMainMenu.ToggleDesktopAlertThread() 'In case the thread is already stops, we trigger it to start again.
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' When the user has no record yet, every field keeps its designer value, including the loop
    ''' time box.
    ''' </summary>
    Private Sub InitFormData()
        Dim userinfo As UserInfo = GetCurrentUserInfo()
        If Not userinfo Is Nothing Then
            txtEmail.Text = userinfo.UserInfoEmail
            chkEmailNotification.Checked = userinfo.UserInfoIsSendNotification

            chkDesktopAlert.Checked = userinfo.UserInfoEnableDesktopAlert
            txtFirstName.Text = userinfo.UserInfoFirstName
            txtLastName.Text = userinfo.UserInfoLastName
            txtDesktopAlertLooptime.Text = ClsAppData.DesktopAlertLoopTimeInMinute.ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns True whenever validation passes, even if the database call fails; the database
    ''' outcome is shown only in the result label.
    ''' </summary>
    Private Function SaveUserInfo() As Boolean
        Dim result As Boolean = True
        If ValidateInputData() Then
            ' The alert timer and this form read the loop time from the application settings.
            ClsAppData.DesktopAlertLoopTime = CDbl(txtDesktopAlertLooptime.Text)
            Dim userinfo As UserInfo = GetCurrentUserInfo()
            ' No stored record means this is the user's first save, so a new row is inserted
            ' rather than updated.
            If userinfo Is Nothing Then
                userinfo = New UserInfo ' insert
                userinfo.UserID = ApplicationVariables.CurrentUser.UserID
                If Not clsDatabaseFunctions.UserInfoInsert(txtEmail.Text, chkEmailNotification.Checked, ApplicationVariables.CurrentUser.UserID,
                                                           txtFirstName.Text, txtLastName.Text, chkDesktopAlert.Checked,
                                                           CDbl(txtDesktopAlertLooptime.Text)) Then
                    SetTextResult("Saved Failed", Color.Red)
                Else
                    SetTextResult("Saved", Color.Green)
                End If

            Else
                If Not clsDatabaseFunctions.UserInfoUpdate(txtEmail.Text, chkEmailNotification.Checked, ApplicationVariables.CurrentUser.UserID,
                                                           userinfo.UserInfoID, txtFirstName.Text, txtLastName.Text, chkDesktopAlert.Checked,
                                                           CDbl(txtDesktopAlertLooptime.Text)) Then
                    SetTextResult("Saved Failed", Color.Red)
                Else
                    SetTextResult("Saved", Color.Green)
                End If
            End If
        Else
            result = False
        End If

        Return result
    End Function

    Private Sub SetTextResult(ByVal strText As String, ByVal color As Color)
        lblErrorInfo.ForeColor = color
        lblErrorInfo.Text = strText
        ' Places the label 130 pixels short of the group box width, 5 pixels below its bottom
        ' edge; a box 600 wide at Y 10 and 200 high puts it at (470, 215).
        lblErrorInfo.Location = New Point(UltraGroupBox1.Width - 130, UltraGroupBox1.Location.Y + UltraGroupBox1.Height + 5)
    End Sub

    ''' <summary>
    ''' Returns the first record of the current user's collection, or Nothing when the user has
    ''' none, which SaveUserInfo uses to choose insert over update.
    ''' </summary>
    Private Function GetCurrentUserInfo() As UserInfo
        Dim userinfo As UserInfo = Nothing
        Dim user As xUsers = ApplicationVariables.CurrentUser

        Dim userInfoCol As New UserInfoCollection
        userInfoCol.FillByUserID(user.UserID)

        If userInfoCol.Count > 0 Then
            userinfo = userInfoCol(0)
        End If
        Return userinfo
    End Function

    Private Function ValidateInputData() As Boolean
        Dim result As Boolean = True
        Dim strMessage As New System.Text.StringBuilder
        ' Only the length is checked, so a name made of spaces passes.
        If txtFirstName.Text.Length <= 0 Then
            result = False
            strMessage.AppendLine("FirstName is empty")
        End If
        If txtLastName.Text.Length <= 0 Then
            result = False
            strMessage.AppendLine("LastName is empty")
        End If

        If txtEmail.Text.Length <= 0 Then
            result = False
            strMessage.AppendLine("Email is empty")
        Else
            If Not clsUtility.ValidateEmailAddress(txtEmail.Text) Then
                result = False
                strMessage.AppendLine("Email is not valid")
            End If
        End If

        ' CDbl throws on text such as "abc", which the Catch reports; "0" or "-2" parse but fail
        ' the positive check, while "1.5" passes.
        Try
            Dim time As Double = CDbl(txtDesktopAlertLooptime.Text)
            If time <= 0 Then
                result = False
                strMessage.AppendLine("Invalid desktop alert time")
            End If
        Catch
            result = False
            strMessage.AppendLine("Invalid desktop alert time")
        End Try

        ' All failures are gathered first, so one message box lists every problem at once.
        If result = False Then
            MsgBox(strMessage.ToString, MsgBoxStyle.Exclamation, "Invalid Data")
        End If
        Return result
    End Function

    Private Sub frmUserGeneralInfoView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Only resizes before loading completes, such as the maximize at load, re-read the stored
        ' values into the fields; later resizes keep unsaved typing.
        If Not blnLoaded Then
            InitFormData()
        End If
    End Sub
End Class

' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.Misc: button, label and group box on the plain
' WinForms controls, and the desktop alert as a small pop-up window.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraLabel
        Inherits Label

        Private ReadOnly _appearance As AppearanceLink

        Public Sub New()
            _appearance = New AppearanceLink(Me)
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(ByVal value As Appearance)
                _appearance.Value = value
            End Set
        End Property
    End Class

    ''' <summary>Space between the group box's border and its contents (stored).</summary>
    Public Class GroupBoxContentPadding
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly _appearance As AppearanceLink

        Public Sub New()
            _appearance = New AppearanceLink(Me)
            ContentPadding = New GroupBoxContentPadding
        End Sub

        ''' <summary>
        ''' The padding is only stored. Nothing in this stub lays out the child controls by it,
        ''' whereas the library's group box insets its contents by these values.
        ''' </summary>
        Public ReadOnly Property ContentPadding As GroupBoxContentPadding

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(ByVal value As Appearance)
                _appearance.Value = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraDesktopAlertButton
        Public Property Key As String
        Public Property ToolTipText As String
        Public Property Appearance As Appearance
    End Class

    Public Class UltraDesktopAlertButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraDesktopAlertButton)

        Public Sub AddRange(ByVal buttons As UltraDesktopAlertButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class AlertButtonClickedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal button As UltraDesktopAlertButton, ByVal windowInfo As UltraDesktopAlertWindowInfo)
            Me.Button = button
            Me.WindowInfo = windowInfo
        End Sub

        Public ReadOnly Property Button As UltraDesktopAlertButton
        Public ReadOnly Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class

    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal windowInfo As UltraDesktopAlertWindowInfo)
            Me.WindowInfo = windowInfo
        End Sub

        Public ReadOnly Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class

    Public Class DropDownButtonClickedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal buttonScreenRect As Rectangle, ByVal windowInfo As UltraDesktopAlertWindowInfo)
            Me.ButtonScreenRect = buttonScreenRect
            Me.WindowInfo = windowInfo
        End Sub

        ''' <summary>The drop-down button's bounds in screen coordinates.</summary>
        Public ReadOnly Property ButtonScreenRect As Rectangle
        Public ReadOnly Property WindowInfo As UltraDesktopAlertWindowInfo
    End Class

    ''' <summary>One shown alert; Close may be called more than once.</summary>
    Public Class UltraDesktopAlertWindowInfo
        Friend Sub New(ByVal window As System.Windows.Forms.Form)
            DesktopAlertWindow = window
        End Sub

        Public ReadOnly Property DesktopAlertWindow As System.Windows.Forms.Form

        Public Sub Close()
            If Not DesktopAlertWindow.IsDisposed Then DesktopAlertWindow.Close()
        End Sub
    End Class

    ''' <summary>
    ''' Shows alerts as small borderless windows at the bottom right of the screen, with the text as
    ''' a link, the alert buttons, a drop-down button and a close button; closes them after AutoCloseDelay.
    ''' </summary>
    Public Class UltraDesktopAlert
        Inherits Component
        Implements ISupportInitialize

        Public Event DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As DesktopAlertLinkClickedEventArgs)
        Public Event AlertButtonClicked(ByVal sender As Object, ByVal e As AlertButtonClickedEventArgs)
        Public Event DropDownButtonClicked(ByVal sender As Object, ByVal e As DropDownButtonClickedEventArgs)

        Public Sub New()
            AlertButtons = New UltraDesktopAlertButtonsCollection
            AutoClose = DefaultableBoolean.True
            AutoCloseDelay = 5000
            ButtonImageSize = New Size(16, 16)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property AlertButtons As UltraDesktopAlertButtonsCollection
        ''' <summary>
        ''' AllowMove is stored but Show never reads it, so the alert window can't be dragged here,
        ''' unlike the library, where a true value lets the user move the alert.
        ''' </summary>
        Public Property AllowMove As DefaultableBoolean
        Public Property AutoClose As DefaultableBoolean
        ''' <summary>Milliseconds before the alert closes itself.</summary>
        Public Property AutoCloseDelay As Integer
        Public Property ButtonImageSize As Size
        ''' <summary>
        ''' ButtonStyle is stored but never read. Show always builds plain WinForms buttons, while
        ''' the library draws the alert buttons in this style.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property DropDownButtonVisible As DefaultableBoolean

        Public Function Show(ByVal caption As String, ByVal text As String) As UltraDesktopAlertWindowInfo
            Dim window As New AlertWindow
            Dim info As New UltraDesktopAlertWindowInfo(window)
            window.Controls.Add(New Label With {.Text = caption, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Location = New Point(8, 6), .AutoSize = True})
            Dim link As New LinkLabel With {.Text = text, .Location = New Point(8, 32), .Size = New Size(230, 36)}
            AddHandler link.LinkClicked, Sub() RaiseEvent DesktopAlertLinkClicked(Me, New DesktopAlertLinkClickedEventArgs(info))
            window.Controls.Add(link)
            Dim x = 8
            For Each b In AlertButtons
                Dim alertButton = b
                Dim btn As New Button With {.Location = New Point(x, 72), .Size = New Size(ButtonImageSize.Width + 8, ButtonImageSize.Height + 8)}
                If b.Appearance IsNot Nothing AndAlso b.Appearance.ImageValue IsNot Nothing Then
                    btn.Image = New Bitmap(b.Appearance.ImageValue, ButtonImageSize)
                Else
                    btn.Text = b.Key
                    btn.AutoSize = True
                End If
                window.Tips.SetToolTip(btn, b.ToolTipText)
                AddHandler btn.Click, Sub() RaiseEvent AlertButtonClicked(Me, New AlertButtonClickedEventArgs(alertButton, info))
                window.Controls.Add(btn)
                x += btn.Width + 4
            Next
            If DropDownButtonVisible = DefaultableBoolean.True Then
                Dim dropDown As New Button With {.Text = "v", .Location = New Point(window.ClientSize.Width - 56, 4), .Size = New Size(26, 24)}
                AddHandler dropDown.Click, Sub() RaiseEvent DropDownButtonClicked(Me, New DropDownButtonClickedEventArgs(dropDown.RectangleToScreen(dropDown.ClientRectangle), info))
                window.Controls.Add(dropDown)
            End If
            Dim closeButton As New Button With {.Text = "X", .Location = New Point(window.ClientSize.Width - 30, 4), .Size = New Size(26, 24)}
            AddHandler closeButton.Click, Sub() info.Close()
            window.Controls.Add(closeButton)
            If AutoClose <> DefaultableBoolean.False AndAlso AutoCloseDelay > 0 Then
                Dim timer As New System.Windows.Forms.Timer With {.Interval = AutoCloseDelay}
                AddHandler timer.Tick, Sub()
                                           timer.Dispose()
                                           info.Close()
                                       End Sub
                AddHandler window.FormClosed, Sub() timer.Dispose()
                timer.Start()
            End If
            Dim area = Screen.PrimaryScreen.WorkingArea
            window.Location = New Point(area.Right - window.Width - 8, area.Bottom - window.Height - 8)
            window.Show()
            Return info
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>A small top-most window that does not take the focus.</summary>
        Private Class AlertWindow
            Inherits System.Windows.Forms.Form

            Public ReadOnly Tips As New ToolTip

            Public Sub New()
                FormBorderStyle = FormBorderStyle.None
                ShowInTaskbar = False
                TopMost = True
                StartPosition = FormStartPosition.Manual
                ClientSize = New Size(250, 116)
                BackColor = SystemColors.Info
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                e.Graphics.DrawRectangle(SystemPens.WindowFrame, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            End Sub

            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property

            Protected Overrides Sub Dispose(ByVal disposing As Boolean)
                If disposing Then Tips.Dispose()
                MyBase.Dispose(disposing)
            End Sub
        End Class
    End Class

End Namespace

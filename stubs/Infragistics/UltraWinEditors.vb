' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.UltraWinEditors: text, check, date and picture
' editors on the plain WinForms controls.
Imports System.ComponentModel
Imports System.Globalization
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly _appearance As AppearanceLink

        ''' <summary>Raised when the editor gets the focus.</summary>
        Public Event AfterEnterEditMode As EventHandler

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

        ''' <summary>The text; a value set is shown as its text.</summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString)
            End Set
        End Property

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            RaiseEvent AfterEnterEditMode(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public Property BorderShadowColor As Color
    End Class

    ''' <summary>
    ''' A date picker whose Value is an Object: a Date, or a date string read with FormatProvider
    ''' (day first for en-AU); it always gives back a Date.
    ''' </summary>
    Public Class UltraDateTimeEditor
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _formatString As String
        Private _maskInput As String

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            ApplyFormat()
        End Sub

        Public Property FormatProvider As IFormatProvider

        Public Property FormatString As String
            Get
                Return _formatString
            End Get
            Set(ByVal value As String)
                _formatString = value
                ApplyFormat()
            End Set
        End Property

        ''' <summary>"{date} {time}" shows the time as well.</summary>
        Public Property MaskInput As String
            Get
                Return _maskInput
            End Get
            Set(ByVal value As String)
                ' Only whether the mask contains "{time}" matters here, through ApplyFormat, which
                ' then adds the short time pattern. Every other mask token is ignored in this
                ' stub, unlike the real editor, where MaskInput governs what can be typed.
                _maskInput = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property Value As Object
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    ' Nothing or DBNull puts the current date and time in this stub, so the getter
                    ' never gives back Nothing. The real editor can hold a null value and return
                    ' it.
                    MyBase.Value = Date.Now
                ElseIf TypeOf value Is Date Then
                    MyBase.Value = CType(value, Date)
                Else
                    Dim provider = If(FormatProvider, CultureInfo.CurrentCulture)
                    Dim parsed As Date
                    If Not Date.TryParse(value.ToString, provider, DateTimeStyles.AllowWhiteSpaces, parsed) Then parsed = Date.Parse(value.ToString)
                    MyBase.Value = parsed
                End If
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                MyBase.Value = value
            End Set
        End Property

        Private Sub ApplyFormat()
            If Not String.IsNullOrEmpty(_formatString) Then
                CustomFormat = _formatString
            Else
                Dim info = DateTimeFormatInfo.GetInstance(If(FormatProvider, CultureInfo.CurrentCulture))
                CustomFormat = info.ShortDatePattern & If(If(_maskInput, "").Contains("{time}"), " " & info.ShortTimePattern, "")
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyFormat()
        End Sub
    End Class

End Namespace

' Stand-in for the NetAdvantage controls, namespace Infragistics.Win: the Appearance style bag and the shared enums.
' Written from how the program's forms use them; see also the other files in this folder.

Namespace Infragistics.Win

    ''' <summary>
    ''' Imitates the style bag and enums the forms use. Appearance raises Changed only when its back
    ''' colour, fore colour, image or horizontal text alignment is set, and its other properties are
    ''' stored without being applied. AppearanceLink creates an empty Appearance on first read,
    ''' moves its Changed handler to each newly assigned one, and reapplies it to the control after
    ''' each change. ApplyTo copies only non-empty colours. On a Label it also sets the image and
    ''' maps left, right or center, in any case, to a middle-row alignment, keeping the current
    ''' alignment for any other text. On a button it sets only the image. AppearancesCollection.Add
    ''' returns the new item's index.
    ''' </summary>
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        NotSet = 2
        Dotted = 3
        Dashed = 4
        Solid = 5
        Inset = 6
        Raised = 7
        InsetSoft = 8
        RaisedSoft = 9
        Etched = 10
        Rounded1 = 11
        Rounded1Etched = 12
        Rounded3 = 13
        Rounded4 = 14
        RoundedSoft = 15
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
        Elliptical = 4
        ForwardDiagonal = 5
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element = 1
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        EllipsisCharacter = 1
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard = 1
        XPThemed = 2
        WindowsXPCommand = 3
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
    End Enum

    Public Enum AutoCompleteMode
        [Default] = 0
        None = 1
        Suggest = 2
        Append = 3
        SuggestAppend = 4
    End Enum

    ''' <summary>
    ''' A bag of style settings. Controls that hold one apply the parts WinForms has (colours, image,
    ''' text alignment), again whenever it changes.
    ''' </summary>
    Public Class Appearance
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _image As Object
        Private _textHAlign As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal key As Integer)
            Me.Key = key
        End Sub

        Public Property Key As Integer
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BorderColor3DBase As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming

        ''' <summary>Raised when a setting that controls apply changes.</summary>
        Friend Event Changed As EventHandler

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Image As Object
            Get
                Return _image
            End Get
            Set(ByVal value As Object)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return _textHAlign
            End Get
            Set(ByVal value As String)
                _textHAlign = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The image as a drawable Image, or Nothing.</summary>
        Friend ReadOnly Property ImageValue As Image
            Get
                Return TryCast(_image, Image)
            End Get
        End Property

        ''' <summary>Middle-row ContentAlignment for TextHAlignAsString, or the given default.</summary>
        Friend Function TextAlign(ByVal fallback As ContentAlignment) As ContentAlignment
            Select Case _textHAlign.ToLowerInvariant
                Case "left" : Return ContentAlignment.MiddleLeft
                Case "right" : Return ContentAlignment.MiddleRight
                Case "center" : Return ContentAlignment.MiddleCenter
            End Select
            Return fallback
        End Function

        ''' <summary>Applies colours, image and text alignment to a plain control.</summary>
        Friend Sub ApplyTo(ByVal ctl As Control)
            If Not _backColor.IsEmpty Then ctl.BackColor = _backColor
            If Not _foreColor.IsEmpty Then ctl.ForeColor = _foreColor
            Dim lbl = TryCast(ctl, Label)
            If lbl IsNot Nothing Then
                If ImageValue IsNot Nothing Then lbl.Image = ImageValue
                lbl.TextAlign = TextAlign(lbl.TextAlign)
            End If
            Dim btn = TryCast(ctl, ButtonBase)
            If btn IsNot Nothing AndAlso ImageValue IsNot Nothing Then btn.Image = ImageValue
        End Sub

        ''' <summary>Applies colours and alignment to a grid cell style.</summary>
        Friend Sub ApplyTo(ByVal style As DataGridViewCellStyle, ByVal selection As Boolean)
            If selection Then
                If Not _backColor.IsEmpty Then style.SelectionBackColor = _backColor
                If Not _foreColor.IsEmpty Then style.SelectionForeColor = _foreColor
            Else
                If Not _backColor.IsEmpty Then style.BackColor = _backColor
                If Not _foreColor.IsEmpty Then style.ForeColor = _foreColor
                Select Case _textHAlign.ToLowerInvariant
                    Case "left" : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Case "right" : style.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case "center" : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                End Select
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds a control's Appearance: never Nothing when read, and applied to the control on
    ''' assignment and on every later change.
    ''' </summary>
    Friend Class AppearanceLink
        Private ReadOnly _owner As Control
        Private _value As Appearance

        Public Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Value As Appearance
            Get
                If _value Is Nothing Then Me.Value = New Appearance
                Return _value
            End Get
            Set(ByVal v As Appearance)
                If _value IsNot Nothing Then RemoveHandler _value.Changed, AddressOf OnChanged
                _value = v
                If _value IsNot Nothing Then
                    AddHandler _value.Changed, AddressOf OnChanged
                    _value.ApplyTo(_owner)
                End If
            End Set
        End Property

        Private Sub OnChanged(ByVal sender As Object, ByVal e As EventArgs)
            _value.ApplyTo(_owner)
        End Sub
    End Class

    Public Class AppearancesCollection
        Inherits Collections.ObjectModel.Collection(Of Appearance)

        Public Shadows Function Add(ByVal appearance As Appearance) As Integer
            MyBase.Add(appearance)
            Return Count - 1
        End Function
    End Class

End Namespace

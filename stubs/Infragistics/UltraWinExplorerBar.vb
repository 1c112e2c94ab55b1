' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.UltraWinExplorerBar: a panel of group headers
' and clickable items, found by key, raising ItemClick.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum UltraExplorerBarStyle
        ExplorerBar = 0
        Listbar = 1
        OutlookNavigationPane = 2
        Toolbox = 3
        VisualStudio2005Toolbox = 4
    End Enum

    Public Enum GroupStyle
        [Default] = 0
        LargeImages = 1
        LargeImagesWithText = 2
        LargeImagesWithTextBelow = 3
        SmallImagesWithText = 4
        OutlookGroup = 5
        Toolbar = 6
        ControlContainer = 7
    End Enum

    Public Enum ItemStyle
        [Default] = 0
        Button = 1
        Label = 2
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs

        Public Sub New(ByVal item As UltraExplorerBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class

    ''' <summary>Groups or items, by index or by their current Key.</summary>
    Public Class ExplorerBarKeyedCollection(Of T)
        Implements IEnumerable

        ''' <summary>
        ''' Only adding is offered: there is no Remove, Clear or Insert as on the real collections,
        ''' so a group or item stays once added and can only be hidden with Visible.
        ''' </summary>
        Private ReadOnly _list As New List(Of T)
        Private ReadOnly _keyOf As Func(Of T, String)
        Private ReadOnly _added As Action(Of T)

        Friend Sub New(ByVal keyOf As Func(Of T, String), ByVal added As Action(Of T))
            _keyOf = keyOf
            _added = added
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As T
            Get
                For Each x In _list
                    If _keyOf(x) = key Then Return x
                Next
                Throw New ArgumentException("Key not found: " & key, "key")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function Add(ByVal value As T) As T
            _list.Add(value)
            _added(value)
            Return value
        End Function

        Public Sub AddRange(ByVal values As T())
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Friend Function ToList() As List(Of T)
            Return New List(Of T)(_list)
        End Function
    End Class

    Public Class AppearancesHolder
        Public Property Appearance As Appearance
        Public Property ActiveAppearance As Appearance
    End Class

    Public Class UltraExplorerBarItemSettings
        Public Sub New()
            AppearancesLarge = New AppearancesHolder
            AppearancesSmall = New AppearancesHolder
        End Sub

        Public ReadOnly Property AppearancesLarge As AppearancesHolder
        Public ReadOnly Property AppearancesSmall As AppearancesHolder
        Public Property ShowToolTips As DefaultableBoolean
        Public Property Style As ItemStyle
        Public Property UseDefaultImage As DefaultableBoolean
    End Class

    Public Class UltraExplorerBarGroupSettings
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItem
        Private _text As String = ""
        Private _visible As Boolean = True

        Public Sub New()
            Settings = New UltraExplorerBarItemSettings
        End Sub

        Public Property Key As String
        Public Property ToolTipText As String
        Public ReadOnly Property Settings As UltraExplorerBarItemSettings

        ''' <summary>The group whose Items hold this item.</summary>
        Public Property Group As UltraExplorerBarGroup
            Get
                Return _group
            End Get
            Friend Set(ByVal value As UltraExplorerBarGroup)
                _group = value
            End Set
        End Property
        Private _group As UltraExplorerBarGroup

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>The item's image: its own appearance, else the group's item settings.</summary>
        Friend Function Image(ByVal large As Boolean) As Image
            Dim holders = {If(large, Settings.AppearancesLarge, Settings.AppearancesSmall), If(large, Settings.AppearancesSmall, Settings.AppearancesLarge)}
            If _group IsNot Nothing Then holders = holders.Concat({If(large, _group.ItemSettings.AppearancesLarge, _group.ItemSettings.AppearancesSmall)}).ToArray()
            For Each h In holders
                If h.Appearance IsNot Nothing AndAlso h.Appearance.ImageValue IsNot Nothing Then Return h.Appearance.ImageValue
            Next
            Return Nothing
        End Function

        Private Sub Changed()
            If _group IsNot Nothing Then _group.Changed()
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Sub New()
            ItemSettings = New UltraExplorerBarItemSettings
            Items = New ExplorerBarKeyedCollection(Of UltraExplorerBarItem)(Function(i) i.Key, Sub(i)
                                                                                                 i.Group = Me
                                                                                                 Changed()
                                                                                             End Sub)
        End Sub

        Public Property Key As String
        Public ReadOnly Property Items As ExplorerBarKeyedCollection(Of UltraExplorerBarItem)
        Public ReadOnly Property ItemSettings As UltraExplorerBarItemSettings

        Public Property ExplorerBar As UltraExplorerBar
            Get
                Return _bar
            End Get
            Friend Set(ByVal value As UltraExplorerBar)
                _bar = value
            End Set
        End Property
        Private _bar As UltraExplorerBar

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>A disabled group's items raise no ItemClick.</summary>
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return _bar IsNot Nothing AndAlso _bar.SelectedGroup Is Me
            End Get
            Set(ByVal value As Boolean)
                If _bar Is Nothing Then Return
                If value Then
                    _bar.SelectedGroup = Me
                ElseIf _bar.SelectedGroup Is Me Then
                    _bar.SelectedGroup = Nothing
                End If
            End Set
        End Property

        Friend Sub Changed()
            If _bar IsNot Nothing Then _bar.Rebuild()
        End Sub
    End Class

    ''' <summary>
    ''' Group headers with their items below; in Listbar style only the selected group's items show.
    ''' A click on an item of an enabled group raises ItemClick.
    ''' </summary>
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private _selectedGroup As UltraExplorerBarGroup
        Private _style As UltraExplorerBarStyle
        Private _initializing As Boolean
        Private ReadOnly _tips As New ToolTip

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)

        Public Sub New()
            Groups = New ExplorerBarKeyedCollection(Of UltraExplorerBarGroup)(Function(g) g.Key, Sub(g)
                                                                                                   g.ExplorerBar = Me
                                                                                                   Rebuild()
                                                                                               End Sub)
            GroupSettings = New UltraExplorerBarGroupSettings
            ImageSizeLarge = New Size(32, 32)
            ImageSizeSmall = New Size(16, 16)
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        Public ReadOnly Property Groups As ExplorerBarKeyedCollection(Of UltraExplorerBarGroup)
        Public ReadOnly Property GroupSettings As UltraExplorerBarGroupSettings
        Public Property ImageSizeLarge As Size
        Public Property ImageSizeSmall As Size
        ''' <summary>
        ''' Stored only; nothing here reads it, while the real control switches its theme drawing by
        ''' it.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean

        Public Property Style As UltraExplorerBarStyle
            Get
                Return _style
            End Get
            Set(ByVal value As UltraExplorerBarStyle)
                ' Only Listbar changes the layout in this stub, by showing the items of one group.
                ' Every other style is laid out the same way, as headers with items below, whereas
                ' the real control draws each style in its own way.
                _style = value
                Rebuild()
            End Set
        End Property

        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                Return _selectedGroup
            End Get
            Set(ByVal value As UltraExplorerBarGroup)
                _selectedGroup = value
                Rebuild()
            End Set
        End Property

        ''' <summary>Makes the header and item buttons anew.</summary>
        Friend Sub Rebuild()
            If _initializing Then Return
            Dim old = Controls.Cast(Of Control).ToList()
            Dim focused = old.FirstOrDefault(Function(c) c.Focused)
            SuspendLayout()
            Dim visibleGroups = Groups.ToList().Where(Function(g) g.Visible).ToList()
            Dim shown = _selectedGroup
            If shown Is Nothing OrElse Not shown.Visible Then shown = visibleGroups.FirstOrDefault()
            Dim large = GroupSettings.Style <> GroupStyle.SmallImagesWithText
            Dim imageSize = If(large, ImageSizeLarge, ImageSizeSmall)
            Dim width = ClientSize.Width
            Dim y = 0
            For Each g In visibleGroups
                Dim group = g
                Dim header As New Button With {.Text = g.Text, .Enabled = g.Enabled, .FlatStyle = FlatStyle.Flat, .BackColor = SystemColors.ControlDark,
                    .ForeColor = SystemColors.ControlLightLight, .Font = New Font(Font, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft,
                    .Bounds = New Rectangle(0, y, width, 26), .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
                ' A header click only sets SelectedGroup, which changes nothing shown outside
                ' Listbar style. The real explorer-bar style expands or collapses the group
                ' instead.
                AddHandler header.Click, Sub() SelectedGroup = group
                Controls.Add(header)
                y += header.Height
                If _style = UltraExplorerBarStyle.Listbar AndAlso g IsNot shown Then Continue For
                For Each i As UltraExplorerBarItem In g.Items
                    If Not i.Visible Then Continue For
                    Dim item = i
                    Dim img = i.Image(large)
                    Dim btn As New Button With {.Text = i.Text, .Enabled = g.Enabled, .FlatStyle = FlatStyle.Flat,
                        .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
                    btn.FlatAppearance.BorderSize = 0
                    Dim height = 26
                    If img IsNot Nothing Then
                        btn.Image = New Bitmap(img, imageSize)
                        If GroupSettings.Style = GroupStyle.LargeImagesWithTextBelow OrElse _style = UltraExplorerBarStyle.Listbar Then
                            btn.TextImageRelation = TextImageRelation.ImageAboveText
                            height = imageSize.Height + 26
                        Else
                            btn.TextImageRelation = TextImageRelation.ImageBeforeText
                            btn.TextAlign = ContentAlignment.MiddleLeft
                            btn.ImageAlign = ContentAlignment.MiddleLeft
                            height = Math.Max(26, imageSize.Height + 6)
                        End If
                    Else
                        btn.TextAlign = ContentAlignment.MiddleLeft
                    End If
                    btn.Bounds = New Rectangle(0, y, width, height)
                    ' The tip is set whenever the item has tip text; Settings.ShowToolTips is not
                    ' consulted here, as it is on the real control.
                    If Not String.IsNullOrEmpty(i.ToolTipText) Then _tips.SetToolTip(btn, i.ToolTipText)
                    AddHandler btn.Click, Sub() If item.Group IsNot Nothing AndAlso item.Group.Enabled Then RaiseEvent ItemClick(Me, New ItemEventArgs(item))
                    Controls.Add(btn)
                    y += height
                Next
            Next
            ' The focus passes to the new button of that text before the old ones go, so that no
            ' other control of the form gets it (and raises its Enter); not when it is moving to a
            ' control outside the bar, whose Enter selected a group.
            Dim active As Control = FindForm()
            Do While TypeOf active Is ContainerControl AndAlso DirectCast(active, ContainerControl).ActiveControl IsNot Nothing
                active = DirectCast(active, ContainerControl).ActiveControl
            Loop
            If focused IsNot Nothing AndAlso (active Is Nothing OrElse Contains(active)) Then
                Dim same = Controls.Cast(Of Control).Except(old).FirstOrDefault(Function(c) c.Text = focused.Text AndAlso c.Enabled)
                If same IsNot Nothing Then same.Focus()
            End If
            For Each c In old
                Controls.Remove(c)
                c.Dispose()
            Next
            ResumeLayout()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _tips.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

End Namespace

' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.UltraWinTabControl: a panel with a row of tab
' buttons that shows one page at a time.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabControl

    ''' <summary>
    ''' Imitates a tab control whose tab collection, tab Text and Visible setters, and SelectedTab
    ''' setter all call Rebuild. Rebuild disposes and recreates one flat button per visible tab in a
    ''' 22-pixel header and bolds the selected one. It shows the selected tab's page below the
    ''' header and hides the pages of the other tabs. A selected tab that is hidden or no longer in
    ''' the collection is replaced by the first visible tab. Between BeginInit and EndInit no
    ''' rebuilding happens, and EndInit rebuilds once.
    ''' </summary>
    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private _visible As Boolean = True
        Private _text As String = ""

        Public Property Key As String
        Public Property TabPage As UltraTabPageControl

        Public Property TabControl As UltraTabControl
            Get
                Return _tabControl
            End Get
            Friend Set(ByVal value As UltraTabControl)
                _tabControl = value
            End Set
        End Property
        Private _tabControl As UltraTabControl

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If _tabControl IsNot Nothing Then _tabControl.Rebuild()
            End Set
        End Property

        ''' <summary>A hidden tab has no button; if it was selected, another tab is.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If _tabControl IsNot Nothing Then _tabControl.Rebuild()
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)

        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal tabs As UltraTab())
            For Each t In tabs
                Add(t)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            MyBase.InsertItem(index, item)
            item.TabControl = _owner
            _owner.Rebuild()
        End Sub
    End Class

    ''' <summary>Tab buttons along the top; the selected tab's page fills the rest.</summary>
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 22
        Private ReadOnly _header As New FlowLayoutPanel With {.Height = HeaderHeight, .WrapContents = False}
        Private _selectedTab As UltraTab
        Private _initializing As Boolean

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            Controls.Add(_header)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage

        Public Property SelectedTab As UltraTab
            Get
                Return _selectedTab
            End Get
            Set(ByVal value As UltraTab)
                _selectedTab = value
                Rebuild()
            End Set
        End Property

        ''' <summary>Makes the tab buttons and shows the selected tab's page.</summary>
        Friend Sub Rebuild()
            If _initializing Then Return
            If _selectedTab Is Nothing OrElse Not _selectedTab.Visible OrElse Not Tabs.Contains(_selectedTab) Then
                _selectedTab = Tabs.FirstOrDefault(Function(t) t.Visible)
            End If
            Dim old = _header.Controls.Cast(Of Control).ToList()
            _header.Controls.Clear()
            For Each c In old
                c.Dispose()
            Next
            _header.Bounds = New Rectangle(0, 0, ClientSize.Width, HeaderHeight)
            _header.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
            For Each t In Tabs
                If Not t.Visible Then Continue For
                Dim tab = t
                Dim btn As New Button With {.Text = t.Text, .AutoSize = True, .Height = HeaderHeight, .Margin = New Padding(0), .FlatStyle = FlatStyle.Flat}
                If t Is _selectedTab Then
                    btn.BackColor = SystemColors.Window
                    btn.Font = New Font(Font, FontStyle.Bold)
                End If
                AddHandler btn.Click, Sub() SelectedTab = tab
                _header.Controls.Add(btn)
            Next
            If SharedControlsPage IsNot Nothing Then SharedControlsPage.Visible = False
            For Each t In Tabs
                If t.TabPage Is Nothing Then Continue For
                If t Is _selectedTab Then
                    If t.TabPage.Parent IsNot Me Then Controls.Add(t.TabPage)
                    t.TabPage.Bounds = New Rectangle(1, HeaderHeight + 1, ClientSize.Width - 2, ClientSize.Height - HeaderHeight - 2)
                    t.TabPage.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
                    t.TabPage.Visible = True
                    t.TabPage.BringToFront()
                Else
                    t.TabPage.Visible = False
                End If
            Next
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

' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.UltraWinToolbars: a manager of keyed tools whose
' pop-up menu tool shows as a context menu and raises the manager's ToolClick.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    ''' <summary>
    ''' Imitates a toolbars manager of keyed tools, where tools added to the manager's collection
    ''' get a reference back to the manager. A pop-up menu's AddToolRange needs the pop-up to be in
    ''' the manager's Tools already. It looks up each key there, throwing ArgumentException for an
    ''' absent key, and adds a copy that shares the original's SharedProps but has fresh
    ''' InstanceProps. ShowPopup builds a new ContextMenuStrip from those items, with a separator
    ''' before each tool marked first in its group except the first one. Clicking an item raises the
    ''' manager's ToolClick for that tool.
    ''' </summary>
    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Class SharedProps
        Public Property Caption As String
    End Class

    Public Class InstanceProps
        ''' <summary>A separator goes before this tool in a menu.</summary>
        Public Property IsFirstInGroup As Boolean
    End Class

    Public MustInherit Class ToolBase
        Protected Sub New(ByVal key As String)
            Me.Key = key
            SharedProps = New SharedProps With {.Caption = key}
            InstanceProps = New InstanceProps
        End Sub

        Public ReadOnly Property Key As String
        ''' <summary>Settings shared by every instance of the tool.</summary>
        Public ReadOnly Property SharedProps As SharedProps
        Public ReadOnly Property InstanceProps As InstanceProps
        Friend Manager As UltraToolbarsManager

        ''' <summary>Another instance of this tool, sharing its SharedProps.</summary>
        Friend Function NewInstance() As ToolBase
            Dim copy = DirectCast(MemberwiseClone(), ToolBase)
            copy._InstanceProps = New InstanceProps
            Return copy
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase

        Private _menu As ContextMenuStrip

        Public Sub New(ByVal key As String)
            MyBase.New(key)
            Tools = New ToolsCollection(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection

        ''' <summary>Shows the tools as a context menu at a screen point; a choice raises the manager's ToolClick.</summary>
        Public Sub ShowPopup(ByVal location As Point, ByVal owner As Control)
            If _menu IsNot Nothing Then _menu.Dispose()
            _menu = New ContextMenuStrip
            For Each t As ToolBase In Tools
                If t.InstanceProps.IsFirstInGroup AndAlso _menu.Items.Count > 0 Then _menu.Items.Add(New ToolStripSeparator)
                Dim tool = t
                _menu.Items.Add(t.SharedProps.Caption, Nothing, Sub() If Manager IsNot Nothing Then Manager.OnToolClick(tool))
            Next
            _menu.Show(location)
        End Sub
    End Class

    Public Class ToolsCollection
        Implements IEnumerable

        Private ReadOnly _tools As New List(Of ToolBase)
        Private ReadOnly _manager As UltraToolbarsManager
        Private ReadOnly _popup As PopupMenuTool

        Friend Sub New(ByVal manager As UltraToolbarsManager)
            _manager = manager
        End Sub

        Friend Sub New(ByVal popup As PopupMenuTool)
            _popup = popup
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As ToolBase
            Get
                Dim t = _tools.FirstOrDefault(Function(x) x.Key = key)
                If t Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return t
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ToolBase
            Get
                Return _tools(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _tools.Count
            End Get
        End Property

        Public Function Add(ByVal tool As ToolBase) As ToolBase
            If _manager IsNot Nothing Then tool.Manager = _manager
            _tools.Add(tool)
            Return tool
        End Function

        Public Sub AddRange(ByVal tools As ToolBase())
            For Each t In tools
                Add(t)
            Next
        End Sub

        ''' <summary>Adds instances of the manager's tools with these keys (a pop-up menu's items).</summary>
        Public Sub AddToolRange(ByVal keys As String())
            Dim manager = _popup.Manager
            For Each key In keys
                Dim instance = manager.Tools(key).NewInstance()
                instance.Manager = manager
                _tools.Add(instance)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _tools.GetEnumerator()
        End Function
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As ToolBase
    End Class

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Public Event ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs)

        Public Sub New()
            Tools = New ToolsCollection(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type

        Friend Sub OnToolClick(ByVal tool As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An empty strip where docked toolbars would go (no toolbars are used).</summary>
    Public Class UltraToolbarsDockArea
        Inherits Control

        Public Property DockedPosition As DockedPosition
        Public Property ToolbarsManager As UltraToolbarsManager
    End Class

End Namespace

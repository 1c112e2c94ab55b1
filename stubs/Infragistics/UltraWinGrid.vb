' Stand-in for the NetAdvantage controls, namespace Infragistics.Win.UltraWinGrid: UltraGrid (on a DataGridView) and
' UltraCombo (on a ComboBox), bound to a DataSet, DataTable or list of objects, with the layout members the forms use.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum

    Public Enum AllowAddNew
        [Default] = 0
        No = 1
        Yes = 2
    End Enum

    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
    End Enum

    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
    End Enum

    Public Enum RowSelectorHeaderStyle
        [Default] = 0
        None = 1
        ExtendFirstColumn = 2
        SeparateElement = 3
        ColumnChooserButton = 4
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem = 0
        ScrollToFill = 1
        Scroll = 2
    End Enum

    Public Enum ScrollStyle
        [Default] = 0
        Immediate = 1
        Deferred = 2
    End Enum

    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal = 1
        OutlookGroupBy = 2
    End Enum

    Public Enum FixedRowIndicator
        [Default] = 0
        None = 1
        Button = 2
    End Enum

    Public Enum ColumnStyle
        [Default] = 0
        Edit = 1
        CheckBox = 2
    End Enum

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs

        Public Sub New(ByVal row As UltraGridRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As UltraGridRow
    End Class

    ''' <summary>What a grid or combo is told when its layout or data changes.</summary>
    Friend Interface IGridHost
        ''' <summary>Columns were added or changed type: the display is rebuilt.</summary>
        Sub OnColumnsChanged()
        ''' <summary>A column's caption, width, visibility or format changed, or an appearance.</summary>
        Sub OnColumnChanged(ByVal column As UltraGridColumn)
        Sub OnRowChanged(ByVal row As UltraGridRow)
    End Interface

    ''' <summary>The grid's DisplayLayout: band 0 with its columns, the rows and the stored style settings.</summary>
    Public Class UltraGridLayout
        Private _appearance As Appearance
        Private _autoFitStyle As AutoFitStyle

        Friend ReadOnly Host As IGridHost
        Friend ReadOnly Rows As RowsCollection

        Friend Sub New(ByVal host As IGridHost)
            Me.Host = host
            Bands = New BandsCollection(Me)
            Rows = New RowsCollection
            Override = New UltraGridOverride(Me)
            GroupByBox = New GroupByBox
            Appearances = New AppearancesCollection
        End Sub

        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property GroupByBox As GroupByBox
        Public ReadOnly Property Appearances As AppearancesCollection
        ''' <summary>
        ''' BorderStyle, CaptionVisible, the scroll-region counts, ScrollBounds, ScrollStyle and
        ''' ViewStyleBand are stored only. No caption bar, border, split region or OutlookGroupBy
        ''' box appears in this stub, unlike on the real grid.
        ''' </summary>
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then Track(_appearance, New Appearance)
                Return _appearance
            End Get
            Set(ByVal value As Appearance)
                Track(_appearance, value)
            End Set
        End Property

        ''' <summary>ResizeAllColumns makes the column widths proportions of the grid's width.</summary>
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFitStyle
            End Get
            Set(ByVal value As AutoFitStyle)
                _autoFitStyle = value
                Host.OnColumnChanged(Nothing)
            End Set
        End Property

        ''' <summary>Swaps the change handler from the old appearance to the new one.</summary>
        Friend Sub Track(ByRef field As Appearance, ByVal newValue As Appearance)
            If field IsNot Nothing Then RemoveHandler field.Changed, AddressOf AppearanceChanged
            field = newValue
            If newValue IsNot Nothing Then AddHandler newValue.Changed, AddressOf AppearanceChanged
            Host.OnColumnChanged(Nothing)
        End Sub

        Private Sub AppearanceChanged(ByVal sender As Object, ByVal e As EventArgs)
            Host.OnColumnChanged(Nothing)
        End Sub

        ''' <summary>
        ''' Binds band 0 to a DataSet (its first table), a DataTable or a list. The columns are kept
        ''' (with any unbound ones) when the new source has the same fields.
        ''' </summary>
        Friend Sub Bind(ByVal dataSource As Object)
            Dim list As IList = ResolveList(dataSource)
            Dim props As List(Of PropertyDescriptor) = Nothing
            If list IsNot Nothing Then
                props = ListBindingHelper.GetListItemProperties(list).Cast(Of PropertyDescriptor).ToList()
                ' A table's relations would be child bands: only its columns are kept.
                Dim view = TryCast(list, DataView)
                If view IsNot Nothing Then props = props.Where(Function(p) view.Table.Columns.Contains(p.Name)).ToList()
            End If
            Bands(0).Columns.Bind(props)
            Rows.Bind(Me, list)
        End Sub

        Friend Shared Function ResolveList(ByVal dataSource As Object) As IList
            If dataSource Is Nothing Then Return Nothing
            Dim ds = TryCast(dataSource, DataSet)
            If ds IsNot Nothing Then
                If ds.Tables.Count = 0 Then Return Nothing
                dataSource = ds.Tables(0)
            End If
            If TypeOf dataSource Is IListSource Then Return DirectCast(dataSource, IListSource).GetList()
            If TypeOf dataSource Is IList Then Return DirectCast(dataSource, IList)
            If TypeOf dataSource Is IEnumerable Then Return New ArrayList(DirectCast(dataSource, IEnumerable).Cast(Of Object).ToArray())
            Return New Object() {dataSource}
        End Function
    End Class

    ''' <summary>Style settings for all rows and cells; appearances of cells, rows and headers are shown.</summary>
    Public Class UltraGridOverride
        Private ReadOnly _layout As UltraGridLayout
        Private _activeRowAppearance, _cellAppearance, _headerAppearance, _rowAppearance As Appearance
        Private _allowUpdate As DefaultableBoolean
        Private _rowSelectors As DefaultableBoolean

        Friend Sub New(ByVal layout As UltraGridLayout)
            _layout = layout
        End Sub

        ''' <summary>
        ''' From here to RowSelectorHeaderStyle the settings are stored only, and nothing in this
        ''' stub reads them. The display never lets rows be added or deleted, whatever AllowAddNew
        ''' or AllowDelete say, and CellClickAction does not change what a click does, as these do
        ''' on the real grid.
        ''' </summary>
        Public Property ActiveCellAppearance As Appearance
        Public Property CardAreaAppearance As Appearance
        Public Property GroupByRowAppearance As Appearance
        Public Property TemplateAddRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property FixedRowIndicator As FixedRowIndicator
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle

        ''' <summary>[False] makes the bound cells read-only; unbound columns stay editable.</summary>
        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return _allowUpdate
            End Get
            Set(ByVal value As DefaultableBoolean)
                _allowUpdate = value
                _layout.Host.OnColumnChanged(Nothing)
            End Set
        End Property

        Public Property RowSelectors As DefaultableBoolean
            Get
                Return _rowSelectors
            End Get
            Set(ByVal value As DefaultableBoolean)
                _rowSelectors = value
                _layout.Host.OnColumnChanged(Nothing)
            End Set
        End Property

        Public Property ActiveRowAppearance As Appearance
            Get
                Return _activeRowAppearance
            End Get
            Set(ByVal value As Appearance)
                _layout.Track(_activeRowAppearance, value)
            End Set
        End Property

        Public Property CellAppearance As Appearance
            Get
                Return _cellAppearance
            End Get
            Set(ByVal value As Appearance)
                _layout.Track(_cellAppearance, value)
            End Set
        End Property

        Public Property HeaderAppearance As Appearance
            Get
                Return _headerAppearance
            End Get
            Set(ByVal value As Appearance)
                _layout.Track(_headerAppearance, value)
            End Set
        End Property

        Public Property RowAppearance As Appearance
            Get
                Return _rowAppearance
            End Get
            Set(ByVal value As Appearance)
                _layout.Track(_rowAppearance, value)
            End Set
        End Property
    End Class

    Public Class GroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property PromptAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class BandsCollection
        Implements IEnumerable

        Private ReadOnly _bands As New List(Of UltraGridBand)

        Friend Sub New(ByVal layout As UltraGridLayout)
            ' This stub only ever has band 0. The real grid adds a child band for each relation of
            ' the bound source, and the rows show them beneath.
            _bands.Add(New UltraGridBand(layout))
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                Return _bands(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _bands.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _bands.GetEnumerator()
        End Function
    End Class

    Public Class UltraGridBand
        Private _colHeadersVisible As Boolean = True

        Friend ReadOnly Layout As UltraGridLayout

        Friend Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
            Columns = New ColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Columns As ColumnsCollection

        Public Property ColHeadersVisible As Boolean
            Get
                Return _colHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                _colHeadersVisible = value
                Layout.Host.OnColumnChanged(Nothing)
            End Set
        End Property
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable

        Private ReadOnly _columns As New List(Of UltraGridColumn)

        Friend ReadOnly Band As UltraGridBand

        Friend Sub New(ByVal band As UltraGridBand)
            Me.Band = band
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return _columns(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim col = Find(key)
                If col Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return col
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _columns.Count
            End Get
        End Property

        Public Function Exists(ByVal key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function

        ''' <summary>Adds an unbound column (its values live in the rows) at the given position.</summary>
        Public Function Insert(ByVal index As Integer, ByVal key As String) As UltraGridColumn
            Dim col As New UltraGridColumn(Me, key, Nothing)
            _columns.Insert(index, col)
            Band.Layout.Host.OnColumnsChanged()
            Return col
        End Function

        Friend Function IndexOf(ByVal column As UltraGridColumn) As Integer
            Return _columns.IndexOf(column)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _columns.GetEnumerator()
        End Function

        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return _columns.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>A column per field; the existing columns stay when the fields are the same.</summary>
        Friend Sub Bind(ByVal props As List(Of PropertyDescriptor))
            If props Is Nothing Then
                _columns.Clear()
                Return
            End If
            Dim names = props.Select(Function(p) p.Name).ToList()
            Dim boundNames = _columns.Where(Function(c) c.IsBound).Select(Function(c) c.Key).ToList()
            If Not names.SequenceEqual(boundNames) Then
                _columns.Clear()
                For Each p As PropertyDescriptor In props
                    _columns.Add(New UltraGridColumn(Me, p.Name, p))
                Next
            Else
                For Each p As PropertyDescriptor In props
                    Find(p.Name).Descriptor = p
                Next
            End If
        End Sub
    End Class

    Public Class UltraGridColumn
        Private ReadOnly _owner As ColumnsCollection
        Private _hidden As Boolean
        Private _width As Integer = 100
        Private _format As String
        Private _style As ColumnStyle
        Private _dataType As Type

        Friend Descriptor As PropertyDescriptor

        Friend Sub New(ByVal owner As ColumnsCollection, ByVal key As String, ByVal descriptor As PropertyDescriptor)
            _owner = owner
            Me.Key = key
            Me.Descriptor = descriptor
            Header = New UltraGridColumnHeader(Me)
            If descriptor IsNot Nothing Then _dataType = descriptor.PropertyType
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Header As UltraGridColumnHeader

        Public ReadOnly Property Index As Integer
            Get
                Return _owner.IndexOf(Me)
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(ByVal value As Boolean)
                _hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        ''' <summary>A .NET format string for the cell values (dates and numbers).</summary>
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(ByVal value As String)
                _format = value
                Changed()
            End Set
        End Property

        Public Property Style As ColumnStyle
            Get
                Return _style
            End Get
            Set(ByVal value As ColumnStyle)
                _style = value
                _owner.Band.Layout.Host.OnColumnsChanged()
            End Set
        End Property

        Public Property DataType As Type
            Get
                Return _dataType
            End Get
            Set(ByVal value As Type)
                _dataType = value
                _owner.Band.Layout.Host.OnColumnsChanged()
            End Set
        End Property

        Friend ReadOnly Property IsBound As Boolean
            Get
                Return Descriptor IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property IsCheckBox As Boolean
            Get
                Return _style = ColumnStyle.CheckBox OrElse _dataType Is GetType(Boolean)
            End Get
        End Property

        Friend Sub Changed()
            _owner.Band.Layout.Host.OnColumnChanged(Me)
        End Sub

        ''' <summary>Display text of a value: formatted with Format, "" for nulls.</summary>
        Friend Function FormatValue(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(_format) AndAlso TypeOf value Is IFormattable Then
                Return DirectCast(value, IFormattable).ToString(_format, Nothing)
            End If
            Return value.ToString
        End Function
    End Class

    Public Class UltraGridColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption As String

        Friend Sub New(ByVal column As UltraGridColumn)
            _column = column
        End Sub

        ''' <summary>The header text; the column key until set.</summary>
        Public Property Caption As String
            Get
                Return If(_caption, _column.Key)
            End Get
            Set(ByVal value As String)
                _caption = value
                _column.Changed()
            End Set
        End Property
    End Class

    Public Class RowsCollection
        Implements IEnumerable

        Private ReadOnly _rows As New List(Of UltraGridRow)

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return _rows(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        ''' <summary>Rows that are not hidden.</summary>
        Public ReadOnly Property VisibleRowCount As Integer
            Get
                Return _rows.Where(Function(r) Not r.Hidden).Count()
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _rows.GetEnumerator()
        End Function

        Friend Sub Bind(ByVal layout As UltraGridLayout, ByVal list As IList)
            _rows.Clear()
            If list Is Nothing Then Return
            For i = 0 To list.Count - 1
                _rows.Add(New UltraGridRow(layout, list(i), i))
            Next
        End Sub
    End Class

    ''' <summary>A row of band 0; Index is its position in the bound list.</summary>
    Public Class UltraGridRow
        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _index As Integer
        Private _hidden As Boolean

        Friend ReadOnly ListObject As Object
        Friend ReadOnly UnboundValues As New Dictionary(Of UltraGridColumn, Object)
        Friend DisplayRow As DataGridViewRow

        Friend Sub New(ByVal layout As UltraGridLayout, ByVal listObject As Object, ByVal index As Integer)
            _layout = layout
            Me.ListObject = listObject
            _index = index
            Cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection

        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return _layout.Bands(0)
            End Get
        End Property

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(ByVal value As Boolean)
                _hidden = value
                _layout.Host.OnRowChanged(Me)
            End Set
        End Property

        Friend Sub Changed()
            _layout.Host.OnRowChanged(Me)
        End Sub
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(ByVal row As UltraGridRow)
            _row = row
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridCell
            Get
                Return GetCell(_row.Band.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridCell
            Get
                Return GetCell(_row.Band.Columns(key))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _row.Band.Columns.Count
            End Get
        End Property

        Private Function GetCell(ByVal column As UltraGridColumn) As UltraGridCell
            Dim cell As UltraGridCell = Nothing
            If Not _cells.TryGetValue(column, cell) Then
                cell = New UltraGridCell(_row, column)
                _cells(column) = cell
            End If
            Return cell
        End Function
    End Class

    Public Class UltraGridCell
        Friend Sub New(ByVal row As UltraGridRow, ByVal column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        ''' <summary>The bound item's field (written back to it when set), or the unbound value.</summary>
        Public Property Value As Object
            Get
                If Not Column.IsBound Then
                    Dim v As Object = Nothing
                    Row.UnboundValues.TryGetValue(Column, v)
                    Return v
                End If
                Dim drv = TryCast(Row.ListObject, DataRowView)
                If drv IsNot Nothing Then Return drv.Row(Column.Key)
                Try
                    Return Column.Descriptor.GetValue(Row.ListObject)
                Catch ex As Exception
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As Object)
                SetValue(value)
                Row.Changed()
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Column.FormatValue(Value)
            End Get
        End Property

        Friend Sub SetValue(ByVal value As Object)
            If Not Column.IsBound Then
                Row.UnboundValues(Column) = value
                Return
            End If
            Dim drv = TryCast(Row.ListObject, DataRowView)
            If drv IsNot Nothing Then
                drv.Row(Column.Key) = If(value, DBNull.Value)
                Return
            End If
            Dim t = Column.Descriptor.PropertyType
            t = If(Nullable.GetUnderlyingType(t), t)
            If value IsNot Nothing AndAlso Not t.IsInstanceOfType(value) AndAlso TypeOf value Is IConvertible Then
                value = Convert.ChangeType(value, t)
            End If
            Column.Descriptor.SetValue(Row.ListObject, value)
        End Sub
    End Class

    Public Class Selected
        ''' <summary>
        ''' Only rows are tracked here; the real Selected also has Cells and Columns collections.
        ''' </summary>
        Friend Sub New()
            Rows = New SelectedRowsCollection
        End Sub

        Public ReadOnly Property Rows As SelectedRowsCollection
    End Class

    ''' <summary>
    ''' The rows picked with the row selectors. Hiding a row leaves it here; enumerating works on a
    ''' copy, so rows may be hidden meanwhile.
    ''' </summary>
    Public Class SelectedRowsCollection
        Implements IEnumerable

        Friend ReadOnly List As New List(Of UltraGridRow)
        Friend ClearRequested As Action

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Sub Clear()
            List.Clear()
            If ClearRequested IsNot Nothing Then ClearRequested()
        End Sub

        Public Function GetEnumerator() As RowEnumerator
            Return New RowEnumerator(List.ToArray())
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowEnumerator
        Implements IEnumerator

        Private ReadOnly _rows As UltraGridRow()
        Private _position As Integer = -1

        Friend Sub New(ByVal rows As UltraGridRow())
            _rows = rows
        End Sub

        Public ReadOnly Property Current As UltraGridRow
            Get
                Return _rows(_position)
            End Get
        End Property

        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _position += 1
            Return _position < _rows.Length
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            _position = -1
        End Sub
    End Class

    ''' <summary>
    ''' A data grid: DataSource (DataSet, DataTable or list) fills band 0, InitializeLayout is raised
    ''' while binding, and the rows are shown in a DataGridView (row selectors select rows, Ctrl for more).
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView
        Implements IGridHost

        Private _dataSource As Object
        Private _activeRow As UltraGridRow
        Private _quiet As Integer
        Private _binding As Boolean

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event AfterCellActivate As EventHandler
        Public Event DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Selected = New Selected
            Selected.Rows.ClearRequested = Sub() Quietly(Sub() ClearSelection())
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            MultiSelect = True
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Selected As Selected

        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                Return DisplayLayout.Rows
            End Get
        End Property

        ''' <summary>Setting it binds at once (InitializeLayout is raised); Nothing empties the grid.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                DataBind()
            End Set
        End Property

        ''' <summary>Reads the data source again; its first row becomes active and AfterRowActivate is raised for it.</summary>
        Public Sub DataBind()
            _binding = True
            Try
                DisplayLayout.Bind(_dataSource)
                Selected.Rows.List.Clear()
                _activeRow = If(Rows.Count > 0, Rows(0), Nothing)
                If _dataSource IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
            Finally
                _binding = False
                RebuildDisplay()
            End Try
            If _activeRow IsNot Nothing Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The current row; setting it (Nothing too) raises no events.</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                Return _activeRow
            End Get
            Set(ByVal value As UltraGridRow)
                ' Setting the active row raises no AfterRowActivate or AfterCellActivate in this
                ' stub. On the real grid, an assignment in code raises the activation events as a
                ' user's click does.
                _activeRow = value
                Quietly(Sub() ShowActiveRow())
            End Set
        End Property

        ''' <summary>Shows a print preview of the visible rows and columns, in display order.</summary>
        Public Sub PrintPreview(ByVal layout As UltraGridLayout, ByVal document As PrintDocument)
            ' The layout argument is ignored in this stub. The preview prints the DataGridView's
            ' visible columns and rows with their current widths and formatted values, while the
            ' real grid prints with the layout it is given.
            Dim printer As New GridPrinter(Me)
            AddHandler document.BeginPrint, AddressOf printer.BeginPrint
            AddHandler document.PrintPage, AddressOf printer.PrintPage
            Try
                Using dlg As New PrintPreviewDialog
                    dlg.Document = document
                    dlg.ShowDialog(FindForm())
                End Using
            Finally
                RemoveHandler document.BeginPrint, AddressOf printer.BeginPrint
                RemoveHandler document.PrintPage, AddressOf printer.PrintPage
            End Try
        End Sub

        Private Sub Quietly(ByVal action As Action)
            _quiet += 1
            Try
                action()
            Finally
                _quiet -= 1
            End Try
        End Sub

        Private Sub ShowActiveRow()
            Try
                If _activeRow Is Nothing OrElse _activeRow.DisplayRow Is Nothing OrElse Not _activeRow.DisplayRow.Visible Then
                    CurrentCell = Nothing
                Else
                    Dim firstCol = Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                    If firstCol IsNot Nothing Then CurrentCell = _activeRow.DisplayRow.Cells(firstCol.Index)
                End If
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ''' <summary>Makes the DataGridView's columns and rows anew from the layout.</summary>
        Private Sub RebuildDisplay()
            If _binding Then Return
            Quietly(Sub()
                        MyBase.Rows.Clear()
                        Columns.Clear()
                        For Each col As UltraGridColumn In DisplayLayout.Bands(0).Columns
                            Dim dc As DataGridViewColumn
                            If col.IsCheckBox Then
                                dc = New DataGridViewCheckBoxColumn
                            Else
                                dc = New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.Automatic}
                            End If
                            dc.Name = col.Key
                            dc.Tag = col
                            Columns.Add(dc)
                        Next
                        ApplyColumns()
                        Dim cols = DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).ToList()
                        For Each row As UltraGridRow In DisplayLayout.Rows
                            Dim dr = MyBase.Rows(MyBase.Rows.Add(cols.Select(Function(c) DisplayValue(row.Cells(c.Index).Value, c)).ToArray()))
                            dr.Tag = row
                            If row.Hidden Then dr.Visible = False
                            row.DisplayRow = dr
                        Next
                        ShowActiveRow()
                    End Sub)
        End Sub

        ''' <summary>Values the DataGridView can sort and show; other objects as their text.</summary>
        Private Shared Function DisplayValue(ByVal value As Object, ByVal col As UltraGridColumn) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If col.IsCheckBox Then
                Try
                    Return CBool(value)
                Catch ex As InvalidCastException
                    Return Nothing
                End Try
            End If
            If TypeOf value Is String OrElse (value.GetType.IsPrimitive) OrElse TypeOf value Is Date OrElse TypeOf value Is Decimal Then Return value
            Return col.FormatValue(value)
        End Function

        ''' <summary>Captions, widths, visibility, formats and appearances onto the DataGridView.</summary>
        Private Sub ApplyColumns()
            Dim layout = DisplayLayout
            Dim fill = layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            Dim readOnlyBound = layout.Override.AllowUpdate = DefaultableBoolean.False
            AutoSizeColumnsMode = If(fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            ColumnHeadersVisible = layout.Bands(0).ColHeadersVisible
            RowHeadersVisible = layout.Override.RowSelectors <> DefaultableBoolean.False
            For Each dc As DataGridViewColumn In Columns
                Dim col = DirectCast(dc.Tag, UltraGridColumn)
                dc.HeaderText = col.Header.Caption
                dc.Visible = Not col.Hidden
                If fill Then dc.FillWeight = Math.Max(1, col.Width) Else dc.Width = Math.Max(5, col.Width)
                dc.DefaultCellStyle.Format = If(col.Format, "")
                dc.ReadOnly = col.IsBound AndAlso readOnlyBound
            Next
            If Not layout.Appearance.BackColor.IsEmpty Then BackgroundColor = layout.Appearance.BackColor
            If layout.Override.CellAppearance IsNot Nothing Then layout.Override.CellAppearance.ApplyTo(DefaultCellStyle, False)
            If layout.Override.RowAppearance IsNot Nothing Then layout.Override.RowAppearance.ApplyTo(RowsDefaultCellStyle, False)
            If layout.Override.ActiveRowAppearance IsNot Nothing Then layout.Override.ActiveRowAppearance.ApplyTo(DefaultCellStyle, True)
            If layout.Override.HeaderAppearance IsNot Nothing Then
                EnableHeadersVisualStyles = False
                layout.Override.HeaderAppearance.ApplyTo(ColumnHeadersDefaultCellStyle, False)
            End If
        End Sub

        Private Sub OnColumnsChanged() Implements IGridHost.OnColumnsChanged
            RebuildDisplay()
        End Sub

        Private Sub OnColumnChanged(ByVal column As UltraGridColumn) Implements IGridHost.OnColumnChanged
            If Not _binding Then Quietly(Sub() ApplyColumns())
        End Sub

        Private Sub OnRowChanged(ByVal row As UltraGridRow) Implements IGridHost.OnRowChanged
            Dim dr = row.DisplayRow
            If dr Is Nothing OrElse _binding Then Return
            Quietly(Sub()
                        If row.Hidden AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.OwningRow Is dr Then CurrentCell = Nothing
                        dr.Visible = Not row.Hidden
                        For Each dc As DataGridViewColumn In Columns
                            Dim col = DirectCast(dc.Tag, UltraGridColumn)
                            dr.Cells(dc.Index).Value = DisplayValue(row.Cells(col.Index).Value, col)
                        Next
                    End Sub)
        End Sub

        Private Function RowAt(ByVal index As Integer) As UltraGridRow
            If index < 0 OrElse index >= MyBase.Rows.Count Then Return Nothing
            Return TryCast(MyBase.Rows(index).Tag, UltraGridRow)
        End Function

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If _quiet > 0 OrElse CurrentCell Is Nothing Then Return
            Dim row = RowAt(CurrentCell.RowIndex)
            If row Is Nothing Then Return
            Dim changed = row IsNot _activeRow
            _activeRow = row
            If changed Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            RaiseEvent AfterCellActivate(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If _quiet > 0 Then Return
            Dim list = Selected.Rows.List
            list.Clear()
            For Each dr As DataGridViewRow In MyBase.Rows
                If dr.Selected AndAlso TypeOf dr.Tag Is UltraGridRow Then list.Add(DirectCast(dr.Tag, UltraGridRow))
            Next
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            Dim row = RowAt(e.RowIndex)
            If row IsNot Nothing Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(row))
        End Sub

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ''' <summary>A user's edit goes to the row (and the bound item).</summary>
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            Dim row = RowAt(e.RowIndex)
            If _quiet > 0 OrElse row Is Nothing OrElse e.ColumnIndex < 0 Then Return
            Dim col = DirectCast(Columns(e.ColumnIndex).Tag, UltraGridColumn)
            Try
                row.Cells(col.Index).SetValue(MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            Catch ex As Exception
            End Try
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        ''' <summary>Prints the grid's visible cells page by page.</summary>
        Private Class GridPrinter
            Private ReadOnly _grid As UltraGrid
            Private _next As Integer

            Public Sub New(ByVal grid As UltraGrid)
                _grid = grid
            End Sub

            Public Sub BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
                _next = 0
            End Sub

            Public Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
                Dim cols = _grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
                Dim rows = _grid.MyBaseRows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).ToList()
                Dim bounds = e.MarginBounds
                Dim total = Math.Max(1, cols.Sum(Function(c) c.Width))
                Using font As New Font(_grid.Font.FontFamily, 8), bold As New Font(_grid.Font.FontFamily, 8, FontStyle.Bold)
                    Dim lineHeight = CInt(font.GetHeight(e.Graphics)) + 4
                    Dim y = bounds.Top
                    DrawLine(e.Graphics, bold, cols, Function(c) c.HeaderText, bounds, total, y)
                    y += lineHeight
                    While _next < rows.Count AndAlso y + lineHeight <= bounds.Bottom
                        Dim r = rows(_next)
                        DrawLine(e.Graphics, font, cols, Function(c) Convert.ToString(r.Cells(c.Index).FormattedValue), bounds, total, y)
                        y += lineHeight
                        _next += 1
                    End While
                End Using
                e.HasMorePages = _next < rows.Count
            End Sub

            Private Shared Sub DrawLine(ByVal g As Graphics, ByVal font As Font, ByVal cols As List(Of DataGridViewColumn), ByVal text As Func(Of DataGridViewColumn, String), ByVal bounds As Rectangle, ByVal total As Integer, ByVal y As Integer)
                Dim x As Single = bounds.Left
                For Each c In cols
                    Dim w = CSng(bounds.Width * c.Width / total)
                    g.DrawString(text(c), font, Brushes.Black, New RectangleF(x, y, w - 2, font.GetHeight(g) + 2))
                    x += w
                Next
            End Sub
        End Class

        Private ReadOnly Property MyBaseRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A drop-down list bound like the grid: shows DisplayMember, gives ValueMember as Value, and
    ''' draws the visible columns in the list.
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements IGridHost, ISupportInitialize

        Private ReadOnly _appearance As AppearanceLink
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Private _selectedRow As UltraGridRow
        Private _pendingValue As Object
        Private _quiet As Integer
        Private _binding As Boolean

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event ValueChanged As EventHandler
        Public Event AfterDropDown As EventHandler

        Public Sub New()
            _appearance = New AppearanceLink(Me)
            DisplayLayout = New UltraGridLayout(Me)
            DropDownStyle = ComboBoxStyle.DropDown
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        ''' <summary>
        ''' AutoCompleteMode, CharacterCasing and DisplayStyle are stored only: typed text is
        ''' neither completed nor case-converted here, as it is on the real combo.
        ''' </summary>
        Public Shadows Property AutoCompleteMode As Infragistics.Win.AutoCompleteMode
        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public Property Appearance As Appearance
            Get
                Return _appearance.Value
            End Get
            Set(ByVal value As Appearance)
                _appearance.Value = value
            End Set
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return DisplayLayout.Rows
            End Get
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                DataBind()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = If(value, "")
                FillItems()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = If(value, "")
            End Set
        End Property

        ''' <summary>Reads the data source again; the selected value stays when a new row has it, and a
        ''' value set while no row had it selects its new row.</summary>
        Public Sub DataBind()
            Dim keep = Value
            Dim pending = _pendingValue
            _binding = True
            Try
                DisplayLayout.Bind(_dataSource)
                If _dataSource IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs)
            Finally
                _binding = False
                FillItems()
                ' A new row with the same value keeps it selected, without a ValueChanged; the row of a
                ' pending value is selected with one.
                Dim row = FindRow(keep)
                If row IsNot Nothing Then _selectedRow = row Else row = FindRow(pending)
                SelectRow(row, row IsNot Nothing)
                If row Is Nothing Then _pendingValue = pending
            End Try
        End Sub

        Private Function FindRow(ByVal value As Object) As UltraGridRow
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse _valueMember = "" Then Return Nothing
            Return Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) ValuesEqual(FieldValue(r, _valueMember), value))
        End Function

        ''' <summary>ValueMember of the selected row; Nothing when none is selected.</summary>
        Public Property Value As Object
            Get
                If _selectedRow Is Nothing Then Return Nothing
                Dim member = If(_valueMember <> "", _valueMember, _displayMember)
                If member = "" Then Return _selectedRow.ListObject
                Return FieldValue(_selectedRow, member)
            End Get
            Set(ByVal value As Object)
                Dim row = FindRow(value)
                SelectRow(row, True)
                ' A value that no row has yet is kept until a DataBind brings its row.
                If row Is Nothing AndAlso Not TypeOf value Is DBNull Then _pendingValue = value
            End Set
        End Property

        Public Property SelectedRow As UltraGridRow
            Get
                Return _selectedRow
            End Get
            Set(ByVal value As UltraGridRow)
                SelectRow(value, True)
            End Set
        End Property

        ''' <summary>Setting a text that is a row's display text selects that row.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                _quiet += 1
                Try
                    MyBase.Text = value
                Finally
                    _quiet -= 1
                End Try
                MatchText()
            End Set
        End Property

        Private Function DisplayText(ByVal row As UltraGridRow) As String
            If _displayMember = "" Then
                If Rows.Count > 0 AndAlso DisplayLayout.Bands(0).Columns.Count > 0 Then Return row.Cells(0).Text
                Return Convert.ToString(row.ListObject)
            End If
            Dim col = DisplayLayout.Bands(0).Columns.Find(_displayMember)
            If col Is Nothing Then Return ""
            Return col.FormatValue(FieldValue(row, _displayMember))
        End Function

        Private Shared Function FieldValue(ByVal row As UltraGridRow, ByVal member As String) As Object
            Dim col = row.Band.Columns.Find(member)
            If col Is Nothing Then Return Nothing
            Dim v = row.Cells(col.Index).Value
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        ''' <summary>Equal values, with numbers compared by value whatever their types.</summary>
        Friend Shared Function ValuesEqual(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return False
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            End If
            Return String.Equals(a.ToString, b.ToString, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Sub MatchText()
            Dim t = MyBase.Text
            Dim row As UltraGridRow = Nothing
            If t <> "" Then
                row = Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) DisplayText(r) = t)
                If row Is Nothing Then row = Rows.Cast(Of UltraGridRow).FirstOrDefault(Function(r) String.Equals(DisplayText(r), t, StringComparison.OrdinalIgnoreCase))
            End If
            If row IsNot _selectedRow Then SelectRow(row, False)
        End Sub

        ''' <summary>Selects a row (or none), shows it and raises ValueChanged when it changed.</summary>
        Private Sub SelectRow(ByVal row As UltraGridRow, ByVal setText As Boolean)
            Dim changed = row IsNot _selectedRow
            _selectedRow = row
            _pendingValue = Nothing
            _quiet += 1
            Try
                Dim index = If(row Is Nothing, -1, row.Index)
                If index >= Items.Count Then index = -1
                ' A typed or set text stays as it is, with its caret, when the selection follows it.
                Dim t = MyBase.Text, start = SelectionStart, length = SelectionLength
                If SelectedIndex <> index Then MyBase.SelectedIndex = index
                If Not setText AndAlso MyBase.Text <> t Then
                    ' Mono's Text setter would put back the matching item's casing: set the edit box itself.
                    Dim box = TryCast(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me), TextBox)
                    If box IsNot Nothing Then box.Text = t Else MyBase.Text = t
                End If
                If Not setText AndAlso Focused Then [Select](start, length)
                If setText Then MyBase.Text = If(row Is Nothing, "", DisplayText(row))
            Finally
                _quiet -= 1
            End Try
            If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub FillItems()
            If _binding Then Return
            _quiet += 1
            Try
                BeginUpdate()
                Items.Clear()
                For Each row As UltraGridRow In Rows
                    Items.Add(DisplayText(row))
                Next
                EndUpdate()
                DropDownWidth = Math.Max(Width, VisibleColumns.Sum(Function(c) c.Width))
                If _selectedRow IsNot Nothing AndAlso _selectedRow.Index < Items.Count Then MyBase.SelectedIndex = _selectedRow.Index
            Finally
                _quiet -= 1
            End Try
        End Sub

        Private Function VisibleColumns() As List(Of UltraGridColumn)
            Return DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).Where(Function(c) Not c.Hidden).ToList()
        End Function

        ''' <summary>List entries show the visible columns side by side.</summary>
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            If (e.State And DrawItemState.Selected) <> 0 Then e.DrawBackground() Else e.Graphics.FillRectangle(SystemBrushes.Window, e.Bounds)
            If e.Index >= 0 AndAlso e.Index < Rows.Count Then
                Dim row = Rows(e.Index)
                Dim cols = VisibleColumns()
                Dim fore = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, SystemColors.WindowText)
                If cols.Count = 0 OrElse (e.State And DrawItemState.ComboBoxEdit) <> 0 Then
                    TextRenderer.DrawText(e.Graphics, DisplayText(row), e.Font, e.Bounds, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                Else
                    ' Each entry draws the visible columns side by side at their widths, with no
                    ' header row. The real combo's drop-down is a grid that can show column
                    ' headers.
                    Dim x = e.Bounds.Left
                    For Each c In cols
                        Dim r As New Rectangle(x, e.Bounds.Top, c.Width, e.Bounds.Height)
                        TextRenderer.DrawText(e.Graphics, row.Cells(c.Index).Text, e.Font, r, fore, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                        x += c.Width
                    Next
                End If
            End If
            e.DrawFocusRectangle()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _quiet > 0 OrElse SelectedIndex < 0 OrElse SelectedIndex >= Rows.Count Then Return
            SelectRow(Rows(SelectedIndex), False)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If _quiet = 0 Then MatchText()
        End Sub

        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            MyBase.OnDropDown(e)
            RaiseEvent AfterDropDown(Me, EventArgs.Empty)
        End Sub

        Private Sub OnColumnsChanged() Implements IGridHost.OnColumnsChanged
            FillItems()
        End Sub

        Private Sub OnColumnChanged(ByVal column As UltraGridColumn) Implements IGridHost.OnColumnChanged
            If Not _binding AndAlso IsHandleCreated Then
                DropDownWidth = Math.Max(Width, VisibleColumns.Sum(Function(c) c.Width))
                Invalidate()
            End If
        End Sub

        Private Sub OnRowChanged(ByVal row As UltraGridRow) Implements IGridHost.OnRowChanged
            If row.Index < Items.Count Then Items(row.Index) = DisplayText(row)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

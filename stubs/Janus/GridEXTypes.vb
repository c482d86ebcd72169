' Stand-in replacement for the commercial Janus GridEX control (Janus.Windows.GridEX), which can't be had here.
' Only the members the program uses, built on a WinForms DataGridView (see GridEX.vb).
' This file: enums, format styles, columns, tables, sort keys, groups, layouts, event arguments, print document.

Imports System.ComponentModel

Namespace Janus.Windows.GridEX

#Region "Enums"
    ' Where a name is also a WinForms enum (SortOrder, ScrollBars), the values match it.
    Public Enum InheritableBoolean
        [Default] = 1
        [True] = -1
        [False] = 0
    End Enum
    Public Enum BoundMode
        Bound
        Unbound
    End Enum
    Public Enum SelectionMode
        SingleSelection
        MultipleSelection
        MultipleRows
    End Enum
    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        Office2010
        VS2005
    End Enum
    Public Enum Office2007ColorScheme
        [Default]
        Blue
        Black
        Silver
        Custom
        Managed
    End Enum
    Public Enum TextAlignment
        Empty
        Near
        Center
        Far
    End Enum
    Public Enum ColumnType
        Text
        CheckBox
        Image
        ImageAndText
    End Enum
    Public Enum ColumnButtonStyle
        NoButton
        ButtonCell
    End Enum
    Public Enum EditType
        [Default]
        NoEdit
        CheckBox
        TextBox
    End Enum
    Public Enum RowType
        Record
        GroupHeader
        GroupFooter
        TotalRow
        NewRecord
        FilterRow
    End Enum
    Public Enum SortOrder
        None
        Ascending
        Descending
    End Enum
    Public Enum GridArea
        Background
        Cell
        ColumnHeader
        GroupRow
        RowHeader
    End Enum
    Public Enum RowCheckState
        Unchecked
        Checked
        Indeterminate
    End Enum
    ''' <summary>Table, card or single-card view.</summary>
    ''' <remarks>Table is written for TableView in frm_CallSearch_Cloud. Details has the value of
    ''' System.Windows.Forms.View.Details: files that import this namespace write "View.Details" for a
    ''' ListView, and the file's import makes that name bind here.</remarks>
    Public Enum View
        TableView = 10
        CardView = 11
        SingleCard = 12
        Table = TableView
        Details = System.Windows.Forms.View.Details
    End Enum
    Public Enum ViewMode
        TableView = 10
        CardView = 11
        SingleCard = 12
    End Enum
    Public Enum HideSelection
        Highlight
        HighlightInactive
        WithoutFocus
        Empty
    End Enum
    Public Enum GroupTotals
        [Default]
        Never
        Always
        ExpandedGroup
        CollapsedGroup
    End Enum
    Public Enum GroupMode
        [Default]
        Collapsed
        Expanded
    End Enum
    Public Enum CellLayoutMode
        [Default]
        UseColumnSets
    End Enum
    Public Enum BackgroundGradientMode
        Empty
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
    End Enum
    Public Enum EditMode
        EditOff
        EditOn
    End Enum
    Public Enum ScrollBars
        None
        Horizontal
        Vertical
        Both
        Automatic
    End Enum
    Public Enum GroupInterval
        [Default]
        Value
        [Date]
        Day
        Month
        Year
        Text
        DateMonthAndYear
    End Enum
    Public Enum CellSelectionMode
        SingleCell
        EntireRow
        CurrentRow
    End Enum
    Public Enum CheckStateChangeType
        RowChange
        HeaderChange
        CheckAll
        Cell
        Header
    End Enum
    Public Enum HierarchicalMode
        UseChildTables
        SelfReferencing
    End Enum
    Public Enum RowHeaderContent
        Empty
        RowPosition
        RowIndex
    End Enum
#End Region

#Region "Format styles"
    ''' <summary>Colours and font for rows or cells; Empty colours leave the lower layer showing.</summary>
    Public Class GridEXFormatStyle
        Public Property Key As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColorGradient As Color = Color.Empty
        Public Property BackgroundGradientMode As BackgroundGradientMode = BackgroundGradientMode.Empty
        Public Property Font As Font
    End Class

    Public Class GridEXFormatStyleCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridEXFormatStyle)

        ''' <summary>The style with this key, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(key As String) As GridEXFormatStyle
            Get
                Return Me.FirstOrDefault(Function(s) String.Equals(s.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
#End Region

#Region "Columns"
    Public Class GridEXColumn
        Friend Table As GridEXTable
        Friend Dgv As DataGridViewColumn          ' the column showing it, while shown
        Private _caption As String
        Private _width As Integer = 100
        Private _visible As Boolean = True
        Private _position As Integer = -1
        Private _columnType As ColumnType
        Private _editType As EditType
        Private _formatString As String = ""
        Private _cellStyle As GridEXFormatStyle
        Private _actAsSelector As Boolean
        Private _textAlignment As TextAlignment
        Private _headerAlignment As TextAlignment
        Private _wordWrap As Boolean

        Public Sub New()
            Me.New("")
        End Sub
        Public Sub New(key As String)
            Me.New(key, ColumnType.Text, EditType.Default)
        End Sub
        Public Sub New(key As String, columnType As ColumnType)
            Me.New(key, columnType, EditType.Default)
        End Sub
        Public Sub New(key As String, columnType As ColumnType, editType As EditType)
            Me.Key = key
            _columnType = columnType
            _editType = editType
        End Sub

        ''' <summary>The column's name; in bound mode also the data field it shows.</summary>
        Public Property Key As String
        Public Property Tag As Object
        Public Property SortComparer As IComparer
        Public Property Selectable As Boolean = True
        Public Property MaxLines As Integer = 1
        Public Property ColumnSet As GridEXColumnSet
        ''' <summary>ButtonCell shows the cell as a button whose click raises the grid's ColumnButtonClick.</summary>
        Public Property ButtonStyle As ColumnButtonStyle

        ''' <summary>Header text; the key until set.</summary>
        Public Property Caption As String
            Get
                Return If(_caption, Key)
            End Get
            Set(value As String)
                _caption = value : Changed(False)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed(False)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed(False)
            End Set
        End Property
        Public Property FormatString As String
            Get
                Return _formatString
            End Get
            Set(value As String)
                _formatString = If(value, "") : Changed(False)
            End Set
        End Property
        Public Property CellStyle As GridEXFormatStyle
            Get
                Return _cellStyle
            End Get
            Set(value As GridEXFormatStyle)
                _cellStyle = value : Changed(True)
            End Set
        End Property
        Public Property TextAlignment As TextAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As TextAlignment)
                _textAlignment = value : Changed(False)
            End Set
        End Property
        Public Property HeaderAlignment As TextAlignment
            Get
                Return _headerAlignment
            End Get
            Set(value As TextAlignment)
                _headerAlignment = value : Changed(False)
            End Set
        End Property
        Public Property WordWrap As Boolean
            Get
                Return _wordWrap
            End Get
            Set(value As Boolean)
                _wordWrap = value : Changed(False)
            End Set
        End Property
        Public Property ColumnType As ColumnType
            Get
                Return _columnType
            End Get
            Set(value As ColumnType)
                _columnType = value : Changed(True)
            End Set
        End Property
        Public Property EditType As EditType
            Get
                Return _editType
            End Get
            Set(value As EditType)
                _editType = value : Changed(False)
            End Set
        End Property
        ''' <summary>A check box column that shows and sets the rows' CheckState.</summary>
        Public Property ActAsSelector As Boolean
            Get
                Return _actAsSelector
            End Get
            Set(value As Boolean)
                _actAsSelector = value : Changed(True)
            End Set
        End Property

        ''' <summary>Place in the table's column order (left to right).</summary>
        Public Property Position As Integer
            Get
                Return If(Table Is Nothing, _position, Table.Columns.Order.IndexOf(Me))
            End Get
            Set(value As Integer)
                If Table Is Nothing Then _position = value : Return
                Dim order = Table.Columns.Order
                If order.IndexOf(Me) = value Then Return
                order.Remove(Me)
                order.Insert(Math.Max(0, Math.Min(value, order.Count)), Me)
                Changed(True)
            End Set
        End Property

        ''' <summary>Index in the table's Columns collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Table Is Nothing, -1, Table.Columns.IndexOf(Me))
            End Get
        End Property

        Friend Sub SetWidthFromGrid(w As Integer)
            _width = w
        End Sub

        Friend ReadOnly Property IsCheckBox As Boolean
            Get
                Return _actAsSelector OrElse _columnType = ColumnType.CheckBox
            End Get
        End Property

        Private Sub Changed(structural As Boolean)
            Dim g = Table?.Grid
            If g IsNot Nothing Then g.ColumnChanged(Me, structural)
        End Sub
    End Class

    Public Class GridEXColumnCollection
        Implements IEnumerable

        Private ReadOnly _table As GridEXTable
        Private ReadOnly _items As New List(Of GridEXColumn)
        Friend ReadOnly Order As New List(Of GridEXColumn)   ' display order (Position)

        Friend Sub New(table As GridEXTable)
            _table = table
        End Sub

        Public Function Add(key As String) As GridEXColumn
            Return Add(New GridEXColumn(key))
        End Function
        Public Function Add(key As String, columnType As ColumnType) As GridEXColumn
            Return Add(New GridEXColumn(key, columnType))
        End Function
        Public Function Add(key As String, columnType As ColumnType, editType As EditType) As GridEXColumn
            Return Add(New GridEXColumn(key, columnType, editType))
        End Function
        Public Function Add(column As GridEXColumn) As GridEXColumn
            Insert(_items.Count, column)
            Return column
        End Function

        Public Sub Insert(index As Integer, column As GridEXColumn)
            Dim wanted = column.Position
            column.Table = _table
            _items.Insert(index, column)
            Order.Insert(If(wanted >= 0 AndAlso wanted <= Order.Count, wanted, Order.Count), column)
            Changed()
        End Sub

        Public Sub Remove(column As GridEXColumn)
            _items.Remove(column)
            Order.Remove(column)
            column.Table = Nothing
            Changed()
        End Sub

        Public Sub Clear()
            For Each c In _items
                c.Table = Nothing
            Next
            _items.Clear()
            Order.Clear()
            Changed()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        ''' <summary>The column with this key, or Nothing.</summary>
        Default Public ReadOnly Property Item(key As String) As GridEXColumn
            Get
                Return _items.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXColumn
            Get
                Return _items(index)
            End Get
        End Property

        Public Function Contains(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function

        Friend Function IndexOf(column As GridEXColumn) As Integer
            Return _items.IndexOf(column)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.ToArray().GetEnumerator()
        End Function

        Private Sub Changed()
            If _table.Grid IsNot Nothing Then _table.Grid.TableChanged(True)
        End Sub
    End Class

    ''' <summary>A captioned set of columns; the grid keeps the sets but lays the columns out side by side.</summary>
    Public Class GridEXColumnSet
        Friend Owner As GridEXColumnSetCollection
        Private ReadOnly _columns As New List(Of GridEXColumn)

        Public Property Caption As String = ""
        Public Property ColumnCount As Integer = 1
        Public Property Width As Integer
        Public Property HeaderAlignment As TextAlignment

        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property

        Public Sub Add(column As GridEXColumn, row As Integer, col As Integer)
            Add(column, row, col, 1, 1)
        End Sub
        ''' <summary>
        ''' The row, col, rowSpan and colSpan arguments are ignored, and the column is only added to
        ''' the set. In Janus, these arguments place the column at that row and column inside the
        ''' set.
        ''' </summary>
        Public Sub Add(column As GridEXColumn, row As Integer, col As Integer, rowSpan As Integer, colSpan As Integer)
            column.ColumnSet = Me
            _columns.Add(column)
        End Sub
    End Class

    Public Class GridEXColumnSetCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridEXColumnSet)

        Public Overloads Function Add() As GridEXColumnSet
            Dim s As New GridEXColumnSet With {.Owner = Me}
            MyBase.Add(s)
            Return s
        End Function
    End Class
#End Region

#Region "Tables, sort keys, groups"
    ''' <summary>Column layout of the grid's rows (RootTable) or of child rows (ChildTables).</summary>
    Public Class GridEXTable
        Private _grid As GridEX
        Friend ParentTable As GridEXTable

        Public Sub New()
            Columns = New GridEXColumnCollection(Me)
            SortKeys = New GridEXSortKeyCollection(Me)
            Groups = New GridEXGroupCollection(Me)
            ChildTables = New GridEXTableCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridEXColumnCollection
        Public ReadOnly Property SortKeys As GridEXSortKeyCollection
        Public ReadOnly Property Groups As GridEXGroupCollection
        Public ReadOnly Property ChildTables As GridEXTableCollection
        Public ReadOnly Property ColumnSets As New GridEXColumnSetCollection
        Public Property ColumnSetRowCount As Integer = 1
        Public Property ColumnSetHeaderLines As Integer = 1
        Public Property CellLayoutMode As CellLayoutMode
        Public Property PreviewRow As Boolean
        Public Property PreviewRowLines As Integer = 1
        Public Property RowFormatStyle As New GridEXFormatStyle
        Public Property HeaderFormatStyle As New GridEXFormatStyle
        Public Property HierarchicalMode As HierarchicalMode
        Public Property ColumnHeaders As InheritableBoolean = InheritableBoolean.Default
        Public Property AllowChildTableGroups As Boolean

        ''' <summary>Index in the parent table's ChildTables; 0 for a root table.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(ParentTable Is Nothing, 0, ParentTable.ChildTables.IndexOf(Me))
            End Get
        End Property

        Friend Property Grid As GridEX
            Get
                Return If(ParentTable Is Nothing, _grid, ParentTable.Grid)
            End Get
            Set(value As GridEX)
                _grid = value
            End Set
        End Property
    End Class

    Public Class GridEXTableCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridEXTable)

        Private ReadOnly _owner As GridEXTable
        Friend Sub New(owner As GridEXTable)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridEXTable)
            item.ParentTable = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class GridEXSortKey
        Private _column As GridEXColumn
        Friend Table As GridEXTable, KeyName As String   ' a key added by name finds its column when it is added later

        Public Sub New()
        End Sub
        Public Sub New(column As GridEXColumn, sortOrder As SortOrder)
            _column = column
            Me.SortOrder = sortOrder
        End Sub
        Public Property Column As GridEXColumn
            Get
                Return If(_column, Table?.Columns(KeyName))
            End Get
            Set(value As GridEXColumn)
                _column = value
            End Set
        End Property
        Public Property SortOrder As SortOrder = SortOrder.Ascending
    End Class

    Public Class GridEXSortKeyCollection
        Implements IEnumerable

        Private ReadOnly _table As GridEXTable
        Private ReadOnly _items As New List(Of GridEXSortKey)

        Friend Sub New(table As GridEXTable)
            _table = table
        End Sub

        Public Function Add(key As String) As GridEXSortKey
            Return Add(key, SortOrder.Ascending)
        End Function
        Public Function Add(key As String, order As SortOrder) As GridEXSortKey
            Dim k As New GridEXSortKey(Nothing, order) With {.Table = _table, .KeyName = key}
            _items.Add(k)
            Changed()
            Return k
        End Function
        Public Sub Clear()
            _items.Clear()
            Changed()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXSortKey
            Get
                Return _items(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.ToArray().GetEnumerator()
        End Function

        Private Sub Changed()
            If _table.Grid IsNot Nothing Then _table.Grid.TableChanged(False)
        End Sub
    End Class

    ''' <summary>Groups the table's records by the values of one column.</summary>
    Public Class GridEXGroup
        Private ReadOnly _column As GridEXColumn
        Friend Table As GridEXTable, KeyName As String   ' a group added by name finds its column when it is added later

        Public Sub New(column As GridEXColumn)
            _column = column
        End Sub
        Public ReadOnly Property Column As GridEXColumn
            Get
                Return If(_column, Table?.Columns(KeyName))
            End Get
        End Property
        Public Property GroupInterval As GroupInterval = GroupInterval.Default
    End Class

    Public Class GridEXGroupCollection
        Implements IEnumerable

        Private ReadOnly _table As GridEXTable
        Private ReadOnly _items As New List(Of GridEXGroup)

        Friend Sub New(table As GridEXTable)
            _table = table
        End Sub

        Public Sub Add(key As String)
            Add(New GridEXGroup(Nothing) With {.Table = _table, .KeyName = key})
        End Sub
        Public Sub Add(group As GridEXGroup)
            _items.Add(group)
            Changed()
        End Sub
        Public Sub Clear()
            _items.Clear()
            Changed()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXGroup
            Get
                Return _items(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.ToArray().GetEnumerator()
        End Function

        Private Sub Changed()
            If _table.Grid IsNot Nothing Then _table.Grid.TableChanged(False)
        End Sub
    End Class
#End Region

#Region "Layouts"
    ''' <summary>A named saved layout; the grid keeps these but does not apply layout strings.</summary>
    Public Class GridEXLayout
        Public Property Name As String = ""
        Public Property Key As String = ""
        Public Property IsCurrentLayout As Boolean
        Public Property LayoutString As String = ""
    End Class

    Public Class GridEXLayoutCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridEXLayout)

        Public Sub AddRange(layouts() As GridEXLayout)
            For Each l In layouts
                Add(l)
            Next
        End Sub
    End Class
#End Region

#Region "Event arguments"
    Public Class RowLoadEventArgs
        Inherits EventArgs
        Public Sub New(row As GridEXRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As GridEXRow
    End Class

    Public Class RowActionEventArgs
        Inherits EventArgs
        Public Sub New(row As GridEXRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As GridEXRow
    End Class

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Public Sub New(column As GridEXColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridEXColumn
    End Class

    Public Class RowCheckStateChangeEventArgs
        Inherits EventArgs
        Public Sub New(changeType As CheckStateChangeType, row As GridEXRow, checkState As RowCheckState)
            Me.ChangeType = changeType
            Me.Row = row
            Me.CheckState = checkState
        End Sub
        Public ReadOnly Property ChangeType As CheckStateChangeType
        Public ReadOnly Property Row As GridEXRow
        Public ReadOnly Property CheckState As RowCheckState
    End Class

    Public Class SizingColumnEventArgs
        Inherits EventArgs
        Public Sub New(column As GridEXColumn, proposedWidth As Integer)
            Me.Column = column
            Me.ProposedWidth = proposedWidth
        End Sub
        Public ReadOnly Property Column As GridEXColumn
        Public Property ProposedWidth As Integer
    End Class

    Public Class GroupsChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(group As GridEXGroup)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As GridEXGroup
    End Class

    Public Class GroupsChangedEventArgs
        Inherits EventArgs
    End Class
#End Region

#Region "Printing"
    ''' <summary>Prints the grid's shown rows and visible columns as a plain table, page by page.</summary>
    Public Class GridEXPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Public Property GridEX As GridEX
        Private _rows As List(Of String())
        Private _widths As List(Of Integer)
        Private _next As Integer

        ''' <summary>Takes a snapshot of the grid's columns and rows to print.</summary>
        Public Sub PrepareDocument()
            _rows = New List(Of String())
            _widths = New List(Of Integer)
            If GridEX Is Nothing Then Return
            Dim cols = GridEX.RootTable.Columns.Order.Where(Function(c) c.Visible).ToList()
            _widths.AddRange(cols.Select(Function(c) c.Width))
            _rows.Add(cols.Select(Function(c) c.Caption).ToArray())
            For Each r In GridEX.ShownRows()
                If r.RowType = RowType.GroupHeader Then
                    _rows.Add({r.GroupCaption})
                ElseIf r.Table Is GridEX.RootTable Then
                    _rows.Add(cols.Select(Function(c) r.Cells(c).Text).ToArray())
                End If
            Next
        End Sub

        Protected Overrides Sub OnBeginPrint(e As System.Drawing.Printing.PrintEventArgs)
            If _rows Is Nothing Then PrepareDocument()
            _next = 1
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As System.Drawing.Printing.PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim font = If(GridEX IsNot Nothing, GridEX.Font, SystemFonts.DefaultFont)
            Dim lineH = CInt(font.GetHeight(e.Graphics)) + 4
            Dim y = e.MarginBounds.Top
            DrawLine(e.Graphics, font, _rows(0), e.MarginBounds.Left, y) : y += lineH
            While _next < _rows.Count AndAlso y + lineH <= e.MarginBounds.Bottom
                DrawLine(e.Graphics, font, _rows(_next), e.MarginBounds.Left, y)
                y += lineH : _next += 1
            End While
            e.HasMorePages = _next < _rows.Count
        End Sub

        Private Sub DrawLine(g As Graphics, font As Font, cells() As String, x As Integer, y As Integer)
            If cells.Length = 1 AndAlso _widths.Count > 1 Then   ' group caption over the whole line
                g.DrawString(cells(0), New Font(font, FontStyle.Bold), Brushes.Black, x, y)
                Return
            End If
            For i = 0 To cells.Length - 1
                g.DrawString(cells(i), font, Brushes.Black, New RectangleF(x, y, _widths(i), font.GetHeight(g) + 2))
                x += _widths(i)
            Next
        End Sub
    End Class
#End Region

End Namespace

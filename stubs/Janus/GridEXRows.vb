' Stand-in replacement for the commercial Janus GridEX control (Janus.Windows.GridEX), which can't be had here.
' This file: rows, cells and the selection.

Imports System.ComponentModel

Namespace Janus.Windows.GridEX

    ''' <summary>A record, a group header or a child-table row of a GridEX.</summary>
    Public Class GridEXRow
        Friend ReadOnly Grid As GridEX
        Private ReadOnly _table As GridEXTable
        Private ReadOnly _type As RowType
        Friend ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend DataItem As Object                            ' bound mode: the list item the row shows
        Friend ReadOnly ChildRows As New List(Of GridEXRow)  ' child-table rows, or a group's rows
        Friend ModelParent As GridEXRow                      ' the record a child-table row belongs to
        Friend GroupParent As GridEXRow                      ' the group header a row is shown under
        Friend GroupValue As Object
        Friend ShownIndex As Integer = -1                    ' row index in the DataGridView, -1 if not shown
        Friend Level As Integer
        Friend GroupPath As String = ""                      ' group header: captions from the top group down
        Private _cells As GridEXCellCollection
        Private _rowStyle As GridEXFormatStyle
        Private _check As RowCheckState
        Private _groupCaption As String = ""
        Private _expanded As Boolean
        Private _editing As Boolean

        Friend Sub New(grid As GridEX, table As GridEXTable, type As RowType)
            Me.Grid = grid
            _table = table
            _type = type
        End Sub

        Public ReadOnly Property Cells As GridEXCellCollection
            Get
                If _cells Is Nothing Then _cells = New GridEXCellCollection(Me)
                Return _cells
            End Get
        End Property
        ''' <summary>A child table for child-table rows; the grid's current RootTable for the others.</summary>
        Public ReadOnly Property Table As GridEXTable
            Get
                Return If(_table, Grid.RootTable)
            End Get
        End Property
        Public ReadOnly Property RowType As RowType
            Get
                Return _type
            End Get
        End Property
        Public ReadOnly Property Parent As GridEXRow
            Get
                Return If(GroupParent, ModelParent)
            End Get
        End Property

        Public Sub BeginEdit()
            _editing = True
        End Sub
        ''' <summary>Commits the row: the grid shows and formats it again (and re-sorts / regroups).</summary>
        Public Sub EndEdit()
            _editing = False
            If TypeOf DataItem Is IEditableObject Then DirectCast(DataItem, IEditableObject).EndEdit()
            Grid.RowEdited(Me)
        End Sub

        Public Sub Delete()
            Grid.DeleteRow(Me)
        End Sub

        Public Property RowStyle As GridEXFormatStyle
            Get
                Return _rowStyle
            End Get
            Set(value As GridEXFormatStyle)
                _rowStyle = value
                Grid.ApplyStyle(Me)
            End Set
        End Property

        Public Property GroupCaption As String
            Get
                Return _groupCaption
            End Get
            Set(value As String)
                _groupCaption = If(value, "")
                Grid.ShowValues(Me)
            End Set
        End Property

        Public Property CheckState As RowCheckState
            Get
                Return _check
            End Get
            Set(value As RowCheckState)
                _check = value
                Grid.ShowValues(Me)
            End Set
        End Property
        Public Property IsChecked As Boolean
            Get
                Return _check = RowCheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, RowCheckState.Checked, RowCheckState.Unchecked)
            End Set
        End Property

        ''' <summary>Shown with its child rows (hierarchical rows and group headers).</summary>
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If _expanded = value Then Return
                _expanded = value
                Grid.TableChanged(False)
            End Set
        End Property
        Friend Sub SetExpanded(value As Boolean)
            _expanded = value
        End Sub

        Public Property PreviewRowText As String = ""
        Public Property PreviewRowVisible As Boolean

        ''' <summary>Index among the grid's shown rows (-1 when hidden in a collapsed parent).</summary>
        Public ReadOnly Property Position As Integer
            Get
                Grid.EnsureView()
                Return ShownIndex
            End Get
        End Property
        Public ReadOnly Property RowIndex As Integer
            Get
                Return Position
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Grid.EnsureView()
                Return ShownIndex >= 0 AndAlso Grid.Dgv.Rows(ShownIndex).Selected
            End Get
            Set(value As Boolean)
                Grid.EnsureView()
                If ShownIndex >= 0 Then Grid.Dgv.Rows(ShownIndex).Selected = value
            End Set
        End Property

        Public ReadOnly Property Children As Integer
            Get
                Grid.EnsureView()
                Return ChildRows.Count
            End Get
        End Property
        Public ReadOnly Property ChildrenLoaded As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>A group's rows (sub-groups or records), or a record's child-table rows.</summary>
        Public Function GetChildRows() As GridEXRow()
            Grid.EnsureView()
            Return ChildRows.ToArray()
        End Function

        ''' <summary>The records under this row, through any sub-groups.</summary>
        Public Function GetChildRecords() As GridEXRow()
            Grid.EnsureView()
            Dim list As New List(Of GridEXRow)
            For Each r In ChildRows
                If r.RowType = RowType.GroupHeader Then list.AddRange(r.GetChildRecords()) Else list.Add(r)
            Next
            Return list.ToArray()
        End Function

        Public Function GetRecordCount() As Integer
            Return GetChildRecords().Length
        End Function

        ''' <summary>The value in a column: from the bound item if it has that field, else the row's own store.</summary>
        Friend Function GetValue(column As GridEXColumn) As Object
            If column.ActAsSelector Then Return IsChecked
            Dim pd = ItemProperty(column.Key)
            If pd IsNot Nothing Then Return pd.GetValue(DataItem)
            Dim v As Object = Nothing
            Values.TryGetValue(column.Key, v)
            Return v
        End Function

        Friend Sub SetValue(column As GridEXColumn, value As Object, show As Boolean)
            If column.ActAsSelector Then
                _check = If(ToBool(value), RowCheckState.Checked, RowCheckState.Unchecked)
            Else
                Dim pd = ItemProperty(column.Key)
                If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then
                    pd.SetValue(DataItem, If(value, DBNull.Value))
                Else
                    Values(column.Key) = value
                End If
            End If
            If show Then Grid.ShowValues(Me)
        End Sub

        Private Function ItemProperty(name As String) As PropertyDescriptor
            If DataItem Is Nothing OrElse name Is Nothing Then Return Nothing
            Return TypeDescriptor.GetProperties(DataItem).Find(name, True)
        End Function

        Friend Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Dim b As Boolean
            If Boolean.TryParse(v.ToString(), b) Then Return b
            Dim d As Double
            Return Double.TryParse(v.ToString(), d) AndAlso d <> 0
        End Function
    End Class

    Public Class GridEXCellCollection
        Private ReadOnly _cells As New Dictionary(Of GridEXColumn, GridEXCell)

        Friend Sub New(row As GridEXRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As GridEXRow

        Public ReadOnly Property Count As Integer
            Get
                Return Row.Table.Columns.Count
            End Get
        End Property

        ''' <summary>The cell in the column with this key, or Nothing if the table has no such column.</summary>
        Default Public ReadOnly Property Item(key As String) As GridEXCell
            Get
                Return Item(Row.Table.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXCell
            Get
                Return Item(Row.Table.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(column As GridEXColumn) As GridEXCell
            Get
                If column Is Nothing Then Return Nothing
                Dim c As GridEXCell = Nothing
                If Not _cells.TryGetValue(column, c) Then
                    c = New GridEXCell(Row, column)
                    _cells(column) = c
                End If
                Return c
            End Get
        End Property

        Friend Function Existing(column As GridEXColumn) As GridEXCell
            Dim c As GridEXCell = Nothing
            _cells.TryGetValue(column, c)
            Return c
        End Function
    End Class

    ''' <summary>One cell of a row.</summary>
    Public Class GridEXCell
        Private _formatStyle As GridEXFormatStyle
        Private _image As Image
        Private _imageIndex As Integer = -1

        Friend Sub New(row As GridEXRow, column As GridEXColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As GridEXRow
        Public ReadOnly Property Column As GridEXColumn

        ''' <summary>Reads and writes the row's value; a write shows in the grid at once.</summary>
        Public Property Value As Object
            Get
                Return Row.GetValue(Column)
            End Get
            Set(value As Object)
                Row.SetValue(Column, value, True)
            End Set
        End Property

        ''' <summary>The value as shown, with the column's FormatString.</summary>
        Public Property Text As String
            Get
                Dim v = Value
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
                If Column.FormatString <> "" AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Column.FormatString, Nothing)
                Return v.ToString()
            End Get
            Set(value As String)
                Me.Value = value
            End Set
        End Property

        Public Property FormatStyle As GridEXFormatStyle
            Get
                Return _formatStyle
            End Get
            Set(value As GridEXFormatStyle)
                _formatStyle = value
                Row.Grid.ApplyStyle(Row)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Row.Grid.ShowValues(Row)
            End Set
        End Property

        ''' <summary>Index into the grid's ImageList of the image shown.</summary>
        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(value As Integer)
                _imageIndex = value
                Row.Grid.ShowValues(Row)
            End Set
        End Property

        Friend Function ShownImage() As Image
            If _image IsNot Nothing Then Return _image
            Dim il = Row.Grid.ImageList
            If il IsNot Nothing AndAlso _imageIndex >= 0 AndAlso _imageIndex < il.Images.Count Then Return il.Images(_imageIndex)
            Return TryCast(Value, Image)
        End Function
    End Class

    Public Class GridEXSelectedItem
        Private ReadOnly _row As GridEXRow
        Friend Sub New(row As GridEXRow)
            _row = row
        End Sub
        Public Function GetRow() As GridEXRow
            Return _row
        End Function
        Public ReadOnly Property RowType As RowType
            Get
                Return _row.RowType
            End Get
        End Property
    End Class

    ''' <summary>The selected rows, top to bottom, read from the grid on each use.</summary>
    Public Class GridEXSelectedItemCollection
        Implements IEnumerable

        Private ReadOnly _grid As GridEX
        Friend Sub New(grid As GridEX)
            _grid = grid
        End Sub

        Private Function Items() As List(Of GridEXSelectedItem)
            Return _grid.SelectedRows().Select(Function(r) New GridEXSelectedItem(r)).ToList()
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _grid.SelectedRows().Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXSelectedItem
            Get
                Return New GridEXSelectedItem(_grid.SelectedRows()(index))
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items().GetEnumerator()
        End Function
        Public Sub Clear()
            _grid.EnsureView()
            _grid.Dgv.ClearSelection()
        End Sub
        ''' <summary>Selects the row at this position and makes it the current row.</summary>
        Public Sub Add(position As Integer)
            _grid.MoveToRowIndex(position)
            If position >= 0 AndAlso position < _grid.Dgv.Rows.Count Then _grid.Dgv.Rows(position).Selected = True
        End Sub
    End Class

End Namespace

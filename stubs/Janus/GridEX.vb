' Stand-in replacement for the commercial Janus GridEX control (Janus.Windows.GridEX), which can't be had here.
' Only the members the program uses. The GridEX is a Control hosting a WinForms DataGridView:
' the rows (records from AddItem or the data source, group headers, child-table rows) live in this
' class; after a change they are sorted, grouped and laid into the DataGridView on the next message
' loop turn (or at once when the program reads rows or the selection), and each shown row is passed
' to FormattingRow, whose styles are then applied as the DataGridView's cell colours.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Janus.Windows.GridEX

    <DefaultEvent("FormattingRow")>
    Public Class GridEX
        Inherits Control
        Implements ISupportInitialize

        Friend WithEvents Dgv As New DataGridView
        Private _root As GridEXTable
        Private ReadOnly _records As New List(Of GridEXRow)      ' top-level records in the order added
        Private _top As New List(Of GridEXRow)                   ' top-level rows, sorted and grouped
        Private ReadOnly _shown As New List(Of GridEXRow)        ' the DataGridView's rows, top to bottom
        Private ReadOnly _groupState As New Dictionary(Of String, Boolean)
        Private ReadOnly _movedColumns As New List(Of GridEXColumn)
        Private _rowsDirty, _columnsDirty, _posted, _selectionPosted As Boolean
        Private _quiet As Integer                                ' > 0 while the grid itself changes the DataGridView
        Private _formatting As GridEXRow
        Private _dataSource As Object
        Private _boundList As IList
        Private _allowEdit As InheritableBoolean = InheritableBoolean.Default
        Private _allowAddNew As InheritableBoolean = InheritableBoolean.Default
        Private _selectionMode As SelectionMode = SelectionMode.SingleSelection
        Private _rowHeaders As InheritableBoolean = InheritableBoolean.Default
        Private _frozenColumns As Integer
        Private _alternatingColors As Boolean
        Private _scrollBars As ScrollBars = ScrollBars.Automatic

        Public Sub New()
            SelectedItems = New GridEXSelectedItemCollection(Me)
            With Dgv
                .Dock = DockStyle.Fill
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .AllowUserToOrderColumns = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .RowHeadersVisible = False
                .BackgroundColor = SystemColors.Window
            End With
            Controls.Add(Dgv)
        End Sub

#Region "ISupportInitialize"
        ' The designers bracket their property sets with these; nothing needs deferring.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
#End Region

#Region "Events"
        Public Event AddingRecord As EventHandler(Of CancelEventArgs)
        Public Event RecordAdded As EventHandler
        Public Event UpdatingRecord As EventHandler(Of CancelEventArgs)
        Public Event CellValueChanged As EventHandler(Of ColumnActionEventArgs)
        Public Event CellUpdated As EventHandler(Of ColumnActionEventArgs)
        Public Event CellEdited As EventHandler(Of ColumnActionEventArgs)
        Public Event ColumnButtonClick As EventHandler(Of ColumnActionEventArgs)
        Public Event ColumnAutoSize As EventHandler(Of ColumnActionEventArgs)
        Public Event ColumnMoved As EventHandler(Of ColumnActionEventArgs)
        Public Event ColumnVisibleChanged As EventHandler(Of ColumnActionEventArgs)
        Public Event SizingColumn As EventHandler(Of SizingColumnEventArgs)
        Public Event FormattingRow As EventHandler(Of RowLoadEventArgs)
        Public Event GroupsChanging As EventHandler(Of GroupsChangingEventArgs)
        Public Event GroupsChanged As EventHandler(Of GroupsChangedEventArgs)
        Public Event RootTableChanged As EventHandler
        Public Event RowCheckStateChanged As EventHandler(Of RowCheckStateChangeEventArgs)
        Public Event RowDoubleClick As EventHandler(Of RowActionEventArgs)
        Public Event RowExpanded As EventHandler(Of RowActionEventArgs)
        Public Event RowCollapsed As EventHandler(Of RowActionEventArgs)
        Public Event SelectionChanged As EventHandler
        Public Event SortKeysChanged As EventHandler
#End Region

#Region "Properties"
        ''' <summary>The columns, sort keys and groups of the grid's rows.</summary>
        Public Property RootTable As GridEXTable
            Get
                If _root Is Nothing Then _root = New GridEXTable With {.Grid = Me}
                Return _root
            End Get
            Set(value As GridEXTable)
                If _root IsNot Nothing AndAlso _root IsNot value Then _root.Grid = Nothing
                _root = value
                If value IsNot Nothing Then value.Grid = Me
                TableChanged(True)
                RaiseEvent RootTableChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property SelectedItems As GridEXSelectedItemCollection
        Public ReadOnly Property FormatStyles As New GridEXFormatStyleCollection
        ''' <summary>
        ''' Layouts is never read or filled by the stub, so no saved grid layout is ever applied,
        ''' unlike the Janus grid, whose layouts restore stored grid settings.
        ''' </summary>
        Public ReadOnly Property Layouts As New GridEXLayoutCollection
        Public Property RowFormatStyle As New GridEXFormatStyle
        Public Property PreviewRowFormatStyle As New GridEXFormatStyle
        Public Property BoundMode As BoundMode = BoundMode.Bound
        Public Property GroupByBoxVisible As Boolean = True
        Public Property AutomaticSort As Boolean = True
        Public Property Hierarchical As Boolean
        Public Property AllowChildTableGroups As Boolean
        ''' <summary>
        ''' These four appearance settings are only stored, and nothing in this stub reads them. The
        ''' DataGridView keeps its own system look, whereas the Janus grid paints itself in the
        ''' chosen visual style and colour scheme.
        ''' </summary>
        Public Property VisualStyle As VisualStyle
        Public Property Office2007ColorScheme As Office2007ColorScheme
        Public Property Office2007CustomColor As Color = Color.Empty
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property View As View = View.TableView
        Public Property ViewMode As ViewMode = ViewMode.TableView
        Public Property ImageList As ImageList
        ''' <summary>
        ''' HideSelection through EditMode are plain stored values that no code in this stub reads.
        ''' Setting them changes nothing on screen, unlike the Janus grid, where they change how the
        ''' selection, row headers, group totals and editing behave.
        ''' </summary>
        Public Property HideSelection As HideSelection
        Public Property RowHeaderContent As RowHeaderContent
        Public Property GroupTotals As GroupTotals
        Public Property GroupMode As GroupMode
        Public Property CellSelectionMode As CellSelectionMode
        Public Property EditMode As EditMode

        Public Property AllowEdit As InheritableBoolean
            Get
                Return _allowEdit
            End Get
            Set(value As InheritableBoolean)
                _allowEdit = value
                TableChanged(True)
            End Set
        End Property

        ''' <summary>True shows the DataGridView's new-row line, where the user adds records.</summary>
        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _allowAddNew
            End Get
            Set(value As InheritableBoolean)
                _allowAddNew = value
                Dgv.AllowUserToAddRows = (value = InheritableBoolean.True)
            End Set
        End Property

        Public Property SelectionMode As SelectionMode
            Get
                Return _selectionMode
            End Get
            Set(value As SelectionMode)
                _selectionMode = value
                Dgv.MultiSelect = (value <> SelectionMode.SingleSelection)
            End Set
        End Property

        Public Property RowHeaders As InheritableBoolean
            Get
                Return _rowHeaders
            End Get
            Set(value As InheritableBoolean)
                _rowHeaders = value
                TableChanged(False)
            End Set
        End Property

        Public Property FrozenColumns As Integer
            Get
                Return _frozenColumns
            End Get
            Set(value As Integer)
                _frozenColumns = value
                TableChanged(True)
            End Set
        End Property

        Public Property AllowColumnDrag As Boolean
            Get
                Return Dgv.AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                Dgv.AllowUserToOrderColumns = value
            End Set
        End Property

        Public Property AlternatingColors As Boolean
            Get
                Return _alternatingColors
            End Get
            Set(value As Boolean)
                _alternatingColors = value
                Dgv.AlternatingRowsDefaultCellStyle.BackColor = If(value, Color.FromArgb(238, 243, 250), Color.Empty)
            End Set
        End Property

        ''' <summary>Columns stretch to fill the grid's width.</summary>
        Public Property ColumnAutoResize As Boolean
            Get
                Return Dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End Get
            Set(value As Boolean)
                Dgv.AutoSizeColumnsMode = If(value, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property ScrollBars As ScrollBars
            Get
                Return _scrollBars
            End Get
            Set(value As ScrollBars)
                _scrollBars = value
                Dgv.ScrollBars = If(value = ScrollBars.Automatic, System.Windows.Forms.ScrollBars.Both, CType(CInt(value), System.Windows.Forms.ScrollBars))
            End Set
        End Property

        ''' <summary>Number of rows shown (records, group headers and expanded child rows).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                EnsureView()
                Return _shown.Count
            End Get
        End Property

        ''' <summary>Index (in RootTable.Columns) of the current cell's column, -1 if none.</summary>
        Public Property Col As Integer
            Get
                Dim c = CurrentColumn
                Return If(c Is Nothing, -1, c.Index)
            End Get
            Set(value As Integer)
                CurrentColumn = RootTable.Columns(value)
            End Set
        End Property

        Public Property CurrentColumn As GridEXColumn
            Get
                EnsureView()
                If Dgv.CurrentCell Is Nothing Then Return Nothing
                Return DirectCast(Dgv.Columns(Dgv.CurrentCell.ColumnIndex).Tag, GridEXColumn)
            End Get
            Set(value As GridEXColumn)
                EnsureView()
                If value?.Dgv Is Nothing OrElse Not value.Dgv.Visible OrElse Dgv.CurrentCell Is Nothing Then Return
                Dgv.CurrentCell = Dgv.Rows(Dgv.CurrentCell.RowIndex).Cells(value.Dgv.Index)
            End Set
        End Property

        ''' <summary>A DataTable, DataView, DataSet (with SetDataBinding's member) or list whose items become the records.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                SetDataBinding(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse Dgv.ContainsFocus
            End Get
        End Property
#End Region

#Region "Rows"
        ''' <summary>Adds a record; values fill the columns in RootTable.Columns order.</summary>
        Public Function AddItem(ParamArray values() As Object) As GridEXRow
            Dim r As New GridEXRow(Me, Nothing, RowType.Record)
            If values IsNot Nothing Then
                For i = 0 To Math.Min(values.Length, RootTable.Columns.Count) - 1
                    r.SetValue(RootTable.Columns(i), values(i), False)
                Next
            End If
            _records.Add(r)
            TableChanged(False)
            Return r
        End Function
        Public Function AddItem() As GridEXRow
            Return AddItem(New Object() {})
        End Function
        ''' <summary>Adds a child-table row under a record (hierarchical grids).</summary>
        Public Function AddItem(parent As GridEXRow, table As GridEXTable) As GridEXRow
            Dim r As New GridEXRow(Me, table, RowType.Record) With {.ModelParent = parent}
            parent.ChildRows.Add(r)
            TableChanged(False)
            Return r
        End Function

        Public Sub ClearItems()
            _records.Clear()
            TableChanged(False)
        End Sub

        ''' <summary>The top-level rows: group headers when grouped, else the records.</summary>
        Public Function GetRows() As GridEXRow()
            EnsureView()
            Return _top.ToArray()
        End Function

        ''' <summary>The current row.</summary>
        Public Function GetRow() As GridEXRow
            EnsureView()
            Return If(Dgv.CurrentCell Is Nothing, Nothing, ShownRow(Dgv.CurrentCell.RowIndex))
        End Function
        Public Function GetRow(index As Integer) As GridEXRow
            EnsureView()
            Return ShownRow(index)
        End Function

        ''' <summary>The part of the grid at a point of its client area (the mouse events' coordinates).</summary>
        Public Function HitTest(x As Integer, y As Integer) As GridArea
            EnsureView()
            Dim h = Dgv.HitTest(x - Dgv.Left, y - Dgv.Top)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    Return If(ShownRow(h.RowIndex)?.RowType = RowType.Record, GridArea.Cell, GridArea.GroupRow)
                Case DataGridViewHitTestType.ColumnHeader
                    Return GridArea.ColumnHeader
                Case DataGridViewHitTestType.RowHeader
                    Return GridArea.RowHeader
                Case Else
                    Return GridArea.Background
            End Select
        End Function
        ''' <summary>The column at a point, Nothing off the columns.</summary>
        Public Function ColumnFromPoint(x As Integer, y As Integer) As GridEXColumn
            EnsureView()
            Dim h = Dgv.HitTest(x - Dgv.Left, y - Dgv.Top)
            Return If(h.ColumnIndex < 0, Nothing, TryCast(Dgv.Columns(h.ColumnIndex).Tag, GridEXColumn))
        End Function
        ''' <summary>The position (for GetRow) of the shown row at a point, -1 off the rows.</summary>
        Public Function RowPositionFromPoint(x As Integer, y As Integer) As Integer
            EnsureView()
            Return Dgv.HitTest(x - Dgv.Left, y - Dgv.Top).RowIndex
        End Function

        Public Function GetCheckedRows() As GridEXRow()
            EnsureView()
            Return AllRecords(_top).Where(Function(r) r.IsChecked).ToArray()
        End Function

        Public Sub UnCheckAllRecords()
            EnsureView()
            For Each r In AllRecords(_top)
                r.CheckState = RowCheckState.Unchecked
            Next
        End Sub

        Public Function MoveTo(row As GridEXRow) As Boolean
            If row Is Nothing Then Return False
            EnsureView()
            If row.ShownIndex < 0 Then      ' open the groups / parents it is hidden in
                Dim p = row.Parent
                While p IsNot Nothing
                    p.SetExpanded(True)
                    p = p.Parent
                End While
                TableChanged(False)
                EnsureView()
            End If
            If row.ShownIndex < 0 Then Return False
            MoveToRowIndex(row.ShownIndex)
            Return True
        End Function

        ''' <summary>Makes the shown row at this index the current (and selected) row.</summary>
        Public Sub MoveToRowIndex(index As Integer)
            EnsureView()
            Dim fc = FirstVisibleColumn()
            If fc Is Nothing OrElse index < 0 OrElse index >= _shown.Count Then Return
            Dim before = GetRowQuiet()
            _quiet += 1
            Try
                Dgv.CurrentCell = Dgv.Rows(index).Cells(fc.Index)
            Finally
                _quiet -= 1
            End Try
            If GetRowQuiet() IsNot before Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub ExpandRecords()
            SetExpanded(RowType.Record, True)
        End Sub
        Public Sub CollapseRecords()
            SetExpanded(RowType.Record, False)
        End Sub
        Public Sub CollapseGroups()
            SetExpanded(RowType.GroupHeader, False)
        End Sub

        Public Sub AutoSizeColumns()
            AutoSizeColumns(RootTable)
        End Sub
        ''' <summary>Fits the shown columns to their captions and values.</summary>
        Public Sub AutoSizeColumns(table As GridEXTable)
            EnsureView()
            _quiet += 1
            Try
                For Each dc As DataGridViewColumn In Dgv.Columns
                    If Not dc.Visible Then Continue For
                    Dgv.AutoResizeColumn(dc.Index, DataGridViewAutoSizeColumnMode.AllCells)
                    DirectCast(dc.Tag, GridEXColumn).SetWidthFromGrid(dc.Width)
                Next
            Finally
                _quiet -= 1
            End Try
        End Sub
#End Region

#Region "Data binding"
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            If TypeOf _boundList Is IBindingList Then RemoveHandler DirectCast(_boundList, IBindingList).ListChanged, AddressOf BoundListChanged
            _dataSource = dataSource
            _boundList = Nothing
            If TypeOf dataSource Is System.Data.DataSet AndAlso dataMember <> "" Then
                _boundList = TryCast(ListBindingHelper.GetList(dataSource, dataMember), IList)
            ElseIf dataSource IsNot Nothing Then
                _boundList = TryCast(ListBindingHelper.GetList(dataSource), IList)
            End If
            If TypeOf _boundList Is IBindingList Then AddHandler DirectCast(_boundList, IBindingList).ListChanged, AddressOf BoundListChanged
            If _root Is Nothing AndAlso _boundList IsNot Nothing Then RetrieveStructure()
            LoadBoundRecords()
        End Sub

        ''' <summary>Makes a new RootTable with one column per field of the data source's items.</summary>
        Public Sub RetrieveStructure()
            Dim t As New GridEXTable
            If _boundList IsNot Nothing Then
                For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(_boundList)
                    Dim isBool = pd.PropertyType Is GetType(Boolean) OrElse pd.PropertyType Is GetType(Boolean?)
                    t.Columns.Add(pd.Name, If(isBool, ColumnType.CheckBox, ColumnType.Text))
                Next
            End If
            RootTable = t
        End Sub

        ''' <summary>One record per item of the bound list; rows already made for an item are kept.</summary>
        Private Sub LoadBoundRecords()
            Dim old As New Dictionary(Of Object, GridEXRow)
            For Each r In _records
                If r.DataItem IsNot Nothing AndAlso Not old.ContainsKey(r.DataItem) Then old(r.DataItem) = r
            Next
            _records.Clear()
            If _boundList IsNot Nothing Then
                For Each item In _boundList
                    Dim r As GridEXRow = Nothing
                    If Not old.TryGetValue(item, r) Then r = New GridEXRow(Me, Nothing, RowType.Record) With {.DataItem = item}
                    _records.Add(r)
                Next
            End If
            TableChanged(False)
        End Sub

        Private Sub BoundListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then TableChanged(False) Else LoadBoundRecords()
        End Sub
#End Region

#Region "Building the view"
        ''' <summary>Columns changed (columns:=True) or rows, sort keys or groups changed: rebuild soon.</summary>
        Friend Sub TableChanged(columns As Boolean)
            If columns Then _columnsDirty = True
            _rowsDirty = True
            If Not _posted AndAlso IsHandleCreated AndAlso Not Disposing Then
                _posted = True
                BeginInvoke(New MethodInvoker(AddressOf PostedRebuild))
            End If
        End Sub

        Private Sub PostedRebuild()
            _posted = False
            EnsureView()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _rowsDirty Then _posted = False : TableChanged(False)
        End Sub

        ''' <summary>Shows pending changes at once, then repaints.</summary>
        Public Overrides Sub Refresh()
            EnsureView()
            MyBase.Refresh()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Dgv.Focus()
        End Sub

        ''' <summary>A column property changed: shown at once, or the columns are rebuilt.</summary>
        Friend Sub ColumnChanged(col As GridEXColumn, structural As Boolean)
            If structural OrElse col.Dgv Is Nothing OrElse _columnsDirty Then TableChanged(True) : Return
            _quiet += 1
            Try
                ApplyColumn(col, col.Dgv)
            Finally
                _quiet -= 1
            End Try
        End Sub

        ''' <summary>Brings the DataGridView up to date with the rows, columns, sort keys and groups.</summary>
        Friend Sub EnsureView()
            If _quiet > 0 OrElse Not (_rowsDirty OrElse _columnsDirty) Then Return
            If Dgv.IsCurrentCellInEditMode Then Dgv.EndEdit()
            Dim current = If(Dgv.CurrentCell Is Nothing, Nothing, ShownRow(Dgv.CurrentCell.RowIndex))
            Dim selected = RawSelectedRows()
            Dim firstShown = If(Dgv.IsHandleCreated AndAlso _shown.Count > 0, Dgv.FirstDisplayedScrollingRowIndex, -1)
            _quiet += 1
            Try
                If _columnsDirty Then MakeColumns()
                _columnsDirty = False : _rowsDirty = False
                BuildView()
                FillGrid()
                ' The current row stays current; on a fresh fill the first row becomes current but not
                ' selected (the Janus grid selects no row the program adds, so a click on it selects it).
                Dim fc = FirstVisibleColumn()
                If fc IsNot Nothing AndAlso _shown.Count > 0 Then
                    Dim idx = If(current IsNot Nothing AndAlso current.ShownIndex >= 0, current.ShownIndex, 0)
                    Dgv.CurrentCell = Dgv.Rows(idx).Cells(fc.Index)
                    Dgv.ClearSelection()      ' Mono selects the row it makes current
                    For Each r In selected
                        If r.ShownIndex >= 0 Then Dgv.Rows(r.ShownIndex).Selected = True
                    Next
                    If firstShown >= 0 AndAlso firstShown < _shown.Count Then Dgv.FirstDisplayedScrollingRowIndex = firstShown
                End If
            Finally
                _quiet -= 1
            End Try
            ' Rows added, removed or refilled by the program raise no SelectionChanged (as the Janus grid).
            For Each r In _shown.ToArray()
                RaiseFormatting(r)
            Next
        End Sub

        Private Sub MakeColumns()
            For Each dc As DataGridViewColumn In Dgv.Columns
                DirectCast(dc.Tag, GridEXColumn).Dgv = Nothing
            Next
            Dgv.Columns.Clear()
            Dgv.ColumnHeadersVisible = (RootTable.ColumnHeaders <> InheritableBoolean.False)
            Dim visibleCount = 0
            For Each c In RootTable.Columns.Order
                Dim dc As DataGridViewColumn
                If c.IsCheckBox Then
                    dc = New DataGridViewCheckBoxColumn
                ElseIf c.ColumnType = ColumnType.Image Then
                    dc = New DataGridViewImageColumn
                    dc.DefaultCellStyle.NullValue = Nothing
                ElseIf c.ButtonStyle = ColumnButtonStyle.ButtonCell Then
                    dc = New DataGridViewButtonColumn
                Else
                    dc = New DataGridViewTextBoxColumn
                End If
                dc.Tag = c
                dc.Name = c.Key
                dc.MinimumWidth = 2
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                c.Dgv = dc
                Dgv.Columns.Add(dc)
                ApplyColumn(c, dc)
                If c.Visible AndAlso visibleCount < _frozenColumns Then dc.Frozen = True : visibleCount += 1
            Next
        End Sub

        Private Sub ApplyColumn(c As GridEXColumn, dc As DataGridViewColumn)
            dc.HeaderText = c.Caption
            dc.Width = Math.Max(c.Width, dc.MinimumWidth)
            dc.Visible = c.Visible
            dc.ReadOnly = Not c.ActAsSelector AndAlso (_allowEdit = InheritableBoolean.False OrElse c.EditType = EditType.NoEdit)
            dc.DefaultCellStyle.Format = c.FormatString
            dc.DefaultCellStyle.Alignment = Align(c.TextAlignment)
            dc.DefaultCellStyle.WrapMode = If(c.WordWrap, DataGridViewTriState.True, DataGridViewTriState.NotSet)
            dc.HeaderCell.Style.Alignment = Align(c.HeaderAlignment)
        End Sub

        Private Shared Function Align(a As TextAlignment) As DataGridViewContentAlignment
            Select Case a
                Case TextAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case TextAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
                Case TextAlignment.Near : Return DataGridViewContentAlignment.MiddleLeft
                Case Else : Return DataGridViewContentAlignment.NotSet
            End Select
        End Function

        ''' <summary>Sorts the records, groups them under group header rows and lists the rows to show.</summary>
        Private Sub BuildView()
            SaveGroupState(_top)
            For Each r In _shown
                r.ShownIndex = -1
            Next
            _shown.Clear()
            Dim recs As New List(Of GridEXRow)(_records)
            For Each r In recs
                r.GroupParent = Nothing
            Next
            SortRows(recs)
            _top = If(RootTable.Groups.Count > 0, MakeGroups(recs, 0, Nothing, ""), recs)
            AddShown(_top, 0)
            For Each dc As DataGridViewColumn In Dgv.Columns
                Dim key = RootTable.SortKeys.Cast(Of GridEXSortKey).FirstOrDefault(Function(k) k.Column Is dc.Tag)
                dc.HeaderCell.SortGlyphDirection = If(key Is Nothing, System.Windows.Forms.SortOrder.None, CType(CInt(key.SortOrder), System.Windows.Forms.SortOrder))
            Next
        End Sub

        Private Sub AddShown(rows As List(Of GridEXRow), level As Integer)
            For Each r In rows
                r.Level = level
                r.ShownIndex = _shown.Count
                _shown.Add(r)
                If r.Expanded AndAlso r.ChildRows.Count > 0 Then AddShown(r.ChildRows, level + 1)
            Next
        End Sub

        Private Sub SortRows(rows As List(Of GridEXRow))
            Dim sorted As IOrderedEnumerable(Of GridEXRow) = Nothing
            For Each k As GridEXSortKey In RootTable.SortKeys
                If k.Column Is Nothing OrElse k.SortOrder = SortOrder.None Then Continue For
                Dim col = k.Column
                Dim cmp As New ValueComparer(col.SortComparer)
                Dim value = Function(r As GridEXRow) r.GetValue(col)
                Dim desc = (k.SortOrder = SortOrder.Descending)
                If sorted Is Nothing Then
                    sorted = If(desc, rows.OrderByDescending(value, cmp), rows.OrderBy(value, cmp))
                Else
                    sorted = If(desc, sorted.ThenByDescending(value, cmp), sorted.ThenBy(value, cmp))
                End If
            Next
            If sorted Is Nothing Then Return
            Dim list = sorted.ToList()
            rows.Clear()
            rows.AddRange(list)
        End Sub

        ''' <summary>One group header per distinct value of the level's group column, in value order.</summary>
        Private Function MakeGroups(recs As List(Of GridEXRow), level As Integer, parent As GridEXRow, path As String) As List(Of GridEXRow)
            Dim g = RootTable.Groups(level)
            Dim last = (level = RootTable.Groups.Count - 1)
            If g.Column Is Nothing Then Return If(last, recs, MakeGroups(recs, level + 1, parent, path))
            Dim buckets As New Dictionary(Of Object, List(Of GridEXRow))
            For Each r In recs
                Dim key = GroupKey(r.GetValue(g.Column), g.GroupInterval)
                If Not buckets.ContainsKey(key) Then buckets(key) = New List(Of GridEXRow)
                buckets(key).Add(r)
            Next
            Dim sortKey = RootTable.SortKeys.Cast(Of GridEXSortKey).FirstOrDefault(Function(k) k.Column Is g.Column)
            Dim keys = buckets.Keys.OrderBy(Function(k) k, New ValueComparer(g.Column.SortComparer)).ToList()
            If sortKey IsNot Nothing AndAlso sortKey.SortOrder = SortOrder.Descending Then keys.Reverse()
            Dim result As New List(Of GridEXRow)
            For Each key In keys
                Dim h As New GridEXRow(Me, Nothing, RowType.GroupHeader) With {.GroupValue = key, .GroupParent = parent}
                h.Values(g.Column.Key) = key
                h.GroupCaption = g.Column.Caption & ": " & GroupText(key, g, g.Column)
                Dim p = path & "|" & h.GroupCaption
                Dim expanded As Boolean
                h.SetExpanded(If(_groupState.TryGetValue(p, expanded), expanded, GroupMode <> GroupMode.Collapsed))
                h.GroupPath = p
                Dim children = If(last, buckets(key), MakeGroups(buckets(key), level + 1, h, p))
                For Each c In children
                    c.GroupParent = h
                Next
                h.ChildRows.AddRange(children)
                result.Add(h)
            Next
            Return result
        End Function

        Private Sub SaveGroupState(rows As List(Of GridEXRow))
            For Each r In rows
                If r.RowType <> RowType.GroupHeader Then Continue For
                _groupState(r.GroupPath) = r.Expanded
                SaveGroupState(r.ChildRows)
            Next
        End Sub

        Private Shared Function GroupKey(v As Object, interval As GroupInterval) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Select Case interval
                    Case GroupInterval.Date, GroupInterval.Day : Return d.Date
                    Case GroupInterval.Month, GroupInterval.DateMonthAndYear : Return New Date(d.Year, d.Month, 1)
                    Case GroupInterval.Year : Return d.Year
                End Select
            End If
            If interval = GroupInterval.Text Then Return v.ToString()
            Return v
        End Function

        Private Shared Function GroupText(key As Object, g As GridEXGroup, col As GridEXColumn) As String
            If TypeOf key Is DBNull Then Return ""
            If TypeOf key Is Date Then
                Select Case g.GroupInterval
                    Case GroupInterval.Month, GroupInterval.DateMonthAndYear : Return CDate(key).ToString("MMMM yyyy")
                    Case GroupInterval.Date, GroupInterval.Day : Return CDate(key).ToShortDateString()
                End Select
            End If
            If col.FormatString <> "" AndAlso TypeOf key Is IFormattable Then Return DirectCast(key, IFormattable).ToString(col.FormatString, Nothing)
            Return key.ToString()
        End Function

        Private Sub FillGrid()
            Dgv.Rows.Clear()
            Dgv.RowHeadersVisible = (_rowHeaders = InheritableBoolean.True) OrElse _shown.Any(Function(r) r.ChildRows.Count > 0)
            If Dgv.Columns.Count = 0 OrElse _shown.Count = 0 Then Return
            Dim rows(_shown.Count - 1) As DataGridViewRow
            For i = 0 To _shown.Count - 1
                rows(i) = New DataGridViewRow
                rows(i).CreateCells(Dgv)
                FillCells(_shown(i), rows(i))
            Next
            Dgv.Rows.AddRange(rows)
        End Sub

        ''' <summary>Puts a row's values (or group caption, or child-table values) into its DataGridView row.</summary>
        Private Sub FillCells(r As GridEXRow, dr As DataGridViewRow)
            Dim textCols = If(r.RowType = RowType.Record AndAlso r.Table Is RootTable, Nothing,
                              Dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso TypeOf c Is DataGridViewTextBoxColumn).OrderBy(Function(c) c.DisplayIndex).ToList())
            If r.RowType = RowType.GroupHeader Then
                dr.ReadOnly = True
                If textCols.Count > 0 Then SetCell(dr.Cells(textCols(0).Index), r.GroupCaption)
            ElseIf r.Table IsNot RootTable Then      ' child-table row: its visible columns into the grid's text columns, in order
                dr.ReadOnly = True
                Dim own = r.Table.Columns.Order.Where(Function(c) c.Visible).ToList()
                For k = 0 To Math.Min(own.Count, textCols.Count) - 1
                    SetCell(dr.Cells(textCols(k).Index), r.Cells(own(k)).Text)
                Next
            Else
                For Each dc As DataGridViewColumn In Dgv.Columns
                    Dim col = DirectCast(dc.Tag, GridEXColumn)
                    Dim v = r.GetValue(col)
                    If col.IsCheckBox Then
                        v = GridEXRow.ToBool(v)
                    ElseIf col.ColumnType = ColumnType.Image Then
                        v = If(r.Cells.Existing(col)?.ShownImage(), TryCast(v, Image))
                    End If
                    SetCell(dr.Cells(dc.Index), v)
                Next
            End If
            If r.ChildRows.Count > 0 Then dr.HeaderCell.Value = If(r.Expanded, "-", "+")
        End Sub

        Private Function FirstVisibleColumn() As DataGridViewColumn
            Return Dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
        End Function

        Private Shared Sub SetCell(cell As DataGridViewCell, v As Object)
            If Not Equals(cell.Value, v) Then cell.Value = v
        End Sub

        ''' <summary>Shows a row's current values, if it is shown.</summary>
        Friend Sub ShowValues(r As GridEXRow)
            If Not IsShown(r) Then Return
            _quiet += 1
            Try
                FillCells(r, Dgv.Rows(r.ShownIndex))
                Dgv.InvalidateRow(r.ShownIndex)
            Finally
                _quiet -= 1
            End Try
        End Sub

        Private Function IsShown(r As GridEXRow) As Boolean
            Return r.ShownIndex >= 0 AndAlso r.ShownIndex < _shown.Count AndAlso _shown(r.ShownIndex) Is r AndAlso r.ShownIndex < Dgv.Rows.Count
        End Function

        Private Function ShownRow(index As Integer) As GridEXRow
            Return If(index >= 0 AndAlso index < _shown.Count, _shown(index), Nothing)
        End Function

        ''' <summary>A record was edited (EndEdit): show and format it again; re-sort / regroup if needed.</summary>
        Friend Sub RowEdited(r As GridEXRow)
            If RootTable.SortKeys.Count > 0 OrElse RootTable.Groups.Count > 0 Then TableChanged(False)
            If IsShown(r) Then
                ShowValues(r)
                RaiseFormatting(r)
            End If
        End Sub

        Friend Sub DeleteRow(r As GridEXRow)
            If r.RowType = RowType.GroupHeader Then
                For Each c In r.GetChildRecords()
                    DeleteRow(c)
                Next
                Return
            End If
            If r.ModelParent IsNot Nothing Then
                r.ModelParent.ChildRows.Remove(r)
            Else
                _records.Remove(r)
                If r.DataItem IsNot Nothing AndAlso _boundList IsNot Nothing AndAlso Not _boundList.IsFixedSize Then _boundList.Remove(r.DataItem)
            End If
            TableChanged(False)
        End Sub

        Private Sub SetExpanded(type As RowType, value As Boolean)
            EnsureView()
            SetExpanded(_top, type, value)
            TableChanged(False)
        End Sub
        Private Sub SetExpanded(rows As List(Of GridEXRow), type As RowType, value As Boolean)
            For Each r In rows
                If r.RowType = type AndAlso r.ChildRows.Count > 0 Then r.SetExpanded(value)
                SetExpanded(r.ChildRows, type, value)
            Next
        End Sub

        Private Function AllRecords(rows As List(Of GridEXRow)) As IEnumerable(Of GridEXRow)
            Return rows.SelectMany(Function(r) If(r.RowType = RowType.GroupHeader, AllRecords(r.ChildRows), {r}))
        End Function

        ''' <summary>The selected rows, top to bottom.</summary>
        Friend Function SelectedRows() As List(Of GridEXRow)
            EnsureView()
            Return RawSelectedRows()
        End Function
        Private Function RawSelectedRows() As List(Of GridEXRow)
            Return Dgv.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(d) d.Index).Select(Function(d) ShownRow(d.Index)).Where(Function(r) r IsNot Nothing).ToList()
        End Function
        Private Function GetRowQuiet() As GridEXRow
            Return If(Dgv.CurrentCell Is Nothing, Nothing, ShownRow(Dgv.CurrentCell.RowIndex))
        End Function

        ''' <summary>The rows shown, top to bottom (for printing).</summary>
        Friend Function ShownRows() As List(Of GridEXRow)
            EnsureView()
            Return New List(Of GridEXRow)(_shown)
        End Function
#End Region

#Region "Formatting"
        Private Sub RaiseFormatting(r As GridEXRow)
            If _formatting Is r Then Return
            Dim outer = _formatting
            _formatting = r
            Try
                RaiseEvent FormattingRow(Me, New RowLoadEventArgs(r))
            Finally
                _formatting = outer
            End Try
            ApplyStyle(r)
        End Sub

        ''' <summary>Colours and fonts of a shown row: grid and table row styles, column CellStyle, RowStyle, cell FormatStyle (later wins).</summary>
        Friend Sub ApplyStyle(r As GridEXRow)
            If _formatting Is r OrElse Not IsShown(r) Then Return
            Dim dr = Dgv.Rows(r.ShownIndex)
            For Each dc As DataGridViewColumn In Dgv.Columns
                Dim col = DirectCast(dc.Tag, GridEXColumn)
                Dim styles = {RowFormatStyle, r.Table.RowFormatStyle, If(r.RowType = RowType.Record, col.CellStyle, Nothing), r.RowStyle,
                              If(r.Table Is RootTable, r.Cells.Existing(col)?.FormatStyle, Nothing)}
                Dim st = dr.Cells(dc.Index).Style
                st.BackColor = Pick(styles, Function(s) s.BackColor)
                st.ForeColor = Pick(styles, Function(s) s.ForeColor)
                st.Font = styles.LastOrDefault(Function(s) s IsNot Nothing AndAlso s.Font IsNot Nothing)?.Font
                If r.RowType = RowType.GroupHeader AndAlso st.BackColor.IsEmpty Then st.BackColor = SystemColors.ControlLight
            Next
        End Sub

        Private Shared Function Pick(styles() As GridEXFormatStyle, part As Func(Of GridEXFormatStyle, Color)) As Color
            Dim c = Color.Empty
            For Each s In styles
                If s IsNot Nothing AndAlso Not part(s).IsEmpty Then c = part(s)
            Next
            Return c
        End Function

        ' Group headers are drawn across the whole row: indent, +/- and caption.
        Private Sub Dgv_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles Dgv.RowPostPaint
            Dim r = ShownRow(e.RowIndex)
            If r Is Nothing OrElse r.RowType <> RowType.GroupHeader Then Return
            Dim x = If(Dgv.RowHeadersVisible, Dgv.RowHeadersWidth, 0)
            Dim rect As New Rectangle(e.RowBounds.Left + x, e.RowBounds.Top, e.RowBounds.Width - x, e.RowBounds.Height - 1)
            Dim sel = (e.State And DataGridViewElementStates.Selected) <> 0
            Dim back = If(sel, SystemColors.Highlight, If(r.RowStyle Is Nothing OrElse r.RowStyle.BackColor.IsEmpty, SystemColors.ControlLight, r.RowStyle.BackColor))
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, rect)
            End Using
            Dim text = New String(" "c, r.Level * 4) & r.GroupCaption
            Using f As New Font(Dgv.Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, text, f, rect, If(sel, SystemColors.HighlightText, SystemColors.ControlText),
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End Using
        End Sub

        ' Format styles with a gradient (BackColorGradient + BackgroundGradientMode) are painted as one.
        Private Sub Dgv_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles Dgv.CellPainting
            Dim r = ShownRow(e.RowIndex)
            If r Is Nothing OrElse e.ColumnIndex < 0 OrElse r.RowType <> RowType.Record OrElse r.Table IsNot RootTable Then Return
            Dim fs = If(r.Cells.Existing(DirectCast(Dgv.Columns(e.ColumnIndex).Tag, GridEXColumn))?.FormatStyle, r.RowStyle)
            If fs Is Nothing OrElse fs.BackgroundGradientMode = BackgroundGradientMode.Empty OrElse fs.BackColorGradient.IsEmpty Then Return
            If (e.State And DataGridViewElementStates.Selected) <> 0 OrElse e.CellBounds.Width <= 0 OrElse e.CellBounds.Height <= 0 Then Return
            Using b As New LinearGradientBrush(e.CellBounds, e.CellStyle.BackColor, fs.BackColorGradient, CType(CInt(fs.BackgroundGradientMode) - 1, LinearGradientMode))
                e.Graphics.FillRectangle(b, e.CellBounds)
            End Using
            e.Paint(e.CellBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.Background)
            e.Handled = True
        End Sub
#End Region

#Region "User actions"
        ' A click can change the DataGridView's selection several times (clear, then select); the grid
        ' raises SelectionChanged once, when the message that changed it is done.
        Private Sub Dgv_SelectionChanged(sender As Object, e As EventArgs) Handles Dgv.SelectionChanged
            If _quiet > 0 OrElse _selectionPosted OrElse Disposing OrElse IsDisposed Then Return
            If Not IsHandleCreated Then RaiseEvent SelectionChanged(Me, EventArgs.Empty) : Return
            _selectionPosted = True
            BeginInvoke(New MethodInvoker(AddressOf PostedSelectionChanged))
        End Sub

        ' Also called first by the mouse, key and cell events, so SelectionChanged comes before them.
        Private Sub PostedSelectionChanged()
            If Not _selectionPosted Then Return
            _selectionPosted = False
            If Not IsDisposed Then RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellDoubleClick
            PostedSelectionChanged()
            Dim r = ShownRow(e.RowIndex)
            If r Is Nothing Then Return
            RaiseEvent RowDoubleClick(Me, New RowActionEventArgs(r))
            If r.RowType = RowType.GroupHeader Then Toggle(r)
        End Sub

        Private Sub Dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellContentClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse TypeOf Dgv.Columns(e.ColumnIndex) IsNot DataGridViewButtonColumn Then Return
            PostedSelectionChanged()
            RaiseEvent ColumnButtonClick(Me, New ColumnActionEventArgs(DirectCast(Dgv.Columns(e.ColumnIndex).Tag, GridEXColumn)))
        End Sub

        Private Sub Dgv_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv.RowHeaderMouseClick
            Dim r = ShownRow(e.RowIndex)
            If r IsNot Nothing AndAlso r.ChildRows.Count > 0 Then Toggle(r)
        End Sub

        Private Sub Toggle(r As GridEXRow)
            r.SetExpanded(Not r.Expanded)
            TableChanged(False)
            If r.Expanded Then RaiseEvent RowExpanded(Me, New RowActionEventArgs(r)) Else RaiseEvent RowCollapsed(Me, New RowActionEventArgs(r))
        End Sub

        ' A right click makes the row under the mouse current, as a left click does.
        Private Sub Dgv_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv.CellMouseDown
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso Not Dgv.Rows(e.RowIndex).Selected Then MoveToRowIndex(e.RowIndex)
        End Sub

        ' Mono's DataGridView begins editing at a press on the current cell, and its editor would then take
        ' a double-click's second click, so the grid's DoubleClick / MouseDoubleClick / RowDoubleClick never
        ' came. Editing a press begins waits until no second click has come; typing or F2 begins it at once.
        Private WithEvents EditDelay As New System.Windows.Forms.Timer With {.Interval = SystemInformation.DoubleClickTime}
        Private _pressClicks As Integer

        Private Sub Dgv_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles Dgv.CellBeginEdit
            If Control.MouseButtons = MouseButtons.None OrElse TypeOf Dgv.CurrentCell Is DataGridViewCheckBoxCell Then Return
            e.Cancel = True
            If _pressClicks = 1 Then EditDelay.Start()
        End Sub

        Private Sub EditDelay_Tick(sender As Object, e As EventArgs) Handles EditDelay.Tick
            EditDelay.Stop()
            If Not IsDisposed Then Dgv.BeginEdit(True)
        End Sub

        ' Check boxes take their new value at the click, not when the cell is left.
        Private Sub Dgv_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Dgv.CurrentCellDirtyStateChanged
            If Dgv.IsCurrentCellDirty AndAlso TypeOf Dgv.CurrentCell Is DataGridViewCheckBoxCell Then Dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ' Mono toggles a check box at the click without raising the dirty state: commit it there.
        Private Sub Dgv_CheckBoxContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellContentClick
            If TypeOf Dgv.CurrentCell Is DataGridViewCheckBoxCell Then Dgv.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Private Sub Dgv_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Dgv.CellValueChanged
            If _quiet > 0 OrElse e.ColumnIndex < 0 Then Return
            PostedSelectionChanged()
            Dim r = ShownRow(e.RowIndex)
            If r Is Nothing OrElse r.RowType <> RowType.Record OrElse r.Table IsNot RootTable Then Return
            Dim col = DirectCast(Dgv.Columns(e.ColumnIndex).Tag, GridEXColumn)
            Dim v = Dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            If col.ActAsSelector Then
                r.SetValue(col, v, False)
                RaiseEvent RowCheckStateChanged(Me, New RowCheckStateChangeEventArgs(CheckStateChangeType.RowChange, r, r.CheckState))
                Return
            End If
            Dim old = r.GetValue(col)
            r.SetValue(col, v, False)
            Dim a As New ColumnActionEventArgs(col)
            RaiseEvent CellValueChanged(Me, a)
            Dim ce As New CancelEventArgs
            RaiseEvent UpdatingRecord(Me, ce)
            If ce.Cancel Then r.SetValue(col, old, True) : Return
            RaiseEvent CellUpdated(Me, a)
            RaiseEvent CellEdited(Me, a)
            RowEdited(r)
        End Sub

        ' A row typed into the new-row line becomes a record.
        Private Sub Dgv_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles Dgv.UserAddedRow
            Dim ce As New CancelEventArgs
            RaiseEvent AddingRecord(Me, ce)
            If ce.Cancel Then TableChanged(False) : Return
            Dim r As New GridEXRow(Me, Nothing, RowType.Record)
            _records.Add(r)
            r.ShownIndex = _shown.Count
            _shown.Add(r)
            RaiseEvent RecordAdded(Me, EventArgs.Empty)
        End Sub

        Private Sub Dgv_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Dgv.ColumnHeaderMouseClick
            Dim col = DirectCast(Dgv.Columns(e.ColumnIndex).Tag, GridEXColumn)
            If e.Button = MouseButtons.Right Then
                ShowGroupMenu(col)
            ElseIf e.Button = MouseButtons.Left AndAlso col.ActAsSelector Then
                ' The selector's header checks every record, or unchecks them all when all are checked.
                Dim recs = AllRecords(_top).ToList()
                Dim state = If(recs.All(Function(r) r.IsChecked), RowCheckState.Unchecked, RowCheckState.Checked)
                For Each r In recs
                    r.CheckState = state
                Next
                RaiseEvent RowCheckStateChanged(Me, New RowCheckStateChangeEventArgs(CheckStateChangeType.HeaderChange, Nothing, state))
            ElseIf e.Button = MouseButtons.Left AndAlso AutomaticSort Then
                Dim keys = RootTable.SortKeys
                Dim order = SortOrder.Ascending
                If keys.Count = 1 AndAlso keys(0).Column Is col AndAlso keys(0).SortOrder = SortOrder.Ascending Then order = SortOrder.Descending
                keys.Clear()
                keys.Add(col.Key, order)
                RaiseEvent SortKeysChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ' The group-by box is not drawn; a right click on a column header groups by that column instead.
        Private Sub ShowGroupMenu(col As GridEXColumn)
            If Not GroupByBoxVisible Then Return
            Dim m As New ContextMenuStrip
            m.Items.Add("Group by " & col.Caption, Nothing, Sub() ChangeGroups(col))
            If RootTable.Groups.Count > 0 Then m.Items.Add("Remove grouping", Nothing, Sub() ChangeGroups(Nothing))
            m.Show(Cursor.Position)
        End Sub

        Private Sub ChangeGroups(col As GridEXColumn)
            Dim changing = If(col Is Nothing, RootTable.Groups.Cast(Of GridEXGroup).ToList(), New List(Of GridEXGroup) From {New GridEXGroup(col)})
            For Each g In changing
                Dim ce As New GroupsChangingEventArgs(g)
                RaiseEvent GroupsChanging(Me, ce)
                If ce.Cancel Then Return
            Next
            If col Is Nothing Then RootTable.Groups.Clear() Else RootTable.Groups.Add(changing(0))
            EnsureView()
            RaiseEvent GroupsChanged(Me, New GroupsChangedEventArgs)
        End Sub

        Private Sub Dgv_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Dgv.ColumnWidthChanged
            If _quiet > 0 Then Return
            Dim col = DirectCast(e.Column.Tag, GridEXColumn)
            col.SetWidthFromGrid(e.Column.Width)
            RaiseEvent SizingColumn(Me, New SizingColumnEventArgs(col, e.Column.Width))
        End Sub

        Private Sub Dgv_ColumnDividerDoubleClick(sender As Object, e As DataGridViewColumnDividerDoubleClickEventArgs) Handles Dgv.ColumnDividerDoubleClick
            If e.ColumnIndex >= 0 Then RaiseEvent ColumnAutoSize(Me, New ColumnActionEventArgs(DirectCast(Dgv.Columns(e.ColumnIndex).Tag, GridEXColumn)))
        End Sub

        ' Columns dragged to a new place: the table's order follows, then ColumnMoved for each one moved.
        Private Sub Dgv_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles Dgv.ColumnDisplayIndexChanged
            If _quiet > 0 Then Return
            Dim col = DirectCast(e.Column.Tag, GridEXColumn)
            If Not _movedColumns.Contains(col) Then _movedColumns.Add(col)
            If _movedColumns.Count = 1 Then BeginInvoke(New MethodInvoker(AddressOf ColumnsMoved))
        End Sub

        Private Sub ColumnsMoved()
            Dim order = RootTable.Columns.Order
            Dim shown = Dgv.Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) DirectCast(c.Tag, GridEXColumn)).ToList()
            order.Clear()
            order.AddRange(shown)
            Dim moved = _movedColumns.ToArray()
            _movedColumns.Clear()
            For Each c In moved
                RaiseEvent ColumnMoved(Me, New ColumnActionEventArgs(c))
            Next
        End Sub

        Private Sub Dgv_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles Dgv.DataError
            e.ThrowException = False
        End Sub

        ' The DataGridView fills the control, so its mouse and key events are the grid's.
        Private Sub Dgv_MouseDown(sender As Object, e As MouseEventArgs) Handles Dgv.MouseDown
            EditDelay.Stop()
            _pressClicks = If(e.Button = MouseButtons.Left, e.Clicks, 0)
            OnMouseDown(e)
        End Sub
        Private Sub Dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles Dgv.MouseUp
            PostedSelectionChanged()
            OnMouseUp(e)
        End Sub
        Private Sub Dgv_MouseMove(sender As Object, e As MouseEventArgs) Handles Dgv.MouseMove
            OnMouseMove(e)
        End Sub
        Private Sub Dgv_MouseClick(sender As Object, e As MouseEventArgs) Handles Dgv.MouseClick
            PostedSelectionChanged()
            OnMouseClick(e)
        End Sub
        Private Sub Dgv_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Dgv.MouseDoubleClick
            PostedSelectionChanged()
            OnMouseDoubleClick(e)
        End Sub
        Private Sub Dgv_Click(sender As Object, e As EventArgs) Handles Dgv.Click
            PostedSelectionChanged()
            OnClick(e)
        End Sub
        Private Sub Dgv_DoubleClick(sender As Object, e As EventArgs) Handles Dgv.DoubleClick
            PostedSelectionChanged()
            OnDoubleClick(e)
        End Sub
        Private Sub Dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles Dgv.KeyDown
            OnKeyDown(e)
        End Sub
        Private Sub Dgv_KeyUp(sender As Object, e As KeyEventArgs) Handles Dgv.KeyUp
            PostedSelectionChanged()
            OnKeyUp(e)
        End Sub
        Private Sub Dgv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Dgv.KeyPress
            PostedSelectionChanged()
            OnKeyPress(e)
        End Sub
#End Region

        ''' <summary>Orders cell values: empty first, same-type values by their own order, else as text.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)

            Private ReadOnly _custom As IComparer
            Public Sub New(custom As IComparer)
                _custom = custom
            End Sub

            Public Function Compare(a As Object, b As Object) As Integer Implements IComparer(Of Object).Compare
                If _custom IsNot Nothing Then Return _custom.Compare(a, b)
                Dim an = a Is Nothing OrElse TypeOf a Is DBNull, bn = b Is Nothing OrElse TypeOf b Is DBNull
                If an OrElse bn Then Return If(an, If(bn, 0, -1), 1)
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return DirectCast(a, IComparable).CompareTo(b)
                If IsNumber(a) AndAlso IsNumber(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
                Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
            End Function

            Private Shared Function IsNumber(v As Object) As Boolean
                Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                       TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single
            End Function
        End Class

    End Class

End Namespace

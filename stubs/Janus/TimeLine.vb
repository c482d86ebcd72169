' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.TimeLine), which can't be had here.
' Only the members the program uses: the timeline binds a list (DataSource) through the named members, puts the
' items in a row per group value on a time axis (a header of time ticks, a row header with the group caption,
' working-hour shading), lets the owner draw the areas named in OwnerDrawnArea, and lets the user drag an item
' to another time or row (ItemChanging, then DroppingItem; either may cancel).

Imports System.ComponentModel

Namespace Janus.Windows.TimeLine

    Public Enum GroupMode
        [Default]
        Collapsed
        Expanded
    End Enum

    Public Enum AlphaMode
        Opaque
        Transparent
        UseAlpha
    End Enum

    <Flags>
    Public Enum DayOfWeek
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    <Flags>
    Public Enum OwnerDrawnArea
        None = 0
        [Date] = 1
        GroupCaption = 2
        GroupRowBackground = 4
        ItemBarArea = 8
        RowHeader = 16
        TimelineItems = 32
    End Enum

    <Flags>
    Public Enum ThemedArea
        None = 0
        AppointmentGroup = 1
        Bars = 2
        GridLines = 4
        Groups = 8
        Headers = 16
        Items = 32
        Row_Header = 64
        ScrollButtons = 128
        TimeButtons = 256
        TimelineItems = 512
        TimelineScrollBars = 1024
    End Enum

    Public Enum GroupInterval
        Item
        Day
        DateMonthAndYear
    End Enum

    Public Enum TimeLineInterval
        Minute
        Hour
        Day
    End Enum

    Public Enum GridLines
        None
        Above
    End Enum

    Public Enum GridLineStyle
        Solid
        Dotted
    End Enum

    Public Enum ItemToolTip
        None
        Use
        DoubleClick
    End Enum

    Public Enum ItemSizeMode
        Fill
        SizeToPeriod
    End Enum

    Public Enum ItemChange
        None
        StartTime
        EndTime
        Text
    End Enum

    Public Enum RecurrenceEndMode
        NoEndDate
        AfterLast
    End Enum

    Public Enum RecurrenceType
        Daily
        Weekly
    End Enum

    Public Class TimeLineFormatStyle
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorAlphaMode As AlphaMode = AlphaMode.Opaque
        Public Property Alpha As Integer = 255

        Friend Function Effective() As Color
            Select Case BackColorAlphaMode
                Case AlphaMode.Transparent : Return Color.Transparent
                Case AlphaMode.UseAlpha : Return If(BackColor.IsEmpty, BackColor, Color.FromArgb(Math.Max(0, Math.Min(255, Alpha)), BackColor))
                Case Else : Return BackColor
            End Select
        End Function
    End Class

    ''' <summary>A scale of the time axis: ticks every Count × Interval, labelled with CustomFormat.</summary>
    Public Class TimeLineTier
        Public Property Font As Font = Control.DefaultFont
        Public Property Interval As TimeLineInterval
        Public Property Count As Integer = 1
        Public Property CustomFormat As String = ""

        Friend Sub New(interval As TimeLineInterval)
            Me.Interval = interval
        End Sub

        Friend ReadOnly Property Minutes As Double
            Get
                Dim unit = If(Interval = TimeLineInterval.Minute, 1.0, If(Interval = TimeLineInterval.Hour, 60.0, 1440.0))
                Return unit * Math.Max(1, Count)
            End Get
        End Property
    End Class

    Public Class DateRange
        Public Sub New(startDate As Date, endDate As Date)
            Me.StartDate = startDate
            Me.EndDate = endDate
        End Sub

        Public ReadOnly Property StartDate As Date
        Public ReadOnly Property EndDate As Date
    End Class

    Public Class WorkingHourRecurrencePattern
        Public Property PatternStartDate As Date = Date.MinValue
        Public Property RecurrenceEndMode As RecurrenceEndMode
        Public Property RecurrenceType As RecurrenceType
        Public Property StartTime As TimeSpan
        Public Property EndTime As TimeSpan

        Public Sub BeginEdit()
        End Sub

        Public Sub EndEdit()
        End Sub
    End Class

    ''' <summary>A span of hours shaded with FormatStyle: on the days of DayOfWeek, or as its RecurrencePattern says.</summary>
    Public Class TimeLineHourRange
        Public Property StartTime As TimeSpan
        Public Property EndTime As TimeSpan
        Public Property FormatStyle As New TimeLineFormatStyle
        Public Property RecurrencePattern As WorkingHourRecurrencePattern
        Public Property DayOfWeek As DayOfWeek

        Friend Function AppliesTo(day As Date) As Boolean
            Dim flag = CType(1 << CInt(day.DayOfWeek), DayOfWeek)
            If RecurrencePattern IsNot Nothing Then
                If day.Date < RecurrencePattern.PatternStartDate.Date Then Return False
                If RecurrencePattern.RecurrenceType = RecurrenceType.Daily Then Return True
            End If
            Return DayOfWeek = 0 OrElse (DayOfWeek And flag) <> 0
        End Function

        Friend ReadOnly Property FromTime As TimeSpan
            Get
                Return If(RecurrencePattern Is Nothing, StartTime, RecurrencePattern.StartTime)
            End Get
        End Property

        Friend ReadOnly Property ToTime As TimeSpan
            Get
                Return If(RecurrencePattern Is Nothing, EndTime, RecurrencePattern.EndTime)
            End Get
        End Property
    End Class

    Public Class TimeLineHourRangeCollection
        Inherits System.Collections.ObjectModel.Collection(Of TimeLineHourRange)
    End Class

    ''' <summary>Hours shaded on the days of DateRange only.</summary>
    Public Class WorkingHourException
        Public Property HourRange As New TimeLineHourRange
        Public Property DateRange As DateRange
    End Class

    Public Class WorkingHourExceptionCollection
        Inherits System.Collections.ObjectModel.Collection(Of WorkingHourException)
    End Class

    Public Class WorkingHourSchema
        Public ReadOnly Property WorkingHoursRange As New TimeLineHourRangeCollection
        Public ReadOnly Property Exceptions As New WorkingHourExceptionCollection
    End Class

    Public Class DropDownCalendar
        Public Property Name As String = ""
    End Class

    ''' <summary>The saved Janus layout of a timeline. Its string is kept but not read: the format is Janus's own.</summary>
    Public Class TimeLineLayout
        Public Property LayoutString As String = ""
    End Class

    ''' <summary>A field of the bound items, by its position among their properties.</summary>
    Public Class TimeLineField
        Friend Sub New(index As Integer)
            Me.Index = index
        End Sub

        Public ReadOnly Property Index As Integer
        ''' <summary>The property's name, once the timeline is bound (empty before).</summary>
        Public Property Name As String = ""
    End Class

    ''' <summary>The fields of the bound items, in the order of their properties.</summary>
    Public Class TimeLineFieldCollection
        Private ReadOnly _fields As New Dictionary(Of Integer, TimeLineField)

        Default Public ReadOnly Property Item(index As Integer) As TimeLineField
            Get
                If Not _fields.ContainsKey(index) Then _fields(index) = New TimeLineField(index)
                Return _fields(index)
            End Get
        End Property

        Friend Sub Resolve(props As PropertyDescriptorCollection)
            For Each f In _fields.Values
                f.Name = If(f.Index < props.Count, props(f.Index).Name, "")
            Next
        End Sub
    End Class

    ''' <summary>Groups the items into rows by the value of a field (a TimeLineField or a member name).</summary>
    Public Class TimeLineGroup
        Public Sub New(field As Object)
            Me.Field = field
        End Sub

        Public ReadOnly Property Field As Object
        Public Property GroupInterval As GroupInterval

        Friend Function ValueOf(data As Object) As Object
            Dim name = If(TypeOf Field Is TimeLineField, DirectCast(Field, TimeLineField).Name, CStr(Field))
            If String.IsNullOrEmpty(name) Then Return Nothing
            Dim v = TimeLine.Read(data, name)
            If TypeOf v Is Date AndAlso GroupInterval <> GroupInterval.Item Then v = DirectCast(v, Date).Date
            Return v
        End Function
    End Class

    Public Class TimeLineGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of TimeLineGroup)

        Private ReadOnly _owner As TimeLine

        Friend Sub New(owner As TimeLine)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TimeLineGroup)
            MyBase.InsertItem(index, item)
            _owner.Rebind()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.Rebind()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.Rebind()
        End Sub
    End Class

    Public Class TimeLineItem
        Friend Sub New(data As Object)
            DataRow = data
        End Sub

        ''' <summary>The bound object the item stands for.</summary>
        Public ReadOnly Property DataRow As Object
        ''' <summary>Width in pixels of the bar from the start to the end time (within the estimated span).</summary>
        Public Property DurationBarWidth As Integer

        Friend StartTime As Date
        Friend EndTime As Date
        Friend EstimatedStart As Date
        Friend EstimatedEnd As Date
        Friend Text As String = ""
        Friend ToolTipText As String = ""
        Friend Row As TimeLineGroupRow
        Friend Lane As Integer
        Friend Bounds As Rectangle
    End Class

    Public Class TimeLineGroupRow
        Friend Sub New(value As Object, isCaption As Boolean)
            Me.Value = value
            Me.IsCaption = isCaption
        End Sub

        Public ReadOnly Property Value As Object

        Public ReadOnly Property GroupCaption As String
            Get
                Return If(Value Is Nothing, "", Value.ToString())
            End Get
        End Property

        Public Function GetTimeLineItems() As TimeLineItem()
            Return Items.ToArray()
        End Function

        Friend ReadOnly IsCaption As Boolean
        Friend ReadOnly Items As New List(Of TimeLineItem)
        Friend Lanes As Integer = 1
        Friend Top As Integer
        Friend Height As Integer
    End Class

    Public Class ItemChangeCancelEventArgs
        Inherits CancelEventArgs

        Friend Sub New(item As TimeLineItem, change As ItemChange, proposedValue As Object)
            Me.Item = item
            PropertyChanged = change
            Me.ProposedValue = proposedValue
        End Sub

        Public ReadOnly Property PropertyChanged As ItemChange
        Public ReadOnly Property ProposedValue As Object
        Public ReadOnly Property Item As TimeLineItem
    End Class

    Public Class DroppingItemEventArgs
        Inherits CancelEventArgs

        Friend Sub New(item As TimeLineItem, row As TimeLineGroupRow, start As Date)
            Me.Item = item
            ProposedGroupRow = row
            ProposedStartTime = start
        End Sub

        Public ReadOnly Property ProposedGroupRow As TimeLineGroupRow
        Public ReadOnly Property ProposedStartTime As Date
        Public ReadOnly Property Item As TimeLineItem
    End Class

    Public Class DrawTimeLineAreaEventArgs
        Inherits EventArgs

        Friend Sub New(g As Graphics, bounds As Rectangle, area As OwnerDrawnArea, item As TimeLineItem, row As TimeLineGroupRow, foreBrush As Brush)
            Graphics = g
            Me.Bounds = bounds
            OwnerDrawnArea = area
            Me.Item = item
            GroupRow = row
            Me.ForeBrush = foreBrush
        End Sub

        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Item As TimeLineItem
        Public Property Handled As Boolean
        Public ReadOnly Property OwnerDrawnArea As OwnerDrawnArea
        Public ReadOnly Property ForeBrush As Brush
        Public ReadOnly Property GroupRow As TimeLineGroupRow
    End Class

    Public Class FormattingGroupRowEventArgs
        Inherits EventArgs

        Friend Sub New(row As TimeLineGroupRow)
            GroupRow = row
        End Sub

        Public ReadOnly Property GroupRow As TimeLineGroupRow
    End Class

    Public Class TimeLine
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 40
        Private Const RowHeaderWidth As Integer = 140
        Private Const LaneHeight As Integer = 36
        Private Const CaptionHeight As Integer = 22
        Private Const DaysShown As Integer = 60

        Private _dataSource As Object
        Private _firstDate As Date = Today
        Private _initializing As Boolean
        Private ReadOnly _items As New List(Of TimeLineItem)
        Private ReadOnly _rows As New List(Of TimeLineGroupRow)
        Private ReadOnly _hScroll As New HScrollBar With {.Dock = DockStyle.Bottom}
        Private ReadOnly _vScroll As New VScrollBar With {.Dock = DockStyle.Right}
        Private ReadOnly _tip As New ToolTip
        Private _selected As TimeLineItem
        Private _drag As TimeLineItem
        Private _dragFrom As Point
        Private _dragPoint As Point
        Private _dragging As Boolean
        Private _tipItem As TimeLineItem

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            Controls.Add(_hScroll)
            Controls.Add(_vScroll)
            Groups = New TimeLineGroupCollection(Me)
            AddHandler _hScroll.ValueChanged, Sub() Invalidate()
            AddHandler _vScroll.ValueChanged, Sub() Invalidate()
        End Sub

        Public ReadOnly Property BottomTier As New TimeLineTier(TimeLineInterval.Hour)
        Public ReadOnly Property MiddleTier As New TimeLineTier(TimeLineInterval.Day)
        Public ReadOnly Property Groups As TimeLineGroupCollection
        Public ReadOnly Property WorkingHourSchema As New WorkingHourSchema
        Public ReadOnly Property Fields As New TimeLineFieldCollection
        Public ReadOnly Property DropDownCalendar As New DropDownCalendar
        Public Property ToolTipMember As String = ""
        Public Property TextMember As String = ""
        Public Property StartTimeMember As String = ""
        Public Property EndTimeMember As String = ""
        Public Property EstimatedStartTimeMember As String = ""
        Public Property EstimatedEndTimeMember As String = ""
        Public Property OwnerDrawnArea As OwnerDrawnArea
        Public Property ThemedAreas As ThemedArea
        Public Property MultiSelect As Boolean
        Public Property GridLines As GridLines
        Public Property GridLineColor As Color = Color.LightGray
        Public Property GridLineStyle As GridLineStyle
        Public Property AllowEdit As Boolean = True
        Public Property WorkWeek As DayOfWeek
        Public Property TooltipFont As Font
        Public Property ShowWeekNumbers As Boolean
        Public Property ShowItemsEstimatedDurationBar As Boolean
        Public Property ItemsEstimatedBarFormatStyle As New TimeLineFormatStyle With {.BackColor = Color.LightBlue}
        Public Property ItemToolTip As ItemToolTip = ItemToolTip.Use
        Public Property ItemSizeMode As ItemSizeMode
        Public Property IntervalSize As Integer = 60
        Public Property DesignTimeLayout As TimeLineLayout
        Public Property ShowLastGroupAsRowHeader As Boolean
        Public Property RowHeaderGroupMode As GroupMode
        Public Property HighlightCurrentTime As Boolean
        Public Property GroupMode As GroupMode

        Public Event DrawTimeLineArea As EventHandler(Of DrawTimeLineAreaEventArgs)
        Public Event DroppingItem As EventHandler(Of DroppingItemEventArgs)
        Public Event FormattingGroupRow As EventHandler(Of FormattingGroupRowEventArgs)
        Public Event ItemChanging As EventHandler(Of ItemChangeCancelEventArgs)

        ''' <summary>The list of items shown (a list of objects, a DataTable or a DataView).</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Rebind()
            End Set
        End Property

        ''' <summary>The first date of the axis; the view starts there.</summary>
        Public Property FirstDate As Date
            Get
                Return _firstDate
            End Get
            Set(value As Date)
                _firstDate = value
                _hScroll.Value = 0
                UpdateScrollBars()
                Invalidate()
            End Set
        End Property

        ''' <summary>Scrolls the axis so that the given time is at its left edge.</summary>
        Public Sub EnsureVisible(d As Date)
            If d < _firstDate Then _firstDate = d
            UpdateScrollBars()
            _hScroll.Value = Math.Max(_hScroll.Minimum, Math.Min(_hScroll.Maximum, CInt((d - _firstDate).TotalMinutes / BottomTier.Minutes)))
            Invalidate()
        End Sub

        ''' <summary>Brings the selected item (or else the current time) into view.</summary>
        Public Sub EnsureVisible()
            EnsureVisible(If(_selected IsNot Nothing, _selected.StartTime, Now))
        End Sub

        Public Function GetItemAt(x As Integer, y As Integer) As TimeLineItem
            For Each it In _items
                If it.Row IsNot Nothing AndAlso ItemRect(it).Contains(x, y) Then Return it
            Next
            Return Nothing
        End Function

        Public Function GetGroupRows() As TimeLineGroupRow()
            Return _rows.ToArray()
        End Function

        ' ---- binding

        Friend Shared Function Read(data As Object, member As String) As Object
            If data Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(data).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(data))
        End Function

        Private Shared Function ReadDate(data As Object, member As String, fallback As Date) As Date
            Dim v = Read(data, member)
            Return If(TypeOf v Is Date, DirectCast(v, Date), fallback)
        End Function

        Private Iterator Function SourceItems() As IEnumerable(Of Object)
            Dim src = _dataSource
            If TypeOf src Is IListSource Then src = DirectCast(src, IListSource).GetList()
            Dim list = TryCast(src, IEnumerable)
            If list Is Nothing Then Return
            For Each o In list
                If o IsNot Nothing Then Yield o
            Next
        End Function

        ''' <summary>Reads the items from the data source and sorts them into group rows.</summary>
        Friend Sub Rebind()
            If _initializing Then Return
            Dim selectedData = If(_selected Is Nothing, Nothing, _selected.DataRow)
            _items.Clear()
            _rows.Clear()
            _selected = Nothing
            Dim data = SourceItems().ToList()
            If data.Count > 0 Then Fields.Resolve(TypeDescriptor.GetProperties(data(0)))
            For Each o In data
                Dim start = ReadDate(o, StartTimeMember, Date.MinValue)
                If start = Date.MinValue Then Continue For
                Dim it As New TimeLineItem(o) With {.StartTime = start, .EndTime = ReadDate(o, EndTimeMember, start)}
                it.EstimatedStart = ReadDate(o, EstimatedStartTimeMember, it.StartTime)
                it.EstimatedEnd = ReadDate(o, EstimatedEndTimeMember, it.EndTime)
                it.Text = CStr(If(Read(o, TextMember), ""))
                it.ToolTipText = CStr(If(Read(o, ToolTipMember), ""))
                _items.Add(it)
                If o Is selectedData Then _selected = it
            Next
            ' One row per combination of group values; a caption row above each change of an outer group value.
            Dim keyed = _items.Select(Function(it) New With {.Item = it, .Values = Groups.Select(Function(g) g.ValueOf(it.DataRow)).ToArray()}).
                OrderBy(Function(k) String.Join(ChrW(1), k.Values.Select(Function(v) If(v Is Nothing, "", v.ToString())))).ToList()
            If Groups.Count = 0 Then
                Dim row As New TimeLineGroupRow(Nothing, False)
                _rows.Add(row)
                For Each k In keyed
                    AddToRow(row, k.Item)
                Next
            Else
                Dim lastKey As String = Nothing
                Dim lastOuter As String = Nothing
                Dim row As TimeLineGroupRow = Nothing
                For Each k In keyed
                    Dim texts = k.Values.Select(Function(v) If(v Is Nothing, "", v.ToString())).ToArray()
                    Dim outer = String.Join(ChrW(1), texts.Take(texts.Length - 1))
                    If texts.Length > 1 AndAlso outer <> lastOuter Then
                        _rows.Add(New TimeLineGroupRow(k.Values(0), True))
                        lastOuter = outer
                    End If
                    Dim key = String.Join(ChrW(1), texts)
                    If key <> lastKey Then
                        row = New TimeLineGroupRow(k.Values(k.Values.Length - 1), False)
                        _rows.Add(row)
                        lastKey = key
                    End If
                    AddToRow(row, k.Item)
                Next
            End If
            For Each r In _rows
                RaiseEvent FormattingGroupRow(Me, New FormattingGroupRowEventArgs(r))
            Next
            UpdateScrollBars()
            Invalidate()
        End Sub

        ''' <summary>Puts the item into the first lane of the row where it overlaps no other item.</summary>
        Private Shared Sub AddToRow(row As TimeLineGroupRow, it As TimeLineItem)
            it.Row = row
            Dim lane = 0
            While row.Items.Any(Function(o) o.Lane = lane AndAlso o.EstimatedStart < it.EstimatedEnd AndAlso it.EstimatedStart < o.EstimatedEnd)
                lane += 1
            End While
            it.Lane = lane
            row.Lanes = Math.Max(row.Lanes, lane + 1)
            row.Items.Add(it)
        End Sub

        ' ---- geometry

        Private ReadOnly Property ViewStart As Date
            Get
                Return _firstDate.AddMinutes(_hScroll.Value * BottomTier.Minutes)
            End Get
        End Property

        Private ReadOnly Property PixelsPerMinute As Double
            Get
                Return Math.Max(1, IntervalSize) / BottomTier.Minutes
            End Get
        End Property

        Private Function XOf(t As Date) As Integer
            Dim x = RowHeaderWidth + (t - ViewStart).TotalMinutes * PixelsPerMinute
            Return CInt(Math.Max(-100000, Math.Min(100000, x)))
        End Function

        Private Function TimeAt(x As Integer) As Date
            Return ViewStart.AddMinutes((x - RowHeaderWidth) / PixelsPerMinute)
        End Function

        Private Sub LayoutRows()
            Dim y = HeaderHeight - _vScroll.Value
            For Each r In _rows
                r.Top = y
                r.Height = If(r.IsCaption, CaptionHeight, r.Lanes * LaneHeight + 4)
                y += r.Height
            Next
        End Sub

        Private Function ItemRect(it As TimeLineItem) As Rectangle
            Dim r = it.Row
            Dim fromT = If(ShowItemsEstimatedDurationBar, it.EstimatedStart, it.StartTime)
            Dim toT = If(ShowItemsEstimatedDurationBar, it.EstimatedEnd, it.EndTime)
            Dim x1 = XOf(fromT), x2 = XOf(toT)
            it.DurationBarWidth = Math.Max(1, XOf(it.EndTime) - XOf(it.StartTime))
            Return New Rectangle(x1, r.Top + 2 + it.Lane * LaneHeight, Math.Max(it.DurationBarWidth, x2 - x1), LaneHeight - 4)
        End Function

        Private Function RowAt(y As Integer) As TimeLineGroupRow
            Return _rows.FirstOrDefault(Function(r) Not r.IsCaption AndAlso y >= r.Top AndAlso y < r.Top + r.Height)
        End Function

        Private Sub UpdateScrollBars()
            _hScroll.Minimum = 0
            _hScroll.Maximum = CInt(DaysShown * 1440 / BottomTier.Minutes)
            _hScroll.LargeChange = Math.Max(1, CInt((Width - RowHeaderWidth) / Math.Max(1, IntervalSize)))
            LayoutRows()
            Dim total = HeaderHeight + _rows.Sum(Function(r) r.Height) + _hScroll.Height
            _vScroll.Maximum = Math.Max(0, total)
            _vScroll.LargeChange = Math.Max(1, Height)
            _vScroll.Visible = total > Height
            If Not _vScroll.Visible Then _vScroll.Value = 0
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            UpdateScrollBars()
            Invalidate()
        End Sub

        ' ---- painting

        Private Function OwnerDraws(area As OwnerDrawnArea, g As Graphics, bounds As Rectangle, item As TimeLineItem, row As TimeLineGroupRow) As Boolean
            If (OwnerDrawnArea And area) = 0 Then Return False
            Dim e As New DrawTimeLineAreaEventArgs(g, bounds, area, item, row, New SolidBrush(ForeColor))
            RaiseEvent DrawTimeLineArea(Me, e)
            Return e.Handled
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            LayoutRows()
            Dim right = Width - If(_vScroll.Visible, _vScroll.Width, 0)
            Dim bottom = Height - _hScroll.Height
            Dim viewEnd = TimeAt(right)

            ' rows: background, working hours, grid lines, items
            g.SetClip(New Rectangle(0, HeaderHeight, right, bottom - HeaderHeight))
            For Each r In _rows
                If r.Top > bottom OrElse r.Top + r.Height < HeaderHeight Then Continue For
                Dim full As New Rectangle(0, r.Top, right, r.Height)
                If r.IsCaption Then
                    If Not OwnerDraws(OwnerDrawnArea.GroupCaption, g, full, Nothing, r) Then
                        g.FillRectangle(SystemBrushes.Control, full)
                        TextRenderer.DrawText(g, r.GroupCaption, New Font(Font, FontStyle.Bold), New Rectangle(4, r.Top, right - 8, r.Height), ForeColor, TextFormatFlags.VerticalCenter)
                    End If
                    Continue For
                End If
                Dim area As New Rectangle(RowHeaderWidth, r.Top, right - RowHeaderWidth, r.Height)
                If Not OwnerDraws(OwnerDrawnArea.GroupRowBackground, g, area, Nothing, r) Then ShadeWorkingHours(g, area, viewEnd)
                g.DrawLine(Pens.Gainsboro, RowHeaderWidth, r.Top + r.Height - 1, right, r.Top + r.Height - 1)
            Next
            If GridLines = GridLines.Above Then
                Using pen As New Pen(If(GridLineColor.IsEmpty, Color.LightGray, GridLineColor)) With {.DashStyle = If(GridLineStyle = GridLineStyle.Dotted, Drawing2D.DashStyle.Dot, Drawing2D.DashStyle.Solid)}
                    For Each t In Ticks(BottomTier, viewEnd)
                        g.DrawLine(pen, XOf(t), HeaderHeight, XOf(t), bottom)
                    Next
                End Using
            End If
            For Each it In _items
                If it.Row Is Nothing OrElse it.Row.Top > bottom OrElse it.Row.Top + it.Row.Height < HeaderHeight Then Continue For
                Dim rect = ItemRect(it)
                If rect.Right < RowHeaderWidth OrElse rect.Left > right Then Continue For
                Dim area = If((OwnerDrawnArea And OwnerDrawnArea.ItemBarArea) <> 0, OwnerDrawnArea.ItemBarArea, OwnerDrawnArea.TimelineItems)
                If Not OwnerDraws(area, g, rect, it, it.Row) Then DrawItem(g, it, rect)
                If it Is _selected Then g.DrawRectangle(SystemPens.Highlight, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
            Next
            If _dragging AndAlso _drag IsNot Nothing Then
                Dim rect = ItemRect(_drag)
                rect.Offset(_dragPoint.X - _dragFrom.X, _dragPoint.Y - _dragFrom.Y)
                Using pen As New Pen(Color.Black) With {.DashStyle = Drawing2D.DashStyle.Dash}
                    g.DrawRectangle(pen, rect)
                End Using
            End If
            If HighlightCurrentTime Then g.DrawLine(Pens.Red, XOf(Now), HeaderHeight, XOf(Now), bottom)

            ' row headers
            g.SetClip(New Rectangle(0, HeaderHeight, RowHeaderWidth, bottom - HeaderHeight))
            For Each r In _rows
                If r.IsCaption OrElse r.Top > bottom OrElse r.Top + r.Height < HeaderHeight Then Continue For
                Dim head As New Rectangle(0, r.Top, RowHeaderWidth, r.Height)
                If Not OwnerDraws(OwnerDrawnArea.RowHeader, g, head, Nothing, r) Then
                    g.FillRectangle(SystemBrushes.Control, head)
                    g.DrawRectangle(SystemPens.ControlDark, head.X, head.Y, head.Width - 1, head.Height - 1)
                    TextRenderer.DrawText(g, r.GroupCaption, Font, New Rectangle(4, r.Top, RowHeaderWidth - 8, r.Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
            Next

            ' header: middle tier (dates) over bottom tier (times)
            g.ResetClip()
            g.FillRectangle(SystemBrushes.Control, 0, 0, right, HeaderHeight)
            g.SetClip(New Rectangle(RowHeaderWidth, 0, right - RowHeaderWidth, HeaderHeight))
            Dim mid = HeaderHeight \ 2
            Dim midTicks = Ticks(MiddleTier, viewEnd).ToList()
            If midTicks.Count = 0 OrElse midTicks(0) > ViewStart Then midTicks.Insert(0, ViewStart)
            For i = 0 To midTicks.Count - 1
                Dim x1 = Math.Max(RowHeaderWidth, XOf(midTicks(i)))
                Dim x2 = If(i + 1 < midTicks.Count, XOf(midTicks(i + 1)), right)
                Dim cell As New Rectangle(x1, 0, x2 - x1, mid)
                If Not OwnerDraws(OwnerDrawnArea.Date, g, cell, Nothing, Nothing) Then
                    TextRenderer.DrawText(g, TierText(MiddleTier, midTicks(i)), Font, cell, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                End If
                g.DrawLine(SystemPens.ControlDark, x1, 0, x1, mid)
            Next
            For Each t In Ticks(BottomTier, viewEnd)
                Dim x = XOf(t)
                g.DrawLine(SystemPens.ControlDark, x, mid, x, HeaderHeight)
                TextRenderer.DrawText(g, TierText(BottomTier, t), BottomTier.Font, New Point(x + 2, mid + 3), ForeColor)
            Next
            g.ResetClip()
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, right, HeaderHeight - 1)
        End Sub

        Private Iterator Function Ticks(tier As TimeLineTier, viewEnd As Date) As IEnumerable(Of Date)
            Dim stepMinutes = tier.Minutes
            Dim start = ViewStart
            Dim t As Date
            Select Case tier.Interval
                Case TimeLineInterval.Day : t = start.Date
                Case TimeLineInterval.Hour : t = New Date(start.Year, start.Month, start.Day, start.Hour, 0, 0)
                Case Else : t = New Date(start.Year, start.Month, start.Day, start.Hour, start.Minute, 0)
            End Select
            While t < start
                t = t.AddMinutes(stepMinutes)
            End While
            Dim n = 0
            While t <= viewEnd AndAlso n < 2000
                Yield t
                t = t.AddMinutes(stepMinutes)
                n += 1
            End While
        End Function

        Private Function TierText(tier As TimeLineTier, t As Date) As String
            If Not String.IsNullOrEmpty(tier.CustomFormat) Then Return t.ToString(tier.CustomFormat)
            Select Case tier.Interval
                Case TimeLineInterval.Day
                    Dim s = t.ToString("dddd, MMMM d")
                    If ShowWeekNumbers Then s &= "  (week " & Globalization.CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(t, Globalization.CalendarWeekRule.FirstDay, System.DayOfWeek.Sunday) & ")"
                    Return s
                Case TimeLineInterval.Hour : Return t.ToString("h tt")
                Case Else : Return t.ToString("t")
            End Select
        End Function

        ''' <summary>Shades the row area with the working-hour ranges and the exceptions of each visible day.</summary>
        Private Sub ShadeWorkingHours(g As Graphics, area As Rectangle, viewEnd As Date)
            Dim day = ViewStart.Date
            While day <= viewEnd
                For Each range In WorkingHourSchema.WorkingHoursRange
                    If range.AppliesTo(day) Then Shade(g, area, day, range)
                Next
                For Each ex In WorkingHourSchema.Exceptions
                    If ex.DateRange IsNot Nothing AndAlso day >= ex.DateRange.StartDate.Date AndAlso day <= ex.DateRange.EndDate.Date Then Shade(g, area, day, ex.HourRange)
                Next
                day = day.AddDays(1)
            End While
        End Sub

        Private Sub Shade(g As Graphics, area As Rectangle, day As Date, range As TimeLineHourRange)
            Dim c = range.FormatStyle.Effective()
            If c.IsEmpty OrElse c.A = 0 Then Return
            Dim x1 = Math.Max(area.Left, XOf(day + range.FromTime))
            Dim x2 = Math.Min(area.Right, XOf(day + range.ToTime))
            If x2 <= x1 Then Return
            Using b As New SolidBrush(c)
                g.FillRectangle(b, x1, area.Top, x2 - x1, area.Height)
            End Using
        End Sub

        Private Sub DrawItem(g As Graphics, it As TimeLineItem, rect As Rectangle)
            If ShowItemsEstimatedDurationBar Then
                Dim est = ItemsEstimatedBarFormatStyle.Effective()
                If Not est.IsEmpty Then
                    Using b As New SolidBrush(est)
                        g.FillRectangle(b, rect)
                    End Using
                End If
            End If
            Dim bar As New Rectangle(XOf(it.StartTime), rect.Y, it.DurationBarWidth, rect.Height)
            g.FillRectangle(Brushes.White, bar)
            g.DrawRectangle(Pens.DarkGray, bar.X, bar.Y, bar.Width - 1, bar.Height - 1)
            TextRenderer.DrawText(g, it.Text, Font, bar, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        ' ---- mouse

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                Dim it = GetItemAt(e.X, e.Y)
                _selected = it
                _drag = it
                _dragFrom = e.Location
                _dragPoint = e.Location
                _dragging = False
                Invalidate()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _drag IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                _dragPoint = e.Location
                If Math.Abs(e.X - _dragFrom.X) + Math.Abs(e.Y - _dragFrom.Y) > 4 Then _dragging = True
                Invalidate()
                Return
            End If
            If ItemToolTip = ItemToolTip.Use Then
                Dim it = GetItemAt(e.X, e.Y)
                If it IsNot _tipItem Then
                    _tipItem = it
                    _tip.SetToolTip(Me, If(it Is Nothing, "", it.ToolTipText))
                End If
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Dim it = _drag
            Dim moved = _dragging
            _drag = Nothing
            _dragging = False
            If moved AndAlso it IsNot Nothing Then DropItem(it, e.Location)
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            If ItemToolTip = ItemToolTip.DoubleClick Then
                Dim it = GetItemAt(e.X, e.Y)
                If it IsNot Nothing Then _tip.Show(it.ToolTipText, Me, e.X, e.Y + 16, 5000)
            End If
            MyBase.OnMouseDoubleClick(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If (ModifierKeys And Keys.Shift) <> 0 OrElse Not _vScroll.Visible Then
                _hScroll.Value = Math.Max(_hScroll.Minimum, Math.Min(_hScroll.Maximum, _hScroll.Value - Math.Sign(e.Delta)))
            Else
                _vScroll.Value = Math.Max(0, Math.Min(Math.Max(0, _vScroll.Maximum - _vScroll.LargeChange + 1), _vScroll.Value - Math.Sign(e.Delta) * LaneHeight))
            End If
        End Sub

        ''' <summary>
        ''' Moves a dragged item: its start goes to the dropped time (to the minute unit of the bottom tier) and it
        ''' goes to the row under the pointer. ItemChanging and DroppingItem may cancel; else writable bound members
        ''' take the new times, and the items are read again from the data.
        ''' </summary>
        Private Sub DropItem(it As TimeLineItem, at As Point)
            Dim unit = Math.Min(BottomTier.Minutes, 60)
            Dim raw = it.StartTime.AddMinutes((at.X - _dragFrom.X) / PixelsPerMinute)
            Dim start = raw.Date.AddMinutes(Math.Round(raw.TimeOfDay.TotalMinutes / unit) * unit)
            Dim row = If(RowAt(at.Y), it.Row)
            If start <> it.StartTime Then
                Dim change As New ItemChangeCancelEventArgs(it, ItemChange.StartTime, start)
                RaiseEvent ItemChanging(Me, change)
                If change.Cancel Then Return
            End If
            Dim drop As New DroppingItemEventArgs(it, row, start)
            RaiseEvent DroppingItem(Me, drop)
            If drop.Cancel Then Return
            Dim delta = start - it.StartTime
            WriteDate(it.DataRow, StartTimeMember, start)
            WriteDate(it.DataRow, EndTimeMember, it.EndTime + delta)
            Rebind()
        End Sub

        Private Shared Sub WriteDate(data As Object, member As String, value As Date)
            If data Is Nothing OrElse String.IsNullOrEmpty(member) Then Return
            Dim p = TypeDescriptor.GetProperties(data).Find(member, True)
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then p.SetValue(data, value)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebind()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

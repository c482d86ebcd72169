' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.Schedule), which can't be had here.
' Only the members the program uses: Calendar is a WinForms MonthCalendar whose selection drives a linked
' Schedule; Schedule paints a column per date of its Dates over the hours of the day, and its Appointments
' as boxes in their date's column.

Imports System.ComponentModel

Namespace Janus.Windows.Schedule

    Public Enum ScheduleView
        Day
        WorkWeek
        FullWeek
        MonthView
    End Enum

    Public Enum CalendarSelectionStyle
        Free
        WeekView
    End Enum

    Public Enum Office2007ColorScheme
        [Default]
        Blue
        Black
        Silver
        Custom
        Managed
    End Enum

    Public Class DateRange
        Public Sub New(startDate As Date, endDate As Date)
            Me.StartDate = startDate
            Me.EndDate = endDate
        End Sub

        Public ReadOnly Property StartDate As Date
        Public ReadOnly Property EndDate As Date
    End Class

    Public Class AppointmentChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class AppointmentChangeCancelEventArgs
        Inherits CancelEventArgs
    End Class

    ''' <summary>The dates a Schedule shows, one column each.</summary>
    Public Class DateCollection
        Implements IEnumerable

        Private ReadOnly _list As New List(Of Date)
        Private ReadOnly _owner As Schedule

        Friend Sub New(owner As Schedule)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Date
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub Add(d As Date)
            If _list.Contains(d.Date) Then Return
            _list.Add(d.Date)
            _list.Sort()
            _owner.Invalidate()
        End Sub

        Public Sub AddRange(d() As Date)
            For Each x In d
                Add(x)
            Next
        End Sub

        Public Sub Clear()
            _list.Clear()
            _owner.Invalidate()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class ScheduleAppointment
        Public Sub New(startTime As Date, endTime As Date, text As String)
            Me.StartTime = startTime : Me.EndTime = endTime : Me.Text = text
        End Sub
        Public Property StartTime As Date
        Public Property EndTime As Date
        Public Property Text As String
    End Class

    Public Class Schedule
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 22
        Private Const TimeWidth As Integer = 50
        Private Const SlotHeight As Integer = 20
        Private _view As ScheduleView = ScheduleView.Day
        Private _date As Date = Today
        Private _scroll As Integer = 16

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            Dates = New DateCollection(Me)
            AddHandler Appointments.CollectionChanged, Sub() Invalidate()
        End Sub

        Public ReadOnly Property Dates As DateCollection
        Public ReadOnly Property Appointments As New ObjectModel.ObservableCollection(Of ScheduleAppointment)
        ''' <summary>
        ''' Both are stored only, and painting here always uses fixed system and named colors, where
        ''' Janus draws the schedule in the chosen Office 2007 color scheme or visual style.
        ''' </summary>
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Office2007ColorScheme
        ''' <summary>
        ''' Nothing reads this, so the stub offers no editing whatever its value and never raises
        ''' AppointmentChanging or AppointmentChanged, which Janus raises as the user changes an
        ''' appointment.
        ''' </summary>
        Public Property AllowEdit As Boolean = True

        Public Event AppointmentChanged As EventHandler(Of AppointmentChangeEventArgs)
        Public Event AppointmentChanging As EventHandler(Of AppointmentChangeCancelEventArgs)

        ''' <summary>Day, work week (Monday to Friday) or full week (Sunday to Saturday) around Date.</summary>
        Public Property View As ScheduleView
            Get
                Return _view
            End Get
            Set(value As ScheduleView)
                _view = value
                ShowDatesOf(_date)
            End Set
        End Property

        ''' <summary>The current date; the shown dates follow it.</summary>
        Public Property [Date] As Date
            Get
                Return _date
            End Get
            Set(value As Date)
                _date = value.Date
                ShowDatesOf(_date)
            End Set
        End Property

        ''' <summary>The first half-hour shown at the top (0 = midnight).</summary>
        Public Property VerticalScrollPosition As Integer
            Get
                Return _scroll
            End Get
            Set(value As Integer)
                _scroll = Math.Max(0, Math.Min(47, value))
                Invalidate()
            End Set
        End Property

        Private Sub ShowDatesOf(d As Date)
            Dates.Clear()
            Select Case _view
                Case ScheduleView.Day
                    Dates.Add(d)
                Case ScheduleView.WorkWeek
                    Dim monday = d.AddDays(-((CInt(d.DayOfWeek) + 6) Mod 7))
                    For i = 0 To 4
                        Dates.Add(monday.AddDays(i))
                    Next
                Case ScheduleView.FullWeek
                    Dim sunday = d.AddDays(-CInt(d.DayOfWeek))
                    For i = 0 To 6
                        Dates.Add(sunday.AddDays(i))
                    Next
                ' Here a month shows as one column per day of the month, not as the grid of week
                ' rows that Janus draws in month view.
                Case ScheduleView.MonthView
                    Dim first = New Date(d.Year, d.Month, 1)
                    For i = 0 To Date.DaysInMonth(d.Year, d.Month) - 1
                        Dates.Add(first.AddDays(i))
                    Next
            End Select
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            VerticalScrollPosition -= Math.Sign(e.Delta) * 2
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim n = Math.Max(1, Dates.Count)
            Dim colWidth = Math.Max(1, (Width - TimeWidth) \ n)
            For i = 0 To Dates.Count - 1
                Dim x = TimeWidth + i * colWidth
                Dim head As New Rectangle(x, 0, colWidth, HeaderHeight)
                g.FillRectangle(If(Dates(i) = Today, SystemBrushes.Highlight, SystemBrushes.Control), head)
                TextRenderer.DrawText(g, Dates(i).ToString("ddd M/d"), Font, head, If(Dates(i) = Today, SystemColors.HighlightText, ForeColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                g.DrawLine(Pens.Gray, x, 0, x, Height)
            Next
            Dim slot = _scroll
            Dim y = HeaderHeight
            While y < Height AndAlso slot < 48
                g.DrawLine(If(slot Mod 2 = 0, Pens.Gray, Pens.Gainsboro), TimeWidth, y, Width, y)
                If slot Mod 2 = 0 Then TextRenderer.DrawText(g, Today.AddMinutes(slot * 30).ToString("h tt"), Font, New Point(2, y + 2), ForeColor)
                slot += 1
                y += SlotHeight
            End While
            For Each a In Appointments
                Dim i = Enumerable.Range(0, Dates.Count).Where(Function(k) Dates(k) = a.StartTime.Date).DefaultIfEmpty(-1).First()
                If i < 0 Then Continue For
                Dim top = HeaderHeight + CInt((a.StartTime.TimeOfDay.TotalMinutes / 30 - _scroll) * SlotHeight)
                Dim box As New Rectangle(TimeWidth + i * colWidth + 2, top, colWidth - 4, Math.Max(SlotHeight, CInt((a.EndTime - a.StartTime).TotalMinutes / 30 * SlotHeight)))
                g.FillRectangle(Brushes.LightSkyBlue, box)
                g.DrawRectangle(Pens.SteelBlue, box)
                TextRenderer.DrawText(g, a.Text, Font, box, ForeColor, TextFormatFlags.WordBreak)
            Next
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A month calendar. Its selection (a whole week with WeekView) is shown by the linked Schedule.</summary>
    Public Class Calendar
        Inherits MonthCalendar
        Implements ISupportInitialize

        Private _raising As Boolean
        Private _adjusting As Boolean

        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Office2007ColorScheme
        Public Property SelectionStyle As CalendarSelectionStyle
        Public Property Schedule As Schedule

        Public Event DatesChanged As EventHandler
        Public Event SelectionChanged As EventHandler

        ''' <summary>Every selected day, first to last.</summary>
        Public Property SelectedDates As Date()
            Get
                Dim list As New List(Of Date)
                Dim d = SelectionStart.Date
                While d <= SelectionEnd.Date
                    list.Add(d)
                    d = d.AddDays(1)
                End While
                Return list.ToArray()
            End Get
            Set(value As Date())
                If value Is Nothing OrElse value.Length = 0 Then Return
                SetSelectionRange(value.Min().Date, value.Max().Date)
            End Set
        End Property

        Public Shadows Property SelectionRange As DateRange
            Get
                Return New DateRange(SelectionStart.Date, SelectionEnd.Date)
            End Get
            Set(value As DateRange)
                If value IsNot Nothing Then SetSelectionRange(value.StartDate.Date, value.EndDate.Date)
            End Set
        End Property

        ''' <summary>The date in focus: setting it selects that day.</summary>
        Public Property CurrentDate As Date
            Get
                Return SelectionStart.Date
            End Get
            Set(value As Date)
                SetSelectionRange(value.Date, value.Date)
            End Set
        End Property

        Protected Overrides Sub OnDateChanged(drevent As DateRangeEventArgs)
            If _adjusting Then Return
            If SelectionStyle = CalendarSelectionStyle.WeekView AndAlso Focused Then
                Dim sunday = SelectionStart.Date.AddDays(-CInt(SelectionStart.DayOfWeek))
                If SelectionStart.Date <> sunday OrElse SelectionEnd.Date <> sunday.AddDays(6) Then
                    _adjusting = True
                    Try
                        SetSelectionRange(sunday, sunday.AddDays(6))
                    Finally
                        _adjusting = False
                    End Try
                End If
            End If
            MyBase.OnDateChanged(drevent)
            If Schedule IsNot Nothing Then
                Schedule.Dates.Clear()
                Schedule.Dates.AddRange(SelectedDates)
            End If
            If _raising Then Return
            _raising = True
            Try
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
                RaiseEvent DatesChanged(Me, EventArgs.Empty)
            Finally
                _raising = False
            End Try
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

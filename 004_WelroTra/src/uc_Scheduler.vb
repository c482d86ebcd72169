' A WinForms user control for scheduling a new job at a location on a Janus TimeLine. It shows the
' jobs already booked for the location's staff, one row per numbered slot or per technician, and
' shaded blocks for off-shift or unavailable time. The parent form calls Set_Loc and Set_Task.
' Render_Screen proceeds only once both have run and Load has finished; it then loads the master
' account, staff, service, slot count and default choices, builds the background with
' Set_Background_v2, and fills the timeline through Refresh_List. The date picker, calendar and
' combo boxes re-run Refresh_List when the user changes them. The lock button freezes every input
' and raises Schedule_Locked, and Display and get_Screen convert the choices to and from a
' Scheduled__Detail string.
Imports Janus.Windows.TimeLine
Imports WelroTra.PRIRELOR.Calls
Public Class uc_Scheduler

    Public Event Time_Selected(ByVal dt As Date)
    Public Event Length_Selected(ByVal jlen As Single)
    Public Event Tech_Selected(ByVal tech As String)
    Private Schedule_Len As Single
    Private Schedule_Date As Date

    Public Event Reschedule_Job_Tech(jobid As Long, techid As String, new_time As DateTime, current_tech_id As Long)
    Public Event Reschedule_Job(jobid As Long, new_time As DateTime)

    ''' <summary>
    ''' Set by Set_Loc; Selected_MA is set by Set_MA, or looked up from this location the first time
    ''' Render_Screen or Refresh_List needs it.
    ''' </summary>
    Private Selected_Location As IDSS.Location.Location__Detail = Nothing
    Private Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
    Private Is_Loc_and_not_MA As Boolean
    Private tlLights() As Integer = Nothing
    Private Const FILE_TAG As String = "uc_Scheduler"
    Private Schedule_Type As IDSS.Scheduling.Schedule_Modes
    ''' <summary>
    ''' Highest Schedule_Slots found on any service detail of the location; it is only ever raised,
    ''' never lowered, over the life of the control.
    ''' </summary>
    Private Total_Slots As Integer
    ''' <summary>
    ''' True once a location has been set; it allows the placeholder job to be added and lets the
    ''' user drag or resize it.
    ''' </summary>
    Private Schedule_Mode As Boolean = False
    ''' <summary>
    ''' Task text that marks the placeholder job; ItemChanging and DroppingItem accept changes only
    ''' for items whose Task contains this text.
    ''' </summary>
    Private Const Scheduled_Task As String = "New Scheduled Job"
    'My variables
    Friend Selected_Service As IDSS.Location.Service_Header__Detail = Nothing
    ''' <summary>
    ''' Nothing on an Integer is 0, which Set_Task rejects, so 0 here means no task has been chosen
    ''' yet.
    ''' </summary>
    Private Service_ID As Integer = Nothing
    Private Task_Selected As Boolean = False
    Private Loc_Selected As Boolean = False
    ''' <summary>
    ''' Reference time passed to Set_Loc; both background passes in Set_Background_v2 count their
    ''' days from it.
    ''' </summary>
    Friend NowTime As Date
    ''' <summary>
    ''' Set by Display; when true, Load keeps the displayed date instead of resetting to now and
    ''' scrolling to 7 AM.
    ''' </summary>
    Private Displayed__Date As Boolean

    ''' <summary>
    ''' "Slot N Unavailable" blocks rebuilt by Set_Background_v2 and appended by Refresh_List in
    ''' slot mode.
    ''' </summary>
    Private Bad_Slots As New List(Of IDSS.Calls.Scheduled__Detail)

    ''' <summary>
    ''' Placeholder item for the job being scheduled; Refresh_List rebuilds it from the current
    ''' inputs each time it runs.
    ''' </summary>
    Private Scheduled_Object As IDSS.Calls.Scheduled__Detail
    Private my_Parent As frm_CallScreen_New


    ''' <summary>
    ''' First-load defaults apply only when Display has not already filled in a saved schedule.
    ''' </summary>
    Private Sub uc_Scheduler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Displayed__Date Then
            Last_Selected_Date = Now
            set_Time(Now)
            cmbDuration.Text = "1 hour"
            cmbRange.Text = "30 mins"
        End If

        ' is_Loaded is still False here, so this call returns at once; the list is built by
        ' Render_Screen at the end of Load, once both a location and a task are set.
        Refresh_List()
        DoEvents()
        If Not Displayed__Date Then
            ' Scroll the timeline so that 7:00 AM today is in view.
            TimeLine1x.EnsureVisible(New Date(Now.Year, Now.Month, Now.Day, 7, 0, 0))
        Else
            TimeLine1x.EnsureVisible(dtpSch.Value.AddHours(-2))
        End If

        ' From here on, Set_Loc, Set_Task and Refresh_List render straight away instead of waiting
        ' for Load.
        is_Loaded = True

        Render_Screen()

    End Sub

    ''' <summary>
    ''' Rounds up to the next half hour and drops seconds: 10:12 becomes 10:30, and both 10:30 and
    ''' 10:45 become 11:00. It then points the calendar and the timeline's first date at the result.
    ''' </summary>
    Private Sub set_Time(d As Date)
        If d.Minute < 30 Then
            d = New Date(d.Year, d.Month, d.Day, d.Hour, 30, 0, 0)
        Else
            ' Adding the hour before rebuilding lets AddHours roll the date, so 23:45 becomes
            ' 00:00 on the next day.
            d = d.AddHours(1)
            d = New Date(d.Year, d.Month, d.Day, d.Hour, 0, 0, 0)
        End If
        dtpSch.Value = d
        Calendar1.SelectedDates = New Date() {(dtpSch.Value)}
        TimeLine1x.FirstDate = IDSS.Date_TS.Get_Date__Time_reset(dtpSch.Value)
    End Sub

    ''' <summary>
    ''' Stores the location and makes schedule mode active. If Load has not run yet, Load later
    ''' calls set_Time(Now) again unless Display has already filled in a date, so the picker shows
    ''' the rounded current time, not the value rounded from now_Time.
    ''' </summary>
    Friend Sub Set_Loc(ByRef _loc As IDSS.Location.Location__Detail, now_Time As Date)
        Selected_Location = _loc
        Is_Loc_and_not_MA = True
        Schedule_Mode = True
        Loc_Selected = True
        NowTime = now_Time
        set_Time(NowTime)
        If is_Loaded Then
            Render_Screen()

        End If
    End Sub

    ''' <summary>
    ''' A serviceid of 0 (Nothing) is ignored, which keeps any earlier task; any other value is
    ''' stored and triggers a render once loaded.
    ''' </summary>
    Friend Sub Set_Task(serviceid As Integer)
        If serviceid = Nothing Then Exit Sub
        Service_ID = serviceid
        Task_Selected = True
        If is_Loaded Then
            Render_Screen()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds everything that depends on the location and task: the master account, staff lists,
    ''' chosen service, slot count, range and duration defaults, and slot or tech choices. It then
    ''' rebuilds the background and the timeline data.
    ''' </summary>
    Private Sub Render_Screen()
        ' Rendering waits until both Set_Task and Set_Loc have been called.
        If Not Task_Selected Or Not Loc_Selected Then
            Exit Sub
        End If

        Selected_Service = Nothing

        If Not IsNothing(Selected_Location) Then
            If IsNothing(Selected_MA) Then
                ' The lookup and the is_Set_Schedules flag are computed only when no master
                ' account is held yet; an account passed to Set_MA skips this, so the flag keeps
                ' its current value. If the lookup fails, rendering stops here.
                Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(Selected_Location.Loc_ID)
                If IsNothing(Selected_MA) Then
                    Exit Sub
                End If
                is_Set_Schedules = (Selected_MA.Schedule_Mode = IDSS.Master_Account.Master_Account__Detail.Schedule_Modes.Set_Schedules)
            End If
        End If

        If Not IsNothing(Selected_Location) Then
            ' Two lists for the same location, differing only in the third argument (21 against
            ' 0). All_Techs feeds the tech choices and the ID list for the job query in
            ' Refresh_List.
            Scheduled_Techs = IDSS.Personnel.Mgr.get_Personnel({Selected_Location.Loc_ID}.ToList, True, 21, True)
            All_Techs = IDSS.Personnel.Mgr.get_Personnel({Selected_Location.Loc_ID}.ToList, True, 0, True)

            ' Rebuilt from scratch each render, so the job query in Refresh_List covers only the
            ' current staff.
            All_Techs__IDs.Clear()
            For Each p In All_Techs
                All_Techs__IDs.Add(p.ID)
            Next
        Else
            Scheduled_Techs = New List(Of IDSS.Personnel.Personnel__Detail)
        End If

        ' First service whose ID equals Service_ID; if none matches, Selected_Service stays
        ' Nothing from the reset above.
        For Each srv In Selected_Location.Services
            If srv.ID = Service_ID Then
                Selected_Service = srv
                Exit For
            End If
        Next

        ' Always set to slot mode here, replacing whatever Set_MA set.
        Schedule_Type = IDSS.Scheduling.Schedule_Modes.Schedule_Slots

        ' The maximum covers every detail of every service at the location, not just the chosen
        ' service. For example, details with 2, 4 and 3 slots give Total_Slots = 4.
        For Each s In Selected_Location.Services
            For Each item In s.Detail_List
                If Total_Slots < item.Schedule_Slots Then Total_Slots = item.Schedule_Slots
            Next
        Next
        ' Take the parent's current schedules on every render; Refresh_List turns them into
        ' off-shift blocks.
        Selected_Schedules = my_Parent.Selected_Schedules

        If Not IsNothing(Selected_MA) Then
            ' "No Range" becomes an empty range box, which Range__Get reads as 0 and Refresh_Range
            ' shows as a single arrival time.
            If Selected_MA.Schedule_Range = "No Range" Then
                cmbRange.Text = ""
            Else
                cmbRange.Text = Selected_MA.Schedule_Range
            End If

            ' The default duration depends on the service's UID: the three named service kinds
            ' each have their own account setting, and every other UID uses the roadside duration.
            Select Case Selected_Service.UID
                Case IDSS.Location.Service_Header__Detail.LS_Auto
                    cmbDuration.Text = Selected_MA.Schedule_LS_Auto_Duration
                Case IDSS.Location.Service_Header__Detail.LS_Bus
                    cmbDuration.Text = Selected_MA.Schedule_LS_Bus_Duration
                Case IDSS.Location.Service_Header__Detail.LS_Res
                    cmbDuration.Text = Selected_MA.Schedule_LS_Res_Duration

                Case Else
                    cmbDuration.Text = Selected_MA.Schedule_Roadside_Duration
            End Select

        End If

        ' In set-schedules mode the hidden combo holds a blank entry plus each tech name, and the
        ' tech button is shown instead. Otherwise it holds a blank entry plus 1..Total_Slots; for
        ' example, 3 slots give "", "1", "2", "3". With no slots the combo stays empty.
        cmbSlot.Items.Clear()
        If is_Set_Schedules Then
            cmbSlot.Items.Add("")
            For Each t In All_Techs
                cmbSlot.Items.Add(t.Get_Name)
            Next
            cmbSlot.Visible = False
            buttSelect_Tech.Visible = True
        Else
            cmbSlot.Visible = True
            buttSelect_Tech.Visible = False

            If Total_Slots > 0 Then


                cmbSlot.Items.Add("")

                For i = 1 To Total_Slots
                    cmbSlot.Items.Add(i.ToString)
                Next
            End If
        End If

        ' Must run before Refresh_List, because it refills Bad_Slots, which Refresh_List appends
        ' in slot mode.
        Set_Background_v2()

        Refresh_List()

        TimeLine1x.RowHeaderGroupMode = GroupMode.Collapsed
        TimeLine1x.GroupMode = GroupMode.Collapsed

    End Sub

    ''' <summary>
    ''' Does not render or change is_Set_Schedules. Because Selected_MA is now set, Render_Screen
    ''' skips its own lookup and later overwrites Schedule_Type with slot mode.
    ''' </summary>
    Friend Sub Set_MA(ByRef _ma As IDSS.Master_Account.Master_Account__Detail)
        Selected_MA = _ma
        Is_Loc_and_not_MA = False
        Schedule_Type = IDSS.Scheduling.Schedule_Modes.Schedule_Techs
    End Sub


    ''' <summary>
    ''' Owner-draws the two areas requested in the constructor: group captions get a bordered
    ''' light-blue box, and item bars are painted by hand.
    ''' </summary>
    Private Sub TimeLine1_DrawTimeLineArea(sender As Object, e As Janus.Windows.TimeLine.DrawTimeLineAreaEventArgs) Handles TimeLine1x.DrawTimeLineArea
        If e.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.GroupCaption Then
            Dim group As String = e.GroupRow.Value
            Dim GroupCaptionBounds As Rectangle = New Rectangle(e.Bounds.X + 1, _
                                      e.Bounds.Y + 1, e.Bounds.Width - 2, e.Bounds.Height)
            ' Fill the entire group caption area in dark gray.
            e.Graphics.FillRectangle(Brushes.DarkGray, e.Bounds)
            ' Fill the group caption area in light blue but leave 1 pixel border on all sides.
            e.Graphics.FillRectangle(Brushes.LightBlue, GroupCaptionBounds)
            ' Draw the group caption text inside the specified rectangle that is 4 pixels dwarfed in.
            e.Graphics.DrawString(e.GroupRow.GroupCaption, TimeLine1x.Font, _
                Brushes.Black, New Rectangle(e.Bounds.X + 4, e.Bounds.Y + 4, e.Bounds.Width - 4, e.Bounds.Height - 4))
            ' Indicate that the area has been customized.
            e.Handled = True
            e.Graphics.DrawLine(Pens.Red, New PointF(0, 0), e.Bounds.Location)
            ' Indicate that the area has been customized.
            e.Handled = True
        ElseIf e.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.ItemBarArea Then
            ' Every item in the data source is a Scheduled__Detail built or fetched in
            ' Refresh_List, so the DataRow can be used as one.
            Dim sched As IDSS.Calls.Scheduled__Detail = e.Item.DataRow
            ' Off-shift and unscheduled-tech blocks are painted as a coral bar labelled "Off
            ' Schedule".
            If sched.is_Schedule_Block Then
                If sched.Range > 0 Then
                    sched.Range = sched.Range
                End If
                ' The item bounds can be wider than the duration bar, and the bar is centred in
                ' them. For example, bounds 200 wide with a bar 120 wide give side_Width 40, so
                ' the bar starts at X+40.
                Dim side_Width As Single = (e.Bounds.Width - e.Item.DurationBarWidth) / 2
                Dim bar_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), e.Bounds.Y, CInt(e.Item.DurationBarWidth), e.Bounds.Height)
                ' Top and bottom halves of the bar; with a height of 30, the top half sits at Y
                ' and the bottom half at Y+15, each 15 high.
                Dim top_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), e.Bounds.Y, CInt(e.Item.DurationBarWidth), CInt(e.Bounds.Height / 2))
                Dim bottom_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), CInt(e.Bounds.Y + e.Bounds.Height / 2), CInt(e.Item.DurationBarWidth), CInt(e.Bounds.Height / 2))
                Dim sf As New StringFormat
                sf.LineAlignment = StringAlignment.Center
                sf.Alignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                sf.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
                e.Graphics.FillRectangle(Brushes.LightCoral, bar_Rect)
                e.Graphics.DrawString("Off Schedule", TimeLine1x.BottomTier.Font, e.ForeBrush, top_Rect, sf)
                e.Graphics.DrawRectangle(Pens.DarkGray, bar_Rect)
                sf.Dispose()
            Else
                If sched.Range > 0 Then
                    sched.Range = sched.Range
                End If
                ' Ordinary jobs get a light-gray left margin and a peach (Is_Scheduler) or white
                ' bar. Task goes in the top half, and Brief goes in the bottom half, left-aligned,
                ' without wrapping and cut with an ellipsis.
                Dim side_Width As Single = (e.Bounds.Width - e.Item.DurationBarWidth) / 2
                Dim left_Rect As New Rectangle(e.Bounds.X, e.Bounds.Y, CInt(side_Width), e.Bounds.Height)
                Dim right_Rect As New Rectangle(CInt(e.Bounds.X + e.Item.DurationBarWidth + side_Width), e.Bounds.Y, CInt(side_Width), e.Bounds.Height)
                e.Graphics.FillRectangle(Brushes.LightGray, left_Rect)
                Dim bar_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), e.Bounds.Y, CInt(e.Item.DurationBarWidth), e.Bounds.Height)
                Dim top_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), e.Bounds.Y, CInt(e.Item.DurationBarWidth), CInt(e.Bounds.Height / 2))
                Dim bottom_Rect As New Rectangle(CInt(e.Bounds.X + side_Width), CInt(e.Bounds.Y + e.Bounds.Height / 2), CInt(e.Item.DurationBarWidth), CInt(e.Bounds.Height / 2))
                Dim sf As New StringFormat
                sf.LineAlignment = StringAlignment.Far
                sf.Alignment = StringAlignment.Near
                sf.Trimming = StringTrimming.EllipsisCharacter
                sf.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
                If sched.Is_Scheduler Then
                    e.Graphics.FillRectangle(Brushes.PeachPuff, bar_Rect)
                Else
                    e.Graphics.FillRectangle(Brushes.White, bar_Rect)
                End If
                e.Graphics.DrawString(sched.Task, TimeLine1x.BottomTier.Font, e.ForeBrush, top_Rect)
                e.Graphics.DrawString(sched.Brief, TimeLine1x.BottomTier.Font, e.ForeBrush, bottom_Rect, sf)
                e.Graphics.DrawRectangle(Pens.DarkGray, bar_Rect)
                sf.Dispose()
            End If
            ' Marks the bar as painted so the control does not draw its own bar over it.
            e.Handled = True

        End If

    End Sub

    Public Sub Disable_TL()
        TimeLine1x.Enabled = False

    End Sub

    Public Sub Enable_TL()
        TimeLine1x.Enabled = True

    End Sub

    ''' <summary>
    ''' Schedule_Locked carries the picker's date and time when the user locks; Schedule_UnLocked
    ''' fires when the user unlocks.
    ''' </summary>
    Public Event Schedule_Locked(Schedule_Date As Date)
    Public Event Schedule_UnLocked()

    Public is_Loaded As Boolean = False
    ''' <summary>
    ''' True when the master account's Schedule_Mode is Set_Schedules; it switches the control from
    ''' numbered slot rows to technician rows.
    ''' </summary>
    Public is_Set_Schedules As Boolean = False


    ''' <summary>
    ''' Stops and frees the blink timer if one was started; any error during cleanup is swallowed.
    ''' </summary>
    Private Sub uc_Scheduler_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            If Not IsNothing(tmrLock_Reminder) Then
                tmrLock_Reminder.Stop()
                tmrLock_Reminder.Dispose()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The parent is kept for its Selected_Schedules and for hiding its left panel in full-screen
    ''' mode.
    ''' </summary>
    Public Sub New(ByRef myparent As frm_CallScreen_New)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        my_Parent = myparent
        Displayed__Date = False
        ' Add any initialization after the InitializeComponent() call.

        Selected_Schedules = myparent.Selected_Schedules

        ' Hour-wide middle tier and a bottom tier of 30-minute steps labelled like "1:30 PM".
        With TimeLine1x
            .MiddleTier.Interval = Janus.Windows.TimeLine.TimeLineInterval.Hour
            .HighlightCurrentTime = True
            .BottomTier.Interval = Janus.Windows.TimeLine.TimeLineInterval.Minute
            .BottomTier.Count = 30
            .BottomTier.CustomFormat = "h:mm tt"
            .ShowWeekNumbers = True

            'bind the TimeLine to the members of the scheduled items:
            'start time, end time, text, estimated times and tooltip
            .StartTimeMember = "Scheduled_For"
            .EndTimeMember = "Scheduled_To"
            .TextMember = "JobName"
            .ToolTipMember = "Brief"
            .EstimatedStartTimeMember = "Est_For"
            .EstimatedEndTimeMember = "Est_To"
            ' Replaces the ToolTipMember set above; the last assignment is the one in effect.
            .ToolTipMember = "ToolTip"

            .GridLines = Janus.Windows.TimeLine.GridLines.Above
            .IntervalSize = 100

            ' Sends group captions and item bars to TimeLine1_DrawTimeLineArea.
            .OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.GroupCaption Or Janus.Windows.TimeLine.OwnerDrawnArea.ItemBarArea
            .Groups.Clear()
            ' Items are grouped by bound field index 7, so each distinct value of that field
            ' becomes one row; DroppingItem reads the target row's value as a slot or tech name.
            .Groups.Add(New TimeLineGroup(TimeLine1x.Fields(7)) With {.GroupInterval = Janus.Windows.TimeLine.GroupInterval.Item})

        End With

        ' The button starts pure white (G = 255), which is the state the blink tick expects at its
        ' first step.
        buttLockSch.BackColor = Color.FromArgb(255, 255, 255)

    End Sub

    ''' <summary>
    ''' The range label always follows the picker, but the list is rebuilt only when the user
    ''' changed the picker directly. Values set in code by set_Time, ItemChanging or Display do not
    ''' rebuild the list.
    ''' </summary>
    Private Sub dtpSch_ValueChanged(sender As Object, e As EventArgs) Handles dtpSch.ValueChanged
        Refresh_Range()
        If dtpSch.Focused Then
            Calendar1.SelectedDates = New Date() {(dtpSch.Value)}
            Refresh_List()
            ' Scroll only when the day changes, to two hours before the chosen time; a change of
            ' time on the same day keeps the current scroll.
            If Last_Selected_Date.Date <> dtpSch.Value.Date Then
                TimeLine1x.EnsureVisible(dtpSch.Value.AddHours(-2))
            End If
            Last_Selected_Date = dtpSch.Value
        End If
    End Sub
    ''' <summary>
    ''' Last date and time applied from the picker or calendar; it is used to detect a change of
    ''' day.
    ''' </summary>
    Dim Last_Selected_Date As Date

    ''' <summary>
    ''' Takes the date from the calendar and keeps the picker's time of day. For example, picking
    ''' the 5th while the picker shows 14:30 on the 3rd gives 14:30 on the 5th. The Focused check
    ''' ignores the updates that set_Time and Display make to the calendar.
    ''' </summary>
    Private Sub Calendar1_DatesChanged(sender As Object, e As EventArgs) Handles Calendar1.DatesChanged
        If Calendar1.Focused Then
            Dim d As Date = Calendar1.SelectedDates(0)
            dtpSch.Value = New Date(d.Year, d.Month, d.Day, dtpSch.Value.Hour, dtpSch.Value.Minute, 0, 0)
            Refresh_List()
            If Last_Selected_Date.Date <> dtpSch.Value.Date Then
                TimeLine1x.EnsureVisible(dtpSch.Value.AddHours(-2))
            End If
            Last_Selected_Date = dtpSch.Value
        End If
    End Sub

    ''' <summary>
    ''' Same update as DatesChanged, but with no focus check, so every mouse release on the calendar
    ''' reapplies the date and rebuilds the list.
    ''' </summary>
    Private Sub Calendar1_MouseUp(sender As Object, e As MouseEventArgs) Handles Calendar1.MouseUp
        Dim d As Date = Calendar1.SelectedDates(0)
        dtpSch.Value = New Date(d.Year, d.Month, d.Day, dtpSch.Value.Hour, dtpSch.Value.Minute, 0, 0)
        Refresh_List()
        If Last_Selected_Date.Date <> dtpSch.Value.Date Then
            TimeLine1x.EnsureVisible(dtpSch.Value.AddHours(-2))
        End If
        Last_Selected_Date = dtpSch.Value

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub cmbRange_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRange.SelectedIndexChanged
        Refresh_Range()
        If cmbRange.Focused Then
            Refresh_List()
        End If
    End Sub

    ''' <summary>
    ''' Range in minutes from the label; an empty or unknown label gives 0, which the placeholder
    ''' stores as no range.
    ''' </summary>
    Private Function Range__Get() As Integer
        Select Case cmbRange.Text
            Case "30 mins"
                Return 30
            Case "45 mins"
                Return 45
            Case "1 hour"
                Return 60
            Case "1.5 hours"
                Return 90
            Case "2 hours"
                Return 120

            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Inverse of Range__Get; any other amount, including 0, leaves the text unchanged.
    ''' </summary>
    Private Sub Range__Set(amt As Integer)
        Select Case amt
            Case 30
                cmbRange.Text = "30 mins"
            Case 45
                cmbRange.Text = "45 mins"
            Case 60
                cmbRange.Text = "1 hour"
            Case 90
                cmbRange.Text = "1.5 hours"
            Case 120
                cmbRange.Text = "2 hours"
        End Select
    End Sub

    ''' <summary>
    ''' 30 and 60 have fixed labels. Other amounts are shown in hours: 90 formats as "1.5" and
    ''' becomes "1.5 hours", while 120 formats as "2.0", which has no ".5", so the whole number
    ''' gives "2 hours".
    ''' </summary>
    Private Sub Dureation__Set(amt As Integer)
        Select Case amt
            Case 30
                cmbDuration.Text = "30 mins"
            Case 60
                cmbDuration.Text = "1 hour"
            Case Else
                Dim dur As String = (amt / 60).ToString("0.0")
                If dur.Contains(".5") Then
                    cmbDuration.Text = dur & " hours"
                Else
                    cmbDuration.Text = sInt(CStr(amt / 60)).ToString & " hours"

                End If
        End Select
    End Sub

    ''' <summary>
    ''' "30 mins" gives 30 and an empty box gives 60. Any other label goes through Peek with a space
    ''' separator, and sDecimal reads the result as hours, which are multiplied by 60.
    ''' </summary>
    Private Function Duration__Get() As Integer
        Select Case cmbDuration.Text
            Case "30 mins"
                Return 30
            Case ""
                Return 60

            Case Else
                Return sDecimal(Peek(cmbDuration.Text, " ")) * 60
        End Select
    End Function

    ''' <summary>
    ''' The arrival window ends at the picker time and starts the range before it. For example,
    ''' 10:30 with "1 hour" shows "between 9:30 and 10:30". Text_to_mins turns unknown text into 30
    ''' minutes, whereas Range__Get turns it into 0.
    ''' </summary>
    Private Sub Refresh_Range()
        If String.IsNullOrEmpty(cmbRange.Text) Then
            lblRange.Text = "Locksmith will be arriving at " & dtpSch.Value.ToShortTimeString
        Else
            Dim d As Date = dtpSch.Value.AddMinutes(0 - Text_to_mins(cmbRange.Text))
            lblRange.Text = "Locksmith will be arriving between " & d.ToShortTimeString & " and " & dtpSch.Value.ToShortTimeString
        End If

    End Sub
    ''' <summary>
    ''' Covers labels up to 8 hours in half-hour steps; any other text counts as 30 minutes.
    ''' </summary>
    Private Function Text_to_mins(s As String) As Integer
        Select Case s
            Case "30 mins"
                Return 30
            Case "45 mins"
                Return 45
            Case "1 hour"
                Return 60
            Case "1.5 hours"
                Return 90
            Case "2 hours"
                Return 120
            Case "2.5 hours"
                Return 150
            Case "3 hours"
                Return 180
            Case "3.5 hours"
                Return 210
            Case "4 hours"
                Return 240
            Case "4.5 hours"
                Return 270
            Case "5 hours"
                Return 300
            Case "5.5 hours"
                Return 330
            Case "6 hours"
                Return 360
            Case "6.5 hours"
                Return 390
            Case "7 hours"
                Return 420
            Case "7.5 hours"
                Return 450
            Case "8 hours"
                Return 480
            Case Else
                Return 30
        End Select


    End Function

    ''' <summary>
    ''' Rebuilds the timeline's data. It starts from the existing jobs for all staff IDs and, in
    ''' schedule mode, adds the placeholder and one seed item per slot or tech row. It then adds
    ''' off-shift blocks. The data source is cleared first and reassigned at the end so that the
    ''' control binds to the new list.
    ''' </summary>
    Friend Sub Refresh_List()

        If Not is_Loaded Then Exit Sub

        If IsNothing(Selected_Location) Then Exit Sub

        If IsNothing(Selected_MA) Then
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_Loc_ID(Selected_Location.Loc_ID)
        End If

        TimeLine1x.DataSource = Nothing
        Dim x As New List(Of Long)
        x.Add(Selected_Location.Loc_ID)
        ' Jobs are fetched by staff ID; before Render_Screen has filled All_Techs__IDs, this list
        ' of IDs is empty.
        Dim list As List(Of IDSS.Calls.Scheduled__Detail) = IDSS.Calls.Mgr.Get_Scheduled_list(All_Techs__IDs)

        If Schedule_Mode Then
            ' The placeholder has AutoNum 0, an empty Call_UID and the Scheduled_Task text, which
            ' the drag handlers look for. Its time, duration and range come from the current
            ' inputs.
            Scheduled_Object = New IDSS.Calls.Scheduled__Detail
            Scheduled_Object.AutoNum = 0
            Scheduled_Object.Call_Data = New IDSS.Calls.Call__Detail
            Scheduled_Object.Call_Data.Task = Scheduled_Task
            Scheduled_Object.Call_Data.Address = ""
            Scheduled_Object.Call_Data.Loc = " "
            ' Stored in UTC; ItemChanging converts the dragged time back with ToLocalTime before
            ' writing it to the picker.
            Scheduled_Object.Scheduled_Date = dtpSch.Value.ToUniversalTime
            Scheduled_Object.Call_UID = Guid.Empty
            Scheduled_Object.Duration = Duration__Get()
            Scheduled_Object.Loc_ID = Selected_Location.Loc_ID
            Scheduled_Object.Range = Range__Get()

            ' In tech mode the placeholder's tech is matched from the button caption and Slot
            ' stays 0; in slot mode Slot comes from the slot combo.
            If is_Set_Schedules Then
                Scheduled_Object.Slot = 0
                Scheduled_Object.display_Tech = True
                Set_Tech(Scheduled_Object, buttSelect_Tech.Text)
            Else
                Scheduled_Object.Slot = sInt(cmbSlot.Text)
            End If
            list.Add(Scheduled_Object)

            If is_Set_Schedules = False Then
                Dim x2 As Scheduled__Detail
                ' One 60-minute seed item per slot, dated 1 January of this year, so that each
                ' slot row exists even when it has no jobs. For example, 3 slots add "Slot 1" to
                ' "Slot 3".
                For i As Integer = 1 To Total_Slots
                    x2 = New Scheduled__Detail
                    x2.AutoNum = 0
                    x2.Call_Data = New Call__Detail
                    x2.Call_Data.Task = "Slot " & i.ToString
                    x2.Call_Data.Address = ""
                    x2.Call_Data.Loc = Selected_Location.Loc_Name
                    x2.Scheduled_Date = New Date(Now.Year, 1, 1, 0, 0, 0, 0)
                    x2.Call_UID = Guid.Empty
                    x2.Duration = 60
                    x2.Loc_ID = Selected_Location.Loc_ID
                    x2.Range = 0
                    x2.Slot = i
                    list.Add(x2)
                Next

                ' Add the unavailable-slot blocks built by Set_Background_v2.
                list.AddRange(Bad_Slots.ToArray)

            Else
                Dim x2 As Scheduled__Detail
                ' One seed item per scheduled tech, dated 1 January, so that each tech gets a row
                ' even with no jobs.
                For Each t In Scheduled_Techs
                    x2 = New Scheduled__Detail
                    x2.AutoNum = 0
                    x2.Call_Data = New Call__Detail
                    x2.Call_Data.Tech_Direct = t.ID
                    x2.Call_Data.Tech_Displayed_ID = t.Get_Name
                    x2.Specific_Tech = t.Get_Name
                    x2.Specific_Tech_ID = t.ID
                    x2.Call_Data.Task = t.Get_Name
                    x2.Call_Data.Address = ""
                    x2.Call_Data.Loc = Selected_Location.Loc_Name
                    x2.Scheduled_Date = New Date(Now.Year, 1, 1, 0, 0, 0, 0)
                    x2.Call_UID = Guid.Empty
                    x2.Duration = 60
                    x2.Loc_ID = Selected_Location.Loc_ID
                    x2.Range = 0
                    x2.Slot = 0
                    x2.display_Tech = True
                    list.Add(x2)

                Next
            End If

        End If

        If Not IsNothing(Selected_Schedules) AndAlso Selected_Schedules.Count > 0 Then
            ' Starts as a copy of the scheduled techs; anyone found in the off-shift data is
            ' removed, so only techs with no schedule entry remain.
            Dim Unscheduled_Techs As New List(Of IDSS.Personnel.Personnel__Detail)
            Unscheduled_Techs.AddRange(Scheduled_Techs)

            For Each sc In Selected_Schedules
                Dim ofs = sc.Collect_OffShift()
                Dim t As IDSS.Personnel.Personnel__Detail
                Dim t__ID As String
                Dim t___Name As String
                For Each off In ofs
                    ' If the tech cannot be found, the raw off.Tech value is used as both the ID
                    ' and the displayed name.
                    t = IDSS.Personnel.Mgr.Get_Per(off.Tech)
                    If IsNothing(t) Then
                        t__ID = off.Tech
                        t___Name = off.Tech
                    Else
                        t__ID = t.ID
                        t___Name = t.get_Name__Internal
                    End If
                    If Unscheduled_Techs.Contains(t) Then
                        Unscheduled_Techs.Remove(t)
                    End If

                    ' Each off-shift period becomes one block starting at DT_Start (UTC), lasting
                    ' the minutes between start and end. For example, 09:00 to 17:00 gives 480.
                    For Each d In off.Shifts
                        Dim x2 As Scheduled__Detail
                        x2 = New Scheduled__Detail
                        x2.AutoNum = 0
                        x2.Call_Data = New Call__Detail
                        x2.Call_Data.Tech_Direct = t__ID
                        x2.Call_Data.Tech_Displayed_ID = t___Name
                        x2.Specific_Tech = t___Name
                        x2.Specific_Tech_ID = t__ID
                        x2.Call_Data.Task = ""
                        x2.Call_Data.Address = ""
                        x2.Call_Data.Loc = Selected_Location.Loc_Name
                        x2.Scheduled_Date = d.DT_Start.ToUniversalTime
                        x2.Call_UID = Guid.Empty
                        x2.Duration = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, d.DT_Start, d.DT_Znd)
                        x2.Loc_ID = Selected_Location.Loc_ID
                        x2.Range = 0
                        x2.Slot = 0
                        x2.display_Tech = True
                        x2.is_Schedule_Block = True
                        list.Add(x2)
                    Next

                Next

            Next


            ' When the account asks for it, each tech with no schedule entry gets one block
            ' starting 14 days before the picker, lasting (43200 / 15) * 14 = 40320 minutes (28
            ' days), so it spans the picker date by 14 days either side.
            If Selected_MA.Show_Disabled_When_Not_Schedule Then
                For Each t In Unscheduled_Techs
                    Dim x2 As Scheduled__Detail
                    x2 = New Scheduled__Detail
                    x2.AutoNum = 0
                    x2.Call_Data = New Call__Detail
                    x2.Call_Data.Tech_Direct = t.ID
                    x2.Call_Data.Tech_Displayed_ID = t.get_Name__Internal
                    x2.Specific_Tech = t.get_Name__Internal
                    x2.Specific_Tech_ID = t.ID
                    x2.Call_Data.Task = ""
                    x2.Call_Data.Address = ""
                    x2.Call_Data.Loc = Selected_Location.Loc_Name
                    x2.Scheduled_Date = dtpSch.Value.AddDays(-14)
                    x2.Call_UID = Guid.Empty
                    x2.Duration = (43200 / 15) * 14
                    x2.Loc_ID = Selected_Location.Loc_ID
                    x2.Range = 0
                    x2.Slot = 0
                    x2.display_Tech = True
                    x2.is_Schedule_Block = True
                    list.Add(x2)

                Next

            End If

        End If

        TimeLine1x.DataSource = list

    End Sub

    ''' <summary>
    ''' Returns the first item in the group row whose caption is two spaces, or Nothing if there is
    ''' no such row or it holds no items.
    ''' </summary>
    Private Function Get_Scheduled_Event() As TimeLineItem
        For Each row As TimeLineGroupRow In TimeLine1x.GetGroupRows
            If row.GroupCaption = "  " Then
                For Each itm As TimeLineItem In row.GetTimeLineItems
                    Return itm
                Next
            End If
        Next
        Return Nothing
    End Function

    Private Sub Show_Techs()
        Dim l As List(Of IDSS.Personnel.Personnel__Detail) = IDSS.Personnel.Mgr.Build_List(Selected_Location.ID_String, True)

        For Each P In l
            Dim p_ = P
        Next

    End Sub

    ''' <summary>
    ''' Only the placeholder can be edited, and only in schedule mode. A new start time, or a Text
    ''' change whose proposed value CDate reads as a date, moves the placeholder and copies the time
    ''' to the picker. An end-time change is allowed but does not update Duration. Errors are
    ''' logged, not raised.
    ''' </summary>
    Private Sub TimeLine1_ItemChanging(sender As Object, e As Janus.Windows.TimeLine.ItemChangeCancelEventArgs) Handles TimeLine1x.ItemChanging


        Try
            If Schedule_Mode Then
                Dim job As IDSS.Calls.Scheduled__Detail
                job = e.Item.DataRow

                If Not job.Task.Contains(Scheduled_Task) Then
                    e.Cancel = True
                    Exit Sub
                End If

                If e.PropertyChanged = Janus.Windows.TimeLine.ItemChange.EndTime Then

                ElseIf e.PropertyChanged = Janus.Windows.TimeLine.ItemChange.StartTime Then
                    job.Scheduled_Date = CDate(e.ProposedValue).ToUniversalTime
                    ' The timeline has focus during the drag, so the picker's handler refreshes
                    ' only the range label and does not rebuild the list under the drag.
                    dtpSch.Value = job.Scheduled_Date.ToLocalTime
                ElseIf e.PropertyChanged = Janus.Windows.TimeLine.ItemChange.Text Then
                    job.Scheduled_Date = CDate(e.ProposedValue).ToUniversalTime
                    dtpSch.Value = job.Scheduled_Date.ToLocalTime
                ElseIf e.PropertyChanged = Janus.Windows.TimeLine.ItemChange.None Then

                End If
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "TimeLine1_ItemChanging", FILE_TAG, True)
        End Try

    End Sub

    ''' <summary>
    ''' The first pass paints weekly recurring service-hour shading. The second pass fills Bad_Slots
    ''' with blocks for slots that a service detail does not offer. Any exception is logged and ends
    ''' the remaining work, which can leave Bad_Slots only partly filled.
    ''' </summary>
    Private Sub Set_Background_v2()

        Try
            TimeLine1x.WorkingHourSchema.WorkingHoursRange.Clear()
            Bad_Slots.Clear()
            Dim Background_Color As Color
            Dim dS As Date
            Dim dE As Date
            Dim d As Date = NowTime
            Dim i As Integer

            ' Compares full date-times, so dates from NowTime to NowTime + 7 days inclusive are
            ' visited, which is eight days.
            While d <= NowTime.AddDays(7)
                ' Sunday gives 0 through Saturday 6, which indexes si.Days and get_DOW.
                i = Weekday(d, FirstDayOfWeek.Sunday) - 1
                For Each si As mod_Location.TC_Service__Detail In Selected_Service.Detail_List
                    If IsNothing(si.Days) Then Continue For
                    If Not si.Days(i) Then
                        Continue For
                    End If

                    If si.is_Shutdown Then
                        Background_Color = Color.Red
                    Else
                        Background_Color = Color.LightBlue

                        ' LightBlue (173, 216, 230) is darkened by 10 per Time_Code_ID step above
                        ' 1; for example, Time_Code_ID 3 gives (153, 196, 210). At Time_Code_ID 19
                        ' or more, red falls below 0, FromArgb throws, and the Catch ends the
                        ' pass.
                        Background_Color = Color.FromArgb(Color.LightBlue.R - ((si.Time_Code_ID - 1) * 10), Color.LightBlue.G - ((si.Time_Code_ID - 1) * 10), Color.LightBlue.B - ((si.Time_Code_ID - 1) * 10))
                    End If


                    ' An overnight window (end before start) is split into start to 23:59:59.999
                    ' and 00:00 to end on the same weekday. For example, 22:00 to 06:00 gives
                    ' 22:00 to 23:59:59.999 and 00:00 to 06:00:59.999.
                    If si.Time_End < si.Time_Start Then
                        dS = New Date(d.Year, d.Month, d.Day, si.Time_Start.Hour, si.Time_Start.Minute, 0)
                        dE = New Date(d.Year, d.Month, d.Day, 23, 59, 59, 999)
                        Set_Background2__Color(d, dS, dE, Background_Color, get_DOW(i))
                        dS = New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)
                        dE = New Date(d.Year, d.Month, d.Day, si.Time_End.Hour, si.Time_End.Minute, 59, 999)
                        Set_Background2__Color(d, dS, dE, Background_Color, get_DOW(i))
                    Else
                        dS = New Date(d.Year, d.Month, d.Day, si.Time_Start.Hour, si.Time_Start.Minute, 0)
                        dE = New Date(d.Year, d.Month, d.Day, si.Time_End.Hour, si.Time_End.Minute, 59, 999)
                        Set_Background2__Color(d, dS, dE, Background_Color, get_DOW(i))
                    End If
                Next
                d = d.AddDays(1)
            End While

            ' Visits the dates from NowTime minus one day to NowTime plus 30 days, using the same
            ' weekday and overnight rules as the first pass.
            d = NowTime.AddDays(-1)

            While d <= NowTime.AddDays(30)
                i = Weekday(d, FirstDayOfWeek.Sunday) - 1
                For Each si As mod_Location.TC_Service__Detail In Selected_Service.Detail_List
                    If IsNothing(si.Days) Then Continue For
                    If Not si.Days(i) Then
                        Continue For
                    End If

                    If si.Time_End < si.Time_Start Then
                        dS = New Date(d.Year, d.Month, d.Day, si.Time_Start.Hour, si.Time_Start.Minute, 0)
                        dE = New Date(d.Year, d.Month, d.Day, 23, 59, 59, 999)
                        ' Every slot number above what this detail offers is blocked. For example,
                        ' Total_Slots 4 with a detail offering 2 blocks slots 3 and 4 for that
                        ' window.
                        If si.Schedule_Slots < Total_Slots Then
                            For y = si.Schedule_Slots + 1 To Total_Slots
                                Set_Background2__Slot_Unavailable(dS, dE, y)
                            Next
                        End If

                        dS = New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)
                        dE = New Date(d.Year, d.Month, d.Day, si.Time_End.Hour, si.Time_End.Minute, 59, 999)
                        If si.Schedule_Slots < Total_Slots Then
                            For y = si.Schedule_Slots + 1 To Total_Slots
                                Set_Background2__Slot_Unavailable(dS, dE, y)
                            Next
                        End If

                    Else
                        dS = New Date(d.Year, d.Month, d.Day, si.Time_Start.Hour, si.Time_Start.Minute, 0)
                        dE = New Date(d.Year, d.Month, d.Day, si.Time_End.Hour, si.Time_End.Minute, 59, 999)
                        If si.Schedule_Slots < Total_Slots Then
                            For y = si.Schedule_Slots + 1 To Total_Slots
                                Set_Background2__Slot_Unavailable(dS, dE, y)
                            Next
                        End If

                    End If
                Next
                d = d.AddDays(1)
            End While


        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Set_Background_v2", FILE_TAG, True)
        End Try

    End Sub

    ''' <summary>
    ''' One block in the given slot's row, starting at dS in UTC, with the minute boundaries between
    ''' dS and dE as its duration; 08:00 to 17:00:59.999 gives 540.
    ''' </summary>
    Private Sub Set_Background2__Slot_Unavailable(dS As Date, dE As Date, slot As Integer)
        Dim s As New Scheduled__Detail
        s.AutoNum = 0
        s.Call_Data = New Call__Detail
        s.Call_Data.Task = "Slot " & slot.ToString & " Unavailable"
        s.Call_Data.Address = ""
        s.Call_Data.Loc = " "
        s.Scheduled_Date = dS.ToUniversalTime
        s.Call_UID = Guid.Empty
        s.Duration = DateDiff(Microsoft.VisualBasic.DateInterval.Minute, dS, dE)
        s.Loc_ID = Selected_Location.Loc_ID
        s.Range = 0
        s.Slot = slot
        Bad_Slots.Add(s)
    End Sub


    ''' <summary>
    ''' Maps 0..6 (Sunday first) to the Janus day; any other value maps to Saturday.
    ''' </summary>
    Private Function get_DOW(weekday As Integer) As Janus.Windows.TimeLine.DayOfWeek
        Select Case weekday
            Case 0
                Return Janus.Windows.TimeLine.DayOfWeek.Sunday
            Case 1
                Return Janus.Windows.TimeLine.DayOfWeek.Monday
            Case 2
                Return Janus.Windows.TimeLine.DayOfWeek.Tuesday
            Case 3
                Return Janus.Windows.TimeLine.DayOfWeek.Wednesday
            Case 4
                Return Janus.Windows.TimeLine.DayOfWeek.Thursday
            Case 5
                Return Janus.Windows.TimeLine.DayOfWeek.Friday
            Case 6
                Return Janus.Windows.TimeLine.DayOfWeek.Saturday
            Case Else
                Return Janus.Windows.TimeLine.DayOfWeek.Saturday
        End Select

    End Function

    ''' <summary>
    ''' Adds a weekly recurring, semi-transparent shaded range on dow, running from dS's time to
    ''' dE's time. The pattern starts a month before d, so the date d is already inside it.
    ''' </summary>
    Private Sub Set_Background2__Color(d As Date, dS As Date, dE As Date, BG_Color As Color, dow As Janus.Windows.TimeLine.DayOfWeek)

        Dim wh As New WorkingHourRecurrencePattern()
        wh.BeginEdit()
        wh.PatternStartDate = d.AddMonths(-1)

        wh.RecurrenceEndMode = RecurrenceEndMode.AfterLast
        wh.RecurrenceType = RecurrenceType.Weekly
        wh.StartTime = New TimeSpan(0, dS.Hour, dS.Minute, 0, 0)
        'End Time is not (At the end, 23:59:59:999)
        wh.EndTime = New TimeSpan(0, dE.Hour, dE.Minute, 59, 999) + New TimeSpan(0, 0, 1)
        wh.EndEdit()

        Dim range As New Janus.Windows.TimeLine.TimeLineHourRange
        range.DayOfWeek = dow

        range.FormatStyle.BackColor = BG_Color
        range.FormatStyle.BackColorAlphaMode = AlphaMode.UseAlpha
        range.FormatStyle.Alpha = 100
        range.RecurrencePattern = wh

        TimeLine1x.WorkingHourSchema.WorkingHoursRange.Add(range)

    End Sub


    ''' <summary>
    ''' Shades today with three exceptions (0–8 and 17–24 green, 8–17 light green) and adds daily
    ''' ranges in the same hour bands from tomorrow through BG_Shade.
    ''' </summary>
    Private Sub Set_Background()

        Try
            Dim workingHourException As New WorkingHourException()

            workingHourException.DateRange = New DateRange(New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0), _
                New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999))
            workingHourException.HourRange.EndTime = New TimeSpan(17, 0, 0)
            workingHourException.HourRange.StartTime = New TimeSpan(8, 0, 0)

            workingHourException.HourRange.FormatStyle.BackColor = Color.LightGreen
            workingHourException.HourRange.FormatStyle.BackColorAlphaMode = AlphaMode.UseAlpha
            workingHourException.HourRange.FormatStyle.Alpha = 100

            TimeLine1x.WorkingHourSchema.Exceptions.Add(workingHourException)

            workingHourException = New WorkingHourException()
            workingHourException.DateRange = New DateRange(New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0), _
                New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999))

            workingHourException.HourRange.EndTime = New TimeSpan(8, 0, 0)
            workingHourException.HourRange.StartTime = New TimeSpan(0, 0, 0)
            workingHourException.HourRange.FormatStyle.BackColor = Color.Green
            workingHourException.HourRange.FormatStyle.BackColorAlphaMode = AlphaMode.UseAlpha
            workingHourException.HourRange.FormatStyle.Alpha = 100
            TimeLine1x.WorkingHourSchema.Exceptions.Add(workingHourException)

            workingHourException = New WorkingHourException()
            workingHourException.DateRange = New DateRange(New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0), _
                New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999))

            workingHourException.HourRange.EndTime = New TimeSpan(24, 0, 0)
            workingHourException.HourRange.StartTime = New TimeSpan(17, 0, 0)
            workingHourException.HourRange.FormatStyle.BackColor = Color.Green
            workingHourException.HourRange.FormatStyle.BackColorAlphaMode = AlphaMode.UseAlpha
            workingHourException.HourRange.FormatStyle.Alpha = 100

            TimeLine1x.WorkingHourSchema.Exceptions.Add(workingHourException)


            BG_Shade(0, 8, Color.Blue)
            BG_Shade(8, 17, Color.LightBlue)
            BG_Shade(17, 24, Color.Blue)

        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Set_Background", FILE_TAG, True)
        End Try


    End Sub

    ''' <summary>
    ''' Daily recurring range from iStart to iEnd o'clock, starting from the same time tomorrow.
    ''' </summary>
    Private Sub BG_Shade(iStart As Integer, iEnd As Integer, BG_Color As Color)

        Dim whrp As New WorkingHourRecurrencePattern()
        whrp.BeginEdit()
        whrp.PatternStartDate = Now.AddDays(1)

        whrp.RecurrenceEndMode = RecurrenceEndMode.AfterLast
        whrp.RecurrenceType = RecurrenceType.Daily
        whrp.StartTime = New TimeSpan(iStart, 0, 0)
        whrp.EndTime = New TimeSpan(iEnd, 0, 0)
        whrp.EndEdit()
        Dim range As New Janus.Windows.TimeLine.TimeLineHourRange
        range.RecurrencePattern = whrp
        range.FormatStyle.BackColor = BG_Color
        range.FormatStyle.BackColorAlphaMode = AlphaMode.UseAlpha
        range.FormatStyle.Alpha = 100
        TimeLine1x.WorkingHourSchema.WorkingHoursRange.Add(range)
    End Sub

    ''' <summary>
    ''' Rebuild only when the user changed the duration, so that the placeholder's bar length
    ''' follows the new value.
    ''' </summary>
    Private Sub cmbDuration_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDuration.SelectedIndexChanged
        If cmbDuration.Focused Then
            Refresh_List()
        End If
    End Sub


    ''' <summary>
    ''' Finds the first staff member whose name equals display_name, and copies the name to the
    ''' combo and button and the ID to the item and Selected_Tech. With no match, nothing changes.
    ''' </summary>
    Private Sub Set_Tech(x As IDSS.Calls.Scheduled__Detail, display_name As String)
        For Each t In All_Techs
            If t.Get_Name = display_name Then
                cmbSlot.Text = display_name
                buttSelect_Tech.Text = display_name
                x.Specific_Tech = t.Get_Name
                x.Specific_Tech_ID = t.ID
                Selected_Tech = t.ID
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' ID of the tech last matched by Set_Tech.
    ''' </summary>
    Friend Selected_Tech As String = ""

    Dim Scheduled_Techs As List(Of IDSS.Personnel.Personnel__Detail)
    Dim All_Techs As List(Of IDSS.Personnel.Personnel__Detail)
    Dim All_Techs__IDs As New List(Of String)

    ''' <summary>
    ''' Handles moving the placeholder to another row in schedule mode; every other drop is
    ''' cancelled. In tech mode the target row's value is a tech name. In slot mode a row containing
    ''' "Slot" sets the slot from that text, and any other row clears the slot to 0.
    ''' </summary>
    Private Sub TimeLine1_DroppingItem(sender As Object, e As Janus.Windows.TimeLine.DroppingItemEventArgs) Handles TimeLine1x.DroppingItem

        If Schedule_Mode Then
            Dim job As IDSS.Calls.Scheduled__Detail = e.Item.DataRow
            If Not job.Task.Contains(Scheduled_Task) Then
                e.Cancel = True
                Exit Sub
            End If
            Dim s As String = e.ProposedGroupRow.Value

            If is_Set_Schedules Then
                Set_Tech(job, s)
            Else
                If s.Contains("Slot") Then
                    Dim Ss As String = Cut(s, "Slot: ").Trim
                    cmbSlot.Text = s.Trim
                    buttSelect_Tech.Text = s
                    job.Slot = sInt(s)
                Else
                    cmbSlot.Text = ""
                    buttSelect_Tech.Text = ""
                    job.Slot = 0

                End If
            End If


        Else
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub cmbSlot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSlot.SelectedIndexChanged
        If cmbSlot.Focused Then
            Refresh_List()
        End If
    End Sub

    ''' <summary>
    ''' The state is read from the button caption: any caption other than "Lock Schedule" counts as
    ''' locked.
    ''' </summary>
    Public Function Is_Locked() As Boolean
        If buttLockSch.Text = "Lock Schedule" Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds a context menu of the location's staff in three submenus (JobTitle 21, JobTitle 20,
    ''' and every other title), in that display order. Each entry calls menu__Assign_Tech, and the
    ''' menu opens at loc relative to the tech button.
    ''' </summary>
    Private Sub Select_Tech(loc As Point)
        Dim m As New ContextMenu
        Dim Mnu_Techs As New System.Windows.Forms.MenuItem("Techs")
        Dim Mnu_Loc As New MenuItem("Locksmtihs")
        Dim Mnu_Others As New MenuItem("Others")

        Dim t_Techs As List(Of IDSS.Personnel.Personnel__Detail) = IDSS.Personnel.Mgr.get_Personnel({Selected_Location.Loc_ID}.ToList, True, 0, False)
        For Each tech In t_Techs
            If tech.JobTitle = 20 Then
                Mnu_Techs.MenuItems.Add(tech.Get_Name, AddressOf Me.menu__Assign_Tech)
            ElseIf tech.JobTitle = 21 Then
                Mnu_Loc.MenuItems.Add(tech.Get_Name, AddressOf Me.menu__Assign_Tech)
            Else
                Mnu_Others.MenuItems.Add(tech.Get_Name, AddressOf Me.menu__Assign_Tech)
            End If
        Next


        m.MenuItems.Add(Mnu_Loc)

        m.MenuItems.Add(Mnu_Techs)
        m.MenuItems.Add(Mnu_Others)
        m.Show(buttSelect_Tech, loc)
    End Sub

    ''' <summary>
    ''' sender is the clicked menu item, and its text is the tech's name. Refresh_List then matches
    ''' that name through Set_Tech when it rebuilds the placeholder.
    ''' </summary>
    Private Sub menu__Assign_Tech(sender As Object, e As EventArgs)
        cmbSlot.Text = sender.Text
        buttSelect_Tech.Text = sender.Text
        Refresh_List()
    End Sub

    ''' <summary>
    ''' Locking needs a choice first. In tech mode an empty choice opens the tech menu just below
    ''' the button. In slot mode a slot of 0 drops the slot list down. Otherwise every input is
    ''' disabled, the blink timer is stopped and the chosen time is raised. Unlocking re-enables the
    ''' inputs without restarting the blink.
    ''' </summary>
    Private Sub buttLockSch_Click(sender As Object, e As EventArgs) Handles buttLockSch.Click
        If buttLockSch.Text = "Lock Schedule" Then
            If is_Set_Schedules Then
                If String.IsNullOrEmpty(cmbSlot.Text) Then
                    Select_Tech(New Point(0, buttSelect_Tech.Height))
                    Exit Sub
                End If

            Else
                If sInt(cmbSlot.Text) = Nothing Then
                    cmbSlot.DroppedDown = True
                    cmbSlot.Focus()
                    Exit Sub
                End If
            End If


            buttLockSch.Text = "Unlock Schedule"

            cmbRange.Enabled = False
            cmbDuration.Enabled = False
            TimeLine1x.Enabled = False
            dtpSch.Enabled = False
            cmbSlot.Enabled = False
            buttSelect_Tech.Enabled = False

            If Not IsNothing(tmrLock_Reminder) Then
                tmrLock_Reminder.Stop()
            End If

            RaiseEvent Schedule_Locked(dtpSch.Value)
        Else
            buttLockSch.Text = "Lock Schedule"
            cmbRange.Enabled = True
            cmbDuration.Enabled = True
            TimeLine1x.Enabled = True
            dtpSch.Enabled = True
            cmbSlot.Enabled = True
            buttSelect_Tech.Enabled = True
            RaiseEvent Schedule_UnLocked()
        End If
    End Sub

    Private Sub TimeLine1_Click(sender As Object, e As EventArgs) Handles TimeLine1x.Click
    End Sub

    ''' <summary>
    ''' Restores a saved schedule string into the inputs and sets Displayed__Date so that Load keeps
    ''' this date. Notes are normalised by removing CR and turning each LF into CRLF, so "a\r\nb"
    ''' stays "a\r\nb" and "a\nb" becomes "a\r\nb".
    ''' </summary>
    Friend Sub Display(schedulegoodies As String, Scheduled_For As Date) ''made FRIEND 
        Dim Sched As New IDSS.Calls.Scheduled__Detail
        Sched.DeCompile(schedulegoodies)

        txtNotes.Text = Sched.Notes.Replace(vbCr, "").Replace(vbLf, vbCrLf)
        If is_Set_Schedules Then
            cmbSlot.Text = Sched.Lead_Tech
            buttSelect_Tech.Text = Sched.Lead_Tech
        Else
            cmbSlot.Text = Sched.Slot
        End If

        Range__Set(Sched.Range)
        Dureation__Set(Sched.Duration)
        dtpSch.Value = Scheduled_For
        Calendar1.SelectedDates = New Date() {(dtpSch.Value)}
        Displayed__Date = True
    End Sub

    ''' <summary>
    ''' Packs the current inputs into a schedule string, the reverse of Display. In tech mode
    ''' Set_Tech also writes the matched name back into the combo and button and updates
    ''' Selected_Tech.
    ''' </summary>
    Friend Function get_Screen() As String
        Dim Sched As New IDSS.Calls.Scheduled__Detail

        Sched.Duration = Duration__Get()
        Sched.Notes = txtNotes.Text.Trim
        Sched.Range = Range__Get()
        If is_Set_Schedules Then
            Sched.Slot = 0
            Set_Tech(Sched, buttSelect_Tech.Text)
        Else
            Sched.Slot = sInt(cmbSlot.Text)
        End If

        Return Sched.Compile

    End Function

    ''' <summary>
    ''' Shared default: 60 minutes, no range, slot 1 and empty notes, usable before any control
    ''' exists.
    ''' </summary>
    Friend Shared Function get_Screen_Default() As String
        Dim Sched As New IDSS.Calls.Scheduled__Detail
        Sched.Duration = 60
        Sched.Notes = ""
        Sched.Range = 0
        Sched.Slot = 1
        Return Sched.Compile
    End Function

    ''' <summary>
    ''' Full-screen mode only hides the parent's left panel; the caption records which mode is
    ''' showing.
    ''' </summary>
    Private Sub buttFullScreen_Click(sender As Object, e As EventArgs) Handles buttFullScreen.Click
        If buttFullScreen.Text = "Full Screen" Then
            buttFullScreen.Text = "Normal Screen"
            my_Parent.pLeftSide.Visible = False
        Else
            buttFullScreen.Text = "Full Screen"
            my_Parent.pLeftSide.Visible = True
        End If

    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        If String.IsNullOrEmpty(txtNotes.Text) Then
            txtSch_Status.Text = ""
        Else
            ' The status box shows the part of the notes that Peek returns for a line-feed
            ' separator, trimmed.
            txtSch_Status.Text = Peek(txtNotes.Text, vbLf).Trim
        End If
    End Sub

    ''' <summary>
    ''' Starts a 100 ms timer that pulses the lock button until locking stops it or the control is
    ''' disposed.
    ''' </summary>
    Friend Sub Start_Blink()
        tmrLock_Reminder = New System.Windows.Forms.Timer
        tmrLock_Reminder.Interval = 100
        AddHandler tmrLock_Reminder.Tick, AddressOf tmrLock_Reminder__Tick
        tmrLock_Reminder.Start()
    End Sub

    Private tmrLock_Reminder As System.Windows.Forms.Timer = Nothing

    ''' <summary>
    ''' G is used as the direction flag: at 255 red and blue fall by 10 per tick, at 254 they rise.
    ''' Starting from white, R goes 255, 245 … 95, 85, then flips and climbs back to 245, flips
    ''' again and repeats, about 3.4 seconds per cycle.
    ''' </summary>
    Private Sub tmrLock_Reminder__Tick(sender As Object, e As EventArgs)
        If buttLockSch.BackColor.G = 255 Then
            If buttLockSch.BackColor.R <= 90 Then
                buttLockSch.BackColor = Color.FromArgb(CInt(buttLockSch.BackColor.R), 254, CInt(buttLockSch.BackColor.B))
            Else
                buttLockSch.BackColor = Color.FromArgb(buttLockSch.BackColor.R - 10, 255, buttLockSch.BackColor.B - 10)
            End If

        Else
            If buttLockSch.BackColor.R >= 240 Then
                buttLockSch.BackColor = Color.FromArgb(CInt(buttLockSch.BackColor.R), 255, CInt(buttLockSch.BackColor.B))
            Else
                buttLockSch.BackColor = Color.FromArgb(buttLockSch.BackColor.R + 10, 254, buttLockSch.BackColor.B + 10)

            End If

        End If
    End Sub

    Private Sub TimeLine1_FormattingGroupRow(sender As Object, e As FormattingGroupRowEventArgs) Handles TimeLine1x.FormattingGroupRow

    End Sub

    ''' <summary>
    ''' Copied from the parent in the constructor and on each render; it feeds the off-shift blocks
    ''' and the schedule viewer.
    ''' </summary>
    Friend Selected_Schedules As List(Of IDSS.Scheduling.Schedule__Detail)

    Private Sub buttSchedule_Click(sender As Object, e As EventArgs) Handles buttSchedule.Click
        ' Only the first selected schedule is opened in the viewer.
        If Not IsNothing(Selected_Schedules) AndAlso Selected_Schedules.Count > 0 Then
            Dim f As New frm_Schedule_Viewer(Selected_Schedules(0))
            f.Show()
            f.BringToFront()
        End If

    End Sub

    Private Sub buttSelect_Tech_Click(sender As Object, e As EventArgs) Handles buttSelect_Tech.Click

    End Sub

    ''' <summary>
    ''' Opens the tech menu where the mouse was released over the button.
    ''' </summary>
    Private Sub buttSelect_Tech_MouseUp(sender As Object, e As MouseEventArgs) Handles buttSelect_Tech.MouseUp
        Select_Tech(e.Location)
    End Sub


End Class

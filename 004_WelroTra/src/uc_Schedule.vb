' A user control that shows scheduled jobs on a timeline, grouped by two of its fields, and turns
' user actions into events for the host form. The host binds the data through one of the
' Refresh_List overloads. Load subscribes to the shared WCF response event, picks the first
' visible time and scrolls to 7:00 today; Disposed removes that handler. Direct edits are always
' cancelled, so the only path to moving a job is a confirmed drag, which raises Reschedule_Job. A
' menu item removes or restores the outer group, and the Group_By__Location flag it sets also
' decides whether row headers get custom painting.
Imports WelroTra.PRIRELOR

Public Class uc_Schedule
    ''' <summary>
    ''' Compared against each response's Page_ID so this instance only handles its own requests.
    ''' </summary>
    Dim my_ID As Long = Misc.Get_Special_ID
    Const FILE_TAG As String = "uc_Schedule"
    ''' <summary>
    ''' Holds the list bound by the filtered Refresh_List overload.
    ''' </summary>
    Dim Sch_List As List(Of Calls.Scheduled__Detail) = Nothing
    Public Event Open_Job(ByVal cuid As System.Guid)
    Public Event Open_Menu(ByVal cuid As System.Guid, ByVal loc As System.Drawing.Point)
    ''' <summary>
    ''' The slot argument is parsed from the caption of the group row the job was dropped on.
    ''' </summary>
    Public Event Reschedule_Job(ByVal cuid As System.Guid, ByVal dt As System.DateTime, ByVal slot As Integer)
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With TimeLine1
            .MiddleTier.Interval = Janus.Windows.TimeLine.TimeLineInterval.Day
            .BottomTier.Interval = Janus.Windows.TimeLine.TimeLineInterval.Hour
            .BottomTier.Count = 30

            .BottomTier.CustomFormat = "h:mm tt"

            .ShowWeekNumbers = True
            .ShowLastGroupAsRowHeader = True
            .AllowEdit = False
            .MultiSelect = False
            ' Only row headers and items go to TimeLine1_DrawTimeLineArea.
            .OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.RowHeader Or Janus.Windows.TimeLine.OwnerDrawnArea.TimelineItems
            ' These members are bound by name to properties of Scheduled__Detail, so renaming
            ' those properties silently breaks the binding.
            .StartTimeMember = "Scheduled_For"
            .EndTimeMember = "Scheduled_To"
            .TextMember = "JobName"
            .ToolTipMember = "Brief"

            .EstimatedStartTimeMember = "Est_For"
            .EstimatedEndTimeMember = "Est_To"

            .ToolTipMember = "ToolTip"


            .GridLines = Janus.Windows.TimeLine.GridLines.None
            .GridLineColor = Color.Black
            .GridLineColor = Color.DarkGray
            .GridLineStyle = Janus.Windows.TimeLine.GridLineStyle.Dotted
            .ThemedAreas = Janus.Windows.TimeLine.ThemedArea.Bars Or Janus.Windows.TimeLine.ThemedArea.TimeButtons _
                Or Janus.Windows.TimeLine.ThemedArea.Row_Header

            .IntervalSize = 100


            .BackColor = Calls.Mgr.Colors.General_BK
            ' Groups(0) becomes the outer grouping; the group toggle later removes and re-inserts
            ' exactly this entry.
            Me.TimeLine1.Groups.Clear()
            Me.TimeLine1.Groups.Add(New Janus.Windows.TimeLine.TimeLineGroup(TimeLine1.Fields(0)) With {.GroupInterval = Janus.Windows.TimeLine.GroupInterval.Item})
            Me.TimeLine1.Groups.Add(New Janus.Windows.TimeLine.TimeLineGroup(TimeLine1.Fields(7)) With {.GroupInterval = Janus.Windows.TimeLine.GroupInterval.Item})


        End With


    End Sub
    Private Sub uc_Schedule_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The handler is on a shared object, so it must be removed in Disposed or responses would
        ' keep calling into a disposed control.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        set_Time(Now)
        ' Lets pending messages run before scrolling.
        DoEvents()
        ' Scrolls so 7:00 today is in view.
        Me.TimeLine1.EnsureVisible(New Date(Now.Year, Now.Month, Now.Day, 7, 0, 0))

    End Sub
    Private Sub uc_Schedule_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Friend Sub Setup_list()


    End Sub
    Friend Sub Refresh_List()
        ' Clearing first makes the control drop its items before binding again, even if the
        ' manager hands back the same list object.
        Me.TimeLine1.DataSource = Nothing
        Me.TimeLine1.DataSource = Calls.Mgr.Scheduled.Scheduled__List
    End Sub
    Friend Sub Refresh_List(ByRef Loc_List As List(Of Long))

        ' The location IDs are passed to the manager, and the returned list is kept in Sch_List
        ' and bound.
        Me.Sch_List = Calls.Mgr.Get_Scheduled_list(Loc_List)
        Me.TimeLine1.DataSource = Sch_List

    End Sub
    Public Sub Disable_TL()
        Me.TimeLine1.Enabled = False
    End Sub
    Public Sub Enable_TL()
        Me.TimeLine1.Enabled = True
    End Sub
    ''' <summary>
    ''' Rounds up to the next half hour: 9:10 gives 9:30, while 9:30 and 9:45 both give 10:00.
    ''' AddHours runs before the minutes are reset, so 23:45 correctly becomes 0:00 of the next day.
    ''' The result goes through Date_TS.Get_Date__Time_reset before it becomes FirstDate.
    ''' </summary>
    Private Sub set_Time(ByVal d As Date)
        Dim dr As Date = d

        If dr.Minute < 30 Then
            dr = New Date(d.Year, d.Month, d.Day, d.Hour, 30, 0, 0)
        Else : dr = dr.AddHours(1)
            dr = New Date(dr.Year, dr.Month, dr.Day, dr.Hour, 0, 0, 0)
        End If
        Me.TimeLine1.FirstDate = Date_TS.Get_Date__Time_reset(dr)
    End Sub
    Private Sub TimeLine1_ItemChanging(ByVal sender As System.Object, ByVal e As Janus.Windows.TimeLine.ItemChangeCancelEventArgs) Handles TimeLine1.ItemChanging
        Try
            ' Every in-place change is refused; rescheduling goes only through
            ' TimeLine1_DroppingItem.
            e.Cancel = True

        Catch ex As Exception : Loggingx.Logger.Record(ex, "TimeLine1_ItemChanging", FILE_TAG, True)
        End Try
    End Sub
    Private Sub TimeLine1_DrawTimeLineArea(ByVal sender As System.Object, ByVal e As Janus.Windows.TimeLine.DrawTimeLineAreaEventArgs) Handles TimeLine1.DrawTimeLineArea
        ' A header gets location colours only when its caption contains "-", location grouping is
        ' on and the name resolves to a location. In any other case e.Handled stays False and the
        ' control draws the header itself.
        If e.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.RowHeader Then
            Dim r As String = e.GroupRow.Value
            If r.Contains("-") AndAlso Me.Group_By__Location Then
                Dim loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(r)
                If Not IsNothing(loc) Then
                    ' Inset one pixel on each side, so the dark gray fill below shows as a border
                    ' around the location's own colour.
                    Dim Rec As New Rectangle(e.Bounds.X + 1, e.Bounds.Y + 1, e.Bounds.Width - 2, e.Bounds.Height)

                    e.Graphics.FillRectangle(Brushes.DarkGray, e.Bounds)
                    Using backBrush As New SolidBrush(loc.Color_Back), foreBrush As New SolidBrush(loc.Color_Fore)
                        e.Graphics.FillRectangle(backBrush, Rec)

                        e.Graphics.DrawString(e.GroupRow.GroupCaption, Me.TimeLine1.Font, foreBrush, New Rectangle(e.Bounds.X + 4, e.Bounds.Y + 4, e.Bounds.Width - 4, e.Bounds.Height - 4))
                    End Using
                    e.Handled = True
                    Return
                End If
            End If

        ElseIf e.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.Date Then
            e.Graphics.DrawLine(Pens.Red, New PointF(0, 0), e.Bounds.Location)
            e.Handled = True
            Return

        ElseIf e.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.TimelineItems Then


            ' Set before the DataRow check, so an item with no data row is left blank.
            e.Handled = True
            ' Splits the space outside the duration bar evenly on both sides. For example, a width
            ' of 300 with a 100-pixel bar gives w_ = 100, so the bar spans 100 to 200 and the gray
            ' strip spans 0 to 100.
            Dim w_ = (e.Bounds.Width - e.Item.DurationBarWidth) / 2
            Dim r_from As New Rectangle(e.Bounds.X, e.Bounds.Y, w_, e.Bounds.Height)
            Dim r_str As New Rectangle(e.Bounds.X + e.Item.DurationBarWidth + w_, e.Bounds.Y, w_, e.Bounds.Height)
            Dim r_Bar As New Rectangle(e.Bounds.X + w_, e.Bounds.Y, e.Item.DurationBarWidth, e.Bounds.Height)
            ' The bar is split into halves: the top shows Task, and the bottom shows Brief,
            ' bottom-aligned on one line with an ellipsis.
            Dim r_Top As New Rectangle(e.Bounds.X + w_, e.Bounds.Y, e.Item.DurationBarWidth, e.Bounds.Height / 2)
            Dim r_Bot As New Rectangle(e.Bounds.X + w_, e.Bounds.Y + e.Bounds.Height / 2, e.Item.DurationBarWidth, e.Bounds.Height / 2)


            Dim strf As New StringFormat
            strf.LineAlignment = StringAlignment.Far
            strf.Alignment = StringAlignment.Near

            strf.Trimming = StringTrimming.EllipsisCharacter
            strf.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip

            If Not IsNothing(e.Item.DataRow) Then
                Dim call_ As Calls.Scheduled__Detail = e.Item.DataRow
                ' Scheduler entries are filled peach, and all others white.
                If call_.Is_Scheduler Then
                    e.Graphics.FillRectangle(Brushes.PeachPuff, r_Bar)
                Else : e.Graphics.FillRectangle(Brushes.White, r_Bar)
                End If
                e.Graphics.FillRectangle(Brushes.LightGray, r_from)

                e.Graphics.DrawString(call_.Task, Me.TimeLine1.BottomTier.Font, e.ForeBrush, r_Top)
                e.Graphics.DrawString(call_.Brief, Me.TimeLine1.BottomTier.Font, e.ForeBrush, r_Bot, strf)

                e.Graphics.DrawRectangle(Pens.DarkGray, r_Bar)

            End If
            strf.Dispose()
        End If


    End Sub
    Private Sub TimeLine1_DroppingItem(ByVal sender As System.Object, ByVal e As Janus.Windows.TimeLine.DroppingItemEventArgs) Handles TimeLine1.DroppingItem

        ' Drops without a job data row are refused.
        Dim call_x As Calls.Scheduled__Detail = DirectCast(e.Item.DataRow, Calls.Scheduled__Detail)

        If IsNothing(call_x) Then
            e.Cancel = True
            Return
        End If

        Dim drpstr As String = ""

        drpstr = drpstr & "Customer: " & call_x.Call_Data.Cus_Name
        If Not String.IsNullOrEmpty(call_x.Call_Data.Address) Then
            drpstr = drpstr & "/" & call_x.Call_Data.Address
        End If
        drpstr = drpstr & ControlChars.CrLf


        drpstr = drpstr & "Sch: " & call_x.Scheduled_For & ControlChars.CrLf
        drpstr = drpstr & "Tech: " & call_x.Slot_Number & ControlChars.CrLf
        drpstr = drpstr & ControlChars.CrLf & "TO" & ControlChars.CrLf & ControlChars.CrLf
        drpstr = drpstr & "Sch: " & e.ProposedStartTime & ControlChars.CrLf
        drpstr = drpstr & "Tech: " & e.ProposedGroupRow.Value & ControlChars.CrLf
        ' No and Cancel both abort the drop.
        If Not MessageBox.Show(drpstr, "Reschedule Job", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
            Return
        End If

        Dim slot_ As String = e.ProposedGroupRow.Value

        ' The group value, after Cut with the "Slot: " text, is converted by sInt into the slot
        ' number raised to the host.
        Cut(slot_, "Slot: ")

        Dim intslot As Integer = sInt(slot_)

        RaiseEvent Reschedule_Job(call_x.Call_UID, e.ProposedStartTime, intslot)
        ' The drop is always cancelled locally, so the item stays where it was until the host
        ' rebinds the list.
        e.Cancel = True
    End Sub
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        ' Only Active_Jobs responses for this control's own ID get past these checks.
        If r.Section <> WCF_Engine.Sections.Active_Jobs Then Exit Sub
        If r.Page_ID <> my_ID Then Exit Sub
        ' Invoke runs the action on the control's own thread, because the response event may be
        ' raised on another thread.
        Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
    End Sub
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Dim X As Integer = r.header

    End Sub

    Private Sub TimeLine1_Click(sender As System.Object, e As System.EventArgs) Handles TimeLine1.Click
    End Sub
    Private Sub TimeLine1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimeLine1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Only a right-click over an item with a job raises Open_Menu. The point is in this
            ' control's coordinates, where the menu is shown.
            Dim call_ As Janus.Windows.TimeLine.TimeLineItem = Me.TimeLine1.GetItemAt(e.X, e.Y)
            If Not IsNothing(call_) Then
                If Not IsNothing(call_.DataRow) Then
                    Dim sch As Calls.Scheduled__Detail = call_.DataRow
                    ' Converts from TimeLine1 coordinates to this control's coordinates by adding
                    ' the timeline's offset.
                    RaiseEvent Open_Menu(sch.Call_UID, New Point(e.X + Me.TimeLine1.Left, e.Y + Me.TimeLine1.Top))
                End If
            End If
        End If
    End Sub
    Private Sub TimeLine1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimeLine1.MouseDoubleClick
        ' A double-click on empty space or on an item with no job is ignored.
        Dim call_ As Janus.Windows.TimeLine.TimeLineItem = Me.TimeLine1.GetItemAt(e.X, e.Y)
        If Not IsNothing(call_) Then
            If Not IsNothing(call_.DataRow) Then
                Dim sch As Calls.Scheduled__Detail = call_.DataRow



                RaiseEvent Open_Job(sch.Call_UID)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also read by TimeLine1_DrawTimeLineArea to turn location-coloured headers on or off.
    ''' </summary>
    Dim Group_By__Location As Boolean = True
    ''' <summary>
    ''' Captured from Groups(0) on the first switch to tech grouping and reused each time location
    ''' grouping is restored.
    ''' </summary>
    Dim Loc_Group As Janus.Windows.TimeLine.TimeLineGroup = Nothing
    Private Sub GroupByTechsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupByTechsToolStripMenuItem.Click
        ' The menu item's text holds the current mode.
        If Me.GroupByTechsToolStripMenuItem.Text = "Group by Techs" Then
            Me.GroupByTechsToolStripMenuItem.Text = "Group by Location"
            Me.Group_By__Location = False
            If IsNothing(Loc_Group) Then
                Loc_Group = Me.TimeLine1.Groups(0)
            End If
            Me.TimeLine1.Groups.Remove(Loc_Group)

        Else
            Me.GroupByTechsToolStripMenuItem.Text = "Group by Techs"
            Me.Group_By__Location = True
            ' Re-inserted at index 0 so location stays the outer grouping, ahead of the slot
            ' group.
            Me.TimeLine1.Groups.Insert(0, Loc_Group)
        End If
    End Sub
End Class

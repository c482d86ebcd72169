Public Class frm_CallList__LS
    ''' <summary>
    ''' Locksmith text of the last selected grid row; while it is empty the schedule shows every
    ''' call scheduled ahead, whoever it is assigned to.
    ''' </summary>
    Dim Selected_LS As String

    Private Sub frm_CallList__LS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmLS_Board__Active = False
        frmLS_Board = Nothing
    End Sub

    Private Sub frm_CallList__LS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        buttcSchedule.Image = My.Resources.cal
        Selected_LS = ""

        ' Must run before Refresh_Screen, because Update_Call writes cells by column key and
        ' FormattingRow looks up format styles by key.
        Setup_Columns()

        Me.Refresh_Screen()

        frmLS_Board__Active = True

        ' Walks back one day at a time from the first selected date to a Sunday: a Wednesday steps
        ' back three days. The range then runs from that Sunday to D+6, the Saturday.
        ' Calendar1_SelectionChanged repeats this same logic.
        Dim D As Date = Calendar1.SelectedDates(0)
        While D.DayOfWeek <> DayOfWeek.Sunday
            D = D.AddDays(-1)
        End While
        Calendar1.SelectionRange = New Janus.Windows.Schedule.DateRange(D, D.AddDays(6))

        ' The schedule gets exactly the seven dates of that week, matching the calendar's week
        ' selection.
        schCalls.Dates.Clear()
        schCalls.Dates.Add(D)
        schCalls.Dates.Add(D.AddDays(1))
        schCalls.Dates.Add(D.AddDays(2))
        schCalls.Dates.Add(D.AddDays(3))
        schCalls.Dates.Add(D.AddDays(4))
        schCalls.Dates.Add(D.AddDays(5))
        schCalls.Dates.Add(D.AddDays(6))
    End Sub

    ''' <summary>
    ''' The keys given here are the strings Update_Call, FormattingRow, Call__Remove and
    ''' Call__Update index cells by, so renaming a column means changing each of those uses.
    ''' </summary>
    Private Sub Setup_Columns()
        Dim gCol As Janus.Windows.GridEX.GridEXColumn
        Dim gFS As Janus.Windows.GridEX.GridEXFormatStyle
        Dim gFS2 As Janus.Windows.GridEX.GridEXFormatStyle
        Dim gFS3 As Janus.Windows.GridEX.GridEXFormatStyle
        Dim gFS4 As Janus.Windows.GridEX.GridEXFormatStyle
        Dim gFS5 As Janus.Windows.GridEX.GridEXFormatStyle

        'Create Columns
        gxCalls.RootTable = New Janus.Windows.GridEX.GridEXTable

        gCol = New Janus.Windows.GridEX.GridEXColumn("Location")
        gCol.Width = 120
        gCol.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Service Address")
        gCol.Width = 150
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Scheduled Date")
        gCol.Width = 75
        ' The cells hold strings from ToShortDateString, so this comparer orders them as dates. As
        ' plain text, a month-10 date would sort before a month-9 date.
        gCol.SortComparer = New SORTER_DateTime
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Scheduled Time")
        gCol.Width = 60
        ' IsDate accepts a time-only string, and CType gives every such value the same default
        ' date part, so times are ordered by clock alone.
        gCol.SortComparer = New SORTER_DateTime
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("T-Minus")
        gCol.Width = 50
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Locksmith")
        gCol.Width = 60
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Account")
        gCol.Width = 100
        gxCalls.RootTable.Columns.Add(gCol)

        ' Hidden key that Call__Remove and Call__Update match rows against.
        gCol = New Janus.Windows.GridEX.GridEXColumn("Call_ID")
        gCol.Visible = False
        gxCalls.RootTable.Columns.Add(gCol)

        ' Hidden; holds "YES" or "", which FormattingRow reads to color national-account rows.
        gCol = New Janus.Windows.GridEX.GridEXColumn("Nat")
        gCol.Visible = False
        gxCalls.RootTable.Columns.Add(gCol)

        ' Hidden; FormattingRow reads its text to choose the Category image.
        gCol = New Janus.Windows.GridEX.GridEXColumn("Task")
        gCol.Visible = False
        gxCalls.RootTable.Columns.Add(gCol)

        ' Image column that no data ever fills; FormattingRow sets its picture for each row.
        gCol = New Janus.Windows.GridEX.GridEXColumn("Category", Janus.Windows.GridEX.ColumnType.Image)
        gCol.Width = 19
        gCol.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Status")
        gCol.Width = 120
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Point of Contact")
        gCol.Width = 140
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Call Back")
        gCol.Width = 80
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Business")
        gCol.Width = 110
        gxCalls.RootTable.Columns.Add(gCol)

        gCol = New Janus.Windows.GridEX.GridEXColumn("Quoted")
        gCol.Width = 80
        gxCalls.RootTable.Columns.Add(gCol)

        'Customize Data Display
        For i = 1 To mod_Location.Locs.Location.GetUpperBound(0)
            ' One style for each location, at indexes 1 through the upper bound, keyed "C-" plus
            ' the location name. FormattingRow rebuilds that key from a row's Location text.
            gFS = New Janus.Windows.GridEX.GridEXFormatStyle
            gFS.Key = "C-" & mod_Location.Locs.Location(i).Loc_Name
            gFS.BackColorGradient = mod_Location.Locs.Location(i).Color_Back
            ' Lightens each channel by 70, or sets it to 250 when it is above 180, so the result
            ' never exceeds 250. Color_Back (40, 200, 100) gives (110, 250, 170). The gradient
            ' then runs from this lighter color to Color_Back.
            gFS.BackColor = Color.FromArgb(IIf(mod_Location.Locs.Location(i).Color_Back.R > 180, 250, mod_Location.Locs.Location(i).Color_Back.R + 70), IIf(mod_Location.Locs.Location(i).Color_Back.G > 180, 250, mod_Location.Locs.Location(i).Color_Back.G + 70), IIf(mod_Location.Locs.Location(i).Color_Back.B > 180, 250, mod_Location.Locs.Location(i).Color_Back.B + 70))
            gFS.ForeColor = mod_Location.Locs.Location(i).Color_Fore
            gFS.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.ForwardDiagonal
            gxCalls.FormatStyles.Add(gFS)
        Next i

        gFS = New Janus.Windows.GridEX.GridEXFormatStyle
        gFS.Key = "Red"
        gFS.BackColor = Color.Red
        gxCalls.FormatStyles.Add(gFS)
        gFS2 = New Janus.Windows.GridEX.GridEXFormatStyle
        gFS2.Key = "Yellow"
        gFS2.BackColor = Color.Yellow
        gxCalls.FormatStyles.Add(gFS2)
        ' FormattingRow looks this style up as "WhiteSmoke" for calls a day or more away; its
        ' color is LightGray.
        gFS3 = New Janus.Windows.GridEX.GridEXFormatStyle
        gFS3.Key = "WhiteSmoke"
        gFS3.BackColor = Color.LightGray
        gxCalls.FormatStyles.Add(gFS3)
        gFS4 = New Janus.Windows.GridEX.GridEXFormatStyle
        gFS4.Key = "Purple"
        gFS4.BackColorGradient = Color.DarkViolet
        gFS4.BackColor = Color.Fuchsia
        gFS4.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.ForwardDiagonal
        gxCalls.FormatStyles.Add(gFS4)
        ' Base color for rows that are not national accounts, taken from
        ' IDSS.Calls.Mgr.Colors.General_BK.
        gFS5 = New Janus.Windows.GridEX.GridEXFormatStyle
        gFS5.Key = "CBack"
        gFS5.BackColor = IDSS.Calls.Mgr.Colors.General_BK
        gxCalls.FormatStyles.Add(gFS5)

        ' Grouping puts call rows beneath group rows, which is why Call__Remove and Call__Update
        ' also search child rows.
        gxCalls.RootTable.Groups.Add("Location")
        gxCalls.RootTable.SortKeys.Add("Scheduled Date")

        '=================================================
        'CALENDAR COLUMN INFO
        '=================================================
        Calendar1.SelectionStyle = Janus.Windows.Schedule.CalendarSelectionStyle.WeekView
    End Sub

    ''' <summary>
    ''' The grid and the schedule each read Active_Call__List on their own, so either one can be
    ''' redrawn without the other.
    ''' </summary>
    Private Sub Refresh_Screen()
        Refresh_Screen__CallList()
        Refresh_Screen__Calendar()
    End Sub

    Private Sub Refresh_Screen__CallList()
        gxCalls.ClearItems()
        ' Passes the list index, not the call, so Call__New reads the entry itself.
        For i = 0 To IDSS.Calls.Mgr.Active_Call__List.Count - 1
            If Refresh_Screen__Filter(i) Then Call__New(i)
        Next
    End Sub

    ''' <summary>The board's locksmith calls and the calls scheduled ahead; with Show Today only those scheduled for today.</summary>
    Private Function Refresh_Screen__Filter(ByVal i As Integer) As Boolean
        Dim c = IDSS.Calls.Mgr.Active_Call__List(i)
        ' "Scheduled ahead" means the scheduled time is later than the dispatch time. The Or
        ' evaluates both of its operands.
        If Not (Task_Is_Locksmith(c.Task) Or c.Scheduled_Date > c.StatusDate.Dispatched) Then Return False
        ' Not binds before Or, so with Show Today unchecked every call that passed the check above
        ' is kept.
        Return Not cbcShowToday.Checked Or c.Scheduled_Date.Date = Today
    End Function

    Public Sub Call__New(ByVal i As Integer)
        Dim oCall As New Call_old__Detail
        oCall.DeCompile_3(IDSS.Calls.Mgr.Active_Call__List(i).Compile_5)
        Update_Call(gxCalls.AddItem, oCall)
    End Sub
    ''' <summary>
    ''' Deletes the first row whose Call_ID equals CID and stops at a top-level match. Rows that do
    ''' not match and have children are searched below.
    ''' </summary>
    Public Sub Call__Remove(ByVal CID As Long)
        Dim oRow As Janus.Windows.GridEX.GridEXRow

        For Each oRow In gxCalls.GetRows
            If oRow.Cells("Call_ID").Value = CID Then
                oRow.Delete()
                Exit For
            Else
                If oRow.Children > 0 Then
                    Call__Remove__Sub(oRow, CID)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Searches the children of oRow and recurses into deeper rows until it deletes a match.
    ''' </summary>
    Public Sub Call__Remove__Sub(ByRef oRow As Janus.Windows.GridEX.GridEXRow, ByVal CID As Long)
        Dim oRow_SUB As Janus.Windows.GridEX.GridEXRow

        For Each oRow_SUB In oRow.GetChildRows
            If oRow_SUB.Cells("Call_ID").Value = CID Then
                oRow_SUB.Delete()
                Exit For
            Else
                If oRow.Children > 0 Then
                    Call__Remove__Sub(oRow_SUB, CID)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' i indexes Active_Call__List, not the grid. Only existing rows are rewritten, so a call
    ''' without a row gets none here.
    ''' </summary>
    Public Sub Call__Update(ByVal i As Integer)
        For Each oRow As Janus.Windows.GridEX.GridEXRow In gxCalls.GetRows
            Call__Update__Sub(oRow, i)
        Next
    End Sub
    Public Sub Call__Update__Sub(ByRef oRow As Janus.Windows.GridEX.GridEXRow, ByVal i As Integer)
        Dim c = IDSS.Calls.Mgr.Active_Call__List(i)
        ' A matching row is rewritten and its children are not searched. Any other row passes the
        ' search down to its children.
        If oRow.Cells("Call_ID").Value = c.Call_ID Then
            Dim oCall As New Call_old__Detail
            oCall.DeCompile_3(c.Compile_5)
            Update_Call(oRow, oCall)
        Else
            For Each oRow_SUB As Janus.Windows.GridEX.GridEXRow In oRow.GetChildRows
                Call__Update__Sub(oRow_SUB, i)
            Next
        End If
    End Sub
    Private Sub Update_Call(ByRef oRow As Janus.Windows.GridEX.GridEXRow, ByRef oCall As Call_old__Detail)

        ' All the cell writes below sit between BeginEdit and EndEdit, so the row is committed
        ' once.
        oRow.BeginEdit()

        oRow.Cells("Scheduled Date").Value = oCall.Scheduled_Date.ToShortDateString
        oRow.Cells("Scheduled Time").Value = oCall.Scheduled_Date.ToShortTimeString
        ' A call whose time has passed reads "Late". A call on a later calendar day counts whole
        ' days plus one: from noon to three days and two hours later reads "4 days". A call later
        ' today counts minutes: from 10:00 to 10:45 reads "45 mins".
        If Now > oCall.Scheduled_Date Then
            oRow.Cells("T-Minus").Value = "Late"
        Else
            'IF MORE THAN 1 DAY AWAY
            If Now.Date <> oCall.Scheduled_Date.Date Then
                oRow.Cells("T-Minus").Value = CStr(DateDiff(DateInterval.Day, Now, oCall.Scheduled_Date) + 1) & " days"
            Else
                'WITHIN 1 DAY
                oRow.Cells("T-Minus").Value = CStr(DateDiff(DateInterval.Minute, Now, oCall.Scheduled_Date)) & " mins"
            End If
        End If

        ' An empty Tech_Direct leaves the cell empty, and FormattingRow then marks that cell
        ' purple.
        oRow.Cells("Locksmith").Value = IIf(oCall.Tech_Direct = "", Nothing, oCall.Tech_Direct)
        oRow.Cells("Service Address").Value = oCall.Address
        oRow.Cells("Account").Value = oCall.RCName
        oRow.Cells("Task").Value = oCall.Task
        oRow.Cells("Status").Value = Get_LS_Status(oCall.Status)
        oRow.Cells("Point of Contact").Value = oCall.Cus_Name
        oRow.Cells("Call Back").Value = oCall.Phone_CallBack
        oRow.Cells("Business").Value = oCall.Business
        ' A zero quote leaves the cell empty; any other quote is shown in the current culture's
        ' currency format.
        oRow.Cells("Quoted").Value = IIf(oCall.Price_Quoted = 0, Nothing, String.Format("{0:c}", oCall.Price_Quoted))
        oRow.Cells("Location").Value = oCall.Loc
        oRow.Cells("Call_ID").Value = oCall.Call_ID
        ' "YES" only when National_Account is True; FormattingRow tests for that exact text.
        oRow.Cells("Nat").Value = IIf(oCall.National_Account = True, "YES", "")

        oRow.EndEdit()

    End Sub

    ''' <summary>The selected locksmith's scheduled calls (all of them with none selected) as the schedule's appointments.</summary>
    Private Sub Refresh_Screen__Calendar()
        ' The appointments are rebuilt from nothing each time. Each one lasts one hour from
        ' Scheduled_Date and shows the task, contact name and address.
        schCalls.Appointments.Clear()
        For Each c In IDSS.Calls.Mgr.Active_Call__List
            If Not c.Scheduled_Date > c.StatusDate.Dispatched Then Continue For
            ' An empty Selected_LS lets every call through; otherwise only calls whose Tech_Direct
            ' equals it are added.
            If Selected_LS <> "" And c.Tech_Direct <> Selected_LS Then Continue For
            schCalls.Appointments.Add(New Janus.Windows.Schedule.ScheduleAppointment(c.Scheduled_Date, c.Scheduled_Date.AddHours(1), c.Task & " " & c.Cus_Name & " " & c.Address))
        Next
    End Sub

    Private Sub gxCalls_ColumnMoved(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxCalls.ColumnMoved
    End Sub

    ''' <summary>
    ''' The styles are applied in order and later ones overwrite earlier ones. First the whole row
    ''' gets Yellow for national accounts, or CBack otherwise. A call a day or more away then turns
    ''' grey even when it is national. Finally the Locksmith and Location cells get their own
    ''' styles.
    ''' </summary>
    Private Sub gxCalls_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxCalls.FormattingRow
        Dim i As Integer

        ' Rows with empty Location text get no styling at all.
        If e.Row.Cells("Location").Text = "" Then Exit Sub

        If e.Row.Cells("Nat").Text = "YES" Then
            For i = 0 To gxCalls.RootTable.Columns.Count - 1
                e.Row.Cells(i).FormatStyle = gxCalls.FormatStyles("Yellow")
            Next
        Else
            'CHANGE BACK TO THE DYNAMIC COLOR CODE 
            For i = 0 To gxCalls.RootTable.Columns.Count - 1
                e.Row.Cells(i).FormatStyle = gxCalls.FormatStyles("CBack")
            Next
        End If

        ' Only rows counted in days turn grey; "Late" rows and minute counts keep their base
        ' color.
        If e.Row.Cells("T-Minus").Value <> "Late" Then
            If e.Row.Cells("T-Minus").Text.Contains("day") Then
                For i = 0 To gxCalls.RootTable.Columns.Count - 1
                    e.Row.Cells(i).FormatStyle = gxCalls.FormatStyles("WhiteSmoke")
                Next
            End If
        End If

        If e.Row.Cells("Locksmith").Text = "" Then
            e.Row.Cells("Locksmith").FormatStyle = gxCalls.FormatStyles("Purple")
        End If

        ' Uses the "C-" key from Setup_Columns; the Location text must match a location name for a
        ' style to be found.
        e.Row.Cells("Location").FormatStyle = gxCalls.FormatStyles("C-" & e.Row.Cells("Location").Text)

        'CATEGORY COLUMN IMAGE SETUP
        If e.Row.Cells("Task").Text.ToUpper.Contains("RES") Then
            ' ToUpper makes the checks ignore case, and they run in order RES, AUTO, BUS, so the
            ' first match wins. A task containing none of these gets no image.
            e.Row.Cells("Category").Image = My.Resources.ls_res2
        ElseIf e.Row.Cells("Task").Text.ToUpper.Contains("AUTO") Then
            e.Row.Cells("Category").Image = My.Resources.ls_auto
        ElseIf e.Row.Cells("Task").Text.ToUpper.Contains("BUS") Then
            e.Row.Cells("Category").Image = My.Resources.ls_bus2
        End If
    End Sub

    Private Sub gxCalls_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gxCalls.SelectionChanged
        'TAKE THE SELECTED LOCKSMITH AND SHOW ALL THEIR CALLS
        Try
            ' A selected row without a locksmith sets Selected_LS to "", which shows every call.
            ' With nothing selected, item 0 cannot be read and the empty Catch leaves the
            ' locksmith and the schedule as they were.
            Selected_LS = gxCalls.SelectedItems(0).GetRow.Cells("Locksmith").Text
            Refresh_Screen__Calendar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Comparer for the string cells of the date and time columns.
    ''' </summary>
    Public Class SORTER_DateTime
        Implements System.Collections.IComparer

        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            'TEST VALIDITY OF DATES
            If Not IsDate(x) Then Return 1
            ' A value that is not a date sorts after any date: a bad x returns 1 and a bad y
            ' returns -1.
            If Not IsDate(y) Then Return -1

            'COMPARE VALUES
            If CType(x, Date) > CType(y, Date) Then
                Return 1
            ElseIf CType(x, Date) = CType(y, Date) Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class

    Private Sub schCalls_AppointmentChanged(ByVal sender As Object, ByVal e As Janus.Windows.Schedule.AppointmentChangeEventArgs) Handles schCalls.AppointmentChanged

    End Sub

    Private Sub schCalls_AppointmentChanging(ByVal sender As Object, ByVal e As Janus.Windows.Schedule.AppointmentChangeCancelEventArgs) Handles schCalls.AppointmentChanging

    End Sub

    Private Sub buttcFullWeek_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)
        ' Makes the schedule show all seven days of the week.
        schCalls.View = Janus.Windows.Schedule.ScheduleView.FullWeek
    End Sub

    Private Sub buttcWorkWeek_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)
        schCalls.View = Janus.Windows.Schedule.ScheduleView.WorkWeek
    End Sub

    Private Sub buttcOneDay_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs)
        schCalls.View = Janus.Windows.Schedule.ScheduleView.Day
    End Sub

    Private Sub Calendar1_DatesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar1.DatesChanged

    End Sub

    ''' <summary>
    ''' Snaps any clicked date to its Sunday-to-Saturday week and gives the schedule those seven
    ''' dates, the same way Load does.
    ''' </summary>
    Private Sub Calendar1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar1.SelectionChanged
        Dim D As Date = Calendar1.SelectedDates(0)
        While D.DayOfWeek <> DayOfWeek.Sunday
            D = D.AddDays(-1)
        End While
        Calendar1.SelectionRange = New Janus.Windows.Schedule.DateRange(D, D.AddDays(6))

        schCalls.Dates.Clear()
        schCalls.Dates.Add(D)
        schCalls.Dates.Add(D.AddDays(1))
        schCalls.Dates.Add(D.AddDays(2))
        schCalls.Dates.Add(D.AddDays(3))
        schCalls.Dates.Add(D.AddDays(4))
        schCalls.Dates.Add(D.AddDays(5))
        schCalls.Dates.Add(D.AddDays(6))
    End Sub

    Private Sub buttcSchedule_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles buttcSchedule.Click
        ' Opens or closes the schedule panel.
        pSchedule.Closed = Not pSchedule.Closed
    End Sub

    ''' <summary>
    ''' Redraws both the grid and the schedule, though only the grid's filter reads this check box.
    ''' </summary>
    Private Sub cbcShowToday_CheckedChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cbcShowToday.CheckedChanged
        'REFRESH CALL LIST
        Refresh_Screen()
    End Sub
End Class

''' <summary>
''' The one locksmith board window and whether it is up; its Load sets the flag and its FormClosing
''' clears both.
''' </summary>
Public Module mod_LS_Board
    Public frmLS_Board As frm_CallList__LS
    Public frmLS_Board__Active As Boolean
End Module

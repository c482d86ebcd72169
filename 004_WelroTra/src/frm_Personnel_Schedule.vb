' Shows and edits a two-week staff schedule for one location at a time, in a list view whose
' columns are Monday through Sunday of the chosen week. On every refresh the location's stored
' '*'-separated strings for shifts, zones and titles are parsed into Schedule_Data, and the grid
' is rebuilt from that data and the personnel list. Right-click menus on the grid and on the zone
' and title lists then edit Schedule_Data in memory. A right-click on a grid cell records the
' person, the column and the matching shift indices in form fields, and the menu handlers and the
' time panel's save button read those fields later. Edits reach the location and the server only
' when the toolbar save writes Schedule_Data back into the same formats and sends it through
' TCP_Con. Any refresh before that reloads the stored strings.
Imports WelroTra.Per

Public Class frm_Personnel_Schedule
    ''' <summary>
    ''' In-memory copy of one location's schedule. Element 0 of Shifts, Zones and Titles is an empty
    ''' placeholder, and real entries start at index 1.
    ''' </summary>
    Private Structure strucSchedule_Data
        Dim Start_Date As Date
        Dim Shifts() As strucShift
        Dim Zones() As String
        Dim Titles() As String
    End Structure
    ''' <summary>
    ''' One scheduled shift. Tech holds the personnel ID compared with Personnel_OLD_LIST(...).ID,
    ''' and an empty Tech marks a removed slot. Only the hour and minute of the two times are
    ''' displayed or edited.
    ''' </summary>
    Private Structure strucShift
        Dim Title As String, Zone As String, Tech As String
        Dim Time_Start As Date
        Dim Time_End As Date
        ''' <summary>
        ''' Day index across two weeks: 0-6 are Monday to Sunday of week 1 and 7-13 are Monday to
        ''' Sunday of week 2.
        ''' </summary>
        Dim Day As Byte
    End Structure
    Dim Schedule_Data As strucSchedule_Data
    ''' <summary>
    ''' Index into Locs.Location. Locations start at 1, so 0 means none, and the schedule refresh
    ''' and save both exit early on 0.
    ''' </summary>
    Dim Selected_Location As Integer
    Dim Selected_Personnel As Integer
    ''' <summary>
    ''' Grid column under the last right-click: 0 is the Employee column and 1-7 are Monday to
    ''' Sunday.
    ''' </summary>
    Dim Selected_Column As Byte
    ''' <summary>
    ''' 0 for week 1 and 1 for week 2. It is multiplied by 7 to offset Day values and header dates.
    ''' </summary>
    Dim Selected_Week As Byte

    ''' <summary>
    ''' Set while Load fills the combos, so their SelectedIndexChanged handlers do not refresh
    ''' half-initialised state.
    ''' </summary>
    Dim Booting As Boolean

    Private Sub frm_Personnel_Schedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load sets Booting, fills the location combo, selects location 1, sets defaults and
        ' refreshes once, in that order.
        Booting = True
        For X = 1 To Locs.Location.GetUpperBound(0)
            tscmbLocs.Items.Add(Locs.Location(X).Loc_Name)
        Next

        Selected_Location = 1

        tscmbLocs.Text = Locs.Location(1).Loc_Name
        cmbTitle.Text = "*ALL*"


        tscmbWeek.Text = "Week 1"

        ' The string is converted implicitly to a Date. Only the time part matters to the panel.
        dtpTimeFrom.Value = "1/1/2000 6:00:00 AM"
        dtpTimeTo.Value = "1/1/2000 18:00"

        ' Runs a single refresh after all defaults are in place, because the handlers skipped
        ' their own refreshes while Booting was set.
        Refresh_Screen()


        Booting = False
    End Sub
    ''' <summary>
    ''' The schedule refresh must run first, because it reloads Schedule_Data and rebuilds the
    ''' columns that the personnel rows fill.
    ''' </summary>
    Private Sub Refresh_Screen()
        If tscmbWeek.Text = "Week 1" Then
            Selected_Week = 0
        Else
            Selected_Week = 1
        End If
        Refresh_Screen_Schedule()

        Refresh_Screen_Personnel()
    End Sub
    ''' <summary>
    ''' Builds three rows per eligible person (time range, zone, title), or six rows when any day
    ''' that week holds two shifts. The name appears only on the first row, and row colours
    ''' alternate per person.
    ''' </summary>
    Private Sub Refresh_Screen_Personnel()
        Dim X As Integer
        Dim LVit As ListViewItem


        lvSch.Items.Clear()



        Dim strucShifts(0) As cls_Personnel_Schedule.strucSchedule
        Dim Normal_Color As Color = Color.Bisque
        ' Sized to the personnel list so each person's name is written once, even when their block
        ' spans six rows.
        Dim Did_Add_Name() As Boolean = New Boolean(Personnel_OLD_LIST.GetUpperBound(0)) {}
        Dim Shift_Count As Byte 'Max of 2 shifts
        ' Indexed as [day 0-6, shift slot 0-1, field]: field 0 is the "start - end" text, 1 the
        ' zone and 2 the title.
        Dim Shift(,,) As String = New String(6, 1, 2) {}
        For X = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            With Personnel_OLD_LIST(X)
                ' Only job title codes 20 through 90 are listed, minus supervisors and dispatch
                ' managers.
                If .JobTitle >= 20 And .JobTitle <= 90 Then
                    If .JobTitle <> IDSS.Personnel.Mgr.Job_Titles.Supervisor And .JobTitle <> IDSS.Personnel.Mgr.Job_Titles.Dispatch_Manager Then
                        ' Location is a '*'-separated ID list. A leading '*' is added so the first
                        ' ID also matches, e.g. "3*7*" becomes "*3*7*", which contains "*7*" but
                        ' not "*5*".
                        If ("*" & .Location).IndexOf("*" & Locs.Location(Selected_Location).ID_String & "*") <> -1 Then
                            If Not .Invisible Then
                                If Not .InActive Then
                                    ' Normal_Color starts as Bisque, so the first listed person
                                    ' gets Cornsilk, the next White, and so on.
                                    If Normal_Color = Color.Cornsilk Then
                                        Normal_Color = Color.White
                                    Else
                                        Normal_Color = Color.Cornsilk
                                    End If
                                    Dim Found_Name As Boolean = False
                                    For Day = 0 To 6 ' Monday to Sunday
                                        Shift_Count = 0
                                        ' Converts the grid day into the stored Day index, e.g.
                                        ' Wednesday (2) in week 2 gives 9.
                                        Dim SDay As Byte = Day + (Selected_Week * 7)
                                        For Shift_ID = 1 To Schedule_Data.Shifts.GetUpperBound(0)
                                            If Schedule_Data.Shifts(Shift_ID).Tech <> "" Then
                                                If Schedule_Data.Shifts(Shift_ID).Tech = Personnel_OLD_LIST(X).ID And Schedule_Data.Shifts(Shift_ID).Day = SDay Then
                                                    Shift(Day, Shift_Count, 0) = Pretty_Time(Schedule_Data.Shifts(Shift_ID).Time_Start) & " - " & Pretty_Time(Schedule_Data.Shifts(Shift_ID).Time_End)
                                                    Shift(Day, Shift_Count, 1) = Schedule_Data.Shifts(Shift_ID).Zone
                                                    Shift(Day, Shift_Count, 2) = Schedule_Data.Shifts(Shift_ID).Title
                                                    Shift_Count += 1

                                                    ' At most two shifts per day are collected. Reaching
                                                    ' two on any day sets Found_Name, which makes this
                                                    ' person's block use two sets of rows.
                                                    If Shift_Count = 2 Then
                                                        Found_Name = True
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Next

                                    Next
                                    ' One pass per shift slot and three rows per pass, one for
                                    ' each field index Y.
                                    For Shift_ID = 0 To If(Found_Name, 1, 0)
                                        For Y = 0 To 2
                                            If Y = 0 And Did_Add_Name(X) = False Then
                                                LVit = New ListViewItem(Personnel_OLD_LIST(X).ID & " - " & Personnel_OLD_LIST(X).Per_Name)
                                                Did_Add_Name(X) = True
                                            Else
                                                LVit = New ListViewItem("")
                                            End If
                                            LVit.BackColor = Normal_Color
                                            For Day = 0 To 6 ' Monday to Sunday
                                                LVit.SubItems.Add(Shift(Day, Shift_ID, Y))
                                                ' Cells are cleared once copied, so the next person
                                                ' starts with an empty Shift array.
                                                Shift(Day, Shift_ID, Y) = ""

                                            Next

                                            lvSch.Items.Add(LVit)
                                        Next

                                    Next
                                End If
                            End If
                        End If
                    End If
                End If

            End With
        Next

    End Sub
    ''' <summary>
    ''' Formats a time in compact 12-hour form with a or p: 13:30 gives "1:30p", 12:00 gives "12p",
    ''' 0:05 gives "12:05a" and 9:00 gives "9a".
    ''' </summary>
    Private Function Pretty_Time(d As Date) As String
        If d.Hour > 12 Then
            If d.Minute = 0 Then
                Pretty_Time = d.Hour - 12 & "p"
            Else
                Pretty_Time = d.Hour - 12 & ":" & Format(d.Minute, "00") & "p"
            End If
        ElseIf d.Hour = 12 Then
            If d.Minute = 0 Then
                Pretty_Time = d.Hour & "p"
            Else
                Pretty_Time = d.Hour & ":" & Format(d.Minute, "00") & "p"
            End If
        ElseIf d.Hour = 0 Then
            If d.Minute = 0 Then
                Pretty_Time = "12a"
            Else
                Pretty_Time = "12:" & Format(d.Minute, "00") & "a"
            End If
        Else
            If d.Minute = 0 Then
                Pretty_Time = d.Hour & "a"
            Else
                Pretty_Time = d.Hour & ":" & Format(d.Minute, "00") & "a"
            End If
        End If
    End Function
    ''' <summary>
    ''' Rebuilds Schedule_Data from the selected location's three stored strings and refreshes the
    ''' zone and title lists. The loops rely on CutIt taking the next '*'-separated field off the
    ''' front of data and stopping once data is empty.
    ''' </summary>
    Private Sub Decompile_Schedule()
        Dim data As String = Locs.Location(Selected_Location).Scheduled_Techs
        ' Takes the leading start-date field that the save writes first, so the shift records
        ' parse from the second field onward.
        Dim Temp As String = CutIt(data, "*")
        Schedule_Data.Start_Date = Now

        ' Weekday gives 1 for Monday with Monday as the first day. This steps back zero to six days
        ' to the latest Monday and keeps the current time of day.
        While Weekday(Schedule_Data.Start_Date, FirstDayOfWeek.Monday) <> 1
            Schedule_Data.Start_Date = Schedule_Data.Start_Date.Subtract(New TimeSpan(1, 0, 0, 0))
        End While

        Dim Temp_Tech As String
        ' Fields are read in the same order the save writes them: tech, title, zone, start, end,
        ' day. The time and day text is converted implicitly to Date and Byte.
        Dim Shift_Loop As Byte = 0
        ReDim Schedule_Data.Shifts(Shift_Loop)
        Do While data <> ""
            Temp_Tech = CutIt(data, "*")

            ' An empty tech field ends parsing, such as the empty piece that can follow a trailing
            ' '*'.
            If Temp_Tech = "" Then
                Exit Do
            End If
            Shift_Loop += 1
            ReDim Preserve Schedule_Data.Shifts(Shift_Loop)
            Schedule_Data.Shifts(Shift_Loop).Tech = Temp_Tech
            Schedule_Data.Shifts(Shift_Loop).Title = CutIt(data, "*")
            Schedule_Data.Shifts(Shift_Loop).Zone = CutIt(data, "*")
            Schedule_Data.Shifts(Shift_Loop).Time_Start = CutIt(data, "*")
            Schedule_Data.Shifts(Shift_Loop).Time_End = CutIt(data, "*")
            Schedule_Data.Shifts(Shift_Loop).Day = CutIt(data, "*")
        Loop
        data = Locs.Location(Selected_Location).Scheduled_Zones
        ' Zones and titles are each a plain '*'-separated list, e.g. "North*South*" gives
        ' Zones(1)="North" and Zones(2)="South".
        ReDim Schedule_Data.Zones(0)
        Do While data <> ""
            ReDim Preserve Schedule_Data.Zones(Schedule_Data.Zones.GetUpperBound(0) + 1)
            Schedule_Data.Zones(Schedule_Data.Zones.GetUpperBound(0)) = CutIt(data, "*")
        Loop

        Refresh_Screen_Zones()

        data = Locs.Location(Selected_Location).Scheduled_Titles
        ReDim Schedule_Data.Titles(0)
        Do While data <> ""
            ReDim Preserve Schedule_Data.Titles(Schedule_Data.Titles.GetUpperBound(0) + 1)
            Schedule_Data.Titles(Schedule_Data.Titles.GetUpperBound(0)) = CutIt(data, "*")
        Loop

        Refresh_Screen_Titles()
    End Sub
    ''' <summary>
    ''' Reloads the schedule from the location, then rebuilds the eight columns. Header dates come
    ''' from the Monday in Start_Date plus 0 or 7 days, and Week_Offset steps one day per column.
    ''' </summary>
    Private Sub Refresh_Screen_Schedule()
        'Week_Offset - either 0 or 7 days
        If Selected_Location = 0 Then
            Exit Sub
        End If

        Decompile_Schedule()

        ' Byte math: 0 or 1 times 7 gives 0 or 7.
        Dim Week_Offset As Byte = Selected_Week * 7

        lvSch.Items.Clear()

        With lvSch.Columns
            .Clear()
            .Add("Employee", 120, HorizontalAlignment.Left)
            '7 Days a week!
            .Add("Monday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Tuesday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Wednesday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Thursday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Friday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Saturday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
            Week_Offset += 1
            .Add("Sunday " & Schedule_Data.Start_Date.AddDays(Week_Offset).Month & "/" & Format(Schedule_Data.Start_Date.AddDays(Week_Offset).Day, "00"), 110, HorizontalAlignment.Center)
        End With
    End Sub

    Private Sub cmbTitle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTitle.SelectedIndexChanged
        If Not Booting Then
            Refresh_Screen()
        End If
    End Sub

    ''' <summary>
    ''' A right-click finds the person whose row block was clicked and the day column under the
    ''' mouse. It then builds a menu to change or remove up to two of that day's shifts, or to add
    ''' one when fewer than two exist.
    ''' </summary>
    Private Sub lvSch_MouseClick(sender As Object, e As MouseEventArgs) Handles lvSch.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If lvSch.SelectedItems.Count = 0 Then
                Exit Sub
            End If
            Dim X As Integer
            Dim Selected_Job As String = ""

            ' X ends at the first selected row. The early exit above guarantees a selection
            ' exists.
            For X = 0 To lvSch.Items.Count - 1
                If lvSch.Items(X).Selected Then
                    Exit For
                End If
            Next
            Dim C_Index As Integer = -1
            If lvSch.Items(X).Text <> "" Then

                ' The row text is "ID - Name", and the ID is the text before the hyphen, e.g.
                ' "1234 - Ann" gives IndexOf("-")=5 and Substring(0,4)="1234".
                Selected_Job = lvSch.Items(X).Text.Substring(0, lvSch.Items(X).Text.IndexOf("-") - 1).Trim
                C_Index = X

            Else

                ' Rows after the first in a person's block have empty text, so this walks upward
                ' to the nearest named row.
                For Y = X To 0 Step -1
                    If lvSch.Items(Y).Text <> "" Then
                        Selected_Job = lvSch.Items(Y).Text.Substring(0, lvSch.Items(Y).Text.IndexOf("-") - 1).Trim
                        C_Index = Y
                        Exit For
                    End If
                Next
            End If
            If C_Index = -1 Then
                Exit Sub
            End If
            'Find the right person.

            For X = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(X).ID = Selected_Job Then
                    Exit For
                End If
            Next


            ' If no ID matched, the loop runs past the upper bound and no menu is built.
            If X > Personnel_OLD_LIST.GetUpperBound(0) Then
                Exit Sub
            End If

            Selected_Personnel = X
            Dim Tot_Width As Integer = 0
            ' Adds column widths until the click's X falls inside one. With widths 120 and 110,
            ' X=200 gives a total of 120 and then 230, so column 1 (Monday). A click past every
            ' column leaves Selected_Column equal to Count.
            For Selected_Column = 0 To lvSch.Columns.Count - 1

                Tot_Width = Tot_Width + lvSch.Columns(Selected_Column).Width

                If e.X <= Tot_Width Then
                    Exit For
                End If
            Next
            If Selected_Column = 0 OrElse Selected_Column >= lvSch.Columns.Count Then
                'Clicked on name or past the last column so no schedule!
                lvSch.ContextMenu = Nothing
                Exit Sub
            End If

            Dim M As ContextMenu = New ContextMenu

            M.MenuItems.Add(Personnel_OLD_LIST(Selected_Personnel).Per_Name)
            M.MenuItems.Add(lvSch.Columns(Selected_Column).Text)

            M.MenuItems.Add("-")

            ' The two shift indices are stored in form fields because the menu handlers run later
            ' and read them. 0 means no shift.
            Clicked_1stShift = 0
            Clicked_2ndShift = 0

            Dim Found_1st_Sched As Boolean = False
            With Schedule_Data
                For X = 1 To .Shifts.GetUpperBound(0)
                    With .Shifts(X)
                        ' Column 1-7 maps to Day 0-6, plus 7 in week 2, e.g. Monday of week 2
                        ' gives 1+7-1=7.
                        If .Tech = Personnel_OLD_LIST(Selected_Personnel).ID And .Day = Selected_Column + (Selected_Week * 7) - 1 Then
                            If Found_1st_Sched = False Then
                                M.MenuItems.Add("Change " & Pretty_Time(.Time_Start) & " to " & Pretty_Time(.Time_End), AddressOf Change_Schedule)
                                Clicked_1stShift = X
                            Else
                                M.MenuItems.Add("Change " & Pretty_Time(.Time_Start) & " to " & Pretty_Time(.Time_End), AddressOf Change_2ndSchedule)
                                Clicked_2ndShift = X
                                ' A second match fills the last slot, and the early exit leaves X
                                ' within bounds, so no add option is offered.
                                Exit For
                            End If

                            If Found_1st_Sched = False Then
                                Found_1st_Sched = True
                            End If
                        End If
                    End With
                Next X
                ' X is past the upper bound only when the loop finished without finding two
                ' shifts, so an add option is appended.
                If X > .Shifts.GetUpperBound(0) Then
                    If Clicked_1stShift > 0 Or Clicked_2ndShift > 0 Then
                        M.MenuItems.Add("-")
                    End If
                    If Found_1st_Sched Then
                        M.MenuItems.Add("Add 2nd Schedule", AddressOf Schedule_Tech)
                    Else
                        M.MenuItems.Add("Add Schedule", AddressOf Schedule_Tech)
                    End If

                End If
            End With
            If Clicked_1stShift > 0 Or Clicked_2ndShift > 0 Then
                M.MenuItems.Add("-")
            End If
            If Clicked_1stShift > 0 Then
                M.MenuItems.Add("Remove " & Pretty_Time(Schedule_Data.Shifts(Clicked_1stShift).Time_Start) & " to " & Pretty_Time(Schedule_Data.Shifts(Clicked_1stShift).Time_End), AddressOf Remove_Schedule)
            End If
            If (Clicked_2ndShift > 0) Then
                M.MenuItems.Add("Remove " & Pretty_Time(Schedule_Data.Shifts(Clicked_2ndShift).Time_Start) & " to " & Pretty_Time(Schedule_Data.Shifts(Clicked_2ndShift).Time_End), AddressOf Remove_2ndSchedule)
            End If


            lvSch.ContextMenu = M


        End If
    End Sub
    ''' <summary>
    ''' Shifts indices found by the last grid right-click. The change and remove handlers copy one
    ''' of them into Changed_Schedule.
    ''' </summary>
    Dim Clicked_1stShift As Integer
    Dim Clicked_2ndShift As Integer

    ''' <summary>
    ''' Index of the shift the time panel edits. 0 means the save button appends a new shift.
    ''' </summary>
    Dim Changed_Schedule As Integer
    Public Sub Change_Schedule(sender As Object, e As EventArgs)
        Changed_Schedule = Clicked_1stShift
        Change_This()
    End Sub
    Public Sub Change_2ndSchedule(sender As Object, e As EventArgs)
        Changed_Schedule = Clicked_2ndShift
        Change_This()
    End Sub
    ''' <summary>
    ''' Fills the panel's combos from the current zone and title lists and loads the chosen shift's
    ''' values. Only the time of day carries over to the pickers, and the date part is fixed to 1
    ''' January.
    ''' </summary>
    Private Sub Change_This()
        cmbSchZone.Items.Clear()
        cmbSchTitle.Items.Clear()

        Dim LVit As ListViewItem

        For Each LVit In lvZones.Items
            cmbSchZone.Items.Add(LVit.Text)
        Next

        For Each LVit In lvShiftTitles.Items
            cmbSchTitle.Items.Add(LVit.Text)
        Next

        cmbSchZone.Text = Schedule_Data.Shifts(Changed_Schedule).Zone
        cmbSchTitle.Text = Schedule_Data.Shifts(Changed_Schedule).Title

        dtpTimeFrom.Value = "1/1/" & Now.Year & " " & Schedule_Data.Shifts(Changed_Schedule).Time_Start.ToLongTimeString
        dtpTimeTo.Value = "1/1/" & Now.Year & " " & Schedule_Data.Shifts(Changed_Schedule).Time_End.ToLongTimeString
        ' WeekdayName with Monday first maps column 1 to Monday and column 7 to Sunday.
        lblSch_Title.Text = "Schedule " & Personnel_OLD_LIST(Selected_Personnel).Per_Name & ControlChars.CrLf & WeekdayName(Selected_Column, False, FirstDayOfWeek.Monday)
        pChangeTime.Visible = True

    End Sub
    ''' <summary>
    ''' Opens the time panel for a new shift. Setting Changed_Schedule to 0 makes the save button
    ''' append instead of overwrite, and the pickers keep whatever times they last held.
    ''' </summary>
    Public Sub Schedule_Tech(sender As Object, e As EventArgs)
        Changed_Schedule = 0
        cmbSchZone.Items.Clear()
        cmbSchTitle.Items.Clear()

        Dim LVit As ListViewItem

        For Each LVit In lvZones.Items
            cmbSchZone.Items.Add(LVit.Text)
        Next

        For Each LVit In lvShiftTitles.Items
            cmbSchTitle.Items.Add(LVit.Text)
        Next


        lblSch_Title.Text = "Schedule " & Personnel_OLD_LIST(Selected_Personnel).Per_Name & ControlChars.CrLf & WeekdayName(Selected_Column, False, FirstDayOfWeek.Monday)
        pChangeTime.Visible = True

    End Sub
    Public Sub Remove_Schedule(sender As Object, e As EventArgs)
        Changed_Schedule = Clicked_1stShift
        Remove_This()
    End Sub
    Public Sub Remove_2ndSchedule(sender As Object, e As EventArgs)
        Changed_Schedule = Clicked_2ndShift
        Remove_This()
    End Sub
    ''' <summary>
    ''' The slot is blanked instead of removed, so the other stored indices stay valid. The display
    ''' and the save both skip shifts with an empty Tech.
    ''' </summary>
    Private Sub Remove_This()
        With Schedule_Data.Shifts(Changed_Schedule)
            .Tech = ""
            .Time_End = "1/1/2000 12:00"
            .Time_Start = "1/1/2000 12:00"
            .Title = ""
            .Zone = ""
            .Day = 0
        End With
        Refresh_Screen_Personnel()
    End Sub
    ''' <summary>
    ''' Writes the panel's values either to a newly appended slot or to the slot being changed. Day
    ''' is recomputed from the right-clicked column and week, and times are stored as an "H:mm"
    ''' string converted to Date.
    ''' </summary>
    Private Sub buttTimeSave_Click(sender As Object, e As EventArgs) Handles buttTimeSave.Click
        pChangeTime.Visible = False
        If Changed_Schedule = 0 Then
            ReDim Preserve Schedule_Data.Shifts(Schedule_Data.Shifts.GetUpperBound(0) + 1)
            With Schedule_Data.Shifts(Schedule_Data.Shifts.GetUpperBound(0))
                .Tech = Personnel_OLD_LIST(Selected_Personnel).ID
                .Title = cmbSchTitle.Text
                .Zone = cmbSchZone.Text
                .Time_Start = dtpTimeFrom.Value.Hour & ":" & Format(dtpTimeFrom.Value.Minute, "00")
                .Time_End = dtpTimeTo.Value.Hour & ":" & Format(dtpTimeTo.Value.Minute, "00")
                .Day = Selected_Column + (Selected_Week * 7) - 1
            End With
        Else
            With Schedule_Data.Shifts(Changed_Schedule)
                .Tech = Personnel_OLD_LIST(Selected_Personnel).ID
                .Title = cmbSchTitle.Text
                .Zone = cmbSchZone.Text
                .Time_Start = dtpTimeFrom.Value.Hour & ":" & Format(dtpTimeFrom.Value.Minute, "00")
                .Time_End = dtpTimeTo.Value.Hour & ":" & Format(dtpTimeTo.Value.Minute, "00")
                .Day = Selected_Column + (Selected_Week * 7) - 1
            End With
        End If
        Refresh_Screen_Personnel()
    End Sub

    Private Sub buttTimeCancel_Click(sender As Object, e As EventArgs) Handles buttTimeCancel.Click
        pChangeTime.Visible = False
    End Sub
    Private Sub Zone_Add(sender As Object, e As EventArgs)
        Dim NewZone As String = InputBox("Enter name of zone.", "New Zone").Trim
        If NewZone <> "" Then
            ReDim Preserve Schedule_Data.Zones(Schedule_Data.Zones.GetUpperBound(0) + 1)
            Schedule_Data.Zones(Schedule_Data.Zones.GetUpperBound(0)) = NewZone
            Refresh_Screen_Zones()
        End If
    End Sub
    ''' <summary>
    ''' Blanks the first zone whose text matches the selected item. Blank entries are hidden by the
    ''' list refresh and left out by the save. The menu only offers this when an item is selected.
    ''' </summary>
    Private Sub Zone_Delete(sender As Object, e As EventArgs)
        For X = 1 To Schedule_Data.Zones.GetUpperBound(0)
            If lvZones.SelectedItems(0).Text = Schedule_Data.Zones(X) Then
                Schedule_Data.Zones(X) = ""
                Exit For
            End If
        Next
        Refresh_Screen_Zones()
    End Sub

    Private Sub Title_Add(sender As Object, e As EventArgs)
        Dim NewTitle As String = InputBox("Enter name of shift title.", "New Title").Trim
        If NewTitle <> "" Then
            ReDim Preserve Schedule_Data.Titles(Schedule_Data.Titles.GetUpperBound(0) + 1)
            Schedule_Data.Titles(Schedule_Data.Titles.GetUpperBound(0)) = NewTitle
            Refresh_Screen_Titles()
        End If
    End Sub
    ''' <summary>
    ''' Same as the zone delete, applied to the titles list.
    ''' </summary>
    Private Sub Title_Delete(sender As Object, e As EventArgs)
        For X = 1 To Schedule_Data.Titles.GetUpperBound(0)
            If lvShiftTitles.SelectedItems(0).Text = Schedule_Data.Titles(X) Then
                Schedule_Data.Titles(X) = ""
                Exit For
            End If
        Next
        Refresh_Screen_Titles()
    End Sub


    Private Sub Refresh_Screen_Zones()
        lvZones.Items.Clear()
        For X = 1 To Schedule_Data.Zones.GetUpperBound(0)
            If Schedule_Data.Zones(X) <> "" Then
                lvZones.Items.Add(Schedule_Data.Zones(X))
            End If
        Next
    End Sub
    Private Sub Refresh_Screen_Titles()
        lvShiftTitles.Items.Clear()
        For X = 1 To Schedule_Data.Titles.GetUpperBound(0)
            If Schedule_Data.Titles(X) <> "" Then
                lvShiftTitles.Items.Add(Schedule_Data.Titles(X))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the context menu on every right-click, so the Delete item names the current
    ''' selection.
    ''' </summary>
    Private Sub lvShiftTitles_MouseDown(sender As Object, e As MouseEventArgs) Handles lvShiftTitles.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim M As ContextMenu = New ContextMenu

            M.MenuItems.Add("Add New", AddressOf Title_Add)
            If lvShiftTitles.SelectedItems.Count > 0 Then
                M.MenuItems.Add("Delete " & lvShiftTitles.SelectedItems(0).Text, AddressOf Title_Delete)
            End If
            lvShiftTitles.ContextMenu = M
        End If
    End Sub
    Private Sub lvZones_MouseDown(sender As Object, e As MouseEventArgs) Handles lvZones.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim M As ContextMenu = New ContextMenu

            M.MenuItems.Add("Add New", AddressOf Zone_Add)
            If lvZones.SelectedItems.Count > 0 Then
                M.MenuItems.Add("Delete " & lvZones.SelectedItems(0).Text, AddressOf Zone_Delete)
            End If
            lvZones.ContextMenu = M
        End If
    End Sub

    Private Sub lvSch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvSch.SelectedIndexChanged

    End Sub

    Private Sub buttExport_Excel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tscmbWeek_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tscmbWeek.SelectedIndexChanged
        If Not Booting Then
            Refresh_Screen()
        End If
    End Sub

    ''' <summary>
    ''' Looks the location up by its displayed name and refreshes only when a name matches.
    ''' </summary>
    Private Sub tscmbLocs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tscmbLocs.SelectedIndexChanged
        If Not Booting Then
            For X = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(X).Loc_Name = tscmbLocs.Text Then
                    Selected_Location = X
                    Refresh_Screen()
                    Exit For
                End If
            Next X
        End If
    End Sub

    ''' <summary>
    ''' Serialises Schedule_Data back into the location's three strings, in the format the schedule
    ''' parser reads, then sends them to the server.
    ''' </summary>
    Private Sub tsbuttSave_Click(sender As Object, e As EventArgs) Handles tsbuttSave.Click
        If Selected_Location = 0 Then
            Exit Sub
        End If
        'Save the data to the location.

        Locs.Location(Selected_Location).Scheduled_Techs = Schedule_Data.Start_Date & "*"
        For X = 1 To Schedule_Data.Shifts.GetUpperBound(0)
            ' Blanked (removed) shifts are left out, so removals take effect here.
            If Schedule_Data.Shifts(X).Tech <> "" Then
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Tech & "*"
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Title & "*"
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Zone & "*"
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Time_Start & "*"
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Time_End & "*"
                Locs.Location(Selected_Location).Scheduled_Techs &= Schedule_Data.Shifts(X).Day & "*"
            End If
        Next
        Locs.Location(Selected_Location).Scheduled_Zones = ""
        For X = 1 To Schedule_Data.Zones.GetUpperBound(0)
            If Schedule_Data.Zones(X) <> "" Then
                Locs.Location(Selected_Location).Scheduled_Zones &= Schedule_Data.Zones(X) & "*"
            End If
        Next
        Locs.Location(Selected_Location).Scheduled_Titles = ""
        For X = 1 To Schedule_Data.Titles.GetUpperBound(0)
            If Schedule_Data.Titles(X) <> "" Then
                Locs.Location(Selected_Location).Scheduled_Titles &= Schedule_Data.Titles(X) & "*"
            End If
        Next

        ' The message is "10006", then the location name, then techs, zones and titles, with '<'
        ' after each of those three.
        TCP_Con.Send_Data("10006" & Locs.Location(Selected_Location).Loc_Name &
                          "<" & Locs.Location(Selected_Location).Scheduled_Techs &
                          "<" & Locs.Location(Selected_Location).Scheduled_Zones &
                          "<" & Locs.Location(Selected_Location).Scheduled_Titles & "<")

    End Sub

    Private Sub ExportToExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToExcelToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(Fix_Up_Listview, "Personnel Schedule", "", "")
    End Sub
    ''' <summary>
    ''' Copies the grid for printing or export in blocks of three rows. X=X+2 plus the loop's own
    ''' step moves three rows at a time. A block whose first row has no text in any of the seven day
    ''' cells is skipped, and any other block is copied whole.
    ''' </summary>
    Private Function Fix_Up_Listview() As ListView
        Dim Temp_Listview As New ListView
        Dim X As Integer
        For X = 0 To lvSch.Columns.Count - 1
            Temp_Listview.Columns.Add(lvSch.Columns(X).Clone)
        Next
        Dim Li As ListViewItem
        For X = 0 To lvSch.Items.Count - 1
            Li = lvSch.Items(X)
            If Li.SubItems(1).Text = "" And Li.SubItems(2).Text = "" And Li.SubItems(3).Text = "" And Li.SubItems(4).Text = "" And Li.SubItems(5).Text = "" And Li.SubItems(6).Text = "" And Li.SubItems(7).Text = "" Then
                X = X + 2
            Else
                Temp_Listview.Items.Add(Li.Clone)
                ' The rows at X+1 and X+2 are assumed to exist, because each block written by the
                ' personnel refresh has at least three rows.
                Temp_Listview.Items.Add(lvSch.Items(X + 1).Clone)
                Temp_Listview.Items.Add(lvSch.Items(X + 2).Clone)
                X = X + 2
            End If
        Next

        Return Temp_Listview
    End Function

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Dim PL As New cls_Print_Listview
        PL.Print_ListView(Fix_Up_Listview, "Schedule", "", True, 0, 0, False, -1)
    End Sub
End Class

' Keeps the call-list grid in step with the active calls. It decides which calls belong on screen,
' creates or removes each call's grid row, and writes call values into that row's cells.
' Refresh_List__Apply_Filter filters the whole list and Refresh_List__Check_Filter tests one
' inserted call. Both read the same checkboxes, search box and PO box, and both set the shared
' flags Refresh_List__Search_Filter__All__Active and __PO__Active that the text-changed handlers
' read. A call's row lives on the call in Call_List_Row: it is created, filled by
' Refresh_Calls__Values__Set, then added to gCalls, and removal disposes and clears it, while the
' Refresh_Tick methods repaint only the time-dependent cells of an existing row.
#Disable Warning IDE1006 ' Naming Styles
Imports WelroTra.PRIRELOR.Calls.Mgr
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Settingsx
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Per.mod_Per

Imports Janus.Windows.GridEX

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to Logger.Record as the source name for every exception logged in this part of the
    ''' form.
    ''' </summary>
    Private Const FILE_TAG As String = "CallList v6"

    'To show City_Name instead of Location name

    Public Sub Refresh_Calls__Values__Set(ByRef x As Call__Detail)
        ' Every refresh method here shares these guards: nothing is written before the screen is
        ' set up, and a call without a row is not on screen, so it is skipped silently.
        If Screen_Setup = False Then Exit Sub
        If IsNothing(x) = True Then Exit Sub
        If IsNothing(x.Call_List_Row) = True Then Exit Sub

        Try

            ' Base color precedence is marked, then locksmith, then shopper, then general; for
            ' example a marked locksmith call gets Marked_Job. This base color is handed to the
            ' age, expire and tech display helpers.
            Dim the_That_Color As Color
            If x.isMarked = True Then
                the_That_Color = Colors.Marked_Job
            ElseIf x.is_Locksmith = True Then
                the_That_Color = Colors.General_LS_BK
            ElseIf x.Call_Type = "Shopper" Then
                the_That_Color = Colors.Shopper
            Else
                the_That_Color = Colors.General_BK
            End If

            With x.Call_List_Row
                .Cells(gCallList.ID).Value = x.Call_ID
                ' Set__JAGE is given the job-age cell's current value and back color together with
                ' the base color chosen above.
                x.Set__JAGE(.Cells(gCallList.JAge).Value, .Cells(gCallList.JAge).Style.BackColor, the_That_Color)
                x.Display__SAGE(the_That_Color)

                ' The status gets a trailing space only when it is non-empty, so status "Enroute"
                ' with top line "T" gives "Enroute T", and an empty status gives just "T" with no
                ' leading space.
                .Cells(gCallList.StatusNotes).Value = IIf(String.IsNullOrEmpty(x.Call_Status), "", x.Call_Status & " ") & x.get__Scheduled_Top_Line()

                .Cells(gCallList.ETA).Value = x.Get_ETA()

                x.Set__Expire(.Cells(gCallList.Expire).Value, .Cells(gCallList.Expire).Style.BackColor, the_That_Color)

                x.Display__Tech(the_That_Color)

                .Cells(gCallList.Cus_Address).Value = x.Address

                ' The task cell tests locksmith before marked, the reverse of the row color, so a
                ' marked locksmith call shows LightSkyBlue here.
                If Task_Is_Locksmith(x.Task) Then
                    .Cells(gCallList.Task).Style.BackColor = Color.LightSkyBlue
                ElseIf x.isMarked = True Then
                    .Cells(gCallList.Task).Style.BackColor = Colors.Marked_Job
                Else
                    .Cells(gCallList.Task).Style.BackColor = Colors.General_BK
                End If
                .Cells(gCallList.Task).Value = x.Get__Task_Img()
                .Cells(gCallList.Cus_Name).Value = x.Cus_Name
                .Cells(gCallList.Acc).Value = x.Get__Acc_Init()

                'To show city name instead of location name
                If Show_City_Names_Instead_Of_Location Then .Cells(gCallList.Loc).Value = x.LocCity Else .Cells(gCallList.Loc).Value = x.Loc_FullName
                ' Loc_Full_Sort always holds the full location name, even when Loc shows the city.
                .Cells(gCallList.Loc_Full_Sort).Value = x.Loc_FullName
                .Cells(gCallList.Loc).Style.BackColor = x.Loc_BackColor
                .Cells(gCallList.Loc).Style.ForeColor = x.Loc_ForeColor
                ' The "Not Zone-Able" zone value is shown as a blank cell.
                .Cells(gCallList.Zone).Value = IIf(x.Selected_Zone = "Not Zone-Able", "", x.Selected_Zone)
                ' Shown as text with a unit, e.g. a length of 45 becomes "45 secs".
                .Cells(gCallList.Dispatch_Len).Value = x.Dispatched_By_Length.ToString & " secs"

                ' Any date before 2001, such as the default Date value, is treated as unscheduled
                ' and shown blank.
                If x.Scheduled_Date.Year < 2001 Then
                    .Cells(gCallList.Scheduled_Date).Value = ""
                Else
                    .Cells(gCallList.Scheduled_Date).Value = x.Scheduled_Date.ToString
                End If

                .Cells(gCallList.Cus_Cross).Value = x.Add_Cross
                .Cells(gCallList.Cus_Bus).Value = x.Business
                .Cells(gCallList.Cus_Number).Value = x.Phone_CallBack
                .Cells(gCallList.PO).Value = x.RCPO

                ' The dispatcher's display name is looked up once and cached on the call; if the
                ' personnel lookup returns Nothing the raw Dispatched_By value is cached instead,
                ' and later refreshes reuse the cache without another lookup.
                If String.IsNullOrEmpty(x.Dispatched_By__Local) = True Then
                    Dim l As Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(x.Dispatched_By)
                    If IsNothing(l) Then
                        x.Dispatched_By__Local = x.Dispatched_By
                    Else
                        x.Dispatched_By__Local = l.Display_Name
                    End If
                End If
                .Cells(gCallList.Disp_By).Value = x.Dispatched_By__Local
                .Cells(gCallList.CallID).Value = x.Call_ID_New__PHASEOUT
                .Cells(gCallList.Call_UID).Value = x.Call_UID
                x.Display__Background()
                x.Display__Stage(x.get_Job_Stage(Main_Call_List.Column__Stage__Shorten), x.Job_Stage__Changed, x.Job_Stage)
                ' Only the first entry of Last_Messages_List is shown; an empty list gives a blank
                ' cell.
                If x.Last_Messages_List.Count > 0 Then
                    .Cells(gCallList.Last_Messages).Value = x.Last_Messages_List(0).getMsg
                Else
                    .Cells(gCallList.Last_Messages).Value = ""
                End If
                .Cells(gCallList.Last_Messages).ToolTipText = ""
                .Cells(gCallList.Assigned_Techs).Value = x.Assigned_Techs__Display
                ' CallDetail holds the call object itself, not a display value.
                .Cells(gCallList.CallDetail).Value = x
                ' Seconds from the dispatched GMT time to the current UTC time; dispatched at
                ' 10:00:00 UTC and now 10:02:30 UTC gives 150.
                .Cells(gCallList.TotalAge).Value = DateDiff(DateInterval.Second, x.StatusGMTDate.Dispatched, Now.ToUniversalTime)
            End With

        Catch ex As Exception
            ' An exception stops the fill partway, so cells written before it keep their new
            ' values and later cells keep old ones.
            Logger.Record(ex, "Refresh_Calls__Values__Set", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Repaints only job age, status age, ETA and expiry. The base color here ignores isMarked, so
    ''' a marked call is painted with its locksmith, shopper or general color.
    ''' </summary>
    Public Sub Refresh_Tick__Cancel(ByRef x As Call__Detail)
        If Screen_Setup = False Then Exit Sub
        If IsNothing(x) = True Then Exit Sub
        If IsNothing(x.Call_List_Row) = True Then Exit Sub

        Try
            Dim the_That_Color As Color
            If x.is_Locksmith = True Then
                the_That_Color = Colors.General_LS_BK
            ElseIf x.Call_Type = "Shopper" Then
                the_That_Color = Colors.Shopper
            Else
                the_That_Color = Colors.General_BK
            End If

            x.Set__JAGE(x.Call_List_Row.Cells(gCallList.JAge).Value, x.Call_List_Row.Cells(gCallList.JAge).Style.BackColor, the_That_Color)
            ' Status age goes through Set__SAGE with the Status cell's value and back color,
            ' unlike the full fill, which uses Display__SAGE.
            x.Set__SAGE(x.Call_List_Row.Cells(gCallList.Status).Value, x.Call_List_Row.Cells(gCallList.Status).Style.BackColor, the_That_Color)
            x.Call_List_Row.Cells(gCallList.ETA).Value = x.Get_ETA()
            x.Set__Expire(x.Call_List_Row.Cells(gCallList.Expire).Value, x.Call_List_Row.Cells(gCallList.Expire).Style.BackColor, the_That_Color)
        Catch ex As Exception
            Logger.Record(ex, "Refresh_Calls__Values__Update", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same timed cells as Refresh_Tick__Cancel but with the marked color honoured, plus optional
    ''' tech and stage repaint, then the row background.
    ''' </summary>
    Public Sub Refresh_Tick__Update(ByRef x As Call__Detail, ByVal Include_Tech As Boolean, ByVal Include_Stage As Boolean)
        If Screen_Setup = False Then Exit Sub
        If IsNothing(x) = True Then Exit Sub
        If IsNothing(x.Call_List_Row) = True Then Exit Sub

        Try
            Dim the_That_Color As Color
            If x.isMarked = True Then
                the_That_Color = Colors.Marked_Job
            ElseIf x.is_Locksmith = True Then
                the_That_Color = Colors.General_LS_BK
            ElseIf x.Call_Type = "Shopper" Then
                the_That_Color = Colors.Shopper
            Else
                the_That_Color = Colors.General_BK
            End If

            x.Set__JAGE(x.Call_List_Row.Cells(gCallList.JAge).Value, x.Call_List_Row.Cells(gCallList.JAge).Style.BackColor, the_That_Color)
            x.Set__SAGE(x.Call_List_Row.Cells(gCallList.Status).Value, x.Call_List_Row.Cells(gCallList.Status).Style.BackColor, the_That_Color)
            x.Call_List_Row.Cells(gCallList.ETA).Value = x.Get_ETA()
            x.Set__Expire(x.Call_List_Row.Cells(gCallList.Expire).Value, x.Call_List_Row.Cells(gCallList.Expire).Style.BackColor, the_That_Color)


            If Include_Tech = True Then x.Display__Tech(the_That_Color)

            If Include_Stage = True Then
                ' Both branches pass the flag's own value to get_Job_Stage, which matches passing
                ' Column__Stage__Shorten directly as Refresh_Calls__Values__Set does.
                If Main_Call_List.Column__Stage__Shorten = True Then
                    x.Display__Stage(x.get_Job_Stage(True), x.Job_Stage__Changed, x.Job_Stage)
                Else
                    x.Display__Stage(x.get_Job_Stage(False), x.Job_Stage__Changed, x.Job_Stage)
                End If
            End If

            ' Background is redrawn last, after every cell update in this method.
            x.Display__Background()
        Catch ex As Exception
            Logger.Record(ex, "Refresh_Calls__Values__Update", FILE_TAG, True)
        End Try
    End Sub
    Public Sub Refresh__Call_Status__Update(ByRef x As Call__Detail, ByVal Include_Tech As Boolean, ByVal Include_Stage As Boolean)
        If Screen_Setup = False Then Exit Sub
        If IsNothing(x) = True Then Exit Sub
        If IsNothing(x.Call_List_Row) = True Then Exit Sub
        Try
            ' Rewrites only the status notes cell, using the same status-plus-top-line rule as the
            ' full fill.
            x.Call_List_Row.Cells(gCallList.StatusNotes).Value = IIf(String.IsNullOrEmpty(x.Call_Status), "", x.Call_Status & " ") & x.get__Scheduled_Top_Line()
        Catch ex As Exception
            Logger.Record(ex, "Refresh_Calls__Values__Update", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Refresh_Calls()
        Refresh_List__Apply_Filter()
    End Sub
    Private Sub Refresh_Calls__RESET()
        ' The Show_None pass removes every shown row, then the second pass rebuilds from the
        ' current filters, so each visible row is recreated and refilled from scratch.
        Refresh_List__Apply_Filter(Show_None:=True)
        Refresh_List__Apply_Filter()
    End Sub
    Private Sub cbCalls_CDU_CheckedChanged(sender As Object, e As EventArgs) Handles cbCalls_CDU.CheckedChanged, cbCalls_LS.CheckedChanged, cbShopper_Filter.CheckedChanged, cbCall_Required.CheckedChanged, cbCalls_Sch.CheckedChanged, cbCalls_All.CheckedChanged, cbRCOnly.CheckedChanged, cbMyCalls.CheckedChanged
        ' One handler serves all filter checkboxes. It acts only when the sender has focus, so a
        ' check changed from code does not refilter or save settings, and settings are saved after
        ' the list is refiltered.
        If sender.Focused = False Then Exit Sub
        Refresh_List__Apply_Filter()
        Settings__Save()
    End Sub
    Private Sub txtFilter_Search_TextChanged(sender As Object, e As EventArgs)
        '26MAR19 - Sometimes, while the text here is not nothing or less than three, the extreme throughput prevents user from seeing their FULL search results.  Why?  We really dont know at this point.
        If txtFilter_Search.TextBox.Text.Length > 2 Then
            Refresh_List__Apply_Filter()
            tsbLookup.Enabled = True
        ElseIf Refresh_List__Search_Filter__All__Active = True Then
            Refresh_List__Apply_Filter()
            tsbLookup.Enabled = False
        End If
    End Sub

    Private Sub txtPO_TextChanged(sender As Object, e As EventArgs) Handles txtPO.TextChanged
        ' Same three-character rule as the search box, driven by the PO flag.
        If txtPO.Text.Length > 2 Then
            Refresh_List__Apply_Filter()
        ElseIf Refresh_List__Search_Filter__PO__Active = True Then
            Refresh_List__Apply_Filter()
        End If
    End Sub

    ''' <summary>
    ''' Adds one call if it passes the filters. A call that already has a row is left alone, so
    ''' repeated inserts never add duplicate rows; after adding, the scheduled list is refreshed and
    ''' the current sort reapplied.
    ''' </summary>
    Public Sub Refresh_List__Insert(ByRef c As Call__Detail)
        '      21OCT13 CHG
        If Refresh_List__Check_Filter(c) = False Then Exit Sub


        'Ensure this stops multiple rows being added in th gCalls - noticed this with telnyx message
        If IsNothing(c.Call_List_Row) = True Then
            c.Call_List_Row = New DataGridViewRow
            ' CreateCells builds one cell per gCalls column; it must run before
            ' Refresh_Calls__Values__Set, which indexes the cells by gCallList positions.
            c.Call_List_Row.CreateCells(gCalls)
            Refresh_Calls__Values__Set(c)
            gCalls.Rows.Add(c.Call_List_Row)
            Refresh_Scheduled_List()
            gCalls__Apply_Sort(False)
        End If

    End Sub
    ''' <summary>
    ''' Exceptions from Rows.Remove are swallowed so the row is still disposed and cleared. Clearing
    ''' Call_List_Row marks the call as not shown, letting a later filter pass or insert create a
    ''' fresh row.
    ''' </summary>
    Friend Sub Refresh_List__Remove(ByRef c As Call__Detail, ByVal from_Refresh As Boolean)
        If IsNothing(c.Call_List_Row) = False Then
            Try
                gCalls.Rows.Remove(c.Call_List_Row)
            Catch ex As Exception
                'Occurred at startup
            End Try

            c.Call_List_Row.Dispose()
            c.Call_List_Row = Nothing
            ' Mono's grid leaves the rows below the removed one painted until the next layout.
            gCalls.Invalidate()
        End If
    End Sub
    Private Function Refresh_List__Check_Filter(ByRef c As Call__Detail) As Boolean
        ' End of today in local time converted to UTC; a call whose scheduled or sleeper time is
        ' later than this counts as scheduled for a future day.
        Dim the_Check As Date = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999).ToUniversalTime


        'Filter 11
        'Make sure we only access the call this person has access to
        If Access_Call_View_Filter__Setup = False Then Call Access_Call_View__Setup()
        ' The access filter is built lazily on first use and applies before any other filter.
        If Access_Call_View_Filter.Contains(c.Loc_ID) = False Then Return False

        'Shopper Filter
        If c.Call_Type = "Shopper" Then
            If cbShopper_Filter.Checked = False Then Return False
            If Call_List__All_Locations = False Then
                If Call_List__Location_Filter.Contains(c.Loc_ID) = False Then Return False
            End If
            Return True
        End If

        ' Reading the boxes here also updates the shared Active flags, so a single insert
        ' refreshes the state the text-changed handlers read.
        Dim the_Temp_PO As String = ""
        If txtPO.Text.Trim.Length > 2 Then
            Refresh_List__Search_Filter__PO__Active = True
            the_Temp_PO = txtPO.Text.Trim.ToUpper
        Else : Refresh_List__Search_Filter__PO__Active = False
        End If

        Dim the_Temp_Filters() As String
        If txtFilter_Search.Text.Trim.Length > 2 Then
            Refresh_List__Search_Filter__All__Active = True
            ' The search text is upper-cased and split on single spaces, and the whole term array
            ' goes to c.Contains.
            the_Temp_Filters = txtFilter_Search.Text.ToUpper.Split(" ")
        Else
            ReDim the_Temp_Filters(0)
            the_Temp_Filters(0) = ""
            Refresh_List__Search_Filter__All__Active = False
        End If

        ' Precedence is search, then PO, then location, then the checkboxes; with a search active,
        ' a matching call outside the location filter is still accepted.
        If Refresh_List__Search_Filter__All__Active = True Then
            'Filter 0
            If c.Contains(the_Temp_Filters) Then Return True Else Return False
        ElseIf Refresh_List__Search_Filter__PO__Active = True Then
            If c.RCPO.ToUpper.Contains(the_Temp_PO) Then Return True Else Return False
        ElseIf Call_List__All_Locations = False AndAlso Call_List__Location_Filter.Contains(c.Loc_ID) = False Then
            'Filter 3
            Return False
        ElseIf cbCalls_All.Checked = True Then
            'Filter 12
            Return True
        ElseIf ((c.Scheduled_Date > the_Check) Or (c.Sleeper_Schedule_GMT > the_Check)) Then
            'Filter 7
            If cbCalls_Sch.Checked = True Then Return True Else Return False
        ElseIf cbRCOnly.Checked = True Then
            ' Here a checked RC-only box decides on its own: a call with any RCName is accepted
            ' without the my-calls, call-required or task checks.
            If String.IsNullOrEmpty(c.RCName) Then Return False Else Return True
        ElseIf cbMyCalls.Checked = True Then
            'Filter 9
            If c.is_Mine_or_Available = True Then Return True Else Return False
        ElseIf ((c.Status = Call_Status.Call_Req) Or (c.Status = Call_Status.Quote)) AndAlso cbCall_Required.Checked = True Then
            'Filter 8
            Return True
        Else
            'Filter 6 3
            If Task_Is_Locksmith(c.Task) Then
                ' A non-locksmith call with the CDU box unchecked falls through to the final
                ' Return False.
                If cbCalls_LS.Checked = False Then Return False Else Return True
            Else
                If cbCalls_CDU.Checked = True Then Return True
            End If
        End If

        Return False
    End Function
    Public Sub Refresh_Scheduled_List()
        Scheduled.Refresh_List()
    End Sub
    ''' <summary>
    ''' Walks every active call and decides show or hide with the same precedence as
    ''' Refresh_List__Check_Filter. Calls that pass but have no row get one, hidden calls lose
    ''' theirs, and rows already shown are not refilled here. Show_None sends every call in the
    ''' access filter and the rest alike to the removal branch.
    ''' </summary>
    Private Sub Refresh_List__Apply_Filter(Optional ByVal Show_None As Boolean = False)

        If Screen_Setup = False Then Exit Sub

        'Added the abilithy to populate active calls, if additional rows have been deleted in the process
        Dim the_Add_UI As Boolean = False

        Try

            '28JUN13 CHG
            Dim the_Check As Date = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999).ToUniversalTime



            'Make sure we only access the call this person has access to
            If Access_Call_View_Filter__Setup = False Then Call Access_Call_View__Setup()

            Dim the_Temp_PO As String = ""
            If txtPO.Text.Trim.Length > 2 Then
                Refresh_List__Search_Filter__PO__Active = True
                the_Temp_PO = txtPO.Text.Trim.ToUpper
            Else : Refresh_List__Search_Filter__PO__Active = False
            End If

            Dim the_Temp_Filters() As String
            If txtFilter_Search.Text.Trim.Length > 2 Then
                Refresh_List__Search_Filter__All__Active = True
                the_Temp_Filters = txtFilter_Search.Text.ToUpper.Split(" ")
            Else
                ReDim the_Temp_Filters(0)
                the_Temp_Filters(0) = ""
                Refresh_List__Search_Filter__All__Active = False
            End If

            For Each c As Call__Detail In Calls.Mgr.Active_Call__List()
                'Filter 11
                If Show_None = False Then
                    ' A call outside the access filter is skipped with Continue For, without
                    ' touching any row it already has.
                    If Access_Call_View_Filter.Contains(c.Loc_ID) = False Then Continue For

                    If c.Call_Type = "Shopper" Then
                        ' GoTo Remove_Job jumps into the Show_None branch so hiding and clearing
                        ' share one removal path.
                        If cbShopper_Filter.Checked = False Then GoTo Remove_Job
                        If Call_List__All_Locations = False Then
                            If Call_List__Location_Filter.Contains(c.Loc_ID) = False Then GoTo Remove_Job
                        End If
                    Else
                        If Refresh_List__Search_Filter__All__Active = True Then
                            'Filter 0
                            If c.Contains(the_Temp_Filters) = False Then GoTo Remove_Job
                        ElseIf Refresh_List__Search_Filter__PO__Active = True Then
                            If c.RCPO.ToUpper.Contains(the_Temp_PO) = False Then GoTo Remove_Job
                        Else
                            'Filter 3
                            If Call_List__All_Locations = False AndAlso Call_List__Location_Filter.Contains(c.Loc_ID) = False Then GoTo Remove_Job

                            ' The all-calls box accepts every remaining call, including future
                            ' scheduled ones.
                            If cbCalls_All.Checked = True Then
                                'Filter 12
                            ElseIf ((c.Scheduled_Date > the_Check) Or (c.Sleeper_Schedule_GMT > the_Check)) Then
                                'Filter 7
                                If cbCalls_Sch.Checked = False Then GoTo Remove_Job
                            Else
                                ' In this pass the RC-only box only narrows the list; calls that
                                ' keep their place still go through the my-calls, call-required
                                ' and task checks below.
                                If cbRCOnly.Checked Then
                                    If String.IsNullOrEmpty(c.RCName) Then GoTo Remove_Job
                                End If

                                If cbMyCalls.Checked = True Then
                                    'Filter 9
                                    If c.is_Mine_or_Available = False Then GoTo Remove_Job
                                ElseIf ((c.Status = Call_Status.Call_Req) Or (c.Status = Call_Status.Quote)) AndAlso cbCall_Required.Checked = True Then
                                    'Filter 8
                                Else

                                    'Filter 6 3
                                    If c.Task = "Msg" Then
                                        ' Message tasks stay visible when either the locksmith or
                                        ' the CDU box is checked, and are hidden only when both
                                        ' are off.
                                        If cbCalls_LS.Checked = False And cbCalls_CDU.Checked = False Then GoTo Remove_Job
                                    ElseIf Task_Is_Locksmith(c.Task) Then
                                        If cbCalls_LS.Checked = False Then GoTo Remove_Job
                                    Else
                                        If cbCalls_CDU.Checked = False Then GoTo Remove_Job
                                    End If

                                End If
                            End If
                        End If
                    End If

                    ' Only calls without a row are filled here; rows already shown keep their
                    ' values until a Refresh method updates them.
                    If IsNothing(c.Call_List_Row) = True Then
                        '      21OCT13 CHG
                        c.Call_List_Row = New DataGridViewRow
                        c.Call_List_Row.CreateCells(gCalls)
                        Refresh_Calls__Values__Set(c)
                        gCalls.Rows.Add(c.Call_List_Row)

                        'Added the abilithy to populate active calls, if additional rows have been deleted in the process
                        the_Add_UI = True

                    End If
                Else
Remove_Job:         If IsNothing(c.Call_List_Row) = False Then
                        Refresh_List__Remove(c, True)
                        'Added the abilithy to populate active calls, if additional rows have been deleted in the process
                        the_Add_UI = True
                    End If
                End If
            Next

            'Cause any previous sort to be re-sorted
            gCalls__Apply_Sort(False)

        Catch ex As Exception
            ' An exception ends the pass early: calls already handled keep their changes and the
            ' re-sort is skipped.
            Logger.Record(ex, "Refresh_List__Apply_Filter", FILE_TAG, True)
        End Try

        ' Runs after the Try block, so the tech duty view is refreshed even when the filter pass
        ' failed.
        If Main_Call_List.Tech_List = True Then Refresh_Tech_Duty()

    End Sub

    Private Sub gCalls_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gCalls.CellMouseEnter
        ' Header cells report index -1, so hovering a header selects nothing.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        ' Hovering selects the whole row and shows the floaters for that cell.
        gCalls.Rows(e.RowIndex).Selected = True
        Call Floaters__Show(e.ColumnIndex, e.RowIndex)
    End Sub
    Private Sub gCalls_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gCalls.CellMouseDown
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        gCalls.Item(e.ColumnIndex, e.RowIndex).Selected = True
    End Sub
    Private Sub gCalls_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gCalls.CellMouseUp
        ' Passing either the access check or the job-title test opens the call; anyone else falls
        ' straight through to the deselect below.
        If Check_My_Access(Access_Levels.Main_Screen_View_Calls) Or My_Settings.MeMe.JobTitle = 100 Then

            If e.RowIndex = -1 Then Exit Sub
            ' The ID column holds Call_ID, set in Refresh_Calls__Values__Set.
            Dim x As Call__Detail = Get__Call(gCalls.Rows(e.RowIndex).Cells(gCallList.ID).Value)
            If IsNothing(x) Then Exit Sub

            ' A left click sends a notice carrying the user's UID and the call's UID, then opens
            ' the call screen in management mode; any other button opens the context menu.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Send_Data__Phaseout(97002, x.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, {My_Settings.MeMe.UID, x.Call_UID})
                Dim fcs As New frm_CallScreen_New(x, frm_CallScreen_New.CallTypes.Management, Nothing)
                fcs.Visible = True
            Else
                menu__Setup(x, gCalls)
            End If
        End If

        Try
            ' Clears the clicked cell's selection; a header click (index -1) throws here and the
            ' exception is swallowed.
            gCalls.Item(e.ColumnIndex, e.RowIndex).Selected = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Compares a cell with the cell in the same column of the row above. The values are compared
    ''' directly first, then by their ToString text when both are non-null, so two objects that
    ''' print the same text count as repeated.
    ''' </summary>
    Private Function IsRepeatedCellValue(rowIndex As Integer, colIndex As Integer) As Boolean
        Dim cell As DataGridViewCell = Me.gCalls.Rows(rowIndex).Cells(colIndex)


        Dim cellAbove As DataGridViewCell = Me.gCalls.Rows(rowIndex - 1).Cells(colIndex)
        If cell.Value = cellAbove.Value Then Return True
        If IsNothing(cell.Value) = False AndAlso IsNothing(cellAbove.Value) = False Then
            If cell.Value.ToString = cellAbove.Value.ToString Then Return True
        End If

        Return False
    End Function

End Class

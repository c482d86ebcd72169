' Lists the schedules of the selected master account in a grid and lets the user create, clone,
' open and delete them through requests sent over WCF_Engine. Every server reply arrives at
' Connection_Response, which passes it to the control's thread with Invoke. Entry updates are
' handled whoever sent them; other replies are handled only when their Page_ID matches this
' control's My_ID. Schedule_List is the local copy that each reply edits and that
' Refresh_Schedules redraws into the grid. Refresh_MA must set Selected_MA before Screen_Viewed or
' any menu action, since all of them read its AutoNum.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Public Class uc_Schedule_List
#Region "Definitions and Properties"
    Private Const FILE_TAG As String = "uc_Schedule_List"

    ''' <summary>
    ''' Sent as the page id of each request so Connection_Response can tell which replies belong to
    ''' this instance.
    ''' </summary>
    Private My_ID As Long = Misc.Get_Special_ID()

    ''' <summary>
    ''' Local copy of the account's schedules; Refresh_Schedules rebuilds the grid from it.
    ''' </summary>
    Private Schedule_List As New List(Of Scheduling.Schedule__Detail)
#End Region

    Private Location_Filter As IDSS.Location.Location__Detail = Nothing
    Private Selected_MA As Master_Account.Master_Account__Detail = Nothing

    Private is_Loaded As Boolean = False
    ''' <summary>
    ''' AutoNum of the account whose schedules were last requested; zero until the first load, so
    ''' the first Screen_Viewed with a nonzero account triggers a load.
    ''' </summary>
    Private Last_Loaded_MA As Long = 0
    Private is_Viewed As Boolean = False

#Region "Form"
    Private Sub uc_Schedule_List_Load(sender As Object, e As EventArgs) Handles Me.Load
        gx.RootTable = New GridEXTable
        ' The hidden Schedule_ID column is how a selected row is mapped back to its entry in
        ' Schedule_List.
        gx.RootTable.Columns.Add("Schedule_ID").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Activated")
        With gx.RootTable.Columns.Add("DT_Start")
            .Caption = "Start Date"
            .FormatString = "M/d/yyyy"
        End With
        With gx.RootTable.Columns.Add("DT_End")
            .Caption = "End Date"
            .FormatString = "M/d/yyyy"
        End With
        gx.RootTable.Columns.Add("Target_Locations").Caption = "Assigned Locations"
        gx.RootTable.Columns.Add("Last_Updated").Caption = "Last Updated"
        gx.RootTable.SortKeys.Add("Title")

        ' Subscribes to the engine's reply event; the Disposed handler removes it again.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response

        is_Loaded = True
    End Sub

    Private Sub Connection_Response(ByVal r As WCF_Engine.Request_Details)

        ' Entry updates are taken whatever Page_ID they carry, so edits saved elsewhere reach this
        ' list too.
        If r.header = WCF_Engine.Headers.Phaseout__Save_Entry_Updates__3120 Then
            'catch this message GLOBALLY
            Try
                ' Invoke runs the handler on the control's own thread, where the grid may be
                ' touched; exceptions from it are dropped.
                Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Entry_Update), r)
            Catch ex As Exception
            End Try
            Return
        End If

        'catch these messages locally
        If r.Page_ID <> My_ID Then Return

        Try
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Connection_Response__Entry_Update(ByVal r As WCF_Engine.Request_Details)
        Dim x As New Scheduling.Schedule__Detail
        x.DeCompile(r.s(0).ToString)


        'look for schedule if it exists then update
        For Each sh In Schedule_List
            ' Only a schedule already in the list is replaced; an update for an unknown id is
            ' ignored. Returning right after Remove and Add stops the For Each before it resumes
            ' over the changed list.
            If sh.Schedule_ID = x.Schedule_ID Then
                'found it update
                Schedule_List.Remove(sh)
                Schedule_List.Add(x)
                gx.SelectedItems.Clear()
                Refresh_Schedules()
                Return
            End If
        Next
    End Sub

    Private Sub Connection_Response__Action(ByVal r As WCF_Engine.Request_Details)
        Try
            Select Case CType(r.header, WCF_Engine.Headers)
                ' New and cloned schedules share one reply path: on success the returned entry is
                ' added, the grid redrawn and the schedule opened in its own window.
                Case WCF_Engine.Headers.Phaseout__New_Schedule__3100, WCF_Engine.Headers.Phaseout__New_Schedule__Cloned__3130



                    Dim result As Boolean = r.Result_to_Boolean
                    If result Then
                        Dim nsh As New Scheduling.Schedule__Detail
                        nsh.DeCompile(r.s(0))
                        Schedule_List.Add(nsh)
                        Refresh_Schedules()

                        'open new schedule
                        Open_Schedule(nsh)
                    Else
                        Loggingx.Logger.Record("Failed to Create Schedule", "Response", FILE_TAG)
                    End If


                Case WCF_Engine.Headers.Phaseout__Provide_Location_Shift_Setup_List__3110
                    Dim result As String = r.Results
                    While Not String.IsNullOrEmpty(result)
                        Dim sh As New Scheduling.Schedule__Detail
                        sh.DeCompile(result)
                        Schedule_List.Add(sh)
                    End While
                    Refresh_Schedules()
                    ' Re-enables the control that Reload_Screen disabled while waiting for this
                    ' list.
                    Me.Enabled = True


                Case WCF_Engine.Headers.Phaseout__Delete_Schedule__3170

                    Dim result As Boolean = r.Result_to_Boolean
                    If result Then
                        'remove from list
                        Dim sh As Scheduling.Schedule__Detail = get_Schedule(r.g(0))
                        If Not IsNothing(sh) Then
                            Schedule_List.Remove(sh)
                            Scheduling.Schedule_Manager.delete_Schedule(r.g(0))
                        End If
                        Refresh_Schedules()
                    Else
                        Loggingx.Logger.Record("Failed to Delete Schedule", "Response", FILE_TAG)
                    End If

            End Select

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection_Response__Action", FILE_TAG, True)
        End Try
    End Sub

    Private Sub Open_Schedule(ByVal x As Scheduling.Schedule__Detail)
        Dim frm As New frm_Shift_Manager(x)
        frm.Visible = True
        frm.BringToFront()
    End Sub

    Friend Sub Refresh_MA(ByVal ma As Master_Account.Master_Account__Detail)
        Selected_MA = ma

        ' Without both flags the reload waits: Screen_Viewed later compares Last_Loaded_MA with
        ' the new account and loads then.
        If is_Loaded AndAlso is_Viewed Then Reload_Screen()
    End Sub
    Private Sub Refresh_Schedules()
        gx.ClearItems()

        For Each sh In Schedule_List
            Refresh_Schedules__Insert(sh)
        Next
        gx.AutoSizeColumns()
    End Sub
    Private Sub Refresh_Schedules__Insert(ByRef sh As Scheduling.Schedule__Detail)
        Dim row As GridEXRow = gx.AddItem

        row.BeginEdit()


        row.Cells("Schedule_ID").Value = sh.Schedule_ID
        row.Cells("Title").Value = sh.Title
        row.Cells("Activated").Value = IIf(sh.Activated, "Activate", "Disabled")
        row.Cells("DT_Start").Value = sh.DT_Start.Date
        row.Cells("DT_End").Value = sh.DT_End.Date
        row.Cells("Last_Updated").Value = sh.Last_Updated
        row.Cells("Target_Locations").Value = sh.Target_Locations

        row.EndEdit()
    End Sub

    Private Sub Reload_Screen()
        ' Clears the old account's schedules at once, so nothing stale shows while the request is
        ' pending.
        Schedule_List.Clear()
        gx.ClearItems()
        ' Kept also for a reload made by Refresh_MA, so Screen_Viewed compares with the account shown.
        Last_Loaded_MA = Selected_MA.AutoNum

        ' Stays disabled until the 3110 reply arrives in Connection_Response__Action.
        Me.Enabled = False
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Headers.Phaseout__Provide_Location_Shift_Setup_List__3110, _
                      Selected_MA.AutoNum, _
                      WCF_Engine.Sections.Location_Settings, _
                      My_ID, _
                      Nothing, _
                      New Long() {Selected_MA.AutoNum})
    End Sub

    Public Sub Screen_Viewed()
        is_Viewed = True
        ' Reloads only when the account changed since the last load, so returning to the screen
        ' for the same account keeps the current list.
        If Last_Loaded_MA <> Selected_MA.AutoNum Then
            Last_Loaded_MA = Selected_MA.AutoNum
            Reload_Screen()
        End If
    End Sub
    Public Sub Screen_Unviewed()
        is_Viewed = False
    End Sub

    ''' <summary>
    ''' Removes the handler added in Load so the engine stops calling Invoke on a disposed control.
    ''' </summary>
    Private Sub uc_Shift_Setup_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
#End Region


    ''' <summary>
    ''' Suggests next month's name as the title, numbered by how many existing titles already
    ''' contain it. Example: called in March, the name is April; with titles April and April2 in the
    ''' list, extra reaches 3 and the suggestion is April3. Contains is case-sensitive and matches
    ''' anywhere in the title.
    ''' </summary>
    Private Function get_Title() As String
        Dim suggested_name As String

        Dim d As Date = Now
        d = d.AddMonths(1)

        Dim name As String = MonthName(d.Month)
        Dim extra As Integer = 1


        For Each sh In Schedule_List
            If sh.Title.Contains(name) Then extra += 1
        Next

        If extra = 1 Then
            suggested_name = name
        Else
            suggested_name = name + extra.ToString
        End If

        Return suggested_name
    End Function

    Private Sub buttNewShift_Click(sender As Object, e As EventArgs) Handles buttNewSchedule.Click
        ' Trim turns a blank entry into an empty string, and a cancelled InputBox also returns an
        ' empty string; in both cases nothing is sent.
        Dim Title As String = InputBox("Enter Title for this Schedule.", "Create New Schedule", get_Title).Trim
        If Not String.IsNullOrEmpty(Title) Then


            Dim sh As New Scheduling.Schedule__Detail
            sh.Schedule_ID = Guid.NewGuid
            sh.Title = Title

            ' Takes the first day of the month after next and subtracts one day, which gives the
            ' last day of next month. Example: called in January, AddMonths(2) lands in March, and
            ' March 1 minus a day is the last day of February. The schedule therefore covers
            ' February from its 1st to its 28th or 29th.
            Dim d As Date = Now.AddMonths(2)
            d = New Date(d.Year, d.Month, 1, 0, 0, 0, 0)
            d = d.AddDays(-1)

            sh.DT_Start = New Date(d.Year, d.Month, 1, 0, 0, 0, 0)
            sh.DT_End = New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)

            sh.Title = Title
            sh.Activated = False
            sh.MA_ID = Selected_MA.AutoNum

            ' The new schedule is not added locally here; it joins Schedule_List only when the
            ' 3100 reply reports success.
            WCF_Engine.SendData(WCF_Engine.Headers.Phaseout__New_Schedule__3100, _
                                WCF_Engine.Sections.Location_Settings, _
                                0, _
                                My_ID, _
                                New String() {sh.Compile}, _
                                New Long() {Core.My_Connection_ID})

        End If
    End Sub

    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    ''' <summary>
    ''' Linear search by id; returns Nothing when no listed schedule matches.
    ''' </summary>
    Private Function get_Schedule(ByVal id As Guid) As Scheduling.Schedule__Detail

        For Each x In Schedule_List
            If x.Schedule_ID = id Then
                Return x
            End If
        Next
        Return Nothing
    End Function

#Region "Menus"
    Private Sub gx_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count = 0 Then Return

        Dim m As New System.Windows.Forms.ContextMenu
        ' Only the first selected row is used. Its hidden Schedule_ID finds the schedule, and no
        ' menu is shown if that schedule is no longer listed.
        Dim x As Scheduling.Schedule__Detail = get_Schedule(gx.SelectedItems(0).GetRow.Cells("Schedule_ID").Value)
        If IsNothing(x) Then Return

        m.MenuItems.Add(x.Title).Enabled = False
        m.MenuItems.Add("-")
        ' Each action item carries the schedule id in Tag rather than the object. Its handler
        ' looks the schedule up again and returns quietly if it has gone.
        m.MenuItems.Add("Open Schedule", AddressOf menu__Open_Schedule).Tag = x.Schedule_ID

        m.MenuItems.Add("-")
        m.MenuItems.Add("Clone Schedule", AddressOf menu__Clone_Schedule).Tag = x.Schedule_ID

        m.MenuItems.Add("-")
        m.MenuItems.Add("Delete Schedule", AddressOf menu__Delete_Schedule).Tag = x.Schedule_ID

        m.Show(sender, e.Location)
    End Sub

    Private Sub menu__Delete_Schedule(sender As Object, e As EventArgs)
        Dim x As Scheduling.Schedule__Detail = get_Schedule(sender.Tag)
        If IsNothing(x) Then Return

        ' Only Yes sends the request; No and Cancel both do nothing. The schedule leaves the list
        ' only when the 3170 reply succeeds.
        If MessageBox.Show("Are you sure you want to delete this schedule?" + vbCrLf + vbCrLf + "Schedule:" + x.Title, "Delete Schedule", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            WCF_Engine.SendData(WCF_Engine.Headers.Phaseout__Delete_Schedule__3170, _
                                WCF_Engine.Sections.Location_Settings, _
                                0, _
                                My_ID, _
                                New String() {""}, _
                                New Long() {Core.My_Connection_ID, Selected_MA.AutoNum}, _
                                New Guid() {x.Schedule_ID})
        End If
    End Sub
    Private Sub menu__Clone_Schedule(sender As Object, e As EventArgs)
        Dim x As Scheduling.Schedule__Detail = get_Schedule(sender.Tag)
        If IsNothing(x) Then Return


        Dim Title As String = InputBox("Enter Title for this Schedule.", "Clone " + x.Title, get_Title).Trim
        If Not String.IsNullOrEmpty(Title) Then

            Dim sh As New Scheduling.Schedule__Detail
            sh.Schedule_ID = Guid.NewGuid
            sh.Title = Title

            ' Same date span as a new schedule: the whole of next month.
            Dim d As Date = Now.AddMonths(2)
            d = New Date(d.Year, d.Month, 1, 0, 0, 0, 0)
            d = d.AddDays(-1)

            sh.DT_Start = New Date(d.Year, d.Month, 1, 0, 0, 0, 0)
            sh.DT_End = New Date(d.Year, d.Month, d.Day, 0, 0, 0, 0)

            sh.Title = Title
            sh.Activated = False
            sh.MA_ID = Selected_MA.AutoNum

            ' Sends the new entry with the source schedule's id in the Guid array; the reply goes
            ' through the same handler as a new schedule.
            WCF_Engine.SendData(WCF_Engine.Headers.Phaseout__New_Schedule__Cloned__3130, _
                                WCF_Engine.Sections.Location_Settings, _
                                0, _
                                My_ID, _
                                New String() {sh.Compile}, _
                                New Long() {Core.My_Connection_ID}, _
                                New Guid() {x.Schedule_ID})

        End If
    End Sub
    Private Sub menu__Open_Schedule(sender As Object, e As EventArgs)
        Dim x As Scheduling.Schedule__Detail = get_Schedule(sender.Tag)
        If IsNothing(x) Then Return

        Open_Schedule(x)
    End Sub


#End Region

End Class

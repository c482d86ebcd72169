' Ranks technicians by estimated time to reach the selected call, and handles the live map's
' buttons, grids and history highlighting. A button press starts a worker thread that keeps GPS
' profiles with a recent ping near the call, collects each tech's directed jobs as waypoints, and
' requests a multi-stop route for each tech. The resulting list is passed back to the UI thread
' through Invoke, where the route legs are summed into ETAs, sorted, optionally shown in a detail
' form, and listed in the ETA grid. Other handlers direct or release a tech, update call status,
' toggle settings and map mode, and highlight GPS history points. Most handlers read the form's
' Selected_Call or Selected_Tech directly.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Threading

Partial Public Class frm_Live_Map
    Inherits Form

#Region "ETAS - v1"

    ''' <summary>
    ''' Runs on a worker thread, not the UI thread. It builds one Closest__Detail per GPS profile
    ''' that passes the time and distance filters, so the UI is touched only through the Invoke at
    ''' the end.
    ''' </summary>
    Private Sub Find_Closest_V2__Thread(run_detail As Boolean)
        Dim Job_Pin As New IDSS.Mapping.pointGPS
        Job_Pin.Lat = Selected_Call.GPS_Lat
        Job_Pin.Lon = Selected_Call.GPS_Lon

        ' Rough cutoff compared with the straight-line geo.Distance result. A profile beyond it
        ' gets no entry at all, so that tech never appears in the ETA grid.
        Dim Max_Distance = 50
        Dim New_Closest As Closest__Detail
        Dim lstClosest As New List(Of Closest__Detail)
        Dim Max_Distance__Rough As Decimal

        ' Last millisecond of today in local time. Jobs scheduled after it are left out of the
        ' tech's workload.
        Dim End_Of_Today As New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, 23, 59, 59, 999)
        Dim lstGPS_Points As New List(Of IDSS.Mapping.pointGPS)
        Dim One_Hour_Ago As Date = Date.Now.AddHours(-1)
        ' This value is in UTC and 20 hours back. It is compared with Scheduled_Date converted to
        ' UTC, so both sides of that check use the same clock.
        Dim Scope_Of_Jobs As Date = Date.Now.ToUniversalTime.AddHours(-20)
        Dim Job_Time__Seconds As Decimal

        For Each GPS_Profile In GPS_Profiles
            ' Both checks use local time: the ping must be from today and no older than one hour.
            If Is_Today(GPS_Profile.Current_Ping.GMT_Stamp.ToLocalTime) Then
                If GPS_Profile.Current_Ping.GMT_Stamp.ToLocalTime >= One_Hour_Ago Then
                    Max_Distance__Rough = IDSS.Mapping.geo.Distance(Job_Pin.Lat, Job_Pin.Lon, GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon)
                    If Max_Distance__Rough <= Max_Distance Then
                        ' Job time starts at zero and grows by one estimate for each counted job
                        ' below.
                        New_Closest = New Closest__Detail With {.Profile = GPS_Profile, .Distance_Rough = Max_Distance__Rough, .Job_Time__Seconds = 0}
                        ' Placeholder route detail that get_Routes_v2 replaces in both branches
                        ' below.
                        New_Closest.Route_Detail = New IDSS.Mapping.Bing.bing_route_details()


                        ' Only techs with jobs scan the active call list. The rest are routed
                        ' straight from their ping to the call with no waypoints.
                        If GPS_Profile.Job_Count > 0 Then
                            ' The point list is declared once for all profiles, so it must be
                            ' emptied for each tech.
                            lstGPS_Points.Clear()
                            For Each Call_Detail In IDSS.Calls.Mgr.Active_Call__List
                                If Not Call_Detail.Call_ID = 0 Then
                                    ' Only calls directed to this profile's person count toward
                                    ' its workload.
                                    If Call_Detail.Tech_Direct = GPS_Profile.per_detail.ID Then
                                        ' Locksmith tasks are skipped when scheduled after today
                                        ' or more than 20 hours ago.
                                        If Task_Is_Locksmith(Call_Detail.Task) AndAlso Call_Detail.Scheduled_Date > End_Of_Today Then Continue For
                                        If Task_Is_Locksmith(Call_Detail.Task) AndAlso Call_Detail.Scheduled_Date.ToUniversalTime < Scope_Of_Jobs Then Continue For

                                        ' A call with schedule detail is skipped when that date is
                                        ' after today or more than one hour from now in local
                                        ' time.
                                        If Not IsNothing(Call_Detail.Schedule_Detail) Then
                                            If Call_Detail.Schedule_Detail.Scheduled_Date > End_Of_Today Then Continue For
                                            If Call_Detail.Schedule_Detail.Scheduled_Date.ToLocalTime > Date.Now.AddHours(1) Then Continue For
                                        End If

                                        ' Calls at the selected call's latitude are skipped, which
                                        ' keeps the selected call itself out of the tech's
                                        ' workload.
                                        If Not Call_Detail.GPS_Lat = Job_Pin.Lat Then
                                            ' A zero latitude counts as an unmapped job. It adds
                                            ' no waypoint, but its job time is still added below.
                                            If Call_Detail.GPS_Lat = 0 Then
                                                New_Closest.Jobs_Not_Mapped += 1
                                            Else
                                                lstGPS_Points.Add(New IDSS.Mapping.pointGPS(Call_Detail.GPS_Lat, Call_Detail.GPS_Lon))
                                            End If

                                            ' The task's estimated work time is added for every
                                            ' counted job, mapped or not.
                                            Job_Time__Seconds = IDSS.Calls.Mgr.Find_Closest__Job_Time(Call_Detail.Task)
                                            If Call_Detail.Status = Pulsar_Call_Screen.Call_Status.On_Site Then
                                                Dim Time_OnSite = CDec(DateDiff(DateInterval.Second, Call_Detail.StatusDate.Arrived, Date.Now))
                                            End If
                                            New_Closest.Job_Time__Seconds += Job_Time__Seconds
                                        End If
                                    End If
                                End If
                            Next
                            ' Reordering is needed only with two or more points. A single point
                            ' needs no ordering, and the sort needs at least one point to finish.
                            If lstGPS_Points.Count > 1 Then lstGPS_Points = Find_Closest__Sort(lstGPS_Points, New IDSS.Mapping.pointGPS(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon))
                            ' Route from the tech's current ping, through the ordered job points,
                            ' to the selected call.
                            New_Closest.Route_Detail = IDSS.Mapping.Bing.get_Routes_v2(New IDSS.Mapping.PointD(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon), Job_Pin, GPS_Profile.per_detail, lstGPS_Points.ToArray)
                        Else
                            New_Closest.Route_Detail = IDSS.Mapping.Bing.get_Routes_v2(New IDSS.Mapping.PointD(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon), Job_Pin, GPS_Profile.per_detail, Nothing)
                        End If

                        ' A failed route lookup is counted as unmapped. The finished handler skips
                        ' entries that have no route detail.
                        If IsNothing(New_Closest.Route_Detail) Then New_Closest.Jobs_Not_Mapped += 1

                        lstClosest.Add(New_Closest)
                    End If
                End If
            End If
        Next

        ' Invoke runs the finished handler on the UI thread, which owns the grid and panels. The
        ' object array supplies the list and the flag in the delegate's parameter order.
        Me.Invoke(New Find_Closest_v2__Finished_Delegate(AddressOf Find_Closest_v2__Finished), New Object() {lstClosest, run_detail})
    End Sub

    ''' <summary>
    ''' Older finish handler that works in minutes from Route.Seconds. Example: 1800 job seconds
    ''' plus 1200 route seconds is 3000 / 60 = 50, and one unmapped job adds 20, giving an ETA of
    ''' "70".
    ''' </summary>
    Private Sub Find_Closest__Finished(pList As List(Of Closest__Detail))

        ' The grid is cleared so that repeated runs do not stack rows.
        gxClosest.ClearItems()


        For Each closest In pList
            With closest
                Dim This = closest
                Dim tmp As Decimal = sDecimal(((closest.Job_Time__Seconds + closest.Route.Seconds) / 60) + (20 * closest.Jobs_Not_Mapped))
                This.Sharp_ETA = tmp.ToString("###0.##")
            End With
        Next
        ' Sorted by ETA, lowest first, before the rows are added.
        pList.Sort(Function(x, y) x.Sharp_ETA.CompareTo(y.Sharp_ETA))

        For Each closest In pList
            With closest

                Dim gxRow = gxClosest.AddItem
                gxRow.BeginEdit()
                ' Commas in names are turned into spaces for display.
                gxRow.Cells("Tech").Value = .Profile.per_detail.Get_Name.Replace(",", " ")
                gxRow.Cells("ETA (mins)").Value = .Sharp_ETA
                gxRow.Cells("Miles").Value = .Route.Miles
                gxRow.Cells("Jobs w/o GPS").Value = .Jobs_Not_Mapped
                gxRow.Cells("Tech ID").Value = .Profile.per_detail.UID
                gxRow.EndEdit()

            End With
        Next

        gxClosest.AutoSizeColumns()

        ' The ETA panel and the direct-tech panel are never left visible together by this handler.
        pTechETAs.Visible = True
        pDirect_Tech.Visible = False
    End Sub


#End Region

    ''' <summary>
    ''' Sums each tech's ETA in seconds from the route legs and records each part in Atrail as
    ''' "minutes: description". Example: leg 1 onsite with 600 s of work, leg 2 driving 900 s, leg 3
    ''' with 1200 s of work and 300 s of driving gives 3000 s, shown as "50 mins".
    ''' </summary>
    Private Sub Find_Closest_v2__Finished(pList As List(Of Closest__Detail), run_detail As Boolean)
        gxClosest.ClearItems()

        For Each closest In pList
            With closest
                ' Techs whose route lookup failed get no ETA and are skipped again when the grid
                ' is filled.
                If IsNothing(.Route_Detail) Then Continue For

                ' All parts added below are in seconds.
                .Sharp_ETA = 0
                Dim hit_first As Boolean = False
                Dim chew As Boolean = False
                Dim Working_ETA__Seconds As Decimal
                ' First leg: if the tech is onsite, its remaining work time is added and chew
                ' marks the next leg so its start work is not added twice. Otherwise it starts at
                ' the current position with no work time. Later legs add their start work time,
                ' and any leg without onsite_deduction adds its drive duration.
                For Each r In .Route_Detail.lstRoutes
                    If Not hit_first Then
                        hit_first = True
                        If r.onsite_deduction Then
                            .Atrail.Add(fix_mins(r.start_Job_Work_Time) & ": Onsite @ " & r.start_Title_to_String)
                            .Sharp_ETA += r.start_Job_Work_Time
                            chew = True
                        Else
                            .Atrail.Add("0: Current Position")
                        End If
                    ElseIf chew Then
                        chew = False
                    Else
                        .Atrail.Add(fix_mins(r.start_Job_Work_Time) & ": Work Time @ " & r.start_Title_to_String)
                        .Sharp_ETA += r.start_Job_Work_Time
                    End If

                    If Not r.onsite_deduction Then
                        .Atrail.Add(fix_mins(r.duration) & ": Drive time to " & r.end_Title)
                        .Sharp_ETA += r.duration
                    End If
                Next
                ' Each unmapped job adds a flat 20 minutes, so 2 unmapped jobs add 2400 seconds.
                If .Jobs_Not_Mapped > 0 Then
                    Working_ETA__Seconds = 20 * (.Jobs_Not_Mapped * 60)
                    .Atrail.Add(fix_mins(Working_ETA__Seconds) & ": " & .Jobs_Not_Mapped & " unmapped jobs assigned")
                    .Sharp_ETA += Working_ETA__Seconds
                End If

                If .Route_Detail.travelDurationTraffic > .Route_Detail.travelDuration Then
                    Working_ETA__Seconds = .Route_Detail.travelDurationTraffic - .Route_Detail.travelDuration
                End If

            End With
        Next
        ' Ascending total seconds, so the quickest tech comes first in both the detail form and
        ' the grid.
        pList.Sort(Function(x, y) x.Sharp_ETA.CompareTo(y.Sharp_ETA))


        ' Set by a right-click on the closest button. The detail form receives the sorted list
        ' before the grid is filled.
        If run_detail Then
            Dim frm As New IDSS.Mapping.frm_ETA_Results With {.Visible = True}
            frm.Show_Results(pList)
        End If


        For Each closest In pList
            With closest
                If IsNothing(.Route_Detail) Then Continue For

                Dim gxRow = gxClosest.AddItem
                gxRow.BeginEdit()
                gxRow.Cells("Tech").Value = .Profile.per_detail.Get_Name.Replace(",", " ")
                ' Seconds are shown as minutes through fix_mins.
                gxRow.Cells("ETA (mins)").Value = fix_mins(.Sharp_ETA)
                gxRow.Cells("Miles").Value = .Route_Detail.travelDistance
                gxRow.Cells("Jobs w/o GPS").Value = .Jobs_Not_Mapped
                gxRow.Cells("Tech ID").Value = .Profile.per_detail.UID
                gxRow.EndEdit()

            End With
        Next

        gxClosest.AutoSizeColumns()

        pTechETAs.Visible = True
        pDirect_Tech.Visible = False
    End Sub

    ''' <summary>
    ''' Converts seconds to minutes rounded to two places. Example: 3000 gives "50 mins" and 95
    ''' gives "1.58 mins".
    ''' </summary>
    Private Function fix_mins(d As Decimal) As String
        Return Round(d / 60, 2) & " mins"
    End Function


    ''' <summary>
    ''' Orders points by straight-line distance from Current_Position, which never changes, so the
    ''' result is nearest to farthest from the tech's ping. The passed list is emptied down to its
    ''' last point as it runs. Callers pass two or more points.
    ''' </summary>
    Private Function Find_Closest__Sort(GPS_List As List(Of IDSS.Mapping.pointGPS), Current_Position As IDSS.Mapping.pointGPS) As List(Of IDSS.Mapping.pointGPS)
        Dim lstGPS_New As New List(Of IDSS.Mapping.pointGPS)

        Dim Closest_GPS As New IDSS.Mapping.pointGPS
        Dim Closest_Distance__Rough As Decimal = Nothing
        Dim Working_Rough As Decimal


        Do Until GPS_List.Count = 1

            ' The sentinel is reset on each pass so that every remaining point can win. With the
            ' strict "<" test, the first of two equal distances is kept.
            Closest_Distance__Rough = 999999999

            For Each point In GPS_List
                Working_Rough = IDSS.Mapping.geo.Distance(Current_Position, point)
                If Working_Rough < Closest_Distance__Rough Then
                    Closest_Distance__Rough = Working_Rough
                    Closest_GPS = point
                End If
            Next

            GPS_List.Remove(Closest_GPS)
            lstGPS_New.Add(Closest_GPS)
        Loop

        ' The one point left is the farthest, and it goes last.
        lstGPS_New.Add(GPS_List(0))

        Return lstGPS_New
    End Function

    Private Sub buttMPred_help_Click(sender As Object, e As EventArgs) Handles buttMPred_help.Click
        MessageBox.Show("*This feature works better when zoomed out." & vbCrLf &
                        "*Blue Dots are 100% accurate." & vbCrLf &
                        "*Tech position is a prediction based on gps points.  While zoomed in, the tech will appear offroad because the prediction does not follow streets.")
    End Sub

    ''' <summary>
    ''' Only an Online tech is logged off. The button is disabled and the status set locally to
    ''' "Logging Off", so the refresh shows the pending state and the request is not sent twice.
    ''' </summary>
    Private Sub buttTech__Logoff_Click(sender As Object, e As EventArgs) Handles buttTech__Logoff.Click
        If IsNothing(Selected_Tech) Then Exit Sub
        If Selected_Tech.App_Status.Status = "Online" Then
            buttTech__Logoff.Enabled = False
            IDSS.WCF_Engine.Send_Data__Phaseout(150, Selected_Tech.ID, "", Selected_Tech.Master_Location_New, 0, Selected_Tech.Master_Location_New, 0, IDSS.WCF_Engine.Sections.Personnel, 0)
            Selected_Tech.App_Status.Status = "Logging Off"
            Refresh_Location_Changed()
        End If
    End Sub

    ''' <summary>
    ''' Uses MouseUp to flip the saved setting, not the checkbox's own state, then writes Checked
    ''' back from the setting. This keeps the box and the setting in step, and the setting is saved
    ''' right away.
    ''' </summary>
    Private Sub cbHide_Offline_MouseUp(sender As Object, e As MouseEventArgs) Handles cbHide_Offline.MouseUp
        My.Settings.Live_Map__Hide_Offline = Not My.Settings.Live_Map__Hide_Offline
        cbHide_Offline.Checked = My.Settings.Live_Map__Hide_Offline
        My.Settings.Save()
        Hide_Offline_Techs = My.Settings.Live_Map__Hide_Offline
        Refresh_Location_Changed()
    End Sub

    ''' <summary>
    ''' Online rows are painted light green. Any exception, such as a missing column or an
    ''' unexpected value, is caught so that formatting does not interrupt loading the grid.
    ''' </summary>
    Private Sub gxTechs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxTechs.FormattingRow
        Try
            If e.Row.Cells("Status").Value = "Online" Then e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With {.BackColor = Color.LightGreen}
        Catch ex As Exception
        End Try
    End Sub

    Private Sub buttCloseTechETA_Window_Click(sender As Object, e As EventArgs) Handles buttCloseTechETA_Window.Click, buttTech_ETAs_X.Click
        pTechETAs.Visible = False
    End Sub



    Private Sub gxClosest_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxClosest.FormattingRow


    End Sub

    ''' <summary>
    ''' Shared by the direct-tech grid and the ETA grid. Both grids store the person's Guid in a
    ''' "Tech ID" column, and sender is late-bound so either grid works.
    ''' </summary>
    Private Sub gxClosest_MouseUp(sender As Object, e As MouseEventArgs) Handles gxDirect.MouseUp, gxClosest.MouseUp
        If sender.SelectedItems.Count = 0 Then Exit Sub

        Dim Tech = IDSS.Personnel.Mgr.Get_Per(CType(sender.SelectedItems(0).GetRow.Cells("Tech ID").Value, Guid))

        If IsNothing(Tech) Then Exit Sub

        IDSS.Callsx.Call_List.Direct_Tech(Tech, Selected_Call)
        Toast.Toast_This(Tech.Get_Name & " has been Directed to " & Selected_Call.Cus_Name & "/" & Selected_Call.Address)
        pTechETAs.Visible = False
        pDirect_Tech.Visible = False

        tmrWait1.Start()

    End Sub

    Private Sub buttRelease_Tech_Click(sender As Object, e As EventArgs) Handles buttRelease_Tech.Click

        ' With no directed tech, there is nothing to release.
        If String.IsNullOrEmpty(Selected_Call.Tech_Direct) Then Exit Sub

        Dim Tech = IDSS.Personnel.Mgr.Get_Per(Selected_Call.Tech_Direct)

        If IsNothing(Tech) Then Exit Sub

        IDSS.Callsx.Call_List.Release_Tech(Selected_Call)
        Toast.Toast_This(Tech.Get_Name & " has been released from " & Selected_Call.Cus_Name & "/" & Selected_Call.Address)
        tmrWait1.Start()


    End Sub

    ''' <summary>
    ''' Lists personnel for the call's location who have Opt_Operations set. It first hides the ETA
    ''' panel so that only the direct-tech panel shows.
    ''' </summary>
    Private Sub buttDirect_Tech_Click(sender As Object, e As EventArgs) Handles buttDirect_Tech.Click
        pTechETAs.Visible = False


        Dim mlist = IDSS.Personnel.Mgr.Build_List(Selected_Call.Loc_ID, True)
        gxDirect.ClearItems()
        For Each per As IDSS.Personnel.Personnel__Detail In mlist
            If per.Opt_Operations Then
                Dim grow = gxDirect.AddItem
                grow.BeginEdit()
                grow.Cells("Tech ID").Value = per.UID
                grow.Cells("Tech").Value = per.Get_Name
                grow.Cells("Title").Value = per.Job_Title__To_String
                grow.EndEdit()
            End If
        Next

        gxDirect.AutoSizeColumns()

        pDirect_Tech.Visible = True
    End Sub

    Private Sub buttDirect_Tech_Close_Click(sender As Object, e As EventArgs) Handles buttDirect_Tech_Close.Click, buttX_Direct_Tech.Click
        pDirect_Tech.Visible = False
    End Sub


    ''' <summary>
    ''' This and the next two handlers set the current user's status on the selected call, confirm
    ''' it with a toast, then start tmrWait1.
    ''' </summary>
    Private Sub buttYouAccept_Click(sender As Object, e As EventArgs) Handles buttYouAccept.Click
        IDSS.Callsx.Call_List.Status__You_Update(Selected_Call, Pulsar_Call_Screen.Call_Status.Accepted)
        Toast.Toast_This("You have accepted " & Selected_Call.Cus_Name & "/" & Selected_Call.Address)
        tmrWait1.Start()
    End Sub

    Private Sub buttYouEnroute_Click(sender As Object, e As EventArgs) Handles buttYouEnroute.Click
        IDSS.Callsx.Call_List.Status__You_Update(Selected_Call, Pulsar_Call_Screen.Call_Status.Enroute)
        Toast.Toast_This("You are now Enroute to " & Selected_Call.Cus_Name & "/" & Selected_Call.Address)
        tmrWait1.Start()
    End Sub

    Private Sub buttYouOnsite_Click(sender As Object, e As EventArgs) Handles buttYouOnsite.Click
        IDSS.Callsx.Call_List.Status__You_Update(Selected_Call, Pulsar_Call_Screen.Call_Status.On_Site)
        Toast.Toast_This("You are now OnSite at " & Selected_Call.Cus_Name & "/" & Selected_Call.Address)
        tmrWait1.Start()
    End Sub

    Private Sub buttMenuAction_Click(sender As Object, e As EventArgs) Handles buttMenuAction.Click

    End Sub

    ''' <summary>
    ''' A right-click passes True so the detail results form opens. Other buttons pass False. Each
    ''' press starts its own thread.
    ''' </summary>
    Private Sub buttCall_Show_Closest_MouseDown(sender As Object, e As MouseEventArgs) Handles buttCall_Show_Closest.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            lblTech_ETA_Title.Text = "Tech ETAs"
            Dim Find_Closest_Thread As New Thread(AddressOf Find_Closest_V2__Thread)
            Find_Closest_Thread.Start(True)
        Else
            lblTech_ETA_Title.Text = "Tech ETAs"
            Dim Find_Closest_Thread As New Thread(AddressOf Find_Closest_V2__Thread)
            Find_Closest_Thread.Start(False)
        End If
    End Sub

    Private Sub buttMenuAction_MouseUp(sender As Object, e As MouseEventArgs) Handles buttMenuAction.MouseUp
        IDSS.Callsx.Call_List.menu__Setup(Selected_Call, sender, e.Location)
    End Sub

    ''' <summary>
    ''' Saves both settings stores, then redraws techs. Refresh stays disabled until a setting
    ''' change enables it again.
    ''' </summary>
    Private Sub ButtRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        IDSS.Settingsx.Mgr.Save()
        My.Settings.Save()

        Update_GPS__Draw_Techs()
        buttRefresh.Enabled = False
    End Sub

    Private Sub ButtShutdown_Click(sender As Object, e As EventArgs) Handles buttShutdown.Click
        ' The flag is set before Close so it is already set while the form closes.
        Local_Shutdown = True
        Me.Close()
    End Sub

    Private Sub ButtClose_GPSData_Click(sender As Object, e As EventArgs) Handles buttClose_GPSData.Click
        pGPS_Data.Visible = False
    End Sub

    Private Sub ButtExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        IDSS.Export_PHASEOUT.v2(gxGPS_Points, GPS_Points__Target_Tech_Name & " GPS Entries", "", "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Enlarges and fully shows the history image and label whose Tag matches the row's "DT Short"
    ''' value, and shrinks and fades all others. Only the matching label recentres the map at zoom
    ''' 13.
    ''' </summary>
    Private Sub gxGPS_Points_SelectionChanged(sender As Object, e As EventArgs) Handles gxGPS_Points.SelectionChanged
        If gxGPS_Points.SelectedItems.Count = 0 Then Exit Sub

        Dim Target_Lat As Decimal = gxGPS_Points.SelectedItems(0).GetRow.Cells("Lat").Value
        Dim Target_Lon As Decimal = gxGPS_Points.SelectedItems(0).GetRow.Cells("Lon").Value
        Dim Target_ID As String = gxGPS_Points.SelectedItems(0).GetRow.Cells("DT Short").Value
        buttGPS_DataReset.Enabled = True
        For Each child As System.Windows.UIElement In layerTech_History.Children
            If child.GetType = GetType(System.Windows.Controls.Image) Then
                Dim This_Image As System.Windows.Controls.Image = child

                If This_Image.Tag = Target_ID Then
                    This_Image.Height = 16
                    This_Image.Width = 16
                    This_Image.Opacity = 1

                Else
                    This_Image.Height = 8
                    This_Image.Width = 8
                    This_Image.Opacity = 0.4

                End If
            ElseIf child.GetType = GetType(System.Windows.Controls.Label) Then
                Dim This_Label As System.Windows.Controls.Label = child
                If This_Label.Tag = Target_ID Then
                    This_Label.FontSize = 16
                    This_Label.Margin = New System.Windows.Thickness(0, 0, -88, 0)
                    This_Label.Opacity = 1

                    The_Map.SetView(New Microsoft.Maps.MapControl.WPF.Location(Target_Lat, Target_Lon), 13)
                Else
                    This_Label.FontSize = 10
                    This_Label.Margin = New System.Windows.Thickness(0, 0, -58, 0)
                    This_Label.Opacity = 0.4
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Restores every history marker to its default size at full opacity, undoing the selection
    ''' highlight.
    ''' </summary>
    Private Sub ButtGPS_DataReset_Click(sender As Object, e As EventArgs) Handles buttGPS_DataReset.Click
        buttGPS_DataReset.Enabled = False
        gxGPS_Points.SelectedItems.Clear()
        For Each child As System.Windows.UIElement In layerTech_History.Children
            If child.GetType = GetType(System.Windows.Controls.Image) Then
                Dim This_Image As System.Windows.Controls.Image = child

                This_Image.Height = 8
                This_Image.Width = 8
                This_Image.Opacity = 1
            ElseIf child.GetType = GetType(System.Windows.Controls.Label) Then
                Dim This_Label As System.Windows.Controls.Label = child

                This_Label.FontSize = 10
                This_Label.Margin = New System.Windows.Thickness(0, 0, -58, 0)
                This_Label.Opacity = 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Selected_Map_Mode 0 means road view and 1 means aerial view; AerialMode(True) draws labels
    ''' over the imagery.
    ''' </summary>
    Private Sub ButtMapMode_Click(sender As Object, e As EventArgs) Handles buttMapMode.Click
        If Selected_Map_Mode = 0 Then
            Selected_Map_Mode = 1
            The_Map.Mode = (New Microsoft.Maps.MapControl.WPF.AerialMode(True))
        Else
            Selected_Map_Mode = 0
            The_Map.Mode = (New Microsoft.Maps.MapControl.WPF.RoadMode())
        End If
    End Sub

    Private Sub cbShowZones_CheckedChanged(sender As Object, e As EventArgs) Handles cbShowZones.CheckedChanged

    End Sub

    ''' <summary>
    ''' Shared by the checkbox and the zones button, so the checkbox's Checked and the button's
    ''' colour are both set from Show_Zones.
    ''' </summary>
    Private Sub cbShowZones_Click(sender As Object, e As EventArgs) Handles cbShowZones.Click, buttZones.Click
        Show_Zones = Not Show_Zones
        If Show_Zones Then buttZones.BackColor = Color.GreenYellow Else buttZones.BackColor = Color.WhiteSmoke
        cbShowZones.Checked = Show_Zones
        Refresh_Zone_Polys()

    End Sub

    Private Sub buttPersonnel_Click(sender As Object, e As EventArgs) Handles buttPersonnel.Click
        IDSS.Personnel.Mgr.Open_Personnel()
        IDSS.Personnel.Mgr.Per_Box.Load_This_Person(Selected_Tech.ID, 7)
    End Sub

    Private Sub buttTech_History_Click(sender As Object, e As EventArgs) Handles buttTech_History.Click

    End Sub

    Private Sub buttOptions_Click(sender As Object, e As EventArgs) Handles buttOptions.Click

    End Sub

    Private Sub buttLocation_Click(sender As Object, e As EventArgs) Handles buttLocation.Click
        mnu_Locations(Nothing, Nothing)
    End Sub

    Private Sub buttOptions_MouseUp(sender As Object, e As MouseEventArgs) Handles buttOptions.MouseUp

    End Sub

    Private Sub buttTechs_Click(sender As Object, e As EventArgs) Handles buttTechs.Click
        mnu_Techs_Full(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The toggle only takes effect on the next refresh, so the refresh button is enabled here.
    ''' </summary>
    Private Sub cbAlwaysShowOnlineUsers_Click(sender As Object, e As EventArgs) Handles cbAlwaysShowOnlineUsers.Click
        IDSS.Settingsx.Live_Map.Always_Show_Online_Users = Not IDSS.Settingsx.Live_Map.Always_Show_Online_Users
        cbAlwaysShowOnlineUsers.Checked = IDSS.Settingsx.Live_Map.Always_Show_Online_Users
        buttRefresh.Enabled = True
    End Sub


    Partial Private Class Group_Detail

        Public IDs As String
        Public Locs As String
        Public Loc_IDs As String
        Public ZL As Double
        Public lat As Decimal
        Public lon As Decimal
        Public Title As String


    End Class
End Class

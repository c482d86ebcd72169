' Loads the live map's saved filters and map view, builds the Janus grid layouts, and fills the
' technician, location, group and job displays from filter flags and location lists shared across
' the form's partial class. A GPS timer tick starts a background thread, whose incoming pings are
' merged into GPS_Profiles by the add-or-update routine, and redraws the job layer. A technician's
' history is fetched on a worker thread in repeated service calls, then handed back to the UI
' thread through Invoke to be listed and plotted. The refresh routines read the Filter_* flags and
' Location_Filter__* lists that Load_Settings and Setup_Locations fill in, and they write into
' cells named in Setup_GX, so those set-up routines come first.
Imports System.ServiceModel
Imports System.Web.Script.Serialization
Imports System.IO.Compression
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Text.Encoding
Imports System.Xml
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports Microsoft.Maps
Imports Microsoft.Maps.MapControl
Imports Microsoft.Maps.MapControl.WPF
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Data_Support
Imports WelroTra.PRIRELOR.GPS
Imports WelroTra.PRIRELOR.Data_Support.IDSS_UI
Imports System.Web

Partial Public Class frm_Live_Map
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Controls"
#End Region

    ''' <summary>
    ''' Copies persisted checkbox states into both the controls and the matching Filter_* fields, so
    ''' later refreshes can read the fields without touching the controls.
    ''' </summary>
    Private Sub Load_Settings()
        cbLS_Only_Today.Checked = My.Settings.Live_Map__Jobs__Sch
        Filter_Jobs__Sch = My.Settings.Live_Map__Jobs__Sch

        cbFilter_Locksmith_Jobs.Checked = My.Settings.Live_Map__LS_Jobs
        cbFilter_LS_Techs.Checked = My.Settings.Live_Map__LS_Icons
        cbFilter_Roadside_Jobs.Checked = My.Settings.Live_Map__Tech_Jobs
        cbFilter_Roadside_Techs.Checked = My.Settings.Live_Map__Tech_Icons

        cbFilter_Title_Other.Checked = My.Settings.Live_Map__Filter_Other
        Hide_Offline_Techs = My.Settings.Live_Map__Hide_Offline
        cbHide_Offline.Checked = Hide_Offline_Techs

        Filter_Emp__Other = My.Settings.Live_Map__Filter_Other
        Filter_Jobs__LS = My.Settings.Live_Map__LS_Jobs

        Filter_LS = My.Settings.Live_Map__LS_Icons
        Filter_Jobs__Roadside = My.Settings.Live_Map__Tech_Jobs
        Filter_Techs = My.Settings.Live_Map__Tech_Icons

        Fade_Mins = My.Settings.Live_Map__DT_Fade
        ' For a numeric field, Nothing compares equal to zero, so a stored fade of 0 is replaced
        ' by 30 minutes and saved at once.
        If Fade_Mins = Nothing Then
            My.Settings.Live_Map__DT_Fade = 30
            Fade_Mins = 30
            My.Settings.Save()
        End If
        Me.txtInactivity.Text = Fade_Mins

        ' A zero in the shared settings object is first filled from My.Settings; if that is also
        ' zero, the block below falls back to 1 hour and writes it to both stores.
        If IDSS.Settingsx.Live_Map.Hours_To_Poof_Offline_Users = Nothing Then IDSS.Settingsx.Live_Map.Hours_To_Poof_Offline_Users = My.Settings.Live_Map__DT_Poof
        cbAlwaysShowOnlineUsers.Checked = IDSS.Settingsx.Live_Map.Always_Show_Online_Users
        Hide_Hours = IDSS.Settingsx.Live_Map.Hours_To_Poof_Offline_Users
        If Hide_Hours = Nothing Then
            IDSS.Settingsx.Live_Map.Hours_To_Poof_Offline_Users = 1
            My.Settings.Live_Map__DT_Poof = 1
            Hide_Hours = 1
            IDSS.Settingsx.Mgr.Save()
        End If
        Me.txtHideTech.Text = Hide_Hours

        ' Live movement always starts unchecked, and the prediction setting is forced off, with a
        ' save only when it was actually on.
        Me.cbLive_Movement.Checked = False
        If My.Settings.Live_Map__Prediction = True Then
            My.Settings.Live_Map__Prediction = False
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' The column keys created here are the exact strings the fill routines write to, so renaming a
    ''' column means changing every Cells(...) lookup that uses it.
    ''' </summary>
    Private Sub Setup_GX()

        With gxGPS_Points
            .RootTable = New GridEXTable
            .RootTable.Columns.Add("DT").Caption = "DateTime"
            .RootTable.Columns.Add("Lat")
            .RootTable.Columns.Add("Lon")
            .RootTable.Columns.Add("DT Short").Visible = False
            ' Rows are added in service order, but this descending key shows the newest point
            ' first.
            .RootTable.SortKeys.Add("DT", Janus.Windows.GridEX.SortOrder.Descending)
        End With

        With gxDirect
            .RootTable = New GridEXTable
            With .RootTable.Columns
                .Add("Tech ID").Visible = False
                .Add("Tech")
                .Add("Title")
            End With
            .RootTable.SortKeys.Add("Tech")
        End With

        With gxClosest
            .RootTable = New GridEXTable
            .RootTable.Columns.Add(New GridEXColumn("ETA (mins)"))
            .RootTable.Columns.Add(New GridEXColumn("Tech"))
            .RootTable.Columns.Add(New GridEXColumn("Miles"))
            .RootTable.Columns.Add(New GridEXColumn("Jobs w/o GPS"))
            .RootTable.Columns.Add("Tech ID").Visible = False
            ' The header font takes its family from gxTechs at 8.75 points.
            .RootTable.HeaderFormatStyle.Font = New Font(gxTechs.Font.FontFamily, 8.75F)
        End With

        With gxTechs
            .RootTable = New GridEXTable
            .RootTable.Columns.Add(New GridEXColumn("ID") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("Tech"))
            .RootTable.Columns.Add(New GridEXColumn("TID") With {.Caption = "ID"})
            .RootTable.Columns.Add(New GridEXColumn("DeviceID") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("Location") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("Vehicle"))
            .RootTable.Columns.Add(New GridEXColumn("Status"))
            .RootTable.Columns.Add(New GridEXColumn("Comments"))
            .RootTable.Columns.Add(New GridEXColumn("App Ver"))

            ' Technicians are grouped by the hidden Location column, which Refresh_Techs fills
            ' with the full location name.
            .RootTable.Groups.Add("Location")

            .RootTable.SortKeys.Add("Tech")
            .RootTable.SortKeys.Add("Location")
        End With

        With gxLocations
            .RootTable = New GridEXTable
            .RootTable.Columns.Add(New GridEXColumn("ID") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("Location", ColumnType.Text, EditType.NoEdit))
            .RootTable.Columns.Add(New GridEXColumn("LID") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("LName") With {.Visible = False})
            .RootTable.SortKeys.Add("Location")
        End With

        With gxGroups
            .RootTable = New GridEXTable
            .RootTable.Columns.Add(New GridEXColumn("Data") With {.Visible = False})
            .RootTable.Columns.Add(New GridEXColumn("Title", ColumnType.Text, EditType.NoEdit))
        End With

    End Sub

    Private Sub Load_Groups()
        If String.IsNullOrEmpty(My.Settings.Live_Map__Groups) = False Then

            Dim str As String = My.Settings.Live_Map__Groups
            Dim tmp_Group As Group_Detail

            Dim row As GridEXRow
            While String.IsNullOrEmpty(str) = False
                tmp_Group = New Group_Detail
                tmp_Group.DeCompile(str)
                row = gxGroups.AddItem

                row.BeginEdit()
                row.Cells("Title").Value = tmp_Group.Title
                ' The hidden Data cell keeps the group re-serialised through Compile, while only
                ' its title is shown.
                row.Cells("Data").Value = tmp_Group.Compile
                row.EndEdit()
            End While

            gxGroups.AutoSizeColumns()
        End If

    End Sub

    Private Sub Setup_Locations()
        Dim tmp_Loc As IDSS.Location.Location__Detail
        Dim tmp_Pnt As Single
        Dim tmp_ID_Name As String

        Dim tmp_str As String = My.Settings.Live_Map__Last_Position
        '                           v   Lat ^     v   Lon ^     v Zoom  ^      '*' Splits the Map View from the Filtered Locations
        If String.IsNullOrEmpty(tmp_str) = False Then
            ' After the three '*' fields, the remainder holds pairs separated by '!': a numeric
            ' point value then a location name. For example, "51.5*-0.1*10*3!North!" sets the view
            ' to 51.5, -0.1 at zoom 10, then adds point 3 with name North.
            Dim tmp_lat As Decimal = sDecimal(Cut(tmp_str, "*")) 'Last_Lat
            Dim tmp_Lon As Decimal = sDecimal(Cut(tmp_str, "*")) ' Last_Lon
            Dim tmp_Zoom As Double = sDouble(Cut(tmp_str, "*")) '    Zoom

            The_Map.SetView(New Microsoft.Maps.MapControl.WPF.Location(tmp_lat, tmp_Lon), tmp_Zoom)

            Location_Filter__OIDs.Clear()
            Location_Filter__Names.Clear()
            Location_Filter__LIDs.Clear()

            ' The loop ends only once Cut has emptied tmp_str.
            While String.IsNullOrEmpty(tmp_str) = False
                tmp_Pnt = sSingle(Cut(tmp_str, "!"))
                tmp_ID_Name = Cut(tmp_str, "!")
                tmp_Loc = IDSS.Location.Locations.Get_Location(tmp_ID_Name)
                ' Unknown location names are dropped together with their point value, so the three
                ' filter lists stay aligned index by index.
                If IsNothing(tmp_Loc) = False Then
                    Location_Filter__OIDs.Add(tmp_Pnt)
                    Location_Filter__Names.Add(tmp_ID_Name)
                    Location_Filter__LIDs.Add(tmp_Loc.Loc_ID)
                End If
            End While
        End If

        ' With no saved locations and fewer than four entries in MA_ID_List (zero to three), every
        ' location is checked through the button handler instead of leaving the map empty.
        If (Location_Filter__LIDs.Count = 0) AndAlso (Master_Account.MA_Mgr.MA_ID_List.Count < 4) Then
            Me.buttLoc_Check_All_Click(Nothing, Nothing)
        End If

        ' The grid and zone polygons are rebuilt only after the filter lists are final, since both
        ' read them.
        Refresh_Location_GX()
        gxLocations.AutoSizeColumns()
        Refresh_Zone_Polys()

        Me.cmbTech_Loc_Filter.Sorted = True
    End Sub

    ''' <summary>
    ''' Walks every known location in Loc_List order and lists only those whose Loc_ID is in the
    ''' filter; the ID cell holds Loc_ID and the LID cell holds ID_Num.
    ''' </summary>
    Private Sub Refresh_Location_GX()
        Me.gxLocations.ClearItems()
        For Each Loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If Location_Filter__LIDs.Contains(Loc.Loc_ID) Then
                Dim row As GridEXRow = Me.gxLocations.AddItem
                row.BeginEdit()
                row.Cells("Location").Value = Loc.Loc_Name__Full
                row.Cells("ID").Value = Loc.Loc_ID
                row.Cells("LID").Value = Loc.ID_Num
                row.Cells("LName").Value = Loc.Loc_Name
                row.EndEdit()
            End If
        Next

        Me.gxLocations.AutoSizeColumns()

    End Sub


    ''' <summary>
    ''' Rebuilds the technician grid from the full personnel list, keeping a person only if every
    ''' nested test passes.
    ''' </summary>
    Private Sub Refresh_Techs()
        Me.gxTechs.ClearItems()

        Dim tmp_List As List(Of Personnel.Personnel__Detail)

        tmp_List = Personnel.Mgr.Personnel_List
        For Each p As Personnel.Personnel__Detail In tmp_List
            If String.IsNullOrEmpty(p.ID) = False Then
                If p.Opt_Operations Then
                    ' With Filter_Techs off, roadside titles are dropped; with Filter_LS off,
                    ' locksmith titles are dropped; with Filter_Emp__Other off, only those two
                    ' titles survive. For example, with all three on, a person of any title passes
                    ' these tests.
                    If (Filter_Techs OrElse p.JobTitle <> Personnel.eHub_JobTitles.Roadside) Then
                        If (Filter_LS OrElse p.JobTitle <> Personnel.eHub_JobTitles.Locksmith) Then
                            If (Filter_Emp__Other OrElse ((p.JobTitle = Personnel.eHub_JobTitles.Locksmith) Or (p.JobTitle = Personnel.eHub_JobTitles.Roadside))) Then
                                ' The location test compares Master_Location with the stored point
                                ' values, while the displayed name comes from Master_Location_New.
                                If Location_Filter__OIDs.Contains(p.Master_Location) Then
                                    Dim row As GridEXRow = Me.gxTechs.AddItem
                                    row.BeginEdit()
                                    row.Cells("TID").Value = p.Displayed_ID
                                    row.Cells("ID").Value = p.ID
                                    row.Cells("Tech").Value = p.Display_Name
                                    row.Cells("Location").Value = IDSS.Location.Locations.Get__Name_Full(p.Master_Location_New)
                                    row.Cells("Vehicle").Value = p.Vehicle_Name
                                    row.Cells("DeviceID").Value = p.GPS__Device_ID
                                    ' Status, version and comment stay blank for people without
                                    ' app status.
                                    If IsNothing(p.App_Status) = False Then
                                        row.Cells("Status").Value = p.App_Status.Status
                                        row.Cells("App Ver").Value = p.App_Status.App_Ver
                                        row.Cells("Comments").Value = p.App_Status.Comment
                                    End If
                                    row.EndEdit()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next

        Me.gxTechs.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' Clears the job layer and redraws each active call that has a non-zero Call_ID and whose
    ''' location name is in the filter names.
    ''' </summary>
    Private Sub Refresh_Jobs()
        Try
            layerJob.Children.Clear()
            Dim IDSS_Calls As List(Of Calls.Call__Detail)
            IDSS_Calls = Calls.Mgr.Active_Call__List

            'IDSS Master supports a tablet  app and personnel files as well as jobs files(calls) can
            'be assigned to certain Locations/Branches.
            'As we limit each Login to a list of Locations which they are 
            'allowed to use, we must filter our searches, 
            'by the Locations Applied to that Login.
            'The same applies to GPS Points for Techs / Companies, etc..

            'So having a pointer on each call to its assigned Location
            'allows us to : assume the user can see the call if the call is attached to a Location that
            'we have been assigned in our Master_Account Setup

            For Each ci As IDSS.Calls.Call__Detail In IDSS_Calls
                If ci.Call_ID <> 0 Then
                    If Location_Filter__Names.Contains(ci.Loc) Then
                        ' With the roadside flag off, only locksmith tasks pass; with the
                        ' locksmith flag off, only non-locksmith tasks pass; with both off, no job
                        ' is drawn.
                        If (Filter_Jobs__Roadside OrElse Task_Is_Locksmith(ci.Task)) Then
                            If (Filter_Jobs__LS OrElse (Task_Is_Locksmith(ci.Task) = False)) Then

                                Mapping.Pulsar_Drawing.Draw_Job(layerJob, ci)

                            End If
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            ' The layer was already cleared, so an error part-way leaves only the jobs drawn
            ' before it.
            Loggingx.Logger.Record(ex, "Refresh_Jobs",
                              FILE_TAG,
                              True)
        End Try
    End Sub

    Private Sub Img_Click__Open_Job(sender As System.Windows.Controls.Image, e As System.Windows.Input.MouseButtonEventArgs)
        ' The image's Tag carries the call id; CType raises an error if the Tag cannot be turned
        ' into a Long.
        Open_Job(CType(sender.Tag, Long))

    End Sub



    ''' <summary>
    ''' The GPS update runs on its own thread, while the job redraw runs here on the timer's thread.
    ''' </summary>
    Private Sub tmrGPS_Tick(sender As Object, e As EventArgs)
        Update_GPS__Start()
        Refresh_Jobs()

    End Sub

    Private Sub Update_GPS__Start()
        ' No new thread is started while GPS_Running is true, so ticks that arrive during an
        ' update do not stack up workers.
        If GPS_Running = False Then
            Dim t As System.Threading.Thread = New System.Threading.Thread(AddressOf Update_GPS__Thread)
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' Matches a ping to an existing profile by tech device or vehicle device ID; if none matches,
    ''' it finds the person owning the device and attaches the device to that person's profile or
    ''' creates one.
    ''' </summary>
    Private Sub Update_GPS__Thread__Add_Update_Ping(p As GPS.Device__Detail, isVehicle As Boolean)

        Try
            If p.Device_ID = Nothing Then Exit Sub
            Dim tmp_P2 As Mapping.GPS_Profile
            ' Update Current Position for known Device 
            For Each tmp_P2 In GPS_Profiles
                Try
                    ' The first profile whose device ID matches ends the method at the Exit Sub
                    ' below, whether or not the ping changed it.
                    If ((isVehicle = False) AndAlso (tmp_P2.Tech_Device_ID = p.Device_ID)) OrElse
                        (isVehicle AndAlso (tmp_P2.Vehicle_Device_ID = p.Device_ID)) Then
                        ' A ping is used only when its latitude or longitude differs from the
                        ' current ping and it is not older than it. Repeated or out-of-order pings
                        ' leave the profile unchanged.
                        If tmp_P2.Current_Ping.Lat <> p.Lat OrElse tmp_P2.Current_Ping.Lon <> p.Lon Then
                            If tmp_P2.Current_Ping.GMT_Stamp <= p.GMT_Stamp Then

                                'Assumption---Profiles List is already Sorted via LinQ when Created
                                Dim MoveVal = Mapping.geo.Distance(tmp_P2.Current_Ping.Lat, tmp_P2.Current_Ping.Lon, p.Lat, p.Lon)
                                ' Ping_Avg is the running mean of seconds between accepted pings.
                                ' For example, pings at 0, 30 and 90 seconds give a count of 2, a
                                ' total of 90 and an average of 45.
                                tmp_P2.Ping_Count += 1
                                tmp_P2.Ping_Total += DateDiff(DateInterval.Second, tmp_P2.Current_Ping.GMT_Stamp, p.GMT_Stamp)

                                tmp_P2.Ping_Avg = CInt(tmp_P2.Ping_Total / tmp_P2.Ping_Count)

                                ' Below this distance only the timestamp advances and the stored
                                ' position stays put, yet the ping still counts toward the average
                                ' above.
                                If MoveVal < 0.005 Then 'this is actually a stop as our ping his not changed
                                    tmp_P2.Current_Ping.GMT_Stamp = p.GMT_Stamp
                                    tmp_P2.Stopped = True
                                Else
                                    ' On movement the old current ping becomes the last ping and
                                    ' the incoming object itself becomes Current_Ping.
                                    tmp_P2.Last_Ping.Update(tmp_P2.Current_Ping)
                                    tmp_P2.Current_Position.Lat = tmp_P2.Last_Ping.Lat
                                    tmp_P2.Current_Position.Lon = tmp_P2.Last_Ping.Lon
                                    tmp_P2.Current_Ping = p
                                    tmp_P2.Stopped = False

                                    Dim tmp__Ave_Avg As Integer = tmp_P2.Ping_Avg

                                    ' The adjustments are the lat and lon change per average ping
                                    ' interval. For example, a 0.009 lat change with a 45-second
                                    ' average gives 0.0002. Any zero latitude or a zero average
                                    ' sets both adjustments to 0.
                                    If tmp_P2.Current_Ping.Lat = 0 Or tmp__Ave_Avg = 0 Or tmp_P2.Last_Ping.Lat = 0 Then
                                        tmp_P2.Move_Adj__lat = 0
                                        tmp_P2.Move_Adj__lon = 0
                                    Else
                                        Try
                                            tmp_P2.Move_Adj__lat = Math.Abs((tmp_P2.Current_Ping.Lat - tmp_P2.Last_Ping.Lat) / tmp__Ave_Avg)
                                            tmp_P2.Move_Adj__lon = Math.Abs((tmp_P2.Current_Ping.Lon - tmp_P2.Last_Ping.Lon) / tmp__Ave_Avg)
                                        Catch ex As Exception
                                            tmp_P2.Move_Adj__lat = 0
                                            tmp_P2.Move_Adj__lon = 0
                                        End Try
                                    End If


                                End If
                            End If
                        End If


                        ' This return also skips the new-profile path below for any ping whose
                        ' device is already tracked.
                        Exit Sub
                    End If
                Catch ex As Exception
                    Loggingx.Logger.Record(ex, "Live Map- Update GPS", FILE_TAG, True)
                End Try
            Next

            'IF WE FALL HERE, WE ARE DEALING WITH A NEW PING, NOT ADDED TO OUR TRACKING LIST YET.

            Dim tmp_Per As Personnel.Personnel__Detail

            Try

                'cell
                If isVehicle = False Then
                    ' Cell pings look the person up by phone device ID, vehicle pings by vehicle
                    ' device ID; a ping with no owner is ignored.
                    tmp_Per = Personnel.Mgr.Fetch_Per__By_Device_ID(p.Device_ID)
                Else
                    tmp_Per = Personnel.Mgr.Fetch_Per__By_Veh_Device_ID(p.Device_ID)
                End If

                If IsNothing(tmp_Per) Then Exit Sub
                Dim tmp_P As Mapping.GPS_Profile

                ' A person already tracked through the other device gets this device attached, and
                ' both pings reset to the new position with the job count cleared.
                For Each tmp_P In GPS_Profiles
                    If tmp_P.per_detail.ID = tmp_Per.ID Then
                        If isVehicle Then
                            tmp_P.Vehicle_Device_ID = p.Device_ID
                        Else
                            tmp_P.Tech_Device_ID = p.Device_ID
                        End If

                        tmp_P.Current_Ping.DeCompile(p.Compile)
                        tmp_P.Last_Ping.DeCompile(p.Compile)
                        tmp_P.Job_Count = 0
                        Exit Sub
                    End If
                Next

                ' Reached only when no profile exists for this person; the new profile starts with
                ' both pings at this position.
                tmp_P = New Mapping.GPS_Profile

                If isVehicle Then
                    tmp_P.Vehicle_Device_ID = p.Device_ID
                    tmp_P.per_detail = tmp_Per
                Else
                    tmp_P.Tech_Device_ID = p.Device_ID
                End If

                tmp_P.per_detail = tmp_Per
                tmp_P.Current_Ping.DeCompile(p.Compile)
                tmp_P.Last_Ping.DeCompile(p.Compile)
                tmp_P.Job_Count = 0
                If IsNothing(tmp_P.per_detail) = False Then
                    Dim lastMidnight As New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999)

                End If


                GPS_Profiles.Add(tmp_P)
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Live Map- Update GPS-b", FILE_TAG, True)
            End Try

        Catch ex As Exception
            ' Errors outside the per-profile and lookup handlers are reported in a message box
            ' instead of the log.
            MessageBox.Show("Map Error: " & ex.Message)
        End Try
    End Sub

    Private Sub Open_Job(callid As Long)

    End Sub

    ''' <summary>
    ''' Runs off the UI thread: collects phone and/or vehicle points for the picked day and hands
    ''' the combined text back to the UI through Invoke.
    ''' </summary>
    Private Sub Fetch_History__Thread(iType As Fetch_History__Methods)

        ' The service client is created and opened once, then reused by later fetches.
        If IsNothing(GPS_Connection) Then
            GPS_Connection = New com.cynelix.gps.GPS_FetchIClient
            GPS_Connection.Open()
        End If

        GPS_Points__Target_Tech_Name = Selected_Tech.Display_Name

        ' The phone history is keyed by the tech's device ID, while the vehicle history below uses
        ' the vehicle's AutoNum.
        Dim tmp_Dev_ID As Long = sLong(Selected_Tech.GPS__Device_ID)

        ' The day runs from local midnight to 23:59:59.999 and is sent to the service in UTC.
        Dim SDT As New DateTime(Me.dtpHistory.Value.Year, Me.dtpHistory.Value.Month, Me.dtpHistory.Value.Day, 0, 0, 0, 0)
        Dim SDT_Offset As DateTime = SDT.ToUniversalTime
        Dim EDT_Offset As DateTime = New DateTime(SDT.Year, SDT.Month, SDT.Day, 23, 59, 59, 999).ToUniversalTime
        Dim Historic_Points As String = ""
        Dim tmp_RTN As String = ""
        Try

            Dim tmp_Return As String = "x"
            Dim tCount As Integer = 0


            If iType = Fetch_History__Methods.Both Or iType = Fetch_History__Methods.Cell Then
                ' Each reply's text before the first '*' goes into tmp_Return and the rest is
                ' appended as points; a non-empty first field moves the start time forward and
                ' asks again, and an empty one ends the loop.
                While String.IsNullOrEmpty(tmp_Return) = False
                    tmp_RTN = GPS_Connection.Collect_History(Mapping.Map_Manager.GPS_Code, tmp_Dev_ID, SDT_Offset, EDT_Offset)
                    tmp_Return = Cut(tmp_RTN, "*")
                    'each call we should get this first cut
                    Historic_Points &= tmp_RTN
                    tCount += 1
                    'reset the new SDT to pic back up at where we left off
                    If Not String.IsNullOrEmpty(tmp_Return) Then
                        SDT_Offset = Date_TS.set_SDT(tmp_Return)

                    End If
                    ' The count is checked after each call, so the 21st call throws; the points
                    ' already appended are still shown, because the catch comes before the display
                    ' step.
                    If tCount > 20 Then Throw New Exception("Packets size to big")
                End While
            End If

            If iType = Fetch_History__Methods.Both Or iType = Fetch_History__Methods.Vehicle Then
                Dim tmp As Long
                ' With no vehicle or an empty vehicle device ID, tmp stays 0 and vehicle history
                ' is skipped.
                If (Selected_Vehicle Is Nothing) OrElse (String.IsNullOrEmpty(Selected_Vehicle.GPS_Device_ID)) Then
                    tmp = Nothing
                Else
                    tmp = Selected_Vehicle.AutoNum
                End If
                ' The same paging runs again over a fresh copy of the day's range, because the
                ' phone loop moved SDT_Offset.
                If tmp > 0 Then
                    SDT = New DateTime(Me.dtpHistory.Value.Year, Me.dtpHistory.Value.Month, Me.dtpHistory.Value.Day, 0, 0, 0, 0)
                    SDT_Offset = SDT.ToUniversalTime
                    EDT_Offset = New DateTime(SDT.Year, SDT.Month, SDT.Day, 23, 59, 59, 999).ToUniversalTime

                    tmp_Return = "x"
                    tCount = 0
                    While String.IsNullOrEmpty(tmp_Return) = False
                        tmp_RTN = GPS_Connection.Collect_Vehicle_History(Mapping.Map_Manager.GPS_Code, tmp, SDT_Offset, EDT_Offset)
                        tmp_Return = Cut(tmp_RTN, "*")
                        'each call we should get this first cut
                        Historic_Points &= tmp_RTN
                        tCount += 1
                        'reset the new SDT to pic back up at where we left off
                        If Not String.IsNullOrEmpty(tmp_Return) Then
                            SDT_Offset = Date_TS.set_SDT(tmp_Return)

                        End If
                        If tCount > 20 Then Throw New Exception("Packets size to big")
                    End While
                End If



            End If
        Catch ex As Exception
            ' Both fetches share this handler, so a failure in the phone loop also skips the
            ' vehicle loop.
            Loggingx.Logger.Record(ex, "GPS History", FILE_TAG, False)
        End Try


        ' Both outcomes go through Invoke, so the button is re-enabled and the controls are
        ' touched only on the UI thread.
        If String.IsNullOrEmpty(Historic_Points) Then
            Me.Invoke(New MethodInvoker(AddressOf Fetch_History__No_Data))
        Else
            Me.Invoke(New mod_Local.PassStringDelegate(AddressOf Fetch_History__Show_Data), Historic_Points)
        End If


    End Sub

    Private Sub Fetch_History__No_Data()
        Me.buttTech_History.Enabled = True
        MessageBox.Show("No points found for that date")
    End Sub

    Private Sub Fetch_History__Show_Data(S As String)

        ' Clears the map layer but adds to the grid; each decoded point is listed and plotted
        ' unless it is too close to the last kept point.
        layerTech_History.Children.Clear()
        Dim tmp_Prof As GPS.Device__Detail
        Dim tmp_Prev_Prof As GPS.Device__Detail = Nothing
        Dim First As Boolean = False

        While String.IsNullOrEmpty(S) = False
            tmp_Prof = New GPS.Device__Detail
            tmp_Prof.DeCompile__v2(S)
            ' The first point skips the distance test, since there is no previous point yet.
            If Not First Then
                First = True
            Else
                ' Points within 0.03 of the last plotted point are skipped. The comparison
                ' point stays on the last plotted point, so slow drift made of short steps is
                ' plotted once it adds up. The first point is always kept.
                If Mapping.geo.Distance(tmp_Prev_Prof.Lat, tmp_Prev_Prof.Lon, tmp_Prof.Lat, tmp_Prof.Lon) < 0.03 Then
                    Continue While

                End If

            End If
            Dim row As GridEXRow = gxGPS_Points.AddItem
            row.BeginEdit()
            ' The DT cell shows local time, which the descending sort key orders newest first.
            row.Cells("DT").Value = tmp_Prof.GMT_Stamp.ToLocalTime
            row.Cells("Lat").Value = tmp_Prof.Lat
            row.Cells("Lon").Value = tmp_Prof.Lon
            row.Cells("DT Short").Value = tmp_Prof.GMT_Stamp.ToLongTimeString
            row.EndEdit()
            ' Updated only for kept points, so the distance test always measures from the last
            ' plotted location.
            tmp_Prev_Prof = tmp_Prof
            ' Each marker is labelled with the short local time and given the long time string as
            ' its second text.
            Mapping.Pulsar_Drawing.Draw_History(New Microsoft.Maps.MapControl.WPF.Location(tmp_Prof.Lat, tmp_Prof.Lon), layerTech_History, tmp_Prof.GMT_Stamp.ToLocalTime.ToShortTimeString, tmp_Prof.GMT_Stamp.ToLongTimeString)

        End While

        gxGPS_Points.AutoSizeColumns()

        ' The button is enabled again and the points panel is shown only after every point is
        ' processed.
        Me.buttTech_History.Enabled = True
        pGPS_Data.Visible = True

    End Sub


End Class

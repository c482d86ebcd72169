' Runs the live map panel's side actions: saved location groups, the predicted-movement timer, the
' selected tech's detail panel and photos, the map filter checkboxes, history lookups, and the
' closest-tech search for the selected call. Groups go from the map and location filters into a
' compiled string, which is stored in both the gxGroups grid and My.Settings. Opening a group
' reverses that path. Photo downloads and the closest-tech search run on worker threads and hand
' their results back to the UI thread through Invoke. Each filter checkbox toggles its setting
' first and then copies the setting to the checkbox, the filter field and the redraw.
Imports WelroTra.PRIRELOR

Partial Public Class frm_Live_Map
    Inherits Form


    Private Sub buttApplyLocations_Click(sender As Object, e As EventArgs) Handles buttApplyLocations.Click

        Dim mySetting As String = ""
        ' InputBox returns an empty string on Cancel, so after Trim both Cancel and a blank title
        ' fall into the empty branch and nothing is saved.
        Dim title As String = InputBox("Enter Title for this group" & vbCrLf + vbCrLf +
                                       "Your Selected Locations and Map position will be saved into this group").Trim

        If String.IsNullOrEmpty(title) Then

        Else

            ' Only the map view and Loc_IDs are filled in. IDs and Locs are left empty, so
            ' mnu__Open_Group reads this group through its Loc_IDs branch.
            Dim myGroup As New Group_Detail

            myGroup.lon = The_Map.Center.Longitude
            myGroup.lat = The_Map.Center.Latitude
            myGroup.ZL = The_Map.ZoomLevel
            myGroup.IDs = ""
            myGroup.Locs = ""
            myGroup.Loc_IDs = ""
            ' Each ID is followed by a star, so IDs 12 and 34 become "12*34*".
            For Each locID As Long In Location_Filter__LIDs


                myGroup.Loc_IDs += locID & "*"
            Next
            myGroup.Title = title
            mySetting = myGroup.Compile

            '----------------------------
            'update ui with new group
            '----------------------------
            Dim row As Janus.Windows.GridEX.GridEXRow = gxGroups.AddItem
            row.BeginEdit()

            ' The Data cell keeps the whole compiled string. Selecting and deleting a group both
            ' read it back from this cell.
            row.Cells("Data").Value = mySetting
            row.Cells("Title").Value = title

            row.EndEdit()
            gxGroups.AutoSizeColumns()

            '----------------------------
            'update settings
            '----------------------------

            My.Settings.Live_Map__Groups += mySetting
            ' Live_Map__Groups is the compiled strings of all groups joined end to end, and this
            ' group is appended to it.
            My.Settings.Save()

        End If
    End Sub
    Private Sub gxGroups_SelectionChanged(sender As Object, e As EventArgs) Handles gxGroups.SelectionChanged

    End Sub
    Private Sub gxGroups_MouseUp(sender As Object, e As MouseEventArgs) Handles gxGroups.MouseUp
        ' A nonzero Count converts to True, so the menu appears only when a row is selected.
        If gxGroups.SelectedItems.Count Then
            Dim myContextMenu As New ContextMenu()
            ' The Tag carries the group's compiled string, so mnu__Open_Group does not depend on
            ' the selection when the item is clicked.
            myContextMenu.MenuItems.Add("Select Group", AddressOf mnu__Open_Group).Tag = gxGroups.SelectedItems(0).GetRow.Cells("Data").Value
            myContextMenu.MenuItems.Add("-")
            ' Delete has no Tag; it acts on whatever row is selected at the moment it is clicked.
            myContextMenu.MenuItems.Add("Delete Group", AddressOf mnu__Delete_Group)
            myContextMenu.Show(sender, e.Location)

        End If
    End Sub
    Private Sub mnu__Open_Group(sender As Object, e As EventArgs)
        Dim mySetting As String = sender.Tag

        Dim myGroup As New Group_Detail

        myGroup.DeCompile(mySetting)

        The_Map.SetView(New Microsoft.Maps.MapControl.WPF.Location(myGroup.lat, myGroup.lon), myGroup.ZL)

        ' The three filter lists are emptied together before either branch refills them.
        Location_Filter__OIDs.Clear()
        Location_Filter__Names.Clear()
        Location_Filter__LIDs.Clear()
        ' An empty Loc_IDs means the group keeps its locations in IDs and Locs. The names are
        ' looked up here to rebuild the location IDs, and any name that isn't found adds nothing
        ' to LIDs.
        If String.IsNullOrEmpty(myGroup.Loc_IDs) Then
            For Each strID As String In myGroup.IDs.Split("*")
                Location_Filter__OIDs.Add(sSingle(strID))
            Next
            Location_Filter__Names.AddRange(myGroup.Locs.Split("*"))

            Dim myLoc As IDSS.Location.Location__Detail
            For Each L As String In Location_Filter__Names
                myLoc = IDSS.Location.Locations.Get_Location(L)

                If Not IsNothing(myLoc) Then
                    Location_Filter__LIDs.Add(myLoc.Loc_ID)
                End If
            Next

        Else
            Dim myLocID As Long
            mySetting = myGroup.Loc_IDs
            ' The loop relies on Cut taking the next star-separated piece off mySetting until
            ' nothing is left. An ID of 0 or one that is not found is skipped, so the three lists
            ' grow together.
            Do Until String.IsNullOrEmpty(mySetting)
                myLocID = sLong(Cut(mySetting, "*"))
                If Not myLocID = 0 Then
                    Dim myLoc = IDSS.Location.Locations.Get_Location(myLocID)
                    If Not IsNothing(myLoc) Then
                        Location_Filter__LIDs.Add(myLocID)
                        Location_Filter__Names.Add(myLoc.Loc_Name)
                        Location_Filter__OIDs.Add(myLoc.ID_Num)
                    End If
                End If
            Loop

        End If

        ' The filter lists are rebuilt first, so the refreshes after this line see the group's
        ' locations.
        Refresh_Location_GX()
        Refresh_Location_Changed()
    End Sub
    Private Sub mnu__Delete_Group(sender As Object, e As EventArgs)

        gxGroups.SelectedItems(0).GetRow.Delete()


        Dim mySettings As String = ""

        For Each ROW As Janus.Windows.GridEX.GridEXRow In gxGroups.GetRows
            mySettings &= ROW.Cells("Data").Value

        Next

        My.Settings.Live_Map__Groups = mySettings
        My.Settings.Save()


    End Sub

    Private Sub cbLive_Movement_CheckedChanged(sender As Object, e As EventArgs) Handles cbLive_Movement.CheckedChanged

    End Sub

    Private Sub cbLive_Movement_MouseUp(sender As Object, e As MouseEventArgs) Handles cbLive_Movement.MouseUp

        ' The stored setting is flipped and then copied to the checkbox. The checkbox therefore
        ' always matches the setting, whatever state the click left it in.
        My.Settings.Live_Map__Prediction = Not My.Settings.Live_Map__Prediction
        cbLive_Movement.Checked = My.Settings.Live_Map__Prediction
        My.Settings.Save()

        Prediction_Mode = My.Settings.Live_Map__Prediction

        If Prediction_Mode Then
            tmrMove__Start()
        Else
            tmrMove__Stop()
        End If

    End Sub

    ''' <summary>
    ''' Live movement: every second each moving tech's drawn position steps from its last ping
    ''' toward its current ping by the rate worked out per ping (Move_Adj, degrees per second).
    ''' </summary>
    Private Sub tmrMove__Start()
        ' The timer is created and wired only once. Later starts reuse it, so Tick is never
        ' handled twice.
        If IsNothing(tmrMove) Then
            tmrMove = New Windows.Forms.Timer With {.Interval = 1000}
            AddHandler tmrMove.Tick, AddressOf tmrMove__Tick
        End If
        tmrMove.Start()
    End Sub
    Private Sub tmrMove__Stop()
        If Not IsNothing(tmrMove) Then tmrMove.Stop()
    End Sub
    Private Sub tmrMove__Tick(sender As Object, e As EventArgs)
        If IsNothing(GPS_Profiles) Then Exit Sub
        ' ToArray walks a copy of the list, so the loop is unaffected if profiles are added or
        ' removed while techs are being drawn.
        For Each p As Mapping.GPS_Profile In GPS_Profiles.ToArray
            ' Stopped profiles and profiles not yet set up on the map are left where they are.
            If p.Stopped OrElse Not p.mapIsSetup Then Continue For
            p.Current_Position.Lat = tmrMove__Step(p.Current_Position.Lat, p.Current_Ping.Lat, p.Move_Adj__lat)
            p.Current_Position.Lon = tmrMove__Step(p.Current_Position.Lon, p.Current_Ping.Lon, p.Move_Adj__lon)
            Mapping.Pulsar_Drawing.Move_Tech(layerTechs, p, Prediction_Mode)
        Next
    End Sub
    ''' <summary>
    ''' The value moves one rate step toward the target and snaps to it once the gap is within one
    ''' step. For example, from 40.000 toward 40.010 at rate 0.004 it goes to 40.004, then 40.008,
    ''' and then, with a gap of 0.002, it lands on 40.010.
    ''' </summary>
    Private Function tmrMove__Step(ByVal from_Val As Decimal, ByVal to_Val As Decimal, ByVal rate As Decimal) As Decimal
        If Math.Abs(to_Val - from_Val) <= rate Then Return to_Val
        Return from_Val + If(to_Val > from_Val, rate, -rate)
    End Function

    Private Sub Refresh_Images()

        If IsNothing(Selected_Tech) Then Exit Sub

        ' The picture boxes stay disabled until Refresh_Images__Finished runs on the UI thread.
        pbHead.Enabled = False
        pbVeh.Enabled = False

        ' The flag allows only one download thread at a time. A call made during a download does
        ' not capture new image names.
        If Refresh_Images__Running Then
        Else
            Refresh_Images__Running = True
            ' The names are copied into fields on the UI thread for the worker to read.
            Selected_Head_Image = Selected_Tech.URL_Tech
            Selected_Veh_Image = Selected_Tech.Vehicle_Image

            Dim t As New Threading.Thread(AddressOf Refresh_Images__Thread)
            t.Start()
        End If

    End Sub
    Private Sub Refresh_Images__Thread()

        If IsNothing(Selected_Tech) Then
            Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Refresh_Images__Finished))
            Exit Sub
        End If

        ' A photo is downloaded only when its name differs from the last one fetched, so reopening
        ' the same tech does not download again.
        If Selected_Head_Image = Selected_Head_Image__Last Then

        Else
            Selected_Head_Image__Last = Selected_Head_Image
            ' An empty image name loads a fixed placeholder picture.
            If String.IsNullOrEmpty(Selected_Head_Image) Then
                Refresh_Images__Fetch("https://assets.example/img-open/noimg_head2.png", True)
            Else
                Refresh_Images__Fetch(URL__Images & Selected_Head_Image, True)
            End If
        End If

        If Selected_Veh_Image = Selected_Veh_Image__Last Then

        Else
            Selected_Veh_Image__Last = Selected_Veh_Image

            If String.IsNullOrEmpty(Selected_Veh_Image) Then
                Refresh_Images__Fetch("https://assets.example/img-open/noimg_veh2.png", False)
            Else
                Refresh_Images__Fetch(URL__Images & Selected_Veh_Image, False)
            End If
        End If

        ' Finished runs on the UI thread through Invoke, so it clears the running flag only after
        ' both fetches have returned.
        Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf Refresh_Images__Finished))

    End Sub
    Private Sub Refresh_Images__Fetch(ByVal url As String, ByVal head As Boolean)

        ' A download or decode error leaves serverImage empty, so the picture box is emptied.
        Dim serverImage As Image = Nothing
        Try
            Dim serverresponse As Net.HttpWebRequest = Net.WebRequest.Create(url)
            Dim weatherResponse As Net.HttpWebResponse = serverresponse.GetResponse
            ' The inner Finally closes the response even when the stream cannot be decoded as an
            ' image.
            Try
                serverImage = Image.FromStream(weatherResponse.GetResponseStream)
            Finally
                weatherResponse.Close()
            End Try
        Catch ex As Exception
        End Try
        ' The picture box can only be set on the UI thread. Errors from Invoke, such as when the
        ' form has already closed, are ignored.
        Try
            If head Then
                Me.Invoke(New Refresh_Images__Result(AddressOf Refresh_Images__Head), New Object() {serverImage})
            Else
                Me.Invoke(New Refresh_Images__Result(AddressOf Refresh_Images__Veh), New Object() {serverImage})
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Refresh_Images__Finished()

        Refresh_Images__Running = False

        pbHead.Enabled = True
        pbVeh.Enabled = True

    End Sub
    Public Sub Refresh_Images__Head(ByVal img As Image)
        pbHead.Image = img
    End Sub
    Public Sub Refresh_Images__Veh(ByVal img As Image)
        pbVeh.Image = img
    End Sub

    Private Sub gxTechs_SelectionChanged(sender As Object, e As EventArgs) Handles gxTechs.SelectionChanged

        ' An empty selection leaves the current tech panel as it is.
        If gxTechs.SelectedItems.Count = 0 Then
        Else

            Dim mstrID As String = gxTechs.SelectedItems(0).GetRow.Cells("ID").Value
            Open_Tech(mstrID)

        End If

    End Sub
    Private Sub Open_Tech(ByVal id As String)
        ' If the ID is not found, the current selection is kept unchanged.
        Dim myTech = Personnel.Mgr.Get_Per(id)
        If IsNothing(myTech) Then
        Else
            Selected_Tech = myTech
            Selected_Vehicle = myTech.Vehicle

            ' Clears the pin left by a previous Zoom to Tech before the new tech's panel is shown.
            layerTech_Highlight.Children.Clear()
            Refresh_Tech()
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this only looks up the first GPS profile with a matching device ID and
    ''' returns Nothing if there is none. It does not move the map.
    ''' </summary>
    Private Function Zoom_Map_to_Device(ByVal device_id As String) As Mapping.GPS_Profile

        For Each gp In GPS_Profiles
            If gp.Tech_Device_ID = device_id Then
                Return gp
            End If
        Next

        Return Nothing
    End Function
    Private Sub Refresh_Tech(Optional fromTimer As Boolean = False)

        ' The panel is hidden when there is no tech or the tech has no ID. This covers
        ' buttHide_Click setting Selected_Tech to Nothing.
        If IsNothing(Selected_Tech) Then
            pTech.Visible = False
            Exit Sub
        Else
            If IsNothing(Selected_Tech.ID) Then
                pTech.Visible = False
                Exit Sub
            End If
        End If

        Refresh_Images()
        lblTechTitle.Text = Selected_Tech.Get_Name()
        lblTech_Name.Text = Selected_Tech.Display_Name
        lblTech_ID.Text = Selected_Tech.Displayed_ID
        lblTech_GPS_Active.Text = IIf(Selected_Tech.GPS__Active, "Yes", "No")
        lblTech_DID.Text = IIf(String.IsNullOrEmpty(Selected_Tech.GPS__Device_ID), "Not Set", "ID Set")
        lblTech_WorkCell.Text = Selected_Tech.Contact_Work
        ' The ping labels are blanked first so they don't keep the previous tech's values when no
        ' GPS profile is found below.
        lblTech_Avg_Pings.Text = ""
        lblTech_Last_Ping.Text = ""
        lblTech_Total_Pings.Text = ""
        lblTech__Assigned.Text = ""
        lblTech__Status.Text = Selected_Tech.App_Status.Status
        ' Log Off is enabled for any tech whose status reads exactly "Online", whether or not the
        ' call came from a timer.
        If Selected_Tech.App_Status.Status = "Online" Then
            lblTech__Status.ForeColor = Color.DarkGreen
            If fromTimer Then
            Else
                buttTech__Logoff.Enabled = True
            End If
            buttTech__Logoff.Enabled = True
        Else
            lblTech__Status.ForeColor = Color.DarkRed
            buttTech__Logoff.Enabled = False
        End If

        lblTech__AppVer.Text = Selected_Tech.App_Status.App_Ver
        lblTech__Comments.Text = Selected_Tech.App_Status.Comment

        If String.IsNullOrEmpty(Selected_Tech.GPS__Device_ID) Then
            buttZoom_To_Tech.Enabled = False
            buttTech_History.Enabled = False
        Else
            ' Zoom and history are enabled only when the tech has a device ID and a live GPS
            ' profile matches it.
            Dim myGPS_Profile = Zoom_Map_to_Device(Selected_Tech.GPS__Device_ID)
            If IsNothing(myGPS_Profile) Then
                buttZoom_To_Tech.Enabled = False
                buttTech_History.Enabled = False
            Else
                lblTech_Avg_Pings.Text = myGPS_Profile.Ping_Avg & " sec(s)"
                lblTech_Last_Ping.Text = "~" & myGPS_Profile.Get_Age()
                lblTech__Assigned.Text = myGPS_Profile.Job_Count
                lblTech_Total_Pings.Text = myGPS_Profile.Ping_Count
                buttZoom_To_Tech.Enabled = True
                buttTech_History.Enabled = True
            End If

        End If

        pTech.Visible = True

        Dim myLoc = IDSS.Location.Locations.Get_Location(Selected_Tech.Master_Location_New)

        If IsNothing(myLoc) Then
            buttPersonnel.Visible = False
        Else
            ' The Personnel button is shown only when the tech's master location resolves and the
            ' current user passes the Personnel access check for it.
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel, myLoc) Then
                buttPersonnel.Visible = True
            Else
                buttPersonnel.Visible = False
            End If
        End If

    End Sub
    Private Sub buttZoom_To_Tech_Click(sender As Object, e As EventArgs) Handles buttZoom_To_Tech.Click

        Dim gps = Zoom_Map_to_Device(Selected_Tech.GPS__Device_ID)
        If IsNothing(gps) Then
        Else
            ' Centres the map on the tech's latest ping at zoom 13 and marks it with a single pin.
            ' The highlight layer is cleared first, so older pins don't pile up.
            The_Map.SetView(New Microsoft.Maps.MapControl.WPF.Location(gps.Current_Ping.Lat, gps.Current_Ping.Lon), 13)
            Dim myPin As New Microsoft.Maps.MapControl.WPF.Pushpin
            layerTech_Highlight.Children.Clear()

            layerTech_Highlight.AddChild(myPin, New Microsoft.Maps.MapControl.WPF.Location(gps.Current_Ping.Lat, gps.Current_Ping.Lon))

        End If

    End Sub
    Private Sub buttTech_History_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTech_History.MouseUp

        ' History_Lookup_Start passes this integer to Fetch_History__Thread as its lookup type.
        History_Lookup_Start(2)

    End Sub
    Private Sub buttTech_History_adv_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTech_History_adv.MouseUp

        Dim myContextMenu As New ContextMenu()
        ' Each item's Tag holds a Fetch_History__Methods value, which menu__Pull_Vehicle_GPS
        ' converts into the lookup type.
        myContextMenu.MenuItems.Add("Cell Phone App Data", AddressOf menu__Pull_Vehicle_GPS).Tag = Fetch_History__Methods.TCP_Phone

        ' The vehicle source is shown but disabled when there is no vehicle or the vehicle has no
        ' GPS device ID.
        If IsNothing(Selected_Vehicle) OrElse String.IsNullOrEmpty(Selected_Vehicle.GPS_Device_ID) Then
            myContextMenu.MenuItems.Add("Vehicle App Data").Enabled = False
        Else
            myContextMenu.MenuItems.Add("Vehicle App Data", AddressOf menu__Pull_Vehicle_GPS).Tag = Fetch_History__Methods.TCP_GPS
        End If

        myContextMenu.Show(sender, e.Location)


    End Sub

    Private Sub History_Lookup_Start(ByVal iType As Integer)
        ' The history button stays disabled and the grid is emptied while the worker thread runs.
        buttTech_History.Enabled = False
        gxGPS_Points.ClearItems()

        Dim t As New Threading.Thread(AddressOf Fetch_History__Thread)
        ' The type is passed as the thread's start parameter, so the worker does not read it from
        ' shared state.
        t.Start(iType)
    End Sub
    Private Sub menu__Pull_Vehicle_GPS(sender As Object, e As EventArgs)
        History_Lookup_Start(sInt(sender.Tag))
    End Sub

    Private Sub buttClear_Click(sender As Object, e As EventArgs) Handles buttClear.Click

        layerTech_Highlight.Children.Clear()
        layerTech_History.Children.Clear()
        pGPS_Data.Visible = False

    End Sub
    Private Sub cbFilter_Roadside_Task_MouseDown(sender As Object, e As MouseEventArgs) Handles cbFilter_Roadside_Techs.MouseDown

        ' Like the other filter checkboxes below, this flips the setting on MouseDown and then
        ' pushes the new value to the checkbox, the filter field and the redraw.
        My.Settings.Live_Map__Tech_Icons = Not My.Settings.Live_Map__Tech_Icons
        Filter_Techs = My.Settings.Live_Map__Tech_Icons

            cbFilter_Roadside_Techs.Checked = My.Settings.Live_Map__Tech_Icons
            My.Settings.Save()
            Refresh_Techs()
            Update_GPS__Draw_Techs()

        Refresh_Filter_Highlight()
    End Sub

    Private Sub Refresh_Filter_Highlight()

        ' The Options button turns orange whenever any of these five filters is off, and is
        ' WhiteSmoke when all five are on.
        If cbFilter_Roadside_Techs.Checked = True And
                cbFilter_Roadside_Jobs.Checked = True And
                cbFilter_LS_Techs.Checked = True And
                cbFilter_Locksmith_Jobs.Checked = True And
                cbFilter_Title_Other.Checked = True Then
            buttOptions.BackColor = Color.WhiteSmoke
        Else

            buttOptions.BackColor = Color.Orange
        End If

    End Sub

    Private Sub cbFilter_Roadside_Jobs_MouseDown(sender As Object, e As MouseEventArgs) Handles cbFilter_Roadside_Jobs.MouseDown

        My.Settings.Live_Map__Tech_Jobs = Not My.Settings.Live_Map__Tech_Jobs
        cbFilter_Roadside_Jobs.Checked = My.Settings.Live_Map__Tech_Jobs
        Filter_Jobs__Roadside = My.Settings.Live_Map__Tech_Jobs
        My.Settings.Save()


        ' Only job pins depend on this filter, so the techs are not redrawn.
        Refresh_Jobs()

        Refresh_Filter_Highlight()
    End Sub

    Private Sub cbFilter_LS_Task_MouseDown(sender As Object, e As MouseEventArgs) Handles cbFilter_LS_Techs.MouseDown

        My.Settings.Live_Map__LS_Icons = Not My.Settings.Live_Map__LS_Icons


            cbFilter_LS_Techs.Checked = My.Settings.Live_Map__LS_Icons
            My.Settings.Save()
            Filter_LS = My.Settings.Live_Map__LS_Icons
            Refresh_Techs()
            Update_GPS__Draw_Techs()

        Refresh_Filter_Highlight()
    End Sub

    Private Sub cbFilter_Locksmith_Jobs_MouseDown(sender As Object, e As MouseEventArgs) Handles cbFilter_Locksmith_Jobs.MouseDown

        My.Settings.Live_Map__LS_Jobs = Not My.Settings.Live_Map__LS_Jobs
        cbFilter_Locksmith_Jobs.Checked = My.Settings.Live_Map__LS_Jobs

        My.Settings.Save()

        Filter_Jobs__LS = My.Settings.Live_Map__LS_Jobs


        Refresh_Jobs()

        Refresh_Filter_Highlight()


    End Sub

    Private Sub cbFilter_Title_Other_MouseDown(sender As Object, e As MouseEventArgs) Handles cbFilter_Title_Other.MouseDown

        My.Settings.Live_Map__Filter_Other = Not My.Settings.Live_Map__Filter_Other
        cbFilter_Title_Other.Checked = My.Settings.Live_Map__Filter_Other

        My.Settings.Save()

        Filter_Emp__Other = My.Settings.Live_Map__Filter_Other


        Refresh_Techs()

        Update_GPS__Draw_Techs()
        Refresh_Filter_Highlight()
    End Sub

    Private Sub cbLS_Only_Today_CheckedChanged(sender As Object, e As EventArgs) Handles cbLS_Only_Today.CheckedChanged

    End Sub
    Private Sub cbLS_Only_Today_MouseDown(sender As Object, e As MouseEventArgs) Handles cbLS_Only_Today.MouseDown

        My.Settings.Live_Map__Jobs__Sch = Not My.Settings.Live_Map__Jobs__Sch

        cbLS_Only_Today.Checked = My.Settings.Live_Map__Jobs__Sch

        ' This filter affects only job pins, so only the jobs are refreshed.
        Filter_Jobs__Sch = My.Settings.Live_Map__Jobs__Sch

        My.Settings.Save()
        Refresh_Jobs()


    End Sub

    Private Sub buttHide_Click(sender As Object, e As EventArgs) Handles buttHide.Click
        pTech.Visible = False
        ' Clearing Selected_Tech makes later Refresh_Tech calls hide the panel straight away.
        Selected_Tech = Nothing
    End Sub

    Private Sub buttCall_Open_job_Click(sender As Object, e As EventArgs) Handles buttCall_Open_job.Click

        If IsNothing(Selected_Call) Then

        Else

            WCF_Engine.Send_Data__Phaseout(97001, My_Settings.MeMe.ID, Selected_Call.Call_UID.ToString, Selected_Call.Call_ID, 0, Selected_Call.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)

            'Open Full Screen 157
            Dim parsed As New Call_old__Detail
            parsed.DeCompile_3(Selected_Call.Compile_5)

            Dim Call_Screen As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Existing_Call__Active_Form, parsed, "", "", 157, "", "", "Standard", "", "", False, "", False, 0)
            Call_Screen.Visible = True

        End If

    End Sub

    Private Sub buttCall_Close_Click(sender As Object, e As EventArgs) Handles buttCall_Close.Click
        pCallDetails.Visible = False
        ' Clearing Selected_Call makes the early check in buttCall_Open_job_Click skip opening a
        ' call.
        Selected_Call = Nothing
    End Sub

    Private Sub buttCall_Show_Closest_Click(sender As Object, e As EventArgs) Handles buttCall_Show_Closest.Click

    End Sub

    Private Sub Find_Closest__Thread(ByVal run_detail As Boolean)
        Dim Origin As New Mapping.pointGPS
        Origin.Lat = Selected_Call.GPS_Lat
        Origin.Lon = Selected_Call.GPS_Lon

        ' Techs whose current ping is farther from the call than this value, in
        ' Mapping.geo.Distance's units, are left out.
        Dim distance As Integer = 50
        Dim clistClose As New List(Of Closest__Detail)
        Dim myClose As Closest__Detail
        Dim myDistance As Decimal
        ' exp_date is the last moment of today, 23:59:59.999, and is used to drop jobs scheduled
        ' after today.
        Dim exp_date = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999)
        Dim ptsCalls As New List(Of Mapping.pointGPS)
        Dim ping_limit As Date = Now.AddHours(-1)

        For Each gp In GPS_Profiles
            ' A profile counts only if its latest ping, in local time, is both from today and
            ' within the last hour.
            If Is_Today(gp.Current_Ping.GMT_Stamp.ToLocalTime) Then
                If gp.Current_Ping.GMT_Stamp.ToLocalTime >= ping_limit Then

                    myDistance = Mapping.geo.Distance(Origin.Lat, Origin.Lon, gp.Current_Ping.Lat, gp.Current_Ping.Lon)

                    If myDistance <= distance Then
                        myClose = New Closest__Detail
                        myClose.Profile = gp
                        myClose.Distance_Rough = myDistance
                        myClose.Job_Time__Seconds = 0
                        If gp.Job_Count > 0 Then
                            ptsCalls.Clear()
                            For Each cur_Call In Calls.Mgr.Active_Call__List
                                If cur_Call.Call_ID = 0 Then
                                Else
                                    ' Only active calls sent directly to this tech add to the
                                    ' route and workload. Calls with Call_ID 0 are skipped.
                                    If cur_Call.Tech_Direct = gp.per_detail.ID Then

                                        If Task_Is_Locksmith(cur_Call.Task) Then
                                            If cur_Call.Scheduled_Date > exp_date Then Continue For
                                        End If

                                        If Not IsNothing(cur_Call.Schedule_Detail) Then
                                            If cur_Call.Schedule_Detail.Scheduled_Date > exp_date Then Continue For
                                            ' Scheduled calls after today or more than an hour
                                            ' from now are left out, so only near-term work adds
                                            ' to the tech's time.
                                            If cur_Call.Schedule_Detail.Scheduled_Date.ToLocalTime > Now.AddHours(1) Then Continue For
                                        End If


                                        ' A call at the same latitude as the origin is left out of
                                        ' both the route and the time total.
                                        If cur_Call.GPS_Lat = Origin.Lat Then
                                        Else
                                            ' A call with latitude 0 cannot be placed on the
                                            ' route. It is counted as unmapped, but its estimated
                                            ' time still counts.
                                            If cur_Call.GPS_Lat = 0 Then
                                                myClose.Jobs_Not_Mapped += 1
                                            Else
                                                ptsCalls.Add(New Mapping.pointGPS(cur_Call.GPS_Lat, cur_Call.GPS_Lon))
                                            End If
                                            Dim est_time = Calls.Mgr.Find_Closest__Job_Time(cur_Call.Task)
                                            If cur_Call.Status = Pulsar_Call_Screen.Call_Status.On_Site Then
                                                Dim secs = CDec(DateDiff(DateInterval.Second, cur_Call.StatusDate.Arrived, Now))
                                                If secs < 0 Then secs = 0
                                                myClose.Atrail.Add(cur_Call.Address & " est job time: " & fix_mins(est_time - secs))
                                            Else
                                                myClose.Atrail.Add(cur_Call.Address & " est job time: " & fix_mins(est_time))
                                            End If
                                            myClose.Job_Time__Seconds += est_time
                                        End If
                                    End If
                                End If
                            Next

                            If ptsCalls.Count > 1 Then
                                ' With two or more stops, the points are reordered by
                                ' Find_Closest__Sort relative to the tech's ping before the route
                                ' is requested.
                                ptsCalls = Find_Closest__Sort(ptsCalls, New Mapping.pointGPS(gp.Current_Ping.Lat, gp.Current_Ping.Lon))
                            End If
                            myClose.Route = Mapping.Bing.get_Routes(New Mapping.pointGPS(gp.Current_Ping.Lat, gp.Current_Ping.Lon), Origin, ptsCalls.ToArray)
                        Else
                            myClose.Route = Mapping.Bing.get_Routes(New Mapping.pointGPS(gp.Current_Ping.Lat, gp.Current_Ping.Lon), Origin, Nothing)
                        End If
                        ' A failed route lookup is also counted as unmapped, so the result still
                        ' lists the tech.
                        If IsNothing(myClose.Route) Then
                            myClose.Jobs_Not_Mapped += 1
                        End If
                        clistClose.Add(myClose)

                    End If
                End If
            End If
        Next

        ' The finished list goes to Find_Closest__Finished on the UI thread through Invoke.
        Me.Invoke(New Find_Closest__Finished_Delegate(AddressOf Find_Closest__Finished), clistClose)

    End Sub

End Class

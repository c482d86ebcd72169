' Fetches live GPS pings for staff and vehicle devices, draws them on a layered WPF map hosted in
' a WinForms form, and handles the side panel, location filter and form lifecycle around it.
' Update_GPS__Thread pulls device records in batches from the GPS service and recounts each
' profile's active jobs. It then invokes Update_GPS__Draw_Techs on the UI thread, which decides
' per profile whether to hide it, show a disconnect marker or advance its trail dots. The location
' filter lives in three parallel lists (OIDs, Names, LIDs) that must stay index-aligned, because
' the closing handler and the grid handler read them by shared index. Closing only hides the form
' unless a shutdown is in progress, and ReStart resumes the timers and refreshes.
Imports System.ComponentModel
Imports System.Web
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Forms.Integration
Imports System.Windows.Input
Imports Microsoft.Maps.MapControl.WPF
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX
Imports System.Xml.XPath

Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.GPS
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Customers
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Employees
Imports WelroTra.PRIRELOR.Loggingx

Partial Public Class frm_Live_Map
    Inherits System.Windows.Forms.Form

#Region "GPS Stuff"

    ''' <summary>
    ''' Fetches every device batch, updates each profile's job count, then draws. GPS_Running stays
    ''' True until the end, including the synchronous Invoke, so it covers the drawing pass as well
    ''' as the fetch.
    ''' </summary>
    Private Sub Update_GPS__Thread()
        GPS_Running = True

        Dim GPS_String As String = ""
        Try
            ' The connection is opened only when none exists. Cleanup sets it back to Nothing, so
            ' the next run after a shutdown reconnects here.
            If IsNothing(GPS_Connection) Then
                GPS_Connection = New com.cynelix.gps.GPS_FetchIClient
                GPS_Connection.Open()
            End If
            ' Tech_Device_IDs holds lists of at most 100 IDs (see Setup_Device_IDs__Add), so each
            ' request asks for one batch.
            For Each Set_of_Techs In Tech_Device_IDs
                GPS_String = GPS_Connection.Collect_Points_Lots(Map_Manager.GPS_Code, Set_of_Techs.ToArray())
                Do Until String.IsNullOrEmpty(GPS_String)
                    Dim GPS_Hit As New Device__Detail : GPS_Hit.DeCompile__v2(GPS_String)
                    Update_GPS__Thread__Add_Update_Ping(GPS_Hit, False)
                Loop
            Next
            ' Vehicle batches go through the same path; the True flag marks the hit as coming from
            ' a vehicle device.
            For Each Set_of_Vehicles In Vehicle_Device_IDs
                GPS_String = GPS_Connection.Collect_Veh_Points_Lots(Map_Manager.GPS_Code, Set_of_Vehicles.ToArray())
                Do Until String.IsNullOrEmpty(GPS_String)
                    Dim GPS_Hit As New Device__Detail : GPS_Hit.DeCompile__v2(GPS_String)
                    Update_GPS__Thread__Add_Update_Ping(GPS_Hit, True)
                Loop
            Next

            ' Update job counts

            Dim Current_Active_Jobs As List(Of Call__Detail) = Mgr.Active_Call__List
            ' The loops iterate a snapshot copy of GPS_Profiles, so additions to the shared list
            ' during the loop do not disturb the enumeration.
            Dim Techs_GPS_Profiles As List(Of GPS_Profile) = New List(Of GPS_Profile)
            ' The cutoff is the last millisecond of today in local time, converted to UTC for
            ' comparison with Scheduled_Date.
            Dim Techs_Jobs_End As Date = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 999) : Dim End_of_Today = Techs_Jobs_End.ToUniversalTime
            Techs_GPS_Profiles.AddRange(GPS_Profiles.ToArray)
            For Each GPS_Profile In Techs_GPS_Profiles
                If Not IsNothing(GPS_Profile.per_detail) Then
                    GPS_Profile.Job_Count = 0
                    For Each Active_Call In Current_Active_Jobs
                        If Active_Call.Tech_Direct = GPS_Profile.per_detail.ID Then
                            ' Non-locksmith tasks always count. Locksmith tasks count only when
                            ' scheduled by the end of today, so a locksmith job booked for
                            ' tomorrow leaves Job_Count unchanged.
                            If Not Task_Is_Locksmith(Active_Call.Task) OrElse Active_Call.Scheduled_Date <= End_of_Today Then
                                GPS_Profile.Job_Count += 1
                            End If ' Is_Locksmith
                        End If
                    Next
                End If
            Next
            ' Drawing touches WPF map elements, so it is marshalled to the form's thread. Invoke
            ' waits for it to finish before GPS_Running is cleared.
            Me.Invoke(New Update_GPS__Draw_TechsDel(AddressOf Update_GPS__Draw_Techs))
        Catch ex As Exception
            Logger.Record(ex, "Update_GPS__Thread", FILE_TAG, True)
        End Try

        ' This runs after the catch too, so a failed fetch does not leave the flag set.
        GPS_Running = False
    End Sub

    ''' <summary>
    ''' Removes every map element of one profile and resets its flags, so a later draw pass rebuilds
    ''' the icon from scratch via mapIsSetup.
    ''' </summary>
    Private Sub Update_GPS__Draw_Techs__Hide(ByRef p As GPS_Profile)
        Try
            ' Stopped is set on every call, even when the profile has nothing drawn.
            p.Stopped = True
            If Not IsNothing(p.mapTechImg) Then
                p.mapIsSetup = False
                layerTechs.Children.Remove(p.mapTechImg)
                layerTechs.Children.Remove(p.mapTechName)
                layerTechs.Children.Remove(p.mapCount)
                p.mapTechImg = Nothing
                p.mapTechName = Nothing
                p.mapCount = Nothing
            End If
            If p.map_Disconnect_Placed Then
                layerTechs.Children.Remove(p.map_Disconnect_Img)
                layerTechs.Children.Remove(p.map_Disconnect_Label)
                p.map_Disconnect_Img = Nothing
                p.map_Disconnect_Label = Nothing
                p.map_Disconnect_Placed = False
            End If
            ' Last_Batch and Last_Batch_Imgs are parallel lists of the same length, so both lose
            ' their first entry together until the trail is empty.
            If p.Last_Batch_Imgs.Count > 0 Then
                Do Until p.Last_Batch_Imgs.Count = 0
                    layerDots.Children.Remove(p.Last_Batch_Imgs(0))
                    p.Last_Batch.RemoveAt(0) : p.Last_Batch_Imgs.RemoveAt(0)
                Loop
            End If
        Catch ex As Exception
            Logger.Record(ex, "Update_GPS__Draw_Techs__Hide", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws every profile from its latest ping. Drawing_In_Progress makes a call that arrives
    ''' while a pass is running return at once instead of nesting, for example an Enter key press
    ''' during a GPS redraw.
    ''' </summary>
    Private Sub Update_GPS__Draw_Techs()
        If Not Drawing_In_Progress Then
            Drawing_In_Progress = True
            Try

                ' Both cutoffs are in UTC to match GMT_Stamp. With Hide_Hours = 2 and Fade_Mins =
                ' 15, a ping older than 120 minutes hides the profile and one between 15 and 120
                ' minutes old gets a disconnect marker.
                Dim Hide_Time As Date = (Now.AddMinutes(60 * (-Hide_Hours))).ToUniversalTime
                Dim Fade_Time As Date = (Now.AddMinutes(-Fade_Mins)).ToUniversalTime

                ' layerTest is emptied on every pass and is not filled anywhere in this code.
                layerTest.Children.Clear()

                ' The loop iterates a snapshot copy of GPS_Profiles, the same way the job count
                ' does, so changes to the shared list cannot break it.
                Dim Techs_GPS_Profiles As List(Of GPS_Profile) = New List(Of GPS_Profile)
                Techs_GPS_Profiles.AddRange(GPS_Profiles.ToArray)
                For Each GPS_Profile In Techs_GPS_Profiles
                    If Not IsNothing(GPS_Profile.per_detail) Then
                        ' Online users can be exempted from the age-based hide, but not from the
                        ' filter branches below.
                        Dim Always_Show_Online_User As Boolean = False
                        If Settingsx.Live_Map.Always_Show_Online_Users AndAlso GPS_Profile.per_detail.App_Status.Status = "Online" Then
                            Always_Show_Online_User = True
                        Else
                            Always_Show_Online_User = False
                        End If

                        ' The filters are tried in order and the first match hides the profile:
                        ' offline status, location filter, title code 20, title code 21, then
                        ' every other title code.
                        If Hide_Offline_Techs AndAlso GPS_Profile.per_detail.App_Status.Status <> "Online" Then
                            Update_GPS__Draw_Techs__Hide(GPS_Profile)
                        ElseIf Not Location_Filter__OIDs.Contains(GPS_Profile.per_detail.Master_Location) Then ' Make sure Lob Filter is selected
                            Update_GPS__Draw_Techs__Hide(GPS_Profile)
                        ElseIf Not Filter_Techs AndAlso GPS_Profile.per_detail.JobTitle = 20 Then ' Techs only filter
                            Update_GPS__Draw_Techs__Hide(GPS_Profile)
                        ElseIf Not Filter_LS AndAlso GPS_Profile.per_detail.JobTitle = 21 Then ' Locksmith filter
                            Update_GPS__Draw_Techs__Hide(GPS_Profile)
                        ElseIf Not Filter_Emp__Other AndAlso (Not GPS_Profile.per_detail.JobTitle = 21) And (Not (GPS_Profile.per_detail.JobTitle = 20)) Then ' Other employees filter
                            Update_GPS__Draw_Techs__Hide(GPS_Profile)
                        Else
                            ' Icon, name and count elements are created once per profile. Each
                            ' carries the profile in Tag so the shared mouse handlers can find it.
                            ' After a hide, mapIsSetup is False and the next visible pass
                            ' recreates them.
                            If Not GPS_Profile.mapIsSetup Then
                                Dim TechLocation As New Microsoft.Maps.MapControl.WPF.Location(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon)
                                Pulsar_Drawing.Draw_Tech(TechLocation, layerTechs, GPS_Profile, 1)
                                If Not IsNothing(GPS_Profile.per_detail) Then
                                    ' Only the main icon reacts to MouseEnter, which opens the
                                    ' overlap selector. The name and count labels only open the
                                    ' tech.
                                    GPS_Profile.mapTechImg.Tag = GPS_Profile : AddHandler GPS_Profile.mapTechImg.MouseDown, AddressOf tech_icon__Mouse_Up : AddHandler GPS_Profile.mapTechImg.MouseEnter, AddressOf tech_icon__Mouse_Enter
                                    GPS_Profile.mapTechName.Tag = GPS_Profile : AddHandler GPS_Profile.mapTechName.MouseDown, AddressOf tech_icon__Mouse_Up
                                    GPS_Profile.mapCount.Tag = GPS_Profile : AddHandler GPS_Profile.mapCount.MouseDown, AddressOf tech_icon__Mouse_Up
                                End If
                                GPS_Profile.mapIsSetup = True
                            End If
                            ' The hide check runs after setup, so a profile can get fresh elements
                            ' and lose them again in the same pass.
                            If GPS_Profile.Current_Ping.GMT_Stamp < Hide_Time AndAlso Not Always_Show_Online_User Then
                                Update_GPS__Draw_Techs__Hide(GPS_Profile)
                            ElseIf GPS_Profile.Current_Ping.GMT_Stamp < Fade_Time Then
                                If Not GPS_Profile.map_Disconnect_Placed Then
                                    Pulsar_Drawing.Draw_Tech__Disconnects(New Microsoft.Maps.MapControl.WPF.Location(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon), layerTechs, GPS_Profile.map_Disconnect_Img, GPS_Profile.map_Disconnect_Label)
                                    GPS_Profile.map_Disconnect_Label.Content = GPS_Profile.Get_Age
                                    AddHandler GPS_Profile.map_Disconnect_Label.MouseDown, AddressOf tech_icon__Mouse_Up : AddHandler GPS_Profile.map_Disconnect_Img.MouseDown, AddressOf tech_icon__Mouse_Up
                                    GPS_Profile.map_Disconnect_Label.Tag = GPS_Profile : GPS_Profile.map_Disconnect_Img.Tag = GPS_Profile
                                    GPS_Profile.map_Disconnect_Placed = True
                                Else
                                    GPS_Profile.map_Disconnect_Label.Content = GPS_Profile.Get_Age
                                End If
                            Else
                                ' A recent ping records a trail dot and removes any disconnect
                                ' marker left from a stale period.
                                Update_GPS__Draw_Techs__Dots(GPS_Profile)
                                If GPS_Profile.map_Disconnect_Placed Then
                                    layerTechs.Children.Remove(GPS_Profile.map_Disconnect_Img)
                                    layerTechs.Children.Remove(GPS_Profile.map_Disconnect_Label)
                                    GPS_Profile.map_Disconnect_Img = Nothing
                                    GPS_Profile.map_Disconnect_Label = Nothing
                                    GPS_Profile.map_Disconnect_Placed = False
                                End If
                            End If
                            ' Update_Location is only set by the dots step when the latitude
                            ' or longitude changed, so an icon moves only after a new position.
                            If GPS_Profile.Update_Location Then
                                GPS_Profile.Update_Location = False
                                Pulsar_Drawing.Move_Tech(layerTechs, GPS_Profile, Prediction_Mode)
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                Logger.Record(ex, "Update_GPS__Draw_Techs", FILE_TAG, True)
            End Try
            ' This runs after the catch, so the tech list is refreshed and the guard cleared even
            ' when a profile throws. An exception still ends the pass for all remaining profiles.
            Refresh_Tech(True)
            Drawing_In_Progress = False
        End If
    End Sub

    ''' <summary>
    ''' Hovering a tech icon lists the other visible techs close to it and hands them to an
    ''' Overlap_Selector animation.
    ''' </summary>
    Private Sub tech_icon__Mouse_Enter(sender As Object, e As MouseEventArgs)
        Dim sel_GPS_Profile As GPS_Profile = sender.Tag
        If Not Users_In_Animation.Contains(sel_GPS_Profile.per_detail.ID) AndAlso sel_GPS_Profile.mapIsSetup AndAlso sel_GPS_Profile.mapTechImg.Opacity <> 0 Then
            Dim Overlapping_Techs As List(Of GPS_Profile) = New List(Of GPS_Profile)
            ' The initial 0.01 is always replaced: 0.5 below zoom level 14 and 0.05 from 14 up, so
            ' more techs count as overlapping when zoomed out.
            Dim Distance_Allowed As Decimal = 0.01
            If The_Map.ZoomLevel < 14 Then
                Distance_Allowed = 0.5
            Else
                Distance_Allowed = 0.05
            End If
            ' Candidates must be set up, visible (opacity not zero), not the hovered user, and not
            ' already in an animation.
            For Each GPS_Profile In GPS_Profiles
                If GPS_Profile.mapIsSetup AndAlso GPS_Profile.mapTechImg.Opacity <> 0 AndAlso GPS_Profile.per_detail.ID <> sel_GPS_Profile.per_detail.ID AndAlso Not Users_In_Animation.Contains(GPS_Profile.per_detail.ID) AndAlso geo.Distance(GPS_Profile.Current_Ping.Lat, GPS_Profile.Current_Ping.Lon, sel_GPS_Profile.Current_Ping.Lat, sel_GPS_Profile.Current_Ping.Lon) <= Distance_Allowed Then
                    Overlapping_Techs.Add(GPS_Profile)
                End If
            Next
            ' Adding the found users to Users_In_Animation keeps them out of further selectors
            ' until Overlap_Selector__Finished removes them. The hovered user is not added.
            If Overlapping_Techs.Count > 0 Then
                For Each Overlapped_User In Overlapping_Techs
                    Users_In_Animation.Add(Overlapped_User.per_detail.ID)
                Next
                Dim Overlapping_Tech_Selector As New Overlap_Selector
                Overlapping_Tech_Selector.Setup(Overlapping_Techs, layerTechs, The_Map.ZoomLevel)
                AddHandler Overlapping_Tech_Selector.tech_icon__Mouse_Up, AddressOf tech_icon__Mouse_Up
                AddHandler Overlapping_Tech_Selector.Finished, AddressOf Overlap_Selector__Finished
                Overlapping_Tech_Selector.Start()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Releases the animated users so hovering can pick them up again.
    ''' </summary>
    Private Sub Overlap_Selector__Finished(overlapped_Users As List(Of GPS_Profile))
        For Each Overlapped_User In overlapped_Users
            Users_In_Animation.Remove(Overlapped_User.per_detail.ID)
        Next
    End Sub
    ''' <summary>
    ''' Shared click handler for every tech element; the profile comes from the element's Tag.
    ''' </summary>
    Private Sub tech_icon__Mouse_Up(sender As Object, e As MouseButtonEventArgs)
        Dim sel_GPS_Profile As GPS_Profile = sender.Tag
        Open_Tech(sel_GPS_Profile.per_detail.ID)
    End Sub
    ''' <summary>
    ''' Records the previous ping as a trail dot and flags the profile for an icon move.
    ''' </summary>
    Private Sub Update_GPS__Draw_Techs__Dots(ByRef p As GPS_Profile)
        ' Latitude is compared with Nothing, which for a number means zero. A previous latitude of
        ' exactly 0 therefore counts as no previous ping. A change in latitude or longitude
        ' counts as a move.
        If (p.Current_Ping.Lat <> p.Last_Ping.Lat Or p.Current_Ping.Lon <> p.Last_Ping.Lon) And p.Last_Ping.Lat <> Nothing Then
            p.Update_Location = True
            ' The trail keeps at most 4 dots. When a fifth position arrives, the oldest dot and
            ' its point are dropped before the new one is added.
            If p.Last_Batch.Count = 4 Then
                p.Last_Batch.RemoveAt(0)
                layerDots.Children.Remove(p.Last_Batch_Imgs(0))
                p.Last_Batch_Imgs.RemoveAt(0)
            End If
            ' The dot marks Last_Ping, the position being left, not Current_Ping.
            p.Last_Batch.Add(p.Last_Ping)
            p.Last_Batch_Imgs.Add(Pulsar_Drawing.Draw_Tech__Draw_Dots(New Microsoft.Maps.MapControl.WPF.Location(p.Last_Ping.Lat, p.Last_Ping.Lon), layerDots))
        End If
    End Sub

#End Region

#Region "Map Buttons"

    ''' <summary>
    ''' Stops both timers whenever the form closes, including the hide-instead-of-close path in
    ''' FormClosing.
    ''' </summary>
    Private Sub frm_Live_Map_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        tmrGPS.Stop()
        tmrMove__Stop()
    End Sub
    ''' <summary>
    ''' Zoom buttons keep the level within 1 to 20.
    ''' </summary>
    Private Sub buttZoomIn_Click(sender As Object, e As EventArgs) Handles buttZoomIn.Click
        If The_Map.ZoomLevel < 20 Then
            The_Map.ZoomLevel += 1
        End If
    End Sub

    Private Sub buttZoomOut_Click(sender As Object, e As EventArgs) Handles buttZoomOut.Click
        If The_Map.ZoomLevel > 1 Then
            The_Map.ZoomLevel -= 1
        End If
    End Sub

    ''' <summary>
    ''' Each menu entry toggles: choosing the panel already shown collapses the side area, otherwise
    ''' it shows that panel at a fixed splitter width.
    ''' </summary>
    Private Sub mnu_Settings(sender As Object, e As EventArgs)
        If pSettings.Visible Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.SplitterDistance = 223
            pLocation.Visible = False
            pTechs.Visible = False
            pSettings.Visible = True
        End If
    End Sub
    Private Sub mnu_Techs(sender As Object, e As EventArgs)
        ' The splitter width tells the narrow tech view (243) from the full one (660). Choosing
        ' Techs while the full view is open switches to narrow instead of collapsing.
        If pTechs.Visible And SplitContainer1.SplitterDistance = 243 Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.SplitterDistance = 243
            pLocation.Visible = False
            pTechs.Visible = True
            pSettings.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the tech list before changing the layout, even when the choice ends up collapsing
    ''' the panel.
    ''' </summary>
    Private Sub mnu_Techs_Full(sender As Object, e As EventArgs)
        Refresh_Techs()
        If pTechs.Visible And SplitContainer1.SplitterDistance = 660 Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.SplitterDistance = 660
            pLocation.Visible = False
            pTechs.Visible = True
            pSettings.Visible = False
        End If
    End Sub
    Private Sub mnu_Locations(sender As Object, e As EventArgs)
        If pLocation.Visible Then
            SplitContainer1.Panel1Collapsed = True
        Else
            SplitContainer1.Panel1Collapsed = False
            SplitContainer1.SplitterDistance = 243
            pLocation.Visible = True
            pTechs.Visible = False
            pSettings.Visible = False
        End If
    End Sub
    Private Sub mnu_Hide(sender As Object, e As EventArgs)
        SplitContainer1.Panel1Collapsed = True
    End Sub
    ''' <summary>
    ''' The context menu is built fresh on every press, so the group entries always match the
    ''' current rows of gxGroups.
    ''' </summary>
    Private Sub buttOptions_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles buttOptions.MouseDown
        Dim mnu_Options = New System.Windows.Forms.ContextMenu()

        mnu_Options.MenuItems.Add("Locations", AddressOf Me.mnu_Locations)
        mnu_Options.MenuItems.Add("Techs", AddressOf Me.mnu_Techs)
        mnu_Options.MenuItems.Add("Techs - Full", AddressOf Me.mnu_Techs_Full)
        mnu_Options.MenuItems.Add("Settings", AddressOf Me.mnu_Settings)
        mnu_Options.MenuItems.Add("-")
        ' When the panel is already collapsed, the hide entry is still listed but disabled.
        If Not SplitContainer1.Panel1Collapsed Then
            mnu_Options.MenuItems.Add("Hide Side Panel", AddressOf Me.mnu_Hide)
        Else
            mnu_Options.MenuItems.Add("Hide Side Panel").Enabled = False
        End If
        mnu_Options.MenuItems.Add("-")

        ' Each group entry stores the row's Data value in Tag for mnu__Open_Group.
        For Each Group_Item As Janus.Windows.GridEX.GridEXRow In gxGroups.GetRows
            Dim mnu_Jump_to_Group As System.Windows.Forms.MenuItem = mnu_Options.MenuItems.Add(Group_Item.Cells("Title").Value, AddressOf Me.mnu__Open_Group) : mnu_Jump_to_Group.Tag = Group_Item.Cells("Data").Value
        Next

        mnu_Options.Show(sender, e.Location)
    End Sub

#End Region

#Region "Techs"

    Private Sub buttRefreshTechs_Click(sender As Object, e As EventArgs) Handles buttRefreshTechs.Click
        Refresh_Techs()
    End Sub
    Private Sub cmbTech_Loc_Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTech_Loc_Filter.SelectedIndexChanged
        Refresh_Techs()
    End Sub
#End Region

#Region "Location"

    Private Sub gxLocations_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocations.FormattingRow
    End Sub
    Private Sub gxLocations_SelectionChanged(sender As Object, e As EventArgs) Handles gxLocations.SelectionChanged
    End Sub
    ''' <summary>
    ''' Replaces the whole filter with the dialog's choice. IDs that Locations.Get_Location cannot
    ''' resolve are skipped, so all three lists stay aligned.
    ''' </summary>
    Private Sub buttManage_Click(sender As Object, e As EventArgs) Handles buttManage.Click
        Dim Select_LMan As New frm_Location_Selection(Location_Filter__LIDs, 4)
        If Select_LMan.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' All three filter lists are cleared together so their indexes keep matching.
            Location_Filter__OIDs.Clear()
            Location_Filter__Names.Clear()
            Location_Filter__LIDs.Clear()
            For Each Location As Long In Select_LMan.Selected_Locations
                Dim New_Location As Location__Detail = Locations.Get_Location(Location)
                If Not IsNothing(New_Location) Then
                    Location_Filter__OIDs.Add(New_Location.ID_Num)
                    Location_Filter__Names.Add(New_Location.Loc_Name)
                    Location_Filter__LIDs.Add(New_Location.Loc_ID)
                End If
            Next
            Refresh_Location_GX()
            Refresh_Location_Changed()
        End If
    End Sub
    Private Sub gxLocations_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxLocations.MouseUp
    End Sub
    Private Sub buttLoc_Uncheck_All_Click(sender As Object, e As EventArgs) Handles buttLoc_Uncheck_All.Click
        Location_Filter__OIDs.Clear()
        Location_Filter__Names.Clear()
        Location_Filter__LIDs.Clear()
        Refresh_Location_GX()
        Refresh_Location_Changed()
    End Sub
    ''' <summary>
    ''' Order of steps after a filter change: tech list, jobs, tech markers (which hide techs
    ''' outside the filter), then zone outlines.
    ''' </summary>
    Private Sub Refresh_Location_Changed()
        Refresh_Techs()
        Refresh_Jobs()
        Update_GPS__Draw_Techs()
        Refresh_Zone_Polys()
    End Sub
    ''' <summary>
    ''' Both zone layers are emptied first, so turning Show_Zones off or removing a location clears
    ''' its outlines.
    ''' </summary>
    Private Sub Refresh_Zone_Polys()
        layerZones.Children.Clear()
        layerZoneTitles.Children.Clear()
        For Each Location As Location__Detail In Locations.Loc_List
            If Location_Filter__OIDs.Contains(Location.ID_Num) AndAlso Show_Zones Then
                Dim Zone_Map As Zone_Map__Detail = Map_Manager.Get_Detailv2(Location.Loc_ID)
                If Not IsNothing(Zone_Map) Then
                    Zone_Map.draw_Zones(layerZones, layerZoneTitles)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills the filter with every known location, in Locations.Loc_List order.
    ''' </summary>
    Private Sub buttLoc_Check_All_Click(sender As Object, e As EventArgs) Handles buttLoc_Check_All.Click
        Location_Filter__OIDs.Clear()
        Location_Filter__Names.Clear()
        Location_Filter__LIDs.Clear()
        For Each Location As Location__Detail In Locations.Loc_List
            Location_Filter__OIDs.Add(Location.ID_Num)
            Location_Filter__Names.Add(Location.Loc_Name)
            Location_Filter__LIDs.Add(Location.Loc_ID)
        Next
        Refresh_Location_GX()
        Refresh_Location_Changed()
    End Sub

    Private Sub gxLocations_UpdatingRecord(sender As Object, e As CancelEventArgs) Handles gxLocations.UpdatingRecord
    End Sub
    Private Sub gxLocations_CellUpdated(sender As Object, e As ColumnActionEventArgs) Handles gxLocations.CellUpdated
    End Sub
    Private Sub gxLocations_RowCheckStateChanged(sender As Object, e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxLocations.RowCheckStateChanged
    End Sub
    ''' <summary>
    ''' Handles a checkbox edit on the selected row by updating only the filter lists; the map is
    ''' not redrawn here. The row's "LID" cell is matched against ID_Num values.
    ''' </summary>
    Private Sub gxLocations_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxLocations.CellValueChanged
        Dim sel_GridEX_Row = gxLocations.SelectedItems(0).GetRow
        ' Unchecking removes the entry at the same index from all three lists. A value not in the
        ' filter gives -1, and nothing is removed.
        If sel_GridEX_Row.Cells("Selected").Value = False Then
            Dim Filter_Index As Integer = Location_Filter__OIDs.IndexOf(sel_GridEX_Row.Cells("LID").Value)
            If Filter_Index >= 0 Then
                Location_Filter__OIDs.RemoveAt(Filter_Index)
                Location_Filter__Names.RemoveAt(Filter_Index)
                Location_Filter__LIDs.RemoveAt(Filter_Index)
            End If
        Else
            ' Checking adds the first location whose ID_Num matches, taking the name from the grid
            ' row.
            For Each Loc As Location__Detail In Locations.Loc_List
                If Loc.ID_Num = sel_GridEX_Row.Cells("LID").Value Then
                    Location_Filter__OIDs.Add(Loc.ID_Num)
                    Location_Filter__Names.Add(sel_GridEX_Row.Cells("LName").Value)
                    Location_Filter__LIDs.Add(Loc.Loc_ID)
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Sub gxLocations_CellEdited(sender As Object, e As ColumnActionEventArgs) Handles gxLocations.CellEdited
    End Sub


#End Region

#Region "Other Options"

    ''' <summary>
    ''' The Focused check limits saving to typing by the user, so text set from code does not write
    ''' settings. Entering 1.5 keeps 1.5 in Hide_Hours, while My.Settings stores CInt(1.5), which is
    ''' 2.
    ''' </summary>
    Private Sub txtHideTech_TextChanged(sender As Object, e As EventArgs) Handles txtHideTech.TextChanged
        If txtHideTech.Focused Then
            Hide_Hours = sDecimal(txtHideTech.Text.Trim) : My.Settings.Live_Map__DT_Poof = CInt(Hide_Hours) : Settingsx.Live_Map.Hours_To_Poof_Offline_Users = Hide_Hours : buttRefresh.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same focus rule for the fade time; a non-numeric entry goes through sInt before being
    ''' stored.
    ''' </summary>
    Private Sub txtInactivity_TextChanged(sender As Object, e As EventArgs) Handles txtInactivity.TextChanged
        If txtInactivity.Focused Then
            Fade_Mins = sInt(txtInactivity.Text.Trim) : My.Settings.Live_Map__DT_Fade = Fade_Mins : buttRefresh.Enabled = True
        End If
    End Sub
    Private Sub txtHideTech_Leave(sender As Object, e As EventArgs) Handles txtHideTech.Leave
    End Sub
    Private Sub txtInactivity_Leave(sender As Object, e As EventArgs) Handles txtInactivity.Leave
    End Sub
    ''' <summary>
    ''' Enter in either box applies the new times at once by redrawing the markers.
    ''' </summary>
    Private Sub txtHideTech_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtHideTech.KeyDown, txtInactivity.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Update_GPS__Draw_Techs()
        End If
    End Sub

#End Region

#Region "Form Open/Close"

    ''' <summary>
    ''' Builds the map layers and state, loads settings, filter and device lists, wires events and
    ''' timers, then starts via ReStart. Any failure is logged and loading stops at that point.
    ''' </summary>
    Private Sub frm_Live_Map_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The image folder is set only when still empty, so a path already set elsewhere is
            ' kept.
            If String.IsNullOrEmpty(Pulsar_Drawing.Image_Folder) Then Pulsar_Drawing.Image_Folder = IDSS.Paths.Install & "images\"
            Toast = New IDSS.Toaster(lblToast)

            MapUserControl1.Map.CredentialsProvider = New ApplicationIdCredentialsProvider("YOUR_BING_MAPS_KEY")
            The_Map = MapUserControl1.Map
            ' Layers draw in the order they are added: zones at the bottom, then jobs, trails and
            ' techs, with the highlight pin on top.
            layerZones = New MapLayer() : layerZoneTitles = New MapLayer() : layerJob = New MapLayer()
            layerTech_History = New MapLayer() : layerDots = New MapLayer() : layerTechs = New MapLayer()
            layerTech_Highlight = New MapLayer() : layerTest = New MapLayer()
            ' Adding in this order fixes the stacking, because a later map child draws above an
            ' earlier one.
            For Each lyr As MapLayer In {layerZones, layerZoneTitles, layerJob, layerTech_History, layerDots, layerTechs, layerTech_Highlight, layerTest}
                The_Map.Children.Add(lyr)
            Next

            ' GPS_Profiles must exist before the setup calls and before ReStart starts the GPS
            ' timer.
            GPS_Profiles = New List(Of GPS_Profile)
            Setup_GX()
            Load_Settings()
            Load_Groups()
            Setup_Locations()
            Setup_Device_IDs()
            Refresh_Filter_Highlight()

            AddHandler Pulsar_Drawing.Job__Right_Clicked, AddressOf Call__Right_Clicked
            AddHandler Pulsar_Drawing.Job_Opened, AddressOf Call_Opened
            AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

            ' tmrWait1 gives the server a moment after a direct/release/status action before the
            ' jobs are redrawn.
            tmrWait1 = New Windows.Forms.Timer With {.Interval = 3000}
            AddHandler tmrWait1.Tick, AddressOf tmrWait1__Tick
            ' The GPS timer fires every 60000 ms, so positions refresh about once a minute.
            tmrGPS = New Windows.Forms.Timer With {.Interval = 60000}
            AddHandler tmrGPS.Tick, AddressOf tmrGPS_Tick
            ' ReStart calls tmrGPS.Start, so it has to come after the timer is created.
            ReStart()
        Catch ex As Exception
            Logger.Record(ex, "Load", FILE_TAG, True)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the device ID sets the GPS thread asks for: cell devices from GPS__Device_ID and
    ''' vehicle devices from the tech's GPS-active vehicle, at most 100 IDs per request.
    ''' </summary>
    Private Sub Setup_Device_IDs()
        ' Rebuilds both batch lists from the current personnel list; a device ID of 0 means none
        ' and is skipped.
        Tech_Device_IDs.Clear()
        Vehicle_Device_IDs.Clear()
        For Each p As Personnel.Personnel__Detail In Personnel.Mgr.Personnel_List
            If p.GPS__Device_ID <> 0 Then Setup_Device_IDs__Add(Tech_Device_IDs, p.GPS__Device_ID)
            Dim Veh_ID As Long = p.get_Vehicle_GPS_Active_ID
            If Veh_ID <> 0 Then Setup_Device_IDs__Add(Vehicle_Device_IDs, Veh_ID)
        Next
    End Sub
    ''' <summary>
    ''' Appends to the last batch and opens a new one once it holds 100 IDs. For example, 250 IDs
    ''' end up as batches of 100, 100 and 50.
    ''' </summary>
    Private Sub Setup_Device_IDs__Add(ByRef Sets As List(Of List(Of Long)), ByVal id As Long)
        If Sets.Count = 0 OrElse Sets(Sets.Count - 1).Count >= 100 Then Sets.Add(New List(Of Long))
        Sets(Sets.Count - 1).Add(id)
    End Sub
    ''' <summary>
    ''' One-shot: the timer stops itself, then the jobs and the open call panel are refreshed.
    ''' </summary>
    Private Sub tmrWait1__Tick(sender As Object, e As EventArgs)
        tmrWait1.Stop()
        Refresh_Jobs()
        ' The call is fetched again by UID so the panel shows the server's updated copy, not the
        ' stale Selected_Call object.
        If Not IsNothing(Selected_Call) AndAlso pCallDetails.Visible Then
            Dim c As Call__Detail = Mgr.Get__Call(Selected_Call.Call_UID)
            If Not IsNothing(c) Then Call_Opened(c)
        End If
    End Sub
    ''' <summary>
    ''' A job clicked on the map (Pulsar_Drawing.Job_Opened) is shown in the call panel.
    ''' </summary>
    Private Sub Call_Opened(ByVal c As Call__Detail)
        Selected_Call = c
        lblCall_Name.Text = c.Cus_Name
        lblCall_Callback.Text = c.Phone_CallBack
        lblCall_Task.Text = c.Task
        lblCall_Zone.Text = c.Selected_Zone
        Dim Tech As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(c.Tech_Direct)
        lblCall_Tech.Text = If(IsNothing(Tech), "", Tech.Get_Name)
        txtCall_Notes.Text = c.Extra_Notes
        pCallDetails.Visible = True
        pCallDetails.BringToFront()
    End Sub
    ''' <summary>
    ''' A right-click on a job opens the board's call menu at the mouse.
    ''' </summary>
    Private Sub Call__Right_Clicked(ByVal c As Call__Detail)
        Selected_Call = c
        IDSS.Callsx.Call_List.menu__Setup(c, ElementHost1, ElementHost1.PointToClient(System.Windows.Forms.Cursor.Position))
    End Sub
    ''' <summary>
    ''' Tech log on/off and status pushes refresh the tech list.
    ''' </summary>
    Private Sub Connection__New_Data(ByVal e As WCF_Engine.New_Data__Details)
        Select Case e.header
            Case Sync.Header_Types.Personnel_Status__Logon, Sync.Header_Types.Personnel_Status__Update, Sync.Header_Types.Personnel_Status__Logoff
                ' The event can arrive off the UI thread, so the refresh is queued with
                ' BeginInvoke. It is skipped while the form is hidden or has no handle.
                If Me.IsHandleCreated AndAlso Me.Visible Then Me.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Refresh_Techs))
        End Select
    End Sub
    ''' <summary>
    ''' Shutdown button: stops the timers and closes the GPS connection before the window goes.
    ''' </summary>
    Private Sub Cleanup()
        ' The timers are checked for Nothing, since Cleanup can run when loading failed before
        ' they were created.
        If Not IsNothing(tmrGPS) Then tmrGPS.Stop()
        If Not IsNothing(tmrWait1) Then tmrWait1.Stop()
        tmrMove__Stop()
        ' Errors while closing the GPS connection are ignored so the shutdown can go on.
        Try
            If Not IsNothing(GPS_Connection) Then GPS_Connection.Close()
        Catch ex As Exception
        End Try
        ' Clearing the field makes a later Update_GPS__Thread open a new connection.
        GPS_Connection = Nothing
    End Sub

    ''' <summary>
    ''' Always saves the map view and filter. It fully closes only on an application or local
    ''' shutdown; otherwise it hides the form and cancels the close.
    ''' </summary>
    Private Sub frm_Live_Map_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Map_Position As String = ""
        With My.Settings
            ' Format: latitude*longitude*zoom* followed by id!name! per filtered location. Centre
            ' 40.1, -75.2 at zoom 10 with location 3 named North gives "40.1*-75.2*10*3!North!".
            Map_Position = The_Map.Center.Latitude & "*" & The_Map.Center.Longitude & "*" & The_Map.ZoomLevel.ToString & "*"
            ' Reads Names by the same index as OIDs, which depends on the two lists staying
            ' aligned.
            For Location As Integer = 0 To Location_Filter__OIDs.Count - 1
                Map_Position &= Location_Filter__OIDs(Location).ToString & "!" & Location_Filter__Names(Location) & "!"
            Next
            .Live_Map__Last_Position = Map_Position
            .Save()
        End With
        ' Only a real close detaches the shared event handlers and clears Core.Live_Map; a hidden
        ' form keeps receiving events.
        If Core.Shutdown Or Local_Shutdown Then
            If Local_Shutdown Then Cleanup()
            RemoveHandler Pulsar_Drawing.Job__Right_Clicked, AddressOf Call__Right_Clicked : RemoveHandler Pulsar_Drawing.Job_Opened, AddressOf Call_Opened : RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
            Core.Live_Map = Nothing
        Else
            ' The GPS timer is paused while the form is hidden, and ReStart starts it again.
            tmrGPS.Stop() ' Pause On Current Step
            Me.Visible = False
            e.Cancel = True ' Hide
        End If
    End Sub
    ''' <summary>
    ''' Resumes a hidden or new map: clears the running flag, starts the GPS timer and refreshes
    ''' techs, positions and jobs.
    ''' </summary>
    Public Sub ReStart()
        ' Clears GPS_Running, the flag Update_GPS__Thread holds for the length of its run.
        GPS_Running = False
        tmrGPS.Start() : Refresh_Techs() : Update_GPS__Start() : Refresh_Jobs()
    End Sub

#End Region

#Region "UI - Groups"
    Private Sub gxGroups_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxGroups.FormattingRow
    End Sub
#End Region

End Class

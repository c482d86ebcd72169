''' <summary>
''' A reusable lookup window that drives the embedded map control and reports each result back to
''' its owner as events tagged with Source_ID. A caller loads the zones and starts a geocode with
''' Search_Map, either with a newer-format zone map (Selected_Map) or with the older per-location
''' map (Selected_Old_Map), or places a known point with Point_Map. When the control pins a
''' position, the pin handler stores it in Pinned_Point and runs Refresh_Selected. Refresh_Selected
''' resolves that point to a zone, checking Selected_Map before Selected_Old_Map, then updates the
''' header and notes and raises the matching zone or failure event. The Yes and No buttons then let
''' the user confirm or reject the pinned point. Closing only hides the form, so these fields
''' persist between lookups.
''' </summary>
Public Class frm_Map_Lookup

#Region "Control Declorations"
    Private Const FILE_TAG As String = "frm_Map_Lookup"
    ''' <summary>
    ''' Passed back unchanged as the Source_ID argument of every GPS_Locate and Zone_Selected event,
    ''' so the owner can tell which request a result belongs to.
    ''' </summary>
    Public Source_ID As Long = 0                            'assigned prior to creating a display
    Public Selected_Map As PRIRELOR.Mapping.Zone_Map__Detail = Nothing
    Private Pinned_Point As PRIRELOR.Mapping.PointD = Nothing    'Coordinates of the pin
    Private Selected_Old_Map As PRIRELOR.Mapping.Map_Manager__Detail = Nothing
#End Region

#Region "Control Events"
    Private Sub frm_Map_Lookup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling and hiding keeps this instance and its map state alive, so the owner can show
        ' it again with another Search_Map or Point_Map call.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub frm_Map_Lookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.pulsar40_2
        ' Selection_List_Required is also handled by ucMap_Selection_List_Required through
        ' Handles, so one such event both raises Alert_PADD and raises
        ' GPS_Locate__Multiple_Options.
        AddHandler ucMap.Mapped_Pinned, AddressOf ucMap__Mapped_Pinned
        AddHandler ucMap.Mapped_Errored, AddressOf ucMap__Map_Errored
        AddHandler ucMap.Mapped_Failed, AddressOf ucMap__Map_Failed
        AddHandler ucMap.Selection_List_Required, AddressOf ucMap__Selection_List_Required
    End Sub

    Private Sub ucMap__Selection_List_Required()
        RaiseEvent Alert_PADD("Multi Choice List Required")
    End Sub

    Private Sub ucMap__Map_Failed()
        RaiseEvent Alert_PADD("Map Failed")
    End Sub

    Private Sub ucMap__Map_Errored(Section As String, ex As Exception)
        RaiseEvent Alert_PADD(Section & " Error: " & ex.Message)
    End Sub

    Private Sub ucMap__Mapped_Pinned(title As String, position As PRIRELOR.Mapping.PointD)
        ' "Digital Provided" is the title buttShowDigitalPosition uses, so showing the digital
        ' position never replaces the remembered last lookup.
        If (title <> "Digital Provided") Then
            ' The stored GPS is replaced only when the title changes. If a second pin has the same
            ' title but a new position, the first position is kept.
            If (Last_Title <> title) Then
                buttShowMyLastLookup.Enabled = True
                Last_Looked_GPS = New PRIRELOR.Mapping.pointGPS(position.Lat, position.Lon)
                Last_Title = title
            End If
        End If

        Pinned_Point = position                                 'set this early because Refresh_Selected uses this
        buttCus_Location__Yes.Enabled = True
        buttCus_Location__No.Enabled = True
        ' Invoke runs Refresh_Selected on the form's thread and waits for it to finish, so the
        ' header and zone events come before the mileage box is cleared and before the
        ' auto-clicked event is raised.
        Me.Invoke(New MethodInvoker(AddressOf Refresh_Selected))    'used to locate and set the header
        txtMileage.Text = ""
        RaiseEvent GPS_Locate__Success_AutoClicked(position, Source_ID)                 'checks Map_Lookup for whether or not to save
    End Sub

    Private Sub Refresh_Selected()
        buttGet_Mileage.Enabled = True
        ' A newer-format map takes precedence: Search_Map with a map and Point_Map leave
        ' Selected_Old_Map as it was, but this branch returns before it is consulted.
        If Not IsNothing(Selected_Map) Then                     'This means the pinned_point has to be in a zone of list or it will alert to select a new zone but not save

            '->"checks the cache. If already converted once to the newest version, won't reconvert."
            PRIRELOR.Mapping.Map_Manager.check_Version(Selected_Map)

            Enable_New(True)

            ' A null zone means the pin lies outside every zone of this map. For the newer format
            ' this raises Found_But_Not_In_Zone, while the older format raises Could_Not_Locate.
            Dim z As PRIRELOR.Mapping.Zone__Detail = Selected_Map.get_Zone(Pinned_Point)
            If IsNothing(z) Then
                Refresh_Selected__Zone_Not_Found()
                RaiseEvent GPS_Locate__Found_But_Not_In_Zone(Source_ID)                 'Now needs to be inserted
            Else
                lblTitle.Text = z.Zone_Name
                lblTitle.BackColor = z.get_Color_Brighter
                txtZone_Notes.Text = z.Message_To_Dispatch
                buttCus_Location__Yes.Enabled = True
                buttCus_Location__No.Enabled = True

                ' Only the newer-format path reports a found zone to the owner; the older path
                ' below updates the display but raises no event on success.
                RaiseEvent Zone_Selected(z, Source_ID)
            End If
            Return
        End If

        '->this is old version
        If Not IsNothing(Selected_Old_Map) Then
            ' Enable_New(False) also turns off buttGet_Mileage, which was enabled at the top of
            ' this method. With no map at all it stays enabled, but its click returns at once
            ' because Selected_Map is Nothing.
            Enable_New(False)                        'Digitals (this one) don't get enabled
            Dim z As PRIRELOR.Mapping.Zone__Detail = Selected_Old_Map.get_Zone(Pinned_Point)
            If IsNothing(z) Then
                Refresh_Selected__Zone_Not_Found()
                RaiseEvent GPS_Locate__Could_Not_Locate(Source_ID)
            Else
                lblTitle.Text = z.Zone_Name
                lblTitle.BackColor = z.get_Color_Brighter
                txtZone_Notes.Text = ""
                buttCus_Location__Yes.Enabled = True
                buttCus_Location__No.Enabled = True
            End If
            Return
        End If

        Refresh_Selected__Zone_Not_Found()
        RaiseEvent GPS_Locate__Could_Not_Locate(Source_ID)
    End Sub

    ''' <summary>
    ''' Resets the header and notes, and disables Yes and No so an unzoned point cannot be confirmed
    ''' from this state.
    ''' </summary>
    Private Sub Refresh_Selected__Zone_Not_Found()
        lblTitle.Text = "No Zone Selected"
        lblTitle.BackColor = Color.WhiteSmoke
        txtZone_Notes.Text = ""
        buttCus_Location__Yes.Enabled = False
        buttCus_Location__No.Enabled = False
    End Sub

    Private Sub Refresh_Selected__Zone_Found(z As PRIRELOR.Mapping.Zone__Detail)
    End Sub

    Private Sub buttHide_Click(sender As Object, e As EventArgs) Handles buttHide.Click
        Me.Visible = False
    End Sub

    Public Sub Search_Map(xLoc As PRIRELOR.Location.Location__Detail, address As String, city As String, zip As String, state As String, _source_id As Long, DigitalGPS As PRIRELOR.Mapping.pointGPS)
        Try
            Digital_GPS = DigitalGPS
            ' Either coordinate being zero disables the button. For example, (0, 45) is treated as
            ' having no digital position.
            If Digital_GPS.Lat = 0 Or Digital_GPS.Lon = 0 Then
                buttShowDigitalPosition.Enabled = False
            Else
                buttShowDigitalPosition.Enabled = True
            End If

            ' The older map for this location is the only source in this overload. Get_Detail may
            ' return Nothing, which leaves Refresh_Selected with neither map, so a pin then raises
            ' Could_Not_Locate.
            Selected_Map = Nothing
            Source_ID = _source_id
            Selected_Old_Map = PRIRELOR.Mapping.Map_Manager.Get_Detail(xLoc.Loc_ID)                      'returns nothing if none found
            If Not IsNothing(Selected_Old_Map) Then
                ucMap.Create_Zones(Selected_Old_Map.Zones, Selected_Old_Map.Zone_Header, xLoc, False)
            End If
            Enable_New(False)
            ucMap.Search_This(address, city, zip, state, xLoc.Country)

        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "Search Map", FILE_TAG, False)
        End Try
    End Sub

    Public Sub Search_Map(xLoc As PRIRELOR.Location.Location__Detail, address As String, city As String, zip As String, state As String, _source_id As Long, SelectedMap As PRIRELOR.Mapping.Zone_Map__Detail, DigitalGPS As PRIRELOR.Mapping.pointGPS)
        Try
            Digital_GPS = DigitalGPS
            If Digital_GPS.Lat = 0 Or Digital_GPS.Lon = 0 Then
                buttShowDigitalPosition.Enabled = False
            Else
                buttShowDigitalPosition.Enabled = True
            End If

            Selected_Map = SelectedMap
            Source_ID = _source_id
            Enable_New(True)

            ucMap.Create_Zones(SelectedMap, xLoc, False)                                  'New map stuff
            ucMap.Search_This(address, city, zip, state, xLoc.Country)

        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "Search Map", FILE_TAG, False)
        End Try

    End Sub

    Public Sub Point_Map(xLoc As PRIRELOR.Location.Location__Detail, Title As String, lat As Decimal, lon As Decimal, _source_id As Long, SelectedMap As PRIRELOR.Mapping.Zone_Map__Detail)
        Try
            Selected_Map = SelectedMap
            Source_ID = _source_id
            Enable_New(True)
            ucMap.Create_Zones(SelectedMap, xLoc, False)
            ucMap.Show_Point(Title, lat, lon)

        Catch ex As Exception
            PRIRELOR.Loggingx.Logger.Record(ex, "Point_Map", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Mileage and zone notes apply only to newer-format maps, so this toggles them together with
    ''' the map type in use.
    ''' </summary>
    Private Sub Enable_New(enable As Boolean)
        buttGet_Mileage.Enabled = enable
        txtMileage.Enabled = enable
        txtZone_Notes.Enabled = enable
    End Sub

    Private Sub buttGet_Mileage_Click(sender As Object, e As EventArgs) Handles buttGet_Mileage.Click
        If IsNothing(Selected_Map) Then Return
        ' Measures from the pin to the nearest zone center in the newer-format map. If
        ' get_Closest__Center returns Nothing, the mileage box keeps its value.
        Dim point As PRIRELOR.Mapping.PointD = Selected_Map.get_Closest__Center(Pinned_Point)
        If Not IsNothing(point) Then
            txtMileage.Text = PRIRELOR.Mapping.Bing.get_Distance(Pinned_Point, point)
        End If
    End Sub

    Private Sub buttCus_Location__Yes_Click(sender As Object, e As EventArgs) Handles buttCus_Location__Yes.Click
        ' Both buttons are disabled after either answer, so each pin gets one reply. The next pin
        ' re-enables them.
        buttCus_Location__Yes.Enabled = False                           'dis-enable Yes when dealing with multiple Likely Locations
        buttCus_Location__No.Enabled = False
        RaiseEvent GPS_Locate__Success(Pinned_Point, Source_ID)
    End Sub

    Private Sub buttCus_Location__No_Click(sender As Object, e As EventArgs) Handles buttCus_Location__No.Click
        buttCus_Location__Yes.Enabled = False
        buttCus_Location__No.Enabled = False
        RaiseEvent GPS_Locate__Failed(Source_ID)
    End Sub
#End Region

#Region "Event"
    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Clears the map, then draws the zones of every location, using the newer format where
        ' is_V2 holds and the older one otherwise.
        ucMap.Reset_Zones()
        For Each xLoc As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List                'show all locations
            If PRIRELOR.Mapping.Map_Manager.is_V2(xLoc.Loc_ID) Then
                ' The loop overwrites Selected_Map and Selected_Old_Map for each location.
                ' Afterwards they hold the last location's maps, or Nothing, and Refresh_Selected
                ' will use those on the next pin.
                Selected_Map = PRIRELOR.Mapping.Map_Manager.Get_Detailv2(xLoc.Loc_ID)
                ucMap.Create_Zones(Selected_Map, xLoc, True)                                  'New map stuff
            Else
                Selected_Old_Map = PRIRELOR.Mapping.Map_Manager.Get_Detail(xLoc.Loc_ID)                      'returns nothing if none found
                If Not IsNothing(Selected_Old_Map) Then
                    ucMap.Create_Zones(Selected_Old_Map.Zones, Selected_Old_Map.Zone_Header, xLoc, True)
                End If
            End If
        Next
    End Sub

    Private Sub ucMap_Selection_List_Required() Handles ucMap.Selection_List_Required
        RaiseEvent GPS_Locate__Multiple_Options(Source_ID)
    End Sub

    Private Sub ucMap_Failed_To_Map() Handles ucMap.Failed_To_Map
        RaiseEvent GPS_Locate__Failed(Source_ID)
    End Sub

    ''' <summary>
    ''' Stays at (0,0) until the first non-digital pin, which is also the point where
    ''' buttShowMyLastLookup becomes enabled.
    ''' </summary>
    Dim Last_Looked_GPS As New PRIRELOR.Mapping.pointGPS(0.0, 0.0)
    Dim Last_Title As String = ""
    Private Sub buttShowMyLastLookup_Click(sender As Object, e As EventArgs) Handles buttShowMyLastLookup.Click
        ucMap.Show_Point(Last_Title, Last_Looked_GPS.Lat, Last_Looked_GPS.Lon)
    End Sub

    Private Sub buttShowDigitalPosition_Click(sender As Object, e As EventArgs) Handles buttShowDigitalPosition.Click
        ucMap.Show_Point("Digital Provided", Digital_GPS.Lat, Digital_GPS.Lon)
    End Sub
#End Region

#Region "Declorations"
    Dim Digital_GPS As New PRIRELOR.Mapping.pointGPS(0, 0)
    Public Event GPS_Locate__Failed(Source_ID As Long)
    Public Event GPS_Locate__Success(point As PRIRELOR.Mapping.PointD, Source_ID As Long)
    Public Event GPS_Locate__Could_Not_Locate(Source_ID As Long)
    Public Event GPS_Locate__Found_But_Not_In_Zone(Source_ID As Long)
    Public Event Zone_Selected(z As PRIRELOR.Mapping.Zone__Detail, Source_ID As Long)
    Public Event GPS_Locate__Multiple_Options(Source_ID As Long)
    Public Event GPS_Locate__Success_AutoClicked(point As PRIRELOR.Mapping.PointD, Source_ID As Long)
    Public Event Alert_PADD(msg As String)

#End Region

End Class

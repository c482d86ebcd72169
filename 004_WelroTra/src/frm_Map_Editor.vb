' Edits the zone polygons of one location's map, and each zone's settings, on a WPF map control
' hosted in a WinForms form, with a grid listing the zones. Load builds the grid columns and the
' map layers, and Reset_Screen loads a working map. A primary map is rebuilt from the cached
' Map_Manager entry, while an alt map comes from the string given to the constructor; settings are
' imported from the location, and everything is drawn. Right-button releases and mouse moves on
' the map drive the mode picked by the radio buttons: pan, place titles, or edit pins (Ctrl moves
' a vertex, Shift deletes one, a plain click commits the previewed insertion). Selected_Zone,
' Selected_Poly and Selected_ZD must describe the same zone, so selection, rename and delete
' change them together. Saves go out through Send_Data__Phaseout tagged with my_Page_ID, and
' results come back through Req.Response onto the UI thread.
Imports Janus.Windows.GridEX
Imports Microsoft.Maps.MapControl.WPF
Imports System.Windows.Media
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Misc
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Map_Editor
    'Things
    Private Const FILE_TAG As String = "frm_Map_Editor"

    ''' <summary>
    ''' Every request this form sends carries this ID, and Connection__Response drops any response
    ''' whose Page_ID differs, so replies meant for other open windows are ignored.
    ''' </summary>
    Private my_Page_ID As Int64 = Get_Special_ID()
    'Selected Stuff
    Private Selected_Location As IDSS.Location.Location__Detail = Nothing
    ''' <summary>
    ''' The map being edited is a separate Map_Manager__Detail instance built in Reset_Screen, so
    ''' edits reach the Map_Manager cache only when a save response writes the returned data into
    ''' it.
    ''' </summary>
    Private Selected_Map As Map_Manager__Detail = Nothing
    ''' <summary>
    ''' The settings entry of Selected_Zone, looked up by zone name through get_Setting;
    ''' Refresh_Selected creates and adds one when none exists, so the side panel always has a
    ''' target while a zone is selected.
    ''' </summary>
    Private Selected_ZD As Zone_Settings__Detail = Nothing
    ''' <summary>
    ''' The compiled map at the last screen reset or confirmed map save. buttSaveChanges_Click sends
    ''' the map only when Compile() differs from this.
    ''' </summary>
    Private Org_Map As String = ""
    ''' <summary>
    ''' Holds the compiled string of a pending map save; only a successful response copies it into
    ''' Org_Map, so after a failure the next save still sees a difference and sends again.
    ''' </summary>
    Private Org_Map__Sent As String = ""

    'Is this map an Alt Map
    Private Is_Altmap As Boolean

    'Layers
    Private testLayer As MapLayer
    ''' <summary>
    ''' Holds one Pushpin per vertex of the selected zone, and only in edit-pins mode.
    ''' get_Closest__PushPin treats every child as a Pushpin, so nothing else should be added here.
    ''' </summary>
    Private pinLayer As MapLayer
    ''' <summary>
    ''' One MapPolygon per zone, tagged with the zone name. get_Poly casts every child to MapPolygon
    ''' and matches on that Tag.
    ''' </summary>
    Private zoneLayer As MapLayer
    ''' <summary>
    ''' Title labels of all zones; Refresh_Titles clears and rebuilds it as a whole rather than
    ''' patching single labels.
    ''' </summary>
    Private titleLayer As MapLayer


    'Selected Stuff 2
    Private Selected_Zone As Zone__Detail = Nothing
    ''' <summary>
    ''' While edit-pins mode previews an insertion, its Locations hold one extra point that is not
    ''' in the zone's Poly_Point_List; Refresh_Poly rebuilds Locations from that list and drops the
    ''' extra point.
    ''' </summary>
    Private Selected_Poly As MapPolygon 'Current Poly (if there is one)
    ''' <summary>
    ''' The pin nearest the cursor while Ctrl or Shift is held, found on mouse move; the next
    ''' right-click with the same key moves or deletes the vertex at its location.
    ''' </summary>
    Private Selected_Pin_To_Move As Pushpin = Nothing
    ''' <summary>
    ''' Set by the first Ctrl+right-click. The second one moves the vertex whose coordinates exactly
    ''' equal this pin's location.
    ''' </summary>
    Private Selected_Pin_Locked As Pushpin = Nothing
    Private Floater_Push As New Pushpin With {.Tag = System.Guid.NewGuid}

    'Colors and Opacity
    Private Pin_Color__Default As SolidColorBrush = New SolidColorBrush(System.Windows.Media.Colors.Blue)
    Private Pin_Color__Highlight As SolidColorBrush = New SolidColorBrush(System.Windows.Media.Colors.Yellow)
    ''' <summary>
    ''' Green marks a pin locked for a move, red the pin Shift+right-click would delete, and yellow
    ''' the pin Ctrl+right-click would lock.
    ''' </summary>
    Private Pin_Color__Selected_to_Move As SolidColorBrush = New SolidColorBrush(System.Windows.Media.Colors.Green)
    Private Pin_Color__Selected_to_Delete As SolidColorBrush = New SolidColorBrush(System.Windows.Media.Colors.Red)
    ''' <summary>
    ''' In pan and title modes the selected zone gets fill 0.5 and stroke 4; in edit-pins mode it
    ''' drops to fill 0.3 and stroke 1 so its pins stay visible; other zones use 0.3 and 1, with
    ''' stroke 4 while hovered.
    ''' </summary>
    Private Zone_Fill_UnSelected_Opacity As Double = 0.3
    Private Zone_Fill_Selected_Opicty As Double = 0.5
    Private Zone_Stroke_Selected As Double = 4
    Private Zone_Stroke_Highlighted As Double = 4
    Private Zone_Stroke_UnSelected As Double = 1
    Private Zone_Stroke_EditMode As Double = 1

    'Counters for moving Pin(s)
    Private Pin_Move_Active As Boolean = False

    'Add Next to these two MouseRightClick points
    Private Pin_Add__A As New PointD(0, 0)
    ''' <summary>
    ''' Together with Pin_Add__A, receives from the Build_New methods the two vertices between which
    ''' the previewed point is inserted.
    ''' </summary>
    Private Pin_Add__B As New PointD(0, 0)

    'New Zone
    Private New_Zone_Mode As Boolean = False

    'Type of Database Update Running
    Private Update_Map__Running As Boolean = False
    ''' <summary>
    ''' A save can send a map request and a settings request at once. Each flag is cleared by its
    ''' own response, and the button reads "Changes Applied" only when the other request is no
    ''' longer pending.
    ''' </summary>
    Private Update_Settings__Running As Boolean = False

    'Alt Map Details
    Private Alt_Map__Data As String

    'Floating point while editing pins
    Private Pin_Floater_Point As New Microsoft.Maps.MapControl.WPF.Location

    ''' <summary>
    ''' Looks up the location by ID. Alt_Map__Data stays unset, so an alt map opened through this
    ''' constructor is built from Nothing as its data.
    ''' </summary>
    Public Sub New(Loc_ID As Int64, Alt_Map As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Location = IDSS.Location.Locations.Get_Location(Loc_ID)
        Is_Altmap = Alt_Map
    End Sub

    ''' <summary>
    ''' Takes the location object itself and, for an alt map, the map data string to edit; the
    ''' parameter is only read, never reassigned.
    ''' </summary>
    Public Sub New(ByRef Loc As IDSS.Location.Location__Detail, Alt_Map As Boolean, Optional Alt_Map_Details As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Location = Loc
        Is_Altmap = Alt_Map
        Alt_Map__Data = Alt_Map_Details
    End Sub

    ''' <summary>
    ''' Grid columns and layers must exist before Reset_Screen, because Refresh_Zones clears both
    ''' the grid and the layers before drawing.
    ''' </summary>
    Private Sub frm_Map_Editor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Column layout
        gxZones.RootTable = New GridEXTable
        ' These column keys are the strings read and written by Refresh_Zones__Details__Insert,
        ' Refresh_Zones__Details__Update and gxZones_SelectionChanged; a rename here needs the
        ' same change there.
        gxZones.RootTable.Columns.Add("Title")
        gxZones.RootTable.Columns.Add("Added ETA")
        gxZones.RootTable.Columns.Add("Added Price")
        gxZones.RootTable.Columns.Add("Accounts")
        gxZones.RootTable.Columns.Add("Public")
        gxZones.RootTable.Columns.Add("Locksmith")
        gxZones.RootTable.Columns.Add("Picks")
        gxZones.RootTable.Columns.Add("Message to Dispatch")
        ' Holds Zone__Detail.ID, so a row can still be found after its zone's title has changed.
        gxZones.RootTable.Columns.Add("ID").Visible = False
        gxZones.RootTable.SortKeys.Add("Title")

        'Layers
        zoneLayer = New MapLayer()
        ' Layers are added in this order, so each draws above the one before: polygons at the
        ' bottom, then titles, then vertex pins, then test labels.
        ucMap.myMap.Children.Add(zoneLayer)

        titleLayer = New MapLayer()
        ucMap.myMap.Children.Add(titleLayer)

        pinLayer = New MapLayer()
        ucMap.myMap.Children.Add(pinLayer)

        testLayer = New MapLayer()
        ucMap.myMap.Children.Add(testLayer)

        If Is_Altmap Then
            ' An alt map's zone settings are never sent (see buttSaveChanges_Click), so the
            ' settings panel is disabled for it.
            pSettings.Enabled = False
            Me.Text = "Zone Editor: Alt Map for " & Selected_Location.Loc_Name__Full
        Else
            Me.Text = "Zone Editor: Primary Map for " & Selected_Location.Loc_Name__Full
        End If

        Reset_Screen()
        ' The button always names the other map, whose contents would be replaced by this one.
        buttCopyMap.Text = IIf(Is_Altmap, "Replace Primary Map With this Map", "Replace Alt Map with this Map")
        ' Removed again in FormClosing, so a closed form stops receiving responses.
        AddHandler Req.Response, AddressOf Connection__Response
        ' The map is a WPF control, so its mouse events are wired with AddHandler rather than a
        ' Handles clause.
        AddHandler Me.ucMap.myMap.MouseMove, AddressOf map__Mouse_Move
        AddHandler Me.ucMap.myMap.MouseUp, AddressOf map__Mouse_Up
    End Sub

    'Client is closing
    Private Sub frm_Map_Editor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' The Save button's Enabled state is the only unsaved-changes flag: Changes_Made sets it
        ' and a send clears it, so closing while a save is pending does not prompt.
        If buttSaveChanges.Enabled Then
            ' Only Yes closes the form; No and Cancel both keep it open.
            If MessageBox.Show("Changes have been made and not saved!  Continue closing this window?", "Close", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub


    'Connection + Responses
    Private Sub Connection__Response(ByVal r As Request_Details)
        ' Invoke runs the action on the form's UI thread, which it needs because it changes
        ' controls. Any exception, including one from Invoke on a form whose handle is gone, is
        ' swallowed.
        Try
            If r.Page_ID <> my_Page_ID Then Return
            Me.Invoke(New Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Connection__Response__Action(ByVal r As Request_Details)
        ' 110 and 5005 are the headers buttSaveChanges_Click and buttCopyMap_Click send with; any
        ' other header is ignored.
        Select Case r.header
            Case 110 'Update Map
                ' A save sends "0" as its fourth string and a copy sends "1"; this branch runs
                ' when r.s(3) is "0".
                If r.s(3) = "0" Then
                    If Not r.Result_to_Boolean Then
                        Logger.Record("Failed to update map", "Connection Response", FILE_TAG, False, "")
                        buttSaveChanges.Enabled = True
                        buttSaveChanges.Text = "Save Changes"
                    Else
                        ' On success, r.s(0) is written into the cached Map_Manager entry and its
                        ' values are re-applied, so later readers of Map_Manager get the saved
                        ' map.
                        Dim mm As Map_Manager__Detail = Map_Manager.Get_Detail(Selected_Location.Loc_ID)
                        If Not IsNothing(mm) Then
                            mm.Data = r.s(0).ToString
                            mm.Set_Values()
                        End If

                        ' The string that was sent becomes the new baseline, so an immediate
                        ' second save sends nothing unless the map changed again.
                        Org_Map = Org_Map__Sent
                        Update_Map__Running = False

                        ' If the settings request is still pending, the button keeps "Please
                        ' Wait..." until that response arrives.
                        If Not Update_Settings__Running Then
                            buttSaveChanges.Text = "Changes Applied"
                        End If
                    End If
                Else 'Replace Other Map with this one
                    If Not r.Result_to_Boolean Then
                        Logger.Record("Failed to replace map", "Connection Response", FILE_TAG, False, "")
                        buttCopyMap.Text = IIf(Is_Altmap, "Replace Primary Map With this Map", "Replace Alt Map with this Map")
                        buttCopyMap.Enabled = True
                    Else
                        ' Only the cached primary map is updated here: when an alt map replaced
                        ' the primary, Map_Manager's entry takes r.s(0); replacing the alt map
                        ' changes nothing cached in this form.
                        If Is_Altmap Then
                            Dim mm As Map_Manager__Detail = Map_Manager.Get_Detail(Selected_Location.Loc_ID)
                            If Not IsNothing(mm) Then
                                mm.Data = r.s(0).ToString
                                mm.Set_Values()
                            End If
                        End If


                        buttCopyMap.Text = "Map Replaced"
                        buttCopyMap.Enabled = True
                    End If
                End If
            ' Settings replies leave Update_Map__Running alone and only report "Changes Applied"
            ' once the map request is not running.
            Case 5005 'Update Settings
                If Not r.Result_to_Boolean Then
                    Logger.Record("Failed to update map settings", "Connection Response", FILE_TAG, False, "")
                    Update_Settings__Running = False
                    buttSaveChanges.Enabled = True
                    buttSaveChanges.Text = "Save Changes"
                Else
                    Update_Settings__Running = False
                    ' Storing the accepted settings on the location makes the next save's
                    ' comparison against Zone_Details see no difference.
                    Selected_Location.Zone_Details = r.s(0)

                    If Not Update_Map__Running Then
                        buttSaveChanges.Text = "Changes Applied"
                    End If

                End If
        End Select
    End Sub

    'Basic Func
    Private Sub Reset_Screen()
        ' With no location (for example when Get_Location found none), Selected_Map stays Nothing,
        ' and the methods that check it do nothing.
        If IsNothing(Selected_Location) Then Exit Sub

        ' An alt map is built from the string passed to the constructor, never from Map_Manager.
        If Is_Altmap Then
            Selected_Map = New Map_Manager__Detail
            Selected_Map.Loc_ID = Selected_Location.Loc_ID
            Selected_Map.Data = Alt_Map__Data
            Selected_Map.Set_Values()
        Else
            Selected_Map = New Map_Manager__Detail
            ' The primary map is rebuilt from the cached entry's compiled string into the new
            ' instance, so edits here do not touch the cache; with no cached entry, an empty map
            ' for the location is used.
            Dim mm As Map_Manager__Detail = Map_Manager.Get_Detail(Selected_Location.Loc_ID)

            If IsNothing(mm) Then
                Selected_Map = New Map_Manager__Detail
                Selected_Map.Loc_ID = Selected_Location.Loc_ID
                Selected_Map.Data = ""
                Selected_Map.Set_Values()

            Else
                Selected_Map.DeCompile(mm.Compile)
            End If
        End If


        ' Zone settings come from the location for both primary and alt maps.
        Selected_Map.Import_Settings(Selected_Location.Zone_Details)

        Reset_Screen__GO()


    End Sub
    Private Sub Reset_Screen__GO()
        ' Taking the baseline after loading or importing means only edits made after this point
        ' count as map changes when saving.
        Org_Map = Selected_Map.Compile()
        Refresh_Screen()
    End Sub
    ''' <summary>
    ''' Redraws every zone and title and recenters the view; used after load, import and delete.
    ''' </summary>
    Private Sub Refresh_Screen()
        If IsNothing(Selected_Map) Then Exit Sub

        'Place all zones
        Refresh_Zones(Selected_Map.Zones, Selected_Map.Zone_Header)

        'Re-Show Center
        Goto_Center()
    End Sub


    'Mouse Events


    Private Sub ucMap_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Only a right-button release acts. New-zone mode is checked first, so it works even when no
    ''' zone is selected; every other mode needs Selected_Zone.
    ''' </summary>
    Private Sub map__Mouse_Up(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        If e.ChangedButton = System.Windows.Input.MouseButton.Right Then 'Drag End

            If New_Zone_Mode Then
                '1. Create
                Dim Shape_Pt As System.Windows.Point = e.GetPosition(ucMap.MapUserControl1.Map)



                ' Converts the pixel position of the release into a latitude and longitude on the
                ' map.
                Dim Loc As Microsoft.Maps.MapControl.WPF.Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(Shape_Pt)

                Create_Zone(Loc)
                Exit Sub
            End If

            If IsNothing(Selected_Zone) Then Exit Sub

            ' Any right-click outside pan mode marks changes, even one that ends up editing
            ' nothing, such as a title click outside the polygon.
            If Not rbMap_Pan.Checked Then Changes_Made()


            If rbMap__Place_Titles.Checked Then
                Dim Shape_Pt As System.Windows.Point = e.GetPosition(ucMap.MapUserControl1.Map)
                Dim myGeoCoordinate As Microsoft.Maps.MapControl.WPF.Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(Shape_Pt)
                ' With snapping on, the point may be replaced by the nearest vertex of another
                ' zone (see set_Snap).
                If cbSnap.Checked Then set_Snap(myGeoCoordinate)

                ' Shift+right-click removes the selected zone's title point nearest the click; it
                ' returns early when no title labels exist at all.
                If My.Computer.Keyboard.ShiftKeyDown Then 'Delete
                    If titleLayer.Children.Count = 0 Then Exit Sub

                    Dim pd As PointD = Selected_Zone.get_Closest__Title(myGeoCoordinate)
                    If Not IsNothing(pd) Then
                        Selected_Zone.Title_Point_List.Remove(pd)
                        Refresh_Titles()
                    End If
                    Exit Sub
                End If

                'Add New
                Dim np As New PointD(myGeoCoordinate.Latitude, myGeoCoordinate.Longitude)
                ' A title is added only when the click falls inside the selected zone's polygon as
                ' stored in Poly_Point_List; clicks outside do nothing.
                If Bing.Point_In_Poly(Selected_Zone.Poly_Point_List.ToArray, np) Then
                    ' The label is drawn at once, and its point is stored so later redraws
                    ' recreate it.
                    Pulsar_Drawing.PlaceText(New Microsoft.Maps.MapControl.WPF.Location(myGeoCoordinate.Latitude, myGeoCoordinate.Longitude), titleLayer, Selected_Zone.Zone_Name, False)
                    Selected_Zone.Title_Point_List.Add(np)
                End If

                Exit Sub
            End If


            ' In edit-pins mode a Ctrl click moves a vertex in two steps, a Shift click deletes
            ' one, and a plain click commits the preview built during mouse move.
            If rbMap_EditPins.Checked Then
                If My.Computer.Keyboard.CtrlKeyDown Then
                    ' Selected_Pin_To_Move is set only by map__Mouse_Move while Ctrl or Shift is
                    ' held, so a click with no earlier hover does nothing.
                    If IsNothing(Selected_Pin_To_Move) Then Exit Sub
                    Dim Shape_Pt As System.Windows.Point = e.GetPosition(ucMap.MapUserControl1.Map)
                    Dim Loc As Microsoft.Maps.MapControl.WPF.Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(Shape_Pt)
                    If cbSnap.Checked Then set_Snap(Loc)

                    ' On the second Ctrl click, the vertex is found by exact equality with the
                    ' locked pin's coordinates; this works because add_Pin placed each pin at the
                    ' vertex's own values.
                    If Pin_Move_Active Then
                        For Each oo As PointD In Selected_Zone.Poly_Point_List
                            If oo.x = Selected_Pin_Locked.Location.Latitude AndAlso oo.y = Selected_Pin_Locked.Location.Longitude Then
                                'Successful Move
                                oo.x = Loc.Latitude
                                oo.y = Loc.Longitude
                                Selected_Pin_Locked = Nothing
                                Selected_Pin_To_Move = Nothing
                                Pin_Move_Active = False
                                ' Redraws the polygon and its pins from the updated point list.
                                Refresh_Poly()
                                Exit Sub
                            End If
                        Next
                    Else
                        'Select New
                        Selected_Pin_Locked = Selected_Pin_To_Move
                        Selected_Pin_Locked.Background = Pin_Color__Selected_to_Move
                        Pin_Move_Active = True
                        Exit Sub
                    End If

                ElseIf My.Computer.Keyboard.ShiftKeyDown Then
                    If IsNothing(Selected_Pin_To_Move) Then Exit Sub
                    ' A polygon must keep at least three vertices, so deletion needs four or more.
                    If Selected_Zone.Poly_Point_List.Count <= 3 Then Exit Sub

                    For Each oo As PointD In Selected_Zone.Poly_Point_List
                        If oo.x = Selected_Pin_To_Move.Location.Latitude AndAlso oo.y = Selected_Pin_To_Move.Location.Longitude Then
                            ' Exit Sub follows the Remove at once, so the loop ends before its
                            ' enumerator advances past a list that has changed.
                            Selected_Zone.Poly_Point_List.Remove(oo)
                            Selected_Pin_Locked = Nothing
                            Selected_Pin_To_Move = Nothing
                            Pin_Move_Active = False
                            Refresh_Poly()
                            Exit Sub
                        End If
                    Next
                Else
                    'Build New
                    Dim Shape_Pt As System.Windows.Point = e.GetPosition(ucMap.MapUserControl1.Map)

                    Dim Loc As Microsoft.Maps.MapControl.WPF.Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(Shape_Pt)
                    If cbSnap.Checked Then set_Snap(Loc)

                    'Start Over
                    Selected_Zone.Poly_Point_List.Clear()
                    For Each poly_Loc As Microsoft.Maps.MapControl.WPF.Location In Selected_Poly.Locations
                        Dim p As New PointD(poly_Loc.Latitude, poly_Loc.Longitude)
                        Selected_Zone.Poly_Point_List.Add(p)
                    Next

                    Refresh_Poly()
                End If


            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts only in edit-pins mode. With Ctrl or Shift held and no pin locked, the preview point is
    ''' removed and the nearest pin is highlighted; with neither key, any highlight is reset and the
    ''' insertion preview is rebuilt at the cursor.
    ''' </summary>
    Private Sub map__Mouse_Move(sender As Object, e As System.Windows.Input.MouseEventArgs)
        If rbMap_EditPins.Checked Then
            Dim Shape_Pt As System.Windows.Point = e.GetPosition(ucMap.myMap)
            Dim Loc As Microsoft.Maps.MapControl.WPF.Location = ucMap.myMap.ViewportPointToLocation(Shape_Pt)
            Dim i_Snapped As Boolean = False
            If cbSnap.Checked Then 'snap
                ' The snap result is passed on so a snapped preview point keeps its exact vertex
                ' position instead of being nudged.
                i_Snapped = set_Snap(Loc)
            End If

            If rbMap_EditPins.Checked Then
                If My.Computer.Keyboard.CtrlKeyDown Or My.Computer.Keyboard.ShiftKeyDown Then
                    'Find Closest Pin and Select
                    If Not Pin_Move_Active Then
                        If IsNothing(Selected_Poly) Then Exit Sub
                        ' Removal works by reference: Pin_Floater_Point is the same Location
                        ' instance the preview added to the polygon.
                        Selected_Poly.Locations.Remove(Pin_Floater_Point)


                        Dim na = get_Closest__PushPin(Loc)

                        If Not IsNothing(Shape_Pt) Then
                            ' The previously highlighted pin goes back to blue before the new one
                            ' is colored.
                            If Not IsNothing(Selected_Pin_To_Move) Then Selected_Pin_To_Move.Background = Pin_Color__Default

                            Selected_Pin_To_Move = na
                            ' Shift colors the target red (delete) and Ctrl colors it yellow (lock
                            ' for move), matching what map__Mouse_Up will do.
                            If My.Computer.Keyboard.ShiftKeyDown Then
                                Selected_Pin_To_Move.Background = Pin_Color__Selected_to_Delete
                            Else
                                Selected_Pin_To_Move.Background = Pin_Color__Highlight
                            End If
                        End If
                    End If

                Else
                    'Follow Loc with Pin
                    If Not IsNothing(Selected_Pin_To_Move) Then
                        ' Releasing Ctrl or Shift clears Pin_Move_Active, so a locked move is
                        ' dropped if the key is let go before the second click.
                        Selected_Pin_To_Move.Background = Pin_Color__Default
                        Pin_Move_Active = False
                    End If

                    Build_New__Based_On_Line_Distance(Loc, i_Snapped)
                End If
            End If

        End If
    End Sub

    'Snap if within 1/2 mile
    Private Function set_Snap(ByRef loc As Microsoft.Maps.MapControl.WPF.Location) As Boolean
        ' Scans every vertex of every zone whose name differs from Selected_Zone's and keeps the
        ' nearest one whose geo.Distance from loc is below 0.5. If one is found, loc's coordinates
        ' are overwritten with it and True is returned. Example: candidates at 0.3 and 0.2 move
        ' loc onto the 0.2 vertex; a lone vertex at 0.7 leaves loc unchanged and returns False.
        If IsNothing(Selected_Map) Then Return False
        If IsNothing(Selected_Zone) Then Return False

        Dim Closest As New PointD
        ' 999999 means nothing found yet. Since only distances under 0.5 are accepted, the final
        ' test can tell "found" from "not found".
        Dim distance As Decimal = 999999
        Dim d As Decimal
        For Each z As Zone__Detail In Selected_Map.Zones
            If z.Zone_Name = Selected_Zone.Zone_Name Then Continue For

            For Each p As PointD In z.Poly_Point_List
                d = geo.Distance(p.Lat, p.Lon, loc.Latitude, loc.Longitude)
                If CDbl(d) < 0.5 Then
                    If d < distance Then
                        Closest.Dup(p)
                        distance = d
                    End If
                End If
            Next
        Next

        If distance <> 999999 Then
            loc.Latitude = Closest.Lat
            loc.Longitude = Closest.Lon

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Points Selected_Poly back at the zone's stored vertices, which drops any preview point, then
    ''' lets Refresh_Selected redraw the panel, the highlight and the pins for the current mode.
    ''' </summary>
    Private Sub Refresh_Poly()

        If IsNothing(Selected_Poly) Then Exit Sub
        If IsNothing(Selected_Zone) Then Exit Sub

        Selected_Poly.Locations.Clear()
        For Each ob As PointD In Selected_Zone.Poly_Point_List
            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(ob.x), CDbl(ob.y)))
        Next

        Refresh_Selected()
    End Sub
    ''' <summary>
    ''' Places a 14-point text label at the given coordinates on the topmost test layer.
    ''' </summary>
    Private Sub Add_Sign_Test(stxt As String, lat As Decimal, lon As Decimal)

        Dim lbl As New System.Windows.Controls.TextBlock
        lbl.Text = stxt
        lbl.FontSize = 14


        testLayer.AddChild(lbl, New Microsoft.Maps.MapControl.WPF.Location(CDbl(lat), CDbl(lon)))
    End Sub
    ''' <summary>
    ''' Previews inserting the cursor point into the nearest edge of the selected zone. The first
    ''' pass finds that edge; the second rebuilds Selected_Poly.Locations from Poly_Point_List with
    ''' loc placed between the edge's endpoints. Poly_Point_List itself is not changed; a plain
    ''' right-click in map__Mouse_Up commits the preview.
    ''' </summary>
    Private Sub Build_New__Based_On_Line_Distance(loc As Microsoft.Maps.MapControl.WPF.Location, is_Snap As Boolean)
        If IsNothing(Selected_Zone) Then Exit Sub
        ' At least two vertices are needed to form an edge.
        If Selected_Zone.Poly_Point_List.Count < 2 Then Exit Sub
        Dim List As New List(Of PointD)

        'Clear Map
        Selected_Poly.Locations.Clear()

        'Vars
        Dim v As New PointD(loc.Latitude, loc.Longitude) 'Cursor Point (matching screen)
        Dim A As New PointD(0, 0)
        Dim B As New PointD(0, 0)
        Dim C As New PointD
        Dim s As Decimal = 999999 'Smallest Distance
        Dim C2 As PointD
        Dim CL As New PointD 'Point on Line
        Dim d As Decimal

        ' Edges run from each vertex to the next, and the last vertex wraps to the first, so the
        ' closing edge is also tried. Example with four vertices: 0-1, 1-2, 2-3, 3-0.
        For x As Integer = 0 To Selected_Zone.Poly_Point_List.Count - 1
            C2 = Selected_Zone.Poly_Point_List(x)
            ' A vertex with a zero latitude or longitude is skipped as the start of an edge.
            If C2.x = 0 Or C2.y = 0 Then Continue For

            Dim B2 As PointD

            If x = 0 Then
                B2 = Selected_Zone.Poly_Point_List(x + 1)
            ElseIf x = Selected_Zone.Poly_Point_List.Count - 1 Then
                B2 = Selected_Zone.Poly_Point_List(0)
            Else
                B2 = Selected_Zone.Poly_Point_List(x + 1)
            End If

            ' The winning edge's endpoints go to A and B, and the CL value passed here is copied
            ' into C, which the nudge below uses as its reference point.
            d = MMath.DistanceFromPointToLine(v, C2, B2, CL)

            If d < s Then
                s = d
                A.Dup(C2)
                B.Dup(B2)
                C.Dup(CL)
            End If
        Next

        Pin_Add__A.Dup(A)
        Pin_Add__B.Dup(B)


        Dim i_Added As Boolean = False


        ' An unsnapped preview point moves 0.005 toward C in each axis. Example: cursor latitude
        ' 40.010 with C at 40.000 becomes 40.005; a latitude below C's moves up instead.
        If Not is_Snap Then 'Change?
            If loc.Latitude > C.Lat Then
                loc.Latitude -= 0.005
            Else
                loc.Latitude += 0.005
            End If

            If loc.Longitude > C.Lon Then
                loc.Longitude -= 0.005
            Else
                loc.Longitude += 0.005
            End If
        End If


        ' Keeps the exact instance added below, so map__Mouse_Move can later remove it by
        ' reference.
        Pin_Floater_Point = loc

        ' Vertices are copied in order until the first one equal to A or B. If the following
        ' vertex (or the first one, when at the end of the list) is also A or B, loc goes after
        ' the current vertex; otherwise it goes before it. Example: nearest edge 3-0 with A at v3
        ' and B at v0 gives v0 as the first match; v1 is neither endpoint, so the order is loc,
        ' v0, v1, v2, v3, putting loc between v3 and v0 in the closed ring.
        For x As Integer = 0 To Selected_Zone.Poly_Point_List.Count - 1
            C2 = Selected_Zone.Poly_Point_List(x)

            If i_Added Then
                Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
            Else
                If (C2.x = A.x And C2.y = A.y) Or (C2.x = B.x And C2.y = B.y) Then
                    i_Added = True

                    'Last Entry?
                    If x = Selected_Zone.Poly_Point_List.Count - 1 Then
                        Dim C3 = Selected_Zone.Poly_Point_List(0) 'Get first one and compare it to A Or B


                        If (C3.x = A.x And C3.y = A.y) Or (C3.x = B.x And C3.y = B.y) Then
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                        End If

                    Else
                        Dim C3 = Selected_Zone.Poly_Point_List(x + 1) 'Get Next One and compare it to A Or B

                        If (C3.x = A.x And C3.y = A.y) Or (C3.x = B.x And C3.y = B.y) Then
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                        End If
                    End If
                Else
                    Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Like the line-distance preview, but it picks the two vertices nearest the cursor by
    ''' geo.Distance instead of the nearest edge, and never nudges or snaps the point; the insertion
    ''' pass is the same.
    ''' </summary>
    Private Sub Build_New__Based_On_Point_Distance(loc As Microsoft.Maps.MapControl.WPF.Location)
        If IsNothing(Selected_Zone) Then Exit Sub
        If Selected_Zone.Poly_Point_List.Count < 2 Then Exit Sub
        Dim List As New List(Of PointD)

        'Clear Map
        Selected_Poly.Locations.Clear()

        'Vars
        Dim v As New PointD(loc.Latitude, loc.Longitude) 'MousePoint
        Dim A As New PointD(0, 0)
        Dim B As New PointD(0, 0)
        Dim s As Decimal = 999999 'Shortest Distance
        Dim s2 As Decimal = 999999 'Secondary Shortest Distance
        Dim C As New PointD
        Dim C2 As PointD

        Dim d As Decimal

        For x As Integer = 0 To Selected_Zone.Poly_Point_List.Count - 1
            C2 = Selected_Zone.Poly_Point_List(x)
            If C2.x = 0 Or C2.y = 0 Then Continue For

            Dim A2, B2 As PointD

            If x = 0 Then
                A2 = Selected_Zone.Poly_Point_List(x + Selected_Zone.Poly_Point_List.Count - 1)
                B2 = Selected_Zone.Poly_Point_List(x + 1)
            ElseIf x = Selected_Zone.Poly_Point_List.Count - 1 Then
                A2 = Selected_Zone.Poly_Point_List(x - 1)
                B2 = Selected_Zone.Poly_Point_List(0)
            Else
                A2 = Selected_Zone.Poly_Point_List(x - 1)
                B2 = Selected_Zone.Poly_Point_List(x + 1)
            End If

            d = geo.Distance(C2.x, C2.y, loc.Latitude, loc.Longitude)

            ' Keeps the two smallest distances, in s (vertex A) and s2 (vertex B), moving the
            ' displaced value into the other slot when it is the smaller one. Trace for distances
            ' 5, 3, 4: after v0 B=v0 at 5; after v1 A=v0 at 5 and B=v1 at 3; after v2 A=v2 at 4,
            ' so A and B are the two nearest.
            If d < s2 Then
                If s2 < s Then
                    s = s2
                    A.Dup(B)
                End If

                s2 = d
                B.Dup(C2)
            ElseIf d < s Then
                If s < s2 Then
                    s2 = s
                    B.Dup(A)
                End If

                s = d
                A.Dup(C2)
            End If
        Next

        Pin_Add__A.Dup(A)
        Pin_Add__B.Dup(B)

        Dim i_Added As Boolean = False

        Pin_Floater_Point = loc

        For x As Integer = 0 To Selected_Zone.Poly_Point_List.Count - 1
            C2 = Selected_Zone.Poly_Point_List(x)

            If i_Added Then
                Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
            Else
                If (C2.x = A.x And C2.y = A.y) Or (C2.x = B.x And C2.y = B.y) Then
                    i_Added = True

                    'Last Entry?
                    If x = Selected_Zone.Poly_Point_List.Count - 1 Then
                        Dim C3 As PointD = Selected_Zone.Poly_Point_List(0) 'Get first one and compare it to A Or B


                        If (C3.x = A.x And C3.y = A.y) Or (C3.x = B.x And C3.y = B.y) Then
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                        End If

                    Else
                        Dim C3 As PointD = Selected_Zone.Poly_Point_List(x + 1) 'Get Next One and compare it to A Or B

                        If (C3.x = A.x And C3.y = A.y) Or (C3.x = B.x And C3.y = B.y) Then
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                        End If
                    End If
                Else
                    Selected_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(C2.x), CDbl(C2.y)))
                End If
            End If
        Next
    End Sub
    Private Sub Find_Point__Insert()
    End Sub
    ''' <summary>
    ''' Called from map__Mouse_Up while New_Zone_Mode is set, with the clicked location as the new
    ''' zone's center.
    ''' </summary>
    Private Sub Create_Zone(l As Microsoft.Maps.MapControl.WPF.Location)
        'Stop New Zone Mode
        New_Zone_Mode = False

        'Create Point
        Dim P As New PointD(l.Latitude, l.Longitude)

        'Name?
Get_ID:
        ' Asterisks are stripped from names, as they are from the settings text boxes. An empty
        ' answer, including a cancelled prompt, aborts and restores the Add button.
        Dim i_Name = InputBox("Enter title for this new Zone.", "New Zone").Trim.Replace("*", "")
        If String.IsNullOrEmpty(i_Name) Then
            buttAddNewZone.Text = "Add New Zone"
            buttAddNewZone.Enabled = True
            Exit Sub
        Else
            For Each z As Zone__Detail In Selected_Map.Zones
                ' Names are compared without regard to case; a duplicate shows a message and asks
                ' again.
                If z.Zone_Name.ToUpper = i_Name.ToUpper Then
                    System.Windows.Forms.MessageBox.Show("This zone name is already in use: " & z.Zone_Name)
                    GoTo Get_ID
                End If
            Next
        End If

        'Make Zone Settings
        Selected_ZD = New Zone_Settings__Detail
        Selected_ZD.Title = i_Name
        Selected_Map.Zone_Settings.Add(Selected_ZD)


        'Create Zone
        Selected_Zone = New Zone__Detail
        ' The grid row for this zone is found through this ID.
        Selected_Zone.ID = Get_Special_ID()
        Selected_Zone.Zone_Name = i_Name

        'Add 4 points to make polygon 
        Selected_Zone.Poly_Point_List.Add(New PointD(P.x + 0.05, P.y + 0.05))
        ' The four corners lie 0.05 either side of the click in both axes. Example: a click at
        ' (40.00, -75.00) gives (40.05,-74.95), (39.95,-74.95), (39.95,-75.05), (40.05,-75.05).
        Selected_Zone.Poly_Point_List.Add(New PointD(P.x - 0.05, P.y + 0.05))
        Selected_Zone.Poly_Point_List.Add(New PointD(P.x - 0.05, P.y - 0.05))
        Selected_Zone.Poly_Point_List.Add(New PointD(P.x + 0.05, P.y - 0.05))

        'set Rand color
        Randomize()
        ' Each channel is a random value from 0 to 255, and alpha defaults to opaque; Randomize
        ' reseeds so new zones get different colors.
        Selected_Zone.Color = System.Drawing.Color.FromArgb(Rnd() * 255, Rnd() * 255, Rnd() * 255)
        Selected_Map.Zones.Add(Selected_Zone)

        'Add Poly
        Selected_Poly = Refresh_Zones__This(Selected_Zone)

        'Set Selected
        Refresh_Selected()

        'Mark Changes
        Changes_Made()

        buttAddNewZone.Text = "Add New Zone"
        buttAddNewZone.Enabled = True
    End Sub

    'Refreshes Grid and Maps
    Private Sub Refresh_Zones(zList As List(Of Zone__Detail), zHeader As Zone__Detail)
        Try
            ' Grid and layers are cleared first, so each zone gets exactly one row and one
            ' polygon. Any exception is logged rather than raised.
            gxZones.ClearItems()
            zoneLayer.Children.Clear()
            titleLayer.Children.Clear()

            Dim DisableLines As Boolean = My.Settings.Disable_Map_Lines

            For Each z As Zone__Detail In zList
                Refresh_Zones__This(z)
            Next

            gxZones.AutoSizeColumns()
        Catch ex As Exception
            Logger.Record(ex, "Create Zones", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds only the grid rows from the current zones and their settings (looked up by name);
    ''' the map layers are left alone.
    ''' </summary>
    Private Sub Refresh_Zones__Details()
        gxZones.ClearItems()
        Dim zd As Zone_Settings__Detail
        For Each z As Zone__Detail In Selected_Map.Zones
            zd = Selected_Map.get_Setting(z.Zone_Name)
            Refresh_Zones__Details__Insert(zd, z)
        Next

        gxZones.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Adds one row. When the zone has no settings entry, only ID and Title are filled.
    ''' </summary>
    Private Sub Refresh_Zones__Details__Insert(ByRef zd As Zone_Settings__Detail, ByRef z As Zone__Detail)
        Dim NewRow As GridEXRow = gxZones.AddItem

        With NewRow
            .BeginEdit()

            .Cells("ID").Value = z.ID
            .Cells("Title").Value = z.Zone_Name
            If Not IsNothing(zd) Then
                .Cells("Added ETA").Value = zd.ETA_Adj
                .Cells("Added Price").Value = zd.Price_Adj

                ' Each block flag is shown as "Blocked" when True and "Allowed" when False.
                .Cells("Accounts").Value = IIf(zd.No_Account, "Blocked", "Allowed")
                .Cells("Public").Value = IIf(zd.No_Public, "Blocked", "Allowed")
                .Cells("Locksmith").Value = IIf(zd.No_Locksmith, "Blocked", "Allowed")
                .Cells("Picks").Value = IIf(zd.No_Pick, "Blocked", "Allowed")

                .Cells("Message to Dispatch").Value = zd.Message
            End If
            .EndEdit()
        End With
    End Sub
    ''' <summary>
    ''' Finds the row by the hidden ID and rewrites its settings columns, leaving Title alone; it
    ''' stops at the first match, and with no match nothing changes.
    ''' </summary>
    Private Sub Refresh_Zones__Details__Update(ByRef zd As Zone_Settings__Detail, ByRef z As Zone__Detail)
        For Each nr As GridEXRow In gxZones.GetRows()
            If nr.Cells("ID").Value = z.ID Then
                With nr
                    .BeginEdit()
                    .Cells("Added ETA").Value = zd.ETA_Adj
                    .Cells("Added Price").Value = zd.Price_Adj

                    .Cells("Accounts").Value = IIf(zd.No_Account, "Blocked", "Allowed")
                    .Cells("Public").Value = IIf(zd.No_Public, "Blocked", "Allowed")
                    .Cells("Locksmith").Value = IIf(zd.No_Locksmith, "Blocked", "Allowed")
                    .Cells("Picks").Value = IIf(zd.No_Pick, "Blocked", "Allowed")

                    .Cells("Message to Dispatch").Value = zd.Message

                    .EndEdit()
                End With
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws one zone: builds its polygon and title labels, adds its grid row, adds the polygon to
    ''' zoneLayer and returns it so Create_Zone can select it. Tag holds the zone name, which
    ''' get_Poly and the hover and click handlers use as the key, so a rename must update Tag too.
    ''' </summary>
    Private Function Refresh_Zones__This(ByRef z As Zone__Detail) As MapPolygon
        Dim NewPoly As New MapPolygon
        NewPoly.ToolTip = z.Zone_Name
        NewPoly.Tag = z.Zone_Name
        NewPoly.Locations = New LocationCollection()
        ' The brush is built fully opaque; translucency comes from the Fill opacity set below.
        NewPoly.Fill = New SolidColorBrush(System.Windows.Media.Color.FromArgb(255, z.Color.R, z.Color.G, z.Color.B))
        NewPoly.Stroke = New SolidColorBrush(System.Windows.Media.Color.FromArgb(255, 0, 0, 0))
        NewPoly.Stroke.Opacity = 1
        NewPoly.StrokeThickness = Zone_Stroke_UnSelected


        Dim zd As Zone_Settings__Detail = Selected_Map.get_Setting(z.Zone_Name)
        Refresh_Zones__Details__Insert(zd, z)


        ' Polygons and title labels share these handlers, which find the zone through sender.Tag.
        AddHandler NewPoly.MouseEnter, AddressOf Zone_Enter
        AddHandler NewPoly.MouseLeave, AddressOf Zone_Leave
        AddHandler NewPoly.MouseDown, AddressOf Zone_Click
        NewPoly.Fill.Opacity = Zone_Fill_UnSelected_Opacity


        'Zone Point(s)
        For Each P As PointD In z.Poly_Point_List
            NewPoly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(CDbl(P.x), CDbl(P.y)))
        Next

        'Add Title Sign
        For Each P As PointD In z.Title_Point_List
            Dim lbl As System.Windows.Controls.Label = Pulsar_Drawing.CreateText(New Microsoft.Maps.MapControl.WPF.Location(CDbl(P.x), CDbl(P.y)), titleLayer, z.Zone_Name, z.Zone_Name)
            AddHandler lbl.MouseEnter, AddressOf Zone_Enter
            AddHandler lbl.MouseLeave, AddressOf Zone_Leave
            AddHandler lbl.MouseDown, AddressOf Zone_Click
        Next

        zoneLayer.Children.Add(NewPoly)

        Return NewPoly
    End Function
    ''' <summary>
    ''' Rebuilds every zone's title labels from their stored points; used after a title is deleted
    ''' and after a rename.
    ''' </summary>
    Private Sub Refresh_Titles()
        titleLayer.Children.Clear()
        For Each z As Zone__Detail In Selected_Map.Zones
            For Each P As PointD In z.Title_Point_List
                Dim lbl As System.Windows.Controls.Label = Pulsar_Drawing.CreateText(New Microsoft.Maps.MapControl.WPF.Location(CDbl(P.x), CDbl(P.y)), titleLayer, z.Zone_Name, z.Zone_Name)
                AddHandler lbl.MouseEnter, AddressOf Zone_Enter
                AddHandler lbl.MouseLeave, AddressOf Zone_Leave
                AddHandler lbl.MouseDown, AddressOf Zone_Click
            Next
        Next
    End Sub

    ''' <summary>
    ''' Makes the side panel, the color label, the polygon's look and the pins match Selected_Zone
    ''' and the current mode. Called after any selection or point change.
    ''' </summary>
    Private Sub Refresh_Selected()
        If IsNothing(Selected_Zone) Then Return

        'Det Det
        Selected_ZD = Selected_Map.get_Setting(Selected_Zone.Zone_Name)

        'Set Title
        lblSelected_Zone.Text = Selected_Zone.Zone_Name

        'Add Color
        Dim c As System.Drawing.Color = Selected_Zone.Color
        ' Lightens the color for the label: each channel gains 60 if below 195, otherwise it
        ' becomes 255. Example: (100, 200, 50) becomes (160, 255, 110).
        If c.R < 195 Then
            c = System.Drawing.Color.FromArgb(c.R + 60, c.G, c.B)
        Else
            c = System.Drawing.Color.FromArgb(255, c.G, c.B)
        End If

        If c.B < 195 Then
            c = System.Drawing.Color.FromArgb(c.R, c.G, c.B + 60)
        Else
            c = System.Drawing.Color.FromArgb(c.R, c.G, 255)
        End If

        If c.G < 195 Then
            c = System.Drawing.Color.FromArgb(c.R, c.G + 60, c.B)
        Else
            c = System.Drawing.Color.FromArgb(c.R, 255, c.B)
        End If

        lblSelected_Zone.BackColor = c

        If IsNothing(Selected_ZD) Then
            'Create-> Add
            Selected_ZD = New Zone_Settings__Detail
            Selected_ZD.Title = Selected_Zone.Zone_Name
            Selected_Map.Zone_Settings.Add(Selected_ZD)
        End If

        With Selected_ZD
            ' The text boxes' TextChanged handler acts only while a box has focus, so filling them
            ' here does not mark changes.
            txtAddedETA.Text = .ETA_Adj
            txtAddedPrice.Text = .Price_Adj
            ' The checkbox handler is wired to Click, not CheckedChanged, so setting Checked from
            ' code does not write back or mark changes.
            cbNoAccount.Checked = .No_Account
            cbNoCore.Checked = .No_Public
            cbNoLocksmith.Checked = .No_Locksmith
            cbNoPick.Checked = .No_Pick

            cbTimeRange1.Checked = False
            cbTimeRange2.Checked = False

            dtpCore_Start.Value = .No_Public_Range__Start
            dtpCore_End.Value = .No_Public_Range__End

            dtpLS_Start.Value = .No_LS_Range__Start
            dtpLS_End.Value = .No_LS_Range__End

            txtMessage_To_Dispatch.Text = .Message
        End With

        'Make selected polygon highlighted to show
        If rbMap_Pan.Checked Or rbMap__Place_Titles.Checked Then
            Selected_Poly.Fill.Opacity = Zone_Fill_Selected_Opicty
            Selected_Poly.StrokeThickness = Zone_Stroke_Selected
            pinLayer.Children.Clear()
            Exit Sub
        End If

        Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity

        pinLayer.Children.Clear()
        Selected_Poly.StrokeThickness = Zone_Stroke_EditMode

        For Each p As PointD In Selected_Zone.Poly_Point_List
            ' Pins sit on the exact vertex values, which the Ctrl and Shift click handlers match
            ' against.
            add_Pin(p.x, p.y)
        Next
    End Sub
    ''' <summary>
    ''' Linear search over all pins by geo.Distance; returns Nothing when the layer is empty.
    ''' </summary>
    Private Function get_Closest__PushPin(loc As Microsoft.Maps.MapControl.WPF.Location) As Pushpin
        Dim r As Pushpin = Nothing
        Dim d As Decimal = 999999
        Dim dd As Decimal
        For Each c As Pushpin In pinLayer.Children
            dd = geo.Distance(c.Location.Latitude, c.Location.Longitude, loc.Latitude, loc.Longitude)

            If dd < d Then
                r = c
                d = dd
            End If
        Next

        Return r
    End Function
    Private Sub add_Pin(lat As Decimal, lon As Decimal)
        Dim pp As New Pushpin()
        pp.Location = New Microsoft.Maps.MapControl.WPF.Location(CDbl(lat), CDbl(lon))
        pp.Background = Pin_Color__Default
        pp.Tag = System.Guid.NewGuid

        pinLayer.Children.Add(pp)
    End Sub
    ''' <summary>
    ''' Returns the first polygon whose Tag equals the name, or Nothing.
    ''' </summary>
    Private Function get_Poly(id As String) As MapPolygon
        For Each c As MapPolygon In zoneLayer.Children
            If c.Tag = id Then
                Return c
            End If
        Next

        Return Nothing
    End Function

    'Zone Handlers
    Private Sub Zone_Click(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        ' Right-clicks are left to map__Mouse_Up for editing. A locked move blocks switching
        ' zones, and clicking the zone already selected does nothing.
        If e.ChangedButton = System.Windows.Input.MouseButton.Right Then Exit Sub
        'Already Selected
        If Pin_Move_Active Then Exit Sub
        If Not IsNothing(Selected_Zone) AndAlso Selected_Zone.Zone_Name = sender.Tag Then Exit Sub
        Zone_Select(sender.tag)
    End Sub

    ''' <summary>
    ''' Selects the zone with this exact name. A name that matches no zone clears the selection and
    ''' disables Delete.
    ''' </summary>
    Private Sub Zone_Select(title As String)
        For Each z As Zone__Detail In Selected_Map.Zones
            If z.Zone_Name = title Then
                ' Runs before the switch, so the old zone's polygon is restored from its stored
                ' points, dropping any preview, before it is dimmed.
                Refresh_Poly()
                If Not IsNothing(Selected_Zone) Then
                    Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
                    Selected_Poly.StrokeThickness = Zone_Stroke_UnSelected
                End If

                'Set Current
                Selected_Zone = z
                Selected_Poly = get_Poly(title)
                Refresh_Selected()
                ' Clearing the grid selection raises SelectionChanged again, but that handler
                ' exits when nothing is selected, so the call does not recurse.
                gxZones.SelectedItems.Clear()


                buttDeleteZone.Text = "Delete " & z.Zone_Name
                buttDeleteZone.Enabled = True
                Exit Sub
            End If
        Next
        buttDeleteZone.Enabled = False

        'No selected Yet
        Selected_Zone = Nothing
        Selected_Poly = Nothing
    End Sub
    Private Sub Zone_Leave(sender As Object, e As System.Windows.Input.MouseEventArgs)
        ' Restores the stroke after hover: the selected zone goes back to 4 in pan and title modes
        ' or 1 in edit-pins mode, and other zones go back to 1.
        Dim p As MapPolygon = get_Poly(sender.tag)

        If IsNothing(p) Then Exit Sub
        If Not IsNothing(Selected_Zone) AndAlso Selected_Zone.Zone_Name = sender.Tag Then
            If rbMap_Pan.Checked Or rbMap__Place_Titles.Checked Then
                p.StrokeThickness = Zone_Stroke_Selected
                Exit Sub
            End If
            p.StrokeThickness = Zone_Stroke_EditMode
            Exit Sub
        End If
        p.StrokeThickness = Zone_Stroke_UnSelected
    End Sub
    Private Sub Zone_Enter(sender As Object, e As System.Windows.Input.MouseEventArgs)
        ' Hovering thickens the outline to 4, except on the selected zone in edit-pins mode, which
        ' stays at 1.
        Dim p As MapPolygon = get_Poly(sender.tag)
        If IsNothing(p) Then Exit Sub

        If Not IsNothing(Selected_Zone) AndAlso Selected_Zone.Zone_Name = sender.Tag Then
            If rbMap_EditPins.Checked Then
                p.StrokeThickness = Zone_Stroke_EditMode
                Exit Sub
            End If
            p.StrokeThickness = Zone_Stroke_Highlighted
            Exit Sub
        End If

        p.StrokeThickness = Zone_Stroke_Highlighted
    End Sub

    'Other Controls


    Private Sub rbMap_EditPins_CheckedChanged(sender As Object, e As EventArgs) Handles rbMap_EditPins.CheckedChanged
    End Sub

    Private Sub rbMove_Pins_CheckedChanged(sender As Object, e As EventArgs) Handles rbMap__Place_Titles.CheckedChanged
    End Sub
    Private Sub buttMap__GotoCenter_Click(sender As Object, e As EventArgs) Handles buttMap__GotoCenter.Click
        Goto_Center()
    End Sub

    ''' <summary>
    ''' Uses the map's stored center and zoom level, not the current view.
    ''' </summary>
    Private Sub Goto_Center()
        If IsNothing(Selected_Map) Then Return

        Me.ucMap.show_Point(Selected_Map.Center_Point.Lat, Selected_Map.Center_Point.Lon, Selected_Map.Center_ZL)
    End Sub

    ''' <summary>
    ''' Stores the current view as the map's center and zoom, and counts that as a change to save.
    ''' </summary>
    Private Sub buttMap__Update_Center_Click(sender As Object, e As EventArgs) Handles buttMap__Update_Center.Click
        Dim Loc As Microsoft.Maps.MapControl.WPF.Location = ucMap.myMap.Center
        Selected_Map.Center_Point = New PointD(Loc.Latitude, Loc.Longitude)
        Selected_Map.Center_ZL = ucMap.myMap.ZoomLevel

        Changes_Made()

        'Confirm
        MessageBox.Show("Center & Zoom Level Updated")
    End Sub

    ''' <summary>
    ''' Runs for every mode switch, once for the button turning off and once for the one turning on,
    ''' so pins, highlight and any preview match the new mode.
    ''' </summary>
    Private Sub rbMap_Pan_CheckedChanged(sender As Object, e As EventArgs) Handles rbMap_EditPins.CheckedChanged, rbMap__Place_Titles.CheckedChanged, rbMap_Pan.CheckedChanged
        Refresh_Poly()
    End Sub
    Private Sub gxZones_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxZones.FormattingRow


    End Sub

    ''' <summary>
    ''' Selects the zone named in the first selected row, then pans to its polygon's centroid while
    ''' keeping the current zoom.
    ''' </summary>
    Private Sub gxZones_SelectionChanged(sender As Object, e As EventArgs) Handles gxZones.SelectionChanged
        If gxZones.SelectedItems.Count = 0 Then Exit Sub

        Dim Title As String = gxZones.SelectedItems(0).GetRow.Cells("Title").Value

        Zone_Select(Title)

        'Go to spot
        If Not IsNothing(Selected_Zone) Then
            Dim p As PointD = MMath.Compute2DPolygonCentroid(Selected_Zone.Poly_Point_List)
            If Not IsNothing(p) Then ucMap.show_Point(p, ucMap.myMap.ZoomLevel)
        End If
    End Sub
    ''' <summary>
    ''' Acts only on user typing, since only a focused box passes. All three boxes are written back
    ''' together with asterisks stripped, and the zone's grid row is refreshed.
    ''' </summary>
    Private Sub txtAddedETA_TextChanged(sender As Object, e As EventArgs) Handles txtAddedETA.TextChanged, txtAddedPrice.TextChanged, txtMessage_To_Dispatch.TextChanged
        If IsNothing(Selected_ZD) Then Exit Sub
        If sender.Focused Then
            Changes_Made()

            With Selected_ZD
                .Price_Adj = txtAddedPrice.Text.Trim.Replace("*", "")
                .ETA_Adj = txtAddedETA.Text.Trim.Replace("*", "")
                .Message = txtMessage_To_Dispatch.Text.Trim.Replace("*", "")

                'Update Line
                Refresh_Zones__Details__Update(Selected_ZD, Selected_Zone)
            End With
        End If
    End Sub
    ''' <summary>
    ''' The Save button's Enabled state is what FormClosing reads as unsaved changes.
    ''' </summary>
    Private Sub Changes_Made()
        buttSaveChanges.Enabled = True
        buttSaveChanges.Text = "Save Changes"
    End Sub
    ''' <summary>
    ''' Wired to Click, so only user clicks land here, including clicks on cbSnap. Both time-range
    ''' flags are always written as False.
    ''' </summary>
    Private Sub cbNoAccount_CheckedChanged(sender As Object, e As EventArgs) Handles cbSnap.Click, cbNoLocksmith.Click, cbNoCore.Click, cbNoPick.Click, cbNoAccount.Click, cbTimeRange1.Click, cbTimeRange2.Click
        If IsNothing(Selected_ZD) Then Exit Sub
        Changes_Made()
        With Selected_ZD
            .No_Account = cbNoAccount.Checked
            .No_Locksmith = cbNoLocksmith.Checked
            .No_Pick = cbNoPick.Checked
            .No_Public = cbNoCore.Checked

            .No_Public_Range = False
            .No_LS_Range = False

            Refresh_Zones__Details__Update(Selected_ZD, Selected_Zone)
        End With
    End Sub
    ''' <summary>
    ''' Writes all four picker values into the selected settings; it does not call Changes_Made.
    ''' </summary>
    Private Sub dtpCore_Start_ValueChanged(sender As Object, e As EventArgs) Handles dtpCore_End.ValueChanged, dtpCore_Start.ValueChanged, dtpLS_End.ValueChanged, dtpLS_Start.ValueChanged
        If IsNothing(Selected_ZD) Then Exit Sub

        With Selected_ZD
            .No_Public_Range__Start = dtpCore_Start.Value
            .No_Public_Range__End = dtpCore_End.Value

            .No_LS_Range__Start = dtpLS_Start.Value
            .No_LS_Range__End = dtpLS_End.Value
        End With
    End Sub
    ''' <summary>
    ''' The picker pair is enabled only while its checkbox is ticked.
    ''' </summary>
    Private Sub cbTimeRange1_CheckedChanged(sender As Object, e As EventArgs) Handles cbTimeRange1.CheckedChanged
        If cbTimeRange1.Checked Then
            dtpCore_End.Enabled = True
            dtpCore_Start.Enabled = True
        Else
            dtpCore_End.Enabled = False
            dtpCore_Start.Enabled = False
        End If
    End Sub

    Private Sub cbTimeRange2_CheckedChanged(sender As Object, e As EventArgs) Handles cbTimeRange2.CheckedChanged
        If cbTimeRange2.Checked Then
            dtpLS_End.Enabled = True
            dtpLS_Start.Enabled = True
        Else
            dtpLS_End.Enabled = False
            dtpLS_Start.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The button is enabled only by Zone_Select once a zone was found. It removes the zone and its
    ''' settings entry, clears all selection and pin state, and redraws every zone.
    ''' </summary>
    Private Sub buttDeleteZone_Click(sender As Object, e As EventArgs) Handles buttDeleteZone.Click
        Selected_Map.Zones.Remove(Selected_Zone)
        Selected_Map.Zone_Settings.Remove(Selected_ZD)

        'Delete
        Selected_Zone = Nothing
        Selected_Poly = Nothing
        Selected_ZD = Nothing
        Selected_Pin_To_Move = Nothing
        Selected_Pin_Locked = Nothing
        Pin_Move_Active = False
        pinLayer.Children.Clear()

        Refresh_Screen()
        buttDeleteZone.Enabled = False
        Changes_Made()
    End Sub

    ''' <summary>
    ''' The next right-button release on the map creates the zone there (see map__Mouse_Up and
    ''' Create_Zone).
    ''' </summary>
    Private Sub buttAddNewZone_Click(sender As Object, e As EventArgs) Handles buttAddNewZone.Click
        New_Zone_Mode = True
        buttAddNewZone.Text = "Right Mouse Click a Spot on the map"
        buttAddNewZone.Enabled = False
    End Sub

    ''' <summary>
    ''' Sends up to two independent requests: header 110 when the compiled map changed and 5005 when
    ''' a primary map's settings differ from the location's. Each disables the button and sets its
    ''' running flag; if neither changed, nothing is sent and the button stays enabled.
    ''' </summary>
    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        Dim m1 As String = Selected_Map.Compile()
        Dim m2 As String = Selected_Map.Export_Settings()

        Dim Title As String

        ' The map is sent only when its compiled form differs from Org_Map, the baseline taken
        ' when the screen was last reset or a save was last confirmed.
        If m1 <> Org_Map Then
            Org_Map__Sent = m1
            buttSaveChanges.Enabled = False
            Update_Map__Running = True
            buttSaveChanges.Text = "Please Wait..."


            If Is_Altmap Then
                Title = Logger.Title_This("Alt Zone Map")
            Else
                Title = Logger.Title_This("Primary Zone Map")
            End If
            ' "0" as the fourth string marks an ordinary map save, as opposed to the "1" sent by
            ' buttCopyMap_Click.
            Send_Data__Phaseout(110, Selected_Location.Loc_ID, Sections.Location_Settings, my_Page_ID, New String() {Selected_Map.Data, Is_Altmap.ToString, Title, "0"}, New Long() {Selected_Location.Loc_ID}, Nothing)
        End If

        ' Compared against the location's Zone_Details, which the 5005 success response updates.
        If Not Is_Altmap AndAlso Selected_Location.Zone_Details <> m2 Then 'Alt Map does not save this
            buttSaveChanges.Enabled = False
            Update_Settings__Running = True

            Title = Logger.Title_This("Zone Settings")
            buttSaveChanges.Text = "Please Wait..."
            Send_Data__Phaseout(5005, Selected_Location.Loc_ID, Sections.Location_Settings, my_Page_ID, New String() {m2, Title}, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Sends this map's data with header 110, the flag "1", and as the map-kind value the opposite
    ''' of Is_Altmap, so the other map is the one replaced. Only replacing the primary asks for
    ''' confirmation.
    ''' </summary>
    Private Sub buttCopyMap_Click(sender As Object, e As EventArgs) Handles buttCopyMap.Click
        'Replace Map
        If Is_Altmap Then
            If MessageBox.Show("This will replace your primary map with the following, continue?", "Replace Map", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then
                Exit Sub
            End If
        End If


        Dim Title As String

        If Not Is_Altmap Then
            Title = Logger.Title_This("Alt Zone Map Replaced with Primary Map")
        Else
            Title = Logger.Title_This("Primary Zone Map Replaced with Alt Map")
        End If


        buttCopyMap.Text = "Please Wait..."
        buttCopyMap.Enabled = False

        Send_Data__Phaseout(110, Selected_Location.Loc_ID, Sections.Location_Settings, my_Page_ID, New String() {Selected_Map.Data, (Not Is_Altmap).ToString, Title, "1"}, New Long() {Selected_Location.Loc_ID}, Nothing)
    End Sub

    ''' <summary>
    ''' Asks for a password, trims and upper-cases it, and sends header 120 with no data only when
    ''' it equals one of the two fixed strings; any other input does nothing.
    ''' </summary>
    Private Sub lblSendNow_Click(sender As Object, e As EventArgs) Handles lblSendNow.Click
        Dim pw = InputBox("Password").Trim

        If pw.ToUpper = "YOUR_PASSWORD_HERE" Or pw.ToUpper = "YOUR PASSWORD HERE" Then
            Send_Data__Phaseout(120, Selected_Location.Loc_ID, Sections.Location_Settings, my_Page_ID, Nothing, Nothing, Nothing)
            MessageBox.Show("Broadcast Sent")
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from Label1's color. A new brush is built with the chosen color's alpha,
    ''' and the unselected fill opacity is set on it again because the old brush's opacity is lost.
    ''' </summary>
    Private Sub buttZoneColor_Click(sender As Object, e As EventArgs) Handles buttZoneColor.Click
        If IsNothing(Selected_Zone) Then Exit Sub
        Dim cc As New ColorDialog
        cc.Color = Label1.BackColor

        If cc.ShowDialog() = DialogResult.OK Then 'Update Color
            Selected_Zone.Color = cc.Color
            Selected_Poly.Fill = New SolidColorBrush(System.Windows.Media.Color.FromArgb(Selected_Zone.Color.A, Selected_Zone.Color.R, Selected_Zone.Color.G, Selected_Zone.Color.B))
            Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
            Changes_Made()
        End If
    End Sub

    ''' <summary>
    ''' Writes the map data, a fixed marker string and the exported settings into one .pmapx file;
    ''' buttImportMap_Click splits on the same marker. Leaving through Exit Sub inside Using still
    ''' disposes the dialog.
    ''' </summary>
    Private Sub buttExportMap_Click(sender As Object, e As EventArgs) Handles buttExportMap.Click
        Try
            Selected_Map.ReBuild_Data()
            Dim Map As String = Selected_Map.Data
            Map += "(Akad33_f" & Selected_Map.Export_Settings

            'Get Filename
            Using savefile As New SaveFileDialog
            savefile.Filter = "Pulsar Map File (*.pmapx)|*.pmapx"
            If savefile.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

            'Now Save
            IO.File.WriteAllText(savefile.FileName, Map)
            MessageBox.Show("Map Exported")
            End Using
        Catch ex As Exception
            Logger.Record(ex, "Export Map", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the selection, stores the text cut at the export marker as the map data, passes the
    ''' whole text to Import_Settings, then redraws. Reset_Screen__GO makes the imported map the new
    ''' Org_Map baseline.
    ''' </summary>
    Private Sub buttImportMap_Click(sender As Object, e As EventArgs) Handles buttImportMap.Click
        Try
            Using openfile As New OpenFileDialog
            openfile.Filter = "Pulsar Map File (*.pmapx)|*.pmapx"
            If openfile.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

            'Read File
            Dim t As String = IO.File.ReadAllText(openfile.FileName)

            lblSelected_Zone.Text = "Select a Zone"
            lblSelected_Zone.BackColor = System.Drawing.Color.WhiteSmoke

            Selected_Poly = Nothing
            Selected_Zone = Nothing
            Selected_ZD = Nothing

            Selected_Map.Data = Cut(t, "(Akad33_f")

            Selected_Map.Import_Settings(t)
            Selected_Map.Set_Values()

            Reset_Screen__GO()
            End Using

        Catch ex As Exception
            Logger.Record(ex, "Import Map", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Needs both a selected zone and its settings entry. Names are compared trimmed and without
    ''' regard to case, skipping the zone itself by ID, and the rename happens only after the user
    ''' confirms.
    ''' </summary>
    Private Sub buttRename_Zone_Click(sender As Object, e As EventArgs) Handles buttRename_Zone.Click
        If IsNothing(Selected_Zone) Then Exit Sub
        If IsNothing(Selected_ZD) Then Exit Sub

        Dim Name As String = InputBox("Enter the new title", "").Trim

        If String.IsNullOrEmpty(Name) Then Exit Sub

        For Each z As Zone__Detail In Selected_Map.Zones
            If z.ID = Selected_Zone.ID Then Continue For

            If z.Zone_Name.ToUpper.Trim = Name.ToUpper.Trim Then
                MessageBox.Show("Name already used")
                Exit Sub
            End If
        Next

        If MessageBox.Show("Confirm Rename " & Selected_Zone.Zone_Name & " to " & Name, "Rename Zone", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then Exit Sub

        'Make Change
        Selected_Zone.Zone_Name = Name
        Selected_ZD.Title = Name

        ' The polygon's Tag must follow the new name, or get_Poly and the hover and click handlers
        ' could no longer find it.
        Selected_Poly.Tag = Name

        Refresh_Selected()
        Refresh_Titles()
        Refresh_Zones__Details()

        Changes_Made()
    End Sub

    Private Sub cbNoAccount_CheckedChanged_1(sender As Object, e As EventArgs) Handles cbNoAccount.CheckedChanged

    End Sub

    ''' <summary>
    ''' The button's own text is the state: "Hide Map" collapses the map panel, and any other text
    ''' shows it again.
    ''' </summary>
    Private Sub buttHideMap_Click(sender As Object, e As EventArgs) Handles buttHideMap.Click
        If buttHideMap.Text = "Hide Map" Then
            buttHideMap.Text = "Show Map"
            SplitContainer1.Panel1Collapsed = True
        Else
            buttHideMap.Text = "Hide Map"
            SplitContainer1.Panel1Collapsed = False
        End If
    End Sub
End Class

' Handles mouse input for a polygon-zone map editor on a WPF Bing map control, choosing the action
' from the radio-button mode and the Ctrl/Shift keys. A right-click creates zones or polygons,
' adds or removes title and center points, or moves, deletes and inserts vertices of the selected
' polygon. In pin-editing mode, mouse movement either highlights the pin nearest the cursor or
' previews a new vertex spliced into the nearest edge of the drawn polygon. Vertex data lives in
' Selected_PD while Selected_Poly is what is drawn: Refresh_Poly copies data to the drawing, and a
' plain right-click copies the previewed drawing back into the data. An optional snap pulls a
' clicked or hovered location onto a nearby vertex of another zone.
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Mapping.Bing
Imports Microsoft.Maps.MapControl.WPF
Imports System.Windows
Imports System.Windows.Media

Partial Public Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Map whose zones and Center_of_Zone list are edited; Refresh_Screen does nothing while it is
    ''' Nothing.
    ''' </summary>
    Dim Selected_Map As Zone_Map__Detail
    Dim testLayer As MapLayer
    Dim titleLayer As MapLayer
    Dim centerLayer As MapLayer
    Dim Selected_Zone As Zone__Detail
    ''' <summary>
    ''' Drawn shape of the selected polygon; while previewing, its Locations can hold one more point
    ''' than Selected_PD.Poly_Point_List.
    ''' </summary>
    Dim Selected_Poly As MapPolygon
    Dim Selected_PD As PRIRELOR.Mapping.Poly__Detail
    ''' <summary>
    ''' Pin nearest the cursor while Ctrl or Shift is held, chosen and coloured by map__Mouse_Move.
    ''' </summary>
    Private Selected_Pin_To_Move As Pushpin
    ''' <summary>
    ''' Pin fixed by the first Ctrl+right-click; the second Ctrl+right-click moves the vertex whose
    ''' coordinates equal this pin's location.
    ''' </summary>
    Private Selected_Pin_Locked As Pushpin

    ''' <summary>
    ''' Redraws zones and centers for the selected map, then recentres the view.
    ''' </summary>
    Private Sub Refresh_Screen()
        If IsNothing(Selected_Map) Then Exit Sub
        Refresh_Zones()
        Refresh_Centers()
        Goto_Center()
    End Sub


    Private Sub ucMap_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Acts on the right button only; new-zone mode is checked before new-polygon mode, and the
    ''' editing modes are reached only when neither is on.
    ''' </summary>
    Private Sub map__Mouse_Up(sender As Object, e As Input.MouseButtonEventArgs)
        If e.ChangedButton = Input.MouseButton.Right Then

            If New_Zone_Mode = True Then
                Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)
                Create_Zone(loc)
            ElseIf New_Poly_Mode Then
                Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)
                Create_Poly(loc)
            ElseIf rbMap__Place_Centers.Checked OrElse Not IsNothing(Selected_Zone) AndAlso Not IsNothing(Selected_PD) Then
                ' Any mode except pan marks the map as changed, before it is known whether this
                ' click alters anything.
                If rbMap_Pan.Checked = False Then
                    Changes_Made()
                End If
                If rbMap__Place_Titles.Checked Then
                    'Clicked on the point, now to add to the list
                    Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                    Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)

                    ' The location is passed ByRef, so snapping moves it onto a nearby vertex of
                    ' another zone before it is used.
                    If cbSnap.Checked Then
                        set_Snap__Other_Zones(loc)
                    End If


                    ' Shift+right-click removes the title point closest to the click; with an
                    ' empty title layer there is nothing to remove.
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        If titleLayer.Children.Count = 0 Then Exit Sub
                        Dim CL As PRIRELOR.Mapping.PointD = Selected_Zone.get_Closest__Title(loc)
                        If Not IsNothing(CL) Then
                            Selected_Zone.Title_Point_List.Remove(CL)
                            Refresh_Titles()
                        End If
                    Else
                        Dim newP = New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude)
                        ' A title point is kept only if it lies inside the selected polygon;
                        ' clicks outside it are ignored.
                        If Point_In_Poly(Selected_PD.Poly_Point_List.ToArray, newP) Then
                            Selected_Zone.Title_Point_List.Add(newP)
                            'Create New Sign:
                            Refresh_Titles__Insert(New Location(loc.Latitude, loc.Longitude), Selected_Zone.Zone_Name, Selected_PD.ID)
                        End If
                    End If
                ElseIf rbMap__Place_Centers.Checked Then
                    'Clicked on the point, now to add to the list
                    Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                    Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)

                    If cbSnap.Checked Then
                        set_Snap__Other_Zones(loc)
                    End If

                    ' Center points belong to the map, not the zone: Shift removes the nearest
                    ' one, otherwise a new one is appended.
                    If My.Computer.Keyboard.ShiftKeyDown Then
                        If centerLayer.Children.Count = 0 Then Exit Sub
                        Dim CL As PRIRELOR.Mapping.PointD = Selected_Map.get_Closest__Center(loc)
                        If Not IsNothing(CL) Then
                            Selected_Map.Center_of_Zone.Remove(CL)
                            Refresh_Centers()
                        End If
                    Else
                        Selected_Map.Center_of_Zone.Add(New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude))
                        Refresh_Centers()
                    End If
                ElseIf rbMap_EditPins.Checked Then
                    ' Ctrl+right-click moves a vertex in two clicks: the first locks the
                    ' highlighted pin, the second drops its vertex at the new location.
                    If My.Computer.Keyboard.CtrlKeyDown Then
                        'Moving a Pin
                        If IsNothing(Selected_Pin_To_Move) = False Then
                            Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                            Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)

                            If cbSnap.Checked Then
                                set_Snap__Other_Zones(loc)
                            End If

                            ' The vertex is found by exact equality with the locked pin's latitude
                            ' and longitude, so a pin whose location differs from its vertex by
                            ' any amount moves nothing.
                            If Pin_Move_Active Then
                                For Each P In Selected_PD.Poly_Point_List
                                    If P.x = Selected_Pin_Locked.Location.Latitude AndAlso P.y = Selected_Pin_Locked.Location.Longitude Then
                                        P.x = loc.Latitude
                                        P.y = loc.Longitude
                                        Selected_Pin_Locked = Nothing
                                        Selected_Pin_To_Move = Nothing
                                        Pin_Move_Active = False
                                        Refresh_Poly()
                                        'We selected the pin.
                                        Refresh_Selected_Poly()
                                        ' Leaving right after the change stops the For Each from
                                        ' going on over a list whose contents were just edited.
                                        Exit Sub
                                    End If
                                Next
                            Else
                                ' First click: remember the pin and recolour it so the next
                                ' Ctrl+right-click knows what to move.
                                Selected_Pin_Locked = Selected_Pin_To_Move
                                Selected_Pin_Locked.Background = Pin_Color__Selected_to_Move
                                Pin_Move_Active = True
                            End If
                        End If
                    ElseIf My.Computer.Keyboard.ShiftKeyDown Then
                        'Deleting a Pin
                        If Not IsNothing(Selected_Pin_To_Move) AndAlso Selected_PD.Poly_Point_List.Count > 3 Then
                            For Each P In Selected_PD.Poly_Point_List
                                If P.x = Selected_Pin_To_Move.Location.Latitude AndAlso P.y = Selected_Pin_To_Move.Location.Longitude Then
                                    ' Exit Sub follows the Remove at once, so the loop never
                                    ' advances past the removed item.
                                    Selected_PD.Poly_Point_List.Remove(P)
                                    Selected_Pin_Locked = Nothing
                                    Selected_Pin_To_Move = Nothing
                                    Pin_Move_Active = False
                                    Refresh_Poly()
                                    'We selected the pin.
                                    Refresh_Selected_Poly()
                                    Exit Sub
                                End If
                            Next
                        End If
                    Else
                        'Clicked on the polygon, to Allow for better editing, we are going to just write the list and then update from the list...
                        Dim mapPoint As Point = e.GetPosition(ucMap.MapUserControl1.Map)
                        Dim loc As Location = ucMap.MapUserControl1.Map.ViewportPointToLocation(mapPoint)

                        If cbSnap.Checked Then
                            set_Snap__Other_Zones(loc)
                        End If

                        ' Plain right-click commits the preview: Selected_Poly.Locations was
                        ' rebuilt by mouse movement with the floating point spliced in, so copying
                        ' it back makes that point a real vertex; with no drawn polygon the list
                        ' ends up empty.
                        Selected_PD.Poly_Point_List.Clear()
                        If IsNothing(Selected_Poly) = False Then
                            For Each L In Selected_Poly.Locations
                                Dim P As New PRIRELOR.Mapping.PointD(L.Latitude, L.Longitude)
                                Selected_PD.Poly_Point_List.Add(P)
                            Next
                        End If
                        ' Redraw from the committed list so the drawing and data agree again.
                        Refresh_Poly()
                        'We selected the pin.
                        Refresh_Selected_Poly()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only in pin-editing mode; holding Ctrl or Shift selects a pin, while no modifier
    ''' previews inserting a vertex on the nearest edge.
    ''' </summary>
    Private Sub map__Mouse_Move(sender As Object, e As Input.MouseEventArgs)
        If rbMap_EditPins.Checked = False Then Exit Sub
        Dim mapPoint As Point = e.GetPosition(ucMap.myMap)
        Dim loc As Location = ucMap.myMap.ViewportPointToLocation(mapPoint)

        Dim is_Snap As Boolean = False
        If rbMap_EditPins.Checked Then
            If My.Computer.Keyboard.CtrlKeyDown Or My.Computer.Keyboard.ShiftKeyDown Then
                ' While a move is locked, the highlighted pin is left alone so the second click
                ' acts on the locked one.
                If Pin_Move_Active = False Then
                    ' Takes the preview point back out of the drawn polygon while a modifier is
                    ' held, by removing the same Location object that the preview builder stored.
                    If IsNothing(Selected_Poly) = False Then Selected_Poly.Locations.Remove(Pin_Floater_Point)
                    Dim CP As Pushpin = get_Closest__PushPin(loc)
                    If Not IsNothing(CP) Then
                        ' Restores the previous pin's colour so only one pin is highlighted at a
                        ' time.
                        If Not IsNothing(Selected_Pin_To_Move) Then
                            Selected_Pin_To_Move.Background = Pin_Color__Default
                        End If
                        Selected_Pin_To_Move = CP
                        ' The colour shows what a right-click will do: the delete colour with
                        ' Shift, the highlight colour with Ctrl.
                        If My.Computer.Keyboard.ShiftKeyDown Then
                            CP.Background = Pin_Color__Selected_to_Delete
                        Else
                            CP.Background = Pin_Color__Highlight
                        End If
                    End If
                End If
            Else
                If cbSnap.Checked Then
                    ' The snap result tells the preview builder whether to keep the exact location
                    ' or nudge it off the edge.
                    is_Snap = set_Snap__Other_Zones(loc)
                End If


                ' Releasing the modifier clears the highlight and cancels any half-done two-click
                ' move.
                If Not IsNothing(Selected_Pin_To_Move) Then
                    Selected_Pin_To_Move.Background = Pin_Color__Default
                    Pin_Move_Active = False
                End If
                Build_New__Based_On_Line_Distance(loc, is_Snap, mapPoint)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pulls loc onto the nearest vertex of any polygon in the selected zone that lies closer than
    ''' 0.5 in geo.Distance units, and returns whether it moved; e.g. vertices at 0.3 and 0.2 give
    ''' the 0.2 one, and one at 0.7 is ignored.
    ''' </summary>
    Private Function set_Snap__In_Selected(ByRef loc As Location) As Boolean
        If IsNothing(Selected_Map) Then Return False
        If IsNothing(Selected_Zone) Then Return False

        Dim closest_Pin As New PRIRELOR.Mapping.PointD
        Dim closest_Dist As Decimal = 999999
        Dim AP As New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude)
        For Each PD In Selected_Zone.Poly_List
            For Each EP In PD.Poly_Point_List
                Dim dist = geo.Distance(EP.Lat, EP.Lon, loc.Latitude, loc.Longitude)
                ' A distance of zero is skipped, so a location already on a vertex is reported as
                ' not snapped.
                If dist <> 0 AndAlso dist < 0.5 AndAlso dist < closest_Dist Then
                    closest_Pin.Dup(EP)
                    closest_Dist = dist
                End If
            Next
        Next
        ' The starting value 999999 marks that no vertex qualified, leaving loc unchanged.
        If closest_Dist <> 999999 Then
            loc.Latitude = closest_Pin.Lat
            loc.Longitude = closest_Pin.Lon
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same nearest-vertex search as set_Snap__In_Selected but over the other zones of the map,
    ''' used so shared borders can line up.
    ''' </summary>
    Private Function set_Snap__Other_Zones(ByRef loc As Location) As Boolean
        If IsNothing(Selected_Map) Then Return False
        If IsNothing(Selected_Zone) Then Return False

        Dim closest_Pin As New PRIRELOR.Mapping.PointD
        Dim closest_Dist As Decimal = 999999
        Dim AP As New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude)
        For Each Z In Selected_Map.Zones
            ' Zones are told apart by Zone_Name, so any zone sharing the selected zone's name is
            ' skipped as well.
            If Z.Zone_Name <> Selected_Zone.Zone_Name Then
                For Each PD In Z.Poly_List
                    For Each EP In PD.Poly_Point_List
                        Dim dist = geo.Distance(EP.Lat, EP.Lon, loc.Latitude, loc.Longitude)
                        ' Vertices the selected zone already contains are excluded, so the snap
                        ' only joins points it does not yet share.
                        If dist <> 0 AndAlso dist < 0.5 AndAlso dist < closest_Dist AndAlso Selected_Zone.Contains_Point(EP) = False Then
                            closest_Pin.Dup(EP)
                            closest_Dist = dist
                        End If
                    Next
                Next
            End If
        Next
        If closest_Dist <> 999999 Then
            loc.Latitude = closest_Pin.Lat
            loc.Longitude = closest_Pin.Lon
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the drawn polygon from the vertex list, reading x as latitude and y as longitude;
    ''' this drops any preview point.
    ''' </summary>
    Private Sub Refresh_Poly()
        If IsNothing(Selected_Poly) = False AndAlso IsNothing(Selected_PD) = False Then
            Selected_Poly.Locations.Clear()
            For Each L In Selected_PD.Poly_Point_List
                Selected_Poly.Locations.Add(New Location(L.x, L.y))
            Next
        End If
    End Sub

#Region " Debug "
    ''' <summary>
    ''' Places a text label on the test layer at the given coordinates.
    ''' </summary>
    Private Sub Add_Sign_Test(ByVal stxt As String, ByVal lat As Decimal, ByVal lon As Decimal)
        Dim tb As New Controls.TextBlock
        tb.Text = stxt
        tb.FontSize = 14
        'Clicked on the point, now to add to the list
        testLayer.AddChild(tb, New Location(lat, lon))
    End Sub
#End Region


    ''' <summary>
    ''' Redraws the selected polygon with the cursor location spliced into the edge nearest to it,
    ''' and leaves Pin_Add__A, Pin_Add__B and Pin_Floater_Point describing that preview.
    ''' </summary>
    Private Sub Build_New__Based_On_Line_Distance(ByVal loc As Location, ByVal is_Snap As Boolean, ByVal Mouse_Point As Point)
        If IsNothing(Selected_Zone) Then Exit Sub
        If IsNothing(Selected_PD) Then Exit Sub
        If IsNothing(Selected_Poly) Then Exit Sub
        ' At least two vertices are needed to form an edge.
        If Selected_PD.Poly_Point_List.Count < 2 Then Exit Sub

        Selected_Poly.Locations.Clear()
        Dim New_Locations As New List(Of PRIRELOR.Mapping.PointD)
        Dim new_Add As New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude)

        Dim A As New PRIRELOR.Mapping.PointD(0, 0)
        Dim B As New PRIRELOR.Mapping.PointD(0, 0)
        Dim Closest As New PRIRELOR.Mapping.PointD
        Dim Closest_Dist As Decimal = 999999
        Dim newMM As New PRIRELOR.Mapping.PointD

        ' Each vertex X is paired with the next one, and the last with the first, so the closing
        ' edge is tested too.
        For X = 0 To Selected_PD.Poly_Point_List.Count - 1
            Dim PA = Selected_PD.Poly_Point_List.Item(X)
            ' Vertices with a zero latitude or longitude are not used as the start of an edge.
            If Not ((PA.x = 0 Or PA.y = 0)) Then
                Dim PB As PRIRELOR.Mapping.PointD
                If X = 0 Then
                    PB = Selected_PD.Poly_Point_List.Item(X + 1)
                ElseIf X = Selected_PD.Poly_Point_List.Count - 1 Then
                    PB = Selected_PD.Poly_Point_List.Item(0)
                Else
                    PB = Selected_PD.Poly_Point_List.Item(X + 1)
                End If
                ' Distance from the cursor to edge PA–PB; newMM is read back as the nearest point
                ' on that edge.
                Dim Dist As Decimal = PRIRELOR.Mapping.MMath.DistanceFromPointToLine(new_Add, PA, PB, newMM)
                If Dist < Closest_Dist Then
                    Closest_Dist = Dist
                    A.Dup(PA)
                    B.Dup(PB)
                    Closest.Dup(newMM)
                End If
            End If
        Next

        ' Endpoints of the chosen edge are copied to class-level fields for use outside this
        ' method.
        Pin_Add__A.Dup(A)
        Pin_Add__B.Dup(B)


        Dim Found_End As Boolean = False

        'If we are not on a point, we want to add the point at the mouse point shifted to the side that the calculated inner point is.
        If is_Snap = False Then
            ' Unless snapped, the cursor's screen point is nudged 2 pixels on each axis, the
            ' direction chosen by comparing the cursor with the nearest edge point; e.g. a
            ' latitude above that point shifts X by −2, otherwise +2.
            Dim MousePoint__Shift As New Point
            If loc.Latitude > Closest.Lat Then
                MousePoint__Shift.X = Mouse_Point.X - 2
            Else
                MousePoint__Shift.X = Mouse_Point.X + 2
            End If
            If loc.Longitude > Closest.Lon Then
                MousePoint__Shift.Y = Mouse_Point.Y - 2
            Else
                MousePoint__Shift.Y = Mouse_Point.Y + 2
            End If
            loc = ucMap.myMap.ViewportPointToLocation(MousePoint__Shift)
        End If
        ' Stored so map__Mouse_Move can later remove this exact Location from the drawn polygon.
        Pin_Floater_Point = loc
        ' Copies vertices in order and inserts the floating point once, at the first vertex
        ' matching A or B; e.g. with P0..P3 and edge P1–P2 the result is P0,P1,F,P2,P3, while for
        ' the closing edge P3–P0 it is F,P0,P1,P2,P3, still between P3 and P0 around the ring.
        For X = 0 To Selected_PD.Poly_Point_List.Count - 1
            Dim PA = Selected_PD.Poly_Point_List.Item(X)
            If Found_End = False Then
                If (PA.x = A.x And PA.y = A.y) Or (PA.x = B.x And PA.y = B.y) Then
                    Found_End = True
                    If X = Selected_PD.Poly_Point_List.Count - 1 Then
                        Dim PB = Selected_PD.Poly_Point_List.Item(0)
                        ' If the next vertex (wrapping to the first) is the other endpoint, the
                        ' point goes after the current vertex; otherwise the current vertex is the
                        ' later endpoint and the point goes before it.
                        If (PB.x = A.x And PB.y = A.y) Or (PB.x = B.x And PB.y = B.y) Then
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                        End If
                    Else
                        Dim PB = Selected_PD.Poly_Point_List.Item(X + 1)
                        If (PB.x = A.x And PB.y = A.y) Or (PB.x = B.x And PB.y = B.y) Then
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                        End If
                    End If
                Else
                    Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                End If
            Else
                Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Preview variant that splices the cursor location between the two vertices nearest to it by
    ''' straight distance, rather than onto the nearest edge.
    ''' </summary>
    Private Sub Build_New__Based_On_Point_Distance(ByVal loc As Location)
        If IsNothing(Selected_PD) Then Exit Sub
        If Selected_PD.Poly_Point_List.Count < 2 Then Exit Sub

        Selected_Poly.Locations.Clear()
        Dim New_Locations As New List(Of PRIRELOR.Mapping.PointD)
        Dim new_Add As New PRIRELOR.Mapping.PointD(loc.Latitude, loc.Longitude)

        Dim A As New PRIRELOR.Mapping.PointD(0, 0)
        Dim B As New PRIRELOR.Mapping.PointD(0, 0)
        ' Closest_Dist tracks vertex A and Closest_Dist2 tracks vertex B; together they keep the
        ' two smallest distances seen.
        Dim Closest_Dist As Decimal = 999999
        Dim Closest_Dist2 As Decimal = 999999

        Dim PX As New PRIRELOR.Mapping.PointD
        For X = 0 To Selected_PD.Poly_Point_List.Count - 1
            Dim PA = Selected_PD.Poly_Point_List.Item(X)
            If Not ((PA.x = 0 Or PA.y = 0)) Then
                Dim PB As PRIRELOR.Mapping.PointD
                Dim PC As PRIRELOR.Mapping.PointD
                If X = 0 Then
                    PB = Selected_PD.Poly_Point_List.Item(Selected_PD.Poly_Point_List.Count - 1)
                    PC = Selected_PD.Poly_Point_List.Item(X + 1)
                ElseIf X = Selected_PD.Poly_Point_List.Count - 1 Then
                    PB = Selected_PD.Poly_Point_List.Item(X - 1)
                    PC = Selected_PD.Poly_Point_List.Item(0)
                Else
                    PB = Selected_PD.Poly_Point_List.Item(X - 1)
                    PC = Selected_PD.Poly_Point_List.Item(X + 1)
                End If
                Dim Dist As Decimal = geo.Distance(PA.x, PA.y, loc.Latitude, loc.Longitude)
                ' A closer point replaces the larger of the two; e.g. distances 5,3,4 leave A at
                ' the 4 vertex and B at the 3 vertex, dropping the 5.
                If Dist < Closest_Dist2 Then
                    If Closest_Dist2 < Closest_Dist Then
                        Closest_Dist = Closest_Dist2
                        A.Dup(B)
                    End If
                    Closest_Dist2 = Dist
                    B.Dup(PA)
                ElseIf Dist < Closest_Dist Then
                    If Closest_Dist < Closest_Dist2 Then
                        Closest_Dist2 = Closest_Dist
                        B.Dup(A)
                    End If
                    Closest_Dist = Dist
                    A.Dup(PA)
                End If
            End If
        Next


        ' Exposes the two chosen vertices through the same class-level fields as the edge-based
        ' preview.
        Pin_Add__A.Dup(A)
        Pin_Add__B.Dup(B)

        Dim Found_End As Boolean = False


        Pin_Floater_Point = loc
        ' Same insertion as the edge-based preview, so the point lands next to the first of A or B
        ' met in list order.
        For X = 0 To Selected_PD.Poly_Point_List.Count - 1
            Dim PA = Selected_PD.Poly_Point_List.Item(X)
            If Found_End = False Then
                If (PA.x = A.x And PA.y = A.y) Or (PA.x = B.x And PA.y = B.y) Then
                    Found_End = True
                    If X = Selected_PD.Poly_Point_List.Count - 1 Then
                        Dim PB = Selected_PD.Poly_Point_List.Item(0)
                        If (PB.x = A.x And PB.y = A.y) Or (PB.x = B.x And PB.y = B.y) Then
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                        End If
                    Else
                        Dim PB = Selected_PD.Poly_Point_List.Item(X + 1)
                        If (PB.x = A.x And PB.y = A.y) Or (PB.x = B.x And PB.y = B.y) Then
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                            Selected_Poly.Locations.Add(loc)
                        Else
                            Selected_Poly.Locations.Add(loc)
                            Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                        End If
                    End If
                Else
                    Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
                End If
            Else
                Selected_Poly.Locations.Add(New Location(PA.x, PA.y))
            End If
        Next
    End Sub

    Private Sub Find_Point__Insert()

    End Sub


End Class

' Handles the zones and polygons of the map editor: it creates a zone or polygon as a square
' around a clicked map location, draws each zone's polygons and titles onto map layers, and
' mirrors zone settings into the Janus grid and the detail panel. It also tracks which polygon is
' selected and shows its vertices as pushpins for editing. The shared state is Selected_Map,
' Selected_Zone, Selected_PD (the polygon data) and Selected_Poly (the drawn MapPolygon). The
' drawn shapes link back to the data through the polygon Guid stored in each MapPolygon's Tag. The
' creation methods change the data first, then redraw, then call Changes_Made.
Imports System.Windows.Input
Imports System.Windows.Media
Imports Janus.Windows.GridEX
Imports Microsoft.Maps.MapControl.WPF
Imports WelroTra.PRIRELOR.Mapping


Partial Public Class frm_Map_Editor_v2
    Inherits Form

#Region " Create "

    ''' <summary>
    ''' Builds a zone from a click: a blank or cancelled name ends creation, and a name already in
    ''' use sends the user back to the prompt. Otherwise it makes a 0.1 degree square around the
    ''' point. For example, a click at 40, -75 gives corners (40.05,-74.95), (39.95,-74.95),
    ''' (39.95,-75.05) and (40.05,-75.05).
    ''' </summary>
    Private Sub Create_Zone(ByVal l As Location)
        New_Zone_Mode = False
        Dim p As New PointD(l.Latitude, l.Longitude)

NL:
        ' The name is trimmed and any asterisks are removed before the empty check. A cancelled
        ' InputBox returns an empty string, so it takes the exit path.
        Dim N As String = InputBox("Enter title for this new Zone.", "New Zone").Trim.Replace("*", "")
        If String.IsNullOrEmpty(N) Then
            buttAddNewZone.Text = "Add New Zone"
            buttAddNewZone.Enabled = True
            Exit Sub
        End If
        For Each x In Selected_Map.Zones
            ' Both names are upper-cased, so "North" and "NORTH" count as the same name. GoTo NL
            ' asks again until the name is unique or blank.
            If x.Zone_Name.ToUpper = N.ToUpper Then
                MessageBox.Show("This zone name is already in use: " & x.Zone_Name)
                GoTo NL
            End If
        Next

        Selected_Zone = New Zone__Detail With {.ID = IDSS.Misc.Get_Special_ID, .Zone_Name = N}
        ' The new Guid is what the drawn MapPolygon carries in its Tag, so get_Poly and
        ' get_Poly_Detail can find this polygon later.
        Selected_PD = New Poly__Detail With {.ID = Guid.NewGuid}
        ' The corners are added in turn around the square so the outline never crosses itself.
        Selected_PD.Poly_Point_List.Add(New PointD(CDbl(p.x) + 0.05, CDbl(p.y) + 0.05))
        Selected_PD.Poly_Point_List.Add(New PointD(CDbl(p.x) - 0.05, CDbl(p.y) + 0.05))
        Selected_PD.Poly_Point_List.Add(New PointD(CDbl(p.x) - 0.05, CDbl(p.y) - 0.05))
        Selected_PD.Poly_Point_List.Add(New PointD(CDbl(p.x) + 0.05, CDbl(p.y) - 0.05))
        Selected_Zone.Poly_List.Add(Selected_PD)
        Randomize()
        ' Rnd() * 255 rounded by CInt gives each channel a value from 0 to 255. Only R, G and B
        ' are used when drawing.
        Selected_Zone.Color = System.Drawing.Color.FromArgb(CInt(Rnd() * 255), CInt(Rnd() * 255), CInt(Rnd() * 255))
        Selected_Map.Zones.Add(Selected_Zone)
        Proly_Deselect()
        ' Only the new zone is appended to the grid and layers, because the existing zones are
        ' already drawn.
        Refresh_Zones__This(Selected_Zone)
        Refresh__Selected_Zone()
        Changes_Made()
        buttAddNewZone.Text = "Add New Zone"
        buttAddNewZone.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds another square to the zone that is already selected, so Selected_Zone must be set
    ''' before this runs.
    ''' </summary>
    Private Sub Create_Poly(ByVal l As Location)
        New_Poly_Mode = False
        buttAddPoly.Enabled = True

        Refresh_Poly()

        Dim p As New PointD(l.Latitude, l.Longitude)
        Dim PD As New Poly__Detail With {.ID = Guid.NewGuid}
        PD.Poly_Point_List.Add(New PointD(CDbl(p.x) + 0.05, CDbl(p.y) + 0.05))
        PD.Poly_Point_List.Add(New PointD(CDbl(p.x) - 0.05, CDbl(p.y) + 0.05))
        PD.Poly_Point_List.Add(New PointD(CDbl(p.x) - 0.05, CDbl(p.y) - 0.05))
        PD.Poly_Point_List.Add(New PointD(CDbl(p.x) + 0.05, CDbl(p.y) - 0.05))
        Selected_Zone.Poly_List.Add(PD)

        ' Clearing Selected_PD leaves no polygon in edit mode after the redraw.
        Selected_PD = Nothing
        Proly_Deselect()
        ' The layers and grid are rebuilt so each polygon, title and row of the zone is drawn once.
        Refresh_Zones()
        Refresh__Selected_Zone()
        Changes_Made()
    End Sub

#End Region

#Region " Refresh - Zones "

    ''' <summary>
    ''' Fully rebuilds the grid rows, zone polygons and titles from Selected_Map. An exception is
    ''' logged and not rethrown, so the layers can be left partly filled.
    ''' </summary>
    Private Sub Refresh_Zones()
        Try
            gxZones.ClearItems()
            zoneLayer.Children.Clear()
            titleLayer.Children.Clear()

            For Each x In Selected_Map.Zones
                Refresh_Zones__This(x)
            Next
            gxZones.AutoSizeColumns()
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Create Zones", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds only the grid rows and leaves the map layers as they are.
    ''' </summary>
    Private Sub Refresh_Zones__Details()
        gxZones.ClearItems()
        For Each x In Selected_Map.Zones
            Refresh_Zones__Details__Update__Set(gxZones.AddItem, x)
        Next
        gxZones.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Updates the first grid row whose ID cell matches the zone. If no row matches, nothing
    ''' changes.
    ''' </summary>
    Private Sub Refresh_Zones__Details__Update(ByRef z As Zone__Detail)
        For Each xRow As GridEXRow In gxZones.GetRows()
            If xRow.Cells("ID").Value = z.ID Then
                Refresh_Zones__Details__Update__Set(xRow, z)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills one grid row, showing zero or false settings as blank so only non-default settings
    ''' stand out. For example, an ETA_Adjustment of 10 shows "+ 10 mins", and a Price_Adjustment of
    ''' 5 uses the current culture's currency format.
    ''' </summary>
    Private Sub Refresh_Zones__Details__Update__Set(ByRef xRow As GridEXRow, ByRef z As Zone__Detail)
        With xRow
            .BeginEdit()

            .Cells("ID").Value = z.ID
            .Cells("Title").Value = z.Zone_Name
            .Cells("ETA Adj").Value = IIf(z.ETA_Adjustment = 0, "", "+ " & z.ETA_Adjustment & " mins")
            .Cells("ETA Over").Value = z.ETA_Override
            .Cells("Price Adj").Value = IIf(z.Price_Adjustment = 0, "", "+ " & z.Price_Adjustment.ToString("c"))
            .Cells("No Coverage").Value = IIf(z.No_Coverage, "No Coverage", "")
            .Cells("Locksmith Only").Value = IIf(z.Locksmith_Only, "LS Only", "")
            .Cells("Sub-Area Pricing").Value = IIf(z.Sub_Area_Pricing, "Sub-Area Pricing", "")
            .Cells("Auto Change to Loc").Value = z.Auto_Select_location
            Dim S As String = z.get_Account_Rules
            ' The sentinel texts "No Account Rules" and "No Services Excluded" must match exactly
            ' to be blanked.
            .Cells("Account Rules").Value = IIf(S = "No Account Rules", "", S)
            S = get_Services_Excluded(z)
            .Cells("Services Excluded").Value = IIf(S = "No Services Excluded", "", S)
            .Cells("Message to Dispatch").Value = z.Message_To_Dispatch

            .Cells("Lanmenix").Value = z.get_Lanmenix_Setting

            .EndEdit()
        End With
    End Sub
    ''' <summary>
    ''' Draws one MapPolygon per polygon of the zone, with hover and click handlers. It then places
    ''' each title point on the first polygon that contains it, tagged with that polygon's Guid.
    ''' </summary>
    Private Sub Refresh_Zones__This(ByRef z As Zone__Detail, Optional ByVal dont_add_to_gx As Boolean = False)
        If Not dont_add_to_gx Then Refresh_Zones__Details__Update__Set(gxZones.AddItem, z)

        For Each x In z.Poly_List
            Dim Poly As MapPolygon = New MapPolygon With {.ToolTip = z.Zone_Name, .Tag = x.ID}
            Poly.Locations = New LocationCollection
            ' The brush is fully opaque, and Fill.Opacity sets the see-through level below.
            Poly.Fill = New SolidColorBrush(System.Windows.Media.Color.FromArgb(255, z.Color.R, z.Color.G, z.Color.B))
            Poly.Stroke = New SolidColorBrush(System.Windows.Media.Color.FromArgb(255, 0, 0, 0))
            Poly.Stroke.Opacity = 1
            Poly.StrokeThickness = Zone_Stroke_UnSelected
            AddHandler Poly.MouseEnter, AddressOf Zone_Enter
            AddHandler Poly.MouseLeave, AddressOf Zone_Leave
            AddHandler Poly.MouseDown, AddressOf Zone_Click
            Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
            For Each p In x.Poly_Point_List
                Poly.Locations.Add(New Location(CDbl(p.x), CDbl(p.y)))
            Next
            zoneLayer.Children.Add(Poly)
        Next

        ' GoTo L skips the fallback once a containing polygon is found, so a title inside
        ' overlapping polygons is drawn only once.
        For Each t In z.Title_Point_List
            For Each x In z.Poly_List
                If Bing.Point_In_Poly(x.Poly_Point_List.ToArray, t) Then
                    Dim T_Label = Pulsar_Drawing.CreateText(New Location(CDbl(t.x), CDbl(t.y)), titleLayer, z.Zone_Name, x.ID)
                    AddHandler T_Label.MouseEnter, AddressOf Title_Enter
                    AddHandler T_Label.MouseLeave, AddressOf Title_Leave
                    AddHandler T_Label.MouseDown, AddressOf Title_Click
                    GoTo L
                End If
            Next
            ' A title outside every polygon is tagged with the zone name and gets no mouse
            ' handlers.
            Pulsar_Drawing.CreateText(New Location(CDbl(t.x), CDbl(t.y)), titleLayer, z.Zone_Name, z.Zone_Name)
L:
        Next
    End Sub

    ''' <summary>
    ''' Each center point gets a fresh random Guid tag, so these pins are not linked to any zone or
    ''' polygon.
    ''' </summary>
    Private Sub Refresh_Centers()
        centerLayer.Children.Clear()
        For Each x In Selected_Map.Center_of_Zone
            Dim Pin As Pushpin = New Pushpin() With {.Location = New Location(CDbl(x.x), CDbl(x.y)), .Background = Pin_Color__Center, .Tag = Guid.NewGuid}
            centerLayer.Children.Add(Pin)
        Next
    End Sub
    ''' <summary>
    ''' Redraws titles for all zones the same way Refresh_Zones__This does, without touching
    ''' polygons or grid rows.
    ''' </summary>
    Private Sub Refresh_Titles()
        titleLayer.Children.Clear()
        For Each x In Selected_Map.Zones
            For Each t In x.Title_Point_List
                For Each p In x.Poly_List
                    If Bing.Point_In_Poly(p.Poly_Point_List.ToArray, t) Then
                        Refresh_Titles__Insert(New Location(CDbl(t.x), CDbl(t.y)), x.Zone_Name, p.ID)
                        GoTo L
                    End If
                Next
                Pulsar_Drawing.CreateText(New Location(CDbl(t.x), CDbl(t.y)), titleLayer, x.Zone_Name, x.Zone_Name)
L:
            Next
        Next
    End Sub
    Private Sub Refresh_Titles__Insert(ByVal Point As Location, ByVal Zone_Name As String, ByVal ID As Guid)
        Dim T_Label = Pulsar_Drawing.CreateText(Point, titleLayer, Zone_Name, ID)
        AddHandler T_Label.MouseEnter, AddressOf Title_Enter
        AddHandler T_Label.MouseLeave, AddressOf Title_Leave
        AddHandler T_Label.MouseDown, AddressOf Title_Click
    End Sub

#Region " --> Selected Zone "

    ''' <summary>
    ''' Copies the selected zone's settings into the panel, showing zero values as blank.
    ''' </summary>
    Private Sub Refresh__Selected_Zone()
        If IsNothing(Selected_Zone) Then Exit Sub
        lblSelected_Zone.Text = Selected_Zone.Zone_Name
        lblSelected_Zone.BackColor = Selected_Zone.get_Color_Brighter
        With Selected_Zone
            txtOOAPayroll.Text = IDSS.Currency.Empty_Or_Money(.OOA_To_Payroll)
            txtAddedETA.Text = IIf(.ETA_Adjustment = 0, "", .ETA_Adjustment)
            txtAddedPrice.Text = IIf(.Price_Adjustment = 0, "", .Price_Adjustment.ToString("c"))
            txtETA_Override_Min.Text = IIf(.ETA_Override_Min = 0, "", .ETA_Override_Min)
            txtETA_Override_Max.Text = IIf(.ETA_Override_Max = 0, "", .ETA_Override_Max)
            txtLanmenix_AutoAssign.Text = .Lanmenix_AutoAssign__Delay
            cbLanmenix_AutoAssign.Checked = .Lanmenix_AutoAssign__Enabled
            txtMessage_To_Dispatch.Text = .Message_To_Dispatch
            cbSubArea_Pricing.Checked = .Sub_Area_Pricing
            cbLocksmith_Only.Checked = .Locksmith_Only
            cbNo_Coverage.Checked = .No_Coverage
            cbInformational.Checked = .Informational_Only
            ' An Auto_Select_Location of 0 means no location. An ID that finds no location leaves
            ' the combo text unchanged.
            If .Auto_Select_Location = 0 Then
                cmbAutoChangeToLoc.Text = ""
            Else
                Dim l = IDSS.Location.Locations.Get_Location(.Auto_Select_Location)
                If Not IsNothing(l) Then cmbAutoChangeToLoc.Text = l.Loc_Name__Full
            End If
        End With
        Refresh__Services_Excluded()
        Refresh__Account_Rules()

    End Sub

#End Region

#End Region

#Region " Refresh - Poly "

    ''' <summary>
    ''' In pan, title or center mode the polygon is unhighlighted. In any other mode, the vertex
    ''' pins are rebuilt from Selected_PD, so Selected_PD must describe Selected_Poly.
    ''' </summary>
    Private Sub Refresh_Selected_Poly()
        If IsNothing(Selected_Poly) Then Exit Sub
        If rbMap_Pan.Checked Or rbMap__Place_Titles.Checked Or rbMap__Place_Centers.Checked Then
            UnSelected_Selected_Poly()
        Else
            Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
            pinLayer.Children.Clear()
            Selected_Poly.StrokeThickness = Zone_Stroke_EditMode
            For Each x In Selected_PD.Poly_Point_List
                add_Pin(x.x, x.y)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Restores the normal stroke and removes all vertex pins.
    ''' </summary>
    Private Sub UnSelected_Selected_Poly()
        If IsNothing(Selected_Poly) Then Exit Sub
        Selected_Poly.Fill.Opacity = Zone_Fill_Selected_Opicty
        Selected_Poly.StrokeThickness = Zone_Stroke_UnSelected
        pinLayer.Children.Clear()
    End Sub

    ''' <summary>
    ''' Scans every pin in pinLayer and keeps the nearest one, starting from 999999 as the bound.
    ''' Because the test is strict, a tie keeps the earlier pin, and an empty layer returns Nothing.
    ''' </summary>
    Private Function get_Closest__PushPin(ByVal loc As Location) As Pushpin
        Dim Ret As Pushpin = Nothing
        Dim Dist As Decimal = 999999
        For Each P As Pushpin In pinLayer.Children
            Dim N As Decimal = IDSS.Mapping.geo.Distance(P.Location.Latitude, P.Location.Longitude, loc.Latitude, loc.Longitude)
            If N < Dist Then
                Ret = P
                Dist = N
            End If
        Next
        Return Ret
    End Function

    Private Sub add_Pin(ByVal lat As Decimal, ByVal lon As Decimal)
        ' Each pin gets its own Guid tag, and its Decimal coordinates are converted to Double for
        ' the map.
        Dim Pin As Pushpin = New Pushpin() With {.Location = New Location(CDbl(lat), CDbl(lon)), .Background = Pin_Color__Default, .Tag = Guid.NewGuid}
        pinLayer.Children.Add(Pin)
    End Sub

#End Region

    ''' <summary>
    ''' Matches on the Guid in the Tag and returns Nothing when none matches. Every child of
    ''' zoneLayer is cast to MapPolygon.
    ''' </summary>
    Private Function get_Poly(ByVal id As Guid) As MapPolygon
        For Each x As MapPolygon In zoneLayer.Children
            If CType(x.Tag, Guid) = id Then Return x
        Next
        Return Nothing
    End Function


    Private Sub Zone_Select(ByVal title As String)
        Dim z = Selected_Map.get_Zone(title)
        If IsNothing(z) Then Exit Sub
        ' Only switching to a different zone refreshes the panel and clears the grid selection, so
        ' the grid does not stay on the old zone.
        If IsNothing(Selected_Zone) OrElse Selected_Zone.ID <> z.ID Then
            Selected_Zone = z
            Refresh__Selected_Zone()
            gxZones.SelectedItems.Clear()
            buttDeleteZone.Text = "Delete " & z.Zone_Name
            buttDeleteZone.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' If the Tag finds no polygon data, Selected_PD becomes Nothing while Selected_Poly keeps its
    ''' old value.
    ''' </summary>
    Private Sub Poly_Select(ByRef Target_Poly As MapPolygon)
        Refresh_Poly()
        Selected_PD = Selected_Map.get_Poly_Detail(CType(Target_Poly.Tag, Guid))
        If IsNothing(Selected_PD) Then Exit Sub

        ' The previous polygon is returned to the unselected look before the new one takes its
        ' place.
        If Not IsNothing(Selected_Poly) Then
            Selected_Poly.Fill.Opacity = Zone_Fill_UnSelected_Opacity
            Selected_Poly.StrokeThickness = Zone_Stroke_UnSelected
        End If

        Selected_Poly = Target_Poly
        Refresh_Selected_Poly()
        buttDeletePoly.Enabled = True
    End Sub

#Region " Titles "

    ''' <summary>
    ''' Right clicks are ignored, and so are clicks while a pin is being moved. Selection happens
    ''' only when the title belongs to a different zone, matched by name through the polygon's
    ''' ToolTip.
    ''' </summary>
    Private Sub Title_Click(sender As Object, e As MouseButtonEventArgs)
        If e.ChangedButton = MouseButton.Right Then Exit Sub
        Dim Target_Poly = get_Poly(sender.Tag)
        If IsNothing(Target_Poly) OrElse Pin_Move_Active Then Exit Sub
        If IsNothing(Selected_Zone) OrElse Not Selected_Zone.Zone_Name = Target_Poly.ToolTip Then
            Zone_Select(Target_Poly.ToolTip)
            Poly_Select(Target_Poly)
        End If
    End Sub

    ''' <summary>
    ''' Sets the title's polygon stroke on mouse leave. The selected zone gets the selected stroke
    ''' in pan or title mode and the edit stroke otherwise; other zones get the unselected stroke.
    ''' </summary>
    Private Sub Title_Leave(sender As Object, e As System.Windows.Input.MouseEventArgs)
        Dim Target_Poly = get_Poly(sender.Tag)
        If IsNothing(Target_Poly) Then Exit Sub
        If Not IsNothing(Selected_Zone) AndAlso Selected_Zone.Zone_Name = sender.ToolTip Then
            If rbMap_Pan.Checked Or rbMap__Place_Titles.Checked Then
                Target_Poly.StrokeThickness = Zone_Stroke_Selected
            Else
                Target_Poly.StrokeThickness = Zone_Stroke_EditMode
            End If

        Else
            Target_Poly.StrokeThickness = Zone_Stroke_UnSelected
        End If
    End Sub

#End Region

End Class

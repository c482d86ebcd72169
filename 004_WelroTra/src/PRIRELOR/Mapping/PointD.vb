Imports Microsoft.Maps.MapControl.WPF

Namespace PRIRELOR.Mapping
Public Class PointD
    Public x, y As Decimal

    Private Const key_mid As String = ","
    Private Const key_end As String = "*"

    ''' <summary>
    ''' Writes "x,y,*" in invariant culture so a comma decimal separator never collides with the
    ''' field delimiter; for example x=1.5, y=-2 gives "1.5,-2,*".
    ''' </summary>
    Function Compile() As String
        Dim s As String = ""
        s &= x.ToString(System.Globalization.CultureInfo.InvariantCulture) & key_mid
        s &= y.ToString(System.Globalization.CultureInfo.InvariantCulture) & key_mid
        s &= key_end

        Return s
    End Function
    ''' <summary>
    ''' Takes one block up to "*" from the caller's string and then reads x and y from it in order.
    ''' A value that fails to parse leaves that coordinate at 0, because TryParse writes zero on
    ''' failure.
    ''' </summary>
    Sub DeCompile(ByRef sBlock As String)
        Dim block As String = Cut(sBlock, key_end)
        Decimal.TryParse(Cut(block, key_mid), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, x)
        Decimal.TryParse(Cut(block, key_mid), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, y)
    End Sub

    Property Lat() As Decimal
        Get
            Return x
        End Get
        Set(ByVal value As Decimal)
            x = value
        End Set
    End Property

    Property Lon() As Decimal
        Get
            Return y
        End Get
        Set(ByVal value As Decimal)
            y = value
        End Set
    End Property

    Sub New()
        x = 0D
        y = 0D
    End Sub

    Sub New(ByVal x_lat As Decimal, ByVal y_lon As Decimal)
        x = x_lat
        y = y_lon
    End Sub

    ''' <summary>
    ''' Copies the values rather than the reference, so later edits to d do not show up in this
    ''' point.
    ''' </summary>
    Sub Dup(ByRef d As PointD)
        x = d.x
        y = d.y
    End Sub

End Class

Public Class Poly__Detail
    Public ID As Guid

    Public Poly_Point_List As New List(Of PointD)
    Const key_mid As String = "siel"
    Const key_end As String = "l~nn}"

    Sub New()
    End Sub

    Sub New(ByRef sBlock As String)
        DeCompile(sBlock)
    End Sub
    '
    Function Compile() As String
        Dim s As String = ""
        Dim pl As String = ""
        For Each l As PointD In Poly_Point_List
            pl &= l.x.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & l.y.ToString(System.Globalization.CultureInfo.InvariantCulture) & "*"
        Next
        '
        s &= ID.ToString & key_mid
        s &= pl & key_mid

        s &= key_end
        Return s
    End Function

    ''' <summary>
    ''' Clears the current points before reading, so calling it twice does not append duplicates.
    ''' For example the point text "1.5,-2*3,4*" yields two points, (1.5,-2) and (3,4).
    ''' </summary>
    Sub DeCompile(ByRef sBlock As String)
        Dim block As String = Cut(sBlock, key_end)

        Poly_Point_List.Clear()

        ID = sGuid(Cut(block, key_mid))
        Dim vb As String = Cut(block, key_mid)
        ' The loop relies on each Cut removing the text it returns from vb, so it ends once every
        ' "x,y*" pair has been consumed.
        While Not String.IsNullOrEmpty(vb)
            Dim u As New PointD
            Decimal.TryParse(Cut(vb, ","), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, u.x)
            Decimal.TryParse(Cut(vb, "*"), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, u.y)
            Poly_Point_List.Add(u)
        End While
    End Sub

End Class

Public Class Zone_Map__Detail
    Private Const FILE_TAG As String = "Zone_Map__Detail"

    Public Loc_ID As Long ' COF
    Const Midkey As String = "slk`"
    Friend Const ZndKey As String = "g_^yl"

    Public Zones As New List(Of Zone__Detail)

    ''' <summary>
    ''' Center_Point and Center_ZL are the map's default view. Center_of_Zone is a separate list of
    ''' points searched by get_Closest__Center.
    ''' </summary>
    Public Center_Point As PointD ' Exact Center of file
    Public Center_ZL As Integer ' Center Zoom level

    Public Center_of_Zone As New List(Of PointD)
    ' Center_ZL, Center_Point in Master File Map

    '
    Private title_Layer As MapLayer

    Public Last_Changed As DateTime

    ''' <summary>
    ''' Returns Nothing when there are no centres, or when no distance falls below the 99999999
    ''' starting value. Otherwise it returns the list entry itself, not a copy. When distances tie,
    ''' the first one found is kept.
    ''' </summary>
    Function get_Closest__Center(ByVal p As PointD) As PointD
        '....Find the closest zone center
        Dim u As PointD
        Dim my_closest As PointD
        Dim my_dist As Decimal
        Dim dist As Decimal

        If Center_of_Zone.Count = 0 Then
            u = Nothing
        Else
            'Search the list....
            my_closest = New PointD
            my_dist = 99999999
            For Each a In Center_of_Zone
                dist = geo.Distance(p, a)
                If dist < my_dist Then
                    my_closest = a
                    my_dist = dist
                End If
            Next
            '

            If my_dist = 99999999 Then
                u = Nothing
            Else
                'Return the center
                u = my_closest
            End If
        End If

        Return u
    End Function

    Function Compile() As String ' Master Key
        ' Zones, Center
        Dim s As String = ""

        s &= Loc_ID.ToString & Midkey

        Dim st As String = ""
        For Each z In Zones
            st &= z.Compile_v1
        Next

        s &= st & Midkey

        st = ""
        For Each i In Center_of_Zone
            st &= i.Compile
        Next

        s &= st & Midkey

        '
        If IsNothing(Center_Point) Then Center_Point = New PointD
        s &= Center_Point.Compile & Midkey

        s &= Center_ZL.ToString & Midkey
        '
        s &= ZndKey

        Return s
    End Function
    ''' <summary>
    ''' Consumes one record up to ZndKey from data and rebuilds the lists from empty. Each nested
    ''' reader must take exactly its own block so that the while loops reach an empty string.
    ''' Last_Changed records the load time, not a value read from the record.
    ''' </summary>
    Sub Decompile(ByRef data As String)
        Dim s As String = Cut(data, ZndKey)
        Loc_ID = sLong(Cut(s, Midkey))
        '

        Dim vb As String = Cut(s, Midkey) ' Load the Zones....
        '
        Zones.Clear()
        Dim z As Zone__Detail
        While Not String.IsNullOrEmpty(vb)
            z = New Zone__Detail
            z.Decompile_v1(vb)
            Zones.Add(z)
        End While

        ' Center of Zone
        vb = Cut(s, Midkey)
        Center_of_Zone.Clear()
        Dim p As PointD
        While Not String.IsNullOrEmpty(vb)
            p = New PointD
            p.DeCompile(vb)
            Center_of_Zone.Add(p)
        End While
        '
        Center_Point = New PointD : Center_Point.DeCompile(Cut(s, Midkey))
        Center_ZL = sInt(Cut(s, Midkey))

        Last_Changed = Now
    End Sub

    ''' <summary>
    ''' Uses a starting value of 999999 and leaves the result as Nothing when the list is empty or
    ''' no centre is closer than that.
    ''' </summary>
    Friend Function get_Closest__Center(ByVal loc As Microsoft.Maps.MapControl.WPF.Location) As PointD
        '....Find the closest zone center
        Dim u As PointD = Nothing
        Dim my_closest As Decimal

        Dim my_dist As Decimal = 999999
        Dim a As PointD
        For Each a In Center_of_Zone
            my_closest = geo.Distance(a.x, a.y, CDec(loc.Latitude), CDec(loc.Longitude))
            If my_closest < my_dist Then
                u = a
                my_dist = my_closest
            End If
        Next

        '
        Return u
    End Function
    ''' <summary>
    ''' Returns the first zone whose name equals title, or Nothing when none does.
    ''' </summary>
    Friend Function get_Zone(ByVal title As String) As Zone__Detail
        For Each z In Zones
            If z.Zone_Name = title Then Return z
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks zones in list order and each zone's polygons in turn. The first polygon containing
    ''' the point decides, so overlapping zones resolve to the earlier one.
    ''' </summary>
    Friend Function get_Zone(ByVal point As PointD) As Zone__Detail
        For Each z In Zones
            For Each l In z.Poly_List
                If Bing.Point_In_Poly(l.Poly_Point_List.ToArray, point) Then Return z
            Next
        Next
        Return Nothing
    End Function
    Friend Function get_Poly_Detail(ByVal id As Guid) As Poly__Detail
        For Each z In Zones
            For Each l In z.Poly_List
                If l.ID = id Then Return l
            Next
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Parses data in the older Map_Manager__Detail layout and then copies its content in through
    ''' the overload below.
    ''' </summary>
    Sub Import(ByRef data As String)
        Dim old As New Map_Manager__Detail
        old.Data = data
        old.Set_Values()
        Import(old)
    End Sub
    ''' <summary>
    ''' Zones are taken over from old and each is converted by Shift_Old_Data. Center_Point is
    ''' copied through Dup, so it is not shared with old. Loc_ID and Center_of_Zone are not touched.
    ''' </summary>
    Sub Import(ByRef old As Map_Manager__Detail)
        Zones.Clear()
        Zones.AddRange(old.Zones.ToArray)
        '
        For Each z In Zones
            z.Shift_Old_Data()
        Next

        Center_Point = New PointD : Center_Point.Dup(old.Center_Point)
        Center_ZL = old.Center_ZL

    End Sub

    ''' <summary>
    ''' Each z.Import is expected to consume one settings entry from s, or the loop would not end.
    ''' An entry is applied only to the first zone with a matching name, and entries that match no
    ''' zone are dropped.
    ''' </summary>
    Sub Import_Loc_Settings(ByVal s As String)
        While Not String.IsNullOrEmpty(s)
            Dim z As New Zone_Settings__Detail
            z.Import(s)

            For Each l In Zones
                If l.Zone_Name = z.Title Then
                    l.ETA_Adjustment = sDecimal(z.ETA_Adj)
                    l.Price_Adjustment = sDecimal(z.Price_Adj)
                    l.Message_To_Dispatch = z.Message
                    '
                    Exit For
                End If
            Next
        End While
    End Sub
    Sub New()
    End Sub

    ''' <summary>
    ''' Stores titleLayer for the hover handler, which needs it later. Zones that are auto-selected
    ''' or whose names contain CHANGE, SWITCH or DO NOT COVER are skipped. An exception is logged
    ''' and ends drawing, leaving the polygons already added on the layer.
    ''' </summary>
    Friend Sub draw_Zones(ByVal layerZones As MapLayer, ByVal titleLayer As MapLayer)
        '....Draw out the zones.
        Try
            title_Layer = titleLayer

            Dim m_Poly As Microsoft.Maps.MapControl.WPF.MapPolygon

            Dim disable_map_lines As Boolean = My.Settings.Disable_Map_Lines
            For Each z In Zones
                If z.Auto_Select_Location <= 0 AndAlso Not z.Zone_Name.ToUpper.Contains("CHANGE ") AndAlso Not z.Zone_Name.ToUpper.Contains("SWITCH ") AndAlso Not z.Zone_Name.ToUpper.Contains("DO NOT COVER") Then
                    For Each p In z.Poly_List
                        m_Poly = New Microsoft.Maps.MapControl.WPF.MapPolygon
                        m_Poly.ToolTip = z.Zone_Name
                        m_Poly.Locations = New Microsoft.Maps.MapControl.WPF.LocationCollection
                        ' The fill alpha is forced to 255 and transparency comes only from Opacity
                        ' 0.3 below, so the stroke fades along with the fill.
                        m_Poly.Fill = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, z.Color.R, z.Color.G, z.Color.B))
                        m_Poly.Stroke = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Colors.Black)
                        If disable_map_lines Then
                            m_Poly.StrokeThickness = 0
                        Else
                            m_Poly.StrokeThickness = 4
                        End If

                        AddHandler m_Poly.MouseEnter, AddressOf draw_Zones__Enter
                        '
                        m_Poly.Tag = z.Zone_Name & "Z,e8&" & z.Collect_Title_Data

                        m_Poly.Opacity = 0.3

                        For Each l As PointD In p.Poly_Point_List
                            m_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(l.x, l.y))
                        Next
                        '
                        layerZones.Children.Add(m_Poly)
                        '
                    Next
                End If
            Next

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "draw_Zones", FILE_TAG, False)
        End Try
        '
    End Sub
    ''' <summary>
    ''' Unlike draw_Zones, this filters out only names containing CHANGE and wires no hover handler.
    ''' Each zone name is placed once per polygon.
    ''' </summary>
    Friend Sub draw_Zones__Full(ByVal layerZones As MapLayer, ByVal titleLayer As MapLayer)
        '....Draw out the zones.
        Try
            title_Layer = titleLayer

            Dim m_Poly As Microsoft.Maps.MapControl.WPF.MapPolygon
            Dim o As PointD

            Dim disable_map_lines As Boolean = My.Settings.Disable_Map_Lines
            For Each z In Zones
                If z.Auto_Select_Location <= 0 AndAlso Not z.Zone_Name.ToUpper.Contains("CHANGE ") Then
                    For Each p In z.Poly_List
                        m_Poly = New Microsoft.Maps.MapControl.WPF.MapPolygon
                        m_Poly.ToolTip = z.Zone_Name
                        m_Poly.Locations = New Microsoft.Maps.MapControl.WPF.LocationCollection
                        m_Poly.Fill = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, z.Color.R, z.Color.G, z.Color.B))
                        m_Poly.Stroke = New System.Windows.Media.SolidColorBrush(System.Windows.Media.Colors.Black)
                        If disable_map_lines Then
                            m_Poly.StrokeThickness = 0
                        Else
                            m_Poly.StrokeThickness = 4
                        End If

                        m_Poly.Tag = z.Zone_Name

                        m_Poly.Opacity = 0.3

                        For Each l As PointD In p.Poly_Point_List
                            m_Poly.Locations.Add(New Microsoft.Maps.MapControl.WPF.Location(l.x, l.y))
                        Next
                        '
                        '
                        ' Add the title here.
                        Dim br As String = z.Collect_Title_Data
                        ' The Exit While makes this run at most once, using only the first "x,y*"
                        ' pair from the title data.
                        While br <> ""
                            o = New PointD(0, 0)
                            o.x = sDecimal(Cut(br, ",")) : o.y = sDecimal(Cut(br, "*"))
                            '.....Place the Zone Name.
                            Pulsar_Drawing.PlaceText(New Microsoft.Maps.MapControl.WPF.Location(o.x, o.y), title_Layer, z.Zone_Name, True)
                            Exit While
                        End While
                        '
                        layerZones.Children.Add(m_Poly)
                        '
                    Next
                End If
            Next

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "draw_Zones", FILE_TAG, False)
        End Try
        '
    End Sub

    ''' <summary>
    ''' Clears any previous titles and writes the hovered zone's name at every position listed after
    ''' the marker. For example, a Tag of "North" + marker + "1,2*3,4*" places "North" twice.
    ''' title_Layer must already have been set by draw_Zones.
    ''' </summary>
    Private Sub draw_Zones__Enter(ByVal sender As Microsoft.Maps.MapControl.WPF.MapPolygon, ByVal e As System.Windows.Input.MouseEventArgs)
        Dim data As String = sender.Tag
        If String.IsNullOrEmpty(data) Then Exit Sub
        '
        ' Show the Titles

        title_Layer.Children.Clear()

        Dim t As String = Cut(data, "Z,e8&")
        Dim u As PointD
        While data <> ""
            u = New PointD(0, 0)
            u.x = sDecimal(Cut(data, ",")) : u.y = sDecimal(Cut(data, "*"))
            '.....Place the Zone Name.
            Pulsar_Drawing.PlaceText(New Microsoft.Maps.MapControl.WPF.Location(u.x, u.y), title_Layer, t, False)
        End While

    End Sub

    Private Sub draw_Zones__Full__Enter(ByVal sender As Microsoft.Maps.MapControl.WPF.MapPolygon, ByVal e As System.Windows.Input.MouseEventArgs)
        Dim data As String = sender.Tag
        If String.IsNullOrEmpty(data) Then Exit Sub

    End Sub


End Class
End Namespace

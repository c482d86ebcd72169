' Looks up an address through the Bing Maps REST Locations service on a worker thread and shows
' the answer on a WPF map hosted in this WinForms control, which can also draw coloured zone
' polygons with titles. Search_This packs the query into a LookUp_Details and starts
' Search__Thread. That thread tries the five-part Geocode first and the broader three-part Geocode
' second; each builds a URL, fetches XML through GetXmlResponse and parses it with Get_Points.
' Results return to the UI thread through Invoke: a single result is pinned at once by
' single_Point, while several fill the gx grid, and selecting a row there pins it. The layers are
' added in the order zone, title, pin, so pins draw above titles and titles above zones.
Imports Microsoft.Maps.MapControl.WPF
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Windows.Media
Imports System.Windows.Controls
Imports WelroTra.PRIRELOR.Mapping

Public Class ucMap_Lookup
    ''' <summary>
    ''' Coordinates of the latest pin placed by single_Point; add_Point and display_Point leave them
    ''' unchanged.
    ''' </summary>
    Public Last_Lat As Decimal
    Public Last_Lon As Decimal
    Private myMap As Map
    Private pinLayer As Microsoft.Maps.MapControl.WPF.MapLayer
    Private zoneLayer As Microsoft.Maps.MapControl.WPF.MapLayer
    Private titleLayer As Microsoft.Maps.MapControl.WPF.MapLayer
    ''' <summary>
    ''' Zone map last drawn by the Zone_Map__Detail overload of Create_Zones; the list overload sets
    ''' it back to Nothing.
    ''' </summary>
    Private Selected_Map As Zone_Map__Detail = Nothing
    ''' <summary>
    ''' Set by Get_Points from the response's EstimatedTotal on every parsed reply, including 0; it
    ''' keeps its old value when no XML arrives.
    ''' </summary>
    Public Result_Count As Integer = 0
    ''' <summary>
    ''' Loc_ID of the location whose zones are drawn; the list overload of Create_Zones compares
    ''' against it to skip redrawing, and Reset_Zones sets it to 0.
    ''' </summary>
    Private Selected_Loc_ID As Long = 0
    ''' <summary>
    ''' Raised when more than one result was put in the grid, so the host can let the user choose.
    ''' </summary>
    Public Event Selection_List_Required()
    ''' <summary>
    ''' Raised by GetXmlResponse, which runs on the search worker thread, so handlers run off the UI
    ''' thread.
    ''' </summary>
    Public Event Failed_To_Map()

    Const FILE_TAG As String = "ucMap Lookup"
    ''' <summary>
    ''' Raised by single_Point after the view has moved to the pin.
    ''' </summary>
    Public Event Mapped_Pinned(title As String, position As IDSS.Mapping.PointD)
    Public Event Mapped_Failed()
    ''' <summary>
    ''' Section names the method that failed; the "Search Thread" case is raised on the worker
    ''' thread.
    ''' </summary>
    Public Event Mapped_Errored(Section As String, ex As Exception)
    ''' <summary>
    ''' Matches Show_Results so the worker can hand it the result list through Invoke.
    ''' </summary>
    Private Delegate Sub Show_Results_Del(ByRef rList As List(Of Map_Result__Detail))

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Try
            ' Credentials are set before the map is read or given layers.
            MapUserControl1.Map.CredentialsProvider = New ApplicationIdCredentialsProvider("YOUR_BING_MAPS_KEY")

            myMap = MapUserControl1.Map


            ' Layer order sets drawing order: zones at the bottom, titles over them, pins on top.
            zoneLayer = New Microsoft.Maps.MapControl.WPF.MapLayer()
            myMap.Children.Add(zoneLayer)

            titleLayer = New Microsoft.Maps.MapControl.WPF.MapLayer()
            myMap.Children.Add(titleLayer)

            pinLayer = New Microsoft.Maps.MapControl.WPF.MapLayer()
            myMap.Children.Add(pinLayer)

            ' Column keys are used by name in Show_Results and gx_SelectionChanged; the hidden lat
            ' and lon columns carry the coordinates read back when a row is selected.
            gx.RootTable = New Janus.Windows.GridEX.GridEXTable

            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Result") With {.Width = 200})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Type") With {.Width = 60, .Visible = False})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Confidence") With {.Width = 60})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("lat") With {.Visible = False})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("lon") With {.Visible = False})

        Catch ex As Exception
            ' Here and throughout, message boxes appear only when IDSS.PADD.Mgr.Activated is
            ' False; otherwise the failure passes silently at this point.
            If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("ucMapping Initilize Error: " + ex.Message)
        End Try

    End Sub
    Private Sub ucMap_Lookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub ElementHost1_ChildChanged(sender As Object, e As System.Windows.Forms.Integration.ChildChangedEventArgs)

    End Sub

    Public Sub Cleanup()

    End Sub
    ''' <summary>
    ''' Clears zones and titles but leaves pins. Resetting the ID makes the next list-based
    ''' Create_Zones redraw even for the same location; a location whose Loc_ID is itself 0 still
    ''' matches and is skipped.
    ''' </summary>
    Public Sub Reset_Zones()
        zoneLayer.Children.Clear()
        titleLayer.Children.Clear()
        Selected_Loc_ID = 0
    End Sub
    Public Sub Create_Zones(zList As List(Of Zone__Detail), zHeader As Zone__Detail, location As IDSS.Location.Location__Detail, Optional do_not_reset As Boolean = False)
        Try

            ' If this is called twice with Loc_ID 42, only the first call draws; the second
            ' returns without touching the layers, even when zList differs.
            If Selected_Loc_ID = location.Loc_ID Then
                Exit Sub
            Else

                Selected_Map = Nothing
                Selected_Loc_ID = location.Loc_ID
            End If
            ' With do_not_reset, the existing polygons and titles stay and the new polygons are
            ' stacked on them, but no titles are added for the new zones.
            If Not do_not_reset Then
                zoneLayer.Children.Clear()
                titleLayer.Children.Clear()
            End If
            Dim disableLines As Boolean = My.Settings.Disable_Map_Lines

            For Each zone In zList
                Dim polygon As MapPolygon = New MapPolygon()
                polygon.ToolTip = zone.Zone_Name

                polygon.Locations = New LocationCollection()

                ' Alpha is forced to 255 whatever the zone colour carries; the translucency comes
                ' from the Opacity of 0.3 set below.
                polygon.Fill = New SolidColorBrush(Color.FromArgb(255, zone.Color.R, zone.Color.G, zone.Color.B))
                polygon.Stroke = New SolidColorBrush(Colors.Black)
                ' The setting is read once per call, so a change takes effect on the next redraw.
                If disableLines Then
                    polygon.StrokeThickness = 0
                Else
                    polygon.StrokeThickness = 4
                End If
                polygon.Opacity = 0.3

                Dim loc As IDSS.Mapping.PointD
                'Zone Ranges_______________________________________________________________
                For Each loc In zone.Collect_PointD
                    ' PointD x is used as latitude and y as longitude, matching the
                    ' Location(latitude, longitude) order.
                    polygon.Locations.Add(New Location(loc.x, loc.y))

                Next
                'Titles______________________________________________________________
                If Not do_not_reset Then
                    For Each loc In zone.Collect_Title_PointD
                        ' One label is placed per title point, so a zone with two title points
                        ' shows its name twice.
                        IDSS.Mapping.Pulsar_Drawing.PlaceText(New Location(loc.x, loc.y), titleLayer, zone.Zone_Name, False)
                    Next
                End If
                zoneLayer.Children.Add(polygon)
            Next


        Catch ex As Exception
            ' Errors are logged, not rethrown; polygons added before the failure stay on the map.
            IDSS.Loggingx.Logger.Record(ex, "Create Zones", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the list overload, this one never skips on a repeated location, so it redraws on
    ''' every call with a non-Nothing map. A Nothing map returns early and leaves the layers and the
    ''' stored state as they were.
    ''' </summary>
    Public Sub Create_Zones(ByRef SelectedMap As Zone_Map__Detail, location As IDSS.Location.Location__Detail, Optional do_not_reset As Boolean = False)


        Try

            If IsNothing(SelectedMap) Then
                Exit Sub
            Else

                Selected_Map = SelectedMap
                Selected_Loc_ID = location.Loc_ID
            End If
            If Not do_not_reset Then
                zoneLayer.Children.Clear()
                titleLayer.Children.Clear()
            End If
            Dim disableLines As Boolean = My.Settings.Disable_Map_Lines
            For Each zone In Selected_Map.Zones

                ' Each entry of Poly_List becomes its own polygon, all sharing the zone's name,
                ' colour and stroke.
                For Each poly In zone.Poly_List
                    Dim polygon As MapPolygon = New MapPolygon()
                    polygon.ToolTip = zone.Zone_Name
                    polygon.Locations = New LocationCollection()
                    polygon.Fill = New SolidColorBrush(Color.FromArgb(255, zone.Color.R, zone.Color.G, zone.Color.B))
                    polygon.Stroke = New SolidColorBrush(Colors.Black)
                    If disableLines Then
                        polygon.StrokeThickness = 0
                    Else
                        polygon.StrokeThickness = 4
                    End If


                    Dim loc As IDSS.Mapping.PointD
                    'Zone Ranges_______________________________________________________________
                    For Each loc In poly.Poly_Point_List
                        polygon.Locations.Add(New Location(loc.x, loc.y))

                    Next
                    polygon.Opacity = 0.3
                    zoneLayer.Children.Add(polygon)

                Next
                'Titles______________________________________________________________
                If Not do_not_reset Then
                    ' Titles are placed once per zone, not once per polygon.
                    For Each loc As IDSS.Mapping.PointD In zone.Title_Point_List
                        IDSS.Mapping.Pulsar_Drawing.PlaceText(New Location(loc.x, loc.y), titleLayer, zone.Zone_Name, False)
                    Next
                End If
            Next


        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Create Zones", FILE_TAG, False)
        End Try
    End Sub
    ''' <summary>
    ''' Returns at once; the outcome arrives later through the Mapped_* and Selection_List_Required
    ''' events. The city values "z9" and "N9" are replaced with a fixed city and state before the
    ''' query is built.
    ''' </summary>
    Public Sub Search_This(address As String, city As String, zipcode As String, state As String, country As String)

        If city = "z9" Or city = "N9" Then
            city = "Lafayette"
            state = "LA"
        End If
        ' Only the exact string "USA" is rewritten; "CA" later selects the query-string form in
        ' Geocode.
        If country = "USA" Then
            country = "US"
        End If

        Dim atrd As Threading.Thread
        Dim o As New LookUp_Details

        o.address = address
        o.city = city
        o.zipcode = zipcode
        o.state = state
        o.country = country
        ' Each call starts a new foreground thread, so overlapping searches can finish in any
        ' order, and the last one to finish decides what is shown.
        atrd = New Threading.Thread(AddressOf Search__Thread)
        atrd.Start(o)


    End Sub
    ''' <summary>
    ''' Runs off the UI thread; every UI change goes through Invoke, which blocks this thread until
    ''' the UI thread has run the delegate.
    ''' </summary>
    Private Sub Search__Thread(o As LookUp_Details)
        Dim rList As List(Of Map_Result__Detail)
        Try
            rList = Geocode(o.address, o.city, o.zipcode, o.state, o.country)

            ' Nothing and an empty list both mean no match. The fallback drops city and zip code
            ' and sends only the address line with country and state.
            If IsNothing(rList) OrElse rList.Count = 0 Then
                rList = Geocode(o.address, o.country, o.state)
                If IsNothing(rList) OrElse rList.Count = 0 Then
                    Invoke(New MethodInvoker(AddressOf No_Results))
                Else
                    Invoke(New Show_Results_Del(AddressOf Show_Results), {rList})
                End If


            ElseIf rList.Count = 1 Then
                ' A single match with no AddressLine counts as no result when
                ' IDSS.PADD.Mgr.Activated is True; otherwise it is still pinned.
                If String.IsNullOrEmpty(rList(0).AddressLine) Then
                    If IDSS.PADD.Mgr.Activated Then
                        Invoke(New MethodInvoker(AddressOf No_Results))
                    Else
                        Invoke(New Show_Results_Del(AddressOf Show_Results), {rList})
                    End If
                Else
                    Invoke(New Show_Results_Del(AddressOf Show_Results), {rList})
                End If
            Else
                Invoke(New Show_Results_Del(AddressOf Show_Results), {rList})
            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Search Thread", FILE_TAG, False)
            ' Raised from the worker thread, unlike the events raised inside Show_Results.
            RaiseEvent Mapped_Errored("Search Thread", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke.
    ''' </summary>
    Private Sub No_Results()
        If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("No Results")
        RaiseEvent Mapped_Failed()
    End Sub
    ''' <summary>
    ''' Search__Thread only calls this with at least one result. One result is pinned straight away
    ''' and the grid is hidden; several fill the grid without pinning until a row is selected.
    ''' </summary>
    Private Sub Show_Results(ByRef rList As List(Of Map_Result__Detail))
        Try
            If rList.Count = 1 Then
                Dim d = rList(0)
                single_Point(d.Name, d.Lat, d.Lon)
                gx.Visible = False
            Else

                ' The grid is cleared first so it lists only this search's results.
                gx.ClearItems()
                For Each d In rList
                    With gx.AddItem
                        ' BeginEdit and EndEdit wrap the cell writes so each row is committed as a
                        ' whole.
                        .BeginEdit()
                        .Cells("Result").Value = d.Name
                        .Cells("Type").Value = d.EntityType
                        .Cells("Confidence").Value = d.Confidence
                        .Cells("lat").Value = d.Lat
                        .Cells("lon").Value = d.Lon
                        .EndEdit()
                    End With


                Next
                gx.Visible = True

                RaiseEvent Selection_List_Required()

            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Show Results", FILE_TAG, False)
            RaiseEvent Mapped_Errored("Show_Results", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps at most one pin and label on the pin layer: any earlier pins, including those from
    ''' add_Point, are removed first.
    ''' </summary>
    Private Sub single_Point(title As String, lat As Decimal, lon As Decimal)
        Try

            pinLayer.Children.Clear()
            Last_Lat = lat
            Last_Lon = lon
            Dim pText As New TextBlock

            pText.Text = title
            pText.FontSize = 14

            ' The label is anchored at the same location as the pin added below it.
            pinLayer.AddChild(pText, New Location(lat, lon))

            Dim pin As New Pushpin
            pin.Location = New Microsoft.Maps.MapControl.WPF.Location(lat, lon)
            pinLayer.Children.Add(pin)

            ' Zoom level 16 centres close in on the pin.
            myMap.SetView(New Microsoft.Maps.MapControl.WPF.Location(lat, lon), 16)
            RaiseEvent Mapped_Pinned(title, New IDSS.Mapping.PointD(lat, lon))
        Catch ex As Exception
            If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("Mapping Pointing Error: " + ex.Message)
            RaiseEvent Mapped_Errored("single_Point", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the view only: no pin is placed, Last_Lat and Last_Lon stay the same, and no event is
    ''' raised.
    ''' </summary>
    Public Sub display_Point(lat As Decimal, lon As Decimal, lz As Integer)

        myMap.SetView(New Microsoft.Maps.MapControl.WPF.Location(lat, lon), lz)

    End Sub
    Public Sub Clear_Pins()

        pinLayer.Children.Clear()
    End Sub
    ''' <summary>
    ''' Adds to the existing pins without clearing them, so several can be shown together; the title
    ''' becomes the pin's content and no event is raised.
    ''' </summary>
    Public Sub add_Point(title As String, lat As Decimal, lon As Decimal)

        Dim pin As New Pushpin
        pin.Content = title
        pin.Location = New Microsoft.Maps.MapControl.WPF.Location(lat, lon)
        pinLayer.Children.Add(pin)


    End Sub

    ''' <summary>
    ''' Pins one point like a single search result and hides the results grid.
    ''' </summary>
    Friend Sub Show_Point(Title As String, lat As Decimal, lon As Decimal)
        single_Point(Title, lat, lon)
        gx.Visible = False
    End Sub
    ''' <summary>
    ''' Appending "" turns a Nothing argument into an empty string before escaping, since
    ''' Uri.EscapeDataString throws on Nothing.
    ''' </summary>
    Private Function Geocode(addressQuery As String, country As String, state As String) As List(Of Map_Result__Detail)

        Try

            Dim requestUrl As String = "http://dev.virtualearth.net/REST/v1/Locations?countryRegion=" + Uri.EscapeDataString(country & "") + "&adminDistrict=" + Uri.EscapeDataString(state & "")
            requestUrl = requestUrl + "&addressLine=" + Uri.EscapeDataString(addressQuery & "")
            requestUrl += "&o=xml&key=YOUR_BING_MAPS_KEY"

            Dim xmlDoc As XmlDocument = GetXmlResponse(requestUrl)

            Return Get_Points(xmlDoc)


        Catch ex As Exception
            If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("Mapping GEO Error A:" + ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' For "CA" the query-string form is used, leaving out postal code and address line when they
    ''' are empty. Every other country uses path segments in the order
    ''' country/state/zip/city/address; "1 Main St", "Springfield", "12345", "IL", "US" gives the
    ''' segments US/IL/12345/Springfield/1%20Main%20St.
    ''' </summary>
    Private Function Geocode(addressQuery As String, city As String, zipcode As String, state As String, country As String) As List(Of Map_Result__Detail)

        Try
            Dim requestUrl As String
            If country = "CA" Then
                requestUrl = "http://dev.virtualearth.net/REST/v1/Locations?countryRegion=CA&adminDistrict=" + Uri.EscapeDataString(state & "") + "&locality=" + Uri.EscapeDataString(city & "")
                If Not String.IsNullOrEmpty(zipcode) Then
                    requestUrl += "&postalCode=" + Uri.EscapeDataString(zipcode)
                End If
                If Not String.IsNullOrEmpty(addressQuery) Then
                    requestUrl += "&addressLine=" + Uri.EscapeDataString(addressQuery & "")
                End If
                requestUrl += "&o=xml&key=YOUR_BING_MAPS_KEY"

            Else
                requestUrl = "http://dev.virtualearth.net/REST/v1/Locations/" + Uri.EscapeDataString(country & "") + "/" + Uri.EscapeDataString(state & "") + "/" + Uri.EscapeDataString(zipcode & "") + "/" + Uri.EscapeDataString(city & "") + "/" + Uri.EscapeDataString(addressQuery & "") + "?o=xml&key=YOUR_BING_MAPS_KEY"
            End If
            Dim xmlDoc As XmlDocument = GetXmlResponse(requestUrl)

            Return Get_Points(xmlDoc)


        Catch ex As Exception
            If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("Mapping GEO Error B:" + ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' On success the parsed document is returned from inside the Using. On any failure, including
    ''' a non-OK status thrown below, the catch may show a message, and then Failed_To_Map is raised
    ''' and Nothing is returned.
    ''' </summary>
    Private Function GetXmlResponse(requestUrl As String) As XmlDocument
        Try
            ' The regex replaces everything after "key=" up to the next "&" so the key never
            ' reaches the trace output.
            System.Diagnostics.Trace.WriteLine("Request URL (XML): " + System.Text.RegularExpressions.Regex.Replace(requestUrl, "key=[^&]*", "key=***"))
            Dim request As HttpWebRequest = TryCast(WebRequest.Create(requestUrl), HttpWebRequest)
            Using response As HttpWebResponse = TryCast(request.GetResponse(), HttpWebResponse)
                If response.StatusCode <> System.Net.HttpStatusCode.OK Then
                    Throw New Exception(String.Format("Server error (HTTP {0}: {1}).", response.StatusCode, response.StatusDescription))
                End If
                Dim xmlDoc As New XmlDocument()
                xmlDoc.Load(response.GetResponseStream())
                Return xmlDoc
            End Using
        Catch ex As Exception
            If IDSS.PADD.Mgr.Activated = False Then MessageBox.Show("Repeated attempts of connecting to Bing has failed.")
        End Try
        Try
            RaiseEvent Failed_To_Map()
            Return Nothing
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Returns Nothing for no document or an EstimatedTotal of 0, and an empty list when the
    ''' response structure cannot be read; Search__Thread treats both as no result.
    ''' </summary>
    Private Function Get_Points(xmlDoc As XmlDocument) As List(Of Map_Result__Detail)
        Try
            If IsNothing(xmlDoc) Then Return Nothing
            Dim nsmgr As New XmlNamespaceManager(xmlDoc.NameTable)
            ' The prefix is needed because the response elements sit in this namespace; unprefixed
            ' XPath would match nothing.
            nsmgr.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")
            Dim listNode As XmlNode
            Dim locationNodeList As XmlNode

            Dim EstimatedTotal As Integer = Integer.Parse(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:EstimatedTotal", nsmgr).InnerText)
            Result_Count = EstimatedTotal
            If EstimatedTotal = 0 Then
                Return Nothing
            End If

            locationNodeList = xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources", nsmgr)
            Dim rList As List(Of Map_Result__Detail)
            Dim map As Map_Result__Detail
            rList = New List(Of Map_Result__Detail)
            ' A resource that fails to parse is still added: its ErrorMsg holds the exception
            ' message, and fields read before the failure keep their values.
            For Each listNode In locationNodeList.ChildNodes
                map = New Map_Result__Detail
                Try

                    map.Name = listNode.SelectSingleNode(".//rest:Name", nsmgr).InnerText
                    ' Invariant culture keeps a value such as "30.22" readable on systems whose
                    ' decimal separator is a comma.
                    map.Lat = Decimal.Parse(listNode.SelectSingleNode(".//rest:Point/rest:Latitude", nsmgr).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    map.Lon = Decimal.Parse(listNode.SelectSingleNode(".//rest:Point/rest:Longitude", nsmgr).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    map.Confidence = listNode.SelectSingleNode(".//rest:Confidence", nsmgr).InnerText
                    map.MatchCode = listNode.SelectSingleNode(".//rest:MatchCode", nsmgr).InnerText
                    map.EntityType = listNode.SelectSingleNode(".//rest:EntityType", nsmgr).InnerText

                    ' Address parts are optional in the response and stay Nothing when absent.
                    Dim node = listNode.SelectSingleNode(".//rest:Address/rest:AddressLine", nsmgr)
                    If Not IsNothing(node) Then map.AddressLine = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:AdminDistrict", nsmgr)
                    If Not IsNothing(node) Then map.AdminDistrict = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:AdminDistrict2", nsmgr)
                    If Not IsNothing(node) Then map.AdminDistrict2 = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:FormattedAddress", nsmgr)
                    If Not IsNothing(node) Then map.FormattedAddress = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:PostalCode", nsmgr)
                    If Not IsNothing(node) Then map.PostalCode = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:CountryRegion", nsmgr)
                    If Not IsNothing(node) Then map.CountryRegion = node.InnerText
                    node = listNode.SelectSingleNode(".//rest:Address/rest:Locality", nsmgr)
                    If Not IsNothing(node) Then map.Locality = node.InnerText
                Catch ex As Exception
                    map.ErrorMsg = ex.Message
                End Try
                rList.Add(map)
            Next

            Return rList
        Catch ex As Exception
            Return New List(Of Map_Result__Detail)
        End Try
    End Function


    Private Sub gx_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDoubleClick
    End Sub
    ''' <summary>
    ''' An empty selection does nothing; otherwise the first selected row is pinned, with its Object
    ''' cell values converted to String and Decimal by the call.
    ''' </summary>
    Private Sub gx_SelectionChanged(sender As Object, e As System.EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then
        Else
            single_Point(gx.SelectedItems.Item(0).GetRow.Cells.Item("Result").Value, gx.SelectedItems.Item(0).GetRow.Cells.Item("lat").Value, gx.SelectedItems.Item(0).GetRow.Cells.Item("lon").Value)
        End If
    End Sub

    Private Sub buttZoomIn_Click(sender As Object, e As EventArgs) Handles buttZoomIn.Click
        ' Zoom is capped at 20.
        If myMap.ZoomLevel >= 20 Then Exit Sub
        myMap.ZoomLevel = myMap.ZoomLevel + 1
    End Sub
    Private Sub buttZoomOut_Click(sender As Object, e As EventArgs) Handles buttZoomOut.Click
        ' Zoom is floored at 1.
        If myMap.ZoomLevel <= 1 Then Exit Sub
        myMap.ZoomLevel = myMap.ZoomLevel - 1
    End Sub
    ''' <summary>
    ''' One resource parsed from a response by Get_Points.
    ''' </summary>
    Private Class Map_Result__Detail
        Public Lat As Decimal
        Public Lon As Decimal
        Public CalculationMethod As String
        Public UsageType As String
        Public Name As String
        Public EntityType As String
        Public CountryRegion As String
        Public Locality As String
        Public Confidence As String
        Public MatchCode As String
        Public ErrorMsg As String
        Public AddressLine As String
        Public AdminDistrict As String
        Public AdminDistrict2 As String
        Public FormattedAddress As String
        Public PostalCode As String

    End Class
    ''' <summary>
    ''' Carries the query fields into Search__Thread through Thread.Start.
    ''' </summary>
    Private Class LookUp_Details

        Public address As String
        Public city As String
        Public zipcode As String
        Public state As String
        Public country As String
    End Class

End Class

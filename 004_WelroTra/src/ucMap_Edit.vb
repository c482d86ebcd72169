' Geocodes an address against the Bing Maps REST Locations service and shows the matches on a
' hosted WPF map control. Search_This packs the address parts into a LookUp_Details and starts a
' worker thread, whose Search__Thread calls Geocode to build a request URL, fetch XML through
' GetXmlResponse and turn it into Map_Result__Detail items with Get_Points. Results return to the
' UI thread through Invoke: a single match goes straight to single_Point, while several fill the
' gx grid, and picking a row sends that row's stored coordinates to single_Point. Result_Count is
' written by the worker thread during parsing. The zoom buttons and show_Point overloads move the
' map view directly.
Imports Microsoft.Maps.MapControl.WPF
Imports System.Net
Imports System.Xml
Imports System.IO
Imports Janus.Windows
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.BingMapsWinForm

Public Class ucMap_Edit

    ''' <summary>
    ''' Cached reference to the WPF map inside MapUserControl1, set in the constructor; show_Point
    ''' and the zoom handlers use it.
    ''' </summary>
    Friend myMap As Map
    Public Last_Lat As Decimal
    Public Last_Lon As Decimal
    ''' <summary>
    ''' Overwritten with the service's EstimatedTotal each time Get_Points parses a response,
    ''' including from the worker thread.
    ''' </summary>
    Public Result_Count As Integer = 0
    Private Selected_Loc_ID As Long = 0
    ''' <summary>
    ''' Source tag passed to Logger.Record so logged errors can be traced to this control.
    ''' </summary>
    Private Const FILE_TAG As String = "ucMap Edit"

    Private Sub ucMap_Edit_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The column keys added here are the same strings Show_Results and gx_SelectionChanged use
        ' to read and write cells, so renaming one means renaming all of them. Setup errors are
        ' shown in a message box and do not propagate.
        Try
            MapUserControl1.Map.CredentialsProvider() = New ApplicationIdCredentialsProvider("YOUR_BING_MAPS_KEY")

            myMap = Me.MapUserControl1.Map
            gx.RootTable = New Janus.Windows.GridEX.GridEXTable
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Result") With {.Width = 200})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Type") With {.Width = 60, .Visible = False})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("Confidence") With {.Width = 60})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("lat") With {.Visible = False})
            gx.RootTable.Columns.Add(New Janus.Windows.GridEX.GridEXColumn("lon") With {.Visible = False})

        Catch ex As Exception
            MessageBox.Show("ucMapping Initilize Error: " & ex.Message)
        End Try

    End Sub

    Private Sub ElementHost1_ChildChanged(sender As Object, e As System.Windows.Forms.Integration.ChildChangedEventArgs)
    End Sub

    Public Sub Cleanup()

    End Sub

    ''' <summary>
    ''' Carries the five address parts into the worker thread, since Thread.Start passes a single
    ''' object.
    ''' </summary>
    Private Class LookUp_Details
        Public address As String
        Public city As String
        Public zipcode As String
        Public state As String
        Public country As String
    End Class

    ''' <summary>
    ''' Returns at once; the lookup runs on a new thread and results reach the UI later through
    ''' Invoke. "USA" becomes "US" so the value matches the two-letter form the request builders
    ''' send.
    ''' </summary>
    Public Sub Search_This(ByVal address As String, ByVal city As String, ByVal zipcode As String, ByVal state As String, ByVal country As String)
        If country = "USA" Then country = "US"

        Dim o As LookUp_Details = New LookUp_Details
        o.address = address
        o.city = city
        o.zipcode = zipcode
        o.state = state
        o.country = country
        Dim aThread As System.Threading.Thread = New System.Threading.Thread(AddressOf Search__Thread)
        aThread.Start(o)
    End Sub

    Private Delegate Sub Show_Results_Del(ByRef rList As List(Of Map_Result__Detail))

    ''' <summary>
    ''' Runs off the UI thread. The full five-part query comes first; when it yields Nothing or an
    ''' empty list, a looser query with only address, country and state is tried, so city and postal
    ''' code are dropped in the fallback. Any exception is logged rather than rethrown, because
    ''' nothing above a thread entry point would catch it.
    ''' </summary>
    Private Sub Search__Thread(ByVal o As LookUp_Details)
        Dim aCity As String = o.city
        Dim aAddress As String = o.address
        Dim aZipcode As String = o.zipcode
        Dim aState As String = o.state
        Dim aCountry As String = o.country

        Try
            Dim rList As List(Of Map_Result__Detail) = Geocode(aAddress, aCity, aZipcode, aState, aCountry)
            If IsNothing(rList) OrElse rList.Count = 0 Then
                rList = Geocode(aAddress, aCountry, aState)
                If IsNothing(rList) OrElse rList.Count = 0 Then
                    ' UI work must run on the control's thread, so both outcomes are marshalled
                    ' with Invoke, which blocks this thread until the UI call finishes.
                    Invoke(New MethodInvoker(AddressOf Me.No_Results))

                Else
                    Invoke(New Show_Results_Del(AddressOf Me.Show_Results), New Object() {rList})

                End If

            Else
                Invoke(New Show_Results_Del(AddressOf Me.Show_Results), New Object() {rList})
            End If
        Catch ex As Exception
            Logger.Record(ex, "Search Thread", FILE_TAG, True)
        End Try
    End Sub

    Private Sub No_Results()
        MessageBox.Show("No Results")
    End Sub

    ''' <summary>
    ''' Exactly one match is passed on to single_Point and the grid is hidden. Two or more matches
    ''' clear the grid and refill it, one row per match, with hidden Type, lat and lon cells keeping
    ''' the values needed once a row is picked.
    ''' </summary>
    Private Sub Show_Results(ByRef rList As List(Of Map_Result__Detail))
        Try

            If rList.Count = 1 Then
                With rList(0)
                    single_Point(.Name, .Lat, .Lon)
                End With
                gx.Visible = False
            Else

                gx.ClearItems()

                For Each mapPoint As Map_Result__Detail In rList
                    Dim aRow As Janus.Windows.GridEX.GridEXRow
                    aRow = gx.AddItem()
                    aRow.BeginEdit()
                    aRow.Cells("Result").Value = mapPoint.Name
                    aRow.Cells("Type").Value = mapPoint.EntityType
                    aRow.Cells("Confidence").Value = mapPoint.Confidence
                    aRow.Cells("lat").Value = mapPoint.Lat
                    aRow.Cells("lon").Value = mapPoint.Lon
                    aRow.EndEdit()
                Next
                gx.Visible = True
            End If
        Catch ex As Exception
            Logger.Record(ex, "Show Results", FILE_TAG, False)
        End Try
    End Sub


    Private Sub single_Point(ByVal title As String, ByVal lat As Decimal, ByVal lon As Decimal)
    End Sub

    Public Sub show_Point(ByVal lat As Decimal, ByVal lon As Decimal, ByVal lz As Integer)
        ' Location takes Double, so the Decimal coordinates are converted; lz is handed to SetView
        ' as the zoom level.
        myMap.SetView(New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(lat), Convert.ToDouble(lon)), lz)
    End Sub

    Public Sub show_Point(ByVal p As PointD, ByVal lz As Integer)
        myMap.SetView(New Microsoft.Maps.MapControl.WPF.Location(Convert.ToDouble(p.Lat), Convert.ToDouble(p.Lon)), lz)
    End Sub

    Public Sub Clear_Pins()
    End Sub

    Public Sub show_Point(ByVal title As String, ByVal lat As Decimal, ByVal lon As Decimal)

    End Sub

    ''' <summary>
    ''' Fallback query using only addressLine, countryRegion and adminDistrict as URL parameters.
    ''' Appending an empty string turns Nothing into an empty string before escaping, because
    ''' Uri.EscapeDataString throws on Nothing. On failure the error is shown and Nothing is
    ''' returned, which Search__Thread treats as no results.
    ''' </summary>
    Private Function Geocode(ByVal addressQuery As String, ByVal country As String, ByVal state As String) As List(Of Map_Result__Detail)

        Try

            Dim requestUrl As String = "http://dev.virtualearth.net/REST/v1/Locations" & "?countryRegion=" & Uri.EscapeDataString(country & "") & "&adminDistrict=" & Uri.EscapeDataString(state & "")
            requestUrl &= "&addressLine=" & Uri.EscapeDataString(addressQuery & "")
            requestUrl &= "&o=xml&key=YOUR_BING_MAPS_KEY"
            Dim xmlDoc As XmlDocument = GetXmlResponse(requestUrl)
            Return Get_Points(xmlDoc)

        Catch ex As Exception
            MessageBox.Show("Mapping GEO Error A:" & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Canada is sent as query parameters, where postalCode and addressLine are added only when
    ''' non-empty. Other countries use the structured path form country/state/zip/city/address; for
    ''' example "US", "WA", "98052", "Redmond", "1 Main St" gives
    ''' .../Locations/US/WA/98052/Redmond/1%20Main%20St?o=xml&amp;key=..., with empty parts leaving
    ''' empty path segments.
    ''' </summary>
    Private Function Geocode(ByVal addressQuery As String, ByVal city As String, ByVal zipcode As String, ByVal state As String, ByVal country As String) As List(Of Map_Result__Detail)
        Try
            Dim requestUrl As String
            If country = "CA" Then
                requestUrl = "http://dev.virtualearth.net/REST/v1/Locations" & "?countryRegion=CA&adminDistrict=" & Uri.EscapeDataString(state & "")
                requestUrl &= "&locality=" & Uri.EscapeDataString(city & "")
                If Not String.IsNullOrEmpty(zipcode) Then requestUrl &= "&postalCode=" & Uri.EscapeDataString(zipcode)
                If Not String.IsNullOrEmpty(addressQuery) Then requestUrl &= "&addressLine=" & Uri.EscapeDataString(addressQuery & "")
                requestUrl &= "&o=xml&key=YOUR_BING_MAPS_KEY"
            Else
                requestUrl = "http://dev.virtualearth.net/REST/v1/Locations/" & Uri.EscapeDataString(country & "") & "/" & Uri.EscapeDataString(state & "") & "/" & Uri.EscapeDataString(zipcode & "") & "/" & Uri.EscapeDataString(city & "") & "/" & Uri.EscapeDataString(addressQuery & "") & "?o=xml&key=YOUR_BING_MAPS_KEY"
            End If

            Dim xmlDoc As XmlDocument = GetXmlResponse(requestUrl)
            Return Get_Points(xmlDoc)

        Catch ex As Exception
            MessageBox.Show("Mapping GEO Error B:" & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A non-OK status is turned into an exception. Any exception here shows a message box and the
    ''' function ends without a Return, so the caller gets Nothing, which Get_Points passes straight
    ''' back as Nothing.
    ''' </summary>
    Private Function GetXmlResponse(ByVal requestUrl As String) As XmlDocument
        Try
            Trace.WriteLine("Request URL (XML): " & requestUrl)
            Dim request__ As HttpWebRequest = TryCast(WebRequest.Create(requestUrl), HttpWebRequest)
            Using response As HttpWebResponse = TryCast(request__.GetResponse(), HttpWebResponse)
                If response.StatusCode <> HttpStatusCode.OK Then
                    Throw New Exception(String.Format("Server error (HTTP {0}: {1}).", response.StatusCode, response.StatusDescription))
                End If

                Dim xmlDoc As XmlDocument = New XmlDocument()
                ' With no resolver set, the loader does not fetch external DTDs or entities named
                ' in the response.
                xmlDoc.XmlResolver = Nothing
                xmlDoc.Load(response.GetResponseStream())

                Return xmlDoc

            End Using
        Catch ex As Exception
            MessageBox.Show("Bad Address")
        End Try

    End Function

    ''' <summary>
    ''' One entry from the response's Resources list. ErrorMsg holds the message from a failed field
    ''' read; fields assigned before that failure keep their parsed values and later ones stay at
    ''' their defaults.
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
    ''' Returns Nothing for a missing document or a zero EstimatedTotal, and an empty list if the
    ''' outer parse throws, for example when EstimatedTotal is absent. Search__Thread treats all
    ''' three outcomes as no match.
    ''' </summary>
    Private Function Get_Points(ByVal xmlDoc As XmlDocument) As List(Of Map_Result__Detail)

        Try
            If IsNothing(xmlDoc) Then Return Nothing
            ' Loop through the point tags and gather the latlong elements.

            Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(xmlDoc.NameTable)
            ' The response elements sit in this XML namespace, so every XPath needs the "rest"
            ' prefix bound to it; unprefixed paths would match nothing.
            nsmgr.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")
            Dim root, rPoint As XmlNode
            Dim l As Integer = Integer.Parse(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:EstimatedTotal", nsmgr).InnerText)
            Result_Count = l
            If l = 0 Then
                Return Nothing
            End If
            root = xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources", nsmgr)


            Dim addMap As Map_Result__Detail
            Dim aList As New List(Of Map_Result__Detail)
            ' Every child of Resources becomes one entry. When a node such as AdminDistrict2 is
            ' absent, SelectSingleNode returns Nothing and reading InnerText throws; the inner
            ' catch records the message and the partly filled entry is still added.
            For Each rPoint In root.ChildNodes
                addMap = New Map_Result__Detail
                Try
                    addMap.Name = rPoint.SelectSingleNode(".//rest:Name", nsmgr).InnerText
                    ' Parsing with invariant culture and Float style reads the service's
                    ' dot-decimal text, such as "47.64", the same way under any regional setting.
                    addMap.Lat = Decimal.Parse(rPoint.SelectSingleNode(".//rest:Point/rest:Latitude", nsmgr).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    addMap.Lon = Decimal.Parse(rPoint.SelectSingleNode(".//rest:Point/rest:Longitude", nsmgr).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    addMap.Confidence = rPoint.SelectSingleNode(".//rest:Confidence", nsmgr).InnerText
                    addMap.MatchCode = rPoint.SelectSingleNode(".//rest:MatchCode", nsmgr).InnerText
                    addMap.EntityType = rPoint.SelectSingleNode(".//rest:EntityType", nsmgr).InnerText
                    addMap.AddressLine = rPoint.SelectSingleNode(".//rest:Address/rest:AddressLine", nsmgr).InnerText
                    addMap.AdminDistrict = rPoint.SelectSingleNode(".//rest:Address/rest:AdminDistrict", nsmgr).InnerText
                    addMap.AdminDistrict2 = rPoint.SelectSingleNode(".//rest:Address/rest:AdminDistrict2", nsmgr).InnerText
                    addMap.FormattedAddress = rPoint.SelectSingleNode(".//rest:Address/rest:FormattedAddress", nsmgr).InnerText
                    addMap.PostalCode = rPoint.SelectSingleNode(".//rest:Address/rest:PostalCode", nsmgr).InnerText
                    addMap.CountryRegion = rPoint.SelectSingleNode(".//rest:Address/rest:CountryRegion", nsmgr).InnerText
                    addMap.Locality = rPoint.SelectSingleNode(".//rest:Address/rest:Locality", nsmgr).InnerText
                Catch ex As Exception
                    addMap.ErrorMsg = ex.Message
                End Try

                aList.Add(addMap)
            Next


            Return aList

        Catch ex As Exception
            Return New List(Of Map_Result__Detail)
        End Try

    End Function

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick

    End Sub

    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        ' Selection can become empty, for example after ClearItems, so there is nothing to read
        ' then. Otherwise the first selected row's hidden lat and lon cells and its Result text
        ' are converted back and passed to single_Point.
        If gx.SelectedItems.Count = 0 Then Exit Sub
        single_Point(CStr(gx.SelectedItems(0).GetRow().Cells("Result").Value), CDec(gx.SelectedItems(0).GetRow().Cells("lat").Value), CDec(gx.SelectedItems(0).GetRow().Cells("lon").Value))
    End Sub

    Private Sub buttZoomIn_Click(sender As Object, e As EventArgs) Handles buttZoomIn.Click
        ' Steps one level at a time and stops stepping up once the level reaches 20.
        If myMap.ZoomLevel >= 20 Then Exit Sub
        myMap.ZoomLevel = myMap.ZoomLevel + 1
    End Sub

    Private Sub buttZoomOut_Click(sender As Object, e As EventArgs) Handles buttZoomOut.Click
        ' Stops stepping down once the level is at or below 1.
        If myMap.ZoomLevel <= 1 Then Exit Sub
        myMap.ZoomLevel = myMap.ZoomLevel - 1
    End Sub


End Class

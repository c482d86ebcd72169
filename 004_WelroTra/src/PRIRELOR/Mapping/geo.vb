' Geocodes a free-text address through the Bing Maps REST Locations service and turns its XML
' answer into Map_Result__Detail records, and measures great-circle distance in miles. Geocode
' builds the request URL, and GetXmlResponse fetches and loads the XML, returning Nothing on any
' failure. Get_Points then reads the document through the "rest" namespace prefix in two passes.
' Failures mostly come back as an empty list, but Get_Points can also return Nothing. The three
' Distance overloads all end in the latitude/longitude version, which shares no state with the
' geocoding code.
Imports System.IO
Imports System.Net
Imports System.Xml

Namespace PRIRELOR.Mapping
Public Class geo
    ''' <summary>
    ''' This key is appended as the key query parameter of every request URL built in this class.
    ''' </summary>
    Public Const Map_Key = "YOUR_BING_MAPS_KEY"


    Public Shared Function Geocode(addressQuery As String) As List(Of Map_Result__Detail)
        Try

            ' The address is percent-encoded into the URL path, and o=xml asks the service for
            ' XML. An unreadable response gives an empty list, while Get_Points may return
            ' Nothing, so a caller has to handle both.
            Dim xmlResponse As XmlDocument = GetXmlResponse("http://dev.virtualearth.net/REST/v1/Locations/" & Uri.EscapeDataString(addressQuery) & "?o=xml&key=" & Map_Key)
            If IsNothing(xmlResponse) Then
                Return New List(Of Map_Result__Detail)
            Else
                Return Get_Points(xmlResponse)
            End If
        Catch ex As Exception
            Return New List(Of Map_Result__Detail)
        End Try
    End Function
    Private Shared Function GetXmlResponse(requestUrl As String) As XmlDocument
        Try

            ' Any failure here is caught and turns into Nothing, whether it is a URL that does not
            ' yield an HttpWebRequest, a network error or malformed XML.
            Dim request As HttpWebRequest = TryCast(WebRequest.Create(requestUrl), HttpWebRequest)
            Using Response As HttpWebResponse = TryCast(request.GetResponse(), HttpWebResponse)
                ' A status other than 200 is raised as an exception, so the catch below reports it
                ' the same way as any other failure.
                If Response.StatusCode <> HttpStatusCode.OK Then
                    Throw New Exception(String.Format("Server error (HTTP {0}: {1}).", Response.StatusCode, Response.StatusDescription))
                End If
                Dim xmlDoc As New XmlDocument()
                ' The document is loaded inside the Using block so the response stream is fully
                ' read before the response is disposed.
                xmlDoc.Load(Response.GetResponseStream())

                Return xmlDoc
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function Distance(ByVal t1 As pointGPS, ByVal t2 As pointGPS) As Decimal
        Return Distance(t1.Lat, t1.Lon, t2.Lat, t2.Lon)
    End Function
    Public Shared Function Distance(ByVal t1 As PointD, ByVal t2 As PointD) As Decimal
        ' x is passed as latitude and y as longitude.
        Return Distance(t1.x, t1.y, t2.x, t2.y)
    End Function
    Public Shared Function Distance(ByVal lat As Decimal, ByVal lon As Decimal, ByVal lat2 As Decimal, ByVal lon2 As Decimal) As Decimal
        Dim r As Decimal = 0
        Try
            ' Degrees are converted to radians for the spherical law of cosines on a sphere of
            ' radius 6,371,000 m, and 0.0006214 converts metres to miles. Example: two points one
            ' degree of latitude apart on one meridian give 0.017453 rad × 6371000 ≈ 111195 m ≈
            ' 69.1 miles.
            Dim rad1 As Double = lat * ((Math.PI / 180))
            Dim rad2 As Double = lat2 * ((Math.PI / 180))
            Dim rad3 As Double = lon * ((Math.PI / 180))
            Dim rad4 As Double = lon2 * ((Math.PI / 180))
            r = Math.Acos(Math.Sin(rad1) * Math.Sin(rad2) + Math.Cos(rad1) * Math.Cos(rad2) * Math.Cos(rad4 - rad3)) * 6371000
            r = r * 0.0006214
        Catch ex As Exception

        End Try
        ' Returns 0 if the Double result cannot be stored in a Decimal. One case is NaN, when
        ' rounding pushes the cosine just above 1 for nearly equal points, and the catch then
        ' leaves r unchanged.
        Return r
    End Function
    Private Shared Function Get_Points(xmlDoc As XmlDocument) As List(Of Map_Result__Detail)
        Try
            Dim xmlnsManager As New XmlNamespaceManager(xmlDoc.NameTable)
            xmlnsManager.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")

            ' Check whether the response contains resource element
            Dim resources As XmlNode = xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:EstimatedTotal", xmlnsManager)
            ' An EstimatedTotal of zero returns Nothing rather than an empty list. A response
            ' without that element throws on resources and ends in the empty list from the outer
            ' catch.
            If Integer.Parse(resources.InnerText) = 0 Then
                Return Nothing
            End If

            Dim node As XmlNode, location As New Map_Result__Detail
            ' When there is a resource element, parse the resources.
            Dim results As XmlNode = xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources", xmlnsManager)
            Dim RetResults As New List(Of Map_Result__Detail)

            ' First pass: one record per child of Resources. If an element is missing,
            ' SelectSingleNode returns Nothing and InnerText throws. The record then keeps the
            ' fields read up to that point and gets ErrorMsg, and it is still added.
            For Each node In results.ChildNodes
                location = New Map_Result__Detail
                Try

                    ' Name of the location
                    location.Name = node.SelectSingleNode(".//rest:Name", xmlnsManager).InnerText
                    ' Latitude and longitude of the geocoded entity
                    location.Lat = Decimal.Parse(node.SelectSingleNode(".//rest:Point/rest:Latitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    location.Lon = Decimal.Parse(node.SelectSingleNode(".//rest:Point/rest:Longitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                    ' Confidence level for the geocoded results
                    location.Confidence = node.SelectSingleNode(".//rest:Confidence", xmlnsManager).InnerText
                    ' Match code which indicates success or failure status of geocoding
                    location.MatchCode = node.SelectSingleNode(".//rest:MatchCode", xmlnsManager).InnerText
                    ' Entity type
                    location.EntityType = node.SelectSingleNode(".//rest:EntityType", xmlnsManager).InnerText
                    ' Address of the matching location
                    location.AddressLine = node.SelectSingleNode(".//rest:Address/rest:AddressLine", xmlnsManager).InnerText
                    location.AdminDistrict = node.SelectSingleNode(".//rest:Address/rest:AdminDistrict", xmlnsManager).InnerText
                    location.AdminDistrict2 = node.SelectSingleNode(".//rest:Address/rest:AdminDistrict2", xmlnsManager).InnerText
                    location.FormattedAddress = node.SelectSingleNode(".//rest:Address/rest:FormattedAddress", xmlnsManager).InnerText
                    location.PostalCode = node.SelectSingleNode(".//rest:Address/rest:PostalCode", xmlnsManager).InnerText
                    location.CountryRegion = node.SelectSingleNode(".//rest:Address/rest:CountryRegion", xmlnsManager).InnerText
                    location.Locality = node.SelectSingleNode(".//rest:Address/rest:Locality", xmlnsManager).InnerText
                Catch ex As Exception
                    location.ErrorMsg = ex.Message
                End Try
                RetResults.Add(location)
            Next
            ' Read the display geocode point of each location
            Dim locations As XmlNodeList = xmlDoc.SelectNodes("//rest:Location", xmlnsManager)
            ' Second pass: one more record for each Location element anywhere in the document,
            ' appended after all first-pass records and carrying only the display point's
            ' coordinates, Name and UsageType. With no Location elements, the method returns
            ' Nothing and the first-pass records are dropped.
            If locations.Count = 0 Then
                Return Nothing
            End If

            Dim j As Integer = 0
            For j = 0 To locations.Count - 1
                location = New Map_Result__Detail
                ' The XPath picks GeocodePoint elements whose UsageType child is 'Display', and
                ' only the first is used. If there is none, points(0) is Nothing, and the
                ' resulting exception sends the whole method to the empty list.
                Dim points As XmlNodeList = locations(j).SelectNodes(".//rest:GeocodePoint/rest:UsageType[.='Display']/parent::node()", xmlnsManager)
                location.Lat = Decimal.Parse(points(0).SelectSingleNode(".//rest:Latitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                location.Lon = Decimal.Parse(points(0).SelectSingleNode(".//rest:Longitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                location.Name = points(0).SelectSingleNode(".//rest:Name", xmlnsManager).InnerText
                location.UsageType = points(0).SelectSingleNode(".//rest:UsageType", xmlnsManager).InnerText
                RetResults.Add(location)
            Next


            Return RetResults

        Catch ex As Exception
            Return New List(Of Map_Result__Detail)

        End Try

    End Function
    ''' <summary>
    ''' Reads the same display points as the second pass of Get_Points, but records
    ''' CalculationMethod and UsageType instead of Name. It has the same Nothing and empty-list
    ''' outcomes.
    ''' </summary>
    Private Shared Function Get_Point(xmlDoc As XmlDocument) As List(Of Map_Result__Detail)
        Try
            Dim xmlnsManager As New XmlNamespaceManager(xmlDoc.NameTable)
            xmlnsManager.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")

            ' Read the display geocode point of each location
            Dim locations As XmlNodeList = xmlDoc.SelectNodes("//rest:Location", xmlnsManager)
            If locations.Count = 0 Then
                Return Nothing
            End If

            Dim j As Integer = 0
            Dim location As Map_Result__Detail
            Dim RetResults As New List(Of Map_Result__Detail)
            For j = 0 To locations.Count - 1
                location = New Map_Result__Detail
                Dim points As XmlNodeList = locations(j).SelectNodes(".//rest:GeocodePoint/rest:UsageType[.='Display']/parent::node()", xmlnsManager)
                location.Lat = Decimal.Parse(points(0).SelectSingleNode(".//rest:Latitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                location.Lon = Decimal.Parse(points(0).SelectSingleNode(".//rest:Longitude", xmlnsManager).InnerText, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
                location.CalculationMethod = points(0).SelectSingleNode(".//rest:CalculationMethod", xmlnsManager).InnerText
                location.UsageType = points(0).SelectSingleNode(".//rest:UsageType", xmlnsManager).InnerText
                RetResults.Add(location)
            Next


            Return RetResults

        Catch ex As Exception
            Return New List(Of Map_Result__Detail)

        End Try
    End Function

    Private Shared Sub FindandDisplayNearbyPOI(xmlDoc As XmlDocument)
        Dim xmlnsManager As New XmlNamespaceManager(xmlDoc.NameTable)
        xmlnsManager.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")

        Dim locationNodes As XmlNodeList = xmlDoc.SelectNodes("//rest:Location", xmlnsManager)
        If locationNodes.Count <> 0 Then
            Dim points As XmlNodeList = locationNodes(0).SelectNodes(".//rest:GeocodePoint/rest:UsageType[.='Display']/parent::node()", xmlnsManager)
            ' Latitude and longitude stay as the response text and go into the spatial query
            ' string unparsed. The response to that query is not kept.
            Dim lat As String = points(0).SelectSingleNode(".//rest:Latitude", xmlnsManager).InnerText
            Dim lon As String = points(0).SelectSingleNode(".//rest:Longitude", xmlnsManager).InnerText

            ' POI spatial query around the location
            Dim poiRequest As String = "http://spatial.virtualearth.net/REST/v1/data/" + "f22876ec257b474b82fe2ffcb8393150/" + "NavteqNA/NavteqPOIs?" + "spatialfilter=nearby" + "(" + lat + "," + lon + "," + ")" + "&$filter=EntityTypeID%20EQ%20'" + "'" + "&$select=EntityID,DisplayName,__" + "Distance,Latitude,Longitude,AddressLine,Locality,AdminDistrict,PostalCode&$top=10&key=" + Map_Key
            ' Get response from the rest service
            GetXmlResponse(poiRequest)
        End If
    End Sub
    ''' <summary>
    ''' One geocoding result, whose filled fields depend on which pass made it. The Resources pass
    ''' fills name, address, confidence, match code and entity type, while the display-point passes
    ''' fill coordinates and usage type.
    ''' </summary>
    Public Class Map_Result__Detail
        ''' <summary>
        ''' Parsed with the invariant culture and Float styles, so exponent forms are accepted and
        ''' the separator is a point.
        ''' </summary>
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
        ''' <summary>
        ''' Message of the exception that stopped a first-pass record. It stays Nothing when every
        ''' field was found.
        ''' </summary>
        Public ErrorMsg As String

        Public AddressLine As String
        Public AdminDistrict As String
        Public AdminDistrict2 As String
        Public FormattedAddress As String
        Public PostalCode As String
    End Class
End Class
End Namespace

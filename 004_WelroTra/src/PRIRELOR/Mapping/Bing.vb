Namespace PRIRELOR.Mapping
Public Class Bing
    ''' <summary>
    ''' Source tag passed to Loggingx.Logger.Record so that log entries from this class can be told
    ''' apart.
    ''' </summary>
    Private Const FILE_TAG As String = "Mapping.Bing"
#Region "Functions"
    ''' <summary>
    ''' Turns a Routes XML response into a Route_Summary, or returns Nothing when there is no
    ''' document, no route or a parse failure.
    ''' </summary>
    Private Shared Function Decompile_Distance__routesummary(ByVal xmlDoc As System.Xml.XmlDocument) As Route_Summary
        Try
            If IsNothing(xmlDoc) Then Return Nothing
            Dim ns As New System.Xml.XmlNamespaceManager(xmlDoc.NameTable)
            ' The response elements live in this namespace, so every XPath below must use the
            ' rest: prefix bound here; without it SelectSingleNode would match nothing.
            ns.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")
            ' An EstimatedTotal of 0 means no route was found, so Nothing is returned rather than
            ' a summary of zeros; if a node is absent, the InnerText access throws and the Catch
            ' also returns Nothing.
            If Integer.Parse(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:EstimatedTotal", ns).InnerText) = 0 Then Return Nothing
            ' Miles comes from TravelDistance, which is in miles because the request asks for
            ' du=mi, and Seconds comes from the traffic-aware TravelDurationTraffic; only the
            ' first Route node is read.
            Return New Route_Summary With {.Miles = sDecimal(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources/rest:Route/rest:TravelDistance", ns).InnerText),
                .Seconds = sInt(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources/rest:Route/rest:TravelDurationTraffic", ns).InnerText)}
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Private Shared Function Decompile_Distance__excludeItinerary(ByVal xmlDoc As System.Xml.XmlDocument) As Route_Summary
        Try
            If IsNothing(xmlDoc) Then Return Nothing
            Dim ns As New System.Xml.XmlNamespaceManager(xmlDoc.NameTable)
            ns.AddNamespace("rest", "http://schemas.microsoft.com/search/local/ws/rest/v1")
            If Integer.Parse(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:EstimatedTotal", ns).InnerText) = 0 Then Return Nothing
            Return New Route_Summary With {.Miles = sDecimal(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources/rest:Route/rest:TravelDistance", ns).InnerText),
                .Seconds = sInt(xmlDoc.SelectSingleNode(".//rest:Response/rest:ResourceSets/rest:ResourceSet/rest:Resources/rest:Route/rest:TravelDurationTraffic", ns).InnerText)}
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region
#Region "Query API"
    ''' <summary>
    ''' Driving distance in miles between two points, fetched with a GET; an empty response, a
    ''' missing resources node or any logged exception all yield 0.
    ''' </summary>
    Public Shared Function get_Distance(ByVal p1 As PointD, ByVal p2 As PointD) As Decimal
        Try
            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes/?"
            uRL &= ""

            '---------------------------------
            '---GET API...
            '---------------------------------
            uRL &= "wayPoint.1=" & p1.Lat & "," & p1.Lon
            uRL &= "&wayPoint.2=" & p2.Lat & "," & p2.Lon
            uRL &= "&travelMode=driving"
            uRL &= "&distanceUnit=mi"
            ' routeSummariesOnly asks for route totals without itinerary details, which keeps the
            ' response small.
            uRL &= "&ra=routeSummariesOnly"
            uRL &= "&key=YOUR_BING_MAPS_KEY"

            Dim response As String = html.Post__Fetch_Data(uRL, "", New String() {}, New String() {}, "GET")
            If (Not String.IsNullOrEmpty(response)) Then
                Dim r As jsun.jsun = jsun.Parcer.Parce_This(response).Search("resources")
                If IsNothing(r) = False Then
                    ' travelDistance is looked up beneath routeLegs. Math.Round on a Decimal uses
                    ' banker's rounding by default, so 12.3456 becomes 12.35 but 12.345 becomes
                    ' 12.34.
                    Return Math.Round(CDec(r.Search__Return_Value("travelDistance", {"routeLegs"})), 2)
                End If
            End If
            ' Callers cannot tell this 0 apart from a genuine zero distance.
            Return 0
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "get_ETA", FILE_TAG, True)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Driving distance through the DistanceMatrix endpoint using a JSON POST body; it has no Try
    ''' block, so fetch or parse exceptions reach the caller.
    ''' </summary>
    Public Shared Function get_Distance__Matrix(ByVal p1 As PointD, ByVal p2 As PointD) As Decimal
        Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes/DistanceMatrix?"
        '---------------------------------
        '---GET API...
        '---------------------------------
        uRL &= "origins=" & p1.Lat & "," & p1.Lon
        uRL &= "&destinations=" & p2.Lat & "," & p2.Lon
        uRL &= "&travelMode=driving"
        uRL &= "&distanceUnit=mi"
        uRL &= "&key=YOUR_BING_MAPS_KEY"

        '---------------------------------
        '---POST API...      https://docs.microsoft.com/en-us/bingmaps/rest-services/routes/calculate-a-distance-matrix
        '---------------------------------

        Dim SECRET_KEY As String, json As String
        ' The POST goes to the DistanceMatrix endpoint carrying only the key; the origins and
        ' destinations travel in the JSON body instead.
        SECRET_KEY = "https://dev.virtualearth.net/REST/v1/Routes/DistanceMatrix?key=YOUR_BING_MAPS_KEY"
        json = "{
    ""origins"": [{
        ""latitude"": " & p2.Lat & ",
        ""longitude"": " & p2.Lon & "
    }],
    ""destinations"": [{
        ""latitude"": " & p1.Lat & ",
        ""longitude"": " & p1.Lon & "
    }],
    ""travelMode"": ""driving""
}"


        ' This assignment sets the body that is sent: p2 is the single origin, p1 the single
        ' destination, and distanceUnit mi makes travelDistance come back in miles.
        json = "{
    ""origins"": [{
        ""latitude"": " & p2.Lat & ",
        ""longitude"": " & p2.Lon & "
    }],""destinations"": [{""latitude"": " & p1.Lat & ",
        ""longitude"": " & p1.Lon & "}],
    ""travelMode"": ""driving""
    ,""distanceUnit"":""mi""
}"

        '---------------------------------
        '---DISPLAY...
        '---------------------------------

        Dim s As String = html.Post__Fetch_Data(SECRET_KEY, json, New String() {}, New String() {}, "POST")
        ' The reply text is wrapped in braces before parsing, so the parser is always handed
        ' object-shaped text.
        s = "{" & s & "}"

        If (Not String.IsNullOrEmpty(s)) Then
            ' With one origin and one destination the matrix has a single cell, so the
            ' travelDistance node found here is that cell's value, rounded to two places.
            Dim r As jsun.jsun = jsun.Parcer.Parce_This(s).Search("travelDistance")
            If IsNothing(r) = False Then
                Return Math.Round(sDecimal(r.Value), 2)
            End If
        End If
        Return 0

    End Function
    ''' <summary>
    ''' Driving time in minutes between two points, preferring the duration that accounts for
    ''' traffic.
    ''' </summary>
    Public Shared Function get_ETA(ByVal p1 As PointD, ByVal p2 As PointD) As Decimal
        Try
            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes/?"
            uRL &= ""
            '---------------------------------
            '---GET API...
            '---------------------------------
            uRL &= "wayPoint.1=" & p1.Lat & "," & p1.Lon
            uRL &= "&wayPoint.2=" & p2.Lat & "," & p2.Lon
            uRL &= "&travelMode=driving"
            uRL &= "&distanceUnit=mi"
            uRL &= "&ra=routeSummariesOnly"
            uRL &= "&key=YOUR_BING_MAPS_KEY"

            Dim response As String = html.Post__Fetch_Data(uRL, "", New String() {}, New String() {}, "GET")
            If (Not String.IsNullOrEmpty(response)) Then
                Dim r As jsun.jsun = jsun.Parcer.Parce_This(response).Search("resources")
                If IsNothing(r) = False Then
                    ' travelDurationTraffic is in seconds; when it is 0, the plain travelDuration
                    ' is used instead.
                    Dim ETA As Decimal = CDec(r.Search__Return_Value("travelDurationTraffic"))
                    If ETA = 0 Then
                        ETA = CDec(r.Search__Return_Value("travelDuration"))
                    End If
                    ' Converts seconds to minutes: 1830 seconds gives 30.5, and 100 seconds gives
                    ' 1.666…, which rounds to 1.67.
                    Return Math.Round(ETA / 60, 2)
                End If
            End If
            Return 0
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "get_ETA", FILE_TAG, True)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Counterpart of get_Distance__Matrix that reads travelDuration and returns it rounded,
    ''' without the division by 60 that get_ETA applies; failures are logged and yield 0.
    ''' </summary>
    Public Shared Function get_ETA__DistMatrix(ByVal p1 As PointD, ByVal p2 As PointD) As Decimal
        Try
            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes/DistanceMatrix?"
            '---------------------------------
            '---GET API...
            '---------------------------------
            uRL &= "origins=" & p1.Lat & "," & p1.Lon
            uRL &= "&destinations=" & p2.Lat & "," & p2.Lon
            uRL &= "&travelMode=driving"
            uRL &= "&distanceUnit=mi"
            uRL &= "&key=YOUR_BING_MAPS_KEY"

            '---------------------------------
            '---POST API...      https://docs.microsoft.com/en-us/bingmaps/rest-services/routes/calculate-a-distance-matrix
            '---------------------------------

            Dim SECRET_KEY As String, json As String
            SECRET_KEY = "https://dev.virtualearth.net/REST/v1/Routes/DistanceMatrix?key=YOUR_BING_MAPS_KEY"
            json = "{
    ""origins"": [{
        ""latitude"": " & p2.Lat & ",
        ""longitude"": " & p2.Lon & "
    }],
    ""destinations"": [{
        ""latitude"": " & p1.Lat & ",
        ""longitude"": " & p1.Lon & "
    }],
    ""travelMode"": ""driving""
}"
            ' This is the body that is sent, with p2 as the origin and p1 as the destination, as
            ' in get_Distance__Matrix.
            json = "{
    ""origins"": [{
        ""latitude"": " & p2.Lat & ",
        ""longitude"": " & p2.Lon & "
    }],""destinations"": [{""latitude"": " & p1.Lat & ",
        ""longitude"": " & p1.Lon & "}],
    ""travelMode"": ""driving""
    ,""distanceUnit"":""mi""
}"

            '---------------------------------
            '---DISPLAY...
            '---------------------------------

            Dim s As String = html.Post__Fetch_Data(SECRET_KEY, json, New String() {}, New String() {}, "POST")
            s = "{" & s & "}"


            If (Not String.IsNullOrEmpty(s)) Then
                ' Takes the travelDuration of the single matrix cell from the brace-wrapped reply.
                Dim r As jsun.jsun = jsun.Parcer.Parce_This(s).Search("travelDuration")
                If IsNothing(r) = False Then
                    Return Math.Round(sDecimal(r.Value), 2)
                End If
            End If

            Return 0
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "get_ETA", FILE_TAG, True)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Result of get_Routes_v2, holding one bing_route_result per route sub-leg plus the totals for
    ''' the whole route.
    ''' </summary>
    Public Class bing_route_details
        ''' <summary>
        ''' Filled in sub-leg order, from the technician's current position to the target.
        ''' </summary>
        Public lstRoutes As New List(Of bing_route_result)

        ''' <summary>
        ''' These four fields are filled only when at least one sub-leg was parsed; otherwise they
        ''' keep their defaults.
        ''' </summary>
        Public trafficCongestion As String
        Public travelDurationTraffic As Decimal
        Public travelDuration As Decimal
        Public travelDistance As Decimal

    End Class
    ''' <summary>
    ''' One sub-leg of a route: the coordinates of both ends, its distance and duration, and the
    ''' label and job details for its start point.
    ''' </summary>
    Public Class bing_route_result
        Public start_lat As Decimal
        Public start_lon As Decimal
        Public end_lat As Decimal
        Public end_lon As Decimal

        ''' <summary>
        ''' distance is in miles because the request sends du=mi; duration is the sub-leg's
        ''' travelDuration as reported.
        ''' </summary>
        Public distance As Decimal
        Public duration As Decimal
        Public start_Title As String
        Public end_Title As String
        ''' <summary>
        ''' Job time taken from Calls.Mgr.Find_Closest__Job_Time; for an on-site start, Find_Onsite
        ''' first reduces it by the time already spent there.
        ''' </summary>
        Public start_Job_Work_Time As Decimal
        ''' <summary>
        ''' True only when Find_Onsite matched an active call at which the technician is on site.
        ''' </summary>
        Public onsite_deduction As Boolean
        Public job_Type As String

        ''' <summary>
        ''' For example, start_Title "Current Position" with job_Type "Install" gives "Current
        ''' Position (Install)"; with no job type, the title alone is returned.
        ''' </summary>
        Public Function start_Title_to_String() As String
            If String.IsNullOrEmpty(job_Type) Then Return start_Title
            Return start_Title & " (" & job_Type & ")"
        End Function
    End Class
    ''' <summary>
    ''' Requests a traffic-optimised driving route through optional via points and splits it into
    ''' labelled sub-legs; only tech.ID is read. Returns Nothing after showing a message box on any
    ''' failure.
    ''' </summary>
    Public Shared Function get_Routes_v2(ByVal current_position As PointD, ByVal target As pointGPS, ByRef tech As PRIRELOR.Personnel.Personnel__Detail, Optional ByVal inbetween() As pointGPS = Nothing) As bing_route_details
        Dim t As New bing_route_details

        Try

            '---------------------------------
            '---GET API...
            '---------------------------------

            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes?o=jSON"
            ' wp and vwp share one counter, so two in-between points produce wp.0, vwp.1, vwp.2,
            ' wp.3.
            Dim point_count As Integer = 0
            uRL &= "&wp." & point_count.ToString & "=" & current_position.Lat & "," & current_position.Lon

            If Not IsNothing(inbetween) Then
                For Each p As pointGPS In inbetween
                    point_count += 1
                    uRL &= "&vwp." & point_count.ToString & "=" & p.Lat & "," & p.Lon
                    ' At most six via points are sent; with eight in-between points the loop stops
                    ' after vwp.6, and the target becomes wp.7.
                    If point_count >= 6 Then Exit For
                Next
            End If
            point_count += 1
            uRL &= "&wp." & point_count.ToString & "=" & target.Lat & "," & target.Lon
            ' timeWithTraffic optimises for travel time with traffic, excludeItinerary leaves out
            ' turn-by-turn steps, and du=mi reports distances in miles.
            uRL &= "&optmz=timeWithTraffic&rpo=None&ra=excludeItinerary&du=mi&key=YOUR_BING_MAPS_KEY"

            '---------------------------------
            '----DISPLAY...
            '---------------------------------

            Dim datax As String = html.GetResponse(uRL)
            Dim j As New jsun.jsun
            j = jsun.Parcer.Parce_This(datax)

            ' The children of routeSubLegs are walked as one flat sequence of keyed nodes, and
            ' each sub-leg's fields are collected as its keys appear.
            Dim obj_jsu2 As jsun.jsun = j.Search("routeSubLegs")
            Dim br As bing_route_result = Nothing
            Dim tmp_br As New bing_route_result
            ' Counts the four keys gathered for the current sub-leg: start waypoint, end waypoint,
            ' distance and duration.
            Dim sub_count As Integer = 0


            tmp_br.start_Title = "Current Position"
            ' Marks whether the first startWaypoint, the technician's current position, has been
            ' seen.
            Dim first_call As Boolean = False

            For Each jsun_obj As jsun.jsun In obj_jsu2.Children
                Dim obj_jsun As jsun.jsun
                If jsun_obj.Key = "endWaypoint" Then
                    obj_jsun = jsun_obj.Search("coordinates")
                    ' Values(0) of the coordinates node is stored as the latitude and Values(1) as
                    ' the longitude.
                    tmp_br.end_lat = CDec(obj_jsun.Values(0))
                    tmp_br.end_lon = CDec(obj_jsun.Values(1))
                    sub_count += 1
                ElseIf jsun_obj.Key = "startWaypoint" Then
                    obj_jsun = jsun_obj.Search("coordinates")
                    tmp_br.start_lat = CDec(obj_jsun.Values(0))
                    tmp_br.start_lon = CDec(obj_jsun.Values(1))
                    sub_count += 1
                    If Not first_call Then
                        first_call = True
                        tmp_br.start_Title = "Current Position"
                        ' The first start point keeps "Current Position" unless Find_Onsite finds
                        ' a call where the technician is on site, in which case that call's
                        ' address and job replace it.
                        Find_Onsite(tmp_br, tech.ID)

                    Else

                        ' Later start points take the nearest of the technician's active calls,
                        ' and that label also becomes the end title of the previous sub-leg,
                        ' because one leg's start is the previous leg's end.
                        Find_Closest_GPS(tmp_br, tech.ID)
                        br.end_Title = tmp_br.start_Title
                    End If
                ElseIf jsun_obj.Key = "travelDistance" Then
                    sub_count += 1
                    tmp_br.distance = CDec(jsun_obj.Value)
                ElseIf jsun_obj.Key = "travelDuration" Then
                    sub_count += 1
                    tmp_br.duration = CDec(jsun_obj.Value)
                End If
                ' Once four keys are counted, the sub-leg is stored and a fresh record is begun;
                ' br keeps the last stored record so that its end title can be set later.
                If sub_count = 4 Then
                    t.lstRoutes.Add(tmp_br)
                    br = tmp_br
                    tmp_br = New bing_route_result
                    sub_count = 0
                End If
            Next
            ' Runs only when at least one sub-leg was stored: the last one ends at the target, and
            ' the route totals are read from the whole response.
            If IsNothing(br) = False Then
                br.end_Title = "Target Customer"
                Dim jj As jsun.jsun = j.Search("trafficCongestion")
                t.trafficCongestion = jj.Value

                jj = j.Search("travelDurationTraffic")
                t.travelDurationTraffic = CDec(jj.Value)

                jj = j.Search("travelDuration")
                t.travelDuration = CDec(jj.Value)

                jj = j.Search("travelDistance")
                t.travelDistance = CDec(jj.Value)
            End If
        Catch ex As Exception
            ' Failures, including a response with no routeSubLegs node, are shown and return
            ' Nothing; otherwise t is returned even when lstRoutes stayed empty.
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try
        Return t


    End Function



    ''' <summary>
    ''' Labels br with the first active call that is directed to per_id and has the On_Site status,
    ''' and sets its remaining job time.
    ''' </summary>
    Private Shared Sub Find_Onsite(ByRef br As bing_route_result, ByVal per_id As String)
        Dim deduction As Decimal = 0
        br.onsite_deduction = False
        For Each call__Detail As Calls.Call__Detail In Calls.Mgr.Active_Call__List()
            If call__Detail.Tech_Direct = per_id AndAlso call__Detail.Status = Pulsar_Call_Screen.Call_Status.On_Site Then
                deduction = Calls.Mgr.Find_Closest__Job_Time(call__Detail.Task)

                ' Seconds since arrival, clamped to 0 when the arrival time lies in the future.
                Dim time_counter As Decimal = DateDiff(DateInterval.Second, call__Detail.StatusDate.Arrived, Now)
                If time_counter < 0 Then time_counter = 0
                ' Remaining job time: a job time of 3600 with 900 seconds already on site gives
                ' 2700; with 4000 seconds on site, the result of -400 is replaced by 60.
                deduction -= time_counter
                If deduction < 0 Then deduction = 60

                br.onsite_deduction = True
                br.start_Job_Work_Time = deduction
                br.start_Title = call__Detail.Address
                br.job_Type = call__Detail.Task
                ' Only the first matching call counts, even if several calls match.
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Labels br with the technician's active call lying nearest to br's start point, along with
    ''' that call's job type and job time.
    ''' </summary>
    Private Shared Sub Find_Closest_GPS(ByRef br As bing_route_result, ByVal per_id As String)
        Dim closest_address As String = ""
        ' 999999 is the starting bound, so the first qualifying call always replaces it.
        Dim distance As Decimal = 999999
        Dim deduction As Decimal = 0

        Dim tmp As Decimal
        Dim closest_job_type As String = ""


        Dim target As New PointD(br.start_lat, br.start_lon)

        br.onsite_deduction = False

        For Each call__Detail As Calls.Call__Detail In Calls.Mgr.Active_Call__List()
            ' Calls with a zero latitude or longitude are skipped as having no usable position.
            If call__Detail.GPS_Lat = 0 Or call__Detail.GPS_Lon = 0 Then Continue For
            If call__Detail.Tech_Direct = per_id Then
                tmp = geo.Distance(target, New PointD(call__Detail.GPS_Lat, call__Detail.GPS_Lon))
                If tmp < distance Then
                    distance = tmp
                    closest_address = call__Detail.Address
                    deduction = Calls.Mgr.Find_Closest__Job_Time(call__Detail.Task)
                    closest_job_type = call__Detail.Task
                End If
            End If
        Next
        ' When no call qualifies, the title and job type become empty strings and the job time
        ' becomes 0.
        br.start_Title = closest_address
        br.start_Job_Work_Time = deduction
        br.job_Type = closest_job_type
    End Sub
    ''' <summary>
    ''' XML variant of the route query, with no cap on via points. Returns the Route_Summary, or
    ''' Nothing when no route is found, the XML fetch fails, or an exception occurs (which also
    ''' shows a message).
    ''' </summary>
    Public Shared Function get_Routes(ByVal current_position As pointGPS, ByVal target As pointGPS, Optional ByVal inbetween() As pointGPS = Nothing) As Route_Summary
        Try

            '---------------------------------
            '---GET API...
            '---------------------------------

            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes?o=xml"
            Dim point_count As Integer = 0
            uRL &= "&wp." & point_count.ToString & "=" & current_position.Lat & "," & current_position.Lon

            If Not IsNothing(inbetween) Then
                For Each p As pointGPS In inbetween
                    point_count += 1
                    uRL &= "&vwp." & point_count.ToString & "=" & p.Lat & "," & p.Lon
                Next
            End If
            point_count += 1
            uRL &= "&wp." & point_count.ToString & "=" & target.Lat & "," & target.Lon
            uRL &= "&rpo=None&ra=excludeItinerary&du=mi&key=YOUR_BING_MAPS_KEY"

            '---------------------------------
            '----DISPLAY...
            '---------------------------------

            Return Decompile_Distance__excludeItinerary(Bing.GetXmlResponse(uRL))
        Catch ex As Exception
            MessageBox.Show("Mapping GEO Error B:" & ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fetches the URL and loads the body as an XmlDocument; any failure shows "Bad Address" and
    ''' returns Nothing.
    ''' </summary>
    Private Shared Function GetXmlResponse(requestUrl As String) As System.Xml.XmlDocument
        Dim xmlDoc As System.Xml.XmlDocument
        Try
            Dim logUrl As String = requestUrl
            ' Everything from "&key=" onward is replaced before tracing, so "...&du=mi&key=abc" is
            ' written as "...&du=mi&key=***".
            If Not String.IsNullOrEmpty(logUrl) AndAlso logUrl.Contains("&key=") Then logUrl = logUrl.Substring(0, logUrl.IndexOf("&key=")) & "&key=***"
            Trace.WriteLine("Request URL (XML): " + logUrl)
            Dim request As System.Net.HttpWebRequest = TryCast(System.Net.WebRequest.Create(requestUrl), System.Net.HttpWebRequest)
            Using response As System.Net.HttpWebResponse = TryCast(request.GetResponse(), System.Net.HttpWebResponse)
                ' Any status other than 200 OK becomes an exception, which the Catch below
                ' reports.
                If response.StatusCode <> System.Net.HttpStatusCode.OK Then
                    Throw New Exception(String.Format("Server error (HTTP {0}: {1}).",
                    response.StatusCode,
                    response.StatusDescription))
                End If
                xmlDoc = New System.Xml.XmlDocument()
                xmlDoc.Load(response.GetResponseStream())
                Return xmlDoc
            End Using
        Catch ex As Exception
            MessageBox.Show("Bad Address")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Even-odd ray test: it counts the polygon edges crossed by a ray from Target toward
    ''' increasing x, and an odd count means inside. The vertices are taken in order, and the edge
    ''' that closes the polygon is implied.
    ''' </summary>
    Public Shared Function Point_In_Poly(ByVal Cord() As PointD, ByVal Target As PointD) As Boolean
        Try
            Dim result As Boolean = False
            Dim i As Integer = 0
            ' j trails i and starts at the last vertex, so the first edge tested is the closing
            ' edge from the last vertex back to the first.
            Dim j As Integer = Cord.GetUpperBound(0)

            Do
                ' An edge counts only if its ends lie on opposite sides of Target.y; AndAlso keeps
                ' the division from running otherwise, so its denominator is never zero. For the
                ' square (0,0),(4,0),(4,4),(0,4) and target (2,2), the closing edge crosses at
                ' x=0, which is not right of 2, and the edge from (4,0) to (4,4) crosses at x=4,
                ' giving one toggle and True.
                If (((Cord(i).y > Target.y) <> (Cord(j).y > Target.y) AndAlso (Target.x < ((Cord(j).x - Cord(i).x) * (Target.y - Cord(i).y) / (Cord(j).y - Cord(i).y)) + Cord(i).x))) Then

                    result = Not result
                End If

                j = i
                i += 1
            Loop While (i < Cord.GetUpperBound(0) + 1)

            Return result
        Catch ex As Exception
            Return False
        End Try

    End Function
#End Region
#Region "Async"
    ''' <summary>
    ''' Same request and result as get_ETA, but the fetch is awaited so that the calling thread is
    ''' not blocked.
    ''' </summary>
    Public Shared Async Function get_ETAAsync(ByVal p1 As PointD, ByVal p2 As PointD) As Task(Of Decimal)
        Try

            Dim uRL As String = "http://dev.virtualearth.net/REST/v1/Routes/?"
            uRL &= ""
            '---------------------------------
            '---GET API...
            '---------------------------------
            uRL &= "wayPoint.1=" & p1.Lat & "," & p1.Lon
            uRL &= "&wayPoint.2=" & p2.Lat & "," & p2.Lon
            uRL &= "&travelMode=driving"
            uRL &= "&distanceUnit=mi"
            uRL &= "&ra=routeSummariesOnly"
            uRL &= "&key=YOUR_BING_MAPS_KEY"

            Dim response As String = Await html.Post__Fetch_DataAsync(uRL, "", New String() {}, New String() {}, "GET")
            If (Not String.IsNullOrEmpty(response)) Then
                Dim r As jsun.jsun = jsun.Parcer.Parce_This(response).Search("resources")
                If IsNothing(r) = False Then
                    Dim ETA As Decimal = CDec(r.Search__Return_Value("travelDurationTraffic"))
                    If ETA = 0 Then
                        ETA = CDec(r.Search__Return_Value("travelDuration"))
                    End If
                    Return Math.Round(ETA / 60, 2)
                End If
            End If
            Return 0
        Catch ex As Exception

            Loggingx.Logger.Record(ex, "get_ETA", FILE_TAG, True)
            Return 0
        End Try
    End Function

#End Region


End Class
End Namespace

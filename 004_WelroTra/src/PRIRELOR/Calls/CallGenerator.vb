Namespace PRIRELOR.Calls
    Public Class CallGenerator
        ''' <summary>
        ''' Carries the two arguments of Create into the worker thread, because Thread.Start passes
        ''' one object.
        ''' </summary>
        Private Class CallGenSettings
            Public isRoadside As Boolean
            Public Loc_ID As Long
        End Class
        ''' <summary>
        ''' Shared counter that makes up the numeric prefix of generated customer names. It is only
        ''' changed inside the lock in get_CustomerName.
        ''' </summary>
        Private Shared Next_ID As Integer = 0
        ''' <summary>
        ''' Every name suffix handed out so far. It is used to reject repeats and is never cleared,
        ''' so it grows by one entry per generated call.
        ''' </summary>
        Private Shared Last_Customer_IDs As New List(Of String)

        ''' <summary>
        ''' Builds one test call on a background thread. It resolves the location, picks a task,
        ''' fills in timestamps and an address, applies zone pricing, then encrypts the compiled
        ''' call and sends it. A missing location or an empty server reply ends the thread without
        ''' sending anything.
        ''' </summary>
        Private Shared Sub Create__Thread(settings As CallGenSettings)
            ' Key and IV placeholders: supply the real values.
            Dim tDES As New cls_TripleDes(My.Settings.TripleDES_Key)

            Dim c As New Call_old__Detail
            ' Reseeds Rnd from the system timer before the random task, year, date and address
            ' draws below.
            Randomize()


            ' The location is needed for its name, its services and its map. Without it nothing
            ' further can be built.
            Dim l = Location.Locations.Get_Location(settings.Loc_ID)
            If IsNothing(l) Then Exit Sub

            c.Loc = l.Loc_Name
            c.Loc_ID = settings.Loc_ID
            Dim iTask As Integer
            ' Roadside calls always use task 1 at job stage 9. Other calls start at stage 1.
            If settings.isRoadside Then
                iTask = 1
                c.Job_Stage = 9
            Else
                ' Rnd() * 3 + 1 lies in [1, 4), and CInt rounds to the nearest whole number, so
                ' iTask is 1 to 4. For example, 0.9 gives 3.7, which becomes 4. Values 1 and 4
                ' each cover only half as wide a band as 2 or 3.
                iTask = CInt(Rnd() * 3 + 1)
                c.Job_Stage = 1
            End If


            set_Task(c, iTask)

            c.Call_UID = Guid.NewGuid
            c.Cus_Name = get_CustomerName()
            ' All local and UTC status stamps are set to the same moment, so the call looks as if
            ' it passed through every stage at creation.
            c.StatusDate.Dispatched = Now
            c.StatusDate.Arrived = Now
            c.StatusDate.Enroute = Now
            c.StatusDate.CompleteJob = Now
            c.StatusDate.JobAccepted = Now

            c.StatusDate.UT_Dispatched = Now.ToUniversalTime()
            c.StatusGMTDate.JobAccepted = Now.ToUniversalTime()
            c.StatusGMTDate.Arrived = Now.ToUniversalTime()
            c.StatusGMTDate.Enroute = Now.ToUniversalTime()
            c.StatusGMTDate.CompleteJob = Now.ToUniversalTime()
            c.StatusGMTDate.Dispatched = Now.ToUniversalTime()
            c.StatusGMTDate.UT_Dispatched = Now.ToUniversalTime()
            ' A fixed placeholder date, because these calls are not scheduled.
            c.Scheduled_Date = #1/1/2000#
            c.Dispatched_By = My_Settings.MeMe.ID
            c.Tags = "*1*"
            c.TC = 1
            ' Only task 1 takes its time code and full charge from the location's service for
            ' c.Task. A zero charge falls back to 59.95. Other tasks keep whatever price the zone
            ' step below gives them.
            If iTask = 1 Then
                c.TC = CType(l.get_Service(c.Task).Time_Code_ID, Byte)
                c.Price_Quoted = l.get_Service(c.Task).Charge_Full
                If c.Price_Quoted = 0 Then c.Price_Quoted = 59.95
            End If


            ' For this one location, addresses come from the fixed list in set_Address instead of
            ' the server. set_Address also resets TC to 1 and the price to 59.95, replacing the
            ' values set just above.
            If settings.Loc_ID = 201002101605558713 Then
                set_Address(c)
            Else
                ' Random reference time. It goes up to 180 days back, then up to 500 hours
                ' forward, then up to 400 minutes forward, so it ends between about 180 days
                ' before Now and about 21 days after it. With every Rnd() at 0.5, that is 90 days
                ' back, 250 hours forward and 200 minutes forward.
                Dim Minus As Date = Now.AddDays(Rnd() * 180 * -1)
                Minus = Minus.AddHours(Rnd() * (500))
                Dim agoDT As Date = Minus.AddMinutes(Rnd() * (400))
                ' Requests a customer address for the location. The arguments are whether the task
                ' is 3 (as "True" or "False") and the reference time. The reply is JSON, from
                ' which Sub_Area, Customer_Zone, Customer_Add, Customer_Bus, Customer_ZipCode and
                ' GPS coordinates are read.
                Dim data As String = WCF_Engine.SendData__Direct(98000, WCF_Engine.Sections.Active_Jobs, 0, {CStr(iTask = 3), Date_TS.get_SDT(agoDT)}, {l.MA_ID, l.Loc_ID}, Nothing)
                ' No reply means no address, so the call is dropped.
                If String.IsNullOrEmpty(data) Then Exit Sub
                Dim obj As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(data)
                c.LocCity = CStr(obj.Item("Sub_Area"))
                c.Add_Cross = "TEST CALL TEST CALL"
                c.Loc_State = ""
                c.Selected_Zone = CStr(obj.Item("Customer_Zone"))
                c.Phone_CallBack = "555-555-0100"
                c.Email_Address = "support@company.example"
                c.OOA = 0

                c.Address = CStr(obj.Item("Customer_Add"))
                c.Business = CStr(obj.Item("Customer_Bus"))
                c.Customer_ZipCode = CStr(obj.Item("Customer_ZipCode"))
                c.GPS_Lat = CDec(obj.Item("GPS_Lat"))
                c.GPS_Lon = CDec(obj.Item("GPS_Lon"))
            End If
            ' If the location has a map, the zone that contains the call's GPS point sets the zone
            ' name and price. A positive Price_Override replaces the price. Otherwise
            ' Price_Adjustment is added, so 59.95 with an adjustment of 10 becomes 69.95.
            Dim m = WelroTra.PRIRELOR.Mapping.Map_Manager.Get_Detailv2(l.Loc_ID)
            If Not IsNothing(m) Then
                Dim looking = m.get_Zone(New WelroTra.PRIRELOR.Mapping.PointD(c.GPS_Lat, c.GPS_Lon))
                If Not IsNothing(looking) Then
                    c.Selected_Zone = looking.Zone_Name
                    If looking.Price_Override > 0 Then
                        c.Price_Quoted = looking.Price_Override
                    Else
                        c.Price_Quoted += looking.Price_Adjustment
                    End If
                End If
            End If


            ' The call is compiled to text, Triple DES encrypted with the key from settings, and
            ' sent Base64 encoded under code 202.
            Dim sDES As String = tDES.Encrypt_B64(c.Compile_4)
            WCF_Engine.Send_Data__Phaseout(202, sDES, "", 0, 0, c.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, My_Settings.MeMe.Emp_ID)

        End Sub
        ''' <summary>
        ''' Returns at once. Each call starts its own thread, and the outcome is not reported back
        ''' to the caller.
        ''' </summary>
        Friend Shared Sub Create(isRoadside As Boolean, Loc_ID As Long)
            Dim x As New CallGenSettings With {.isRoadside = isRoadside, .Loc_ID = Loc_ID}
            Dim t As New Threading.Thread(AddressOf Create__Thread)
            t.Start(x)
        End Sub
        ''' <summary>
        ''' Fills the vehicle, ETA and task fields for task numbers 1 to 4. Any other number leaves
        ''' c unchanged.
        ''' </summary>
        Private Shared Sub set_Task(ByRef c As Call_old__Detail, iTask As Integer)
            Dim Year As Integer
            Select Case iTask
                Case 1 'CDU
                    ' Random model year from 1990 to the current year. For a span of 30 years and
                    ' Rnd() = 0.5, the result is 1990 + 15 = 2005.
                    Year = CInt(1990 + Rnd() * (Now.Year - 1990))

                    c.Car_Year = Year
                    c.Car_Make = "Ford"
                    c.Car_Model = "F150"
                    c.ETA_Given = "15 to 30 mins"
                    c.Task = "CDU"
                    c.Task_ID = "*CDU*"
                Case 2 'Auto
                    Year = CInt(1990 + Rnd() * (Now.Year - 1990))

                    c.Car_Year = Year
                    c.Car_Make = "Ford"
                    c.Car_Model = "F150"
                    c.ETA_Given = ""
                    c.Task = "Auto.LS"
                    c.Task_ID = "*Auto.LS*"
                Case 3 'Bus
                    c.Car_Year = Nothing
                    c.Car_Make = ""
                    c.Car_Model = ""
                    c.ETA_Given = ""
                    c.Task = "Bus.LS"
                    c.Task_ID = "*Bus.LS*"
                ' Reached only through the random choice for non-roadside calls.
                Case 4 'res
                    c.Car_Year = Nothing
                    c.Car_Make = ""
                    c.Car_Model = ""
                    c.ETA_Given = ""
                    c.Task = "Res.LS"
                    c.Task_ID = "*Res.LS*"
            End Select
        End Sub

        ''' <summary>
        ''' Fills c with one of twelve fixed addresses, each given a small random offset from its
        ''' base coordinates.
        ''' </summary>
        Private Shared Sub set_Address(ByRef x As Call_old__Detail)
            ' Rnd() * 12 rounded gives 0 to 12. Both 11 and 12 fall to Case Else.
            Dim whichOne As Integer = CInt(Rnd() * 12)
            x.LocCity = "z9"
            x.Add_Cross = "TEST CALL TEST CALL"
            x.Loc_State = "La"

            x.Price_Quoted = 59.95
            x.Selected_Zone = "Laf"
            x.Phone_CallBack = "555-555-0100"
            x.Email_Address = "support@company.example"
            x.TC = 1
            x.OOA = 0

            ' Each offset is under 0.001 degrees. The Case Else entry adds both offsets to both
            ' coordinates, so it can shift by up to 0.002.
            Dim vLat As Decimal = CDec(Rnd() * 0.001)
            Dim vLon As Decimal = CDec(Rnd() * 0.001)


            Select Case whichOne
                Case 0 'Twin Peaks
                    x.Address = "5801 Johnston St"
                    x.Business = "Twin Peaks"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.171339 + vLat
                    x.GPS_Lon = -92.080587 + vLon
                Case 1 'Acad Mall
                    x.Address = "5725 Johnston St"
                    x.Business = "Acadiana Mall"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.172225 + vLat
                    x.GPS_Lon = -92.076806 + vLon
                Case 2 'Texas Roadhouse
                    x.Address = "5620 Johnston St"
                    x.Business = "Texas Roadhouse"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.177864 + vLat
                    x.GPS_Lon = -92.076194 + vLon
                Case 3 'Pizza Artista
                    x.Address = "5409 Johnston St"
                    x.Business = "Pizza Artista"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.180694 + vLat
                    x.GPS_Lon = -92.071131 + vLon
                Case 4 'Pimon Thai
                    x.Address = "4650 Johnston St"
                    x.Business = "Pimon Thai"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.186883 + vLat
                    x.GPS_Lon = -92.06597 + vLon
                Case 5 'Shangri-La
                    x.Address = "4702 Johnston St"
                    x.Business = "Shangri-La"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.189854 + vLat
                    x.GPS_Lon = -92.063001 + vLon
                Case 6 'Dons Seafood
                    x.Address = "4309 Johnston St"
                    x.Business = "Don's Seafood"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.195147 + vLat
                    x.GPS_Lon = -92.057304 + vLon
                Case 7 'Bangkok Thai
                    x.Address = "3904 Johnston St"
                    x.Business = "Bangkok Thai"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.198608 + vLat
                    x.GPS_Lon = -92.05608 + vLon
                Case 8 'Piccadilly
                    x.Address = "100 Arnould Blvd"
                    x.Business = "Piccadilly"
                    x.Customer_ZipCode = "70506"
                    x.GPS_Lat = 30.202417 + vLat
                    x.GPS_Lon = -92.052684 + vLon
                Case 9 'Schlotzskys
                    x.Address = "2968 Johnston St"
                    x.Business = "Schlotzsky's"
                    x.Customer_ZipCode = "70503"
                    x.GPS_Lat = 30.204952 + vLat
                    x.GPS_Lon = -92.043912 + vLon
                Case 10 'The Bulldog
                    x.Address = "109 General Mouton Ave"
                    x.Business = "The Bulldog"
                    x.Customer_ZipCode = "70501"
                    x.GPS_Lat = 30.218354 + vLat
                    x.GPS_Lon = -92.017521 + vLon
                Case Else 'Jefferson St
                    x.Address = "Jefferson st"
                    x.Business = ""
                    x.MeetAt = "Customer Lost"
                    x.Customer_ZipCode = "70501"
                    x.GPS_Lat = 30.226141 + vLat + vLon
                    x.GPS_Lon = -92.017879 + vLon + vLat
            End Select
        End Sub

        ''' <summary>
        ''' Returns "Test Customer " followed by Next_ID, a dash and the local time as HHmmssfff.
        ''' For example, the 7th call at 14:03:05.042 is "Test Customer 7-140305042". The whole step
        ''' runs under the lock, so concurrent generator threads cannot take the same number.
        ''' </summary>
        Private Shared Function get_CustomerName() As String
            SyncLock Last_Customer_IDs
            Next_ID += 1
            Dim sMes = Next_ID & "-" & Now.Hour.ToString("00") & Now.Minute.ToString("00") & Now.Second.ToString("00") & Now.Millisecond.ToString("000")
            ' On a repeat, the time alone without the prefix is rebuilt until it is new. The loop
            ' keeps spinning until the clock produces an unused value.
            While Last_Customer_IDs.Contains(sMes)
                sMes = Now.Hour.ToString("00") & Now.Minute.ToString("00") & Now.Second.ToString("00") & Now.Millisecond.ToString("000")
            End While
            Last_Customer_IDs.Add(sMes)

            Return "Test Customer " & sMes
            End SyncLock
        End Function

    End Class
End Namespace

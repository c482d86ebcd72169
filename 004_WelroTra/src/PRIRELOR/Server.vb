' Runs the server-side background work for active calls: a periodic maintenance pass, handlers for
' single sync messages, and status and GPS notices to outside account systems. Setup must run
' first, because it builds the per-location auto-close counters from Locations.Loc_List, schedules
' the timed tasks and opens the shared GPS_Connection that later fetches use. Run_Maintenance
' walks a snapshot of Calls.Mgr.Active_Call__List once per pass and hands each call to the direct,
' reminder, schedule and GPS checks. GPS requests gathered during that walk are sent afterwards as
' one batched fetch per list. Process_This reacts to one Sync_Detail by its header. All state sits
' in Shared fields, including bounded queues of call UIDs that make each outbound notice go out
' once per call.
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Digital.Sybevia
Imports WelroTra.PRIRELOR.Extern

Namespace PRIRELOR
Public Class Server
    ''' <summary>
    ''' Source tag passed to Logger.Record and to the tech activity log, so entries from this class
    ''' can be told apart.
    ''' </summary>
    Private Const FILE_TAG As String = "Server"

    Private Const Disable_Processes = False
    Private Const Disable_Maintenance As Boolean = False
    Private Const Maintenance__Disable_Reminder As Boolean = False
    Private Const Maintenance__Disable_AutoClose As Boolean = False
    Private Const Maintenance__Disable_Roadside_Scheduler As Boolean = False
    Private Const Maintenance__Disable_Reminder_LS As Boolean = False
    Friend Const Swoop__Tracking As Boolean = False

    Private Shared Next__Torsarix_Relog As Date
    ''' <summary>
    ''' Local time of the next daily sync change-log cleanup. It is always set to 03:00 and moves
    ''' forward one day each time the cleanup fires.
    ''' </summary>
    Private Shared Next__Sync_Change_Log_Cleanup As Date

    ''' <summary>
    ''' Call once before any Run_Maintenance pass. Loc_Settings and GPS_Connection are filled only
    ''' here, and the auto-close and cleanup timers start from the moment Setup runs.
    ''' </summary>
    Friend Shared Sub Setup()
        is_Server = True
        Next__Torsarix_Relog = Now.AddHours(2)
        Next__AutoClose = Now.AddMinutes(5)
        ' Worked example: at 01:30 the first cleanup is 03:00 the same day. At 14:00, or at any
        ' time in the 03:00 hour, it is 03:00 the next day.
        If Now.Hour < 3 Then
            Next__Sync_Change_Log_Cleanup = New Date(Now.Year, Now.Month, Now.Day, 3, 0, 0, 0)
        Else
            Next__Sync_Change_Log_Cleanup = (New Date(Now.Year, Now.Month, Now.Day, 3, 0, 0, 0)).AddDays(1)
        End If
        Dim ls As Loc_Server_Settings
        ' Clearing first means a repeated Setup does not add duplicate entries. get_Loc_Setting
        ' returns the first match, so a duplicate entry would never be counted.
        Loc_Settings.Clear()
        For Each ld In Locations.Loc_List
            ls = New Loc_Server_Settings
            ls.Loc_ID = ld.Loc_ID
            ls.Auto_Close_Count = 0
            Loc_Settings.Add(ls)
        Next

        ' A GPS failure only shows a message box; setup still finishes. Later fetch failures
        ' replace the client through GPS_Connection__Cycle.
        Try
            GPS_Connection = New WelroTra.com.cynelix.gps.GPS_FetchIClient
            GPS_Connection.Open()
        Catch ex As Exception
            MessageBox.Show("Failed setting up GPS Connection: " + ex.Message, "Sever")
        End Try

    End Sub


    ''' <summary>
    ''' Per-location counter of auto-close candidates. Check__Auto_Close resets it at the start of
    ''' every run.
    ''' </summary>
    Private Class Loc_Server_Settings
        Public Loc_ID As Long
        Public Auto_Close_Count As Integer
    End Class
    Private Shared Loc_Settings As New List(Of Loc_Server_Settings)

    ''' <summary>
    ''' Linear search over Loc_Settings. It returns Nothing for a location ID that was not in
    ''' Locations.Loc_List when Setup ran.
    ''' </summary>
    Private Shared Function get_Loc_Setting(locid As Long) As Loc_Server_Settings
        For Each ls In Loc_Settings
            If ls.Loc_ID = locid Then
                Return ls
            End If
        Next

        Return Nothing
    End Function

#Region "Maintenance"
    ''' <summary>
    ''' Holds the UIDs of calls already handed to Direct_Job_Direct, so each call is tried once.
    ''' Only the newest 100 are kept, so a call that drops out of the queue and is still undirected
    ''' can be tried again.
    ''' </summary>
    Private Shared Lanmenix_Jobs_Checked As New Queue(Of Guid)

    ''' <summary>
    ''' Each stage has its own Try, so a failure in the Sybevia check or in the GPS send is logged
    ''' and the later stages still run. The job loop is a single Try around the whole For Each, so
    ''' an exception on one call ends that loop for the remaining calls in the pass.
    ''' </summary>
    Friend Shared Sub Run_Maintenance()
        Try
            Dim n = Now

            ' One snapshot is used for the whole pass; calls created during the pass wait for the
            ' next one.
            Dim active_Calls = Calls.Mgr.Active_Call__List()
            Try
                Sybevia__Check(active_Calls)
            Catch ex As Exception
                Logger.Record(ex, "Run_Maintenance:Sybevia__Check", FILE_TAG, True)
            End Try

            Dim ld As Location__Detail

            Dim Swoop_GPS_Requests = New List(Of Job_GPS_Detail)
            Dim TowMagic_GPS_Requests = New List(Of Job_GPS_Detail)
            Try
                For Each c In active_Calls
                    ld = Locations.Get_Location(c.Loc_ID)
                    If Not IsNothing(ld) Then
                        ' For three fixed locations, an undirected call not yet in
                        ' Lanmenix_Jobs_Checked is queued and passed to Direct_Job_Direct. The
                        ' queue is trimmed to 100 entries right after each enqueue.
                        If ld.Loc_ID = 201603291309397054 Or ld.Loc_ID = 201206131333077054 Or ld.Loc_ID = 201002101608109136 Then
                            If String.IsNullOrEmpty(c.Tech_Direct) AndAlso Not Lanmenix_Jobs_Checked.Contains(c.Call_UID) Then
                                Lanmenix_Jobs_Checked.Enqueue(c.Call_UID)
                                If Lanmenix_Jobs_Checked.Count > 100 Then
                                    Lanmenix_Jobs_Checked.Dequeue()
                                End If
                                Direct_Job_Direct(ld, c)
                            End If
                        End If

                        ' For one fixed location, a call still undirected more than 270 seconds
                        ' after its UTC dispatch time is moved to another fixed location. Example:
                        ' dispatched at 10:00:00 UTC, the difference is 271 at 10:04:31, so the
                        ' call moves on that pass.
                        If c.Loc_ID = 201002101608544744 Then
                            If String.IsNullOrEmpty(c.Tech_Direct) Then
                                If DateDiff(DateInterval.Second, c.StatusGMTDate.Dispatched, Now.ToUniversalTime) > 270 Then
                                    Calls.Mgr.Change_Location(c, "AL - Mbl", 201407042318257054)
                                End If
                            End If
                        End If

                        If c.is_LanneRo Then
                            Check_LanneRo__Enroute(c)
                        End If

                        ' The reminder and schedule checks run for every call whose location is
                        ' known, whatever its account type.
                        Five_Min_Reminders(c, ld)

                        Reminders__LS(c, ld)

                        Check__Scheduled_Roadside(c, ld)

                        ' GPS collection runs only for calls with a vendor account ID. Swoop calls
                        ' look up their account by the vendor ID converted with sGuid. TowMagic
                        ' calls skip the account and queue the directed tech's device directly.
                        ' All other calls look up their account by the raw vendor string.
                        If Not String.IsNullOrEmpty(c.Account__Vendor_ID) Then
                            Dim ad As Digital.Account__Detail

                            If c.is_Swoop Then
                                ad = Digital.RSO.get_Digital_Account(sGuid(c.Account__Vendor_ID))
                                If Not IsNothing(ad) Then
                                    Club_GPS__Check(c, ad, Swoop_GPS_Requests, TowMagic_GPS_Requests, ld)
                                End If
                            ElseIf c.is_TowMagic Then
                                Dim c_Per As Personnel__Detail = Personnel.Mgr.Get_Per(c.Tech_Direct)
                                If Not IsNothing(c_Per) Then
                                    Dim TM_Job As New Job_GPS_Detail
                                    ' Peek with the "*" marker gives the tracking value sent out;
                                    ' a job whose result is blank or whitespace is not queued.
                                    TM_Job.Account__Tracking_ID = Peek(c.Account__Tracking_ID, "*")
                                    TM_Job.Target_Per = c_Per
                                    TM_Job.DID = c_Per.GPS__Device_ID
                                    TM_Job.isTest = c.is_Swoop_Test
                                    If Not String.IsNullOrWhiteSpace(TM_Job.Account__Tracking_ID) Then TowMagic_GPS_Requests.Add(TM_Job)
                                End If
                            Else
                                ad = Digital.RSO.get_Digital_Account(c.Account__Vendor_ID)
                                If Not IsNothing(ad) Then
                                    Club_GPS__Check(c, ad, Swoop_GPS_Requests, TowMagic_GPS_Requests, ld)
                                End If
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                Logger.Record(ex, "Run_Maintenance:Job Loop", FILE_TAG, True)
            End Try

            ' Sending after the loop gives one GPS fetch per list in each pass instead of one
            ' fetch per call. Clear drops any jobs that the process methods did not match to a
            ' returned device.
            Try
                If Swoop_GPS_Requests.Count > 0 Then
                    Swoop_GPS__Process(Swoop_GPS_Requests)
                    Swoop_GPS_Requests.Clear()
                End If
                If TowMagic_GPS_Requests.Count > 0 Then
                    TowMagic_GPS__Process(TowMagic_GPS_Requests)
                    TowMagic_GPS_Requests.Clear()
                End If
            Catch ex As Exception
                Logger.Record(ex, "Run_Maintenance:Process GPS", FILE_TAG, True)
            End Try

#Region "Scheduled"
            ' The target moves by exactly one day from its old value, not from Now, so it stays at
            ' 03:00 even when a pass runs late. If the server missed three days, the cleanup fires
            ' on three passes in a row until the target is in the future again.
            If Now > Next__Sync_Change_Log_Cleanup Then
                Next__Sync_Change_Log_Cleanup = Next__Sync_Change_Log_Cleanup.AddDays(1)
                WCF_Engine.Send_Data__Phaseout(500, 0, WCF_Engine.Sections.Advanced, 0, Nothing, Nothing, Nothing)
            End If
            ' Auto-close is rescheduled from Now, so after a long gap it runs once instead of
            ' catching up.
            If Now > Next__AutoClose Then
                Next__AutoClose = Now.AddMinutes(5)
                Check__Auto_Close()
            End If
#End Region

        Catch ex As Exception
            Logger.Record(ex, "Run_Maintenance", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only the GPS gathering part of Run_Maintenance, over all active calls, with no Try
    ''' blocks. It sends the Swoop list only; the TowMagic list is gathered but not processed here.
    ''' </summary>
    Friend Shared Sub Test_Test()
        Dim n = Now
        Dim ld As Location__Detail
        Dim active_Calls = Calls.Mgr.Active_Call__List()
        Dim Swoop_GPS_Requests = New List(Of Job_GPS_Detail)
        Dim TowMagic_GPS_Requests = New List(Of Job_GPS_Detail)
        For Each c In active_Calls
            ld = Locations.Get_Location(c.Loc_ID)

            If Not IsNothing(ld) AndAlso Not String.IsNullOrEmpty(c.Account__Vendor_ID) Then
                If c.is_Swoop Then
                    Dim ad As Digital.Account__Detail
                    ad = Digital.RSO.get_Digital_Account(sGuid(c.Account__Vendor_ID))
                    If Not IsNothing(ad) Then
                        Club_GPS__Check(c, ad, Swoop_GPS_Requests, TowMagic_GPS_Requests, ld)
                    End If
                ElseIf c.is_TowMagic Then
                    Dim c_Per As Personnel__Detail = Personnel.Mgr.Get_Per(c.Tech_Direct)
                    If Not IsNothing(c_Per) Then
                        Dim TM_Job As New Job_GPS_Detail
                        TM_Job.Account__Tracking_ID = Peek(c.Account__Tracking_ID, "*")
                        TM_Job.Target_Per = c_Per
                        TM_Job.DID = c_Per.GPS__Device_ID
                        TM_Job.isTest = c.is_Swoop_Test
                        TowMagic_GPS_Requests.Add(TM_Job)
                    End If
                Else
                    Dim ad As Digital.Account__Detail
                    ad = Digital.RSO.get_Digital_Account(c.Account__Vendor_ID)
                    If Not IsNothing(ad) Then
                        Club_GPS__Check(c, ad, Swoop_GPS_Requests, TowMagic_GPS_Requests, ld)
                    End If
                End If
            End If
        Next
        If Swoop_GPS_Requests.Count > 0 Then
            Swoop_GPS__Process(Swoop_GPS_Requests)
        End If
    End Sub
#End Region

#Region "Calls"
    ''' <summary>
    ''' Uses Create unless the call already has a directed tech flagged isLanmenix, in which case it
    ''' uses ReDirect. Run_Maintenance calls this only for calls with an empty Tech_Direct, so that
    ''' path always uses Create. When direct_Direct_Tech returns True, the direction is also
    ''' recorded through Callsx.Call_List.Direct_Tech_Lanmenix.
    ''' </summary>
    Private Shared Sub Direct_Job_Direct(l As Location__Detail, c As Call__Detail)
        Dim CT As Lanmenix.Create_Types = Lanmenix.Create_Types.Create
        If Not String.IsNullOrEmpty(c.Tech_Direct) Then
            If Personnel.Mgr.Get_Per(c.Tech_Direct).isLanmenix Then
                CT = Lanmenix.Create_Types.ReDirect
            End If
        End If

        If Lanmenix.direct_Direct_Tech(l.Lanmenix_ID, c, CT) Then
            Callsx.Call_List.Direct_Tech_Lanmenix(c)
        End If
    End Sub

    ''' <summary>
    ''' Runs in two passes. First, refresh the GPS of every directed tech on Sybevia calls not under
    ''' "Sybevia-Swoop" with one batched fetch. Then, per call, either raise a one-time no-GPS alert
    ''' or add the call's batch string to its Option1 group.
    ''' </summary>
    Private Shared Sub Sybevia__Check(ByRef cl As List(Of Call__Detail))
        ' The first loop only gathers device IDs. The position fetch happens once for all of them,
        ' before the second loop reads any latitude.
        Try
            Dim gb As Sybevia_GPS_Batch_Detail


            ' A tech directed on several qualifying calls adds the same device ID once per call.
            Dim ids_GPS = New List(Of Long)
            Dim gbas = New List(Of Sybevia_GPS_Batch_Detail)
            For Each c In cl
                If c.RCName = "Sybevia" Then
                    If Not IsNothing(c.Digital_Account__Detail) Then
                        If Not IsNothing(c.Tech_Direct__Detail) Then
                            If c.Digital_Account__Detail.Account <> "Sybevia-Swoop" Then
                                ' An empty GPS.Device__Detail is created where one is missing, so
                                ' the later Update call and the Lat test never read Nothing.
                                If IsNothing(c.Tech_Direct__Detail.GPS_Details) Then c.Tech_Direct__Detail.GPS_Details = New GPS.Device__Detail
                                ' A device ID of 0 is never fetched. Such a tech keeps Lat 0 on a
                                ' newly created detail and so gets the no-GPS alert in the second
                                ' loop.
                                If c.Tech_Direct__Detail.GPS__Device_ID <> 0 Then ids_GPS.Add(c.Tech_Direct__Detail.GPS__Device_ID)
                            End If
                        End If
                    End If
                End If
            Next
            If ids_GPS.Count > 0 Then
                Dim s_Device = GPS_Connection.Collect_Points_Lots("<GPS_FETCH_KEY>", ids_GPS.ToArray)
                Dim g = New GPS.Device__Detail
                Do Until String.IsNullOrEmpty(s_Device)
                    g = New GPS.Device__Detail
                    g.DeCompile__v2(s_Device)
                    ' Records are matched back to techs by device ID, not by position; a record
                    ' for a device with no known tech is ignored.
                    Dim p = Personnel.Mgr.get_Per__By_GPS_Device_ID(g.Device_ID)
                    If Not IsNothing(p) Then
                        p.GPS_Details.Update(g)
                    End If
                Loop
                For Each c In cl
                    If c.RCName = "Sybevia" Then
                        If Not IsNothing(c.Digital_Account__Detail) Then
                            If Not IsNothing(c.Tech_Direct__Detail) Then
                                If c.Digital_Account__Detail.Account <> "Sybevia-Swoop" Then
                                    If IsNothing(c.Tech_Direct__Detail.GPS_Details) Then c.Tech_Direct__Detail.GPS_Details = New GPS.Device__Detail

                                    ' Lat 0 is treated as no position. Bad_GPS_Alert_Sent on the
                                    ' call limits the alert to one per call, even though this
                                    ' check repeats on every pass.
                                    If c.Tech_Direct__Detail.GPS_Details.Lat = 0 Then
                                        If Not c.Bad_GPS_Alert_Sent Then
                                            c.Bad_GPS_Alert_Sent = True
                                            Dim msg = c.Cus_Name + " at " + c.Address + " had no GPS from " + c.Tech_Direct__Detail.Get_Name
                                            WCF_Engine.SendData(97100, WCF_Engine.Sections.Active_Jobs, 0, 0, {msg}, {c.Loc_ID, 0}, {c.Call_UID})
                                        End If
                                    Else
                                        ' Calls are grouped by the account's Option1 value: the
                                        ' first call with a new value starts a batch, and later
                                        ' ones are appended after a comma. Example: calls with
                                        ' Option1 A, B, A give two batches, A holding the first
                                        ' and third call's strings and B the second's.
                                        For Each b In gbas
                                            If b.Opt1 = c.Digital_Account__Detail.Option1 Then
                                                If String.IsNullOrEmpty(b.Batch) Then
                                                    b.Batch += c.get_Sybevia_GPS_Batch
                                                Else
                                                    b.Batch += "," + c.get_Sybevia_GPS_Batch
                                                End If
                                                GoTo cont
                                            End If
                                        Next
                                        gb = New Sybevia_GPS_Batch_Detail
                                        gb.Opt1 = c.Digital_Account__Detail.Option1
                                        gb.Batch = c.get_Sybevia_GPS_Batch
                                        gbas.Add(gb)
                                    End If
                                End If
                            End If
                        End If
                    End If
' Jump target at the end of the loop body, so GoTo cont moves on to the next call once its string
' has been appended.
cont:
                Next

                For Each b In gbas
                Next
            End If
        Catch ex As Exception
            Logger.Record(ex, "Sybevia__Check", FILE_TAG, True)
        End Try

    End Sub

    Private Shared Sub Lanmenix_Auto_Direct(ByRef c As Call__Detail, ByRef l As Location__Detail)
        Try
            If c.is_Lanmenix_Direct = False Then Exit Sub
            If Not String.IsNullOrEmpty(c.Tech_Direct) Then Exit Sub

            Dim lt = l.get_Service(c.Task_ID)
            If IsNothing(lt) Then Exit Sub
            If lt.Lanmenix_AutoAssign__Enabled = False Then Exit Sub
        Catch ex As Exception
            Logger.Record(ex, "Lanmenix_Auto_Direct", FILE_TAG, True)
        End Try
    End Sub
#End Region

#Region "GPS"
    ''' <summary>
    ''' One queued GPS ping. DID is the tech's GPS device ID and Target_Per is the tech. Driver_ID
    ''' and Vehicle_ID are filled only on the Swoop path of Club_GPS__Check.
    ''' </summary>
    Private Class Job_GPS_Detail
        Public Driver_ID As String
        Public Vehicle_ID As String
        Public DID As Long
        Public Account__Tracking_ID As String
        Public isTest As Boolean
        Public Call_UID As Guid
        Public Target_Per As Personnel__Detail = Nothing
    End Class

    ''' <summary>
    ''' Queues a GPS ping only for a call with a directed tech whose status is Accepted,
    ''' Approaching, Enroute or On_Site, and whose device ID is not 0. A TowMagic call goes to the
    ''' TowMagic list when its tracking value is not blank. Otherwise a ping is queued only when the
    ''' account is_Swoop and both outside IDs can be resolved; other accounts queue nothing.
    ''' </summary>
    Private Shared Sub Club_GPS__Check(ByRef c As Call__Detail, ByRef ad As Digital.Account__Detail, ByRef Swoop_GPS_Collection As List(Of Job_GPS_Detail), ByRef TowMagic_GPS_Collection As List(Of Job_GPS_Detail), ByRef l As Location__Detail)
        Try
            If String.IsNullOrEmpty(c.Tech_Direct) Then Exit Sub

            ' The empty Then branch lets the four working statuses through; every other status
            ' leaves the method.
            If c.Status = Call_Status.Enroute Or c.Status = Call_Status.On_Site Or c.Status = Call_Status.Approaching Or c.Status = Call_Status.Accepted Then
            Else
                Exit Sub
            End If
            Dim p = Personnel.Mgr.Get_Per(c.Tech_Direct)
            If IsNothing(p) Then Exit Sub

            Dim j As New Job_GPS_Detail
            j.Account__Tracking_ID = Peek(c.Account__Tracking_ID, "*")
            j.Call_UID = c.Call_UID
            j.DID = p.GPS__Device_ID
            j.isTest = c.is_Swoop_Test
            j.Target_Per = p
            ' The device ID is checked only after the job is built; with no device there is
            ' nothing to fetch, so the job is dropped.
            If j.DID = 0 Then Exit Sub

            If c.is_TowMagic Then
                If Not String.IsNullOrWhiteSpace(j.Account__Tracking_ID) Then TowMagic_GPS_Collection.Add(j)
                Exit Sub
            End If

            If ad.is_Swoop = True Then
                Dim swoopNeedsUpdate As Boolean = False
                ' The Swoop path replaces the Peek result with the full tracking ID.
                j.Account__Tracking_ID = c.Account__Tracking_ID
                ' When either cached ID is missing, set_User_Vehicle_IDs is tried first with the
                ' tech's p.ID. A False result sets swoopNeedsUpdate, so the IDs resolved below are
                ' stored back through update_User_Vehicle_IDs before the job is queued.
                If String.IsNullOrEmpty(c.Swoop_Driver_ID) Or String.IsNullOrEmpty(c.Swoop_Vehicle_ID) Then If Not Digital.Swoop.set_User_Vehicle_IDs(c.Swoop_Driver_ID, c.Swoop_Vehicle_ID, p.ID) Then swoopNeedsUpdate = True
                ' The driver ID is looked up first and created only if the lookup fails. If
                ' creation is not Accepted, no ping is queued this pass and the next pass tries
                ' again.
                If String.IsNullOrEmpty(c.Swoop_Driver_ID) Then
                    c.Swoop_Driver_ID = Digital.Swoop.get_User_ID_v2(c.Account__Tracking_ID, p.get_Swoop_Name, ad.is_Swoop_Test)
                    If String.IsNullOrEmpty(c.Swoop_Driver_ID) Then
                        If Digital.Swoop.create_User(ad, "", l.Contact__Motorclub, p.get_Swoop_Name, "driver", c.Swoop_Driver_ID) <> Digital.Response_Types.Accepted Then
                            Exit Sub
                        End If
                    End If
                End If
                j.Driver_ID = c.Swoop_Driver_ID
                ' If no vehicle is found, one is created and assigned, and the method returns
                ' without a ping. The next pass looks the vehicle up again.
                If String.IsNullOrEmpty(c.Swoop_Vehicle_ID) Then
                    c.Swoop_Vehicle_ID = Digital.Swoop.get_Vehicle_ID__V2(c.Account__Tracking_ID, p.get_Swoop_Name, c.is_Swoop_Test)
                    If String.IsNullOrEmpty(c.Swoop_Vehicle_ID) Then
                        Digital.Swoop.create_Vehicle(ad, p.get_Swoop_Name + "'s Vehicle")
                        Digital.Swoop.assign_Vehicle(ad, j.Driver_ID, p.Display_Name + "'s Vehicle")
                        Exit Sub
                    End If
                End If
                j.Vehicle_ID = c.Swoop_Vehicle_ID
                If swoopNeedsUpdate Then Digital.Swoop.update_User_Vehicle_IDs(j.Driver_ID, j.Vehicle_ID, p.ID)

                Swoop_GPS_Collection.Add(j)
            End If

        Catch ex As Exception
            Logger.Record(ex, "Swoop_GPS__Check", FILE_TAG, True)
        End Try
    End Sub
    Private Shared Sub Club_GPS__Check__ADD(ByRef GPS_Collection As List(Of Job_GPS_Detail), ByRef TowMagic_GPS_Collection As List(Of Job_GPS_Detail))

    End Sub
    ''' <summary>
    ''' One fetch covers all queued devices. Each returned record pings every job with a matching
    ''' DID, so jobs sharing a device get the same position. Only a latitude above 0 is sent, but
    ''' matching jobs are removed either way. Jobs never matched stay in the list for the caller to
    ''' clear.
    ''' </summary>
    Private Shared Sub Swoop_GPS__Process(ByRef Swoop_GPS_Collection As List(Of Job_GPS_Detail))
        Try
            Dim deviceList = New List(Of Long)
            For Each ta In Swoop_GPS_Collection
                deviceList.Add(ta.DID)
            Next
            If deviceList.Count = 0 Then Exit Sub

            Dim device As GPS.Device__Detail
            Dim s_Device = GPS_Connection.Collect_Points_Lots("<GPS_FETCH_KEY>", deviceList.ToArray)
            Dim To_Remove = New List(Of Job_GPS_Detail)
            Do Until String.IsNullOrEmpty(s_Device)
                device = New GPS.Device__Detail
                device.DeCompile__v2(s_Device)

                For Each ta In Swoop_GPS_Collection
                    If ta.DID = device.Device_ID Then
                        If device.Lat > 0 Then
                            Digital.Swoop.send_GPS_Ping(ta.Vehicle_ID, ta.Account__Tracking_ID, device.Lat, device.Lon, ta.Driver_ID, ta.isTest)
                        End If
                        To_Remove.Add(ta)
                    End If
                Next
                ' Removal happens after the inner For Each ends, because removing from a list
                ' while a For Each walks it would throw.
                If To_Remove.Count > 0 Then
                    For Each ta In To_Remove
                        Swoop_GPS_Collection.Remove(ta)
                    Next
                    To_Remove.Clear()
                End If
            Loop
        Catch ex As Exception
            ' Any failure, including a fault on the GPS client, replaces the connection before
            ' logging, so the next pass fetches with a fresh client.
            GPS_Connection__Cycle()
            Logger.Record(ex, "Swoop_GPS__Check", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only jobs whose tracking value is not blank are fetched. Each returned record serves the
    ''' first job with a matching DID, which is then removed, so two jobs on one device need two
    ''' records. A record with Lat 0 removes its job without sending a ping.
    ''' </summary>
    Private Shared Sub TowMagic_GPS__Process(ByRef GPS_Collection As List(Of Job_GPS_Detail))
        Try
            Dim deviceList = New List(Of Long)
            For Each ta In GPS_Collection
                If Not String.IsNullOrEmpty(Peek(ta.Account__Tracking_ID, "*")) Then deviceList.Add(ta.DID)
            Next
            If deviceList.Count = 0 Then Exit Sub

            Dim device As GPS.Device__Detail
            Dim s_Device = GPS_Connection.Collect_Points_Lots("<GPS_FETCH_KEY>", deviceList.ToArray)
            Do Until String.IsNullOrEmpty(s_Device)
                device = New GPS.Device__Detail
                device.DeCompile__v2(s_Device)

                For Each ta In GPS_Collection
                    If ta.DID = device.Device_ID Then
                        If device.Lat = 0 Then
                            ' The GoTo right after each Remove leaves the For Each at once;
                            ' stepping on after changing the list would throw.
                            GPS_Collection.Remove(ta)
                            GoTo cont
                        End If
                        If Not IsNothing(ta.Target_Per) Then
                            ' The fetched record replaces the tech's GPS_Details, so later status
                            ' updates such as Call__New_Status send this position.
                            ta.Target_Per.GPS_Details = device
                            Digital.TowMagic.Actions.send_GPS_Ping(ta.Account__Tracking_ID, device.Lat, device.Lon, ta.Target_Per.ID, ta.Target_Per.get_Name__Customer, "Road Service")
                        Else
                            Digital.TowMagic.Actions.send_GPS_Ping(ta.Account__Tracking_ID, device.Lat, device.Lon, "", "", "")
                        End If
                        GPS_Collection.Remove(ta)
                        GoTo cont
                    End If
                Next
cont:
            Loop
        Catch ex As Exception
            GPS_Connection__Cycle()
            Logger.Record(ex, "Swoop_GPS__Check", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the tracking ID contains "*TM*". Lat, Lon, driver ID and name stay 0 or empty
    ''' unless the directed tech has GPS details. Accepted, Direct_OLD and Direct send 11, On_Site
    ''' sends 12, and Enroute matches an empty case, so it sends nothing.
    ''' </summary>
    Friend Shared Sub Call__New_Status(c As Call__Detail, status As Call_Status)
        If c.Account__Tracking_ID.Contains("*TM*") Then
            Dim Lat As Decimal = Nothing
            Dim Lon As Decimal = Nothing
            Dim DriverID As String = ""
            Dim DriverName As String = ""

            Dim p = Personnel.Mgr.Get_Per(c.Tech_Direct)
            If Not IsNothing(p) AndAlso Not IsNothing(p.GPS_Details) Then
                Lat = p.GPS_Details.Lat
                Lon = p.GPS_Details.Lon
                DriverID = p.ID
                DriverName = p.get_Name__Customer()
            End If

            Select Case status
                Case Call_Status.Accepted, Call_Status.Direct_OLD, Call_Status.Direct
                    Digital.TowMagic.Actions.send_Status_Update4(Peek(c.Account__Tracking_ID, "*"), Lat, Lon, 11, 4, DriverID, DriverName, "Road Service")
                Case Call_Status.Enroute
                Case Call_Status.On_Site
                    Digital.TowMagic.Actions.send_Status_Update4(Peek(c.Account__Tracking_ID, "*"), Lat, Lon, 12, 4, DriverID, DriverName, "Road Service")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Unlike Call__New_Status, the driver ID and name are filled whenever the tech is found, even
    ''' without GPS details, and the send is gated on is_TowMagic rather than on the "*TM*" text.
    ''' </summary>
    Friend Shared Sub Call__Cancelled(ByVal c As Call__Detail)
        Dim Lat As Decimal = Nothing
        Dim Lon As Decimal = Nothing
        Dim DriverID As String = ""
        Dim DriverName As String = ""
        Dim Status_String As String = "Road Service"
        Dim p = Personnel.Mgr.Get_Per(c.Tech_Direct)
        If Not IsNothing(p) Then
            DriverID = p.ID
            DriverName = p.get_Name__Customer
        End If

        If Not IsNothing(p) AndAlso Not IsNothing(p.GPS_Details) Then
            Lat = p.GPS_Details.Lat
            Lon = p.GPS_Details.Lon
        End If

        If c.is_TowMagic Then
            Digital.TowMagic.Actions.send_Status_Update4(Peek(c.Account__Tracking_ID, "*"), Lat, Lon, 11, 4, DriverID, DriverName, Status_String)
        End If
    End Sub

    ''' <summary>
    ''' Each queue keeps the newest 1000 call UIDs that already had the matching LanneRo notice. A
    ''' UID that drops out of a queue could get that notice again.
    ''' </summary>
    Private Shared LanneRo__Enrouted As New Queue(Of Guid)
    Private Shared LanneRo__Closed As New Queue(Of Guid)
    Private Shared LanneRo__Onsite As New Queue(Of Guid)
    ''' <summary>
    ''' Same fallback as Call__Cancelled. Lanmenix-origin calls also get a close notice.
    ''' </summary>
    Friend Shared Sub Call__Closed(c As Call__Detail)
        Dim Lat As Decimal = Nothing
        Dim Lon As Decimal = Nothing
        Dim p = Personnel.Mgr.Get_Per(c.Tech_Direct)
        Dim DriverID As String = ""
        Dim DriverName As String = ""
        Dim Status_String As String = "Road Service"
        If Not IsNothing(p) Then
            DriverID = p.ID
            DriverName = p.get_Name__Customer
        End If
        If Not IsNothing(p) AndAlso Not IsNothing(p.GPS_Details) Then
            Lat = p.GPS_Details.Lat
            Lon = p.GPS_Details.Lon
        End If

        If c.is_TowMagic Then
            Digital.TowMagic.Actions.send_Status_Update4(Peek(c.Account__Tracking_ID, "*"), Lat, Lon, 8, 4, DriverID, DriverName, Status_String)
        End If

        ' Sent in addition to any TowMagic update when the call came from Lanmenix.
        If c.is_Lanmenix_From Then Lanmenix.send_Close(c)

    End Sub
    Friend Shared Sub Call__Updated_ETA(c As Call__Detail)
        Dim p = Personnel.Mgr.Get_Per(c.Tech_Direct)
        If IsNothing(p) Then Exit Sub
        If IsNothing(p.GPS_Details) Then Exit Sub
        Dim Lat = p.GPS_Details.Lat
        Dim Lon = p.GPS_Details.Lon
    End Sub

    ''' <summary>
    ''' Shared client used by every GPS fetch in this class; GPS_Connection__Cycle may replace it at
    ''' any time.
    ''' </summary>
    Private Shared GPS_Connection As com.cynelix.gps.GPS_FetchIClient
    ''' <summary>
    ''' Errors on Close are ignored, since the old client may already be faulted or never have
    ''' opened. If the new client also fails to open, the failure is only logged, and the next
    ''' failed fetch runs this cycle again.
    ''' </summary>
    Private Shared Sub GPS_Connection__Cycle()
        Try
            GPS_Connection.Close()
        Catch ex As Exception
        End Try
        Try
            GPS_Connection = New WelroTra.com.cynelix.gps.GPS_FetchIClient
            GPS_Connection.Open()
        Catch ex As Exception
            Logger.Record(ex, "GPS_Connection__Cycle FAILED", FILE_TAG, True)
        End Try
    End Sub

#End Region

#Region "Agent"
    ''' <summary>
    ''' A sleeper call activates once UTC now passes its scheduled UTC time minus
    ''' ETA_to_Int__Highest minutes. Example: scheduled at 15:00 UTC with a highest ETA of 45 gives
    ''' activation at 14:15 UTC.
    ''' </summary>
    Friend Shared Sub Check__Scheduled_Roadside(ByRef c As Call__Detail, ByRef l As Location__Detail)
        Dim n = Now.ToUniversalTime
        If c.Sleeper_Schedule_Active Then
            Dim sc = c.Sleeper_Schedule_GMT.AddMinutes(-c.ETA_to_Int__Highest)
            Try
                If n > sc Then
                    ' The flag is cleared first, so activation happens once. Setting all five
                    ' status times to now makes the checks that count from Dispatched, such as the
                    ' five-minute reminders and auto-close, start from activation.
                    c.Sleeper_Schedule_Active = False
                    c.StatusGMTDate.Dispatched = n
                    c.StatusGMTDate.Enroute = n
                    c.StatusGMTDate.CompleteJob = n
                    c.StatusGMTDate.Arrived = n
                    c.StatusGMTDate.JobAccepted = n
                    WCF_Engine.Send_Data__Phaseout(240, c.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, {c.Call_UID})
                    If IsNothing(l) Then Exit Sub
                    ' The activation email goes out only when the location is known and not PP.
                    If Not l.PP Then Email.Mass_Broadcast(l, c, Email.Email_Type.Roadside_Activate)
                End If
            Catch ex As Exception
                Logger.Record(ex, "Check__Scheduled_Roadside", FILE_TAG, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The call is added to the list even when its location has no setting. Its location is then
    ''' not counted, so the per-location close rules in Check__Auto_Close never close it.
    ''' </summary>
    Private Shared Sub Check__Auto_Close__Add(ByRef c As Call__Detail, ByRef Calls_To_Close As List(Of Call__Detail))
        Calls_To_Close.Add(c)
        Dim ls As Loc_Server_Settings = get_Loc_Setting(c.Loc_ID)
        If IsNothing(ls) Then
            Logger.Record("Unknown Loc Setting for " + c.Call_UID.ToString, "Check__Auto_Close__Add", FILE_TAG, True, "")
            Exit Sub
        End If
        ls.Auto_Close_Count += 1
    End Sub
    Private Shared Next__AutoClose As Date
    ''' <summary>
    ''' Candidates: calls still in Call_Req whose dispatch is more than 7 days old; locksmith calls
    ''' whose later of scheduled and dispatched time is more than one month old; and any other call
    ''' dispatched more than the location's Auto_Close_Delay hours ago. Sleeper-scheduled calls are
    ''' skipped.
    ''' </summary>
    Friend Shared Sub Check__Auto_Close()
        Dim active_Calls = Calls.Mgr.Active_Call__List()
        Dim acceptedCutoff As Date = (Now.AddMonths(-1)).ToUniversalTime
        Dim dispatchedCutoff As Date = (Now.AddDays(-7)).ToUniversalTime
        Dim hr As Integer
        Dim calls_To_Close As New List(Of Call__Detail)
        Dim Newest As Date
        ' Counters restart at zero each run, so they count only this run's candidates.
        For Each ls In Loc_Settings
            ls.Auto_Close_Count = 0
        Next
        For Each c In active_Calls
            If c.Sleeper_Schedule_Active Then GoTo dc
            ' Each call has its own Try, so a call whose location lookup returns Nothing is logged
            ' and skipped without stopping the others.
            Try
                If c.Status = Call_Status.Call_Req Then
                    If c.StatusGMTDate.Dispatched < dispatchedCutoff Then Check__Auto_Close__Add(c, calls_To_Close)
                ElseIf c.is_Locksmith() Then
                    If IsNothing(c.Schedule_Detail) Then
                        Newest = c.StatusGMTDate.Dispatched
                    Else
                        If c.Scheduled_Date > c.StatusGMTDate.Dispatched Then
                            Newest = c.Scheduled_Date
                        Else
                            Newest = c.StatusGMTDate.Dispatched
                        End If
                    End If
                    If Newest < acceptedCutoff Then Check__Auto_Close__Add(c, calls_To_Close)
                Else
                    hr = Locations.Get_Location(c.Loc_ID).Auto_Close_Delay
                    ' A delay below 1 hour falls back to 6. Example: with a delay of 0, a call
                    ' dispatched at 08:00 UTC qualifies after 14:00 UTC.
                    If hr < 1 Then hr = 6
                    If c.StatusGMTDate.Dispatched < Now.ToUniversalTime.AddHours(-hr) Then Check__Auto_Close__Add(c, calls_To_Close)
                End If

            Catch ex As Exception
                Logger.Record(ex, "Check__Auto_Close", FILE_TAG, True)
            End Try
dc:
        Next

        If calls_To_Close.Count > 0 Then
            ' Sorted oldest first by StatusDate.Dispatched, so the first match for a location
            ' below is its oldest candidate.
            calls_To_Close.Sort(Function(xc As Call__Detail, yc As Call__Detail) xc.StatusDate.Dispatched.CompareTo(yc.StatusDate.Dispatched))
            For Each l In Loc_Settings
                ' One fixed location closes all of its candidates whenever it has any. Every other
                ' location acts only above 20 candidates, and then closes just its oldest one and
                ' jumps to the next location. Example: 25 candidates close one call per run, while
                ' 20 close none.
                If l.Loc_ID = 201002101605558713 Then
                    If l.Auto_Close_Count > 0 Then
                        For Each ac In calls_To_Close
                            If ac.Loc_ID = l.Loc_ID Then
                                Calls.Mgr.Server_Close(ac)
                            End If
                        Next
                    End If
                Else
                    If l.Auto_Close_Count > 20 Then
                        For Each ac In calls_To_Close
                            If ac.Loc_ID = l.Loc_ID Then
                                Calls.Mgr.Server_Close(ac)
                                GoTo next_loc
                            End If
                        Next
                    End If
                End If
next_loc:
            Next
        End If
    End Sub
    ''' <summary>
    ''' The response of the direct send is decoded and the resulting ID list is discarded; any
    ''' exception is swallowed.
    ''' </summary>
    Private Shared Sub Check_Email_Responses()
        Try
            Dim s = WCF_Engine.Send_Data__Direct(18000, 0, WCF_Engine.Sections.Active_Jobs, Nothing, Nothing, Nothing)
            Check_Email_Responses__Process(s)
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function Check_Email_Responses__Process(ByRef r As String) As List(Of Guid)
        Dim rs = New List(Of Guid)
        Do Until String.IsNullOrEmpty(r)
            Try
                Dim eh = New Email.Response_Header
                eh.DeCompile(r)
                rs.Add(eh.ID)
            Catch ex As Exception
                Logger.Record(ex, "Check_Email_Responses__Process", FILE_TAG, True)
                Continue Do
            End Try

        Loop
        Return rs
    End Function
#End Region
    ''' <summary>
    ''' Sends one reminder to the directed tech of a locksmith call when fewer than 45 minutes
    ''' remain before its scheduled time, converted to UTC with the location's time zone. ReSent 10
    ''' marks the reminder as done; a time already past sets it without sending. Example: 40 minutes
    ''' left sends and sets 10.
    ''' </summary>
    Friend Shared Sub Reminders__LS(ByRef c As Call__Detail, ByRef l As Location__Detail)
        Try
            If c.Cancelled Then GoTo dc
            If c.is_Locksmith = False Then GoTo dc
            If String.IsNullOrEmpty(c.Tech_Direct) Then GoTo dc
            If c.ReSent = 10 Then GoTo dc
            If IsNothing(l) Then GoTo dc

            Dim Time_Left As Integer = DateDiff(DateInterval.Minute, Now.ToUniversalTime, c.Scheduled_Date__To_UTC(l.TimeZone))
            If Time_Left < 0 Then
                c.ReSent = 10
                GoTo dc
            End If

            If Time_Left < 45 Then
                c.ReSent = 10
                Email.ReSend(l, c, True)
            End If
            Exit Sub
' Jump target for every skip inside the Try; control then leaves the method.
dc:
        Catch ex As Exception
            Logger.Record(ex, "Reminders__LS", FILE_TAG, True)
        End Try
    End Sub
    Friend Shared Sub Digital_Terminated(ByVal target_UID As Guid)

    End Sub


    ''' <summary>
    ''' For an undirected call in Call_Req status, at least 5 minutes after dispatch, up to three
    ''' broadcasts go out about five minutes apart. Example: dispatched at 10:00 gives broadcasts at
    ''' about 10:05, 10:10 and 10:15, then ReSent reaches 3 and it stops. The locksmith and
    ''' non-locksmith branches do the same thing.
    ''' </summary>
    Friend Shared Sub Five_Min_Reminders(ByRef c As Call__Detail, ByRef l As Location__Detail)
        Try
            If c.Cancelled Then GoTo dc
            If Not String.IsNullOrEmpty(c.Tech_Direct) Then GoTo dc
            If DateDiff(DateInterval.Minute, c.StatusGMTDate.Dispatched, Now.ToUniversalTime) < 5 Then GoTo dc
            If c.ReSent >= 3 Then GoTo dc

            If c.is_Locksmith() = False AndAlso c.Status = Call_Status.Call_Req Then
                If c.ReSent = 0 Then
                    c.Reminder_5Min = Now.AddMinutes(5)
                    ' With no location, the timer still moves forward but nothing is sent and
                    ' ReSent does not rise, so the broadcast is retried every five minutes.
                    If IsNothing(l) Then GoTo dc
                    Logging.Tech_Activity__Insert(c.Call_UID, c.Call_ID, "", Calls.Mgr.Tech_Actions.Automated_Resend__Five_Min_Reminder, FILE_TAG, "")
                    Email.Mass_Broadcast(l, c, Email.Email_Type.Resend_Reminder)
                    c.ReSent = 1
                Else
                    If Now > c.Reminder_5Min Then
                        c.Reminder_5Min = Now.AddMinutes(5)
                        If IsNothing(l) Then GoTo dc
                        Logging.Tech_Activity__Insert(c.Call_UID, c.Call_ID, "", Calls.Mgr.Tech_Actions.Automated_Resend__Five_Min_Reminder, FILE_TAG, "")
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Resend_Reminder)
                        c.ReSent += 1
                    End If
                End If
            ElseIf c.is_Locksmith AndAlso c.Status = Call_Status.Call_Req Then
                If c.ReSent = 0 Then
                    c.Reminder_5Min = Now.AddMinutes(5)
                    If IsNothing(l) Then GoTo dc
                    Logging.Tech_Activity__Insert(c.Call_UID, c.Call_ID, "", Calls.Mgr.Tech_Actions.Automated_Resend__Five_Min_Reminder, FILE_TAG, "")
                    Email.Mass_Broadcast(l, c, Email.Email_Type.Resend_Reminder)
                    c.ReSent = 1
                Else
                    If Now > c.Reminder_5Min Then
                        c.Reminder_5Min = Now.AddMinutes(5)
                        If IsNothing(l) Then GoTo dc
                        Logging.Tech_Activity__Insert(c.Call_UID, c.Call_ID, "", Calls.Mgr.Tech_Actions.Automated_Resend__Five_Min_Reminder, FILE_TAG, "")
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Resend_Reminder)
                        c.ReSent += 1
                    End If
                End If
            End If
        Catch ex As Exception
            Logger.Record(ex, "Five_Min_Reminders", FILE_TAG, True)
        End Try
dc:
    End Sub

#Region "Sync"
    ''' <summary>
    ''' Handles one sync item by its Data_Header. Any exception in a case is logged with the header
    ''' value, so a bad item does not stop later items.
    ''' </summary>
    Friend Shared Sub Process_This(ByRef si As Sync.Sync_Detail)
        Try
            Select Case si.Data_Header
                Case Sync.Header_Types.Digital__Cancelled
                    Dim c As Call__Detail
                    If si.Target_UID = Guid.Empty Then
                        ' With no Target_UID, the call is found by the account's RC ID, taken from
                        ' Data_Target with Peek and the "*" marker.
                        c = Calls.Mgr.get__Call_by_RC_ID(Peek(si.Data_Target, "*"))
                    Else
                        c = Calls.Mgr.Get__Call(si.Target_UID)
                    End If
                    If Not IsNothing(c) Then
                        Calls.Mgr.Mark_Cancelled(c, "Account cancelled job")
                    End If
                Case Sync.Header_Types.Active_Call__New_Status__Enroute
                    Dim c = Calls.Mgr.Get__Call(si.Target_UID)
                    If IsNothing(c) Then Exit Sub
                    If c.is_Swoop Then
                        Digital.Swoop.set_Status(c.Account__Tracking_ID, "EnRoute", c, Locations.Get_Location(c.Loc_ID), c.is_Swoop_Test)
                    End If
                Case Sync.Header_Types.Active_Call__New_Status__OnSite
                    Dim c = Calls.Mgr.Get__Call(si.Target_UID)
                    If IsNothing(c) Then Exit Sub
                    If c.is_LanneRo Then
                        check_Lannero__Onsite(c)
                    End If
                    If c.is_Swoop Then
                        Digital.Swoop.set_Status(c.Account__Tracking_ID, "OnSite", c, Locations.Get_Location(c.Loc_ID), c.is_Swoop_Test)
                    End If
                Case Sync.Header_Types.Active_Call__New_Status__Accepted
                    Dim l = Locations.Get_Location(si.Location_ID)
                    Dim c = Calls.Mgr.Get__Call(si.Target_UID)
                    If IsNothing(c) Then Exit Sub
                    ' The tech ID is read from Data_Target with Peek. When the location accepts
                    ' resendouts, Cut takes the same ID onto the call before the accepted
                    ' broadcast.
                    Dim p = Personnel.Mgr.Get_Per(Peek(si.Data_Target, "(}F0"))
                    If IsNothing(p) Then Exit Sub
                    If l.Accept_Resendouts Then
                        Dim target As String = si.Data_Target
                        c.Tech_Direct = Cut(target, "(}F0")
                        c.Tech_Displayed_ID = p.Displayed_ID
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Accepted_Broadcast_Reminder)
                    End If
                    If c.is_TowMagic Then
                        Digital.TowMagic.Actions.send_Status_Update_Driver_Assigned(c.Account__Tracking_ID, c.Tech_Direct, c.Tech_Direct__Detail.get_Name__Customer, "Road Service")
                    ElseIf c.is_Swoop Then
                        Digital.Swoop.direct_Tech(c.Account__Tracking_ID, p.get_Swoop_Name, Locations.Get_Location(c.Loc_ID), c.Call_UID, c.is_Swoop_Test)
                    End If
                Case Sync.Header_Types.Calls__zNew__New
                    Dim l = Locations.Get_Location(si.Location_ID)
                    If l.PP Then Exit Sub
                    Dim c As Call__Detail
                    If si.Target_UID = Guid.Empty Then
                        ' An empty Target_UID means the sync item only has the numeric Target_ID.
                        c = Calls.Mgr.Get__Call(si.Target_ID)
                    Else
                        c = Calls.Mgr.Get__Call(si.Target_UID)
                    End If
                    If Not IsNothing(c) Then
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Regular)
                    End If
                Case Sync.Header_Types.Calls__zNew__Closed
                    Dim c = Calls.Mgr.Get__Call(si.Target_UID)
                    If Not IsNothing(c) AndAlso c.is_LanneRo Then
                        check_LanneRo__Closed(c, False)
                    End If
                    ' The numeric close report goes out whenever Target_ID is positive, even if no
                    ' call object was found.
                    If si.Target_ID > 0 Then
                        Calls.Mgr.Report_To_old__Close(si.Target_ID)
                    End If
                    If Not IsNothing(c) AndAlso c.is_Lanmenix_Direct Then
                    End If
                Case Sync.Header_Types.Calls__ReSend
                    Dim l = Locations.Get_Location(si.Location_ID)
                    If l.PP Then Exit Sub
                    Dim target As String = si.Data_Target
                    If String.IsNullOrEmpty(target) Then Exit Sub
                    Dim c As Call__Detail
                    ' Data_Target must parse as a Guid; otherwise Guid.Parse throws and the item
                    ' is logged. An empty Guid means look the call up by numeric Target_ID.
                    If Guid.Parse(target) = Guid.Empty Then
                        c = Calls.Mgr.Get__Call(si.Target_ID)
                        Email.ReSend(l, c, False)
                    Else
                        c = Calls.Mgr.Get__Call(Guid.Parse(target))
                        Email.ReSend(l, c, False)
                    End If
                Case Sync.Header_Types.Calls__ReSend_ToEveryone
                    Dim l = Locations.Get_Location(si.Location_ID)
                    If l.PP Then Exit Sub
                    Dim target As String = si.Data_Target
                    If String.IsNullOrEmpty(target) Then Exit Sub
                    Dim c As Call__Detail
                    If Guid.Parse(target) = Guid.Empty Then
                        c = Calls.Mgr.Get__Call(si.Target_ID)
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Regular)
                    Else
                        c = Calls.Mgr.Get__Call(Guid.Parse(target))
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Regular)
                    End If
                Case Sync.Header_Types.Active_Call__Cancelled
                    Dim l = Locations.Get_Location(si.Location_ID)
                    Dim c As Call__Detail
                    ' A Target_ID of 0 means the call is looked up by UID.
                    If si.Target_ID = 0 Then
                        c = Calls.Mgr.Get__Call(si.Target_UID)
                    Else
                        c = Calls.Mgr.Get__Call(si.Target_ID)
                    End If
                    If IsNothing(c) Then Exit Sub
                    If c.is_LanneRo Then
                        check_LanneRo__Closed(c, True)
                    End If
                    ' A directed tech gets a resend first; the broadcast to everyone is the
                    ' fallback when ReSend returns False.
                    If Not String.IsNullOrEmpty(c.Tech_Direct) Then
                        If Not Email.ReSend(l, c, False) Then
                            Email.Mass_Broadcast(l, c, Email.Email_Type.Regular)
                        End If
                    Else
                        Email.Mass_Broadcast(l, c, Email.Email_Type.Regular)
                    End If
                Case Sync.Header_Types.Active_Call__New_Status__Direct_Tech
                    Dim l = Locations.Get_Location(si.Location_ID)
                    If IsNothing(l) Then Exit Sub
                    Dim c = Calls.Mgr.Get__Call(si.Target_ID)
                    If IsNothing(c) Then Exit Sub
                    Dim p = Personnel.Mgr.Get_Per(Peek(si.Data_Target, "(}F0"))
                    If IsNothing(p) Then Exit Sub
                    If c.is_Swoop AndAlso Not String.IsNullOrEmpty(c.Account__Tracking_ID) Then
                        Digital.Swoop.direct_Tech(c.Account__Tracking_ID, p.get_Swoop_Name, l, c.Call_UID, c.is_Swoop_Test)
                    End If
                Case Sync.Header_Types.Calls__New_ETA__From_Mobile
            End Select
        Catch ex As Exception
            Logger.Record(ex, "Server Run: " + CStr(si.Data_Header), FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' The UID is recorded before the packet is sent, so a failed send is logged and not retried
    ''' for that call.
    ''' </summary>
    Friend Shared Sub check_Lannero__Onsite(c As Call__Detail)
        Try
            If LanneRo__Onsite.Contains(c.Call_UID) Then Exit Sub
            LanneRo__Onsite.Enqueue(c.Call_UID)
            If LanneRo__Onsite.Count > 1000 Then
                LanneRo__Onsite.Dequeue()
            End If
            Dim tracking As String = c.Account__Tracking_ID
            ' The two Cut calls on the same local copy give first_ID and second_ID from the
            ' tracking ID.
            Dim first_ID As String = Cut(tracking, "***")
            Dim second_ID As String = Cut(tracking, "***")
            ' The packet is the two IDs, the status word and four empty fields, each followed by
            ' the "*X5" separator.
            Dim packet As String = first_ID + "*X5" + second_ID + "*X5"
            packet += "started*X5"
            packet += "*X5"
            packet += "*X5"
            packet += "*X5"
            packet += "*X5"
            ' Any result other than 200 is thrown as an exception, so it ends up in the log.
            Dim result As Integer = sInt(Outbound.Actions.send_Packet(110, packet))
            If result <> 200 Then
                Throw New Exception("Failed Packet, Returned with (instead of 200): " + result.ToString)
            End If
        Catch ex As Exception
            Logger.Record(ex, "check_Lannero__Onsite", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the onsite notice first if it was never sent, so a closed notice never goes out
    ''' without one. The status word is canceled or completed depending on isCanceled.
    ''' </summary>
    Friend Shared Sub check_LanneRo__Closed(c As Call__Detail, isCanceled As Boolean)
        If LanneRo__Closed.Contains(c.Call_UID) Then Exit Sub
        Try
            If Not LanneRo__Onsite.Contains(c.Call_UID) Then
                check_Lannero__Onsite(c)
            End If
            LanneRo__Closed.Enqueue(c.Call_UID)
            If LanneRo__Closed.Count > 1000 Then
                LanneRo__Closed.Dequeue()
            End If
            Dim packet As String
            Dim tracking As String = c.Account__Tracking_ID
            Dim first_ID As String = Cut(tracking, "***")
            Dim second_ID As String = Cut(tracking, "***")
            packet = first_ID + "*X5" + second_ID + "*X5"
            If isCanceled Then
                packet += "canceled*X5"
            Else
                packet += "completed*X5"
            End If
            packet += "*X5"
            packet += "*X5"
            packet += "*X5"
            packet += "*X5"
            Dim result As Integer = sInt(Outbound.Actions.send_Packet(110, packet))
            If result <> 200 Then
                Throw New Exception("Failed Packet, Returned with (instead of 200): " + result.ToString)
            End If
        Catch ex As Exception
            Logger.Record(ex, "Check_LanneRo__Enroute", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Called on every maintenance pass for LanneRo calls, but sends only once the tech is directed
    ''' and their details load. The UID is queued before the Get_Per check, so a tech that Get_Per
    ''' cannot find marks the call as sent without a packet.
    ''' </summary>
    Friend Shared Sub Check_LanneRo__Enroute(c As Call__Detail)
        If LanneRo__Enrouted.Contains(c.Call_UID) Then Exit Sub
        Try
            If String.IsNullOrEmpty(c.Tech_Direct) Then Exit Sub
            If IsNothing(c.Tech_Direct__Detail) Then Exit Sub
            LanneRo__Enrouted.Enqueue(c.Call_UID)
            If LanneRo__Enrouted.Count > 1000 Then
                LanneRo__Enrouted.Dequeue()
            End If
            If IsNothing(Personnel.Mgr.Get_Per(c.Tech_Direct)) Then Exit Sub
            Dim packet As String
            Dim tracking As String = c.Account__Tracking_ID
            Dim first_ID As String = Cut(tracking, "***")
            Dim second_ID As String = Cut(tracking, "***")
            packet = first_ID + "*X5" + second_ID + "*X5"
            packet += "enroute*X5"
            Dim company_Name As String = ""
            Dim ma As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(c.Loc_ID)
            If Not IsNothing(ma) Then
                company_Name = ma.Company_Name
            End If
            ' After the status word, the packet carries the tech's displayed ID, customer-facing
            ' name and work contact, an empty field, the location ID, and the master account's
            ' company name, which is blank when no master account is found.
            packet = packet + c.Tech_Direct__Detail.Displayed_ID + "*X5"
            packet = packet + c.Tech_Direct__Detail.get_Name__Customer + "*X5"
            packet = packet + c.Tech_Direct__Detail.Contact_Work + "*X5"
            packet += "*X5"
            packet = packet + CStr(c.Loc_ID) + "*X5"
            packet = packet + company_Name + "*X5"
            Dim result As Integer = sInt(Outbound.Actions.send_Packet(110, packet))
            If result <> 200 Then
                Throw New Exception("Failed Packet, Returned with (instead of 200): " + result.ToString)
            End If
        Catch ex As Exception
            Logger.Record(ex, "Check_LanneRo__Enroute", FILE_TAG, True)
        End Try
    End Sub
#End Region

End Class
End Namespace

Imports System.ServiceModel
Imports System.Threading
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Web.WebView2.Core
Imports System.Security.Cryptography

Namespace PRIRELOR
''' <summary>
''' WCF_Engine is a static front door. It owns one shared Requester__Thread (Req) for outgoing
''' requests and one Syncer__Thread for the polling sync loop. Every Send or Fire helper below only
''' packs its arguments into a Request_Details and hands it to Req. The nested types define the
''' request, the event payload, the section routing enum and both worker threads.
''' </summary>
Public Class WCF_Engine
    ''' <summary>
    ''' Created the first time the class is touched, but its worker thread runs only after Start.
    ''' The helpers below re-create and start it if it has been set to Nothing.
    ''' </summary>
    Public Shared Req As New Requester__Thread
    ''' <summary>
    ''' Receives its access codes and identity through Setup, which Requester__Thread.Login_Attempt
    ''' calls after a successful login. Connection_1__Attempt also switches it to the second family
    ''' when the backup is used.
    ''' </summary>
    Public Shared Syncer As New Syncer__Thread
    ''' <summary>
    ''' Set by Shutdown and never cleared here. The worker threads stop on their own Kill_It flags,
    ''' not on this one.
    ''' </summary>
    Public Shared Shut_Down As Boolean = False

    ''' <summary>
    ''' Starts both workers. Syncer.Start calls Check_Connection, which builds clients only when
    ''' Connection_Active is 1 or 2. Syncer.Setup must therefore have set it first; with the default
    ''' 0, no sync client exists for the first sync pass.
    ''' </summary>
    Public Shared Sub Fire_It_Up()

        Req.Start()

        Syncer.Start()

    End Sub
    ''' <summary>
    ''' The default 1 selects the first service family (Connection_Cloud_1 and its b and c backups),
    ''' and 2 selects Connection_Cloud_2. Req.Connect returns at once and reports later through its
    ''' Connected or Disconnected event.
    ''' </summary>
    Public Shared Sub Connect(Optional Connection As Integer = 1)
        Req.Connect(Connection)

    End Sub
    ''' <summary>
    ''' Runs synchronously on the caller's thread. It uses whichever client Connection_Path
    ''' currently selects, and sends nothing when no family-1 path is set.
    ''' </summary>
    Public Shared Sub Logoff()
        Req.Logoff()
    End Sub
    ''' <summary>
    ''' Synchronous call that packs exactly two longs and two strings and waits for the reply text.
    ''' The result is what Send_This__Return_Result leaves in Results, which is "" for sections it
    ''' does not route, such as Advanced and RServer.
    ''' </summary>
    Public Shared Function Send_Data__Direct__PHASOUT(ByVal Header As Integer, ByVal string1 As String, ByVal string2 As String, ByVal long1 As Long, ByVal long2 As Long, ByVal _Loc_ID As Long, ByVal _MA_ID As Long, ByVal Sec As Sections) As String

        Dim r As New Request_Details
        r.header = Header
        r.l = {long1, long2}
        r.s = {string1, string2}
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        ' Lazy recovery: if Req was cleared, a fresh requester is built and its queue thread
        ' started before use. The same line appears in every helper below.
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()

        ' Send_Data_Direct runs the call on this thread and bypasses the queue. The caller
        ' therefore blocks for the whole network round trip, and no Response event is raised.
        Return Req.Send_Data_Direct(r)

    End Function
    ''' <summary>
    ''' Same as SendData__Direct except that _Loc_ID comes before Sec. Both orders exist side by
    ''' side, so check which overload positional arguments bind to when adding a call. Optional
    ''' arrays left as Nothing are sent as Nothing, and the two-slot legacy calls then read "" and 0
    ''' through Request_Details.s1 and l1.
    ''' </summary>
    Public Shared Function Send_Data__Direct(ByVal Header As Integer, _
                                             _Loc_ID As Long, _
                                             ByVal Sec As Sections, _
                                             Optional strings() As String = Nothing, _
                                             Optional longs() As Long = Nothing, _
                                             Optional guids() As Guid = Nothing) As String

        Dim r As New Request_Details
        r.header = Header
        r.l = longs
        r.s = strings
        r.g = guids
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()

        Return Req.Send_Data_Direct(r)

    End Function
    ''' <summary>
    ''' Synchronous variant with Sec in second place, building the same request as
    ''' Send_Data__Direct. A failed send leaves Results untouched, and for this new request that is
    ''' Nothing, so callers should test with String.IsNullOrEmpty or Result_Is_Empty.
    ''' </summary>
    Public Shared Function SendData__Direct(ByVal Header As Integer, _
                                             ByVal Sec As Sections, _
                                             _Loc_ID As Long, _
                                             Optional strings() As String = Nothing, _
                                             Optional longs() As Long = Nothing, _
                                             Optional guids() As Guid = Nothing) As String

        Dim r As New Request_Details
        r.header = Header
        r.l = longs
        r.s = strings
        r.g = guids
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()

        Return Req.Send_Data_Direct(r)

    End Function
    ''' <summary>
    ''' Asynchronous: the request is queued and the method returns at once. The answer arrives later
    ''' through Req's Response event, which carries this same Request_Details with Results filled
    ''' in. Page_ID is copied into the request but not sent by any Send_This path; it simply comes
    ''' back with the request.
    ''' </summary>
    Public Shared Sub Fire(ByVal Header As Integer, ByVal string1 As String, ByVal string2 As String, ByVal long1 As Long, ByVal long2 As Long, _
                           ByVal _Loc_ID As Long, ByVal Sec As Sections, Optional Page_ID As Long = 0)

        Dim r As New Request_Details
        r.header = Header
        r.l = {long1, long2}
        r.s = {string1, string2}
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        r.Page_ID = Page_ID
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()
        Req.Send_Data(r)

    End Sub
    ''' <summary>
    ''' Queued variant whose arguments after Header are all optional. Sec defaults to Accounting, so
    ''' a call that leaves Sec out goes through Send_This__Accounting and its header cut-off.
    ''' </summary>
    Public Shared Sub Send_Data__Phaseout(ByVal Header As Integer, _
                                          Optional _Loc_ID As Long = 0, _
                                          Optional ByVal Sec As Sections = Sections.Accounting, _
                                          Optional ByVal Page_ID As Long = 0, _
                                          Optional strings() As String = Nothing, _
                                          Optional longs() As Long = Nothing, _
                                          Optional guids() As Guid = Nothing)

        Dim r As New Request_Details
        r.header = Header
        r.l = longs
        r.s = strings
        r.g = guids
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        r.Page_ID = Page_ID
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()
        Req.Send_Data(r)

    End Sub
    ''' <summary>
    ''' Queued variant with Sec required in second place. Otherwise it builds the same request as
    ''' the optional-argument Send_Data__Phaseout above.
    ''' </summary>
    Public Shared Sub SendData(ByVal Header As Integer, _
                               ByVal Sec As Sections, _
                               Optional _Loc_ID As Long = 0, _
                               Optional ByVal Page_ID As Long = 0, _
                               Optional strings() As String = Nothing, _
                               Optional longs() As Long = Nothing, _
                               Optional guids() As Guid = Nothing)

        Dim r As New Request_Details
        r.header = Header
        r.l = longs
        r.s = strings
        r.g = guids
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        r.Page_ID = Page_ID
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()
        Req.Send_Data(r)

    End Sub
    ''' <summary>
    ''' Two-long, two-string queued variant with the same shape as Fire. Its answer also arrives
    ''' through the Response event.
    ''' </summary>
    Public Shared Sub Send_Data__Phaseout(ByVal Header As Integer, ByVal string1 As String, ByVal string2 As String, ByVal long1 As Long, ByVal long2 As Long, _
                                          ByVal _Loc_ID As Long, ByVal _MA_ID As Long, ByVal Sec As Sections, Optional Page_ID As Long = 0)

        Dim r As New Request_Details
        r.header = Header
        r.l = {long1, long2}
        r.s = {string1, string2}
        r.Loc_ID = _Loc_ID
        r.Section = Sec
        r.Page_ID = Page_ID
        If IsNothing(Req) Then Req = New Requester__Thread : Req.Start()
        Req.Send_Data(r)

    End Sub
    ''' <summary>
    ''' Only raises flags and does not wait for either thread to end. Requester__Thread stops after
    ''' draining its queue and its 500 ms wait. Syncer__Thread stops at the end of its current loop
    ''' pass, which may include a 10 second sleep or a full resync.
    ''' </summary>
    Public Shared Sub Shutdown()

        Shut_Down = True
        If Not IsNothing(Req) Then Req.Shutdown()
        If Not IsNothing(Syncer) Then Syncer.Shutdown()

    End Sub
    Public Delegate Sub Delegate__New_Data(ByVal e As New_Data__Details)
    Public Delegate Sub Delegate__Response(ByVal r As Request_Details)
    ''' <summary>
    ''' Section picks which Send_This__ method handles a request and which access code it carries.
    ''' Accounting through RServer take 0 to 6 in declaration order, and Send_This routes only on
    ''' those values.
    ''' </summary>
    Public Enum Sections
        Accounting
        Active_Jobs
        Location_Settings
        Reporting
        Personnel
        Advanced
        RServer
        ' Older names of the Accounting section, kept by the screens that test r.Section with them.
        Public_Ledger = Accounting
        Housekeeping = Accounting
        ' Headers of frm_Report__Tech_Hourly (Reporting section); never used as a section.
        Reporting__Hourly_Sheet__Tech = 7110
        Reporting__Hourly_Sheet__Tech__Range = 7120
        Reporting__Hourly_Sheet__Tech__Total = 7130
    End Enum
    ''' <summary>
    ''' Payload of Syncer__Thread.New_Data. Sync__Process_Collected fills it positionally, so a call
    ''' such as (header, "", "", si.Location_ID, si.Target_ID) puts the location in l1 and the
    ''' target id in l2, not in Loc_ID. Handlers must read the slot that the raising case used.
    ''' </summary>
    Public Class New_Data__Details
        Public header As Integer
        Public s1 As String
        Public s2 As String
        Public l1 As Long
        Public l2 As Long
        Public g() As Guid
        Public Loc_ID As Long
        Public MA_ID As Long

        ''' <summary>
        ''' Leaves both strings as Nothing and all numbers at 0. The other constructor instead
        ''' defaults both strings to "".
        ''' </summary>
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Only header is required. g is never set here; where a Guid is needed it is supplied by a
        ''' With initializer such as With {.g = {si.Target_UID}}.
        ''' </summary>
        Public Sub New(ByVal _header As Integer, _
                       Optional ByVal _s1 As String = "", _
                       Optional ByVal _s2 As String = "", _
                       Optional ByVal _l1 As Long = 0, _
                       Optional ByVal _l2 As Long = 0, _
                       Optional ByVal _Loc_ID As Long = 0, _
                       Optional ByVal _MA_ID As Long = 0)
            header = _header
            s1 = _s1
            s2 = _s2
            l1 = _l1
            l2 = _l2
            Loc_ID = _Loc_ID
            MA_ID = _MA_ID

        End Sub

    End Class
    ''' <summary>
    ''' One unit of work for Requester__Thread. header and Section choose the server operation, s, l
    ''' and g carry the arguments, and Results is written by the send and read back by the caller or
    ''' the Response handler. The same object travels through the queue and comes back in the event.
    ''' </summary>
    Public Class Request_Details
        Public header As Integer
        Public s() As String
        Public l() As Long
        Public g() As Guid

        Public Loc_ID As Long
        Public Section As Sections
        Public Page_ID As Long
        Public Results As String

        ''' <summary>
        ''' Bounds-checked access for the legacy primary-client calls, which take exactly two
        ''' strings and two longs. For example, s = Nothing or {} gives "", and s = {"a"} gives "a"
        ''' here and "" from s2.
        ''' </summary>
        Public Function s1() As String
            If Not IsNothing(s) AndAlso s.Length > 0 Then Return s(0)

            Return ""

        End Function
        Public Function s2() As String
            If Not IsNothing(s) AndAlso s.Length > 1 Then Return s(1)

            Return ""

        End Function
        ''' <summary>
        ''' Same guard for longs. For example, l = {5} gives l1 = 5 and l2 = 0, so a request built
        ''' with a single long still fits the two-long legacy call.
        ''' </summary>
        Public Function l1() As Long
            If Not IsNothing(l) AndAlso l.Length > 0 Then Return l(0)

            Return 0

        End Function
        Public Function l2() As Long
            If Not IsNothing(l) AndAlso l.Length > 1 Then Return l(1)

            Return 0

        End Function
        ''' <summary>
        ''' True both for Nothing (a send that failed or never ran) and for "" (an unrouted section
        ''' or an empty answer). The two cases cannot be told apart here.
        ''' </summary>
        Public Function Result_Is_Empty() As Boolean

            Return String.IsNullOrEmpty(Results)

        End Function
        ''' <summary>
        ''' The parsing rules, including those for empty or Nothing Results, are those of sBool,
        ''' sLong and sInt. These helpers only apply them to Results.
        ''' </summary>
        Public Function Result_to_Boolean() As Boolean

            Return sBool(Results)

        End Function
        Public Function Result_to_Long() As Long

            Return sLong(Results)

        End Function
        Public Function Result_to_Int() As Integer

            Return sInt(Results)

        End Function

    End Class

    ''' <summary>
    ''' Background sync worker. After Setup and Start it loads every manager once, then polls the
    ''' sync service about every 10 seconds for change entries numbered above Sync__Auto. Each entry
    ''' is applied in Sync__Process_Collected, which may call back to the service through Sync__Send
    ''' for details. It raises New_Data, Sync_Complete and Update_Board for the UI, and keeps timing
    ''' statistics for Run_Report.
    ''' </summary>
    Public Class Syncer__Thread
        Const FILE_TAG As String = "Syncer"
        Public Delegate Sub New_DataEventHandler(ByVal e As New_Data__Details)
        ''' <summary>
        ''' Raised from the sync thread, so handlers run on that thread rather than on a window's
        ''' thread.
        ''' </summary>
        Public Event New_Data As New_DataEventHandler
        Public Delegate Sub Sync_CompleteEventHandler()
        ''' <summary>
        ''' Raised once at the end of Thread__Sync_Start, after the awaited loaded flags are all set
        ''' and Fix_Calls has run. It is raised again after every resync.
        ''' </summary>
        Public Event Sync_Complete As Sync_CompleteEventHandler
        Public Delegate Sub Update_BoardEventHandler()
        ''' <summary>
        ''' Raised from the main loop every 50 seconds, before server maintenance.
        ''' </summary>
        Public Event Update_Board As Update_BoardEventHandler
        ''' <summary>
        ''' 1 selects the Connection_Cloud_1_* and Connection_Sync_1 clients, and 2 selects
        ''' Connection_Cloud_2 and Connection_Sync_2. With any other value the service calls in this
        ''' class send nothing.
        ''' </summary>
        Private Connection_Active As Integer
        ''' <summary>
        ''' 0 means no family-1 detail client could be built. 1, 2 and 3 pick Connection_Cloud_1_A,
        ''' _B and _C in Sync__Send. Check_Connection sets it, and the timeout handling in
        ''' Sync__Send moves it.
        ''' </summary>
        Private Connection_Path As Integer = 0
        ''' <summary>
        ''' The three family-1 detail clients are built independently, so a timeout on one can fall
        ''' over to another. Connection_Sync_1 is the separate client used for the Collect_Max and
        ''' Check_Updates polls.
        ''' </summary>
        Private Connection_Cloud_1_A As com.pulsar.full.clientIClient = Nothing
        Private Connection_Cloud_1_B As com.pulsar.fullb.clientIClient = Nothing
        Private Connection_Cloud_1_C As com.pulsar.fullc.clientIClient = Nothing
        Private Connection_Sync_1 As com.pulsar.sync.syncIClient = Nothing

        Private Connection_Cloud_2 As com.calvoza.full.clientIClient = Nothing
        Private Connection_Sync_2 As com.calvoza.sync.syncIClient = Nothing

        Private Sync__Thread As Thread
        Private Per_ID As String
        Private Per_UID As Guid
        Private Emp_ID As Long

        Public pKey As String = ""
        Public Device_ID As Long = 0
        Private locsettingsCode As String = ""
        Private activejobsCode As String = ""
        Private accountingCode As String = ""
        Private personnelCode As String = ""
        Private reportingCode As String = ""
        ''' <summary>
        ''' Its ID is sent with every Sync__Send call. It comes from Setup and is never refreshed in
        ''' this class.
        ''' </summary>
        Private My_Token As Security.Token
        Private syCode As String = ""
        ''' <summary>
        ''' Sync cursor: the highest AutoNum applied so far. It is sent with each Check_Updates call
        ''' so that only newer entries come back, and it is reloaded from Collect_Max at each full
        ''' sync or resync.
        ''' </summary>
        Private Sync__Auto As Long = 0
        ''' <summary>
        ''' Set by Shutdown and checked once per main loop pass.
        ''' </summary>
        Private Kill_It As Boolean = False
        Private Connected As Boolean = False
        ''' <summary>
        ''' Time of the previous main loop pass. A gap of more than a day between passes forces a
        ''' resync.
        ''' </summary>
        Private Last_Checked As DateTime
        Private MA_ID As Long = 0
        Private Is_Server As Boolean = False

        ''' <summary>
        ''' Batch statistics kept by Count_This: the size of the last batch, the largest batch, the
        ''' sum of all batch sizes and the number of batches. Run_Report divides the last two to get
        ''' the average.
        ''' </summary>
        Private stats__Last_Amt_Processed As Integer = 0
        Private stats__Highest_Amt_Processed As Integer = 0
        Private stats__Total_Amt_Processed As Long = 0
        Private stats__Total_Count_Processed As Long = 0
        ''' <summary>
        ''' Rolling window of poll round trips in milliseconds, newest last, capped at 90 entries. A
        ''' 0 marks a poll that threw, which is why a genuine 0 ms ping is stored as 1.
        ''' </summary>
        Private stats__Checked__Lst As New List(Of Integer)

        ''' <summary>
        ''' Raised when an entry still fails on its second processing attempt. is_Disconnected then
        ''' makes sure Connection_ReEstablished is raised only once after that interruption.
        ''' </summary>
        Friend Event Connection_Interrupted()
        Private is_Disconnected As Boolean = False
        Friend Event Connection_ReEstablished()
        ''' <summary>
        ''' Counts entries in a row that failed twice. At 15 or more, a further failure is no longer
        ''' retried; it falls into the success branch, which resets this counter.
        ''' </summary>
        Private Failed_Attempts As Integer = 0
        ''' <summary>
        ''' Earliest time the next heartbeat answer may be sent. It starts at construction time, so
        ''' the first heartbeat is answered.
        ''' </summary>
        Private lastHeartbeat As DateTime = Now

        ''' <summary>
        ''' Copies the login results into this worker; Requester__Thread.Login_Attempt calls it on
        ''' success. It must run before Start, because Start's Check_Connection and the first
        ''' Thread__Sync_Start read Connection_Active and syCode.
        ''' </summary>
        Public Sub Setup(ByVal lCode As String, _
                         ByVal ajCode As String, _
                         ByVal acCode As String, _
                         ByVal pCode As String, _
                         ByVal rCode As String, _
                         ByVal _syCode As String, _
                         ByVal pID As String, _
                         ByVal _pKey As String, _
                         ByVal _Device_ID As Long, _
                         ByVal _Emp_ID As Long, _
                         ByVal _MA_ID As Long, _
                         ByVal _Is_Server As Boolean, _
                         ByVal _Per_UID As Guid, _
                         ByVal _Connection_Active As Integer, _
                         ByVal myToken As Security.Token)
            ' The fields are written together under the instance lock; the sync thread reads them
            ' without taking it.
            SyncLock Me
                locsettingsCode = lCode
                activejobsCode = ajCode
                accountingCode = acCode
                personnelCode = pCode
                reportingCode = rCode
                syCode = _syCode
                Per_ID = pID
                pKey = _pKey
                Device_ID = _Device_ID
                Emp_ID = _Emp_ID
                MA_ID = _MA_ID
                Is_Server = _Is_Server
                Per_UID = _Per_UID
                Connection_Active = _Connection_Active
                My_Token = myToken

            End SyncLock
        End Sub
        ''' <summary>
        ''' Used when the requester falls back to the second family. It only creates missing
        ''' clients, so Connection_Path and any existing family-1 clients stay as they were.
        ''' </summary>
        Friend Sub Switch_Connections(ByVal iC As Integer)

            Connection_Active = iC

            Check_Connection()

        End Sub
        ''' <summary>
        ''' Builds comma-separated "label,value" lines for a diagnostics view. Any exception is
        ''' appended as an "Error," line instead of being thrown, so the report always returns text.
        ''' </summary>
        Friend Function Run_Report() As String

            Dim sReturn As String = ""

            Try
                sReturn &= "Processed Amounts," & vbNewLine
                sReturn &= "Last Amt," & stats__Last_Amt_Processed & vbNewLine
                sReturn &= "Highest Amt," & stats__Highest_Amt_Processed & vbNewLine
                sReturn &= "Total Amt," & stats__Total_Amt_Processed & vbNewLine
                sReturn &= "Total Ticks," & stats__Total_Count_Processed & vbNewLine

                ' Average batch size: for example, 250 entries over 100 polls gives 2.5, printed
                ' as "2.5" because the format keeps at most two decimals. Before any poll both
                ' totals are 0, and the Double division gives NaN rather than an exception.
                sReturn &= "Avg Amt," & (stats__Total_Amt_Processed / stats__Total_Count_Processed).ToString("####0.##") & vbNewLine

                Dim iPing As Integer = 0
                Dim iErr As Integer = 0
                Dim iPing_Last_6 As Integer = 0
                Dim ping_Array As New List(Of Integer)
                ' Fills the ping figures from a copy of stats__Checked__Lst. ping_Array receives
                ' that copy but is not printed.
                Run_Report__Avg_Sync(iPing_Last_6, iPing, iErr, ping_Array)

                sReturn &= "Avg Sync Speed," & iPing & " ms" & vbNewLine

                sReturn &= "Avg Sync Speed (Last 6)," & iPing_Last_6 & " ms" & vbNewLine

                sReturn &= "Sync Errors," & iErr.ToString & vbNewLine

            Catch ex As Exception

                sReturn &= "Error," & ex.Message & vbNewLine

            End Try

            Return sReturn

        End Function

        ''' <summary>
        ''' Walks the ping window from newest to oldest. Zeros count as errors; every other value
        ''' adds to a running total, and when the sixth successful ping is reached, the average so
        ''' far becomes iLast_6. The average of all successful pings goes to iLast90. For example,
        ''' newest-first 120, 0, 80, 100, 90, 110, 100 gives iErr = 1 and iLast_6 = 600 / 6 = 100.
        ''' </summary>
        Friend Sub Run_Report__Avg_Sync(ByRef iLast_6 As Integer, ByRef iLast90 As Integer,
                                        ByRef iErr As Integer,
                                        ByRef Ping_List As List(Of Integer))

            Try

                ' Reads from a snapshot, because Sync__Collect_Data keeps adding to the original
                ' list on the sync thread.
                Ping_List.Clear()
                Ping_List.AddRange(stats__Checked__Lst.ToArray)

                Dim iTotal As Integer = 0
                Dim iCount As Integer = 0

                iErr = 0
                iLast_6 = 0
                iLast90 = 0

                For i = Ping_List.Count - 1 To 0 Step -1

                    If Ping_List(i) = 0 Then 'ERROR
                        iErr += 1

                    Else

                        iCount += 1
                        iTotal += Ping_List(i)

                        If iCount = 6 Then
                            ' Assigning the Double quotient to an Integer rounds it: a total of
                            ' 605 over 6 is 100.83 and stores 101.
                            iLast_6 = iTotal / iCount

                        End If
                    End If

                Next

                ' With fewer than six successful pings, iLast_6 stays 0 while this line still
                ' averages whatever was found. If every entry is 0, iCount is 0 here and the
                ' conversion throws; the Catch logs it and iLast90 stays 0.
                iLast90 = iTotal / iCount

            Catch ex As Exception

                Loggingx.Logger.Record(ex, "Run_Report__Avg_Sync", FILE_TAG, True)

            End Try

        End Sub
        ''' <summary>
        ''' Builds the clients first so they exist when the thread starts. The sync loop then runs
        ''' on its own thread, and Start returns at once.
        ''' </summary>
        Public Sub Start()

            Check_Connection()

            Sync__Thread = New Thread(AddressOf Thread)
            Sync__Thread.Start()

        End Sub
        ''' <summary>
        ''' Main loop of the worker: one full sync, an optional server setup, then repeated passes.
        ''' A normal pass checks alerts and sleeps 10 seconds. Every 50 seconds a pass instead
        ''' raises Update_Board and runs server maintenance without sleeping, and every 30 minutes a
        ''' tuneup call is made. Each pass ends with a poll, and a stale clock or an OUTOFSYNC
        ''' answer triggers a resync.
        ''' </summary>
        Private Sub Thread()

            Update_Log("Syncer Firing Up, Starting Sync", "Main Thread")
            Thread__Sync_Start(False)
            ' Both deadlines are reset from Now when they fire. A slow pass therefore delays them
            ' rather than causing catch-up runs.
            Dim nextTuneup As DateTime = Now.AddMinutes(30)
            Dim nextMaintenance As DateTime = Now.AddSeconds(50)

            ' Set after the initial sync, so the time spent loading does not count as a gap.
            Last_Checked = Now

            ' Server.Setup runs once, after the first sync has loaded everything, and only on a
            ' server login.
            If Is_Server Then
                Server.Setup()
            End If

            Do Until Kill_It

                If Now > nextTuneup Then
                    nextTuneup = Now.AddMinutes(30)

                    Thread__Tuneup_Connection()

                End If
                If Now > nextMaintenance Then

                    RaiseEvent Update_Board()

                    'START MA'S
                    nextMaintenance = Now.AddSeconds(50)

                    If Is_Server Then
                        Server.Run_Maintenance()

                    End If
                    'END MA'S

                Else

                    Alerts.Check_Alerts()
                    ' The only sleep in the loop. Maintenance passes skip it, so their poll
                    ' follows immediately.
                    System.Threading.Thread.Sleep(10000)
                End If

                ' Catches long gaps between passes, such as a suspended process. If the previous
                ' pass ended more than a day ago, everything is reloaded before polling.
                If Now.AddDays(-1) > Last_Checked Then
                    Update_Log("OUT OF SYNC - TIME, Starting ReSync", "Main Thread")
                    Thread__Sync_Start(True)

                End If

                ' Updated before polling, so a slow Sync__Collect_Data is not counted as a gap on
                ' the next pass.
                Last_Checked = Now
                ' Sync__Collect_Data returns False only for an OUTOFSYNC answer. Errors and
                ' partial batches still return True, and the cursor simply stays where it stopped.
                If Not Sync__Collect_Data() Then
                    Update_Log("OUT OF SYNC - Entries, Starting ReSync", "Main Thread")
                    Thread__Sync_Start(True)

                End If

            Loop
            Update_Log("Offline", "Main Thread")

        End Sub
        ''' <summary>
        ''' Sends the version string and MA_ID to the Active_Jobs service with header 100000 and
        ''' with pKey included. An answer of "1" shuts down both workers and ends the process
        ''' through End. Any other answer, including "" on failure, is only logged.
        ''' </summary>
        Private Sub Thread__Tuneup_Connection()

            Update_Log("Starting Tuneup", "Thread__Test_Connection")
            Try

                If Sync__Send(True,
                              Sections.Active_Jobs,
                              100000,
                              {Versioning.Current_Version & Versioning.Current_Version_Varient},
                              {MA_ID},
                              Nothing,
                              True) = "1" Then

                    ' Shutdown only sets the workers' flags, and End terminates the process right
                    ' after, so queued requests are not sent.
                    WCF_Engine.Shutdown()

                    End

                Else
                    Update_Log("Tuneup Finished", "Thread__Test_Connection")

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Thread__Test_Connection")
            End Try

        End Sub
        ''' <summary>
        ''' Full load of every manager. The loaded flags are cleared first. Sync__Auto is read from
        ''' Collect_Max before the loads start, so entries written during the load are picked up by
        ''' later polls. The method then blocks, checking once a second, until the awaited flags are
        ''' set. A resync skips the once-only steps and the staleness check.
        ''' </summary>
        Private Sub Thread__Sync_Start(ByVal ReSync As Boolean)

            'Setup The Variables
            Sync.Setup()
            Settingsx.Mgr.Setup()
            'Start Processes

            Personnel.Mgr.Personnel_Loaded = False
            Location.Locations.Location_Loaded = False
            Accounts.Accounts_Loaded = False
            SVP.SVP_Loaded = False
            Sub_Areas.Sub_Area_Mgr.Sub_Areas__Loaded = False
            BB.Location_BB__Loaded = False

            ' Computed once and handed to every Sync__Start below, so all managers get the same
            ' value: the negation of Personnel.Mgr.Sync__My_Flag_Check().
            Dim sync__Started__Personnel As Boolean = Not Personnel.Mgr.Sync__My_Flag_Check()

            If Connection_Active = 1 Then
                ' Collect_Max supplies the starting cursor. When Connection_Active is neither 1
                ' nor 2, Sync__Auto keeps its previous value.
                Sync__Auto = Connection_Sync_1.Collect_Max(syCode)

            ElseIf Connection_Active = 2 Then

                Sync__Auto = Connection_Sync_2.Collect_Max(syCode)

            End If
            If Not ReSync Then
                Master_Account.MA_Mgr.Sync__Start()
            End If
            Access.Mgr_Access.Sync__Start(False, sync__Started__Personnel)
            Calls.Mgr.Sync__Start()

            'Slow Syncs
            Personnel.Mgr.Sync__Start(False, sync__Started__Personnel)
            Location.Locations.Sync__Start(False, sync__Started__Personnel)
            Accounts.Sync__Start(False, sync__Started__Personnel)
            SVP.Sync__Start(False, sync__Started__Personnel)
            Sub_Areas.Sub_Area_Mgr.Sync__Start(False, sync__Started__Personnel)
            BB.Sync__Start(False, sync__Started__Personnel)
            Calls.Stages.Mgr.Sync__Start(False, sync__Started__Personnel)
            If Not ReSync Then
                MM.Mgr.Load()
                Personnel.Mgr.AL__Sync__Start()
                Dispatch_Centers.Sync__Start()
            End If

            'USED TO ONLY RUN ONCE
            Dim ran As Boolean = False
            ' BB.Location_BB__Loaded is cleared above but not awaited, while
            ' Calls.Mgr.Calls_Loaded is awaited but not cleared here. The wait has no time limit,
            ' so a manager that never sets its flag holds this thread here.
            Do Until (Personnel.Mgr.Personnel_Loaded _
                And Location.Locations.Location_Loaded _
                And Accounts.Accounts_Loaded _
                And SVP.SVP_Loaded _
                And Sub_Areas.Sub_Area_Mgr.Sub_Areas__Loaded _
                And Calls.Mgr.Calls_Loaded)

                ' Fix_Old_Crap runs as soon as locations and sub areas are both loaded, even while
                ' other managers are still loading. The ran flag keeps it from running twice.
                If Not ran Then

                    If Location.Locations.Location_Loaded AndAlso Sub_Areas.Sub_Area_Mgr.Sub_Areas__Loaded Then
                        ran = True
                        Sub_Areas.Sub_Area_Mgr.Fix_Old_Crap()

                    End If
                End If

                System.Threading.Thread.Sleep(1000)

            Loop

            ' If all flags were already set at the first test, the loop body never ran, so the fix
            ' runs here instead. Either way it runs exactly once per sync pass.
            If Not ran Then
                Sub_Areas.Sub_Area_Mgr.Fix_Old_Crap()

            End If

            My.Application.DoEvents()
            'FIX MAPPING
            Calls.Mgr.Fix_Calls()

            If Not ReSync Then
                Update_Log("Main Sync Finished", "Main Thread")
                ' After the first sync, a quick Check_Updates_v2 checks whether the cursor is
                ' still accepted. OUTOFSYNC or an exception starts a resync, and the Exit Sub
                ' means the resync's own Sync_Complete is the only one raised.
                If Not Sync__Check_Sync() Then
                    Update_Log("Main Sync Too stale, rebuffing", "Main Thread")
                    Thread__Sync_Start(True)
                    Exit Sub

                End If
            Else
                Update_Log("ReSync Finished", "Main Thread")
            End If

            RaiseEvent Sync_Complete()

        End Sub
        ''' <summary>
        ''' All log lines from this class go through here, so they share FILE_TAG.
        ''' </summary>
        Private Sub Update_Log(ByVal msg As String, ByVal section As String)

            Loggingx.Logger.Record(msg, section, FILE_TAG, True, "")

        End Sub
        ''' <summary>
        ''' Only sets the flag; the loop finishes its current pass first.
        ''' </summary>
        Friend Sub Shutdown()
            Kill_It = True

        End Sub
        ''' <summary>
        ''' Builds whichever clients are still missing for the active family and keeps existing
        ''' ones. For family 1, B or C sets Connection_Path only while it is 0, but A sets it to 1
        ''' whenever A is built. A client whose constructor throws stays Nothing and is tried again
        ''' on the next call.
        ''' </summary>
        Private Sub Check_Connection()

            'Verify Connection Status
            If TEST_MODE Then Connection_Active = 1

            If Connection_Active = 1 Then

                'Verify the PRIMARY Connection
                If IsNothing(Connection_Cloud_1_A) Then
                    Try
                        Connection_Cloud_1_A = New com.pulsar.full.clientIClient
                        Connection_Path = 1

                    Catch ex As Exception

                        Connection_Cloud_1_A = Nothing
                    End Try
                End If

                'Verify the SYNC Connection
                If IsNothing(Connection_Sync_1) Then

                    Try
                        Connection_Sync_1 = New com.pulsar.sync.syncIClient

                    Catch ex As Exception

                        Connection_Sync_1 = Nothing
                    End Try
                End If


                'Verify the BACKUP Connection
                If IsNothing(Connection_Cloud_1_B) Then
                    Try
                        Connection_Cloud_1_B = New com.pulsar.fullb.clientIClient("BasicHttpBinding_clientI4")
                        If Connection_Path = 0 Then Connection_Path = 2

                    Catch ex As Exception

                        Connection_Cloud_1_B = Nothing
                    End Try
                End If

                'Verify the BACKUP Connection
                If IsNothing(Connection_Cloud_1_C) Then
                    Try
                        Connection_Cloud_1_C = New com.pulsar.fullc.clientIClient("BasicHttpBinding_clientI8")
                        If Connection_Path = 0 Then Connection_Path = 3

                    Catch ex As Exception

                        Connection_Cloud_1_C = Nothing
                    End Try
                End If

                ' Connected reflects only whether some family-1 detail client exists; the sync
                ' client's state is not part of it.
                If Connection_Path = 0 Then Connected = False : Exit Sub
                Connected = True

                If TEST_MODE Then
                    Connection_Path = 2

                End If

            ElseIf Connection_Active = 2 Then

                ' Family 2 builds its detail and sync clients together, and only when the detail
                ' client is missing. Constructor failures are not caught here and reach the
                ' caller.
                If IsNothing(Connection_Cloud_2) Then

                    'SYNC-IN UI
                    Connection_Cloud_2 = New com.calvoza.full.clientIClient("BasicHttpBinding_clientI1")
                    Connection_Sync_2 = New com.calvoza.sync.syncIClient("BasicHttpBinding_syncI1")
                    Connected = True

                Else

                    Connected = True

                End If

            End If


        End Sub
        ''' <summary>
        ''' One Check_Updates_v2 call with the current cursor. It returns False for OUTOFSYNC or any
        ''' exception, and True otherwise, including for an empty answer or an inactive family.
        ''' </summary>
        Private Function Sync__Check_Sync() As Boolean

            Try

                Dim sReturn As String = ""
                If Connection_Active = 1 Then

                    sReturn = Connection_Sync_1.Check_Updates_v2(syCode, Sync__Auto, Emp_ID)

                ElseIf Connection_Active = 2 Then
                    sReturn = Connection_Sync_2.Check_Updates_v2(syCode, Sync__Auto, Emp_ID)

                End If
                If sReturn = "OUTOFSYNC" Then

                    Return False

                Else

                    Return True

                End If


            Catch ex As Exception

                Return False

            End Try


        End Function
        ''' <summary>
        ''' One poll: fetches the batch after Sync__Auto, records the round trip in the ping window,
        ''' then decodes one Sync_Detail from sReturn per pass until sReturn is empty. It returns
        ''' False only for OUTOFSYNC. An exception is logged and recorded as a 0 ping, and the
        ''' method still returns True.
        ''' </summary>
        Private Function Sync__Collect_Data() As Boolean
            Try

                Dim Start_Ping As DateTime = Now

                Dim sReturn As String = ""
                If Connection_Active = 1 Then

                    sReturn = Connection_Sync_1.Check_Updates_v3(syCode, Sync__Auto, Emp_ID)

                ElseIf Connection_Active = 2 Then

                    sReturn = Connection_Sync_2.Check_Updates_v3(syCode, Sync__Auto, Emp_ID)

                End If
                If sReturn = "OUTOFSYNC" Then

                    Return False

                Else

                    ' Timed from just before the request to just after the answer, so a 230 ms
                    ' round trip stores 230. A 0 becomes 1, keeping 0 reserved for failed polls.
                    Dim dif As New TimeSpan(Now.Ticks - Start_Ping.Ticks)
                    Dim Ping As Integer = CInt(dif.TotalMilliseconds)
                    If Ping = 0 Then Ping = 1
                    stats__Checked__Lst.Add(Ping)

                    ' Keeps the newest 90 samples: adding the 91st removes the oldest.
                    If stats__Checked__Lst.Count > 90 Then
                        stats__Checked__Lst.RemoveAt(0)

                    End If
                    Dim iSucess As Integer = 0

                    Do Until String.IsNullOrEmpty(sReturn)

                        Dim si As New Sync.Sync_Detail
                        si.DeCompile(sReturn)

                        ' On a server login each entry is also handed to Server.Process_This
                        ' before the normal handling, whatever that handling returns.
                        If Is_Server Then
                            Server.Process_This(si)
                        End If
                        ' A False result is retried once straight away. If the retry also fails,
                        ' the entry is counted, Connection_Interrupted is raised and the batch
                        ' stops before the cursor moves, so the next poll fetches the same entry
                        ' again. Once Failed_Attempts has reached 15, a failure is no longer
                        ' retried: it falls into the success branch, which resets the counter and
                        ' moves past the entry.
                        If Not Sync__Process_Collected(si) AndAlso Failed_Attempts < 15 Then

                            If Sync__Process_Collected(si) Then
                            Else
                                Failed_Attempts += 1

                                Update_Log("Sync__Process_Collected FAILED: " & si.AutoNum.ToString, "Sync Collect Data")

                                RaiseEvent Connection_Interrupted()

                                is_Disconnected = True
                                Exit Do

                            End If
                        Else
                            Failed_Attempts = 0
                            If is_Disconnected Then

                                RaiseEvent Connection_ReEstablished()
                                is_Disconnected = False

                            End If
                        End If

                        ' The cursor only moves forward; an entry numbered below it leaves it
                        ' unchanged.
                        If Sync__Auto < si.AutoNum Then

                            Sync__Auto = si.AutoNum

                        End If

                        ' Counts every entry the loop moved past, including one let through after
                        ' 15 failures. An entry whose retry failed exits the loop before this line
                        ' and is not counted.
                        iSucess += 1

                    Loop

                    Count_This(iSucess)

                End If

            Catch ex As Exception

                Update_Log(ex.Message, "Sync Collect Data")
                stats__Checked__Lst.Add(0)

            End Try

            Return True

        End Function
        ''' <summary>
        ''' Updates the batch statistics. The totals are reset only if an exception occurs while
        ''' updating them.
        ''' </summary>
        Private Sub Count_This(ByVal iCount As Integer)

            Try

                stats__Last_Amt_Processed = iCount
                If stats__Last_Amt_Processed > stats__Highest_Amt_Processed Then
                    stats__Highest_Amt_Processed = stats__Last_Amt_Processed

                End If
                stats__Total_Count_Processed += 1
                stats__Total_Amt_Processed += iCount

            Catch ex As Exception

                stats__Total_Amt_Processed = 0
                stats__Total_Count_Processed = 0

            End Try

        End Sub
        ''' <summary>
        ''' Sends one detail request from the sync thread and returns the reply text. section picks
        ''' the access code and service operation, and only Accounting, Active_Jobs,
        ''' Location_Settings and Personnel are handled; other sections return "". Connection_Active
        ''' and Connection_Path pick the client. Every failure ends in "", which callers treat as no
        ''' data.
        ''' </summary>
        Private Function Sync__Send(ByVal Try_Again As Boolean,
                                    ByVal section As WCF_Engine.Sections, _
                                    ByVal header As Integer, _
                                    Optional s() As String = Nothing, _
                                    Optional l() As Long = Nothing, _
                                    Optional g() As Guid = Nothing,
                                    Optional Include_pKey As Boolean = False,
                                    Optional lid As Long = 0) As String

            Dim sReturn As String = ""

            Try


                ' Each branch builds the same Submit_Details shape for its client's own generated
                ' type. Only eCode and the operation name change between sections.
                Select Case section

                    Case Sections.Accounting

                        If Connection_Active = 1 Then

                            If Connection_Path = 1 Then

                                Dim sDetail As New com.pulsar.full.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = accountingCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                ' pKey is sent only when the caller asks for it; among the calls
                                ' in this class, only the tuneup does.
                                If Include_pKey Then sDetail.pKey = pKey

                                ' Blocks until the service answers or the client times out; a
                                ' TimeoutException is handled by the failover below.
                                Return Connection_Cloud_1_A.Accounting_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 2 Then

                                Dim sDetail As New com.pulsar.fullb.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = accountingCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_B.Accounting_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 3 Then

                                Dim sDetail As New com.pulsar.fullc.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = accountingCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_C.Accounting_T(My_Token.ID, sDetail).Result

                            End If

                        ElseIf Connection_Active = 2 Then


                            Dim sDetail As New com.calvoza.full.Submit_Details
                            sDetail.LID = lid
                            sDetail.eCode = accountingCode
                            sDetail.DID = Device_ID
                            sDetail.s = s
                            sDetail.l = l
                            sDetail.g = g
                            sDetail.header = header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.PUID = Per_UID
                            If Include_pKey Then sDetail.pKey = pKey

                            Return Connection_Cloud_2.Accounting_T(My_Token.ID, sDetail).Result


                        End If

                    Case Sections.Active_Jobs

                        If Connection_Active = 1 Then

                            If Connection_Path = 1 Then

                                Dim sDetail As New com.pulsar.full.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = activejobsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_A.Active_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 2 Then

                                Dim sDetail As New com.pulsar.fullb.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = activejobsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_B.Active_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 3 Then

                                Dim sDetail As New com.pulsar.fullc.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = activejobsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_C.Active_T(My_Token.ID, sDetail).Result

                            End If

                        ElseIf Connection_Active = 2 Then

                            Dim sDetail As New com.calvoza.full.Submit_Details
                            sDetail.LID = lid
                            sDetail.eCode = activejobsCode
                            sDetail.DID = Device_ID
                            sDetail.s = s
                            sDetail.l = l
                            sDetail.g = g
                            sDetail.header = header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.PUID = Per_UID
                            If Include_pKey Then sDetail.pKey = pKey

                            Return Connection_Cloud_2.Active_T(My_Token.ID, sDetail).Result

                        End If

                    Case Sections.Location_Settings

                        If Connection_Active = 1 Then

                            If Connection_Path = 1 Then

                                Dim sDetail As New com.pulsar.full.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = locsettingsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_A.Settings_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 2 Then

                                Dim sDetail As New com.pulsar.fullb.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = locsettingsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_B.Settings_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 3 Then

                                Dim sDetail As New com.pulsar.fullc.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = locsettingsCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_C.Settings_T(My_Token.ID, sDetail).Result

                            End If

                        ElseIf Connection_Active = 2 Then

                            Dim sDetail As New com.calvoza.full.Submit_Details
                            sDetail.LID = lid
                            sDetail.eCode = locsettingsCode
                            sDetail.DID = Device_ID
                            sDetail.s = s
                            sDetail.l = l
                            sDetail.g = g
                            sDetail.header = header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.PUID = Per_UID
                            If Include_pKey Then sDetail.pKey = pKey

                            Return Connection_Cloud_2.Settings_T(My_Token.ID, sDetail).Result

                        End If

                    Case Sections.Personnel

                        If Connection_Active = 1 Then

                            If Connection_Path = 1 Then

                                Dim sDetail As New com.pulsar.full.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = personnelCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_A.Personnel_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 2 Then

                                Dim sDetail As New com.pulsar.fullb.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = personnelCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_B.Personnel_T(My_Token.ID, sDetail).Result

                            ElseIf Connection_Path = 3 Then

                                Dim sDetail As New com.pulsar.fullc.Submit_Details
                                sDetail.LID = lid
                                sDetail.eCode = personnelCode
                                sDetail.DID = Device_ID
                                sDetail.s = s
                                sDetail.l = l
                                sDetail.g = g
                                sDetail.header = header
                                sDetail.EID = Emp_ID
                                sDetail.PID = Per_ID
                                sDetail.PUID = Per_UID
                                If Include_pKey Then sDetail.pKey = pKey

                                Return Connection_Cloud_1_C.Personnel_T(My_Token.ID, sDetail).Result

                            End If

                        ElseIf Connection_Active = 2 Then

                            Dim sDetail As New com.calvoza.full.Submit_Details
                            sDetail.LID = lid
                            sDetail.eCode = personnelCode
                            sDetail.DID = Device_ID
                            sDetail.s = s
                            sDetail.l = l
                            sDetail.g = g
                            sDetail.header = header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.PUID = Per_UID
                            If Include_pKey Then sDetail.pKey = pKey

                            Return Connection_Cloud_2.Personnel_T(My_Token.ID, sDetail).Result

                        End If

                End Select

            Catch ex As TimeoutException

                ' Timeout failover: path 1 moves to B when B exists, and any other path, including
                ' 2 and 3, moves to A when A exists. The call is repeated once with Try_Again
                ' False, so a second timeout returns "" without another switch. The new path stays
                ' in force for later calls.
                Update_Log(ex.Message & vbNewLine & "/" & section, "(TO)Sync Process Send Data: " & header)

                If Connection_Path = 1 Then

                    If Not IsNothing(Connection_Cloud_1_B) Then
                        Connection_Path = 2

                        If Try_Again Then Return Sync__Send(False, section, header, s, l, g, Include_pKey, lid)

                    End If
                ElseIf Not IsNothing(Connection_Cloud_1_A) Then

                    Connection_Path = 1
                    If Try_Again Then Return Sync__Send(False, section, header, s, l, g, Include_pKey, lid)

                End If

            Catch ex As Exception

                ' Any other exception is logged with the section and header, and the method
                ' returns "".
                Update_Log(ex.Message & vbNewLine & "/" & section, "Sync Process Send Data: " & header)

            End Try

            Return ""

        End Function
        ''' <summary>
        ''' Applies one sync entry according to its Data_Header, fetching details through Sync__Send
        ''' where needed. It returns False only when a call record came back empty, or when an
        ''' Active_Call__New_Entry entry throws; that False makes Sync__Collect_Data retry the entry
        ''' and possibly stop the batch. Every other outcome, including skipped and unknown headers,
        ''' returns True.
        ''' </summary>
        Private Function Sync__Process_Collected(ByRef si As Sync.Sync_Detail) As Boolean

            Try

                Select Case si.Data_Header

                    Case Sync.Header_Types.Calls__Flip

                        ' The call is removed first. It is fetched again with header 260 by
                        ' Target_UID only when Target_ID is a known location, and a reply of "X"
                        ' means nothing to add and counts as handled.
                        Calls.Mgr.Remove__Entry(si.Target_UID)
                        If Location.Locations.is_Location(si.Target_ID) Then
                            Dim s As String = Sync__Send(True, Sections.Active_Jobs, 260, , , {si.Target_UID})
                            If s = "X" Then
                                Return True
                            ElseIf String.IsNullOrEmpty(s) Then
                                Return False
                            Else
                                Audio.Play_Sound(Calls.Mgr.New__Entry(s).Task)
                            End If
                        End If

                    Case Sync.Header_Types.Calls__Marked

                        ' In this case and several below, an entry whose Target_ID equals
                        ' Core.My_Connection_ID is skipped.
                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.Update__Marked(si.Target_UID, sBool(si.Data_Target))
                        End If

                    Case Sync.Header_Types.Vehicles__Updated

                        If si.Target_ID <> Core.My_Connection_ID Then
                            ' Data_Target carries the vehicle id as text. The reply to header 710
                            ' is passed to Vehicles.update_Vehicle as it is, even when it is "".
                            Vehicles.update_Vehicle(Sync__Send(True, Sections.Location_Settings, 710, , {sLong(si.Data_Target)}))
                        End If

                    Case Sync.Header_Types.MA_Update__Everything

                        If si.Target_ID <> Core.My_Connection_ID Then

                            ' Fetched by location id with header 320; an empty reply leaves the
                            ' master account unchanged.
                            Dim s As String = Sync__Send(True, Sections.Location_Settings, 320, , {si.Location_ID})
                            If Not String.IsNullOrEmpty(s) Then
                                Master_Account.MA_Mgr.update_This(s)
                            End If

                        End If

                    Case Sync.Header_Types.Account_Update

                        ' Always applied, with no check against this connection: the account is
                        ' fetched by location id and account UID, and the reply goes to
                        ' Accounts.Add_Update.
                        Accounts.Add_Update(Sync__Send(True, Sections.Location_Settings, 5080, , {si.Location_ID}, {si.Target_UID}), False)

                    Case Sync.Header_Types.Location_Update__Overrides

                        Dim sArgs As String = Sync__Send(True, Sections.Location_Settings, 5210, , {si.Location_ID})
                        If IsNothing(sArgs) Then Return True

                        ' A location that is not loaded is skipped, but New_Data is still raised.
                        ' With this constructor, Location_ID lands in l1 and Target_ID in l2.
                        Dim toLocation As Location.Location__Detail = Location.Locations.Get_Location(si.Location_ID)

                        If Not IsNothing(toLocation) Then
                            toLocation.Overrides_v2 = sArgs

                        End If

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, "", "", si.Location_ID, si.Target_ID))

                    Case Sync.Header_Types.MA_Update__Overrides

                        Dim sArgs As String = Sync__Send(True, Sections.Location_Settings, 5216, , {si.Location_ID})
                        If IsNothing(sArgs) Then Return True

                        ' In the master account cases, Location_ID carries the master account id,
                        ' which is looked up with Get_MA__By_MA_ID.
                        Dim toMA As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(si.Location_ID)

                        If Not IsNothing(toMA) Then
                            toMA.Overrides_v2 = sArgs

                        End If

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, "", "", si.Location_ID, si.Target_ID))


                    Case Sync.Header_Types.MA_Update__Settings

                        ' A change from this connection is ignored, and "" or "-1" from header
                        ' 5310 is also treated as nothing to apply.
                        If si.Target_ID = Core.My_Connection_ID Then Return True

                        Dim s As String = Sync__Send(True, Sections.Location_Settings, 5310, , {si.Location_ID})
                        If String.IsNullOrEmpty(s) Then Return True
                        If s = "-1" Then Return True

                        Dim toMA As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(si.Location_ID)

                        If Not IsNothing(toMA) Then


                            ' The prepay flag is read before set_Stored_Details so that a change
                            ' can be detected; only then is the new value pushed to each of the
                            ' account's locations.
                            Dim sp As Boolean = toMA.ScanPay__PrePay
                            toMA.set_Stored_Details(s)
                            If sp <> toMA.ScanPay__PrePay Then
                                For Each dc In toMA.Locations
                                    dc.canScanPay_PrePay = toMA.ScanPay__PrePay

                                Next
                            End If
                        End If
                        ' Here the l2 slot carries Data_Target parsed as a long, not Target_ID.
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, "", "", si.Location_ID, sLong(si.Data_Target)))

                    Case Sync.Header_Types.Schedule__Updated

                        ' The schedule is fetched by Target_UID with header 3140; "-1" means
                        ' nothing to apply.
                        Dim s As String = Sync__Send(True, Sections.Location_Settings, 3140, , , {si.Target_UID})
                        If IsNothing(s) Then Return True
                        If s = "-1" Then Return True
                        Scheduling.Schedule_Manager.update_Schedule(s)

                    Case Sync.Header_Types.Schedule__Shift__Updated

                        ' A shift is fetched only when the schedule manager already tracks it;
                        ' Data_Target holds the shift Guid as text.
                        If Scheduling.Schedule_Manager.is_Shift_Tracked(sGuid(si.Data_Target)) Then

                            Dim s As String = Sync__Send(True, Sections.Location_Settings, 3150, , , {si.Target_UID})
                            If IsNothing(s) Then Return True
                            If s = "-1" Then Return True
                            Scheduling.Schedule_Manager.update_Shift(s, sGuid(si.Data_Target))

                        End If

                    Case Sync.Header_Types.Schedule__Shift__Deleted

                        Scheduling.Schedule_Manager.delete_Shift(si.Target_UID, sGuid(si.Data_Target))

                    Case Sync.Header_Types.Lanmenix__Message_Location

                        ' Both message headers fetch header 3800 by the id in Data_Target, and
                        ' pass the raw reply in s1 with Target_UID in g.
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 3800, , {sLong(si.Data_Target)})
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, s, "") With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Lanmenix__Message_Dispatched_By

                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 3800, , {sLong(si.Data_Target)})
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, s, "") With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Location_Map_Details_Update

                        ' Two fetches: the map by location id in the long array, then the map
                        ' detail with the location sent as the lid argument, which fills LID
                        ' instead of the arrays.
                        Dim sMap As String = Sync__Send(True, Sections.Location_Settings, 102, , {si.Location_ID})
                        Mapping.Map_Manager.Update_Map(si.Location_ID, sMap)
                        Dim sMap_Detail As String = Sync__Send(True, Sections.Location_Settings, 5006, , , , , si.Location_ID)
                        Location.Locations.Update_Map_Detail(si.Location_ID, sMap_Detail)

                    Case Sync.Header_Types.Calls__Stage_Updated

                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.update_Stage(si.Data_Target, si.Target_UID)
                        End If

                    Case Sync.Header_Types.Calls__Flags_Added

                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.update_Flag_Add(si.Data_Target, si.Target_UID)
                        End If
                        ' New_Data is raised even when the local update was skipped for this
                        ' connection's own change.
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}, .l1 = si.Target_ID})

                    Case Sync.Header_Types.Calls__Flags_Removed

                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.update_Flag_Remove(si.Data_Target, si.Target_UID)
                        End If

                    Case Sync.Header_Types.Calls__Last_Msg

                        ' The last message is fetched by Guid and passed on even when the reply is
                        ' "".
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 11200, , , {si.Target_UID})
                        Calls.Mgr.update_Last_Message(si.Target_UID, s)

                    Case Sync.Header_Types.Calls__Tech_Assigned

                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.update_Tech_Assigned(si.Data_Target, si.Target_UID)
                        End If

                    Case Sync.Header_Types.Calls__Tech_UnAssigned

                        If si.Target_ID <> Core.My_Connection_ID Then
                            Calls.Mgr.update_Tech_UnAssigned(si.Data_Target, si.Target_UID)
                        End If

                    Case Sync.Header_Types.Digital__Job_Fetched

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Digital__New_Job, Sync.Header_Types.Digital__New_MA_Job

                        ' The digital job cases fetch nothing unless the popup or green-screen
                        ' option is on, and raise New_Data only for a non-empty reply. Either way
                        ' the entry counts as handled.
                        If Not Digital.RSO.Popup_Enabled And Not Digital.RSO.GreenScreen_Enabled Then Return True
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 6500, , , {si.Target_UID})
                        If Not String.IsNullOrEmpty(s) Then
                            ' This case passes both Location_ID and Target_ID, which land in l1
                            ' and l2; the transcript and approved cases below pass only
                            ' Location_ID.
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, s, si.Location_ID, si.Target_ID) With {.g = {si.Target_UID}})

                        End If

                    Case Sync.Header_Types.Digital__New_Transcript_PCD_Push

                        If Not Digital.RSO.Popup_Enabled And Not Digital.RSO.GreenScreen_Enabled Then Return True
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 6500, , , {si.Target_UID})
                        If Not String.IsNullOrEmpty(s) Then
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, s, si.Location_ID) With {.g = {si.Target_UID}})

                        End If

                    Case Sync.Header_Types.Digital__New_Approved_Digital

                        If Not Digital.RSO.Popup_Enabled And Not Digital.RSO.GreenScreen_Enabled Then Return True
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 6500, , , {si.Target_UID})
                        If Not String.IsNullOrEmpty(s) Then
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, s, si.Location_ID) With {.g = {si.Target_UID}})

                        End If

                    Case Sync.Header_Types.Digital__Accepted__BigData

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "", si.Target_ID))

                    Case Sync.Header_Types.Digital__Accepted, Sync.Header_Types.Digital__Rejected, Sync.Header_Types.Digital__Expired

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Digital__Result__SWOOP, Sync.Header_Types.Digital__Cancelled

                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Analyse_Response

                        ' Addressed to one user by UID. The answer is queued through WCF_Engine as
                        ' header 992 in the Personnel section, carrying the Guid parsed from
                        ' Data_Target.
                        If si.Target_UID = My_Settings.MeMe.UID Then
                            WCF_Engine.Send_Data__Phaseout(992, si.Location_ID, Sections.Personnel, 0, , , {sGuid(si.Data_Target)})
                        End If

                    Case Sync.Header_Types.Device_Log__Response

                        If si.Target_UID = My_Settings.MeMe.UID Then
                            Dim s As String = Sync__Send(True, Sections.Personnel, 180, , {si.Target_ID})
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, s))
                        End If

                    Case Sync.Header_Types.Chat_User__Msg

                        ' Chat entries addressed to an employee apply only when Target_ID is this
                        ' user's Emp_ID, and an empty fetch is dropped.
                        If si.Target_ID = My_Settings.MeMe.Emp_ID Then
                            Dim s As String = Sync__Send(True, Sections.Active_Jobs, 20030, , {sLong(si.Data_Target)})
                            If Not String.IsNullOrEmpty(s) Then Chat.New_Message(s)
                        End If

                    Case Sync.Header_Types.Chat_User__Msg_RoomBased

                        ' Data_Target holds '*'-separated fields: the first is read as the room id
                        ' and the second as the sender id, so "42*17" means room 42 from sender
                        ' "17". A message from this user is skipped; otherwise the room's message
                        ' is fetched with header 20030.
                        If Chat.is_Room_Active(si.Target_ID) Then

                            Dim sVal As String = si.Data_Target
                            Dim room_id As Long = sLong(Cut(sVal, "*"))
                            Dim from_id As String = Cut(sVal, "*")
                            If My_Settings.MeMe.ID = from_id Then Return True
                            sVal = Sync__Send(True, Sections.Active_Jobs, 20030, , {room_id})
                            If Not String.IsNullOrEmpty(sVal) Then Chat.New_Message(sVal)

                        End If

                    Case Sync.Header_Types.Chat_Start__User

                        If si.Target_ID = My_Settings.MeMe.Emp_ID Then
                            Dim s As String = Sync__Send(True, Sections.Active_Jobs, 20010, , {sLong(si.Data_Target)})
                            If Not String.IsNullOrEmpty(s) Then Chat.Load__Room(s, sLong(si.Data_Target))
                        End If

                    ' These two headers are accepted and ignored; they return True without raising
                    ' New_Data.
                    Case Sync.Header_Types.Chat_Start__Center

                    Case Sync.Header_Types.Chat_Start__Location

                    Case Sync.Header_Types.Location_Update

                        ' Location and BB updates pass the reply, with the id from Target_ID,
                        ' straight to their managers.
                        Location.Locations.Update_Location(Sync__Send(True, Sections.Location_Settings, 5020, , {si.Target_ID}), si.Target_ID)

                    Case Sync.Header_Types.BB_Update

                        BB.Update_BB(Sync__Send(True, Sections.Location_Settings, 5034, , {si.Target_ID}), si.Target_ID)

                    Case Sync.Header_Types.Personnel_Status__Logon 'Status Changed Online/Dispatching/Driving
                        ' Logon and Update both fetch the person's status with header 105, sending
                        ' Data_Target as the string argument. Logoff marks the person offline
                        ' locally without a fetch.
                        Personnel.Mgr.Status__Update(Sync__Send(True, Sections.Personnel, 105, {si.Data_Target}))
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target))

                    Case Sync.Header_Types.Personnel_Status__Logoff 'Status Changed to Offline
                        Personnel.Mgr.Status__Update__Offline(si.Data_Target)
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target))

                    Case Sync.Header_Types.Personnel_Status__Update
                        Personnel.Mgr.Status__Update(Sync__Send(True, Sections.Personnel, 105, {si.Data_Target}))
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target))

                    Case Sync.Header_Types.Personnel_SkillGroup_Assigned

                        Dim rPer As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(si.Data_Target)
                        If Not IsNothing(rPer) Then
                            ' The sign of Target_ID chooses the action: 7 adds group 7, and -7
                            ' removes group 7. The skill-set case below uses the same rule.
                            If si.Target_ID > 0 Then
                                rPer.SkillSets__Assigned_Groups__Add(si.Target_ID)

                            Else

                                rPer.SkillSets__Assigned_Groups__Remove(-si.Target_ID)

                            End If
                        End If

                    Case Sync.Header_Types.Personnel_SkillSet_Update

                        Dim rPer As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(si.Data_Target)
                        If Not IsNothing(rPer) Then
                            If si.Target_ID > 0 Then
                                rPer.SkillSets__Assigned_Skills__Add(si.Target_ID)

                            Else

                                rPer.SkillSets__Assigned_Skills__Remove(-si.Target_ID)
                            End If
                        End If

                    Case Sync.Header_Types.Personnel_SkillGroup_Moded

                        ' The group is fetched by Target_ID, and an empty reply skips newGroup.
                        Dim sRaw As String = Sync__Send(True, Sections.Personnel, 60060, , {si.Target_ID})
                        If Not String.IsNullOrEmpty(sRaw) Then
                            Personnel.SkillSets.Mgr_Skill_Sets.newGroup(sRaw)
                        End If

                    Case Sync.Header_Types.Personnel_Delete

                        Personnel.Mgr.Per__Delete(si.Data_Target)
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target))

                    Case Sync.Header_Types.Personnel_Update

                        ' A positive Target_ID fetches the person by numeric id (header 111, long
                        ' array); otherwise Data_Target is sent as a string with header 110.
                        ' Either way, the tech menu is rebuilt on the call board's thread through
                        ' Invoke, and New_Data carries the person's Location in s1.
                        If si.Target_ID > 0 Then

                            Dim oPer As Personnel.Personnel__Detail = Personnel.Mgr.Per__Update(Sync__Send(True, Sections.Personnel, 111, , {si.Target_ID}))
                            Calls.Mgr.Call_Board.Invoke(New mod_Local.PassStringDelegate(AddressOf Calls.Mgr.Call_Board.menu__Direct_Tech_Setup), oPer.Location)
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, oPer.Location, ""))

                        Else
                            Dim oPer As Personnel.Personnel__Detail = Personnel.Mgr.Per__Update(Sync__Send(True, Sections.Personnel, 110, {si.Data_Target}))
                            Calls.Mgr.Call_Board.Invoke(New mod_Local.PassStringDelegate(AddressOf Calls.Mgr.Call_Board.menu__Direct_Tech_Setup), oPer.Location)


                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, oPer.Location, ""))


                        End If

                    Case Sync.Header_Types.Active_Call__New_Entry, Sync.Header_Types.Calls__zNew__New

                        ' An empty Target_UID means the call is identified by its numeric
                        ' Target_ID (header 252); otherwise it is identified by Guid (header 260).
                        ' An existing call is left alone, "X" means nothing to add, and an empty
                        ' reply returns False so the entry is retried.
                        If si.Target_UID = Guid.Empty Then
                            If Not Calls.Mgr.Call_Exists(si.Target_ID) Then
                                Dim s As String = Sync__Send(True, Sections.Active_Jobs, 252, , {si.Target_ID})
                                If s = "X" Then
                                    Return True
                                ElseIf String.IsNullOrEmpty(s) Then
                                    Return False
                                Else
                                    Audio.Play_Sound(Calls.Mgr.New__Entry(s).Task)
                                End If
                            End If

                        Else

                            If Not Calls.Mgr.Call_Exists(si.Target_UID) Then
                                Dim s As String = Sync__Send(True, Sections.Active_Jobs, 260, , , {si.Target_UID})
                                If s = "X" Then
                                    Return True
                                ElseIf String.IsNullOrEmpty(s) Then
                                    Return False
                                Else
                                    Audio.Play_Sound(Calls.Mgr.New__Entry(s).Task)
                                End If
                            End If
                        End If

                    Case Sync.Header_Types.Calls__zNew__Closed
                        Calls.Mgr.Remove__Entry(si.Target_UID)

                    ' Closed calls are removed by numeric id here; Calls__zNew__Closed above
                    ' removes them by Guid.
                    Case Sync.Header_Types.Calls__Closed
                        Calls.Mgr.Remove__Entry(si.Target_ID)

                    Case Sync.Header_Types.Active_Call__Close
                        Calls.Mgr.Remove__Entry(si.Target_ID)

                    Case Sync.Header_Types.Active_Call__New_Status__Accepted
                        Calls.Mgr.Update__Status(si.Target_UID, si.Data_Target, si.Target_ID, Pulsar_Call_Screen.Call_Status.Accepted, False, 0)

                    Case Sync.Header_Types.Active_Call__New_Status__Direct_Tech
                        ' Uses a four-argument Update__Status overload, with Data_Target first and
                        ' then Target_UID.
                        Calls.Mgr.Update__Status(si.Data_Target, si.Target_UID, Pulsar_Call_Screen.Call_Status.Dispatching, False)

                    Case Sync.Header_Types.Active_Call__Clear_Tech
                        Calls.Mgr.Update__Status(si.Target_UID, "", si.Target_ID, Pulsar_Call_Screen.Call_Status.Dispatched, False, 0)

                    Case Sync.Header_Types.Active_Call__Cancelled
                        ' Cancels by numeric id when Target_UID is empty, and by Guid otherwise.
                        If si.Target_UID = Guid.Empty Then
                            Calls.Mgr.Cancel_Call(si.Target_ID)
                        Else
                            Calls.Mgr.Cancel_Call(si.Target_UID)
                        End If

                    Case Sync.Header_Types.Cancelled_UnDo
                        Calls.Mgr.Update__Cancelled(si.Target_UID, False)

                    Case Sync.Header_Types.Calls__Call_Status_Updated
                        Calls.Mgr.Update_Call_Status(si.Target_UID, si.Data_Target)
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}, .l1 = si.Target_ID})

                    Case Sync.Header_Types.Calls__Updated
                        Dim s As String
                        ' Same identifier rule as for new calls: numeric id with header 251 when
                        ' Target_UID is empty, Guid with header 260 otherwise. The reply is passed
                        ' on even when empty.
                        If si.Target_UID = Guid.Empty Then
                            s = Sync__Send(True, Sections.Active_Jobs, 251, , {si.Target_ID})
                        Else
                            s = Sync__Send(True, Sections.Active_Jobs, 260, , , {si.Target_UID})
                        End If
                        Calls.Mgr.Update__Entry(s)

                    Case Sync.Header_Types.Active_Call__Changed
                        Calls.Mgr.Update__Entry(Sync__Send(True, Sections.Active_Jobs, 251, , {si.Target_ID}))

                    ' Data_Target holds the ETA as text and is parsed with sInt.
                    Case Sync.Header_Types.Calls__New_ETA
                        Calls.Mgr.Update__ETA(si.Target_UID, sInt(si.Data_Target))

                    Case Sync.Header_Types.Calls__New_ETA__From_Mobile
                        ' The ETA is the leading field of Data_Target, before a fixed separator,
                        ' parsed with sInt.
                        Dim sVal As String = si.Data_Target.ToString
                        Dim iETA As Integer = sInt(Cut(sVal, "Iu3a"))
                        Calls.Mgr.Update__ETA(si.Target_UID, iETA)

                    Case Sync.Header_Types.Active_Call__New_Status
                        Calls.Mgr.Update__Status(si.Target_UID, "", si.Target_ID, sInt(si.Data_Target), True, 0)
                    Case Sync.Header_Types.Active_Call__New_Status__Enroute
                        Calls.Mgr.Update__Status(si.Target_UID, si.Data_Target, si.Target_ID, Pulsar_Call_Screen.Call_Status.Enroute, False, 0)
                    Case Sync.Header_Types.Active_Call__New_Status__Approaching
                        Calls.Mgr.Update__Status(si.Target_UID, si.Data_Target, si.Target_ID, 25, False, 0)
                    Case Sync.Header_Types.Active_Call__New_Status__OnSite
                        Calls.Mgr.Update__Status(si.Target_UID, si.Data_Target, si.Target_ID, Pulsar_Call_Screen.Call_Status.On_Site, False, 0)

                    Case Sync.Header_Types.Calls__Transfer__New
                        ' Transfers apply only for the employee named in Target_ID. The call board
                        ' opens them through Invoke on its own thread.
                        If si.Target_ID = Emp_ID Then

                            Dim sCall As String = Sync__Send(True, Sections.Active_Jobs, 1001, , {sLong(si.Data_Target)})
                            Calls.Mgr.Call_Board.Invoke(New mod_Local.PassStringDelegate(AddressOf Calls.Mgr.Call_Board.Call_Transfer), sCall)
                        End If
                    Case Sync.Header_Types.Calls__Transfer__Live
                        If si.Target_ID = Emp_ID Then

                            Calls.Mgr.Call_Board.Invoke(New mod_Local.PassStringDelegate(AddressOf Calls.Mgr.Call_Board.Call_Open), si.Data_Target)

                        End If

                    Case Sync.Header_Types.Digital__Account_Updated

                        ' A Target_ID of 0 means the account was updated and is fetched again (s2
                        ' "0" in New_Data); any other value removes the account (s2 "1").
                        If si.Target_ID = 0 Then
                            Dim s As String = Sync__Send(True, Sections.Location_Settings, 6540, , , {si.Target_UID})
                            Digital.RSO.update_Digital_Account(s)
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, s, "0") With {.g = {si.Target_UID}})
                        Else
                            Digital.RSO.remove_Digital_Account(si.Target_UID)
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, "", "1") With {.g = {si.Target_UID}})
                        End If

                    Case Sync.Header_Types.Digital__New_Import_Job

                        If Not Digital.RSO.Popup_Enabled And Not Digital.RSO.GreenScreen_Enabled Then Return True
                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 6500, , , {si.Target_UID})
                        If Not String.IsNullOrEmpty(s) Then
                            RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, s, si.Location_ID) With {.g = {si.Target_UID}})

                        End If

                    Case Sync.Header_Types.Digital__Terminated

                        ' Only a server instance reacts to a terminated digital job.
                        If Core.is_Server Then
                            Digital.Swoop.Digital_Terminated(si.Target_UID)
                        End If

                    Case Sync.Header_Types.Digital__General_Message__Result__SELVATIA

                        Dim s As String = Sync__Send(True, Sections.Active_Jobs, 6700, , , {si.Target_UID})
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, s, "") With {.g = {si.Target_UID}, .l1 = si.Target_ID})

                    Case Sync.Header_Types.Accounting_Calls_Confirmed

                        ' The payroll window is updated only while
                        ' Core.Accounting_Payroll__Digital exists, and always through Invoke on
                        ' that window's thread.
                        If Not IsNothing(Core.Accounting_Payroll__Digital) Then
                            Core.Accounting_Payroll__Digital.Invoke(New frm_Digital_Accounting.Update_Totals_from_Sync_Del(AddressOf Core.Accounting_Payroll__Digital.Update_Totals_from_Sync), si.Data_Target, si.Location_ID, si.Target_ID)
                        End If

                    Case Sync.Header_Types.Master_Account___Auth_Adj_Updated

                        Dim s As String = Sync__Send(True, Sections.Location_Settings, 310, , {si.Location_ID})
                        ' "" means no change, and "-1" clears the adjustments.
                        If String.IsNullOrEmpty(s) Then
                            Return True
                        ElseIf s = "-1" Then
                            s = ""

                        End If

                        ' If the master account is not loaded, the exception goes to the Catch
                        ' below, which logs it; the entry still counts as handled.
                        Master_Account.MA_Mgr.Get_MA__By_MA_ID(si.Location_ID).Auth_Adjustments = s
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, s, "0", si.Location_ID, si.Target_ID) With {.g = {si.Target_UID}})

                    Case Sync.Header_Types.Techs__Heartbeat

                        ' Answered at most once every 20 minutes, however often the heartbeat
                        ' entry arrives, and without the timeout retry.
                        If Now > lastHeartbeat Then
                            Sync__Send(False, Sections.Active_Jobs, 7500, , , {Core.Device_ID})
                            lastHeartbeat = Now.AddMinutes(20)
                        End If

                    Case Sync.Header_Types.Boot_Off

                        ' Matched against this login's Per_ID. On a match, both workers are
                        ' flagged and the process ends at once.
                        If Per_ID = si.Data_Target Then
                            WCF_Engine.Shutdown()
                            End
                        End If

                    Case Else

                        ' Unknown headers are not dropped: they reach New_Data with Data_Target in
                        ' s1, the Guid in g and Target_ID in l1.
                        RaiseEvent New_Data(New New_Data__Details(si.Data_Header, si.Data_Target, "") With {.g = {si.Target_UID}, .l1 = si.Target_ID})

                End Select

            Catch ex As Exception
                ' The entry is re-serialized with Compile for the log. Only a failed
                ' Active_Call__New_Entry reports failure; for any other header the exception is
                ' logged and the entry counts as handled.
                Update_Log(ex.Message & vbNewLine & "/" & si.Compile, "Sync Process Data: " & si.Data_Header)
                Select Case si.Data_Header
                    Case Sync.Header_Types.Active_Call__New_Entry
                        Return False
                End Select
            End Try

            Return True

        End Function

        ''' <summary>
        ''' Builds a Personnel request for the family-1 path-A client type, with exactly two strings
        ''' and two longs, leaving LID and pKey unset. jBox and lBox below do the same for
        ''' Active_Jobs and Location_Settings.
        ''' </summary>
        Private Function pBox(ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As com.pulsar.full.Submit_Details


            Dim sDetail As New com.pulsar.full.Submit_Details
            sDetail.eCode = personnelCode
            sDetail.DID = Device_ID
            sDetail.s = {s1, s2}
            sDetail.l = {l1, l2}
            sDetail.header = header
            sDetail.EID = Emp_ID
            sDetail.PID = Per_ID
            sDetail.PUID = Per_UID

            Return sDetail

        End Function

        Private Function jBox(ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As com.pulsar.full.Submit_Details


            Dim sDetail As New com.pulsar.full.Submit_Details
            sDetail.eCode = activejobsCode
            sDetail.DID = Device_ID
            sDetail.s = {s1, s2}
            sDetail.l = {l1, l2}
            sDetail.header = header
            sDetail.EID = Emp_ID
            sDetail.PID = Per_ID
            sDetail.PUID = Per_UID

            Return sDetail

        End Function
        ''' <summary>
        ''' Array form of jBox: s, l and g are passed through as given, so Nothing stays Nothing.
        ''' </summary>
        Private Function jBox(ByVal header As Integer, ByVal s() As String, ByVal l() As Long, ByVal g() As Guid) As com.pulsar.full.Submit_Details



            Return New com.pulsar.full.Submit_Details With {.eCode = activejobsCode,
                                                            .DID = Device_ID,
                                                            .s = s,
                                                            .l = l,
                                                            .g = g,
                                                            .header = header,
                                                            .EID = Emp_ID,
                                                            .PID = Per_ID,
                                                            .PUID = Per_UID
                                                            }

        End Function
        Private Function lBox(ByVal header As Integer, ByVal l1 As Long, ByVal l2 As Long, ByVal s1 As String, ByVal s2 As String) As com.pulsar.full.Submit_Details


            Dim sDetail As New com.pulsar.full.Submit_Details
            sDetail.eCode = locsettingsCode
            sDetail.DID = Device_ID
            sDetail.s = {s1, s2}
            sDetail.l = {l1, l2}
            sDetail.header = header
            sDetail.EID = Emp_ID
            sDetail.PID = Per_ID
            sDetail.PUID = Per_UID

            Return sDetail

        End Function
        Private Sub Syncer__Thread_New_Data(ByVal e As New_Data__Details) Handles Me.New_Data

        End Sub

    End Class
    ''' <summary>
    ''' Request worker. Callers enqueue Request_Details through Send_Data, and a background loop
    ''' sends them in order, tries each up to four times and raises Response with Results filled.
    ''' Send_Data_Direct instead sends on the caller's thread and returns the text. Login and
    ''' Connect each run on their own short-lived thread and report through their events; a
    ''' successful login also configures the shared Syncer.
    ''' </summary>
    Public Class Requester__Thread
        Const FILE_TAG As String = "Requester"
        ''' <summary>
        ''' Raised on the worker thread once per queued request: on success, and also, with Results
        ''' set to "", after four failed attempts. It is not raised for blocked sections or for
        ''' Send_Data_Direct.
        ''' </summary>
        Public Event Response(ByVal r As Request_Details)
        Public Event Connected(ByVal update As Integer)
        Public Event Disconnected()
        ''' <summary>
        ''' r is 1 for success and 0 for failure, with e holding the reason.
        ''' </summary>
        Public Event Login_Result(ByVal r As Integer, ByVal e As String)
        ''' <summary>
        ''' Raised when family 1 could not be reached and the backup service accepted, after
        ''' Connection_Active has moved to 2.
        ''' </summary>
        Public Event Forced_To_Backup()


        Private Is_Server As Boolean = False
        Private pKey As String = ""
        Public Device_ID As Long = 0
        ''' <summary>
        ''' Read from settings at construction and sent as the first argument of Login__Secure and
        ''' LogOff.
        ''' </summary>
        Private lCode As String = My.Settings.Login_Code
        ''' <summary>
        ''' Per-section access codes from the login reply. An empty code blocks its section once
        ''' Logged_In is True; before login they are all "", which does not block.
        ''' </summary>
        Private locsettingsCode As String = ""
        Private activejobsCode As String = ""
        Private accountingCode As String = ""
        Private personnelCode As String = ""
        Private reportingCode As String = ""
        Private advanceCode As String = ""
        ''' <summary>
        ''' Taken from settings rather than from the login reply.
        ''' </summary>
        Private rserverCode As String = My.Settings.RServer_Code
        Private My_Token As Security.Token = Nothing
        Private syCode As String = ""
        Private Kill_It As Boolean = False

        ''' <summary>
        ''' The legacy client used for low header numbers; it is rebuilt on every Connect.
        ''' </summary>
        Private Connection As com.pulsar.primary.clientIClient = Nothing
        Private Connection_Cloud_1 As com.pulsar.full.clientIClient = Nothing
        Private Connection_Cloud_1b As com.pulsar.fullb.clientIClient = Nothing
        Private Connection_Cloud_1c As com.pulsar.fullc.clientIClient = Nothing
        Private Connection_Cloud_2 As com.calvoza.full.clientIClient = Nothing
        Private Connection_RServer As com.pulsar.reporting.Service1Client = Nothing

        ''' <summary>
        ''' 1 or 2 selects the service family. Within family 1, Connection_Path 1, 2 or 3 selects
        ''' Connection_Cloud_1, 1b or 1c, and 0 after Connection_1__Attempt means no family-1 client
        ''' answered.
        ''' </summary>
        Private Connection_Active As Integer = 1
        Private Connection_Path As Integer = 1
        ''' <summary>
        ''' Send_Data and the three helpers below lock on this queue itself; only the worker thread
        ''' removes items.
        ''' </summary>
        Private Request_List As New Queue(Of Request_Details)
        ''' <summary>
        ''' Holds requests given up after four failures, with Results set to "".
        ''' </summary>
        Private Failed_List As New Queue(Of Request_Details)
        Private Logged_In As Boolean
        Private Is_Connected As Boolean
        Private Error_Count As Integer = 0
        Private Per_ID As String
        Private Emp_ID As Long
        Private MA_ID As Long
        Private Per_UID As Guid
        Private Syncer_Started As Boolean = False

        ''' <summary>
        ''' Carries the Login arguments to Login_Attempt's thread as one object.
        ''' </summary>
        Private Class Login_Info

            Public cUser As String
            Public cPW As String
            Public PWCase As String
            Public Save_PW As Boolean
            Public Saved_Packet As String

        End Class

        Friend Function Active_Connection() As Integer

            Return Connection_Active

        End Function
        ''' <summary>
        ''' Reconnects to the given family on a new thread and returns before the attempt finishes.
        ''' </summary>
        Friend Sub Switch_Connections(ByVal iC As Integer)

            Connect(iC)

        End Sub
        ''' <summary>
        ''' Reports which identity fields and access codes are present, without printing the codes
        ''' themselves.
        ''' </summary>
        Friend Function Run_Report() As String

            Dim sReturn As String = ""

            sReturn &= "Logged In," & Logged_In & vbNewLine
            sReturn &= "Connected," & Is_Connected & vbNewLine
            sReturn &= "Per ID Provided," & (Not String.IsNullOrEmpty(Per_ID)) & vbNewLine
            sReturn &= "Emp ID Provided," & (Not String.IsNullOrEmpty(Emp_ID)) & vbNewLine
            sReturn &= "Access Settings," & (Not String.IsNullOrEmpty(locsettingsCode)) & vbNewLine
            sReturn &= "Access Jobs," & (Not String.IsNullOrEmpty(activejobsCode)) & vbNewLine
            sReturn &= "Access Accounting," & (Not String.IsNullOrEmpty(accountingCode)) & vbNewLine
            sReturn &= "Access Personnel," & (Not String.IsNullOrEmpty(personnelCode)) & vbNewLine
            sReturn &= "Access Reporting," & (Not String.IsNullOrEmpty(reportingCode)) & vbNewLine
            sReturn &= "Access Advanced," & (Not String.IsNullOrEmpty(advanceCode)) & vbNewLine
            sReturn &= "Access RServer," & (Not String.IsNullOrEmpty(rserverCode)) & vbNewLine
            sReturn &= "Sync Access," & (Not String.IsNullOrEmpty(syCode)) & vbNewLine
            sReturn &= "Shutdown Command Active," & Kill_It & vbNewLine
            sReturn &= "DID," & Device_ID.ToString & vbNewLine

            Return sReturn

        End Function
        ''' <summary>
        ''' Enqueues under the queue lock. The worker picks the request up within about 500 ms and
        ''' processes the queue in order.
        ''' </summary>
        Friend Sub Send_Data(ByVal r As Request_Details)

            SyncLock Request_List

                Request_List.Enqueue(r)

            End SyncLock
        End Sub
        ''' <summary>
        ''' Runs on the caller's thread. For family 1 it uses the client chosen by Connection_Path
        ''' and does nothing when the path is 0.
        ''' </summary>
        Friend Sub Logoff()

            If Connection_Active = 1 Then

                If Connection_Path = 1 Then

                    Connection_Cloud_1.LogOff(lCode, Emp_ID, Device_ID, MA_ID)

                ElseIf Connection_Path = 2 Then
                    Connection_Cloud_1b.LogOff(lCode, Emp_ID, Device_ID, MA_ID)
                ElseIf Connection_Path = 3 Then
                    Connection_Cloud_1c.LogOff(lCode, Emp_ID, Device_ID, MA_ID)

                End If

            ElseIf Connection_Active = 2 Then

                'SYNC-IN UI
                Connection_Cloud_2.LogOff(lCode, Emp_ID, Device_ID, MA_ID)

            End If

        End Sub
        ''' <summary>
        ''' Synchronous send that bypasses the queue and raises no Response. The Finally restores
        ''' the caller's context even if the send throws.
        ''' </summary>
        Friend Function Send_Data_Direct(ByRef r As Request_Details) As String

            ' Under Mono a reply can come back through the calling window's context, which waits here for it: the request is made without it.
            Dim ctx As SynchronizationContext = SynchronizationContext.Current
            SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                Return Send_This__Return_Result(r)
            Finally
                SynchronizationContext.SetSynchronizationContext(ctx)
            End Try

        End Function
        ''' <summary>
        ''' Returns immediately. The attempt runs on its own thread, and the outcome arrives through
        ''' Login_Result.
        ''' </summary>
        Friend Sub Login(ByVal User As String,
                         ByVal PW As String,
                         ByVal PW2 As String,
                         ByVal Save_User_PW As Boolean,
                         ByVal Save_Packet As String)

            Dim l As New Login_Info
            l.cUser = User
            l.cPW = PW
            l.PWCase = PW2
            l.Save_PW = Save_User_PW
            l.Saved_Packet = Save_Packet

            Dim Login_Thread As New Thread(AddressOf Login_Attempt)
            Login_Thread.Start(l)

        End Sub
        ''' <summary>
        ''' Starts the queue worker; Login and Connect start their own threads separately.
        ''' </summary>
        Friend Sub Start()

            Loggingx.Logger.Record("Starting WCF", "Start", FILE_TAG, True, "")
            Dim wcf_Connection As New Thread(AddressOf Thread)
            wcf_Connection.Start()

        End Sub
        ''' <summary>
        ''' Each helper locks around a single queue access. A Peek followed by a Dequeue in the
        ''' worker always refers to the same request, because enqueuers only add at the tail and
        ''' nothing else removes.
        ''' </summary>
        Private Function Request_Count() As Integer
            SyncLock Request_List
                Return Request_List.Count
            End SyncLock
        End Function
        Private Function Request_Peek() As Request_Details
            SyncLock Request_List
                Return Request_List.Peek
            End SyncLock
        End Function
        Private Function Request_Dequeue() As Request_Details
            SyncLock Request_List
                Return Request_List.Dequeue
            End SyncLock
        End Function
        ''' <summary>
        ''' Every 500 ms, if requests are waiting, sends them one after another from the head. A
        ''' success dequeues the request and resets the failure count; a failure keeps it at the
        ''' head and retries at once. On the fourth consecutive failure (iFail goes 1, 2, 3, 4 and
        ''' exceeds 3), the request moves to Failed_List with Results "" and Response is raised, so
        ''' listeners still get an answer.
        ''' </summary>
        Friend Sub Thread()

            Do Until Kill_It
                System.Threading.Thread.Sleep(500)
                ' Kill_It is checked only in the outer loop, so after a Shutdown the worker
                ' finishes the current queue before stopping.
                If Request_Count() = 0 Then Continue Do
                Dim iFail As Integer = 0
                Do Until Request_Count() = 0

                    If Send_This(Request_Peek()) Then

                        Request_Dequeue()
                        iFail = 0

                    Else

                        iFail += 1
                        If iFail > 3 Then

                            Update_Log("Failed send: " & Request_Peek().header, "Main Thread")
                            Dim r As Request_Details = Request_Dequeue()

                            r.Results = ""

                            Failed_List.Enqueue(r)

                            iFail = 0

                            Try
                                ' The handler runs on this worker thread; an exception in it is
                                ' logged and does not stop the queue.
                                RaiseEvent Response(r)

                            Catch ex As Exception
                                Update_Log("Failed Response error: " & r.header.ToString, "Main Thread")

                            End Try


                        End If


                    End If

                Loop

            Loop

            Try

                ' Closes the legacy client after the loop ends; any failure, including an unset
                ' client, is ignored.
                Connection.Close()

            Catch ex As Exception

            End Try

            Update_Log("Offline", "Main Thread")

        End Sub
        Private Sub Update_Log(ByVal msg As String, ByVal section As String)
            Try
                Loggingx.Logger.Record(msg, section, FILE_TAG, True, "")

            Catch ex As Exception

            End Try

        End Sub
        ''' <summary>
        ''' Routes by Section to that service's Send_This__ method, with result raising and the
        ''' timeout retry on. A Nothing request counts as sent. A Section value not listed leaves
        ''' the default False, so the worker retries it and finally moves it to Failed_List.
        ''' </summary>
        Private Function Send_This(ByVal r As Request_Details) As Boolean

            Try

                If IsNothing(r) Then Return True

                Select Case r.Section

                    Case Sections.Reporting : Return Send_This__Reporting(r, True, True)
                    Case Sections.Personnel : Return Send_This__Personnel(r, True, True)
                    Case Sections.Accounting : Return Send_This__Accounting(r, True, True)
                    Case Sections.Active_Jobs : Return Send_This__Active(r, True, True)
                    Case Sections.Location_Settings : Return Send_This__Settings(r, True, True)
                    Case Sections.Advanced : Return Send_This__Advanced(r, True, True)
                    Case Sections.RServer : Return Send_This__RServer(r, True, True)

                End Select

            Catch ex As Exception

                Update_Log(ex.Message, "Send_This: " & r.header)
                Return False

            End Try

        End Function
        ''' <summary>
        ''' Personnel headers below 100 go to the legacy client with two longs and two strings. All
        ''' others go to the cloud client chosen by Connection_Active and Connection_Path, with the
        ''' full arrays, the location id and pKey. A Login_Failed reply returns False, so the queue
        ''' retries it.
        ''' </summary>
        Private Function Send_This__Personnel(ByRef r As Request_Details,
                                              ByVal Raise_Result As Boolean,
                                              ByVal try_Again As Boolean) As Boolean

            Try

                ' Once logged in, a missing personnel code drops the request as handled: True is
                ' returned and no Response is raised. The same check opens each Send_This__ method
                ' below.
                If String.IsNullOrEmpty(personnelCode) And Logged_In Then
                    Update_Log("Access Blocked - Personnel: " & r.header, "Send_This")
                    Return True

                End If

                If r.header < 100 Then

                    Dim oResult As com.pulsar.primary.Result_Details = Connection.Personnel(personnelCode, r.header, r.l1, r.l2, r.s1, r.s2)
                    If oResult.Login_Failed Then Return False
                    r.Results = oResult.Result

                ElseIf Connection_Active = 1 Then

                    If Connection_Path = 1 Then

                        Dim sDetail As New com.pulsar.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = personnelCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey
                        sDetail.eCode = personnelCode

                        ' Cloud paths need My_Token from a successful login. Before that, reading
                        ' its ID throws, and the general Catch turns this into False.
                        Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Personnel_T(My_Token.ID, sDetail)

                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    ElseIf Connection_Path = 2 Then

                        Dim sDetail As New com.pulsar.fullb.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = personnelCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey
                        sDetail.eCode = personnelCode

                        Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Personnel_T(My_Token.ID, sDetail)

                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    ElseIf Connection_Path = 3 Then

                        Dim sDetail As New com.pulsar.fullc.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = personnelCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey
                        sDetail.eCode = personnelCode

                        Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Personnel_T(My_Token.ID, sDetail)

                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If

                ElseIf Connection_Active = 2 Then

                    Dim sDetail As New com.calvoza.full.Submit_Details
                    sDetail.DID = Device_ID
                    sDetail.s = r.s
                    sDetail.l = r.l
                    sDetail.g = r.g
                    sDetail.header = r.header
                    sDetail.EID = Emp_ID
                    sDetail.PID = Per_ID
                    sDetail.LID = r.Loc_ID
                    sDetail.eCode = personnelCode
                    sDetail.PUID = Per_UID
                    sDetail.pKey = pKey
                    sDetail.eCode = personnelCode

                    Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Personnel_T(My_Token.ID, sDetail)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result

                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Response: " & r.header)
                    End Try
                End If

                Return True

            Catch ex As TimeoutException

                ' One failover per request: Flip_Connection_Path picks the other family-1 client,
                ' and the call is repeated with try_Again False, returning the retry's result.
                ' When no flip is possible, control falls out of the Catch and the function yields
                ' False.
                Update_Log(ex.Message, "(TO)Send_This__Personnel: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Personnel(r, Raise_Result, False)

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Personnel: " & r.header)
                Return False

            End Try

        End Function
        ''' <summary>
        ''' Accounting headers above 100 use the cloud clients, and 100 and below use the legacy
        ''' client. For example, header 100 goes to the legacy Accounting call and header 101 goes
        ''' to Accounting_T.
        ''' </summary>
        Private Function Send_This__Accounting(ByRef r As Request_Details,
                                               ByVal Raise_Result As Boolean,
                                               ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(accountingCode) And Logged_In Then
                    Update_Log("Access Blocked - Accounting: " & r.header, "Send_This")
                    Return True

                End If

                If r.header > 100 Then

                    If Connection_Active = 1 Then

                        If Connection_Path = 1 Then

                            Dim sDetail As New com.pulsar.full.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = accountingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Accounting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 2 Then

                            Dim sDetail As New com.pulsar.fullb.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = accountingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Accounting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 3 Then

                            Dim sDetail As New com.pulsar.fullc.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = accountingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Accounting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        End If

                    ElseIf Connection_Active = 2 Then

                        'SYNC-IN UI
                        Dim sDetail As New com.calvoza.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = accountingCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Accounting_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If

                Else

                    ' The legacy call receives only the first two longs and strings, through l1,
                    ' l2, s1 and s2; g, Loc_ID and pKey are not sent.
                    Dim oResult As com.pulsar.primary.Result_Details = Connection.Accounting(accountingCode, r.header, r.l1, r.l2, r.s1, r.s2)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result

                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__Accounting:Response: " & r.header)
                    End Try
                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__Accounting: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Accounting(r, Raise_Result, False)

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Accounting: " & r.header)
                Return False

            End Try
        End Function
        ''' <summary>
        ''' Only family 1 can flip. Path 1 moves to 2 if Connection_Cloud_1b exists, and path 2 or 3
        ''' moves to 1 if Connection_Cloud_1 exists. It returns False when the target client is
        ''' Nothing, and any change persists for all later requests.
        ''' </summary>
        Private Function Flip_Connection_Path() As Boolean

            If Connection_Active = 1 Then

                If Connection_Path = 1 Then

                    If IsNothing(Connection_Cloud_1b) Then Return False

                    Connection_Path = 2
                    Update_Log("Flipped to Path 2", "Flip_Connection_Path")
                    Return True

                Else

                    If IsNothing(Connection_Cloud_1) Then Return False

                    Connection_Path = 1 'Flop
                    Update_Log("Flipped to Path 1", "Flip_Connection_Path")
                    Return True

                End If
            Else

                Return False

            End If

        End Function
        ''' <summary>
        ''' Active_Jobs uses the cloud clients only for headers above 110; 110 and below go to the
        ''' legacy Active_Jobs call.
        ''' </summary>
        Private Function Send_This__Active(ByRef r As Request_Details,
                                           ByVal Raise_Result As Boolean,
                                           ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(activejobsCode) And Logged_In Then
                    Update_Log("Access Blocked - Active_Jobs: " & r.header, "Send_This__Active")
                    Return True

                End If

                If r.header > 110 Then

                    If Connection_Active = 1 Then

                        If Connection_Path = 1 Then

                            Dim sDetail As New com.pulsar.full.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = activejobsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Active_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 2 Then

                            Dim sDetail As New com.pulsar.fullb.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = activejobsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Active_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 3 Then

                            Dim sDetail As New com.pulsar.fullc.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = activejobsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Active_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        End If

                    ElseIf Connection_Active = 2 Then

                        'SYNC-IN UI

                        Dim sDetail As New com.calvoza.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = activejobsCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Active_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If

                Else

                    Dim oResult As com.pulsar.primary.Result_Details = Connection.Active_Jobs(activejobsCode, r.header, r.l1, r.l2, r.s1, r.s2)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result

                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__Active:Response: " & r.header)
                    End Try

                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__Active: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Active(r, Raise_Result, False)
                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Active: " & r.header)
                Return False

            End Try

        End Function
        ''' <summary>
        ''' Reporting's cut-off differs: header 99 goes to the legacy client, and 100 and above go
        ''' to Reporting_T.
        ''' </summary>
        Private Function Send_This__Reporting(ByRef r As Request_Details,
                                              ByVal Raise_Result As Boolean,
                                              ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(reportingCode) And Logged_In Then
                    Update_Log("Access Blocked - Reporting: " & r.header, "Send_This__Reporting")
                    Return True

                End If

                If r.header > 99 Then

                    If Connection_Active = 1 Then

                        If Connection_Path = 1 Then

                            Dim sDetail As New com.pulsar.full.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = reportingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Reporting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 2 Then

                            Dim sDetail As New com.pulsar.fullb.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = reportingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Reporting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 3 Then

                            Dim sDetail As New com.pulsar.fullc.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = reportingCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Reporting_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        End If

                    ElseIf Connection_Active = 2 Then

                        'SYNC-IN UI
                        Dim sDetail As New com.calvoza.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = reportingCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Reporting_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If
                Else

                    Dim oResult As com.pulsar.primary.Result_Details = Connection.Reporting(reportingCode, r.header, r.l1, r.l2, r.s1, r.s2)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result

                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__Reporting:Response: " & r.header)
                    End Try

                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__Reporting: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Reporting(r, Raise_Result, False)

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Reporting: " & r.header)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Advanced has no legacy route: every header goes to the cloud client selected by
        ''' Connection_Active and Connection_Path.
        ''' </summary>
        Private Function Send_This__Advanced(ByRef r As Request_Details,
                                             ByVal Raise_Result As Boolean,
                                             ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(advanceCode) And Logged_In Then
                    Update_Log("Access Blocked - Advanced: " & r.header, "Send_This")
                    Return True

                End If

                If Connection_Active = 1 Then

                    If Connection_Path = 1 Then

                        Dim sDetail As New com.pulsar.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = advanceCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Advanced_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    ElseIf Connection_Path = 2 Then

                        Dim sDetail As New com.pulsar.fullb.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = advanceCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Advanced_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    ElseIf Connection_Path = 3 Then

                        Dim sDetail As New com.pulsar.fullc.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = advanceCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Advanced_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If

                ElseIf Connection_Active = 2 Then

                    'SYNC-IN UI
                    Dim sDetail As New com.calvoza.full.Submit_Details
                    sDetail.DID = Device_ID
                    sDetail.s = r.s
                    sDetail.l = r.l
                    sDetail.g = r.g
                    sDetail.header = r.header
                    sDetail.EID = Emp_ID
                    sDetail.PID = Per_ID
                    sDetail.LID = r.Loc_ID
                    sDetail.eCode = advanceCode
                    sDetail.PUID = Per_UID
                    sDetail.pKey = pKey

                    Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Advanced_T(My_Token.ID, sDetail)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result

                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__Advanced:Response: " & r.header)
                    End Try

                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__Advanced: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Advanced(r, Raise_Result, False)

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Advanced: " & r.header)
                Return False

            End Try

        End Function
        ''' <summary>
        ''' RServer requests always go to Connection_RServer, whatever the family or path. A timeout
        ''' is retried once on that same client, without a flip.
        ''' </summary>
        Private Function Send_This__RServer(ByRef r As Request_Details, ByVal Raise_Result As Boolean, ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(rserverCode) And Logged_In Then
                    Update_Log("Access Blocked - RServer: " & r.header, "Send_This")
                    Return True

                End If

                Dim sDetail As New com.pulsar.reporting.Submit_Details
                sDetail.DID = Device_ID
                sDetail.s = r.s
                sDetail.l = r.l
                sDetail.g = r.g
                sDetail.header = r.header
                sDetail.EID = Emp_ID
                sDetail.PID = Per_ID
                sDetail.LID = r.Loc_ID
                sDetail.eCode = rserverCode
                sDetail.PUID = Per_UID
                sDetail.pKey = pKey

                Dim oResult As com.pulsar.reporting.Result_Details = Connection_RServer.Send_Data(Guid.Empty, sDetail)
                If oResult.Login_Failed Then
                    Return False
                End If
                r.Results = oResult.Result

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__RServer:Response: " & r.header)
                    End Try
                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__RServer: " & r.header)
                If try_Again Then Return Send_This__RServer(r, Raise_Result, False)

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__RServer: " & r.header)
                Return False

            End Try

        End Function
        ''' <summary>
        ''' Location_Settings uses the cloud clients above header 100 and the legacy client for 100
        ''' and below.
        ''' </summary>
        Private Function Send_This__Settings(ByRef r As Request_Details, ByVal Raise_Result As Boolean, ByVal try_Again As Boolean) As Boolean

            Try

                If String.IsNullOrEmpty(locsettingsCode) And Logged_In Then
                    Update_Log("Access Blocked - Location_Settings: " & r.header, "Send_This")
                    Return True

                End If
                If r.header > 100 Then
                    If Connection_Active = 1 Then

                        If Connection_Path = 1 Then


                            Dim sDetail As New com.pulsar.full.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = locsettingsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.full.Result_Details = Connection_Cloud_1.Settings_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 2 Then


                            Dim sDetail As New com.pulsar.fullb.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = locsettingsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullb.Result_Details = Connection_Cloud_1b.Settings_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        ElseIf Connection_Path = 3 Then


                            Dim sDetail As New com.pulsar.fullc.Submit_Details
                            sDetail.DID = Device_ID
                            sDetail.s = r.s
                            sDetail.l = r.l
                            sDetail.g = r.g
                            sDetail.header = r.header
                            sDetail.EID = Emp_ID
                            sDetail.PID = Per_ID
                            sDetail.LID = r.Loc_ID
                            sDetail.eCode = locsettingsCode
                            sDetail.PUID = Per_UID
                            sDetail.pKey = pKey

                            Dim oResult As com.pulsar.fullc.Result_Details = Connection_Cloud_1c.Settings_T(My_Token.ID, sDetail)
                            If oResult.Login_Failed Then
                                Return False
                            End If
                            r.Results = oResult.Result

                        End If

                    ElseIf Connection_Active = 2 Then

                        'SYNC-IN UI
                        Dim sDetail As New com.calvoza.full.Submit_Details
                        sDetail.DID = Device_ID
                        sDetail.s = r.s
                        sDetail.l = r.l
                        sDetail.g = r.g
                        sDetail.header = r.header
                        sDetail.EID = Emp_ID
                        sDetail.PID = Per_ID
                        sDetail.LID = r.Loc_ID
                        sDetail.eCode = locsettingsCode
                        sDetail.PUID = Per_UID
                        sDetail.pKey = pKey

                        Dim oResult As com.calvoza.full.Result_Details = Connection_Cloud_2.Settings_T(My_Token.ID, sDetail)
                        If oResult.Login_Failed Then
                            Return False
                        End If
                        r.Results = oResult.Result

                    End If
                Else
                    Dim oResult As New com.pulsar.primary.Result_Details
                    oResult = Connection.Location_Settings(locsettingsCode, r.header, r.l1, r.l2, r.s1, r.s2)
                    If oResult.Login_Failed Then
                        Return False
                    End If
                    r.Results = oResult.Result


                End If

                If Raise_Result Then
                    Try
                        RaiseEvent Response(r)
                    Catch ex As Exception
                        Update_Log(ex.Message, "Send_This__Settings:Response: " & r.header)
                    End Try
                End If

                Return True

            Catch ex As TimeoutException

                Update_Log(ex.Message, "(TO)Send_This__Settings: " & r.header)
                If try_Again Then
                    If Flip_Connection_Path() Then Return Send_This__Settings(r, Raise_Result, False)

                End If

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Settings: " & r.header)
                Return False
            End Try


        End Function
        ''' <summary>
        ''' Synchronous form used by Send_Data_Direct: no Response event, no queue retries and at
        ''' most one timeout failover. Only five sections are routed; Advanced, RServer and anything
        ''' else return "". The send's own Boolean is ignored, so a failure returns whatever Results
        ''' already held.
        ''' </summary>
        Private Function Send_This__Return_Result(ByRef r As Request_Details) As String

            Try
                Select Case r.Section

                    Case Sections.Reporting : Send_This__Reporting(r, False, True)
                    Case Sections.Personnel : Send_This__Personnel(r, False, True)
                    Case Sections.Accounting : Send_This__Accounting(r, False, True)
                    Case Sections.Active_Jobs : Send_This__Active(r, False, True)
                    Case Sections.Location_Settings : Send_This__Settings(r, False, True)

                    Case Else
                        Return ""


                End Select

                Return r.Results

            Catch ex As Exception
                Update_Log(ex.Message, "Send_This__Return_Result: " & r.header)
                Return ""

            End Try

        End Function
        ''' <summary>
        ''' Four random bytes are read as an unsigned 32-bit number and reduced modulo one million,
        ''' giving 0 to 999999; for example, 4294967295 gives 967295. Login_Attempt puts one such
        ''' value at the start of the request and another near the end.
        ''' </summary>
        Private Shared Function Random_Pad() As Long

            Dim bytes(3) As Byte
            Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
                rng.GetBytes(bytes)
            End Using

            Return BitConverter.ToUInt32(bytes, 0) Mod 1000000

        End Function
        ''' <summary>
        ''' Joins the app code, credentials, device, version, machine name and memory, saved-login
        ''' packet and build hash with a fixed separator. The string is encrypted with cls_TripleDes
        ''' and sent through Login__Secure on the active client. The decrypted reply either starts
        ''' with "-1*" for rejected credentials or carries the session fields read below; success
        ''' stores them, configures Syncer and raises Login_Result(1).
        ''' </summary>
        Private Sub Login_Attempt(ByVal logininfo As Login_Info)
            Try

                ' Logged_In stays False on every failure path below; only the final identity check
                ' sets it True.
                Logged_In = False
                Dim Login_Response As Byte() = New Byte() {0}

                Device_ID = My.Settings.Device_ID
                Dim TripleDES As New cls_TripleDes(My.Settings.TripleDES_Key) 'Create new instance of TripleDEC class With KEY.
                Dim vRequest As String = ""

                ' Every field, including the last, is followed by the same separator, so the
                ' string always ends with one.
                vRequest += CStr(Random_Pad()) + "aTq[s"

                vRequest += My.Settings.Login_App_Code + "aTq[s"
                vRequest += logininfo.cUser + "aTq[s"
                vRequest += logininfo.cPW + "aTq[s"
                vRequest += CStr(Device_ID) + "aTq[s"
                vRequest += Versioning.Current_Version & Versioning.Current_Version_Varient + "aTq[s"
                vRequest += "1aTq[s"
                If logininfo.Save_PW Then
                    vRequest += "1aTq[s"
                Else
                    vRequest += "0aTq[s"
                End If
                vRequest += logininfo.PWCase + "aTq[s"
                vRequest += My.Computer.Name + "aTq[s"
                vRequest += My.Computer.Info.TotalPhysicalMemory.ToString + "aTq[s"
                vRequest += CStr(Random_Pad()) + "aTq[s"
                vRequest += logininfo.Saved_Packet + "aTq[s"
                vRequest += Versioning.MyHash + "aTq[s"
                vRequest += Versioning.Loaded_Target.ToString + "aTq[s"

                ' Encrypted as UTF-8 bytes with the key from My.Settings; the same instance
                ' decrypts the reply below.
                Dim bRequest() As Byte = TripleDES.Encrypt(System.Text.Encoding.UTF8.GetBytes(vRequest))


                ' With family 1 and Connection_Path 0, no call is made, and Login_Response keeps
                ' its initial one-byte value, which then goes to Decrypt.
                If Connection_Active = 1 Then

                    If Connection_Path = 1 Then

                        Login_Response = Connection_Cloud_1.Login__Secure(lCode, bRequest)

                    ElseIf Connection_Path = 2 Then

                        Login_Response = Connection_Cloud_1b.Login__Secure(lCode, bRequest)

                    ElseIf Connection_Path = 3 Then

                        Login_Response = Connection_Cloud_1c.Login__Secure(lCode, bRequest)

                    End If

                ElseIf Connection_Active = 2 Then

                    Login_Response = Connection_Cloud_2.Login__Secure(lCode, bRequest)

                End If

                ' A Nothing reply is reported as a connection failure. Decryption errors fall to
                ' the outer Catch and are reported with the exception message.
                If IsNothing(Login_Response) Then
                    Update_Log("Login Failed: Connection Failed", "Login")
                    RaiseEvent Login_Result(0, "Connection Failed")
                    Exit Sub
                Else
                    vRequest = System.Text.Encoding.UTF8.GetString(TripleDES.Decrypt(Login_Response))
                End If

                If String.IsNullOrEmpty(vRequest) Then
                    Update_Log("Login Failed: No Data on Return", "Login")
                    RaiseEvent Login_Result(0, "No Data on Return")
                    Exit Sub

                End If
                ' Requires at least three characters before the prefix test, because Substring(0,
                ' 3) throws on a shorter string.
                If vRequest.Length < 3 Then
                    Update_Log("Login Failed: Data Invalid", "Login")
                    RaiseEvent Login_Result(0, "Data Invalid")
                    Exit Sub

                End If

                If vRequest.Substring(0, 3) = "-1*" Then

                    Update_Log("Login Failed: -1", "Login")
                    RaiseEvent Login_Result(0, "Invalid Username and/or PW")
                    Exit Sub
                End If

                ' The reply's fields are read in a fixed order, each Cut taking the next one, so
                ' inserting or removing a Cut shifts every later field.
                syCode = Cut(vRequest, "Gd7$V")
                accountingCode = Cut(vRequest, "Gd7$V")
                activejobsCode = Cut(vRequest, "Gd7$V")
                locsettingsCode = Cut(vRequest, "Gd7$V")
                personnelCode = Cut(vRequest, "Gd7$V")
                reportingCode = Cut(vRequest, "Gd7$V")
                Dim sReturn As String = Cut(vRequest, "Gd7$V")
                pKey = Cut(vRequest, "Gd7$V")
                ' The reply's device id replaces the one sent, and it is saved to settings only
                ' when it differs.
                Device_ID = sLong(Cut(vRequest, "Gd7$V"))
                My_Settings.DeCompile(Cut(vRequest, "Gd7$V"))
                If My.Settings.Device_ID <> Device_ID Then
                    My.Settings.Device_ID = Device_ID
                    My.Settings.Save()

                End If
                advanceCode = Cut(vRequest, "Gd7$V")
                Dim sLegal As String = Cut(vRequest, "Gd7$V")
                Dim sAdmin As String = Cut(vRequest, "Gd7$V")

                Mapping.Map_Manager.GPS_Code = Cut(vRequest, "Gd7$V")

                SMS.SMS_Manager.TCode = Cut(vRequest, "Gd7$V")
                Call_Center.Lookup.Setup(SMS.SMS_Manager.TCode)

                Image_Storage.ICode = Cut(vRequest, "Gd7$V")

                ' A non-empty field is JSON for Security.Token. An empty field gives a new Token
                ' with Guid.Empty as ID and Expire_On set to now.
                Dim _My_Token As String = Cut(vRequest, "Gd7$V")
                If Not String.IsNullOrEmpty(_My_Token) Then
                    My_Token = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Security.Token)(_My_Token)
                Else
                    My_Token = New Security.Token
                    My_Token.ID = Guid.Empty
                    My_Token.Expire_On = Now

                End If

                Dim ME_DATA As New Personnel.Personnel__Detail
                ME_DATA.Decompile_v5(sReturn)

                My_Settings.MeMe = ME_DATA
                ' 003's screens and access checks (Per.mod_Per.Check_My_Access) read their own copy.
                Global.Pulsar_Call_Screen.My_Settings.MeMe.Decompile_v5(ME_DATA.Compile_v5)
                Global.Pulsar_Call_Screen.My_Settings.View_Tech_Names = My_Settings.View_Tech_Names

                ' Without saving, the stored stamp and name are cleared. With saving and no saved
                ' packet, the admin stamp and display name are stored. With a saved packet, the
                ' stored values are left as they are.
                If Not logininfo.Save_PW Then
                    My.Settings.AA_Stamp = ""
                    My.Settings.Saved_Name = ""
                ElseIf String.IsNullOrEmpty(logininfo.Saved_Packet) Then
                    My.Settings.AA_Stamp = sAdmin
                    My.Settings.Saved_Name = My_Settings.MeMe.Display_Name
                End If
                My.Settings.Save()

                'Conection Established
                Emp_ID = ME_DATA.Emp_ID
                Per_ID = ME_DATA.ID
                MA_ID = ME_DATA.MA_ID
                Per_UID = ME_DATA.UID

                ' Server mode is tied to one fixed Emp_ID or forced by FORCE_SERVER_MODE, and is
                ' passed on to Syncer.Setup.
                If Emp_ID = 201703151855472619 Then
                    Is_Server = True

                Else

                    Is_Server = False

                End If
                If FORCE_SERVER_MODE Then Is_Server = True

                ' A reply without an employee id or a person id fails the login, even though the
                ' codes above were already stored.
                If Emp_ID = 0 Or String.IsNullOrEmpty(Per_ID) Then
                    Update_Log("Login Failed: IDS NOT SET", "Login")
                    RaiseEvent Login_Result(0, "Login data incorrect")
                    Exit Sub
                Else
                    Logged_In = True

                End If

                Update_Log("Login Successful", "Login")
                ' Passes everything the sync worker needs, including the current
                ' Connection_Active, so the sync worker uses the family this login used.
                Syncer.Setup(locsettingsCode, activejobsCode, accountingCode, personnelCode, reportingCode, syCode, Per_ID, pKey, Device_ID, _
                                          Emp_ID, MA_ID, Is_Server, Per_UID, Connection_Active, My_Token)
                RaiseEvent Login_Result(1, "")

            Catch ex As Exception
                Update_Log("Login Failed: " & ex.Message, "Login")
                RaiseEvent Login_Result(0, ex.Message)
            End Try

        End Sub
        Friend Sub Shutdown()

            Kill_It = True

        End Sub
        ''' <summary>
        ''' Stores the family before the attempt starts; Connection_1__Attempt may change it to 2 if
        ''' it falls back.
        ''' </summary>
        Friend Sub Connect(ByVal Connection As Integer)

            Connection_Active = Connection

            Dim Connect_Attempt As New Thread(AddressOf Connect__Attempt)
            Connect_Attempt.Start()

        End Sub
        ''' <summary>
        ''' Order: the reporting client first, then the active family's detail client, then the
        ''' legacy client, rebuilt with one retry after 2 seconds. Connected is raised only when the
        ''' family's Connect returned text, and it carries Check_Version of that text; otherwise
        ''' Disconnected is raised.
        ''' </summary>
        Private Sub Connect__Attempt()

            Try
                Dim Results As String = ""

                Connection__RServer__Attempt()

                If Connection_Active = 1 Then

                    ' TEST_MODE is passed as Force_Path_B, so test runs skip the primary client.
                    Results = Connection_1__Attempt(TEST_MODE)

                ElseIf Connection_Active = 2 Then

                    'SYNC-IN UI
                    Release_Client(Connection_Cloud_2)
                    Connection_Cloud_2 = New com.calvoza.full.clientIClient("BasicHttpBinding_clientI1")
                    Results = Connection_Cloud_2.Connect()

                End If

                Try
                    ' The previous client is released before the new one is built. If construction
                    ' fails, it is built once more after 2 seconds, and a second failure is only
                    ' logged.
                    Release_Client(Me.Connection)
                    Me.Connection = New com.pulsar.primary.clientIClient

                Catch IOex As Exception

                    Update_Log("Connect Failed On v5: " & IOex.Message, "Login")
                    System.Threading.Thread.Sleep(2000)

                    Try
                        Me.Connection = New com.pulsar.primary.clientIClient

                    Catch IOex2 As Exception

                        Update_Log("Connect Failed On v5 second attempt: " & IOex2.Message, "Login")

                    End Try
                End Try

                If Results.Length > 0 Then

                    Is_Connected = True
                    RaiseEvent Connected(Check_Version(Results))

                Else

                    RaiseEvent Disconnected()

                End If

            Catch ex As Exception

                Update_Log("Connect Failed: " & ex.Message, "Login")
                RaiseEvent Disconnected()


            End Try


        End Sub
        ''' <summary>
        ''' Close can throw when a channel is faulted; Abort then tears the channel down without the
        ''' graceful close. A Nothing client is ignored.
        ''' </summary>
        Private Shared Sub Release_Client(ByVal c As ICommunicationObject)
            If IsNothing(c) Then Exit Sub
            Try
                c.Close()
            Catch ex As Exception
                c.Abort()
            End Try
        End Sub
        ''' <summary>
        ''' Built once and reused. A failed build leaves it Nothing and returns False, so the next
        ''' Connect tries again.
        ''' </summary>
        Private Function Connection__RServer__Attempt() As Boolean

            If Not IsNothing(Connection_RServer) Then Return True

            Try
                Connection_RServer = New com.pulsar.reporting.Service1Client
                Return True

            Catch ex As Exception
                Connection_RServer = Nothing
                Update_Log("Connection__RServer__Attempt Failed: " & ex.Message, "Login")


            End Try

            Return False

        End Function
        ''' <summary>
        ''' Tries the primary client first. It then always rebuilds backup client B (or C when
        ''' TEST_MODE_PATH is 3), but calls Connect on it only if no path was set yet, so a failover
        ''' target exists even when the primary answered. If no client answered, it asks the second
        ''' family whether to switch.
        ''' </summary>
        Private Function Connection_1__Attempt(ByVal Force_Path_B As Boolean) As String

            Dim Results As String = ""
            ' Reset first, so 0 after the attempts means no family-1 client answered.
            Connection_Path = 0

            If Not Force_Path_B Then

                Try
                    Release_Client(Connection_Cloud_1)
                    Connection_Cloud_1 = New com.pulsar.full.clientIClient("BasicHttpBinding_clientI2")
                    Results = Connection_Cloud_1.Connect()
                    If Not String.IsNullOrEmpty(Results) Then Connection_Path = 1

                Catch ex As Exception
                    Connection_Cloud_1 = Nothing
                    Update_Log("Connection_1__Attempt A Failed: " & ex.Message, "Login")

                End Try

            Else
                Release_Client(Connection_Cloud_1)
                Connection_Cloud_1 = Nothing
            End If


            Try
                If TEST_MODE AndAlso TEST_MODE_PATH = 3 Then
                    Release_Client(Connection_Cloud_1c)
                    Connection_Cloud_1c = New com.pulsar.fullc.clientIClient("BasicHttpBinding_clientI8")
                    If Connection_Path = 0 Then
                        Results = Connection_Cloud_1c.Connect()
                        If Not String.IsNullOrEmpty(Results) Then Connection_Path = 3

                    End If
                Else
                    Release_Client(Connection_Cloud_1b)
                    Connection_Cloud_1b = New com.pulsar.fullb.clientIClient("BasicHttpBinding_clientI4")
                    If Connection_Path = 0 Then
                        Results = Connection_Cloud_1b.Connect()
                        If Not String.IsNullOrEmpty(Results) Then Connection_Path = 2

                    End If
                End If

            Catch ex As Exception
                Connection_Cloud_1b = Nothing
                Connection_Cloud_1c = Nothing
                Update_Log("Connection_1__Attempt B Failed: " & ex.Message, "Login")

            End Try


            If Connection_Path = 0 Then

                Try
                    Update_Log("Connection_1__Attempt:  Trying Backup", "Login")
                    Connection_Cloud_2 = New com.calvoza.full.clientIClient("BasicHttpBinding_clientI1")

                    ' A "1" from Global_Check switches both workers to family 2: Connection_Active
                    ' becomes 2, Syncer builds its family-2 clients, is_Backup_Server is set and
                    ' Forced_To_Backup is raised. Results then comes from the second family's
                    ' Connect.
                    If Connection_Cloud_2.Global_Check(Guid.Parse("00000000-0000-0000-0000-000000000000")) = "1" Then
                        Connection_Path = 1
                        Connection_Active = 2
                        Syncer.Switch_Connections(2)
                        is_Backup_Server = True
                        Results = Connection_Cloud_2.Connect()
                        RaiseEvent Forced_To_Backup()

                    End If

                Catch ex As Exception
                    Connection_Cloud_2 = Nothing
                    Update_Log("Connection_1__Attempt:  Backup Failed", "Login")

                End Try
            End If

            Return Results

        End Function

        ''' <summary>
        ''' Returns the reporting access code and the session token through the two ByRef
        ''' parameters.
        ''' </summary>
        Friend Sub setupReportingConnection(ByRef active_Token As Security.Token, ByRef codeReport As String)
            codeReport = reportingCode
            active_Token = My_Token
        End Sub
    End Class
End Class
End Namespace

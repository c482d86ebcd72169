' Stand-in server (TPopServer): the call board's right-click menu and the call screen's own asks.
' What the menu does to a call is written to the call's event log (call_events, one
' EventLog.Event_Log__Detail record a row, keyed by Call_UID and stamp), which the call screen's
' Event Log tab reads (6012) along with the dispatch the call's record holds. The resends are
' announced (1040, 1041) for the server-mode client that mails the techs; a message to a location
' (2310) is kept in location_messages, whose messages the Syncer fetches by number (3800) when a
' 2310 / 2320 entry points at one. A location's e-commerce settings (ecomm_settings,
' Ecomm.EComm_Settings records by Loc_ID) are given to the quoter and the location screen, and the
' e-commerce lookups (ecomm_lookups) to the location's e-commerce report.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Ecomm
Imports Tech_Actions = WelroTra.PRIRELOR.Loggingx.Event_Log.Tech_Actions

Public Module Call_Menu_And_Event_Log
    ' Event_Log__Detail's delimiters (EventLog/Event_Log__Detail.vb key_Mid, key_Znd).
    Private Const ev_mid As String = "hg95ks"
    Private Const ev_znd As String = "juAfj4"
    ' EComm_Settings' and EComm_Part_Value's record delimiters (Ecomm/EComm_Settings.vb, EComm_Part_Value.vb).
    Private Const es_mid As String = "/oui"
    Private Const pv_end As String = "ta)}a"

    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 2200 "Resend To <tech>" (s = {tech, Call_UID}, l = {Loc_ID, Call_ID}), 2201 "Resend To
        ' Everyone": logged as Resent and announced 1040 / 1041 (Data_Target = Call_UID).
        add("Active_Jobs", 2200, Function(r) Resend(r, 1040))
        add("Active_Jobs", 2201, Function(r) Resend(r, 1041))
        ' 4009 "Log Note" (s = {note, Per_ID}), 4010 "Email (only) Tech" (s = {"Per_ID*tech", message}): l1 = Call_ID, g1 = Call_UID.
        add("Active_Jobs", 4009, Function(r) Log_Event(r, Tech_Actions.Notes, r.S_(1), "", r.S_(0)))
        add("Active_Jobs", 4010, Function(r)
                                     Dim who = r.S_(0).Split({"*"c}, 2)
                                     Return Log_Event(r, Tech_Actions.Messages, who(0), If(who.Length > 1, who(1), ""), r.S_(1))
                                 End Function)
        ' 2310 "Message Location" / "Mark Cancelled" (s1 = the message, LID = the location): kept for the location.
        add("Active_Jobs", 2310, AddressOf Message_Location)
        ' 3800 (the Syncer on 2310 / 2320, l1 = the message's number): the message's text.
        add("Active_Jobs", 3800, Function(r) If(Store.T("location_messages").Get(r.L_(0).ToString)?.Data, ""))
        ' 6012 (the call screen's Event Log tab: s = {print after, system entries}, l1 = Call_ID, g1 = Call_UID).
        add("Active_Jobs", 6012, AddressOf Event_Log)
        ' 3300 a location's e-commerce settings (l1 = Loc_ID), 3310 their save (s1), 3320 part values removed (l = AutoNums).
        add("Location_Settings", 3300, Function(r) EComm_Of(r.L_(0)))
        add("Location_Settings", 3310, AddressOf Save_EComm)
        add("Location_Settings", 3320, AddressOf Remove_Parts)
        ' 2900 (the location's e-commerce Report, Pull: s = {locations "1<", from, to}, l1 = master account) and 2910 (the
        ' same with a fourth field, 3, that the screen gives no meaning): the lookups kept for the locations in the range.
        add("Reporting", 2900, AddressOf Lookups)
        add("Reporting", 2910, AddressOf Lookups)
    End Sub

    ''' <summary>One Event_Log__Detail record: GMT stamp, tech, action, person, message.</summary>
    Private Function Event_Record(stamp As Date, tech As String, action As Integer, per As String, msg As String) As String
        Return Date_TS.get_SDT(stamp) & ev_mid & tech & ev_mid & action & ev_mid & per & ev_mid & msg & ev_mid & ev_znd
    End Function

    Private Function Add_Event(call_UID As Guid, call_ID As Long, loc_ID As Long, action As Integer, per As String, tech As String, msg As String) As String
        Store.T("call_events").Put(call_UID.ToString & "/" & Stamps.Next_Stamp(), call_ID, loc_ID,
                                   Event_Record(Date.UtcNow, tech, action, per, If(msg, "").Replace(ev_mid, "").Replace(ev_znd, "")))
        Return "True"
    End Function

    Private Function Log_Event(r As Req, action As Integer, per As String, tech As String, msg As String) As String
        Dim c = Find_Call(r.G_(0), r.L_(0))
        If c Is Nothing Then Return "False"
        Return Add_Event(c.Call_UID, c.Call_ID, c.Loc_ID, action, If(per = "", r.Session.Per_ID, per), tech, msg)
    End Function

    Private Function Resend(r As Req, header As Integer) As String
        Dim uid As Guid
        Guid.TryParse(r.S_(1), uid)
        Dim c = Find_Call(uid, r.L_(1))
        If c Is Nothing Then Return "False"
        Add_Event(c.Call_UID, c.Call_ID, c.Loc_ID, Tech_Actions.Resent, r.Session.Per_ID, r.S_(0), "")
        SyncLog.Add(header, c.Call_ID, , c.Loc_ID, c.Call_UID.ToString)
        Return "True"
    End Function

    ''' <summary>The call, active or closed, as Call_Store keeps it (by Call_UID, else by Call_ID).</summary>
    Private Function Find_Call(call_UID As Guid, call_ID As Long) As Call__Detail
        For Each table In {"calls", "closed_calls"}
            Dim t = Store.T(table)
            Dim rec = If(call_UID = Guid.Empty, Nothing, t.Get(call_UID.ToString))
            If rec Is Nothing AndAlso call_ID <> 0 Then rec = t.Find(Function(x) x.Num = call_ID)
            If rec Is Nothing Then Continue For
            Dim c As New Call__Detail
            c.DeCompile_5(String.Copy(rec.Data))
            Return c
        Next
        Return Nothing
    End Function

    Private Function Message_Location(r As Req) As String
        If r.S_(0) = "" Then Return "False"
        Dim t = Store.T("location_messages")
        SyncLock Lock
            Dim n = t.Next_Num(1)
            t.Put(n.ToString, n, r.LID, r.S_(0))
        End SyncLock
        Log.Write("message to location " & r.LID & " from " & r.Session.Per_ID & ": " & r.S_(0))
        Return "True"
    End Function

    ''' <summary>
    ''' The call's dispatch (by Dispatched_By, at its dispatch time) and the events kept for it, in
    ''' time order. The system entries (s2) are the server's own; this server writes none.
    ''' </summary>
    Private Function Event_Log(r As Req) As String
        Dim c = Find_Call(r.G_(0), r.L_(0))
        If c Is Nothing Then Return ""
        Dim sb As New Text.StringBuilder
        If c.StatusGMTDate.Dispatched.Year > 1980 Then sb.Append(Event_Record(c.StatusGMTDate.Dispatched, "", Tech_Actions.Dispatched, c.Dispatched_By, ""))
        Dim prefix = c.Call_UID.ToString & "/"
        For Each e In Store.T("call_events").All().Where(Function(x) x.Key.StartsWith(prefix) OrElse (c.Call_UID = Guid.Empty AndAlso x.Num = c.Call_ID)).OrderBy(Function(x) x.Stamp)
            sb.Append(e.Data)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The location's kept settings, else a new record of the location with none set (the screens then lay out blank part values).</summary>
    Private Function EComm_Of(loc_ID As Long) As String
        Dim rec = Store.T("ecomm_settings").Get(loc_ID.ToString)
        If rec IsNot Nothing Then Return rec.Data
        Return New EComm_Settings With {.Loc_ID = loc_ID, .Exception_Profile__Title = "", .Exception_Profile__ID = "", .ASAP_Price_Bump = "", .ASAP_Service_Bumps = ""}.Compile()
    End Function

    ''' <summary>
    ''' The e-commerce lookups kept in ecomm_lookups (LookupRequests.Lookup__Requests__Detail.Compile
    ''' records by AutoNum, group = location) of the listed locations, stamped (GMT) within the range.
    ''' The e-commerce portal files them, and it is not here: the table holds what was put in it.
    ''' </summary>
    Private Function Lookups(r As Req) As String
        Dim locs = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim sb As New Text.StringBuilder
        For Each x In Store.T("ecomm_lookups").All().Where(Function(y) locs.Contains(y.Group)).OrderBy(Function(y) y.Num)
            Dim d As New LookupRequests.Lookup__Requests__Detail
            d.DeCompile(String.Copy(x.Data))
            If d.GMT_Stamp.ToLocalTime >= a AndAlso d.GMT_Stamp.ToLocalTime <= b Then sb.Append(x.Data)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>3310: s1 = EComm_Settings.Compile; part values without an AutoNum get one. Answers the kept record.</summary>
    Private Function Save_EComm(r As Req) As String
        Dim es As New EComm_Settings
        es.DeCompile(r.S_(0))
        SyncLock Lock
            Dim parts = Parts_Of(r.S_(0))
            Dim n = Store.T("ecomm_settings").All().SelectMany(Function(x) Parts_Of(x.Data)).Select(Function(p) p.AutoNum).DefaultIfEmpty(0).Max()
            For Each p In parts.Where(Function(x) x.AutoNum = 0)
                n += 1
                p.AutoNum = n
            Next
            Dim data = With_Parts(r.S_(0), parts)
            Store.T("ecomm_settings").Put(es.Loc_ID.ToString, es.Loc_ID, es.Loc_ID, data)
            Return data
        End SyncLock
    End Function

    ''' <summary>3320: the part values of these AutoNums (l) leave the kept settings.</summary>
    Private Function Remove_Parts(r As Req) As String
        Dim gone As New HashSet(Of Long)(r.l)
        SyncLock Lock
            For Each rec In Store.T("ecomm_settings").All()
                Dim parts = Parts_Of(rec.Data)
                If parts.RemoveAll(Function(p) gone.Contains(p.AutoNum)) > 0 Then Store.T("ecomm_settings").Put(rec.Key, rec.Num, rec.Group, With_Parts(rec.Data, parts))
            Next
        End SyncLock
        Return "True"
    End Function

    ' The part values are the record's fourth field (EComm_Settings.Compile), each ended by its own key_end.
    Private Function Parts_Of(record As String) As List(Of EComm_Part_Value)
        Dim l As New List(Of EComm_Part_Value)
        Dim f = record.Split({es_mid}, StringSplitOptions.None)
        Dim block = If(f.Length > 3, f(3), "")
        Do While block.Contains(pv_end)
            Dim p As New EComm_Part_Value
            p.DeCompile(block)
            l.Add(p)
        Loop
        Return l
    End Function

    Private Function With_Parts(record As String, parts As List(Of EComm_Part_Value)) As String
        Dim f = record.Split({es_mid}, StringSplitOptions.None)
        f(3) = String.Concat(parts.Select(Function(p) p.Compile()))
        Return String.Join(es_mid, f)
    End Function
End Module

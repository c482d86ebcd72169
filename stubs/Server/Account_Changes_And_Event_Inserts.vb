' Stand-in server (TPopServer): a location's status (Mass Billing's and the location screen's
' status menu), a master account's authorised pay adjustments and inventory part groups (kept in
' its Master_Account__Detail record, which 310 / 320 and the boot's 240 give back), the royalty
' report's pull (worked out from the closed calls and their close packets), and the call event
' log's inserts (call_events, the table Call_Menu_And_Event_Log's 6012 reads) with the name look-ups the call
' screen's Event Log tab makes for the people it holds only by ID.
Imports System.Reflection
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen
Imports MA = WelroTra.PRIRELOR.Master_Account.Master_Account__Detail
Imports Adj = WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail

Public Module Account_Changes_And_Event_Inserts
    ' Event_Log__Detail's delimiters (EventLog/Event_Log__Detail.vb key_Mid, key_Znd).
    Private Const ev_mid As String = "hg95ks"
    Private Const ev_znd As String = "juAfj4"
    ' frm_CallScreen_New's Event_Log_Name__Update: a field ends with "*&Aa_f", a record with "&^Ak4".
    Private Const nm_mid As String = "*&Aa_f"
    Private Const nm_end As String = "&^Ak4"

    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 50100 (frm_Mass_Billing_3 / frm_LocationN status menu): s1 = the status, LID = the location; announced 1001.
        add("Location_Settings", 50100, AddressOf Location_Status)
        ' Accounting 5500 (new) / 5510 (changed) / 5520 (deleted) authorised adjustments (frm_Digital_Accounting):
        ' s1 = Auth_Adjustment__Detail.Compile_Setting, l1 = master account; announced 7010 (the Syncer's 310).
        add("Accounting", 5500, Function(r) Save_Adjustment(r, 5500))
        add("Accounting", 5510, Function(r) Save_Adjustment(r, 5510))
        add("Accounting", 5520, Function(r) Save_Adjustment(r, 5520))
        ' Location_Settings 5500 / 5510 / 5520 (frm_Inv_Manage_Groups): s1 = the master account's whole part-group list, l1 = it.
        add("Location_Settings", 5500, AddressOf Save_Part_Groups)
        add("Location_Settings", 5510, AddressOf Save_Part_Groups)
        add("Location_Settings", 5520, AddressOf Save_Part_Groups)
        ' Reporting 500 (uc_Royalty, frm_Royalty_Breakdown): s = {"n<id<.." (uc_Royalty, led by the count) or "id<.." (frm_Royalty_Breakdown), from, to, account names "A*!B*!", kind "1" | "2" | "3"}.
        add("Reporting", 500, AddressOf Royalty_Pull)
        ' 4015 (Logging.Tech_Activity__Insert: server mode) and 4020 (Call__Detail.update_Event_Log, the
        ' digital requests): s = {tech, person, message}, l = {Call_ID, action}, g1 = Call_UID.
        add("Active_Jobs", 4015, AddressOf Insert_Event)
        add("Active_Jobs", 4020, AddressOf Insert_Event)
        ' 4100 (s = the people's IDs) and 4110 (g = their UIDs): the names of the people the event log holds by ID.
        add("Active_Jobs", 4100, Function(r) Names(Function(p) r.s.Contains(p.ID), False))
        add("Active_Jobs", 4110, Function(r) Names(Function(p) r.g.Contains(p.UID), True))
    End Sub

#Region "Location status"
    Private Function Location_Status(r As Req) As String
        Dim t = Store.T("locations")
        SyncLock Lock
            Dim rec = t.Get(r.LID.ToString)
            If rec Is Nothing OrElse r.S_(0) = "" Then Return "False"
            Dim l As New Location.Location__Detail
            l.Decompile_v5(rec.Data & "")
            l.Status = r.S_(0)
            t.Put(rec.Key, rec.Num, rec.Group, l.Compile_v5())
        End SyncLock
        SyncLog.Add(1001, r.LID, , r.LID)
        Return "True"
    End Function
#End Region

#Region "Master account: authorised adjustments and part groups"
    Private Function Change_MA(ma_ID As Long, change As Func(Of MA, Boolean)) As Boolean
        SyncLock Lock
            Dim rec = Store.T("master_accounts").Get(ma_ID.ToString)
            If rec Is Nothing Then Return False
            Dim m As New MA
            m.DeCompile(rec.Data & "")
            If Not change(m) Then Return False
            Store.T("master_accounts").Put(rec.Key, rec.Num, rec.Group, m.Compile())
        End SyncLock
        Return True
    End Function

    ''' <summary>5500 appends the adjustment, 5510 replaces the one of its ID, 5520 removes it.</summary>
    Private Function Save_Adjustment(r As Req, header As Integer) As String
        Dim a As New Adj
        a.Decompile_Setting(r.S_(0))
        If String.IsNullOrEmpty(a.Title) Then Return "False"
        Dim ok = Change_MA(r.L_(0), Function(m)
                                        Dim rest = If(m.Auth_Adjustments, ""), kept = "", found = False
                                        Do While rest <> ""
                                            Dim o As New Adj
                                            o.Decompile_Setting(rest)
                                            If o.ID = a.ID Then
                                                found = True
                                                If header = 5510 Then kept &= a.Compile_Setting()
                                            Else
                                                kept &= o.Compile_Setting()
                                            End If
                                        Loop
                                        If header = 5500 Then
                                            If found Then Return False
                                            kept &= a.Compile_Setting()
                                        ElseIf Not found Then
                                            Return False
                                        End If
                                        m.Auth_Adjustments = kept
                                        Return True
                                    End Function)
        If Not ok Then Return "False"
        SyncLog.Add(7010, 0, a.ID, r.L_(0))
        Return "True"
    End Function

    Private Function Save_Part_Groups(r As Req) As String
        If Not Change_MA(r.L_(0), Function(m)
                                      m.Inv_Tracking_Groups = r.S_(0)
                                      Return True
                                  End Function) Then Return "False"
        SyncLog.Add(1007, 0, , r.L_(0))
        Return "True"
    End Function
#End Region

#Region "Royalty report pull"
    ''' <summary>A task's royalty line, tested in the order Reports' Kind tests it (trunk and locksmith work apart).</summary>
    Private Function Line(task As String) As String
        Dim t = If(task, "").ToUpperInvariant
        If t.Contains("EDU") Then Return "EDU"
        If t.Contains("TRUNK") Then Return "Trunk"
        If t.Contains("CDU") OrElse t.Contains("CAR DOOR") Then Return "CDU"
        If t.Contains("JS") OrElse t.Contains("JUMP") Then Return "Jump"
        If t.Contains("PICK") Then Return "Pick"
        If t.Contains("GAS") OrElse t.Contains("FUEL") Then Return "Gas"
        If t.Contains("TIRE") Then Return "Tire"
        If t.Contains(".LS") OrElse t.Contains("LOCKSMITH") Then Return "LS"
        Return "Roadside"
    End Function

    ''' <summary>
    ''' The closed calls of the locations taken in the range: kind 1 (core) those of no listed account,
    ''' 2 / 3 (road club, national) those of a listed one. Each completed call adds to its service's
    ''' count, amount collected (cash, card, check, account) and tax (CDU and trunk share one tax,
    ''' emergency unlocks and picks have no amount line); a GOA adds to the GOA line, a cancelled call
    ''' to the dead calls. A Royalty_Breakdown__Detail, in its own Compile; for kind 2 two of them, as
    ''' frm_Royalty_Breakdown and uc_Royalty read the reply: the calls that collected $25 or less (RC L25),
    ''' then those over $25 (RC G25).
    ''' </summary>
    Private Function Royalty_Pull(r As Req) As String
        Dim ids = r.S_(0).Split("<"c).Where(Function(x) x.Trim <> "").Select(Function(x) CLng(Val(x))).ToList()
        Dim locs As New HashSet(Of Long)(ids.Skip(If(ids.Count > 1 AndAlso ids(0) = ids.Count - 1, 1, 0)))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim names As New HashSet(Of String)(r.S_(3).Split({"*!"}, StringSplitOptions.RemoveEmptyEntries), StringComparer.OrdinalIgnoreCase)
        Dim core = r.S_(4) = "1", club = r.S_(4) = "2"
        Dim sums = {New Dictionary(Of String, Decimal), New Dictionary(Of String, Decimal)}
        Dim v = sums(0)
        Dim plus = Sub(f As String, x As Decimal) v(f) = If(v.ContainsKey(f), v(f), 0D) + x
        For Each rec In Store.T("closed_calls").All()
            Dim c As New Call__Detail
            c.DeCompile_5(String.Copy(rec.Data))
            If Not locs.Contains(c.Loc_ID) OrElse c.StatusDate.Dispatched < a OrElse c.StatusDate.Dispatched > b Then Continue For
            If names.Contains(If(c.RCName, "").Trim) = core Then Continue For
            Dim cp = Packet_Of(c)
            Dim paid = cp.Collected_Cash + cp.Collected_CC + cp.Collected_Check + cp.Collected_Account
            v = sums(If(club AndAlso paid > 25, 1, 0))
            If c.Cancelled OrElse c.Status = Call_Status.Canceled Then
                plus("RS_Dead_Count", 1) : Continue For
            End If
            plus("Total_Count", 1) : plus("Total_Collected", paid) : plus("Total_Tax", cp.Collected_Tax)
            If c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay Then
                plus("RS_GOA_Count", 1) : plus("RS_GOA_Collected", paid) : Continue For
            End If
            Dim k = Line(c.Task)
            plus(k & "_Count", 1)
            Select Case k
                Case "CDU", "Trunk" : plus(k & "_Collected", paid) : plus("CDU_Trunk_Tax", cp.Collected_Tax)
                Case "Tire", "Jump", "Gas", "Roadside", "LS" : plus(k & "_Collected", paid) : plus(k & "_Tax", cp.Collected_Tax)
            End Select
        Next
        Dim reply = ""
        For Each d In sums.Take(If(club, 2, 1))
            Dim rb As New Master_Account.Royalties.Royalty_Breakdown__Detail
            For Each kv In d
                Dim f = rb.GetType().GetField(kv.Key, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
                f.SetValue(rb, Convert.ChangeType(kv.Value, f.FieldType))
            Next
            reply &= rb.Compile()
        Next
        Return reply
    End Function
#End Region

#Region "Call event log"
    Private Function Insert_Event(r As Req) As String
        Dim uid = r.G_(0), id = r.L_(0), loc = r.LID
        For Each table In {"calls", "closed_calls"}
            Dim t = Store.T(table)
            Dim rec = If(uid = Guid.Empty, Nothing, t.Get(uid.ToString))
            If rec Is Nothing AndAlso id <> 0 Then rec = t.Find(Function(x) x.Num = id)
            If rec Is Nothing Then Continue For
            Dim c As New Call__Detail
            c.DeCompile_5(String.Copy(rec.Data))
            uid = c.Call_UID : id = c.Call_ID : loc = c.Loc_ID
            Exit For
        Next
        If uid = Guid.Empty Then Return "False"
        Dim clean = Function(s As String) s.Replace(ev_mid, "").Replace(ev_znd, "")
        Store.T("call_events").Put(uid.ToString & "/" & Stamps.Next_Stamp(), id, loc,
                                   Date_TS.get_SDT(Date.UtcNow) & ev_mid & clean(r.S_(0)) & ev_mid & r.L_(1) & ev_mid & clean(r.S_(1)) & ev_mid & clean(r.S_(2)) & ev_mid & ev_znd)
        Return "True"
    End Function

    ''' <summary>The people asked for, "name*&amp;Aa_f id*&amp;Aa_f" (and, by UID, "uid*&amp;Aa_f") then "&amp;^Ak4": the order Update_Name takes them in.</summary>
    Private Function Names(match As Func(Of Personnel.Personnel__Detail, Boolean), with_UID As Boolean) As String
        Dim sb As New Text.StringBuilder
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If String.IsNullOrEmpty(p.ID) OrElse Not match(p) Then Continue For
            sb.Append(p.Display_Name).Append(nm_mid).Append(p.ID).Append(nm_mid)
            If with_UID Then sb.Append(p.UID.ToString).Append(nm_mid)
            sb.Append(nm_end)
        Next
        Return sb.ToString
    End Function
#End Region
End Module

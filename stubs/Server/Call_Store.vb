' Stand-in server (TPopServer): the calls. A new call (202) and its changes (230, 210, the board's
' status packets 2101 and ETA 1500) are kept in the calls table as Call__Detail.Compile_5 records
' and announced in the sync log (70 new, 1031 changed, the Syncer's status headers), so every
' board fetches or applies them (260 by Call_UID, 251/252 by Call_ID); the call list's load (250,
' WCF_Engine.Commands.Get_Call_List) pages through them. A closed call (5000/5001/5020) moves to
' the closed_calls table with its close packet and leaves the boards (1033/1032); 155 opens any
' call by its UID as the full record.
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Call_Store
    ' Call__Detail's record delimiters (Calls/Call__Detail.vb key_mid, key_znd).
    Private Const key_mid As String = "{cYk"
    Private Const key_znd As String = "%L,r/"

    ''' <summary>
    ''' The Compile_5 positions that Call_old__Detail.Compile_4 writes blank or leaves out
    ''' (Attached_Forms, Order_Slot, Call_Status, isMarked, Assigned_Techs, apiPassBack,
    ''' Last_Messages, and everything after Tags): a Compile_4 change keeps the stored values there.
    ''' </summary>
    Private ReadOnly Not_In_Compile_4 As New HashSet(Of Integer) From {79, 80, 81, 87, 90, 91, 92}
    Private Const Compile_4_Fields As Integer = 94
    ''' <summary>
    ''' The same for a copy read from 155 (Full_Call): Compile_5's positions up to Attached_Forms,
    ''' bar Account__Extra, where 155 puts the invoice number.
    ''' </summary>
    Private ReadOnly Not_In_Full As New HashSet(Of Integer) From {78}
    Private Const Full_Fields As Integer = 80

    Private ReadOnly Lock As New Object

    Private Function Key() As cls_TripleDes
        Return New cls_TripleDes(Config.TripleDES_Key)
    End Function

    ''' <summary>A record read and written again by the client's own Call__Detail, so it holds all of Compile_5's fields.</summary>
    Friend Function Read(record As String) As Call__Detail
        Dim c As New Call__Detail
        c.DeCompile_5(record)
        Return c
    End Function

    ''' <summary>A call's close packet (empty while the call is open).</summary>
    Friend Function Packet_Of(c As Call__Detail) As Call_Close__Packet
        Dim cp As New Call_Close__Packet
        If Not String.IsNullOrEmpty(c.Close_Information) Then cp.DeCompile(String.Copy(c.Close_Information))
        Return cp
    End Function

    Private Function Keep(c As Call__Detail) As Record
        Return Store.T("calls").Put(c.Call_UID.ToString, c.Call_ID, c.Loc_ID, c.Compile_5())
    End Function

    Private Function Find(call_UID As Guid, call_ID As Long, Optional table As String = "calls") As Record
        Dim t = Store.T(table)
        If call_UID <> Guid.Empty Then
            Dim r = t.Get(call_UID.ToString)
            If r IsNot Nothing Then Return r
        End If
        If call_ID <> 0 Then Return t.Find(Function(x) x.Num = call_ID)
        Return Nothing
    End Function

    ''' <summary>The number after every call kept, open or closed (a closed call keeps its number).</summary>
    Friend Function Next_Call_ID() As Long
        Return Math.Max(Store.T("calls").Next_Num(100001), Store.T("closed_calls").Next_Num(100001))
    End Function

    ''' <summary>202: s1 = 3DES-Base64 of the call's Compile_4, l1 = the location's time offset, LID = its location. Reply "True" (the call screen closes on it).</summary>
    Public Function New_Call(r As Req) As String
        Dim c = Read(Key.Decrypt_B64(r.S_(0)))
        SyncLock Lock
            If c.Call_UID = Guid.Empty Then c.Call_UID = Guid.NewGuid
            ' The same call sent again (a retry whose reply was lost) is the call already kept.
            Dim again = Store.T("calls").Get(c.Call_UID.ToString)
            If again IsNot Nothing Then Return "True"
            If c.Call_ID = 0 OrElse Find(Guid.Empty, c.Call_ID) IsNot Nothing Then c.Call_ID = Next_Call_ID()
            If c.Loc_ID = 0 Then c.Loc_ID = r.LID
            Keep(c)
        End SyncLock
        SyncLog.Add(70, c.Call_ID, c.Call_UID, c.Loc_ID, r.PID)
        Log.Write("new call " & c.Call_ID & " " & c.Call_UID.ToString & " at location " & c.Loc_ID & ": " & c.Cus_Name & " / " & c.Task)
        Return "True"
    End Function

    ''' <summary>
    ''' 230 (the call screen's save): s1 = 3DES-Base64 of Compile_4, s2 = the call's info record;
    ''' 210 (the board's changes): s1 = 3DES-Base64 of Compile_5, s2 = who changed it.
    ''' </summary>
    Public Function Change_Call(r As Req, compile_4 As Boolean) As String
        Dim incoming = Key.Decrypt_B64(r.S_(0))
        Dim n = Read(incoming)
        Dim c As Call__Detail
        SyncLock Lock
            Dim old = Find(n.Call_UID, n.Call_ID)
            ' A closed call's change (a PO, member, tech or status set from its view) stays on the
            ' closed record with its close packet and goes to no board. The view holds only 155's
            ' fields, the stored record keeps the rest, and no packet (155 sends none): of one sent
            ' (Change Invoice) only the invoice number is taken.
            Dim closed = If(old Is Nothing, Find(n.Call_UID, n.Call_ID, "closed_calls"), Nothing)
            If closed IsNot Nothing Then
                Dim cp = Packet_Of(Read(closed.Data))
                If Not String.IsNullOrEmpty(n.Close_Information) Then cp.Invoice_Number = Packet_Of(n).Invoice_Number
                n = Read(Merge(closed.Data, incoming, Full_Fields, Not_In_Full))
                n.Close_Information = cp.Compile()
                Store.T("closed_calls").Put(closed.Key, closed.Num, n.Loc_ID, n.Compile_5())
                Return "True"
            End If
            If old IsNot Nothing AndAlso compile_4 Then
                c = Read(Merge(old.Data, incoming, Compile_4_Fields, Not_In_Compile_4))
            Else
                c = n
            End If
            If c.Call_UID = Guid.Empty Then c.Call_UID = If(old Is Nothing, Guid.NewGuid, Guid.Parse(old.Key))
            If c.Call_ID = 0 Then c.Call_ID = If(old Is Nothing, Next_Call_ID(), old.Num)
            If old IsNot Nothing AndAlso old.Key <> c.Call_UID.ToString Then Store.T("calls").Remove(old.Key)
            Keep(c)
            If compile_4 AndAlso Not String.IsNullOrEmpty(r.S_(1)) Then
                Store.T("call_info").Put(c.Call_UID.ToString & "/" & Stamps.Next_Stamp(), c.Call_ID, c.Loc_ID, r.S_(1))
            End If
        End SyncLock
        SyncLog.Add(1031, c.Call_ID, c.Call_UID, c.Loc_ID, If(compile_4, r.PID, r.S_(1)))
        Return "True"
    End Function

    ''' <summary>The stored record's fields where the changed record has none (see Not_In_Compile_4, Not_In_Full).</summary>
    Private Function Merge(stored As String, changed As String, count As Integer, not_In As HashSet(Of Integer)) As String
        Dim a = Fields(stored)
        Dim b = Fields(changed)
        For i = 0 To Math.Min(b.Count, count) - 1
            If not_In.Contains(i) Then Continue For
            If i < a.Count Then a(i) = b(i) Else a.Add(b(i))
        Next
        Return String.Join(key_mid, a) & key_mid & key_znd
    End Function

    Private Function Fields(record As String) As List(Of String)
        Dim body = record
        Dim e = body.IndexOf(key_znd, StringComparison.Ordinal)
        If e >= 0 Then body = body.Substring(0, e)
        Dim l = body.Split({key_mid}, StringSplitOptions.None).ToList()
        If l.Count > 0 AndAlso l(l.Count - 1) = "" Then l.RemoveAt(l.Count - 1)
        Return l
    End Function

    ' The sync header each board applies for a status of the status packet (WCF_Engine.Syncer:
    ' 62 tech released, 67 accepted, 68 enroute, 69 on site, 71 status 25, 61 dispatching, 63
    ' cancelled); any other status goes out as the changed call (1031), which each board fetches.
    Private ReadOnly Status_Headers As New Dictionary(Of Integer, Integer) From {{0, 62}, {1, 67}, {2, 68}, {3, 69}, {25, 71}, {26, 61}, {5, 63}}

    ''' <summary>
    ''' 2101 (the board's status packet): s1 = "tech(}F0shown id" l}^w Loc_ID l}^w tech l}^w status
    ''' l}^w stamp l}^w account l}^w by l}^w reason, l = {Call_ID, status}, g1 = Call_UID. Status 5
    ''' marks the call cancelled; any other sets the status, its time and the tech (none for 0), as
    ''' Calls.Mgr.Update__Status does on each board.
    ''' </summary>
    Public Function Change_Status(r As Req) As String
        Dim tech = r.S_(0).Split({"l}^w"}, StringSplitOptions.None)(0)
        Dim status = CInt(r.L_(1))
        Dim c As Call__Detail
        SyncLock Lock
            Dim old = Find(r.G_(0), r.L_(0))
            If old Is Nothing Then Return "False"
            c = Read(old.Data)
            If status = Call_Status.Canceled Then
                c.Cancelled = True
            Else
                c.Status = CType(status, Call_Status)
                Dim now_ = Local_Now(c)
                ' A stamp not reached yet equals the last one reached (a new call's are all its dispatch
                ' time), which the searches read as no time: a status also sets the stamps after it.
                Select Case c.Status
                    Case Call_Status.Accepted : c.StatusGMTDate.JobAccepted = Date.UtcNow : c.StatusDate.JobAccepted = now_
                        c.StatusGMTDate.Enroute = Date.UtcNow : c.StatusDate.Enroute = now_
                        c.StatusGMTDate.Arrived = Date.UtcNow : c.StatusDate.Arrived = now_
                    Case Call_Status.Enroute : c.StatusGMTDate.Enroute = Date.UtcNow : c.StatusDate.Enroute = now_
                        c.StatusGMTDate.Arrived = Date.UtcNow : c.StatusDate.Arrived = now_
                    Case Call_Status.On_Site : c.StatusGMTDate.Arrived = Date.UtcNow : c.StatusDate.Arrived = now_
                End Select
                If status = Call_Status.Dispatched Then
                    c.Tech_Direct = ""
                ElseIf tech <> "" Then
                    c.Tech_Direct = tech.Split({"(}F0"}, StringSplitOptions.None)(0)
                End If
            End If
            Keep(c)
        End SyncLock
        Dim h As Integer
        If Not Status_Headers.TryGetValue(status, h) Then h = 1031
        SyncLog.Add(h, c.Call_ID, c.Call_UID, c.Loc_ID, tech)
        Return "True"
    End Function

    ''' <summary>
    ''' Now in the call's own time (the call screen's is its location's, Location__Detail.Get_Local_Now):
    ''' its offset on the UTC clock.
    ''' </summary>
    Private Function Local_Now(c As Call__Detail) As Date
        Return Date.UtcNow + (c.StatusDate.Dispatched - c.StatusGMTDate.Dispatched)
    End Function

    ''' <summary>1500 (a new ETA): l = {ETA, account, Call_ID, minutes added}, g1 = Call_UID; announced as 1090 with the ETA.</summary>
    Public Function Change_ETA(r As Req) As String
        Dim c As Call__Detail
        SyncLock Lock
            Dim old = Find(r.G_(0), r.L_(2))
            If old Is Nothing Then Return "False"
            c = Read(old.Data)
            c.ETA_Updates = CInt(r.L_(0))
            Keep(c)
        End SyncLock
        SyncLog.Add(1090, c.Call_ID, c.Call_UID, c.Loc_ID, c.ETA_Updates.ToString)
        Return "True"
    End Function

    ''' <summary>
    ''' 5001 / 5000 (a call closed: s1 = its Call_Close__Packet, s2 = Call_UID or "", l1 = Call_ID)
    ''' and 5020 (a shopper closed: s1 = the packet, g1 = Call_UID): the call moves to closed_calls
    ''' with the packet's status and the packet as its Close_Information, and leaves every board
    ''' (1033 by UID, 1032 by Call_ID). Reply 1, or 3 for a call already closed (frm_CloseCall).
    ''' </summary>
    Public Function Close_Call(r As Req) As String
        Dim uid As Guid = r.G_(0)
        If r.Header <> 5020 Then Guid.TryParse(r.S_(1), uid)
        Dim packet = r.S_(0)
        Dim cp As New Call_Close__Packet
        cp.DeCompile(String.Copy(packet))
        Dim c As Call__Detail
        SyncLock Lock
            Dim old = Find(uid, If(r.Header = 5020, 0, r.L_(0)))
            If old Is Nothing Then Return If(Find(uid, r.L_(0), "closed_calls") Is Nothing, "0", "3")
            c = Read(old.Data)
            c.Status = CType(cp.Close_Status, Call_Status)
            c.StatusGMTDate.CompleteJob = Date.UtcNow : c.StatusDate.CompleteJob = Local_Now(c)
            c.Close_Information = packet
            Store.T("closed_calls").Put(old.Key, c.Call_ID, c.Loc_ID, c.Compile_5())
            Store.T("calls").Remove(old.Key)
        End SyncLock
        If c.Call_UID = Guid.Empty Then SyncLog.Add(1032, c.Call_ID, , c.Loc_ID) Else SyncLog.Add(1033, c.Call_ID, c.Call_UID, c.Loc_ID)
        Log.Write("call " & c.Call_ID & " closed, status " & cp.Close_Status & " by " & cp.Closed_By)
        Return "1"
    End Function

    ''' <summary>
    ''' 155 (Calls.Storage.Open_Call, the complaint and accounting screens: g1 = Call_UID): the call,
    ''' active or closed, as Call__Detail.DeCompile__Full reads it: Compile_5's fields up to
    ''' Account__Tracking_ID, the invoice number, Attached_Forms, then the close packet's reason,
    ''' work time, pay period, tech mileage and closer. Empty when there is none.
    ''' </summary>
    Public Function Full_Call(r As Req) As String
        Dim rec = If(Find(r.G_(0), 0), Find(r.G_(0), 0, "closed_calls"))
        If rec Is Nothing Then Return ""
        Dim f = Fields(rec.Data)
        Dim cp = Packet_Of(Read(rec.Data))
        Dim full = f.Take(78).Concat({cp.Invoice_Number.ToString, f(79), cp.Close_Reason, cp.Work_Time.ToString,
                                      Date_TS.get_SDT(cp.Custome_PayPeroid), cp.Tech_Mileage.ToString, cp.Closed_By})
        Return String.Join(key_mid, full) & key_mid & key_znd
    End Function

    ''' <summary>260 (g1 = Call_UID), 251/252 (l1 = Call_ID): the call's record, "X" when there is none.</summary>
    Public Function Get_Call(call_UID As Guid, call_ID As Long) As String
        Dim rec = Find(call_UID, call_ID)
        Return If(rec Is Nothing, "X", rec.Data)
    End Function

    ''' <summary>250: every active call, paged by how many the client has (l1).</summary>
    Public Function Call_List(r As Req) As String
        Dim all = Store.T("calls").All().OrderBy(Function(x) x.Num).ThenBy(Function(x) x.Key).ToList()
        Return Paging.By_Offset(all, r.L_(0))
    End Function
End Module

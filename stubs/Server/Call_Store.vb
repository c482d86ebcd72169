' Stand-in server (TPopServer): the calls. A new call (202) and its changes (230, 210) are kept
' in the calls table as Call__Detail.Compile_5 records and announced in the sync log (70 new,
' 1031 changed), so every board fetches them (260 by Call_UID, 251/252 by Call_ID); the call
' list's load (250, WCF_Engine.Commands.Get_Call_List) pages through them.
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls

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

    Private ReadOnly Lock As New Object

    Private Function Key() As cls_TripleDes
        Return New cls_TripleDes(Config.TripleDES_Key)
    End Function

    ''' <summary>A record read and written again by the client's own Call__Detail, so it holds all of Compile_5's fields.</summary>
    Private Function Read(record As String) As Call__Detail
        Dim c As New Call__Detail
        Dim s = record
        c.DeCompile_5(s)
        Return c
    End Function

    Private Function Keep(c As Call__Detail) As Record
        Return Store.T("calls").Put(c.Call_UID.ToString, c.Call_ID, c.Loc_ID, c.Compile_5())
    End Function

    Private Function Find(call_UID As Guid, call_ID As Long) As Record
        Dim t = Store.T("calls")
        If call_UID <> Guid.Empty Then
            Dim r = t.Get(call_UID.ToString)
            If r IsNot Nothing Then Return r
        End If
        If call_ID <> 0 Then Return t.Find(Function(x) x.Num = call_ID)
        Return Nothing
    End Function

    ''' <summary>202: s1 = 3DES-Base64 of the call's Compile_4, l1 = the location's time offset, LID = its location. Reply: the Call_ID.</summary>
    Public Function New_Call(r As Req) As String
        Dim c = Read(Key.Decrypt_B64(r.S_(0)))
        SyncLock Lock
            If c.Call_UID = Guid.Empty Then c.Call_UID = Guid.NewGuid
            ' The same call sent again (a retry whose reply was lost) is the call already kept.
            Dim again = Store.T("calls").Get(c.Call_UID.ToString)
            If again IsNot Nothing Then Return again.Num.ToString
            If c.Call_ID = 0 OrElse Find(Guid.Empty, c.Call_ID) IsNot Nothing Then c.Call_ID = Store.T("calls").Next_Num(100001)
            If c.Loc_ID = 0 Then c.Loc_ID = r.LID
            Keep(c)
        End SyncLock
        SyncLog.Add(70, c.Call_ID, c.Call_UID, c.Loc_ID, r.PID)
        Log.Write("new call " & c.Call_ID & " " & c.Call_UID.ToString & " at location " & c.Loc_ID & ": " & c.Cus_Name & " / " & c.Task)
        Return c.Call_ID.ToString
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
            If old IsNot Nothing AndAlso compile_4 Then
                c = Read(Merge(old.Data, incoming))
            Else
                c = n
            End If
            If c.Call_UID = Guid.Empty Then c.Call_UID = If(old Is Nothing, Guid.NewGuid, Guid.Parse(old.Key))
            If c.Call_ID = 0 Then c.Call_ID = If(old Is Nothing, Store.T("calls").Next_Num(100001), old.Num)
            If old IsNot Nothing AndAlso old.Key <> c.Call_UID.ToString Then Store.T("calls").Remove(old.Key)
            Keep(c)
            If compile_4 AndAlso Not String.IsNullOrEmpty(r.S_(1)) Then
                Store.T("call_info").Put(c.Call_UID.ToString & "/" & Stamps.Next_Stamp(), c.Call_ID, c.Loc_ID, r.S_(1))
            End If
        End SyncLock
        SyncLog.Add(1031, c.Call_ID, c.Call_UID, c.Loc_ID, If(compile_4, r.PID, r.S_(1)))
        Return "True"
    End Function

    ''' <summary>The stored record's fields where the Compile_4 record has none (see Not_In_Compile_4).</summary>
    Private Function Merge(stored As String, compile_4 As String) As String
        Dim a = Fields(stored)
        Dim b = Fields(compile_4)
        For i = 0 To Math.Min(b.Count, Compile_4_Fields) - 1
            If Not_In_Compile_4.Contains(i) Then Continue For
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

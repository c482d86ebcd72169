' Stand-in server (TPopServer): chat, and what a person needs to be reached by it. Conversations
' (chat_rooms, one JSON record a room: its call, title and members) and their messages
' (chat_messages, Chat.Msg__Detail.Compile records numbered by AutoNum, grouped by room) are kept in
' the store. A member's TPop learns of a room or a message through the sync log: 2400
' (Chat_Start__User: Target_ID = Emp_ID, Data_Target = room) makes it fetch the room (20010) and open
' its window; 2500 (Chat_User__Msg: Data_Target = the message's AutoNum) makes it fetch that message
' (20030) into the room's open window. A member whose window is not open (never fetched, or closed:
' 20040) is sent 2400 again, so the room opens with all its messages.
' A signed-in TPop is a device: its logon (7600) sets the person's app status (per_status,
' Personnel.Mgr.Per_Status__Detail records, which the board reads as "has the app") and is announced
' as 1025, its logoff (7700) as 1027; 105 answers one person's status.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports Msg = WelroTra.PRIRELOR.Chat.Msg__Detail
Imports Participant = WelroTra.PRIRELOR.Chat.Participant__Detail
Imports Per_Status = WelroTra.PRIRELOR.Personnel.Mgr.Per_Status__Detail

Public Module Chat
    Public Class Member
        ''' <summary>Participant__Detail.ID: the Emp_ID of a user, else the centre's or location's ID.</summary>
        Public ID As Long
        Public Type_Of As Integer
        Public Loc_ID As Long
        ''' <summary>The member's window on this room is open (it fetched the room or wrote in it and has not left).</summary>
        Public In_Room As Boolean
    End Class

    Public Class Room
        Public Room_ID As Long
        Public Call_UID As Guid
        Public Call_ID As Long
        Public Loc_ID As Long
        Public Title As String
        Public Created_By As Long
        Public Members As New List(Of Member)
    End Class

    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 20000 (board chat panel / frm_New_Chat): a new conversation, s1 = Msg__Detail.Compile & Participant__Detail.Compile.
        add("Active_Jobs", 20000, AddressOf New_Room)
        ' 20001 (board "ETA Request" / "Message Tech"): s = {Msg, Participant, from Per_ID, to Per_ID, title},
        ' l = {Call_ID, Loc_ID}, g = {Call_UID}; the call's room with that tech, answered with the stored message.
        add("Active_Jobs", 20001, AddressOf Call_Message)
        ' 20021 (frm_Chat): a message in a room, s1 = Msg__Detail.Compile; answers its AutoNum.
        add("Active_Jobs", 20021, AddressOf Room_Message)
        ' 20010 (on 2400): every message of the room l1; 20030 (on 2500): the message l1.
        add("Active_Jobs", 20010, AddressOf Room_Messages)
        add("Active_Jobs", 20030, Function(r) Admin_Store.One("chat_messages", r.L_(0).ToString))
        ' 20040 (frm_Chat closing): s1 = Msg__Detail of the room; the window is no longer open.
        add("Active_Jobs", 20040, AddressOf Leave_Room)
        ' 105 (on 1025/1026): the app status of the person s1, a Per_Status__Detail record.
        add("Personnel", 105, Function(r) Admin_Store.One("per_status", r.S_(0)))
        ' 20200 / 20210 report designs of the master account l1 (ucReport_Designer, uc_Published_Reports):
        ' JSON lists of what the report_designs table holds (Report_Designs keeps them).
        add("Location_Settings", 20200, Function(r) Json_List(Store.T("report_designs").All().Where(Function(x) x.Group = r.L_(0))))
        add("Location_Settings", 20210, Function(r) Json_List(Store.T("report_designs").All().Where(Function(x) x.Group = r.L_(0))))
    End Sub

    Private Function Json_List(recs As IEnumerable(Of Record)) As String
        Return "[" & String.Join(",", recs.OrderBy(Function(x) x.Num).Select(Function(x) x.Data)) & "]"
    End Function

#Region "Rooms and messages"
    Private Function Get_Room(room_ID As Long) As Room
        Dim rec = Store.T("chat_rooms").Get(room_ID.ToString)
        Return If(rec Is Nothing, Nothing, JsonConvert.DeserializeObject(Of Room)(rec.Data))
    End Function

    Private Sub Keep(rm As Room)
        Store.T("chat_rooms").Put(rm.Room_ID.ToString, rm.Room_ID, rm.Loc_ID, JsonConvert.SerializeObject(rm))
    End Sub

    Private Function Member_Of(rm As Room, emp_ID As Long) As Member
        Return rm.Members.FirstOrDefault(Function(m) m.Type_Of = Participant.Participant_Types.User AndAlso m.ID = emp_ID)
    End Function

    Private Function New_Room_Of(r As Req, p As Participant, call_UID As Guid, call_ID As Long, loc_ID As Long, title As String) As Room
        Dim rm As New Room With {.Room_ID = Store.T("chat_rooms").Next_Num(1), .Call_UID = call_UID, .Call_ID = call_ID,
                                 .Loc_ID = If(loc_ID = 0, r.LID, loc_ID), .Title = title, .Created_By = r.Session.Emp_ID}
        rm.Members.Add(New Member With {.ID = r.Session.Emp_ID, .Type_Of = Participant.Participant_Types.User, .Loc_ID = rm.Loc_ID})
        If Not (p.Type_Of = Participant.Participant_Types.User AndAlso p.ID = r.Session.Emp_ID) Then
            rm.Members.Add(New Member With {.ID = p.ID, .Type_Of = p.Type_Of, .Loc_ID = p.Loc_ID})
        End If
        Return rm
    End Function

    ''' <summary>Stores the message in the room under the next AutoNum, from the signed-in sender; returns it as stored.</summary>
    Private Function Store_Message(r As Req, m As Msg, rm As Room) As Msg
        Dim t = Store.T("chat_messages")
        m.AutoNum = t.Next_Num(1)
        m.Room_ID = rm.Room_ID
        m.Created_By = r.Session.Emp_ID
        m.Created_By__Per_ID = r.Session.Per_ID
        If m.Call1_UID = Guid.Empty Then m.Call1_UID = rm.Call_UID
        If m.Created_On.Year < 2000 Then m.Created_On = Date.UtcNow
        If String.IsNullOrEmpty(m.Created_By__Name) Then m.Created_By__Name = r.Session.Per_ID
        t.Put(m.AutoNum.ToString, m.AutoNum, rm.Room_ID, m.Compile())
        Log.Write("chat: room " & rm.Room_ID & " message " & m.AutoNum & " from " & r.Session.Per_ID & ": " & m.Msg_Body)
        Return m
    End Function

    ''' <summary>Every user member but the sender hears of it: 2500 when its window is open, else 2400 (the room opens).</summary>
    Private Sub Deliver(rm As Room, m As Msg)
        For Each mb In rm.Members.Where(Function(x) x.Type_Of = Participant.Participant_Types.User AndAlso x.ID <> m.Created_By)
            If mb.In_Room Then
                SyncLog.Add(2500, mb.ID, , rm.Loc_ID, m.AutoNum.ToString)
            Else
                SyncLog.Add(2400, mb.ID, , rm.Loc_ID, rm.Room_ID.ToString)
            End If
        Next
    End Sub

    Private Function Read_Start(block As String, ByRef p As Participant) As Msg
        Dim m As New Msg
        m.DeCompile(block)
        p = New Participant
        p.DeCompile(block)
        Return m
    End Function

    Private Function New_Room(r As Req) As String
        Dim p As Participant = Nothing
        Dim m = Read_Start(r.S_(0), p)
        If p.ID = 0 Then Return ""
        SyncLock Lock
            Dim rm = New_Room_Of(r, p, Guid.Empty, 0, r.LID, "")
            Store_Message(r, m, rm)
            Keep(rm)
            ' The sender's window opens too, from the same announcement.
            Deliver(rm, m)
            SyncLog.Add(2400, r.Session.Emp_ID, , rm.Loc_ID, rm.Room_ID.ToString)
        End SyncLock
        Return m.Compile()
    End Function

    Private Function Call_Message(r As Req) As String
        Dim m As New Msg
        m.DeCompile(r.S_(0))
        Dim p As New Participant
        p.DeCompile(r.S_(1))
        If p.ID = 0 Then Return ""
        Dim call_UID = r.G_(0)
        SyncLock Lock
            Dim rm As Room = Nothing
            For Each rec In Store.T("chat_rooms").All()
                Dim x = JsonConvert.DeserializeObject(Of Room)(rec.Data)
                If call_UID <> Guid.Empty AndAlso x.Call_UID = call_UID AndAlso Member_Of(x, r.Session.Emp_ID) IsNot Nothing AndAlso
                   x.Members.Any(Function(mb) mb.Type_Of = p.Type_Of AndAlso mb.ID = p.ID) Then rm = x : Exit For
            Next
            If rm Is Nothing Then rm = New_Room_Of(r, p, call_UID, r.L_(0), r.L_(1), r.S_(4))
            ' The sender's window opens on this reply.
            Member_Of(rm, r.Session.Emp_ID).In_Room = True
            Store_Message(r, m, rm)
            Keep(rm)
            Deliver(rm, m)
        End SyncLock
        Return m.Compile()
    End Function

    Private Function Room_Message(r As Req) As String
        Dim m As New Msg
        m.DeCompile(r.S_(0))
        SyncLock Lock
            Dim rm = Get_Room(m.Room_ID)
            If rm Is Nothing Then Return "0"
            Dim me_ = Member_Of(rm, r.Session.Emp_ID)
            If me_ Is Nothing Then
                me_ = New Member With {.ID = r.Session.Emp_ID, .Type_Of = Participant.Participant_Types.User, .Loc_ID = rm.Loc_ID}
                rm.Members.Add(me_)
            End If
            me_.In_Room = True
            Store_Message(r, m, rm)
            Keep(rm)
            Deliver(rm, m)
        End SyncLock
        Return m.AutoNum.ToString
    End Function

    Private Function Room_Messages(r As Req) As String
        SyncLock Lock
            Dim rm = Get_Room(r.L_(0))
            If rm Is Nothing Then Return ""
            Dim me_ = Member_Of(rm, r.Session.Emp_ID)
            If me_ IsNot Nothing AndAlso Not me_.In_Room Then me_.In_Room = True : Keep(rm)
        End SyncLock
        Return Paging.Concat(Store.T("chat_messages").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num))
    End Function

    Private Function Leave_Room(r As Req) As String
        Dim m As New Msg
        m.DeCompile(r.S_(0))
        SyncLock Lock
            Dim rm = Get_Room(m.Room_ID)
            If rm Is Nothing Then Return "False"
            Dim me_ = Member_Of(rm, r.Session.Emp_ID)
            If me_ IsNot Nothing Then me_.In_Room = False : Keep(rm)
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "The app status of a signed-in device"
    ''' <summary>
    ''' From Handlers.Device: a logon (7600, s3 = Login_Fields JSON) makes the person "Online" with the
    ''' device's version and name, announced as 1025; a logoff (7700) "Offline", announced as 1027.
    ''' </summary>
    Public Sub App_Status(r As Req, logged_On As Boolean?)
        If Not logged_On.HasValue OrElse String.IsNullOrEmpty(r.Session.Per_ID) Then Return
        Dim t = Store.T("per_status")
        Dim s As New Per_Status
        Dim old = t.Get(r.Session.Per_ID)
        If old Is Nothing Then
            s.Per_ID = r.Session.Per_ID
        Else
            s.DeCompile(old.Data & "")
        End If
        s.Last_Updated = Date.UtcNow
        s.Status = If(logged_On.Value, "Online", "Offline")
        If logged_On.Value Then
            Dim f = JsonConvert.DeserializeObject(Of Personnel.Login_Fields)(If(r.S_(2), ""))
            If f IsNot Nothing Then s.App_Version = f.Device_Ver : s.Comment = f.Device_Name
        End If
        t.Put(s.Per_ID, r.Session.Emp_ID, r.Session.MA_ID, s.Compile())
        SyncLog.Add(If(logged_On.Value, 1025, 1027), r.Session.Emp_ID, , , s.Per_ID)
        ' A TPop starting or ending has no chat window open: its rooms open again on their next message.
        SyncLock Lock
            For Each rec In Store.T("chat_rooms").All()
                Dim rm = JsonConvert.DeserializeObject(Of Room)(rec.Data)
                Dim mb = Member_Of(rm, r.Session.Emp_ID)
                If mb IsNot Nothing AndAlso mb.In_Room Then mb.In_Room = False : Keep(rm)
            Next
        End SyncLock
    End Sub
#End Region

End Module

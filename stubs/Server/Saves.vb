' Stand-in server (TPopServer): the saves whose records the board's load hands out (Board.vb): the
' master accounts' schedules and their shifts (uc_Schedule_List, uc_Shift_Setup), the zone maps
' (frm_Map_Editor_v2, frm_Map_Editor); and the digital accounting screen's pay-period notes and
' the notice a board sends when it opens a call (97002). Each save is kept with a new stamp and
' announced in the sync log with the header the Syncer applies (3000, 3010, 3011, 1003).
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Scheduling

Public Module Saves
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' Schedules (Schedule__Detail.Compile, group = MA_ID): 3100 a new one and 3130 a clone of
        ' g1's (s1 = it, l1 = the sender's connection), 3120 a change, 3170 a delete (g1); 3110 those
        ' of master account l1; 3140 one by g1, as the Syncer fetches on 3000.
        add("Location_Settings", 3100, Function(r) Save_Schedule(r, True))
        add("Location_Settings", 3130, Function(r) Save_Schedule(r, True))
        add("Location_Settings", 3120, Function(r) Save_Schedule(r, False))
        add("Location_Settings", 3170, AddressOf Delete_Schedule)
        add("Location_Settings", 3110, Function(r) Paging.Concat(Store.T("schedules").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num)))
        add("Location_Settings", 3140, Function(r) If(Store.T("schedules").Get(r.G_(0).ToString)?.Data, "-1"))
        ' Shifts (Shift__Detail.Compile) of schedule g1: 3020 new, 3030 changed, 3050 its tech (s1 =
        ' the shift), 3040 a delete (g = {shift, schedule}); 3002 the schedule's shifts, 50 a page
        ' after shift g2; 3150 one by g1, as the Syncer fetches on 3010.
        add("Location_Settings", 3020, AddressOf Save_Shift)
        add("Location_Settings", 3030, AddressOf Save_Shift)
        add("Location_Settings", 3050, AddressOf Save_Shift)
        add("Location_Settings", 3040, AddressOf Delete_Shift)
        add("Location_Settings", 3002, AddressOf Shifts_Page)
        add("Location_Settings", 3150, Function(r) If(Find_Shift(r.G_(0))?.Data, "-1"))
        ' 110 (the map editors' save): s = {the map, "True" for the alt map, the title, "0" a save or
        ' "1" a replace}, l1 = Loc_ID. The primary map goes where 105/102 read; 103 the alt map of LID.
        add("Location_Settings", 110, AddressOf Save_Map)
        add("Location_Settings", 103, Function(r) If(Store.T("alt_zone_maps").Get(r.LID.ToString)?.Data, ""))
        ' 5006 (Get_DARS; the Syncer on 1003, LID; frm_LocationN, l1): the location's zone settings.
        add("Location_Settings", 5006, AddressOf Zone_Details)
        ' 97002 (a board opens a call: g = {the person's UID, the call}, LID = its location): kept in
        ' the calls_opened log.
        add("Active_Jobs", 97002, Function(r)
                                      Dim t = Store.T("calls_opened")
                                      SyncLock Lock
                                          Dim n = t.Next_Num(1)
                                          t.Put(n.ToString, n, r.LID, r.G_(0).ToString & "*" & r.G_(1).ToString & "*" & r.Session?.Per_ID)
                                      End SyncLock
                                      Return "True"
                                  End Function)
        ' Pay-period notes (Accounting.PP_Drop_Header__Detail, group = MA_ID): 11010 a new one (s1,
        ' l1 = MA_ID; answers its AutoNum), 11020 a change (l = {MA_ID, AutoNum}), 11030 those of l1.
        add("Accounting", 11010, Function(r) Save_Notes(r, True))
        add("Accounting", 11020, Function(r) Save_Notes(r, False))
        add("Accounting", 11030, Function(r) Paging.Concat(Store.T("pp_notes").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num)))
    End Sub

#Region "Schedules and shifts"
    ''' <summary>
    ''' A new schedule (refused when its ID is taken; a clone, 3130, takes copies of g1's shifts) or a
    ''' changed one, stamped Last_Updated; announced as 3000 (Target_UID = Schedule_ID).
    ''' </summary>
    Private Function Save_Schedule(r As Req, isNew As Boolean) As String
        Dim sh As New Schedule__Detail
        sh.DeCompile(r.S_(0))
        If sh.Schedule_ID = Guid.Empty Then Return "False"
        Dim t = Store.T("schedules")
        SyncLock Lock
            Dim old = t.Get(sh.Schedule_ID.ToString)
            If isNew AndAlso old IsNot Nothing Then Return "False"
            sh.Last_Updated = Now
            t.Put(sh.Schedule_ID.ToString, If(old Is Nothing, t.Next_Num(1), old.Num), sh.MA_ID, sh.Compile())
            If r.Header = 3130 Then
                For Each x In Shifts_Of(r.G_(0))
                    Dim s As New Shifts.Shift__Detail
                    s.DeCompile(String.Copy(x.Data))
                    s.id = Guid.NewGuid
                    Put_Shift(sh.Schedule_ID, sh.MA_ID, s)
                Next
            End If
        End SyncLock
        SyncLog.Add(3000, r.L_(0), sh.Schedule_ID, , , sh.MA_ID)
        Return "True"
    End Function

    ''' <summary>3170: l = {the sender's connection, MA_ID}, g1 = the schedule; it goes with its shifts.</summary>
    Private Function Delete_Schedule(r As Req) As String
        SyncLock Lock
            For Each x In Shifts_Of(r.G_(0))
                Store.T("shifts").Remove(x.Key)
            Next
            Return If(Store.T("schedules").Remove(r.G_(0).ToString), "True", "False")
        End SyncLock
    End Function

    ''' <summary>A shift is kept under "schedule/shift" (numbered in the order saved), grouped by MA_ID.</summary>
    Private Sub Put_Shift(schedule_ID As Guid, ma_ID As Long, s As Shifts.Shift__Detail)
        Dim t = Store.T("shifts")
        Dim key = schedule_ID.ToString & "/" & s.id.ToString
        Dim old = t.Get(key)
        t.Put(key, If(old Is Nothing, t.Next_Num(1), old.Num), ma_ID, s.Compile())
    End Sub

    Private Function Shifts_Of(schedule_ID As Guid) As List(Of Record)
        Dim p = schedule_ID.ToString & "/"
        Return Store.T("shifts").All().Where(Function(x) x.Key.StartsWith(p)).OrderBy(Function(x) x.Num).ToList()
    End Function

    Private Function Find_Shift(id As Guid) As Record
        Dim e = "/" & id.ToString
        Return Store.T("shifts").Find(Function(x) x.Key.EndsWith(e))
    End Function

    ''' <summary>3020/3030/3050: s1 = the shift, g1 = its schedule (which must be kept). Announced as 3010.</summary>
    Private Function Save_Shift(r As Req) As String
        Dim s As New Shifts.Shift__Detail
        s.DeCompile(r.S_(0))
        Dim sch = Store.T("schedules").Get(r.G_(0).ToString)
        If s.id = Guid.Empty OrElse sch Is Nothing Then Return "False"
        SyncLock Lock
            Put_Shift(r.G_(0), sch.Group, s)
        End SyncLock
        SyncLog.Add(3010, 0, s.id, , r.G_(0).ToString, sch.Group)
        Return "True"
    End Function

    ''' <summary>3040: g = {the shift, its schedule}. Announced as 3011.</summary>
    Private Function Delete_Shift(r As Req) As String
        If Not Store.T("shifts").Remove(r.G_(1).ToString & "/" & r.G_(0).ToString) Then Return "False"
        SyncLog.Add(3011, 0, r.G_(0), , r.G_(1).ToString, r.L_(0))
        Return "True"
    End Function

    ''' <summary>3002: the shifts of schedule g1 after shift g2 (Guid.Empty: from the first), 50 at most.</summary>
    Private Function Shifts_Page(r As Req) As String
        Dim all = Shifts_Of(r.G_(0))
        Dim start = 0
        If r.G_(1) <> Guid.Empty Then start = all.FindIndex(Function(x) x.Key.EndsWith("/" & r.G_(1).ToString)) + 1
        Return Paging.Concat(all.Skip(start).Take(50))
    End Function
#End Region

#Region "Zone maps"
    ''' <summary>
    ''' 110: the primary map (zone_maps, numbered by Loc_ID) is announced as 1003, on which every
    ''' board fetches it (102) and its zone settings (5006); the alt map is kept apart (103).
    ''' </summary>
    Private Function Save_Map(r As Req) As String
        Dim loc_ID = r.L_(0)
        If loc_ID = 0 OrElse String.IsNullOrEmpty(r.S_(0)) Then Return "False"
        Dim loc = Store.T("locations").Get(loc_ID.ToString)
        Dim alt = r.S_(1).ToUpperInvariant = "TRUE"
        Store.T(If(alt, "alt_zone_maps", "zone_maps")).Put(loc_ID.ToString, loc_ID, If(loc Is Nothing, 0, loc.Group), r.S_(0))
        Log.Write("zone map " & loc_ID & ": " & r.S_(2))
        If Not alt Then SyncLog.Add(1003, 0, , loc_ID)
        Return "True"
    End Function

    Private Function Zone_Details(r As Req) As String
        Dim rec = Store.T("locations").Get(If(r.LID <> 0, r.LID, r.L_(0)).ToString)
        If rec Is Nothing Then Return ""
        Dim l As New Location.Location__Detail
        l.Decompile_v5(String.Copy(rec.Data))
        Return l.Zone_Details
    End Function
#End Region

    ''' <summary>11010 / 11020: s1 = PP_Drop_Header__Detail.Compile; a new one is given the next AutoNum.</summary>
    Private Function Save_Notes(r As Req, isNew As Boolean) As String
        Dim h As New Accounting.PP_Drop_Header__Detail
        h.DeCompile(r.S_(0))
        Dim t = Store.T("pp_notes")
        SyncLock Lock
            If isNew Then
                h.AutoNum = t.Next_Num(1)
            Else
                h.AutoNum = r.L_(1)
                If t.Get(h.AutoNum.ToString) Is Nothing Then Return "False"
            End If
            h.MA_ID = r.L_(0)
            t.Put(h.AutoNum.ToString, h.AutoNum, h.MA_ID, h.Compile())
        End SyncLock
        Return If(isNew, h.AutoNum.ToString, "True")
    End Function
End Module

' Stand-in server (TPopServer): what the call board asks for as it loads (the schedules, the zone
' maps' check; its digital accounts 6500 are in Digital.vb) and the digital accounting screen's
' job tallies.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls

Public Module Board
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 3160 (Scheduling.Schedule_Manager.Setup): the schedules of the master accounts in l,
        ' Schedule__Detail.Compile records (group = MA_ID).
        add("Location_Settings", 3160, Function(r) Of_Groups("schedules", r.l))
        ' 105 (Mapping.Map_Manager.Verification__Start): the locations in l whose zone map changed
        ' after s1, then 102 one location's map (Zone_Map__Detail.Compile, "X" for none).
        add("Location_Settings", 105, AddressOf Maps_Changed)
        add("Location_Settings", 102, Function(r) If(Store.T("zone_maps").Get(r.L_(0).ToString)?.Data, "X"))
        ' Tallies of the closed jobs completed between s1 and s2 in the locations of l, by the close
        ' packet's process flag: 2012 (2010) per tech, 2022 (2020) per location.
        add("Accounting", 2012, Function(r) Tallies(r, True))
        add("Accounting", 2010, Function(r) Tallies(r, True))
        add("Accounting", 2022, Function(r) Tallies(r, False))
        add("Accounting", 2020, Function(r) Tallies(r, False))
    End Sub

    Private Function Of_Groups(table As String, ids As Long()) As String
        Dim h As New HashSet(Of Long)(ids)
        Return Paging.Concat(Store.T(table).All().Where(Function(x) h.Contains(x.Group)).OrderBy(Function(x) x.Num))
    End Function

    ''' <summary>
    ''' "x" when no map of these locations changed after s1; else the newest change's date,
    ''' "AK39A3" and the locations' ids, each ended by ",".
    ''' </summary>
    Private Function Maps_Changed(r As Req) As String
        Dim since = Stamps.Parse(r.S_(0)).ToString(Stamps.Format)
        Dim locs As New HashSet(Of Long)(r.l)
        Dim changed = Store.T("zone_maps").All().Where(Function(x) locs.Contains(x.Num) AndAlso String.CompareOrdinal(x.Stamp, since) > 0).ToList()
        If changed.Count = 0 Then Return "x"
        Return changed.Max(Function(x) x.Stamp) & "AK39A3" & String.Concat(changed.Select(Function(x) x.Num & ","))
    End Function

    ''' <summary>
    ''' frm_Digital_Accounting.Tot_Detail records: the tech's Per_ID (or the location's id), then the
    ''' jobs under process flags 0 to 3, each ended by "|", and "~". Every location asked for gets
    ''' its record; a tech, once it has a job.
    ''' </summary>
    Private Function Tallies(r As Req, by_Tech As Boolean) As String
        Dim dt_From = Date_TS.set_SDT(r.S_(0)), dt_To = Date_TS.set_SDT(r.S_(1))
        Dim locs As New HashSet(Of Long)(r.l)
        Dim counts As New Dictionary(Of String, Integer())
        If Not by_Tech Then
            For Each id In r.l
                counts(id.ToString) = New Integer(3) {}
            Next
        End If
        For Each rec In Store.T("closed_calls").All().Where(Function(x) locs.Contains(x.Group))
            Dim c As New Call__Detail
            c.DeCompile_5(String.Copy(rec.Data))
            If c.StatusDate.CompleteJob < dt_From OrElse c.StatusDate.CompleteJob > dt_To Then Continue For
            Dim key = If(by_Tech, c.Tech_Direct, c.Loc_ID.ToString)
            If String.IsNullOrEmpty(key) Then Continue For
            Dim cp = Packet_Of(c)
            If cp.Process_Status < 0 OrElse cp.Process_Status > 3 Then Continue For
            If Not counts.ContainsKey(key) Then counts(key) = New Integer(3) {}
            counts(key)(cp.Process_Status) += 1
        Next
        Return String.Concat(counts.Select(Function(kv) kv.Key & "|" & String.Join("|", kv.Value) & "|~"))
    End Function
End Module

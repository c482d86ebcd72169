' Stand-in server (TPopServer): more of the calls' asks. A stored call's referral changed from its
' view (10000); the board's test-call generator's customer (98000), taken from a call kept at the
' location; the Contacts list (Location_Settings 2000, from the contacts table of
' frm_Talvadex_List.C_Detail records, one number each) and the Opening Techniques (8000, from the
' opening_techniques table of Vehicles.OT__Detail records), both seeded on the first run.
Imports Newtonsoft.Json
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls

Public Module Referrals_And_Contacts
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 10000 (the call view's Change Referral: s1 = the referral, "" for none; l = {Call_ID, 6, MA_ID}, g1 = Call_UID).
        add("Active_Jobs", 10000, AddressOf Change_Referral)
        ' 98000 (CallGenerator: s = {business wanted, before}, l = {MA_ID, Loc_ID}): a kept call's customer as JSON, "" when none.
        add("Active_Jobs", 98000, AddressOf Test_Customer)
        ' 2000 (Contacts): records "location bj&( state bj&( 0 bj&( title bj&( entries" apart by "0I98X", entries "title RS*) number 5R|q".
        add("Location_Settings", 2000, Function(r) Contacts())
        ' 8000 (Opening Techniques: l1 = the highest ANum the client has): the next page of OT__Detail records.
        add("Location_Settings", 8000, Function(r) String.Concat(Store.T("opening_techniques").All().Where(Function(x) x.Num > r.L_(0)).OrderBy(Function(x) x.Num).Take(Config.Page_Size).Select(Function(x) x.Data)))
    End Sub

    ''' <summary>The call's referral, on the active or the closed record; an active call is announced changed (1031).</summary>
    Private Function Change_Referral(r As Req) As String
        For Each table In {"calls", "closed_calls"}
            Dim t = Store.T(table)
            Dim rec = If(r.G_(0) = Guid.Empty, Nothing, t.Get(r.G_(0).ToString))
            If rec Is Nothing AndAlso r.L_(0) <> 0 Then rec = t.Find(Function(x) x.Num = r.L_(0))
            If rec Is Nothing Then Continue For
            Dim c = Call_Store.Read(rec.Data)
            c.Referral = r.S_(0)
            t.Put(rec.Key, rec.Num, rec.Group, c.Compile_5())
            If table = "calls" Then SyncLog.Add(1031, c.Call_ID, c.Call_UID, c.Loc_ID, r.PID)
            Return "True"
        Next
        Return "False"
    End Function

    ''' <summary>The customer of the last call kept at the location dispatched before the given time (else the first), a business when asked.</summary>
    Private Function Test_Customer(r As Req) As String
        Dim before = Date_TS.set_SDT(r.S_(1))
        Dim kept = Store.T("calls").All().Concat(Store.T("closed_calls").All()).
            Select(Function(x) Call_Store.Read(x.Data)).
            Where(Function(c) c.Loc_ID = r.L_(1) AndAlso (r.S_(0) <> "True" OrElse c.Business <> "")).
            OrderBy(Function(c) c.StatusGMTDate.Dispatched).ToList()
        If kept.Count = 0 Then Return ""
        Dim pick = If(kept.LastOrDefault(Function(c) c.StatusGMTDate.Dispatched <= before), kept(0))
        Return JsonConvert.SerializeObject(New With {.Sub_Area = pick.LocCity, .Customer_Zone = pick.Selected_Zone, .Customer_Add = pick.Address,
                                                     .Customer_Bus = pick.Business, .Customer_ZipCode = pick.Customer_ZipCode, .GPS_Lat = pick.GPS_Lat, .GPS_Lon = pick.GPS_Lon})
    End Function

    ''' <summary>The contacts grouped by location, state and title, each group's numbers as its entries.</summary>
    Private Function Contacts() As String
        Dim list = Store.T("contacts").All().OrderBy(Function(x) x.Num).Select(Function(x)
                                                                                   Dim c As New frm_Talvadex_List.C_Detail
                                                                                   c.DeCompile(x.Data)
                                                                                   Return c
                                                                               End Function)
        Dim out As String = ""
        For Each g In list.GroupBy(Function(c) c.Location & vbTab & c.State & vbTab & c.Proper_Title)
            Dim f = g.First()
            out &= f.Location & "bj&(" & f.State & "bj&(" & "0" & "bj&(" & f.Proper_Title & "bj&(" &
                   String.Concat(g.Select(Function(c) c.Number_Title & "RS*)" & c.Number & "5R|q")) & "bj&(" & "0I98X"
        Next
        Return out
    End Function
End Module

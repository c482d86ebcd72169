' Stand-in server (TPopServer): the requests it answers, by section and header (the same header
' means different things in different sections). Each reads or changes the store; a request no
' handler knows answers empty and is logged with its section and arguments.
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR

Public Module Handlers
    Private ReadOnly Table As New Dictionary(Of String, Func(Of Req, String))

    Private Sub Add(section As String, header As Integer, h As Func(Of Req, String))
        Table(section & "/" & header) = h
    End Sub

    Public Function Handle(r As Req) As String
        Dim h As Func(Of Req, String) = Nothing
        If Not Table.TryGetValue(r.Section & "/" & r.Header, h) Then
            Log.Unknown(r)
            Return ""
        End If
        Try
            Return If(h(r), "")
        Catch ex As Exception
            Log.Write("ERROR " & r.Section & " " & r.Header & ": " & ex.ToString() & vbLf & "  " & r.Describe())
            Return ""
        End Try
    End Function

    Sub New()
        '--- Personnel -------------------------------------------------------------------------
        ' 101: personnel changed since the cursor (s1 = "cursor*TRUE|FALSE"), Personnel__Detail.Compile_v5 records.
        Add("Personnel", 101, Function(r) Paging.By_Stamp(Store.T("personnel").All(), Paging.Cursor_Of(r.S_(0))))
        ' 108: after the paging, from the cache's date: the people taken off the roster (deleted or archived) since then.
        Add("Personnel", 108, Function(r) Paging.By_Stamp(Store.T("personnel").All().Where(AddressOf Off_Roster), r.S_(0)))
        ' 102: the people's app status (Personnel.Mgr.Per_Status__Detail), paged by position.
        Add("Personnel", 102, Function(r) Paging.By_Offset(Store.T("per_status").All().OrderBy(Function(x) x.Key).ToList(), Offset_Of(r.S_(0))))
        ' 5111 a person saved; 110 (s1 = Per_ID) and 111 (l1 = Emp_ID) one person, as the Syncer fetches on 1020.
        Add("Personnel", 5111, AddressOf Admin_Store.Save_Person)
        ' 5140 a person moved to another master account (the master-account mover).
        Add("Personnel", 5140, AddressOf Admin_Store.Move_Person)
        Add("Personnel", 110, Function(r) Admin_Store.One("personnel", r.S_(0)))
        Add("Personnel", 111, AddressOf Admin_Store.Person_By_Emp_ID)
        ' 3400: the user's settings (strucMy_Settings.Compile), given back at the next sign-in.
        Add("Personnel", WCF_Engine.Send_Methods.Save_User_Settings, Function(r)
                                                                         Store.T("user_settings").Put(r.Session.Per_ID, r.Session.Emp_ID, r.Session.MA_ID, r.S_(0))
                                                                         Return "True"
                                                                     End Function)

        '--- Location_Settings: the boot ---------------------------------------------------------
        ' 240: every master account, Master_Account__Detail records.
        Add("Location_Settings", WCF_Engine.Commands.Get_MA_List, Function(r) Paging.Concat(Store.T("master_accounts").All().OrderBy(Function(x) x.Num)))
        ' 400 pricing groups, 500 vehicles, 6550 invoice books: those of the master accounts in s1 ("5*9*").
        Add("Location_Settings", 400, Function(r) Of_Accounts("pricing_groups", r.S_(0)))
        Add("Location_Settings", 500, Function(r) Of_Accounts("vehicles", r.S_(0)))
        Add("Location_Settings", 6550, Function(r) Of_Accounts("invoice_books", r.S_(0)))
        ' 5011: locations changed since the cursor (s1) with an id above l1, Location__Detail.Compile_v5 records.
        Add("Location_Settings", 5011, Function(r) Paging.By_Num(Store.T("locations").All(), r.S_(0), r.L_(0)))
        ' 5190: accounts changed since the cursor, of the master accounts in l.
        Add("Location_Settings", WCF_Helper.WCF_Functions.Sync__Accounts, Function(r)
                                                                              Dim mas As New HashSet(Of Long)(r.l)
                                                                              Return Paging.By_Stamp(Store.T("accounts").All().Where(Function(x) mas.Count = 0 OrElse mas.Contains(x.Group)), Paging.Cursor_Of(r.S_(0)))
                                                                          End Function)
        ' 7000 SVP rules, 5030 boards, 5180 sub areas: changed since the cursor.
        Add("Location_Settings", 7000, Function(r) Paging.By_Stamp(Store.T("svp").All(), Paging.Cursor_Of(r.S_(0))))
        Add("Location_Settings", 5030, Function(r) Paging.By_Stamp(Store.T("bb").All(), Paging.Cursor_Of(r.S_(0))))
        Add("Location_Settings", TCP_Base.IShared_TCP.Server_Ops.Sub_Areas__SYNC, Function(r) Paging.By_Stamp(Store.T("sub_areas").All(), Paging.Cursor_Of(r.S_(0))))
        ' 7200 access levels, 7400 dispatch centres: paged by position.
        Add("Location_Settings", 7200, Function(r) Paging.By_Offset(Store.T("access_levels").All().OrderBy(Function(x) x.Num).ToList(), Offset_Of(r.S_(0))))
        Add("Location_Settings", 7400, Function(r) Paging.By_Offset(Store.T("dispatch_centers").All().OrderBy(Function(x) x.Num).ToList(), Offset_Of(r.S_(0))))
        ' 7210: the access profiles.
        Add("Location_Settings", 7210, Function(r) Paging.Concat(Store.T("access_profiles").All().OrderBy(Function(x) x.Num)))
        ' 7340 skill groups: all of them when any changed after s1's date, else nothing.
        Add("Location_Settings", WCF_Engine.Commands.Get_sg_List, Function(r) If(Changed_Since("skill_groups", r.S_(0)), Paging.Concat(Store.T("skill_groups").All().OrderBy(Function(x) x.Num)), ""))
        ' 7350 skill sets: likewise, led by the newest change's date and "*".
        Add("Location_Settings", WCF_Engine.Commands.Get_sS_List, Function(r)
                                                                      If Not Changed_Since("skill_sets", r.S_(0)) Then Return ""
                                                                      Dim all = Store.T("skill_sets").All()
                                                                      Return all.Max(Function(x) x.Stamp) & "*" & Paging.Concat(all.OrderBy(Function(x) x.Num))
                                                                  End Function)
        ' 4100: the job stages, a JSON list of Stages__Detail.
        Add("Location_Settings", 4100, Function(r) "[" & String.Join(",", Store.T("stages").All().OrderBy(Function(x) x.Num).Select(Function(x) x.Data)) & "]")
        ' 6020 makes; 6030 models, in three parts (l1 = 1..3) that the client joins.
        Add("Location_Settings", 6020, Function(r) Paging.Concat(Store.T("makes").All().OrderBy(Function(x) x.Num)))
        Add("Location_Settings", 6030, Function(r)
                                           Dim all = Store.T("models").All().OrderBy(Function(x) x.Num).ToList()
                                           Dim part = CInt(Math.Max(1, Math.Min(3, r.L_(0))))
                                           Return Paging.Concat(all.Where(Function(x, i) i * 3 \ Math.Max(1, all.Count) = part - 1))
                                       End Function)
        ' 5600: the locations this user works, "*"-separated Loc_IDs.
        Add("Location_Settings", WCF_Engine.Messaging.Codes.Location_Gather, AddressOf Location_Gather)

        '--- Location_Settings: saves of the boot's records, and the fetches the Syncer makes on their sync entries
        Add("Location_Settings", 5001, AddressOf Admin_Store.Save_Location)
        ' 4990 a location moved to another master account (the master-account mover).
        Add("Location_Settings", 4990, AddressOf Admin_Store.Move_Location)
        Add("Location_Settings", 5020, Function(r) Admin_Store.One("locations", r.L_(0).ToString))
        Add("Location_Settings", 5150, AddressOf Admin_Store.Save_Sub_Area)
        Add("Location_Settings", 5160, AddressOf Admin_Store.Save_Sub_Area)
        Add("Location_Settings", 5170, AddressOf Admin_Store.Delete_Sub_Area)
        Add("Location_Settings", 5050, AddressOf Admin_Store.Save_Account)
        Add("Location_Settings", 5061, AddressOf Admin_Store.Save_Account)
        Add("Location_Settings", 5071, AddressOf Admin_Store.Delete_Account)
        Add("Location_Settings", 5080, Function(r) Admin_Store.One("accounts", r.G_(0).ToString))
        Add("Location_Settings", 200, AddressOf Admin_Store.New_Master_Account)
        Add("Location_Settings", 210, AddressOf Admin_Store.Save_Master_Account)
        Add("Location_Settings", WCF_Engine.Commands.MA_Action, AddressOf Admin_Store.Save_MA_Settings)
        Add("Location_Settings", 320, Function(r) Admin_Store.One("master_accounts", r.L_(0).ToString))
        Add("Location_Settings", 5310, AddressOf Admin_Store.MA_Settings)
        ' Pricing profiles: 12000 one by its ID (l1), 12105 a save; 12500 (the board's "LS pricing
        ' profile" buttons, l1 = which button) the master pricing profile.
        Add("Location_Settings", 12000, Function(r) Admin_Store.One("pricing_profiles", r.L_(0).ToString))
        Add("Active_Jobs", 12000, Function(r) Admin_Store.One("pricing_profiles", r.L_(0).ToString))
        Add("Location_Settings", 12105, AddressOf Admin_Store.Save_Profile)
        Add("Location_Settings", 12500, Function(r) Admin_Store.One("pricing_profiles", Admin_Store.Master_Profile_ID.ToString))
        ' 12330 / 12340 (the v3 profile editor's Brand / Vendor Filter, l1 = the profile): the part
        ' brands and vendors its analysis offers, "|" between. The parts catalogue is not here: the
        ' brands are the two the client's own e-commerce part methods name; no vendor is known.
        Add("Location_Settings", 12330, Function(r) "Ilco|Xhorse")
        Add("Location_Settings", 12340, Function(r) "")

        '--- Active_Jobs -----------------------------------------------------------------------
        Add("Active_Jobs", WCF_Engine.Commands.Get_Call_List, AddressOf Call_Store.Call_List)
        Add("Active_Jobs", 202, AddressOf Call_Store.New_Call)
        Add("Active_Jobs", 230, Function(r) Call_Store.Change_Call(r, True))
        Add("Active_Jobs", 210, Function(r) Call_Store.Change_Call(r, False))
        Add("Active_Jobs", 260, Function(r) Call_Store.Get_Call(r.G_(0), 0))
        Add("Active_Jobs", 251, Function(r) Call_Store.Get_Call(Guid.Empty, r.L_(0)))
        Add("Active_Jobs", 252, Function(r) Call_Store.Get_Call(Guid.Empty, r.L_(0)))
        Add("Active_Jobs", 155, AddressOf Call_Store.Full_Call)
        ' The board's status packets (status, tech, cancel), ETA, and closes.
        Add("Active_Jobs", 2101, AddressOf Call_Store.Change_Status)
        Add("Active_Jobs", 1500, AddressOf Call_Store.Change_ETA)
        Add("Active_Jobs", 5000, AddressOf Call_Store.Close_Call)
        Add("Active_Jobs", 5001, AddressOf Call_Store.Close_Call)
        Add("Active_Jobs", 5020, AddressOf Call_Store.Close_Call)
        ' 7600 device logon (s = {"1", "", Login_Fields JSON}, g1 = the device), 7700 logoff, 7500 heartbeat.
        Add("Active_Jobs", 7600, Function(r) Device(r, True))
        Add("Active_Jobs", 7700, Function(r) Device(r, False))
        Add("Active_Jobs", 7500, Function(r) Device(r, Nothing))
        ' 100000, the Syncer's half-hourly tune-up (s1 = version, l1 = MA_ID, pKey): "1" would end the
        ' client, which this server never asks for; it checks the key and notes the version.
        Add("Active_Jobs", 100000, Function(r)
                                       Log.Write("tune-up: " & r.Session.Per_ID & " version " & r.S_(0) & If(r.pKey = r.Session.pKey, "", " (wrong key)"))
                                       Return "0"
                                   End Function)
        Chat.Register(AddressOf Add)
        Admin.Register(AddressOf Add)
        Reports.Register(AddressOf Add)
        Board.Register(AddressOf Add)
        Search.Register(AddressOf Add)
        Digitals.Register(AddressOf Add)
        Saves.Register(AddressOf Add)
        Complaints.Register(AddressOf Add)
        Email_Store.Register(AddressOf Add)
        Call_Menu_And_Event_Log.Register(AddressOf Add)
        Digital_Accounts.Register(AddressOf Add)
        Settings_Lists.Register(AddressOf Add)
        Accountings.Register(AddressOf Add)
        Hourly_And_Aging_Reports.Register(AddressOf Add)
        Account_Changes_And_Event_Inserts.Register(AddressOf Add)
        Receivables.Register(AddressOf Add)
        Digital_Monitor.Register(AddressOf Add)
        Invoice_Settings.Register(AddressOf Add)
        Financial_Reports.Register(AddressOf Add)
        Personnel_Storage_And_Profiles.Register(AddressOf Add)
        Master_Account_Saves.Register(AddressOf Add)
        Lanmenix_Outbound.Register(AddressOf Add)
        Referrals_And_Contacts.Register(AddressOf Add)
        Change_Logs.Register(AddressOf Add)
        Report_Designs.Register(AddressOf Add)
        Nastf_Forms.Register(AddressOf Add)
    End Sub

    Private Function Off_Roster(x As Record) As Boolean
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(x.Data & "")
        Return p.Status = Sync.Sync_Status.Deleted OrElse p.Status = Sync.Sync_Status.Archived
    End Function

    Private Function Offset_Of(s As String) As Long
        Dim v As Long
        Long.TryParse(Paging.Cursor_Of(s), v)
        Return v
    End Function

    Private Function Of_Accounts(table As String, ids As String) As String
        Dim mas = Paging.Id_List(ids)
        Return Paging.Concat(Store.T(table).All().Where(Function(x) mas.Contains(x.Group)).OrderBy(Function(x) x.Num))
    End Function

    Private Function Changed_Since(table As String, since As String) As Boolean
        Dim c = Stamps.Parse(since).ToString(Stamps.Format)
        Return Store.T(table).All().Any(Function(x) String.CompareOrdinal(x.Stamp, c) > 0)
    End Function

    ''' <summary>
    ''' s = {Per_ID, JobTitle}: an administrator (JobTitle 100, as the client's is_Admin) works every
    ''' location, anyone else those of their master account and their own master location.
    ''' </summary>
    Private Function Location_Gather(r As Req) As String
        Dim pr = Store.T("personnel").Get(r.S_(0))
        Dim p As New Personnel.Personnel__Detail
        If pr IsNot Nothing Then p.Decompile_v5(pr.Data & "")
        Dim admin = r.S_(1) = "100" OrElse p.JobTitle = 100
        Dim ids = Store.T("locations").All().Where(Function(x) admin OrElse x.Group = p.MA_ID OrElse x.Num = p.Master_Location_New) _
                                            .OrderBy(Function(x) x.Num).Select(Function(x) x.Num.ToString & "*")
        Return String.Concat(ids)
    End Function

    ''' <summary>The device's logon state (devices table, keyed by the device's Guid): on, off, or Nothing for a heartbeat.</summary>
    Private Function Device(r As Req, logged_On As Boolean?) As String
        Dim id = r.G_(0)
        Dim t = Store.T("devices")
        Dim d As Dictionary(Of String, Object)
        Dim old = t.Get(id.ToString)
        d = If(old Is Nothing, New Dictionary(Of String, Object), JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(old.Data))
        d("Per_ID") = r.Session.Per_ID
        d("Emp_ID") = r.Session.Emp_ID
        d("Device_ID") = r.Session.Device_ID
        d("Last_Seen") = Now.ToString(Stamps.Format)
        If logged_On.HasValue Then
            d("Logged_On") = logged_On.Value
            If logged_On.Value Then d("Login_Fields") = r.S_(2) : d("Logon") = Now.ToString(Stamps.Format) Else d("Logoff") = Now.ToString(Stamps.Format)
        End If
        t.Put(id.ToString, r.Session.Device_ID, r.Session.Emp_ID, JsonConvert.SerializeObject(d))
        If logged_On.HasValue Then Log.Write("device " & id.ToString & If(logged_On.Value, " logged on", " logged off") & " (" & r.Session.Per_ID & ")")
        Chat.App_Status(r, logged_On)
        Return "True"
    End Function
End Module

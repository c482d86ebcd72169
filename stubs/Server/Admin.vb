' Stand-in server (TPopServer): the requests of the admin screens opened from the board —
' personnel sign-in names and passwords, a location made from the master account screen, the
' master account's pricing profiles and pricing groups, a location's dispatch centres and the
' people with access to it, a person's applied access profiles and allowed devices. Each reads or
' changes the store, in the text format the screen's own code parses.
Imports WelroTra.PRIRELOR

Public Module Admin
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 7310 / 7320 / 7330 (uc_Personnel "Login Actions", "Reset Password"): s = {value, UID}.
        add("Personnel", 7310, AddressOf Fetch_Username)
        add("Personnel", 7320, AddressOf Update_Username)
        add("Personnel", 7330, AddressOf Update_Password)
        ' 1002 (frm_Master_Account "Create new location"): a new location of the master account.
        add("Advanced", 1002, AddressOf New_Location)
        ' 12200 the master account's pricing profiles; 12010 a new one, 12020 delete, 12030 transfer.
        add("Location_Settings", 12200, AddressOf Profile_List)
        add("Location_Settings", 12010, AddressOf New_Profile)
        add("Location_Settings", 12020, AddressOf Delete_Profile)
        add("Location_Settings", 12030, AddressOf Transfer_Profile)
        ' 12410 (uc_Pricing_Groups): a new pricing group, answered with its number.
        add("Location_Settings", 12410, AddressOf New_Pricing_Group)
        ' 260 a location's dispatch centres (Center_Flag__Detail); 280 one assigned to it.
        add("Location_Settings", 260, AddressOf Center_Flags)
        add("Location_Settings", 280, AddressOf Assign_Center)
        ' 7150 the people with access to a location; 7120 a grant changed, 7112 removed.
        add("Personnel", 7150, AddressOf Location_Personnel)
        add("Personnel", 7120, Function(r) Grant(r, CInt(Val(r.S_(4)))))
        add("Personnel", 7112, Function(r) Grant(r, -1))
        ' 7280 a person's applied access profiles (Access_Applied__Detail); 7260 applied ones.
        add("Personnel", 7280, Function(r) Concat(Store.T("access_applied").All().Where(Function(x) Applied_Of(x).Per_ID = r.S_(0)).OrderBy(Function(x) x.Num)))
        add("Personnel", 7260, AddressOf Apply_Access)
        ' 6100 a person's allowed devices (frm_Personnel__Devices); 6130 one added, 6140 removed.
        add("Personnel", 6100, Function(r) Concat(Store.T("per_devices").All().Where(Function(x) Device_Of(x).Per_ID = r.S_(0)).OrderBy(Function(x) x.Num)))
        add("Personnel", 6130, AddressOf Add_Device)
        add("Personnel", 6140, Function(r) If(Store.T("per_devices").Remove(r.L_(0).ToString), "True", "False"))
    End Sub

    Private Function Concat(recs As IEnumerable(Of Record)) As String
        Return String.Concat(recs.Select(Function(x) x.Data))
    End Function

#Region "Sign-in names and passwords"
    Private Function Person_By_UID(uid As String) As Personnel.Personnel__Detail
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If p.UID.ToString.Equals(uid.Trim, StringComparison.OrdinalIgnoreCase) Then Return p
        Next
        Return Nothing
    End Function

    ''' <summary>The value between the fluff of uc_Personnel's "fluff*value*fluff", 3DES with the transport key.</summary>
    Private Function Unwrap(enc As String) As String
        Dim d As New Encryption.TripleDes(Config.TripleDES_Key)
        Dim s = d.Decrypt_B64(enc)
        Dim a = s.IndexOf("*"c), b = s.LastIndexOf("*"c)
        If a < 0 OrElse b <= a Then Return Nothing
        Return s.Substring(a + 1, b - a - 1)
    End Function

    ''' <summary>7310: s1 = UID. The person's sign-in user name ("" when none).</summary>
    Private Function Fetch_Username(r As Req) As String
        Dim p = Person_By_UID(r.S_(0))
        If p Is Nothing Then Return ""
        Dim a = Sessions.Auth_Of(p.ID)
        Return If(a Is Nothing, "", a.Login_Name)
    End Function

    ''' <summary>
    ''' 7320: s = {wrapped user name, UID}. The person signs in with it from now on (an empty one:
    ''' no more); one another person holds is refused. The person's record carries it as
    ''' Login_Name, announced as 1020 like a save.
    ''' </summary>
    Private Function Update_Username(r As Req) As String
        Dim name = Unwrap(r.S_(0))
        Dim p = Person_By_UID(r.S_(1))
        If name Is Nothing OrElse p Is Nothing Then Return "False"
        name = name.Trim
        SyncLock Lock
            Dim other = If(name = "", Nothing, Sessions.Get_Auth(name))
            If other IsNot Nothing AndAlso other.Per_ID <> p.ID Then Return "False"
            Dim a = Sessions.Auth_Of(p.ID)
            If a Is Nothing Then a = New Auth_Entry With {.Per_ID = p.ID, .Login_Name = ""}
            Sessions.Rename_Auth(a, name)
            Keep_Login_Name(p, name)
        End SyncLock
        Log.Write("user name of " & p.ID & " set to '" & name & "'")
        Return "True"
    End Function

    ''' <summary>7330: s = {wrapped password, UID}. The person's new password (kept hashed).</summary>
    Private Function Update_Password(r As Req) As String
        Dim pw = Unwrap(r.S_(0))
        Dim p = Person_By_UID(r.S_(1))
        If String.IsNullOrEmpty(pw) OrElse p Is Nothing Then Return "False"
        SyncLock Lock
            Dim a = Sessions.Auth_Of(p.ID)
            If a Is Nothing Then a = New Auth_Entry With {.Per_ID = p.ID, .Login_Name = If(p.Login_Name, "")}
            Sessions.Set_Password(a, pw)
            Sessions.Put_Auth(a)
        End SyncLock
        Log.Write("password of " & p.ID & " changed")
        Return "True"
    End Function

    Private Sub Keep_Login_Name(p As Personnel.Personnel__Detail, name As String)
        Dim t = Store.T("personnel")
        Dim rec = t.Get(p.ID)
        p.Login_Name = name
        t.Put(p.ID, rec.Num, rec.Group, p.Compile_v5())
        SyncLog.Add(1020, p.Emp_ID, p.UID, p.Master_Location_New, p.ID)
    End Sub
#End Region

#Region "Locations"
    ''' <summary>
    ''' 1002: s = {state, name}, l1 = master account. A new active location of that account with
    ''' the next Loc_ID, added to the account's locations; answered with its Compile_v5 and
    ''' announced (1001, 1007) like the saves.
    ''' </summary>
    Private Function New_Location(r As Req) As String
        Dim ma = Store.T("master_accounts").Get(r.L_(0).ToString)
        If ma Is Nothing OrElse r.S_(1) = "" Then Return ""
        Dim l As New Location.Location__Detail
        Dim m As New Master_Account.Master_Account__Detail
        SyncLock Lock
            Dim t = Store.T("locations")
            l.Loc_ID = t.Next_Num(1)
            l.ID_String = l.Loc_ID.ToString
            l.ID_Num = l.Loc_ID
            l.MA_ID = r.L_(0)
            l.State_Initial = r.S_(0)
            l.Loc_Name = r.S_(1)
            l.Status = "Active"
            l.TimeZone = "America/Chicago"                                ' the seed's location's zone (an ID of Mono's zone list)
            l.Settings = New String("0"c, 123)                            ' every flag off, as the seed's locations
            For i = 1 To 10
                l.Discount(i) = New Location.Locations.Discount__Detail   ' no discounts yet (Compile_v5 writes all ten)
            Next
            t.Put(l.Loc_ID.ToString, l.Loc_ID, l.MA_ID, l.Compile_v5())
            m.DeCompile(ma.Data)
            m.Loc_IDs &= "*" & l.Loc_ID & "*"
            Store.T("master_accounts").Put(ma.Key, ma.Num, ma.Group, m.Compile())
        End SyncLock
        SyncLog.Add(1001, l.Loc_ID, , l.Loc_ID)
        SyncLog.Add(1007, 0, , m.AutoNum)
        Return Store.T("locations").Get(l.Loc_ID.ToString).Data
    End Function

    ''' <summary>260: LID = the location; its dispatch centres, Center_Flag__Detail records.</summary>
    Private Function Center_Flags(r As Req) As String
        Return Concat(Store.T("center_flags").All().Where(Function(x) x.Group = r.LID).OrderBy(Function(x) x.Num))
    End Function

    ''' <summary>280: s = {Center ID, name}, LID = the location. Answered with the new AutoNum.</summary>
    Private Function Assign_Center(r As Req) As String
        Dim c As New DispatchCenter.Center_Flag__Detail With {.CenterID = CInt(Val(r.S_(0))), .Access = ""}
        If c.CenterID = 0 OrElse r.LID = 0 Then Return "0"
        SyncLock Lock
            Dim t = Store.T("center_flags")
            c.AutoNum = t.Next_Num(1)
            t.Put(c.AutoNum.ToString, c.AutoNum, r.LID, c.Compile())
        End SyncLock
        Return c.AutoNum.ToString
    End Function

    ''' <summary>
    ''' 7150: LID = the location, s1 its ID_String, l = its master account's locations. The people
    ''' of those locations, those assigned to it and those granted it: user, Per_ID, title,
    ''' access, centre, master location (px8q1 between fields, Z,93s after each).
    ''' </summary>
    Private Function Location_Personnel(r As Req) As String
        Dim locs As New HashSet(Of Long)(r.l)
        Dim grants = Store.T("location_grants").All().Where(Function(x) x.Group = r.LID).ToDictionary(Function(x) x.Data.Split("|"c)(0), Function(x) CInt(x.Num))
        Dim sb As New Text.StringBuilder
        For Each rec In Store.T("personnel").All().OrderBy(Function(x) x.Num)
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If p.Status = Sync.Sync_Status.Deleted OrElse p.Status = Sync.Sync_Status.Archived Then Continue For
            Dim assigned = ("*" & If(p.Location, "")).Contains("*" & r.S_(0) & "*")
            If Not (locs.Contains(p.Master_Location_New) OrElse assigned OrElse grants.ContainsKey(p.ID)) Then Continue For
            Dim access = If(grants.ContainsKey(p.ID), grants(p.ID), 0)
            Dim user = If(String.IsNullOrEmpty(p.Login_Name), p.Display_Name, p.Login_Name)
            sb.Append(user).Append("px8q1").Append(p.ID).Append("px8q1").Append(p.JobTitle).Append("px8q1").Append(access).Append("px8q1") _
              .Append(p.Dispatch_Center).Append("px8q1").Append(p.Master_Location_New).Append("px8q1").Append("Z,93s")
        Next
        Return sb.ToString
    End Function

    ''' <summary>7120 / 7112: s = {Per_ID, location ID_String, user, location name[, access]}, LID = the location. Access -1 removes the grant.</summary>
    Private Function Grant(r As Req, access As Integer) As String
        If r.S_(0) = "" OrElse r.LID = 0 Then Return "False"
        Dim key = r.S_(0) & "|" & r.LID
        If access < 0 Then
            Store.T("location_grants").Remove(key)
        Else
            Store.T("location_grants").Put(key, access, r.LID, key)
        End If
        Return "True"
    End Function
#End Region

#Region "Pricing profiles and groups"
    ''' <summary>12200: LID = master account. Its profiles: ID, title, last change (MZ84a between, Z921a after each).</summary>
    Private Function Profile_List(r As Req) As String
        Dim sb As New Text.StringBuilder
        For Each rec In Store.T("pricing_profiles").All().Where(Function(x) x.Group = r.LID).OrderBy(Function(x) x.Num)
            Dim p As New LORRILIA.Pricing_Profile__Detail
            p.Decompile(rec.Data & "")
            sb.Append(p.ID).Append("MZ84a").Append(p.Title).Append("MZ84a").Append(Date_TS.get_SDT(p.DT_Changed)).Append("MZ84a").Append("Z921a")
        Next
        Return sb.ToString
    End Function

    ''' <summary>12010: s1 = title, l1 = the ID the client made, LID = master account. A new version-1.0 profile.</summary>
    Private Function New_Profile(r As Req) As String
        Dim id = r.L_(0)
        If id = 0 OrElse r.S_(0) = "" Then Return "False"
        SyncLock Lock
            If Store.T("pricing_profiles").Get(id.ToString) IsNot Nothing Then Return "False"
            Dim p As New LORRILIA.Pricing_Profile__Detail With {.ID = id, .Title = r.S_(0), .Profile_Version = "1.0", .DT_Changed = Date.UtcNow}
            Store.T("pricing_profiles").Put(id.ToString, id, r.LID, p.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>12020: l1 = the profile, LID = its master account.</summary>
    Private Function Delete_Profile(r As Req) As String
        Dim rec = Store.T("pricing_profiles").Get(r.L_(0).ToString)
        If rec Is Nothing OrElse rec.Group <> r.LID OrElse rec.Num = Admin_Store.Master_Profile_ID Then Return "False"
        Return If(Store.T("pricing_profiles").Remove(rec.Key), "True", "False")
    End Function

    ''' <summary>12030: l = {profile, new master account}: the profile moves to that account.</summary>
    Private Function Transfer_Profile(r As Req) As String
        Dim rec = Store.T("pricing_profiles").Get(r.L_(0).ToString)
        If rec Is Nothing OrElse Store.T("master_accounts").Get(r.L_(1).ToString) Is Nothing Then Return "False"
        Store.T("pricing_profiles").Put(rec.Key, rec.Num, r.L_(1), rec.Data)
        Return "True"
    End Function

    ''' <summary>12410: s1 = Pricing_Group__Detail.Compile. Kept under its master account (the boot's 400); answers the new AutoNum.</summary>
    Private Function New_Pricing_Group(r As Req) As String
        Dim g As New Pricing.Pricing_Group__Detail
        g.DeCompile(r.S_(0))
        If String.IsNullOrEmpty(g.Title) Then Return "0"
        SyncLock Lock
            Dim t = Store.T("pricing_groups")
            g.AutoNum = t.Next_Num(1)
            t.Put(g.AutoNum.ToString, g.AutoNum, g.MA_ID, g.Compile())
        End SyncLock
        Return g.AutoNum.ToString
    End Function
#End Region

#Region "Access profiles and devices of a person"
    Private Function Applied_Of(x As Record) As Access.Access_Applied__Detail
        Dim a As New Access.Access_Applied__Detail
        a.DeCompile(x.Data & "")
        Return a
    End Function

    ''' <summary>
    ''' 7260: s = {Access_Applied__Detail records, Per_ID}. Each replaces the person's one of the
    ''' same target (a new one gets the next AutoNum); answered with the records as kept.
    ''' </summary>
    Private Function Apply_Access(r As Req) As String
        Dim data = r.S_(0), sb As New Text.StringBuilder
        SyncLock Lock
            Dim t = Store.T("access_applied")
            Do While Not String.IsNullOrEmpty(data)
                Dim a As New Access.Access_Applied__Detail
                a.DeCompile(data)
                If String.IsNullOrEmpty(a.Per_ID) Then a.Per_ID = r.S_(1)
                Dim old = t.Find(Function(x) Applied_Of(x).Per_ID = a.Per_ID AndAlso Applied_Of(x).isTargetOf(a.Target_Type, a.Target_ID))
                a.AutoNum = If(old IsNot Nothing, old.Num, t.Next_Num(1))
                t.Put(a.AutoNum.ToString, a.AutoNum, a.Target_ID, a.Compile())
                sb.Append(a.Compile())
            Loop
        End SyncLock
        Return sb.ToString
    End Function

    Private Function Device_Of(x As Record) As WelroTra.frm_Personnel__Devices.Per_Devices__Detail
        Dim d As New WelroTra.frm_Personnel__Devices.Per_Devices__Detail
        d.DeCompile(x.Data & "")
        Return d
    End Function

    ''' <summary>6130: s1 = Per_Devices__Detail.Compile (device, person, who added it). Kept with the next AutoNum and the time.</summary>
    Private Function Add_Device(r As Req) As String
        Dim d As New WelroTra.frm_Personnel__Devices.Per_Devices__Detail
        d.DeCompile(r.S_(0))
        If String.IsNullOrEmpty(d.Per_ID) OrElse String.IsNullOrEmpty(d.Device_ID) Then Return "False"
        SyncLock Lock
            Dim t = Store.T("per_devices")
            d.AutoNum = t.Next_Num(1)
            d.GMT_Stamp = Date.UtcNow
            t.Put(d.AutoNum.ToString, d.AutoNum, 0, d.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region
End Module

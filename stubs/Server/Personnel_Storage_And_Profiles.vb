' Stand-in server (TPopServer): the personnel screen's storage tab (people put in storage are
' listed and restored), its Set Center and its Skill Sets tab (a person's skills and groups given
' and taken), the access profiles screen (frm_AccessProfiles: new, changed and deleted
' profiles, kept where the 7210 profile load reads them) and the master account's ScanPay tab
' (uc_ScanPay: its accounts, assignments and status kept on the master account, its keys in a
' table of their own). Records in the client's own formats, replies as the screens' reply
' handlers read them.
Imports WelroTra.PRIRELOR

Public Module Personnel_Storage_And_Profiles
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' Storage tab (uc_Personnel): 7360 the stored people of master account l1 whose name holds
        ' s1; 7370 one restored (s = {Per_ID, UID}, l = {Emp_ID, location, master account}).
        add("Personnel", 7360, AddressOf Stored_People)
        add("Personnel", 7370, AddressOf Unstore)
        ' 5113 (Set Center): the person l1 (Emp_ID) given the dispatch centre s1 ("" removes it).
        add("Personnel", 5113, AddressOf Set_Center)
        ' A person's skills (ucAssignments): 60040 one given, 60050 one taken; 60070 / 60080 the same
        ' for his skill groups (s1 = his Per_ID, l1 = the skill or group).
        add("Personnel", 60040, Function(r) Assign(r, False, True))
        add("Personnel", 60050, Function(r) Assign(r, False, False))
        add("Personnel", 60070, Function(r) Assign(r, True, True))
        add("Personnel", 60080, Function(r) Assign(r, True, False))
        ' Access profiles (frm_AccessProfiles): 7220 a new one (answers its number), 7230 its title
        ' and description changed, 7240 its levels changed, 7250 deleted (s1 = its number).
        add("Location_Settings", 7220, AddressOf New_Profile)
        add("Location_Settings", 7230, Function(r) Change_Profile(r, False))
        add("Location_Settings", 7240, Function(r) Change_Profile(r, True))
        add("Location_Settings", 7250, Function(r) If(Store.T("access_profiles").Remove(CLng(Val(r.S_(0))).ToString), "True", "False"))
        ' ScanPay (uc_ScanPay): 5320 a setting of master account l1 (s = {value, key}: 200 status,
        ' 201 assignments, 202 accounts); 5330 its keys saved, 5340 its keys (JSON, account to key).
        add("Location_Settings", 5320, AddressOf ScanPay_Setting)
        add("Location_Settings", 5330, Function(r)
                                           Store.T("scanpay_keys").Put(r.L_(0).ToString, r.L_(0), r.L_(0), r.S_(0))
                                           Return "True"
                                       End Function)
        add("Location_Settings", 5340, Function(r)
                                           Dim rec = Store.T("scanpay_keys").Get(r.L_(0).ToString)
                                           Return If(rec Is Nothing, "", rec.Data)
                                       End Function)
    End Sub

#Region "Storage"
    Private Function Person_Of(rec As Record) As Personnel.Personnel__Detail
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(rec.Data & "")
        Return p
    End Function

    ''' <summary>
    ''' 7360: "ca*ro" records of "}y`l" fields, in the order Stored__Decompile reads them: name, ID,
    ''' Emp_ID, locations, stored by, stored on (UTC), Per_ID, location, UID.
    ''' </summary>
    Private Function Stored_People(r As Req) As String
        Dim filter = r.S_(0).Trim
        Dim sb As New Text.StringBuilder
        For Each rec In Store.T("personnel").All().OrderBy(Function(x) x.Num)
            Dim p = Person_Of(rec)
            If p.Status <> Sync.Sync_Status.Archived OrElse p.MA_ID <> r.L_(0) Then Continue For
            If filter <> "" AndAlso (p.Display_Name & "").IndexOf(filter, StringComparison.OrdinalIgnoreCase) < 0 Then Continue For
            Dim stored_On = Date_TS.get_SDT(Stamps.Parse(rec.Stamp).ToUniversalTime())
            sb.Append(String.Join("}y`l", {p.Display_Name, p.Displayed_ID, p.Emp_ID.ToString, p.Location, "", stored_On, p.ID, p.Master_Location_New.ToString, p.UID.ToString}) & "}y`l" & "ca*ro")
        Next
        Return sb.ToString()
    End Function

    ''' <summary>7370: the person back on the roster, announced as a change (1020) as 5111 does.</summary>
    Private Function Unstore(r As Req) As String
        Dim t = Store.T("personnel")
        Dim p As Personnel.Personnel__Detail
        SyncLock Lock
            Dim rec = t.Get(r.S_(0))
            If rec Is Nothing Then Return "False"
            p = Person_Of(rec)
            If p.Status <> Sync.Sync_Status.Archived Then Return "False"
            p.Status = 0
            t.Put(rec.Key, rec.Num, rec.Group, p.Compile_v5())
        End SyncLock
        SyncLog.Add(1020, p.Emp_ID, p.UID, p.Master_Location_New, p.ID)
        Return "True"
    End Function

    ''' <summary>
    ''' 5113: the centre of a person on the roster, kept in person_centers by Emp_ID (the person's
    ''' record format, Compile_v5, does not carry it).
    ''' </summary>
    Private Function Set_Center(r As Req) As String
        Dim rec = Store.T("personnel").Find(Function(x) x.Num = r.L_(0))
        If rec Is Nothing Then Return "False"
        Store.T("person_centers").Put(rec.Num.ToString, rec.Num, rec.Group, r.S_(0))
        Return "True"
    End Function

    ''' <summary>
    ''' 60040-60080: the skill or group l1 added to or taken from the person's stored list ("*a*b*",
    ''' as Personnel__Detail.SkillSets__Assigned_Skills__Add / __Remove keep it); announced as 1022
    ''' (skills) or 1024 (groups), Target_ID +l1 given or -l1 taken, Data_Target = Per_ID.
    ''' </summary>
    Private Function Assign(r As Req, group As Boolean, give As Boolean) As String
        Dim t = Store.T("personnel")
        Dim n = r.L_(0)
        Dim p As Personnel.Personnel__Detail
        SyncLock Lock
            Dim rec = t.Get(r.S_(0))
            If rec Is Nothing Then Return "False"
            p = Person_Of(rec)
            Dim l = If(group, p.SkillSets__Assigned_Groups, p.SkillSets__Assigned_Skills) & ""
            If give AndAlso Not l.Contains("*" & n & "*") Then l = If(l = "", "*", l) & n & "*"
            If Not give Then l = l.Replace("*" & n & "*", "*")
            If group Then p.SkillSets__Assigned_Groups = l Else p.SkillSets__Assigned_Skills = l
            t.Put(rec.Key, rec.Num, rec.Group, p.Compile_v5())
        End SyncLock
        SyncLog.Add(If(group, 1024, 1022), If(give, n, -n), p.UID, p.Master_Location_New, p.ID)
        Return "True"
    End Function
#End Region

#Region "Access profiles"
    ''' <summary>7220: s1 = Access_Profile__Detail.Compile; kept with the next number from 2 (the assign menus pass over 1), which it answers.</summary>
    Private Function New_Profile(r As Req) As String
        Dim a As New Access.Access_Profile__Detail
        a.DeCompile(r.S_(0))
        If (a.Title & "").Trim = "" Then Return "0"
        Dim t = Store.T("access_profiles")
        SyncLock Lock
            a.AutoNum = CInt(t.Next_Num(2))
            t.Put(a.AutoNum.ToString, a.AutoNum, a.MA_ID, a.Compile())
        End SyncLock
        Return a.AutoNum.ToString
    End Function

    ''' <summary>7230 (title and description only) and 7240 (with the levels): s1 = the profile.</summary>
    Private Function Change_Profile(r As Req, levels As Boolean) As String
        Dim a As New Access.Access_Profile__Detail
        a.DeCompile(r.S_(0))
        Dim t = Store.T("access_profiles")
        SyncLock Lock
            Dim rec = t.Get(a.AutoNum.ToString)
            If rec Is Nothing Then Return "False"
            Dim old As New Access.Access_Profile__Detail
            old.DeCompile(rec.Data & "")
            old.Title = a.Title
            old.Description = a.Description
            If levels Then old.Levels = a.Levels
            t.Put(rec.Key, rec.Num, rec.Group, old.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "ScanPay"
    ''' <summary>
    ''' 5320: the master account's ScanPay status (key 200), assignments (201) or accounts (202),
    ''' kept in its stored details; announced as 1006 so every board takes them through 5310.
    ''' </summary>
    Private Function ScanPay_Setting(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("master_accounts").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim m As New Master_Account.Master_Account__Detail
            m.DeCompile(rec.Data & "")
            Select Case r.S_(1)
                Case "200" : m.ScanPay__Status = CInt(Val(r.S_(0)))
                Case "201" : m.ScanPay__Assignments = r.S_(0)
                Case "202" : m.ScanPay__Accounts = r.S_(0)
                Case Else : Return "False"
            End Select
            Store.T("master_accounts").Put(rec.Key, m.AutoNum, m.AutoNum, m.Compile())
        End SyncLock
        SyncLog.Add(1006, 0, , r.L_(0))
        Return "True"
    End Function
#End Region
End Module

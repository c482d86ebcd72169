' Stand-in server (TPopServer): the saves of the records the boot sync serves (personnel,
' locations, accounts, master accounts) and the locksmith pricing profiles. A screen's save goes
' into the table the boot pages from, with a new stamp, so the next sign-in's boot gets it back;
' it is announced in the sync log, and each board's Syncer fetches that one record again by the
' header it uses for it (Personnel 110/111, Location_Settings 5020, 5080, 320, 5310).
Imports System.Reflection
Imports WelroTra.PRIRELOR

Public Module Admin_Store
    Private ReadOnly Lock As New Object

    ''' <summary>The record of this key, empty when there is none (the fetches by ID).</summary>
    Public Function One(table As String, key As String) As String
        Dim rec = Store.T(table).Get(key)
        Return If(rec Is Nothing, "", rec.Data)
    End Function

#Region "Personnel"
    ''' <summary>
    ''' 5111: s = {Personnel__Detail.Compile_v5, isNew, changes}. A new person (Emp_ID 0) is given
    ''' the next Emp_ID; a new one whose ID is taken is refused. Announced as 1020 (Target_ID =
    ''' Emp_ID, Data_Target = Per_ID), a deleted or archived person as 1021.
    ''' </summary>
    Public Function Save_Person(r As Req) As String
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(r.S_(0))
        If String.IsNullOrEmpty(p.ID) Then Return "False"
        Dim t = Store.T("personnel")
        SyncLock Lock
            Dim old = t.Get(p.ID)
            If old IsNot Nothing AndAlso r.S_(1).ToUpperInvariant = "TRUE" Then Return "False"
            If p.Emp_ID = 0 Then p.Emp_ID = If(old Is Nothing, t.Next_Num(1001), old.Num)
            ' The user name is the one 7320 set (the screen sends back the one it last showed); none before.
            Dim a = Sessions.Auth_Of(p.ID)
            p.Login_Name = If(a Is Nothing, "", a.Login_Name)
            t.Put(p.ID, p.Emp_ID, p.MA_ID, p.Compile_v5())
        End SyncLock
        Dim gone = p.Status = Sync.Sync_Status.Deleted OrElse p.Status = Sync.Sync_Status.Archived
        SyncLog.Add(If(gone, 1021, 1020), p.Emp_ID, p.UID, p.Master_Location_New, p.ID)
        Return "True"
    End Function

    ''' <summary>5140 (frm_MA_Mover): s = {Per_ID, location, name}, l = {the target master account, ...}. Announced as 1020.</summary>
    Public Function Move_Person(r As Req) As String
        Dim p As New Personnel.Personnel__Detail
        SyncLock Lock
            Dim rec = Store.T("personnel").Get(r.S_(0))
            If rec Is Nothing Then Return "False"
            p.Decompile_v5(rec.Data)
            p.MA_ID = r.L_(0)
            Store.T("personnel").Put(rec.Key, rec.Num, p.MA_ID, p.Compile_v5())
        End SyncLock
        SyncLog.Add(1020, p.Emp_ID, p.UID, p.Master_Location_New, p.ID)
        Return "True"
    End Function

    ''' <summary>111: the person whose Emp_ID is l1.</summary>
    Public Function Person_By_Emp_ID(r As Req) As String
        Dim rec = Store.T("personnel").Find(Function(x) x.Num = r.L_(0))
        Return If(rec Is Nothing, "", rec.Data)
    End Function
#End Region

#Region "Locations and their sub areas"
    ''' <summary>5001 (frm_LocationN, uc_EI_Header_Edit): s1 = Location__Detail.Compile_v5. Announced as 1001 (Target_ID = Loc_ID).</summary>
    Public Function Save_Location(r As Req) As String
        Dim l As New Location.Location__Detail
        l.Decompile_v5(r.S_(0))
        If l.Loc_ID = 0 Then Return "False"
        Store.T("locations").Put(l.Loc_ID.ToString, l.Loc_ID, l.MA_ID, l.Compile_v5())
        SyncLog.Add(1001, l.Loc_ID, , l.Loc_ID)
        Return "True"
    End Function

    ''' <summary>4990 (frm_MA_Mover): l = {Loc_ID, the target master account}. Announced as 1001.</summary>
    Public Function Move_Location(r As Req) As String
        Dim l As New Location.Location__Detail
        SyncLock Lock
            Dim rec = Store.T("locations").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            l.Decompile_v5(rec.Data)
            l.MA_ID = r.L_(1)
            Store.T("locations").Put(rec.Key, l.Loc_ID, l.MA_ID, l.Compile_v5())
        End SyncLock
        SyncLog.Add(1001, l.Loc_ID, , l.Loc_ID)
        Return "True"
    End Function

    ''' <summary>
    ''' 5150 (a new sub area) and 5160 (a changed one), from frm_LocationN: s1 = Area__Detail.Compile,
    ''' LID = its location. A new area without a UID is given the next one. The sub-area boot (5180)
    ''' pages from this table; the call screen picks its location from these areas.
    ''' </summary>
    Public Function Save_Sub_Area(r As Req) As String
        Dim a As New Sub_Areas.Area__Detail
        a.DeCompile(r.S_(0))
        If String.IsNullOrEmpty(a.Area_Name) Then Return "False"
        Dim t = Store.T("sub_areas")
        SyncLock Lock
            If a.UID = 0 Then a.UID = t.Next_Num(1)
            If a.Loc_ID = 0 Then a.Loc_ID = r.LID
            t.Put(a.UID.ToString, a.UID, a.Loc_ID, a.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>
    ''' 5170 (frm_LocationN's Delete Area): l1 = the area's UID. The record stays named "DELETED",
    ''' which the sub-area boot (5180) reads as a removal.
    ''' </summary>
    Public Function Delete_Sub_Area(r As Req) As String
        Dim t = Store.T("sub_areas")
        SyncLock Lock
            Dim rec = t.Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim a As New Sub_Areas.Area__Detail
            a.DeCompile(rec.Data)
            a.Area_Name = "DELETED"
            t.Put(rec.Key, a.UID, a.Loc_ID, a.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Accounts"
    ''' <summary>
    ''' 5050 (new) and 5061 (changed): s1 = Account__Detail.Compile_v5, with the UID and Acc_ID the
    ''' client gave it; kept under the master account of its location (the accounts boot, 5190,
    ''' asks by master account). Announced as 1010 (Location_ID = Loc_ID, Target_UID = UID).
    ''' </summary>
    Public Function Save_Account(r As Req) As String
        Dim a As New Accountsx.Account__Detail
        a.DeCompile_v5(r.S_(0))
        If a.UID = Guid.Empty Then Return "False"
        Keep_Account(a)
        SyncLog.Add(1010, a.Acc_ID, a.UID, a.Loc_ID)
        Return "True"
    End Function

    Friend Sub Keep_Account(a As Accountsx.Account__Detail)
        Dim loc = Store.T("locations").Get(a.Loc_ID.ToString)
        Store.T("accounts").Put(a.UID.ToString, a.Acc_ID, If(loc Is Nothing, 0, loc.Group), a.Compile_v5())
    End Sub

    ''' <summary>
    ''' 5071: l = {Acc_ID, Loc_ID}, g1 = UID. The record stays with "DELETED" as its notes, which the
    ''' accounts boot reads as a removal; announced as 1011.
    ''' </summary>
    Public Function Delete_Account(r As Req) As String
        Dim rec = Store.T("accounts").Get(r.G_(0).ToString)
        If rec Is Nothing Then Return "False"
        Dim a As New Accountsx.Account__Detail
        a.DeCompile_v5(rec.Data)
        a.Account_Notes = "DELETED"
        Keep_Account(a)
        SyncLog.Add(1011, a.Acc_ID, a.UID, a.Loc_ID, r.S_(0))
        Return "True"
    End Function
#End Region

#Region "Master accounts"
    ''' <summary>Master_Account__Detail keeps its stored details private (get_/set_Stored_Details are Friend).</summary>
    Private ReadOnly Stored_Details As FieldInfo = GetType(Master_Account.Master_Account__Detail).GetField("Stored_Details", BindingFlags.Instance Or BindingFlags.NonPublic)

    ''' <summary>200 (frm_Master_Account__Create): s1 = its locations ("5*9*"), s2 = its title. Reply: the new AutoNum.</summary>
    Public Function New_Master_Account(r As Req) As String
        Dim m As Master_Account.Master_Account__Detail
        SyncLock Lock
            Dim t = Store.T("master_accounts")
            m = New Master_Account.Master_Account__Detail With {.AutoNum = t.Next_Num(1), .Status = "1", .Title = r.S_(1), .Loc_IDs = "*" & r.S_(0)}
            t.Put(m.AutoNum.ToString, m.AutoNum, m.AutoNum, m.Compile())
        End SyncLock
        SyncLog.Add(1007, 0, , m.AutoNum)
        Return m.AutoNum.ToString
    End Function

    ''' <summary>210 (create screen's save): s1 = Master_Account__Detail.Compile. Announced as 1007 (Location_ID = AutoNum).</summary>
    Public Function Save_Master_Account(r As Req) As String
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(r.S_(0))
        If m.AutoNum = 0 Then Return "False"
        Store.T("master_accounts").Put(m.AutoNum.ToString, m.AutoNum, m.AutoNum, m.Compile())
        SyncLog.Add(1007, 0, , m.AutoNum)
        Return "True"
    End Function

    ''' <summary>
    ''' 245 (MA_Mgr.update_MA): s1 = the account's stored details (pay periods, options ...), l =
    ''' {AutoNum, section, the sender's connection}. Announced as 1006 with the section, which every
    ''' other board applies through 5310.
    ''' </summary>
    Public Function Save_MA_Settings(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("master_accounts").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim m As New Master_Account.Master_Account__Detail
            m.DeCompile(rec.Data)
            Stored_Details.SetValue(m, r.S_(0))
            Store.T("master_accounts").Put(rec.Key, m.AutoNum, m.AutoNum, m.Compile())
        End SyncLock
        SyncLog.Add(1006, r.L_(2), , r.L_(0), r.L_(1).ToString)
        Return "True"
    End Function

    ''' <summary>5310: the stored details of master account l1.</summary>
    Public Function MA_Settings(r As Req) As String
        Dim rec = Store.T("master_accounts").Get(r.L_(0).ToString)
        If rec Is Nothing Then Return ""
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(rec.Data & "")
        Return CStr(Stored_Details.GetValue(m))
    End Function
#End Region

#Region "Pricing profiles"
    ''' <summary>The master pricing profile: the ID frm_Pricing_Profile_v3 gives the admin tab and Auto_Sync asks for.</summary>
    Public Const Master_Profile_ID As Long = 2

    ''' <summary>
    ''' MM.Mgr's makes and models from the makes and models tables, read by the client's own readers of
    ''' its 6020/6030 replies: Save_Profile's Pricing_Profile__Detail looks its vehicles' names up there.
    ''' </summary>
    Public Sub Load_Makes_Models()
        Dim f = BindingFlags.NonPublic Or BindingFlags.Static
        MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        MM.Mgr.LSModels = New List(Of MM.Model__Detail)
        GetType(MM.Mgr).GetMethod("Sync__Process__Makes", f).Invoke(Nothing, {Paging.Concat(Store.T("makes").All().OrderBy(Function(x) x.Num)), MM.Mgr.LSMakes})
        GetType(MM.Mgr).GetMethod("Sync__Process__Models", f).Invoke(Nothing, {Paging.Concat(Store.T("models").All().OrderBy(Function(x) x.Num)), MM.Mgr.LSModels})
    End Sub

    ''' <summary>
    ''' 12105 (the profile screens' save): s1 = Pricing_Profile__Detail.Compile_v2, which carries the
    ''' ID, users, groups, modifiers, sync flags, title and type; the stored profile keeps its other
    ''' fields. Kept in the Compile format the gets answer with.
    ''' </summary>
    Public Function Save_Profile(r As Req) As String
        Dim p As New LORRILIA.Pricing_Profile__Detail
        p.Decompile_v2(r.S_(0))
        If p.ID = 0 Then Return "False"
        SyncLock Lock
            Dim old = Store.T("pricing_profiles").Get(p.ID.ToString)
            If old IsNot Nothing Then
                p = New LORRILIA.Pricing_Profile__Detail
                p.Decompile(old.Data)
                p.Decompile_v2(r.S_(0))
            End If
            p.DT_Changed = Date.UtcNow
            Store.T("pricing_profiles").Put(p.ID.ToString, p.ID, If(old Is Nothing, 0, old.Group), p.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

End Module

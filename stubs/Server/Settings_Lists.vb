' Stand-in server (TPopServer): the master account and location settings screens' own lists —
' memos, discounts and their coupon codes, SMS message templates, assessments, the dispatch centre
' screen, the skill master list, the advanced settings, the services a location can add, the
' published reports' subscriptions, royalty reports and the Square registration check. Each is
' kept in its own table in the client's record format (the record classes' Compile / DeCompile),
' saves answered the way the screen's reply handler reads them.
Imports System.Reflection
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR

Public Module Settings_Lists
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' Memos (frm_Memos, frm_Memos__Edit): 14010 a master account's live (s1 "0") or finished
        ' ("10") memos; 14000 a new one (answers its number); 14020 its techs; 14050 a change;
        ' 14030 deleted; 14040 finished.
        add("Location_Settings", 14010, AddressOf Memo_List)
        add("Location_Settings", 14000, AddressOf New_Memo)
        add("Location_Settings", 14020, AddressOf Memo_Techs)
        add("Location_Settings", 14050, AddressOf Update_Memo)
        add("Location_Settings", 14030, Function(r) Memo_Status(r.L_(0), Memos.Status_Types.Deleted))
        add("Location_Settings", 14040, Function(r) Memo_Status(r.L_(0), Memos.Status_Types.Expired))
        ' Discounts (uc_Discounts): 13200 a master account's; 13210 new (its number), 13220 changed,
        ' 13230 deleted; coupon codes 13310 a discount's, 13300 one new, 13320 a set of new ones.
        add("Location_Settings", 13200, Function(r) Of_Group("discounts", r.L_(0)))
        add("Location_Settings", 13210, Function(r) Save_Discount(r, True))
        add("Location_Settings", 13220, Function(r) Save_Discount(r, False))
        add("Location_Settings", 13230, Function(r) Remove("discounts", r.L_(0)))
        add("Location_Settings", 13310, Function(r) Codes_After(r.L_(1), r.L_(0)))
        add("Location_Settings", 13300, AddressOf New_Code)
        add("Location_Settings", 13320, AddressOf New_Code_Set)
        ' SMS message templates (uc_SMS_Messages): 13000 a master account's; 13010 new (its
        ' number), 13020 changed, 13030 deleted.
        add("Location_Settings", 13000, Function(r) Of_Group("sms_messages", r.L_(0)))
        add("Location_Settings", 13010, Function(r) Save_SMS(r, True))
        add("Location_Settings", 13020, Function(r) Save_SMS(r, False))
        add("Location_Settings", 13030, Function(r) Remove("sms_messages", r.L_(0)))
        ' Assessments (uc_Assessment__Setup, frm_Assessment): 8710 a master account's; 8700 new;
        ' 8720 one's questions; 8730 its questions saved; 8740 its settings saved.
        add("Location_Settings", 8710, Function(r) Of_Group("assessments", r.L_(0)))
        add("Location_Settings", 8700, AddressOf New_Assessment)
        add("Location_Settings", 8720, AddressOf Assessment_Questions)
        add("Location_Settings", 8730, AddressOf Save_Questions)
        add("Location_Settings", 8740, AddressOf Save_Assessment)
        ' Dispatch centre screen (frm_DispatchCenter): 5025 the locations to pick from; a centre's
        ' digital locations 7410 and its settings 7420, kept where the 7400 load pages from.
        add("Location_Settings", 5025, AddressOf Center_Locations)
        add("Location_Settings", 7410, AddressOf Save_Center_Digital)
        add("Location_Settings", 7420, AddressOf Save_Center)
        ' Skill master list (ucMasterList): 60001 all; 60009 added, 60010 deleted, 60011 changed
        ' (kept where the boot's 7350 skill sets come from).
        add("Location_Settings", 60001, Function(r) Paging.Concat(Store.T("skill_sets").All().OrderBy(Function(x) x.Num)))
        add("Location_Settings", 60009, AddressOf Add_Skill)
        add("Location_Settings", 60010, AddressOf Delete_Skill)
        add("Location_Settings", 60011, AddressOf Change_Skill)
        ' A new skill group (ucAssignments "Create New Group"): 60006, kept where the boot's 7340 comes from.
        add("Location_Settings", 60006, AddressOf Add_Group)
        ' Advanced settings (frm_Admin_Settings): 4000 "guid*value!" each; 4010 one set (s1, g1).
        add("Advanced", 4000, AddressOf Advanced_Settings)
        add("Advanced", 4010, AddressOf Set_Advanced)
        ' The services a location can add (frm_LocationN "Add service" 4000; 4001 the UIDs of its
        ' services that have none), Service__Detail records.
        add("Location_Settings", 4000, Function(r) Service_Catalogue())
        add("Location_Settings", 4001, Function(r) Service_Catalogue())
        ' Published reports' subscriptions (uc_Published_Reports): 21500 a master account's (JSON
        ' Sub__Detail list), 21600 a new one (its number), 21700 one removed.
        add("Location_Settings", 21500, Function(r) "[" & String.Join(",", Store.T("report_subs").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num).Select(Function(x) x.Data)) & "]")
        add("Location_Settings", 21600, AddressOf New_Sub)
        add("Location_Settings", 21700, Function(r) Remove("report_subs", CLng(Val(r.S_(0)))))
        ' Royalty reports (uc_Royalty, ucAdmin, frm_Royalty_Sheet), Reporting: 310 a master
        ' account's, 320 one, 330 deleted, 300 submitted, 350 changed, 5000 all of a month,
        ' 5010 a status set.
        add("Reporting", 310, Function(r) Of_Group("royalty_reports", r.L_(0)))
        add("Reporting", 320, Function(r) Admin_Store.One("royalty_reports", r.L_(0).ToString))
        add("Reporting", 330, Function(r) Remove("royalty_reports", r.L_(0)))
        add("Reporting", 300, Function(r) Save_Royalty(r, True))
        add("Reporting", 350, Function(r) Save_Royalty(r, False))
        add("Reporting", 5000, AddressOf Royalties_Of_Month)
        add("Reporting", 5010, AddressOf Royalty_Status)
        ' 310 (the Syncer on 7010): a master account's authorised adjustments, "-1" when none.
        add("Location_Settings", 310, AddressOf Auth_Adjustments)
        ' 21300 (ucSquareSettings): whether the master account has registered with Square.
        add("Location_Settings", 21300, Function(r) If(Store.T("square_accounts").Get(r.L_(0).ToString) Is Nothing, "False", "True"))
    End Sub

    ''' <summary>The records of a master account (the group), in number order, back to back.</summary>
    Private Function Of_Group(table As String, ma As Long) As String
        Return Paging.Concat(Store.T(table).All().Where(Function(x) x.Group = ma).OrderBy(Function(x) x.Num))
    End Function

    Private Function Remove(table As String, num As Long) As String
        Return If(Store.T(table).Remove(num.ToString), "True", "False")
    End Function

#Region "Memos"
    ''' <summary>A memo is finished when set so (14040) or when its expiry date has passed.</summary>
    Private Function Finished(m As Memos.Memo__Detail) As Boolean
        Return m.Status = Memos.Status_Types.Expired OrElse
               (m.Length_Type = Memos.Length_Types.After_Date_Expires AndAlso m.Expire_Date_UT < Date.UtcNow)
    End Function

    Private Function Memo_Of(rec As Record) As Memos.Memo__Detail
        Dim m As New Memos.Memo__Detail
        m.DeCompile(rec.Data & "")
        Return m
    End Function

    ''' <summary>14010: s1 = "0" live, "10" finished; l1 = master account. Deleted memos in neither.</summary>
    Private Function Memo_List(r As Req) As String
        Dim want_Finished = r.S_(0) = "10"
        Return Paging.Concat(Store.T("memos").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num) _
                             .Where(Function(x)
                                        Dim m = Memo_Of(x)
                                        Return m.Status <> Memos.Status_Types.Deleted AndAlso Finished(m) = want_Finished
                                    End Function))
    End Function

    ''' <summary>
    ''' 14000: s = {Memo__Detail.Compile, the people it goes to, "id,id,"}. Kept with the next
    ''' number; the people wait for its acknowledgement (memo_techs). Answers the number.
    ''' </summary>
    Private Function New_Memo(r As Req) As String
        Dim m As New Memos.Memo__Detail
        m.DeCompile(r.S_(0))
        If m.MA_ID = 0 Then Return "0"
        Dim t = Store.T("memos")
        SyncLock Lock
            m.AutoNum = t.Next_Num(1)
            m.Status = Memos.Status_Types.Active
            t.Put(m.AutoNum.ToString, m.AutoNum, m.MA_ID, m.Compile())
        End SyncLock
        Dim pending = String.Concat(r.S_(1).Split(","c).Select(Function(x) x.Trim).Where(Function(x) x <> "").Distinct().Select(Function(x) x & "*"))
        Store.T("memo_techs").Put(m.AutoNum.ToString, m.AutoNum, m.MA_ID, pending & "zk&a2" & "zk&a2")
        Return m.AutoNum.ToString
    End Function

    ''' <summary>14020: l1 = memo; its people, "pending*...zk&amp;a2" then the acknowledged "id*stamp*sigID f^ ...zk&amp;a2".</summary>
    Private Function Memo_Techs(r As Req) As String
        Dim rec = Store.T("memo_techs").Get(r.L_(0).ToString)
        Return If(rec Is Nothing, "zk&a2zk&a2", rec.Data)
    End Function

    ''' <summary>14050: s = {Memo__Detail.Compile, push flag}. The stored memo takes the change; its number, creator and status stay.</summary>
    Private Function Update_Memo(r As Req) As String
        Dim m As New Memos.Memo__Detail
        m.DeCompile(r.S_(0))
        SyncLock Lock
            Dim old = Store.T("memos").Get(m.AutoNum.ToString)
            If old Is Nothing Then Return "False"
            Dim o = Memo_Of(old)
            m.Created_By = o.Created_By
            m.Created_By_Name = o.Created_By_Name
            m.Created_On = o.Created_On
            m.Status = o.Status
            Store.T("memos").Put(old.Key, old.Num, old.Group, m.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>14030 / 14040: l1 = memo, set deleted or finished.</summary>
    Private Function Memo_Status(num As Long, status As Memos.Status_Types) As String
        SyncLock Lock
            Dim old = Store.T("memos").Get(num.ToString)
            If old Is Nothing Then Return "False"
            Dim m = Memo_Of(old)
            m.Status = status
            Store.T("memos").Put(old.Key, old.Num, old.Group, m.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Discounts and coupon codes"
    ''' <summary>13210 (new: answers its number) / 13220 (changed: "True"): s1 = Discount__Detail.Compile.</summary>
    Private Function Save_Discount(r As Req, is_New As Boolean) As String
        Dim d As New Discounts.Discount__Detail
        d.DeCompile(r.S_(0))
        Dim t = Store.T("discounts")
        SyncLock Lock
            If is_New Then
                If d.MA_ID = 0 Then Return "0"
                d.AutoNum = t.Next_Num(1)
            ElseIf t.Get(d.AutoNum.ToString) Is Nothing Then
                Return "False"
            End If
            t.Put(d.AutoNum.ToString, d.AutoNum, d.MA_ID, d.Compile())
        End SyncLock
        Return If(is_New, d.AutoNum.ToString, "True")
    End Function

    Private Function Code_Of(rec As Record) As Discounts.Coupon_Code__Detail
        Dim c As New Discounts.Coupon_Code__Detail
        c.DeCompile(rec.Data & "")
        Return c
    End Function

    ''' <summary>13310 (l = {highest shown, discount}) and the code saves' answers: the discount's codes numbered above the highest the screen shows.</summary>
    Private Function Codes_After(discount As Long, highest As Long) As String
        Return Paging.Concat(Store.T("coupon_codes").All().Where(Function(x) x.Num > highest AndAlso Code_Of(x).Discount_ID = discount).OrderBy(Function(x) x.Num))
    End Function

    Private Function Code_Taken(ma As Long, code As String) As Boolean
        Return Store.T("coupon_codes").All().Any(Function(x) x.Group = ma AndAlso String.Equals(Code_Of(x).Coupon_Code, code, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>13300: s1 = Coupon_Code__Detail.Compile, l = {highest shown, master account}. "DUP" when the account has the code already.</summary>
    Private Function New_Code(r As Req) As String
        Dim c As New Discounts.Coupon_Code__Detail
        c.DeCompile(r.S_(0))
        If String.IsNullOrEmpty(c.Coupon_Code) OrElse c.Discount_ID = 0 Then Return ""
        Dim t = Store.T("coupon_codes")
        SyncLock Lock
            If Code_Taken(r.L_(1), c.Coupon_Code) Then Return "DUP"
            c.AutoNum = t.Next_Num(1)
            t.Put(c.AutoNum.ToString, c.AutoNum, r.L_(1), c.Compile())
        End SyncLock
        Return Codes_After(c.Discount_ID, r.L_(0))
    End Function

    ''' <summary>13320: s = {how many, uses (-1 unlimited)}, l = {discount, highest shown, master account}: that many new random codes.</summary>
    Private Function New_Code_Set(r As Req) As String
        Dim qty = CInt(Val(r.S_(0)))
        If qty <= 0 OrElse r.L_(0) = 0 Then Return ""
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim rnd As New Random
        Dim t = Store.T("coupon_codes")
        SyncLock Lock
            For i = 1 To qty
                Dim code As String
                Do
                    code = New String(Enumerable.Range(0, 8).Select(Function(x) chars(rnd.Next(chars.Length))).ToArray())
                Loop While Code_Taken(r.L_(2), code)
                Dim c As New Discounts.Coupon_Code__Detail With {.AutoNum = t.Next_Num(1), .Coupon_Code = code, .Coupon_Uses = CInt(Val(r.S_(1))), .Discount_ID = r.L_(0)}
                t.Put(c.AutoNum.ToString, c.AutoNum, r.L_(2), c.Compile())
            Next
        End SyncLock
        Return Codes_After(r.L_(0), r.L_(1))
    End Function
#End Region

#Region "SMS message templates"
    ''' <summary>13010 (new: answers its number) / 13020 (changed: "True"): s1 = SMS_Message__Detail.Compile.</summary>
    Private Function Save_SMS(r As Req, is_New As Boolean) As String
        Dim m As New SMS.SMS_Message__Detail
        m.DeCompile(r.S_(0))
        Dim t = Store.T("sms_messages")
        SyncLock Lock
            If is_New Then
                If m.MA_ID = 0 Then Return "0"
                m.AutoNum = t.Next_Num(1)
            ElseIf t.Get(m.AutoNum.ToString) Is Nothing Then
                Return "False"
            End If
            t.Put(m.AutoNum.ToString, m.AutoNum, m.MA_ID, m.Compile())
        End SyncLock
        Return If(is_New, m.AutoNum.ToString, "True")
    End Function
#End Region

#Region "Assessments"
    Private Const Question_MKey As String = "92>./"

    Private Function Assessment_Of(rec As Record) As Assessments.Assessment__Detail
        Dim a As New Assessments.Assessment__Detail
        a.DeCompile(rec.Data & "")
        Return a
    End Function

    ''' <summary>8700: s1 = Assessment__Detail.Compile; kept with the next number and the time. Answers the number.</summary>
    Private Function New_Assessment(r As Req) As String
        Dim a As New Assessments.Assessment__Detail
        a.DeCompile(r.S_(0))
        If a.MA_ID = 0 Then Return "0"
        Dim t = Store.T("assessments")
        SyncLock Lock
            a.AutoNum = t.Next_Num(1)
            a.GMT_Stamp = Date.UtcNow
            t.Put(a.AutoNum.ToString, a.AutoNum, a.MA_ID, a.Compile())
        End SyncLock
        Return a.AutoNum.ToString
    End Function

    ''' <summary>8720: l1 = assessment; its questions (Question__Detail records) and the key frm_Assessment cuts them with, "X" when there is none.</summary>
    Private Function Assessment_Questions(r As Req) As String
        Dim rec = Store.T("assessments").Get(r.L_(0).ToString)
        If rec Is Nothing Then Return "X"
        Return Assessment_Of(rec).Question_Data & Question_MKey
    End Function

    ''' <summary>8730: s1 = the questions and the key, l1 = assessment.</summary>
    Private Function Save_Questions(r As Req) As String
        SyncLock Lock
            Dim rec = Store.T("assessments").Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim a = Assessment_Of(rec)
            Dim q = r.S_(0)
            Dim i = q.IndexOf(Question_MKey, StringComparison.Ordinal)
            a.Question_Data = If(i < 0, q, q.Substring(0, i))
            a.GMT_Stamp = Date.UtcNow
            Store.T("assessments").Put(rec.Key, rec.Num, rec.Group, a.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>8740: s1 = Assessment__Detail.Compile (title, options); the stored questions stay.</summary>
    Private Function Save_Assessment(r As Req) As String
        Dim a As New Assessments.Assessment__Detail
        a.DeCompile(r.S_(0))
        SyncLock Lock
            Dim rec = Store.T("assessments").Get(a.AutoNum.ToString)
            If rec Is Nothing Then Return "False"
            a.Question_Data = Assessment_Of(rec).Question_Data
            a.MA_ID = rec.Group
            a.GMT_Stamp = Date.UtcNow
            Store.T("assessments").Put(rec.Key, rec.Num, rec.Group, a.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Dispatch centre screen"
    Private Function Locations_List() As List(Of Location.Location__Detail)
        Return Store.T("locations").All().OrderBy(Function(x) x.Num).Select(Function(x)
                                                                                 Dim l As New Location.Location__Detail
                                                                                 l.Decompile_v5(x.Data & "")
                                                                                 If String.IsNullOrEmpty(l.ID_String) Then l.ID_String = l.Loc_ID.ToString
                                                                                 Return l
                                                                             End Function).ToList()
    End Function

    ''' <summary>5025: every location as "name@fka0state@fka0ID_String@fka0" records, each ended by "*%2a".</summary>
    Private Function Center_Locations(r As Req) As String
        Return String.Concat(Locations_List().Select(Function(l) l.Loc_Name & "@fka0" & l.State_Initial & "@fka0" & l.ID_String & "@fka0" & "*%2a"))
    End Function

    Private Function Center_Of(id As String) As Dispatch_Centers.Dispatch_Center__Detail
        Dim rec = Store.T("dispatch_centers").Find(Function(x)
                                                       Dim c As New Dispatch_Centers.Dispatch_Center__Detail
                                                       c.Decompile(x.Data & "")
                                                       Return c.Center_ID = id
                                                   End Function)
        If rec Is Nothing Then Return Nothing
        Dim d As New Dispatch_Centers.Dispatch_Center__Detail
        d.Decompile(rec.Data & "")
        Return d
    End Function

    Private Sub Keep_Center(c As Dispatch_Centers.Dispatch_Center__Detail)
        Dim t = Store.T("dispatch_centers")
        Dim rec = t.Find(Function(x)
                             Dim o As New Dispatch_Centers.Dispatch_Center__Detail
                             o.Decompile(x.Data & "")
                             Return o.Center_ID = c.Center_ID
                         End Function)
        If rec Is Nothing Then
            t.Put(c.Center_ID, t.Next_Num(1), 0, c.Compile())
        Else
            t.Put(rec.Key, rec.Num, rec.Group, c.Compile())
        End If
    End Sub

    ''' <summary>
    ''' 7410: s = {Center_ID, the checked locations "id*id*"}. The centre's digital locations become
    ''' these, and those it had that the screen does not list (not in 5025's list) stay.
    ''' </summary>
    Private Function Save_Center_Digital(r As Req) As String
        SyncLock Lock
            Dim c = Center_Of(r.S_(0))
            If c Is Nothing Then Return "False"
            Dim listed As New HashSet(Of String)(Locations_List().Select(Function(l) l.ID_String))
            Dim kept = (If(c.Digital_Locations, "")).Split("*"c).Where(Function(x) x <> "" AndAlso Not listed.Contains(x))
            c.Digital_Locations = r.S_(1) & String.Concat(kept.Select(Function(x) x & "*"))
            Keep_Center(c)
        End SyncLock
        Return "True"
    End Function

    ''' <summary>7420: s1 = Dispatch_Center__Detail.Compile, the centre's settings.</summary>
    Private Function Save_Center(r As Req) As String
        Dim c As New Dispatch_Centers.Dispatch_Center__Detail
        c.Decompile(r.S_(0))
        If String.IsNullOrEmpty(c.Center_ID) Then Return "False"
        SyncLock Lock
            Keep_Center(c)
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Skill master list"
    Private Function Skill_Of(rec As Record) As Personnel.SkillSets.Master_list__Detail
        Dim s As New Personnel.SkillSets.Master_list__Detail
        s.DeCompile(rec.Data & "")
        Return s
    End Function

    ''' <summary>60009: s = {title, category}. Answers the new number.</summary>
    Private Function Add_Skill(r As Req) As String
        If r.S_(0).Trim = "" Then Return ""
        Dim t = Store.T("skill_sets")
        SyncLock Lock
            Dim s As New Personnel.SkillSets.Master_list__Detail With {.AutoNum = t.Next_Num(1), .Title = r.S_(0).Trim, .Category = r.S_(1).Trim}
            t.Put(s.AutoNum.ToString, s.AutoNum, 0, s.Compile())
            Return s.AutoNum.ToString
        End SyncLock
    End Function

    ''' <summary>60006: s = {master account, title}, l = the skills picked. Answers the new number.</summary>
    Private Function Add_Group(r As Req) As String
        If r.S_(1).Trim = "" Then Return ""
        Dim t = Store.T("skill_groups")
        SyncLock Lock
            Dim g As New Personnel.SkillSets.Groups__Detail With {.AutoNum = t.Next_Num(1), .Ma_Id = CLng(Val(r.S_(0))), .Title = r.S_(1).Trim,
                .Skill_Sets = "*" & String.Join("*", r.l) & "*", .GMT_Stamp = Date.UtcNow}
            t.Put(g.AutoNum.ToString, g.AutoNum, g.Ma_Id, g.Compile())
            Return g.AutoNum.ToString
        End SyncLock
    End Function

    ''' <summary>60010: s1 = the number. The others are stamped anew so the boot's 7350 (which sends all when any changed) passes the removal on.</summary>
    Private Function Delete_Skill(r As Req) As String
        Dim t = Store.T("skill_sets")
        SyncLock Lock
            If Not t.Remove(CLng(Val(r.S_(0))).ToString) Then Return ""
            Dim first = t.All().OrderBy(Function(x) x.Num).FirstOrDefault()
            If first IsNot Nothing Then t.Put(first.Key, first.Num, first.Group, first.Data)
        End SyncLock
        Return "True"
    End Function

    ''' <summary>60011: s = {title, category} with l1 = the number (the menus), or s = {number, title} (the rename button).</summary>
    Private Function Change_Skill(r As Req) As String
        Dim num = If(r.L_(0) <> 0, r.L_(0), CLng(Val(r.S_(0))))
        Dim t = Store.T("skill_sets")
        SyncLock Lock
            Dim rec = t.Get(num.ToString)
            If rec Is Nothing Then Return ""
            Dim s = Skill_Of(rec)
            If r.L_(0) <> 0 Then
                s.Title = r.S_(0).Trim : s.Category = r.S_(1).Trim
            Else
                s.Title = r.S_(1).Trim
            End If
            t.Put(rec.Key, rec.Num, rec.Group, s.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Advanced settings and the services catalogue"
    ''' <summary>frm_Admin_Settings' "Force Connections to Backup": this server hosts no backup, so off unless set.</summary>
    Private ReadOnly Force_Login As New Guid("28F63F78-1125-48C9-B3CA-FB7787B8C48F")

    ''' <summary>Advanced 4000: the settings as "guid*value!".</summary>
    Private Function Advanced_Settings(r As Req) As String
        Dim t = Store.T("advanced_settings")
        Dim all = t.All()
        Dim s = String.Concat(all.Select(Function(x) x.Key & "*" & x.Data & "!"))
        If t.Get(Force_Login.ToString) Is Nothing Then s &= Force_Login.ToString & "*0!"
        Return s
    End Function

    ''' <summary>Advanced 4010: s1 = the value, g1 = the setting.</summary>
    Private Function Set_Advanced(r As Req) As String
        If r.G_(0) = Guid.Empty Then Return "False"
        Store.T("advanced_settings").Put(r.G_(0).ToString, 0, 0, r.S_(0))
        Return "True"
    End Function

    ''' <summary>
    ''' The services a location can offer (Service__Detail records, by their old ID): the services
    ''' the kept locations offer, and the client's standard services (Services.Mgr.convert_IDs'
    ''' numbers 1-11 with get_Long's titles), each given a UID once and kept in the services table.
    ''' </summary>
    Private Function Service_Catalogue() As String
        Dim t = Store.T("services")
        SyncLock Lock
            For Each l In Locations_List()
                Dim block = l.Services_Block
                Do Until String.IsNullOrEmpty(block)
                    Dim h As New Location.Service_Header__Detail
                    h.Decompile(block)
                    If h.ID <> 0 AndAlso h.UID <> Guid.Empty AndAlso t.Get(h.ID.ToString) Is Nothing Then
                        t.Put(h.ID.ToString, h.ID, 0, New Services.Service__Detail With {.ID_OLD = h.ID, .UID = h.UID, .Title = h.Title, .Short_Title = h.Short_Title, .Description = ""}.Compile())
                    End If
                Loop
            Next
            Dim convert = GetType(Services.Mgr).GetMethod("convert_IDs", BindingFlags.NonPublic Or BindingFlags.Static)
            For i = 1 To 11
                If t.Get(i.ToString) IsNot Nothing Then Continue For
                Dim short_Title = CStr(convert.Invoke(Nothing, {"*" & i & "*"}))
                t.Put(i.ToString, i, 0, New Services.Service__Detail With {.ID_OLD = i, .UID = Guid.NewGuid, .Title = Services.Mgr.get_Long(short_Title), .Short_Title = short_Title, .Description = ""}.Compile())
            Next
        End SyncLock
        Return Paging.Concat(t.All().OrderBy(Function(x) x.Num))
    End Function
#End Region

#Region "Published reports' subscriptions"
    ''' <summary>21600: s1 = a Sub__Detail (JSON). Kept with the next number, which it answers.</summary>
    Private Function New_Sub(r As Req) As String
        Dim s = JsonConvert.DeserializeObject(Of WelroTra.PRIRELOR.Reports.Designer.Sub__Detail)(r.S_(0))
        If s Is Nothing OrElse s.Report_ID = 0 OrElse s.MA_ID = 0 Then Return "0"
        Dim t = Store.T("report_subs")
        SyncLock Lock
            s.AutoNum = CInt(t.Next_Num(1))
            t.Put(s.AutoNum.ToString, s.AutoNum, s.MA_ID, JsonConvert.SerializeObject(s))
        End SyncLock
        Return s.AutoNum.ToString
    End Function
#End Region

#Region "Royalty reports"
    Private Function Royalty_Of(rec As Record) As Master_Account.Royalties.Royalty_Report__Detail
        Dim rr As New Master_Account.Royalties.Royalty_Report__Detail
        rr.DeCompile(rec.Data & "")
        Return rr
    End Function

    ''' <summary>300 (submitted: a new number, status posted) / 350 (changed): s1 = Royalty_Report__Detail.Compile.</summary>
    Private Function Save_Royalty(r As Req, is_New As Boolean) As String
        Dim rr As New Master_Account.Royalties.Royalty_Report__Detail
        rr.DeCompile(r.S_(0))
        Dim t = Store.T("royalty_reports")
        SyncLock Lock
            If is_New Then
                If rr.MA_ID = 0 Then rr.MA_ID = r.LID
                rr.AutoNum = t.Next_Num(1)
                rr.Status = 0
            Else
                Dim old = t.Get(rr.AutoNum.ToString)
                If old Is Nothing Then Return "False"
                rr.Status = Royalty_Of(old).Status
            End If
            rr.GMT_Stamp = Date.UtcNow
            t.Put(rr.AutoNum.ToString, rr.AutoNum, rr.MA_ID, rr.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>5000: s = {month, year}; every master account's reports of that month.</summary>
    Private Function Royalties_Of_Month(r As Req) As String
        Dim m = CInt(Val(r.S_(0))), y = CInt(Val(r.S_(1)))
        Return Paging.Concat(Store.T("royalty_reports").All().Where(Function(x)
                                                                        Dim p = Royalty_Of(x).Period
                                                                        Return p.Month = m AndAlso p.Year = y
                                                                    End Function).OrderBy(Function(x) x.Num))
    End Function

    ''' <summary>5010: l = {report, status (0 posted, 1 rejected, 2 accepted)}.</summary>
    Private Function Royalty_Status(r As Req) As String
        Dim t = Store.T("royalty_reports")
        SyncLock Lock
            Dim rec = t.Get(r.L_(0).ToString)
            If rec Is Nothing Then Return "False"
            Dim rr = Royalty_Of(rec)
            rr.Status = CInt(r.L_(1))
            t.Put(rec.Key, rec.Num, rec.Group, rr.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>Location_Settings 310: l1 = master account; its authorised adjustments as its record holds them, "-1" when none.</summary>
    Private Function Auth_Adjustments(r As Req) As String
        Dim rec = Store.T("master_accounts").Get(r.L_(0).ToString)
        If rec Is Nothing Then Return ""
        Dim m As New Master_Account.Master_Account__Detail
        m.DeCompile(rec.Data & "")
        Return If(String.IsNullOrEmpty(m.Auth_Adjustments), "-1", m.Auth_Adjustments)
    End Function
#End Region
End Module

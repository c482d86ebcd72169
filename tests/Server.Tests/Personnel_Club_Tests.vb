Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A person's skills and skill groups given and taken (the personnel Skill Sets tab), the first access
' profile a master account makes in the Access v2 tab's assign menu, and the call request a SELVATIA
' offer's call screen sends when its window runs out, through TPop's own engine, screens and record
' classes against the stand-in server.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Skill_And_A_Group_Given_To_A_Person_Are_Kept_Until_Taken()
        Dim me_ = Signed_In()
        Dim before = Newest(me_)
        Dim winch = CLng(Settings(60009, {"Winch Out", "Roadside"}))
        ' ucAssignments.menu__Select_Skill / menu__Select_Group: s1 = Per_ID, l = {item, location, page}; its reply handler keeps the change on "True".
        Assert.Equal("True", Personnel(60040, {"TECH1"}, {winch, 1, 0}))
        Assert.Equal("True", Personnel(60070, {"TECH1"}, {7, 1, 0}))
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(Personnel(110, {"TECH1"}))
        Assert.Equal("*" & winch & "*", p.SkillSets__Assigned_Skills)
        Assert.Equal("*7*", p.SkillSets__Assigned_Groups)
        ' The other boards' Syncers take it from 1022 (+ given, - taken).
        Assert.Contains(Updates(me_, before), Function(si) si.Data_Header = 1022 AndAlso si.Target_ID = winch AndAlso si.Data_Target = "TECH1")
        Assert.Equal("True", Personnel(60050, {"TECH1"}, {winch, 1, 0}))
        p.Decompile_v5(Personnel(110, {"TECH1"}))
        Assert.DoesNotContain("*" & winch & "*", p.SkillSets__Assigned_Skills)
    End Sub

    <Fact>
    Public Sub The_First_Access_Profile_Made_Is_Offered_In_The_Assign_Menu()
        Signed_In()
        ' frm_AccessProfiles' Save of a new profile (7220); its reply handler adds it to Mgr_Access.
        Dim a As New Access.Access_Profile__Detail With {.Title = "First Crew", .MA_ID = 1}
        a.AutoNum = CInt(Settings(7220, {a.Compile}))
        GetType(Access.Mgr_Access).GetMethod("addProfile", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {a})
        Dim per As New Personnel.Personnel__Detail
        per.Decompile_v5(Personnel(110, {"ADMIN"}))
        Dim ma As New Master_Account.Master_Account__Detail
        ma.DeCompile(Settings(WCF_Engine.Commands.Get_MA_List))
        Settings(7250, {CStr(a.AutoNum)})

        ' A person picked on the Access v2 tab: Assign Access → Assign to All Locations → Custom Profiles.
        Dim ctx = Threading.SynchronizationContext.Current
        Using u As New uc_Access_Assignment
            Dim t = GetType(uc_Access_Assignment)
            t.GetMethod("New_User_Selected", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(u, {ma, per})
            Dim menu = CType(t.GetProperty("AssignToAllLocationsToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(u), ToolStripMenuItem)
            Dim custom = CType(menu.DropDownItems(1), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem)
            Assert.Contains(custom, Function(i) i.Text = "First Crew" AndAlso Equals(i.Tag, a.AutoNum))
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub

    <Fact>
    Public Sub A_SELVATIA_Offer_Left_To_Expire_Asks_For_A_Call_And_Stays_Unaccepted()
        Dim me_ = Signed_In()
        Dim v = Active(6500, g:={Sam_Offer}).Split({"p{b_"}, StringSplitOptions.None)
        Dim answer = Function() Jobs(Active(6200, {""}, {1})).Single(Function(x) x.Digital_UID = Sam_Offer).get_Club_Response
        Dim was = answer()
        Dim before = Newest(me_)

        ' The call screen's digital panel when the window runs out (tmrDigitalTick_Tick, ReqCallDigital__Go): its
        ' SELVATIA response thread sending a call request, the offer's fields set as frm_RSO.Open_Fetched sets them.
        Dim t = GetType(Digital.NewCall_Interface)
        Dim ni = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(t), Digital.NewCall_Interface)
        ni.Digital__JID = v(3) : ni.Digital__Vendor_ID = "RA3001" : ni.Digital__Client_ID = v(6)
        ni.Digital__Response_Combo_ID = v(4) & ":" & v(7) : ni.Digital__UID = Sam_Offer
        Dim o = Activator.CreateInstance(t.GetNestedType("DSettings", BindingFlags.NonPublic))
        o.GetType().GetField("itype").SetValue(o, Digital.NewCall_Interface.Response_Action.Call_Req)
        t.GetMethod("Process__ISC__Thread", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ni, {o})

        ' The club files a call request (whether or not another test accepted the offer first), answers no
        ' accept (5010, "Accepted by Club") and the monitor's Entries keep its answer.
        Dim logged = "SELVATIA call request of offer " & Sam_Offer.ToString
        Assert.Contains(logged, F.Log_Text(logged))
        Assert.DoesNotContain(Updates(me_, before), Function(u) u.Data_Header = 5010)
        Assert.Equal(was, answer())
    End Sub
End Class

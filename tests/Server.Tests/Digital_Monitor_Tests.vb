Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The digital monitor (frm_RSO) and the location's digital account settings against the stand-in
' server, through TPop's own engine and record classes: the Entries, History and Log Viewer lists
' of the kept club offers, an account changed from the monitor, an account added and removed, the
' accounts reply read once however often it is asked for, and a message to the technician that he
' reads signed in as tom.
Partial Public Class ServerTests

    Private Shared ReadOnly Mary_Offer As Guid = Guid.Parse("8c0d5e22-1f3a-4b7c-8d90-1e2f3a4b5c01")
    Private Shared ReadOnly Tow_Magic_Account As Guid = Guid.Parse("3f2a7c10-5b1e-4d2a-9c61-0a1b2c3d4e02")

    ''' <summary>Job_Detail records as frm_RSO.Refresh__Entries / Refresh__History read them.</summary>
    Private Shared Function Jobs(data As String) As List(Of Digital.Job_Detail)
        Dim l As New List(Of Digital.Job_Detail)
        Do Until String.IsNullOrEmpty(data)
            Dim j As New Digital.Job_Detail
            j.DeCompile(data)
            l.Add(j)
        Loop
        Return l
    End Function

    Private Shared Function Accounts(data As String) As List(Of Digital.Account__Detail)
        Dim l As New List(Of Digital.Account__Detail)
        Do Until String.IsNullOrEmpty(data)
            Dim a As New Digital.Account__Detail
            a.DeCompile_v2(data)
            l.Add(a)
        Loop
        Return l
    End Function

    <Fact>
    Public Sub The_Monitors_Entries_Show_Who_Fetched_An_Offer_And_What_Was_Answered()
        Signed_In()
        Active(6510, {"Dana Dispatch"}, g:={Mary_Offer})
        Assert.Equal("True", Active(WCF_Engine.xPacket.Digital__Status, {"Reject", "NoUnitsAvailable"}, g:={Mary_Offer}))

        Dim j = Jobs(Active(6200, {""}, {1})).Single(Function(x) x.Digital_UID = Mary_Offer)
        Assert.Equal("Fetched", j.get_Handled)
        Assert.False(String.IsNullOrEmpty(j.Handled_By_Name))
        Assert.Equal("Declined", j.get_Responded_Type)
        Assert.Equal("NoUnitsAvailable", j.Responded_With)
        Assert.Equal("PO880001", j.PO)
        ' Another location's entries hold none of them.
        Assert.Empty(Jobs(Active(6200, {""}, {99})))
    End Sub

    <Fact>
    Public Sub The_Monitors_History_Gives_The_Offers_Of_The_Window_Only()
        Signed_In()
        Dim now_ = Date.UtcNow
        Dim today = Jobs(Active(6210, {Date_TS.get_SDT(now_.AddHours(-2)), Date_TS.get_SDT(now_.AddHours(1)), "1", "", ""}, {1}))
        Assert.Equal(3, today.Count)
        ' One club's vendor id, and a window after the offers came: what frm_RSO.Pull_History__Next asks.
        Assert.Equal("TX1001", Jobs(Active(6212, {Date_TS.get_SDT(now_.AddHours(-2)), Date_TS.get_SDT(now_.AddHours(1)), "", "", "TX1001"}, {1})).Single().Vendor_ID)
        Assert.Empty(Jobs(Active(6214, {Date_TS.get_SDT(now_.AddDays(1)), Date_TS.get_SDT(now_.AddDays(2)), "2", "", ""}, {1})))
    End Sub

    <Fact>
    Public Sub The_Log_Viewer_Lists_Each_Offer_Offered()
        Signed_In()
        ' Rows ended by cEndKey ("¿"), each date, process and raw data apart by Key_Mid_Global ("hg95ks"), as frm_RSO.Show_Logs cuts them.
        Dim rows = Active(6650).Split({"¿"}, StringSplitOptions.RemoveEmptyEntries)
        Dim offered = rows.Where(Function(r) r.Split({"hg95ks"}, StringSplitOptions.None)(1) = "Offered").ToList()
        Assert.Equal(3, offered.Count)
        Assert.Contains(offered, Function(r) r.Contains("Mary Tors"))
    End Sub

    <Fact>
    Public Sub An_Account_Changed_On_The_Monitor_Comes_Back_In_Its_List()
        Signed_In()
        Assert.Equal("True", Settings(6710, {"4", "CL-77"}, g:={Tow_Magic_Account}))
        Assert.Equal("800", Settings(6610, g:={Tow_Magic_Account}))
        Dim a = Accounts(Settings(6700, {"0"}, {1})).Single(Function(x) x.Account_UID = Tow_Magic_Account)
        Assert.Equal("CL-77", a.Club_Loc_ID)
        Assert.Equal("Offline", a.Status)
        Assert.Equal("800", Settings(6600, g:={Tow_Magic_Account}))
        ' An account the server does not hold: the monitor's "Failed to update".
        Assert.Equal("False", Settings(6710, {"4", "X"}, g:={Guid.NewGuid}))
    End Sub

    <Fact>
    Public Sub A_Digital_Account_Added_At_A_Location_Is_Listed_Until_Removed()
        Signed_In()
        Dim n As New Digital.Account__Detail With {.Account_UID = Guid.NewGuid, .Account = "Torsarix", .Loc_ID = 1, .MA_ID = 1, .Vendor_ID = "TX2002",
                                                   .Status = "Offline", .Created_On = Date.UtcNow, .Club_Loc_ID = "", .Tax_ID = "", .Option1 = ""}
        ' uc_Digital_Settings.buttDigital_Accept__Click and its Delete.
        Assert.Equal("True", Settings(6510, {n.Compile_v2()}))
        Assert.Contains(Accounts(Settings(6500, {"0"}, {1})), Function(x) x.Account_UID = n.Account_UID AndAlso x.Vendor_ID = "TX2002")
        Assert.Equal("True", Settings(6520, {"Administrator"}, g:={n.Account_UID}))
        Assert.DoesNotContain(Accounts(Settings(6500, {"0"}, {1})), Function(x) x.Account_UID = n.Account_UID)
        Assert.Equal("False", Settings(6520, {"Administrator"}, g:={n.Account_UID}))
    End Sub

    <Fact>
    Public Sub The_Accounts_Reply_Adds_Each_Account_Once_However_Often_It_Comes()
        Signed_In()
        Dim t = GetType(Digital.RSO)
        Dim f = Function(name As String) t.GetField(name, BindingFlags.Static Or BindingFlags.NonPublic)
        f("_Digital_Accounts").SetValue(Nothing, New List(Of Digital.Account__Detail))
        Dim reply = Settings(6500, {"500"}, {1})
        ' The board's RSO.Setup and Check_Loaded both ask before the first answer comes.
        For i = 1 To 2
            Dim r As New WCF_Engine.Request_Details With {.header = 6500, .Section = WCF_Engine.Sections.Location_Settings,
                                                          .Page_ID = CLng(f("My_ID").GetValue(Nothing)), .Results = reply}
            t.GetMethod("Connection__Response", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {r})
        Next
        Assert.Equal(3, CInt(t.GetMethod("get_Digital_Accounts_Count", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub A_Message_To_The_Tech_Reaches_Him_Signed_In_As_Tom()
        Signed_In()
        Dim c = New_Call("Chat Caller")
        ' The board's "ETA Request" (Call_List.menu__Start_Chat) to Tom Tech on the call.
        Dim m As New Chat.Msg__Detail With {.Created_On = Date.UtcNow, .Msg_Body = "Customer on the line, need an ETA plz", .Call1_UID = c.Call_UID, .Created_By__Name = "Site"}
        Dim p As New Chat.Participant__Detail With {.ID = 1002, .Type_Of = Chat.Participant__Detail.Participant_Types.User, .Loc_ID = 1}
        Active(20001, {m.Compile, p.Compile, "ADMIN", "TECH1", "Chat Caller at 2 Elm St"}, {c.Call_ID, 1}, {c.Call_UID})

        Dim r = F.Sign_In("tom", "tech")
        Assert.True(r.Result = 1, "sign-in failed: " & r.Message)
        Dim tom = (CStr(Server_Fixture.Syncer_Field("syCode")), CLng(Server_Fixture.Syncer_Field("Emp_ID")))
        Assert.Equal(1002L, tom.Item2)
        ' What his Syncer does on 2400: fetch the room (20010) and open it.
        Dim open = Updates(tom, 0).Last(Function(u) u.Data_Header = 2400 AndAlso u.Target_ID = 1002)
        Dim got As New Chat.Msg__Detail
        got.DeCompile(Active(20010, l:={CLng(open.Data_Target)}))
        Assert.Equal("Customer on the line, need an ETA plz", got.Msg_Body)
        Signed_In()
    End Sub
End Class

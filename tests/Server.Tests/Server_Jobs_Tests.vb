Imports System.Reflection
Imports System.Threading
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The stand-in server's answers to the call board and the admin screens, through TPop's own
' engine and record classes: a call's status, ETA, close and opening by ID; the call list after a
' restart as Calls.Mgr loads it; the saves of people, locations, accounts and master accounts
' coming back in the boot's loads; the master pricing profile.
Partial Public Class ServerTests

    Private Function Signed_In() As (syCode As String, Emp As Long)
        Dim r = F.Sign_In("admin", "pulsar")
        Assert.True(r.Result = 1, "sign-in failed: " & r.Message & vbLf & F.Log_Text())
        Return (CStr(Server_Fixture.Syncer_Field("syCode")), CLng(Server_Fixture.Syncer_Field("Emp_ID")))
    End Function

    ''' <summary>The sync entries after a number, as the Syncer cuts them.</summary>
    Private Shared Function Updates(me_ As (syCode As String, Emp As Long), after As Long) As List(Of Sync.Sync_Detail)
        Dim s = New com.pulsar.sync.syncIClient().Check_Updates_v3(me_.syCode, after, me_.Emp)
        Dim l As New List(Of Sync.Sync_Detail)
        Do Until String.IsNullOrEmpty(s)
            Dim si As New Sync.Sync_Detail
            si.DeCompile(s)
            l.Add(si)
        Loop
        Return l
    End Function

    Private Shared Function Newest(me_ As (syCode As String, Emp As Long)) As Long
        Return New com.pulsar.sync.syncIClient().Collect_Max(me_.syCode)
    End Function

    Private Shared Function Active(header As Integer, Optional s() As String = Nothing, Optional l() As Long = Nothing, Optional g() As Guid = Nothing) As String
        Return WCF_Engine.Send_Data__Direct(header, 0, WCF_Engine.Sections.Active_Jobs, s, l, g)
    End Function

    ''' <summary>The requests queued for the engine's requester thread, which only the program's start runs.</summary>
    Private Shared Function Queued() As Queue(Of WCF_Engine.Request_Details)
        Return CType(GetType(WCF_Engine.Requester__Thread).GetField("Request_List", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Req), Queue(Of WCF_Engine.Request_Details))
    End Function

    ''' <summary>A queued request sent as the requester thread sends it (Send_This), with its reply handed to the Response handlers.</summary>
    Private Shared Function Send_Queued(r As WCF_Engine.Request_Details) As Boolean
        Return CBool(GetType(WCF_Engine.Requester__Thread).GetMethod("Send_This", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(WCF_Engine.Req, {r}))
    End Function
    Private Shared Function Settings(header As Integer, Optional s() As String = Nothing, Optional l() As Long = Nothing, Optional g() As Guid = Nothing) As String
        Return WCF_Engine.Send_Data__Direct(header, 1, WCF_Engine.Sections.Location_Settings, s, l, g)
    End Function

    ''' <summary>A new call as the call screen sends it (202, Compile_4 in 3DES-Base64); its record as the server keeps it.</summary>
    Private Function New_Call(name As String) As Calls.Call__Detail
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = name, .Task = "Lockout", .Address = "2 Elm St", .Loc_ID = 1, .Loc = "Springfield"}
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        Return back
    End Function

    <Fact>
    Public Sub A_Call_Taken_Is_Loaded_By_The_Board_After_A_Restart()
        Signed_In()
        Dim c = New_Call("Restart Caller")
        F.Restart()
        Signed_In()

        ' Calls.Mgr's own boot load (250, paged), as the Syncer starts it.
        Calls.Mgr.Calls_Loaded = False
        GetType(Calls.Mgr).GetMethod("Sync__Start", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, Nothing)
        Dim until = Now.AddSeconds(30)
        Do Until Calls.Mgr.Calls_Loaded OrElse Now > until
            Thread.Sleep(100)
        Loop
        Assert.True(Calls.Mgr.Calls_Loaded)
        Dim loaded = Calls.Mgr.Get__Call(c.Call_UID)
        Assert.NotNull(loaded)
        Assert.Equal("Restart Caller", loaded.Cus_Name)
        Assert.Equal(c.Call_ID, loaded.Call_ID)
    End Sub

    <Fact>
    Public Sub A_Calls_Status_ETA_And_Close_Reach_Every_Board()
        Dim me_ = Signed_In()
        Dim c = New_Call("Status Caller")
        Dim before = Newest(me_)

        ' The board's status packet (Call_List.Status__You_Update): accepted by the signed-in user.
        Dim del = "l}^w"
        Dim packet = "ADMIN(}F0ADMIN" & del & "1" & del & "ADMIN" & del & "1" & del & Date_TS.get_SDT(Now) & del & "" & del & "ADMIN" & del & del
        Assert.Equal("True", Active(2101, {packet}, {c.Call_ID, 1}, {c.Call_UID}))
        Dim s As New Calls.Call__Detail
        s.DeCompile_5(Active(260, g:={c.Call_UID}))
        Assert.Equal(1, CInt(s.Status))
        Assert.Equal("ADMIN", s.Tech_Direct)
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 67 AndAlso x.Target_UID = c.Call_UID AndAlso x.Data_Target = "ADMIN(}F0ADMIN")

        ' A new ETA (1500: l = {ETA, account, Call_ID, added}), announced as 1090.
        Assert.Equal("True", Active(1500, {"traffic", "Administrator"}, {45, 0, c.Call_ID, 15}, {c.Call_UID}))
        s.DeCompile_5(Active(260, g:={c.Call_UID}))
        Assert.Equal(45, s.ETA_Updates)
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1090 AndAlso x.Target_UID = c.Call_UID AndAlso x.Data_Target = "45")

        ' Voided from the board (5001 with the close packet): gone from the boards, still opened by ID (155).
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 7, .Closed_By = "ADMIN", .Close_Reason = "Test void", .MA_ID = 1}
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, c.Call_UID.ToString, c.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Assert.Equal("X", Active(260, g:={c.Call_UID}))
        Assert.DoesNotContain(c.Call_UID.ToString, Active(WCF_Engine.Commands.Get_Call_List, {"TRUE"}, {0}))
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1033 AndAlso x.Target_UID = c.Call_UID)
        Dim full As New Calls.Call__Detail
        full.DeCompile__Full(Active(155, {"1"}, {1}, {c.Call_UID}))
        Assert.Equal(c.Call_ID, full.Call_ID)
        Assert.Equal("Status Caller", full.Cus_Name)
        Assert.Equal(7, CInt(full.Status))
        Assert.Equal("Test void", full.Cancel_Reason)
        Assert.Equal("ADMIN", full.Disp_Closed)
        ' Closed once already: frm_CloseCall's "no change".
        Assert.Equal("3", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, c.Call_UID.ToString, c.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
    End Sub

    <Fact>
    Public Sub Saved_Admin_Records_Come_Back_In_The_Boot_And_The_Sync()
        Dim me_ = Signed_In()
        Dim before = Newest(me_)
        Const from_Start As String = "19800101000000000*TRUE"

        ' A new person (5111, as uc_Personnel's add: Compile_v5, "True", changes), copied from the admin.
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(WCF_Engine.Send_Data__Direct(110, 0, WCF_Engine.Sections.Personnel, {"ADMIN"}))
        p.ID = "TECH7" : p.Display_Name = "Test Tech" : p.Emp_ID = 0 : p.UID = Guid.NewGuid : p.JobTitle = 20
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(5111, 1, WCF_Engine.Sections.Personnel, {p.Compile_v5, "True", "New Personnel"}))
        Assert.Equal("False", WCF_Engine.Send_Data__Direct(5111, 1, WCF_Engine.Sections.Personnel, {p.Compile_v5, "True", "New Personnel"}))
        Dim boot = Records(WCF_Engine.Send_Data__Direct(101, 0, WCF_Engine.Sections.Personnel, {from_Start, "ADMIN"}),
                           Function(ByRef rest As String)
                               Dim q As New Personnel.Personnel__Detail
                               q.Decompile_v5(rest)
                               Return q
                           End Function)
        Dim tech = boot.Single(Function(x) x.ID = "TECH7")
        Assert.Equal("Test Tech", tech.Display_Name)
        Assert.True(tech.Emp_ID > 0)
        Dim by_Emp As New Personnel.Personnel__Detail
        by_Emp.Decompile_v5(WCF_Engine.Send_Data__Direct(111, 0, WCF_Engine.Sections.Personnel, Nothing, {tech.Emp_ID}))
        Assert.Equal("TECH7", by_Emp.ID)
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1020 AndAlso x.Target_ID = tech.Emp_ID AndAlso x.Data_Target = "TECH7")

        ' The location renamed (5001 with Location__Detail.Compile_v5), in the locations boot (5011) and by ID (5020).
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(Settings(5020, l:={1}))
        Assert.Equal("Springfield", loc.Loc_Name)
        loc.Loc_Name = "Springfield North"
        Assert.Equal("True", Settings(5001, {loc.Compile_v5, ""}, g:={Guid.NewGuid}))
        Assert.Contains("Springfield North", Settings(5011, {"19800101000000000", "TRUE"}, {0}))
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1001 AndAlso x.Target_ID = 1)

        ' An account added (5050) is in the accounts boot (5190) of its master account; deleted (5071), it reads "DELETED".
        Dim a As New Accountsx.Account__Detail With {.UID = Guid.NewGuid, .Acc_ID = 777001, .Account_Name = "Test Motor Club", .Loc_ID = 1}
        Assert.Equal("True", Settings(5050, {a.Compile_v5}))
        Assert.Contains("Test Motor Club", Settings(WCF_Helper.WCF_Functions.Sync__Accounts, {from_Start}, {1}))
        Assert.Contains("Test Motor Club", Settings(5080, l:={1}, g:={a.UID}))
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1010 AndAlso x.Target_UID = a.UID)
        Assert.Equal("True", Settings(5071, {"ADMIN", a.Account_Name}, {a.Acc_ID, 1}, {a.UID}))
        Dim gone As New Accountsx.Account__Detail
        gone.DeCompile_v5(Settings(5080, l:={1}, g:={a.UID}))
        Assert.Equal("DELETED", gone.Account_Notes)

        ' A master account created (200) is in the list (240); its settings (245) come back by 5310.
        Dim ma = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Second Group", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Assert.True(ma > 1)
        Assert.Contains("Second Group", Settings(WCF_Engine.Commands.Get_MA_List))
        Assert.Equal("True", Settings(WCF_Engine.Commands.MA_Action, {"PP_Type:+:1k?v+"}, {ma, 107, 5}))
        ' (Master_Account__Detail's reader adds its pay-period defaults behind what was saved.)
        Assert.StartsWith("PP_Type:+:1k?v+", Settings(5310, l:={ma}))
        Assert.Contains(Updates(me_, before), Function(x) x.Data_Header = 1006 AndAlso x.Location_ID = ma AndAlso x.Target_ID = 5)
    End Sub

    Private Delegate Function Reader(Of T)(ByRef rest As String) As T

    ''' <summary>A boot page's records ("pageSize*total*next*" and records), each read by the class's own reader.</summary>
    Private Shared Function Records(Of T)(reply As String, read As Reader(Of T)) As List(Of T)
        Dim l As New List(Of T)
        Dim s = reply
        For i = 1 To 3
            s = s.Substring(s.IndexOf("*"c) + 1)
        Next
        Do Until String.IsNullOrEmpty(s)
            l.Add(read(s))
        Loop
        Return l
    End Function

    <Fact>
    Public Sub The_Boards_Pricing_Profile_Is_The_Stored_Master_Profile()
        Signed_In()
        ' 12500, as the board's "LS pricing profile" button sends it (click position, l1 = the button).
        Dim pp As New LORRILIA.Pricing_Profile__Detail
        pp.Decompile(Settings(12500, {"10", "12"}, {1}))
        Assert.Equal(2L, pp.ID)
        Assert.Equal("Master Pricing Profile", pp.Title)

        ' The profile screen's save (12105, Compile_v2) is what the next 12500 gives.
        pp.Title = "Master Pricing Profile 2024"
        pp.Mod_Labor = "10"
        Assert.Equal("True", Settings(12105, {pp.Compile_v2(Nothing), "False"}))
        Dim back As New LORRILIA.Pricing_Profile__Detail
        back.Decompile(Settings(12500, {"10", "12"}, {2}))
        Assert.Equal("Master Pricing Profile 2024", back.Title)
        Assert.Equal("10", back.Mod_Labor)
        Assert.Equal("1.0", back.Profile_Version)
    End Sub

    <Fact>
    Public Sub The_Boards_Master_Profile_Offers_No_Exceptions_Sync()
        Signed_In()
        ' The board's 12500 reply opens the v3 profile editor on the master profile (ID 2).
        Dim pp As New LORRILIA.Pricing_Profile__Detail
        pp.Decompile(Settings(12500, {"10", "12"}, {1}))
        ' The boot's make and model sync (MM.Mgr), here with no makes or models yet.
        If MM.Mgr.LSMakes Is Nothing Then MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        If MM.Mgr.LSModels Is Nothing Then MM.Mgr.LSModels = New List(Of MM.Model__Detail)
        Dim f As New LORRILIA.frm_Pricing_Profile_v3(pp, True)
        Try
            f.Show()
            Dim item = CType(Field(f, "MasterExceptionsProfileToolStripMenuItem1"), System.Windows.Forms.ToolStripMenuItem)
            Assert.False(item.Enabled)
            Assert.False(item.Checked)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Location_Gather_Gives_An_Administrator_Every_Location()
        Signed_In()
        Assert.Equal("1*", Settings(WCF_Engine.Messaging.Codes.Location_Gather, {"ADMIN", "100"}))
    End Sub

    <Fact>
    Public Sub Tech_Compare_Shows_No_Shares_For_A_Tech_Whose_Calls_Are_All_Open()
        Signed_In()
        Worked_Call("2175550177", "Car Door Unlocking", "TECHOPEN", "ADMIN")
        Dim f = Form("WelroTra.frm_Report__TechCompare")
        Run(f, "Show_Report", Reporting(1220, {"1<", Day_From, Day_To, "", "", "False"}, {1}))
        ' Complete, Cancel and GOA, each with its share of the three: none closed, so no share (not NaN).
        Assert.Equal({"0", "", "0", "", "0", ""}, Row(Member(f, "lvTechs"), "TECHOPEN").GetRange(7, 6).ToArray())
    End Sub

    <Fact>
    Public Sub Service_Selector_Keeps_The_Tick_When_The_Column_Header_Is_Clicked()
        Dim svc As New Services.Service__Detail With {.UID = Guid.NewGuid, .Title = "Jump Start"}
        Using f As New frm_Service_Selector(New List(Of Services.Service__Detail) From {svc}, New List(Of Guid) From {svc.UID})
            f.Show()
            Dim gx = CType(Member(f, "gx"), Janus.Windows.GridEX.GridEX)
            gx.MoveTo(gx.GetRow(0))
            Run(f, "gx_MouseDown", gx, New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal(True, gx.GetRow(0).Cells("Service").Value)
        End Using
    End Sub

    <Fact>
    Public Sub The_Schedulers_45_Minute_Range_Opens_The_Arrival_Window_45_Minutes_Early()
        Dim ctx = SynchronizationContext.Current
        Using f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Phone, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", True, 1),
              s As New uc_Scheduler(f)
            SynchronizationContext.SetSynchronizationContext(ctx)
            ' The call screen's scheduler: 10:00 picked, then "45 mins" from the Range Visit list.
            Dim at As New Date(2026, 12, 17, 10, 0, 0)
            CType(Member(s, "dtpSch"), Windows.Forms.DateTimePicker).Value = at
            CType(Member(s, "cmbRange"), Windows.Forms.ComboBox).SelectedItem = "45 mins"
            Assert.Equal("Locksmith will be arriving between " & at.AddMinutes(-45).ToShortTimeString & " and " & at.ToShortTimeString, CType(Member(s, "lblRange"), Windows.Forms.Label).Text)
        End Using
        SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub

    <Fact>
    Public Sub Vehicle_Rows_Pasted_Into_A_Pricing_Group_Are_Kept_In_The_Group()
        Signed_In()
        If MM.Mgr.LSMakes Is Nothing Then MM.Mgr.LSMakes = New List(Of MM.Make__Detail)
        If MM.Mgr.LSModels Is Nothing Then MM.Mgr.LSModels = New List(Of MM.Model__Detail)
        ' One empty vehicle group; a row as Copy writes it (make, ID, model, ID, start and end year) pasted into it in the v2 and v3 editors.
        Dim pp As New LORRILIA.Pricing_Profile__Detail With {.Title = "Paste", .SVP = "1QiiqDoorsQiiqQiiqFalseQiiqQiiqQiiqFalseQiiql7;r}C/Rx"}
        Dim ctx = SynchronizationContext.Current
        For Each v In {GetType(LORRILIA.frm_Pricing_Profile_v2), GetType(LORRILIA.frm_Pricing_Profile_v3)}
            Using f = CType(Activator.CreateInstance(v, pp, True), Windows.Forms.Form)
                f.Show()
                SynchronizationContext.SetSynchronizationContext(ctx)
                Run(f, "Select_Group", "1")
                Windows.Forms.Clipboard.SetText("Honda" & vbTab & "7" & vbTab & "Civic" & vbTab & "70" & vbTab & "2005" & vbTab & "2010" & vbCrLf)
                Run(f, "buttPaste_Click", f, EventArgs.Empty)
                Assert.Single(CType(Member(f, "gxVehicles"), Janus.Windows.GridEX.GridEX).GetRows)
                ' The group's list is what a row's selection looks up and what the save writes.
                Dim g = Assert.Single(CType(Member(f, "Selected_SVP"), LORRILIA.Vehicle_Pricing_Header__Detail).Groups)
                Assert.Equal({"7", "70", "2005 - 2010"}, {CStr(g.Make_ID), CStr(g.Model_ID), g.Year_Range})
                Assert.True(CType(Member(f, "buttSaveChanges"), Windows.Forms.Button).Enabled, v.Name)
            End Using
        Next
        SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class

Imports System.Configuration
Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The parts services' address (mod_Local.Path_Web) taken from TPop's configured reports address,
' and the time zone of the seed's location and of a new one, which the Locations screen converts with.
Partial Public Class ServerTests

    <Fact>
    Public Sub Path_Web_Moves_With_The_Configured_Port()
        ' In a domain of its own, where TPop's modules start afresh.
        Dim d = AppDomain.CreateDomain("port", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            d.DoCallBack(AddressOf Keep_Path_Web)
            Assert.Equal("http://localhost:8841/", d.GetData("Path_Web"))
        Finally
            AppDomain.Unload(d)
        End Try
    End Sub

    Private Shared Sub Keep_Path_Web()
        Dim tpop = GetType(WCF_Engine).Assembly
        ' TPop.exe.config's reports address with the stand-in on port 8841.
        CType(tpop.GetType("WelroTra.My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)("TPop_Reports_p_reports") = "http://localhost:8841/Reports_p/reports.asmx"
        AppDomain.CurrentDomain.SetData("Path_Web", tpop.GetType("WelroTra.mod_Local").GetField("Path_Web").GetValue(Nothing))
    End Sub

    <Fact>
    Public Sub The_Seed_And_A_New_Location_Have_A_Zone_Of_The_Zone_List()
        Signed_In()
        ' frm_Master_Account's new location (Advanced 1002: s = {state, name}, l = {master account}).
        Dim r As New WCF_Engine.Request_Details With {.header = 1002, .Section = WCF_Engine.Sections.Advanced, .s = {"IL", "Decatur"}, .l = {1}}
        GetType(WCF_Engine.Requester__Thread).GetMethod("Send_This__Advanced", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(WCF_Engine.Req, {r, False, True})
        Dim made As New Location.Location__Detail
        made.Decompile_v5(r.Results)
        Dim seed As New Location.Location__Detail
        seed.Decompile_v5(Settings(5020, l:={1}))
        ' frm_LocationN lists GetSystemTimeZones' IDs and converts with FindSystemTimeZoneById.
        Assert.Contains(seed.TimeZone, TimeZoneInfo.GetSystemTimeZones.Select(Function(z) z.Id))
        Assert.Equal(seed.TimeZone, made.TimeZone)
    End Sub

    <Fact>
    Public Sub A_Location_Moved_After_Its_Last_Vehicle_Is_Listed_By_The_Target_Master_Account()
        Signed_In()
        ' Two master accounts (200: s = {locations, title}): the source lists the seed's location, the target none.
        Dim source = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "1*", "Move From Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        Dim target = CLng(WCF_Engine.Send_Data__Direct__PHASOUT(200, "", "Move To Towing", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings))
        ' The digital accounts, which the board's start loads (RSO.Setup), and which the move's last step reads.
        Dim da = GetType(Digital.RSO).GetField("_Digital_Accounts", BindingFlags.Static Or BindingFlags.NonPublic)
        If da.GetValue(Nothing) Is Nothing Then da.SetValue(Nothing, New List(Of Digital.Account__Detail))
        ' A person of the source account, kept (5111) and on the board's list, whom the personnel step moves (5140).
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(WCF_Engine.Send_Data__Direct(110, 0, WCF_Engine.Sections.Personnel, {"ADMIN"}))
        p.ID = "MOVER7" : p.Emp_ID = 0 : p.UID = Guid.NewGuid : p.MA_ID = source
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(5111, 1, WCF_Engine.Sections.Personnel, {p.Compile_v5, "True", "New Personnel"}))
        CType(GetType(Personnel.Mgr).GetField("Per_List", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), List(Of Personnel.Personnel__Detail)).Add(p)
        ' Master Account's Move MA with the location picked, at the reply for its last vehicle (700, no ID left).
        Using f = CType(Form("WelroTra.frm_MA_Mover"), System.Windows.Forms.Form)
            Assert.NotEqual(IntPtr.Zero, f.Handle)
            Dim loc = Location_Record()
            For Each x In {("transfer__SourceMA", CObj(MA_Of(source))), ("transfer__TargetMA", CObj(MA_Of(target))), ("transfer__Loc", CObj(loc))}
                f.GetType().GetField(x.Item1, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, x.Item2)
            Next
            Run(f, "Connection__Data_Arrivedb__Action", New WCF_Engine.Request_Details With {.header = 700, .s = {"", "Truck 1"}, .l = {}})
            ' The location's move (4990), the two accounts' saves (210) and the person's move (5140) that the move goes on to, sent as the requester thread sends them;
            ' the person's reply handed to the screen (its Load, which joins it to the replies, is not run here). Taken off the queue, so no later start sends them again.
            Dim q = Queued()
            Dim sent As List(Of WCF_Engine.Request_Details)
            SyncLock q
                sent = q.ToList()
                q.Clear()
            End SyncLock
            For Each r In sent.Where(Function(x) x.header = 4990 OrElse x.header = 5140 OrElse x.header = 210 AndAlso x.s(0).Contains("Move "))
                Assert.True(Send_Queued(r))
                If r.header = 5140 Then Run(f, "Connection__Data_Arrivedb__Action", r)
            Next
            Assert.Equal({loc.Loc_ID}, MA_Of(target).Loc_List)
            Assert.Contains("Personnel Done", CType(Member(f, "lv"), System.Windows.Forms.ListView).Items.Cast(Of System.Windows.Forms.ListViewItem).Select(Function(i) i.SubItems(1).Text))
            p.Decompile_v5(WCF_Engine.Send_Data__Direct(110, 0, WCF_Engine.Sections.Personnel, {"MOVER7"}))
            Assert.Equal(target, p.MA_ID)
            Assert.Equal(target, Location_Record().MA_ID)
            ' The seed's location back in its own master account.
            Assert.Equal("True", Settings(4990, l:={loc.Loc_ID, loc.MA_ID}))
        End Using
    End Sub

    <Fact>
    Public Sub A_Click_On_The_Zone_Service_Lists_Header_Leaves_Its_Ticks()
        ' The map editor's zone services (Services...): one service, not excluded, its row selected.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim s As New Services.Service__Detail With {.UID = Guid.NewGuid, .Title = "Lockout"}
        Using f As New frm_Map_Editor_v2__Services(New List(Of Services.Service__Detail) From {s}, New List(Of Guid))
            f.Show()
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            Dim gx = CType(Field(f, "gx"), Janus.Windows.GridEX.GridEX)
            gx.MoveToRowIndex(0)
            ' A press on the column header, then Accept.
            Run(f, "gx_MouseDown", gx, New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 20, 5, 0))
            Run(f, "buttAccept_Click", f, EventArgs.Empty)
            Assert.Empty(CType(Member(f, "svrExcluded"), List(Of Guid)))
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class

Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The board's colour after a Settings save, the location panel's test-call buttons and
' a locksmith call's refresh on the call screen; the call screen's history, schedules and
' quotes, and the calls it builds.
Public Class Call_Mends_Tests
    Public Sub New()
        Signed_In()
    End Sub

    Private Shared Function My_Settings() As Object
        Return Asm.GetType("WelroTra.mod_Local", True).GetField("My_Settings").GetValue(Nothing)
    End Function

    ''' <summary>A user who never picked a Call List colour (0) saves Settings; the board keeps its own, opaque colour.</summary>
    <Fact>
    Public Sub A_Settings_Save_With_No_Colour_Picked_Keeps_The_Boards_Colour()
        Dim board = Calls.Mgr.Call_Board
        Calls.Mgr.Call_Board = New frm_CallList_v6
        My_Settings().CallList_Color = 0
        Dim grid = Ctl(Of DataGridView)(Calls.Mgr.Call_Board, "gCalls")
        Dim was = grid.BackgroundColor
        Dim f As New frm_Settings_v3
        Try
            f.Show()
            Ctl(Of Button)(f, "buttSave").PerformClick()
            Assert.Equal(3400, Sent().Last().header)
            Assert.Equal(was, grid.BackgroundColor)
        Finally
            f.Dispose()
            Calls.Mgr.Call_Board.Dispose()
            Calls.Mgr.Call_Board = board
        End Try
    End Sub

    ''' <summary>The location panel's "LS" button makes a locksmith test call (job stage 1; a roadside one is stage 9).</summary>
    <Fact>
    Public Sub The_Location_Panels_LS_Button_Makes_A_Locksmith_Test_Call()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        ' The generator's own test location: its address is made up, not fetched (98000).
        loc.Loc_ID = 201002101605558713 : loc.Settings = ""
        ' A locksmith test call is a random task, CDU among them, which is priced by the location's CDU service.
        Dim cdu As New mod_Location.TC_Service__Detail
        For d = 0 To 6 : cdu.Days(d) = True : Next
        loc.Services.Add(New Location.Service_Header__Detail With {.Short_Title = "CDU", .Detail_List = {cdu}.ToList()})
        My_Settings().MeMe.Master_Location_New = loc.Loc_ID
        Dim unload = Location_Loaded(loc)
        ' The boot's Map_Manager.Setup: no zone maps yet.
        If Mapping.Map_Manager.Map_List_v2 Is Nothing Then Mapping.Map_Manager.Map_List_v2 = New List(Of Mapping.Zone_Map__Detail)
        Dim board As New frm_CallList_v6
        Try
            board.Handle.ToInt64()
            board.GetType().GetMethod("Setup_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(board, Nothing)
            Dim gx = Ctl(Of Janus.Windows.GridEX.GridEX)(board, "gxLocs")
            Dim row = gx.GetRows().SelectMany(Function(r) r.GetChildRows()).Single()
            Dim ls = gx.RootTable.Columns.Cast(Of Janus.Windows.GridEX.GridEXColumn).Single(Function(x) CStr(row.Cells(x.Key).Value) = "LS")
            Assert.True(gx.MoveTo(row))
            gx.Col = ls.Index
            Sent()
            Dim click = CType(gx.GetType().GetField("ColumnButtonClickEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(gx), [Delegate])
            click.DynamicInvoke(gx, New Janus.Windows.GridEX.ColumnActionEventArgs(ls))

            Dim made As WCF_Engine.Request_Details = Nothing
            For i = 1 To 100
                made = Sent().FirstOrDefault(Function(x) x.header = 202)
                If made IsNot Nothing Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Dim c As New Calls.Call__Detail
            c.DeCompile_5(New cls_TripleDes(CStr(Settings()("TripleDES_Key"))).Decrypt_B64(made.s(0)))
            Assert.Equal(1, CInt(c.Job_Stage))
        Finally
            board.Dispose()
            unload()
        End Try
    End Sub

    ''' <summary>A change on an Auto Lockout call at a location quoting on the V2 tab (LS_Quote_Used 0), which this screen lacks, refreshes to its price with no error report.</summary>
    <Fact>
    Public Sub An_Auto_Lockout_Call_Refreshes_To_Its_Price_Without_An_Error()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Loc_ID = 9040 : loc.ID_Num = 940 : loc.Auth_Adj = "" : loc.Settings = ""
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 940001, .Loc_ID = 9040, .Task = "Auto.LS", .Price_Quoted = 85D}
        Using f As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Existing_Call__Active_Form)
            f.GetType().GetField("Selected_Location", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, loc)
            CType(f.GetType().GetField("Services_Checked", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Boolean())(frm_CallScreen_New.Services.LS_Auto) = True
            Sent()
            f.GetType().GetMethod("Refresh__Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
            Assert.DoesNotContain(Sent(), Function(x) x.header = 97030)
            Assert.Equal(New Currency(85D).Display, Ctl(Of Label)(f, "lblPriceQ").Text)
        End Using
    End Sub

    ''' <summary>The call screen's history builds each entry's description twice (Update_Descriptions); a PrePay link sent by email reads once, with the address it went to.</summary>
    <Fact>
    Public Sub A_PrePay_Link_Entry_In_The_Call_History_Reads_Once()
        Dim el As New EventLog.Event_Log__Detail With {.iAction = Calls.Mgr.Tech_Actions.CC_Link__Sent__Email, .sPer = "Ann", .sMsg = "cus@example.com", .sOrgMsg = "cus@example.com"}
        el.Update_Descriptions()
        Assert.Equal("Ann has sent a PrePay Link to the customer via Email to cus@example.com", el.sMsg)
    End Sub

    ''' <summary>The call screen's schedules (Schedule_Manager.get_Schedules) for location 1 leave out one kept for location 12 only.</summary>
    <Fact>
    Public Sub The_Call_Screen_Takes_No_Schedule_Kept_For_Another_Location()
        Dim s As New Scheduling.Schedule__Detail With {.Schedule_ID = Guid.NewGuid, .MA_ID = 424242, .Title = "Nights", .Activated = True,
                                                       .Target_Locations = "12*", .Repeat_Mode = Scheduling.Schedule__Detail.Repeat_Modes.Weekly}
        Scheduling.Schedule_Manager.update_Schedule(s.Compile)
        Try
            Assert.Empty(Scheduling.Schedule_Manager.get_Schedules(1, 424242, Now))
            Assert.Single(Scheduling.Schedule_Manager.get_Schedules(12, 424242, Now))
        Finally
            GetType(Scheduling.Schedule_Manager).GetMethod("delete_Schedule", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {s.Schedule_ID})
        End Try
    End Sub

    ''' <summary>frm_CallScreen_New.Price_Service_And_Views.vb: a call with a tow (100, add-on 20) and a tire change (50, add-on 10) is quoted from the tow plus the tire's add-on.</summary>
    <Fact>
    Public Sub Two_Services_Are_Quoted_From_The_Dearer_One_Plus_The_Others_Add_On()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Services.Clear()
        Dim tow As New Location.Service_Header__Detail With {.ID = frm_CallScreen_New.Services.Tow, .Short_Title = "TOW"}
        Dim tire As New Location.Service_Header__Detail With {.ID = frm_CallScreen_New.Services.TireChange, .Short_Title = "TIRE"}
        For Each x In {Tuple.Create(tow, 100.0, 20.0), Tuple.Create(tire, 50.0, 10.0)}
            ' A time code with equal start and end holds all day, every day.
            Dim tc As New mod_Location.TC_Service__Detail With {.Title = x.Item1.Short_Title & " day", .Charge_Full = x.Item2, .Charge_Additional = x.Item3}
            For d = 0 To 6 : tc.Days(d) = True : Next
            x.Item1.Detail_List = {tc}.ToList()
            loc.Services.Add(x.Item1)
        Next
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = 940002, .Loc_ID = loc.Loc_ID}
        Using f As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Existing_Call__Active_Form)
            f.GetType().GetField("Selected_Location", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, loc)
            f.GetType().GetField("NowTime", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, Now)
            ' The dispatcher ticks the tow, then the tire change.
            Dim check = f.GetType().GetMethod("Services_Check_This", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(Location.Service_Header__Detail)}, Nothing)
            check.Invoke(f, {tow})
            check.Invoke(f, {tire})
            Dim price = CDec(f.GetType().GetMethod("Refresh__Screen_Price_Service__New", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {"", "", ""}))
            Assert.Equal(110D, price)
        End Using
    End Sub

    ''' <summary>frm_CallScreen_New.Event_Log_And_Digital.vb: a digital job's GPS goes onto the call the screen builds to add it.</summary>
    <Fact>
    Public Sub A_Digital_Jobs_GPS_Goes_Onto_The_Call_It_Adds()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Services.Clear()
        Dim job As New Call_old__Detail With {.Task = "", .Car_Make = "Ford", .GPS_Lat = 28.0836D, .GPS_Lon = -80.6081D}
        Using f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", False, 1)
            f.GetType().GetField("Selected_Location", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, loc)
            f.GetType().GetMethod("Setup__Digital__Show_Job", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {job})
            Dim made = CType(f.GetType().GetMethod("Other__Get_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Call_old__Detail)
            Assert.Equal(28.0836D, made.GPS_Lat)
            Assert.Equal(-80.6081D, made.GPS_Lon)
        End Using
    End Sub

    ''' <summary>frm_CallScreen_New.Screen_And_Event_Log.vb: a call whose account is shown but whose location is not found (no area chosen) is built, at the unknown location.</summary>
    <Fact>
    Public Sub A_Call_With_An_Account_And_No_Location_Found_Is_Built()
        ' The accounts the boot loaded (one is enough).
        Dim other As New Accountsx.Account__Detail With {.Account_Name = "Road Club", .Loc_ID = 9040}
        Accounts.Acc_List.Add(other)
        Try
            Using f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.New_Call, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", False, 1)
                ' As the screen shows a call's account that its list lacks (frm_CallScreen_New.Price_Service_And_Views.vb).
                Dim acc = Ctl(Of ComboBox)(f, "cmbAccount")
                acc.Items.Add("Acme Motor Club")
                acc.Text = "Acme Motor Club"
                Dim made = CType(f.GetType().GetMethod("Other__Get_Screen", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing), Call_old__Detail)
                Assert.Equal("UNKNOWN", made.Loc)
                Assert.Equal("Acme Motor Club", made.RCName)
            End Using
        Finally
            Accounts.Acc_List.Remove(other)
        End Try
    End Sub
End Class

' The call screen's LS quoter with no vendors, a Swoop sign-up by a non-admin and an
' access profile assigned to all master accounts.
Public Class Quoter_And_Settings_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>The pricing server gives no vendors (it can't be reached): the LS quoter still finishes its setup.</summary>
    <Fact>
    Public Sub The_LS_Quoter_Finishes_Its_Setup_With_No_Vendors()
        Using q As New ucLSPricing
            q.GetType().GetMethod("FormInit__Finished", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(q, Nothing)
            Assert.Equal("Key Prices", CType(q.Controls.Find("Keyinfo", True)(0), TabControl).TabPages(1).Text)
        End Using
    End Sub

    ''' <summary>A non-admin's first step of the guided Swoop sign-up saves the account as "Sybevia-Swoop" (6510).</summary>
    <Fact>
    Public Sub A_Swoop_Sign_Up_By_A_Non_Admin_Saves_A_Named_Account()
        Dim n As Integer = 0
        Dim loc = CType(Fill(New Location.Location__Detail, n), Location.Location__Detail)
        loc.Loc_ID = 9058 : loc.MA_ID = 9058 : loc.Settings = ""
        Dim ma As New Master_Account.Master_Account__Detail With {.Title = "Night Towing", .AutoNum = 9058}
        Master_Account.MA_Mgr.Master_Accounts.Add(ma)
        Dim unload = Location_Loaded(loc)
        Try
            Using uc As New uc_Digital_Settings
                uc.GetType().GetField("Selected_Location_ID", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(uc, 9058L)
                uc.Controls.Find("txtSwoop_EmailAddress", True)(0).Text = "ops@example.com"
                uc.Controls.Find("txtSwoopContact", True)(0).Text = "2175550123"
                Sent()
                uc.GetType().GetMethod("ButtSwoopNext_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(uc, {Nothing, EventArgs.Empty})
                Dim a As New Digital.Account__Detail
                a.DeCompile_v2(Sent().Single(Function(x) x.header = 6510).s(0))
                Assert.Equal("Sybevia-Swoop", a.Account)
            End Using
        Finally
            unload()
            Master_Account.MA_Mgr.Master_Accounts.Remove(ma)
        End Try
    End Sub

    ''' <summary>Assign Access → Assign to all MAs → a custom profile assigns it to the master accounts (7260), not to locations.</summary>
    <Fact>
    Public Sub A_Custom_Profile_Assigned_To_All_MAs_Goes_To_The_MAs()
        Dim ma As New Master_Account.Master_Account__Detail With {.Title = "Night Towing", .AutoNum = 9058}
        Dim p As New Access.Access_Profile__Detail With {.AutoNum = 958, .Title = "Night desk", .MA_ID = 9058}
        Dim profiles = CType(GetType(Access.Mgr_Access).GetField("Profiles", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), List(Of Access.Access_Profile__Detail))
        profiles.Add(p)
        Try
            Using uc As New uc_Access_Assignment
                uc.GetType().GetMethod("New_User_Selected", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(uc, {ma, New Personnel.Personnel__Detail With {.ID = "T9", .Location = ""}})
                CType(uc.GetType().GetField("Selected_MAs", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(uc), List(Of Master_Account.Master_Account__Detail)).Add(ma)
                Dim all_MAs = CType(uc.GetType().GetProperty("AssignToAllMAsToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(uc), ToolStripMenuItem)
                Dim custom = CType(all_MAs.DropDownItems(1), ToolStripMenuItem)
                Sent()
                custom.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Night desk").PerformClick()
                Dim sent_ As String = Sent().Single(Function(x) x.header = 7260).s(0)
                Dim a As New Access.Access_Applied__Detail
                a.DeCompile(sent_)
                Assert.Equal(Access.Access_Applied__Detail.Target_Types.MA, a.Target_Type)
                Assert.Equal(9058L, a.Target_ID)
            End Using
        Finally
            profiles.Remove(p)
        End Try
    End Sub

    ''' <summary>Pricing__Strategy_Selector.vb: a Ford priced for all models asks only the model, and its product lookup (61012) goes out under Ford.</summary>
    <Fact>
    Public Sub A_Vehicle_Of_One_Make_And_All_Models_Is_Looked_Up_Under_Its_Make()
        Dim makes = MM.Mgr.LSMakes, models = MM.Mgr.LSModels
        MM.Mgr.LSMakes = {New MM.Make__Detail With {.Name = "Ford", .MyID = 2, .NickNames = "", .Country_Code = "USA"}}.ToList
        MM.Mgr.LSModels = {New MM.Model__Detail With {.Name = "Expedition", .MyID = 5, .VMake_ID = 2, .NickNames = ""}}.ToList
        Dim sel As New Ecomm.Pricing__Strategy_Selector
        Dim lookup As WCF_Engine.Request_Details = Nothing
        ' The model's InputBox is answered "Expedition"; the lookup sent is answered with no products.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault()
                               If box IsNot Nothing Then
                                   box.Controls.OfType(Of TextBox).Single().Text = "Expedition"
                                   box.AcceptButton.PerformClick()
                               End If
                               lookup = Sent().FirstOrDefault(Function(x) x.header = 61012)
                               If lookup Is Nothing Then Return
                               t.Stop()
                               sel.GetType().GetMethod("Connection__Response__Action", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(sel, {New WCF_Engine.Request_Details With {.header = 61012, .Results = ""}})
                           End Sub
        Try
            Sent()
            t.Start()
            Dim v As New Ecomm.Pricing__Match_YMM_v3.YMMType With {.Make_ID = 2, .Make_Name = "Ford", .Model_ID = 0, .Model_Name = "All Models", .Year_Range = "2015"}
            sel.Select_Pricing_Strategy(New Ecomm.Pricing__Strategy_Selector.StrategyRequest With {.Selected_Vehicle = v, .Selected_Location = New Location.Location__Detail, .Selected_PP = New LORRILIA.Pricing_Profile__Detail})
            Assert.Equal({"2015", "Ford", "Expedition"}, lookup.s)
        Finally
            t.Dispose()
            sel.dispose()
            MM.Mgr.LSMakes = makes : MM.Mgr.LSModels = models
        End Try
    End Sub

    ''' <summary>HelperClasses.vb: a part costing 100 with a 10% COGS adjustment and a 50% markup is marked up on 110, for a retail and total of 165; with $10 COGS and a $20 markup both are 130.</summary>
    <Fact>
    Public Sub A_Parts_Markup_Counts_Its_COGS_Adjustment_Once()
        Dim pct As New AutoV2Price(New Dictionary(Of String, String) From {{"Part Cost", "100"}, {"COGS Adjustment", "10%"}, {"Part Markup", "50%"}}, "K1", "50%", "")
        Assert.Equal(165D, pct.ReturnBreakdown().Total)
        Assert.Equal(165D, pct.Retail)
        Dim dollars As New AutoV2Price(New Dictionary(Of String, String) From {{"Part Cost", "100"}, {"COGS Adjustment", "10"}, {"Part Markup", "20"}}, "K1", "20", "")
        Assert.Equal(130D, dollars.ReturnBreakdown().Total)
        Assert.Equal(130D, dollars.Retail)
    End Sub
End Class

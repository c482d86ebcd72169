Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The other services TPop's configuration points at, as the stand-in hosts them, each through
' TPop's own proxy class and record classes: the report web services (Call Totals, Dispatch
' Ranking, the Call Error Report and its dispatcher errors, DID Totals, the parts reports); the motor clubs' outbound
' services; the e-mail service; the GPS services; Lanmenix's outbound service; the mirror service;
' the call-centre connect service.
Partial Public Class ServerTests

    ''' <summary>Location 1 as the report screens name it ("1&lt;name&lt;"; another test renames it).</summary>
    Private Shared Function Location_1() As String
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(Settings(5020, l:={1}))
        Return "1<" & loc.Loc_Name & "<"
    End Function

    ''' <summary>A call taken now at Springfield by the administrator (202, as the call screen sends it), as the server keeps it.</summary>
    Private Function Taken(task As String, rc As String, seconds As Long, Optional referral As String = "") As Calls.Call__Detail
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Hosted " & task, .Task = task, .RCName = rc, .Address = "3 Oak St", .Loc_ID = 1,
                                             .Loc = "Springfield", .Dispatched_By = "ADMIN", .Dispatched_By_Length = seconds, .ETA_Given = "30", .Referral = referral}
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(WCF_Engine.Send_Data__Direct(260, 0, WCF_Engine.Sections.Active_Jobs, Nothing, Nothing, {c.Call_UID}))
        Return back
    End Function

    <Fact>
    Public Sub Call_Totals_Count_Todays_Calls_Of_The_Location()
        Signed_In()
        Dim before = New alsaVan_p.Service1().Report__Today("YOUR_SERVICE_KEY", Now, Location_1())
        Taken("CDU", "", 40)
        Taken("Tire Change", "Torsarix", 70)
        Dim reply = New alsaVan_p.Service1().Report__Today("YOUR_SERVICE_KEY", Now, Location_1())
        ' Today's six fields then last week's, as frm_Report__Today.Show_Report cuts them.
        Dim a = before.Split({"hg95ks"}, StringSplitOptions.None), b = reply.Split({"hg95ks"}, StringSplitOptions.None)
        Assert.Equal(13, b.Length)
        Assert.Equal(CInt(a(0)) + 1, CInt(b(0)))   ' CDUs
        Assert.Equal(CInt(a(2)) + 1, CInt(b(2)))   ' public
        Assert.Equal(CInt(a(3)) + 1, CInt(b(3)))   ' account
        Assert.Equal(CInt(a(4)) + 1, CInt(b(4)))   ' tire/air/gas/jump
    End Sub

    <Fact>
    Public Sub Dispatch_Ranking_Scores_The_Dispatchers_Calls()
        Signed_In()
        Taken("Lockout", "", 45)
        Taken("Lockout", "", 150)
        Dim reply = New Reports_p.reports().report__Dispatch_Ranking("YOUR_REPORT_KEY")
        ' frm_Ranking.Pull_Report's layout: name, centre, then inform, EDUs, the four bands and the score.
        Dim rec = reply.Split({"juAfj4"}, StringSplitOptions.RemoveEmptyEntries).First(Function(x) x.StartsWith("Administrator" & "hg95ks"))
        Dim n = rec.Split({"hg95ks"}, StringSplitOptions.None)(2).Split("<"c).Select(Function(x) CLng(Val(x))).ToArray()
        Assert.True(n(2) >= 1 AndAlso n(5) >= 1, rec)
        Assert.Equal(n(2) * 4 + n(3) * 3 + n(4) * 2 + n(5), n(6))
        Assert.True(n(0) >= 2, rec)
    End Sub
    <Fact>
    Public Sub A_Club_Takes_An_Offers_First_Accept_And_Refuses_The_Second()
        ' The seeded Torsarix offer (job 5550001, dispatch 880001), as the digital call screen answers it.
        Dim me_ = Signed_In()
        Dim before = Newest(me_)
        Dim tors As New com.digital.torsarix.outbound.IoboundClient("BasicHttpBinding_Iobound")
        Assert.True(tors.Submit_RET("TX1001", False, "880001", "5550001", "Administrator", "0", "30"))
        Assert.False(tors.Submit_RET("TX1001", False, "880001", "5550001", "Administrator", "0", "30"))
        ' A GOA for the accepted job (its responseId the call's tracking ID, dispatch*Option1*Option2) is
        ' approved; one for a job the club never sent is a fault.
        tors.Submit_Action__GPS("""eventType"": ""GOA_EVENT"", ""responseId"": ""880001*7701*1"", ""authorizationNumber"": ""PO880001""", True, False)
        Assert.Throws(Of ServiceModel.FaultException)(Sub() tors.Submit_Action__GPS("""eventType"": ""GOA_EVENT"", ""authorizationNumber"": ""PO000000""", True, False))
        ' The club's answers as the call screen and the GOA window hear them.
        Dim heard = Updates(me_, before)
        Assert.Contains(heard, Function(u) u.Data_Header = 5010 AndAlso u.Data_Target = "5550001*PO880001**")
        Assert.Contains(heard, Function(u) u.Data_Header = 5006 AndAlso u.Data_Target = "880001*0*PO880001*")
        ' Tow Magic's reject of the other offer (job 5550002).
        Dim tm As New com.towmagic.outbound.Service1Client("BasicHttpsBinding_IService12")
        Assert.Equal("True", tm.send_Data("XCODE_PLACEHOLDER", 2, {"5550002", "NoUnitsAvailable", ""}))
        Assert.Equal("False", tm.send_Data("XCODE_PLACEHOLDER", 1, {"5550002", 30, 0, 0, 0D, "", ""}))
    End Sub
    <Fact>
    Public Sub An_Emailed_Call_Is_Kept_As_A_Message_File()
        ' As Email.Send_Email (frm_EmailCall) sends it.
        Dim mail As New com.pulsar.emailport.Service1Client("BasicHttpsBinding_IService13")
        mail.Email_Submit__Fire("YOUR_SIGNATURE_CODE", "ops@example.com", "Pulsar Call", "Call 100001 - 1 Main St", "Dispatch", False)
        Dim kept = Directory.GetFiles(Path.Combine(F.Data, "mail")).Select(Function(x) File.ReadAllText(x)).Where(Function(x) x.Contains("To: ops@example.com")).ToList()
        Assert.Single(kept)
        Assert.Contains("Subject: Pulsar Call", kept(0))
        Assert.EndsWith("Call 100001 - 1 Main St", kept(0))
    End Sub
    <Fact>
    Public Sub The_Call_Error_Report_Counts_A_Dispatchers_Calls_And_Errors()
        Signed_In()
        Taken("Lockout", "", 30)
        Dim av = New alsaVan_p.Service1()
        ' The call screen's "Dispatcher Error": callback and call taker (as the screen shows Dispatched_By).
        Assert.Equal("", av.per__Call_Mistakes_Add("2175550123<Administrator<", "And don't call me Surley", "", Now, "Wrong address"))
        Dim er As String = "", er2 As String = ""
        Dim calls = av.disp__Error_Report_Totals(er, Today, Today.AddDays(1), "SERVICE_KEY_PLACEHOLDER", "admin<tom<")
        Dim errors = av.disp__Error_Report_Count_Totals(er2, Today, Today.AddDays(1), "SERVICE_KEY_PLACEHOLDER", "admin<tom<")
        Assert.Equal("", er)
        Assert.StartsWith("admin<", calls)
        Assert.True(CInt(calls.Split("<"c)(1)) >= 1, calls)
        Assert.Equal("admin<1<", errors)
    End Sub

    <Fact>
    Public Sub DID_Totals_Count_The_Calls_Of_A_Referral()
        Signed_In()
        Taken("Lockout", "", 30, "Yahoo.com")
        Dim reply = New alsaVan_p.Service1().Report__SEM_Calls_Load("YOUR_SERVICE_PASSPHRASE", Today, Today.AddDays(1), Location_1())
        ' frm_Report__SEM.Show_Report: a "Ǵ" chunk a DID, its code then ten fields.
        Dim yahoo = reply.Split("Ǵ"c).First(Function(x) x.StartsWith("1972<")).Split("<"c)
        Assert.Equal(12, yahoo.Length)
        Assert.True(CInt(yahoo(7)) >= 1)
    End Sub
    <Fact>
    Public Sub A_Devices_Inserted_Position_Comes_Back_In_Its_History_And_As_Its_Newest()
        Dim cy As New com.cynelix.gps.GPS_FetchIClient()
        cy.Insert_Point(77, 39.78D, -89.65D, 1)
        ' The Tech Analyst's read (frm_Report__Mobile_Analyse): "next page*" then the records.
        Dim hist = cy.Collect_History("GPS", 77, Now.AddHours(-1).ToUniversalTime, Now.AddHours(1).ToUniversalTime)
        Assert.StartsWith("*", hist)
        Dim p As New GPS.Device__Detail
        p.DeCompile__v2(hist.Substring(1))
        Assert.Equal(77L, p.Device_ID)
        Assert.Equal(39.78D, CDec(p.Lat))
        ' The board's Get ETA (frm_ETA_Lookup): the newest fix, none for a device that never reported.
        Dim g As New com.gps.GPS_FetchIClient()
        Dim newest As New GPS.Device__Detail
        newest.DeCompile__v2(Text.Encoding.UTF8.GetString(g.Collect_Points__v2("YOUR_GPS_API_KEY_V2", 77)))
        Assert.Equal(-89.65D, CDec(newest.Lon))
        Assert.Null(g.Collect_Points__v2("YOUR_GPS_API_KEY_V2", 78))
    End Sub
    <Fact>
    Public Sub A_Lanmenix_Account_Is_Verified_With_The_Code_Texted_To_Its_Phone()
        ' As frm_LanmenixSetup sends it (Lanmenix.setup_Location, Verify_Account).
        Dim lx As New com.lanmenix.outbound.oboundiClient("BasicHttpsBinding_oboundi")
        Dim made = JSUN.Parcer.Parce_This(lx.Submit_Request("LANMENIX_APP_ID_PLACEHOLDER", 300, {"", "2175550123", "Lock", "Smith", "1 Main St"}))
        Dim id = made.Search__Return_Value("id")
        Assert.NotEqual("", id)
        Dim text = Directory.GetFiles(Path.Combine(F.Data, "sms")).Select(Function(x) File.ReadAllText(x)).Last(Function(x) x.StartsWith("To: 2175550123"))
        Dim code = text.Substring(text.Length - 4)
        Assert.Contains("Error", lx.Submit_Request("LANMENIX_APP_ID_PLACEHOLDER", 400, {id, If(code = "0000", "1111", "0000")}))
        Dim ok = JSUN.Parcer.Parce_This(lx.Submit_Request("LANMENIX_APP_ID_PLACEHOLDER", 400, {id, code}))
        Assert.Equal(id, ok.Search__Return_Value("id"))
        Assert.NotEqual("", ok.Search__Return_Value("lanmenix_number"))
    End Sub
    <Fact>
    Public Sub The_Mirror_Manager_Needs_The_Key_And_Checks_A_Master_Account()
        ' As frm_Admin_Controls sends it: the key check (100), then a master account's integrity check (1000).
        Dim mirror As New com.pulsar.mirror.Service1Client("BasicHttpsBinding_IService11")
        Assert.NotEqual("_/", mirror.Exec("not-the-key", 100, Nothing, Nothing, Nothing))
        Assert.Equal("_/", mirror.Exec("TPOP-MIRROR", 100, Nothing, Nothing, Nothing))
        Assert.Matches("^Master account 1: [1-9]\d* locations, [1-9]\d* people, \d+ accounts, \d+ open calls; \d+ problems", mirror.Exec("TPOP-MIRROR", 1000, {1L}, Nothing, {"False"}))
    End Sub

    <Fact>
    Public Sub A_Callers_Account_Is_The_Club_Of_Their_Last_Call()
        Signed_In()
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Club Caller", .Task = "Lockout", .RCName = "Torsarix", .Phone_CallBack = "2175550999",
                                             .Address = "4 Pine St", .Loc_ID = 1, .Loc = "Springfield"}
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' As Call_Center.Lookup.get_Account asks (2000, the ten-digit number).
        Dim connect As New com.cynelix.connect.Service1Client("BasicHttpsBinding_IService15")
        Assert.Equal("Torsarix", connect.Send_Data("TCODE", 2000, {"2175550999"}))
        Assert.Equal("", connect.Send_Data("TCODE", 2000, {"2175550000"}))
    End Sub

    ''' <summary>The parts service's proxy at mod_Reports.ws_pParts' address (Path_Web of the Friend mod_Local).</summary>
    Private Shared Function Parts() As Parts_p.parts
        Return New Parts_p.parts(CStr(GetType(WCF_Engine).Assembly.GetType("WelroTra.mod_Local").GetField("Path_Web").GetValue(Nothing)) & "Parts_p/parts.asmx")
    End Function

    <Fact>
    Public Sub Parts_Detail_Answers_A_Location_With_No_Parts_Kept()
        Signed_In()
        ' frm_Report__Part_Details.Report_Start: the catalogue, then the parts used; nothing keeps a part, so both lists are empty.
        Assert.Equal("", Parts().Load("SERVICE_KEY_PLACEHOLDER", 1))
        Assert.Equal("", New Reports_p.reports().Stored__Parts("SERVICE_KEY_PLACEHOLDER", 1, Today, Now))
    End Sub

    <Fact>
    Public Sub Parts_Invoiced_Answers_A_Technician_With_No_Parts_Kept()
        Signed_In()
        ' frm_Report__Parts_Invoiced: step 1 loads the catalogue, step 2 a technician's invoiced parts.
        Assert.Equal("", Parts().Load("YOUR_SERVICE_KEY", 1))
        Assert.Equal("", New Reports_p.reports().Invoiced__Parts("YOUR_SERVICE_KEY", "TOM", Today, Now))
    End Sub

    <Fact>
    Public Sub DID_Totals_Name_The_Preferred_Provider_Line()
        ' frm_Report__SEM.Show_Report on a reply with the preferred provider's DID: 1962, its number's last
        ' four digits as the DID Detail report (frm_Report__Lanrilix_Detail.Get_DID) names them, as 1971 to 1976 are.
        Dim f = Form("WelroTra.frm_Report__SEM")
        f.Show_Report("1962<2<0<0<0<0<0<2<150<1<0<Ǵ")
        Assert.Equal({"Preferred Provider", "2"}, Row(Member(f, "lvOutput"), "Preferred Provider").Take(2).ToArray())
    End Sub
End Class

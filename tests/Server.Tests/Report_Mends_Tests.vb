Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' Call Stats' quotes, Tech Compare's trip time in its two pulls, the location's e-commerce report
' and Mass Email, against the stand-in server, each read by its screen's own code.
Partial Public Class ServerTests

    <Fact>
    Public Sub Call_Stats_Counts_A_Quote_Only_As_A_Quote()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__CallStats")
        ' The data grid's columns, as the screen's Load sets them up.
        Run(f, "Setup_Data_GX")
        Dim pull = Function() As Integer()
                       Run(f, "Connection_Response_Action", New WCF_Engine.Request_Details With {.header = 2210, .Results = Reporting(2210, {"1<", Day_From, Day_To, "Daily"}, {1})})
                       Dim lv = Member(f, "lvReply")
                       Return {CInt(Row(lv, "CDU", True)(1)), CInt(Row(lv, "Total", True)(1)), CInt(Row(lv, "Quotes", True)(1))}
                   End Function
        Dim before = pull()
        ' A car door unlocking closed as a price quote (230), as the call screen's quote button sends it.
        Dim q As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Stats Quote", .Task = "Car Door Unlocking", .Address = "7 Ash St", .Loc_ID = 1,
                                            .Loc = "Springfield", .Extra_Notes = " (PRICE-QUOTE)", .Status = Pulsar_Call_Screen.Call_Status.Quote}
        q.StatusDate.Dispatched = Now : q.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 8, .Close_Reason = "PRICE-QUOTE", .MA_ID = 1}
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(230, td.Encrypt_B64(q.Compile_4()), cp.Compile, 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Assert.Equal({before(0), before(1), before(2) + 1}, pull())
    End Sub

    <Fact>
    Public Sub Tech_Compare_Gives_No_Trip_Time_For_A_Job_Never_Put_On_Site()
        Signed_In()
        ' En route and never on site, as the board keeps it (210): the arrival stamp not reached equals the one before.
        Dim c = New_Call("Trip Caller")
        c.Tech_Direct = "TECHTRIP"
        c.StatusDate.Dispatched = Now : c.StatusDate.JobAccepted = Now.AddMinutes(1)
        c.StatusDate.Enroute = c.StatusDate.JobAccepted.AddMinutes(1) : c.StatusDate.Arrived = c.StatusDate.Enroute : c.StatusDate.CompleteJob = c.StatusDate.Enroute
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(210, td.Encrypt_B64(c.Compile_5()), "ADMIN", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' The screen's Load (its grid's columns) wants the master accounts, loaded as the boot does (240).
        GetType(Master_Account.MA_Mgr).GetMethod("Sync__Thread", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        Dim f = Form("WelroTra.frm_Report__TechCompare")
        Run(f, "frm_Report__TechCompare_Load", Nothing, EventArgs.Empty)
        ' The Standard pull's Trip column and the Breakdown's Trip Time (minutes, calls): no trip in either.
        Run(f, "Show_Report", Reporting(1220, {"1<", Day_From, Day_To, "", "", "False"}, {1}))
        Assert.Equal("", Row(Member(f, "lvTechs"), "TECHTRIP")(3))
        Run(f, "Show_Breakdown", Reporting(1200, {"1<", Day_From, Day_To, "", "", "False"}, {1}))
        Dim trip = CType(Member(f, "gxB").GetRows(), IEnumerable).Cast(Of Object)().Single(Function(x) CStr(x.Cells("Tech").Value) = "TECHTRIP")
        Assert.Equal({"", "0"}, {CStr(trip.Cells("Min3").Value), CStr(trip.Cells("Total3").Value)})
    End Sub

    <Fact>
    Public Sub Ecommerce_Report_Pulls_The_Kept_Lookups_Of_The_Range()
        Signed_In()
        ' A lookup the e-commerce portal filed, kept in the ecomm_lookups table (key, number, group, stamp, Base64 record).
        Dim x As New LookupRequests.Lookup__Requests__Detail With {.AutoNum = 9, .GMT_Stamp = Now.ToUniversalTime, .Loc_ID = 1, .wasQuoted = True, .VMake = "Kia", .VYear = 2019}
        File.WriteAllText(Path.Combine(F.Data, "ecomm_lookups.tbl"), "9" & vbTab & "9" & vbTab & "1" & vbTab & Date_TS.get_SDT(Now) & vbTab & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(x.Compile)) & vbLf)
        F.Restart()
        Signed_In()
        Dim rep = Form("WelroTra.frm_Report__Lookup_Requests")
        Run(rep, "Setup_Screen")
        Run(rep, "Show_Report", Reporting(2900, {"1<", Day_From, Day_To}, {1}))
        Assert.Equal("1 Entries   Refused Entries: 0", CStr(Member(rep, "lblTopLabel").Text))
        Run(rep, "Show_Report", Reporting(2900, {"1<", Date_TS.get_SDT(Today.AddDays(-3)), Date_TS.get_SDT(Today.AddDays(-2))}, {1}))
        Assert.Equal("0 Entries   Refused Entries: 0", CStr(Member(rep, "lblTopLabel").Text))
    End Sub

    <Fact>
    Public Sub Mass_Email_Keeps_Each_Message_In_Mail()
        Signed_In()
        ' frm_Mass_Email's send (3610): to, subject and the UTF-8 HTML body in Base64.
        Dim body = "<html><body>Shifts change Monday</body></html>"
        Active(3610, {"uma@example.com", "Staff notice", Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(body))})
        Dim kept = Directory.GetFiles(Path.Combine(F.Data, "mail")).Select(Function(m) File.ReadAllText(m)).Single(Function(m) m.Contains("Subject: Staff notice"))
        Assert.Contains("To: uma@example.com", kept)
        Assert.EndsWith(body, kept)
    End Sub

    <Fact>
    Public Sub Dispatch_Center_Pull_Ends_Quietly_When_Its_Form_Was_Closed()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Dispatch_Center")
        ' The window closed while the pull's thread waited on the service.
        f.Show() : f.Close()
        Run(f, "Pull_Report__Thread", New Object() {New String() {"0<" & Location_1(), "North Center*", Today & " 00:00:00", Today & " 11:59:59 PM"}})
    End Sub

    <Fact>
    Public Sub Location_Totals_Show_No_Share_For_A_Location_Without_Calls()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Location__Totals")
        Dim day = Today.AddYears(-5)
        Run(f, "Show_Report", New Reports_p.reports().report__Location__Totals("YOUR_REPORTS_SERVICE_KEY", day, day.AddDays(1).AddSeconds(-1), Location_1()))
        Dim r = Row(Member(f, "lvOutput"), Location_1().Split("<"c)(1))
        Assert.Equal({"0", "0%", "0%", "0%", "0%", "0%", "0%"}, {r(1), r(5), r(6), r(7), r(11), r(12), r(13)})
    End Sub
End Class

Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The jobs of the reports and logs area that the first runs did not reach, against the stand-in
' server: each screen's request as it sends it, and the reply read by the screen's own code.
Partial Public Class ServerTests

    <Fact>
    Public Sub Master_Account_Logs_List_Todays_Person_And_Location_Saves()
        Signed_In()
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(WCF_Engine.Send_Data__Direct(110, 0, WCF_Engine.Sections.Personnel, {"ADMIN"}))
        p.ID = "TECHLOG" : p.Display_Name = "Log Tech" : p.Emp_ID = 0 : p.UID = Guid.NewGuid
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(5111, 1, WCF_Engine.Sections.Personnel, {p.Compile_v5, "True", "New Personnel"}))
        Dim loc As New Location.Location__Detail
        loc.Decompile_v5(Settings(5020, l:={1}))
        Assert.Equal("True", Settings(5001, {loc.Compile_v5, ""}, g:={Guid.NewGuid}))

        ' uc_Logs' refresh: today as GMT, personnel (10011, by master account) and locations (10000, by location).
        Dim f = Form("WelroTra.uc_Logs")
        Run(f, "uc_Logs_Load", Nothing, EventArgs.Empty)
        Dim s = Date_TS.SDT(Today.ToUniversalTime), en = Date_TS.SDT(Today.AddDays(1).AddMilliseconds(-1).ToUniversalTime)
        Run(f, "Decompile_List", Settings(10011, {s, en, "True", "False"}, {p.MA_ID}))
        Run(f, "Decompile_List", Settings(10000, {s, en, "False", "True"}, {1}))
        Dim logs = CType(Member(f, "Log_List"), List(Of Logging.Location_Log__Detail))
        Assert.Contains(logs, Function(x) x.Section = "Personnel Update" AndAlso x.Target_UID = p.UID)
        Assert.Contains(logs, Function(x) x.Section = "Location Update" AndAlso x.Loc_MA__ID = 1)
        ' Yesterday holds none of them.
        Assert.Equal("", Settings(10000, {Date_TS.SDT(Today.AddDays(-1).ToUniversalTime), Date_TS.SDT(Today.AddMilliseconds(-1).ToUniversalTime), "False", "True"}, {1}))
    End Sub

    <Fact>
    Public Sub Location_Totals_Count_The_Locations_Public_And_Account_Calls()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Location__Totals")
        Dim name = Location_1().Split("<"c)(1)
        ' Total, public, account (frm_Report__Location__Totals.Show_Report's columns 1, 2 and 8).
        Dim counts = Function() As Integer()
                         Run(f, "Show_Report", New Reports_p.reports().report__Location__Totals("YOUR_REPORTS_SERVICE_KEY", Today, Today.AddDays(1).AddSeconds(-1), Location_1()))
                         Dim r = Row(Member(f, "lvOutput"), name)
                         Return {CInt(r(1)), CInt(r(2)), CInt(r(8))}
                     End Function
        Dim before = counts()
        Taken("Lockout", "", 40)
        Taken("Tire Change", "Torsarix", 70)
        Assert.Equal({before(0) + 2, before(1) + 1, before(2) + 1}, counts())
    End Sub

    <Fact>
    Public Sub Dispatch_Center_Totals_Count_The_Locations_Calls_By_Their_Dispatchers_Centre()
        Signed_In()
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(5113, 0, WCF_Engine.Sections.Personnel, {"North Center"}, {1001}))
        ' As frm_Report__Dispatch_Center.Pull_Report__Thread sends it: "0<count<name<", the centres, the day.
        Dim pull = Function() As String
                       Return Text.Encoding.UTF8.GetString(New Reports_p.reports().Locations_by_Dispatch_Center("YOUR_ACCESS_CODE", "0<" & Location_1(), "North Center*South Center*", Today, Today.AddDays(1).AddSeconds(-1)))
                   End Function
        Dim before = pull().Split({"X*.}"}, StringSplitOptions.None)
        Taken("Lockout", "", 40)
        Dim after = pull().Split({"X*.}"}, StringSplitOptions.None)
        ' Location, total, then each centre and its count.
        Assert.Equal({after(0), CStr(CInt(before(1)) + 1), "North Center", CStr(CInt(before(3)) + 1), "South Center", before(5)}, after.Take(6).ToArray())
    End Sub

    <Fact>
    Public Sub SFA_Analysis_Whose_Page_One_Call_Fails_Gives_Its_Button_Back_And_Shows_No_Report()
        Signed_In()
        ' The stand-in server keeps no SFA_Analysis__Page1, so the page 1 call fails as on a dropped connection.
        ' The form is made, not shown, with its handle, so that the run's Invokes come back to this thread.
        Dim ctx = Threading.SynchronizationContext.Current
        Dim f As New frm_SFA_Analysis
        Dim h = f.Handle
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        ' The grid as Load sets it up, and what Pull Report leaves for its worker (buttPullReport_Click): the button off and an empty report.
        Run(f, "Setup_GX")
        Member(f, "buttPullReport").Enabled = False
        Dim details = f.GetType().GetField("Report_Details", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        details.SetValue(f, Activator.CreateInstance(details.FieldType))
        ' The message box is closed as it opens; Mono's keeps its text in msgbox_text.
        Dim said As String = Nothing
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               Dim box = Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).LastOrDefault(Function(x) x.Modal)
                               If box Is Nothing Then Return
                               said = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                               box.Close()
                           End Sub
        t.Start()
        Try
            ' The worker's body (Run_Report), run on this thread.
            Run(f, "Run_Report", New Report_Settings With {.Start_Date = Today, .End_Date = Today.AddDays(1).AddSeconds(-1), .Locations = Location_1(), .Per_Filter = 1})
        Finally
            t.Stop()
        End Try
        Assert.StartsWith("Your internet connection has dropped", said)
        Assert.True(CBool(Member(f, "buttPullReport").Enabled))
        Assert.Equal("Pull Report", CStr(Member(f, "buttPullReport").Text))
        ' The criteria tab stays: no report is shown.
        Assert.Equal(0, CInt(Member(f, "tc").SelectedIndex))
        f.Dispose()
    End Sub
End Class

Imports Newtonsoft.Json
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports.Designer
Imports Xunit

' The report designer (the Master Account window's Report Designer tab and its Edit window) and the
' reporting-service connection of the cloud call search's Historical Search, against the stand-in
' server, through TPop's own classes.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Designed_Report_Is_Made_Opened_Edited_And_Published()
        Signed_In()
        ' The tab's field list (20100), read by its own reply handler, which enables New Report.
        Dim uc = Form("WelroTra.PRIRELOR.Reports.Designer.ucReport_Designer")
        Run(uc, "Connection__Response__Local", New WCF_Engine.Request_Details With {.header = 20100, .Results = Settings(20100, l:={1})})
        Assert.True(CBool(Member(uc, "NewReportToolStripMenuItem").Enabled))
        Dim fields = CType(Member(uc, "Fields"), Field__Mgr)
        Dim tech = CType(fields.GetType().GetMethod("getField", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(fields, {"Call Storage", "Tech_Assigned"}), Field__Detail)

        ' New Report → Group By Report, as its menu builds it (20000); the list (20200) holds it.
        Dim report As New Report__Detail With {.Report_Type = Report_Types.Single_Group_By}
        report.Selected_Sources__Titles.Add("Call Storage")
        Run(report, "setGroup_By", tech)
        Dim id = CLng(Settings(20000, {"Techs", JsonConvert.SerializeObject(report), "1"}, {1}))
        Dim design = Function() JsonConvert.DeserializeObject(Of List(Of Report_Designer_Detail))(Settings(20200, l:={1})).Single(Function(x) x.AutoNum = id)
        Assert.Equal(Report_Types.Single_Group_By, design().Report_Type)

        ' Edit Report (20310) opens the design; the Edit window's saves: the design (20410), the title (20420), Publish (20330).
        Dim opened = JsonConvert.DeserializeObject(Of Report__Detail)(Settings(20310, l:={id}))
        Assert.Equal("Tech_Assigned", opened.Columns.Single().Field.Field_Name)
        opened.Selected_Sources__Titles.Add("Location")
        Assert.Equal("True", Settings(20410, {JsonConvert.SerializeObject(opened)}, {id}))
        Assert.Equal("True", Settings(20420, {"Tech jobs"}, {id}))
        Assert.Equal({"Call Storage", "Location"}, JsonConvert.DeserializeObject(Of Report__Detail)(Settings(20310, l:={id})).Selected_Sources__Titles.ToArray())
        Assert.Equal("True", Settings(20330, {"Weekly", "ADMIN"}, {id}))
        Assert.Equal({"Tech jobs", "100", "Weekly"}, {design().Title, CStr(design().Status), design().Frequency})
    End Sub

    <Fact>
    Public Sub Historical_Call_Search_Finds_The_Kept_Call_Through_The_Reporting_Service()
        Signed_In()
        Dim c = Taken("Lockout", "", 40)
        ' frm_CallSearch_Cloud's Historical Search (Reports.Service.Mgr.Send_Data 10000): customer name, by dispatched date, master account 1.
        Dim send = GetType(Reports.Service.Mgr).GetMethod("Send_Data", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        Dim reply = CType(send.Invoke(Nothing, New Object() {10000, New String() {"1:" & c.Cus_Name & "*zc4", "1", "1", Date_TS.SDT(Today), Date_TS.SDT(Today.AddDays(1)), "False", "False", "True"}, New Long() {1}, New Guid() {Guid.NewGuid}}), Task(Of String)).Result
        Assert.StartsWith("0*", reply)
        reply = reply.Substring(2)
        Dim found As New List(Of Long)
        Do Until String.IsNullOrEmpty(reply)
            Dim x As New Calls.Call__Detail
            x.DeCompile__Payroll(reply)
            found.Add(x.Call_ID)
        Loop
        Assert.Contains(c.Call_ID, found)
    End Sub

    <Fact>
    Public Sub A_Sum_Column_Grouped_By_Tech_Adds_The_Column_Not_The_Tech()
        ' The designer's Sum mode (Functions.getDBaseSumObject) of a report grouped by technician name.
        Dim rows As New List(Of DB_Columns) From {
            New DB_Columns With {.Tech_Assigned = "Sam", .Tech_Paid_Gross = "10"},
            New DB_Columns With {.Tech_Assigned = "Sam", .Tech_Paid_Gross = "5"},
            New DB_Columns With {.Tech_Assigned = "Ann", .Tech_Paid_Gross = "7"}}
        Assert.Equal(15, Functions.getDBaseSumObject("Tech_Assigned", "Sam", rows, "Tech_Paid_Gross"))
    End Sub

    <Fact>
    Public Sub A_Monthly_Designed_Report_Asks_From_A_Month_Back_Up_To_Today()
        Signed_In()
        Dim uc = Form("WelroTra.PRIRELOR.Reports.Designer.ucReport_Designer")
        Run(uc, "Connection__Response__Local", New WCF_Engine.Request_Details With {.header = 20100, .Results = Settings(20100, l:={1})})
        Dim fields = CType(Member(uc, "Fields"), Field__Mgr)
        Dim tech = CType(fields.GetType().GetMethod("getField", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(fields, {"Call Storage", "Tech_Assigned"}), Field__Detail)
        Dim report As New Report__Detail With {.Report_Type = Report_Types.Single_Group_By}
        Run(report, "setGroup_By", tech)
        report.groupBy.timeFrame = "Monthly"
        report.Columns.Single().Columns.Operations.usedColumns = New List(Of String) From {"Tech_Assigned"}
        ' Run Report's design reply (20700) read by OpenReport4: the rows asked for (20500), from and to.
        Run(uc, "OpenReport4", 0, JsonConvert.SerializeObject({report}))
        Dim r = Queued().Last(Function(x) x.header = 20500)
        Assert.Equal(Today.AddMonths(-1), CDate(r.s(2)))
        Assert.True(CDate(r.s(3)) > Today, r.s(3))
    End Sub

    ''' <summary>A list refresh (20200) whose send failed reaches the tab with an empty reply: the designs listed stay, and a later delete reply (21000) takes its design off them.</summary>
    <Fact>
    Public Sub A_Failed_List_Refresh_Keeps_The_Designs_For_A_Later_Delete()
        Dim uc = Form("WelroTra.PRIRELOR.Reports.Designer.ucReport_Designer")
        ' The design an earlier list reply (20200) left.
        CType(Member(uc, "Report_List"), List(Of Report_Designer_Detail)).Add(New Report_Designer_Detail With {.AutoNum = 7, .Title = "Techs"})
        ' The engine hands a request it failed to send four times to the handlers with Results "".
        Run(uc, "Connection__Response__Local", New WCF_Engine.Request_Details With {.header = 20200, .Results = ""})
        Run(uc, "Connection__Response__Local", New WCF_Engine.Request_Details With {.header = 21000, .Results = "True", .l = {7}})
        Assert.Empty(CType(Member(uc, "Report_List"), List(Of Report_Designer_Detail)))
    End Sub
End Class

Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The log and help screens that the program opens: the e-commerce lookup report (location window,
' Ecommerce tab, Report), the PADD process log (RSO window, History, PADD Logs) and the FAQ (board,
' More, FAQ); each screen's own code, made and not shown.
Partial Public Class ServerTests

    <Fact>
    Public Sub Ecommerce_Report_Counts_Refused_Lookups_And_Filters_The_Accepted()
        Dim f = Form("WelroTra.frm_Report__Lookup_Requests")
        Run(f, "Setup_Screen")
        ' Two lookups as the report server sends them (Lookup__Requests__Detail.Compile): one quoted, one refused.
        Dim quoted As New LookupRequests.Lookup__Requests__Detail With {.AutoNum = 1, .GMT_Stamp = Now.ToUniversalTime, .Loc_ID = 1, .wasQuoted = True, .VMake = "Honda", .VYear = 2015}
        Dim refused As New LookupRequests.Lookup__Requests__Detail With {.AutoNum = 2, .GMT_Stamp = Now.ToUniversalTime, .Loc_ID = 1, .VMake = "Ford", .VYear = 2012}
        refused.Failed("No map", CType(3, LookupRequests.Fail_Codes))
        Run(f, "Show_Report", quoted.Compile & refused.Compile)
        Assert.Equal("2 Entries   Refused Entries: 1", CStr(Member(f, "lblTopLabel").Text))
        Member(f, "cmbFilter").Text = "Accepted Entries"
        Run(f, "Refresh_List")
        Dim rows = Member(f, "gx").GetRows()
        Assert.Equal(1, rows.Length)
        Assert.Equal("Honda", CStr(rows(0).Cells("VMake").Value))
    End Sub

    <Fact>
    Public Sub PADD_Log_Lists_The_Recorded_Steps_Filtered_By_Process()
        Signed_In()
        PADD.Logs.Record("Mary Tors, 200 Oak St", "RSO", "Request Failed with No Result", 7, 0, 1, 1, Guid.NewGuid)
        PADD.Logs.Record("Bob Beacon, 300 Elm St", "RSO", "Opened for PADD", 8, 1, 1, 1, Guid.NewGuid)
        Dim uc = Form("WelroTra.PRIRELOR.PADD.uc_PADD_Log_Reader")
        Run(uc, "uc_PADD_Log_Reader_Load", Nothing, EventArgs.Empty)
        ' Two characters do not filter; three match the process, whatever the case.
        Run(uc, "setFilter", "ma")
        Run(uc, "Refresh_Logs")
        Assert.True(Member(uc, "gx").GetRows().Length >= 2)
        Run(uc, "setFilter", "MARY t")
        Run(uc, "Refresh_Logs")
        Dim rows = Member(uc, "gx").GetRows()
        Assert.Equal(1, rows.Length)
        Assert.Equal("Request Failed with No Result", CStr(rows(0).Cells("Detail").Value))
        Assert.Equal(7L, CLng(rows(0).Cells("PADD ID").Value))
    End Sub

    <Fact>
    Public Sub FAQ_Lists_Its_Topics_And_Shows_The_Chosen_Answer()
        Dim f = Form("WelroTra.frm_FAQ")
        Run(f, "frm_FAQ_Load", Nothing, EventArgs.Empty)
        Dim tv = Member(f, "tvList")
        Assert.Equal(2, CInt(tv.Nodes.Count))
        Assert.Equal("Black Berry Help", CStr(tv.Nodes(1).Text))
        Assert.Equal(3, CInt(tv.Nodes(1).Nodes.Count))
        Dim h = tv.Handle
        tv.SelectedNode = tv.Nodes(1).Nodes(1)
        Assert.Equal("Find a Phone's Number", CStr(Member(f, "txtSelected").Text))
        Assert.Equal("You can get your phone number off the phone by dialing #686#.", CStr(Member(f, "txtFAQ").Text))
    End Sub
End Class

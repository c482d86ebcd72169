Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The Royalty Breakdown's road club pull (Reporting 500, kind "2") against the stand-in server,
' its reply read by the screen's own code.
Partial Public Class ServerTests

    ''' <summary>A road club call that collected over $25 counts in the RC G25 column, not in RC L25.</summary>
    <Fact>
    Public Sub Royalty_Breakdown_Counts_A_Road_Club_Call_Over_25_In_RC_G25()
        Signed_In()
        Dim f = Form("WelroTra.PRIRELOR.Reports.frm_Royalty_Breakdown")
        Dim pull = Function() As Integer()
                       Dim s = {"1<", Day_From, Day_To, "Royalty Club*!", "2"}
                       Run(f, "Connection__Response__Action", New WCF_Engine.Request_Details With {.header = 500, .s = s, .Results = Reporting(500, s)})
                       Return {CInt(Member(Member(f, "RoadClub_L25_Breakdown"), "CDU_Count")), CInt(Member(Member(f, "RoadClub_G25_Breakdown"), "CDU_Count"))}
                   End Function
        Dim before = pull()
        ' The club's car door unlocking, taken (202), directed (2101) and closed with $40 collected (5001).
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Club Member", .Phone_CallBack = "2175550471", .Task = "Car Door Unlocking",
                                            .Address = "5 Elm St", .Loc_ID = 1, .Loc = "Springfield", .RCName = "Royalty Club", .Dispatched_By = "ADMIN"}
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        Dim del = "l}^w"
        Assert.Equal("True", Active(2101, {"TECH1(}F0TECH1" & del & "1" & del & "TECH1" & del & "1" & del & Date_TS.get_SDT(Now) & del & "" & del & "TECH1" & del & del}, {back.Call_ID, 1}, {back.Call_UID}))
        Dim cp As New Calls.Call_Close__Packet With {.Collected_Cash = 40, .Charged_Labor = 40, .Close_Status = 4, .Closed_By = "ADMIN", .MA_ID = 1}
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, back.Call_UID.ToString, back.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Assert.Equal({before(0), before(1) + 1}, pull())
    End Sub
End Class

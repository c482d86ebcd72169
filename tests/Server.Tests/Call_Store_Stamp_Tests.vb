Imports System.Reflection
Imports System.Threading
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A call's status and close stamps in its location's time, and a closed call's change
' from its view keeping the fields the view does not hold.
Partial Public Class ServerTests

    ''' <summary>A call as the call screen makes it at the seed location (Other__Get_Screen: stamped in the location's time, tagged), taken (202); its record as kept.</summary>
    Private Function Screen_Call(name As String) As Calls.Call__Detail
        Dim ctx = SynchronizationContext.Current
        Dim f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", True, 1)
        SynchronizationContext.SetSynchronizationContext(ctx)
        Dim fl = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        GetType(frm_CallScreen_New).GetField("Selected_Location", fl).SetValue(f, Location_Record())
        Member(f, "txtCusName").Text = name
        Dim c = CType(GetType(frm_CallScreen_New).GetMethod("Other__Get_Screen", fl).Invoke(f, Nothing), Call_old__Detail)
        f.Dispose()
        c.Call_UID = Guid.NewGuid
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        Return back
    End Function

    <Fact>
    Public Sub A_Calls_Status_And_Close_Stamps_Are_In_Its_Locations_Time()
        Signed_In()
        Dim c = Screen_Call("Local Time Caller")
        ' The seed location's time (America/Chicago) is hours off UTC.
        Assert.True(Math.Abs((c.StatusDate.Dispatched - c.StatusGMTDate.Dispatched).TotalHours) > 4)
        Dim del = "l}^w"
        For Each st In {1, 2, 3}
            Dim packet = "ADMIN(}F0ADMIN" & del & "1" & del & "ADMIN" & del & st & del & Date_TS.get_SDT(Now) & del & "" & del & "ADMIN" & del & del
            Assert.Equal("True", Active(2101, {packet}, {c.Call_ID, st}, {c.Call_UID}))
        Next
        Close(c)
        Dim back = Opened(c.Call_UID)
        For Each d In {back.StatusDate.JobAccepted, back.StatusDate.Enroute, back.StatusDate.Arrived, back.StatusDate.CompleteJob}
            Assert.InRange((d - back.StatusDate.Dispatched).TotalMinutes, 0, 5)
        Next
    End Sub

    <Fact>
    Public Sub A_Closed_Calls_Change_From_Its_View_Keeps_Its_Tags_And_Stamps()
        Signed_In()
        Dim c = Screen_Call("Tagged Caller")
        Assert.Equal("*1*", Member(c, "Tags"))
        Close(c)
        ' frm_CallScreen_New's Change PO on the call as its view opens it (155), sent as a board change (210).
        Dim v = Opened(c.Call_UID)
        v.RCPO = "PO-4545"
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(210, td.Encrypt_B64(v.Compile_5), "ADMIN", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' The closed record as kept (no request gives a closed call's Tags back).
        Dim line = File.ReadAllLines(Path.Combine(F.Data, "closed_calls.tbl")).Single(Function(x) x.StartsWith(c.Call_UID.ToString))
        Dim kept As New Calls.Call__Detail
        kept.DeCompile_5(Text.Encoding.UTF8.GetString(Convert.FromBase64String(line.Split(vbTab(0))(4))))
        Assert.Equal("PO-4545", kept.RCPO)
        Assert.Equal("*1*", Member(kept, "Tags"))
        Assert.Equal(c.Job_Stage__Changed, kept.Job_Stage__Changed)
        Assert.Equal(New Date(1980, 1, 1), Member(kept, "DT_First_Texted"))
        Assert.Equal(New Date(1980, 1, 1), Member(kept, "DT_First_Called"))
    End Sub
End Class

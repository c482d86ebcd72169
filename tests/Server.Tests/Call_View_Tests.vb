Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The call view's changes to a closed call (PO, status, referral), the status stamps the searches
' read, the board's test-call customer, and the Contacts and Opening Techniques lists, through
' TPop's own engine and record classes against the stand-in server.
Partial Public Class ServerTests

    ''' <summary>A call taken and closed (5001), and its record as the call view opens it (155).</summary>
    Private Function Closed_Call(name As String) As Calls.Call__Detail
        Dim c = New_Call(name)
        Close(c)
        Return Opened(c.Call_UID)
    End Function

    Private Shared Sub Close(c As Calls.Call__Detail)
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 4, .Closed_By = "ADMIN", .Invoice_Number = 500, .MA_ID = 1}
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, c.Call_UID.ToString, c.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
    End Sub

    Private Shared Function Opened(uid As Guid) As Calls.Call__Detail
        Dim full As New Calls.Call__Detail
        full.DeCompile__Full(Active(155, {"1"}, {1}, {uid}))
        Return full
    End Function

    <Fact>
    Public Sub A_Closed_Calls_PO_And_Status_Change_Stay_On_The_Closed_Record()
        Dim me_ = Signed_In()
        Dim c = Closed_Call("Closed Caller")
        Dim before = Newest(me_)

        ' frm_CallScreen_New's Change PO and Change Status: the call changed and sent as a board change (210).
        c.RCPO = "PO-2002"
        c.Status = 9
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(210, td.Encrypt_B64(c.Compile_5), "ADMIN", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))

        Assert.Equal("X", Active(260, g:={c.Call_UID}))
        Dim back = Opened(c.Call_UID)
        Assert.Equal("PO-2002", back.RCPO)
        Assert.Equal(9, CInt(back.Status))
        Assert.Equal(500, back.InvoiceNum)
        Assert.DoesNotContain(Updates(me_, before), Function(x) x.Target_UID = c.Call_UID)
    End Sub

    <Fact>
    Public Sub A_Closed_Calls_Referral_Change_Is_Kept()
        Signed_In()
        Dim c = Closed_Call("Referral Caller")
        ' ChangeReferral__Click: s1 = the referral, l = {Call_ID, 6, MA_ID}, g1 = Call_UID.
        Assert.Equal("True", Active(10000, {"Yellow Pages"}, {c.Call_ID, 6, 1}, {c.Call_UID}))
        Assert.Equal("Yellow Pages", Opened(c.Call_UID).Referral)
        Assert.Equal("False", Active(10000, {"Yellow Pages"}, {0, 6, 1}, {Guid.NewGuid}))
    End Sub

    <Fact>
    Public Sub A_Status_Sets_The_Stamps_After_It_So_Searches_Show_No_Negative_Time()
        Signed_In()
        Dim c = New_Call("Enroute Caller")
        Dim del = "l}^w"
        Dim packet = "ADMIN(}F0ADMIN" & del & "1" & del & "ADMIN" & del & "2" & del & Date_TS.get_SDT(Now) & del & "" & del & "ADMIN" & del & del
        Assert.Equal("True", Active(2101, {packet}, {c.Call_ID, 2}, {c.Call_UID}))
        Dim s As New Calls.Call__Detail
        s.DeCompile_5(Active(260, g:={c.Call_UID}))
        ' frm_Call_Search_v6 leaves "Enroute (mins)" blank while Arrived equals Enroute.
        Assert.True(s.StatusGMTDate.Enroute > s.StatusGMTDate.Dispatched)
        Assert.Equal(s.StatusGMTDate.Enroute, s.StatusGMTDate.Arrived)
    End Sub

    <Fact>
    Public Sub The_Test_Call_Generator_Gets_A_Kept_Customer_Of_The_Location()
        Signed_In()
        New_Call("Generator Caller")
        ' CallGenerator: s = {business wanted, before}, l = {MA_ID, Loc_ID}; the reply as it parses it. Asked
        ' before the seed's past call (2025): this call, sent with no dispatch stamp, is kept as of 1980.
        Dim data = Active(98000, {"False", Date_TS.get_SDT(#1/1/2000#)}, {1, 1})
        Dim obj = Newtonsoft.Json.Linq.JObject.Parse(data)
        Assert.Equal("2 Elm St", CStr(obj.Item("Customer_Add")))
        Dim lat = CDec(obj.Item("GPS_Lat"))
        Assert.Equal("", Active(98000, {"False", Date_TS.get_SDT(Now)}, {1, 999}))
    End Sub

    <Fact>
    Public Sub Contacts_And_Opening_Techniques_Come_From_The_Stored_Records()
        Signed_In()
        ' frm_Talvadex_List: records apart by "0I98X", fields by "bj&(", the last holding "title RS*) number 5R|q" entries.
        Dim contacts = WCF_Engine.Send_Data__Direct(2000, 0, WCF_Engine.Sections.Location_Settings)
        Dim first = contacts.Split({"0I98X"}, StringSplitOptions.RemoveEmptyEntries).First().Split({"bj&("}, StringSplitOptions.None)
        Assert.Equal("IL - Springfield", first(0))
        Assert.Contains("Dispatch RS*) 217-555-0100 5R|q".Replace(" ", ""), first(4).Replace(" ", ""))

        ' frm_Openning__Technique pages by the highest ANum it has (l1), until the reply is empty.
        Dim page = WCF_Engine.Send_Data__Direct(8000, 0, WCF_Engine.Sections.Location_Settings, Nothing, {0})
        Dim ots As New List(Of Vehicles.OT__Detail)
        Do Until String.IsNullOrEmpty(page)
            Dim ot As New Vehicles.OT__Detail
            ot.Decompile(page)
            ots.Add(ot)
        Loop
        Assert.Contains(ots, Function(x) x.Make = 3 AndAlso x.Model = 302 AndAlso x.Opening.StartsWith("Long-reach"))
        Assert.Equal("", WCF_Engine.Send_Data__Direct(8000, 0, WCF_Engine.Sections.Location_Settings, Nothing, {ots.Max(Function(x) x.ANum)}))
    End Sub

    <Fact>
    Public Sub A_Saved_Call_Search_Loads_Back_Its_Locations_And_Date_Type()
        Signed_In()
        Dim title = "Criteria " & Guid.NewGuid.ToString("N")
        Dim ctx = Threading.SynchronizationContext.Current
        Using f As New frm_CallSearch_Cloud(False)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            ' Stored Criteria: Update saves the form's terms under the loaded title (criteria__Save), a click loads them back.
            Dim locs = CType(Member(f, "Selected_Locations"), List(Of Long))
            Dim dateType = CType(Member(f, "cmbSearch_Date"), System.Windows.Forms.ComboBox)
            locs.Add(1)
            dateType.Text = "Completed Time"
            f.GetType().GetField("criteria__Selected", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, title)
            Run(f, "criteria__Save", title)
            Try
                locs.Clear()
                dateType.Text = "Dispatched Time"
                Run(f, "criteria__Load", title)
                Assert.Equal({1L}, locs)
                Assert.Equal("Completed Time", dateType.Text)
            Finally
                Run(f, "criteria__Delete", title)
            End Try
        End Using
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class

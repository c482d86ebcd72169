Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' Digital Accounting's Input New Call against the stand-in server: the job its edit-item dialog
' puts in (8202) is fetched by the screen (5010) and listed by the screen's own reader.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Job_Input_In_Digital_Accounting_Is_Fetched_And_Listed_With_Its_Amounts()
        Signed_In()
        ' As frm_Digital_Accounting__Edit_Item.Send_NewCall_v3 sends it: the call's Compile_5, then its close packet.
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Walk In Smith", .Task = "CDU", .Tech_Direct = "DA40", .Loc_ID = 1, .Call_Type = "Input", .TC = 3}
        Dim cp As New Calls.Call_Close__Packet With {.Collected_Cash = 75, .Charged_Labor = 75, .Invoice_Number = 6001, .Close_Status = 4, .MA_ID = 1, .Custome_PayPeroid = Today}
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(WCF_Engine.Commands.Accounting_NewCall_v3, 1, WCF_Engine.Sections.Accounting, {c.Compile_5 & cp.Compile}))
        ' Its New_Input handler's fetch (5010), read by the screen's reader of that reply.
        Dim f = Form("WelroTra.frm_Digital_Accounting")
        Run(f, "Setup_Screen")
        Dim fetch = Function(uid As Guid)
                        Dim s = {Calls.DB_Shift.Get_Target_Table(Today).ToString}
                        Run(f, "Pull_Calls__Decompile__Cloud", New WCF_Engine.Request_Details With {.header = 5010, .s = s, .l = {1}, .g = {uid}, .Results = Accounting(5010, s, {1}, {uid})}, True)
                        Return Member(f, "gxDetails").GetRows()
                    End Function
        ' A job the server does not have lists nothing.
        Assert.Empty(fetch(Guid.NewGuid))
        Dim rows = fetch(c.Call_UID)
        Assert.Equal(1, rows.Length)
        Assert.Equal({"6001", "Walk In Smith", "CDU", "75", "75", "3"}, {"Invoice #", "Customer Name", "Task", "Cash", "Labor", "TC"}.Select(Function(k) CStr(rows(0).Cells(k).Value)).ToArray())
    End Sub

    ''' <summary>Issue 54: Digital Accounting pulls 4 days a piece; a piece that crosses a table boundary is split, and the second table's piece still reaches the end of the last day.</summary>
    <Fact>
    Public Sub A_Pull_Piece_Split_Across_Two_Tables_Reaches_The_End_Of_Its_Last_Day_In_Both()
        Dim a = Calls.DB_Shift.get_A_Oldest()
        Dim q As New Queue(Of Call_Storage.Pull_Range__Detail)
        Call_Storage.Build_Pull_Range_No_Time(a.AddDays(-2), a.AddDays(5), q, 4)
        Dim split = q.Take(2).ToList()
        Assert.NotEqual(split(0).Target_Table, split(1).Target_Table)
        Assert.Equal(a.AddDays(1).Date, split(1).End_Date.Date)
        Assert.Equal(split(0).End_Date, split(1).End_Date)
    End Sub
End Class

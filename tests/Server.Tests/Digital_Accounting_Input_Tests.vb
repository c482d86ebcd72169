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
End Class

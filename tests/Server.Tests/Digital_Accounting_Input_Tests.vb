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

    ''' <summary>Digital Accounting pulls 4 days a piece; a piece that crosses a table boundary is split, and the second table's piece still reaches the end of the last day.</summary>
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

    ''' <summary>
    ''' In the edit-item dialog a task replaced with the LS Pick entry, from which the
    ''' task menu then takes Pick, or LS, keeps a Task_ID that matches the task it shows.
    ''' </summary>
    <Fact>
    Public Sub Taking_Pick_Or_LS_Off_An_LS_Pick_Task_Keeps_Its_Task_ID_With_The_Task()
        Signed_In()
        Dim loc = Location_Record()
        Dim pick As New Location.Service_Header__Detail With {.Title = "Lock Picking", .Short_Title = "Pick", .UID = Guid.NewGuid}
        Dim ls As New Location.Service_Header__Detail With {.Title = "Locksmith", .Short_Title = "LS", .UID = Guid.NewGuid}
        loc.Services.AddRange({pick, ls})
        For Each t In {(pick, "LS"), (ls, "Pick")}
            Dim ctx = Threading.SynchronizationContext.Current
            Dim f = New frm_Digital_Accounting__Edit_Item(New Accounting.ACall__Detail With {.Loc_ID = 1, .Task = "CDU", .Task_ID = "*CDU*", .Date_Dispatched = Now, .Date_PayPeriod = Today}, loc, 0)
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            Try
                f.Visible = True
                Run(f, "menuTask__Replace_Task", New System.Windows.Forms.MenuItem With {.Tag = Location.Service_Header__Detail.LS_Pick}, EventArgs.Empty)
                Run(f, "menuTask__Remove_Task", New System.Windows.Forms.MenuItem With {.Tag = t.Item1.UID}, EventArgs.Empty)
                Dim c = CType(Member(f, "Selected_Call"), Accounting.ACall__Detail)
                Assert.Equal(t.Item2, c.Task)
                Assert.Equal("*" & t.Item2 & "*", c.Task_ID)
            Finally
                f.Close()
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Digital Accounting's Pull Digital Invoices asks the old table (101) first and the
    ''' new table (110) once, when the old one has answered, so no invoice is listed twice.
    ''' </summary>
    <Fact>
    Public Sub Pulling_Digital_Invoices_Asks_The_New_Table_Once_After_The_Old_One()
        Signed_In()
        Dim f = Form("WelroTra.frm_Digital_Accounting")
        Run(f, "Setup_Screen")
        Dim field = Function(name As String) f.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        field("Selected_Tech").SetValue(f, New Personnel.Personnel__Detail With {.ID = "DA40"})
        field("Selected_MA").SetValue(f, New Master_Account.Master_Account__Detail With {.AutoNum = 1})
        Dim page = CLng(Member(f, "My_Page_ID"))
        Dim asked = Function() Queued().ToArray().Where(Function(x) x.Page_ID = page).Select(Function(x) x.header).ToArray()
        Run(f, "Pull_Digital_Invoices")
        Assert.Equal({101}, asked())
        ' The old table has no invoices for the range: the new table is asked from its start.
        Dim old_ = Queued().ToArray().Last(Function(x) x.Page_ID = page)
        Run(f, "Pull_digital_Invoices__Step", New WCF_Engine.Request_Details With {.header = 101, .s = old_.s, .l = old_.l, .Page_ID = page, .Results = ""}, True)
        Assert.Equal({101, 110}, asked())
    End Sub

    ''' <summary>
    ''' Digital Accounting's Change Cash and Change Billed menus: the first job's amount offered in
    ''' currency text ("$12.50") and accepted, or "40.25" typed, is sent with its cents.
    ''' </summary>
    <Fact>
    Public Sub A_Cash_Or_Billed_Amount_Accepted_In_Currency_Text_Keeps_Its_Cents()
        Signed_In()
        Dim keep = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim f = Form("WelroTra.frm_Digital_Accounting")
        Try
            CType(Member(f, "menu__Selected_Jobs"), List(Of Accounting.ACall__Detail)).Add(New Accounting.ACall__Detail With {.Call_UID = Guid.NewGuid, .Loc_ID = 1, .Payment_Cash = 12.5D})
            For Each t In {("menu__Collected_Cash", ""), ("menu__Collected_Billed", "40.25")}
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 300}
                AddHandler tm.Tick, Sub()
                                        Dim box = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).LastOrDefault(Function(x) x IsNot f)
                                        If box Is Nothing Then Return
                                        tm.Stop()
                                        If t.Item2 <> "" Then box.Controls.OfType(Of System.Windows.Forms.TextBox).Single().Text = t.Item2
                                        box.AcceptButton.PerformClick()
                                    End Sub
                tm.Start()
                Run(f, t.Item1, Nothing, EventArgs.Empty)
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = keep
            f.Dispose()
        End Try
        Dim sent = Queued().ToArray().Where(Function(x) x.header = 5104 AndAlso x.Page_ID = CLng(Member(f, "My_Page_ID"))).ToArray()
        Dim cash As New Accounting.ACall__Detail, billed As New Accounting.ACall__Detail
        cash.DeCompile_v2(sent(0).s(0)) : billed.DeCompile_v2(sent(1).s(0))
        Assert.Equal({12.5D, 40.25D}, {cash.Payment_Cash, billed.Payment_Account})
    End Sub
End Class

Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The payroll screens' report views against the stand-in server: the Tech Sheet (a tech's drop
' sheet and its Input New Call), the Pay Breakdown of digital accounting and the Tech Detail
' (TB) report's viewer, each fed by the request its screen sends and read by the screen's own code;
' a payment put on a payable of the Accounts Payable screen, kept through the torbeRia service; and
' the task choice of an authorized adjustment edited in Accounting v7.
Partial Public Class ServerTests

    <Fact>
    Public Sub A_Job_Put_In_From_The_Tech_Sheet_Is_On_The_Techs_Drop_Sheet()
        Signed_In()
        ' As frm_Accounting_payment_7.Send_NewCall_v3 sends it (the header its reply handler takes): the call's Compile_5, then its close packet.
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Call_ID = Misc.Get_Special_ID, .Cus_Name = "Walk In", .Task = "CDU", .Tech_Direct = "SHEET37", .Loc_ID = 1, .Call_Type = "Input"}
        c.StatusDate.CompleteJob = Now : c.StatusGMTDate.CompleteJob = Date.UtcNow
        Dim cp As New Calls.Call_Close__Packet With {.Collected_Cash = 60, .Charged_Labor = 60, .Invoice_Number = 5003, .Close_Status = 4, .MA_ID = 1, .Custome_PayPeroid = Today}
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(WCF_Engine.Commands.Accounting_NewCall_v3, 1, WCF_Engine.Sections.Accounting, {c.Compile_5 & cp.Compile}))
        ' frm_Report__Tech_Totals.Report_Start's pull of today, shown by its Show_Report.
        Dim f = Activator.CreateInstance(GetType(Core).Assembly.GetType("WelroTra.frm_Report__Tech_Totals", True), New Object() {True})
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        Dim sheet = Function()
                        Run(f, "Show_Report", WCF_Engine.Send_Data__Direct(7002, 1, WCF_Engine.Sections.Active_Jobs, {"SHEET37", Date_TS.SDT(Today), Date_TS.SDT(Today.AddDays(1).AddMilliseconds(-2))}, {1}))
                        Dim r = Row(Member(f, "lvBreakdown"), "Invoice")
                        Return {r(1), r(3), r(4), r(5)}
                    End Function
        Assert.Equal({"CDU", "Walk In", "5003", Money(60)}, sheet())
        ' Its right-click Change Cash (7024) is on the sheet pulled again.
        Assert.Equal("True", WCF_Engine.Send_Data__Direct(7024, 1, WCF_Engine.Sections.Active_Jobs, {"3", "65", "Cash Amount: $60.00 to $65.00"}, {1, 0}, {c.Call_UID}))
        Assert.Equal({"CDU", "Walk In", "5003", Money(65)}, sheet())
    End Sub

    <Fact>
    Public Sub The_Pay_Breakdown_Shows_A_Kept_Jobs_Labor_And_Pay_By_Group()
        Signed_In()
        Dim c = Closed_Job("PB37", "", "", New Calls.Call_Close__Packet With {.Collected_Cash = 85, .Charged_Labor = 85, .Invoice_Number = 5001})
        Dim pull = Function()
                       Dim j As New Accounting.ACall__Detail
                       j.DeCompile_v2(Accounting(5021, {Today_From, Today_To, "PB37", "1"}, {1}), True)
                       Return j
                   End Function
        ' The job editor's labor breakdown, saved as frm_Digital_Accounting saves a changed job (5102).
        Dim w = pull()
        w.LB_Service_Labor.Invoiced = 85 : w.LB_Service_Labor.Paid = 30
        Assert.Equal("True", Accounting(5102, {w.Compile_v2}, g:={c.Call_UID}))
        Dim f = Form("WelroTra.frm_PayBreakdown")
        Run(f, "frm_PayBreakdown_Load", Nothing, EventArgs.Empty)
        Run(f, "Show_Jobs", New List(Of Accounting.ACall__Detail) From {pull()})
        Dim rows = Member(f, "gx").GetRows()
        Assert.Equal(1, rows.Length)
        Assert.Equal({"Service Labor", Money(85), Money(30), "35%"}, {"Field", "Labor", "Paid", "Percent"}.Select(Function(k) CStr(rows(0).Cells(k).Value)).ToArray())
    End Sub

    <Fact>
    Public Sub The_Tech_Detail_Viewer_Shows_The_Techs_Closed_Calls()
        Signed_In()
        Three_Calls("2175550137", "TD37", "ADMIN")
        ' As frm_Digital_Accounting's TB - All Calls sends it: the tech's locations, the range and no deposits, all calls.
        Dim data = Reporting(7000, {"1<", Today_From & "*" & Today_To & "*False*", "False", "TB"}, {1})
        Dim f = Activator.CreateInstance(GetType(frm_Reports_Chart), CByte(0), frm_Reports_Chart.tReports.Tech_Detail2, data)
        Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
        ' Cash & check, cash, check, credit, account, collected, parts, labor, tax, surcharge, pay, completed.
        Assert.Equal({Money(85), Money(85), Money(0), Money(120), Money(0), Money(205), Money(0), Money(195), Money(10), "", Money(70), "2"}, Row(Member(f, "lvOutput"), "TD37").Skip(1).Take(12).ToArray())
    End Sub

    <Fact>
    Public Sub A_Payables_Payment_Typed_With_A_Thousands_Separator_Keeps_Its_Amount()
        Dim keep = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim ws As New torbeRia_p.Service1
        Dim uid = ws.Accounts_Payable__Insert("k", "0Ǵ" & Now.Date & "Ǵ2000ǴǴTool VendorǴPO-37ǴǴǴ1Ǵǵ")
        Try
            Dim f = Form("WelroTra.frm_Accounting_Payables")
            Dim field = Sub(name As String, v As Object) f.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, v)
            ' As Load_data fetches the range and Data_Arrived lists it; the payable is then the selected one.
            field("sBulk", ws.Accounts_Payable__GetData("k", Now.Date.AddDays(-1), Now.Date.AddDays(1), "1<1<"))
            Run(f, "Data_Arrived")
            Dim list As Array = Member(f, "Payable")
            field("Selected_Payable", Enumerable.Range(1, list.Length - 1).First(Function(i) list(i).UID = uid))
            ' Add Payment: $1,250.50 by check 1042, then the payment list unlocked and saved.
            Member(f, "txtPaidAmt").Text = "$1,250.50"
            Member(f, "txtPaidNumber").Text = "1042"
            Run(f, "buttAccept_Paid_Click", Nothing, EventArgs.Empty)
            Assert.Equal(Money(1250.5D), Member(f, "lvPayments").Items(0).SubItems(1).Text)
            Run(f, "pbEdit_Payments_Click", Nothing, EventArgs.Empty)
            Run(f, "pbEdit_Payments_Click", Nothing, EventArgs.Empty)
            Assert.Equal(Money(1250.5D), Row(Member(f, "lvItems"), CStr(uid))(3))
            Assert.Contains("<1250.50<1042<", ws.Accounts_Payable__GetData("k", Now.Date.AddDays(-1), Now.Date.AddDays(1), "1<1<"))
        Finally
            ws.Accounts_Payable__Delete("k", uid)
            Threading.Thread.CurrentThread.CurrentCulture = keep
        End Try
    End Sub

    <Fact>
    Public Sub An_Authorized_Adjustment_Limited_To_Gas_Keeps_Only_Gas()
        ' Accounting v7's Authorized Adjustments > Update: the dialog on an adjustment of every task, Gas ticked, Save.
        Dim adj As New Accounting.Auth_Adjustment__Detail With {.Title = "Fuel run", .Amount = "5", .Tasks = "2"}
        Dim f = Form("WelroTra.frm_Accounting__AuthAdj")
        f.Selected_Adj = adj
        f.Show_Adj()
        Member(f, "cbTask_Gas").Checked = True
        Run(f, "buttSave_Click", Nothing, EventArgs.Empty)
        Assert.Equal((False, True, False), (adj.Task__All, adj.Task__Gas, adj.Task__JS))
    End Sub
End Class

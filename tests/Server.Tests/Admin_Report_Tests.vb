Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The reports hub's Administrator tab against the stand-in server: Locksmith Parts and Accounts
' Billing, each through TPop's alsaVan_p proxy as the screen calls it, the reply read by the
' screen's own code.
Partial Public Class ServerTests

    <Fact>
    Public Sub Locksmith_Parts_Lists_The_Techs_Completed_Jobs_With_Their_Payments()
        Signed_In()
        Dim c = Worked_Call("2175550437", "Car Door Unlocking", "TECHLS", "ADMIN", New Calls.Call_Close__Packet With {.Collected_Cash = 85, .Charged_Labor = 80, .Charged_Parts = 12, .Collected_Tax = 5, .Invoice_Number = 5137})
        Dim er As String = Nothing
        Dim reply = New alsaVan_p.Service1().Report__Parts_Per_Tech_Load(er, "TECHLS", "YOUR_SERVICE_PASSPHRASE", Today, Today.AddDays(1).AddSeconds(-1))
        Assert.Equal("", er)
        ' frm_Report__Parts_Control cuts the tech's ID off, the child window reads the rest.
        Assert.StartsWith("TECHLS~", reply)
        Dim f = Form("WelroTra.frm_Report__Parts_Child")
        Run(f, "Get_It", reply.Substring("TECHLS~".Length))
        Assert.Equal({c.Call_ID.ToString, Today.ToShortDateString, "5137", Money(85), "", "", "", Money(80), Money(5), Money(12), ""}, Row(Member(f, "lvParts"), c.Call_ID.ToString).ToArray())
        ' Yesterday holds none of the tech's jobs.
        Assert.Equal("TECHLS~", New alsaVan_p.Service1().Report__Parts_Per_Tech_Load(er, "TECHLS", "", Today.AddDays(-1), Today.AddSeconds(-1)))
    End Sub

    <Fact>
    Public Sub Accounts_Billing_Shows_An_Accounts_Job_Until_It_Is_Marked_Done()
        Signed_In()
        Dim c = Closed_Job("BILL37", "Billing Fleet", "PO3737", New Calls.Call_Close__Packet With {.Invoice_Number = 5237, .Collected_Account = 150})
        Assert.StartsWith("Updated: Under Paid", Accounting(6500, {Today_From, "Billing Fleet", "PO3737", "60.00", "CK37", Date_TS.get_SDT(Now), "0"}, {1}))
        Dim av = New alsaVan_p.Service1()
        Dim pull = Function(which As Integer) av.Report__Pulsar_Billing("YOUR_SERVICE_KEY", Today, Today.AddDays(1).AddSeconds(-1), Location_1(), "Billing Fleet", which)
        Dim f = Form("WelroTra.frm_Report__Accounts_Billing")
        Run(f, "Show_Report", pull(1))
        ' Hidden ID, customer, invoice, PO, billed to the account, paid.
        Assert.Equal({c.Call_ID.ToString, "BILL37 Caller", "5237", "PO3737", Money(150), Money(60)}, Row(Member(f, "lvOutput"), c.Call_ID.ToString).ToArray())
        ' Mark as Done sends the rows' IDs (Get_IDs); the job then comes only with the previously confirmed, dated.
        Dim ids = CStr(f.GetType().GetMethod("Get_IDs", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing))
        Assert.Equal("1<" & c.Call_ID & "<", ids)
        Assert.True(av.Report__Pulsar_Billing_Done("YOUR_SERVICE_KEY", ids))
        Assert.Equal("", pull(1))
        Assert.EndsWith("hg95ks" & Today.ToShortDateString & "hg95ksoo45Pf", pull(2))
    End Sub

    <Fact>
    Public Sub Accounts_Billing_Marks_An_Account_With_Over_255_Jobs_As_Done()
        ' A fleet account's 300 unbilled jobs, in the reply's layout (hidden ID, customer, invoice, PO, billed, paid).
        Dim rows = String.Concat(Enumerable.Range(1, 300).Select(Function(i) String.Join("hg95ks", {CStr(9000 + i), "Fleet Caller", CStr(7000 + i), "PO" & i, "40", "0", ""})))
        Dim f = Form("WelroTra.frm_Report__Accounts_Billing")
        Run(f, "Show_Report", "Big Fleet" & "hg95ks" & rows & "oo45Pf")
        Dim ids = CStr(f.GetType().GetMethod("Get_IDs", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, Nothing))
        Assert.StartsWith("300<9001<9002<", ids)
    End Sub
End Class

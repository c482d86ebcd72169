Imports System.Reflection
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The reports of the hub's Financial, Payroll and Dispatch Center groups and the Log Viewer,
' against the stand-in server: calls taken, given to a tech and closed with a close packet, then
' each report's request as its screen sends it, and the reply shown by the screen's own code
' (the forms are made, not shown; their private members reached by reflection).
Partial Public Class ServerTests

    ''' <summary>
    ''' The start of today in Date_TS.get_SDT's form. It is read once, when the class is first used,
    ''' and every pull asks from here.
    ''' </summary>
    Private Shared ReadOnly Day_From As String = Date_TS.get_SDT(Today)
    ''' <summary>
    ''' The whole day, closed inside it: today 00:00 plus one day minus 1 ms gives 23:59:59.999
    ''' today.
    ''' </summary>
    Private Shared ReadOnly Day_To As String = Date_TS.get_SDT(Today.AddDays(1).AddMilliseconds(-1))

    ''' <summary>
    ''' The reply to a Reporting-section request, built as the report screens send it. A Nothing
    ''' reply becomes "", so the record loops below stop on it and the screens' readers always get a
    ''' string.
    ''' </summary>
    Private Shared Function Reporting(header As Integer, s() As String, Optional l() As Long = Nothing) As String
        Return If(WCF_Engine.Send_Data__Direct(header, 0, WCF_Engine.Sections.Reporting, s, l, Nothing), "")
    End Function

    ''' <summary>A call taken (202) on the phone number by the dispatcher, directed to the tech (2101), and, with a packet, closed (5001).</summary>
    Private Function Worked_Call(phone As String, task As String, tech As String, dispatcher As String, Optional cp As Calls.Call_Close__Packet = Nothing) As Calls.Call__Detail
        ' The call in the call screen's older form. Its new Call_UID is how 260 finds it again,
        ' because the server gives the Call_ID.
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Report Caller", .Phone_CallBack = phone, .Task = task, .Address = "3 Oak St",
                                            .Loc_ID = 1, .Loc = "Springfield", .Dispatched_By = dispatcher}
        ' The local and GMT dispatch stamps are set together to now, so the call falls inside
        ' Day_From..Day_To.
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        ' 202 takes the compiled call encrypted with the fixture's TripleDES_Key setting,
        ' Base64-encoded.
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        ' Taking must answer "True"; without the call, the direct and close steps have nothing to
        ' work on.
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        ' The call is read back by its UID to learn the Call_ID given by the server, which 2101
        ' and 5001 both need.
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        ' The separator between the fields of the 2101 string below, used as it stands.
        Dim del = "l}^w"
        ' Directs the call to the tech. l carries the Call_ID and 1, and g carries the UID.
        Assert.Equal("True", Active(2101, {tech & "(}F0" & tech & del & "1" & del & tech & del & "1" & del & Date_TS.get_SDT(Now) & del & "" & del & tech & del & del}, {back.Call_ID, 1}, {back.Call_UID}))
        ' With no packet the call stays open, like the third of Three_Calls.
        If cp IsNot Nothing Then
            ' These three fields are overwritten on any packet passed in, so callers fill only the
            ' money and invoice fields. The caller's own packet object is changed.
            cp.Close_Status = 4 : cp.Closed_By = "ADMIN" : cp.MA_ID = 1
            ' The close answers "1" on success, not "True".
            Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, back.Call_UID.ToString, back.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        End If
        ' This is the call as read just after it was taken, before it was directed or closed, so
        ' it holds no tech or close data.
        Return back
    End Function

    ''' <summary>Two car door unlockings closed ($85 cash, $120 card; the tech paid $30 and $40) and one still open.</summary>
    Private Sub Three_Calls(phone As String, tech As String, dispatcher As String)
        ' The sums the reports are checked against: collected 85 + 120 = 205, tech pay 30 + 40 =
        ' 70, labor 85 + 110 = 195, tax 10, invoices 5001 and 5002.
        Worked_Call(phone, "Car Door Unlocking", tech, dispatcher, New Calls.Call_Close__Packet With {.Collected_Cash = 85, .Gross_Pay = 30, .Charged_Labor = 85, .Invoice_Number = 5001})
        Worked_Call(phone, "Car Door Unlocking", tech, dispatcher, New Calls.Call_Close__Packet With {.Collected_CC = 120, .Gross_Pay = 40, .Charged_Labor = 110, .Collected_Tax = 10, .Invoice_Number = 5002})
        ' Left open, so only the projected pulls count it.
        Worked_Call(phone, "Car Door Unlocking", tech, dispatcher)
    End Sub

    ''' <summary>
    ''' Currency text in the current culture, the same as the screens' own "c" formatting, so "205"
    ''' becomes Money(205D) on both sides.
    ''' </summary>
    Private Shared Function Money(x As Decimal) As String
        Return x.ToString("c")
    End Function

    ''' <summary>A TPop form, made on the test's thread; the WinForms synchronisation context its making installs is taken off again, or the engine's later calls would wait on a thread that pumps no messages.</summary>
    Private Shared Function Form(name As String) As Object
        ' Kept before the form is made, because making it installs a WinForms context.
        Dim ctx = Threading.SynchronizationContext.Current
        ' Looked up by full name in the assembly of Core. throwOnError makes a wrong name fail
        ' here, not as a Nothing later.
        Dim f = Activator.CreateInstance(GetType(Core).Assembly.GetType(name, True))
        ' Puts back the test thread's own context.
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
        Return f
    End Function
    ''' <summary>
    ''' A property is tried first, then a field, public or not. If neither exists, GetField gives
    ''' Nothing and the GetValue call throws.
    ''' </summary>
    Private Shared Function Member(o As Object, name As String) As Object
        Dim t = o.GetType()
        Dim p = t.GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return If(p IsNot Nothing, p.GetValue(o), t.GetField(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(o))
    End Function
    ''' <summary>
    ''' The method is found by name alone, so an overloaded name throws AmbiguousMatchException. The
    ''' return value is dropped, and an exception inside the target arrives wrapped in
    ''' TargetInvocationException.
    ''' </summary>
    Private Shared Sub Run(o As Object, name As String, ParamArray args() As Object)
        o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(o, args)
    End Sub
    ''' <summary>The texts of the list view's last (or first) row whose first cell is the label (a screen that adds its rows again shows the newest last).</summary>
    Private Shared Function Row(lv As Object, label As String, Optional first As Boolean = False) As List(Of String)
        ' This stays Nothing until a row matches, which the throw below relies on.
        Dim l As List(Of String) = Nothing
        For Each it In lv.Items
            ' Without first, each match replaces l, so the last match wins. With first, a match
            ' after l is set is skipped. For example, with rows CDU, Total, CDU, first gives the
            ' upper CDU row and the default gives the lower one.
            If CStr(it.Text) = label AndAlso Not (first AndAlso l IsNot Nothing) Then
                l = New List(Of String)
                ' In WinForms, SubItems starts with the item's own text, so index 0 is the label
                ' and index 1 the first value.
                For Each si In it.SubItems
                    l.Add(CStr(si.Text))
                Next
            End If
        Next
        ' Thrown as an xUnit failure so that the message names the missing label.
        If l Is Nothing Then Throw New Xunit.Sdk.XunitException("no row " & label)
        Return l
    End Function

    <Fact>
    Public Sub Marketing_Shows_The_Calls_Of_The_Numbers_Asked_For()
        Signed_In()
        ' A unique phone number, so the pull by number sees only these three calls.
        Three_Calls("2175550401", "TECH1", "ADMIN")
        ' Form returns Object, so Setup_View is bound late.
        Dim f = Form("WelroTra.PRIRELOR.Reports.frm_Marketing")
        ' Confirmed (the Pull button, "2"): the two closed calls.
        f.Setup_View(Reporting(1002, {"1<", "2", Day_From, Day_To, "2175550401*"}, {1}), Now)
        ' Two calls, 205 collected, 205 / 2 = 102.50 average, both percentages full, 70 tech pay.
        Dim cdu = Row(Member(f, "lvOutput"), "CDU", True)
        Assert.Equal({"CDU", "2", Money(205.00D), Money(102.50D), "100.00%", "100.00%", Money(70.00D)}, cdu.ToArray())
        Assert.Equal(2, CInt(Member(f, "Complete_Count")))
        ' Projected ("0"): the open call as well.
        f.Setup_View(Reporting(1002, {"1<", "0", Day_From, Day_To, "2175550401*"}, {1}), Now)
        ' Projected counts the open third call too: 2 + 1 = 3.
        Assert.Equal("3", Row(Member(f, "lvOutput"), "CDU", True)(1))
    End Sub

    <Fact>
    Public Sub Commissions_List_The_Techs_Invoices()
        Signed_In()
        Three_Calls("2175550402", "TECHC", "ADMIN")
        Dim f = Form("WelroTra.frm_Report__Commissions_Child")
        ' The Count row's money columns hold 205, 195, 0, 10 and 70, which match Three_Calls'
        ' collected, labor, tax and pay sums.
        f.Work_This_Commissions(Reporting(2850, {"", Day_From, Day_To, "TECHC"}, {1}), 100D, 0D, Today, Today, False)
        Dim count = Row(Member(f, "lvOutput"), "Count")
        Assert.Equal({"Count", "2 Invoices", "", "", Money(205.00D), Money(195.00D), Money(0.00D), Money(10.00D), Money(70.00D), ""}, count.ToArray())
    End Sub

    <Fact>
    Public Sub Pay_Summary_Totals_The_Techs_Pay()
        Signed_In()
        Three_Calls("2175550403", "TECHP", "ADMIN")
        Dim f = Form("WelroTra.frm_Report__PaySummary_Child")
        f.Work_This(Reporting(2800, {Day_From, Day_To, "TECHP"}, {1}), 100D, 0D, False)
        Dim lv = Member(f, "lvOutput")
        ' The row of invoice 5001 holds its tech pay of 30 in column 2.
        Assert.Equal(Money(30.00D), Row(lv, "5001")(2))
        ' 70 = 30 + 40 over the two invoices; the open call has no invoice.
        Assert.Equal({"Count", "2 Invoices", Money(70.00D)}, Row(lv, "Count").Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub Dispatcher_Totals_Count_The_Dispatchers_Calls()
        Signed_In()
        ' DISP9 is used only here, so that dispatcher's row holds just these three calls.
        Three_Calls("2175550404", "TECH1", "DISP9")
        Dim f = Form("WelroTra.frm_Report__Dispatch_Totals")
        ' Goes in as the third and fourth *-joined fields of the range, both at the start of
        ' today.
        Dim night = Date_TS.get_SDT(Today)
        Run(f, "Display_Report", Reporting(200, {Day_From & "*" & Day_To & "*" & night & "*" & night & "*", "Springfield Center", "False"}, {1}))
        ' Roadside completed 2, cancelled 0, locksmith 0 / 0 / 0, digital 0, other (the open call) 1.
        Assert.Equal({"DISP9", "DISP9", "2", "0", "0", "0", "0", "0", "1"}, Row(Member(f, "lvOutput"), "DISP9").ToArray())
    End Sub

    <Fact>
    Public Sub Tax_Breakdown_Adds_A_Closed_Calls_Tax()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Tax")
        ' The tax column of the "Taxed" total row (empty for none).
        Dim total = Function() As Decimal
                        ' Each pull feeds the screen's reader again, and Row takes the newest
                        ' matching row.
                        Run(f, "Show_Tax_Report_v7", Reporting(8110, {"1<", Day_From, Day_To}, {1}))
                        ' Column 4 of the Taxed row is the tax. It is empty when nothing was
                        ' taxed.
                        Dim v = Row(Member(f, "lvOutput"), "Taxed")(4)
                        ' Empty reads as 0. NumberStyles.Currency parses the screen's currency
                        ' text back.
                        Return If(v = "", 0D, Decimal.Parse(v, Globalization.NumberStyles.Currency))
                    End Function
        ' Measured as a difference, so calls already kept for today do not change the result.
        Dim before = total()
        ' 100 labor plus 7 tax gives the 107 taken in cash.
        Worked_Call("2175550405", "Car Door Unlocking", "TECH1", "ADMIN", New Calls.Call_Close__Packet With {.Collected_Cash = 107, .Charged_Labor = 100, .Collected_Tax = 7})
        Assert.Equal(before + 7D, total())
    End Sub

    <Fact>
    Public Sub Royalty_Breakdown_Counts_A_Closed_Call_Of_Its_One_Location()
        Signed_In()
        ' frm_Royalty_Breakdown's core pull: the location list as rf.get_Locs gives it, "1<".
        Dim pull = Function() As Master_Account.Royalties.Royalty_Breakdown__Detail
                       Dim rb As New Master_Account.Royalties.Royalty_Breakdown__Detail
                       ' Sent without long parameters, so Reporting passes Nothing for them.
                       rb.Decompile(Reporting(500, {"1<", Day_From, Day_To, "", "1"}))
                       Return rb
                   End Function
        Dim before = pull()
        Worked_Call("2175550406", "Car Door Unlocking", "TECH1", "ADMIN", New Calls.Call_Close__Packet With {.Collected_Cash = 85})
        Dim after = pull()
        ' Member reads the detail whether CDU_Count is a property or a field.
        Assert.Equal(CInt(Member(before, "CDU_Count")) + 1, CInt(Member(after, "CDU_Count")))
        ' The one added call brings exactly its 85 cash into CDU_Collected.
        Assert.Equal(CDec(Member(before, "CDU_Collected")) + 85D, CDec(Member(after, "CDU_Collected")))
    End Sub

    <Fact>
    Public Sub The_Log_Viewer_Finds_A_Sent_Log_By_Its_Term()
        Signed_In()
        ' The Zebra message holds the term, in another case, that the viewer searches for below.
        Dim x As New Loggingx.Log_Detail With {.DT = Now.ToUniversalTime, .Section = "Report test", .Exception_Message = "Zebra login failure", .File = "frm_Test", .STrace = "at Test"}
        ' Sent with the user name, and 1001 and 0 as longs. The File is later read back with that
        ' name.
        Assert.Equal("True", Reporting(10000, {x.Compile, "Administrator"}, {1001, 0}))
        ' frm_Log_Viewer's pull (a day back to now, the term typed) and its reading of the reply.
        Dim data = Reporting(9000, {Date_TS.SDT(Today), Date_TS.SDT(Now.AddMinutes(1)), "Pulsar", "zebra", "False"})
        Dim found As New List(Of Loggingx.Log_Detail)
        Do While Not String.IsNullOrEmpty(data)
            Dim l As New Loggingx.Log_Detail
            l.DeCompile_NOLIMIT(data)
            found.Add(l)
        Loop
        Assert.Equal("Zebra login failure", found.Single().Exception_Message)
        ' The sender's name comes back in parentheses after the logged file name.
        Assert.Equal("frm_Test (Administrator)", found.Single().File)
    End Sub
    <Fact>
    Public Sub Quote_Counts_A_Price_Quote()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__Quote")
        Dim price = Function() As Integer
                        Run(f, "Show_Report", Reporting(2300, {"1<", Day_From, Day_To}, {1}))
                        ' Column 1 of the Price row is its count.
                        Return CInt(Row(Member(f, "lvOutput"), "Price")(1))
                    End Function
        Dim before = price()
        ' As the call screen's price-quote button sends it (230: the quoted call, its close packet).
        Dim q As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Quote Caller", .Task = "Car Door Unlocking", .Address = "4 Ash St", .Loc_ID = 1,
                                            .Loc = "Springfield", .Extra_Notes = " (PRICE-QUOTE)", .Status = Pulsar_Call_Screen.Call_Status.Quote}
        ' Both dispatch stamps are now, so the quote falls inside today's range.
        q.StatusDate.Dispatched = Now : q.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        ' Close status 8 with reason PRICE-QUOTE is what the price-quote button sends with the
        ' quoted call.
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 8, .Close_Reason = "PRICE-QUOTE", .MA_ID = 1}
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(230, td.Encrypt_B64(q.Compile_4()), cp.Compile, 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' Compared with the count before, because earlier quotes of the day are already counted.
        Assert.Equal(before + 1, price())
    End Sub

    <Fact>
    Public Sub Marketing_Quotes_Row_Counts_The_Quoted_Calls()
        Signed_In()
        ' A price quote taken on the phone number (230, as the call screen sends it), then the Marketing pull of that number.
        Dim q As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Quote Caller", .Phone_CallBack = "2175550461", .Task = "Car Door Unlocking", .Address = "4 Ash St",
                                            .Loc_ID = 1, .Loc = "Springfield", .Extra_Notes = " (PRICE-QUOTE)", .Status = Pulsar_Call_Screen.Call_Status.Quote}
        q.StatusDate.Dispatched = Now : q.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 8, .Close_Reason = "PRICE-QUOTE", .MA_ID = 1}
        ' 230 takes the quote and its close packet together; it is never taken with 202 or closed
        ' with 5001.
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(230, td.Encrypt_B64(q.Compile_4()), cp.Compile, 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim f = Form("WelroTra.PRIRELOR.Reports.frm_Marketing")
        ' Projected ("0"), so the count includes calls that were never completed.
        f.Setup_View(Reporting(1002, {"1<", "0", Day_From, Day_To, "2175550461*"}, {1}), Now)
        ' The phone number is unique to this test, so exactly one quote matches it.
        Assert.Equal("1", Row(Member(f, "lvOutput"), "Quotes")(1))
    End Sub

    <Fact>
    Public Sub Marketing_Shows_Zero_Percent_For_A_Period_Without_Calls()
        Signed_In()
        Dim f = Form("WelroTra.PRIRELOR.Reports.frm_Marketing")
        ' A phone number with no calls, so the CDU row's percentages are worked out over nothing.
        f.Setup_View(Reporting(1002, {"1<", "2", Day_From, Day_To, "2175550462*"}, {1}), Now)
        ' Column 4 shows 0.00% on an empty period; it does not throw.
        Assert.Equal("0.00%", Row(Member(f, "lvOutput"), "CDU", True)(4))
    End Sub

    <Fact>
    Public Sub Digital_Invoice_Detail_Lists_A_Closed_Invoice()
        Signed_In()
        ' Its cash total and the split customer name are looked for in the detail below.
        Worked_Call("2175550407", "Car Door Unlocking", "TECHD", "ADMIN", New Calls.Call_Close__Packet With {.Collected_Cash = 95, .Invoice_Number = 7007})
        ' frm_Report__EI__Detail's record reader, on the day's reply.
        Dim data = Reporting(3000, {"1<", Day_From, Day_To}, {1})
        ' A nested type, named with "+"; CreateInstance(t, True) lets its non-public constructor
        ' be used.
        Dim t = GetType(Core).Assembly.GetType("WelroTra.frm_Report__EI__Detail+EI__Detail__Result_Detail", True)
        Dim found As New List(Of Object)
        Do While data <> ""
            Dim rec = Activator.CreateInstance(t, True)
            ' Passed in an array so that the method's ByRef string comes back through args(0).
            ' data is then set from it, which makes the loop move on.
            Dim args As Object() = {data}
            t.GetMethod("Decopmile", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(rec, args)
            data = CStr(args(0))
            found.Add(rec)
        Loop
        ' Only this test uses TECHD, so Single holds even when other records share the day.
        Dim mine = found.Single(Function(x) CStr(Member(x, "Tech")) = "TECHD")
        ' The caller name "Report Caller" is split into first and last name.
        Assert.Equal("Report", CStr(Member(mine, "Cust_First_Name")))
        Assert.Equal("Caller", CStr(Member(mine, "Cust_Last_Name")))
        Assert.Equal(95D, CDec(Member(mine, "Total")))
        ' The callback number comes back as the contact.
        Assert.Equal("2175550407", CStr(Member(mine, "Cust_Contact")))
    End Sub
    <Fact>
    Public Sub DORDAVIO_Totals_The_Accounts_Calls_By_Location()
        Signed_In()
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Club Caller", .Task = "Car Door Unlocking", .Address = "5 Elm St", .Loc_ID = 1,
                                            .Loc = "Springfield", .RCName = "TESTCLUB"}
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        ' 65 on the account plus 5 tax, which come back as Total and Taxes.
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 4, .Closed_By = "ADMIN", .MA_ID = 1, .Collected_Account = 65, .Collected_Tax = 5}
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, back.Call_UID.ToString, back.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' The form's pull for the account (6502, master account 1) and its reading of the reply.
        Dim f = Form("WelroTra.frm_Report__DORDAVIO")
        ' This pull sends Day_From alone, with no end of range.
        Run(f, "Data_Arrived", Reporting(6502, {Day_From, "TESTCLUB"}, {1}))
        ' Single asserts that the account's calls fall under one location.
        Dim rd = CType(Member(f, "Pulled_Data"), IEnumerable).Cast(Of Object)().Single()
        Assert.Equal("Springfield", CStr(Member(rd, "Loc_Name")))
        Assert.Equal(1, CInt(Member(rd, "Count")))
        Assert.Equal(65D, CDec(Member(rd, "Total")))
        Assert.Equal(5D, CDec(Member(rd, "Taxes")))
        Assert.Equal(1, CInt(Member(rd, "complete")))
    End Sub
    <Fact>
    Public Sub Sub_Area_By_Status_Counts_An_Areas_Calls()
        Signed_In()
        Dim c As New Call_old__Detail With {.Call_UID = Guid.NewGuid, .Cus_Name = "Area Caller", .Task = "Car Door Unlocking", .Address = "6 Elm St", .Loc_ID = 1,
                                            .Loc = "Springfield", .LocCity = "Testville"}
        c.StatusDate.Dispatched = Now : c.StatusGMTDate.Dispatched = Date.UtcNow
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        Assert.Equal("True", WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, 1, 0, WCF_Engine.Sections.Active_Jobs))
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(Active(260, g:={c.Call_UID}))
        Dim cp As New Calls.Call_Close__Packet With {.Close_Status = 4, .Closed_By = "ADMIN", .MA_ID = 1, .Collected_Cash = 40}
        Assert.Equal("1", WCF_Engine.Send_Data__Direct__PHASOUT(5001, cp.Compile, back.Call_UID.ToString, back.Call_ID, 1, 1, 0, WCF_Engine.Sections.Active_Jobs))
        ' frm_Report__Sub_Volume's "Report by Status" (2710) and its reading of the reply.
        Dim f = Form("WelroTra.frm_Report__Sub_Volume")
        Run(f, "Setup_Subs_2", Reporting(2710, {"1<", Day_From, Day_To}, {1}))
        ' Subs is read as an Array of area records; Testville is used only here.
        Dim area = CType(Member(f, "Subs"), Array).Cast(Of Object)().Single(Function(x) CStr(Member(x, "Area")) = "Testville")
        Assert.Equal(1, CInt(Member(area, "Comp")))
        Assert.Equal(40D, CDec(Member(area, "Collected")))
    End Sub
    <Fact>
    Public Sub Call_Stats_Gives_The_Ratios_Of_A_Day_Without_Jobs_As_Zero()
        Signed_In()
        Dim f = Form("WelroTra.frm_Report__CallStats")
        Run(f, "Setup_Data_GX")
        ' A long-past day with no jobs, so every count in the ratios is zero.
        Dim day = #1/5/2001#
        ' Handed in as the engine would deliver the 2210 reply.
        Run(f, "Connection_Response_Action", New WCF_Engine.Request_Details With {.header = 2210, .Results = Reporting(2210, {"1<", Date_TS.get_SDT(day), Date_TS.get_SDT(day.AddDays(1).AddMilliseconds(-1)), "Daily"}, {1})})
        ' The locksmith cancel ratio, accounts (lvAcQB) and public (lvQB).
        Assert.Equal("0.0%", Row(Member(f, "lvAcQB"), "Cancel Ratio", True)(1))
        ' Both cancel ratios show 0.0% when there are no jobs.
        Assert.Equal("0.0%", Row(Member(f, "lvQB"), "Cancel Ratio", True)(1))
    End Sub
    <Fact>
    Public Sub A_Pay_Summary_Pull_Keeps_The_Cycle_Time_Pull_Off_Until_It_Ends()
        Signed_In()
        ' The master accounts, as the boot loads them (240), for the screen's report fields.
        GetType(Master_Account.MA_Mgr).GetMethod("Sync__Thread", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)
        ' Kept before Show, because showing the form installs a WinForms context.
        Dim ctx = Threading.SynchronizationContext.Current
        ' Using disposes the parent window even when an assert fails.
        Using p As New frm_Report__PaySummary
            ' Showing builds the MDI children, and the control form is one of them.
            p.Show()
            ' Puts the test thread's context back after Show, as Form does.
            Threading.SynchronizationContext.SetSynchronizationContext(ctx)
            Dim c = p.MdiChildren.OfType(Of frm_Report__PaySummary_Control)().Single()
            ' One checked tech, which becomes the only entry in the shared tech queue.
            Dim li = CType(Member(c, "lvTechs"), Windows.Forms.ListView).Items.Add("TECHQ")
            li.SubItems.Add("TECHQ") : li.SubItems.Add("Tech Q")
            li.Checked = True
            Dim cycle = CType(Member(c, "buttPullCycleTime"), Windows.Forms.Button)
            ' Both pulls take their techs from one queue: while this one runs the other cannot be started.
            Run(c, "pp_Pull_Report")
            ' The cycle-time button stays off while the pay-summary pull still has its run going.
            Assert.False(cycle.Enabled, "the cycle-time pull can start during the pay-summary pull")
            ' The tech's reply handled, the next pull finds the queue empty and ends the run.
            Run(c, "pp_Next")
            ' Enabled again once pp_Next finds no tech left and ends the run.
            Assert.True(cycle.Enabled)
            p.Close()
        End Using
        ' Put back again after closing and disposing, so the later tests keep the test thread's
        ' own context.
        Threading.SynchronizationContext.SetSynchronizationContext(ctx)
    End Sub
End Class

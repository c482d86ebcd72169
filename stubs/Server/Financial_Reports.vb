' Stand-in server (TPopServer): the Financial, Payroll and Dispatch Center reports of the reports
' hub (frm_Marketing, frm_Report__Commissions_Control, frm_Report__PaySummary_Control,
' frm_Report__Dispatch_Totals, frm_Report__Tax) and the Log Viewer (frm_Log_Viewer), worked out
' from the calls the server keeps (Call_Store's calls and closed_calls, a closed call's close
' packet in its Close_Information) and from the error logs TPop sends (Reporting 10000 and a
' screen's Active_Jobs 97030, kept in the logs table), in the text each screen's own code parses.
Imports System.Globalization
Imports System.Text
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Financial_Reports
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 1002 / 1010 (frm_Marketing, the e-commerce buttons 1010): s = {locations "1<2<", "0" projected |
        ' "2" confirmed, from, to, phone numbers "A*B*"}, l1 = master account.
        add("Reporting", 1002, AddressOf Marketing)
        add("Reporting", 1010, AddressOf Marketing)
        ' 2850 (Commissions): s = {the tech's payroll settings, from, to, tech ID}, l1 = master account.
        add("Reporting", 2850, AddressOf Commissions)
        ' 2800 (Pay Summary) and 2810 (its cycle times): s = {from, to, tech ID}, l1 = master account.
        add("Reporting", 2800, AddressOf Pay_Summary)
        add("Reporting", 2810, AddressOf Cycle_Times)
        ' 200 (Dispatcher Totals): s = {"from*to*overnight from*overnight to*", dispatch centre, by completion}, l = locations.
        add("Reporting", 200, AddressOf Dispatcher_Totals)
        ' 8110 (Tax Breakdown v3): s = {locations "1<2<", from, to}, l1 = master account.
        add("Reporting", 8110, AddressOf Tax_Breakdown)
        ' 2300 (Quote): s = {locations "1<2<", from, to}, l1 = master account.
        add("Reporting", 2300, AddressOf Quotes)
        ' 1200 (Tech Compare's breakdown, the locations grouped) and 1202 (one location a request):
        ' s = {locations "1<2<" | one location ID, from, to, first hour, last hour, public only}, l1 = master account.
        add("Reporting", 1200, AddressOf Tech_Breakdown)
        add("Reporting", 1202, AddressOf Tech_Breakdown)
        ' 3000 (Digital Invoice Detail, one day a request): s = {locations "1<2<", day start, day end}, l1 = master account.
        add("Reporting", 3000, AddressOf Invoice_Detail)
        ' 3200 (Tech Analyst's responsiveness): s = {day start, day end, pay-period mode}, l = locations.
        add("Reporting", 3200, AddressOf Responsiveness)
        ' 2402 (Account Compare): s = {locations "1<2<", from, to, "Daily" | "Weekly" | "Monthly", refresh, no cash}, l1 = master account.
        add("Reporting", 2402, AddressOf Account_Compare)
        ' 6502 / 6510 (DORDAVIO Report, one request a master account l1): see DORDAVIO.
        add("Reporting", 6502, AddressOf DORDAVIO)
        add("Reporting", 6510, AddressOf DORDAVIO)
        ' 2700 / 2710 (Sub Area by task or zip, by status): see Sub_Area_Volume.
        add("Reporting", 2700, AddressOf Sub_Area_Volume)
        add("Reporting", 2710, AddressOf Sub_Area_Volume)
        ' 10000 (Logger.Submit_Report, Send Error Log): s = {Log_Detail records, the sender's name}, l1 = Emp_ID.
        add("Reporting", 10000, AddressOf Keep_Logs)
        ' 97030 (Logger.Record_transmit, a screen's caught error): s = {a Log_Detail record, the sender's name, its stack trace}, l1 = Emp_ID.
        add("Active_Jobs", 97030, AddressOf Keep_Logs)
        ' 9000 (frm_Log_Viewer): s = {from, to, database, search term, last 50 only}.
        add("Reporting", 9000, AddressOf Pull_Logs)
    End Sub

    ''' <summary>The kept calls, open and closed, each with its close packet (empty for an open call).</summary>
    Private Function Calls() As List(Of Tuple(Of Call__Detail, Call_Close__Packet))
        Return Reports.All_Calls().Select(Function(c) Tuple.Create(c, Packet_Of(c))).ToList()
    End Function

    Private Function D(x As Decimal) As String
        Return x.ToString(Inv)
    End Function

    ''' <summary>What the customer paid on a call: cash, card, check and account.</summary>
    Private Function Paid(cp As Call_Close__Packet) As Decimal
        Return cp.Collected_Cash + cp.Collected_CC + cp.Collected_Check + cp.Collected_Account
    End Function

    ''' <summary>A call's line on the Marketing report, tested in the order Account_Changes_And_Event_Inserts's royalty lines are.</summary>
    Private Function Line(task As String) As String
        Dim t = If(task, "").ToUpperInvariant
        If t.Contains("EDU") Then Return "EDU"
        If t.Contains("TRUNK") Then Return "Trunk"
        If t.Contains("CDU") OrElse t.Contains("CAR DOOR") Then Return "CDU"
        If t.Contains("JS") OrElse t.Contains("JUMP") Then Return "JS"
        If t.Contains("PICK") Then Return "LP"
        If t.Contains("GAS") OrElse t.Contains("FUEL") Then Return "Gas"
        If t.Contains("TIRE") Then Return "Tire"
        If t.Contains("MED") Then Return "Med"
        If t.Contains("BAT") Then Return "Batt"
        If t.Contains(".LS") OrElse t.Contains("LOCKSMITH") Then Return "LS"
        Return "Other"
    End Function

    Private Function Is_LS(task As String) As Boolean
        Return {"LP", "LS", "Trunk"}.Contains(Line(task))
    End Function

#Region "Marketing"
    ''' <summary>
    ''' 1002: the locations' calls taken in the range (those of the phone numbers asked for, when
    ''' given). Confirmed ("2") counts the completed calls, projected ("0") every call still to be
    ''' worked as well. For each line the count, the techs' pay (Gross_Pay, the "Payroll" column)
    ''' and what was paid (the "Invoiced" column), public and road club (calls of an RC name) apart
    ''' for CDU, tire, gas, jump start and medium duty; then the dead calls (public GOAs), the
    ''' void / cancelled / quoted / completed counts, the road-club GOAs, labor, parts and tax of
    ''' locksmith and other work, the other calls, cost of goods, the taxed and non-taxed charges,
    ''' the surcharges, EDU's amount and batteries: "&lt;" after each field, in Setup_View's order.
    ''' </summary>
    Private Function Marketing(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim confirmed = r.S_(1) = "2"
        Dim a = Stamps.Parse(r.S_(2)), b = Stamps.Parse(r.S_(3))
        Dim phones = r.S_(4).Split({"*"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim calls_ = Calls().Where(Function(x) locs_.Contains(x.Item1.Loc_ID) AndAlso x.Item1.StatusDate.Dispatched >= a AndAlso x.Item1.StatusDate.Dispatched <= b _
                                       AndAlso (phones.Length = 0 OrElse phones.Contains(x.Item1.Phone_CallBack))).ToList()
        Dim voided = Function(c As Call__Detail) c.Status = Call_Status.Void
        Dim cancelled = Function(c As Call__Detail) c.Cancelled OrElse c.Status = Call_Status.Canceled
        Dim goa = Function(c As Call__Detail) c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay
        Dim worked = calls_.Where(Function(x) If(confirmed, x.Item1.Status = Call_Status.Completed,
                                                 Not (voided(x.Item1) OrElse cancelled(x.Item1) OrElse goa(x.Item1) OrElse x.Item1.Status = Call_Status.Quote))).ToList()
        Dim sb As New StringBuilder
        Dim f = Sub(v As Object) sb.Append(If(TypeOf v Is Decimal, D(CDec(v)), CStr(v))).Append("<")
        Dim three = Sub(list As IEnumerable(Of Tuple(Of Call__Detail, Call_Close__Packet)))
                        f(list.Count) : f(list.Sum(Function(x) x.Item2.Gross_Pay)) : f(list.Sum(Function(x) Paid(x.Item2)))
                    End Sub
        Dim pub = Function(k As String) worked.Where(Function(x) Line(x.Item1.Task) = k AndAlso String.IsNullOrEmpty(x.Item1.RCName))
        Dim rc = Function(k As String) worked.Where(Function(x) Line(x.Item1.Task) = k AndAlso Not String.IsNullOrEmpty(x.Item1.RCName))
        Dim all = Function(k As String) worked.Where(Function(x) Line(x.Item1.Task) = k)
        f(If(confirmed, "2", "0")) : f(String.Join(",", locs_))
        For Each k In {"CDU", "Tire", "Gas", "JS", "Med"}
            three(pub(k)) : three(rc(k))
        Next
        three(all("LP")) : three(all("LS"))
        For Each k In {"RES.LS", "AUTO.LS", "BUS.LS"}
            three(all("LS").Where(Function(x) If(x.Item1.Task, "").ToUpperInvariant.Contains(k)))
        Next
        three(all("Trunk"))
        f(all("EDU").Count) : f(all("EDU").Sum(Function(x) x.Item2.Gross_Pay))
        Dim dead = calls_.Where(Function(x) goa(x.Item1) AndAlso String.IsNullOrEmpty(x.Item1.RCName)).ToList()
        f(dead.Sum(Function(x) x.Item2.Gross_Pay)) : f(dead.Count) : f(dead.Sum(Function(x) Paid(x.Item2)))
        f(calls_.Where(Function(x) voided(x.Item1)).Count) : f(calls_.Where(Function(x) cancelled(x.Item1)).Count)
        f(calls_.Where(Function(x) x.Item1.Status = Call_Status.Quote).Count) : f(calls_.Where(Function(x) x.Item1.Status = Call_Status.Completed).Count)
        three(calls_.Where(Function(x) goa(x.Item1) AndAlso Not String.IsNullOrEmpty(x.Item1.RCName)))
        For Each ls In {True, False}
            Dim l_ = ls
            Dim part = worked.Where(Function(x) Is_LS(x.Item1.Task) = l_).ToList()
            f(part.Sum(Function(x) x.Item2.Charged_Labor + x.Item2.Charged_Labor_NonTax))
            f(part.Sum(Function(x) x.Item2.Charged_Parts + x.Item2.Charged_Parts_NonTax))
            f(part.Sum(Function(x) x.Item2.Collected_Tax))
        Next
        three(all("Other"))
        f(String.Join(", ", all("Other").Select(Function(x) x.Item1.Task).Distinct()))
        f(worked.Sum(Function(x) x.Item2.Cost_of_Goods)) : f(0D) : f("")
        f(worked.Sum(Function(x) x.Item2.Charged_Labor + x.Item2.Charged_Parts + x.Item2.Charged_Surcharge))
        f(worked.Sum(Function(x) x.Item2.Charged_Labor_NonTax + x.Item2.Charged_Parts_NonTax + x.Item2.Charged_Surcharge__Non_Tax))
        For Each ls In {True, False}
            f(worked.Where(Function(x) Is_LS(x.Item1.Task) = ls).Sum(Function(x) x.Item2.Charged_Surcharge + x.Item2.Charged_Surcharge__Non_Tax))
        Next
        f(all("EDU").Sum(Function(x) Paid(x.Item2)))
        three(all("Batt"))
        Return sb.ToString
    End Function
#End Region

#Region "Payroll"
    ''' <summary>The tech's calls completed in the range (the call's Tech_Direct is the tech's ID).</summary>
    Private Function Completed_By(tech As String, d1 As String, d2 As String) As List(Of Tuple(Of Call__Detail, Call_Close__Packet))
        Dim a = Stamps.Parse(d1), b = Stamps.Parse(d2)
        Return Calls().Where(Function(x) String.Equals(x.Item1.Tech_Direct, tech, StringComparison.OrdinalIgnoreCase) AndAlso x.Item1.Status = Call_Status.Completed _
                                 AndAlso x.Item1.StatusDate.CompleteJob >= a AndAlso x.Item1.StatusDate.CompleteJob <= b) _
                      .OrderBy(Function(x) x.Item1.StatusDate.CompleteJob).ToList()
    End Function

    Private Function Invoice_Of(x As Tuple(Of Call__Detail, Call_Close__Packet)) As Long
        Return If(x.Item2.Invoice_Number <> 0, x.Item2.Invoice_Number, x.Item1.InvoiceNum)
    End Function

    ''' <summary>
    ''' 2850: a record an invoice of the tech ("Av4A" after each, "&lt;t" after each field): the
    ''' completion date, invoice, service, notes, amount paid, labor, parts, tax, the tech's pay,
    ''' an unread field, the pay adjustment and its kind, and the surcharge.
    ''' </summary>
    Private Function Commissions(r As Req) As String
        Const f As String = "<t"
        Dim sb As New StringBuilder
        For Each x In Completed_By(r.S_(3), r.S_(1), r.S_(2))
            Dim cp = x.Item2
            sb.Append(Date_TS.get_SDT(x.Item1.StatusDate.CompleteJob)).Append(f).Append(Invoice_Of(x)).Append(f).Append(x.Item1.Task).Append(f) _
              .Append(cp.Payroll_Notes).Append(f).Append(D(Paid(cp))).Append(f).Append(D(cp.Charged_Labor + cp.Charged_Labor_NonTax)).Append(f) _
              .Append(D(cp.Charged_Parts + cp.Charged_Parts_NonTax)).Append(f).Append(D(cp.Collected_Tax)).Append(f).Append(D(cp.Gross_Pay)).Append(f) _
              .Append(f).Append(D(cp.Pay_Adj_Amount)).Append(f).Append(cp.Pay_Adj_Type).Append(f) _
              .Append(D(cp.Charged_Surcharge + cp.Charged_Surcharge__Non_Tax)).Append(f).Append("Av4A")
        Next
        Return sb.ToString
    End Function

    ''' <summary>2800: a record an invoice of the tech: invoice, completion date, the tech's pay, notes, the pay adjustment and its kind, the surcharge.</summary>
    Private Function Pay_Summary(r As Req) As String
        Const f As String = "<t"
        Dim sb As New StringBuilder
        For Each x In Completed_By(r.S_(2), r.S_(0), r.S_(1))
            Dim cp = x.Item2
            sb.Append(Invoice_Of(x)).Append(f).Append(Date_TS.get_SDT(x.Item1.StatusDate.CompleteJob)).Append(f).Append(D(cp.Gross_Pay)).Append(f) _
              .Append(cp.Payroll_Notes).Append(f).Append(D(cp.Pay_Adj_Amount)).Append(f).Append(cp.Pay_Adj_Type).Append(f) _
              .Append(D(cp.Charged_Surcharge + cp.Charged_Surcharge__Non_Tax)).Append(f).Append("Av4A")
        Next
        Return sb.ToString
    End Function

    ''' <summary>2810: a record an invoice of the tech: service, call, start (on site, else dispatched), completion, status, the close's work minutes, invoice.</summary>
    Private Function Cycle_Times(r As Req) As String
        Const f As String = "<t"
        Dim sb As New StringBuilder
        For Each x In Completed_By(r.S_(2), r.S_(0), r.S_(1))
            Dim c = x.Item1
            Dim start = If(c.StatusDate.Arrived > c.StatusDate.Dispatched, c.StatusDate.Arrived, c.StatusDate.Dispatched)
            sb.Append(c.Task).Append(f).Append(c.Call_ID).Append(f).Append(Date_TS.get_SDT(start)).Append(f).Append(Date_TS.get_SDT(c.StatusDate.CompleteJob)).Append(f) _
              .Append(c.Status.ToString).Append(f).Append(x.Item2.Work_Time).Append(f).Append(Invoice_Of(x)).Append(f).Append("Av4A")
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Dispatcher totals"
    ''' <summary>
    ''' 200: for each dispatcher (the call's Dispatched_By) of the locations' calls taken (or, by
    ''' completion, completed) between the dates: name and ID, then the completed and cancelled
    ''' calls of roadside work, the completed, cancelled and quoted locksmith calls, the digital
    ''' calls (those a club sent: a vendor job ID) and the rest, first of the day, then of the calls taken
    ''' in the overnight hours (between the overnight times' hours of day); "`" after each field.
    ''' </summary>
    Private Function Dispatcher_Totals(r As Req) As String
        Dim p = r.S_(0).Split("*"c)
        Dim a = Stamps.Parse(p(0)), b = Stamps.Parse(If(p.Length > 1, p(1), ""))
        Dim n1 = Stamps.Parse(If(p.Length > 2, p(2), "")).TimeOfDay, n2 = Stamps.Parse(If(p.Length > 3, p(3), "")).TimeOfDay
        Dim byDone = r.S_(2).ToUpperInvariant = "TRUE"
        Dim locs_ As New HashSet(Of Long)(r.l)
        Dim at_ = Function(c As Call__Detail) If(byDone, c.StatusDate.CompleteJob, c.StatusDate.Dispatched)
        Dim night = Function(c As Call__Detail) As Boolean
                        Dim t = c.StatusDate.Dispatched.TimeOfDay
                        Return If(n1 <= n2, t >= n1 AndAlso t < n2, t >= n1 OrElse t < n2)
                    End Function
        Dim sb As New StringBuilder
        For Each g In Calls().Select(Function(x) x.Item1).Where(Function(c) locs_.Contains(c.Loc_ID) AndAlso Not String.IsNullOrEmpty(c.Dispatched_By) _
                                                                   AndAlso at_(c) >= a AndAlso at_(c) <= b).GroupBy(Function(c) c.Dispatched_By.ToUpperInvariant).OrderBy(Function(x) x.Key)
            Dim per = Store.T("personnel").All().Select(Function(x)
                                                            Dim pd As New Personnel.Personnel__Detail
                                                            pd.Decompile_v5(x.Data & "")
                                                            Return pd
                                                        End Function).FirstOrDefault(Function(pd) String.Equals(pd.ID, g.Key, StringComparison.OrdinalIgnoreCase))
            sb.Append(If(per Is Nothing, g.First.Dispatched_By, per.Display_Name)).Append("`").Append(g.First.Dispatched_By).Append("`")
            For Each overnight In {False, True}
                Dim cs = g.Where(Function(c) night(c) = overnight).ToList()
                Dim done = Function(c As Call__Detail) c.Status = Call_Status.Completed
                Dim gone = Function(c As Call__Detail) c.Cancelled OrElse c.Status = Call_Status.Canceled
                Dim digital = Function(c As Call__Detail) Not String.IsNullOrEmpty(c.Account__Vendor_ID)
                Dim counts = {cs.Where(Function(c) Not digital(c) AndAlso Not Is_LS(c.Task) AndAlso done(c)).Count, cs.Where(Function(c) Not digital(c) AndAlso Not Is_LS(c.Task) AndAlso gone(c)).Count,
                              cs.Where(Function(c) Not digital(c) AndAlso Is_LS(c.Task) AndAlso done(c)).Count, cs.Where(Function(c) Not digital(c) AndAlso Is_LS(c.Task) AndAlso gone(c)).Count,
                              cs.Where(Function(c) Not digital(c) AndAlso Is_LS(c.Task) AndAlso c.Status = Call_Status.Quote).Count, cs.Where(digital).Count, 0}
                counts(6) = cs.Count - counts.Take(6).Sum()
                For Each n In counts : sb.Append(n).Append("`") : Next
            Next
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Tax breakdown"
    ''' <summary>
    ''' 8110: for each tax area ("area|rate") of the locations' calls completed in the range: the
    ''' tax, then the taxed and non-taxed labor, parts and surcharge; "S93#" after each field,
    ''' "Z391" after each record.
    ''' </summary>
    Private Function Tax_Breakdown(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim sb As New StringBuilder
        For Each g In Calls().Where(Function(x) locs_.Contains(x.Item1.Loc_ID) AndAlso x.Item1.Status = Call_Status.Completed _
                                        AndAlso x.Item1.StatusDate.CompleteJob >= a AndAlso x.Item1.StatusDate.CompleteJob <= b) _
                             .GroupBy(Function(x) If(If(x.Item2.Tax_Area, x.Item1.Tax_Area), "") & If(String.IsNullOrEmpty(x.Item1.Tax_Rate), "", "|" & x.Item1.Tax_Rate)).OrderBy(Function(x) x.Key)
            Dim cps = g.Select(Function(x) x.Item2).ToList()
            For Each v In {g.Key, D(cps.Sum(Function(x) x.Collected_Tax)), D(cps.Sum(Function(x) x.Charged_Labor)), D(cps.Sum(Function(x) x.Charged_Labor_NonTax)),
                           D(cps.Sum(Function(x) x.Charged_Parts)), D(cps.Sum(Function(x) x.Charged_Parts_NonTax)), D(cps.Sum(Function(x) x.Charged_Surcharge)), D(cps.Sum(Function(x) x.Charged_Surcharge__Non_Tax))}
                sb.Append(v).Append("S93#")
            Next
            sb.Append("Z391")
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Quotes, tech breakdown, invoice detail"
    ''' <summary>
    ''' 2300: the locations' quoted calls (status Quote) taken in the range, by the reason the call
    ''' screen's quote buttons write into the call's notes ("(ETA-QUOTE)", "(NO TECH-QUOTE)",
    ''' "(PRICE-QUOTE)", "(NO SERVICE-QUOTE)", "(NO COVERAGE-QUOTE)", any other: Other), core and
    ''' locksmith apart: two counts a row, "&lt;" after each.
    ''' </summary>
    Private Function Quotes(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim quoted = Calls().Select(Function(x) x.Item1).Where(Function(c) locs_.Contains(c.Loc_ID) AndAlso c.Status = Call_Status.Quote _
                                                                   AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b).ToList()
        Dim marks = {"(ETA-QUOTE)", "(NO TECH-QUOTE)", "(PRICE-QUOTE)", "(NO SERVICE-QUOTE)", "(NO COVERAGE-QUOTE)"}
        Dim reason = Function(c As Call__Detail) Array.FindIndex(marks, Function(m) If(c.Extra_Notes, "").Contains(m))
        Dim sb As New StringBuilder
        For i = 0 To marks.Length
            Dim k = If(i = marks.Length, -1, i)
            For Each ls In {False, True}
                sb.Append(quoted.Where(Function(c) reason(c) = k AndAlso Is_LS(c.Task) = ls).Count).Append("<")
            Next
        Next
        Return sb.ToString
    End Function

    ''' <summary>The minutes between two status times of a call, when both are set and the second is later (a stamp not reached equals the one before, as Tech Compare's 1220 reads it); Tech Compare's Standard pull (Reports) takes the same rule.</summary>
    Friend Function Span(f As Date, t As Date) As Double?
        If f.Year <= 1980 OrElse t <= f Then Return Nothing
        Return (t - f).TotalMinutes
    End Function

    ''' <summary>
    ''' 1200 / 1202: "techs&lt;" then a record a tech ("&lt;FK&gt;" after each, "&lt;" after each field):
    ''' the tech, then average minutes and number of calls for accept, accept to enroute, trip,
    ''' on site and call to arrival; the arrivals' share and count under 15, 15-30, 30-45, 45-60
    ''' and over 60 minutes; the completed calls' average minutes to complete and count, with
    ''' the same five shares; the cancelled calls' likewise (call to cancel).
    ''' </summary>
    Private Function Tech_Breakdown(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim h1 = If(r.S_(3) = "", -1, CInt(Val(r.S_(3)))), h2 = If(r.S_(4) = "", 24, CInt(Val(r.S_(4))))
        If h2 <= 0 Then h2 = 24
        Dim pub = r.S_(5).ToUpperInvariant = "TRUE"
        Dim techs = Calls().Select(Function(x) x.Item1).Where(Function(c) locs_.Contains(c.Loc_ID) AndAlso Not String.IsNullOrEmpty(c.Tech_Direct) _
                                                                  AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b _
                                                                  AndAlso (h1 < 0 OrElse (c.StatusDate.Dispatched.Hour >= h1 AndAlso c.StatusDate.Dispatched.Hour < h2)) _
                                                                  AndAlso Not (pub AndAlso Not String.IsNullOrEmpty(c.RCName))) _
                           .GroupBy(Function(c) c.Tech_Direct.ToUpperInvariant).OrderBy(Function(g) g.Key).ToList()
        Dim sb As New StringBuilder
        sb.Append(techs.Count).Append("<")
        Dim avg = Sub(v As List(Of Double))
                      sb.Append(If(v.Count = 0, "", Math.Round(v.Average()).ToString(Inv))).Append("<").Append(v.Count).Append("<")
                  End Sub
        Dim buckets = Sub(v As List(Of Double))
                          For Each lim In {Tuple.Create(-1.0, 15.0), Tuple.Create(15.0, 30.0), Tuple.Create(30.0, 45.0), Tuple.Create(45.0, 60.0), Tuple.Create(60.0, Double.MaxValue)}
                              Dim n = v.Where(Function(m) m >= lim.Item1 AndAlso m < lim.Item2).Count
                              sb.Append(If(v.Count = 0, 0, Math.Round(n * 100.0 / v.Count, 1)).ToString(Inv)).Append("<").Append(n).Append("<")
                          Next
                      End Sub
        For Each g In techs
            Dim spans = Function(f As Func(Of Call__Detail, Date), t As Func(Of Call__Detail, Date), w As Func(Of Call__Detail, Boolean)) _
                            g.Where(w).Select(Function(c) Span(f(c), t(c))).Where(Function(m) m.HasValue).Select(Function(m) m.Value).ToList()
            Dim any = Function(c As Call__Detail) True
            Dim done = Function(c As Call__Detail) c.Status = Call_Status.Completed
            Dim gone = Function(c As Call__Detail) c.Cancelled OrElse c.Status = Call_Status.Canceled
            sb.Append(g.Key).Append("<")
            avg(spans(Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.JobAccepted, any))
            avg(spans(Function(c) c.StatusDate.JobAccepted, Function(c) c.StatusDate.Enroute, any))
            avg(spans(Function(c) c.StatusDate.Enroute, Function(c) c.StatusDate.Arrived, any))
            avg(spans(Function(c) c.StatusDate.Arrived, Function(c) c.StatusDate.CompleteJob, any))
            Dim ata = spans(Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.Arrived, any)
            avg(ata) : buckets(ata)
            Dim comp = spans(Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.CompleteJob, done)
            avg(comp) : buckets(comp)
            Dim canc = spans(Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.CompleteJob, gone)
            avg(canc) : buckets(canc)
            sb.Append("<FK>")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 3000: a record an invoice (closed call with an invoice number) of the locations completed
    ''' in the day: customer first and last name, account, tech, amount paid, service, completion
    ''' (GMT), callback number, email, area, vehicle year, make and model, the call's UID and zip;
    ''' "*Am#f" after each field, "z^9@f4" after each record.
    ''' </summary>
    Private Function Invoice_Detail(r As Req) As String
        Const f As String = "*Am#f"
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim sb As New StringBuilder
        For Each x In Calls().Where(Function(y) locs_.Contains(y.Item1.Loc_ID) AndAlso Invoice_Of(y) <> 0 _
                                        AndAlso y.Item1.StatusDate.CompleteJob >= a AndAlso y.Item1.StatusDate.CompleteJob <= b).OrderBy(Function(y) Invoice_Of(y))
            Dim c = x.Item1
            Dim name = If(c.Cus_Name, "").Trim
            Dim sp = name.LastIndexOf(" "c)
            For Each v In {If(sp < 0, name, name.Substring(0, sp)), If(sp < 0, "", name.Substring(sp + 1)), c.RCName, c.Tech_Direct, D(Paid(x.Item2)), c.Task,
                           Date_TS.get_SDT(c.StatusGMTDate.CompleteJob), c.Phone_CallBack, c.Email_Address, c.LocCity,
                           If(c.Car_Year = 0, "", c.Car_Year.ToString), c.Car_Make, c.Car_Model, c.Call_UID.ToString, c.Customer_ZipCode}
                sb.Append(v).Append(f)
            Next
            sb.Append("z^9@f4")
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Tech responsiveness, account compare, DORDAVIO"
    ''' <summary>
    ''' 3200 (Tech Analyst): for each tech (by UID) of the locations' calls taken in the day, the
    ''' calls, the seconds from the call to the tech's accept summed, and the calls and summed
    ''' seconds of those over 120: "*" after each field, "^3M" after each record (the form divides).
    ''' </summary>
    Private Function Responsiveness(r As Req) As String
        Dim locs_ As New HashSet(Of Long)(r.l)
        Dim a = Stamps.Parse(r.S_(0)), b = Stamps.Parse(r.S_(1))
        Dim people = Store.T("personnel").All().Select(Function(x)
                                                           Dim p As New Personnel.Personnel__Detail
                                                           p.Decompile_v5(x.Data & "")
                                                           Return p
                                                       End Function).ToList()
        Dim sb As New StringBuilder
        For Each g In Calls().Select(Function(x) x.Item1).Where(Function(c) locs_.Contains(c.Loc_ID) AndAlso Not String.IsNullOrEmpty(c.Tech_Direct) _
                                                                    AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b AndAlso c.StatusDate.JobAccepted >= c.StatusDate.Dispatched) _
                             .GroupBy(Function(c) c.Tech_Direct.ToUpperInvariant).OrderBy(Function(x) x.Key)
            Dim p = people.FirstOrDefault(Function(x) String.Equals(x.ID, g.Key, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then Continue For
            Dim secs = g.Select(Function(c) CDec(Math.Round((c.StatusDate.JobAccepted - c.StatusDate.Dispatched).TotalSeconds))).ToList()
            Dim slow = secs.Where(Function(x) x > 120).ToList()
            sb.Append(p.UID.ToString).Append("*").Append(secs.Count).Append("*").Append(D(secs.Sum())).Append("*") _
              .Append(slow.Count).Append("*").Append(D(slow.Sum())).Append("*").Append("^3M")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 2402 (Account Compare): s = {locations, from, to, "Daily" | "Weekly" | "Monthly", refresh,
    ''' leave out cash / card / check}. For each account (the call's RC name, "Public" for none) of
    ''' the locations' calls taken in the range, "name&lt;" then a record a period with calls: its
    ''' label, the battery, cancelled, CDU, completed, gas, GOA, jump start, locksmith, other
    ''' (still worked), other service, pick, quoted and tire counts, the arrivals' count and
    ''' minutes, the completions' count and minutes, and what was paid ("&lt;" after each); "D0h!"
    ''' after each account, "T#7&amp;u", the periods' labels ("Ymcr" after each), "T#7&amp;u".
    ''' </summary>
    Private Function Account_Compare(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim noCash = r.S_(5).ToUpperInvariant = "TRUE"
        Dim period = Function(d As Date) As Date
                         Select Case r.S_(3)
                             Case "Weekly" : Return d.Date.AddDays(-CInt(d.DayOfWeek))
                             Case "Monthly" : Return New Date(d.Year, d.Month, 1)
                             Case Else : Return d.Date
                         End Select
                     End Function
        Dim calls_ = Calls().Where(Function(x) locs_.Contains(x.Item1.Loc_ID) AndAlso x.Item1.StatusDate.Dispatched >= a AndAlso x.Item1.StatusDate.Dispatched <= b).ToList()
        Dim labels = calls_.Select(Function(x) period(x.Item1.StatusDate.Dispatched)).Distinct().OrderBy(Function(d) d).ToList()
        Dim sb As New StringBuilder
        For Each acc In calls_.GroupBy(Function(x) If(String.IsNullOrEmpty(x.Item1.RCName), "Public", x.Item1.RCName)).OrderBy(Function(g) g.Key)
            sb.Append(acc.Key).Append("<")
            For Each pg In acc.GroupBy(Function(x) period(x.Item1.StatusDate.Dispatched)).OrderBy(Function(g) g.Key)
                Dim cs = pg.Select(Function(x) x.Item1).ToList()
                Dim n = Function(w As Func(Of Call__Detail, Boolean)) cs.Where(w).Count.ToString(Inv)
                Dim line_ = Function(k As String) n(Function(c) Line(c.Task) = k)
                Dim gone = Function(c As Call__Detail) c.Cancelled OrElse c.Status = Call_Status.Canceled
                Dim goa = Function(c As Call__Detail) c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay
                Dim ata = cs.Select(Function(c) Span(c.StatusDate.Dispatched, c.StatusDate.Arrived)).Where(Function(m) m.HasValue).Select(Function(m) m.Value).ToList()
                Dim atc = cs.Where(Function(c) c.Status = Call_Status.Completed).Select(Function(c) Span(c.StatusDate.Dispatched, c.StatusDate.CompleteJob)).Where(Function(m) m.HasValue).Select(Function(m) m.Value).ToList()
                For Each v In {pg.Key.ToString("M/d/yyyy", Inv), line_("Batt"), n(gone), line_("CDU"), n(Function(c) c.Status = Call_Status.Completed), line_("Gas"), n(goa), line_("JS"), line_("LS"),
                               n(Function(c) Not (gone(c) OrElse goa(c) OrElse c.Status = Call_Status.Completed OrElse c.Status = Call_Status.Quote OrElse c.Status = Call_Status.Void)),
                               line_("Other"), line_("LP"), n(Function(c) c.Status = Call_Status.Quote), line_("Tire"),
                               ata.Count.ToString(Inv), Math.Round(ata.Sum()).ToString(Inv), atc.Count.ToString(Inv), Math.Round(atc.Sum()).ToString(Inv),
                               D(pg.Sum(Function(x) If(noCash, x.Item2.Collected_Account, Paid(x.Item2))))}
                    sb.Append(v).Append("<")
                Next
            Next
            sb.Append("D0h!")
        Next
        sb.Append("T#7&u")
        For Each lbl As Date In labels : sb.Append(lbl.ToString("M/d/yyyy", Inv)).Append("Ymcr") : Next
        Return sb.Append("T#7&u").ToString
    End Function

    ''' <summary>
    ''' 6502 (DORDAVIO, one account, s = {from, account name or ""}) and 6510 (s = {from, "", names
    ''' "A*,B*,", "1" account names | "2" call types}): for each location of the master account l1,
    ''' its calls taken from the date on: name, calls, amount paid, tax, completed, cancelled, GOA and
    ''' quoted; "Ma82s" after each field, Chr(253) "Z53s,*" after each record.
    ''' </summary>
    Private Function DORDAVIO(r As Req) As String
        Dim a = Stamps.Parse(r.S_(0))
        Dim names = r.S_(2).Split({"*,"}, StringSplitOptions.RemoveEmptyEntries)
        Dim keep = Function(c As Call__Detail) As Boolean
                       If r.Header = 6502 Then Return r.S_(1) = "" OrElse String.Equals(If(c.RCName, "").Trim, r.S_(1), StringComparison.OrdinalIgnoreCase)
                       Return names.Contains(If(r.S_(3) = "2", c.Call_Type, c.RCName))
                   End Function
        Dim calls_ = Calls().Where(Function(x) x.Item1.StatusDate.Dispatched >= a AndAlso keep(x.Item1)).ToList()
        Dim sb As New StringBuilder
        For Each rec In Store.T("locations").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num)
            Dim l As New Location.Location__Detail
            l.Decompile_v5(rec.Data & "")
            Dim cs = calls_.Where(Function(x) x.Item1.Loc_ID = rec.Num).ToList()
            If cs.Count = 0 Then Continue For
            For Each v In {l.Loc_Name, cs.Count.ToString(Inv), D(cs.Sum(Function(x) Paid(x.Item2))), D(cs.Sum(Function(x) x.Item2.Collected_Tax)),
                           cs.Where(Function(x) x.Item1.Status = Call_Status.Completed).Count.ToString(Inv),
                           cs.Where(Function(x) x.Item1.Cancelled OrElse x.Item1.Status = Call_Status.Canceled).Count.ToString(Inv),
                           cs.Where(Function(x) x.Item1.Status = Call_Status.GOA OrElse x.Item1.Status = Call_Status.GOA_NO_Pay).Count.ToString(Inv),
                           cs.Where(Function(x) x.Item1.Status = Call_Status.Quote).Count.ToString(Inv)}
                sb.Append(v).Append("Ma82s")
            Next
            sb.Append(Chr(253)).Append("Z53s,*")
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Sub area volume"
    ''' <summary>A call's sub area (the call screen's Area, kept as LocCity), or with by-zip its customer's zip code.</summary>
    Private Function Area_Of(c As Call__Detail, zip As Boolean) As String
        Return If(If(zip, c.Customer_ZipCode, c.LocCity), "").Trim
    End Function

    ''' <summary>
    ''' 2700 (Sub Area by task, s = {locations, from, to, statuses "n&lt;4&lt;5&lt;", "1" by sub area | "2"
    ''' by zip}): for each area of the locations' calls taken in the range with one of the
    ''' statuses, the calls required (status Call_Req) and the CDU, jump start, tire, locksmith, gas, pick and other counts and
    ''' the amount paid ("&lt;" after each field, "*" after each record). 2710 (by status, s = {locations,
    ''' from, to}): the completed, cancelled, GOA, GOA no pay, quoted and void counts and the amount
    ''' paid, "Z94v" after each record.
    ''' </summary>
    Private Function Sub_Area_Volume(r As Req) As String
        Dim locs_ = Reports.Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim codes = r.S_(3).Split("<"c).Skip(1).Where(Function(x) x <> "").Select(Function(x) CInt(Val(x))).ToList()
        Dim status = Function(c As Call__Detail) If(c.Cancelled, CInt(Call_Status.Canceled), CInt(c.Status))
        Dim zip = r.S_(4) = "2"
        Dim sb As New StringBuilder
        For Each g In Calls().Where(Function(x) locs_.Contains(x.Item1.Loc_ID) AndAlso x.Item1.StatusDate.Dispatched >= a AndAlso x.Item1.StatusDate.Dispatched <= b _
                                        AndAlso (r.Header = 2710 OrElse codes.Contains(status(x.Item1)))) _
                             .GroupBy(Function(x) Area_Of(x.Item1, zip)).OrderBy(Function(x) x.Key)
            Dim n = Function(w As Func(Of Call__Detail, Boolean)) g.Where(Function(x) w(x.Item1)).Count.ToString(Inv)
            Dim fields As IEnumerable(Of String)
            If r.Header = 2710 Then
                fields = {n(Function(c) status(c) = Call_Status.Completed), n(Function(c) status(c) = Call_Status.Canceled), n(Function(c) status(c) = Call_Status.GOA),
                          n(Function(c) status(c) = Call_Status.GOA_NO_Pay), n(Function(c) status(c) = Call_Status.Quote), n(Function(c) status(c) = Call_Status.Void)}
            Else
                fields = {n(Function(c) status(c) = Call_Status.Call_Req), n(Function(c) Line(c.Task) = "CDU"), n(Function(c) Line(c.Task) = "JS"), n(Function(c) Line(c.Task) = "Tire"),
                          n(Function(c) Line(c.Task) = "LS"), n(Function(c) Line(c.Task) = "Gas"), n(Function(c) Line(c.Task) = "LP"),
                          n(Function(c) Not {"CDU", "JS", "Tire", "LS", "Gas", "LP"}.Contains(Line(c.Task)))}
            End If
            sb.Append(g.Key).Append("<")
            For Each v In fields.Concat({D(g.Sum(Function(x) Paid(x.Item2)))})
                sb.Append(v).Append("<")
            Next
            sb.Append(If(r.Header = 2710, "Z94v", "*"))
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Logs"
    ''' <summary>10000 / 97030: each Log_Detail record sent is kept in the logs table, under its time and the sender (97030's trace with it).</summary>
    Private Function Keep_Logs(r As Req) As String
        Dim rest = r.S_(0)
        Do While rest <> ""
            Dim x As New Loggingx.Log_Detail
            x.DeCompile_NOLIMIT(rest)
            x.File = If(x.File, "") & If(r.S_(1) = "", "", " (" & r.S_(1) & ")")
            x.STrace &= r.S_(2)
            Store.T("logs").Put(Stamps.Next_Stamp(), r.L_(0), r.L_(0), x.Compile())
        Loop
        Return "True"
    End Function

    ''' <summary>9000: the kept log entries dated in the range whose section, message or trace holds the term (or the last 50), Log_Detail records, newest first.</summary>
    Private Function Pull_Logs(r As Req) As String
        Dim logs = Store.T("logs").All().Select(Function(x)
                                                      Dim l As New Loggingx.Log_Detail
                                                      l.DeCompile_NOLIMIT(x.Data & "")
                                                      Return l
                                                  End Function).OrderByDescending(Function(l) l.DT).ToList()
        If r.S_(4).ToUpperInvariant = "TRUE" Then Return String.Concat(logs.Take(50).Select(Function(l) l.Compile()))
        Dim a = Stamps.Parse(r.S_(0)).ToUniversalTime, b = Stamps.Parse(r.S_(1)).ToUniversalTime
        Dim term = r.S_(3).ToUpperInvariant
        Return String.Concat(logs.Where(Function(l) l.DT >= a AndAlso l.DT <= b AndAlso (If(l.Section, "") & vbLf & If(l.Exception_Message, "") & vbLf & If(l.STrace, "")).ToUpperInvariant.Contains(term)) _
                                 .Select(Function(l) l.Compile()))
    End Function
#End Region
End Module

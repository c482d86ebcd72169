' Stand-in server (TPopServer): the reports of the reports hub (frm_Report), worked out from the
' calls the server keeps (Call_Store's calls and closed_calls tables, Call__Detail.Compile_5
' records), in the text each report's own code parses.
Imports System.Text
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Reports
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 3100 (frm_Report__ETA): s = {from, to} (17-digit dates), l1 = master account.
        add("Reporting", 3100, AddressOf ETA_Report)
        ' 2000 (frm_Report__DailyTimeScale): s = {"24", locations "1<2<", day average, ignore Sybevia, day}, l1 = master account.
        add("Reporting", 2000, AddressOf Daily_Time_Scale)
        ' 1220 (frm_Report__TechCompare, grouped): s = {locations, from, to, first hour, last hour, public only}, l1 = master account.
        add("Reporting", 1220, AddressOf Tech_Compare)
        ' 2210 (frm_Report__CallStats, no trends): s = {locations, from, to, "Daily" | "Weekly" | "Monthly"}, l1 = master account.
        add("Reporting", 2210, AddressOf Call_Stats)
    End Sub

    ''' <summary>Every call kept, open and closed, as the client's Call__Detail.</summary>
    Friend Function All_Calls() As List(Of Call__Detail)
        Dim list As New List(Of Call__Detail)
        For Each rec In Store.T("calls").All().Concat(Store.T("closed_calls").All())
            Dim c As New Call__Detail
            c.DeCompile_5(rec.Data & "")
            list.Add(c)
        Next
        Return list
    End Function

    ''' <summary>The locations of a master account (the locations table's group).</summary>
    Private Function Locations_Of(ma_ID As Long) As HashSet(Of Long)
        Return New HashSet(Of Long)(Store.T("locations").All().Where(Function(x) x.Group = ma_ID).Select(Function(x) x.Num))
    End Function

    ''' <summary>The calls of these locations taken (StatusDate.Dispatched) between the two client dates.</summary>
    Private Function Calls_Between(locs As HashSet(Of Long), d1 As String, d2 As String) As List(Of Call__Detail)
        Dim a = Stamps.Parse(d1), b = Stamps.Parse(d2)
        Return All_Calls().Where(Function(c) locs.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b).ToList()
    End Function

    ''' <summary>
    ''' 3100: for each location of the account, each day and zone (and the day's "Grand Total"), the
    ''' arrived calls' average ETA given and time to arrive (minutes from the call to On Site), the
    ''' share on time (compliance) and late (0-100), the late calls' average minutes late and the
    ''' number of calls: the ETA_Detail records frm_Report__ETA reads (opnU between fields, ?C_,W
    ''' after each). The ETA is the first number of the call's ETA_Given ("30" of "30 to 45"); a call
    ''' counts as arrived once its On Site time is after the call's (the call screen writes every
    ''' status time as the call's own).
    ''' </summary>
    Private Function ETA_Report(r As Req) As String
        Dim arrived = Calls_Between(Locations_Of(r.L_(0)), r.S_(0), r.S_(1)).Where(Function(c) c.StatusDate.Arrived > c.StatusDate.Dispatched).ToList()
        Dim sb As New StringBuilder
        For Each g In arrived.GroupBy(Function(c) New With {Key c.Loc_ID, Key .Day = c.StatusDate.Dispatched.Date})
            Dim zones = g.GroupBy(Function(c) If(String.IsNullOrEmpty(c.Selected_Zone), "No Zone", c.Selected_Zone)).Select(Function(z) New With {.Zone = z.Key, .Calls = z.ToList()}).ToList()
            zones.Add(New With {.Zone = "Grand Total", .Calls = g.ToList()})
            For Each z In zones
                Dim eta = z.Calls.Select(Function(c) CDec(Val(If(c.ETA_Given, "")))).ToList()
                Dim ata = z.Calls.Select(Function(c) CDec(Math.Round((c.StatusDate.Arrived - c.StatusDate.Dispatched).TotalMinutes, 1))).ToList()
                Dim late = Enumerable.Range(0, ata.Count).Where(Function(i) ata(i) > eta(i)).Select(Function(i) ata(i) - eta(i)).ToList()
                Dim n = z.Calls.Count
                sb.Append(Date_TS.get_SDT(g.Key.Day)).Append("opnU").Append(z.Zone).Append("opnU") _
                  .Append(Math.Round(eta.Average(), 1)).Append("opnU").Append(Math.Round(ata.Average(), 1)).Append("opnU") _
                  .Append(Math.Round(CDec((n - late.Count) * 100 / n), 1)).Append("opnU").Append(Math.Round(CDec(late.Count * 100 / n), 1)).Append("opnU") _
                  .Append(If(late.Count = 0, 0D, Math.Round(late.Average(), 1))).Append("opnU").Append(g.Key.Loc_ID).Append("opnU").Append(n).Append("opnU").Append("?C_,W")
            Next
        Next
        Return sb.ToString
    End Function

    ''' <summary>The "1<2<" location list of the report fields.</summary>
    Friend Function Loc_List(s As String) As HashSet(Of Long)
        Return New HashSet(Of Long)(s.Split("<"c).Where(Function(x) x.Trim <> "").Select(Function(x) CLng(Val(x))))
    End Function

    ''' <summary>A task's kind, tested in the order Audio.Play_Sound tests it ("EDU" before "CDU", "JS"/"JUMP", "PICK", "GAS", "TIRE").</summary>
    Private Function Kind(task As String) As String
        Dim t = If(task, "")
        If t.Contains("EDU") Then Return "EDU"
        If t.Contains("CDU") Then Return "CDU"
        If t.Contains("JS") OrElse t.ToUpper.Contains("JUMP") Then Return "JS"
        If t.ToUpper.Contains("PICK") Then Return "Pick"
        If t.ToUpper.Contains("GAS") Then Return "Gas"
        If t.ToUpper.Contains("TIRE") Then Return "Tire"
        Return "Other"
    End Function

    ''' <summary>
    ''' 2000: the calls of the locations taken in each hour of the day asked for (or, with the day
    ''' average, the mean over the days from it to today), leaving out Sybevia's calls when asked:
    ''' "24&lt;title&lt;total&lt;" then one count an hour, as Show_Report reads it.
    ''' </summary>
    Private Function Daily_Time_Scale(r As Req) As String
        Dim locs = Loc_List(r.S_(1))
        Dim day = Stamps.Parse(r.S_(4)).Date
        Dim avg = r.S_(2).ToUpperInvariant = "TRUE"
        Dim last = If(avg AndAlso Now.Date > day, Now.Date, day)
        Dim days = CInt((last - day).TotalDays) + 1
        Dim calls = All_Calls().Where(Function(c) locs.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched.Date >= day AndAlso c.StatusDate.Dispatched.Date <= last _
                                          AndAlso Not (r.S_(3).ToUpperInvariant = "TRUE" AndAlso (If(c.RCName, "") & If(c.Business, "")).ToUpperInvariant.Contains("SYBEVIA"))).ToList()
        Dim sb As New StringBuilder
        sb.Append("24<").Append(If(avg, "Daily Time Scale - average of " & days & " days from " & day.ToShortDateString, "Daily Time Scale - " & day.ToShortDateString)).Append("<").Append(calls.Count).Append("<")
        For h = 0 To 23
            Dim hour = h
            sb.Append(Math.Round(calls.Where(Function(c) c.StatusDate.Dispatched.Hour = hour).Count / days, 2)).Append("<")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 1220: one record a tech (the call's Tech_Direct) over the locations' calls taken between the
    ''' dates (within the hours, when given; only calls of no motor club when "public only"): the
    ''' average minutes from the call to accept, accept to enroute, enroute to on site, on site to
    ''' complete, call to on site and (completed calls) call to complete; the completed, cancelled
    ''' and GOA counts; the CDU, tire, jump start, gas, pick and other counts; then the six survey
    ''' questions, which the calls do not carry (zero answers). "&lt;" after each field, "t*aa" after
    ''' each record, led by the number of techs.
    ''' </summary>
    Private Function Tech_Compare(r As Req) As String
        Dim locs = Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim h1 = If(r.S_(3) = "", -1, CInt(Val(r.S_(3)))), h2 = If(r.S_(4) = "", 24, CInt(Val(r.S_(4))))
        If h2 <= 0 Then h2 = 24
        Dim pub = r.S_(5).ToUpperInvariant = "TRUE"
        Dim calls = All_Calls().Where(Function(c) locs.Contains(c.Loc_ID) AndAlso Not String.IsNullOrEmpty(c.Tech_Direct) _
                                          AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b _
                                          AndAlso (h1 < 0 OrElse (c.StatusDate.Dispatched.Hour >= h1 AndAlso c.StatusDate.Dispatched.Hour < h2)) _
                                          AndAlso Not (pub AndAlso Not String.IsNullOrEmpty(c.RCName))).ToList()
        Dim mins = Function(list As IEnumerable(Of Call__Detail), f As Func(Of Call__Detail, Date), t As Func(Of Call__Detail, Date)) As String
                       Dim v = list.Select(Function(c) Financial_Reports.Span(f(c), t(c))).Where(Function(m) m.HasValue).Select(Function(m) m.Value).ToList()
                       Return If(v.Count = 0, "", Math.Round(v.Average()).ToString)
                   End Function
        Dim techs = calls.GroupBy(Function(c) c.Tech_Direct).OrderBy(Function(g) g.Key).ToList()
        Dim sb As New StringBuilder
        sb.Append(techs.Count).Append("<")
        For Each g In techs
            Dim done = g.Where(Function(c) c.Status = Call_Status.Completed).ToList()
            Dim cancelled = g.Where(Function(c) c.Cancelled OrElse c.Status = Call_Status.Canceled).Count
            Dim goa = g.Where(Function(c) c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay).Count
            sb.Append(g.Key).Append("<") _
              .Append(mins(g, Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.JobAccepted)).Append("<") _
              .Append(mins(g, Function(c) c.StatusDate.JobAccepted, Function(c) c.StatusDate.Enroute)).Append("<") _
              .Append(mins(g, Function(c) c.StatusDate.Enroute, Function(c) c.StatusDate.Arrived)).Append("<") _
              .Append(mins(g, Function(c) c.StatusDate.Arrived, Function(c) c.StatusDate.CompleteJob)).Append("<") _
              .Append(mins(g, Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.Arrived)).Append("<") _
              .Append(mins(done, Function(c) c.StatusDate.Dispatched, Function(c) c.StatusDate.CompleteJob)).Append("<") _
              .Append(done.Count).Append("<").Append(cancelled).Append("<").Append(goa).Append("<")
            For Each k In {"CDU", "Tire", "JS", "Gas", "Pick"}
                sb.Append(g.Where(Function(c) Kind(c.Task) = k).Count).Append("<")
            Next
            sb.Append(g.Where(Function(c) Kind(c.Task) = "Other" OrElse Kind(c.Task) = "EDU").Count).Append("<")
            For q = 1 To 6
                sb.Append("0|q0|q").Append(q).Append("|q0|qxu")
            Next
            sb.Append("t*aa")
        Next
        Return sb.ToString
    End Function

    ''' <summary>Call Stats' kind of a task: Kind's, with car door unlocking as CDU, and batteries, tows, medium duty and locksmith work (AUTO/BUS/RES.LS) apart.</summary>
    Friend Function Stats_Kind(task As String) As String
        Dim t = If(task, "").ToUpperInvariant
        If t.Contains("CAR DOOR") Then Return "CDU"
        Dim k = Kind(task)
        If k <> "Other" Then Return k
        If t.Contains("BAT") Then Return "Battery"
        If t.Contains("TOW") Then Return "Tow"
        If t.Contains("MED") Then Return "MedDuty"
        If t.Contains(".LS") OrElse t.Contains("LOCKSMITH") Then Return "LS"
        Return "Other"
    End Function

    ''' <summary>
    ''' One Call_Type__Totals block of Call Stats: per kind the calls that are not quotes (the screen
    ''' adds the quotes to the kinds' total itself), and for CDU, gas, jump start,
    ''' pick, tire and battery the cancelled/GOA and completed ones; the outcomes (cancelled,
    ''' completed, GOA, quoted, and those of locksmith calls), the calls that asked a tech's ETA,
    ''' tows and vehicle inspections; each value followed by "&lt;", in Unload_Data_Currentx's order.
    ''' </summary>
    Private Function Stats_Block(calls As List(Of Call__Detail)) As String
        Dim n = Function(f As Func(Of Call__Detail, Boolean)) calls.Where(f).Count
        Dim t = Function(f As Func(Of Call__Detail, Boolean)) calls.Where(Function(c) c.Status <> Call_Status.Quote AndAlso f(c)).Count
        Dim cancelGOA = Function(c As Call__Detail) c.Cancelled OrElse c.Status = Call_Status.Canceled OrElse c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay
        Dim done = Function(c As Call__Detail) c.Status = Call_Status.Completed
        Dim v As New List(Of Integer)
        For Each k In {"CDU", "EDU", "Gas", "JS", "LS", "MedDuty", "Other", "Pick", "Tire"}
            v.Add(t(Function(c) Stats_Kind(c.Task) = k))
            Select Case k
                Case "CDU", "Gas", "JS", "Pick", "Tire"
                    v.Add(n(Function(c) Stats_Kind(c.Task) = k AndAlso cancelGOA(c)))
                    v.Add(n(Function(c) Stats_Kind(c.Task) = k AndAlso done(c)))
                Case "LS"
                    For Each sub_ In {"AUTO.LS", "BUS.LS", "RES.LS"}
                        v.Add(t(Function(c) If(c.Task, "").ToUpperInvariant.Contains(sub_)))
                    Next
            End Select
        Next
        Dim ls = Function(c As Call__Detail) Stats_Kind(c.Task) = "LS"
        v.AddRange({n(Function(c) c.Cancelled OrElse c.Status = Call_Status.Canceled), n(done), n(Function(c) c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay),
                    n(Function(c) c.Status = Call_Status.Quote), n(Function(c) ls(c) AndAlso c.Status = Call_Status.Quote), n(Function(c) ls(c) AndAlso done(c)),
                    n(Function(c) ls(c) AndAlso (c.Cancelled OrElse c.Status = Call_Status.Canceled)), n(Function(c) ls(c) AndAlso (c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay)),
                    n(Function(c) c.ETA_Req_Count > 0), t(Function(c) Stats_Kind(c.Task) = "Tow"), t(Function(c) If(c.Task, "").ToUpperInvariant.Contains("INSPECT")),
                    t(Function(c) Stats_Kind(c.Task) = "Battery"), n(Function(c) Stats_Kind(c.Task) = "Battery" AndAlso cancelGOA(c)), n(Function(c) Stats_Kind(c.Task) = "Battery" AndAlso done(c))})
        Return String.Concat(v.Select(Function(x) x & "<"))
    End Function

    ''' <summary>
    ''' 2210 (frm_Report__CallStats): s = {locations "1&lt;2&lt;", from, to, "Daily" | "Weekly" | "Monthly"}.
    ''' The locations' calls taken in the range, by day, week (from Sunday) or month: "count&lt;" then a
    ''' record a period, its date (and one character, which the form drops) "*" the core calls'
    ''' block "*" the motor-club calls' block (those with an RC name) "*", "Zv&amp;f" after each.
    ''' </summary>
    Friend Function Call_Stats(r As Req) As String
        Dim locs = Loc_List(r.S_(0))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim period = Function(d As Date) As Date
                         Select Case r.S_(3)
                             Case "Weekly" : Return d.Date.AddDays(-CInt(d.DayOfWeek))
                             Case "Monthly" : Return New Date(d.Year, d.Month, 1)
                             Case Else : Return d.Date
                         End Select
                     End Function
        Dim groups = All_Calls().Where(Function(c) locs.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b) _
                                .GroupBy(Function(c) period(c.StatusDate.Dispatched)).OrderBy(Function(g) g.Key).ToList()
        Dim sb As New StringBuilder
        sb.Append(groups.Count).Append("<")
        For Each g In groups
            sb.Append(g.Key.ToString("yyyy-MM-dd")).Append(" *") _
              .Append(Stats_Block(g.Where(Function(c) String.IsNullOrEmpty(c.RCName)).ToList())).Append("*") _
              .Append(Stats_Block(g.Where(Function(c) Not String.IsNullOrEmpty(c.RCName)).ToList())).Append("*").Append("Zv&f")
        Next
        Return sb.ToString
    End Function
End Module

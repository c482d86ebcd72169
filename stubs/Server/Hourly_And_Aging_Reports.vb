' Stand-in server (TPopServer): more reports, from the calls the server keeps (Call_Store's calls
' and closed_calls, Call__Detail.Compile_5 records, a closed call's close packet in its
' Close_Information): the Tech Hourly sheet (frm_Report__Tech_Hourly), Call Stats with trends
' (frm_Report__CallStats, Reports.vb's 2210 over the moved ranges) and the accounts-receivable
' reports of frm_Accounting_Manager. An invoice's amount owed is its close packet's account amount
' (Collected_Account) less the payments Receivables.vb keeps on it; the bad-debt report answers empty.
Imports System.Globalization
Imports System.Text
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Hourly_And_Aging_Reports
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 7110 (one week) and 7120 (each week of a range): s = {locations "1<2<", week start, gap
        ' minutes, ignore voids, first call's start (0-3), others' start, timer resets at the week,
        ' new-day gap minutes}, l1 = master account.
        add("Reporting", 7110, AddressOf Tech_Hourly)
        add("Reporting", 7120, AddressOf Tech_Hourly)
        ' 7130 (the range's totals): s = {locations, from, to, gap, resets, first, others, new-day gap, ignore voids}.
        add("Reporting", 7130, AddressOf Tech_Hourly_Total)
        ' 2212 / 2213 / 2214 (Call Stats with trends: two years back, one year back, the range): as 2210,
        ' with a record for every period of the range, so the three years line up period by period.
        For Each h In {2212, 2213, 2214}
            add("Reporting", h, AddressOf Call_Stats_Every_Period)
        Next
        ' 6150 / 6152 (aging by account): s = {now, MA_ID}, l = locations.
        add("Reporting", 6150, Function(r) Aging(r, False))
        add("Reporting", 6152, Function(r) Aging(r, True))
        ' 6130 (delinquency by year): s = {year, MA_ID}, l = locations.
        add("Reporting", 6130, AddressOf Delinquency)
        ' RServer 6140 (bad debt of a year): answered empty.
        add("RServer", 6140, Function(r) "")
    End Sub

    ''' <summary>2210's answer with an empty record ("date ***") for each period of the range without calls.</summary>
    Private Function Call_Stats_Every_Period(r As Req) As String
        Dim res = Reports.Call_Stats(r)
        Dim recs = res.Substring(res.IndexOf("<"c) + 1).Split({"Zv&f"}, StringSplitOptions.RemoveEmptyEntries).ToDictionary(Function(x) x.Substring(0, 10))
        Dim a = Stamps.Parse(r.S_(1)), b = Stamps.Parse(r.S_(2))
        Dim d = If(r.S_(3) = "Weekly", a.Date.AddDays(-CInt(a.DayOfWeek)), If(r.S_(3) = "Monthly", New Date(a.Year, a.Month, 1), a.Date))
        Dim sb As New StringBuilder, n = 0
        Do While d <= b
            Dim k = d.ToString("yyyy-MM-dd", Inv), rec As String = Nothing
            sb.Append(If(recs.TryGetValue(k, rec), rec, k & " ***")).Append("Zv&f")
            n += 1
            d = If(r.S_(3) = "Weekly", d.AddDays(7), If(r.S_(3) = "Monthly", d.AddMonths(1), d.AddDays(1)))
        Loop
        Return n & "<" & sb.ToString
    End Function

    ''' <summary>The kept calls, open and closed, with their close packets (empty for open calls).</summary>
    Private Function Calls() As List(Of KeyValuePair(Of Call__Detail, Call_Close__Packet))
        Dim list As New List(Of KeyValuePair(Of Call__Detail, Call_Close__Packet))
        For Each rec In Store.T("calls").All().Concat(Store.T("closed_calls").All())
            Dim c As New Call__Detail
            c.DeCompile_5(rec.Data & "")
            Dim cp = Packet_Of(c)
            list.Add(New KeyValuePair(Of Call__Detail, Call_Close__Packet)(c, cp))
        Next
        Return list
    End Function

    Private Function Is_Void(c As Call__Detail) As Boolean
        Return c.Cancelled OrElse c.Status = Call_Status.Canceled
    End Function

    ''' <summary>A call's status time the sheet starts it on: 0 dispatched, 1 accepted, 2 enroute, 3 on site.</summary>
    Private Function Start_Of(c As Call__Detail, which As Integer) As Date
        Dim d As Date
        Select Case which
            Case 1 : d = c.StatusDate.JobAccepted
            Case 2 : d = c.StatusDate.Enroute
            Case 3 : d = c.StatusDate.Arrived
            Case Else : d = c.StatusDate.Dispatched
        End Select
        Return If(d.Year > 1980, d, c.StatusDate.Dispatched)
    End Function

    ''' <summary>
    ''' A tech's worked time between a and b, minutes a day (day 0 = a's date): each call from its
    ''' start (the first call of a work day on the first-call status, the others on theirs) to its
    ''' completion; the time between two calls counts as worked when shorter than the gap, and a
    ''' break longer than the new-day gap starts a new work day. With the timer reset at the week,
    ''' calls before a are not looked at; else a gap across a counts from a.
    ''' </summary>
    Private Function Worked(calls As List(Of Call__Detail), a As Date, b As Date, p As String()) As SortedDictionary(Of Integer, Tuple(Of Double, Date, Date))
        Dim gap = Val(p(0)), first = CInt(Val(p(1))), others = CInt(Val(p(2))), reset = p(3).ToUpperInvariant = "TRUE", newDay = Val(p(4))
        Dim spans As New List(Of Tuple(Of Date, Date))
        Dim prevEnd As Date = Date.MinValue
        For Each c In calls.Where(Function(x) x.StatusDate.CompleteJob.Year > 1980).OrderBy(Function(x) x.StatusDate.Dispatched)
            Dim s1 = Start_Of(c, If(prevEnd = Date.MinValue OrElse (Start_Of(c, others) - prevEnd).TotalMinutes > newDay, first, others))
            Dim e1 = c.StatusDate.CompleteJob
            If e1 <= s1 OrElse e1 < If(reset, a, a.AddDays(-1)) OrElse s1 > b Then Continue For
            If reset AndAlso s1 < a Then s1 = a
            If prevEnd <> Date.MinValue AndAlso s1 > prevEnd AndAlso (s1 - prevEnd).TotalMinutes < gap Then s1 = prevEnd
            spans.Add(Tuple.Create(s1, e1))
            If e1 > prevEnd Then prevEnd = e1
        Next
        Dim days As New SortedDictionary(Of Integer, Tuple(Of Double, Date, Date))
        Dim upTo As Date = Date.MinValue
        For Each sp In spans
            Dim s1 = If(sp.Item1 < upTo, upTo, sp.Item1), e1 = sp.Item2
            If s1 < a Then s1 = a
            If e1 > b Then e1 = b
            If e1 > upTo Then upTo = e1
            Do While s1 < e1
                Dim dayEnd = s1.Date.AddDays(1), part = If(e1 < dayEnd, e1, dayEnd)
                Dim k = CInt((s1.Date - a.Date).TotalDays), old As Tuple(Of Double, Date, Date) = Nothing
                If days.TryGetValue(k, old) Then
                    days(k) = Tuple.Create(old.Item1 + (part - s1).TotalMinutes, old.Item2, part)
                Else
                    days(k) = Tuple.Create((part - s1).TotalMinutes, s1, part)
                End If
                s1 = part
            Loop
        Next
        Return days
    End Function

    ''' <summary>The calls of these locations with a tech, by tech (void calls left out when asked).</summary>
    Private Function By_Tech(locs_ As HashSet(Of Long), ignoreVoids As Boolean) As List(Of IGrouping(Of String, KeyValuePair(Of Call__Detail, Call_Close__Packet)))
        Return Calls().Where(Function(x) locs_.Contains(x.Key.Loc_ID) AndAlso Not String.IsNullOrEmpty(x.Key.Tech_Direct) AndAlso Not (ignoreVoids AndAlso Is_Void(x.Key))) _
                      .GroupBy(Function(x) x.Key.Tech_Direct.ToUpperInvariant).OrderBy(Function(g) g.Key).ToList()
    End Function

    ''' <summary>A tech's pay and miles (close packets), cycle minutes, completed and core (no motor club) calls completed between a and b.</summary>
    Private Function Tallies(g As IEnumerable(Of KeyValuePair(Of Call__Detail, Call_Close__Packet)), a As Date, b As Date) As String()
        Dim done = g.Where(Function(x) x.Key.StatusDate.CompleteJob >= a AndAlso x.Key.StatusDate.CompleteJob < b).ToList()
        Dim completed = done.Where(Function(x) x.Key.Status = Call_Status.Completed AndAlso Not x.Key.Cancelled).ToList()
        Return {done.Sum(Function(x) x.Value.Gross_Pay).ToString(Inv), done.Sum(Function(x) CLng(x.Value.Tech_Mileage)).ToString(Inv),
                done.Sum(Function(x) CLng(x.Value.Work_Time)).ToString(Inv), completed.Count.ToString(Inv),
                completed.Where(Function(x) String.IsNullOrEmpty(x.Key.RCName)).Count.ToString(Inv)}
    End Function

    ''' <summary>
    ''' 7110 / 7120: the week from s2's date, "M/d/yyyy" then "hg95ks" and a record a tech ("juAfj4"
    ''' after each): the tech's ID, pay, miles, for each of the 7 days its worked minutes, first
    ''' start and last end, then cycle minutes, completed and core calls; "hg95ks" after each field.
    ''' </summary>
    Private Function Tech_Hourly(r As Req) As String
        Const f As String = "hg95ks"
        Dim a = Date_TS.set_SDT(r.S_(1)).Date, b = a.AddDays(7)
        Dim p = {r.S_(2), r.S_(4), r.S_(5), r.S_(6), r.S_(7)}
        Dim sb As New StringBuilder(a.ToString("M/d/yyyy", Inv) & f)
        For Each g In By_Tech(Reports.Loc_List(r.S_(0)), r.S_(3).ToUpperInvariant = "TRUE")
            Dim days = Worked(g.Select(Function(x) x.Key).ToList(), a, b, p)
            Dim t = Tallies(g, a, b)
            sb.Append(g.First.Key.Tech_Direct).Append(f).Append(t(0)).Append(f).Append(t(1)).Append(f)
            For d = 0 To 6
                Dim v As Tuple(Of Double, Date, Date) = Nothing
                If Not days.TryGetValue(d, v) Then v = Tuple.Create(0.0, New Date(1900, 1, 1), New Date(1900, 1, 1))
                sb.Append(Math.Round(v.Item1).ToString(Inv)).Append(f).Append(v.Item2.ToString("yyyy-MM-dd HH:mm:ss", Inv)).Append(f) _
                  .Append(v.Item3.ToString("yyyy-MM-dd HH:mm:ss", Inv)).Append(f)
            Next
            sb.Append(t(2)).Append(f).Append(t(3)).Append(f).Append(t(4)).Append(f).Append("juAfj4")
        Next
        Return sb.ToString
    End Function

    ''' <summary>7130: the range's totals, the start's 17-digit date then a record a tech: ID, pay, miles, worked minutes, cycle minutes.</summary>
    Private Function Tech_Hourly_Total(r As Req) As String
        Const f As String = "hg95ks"
        Dim a = Date_TS.set_SDT(r.S_(1)), b = Date_TS.set_SDT(r.S_(2))
        Dim p = {r.S_(3), r.S_(5), r.S_(6), r.S_(4), r.S_(7)}
        Dim sb As New StringBuilder(r.S_(1) & f)
        For Each g In By_Tech(Reports.Loc_List(r.S_(0)), r.S_(8).ToUpperInvariant = "TRUE")
            Dim mins = Worked(g.Select(Function(x) x.Key).ToList(), a, b, p).Values.Sum(Function(v) v.Item1)
            Dim t = Tallies(g, a, b)
            sb.Append(g.First.Key.Tech_Direct).Append(f).Append(t(0)).Append(f).Append(t(1)).Append(f) _
              .Append(Math.Round(mins).ToString(Inv)).Append(f).Append(t(2)).Append(f).Append("juAfj4")
        Next
        Return sb.ToString
    End Function

    ''' <summary>The invoices billed to an account at these locations: closed calls whose close packet has an account amount, less what was paid on them, with their date (completion, else dispatch).</summary>
    Private Function Invoices(r As Req) As List(Of Tuple(Of String, Decimal, Date))
        Return Receivables.Billed(r.l, CLng(Val(r.S_(1))), Date.MinValue, Date.MaxValue) _
            .Select(Function(x) Tuple.Create(If(String.IsNullOrEmpty(x.Item1.RCName), "(no account)", x.Item1.RCName), x.Item2.Collected_Account - Receivables.Paid(x.Item1.Call_UID), x.Item3)) _
            .Where(Function(t) t.Item2 > 0).ToList()
    End Function

    ''' <summary>
    ''' 6150 / 6152: a record an account ("Fs4$6" after each, "*A7a3" after each field): the name,
    ''' the amounts owed on invoices 0-30, 30-60, 60-90 and 90+ days old (v2: 90-120), the invoice
    ''' count, the partly paid count (always 0), the oldest invoice's date, then the four counts; v2 then
    ''' amount and count from 120 days to the start of that year and for each of the three years before.
    ''' </summary>
    Private Function Aging(r As Req, v2 As Boolean) As String
        Const f As String = "*A7a3"
        Dim now_ = Date_TS.set_SDT(r.S_(0))
        Dim y = now_.AddDays(-120).Year
        Dim sb As New StringBuilder
        For Each g In Invoices(r).GroupBy(Function(x) x.Item1).OrderBy(Function(x) x.Key)
            Dim age = Function(x As Tuple(Of String, Decimal, Date)) (now_ - x.Item3).TotalDays
            Dim bins As New List(Of Func(Of Tuple(Of String, Decimal, Date), Boolean)) From {
                Function(x) age(x) < 30, Function(x) age(x) >= 30 AndAlso age(x) < 60, Function(x) age(x) >= 60 AndAlso age(x) < 90,
                Function(x) age(x) >= 90 AndAlso (Not v2 OrElse age(x) < 120)}
            Dim amt = Function(k As Func(Of Tuple(Of String, Decimal, Date), Boolean)) g.Where(k).Sum(Function(x) x.Item2).ToString(Inv)
            Dim cnt = Function(k As Func(Of Tuple(Of String, Decimal, Date), Boolean)) g.Where(k).Count.ToString(Inv)
            sb.Append(g.Key).Append(f)
            For Each k In bins : sb.Append(amt(k)).Append(f) : Next
            sb.Append(g.Count).Append(f).Append(0).Append(f).Append(Date_TS.get_SDT(g.Min(Function(x) x.Item3))).Append(f)
            For Each k In bins : sb.Append(cnt(k)).Append(f) : Next
            If v2 Then
                Dim older As New List(Of Func(Of Tuple(Of String, Decimal, Date), Boolean)) From {Function(x) age(x) >= 120 AndAlso x.Item3.Year = y}
                For n = 1 To 3
                    Dim yy = y - n
                    older.Add(Function(x) age(x) >= 120 AndAlso x.Item3.Year = yy)
                Next
                For Each k In older : sb.Append(amt(k)).Append(f).Append(cnt(k)).Append(f) : Next
            End If
            sb.Append("Fs4$6")
        Next
        Return sb.ToString
    End Function

    ''' <summary>6130: for the year s1, a record an account: name, amount owed, partly paid count (always 0), unpaid count, payments received (always 0).</summary>
    Private Function Delinquency(r As Req) As String
        Const f As String = "*A7a3"
        Dim yr = CInt(Val(r.S_(0)))
        Dim sb As New StringBuilder
        For Each g In Invoices(r).Where(Function(x) x.Item3.Year = yr).GroupBy(Function(x) x.Item1).OrderBy(Function(x) x.Key)
            sb.Append(g.Key).Append(f).Append(g.Sum(Function(x) x.Item2).ToString(Inv)).Append(f).Append(0).Append(f) _
              .Append(g.Count).Append(f).Append(0).Append(f).Append("Fs4$6")
        Next
        Return sb.ToString
    End Function
End Module

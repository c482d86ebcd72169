' Stand-in server (TPopServer): accounts receivable of frm_Accounting_Manager. The account-billed
' jobs are the closed calls whose close packet has an account amount (Collected_Account, as
' Hourly_And_Aging_Reports's aging reads them); the screen's changes to a job (payments, notes, PO, status) are
' kept whole, as the Pull_Detail record the screen sent, in the `receivables` table by Call_UID.
Imports System.Globalization
Imports System.Text
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Acc_Rec
Imports WelroTra.PRIRELOR.Calls

Public Module Receivables
    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 6000 (a weekly range of account-billed jobs): s = {from, to, ref, account name, target table, MA_ID}, l = locations.
        add("Accounting", 6000, AddressOf Pull)
        ' 6010 (a change: payment added/removed, notes, PO ...) and 6012 (speed pay, the next job):
        ' s = {changed, current} Pull_Detail records, g1 = Call_UID; "True" once kept.
        add("Accounting", 6010, AddressOf Keep)
        add("Accounting", 6012, AddressOf Keep)
        ' 6100 (accounts by date): s = {from, to, MA_ID}, l = locations; billed, paid, paid - billed an account.
        add("Reporting", 6100, AddressOf By_Account)
        ' 6500 a statement row's payment (the importer), 6510 a job's payments as the importer made them.
        add("Accounting", 6500, AddressOf Import_Payment)
        add("Accounting", 6510, AddressOf Import_Payments)
    End Sub

    ''' <summary>The closed calls billed to an account, with their close packet and invoice date (completion, else dispatch).</summary>
    Friend Function Billed(locs As Long(), ma As Long, a As Date, b As Date) As List(Of Tuple(Of Call__Detail, Call_Close__Packet, Date))
        Dim ls As New HashSet(Of Long)(locs)
        Dim list As New List(Of Tuple(Of Call__Detail, Call_Close__Packet, Date))
        For Each rec In Store.T("closed_calls").All()
            Dim c As New Call__Detail
            c.DeCompile_5(rec.Data & "")
            Dim cp = Packet_Of(c)
            Dim d = If(c.StatusDate.CompleteJob.Year > 1980, c.StatusDate.CompleteJob, c.StatusDate.Dispatched)
            If cp.Collected_Account = 0 OrElse d < a OrElse d > b Then Continue For
            If ls.Count > 0 AndAlso Not ls.Contains(c.Loc_ID) Then Continue For
            If ma <> 0 AndAlso cp.MA_ID <> 0 AndAlso cp.MA_ID <> ma Then Continue For
            list.Add(Tuple.Create(c, cp, d))
        Next
        Return list
    End Function

    ''' <summary>A job's receivable record: the one the screen last saved, else one made from the call and its close packet.</summary>
    Private Function Detail(c As Call__Detail, cp As Call_Close__Packet, d As Date, table As Integer) As Pull_Detail
        Dim p As New Pull_Detail
        Dim kept = Store.T("receivables").Get(c.Call_UID.ToString)
        If kept IsNot Nothing Then
            p.DeCompile(String.Copy(kept.Data))
            Return p
        End If
        With p
            .Account_Mem = c.RCMem : .Account_PO = c.RCPO : .Customer_Name = c.Cus_Name : .Pay_Period = d
            .Auto_ID = c.Call_ID : .Invoice_Number = cp.Invoice_Number.ToString : .Collected_Account = cp.Collected_Account
            .Account_Ref = "" : .Status = c.Status : .Tech_Assigned = c.Tech_Direct : .Task = c.Task : .Car_Vin = c.Veh_Vin
            .Account_Payments = "" : .Account_Notes = "" : .Sub_Area = c.LocCity
            .Charged_Labor = cp.Charged_Labor : .Charged_Parts = cp.Charged_Parts : .Call_ID = c.Call_ID
            .Tech_Mileage = cp.Tech_Mileage : .Call_UID = c.Call_UID : .Loc_ID = c.Loc_ID : .Target_Table = table
            .GPS_Lat = c.GPS_Lat : .GPS_Lon = c.GPS_Lon : .Payroll_Notes = cp.Payroll_Notes
        End With
        Return p
    End Function

    ''' <summary>What has been paid on a job (its kept payments), 0 when none is kept.</summary>
    Friend Function Paid(call_UID As Guid) As Decimal
        Dim kept = Store.T("receivables").Get(call_UID.ToString)
        If kept Is Nothing Then Return 0
        Dim p As New Pull_Detail
        p.DeCompile(String.Copy(kept.Data))
        Return p.Total_Collected
    End Function

    ''' <summary>6000: the range's jobs billed to the account named s4 (and, with s3, whose PO, member number or ref holds it), Pull_Detail records.</summary>
    Private Function Pull(r As Req) As String
        Dim acct = r.S_(3).Trim, ref = r.S_(2).Trim
        Dim sb As New StringBuilder
        For Each x In Billed(r.l, CLng(Val(r.S_(5))), Date_TS.set_SDT(r.S_(0)), Date_TS.set_SDT(r.S_(1))).OrderBy(Function(t) t.Item3)
            If Not String.Equals(If(x.Item1.RCName, "").Trim, acct, StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim p = Detail(x.Item1, x.Item2, x.Item3, CInt(Val(r.S_(4))))
            If ref <> "" AndAlso Not {p.Account_PO, p.Account_Mem, p.Account_Ref}.Any(Function(v) (v & "").IndexOf(ref, StringComparison.OrdinalIgnoreCase) >= 0) Then Continue For
            sb.Append(p.Compile())
        Next
        Return sb.ToString
    End Function

    ''' <summary>6010 / 6012: keeps the changed record (s1) as the job's receivable.</summary>
    Private Function Keep(r As Req) As String
        Dim p As New Pull_Detail
        p.DeCompile(r.S_(0))
        Dim uid = If(r.G_(0) <> Guid.Empty, r.G_(0), p.Call_UID)
        Store.T("receivables").Put(uid.ToString, p.Call_ID, p.Loc_ID, r.S_(0))
        Log.Write("receivable " & p.Call_ID & " saved (" & r.Header & "), paid " & p.Total_Collected.ToString(CultureInfo.InvariantCulture))
        Return "True"
    End Function

    ''' <summary>
    ''' 6500 (frm_Accounting_Manager__Importer, a statement row): s = {service date, account, PO,
    ''' amount, check, paid date, MA_ID}, l = locations. The job billed to the account whose PO is
    ''' the row's gets the payment ("amount<check<date<"), unless that check and amount are already
    ''' on it; answers the row's result as the importer shows it.
    ''' </summary>
    Private Function Import_Payment(r As Req) As String
        Dim acct = r.S_(1).Trim, po = r.S_(2).Trim
        Dim amt = Currency.Cleand(r.S_(3)), chk = r.S_(4).Trim
        Dim x = Billed(r.l, CLng(Val(r.S_(6))), Date.MinValue, Date.MaxValue).OrderBy(Function(t) t.Item3) _
                    .FirstOrDefault(Function(t) String.Equals(If(t.Item1.RCName, "").Trim, acct, StringComparison.OrdinalIgnoreCase) AndAlso
                                                String.Equals(Detail(t.Item1, t.Item2, t.Item3, 0).Account_PO.Trim, po, StringComparison.OrdinalIgnoreCase))
        If po = "" OrElse x Is Nothing Then Return "Not Updated:  No Job Found"
        Dim p = Detail(x.Item1, x.Item2, x.Item3, Calls.DB_Shift.get_Target_Table(x.Item3))
        Dim f = (p.Account_Payments & "").Split("<"c)
        For i = 0 To f.Length - 3 Step 3
            If Currency.Cleand(f(i)) = amt AndAlso String.Equals(f(i + 1).Trim, chk, StringComparison.OrdinalIgnoreCase) Then Return "Not Updated:  Already Assigned"
        Next
        p.Account_Payments &= amt.ToString(CultureInfo.InvariantCulture) & "<" & chk & "<" & Date_TS.set_SDT(r.S_(5)).ToShortDateString & "<"
        p.Update_Total_Collected()
        Store.T("receivables").Put(p.Call_UID.ToString, p.Call_ID, p.Loc_ID, p.Compile())
        Log.Write("receivable " & p.Call_ID & " paid " & amt.ToString(CultureInfo.InvariantCulture) & " by import (" & chk & ")")
        If p.Total_Collected = p.Collected_Account Then Return "Updated: Paid Full"
        ' The amounts as the importer shows its own (dollars), whatever this server's culture.
        Dim usd = CultureInfo.GetCultureInfo("en-US")
        Return If(p.Total_Collected > p.Collected_Account, "Updated: Over Paid ", "Updated: Under Paid ") & p.Total_Collected.ToString("c", usd) & " / " & p.Collected_Account.ToString("c", usd)
    End Function

    ''' <summary>6510: the importer's payments of a job found by the report server: s1 = its payments, g1 = Call_UID; "True" once kept.</summary>
    Private Function Import_Payments(r As Req) As String
        Dim x = Billed({}, 0, Date.MinValue, Date.MaxValue).FirstOrDefault(Function(t) t.Item1.Call_UID = r.G_(0))
        If x Is Nothing Then Return "False"
        Dim p = Detail(x.Item1, x.Item2, x.Item3, Calls.DB_Shift.get_Target_Table(x.Item3))
        p.Account_Payments = r.S_(0)
        Store.T("receivables").Put(p.Call_UID.ToString, p.Call_ID, p.Loc_ID, p.Compile())
        Return "True"
    End Function

    ''' <summary>6100: a record an account ("Z53s,*" after each, "Ma82s" after each field): name, billed, paid, paid - billed.</summary>
    Private Function By_Account(r As Req) As String
        Dim inv = CultureInfo.InvariantCulture
        Dim sb As New StringBuilder
        For Each g In Billed(r.l, CLng(Val(r.S_(2))), Date_TS.set_SDT(r.S_(0)), Date_TS.set_SDT(r.S_(1))) _
                      .GroupBy(Function(x) If(String.IsNullOrEmpty(x.Item1.RCName), "(no account)", x.Item1.RCName)).OrderBy(Function(x) x.Key)
            Dim billedAmt = g.Sum(Function(x) x.Item2.Collected_Account), paidAmt = g.Sum(Function(x) Paid(x.Item1.Call_UID))
            sb.Append(g.Key).Append("Ma82s").Append(billedAmt.ToString(inv)).Append("Ma82s").Append(paidAmt.ToString(inv)).Append("Ma82s") _
              .Append((paidAmt - billedAmt).ToString(inv)).Append("Ma82s").Append("Z53s,*")
        Next
        Return sb.ToString
    End Function
End Module

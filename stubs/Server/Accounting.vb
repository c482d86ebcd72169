' Stand-in server (TPopServer): the payroll screens (frm_Digital_Accounting, frm_Accounting_v7) and
' mass billing (frm_Mass_Billing_3). A closed call (Call_Store's closed_calls, with its close
' packet) is a payroll job: read as Accounting.ACall__Detail, its pay period the packet's (else its
' completion), and once the screen changes it, kept as that record in the `acalls` table; the close
' packet follows the change (process flag, tech, location, amounts), so the tallies of Board.vb and
' the call's full record (155) show it, and it is announced as 6000 (the payroll screens re-tally).
' The techs' deposits and expenses are kept in `deposits` (Deposit__Detail), the billing accounts
' in `billing_accounts` (Billing_Account__Detail, group = the billing centre), the billing profiles
' in `billing_profiles` (Profile__Detail, group = the billing centre) and the billing notes in
' `billing_notes` (Billing_Notes__Detail). A job put in by hand (8202) is kept as a closed call
' (fetched by 5010); a tech's drop sheet (Active_Jobs 7002) lists his closed jobs with their
' payments; its changes (7024) are kept as the payroll screens' changes are.
Imports System.Globalization
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen
Imports ACall = WelroTra.PRIRELOR.Accounting.ACall__Detail
Imports Deposit = WelroTra.PRIRELOR.Accounting.Deposit__Detail
Imports CC = WelroTra.PRIRELOR.Accounting.CC

Public Module Accountings
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 5021 (a tech's jobs: s = {from, to, Per_ID, table}, l1 = MA_ID) and 5024 (a location's:
        ' s3 = Loc_ID): the jobs whose pay period falls in the range, ACall__Detail.Compile_v2 records.
        add("Accounting", 5021, Function(r) Jobs(r, False))
        add("Accounting", 5024, Function(r) Jobs(r, True))
        ' A job changed (s1 = its Compile_v2, g1 = Call_UID): 5102/5103 (frm_Accounting_v7), 5104 /
        ' 5105 (a field, its process flag), 5106 (its tech), 5110 (its master account and location).
        For Each h In {5102, 5103, 5104, 5105, 5106, 5110}
            add("Accounting", h, AddressOf Save_Job)
        Next
        ' 8202 (a job put in by hand, frm_Accounting_payment_7 / frm_Digital_Accounting__Edit_Item):
        ' s1 = its call's Compile_5 then its close packet; kept as a closed call with a number of its own.
        add("Accounting", 8202, AddressOf New_Job)
        ' 5010 (frm_Digital_Accounting's fetch of the job its Input New Call added): s1 = its pay period's
        ' table, l1 = MA_ID, g1 = Call_UID; the job as an ACall__Detail.Compile_v2 record, "X" when there is none.
        add("Accounting", 5010, AddressOf One_Job)
        ' Active_Jobs 7002 (frm_Report__Tech_Totals, the tech's drop sheet): s = {Per_ID, from, to},
        ' LID = the location: the tech's jobs completed in the range, Pull_Detail records.
        add("Active_Jobs", 7002, AddressOf Drop_Sheet)
        ' Active_Jobs 7024 (its right-click changes): s = {field 1-8, the new value, what changed}, g1 = the job.
        add("Active_Jobs", 7024, AddressOf Drop_Sheet_Change)
        ' Deposits and expenses: 7000 a tech's (s = {Per_ID, from, to}) and 7090 those of the techs
        ' in s1 ("12,15,"), by pay period; 7010 / 7017 a new one (s1, l1 = MA_ID; answers its
        ' number), 7020 a delete, 7030 its comments, 7040 its amount, 7060 its date (s2 = "1" the
        ' date deposited, else the pay period); l1 = its number.
        add("Accounting", 7000, Function(r) Deposits({r.S_(0)}, r.S_(1), r.S_(2)))
        add("Accounting", 7090, Function(r) Deposits(r.S_(0).Split({","c}, StringSplitOptions.RemoveEmptyEntries), r.S_(1), r.S_(2)))
        add("Accounting", 7010, AddressOf New_Deposit)
        add("Accounting", 7017, AddressOf New_Deposit)
        add("Accounting", 7020, Function(r) If(Store.T("deposits").Remove(r.L_(0).ToString), "True", "False"))
        add("Accounting", 7030, Function(r) Change_Deposit(r, Sub(d) d.Comments = r.S_(0)))
        add("Accounting", 7040, Function(r) Change_Deposit(r, Sub(d) d.Amount_Cash = Currency.Cleand(r.S_(0))))
        add("Accounting", 7060, Function(r) Change_Deposit(r, Sub(d)
                                                                  If r.S_(1) = "1" Then d.DateTime_Entered = Date_TS.set_SDT(r.S_(0)) Else d.Pay_Period = Date_TS.set_SDT(r.S_(0))
                                                              End Sub))
        ' 7100 (frm_Accounting_ToDo_v7): the location's (LID) jobs in the range s = {from, to}, counted per tech by process flag.
        add("Accounting", 7100, AddressOf To_Do)
        ' 11510 / 11500: the card payments of the jobs in a range (the Square and card lookups).
        add("Accounting", 11510, AddressOf Card_Payments)
        add("Accounting", 11500, AddressOf Card_Payments)
        ' Reporting 7000 (Tech Detail): s = {"12<15<", "from*to*deposits*", confirmed only}, l1 = MA_ID.
        add("Reporting", 7000, AddressOf Tech_Detail)
        ' RServer 7000: the same from frm_Accounting_v7's TB with Shift held ("OLD"), without l1.
        add("RServer", 7000, AddressOf Tech_Detail)
        ' Mass billing: 9000 the billing accounts of centre l1, 9080 a new one (s1, l1 = the centre),
        ' 9040 a change (s1), 9050 a delete (s1 = its ID); Advanced 9500 the notes, 9510 a new note
        ' (s1; answers its number); Location_Settings 15000 the add-on (PADD) hosts.
        add("Accounting", 9000, Function(r) Paging.Concat(Store.T("billing_accounts").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num)))
        add("Accounting", 9080, AddressOf New_Billing_Account)
        add("Accounting", 9040, AddressOf Save_Billing_Account)
        add("Accounting", 9050, Function(r) If(Store.T("billing_accounts").Remove(r.S_(0)), "True", "False"))
        ' Billing profiles: 9010 those of centre l1, 9030 a new one, 9070 a change, 9060 a delete (l1 = its number).
        add("Accounting", 9010, Function(r) Paging.Concat(Store.T("billing_profiles").All().Where(Function(x) x.Group = r.L_(0)).OrderBy(Function(x) x.Num)))
        add("Accounting", 9030, Function(r) Save_Profile(r, True))
        add("Accounting", 9070, Function(r) Save_Profile(r, False))
        add("Accounting", 9060, Function(r) If(Store.T("billing_profiles").Remove(r.L_(0).ToString), "True", "False"))
        ' Advanced 8020: the billing report of a master account, its calls by location and billing type.
        add("Advanced", 8020, AddressOf Billing_Report)
        add("Advanced", 9500, Function(r) Paging.Concat(Store.T("billing_notes").All().OrderBy(Function(x) x.Num)))
        add("Advanced", 9510, AddressOf New_Billing_Note)
        add("Location_Settings", 15000, Function(r) Paging.Concat(Store.T("padd_hosts").All().OrderBy(Function(x) x.Num)))
    End Sub

#Region "Payroll jobs"
    ''' <summary>A closed call as the payroll job the screens read: the kept job once changed, else one made from the call and its close packet.</summary>
    Private Function Job_Of(rec As Record) As ACall
        Dim j As New ACall
        Dim kept = Store.T("acalls").Get(rec.Key)
        If kept IsNot Nothing Then
            j.DeCompile_v2(String.Copy(kept.Data), True)
            Return j
        End If
        Dim c As New Call__Detail
        c.DeCompile_5(String.Copy(rec.Data))
        Dim cp = Packet_Of(c)
        Dim loc = Store.T("locations").Get(c.Loc_ID.ToString)
        With j
            .Call_UID = Guid.Parse(rec.Key) : .Call_Tracking_ID = c.Call_ID : .Index = c.Call_ID
            .CustomerName = c.Cus_Name : .InvoiceNum = If(cp.Invoice_Number <> 0, cp.Invoice_Number, c.InvoiceNum)
            .Date_Dispatched = c.StatusDate.Dispatched : .GMT_Completed = c.StatusGMTDate.CompleteJob
            .Date_PayPeriod = If(cp.Custome_PayPeroid.Year > 1980, cp.Custome_PayPeroid, c.StatusDate.CompleteJob)
            .Task = c.Task : .Task_ID = c.Task_ID : .Quoted = c.Price_Quoted : .TC = c.TC
            .Account = c.RCName : .Acc_Mem = c.RCMem : .Acc_PO = c.RCPO
            .Payment_Cash = cp.Collected_Cash : .Payment_CC = cp.Collected_CC : .Payment_Check = cp.Collected_Check : .Payment_Account = cp.Collected_Account
            .OOA = cp.Collected_OOA : .HolHaz = cp.Collected_Holiday_Haz : .Tax = cp.Collected_Tax : .Tax_Area = cp.Tax_Area
            .Labor = cp.Charged_Labor : .Parts = cp.Charged_Parts : .Labor__Non_Tax = cp.Charged_Labor_NonTax : .Parts__Non_Tax = cp.Charged_Parts_NonTax
            .Charged_Surcharge = cp.Charged_Surcharge : .Charged_Surcharge__Non_Tax = cp.Charged_Surcharge__Non_Tax : .Cost_of_Goods = cp.Cost_of_Goods
            .Status = If(c.Cancelled, CInt(Call_Status.Canceled), CInt(c.Status)) : .TechID = c.Tech_Direct
            .Notes = cp.Payroll_Notes : .ExtraInfo = cp.Close_Notes : .CancelReason = cp.Close_Reason
            .Process_Flag = CByte(Math.Max(0, Math.Min(3, cp.Process_Status))) : .Pay = cp.Gross_Pay
            .Tech_Mileage = cp.Tech_Mileage : .Pay_Adj_Type = cp.Pay_Adj_Type : .Pay_Adj_Amount = cp.Pay_Adj_Amount : .Auth_Adj = cp.Auth_Adj
            .Location = c.Loc : .Loc_ID = c.Loc_ID : .Sub_Area = c.LocCity : .Attached_Forms = c.Attached_Forms
            .MA_ID = If(cp.MA_ID <> 0, cp.MA_ID, If(loc Is Nothing, 0, loc.Group))
            .Target_Table = DB_Shift.get_Target_Table(.Date_PayPeriod)
        End With
        Return j
    End Function

    ''' <summary>5021 / 5024: the jobs of the tech (or location) of the master account l1 with a pay period in the range, oldest first; "X" when there are none.</summary>
    Private Function Jobs(r As Req, by_Location As Boolean) As String
        Dim a = Date_TS.set_SDT(r.S_(0)), b = Date_TS.set_SDT(r.S_(1))
        Dim who = r.S_(2), ma = r.L_(0)
        Dim hits = Store.T("closed_calls").All().Select(AddressOf Job_Of) _
                        .Where(Function(j) j.Date_PayPeriod >= a AndAlso j.Date_PayPeriod <= b AndAlso (ma = 0 OrElse j.MA_ID = ma) AndAlso
                                           If(by_Location, j.Loc_ID.ToString = who, String.Equals(j.TechID, who, StringComparison.OrdinalIgnoreCase)))
        If Not hits.Any() Then Return "X"
        Return String.Concat(hits.OrderBy(Function(j) j.Date_PayPeriod).Select(Function(j) j.Compile_v2()))
    End Function

    ''' <summary>
    ''' A changed job is kept as sent; its closed call follows it (the close packet's process flag,
    ''' status, invoice, amounts and pay period; the call's tech and location). Announced as 6000
    ''' (Data_Target = the new and the old pay period, each ended by "*") at each location it touches.
    ''' </summary>
    Private Function Save_Job(r As Req) As String
        Dim j As New ACall
        j.DeCompile_v2(r.S_(0), True)
        If j.Call_UID = Guid.Empty Then j.Call_UID = r.G_(0)
        Dim old As ACall
        SyncLock Lock
            Dim rec = Store.T("closed_calls").Get(j.Call_UID.ToString)
            If rec Is Nothing Then Return "False"
            old = Job_Of(rec)
            Store.T("acalls").Put(rec.Key, rec.Num, j.MA_ID, j.Compile_v2())
            Dim c As New Call__Detail
            c.DeCompile_5(String.Copy(rec.Data))
            Dim cp = Packet_Of(c)
            cp.Process_Status = j.Process_Flag : cp.Close_Status = j.Status : cp.MA_ID = j.MA_ID
            cp.Invoice_Number = j.InvoiceNum : cp.Custome_PayPeroid = j.Date_PayPeriod
            cp.Collected_Cash = j.Payment_Cash : cp.Collected_CC = j.Payment_CC : cp.Collected_Check = j.Payment_Check : cp.Collected_Account = j.Payment_Account
            cp.Collected_Tax = j.Tax : cp.Collected_OOA = j.OOA : cp.Collected_Holiday_Haz = j.HolHaz : cp.Tax_Area = j.Tax_Area
            cp.Charged_Labor = j.Labor : cp.Charged_Parts = j.Parts : cp.Charged_Labor_NonTax = j.Labor__Non_Tax : cp.Charged_Parts_NonTax = j.Parts__Non_Tax
            cp.Charged_Surcharge = j.Charged_Surcharge : cp.Charged_Surcharge__Non_Tax = j.Charged_Surcharge__Non_Tax : cp.Cost_of_Goods = j.Cost_of_Goods
            cp.Gross_Pay = j.Pay : cp.Payroll_Notes = j.Notes : cp.Pay_Adj_Type = j.Pay_Adj_Type : cp.Pay_Adj_Amount = j.Pay_Adj_Amount : cp.Auth_Adj = j.Auth_Adj
            c.Close_Information = cp.Compile()
            c.InvoiceNum = j.InvoiceNum : c.Tech_Direct = j.TechID : c.Loc_ID = j.Loc_ID : c.Loc = j.Location
            c.Cancelled = j.Status = Call_Status.Canceled
            If Not c.Cancelled Then c.Status = CType(j.Status, Call_Status)
            Store.T("closed_calls").Put(rec.Key, rec.Num, c.Loc_ID, c.Compile_5())
        End SyncLock
        Dim dates = Date_TS.get_SDT(j.Date_PayPeriod) & "*" & Date_TS.get_SDT(old.Date_PayPeriod) & "*"
        SyncLog.Add(6000, 0, j.Call_UID, j.Loc_ID, dates)
        If old.Loc_ID <> j.Loc_ID Then SyncLog.Add(6000, 0, j.Call_UID, old.Loc_ID, dates)
        Return "True"
    End Function

    ''' <summary>8202: the call and its packet become a closed call (announced 6000 as a changed job is); "True".</summary>
    Private Function New_Job(r As Req) As String
        Dim s = r.S_(0)
        Dim c As New Call__Detail
        c.DeCompile_5(s)
        Dim cp As New Call_Close__Packet
        cp.DeCompile(s)
        c.Close_Information = cp.Compile()
        If c.Loc_ID = 0 Then c.Loc_ID = r.LID
        SyncLock Lock
            c.Call_ID = Call_Store.Next_Call_ID()
            Store.T("closed_calls").Put(c.Call_UID.ToString, c.Call_ID, c.Loc_ID, c.Compile_5())
        End SyncLock
        Dim pp = Date_TS.get_SDT(cp.Custome_PayPeroid) & "*"
        SyncLog.Add(6000, 0, c.Call_UID, c.Loc_ID, pp & pp)
        Return "True"
    End Function

    ''' <summary>5010: the job g1 (a closed call) as the payroll screens read it; "X" when there is none.</summary>
    Private Function One_Job(r As Req) As String
        Dim rec = Store.T("closed_calls").Get(r.G_(0).ToString)
        Return If(rec Is Nothing, "X", Job_Of(rec).Compile_v2())
    End Function

    ''' <summary>
    ''' 7002: the jobs of tech s1 completed from s2 to s3 at location LID, each as frm_Report__Tech_Totals.Pull_Detail
    ''' reads it ("JA3*3A" after each field, "$%A22f" ends it): UID, task, completed, customer, invoice, cash, check,
    ''' card, account amount, account name, call number.
    ''' </summary>
    Private Function Drop_Sheet(r As Req) As String
        Dim a = Date_TS.set_SDT(r.S_(1)), b = Date_TS.set_SDT(r.S_(2))
        Dim n = Function(v As Decimal) v.ToString(CultureInfo.InvariantCulture)
        Dim sb As New Text.StringBuilder
        For Each j In Store.T("closed_calls").All().Select(AddressOf Job_Of) _
                          .Where(Function(x) String.Equals(x.TechID, r.S_(0), StringComparison.OrdinalIgnoreCase) AndAlso (r.LID = 0 OrElse x.Loc_ID = r.LID) AndAlso
                                             x.GMT_Completed.ToLocalTime >= a AndAlso x.GMT_Completed.ToLocalTime <= b).OrderBy(Function(x) x.GMT_Completed)
            sb.Append(String.Join("JA3*3A", {j.Call_UID.ToString, j.Task, Date_TS.get_SDT(j.GMT_Completed.ToLocalTime), j.CustomerName, j.InvoiceNum.ToString,
                                              n(j.Payment_Cash), n(j.Payment_Check), n(j.Payment_CC), n(j.Payment_Account), j.Account, j.Index.ToString})).Append("JA3*3A$%A22f")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 7024: the job's customer (1), invoice (2), cash (3), check (4), card (5), account amount (6),
    ''' task (7) or account (8) changed, and the job kept as a changed job is (5102); "True".
    ''' </summary>
    Private Function Drop_Sheet_Change(r As Req) As String
        Dim rec = Store.T("closed_calls").Get(r.G_(0).ToString)
        If rec Is Nothing Then Return "False"
        Dim j = Job_Of(rec)
        Dim v = r.S_(1), d = Currency.Cleand(v)
        Select Case r.S_(0)
            Case "1" : j.CustomerName = v
            Case "2" : j.InvoiceNum = CLng(d)
            Case "3" : j.Payment_Cash = d
            Case "4" : j.Payment_Check = d
            Case "5" : j.Payment_CC = d
            Case "6" : j.Payment_Account = d
            Case "7" : j.Task = v
            Case "8" : j.Account = v
            Case Else : Return "False"
        End Select
        Return Save_Job(New Req With {.Section = r.Section, .Header = 5102, .s = {j.Compile_v2()}, .g = {j.Call_UID}, .Session = r.Session})
    End Function

    ''' <summary>
    ''' 7100: a record a tech ("oz`a" after each field, "iqfsl" ends it): the tech, then its jobs of
    ''' location LID with a pay period in the range that are unconfirmed, pending, confirmed,
    ''' unreported and to reconcile (no process flag stands for that: 0).
    ''' </summary>
    Private Function To_Do(r As Req) As String
        Dim a = Date_TS.set_SDT(r.S_(0)), b = Date_TS.set_SDT(r.S_(1))
        Dim sb As New Text.StringBuilder
        For Each g In Store.T("closed_calls").All().Select(AddressOf Job_Of) _
                          .Where(Function(j) j.Loc_ID = r.LID AndAlso j.Date_PayPeriod >= a AndAlso j.Date_PayPeriod <= b AndAlso Not String.IsNullOrEmpty(j.TechID)) _
                          .GroupBy(Function(j) j.TechID, StringComparer.OrdinalIgnoreCase).OrderBy(Function(x) x.Key)
            sb.Append(g.Key).Append("oz`a")
            For Each f In {0, 1, 2, 3, 4}
                sb.Append(g.Count(Function(j) j.Process_Flag = f)).Append("oz`a")
            Next
            sb.Append("iqfsl")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' 11510 (frm_Square_Lookup; s = {Per_ID or "", from, to}, l = {MA_ID, Loc_ID or 0}) and 11500
    ''' (ucCC_Lookup; s alike, l1 = MA_ID): the card payments kept here, those the jobs were closed
    ''' with (Payment_CC), CC__Detail records by completion: its call number, the invoice number as
    ''' EI_Loc_ID.
    ''' </summary>
    Private Function Card_Payments(r As Req) As String
        Dim a = Date_TS.set_SDT(r.S_(1)), b = Date_TS.set_SDT(r.S_(2))
        Dim sb As New Text.StringBuilder
        For Each j In Store.T("closed_calls").All().Select(AddressOf Job_Of) _
                          .Where(Function(x) x.Payment_CC > 0 AndAlso (r.L_(0) = 0 OrElse x.MA_ID = r.L_(0)) AndAlso (r.L_(1) = 0 OrElse x.Loc_ID = r.L_(1)) AndAlso
                                             (r.S_(0) = "" OrElse String.Equals(x.TechID, r.S_(0), StringComparison.OrdinalIgnoreCase))) _
                          .Select(Function(x) New CC.CC__Detail With {.AutoNum = x.Index, .GMT_Stamp = x.GMT_Completed, .MA_ID = x.MA_ID, .Loc_ID = x.Loc_ID,
                                                                      .EI_Loc_ID = x.InvoiceNum, .Amount = x.Payment_CC, .Call_UID = x.Call_UID, .Tech_ID = x.TechID}) _
                          .Where(Function(c) c.GMT_Stamp.ToLocalTime >= a AndAlso c.GMT_Stamp.ToLocalTime <= b).OrderBy(Function(c) c.GMT_Stamp)
            sb.Append(j.Compile())
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Reporting 7000 (frm_Reports_Chart.Display_Tech_Detail2): "<techs><", then per tech its ID,
    ''' account, cancelled, cash, check, completed, GOA, pay, labor, credit, other, parts, tax,
    ''' surcharge and deposited, each ended by "<"; over the jobs of the locations in s1 with a pay
    ''' period in s2's range (only the confirmed ones when s3 = "True").
    ''' </summary>
    Private Function Tech_Detail(r As Req) As String
        Dim locs = Paging.Id_List(r.S_(0).Replace("<", "*"))
        Dim p = r.S_(1).Split("*"c)
        Dim a = Date_TS.set_SDT(p(0)), b = Date_TS.set_SDT(If(p.Length > 1, p(1), ""))
        Dim with_Deposits = p.Length > 2 AndAlso p(2) = "True"
        Dim confirmed = r.S_(2) = "True"
        Dim jobs = Store.T("closed_calls").All().Select(AddressOf Job_Of) _
                        .Where(Function(j) locs.Contains(j.Loc_ID) AndAlso j.Date_PayPeriod >= a AndAlso j.Date_PayPeriod <= b AndAlso
                                           Not String.IsNullOrEmpty(j.TechID) AndAlso (Not confirmed OrElse j.Process_Flag = Accounting.Process_Flags.Confirmed)).ToList()
        Dim n = Function(v As Decimal) v.ToString(CultureInfo.InvariantCulture) & "<"
        Dim sb As New Text.StringBuilder
        Dim techs = jobs.GroupBy(Function(j) j.TechID, StringComparer.OrdinalIgnoreCase).OrderBy(Function(g) g.Key).ToList()
        sb.Append(techs.Count & "<")
        For Each g In techs
            Dim count = Function(s As Call_Status) g.Count(Function(j) j.Status = s)
            Dim deposited As Decimal = 0
            If with_Deposits Then deposited = Deposit_List({g.Key}, a, b).Where(Function(d) d.Action_Type = Deposit.Action_Types.Deposit OrElse d.Action_Type = Deposit.Action_Types.Deposit_Unconfirmed).Sum(Function(d) d.Amount_Cash)
            sb.Append(g.Key & "<").Append(n(g.Sum(Function(j) j.Payment_Account))).Append(count(Call_Status.Canceled) & "<") _
              .Append(n(g.Sum(Function(j) j.Payment_Cash))).Append(n(g.Sum(Function(j) j.Payment_Check))) _
              .Append(count(Call_Status.Completed) & "<").Append(count(Call_Status.GOA) & "<") _
              .Append(n(g.Sum(Function(j) j.Pay))).Append(n(g.Sum(Function(j) j.Labor_Total))).Append(n(g.Sum(Function(j) j.Payment_CC))) _
              .Append(g.Count(Function(j) j.Status <> Call_Status.Canceled AndAlso j.Status <> Call_Status.Completed AndAlso j.Status <> Call_Status.GOA) & "<") _
              .Append(n(g.Sum(Function(j) j.Parts_Total))).Append(n(g.Sum(Function(j) j.Tax))).Append(n(g.Sum(Function(j) j.Surcharge_Total))).Append(n(deposited))
        Next
        Return sb.ToString
    End Function
#End Region

#Region "Deposits"
    Private Function Deposit_List(techs As IEnumerable(Of String), a As Date, b As Date) As List(Of Deposit)
        Dim h As New HashSet(Of String)(techs, StringComparer.OrdinalIgnoreCase)
        Dim l As New List(Of Deposit)
        For Each x In Store.T("deposits").All().OrderBy(Function(y) y.Num)
            Dim d As New Deposit
            d.DeCompile(String.Copy(x.Data))
            If h.Contains(d.Tech_ID & "") AndAlso d.Pay_Period >= a AndAlso d.Pay_Period <= b Then l.Add(d)
        Next
        Return l
    End Function

    ''' <summary>7000 / 7090: the deposits and expenses of these techs with a pay period in the range.</summary>
    Private Function Deposits(techs As IEnumerable(Of String), from As String, until As String) As String
        Return String.Concat(Deposit_List(techs, Date_TS.set_SDT(from), Date_TS.set_SDT(until)).Select(Function(d) d.Compile()))
    End Function

    Private Function New_Deposit(r As Req) As String
        Dim d As New Deposit
        d.DeCompile(r.S_(0))
        Dim t = Store.T("deposits")
        SyncLock Lock
            d.Auto_Num = t.Next_Num(1)
            d.GMT_Stamp = Date.UtcNow
            t.Put(d.Auto_Num.ToString, d.Auto_Num, r.L_(0), d.Compile())
        End SyncLock
        Return d.Auto_Num.ToString
    End Function

    Private Function Change_Deposit(r As Req, change As Action(Of Deposit)) As String
        Dim t = Store.T("deposits")
        SyncLock Lock
            Dim x = t.Get(r.L_(0).ToString)
            If x Is Nothing Then Return "False"
            Dim d As New Deposit
            d.DeCompile(String.Copy(x.Data))
            change(d)
            t.Put(x.Key, x.Num, x.Group, d.Compile())
        End SyncLock
        Return "True"
    End Function
#End Region

#Region "Mass billing"
    ''' <summary>9080: a new billing account (keyed by its ID) of centre l1; "True" (the screen adds what it sent).</summary>
    Private Function New_Billing_Account(r As Req) As String
        Dim b As New Billing.Billing_Account__Detail
        b.DeCompile(r.S_(0))
        If String.IsNullOrEmpty(b.ID) Then Return "False"
        Dim t = Store.T("billing_accounts")
        SyncLock Lock
            If t.Get(b.ID) IsNot Nothing Then Return "False"
            t.Put(b.ID, t.Next_Num(1), r.L_(0), b.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>9040: a kept billing account changed (its preference, contact, self-dispatch, notes).</summary>
    Private Function Save_Billing_Account(r As Req) As String
        Dim b As New Billing.Billing_Account__Detail
        b.DeCompile(r.S_(0))
        Dim t = Store.T("billing_accounts")
        SyncLock Lock
            Dim old = t.Get(If(b.ID, ""))
            If old Is Nothing Then Return "False"
            t.Put(old.Key, old.Num, old.Group, b.Compile())
        End SyncLock
        Return "True"
    End Function

    ''' <summary>
    ''' Advanced 8020 (frm_Mass_Billing_3's report, one master account l1, s = {from, to}): the
    ''' calls of its locations taken in the range, counted by billing type (Call__Detail.Billed): a
    ''' record a location, its ID "Z(4" then "type<count<" pairs "Z(4", "L[zb`" ending it.
    ''' </summary>
    Private Function Billing_Report(r As Req) As String
        Dim a = Date_TS.set_SDT(r.S_(0)), b = Date_TS.set_SDT(r.S_(1))
        Dim locs As New HashSet(Of Long)(Store.T("locations").All().Where(Function(x) x.Group = r.L_(0)).Select(Function(x) x.Num))
        Dim calls As New List(Of Call__Detail)
        For Each rec In Store.T("calls").All().Concat(Store.T("closed_calls").All())
            Dim c As New Call__Detail
            c.DeCompile_5(rec.Data & "")
            If locs.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched >= a AndAlso c.StatusDate.Dispatched <= b Then calls.Add(c)
        Next
        Dim sb As New Text.StringBuilder
        For Each g In calls.GroupBy(Function(c) c.Loc_ID).OrderBy(Function(x) x.Key)
            sb.Append(g.Key).Append("Z(4")
            For Each k In g.GroupBy(Function(c) CInt(c.Billed)).OrderBy(Function(x) x.Key)
                sb.Append(k.Key).Append("<").Append(k.Count()).Append("<")
            Next
            sb.Append("Z(4").Append("L[zb`")
        Next
        Return sb.ToString
    End Function

    ''' <summary>9030 a new billing profile of centre l1 (s = {title, call types, rate}; answers its number), 9070 a change (l1 = its number; "True").</summary>
    Private Function Save_Profile(r As Req, is_New As Boolean) As String
        Dim t = Store.T("billing_profiles")
        SyncLock Lock
            Dim old = If(is_New, Nothing, t.Get(r.L_(0).ToString))
            If Not is_New AndAlso old Is Nothing Then Return "False"
            Dim p As New Billing.Profile__Detail With {.AutoNum = If(is_New, t.Next_Num(1), old.Num), .Title = r.S_(0), .Call_Types = r.S_(1), .Rate = Currency.Cleand(r.S_(2))}
            t.Put(p.AutoNum.ToString, p.AutoNum, If(is_New, r.L_(0), old.Group), p.Compile())
            Return If(is_New, p.AutoNum.ToString, "True")
        End SyncLock
    End Function

    Private Function New_Billing_Note(r As Req) As String
        Dim n As New Billing.Billing_Notes__Detail
        n.Decompile(r.S_(0))
        Dim t = Store.T("billing_notes")
        SyncLock Lock
            n.AutoNum = t.Next_Num(1)
            t.Put(n.AutoNum.ToString, n.AutoNum, 0, n.Compile())
        End SyncLock
        Return n.AutoNum.ToString
    End Function
#End Region
End Module

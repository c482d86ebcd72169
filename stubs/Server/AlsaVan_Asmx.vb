' Stand-in server (TPopServer): the maker's "alsaVan" report web service (SOAP, document/literal),
' which TPop reaches through its alsaVan_p proxy (My.WebServices.WelroTra_alsaVan_p_Service1, at
' TPop's TPop_alsaVan_p_Service1 address, alsaVan_p/Service1.asmx). Only the web methods a job of
' the program calls are here, each worked out from the calls and personnel the server keeps, in the
' text the calling form parses.
Imports System.ServiceModel
Imports System.Text
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module AlsaVan_Asmx
    ''' <summary>The IDs of the locations named in "count&lt;name&lt;name&lt;" (frm_Report__Today.Get_Locs, frm_Report__SEM.Get_Locs).</summary>
    Friend Function Loc_IDs_Named(sLocs As String) As HashSet(Of Long)
        Dim names = New HashSet(Of String)(If(sLocs, "").Split("<"c).Skip(1).Where(Function(x) x.Trim <> ""), StringComparer.OrdinalIgnoreCase)
        Dim ids As New HashSet(Of Long)
        For Each rec In Store.T("locations").All()
            Dim l As New Location.Location__Detail
            l.Decompile_v5(rec.Data & "")
            If names.Contains(If(l.Loc_Name, "").Trim) Then ids.Add(rec.Num)
        Next
        Return ids
    End Function

    ''' <summary>
    ''' Report__Today (frm_Report__Today, "Call Totals"): for the day of o and the same weekday a week
    ''' before, the locations' calls taken that day: car door unlocks, quotes, public calls (no motor
    ''' club), motor-club (account) calls, tire/air/gas/jump calls and the average minutes from the
    ''' call to On Site of those that arrived; six fields a day, each ended by "hg95ks".
    ''' </summary>
    Public Function Report__Today(o As Date, sLocs As String) As String
        Dim locs = Loc_IDs_Named(sLocs)
        Dim calls = Reports.All_Calls().Where(Function(c) locs.Contains(c.Loc_ID)).ToList()
        Dim sb As New StringBuilder
        For Each d In {o.Date, o.Date.AddDays(-7)}
            Dim taken = calls.Where(Function(c) c.StatusDate.Dispatched.Date = d).ToList()
            Dim jobs = taken.Where(Function(c) c.Status <> Call_Status.Quote).ToList()
            Dim ata = jobs.Where(Function(c) c.StatusDate.Arrived > c.StatusDate.Dispatched).Select(Function(c) (c.StatusDate.Arrived - c.StatusDate.Dispatched).TotalMinutes).ToList()
            For Each v In {jobs.Where(Function(c) Reports.Stats_Kind(c.Task) = "CDU").Count,
                           taken.Count - jobs.Count,
                           jobs.Where(Function(c) String.IsNullOrEmpty(c.RCName)).Count,
                           jobs.Where(Function(c) Not String.IsNullOrEmpty(c.RCName)).Count,
                           jobs.Where(Function(c) {"Tire", "Gas", "JS"}.Contains(Reports.Stats_Kind(c.Task)) OrElse If(c.Task, "").ToUpperInvariant.Contains("AIR")).Count}
                sb.Append(v).Append("hg95ks")
            Next
            sb.Append(If(ata.Count = 0, 0, Math.Round(ata.Average(), 2)).ToString(Globalization.CultureInfo.InvariantCulture)).Append("hg95ks")
        Next
        Return sb.ToString
    End Function

    ''' <summary>The kept people by their sign-in name (Personnel_OLD_LIST's Login_Name).</summary>
    Private Function People_By_Login() As Dictionary(Of String, Personnel.Personnel__Detail)
        Dim d As New Dictionary(Of String, Personnel.Personnel__Detail)(StringComparer.OrdinalIgnoreCase)
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If Not String.IsNullOrEmpty(p.Login_Name) Then d(p.Login_Name) = p
        Next
        Return d
    End Function

    ''' <summary>"login&lt;count&lt;" for each login of "a&lt;b&lt;" whose person has any of the items counted.</summary>
    Private Function Per_Login(per_List As String, count As Func(Of Personnel.Personnel__Detail, Integer)) As String
        Dim people = People_By_Login()
        Dim sb As New StringBuilder
        For Each who In If(per_List, "").Split("<"c).Where(Function(x) x.Trim <> "")
            If Not people.ContainsKey(who) Then Continue For
            Dim n = count(people(who))
            If n > 0 Then sb.Append(who).Append("<").Append(n).Append("<")
        Next
        Return sb.ToString
    End Function

    ''' <summary>disp__Error_Report_Totals (frm_Report__Call_Errors): each dispatcher's calls taken (Dispatched_By) between the dates.</summary>
    Public Function Error_Report_Totals(dateS As Date, dateE As Date, per_List As String) As String
        Dim calls = Reports.All_Calls().Where(Function(c) c.StatusDate.Dispatched >= dateS AndAlso c.StatusDate.Dispatched <= dateE).ToList()
        Return Per_Login(per_List, Function(p) calls.Where(Function(c) String.Equals(c.Dispatched_By, p.ID, StringComparison.OrdinalIgnoreCase)).Count)
    End Function

    ''' <summary>disp__Error_Report_Count_Totals: each dispatcher's mistakes kept by per__Call_Mistakes_Add for calls taken between the dates.</summary>
    Public Function Error_Report_Count_Totals(dateS As Date, dateE As Date, per_List As String) As String
        Dim kept = Store.T("call_mistakes").All().Select(Function(x) JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(x.Data)) _
                                           .Where(Function(m)
                                                      Dim d = Stamps.Parse(m("Date"))
                                                      Return d >= dateS AndAlso d <= dateE
                                                  End Function).ToList()
        Return Per_Login(per_List, Function(p) kept.Where(Function(m) String.Equals(m("Taker"), p.Display_Name, StringComparison.OrdinalIgnoreCase) OrElse
                                                                       String.Equals(m("Taker"), p.ID, StringComparison.OrdinalIgnoreCase)).Count)
    End Function

    ''' <summary>
    ''' per__Call_Mistakes_Add (the call screen's "Dispatcher Error"): sBox = "callback&lt;call taker&lt;" (the
    ''' taker as the screen shows Dispatched_By), ss the call, dDate when it was taken, notes the
    ''' description; kept in call_mistakes. Answers "" (the screen shows any text as a warning).
    ''' </summary>
    Public Function Call_Mistakes_Add(sBox As String, ss As String, dDate As Date, notes As String) As String
        Dim f = If(sBox, "").Split("<"c)
        Dim t = Store.T("call_mistakes")
        SyncLock t
            Dim num = t.Next_Num(1)
            t.Put(num.ToString, num, 0, JsonConvert.SerializeObject(New Dictionary(Of String, String) From {
                  {"CallBack", f(0)}, {"Taker", If(f.Length > 1, f(1), "")}, {"Date", dDate.ToString(Stamps.Format)}, {"Notes", If(notes, "")}, {"Call", If(ss, "")}}))
        End SyncLock
        Log.Write("dispatcher error kept for " & If(f.Length > 1, f(1), "") & ": " & notes)
        Return ""
    End Function

    ''' <summary>The DID codes frm_Report__SEM names, by the referral a call was given (its Referral).</summary>
    Private ReadOnly DID_Codes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"411", "411"}, {"CitySearch", "1975"}, {"locksmithdotcom", "1976"}, {"MSN", "1971"}, {"Superpages.com", "1974"}, {"Yahoo.com", "1972"}, {"YellowPages.com", "1973"}}

    ''' <summary>
    ''' Report__SEM_Calls_Load (frm_Report__SEM, "DID Totals"): the named locations' calls taken
    ''' between the dates whose referral is one of the report's DIDs, one record a DID in its own
    ''' "Ǵ" chunk: the code, then completes, GOA, cancels, quotes, other status, roadside (CDU, tire,
    ''' gas, jump), all calls, the completed calls' quoted prices, locksmith and lockpick calls, each
    ''' ended by "&lt;".
    ''' </summary>
    Public Function SEM_Calls_Load(sDate As Date, eDate As Date, sLocs As String) As String
        Dim locs = Loc_IDs_Named(sLocs)
        Dim calls = Reports.All_Calls().Where(Function(c) locs.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched >= sDate AndAlso c.StatusDate.Dispatched <= eDate _
                                                  AndAlso DID_Codes.ContainsKey(If(c.Referral, "").Trim)).ToList()
        Dim sb As New StringBuilder
        For Each g In calls.GroupBy(Function(c) DID_Codes(c.Referral.Trim)).OrderBy(Function(x) x.Key)
            Dim done = g.Where(Function(c) c.Status = Call_Status.Completed).ToList()
            Dim goa = g.Where(Function(c) c.Status = Call_Status.GOA OrElse c.Status = Call_Status.GOA_NO_Pay).Count
            Dim cancels = g.Where(Function(c) c.Cancelled OrElse c.Status = Call_Status.Canceled).Count
            Dim quotes = g.Where(Function(c) c.Status = Call_Status.Quote).Count
            For Each v In {g.Key, done.Count.ToString, goa.ToString, cancels.ToString, quotes.ToString, (g.Count - done.Count - goa - cancels - quotes).ToString,
                           g.Where(Function(c) {"CDU", "Tire", "Gas", "JS"}.Contains(Reports.Stats_Kind(c.Task))).Count.ToString, g.Count.ToString,
                           done.Sum(Function(c) c.Price_Quoted).ToString(Globalization.CultureInfo.InvariantCulture),
                           g.Where(Function(c) Reports.Stats_Kind(c.Task) = "LS").Count.ToString, g.Where(Function(c) Reports.Stats_Kind(c.Task) = "Pick").Count.ToString}
                sb.Append(v).Append("<")
            Next
            sb.Append("Ǵ")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Report__Parts_Per_Tech_Load (frm_Report__Parts_Control, "Locksmith Parts"): the tech's ID and
    ''' "~", then a row a job of the tech's calls completed between the dates (the call's Tech_Direct),
    ''' eleven fields each ended by "~" as frm_Report__Parts_Child.Get_It reads them: the call's ID,
    ''' the completion date, the invoice, cash, check, card, account, labor charged, tax, parts
    ''' charged, and the parts' breakdown (empty: a close packet keeps only the parts' amounts).
    ''' </summary>
    Public Function Parts_Per_Tech_Load(tech_ID As String, sDate As Date, eDate As Date) As String
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Dim sb As New StringBuilder(tech_ID & "~")
        For Each c In Reports.All_Calls().Where(Function(x) String.Equals(x.Tech_Direct, tech_ID, StringComparison.OrdinalIgnoreCase) AndAlso x.Status = Call_Status.Completed _
                                                    AndAlso x.StatusDate.CompleteJob >= sDate AndAlso x.StatusDate.CompleteJob <= eDate).OrderBy(Function(x) x.StatusDate.CompleteJob)
            Dim cp = Packet_Of(c)
            For Each v In {c.Call_ID.ToString, c.StatusDate.CompleteJob.ToShortDateString, If(cp.Invoice_Number <> 0, cp.Invoice_Number, c.InvoiceNum).ToString,
                           cp.Collected_Cash.ToString(inv), cp.Collected_Check.ToString(inv), cp.Collected_CC.ToString(inv), cp.Collected_Account.ToString(inv),
                           (cp.Charged_Labor + cp.Charged_Labor_NonTax).ToString(inv), cp.Collected_Tax.ToString(inv), (cp.Charged_Parts + cp.Charged_Parts_NonTax).ToString(inv), ""}
                sb.Append(v).Append("~")
            Next
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Report__Pulsar_Billing (frm_Report__Accounts_Billing): the closed calls of the named locations
    ''' billed to the account (its name the call's RCName, as Receivables.Billed finds them) in the
    ''' range, not yet marked done (iWhich 1) or marked done by Report__Pulsar_Billing_Done (2). One
    ''' "oo45Pf" record for the account: its name, then a row a job, each field ended by "hg95ks": the
    ''' call's ID, the customer, the invoice, the PO, the amount billed to the account, the payments
    ''' kept against it and, for 2, the date it was marked done.
    ''' </summary>
    Public Function Pulsar_Billing(sDate As Date, eDate As Date, sLocs As String, sAccount As String, iWhich As Integer) As String
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Dim rows As New StringBuilder
        For Each x In Receivables.Billed(Loc_IDs_Named(sLocs).ToArray, 0, sDate, eDate).Where(Function(t) String.Equals(If(t.Item1.RCName, "").Trim, If(sAccount, "").Trim, StringComparison.OrdinalIgnoreCase)).OrderBy(Function(t) t.Item3)
            Dim done = Store.T("billing_done").Get(x.Item1.Call_ID.ToString)
            If (done IsNot Nothing) <> (iWhich = 2) Then Continue For
            For Each v In {x.Item1.Call_ID.ToString, x.Item1.Cus_Name, If(x.Item2.Invoice_Number <> 0, x.Item2.Invoice_Number, x.Item1.InvoiceNum).ToString, x.Item1.RCPO,
                           x.Item2.Collected_Account.ToString(inv), Receivables.Paid(x.Item1.Call_UID).ToString(inv)}
                rows.Append(v).Append("hg95ks")
            Next
            If iWhich = 2 Then rows.Append(Stamps.Parse(done.Data).ToShortDateString).Append("hg95ks")
        Next
        If rows.Length = 0 Then Return ""
        Return sAccount & "hg95ks" & rows.ToString & "oo45Pf"
    End Function

    ''' <summary>Report__Pulsar_Billing_Done ("Mark as Done"): sBox = "count&lt;ID&lt;ID&lt;", the calls' IDs, each kept in billing_done with the time; False when it names none.</summary>
    Public Function Pulsar_Billing_Done(sBox As String) As Boolean
        Dim ids = If(sBox, "").Split("<"c).Skip(1).Where(Function(x) x.Trim <> "").ToList()
        For Each id In ids
            Store.T("billing_done").Put(id.Trim, CLng(Val(id)), 0, Now.ToString(Stamps.Format))
        Next
        Log.Write("billing marked done: " & String.Join(", ", ids))
        Return ids.Count > 0
    End Function
End Module

''' <summary>The alsaVan_p proxy's web methods that the program's jobs call (namespace and actions as its SoapDocumentMethod attributes name them).</summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pserv/")>
Public Interface IAlsaVan
    <OperationContract(Action:="http://wser.telsania.com/pserv/Report__Today")>
    Function Report__Today(sCode As String, o As Date, sLocs As String) As String
    <OperationContract(Action:="http://wser.telsania.com/pserv/disp__Error_Report_Totals")>
    Function disp__Error_Report_Totals(ByRef Er As String, dateS As Date, dateE As Date, sCode As String, Per_List As String) As String
    <OperationContract(Action:="http://wser.telsania.com/pserv/disp__Error_Report_Count_Totals")>
    Function disp__Error_Report_Count_Totals(ByRef Er As String, dateS As Date, dateE As Date, sCode As String, Per_List As String) As String
    <OperationContract(Action:="http://wser.telsania.com/pserv/Report__SEM_Calls_Load")>
    Function Report__SEM_Calls_Load(sCode As String, sDate As Date, eDate As Date, sLocs As String) As String
    <OperationContract(Action:="http://wser.telsania.com/pserv/Report__Pulsar_Billing")>
    Function Report__Pulsar_Billing(sCode As String, sDate As Date, eDate As Date, sLocs As String, sAccount As String, iWhich As Integer) As String
    <OperationContract(Action:="http://wser.telsania.com/pserv/Report__Pulsar_Billing_Done")>
    Function Report__Pulsar_Billing_Done(sCode As String, sBox As String) As Boolean
End Interface

''' <summary>The alsaVan_p web methods under the proxy's other namespace (the same address).</summary>
<ServiceContract(Namespace:="http://services.example/pserv/")>
Public Interface IAlsaVan_Services
    <OperationContract(Action:="http://services.example/pserv/per__Call_Mistakes_Add")>
    Function per__Call_Mistakes_Add(sBox As String, sCode As String, ss As String, dDate As Date, Notes As String) As String
    <OperationContract(Action:="http://services.example/pserv/Report__Parts_Per_Tech_Load")>
    Function Report__Parts_Per_Tech_Load(ByRef Er As String, Tech_ID As String, sCode As String, sDate As Date, eDate As Date) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class AlsaVan_Service
    Implements IAlsaVan, IAlsaVan_Services

    Public Function Report__Today(sCode As String, o As Date, sLocs As String) As String Implements IAlsaVan.Report__Today
        Return AlsaVan_Asmx.Report__Today(o, sLocs)
    End Function
    Public Function disp__Error_Report_Totals(ByRef Er As String, dateS As Date, dateE As Date, sCode As String, Per_List As String) As String Implements IAlsaVan.disp__Error_Report_Totals
        Er = ""
        Return AlsaVan_Asmx.Error_Report_Totals(dateS, dateE, Per_List)
    End Function
    Public Function disp__Error_Report_Count_Totals(ByRef Er As String, dateS As Date, dateE As Date, sCode As String, Per_List As String) As String Implements IAlsaVan.disp__Error_Report_Count_Totals
        Er = ""
        Return AlsaVan_Asmx.Error_Report_Count_Totals(dateS, dateE, Per_List)
    End Function
    Public Function Report__SEM_Calls_Load(sCode As String, sDate As Date, eDate As Date, sLocs As String) As String Implements IAlsaVan.Report__SEM_Calls_Load
        Return AlsaVan_Asmx.SEM_Calls_Load(sDate, eDate, sLocs)
    End Function
    Public Function per__Call_Mistakes_Add(sBox As String, sCode As String, ss As String, dDate As Date, Notes As String) As String Implements IAlsaVan_Services.per__Call_Mistakes_Add
        Return AlsaVan_Asmx.Call_Mistakes_Add(sBox, ss, dDate, Notes)
    End Function
    Public Function Report__Parts_Per_Tech_Load(ByRef Er As String, Tech_ID As String, sCode As String, sDate As Date, eDate As Date) As String Implements IAlsaVan_Services.Report__Parts_Per_Tech_Load
        Er = ""
        Return AlsaVan_Asmx.Parts_Per_Tech_Load(Tech_ID, sDate, eDate)
    End Function
    Public Function Report__Pulsar_Billing(sCode As String, sDate As Date, eDate As Date, sLocs As String, sAccount As String, iWhich As Integer) As String Implements IAlsaVan.Report__Pulsar_Billing
        Return AlsaVan_Asmx.Pulsar_Billing(sDate, eDate, sLocs, sAccount, iWhich)
    End Function
    Public Function Report__Pulsar_Billing_Done(sCode As String, sBox As String) As Boolean Implements IAlsaVan.Report__Pulsar_Billing_Done
        Return AlsaVan_Asmx.Pulsar_Billing_Done(sBox)
    End Function
End Class

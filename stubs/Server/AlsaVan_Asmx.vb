' Stand-in server (TPopServer): the maker's "alsaVan" report web service (SOAP, document/literal),
' which TPop reaches through its alsaVan_p proxy (My.WebServices.WelroTra_alsaVan_p_Service1, at
' TPop's TPop_alsaVan_p_Service1 address, alsaVan_p/Service1.asmx). Only the web methods a job of
' the program calls are here, each worked out from the calls and personnel the server keeps, in the
' text the calling form parses.
Imports System.ServiceModel
Imports System.Text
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
        For Each one_Day In {o.Date, o.Date.AddDays(-7)}
            Dim d = one_Day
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
End Module

''' <summary>The alsaVan_p proxy's web methods that the program's jobs call (namespace and actions as its SoapDocumentMethod attributes name them).</summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pserv/")>
Public Interface IAlsaVan
    <OperationContract(Action:="http://wser.telsania.com/pserv/Report__Today")>
    Function Report__Today(sCode As String, o As Date, sLocs As String) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class AlsaVan_Service
    Implements IAlsaVan

    Public Function Report__Today(sCode As String, o As Date, sLocs As String) As String Implements IAlsaVan.Report__Today
        Return AlsaVan_Asmx.Report__Today(o, sLocs)
    End Function
End Class

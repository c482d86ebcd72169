' Stand-in server (TPopServer): the maker's "reports" web service (SOAP, document/literal), which
' TPop reaches through its Reports_p proxy (My.WebServices.WelroTra_Reports_p_reports, at TPop's
' TPop_Reports_p_reports address, Reports_p/reports.asmx). Only the web methods a job of the
' program calls are here, worked out from the calls and personnel the server keeps, in the text the
' calling form parses.
Imports System.ServiceModel
Imports System.Text
Imports WelroTra.PRIRELOR

Public Module Reports_Asmx
    ''' <summary>
    ''' report__Dispatch_Ranking (frm_Ranking): one record a dispatcher (the person whose ID the calls
    ''' of this month carry as Dispatched_By), best score first: name "hg95ks" dispatch centre "hg95ks",
    ''' then, each ended by "&lt;", the calls given an ETA (the customer informed), the EDU calls, the
    ''' calls taken in under 60, 90 and 120 seconds and over (Dispatched_By_Length) and the score
    ''' (4, 3, 2 and 1 points for a call in each of those bands); "juAfj4" after each record.
    ''' </summary>
    Public Function Dispatch_Ranking() As String
        Dim first = New Date(Now.Year, Now.Month, 1)
        Dim people As New Dictionary(Of String, Personnel.Personnel__Detail)(StringComparer.OrdinalIgnoreCase)
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If Not String.IsNullOrEmpty(p.ID) Then people(p.ID) = p
        Next
        Dim rows = Reports.All_Calls().Where(Function(c) c.StatusDate.Dispatched >= first AndAlso people.ContainsKey(If(c.Dispatched_By, ""))) _
                                      .GroupBy(Function(c) people(c.Dispatched_By).ID) _
                                      .Select(Function(g)
                                                  Dim band = Function(lo As Long, hi As Long) g.Where(Function(c) c.Dispatched_By_Length >= lo AndAlso c.Dispatched_By_Length < hi).Count
                                                  Dim b = {band(0, 60), band(60, 90), band(90, 120), band(120, Long.MaxValue)}
                                                  Return New With {.P = people(g.Key), .Inform = g.Where(Function(c) Not String.IsNullOrEmpty(c.ETA_Given)).Count,
                                                                   .EDUs = g.Where(Function(c) If(c.Task, "").Contains("EDU")).Count, .B = b,
                                                                   .Score = b(0) * 4 + b(1) * 3 + b(2) * 2 + b(3)}
                                              End Function).OrderByDescending(Function(x) x.Score).ToList()
        Dim sb As New StringBuilder
        For Each x In rows
            sb.Append(x.P.Display_Name).Append("hg95ks").Append(x.P.Dispatch_Center).Append("hg95ks") _
              .Append(x.Inform).Append("<").Append(x.EDUs).Append("<")
            For Each v In x.B
                sb.Append(v).Append("<")
            Next
            sb.Append(x.Score).Append("<").Append("juAfj4")
        Next
        Return sb.ToString
    End Function
End Module

''' <summary>The Reports_p proxy's web methods that the program's jobs call (namespace and action as its SoapDocumentMethod attribute names them).</summary>
<ServiceContract(Namespace:="http://wser.example/pulsar/actions/")>
Public Interface IReports
    <OperationContract(Action:="http://wser.example/pulsar/actions/report__Dispatch_Ranking")>
    Function report__Dispatch_Ranking(sCode As String) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Partial Public Class Reports_Service
    Implements IReports

    Public Function report__Dispatch_Ranking(sCode As String) As String Implements IReports.report__Dispatch_Ranking
        Return Reports_Asmx.Dispatch_Ranking()
    End Function
End Class

' Stand-in server (TPopServer): the motor clubs' outbound services, which can't be had: Torsarix's
' (com.digital.torsarix.outbound.Iobound, at torsarix/outbound), Tow Magic / Beacon's
' (com.towmagic.outbound.IService1, at towmagic/outbound) and the outbound channel the SELVATIA
' packets go through (com.outbound2.IService1, at outbound2). What the program sends a club
' (accept, reject, call request, ETA change, GOA, cancel, status) is kept against the offer the
' server keeps for that club (Digital.vb's digital_offers table: Club_Answer and Club_Events), and
' answered as the club would: an accept is refused when the offer is gone or already answered, and
' a later event is taken only for a job the club saw accepted. What a club answers afterwards (an
' accept confirmed, a GOA approved or declined) goes out in the sync log, as the clubs' feeds do.
Imports System.ServiceModel
Imports Newtonsoft.Json

Public Module Club_Outbound
    Private ReadOnly Lock As New Object

    ''' <summary>The kept offer one of whose ids (job id, dispatch id, PO, response id or UID) the text holds; Nothing when none does.</summary>
    Private Function Find(texts As IEnumerable(Of String)) As Record
        Dim all = texts.Where(Function(x) Not String.IsNullOrEmpty(x)).ToList()
        Return Store.T("digital_offers").Find(Function(x)
                                                  Dim o = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(x.Data)
                                                  Dim ids = {o("JobID"), o("Dispatch_ID"), o("PO"), o("Response_ID"), x.Key}.Where(Function(i) Not String.IsNullOrEmpty(i))
                                                  Return ids.Any(Function(i) all.Any(Function(t) t.Contains(i)))
                                              End Function)
    End Function

    ''' <summary>
    ''' Keeps what a club received about the offer the texts name and answers as the club: "accept"
    ''' and "reject" only while the offer is unanswered (the answer becomes the offer's Club_Answer),
    ''' any other event only once it was accepted. Each event is added to the offer's Club_Events.
    ''' </summary>
    Public Function Receive(club As String, action As String, detail As String, ParamArray texts() As String) As Boolean
        Return Receive(club, action, detail, Nothing, texts)
    End Function

    ''' <summary>Receive, the offer found (Nothing when none) given back in x.</summary>
    Public Function Receive(club As String, action As String, detail As String, ByRef x As Record, ParamArray texts() As String) As Boolean
        Dim ok As Boolean
        Dim o As Dictionary(Of String, String)
        SyncLock Lock
            x = Find(texts)
            If x Is Nothing Then
                Log.Write(club & " " & action & " refused: no such job (" & String.Join(", ", texts) & ")")
                Return False
            End If
            o = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(x.Data)
            Dim answer = If(o.ContainsKey("Club_Answer"), o("Club_Answer"), "")
            Select Case action
                Case "accept", "reject"
                    ok = answer = ""
                    If ok Then o("Club_Answer") = If(action = "accept", "accepted", "rejected")
                Case "call request"
                    ok = answer = ""
                Case Else
                    ok = answer = "accepted"
            End Select
            o("Club_Events") = If(o.ContainsKey("Club_Events"), o("Club_Events"), "") & Now.ToString(Stamps.Format) & " " & action & " " & detail &
                               If(ok, "", " (refused)") & vbLf
            Store.T("digital_offers").Put(x.Key, x.Num, x.Group, JsonConvert.SerializeObject(o))
            Log.Write(club & " " & action & " of offer " & x.Key & ": " & If(ok, "taken", "refused (" & If(answer = "", "not accepted", answer) & ")") & " " & detail)
        End SyncLock
        ' The club's answer to an accept or reject, as the call screen hears it (5010 "job*PO*callback*", 5012).
        If ok AndAlso action = "accept" Then SyncLog.Add(5010, 0, Guid.Parse(x.Key), x.Group, o("JobID") & "*" & o("PO") & "**")
        If ok AndAlso action = "reject" Then SyncLog.Add(5012, 0, Guid.Parse(x.Key), x.Group, o("JobID"))
        Return ok
    End Function

    ''' <summary>The "eventType" of a Torsarix event body (its JSON members without braces).</summary>
    Private Function Event_Type(packet As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(If(packet, ""), """eventType""\s*:\s*""([^""]*)""")
        Return If(m.Success, m.Groups(1).Value, "event")
    End Function

    ''' <summary>A JSON member of a Torsarix event body ("" when it has none).</summary>
    Friend Function Member(packet As String, name As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(If(packet, ""), """" & name & """\s*:\s*""([^""]*)""")
        Return If(m.Success, m.Groups(1).Value, "")
    End Function

    ''' <summary>
    ''' A Torsarix event (ETA change, GOA, cancel): kept against the job its authorizationNumber (PO)
    ''' names; a fault when the club does not take it. A GOA request is answered as the club does,
    ''' through the sync log (5006 "dispatchId*status*PO*", the dispatch id being the responseId up to
    ''' its first "*": 0 approved for an accepted job, 2 not eligible), which the GOA window waits for.
    ''' </summary>
    Public Sub Torsarix_Event(packet As String)
        Dim kind = Event_Type(packet), po = Member(packet, "authorizationNumber")
        Dim x As Record = Nothing
        Dim ok = Receive("Torsarix", kind, packet.Replace(vbCr, "").Replace(vbLf, " ").Replace(vbTab, ""), x, po)
        If x IsNot Nothing AndAlso kind = "GOA_EVENT" Then
            SyncLog.Add(5006, 0, Guid.Parse(x.Key), x.Group, Member(packet, "responseId").Split("*"c)(0) & "*" & If(ok, "0", "2") & "*" & po & "*")
        ElseIf Not ok Then
            Throw New FaultException("Job not found or not assigned to this provider")
        End If
    End Sub

    ''' <summary>Torsarix's Submit_LOG: the club knows a vendor id of a kept digital account.</summary>
    Public Function Known_Vendor(vendor_ID As String) As Boolean
        Return Store.T("digital_accounts").All().Any(Function(x)
                                                         Dim a As New WelroTra.PRIRELOR.Digital.Account__Detail
                                                         a.DeCompile_v2(String.Copy(x.Data))
                                                         Return a.Vendor_ID = vendor_ID
                                                     End Function)
    End Function
End Module

''' <summary>Torsarix's outbound contract, as TPop's own proxy defines it.</summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Torsarix_Service
    Implements WelroTra.com.digital.torsarix.outbound.Iobound

    ''' <summary>Submit_RET (the digital call screen): responce 0 accept (eta = the ETA), 1 reject (eta = the reason), 2 a call request.</summary>
    Public Function Submit_RET(vendor_ID As String, is_Test As Boolean, respID As String, jobId As String, user As String, responce As String, eta As String) As Boolean Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_RET
        Dim action = If(responce = "0", "accept", If(responce = "1", "reject", "call request"))
        Return Club_Outbound.Receive("Torsarix", action, "by " & user & ": " & eta, jobId, respID)
    End Function
    Public Sub Submit_Action__GPS(packet As String, is_GPS As Boolean, is_Test As Boolean) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_Action__GPS
        Club_Outbound.Torsarix_Event(packet)
    End Sub
    Public Sub Submit_Action(packet As String, is_GPS As Boolean, is_Test As Boolean) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_Action
        Club_Outbound.Torsarix_Event(packet)
    End Sub
    Public Function Submit_LOG(vendor_ID As String, is_Test As Boolean, toggle As Boolean) As Boolean Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_LOG
        Return Club_Outbound.Known_Vendor(vendor_ID)
    End Function
    ''' <summary>No caller in the program.</summary>
    Public Sub DoWork(cid As String) Implements WelroTra.com.digital.torsarix.outbound.Iobound.DoWork
    End Sub
    Public Sub Submit_GPS(senttime As String, eventtype As String, eventtime As String, authorizationnumber As String, lat As Decimal, lon As Decimal, eta As Integer) Implements WelroTra.com.digital.torsarix.outbound.Iobound.Submit_GPS
        Club_Outbound.Receive("Torsarix", eventtype, "eta " & eta, authorizationnumber)
    End Sub
End Class

''' <summary>Tow Magic / Beacon's outbound contract, as TPop's own proxy defines it: send_Data(key, header, values), "True" or "False".</summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class TowMagic_Service
    Implements WelroTra.com.towmagic.outbound.IService1

    ''' <summary>TowMagic.Actions: 1 accept {jobid, ETA, ...}, 2 reject {jobid, reason, remarks}, 3 GOA {info, contacted, jobid, reason, lat, lon}, 4-8 status updates and GPS pings (the job's tracking id first).</summary>
    Public Function send_Data(sKey As String, header As Integer, data() As Object) As String Implements WelroTra.com.towmagic.outbound.IService1.send_Data
        Dim v = If(data, {}).Select(Function(x) If(x Is Nothing, "", x.ToString)).ToArray()
        Dim at = Function(i As Integer) If(i < v.Length, v(i), "")
        Dim ok As Boolean
        Select Case header
            Case 1 : ok = Club_Outbound.Receive("Tow Magic", "accept", "ETA " & at(1) & " " & at(6), at(0))
            Case 2 : ok = Club_Outbound.Receive("Tow Magic", "reject", at(1) & " " & at(2), at(0))
            Case 3
                ' The GOA window waits for the club's answer (5008, "Approved" or why not).
                Dim x As Record = Nothing
                ok = Club_Outbound.Receive("Tow Magic", "GOA", at(3) & " " & at(0), x, at(2))
                If x IsNot Nothing Then SyncLog.Add(5008, 0, Guid.Parse(x.Key), x.Group, If(ok, "Approved", "Declined: job not accepted"))
            Case Else : ok = Club_Outbound.Receive("Tow Magic", "status " & header, String.Join(" ", v.Skip(1)), at(0))
        End Select
        Return ok.ToString
    End Function
End Class

''' <summary>The outbound channel's contract (com.outbound2.IService1's operations that carry the SELVATIA packets), under the proxy's names.</summary>
<ServiceContract(Name:="IService1", Namespace:="http://tempuri.org/")>
Public Interface IOutbound2
    <OperationContract(Action:="http://tempuri.org/IService1/send_Packet_v2", ReplyAction:="http://tempuri.org/IService1/send_Packet_v2Response")>
    Function send_Packet_v2(sKey As String, targetID As Integer, data() As String) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Outbound2_Service
    Implements IOutbound2

    ''' <summary>
    ''' SELVATIA.send_*: 12200 the dispatch response (accept, reject or call request), 12100 the channel (named by its MessageType:
    ''' ExtendETA, GOANeeded, ProviderCancel; service requests), 12300 a dispatch status; data(0) the packet. "True" or
    ''' "False". A GOA is answered as the club does, through the sync log (5007 on the offer, which is the call's UID:
    ''' "Approved" for an accepted job, else why not), which the GOA window waits for.
    ''' </summary>
    Public Function send_Packet_v2(sKey As String, targetID As Integer, data() As String) As String Implements IOutbound2.send_Packet_v2
        Dim packet = If(data IsNot Nothing AndAlso data.Length > 0, data(0), "")
        Dim action As String
        Select Case targetID
            Case 12200 : action = If(packet.Contains("PhoneCallRequested"), "call request",
                                     If(packet.ToUpperInvariant.Contains("REJECT") OrElse packet.ToUpperInvariant.Contains("DECLINE"), "reject", "accept"))
            Case 12100 : action = Club_Outbound.Member(packet, "MessageType")
                If action = "" Then action = "channel"
            Case Else : action = "packet " & targetID
        End Select
        Dim x As Record = Nothing
        Dim ok = Club_Outbound.Receive("SELVATIA", action, packet.Replace(vbCr, "").Replace(vbLf, " "), x, packet)
        If x IsNot Nothing AndAlso action = "GOANeeded" Then SyncLog.Add(5007, 0, Guid.Parse(x.Key), x.Group, If(ok, "Approved", "Declined: job not accepted"))
        Return ok.ToString
    End Function
End Class

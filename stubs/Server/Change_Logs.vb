' Stand-in server (TPopServer): the change logs of the Master Account window's Logs tab and a
' person's Logs (uc_Logs), worked out from the kept people, accounts and locations: each record's
' last change (its stamp) is one entry, as Logging.Location_Log__Detail records, the text
' uc_Logs.Decompile_List parses. The store keeps only the last change of a record and no one who
' made it, so Changed_By stays empty (uc_Logs shows "Unknown"). And the reports web service's
' report__Location__Totals and Locations_by_Dispatch_Center (the Administrator tab's Location Totals
' and Dispatch Center Totals), from the kept calls.
Imports System.ServiceModel
Imports System.Text
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Change_Logs

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 10000: s = {from, to (GMT), accounts?, locations?}, l = the locations.
        add("Location_Settings", 10000, AddressOf Location_Changes)
        ' 10011: s = {from, to (GMT), personnel?, master account?}, l1 = the master account.
        add("Location_Settings", 10011, AddressOf Personnel_Changes)
        ' 10020: g1 = the person's UID.
        add("Location_Settings", 10020, AddressOf Person_Changes)
    End Sub

    ''' <summary>The log record of a kept record's last change, under the location or master account.</summary>
    Private Function Entry(rec As Record, header As Logging.Header_IDs, uid As Guid, under As Long, changed As String) As String
        Return New Logging.Location_Log__Detail With {.AutoNum = rec.Num, .GMT_Stamp = Stamps.Parse(rec.Stamp).ToUniversalTime, .Header_ID = header,
                                                      .Target_UID = uid, .Loc_MA__ID = under, .wasApproved = True, .Target_Title = "", .Data_Changed = changed}.Compile()
    End Function

    ''' <summary>Whether the record's last change falls in the request's GMT range s1 - s2.</summary>
    Private Function In_Range(rec As Record, r As Req) As Boolean
        Dim t = Stamps.Parse(rec.Stamp).ToUniversalTime.Ticks
        Return t >= Stamps.Parse(r.S_(0)).Ticks AndAlso t <= Stamps.Parse(r.S_(1)).Ticks
    End Function

    Private Function Person_Entry(rec As Record) As String
        Dim p As New Personnel.Personnel__Detail
        p.Decompile_v5(String.Copy(rec.Data))
        Dim gone = p.Status = Sync.Sync_Status.Deleted OrElse p.Status = Sync.Sync_Status.Archived
        Return Entry(rec, If(gone, Logging.Header_IDs.Personnel_Deleted, Logging.Header_IDs.Personnel_Updated), p.UID, rec.Group, If(gone, "Deleted", "Saved") & " " & p.Display_Name)
    End Function

    Private Function Location_Changes(r As Req) As String
        Dim sb As New Text.StringBuilder
        If r.S_(2).ToUpperInvariant = "TRUE" Then
            For Each rec In Store.T("accounts").All().Where(Function(x) In_Range(x, r))
                Dim a As New Accountsx.Account__Detail
                a.DeCompile_v5(String.Copy(rec.Data))
                If Not r.l.Contains(a.Loc_ID) Then Continue For
                Dim gone = a.Account_Notes = "DELETED"
                sb.Append(Entry(rec, If(gone, Logging.Header_IDs.Account__Deleted, Logging.Header_IDs.Account__Update), a.UID, a.Loc_ID, If(gone, "Deleted", "Saved") & " " & a.Account_Name))
            Next
        End If
        If r.S_(3).ToUpperInvariant = "TRUE" Then
            For Each rec In Store.T("locations").All().Where(Function(x) In_Range(x, r) AndAlso r.l.Contains(x.Num))
                Dim l As New Location.Location__Detail
                l.Decompile_v5(String.Copy(rec.Data))
                sb.Append(Entry(rec, Logging.Header_IDs.Location__Updated, Guid.Empty, l.Loc_ID, "Saved " & l.Loc_Name))
            Next
        End If
        Return sb.ToString
    End Function

    ''' <summary>10011: the people of the master account (a master account change has no Header_IDs of its own).</summary>
    Private Function Personnel_Changes(r As Req) As String
        If r.S_(2).ToUpperInvariant <> "TRUE" Then Return ""
        Return String.Concat(Store.T("personnel").All().Where(Function(x) x.Group = r.L_(0) AndAlso In_Range(x, r)).Select(AddressOf Person_Entry))
    End Function

    Private Function Person_Changes(r As Req) As String
        Return String.Concat(Store.T("personnel").All().Where(Function(x)
                                                                   Dim p As New Personnel.Personnel__Detail
                                                                   p.Decompile_v5(String.Copy(x.Data))
                                                                   Return p.UID = r.G_(0)
                                                               End Function).Select(AddressOf Person_Entry))
    End Function

    ''' <summary>
    ''' report__Location__Totals: one record a location named in "count&lt;name&lt;", its calls taken
    ''' (dispatched) from dStart to dEnd: name, public calls (no motor club), account calls, account
    ''' calls completed, account quotes, public completed, public quotes, each ended by "hg95ks";
    ''' "juAfj4" after each record.
    ''' </summary>
    Friend Function Location_Totals(dStart As Date, dEnd As Date, sLoc As String) As String
        Dim ids = AlsaVan_Asmx.Loc_IDs_Named(sLoc)
        Dim calls = Reports.All_Calls().Where(Function(c) ids.Contains(c.Loc_ID) AndAlso c.StatusDate.Dispatched >= dStart AndAlso c.StatusDate.Dispatched <= dEnd).ToList()
        Dim sb As New StringBuilder
        For Each name In sLoc.Split("<"c).Skip(1).Where(Function(x) x.Trim <> "")
            Dim here = AlsaVan_Asmx.Loc_IDs_Named("1<" & name & "<")
            Dim mine = calls.Where(Function(c) here.Contains(c.Loc_ID)).ToList()
            Dim pub = mine.Where(Function(c) String.IsNullOrEmpty(c.RCName)).ToList(), acc = mine.Where(Function(c) Not String.IsNullOrEmpty(c.RCName)).ToList()
            sb.Append(name).Append("hg95ks")
            For Each v In {pub.Count, acc.Count, acc.Where(Function(c) c.Status = Call_Status.Completed).Count, acc.Where(Function(c) c.Status = Call_Status.Quote).Count,
                           pub.Where(Function(c) c.Status = Call_Status.Completed).Count, pub.Where(Function(c) c.Status = Call_Status.Quote).Count}
                sb.Append(v).Append("hg95ks")
            Next
            sb.Append("juAfj4")
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Locations_by_Dispatch_Center (Dispatch Center Totals, frm_Report__Dispatch_Center): for each
    ''' location named in "0&lt;count&lt;name&lt;", its calls taken from gmt_start to gmt_end, then, for each
    ''' centre of "C1*C2*", those its dispatchers took (a dispatcher's centre as 5113 kept it, else
    ''' the person's record): name "X*.}" total "X*.}" then centre "X*.}" count "X*.}"; "EPa75" after each.
    ''' </summary>
    Friend Function Center_Totals(locs As String, centers As String, gmt_start As Date, gmt_end As Date) As String
        Dim center_Of As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            Dim kept = Store.T("person_centers").Get(rec.Num.ToString)
            If Not String.IsNullOrEmpty(p.ID) Then center_Of(p.ID) = If(kept Is Nothing, If(p.Dispatch_Center, ""), kept.Data)
        Next
        Dim calls = Reports.All_Calls().Where(Function(c) c.StatusDate.Dispatched >= gmt_start AndAlso c.StatusDate.Dispatched <= gmt_end).ToList()
        Dim sb As New StringBuilder
        For Each name In locs.Split("<"c).Skip(2).Where(Function(x) x.Trim <> "")
            Dim here = AlsaVan_Asmx.Loc_IDs_Named("1<" & name & "<")
            Dim mine = calls.Where(Function(c) here.Contains(c.Loc_ID)).ToList()
            sb.Append(name).Append("X*.}").Append(mine.Count).Append("X*.}")
            For Each center In centers.Split("*"c).Where(Function(x) x <> "")
                sb.Append(center).Append("X*.}").Append(mine.Where(Function(c) center_Of.ContainsKey(If(c.Dispatched_By, "")) AndAlso String.Equals(center_Of(c.Dispatched_By), center, StringComparison.OrdinalIgnoreCase)).Count).Append("X*.}")
            Next
            sb.Append("EPa75")
        Next
        Return sb.ToString
    End Function
End Module

''' <summary>The Reports_p proxy's report__Location__Totals and Locations_by_Dispatch_Center (hosted beside IReports at Reports_p/reports.asmx; its namespace and action as the Reports_p proxy names them).</summary>
<ServiceContract(Namespace:="http://wser.telsania.com/pulsar/actions/")>
Public Interface IReports_Totals
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/report__Location__Totals")>
    Function report__Location__Totals(sCode As String, dStart As Date, dEnd As Date, sLoc As String) As String
    <OperationContract(Action:="http://wser.telsania.com/pulsar/actions/Locations_by_Dispatch_Center")>
    Function Locations_by_Dispatch_Center(sCode As String, locs As String, centers As String, gmt_start As Date, gmt_end As Date) As Byte()
End Interface

Partial Public Class Reports_Service
    Implements IReports_Totals

    Public Function report__Location__Totals(sCode As String, dStart As Date, dEnd As Date, sLoc As String) As String Implements IReports_Totals.report__Location__Totals
        Return Change_Logs.Location_Totals(dStart, dEnd, sLoc)
    End Function
    Public Function Locations_by_Dispatch_Center(sCode As String, locs As String, centers As String, gmt_start As Date, gmt_end As Date) As Byte() Implements IReports_Totals.Locations_by_Dispatch_Center
        Return Encoding.UTF8.GetBytes(Change_Logs.Center_Totals(locs, centers, gmt_start, gmt_end))
    End Function
End Class

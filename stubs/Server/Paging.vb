' Stand-in server (TPopServer): the client's paged replies, "<pageSize>*<total>*<next>*" and then
' records. A loader asks again while a page is full and stops on a short or empty page
' (Personnel.Mgr, Location.Locations, Accounts, SVP, BB, Sub_Area_Mgr, Dispatch_Centers ...).
Imports System.Text

Public Module Paging
    Private Function Join(recs As IEnumerable(Of Record)) As String
        Dim sb As New StringBuilder
        For Each r In recs
            sb.Append(r.Data)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>"cursor*TRUE|FALSE" (the loaders' request string): the cursor.</summary>
    Public Function Cursor_Of(s As String) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Dim i = s.IndexOf("*"c)
        Return If(i < 0, s, s.Substring(0, i))
    End Function

    ''' <summary>
    ''' The records changed after the cursor date, oldest change first. The reply's date is the last
    ''' record's change when the page is full (the next page goes on from there), else the newest
    ''' change of all (everything up to it went out).
    ''' </summary>
    Public Function By_Stamp(recs As IEnumerable(Of Record), cursor As String) As String
        Dim c = Stamps.Parse(cursor).ToString(Stamps.Format)
        Dim hw = Stamps.High_Water()
        Dim changed = recs.Where(Function(r) String.CompareOrdinal(r.Stamp, c) > 0 AndAlso String.CompareOrdinal(r.Stamp, hw) <= 0) _
                          .OrderBy(Function(r) r.Stamp, StringComparer.Ordinal).ToList()
        Dim n = Config.Page_Size
        Dim page = changed.Take(n).ToList()
        Dim nxt As String = If(page.Count = n, page.Last.Stamp, Max_Stamp(hw, c))
        Return n & "*" & changed.Count & "*" & nxt & "*" & Join(page)
    End Function

    ''' <summary>
    ''' Location.Locations' paging: the cursor date stays, and the client sends the highest id it
    ''' has so far; the records changed after the date with a higher id, in id order.
    ''' </summary>
    Public Function By_Num(recs As IEnumerable(Of Record), cursor As String, after_Num As Long) As String
        Dim c = Stamps.Parse(cursor).ToString(Stamps.Format)
        Dim hw = Stamps.High_Water()
        Dim changed = recs.Where(Function(r) String.CompareOrdinal(r.Stamp, c) > 0 AndAlso String.CompareOrdinal(r.Stamp, hw) <= 0).ToList()
        Dim rest = changed.Where(Function(r) r.Num > after_Num).OrderBy(Function(r) r.Num).ToList()
        Dim n = Config.Page_Size
        Return n & "*" & changed.Count & "*" & Max_Stamp(hw, c) & "*" & Join(rest.Take(n))
    End Function

    ''' <summary>
    ''' Paging by position (the call list, dispatch centres, access levels, personnel status): the
    ''' request carries how far the client got, the reply's third field where the next page starts.
    ''' The total goes only with the first page (the access-level loader rebuilds its list on a
    ''' non-zero total).
    ''' </summary>
    Public Function By_Offset(recs As IList(Of Record), offset As Long) As String
        Dim n = Config.Page_Size
        If offset < 0 Then offset = 0
        Dim page = recs.Skip(CInt(Math.Min(offset, Integer.MaxValue))).Take(n).ToList()
        Dim total As Long = If(offset = 0, recs.Count, 0)
        Return n & "*" & total & "*" & (offset + page.Count) & "*" & Join(page)
    End Function

    Private Function Max_Stamp(a As String, b As String) As String
        Return If(String.CompareOrdinal(a, b) >= 0, a, b)
    End Function

    ''' <summary>"5*9*" (the master-account lists Pricing, Vehicles and Invoice_Books send).</summary>
    Public Function Id_List(s As String) As HashSet(Of Long)
        Dim h As New HashSet(Of Long)
        For Each p In (If(s, "")).Split("*"c)
            Dim v As Long
            If Long.TryParse(p.Trim, v) Then h.Add(v)
        Next
        Return h
    End Function

    Public Function Concat(recs As IEnumerable(Of Record)) As String
        Return Join(recs)
    End Function
End Module

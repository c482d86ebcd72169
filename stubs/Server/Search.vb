' Stand-in server (TPopServer): the call searches. The keyword search (160, frm_Call_Search_v6) and
' the cloud search's pulls (frm_CallSearch_Cloud: 8050/8060 by date, 8070/8080 the Call_IDs that
' meet its criteria, 8090/8092 those calls; its Historical Search, RServer 10000/10100) look
' through the calls Call_Store keeps, active and closed, each read in the full layout
' Call_Store.Full_Call gives (155), and answer in the layouts the screens decompile:
' DeCompile__Full (160) and DeCompile__Payroll (the cloud search).
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports Pulsar_Call_Screen

Public Module Search
    ' Call__Detail's record delimiters (Calls/Call__Detail.vb key_mid, key_znd).
    Private Const key_mid As String = "{cYk"
    Private Const key_znd As String = "%L,r/"
    ' The cloud search asks for the next page after a batch of 50 (Decompile_Call_Search_Cloud).
    Private Const Batch As Integer = 50

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 160: s = {from, to (get_SDT), keywords, "True" by dispatched time / "False" by completed
        ' time}, l = Loc_IDs: the calls whose Call__Detail.Contains the keywords, DeCompile__Full records.
        add("Active_Jobs", 160, AddressOf Keyword)
        ' 8050 / 8060 (no criteria): s = {"", date mode, cursor, from, to, accounting mode[, MA_ID]},
        ' l = Loc_IDs: "<count>Alz(3<next cursor>Alz(3" and up to 50 DeCompile__Payroll records.
        add("Reporting", 8050, AddressOf By_Date)
        add("Reporting", 8060, AddressOf By_Date)
        ' 8070 / 8080 (criteria): s = {"code:value*zc4"..., date mode, from, to, accounting mode,
        ' MA_ID, include partial}, l = Loc_IDs: "<Call_IDs meeting all>,*<Call_IDs meeting some>,".
        add("Reporting", 8070, AddressOf By_Criteria)
        add("Reporting", 8080, AddressOf By_Criteria)
        ' 8090 (full matches) / 8092 (partial): l = Call_IDs: those calls, DeCompile__Payroll records.
        add("Reporting", 8090, AddressOf By_IDs)
        add("Reporting", 8092, AddressOf By_IDs)
        ' 10000 (RServer, Reports.Service.Mgr: the cloud search's Historical Search): s = {criteria,
        ' date mode, MA_ID, from, to, ...}, l = Loc_IDs, g1 = the search: "1*" while more follow, else
        ' "0*", and up to 50 DeCompile__Payroll records of the calls meeting every criterion; 10100 (g1)
        ' the next 50.
        add("RServer", 10000, AddressOf Historical)
        add("RServer", 10100, AddressOf Historical_Next)
    End Sub

    Private Class Found
        Public Full As String
        Public C As New Call__Detail
    End Class

    ''' <summary>Every kept call, active and closed, in Call_Store's full layout and read by the client's DeCompile__Full.</summary>
    Private Function All_Calls() As List(Of Found)
        Dim l As New List(Of Found)
        For Each rec In Store.T("calls").All().Concat(Store.T("closed_calls").All())
            Dim f As New Found With {.Full = Call_Store.Full_Call(New Req With {.g = {Guid.Parse(rec.Key)}})}
            If f.Full = "" Then Continue For
            Dim s = f.Full
            f.C.DeCompile__Full(s)
            l.Add(f)
        Next
        Return l
    End Function

    ''' <summary>The date a range applies to: date mode 1 dispatched, 3 completed, 2 completed (GMT), 4 the pay period.</summary>
    Private Function When_Of(c As Call__Detail, mode As Integer) As Date
        Select Case mode
            Case 2 : Return c.StatusGMTDate.CompleteJob
            Case 3 : Return c.StatusDate.CompleteJob
            Case 4 : Return c.PayPeroid
            Case Else : Return c.StatusDate.Dispatched
        End Select
    End Function

    ''' <summary>The calls at the locations in l (all when l is empty; those of the master account ma when not 0) whose date falls in the range, oldest first.</summary>
    Private Function In_Range(r As Req, mode As Integer, from As String, until As String, ma As Long) As List(Of Found)
        Dim locs As New HashSet(Of Long)(r.l)
        Dim of_MA As New HashSet(Of Long)(Store.T("locations").All().Where(Function(x) x.Group = ma).Select(Function(x) x.Num))
        Dim a = Date_TS.set_SDT(from), b = Date_TS.set_SDT(until)
        Return All_Calls().Where(Function(f) (locs.Count = 0 OrElse locs.Contains(f.C.Loc_ID)) AndAlso (ma = 0 OrElse of_MA.Contains(f.C.Loc_ID)) AndAlso
                                             When_Of(f.C, mode) >= a AndAlso When_Of(f.C, mode) <= b) _
                          .OrderBy(Function(f) When_Of(f.C, mode)).ThenBy(Function(f) f.C.Call_ID).ToList()
    End Function

    ''' <summary>160: the keywords as the board's filter takes them (upper case, split on spaces), matched by the call's own Contains.</summary>
    Private Function Keyword(r As Req) As String
        Dim keys = r.S_(2).Trim.ToUpper.Split(" "c)
        Dim hits = In_Range(r, If(r.S_(3) = "False", 3, 1), r.S_(0), r.S_(1), 0).Where(Function(f) f.C.Contains(keys))
        Return String.Concat(hits.Select(Function(f) f.Full))
    End Function

    ''' <summary>The full record as DeCompile__Payroll reads it: the full layout, then the accounting fields (none kept here) and Billed.</summary>
    Private Function Payroll(f As Found) As String
        Return f.Full.Substring(0, f.Full.Length - key_znd.Length) & "" & key_mid & CInt(f.C.Billed) & key_mid & key_znd
    End Function

    ''' <summary>8050 / 8060: the calls in the range, 50 a batch; the cursor is how many went out before.</summary>
    Private Function By_Date(r As Req) As String
        Dim skip = CInt(Val(r.S_(2)))
        Dim hits = In_Range(r, CInt(Val(r.S_(1))), r.S_(3), r.S_(4), If(r.Header = 8060, CLng(Val(r.S_(6))), 0))
        Dim page = hits.Skip(skip).Take(Batch).ToList()
        Return page.Count & "Alz(3" & (skip + page.Count) & "Alz(3" & String.Concat(page.Select(AddressOf Payroll))
    End Function

    ''' <summary>8070 / 8080: the Call_IDs of the calls in the range meeting every criterion, then ("*") those meeting only some when partials are asked for.</summary>
    Private Function By_Criteria(r As Req) As String
        Dim mode = CInt(Val(r.S_(1)))
        Dim terms = r.S_(0).Split({"*zc4"}, StringSplitOptions.RemoveEmptyEntries) _
                           .Select(Function(t) t.Split({":"c}, 2)).Where(Function(t) t.Length = 2).ToList()
        Dim full As New Text.StringBuilder, part As New Text.StringBuilder
        For Each f In In_Range(r, mode, r.S_(2), r.S_(3), CLng(Val(r.S_(5))))
            Dim met = terms.Select(Function(t) Meets(f.C, t(0), t(1), mode)).ToList()
            If met.All(Function(m) m) Then
                full.Append(f.C.Call_ID & ",")
            ElseIf r.S_(6) = "True" AndAlso met.Any(Function(m) m) Then
                part.Append(f.C.Call_ID & ",")
            End If
        Next
        Return full.ToString & "*" & part.ToString
    End Function

    ''' <summary>8090 / 8092: the calls of the Call_IDs in l.</summary>
    Private Function By_IDs(r As Req) As String
        Dim ids As New HashSet(Of Long)(r.l)
        Return String.Concat(All_Calls().Where(Function(f) ids.Contains(f.C.Call_ID)).OrderBy(Function(f) f.C.Call_ID).Select(AddressOf Payroll))
    End Function

    Private ReadOnly Pending As New Concurrent.ConcurrentDictionary(Of Guid, List(Of Found))

    Private Function Historical(r As Req) As String
        Dim mode = CInt(Val(r.S_(1)))
        Dim terms = r.S_(0).Split({"*zc4"}, StringSplitOptions.RemoveEmptyEntries) _
                           .Select(Function(t) t.Split({":"c}, 2)).Where(Function(t) t.Length = 2).ToList()
        Pending(r.G_(0)) = In_Range(r, mode, r.S_(3), r.S_(4), CLng(Val(r.S_(2)))).Where(Function(f) terms.All(Function(t) Meets(f.C, t(0), t(1), mode))).ToList()
        Return Historical_Next(r)
    End Function

    Private Function Historical_Next(r As Req) As String
        Dim hits As List(Of Found) = Nothing
        If Not Pending.TryGetValue(r.G_(0), hits) Then Return "0*"
        Dim page = hits.Take(Batch).ToList()
        hits.RemoveRange(0, page.Count)
        If hits.Count = 0 Then Pending.TryRemove(r.G_(0), hits)
        Return If(hits.Count > 0, "1", "0") & "*" & String.Concat(page.Select(AddressOf Payroll))
    End Function

    Private Function Has(field As String, v As String) As Boolean
        Return (field & "").IndexOf(v, StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    ''' <summary>The 10 digits of a phone number: area code 0-2, prefix 3-5, number 6-9.</summary>
    Private Function Phone_Part(phone As String, start As Integer, length As Integer) As String
        Dim d = New String((phone & "").Where(AddressOf Char.IsDigit).ToArray())
        If d.Length = 11 AndAlso d(0) = "1"c Then d = d.Substring(1)
        Return If(d.Length >= start + length, d.Substring(start, length), "")
    End Function

    ''' <summary>
    ''' One criterion of Search_Start's list (frm_CallSearch_Cloud.Search_Start.vb): code and value. The task set
    ''' (8), the call age over ETA (24) and the confirmed flag (27) rest on what this server does
    ''' not keep (the screen's task list, the accounting fields), so no call meets them.
    ''' </summary>
    Private Function Meets(c As Call__Detail, code As String, v As String, mode As Integer) As Boolean
        Select Case code
            Case "1" : Return Has(c.Cus_Name, v)
            Case "2" : Return Has(c.Address, v)
            Case "4" : Return Has(c.RCName, v)
            Case "5" : Return Has(c.RCMem, v)
            Case "6" : Return Has(c.RCPO, v)
            Case "7" : Return Has(c.Tech_Direct, v)
            Case "9" : Return c.InvoiceNum.ToString = v
            Case "10" : Return Has(c.Dispatched_By, v)
            Case "11"
                ' 4 complete, 5 cancelled, 6 GOA, 7 void, 8 quote; 46 complete or GOA, 47 complete,
                ' cancelled or GOA, 48 cancelled or GOA.
                Dim s = If(c.Cancelled, Call_Status.Canceled, c.Status)
                Select Case v
                    Case "46" : Return s = Call_Status.Completed OrElse s = Call_Status.GOA
                    Case "47" : Return s = Call_Status.Completed OrElse s = Call_Status.Canceled OrElse s = Call_Status.GOA
                    Case "48" : Return s = Call_Status.Canceled OrElse s = Call_Status.GOA
                    Case Else : Return CInt(s).ToString = v
                End Select
            Case "12" : Return Has(c.Referral, v)
            Case "13" : Return Has(c.Car_Model, v)
            Case "14" : Return Has(c.Car_Make, v)
            Case "15" : Return c.Car_Year.ToString = v
            Case "16" : Return CInt(c.Billed).ToString = v
            Case "17" : Return Has(c.Call_Type, v)
            Case "18" : Return c.Call_ID.ToString = v
            Case "19" : Return Has(c.Dispatched_Center, v)
            Case "20" : Return Has(c.Business, v)
            Case "21" : Return Phone_Part(c.Phone_CallBack, 0, 3) = v OrElse Phone_Part(c.Phone_CallID, 0, 3) = v
            Case "22" : Return Phone_Part(c.Phone_CallBack, 3, 3) = v OrElse Phone_Part(c.Phone_CallID, 3, 3) = v
            Case "23" : Return Phone_Part(c.Phone_CallBack, 6, 4) = v OrElse Phone_Part(c.Phone_CallID, 6, 4) = v
            Case "25"
                ' "from*to", the hours widened by one on each side: the hour lies strictly between.
                Dim h = v.Split("*"c)
                Dim hour = When_Of(c, mode).Hour
                Return h.Length = 2 AndAlso hour > Val(h(0)) AndAlso hour < Val(h(1))
            Case "28" : Return Has(c.Veh_Vin, v)
            Case Else : Return False
        End Select
    End Function
End Module

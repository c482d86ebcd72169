' Stand-in server (TPopServer): the digital monitor's (frm_RSO) lists of the club offers that Digital.vb
' keeps (digital_offers): its Entries (Active_Jobs 6200; 6201 those offered after s1) and History
' (6210 / 6212 / 6214: those offered in a date window, of one club and vendor id when given), as
' Digital.Job_Detail records (fetched by whom, what the dispatcher answered), and its Log Viewer
' (6650): a row for each thing that befell an offer (offered, fetched, answered).
Imports Newtonsoft.Json
Imports WelroTra
Imports WelroTra.PRIRELOR

Public Module Digital_Monitor
    ' The client's Key_Mid and cEndKey, which frm_RSO.Show_Logs cuts the rows by.
    Private Const Key_Mid As String = "hg95ks"
    Private Const End_Key As String = "¿"

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 6200 (l = the locations): their offers; 6201 (s1 = a date) those offered after it.
        add("Active_Jobs", 6200, Function(r) Jobs(r, Function(j) True))
        add("Active_Jobs", 6201, Function(r) Jobs(r, Function(j) j.GMT_Stamp > Date_TS.set_SDT(r.S_(0))))
        ' 6210 / 6212 / 6214 (s = {from, to (UTC), flag, club, vendor id}, l = the locations): the offers of the window.
        For Each h In {6210, 6212, 6214}
            add("Active_Jobs", h, Function(r) Jobs(r, Function(j) j.GMT_Stamp >= Date_TS.set_SDT(r.S_(0)) AndAlso j.GMT_Stamp <= Date_TS.set_SDT(r.S_(1)) AndAlso
                                                                (r.S_(3) = "" OrElse j.Club_Name = r.S_(3)) AndAlso (r.S_(4) = "" OrElse j.Vendor_ID = r.S_(4))))
        Next
        ' 6650: the log rows (date, process and raw data, each row ended by cEndKey), newest first.
        add("Active_Jobs", 6650, AddressOf Logs)
    End Sub

    Private Function Read(x As Record) As Dictionary(Of String, String)
        Return JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(x.Data)
    End Function

    Private Function Field(o As Dictionary(Of String, String), name As String) As String
        Return If(o.ContainsKey(name), o(name), "")
    End Function

    ''' <summary>An offer as the monitor lists it; the response as Job_Detail counts it (-1 failed, 1 accepted, 2 declined, 3 phone call),
    ''' and the club's answer kept by Club_Outbound (4 approved, 5 rejected, 0 none).</summary>
    Private Function Job_Of(x As Record) As Digital.Job_Detail
        Dim o = Read(x)
        Dim resp = Field(o, "Response")
        Return New Digital.Job_Detail With {
            .Digital_UID = Guid.Parse(x.Key), .Club_Name = o("Account"), .Handled = If(o("Fetched_By") = "", 0, 1), .Handled_By_Name = o("Fetched_By"),
            .Source_Type = o("Source_Type"), .Vendor_ID = o("Vendor_ID"), .PO = o("PO"), .GMT_Stamp = Stamps.Parse(Field(o, "Offered")), .Vis_ID = o("JobID"),
            .Responded_Type = If(resp = "-1", -1, Array.IndexOf({"Accept", "Reject", "Call_Req"}, resp) + 1),
            .Responded_On = Stamps.Parse(Field(o, "Responded_At")), .Responded_With = Field(o, "Response_Notes"), .Loc_ID = x.Group,
            .Club_Response = If(Field(o, "Club_Answer") = "", 0, If(Field(o, "Club_Answer") = "accepted", 4, 5))}
    End Function

    Private Function Jobs(r As Req, match As Func(Of Digital.Job_Detail, Boolean)) As String
        Return String.Concat(Store.T("digital_offers").All().Where(Function(x) r.l.Contains(x.Group)).Select(AddressOf Job_Of) _
                             .Where(match).OrderBy(Function(j) j.GMT_Stamp).Select(Function(j) j.Compile()))
    End Function

    Private Function Logs(r As Req) As String
        Dim rows As New List(Of Tuple(Of Date, String, String))
        For Each x In Store.T("digital_offers").All()
            Dim o = Read(x)
            Dim what = o("Account") & " " & o("Vendor_ID") & ", " & o("Title") & " (PO " & o("PO") & ")"
            If Field(o, "Offered") <> "" Then rows.Add(Tuple.Create(Stamps.Parse(o("Offered")).ToLocalTime, "Offered", what))
            If o("Fetched_By") <> "" Then rows.Add(Tuple.Create(Stamps.Parse(o("Fetched_At")), "Fetched", what & " by " & o("Fetched_By")))
            If Field(o, "Responded_At") <> "" Then rows.Add(Tuple.Create(Stamps.Parse(o("Responded_At")).ToLocalTime, "Answered", what & ": " & o("Response") & " " & o("Response_Notes")))
        Next
        Return String.Concat(rows.OrderByDescending(Function(t) t.Item1).Select(Function(t) t.Item1.ToString & Key_Mid & t.Item2 & Key_Mid & t.Item3 & End_Key))
    End Function
End Module

' Stand-in server (TPopServer): the motor clubs' digital offers. The clubs' own feeds can't be had,
' so the offers a club would send are kept in the digital_offers table (seeded from
' seed/digital_offers.txt), with the digital accounts they come in on (digital_accounts, from
' seed/digital_accounts.txt). Standing in for the club, the server offers each offer nobody has
' fetched in rounds: a round announces it in the sync log (5000: Data_Target the account's vendor id,
' Target_UID the offer, Location_ID its location) and lasts the offer's response window, after which
' it is offered again. The digital monitor and the board's toasters ask for the offer's fields
' (Active_Jobs 6500), fetch it (6510: its call, announced 5002 to the others) and report what the
' dispatcher answered the club (6530). PADD, the monitor working offers by itself, fetches an offer by
' 6512 as a dispatcher does by 6510, and sends each step it takes (4200), kept in padd_steps.
Imports Newtonsoft.Json
Imports WelroTra
Imports WelroTra.PRIRELOR

Public Module Digitals
    Private Const Field_End As String = "p{b_"
    Private ReadOnly Lock As New Object
    Private Round_Timer As Threading.Timer

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 6500 (Location_Settings): the digital accounts, Digital.Account__Detail.Compile_v2 records: s1 "0" those of
        ' location l1 (uc_Digital_Settings), "500" those of the locations in l and "501" the other accounts of the
        ' master accounts in l (Digital.RSO.Setup__Fetch_Accounts asks for both, l = Loc_IDs and MA_IDs).
        add("Location_Settings", 6500, AddressOf Accounts)
        ' 6500 (Active_Jobs, g1 = the offer; the Syncer asks on 5000): the offer's fields, as frm_RSO.New_Digital reads them.
        add("Active_Jobs", 6500, AddressOf Offer_Fields)
        ' 6510 (s1 = who fetches, g1 = the offer): its call (Call_old__Detail.Compile_3), or who fetched it first.
        add("Active_Jobs", 6510, AddressOf Fetch)
        ' 6512 (PADD's fetch: s = {who, the offer's title}, l = {location, MA, PADD id}, g1 = the offer): as 6510.
        add("Active_Jobs", 6512, AddressOf Fetch)
        ' 4200 (PADD.Logs.Record: s = {title, section, detail, stage, local and UTC stamps}, l = {PADD id, MA, location},
        ' g1 = the call): a PADD step, kept as sent. No screen waits for the answer (page 0).
        add("Active_Jobs", 4200, AddressOf PADD_Step)
        ' 6530 (xPacket.Digital__Status: s = {the response or "-1", the ETA or reason}, g1 = the offer): what was answered.
        add("Active_Jobs", WCF_Engine.xPacket.Digital__Status, AddressOf Status)
        ' The club's rounds: every 5 seconds the offers whose round is over are offered again.
        Round_Timer = New Threading.Timer(AddressOf Rounds, Nothing, 1000, 5000)
    End Sub

    ''' <summary>
    ''' A seeded offer (Seed, digital_offers.txt): its Digital__Detail fields and its call (T), made the
    ''' offer's own call (its UID, location, club, PO and vendor id).
    ''' </summary>
    Public Sub Keep_Offer(d As Digital.Digital__Detail)
        Dim c = d.T
        c.Call_UID = d.Digital_UID
        c.Loc_ID = d.Loc_ID
        c.RCName = d.Account
        c.RCPO = d.PO
        c.Phone_CallID = d.Contractor_ID
        Dim o As New Dictionary(Of String, String) From {
            {"Vendor_ID", d.Contractor_ID}, {"Account", d.Account}, {"JobID", d.JobID}, {"Dispatch_ID", d.v2},
            {"Title", d.Customer_Name_and_Address}, {"Client_ID", d.Client_ID}, {"Club_Loc_ID", d.Club_Loc_ID},
            {"Response_ID", d.Response_ID}, {"PO", d.PO}, {"Source_Type", d.Source_Type.ToString},
            {"Seconds", d.Seconds_to_Respond.ToString}, {"Call", c.Compile_3()},
            {"Round", ""}, {"Fetched_By", ""}, {"Fetched_At", ""}, {"Response", ""}, {"Response_Notes", ""}, {"Offered", Now.ToUniversalTime.ToString(Stamps.Format)}}
        Put(d.Digital_UID.ToString, d.Loc_ID, o)
    End Sub

    Private Function Read(x As Record) As Dictionary(Of String, String)
        Return JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(x.Data)
    End Function

    Private Sub Put(key As String, loc_ID As Long, o As Dictionary(Of String, String))
        Store.T("digital_offers").Put(key, 0, loc_ID, JsonConvert.SerializeObject(o))
    End Sub

    ''' <summary>Offers each offer nobody fetched whose round is over (or never began) again, for the offer's response window.</summary>
    Private Sub Rounds(state As Object)
        Try
            For Each k In Store.T("digital_offers").All().Select(Function(y) y.Key)
                Dim x As Record
                Dim o As Dictionary(Of String, String)
                SyncLock Lock
                    x = Store.T("digital_offers").Get(k)
                    o = Read(x)
                    If o("Fetched_By") <> "" Then Continue For
                    If Stamps.Parse(o("Round")).AddSeconds(CInt(o("Seconds"))) > Now Then Continue For
                    o("Round") = Now.ToString(Stamps.Format)
                    Put(x.Key, x.Group, o)
                End SyncLock
                SyncLog.Add(5000, 0, Guid.Parse(x.Key), x.Group, o("Vendor_ID"))
                Log.Write("digital offer " & x.Key & " (" & o("Account") & ", " & o("Title") & ") offered at location " & x.Group & " for " & o("Seconds") & " s")
            Next
        Catch ex As Exception
            Log.Write("ERROR digital offer rounds: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' The offer's fields, each ended by "p{b_": the round's start and now (so the window left is
    ''' the seconds less the time gone), the seconds, the job id, the dispatch id, the title, the
    ''' client id, the club location id, the response id, the PO, the club and the source type.
    ''' </summary>
    Private Function Offer_Fields(r As Req) As String
        Dim x = Store.T("digital_offers").Get(r.G_(0).ToString)
        If x Is Nothing Then Return ""
        Dim o = Read(x)
        Return String.Concat({Date_TS.get_SDT(Stamps.Parse(o("Round"))), Date_TS.get_SDT(Now), o("Seconds"), o("JobID"), o("Dispatch_ID"),
                              o("Title"), o("Client_ID"), o("Club_Loc_ID"), o("Response_ID"), o("PO"), o("Account"), o("Source_Type")}.Select(Function(f) f & Field_End))
    End Function

    ''' <summary>The first to fetch gets the call and the others hear of it (5002 with the name); a later fetch gets that name.</summary>
    Private Function Fetch(r As Req) As String
        Dim x As Record
        Dim o As Dictionary(Of String, String)
        SyncLock Lock
            x = Store.T("digital_offers").Get(r.G_(0).ToString)
            If x Is Nothing Then Return ""
            o = Read(x)
            If o("Fetched_By") <> "" Then Return o("Fetched_By")
            o("Fetched_By") = If(r.S_(0) = "", r.PID, r.S_(0))
            o("Fetched_At") = Now.ToString(Stamps.Format)
            Put(x.Key, x.Group, o)
        End SyncLock
        SyncLog.Add(5002, 0, r.G_(0), x.Group, o("Fetched_By"))
        Log.Write("digital offer " & x.Key & " fetched by " & o("Fetched_By"))
        Return o("Call")
    End Function

    Private Function Status(r As Req) As String
        SyncLock Lock
            Dim x = Store.T("digital_offers").Get(r.G_(0).ToString)
            If x Is Nothing Then Return ""
            Dim o = Read(x)
            ' The SELVATIA call screen's poll after its accept sends no s: it asks, and changes nothing.
            If r.S_(0) = "" Then Return o("Response")
            o("Response") = r.S_(0)
            o("Response_Notes") = r.S_(1)
            o("Responded_At") = Now.ToUniversalTime.ToString(Stamps.Format)
            Put(x.Key, x.Group, o)
        End SyncLock
        Log.Write("digital offer " & r.G_(0).ToString & " answered: " & r.S_(0) & " " & r.S_(1))
        Return "True"
    End Function

    Private Function PADD_Step(r As Req) As String
        SyncLock Lock
            Dim n = Store.T("padd_steps").Next_Num()
            Store.T("padd_steps").Put(n.ToString, n, r.L_(0), JsonConvert.SerializeObject(New With {.Title = r.S_(0), .Section = r.S_(1), .Detail = r.S_(2), .Stage = r.S_(3),
                                      .DT = r.S_(4), .UTC = r.S_(5), .MA_ID = r.L_(1), .Loc_ID = r.L_(2), .Call_UID = r.G_(0), .By = r.PID}))
        End SyncLock
        Log.Write("PADD " & r.L_(0) & " " & r.S_(1) & ": " & r.S_(2) & " (" & r.S_(0) & ")")
        Return "True"
    End Function

    Private Function Accounts(r As Req) As String
        Dim ids As New HashSet(Of Long)(r.l)
        Dim all = Store.T("digital_accounts").All().OrderBy(Function(x) x.Num)
        Select Case r.S_(0)
            Case "0" : Return Paging.Concat(all.Where(Function(x) x.Group = r.L_(0)))
            Case "500" : Return Paging.Concat(all.Where(Function(x) ids.Contains(x.Group)))
            Case "501" : Return Paging.Concat(all.Where(Function(x) Not ids.Contains(x.Group) AndAlso ids.Contains(MA_Of(x))))
        End Select
        Return ""
    End Function

    Private Function MA_Of(x As Record) As Long
        Dim a As New Digital.Account__Detail
        a.DeCompile_v2(String.Copy(x.Data))
        Return a.MA_ID
    End Function
End Module

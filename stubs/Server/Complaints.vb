' Stand-in server (TPopServer): customer complaints (frm_Complaint, frm_Complaint_Form). Each
' complaint is kept in the complaints table as the client's Complaint__Detail.Compile record (key =
' its UID, group = Loc_ID), its notes in complaint_notes as Complaint_Note__Detail.Compile records.
' A new complaint comes through the Other service's Complaints__Insert web method (the client's
' Other_p proxy, at TPop's TPop_torbeRias_Other_other address); the complaint screen's requests
' are Location_Settings headers 9000-9060. The screen refreshes on its own replies, so no sync
' entry is written.
Imports System.ServiceModel
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Complaints

Public Module Complaints
    Private ReadOnly Lock As New Object

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 9000: the complaints of the locations in s1 ("12*15*"): l1 = 1 those not completed, l1 = 2
        ' those entered in the range s2 ("start*end", UTC client dates); Complaint__Detail records.
        add("Location_Settings", 9000, AddressOf Pull)
        ' 9010: one complaint's incident text (s1 = its UID), "{`r{m", then its notes.
        add("Location_Settings", 9010, AddressOf Incident_And_Notes)
        ' 9020: its status (s1 = UID, l1 = the status); 9030 a note (s1 = UID, s2 = the text).
        add("Location_Settings", 9020, Function(r) Change(r.S_(0), Function(c)
                                                                       c.Complaint_Status = CType(r.L_(0), Complaint_Status)
                                                                       Return c
                                                                   End Function))
        add("Location_Settings", 9030, AddressOf Add_Note)
        ' 9050: every complaint of the locations in s1 not completed yet set completed.
        add("Location_Settings", 9050, AddressOf Complete_All)
        ' 9060 (the detail pane's lock): s1 = the changed complaint, kept in place of the stored one.
        add("Location_Settings", 9060, AddressOf Save)
    End Sub

    ''' <summary>A kept record, read by the client's class; DeCompile turns the incident date to local time, which is undone so a save keeps it.</summary>
    Private Function Read(data As String) As Complaint__Detail
        Dim c As New Complaint__Detail
        c.DeCompile(data)
        c.C_Date_Of_Incident = c.C_Date_Of_Incident.ToUniversalTime
        Return c
    End Function

    Private Function Uid_Of(s As String) As Guid
        Dim g As Guid
        Guid.TryParse(s, g)
        Return g
    End Function

    Private Function Of_Locations(s As String) As IEnumerable(Of Record)
        Dim locs = Paging.Id_List(s)
        Return Store.T("complaints").All().Where(Function(x) locs.Contains(x.Group)).OrderBy(Function(x) x.Num)
    End Function

    Private Function Pull(r As Req) As String
        Dim recs = Of_Locations(r.S_(0))
        If r.L_(0) = 2 Then
            Dim range = r.S_(1).Split("*"c)
            Dim dt_From = Date_TS.set_SDT(range(0)), dt_To = Date_TS.set_SDT(If(range.Length > 1, range(1), ""))
            recs = recs.Where(Function(x)
                                  Dim c = Read(x.Data)
                                  Return c.DT_Entered >= dt_From AndAlso c.DT_Entered <= dt_To
                              End Function)
        Else
            recs = recs.Where(Function(x) Read(x.Data).Complaint_Status <> Complaint_Status.Complaint_Completed)
        End If
        Return Paging.Concat(recs)
    End Function

    Private Function Incident_And_Notes(r As Req) As String
        Dim uid = Uid_Of(r.S_(0))
        Dim rec = Store.T("complaints").Get(uid.ToString)
        If rec Is Nothing Then Return ""
        Dim notes = Store.T("complaint_notes").All().Where(Function(x)
                                                               Dim n As New Complaint_Note__Detail
                                                               n.DeCompile(String.Copy(x.Data))
                                                               Return n.Complaint_UID = uid
                                                           End Function).OrderBy(Function(x) x.Num)
        Return Read(rec.Data).C_Incident & "{`r{m" & Paging.Concat(notes)
    End Function

    ''' <summary>Reads the stored complaint of this UID and keeps what apply makes of it: "True", or "False" when there is none.</summary>
    Private Function Change(uid As String, apply As Func(Of Complaint__Detail, Complaint__Detail)) As String
        SyncLock Lock
            Dim t = Store.T("complaints")
            Dim rec = t.Get(Uid_Of(uid).ToString)
            If rec Is Nothing Then Return "False"
            Dim c = apply(Read(rec.Data))
            t.Put(rec.Key, rec.Num, c.Loc_ID, c.Compile())
        End SyncLock
        Return "True"
    End Function

    Private Function Add_Note(r As Req) As String
        Dim uid = Uid_Of(r.S_(0))
        If Store.T("complaints").Get(uid.ToString) Is Nothing Then Return "False"
        Dim n As New Complaint_Note__Detail With {.Complaint_UID = uid, .Note = r.S_(1), .Created_By = r.Session.Emp_ID, .Created_On = Date.UtcNow}
        SyncLock Lock
            Dim t = Store.T("complaint_notes")
            Dim num = t.Next_Num(1)
            t.Put(num.ToString, num, 0, n.Compile())
        End SyncLock
        Return "True"
    End Function

    Private Function Complete_All(r As Req) As String
        For Each rec In Of_Locations(r.S_(0)).Where(Function(x) Read(x.Data).Complaint_Status <> Complaint_Status.Complaint_Completed).ToList()
            Change(rec.Key, Function(c)
                                c.Complaint_Status = Complaint_Status.Complaint_Completed
                                Return c
                            End Function)
        Next
        Return "True"
    End Function

    Private Function Save(r As Req) As String
        Dim c = Read(r.S_(0))
        Return Change(c.UID.ToString, Function(old) c)
    End Function

    ''' <summary>Complaints__Insert (frm_Complaint_Form): sData = the new Complaint__Detail record; answers its number (0 when refused).</summary>
    Public Function Insert(sData As String) As Long
        Dim c = Read(sData)
        If c.UID = Guid.Empty Then Return 0
        SyncLock Lock
            Dim t = Store.T("complaints")
            If t.Get(c.UID.ToString) IsNot Nothing Then Return 0
            Dim num = t.Next_Num(1)
            t.Put(c.UID.ToString, num, c.Loc_ID, c.Compile())
            Return num
        End SyncLock
    End Function
End Module

''' <summary>The client's Other service (Other_p/other.asmx, SOAP document/literal): the one web method the program calls that this server keeps.</summary>
<ServiceContract(Namespace:="http://ws.service.example/pulsar/actions/")>
Public Interface IOther
    <OperationContract(Action:="http://ws.service.example/pulsar/actions/Complaints__Insert")>
    Function Complaints__Insert(sCode As String, sData As String) As Long
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Other_Service
    Implements IOther

    Public Function Complaints__Insert(sCode As String, sData As String) As Long Implements IOther.Complaints__Insert
        Return Complaints.Insert(sData)
    End Function
End Class

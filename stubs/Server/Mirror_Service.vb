' Stand-in server (TPopServer): the maker's mirror service (com.pulsar.mirror.IService1, at
' pulsar/mirror), which can't be had: the Mirror Manager of the admin options (frm_Admin_Controls)
' sends its Exec requests there with the administrator's key (akey.dat, asked for at the first
' open), which must be this server's Mirror_Key setting. It answers on the server's own store: the
' key check (100), the store's status (200) and the integrity check of one master account (1000)
' or of several (1200): its locations, people and accounts and the records that point at a
' location it does not have. The other buttons (1500, 1510, 2000) start jobs of the maker's
' servers that nothing here keeps; they answer empty.
Imports System.ServiceModel
Imports System.Text
Imports WelroTra.PRIRELOR

Public Module Mirror
    Private ReadOnly Started As Date = Now

    Public Function Exec(id As String, header As Integer, l As Long(), s As String()) As String
        If String.IsNullOrEmpty(id) OrElse id <> Config.Value("Mirror_Key") Then
            Log.Write("mirror " & header & " refused: wrong key")
            Return "Invalid key"
        End If
        Select Case header
            Case 100 : Return "_/"
            Case 200 : Return Status()
            Case 1000 : Return Integrity(If(l IsNot Nothing AndAlso l.Length > 0, l(0), 0), s IsNot Nothing AndAlso s.Length > 0 AndAlso s(0).ToUpperInvariant = "TRUE")
            Case 1200 : Return String.Join(vbCrLf & vbCrLf, If(l, {}).Select(Function(ma) Integrity(ma, False)))
        End Select
        Log.Write("mirror " & header & ": not kept by this server")
        Return ""
    End Function

    ''' <summary>200: how long the server has run, the sync log's newest entry and the records of each table.</summary>
    Private Function Status() As String
        Dim sb As New StringBuilder
        sb.Append("Up since ").Append(Started.ToString("g")).Append(", sync log at ").Append(SyncLog.Max()).Append(vbCrLf)
        For Each f In Directory.GetFiles(Store.Data_Folder, "*.tbl").Select(Function(x) Path.GetFileNameWithoutExtension(x)).OrderBy(Function(x) x)
            sb.Append(f).Append(": ").Append(Store.T(f).All().Count).Append(vbCrLf)
        Next
        Return sb.ToString
    End Function

    ''' <summary>1000: a master account's records and what in them points at a location the account does not have (the full sweep also reads the closed calls).</summary>
    Private Function Integrity(ma As Long, full As Boolean) As String
        Dim locs = New HashSet(Of Long)(Store.T("locations").All().Where(Function(x) x.Group = ma).Select(Function(x) x.Num))
        Dim problems As New List(Of String)
        Dim people = 0
        For Each rec In Store.T("personnel").All()
            Dim p As New Personnel.Personnel__Detail
            p.Decompile_v5(rec.Data & "")
            If p.MA_ID <> ma Then Continue For
            people += 1
            If p.Master_Location_New <> 0 AndAlso Not locs.Contains(p.Master_Location_New) Then problems.Add(p.Display_Name & ": home location " & p.Master_Location_New & " is not the account's")
        Next
        Dim accounts = Store.T("accounts").All().Where(Function(x) x.Group = ma).Count
        Dim all_Locs = New HashSet(Of Long)(Store.T("locations").All().Select(Function(x) x.Num))
        Dim tables = If(full, {"calls", "closed_calls"}, {"calls"})
        Dim calls = 0
        For Each tbl In tables
            For Each rec In Store.T(tbl).All()
                If locs.Contains(rec.Group) Then calls += 1
                If Not all_Locs.Contains(rec.Group) Then problems.Add("call " & rec.Num & " (" & tbl & "): location " & rec.Group & " does not exist")
            Next
        Next
        Return "Master account " & ma & ": " & locs.Count & " locations, " & people & " people, " & accounts & " accounts, " & calls & If(full, " calls", " open calls") &
               "; " & problems.Count & " problems" & String.Concat(problems.Select(Function(x) vbCrLf & x))
    End Function
End Module

''' <summary>The mirror service's Exec under the names and action of TPop's proxy (com.pulsar.mirror.IService1).</summary>
<ServiceContract(Name:="IService1", Namespace:="http://tempuri.org/")>
Public Interface IMirror
    <OperationContract(Action:="http://tempuri.org/IService1/Exec", ReplyAction:="http://tempuri.org/IService1/ExecResponse")>
    Function Exec(id As String, header As Integer, l As Long(), g As Guid(), s As String()) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Mirror_Service
    Implements IMirror

    Public Function Exec(id As String, header As Integer, l As Long(), g As Guid(), s As String()) As String Implements IMirror.Exec
        Return Mirror.Exec(id, header, l, s)
    End Function
End Class

' Stand-in server (TPopServer): the Lanmenix locksmith network's outbound service
' (com.lanmenix.outbound.oboundi, at lanmenix/outbound), which can't be had. A location's Lanmenix
' setup (frm_LanmenixSetup) makes an account here (Submit_Request 300, kept in lanmenix_accounts)
' whose four-digit code the network would text to the phone given: no text leaves this machine, so
' the message is kept as a file in the data folder's "sms" folder. The code verifies the account
' (400), whose id the program then saves in the location (Location_Settings 4900, kept in the
' location's Special_Keys as Location__Detail reads Lanmenix_ID). A job directed to a Lanmenix tech
' (Submit_Lanmenix) is kept in lanmenix_jobs and taken for a verified account.
Imports System.ServiceModel
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR

Public Module Lanmenix_Outbound
    Private ReadOnly Lock As New Object
    Private ReadOnly Rand As New Random

    Public Sub Register(add As Action(Of String, Integer, Func(Of Req, String)))
        ' 4900 (frm_LanmenixSetup): s = {"id*lanmenix number*phone*", title}, l1 = the location; announced 1001.
        add("Location_Settings", 4900, AddressOf Save_To_Location)
    End Sub

    Private Function Reply(o As Dictionary(Of String, String)) As String
        Return JsonConvert.SerializeObject(o)
    End Function

    ''' <summary>300: {temp id, phone, first name, last name, address}: a new account and its code, texted (kept in sms/); answers its id.</summary>
    Public Function Setup_Location(d As String()) As String
        Dim at = Function(i As Integer) If(d IsNot Nothing AndAlso i < d.Length, d(i), "")
        Dim num As Long, code As String
        SyncLock Lock
            Dim t = Store.T("lanmenix_accounts")
            num = t.Next_Num(1)
            code = Rand.Next(1000, 10000).ToString
            t.Put(num.ToString, num, 0, Reply(New Dictionary(Of String, String) From {
                  {"id", num.ToString}, {"temp_id", at(0)}, {"phone", at(1)}, {"first_name", at(2)}, {"last_name", at(3)}, {"address", at(4)},
                  {"code", code}, {"lanmenix_number", ""}}))
        End SyncLock
        Dim folder = Path.Combine(Store.Data_Folder, "sms")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, Stamps.Next_Stamp() & ".txt"), "To: " & at(1) & vbCrLf & vbCrLf & "Your Lanmenix verification code is " & code)
        Log.Write("Lanmenix account " & num & " for " & at(1) & ": code texted (kept in sms/)")
        Return Reply(New Dictionary(Of String, String) From {{"id", num.ToString}, {"status", "pending"}})
    End Function

    ''' <summary>400: {account id, code}: the account with its Lanmenix number when the code is its own, else an error.</summary>
    Public Function Verify(d As String()) As String
        Dim id = If(d IsNot Nothing AndAlso d.Length > 0, d(0), "")
        SyncLock Lock
            Dim t = Store.T("lanmenix_accounts")
            Dim rec = t.Get(id.Trim)
            If rec Is Nothing Then Return Reply(New Dictionary(Of String, String) From {{"title", "Error"}, {"message", "No such account"}})
            Dim o = JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(rec.Data)
            If d.Length < 2 OrElse d(1).Trim <> o("code") Then Return Reply(New Dictionary(Of String, String) From {{"title", "Error"}, {"message", "Wrong code"}})
            If o("lanmenix_number") = "" Then o("lanmenix_number") = (27400 + rec.Num).ToString
            t.Put(rec.Key, rec.Num, rec.Group, Reply(o))
            Log.Write("Lanmenix account " & id & " verified: number " & o("lanmenix_number"))
            Return Reply(New Dictionary(Of String, String) From {{"id", o("id")}, {"lanmenix_number", o("lanmenix_number")}})
        End SyncLock
    End Function

    ''' <summary>Submit_Lanmenix (direct_Specific_Tech): the job record (Lanmenix_New_Job.Compile; its 6th field the location's account id) kept; "True" for a verified account.</summary>
    Public Function New_Job(jdata As String) As String
        Dim f = Text.RegularExpressions.Regex.Split(If(jdata, ""), Text.RegularExpressions.Regex.Escape("oIw&"))
        Dim acc = Store.T("lanmenix_accounts").Get(If(f.Length > 5, f(5), ""))
        If acc Is Nothing OrElse JsonConvert.DeserializeObject(Of Dictionary(Of String, String))(acc.Data)("lanmenix_number") = "" Then Return "False"
        Dim t = Store.T("lanmenix_jobs")
        SyncLock Lock
            Dim num = t.Next_Num(1)
            t.Put(num.ToString, num, acc.Num, jdata)
        End SyncLock
        Log.Write("Lanmenix job for account " & acc.Key & ": " & f(0))
        Return "True"
    End Function

    ''' <summary>4900: the verified account ("id*number*phone*") kept as the location's Special_Keys entry 1.</summary>
    Private Function Save_To_Location(r As Req) As String
        Dim loc = If(r.L_(0) <> 0, r.L_(0), r.LID)
        Dim t = Store.T("locations")
        SyncLock Lock
            Dim rec = t.Get(loc.ToString)
            If rec Is Nothing Then Return "False"
            Dim l As New Location.Location__Detail
            l.Decompile_v5(rec.Data & "")
            Dim keep = String.Concat(If(l.Special_Keys, "").Split({"Mz93g"}, StringSplitOptions.RemoveEmptyEntries).Where(Function(k) Not k.StartsWith("1*")).Select(Function(k) k & "Mz93g"))
            l.Special_Keys = keep & "1*" & r.S_(0) & "Mz93g"
            t.Put(rec.Key, rec.Num, rec.Group, l.Compile_v5())
        End SyncLock
        SyncLog.Add(1001, loc, , loc)
        Return "True"
    End Function
End Module

''' <summary>The Lanmenix outbound contract's operations that the program calls, under the proxy's names (com.lanmenix.outbound.oboundi).</summary>
<ServiceContract(Name:="oboundi", Namespace:="http://tempuri.org/")>
Public Interface ILanmenix
    <OperationContract(Action:="http://tempuri.org/oboundi/Submit_Lanmenix", ReplyAction:="http://tempuri.org/oboundi/Submit_LanmenixResponse")>
    Function Submit_Lanmenix(jid As String, jdata As String) As String
    <OperationContract(Action:="http://tempuri.org/oboundi/Submit_Request", ReplyAction:="http://tempuri.org/oboundi/Submit_RequestResponse")>
    Function Submit_Request(jid As String, header As Integer, jdata As String()) As String
End Interface

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Lanmenix_Service
    Implements ILanmenix

    Public Function Submit_Lanmenix(jid As String, jdata As String) As String Implements ILanmenix.Submit_Lanmenix
        Return Lanmenix_Outbound.New_Job(jdata)
    End Function
    ''' <summary>300 the location's account, 400 its verification (frm_LanmenixSetup); no other request is sent by a job of the program.</summary>
    Public Function Submit_Request(jid As String, header As Integer, jdata As String()) As String Implements ILanmenix.Submit_Request
        Select Case header
            Case 300 : Return Lanmenix_Outbound.Setup_Location(jdata)
            Case 400 : Return Lanmenix_Outbound.Verify(jdata)
        End Select
        Return ""
    End Function
End Class

' Stand-in server (TPopServer): sign-in (Login__Secure), the codes it hands out and LogOff.
' Users are the personnel table (the client's Personnel__Detail records); their user names and
' passwords are in the auth table (salted SHA-256), seeded from the seed folder.
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Imports WelroTra
Imports WelroTra.PRIRELOR

''' <summary>One signed-in client: its token and the access code of each section.</summary>
Public Class Session
    Public Token As Guid
    Public Per_ID As String
    Public Emp_ID As Long
    Public MA_ID As Long
    Public Device_ID As Long
    Public pKey As String
    ''' <summary>Section name (WCF_Engine.Sections, and "Sync" for the sync contract) to code.</summary>
    Public Codes As New Dictionary(Of String, String)
    Public Started As Date
End Class

''' <summary>A user name and password of a person (auth table, keyed by the lower-case user name).</summary>
Public Class Auth_Entry
    Public Per_ID As String
    Public Login_Name As String
    Public Salt As String
    Public Hash As String
    ''' <summary>The "remember me" stamp handed out at the last sign-in that asked for it (the client keeps it as AA_Stamp).</summary>
    Public Remember As String
End Class

Public Module Sessions
    Public Const Login_Sep As String = "aTq[s"       ' between the sign-in request's fields (WCF_Engine.Login_Attempt)
    Public Const Reply_Sep As String = "Gd7$V"       ' between the sign-in reply's fields
    Public ReadOnly Section_Names As String() = {"Sync", "Accounting", "Active_Jobs", "Location_Settings", "Personnel", "Reporting", "Advanced", "GPS", "TCode", "ICode"}

    Private ReadOnly By_Code As New Dictionary(Of String, Session)
    Private ReadOnly Lock As New Object

    Public Sub Open()
        SyncLock Lock
            By_Code.Clear()
            For Each r In Store.T("sessions").All()
                Index(JsonConvert.DeserializeObject(Of Session)(r.Data))
            Next
        End SyncLock
    End Sub

    Private Sub Index(s As Session)
        For Each kv In s.Codes
            By_Code(kv.Value) = s
        Next
    End Sub

    ''' <summary>The session a section's code belongs to; Nothing for an unknown code or another section's code.</summary>
    Public Function Check(section As String, eCode As String, token As Guid) As Session
        If String.IsNullOrEmpty(eCode) Then Return Nothing
        SyncLock Lock
            Dim s As Session = Nothing
            If Not By_Code.TryGetValue(eCode, s) Then Return Nothing
            Dim own As String = Nothing
            If Not s.Codes.TryGetValue(section, own) OrElse own <> eCode Then Return Nothing
            If token <> Guid.Empty AndAlso token <> s.Token Then Return Nothing
            Return s
        End SyncLock
    End Function

#Region "Passwords"
    Public Function Hash(salt As String, password As String) As String
        Using sha = SHA256.Create()
            Return Convert.ToBase64String(sha.ComputeHash(Encoding.UTF8.GetBytes(salt & ":" & password)))
        End Using
    End Function

    Public Function Get_Auth(login_Name As String) As Auth_Entry
        Dim r = Store.T("auth").Get(login_Name.Trim.ToLowerInvariant)
        If r Is Nothing Then Return Nothing
        Return JsonConvert.DeserializeObject(Of Auth_Entry)(r.Data)
    End Function

    ''' <summary>Keyed by the user name; a person's entry without one (a password set first) by "#" and the Per_ID.</summary>
    Public Sub Put_Auth(a As Auth_Entry)
        Store.T("auth").Put(Auth_Key(a), 0, 0, JsonConvert.SerializeObject(a))
    End Sub

    Private Function Auth_Key(a As Auth_Entry) As String
        Return If(String.IsNullOrWhiteSpace(a.Login_Name), "#" & a.Per_ID, a.Login_Name.Trim.ToLowerInvariant)
    End Function

    ''' <summary>The user name and password of this person, Nothing when none was set.</summary>
    Public Function Auth_Of(per_ID As String) As Auth_Entry
        Dim r = Store.T("auth").Find(Function(x) JsonConvert.DeserializeObject(Of Auth_Entry)(x.Data).Per_ID = per_ID)
        Return If(r Is Nothing, Nothing, JsonConvert.DeserializeObject(Of Auth_Entry)(r.Data))
    End Function

    ''' <summary>A person's new user name (empty: none, which no sign-in matches); the entry moves to its new key.</summary>
    Public Sub Rename_Auth(a As Auth_Entry, login_Name As String)
        Store.T("auth").Remove(Auth_Key(a))
        a.Login_Name = login_Name.Trim
        Put_Auth(a)
    End Sub

    Public Sub Set_Password(a As Auth_Entry, password As String)
        a.Salt = Guid.NewGuid.ToString("N")
        a.Hash = Hash(a.Salt, password)
    End Sub
#End Region

#Region "Login__Secure"
    Private Function Key() As cls_TripleDes
        Return New cls_TripleDes(Config.TripleDES_Key)
    End Function

    Private Function Refuse(why As String) As Byte()
        Log.Write("sign-in refused: " & why)
        Return Key.Encrypt(Encoding.UTF8.GetBytes("-1*" & why))
    End Function

    ''' <summary>
    ''' The sign-in: the request is the 15 fields WCF_Engine.Login_Attempt sends (pad, app code, user,
    ''' password, device id, version, 1, save password, PWCase, machine, memory, pad, saved packet,
    ''' hash, target), 3DES with the shared key. The reply is the 17 fields it reads, or "-1*" when
    ''' the name and password (or the remembered packet) don't fit.
    ''' </summary>
    Public Function Login(lCode As String, cb() As Byte) As Byte()
        If lCode <> Config.Value("Login_Code") Then Return Refuse("unknown login code")
        Dim f() As String
        Try
            f = Encoding.UTF8.GetString(Key.Decrypt(cb)).Split({Login_Sep}, StringSplitOptions.None)
        Catch ex As Exception
            Return Refuse("unreadable request: " & ex.Message)
        End Try
        If f.Length < 13 Then Return Refuse("short request")
        If f(1) <> Config.Value("Login_App_Code") Then Return Refuse("unknown app code")
        Dim user = f(2), pw = f(3), save_PW = f(7) = "1", packet = f(12)
        Dim device_ID As Long = 0
        Long.TryParse(f(4), device_ID)

        Dim a = If(String.IsNullOrWhiteSpace(user), Nothing, Get_Auth(user))
        If a Is Nothing OrElse String.IsNullOrWhiteSpace(a.Login_Name) Then Return Refuse("no user " & user)
        Dim ok As Boolean = Hash(a.Salt, pw) = a.Hash
        If Not ok AndAlso Not String.IsNullOrEmpty(packet) AndAlso packet = a.Remember Then ok = True
        If Not ok Then Return Refuse("wrong password for " & user)

        Dim pr = Store.T("personnel").Get(a.Per_ID)
        If pr Is Nothing Then Return Refuse("no personnel record for " & user)
        Dim per As New Personnel.Personnel__Detail
        per.Decompile_v5(pr.Data & "")
        If per.InActive OrElse per.Status = Sync.Sync_Status.Deleted OrElse per.Status = Sync.Sync_Status.Archived Then Return Refuse(user & " is not active")

        ' A device signing in for the first time (id 0) is given the next number.
        If device_ID = 0 Then
            Dim dt = Store.T("device_ids")
            device_ID = dt.Next_Num(1000)
            dt.Put(device_ID.ToString, device_ID, per.Emp_ID, f(9))
        End If

        Dim s As New Session With {.Token = Guid.NewGuid, .Per_ID = per.ID, .Emp_ID = per.Emp_ID, .MA_ID = per.MA_ID,
                                   .Device_ID = device_ID, .pKey = New_Code(), .Started = Now}
        For Each n In Section_Names
            s.Codes(n) = New_Code()
        Next
        Store.T("sessions").Put(s.Token.ToString, 0, s.Emp_ID, JsonConvert.SerializeObject(s))
        SyncLock Lock
            Index(s)
        End SyncLock

        ' "Remember me" without a stored packet: a new stamp, which the client keeps and sends next time.
        Dim stamp As String = ""
        If save_PW AndAlso String.IsNullOrEmpty(packet) Then
            a.Remember = New_Code() & New_Code()
            Put_Auth(a)
            stamp = a.Remember
        End If

        Dim user_Settings = Store.T("user_settings").Get(per.ID)
        Dim tk As New Security.Token With {.ID = s.Token, .Expire_On = Now.AddDays(1)}
        Dim fields As String() = {
            s.Codes("Sync"), s.Codes("Accounting"), s.Codes("Active_Jobs"), s.Codes("Location_Settings"),
            s.Codes("Personnel"), s.Codes("Reporting"),
            pr.Data, s.pKey, device_ID.ToString, If(user_Settings Is Nothing, "", user_Settings.Data),
            s.Codes("Advanced"), "", stamp, s.Codes("GPS"), s.Codes("TCode"), s.Codes("ICode"),
            JsonConvert.SerializeObject(tk)}
        Log.Write("signed in: " & user & " (" & per.ID & ", Emp_ID " & per.Emp_ID & ") device " & device_ID & " version " & f(5) & " from " & f(9))
        Return Key.Encrypt(Encoding.UTF8.GetBytes(String.Join(Reply_Sep, fields) & Reply_Sep))
    End Function

    Private Function New_Code() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 16).ToUpperInvariant
    End Function
#End Region

    ''' <summary>LogOff(lCode, Emp_ID, Device_ID, MA_ID): the sessions of that person on that device end.</summary>
    Public Sub LogOff(lCode As String, emp_ID As Long, device_ID As Long)
        If lCode <> Config.Value("Login_Code") Then Return
        SyncLock Lock
            For Each r In Store.T("sessions").All()
                Dim s = JsonConvert.DeserializeObject(Of Session)(r.Data)
                If s.Emp_ID = emp_ID AndAlso s.Device_ID = device_ID Then
                    Store.T("sessions").Remove(r.Key)
                    For Each c In s.Codes.Values
                        By_Code.Remove(c)
                    Next
                End If
            Next
        End SyncLock
        Log.Write("logged off: Emp_ID " & emp_ID & " device " & device_ID)
    End Sub
End Module

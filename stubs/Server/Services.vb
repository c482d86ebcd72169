' Stand-in server (TPopServer): the client's own WCF contracts, implemented here. The cloud
' contract (com.pulsar.full.clientI, path 1, and its twin com.pulsar.fullb.clientI, path 2, which
' the client switches to after a timeout), the sync contract, the old primary contract (low
' headers) and the reporting contract all lead to the same sign-in, sync log and handlers.
Imports System.ServiceModel
Imports WelroTra.com.pulsar
Imports WelroTra.PRIRELOR

Public Module Service_Core
    Public Function Connect() As String
        Return Config.Version_Number(Config.Value("Version_Min", "0*0")) & "*" & Config.Version_Number(Config.Value("Version_Current", "0*0"))
    End Function

    ''' <summary>A section request: its code must be one the sign-in handed out for that section (else Login_Failed, which the client retries).</summary>
    Public Function Run(section As String, token As Guid, x As Object, ByRef login_Failed As Boolean) As String
        Dim r = Req.From(section, token, x)
        If section = "RServer" Then
            ' The engine's RServer requests carry RServer_Code; Reports.Service.Mgr's the sign-in's Reporting code and token.
            r.Session = Sessions.Check("Reporting", r.eCode, token)
            If r.eCode <> Config.Value("RServer_Code") AndAlso r.Session Is Nothing Then login_Failed = True : Return ""
        Else
            r.Session = Sessions.Check(section, r.eCode, token)
            If r.Session Is Nothing Then
                Log.Write("refused " & section & " " & r.Header & ": unknown code")
                login_Failed = True
                Return ""
            End If
        End If
        Return Handlers.Handle(r)
    End Function

    Public Function Run_Primary(section As String, eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String, ByRef login_Failed As Boolean) As String
        Dim r As New Req With {.Section = section, .Header = header, .eCode = eCode, .s = {s1, s2}, .l = {l1, l2}}
        r.Session = Sessions.Check(section, eCode, Guid.Empty)
        If r.Session Is Nothing Then login_Failed = True : Return ""
        r.PID = r.Session.Per_ID
        r.EID = r.Session.Emp_ID
        Return Handlers.Handle(r)
    End Function
End Module

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Cloud_Service
    Implements full.clientI, fullb.clientI

    Private Shared Function F(section As String, token As Guid, x As Object) As full.Result_Details
        Dim failed As Boolean = False
        Dim res = Service_Core.Run(section, token, x, failed)
        Return New full.Result_Details With {.Result = res, .Login_Failed = failed}
    End Function
    Private Shared Function B(section As String, token As Guid, x As Object) As fullb.Result_Details
        Dim failed As Boolean = False
        Dim res = Service_Core.Run(section, token, x, failed)
        Return New fullb.Result_Details With {.Result = res, .Login_Failed = failed}
    End Function

    Public Function Connect() As String Implements full.clientI.Connect, fullb.clientI.Connect
        Return Service_Core.Connect()
    End Function
    Public Function Login__Secure(lCode As String, cb() As Byte) As Byte() Implements full.clientI.Login__Secure, fullb.clientI.Login__Secure
        Return Sessions.Login(lCode, cb)
    End Function
    Public Sub LogOff(lCode As String, pid As Long, did As Long, mid As Long) Implements full.clientI.LogOff, fullb.clientI.LogOff
        Sessions.LogOff(lCode, pid, did)
    End Sub
    ''' <summary>The backup check: this server is no backup.</summary>
    Public Function Global_Check(x As Guid) As String Implements full.clientI.Global_Check, fullb.clientI.Global_Check
        Return "0"
    End Function
    ''' <summary>The web sign-in has no caller in the program: refused.</summary>
    Public Function Login__Web(lCode As String, cb() As Byte) As Byte() Implements full.clientI.Login__Web, fullb.clientI.Login__Web
        Return Nothing
    End Function

    ' The tokened operations the client uses.
    Public Function Active_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Active_T
        Return F("Active_Jobs", Token, x)
    End Function
    Public Function Settings_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Settings_T
        Return F("Location_Settings", Token, x)
    End Function
    Public Function Personnel_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Personnel_T
        Return F("Personnel", Token, x)
    End Function
    Public Function Reporting_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Reporting_T
        Return F("Reporting", Token, x)
    End Function
    Public Function Accounting_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Accounting_T
        Return F("Accounting", Token, x)
    End Function
    Public Function Advanced_T(Token As Guid, x As full.Submit_Details) As full.Result_Details Implements full.clientI.Advanced_T
        Return F("Advanced", Token, x)
    End Function
    ' The untokened forms: the same, the code alone names the session.
    Public Function Active(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Active
        Return F("Active_Jobs", Guid.Empty, x)
    End Function
    Public Function Settings(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Settings
        Return F("Location_Settings", Guid.Empty, x)
    End Function
    Public Function Personnel(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Personnel
        Return F("Personnel", Guid.Empty, x)
    End Function
    Public Function Reporting(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Reporting
        Return F("Reporting", Guid.Empty, x)
    End Function
    Public Function Accounting(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Accounting
        Return F("Accounting", Guid.Empty, x)
    End Function
    Public Function Advanced(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Advanced
        Return F("Advanced", Guid.Empty, x)
    End Function
    Public Function Email_Action(x As full.Submit_Details) As full.Result_Details Implements full.clientI.Email_Action
        Return F("Email", Guid.Empty, x)
    End Function
    Public Function Submit(token As Guid, ma_id As Long, header As Integer, section As Integer, pageid As Long, s() As String, l() As Long, g() As Guid) As full.Result_Details Implements full.clientI.Submit
        Return F([Enum].GetName(GetType(WCF_Engine.Sections), section), token,
                 New full.Submit_Details With {.header = header, .s = s, .l = l, .g = g})
    End Function
    Public Function Register_Token(token As Guid, rCode As String) As full.Token_Result Implements full.clientI.Register_Token
        Return New full.Token_Result With {.Token = Guid.Empty}
    End Function

    ' Path 2 (fullb): the same operations.
    Public Function Active_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Active_T
        Return B("Active_Jobs", Token, x)
    End Function
    Public Function Settings_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Settings_T
        Return B("Location_Settings", Token, x)
    End Function
    Public Function Personnel_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Personnel_T
        Return B("Personnel", Token, x)
    End Function
    Public Function Reporting_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Reporting_T
        Return B("Reporting", Token, x)
    End Function
    Public Function Accounting_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Accounting_T
        Return B("Accounting", Token, x)
    End Function
    Public Function Advanced_T_B(Token As Guid, x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Advanced_T
        Return B("Advanced", Token, x)
    End Function
    Public Function Active_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Active
        Return B("Active_Jobs", Guid.Empty, x)
    End Function
    Public Function Settings_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Settings
        Return B("Location_Settings", Guid.Empty, x)
    End Function
    Public Function Personnel_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Personnel
        Return B("Personnel", Guid.Empty, x)
    End Function
    Public Function Reporting_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Reporting
        Return B("Reporting", Guid.Empty, x)
    End Function
    Public Function Accounting_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Accounting
        Return B("Accounting", Guid.Empty, x)
    End Function
    Public Function Advanced_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Advanced
        Return B("Advanced", Guid.Empty, x)
    End Function
    Public Function Email_Action_B(x As fullb.Submit_Details) As fullb.Result_Details Implements fullb.clientI.Email_Action
        Return B("Email", Guid.Empty, x)
    End Function
    Public Function Submit_B(token As Guid, ma_id As Long, header As Integer, section As Integer, pageid As Long, s() As String, l() As Long, g() As Guid) As fullb.Result_Details Implements fullb.clientI.Submit
        Return B([Enum].GetName(GetType(WCF_Engine.Sections), section), token,
                 New fullb.Submit_Details With {.header = header, .s = s, .l = l, .g = g})
    End Function
    Public Function Register_Token_B(token As Guid, rCode As String) As fullb.Token_Result Implements fullb.clientI.Register_Token
        Return New fullb.Token_Result With {.Token = Guid.Empty}
    End Function
End Class

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Sync_Service
    Implements WelroTra.com.pulsar.sync.syncI

    Private Shared Function Known(eCode As String) As Boolean
        Return Sessions.Check("Sync", eCode, Guid.Empty) IsNot Nothing
    End Function

    Public Function Collect_Max(eCode As String) As Long Implements WelroTra.com.pulsar.sync.syncI.Collect_Max
        If Not Known(eCode) Then Return 0
        Return SyncLog.Max()
    End Function
    Public Function Check_Updates_v2(eCode As String, Sync_ID As Long, EID As Long) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates_v2
        If Not Known(eCode) Then Return ""
        Return SyncLog.After(Sync_ID, CInt(Config.Value("Sync_Batch", "500")))
    End Function
    Public Function Check_Updates_v3(eCode As String, Sync_ID As Long, EID As Long) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates_v3
        If Not Known(eCode) Then Return ""
        Return SyncLog.After(Sync_ID, CInt(Config.Value("Sync_Batch", "500")))
    End Function
    Public Function Check_Updates(eCode As String, Sync_ID As Long, PID As String) As String Implements WelroTra.com.pulsar.sync.syncI.Check_Updates
        If Not Known(eCode) Then Return ""
        Return SyncLog.After(Sync_ID, CInt(Config.Value("Sync_Batch", "500")))
    End Function
    ''' <summary>The mobile app's forms: no caller in this program.</summary>
    Public Function Mobile_Check(eCode As String, Sync_ID As Long, EID As Long, did As String) As Byte() Implements WelroTra.com.pulsar.sync.syncI.Mobile_Check
        Return Nothing
    End Function
    Public Function Mobile_Check_v2(eCode As String, Sync_ID As Long, EID As Long, did As String) As Byte() Implements WelroTra.com.pulsar.sync.syncI.Mobile_Check_v2
        Return Nothing
    End Function
End Class

''' <summary>The old v5 contract: the client sends its lowest headers here (WCF_Engine.Send_This__*).</summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Primary_Service
    Implements primary.clientI

    Private Shared Function P(section As String, eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details
        Dim failed As Boolean = False
        Dim res = Service_Core.Run_Primary(section, eCode, header, l1, l2, s1, s2, failed)
        Return New primary.Result_Details With {.Result = res, .Login_Failed = failed}
    End Function

    Public Function Connect() As String Implements primary.clientI.Connect
        Return Service_Core.Connect()
    End Function
    Public Function Login__Secure(lCode As String, cb() As Byte) As Byte() Implements primary.clientI.Login__Secure
        Return Sessions.Login(lCode, cb)
    End Function
    Public Function Accounting(eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details Implements primary.clientI.Accounting
        Return P("Accounting", eCode, header, l1, l2, s1, s2)
    End Function
    Public Function Active_Jobs(eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details Implements primary.clientI.Active_Jobs
        Return P("Active_Jobs", eCode, header, l1, l2, s1, s2)
    End Function
    Public Function Location_Settings(eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details Implements primary.clientI.Location_Settings
        Return P("Location_Settings", eCode, header, l1, l2, s1, s2)
    End Function
    Public Function Reporting(eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details Implements primary.clientI.Reporting
        Return P("Reporting", eCode, header, l1, l2, s1, s2)
    End Function
    Public Function Personnel(eCode As String, header As Integer, l1 As Long, l2 As Long, s1 As String, s2 As String) As primary.Result_Details Implements primary.clientI.Personnel
        Return P("Personnel", eCode, header, l1, l2, s1, s2)
    End Function
End Class

''' <summary>The report server (section RServer, Reports.Service.Mgr): its code is the RServer_Code setting or the sign-in's Reporting code.</summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class Reporting_Service
    Implements reporting.IService1

    Public Function Send_Data(Token As Guid, x As reporting.Submit_Details) As reporting.Result_Details Implements reporting.IService1.Send_Data
        Dim failed As Boolean = False
        Dim res = Service_Core.Run("RServer", Token, x, failed)
        Return New reporting.Result_Details With {.Result = res, .Login_Failed = failed}
    End Function
End Class

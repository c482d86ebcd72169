Imports System.Configuration
Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' The stand-in server (stubs/Server, TPopServer.exe) started with a data folder of its own, and
' TPop's own engine (WCF_Engine) talking to it with TPop's own configuration: the sign-in, and a
' call saved (202) and read back (260, the call list 250, the sync log).

''' <summary>Starts TPopServer.exe from the test folder with a fresh data folder (seeded from ServerSeed), and connects the engine.</summary>
Public Class Server_Fixture
    Implements IDisposable

    Public ReadOnly Data As String = Path.Combine(Path.GetTempPath(), "tpopserver-test-" & Guid.NewGuid().ToString("N"))
    Private Server As Process
    Private ReadOnly Output As New Text.StringBuilder
    Public Connected As Integer = -1

    Public Sub New()
        ' Mono's System.Web puts its own configuration system in ConfigurationManager's place the
        ' first time a web-service proxy is made, and that one reads the runner's configuration, not
        ' this test's: one proxy is made here and the test's configuration put back, so TPop's WCF
        ' clients keep their endpoints.
        Dim cs = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic)
        Dim keep = cs?.GetValue(Nothing)
        Call New alsaVan_p.Service1().Dispose()
        If keep IsNot Nothing Then cs.SetValue(Nothing, keep)
        Start_Server()

        ' The program's version setup reads ver.dat beside it (Versioning.Setup_Version, a Friend
        ' member); then the engine's own connect: Connect() and the version check against it.
        Paths.Install = Path.GetDirectoryName(GetType(Server_Fixture).Assembly.Location) & Path.DirectorySeparatorChar
        GetType(Versioning).GetMethod("Setup_Version", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, Nothing)
        Dim done As New ManualResetEventSlim
        Dim h As WCF_Engine.Requester__Thread.ConnectedEventHandler = Sub(update)
                                                                          Connected = update
                                                                          done.Set()
                                                                      End Sub
        Dim d As WCF_Engine.Requester__Thread.DisconnectedEventHandler = Sub()
                                                                            Connected = 0
                                                                            done.Set()
                                                                        End Sub
        AddHandler WCF_Engine.Req.Connected, h
        AddHandler WCF_Engine.Req.Disconnected, d
        WCF_Engine.Connect(1)
        done.Wait(TimeSpan.FromSeconds(60))
        RemoveHandler WCF_Engine.Req.Connected, h
        RemoveHandler WCF_Engine.Req.Disconnected, d
        If Connected <> 1 Then
            ' What the engine logged away: the error of making its client from the configuration.
            Try
                Call New com.pulsar.full.clientIClient("BasicHttpBinding_clientI2").Connect()
            Catch ex As Exception
                Connect_Error = ex.GetType().Name & ": " & ex.Message & If(TypeOf ex Is ReflectionTypeLoadException,
                    " " & String.Join("; ", CType(ex, ReflectionTypeLoadException).LoaderExceptions.Select(Function(x) x.Message).Distinct()), "")
            End Try
        End If
    End Sub

    ''' <summary>Starts TPopServer.exe on the data folder, once the port TPop's configuration names is free.</summary>
    Private Sub Start_Server()
        Dim here = Path.GetDirectoryName(GetType(Server_Fixture).Assembly.Location)
        Dim exe = Path.Combine(here, "TPopServer.exe")
        Dim port = New Uri(Client_Address()).Port
        ' A server just stopped (Restart) may hold the port a moment longer.
        For attempt = 1 To 20
            Dim probe As New TcpListener(IPAddress.Loopback, port)
            Try
                probe.Start()
                probe.Stop()
                Exit For
            Catch ex As SocketException
                If attempt = 20 Then Throw New InvalidOperationException("Port " & port & " is in use: stop the running TPopServer before the tests.")
                Thread.Sleep(500)
            End Try
        Next

        Dim onMono = Type.GetType("Mono.Runtime") IsNot Nothing
        Dim psi As New ProcessStartInfo(If(onMono, "mono", exe), If(onMono, """" & exe & """ ", "") & "--data """ & Data & """") With {
            .WorkingDirectory = here, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim listening As New ManualResetEventSlim
        Server = New Process With {.StartInfo = psi}
        AddHandler Server.OutputDataReceived, Sub(s, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock Output
                                                      Output.AppendLine(e.Data)
                                                  End SyncLock
                                                  If e.Data.Contains("TPopServer listening") Then listening.Set()
                                              End Sub
        AddHandler Server.ErrorDataReceived, Sub(s, e)
                                                 If e.Data Is Nothing Then Return
                                                 SyncLock Output
                                                     Output.AppendLine(e.Data)
                                                 End SyncLock
                                             End Sub
        Server.Start()
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()
        If Not listening.Wait(TimeSpan.FromSeconds(90)) Then
            Dispose()
            Throw New InvalidOperationException("TPopServer did not start:" & vbLf & Log_Text())
        End If
    End Sub

    ''' <summary>Stops the server and starts it again on the same data folder: what it kept must come back.</summary>
    Public Sub Restart()
        Stop_Server()
        Start_Server()
    End Sub

    Private Sub Stop_Server()
        Try
            If Not Server.HasExited Then Server.Kill()
            Server.WaitForExit(10000)
        Catch
        End Try
    End Sub

    ''' <summary>Why the engine could not connect, when it could not.</summary>
    Public Connect_Error As String = ""

    ''' <summary>The address TPop's configuration gives its cloud endpoint.</summary>
    Private Shared Function Client_Address() As String
        Dim client = CType(System.Configuration.ConfigurationManager.GetSection("system.serviceModel/client"), ServiceModel.Configuration.ClientSection)
        For Each ep As ServiceModel.Configuration.ChannelEndpointElement In client.Endpoints
            If ep.Name = "BasicHttpBinding_clientI2" Then Return ep.Address.ToString()
        Next
        Throw New InvalidOperationException("no BasicHttpBinding_clientI2 endpoint in TPop's configuration")
    End Function

    ''' <summary>The server's output so far; given a text, once that text is in it or ten seconds have passed (the output is read on a thread of its own).</summary>
    Public Function Log_Text(Optional awaited As String = "") As String
        Dim until = Now.AddSeconds(10)
        Do
            SyncLock Output
                If Output.ToString().Contains(awaited) OrElse Now > until Then Return Output.ToString()
            End SyncLock
            Thread.Sleep(100)
        Loop
    End Function

    ''' <summary>The engine's sign-in (Requester__Thread.Login, which the sign-in screen calls): the Login_Result it raises.</summary>
    Public Function Sign_In(user As String, password As String) As (Result As Integer, Message As String)
        If Connected <> 1 Then Return (-1, "not connected: " & Connect_Error)
        Dim done As New ManualResetEventSlim
        Dim res As Integer = -1
        Dim msg As String = "no answer"
        Dim h As WCF_Engine.Requester__Thread.Login_ResultEventHandler = Sub(r, e)
                                                                             res = r
                                                                             msg = e
                                                                             done.Set()
                                                                         End Sub
        AddHandler WCF_Engine.Req.Login_Result, h
        Try
            GetType(WCF_Engine.Requester__Thread).GetMethod("Login", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public) _
                .Invoke(WCF_Engine.Req, New Object() {user, password, password, False, ""})
            done.Wait(TimeSpan.FromSeconds(60))
        Finally
            RemoveHandler WCF_Engine.Req.Login_Result, h
        End Try
        Return (res, msg)
    End Function

    ''' <summary>A setting of TPop's My.Settings (a Friend class, so read through its Default instance).</summary>
    Public Shared Function TPop_Setting(name As String) As String
        Dim t = GetType(WCF_Engine).Assembly.GetType("WelroTra.My.MySettings")
        Dim settings = CType(t.GetProperty("Default", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Nothing), ApplicationSettingsBase)
        Return CStr(settings(name))
    End Function

    ''' <summary>A private field of the engine's Syncer (the codes the sign-in gave it).</summary>
    Public Shared Function Syncer_Field(name As String) As Object
        Return GetType(WCF_Engine.Syncer__Thread).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(WCF_Engine.Syncer)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Stop_Server()
        Try
            Directory.Delete(Data, True)
        Catch
        End Try
    End Sub
End Class

Partial Public Class ServerTests
    Implements IClassFixture(Of Server_Fixture)

    Private ReadOnly F As Server_Fixture

    Public Sub New(fixture As Server_Fixture)
        F = fixture
    End Sub

    <Fact>
    Public Sub Connect_Passes_The_Version_Check()
        Assert.True(F.Connected = 1, "Connected(" & F.Connected & ") " & F.Connect_Error)
    End Sub

    <Fact>
    Public Sub Sign_In_With_The_Seeded_Administrator_Succeeds()
        Dim r = F.Sign_In("admin", "pulsar")
        Assert.True(r.Result = 1, "sign-in failed: " & r.Message & vbLf & F.Log_Text())
        Assert.Equal("ADMIN", CStr(Server_Fixture.Syncer_Field("Per_ID")))
        Assert.Equal(1001L, CLng(Server_Fixture.Syncer_Field("Emp_ID")))
    End Sub

    <Fact>
    Public Sub Sign_In_With_A_Wrong_Password_Is_Refused()
        Dim r = F.Sign_In("admin", "not-the-password")
        Assert.Equal(0, r.Result)
        Assert.Equal("Invalid Username and/or PW", r.Message)
    End Sub

    <Fact>
    Public Sub A_Saved_Call_Is_Read_Back()
        Dim r = F.Sign_In("admin", "pulsar")
        Assert.True(r.Result = 1, "sign-in failed: " & r.Message & vbLf & F.Log_Text())

        Dim syCode = CStr(Server_Fixture.Syncer_Field("syCode"))
        Dim emp = CLng(Server_Fixture.Syncer_Field("Emp_ID"))
        Dim sync As New com.pulsar.sync.syncIClient
        Dim before = sync.Collect_Max(syCode)

        ' A new call as the call screen sends it: Compile_4, 3DES-Base64 with the program's key (202).
        Dim c As New Call_old__Detail
        c.Call_UID = Guid.NewGuid
        c.Cus_Name = "Test Caller"
        c.Phone_CallBack = "2175550123"
        c.Task = "Lockout"
        c.Address = "1 Main St"
        c.Loc_ID = 1
        c.Loc = "Springfield"
        Dim td As New cls_TripleDes(Server_Fixture.TPop_Setting("TripleDES_Key"))
        ' The call screen closes on "True" (frm_CallScreen_New's reply to 202).
        Dim reply = WCF_Engine.Send_Data__Direct__PHASOUT(202, td.Encrypt_B64(c.Compile_4()), "", 0, 0, c.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs)
        Assert.True(reply = "True", "202 replied """ & reply & """" & vbLf & F.Log_Text())

        ' Read back as the Syncer does (260 by Call_UID), into the board's Call__Detail.
        Dim rec = WCF_Engine.Send_Data__Direct(260, 0, WCF_Engine.Sections.Active_Jobs, Nothing, Nothing, {c.Call_UID})
        Assert.NotEqual("X", rec)
        Dim back As New Calls.Call__Detail
        back.DeCompile_5(String.Copy(rec))
        Assert.Equal(c.Call_UID, back.Call_UID)
        Dim call_ID = back.Call_ID
        Assert.True(call_ID > 0)
        Assert.Equal("Test Caller", back.Cus_Name)
        Assert.Equal("Lockout", back.Task)
        Assert.Equal(1L, back.Loc_ID)

        ' By Call_ID (252), and in the call list's load (250).
        Assert.Equal(rec, WCF_Engine.Send_Data__Direct(252, 0, WCF_Engine.Sections.Active_Jobs, Nothing, {call_ID}, Nothing))
        Dim list = WCF_Engine.Send_Data__Direct(WCF_Engine.Commands.Get_Call_List, 0, WCF_Engine.Sections.Active_Jobs, {"TRUE"}, {0}, Nothing)
        Assert.Contains(c.Call_UID.ToString, list)

        ' Announced in the sync log as a new call (70) for the Syncer to fetch.
        Dim updates = sync.Check_Updates_v3(syCode, before, emp)
        Dim found As Boolean = False
        Do Until String.IsNullOrEmpty(updates)
            Dim si As New Sync.Sync_Detail
            si.DeCompile(updates)
            If si.Data_Header = 70 AndAlso si.Target_UID = c.Call_UID AndAlso si.Target_ID = call_ID Then found = True
        Loop
        Assert.True(found, "no sync entry 70 for the call")

        ' A change from the board (210, Compile_5) is kept and announced as 1031.
        back.Cus_Name = "Test Caller Changed"
        WCF_Engine.Send_Data__Direct__PHASOUT(210, td.Encrypt_B64(back.Compile_5()), "ADMIN", 0, 0, back.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs)
        Dim changed As New Calls.Call__Detail
        changed.DeCompile_5(WCF_Engine.Send_Data__Direct(260, 0, WCF_Engine.Sections.Active_Jobs, Nothing, Nothing, {c.Call_UID}))
        Assert.Equal("Test Caller Changed", changed.Cus_Name)
        Assert.Contains("]sa}q", sync.Check_Updates_v3(syCode, before + 1, emp))
    End Sub
End Class

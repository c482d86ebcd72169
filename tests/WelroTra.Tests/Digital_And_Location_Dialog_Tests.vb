Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports WelroTra
Imports WelroTra.PRIRELOR
Imports Xunit

' A digital offer's answer when the call screen is gone, a Swoop GPS ping's account options, a Swoop
' accept's long-ETA reason, a Swoop job's driver assignment, and the single-location dialog's Accept
' before a pick.
Public Class Digital_And_Location_Dialog_Tests
    Public Sub New()
        Signed_In()
    End Sub

    ''' <summary>A LanneRo accept whose call screen was closed before the club's answer came: the worker ends quietly and still reports the status.</summary>
    <Fact>
    Public Sub A_LanneRo_Answer_After_The_Call_Screen_Closed_Does_Not_Throw()
        Dim f As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Digital, New Call_old__Detail, "", "", Nothing, "", "", "", "", "", False, "", False, 1)
        Dim di As New Digital.NewCall_Interface(f)
        f.Dispose()
        Dim dt = GetType(Digital.NewCall_Interface).GetNestedType("DSettings", BindingFlags.NonPublic)
        Dim o = Activator.CreateInstance(dt)
        dt.GetField("Keys").SetValue(o, "2015***Ford")
        Dim run = GetType(Digital.NewCall_Interface).GetMethod("Process__LanneRo__Thread", BindingFlags.Instance Or BindingFlags.NonPublic)
        Sent()
        Dim ex = Record.Exception(Sub() run.Invoke(di, {o}))
        Assert.Null(ex)
        Assert.Equal(CInt(WCF_Engine.xPacket.Digital__Status), Sent().Single().header)
    End Sub

    ''' <summary>A Swoop GPS ping by account sends the account's two options, not the driver id.</summary>
    <Fact>
    Public Sub A_Swoop_GPS_Ping_By_Account_Sends_Both_Account_Options()
        Dim ad As New Digital.Account__Detail With {.Account = "Sybevia-Swoop", .Option1 = "opt-one", .Option2 = "opt-two"}
        Dim sent = Swoop_Sends(Sub() Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "send_GPS_Ping", "veh1", ad, 30.15D, -81.6D, "driver-9"))
        Assert.Contains(sent, Function(b) b.Contains(">opt-two<"))
        Assert.DoesNotContain(sent, Function(b) b.Contains("driver-9"))
    End Sub

    ''' <summary>A Swoop accept with a long-ETA reason (bad traffic, 403) sends that reason with the acceptance.</summary>
    <Fact>
    Public Sub A_Swoop_Accept_With_A_Traffic_Reason_Sends_The_Reason()
        Dim ad As New Digital.Account__Detail With {.Account = "Sybevia-Swoop", .Option1 = "opt-one", .Option2 = "opt-two"}
        Dim sent = Swoop_Sends(Sub() Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "send_Swoop_Accept", "job-1", ad, 45, 403, ""))
        Assert.Contains(sent, Function(b) b.Contains("AcceptJobWithReason") AndAlso b.Contains("Traffic"))
    End Sub

    ''' <summary>The single-location dialog's Accept does nothing until a location is picked (callers read Selected_Loc on OK).</summary>
    <Fact>
    Public Sub Single_Location_Accept_Before_A_Pick_Does_Not_Return_OK()
        Using f As New frm_Location_Selection_Single(Pulsar_Call_Screen.Per.mod_Per.Access_Levels.Location)
            f.Show()
            Ctl(Of Button)(f, "buttAccept").PerformClick()
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
            Assert.Null(f.Selected_Loc)
        End Using
    End Sub

    ''' <summary>A Swoop job whose first status sent is EnRoute still has its driver assigned before the status goes.</summary>
    <Fact>
    Public Sub A_Swoop_Job_First_Seen_En_Route_Assigns_The_Driver()
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Tech_Direct = "Bob Smith"}
        Dim sent = Swoop_Sends(Sub() Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "set_Status", "job-57*opt-one*opt-two*", "EnRoute", c, New Location.Location__Detail, False))
        Assert.Contains(sent, Function(b) b.Contains("UpdateJobDriver"))
        Assert.Contains(sent, Function(b) b.Contains("UpdateJobStatus"))
    End Sub

    ''' <summary>A Swoop driver assignment that failed is sent again when the tech is directed again.</summary>
    <Fact>
    Public Sub A_Failed_Swoop_Driver_Assignment_Is_Tried_Again()
        Dim uid = Guid.NewGuid
        Dim sent = Swoop_Sends(Sub()
                                   For i = 1 To 2
                                       Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "direct_Tech", "job-71*opt-one*opt-two*", "Bob Smith", New Location.Location__Detail, uid, False)
                                   Next
                               End Sub)
        Assert.Equal(2, sent.Where(Function(b) b.Contains("UpdateJobDriver")).Count())
    End Sub

    ''' <summary>Runs run (a Swoop send) against a stand-in outbound service that answers every send with a failed (500) result; returns the bodies sent.</summary>
    Private Function Swoop_Sends(run As Action) As List(Of String)
        Dim port = New Sockets.TcpListener(IPAddress.Loopback, 0)
        port.Start()
        Dim url = "http://127.0.0.1:" & CType(port.LocalEndpoint, IPEndPoint).Port & "/"
        port.Stop()
        Dim http As New HttpListener
        http.Prefixes.Add(url)
        http.Start()
        Dim bodies As New List(Of String)
        Dim serve As New Threading.Thread(Sub()
                                              Try
                                                  Do
                                                      Dim x = http.GetContext()
                                                      bodies.Add(New IO.StreamReader(x.Request.InputStream).ReadToEnd())
                                                      Dim b = Text.Encoding.UTF8.GetBytes("<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><send_Packet_v2Response xmlns=""http://tempuri.org/""><send_Packet_v2Result>500Ou0FdownOu0F;pefJ</send_Packet_v2Result></send_Packet_v2Response></s:Body></s:Envelope>")
                                                      x.Response.ContentType = "text/xml; charset=utf-8"
                                                      x.Response.OutputStream.Write(b, 0, b.Length)
                                                      x.Response.Close()
                                                  Loop
                                              Catch
                                              End Try
                                          End Sub) With {.IsBackground = True}
        serve.Start()
        Dim at = Asm.GetType("WelroTra.PRIRELOR.Outbound.Actions", True)
        Dim conn = at.GetField("Connection", BindingFlags.Static Or BindingFlags.NonPublic)
        Dim setUp = at.GetField("Connection_Is_Setup", BindingFlags.Static Or BindingFlags.NonPublic)
        Try
            ' The test project has no reference to System.ServiceModel: the binding and address are made by name.
            Dim sm = Assembly.Load("System.ServiceModel, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
            Dim binding = Activator.CreateInstance(sm.GetType("System.ServiceModel.BasicHttpBinding", True))
            Dim address = Activator.CreateInstance(sm.GetType("System.ServiceModel.EndpointAddress", True), url)
            conn.SetValue(Nothing, Activator.CreateInstance(Asm.GetType("WelroTra.com.outbound2.Service1Client", True), binding, address))
            setUp.SetValue(Nothing, True)
            run()
            Return bodies
        Finally
            http.Close()
            conn.SetValue(Nothing, Nothing)
            setUp.SetValue(Nothing, False)
        End Try
    End Function

    ''' <summary>A Swoop status whose send failed (500) is sent again when the same status is set again.</summary>
    <Fact>
    Public Sub A_Failed_Swoop_Status_Is_Sent_Again()
        Dim c As New Calls.Call__Detail With {.Call_UID = Guid.NewGuid, .Tech_Direct = "Bob Smith"}
        Dim sent = Swoop_Sends(Sub()
                                   For i = 1 To 2
                                       Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "set_Status", "job-77*opt-one*opt-two*", "EnRoute", c, New Location.Location__Detail, False)
                                   Next
                               End Sub)
        Assert.Equal(2, sent.Where(Function(b) b.Contains("UpdateJobStatus")).Count())
    End Sub

    ''' <summary>A Swoop job's contacts lookup whose fetch failed returns False (the caller then offers a retry) instead of throwing.</summary>
    <Fact>
    Public Sub A_Failed_Swoop_Job_Contacts_Lookup_Returns_False()
        Dim result As Object = Nothing
        Dim ex = Record.Exception(Sub() Swoop_Sends(Sub() result = Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "get_Job_Contacts", "opt-one", "opt-two", "job-84", New TextBox, New TextBox, False)))
        Assert.Null(ex)
        Assert.Equal(False, result)
    End Sub

    ''' <summary>A tech's Swoop driver and vehicle ids updated a second time are the ones looked up after.</summary>
    <Fact>
    Public Sub Updated_Swoop_Driver_And_Vehicle_Ids_Are_The_Ones_Looked_Up()
        Dim per = Guid.NewGuid.ToString
        Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "update_User_Vehicle_IDs", "driver-1", "vehicle-1", per)
        Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "update_User_Vehicle_IDs", "driver-2", "vehicle-2", per)
        Dim args As Object() = {"", "", per}
        Friend_Call("WelroTra.PRIRELOR.Digital.Swoop", "set_User_Vehicle_IDs", args)
        Assert.Equal(New Object() {"driver-2", "vehicle-2"}, New Object() {args(0), args(1)})
    End Sub
End Class

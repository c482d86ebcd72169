' TPopServer: the stand-in for the maker's servers, which can't be had. It hosts TPop's own WCF
' contracts with basicHttpBinding on this machine (the addresses TPop's app.config names), signs
' users in against its personnel, keeps everything the program saves in its data folder and
' announces each save in the sync log. Start it before TPop:
'     cd bin && mono TPopServer.exe   (or: mono TPopServer.exe --data <folder>)
Imports System.ServiceModel
Imports System.Threading
Imports WelroTra.com.pulsar

Public Module Program
    Private ReadOnly Hosts As New List(Of ServiceHost)

    ''' <summary>"--data folder" keeps the data there instead of in the Data_Folder setting's folder (the tests use their own).</summary>
    Public Function Main(args As String()) As Integer
        Dim data As String = Nothing
        For i = 0 To args.Length - 2
            If args(i) = "--data" Then data = args(i + 1)
        Next
        Try
            Start(data)
        Catch ex As Exception
            Console.Error.WriteLine("TPopServer could not start: " & ex.ToString())
            Return 1
        End Try
        ' Runs until killed (no console is needed, so it can run in the background).
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    ''' <summary>Opens the store (seeding it on the first run) and starts the services.</summary>
    Public Sub Start(Optional data As String = Nothing)
        If String.IsNullOrEmpty(data) Then data = Config.Folder("Data_Folder", "ServerData")
        Store.Open(data)
        Log.Open(data)
        SyncLog.Open(data)
        Seed.Run(Config.Folder("Seed_Folder", "ServerSeed"))
        Admin_Store.Load_Makes_Models()
        Sessions.Open()

        Dim bind As New BasicHttpBinding With {.MaxReceivedMessageSize = Integer.MaxValue, .MaxBufferSize = Integer.MaxValue,
                                               .MaxBufferPoolSize = Integer.MaxValue}
        bind.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        bind.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        bind.ReaderQuotas.MaxBytesPerRead = Integer.MaxValue
        bind.ReaderQuotas.MaxDepth = 128
        bind.ReaderQuotas.MaxNameTableCharCount = Integer.MaxValue

        ' Under Mono each hosted endpoint's receive loop holds a pool thread: enough threads from the start, or a request waits until its client gives up.
        ThreadPool.SetMinThreads(Math.Max(64, Environment.ProcessorCount), 64)
        Host(New Cloud_Service, bind, {(GetType(full.clientI), Config.Value("Path_Full", "pulsar/full")),
                           (GetType(fullb.clientI), Config.Value("Path_FullB", "pulsar/fullb"))})
        Host(New Sync_Service, bind, {(GetType(WelroTra.com.pulsar.sync.syncI), Config.Value("Path_Sync", "pulsar/sync"))})
        Host(New Primary_Service, bind, {(GetType(primary.clientI), Config.Value("Path_Primary", "pulsar/primary"))})
        Host(New Reporting_Service, bind, {(GetType(reporting.IService1), Config.Value("Path_Reporting", "pulsar/reporting"))})
        Host(New Other_Service, bind, {(GetType(IOther), Config.Value("Path_Other", "Other_p/other.asmx"))})
        Host(New TorbeRia_Service, bind, {(GetType(ITorbeRia_Payables), Config.Value("Path_TorbeRia", "torbeRia_p/Service1.asmx")),
                                          (GetType(IZip_Codes), Config.Value("Path_TorbeRia", "torbeRia_p/Service1.asmx"))})
        Host(New AlsaVan_Service, bind, {(GetType(IAlsaVan), Config.Value("Path_AlsaVan", "alsaVan_p/Service1.asmx")),
                                         (GetType(IAlsaVan_Services), Config.Value("Path_AlsaVan", "alsaVan_p/Service1.asmx"))})
        Host(New Reports_Service, bind, {(GetType(IReports), Config.Value("Path_Reports", "Reports_p/reports.asmx")),
                                         (GetType(IReports_Parts), Config.Value("Path_Reports", "Reports_p/reports.asmx")),
                                         (GetType(IReports_Totals), Config.Value("Path_Reports", "Reports_p/reports.asmx"))})
        Host(New Parts_Service, bind, {(GetType(IParts), Config.Value("Path_Parts", "Parts_p/parts.asmx"))})
        Host(New Torsarix_Service, bind, {(GetType(WelroTra.com.digital.torsarix.outbound.Iobound), Config.Value("Path_Torsarix", "torsarix/outbound"))})
        Host(New TowMagic_Service, bind, {(GetType(WelroTra.com.towmagic.outbound.IService1), Config.Value("Path_TowMagic", "towmagic/outbound"))})
        Host(New Outbound2_Service, bind, {(GetType(IOutbound2), Config.Value("Path_Outbound2", "outbound2"))})
        Host(New Email_Service, bind, {(GetType(IEmailport), Config.Value("Path_Emailport", "pulsar/emailport"))})
        Host(New Gps_Service, bind, {(GetType(ICynelix_Gps), Config.Value("Path_Cynelix_Gps", "cynelix/gps"))})
        Host(New Gps_V2_Service, bind, {(GetType(IGps), Config.Value("Path_Gps", "gps"))})
        Host(New Lanmenix_Service, bind, {(GetType(ILanmenix), Config.Value("Path_Lanmenix", "lanmenix/outbound"))})
        Host(New Mirror_Service, bind, {(GetType(IMirror), Config.Value("Path_Mirror", "pulsar/mirror"))})
        Host(New Cynelix_Connect_Service, bind, {(GetType(ICynelix_Connect), Config.Value("Path_Cynelix_Connect", "cynelix/connect"))})
        Log.Write("TPopServer listening on " & Config.Base_Address & " (data in " & data & ")")
    End Sub

    Private Sub Host(service As Object, bind As BasicHttpBinding, endpoints As (Contract As Type, Path As String)())
        Dim h As New ServiceHost(service)
        For Each ep In endpoints
            h.AddServiceEndpoint(ep.Contract, bind, Config.Base_Address & ep.Path)
            Log.Write("  " & ep.Contract.FullName & " at " & Config.Base_Address & ep.Path)
        Next
        h.Open()
        Hosts.Add(h)
    End Sub

    Public Sub [Stop]()
        For Each h In Hosts
            Try
                h.Close()
            Catch
                h.Abort()
            End Try
        Next
        Hosts.Clear()
    End Sub
End Module

' Core holds the client's process-wide shared state: flags, identifiers, and one reusable instance
' of each main window. Each Open method reuses its window, or rebuilds it once it has been
' disposed. Setup must run at startup. It loads or creates the device ID, starts the EI and report
' managers, sends the login message and subscribes to server responses. Cleanup reverses this at
' exit by setting Shutdown, unsubscribing and disposing the open windows. Responses tagged with
' My_ID are moved onto the call board's UI thread and open invoice windows.
Imports System.IO
Imports WelroTra.com.cynelix.gps
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR.Loggingx

Namespace PRIRELOR
Public Class Core
    Public Shared TEST_MODE As Boolean = False
    Public Shared TEST_MODE_PATH As Integer = 2
    Public Shared DISABLE_EMAIL As Boolean = False
    Friend Const Fantasy_Land__ID As Long = 201002101605558713L
    Friend Const Admin_MA As Long = 100000002
    Public Shared Selected_Font_Size As Single
    Public Shared FORCE_SERVER_MODE As Boolean = False
    Public Const TEST_MODE__Digital As Boolean = False
    Public Const TEST_MODE__Digitals_Always_Successful As Boolean = False
    Friend Shared is_Server As Boolean = False
    Public Const TEST_OUTAGE As Boolean = False
    Friend Shared is_Backup_Server As Boolean = False
    ''' <summary>
    ''' Evaluated once when the class is first touched, so the value stays fixed for the whole
    ''' process.
    ''' </summary>
    Public Shared My_Connection_ID As Long = Misc.Get_Special_ID
    ''' <summary>
    ''' Stays empty until Setup calls Setup_Device_ID. Login and logoff both send it, so it must be
    ''' set before either runs.
    ''' </summary>
    Friend Shared Device_ID As Guid = Guid.Empty
    Friend Shared My_Stats As frm_My_Stats = Nothing
    Friend Shared Contact_BB As frm_Contact_BB = Nothing
    Friend Shared Alarm_Settings As frm_Alarms = Nothing
    Friend Shared Contact_GOA As frm_GOA = Nothing
    Friend Shared Accounting_Payroll__Digital As frm_Digital_Accounting = Nothing
    Friend Shared Access_Profiles_Frm As frm_AccessProfiles = Nothing
    Friend Shared Accounting_Payroll__V7 As frm_Accounting_v7 = Nothing
    Friend Shared Keyword_Search As frm_Call_Search_v6 = Nothing
    Friend Shared Call_Search_Cloud As frm_CallSearch_Cloud = Nothing
    Friend Shared Call_Search As frm_CallSearch = Nothing
    Friend Shared Live_Map As frm_Live_Map = Nothing
    Friend Shared Memos_Page As frm_Memos = Nothing
    Friend Shared Reports As frm_Report
    Friend Shared Navitagor_Window As frm_Navigator = Nothing
    Friend Shared Navitagor__Live As Boolean = False
    Friend Shared Inventory_Control As frm_Inventory = Nothing
    Friend Shared SVP As frm_SVP2 = Nothing
    Friend Shared Clipboarded_Call_UID As Guid = Guid.Empty
    Friend Shared Include_Disabled_Locationas As Boolean = False
    ''' <summary>
    ''' Starts True and is cleared at the start of Setup, so it stays True only until startup
    ''' begins.
    ''' </summary>
    Friend Shared Load_InProgress As Boolean = True
    ''' <summary>
    ''' Created on first use by get_GPS_Con. It is reset to Nothing after a failure, so the next
    ''' call tries a fresh connection.
    ''' </summary>
    Private Shared GPS_Con As GPS_FetchIClient = Nothing
    Friend Shared RSO As frm_RSO = Nothing
    Public Const IGNORE_OLD As Boolean = False
    ''' <summary>
    ''' A new value is generated per process, so each run of the client gets its own session.
    ''' </summary>
    Public Shared Session_ID As Guid = Guid.NewGuid
    ''' <summary>
    ''' Server responses whose Page_ID equals this value are the only ones Connection__Response acts
    ''' on.
    ''' </summary>
    Public Const My_ID As Long = 7777777
    Private Const FILE_TAG As String = "Core"

    ''' <summary>
    ''' Read through to the local settings on every access, so a change there shows up immediately.
    ''' </summary>
    Friend Shared ReadOnly Property Default_MA As Master_Account.Master_Account__Detail
        Get
            Return mod_Local.My_Settings.MeMe.Default_MA
        End Get
    End Property

    ''' <summary>
    ''' Set by Cleanup as its first step, so other code can tell the client is closing down.
    ''' </summary>
    Public Shared Property Shutdown As Boolean = False

    Private Shared Loading_Popup As frm_Loading2 = Nothing
    Private Shared Loading_PB As frm_Loading_PB = Nothing


    ''' <summary>
    ''' Builds the popup only when none exists. Loading__End disposes it and clears the field, so
    ''' the next Start builds a new one.
    ''' </summary>
    Friend Shared Sub Loading__Start()
        If IsNothing(Loading_Popup) Then Loading_Popup = New frm_Loading2
        Loading_Popup.Visible = True
    End Sub

    Friend Shared Sub Loading__End()
        Loading_Popup.Close()
        Loading_Popup.Dispose()
        Loading_Popup = Nothing
    End Sub

    ''' <summary>
    ''' iMax is applied only when the progress form is created. If a progress form still exists from
    ''' an earlier Start that was never ended, its old maximum stays.
    ''' </summary>
    Friend Shared Sub Loading__PB__Start(iMax As Integer)
        If IsNothing(Loading_PB) Then
            Loading_PB = New frm_Loading_PB
            Loading_PB.ProgressBar1.Maximum = iMax
        End If
        Loading_PB.Visible = True
    End Sub

    ''' <summary>
    ''' Invoke runs Update_PB on the progress form's own UI thread. Any exception is swallowed, for
    ''' example when no progress form is open.
    ''' </summary>
    Friend Shared Sub Loading__PB__Update(i As Integer)
        Try
            Loading_PB.Invoke(New PassIntDelegate(AddressOf Loading_PB.Update_PB), i)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When screen scaling support is off, the form keeps its font family and takes
    ''' Selected_Font_Size. setupSelected_Font_Size must run first, because until then the size is
    ''' the default 0.
    ''' </summary>
    Friend Shared Sub setDefault_Font(f As Form)
        If Not Settingsx.Core_Settings.ScreenScalingSupport Then
            f.Font = New Font(f.Font.FontFamily, Selected_Font_Size)
        End If
    End Sub

    Friend Shared Sub setDefault_Font(u As UserControl)
        If Not Settingsx.Core_Settings.ScreenScalingSupport Then
            u.Font = New Font(u.Font.FontFamily, Selected_Font_Size)
        End If
    End Sub

    ''' <summary>
    ''' Maps the saved size setting to points: Small is 8.25, Medium is 10, and Large or any
    ''' unrecognised value is 12.
    ''' </summary>
    Friend Shared Sub setupSelected_Font_Size()
        Select Case Settingsx.Core_Settings.Screen_Font_Size
            Case Settingsx.Core_Settings.Screen_Font_Sizes.Small
                Selected_Font_Size = 8.25F
            Case Settingsx.Core_Settings.Screen_Font_Sizes.Medium
                Selected_Font_Size = 10
            Case Settingsx.Core_Settings.Screen_Font_Sizes.Large
                Selected_Font_Size = 12
            Case Else
                Selected_Font_Size = 12
        End Select
    End Sub

    ''' <summary>
    ''' Same marshalling as the integer overload, but it updates the progress label text. Failures
    ''' are ignored.
    ''' </summary>
    Friend Shared Sub Loading__PB__Update(slabel As String)
        Try
            Loading_PB.Invoke(New PassStringDelegate(AddressOf Loading_PB.Update_Label), slabel)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Errors while closing are swallowed, but the field is cleared only if Close and Dispose both
    ''' succeed.
    ''' </summary>
    Friend Shared Sub Loading__PB__End()
        Try
            Loading_PB.Close()
            Loading_PB.Dispose()
            Loading_PB = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Callers must check for Nothing. An exception while creating or opening the client is logged,
    ''' the cached client is dropped, and the call falls through to return Nothing.
    ''' </summary>
    Friend Shared Function get_GPS_Con() As GPS_FetchIClient
        Try
            If IsNothing(GPS_Con) Then
                GPS_Con = New GPS_FetchIClient
                GPS_Con.Open()
            End If
            Return GPS_Con
        Catch ex As Exception
            Logger.Record(ex, "GPS Connection", FILE_TAG, True)
            GPS_Con = Nothing
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' The three Cut calls are expected to read successive dot-separated fields of the version. So
    ''' version 5.2.3 with minor version 4 packs to 5*1000000 + 2*10000 + 3*100 + 4 = 5020304. The
    ''' weights keep the fields apart only while the second field stays below 100, and the third
    ''' field and minor version stay small enough not to overlap.
    ''' </summary>
    Public Shared Function Check_Version(s As String) As Integer
        Dim local_version As String = Versioning.Current_Version
        Dim local_ver As Integer = 0

        local_ver += mod_General.sInt(mod_General.Cut(local_version, ".")) * 1000000
        local_ver += mod_General.sInt(mod_General.Cut(local_version, ".")) * 10000
        local_ver += mod_General.sInt(mod_General.Cut(local_version, ".")) * 100
        local_ver += Versioning.Minor_Version

        ' s is expected as "minimum*current" in the same packed form. For example,
        ' "5020000*5020400" compared with 5020304 passes the minimum but is below the current
        ' version, so the result is 3.
        Dim min_allowed As Integer = mod_General.sInt(mod_General.Cut(s, "*"))
        Dim cur_allowed As Integer = mod_General.sInt(mod_General.Cut(s, "*"))

        ' Returns 2 below the minimum, else 3 below the current version, else 1.
        If local_ver < min_allowed Then Return 2
        If local_ver < cur_allowed Then Return 3
        Return 1
    End Function

    ''' <summary>
    ''' The handler is removed before anything is disposed, so no further server responses reach
    ''' Connection__Response during shutdown. A failure disposing one window skips the windows after
    ''' it in the list.
    ''' </summary>
    Friend Shared Sub Cleanup()
        Shutdown = True
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Global.WelroTra.PRIRELOR.Reports.Service.Mgr.Cleanup()
        Try
            If Not IsNothing(RSO) Then RSO.Dispose()
            If Not IsNothing(Alarm_Settings) Then Alarm_Settings.Dispose()
            If Not IsNothing(My_Stats) Then My_Stats.Dispose()
            If Not IsNothing(Contact_GOA) Then Contact_GOA.Dispose()
            If Not IsNothing(Contact_BB) Then Contact_BB.Dispose()
            If Not IsNothing(Keyword_Search) Then Keyword_Search.Dispose()
            If Not IsNothing(Live_Map) Then Live_Map.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Every Open method follows the same pattern: create the window if the field is empty or
    ''' disposed, otherwise reuse it; restore it if minimised; then show it and bring it to front.
    ''' Here a non-empty default_search is written into the search box and the lookup runs after the
    ''' window is shown.
    ''' </summary>
    Friend Shared Sub Keyword_Search__Open(Optional default_search As String = "")
        If IsNothing(Keyword_Search) Then
            Keyword_Search = New frm_Call_Search_v6
        Else
            If Keyword_Search.IsDisposed Then
                Keyword_Search = New frm_Call_Search_v6
            End If
        End If
        If Keyword_Search.WindowState = FormWindowState.Minimized Then Keyword_Search.WindowState = FormWindowState.Normal
        Keyword_Search.Show()
        Keyword_Search.BringToFront()
        If Not String.IsNullOrEmpty(default_search) Then
            Keyword_Search.txtSearch.Text = default_search
            Keyword_Search.Search__Lookup()
        End If
    End Sub
    Friend Shared Sub Inventory_Control__Open()
        If IsNothing(Inventory_Control) Then
            Inventory_Control = New frm_Inventory
        Else
            If Inventory_Control.IsDisposed Then
                Inventory_Control = New frm_Inventory
            End If
        End If

        If Inventory_Control.WindowState = FormWindowState.Minimized Then Inventory_Control.WindowState = FormWindowState.Normal

        Inventory_Control.Show()
        Inventory_Control.BringToFront()
    End Sub
    Friend Shared Sub RSO__Open()
        If IsNothing(RSO) Then
            RSO = New frm_RSO
        Else
            If RSO.IsDisposed Then
                RSO = New frm_RSO
            End If
        End If

        If RSO.WindowState = FormWindowState.Minimized Then RSO.WindowState = FormWindowState.Normal

        RSO.Show()
        RSO.BringToFront()
    End Sub
    ''' <summary>
    ''' Unlike the other windows, a Live_Map that is still alive is restarted through ReStart, not
    ''' just brought forward.
    ''' </summary>
    Friend Shared Sub Live_Map__Open()
        If IsNothing(Live_Map) Then
            Live_Map = New frm_Live_Map
        Else
            If Live_Map.IsDisposed Then
                Live_Map = New frm_Live_Map
            Else
                Live_Map.ReStart()
            End If
        End If

        If Live_Map.WindowState = FormWindowState.Minimized Then Live_Map.WindowState = FormWindowState.Normal

        Live_Map.Show()
        Live_Map.BringToFront()
    End Sub
    Friend Shared Sub Alarm_Settings__Open()
        If IsNothing(Alarm_Settings) Then
            Alarm_Settings = New frm_Alarms
        Else
            If Alarm_Settings.IsDisposed Then
                Alarm_Settings = New frm_Alarms
            End If
        End If

        If Alarm_Settings.WindowState = FormWindowState.Minimized Then Alarm_Settings.WindowState = FormWindowState.Normal

        Alarm_Settings.Show()
        Alarm_Settings.BringToFront()
    End Sub
    Friend Shared Sub SVP__Open()
        If IsNothing(SVP) Then
            SVP = New frm_SVP2
        Else
            If SVP.IsDisposed Then
                SVP = New frm_SVP2
            End If
        End If

        If SVP.WindowState = FormWindowState.Minimized Then SVP.WindowState = FormWindowState.Normal

        SVP.Show()
        SVP.BringToFront()
    End Sub
    Friend Shared Sub Open_My_Stats()
        If IsNothing(My_Stats) Then
            My_Stats = New frm_My_Stats
        Else
            If My_Stats.IsDisposed Then
                My_Stats = New frm_My_Stats
            End If
        End If

        If My_Stats.WindowState = FormWindowState.Minimized Then My_Stats.WindowState = FormWindowState.Normal

        My_Stats.Show()
        My_Stats.BringToFront()
    End Sub
    Friend Shared Sub Open_Navitagor_Window()
        If IsNothing(Navitagor_Window) Then
            Navitagor_Window = New frm_Navigator
        Else
            If Navitagor_Window.IsDisposed Then
                Navitagor_Window = New frm_Navigator
            End If
        End If

        If Navitagor_Window.WindowState = FormWindowState.Minimized Then Navitagor_Window.WindowState = FormWindowState.Normal

        Navitagor_Window.Show()
        Navitagor_Window.BringToFront()
    End Sub
    ''' <summary>
    ''' A new window is built when accounting mode is requested but the open one is not in that
    ''' mode. A non-accounting request reuses the existing window whatever its mode, because only
    ''' the accounting case forces a rebuild.
    ''' </summary>
    Friend Shared Sub Open_Call_Search_Cloud(isAccounting As Boolean)
        If IsNothing(Call_Search_Cloud) Then
            Call_Search_Cloud = New frm_CallSearch_Cloud(isAccounting)
        Else
            If Call_Search_Cloud.IsDisposed Then
                Call_Search_Cloud = New frm_CallSearch_Cloud(isAccounting)
            ElseIf isAccounting AndAlso
                   Not Call_Search_Cloud.is_Accounting_Mode Then
                Call_Search_Cloud.Close()
                Call_Search_Cloud = New frm_CallSearch_Cloud(isAccounting)
            End If
        End If

        If Call_Search_Cloud.WindowState = FormWindowState.Minimized Then Call_Search_Cloud.WindowState = FormWindowState.Normal

        Call_Search_Cloud.Show()
        Call_Search_Cloud.BringToFront()
    End Sub

    Friend Shared Sub Open_GOA_Contacts()
        If IsNothing(Contact_GOA) Then
            Contact_GOA = New frm_GOA
        Else
            If Contact_GOA.IsDisposed Then
                Contact_GOA = New frm_GOA
            End If
        End If

        If Contact_GOA.WindowState = FormWindowState.Minimized Then Contact_GOA.WindowState = FormWindowState.Normal

        Contact_GOA.Show()
        Contact_GOA.BringToFront()
    End Sub
    Friend Shared Sub Open__Contact_BB()
        If IsNothing(Contact_BB) Then
            Contact_BB = New frm_Contact_BB
        Else
            If Contact_BB.IsDisposed Then
                Contact_BB = New frm_Contact_BB
            End If
        End If

        If Contact_BB.WindowState = FormWindowState.Minimized Then Contact_BB.WindowState = FormWindowState.Normal

        Contact_BB.Show()
        Contact_BB.BringToFront()
    End Sub

    Friend Shared Sub Memos__Open()
        If IsNothing(Memos_Page) Then
            Memos_Page = New frm_Memos
        Else
            If Memos_Page.IsDisposed Then
                Memos_Page = New frm_Memos
            End If
        End If

        If Memos_Page.WindowState = FormWindowState.Minimized Then Memos_Page.WindowState = FormWindowState.Normal

        Memos_Page.Show()
        Memos_Page.BringToFront()
    End Sub

    Friend Shared Sub Accounting__Open(Optional test_mode As Boolean = False)
    End Sub
    ''' <summary>
    ''' Test_Active is assigned on every call, so reopening with a different test_mode switches an
    ''' already open window.
    ''' </summary>
    Friend Shared Sub Accounting7__Open(Optional test_mode As Boolean = False)
        If IsNothing(Accounting_Payroll__V7) Then
            Accounting_Payroll__V7 = New frm_Accounting_v7
        Else
            If Accounting_Payroll__V7.IsDisposed Then
                Accounting_Payroll__V7 = New frm_Accounting_v7
            End If
        End If
        Accounting_Payroll__V7.Test_Active = test_mode
        If Accounting_Payroll__V7.WindowState = FormWindowState.Minimized Then Accounting_Payroll__V7.WindowState = FormWindowState.Normal

        Accounting_Payroll__V7.Show()
        Accounting_Payroll__V7.BringToFront()
    End Sub
    ''' <summary>
    ''' New_MA is called every time, even on a reused window, so the window always reflects the
    ''' account passed in.
    ''' </summary>
    Friend Shared Sub Access_Profiles__Open(MA As Master_Account.Master_Account__Detail)
        If IsNothing(Access_Profiles_Frm) Then
            Access_Profiles_Frm = New frm_AccessProfiles
        Else
            If Access_Profiles_Frm.IsDisposed Then
                Access_Profiles_Frm = New frm_AccessProfiles
            End If
        End If
        If Access_Profiles_Frm.WindowState = FormWindowState.Minimized Then Access_Profiles_Frm.WindowState = FormWindowState.Normal
        Access_Profiles_Frm.New_MA(MA)
        Access_Profiles_Frm.Show()
        Access_Profiles_Frm.BringToFront()
    End Sub
    Friend Shared Sub Dig_Accounting__Open()
        If IsNothing(Accounting_Payroll__Digital) Then
            Accounting_Payroll__Digital = New frm_Digital_Accounting
        Else
            If Accounting_Payroll__Digital.IsDisposed Then
                Accounting_Payroll__Digital = New frm_Digital_Accounting
            End If
        End If

        If Accounting_Payroll__Digital.WindowState = FormWindowState.Minimized Then Accounting_Payroll__Digital.WindowState = FormWindowState.Normal

        Accounting_Payroll__Digital.Show()
        Accounting_Payroll__Digital.BringToFront()
    End Sub
    ''' <summary>
    ''' Show_Job runs only after the window is shown and in front, so the requested job appears in a
    ''' visible window.
    ''' </summary>
    Friend Shared Sub Dig_Accounting__Open(TechID As String, LocationID As Long, dt As Date, Show_Job__JobID As Guid)
        If IsNothing(Accounting_Payroll__Digital) Then
            Accounting_Payroll__Digital = New frm_Digital_Accounting
        Else
            If Accounting_Payroll__Digital.IsDisposed Then
                Accounting_Payroll__Digital = New frm_Digital_Accounting
            End If
        End If

        If Accounting_Payroll__Digital.WindowState = FormWindowState.Minimized Then Accounting_Payroll__Digital.WindowState = FormWindowState.Normal

        Accounting_Payroll__Digital.Show()
        Accounting_Payroll__Digital.BringToFront()
        Accounting_Payroll__Digital.Show_Job(TechID, LocationID, dt, Show_Job__JobID)
    End Sub

    ''' <summary>
    ''' Setup_Device_ID must run before the login payload is sent, because Device_ID goes out with
    ''' it. Header 7600 carries the machine name and the full version string as serialised JSON. The
    ''' response handler is attached afterwards, and Cleanup detaches it again.
    ''' </summary>
    Friend Shared Sub Setup()
        Load_InProgress = False
        EI.mgr.Setup()
        Global.WelroTra.PRIRELOR.Reports.Service.Mgr.Setup()
        Setup_Device_ID()
        Dim jData As String = Newtonsoft.Json.JsonConvert.SerializeObject(New Personnel.Login_Fields With {
                                                        .Device_Name = System.Environment.MachineName,
                                                        .Device_Ver = Versioning.Current_Version & Versioning.Current_Version_Varient
                                                        })
        WCF_Engine.SendData(7600, WCF_Engine.Sections.Active_Jobs, 0, 0, {"1", "", jData}, Nothing, {Device_ID})
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Sent through Send_Data__Direct with the same Device_ID used at login, so it identifies this
    ''' machine's session.
    ''' </summary>
    Friend Shared Sub Logoff()
        WCF_Engine.Send_Data__Direct(7700, 0, WCF_Engine.Sections.Active_Jobs, Nothing, Nothing, {Device_ID})
    End Sub

    ''' <summary>
    ''' The ID is kept in did.dat under local app data, so the same machine reports the same ID
    ''' across runs. The first run writes a new GUID there.
    ''' </summary>
    Private Shared Sub Setup_Device_ID()
        Try
            If IO.File.Exists(Paths.App_Data_Local & "did.dat") Then
                Device_ID = mod_General.sGuid(IO.File.ReadAllText(Paths.App_Data_Local & "did.dat"))
            Else
                Device_ID = Guid.NewGuid
                IO.File.WriteAllText(Paths.App_Data_Local & "did.dat", Device_ID.ToString)
            End If
        Catch ex As Exception
        End Try

        ' Covers the cases where reading failed or the parsed file content came back empty. The
        ' replacement ID is used for this run only and is not written back to the file.
        If Device_ID = Guid.Empty Then
            Device_ID = Guid.NewGuid
        End If
    End Sub

    ''' <summary>
    ''' Responses can arrive off the UI thread. Matching ones are marshalled through the call
    ''' board's Invoke before any window is created.
    ''' </summary>
    Private Shared Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID = My_ID Then Calls.Mgr.Call_Board.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub

    ''' <summary>
    ''' Headers 3000 and 3002 are handled the same way: an empty result shows a notice, anything
    ''' else opens a single-invoice window built from the result text. Other headers are ignored.
    ''' </summary>
    Private Shared Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 3000
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("No Digital Invoice Found")
                    Return
                End If
                Dim i As New frm_Invoice_Single_v2(r.Results)
                i.Visible = True
            Case 3002
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("No Digital Invoice Found")
                    Return
                End If
                Dim i As New frm_Invoice_Single_v2(r.Results)
                i.Visible = True
        End Select
    End Sub
End Class
End Namespace

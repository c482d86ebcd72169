' Loads the call-list form and keeps its title button in step with the connection. On load it
' subscribes to the communication engine's events, runs setup for the screen, settings,
' scheduling, mapping, audio, reports and accounts in a fixed order, then applies fonts and fills
' the call grid. Apply_Fonts sizes the filter check boxes and grid columns from the chosen font
' size, and Font_Changed lets other code rerun it. The connection events send title updates back
' to the form's UI thread through Invoke.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Mapping
Imports WelroTra.PRIRELOR.Scheduling
Imports WelroTra.PRIRELOR.Settingsx

Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    Private Const Column_Count As Integer = 30 'Put in to call General Setting Table??

    ''' <summary>
    ''' Shared by all the filter check boxes; Apply_Fonts replaces it each time and disposes the
    ''' previous one.
    ''' </summary>
    Private Filter_Font As Font


    Private Sub frm_CallList_v6_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.pulsar40_2

        ' Attached to the inner TextBox of txtFilter_Search, so each keystroke in the filter
        ' raises txtFilter_Search_TextChanged.
        AddHandler txtFilter_Search.TextBox.TextChanged, AddressOf txtFilter_Search_TextChanged

        '******** MUST BE BEFORE LOADING CONTROLS... TO SET COLORS AND LOOKS *****************
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        ' These subscriptions come before Core.Setup and Setup_Screen, so data that arrives during
        ' setup already reaches the handlers.
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

        ' Board updates go straight to the calls manager's Refresh_Tick, not through this form.
        AddHandler WCF_Engine.Syncer.Update_Board, AddressOf Calls.Mgr.Refresh_Tick


        ' Both connection events only change the title button's text and colour, through
        ' Update_Title.
        AddHandler WCF_Engine.Syncer.Connection_ReEstablished, AddressOf Connection_ReEstablished
        AddHandler WCF_Engine.Syncer.Connection_Interrupted, AddressOf Connection_Interrupted

        Core.Setup()

        Setup_Screen()

        Screen_Setup = True

        Settings__Load()
        Column_Order__Load()
        Sort_Order__Load()
        ' Lets pending window messages run before the group-calls check box is refreshed.
        DoEvents()
        Refresh_GroupCalls_CheckBox()

        buttTitle.Text = My_Settings.MeMe.Display_Name
        buttTitle.ForeColor = Color.DarkGreen

        ' Sends a Location_Gather request whose payload holds the user's ID and job title.
        WCF_Engine.SendData(WCF_Engine.Messaging.Codes.Location_Gather, WCF_Engine.Sections.Location_Settings, 0, My_ID, {My_Settings.MeMe.ID, My_Settings.MeMe.JobTitle}, Nothing, Nothing)


        ChatPanelToolStripMenuItem.Enabled = False
        AdminOptionsToolStripMenuItem.Visible = False

        ' PerformClick runs the menu item's own click handler, so the panel reopens the same way
        ' as a user click.
        If Loc_Panel__Opened = True Then
            LocationFilterPanelToolStripMenuItem.PerformClick()
        End If

        ' For this one employee ID, the engine window is also opened and kept on top.
        If My_Settings.MeMe.Emp_ID = 201703151855472619L Then
            Dim WE As New frm_WCF_Engine
            WE.Visible = True
            WE.TopMost = True
        End If

        ' An empty path, or one equal to the install path, is replaced with Paths.Mapping; any
        ' other saved path is kept.
        If My.Settings.Map_Path = "" Then
            My.Settings.Map_Path = Paths.Mapping
        ElseIf My.Settings.Map_Path = Paths.Install Then
            My.Settings.Map_Path = Paths.Mapping
        End If

        Schedule_Manager.Setup()

        Map_Manager.Setup()
        Map_Manager.Verification__Start()
        Setup_Access_Details()

        Audio.Load_Audio()

        Enable_Access()

        ' DoubleBuffered is not public on the grid, so it is set through reflection with NonPublic
        ' binding flags to cut flicker on redraw.
        gCalls.GetType().GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(gCalls, True, Nothing)

        Form_Loaded = True

        Digital.RSO.Setup()

        ' The RSO is opened only when the personnel manager reports that this machine is the
        ' server.
        If IDSS.Personnel.Mgr.Is_Server Then
            Core.RSO__Open()
        End If

        Calls.Mgr.Setup__AfterBoot()

        Calls.Mgr.Scheduled.Setup(Sch_Control)

        Logger.Tracer = My_Settings.MeMe.Trace_Logs

        Digital.Toaster.Setup()

        Email.Setup()


        IDSS.Reports.Settings_Mgr.Setup()
        IDSS.Accounts.Setup_Acccounts()

        Lookup_Map = New frm_Map_Lookup

        Digital.RSO.Check_Loaded()

        If Main_Call_List.Tech_List = True Then
            Refresh_Tech_Duty()
        End If

        ' Fonts and column widths are applied just before Refresh_Calls, so the grid is sized
        ' before it fills.
        Apply_Fonts()

        Refresh_Calls()

    End Sub

    ''' <summary>
    ''' Friend entry point, so other code can reapply fonts after the font setting changes.
    ''' </summary>
    Friend Sub Font_Changed()
        Apply_Fonts()
    End Sub


    Private Sub Apply_Fonts()

        ' The form-wide default font is set first, because Filter_Font takes its family from
        ' Me.Font.
        Core.setDefault_Font(Me)

        ' With screen scaling support on, only the default font is applied, and the check boxes
        ' and column widths stay as they are.
        If Core_Settings.ScreenScalingSupport = False Then
            Dim Old_Font As Font = Filter_Font
            ' For example, a Selected_Font_Size of 10 gives a 14-point filter font.
            Filter_Font = New Font(Me.Font.FontFamily, Core.Selected_Font_Size + 4)
            cbCall_Required.Font = Filter_Font
            cbCalls_CDU.Font = Filter_Font
            cbCalls_LS.Font = Filter_Font
            cbCalls_Sch.Font = Filter_Font
            cbShopper_Filter.Font = Filter_Font
            cbCalls_All.Font = Filter_Font
            cbRCOnly.Font = Filter_Font
            cbMyCalls.Font = Filter_Font
            ' The old font is disposed only after every check box has moved to the new one; on the
            ' first call it is Nothing.
            If Old_Font IsNot Nothing Then Old_Font.Dispose()

            ' No preset resizes columns 0, 15 or 16, and any other Screen_Font_Size value leaves
            ' every width unchanged.
            Select Case Core_Settings.Screen_Font_Size
                Case Core_Settings.Screen_Font_Sizes.Small

                    gCalls.Columns(1).Width = 42 'type
                    gCalls.Columns(2).Width = 80    'id

                    gCalls.Columns(3).Width = 100   'cust name

                    gCalls.Columns(4).Width = 50    'market  area
                    gCalls.Columns(5).Width = 55    'now
                    gCalls.Columns(6).Width = 48    'age
                    gCalls.Columns(7).Width = 48    'success
                    gCalls.Columns(8).Width = 20    'Call CLosed
                    gCalls.Columns(9).Width = 100    'Status / closed
                    gCalls.Columns(10).Width = 80   'stage

                    gCalls.Columns(11).Width = 120  'com type

                    gCalls.Columns(12).Width = 160  'origin?
                    gCalls.Columns(13).Width = 160  'Last Note

                    'phone
                    gCalls.Columns(14).Width = 120   'tech assigned

                    gCalls.Columns(17).Width = 100   'location

                Case Core_Settings.Screen_Font_Sizes.Medium

                    gCalls.Columns(1).Width = 52 'type
                    gCalls.Columns(2).Width = 90    'id

                    gCalls.Columns(3).Width = 100   'cust name

                    gCalls.Columns(4).Width = 64    'market  area
                    gCalls.Columns(5).Width = 60    'now
                    gCalls.Columns(6).Width = 72    'age
                    gCalls.Columns(7).Width = 62    'success
                    gCalls.Columns(8).Width = 30    'Call CLosed
                    gCalls.Columns(9).Width = 140    'Status / closed
                    gCalls.Columns(10).Width = 110   'stage

                    gCalls.Columns(11).Width = 153  'com type

                    gCalls.Columns(12).Width = 175  'origin?
                    gCalls.Columns(13).Width = 160  'Last Note

                    'phone
                    gCalls.Columns(14).Width = 135  'tech assigned

                    'phone
                    gCalls.Columns(17).Width = 137 'location
                Case Core_Settings.Screen_Font_Sizes.Large

                    gCalls.Columns(1).Width = 58 'type
                    gCalls.Columns(2).Width = 103    'id

                    gCalls.Columns(3).Width = 120  'cust name

                    gCalls.Columns(4).Width = 83    'market  area
                    gCalls.Columns(5).Width = 71    'now
                    gCalls.Columns(6).Width = 96   'age
                    gCalls.Columns(7).Width = 76    'success
                    gCalls.Columns(8).Width = 48    'Call CLosed
                    gCalls.Columns(9).Width = 152   'Status / closed
                    gCalls.Columns(10).Width = 163  'stage

                    gCalls.Columns(11).Width = 190  'com type

                    gCalls.Columns(12).Width = 226  'origin?
                    gCalls.Columns(13).Width = 160  'Last Note

                    'phone
                    gCalls.Columns(14).Width = 160 'tech assigned

                    'phone
                    gCalls.Columns(17).Width = 160 'location

            End Select
        End If


    End Sub

    ''' <summary>
    ''' Invoke runs Update_Title on the form's thread and waits for it. Any exception is swallowed,
    ''' such as one thrown when the form has no handle.
    ''' </summary>
    Private Sub Connection_ReEstablished()
        Try
            Me.Invoke(New Update_TitleD(AddressOf Update_Title), New Object() {Color.DarkGreen, My_Settings.MeMe.Display_Name})

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same path as ReEstablished, but shows dark red "Disconnected" text in place of the
    ''' display name.
    ''' </summary>
    Private Sub Connection_Interrupted()
        Try
            Me.Invoke(New Update_TitleD(AddressOf Update_Title), New Object() {Color.DarkRed, "Disconnected"})
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reached only through the Update_TitleD delegate, so both changes happen on the UI thread.
    ''' </summary>
    Private Sub Update_Title(txtColor As Color, txt As String)
        buttTitle.Text = txt
        buttTitle.ForeColor = txtColor
    End Sub


End Class

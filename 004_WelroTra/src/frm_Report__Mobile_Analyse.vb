' Runs two reports for the chosen locations. The responsiveness report is requested from the
' server with header 3200 and comes back through the shared response event; it is then marshalled
' to the UI thread, parsed into Mobile_Analyse__Tech records and shown in gxResponsive. The GPS
' breakdown first adds one gxGPS row per tech and queues that tech in pToCheck. A worker thread
' then fetches each tech's ping history page by page, measures the gaps between pings and invokes
' Update_GPS_Breakdown to fill the matching row. Stop_Report and the GPS_Thread identity check let
' the stop button, a new run or closing the form end an old worker.
Imports Janus.Windows.GridEX
Imports WelroTra.com.cynelix.gps
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Currency
Imports WelroTra.PRIRELOR.Date_TS
Imports WelroTra.PRIRELOR.GPS
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Per

Public Class frm_Report__Mobile_Analyse

    ''' <summary>
    ''' Sent with each request and checked in Connection_Response, so replies meant for other pages
    ''' are ignored.
    ''' </summary>
    Private My_ID As Long = Misc.Get_Special_ID()
    Private Const FILE_TAG As String = "frm_Report__Mobile_Analyse"
    Private Class Mobile_Analyse__Tech
        Public Tech_UID As Guid
        Public DT_Notified As DateTime
        Public Job_Count As Integer
        Public Job_Count_O2 As Integer
        Public Avg_O5 As Decimal '=== Average greater then or = to
        Public Avg As Decimal
        Public Tech_Name As String
        ''' <summary>
        ''' midkey separates the fields of a record and zndKey ends a record.
        ''' </summary>
        Private midkey As String = "*"
        Private zndKey As String = "^3M"

        Public Sub Decompile(ByRef s As String)
            Dim D As String = Cut(s, zndKey)
            Tech_UID = sGuid(Cut(D, midkey))
            Job_Count = sInt(Cut(D, midkey))
            Avg = sDecimal(Cut(D, midkey))

            Job_Count_O2 = sInt(Cut(D, midkey))
            Avg_O5 = sDecimal(Cut(D, midkey))


            Avg = Frendly_Divide(Avg, Job_Count)

            Avg_O5 = Frendly_Divide(Avg_O5, Job_Count_O2)
        End Sub
    End Class

    ''' <summary>
    ''' pToCheck is filled on the UI thread and dequeued by the worker thread.
    ''' </summary>
    Private pAll_Lst As List(Of Personnel__Detail)
    Private pToCheck As New Queue(Of Personnel__Detail)

    Private GPS_Connection As GPS_FetchIClient
    ''' <summary>
    ''' Set by the stop button or by closing the form, and polled by the worker before each fetch.
    ''' </summary>
    Private Stop_Report As Boolean = False
    ''' <summary>
    ''' A worker compares itself to this field, so starting a new run makes any older worker exit at
    ''' its next check.
    ''' </summary>
    Private GPS_Thread As System.Threading.Thread

    ''' <summary>
    ''' Copied from the report fields on click, so the worker reads fixed values.
    ''' </summary>
    Private DT_Start, DT_End As DateTime


    Private Sub frm_Report__Mobile_Analyse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removed again in FormClosing so replies stop reaching this form once it closes.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        UcReport_Feilds1.Setup(mod_Per.Access_Levels.Reports_Tech_Compare, True, ucReport_Feilds.BGStyles.Normal, 0)

        gxResponsive.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxResponsive.RootTable.Columns.Add("Tech")
        gxResponsive.RootTable.Columns.Add("Jobs")
        gxResponsive.RootTable.Columns.Add("Jobs Over 120sec")
        gxResponsive.RootTable.Columns.Add("Avg Notification")
        gxResponsive.RootTable.Columns.Add("Avg Notification Over")

        gxGPS.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' Hidden key that Update_GPS_Breakdown uses to find a tech's row.
        gxGPS.RootTable.Columns.Add("PID").Visible = False
        gxGPS.RootTable.Columns.Add("Tech")
        gxGPS.RootTable.Columns.Add("Title")
        gxGPS.RootTable.Columns.Add("ID")
        gxGPS.RootTable.Columns.Add("Total Pings")
        gxGPS.RootTable.Columns.Add("Avg Delay")
        gxGPS.RootTable.Columns.Add("Device Set At")
        gxGPS.RootTable.Columns.Add("Delayed Pings")
        gxGPS.RootTable.Columns.Add("Avg Delayed")
        gxGPS.RootTable.Columns.Add("Longest Delay")

        gxGPS.RootTable.SortKeys.Add("Tech")
    End Sub

    Private Sub frm_Report__Mobile_Analyse_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        Stop_Report = True
        ' Aborting the connection makes a worker waiting in Collect_History fail into its Catch,
        ' after which the Stop_Report check ends it.
        If GPS_Connection IsNot Nothing Then GPS_Connection.Abort()
        '===Need to stop loop.
    End Sub


    Private Sub Connection_Response(ByVal r As Request_Details)
        If r.Page_ID <> My_ID Then Return
        Try
            ' Invoke runs the handler on the UI thread; the empty Catch swallows failures such as
            ' the form already being gone.
            Me.Invoke(New Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch
        End Try
    End Sub

    Private Sub Connection_Response__Action(ByVal r As Request_Details)
        '=== Handle data coming in from the server
        '=== Controls are completely thread safe here
        Select Case r.header
            ' Matches the header sent in buttPullReport_Click.
            Case 3200
                Decompile_Report(r.Results)
                buttPull_Response_Report.Enabled = True
                techc_Finished()
        End Select
    End Sub

    Private Sub Decompile_Report(ByVal data As String)
        gxResponsive.ClearItems()
        Dim l As New List(Of Mobile_Analyse__Tech)
        Dim ld As Mobile_Analyse__Tech
        Do Until String.IsNullOrEmpty(data)
            ld = New Mobile_Analyse__Tech
            ld.Decompile(data)
            ld.Tech_Name = Personnel.Mgr.Get_Per__Name(ld.Tech_UID)
            ' Falls back to the GUID text when the name lookup returns nothing.
            If ld.Tech_Name = "" Then ld.Tech_Name = ld.Tech_UID.ToString
            l.Add(ld)
        Loop
        For Each ld In l
            Dim gr As Janus.Windows.GridEX.GridEXRow = gxResponsive.AddItem
            gr.BeginEdit()
            gr.Cells("Tech").Value = ld.Tech_Name
            gr.Cells("Jobs").Value = ld.Job_Count
            ' Techs with no jobs over the limit show blanks instead of zeros.
            If ld.Job_Count_O2 = 0 Then
                gr.Cells("Jobs Over 120sec").Value = ""
                gr.Cells("Avg Notification Over").Value = ""
            Else
                gr.Cells("Jobs Over 120sec").Value = ld.Job_Count_O2
                gr.Cells("Avg Notification Over").Value = Pretty_Increment(ld.Avg_O5)
            End If
            gr.Cells("Avg Notification").Value = Pretty_Increment(ld.Avg)
            gr.EndEdit()
        Next
    End Sub


    ''' <summary>
    ''' DoEvents lets pending paints run before switching to tab index 1, the tab that
    ''' ToolStripButton1 exports as the responsiveness grid.
    ''' </summary>
    Private Sub techc_Finished()
        '=== Pull was just completed..handle it.
        Call DoEvents()

        '=== Set Tab to tech comp
        TabControl1.SelectTab(1)

        buttPull_Response_Report.Enabled = True
        buttPull_Response_Report.Text = "Pull Standard"
        Play_Sound(1)

    End Sub

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPull_Response_Report.Click
        If UcReport_Feilds1.is_Loc_Checked = False Then '=== Make sure something is selected
            MsgBox("You must select a location.", , "Pull Report")
            Return
        End If

        buttPull_Response_Report.Enabled = False
        buttPull_Response_Report.Text = "Please Wait.."
        ' Refresh and DoEvents make "Please Wait.." visible before the request goes out; the
        ' button is enabled again when the reply arrives.
        buttPull_Response_Report.Refresh()
        Call DoEvents()

        ' Sends the start day and its end-of-day stamp, so the report covers the start date only,
        ' plus the PP mode flag and the selected locations.
        SendData(3200, Sections.Reporting, 0, My_ID,
                 New String() {UcReport_Feilds1.getDate_Start_SDT,
                 UcReport_Feilds1.getDate_Start_EOD_SDT,
                 cbPPMode.Checked},
                 UcReport_Feilds1.get_Selected_Locations.ToArray, Nothing)
    End Sub


    Private Sub buttPull_GPS_Breakdown_Click(sender As Object, e As EventArgs) Handles buttPull_GPS_Breakdown.Click
        '=== Reset

        '=== Handle depressing of stop-button
        If buttPull_GPS_Breakdown.Text = "Stop Report" Then
            ' The caption doubles as the run state: "Stop Report" means a worker is running.
            ' Stopping sets the flag and restores the caption saved in Tag.
            Stop_Report = True
            buttPull_GPS_Breakdown.Text = buttPull_GPS_Breakdown.Tag
            Return
        End If


        '=== Set Button
        buttPull_GPS_Breakdown.Tag = buttPull_GPS_Breakdown.Text
        buttPull_GPS_Breakdown.Text = "Stop Report"


        '=== Catch date-times b/c they change.
        DT_Start = UcReport_Feilds1.getDate_Start
        DT_End = UcReport_Feilds1.getDate_End_of_Start


        '==== Setup Threading
        Stop_Report = False


        '==== Get List Of Techs
        pAll_Lst = Personnel.Mgr.Build_List__Operations(UcReport_Feilds1.get_Selected_Locations)

        '==== Clear Grid And Set Starting Data
        gxGPS.ClearItems()
        Dim s As New mod_Per.Mobile_Settings
        TabControl1.SelectedTab = tpGPSBreakdown
        tpGPSBreakdown.Text = "GPS Breakdown: " & DT_Start.ToString


        pToCheck.Clear()
        For Each np As Personnel__Detail In pAll_Lst
            s = New mod_Per.Mobile_Settings
            ' Each tech's transmit rate is shown here and later passed on as the expected gap
            ' between pings.
            s.DeCompile(np.Mobile_Settings.ToString)

            Dim gr As GridEXRow = gxGPS.AddItem
            gr.BeginEdit()
            gr.Cells("PID").Value = np.ID
            gr.Cells("Tech").Value = np.Display_Name
            gr.Cells("Title").Value = np.Job_Title__To_String
            gr.Cells("ID").Value = np.Displayed_ID

            gr.Cells("Device Set At").Value = s.GPS_Transmit_Rate & " secs"

            gr.EndEdit()

            ' Techs are queued in the same order their rows were added.
            pToCheck.Enqueue(np)
        Next
        gxGPS.AutoSizeColumns()

        '==== Start Thread
        Dim t As New System.Threading.Thread(AddressOf Fetch_History__Thread)
        ' Assigned before Start so the new worker passes its own identity checks.
        GPS_Thread = t
        t.Start()
    End Sub

    Private Sub Fetch_History__Thread()
        '=== Spawned Thread
        If IsNothing(GPS_Connection) Then
            Try
                GPS_Connection = New GPS_FetchIClient
                GPS_Connection.Open()
            Catch ex As Exception
                Logger.Record(ex, "GPS History", FILE_TAG, False)
                If GPS_Connection IsNot Nothing Then GPS_Connection.Abort()
                GPS_Connection = Nothing
                Try
                    If Not Stop_Report AndAlso GPS_Thread Is System.Threading.Thread.CurrentThread Then Me.Invoke(New Action(AddressOf GPS_Finished))
                Catch
                End Try
                Exit Sub
            End Try
        End If

        Dim s As New mod_Per.Mobile_Settings
        Dim GID As Long
        Dim SDT As DateTime = DT_Start.ToUniversalTime
        Dim EDT As DateTime = DT_End.ToUniversalTime
        Dim data As String = ""
        Dim dpart As String = ""
        Do Until pToCheck.Count = 0
            If Stop_Report OrElse GPS_Thread IsNot System.Threading.Thread.CurrentThread Then Exit Sub

            '=== Get new Person
            Dim p As Personnel__Detail = pToCheck.Dequeue
            GID = p.GPS__Device_ID
            ' Reset for each tech because paging below moves SDT forward.
            SDT = DT_Start.ToUniversalTime
            s = New mod_Per.Mobile_Settings
            s.DeCompile(p.Mobile_Settings.ToString)


            '=== Fetch Data
            Try
                ' Starting with a non-empty value makes the page loop run at least once.
                Dim Slam As String = "x"
                Dim Police_State As Integer = 0
                '=== Max 20 loops.
                data = ""
                Do Until String.IsNullOrEmpty(Slam)
                    If Stop_Report OrElse GPS_Thread IsNot System.Threading.Thread.CurrentThread Then Exit Sub

                    dpart = GPS_Connection.Collect_History(IDSS.Mapping.Map_Manager.GPS_Code, GID, SDT, EDT)
                    ' Slam takes the text before the first "*" and the rest is kept as data; an
                    ' empty Slam means there are no more pages.
                    Slam = Cut(dpart, "*")
                    data &= dpart
                    Police_State += 1
                    '=== Split off the last date-time
                    If Not String.IsNullOrEmpty(Slam) Then SDT = set_SDT(Slam)
                    ' The 21st page is still appended before the throw, and the Catch below keeps
                    ' whatever data was gathered.
                    If Police_State > 20 Then Throw New Exception("Packets size to big")
                Loop
            Catch ex As Exception
                Logger.Record(ex, "GPS History", FILE_TAG, False)
            End Try
            If Stop_Report OrElse GPS_Thread IsNot System.Threading.Thread.CurrentThread Then Exit Sub
            ' Runs even after a failed fetch, so a tech is counted on partial or empty data.
            Call GPS__Decompile_Data(data, p, s.GPS_Transmit_Rate)
        Loop

        '=== Thread Finished
        Try
            ' Reached only when the queue empties; early exits leave the caption to the stop
            ' button.
            Me.Invoke(New Action(AddressOf GPS_Finished))
        Catch
        End Try
    End Sub

    '=== Count the pings.
    Private Sub GPS__Decompile_Data(ByVal data As String, ByVal p As Personnel__Detail, ByVal ExpectedSecs As Integer)
        Dim GT As Device__Detail
        Dim l_Times As New List(Of DateTime)

        Do Until String.IsNullOrEmpty(data)
            GT = New Device__Detail
            GT.DeCompile__v2(data)
            ' Records for other devices are dropped.
            If GT.Device_ID = p.GPS__Device_ID Then
                l_Times.Add(GT.GMT_Stamp)
            End If
        Loop

        Dim Ping_Count As Integer = 0
        Dim Total_Secs As Integer = 0

        '=== Compare
        Dim Diff As Integer
        Dim Delayed_Secs As Integer = 0

        ' Adds 15 seconds of tolerance; with a rate of 30, only a gap over 45 seconds counts as
        ' delayed.
        ExpectedSecs += 15

        Dim Largest_Delay As Integer = 0
        Dim Delayed_Pings As Integer = 0

        ' n timestamps give n-1 gaps, so zero or one ping leaves every figure at 0. For example,
        ' pings at 0, 30 and 100 seconds with a rate of 30 give gaps of 30 and 70: Ping_Count 2,
        ' Total_Secs 100, Delayed_Pings 1, Delayed_Secs 70 and Largest_Delay 70.
        For i As Integer = 1 To l_Times.Count - 1
            Diff = DateDiff(DateInterval.Second, l_Times(i - 1), l_Times(i))
            Total_Secs += Diff
            Ping_Count += 1

            '=== Has the pings been delayed past the max acceptable time
            If Diff > ExpectedSecs Then
                Delayed_Pings += 1
                Delayed_Secs += Diff
            End If

            If Diff > Largest_Delay Then Largest_Delay = Diff
        Next

        Try
            ' Called from the worker, so the grid update is marshalled to the UI thread.
            Me.Invoke(New Update_GPS_BreakdownDel(AddressOf Update_GPS_Breakdown), p.ID, Ping_Count, Total_Secs, Delayed_Pings, Delayed_Secs, Largest_Delay)
        Catch
        End Try

    End Sub


    Private Sub GPS_Finished()
        ' Restores the caption that the click saved in Tag.
        buttPull_GPS_Breakdown.Text = buttPull_GPS_Breakdown.Tag
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' Finds the row by its hidden PID and fills in averages. With the example above, Avg Delay is
    ''' 100/2 = 50 and Avg Delayed is 70/1 = 70.
    ''' </summary>
    Private Sub Update_GPS_Breakdown(ByVal PerID As String, ByVal Total_Pings As Integer, ByVal Total_Seconds As Integer, ByVal Delayed_Pings As Integer, ByVal Delayed_Seconds As Integer, ByVal Largest_Delay As Integer)
        For Each gr As GridEXRow In gxGPS.GetRows
            If gr.Cells("PID").Value = PerID Then
                gr.BeginEdit()

                gr.Cells("Total Pings").Value = Total_Pings
                gr.Cells("Avg Delay").Value = Pretty_Increment(Frendly_Divide(Total_Seconds, Total_Pings))
                gr.Cells("Delayed Pings").Value = Delayed_Pings
                gr.Cells("Avg Delayed").Value = Pretty_Increment(Frendly_Divide(Delayed_Seconds, Delayed_Pings))
                gr.Cells("Longest Delay").Value = Pretty_Increment(Largest_Delay)

                gr.EndEdit()
                Exit For
            End If
        Next
    End Sub


    Private Delegate Sub Update_GPS_BreakdownDel(ByVal PerID As String, ByVal Total_Pings As Integer, ByVal Total_Seconds As Integer, ByVal Delayed_Pings As Integer, ByVal Delayed_Seconds As Integer, ByVal Largest_Delay As Integer)

    '=== Export
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Index 1 is the tab techc_Finished selects; any other tab exports the GPS grid.
        If TabControl1.SelectedIndex = 1 Then '=== Grid 1
            Export_PHASEOUT.v2(gxResponsive, "Tech Responsiveness", "", "", False, False, False, False)
        Else '=== Grid 2
            Export_PHASEOUT.v2(gxGPS, "Tech GPS", "", "", False, False, False, False)
        End If


    End Sub

End Class

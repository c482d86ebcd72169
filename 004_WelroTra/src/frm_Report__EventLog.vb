Public Class frm_Report__EventLog

#Region "Event Log - Structure"
    ''' <summary>
    ''' One event-log record as sent by the reporting service. Out_Of_Range is not part of the wire
    ''' format; the receiver sets it after decoding.
    ''' </summary>
    Private Structure strucEvent_Log
        Dim AutoNum As Long
        Dim Call_ID As Long
        Dim DT_Stamp As Date
        Dim Tech_ID As String
        Dim Action As Integer
        Dim Per_ID As String
        Dim Msg As String
        Dim TIQ As String
        Dim Out_Of_Range As Boolean
        Private Const key_mid As String = "ijkg"
        Private Const key_end As String = "kucgy"
        Public Function Compile() As String
            Dim sBlock As String = ""
            sBlock = sBlock & AutoNum & key_mid
            sBlock = sBlock & Call_ID & key_mid
            sBlock = sBlock & IDSS.Date_TS.get_SDT(DT_Stamp) & key_mid
            sBlock = sBlock & Tech_ID & key_mid
            sBlock = sBlock & Action & key_mid
            sBlock = sBlock & Per_ID & key_mid
            sBlock = sBlock & Msg & key_mid
            sBlock = sBlock & TIQ & key_mid
            sBlock = sBlock & key_end

            Return sBlock
        End Function
        ''' <summary>
        ''' Reads the eight fields in the same order Compile writes them. It takes the block ByRef,
        ''' and the caller's loop only ends once s is empty, so each call has to consume one whole
        ''' record through Cut.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)
            AutoNum = Cut(s, key_mid)
            Call_ID = Cut(s, key_mid)
            DT_Stamp = IDSS.Date_TS.set_SDT(Cut(s, key_mid))
            Tech_ID = Cut(s, key_mid)
            Action = Cut(s, key_mid)
            Per_ID = Cut(s, key_mid)
            Msg = Cut(s, key_mid)
            TIQ = Cut(s, key_mid)
        End Sub
        ''' <summary>
        ''' Classifies the row relative to the selected technician. Markers (Action 250) return
        ''' first. Example with selected "A": Per_ID "A" and Tech_ID "B" gives Navigation; Per_ID
        ''' "B" and Tech_ID "A" gives Navigated; equal Per_ID and Tech_ID, or Per_ID "A" with an
        ''' empty Tech_ID, gives Personal.
        ''' </summary>
        Public ReadOnly Property Type(selected_perid As String) As String
            Get
                If Action = 250 Then Return "Log Marker"

                If Per_ID = Tech_ID Then
                    Return "Personal"
                Else
                    If Per_ID = selected_perid Then
                        If String.IsNullOrEmpty(Tech_ID) Then
                            Return "Personal"
                        Else
                            Return "Navigation"
                        End If
                    Else
                        Return "Navigated"
                    End If
                End If

            End Get
        End Property
        ''' <summary>
        ''' True only when TIQ equals Per_ID and Action is one of 6, 31, 22 or 23; any other
        ''' combination returns False.
        ''' </summary>
        Public Function Is_Pulsar_Interaction() As Boolean
            If TIQ = Per_ID Then
                If Action = 6 Or
                    Action = 31 Or
                    Action = 22 Or
                    Action = 23 Then
                    Return True
                End If
                Return False
            End If
            Return False
        End Function
        ''' <summary>
        ''' Any single condition is enough: TIQ equals Per_ID, Per_ID is the selected technician, or
        ''' Action is in the listed set. Show_Report uses this as its filter when include_Non_Events
        ''' is True.
        ''' </summary>
        Public Function Is_Pulsar_Interaction_v2(selected_per_id As String) As Boolean
            If TIQ = Per_ID Then Return True
            If selected_per_id = Per_ID Then Return True
            If Action = 5 Or Action = 35 Then Return True
            If Action = 32 Or
                Action = 2 Or
                Action = 33 Or
                Action = 3 Or
                Action = 34 Or
                Action = 4 Or
                Action = 8 Then Return True

            Return False

        End Function

    End Structure
#End Region 'Event_Log_Structure

#Region "Report"
    ''' <summary>
    ''' Holds both the generated midnight markers and every decoded record of the current pull. It
    ''' is cleared only in Pull_Report, so Show_Report can redraw it any number of times without a
    ''' new request.
    ''' </summary>
    Dim EL_List As List(Of strucEvent_Log) = New List(Of strucEvent_Log)
    Dim Selected_Tech As String = ""
    ''' <summary>
    ''' Tech_ID_List and Tech_ID_Name_List are parallel lists used by Set_TName as an ID-to-name
    ''' cache. The same index in both refers to the same person.
    ''' </summary>
    Dim Tech_ID_List As New List(Of String)
    Dim Tech_ID_Name_List As New List(Of String)
    Const FILE_TAG As String = "frm_Report__EventLog"

    ''' <summary>
    ''' Tags outgoing requests so that replies can be matched to this form. Pull_Report replaces it
    ''' on every pull, so replies still arriving from an earlier pull fail the Page_ID check and are
    ''' dropped.
    ''' </summary>
    Dim my_ID As Long = IDSS.Misc.Get_Special_ID

    ''' <summary>
    ''' When False, Show_Report lists every record. When True, it lists only markers and records
    ''' that pass Is_Pulsar_Interaction_v2.
    ''' </summary>
    Private include_Non_Events As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dtp_From.Value = oDefault_Date__Start
        ' Default window is seven calendar days, from the start date through six days later.
        dtp_To.Value = dtp_From.Value.AddDays(6)

    End Sub
    ''' <summary>
    ''' Opens the form already bound to one technician, and Load then pulls the report straight away
    ''' because Selected_Tech is no longer empty.
    ''' </summary>
    Public Sub New(per_id As String, dStart As Date, dEnd As Date)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Dim p As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(per_id)
        buttTech.Text = p.Get_Name
        Selected_Tech = p.ID

        buttPullReport.Enabled = True

        ' Add any initialization after the InitializeComponent() call.
        dtp_From.Value = dStart
        dtp_To.Value = dEnd

    End Sub

#Region "Constructors"
#End Region 'Constructors

#Region "Load"
    Private Sub frm_Report__EventLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.icon_report

        'fill list boxes
        Dim ll As Integer
        ' "*ALL*" must stay at index 0, because Get_Locs tests Items(0).Checked to decide between
        ' the checked locations and every listed location.
        lvLocations.Items.Add("*ALL*")
        ' Location indices start at 1 here, so entry 0 of Locs.Location is never listed. Only
        ' locations passing the Reports_CallStats access check are added.
        For ll = 1 To UBound(Locs.Location)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, ll) Then
                lvLocations.Items.Add(Locs.Location(ll).Loc_Name)
            End If
        Next

        'set up grid columns
        Dim col As Janus.Windows.GridEX.GridEXColumn
        gxEventLog.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The hidden "bg" column carries a color code (0, 1 or 2) that gxEventLog_FormattingRow
        ' turns into a row background.
        gxEventLog.RootTable.Columns.Add("bg").Visible = False
        col = New Janus.Windows.GridEX.GridEXColumn("DT_Stamp")
        col.Caption = "DT Stamp"
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("AutoNum")
        col.Visible = False
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Action")
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Type")
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Msg")
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Call_ID")
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Tech_ID")
        col.Caption = "Target Tech"
        gxEventLog.RootTable.Columns.Add(col)
        col = New Janus.Windows.GridEX.GridEXColumn("Per_ID")
        col.Caption = "Source Tech"
        gxEventLog.RootTable.Columns.Add(col)
        gxEventLog.RootTable.SortKeys.Add("DT_Stamp")

        ' Attaching here and detaching in FormClosing keeps one subscription per open form.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response

        'Pull

        If Not IsNothing(Selected_Tech) Then
            ' Selected_Tech starts as "", never Nothing, so this call always runs. With the
            ' default constructor, Pull_Report then returns at once because no technician is
            ' chosen.
            Pull_Report()
        End If

    End Sub
#End Region 'Load

#Region "CallBack"
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        ' The response event can carry replies meant for other forms, so anything without this
        ' form's current ID is dropped before the Invoke.
        If r.Page_ID <> my_ID Then Return
        ' Invoke runs the handler on the form's UI thread and waits for it, so grid and EL_List
        ' updates happen on that thread.
        Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub

    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID <> my_ID Then Return
        If r.Section <> IDSS.WCF_Engine.Sections.Reporting Then Return
        Select Case r.header
            Case 110
                Dim s As String = r.Results
                Dim el As strucEvent_Log

                While Not String.IsNullOrEmpty(s)
                    el = New strucEvent_Log
                    el.DeCompile(s)

                    ' "X" is the fourth parameter Pull_Report puts on its padding requests for the
                    ' four hours before and after the range. Those records are drawn gray in
                    ' Show_Report.
                    If r.s(3) = "X" Then
                        el.Out_Of_Range = True
                    Else
                        el.Out_Of_Range = False
                    End If

                    EL_List.Add(el)
                End While
                ' This runs after every 110 reply, so with several requests outstanding the grid
                ' is rebuilt each time another piece arrives.
                Report_Finished()
        End Select
    End Sub

#Region "DELEGATE"
    'SET DELEGATE
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)

#End Region 'DELEGATE

#End Region 'CallBack

#Region "Setup_Form"
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        ' Takes the first month whose full name appears in the text. If no name matches, the loop
        ' leaves mnth at 13 and the dates stay unchanged.
        If Not cmbPP.Text = "" Then
            Dim sTest As String = cmbPP.Text
            Dim mnth As Byte
            For mnth = 1 To 12
                If sTest.IndexOf(MonthName(mnth, False)) > -1 Then
                    Exit For
                End If
            Next
            If mnth <= 12 Then
                Dim d As Date = Now
                Dim nMonth As Integer = Now.Month
                ' A month later than the current one is taken from last year. Example: in March,
                ' "November 2nd" gives November 16 to 30 of the previous year.
                If mnth > nMonth Then
                    d = d.AddYears(-1)
                End If

                If cmbPP.Text.IndexOf("1st") > -1 Then
                    dtp_From.Value = New Date(d.Year, mnth, 1)
                    dtp_To.Value = New Date(d.Year, mnth, 15)
                ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                    dtp_From.Value = New Date(d.Year, mnth, 16)
                    dtp_To.Value = New Date(d.Year, mnth, Date.DaysInMonth(d.Year, mnth))
                Else
                    dtp_From.Value = New Date(d.Year, mnth, 1)
                    dtp_To.Value = New Date(d.Year, mnth, Date.DaysInMonth(d.Year, mnth))
                End If
            End If
        End If
    End Sub
#End Region 'Setup_Form

#Region "Toolstrip"
    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        ' The form is minimized before exporting the current grid contents.
        Me.WindowState = FormWindowState.Minimized
        Call IDSS.Export_PHASEOUT.v2(gxEventLog, "Event Log", "Event Log" & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "", False, False, False, False)
    End Sub
#End Region 'Toolstrip

#Region "Show Report"
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' A fresh pull always starts with every record shown.
        include_Non_Events = False
        Pull_Report()

    End Sub

    Private Sub Pull_Report()

        If Selected_Tech = "" Then
            Exit Sub
        End If

        ' Times are rebuilt by joining strings and converting back to Date, so the range runs from
        ' midnight of the first day to 11:59:59 PM of the last.
        dtp_From.Value = CStr(dtp_From.Value.Date) & " 00:00:00"
        dtp_To.Value = CStr(dtp_To.Value.Date) & " 11:59:59 PM"

        Me.Text = "EventLog Viewer - " & buttTech.Text

        gxEventLog.ClearItems()
        ' The button stays disabled until Report_Finished or Report_Error re-enables it.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        'Set Parameters
        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        gxEventLog.ClearItems()
        EL_List.Clear()
        ' A new ID makes this pull ignore replies still arriving from an earlier one.
        my_ID = IDSS.Misc.Get_Special_ID

        Dim el As strucEvent_Log
        Dim d As Date = dStart
        ' Adds one marker per local midnight from dStart through the day after dEnd. Example:
        ' March 1 to March 3 yields markers for March 1, 2, 3 and 4. They are stored in UTC, like
        ' the server records, and converted back with ToLocalTime when shown.
        While d <= dEnd.AddDays(1)
            el = New strucEvent_Log
            el.DT_Stamp = d.Date.ToUniversalTime
            el.Action = 250
            el.AutoNum = 0
            el.Call_ID = 0
            el.Msg = "Midnight Marker"
            el.Per_ID = 0
            el.Tech_ID = 0
            el.TIQ = ""
            EL_List.Add(el)
            d = d.AddDays(1)
        End While

        ' DateDiff counts the midnights between the two dates. Example: March 1 to March 7 gives
        ' 6, so it is split into one "O" request per day. Either branch adds an "X" request for
        ' the four hours before dStart and another for the four hours after dEnd.
        If DateDiff(DateInterval.Day, dStart, dEnd) > 4 Then

            'SPLIT INTO INDIVIDUAL DAY - EVENT LOGS GET REALLY LARGE ON PULL
            d = dStart
            ' Each day's request runs from midnight to 23:59:59.999 of that day, converted to UTC.
            Dim d_end As Date = New Date(d.Year, d.Month, d.Day, 23, 59, 59, 999)

            IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(dStart.AddHours(-4).ToUniversalTime), IDSS.Date_TS.get_SDT(dStart.ToUniversalTime), "X"}, Nothing, Nothing)
            While d <= dEnd
                IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(d.ToUniversalTime), IDSS.Date_TS.get_SDT(d_end.ToUniversalTime), "O"}, Nothing, Nothing)
                d = d.AddDays(1)
                d_end = New Date(d.Year, d.Month, d.Day, 23, 59, 59, 999)
            End While
            IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(dEnd.ToUniversalTime), IDSS.Date_TS.get_SDT(dEnd.AddHours(4).ToUniversalTime), "X"}, Nothing, Nothing)

        Else
            IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(dStart.AddHours(-4).ToUniversalTime), IDSS.Date_TS.get_SDT(dStart.ToUniversalTime), "X"}, Nothing, Nothing)
            IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(dStart.ToUniversalTime), IDSS.Date_TS.get_SDT(dEnd.ToUniversalTime), "O"}, Nothing, Nothing)
            IDSS.WCF_Engine.Send_Data__Phaseout(110, 0, IDSS.WCF_Engine.Sections.Reporting, my_ID, {Selected_Tech, IDSS.Date_TS.get_SDT(dEnd.ToUniversalTime), IDSS.Date_TS.get_SDT(dEnd.AddHours(4).ToUniversalTime), "X"}, Nothing, Nothing)
        End If


    End Sub


    ''' <summary>
    ''' Example: with locations A and B checked and "*ALL*" unchecked, the result is
    ''' "2&lt;A&lt;B&lt;". When "*ALL*" is checked, every listed location except "*ALL*" is
    ''' included.
    ''' </summary>
    Private Function Get_Locs() As String
        Dim i As Integer
        Dim nNum As Byte
        Get_Locs = ""
        If Not lvLocations.Items(0).Checked Then
            For i = 0 To lvLocations.CheckedItems.Count - 1
                nNum = nNum + 1
                Get_Locs = Get_Locs & (lvLocations.CheckedItems.Item(i).Text) & "<"
            Next
        Else
            'USE EMPTY LIST
            For i = 0 To lvLocations.Items.Count - 1
                If lvLocations.Items(i).Text <> "*ALL*" Then
                    nNum = nNum + 1
                    Get_Locs = Get_Locs & (lvLocations.Items(i).Text) & "<"
                End If
            Next
        End If
        ' The count goes first so the list can be split by its length. With nothing checked the
        ' result is "0<".
        Get_Locs = nNum & "<" & Get_Locs
    End Function

    Private Sub Report_Start()
        Try

            ' Runs Report_Finished on the UI thread. If that fails, the error is shown and the
            ' button is reset through Report_Error.
            Me.Invoke(New MethodInvoker(AddressOf Report_Finished))

        Catch ex As Exception
            MessageBox.Show(Me, "Error running report: " & ex.Message, "Run Report", MessageBoxButtons.OK)
            Me.Invoke(New MethodInvoker(AddressOf Report_Error))
        End Try

    End Sub

    ''' <summary>
    ''' Whether or not drawing succeeds, the button is restored and the second tab, holding the
    ''' grid, is selected.
    ''' </summary>
    Public Sub Report_Finished()

        Try

            Show_Report()

        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)

    End Sub
    Public Sub Report_Error()

        buttPullReport.Text = "Pull Report"
        buttPullReport.Enabled = True

    End Sub


    Private Sub llToday_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' The range covers seven days ending today, with today counted as one of them.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' The range covers all of the previous calendar month; AddMonths(-1) handles the change of
        ' year in January.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
#End Region


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Me.WindowState = FormWindowState.Minimized
        Call IDSS.Export_PHASEOUT.v2(gxEventLog, "Event Log", "Event Log" & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Handler for the technician menu items built in buttTech_MouseUp. Each item's Tag carries
    ''' that person's ID.
    ''' </summary>
    Private Sub select_tech(ByVal sender As MenuItem, ByVal e As EventArgs)
        buttTech.Text = sender.Text
        Me.Text = "EventLog Viewer - " & sender.Text
        Selected_Tech = sender.Tag
        buttPullReport.Enabled = True
    End Sub

#End Region 'Report

    Private Sub buttTech_MouseUp(sender As Object, e As MouseEventArgs) Handles buttTech.MouseUp
        Dim m As New ContextMenu
        Dim parent_menu As MenuItem

        Dim mi_tech As MenuItem

        ' Builds one submenu per location the user may report on. It lists staff whose
        ' Master_Location_New matches that location, except job titles 10 and 32, and leaves out
        ' locations with nobody listed.
        For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, l) Then
                parent_menu = New MenuItem(l.Loc_Name__Full)

                For Each p As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Build_List(True)
                    If p.JobTitle = 10 Or p.JobTitle = 32 Then

                    Else
                        If p.Master_Location_New = l.Loc_ID Then
                            mi_tech = parent_menu.MenuItems.Add(p.Get_Name, AddressOf select_tech)
                            mi_tech.Tag = p.ID

                        End If
                    End If
                Next

                If parent_menu.MenuItems.Count > 0 Then
                    m.MenuItems.Add(parent_menu)
                End If
            End If
        Next

        m.Show(sender, e.Location)
    End Sub

    ''' <summary>
    ''' Maps the hidden bg code to a background color: 0 is light blue, 1 is white and 2 is light
    ''' gray. Any failure while reading the cell leaves the row's default style.
    ''' </summary>
    Private Sub gxEventLog_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxEventLog.FormattingRow
        Try
            If e.Row.Cells("bg").Value = 0 Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.LightBlue
            ElseIf e.Row.Cells("bg").Value = 1 Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.White
            ElseIf e.Row.Cells("bg").Value = 2 Then
                e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.LightGray

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gxEventLog_SelectionChanged(sender As Object, e As EventArgs) Handles gxEventLog.SelectionChanged
        lblTotalSelected.Text = ""
        If gxEventLog.SelectedItems.Count = 0 Then Return

        Dim sel As Boolean = False
        Dim start_time As Date
        Dim end_time As Date
        Dim s As Integer = 0
        ' Adds up the seconds between each selected row and the one before it, in the order
        ' SelectedItems returns them. Example: rows at 08:00, 09:30 and 10:00 give 5400 + 1800 =
        ' 7200 seconds, shown as "2hrs".
        For Each row As Janus.Windows.GridEX.GridEXSelectedItem In gxEventLog.SelectedItems
            If Not sel Then
                start_time = row.GetRow.Cells("DT_Stamp").Value
                sel = True
            Else
                end_time = row.GetRow.Cells("DT_Stamp").Value
                s = s + DateDiff(DateInterval.Second, start_time, end_time)
                start_time = row.GetRow.Cells("DT_Stamp").Value

            End If
        Next

        lblTotalSelected.Text = (s / 60 / 60).ToString("######0.#") & "hrs"

    End Sub
    Private Sub buttTech_Click(sender As Object, e As EventArgs) Handles buttTech.Click

    End Sub

    Private Sub frm_Report__EventLog_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Redraws the cached EL_List with the filter switched on, without sending a new request.
    ''' </summary>
    Private Sub buttShowNonEvents_Click(sender As Object, e As EventArgs) Handles buttShowNonEvents.Click
        gxEventLog.ClearItems()
        include_Non_Events = True
        Show_Report()
    End Sub

    Private sLocs As String
    Dim dStart As Date
    Dim dEnd As Date

    ''' <summary>
    ''' Rebuilds the grid from scratch each call, taking EL_List in DT_Stamp order and keeping
    ''' markers regardless of the filter.
    ''' </summary>
    Public Sub Show_Report()
        gxEventLog.ClearItems()

        Dim Last_Date As String = ""
        Dim Cur_Color As Integer = 0
        Dim nRow As Janus.Windows.GridEX.GridEXRow
        For Each e In EL_List.OrderBy(Function(x) x.DT_Stamp)
            If e.Action = 250 OrElse Not include_Non_Events OrElse e.Is_Pulsar_Interaction_v2(Selected_Tech) Then


                nRow = gxEventLog.AddItem
                nRow.BeginEdit()

                Dim Name_Performer As String = Set_TName(e.Per_ID)
                Dim Name_Subject As String = Set_TName(e.Tech_ID)
                Dim sMsg As String = ""
                Dim s As String = ""
                ' sMsg and s go in empty and are read back after the call to build the Msg cell.
                ' When s is not empty it becomes a second line.
                Dim TypeX As String = Tech_Actions__Get_Type(e.Action, Name_Subject, sMsg, Name_Performer, s)

                If s = "" Then
                    sMsg = sMsg & vbCrLf & vbCrLf
                Else
                    sMsg = sMsg & vbCrLf & s & vbCrLf & vbCrLf
                End If

                ' Padding records are always gray. In-range rows alternate between white and light
                ' blue each time the local date changes, and the first in-range day is white
                ' because Cur_Color flips from 0 to 1.
                If e.Out_Of_Range Then
                    nRow.Cells("bg").Value = 2
                Else

                    If Last_Date <> e.DT_Stamp.ToLocalTime.ToShortDateString Then
                        If Cur_Color = 0 Then
                            Cur_Color = 1
                        Else
                            Cur_Color = 0
                        End If
                        Last_Date = e.DT_Stamp.ToLocalTime.ToShortDateString
                    End If
                    nRow.Cells("bg").Value = Cur_Color
                End If
                nRow.Cells("Action").Value = TypeX
                ' Call IDs are shown with a "j" prefix.
                nRow.Cells("Call_ID").Value = "j" & e.Call_ID
                nRow.Cells("AutoNum").Value = e.AutoNum
                nRow.Cells("DT_Stamp").Value = e.DT_Stamp.ToLocalTime
                nRow.Cells("Type").Value = e.Type(Selected_Tech)
                nRow.Cells("Tech_ID").Value = Name_Subject
                nRow.Cells("Per_ID").Value = Name_Performer
                nRow.Cells("Msg").Value = sMsg
                nRow.EndEdit()
            End If
        Next

        gxEventLog.AutoSizeColumns()

    End Sub

    ''' <summary>
    ''' Looks up a name in the cache first and otherwise scans Personnel_OLD_LIST from index 1. An
    ''' unknown ID is cached as its own name, so later lookups skip the scan and return the ID
    ''' unchanged. Empty input returns "".
    ''' </summary>
    Private Function Set_TName(ByRef s As String) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Dim i As Integer
        If Tech_ID_List.Contains(s) Then
            For i = 0 To Tech_ID_List.Count - 1
                If Tech_ID_List(i) = s Then
                    Return Tech_ID_Name_List(i)
                End If
            Next
            Return s
        End If

        For i = 1 To UBound(Personnel_OLD_LIST)
            If Personnel_OLD_LIST(i).ID = s Then

                Tech_ID_List.Add(Personnel_OLD_LIST(i).ID)
                Tech_ID_Name_List.Add(Personnel_OLD_LIST(i).Per_Name)

                Return Personnel_OLD_LIST(i).Per_Name

            End If
        Next

        Tech_ID_List.Add(s)
        Tech_ID_Name_List.Add(s)

        Return s

    End Function



End Class

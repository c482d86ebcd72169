' Lists report designs for the selected master account in two hierarchical grids, and lets the
' user subscribe, unsubscribe, open or copy a report from a right-click menu. Reports with Status
' 200 go to gxPublic and all others to gxPrivate, each with its subscriptions as child rows.
' Refresh_Screen sends two requests, 20210 for reports and 21500 for subs. Connection_Response
' marshals each reply onto the UI thread, and only when both stepA and stepB are set are the lists
' joined by Merge_Lists and drawn by Refresh_GX. Menu actions send further requests whose replies
' come back through the same handler, filtered by my_page_id, while pushed headers 9020 and 9030
' update one sub's status in place. Setup_Screen must have run after Load before anything is sent,
' and Shutdown detaches the handlers it attached.
#Region " Imports "

Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports.Designer

#End Region

Public Class uc_Published_Reports

#Region " Property Variables "

    ''' <summary>
    ''' Setup_Screen acts only when isSetup is False and isLoaded is True, so the grids and event
    ''' handlers are set up once, and only after the Load event.
    ''' </summary>
    Private isSetup As Boolean = False
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Set by Refresh_Screen; while it is still False, Setup_Screen runs a refresh that was asked
    ''' for before the screen was set up.
    ''' </summary>
    Private firstRefresh As Boolean = False

    ''' <summary>
    ''' Kept between calls: Refresh_Screen stores it even before setup, and the context menu and
    ''' subscribe handlers read its AutoNum, Loc_Groups and Loc_List.
    ''' </summary>
    Private Selected_MA As Master_Account.Master_Account__Detail

    ''' <summary>
    ''' Passed to the logger so recorded exceptions can be traced to this control.
    ''' </summary>
    Private Const FILE_TAG As String = "ucExample"

    ''' <summary>
    ''' Taken once at construction; sent as the page id with every request and compared with Page_ID
    ''' on each reply, so replies for other screens are ignored.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()

    ''' <summary>
    ''' Report_List holds the reports of the last 20210/20200 reply and Sub_List the subs of the
    ''' last 21500 reply; Merge_Lists links them by Report_ID.
    ''' </summary>
    Private Report_List As New List(Of Report_Designer_Detail)
    Private Sub_List As New List(Of Sub__Detail)

    ''' <summary>
    ''' stepA marks the reports reply and stepB the subs reply for the current refresh;
    ''' Refresh_Screen resets both so the grids are rebuilt only once both replies have arrived, in
    ''' either order.
    ''' </summary>
    Private stepA As Boolean = False
    Private stepB As Boolean = False

#End Region

#Region " Private Sub Class "

#End Region

    ''' <summary>
    ''' Load may come before or after a call to Setup_Screen from elsewhere; recording it here lets
    ''' whichever comes last do the setup.
    ''' </summary>
    Private Sub uc_Published_Reports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '' remember that this is loaded
        isLoaded = True

        '' ok, try setting up the screen
        Setup_Screen()

    End Sub

    ''' <summary>
    ''' May be called from elsewhere in the assembly as well as from Load; it does nothing until
    ''' Load has run, and nothing after its first full run.
    ''' </summary>
    Friend Sub Setup_Screen()

        '' cancel if already setup OR if not even loaded yet
        If isSetup = True OrElse isLoaded = False Then Exit Sub

        '' set up GXs
        Setup_GX(Me.gxPrivate)
        Setup_GX(Me.gxPublic)

        '' link events
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        ' These stay attached until Shutdown removes them; since setup runs once, each handler is
        ' added only once.
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection_New_Data

        '' remember the screen is setup
        isSetup = True

        '' see if a Refresh is needed....
        If Not IsNothing(Selected_MA) AndAlso firstRefresh = False Then
            ' Picks up a Refresh_Screen call that came before setup, when only Selected_MA was
            ' stored.
            Refresh_Screen(Selected_MA)
        End If

    End Sub

    ''' <summary>
    ''' Both grids get the same layout: a root table of reports and one child table of subs, which
    ''' Refresh_GX fills and the rest of the code reads by column key.
    ''' </summary>
    Private Sub Setup_GX(ByVal gx As Janus.Windows.GridEX.GridEX)

        '' set up columns
        gx.Hierarchical = True
        ' A fresh root table replaces any existing layout, so the columns below are not added
        ' twice to one table.
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable

        ' Hidden AutoNum holds the report id; Report_Updated, Report_Finished, Show_Sub and the
        ' context menu compare against it to find a report row.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Subscribed")
        gx.RootTable.Columns.Add("Frequency")
        gx.RootTable.Columns.Add("Description")
        gx.RootTable.Columns.Add("Published By")
        gx.RootTable.Columns.Add("Time").Caption = "Last Updated"
        gx.RootTable.Columns.Add("Deleted By").Visible = False

        ' Child rows carry each sub, with the hidden Sub_ID used to find a sub row when its status
        ' changes or when it is right-clicked.
        Dim childTable As New Janus.Windows.GridEX.GridEXTable

        childTable.Columns.Add("Sub")
        childTable.Columns.Add("Status")
        childTable.Columns.Add("Sub_ID").Visible = False
        childTable.Columns.Add("Subbed On")

        ' Added as ChildTables(0), the index used by Refresh_GX and the autosize calls.
        gx.RootTable.ChildTables.Add(childTable)

    End Sub

#Region " Connection "

#Region " New Data "

    ''' <summary>
    ''' Pushed data is not filtered by page id; any 9020 or 9030 message is looked up by sub id in
    ''' Sub_List, and ids not held here change nothing.
    ''' </summary>
    Private Sub Connection_New_Data(ByVal e As WCF_Engine.New_Data__Details)

        Select Case e.header
            Case 9020 '' udpate progress

                ' Invoke runs the update on the control's thread and waits, since grid rows may
                ' only be changed there; l1 carries the sub id and s1 the progress value.
                Me.Invoke(New Report_Updated_Del(AddressOf Report_Updated), sInt(e.l1.ToString), e.s1)

            Case 9030 '' finished
                ' Same marshalling as above, with only the sub id needed.
                Me.Invoke(New PassIntDelegate(AddressOf Report_Finished), sInt(e.l1.ToString))

        End Select

    End Sub

    Private Delegate Sub Report_Updated_Del(ByVal Sub_ID As Integer, ByVal Data As String)
    ''' <summary>
    ''' Finds the first sub in Sub_List with this id, sets it to status 100, stores a JSON text as
    ''' its progress, then redraws only that sub's Status cell rather than rebuilding the grids.
    ''' </summary>
    Private Sub Report_Updated(Sub_ID As Integer, Data As String)

        '' switch the sub status to running
        For Each s In Sub_List

            '' find sub
            If s.AutoNum = Sub_ID Then
                s.Sub_Status = 100
                ' The date read from Data is written as year-month-day, a literal T, then 24-hour
                ' hours:minutes:seconds, inside a two-key JSON object whose empty_result_count is
                ' always 0.
                s.Progress_Data = "{" & vbCrLf & "  ""last_date"": """ & Date_TS.set_SDT(Data).ToString("yyyy-MM-ddTHH:mm:ss") & """," & vbCrLf & "  ""empty_result_count"": 0" & vbCrLf & "}"

                ' The report row is searched in gxPrivate first; once found, the method ends, so
                ' gxPublic is searched only when no private row matched.
                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gxPrivate.GetRows
                    If r.Cells("AutoNum").Value = s.Report_ID Then
                        For Each sr As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                            If sr.Cells("Sub_ID").Value = Sub_ID Then
                                sr.BeginEdit()
                                ' BeginEdit and EndEdit wrap the change so the grid commits the
                                ' status text that getStatus gives for the new value.
                                sr.Cells("Status").Value = s.getStatus
                                sr.EndEdit()
                                Exit For
                            End If
                        Next
                        Exit Sub
                    End If
                Next

                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gxPublic.GetRows
                    If r.Cells("AutoNum").Value = s.Report_ID Then
                        For Each sr As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                            If sr.Cells("Sub_ID").Value = Sub_ID Then
                                sr.BeginEdit()
                                sr.Cells("Status").Value = s.getStatus
                                sr.EndEdit()
                                Exit For
                            End If
                        Next
                        Exit Sub
                    End If
                Next

                ' Ends after the first matching sub even when no grid row matched.
                Exit Sub

            End If
        Next

    End Sub

    ''' <summary>
    ''' Mirrors Report_Updated with status 200 and without touching Progress_Data; the same
    ''' private-then-public search and early exits apply.
    ''' </summary>
    Private Sub Report_Finished(ByVal Sub_ID As Integer)

        '' switch the sub status to finished
        For Each s In Sub_List

            '' find sub
            If s.AutoNum = Sub_ID Then
                s.Sub_Status = 200

                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gxPrivate.GetRows
                    If r.Cells("AutoNum").Value = s.Report_ID Then
                        For Each sr As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                            If sr.Cells("Sub_ID").Value = Sub_ID Then
                                sr.BeginEdit()
                                sr.Cells("Status").Value = s.getStatus
                                sr.EndEdit()
                                Exit For
                            End If
                        Next
                        Exit Sub
                    End If
                Next

                For Each r As Janus.Windows.GridEX.GridEXRow In Me.gxPublic.GetRows
                    If r.Cells("AutoNum").Value = s.Report_ID Then
                        For Each sr As Janus.Windows.GridEX.GridEXRow In r.GetChildRows
                            If sr.Cells("Sub_ID").Value = Sub_ID Then
                                sr.BeginEdit()
                                sr.Cells("Status").Value = s.getStatus
                                sr.EndEdit()
                                Exit For
                            End If
                        Next
                        Exit Sub
                    End If
                Next

                Exit Sub

            End If
        Next

    End Sub

#End Region

#Region " Responses "

    ''' <summary>
    ''' Runs on whichever thread raises the event; replies for another page id are dropped before
    ''' any marshalling.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As WCF_Engine.Request_Details)

        Try

            '' only process stuff for this uc_screen 
            If r.Page_ID <> my_page_id Then Exit Sub

            ' Invoke runs the action on the control's thread and waits; the action logs its own
            ' exceptions, so the catch here sees failures of the filter or of Invoke itself.
            Me.Invoke(New Connection_Response__ActionDel(AddressOf Connection_Response__Action), r)

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response", FILE_TAG, True)
        End Try

    End Sub

    ''' <summary>
    ''' Raised with 0 once a copy reply succeeds; listeners get no id of the new report from this
    ''' screen.
    ''' </summary>
    Public Event Report_Duped(ByVal Report_ID As Long)
    Private Delegate Sub Connection_Response__ActionDel(ByVal r As WCF_Engine.Request_Details)
    ''' <summary>
    ''' Dispatches each reply by header code; every branch runs on the UI thread.
    ''' </summary>
    Private Sub Connection_Response__Action(ByVal r As WCF_Engine.Request_Details)

        Try

            '' handle the response
            Select Case r.header

                ' Both codes are read as a report list and handled alike.
                Case 20210, 20200
                    ' A send that failed comes back with Results "", which gives Nothing: the lists
                    ' held are then kept.
                    Report_List = If(JsonConvert.DeserializeObject(Of List(Of Report_Designer_Detail))(r.Results), Report_List)
                    stepA = True

                    ' Whichever of the two replies arrives second does the merge and draw; the
                    ' first only stores its list. For example, if 21500 comes first it sets stepB,
                    ' and the later 20210 then finds both flags set.
                    If stepA And stepB Then
                        Merge_Lists()
                        Refresh_GX()
                        ' Expanding creates the child rows so the child columns can be sized to
                        ' fit them, then collapsing returns the private grid to its folded view.
                        Me.gxPrivate.ExpandRecords()
                        Me.gxPrivate.AutoSizeColumns(Me.gxPrivate.RootTable.ChildTables(0))
                        Me.gxPrivate.CollapseRecords()

                        ' Re-enables the Refresh item that the click handler disabled, so a new
                        ' refresh cannot start while one is still waiting.
                        Me.RefreshToolStripMenuItem.Enabled = True
                    End If

                Case 20310 ' open report
                    ' l(0) is the report id and l(1) the sub to target, 0 when opened from the
                    ' report row.
                    Open_Report(r.Results, r.l(0), r.l(1))

                Case 20320 ' copy pub -> pri complete
                    If r.Result_to_Boolean = True Then
                        RaiseEvent Report_Duped(0)
                    Else
                        MessageBox.Show("Failed to copy report")
                    End If

                ' Same pairing as the reports reply, this time storing the subs and flagging
                ' stepB.
                Case 21500
                    Sub_List = If(JsonConvert.DeserializeObject(Of List(Of Sub__Detail))(r.Results), Sub_List)
                    stepB = True

                    If stepA And stepB Then
                        Merge_Lists()
                        Refresh_GX()
                        Me.gxPrivate.ExpandRecords()
                        Me.gxPrivate.AutoSizeColumns(Me.gxPrivate.RootTable.ChildTables(0))
                        Me.gxPrivate.CollapseRecords()

                        Me.RefreshToolStripMenuItem.Enabled = True
                    End If

                Case 21600
                    ' 0 means no sub was made; any other value is the new sub's id.
                    Dim subID As Long = r.Result_to_Long

                    If subID = 0 Then
                        MessageBox.Show("Failed to subscribe to report")
                    Else
                        '' deserialise new sub
                        Dim newSub As Sub__Detail = JsonConvert.DeserializeObject(Of Sub__Detail)(r.s(0))
                        ' The sub's JSON in s(0) has no id yet, so the id from the result is set
                        ' before it is stored.
                        newSub.AutoNum = subID

                        '' get report and sub for that
                        Dim report As Report_Designer_Detail = getReport(newSub.Report_ID)

                        ' A sub for a report not in Report_List is dropped without being added to
                        ' Sub_List.
                        If IsNothing(report) Then Exit Sub

                        ' Keeps the report's Used lists in step with Merge_Lists, so the context
                        ' menu shows this target as already subscribed without a full refresh.
                        Select Case newSub.Target_Type
                            Case Sub__Detail.Target_Types.Loc_Group_ID
                                report.Used_Loc_Groups.Add(newSub.Target_UID)
                            Case Sub__Detail.Target_Types.Loc_ID
                                report.Used_Locs.Add(newSub.Target_ID)
                            Case Sub__Detail.Target_Types.MA_ID
                                report.Used_MA.Add(newSub.Target_ID)
                        End Select

                        ' Held in both Sub_List and the report's Subs, just as Merge_Lists would
                        ' place it.
                        Sub_List.Add(newSub)
                        report.Subs.Add(newSub)

                        '' refresh GXs
                        Refresh_GX()

                        '' highlight new sub
                        Show_Sub(newSub)

                    End If


                Case 21700
                    If r.Result_to_Boolean = True Then
                        ' The sub id comes back as text in s(0), matching what menu__UnSub sent.
                        Dim sub_ID As Integer = sInt(r.s(0))
                        For Each x In Sub_List
                            If x.AutoNum = sub_ID Then
                                '' remove from parent list
                                For Each y In Report_List
                                    ' The sub is removed from every report whose AutoNum matches
                                    ' its Report_ID.
                                    If y.AutoNum = x.Report_ID Then
                                        y.Subs.Remove(x)
                                    End If
                                Next
                                '' remove local sub
                                Sub_List.Remove(x)

                                '' refresh GXs
                                Refresh_GX()

                                '' redo Gx layout/expand
                                Me.gxPrivate.ExpandRecords()
                                Me.gxPrivate.CollapseRecords()

                                ' Leaving the loop right after Sub_List.Remove is needed, since
                                ' continuing a For Each over a list that has just changed throws
                                ' an exception.
                                Exit For
                            End If
                        Next
                    Else
                        MessageBox.Show("Failed to unsubscribe")
                    End If

            End Select

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "C Response Action", FILE_TAG, False)
        End Try

    End Sub

    ''' <summary>
    ''' Matches the reply to a report in Report_List, stores the deserialised design on it and opens
    ''' a viewer with that report's subs and the target sub id; a reply for an unknown report shows
    ''' an error instead.
    ''' </summary>
    Private Sub Open_Report(ByVal results As String, ByVal AutoNum As Long, ByVal targetSubID As Long)

        '' find report
        For Each x In Report_List
            If x.AutoNum = AutoNum Then
                '' deserisalise report
                x.Report = JsonConvert.DeserializeObject(Of Report__Detail)(results)

                '' open it
                Dim frm As New frm_Report_Designer_View(x, x.Subs, targetSubID)
                ' Each call opens a new viewer window; earlier ones stay open.
                frm.Show()
                frm.BringToFront()
                Exit Sub
            End If
        Next

        '' if get\here, report not found....
        MessageBox.Show("Failed to load Report Design")

    End Sub

    ''' <summary>
    ''' Selects and expands the sub's report row in the private grid only, then refits the child
    ''' columns; a report shown in the public grid is not selected.
    ''' </summary>
    Private Sub Show_Sub(ByVal x As Sub__Detail)

        '' get report
        Dim report As Report_Designer_Detail = getReport(x.Report_ID)

        '' abort if report not found
        If IsNothing(report) Then Exit Sub

        '' try finding and showing
        For Each r As Janus.Windows.GridEX.GridEXRow In Me.gxPrivate.GetRows
            If r.Cells("AutoNum").Value = report.AutoNum Then
                Me.gxPrivate.MoveToRowIndex(r.RowIndex)
                r.Expanded = True
                Me.gxPrivate.AutoSizeColumns(Me.gxPrivate.RootTable.ChildTables(0))

                Exit For
            End If
        Next

    End Sub

#End Region

#End Region

#Region " Screen "

#Region " Main "

    ''' <summary>
    ''' Detaches the two handlers attached in Setup_Screen, after which no replies or pushed data
    ''' reach this control.
    ''' </summary>
    Friend Sub Shutdown()

        '' unlink events
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection_New_Data

    End Sub

    ''' <summary>
    ''' Storing the MA before the setup check lets Setup_Screen run this refresh later; once set up,
    ''' both list requests are sent together and their replies are joined by the stepA/stepB flags.
    ''' </summary>
    Friend Sub Refresh_Screen(ByVal selectedMA As Master_Account.Master_Account__Detail)

        '' remember the MA
        Me.Selected_MA = selectedMA

        '' cancel if not setup
        If isSetup = False Then Exit Sub

        '' build package
        firstRefresh = True
        ' Clearing both flags makes the grids wait for fresh replies to both requests rather than
        ' redraw after only one.
        stepA = False
        stepB = False

        ' Both requests carry only the MA's AutoNum and this page id, so their replies come back
        ' through Connection_Response.
        WCF_Engine.SendData(20210, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, Nothing, New Long() {selectedMA.AutoNum}, Nothing)
        WCF_Engine.SendData(21500, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, Nothing, New Long() {selectedMA.AutoNum}, Nothing)

    End Sub

#End Region

#Region " Reports "

    ''' <summary>
    ''' Linear search returning the first report with this AutoNum, or Nothing when none matches.
    ''' </summary>
    Private Function getReport(ByVal id As Long) As Report_Designer_Detail
        For Each x In Report_List
            If x.AutoNum = id Then Return x
        Next

        '' if get's here, report not found
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds each report's Subs and Used lists from Sub_List by matching Report_ID; clearing
    ''' first keeps repeated refreshes from piling up duplicates, and subs whose Report_ID matches
    ''' no report stay only in Sub_List.
    ''' </summary>
    Private Sub Merge_Lists()

        For Each x In Report_List

            x.Subs.Clear()
            x.Used_MA.Clear()
            x.Used_Locs.Clear()
            x.Used_Loc_Groups.Clear()

            For Each y In Sub_List
                If y.Report_ID = x.AutoNum Then

                    x.Subs.Add(y)

                    ' Location and MA targets are tracked by Target_ID and groups by Target_UID,
                    ' the same fields the context menu checks.
                    Select Case y.Target_Type
                        Case Sub__Detail.Target_Types.Loc_ID
                            x.Used_Locs.Add(y.Target_ID)
                        Case Sub__Detail.Target_Types.MA_ID
                            x.Used_MA.Add(y.Target_ID)
                        Case Sub__Detail.Target_Types.Loc_Group_ID
                            x.Used_Loc_Groups.Add(y.Target_UID)
                    End Select

                End If
            Next

        Next

    End Sub

#End Region

#Region " Gx "

#Region " Refresh "

    ''' <summary>
    ''' Clears both grids first, so each call draws the current lists from scratch as parent rows
    ''' with their subs as child rows.
    ''' </summary>
    Private Sub Refresh_GX()

        '' clear GXs
        Me.gxPrivate.ClearItems()
        Me.gxPublic.ClearItems()

        '' rebuild
        Dim Parent As Janus.Windows.GridEX.GridEXRow
        ' A report with Status 200 goes to gxPublic and any other status to gxPrivate, and its
        ' subs follow it into the same grid.
        For Each r In Report_List

            '' get parent row
            If r.Status = 200 Then
                Parent = Me.gxPublic.AddItem
            Else
                Parent = Me.gxPrivate.AddItem
            End If

            With Parent
                .BeginEdit()
                .Cells("Title").Value = r.Title
                .Cells("Time").Value = r.GMT_Stamp.ToString
                .Cells("Frequency").Value = If(r.Frequency Is Nothing, "", r.Frequency)

                ' A count summary: 0 subs leaves the cell blank, 1 shows Subscribed, and 3 shows 3
                ' Subs.
                If r.Subs.Count = 0 Then
                    .Cells("Subscribed").Value = ""
                ElseIf r.Subs.Count = 1 Then
                    .Cells("Subscribed").Value = "Subscribed"
                Else
                    .Cells("Subscribed").Value = r.Subs.Count & " Subs"
                End If

                ' Stored as text; the row lookups elsewhere compare this cell with numeric ids.
                .Cells("AutoNum").Value = r.AutoNum.ToString
                .Cells("Deleted By").Value = r.Deleted_By
                .EndEdit()
            End With

            If r.Subs.Count > 0 Then

                For Each s In r.Subs

                    If r.Status = 200 Then

                        ' AddItem with the parent row and ChildTables(0) places the sub under its
                        ' report.
                        Dim childRow1 As Janus.Windows.GridEX.GridEXRow = Me.gxPublic.AddItem(Parent, Me.gxPublic.RootTable.ChildTables(0))
                        With childRow1
                            .BeginEdit()
                            .Cells("Sub").Value = s.getTarget()
                            .Cells("Sub_ID").Value = s.AutoNum
                            .Cells("Status").Value = s.getStatus
                            ' Sub times are kept in UTC, as the subscribe handlers set them, and
                            ' shown in local time.
                            .Cells("Subbed On").Value = s.DT_Subbed_On.ToLocalTime
                            .EndEdit()
                        End With

                    Else

                        Dim childRow2 As Janus.Windows.GridEX.GridEXRow = Me.gxPrivate.AddItem(Parent, Me.gxPrivate.RootTable.ChildTables(0))
                        With childRow2
                            .BeginEdit()
                            .Cells("Sub").Value = s.getTarget()
                            .Cells("Sub_ID").Value = s.AutoNum
                            .Cells("Status").Value = s.getStatus
                            .Cells("Subbed On").Value = s.DT_Subbed_On.ToLocalTime
                            .EndEdit()
                        End With

                    End If

                Next
            End If


        Next

        ' autosize
        Me.gxPrivate.AutoSizeColumns()
        Me.gxPublic.AutoSizeColumns()

    End Sub

#End Region

    ''' <summary>
    ''' Until this time has passed, mouse-ups on the grids open no menu.
    ''' </summary>
    Private skipNext As Date = Now

    ''' <summary>
    ''' Expanding or collapsing a row in gxPrivate blocks the context menu for 400 ms, so the click
    ''' that toggles a row does not also pop up a menu; gxPublic has no such handlers.
    ''' </summary>
    Private Sub gx_RowCollapsed(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gxPrivate.RowCollapsed
        skipNext = Now.AddMilliseconds(400)
    End Sub

    Private Sub gx_RowExpanded(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowActionEventArgs) Handles gxPrivate.RowExpanded
        skipNext = Now.AddMilliseconds(400)
    End Sub

    Private Sub gx_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxPrivate.FormattingRow

    End Sub

    ''' <summary>
    ''' sender is late-bound, so one handler serves both grids. A root row, with no Parent, gets the
    ''' report menu; a child row whose Sub_ID is above 0 gets the sub menu. Either path sets
    ''' Selected_Report, which the menu handlers read when an item is clicked.
    ''' </summary>
    Private Sub gx_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxPrivate.MouseUp, gxPublic.MouseUp
        '' build context menu if a row is selected

        If Now >= skipNext AndAlso sender.SelectedItems.Count <> 0 Then

            '' is this a child row?
            If IsNothing(sender.SelectedItems(0).GetRow.Parent) = True Then
                ''
                '' MASTER LEVEL
                ''

                '' get report ID
                Dim report_ID As Long = sender.SelectedItems(0).GetRow.Cells("Autonum").Value

                '' build context menu
                Dim cm As New System.Windows.Forms.ContextMenu
                Dim m_subscribe As New System.Windows.Forms.MenuItem("Subscribe")

                ' Set here and read later by the menu handlers, so it holds the report whose row
                ' was clicked.
                Selected_Report = getReport(sender.SelectedItems(0).GetRow.Cells("AutoNum").Value)

                ' Targets already in the report's Used lists appear as checked items with no click
                ' handler, so the same target is not offered again from here.
                If Selected_Report.Used_MA.Contains(Me.Selected_MA.AutoNum) Then
                    m_subscribe.MenuItems.Add("Master Account").Checked = True
                Else
                    ' The Tag carries the target id to the click handler.
                    m_subscribe.MenuItems.Add("Master Account", AddressOf menu__Sub_To_Master_Account).Tag = Me.Selected_MA.AutoNum
                End If


                '' do they have any loc groups?
                If Selected_MA.Loc_Groups.Count = 0 Then
                    m_subscribe.MenuItems.Add("Location Group (no groups)").Enabled = False
                Else
                    Dim m_group As New System.Windows.Forms.MenuItem("Location Group")
                    For Each g In Selected_MA.Loc_Groups
                        If Selected_Report.Used_Loc_Groups.Contains(g.ID) Then
                            m_group.MenuItems.Add(g.Title).Checked = True
                        Else
                            m_group.MenuItems.Add(g.Title, AddressOf menu__Sub_To_Loc_Group).Tag = g.ID
                        End If
                    Next
                    m_subscribe.MenuItems.Add(m_group)
                End If

                '' add the MA's Locations
                Dim m_locations As New System.Windows.Forms.MenuItem("Location")

                For Each x In Selected_MA.Loc_List
                    ' Locations the lookup cannot find are left out of the menu.
                    Dim l = IDSS.Location.Locations.Get_Location(x)
                    If IsNothing(l) = False Then
                        If Selected_Report.Used_Locs.Contains(l.Loc_ID) Then
                            m_locations.MenuItems.Add(l.Loc_Name__Full).Checked = True
                        Else
                            m_locations.MenuItems.Add(l.Loc_Name__Full, AddressOf menu__Sub_To_Location).Tag = l.Loc_ID
                        End If
                    End If
                Next

                ' Opening needs at least one sub, so the item is disabled for a report with none.
                If Selected_Report.Subs.Count = 0 Then
                    cm.MenuItems.Add("Open Report (No Subs)").Enabled = False
                Else
                    cm.MenuItems.Add("Open Report", AddressOf menu__Open_Report)
                End If

                m_subscribe.MenuItems.Add(m_locations)

                ' Reports of this type get a disabled Subscribe item in place of the submenu built
                ' above.
                If Selected_Report.Report_Type = Report_Types.Global_Report_By_Location Then
                    cm.MenuItems.Add("Subscribe").Enabled = False
                Else
                    cm.MenuItems.Add(m_subscribe)
                End If

                cm.MenuItems.Add("-")
                ' The Tag carries the report id to menu__Copy_to_Designer.
                cm.MenuItems.Add("Create copy in designer", AddressOf menu__Copy_to_Designer).Tag = report_ID

                '' show menu
                cm.Show(sender, e.Location)

                Exit Sub

            Else
                ''
                '' SUB LEVEL - right-clicked a sub
                ''

                '' get the autoNum
                Dim subAutoNum As Long = sender.SelectedItems(0).GetRow.Cells("Sub_ID").Value

                '' see if it's an actual sub row
                If subAutoNum > 0 Then

                    '' get report
                    Selected_Report = getReport(sender.SelectedItems(0).GetRow.Parent.Cells("AutoNum").Value)
                    ' Ends quietly when the parent row's report is no longer held.
                    If IsNothing(Selected_Report) Then Exit Sub

                    '' pop up a box
                    Dim cm As New System.Windows.Forms.ContextMenu
                    ' Both items carry the sub id in Tag for their handlers.
                    cm.MenuItems.Add("Open Report", AddressOf menu__Open_Report_Sub).Tag = subAutoNum
                    cm.MenuItems.Add("-")
                    cm.MenuItems.Add("Unsubscribe", AddressOf menu__UnSub).Tag = subAutoNum

                    '' show menu
                    cm.Show(sender, e.Location)

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the report aimed at one sub; the reply arrives as header 20310 and is handled by
    ''' Open_Report.
    ''' </summary>
    Private Sub menu__Open_Report_Sub(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim subAutoNum As Long = sender.Tag

        WCF_Engine.SendData(20310, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, Nothing, New Long() {Selected_Report.AutoNum, subAutoNum}, Nothing)

    End Sub

    Private Sub menu__UnSub(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim subAutoNum As Long = sender.Tag

        ' The sub id is sent as text in the string array, and the 21700 reply returns it in s(0).
        WCF_Engine.SendData(21700, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {subAutoNum}, Nothing, Nothing)

    End Sub

    Private Sub menu__Open_Report(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Sends 0 as the target sub, so the viewer opens with none chosen.
        WCF_Engine.SendData(20310, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, Nothing, New Long() {Selected_Report.AutoNum, 0}, Nothing)

    End Sub

    ''' <summary>
    ''' Builds a location sub with no id and status 0 and sends it as JSON; nothing is added locally
    ''' until the 21600 reply brings the new id.
    ''' </summary>
    Private Sub menu__Sub_To_Location(ByVal sender As Object, ByVal e As System.EventArgs)

        '' create sub
        Dim n As New Sub__Detail

        n.MA_ID = Selected_MA.AutoNum
        n.Target_ID = sender.Tag
        n.Target_UID = Nothing
        n.AutoNum = Nothing
        n.DT_Subbed_On = Now.ToUniversalTime
        n.Progress_Data = ""
        n.Report_ID = Selected_Report.AutoNum
        n.Sub_Status = 0
        n.Target_Type = Sub__Detail.Target_Types.Loc_ID

        '' try to create the sub and get results via Request.Response()
        WCF_Engine.SendData(21600, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {JsonConvert.SerializeObject(n)}, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Same as menu__Sub_To_Location, but the group id from Tag goes in Target_UID and Target_ID is
    ''' left unset.
    ''' </summary>
    Private Sub menu__Sub_To_Loc_Group(ByVal sender As Object, ByVal e As System.EventArgs)

        '' create sub
        Dim n As New Sub__Detail

        n.MA_ID = Selected_MA.AutoNum
        n.Target_ID = Nothing
        n.Target_UID = sender.Tag
        n.AutoNum = Nothing
        n.DT_Subbed_On = Now.ToUniversalTime
        n.Progress_Data = ""
        n.Report_ID = Selected_Report.AutoNum
        n.Sub_Status = 0
        n.Target_Type = Sub__Detail.Target_Types.Loc_Group_ID

        '' try to create the sub and get results via Request.Response()
        WCF_Engine.SendData(21600, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {JsonConvert.SerializeObject(n)}, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Asks for a copy of the report under the currently selected MA; the 20320 reply shows an
    ''' error or raises Report_Duped.
    ''' </summary>
    Private Sub menu__Copy_to_Designer(ByVal sender As Object, ByVal e As System.EventArgs)

        '' duplicate report to SAME/dev MA - 
        Dim report_AutoNum As Long = sender.Tag
        WCF_Engine.SendData(20320, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, Nothing, New Long() {report_AutoNum, Me.Selected_MA.AutoNum}, Nothing)

    End Sub

    ''' <summary>
    ''' Same as menu__Sub_To_Location, with the MA's AutoNum, taken from Tag, as Target_ID.
    ''' </summary>
    Private Sub menu__Sub_To_Master_Account(ByVal sender As Object, ByVal e As System.EventArgs)

        '' create sub
        Dim n As New Sub__Detail

        n.MA_ID = Selected_MA.AutoNum
        n.Target_ID = sender.Tag
        n.Target_UID = Nothing
        n.AutoNum = Nothing
        n.DT_Subbed_On = Now.ToUniversalTime
        n.Progress_Data = ""
        n.Report_ID = Selected_Report.AutoNum
        n.Sub_Status = 0
        n.Target_Type = Sub__Detail.Target_Types.MA_ID

        '' try to create the sub and get results via Request.Response()
        WCF_Engine.SendData(21600, WCF_Engine.Sections.Location_Settings, 0, Me.my_page_id, New String() {JsonConvert.SerializeObject(n)}, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The item stays disabled until both list replies have arrived and the grids are redrawn.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click

        Me.RefreshToolStripMenuItem.Enabled = False

        Me.Refresh_Screen(Me.Selected_MA)

    End Sub

    ''' <summary>
    ''' Set by gx_MouseUp and used by the open and subscribe handlers.
    ''' </summary>
    Private Selected_Report As Report_Designer_Detail = Nothing

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub

#End Region

#End Region

#Region " Events "

#End Region

End Class

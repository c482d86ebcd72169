' Loads a date range of call, deposit and adjustment data into the accounting form, either for one
' technician or for one location, and handles the form's start-up, shutdown and server responses.
' Pull_Range reads the cmbWho selection and sets shared form state: Person_Used, Location__Mode,
' Location__Used and Pull_Calls__DT_Start/End. It then starts worker threads. Pull_Calls__Thread
' reads that state, fetches calls window by window into Working_Detail and hands progress and
' completion back to the UI thread through Invoke. The Load handler subscribes to WCF_Engine
' responses, which are marshalled to the UI thread and dispatched by section and header;
' FormClosing removes that subscription.
Imports WelroTra.PRIRELOR
Imports WelroTra.mod_Location
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point for a pull. A cmbWho entry wrapped as "-Name-" selects location mode, and an
    ''' entry containing "---" selects personnel mode. Any other text leaves the form reset and
    ''' starts nothing.
    ''' </summary>
    Public Sub Pull_Range()
        ' Reset the mode state on every call so that values from a previous pull never reach
        ' Pull_Calls__Thread. The recalculation buttons are re-enabled here and turned off again
        ' only in location mode.
        Person_Used = 0
        Location__Used = ""
        Location__Mode = False
        buttReCal.Enabled = True
        buttReCalLS.Enabled = True


        ' Location entries are compared from index 1 up to the upper bound, so slot 0 is never
        ' matched.
        Dim x As Integer = Locs.Location.GetUpperBound(0)
        Dim i As Integer = 1
        Do Until i > x
            ' The location name is wrapped in dashes before comparing, which keeps a plain
            ' personnel name from matching a location entry.
            If "-" & Locs.Location(i).Loc_Name & "-" = cmbWho.Text Then
                '----------------------------------------------------------
                '  Attempt to Pull by Location
                '----------------------------------------------------------
                If MessageBox.Show("Pulling calls by Location is currently in Beta, USE AT YOUR OWN RISK." & vbNewLine & vbNewLine & "Press Yes to continue", "Pull by Location", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then Return

                ' Pull_Calls__Thread replaces Working_Detail with a fresh array, so any unsaved
                ' edits would be lost. The pull is refused before any mode state is changed.
                For j As Integer = 1 To Working_Detail.GetUpperBound(0)
                    If Working_Detail(j).Changed Then
                        MsgBox("You have Call information that has NOT been saved.  If you do not want to keep your changes press ""Cancel Changes Button"".", MsgBoxStyle.Critical, "Pulling Calls")
                        Return
                    End If
                Next

                ' These two fields are read by Pull_Calls__Thread on the worker thread, so they
                ' must be set before that thread starts.
                Location__Mode = True
                Location__Used = Locs.Location(i).Loc_Name
                ' Stays disabled until Pull_Calls__Finished re-enables it, which stops a second
                ' pull overlapping the running one.
                buttPullRange.Enabled = False
                ' Builds the header from month and day only, for example "3/1 - 3/15 Downtown" for
                ' a range from the 1st to the 15th of March.
                lblWho.Text = dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & " - " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & " " & Locs.Location(i).Loc_Name
                tc2.SelectTab(1)

                ' The range runs from the start of the first day to 23:59:59 on the last day, so
                ' calls made anywhere on the end date are included.
                Pull_Calls__DT_Start = CDate(dtpFrom.Value.Date & " 00:00:00")
                Pull_Calls__DT_End = CDate(dtpTo.Value.Date & " 23:59:59")

                ' Recalculation stays off for location pulls and is turned back on only when the
                ' next Pull_Range call resets it.
                buttReCal.Enabled = False
                buttReCalLS.Enabled = False

                ' This path starts the pull without the deposit and adjustment loads and the
                ' progress-bar reset that the personnel path does first.
                Dim ThreadStart As New Threading.Thread(AddressOf Pull_Calls__Thread)
                ThreadStart.Start()

                ' Returns so that a location match never falls through to the personnel search
                ' below.
                Return
            End If

            i += 1
        Loop

        '----------------------------------------------------------
        '  Pull based off techid
        '----------------------------------------------------------
        If cmbWho.Text.IndexOf("---") <> -1 Then
            ' Set before the lookup so the user sees feedback while the settings and threads are
            ' prepared.
            lblIncoming.Text = "Pulling, Please Wait..."

            Dim TechID As String = ""
            ' PersonnelPID holds the combo texts, and PersonnelPointer at the same index gives the
            ' matching slot in Personnel_OLD_LIST. That slot becomes both TechID and Person_Used.
            x = PersonnelPID.GetUpperBound(0)
            i = 1
            Do Until i > x
                If PersonnelPID(i) = cmbWho.Text Then
                    TechID = Personnel_OLD_LIST(PersonnelPointer(i)).ID
                    Person_Used = PersonnelPointer(i)
                    Exit Do
                End If
                i += 1
            Loop

            ' An empty TechID means no personnel entry matched the selection, and the method ends
            ' with nothing started.
            If TechID <> "" Then
                '----------------------------------------------------------
                '  Get Personnel Settings
                '----------------------------------------------------------
                Master_Location = 0
                ' Finds the index of the technician's master location by comparing
                ' Master_Loc__PHASEOUT with each location's ID_Num. Master_Location stays 0 when
                ' nothing matches.
                x = Locs.Location.GetUpperBound(0)
                i = 1
                Do Until i > x
                    If Personnel_OLD_LIST(Person_Used).Master_Loc__PHASEOUT = Locs.Location(i).ID_Num Then
                        Master_Location = i
                        Exit Do
                    End If
                    i += 1
                Loop

                '----------------------------------------------------------
                '  Pull the Auth Adjustments
                '----------------------------------------------------------
                Auth_Adjustments.Clear()
                ' When no master location is found, or it has no stored adjustments, the list
                ' starts empty and only the saved settings below can fill it.
                If Master_Location > 0 AndAlso String.IsNullOrEmpty(Locs.Location(Master_Location).Auth_Adj) = False Then
                    Dim sData As String = Locs.Location(Master_Location).Auth_Adj
                    Do Until sData = ""
                        Dim tAdj As New Auth_Adjustment
                        tAdj.Decompile(sData)
                        Auth_Adjustments.Add(tAdj)
                    Loop
                End If

                If My.Settings.Auth_Adjustments <> "" Then  'Look for changes in the computer from the server
                    ' Settings entries are added only when no existing adjustment has the same
                    ' title, compared case-insensitively. For example, a location list holding
                    ' "Holiday" plus settings holding "holiday" and "Mileage" gains only
                    ' "Mileage".
                    Dim sData As String = My.Settings.Auth_Adjustments & ""
                    Do Until sData = ""
                        Dim tAdj As New Auth_Adjustment
                        tAdj.Decompile(sData)

                        For Each cAdj In Auth_Adjustments
                            If cAdj.Title.ToLower = tAdj.Title.ToLower Then
                                '-------------------------------------------------------
                                '  Found a Match  - Do Nothing
                                '-------------------------------------------------------
                                GoTo Skip_Adj
                            End If
                        Next
                        '-------------------------------------------------------
                        '  The Settings Scheme Does not have a computer version
                        '----------------------------------------------------------
                        Auth_Adjustments.Add(tAdj)
' Target of the GoTo, placed at the end of the loop body. A duplicate entry is discarded here and
' the next one is read.
Skip_Adj:
                    Loop
                End If

                ' Rebuilds the grid and filter combos from the merged list before the pull starts.
                aa_Refresh()
                ' Guards against a pointer of 0 before Personnel_OLD_LIST(Person_Used) is used for
                ' the name label and for the call fetch.
                If Person_Used = 0 Then MsgBox("Personnel not found") : Return


                '----------------------------------------------------------
                '  Verify that the user is not changing people while
                '  current data is still in the system
                '----------------------------------------------------------
                x = Working_Detail.GetUpperBound(0)
                i = 1
                Do Until i > x
                    If Working_Detail(i).Changed Then
                        MsgBox("You have Call information that has NOT been saved.  If you do not want to keep your changes press ""Cancel Changes Button"".", MsgBoxStyle.Critical, "Pulling Calls")
                        Return
                    End If
                    i += 1
                Loop

                '----------------------------------------------------------
                '  Fetch the Deposit/Expenses
                '----------------------------------------------------------
                Dim ThreadStart As New Threading.Thread(AddressOf Pull_Range__Fetch_Deposits__Thread)
                ' Packs the three arguments into one string with each field followed by "<".
                ' Pull_Range__Fetch_Deposits__Thread reads them back with Cut in the same order,
                ' and fDate reverses fDate_toString.
                ThreadStart.Start(TechID & "<" & fDate_toString(dtpFrom.Value) & "<" & fDate_toString(dtpTo.Value) & "<")

                '----------------------------------------------------------
                '  Pull the Auth Adjustment
                '----------------------------------------------------------
                Pull_Active = True
                Dim thread1 As New Threading.Thread(AddressOf Auth_Adj)
                thread1.Start()

                '----------------------------------------------------------
                '  Start the fetching process
                '----------------------------------------------------------

                buttPullRange.Enabled = False
                lblWho.Text = dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & " - " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & " " & Personnel_OLD_LIST(Person_Used).Per_Name & " [" & Personnel_OLD_LIST(Person_Used).Displayed_ID & "]"
                tc2.SelectTab(1)

                Pull_Calls__DT_Start = CDate(dtpFrom.Value.Date & " 00:00:00")
                Pull_Calls__DT_End = CDate(dtpTo.Value.Date & " 23:59:59")
                pbPull.Value = 0
                ' One progress step per seven days, rounded by CInt. For the 1st to the 15th,
                ' DateDiff gives 14 days, and 14 / 7 = 2. The thread makes three windows here
                ' (1–7, 8–14 and 15), and Pull_Calls__Refresh stops the bar at 2.
                pbPull.Maximum = CInt(DateDiff(DateInterval.Day, Pull_Calls__DT_Start, Pull_Calls__DT_End) / 7)
                pbPull.Visible = True

                '----------------------------------------------------------
                '  Fetch Invoice Data
                '----------------------------------------------------------
                If My_Settings.Include_Digital_Invoices = 2 Then Pull_Digital_Invoices()

                ThreadStart = New Threading.Thread(AddressOf Pull_Calls__Thread)
                ThreadStart.Start()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Worker-thread body. Reads the tech ID and the two dates from the packed argument, loads
    ''' deposits and expenses from the web service, and passes the raw text to the UI thread.
    ''' </summary>
    Private Sub Pull_Range__Fetch_Deposits__Thread(s As String)
        Dim TechID As String = Cut(s, "<")
        Dim sDate_From As Date = fDate(Cut(s, "<"))
        Dim sDate_To As Date = fDate(Cut(s, "<"))
        Dim sData As String = ""
        Try
            ' When the call throws, sData stays empty, so the finishing step still runs and simply
            ' leaves the deposit list cleared.
            sData = ws_torbeRia.Deposits_Expenses__Load("API_KEY_PLACEHOLDER", TechID, sDate_From, sDate_To)
        Catch ex As Exception
            MessageBox.Show("Deposit/Expense Load Error: " & ex.Message, "Error")
        End Try

        ' Invoke blocks this worker thread until the list has been refilled on the UI thread.
        Me.Invoke(New PassStringDelegate(AddressOf Pull_Range__Fetch_Deposits__Finished), sData)
    End Sub
    Private Sub Pull_Range__Fetch_Deposits__Finished(sData As String)
        lvDeposits.Items.Clear()

        Do Until sData = ""
            Dim r As New strucDeposits_Expenses
            r.DeCompile(sData)
            Deposit_Expense__Insert(r)
        Loop
    End Sub

    Private Sub frm_Accounting_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears this form's slot in form_shell_ID when the form is disposed.
        form_shell_ID(my_ID) = 0
    End Sub

    Private Sub frm_Accounting_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If frm_ToDo IsNot Nothing Then
            Screen_Closing = True
            frm_ToDo.Close()
            frm_ToDo = Nothing
        End If

        If Not IsNothing(frmDigital_Invoices) Then frmDigital_Invoices.Close()

        ' Matches the AddHandler in the Load handler. Without it, WCF_Engine would keep calling
        ' into this form after it closes.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub frm_Accounting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Subscribes first, before any request is sent, so responses addressed to this page are
        ' always handled.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        Me.Icon = My.Resources.icon_report
        ' Builds the adjustment grid columns, which aa_Refresh later fills using the same column
        ' keys.
        Setup_Screen()

        ' When either pay-period day is configured, the generic "Pay Periods" choice is used.
        ' Otherwise a half month is preselected: after the 15th it is the current month's first
        ' half, and on or before the 15th it is the previous month's second half. On the 10th of
        ' March this gives "February - 2nd Half", and in January AddMonths(-1) gives December.
        If My_Settings.Accounting_Startday > 0 Or My_Settings.Accounting_Endday <> 0 Then
            cmbPP.Text = "Pay Periods"
        Else
            If Now.Day > 15 Then
                cmbPP.Text = MonthName(Now.Month) & " - 1st Half"
            Else
                cmbPP.Text = MonthName(Now.AddMonths(-1).Month) & " - 2nd Half"
            End If
        End If

        ' The month combo text follows the pattern "3) March", taken from dtpFrom.
        cmbFindMonth.Text = dtpFrom.Value.Month & ") " & MonthName(dtpFrom.Value.Month)


        ' Adds two-digit year items from 00 through the current two-digit year plus one. If the
        ' year's last two digits are 7, the items run 00 to 08.
        For i As Integer = 0 To CInt(Val(Now.Year.ToString.Substring(2)) + 1)
            cmbYear.Items.Add(Format(i, "00"))
        Next

        cbGlobalPLT.Checked = My.Settings.Acc__Parts_Labor_Tax

    End Sub

    ''' <summary>
    ''' Responses can arrive off the UI thread, so they are marshalled with Invoke. An exception
    ''' here, such as the form's handle being gone, is shown instead of propagating into WCF_Engine.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        Try
            Me.Invoke(New WCF_Data_Arrived__Delegate(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
            MessageBox.Show("New Data Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches a response by section and header. Personnel header 3400 reports a save result,
    ''' Active_Jobs headers 110 and 111 return invoice links, and Public_Ledger headers drive the
    ''' digital-invoice steps and call adds.
    ''' </summary>
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Try
            If r.Section = WCF_Engine.Sections.Personnel AndAlso r.Page_ID = My_Page_ID Then
                Select Case r.header
                    Case 3400 : If r.Result_to_Boolean() Then Me.Changes_Saved() Else Me.Changes_NotSaved()
                End Select
            End If

            If r.Section = WCF_Engine.Sections.Active_Jobs
                Select Case r.header
                    ' Reply to the request sent by Fetch_Invoice. Responses for other pages, or
                    ' with an s1 other than the "2" that was sent, are ignored.
                    Case 110
                        If r.Page_ID <> My_Page_ID Then Return
                        If r.s1 <> "2" Then Return

                        ' Re-enables the call list that Fetch_Invoice disabled while the request
                        ' was pending.
                        lvCalls.Enabled = True

                        Dim sData As String = r.Results
                        ' The link is the first field of Results, up to the delimiter.
                        Dim QB_Link As String = Cut(sData, "79$yl2")
                        ' An empty link triggers a second request with header 111 and the same l1
                        ' and l2 values. Its reply is handled in the next case.
                        If String.IsNullOrEmpty(QB_Link) Then
                            '-------------------------------------------------------
                            '  Call has Probably been deleted
                            '-------------------------------------------------------
                            WCF_Engine.Send_Data__Phaseout(111, "2", "", r.l1, r.l2, 0, 0, WCF_Engine.Sections.Active_Jobs, My_Page_ID)
                        Else
                            ' An l2 of 0 means there is no call to fetch, so the link is opened in
                            ' the browser instead.
                            If r.l2 = 0 Then
                                Open_Web_Link(QB_Link)
                            Else
                                Fetch_Call(r.l2, QB_Link)
                            End If
                        End If

                    ' Second-stage reply. Unlike header 110, an empty link here does not retry
                    ' again; Fetch_Call is called with an empty link.
                    Case 111
                        If r.Page_ID <> My_Page_ID Then Return
                        If r.s1 <> "2" Then Return

                        lvCalls.Enabled = True

                        Dim sData As String = r.Results
                        Dim QB_Link As String = Cut(sData, "79$yl2")
                        If String.IsNullOrEmpty(QB_Link) Then
                            '-------------------------------------------------------
                            '  Call has Probably been deleted
                            '-------------------------------------------------------
                            Fetch_Call(r.l2, "")
                        Else
                            If r.l2 = 0 Then
                                Open_Web_Link(QB_Link)
                            Else
                                Fetch_Call(r.l2, QB_Link)
                            End If
                        End If

                End Select
            End If

            If r.Section = WCF_Engine.Sections.Public_Ledger Then
                Select Case r.header
                    ' The Boolean passed to Pull_digital_Invoices__Step is False for header 100
                    ' and True for header 101.
                    Case 100 : Pull_digital_Invoices__Step(r, False)
                    Case 101 : Pull_digital_Invoices__Step(r, True)
                    Case 8201
                        If r.Result_to_Boolean Then
                            MessageBox.Show("Call Added")
                        Else
                            Logger.Record("Failed to add Call", "Connection__Response__Action", FILE_TAG, False, "Add New Call")
                        End If
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show("New Data Process Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the link only when it parses as an absolute http or https URI after trimming. Anything
    ''' else, such as a relative path or another scheme, is silently ignored.
    ''' </summary>
    Private Sub Open_Web_Link(sLink As String)
        Dim uLink As Uri = Nothing
        If Uri.TryCreate(sLink.Trim(), UriKind.Absolute, uLink) AndAlso (uLink.Scheme = Uri.UriSchemeHttp OrElse uLink.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(uLink.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' Sends header 110 with s1 "2" and tags the request with My_Page_ID so the reply is routed
    ''' back here. The call list stays disabled until Connection__Response__Action handles that
    ''' reply.
    ''' </summary>
    Private Sub Fetch_Invoice(call_id_tracker As Long, call_id As Long)
        WCF_Engine.Send_Data__Phaseout(110, "2", "", call_id_tracker, call_id, 0, 0, WCF_Engine.Sections.Active_Jobs, My_Page_ID)
        lvCalls.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds both combos and the grid from Auth_Adjustments. It must follow Setup_Screen,
    ''' because the cells are addressed by the column keys created there.
    ''' </summary>
    Private Sub aa_Refresh()
        gxAuthAdjustments.ClearItems()

        ' The filter always starts with a blank entry and three fixed choices. Each adjustment
        ' then adds its title prefixed with "-", which keeps it distinct from the fixed choices.
        cmbFilter__Misc.Enabled = True
        cmbFilter__Misc.Items.Clear()
        cmbFilter__Misc.Items.Add("")
        cmbFilter__Misc.Items.Add("Holiday")
        cmbFilter__Misc.Items.Add("Only Auth")
        cmbFilter__Misc.Items.Add("No Auth")

        cmbAAB__List.Items.Clear()

        For Each adj In Auth_Adjustments
            '-------------------------------------------------------
            '  Combobox for Misc Calls using Auth Adjustments
            '-------------------------------------------------------
            cmbAAB__List.Items.Add(adj.Title)
            cmbFilter__Misc.Items.Add("-" & adj.Title)

            '-------------------------------------------------------
            '  Fill the Auth Adjustment List
            '-------------------------------------------------------
            Dim gxR As Janus.Windows.GridEX.GridEXRow = gxAuthAdjustments.AddItem
            gxR.BeginEdit()
            gxR.Cells("Title").Value = adj.Title
            ' The "Affect Labor" column is captioned "Affect Gross" and holds Affect_Gross.
            ' "Reduce Labor" is hidden but still filled.
            gxR.Cells("Affect Labor").Value = adj.Affect_Gross
            gxR.Cells("Reduce Labor").Value = adj.Reduce_Labor
            gxR.Cells("Based on").Value = adj.Based_On_Type
            gxR.Cells("Amount").Value = adj.Amount
            gxR.EndEdit()
        Next
    End Sub
    ''' <summary>
    ''' Replaces the grid's root table with five columns. The keys given here are the names
    ''' aa_Refresh uses for its cells.
    ''' </summary>
    Private Sub Setup_Screen()
        gxAuthAdjustments.RootTable = New Janus.Windows.GridEX.GridEXTable

        Dim gxCol As New Janus.Windows.GridEX.GridEXColumn("Title")
        gxAuthAdjustments.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Affect Labor", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        gxCol.Caption = "Affect Gross"
        gxAuthAdjustments.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Reduce Labor", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        gxCol.Visible = False
        gxAuthAdjustments.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Based on")
        gxAuthAdjustments.RootTable.Columns.Add(gxCol)

        gxCol = New Janus.Windows.GridEX.GridEXColumn("Amount")
        gxAuthAdjustments.RootTable.Columns.Add(gxCol)

    End Sub

    ''' <summary>
    ''' Worker-thread body shared by both modes. Starting from an empty Working_Detail, it fetches
    ''' calls window by window, cleans each record, calculates pay where needed, queues its Index
    ''' into Auth_Q and reports progress through Invoke.
    ''' </summary>
    Public Sub Pull_Calls__Thread()
        Dim sData As String
        Dim A As Integer
        Dim bData(0) As Byte

        ' A one-element array whose slot 0 stays unused. Calls fill slots from 1, and
        ' Working_Detail_Spot holds the highest filled slot.
        Working_Detail = New strucCallDetail(0) {}
        Working_Detail_Spot = 0

        Dim DT_Loop_Start, DT_Loop_End As Date

        DT_Loop_Start = Pull_Calls__DT_Start

        ' Location pulls use two-day windows and personnel pulls use seven-day windows. Each
        ' window ends at 23:59:59 on its last day and is clamped to the range end.
        If Location__Mode Then
            '----------------------------------------------------------
            '  Location Mode
            '----------------------------------------------------------
            DT_Loop_End = CDate(Pull_Calls__DT_Start.AddDays(1).Date & " 23:59:59")
        Else
            '----------------------------------------------------------
            '  Personnel Mode
            '----------------------------------------------------------
            DT_Loop_End = CDate(Pull_Calls__DT_Start.AddDays(6).Date & " 23:59:59")
        End If

        If DT_Loop_End > Pull_Calls__DT_End Then DT_Loop_End = Pull_Calls__DT_End

        Try

            Do Until DT_Loop_Start > Pull_Calls__DT_End
                ' Connection 0 and connection 1 call the same two methods on different services.
                ' Connection 2 ends the loop with a message, after which the finishing step still
                ' runs.
                Select Case IP_Active_Now
                    Case 0
                        If Location__Mode = False Then
                            bData = My.WebServices.WelroTra_torbeRia_p_Service1.Accounting_Payroll__Load_Calls("API_KEY_PLACEHOLDER", Personnel_OLD_LIST(Person_Used).ID, DT_Loop_Start, DT_Loop_End)
                        Else
                            bData = My.WebServices.WelroTra_torbeRia_p_Service1.Accounting_Payroll__Load_Calls__By_Loc("API_KEY_PLACEHOLDER", Location__Used, DT_Loop_Start, DT_Loop_End)
                        End If

                    Case 1
                        If Location__Mode = False Then
                            bData = My.WebServices.WelroTra_torbeRia_b_Service1.Accounting_Payroll__Load_Calls("API_KEY_PLACEHOLDER", Personnel_OLD_LIST(Person_Used).ID, DT_Loop_Start, DT_Loop_End)
                        Else
                            bData = My.WebServices.WelroTra_torbeRia_b_Service1.Accounting_Payroll__Load_Calls__By_Loc("API_KEY_PLACEHOLDER", Location__Used, DT_Loop_Start, DT_Loop_End)
                        End If

                    Case 2 : MessageBox.Show("You can not run this report using backup site connection", "Error") : Exit Do
                End Select

                sData = System.Text.Encoding.UTF8.GetString(bData)

                Do Until sData = ""
                    Working_Detail_Spot += 1
                    ' Grows the array by one slot per call while keeping earlier calls.
                    ReDim Preserve Working_Detail(Working_Detail_Spot)
                    Working_Detail(Working_Detail_Spot).DeCompile(sData)

                    If Location__Mode = False Then
                        ' Personnel pulls label every call with the technician's displayed ID.
                        ' Location pulls label each call with its own TechID.
                        Working_Detail(Working_Detail_Spot).TechName = Personnel_OLD_LIST(Person_Used).Displayed_ID & ""
                    Else
                        Working_Detail(Working_Detail_Spot).TechName = Working_Detail(Working_Detail_Spot).TechID

                    End If

                    '-------------------------------------------------------
                    '  Error Checking Custoemr Name
                    '-------------------------------------------------------
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("'", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("""", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("(", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(")", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(",", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(";", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("{", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("}", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("[", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("]", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("~", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("/", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("\", "")
                    Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("=", "")

                    '-------------------------------------------------------
                    '  Error Checking Payment Types
                    '-------------------------------------------------------
                    If Working_Detail(Working_Detail_Spot).Payment_Cash <= 0.009 Then Working_Detail(Working_Detail_Spot).Payment_Cash = 0
                    If Working_Detail(Working_Detail_Spot).Payment_Account <= 0.009 Then Working_Detail(Working_Detail_Spot).Payment_Account = 0
                    If Working_Detail(Working_Detail_Spot).Payment_Check <= 0.009 Then Working_Detail(Working_Detail_Spot).Payment_Check = 0
                    If Working_Detail(Working_Detail_Spot).Payment_CC <= 0.009 Then Working_Detail(Working_Detail_Spot).Payment_CC = 0

                    '------------------------------------------------------------
                    '   Make all LS.Pick / LS.Delivery / LS.Pick into Pick / Delivery / Pick    
                    '------------------------------------------------------------
                    If cbPickToLS.Checked Then
                        With Working_Detail(Working_Detail_Spot)
                            ' Only tasks that contain "Pick" and no "LS" are changed, so "Pick"
                            ' becomes "LS.Pick" and an existing "LS.Pick" is never doubled. Both
                            ' checks are case-sensitive.
                            If .Task.IndexOf("LS") = -1 And .Task.IndexOf("Pick") > -1 Then .Task = .Task.Replace("Pick", "LS.Pick")
                        End With
                    End If

                    ' Pay is calculated only for records whose Process_Flag is 0.
                    If Working_Detail(Working_Detail_Spot).Process_Flag = 0 Then Calculate_Pay(Working_Detail_Spot, False)


                    Auth_Q.Enqueue(Working_Detail(Working_Detail_Spot).Index)
                Loop


                If Location__Mode Then
                    '----------------------------------------------------------
                    '  Location Mode
                    '----------------------------------------------------------
                    DT_Loop_Start = DT_Loop_Start.AddDays(2)
                    DT_Loop_End = CDate(DT_Loop_Start.AddDays(1).Date & " 23:59:59")
                    If DT_Loop_End > Pull_Calls__DT_End Then DT_Loop_End = Pull_Calls__DT_End
                Else
                    '----------------------------------------------------------
                    '  Personnel Mode
                    '----------------------------------------------------------
                    DT_Loop_Start = DT_Loop_Start.AddDays(7)
                    DT_Loop_End = CDate(DT_Loop_Start.AddDays(6).Date & " 23:59:59")
                    If DT_Loop_End > Pull_Calls__DT_End Then DT_Loop_End = Pull_Calls__DT_End
                End If

                ' One progress step per window, made on the UI thread.
                Me.Invoke(New MethodInvoker(AddressOf Pull_Calls__Refresh))

            Loop

            ' Reached both after the last window and after an Exit Do, so the form is always
            ' unlocked.
            Me.Invoke(New MethodInvoker(AddressOf Pull_Calls__Finished))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
            ' Checks IsDisposed first, because Invoke cannot run on a disposed form.
            If Not Me.IsDisposed Then Me.Invoke(New MethodInvoker(AddressOf Pull_Calls__Finished))
        End Try

    End Sub
    Private Sub Pull_Calls__Refresh()
        ' Caps the bar at its Maximum, since the number of windows can exceed the rounded weekly
        ' count set in Pull_Range.
        If pbPull.Value <> pbPull.Maximum Then pbPull.Value += 1
        lblIncoming.Text = Working_Detail_Spot & " calls have arrived"
    End Sub
    Private Sub Pull_Calls__Finished()
        pbPull.Visible = False
        ' Records the number of calls that arrived; later code can read it through Inc_Total.
        Inc_Total = Working_Detail_Spot

        ' Clears the flag raised in Pull_Range and re-enables pulling.
        Pull_Active = False
        buttPullRange.Enabled = True
        Refresh_DetailList()
        Refresh_Status_Labels()

        lblIncoming.Text = Working_Detail_Spot & " Calls 0 Need Saved"

        '--------------------------------------------------------------------
        '  Pull in Digital Invoice, I need this so I can run the  comparison 
        '  to determine which calls are needing to be added
        '--------------------------------------------------------------------
        If Not Pull_DI_Active AndAlso Not IsNothing(frmDigital_Invoices) Then frmDigital_Invoices.Run_Comparison()

    End Sub
    ''' <summary>
    ''' Reads a call ID and a call count from "&lt;"-delimited text. It then sizes Working_Detail to
    ''' count + 1 slots, keeping slot 0 unused, and asks the TCP connection to send the calls.
    ''' </summary>
    Public Sub Incoming_Pull(ByVal sData As String)
        Dim NewBS() As strucCallDetail

        ' CByte needs the first field to be in the range 0–255. Val gives 0 for a count that is
        ' not numeric, which leaves a one-slot array.
        My_Call_ID = CByte(CutIt(sData, "<"))
        Inc_Total = CInt(Val(CutIt(sData, "<")))
        pbPull.Value = 0
        pbPull.Maximum = Inc_Total
        pbPull.Visible = True
        lblIncoming.Text = "Pulling " & Inc_Total & " calls"

        ReDim NewBS(Inc_Total)
        Working_Detail = NewBS
        Working_Detail_Spot = 0

        ' The request is "08002" followed by the call ID just read.
        TCP_Con.Send_Data("08002" & My_Call_ID)
    End Sub

End Class

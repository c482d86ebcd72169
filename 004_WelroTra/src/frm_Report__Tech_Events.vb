''' <summary>
''' Builds a per-technician event report for one chosen day across the locations the user may see.
''' The pull button gathers tech IDs for the checked locations and starts a worker thread. That
''' thread asks a report web service for each tech's events, then for each tech's call details, and
''' parses both replies into Techs. The fields Techs, Current_Tech, sLocs and dStart are set on the
''' UI thread before the thread starts, then read and written by the worker. Every UI change goes
''' back through Invoke, and Show_Report finally lays the events out in a grid with one column set
''' per tech.
''' </summary>
Public Class frm_Report__Tech_Events
    ''' <summary>
    ''' Slot 0 is never filled; every loop over Techs runs from 1 to GetUpperBound(0), so ReDim
    ''' Techs(0) means "no techs".
    ''' </summary>
    Private Techs(0) As strucTechD
    ''' <summary>
    ''' Written by the worker thread and read by Report_Stepped on the UI thread; 0 marks the first
    ''' phase, before per-tech call details are fetched.
    ''' </summary>
    Private Current_Tech As Integer = 0

    ''' <summary>
    ''' Call_Actions holds boxed strucCActions and Call_List holds boxed strucCInfo; Call_IDs is a
    ''' "&lt;"-terminated list of distinct call IDs, e.g. "101&lt;205&lt;", sent to the call-detail
    ''' request.
    ''' </summary>
    Private Structure strucTechD
        Dim Name As String
        Dim Call_Actions As System.Collections.ArrayList  'clsCallActions 
        Dim Call_List As System.Collections.ArrayList 'call information 
        Dim Call_IDs As String
    End Structure
    Private Structure strucCActions
        Dim lID As Long
        Dim iAction As Tech_Actions
        Dim DT_Stamp As Date
    End Structure
    Private Structure strucCInfo
        Dim Call_ID As Long
        Dim Customer_Name As String
        Dim Task As String
        Dim ETA_Given As String
        Dim DT_Dispatched As Date
        Dim DT_Complated As Date
    End Structure
    ''' <summary>
    ''' The values are not contiguous, so a number converted with CInt from the service reply can
    ''' carry a value that has no named member.
    ''' </summary>
    Public Enum Tech_Actions
        Accept = 1
        Accept_Enroute = 2
        Enroute = 3
        Onsite = 4
        Completed = 5
        Removed = 6
        Released = 7
        Dispatched = 10
        Messages = 20
        Notes = 21
        ETA_Request = 22
        Marked_Cancelled = 23
        Resent = 24
        Changed_Call = 25
        Directed = 31
        D_Accept_Enroute = 32
        D_Enroute = 33
        D_Onsite = 34
        D_Completed = 35
        D_Scheduled = 36
        D_Call_Required = 37
        Automated_Resend__Thirty_Min_Reminder = 51
        Automated_Resend__Five_Min_Reminder = 52
        Automated_Activation = 60
    End Enum

    ''' <summary>
    ''' sLocs receives the delimited tech ID list from Get_Techs and is sent unchanged to the event
    ''' service; dStart is midnight of the chosen day, converted to UTC.
    ''' </summary>
    Private sLocs As String
    Private dStart As Date
    Private dEnd As Date

    ''' <summary>
    ''' "*ALL*" is added first so it is always item 0, which Get_Techs relies on; only locations
    ''' passing the report access check are listed.
    ''' </summary>
    Private Sub frm_Report__NewReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim I As Integer

        dtp_From.Value = oDefault_Date__Start

        lvLocations.Items.Add("*ALL*")
        For I = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_CallStats, I) Then lvLocations.Items.Add(Locs.Location(I).Loc_Name)
        Next

    End Sub
    Private Sub tsbuttExport_Click(sender As Object, e As EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub
    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        ' Joining the date with a midnight time string and converting back to Date truncates the
        ' time, e.g. 3:45 PM becomes 00:00 of the same day.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If

        ' The button stays disabled until Report_Finished or Report_Error resets it, so a second
        ' pull cannot start while the worker is filling Techs.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Pulling Tech Information"
        ReDim Techs(0)
        sLocs = Get_Techs()

        ' The UTC start is read here, on the UI thread, because the worker uses the field rather
        ' than the control.
        dStart = dtp_From.Value.ToUniversalTime
        Dim NewThread As New System.Threading.Thread(AddressOf Report_Start)
        NewThread.Start()

    End Sub
    ''' <summary>
    ''' When "*ALL*" is unchecked only checked items are scanned; otherwise every listed location
    ''' except "*ALL*" itself. oTechs is shared across calls so a person at several locations is
    ''' listed once.
    ''' </summary>
    Private Function Get_Techs() As String
        Dim oTechs As New ArrayList()
        Dim I As Integer
        Dim sTechs As String = ""

        If lvLocations.Items(0).Checked = False Then
            For I = 0 To lvLocations.CheckedItems.Count - 1
                sTechs &= Get_Techs_Check_Loc(oTechs, lvLocations.CheckedItems(I).Text.ToUpper)
            Next
        Else
            For I = 0 To lvLocations.Items.Count - 1
                If lvLocations.Items(I).Text <> "*ALL*" Then
                    sTechs &= Get_Techs_Check_Loc(oTechs, lvLocations.Items(I).Text.ToUpper)
                End If
            Next
        End If

        Return sTechs
    End Function
    ''' <summary>
    ''' The location is found by upper-cased name and the search stops at the first match. Each
    ''' active, visible Tech, Locksmith, Field Manager or Owner there adds their ID plus "hg95ks",
    ''' e.g. IDs 12 and 40 give "12hg95ks40hg95ks".
    ''' </summary>
    Private Function Get_Techs_Check_Loc(ByRef oTechs As ArrayList, ByVal sLoc As String) As String
        Dim sTechs As String = ""
        Dim II As Integer
        Dim I As Integer

        'GET LOCATION
        For II = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(II).Loc_Name.ToUpper = sLoc Then
                For I = 1 To Personnel_OLD_LIST.GetUpperBound(0)

                    If Personnel_OLD_LIST(I).InActive = False And Personnel_OLD_LIST(I).Invisible = False Then
                        ' A person's Location field is matched against the location ID between "*"
                        ' marks.
                        If ("*" & Personnel_OLD_LIST(I).Location).Contains("*" & Locs.Location(II).ID_String & "*") Then
                            If Personnel_OLD_LIST(I).JobTitle = Per.Job_Titles.Tech Or Personnel_OLD_LIST(I).JobTitle = Per.Job_Titles.Locksmith _
                                Or Personnel_OLD_LIST(I).JobTitle = Per.Job_Titles.Field_Manager Or Personnel_OLD_LIST(I).JobTitle = Per.Job_Titles.Owner Then
                                If oTechs.Contains(Personnel_OLD_LIST(I).ID) = False Then
                                    oTechs.Add(Personnel_OLD_LIST(I).ID)
                                    sTechs &= Personnel_OLD_LIST(I).ID & "hg95ks"
                                End If
                            End If
                        End If
                    End If

                Next
                Exit For
            End If
        Next

        Return sTechs
    End Function


    ''' <summary>
    ''' Runs on the worker thread in two phases: one event request for all techs, then one
    ''' call-detail request per tech.
    ''' </summary>
    Private Sub Report_Start()
        'pull up all clls that were completed on specific day for each tech
        Dim sData As String = ""  'outputting from thread

        Try
            'get all techs and there id on this date--incon, adj, null
            Dim sTech As String
            ' Values 0 and 1 pick between two service proxies that take the same arguments; 2
            ' shows a message and leaves sData empty, so the parse loops below do nothing.
            Select Case IP_Active_Now
                Case 0
                    sData = My.WebServices.WelroTra_Reports_p_reports.report__Tech_Events("REPORT_SERVICE_KEY_PLACEHOLDER", dStart, sLocs)
                Case 1
                    sData = My.WebServices.WelroTra_Reports_b_reports.report__Tech_Events("REPORT_SERVICE_KEY_PLACEHOLDER", dStart, sLocs)
                Case 2
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select

            ' Invoke blocks until Report_Stepped has run on the UI thread, so the button shows the
            ' phase text before parsing begins.
            Current_Tech = 0
            Me.Invoke(New MethodInvoker(AddressOf Report_Stepped))


            Dim I As Integer
            Dim sD As String
            Dim strucC As strucCActions


            ' The reply is read as pairs of tech name and event block, each taken off with Cut on
            ' "hg95ks"; a block is read as triples of call ID, action and timestamp, each cut on
            ' "<".
            Do Until sData = ""
                sTech = Cut(sData, "hg95ks")
                sD = Cut(sData, "hg95ks")

                'find this tach in array
                For I = 1 To Techs.GetUpperBound(0)
                    If Techs(I).Name.ToUpper = sTech.ToUpper Then Exit For
                Next
                If I > Techs.GetUpperBound(0) Then
                    ReDim Preserve Techs(I)
                    Techs(I).Name = sTech
                    Techs(I).Call_IDs = ""
                    Techs(I).Call_Actions = New ArrayList
                    Techs(I).Call_List = New ArrayList
                End If

                Do Until sD = ""
                    strucC = New strucCActions
                    strucC.lID = sLong(Cut(sD, "<"))
                    strucC.iAction = CInt(Cut(sD, "<"))
                    strucC.DT_Stamp = CDate(Cut(sD, "<"))
                    ' Events with call ID 0 are dropped. Wrapping both sides in "<" keeps ID 12
                    ' from matching inside "112<".
                    If strucC.lID <> 0 Then
                        Techs(I).Call_Actions.Add(strucC)
                        If ("<" & Techs(I).Call_IDs).Contains("<" & strucC.lID & "<") = False Then
                            Techs(I).Call_IDs &= strucC.lID & "<"
                        End If
                    End If
                Loop
            Loop

            'run individual call information collection for each tech
            Dim strucCInfo As strucCInfo
            ' The field Current_Tech is the loop counter, so Report_Stepped can show progress such
            ' as "2/5".
            For Current_Tech = 1 To Techs.GetUpperBound(0)
                Me.Invoke(New MethodInvoker(AddressOf Report_Stepped))
                Select Case IP_Active_Now
                    Case 0
                        sData = My.WebServices.WelroTra_Reports_p_reports.report__Tech_Events_Collect_Call_Info("REPORT_SERVICE_KEY_PLACEHOLDER", Techs(Current_Tech).Call_IDs)
                    Case 1
                        sData = My.WebServices.WelroTra_Reports_b_reports.report__Tech_Events_Collect_Call_Info("REPORT_SERVICE_KEY_PLACEHOLDER", Techs(Current_Tech).Call_IDs)
                    Case 2
                        MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
                End Select

                ' Records are separated by "juAfj4" and their fields by "hg95ks", in the order
                ' call ID, customer, task, ETA, dispatched, completed.
                Do Until sData = ""
                    sD = Cut(sData, "juAfj4")

                    strucCInfo = New strucCInfo
                    strucCInfo.Call_ID = sLong(Cut(sD, "hg95ks"))
                    strucCInfo.Customer_Name = Cut(sD, "hg95ks")
                    strucCInfo.Task = Cut(sD, "hg95ks")
                    strucCInfo.ETA_Given = Cut(sD, "hg95ks")
                    strucCInfo.DT_Dispatched = CDate(Cut(sD, "hg95ks"))
                    strucCInfo.DT_Complated = CDate(Cut(sD, "hg95ks"))

                    Techs(Current_Tech).Call_List.Add(strucCInfo)

                Loop

            Next

            ' Hands control to the UI thread, where Report_Finished builds the grid from Techs.
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)

        Catch
            ' A form that is closed or has no handle cannot take Invoke, so the handler stops
            ' here. Otherwise Report_Error re-enables the button, and an InvalidOperationException
            ' from Invoke during closing is ignored.
            If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Try
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex As InvalidOperationException
            End Try

        End Try

    End Sub
    Private Sub Report_Stepped()

        If Current_Tech = 0 Then
            buttPullReport.Text = "Pulling Call Information"
        Else
            buttPullReport.Text = "Pulling Call Information - " & Current_Tech & "/" & Techs.GetUpperBound(0)
        End If

    End Sub
    Private Delegate Sub Report_Finished_Delegate(sData As String)
    ''' <summary>
    ''' A failure in Show_Report is shown as a message, but the button is still reset and the second
    ''' tab is selected.
    ''' </summary>
    Public Sub Report_Finished(ByVal sData As String)

        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try

        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)

    End Sub
    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

    ''' <summary>
    ''' A new root table each run discards the previous report's columns. Each tech gets a column
    ''' set with columns keyed by name plus "AC" and "TD", which the row fill looks up again.
    ''' </summary>
    Public Sub Show_Report(ByVal sData As String)
        gxData.RootTable = New Janus.Windows.GridEX.GridEXTable()
        gxData.RootTable.CellLayoutMode = Janus.Windows.GridEX.CellLayoutMode.UseColumnSets  'this allows column merging
        gxData.ClearItems()

        Dim I As Integer
        Dim Y As Integer


        'all must begin with 2 columns of "Action" and "Time"
        With gxData


            'Add column for each tech with list of actions---vertical
            Dim strucC As strucCActions
            Dim C As Integer = 0
            For I = 1 To Techs.GetUpperBound(0)
                Dim Col As Janus.Windows.GridEX.GridEXColumn
                Dim ColSet As Janus.Windows.GridEX.GridEXColumnSet = .RootTable.ColumnSets.Add
                'add columnset

                ColSet.Caption = Techs(I).Name
                ColSet.ColumnCount = 1

                'action column
                Col = New Janus.Windows.GridEX.GridEXColumn(Techs(I).Name & "AC")
                Col.Caption = "Action"
                .RootTable.Columns.Add(Col)
                ColSet.Add(Col, 0, 0, 1, 1)

                'time column
                Col = New Janus.Windows.GridEX.GridEXColumn(Techs(I).Name & "TD")
                Col.Caption = "Time"
                .RootTable.Columns.Add(Col)
                ColSet.Add(Col, 1, 0, 1, 1)

                'add actions to items
                If C < Techs(I).Call_Actions.Count Then C = Techs(I).Call_Actions.Count

            Next

            'fill in tech data
            Dim Row As Janus.Windows.GridEX.GridEXRow
            Dim oItem As Object
            ' Row Y holds each tech's Y-th action in stored order, and techs with fewer actions
            ' leave those cells blank.
            For Y = 0 To C - 1
                Row = .AddItem()
                Row.BeginEdit()

                'fill in each action and time for each tech
                For I = 1 To Techs.GetUpperBound(0)
                    If Y < Techs(I).Call_Actions.Count Then
                        oItem = Techs(I).Call_Actions(Y)
                        ' A Nothing entry is shown as a default struct, which displays as a
                        ' midnight time and action 0.
                        If oItem Is Nothing Then
                            Dim strucCA As New strucCActions
                            strucC = strucCA
                        Else
                            strucC = oItem
                        End If

                        Row.Cells(Techs(I).Name & "TD").Value = strucC.DT_Stamp.ToShortTimeString
                        Row.Cells(Techs(I).Name & "AC").Value = strucC.iAction

                    End If
                Next 'I
                Row.EndEdit()
            Next 'Y
        End With

    End Sub
End Class

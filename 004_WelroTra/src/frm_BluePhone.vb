' Pulls call records for a chosen date range from a web service, one hour at a time on a
' background thread, and shows them in lvCalls with filters and per-line totals. Pull_Calls parses
' each delimited record into a leg in Calls, Pull_Calls__Figure folds consecutive legs into calls
' in Real_Calls, and Refresh_List is then invoked on the UI thread to fill the list. Calls and
' Real_Calls are shared by the worker and the UI handlers and hold data from index 1, with slot 0
' left out of every display loop. Refresh_List shows raw legs when cbBreakdown is checked, merged
' calls otherwise, or per-line totals when View_Mode is 2, and each filter control re-runs it.
Imports System.Threading
Public Class frm_BluePhone
    'Entry_Type.???-1-direct 2-transfer. ex. 2nd call from day before hold in for transfer
    'End_Type.Unknown. ex. record missing
    'Exit_Type.Unknown. ex. call left on hold and someone else grabbed it


    Enum End_Type As Integer
        ''' <summary>
        ''' Members count up from 1, so 0, which an End_Status holds until Pull_Calls__Figure
        ''' assigns one, matches no member and shows as "0". Pull_Calls__Figure assigns only
        ''' Rolled_Out, Customer_Hungup and Call_Completed.
        ''' </summary>
        Rolled_Out = 1
        Rolled_Threw
        Customer_Hungup
        Call_Completed
        Unknown
    End Enum

    Enum Exit_Type As Integer
        ''' <summary>
        ''' Stored in each leg's eExit as the number the service sends; Pull_Calls__Figure reads it
        ''' to decide how a call ends and whether the next leg continues it.
        ''' </summary>
        Transferred = 1
        No_Answer
        Call_Released
        Unknown
    End Enum

    Enum Entry_Type As Integer
        ''' <summary>
        ''' Read from each leg's eEntry. An Incoming leg always opens a new merged call, while an
        ''' Outgoing leg that would open one is skipped instead.
        ''' </summary>
        Incoming = 1
        From_Transfer
        Outgoing
        Unknown
    End Enum

    ''' <summary>
    ''' One leg as the service delivers it. Pull_Calls fills the fields in the order they arrive in
    ''' a record, and Refresh_List shows legs directly when cbBreakdown is checked.
    ''' </summary>
    Private Structure strucCallDetail
        Dim Date_Of As System.DateTime
        Dim Station As Integer
        Dim Detail As String
        Dim CallerID As String
        Dim CallerID_Name As String
        Dim CallerID_Loc As String
        Dim DNIS As String
        Dim RingTime As Integer
        Dim Hold_Length As Integer
        Dim Length As Integer
        Dim Active As Boolean
        Dim Orginal_Line As Integer
        Dim Dialed_Digits As String
        Dim Forwarding_Line As Integer
        Dim eEntry As Entry_Type
        Dim eExit As Exit_Type
        Dim Was_Error As Boolean
        Dim Incoming_Line As Integer
    End Structure

    ''' <summary>
    ''' One call merged from consecutive legs by Pull_Calls__Figure. Talk_Length holds time before
    ''' the first forward and Remote_Length time after it, both without hold, while Hold_Length sums
    ''' hold over every leg.
    ''' </summary>
    Public Structure strucRealCall
        Dim DT_Stamp As System.DateTime
        Dim Line As Integer
        Dim DNIS As String
        Dim Ring_Time As Integer
        Dim Hold_Length As Integer
        Dim Talk_Length As Integer
        Dim Dialed_Digits As String
        Dim Caller_ID As String
        Dim Caller_Name As String
        Dim End_Status As End_Type
        Dim Remote_Length As Integer
        Dim Detail As String
    End Structure

    ''' <summary>
    ''' Range of the current pull. The click handlers set it on the UI thread before the worker
    ''' starts, and Pull_Calls reads it for its hourly windows and its stop point.
    ''' </summary>
    Private oStart_Date As System.DateTime
    Private oEnd_Date As System.DateTime
    ''' <summary>
    ''' Raw legs from the last pull, from index 1. Pull_Calls rebuilds the array on the worker
    ''' thread, while Refresh_List reads it from UI events.
    ''' </summary>
    Private Calls(0) As strucCallDetail
    ''' <summary>
    ''' Merged calls, also from index 1. A leg merged before any call has opened lands in slot 0,
    ''' which no display loop reads.
    ''' </summary>
    Private Real_Calls(0) As strucRealCall

    ''' <summary>
    ''' 0 shows call rows and 2 shows per-line totals; buttShowTotals switches between the two.
    ''' </summary>
    Private View_Mode As Integer = 0
    ''' <summary>
    ''' Caller IDs already listed while the duplicate filter is on. Refresh_List rebuilds it on
    ''' every pass, so duplicates are judged within one pass, in list order.
    ''' </summary>
    Public oCB_Array As New System.Collections.ArrayList

    Private Sub frm_BluePhone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set up the Columns with appropriate headings
        Setup_Columns_Reg()

        ' Together the two values cover today from midnight to 11:59 pm.
        dtpStart.Value = Now.Date
        dtpEnd.Value = Now.Date.AddHours(23).AddMinutes(59)

        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
    End Sub

    ''' <summary>
    ''' Uses the pickers' exact times. The progress maximum is the whole number of hours between
    ''' them, which matches the progress steps Pull_Calls sends. For 00:00 to 23:59 that gives 23
    ''' steps across 24 fetched windows.
    ''' </summary>
    Private Sub buttPull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPull.Click

        oStart_Date = dtpStart.Value
        oEnd_Date = dtpEnd.Value

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = DateDiff(DateInterval.Hour, oStart_Date, oEnd_Date)

        'Start pulling info
        Dim oT As New Thread(AddressOf Pull_Calls)
        ' The range fields are set before Start, so the worker reads this pull's range.
        oT.Start()

        ' Both pull buttons stay off until Refresh_List turns them back on, so no second worker
        ' can start rebuilding Calls during this pull.
        buttPull.Enabled = False
        buttPullAllDay.Enabled = False

    End Sub

    ''' <summary>
    ''' Twelve columns for merged calls, in the same order as the sub-items Refresh_List adds in its
    ''' non-breakdown branch, where Detail ends up at sub-item 11.
    ''' </summary>
    Private Sub Setup_Columns_Reg()

        lvCalls.Columns.Clear()
        lvCalls.Columns.Add("Date Of", 120)
        lvCalls.Columns.Add("Type", 90)
        lvCalls.Columns.Add("Line", 100)
        lvCalls.Columns.Add("DNIS", 50)
        lvCalls.Columns.Add("Ring Time", 70)
        lvCalls.Columns.Add("Hold Length", 80)
        lvCalls.Columns.Add("Talk Length", 80)
        lvCalls.Columns.Add("Remote Length", 80)
        lvCalls.Columns.Add("Dialed Digits", 90)
        lvCalls.Columns.Add("CallerID Number", 100)
        lvCalls.Columns.Add("CallerID Name", 100)
        lvCalls.Columns.Add("Detail", 100)

    End Sub

    ''' <summary>
    ''' Fourteen columns for raw legs, in the same order as the sub-items added in the breakdown
    ''' branch of Refresh_List.
    ''' </summary>
    Private Sub Setup_Columns_Detailed()

        lvCalls.Columns.Clear()
        lvCalls.Columns.Add("Date Of", 120)
        lvCalls.Columns.Add("Type", 90)
        lvCalls.Columns.Add("Line", 100)
        lvCalls.Columns.Add("Station/Line", 100)
        lvCalls.Columns.Add("DNIS", 100)
        lvCalls.Columns.Add("Ring Time", 70)
        lvCalls.Columns.Add("Hold Length", 80)
        lvCalls.Columns.Add("Call Length", 80)
        lvCalls.Columns.Add("Remote Handle Time", 80)
        lvCalls.Columns.Add("Dialed Digits", 90)
        lvCalls.Columns.Add("CallerID Number", 100)
        lvCalls.Columns.Add("CallerID Name", 100)
        lvCalls.Columns.Add("CallerID Location", 100)

        lvCalls.Columns.Add("Detail", 100)

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It fetches and parses one window at a time, then calls
    ''' Pull_Calls__Figure on this same thread, and that method hands the display back to the UI
    ''' thread.
    ''' </summary>
    Private Sub Pull_Calls()

        Dim sCallDetail As String
        Dim sRecordSet As String
        Dim iPulled As Integer = 0

        Dim dStart As System.DateTime = oStart_Date
        ' Each window lasts one hour plus one second, so neighbouring windows share the second on
        ' the hour. For 00:00 to 02:30 the windows are 00:00–01:00:01, 01:00–02:00:01 and then
        ' 02:00–02:30 after the cap. A next start of 03:00 then ends the loop.
        Dim dEnd As System.DateTime = oStart_Date.AddHours(1).AddSeconds(1)

        ' Drops the previous pull's legs. Real_Calls keeps the old merge until Pull_Calls__Figure
        ' rebuilds it.
        ReDim Calls(0)
        Try
            While True
                ' One service call per window. An exception here goes to the outer Catch, which
                ' ends fetching but still merges the legs already collected.
                sRecordSet = My.WebServices.WelroTra_Dormetix_Service1.blue_phone__GetData("555", dStart, dEnd)
                Try
                    ' The loop ends only once Cut has consumed sRecordSet down to an empty string.
                    ' An empty reply adds no legs and moves on to the next window.
                    While sRecordSet <> ""
                        'pull next record
                        sCallDetail = mod_General.Cut(sRecordSet, "juAfj4")
                        iPulled += 1


                        ' The array grows by one slot per record, so iPulled always equals the
                        ' number of legs parsed so far.
                        ReDim Preserve Calls(iPulled)

                        ' Fields come off the record in a fixed order and are converted implicitly
                        ' from text. A value that will not convert throws into the inner Catch
                        ' below. eEntry and eExit take the enum numbers as sent.
                        With Calls(iPulled)
                            .Date_Of = mod_General.Cut(sCallDetail, "hg95ks")
                            .Station = mod_General.Cut(sCallDetail, "hg95ks")
                            .Detail = mod_General.Cut(sCallDetail, "hg95ks")
                            .CallerID = mod_General.Cut(sCallDetail, "hg95ks")
                            .CallerID_Name = mod_General.Cut(sCallDetail, "hg95ks")
                            .CallerID_Loc = mod_General.Cut(sCallDetail, "hg95ks")
                            .DNIS = mod_General.Cut(sCallDetail, "hg95ks")
                            .RingTime = mod_General.Cut(sCallDetail, "hg95ks")
                            .Hold_Length = mod_General.Cut(sCallDetail, "hg95ks")
                            .Length = mod_General.Cut(sCallDetail, "hg95ks")
                            .Orginal_Line = mod_General.Cut(sCallDetail, "hg95ks")
                            .eEntry = mod_General.Cut(sCallDetail, "hg95ks")
                            .eExit = mod_General.Cut(sCallDetail, "hg95ks")
                            .Was_Error = mod_General.Cut(sCallDetail, "hg95ks")
                            .Incoming_Line = mod_General.Cut(sCallDetail, "hg95ks")
                            .Dialed_Digits = mod_General.Cut(sCallDetail, "hg95ks")
                            .Forwarding_Line = mod_General.Cut(sCallDetail, "hg95ks")
                        End With

                    End While
                Catch ex As Exception
                    ' Exit Sub skips the merge and Refresh_List, and the pull buttons are
                    ' re-enabled only in Refresh_List.
                    MessageBox.Show(ex.Message, "Pull Calls")
                    Exit Sub
                End Try

                dStart = dStart.AddHours(1)
                dEnd = dStart.AddHours(1).AddSeconds(1)
                If dEnd > oEnd_Date Then dEnd = oEnd_Date

                ' Checked after advancing, so no window that starts at or after oEnd_Date is ever
                ' fetched.
                If dStart >= oEnd_Date Then Exit While

                ' Goes through Invoke because ProgressBar1 belongs to the UI thread. It runs once
                ' for each fetched window except the last.
                Me.Invoke(New MethodInvoker(AddressOf Pull_Calls__Update_PB))
            End While
        Catch ex As Exception
            'Fine..
        End Try

        ' Reached when the loop ends normally and also after the outer Catch, so a partial pull is
        ' still merged and shown.
        Pull_Calls__Figure()

    End Sub

    ''' <summary>
    ''' Setting Value above Maximum would throw, so the guard holds at Maximum when more windows
    ''' arrive than hours were counted.
    ''' </summary>
    Private Sub Pull_Calls__Update_PB()

        If ProgressBar1.Value < ProgressBar1.Maximum Then
            ProgressBar1.Value += 1
        End If

    End Sub

    ''' <summary>
    ''' Walks Calls in order and folds consecutive legs into calls in Real_Calls. iReal_Line is the
    ''' line the next leg must be on to continue the current call, and bTransferred records whether
    ''' that call has already been forwarded.
    ''' </summary>
    Private Sub Pull_Calls__Figure()

        Dim iX As Integer
        Dim iReal_Y As Integer = 0
        Dim iReal_Line As Integer = 0
        Dim bTransferred As Boolean = False
        Dim bRolledOver As Boolean = False
        Dim iRaw_Y As Integer = 0

        Dim bGetMoreRecords As Boolean = False
        Dim iGetMoreRecords_Raw_Line As Integer = 0

        ReDim Real_Calls(0)
        For iX = 1 To Calls.GetUpperBound(0)
            If iX = 792 Then iX = 792

            ' A leg opens a new call when it is Incoming or its Orginal_Line differs from
            ' iReal_Line. After a release or a hang-up iReal_Line is 0, so a following
            ' non-incoming leg whose Orginal_Line is also 0 still joins the previous call.
            If Calls(iX).eEntry = Entry_Type.Incoming Or Calls(iX).Orginal_Line <> iReal_Line Then
                'New CAll Detail
                If Calls(iX).eEntry = Entry_Type.Outgoing Then
                    ' An outgoing leg from a station above 400 that is followed by a From_Transfer
                    ' leg is marked as a roll-over, and iRaw_Y keeps its index. The iX += 1 plus
                    ' the loop's own step also skips the From_Transfer leg. Example: outgoing at
                    ' 10 and From_Transfer at 11 means leg 12 is examined next.
                    If Calls(iX).Station > 400 Then
                        If iX <= Calls.GetUpperBound(0) - 1 Then
                            If Calls(iX + 1).eEntry = Entry_Type.From_Transfer Then

                                bRolledOver = True
                                iRaw_Y = iX
                                iX += 1
                            End If
                        End If
                    End If
                    ' An outgoing leg that would open a call is never added to Real_Calls.
                    Continue For
                Else
                    bTransferred = False

                    ' Real_Calls was emptied before the loop, and the slot is cleared before the
                    ' first leg is added.
                    iReal_Y += 1
                    ReDim Preserve Real_Calls(iReal_Y)
                    Real_Calls(iReal_Y) = Nothing
                End If
            End If

            With Real_Calls(iReal_Y)
                ' Identifiers are overwritten only by non-empty values, so the last leg that
                ' carries one wins. Detail is appended across legs, Ring_Time is summed, and
                ' DT_Stamp ends as the last leg's date.
                If Calls(iX).CallerID <> "" Then .Caller_ID = Calls(iX).CallerID
                If Calls(iX).CallerID_Name <> "" Then .Caller_Name = Calls(iX).CallerID_Name
                If Calls(iX).Dialed_Digits <> "" Then .Dialed_Digits = Calls(iX).Dialed_Digits
                If Calls(iX).DNIS <> "" Then .DNIS = Calls(iX).DNIS
                .Detail = .Detail & Calls(iX).Detail
                .DT_Stamp = Calls(iX).Date_Of
                .Ring_Time = .Ring_Time + Calls(iX).RingTime
                ' Line keeps the first non-zero Orginal_Line, so the call stays under the line it
                ' arrived on even after it is forwarded.
                If .Line = 0 Then .Line = Calls(iX).Orginal_Line
                ' Time after the first forward counts as remote. Example: a leg with Length 120
                ' and Hold 30, then a forwarded leg with Length 200 and Hold 50, gives Talk 90,
                ' Remote 150 and Hold 80. The list then shows Remote, 150.
                If bTransferred Then
                    .Remote_Length = .Remote_Length + (Calls(iX).Length - Calls(iX).Hold_Length)
                    .Hold_Length = .Hold_Length + Calls(iX).Hold_Length
                Else
                    .Talk_Length = .Talk_Length + (Calls(iX).Length - Calls(iX).Hold_Length)
                    .Hold_Length = .Hold_Length + Calls(iX).Hold_Length
                End If

                ' Handles only the first forward. Once bTransferred is set, later legs fall
                ' through to the exit cases. iReal_Line becomes the forwarding line, so the next
                ' leg must be on that line to join this call.
                If Calls(iX).Forwarding_Line <> 0 And bTransferred = False Then
                    iReal_Line = Calls(iX).Forwarding_Line
                    .End_Status = End_Type.Rolled_Out
                    bTransferred = True

                    ' For a marked roll-over, iX is moved to one before the remembered outgoing
                    ' leg, and the current position is saved in iGetMoreRecords_Raw_Line.
                    If bRolledOver Then
                        bGetMoreRecords = True
                        iGetMoreRecords_Raw_Line = iX
                        iX = iRaw_Y - 1
                    End If
                Else
                    ' Call_Released ends the call as Rolled_Out if it was forwarded and
                    ' Call_Completed otherwise, and No_Answer marks a hang-up. Both reset
                    ' iReal_Line to 0. Any other exit keeps iReal_Line on this leg's line so the
                    ' next leg there continues the call, and leaves End_Status unchanged.
                    Select Case Calls(iX).eExit
                        Case Exit_Type.Call_Released
                            If bTransferred = True Then
                                .End_Status = End_Type.Rolled_Out
                            Else
                                .End_Status = End_Type.Call_Completed
                            End If

                            iReal_Line = 0
                        Case Exit_Type.No_Answer
                            .End_Status = End_Type.Customer_Hungup
                            iReal_Line = 0
                        Case Exit_Type.Transferred
                            iReal_Line = Calls(iX).Orginal_Line
                        Case Else
                            iReal_Line = Calls(iX).Orginal_Line
                    End Select
                End If
            End With

            ' Runs in the same pass that set the flag. iX is now iRaw_Y - 1, which differs from
            ' iRaw_Y, so iX returns to the forwarded leg and both flags clear; the walk carries on
            ' from the next leg.
            If bGetMoreRecords Then
                If iRaw_Y <> iX Then

                    iX = iGetMoreRecords_Raw_Line
                    bGetMoreRecords = False
                    bRolledOver = False

                End If
            End If

        Next iX
        iX = 0

        ' Hands the display to the UI thread once both arrays are complete.
        Me.Invoke(New MethodInvoker(AddressOf Refresh_List))

    End Sub

    Private Sub Refresh_Totals()

        Dim iReal_X As Integer
        Dim X As ListViewItem
        Dim iY As Integer
        Dim iLine(0) As Integer
        Dim Spaces(0) As Long
        Dim TotalHold(0) As Long
        Dim TotalTalk(0) As Long

        For iReal_X = 1 To Real_Calls.GetUpperBound(0)
            With Real_Calls(iReal_X)
                For iY = 1 To iLine.GetUpperBound(0)
                    If iLine(iY) = .Line Then Exit For
                Next iY

                If iY > iLine.GetUpperBound(0) Then
                    ReDim Preserve iLine(iY)
                    ReDim Preserve Spaces(iY)
                    ReDim Preserve TotalHold(iY)
                    ReDim Preserve TotalTalk(iY)

                    iLine(iY) = .Line
                End If

                Spaces(iY) += 1
                TotalHold(iY) += .Hold_Length
                TotalTalk(iY) += .Talk_Length
            End With
        Next iReal_X

        ' Rows appear in the order their lines were first seen. Each row has four cells, fewer
        ' than the 11 sub-items lvCalls_SelectedIndexChanged needs, so selecting one shows no
        ' detail.
        For iY = 1 To Spaces.GetUpperBound(0)
            X = New ListViewItem
            X.Text = iLine(iY) & " - " & Get_TargetLine(iLine(iY))
            X.SubItems.Add(Spaces(iY))
            X.SubItems.Add(TotalHold(iY))
            X.SubItems.Add(TotalTalk(iY))

            lvCalls.Items.Add(X)
        Next iY

    End Sub

    ''' <summary>
    ''' Also called from the worker through Invoke when merging ends, and that is where buttPull and
    ''' buttPullAllDay are re-enabled.
    ''' </summary>
    Private Sub Refresh_List()

        ' The list is rebuilt whenever a filter changes, and the filter values are read once at
        ' the start. A row that throws while being filtered or formatted is skipped and counted in
        ' iErrors, which is shown in brackets after the total.
        Dim iErrors As Integer = 0

        Try
            lvCalls.Items.Clear()

            ' Totals mode returns before lblTotal is updated and before the pull buttons are
            ' re-enabled.
            If View_Mode = 2 Then
                Refresh_Totals()
                Exit Sub
            End If

            Dim bFilterEntry As Boolean
            Dim sEntry As String
            Dim sSearch As String
            Dim sDialed_Digits As String
            Dim sLine As String
            Dim sStation As String
            Dim X As ListViewItem
            Dim iX As Integer

            ' Type filtering is off when the combo is empty or *ALL*. sEntry is upper-cased, so a
            ' leg matches when its enum name in capitals equals it, for example INCOMING for
            ' Entry_Type.Incoming.
            bFilterEntry = (cmbType.Text <> "" And cmbType.Text <> "*ALL*")
            sEntry = cmbType.Text.ToUpper
            sSearch = txtSearch.Text.ToUpper
            ' Dialed digits, line and station are compared as typed, with letter case kept; only
            ' the search text and the type are upper-cased.
            sDialed_Digits = txtDialedDigits.Text
            sLine = txtLine.Text
            sStation = txtStation.Text

            Dim iFound As Integer = 0

            If cbBreakdown.Checked = True Then
                For iX = 1 To Calls.GetUpperBound(0)
                    Try
                        ' Search matches the caller ID number or name, and Dialed Digits and Station
                        ' match part of theirs. Only the legs carry a station and an entry type, so
                        ' Station, Incoming and Outgoing apply here; Roll-Over and Roll-Through
                        ' apply to the merged calls.
                        If sSearch <> "" And Not (Calls(iX).CallerID & " " & Calls(iX).CallerID_Name).ToUpper.Contains(sSearch) Then Continue For
                        ' Appending "" turns a Nothing Dialed_Digits into an empty string, so
                        ' Contains does not throw.
                        If sDialed_Digits <> "" And Not (Calls(iX).Dialed_Digits & "").Contains(sDialed_Digits) Then Continue For
                        If sStation <> "" And Not Calls(iX).Station.ToString.Contains(sStation) Then Continue For
                        ' With Roll-Over or Roll-Through chosen, the StartsWith test lets every
                        ' leg pass the type filter.
                        If bFilterEntry And Not sEntry.StartsWith("ROLL") And Calls(iX).eEntry.ToString.ToUpper <> sEntry Then Continue For

                        X = New ListViewItem
                        With Calls(iX)
                            X.Text = .Date_Of

                            ' A No_Answer exit labels the row Hang Up whatever its entry type, and
                            ' such rows get no colour.
                            If .eExit = Exit_Type.No_Answer Then
                                X.SubItems.Add("Hang Up")
                            Else
                                Select Case .eEntry
                                    Case Entry_Type.From_Transfer
                                        X.SubItems.Add("From Transfer")
                                    Case Entry_Type.Incoming
                                        X.SubItems.Add("Incoming")
                                        X.BackColor = Color.MintCream
                                    Case Entry_Type.Outgoing
                                        X.SubItems.Add("Outgoing")
                                        X.BackColor = Color.LightCoral
                                    Case Else
                                        X.SubItems.Add("Other")
                                End Select
                            End If

                            X.SubItems.Add(.Orginal_Line & " - " & Get_TargetLine(.Orginal_Line))
                            ' The cell shows Line n for a forwarded leg and Station n otherwise,
                            ' and stays blank when both values are 0.
                            If .Forwarding_Line = 0 And .Station = 0 Then
                                X.SubItems.Add("")
                            Else
                                X.SubItems.Add(IIf(.Forwarding_Line = 0, "Station " & .Station, "Line " & .Forwarding_Line))
                            End If

                            X.SubItems.Add(.DNIS)
                            X.SubItems.Add(.RingTime)
                            X.SubItems.Add(.Hold_Length)
                            X.SubItems.Add(.Length)
                            ' A leg has no remote time. This blank sub-item and the Station/Line
                            ' column place Detail at sub-item 13 in this mode, as
                            ' lvCalls_SelectedIndexChanged expects.
                            X.SubItems.Add("")
                            X.SubItems.Add(.Dialed_Digits)
                            ' Collect_Loc throws on a caller ID that is non-empty, not in its list
                            ' and shorter than three characters. The row is then skipped and
                            ' counted as an error.
                            X.SubItems.Add(.CallerID & " - " & Collect_Loc(.CallerID))
                            X.SubItems.Add(.CallerID_Name)
                            X.SubItems.Add(.CallerID_Loc)
                            X.SubItems.Add(.Detail)

                            iFound += 1
                            lvCalls.Items.Add(X)
                        End With
                    Catch ex As Exception
                        iErrors += 1
                    End Try
                Next iX
                lblTotal.Text = Format(iFound, "###,###,###")

            Else

                ' Clearing and replacing the list starts each pass with no caller IDs seen.
                oCB_Array.Clear()
                oCB_Array = New ArrayList

                For iX = 1 To Real_Calls.GetUpperBound(0)
                    Try

                        ' Keeps only calls whose Line is 241.
                        If cbMain800Filter.Checked = True Then
                            If Real_Calls(iX).Line <> 241 Then Continue For
                        End If

                        If sLine <> "" Then
                            ' BR keeps lines whose number contains 394 or 243, and NO keeps lines
                            ' containing 390 or 244, in any letter case. Any other text is a
                            ' substring match, so 24 matches 241, 249 and every other number
                            ' containing 24.
                            If sLine.ToUpper = "BR" Then
                                If Not (Real_Calls(iX).Line.ToString.Contains("394") Or Real_Calls(iX).Line.ToString.Contains("243")) Then
                                    Continue For
                                End If
                            ElseIf sLine.ToUpper = "NO" Then
                                If Not (Real_Calls(iX).Line.ToString.Contains("390") Or Real_Calls(iX).Line.ToString.Contains("244")) Then
                                    Continue For
                                End If
                            Else
                                If Real_Calls(iX).Line.ToString.IndexOf(sLine) = -1 Then Continue For
                            End If
                        End If

                        ' Roll-Over keeps the calls that rolled out to another line and
                        ' Roll-Through those that rolled through.
                        If sSearch <> "" And Not (Real_Calls(iX).Caller_ID & " " & Real_Calls(iX).Caller_Name).ToUpper.Contains(sSearch) Then Continue For
                        If sDialed_Digits <> "" And Not (Real_Calls(iX).Dialed_Digits & "").Contains(sDialed_Digits) Then Continue For
                        ' Type choices other than these two do not filter merged calls at all.
                        If sEntry = "ROLL-OVER" And Real_Calls(iX).End_Status <> End_Type.Rolled_Out Then Continue For
                        If sEntry = "ROLL-THROUGH" And Real_Calls(iX).End_Status <> End_Type.Rolled_Threw Then Continue For

                        ' Keeps the first call for each Caller_ID, in list order and after the
                        ' other filters. Calls that never received a caller ID share one value, so
                        ' only the first of them is kept.
                        If cbKillDups.Checked = True Then
                            If oCB_Array.Contains(Real_Calls(iX).Caller_ID) Then Continue For
                            oCB_Array.Add(Real_Calls(iX).Caller_ID)
                        End If

                        X = New ListViewItem
                        With Real_Calls(iX)

                            X.Text = .DT_Stamp

                            ' Underscores become spaces, so Call_Completed shows as Call
                            ' Completed. A status still at 0 shows as 0 and gets no colour.
                            X.SubItems.Add(.End_Status.ToString.Replace("_", " "))
                            Select Case .End_Status
                                Case End_Type.Call_Completed
                                    X.BackColor = Color.LightGreen
                                Case End_Type.Customer_Hungup
                                    X.BackColor = Color.LightCoral
                                Case End_Type.Rolled_Out
                                    X.BackColor = Color.LightSteelBlue
                                Case End_Type.Unknown
                                    X.BackColor = Color.Yellow
                            End Select

                            X.SubItems.Add(.Line & " - " & Get_TargetLine(.Line))
                            X.SubItems.Add(.DNIS)
                            X.SubItems.Add(.Ring_Time)
                            X.SubItems.Add(.Hold_Length)
                            X.SubItems.Add(.Talk_Length)
                            ' Remote_Length already leaves out hold; shown floored at 0.
                            X.SubItems.Add(IIf(.Remote_Length < 0, 0, .Remote_Length))
                            X.SubItems.Add(.Dialed_Digits)
                            X.SubItems.Add(.Caller_ID & " - " & Collect_Loc(.Caller_ID))
                            X.SubItems.Add(.Caller_Name)
                            X.SubItems.Add(.Detail)

                            iFound += 1

                            lvCalls.Items.Add(X)

                        End With

                    Catch ex As Exception
                        iErrors += 1
                    End Try

                Next iX
                lblTotal.Text = Format(iFound, "###,###,###")

            End If

            lblTotal.Text &= " (" & iErrors & ")"

            ' Reached only when the list was built, so an exception in the outer Try leaves both
            ' pull buttons off.
            buttPull.Enabled = True
            buttPullAllDay.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Error", "")
        End Try

    End Sub

    ''' <summary>
    ''' Detail is sub-item 13 for leg rows and 11 for merged rows. The count check ignores rows with
    ''' fewer than 11 sub-items, such as totals rows.
    ''' </summary>
    Private Sub lvCalls_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCalls.SelectedIndexChanged

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        If lvCalls.SelectedItems(0).SubItems.Count < 11 Then Exit Sub

        ' Keeps the selected row highlighted after focus moves away from the list.
        lvCalls.HideSelection = False
        If cbBreakdown.Checked = True Then
            ' Line feeds become vbNewLine so the detail text breaks into lines in the TextBox.
            txtDetail.Text = lvCalls.SelectedItems(0).SubItems(13).Text.Replace(Chr(10), vbNewLine)
        Else
            txtDetail.Text = lvCalls.SelectedItems(0).SubItems(11).Text.Replace(Chr(10), vbNewLine)

        End If
    End Sub

    ''' <summary>
    ''' Empty input gives UK, and VB compares Nothing equal to "", so Nothing does too. A number in
    ''' the list gets its own label, any other number starting with 610 gives Montgomery County, and
    ''' the rest give UK. Matching is on the exact string, so a number written with separators
    ''' misses the list.
    ''' </summary>
    Private Function Collect_Loc(ByVal sCB As String) As String


        If sCB = "" Then
            Collect_Loc = "UK"
            Exit Function
        End If

        Select Case sCB
            Case "2069319396"
                Collect_Loc = "Seattle, WA - Sprint"
            Case "2153210363"
                Collect_Loc = "Morrisville, PA"
            Case "2155631808"
                Collect_Loc = "Philadelphia, PA 19103"
            Case "2156464373"
                Collect_Loc = "TalvaDex Of Bucks County, PA"
            Case "2157570403"
                Collect_Loc = "Langhorne, PA 19047-1824"
            Case "2159492080"
                Collect_Loc = "Levittown, PA"

            Case "2814792222"
                Collect_Loc = "Deer Park, TX"
            Case "2814881919"
                Collect_Loc = "Houston, TX"
            Case "2815758444"
                Collect_Loc = "Spring, TX"

            Case "3216360302"
                Collect_Loc = "Cape Canaveral, FL "
            Case "3216399209"
                Collect_Loc = "Cocoa, FL"

            Case "4099486736"
                Collect_Loc = "Texas City, TX"
            Case "6192226736"
                Collect_Loc = "San Diego, CA "

            Case "6462780629"
                Collect_Loc = "New York City, NY"
            Case "6467236906"
                Collect_Loc = "New York City, NY"
            Case "6467237980"
                Collect_Loc = "New York City, NY"
            Case "7022281118"
                Collect_Loc = "Las Vegas, NV"
            Case "7023866736"
                Collect_Loc = "Las Vegas, NV"
            Case "7024385625"
                Collect_Loc = "Las Vegas, NV"
            Case "7024404774"
                Collect_Loc = "Las Vegas, NV"

            Case "7026337688"
                Collect_Loc = "Las Vegas, NV"
            Case "7043588511"
                Collect_Loc = "Charlotte, NC 28213-5705"
            Case "7045966736"
                Collect_Loc = "Charlotte, NC 28213-5710"
            Case "7047215880"
                Collect_Loc = "Charlotte, NC 28213-5729"
            Case "7136596736"
                Collect_Loc = "Houston, TX"
            Case "7137220060"
                Collect_Loc = "Houston, TX"
            Case "7736850432"
                Collect_Loc = "Chicago, IL 60630-2521"
            Case "8015136443"
                Collect_Loc = "Hill Afb, UT"
            Case "8017766930"
                Collect_Loc = "Hill Afb, UT"
            Case "8508300040"
                Collect_Loc = "Fort Walton Beach, FL"
            Case "8582726736"
                Collect_Loc = "San Diego, CA "
            Case "9037940454"
                Collect_Loc = "Texarkana, TX"
            Case "9166137471"
                Collect_Loc = "Sacramento, CA"
            Case "9513611733"
                Collect_Loc = "Riverside"
            Case "9516832669"
                Collect_Loc = "Riverside"
            Case "9516885397"
                Collect_Loc = "Riverside"
            Case Else
                Dim sCode As String = sCB.Substring(0, 3)
                If sCode = "610" Then
                    Collect_Loc = "Montgomery County"
                Else
                    Collect_Loc = "UK"
                End If
        End Select

    End Function

    ''' <summary>
    ''' Turns a line number into the label shown beside it in the Line column and in the totals
    ''' view. Numbers not listed give ?.
    ''' </summary>
    Public Function Get_TargetLine(ByVal iLine As Integer) As String

        Select Case iLine
            Case 241
                Get_TargetLine = "Everybody"
            Case 242
                Get_TargetLine = "Lafayette"
            Case 243
                Get_TargetLine = "Baton Rouge"
            Case 244
                Get_TargetLine = "New Orleans"
            Case 245
                Get_TargetLine = "Houston"
            Case 246
                Get_TargetLine = "Atlanta"
            Case 247
                Get_TargetLine = "Fort Collins, Cheyenne, Greeley"
            Case 248
                Get_TargetLine = "Colorado Springs"
            Case 249
                Get_TargetLine = "Conroe/Woodlands"
            Case 250
                Get_TargetLine = "North Cook County"
            Case 252
                Get_TargetLine = "Charlotte"
            Case 253
                Get_TargetLine = "Daytona"
            Case 254
                Get_TargetLine = "Denver"
            Case 255
                Get_TargetLine = "San Diego"
            Case 256
                Get_TargetLine = "St Tammany"
            Case 257
                Get_TargetLine = "Eugene"
            Case 258
                Get_TargetLine = "Collin County"
            Case 259
                Get_TargetLine = "Fort Walton Beach"
            Case 260
                Get_TargetLine = "Brevard County"
            Case 261
                Get_TargetLine = "Kansas City"
            Case 262
                Get_TargetLine = "Knoxville"
            Case 263
                Get_TargetLine = "Las Vegas"
            Case 264
                Get_TargetLine = "Louisville"
            Case 265
                Get_TargetLine = "Memphis"
            Case 266
                Get_TargetLine = "Milwaukee"
            Case 267
                Get_TargetLine = "Minneapolis"
            Case 268
                Get_TargetLine = "Montgomery County"
            Case 270
                Get_TargetLine = "Nashville"
            Case 271
                Get_TargetLine = "Oakland County"
            Case 272
                Get_TargetLine = "Maricopa County"
            Case 273
                Get_TargetLine = "Portland"
            Case 274
                Get_TargetLine = "Palm Beach"
            Case 275
                Get_TargetLine = "Sacramento, Placer"
            Case 276
                Get_TargetLine = "Riverside County"
            Case 277
                Get_TargetLine = "Utah, Salt Lake City"
            Case 278
                Get_TargetLine = "San Angelo"
            Case 279
                Get_TargetLine = "Pensacola"
            Case 280
                Get_TargetLine = "San Francisco"
            Case 281
                Get_TargetLine = "Santa Clara"
            Case 283
                Get_TargetLine = "St Louis"
            Case 284
                Get_TargetLine = "Pat Ridley's Locations"
            Case 286
                Get_TargetLine = "Tulsa"
            Case 288
                Get_TargetLine = "Lee Carver's Locations"
            Case 290
                Get_TargetLine = "National Accounts"
            Case 291
                Get_TargetLine = "Empty"
            Case 292
                Get_TargetLine = "Empty"
            Case 293
                Get_TargetLine = "Empty"
            Case 294
                Get_TargetLine = "Taco Bell"
            Case 295
                Get_TargetLine = "Fort Lauderdale"
            Case 298
                Get_TargetLine = "New Braunfels"
            Case 299
                Get_TargetLine = "George"
            Case 300
                Get_TargetLine = "Washington Metro"
            Case 301
                Get_TargetLine = "Dare County"
            Case 302
                Get_TargetLine = "Wilmington"
            Case 303
                Get_TargetLine = "Bucks County"
            Case 304
                Get_TargetLine = "Lake County"
            Case 305
                Get_TargetLine = "Chattanooga"
            Case 306
                Get_TargetLine = "Boise"
            Case 307
                Get_TargetLine = "Toledo"
            Case 308
                Get_TargetLine = "Reno"
            Case 309
                Get_TargetLine = "Empty"
            Case 310
                Get_TargetLine = "Empty"
            Case 311
                Get_TargetLine = "Empty"

            Case 323
                Get_TargetLine = "Road Club"

            Case 378
                Get_TargetLine = "?"
            Case 379
                Get_TargetLine = "?"
            Case 380
                Get_TargetLine = "?"
            Case 381
                Get_TargetLine = "?"
            Case 382
                Get_TargetLine = "?"
            Case 383
                Get_TargetLine = "?"
            Case 384
                Get_TargetLine = "?"
            Case 385
                Get_TargetLine = "?"
            Case 386
                Get_TargetLine = "?"
            Case 387
                Get_TargetLine = "?"
            Case 388
                Get_TargetLine = "?"
            Case 389
                Get_TargetLine = "?"
            Case 390
                Get_TargetLine = "?"
            Case 391
                Get_TargetLine = "?"
            Case 392
                Get_TargetLine = "?"
            Case 393
                Get_TargetLine = "?"
            Case 394
                Get_TargetLine = "?"
            Case 395
                Get_TargetLine = "?"

            Case 121
                Get_TargetLine = "Road Club"
            Case 143
                Get_TargetLine = "Road Club"

            Case 151
                Get_TargetLine = "Torsarix"
            Case 152
                Get_TargetLine = "Torsarix"
            Case 153
                Get_TargetLine = "Torsarix"
            Case 154
                Get_TargetLine = "Torsarix"
            Case 159
                Get_TargetLine = "Torsarix"

            Case 167
                Get_TargetLine = "555-0142"
            Case 168
                Get_TargetLine = "Local xxx-xxxxx"
            Case 169
                Get_TargetLine = "Local xxx-xxxxx"
            Case 170
                Get_TargetLine = "Local xxx-xxxxx"
            Case 175
                Get_TargetLine = "Local xxx-xxxxx"
            Case 176
                Get_TargetLine = "Local xxx-xxxxx"
            Case 177
                Get_TargetLine = "Local xxx-xxxxx"
            Case 178
                Get_TargetLine = "Local xxx-xxxxx"

            Case Else
                Get_TargetLine = "?"
        End Select

    End Function

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter refreshes as well, although TextChanged already refreshes on each keystroke.
        If e.KeyCode = Keys.Enter Then Refresh_List()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged, txtDialedDigits.TextChanged, txtStation.TextChanged, txtLine.TextChanged

        ' Any keystroke in the four filter boxes rebuilds the whole list.
        Refresh_List()

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click, Label4.Click

    End Sub

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        Refresh_List()
    End Sub

    Private Sub txtDialedDigits_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDialedDigits.KeyDown, txtStation.KeyDown, txtLine.KeyDown
        If e.KeyCode = Keys.Enter Then Refresh_List()
    End Sub

    Private Sub buttPullAllDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullAllDay.Click

        ' Widens the range to whole days, from midnight on the start date to 23:59:59 on the end
        ' date. The date's text is joined with a time and parsed back with CDate, which relies on
        ' the current culture reading its own date text.
        oStart_Date = CDate(dtpStart.Value.Date & " 00:00:00")
        oEnd_Date = CDate(dtpEnd.Value.Date & " 23:59:59")

        ' ProgressBar1 is not reset here, so it carries on from its last Value and Maximum, and
        ' the guard in Pull_Calls__Update_PB stops it at Maximum.
        Dim oT As New Thread(AddressOf Pull_Calls)
        oT.Start()

        buttPull.Enabled = False
        buttPullAllDay.Enabled = False

    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        ' Passes lvCalls as it is currently built, in whichever view and with whichever filters
        ' are active.
        IDSS.Export_PHASEOUT.v2(lvCalls, "BluePhone", "", "")
    End Sub

    Private Sub buttShowTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttShowTotals.Click

        ' Toggles View_Mode between 0 and 2. Going back restores the column set that matches
        ' cbBreakdown. Going to totals sets four columns that match the cells Refresh_Totals adds.
        If View_Mode = 2 Then
            buttShowTotals.Text = "Show Totals"
            View_Mode = 0
            If cbBreakdown.Checked = True Then
                Setup_Columns_Detailed()
            Else
                Setup_Columns_Reg()
            End If

            Refresh_List()
        Else
            lvCalls.Columns.Clear()
            lvCalls.Columns.Add("Target Line", 100)
            lvCalls.Columns.Add("Count", 100)
            lvCalls.Columns.Add("Total Hold", 100)
            lvCalls.Columns.Add("Total Talk", 100)
            View_Mode = 2
            buttShowTotals.Text = "Show Detail"
            Refresh_List()
        End If

    End Sub

    Private Sub cbMain800Filter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMain800Filter.CheckedChanged
        Refresh_List()
    End Sub

    Private Sub cbBreakdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBreakdown.CheckedChanged

        ' Columns are swapped before the refresh so the headers match the rows the chosen branch
        ' adds.
        If cbBreakdown.Checked = False Then
            Setup_Columns_Reg()
        Else
            Setup_Columns_Detailed()
        End If

        Refresh_List()

    End Sub

    Private Sub cmbLine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLine.SelectedIndexChanged
        ' Copies the first three characters of the chosen entry into txtLine, whose TextChanged
        ' handler then refreshes the list. The length check keeps Substring from throwing on
        ' shorter text.
        If cmbLine.Text.Length > 2 Then txtLine.Text = cmbLine.Text.Substring(0, 3)
    End Sub

    Private Sub cbKillDups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKillDups.CheckedChanged
        ' The seen-ID list is rebuilt on this refresh, so switching the filter on or off takes
        ' effect at once.
        Refresh_List()
    End Sub
End Class

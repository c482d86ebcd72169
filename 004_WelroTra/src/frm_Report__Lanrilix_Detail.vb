''' <summary>
''' Fetches call records from a reports web service for the chosen date range and renders them as a
''' detail grid, an hourly summary grid and a totals list. Either standard pull button loads rows
''' into Calls, with slot 0 left unused. Show_Report then makes one pass over Calls to fill the
''' detail grid and accumulate per-hour, per-day, per-DID and abandon-queue tallies. The summary
''' grid gets a row for each hour, a totals row and the queue-length buckets. The BCM pull runs on a
''' worker thread, fills BCM_Calls, and marshals back to the UI thread to run Show_Report__BCM,
''' which can hide repeat caller IDs per day. The date links and the pay-period combo only set the
''' two date pickers, while the DID filter and duplicates button redraw from arrays already loaded
''' without fetching again.
''' </summary>
Public Class frm_Report__Lanrilix_Detail

    ''' <summary>
    ''' One BCM record; DT_Stamp is kept as text and is parsed with fDate only when Show_Report__BCM
    ''' groups rows by day.
    ''' </summary>
    Public Structure strucBCMCallData
        Public DT_Stamp As String
        Public sKey As String
        Public CLID As String
        Public DNIS As String
        Public SkillSet As String
        Public Time_To_Answer As Integer
    End Structure

    ''' <summary>
    ''' One standard call row; Call_Length_Min is the formatted form of Call_Length computed once at
    ''' load, and the queue and talk lengths come through Val so blank values become 0.
    ''' </summary>
    Private Structure strucECallData
        Public DT_Stamp As DateTime
        Public CallerID As String
        Public DID As String
        Public Call_Length As Integer
        Public Call_Length_Min As String
        Public Queue_Length As Integer
        Public Agent_Talk_Length As Integer
        Public Call_Abandoned As Boolean
    End Structure

    ''' <summary>
    ''' Filled from index 1 by both standard pull handlers, so GetUpperBound(0) equals the number of
    ''' loaded calls and readers loop from 1.
    ''' </summary>
    Private Calls(0) As strucECallData
    ''' <summary>
    ''' Same index-1 convention as Calls; written by the worker thread and read by Show_Report__BCM
    ''' on the UI thread after Pull_BCM__Finished is invoked.
    ''' </summary>
    Public BCM_Calls(0) As strucBCMCallData




    Private Sub frm_Report__Lanrilix_Detail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resources.icon_report
        ' Fresh empty root tables are needed because Show_Report and Show_Report__BCM clear and
        ' add columns on RootTable.
        Me.gxDetail.RootTable = New Janus.Windows.GridEX.GridEXTable
        Me.gxReport.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' The default range is the whole current month, built as month-first text and parsed by
        ' CDate under the current culture; for a 30-day month the To value becomes the 30th at
        ' 23:59:59.
        dtp_From.Value = CDate(Now.Month & "/1/" & Now.Year & " 00:00:00")
        dtp_To.Value = CDate(Now.Month & "/" & DateTime.DaysInMonth(Now.Year, Now.Month) & "/" & Now.Year & " 23:59:59")

        Dim s As String
        Dim i As Long
        ' The blank first entry means no filter, which makes Show_Report group the totals list by
        ' DID instead of by day.
        tsbFilter.Items.Add("")
        ' Long is required because these values exceed Integer's 2,147,483,647. Each value is
        ' passed to Get_DID, and only values that come back changed are added, so the combo holds
        ' exactly the labels in Get_DID's table, in numeric order.
        For i = 2679000000 To 2680000000
            s = Get_DID(CStr(i))
            If s <> CStr(i) Then
                tsbFilter.Items.Add(s)
            End If
        Next


    End Sub


    ''' <summary>
    ''' Disables itself while working, fetches the detail DataSet, rebuilds Calls from it, then
    ''' renders and switches to the report tab.
    ''' </summary>
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' The duplicates toggle only applies to the BCM view, so it is hidden for this data.
        tsbuttDup.Visible = False
        Dim iCount As Integer = 0
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()
        ' Lets the "Please Wait.." text paint before the blocking web call.
        DoEvents()
        Dim ds As New DataSet
        Try
            Dim bWorked As Boolean = False
            ' Chooses among three service endpoints by the active connection; if none of the cases
            ' match, bWorked stays False and the error path runs.
            Select Case IP_Active_Now
                Case Active_IP.CyreVik
                    ' The pickers are reduced to their dates and padded to full-day bounds, so
                    ' both end days are included whole whatever time the pickers hold.
                    bWorked = My.WebServices.WelroTra_Reports_p_reports.report__Excel_Detail("REPORTS_SERVICE_KEY", ds, fDate_dateonly(dtp_From.Value) & " 00:00:00", fDate_dateonly(dtp_To.Value) & " 23:59:59")
                Case Active_IP.QuaraNia
                    bWorked = My.WebServices.WelroTra_Reports_b_reports.report__Excel_Detail("REPORTS_SERVICE_KEY", ds, fDate_dateonly(dtp_From.Value) & " 00:00:00", fDate_dateonly(dtp_To.Value) & " 23:59:59")
                Case Active_IP.Treasure
                    bWorked = My.WebServices.WelroTra_Reports_t_reports.report__Excel_Detail("REPORTS_SERVICE_KEY", ds, fDate_dateonly(dtp_From.Value) & " 00:00:00", fDate_dateonly(dtp_To.Value) & " 23:59:59")
            End Select
            If bWorked = False Then
                MessageBox.Show("Error Loading Data", "Pull Report", MessageBoxButtons.OK)
                buttPullReport.Text = "Pull Report"
                buttPullReport.Enabled = True
                Exit Sub
            End If
        Catch
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            buttPullReport.Text = "Pull Report"
            buttPullReport.Enabled = True
            Exit Sub
        End Try

        ' Drops the previous pull's rows; slot 0 stays as an unused default.
        ReDim Calls(0)
        Dim dtr As DataTableReader = ds.CreateDataReader
        Try
            Do While dtr.Read
                iCount += 1
                ' The array grows by one per row, so iCount is always the current upper bound and
                ' the row being written.
                ReDim Preserve Calls(iCount)
                With Calls(iCount)

                    .DT_Stamp = CDate(dtr("DT_Stamp"))
                    .CallerID = Fix_PhoneNumber(dtr("Caller_ID"))
                    ' Get_DID runs before Fix_PhoneNumber, so a mapped number is stored as its
                    ' label as returned by Fix_PhoneNumber; the DID filter in Show_Report compares
                    ' against this stored value.
                    .DID = Fix_PhoneNumber(Get_DID(dtr("DID")))
                    .Call_Length = CInt(dtr("Call_Length"))
                    .Call_Length_Min = Gen.Gen.Convert__Sec_to_Min(.Call_Length)
                    ' Appending "" turns a DBNull cell into an empty string, which Val turns into
                    ' 0 instead of throwing.
                    .Queue_Length = Val(dtr("Queue_Length") & "")
                    .Agent_Talk_Length = Val(dtr("Agent_Talk_Length") & "")
                    .Call_Abandoned = sBool(dtr("Call_Abandoned") & "")

                End With

            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Pull Report")
        End Try
        dtr.Close()
        dtr.Dispose()
        dtr = Nothing
        DoEvents()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        Show_Report()
        Play_Sound(1)
        TabControl1.SelectTab(1)

    End Sub
    ''' <summary>
    ''' Maps a known number string to its label; any other input is returned unchanged, which is the
    ''' equality test Load uses to find mapped values.
    ''' </summary>
    Private Function Get_DID(ByVal s As String) As String
        Select Case s
            Case "2679661961"
                Return "Global Public"
            Case "2679661962"
                Return "Preferred Provider"
            Case "2679661963"
                Return "Las Vegas"
            Case "2679661964"
                Return "Lafayette"
            Case "2679661965"
                Return "Denver"
            Case "2679661966"
                Return "Atlanta"
            Case "2679661967"
                Return "Tucson"
            Case "2679661968"
                Return "Seattle/Tacoma"
            Case "2679661969"
                Return "Santa Clara"
            Case "2679661970"
                Return "Web - Google"
            Case "2679661971"
                Return "Web - MSN"
            Case "2679661972"
                Return "Web - Yahoo"
            Case "2679661973"
                Return "Web - Yellow Pages"
            Case "2679661974"
                Return "Web - Super Pages"
            Case "2679661975"
                Return "Web - City Search"
            Case "2679661976"
                Return "Web - Locksmith Dot Com"
            Case "2679661977"
                Return "Web - SEM Calls"
            Case "2679661978"
                Return "Region 1 Markets"
            Case "2679661979"
                Return "Region 2 Markets"
            Case "2679662200"
                Return "Portland"
            Case "2679662201"
                Return "Global Accounts"
            Case "2679662202"
                Return "Web - Vanity"
            Case "2679662203"
                Return "New Orleans"
            Case "2679662204"
                Return "Baton Rouge"
            Case Else
                Return s
        End Select
    End Function
    ''' <summary>
    ''' Rebuilds both grids' columns on every call, then walks Calls once. It fills the detail rows
    ''' and accumulates hourly sums, distinct days, abandon-queue buckets and either per-DID totals
    ''' (no filter) or per-day totals for the filtered DID.
    ''' </summary>
    Private Sub Show_Report()
        gxDetail.ClearItems()
        gxDetail.RootTable.Columns.Clear()

        Dim gxRow As Janus.Windows.GridEX.GridEXRow
        Dim gxColumn As Janus.Windows.GridEX.GridEXColumn

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Date Time")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("DID")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Caller ID")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Call Length (min)")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Call Length")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Queue Length")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Agent Talk Time")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Call Abandoned")
        gxDetail.RootTable.Columns.Add(gxColumn)

        ' -------------------------- Report --------------------------------

        gxReport.ClearItems()
        gxReport.RootTable.Columns.Clear()


        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Hour Range")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Total")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Talk Time")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Call Length")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Total Abandon")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Abandon")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Abandon %")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Queue Time")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Non-Abandon Queue Time")
        gxReport.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Avg Abandon Queue Time")
        gxReport.RootTable.Columns.Add(gxColumn)

        ' Days_Array holds distinct short-date strings; Total_Days is its count and is the divisor
        ' for the Avg Abandon columns.
        Dim Days_Array As New ArrayList
        Dim Total_Days As Integer = 0
        ' 25 slots: 0–23 are hours of the day and slot 24 receives the grand totals while the
        ' summary rows are written.
        Dim Calls_TotalbyHour(24) As Long
        Dim Calls_AbandonbyHour(24) As Long
        Dim Calls_QueuebyHour(24) As Long
        Dim Calls_TalkbyHour(24) As Long
        Dim Calls_TalkTotalbyHour(24) As Long
        Dim Calls_AbandonQueuebyHour(24) As Long
        Dim Calls_LengthbyHour(24) As Long
        Dim Calls_NonAbandonQueueTimebyHour(24) As Long  'Avg Non-Abandon Queue Time
        Dim iHour, I As Integer

        ' Slot 0 is a blank sentinel. With no filter the entries are DID labels, and with a filter
        ' they are dates. Call_Length_per_DID counts calls and Calls_per_DID sums seconds, despite
        ' their names.
        Dim Calls_per_DID(0) As Long
        Dim Call_Length_per_DID(0) As Long
        Dim DID_Array(0) As String
        Dim DID_Index As Integer = 0
        Dim DID_Index2 As Integer
        DID_Array(0) = ""
        Call_Length_per_DID(0) = 0

        ' ----------------------------- Abandon Break Downs -----------------------------------------------
        Dim i0_10sec, i11_20sec, i21_30sec, i31_40sec, i41_50sec, i51_60sec, iOver60sec As Integer
        i0_10sec = 0
        i11_20sec = 0
        i21_30sec = 0
        i31_40sec = 0
        i41_50sec = 0
        i51_60sec = 0
        iOver60sec = 0
        For I = 1 To Calls.GetUpperBound(0)
            With Calls(I)
                ' With a filter, calls for other DIDs are skipped entirely, so the detail grid,
                ' hourly stats and buckets also cover only the chosen DID.
                If tsbFilter.Text <> "" Then
                    If tsbFilter.Text = .DID Then
                        ' A new day bucket opens when this call's date differs from the last
                        ' bucket's. The blank sentinel is replaced by a date five years back so
                        ' the first call always opens a bucket. Grouping depends on same-date rows
                        ' being adjacent; a date that reappears later gets a second bucket.
                        If IIf(DID_Array(DID_Index) = "", Now.AddYears(-5), DID_Array(DID_Index)) <> .DT_Stamp.Date Then
                            DID_Index += 1
                            ReDim Preserve DID_Array(DID_Index)
                            ReDim Preserve Call_Length_per_DID(DID_Index)
                            ReDim Preserve Calls_per_DID(DID_Index)
                            DID_Array(DID_Index) = .DT_Stamp.Date
                        End If
                        Call_Length_per_DID(DID_Index) += 1
                        Calls_per_DID(DID_Index) += .Call_Length
                    Else
                        Continue For
                    End If
                Else

                    ' Linear search from 1; when nothing matches, the For loop leaves DID_Index2
                    ' at upper bound + 1, which becomes the new slot. For example, with 3 DIDs
                    ' stored an unseen DID gets index 4.
                    For DID_Index2 = 1 To DID_Array.GetUpperBound(0)
                        If DID_Array(DID_Index2) = .DID Then
                            Exit For
                        End If
                    Next
                    If DID_Index2 > DID_Array.GetUpperBound(0) Then
                        ReDim Preserve DID_Array(DID_Index2)
                        ReDim Preserve Call_Length_per_DID(DID_Index2)
                        ReDim Preserve Calls_per_DID(DID_Index2)
                        DID_Array(DID_Index2) = .DID
                    End If
                    Call_Length_per_DID(DID_Index2) += 1
                    Calls_per_DID(DID_Index2) += .Call_Length
                End If

                gxRow = gxDetail.AddItem
                gxRow.BeginEdit()
                gxRow.Cells("Date Time").Value = .DT_Stamp
                gxRow.Cells("DID").Value = .DID
                gxRow.Cells("Caller ID").Value = .CallerID
                gxRow.Cells("Call Length (min)").Value = .Call_Length_Min
                gxRow.Cells("Call Length").Value = .Call_Length
                gxRow.Cells("Queue Length").Value = .Queue_Length
                gxRow.Cells("Agent Talk Time").Value = .Agent_Talk_Length
                ' Abandoned calls show "Yes"; all others stay blank.
                gxRow.Cells("Call Abandoned").Value = IIf(.Call_Abandoned, "Yes", "")
                gxRow.EndEdit()

                If Days_Array.Contains(.DT_Stamp.ToShortDateString) = False Then
                    Days_Array.Add(.DT_Stamp.ToShortDateString)
                    Total_Days += 1
                End If

                ' The hour (0–23) indexes the hourly arrays directly.
                iHour = (.DT_Stamp.Hour)

                Calls_TotalbyHour(iHour) += 1
                ' Only calls with talk time are counted here, so Avg Talk Time averages over
                ' answered calls, not all calls.
                If .Agent_Talk_Length > 0 Then
                    Calls_TalkTotalbyHour(iHour) += 1
                End If

                Calls_AbandonbyHour(iHour) += IIf(.Call_Abandoned, 1, 0)
                Calls_TalkbyHour(iHour) += .Agent_Talk_Length
                Calls_LengthbyHour(iHour) += .Call_Length
                Calls_QueuebyHour(iHour) += .Queue_Length
                If .Call_Abandoned = True Then
                    Calls_AbandonQueuebyHour(iHour) += .Queue_Length
                    ' Each test is one above the bucket's top value, so bounds are inclusive: a
                    ' queue of 10 s counts in 0–10, 20 s in 11–20, and 61 s in the over-60 bucket.
                    If .Queue_Length < 11 Then
                        i0_10sec += 1
                    ElseIf .Queue_Length < 21 Then
                        i11_20sec += 1
                    ElseIf .Queue_Length < 31 Then
                        i21_30sec += 1
                    ElseIf .Queue_Length < 41 Then
                        i31_40sec += 1
                    ElseIf .Queue_Length < 51 Then
                        i41_50sec += 1
                    ElseIf .Queue_Length < 61 Then
                        i51_60sec += 1
                    Else
                        iOver60sec += 1
                    End If
                Else
                    ' Non-abandoned queue time is later divided by total minus abandoned calls for
                    ' the hour.
                    Calls_NonAbandonQueueTimebyHour(iHour) += .Queue_Length
                End If


            End With

        Next

        ' Writes one summary row per hour, then adds that hour into slot 24 so the totals row can
        ' reuse the same formulas.
        For iHour = 0 To 23
            gxRow = gxReport.AddItem
            gxRow.BeginEdit()
            ' The fixed date only supplies the clock times for the label; the range ends at minute
            ' 59.
            gxRow.Cells("Hour Range").Value = Gen.Gen.Pretty_Time(New DateTime(2000, 1, 1, iHour, 0, 0)) & " - " & Gen.Gen.Pretty_Time(New DateTime(2000, 1, 1, iHour, 59, 0))
            gxRow.Cells("Total").Value = Calls_TotalbyHour(iHour)

            ' Abandon columns stay empty for hours with no abandoned calls.
            If Calls_AbandonbyHour(iHour) > 0 Then
                gxRow.Cells("Total Abandon").Value = Calls_AbandonbyHour(iHour)
                ' Abandoned calls per distinct day: 6 abandons over 3 days gives "2". The
                ' "####.##" format drops trailing zeros, prints 0.5 as ".5" and prints 0 as an
                ' empty string.
                gxRow.Cells("Avg Abandon").Value = ((Calls_AbandonbyHour(iHour) / Total_Days)).ToString("####.##")
                ' Share of the hour's calls that were abandoned: 3 of 12 gives "25%".
                gxRow.Cells("Abandon %").Value = ((Calls_AbandonbyHour(iHour) / Calls_TotalbyHour(iHour)) * 100).ToString("####.##") & "%"
            End If

            gxRow.Cells("Avg Queue Time").Value = ((Calls_QueuebyHour(iHour) / Calls_TotalbyHour(iHour))).ToString("####.##")
            gxRow.Cells("Avg Talk Time").Value = ((Calls_TalkbyHour(iHour) / Calls_TalkTotalbyHour(iHour))).ToString("####.##")
            gxRow.Cells("Avg Call Length").Value = ((Calls_LengthbyHour(iHour) / Calls_TotalbyHour(iHour))).ToString("####.##")
            ' For example, 10 calls with 2 abandoned and 400 s of non-abandoned queue time give
            ' 400 / 8 = 50.
            gxRow.Cells("Avg Non-Abandon Queue Time").Value = ((Calls_NonAbandonQueueTimebyHour(iHour) / (Calls_TotalbyHour(iHour) - Calls_AbandonbyHour(iHour)))).ToString("####.##")
            If Calls_AbandonbyHour(iHour) > 0 Then
                gxRow.Cells("Avg Abandon Queue Time").Value = ((Calls_AbandonQueuebyHour(iHour) / Calls_AbandonbyHour(iHour))).ToString("####.##")
            End If
            gxRow.EndEdit()

            ' Accumulated after the hour's row is written, so slot 24 holds the sum of all 24
            ' hours once the loop ends.
            Calls_TotalbyHour(24) += Calls_TotalbyHour(iHour)
            Calls_AbandonbyHour(24) += Calls_AbandonbyHour(iHour)
            Calls_QueuebyHour(24) += Calls_QueuebyHour(iHour)
            Calls_TalkbyHour(24) += Calls_TalkbyHour(iHour)
            Calls_LengthbyHour(24) += Calls_LengthbyHour(iHour)
            Calls_TalkTotalbyHour(24) += Calls_TalkTotalbyHour(iHour)
            Calls_NonAbandonQueueTimebyHour(24) += Calls_NonAbandonQueueTimebyHour(iHour)
            Calls_AbandonQueuebyHour(24) += Calls_AbandonQueuebyHour(iHour)
        Next

        ' The totals row applies the hourly formulas to slot 24; here Avg Abandon is total
        ' abandoned calls per day in the range.
        iHour = 24
        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "Total"
        gxRow.Cells("Total").Value = Calls_TotalbyHour(iHour)

        If Calls_AbandonbyHour(iHour) > 0 Then
            gxRow.Cells("Total Abandon").Value = Calls_AbandonbyHour(iHour)
            gxRow.Cells("Avg Abandon").Value = ((Calls_AbandonbyHour(iHour) / Total_Days)).ToString("####.##")
            gxRow.Cells("Abandon %").Value = ((Calls_AbandonbyHour(iHour) / Calls_TotalbyHour(iHour)) * 100).ToString("####.##") & "%"
        End If

        gxRow.Cells("Avg Queue Time").Value = ((Calls_QueuebyHour(iHour) / Calls_TotalbyHour(iHour))).ToString("####.##")
        gxRow.Cells("Avg Talk Time").Value = ((Calls_TalkbyHour(iHour) / Calls_TalkTotalbyHour(iHour))).ToString("####.##")
        gxRow.Cells("Avg Call Length").Value = ((Calls_LengthbyHour(iHour) / Calls_TotalbyHour(iHour))).ToString("####.##")
        gxRow.Cells("Avg Non-Abandon Queue Time").Value = ((Calls_NonAbandonQueueTimebyHour(iHour) / (Calls_TotalbyHour(iHour) - Calls_AbandonbyHour(iHour)))).ToString("####.##")
        If Calls_AbandonbyHour(iHour) > 0 Then
            gxRow.Cells("Avg Abandon Queue Time").Value = ((Calls_AbandonQueuebyHour(iHour) / Calls_AbandonbyHour(iHour))).ToString("####.##")
        End If
        gxRow.EndEdit()

        ' A blank spacer row and a heading row separate the hourly table from the queue-length
        ' buckets.
        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = ""
        gxRow.EndEdit()


        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "Abandon Queue Length"
        gxRow.EndEdit()

        ' Bucket counts cover all abandoned calls that passed the filter, across every hour.
        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "0 to 10 sec"
        gxRow.Cells("Total").Value = i0_10sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "11 to 20 sec"
        gxRow.Cells("Total").Value = i11_20sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "21 to 30 sec"
        gxRow.Cells("Total").Value = i21_30sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "31 to 40 sec"
        gxRow.Cells("Total").Value = i31_40sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "41 to 50 sec"
        gxRow.Cells("Total").Value = i41_50sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "51 to 60 sec"
        gxRow.Cells("Total").Value = i51_60sec
        gxRow.EndEdit()

        gxRow = gxReport.AddItem
        gxRow.BeginEdit()
        gxRow.Cells("Hour Range").Value = "60 plus sec"
        gxRow.Cells("Total").Value = iOver60sec
        gxRow.EndEdit()


        ' show totals per day
        Dim lvi As ListViewItem

        ' One list row per DID or per day: label, call count, and average call length. For
        ' example, 4 calls totalling 600 s pass 150 to Convert__Sec_to_Min.
        lvTotals.Items.Clear()
        For I = 1 To DID_Array.GetUpperBound(0)
            lvi = New ListViewItem(DID_Array(I))
            lvi.SubItems.Add(Call_Length_per_DID(I))
            lvi.SubItems.Add(Gen.Gen.Convert__Sec_to_Min(Calls_per_DID(I) / Call_Length_per_DID(I)))
            lvTotals.Items.Add(lvi)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds only the detail grid from BCM_Calls. When the toggle reads "Show All", later calls
    ''' from a CLID already seen that day are hidden. The share of hidden calls is recorded per day
    ''' and summarised in the totals list.
    ''' </summary>
    Private Sub Show_Report__BCM()
        gxDetail.ClearItems()
        gxDetail.RootTable.Columns.Clear()

        Dim gxColumn As Janus.Windows.GridEX.GridEXColumn

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Date Time")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("CLID")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("DNIS")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Skill Set")
        gxDetail.RootTable.Columns.Add(gxColumn)

        gxColumn = New Janus.Windows.GridEX.GridEXColumn("Timet To Answer")
        gxDetail.RootTable.Columns.Add(gxColumn)
        Dim i As Integer
        Dim sDayCalled As New ArrayList
        Dim CurrentDate, LastDate As Integer
        Dim tmpRP As New List(Of Double)
        Dim CallCount As Integer = 0
        Dim CallDupCount As Integer = 0
        sDayCalled.Clear()
        Dim tmpSum As Long = 0
        For i = 1 To BCM_Calls.GetUpperBound(0)
            With BCM_Calls(i)
                ' The text "Show All" marks the state where duplicates are being hidden;
                ' tsbuttDup_Click flips it.
                If tsbuttDup.Text = "Show All" Then
                    ' The set is empty only for the first record; after a day change it is cleared
                    ' and the same record's CLID is added straight away.
                    If sDayCalled.Count = 0 Then
                        ' Only the day-of-month is compared, so a new day is detected whenever
                        ' consecutive records differ in that number.
                        LastDate = fDate(BCM_Calls(i).DT_Stamp).Day
                    Else
                        CurrentDate = fDate(BCM_Calls(i).DT_Stamp).Day

                        If CurrentDate <> LastDate Then
                            LastDate = fDate(BCM_Calls(i).DT_Stamp).Day

                            ' Closes the previous day's group: repeats / calls × 100, so 3 repeats
                            ' among 20 calls records 15.
                            tmpRP.Add((tmpSum / CallCount) * 100)

                            sDayCalled.Clear()
                            CallCount = 0
                            tmpSum = 0
                        End If
                    End If

                    ' Every call counts toward the day's total, whether it is a repeat or not.
                    CallCount += 1
                    ' A repeat CLID within the same day is tallied and left out of the grid.
                    If sDayCalled.Contains(.CLID) = True Then
                        tmpSum += 1
                        CallDupCount += 1
                        Continue For
                    Else
                        sDayCalled.Add(.CLID)

                    End If
                End If
                Dim gxRow As Janus.Windows.GridEX.GridEXRow
                gxRow = gxDetail.AddItem
                gxRow.BeginEdit()
                gxRow.Cells("Date Time").Value = .DT_Stamp
                gxRow.Cells("CLID").Value = .CLID
                gxRow.Cells("DNIS").Value = .DNIS
                gxRow.Cells("Skill Set").Value = .SkillSet
                gxRow.Cells("Timet To Answer").Value = .Time_To_Answer
                gxRow.EndEdit()
            End With
        Next

        ' Closes the last day's group, which no day change triggered.
        If sDayCalled.Count > 0 Then
            tmpRP.Add((tmpSum / CallCount) * 100)
        End If


        lvTotals.Items.Clear()

        Dim lvi As ListViewItem

        lvi = New ListViewItem("Total")

        ' The count is every loaded record, including any hidden as duplicates.
        lvi.SubItems.Add(BCM_Calls.GetUpperBound(0))

        Dim TotalNotes As String = ""
        If tsbuttDup.Text = "Show All" Then

            Dim i1 As Double = 0
            Dim tmpNote As Double


            For Each tmpNote In tmpRP
                i1 += tmpNote
                TotalNotes &= tmpNote.ToString("###.#") & "%  "
            Next
            ' Each day's percentage has equal weight: days at 10% and 30% average to 20% whatever
            ' their call counts.
            i1 = i1 / tmpRP.Count


            lvi.SubItems.Add(CallDupCount & " Hidden (" & i1.ToString("###.#") & "%)     - " & TotalNotes)


        End If


        lvTotals.Items.Add(lvi)


    End Sub

    ''' <summary>
    ''' Reads a pay-period label: the first month name found in the text picks the month. A month
    ''' later than the current one is taken from the previous year. "1st" selects days 1–15, "2nd"
    ''' selects the 16th to month end, and any other text selects the whole month.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged

        If cmbPP.Text = "" Then Exit Sub '=====================>>>
        Dim I, sMonth As Byte
        For I = 1 To 12
            If cmbPP.Text.IndexOf(MonthName(I, False)) > -1 Then Exit For
        Next
        If I > 12 Then Exit Sub
        sMonth = I
        Dim dCurYear As DateTime = Now


        If sMonth > Now.Month Then
            dCurYear = dCurYear.AddYears(-1)
        End If
        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New DateTime(dCurYear.Year, sMonth, 1)
            dtp_To.Value = New DateTime(dCurYear.Year, sMonth, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New DateTime(dCurYear.Year, sMonth, 16)
            dtp_To.Value = New DateTime(dCurYear.Year, sMonth, System.DateTime.DaysInMonth(dCurYear.Year, sMonth))
        Else
            dtp_From.Value = New DateTime(dCurYear.Year, sMonth, 1)
            dtp_To.Value = New DateTime(dCurYear.Year, sMonth, System.DateTime.DaysInMonth(dCurYear.Year, sMonth))
        End If
    End Sub

    Private Sub tsbFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilter.Click

    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved

    End Sub

    ' ------------------ EXPORT --------------------------
    Private Sub tsbExportTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportTotal.Click
        ' Exports the totals list shown under the grids.
        IDSS.Export_PHASEOUT.v2(lvTotals, "Center", "", "")
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Exports the detail grid as currently filled, whether it holds standard or BCM rows.
        IDSS.Export_PHASEOUT.v2(gxDetail, "Report Excel Detail", "", "", False, False, False, False)
    End Sub

    Private Sub tsbFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilter.SelectedIndexChanged
        ' Redraws only while the combo has focus, so only a user's choice triggers a rebuild of
        ' the grids.
        If tsbFilter.Focused = True Then
            Show_Report()
        End If
    End Sub

    ''' <summary>
    ''' Same load-and-render path as the standard pull, but always calls report__Excel_Detail_PP on
    ''' ws_pReports rather than choosing an endpoint.
    ''' </summary>
    Private Sub buttPullReportDID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReportDID.Click
        tsbuttDup.Visible = False
        Dim iCount As Integer = 0
        buttPullReportDID.Enabled = False
        buttPullReportDID.Text = "Please Wait.."
        buttPullReportDID.Refresh()
        DoEvents()
        Dim ds As New DataSet
        Try
            ' A Date with no time part converts to date-only text, so appending the time strings
            ' gives full-day bounds as in the standard pull.
            If ws_pReports.report__Excel_Detail_PP("REPORTS_SERVICE_KEY", ds, dtp_From.Value.Date & " 00:00:00", dtp_To.Value.Date & " 23:59:59") = False Then
                MessageBox.Show("Error Loading Data", "Pull Report", MessageBoxButtons.OK)
                buttPullReportDID.Text = "Pull 411 Report"
                buttPullReportDID.Enabled = True
                Exit Sub
            End If
        Catch
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            buttPullReportDID.Text = "Pull 411 Report"
            buttPullReportDID.Enabled = True
            Exit Sub
        End Try

        ReDim Calls(0)
        Dim dtr As DataTableReader = ds.CreateDataReader
        Try
            Do While dtr.Read
                iCount += 1
                ReDim Preserve Calls(iCount)
                With Calls(iCount)

                    .DT_Stamp = CDate(dtr("DT_Stamp"))
                    .CallerID = Fix_PhoneNumber(dtr("Caller_ID"))
                    .DID = Fix_PhoneNumber(Get_DID(dtr("DID")))
                    .Call_Length = CInt(dtr("Call_Length"))
                    .Call_Length_Min = Gen.Gen.Convert__Sec_to_Min(.Call_Length)
                    .Queue_Length = Val(dtr("Queue_Length") & "")
                    .Agent_Talk_Length = Val(dtr("Agent_Talk_Length") & "")
                    .Call_Abandoned = sBool(dtr("Call_Abandoned") & "")

                End With

            Loop
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Pull Report")
        End Try
        dtr.Close()
        dtr.Dispose()
        dtr = Nothing
        DoEvents()
        TabControl1.SelectTab(1)
        buttPullReportDID.Enabled = True
        buttPullReportDID.Text = "Pull 411 Report"
        Show_Report()
        Play_Sound(1)

    End Sub

    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        ' Today from midnight to 23:59:59.
        dtp_From.Value = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back plus today gives seven whole days.
        dtp_From.Value = New DateTime(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' From the first of the current month through the end of today.
        dtp_From.Value = New DateTime(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' AddMonths(-1) takes the year along, so in January this gives December of the previous
        ' year, and DaysInMonth supplies its last day.
        dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, DateTime.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub

    ''' <summary>
    ''' Requires a location, flagging the box red with a beep if empty. Otherwise it clears
    ''' BCM_Calls and starts the worker thread with the location text; the button is restored in
    ''' Pull_BCM__Finished.
    ''' </summary>
    Private Sub buttPullBCM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullBCM.Click
        If cmbLocation.Text = "" Then
            cmbLocation.BackColor = Color.Red
            Beep()
            Exit Sub
        Else
            cmbLocation.BackColor = Color.White
        End If
        tsbuttDup.Visible = True

        buttPullBCM.Enabled = False
        buttPullBCM.Text = "Please Wait.."

        ReDim BCM_Calls(0)
        ' Start passes the location string as the thread's single argument to Pull_BCM__Thread.
        Dim newThread As New System.Threading.Thread(AddressOf Pull_BCM__Thread)
        newThread.Start(cmbLocation.Text)
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Whether the load succeeds or fails, it ends by invoking
    ''' Pull_BCM__Finished, so the button is always re-enabled and the grid redrawn.
    ''' </summary>
    Private Sub Pull_BCM__Thread(ByVal sCenter As String)
        Try
            Dim iCount As Integer = 0

            ' pull data
            Dim ds As New DataSet
            If ws_pReports.report__BCM_Detail("REPORTS_SERVICE_KEY", ds, dtp_From.Value.Date & " 00:00:00", dtp_To.Value.Date & " 23:59:59", sCenter) = False Then
                ' Sends a failed call into the outer Catch, which shows the connectivity message.
                Throw New Exception("Error Loading Data")
            End If

            Dim dtr As DataTableReader = ds.CreateDataReader
            Try
                Do While dtr.Read
                    iCount += 1
                    ReDim Preserve BCM_Calls(iCount)
                    With BCM_Calls(iCount)
                        ' The cell value is converted to String to fit DT_Stamp.
                        .DT_Stamp = dtr("DT_Stamp")
                        .CLID = Fix_PhoneNumber(dtr("CLID"))
                        .DNIS = dtr("DNIS")
                        .SkillSet = dtr("SkillSet")
                        .Time_To_Answer = dtr("Time_To_Answer")
                    End With
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message, "BCM")
            End Try
            dtr.Close()
            dtr.Dispose()
            dtr = Nothing

        Catch
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Invoke blocks this thread until Pull_BCM__Finished has run on the UI thread, where grid
        ' and button updates belong.
        Me.Invoke(New MethodInvoker(AddressOf Pull_BCM__Finished))
    End Sub
    Private Sub Pull_BCM__Finished()
        TabControl1.SelectTab(1)
        Show_Report__BCM()
        Play_Sound(1)


        buttPullBCM.Enabled = True
        buttPullBCM.Text = "Pull BCM Report"

    End Sub

    ''' <summary>
    ''' Flips between hiding and showing repeat callers and redraws from the already loaded
    ''' BCM_Calls without fetching again.
    ''' </summary>
    Private Sub tsbuttDup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttDup.Click
        If tsbuttDup.Text = "Hide Duplicates" Then
            tsbuttDup.Text = "Show All"
        Else
            tsbuttDup.Text = "Hide Duplicates"
        End If

        Show_Report__BCM()


    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Exports the hourly summary grid, including the totals row and the queue-length buckets.
        IDSS.Export_PHASEOUT.v2(gxReport, "Report Excel Detail", "", "", False, False, False, False)

    End Sub
End Class

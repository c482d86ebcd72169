' Lets the user pick locations, then parts sold at those locations, then a locksmith, and fills
' gxOutput with one row per invoiced call, with a column for each chosen part. The buttStep button
' drives the steps through iStep: step 0 loads locksmiths into tscmbLS and fetches parts on a
' background thread, and step 1 builds the output columns from the checked parts. Choosing a
' locksmith in tscmbLS starts a second background thread that calls the reports service and hands
' the text back to Run_Report__Display on the UI thread. Background threads reach the controls
' only through Invoke or BeginInvoke, and read the shared date fields set before they start.
Imports WelroTra.Loc
Imports WelroTra.mod_Location
Public Class frm_Report__Parts_Invoiced
    ''' <summary>
    ''' Written on the UI thread just before a background thread starts, and only read by that
    ''' thread, so the values must be assigned before Start is called.
    ''' </summary>
    Dim sLocs As String, dStart As Date, dEnd As Date
    ''' <summary>
    ''' Lets the parts thread hand each new part to Refresh_Parts__Thread__Insert, which must run on
    ''' the UI thread because it adds a row to gxParts.
    ''' </summary>
    Private Delegate Sub Refresh_Parts__Thread__Insert_Delegate(ByVal sPart As String, ByVal lID As Long)
    ''' <summary>
    ''' Part IDs already added to gxParts during the current fetch, so a part sold at several chosen
    ''' locations is listed once.
    ''' </summary>
    Dim aAdded_Parts As ArrayList
    ''' <summary>
    ''' Wizard step: 0 means locations are being chosen, 1 means parts are being chosen, 2 means the
    ''' locksmith menu is showing; only buttReset sets it back to 0.
    ''' </summary>
    Dim iStep As Integer = 0
    Private Sub frm_Report___Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults the range to the whole previous month, from the 1st at 00:00:00 to its last day
        ' at 23:59:59; in January, AddMonths(-1) rolls the year back too.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        'Load the Locations
        gxLocs.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxOutput.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxParts.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxLocs.GroupByBoxVisible = False
        gxParts.GroupByBoxVisible = False
        Dim ggCol As Janus.Windows.GridEX.GridEXColumn
        ' ActAsSelector makes this checkbox column the row selector, so GetCheckedRows and
        ' CheckState reflect these ticks.
        ggCol = New Janus.Windows.GridEX.GridEXColumn("Checked", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        ggCol.Width = 18
        ggCol.ActAsSelector = True
        gxLocs.RootTable.Columns.Add(ggCol)
        ggCol = New Janus.Windows.GridEX.GridEXColumn("Location")
        ggCol.Width = 170
        gxLocs.RootTable.Columns.Add(ggCol)
        ggCol = New Janus.Windows.GridEX.GridEXColumn("ID")
        ggCol.Visible = False
        gxLocs.RootTable.Columns.Add(ggCol)
        ' The hidden ID column carries each location's number, which buttStep_Click later reads as
        ' text.
        gxLocs.RootTable.SortKeys.Add("Location")

        ggCol = New Janus.Windows.GridEX.GridEXColumn("Checked", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        ggCol.Width = 18
        ggCol.ActAsSelector = True
        gxParts.RootTable.Columns.Add(ggCol)
        ggCol = New Janus.Windows.GridEX.GridEXColumn("Part")
        ggCol.Width = 170
        gxParts.RootTable.Columns.Add(ggCol)
        ggCol = New Janus.Windows.GridEX.GridEXColumn("ID")
        ggCol.Visible = False
        gxParts.RootTable.Columns.Add(ggCol)
        gxParts.RootTable.SortKeys.Add("Part")
        gxParts.Visible = True
        ' Starts at 1, so element 0 of Locs.Location is never shown.
        For iLoop As Integer = 1 To Locs.Location.GetUpperBound(0)
            Dim ggRow As Janus.Windows.GridEX.GridEXRow
            ggRow = gxLocs.AddItem()
            ggRow.BeginEdit()
            ggRow.Cells("Location").Value = Locs.Location(iLoop).Loc_Name
            ggRow.Cells("ID").Value = Locs.Location(iLoop).ID_Num
            ggRow.EndEdit()
        Next
    End Sub
    ''' <summary>
    ''' Maps a pay-period entry to a date range by finding an English month name in its text, then
    ''' checking for 1st or 2nd half.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        Dim iMonth As Byte
        For iMonth = 1 To 12
            ' InvariantCulture gives English month names whatever the machine's culture, so the
            ' match works the same on every system.
            If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(iMonth)) > -1 Then Exit For
        Next
        ' No month name was found (iMonth ran past 12), so the dates are left alone.
        If iMonth > 12 Then Exit Sub
        Dim dDate As Date = Now
        ' A month later than the current one is taken as last year's; for example, month 11 picked
        ' while the current month is 2 gives last year's November.
        If iMonth > Now.Month Then dDate = dDate.AddYears(-1)
        ' 1st half is days 1 to 15, 2nd half is day 16 to the month's last day (28 to 31), and
        ' anything else takes the whole month.
        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New Date(dDate.Year, iMonth, 1)
            dtp_To.Value = New Date(dDate.Year, iMonth, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New Date(dDate.Year, iMonth, 16)
            dtp_To.Value = New Date(dDate.Year, iMonth, Date.DaysInMonth(dDate.Year, iMonth))
        Else
            dtp_From.Value = New Date(dDate.Year, iMonth, 1)
            dtp_To.Value = New Date(dDate.Year, iMonth, Date.DaysInMonth(dDate.Year, iMonth))
        End If
    End Sub
    ''' <summary>
    ''' Minimizes the form first, then exports the grid with the chosen date range as the subtitle.
    ''' </summary>
    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(gxOutput, "Report Parts Invoiced", " " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "", False, False, False, False)
    End Sub
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' Forces From to midnight and To to the last second of its day, so the range covers whole
        ' days whatever times the pickers held.
        dtp_From.Value = CDate(dtp_From.Value.Date & " 00:00:00")
        dtp_To.Value = CDate(dtp_To.Value.Date & " 11:59:59 PM")
        ' At least one location row must be selected before the report runs.
        If gxLocs.SelectedItems.Count = 0 Then
            MessageBox.Show("You must select a location.", "Pull Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The button stays disabled until Report_Cleanup runs on the UI thread, which blocks a
        ' second run while one is pending.
        buttPullReport.Enabled = False : buttPullReport.Text = "Please Wait.."

        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value
        ' Report_Start runs off the UI thread; its results come back through Me.Invoke.
        Dim th As New System.Threading.Thread(AddressOf Me.Report_Start)
        th.Start()
    End Sub
    ''' <summary>
    ''' Builds a count-prefixed list of checked location names, each ending in "&lt;"; two checked
    ''' locations A and B give "2&lt;A&lt;B&lt;".
    ''' </summary>
    Private Function Get_Locs() As String
        'Get Location
        Dim looper As Byte = 0, sLoc As String = ""
        For Each foundRow As Janus.Windows.GridEX.GridEXRow In gxLocs.GetCheckedRows
            looper += 1
            sLoc &= foundRow.Cells("Location").Text & "<"
        Next
        ' The count goes first, so a reader can know how many names follow before splitting the
        ' rest.
        Return looper & "<" & sLoc
    End Function
    ''' <summary>
    ''' Hands an empty data string to Report_Finished on the UI thread; if Invoke fails, only the
    ''' button is restored.
    ''' </summary>
    Private Sub Report_Start()
        Dim sData As String = ""
        Try
            ' Invoke blocks this thread until Report_Finished has finished on the UI thread.
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)
        Catch ex As Exception
            MessageBox.Show("Error running report, " & ex.Message, "Pull Report", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Invoke(New MethodInvoker(AddressOf Report_Cleanup))
        End Try
    End Sub
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    ''' <summary>
    ''' Runs on the UI thread; the button is restored even if Show_Report throws, because
    ''' Report_Cleanup sits outside the Try.
    ''' </summary>
    Public Sub Report_Finished(ByVal sData As String)
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        Report_Cleanup()
        ' Switches to the second tab, index 1.
        TabControl1.SelectTab(1)
    End Sub
    Private Sub Report_Cleanup()
        buttPullReport.Enabled = True : buttPullReport.Text = "Pull Report"
    End Sub
    Sub Show_Report(ByVal sData As String)
    End Sub
    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Starts six days back so that, counting today, the range spans seven days.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
    Private Sub gxLocs_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocs.FormattingRow
    End Sub
    Private Sub Refresh_Parts()
    End Sub
    ''' <summary>
    ''' Runs on a background thread; sLoc is the comma-joined list of location IDs built in
    ''' buttStep_Click, and one parts service call is made per ID.
    ''' </summary>
    Private Sub Refresh_Parts__Thread(ByVal sLoc As String)

        ' sID is built with a leading comma, so the first element is empty and is skipped by the
        ' check below.
        Dim aSplit As String() = sLoc.Split(",")
        Dim s As String = ""
        Dim sPartsData As String

        ' A new list per fetch, so IDs from an earlier fetch don't hide parts after a reset.
        aAdded_Parts = New ArrayList : aAdded_Parts.Clear()
        Dim sPart As String, sPartID As String, lID As Long
        For Each s In aSplit
            If s = "" Then Continue For
            sPartsData = ""
            ' IP_Active_Now picks the primary or secondary parts service; for IP.Third no call is
            ' made and sPartsData stays empty, so that location adds nothing.
            Select Case IP_Active_Now
                Case IP.Primary : sPartsData = ws_pParts.Load("YOUR_SERVICE_KEY", sSingle(s))
                Case IP.Secondary : sPartsData = ws_pPartsb.Load("YOUR_SERVICE_KEY", sSingle(s))
                Case IP.Third
            End Select
            Try
                ' Each part is three backtick-separated fields: name, part ID and numeric ID. The
                ' loop only ends once sPartsData is empty, so it depends on Cut consuming the text
                ' it returns.
                Do Until sPartsData = ""
                    sPart = Cut(sPartsData, "`")
                    sPartID = Cut(sPartsData, "`")
                    lID = sLong(Cut(sPartsData, "`"))
                    ' Dedupes on the numeric ID across all locations, so the first name seen for
                    ' an ID is the one shown.
                    If Not aAdded_Parts.Contains(lID) Then
                        aAdded_Parts.Add(lID)
                        ' BeginInvoke followed straight away by EndInvoke waits for the row to be
                        ' inserted before the next part is read.
                        Dim oK As IAsyncResult = Me.BeginInvoke(New Refresh_Parts__Thread__Insert_Delegate(AddressOf Refresh_Parts__Thread__Insert), sPart, lID)
                        Me.EndInvoke(oK)
                    End If
                Loop
            Catch ex As Exception
                MessageBox.Show("Error Fetching Parts, " & ex.Message)
            End Try
        Next
        ' Invoke raises InvalidOperationException when the form no longer has a window handle, for
        ' example after it closes, and that case is ignored.
        Try
            Me.Invoke(New MethodInvoker(AddressOf Refresh_Parts__Thread__Finished))
        Catch ex As InvalidOperationException
        End Try
    End Sub
    Private Sub Refresh_Parts__Thread__Finished()
        gxParts.Enabled = True 'Finished with Parts
        buttStep.Text = "Select Part(s) and Click Here"
    End Sub
    ''' <summary>
    ''' Runs on the UI thread; lID goes in the hidden ID column, which later becomes the key of an
    ''' output column.
    ''' </summary>
    Private Sub Refresh_Parts__Thread__Insert(ByVal sPart As String, ByVal lID As Long)
        Dim ggRow As Janus.Windows.GridEX.GridEXRow = gxParts.AddItem
        ggRow.BeginEdit()
        ggRow.Cells("Part").Value = sPart
        ggRow.Cells("ID").Value = lID
        ggRow.EndEdit()
    End Sub

    ''' <summary>
    ''' Advances the wizard: step 0 reads the checked locations and starts the parts fetch, and step
    ''' 1 builds the output grid's columns from the checked parts and opens the locksmith menu.
    ''' </summary>
    Private Sub buttStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttStep.Click
        If iStep = 0 Then
            iStep = 1
            Dim partLoop As Integer, group As Integer
            Dim sID As String = "", itm As String
            Dim found_one As Boolean
            ' ls_target maps a tscmbLS item index to a Personnel_OLD_LIST index. Clearing it to 0
            ' marks headings, separators, "none found" and blanks as not selectable, because real
            ' people start at index 1.
            tscmbLS.Items.Clear() : Array.Clear(ls_target, 0, ls_target.Length)
            found_one = False
            ' For each checked location, the menu gets the location name, a dashed line, its
            ' locksmiths (or "none found") and then a blank entry.
            For Each ggRow As Janus.Windows.GridEX.GridEXRow In gxLocs.GetRows
                If ggRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked Then
                    found_one = False
                    sID &= "," & ggRow.Cells("ID").Text
                    tscmbLS.Items.Add(ggRow.Cells("Location").Text)
                    tscmbLS.Items.Add("----------")
                    For partLoop = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        ' Only locksmiths, field managers and navigators are listed.
                        If Personnel_OLD_LIST(partLoop).JobTitle <> Per.mod_Per.Job_Titles.Locksmith And Personnel_OLD_LIST(partLoop).JobTitle <> Per.mod_Per.Job_Titles.Field_Manager And Personnel_OLD_LIST(partLoop).JobTitle <> Per.mod_Per.Job_Titles.Navigator Then Continue For
                        ' A person belongs to a location when their Location text contains the ID
                        ' formatted as "000.0"; for example, ID 5 becomes "005.0".
                        If Not Personnel_OLD_LIST(partLoop).Location.Contains(sSingle(ggRow.Cells("ID").Text).ToString("000.0")) Then Continue For
                        group = tscmbLS.Items.Add(Personnel_OLD_LIST(partLoop).Per_Name)
                        ' Grows the map when the menu gets more items than the 1001 slots
                        ' declared, keeping the entries already stored.
                        If group > ls_target.GetUpperBound(0) Then ReDim Preserve ls_target(group)
                        ls_target(group) = partLoop
                        found_one = True
                    Next
                    If Not found_one Then tscmbLS.Items.Add("none found")
                    tscmbLS.Items.Add("")
                End If
            Next
            ' Both grids stay disabled until Refresh_Parts__Thread__Finished enables gxParts, so
            ' the selection cannot change mid-fetch.
            gxParts.ClearItems()
            gxLocs.Enabled = False : gxParts.Enabled = False
            Dim th As _
                New Threading.Thread(AddressOf Refresh_Parts__Thread) : th.Start(sID)
            buttStep.Enabled = False : buttStep.Text = "Fetching Parts, Please Wait.."
        ElseIf iStep = 1 Then
            iStep = 2
            buttStep.Enabled = False : buttStep.Text = "Select a Locksmith from the menu."
            gxParts.Enabled = False 'Finished with Parts
            ' Rebuilds the columns from scratch, so the parts checked this time replace any
            ' earlier part columns.
            gxOutput.RootTable.Columns.Clear()
            Dim ggCol As Janus.Windows.GridEX.GridEXColumn
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Date") : ggCol.Width = 140 : gxOutput.RootTable.Columns.Add(ggCol)
            ' CallID is hidden, but Run_Report__Display uses it to find the existing row for a
            ' call.
            ggCol = New Janus.Windows.GridEX.GridEXColumn("CallID") : ggCol.Visible = False : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Invoice") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Invoiced") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Labor") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Tax") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Parts") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Task") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Year") : ggCol.Width = 60 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Make") : ggCol.Width = 100 : gxOutput.RootTable.Columns.Add(ggCol)
            ggCol = New Janus.Windows.GridEX.GridEXColumn("Model") : ggCol.Width = 100 : gxOutput.RootTable.Columns.Add(ggCol)
            ' Each checked part becomes a column keyed by its ID text and captioned with its name;
            ' report records are matched to these keys.
            For Each ggRow As Janus.Windows.GridEX.GridEXRow In gxParts.GetRows
                If ggRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked Then
                    ggCol = New Janus.Windows.GridEX.GridEXColumn(ggRow.Cells("ID").Text)
                    ggCol.Caption = ggRow.Cells("Part").Text
                    gxOutput.RootTable.Columns.Add(ggCol)
                End If
            Next
            ' Opening the dropdown prompts the locksmith choice that starts the report.
            tslblLS.Visible = True : tscmbLS.Visible = True : tscmbLS.DroppedDown = True
        End If
    End Sub
    ''' <summary>
    ''' Returns to step 0 and hides the locksmith menu; the grids' contents stay until the next step
    ''' rebuilds them.
    ''' </summary>
    Private Sub buttReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttReset.Click
        buttStep.Text = "Select Location(s) and Click Here" : buttStep.Enabled = True
        gxLocs.Enabled = True : gxParts.Enabled = False
        tslblLS.Visible = False : tscmbLS.Visible = False
        iStep = 0
    End Sub
    Private Sub tscmbLS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscmbLS.Click
    End Sub
    ''' <summary>
    ''' Indexed by tscmbLS item position; a value of 0 means the item is not a person.
    ''' </summary>
    Private ls_target(1000) As Integer
    Private Sub tscmbLS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscmbLS.SelectedIndexChanged
        ' Ignores no selection and the non-person items, whose map entry is 0.
        If tscmbLS.SelectedIndex = -1 OrElse ls_target(tscmbLS.SelectedIndex) = 0 Then Exit Sub
        'Clicked OR Selected a locksmith
        tscmbLS.Enabled = False
        buttStep.Text = "Running Report for " & tscmbLS.SelectedItem & ", Please Wait.."
        gxOutput.ClearItems()

        'Refresh Report
        dStart = CDate(dtp_From.Value.Date & " 00:00:00")
        ' The dates are read here on the UI thread, before the thread starts, because
        ' Run_Report__Thread reads dStart and dEnd.
        dEnd = CDate(dtp_To.Value.Date & " 23:59:59")
        ' The Personnel_OLD_LIST index of the chosen locksmith is passed as the thread's argument.
        Dim th As New Threading.Thread(AddressOf Run_Report__Thread) : th.Start(ls_target(tscmbLS.SelectedIndex))
    End Sub
    ''' <summary>
    ''' Runs on a background thread; the report text is always followed by Run_Report__Finished,
    ''' even when the service call fails, so the menu is enabled again.
    ''' </summary>
    Private Sub Run_Report__Thread(ByVal iTech As Integer)
        Try
            ' Sends the chosen person's ID and the whole-day range to the reports service.
            Dim sData As String = ws_pReports.Invoiced__Parts("YOUR_SERVICE_KEY", Personnel_OLD_LIST(iTech).ID, dStart, dEnd)
            Me.Invoke(New PassStringDelegate(AddressOf Run_Report__Display), sData)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Report Run")
        End Try
        Try
            Me.Invoke(New MethodInvoker(AddressOf Run_Report__Finished))
        Catch ex As InvalidOperationException
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread; each record holds one part on one call, and records for the same call
    ''' are merged into one row.
    ''' </summary>
    Private Sub Run_Report__Display(ByVal sData As String)
        While sData <> ""
            ' Takes one record off sData per pass; the fields inside it are cut off in a fixed
            ' order, so that order must match the service's output.
            Dim sRow As String = Cut(sData, "N/!Z2")
            Dim ggRow As Janus.Windows.GridEX.GridEXRow
            Dim dctotal As Double

            Dim sPartNum As String = Cut(sRow, "0Li]")
            Dim sPart As String = Cut(sRow, "0Li]")
            Dim sPartName As String = Cut(sRow, "0Li]")

            Dim dcart As Double = Val(Cut(sRow, "0Li]"))
            Dim dcmerged As Double = Val(Cut(sRow, "0Li]"))
            Dim dcmanual As Double = Val(Cut(sRow, "0Li]"))
            Dim dctravel As Double = Val(Cut(sRow, "0Li]"))
            ' Invoiced is the sum of the four amounts; for example, 10 + 0 + 5 + 2.5 gives 17.5,
            ' shown with the current culture's currency format.
            dctotal = dcart + dcmerged + dcmanual + dctravel

            Dim sTask As String = Cut(sRow, "0Li]")
            Dim sYear As String = Cut(sRow, "0Li]")
            Dim sMake As String = Cut(sRow, "0Li]")
            Dim sModel As String = Cut(sRow, "0Li]")

            Dim lCall As Long = sLong(Cut(sRow, "0Li]"))
            Dim sDate As String = Cut(sRow, "0Li]")

            Dim dLabor As Double = Val(Cut(sRow, "0Li]"))
            Dim dTax As Double = Val(Cut(sRow, "0Li]"))
            Dim dParts As Double = Val(Cut(sRow, "0Li]"))
            Dim lInvoiceNumber As Long = sLong(Cut(sRow, "0Li]"))

            ' Records for parts whose ID has no column, meaning parts not checked in step 1, are
            ' dropped completely.
            If gxOutput.RootTable.Columns.Contains(sPartNum) Then
                ' If a row for this call already exists, only this part's cell is filled, and
                ' Continue While moves on to the next record.
                For Each ggRow In gxOutput.GetRows
                    If sLong(ggRow.Cells("CallID").Value) = lCall Then
                        ggRow.BeginEdit() : ggRow.Cells(sPartNum).Value = sPartName : ggRow.EndEdit()
                        Continue While
                    End If
                Next
                ' The first record for a call creates its row, and the call-level amounts are
                ' taken from that record.
                ggRow = gxOutput.AddItem : ggRow.BeginEdit()
                ggRow.Cells(sPartNum).Value = sPartName
                ggRow.Cells("Invoiced").Value = dctotal.ToString("c")
                ggRow.Cells("Task").Value = sTask
                ggRow.Cells("Year").Value = sYear
                ggRow.Cells("Make").Value = sMake
                ggRow.Cells("Model").Value = sModel
                ggRow.Cells("CallID").Value = lCall
                ggRow.Cells("Date").Value = sDate
                ggRow.Cells("Labor").Value = dLabor.ToString("c")
                ggRow.Cells("Tax").Value = dTax.ToString("c")
                ggRow.Cells("Parts").Value = dParts.ToString("c")
                ggRow.Cells("Invoice").Value = lInvoiceNumber
                ggRow.EndEdit()
            End If
        End While
    End Sub
    Private Sub Run_Report__Finished()
        TabControl1.SelectTab(Me.TabPage1)
        tscmbLS.Enabled = True
    End Sub
    ''' <summary>
    ''' Acts only while the grid has focus, so only the user's own ticking changes buttStep; it is
    ''' enabled while any location is checked.
    ''' </summary>
    Private Sub gxLocs_RowCheckStateChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxLocs.RowCheckStateChanged
        ' Rows are checked against the whole grid, not just the changed one, so unticking one of
        ' several keeps the button enabled.
        If gxLocs.Focused Then
            For Each ggRow As Janus.Windows.GridEX.GridEXRow In gxLocs.GetRows
                If ggRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked Then
                    buttStep.Enabled = True : Exit Sub
                End If
            Next
            buttStep.Enabled = False
        End If
    End Sub
    Private Sub gxParts_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxParts.FormattingRow
    End Sub
    ''' <summary>
    ''' Same rule as the locations grid: buttStep is enabled while at least one part is checked.
    ''' </summary>
    Private Sub gxParts_RowCheckStateChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxParts.RowCheckStateChanged
        If gxParts.Focused Then
            For Each ggRow As Janus.Windows.GridEX.GridEXRow In gxParts.GetRows
                If ggRow.CheckState = Janus.Windows.GridEX.RowCheckState.Checked Then
                    buttStep.Enabled = True : Exit Sub
                End If
            Next
            buttStep.Enabled = False
        End If
    End Sub
    Private Sub gxOutput_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxOutput.FormattingRow
    End Sub
    ''' <summary>
    ''' Reads the hidden CallID of the first selected output row.
    ''' </summary>
    Private Sub gxOutput_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxOutput.MouseDoubleClick
        If gxOutput.SelectedItems.Count = 0 Then Exit Sub
        Dim lCallID As Long = sLong(gxOutput.SelectedItems(0).GetRow.Cells("CallID").Text)
    End Sub

End Class

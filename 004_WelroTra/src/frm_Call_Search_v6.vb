Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.Gen

Public Class frm_Call_Search_v6

    ''' <summary>
    ''' Passed to Logger.Record as the source tag for errors raised in this form.
    ''' </summary>
    Private Const FILE_TAG = "frm_Call_Search_v6"

    ''' <summary>
    ''' Tags every request this form sends so Connection__Response can ignore replies meant for
    ''' other pages listening on the same Req.Response event.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()

    ''' <summary>
    ''' An empty list means "all locations": Refresh_Locations shows a placeholder row, and
    ''' Search__Start sends every known location ID instead.
    ''' </summary>
    Private Selected_Location_ID_List As List(Of Long) = New List(Of Long)
    Private Search_Terms As String
    Private Searched_Calls As List(Of Call__Detail) = New List(Of Call__Detail)
    ''' <summary>
    ''' The most recent right-click menu is kept here so it can be disposed when the next one is
    ''' built or the form closes.
    ''' </summary>
    Private Result_Menu As ContextMenu

    Public Sub New()
        InitializeComponent()
        setDefault_Font(Me)
    End Sub

    ''' <summary>
    ''' The hidden Location ID column lets double-click removal find the ID behind each displayed
    ''' name. An ID of 0 marks the "All Locations" placeholder.
    ''' </summary>
    Private Sub frm_Call_Search_v6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gxLocs.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxLocs.RootTable.Columns.Add("Location").Width = 140
        gxLocs.RootTable.Columns.Add("Location ID").Visible = False
        gxLocs.RootTable.ColumnHeaders = InheritableBoolean.True
        gxLocs.RootTable.SortKeys.Add("Location")

        ' The handler is added here and removed in FormClosing. If it were not removed, a closed
        ' form would keep receiving responses.
        AddHandler Req.Response, AddressOf Connection__Response

        ' By default the search covers today, from 00:00:00 through 23:59:59.
        dtpStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtpEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
        dtpStart.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpEnd.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

        cmdLocation.Items.Add("All Locations")
        For Each T In Locations.Loc_List
            cmdLocation.Items.Add(T.Loc_Name__Full)
        Next
        ' A blank entry is the text shown when several locations have been picked through the
        ' selection dialog, since no single name applies.
        cmdLocation.Items.Add(" ")
        cmdLocation.Text = "All Locations"

        ' Setup_Columns must run before Setup_Columns__Apply_Filter, because applying the saved
        ' layout looks up gxData columns and gxColumns rows by key.
        Setup_Columns()
        Setup_Columns__Apply_Filter()

        Refresh_Locations()

    End Sub

    Private Sub frm_Call_Search_v6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Detaches from the shared response event and disposes the last context menu, which
        ' MouseUp leaves alive in Result_Menu.
        RemoveHandler Req.Response, AddressOf Connection__Response
        Keyword_Search = Nothing
        If Result_Menu IsNot Nothing Then Result_Menu.Dispose()
        Result_Menu = Nothing
    End Sub

    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        ' Replies carrying another page's ID are ignored, so several open search forms do not fill
        ' each other's grids.
        If r.Page_ID <> my_page_id Then Exit Sub

        Select Case r.header
            Case 160
                ' Search results are decoded on the thread that raised the event. The results list
                ' and grid update are marshalled to the UI thread afterwards.
                Decompile_Results(r.Results)
            Case Else
                ' Every other header is handled on the UI thread. Invoke blocks the raising thread
                ' until Connection__Response__Action returns.
                Invoke(New Delegate__Response(AddressOf Connection__Response__Action), r)
        End Select
    End Sub
    Private Sub Connection__Response__Action(ByVal r As Request_Details)
        Select Case r.header
            ' Reply to the request sent by menu__Open_Digital_Invoice. An empty result means the
            ' server had no invoice for that call.
            Case 3002 'invoice view
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("No Digital Invoice Found")
                    Exit Sub
                End If
                Dim f = New frm_Invoice_Single_v2(r.Results)
                f.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' The whole payload is decoded into a new list before anything shared is touched, so the grid
    ''' never sees a partly decoded result set.
    ''' </summary>
    Private Sub Decompile_Results(ByVal data As String)
        Try
            Dim Decoded_Calls As List(Of Call__Detail) = New List(Of Call__Detail)

            While Not String.IsNullOrEmpty(data)
                Dim r = New Call__Detail
                r.DeCompile__Full(data)
                Decoded_Calls.Add(r)
            End While

            ' The results list is read on the UI thread, so it is replaced there.
            Invoke(New MethodInvoker(Sub() Searched_Calls = Decoded_Calls))
            Invoke(New MethodInvoker(AddressOf Decompile_Finished))
        Catch ex As Exception
            Logger.Record(ex, "Decompile Results", FILE_TAG, True)
            ' Without this the search button would stay disabled after a decode error, blocking
            ' further searches. The handle check avoids invoking on a form that is closing.
            If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New MethodInvoker(Sub() buttSearch.Enabled = True))
        End Try
    End Sub
    Private Sub Decompile_Finished()
        ' Apart from the decode error path, this is where the search button is re-enabled after Search__Start disables it.
        buttSearch.Enabled = True

        ' Rows are rebuilt from scratch on every result set. Their colours come later from
        ' gxData_FormattingRow, based on the Status cell text.
        gxData.ClearItems()

        lblTotal.Text = Searched_Calls.Count & " Calls"

        For Each sCall In Searched_Calls
            Dim Grid__Row = gxData.AddItem
            Grid__Row.BeginEdit()
            Grid__Row.Cells("AutoID").Value = sCall.Call_ID
            Grid__Row.Cells("Customer Name").Value = sCall.Cus_Name
            ' Hours are not zero-padded but minutes are; a call dispatched 9:05 and completed
            ' 13:40 shows "9:05-13:40".
            Grid__Row.Cells("Time").Value = sCall.StatusDate.Dispatched.Hour & ":" & Format(sCall.StatusDate.Dispatched.Minute, "00") & "-" & sCall.StatusDate.CompleteJob.Hour & ":" & Format(sCall.StatusDate.CompleteJob.Minute, "00")
            ' DateDiff counts minute boundaries crossed, so 10:00:50 to 10:01:10 yields "1mins".
            Grid__Row.Cells("Length").Value = DateDiff(DateInterval.Minute, sCall.StatusDate.Dispatched, sCall.StatusDate.CompleteJob) & "mins"
            Grid__Row.Cells("DT Dispatched").Value = sCall.StatusDate.Dispatched
            Grid__Row.Cells("DT Accept").Value = sCall.StatusDate.JobAccepted
            Grid__Row.Cells("DT Enroute").Value = sCall.StatusDate.Enroute
            Grid__Row.Cells("DT Onsite").Value = sCall.StatusDate.Arrived
            Grid__Row.Cells("DT Complete").Value = sCall.StatusDate.CompleteJob
            ' Uses the GMT timestamps. It stays blank when the enroute time equals the accepted or
            ' arrived time; otherwise it converts seconds to minutes. For example, Enroute
            ' 10:00:00 and Arrived 10:12:30 give 750 s / 60 = "12.5".
            Grid__Row.Cells("Enroute (mins)").Value = IIf(((sCall.StatusGMTDate.Enroute = sCall.StatusGMTDate.JobAccepted)) Or ((sCall.StatusGMTDate.Enroute = sCall.StatusGMTDate.Arrived)), "", (DateDiff(DateInterval.Second, sCall.StatusGMTDate.Enroute, sCall.StatusGMTDate.Arrived) / 60.0).ToString("####0.#"))
            ' Blank when arrival equals enroute or completion equals acceptance. Otherwise minutes
            ' on site run from Arrived to CompleteJob, formatted the same way as the enroute
            ' column.
            Grid__Row.Cells("Onsite (mins)").Value = IIf(((sCall.StatusGMTDate.Arrived = sCall.StatusGMTDate.Enroute)) Or ((sCall.StatusGMTDate.CompleteJob = sCall.StatusGMTDate.JobAccepted)), "", (DateDiff(DateInterval.Second, sCall.StatusGMTDate.Arrived, sCall.StatusGMTDate.CompleteJob) / 60.0).ToString("####0.#"))
            Grid__Row.Cells("Date Disp").Value = sCall.StatusDate.Dispatched.ToShortDateString & "  "
            Grid__Row.Cells("Date Closed").Value = sCall.StatusDate.CompleteJob.ToShortDateString & "  " 'delta date bug (fixed part 1) 05/18/2009
            Grid__Row.Cells("Invoice").Value = sCall.InvoiceNum
            Grid__Row.Cells("Dispatch Closed").Value = sCall.Disp_Closed
            Grid__Row.Cells("Address").Value = sCall.Address
            Grid__Row.Cells("Cancel Reason").Value = sCall.Cancel_Reason
            Grid__Row.Cells("Notes").Value = sCall.Extra_Notes
            Grid__Row.Cells("Cross Street").Value = sCall.Add_Cross
            Grid__Row.Cells("Business").Value = sCall.Business
            Grid__Row.Cells("Meet At").Value = sCall.MeetAt
            Grid__Row.Cells("Call Back").Value = sCall.Phone_CallBack
            Grid__Row.Cells("Caller ID").Value = sCall.Phone_CallID
            Grid__Row.Cells("Location").Value = sCall.Loc
            Grid__Row.Cells("Area").Value = sCall.LocCity
            Grid__Row.Cells("Dispatch").Value = sCall.Dispatched_By
            Grid__Row.Cells("Task").Value = sCall.Task
            Grid__Row.Cells("Tech ID").Value = sCall.Tech_Direct
            Grid__Row.Cells("Car Year").Value = sCall.Car_Year
            Grid__Row.Cells("Car Make").Value = sCall.Car_Make
            Grid__Row.Cells("Car Model").Value = sCall.Car_Model
            Grid__Row.Cells("Status").Value = GetStatus(sCall.Status)
            Grid__Row.Cells("PriceQ").Value = sCall.Price_Quoted
            Grid__Row.Cells("Account").Value = sCall.RCName
            Grid__Row.Cells("Account Mem").Value = sCall.RCMem
            Grid__Row.Cells("Account PO").Value = sCall.RCPO
            Grid__Row.Cells("Referral").Value = sCall.Referral
            Grid__Row.Cells("CallID").Value = sCall.Call_UID
            Grid__Row.Cells("Billed").Value = Billing_Get_Type(sCall.Billed)
            Grid__Row.Cells("Call Open").Value = sCall.Dispatched_By_Length
            Grid__Row.Cells("Vin").Value = sCall.Veh_Vin

            ' ATA is minutes from dispatch to arrival. When the arrival time equals the completion
            ' time, a dash is shown instead.
            If sCall.StatusGMTDate.Arrived <> sCall.StatusGMTDate.CompleteJob Then
                Grid__Row.Cells("ATA (mins)").Value = DateDiff(DateInterval.Minute, sCall.StatusGMTDate.Dispatched, sCall.StatusGMTDate.Arrived)
            Else
                Grid__Row.Cells("ATA (mins)").Value = "-"
            End If

            Grid__Row.Cells("Dispatch Center").Value = sCall.Dispatched_Center
            Grid__Row.Cells("Customer ZipCode").Value = sCall.Customer_ZipCode
            ' Line breaks are flattened to three spaces so the breakdown fits in one grid cell.
            Grid__Row.Cells("Quote Breakdown").Value = sCall.Quote_Breakdown.Replace(vbNewLine, "   ")
            Grid__Row.Cells("Customer Zone").Value = sCall.Selected_Zone

            Grid__Row.Cells("ETA Given").Value = sCall.ETA_Given

            ' Repeats Call_ID, which is also written to the AutoID column.
            Grid__Row.Cells("Call ID New").Value = sCall.Call_ID

            Grid__Row.Cells("GPS Lat").Value = sCall.GPS_Lat
            Grid__Row.Cells("GPS Lon").Value = sCall.GPS_Lon

            Grid__Row.Cells("Call Type").Value = sCall.Call_Type
            'NA    | 20-NA    | NA Entire System
            'EMEA  | 21-EMEA  | Europe Middle-East and Africa
            'SWEEP | 22-SWEEP | sweeping / GTA
            'KIA   | 24-KIA   | Pickup
            'GN    | 50-GN    | Managed Care

            Grid__Row.Cells("Pay Period").Value = ""

            Grid__Row.Cells("Cycle Time").Value = sCall.Work_Time

            Grid__Row.Cells("Tech Mileage").Value = ""

            Grid__Row.EndEdit()
            Grid__Row = Nothing

        Next
    End Sub

    ''' <summary>
    ''' The dialog is seeded with the current selection. On OK the list is replaced wholesale, and
    ''' the combo shows the blank entry to signal a custom set.
    ''' </summary>
    Private Sub buttLocation_Add_Click(sender As Object, e As EventArgs) Handles buttLocation_Add.Click
        Dim f = New frm_Location_Selection(Selected_Location_ID_List)
        If f.ShowDialog() = DialogResult.OK Then
            Selected_Location_ID_List.Clear()
            Selected_Location_ID_List.AddRange(f.Selected_Locations.ToArray())

            cmdLocation.Text = " "

            Refresh_Locations()
        End If
        ' The dialog is disposed whether or not the user confirmed.
        f.Dispose()
    End Sub
    Private Sub Refresh_Locations()
        gxLocs.ClearItems()

        ' An empty selection gets one placeholder row with ID 0, which the double-click handler
        ' refuses to remove.
        If Selected_Location_ID_List.Count = 0 Then
            Dim r As Janus.Windows.GridEX.GridEXRow = gxLocs.AddItem
            r.BeginEdit()
            r.Cells("Location").Value = "All Locations"
            r.Cells("Location ID").Value = 0
            r.EndEdit()

            Exit Sub
        End If

        Dim x As Location__Detail
        For Each i In Selected_Location_ID_List
            ' IDs with no matching location get no grid row but stay in Selected_Location_ID_List,
            ' so Search__Start still sends them.
            x = Locations.Get_Location(i)
            If Not IsNothing(x) Then
                Dim r As Janus.Windows.GridEX.GridEXRow = gxLocs.AddItem
                r.BeginEdit()
                r.Cells("Location").Value = x.Loc_Name__Full
                r.Cells("Location ID").Value = x.Loc_ID
                r.EndEdit()
            End If

        Next
    End Sub
    Private Sub gxLocs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocs.FormattingRow

    End Sub

    Private Sub gxLocs_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxLocs.MouseDoubleClick
        If gxLocs.SelectedItems.Count = 0 Then Exit Sub

        Dim iSelected As GridEXRow = gxLocs.SelectedItems(0).GetRow
        Dim X As Long = iSelected.Cells("Location ID").Value

        ' The "All Locations" placeholder cannot be removed.
        If X = 0 Then Exit Sub

        ' List(Of Long).Remove drops only the first matching ID.
        Selected_Location_ID_List.Remove(X)
        iSelected.Delete()

        ' Once the last location is removed, the grid is rebuilt so the "All Locations"
        ' placeholder row shows again.
        If Selected_Location_ID_List.Count = 0 Then Call Refresh_Locations()
    End Sub

    ''' <summary>
    ''' Setting the combo text here does not re-run its selection handler, which only reacts while
    ''' the combo has focus.
    ''' </summary>
    Private Sub buttLocations_Clear_Click(sender As Object, e As EventArgs) Handles buttLocations_Clear.Click
        cmdLocation.Text = "All Locations"
        Selected_Location_ID_List.Clear()
        Refresh_Locations()
    End Sub

    ''' <summary>
    ''' Columns are written in display order: for each position index, the column at that position
    ''' is found and appended as four fields (key, position, visible, width), each followed by the
    ''' delimiter. For example "777oo45Pf" then "Customer Nameoo45Pf0oo45PfTrueoo45Pf140oo45Pf".
    ''' </summary>
    Private Sub Setup_Columns__Save_Filter()
        Dim Code As String = "777oo45Pf"

        For i = 0 To gxData.RootTable.Columns.Count - 1
            For Each c As GridEXColumn In gxData.RootTable.Columns
                If c.Position = i Then
                    Code &= c.Key & "oo45Pf" & c.Position & "oo45Pf" & c.Visible & "oo45Pf" & c.Width & "oo45Pf"
                    Exit For
                End If
            Next
        Next

        ' The layout is stored in My_Settings, and the compiled settings are sent under request
        ' code 3400.
        My_Settings.Search_Columns = Code
        Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, WCF_Engine.Sections.Personnel, 0)
    End Sub

    Private Sub Setup_Columns__Apply_Filter()
        If Not My_Settings.Search_Columns = "" Then
            Dim SS As String = My_Settings.Search_Columns

            ' The first field must be "777"; any other saved string is ignored and the built-in
            ' layout stays.
            If Cut(SS, "oo45Pf") <> "777" Then Exit Sub

            ' Each pass reads four fields per column, and the loop stops when SS is empty, so Cut
            ' has to shorten SS on every call.
            Do While Not SS = ""
                Dim S As String = Cut(SS, "oo45Pf")

                Dim iPosition As Integer = Cut(SS, "oo45Pf")
                Dim ogloVisible As Boolean = Cut(SS, "oo45Pf")
                Dim iWidth As Integer = Cut(SS, "oo45Pf")

                ' Columns are addressed by key, so the saved keys must match those added in
                ' Setup_Columns.
                With gxData.RootTable.Columns(S)
                    .Width = iWidth
                    .Position = iPosition
                    .Visible = ogloVisible
                End With

                ' Syncs the matching checkbox row in the column editor. Columns with no editor
                ' row, such as CallID, match nothing here.
                For Each i As GridEXRow In gxColumns.GetRows()
                    If i.Cells("Column").Text = S Then

                        i.BeginEdit()
                        i.CheckState = IIf(ogloVisible, Janus.Windows.GridEX.RowCheckState.Checked, Janus.Windows.GridEX.RowCheckState.Unchecked)
                        i.EndEdit()

                        Exit For
                    End If
                Next

            Loop
        End If
    End Sub

    ''' <summary>
    ''' Replacing both root tables discards any earlier columns and rows, so the saved layout must
    ''' be applied after this.
    ''' </summary>
    Private Sub Setup_Columns()
        gxData.RootTable = New GridEXTable
        gxColumns.RootTable = New GridEXTable

        ' The Visible checkbox acts as the row selector, so checking a row in gxColumns is what
        ' marks that column as shown.
        Dim NewFilterColumn = New GridEXColumn("Visible", ColumnType.CheckBox)
        NewFilterColumn.Width = 50
        NewFilterColumn.ActAsSelector = True
        gxColumns.RootTable.Columns.Add(NewFilterColumn)

        NewFilterColumn = New GridEXColumn("Column")
        gxColumns.RootTable.Columns.Add(NewFilterColumn)

        Setup_Column__Add_Column("Customer Name", False)
        Setup_Column__Add_Column("Time", False)
        Setup_Column__Add_Column("Length", False)
        Setup_Column__Add_Column("Date Disp", False)
        Setup_Column__Add_Column("Date Closed", False)
        Setup_Column__Add_Column("DT Dispatched", False)
        Setup_Column__Add_Column("DT Accept", False)
        Setup_Column__Add_Column("DT Enroute", False)
        Setup_Column__Add_Column("DT Onsite", False)
        Setup_Column__Add_Column("DT Complete", False)
        Setup_Column__Add_Column("Enroute (mins)", False)
        Setup_Column__Add_Column("Onsite (mins)", False)
        Setup_Column__Add_Column("Invoice", False)
        Setup_Column__Add_Column("Dispatch Closed", False)
        Setup_Column__Add_Column("Address", False)
        Setup_Column__Add_Column("Cancel Reason", False)
        Setup_Column__Add_Column("Notes", False)
        Setup_Column__Add_Column("Cross Street", False)
        Setup_Column__Add_Column("Business", False)
        Setup_Column__Add_Column("Meet At", False)
        Setup_Column__Add_Column("Call Back", False)
        Setup_Column__Add_Column("Caller ID", False)
        Setup_Column__Add_Column("Location", False)
        Setup_Column__Add_Column("Area", False)
        Setup_Column__Add_Column("Dispatch", False)
        Setup_Column__Add_Column("Task", False)
        Setup_Column__Add_Column("Tech ID", False)
        Setup_Column__Add_Column("Car Year", False)
        Setup_Column__Add_Column("Car Make", False)
        Setup_Column__Add_Column("Car Model", False)
        Setup_Column__Add_Column("Status", False)
        Setup_Column__Add_Column("PriceQ", False)
        Setup_Column__Add_Column("Account", False)
        Setup_Column__Add_Column("Account Mem", False)
        Setup_Column__Add_Column("Account PO", False)
        Setup_Column__Add_Column("Referral", False)
        ' CallID stays hidden, but the double-click and right-click handlers read it to identify
        ' the call.
        Setup_Column__Add_Column("CallID", True)
        Setup_Column__Add_Column("Billed", False)
        Setup_Column__Add_Column("Call Open", False)
        Setup_Column__Add_Column("Vin", False)
        Setup_Column__Add_Column("ATA (mins)", False)
        Setup_Column__Add_Column("Dispatch Center", False)
        Setup_Column__Add_Column("Customer ZipCode", False)
        Setup_Column__Add_Column("Quote Breakdown", False)
        Setup_Column__Add_Column("Customer Zone", False)
        Setup_Column__Add_Column("ETA Given", False)
        Setup_Column__Add_Column("Call ID New", False)
        Setup_Column__Add_Column("GPS Lat", False)
        Setup_Column__Add_Column("GPS Lon", False)
        Setup_Column__Add_Column("Call Type", False)
        Setup_Column__Add_Column("Pay Period", False)
        Setup_Column__Add_Column("Cycle Time", False)
        ' AutoID is visible only for users whose JobTitle equals 100.
        Setup_Column__Add_Column("AutoID", IIf(My_Settings.MeMe.JobTitle = 100, False, True))
        Setup_Column__Add_Column("Tech Mileage", False)

        ' The style keys must match the names chosen in gxData_FormattingRow, which looks them up
        ' by key.
        Dim FS = New GridEXFormatStyle
        FS.Key = "complete"
        FS.BackColor = Color.LightGreen
        gxData.FormatStyles.Add(FS)

        FS = New GridEXFormatStyle
        FS.Key = "cancel"
        FS.BackColor = Color.LightSalmon
        gxData.FormatStyles.Add(FS)
        FS = New GridEXFormatStyle
        FS.Key = "goa"
        FS.BackColor = Color.YellowGreen
        gxData.FormatStyles.Add(FS)
        FS = New GridEXFormatStyle
        FS.Key = "quote"
        FS.BackColor = Color.LightGray
        gxData.FormatStyles.Add(FS)
        FS = New GridEXFormatStyle
        FS.Key = "void"
        FS.BackColor = Color.DarkGray
        gxData.FormatStyles.Add(FS)
    End Sub
    Private Sub Setup_Column__Add_Column(ByVal sKey As String, Optional ByVal oHidden As Boolean = False)
        Dim GridEx_Column As GridEXColumn = New GridEXColumn(sKey)
        GridEx_Column.Visible = Not oHidden
        gxData.RootTable.Columns.Add(GridEx_Column)

        ' Hidden columns get no row in the column editor, so the user cannot toggle them.
        If Not oHidden Then

            Dim iNewRow = gxColumns.AddItem
            iNewRow.BeginEdit()
            iNewRow.Cells("Column").Value = sKey
            iNewRow.Cells("Visible").Value = True
            iNewRow.IsChecked = True
            iNewRow.EndEdit()
        End If

    End Sub

    Private Sub buttSearch_Click(sender As Object, e As EventArgs) Handles buttSearch.Click
        Search__Start()
    End Sub
    Friend Sub Search__Lookup()
        ' Skips the lookup while a search is still in progress. Otherwise the date range is reset
        ' to cover all of yesterday and today; run on day D, it covers D-1 00:00:00 through D
        ' 23:59:59.
        If Not buttSearch.Enabled Then Exit Sub

        dtpStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtpEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

        dtpStart.Value = dtpStart.Value.AddDays(-1)

        Search__Start()
    End Sub
    Friend Sub Search__Start()
        If Not buttSearch.Enabled Then Exit Sub

        Search_Terms = txtSearch.Text.Trim

        buttSearch.Enabled = False
        Dim iLocations() As Long

        If Selected_Location_ID_List.Count = 0 Then
            iLocations = Locations.get__Loc_ID_List
        Else
            iLocations = Selected_Location_ID_List.ToArray
        End If

        ' The string payload is start time, end time, trimmed search terms and the dispatched-scan
        ' flag. The location IDs go as a separate array, and the reply comes back through
        ' Connection__Response under header 160.
        Send_Data__Phaseout(160, 0, WCF_Engine.Sections.Active_Jobs, my_page_id, New String() { _
                   get_SDT(dtpStart.Value), get_SDT(dtpEnd.Value), Search_Terms, rbScanDispatched.Checked},
                   iLocations, Nothing)
    End Sub

    Private Sub buttColumns_Click(sender As Object, e As EventArgs) Handles buttColumns.Click
        ' The button text tracks which mode the panel is in. The second click hides the editor and
        ' saves the current gxData layout.
        If buttColumns.Text = "Edit Columns" Then
            gxColumns.Visible = True
            buttColumns.Text = "Apply Changes"
        Else
            buttColumns.Text = "Edit Columns"
            gxColumns.Visible = False

            Setup_Columns__Save_Filter()
        End If
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        ' Pressing Enter runs the same guarded search as the button, so repeated Enter presses
        ' during a search are ignored.
        If e.KeyCode = Keys.Enter Then
            Search__Start()
        End If
    End Sub

    Private Sub gxData_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxData.FormattingRow
        Dim style As String = ""

        ' Rows whose status is none of these five strings keep the default look.
        If e.Row.Cells("Status").Text = "Completed" Then
            style = "complete"
        ElseIf e.Row.Cells("Status").Text = "Canceled" Then
            style = "cancel"
        ElseIf e.Row.Cells("Status").Text = "GOA" Then
            style = "goa"
        ElseIf e.Row.Cells("Status").Text = "Quote" Then
            style = "quote"
        ElseIf e.Row.Cells("Status").Text = "Void" Then
            style = "void"
        End If

        If Not style = "" Then
            For i As Integer = 0 To e.Row.Cells.Count - 1
                e.Row.Cells(i).FormatStyle = gxData.FormatStyles(style)
            Next
        End If
    End Sub

    Private Sub gxData_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxData.MouseDoubleClick
        If gxData.SelectedItems.Count = 0 Then Exit Sub

        Dim CallID As Guid
        ' The hidden CallID cell holds the call's Guid. An empty Guid compares equal to Nothing
        ' and is rejected.
        CallID = gxData.SelectedItems(0).GetRow.Cells("CallID").Value
        If CallID = Nothing Then
            MessageBox.Show("Invalid Call ID")
            Exit Sub
        End If

        Storage.Open_Call(CallID, 1)
    End Sub

    Private Sub cmdLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmdLocation.SelectedIndexChanged
        ' Reacts only to user picks. Programmatic Text changes in Load, Clear and the location
        ' dialog must not reset the selection.
        If Not cmdLocation.Focused Then Exit Sub

        If cmdLocation.Text = "All Locations" Then
            Selected_Location_ID_List.Clear()
            Refresh_Locations()
        Else
            ' If no location has that full name, the current selection is left as it was.
            Dim x As Location__Detail = Locations.Get_Location__By_FullName(cmdLocation.Text)
            If IsNothing(x) Then Exit Sub
            Selected_Location_ID_List.Clear()
            Selected_Location_ID_List.Add(x.Loc_ID)
            Refresh_Locations()
        End If

        txtSearch.Focus()
    End Sub

    Private Sub gxData_MouseUp(sender As Object, e As MouseEventArgs) Handles gxData.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If gxData.SelectedItems.Count = 0 Then Exit Sub

            Dim CallID As Guid
            CallID = gxData.SelectedItems(0).GetRow.Cells("CallID").Value
            If CallID = Nothing Then Exit Sub

            ' Only one context menu is kept alive at a time.
            If Result_Menu IsNot Nothing Then Result_Menu.Dispose()
            Dim cMenu As ContextMenu = New ContextMenu
            Result_Menu = cMenu
            'here add in contextmenuitem with 'Tag' = the callUID.  is used by the sub

            Dim oMenuItem As MenuItem

            oMenuItem = cMenu.MenuItems.Add("Open Digital Invoice", AddressOf menu__Open_Digital_Invoice)
            ' The Tag carries the call's Guid to menu__Open_Digital_Invoice, which reads it back
            ' from the sender.
            oMenuItem.Tag = CallID

            cMenu.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__Open_Digital_Invoice(sender As Object, e As System.EventArgs)
        Dim iUID As Guid = sender.Tag
        ' The call must be in the latest results. If a newer search has replaced them, nothing
        ' happens.
        Dim iCall As Call__Detail = getCall(iUID)

        If IsNothing(iCall) Then Exit Sub

        Dim iMA_ID As Long = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(iCall.Loc_ID)
        ' A location with no master account gives 0, and no invoice request is sent.
        If iMA_ID = 0 Then Exit Sub

        ' The reply returns with header 3002 and is shown by Connection__Response__Action.
        Send_Data__Phaseout(3002, 0, WCF_Engine.Sections.Active_Jobs, my_page_id, Nothing, New Long() {iMA_ID}, New Guid() {iCall.Call_UID})
    End Sub

    ''' <summary>
    ''' Linear search returning the first call with that Guid, or Nothing when none matches.
    ''' </summary>
    Private Function getCall(ByVal Call_UID As Guid) As Call__Detail
        For Each i In Searched_Calls
            If i.Call_UID = Call_UID Then Return i
        Next
        Return Nothing
    End Function

    Private Sub FetchCallByIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallByIDToolStripMenuItem.Click
        Try
            Dim CasID = InputBox("Enter ID").Trim
            ' InputBox returns an empty string on Cancel, which lands here.
            If String.IsNullOrEmpty(CasID) Then Exit Sub

            Dim oGI = sGuid(CasID)
            ' An unparseable ID comes back as Guid.Empty. The Throw goes to the Catch, which logs it
            ' and tells the user.
            If oGI = Nothing Then Throw New Exception("Invalid ID")

            Storage.Open_Call(oGI)
        Catch ex As Exception
            Logger.Record(ex, "Fetch Call", FILE_TAG, False)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        ' Exports the results grid as currently shown.
        Export_PHASEOUT.v2(gxData, "Keyword", "", "", False, False, False, False)
    End Sub
End Class

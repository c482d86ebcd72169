Imports Janus.Windows.GridEX
Imports Newtonsoft.JSON

Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location

Imports System.Math

Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

#Region "Load"
    ''' <summary>
    ''' Replays a saved search from Target_Settings into the filter controls and then starts it. The
    ''' master account is applied first, then the optional location, then the date range and the
    ''' date mode. If the master account ID does not resolve, the method returns before touching any
    ''' control or starting a search.
    ''' </summary>
    Private Sub After_Load_Search()
        With Target_Settings

            Selected_MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(.MA_ID)

            If IsNothing(Selected_MA) Then Exit Sub

            cmbMA.Text = Selected_MA.Title
            ' MA_Selected runs before the location is set. The location text assigned below then
            ' applies on top of whatever the master account selection has already filled in.
            MA_Selected()
            ' DoEvents lets pending UI events raised by the combo text change and MA_Selected
            ' finish before the location is applied.
            DoEvents()

            ' A Loc_ID of zero or less means no specific location was saved, so the location
            ' filter is left as MA_Selected set it.
            If .Loc_ID > 0 Then
                Dim Loc As Location__Detail = Locations.Get_Location(.Loc_ID)

                If Not IsNothing(Loc) Then
                    ' The selection is cleared first so the saved location becomes the only entry
                    ' in Selected_Locations rather than being added to an earlier one.
                    Selected_Locations.Clear()
                    Selected_Locations.Add(Loc.Loc_ID)
                    cmbLocation.Text = Loc.Loc_Name__Full
                    DoEvents()
                End If

            End If

            dtpStart.Value = .DT_Start
            dtpEnd.Value = .DT_End

            ' Any non-empty Date_Use_Billing value switches the date filter to completed time. An
            ' empty or null value keeps the combo's current choice.
            If Not String.IsNullOrEmpty(.Date_Use_Billing) Then
                cmbSearch_Date.Text = "GMT Completed Time"
            End If

        End With

        ' One more DoEvents flushes the control changes above before Search_Start reads them.
        DoEvents()
        Search_Start()
    End Sub
#End Region

#Region "Data Arrived"
    ''' <summary>
    ''' Responses for every page pass through here. Those whose Page_ID is not this form's
    ''' My_Page_ID are dropped. The rest are run through Invoke, so the handler below executes on
    ''' the form's UI thread and can touch controls directly.
    ''' </summary>
    Private Sub WCF_Data_Arrived(r As WCF_Engine.Request_Details)
        If r.Page_ID <> My_Page_ID Then Exit Sub
        Invoke(New WCF_Data_Arrived__Delegate(AddressOf WCF_Data_Arrived__Action), {r})
    End Sub
    ''' <summary>
    ''' Routes each response by its header code. The pull codes 8070/8080, 8090 and 8092 form a
    ''' chain with Search_Pull__Next, while the remaining codes hand the payload to a single handler
    ''' and stop.
    ''' </summary>
    Private Sub WCF_Data_Arrived__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 110
                ' Only responses with l2 equal to 1 carry invoice paths; any other value ends
                ' handling silently.
                If r.l2 <> 1 Then Exit Sub


                Dim invoices As New List(Of String)
                Dim Result As String = r.Results

                Dim Cut As String = ""

                ' Splits the result into invoice paths on the delimiter. The loop ends only
                ' because Cut removes each taken piece from Result, so it stops once nothing is
                ' left. Empty pieces, such as from a trailing delimiter, are skipped.
                Do Until String.IsNullOrEmpty(Result)
                    Cut = mod_General.Cut(Result, "79$yl2")

                    If Not String.IsNullOrEmpty(Cut) Then
                        invoices.Add(Cut)
                    End If

                Loop

                If invoices.Count = 0 Then
                    MessageBox.Show("No invoices found")

                    Exit Sub
                End If

                ' A single path is opened directly without a prompt. Two or more show a count
                ' first and then open every path in turn through Process.Start.
                If invoices.Count = 1 Then
                    Process.Start(invoices(0))
                    Exit Sub
                End If

                MessageBox.Show(invoices.Count & " Invoices found attached to that job.")

                For Each invoice In invoices
                    Process.Start(invoice)
                Next



            ' Codes 111 and 112 are handled exactly like 110: parse the delimited paths and open
            ' them.
            Case 111, 112
                If r.l2 <> 1 Then Exit Sub


                Dim invoices As New List(Of String)
                Dim Result As String = r.Results

                Dim Cut As String = ""

                Do Until String.IsNullOrEmpty(Result)
                    Cut = mod_General.Cut(Result, "79$yl2")

                    If Not String.IsNullOrEmpty(Cut) Then
                        invoices.Add(Cut)
                    End If

                Loop

                If invoices.Count = 0 Then
                    MessageBox.Show("No invoices found")

                    Exit Sub
                End If

                If invoices.Count = 1 Then
                    Process.Start(invoices(0))
                    Exit Sub
                End If

                MessageBox.Show(invoices.Count & " Invoices found attached to that job.")

                For Each invoice In invoices
                    Process.Start(invoice)
                Next

            Case 8030
                Decompile_Call_Search__Report_Mode(r.Results)

            Case 8035
                Decompile_Call_Search__Report_Mode(r.Results)

            ' The Boolean passed along is the only difference between codes 8050 and 8060.
            Case 8050
                Decompile_Call_Search_Cloud(r, False)

            Case 8060
                Decompile_Call_Search_Cloud(r, True)

            ' Codes 8070 and 8080 return the ID lists that start a batched pull; see
            ' AutoNum_Pull_Results.
            Case 8070
                AutoNum_Pull_Results(r.Results)

            Case 8080
                AutoNum_Pull_Results(r.Results)

            Case 8072, 8082
                Decompile_Call_Search_Cloud__Report_Mode(r.Results)

            ' Codes 8090 and 8092 are replies to the batch requests sent by Search_Pull__Next.
            ' 8090 batches are marked as full matches and 8092 batches as partial. Each reply
            ' immediately asks for the next batch, which keeps the pull going until both queues
            ' are empty or the search is cancelled.
            Case 8090
                Search_Pull__Decompile(r.Results, True)
                Search_Pull__Next()

            Case 8092
                Search_Pull__Decompile(r.Results, False)
                Search_Pull__Next()

        End Select

    End Sub
    ''' <summary>
    ''' Parses one reply batch of calls into New_Batch, tags each call as a full or partial match,
    ''' and swaps personnel IDs for display names. It then appends the batch to Pulled_Calls and
    ''' refreshes the grid with only the new rows.
    ''' </summary>
    Private Sub Search_Pull__Decompile(ByVal Data As String, ByVal Full_Match As Boolean)
        ' New_Batch holds just this reply, so Refresh_New_Batch adds only these calls and not ones
        ' already shown.
        New_Batch.Clear()

        Do While Not String.IsNullOrEmpty(Data)
            Dim call_data As New Calls.Call__Detail

            Try
                call_data.DeCompile__Payroll(Data)


                call_data.Match = IIf(Full_Match, "Match", "Partial")

                ' The Dispatched_By and Disp_Closed IDs are replaced with names only when the
                ' person is found; unknown IDs stay as they were.
                Dim Per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(call_data.Dispatched_By)
                If Not IsNothing(Per) Then call_data.Dispatched_By = Per.Display_Name

                Per = Personnel.Mgr.Get_Per(call_data.Disp_Closed)
                If Not IsNothing(Per) Then call_data.Disp_Closed = Per.Display_Name

                ' The technician name goes into Tech_Displayed_ID, so Tech_Direct keeps the raw ID
                ' rather than being overwritten.
                Per = Personnel.Mgr.Get_Per(call_data.Tech_Direct)
                If Not IsNothing(Per) Then call_data.Tech_Displayed_ID = Per.Display_Name

                New_Batch.Add(call_data)

            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Decompile Call Search Cloud", "Call Search C", False)

            End Try


        Loop

        Pulled_Calls.AddRange(New_Batch.ToArray)

        Refresh_New_Batch()

    End Sub
    ''' <summary>
    ''' Splits the ID reply into full-match and partial-match queues, records their starting sizes,
    ''' and either begins the batched pull or reports that nothing was found. Text before the first
    ''' asterisk lists full-match call IDs, and the text after it lists partial-match IDs, both
    ''' comma separated. For example, "5,9*12," queues 5 and 9 as full and 12 as partial.
    ''' </summary>
    Private Sub AutoNum_Pull_Results(ByVal sData As String)

        Dim sCut As String = Cut(sData, "*")

        Dim CFull As Long
        Dim CPartial As Long


        ' IDs that convert to zero, such as the empty piece after a trailing comma, are not
        ' queued.
        Do Until String.IsNullOrEmpty(sCut)
            CFull = sLong(Cut(sCut, ","))

            If CFull <> 0 Then
                Calls_To_Pull.Enqueue(CFull)
            End If
        Loop

        Do Until String.IsNullOrEmpty(sData)
            CPartial = sLong(Cut(sData, ","))
            If CPartial <> 0 Then
                Calls_To_Pull_Partial.Enqueue(CPartial)
            End If
        Loop


        ' The starting counts are kept because the queues are drained batch by batch, and the
        ' final "Found" label in Search_Pull__Next needs the original totals.
        Calls_To_Pull_Count = Calls_To_Pull.Count
        Calls_To_Pull_Partial_Count = Calls_To_Pull_Partial.Count

        If Calls_To_Pull.Count > 0 AndAlso Calls_To_Pull_Partial.Count > 0 Then
            lblSearch.Text = Calls_To_Pull.Count & " Full && " & Calls_To_Pull_Partial.Count & " Partial(s) Found"
            Search_Pull__Next()

        ElseIf Calls_To_Pull.Count > 0 Then
            lblSearch.Text = Calls_To_Pull.Count & " Found"
            Search_Pull__Next()

        ElseIf Calls_To_Pull_Partial.Count > 0 Then
            lblSearch.Text = Calls_To_Pull_Partial.Count & " Partials Found"
            Search_Pull__Next()

        Else
            ' With no IDs the search ends here: the search button comes back, the stop button is
            ' hidden, and a master account search moves on to its next entry when that menu option
            ' is checked.
            lblSearch.Text = "No Calls Found"
            buttSearch.Enabled = True
            Stop_Button_Vis(False)

            If MASearchToolStripMenuItem.Checked Then MASearch__Next()
        End If


    End Sub
    ''' <summary>
    ''' Sends the next batch request, or finishes the search when both queues are empty. Full
    ''' matches are always drained before any partials. For example, 120 full and 30 partial IDs go
    ''' out as full batches of 50, 50 and 20, then one partial batch of 30, each answered through
    ''' code 8090 or 8092.
    ''' </summary>
    Private Sub Search_Pull__Next()
        ' Cancel_Search is checked before each batch. A cancel leaves the remaining IDs in the
        ' queues and keeps the rows already pulled.
        If Cancel_Search Then
            lblSearch.Text = "Search Stopped"
            buttSearch.Enabled = True
            Stop_Button_Vis(False)

            If cbAutoResizeColumns.Checked Then
                gxData.AutoSizeColumns()
            End If

            Exit Sub
        End If

        Dim l As New List(Of Long)

        If Calls_To_Pull.Count > 0 Then
            Dim iCount As Integer = 0

            Do Until Calls_To_Pull.Count = 0

                l.Add(Calls_To_Pull.Dequeue)

                iCount += 1

                ' Stops after 50 IDs so each request carries at most 50 calls; the rest stay
                ' queued for the next round.
                If iCount = 50 Then Exit Do
            Loop

            lblSearch.Text = (Calls_To_Pull.Count + Calls_To_Pull_Partial.Count) & " Left"

            ' The reply to 8090 comes back through the data-arrived handler, which parses the
            ' batch as full matches and calls this method again.
            WCF_Engine.SendData(8090, WCF_Engine.Sections.Reporting, 0, My_Page_ID, {CStr(Calls_To_Pull_MA_ID), CStr(Accounting_Mode)}, l.ToArray, Nothing)

        ElseIf Calls_To_Pull_Partial.Count > 0 Then
            Dim iCount As Integer = 0

            Do Until Calls_To_Pull_Partial.Count = 0

                l.Add(Calls_To_Pull_Partial.Dequeue)

                iCount += 1

                If iCount = 50 Then Exit Do
            Loop

            lblSearch.Text = (Calls_To_Pull.Count + Calls_To_Pull_Partial.Count) & " Left"

            WCF_Engine.SendData(8092, WCF_Engine.Sections.Reporting, 0, My_Page_ID, {CStr(Calls_To_Pull_MA_ID), CStr(Accounting_Mode)}, l.ToArray, Nothing)
        Else
            buttSearch.Enabled = True

            ' The final message uses the starting counts saved in AutoNum_Pull_Results, because
            ' the queues themselves are empty by now. "Partial" gets an "s" only when there is
            ' more than one.
            If Calls_To_Pull_Count > 0 AndAlso Calls_To_Pull_Partial_Count > 0 Then
                lblSearch.Text = Calls_To_Pull_Count & " Match && " & Calls_To_Pull_Partial_Count & " Partial" & IIf(Calls_To_Pull_Partial_Count > 1, "s", "") & " Found"
            ElseIf Calls_To_Pull_Count > 0 Then
                lblSearch.Text = Calls_To_Pull_Count & " Found"
            ElseIf Calls_To_Pull_Partial_Count > 0 Then
                lblSearch.Text = Calls_To_Pull_Partial_Count & " Partial" & IIf(Calls_To_Pull_Partial_Count > 1, "s", "") & " Found"
            End If

            buttSearch.Enabled = True
            Stop_Button_Vis(False)

            If cbAutoResizeColumns.Checked Then
                gxData.AutoSizeColumns()
            End If

            ' When the master account search option is checked, completing this search starts the
            ' next master account search.
            If MASearchToolStripMenuItem.Checked Then MASearch__Next()

            Exit Sub
        End If
    End Sub
#End Region

#Region "Setup"
    Private Sub Setup__cmbBilling(ByVal iType As Integer, ByVal sName As String)
        cmbBilling.Items.Add(New Janus.Windows.EditControls.UIComboBoxItem(sName, iType))
    End Sub
    ''' <summary>
    ''' Builds the two-column report grid, Total and Details, that report-mode replies fill in. It
    ''' then restores the saved column layout, but only when the stored string's first delimited
    ''' piece equals the expected marker. An empty or unmarked setting leaves the default layout
    ''' from Setup_Columns.
    ''' </summary>
    Private Sub Load_Vis_Settings()
        gxReport.RootTable = New GridEXTable
        Dim gxc As GridEXColumn
        gxc = New GridEXColumn("Total")
        gxReport.RootTable.Columns.Add(gxc)
        gxc = New GridEXColumn("Details")
        gxc.Width = 4000
        gxReport.RootTable.Columns.Add(gxc)

        If My_Settings.Search_Columns <> "" Then
            Dim sCut As String = My_Settings.Search_Columns
            Dim iCheck As String = Cut(sCut, "oo45Pf")

            If iCheck = "777" Then
                Columns__Top__Decompile(sCut)
            End If
        End If
    End Sub
#End Region

#Region "Columns"
    Private Function Columns__Compile() As String
        Dim Columns As New List(Of String)

        For Each row As Janus.Windows.GridEX.GridEXRow In gxColumns.GetCheckedRows
            Columns.Add(row.Cells("Column").Text)
        Next

        Return JsonConvert.SerializeObject(Columns)
    End Function
    ''' <summary>
    ''' Checks the chooser rows named in the list and shows exactly those data-grid columns whose
    ''' caption is in the list. Every other column is hidden, including ones that were never offered
    ''' in the chooser.
    ''' </summary>
    Private Sub Columns__Decompile(ByVal Columns As List(Of String))

        ' Clearing every check first makes the list a full replacement rather than an addition to
        ' the current checks.
        gxColumns.UnCheckAllRecords()

        For Each col In Columns


            For Each row As Janus.Windows.GridEX.GridEXRow In gxColumns.GetRows
                If row.Cells("Column").Text = col Then
                    row.BeginEdit()

                    row.CheckState = RowCheckState.Checked

                    row.EndEdit()
                    Exit For
                End If
            Next

        Next

        For Each c As Janus.Windows.GridEX.GridEXColumn In gxData.RootTable.Columns
            If Columns.Contains(c.Caption) Then
                c.Visible = True
            Else
                c.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads the saved layout as repeated groups of four delimited fields: column key, position,
    ''' visibility, width. For example, a group of Time, 2, True, 80 puts the Time column at
    ''' position 2, visible, 80 wide. The string-to-number and string-to-Boolean conversions are
    ''' implicit.
    ''' </summary>
    Private Sub Columns__Top__Decompile(ByVal s As String)
        Dim sCut As String

        Do Until s = ""
            sCut = Cut(s, "oo45Pf")
            Dim Order As Integer = Cut(s, "oo45Pf")
            Dim Visible As Boolean = Cut(s, "oo45Pf")
            Dim Width As Integer = Cut(s, "oo45Pf")

            ' A saved key that no longer matches a column is skipped. Its four fields were already
            ' consumed above, so the next group still lines up.
            Dim c As GridEXColumn = gxData.RootTable.Columns.Item(sCut)
            If IsNothing(c) Then Continue Do

            c.Width = Width
            c.Position = Order
            c.Visible = Visible

            ' Keeps the chooser's check box in step with the restored visibility of the same
            ' column.
            For Each row As GridEXRow In gxColumns.GetRows
                If row.Cells("Column").Text = sCut Then
                    row.BeginEdit()
                    row.CheckState = IIf(Visible, RowCheckState.Checked, RowCheckState.Unchecked)
                    row.EndEdit()
                    Exit For
                End If
            Next
        Loop


    End Sub
    ''' <summary>
    ''' Tells whether a field name is checked in lvFields. The Ignore_This value always counts as
    ''' inactive, even if it is checked.
    ''' </summary>
    Private Function column_Active(ByVal s As String) As Boolean
        If s = Ignore_This Then Return False

        For Each column As ListViewItem In lvFields.CheckedItems
            If column.Text = s Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Rebuilds both grids from scratch: the data grid's columns and the chooser that lists them.
    ''' This has to run before any saved layout is restored, because the layout code looks columns
    ''' up by these keys. The accounting columns exist only when Accounting_Mode is on.
    ''' </summary>
    Private Sub Setup_Columns()
        gxData.RootTable = New GridEXTable
        Dim gxc As GridEXColumn

        gxColumns.RootTable = New GridEXTable

        gxc = New GridEXColumn("Visible", ColumnType.CheckBox)
        gxc.Width = 50
        ' Making the check box column the selector is what lets GetCheckedRows and IsChecked on
        ' chooser rows reflect this Visible box.
        gxc.ActAsSelector = True
        gxColumns.RootTable.Columns.Add(gxc)

        gxc = New GridEXColumn("Column")
        gxColumns.RootTable.Columns.Add(gxc)

        ' Match is added straight to the grid, so it never appears in the chooser or lvFields.
        gxData.RootTable.Columns.Add("Match")

        Setup_Column__Add_Column("Customer Name")
        Setup_Column__Add_Column("Time")
        Setup_Column__Add_Column("Length")
        Setup_Column__Add_Column("Date Disp", , "M/d/yyyy")
        Setup_Column__Add_Column("Date Closed", , "M/d/yyyy")
        Setup_Column__Add_Column("DT Dispatched")
        Setup_Column__Add_Column("DT Accept")
        Setup_Column__Add_Column("DT Enroute")
        Setup_Column__Add_Column("DT Onsite")
        Setup_Column__Add_Column("DT Complete")
        Setup_Column__Add_Column("Enroute (mins)")
        Setup_Column__Add_Column("Onsite (mins)")
        Setup_Column__Add_Column("Invoice")
        Setup_Column__Add_Column("Dispatch Closed")
        Setup_Column__Add_Column("Address")
        Setup_Column__Add_Column("Cancel Reason")
        Setup_Column__Add_Column("Notes")
        Setup_Column__Add_Column("Cross Street")
        Setup_Column__Add_Column("Business")
        Setup_Column__Add_Column("Meet At")
        Setup_Column__Add_Column("Call Back")
        Setup_Column__Add_Column("Caller ID")
        Setup_Column__Add_Column("Location")
        Setup_Column__Add_Column("Area")
        Setup_Column__Add_Column("Dispatch")
        Setup_Column__Add_Column("Task")
        Setup_Column__Add_Column("Tech ID")
        Setup_Column__Add_Column("Car Year")
        Setup_Column__Add_Column("Car Make")
        Setup_Column__Add_Column("Car Model")
        Setup_Column__Add_Column("Status")
        Setup_Column__Add_Column("PriceQ")
        Setup_Column__Add_Column("Account")
        Setup_Column__Add_Column("Account Mem")
        Setup_Column__Add_Column("Account PO")
        Setup_Column__Add_Column("Referral")
        ' CallID is always added hidden, so it is left out of the chooser and lvFields.
        Setup_Column__Add_Column("CallID", True)
        Setup_Column__Add_Column("Billed")
        Setup_Column__Add_Column("Call Open")
        Setup_Column__Add_Column("Vin")
        Setup_Column__Add_Column("ATA (mins)")
        Setup_Column__Add_Column("Dispatch Center")
        Setup_Column__Add_Column("Customer ZipCode")
        Setup_Column__Add_Column("Quote Breakdown")
        Setup_Column__Add_Column("Customer Zone")
        Setup_Column__Add_Column("ETA Given")
        Setup_Column__Add_Column("Call ID New")
        Setup_Column__Add_Column("GPS Lat")
        Setup_Column__Add_Column("GPS Lon")
        Setup_Column__Add_Column("Call Type")
        Setup_Column__Add_Column("Pay Period")
        Setup_Column__Add_Column("Cycle Time")
        ' AutoID is visible and selectable only when the user's JobTitle is 100; for every other
        ' job title it is hidden.
        Setup_Column__Add_Column("AutoID", IIf(My_Settings.MeMe.JobTitle = 100, False, True))
        Setup_Column__Add_Column("Tech Mileage")
        Setup_Column__Add_Column("Call UID")
        Setup_Column__Add_Column("Tax Area")

        If Accounting_Mode Then
            Setup_Column__Add_Column("Collected Cash")
            Setup_Column__Add_Column("Collected Check")
            Setup_Column__Add_Column("Collected CC")
            Setup_Column__Add_Column("Collected Account")
            Setup_Column__Add_Column("Collected Tax")
            Setup_Column__Add_Column("Charged Labor")
            Setup_Column__Add_Column("Charged Parts")
            Setup_Column__Add_Column("Cost of Goods")
            Setup_Column__Add_Column("Collected Holiday Haz")
            Setup_Column__Add_Column("Collected OOA")
            Setup_Column__Add_Column("Payroll Notes")
            Setup_Column__Add_Column("Account Notes")
            Setup_Column__Add_Column("Process Status")
            Setup_Column__Add_Column("Tech Paid Holiday Haz")
            Setup_Column__Add_Column("Tech Paid OOA")
            Setup_Column__Add_Column("Tech Paid Gross")
            Setup_Column__Add_Column("Tech Paid BasePay")
            Setup_Column__Add_Column("Tech Paid Labor")
            Setup_Column__Add_Column("Tech Paid Parts")
            Setup_Column__Add_Column("Charged Surcharge")
            Setup_Column__Add_Column("Charged Parts  Non Tax")
            Setup_Column__Add_Column("Charged Labor  Non Tax")
            Setup_Column__Add_Column("Paid By Account")

        End If

        ' Row styles are registered by key so that rows can later be colored by naming one of
        ' these keys.
        Dim gxfs As GridEXFormatStyle = New GridEXFormatStyle
        gxfs.Key = "complete"
        gxfs.BackColor = Color.LightGreen
        gxData.FormatStyles.Add(gxfs)

        gxfs = New GridEXFormatStyle
        gxfs.Key = "cancel"
        gxfs.BackColor = Color.LightSalmon
        gxData.FormatStyles.Add(gxfs)

        gxfs = New GridEXFormatStyle
        gxfs.Key = "goa"
        gxfs.BackColor = Color.YellowGreen
        gxData.FormatStyles.Add(gxfs)

        gxfs = New GridEXFormatStyle
        gxfs.Key = "quote"
        gxfs.BackColor = Color.LightGray
        gxData.FormatStyles.Add(gxfs)

        gxfs = New GridEXFormatStyle
        gxfs.Key = "void"
        gxfs.BackColor = Color.DarkGray
        gxData.FormatStyles.Add(gxfs)
    End Sub
    ''' <summary>
    ''' Adds one column to the data grid, optionally with a display format string. Only visible
    ''' columns are also listed in the chooser, where they start checked, and in lvFields. A hidden
    ''' column therefore cannot be switched on by the user.
    ''' </summary>
    Private Sub Setup_Column__Add_Column(sKey As String, Optional ByVal oHidden As Boolean = False, Optional ByVal Filter As String = "")
        Dim gxc As GridEXColumn = New GridEXColumn(sKey)
        gxc.Visible = Not oHidden
        gxData.RootTable.Columns.Add(gxc)
        If Not String.IsNullOrEmpty(Filter) Then
            gxc.FormatString = Filter
        End If

        If Not oHidden Then
            Dim gxr As GridEXRow = gxColumns.AddItem
            gxr.BeginEdit()

            gxr.Cells("Column").Value = sKey
            gxr.Cells("Visible").Value = True

            gxr.IsChecked = True
            gxr.EndEdit()

            lvFields.Items.Add(sKey)
        End If
    End Sub
#End Region

#Region "cmbLocation"
    Private Sub cmbLocation_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbLocation.KeyDown
        If e.KeyCode = Keys.Return Then buttSearch.PerformClick()
    End Sub
#End Region

#Region "Refresh"
    ''' <summary>
    ''' Refills the account, national and referral lists for the current location and master account
    ''' filter while keeping the typed account text. With neither filter set, a free-text box with
    ''' autocomplete over all account titles replaces the account combo.
    ''' </summary>
    Private Sub Refresh_Accounts()
        Dim CurrentText As String = IIf(cmbAccounts.Text Is Nothing, "", cmbAccounts.Text)

        cmbAccounts.Enabled = True


        cmbAccounts.Items.Clear()
        cmbNational.Items.Clear()
        cmbReferrals.Items.Clear()
        cmbReferrals.Items.Add("")

        cmbAccounts.Items.Add("*Only Accounts*")
        cmbAccounts.Items.Add("*No Accounts*")
        cmbAccounts.Items.Add("")

        cmbNational.Items.Add("")

        Dim Loc_Bool As Boolean = Selected_Locations.Count > 0
        Dim MA_Bool As Boolean = Not IsNothing(Selected_MA)

        If Not Loc_Bool And Not MA_Bool Then
            cmbNational.Items.AddRange(Accounts.Acc_Titles_Nat)


            txtAccountName.Visible = True
            txtAccountName.AutoCompleteCustomSource = Accounts.Acc_Titles_All__Source

            cmbAccounts.Visible = False
            cmbAccounts.Enabled = False
            cmbAccounts.Text = ""

        Else
            cmbAccounts.Visible = True
            cmbAccounts.Enabled = True

            txtAccountName.Visible = False
            txtAccountName.Text = ""


            ' Accounts with type 1 are never listed. The rest must belong to the selected
            ' locations and to the master account's locations whenever each filter is set.
            For Each Acc As IDSS.Accountsx.Account__Detail In Accounts.Acc_List
                If Acc.Account_Type = 1 Then Continue For

                If Loc_Bool AndAlso Not Acc.is_In_Loc(Selected_Locations) Then Continue For
                If MA_Bool AndAlso Not Acc.is_In_Loc(Selected_MA.Loc_List) Then Continue For

                If Not cmbAccounts.Items.Contains(Acc.Account_Name) Then cmbAccounts.Items.Add(Acc.Account_Name)
                ' Type 4 accounts also go into the national list, and both lists skip names
                ' already present.
                If Acc.Account_Type = 4 AndAlso Not cmbNational.Items.Contains(Acc.Account_Name) Then cmbNational.Items.Add(Acc.Account_Name)
            Next
        End If

        cmbAccounts.Text = CurrentText
    End Sub
    Private Sub Refresh_Accounts__Thread()

    End Sub
    ''' <summary>
    ''' The status label is narrowed from 332 to 256 pixels while the stop button is shown, leaving
    ''' room for the button beside it.
    ''' </summary>
    Private Sub Stop_Button_Vis(ByVal enabled As Boolean)
        buttStop.Visible = enabled

        If enabled Then
            lblSearch.Width = 256
        Else
            lblSearch.Width = 332
        End If
    End Sub
#End Region

#Region "Old"
    ''' <summary>
    ''' Fills tVoid from a "&lt;"-separated reply. The first field is the record count, followed by
    ''' four fields per record: call ID, request text, new status and personnel ID.
    ''' </summary>
    Public Sub Decompile_Void_Request(ByVal Data As String)
        Dim I As Integer
        Dim X As Integer

        ' ReDim to the count makes the array's upper bound equal to that count, and the loop fills
        ' indexes 1 through it. Index 0 stays unused.
        ReDim tVoid(CInt(Val(CutIt(Data, "<"))))
        For I = 1 To UBound(tVoid)
            tVoid(I).Call_ID = sLong(CutIt(Data, "<"))
            tVoid(I).sRequest = CutIt(Data, "<")
            tVoid(I).bNewStatus = CByte(CutIt(Data, "<"))
            tVoid(I).Per_ID = CutIt(Data, "<")
            ' The personnel ID is replaced with the matching name from Personnel_OLD_LIST,
            ' searched from index 1; an unmatched ID stays as it is.
            For X = 1 To UBound(Personnel_OLD_LIST)
                If tVoid(I).Per_ID = Personnel_OLD_LIST(X).ID Then
                    tVoid(I).Per_ID = Personnel_OLD_LIST(X).Per_Name
                    Exit For
                End If
            Next
        Next
    End Sub

#End Region

#Region "Report"
    ''' <summary>
    ''' Adds one row to the report grid: the reply's total in the first cell and a readable summary
    ''' of the search terms in the second. It then re-enables the search controls and moves to the
    ''' next master account search when that option is checked.
    ''' </summary>
    Private Sub Decompile_Call_Search_Cloud__Report_Mode(ByVal Data As String)
        Const SPACER = "     "
        Dim Terms As String = ""

        Terms &= dtpStart.Value & " to " & dtpEnd.Value

        If cmbMA.Text <> "" Then Terms &= SPACER & "MA: " & cmbMA.Text

        ' A location is named only when something other than *ALL* is selected.
        If cmbLocation.Text <> "*ALL*" Then Terms &= SPACER & "Location: " & cmbLocation.Text

        Terms &= SPACER & txtSelected_Terms.Text.Trim

        ' Section headings together with their line breaks are stripped out, so only the chosen
        ' terms remain in the Details text.
        Terms = Terms.Replace("Call Center" & vbNewLine, "").Replace("Service" & vbNewLine, "").Replace("Vehicle" & vbNewLine, "").Replace("Account" & vbNewLine, "").Replace("Customer" & vbNewLine, "").Replace("Time Range" & vbNewLine, "")

        Dim gxr As GridEXRow = gxReport.AddItem
        gxr.BeginEdit()

        gxr.Cells(0).Value = Data
        gxr.Cells(1).Value = Terms

        gxr.EndEdit()

        buttSearch.Enabled = True
        tsPullRequest.Enabled = True

        If MASearchToolStripMenuItem.Checked Then MASearch__Next()
    End Sub


#End Region

End Class

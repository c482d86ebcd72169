' Loads and saves the accounting screen's settings, starts job pulls for one tech or one location,
' and collects the digital invoices that belong to them. Pull_Range picks a location pull or a
' tech pull and sends the first request; digital invoice replies arrive in pages at
' Pull_digital_Invoices__Step, which either asks for the next page or hands the list to a
' frm_Accounting__DI window. In location mode, techs are taken one at a time from
' Techs_DI_To_Pull, and their invoices build up in Digital_Invoice_List until the queue is empty.
' The load handler subscribes to Req.Response, and the closing handler removes that subscription.
Imports WelroTra.Gen.Gen
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_Accounting_v7
    Inherits Form

    Public Sub Load_Values()
        ' Loaded_Already makes this run only once per form, so later calls cannot overwrite menu
        ' or picker changes the user has made since.
        If Loaded_Already = False Then
            Loaded_Already = True

            ListView__Column_Set_Order(lvCalls, My_Settings.Accounting_Columns)
            DoEvents()


            TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked = My_Settings.Treat_Picks_As_LS
            TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked = My_Settings.Treat_Batt_As_LS
            DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked = My_Settings.Accounting_Clear_OOA_For_Accounts
            AutoShiftTaxableToNonTaxableToolStripMenuItem.Checked = Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable

            TreakTrunkJobsAsLocksmithToolStripMenuItem.Checked = My_Settings.Treat_Trunk_As_LS
            PromptToolStripMenuItem.Checked = Settingsx.Accounting.Prompt_To_Change_On_All_LS


            ' Include_Digital_Invoices is three-state: 0 means the user has not been asked yet, 1
            ' means no and 2 means yes. Only 2 ticks the menu item.
            If My_Settings.Include_Digital_Invoices = 0 Or My_Settings.Include_Digital_Invoices = 1 Then
                IncludeDigitalInvoicesToolStripMenuItem.Checked = False
            Else
                IncludeDigitalInvoicesToolStripMenuItem.Checked = True
            End If

            ' A day count of 0 shows "Default" and leaves the picker alone; any other value moves
            ' the picker back that many days, so 3 gives "3 days from today" and a From date three
            ' days ago.
            If My_Settings.Accounting_Startday = 0 Then

                cmbStartTime.Text = "Default"

            ElseIf My_Settings.Accounting_Startday = 1 Then
                cmbStartTime.Text = "1 day from today"

                dtpFrom.Value = Now.AddDays(-My_Settings.Accounting_Startday)

            Else
                cmbStartTime.Text = My_Settings.Accounting_Startday & " days from today"

                dtpFrom.Value = Now.AddDays(-My_Settings.Accounting_Startday)

            End If

            If My_Settings.Accounting_Endday = 0 Then

                cmbEndTime.Text = "Default"


            ElseIf My_Settings.Accounting_Endday = 1 Then
                cmbEndTime.Text = "1 day from today"


                dtpTo.Value = Now.AddDays(-My_Settings.Accounting_Endday)

            Else
                cmbEndTime.Text = My_Settings.Accounting_Endday & " days from today"

                dtpTo.Value = Now.AddDays(-My_Settings.Accounting_Endday)

            End If

            ' Only when neither end has a day offset are both pickers filled from the selected pay
            ' period.
            If My_Settings.Accounting_Startday = 0 And My_Settings.Accounting_Endday = 0 Then
                Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtpTo, dtpFrom)
            End If


            ' Both items are cleared first so that at most one is ticked; a default other than 0
            ' or 1 leaves neither ticked.
            EditCallToolStripMenuItem.Checked = False
            FetchCallToolStripMenuItem.Checked = False

            If Settingsx.Accounting.Double_Click_Default = 0 Then
                EditCallToolStripMenuItem.Checked = True
            ElseIf Settingsx.Accounting.Double_Click_Default = 1 Then
                FetchCallToolStripMenuItem.Checked = True
            End If

            ' Order_Set is raised once the saved column order has been applied.
            Order_Set = True

        End If
    End Sub
    ''' <summary>
    ''' Re-runs the comparison only while the digital invoice window is open; its closing handler
    ''' sets the reference to Nothing.
    ''' </summary>
    Private Sub Refresh_Changes()

        If Not IsNothing(frmDigital_Invoices) Then
            frmDigital_Invoices.Run_Comparison()
        End If
    End Sub
    ''' <summary>
    ''' Turns an accounting call into a new call record plus a close packet and sends both as one
    ''' payload. It stops and logs without sending if the location is unknown or has no master
    ''' account.
    ''' </summary>
    Public Sub Send_NewCall_v3(ByVal aCall As Accounting.ACall__Detail)
        Dim tLoc As Location.Location__Detail = IDSS.Location.Locations.Get_Location(aCall.Loc_ID)
        If IsNothing(tLoc) Then

            Dim ex As New Exception("Invalid Location")

            Logger.Record(ex, "Create New Entry", FILE_TAG, False)

            Exit Sub

        End If


        ' The call gets a fresh GUID, the current user as dispatcher and a new Call_ID, so it is
        ' always stored as a separate call and never matched to an existing one.
        Dim tExit As New Calls.Call__Detail


        tExit.Import_From_A(aCall)

        tExit.Loc_ID = tLoc.Loc_ID

        tExit.Call_UID = Guid.NewGuid()
        tExit.Dispatched_By = My_Settings.MeMe.ID
        tExit.Dispatched_Center = My_Settings.MeMe.Dispatch_Center
        tExit.Call_ID = Misc.Get_Special_ID()


        tExit.Call_Type = "Input"

        Dim C As New Calls.Call_Close__Packet
        C.Auth_Adj = aCall.Auth_Adj
        C.Charged_Labor = aCall.Labor
        C.Charged_Parts = aCall.Parts
        C.Closed_By = My_Settings.MeMe.ID
        C.Close_Notes = aCall.ExtraInfo
        C.Close_Reason = aCall.CancelReason
        C.Close_Status = aCall.Status
        C.Collected_Account = aCall.Payment_Account
        C.Collected_Cash = aCall.Payment_Cash
        C.Collected_CC = aCall.Payment_CC
        C.Collected_Check = aCall.Payment_Check
        C.Collected_Holiday_Haz = aCall.HolHaz
        C.Collected_OOA = aCall.OOA
        C.Collected_Tax = aCall.Tax
        C.Collected_Type = ""
        C.Cost_of_Goods = aCall.Cost_of_Goods
        ' Here customer mileage is fixed at 0 and tech mileage comes from the call;
        ' Send_NewCall_v2 maps these the other way round.
        C.Customer_Mileage = 0
        C.Tech_Mileage = aCall.Tech_Mileage
        C.Invoice_Number = aCall.InvoiceNum
        C.Remote_Handled = False
        C.Work_Time = 0
        C.MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(tLoc.Loc_ID)


        If C.MA_ID = 0 Then
            Dim ex As New Exception("Invalid Master Account")

            Logger.Record(ex, "Create New Entry", FILE_TAG, False)

            Exit Sub
        End If


        ' Compile_5 and the close packet's Compile are joined into one string, so the receiver
        ' gets the call and its closing in a single request.
        Send_Data__Phaseout(8201, tExit.Compile_5 & C.Compile, "", 0, 0, tExit.Loc_ID, 0, Sections.Accounting, My_Page_ID)
        Exit Sub


    End Sub

    ''' <summary>
    ''' Does the same as Send_NewCall_v3 for the older strucCallDetail record: it checks the
    ''' location, builds a new call with a fresh identity and sends it with a close packet.
    ''' </summary>
    Public Sub Send_NewCall_v2(ByVal tcall As strucCallDetail)
        Dim tLoc As Location.Location__Detail = IDSS.Location.Locations.Get_Location(tcall.Location)
        If IsNothing(tLoc) Then

            Dim ex As New Exception("Invalid Location")

            Logger.Record(ex, "Create New Entry", FILE_TAG, False)

            Exit Sub

        End If


        Dim tExit As New Calls.Call__Detail


        tExit.Import_From_Old(tcall)

        tExit.Loc_ID = tLoc.Loc_ID

        tExit.Call_UID = Guid.NewGuid()
        tExit.Dispatched_By = My_Settings.MeMe.ID
        tExit.Dispatched_Center = My_Settings.MeMe.Dispatch_Center
        tExit.Call_ID = Misc.Get_Special_ID()


        tExit.Call_Type = "Input"

        Dim C As New Calls.Call_Close__Packet
        C.Auth_Adj = tcall.Auth_Adj
        C.Charged_Labor = tcall.Labor
        C.Charged_Parts = tcall.Parts
        C.Closed_By = My_Settings.MeMe.ID
        C.Close_Notes = tcall.ExtraInfo
        C.Close_Reason = tcall.CancelReason
        C.Close_Status = tcall.Status
        C.Collected_Account = tcall.Payment_Account
        C.Collected_Cash = tcall.Payment_Cash
        C.Collected_CC = tcall.Payment_CC
        C.Collected_Check = tcall.Payment_Check
        C.Collected_Holiday_Haz = tcall.HolHaz
        C.Collected_OOA = tcall.OOA
        C.Collected_Tax = tcall.Tax
        C.Collected_Type = ""
        C.Cost_of_Goods = tcall.Cost_of_Goods
        C.Customer_Mileage = tcall.Mileage
        C.Invoice_Number = tcall.InvoiceNum
        C.Remote_Handled = False
        C.Tech_Mileage = 0
        C.Work_Time = 0
        C.MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(tLoc.Loc_ID)

        Send_Data__Phaseout(8201, tExit.Compile_5 & C.Compile, "", 0, 0, tExit.Loc_ID, 0, Sections.Accounting, My_Page_ID)
    End Sub
    Private Sub buttPullRange_Click(sender As Object, e As EventArgs) Handles buttPullRange.Click

        ' Tax-area filters from the previous pull are dropped before a new range is fetched.
        Filter__Tax_Areas.Clear()



        ' The digital invoice question is asked only while the setting is still 0. The answer is
        ' stored as 2 or 1 and saved, so later pulls skip the prompt.
        If My_Settings.Include_Digital_Invoices = 0 Then

            Dim tResults As DialogResult = MessageBox.Show("Would you like to include Digital Invoices?  This option can be changed at anytime from the ""Settings"" tab at the very bottom.", "Pull Jobs", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If tResults = DialogResult.Yes Then
                My_Settings.Include_Digital_Invoices = 2
                IncludeDigitalInvoicesToolStripMenuItem.Checked = True
            Else
                My_Settings.Include_Digital_Invoices = 1
                IncludeDigitalInvoicesToolStripMenuItem.Checked = False
            End If

            Save_Settings()

        End If

        Pull_Range()

    End Sub
    ''' <summary>
    ''' Requests one tech's digital invoices for the current pull window. Start, end and tech ID are
    ''' each followed by the same field marker, and the dates are sent in UTC.
    ''' </summary>
    Private Sub Pull_Digital_Invoices()
        Digital_Invoice_List.Clear()

        Dim tSend As String = ""
        tSend &= Date_TS.get_SDT(Pull_Calls__DT_Start.ToUniversalTime) & "A(2k1"
        tSend &= Date_TS.get_SDT(Pull_Calls__DT_End.ToUniversalTime) & "A(2k1"
        tSend &= Target_Tech.ID & "A(2k1"

        ' These flags mark a digital invoice pull as running for this request;
        ' Pull_digital_Invoices__Step clears Pull_DI_Active when paging ends.
        Pull_DI_Active = True
        Pull_DI__Both_Done = False

        Send_Data__Phaseout(101, tSend, "", 0, 0, 0, 0, WCF_Engine.Sections.Accounting, My_Page_ID)

    End Sub
    ''' <summary>
    ''' Sets the progress bar to one step per queued tech, then starts the queue. The invoice list
    ''' is cleared only here, so invoices from every tech in the queue build up in one list.
    ''' </summary>
    Private Sub Pull_Digital_Invoices__By_Loc__Start()
        pbPull.Value = 0
        pbPull.Maximum = Techs_DI_To_Pull.Count
        pbPull.Visible = True
        pbPull.BringToFront()

        Digital_Invoice_List.Clear()

        Pull_Digital_Invoices__By_Loc__Next()

    End Sub


    ''' <summary>
    ''' Called once at the start and again each time a tech's paging finishes. It updates the
    ''' arrival label and progress, then either requests the next tech or, when the queue is empty,
    ''' shows the combined list.
    ''' </summary>
    Private Sub Pull_Digital_Invoices__By_Loc__Next()
        If Digital_Invoice_List.Count = 0 Then
            lblIncoming.Text = Working_Jobs.Count & " calls have arrived"


        Else
            lblIncoming.Text = Working_Jobs.Count & " calls have arrived and " & Digital_Invoice_List.Count & " Digital Receipts"


        End If


        ' The bound check keeps Value from passing Maximum, which the ProgressBar would reject.
        If pbPull.Value + 1 <= pbPull.Maximum Then
            pbPull.Value += 1
        End If

        If Techs_DI_To_Pull.Count = 0 Then
            Pull_DI_Active = False

            ' The window is created lazily and reused across pulls; its FormClosing handler sets
            ' the reference back to Nothing so the next pull opens a new one.
            If IsNothing(frmDigital_Invoices) Then
                frmDigital_Invoices = New frm_Accounting__DI(Me)
                frmDigital_Invoices.Visible = True

                AddHandler frmDigital_Invoices.FormClosing, AddressOf frmDigital_Invoices__Closing
                AddHandler frmDigital_Invoices.Open_Invoice, AddressOf frmDigital_Invoices__Open_Invoice

            End If
            pbPull.Visible = False


            frmDigital_Invoices.Show_Jobs(Digital_Invoice_List)

            ' The comparison against pulled jobs waits until the job pull is no longer active.
            If Pull_Active = False Then frmDigital_Invoices.Run_Comparison()

        Else

            ' Dequeue removes the tech, so each tech is requested once and the queue shrinks to
            ' the finish condition.
            Dim tech_ID As String = Techs_DI_To_Pull.Dequeue


            Dim tSend As String = ""
            tSend &= Date_TS.get_SDT(Pull_Calls__DT_Start.ToUniversalTime) & "A(2k1"
            tSend &= Date_TS.get_SDT(Pull_Calls__DT_End.ToUniversalTime) & "A(2k1"
            tSend &= tech_ID & "A(2k1"

            Pull_DI_Active = True
            Pull_DI__Both_Done = False

            WCF_Engine.SendData(101, WCF_Engine.Sections.Accounting, 0, My_Page_ID, New String() {tSend}, New Long(0) {}, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Parses one page of digital invoice results and decides on the next request. Each record is
    ''' cut from the result string; its first field is the closed invoice, followed in order by the
    ''' auto ID, the tech and location invoice numbers, the call tracker, the UTC creation time and
    ''' the call GUID.
    ''' </summary>
    Private Sub Pull_digital_Invoices__Step(ByVal r As Request_Details, ByVal is_Old_Table As Boolean)
        Dim highest_ID As Long = 0


        Dim String_Results As String = r.Results
        Dim tempString As String
        Dim tempSingle As String

        Dim tracker As Integer = 0
        ' Cut removes each piece from the front of the string, so the loop ends once every record
        ' has been consumed.
        Do Until String.IsNullOrEmpty(String_Results)

            tempString = Cut(String_Results, "L$25u")
            tempSingle = Cut(tempString, "9*22a")
            Dim tDigital_Invoice As New Invoice_Builder


            tDigital_Invoice.Decompile_Closed(tempSingle)

            tDigital_Invoice.Invoice_Auto = sLong(Cut(tempString, "9*22a"))
            tDigital_Invoice.Invoice_Number__Tech = sLong(Cut(tempString, "9*22a"))
            tDigital_Invoice.Invoice_Number__Loc = sLong(Cut(tempString, "9*22a"))

            tDigital_Invoice.call_id_tracker = sLong(Cut(tempString, "9*22a"))


            tDigital_Invoice.GMT_Created = Date_TS.set_SDT(Cut(tempString, "9*22a"))


            tDigital_Invoice.Call_UID = sGuid(Cut(tempString, "9*22a"))

            Digital_Invoice_List.Add(tDigital_Invoice)
            tracker += 1


            ' The largest Invoice_Auto seen is kept as the paging cursor; the next page is
            ' requested starting after it.
            If tDigital_Invoice.Invoice_Auto > highest_ID Then highest_ID = tDigital_Invoice.Invoice_Auto

        Loop


        ' Exactly 100 records is taken to mean more may follow. For example, a page of 100 whose
        ' highest auto ID is 5400 sends the same request again with 5400, using code 101 when
        ' is_Old_Table is set or 110 with the location's MA_ID otherwise.
        If tracker = 100 Then

            If is_Old_Table = True Then
                WCF_Engine.SendData(101, WCF_Engine.Sections.Accounting, 0, My_Page_ID, New String() {r.s1}, New Long() {highest_ID}, Nothing)
            Else
                WCF_Engine.SendData(110, WCF_Engine.Sections.Accounting, 0, My_Page_ID, New String() {r.s1}, New Long() {highest_ID, Selected_Location.MA_ID}, Nothing)

            End If


        Else

            ' A short page from the old table does not finish the pull: code 110 is sent with
            ' cursor 0 so that paging restarts on the other table.
            If is_Old_Table = True Then
                WCF_Engine.SendData(110, WCF_Engine.Sections.Accounting, 0, My_Page_ID, New String() {r.s1}, New Long() {0, Selected_Location.MA_ID}, Nothing)
                Exit Sub
            End If


            ' In location mode, a finished tech moves on to the next queued tech; otherwise the
            ' single-tech list is shown straight away.
            If Location__Mode = True Then
                Pull_Digital_Invoices__By_Loc__Next()

            Else

                Pull_DI_Active = False

                If IsNothing(frmDigital_Invoices) Then
                    frmDigital_Invoices = New frm_Accounting__DI(Me)
                    frmDigital_Invoices.Visible = True

                    AddHandler frmDigital_Invoices.FormClosing, AddressOf frmDigital_Invoices__Closing
                    AddHandler frmDigital_Invoices.Open_Invoice, AddressOf frmDigital_Invoices__Open_Invoice

                End If


                frmDigital_Invoices.Show_Jobs(Digital_Invoice_List)

                If Pull_Active = False Then frmDigital_Invoices.Run_Comparison()

            End If


        End If

    End Sub

    ''' <summary>
    ''' Opens the invoice for a tracking ID using the index and GUID of the matching working job. If
    ''' no job matches, it still fetches the invoice with index 0 and an empty GUID.
    ''' </summary>
    Private Sub frmDigital_Invoices__Open_Invoice(ByVal tracking_id As Long)
        For Each tCall In Working_Jobs
            If tCall.Call_Tracking_ID = tracking_id Then
                Fetch_Invoice(tracking_id, tCall.Index, tCall.Call_UID)
                Exit Sub
            End If

        Next

        Fetch_Invoice(tracking_id, 0, Guid.Empty)


    End Sub
    ''' <summary>
    ''' Dropping the reference lets Refresh_Changes and the pull methods see that the window is gone
    ''' and create a new one.
    ''' </summary>
    Private Sub frmDigital_Invoices__Closing(sender As Object, e As FormClosingEventArgs)
        frmDigital_Invoices = Nothing
    End Sub

    ''' <summary>
    ''' Starts a pull over the picker dates. A target location takes precedence over a target tech
    ''' and clears it; with neither set, nothing is sent.
    ''' </summary>
    Public Sub Pull_Range()


        Pulled_Jobs.Clear()
        Techs_DI_Pulled.Clear()
        Techs_DI_To_Pull.Clear()


        Location__Used = ""
        Location__Mode = False

        buttReCal.Enabled = True
        buttReCalLS.Enabled = True


        If Not IsNothing(Target_Location) Then
            Dim ID As Integer

            Location__Mode = True
            Location__Used = Target_Location.Loc_Name
            Selected_Location = Target_Location
            AA__Load()
            aa_Refresh()
            Target_Tech = Nothing

            buttPullRange.Enabled = False
            lblWho.Text = dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & " - " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & " " & Target_Location.Loc_Name

            tc2.SelectTab(1)

            ' The range covers whole days: midnight on the From date through 23:59:59 on the To
            ' date.
            Pull_Calls__DT_Start = dtpFrom.Value.Date & " 00:00:00"
            Pull_Calls__DT_End = dtpTo.Value.Date & " 23:59:59"

            buttReCal.Enabled = False
            buttReCalLS.Enabled = False


            pbPull.Value = 0
            ' Location pulls step the progress bar by day; DateDiff counts day boundaries, so the
            ' 1st to the 14th gives 13.
            pbPull.Maximum = DateDiff(DateInterval.Day, Pull_Calls__DT_Start, Pull_Calls__DT_End)
            pbPull.Visible = True

            Dim tCalc_DT_Start As Date

            tCalc_DT_Start = Pull_Calls__DT_Start
            Working_Jobs.Clear()

            Dim target_table As Integer = Accounting.Storage.get_Target_Table(tCalc_DT_Start)

            ' The first location request uses tCalc_DT_Start for both date fields, along with the
            ' location ID, the storage table for that date and the master account.
            WCF_Engine.SendData(5024, WCF_Engine.Sections.Accounting, Target_Location.Loc_ID, My_Page_ID, New String() {Date_TS.get_SDT(tCalc_DT_Start), Date_TS.get_SDT(tCalc_DT_Start), CStr(Selected_Location.Loc_ID), target_table.ToString}, New Long() {Selected_Location.MA_ID}, Nothing)

        ElseIf Not IsNothing(Target_Tech) Then


            ' The label is set before the location checks, so an early exit below leaves it
            ' showing this text.
            lblIncoming.Text = "Pulling, Please Wait..."

            Selected_Location = IDSS.Location.Locations.Get_Location(Target_Tech.Master_Location_New)

            ' Without a resolvable home location that has a master account, the tech pull stops
            ' here before any request or state change.
            If IsNothing(Selected_Location) Then Exit Sub
            If Selected_Location.MA_ID = 0 Then Exit Sub

            AA__Load()
            aa_Refresh()

            lvDeposits.Items.Clear()

            ' Deposits for the tech and range are requested separately from the jobs; the deposit
            ' list is cleared first so old rows do not mix with the new reply.
            WCF_Engine.SendData(7000, WCF_Engine.Sections.Accounting, 0, My_Page_ID, New String() {Target_Tech.ID, Date_TS.get_SDT(dtpFrom.Value), Date_TS.get_SDT(dtpTo.Value)}, Nothing, Nothing)

            ' Pull_Active stays set while jobs arrive, which holds back the digital invoice
            ' comparison until the jobs are in.
            Pull_Active = True
            buttPullRange.Enabled = False

            lblWho.Text = dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & " - " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & " " & Target_Tech.Display_Name & " [" & Target_Tech.Displayed_ID & "]"

            tc2.SelectTab(1)

            Pull_Calls__DT_Start = dtpFrom.Value.Date & " 00:00:00"
            Pull_Calls__DT_End = dtpTo.Value.Date & " 23:59:59"


            pbPull.Value = 0
            ' Tech pulls are fetched in weekly chunks, so the bar counts weeks: 13 days divided by
            ' 7 is 1.86, which becomes 2 when stored in the Integer Maximum.
            pbPull.Maximum = DateDiff(DateInterval.Day, Pull_Calls__DT_Start, Pull_Calls__DT_End) / 7
            pbPull.Visible = True

            ' Digital invoices are requested alongside the jobs only when the user chose yes (2).
            If My_Settings.Include_Digital_Invoices = 2 Then
                Pull_Digital_Invoices()
            End If

            Dim tCalc_DT_Start As Date
            Dim tCalc_DT_End As Date

            tCalc_DT_Start = Pull_Calls__DT_Start
            ' The first chunk runs seven days, from the start date through day six at 23:59:59,
            ' and is cut back to the range end. A pull from the 1st to the 4th asks only for the
            ' 1st to the 4th.
            tCalc_DT_End = Pull_Calls__DT_Start.AddDays(6).Date & " 23:59:59"

            If tCalc_DT_End > Pull_Calls__DT_End Then tCalc_DT_End = Pull_Calls__DT_End

            Working_Jobs.Clear()

            ' The storage table is chosen from the chunk's start date.
            Dim target_table As Integer = Accounting.Storage.get_Target_Table(tCalc_DT_Start)


            WCF_Engine.SendData(5021, WCF_Engine.Sections.Accounting, Selected_Location.Loc_ID, My_Page_ID, New String() {Date_TS.get_SDT(tCalc_DT_Start), Date_TS.get_SDT(tCalc_DT_End), Target_Tech.ID, CStr(target_table)}, New Long() {Selected_Location.MA_ID}, Nothing)


        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the authorised adjustment list from the selected location first, then adds saved
    ''' adjustments from user settings. Matching is by title, ignoring case, so a location
    ''' adjustment wins over a saved one with the same title.
    ''' </summary>
    Private Sub AA__Load()

        Auth_Adjustments.Clear()
        Dim tAdj As Accounting.Auth_Adjustment__Detail


        Dim tResults As String

        If Not IsNothing(Selected_Location) Then
            tResults = Selected_Location.Auth_Adj
            Do Until tResults = ""

                tAdj = New Accounting.Auth_Adjustment__Detail
                tAdj.Decompile_Call(tResults)
                Auth_Adjustments.Add(tAdj)


            Loop
        End If


        If Not My.Settings.Auth_Adjustments = "" Then
            tResults = My.Settings.Auth_Adjustments
            Do Until tResults = ""


                tAdj = New Accounting.Auth_Adjustment__Detail
                tAdj.Decompile_Call(tResults)

                For Each chk In Auth_Adjustments
                    ' GoTo Skip goes to the end of the loop body, so a duplicate title is dropped
                    ' and the next entry is read.
                    If chk.Title.ToLower = tAdj.Title.ToLower Then GoTo Skip

                Next


                Auth_Adjustments.Add(tAdj)
Skip:

            Loop
        End If
    End Sub

    Private Sub Deposits__Decompile(ByVal results As String)
        Do Until String.IsNullOrEmpty(results)
            Dim tDeposit As New Accounting.Deposit__Detail
            tDeposit.DeCompile(results)

            Deposit_Expense__Insert(tDeposit)

        Loop


    End Sub

    Private Sub frm_Accounting_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
    End Sub

    Private Sub frm_Accounting_v7_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Screen_Closing is set before the to-do window closes, so that window's own close logic
        ' can tell the parent is going away.
        If frm_ToDo IsNot Nothing Then
            Screen_Closing = True
            frm_ToDo.Close()
            frm_ToDo = Nothing
        End If


        If Not IsNothing(frmDigital_Invoices) Then

            ' Closing the digital invoice window runs its FormClosing handler, which clears
            ' frmDigital_Invoices.
            frmDigital_Invoices.Close()

        End If

        ' Unsubscribes the handler added in the Load event so that server responses stop reaching
        ' this form after it closes.
        RemoveHandler Req.Response, AddressOf Connection__Response

    End Sub

    Private Sub frm_Accounting_v7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Server responses are routed to this form from load onward; the matching RemoveHandler is
        ' in FormClosing.
        AddHandler Req.Response, AddressOf Connection__Response


        Me.Icon = My.Resources.icon_report

        setDefault_Font(Me)

        ' Without screen scaling support, the main buttons and the pull tab use a fixed 8.25 pt
        ' font; larger screen font sizes also change the totals height and raise four buttons to
        ' 10 pt.
        If Settingsx.Core_Settings.ScreenScalingSupport = False Then
            buttReports.Font = New Font(buttReports.Font.FontFamily, 8.25)
            buttPersonnel.Font = New Font(buttReports.Font.FontFamily, 8.25)
            buttTaxAreas.Font = New Font(buttReports.Font.FontFamily, 8.25)

            GroupBox1.Font = New Font(tpPullRange.Font.FontFamily, 8.25)

            tpPullRange.Font = New Font(tpPullRange.Font.FontFamily, 8.25)


            If Settingsx.Core_Settings.Screen_Font_Size = Settingsx.Core_Settings.Screen_Font_Sizes.Large Then
                lvTotals.Height = 89

                buttMissingInvoices.Font = New Font(tpPullRange.Font.FontFamily, 10)
                buttReconcilePending.Font = New Font(tpPullRange.Font.FontFamily, 10)
                buttConfirmAllPending.Font = New Font(tpPullRange.Font.FontFamily, 10)
                buttToDo.Font = New Font(tpPullRange.Font.FontFamily, 10)

            ElseIf Settingsx.Core_Settings.Screen_Font_Size = Settingsx.Core_Settings.Screen_Font_Sizes.XLarge Then
                lvTotals.Height = 74

            End If

        End If


        Setup_Screen()


        ' With any saved day offset the pay period box shows the generic title. Otherwise it
        ' defaults to the last finished half-month: on the 10th of March it picks "February - 2nd
        ' Half", and after the 15th it picks "March - 1st Half".
        If My_Settings.Accounting_Startday > 0 Or My_Settings.Accounting_Endday <> 0 Then
            cmbPP.Text = "Pay Periods"
        Else

            If Now.Day > 15 Then
                cmbPP.Text = MonthName(Now.Month, False) & " - 1st Half"

            Else

                cmbPP.Text = MonthName(Now.AddMonths(-1).Month, False) & " - 2nd Half"
            End If

        End If

        ' The parts/labor/tax option is hidden and forced off, and the change is saved whenever it
        ' had been turned on.
        UsePartsLaborTaxOnAllCallsToolStripMenuItem.Visible = False
        If My.Settings.Acc__Parts_Labor_Tax = True Then
            My.Settings.Acc__Parts_Labor_Tax = False
            UsePartsLaborTaxOnAllCallsToolStripMenuItem.Checked = False
            My.Settings.Save()
        End If


        ' Load_Values runs after Setup_Screen and the pay period default, so its saved day offsets
        ' and pay period run use the controls as prepared above.
        Load_Values()

        AutoReCalOnPendingToolStripMenuItem.Checked = Settingsx.Accounting.ReCal_On_Pending


        ' An empty payroll step mode is given "3" and saved before setup__Steps reads it.
        If String.IsNullOrEmpty(My.Settings.Acc_Payroll__Step_Mode) Then
            My.Settings.Acc_Payroll__Step_Mode = "3"
            My.Settings.Save()

        End If

        setup__Steps()


    End Sub


End Class

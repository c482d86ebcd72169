' Holds the accounting manager form's handlers for exporting totals, running a Sybevia sync,
' capturing Spark data from the clipboard, and choosing locations and master accounts. A Sybevia
' run starts in sybevia_Menu_Sync_Start, which clears every call's Sync_Status and wires the
' shared sybevia_Sync object's events. After that, each Ready_For_Job, Status_Update or
' Failed_To_Locate event leads back into sybevia_Sync__Ready_For_Job, which sends one check at a
' time until nothing is left and then calls sybevia_Sync__Finished. A Spark session is toggled by
' the menu item's text: a one-second timer decodes each new clipboard text into Spark_Data, and
' Spark_Finish passes the result to a new importer form. Several handlers build the same location
' ID list and comma-joined name string from lvLocations, treating row 0 as the all-locations row.
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Acc_Rec
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Settingsx
Imports WelroTra.Per

Partial Public Class frm_Accounting_Manager
    Inherits Form

    ''' <summary>
    ''' Builds a throwaway ListView for the exporter: one row of totals taken from the text boxes,
    ''' then single-column rows holding blank spacers, the notes, the account, the date range, an
    ''' export timestamp and the checked location names.
    ''' </summary>
    Private Sub Export__Bottom_Totals()
        Dim big_lvlist As New ListView
        big_lvlist.Columns.Add("Total Invoices")
        big_lvlist.Columns.Add("Total Invoiced")
        big_lvlist.Columns.Add("Total Collected")
        big_lvlist.Columns.Add("Total Outstanding")
        big_lvlist.Columns.Add("Overpayments Included")
        big_lvlist.Columns.Add("Labor")
        big_lvlist.Columns.Add("Parts")
        big_lvlist.View = View.Details
        ' The item's Text fills the "Total Invoices" column, and each SubItems.Add fills the next
        ' column in the order the columns were added, so the two sequences must stay aligned.
        Dim x As New ListViewItem(txtTotalInvoices.Text)
        x.SubItems.Add(txtTotalDue.Text)
        x.SubItems.Add(txtTotalPaid.Text)
        x.SubItems.Add(txtTotalOut.Text)
        x.SubItems.Add(txtTotalOut_wo_Overpayments.Text)
        x.SubItems.Add(txtTotalLabor.Text)
        x.SubItems.Add(txtTotalParts.Text)
        big_lvlist.Items.Add(x)
        ' These rows set only Text, so they show in the first column alone, and the empty strings
        ' act as spacer rows.
        big_lvlist.Items.Add("")
        big_lvlist.Items.Add("")
        big_lvlist.Items.Add("Notes")
        big_lvlist.Items.Add(txtNotes.Text)
        big_lvlist.Items.Add("")
        big_lvlist.Items.Add("")
        big_lvlist.Items.Add("For")
        big_lvlist.Items.Add(cmbAccounts.Text)
        big_lvlist.Items.Add(dtpFrom.Value.ToShortDateString & " - " & dtpTo.Value.ToShortDateString)
        big_lvlist.Items.Add("Expoted on: " & Now)
        ' Every checked row is listed by its text, including the "*ALL*" row when it is checked.
        For Each YY As ListViewItem In lvLocations.CheckedItems
            big_lvlist.Items.Add(YY.Text)
        Next

        Call IDSS.Export_PHASEOUT.v2(big_lvlist, "AM", "", "")
    End Sub
    Private Sub SybeviaSwoopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SybeviaSwoopToolStripMenuItem.Click
        ' Trim runs on the InputBox result, and an empty or cancelled entry (which yields an empty
        ' string) ends the handler before anything else happens.
        Dim CheckNum As String = InputBox("Enter Check # asscoiated with this list.").Trim
        If String.IsNullOrEmpty(CheckNum) Then Exit Sub

        Dim loc_ids As New List(Of Int64)
        Dim loc_string As String = ""
        ' Row 0 acts as the all-locations row. When it is unchecked, only the checked rows are
        ' resolved by full name, and names that don't resolve are skipped silently. When it is
        ' checked, every Locs.Location entry from index 1 up is used, so index 0 of that array is
        ' never included. Example: rows A and B checked gives loc_ids of A's and B's IDs and
        ' loc_string "A,B".
        If lvLocations.Items(0).Checked = False Then
            For X = 0 To lvLocations.CheckedItems.Count - 1
                Dim YL As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(lvLocations.CheckedItems(X).Text)
                If IsNothing(YL) = False Then
                    loc_ids.Add(YL.Loc_ID)
                    loc_string &= YL.Loc_Name__Full & ","
                End If
            Next
        Else
            For X = 1 To Locs.Location.GetUpperBound(0)
                loc_string &= Locs.Location(X).Loc_Name__Full & ","
                loc_ids.Add(Locs.Location(X).Loc_ID)
            Next
        End If
        ' Removes the trailing comma. loc_string stays empty when no location resolved, and the
        ' check below turns that into the warning.
        If loc_string.Length > 0 Then loc_string = loc_string.Substring(0, loc_string.Length - 1).Trim

        If String.IsNullOrEmpty(cmbAccounts.Text) Or String.IsNullOrEmpty(loc_string) Then
            MessageBox.Show("Please select locations and an account")
            Exit Sub
        End If

        ' Receives the check number in addition to the location list, account text and
        ' Selected_MA.
        Call AR_Importer.Sybevia_Swoop_type1(loc_ids, cmbAccounts.Text, loc_string, Selected_MA, CheckNum)
    End Sub
    Private Sub TorsarixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TorsarixToolStripMenuItem.Click
        Dim loc_ids As New List(Of Int64)
        Dim loc_string As String = ""
        ' Gathers locations the same way as the Sybevia swoop handler, but asks for no check
        ' number.
        If lvLocations.Items(0).Checked = False Then
            For X = 0 To lvLocations.CheckedItems.Count - 1
                Dim YL As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(lvLocations.CheckedItems(X).Text)
                If IsNothing(YL) = False Then
                    loc_ids.Add(YL.Loc_ID)
                    loc_string &= YL.Loc_Name__Full & ","
                End If
            Next
        Else
            For X = 1 To Locs.Location.GetUpperBound(0)
                loc_string &= Locs.Location(X).Loc_Name__Full & ","
                loc_ids.Add(Locs.Location(X).Loc_ID)
            Next
        End If
        If loc_string.Length > 0 Then loc_string = loc_string.Substring(0, loc_string.Length - 1).Trim

        If String.IsNullOrEmpty(cmbAccounts.Text) Or String.IsNullOrEmpty(loc_string) Then
            MessageBox.Show("Please select locations and an account")
            Exit Sub
        End If

        Call AR_Importer.Torsarix_type1(loc_ids, cmbAccounts.Text, loc_string, Selected_MA)
    End Sub
    Private Sub pbNotes_Lock_Click(sender As Object, e As EventArgs) Handles pbNotes_Lock.Click
        If pbNotes_Lock.Tag = 0 Then
            Call Notes__Reset(True)
        ElseIf pbNotes_Lock.Tag = 1 Then
            Dim M_Detail As New IDSS.Acc_Rec.Pull_Detail
            M_Detail.DeCompile(Selected_Entry.Compile)
            M_Detail.Account_Notes = txtNotes.Text.Trim
            Call Apply_Change(Selected_Entry, M_Detail)
        End If
    End Sub

    ''' <summary>
    ''' True sets the save icon, Tag 1 and white backgrounds; False sets the edit icon, Tag 0 and
    ''' Gainsboro. These Tag values must match the tests in pbNotes_Lock_Click.
    ''' </summary>
    Private Sub Notes__Reset(active As Boolean)
        If active = True Then
            pbNotes_Lock.Image = My.Resources.pSave
            pbNotes_Lock.Tag = 1
            pbNotes_Lock.BackColor = Color.White
            txtNotes.BackColor = Color.White
            lblNotes.BackColor = Color.White
        Else
            pbNotes_Lock.Image = My.Resources.pEdit
            pbNotes_Lock.Tag = 0
            pbNotes_Lock.BackColor = Color.Gainsboro
            txtNotes.BackColor = Color.Gainsboro
            lblNotes.BackColor = Color.Gainsboro
        End If
    End Sub

    Private Sub lvAccounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvAccounts.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A double-click jumps to the account's invoices. It is ignored when nothing is selected or
    ''' buttPullRange is disabled, and it acts only when the row's text is one of cmbAccounts'
    ''' items. The date pickers are set from the Accounts_By_Date range before Pull_Calls runs, and
    ''' the tab switches afterwards.
    ''' </summary>
    Private Sub lvAccounts_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvAccounts.MouseDoubleClick
        If lvAccounts.SelectedItems.Count = 0 Then Exit Sub
        If buttPullRange.Enabled = False Then Exit Sub
        Dim tempacc As String = lvAccounts.SelectedItems(0).Text
        If cmbAccounts.Items.Contains(tempacc) Then
            cmbAccounts.Text = tempacc
            dtpFrom.Value = Accounts_By_Date__Start
            dtpTo.Value = Accounts_By_Date__End
            Call Pull_Calls()
            TabControl2.SelectTab(Me.tpInvoices)
        End If
    End Sub

    Private Sub cmbAccounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccounts.SelectedIndexChanged
        ' Only the exact text "Sybevia" shows the sync controls. Any other account hides them.
        If cmbAccounts.Text = "Sybevia" Then
            ' This branch does not set the visibility of the four controls that the else branch
            ' hides.
            Call BG_Shifter.Shift_To_Target()
        Else
            Call BG_Shifter.Shift_To_Default()
            pbAccount_Logo.Visible = False
            buttSync_Sybevia.Visible = False
            llSybevia.Visible = False
            buttSync_Settings.Visible = False
        End If
    End Sub

    Private Sub lvList_ClientSizeChanged(sender As Object, e As EventArgs) Handles lvList.ClientSizeChanged

    End Sub

    ''' <summary>
    ''' Handles Failed_To_Locate. An unknown uid is ignored. Otherwise the status is stored, then
    ''' copied into Account_Mem and into the first Working_AccountDetail row with the same Call_UID.
    ''' The non-empty status keeps the dispatcher from picking this call again.
    ''' </summary>
    Private Sub sybevia_Sync__Failed_To_Locate(uid As Guid)
        Dim temp_detail As IDSS.Acc_Rec.Pull_Detail = get_Working(uid)
        If IsNothing(temp_detail) Then Exit Sub
        temp_detail.Sync_Status = "Failed to Locate"
        temp_detail.Account_Mem = temp_detail.Sync_Status
        For X = 0 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(X).Call_UID = uid Then
                Working_AccountDetail(X).Acc_Mem = temp_detail.Account_Mem
                Exit For
            End If
        Next
        Call sybevia_Sync__Ready_For_Job()
        Call Refresh_DetailList()
    End Sub
    ''' <summary>
    ''' Sends at most one check per call and relies on the sync object's events to call it again. In
    ''' mass-scan mode it pops the first queued job into Mass_Scan_Target and checks it at that
    ''' job's Loc_ID, finishing when the queue is empty. Otherwise it walks Working_List for the
    ''' next call that has a PO, has no status yet and is not filtered out.
    ''' </summary>
    Private Sub sybevia_Sync__Ready_For_Job()
        If sybevia_Sync.Running_Mass_Scan = True Then
            If sybevia_Sync.Mass_Scan_Jobs.Count = 0 Then
                Call sybevia_Sync__Finished()
            Else
                sybevia_Sync.Mass_Scan_Target = sybevia_Sync.Mass_Scan_Jobs(0)
                sybevia_Sync.Mass_Scan_Jobs.RemoveAt(0)
                sybevia_Sync.Check(sybevia_Sync.Mass_Scan_Target.Account_PO, sybevia_Sync.Mass_Scan_Target.Call_UID, sybevia_Sync.Mass_Scan_Target.Loc_ID)
            End If
        Else
            For Each Nitem As IDSS.Acc_Rec.Pull_Detail In Working_List
                If String.IsNullOrEmpty(Nitem.Account_PO) = False Then
                    ' An empty Sync_Status marks a call not yet checked this run.
                    ' sybevia_Menu_Sync_Start clears every status, and every handler sets one, so no
                    ' call is picked twice.
                    If String.IsNullOrEmpty(Nitem.Sync_Status) = True Then
                        ' Gas and cancelled calls hidden by the checkboxes keep an empty status,
                        ' so every later dispatch walks past them again.
                        If cbHide_Gas.Checked = True AndAlso Nitem.Task.Contains("Gas") Then
                        ElseIf cbHideCancelled.Checked = True AndAlso Nitem.Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                        Else
                            Dim skip As Boolean = False
                            ' With Disable_Filter_Change on, any call with Total_Collected above
                            ' zero is skipped; the same setting makes the start routine force the
                            ' "No Payments" view.
                            If sybevia_Sync.Settings.Disable_Filter_Change = True Then
                                If Nitem.Total_Collected > 0 Then skip = True
                            End If
                            If skip = False Then
                                sybevia_Sync.Check(Nitem.Account_PO, Nitem.Call_UID, Nitem.Loc_ID)
                                Exit Sub
                            End If


                        End If
                    End If
                End If
            Next
            ' Once no call is left to send, an optional second pass runs: each call whose status
            ' is exactly "No records found" is cloned once for every Multi_Loc_List entry at a
            ' different Loc_ID. Example: a call at location 5 with list entries 3, 5 and 7 queues
            ' two jobs, one at 3 and one at 7.
            If sybevia_Sync.Settings.Full_Scan_On_Fails Then
                ' nlist is the same List object as Working_List. The clones are new objects, so
                ' the originals keep their Loc_ID, while each clone keeps the original's Call_UID
                ' and its results update the original entry through get_Working.
                Dim nlist As List(Of Pull_Detail) = Working_List
                Dim nE As IDSS.Acc_Rec.Pull_Detail = Nothing
                Dim MyDetail As IDSS.Acc_Rec.Pull_Detail

                For Each Nitem In nlist
                    MyDetail = Nitem
                    If MyDetail.Sync_Status = "No records found" Then
                        For Each nUser In sybevia_Sync.Multi_Loc_List
                            If nUser.Loc_ID = MyDetail.Loc_ID Then Continue For
                            nE = New Pull_Detail
                            nE.DeCompile(MyDetail.Compile)
                            nE.Loc_ID = nUser.Loc_ID
                            sybevia_Sync.Mass_Scan_Jobs.Add(nE)
                        Next
                    End If

                Next
                If sybevia_Sync.Mass_Scan_Jobs.Count > 0 Then
                    ' Sorting by Loc_ID groups the jobs by location, so all queued jobs for
                    ' location 3, from any call, run before those for 7.
                    sybevia_Sync.Mass_Scan_Jobs.Sort(Function(x1, y2) x1.Loc_ID.CompareTo(y2.Loc_ID))
                    ' Setting the flag and then recursing switches to the mass-scan branch, which
                    ' pops the first job.
                    sybevia_Sync.Running_Mass_Scan = True
                    Call sybevia_Sync__Ready_For_Job()
                    Exit Sub
                End If
            End If

            ' Reached only when no call was sent and no mass-scan job was queued.
            Call sybevia_Sync__Finished()

        End If
    End Sub
    Private Sub sybevia_Sync__Failed()
        Call sybevia_Sync__Finished()
    End Sub
    ''' <summary>
    ''' Resets the run's UI. The button text goes back so that MouseDown starts a run instead of
    ''' stopping one, and cmbPView, which the start routine locked, is enabled again.
    ''' </summary>
    Private Sub sybevia_Sync__Finished()
        lblIncoming.Text = "Finished"
        buttSync_Sybevia.Text = "Sync with Sybevia"
        buttSync_Sybevia.Enabled = True
        cmbPView.Enabled = True
        Call Refresh_DetailList()
    End Sub
    ''' <summary>
    ''' Stores r.Status the same way Failed_To_Locate does, then picks the next step. The
    ''' payment-related steps run only when Collected_Account is above zero; otherwise the next job
    ''' is sent straight away.
    ''' </summary>
    Private Sub sybevia_Sync__Status_Update(r As IDSS.Acc_Rec.Sybevia_Sync.Sybevia_AR__Detail)
        Dim temp_detail As IDSS.Acc_Rec.Pull_Detail = get_Working(r.Call_UID)
        If IsNothing(temp_detail) Then
            Exit Sub
        End If
        temp_detail.Sync_Status = r.Status
        temp_detail.Account_Mem = temp_detail.Sync_Status
        For X = 0 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(X).Call_UID = r.Call_UID Then
                Working_AccountDetail(X).Acc_Mem = temp_detail.Account_Mem
                Exit For
            End If
        Next

        ' "No records found" leaves the mass-scan target alone and makes the call eligible for the
        ' dispatcher's cross-location pass. Any other status during a mass scan runs
        ' Mass_Scan__Cleanup_Target.
        If temp_detail.Sync_Status = "No records found" Then

        Else
            If sybevia_Sync.Running_Mass_Scan = True Then
                sybevia_Sync.Mass_Scan__Cleanup_Target()
            End If
        End If

        If temp_detail.Collected_Account > 0 Then

            ' The "UNSUBMITTED" match is case-sensitive, while "PAID" is compared upper-cased.
            ' This branch does not call the dispatcher, so the run continues only when the sync
            ' object raises another event.
            If temp_detail.Sync_Status = "UNSUBMITTED" Then
                Call sybevia_Sync.Submit_This(temp_detail)
            ElseIf temp_detail.Sync_Status.ToUpper = "PAID" Then
                Dim NEW_TEMP As New Pull_Detail
                NEW_TEMP.DeCompile(temp_detail.Compile)
                ' A payment record is appended only when the copy has no payments yet, in the form
                ' sMoney(Amount) & "<" & Check_Num & "<" & Check_Date & "<", and then
                ' Update_Total_Collected recalculates. If payments already exist, Apply_Change
                ' still runs with an unchanged copy.
                If String.IsNullOrEmpty(NEW_TEMP.Account_Payments) = True Then
                    NEW_TEMP.Account_Payments &= mod_General.sMoney(r.Amount) & "<" & r.Check_Num & "<" & r.Check_Date & "<"
                    NEW_TEMP.Update_Total_Collected()
                End If
                Call Apply_Change(temp_detail, NEW_TEMP)

                Call sybevia_Sync__Ready_For_Job()
            Else
                ' Any other status with a collected amount is passed to Note_This before the next
                ' job is sent.
                Call sybevia_Sync.Note_This(temp_detail)
                Call sybevia_Sync__Ready_For_Job()
            End If
        Else
            Call sybevia_Sync__Ready_For_Job()
        End If

        ' Refreshes after every update so the list shows the new Account_Mem.
        Call Refresh_DetailList()
    End Sub

    Private Sub buttSync_Sybevia_Click(sender As Object, e As EventArgs) Handles buttSync_Sybevia.Click

    End Sub

    ''' <summary>
    ''' The button text holds the state. "Stop Sync" is set when a run starts and reset in
    ''' sybevia_Sync__Finished.
    ''' </summary>
    Private Sub buttSync_Sybevia_MouseDown(sender As Object, e As MouseEventArgs) Handles buttSync_Sybevia.MouseDown
        ' Hault stops the sync object, and the Failed path goes straight to
        ' sybevia_Sync__Finished, which puts the button back to its start text.
        If buttSync_Sybevia.Text = "Stop Sync" Then
            Call sybevia_Sync.Hault()
            Call sybevia_Sync__Failed()
            Exit Sub
        End If

        ' When no settings are stored, the settings dialog opens instead of starting a run.
        If String.IsNullOrEmpty(My.Settings.Sybevia_Settings) Then
            Call Show_Settings()
            Exit Sub
        End If
        If Working_List.Count = 0 Then
            MessageBox.Show("No calls to Sync, you need to pull a batch first.", "Sybevia Sync")
            Exit Sub
        End If


        ' The sender and event arguments are not used by the start routine, so Nothing is passed
        ' for both.
        Call sybevia_Menu_Sync_Start(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Clearing every Sync_Status first is what lets the dispatcher's empty-status test pick each
    ''' call once per run. The sync object is created and its five events are wired only on the
    ''' first run, so later runs reuse it without adding duplicate handlers.
    ''' </summary>
    Private Sub sybevia_Menu_Sync_Start(sender As MenuItem, e As EventArgs)
        For Each Nitem As IDSS.Acc_Rec.Pull_Detail In Working_List
            Nitem.Sync_Status = ""
        Next
        If IsNothing(sybevia_Sync) = True Then
            sybevia_Sync = New IDSS.Acc_Rec.Sybevia_Sync(lblIncoming)
            AddHandler sybevia_Sync.Failed, AddressOf sybevia_Sync__Failed
            AddHandler sybevia_Sync.Ready_For_Job, AddressOf sybevia_Sync__Ready_For_Job
            AddHandler sybevia_Sync.Failed_To_Locate, AddressOf sybevia_Sync__Failed_To_Locate
            AddHandler sybevia_Sync.Status_Update, AddressOf sybevia_Sync__Status_Update
            AddHandler sybevia_Sync.Incorrect_User_PW, AddressOf sybevia_Sync__Incorrect_User_PW
        End If
        sybevia_Sync.Show()
        ' A False from Start is reported as missing credentials, and the credentials dialog opens
        ' for Selected_Loc_ID. Nothing in this routine sends the first check; that happens through
        ' the wired events.
        If sybevia_Sync.Start() = True Then
            buttSync_Sybevia.Text = "Stop Sync"
            ' The view filter is forced and locked while syncing. sybevia_Sync__Finished unlocks it.
            If sybevia_Sync.Settings.Disable_Filter_Change Then
                cmbPView.Text = "No Payments"
            Else
                cmbPView.Text = "Not Paid/Not Fully Paid"
            End If
            cmbPView.Enabled = False
            lblIncoming.Text = "Logging In..."
        Else
            MessageBox.Show("No Username/PW set.", "Sybevia Sync")
            With New frm_Sybevia_Sync(Selected_Loc_ID)
                .ShowDialog()
            End With
        End If
    End Sub
    ''' <summary>
    ''' Finishes first so the UI is reset before the modal message and the credentials dialog
    ''' appear.
    ''' </summary>
    Private Sub sybevia_Sync__Incorrect_User_PW()
        Call sybevia_Sync__Finished()
        MessageBox.Show("Incorrect Username/PW", "Sybevia Sync")
        With New frm_Sybevia_Sync(Selected_Loc_ID)
            .ShowDialog()
        End With
    End Sub
    Private Sub llSybevia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSybevia.LinkClicked
        ' Opens the support page in the system's default handler through Process.Start.
        System.Diagnostics.Process.Start("http://www.agerosupport.com")
    End Sub

    Private Sub buttSync_Settings_Click(sender As Object, e As EventArgs) Handles buttSync_Settings.Click
        Call Show_Settings()
    End Sub
    ''' <summary>
    ''' Collects the locations to pass to the settings dialog. Unlike the other gatherers, the
    ''' unchecked branch resolves rows by the ID in SubItems(1), converted with sLong, rather than
    ''' by name. The all-locations branch walks Loc_List and keeps only the locations where the user
    ''' has Accounting_Manager access.
    ''' </summary>
    Private Sub Show_Settings()
        Dim your_locs As New List(Of Int64)
        If lvLocations.Items(0).Checked = False Then
            For X = 0 To lvLocations.CheckedItems.Count - 1
                Dim myloc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(X).SubItems(1).Text))
                If IsNothing(myloc) = False Then your_locs.Add(myloc.Loc_ID)
            Next
        Else
            For Each yloc In IDSS.Location.Locations.Loc_List
                If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager, yloc) = True Then
                    your_locs.Add(yloc.Loc_ID)
                End If
            Next
        End If
        With New frm_Sybevia_Sync(your_locs)
            .ShowDialog()
        End With
    End Sub


    Private Sub buttTotals_Tips_Click(sender As Object, e As EventArgs) Handles buttTotals_Tips.Click
        MessageBox.Show("Bad Debt will not show in these totals, only in reports")
    End Sub

    ''' <summary>
    ''' The menu text holds the session state. The location and account check runs before both
    ''' branches, so trying to finish with nothing selected shows the warning and leaves the session
    ''' running.
    ''' </summary>
    Private Sub StartSparkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartSparkToolStripMenuItem.Click
        Dim loc_ids As New List(Of Int64)
        Dim loc_string As String = ""
        If lvLocations.Items(0).Checked = False Then
            For X = 0 To lvLocations.CheckedItems.Count - 1
                Dim YL As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(lvLocations.CheckedItems(X).Text)
                If IsNothing(YL) = False Then
                    loc_ids.Add(YL.Loc_ID)
                    loc_string &= YL.Loc_Name__Full & ","
                End If
            Next
        Else
            For X = 1 To Locs.Location.GetUpperBound(0)
                loc_string &= Locs.Location(X).Loc_Name__Full & ","
                loc_ids.Add(Locs.Location(X).Loc_ID)
            Next
        End If
        If loc_string.Length > 0 Then loc_string = loc_string.Substring(0, loc_string.Length - 1).Trim

        If String.IsNullOrEmpty(cmbAccounts.Text) Or String.IsNullOrEmpty(loc_string) Then
            MessageBox.Show("Please select locations and an account")
            Exit Sub
        End If

        If StartSparkToolStripMenuItem.Text = "Start Spark" Then

            ' A cancelled or empty check number stops the start before any floater or timer is
            ' created.
            Spark_CheckNum = InputBox("Enter Check Number")
            If String.IsNullOrEmpty(Spark_CheckNum) = True Then Exit Sub

            Clipboard.SetText(" hey ")

            Spark_Floater = New frm_Importer_Floater

            ' Closing the floater by hand finishes the session through
            ' frm_Importer_Floater__Form_Closing.
            AddHandler Spark_Floater.FormClosing, AddressOf frm_Importer_Floater__Form_Closing
            Spark_Floater.TopMost = True
            Spark_Floater.Visible = True
            Spark_Floater.Label1.Text = "Ready"
            Spark_Total = 0
            ' The timer and sound player are created on the first session only. Later sessions
            ' restart the same timer.
            If IsNothing(Spark_Timer) = True Then
                alert_player = New System.Media.SoundPlayer(My.Resources.digital_alert_1)
                Spark_Timer = New System.Windows.Forms.Timer
                AddHandler Spark_Timer.Tick, AddressOf Spark_Timer__Tick
                Spark_Timer.Interval = 1000
                Spark_Timer.Start()
            End If
            Spark_Timer.Start()
            ' Spark_Data is cleared for each new session, so the importer receives only records
            ' captured since this start.
            Spark_Data.Clear()

            StartSparkToolStripMenuItem.Text = "Finish Spark"
        Else
            Call Spark_Finish()
        End If
    End Sub
    ''' <summary>
    ''' Reads the locations again at finish time, so the importer gets the current checked state.
    ''' The closing handler is removed before Close so that closing the floater here does not call
    ''' Spark_Finish a second time.
    ''' </summary>
    Private Sub Spark_Finish()
        Dim loc_ids As New List(Of Int64)
        Dim loc_string As String = ""
        If lvLocations.Items(0).Checked = False Then
            For X = 0 To lvLocations.CheckedItems.Count - 1
                Dim YL As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(lvLocations.CheckedItems(X).Text)
                If IsNothing(YL) = False Then
                    loc_ids.Add(YL.Loc_ID)
                    loc_string &= YL.Loc_Name__Full & ","
                End If
            Next
        Else
            For X = 1 To Locs.Location.GetUpperBound(0)
                loc_string &= Locs.Location(X).Loc_Name__Full & ","
                loc_ids.Add(Locs.Location(X).Loc_ID)
            Next
        End If
        If loc_string.Length > 0 Then loc_string = loc_string.Substring(0, loc_string.Length - 1).Trim

        Try
            If IsNothing(Spark_Floater) = False Then
                RemoveHandler Spark_Floater.FormClosing, AddressOf frm_Importer_Floater__Form_Closing
                Spark_Floater.Close()
            End If
        Catch ex As Exception

        End Try

        Spark_Timer.Stop()

        ' With no records it returns early, which leaves the menu text as "Finish Spark".
        If Spark_Data.Count = 0 Then
            MessageBox.Show("No records recorded.")
            Exit Sub
        End If

        ' The importer form is shown without blocking and then given the data, the locations, the
        ' account text and Selected_MA.
        Dim form As New frm_Accounting_Manager__Importer
        form.Visible = True

        form.Import_Torsarix(Spark_Data, loc_ids, Me.cmbAccounts.Text, loc_string, Me.Selected_MA)


        StartSparkToolStripMenuItem.Text = "Start Spark"

    End Sub
    ''' <summary>
    ''' Runs when the user closes the floater. The handler is detached and the reference cleared
    ''' first, so Spark_Finish skips its own Close, and any error is ignored.
    ''' </summary>
    Private Sub frm_Importer_Floater__Form_Closing(sender As Object, e As FormClosingEventArgs)
        Try
            RemoveHandler Spark_Floater.FormClosing, AddressOf frm_Importer_Floater__Form_Closing
            Spark_Floater = Nothing
            Spark_Finish()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Each tick reads the clipboard, and appending "" turns a Nothing result into an empty string.
    ''' Text is decoded only when it differs from the last text seen, so repeated ticks on the same
    ''' copy add nothing.
    ''' </summary>
    Private Sub Spark_Timer__Tick(sender As Object, e As EventArgs)
        Dim cText As String = Clipboard.GetText() & ""

        If cText <> Spark_Clipboard Then

            Spark_Clipboard = cText
            Dim reta As Integer

            Try
                ' The same text is decoded twice into Spark_Data, first split by tab and then by
                ' CRLF. Each attempt's failure is ignored, and the floater label shows the count
                ' from whichever attempt last succeeded.
                reta = IDSS.Acc_Rec.Spark_Importer.Decode_This(Spark_Data, cText, vbTab, Spark_CheckNum)
                If IsNothing(Spark_Floater) = False Then
                    If Spark_Floater.Visible = True Then
                        Spark_Floater.Label1.Text = reta & " Records Imported for " & Spark_CheckNum
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                reta = IDSS.Acc_Rec.Spark_Importer.Decode_This(Spark_Data, cText, vbCrLf, Spark_CheckNum)
                If IsNothing(Spark_Floater) = False Then
                    If Spark_Floater.Visible = True Then
                        Spark_Floater.Label1.Text = reta & " Records Imported for " & Spark_CheckNum
                    End If
                End If
            Catch ex As Exception

            End Try


            ' The alert plays on every clipboard change, whether or not decoding succeeded.
            alert_player.Play()
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from the current selection. On OK, the same list object's contents are
    ''' replaced, each row is checked by its SubItems(1) ID, and the "*ALL*" row is always
    ''' unchecked. Cancel changes nothing.
    ''' </summary>
    Private Sub buttLoc_Filter_Click(sender As Object, e As EventArgs) Handles buttLoc_Filter.Click
        Dim r As New frm_Location_Selection(Selected_Loc_ID)
        If r.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Loc_ID.Clear()
            Selected_Loc_ID.AddRange(r.Selected_Locations)
            For Each Y As ListViewItem In lvLocations.Items
                If Y.Text = "*ALL*" Then
                    Y.Checked = False
                ElseIf Selected_Loc_ID.Contains(sLong(Y.SubItems(1).Text)) Then
                    Y.Checked = True
                Else
                    Y.Checked = False
                End If
            Next
            Call Refresh_Selected_Locations()

        End If
    End Sub


    Private Sub CmbMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMA.SelectedIndexChanged
        ' Acts only while the combo has focus, so changes made without focus, such as by code, are
        ' ignored. An unknown MA clears the location list and saves nothing; otherwise the
        ' locations are refreshed and the MA's AutoNum is saved as the last one selected.
        If cmbMA.Focused Then
            Selected_MA = MA_Mgr.Get_MA(cmbMA.Text)
            If IsNothing(Selected_MA) = True Then
                lvLocations.Items.Clear()
                Exit Sub
            End If
            Call Refresh_Locations()

            Settingsx.Acc_Rec.Last_MA_Selected = Selected_MA.AutoNum
            Settingsx.Mgr.Save()
        End If
    End Sub


    Private Sub ButtExport_Aging_Click(sender As Object, e As EventArgs) Handles buttExport_Aging.Click
        ' Exports the aging grid under the same "AM" tag as the totals export, but passes four
        ' extra False arguments.
        Call IDSS.Export_PHASEOUT.v2(gxAging, "AM", "", "", False, False, False, False)
    End Sub

    Private Sub ButtPull_Aging_Click(sender As Object, e As EventArgs) Handles buttPull_Aging.Click
        Call start_Agingv2()
    End Sub

End Class

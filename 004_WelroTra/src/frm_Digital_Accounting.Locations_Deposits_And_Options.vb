''' <summary>
''' Payroll Pro: the parts the other pieces call on - the server link, master account, location and
''' tech tallies, the job list and its totals, filters, the pay-period day strip, deposits, the
''' master account's authorized adjustments, and the menu and button handlers of the screen.
''' </summary>
Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

#Region "Server link"
    ''' <summary>
    ''' Reached from the engine's reply event for every open page. The Page_ID test stops this form
    ''' from acting on replies that were meant for another page. Control.Invoke then runs the action
    ''' on the UI thread and waits for it to finish.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As WCF_Engine.Request_Details)
        ' Replies reach every open page; only this page's are handled, on the UI thread.
        If r.Page_ID <> My_Page_ID Then Exit Sub
        ' Invoke passes any exception thrown by the action back to this caller, so a failing reply
        ' handler is logged here. Invoking on a form whose handle is already gone also throws, and
        ' is logged the same way.
        Try
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Connection Response", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Detaches this form from the engine's reply and sync events and closes the windows it opened.
    ''' Each window is closed only if it exists.
    ''' </summary>
    Private Sub frm_Digital_Accounting_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' While the handler stays attached, the engine keeps calling into this form. Removing both
        ' handlers stops replies and new data from reaching a form that is closing.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection_New_Data
        If Not IsNothing(frmDigital_Invoices) Then frmDigital_Invoices.Close()
        ' The breakdown window can be closed by the user on its own. The IsDisposed test skips
        ' closing a window that is already gone.
        If Not IsNothing(Pay_Breakdown) AndAlso Not Pay_Breakdown.IsDisposed Then Pay_Breakdown.Close()
    End Sub
#End Region

#Region "Master account, locations and techs"
    ''' <summary>
    ''' Switching accounts resets everything tied to the old account before anything new is
    ''' requested. That covers the locations, the chosen locations, the pay period and its notes,
    ''' the tech, the jobs, the deposits and the tech list. The order matters: Reset_Tech empties
    ''' Working_Jobs before AA__Load rebuilds the job grid, so the grid comes back empty rather than
    ''' showing the old account's jobs.
    ''' </summary>
    Private Sub cmbMasterAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMasterAccount.SelectedIndexChanged
        ' The account is looked up by the combo's text. Text that names no account leaves the
        ' screen exactly as it was.
        Dim ma As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA(cmbMasterAccount.Text)
        If IsNothing(ma) Then Exit Sub

        Selected_MA = ma
        ' The account's AutoNum is remembered in the user settings so a later start can reselect
        ' it.
        My.Settings.AP__Last_MA = ma.AutoNum.ToString
        My.Settings.Save()

        MA_Loc_IDs.Clear()
        MA_Loc_IDs.AddRange(ma.Loc_List)
        Selected_Loc_IDs.Clear()
        ' The pay period and its notes header belong to the old account, so both are dropped.
        ' PP_Actived(False) is then called with them cleared.
        Selected_Pay_Period = Nothing
        Selected_PP_Drop_Header = Nothing
        PP_Actived(False)

        Reset_Tech()
        Reset_Tech_List()
        cmbTech.Items.Clear()
        ' The tech combo holds only the names of this account's personnel. Show_Job__Next later
        ' sets the combo text to one of these names.
        For Each tech In Personnel.Mgr.get_Personnel(ma.AutoNum)
            cmbTech.Items.Add(tech.Get_Name)
        Next

        AA__Load()
        Refresh_Set_PP_Button()
        Refresh_Locations()
        ' The pay-period notes of the account (reply 11030).
        PP_Drop_Headers.Clear()
        WCF_Engine.SendData(11030, WCF_Engine.Sections.Accounting, 0, My_Page_ID, Nothing, {ma.AutoNum}, Nothing)
    End Sub

    ''' <summary>
    ''' Asks for the job tallies of every location of the selected master account over the selected
    ''' range (reply 2022).
    ''' </summary>
    Private Sub Refresh_Locations()
        ' Sends nothing until an account is chosen.
        If IsNothing(Selected_MA) Then Exit Sub
        WCF_Engine.SendData(2022, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Date_TS.SDT(Selected_Date__Start), Date_TS.SDT(Selected_Date__End), CStr(Selected_MA.AutoNum)}, Selected_MA.Loc_List.ToArray, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the chosen tech and every job and deposit pulled for it. Deposits__Refresh ends in
    ''' Refresh_Detail_Totals, so the totals and the side breakdown also drop to zero.
    ''' </summary>
    Private Sub Reset_Tech()
        Selected_Tech = Nothing
        cmbTech.Text = ""
        Working_Jobs.Clear()
        Pulled_Jobs.Clear()
        Deposit_List.Clear()
        gxDetails.ClearItems()
        Deposits__Refresh()
    End Sub

    ''' <summary>
    ''' Clears only the tech tallies and their grid. The location tallies stay.
    ''' </summary>
    Private Sub Reset_Tech_List()
        Tech_Totals.Clear()
        gxTech_List.ClearItems()
    End Sub

    ''' <summary>
    ''' Writes one tally into the five count columns and the confirmed share. Example: 3 confirmed
    ''' of 4 complete gives PerC 0.75. A zero Complete gives 0 instead of dividing by zero.
    ''' </summary>
    Private Sub Tot_Detail__Cells(ByVal r As Janus.Windows.GridEX.GridEXRow, ByVal t As Tot_Detail)
        r.Cells("Complete").Value = t.Complete
        r.Cells("Uncofirmed").Value = t.Unconfirmed
        r.Cells("Pending").Value = t.Pending
        r.Cells("Confirmed").Value = t.Confirmed
        r.Cells("Unreported").Value = t.Unreported
        r.Cells("PerC").Value = If(t.Complete = 0, 0D, CDec(t.Confirmed) / t.Complete)
    End Sub

    ''' <summary>
    ''' Tech tallies of the selected locations (replies 2010/2012), one row per tech.
    ''' </summary>
    Private Sub Refresh_All__Techs__Decompile(ByVal results As String)
        ' The whole tech list is rebuilt from the reply. Tallies from an earlier reply are never
        ' merged in.
        Tech_Totals.Clear()
        gxTech_List.ClearItems()
        ' The loop ends only once results is empty, so each Tot_Detail must take its record from
        ' the string.
        Do Until String.IsNullOrEmpty(results)
            Dim t As New Tot_Detail
            t.DeCompile(results)
            Dim p As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(t.Per_ID)
            ' A tech ID with no matching personnel record still gets a row, titled "Stored User "
            ' with the ID. Its ID cell shows the raw ID and its Title cell is blank.
            t.Title = If(IsNothing(p), "Stored User " & t.Per_ID, p.Get_Name)
            Tech_Totals.Add(t)

            Dim r As Janus.Windows.GridEX.GridEXRow = gxTech_List.AddItem
            r.BeginEdit()
            r.Cells("PID").Value = t.Per_ID
            r.Cells("Tech").Value = t.Title
            r.Cells("ID").Value = If(IsNothing(p), t.Per_ID, p.Displayed_ID)
            ' JobTitle is cast to the Job_Titles enum so that the cell shows the enum member's
            ' name rather than its number.
            r.Cells("Title").Value = If(IsNothing(p), "", CType(p.JobTitle, Personnel.Mgr.Job_Titles).ToString)
            Tot_Detail__Cells(r, t)
            r.EndEdit()
        Loop
        gxTech_List.AutoSizeColumns()
        ' gxLocs_SelectionChanged ignores selections while the location grid is disabled.
        ' Re-enabling it here lets the user pick a location again once the tech tallies have
        ' arrived.
        gxLocs.Enabled = True
    End Sub

    ''' <summary>
    ''' Location tallies of the master account (replies 2020/2022): the account's location groups,
    ''' each summing its locations, then one row per location.
    ''' </summary>
    Private Sub Refresh_All__Locs__Decompile(ByVal results As String)
        ' The location tallies are rebuilt from the reply alone. The account's groups are then
        ' summed from these tallies, not from the server.
        Location_Totals.Clear()
        Do Until String.IsNullOrEmpty(results)
            Dim t As New Tot_Detail
            t.DeCompile(results)
            Dim l As Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(t.Loc_ID)
            t.Title = If(IsNothing(l), t.Per_ID, l.Loc_Name__Full)
            Location_Totals.Add(t)
        Loop

        gxLocs.ClearItems()
        If Not IsNothing(Selected_MA) Then
            ' One row per location group comes before the plain location rows. A location listed
            ' in several groups is counted in each of them.
            For Each lg In Selected_MA.Loc_Groups
                Dim g As New Tot_Detail With {.Title = lg.Title}
                For Each t In Location_Totals
                    If lg.Location_IDs.Contains(t.Loc_ID) Then
                        ' Choose is 1-based, so pf + 1 maps process flags 0 to 3 onto Unconfirmed,
                        ' Pending, Confirmed and Unreported. For example, pf 2 picks Choose(3),
                        ' which is Confirmed, and adds that count into the group under flag 2.
                        For pf As Integer = 0 To 3
                            g.Add(pf, Choose(pf + 1, t.Unconfirmed, t.Pending, t.Confirmed, t.Unreported))
                        Next
                    End If
                Next
                Dim r As Janus.Windows.GridEX.GridEXRow = gxLocs.AddItem
                r.BeginEdit()
                ' Group rows carry LID 0 and their group's ID. Location rows carry their Loc_ID
                ' and Guid.Empty. gxLocs_SelectionChanged passes both to Select_This_Location,
                ' which tells the two kinds of row apart by them.
                r.Cells("LID").Value = 0
                r.Cells("GID").Value = lg.ID
                r.Cells("Location").Value = lg.Title
                Tot_Detail__Cells(r, g)
                r.EndEdit()
            Next
        End If
        For Each t In Location_Totals
            Dim r As Janus.Windows.GridEX.GridEXRow = gxLocs.AddItem
            r.BeginEdit()
            r.Cells("LID").Value = t.Loc_ID
            r.Cells("GID").Value = Guid.Empty
            r.Cells("Location").Value = t.Title
            Tot_Detail__Cells(r, t)
            r.EndEdit()
        Next
        gxLocs.AutoSizeColumns()

        ' The pay-period and date-range buttons are enabled only after the first location reply
        ' has filled the grid.
        buttSet_PayPeriod.Enabled = True
        buttDate_Range.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves one job from process flag old_pf to new_pf in the tallies of its location and tech;
    ''' -1 on either side leaves that side alone.
    ''' </summary>
    Private Sub Location_Tech_Totals__Update(ByVal Loc_ID As Long, ByVal old_pf As Integer, ByVal new_pf As Integer, ByVal TechID As String)
        ' Example: a job moving from flag 0 to flag 2 lowers its location's Unconfirmed by 1 and
        ' raises its Confirmed by 1. The same change is made to its tech.
        For Each t In Location_Totals
            If t.Loc_ID = Loc_ID Then t.Add(old_pf, -1) : t.Add(new_pf, 1)
        Next
        For Each t In Tech_Totals
            If t.Per_ID = TechID Then t.Add(old_pf, -1) : t.Add(new_pf, 1)
        Next

        ' Only the rows whose LID equals the changed Loc_ID are redrawn, and the tech grid is
        ' matched by PID in the same way. The other rows keep the values they already show.
        For Each r In gxLocs.GetRows
            For Each t In Location_Totals
                If sLong(r.Cells("LID").Value & "") = t.Loc_ID AndAlso t.Loc_ID = Loc_ID Then r.BeginEdit() : Tot_Detail__Cells(r, t) : r.EndEdit()
            Next
        Next
        For Each r In gxTech_List.GetRows
            For Each t In Tech_Totals
                If CStr(r.Cells("PID").Value & "") = t.Per_ID AndAlso t.Per_ID = TechID Then r.BeginEdit() : Tot_Detail__Cells(r, t) : r.EndEdit()
            Next
        Next
    End Sub

    Private Sub gxLocs_SelectionChanged(sender As Object, e As EventArgs) Handles gxLocs.SelectionChanged
        ' Nothing happens with no selection, or while the grid is disabled during a reload.
        If gxLocs.SelectedItems.Count = 0 OrElse Not gxLocs.Enabled Then Exit Sub
        Dim r As Janus.Windows.GridEX.GridEXRow = gxLocs.SelectedItems(0).GetRow
        ' The GID cell of a row can hold a value that is not a Guid. The TypeOf test falls back to
        ' Guid.Empty instead of failing the cast.
        Dim gid As Object = r.Cells("GID").Value
        Select_This_Location(sLong(r.Cells("LID").Value & ""), If(TypeOf gid Is Guid, CType(gid, Guid), Guid.Empty))
    End Sub

    ''' <summary>
    ''' A row whose jobs are all confirmed shows green; one with jobs still unconfirmed, yellow.
    ''' </summary>
    Private Sub gxLocs_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocs.FormattingRow, gxTech_List.FormattingRow
        ' The same handler formats both the location grid and the tech grid, which share the count
        ' column names. Header, total and group-header rows are left alone.
        If e.Row.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub
        ' A row with no completed jobs keeps the default colour.
        If sInt(e.Row.Cells("Complete").Value & "") = 0 Then Exit Sub
        ' Yellow is tested first, so a row with any unconfirmed job is yellow even when its
        ' confirmed count also reaches the complete count.
        If sInt(e.Row.Cells("Uncofirmed").Value & "") > 0 Then
            e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightYellow}
        ElseIf sInt(e.Row.Cells("Confirmed").Value & "") = sInt(e.Row.Cells("Complete").Value & "") Then
            e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightGreen}
        End If
    End Sub

    ''' <summary>
    ''' Pulls every job of the selected locations, whatever the tech.
    ''' </summary>
    Private Sub buttLocationSearch_Click(sender As Object, e As EventArgs) Handles buttLocationSearch.Click
        ' With no location chosen, no pull is started.
        If Selected_Loc_IDs.Count = 0 Then Exit Sub
        Pull_Location__Start()
    End Sub

    ''' <summary>
    ''' Finds a location among those the user may do accounting for and opens its master account
    ''' with that location selected.
    ''' </summary>
    Private Sub buttMA_Loc_Lookup_Click(sender As Object, e As EventArgs) Handles buttMA_Loc_Lookup.Click
        ' Only the locations for which Check_My_Access grants the Accounting level are offered.
        ' Each menu item's Tag carries the location ID that the click handler reads back.
        Dim mnu As New ContextMenu
        For Each l As Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, l) Then
                mnu.MenuItems.Add(l.Loc_Name__Full, AddressOf menu__MA_Loc_Lookup).Tag = l.Loc_ID
            End If
        Next
        ' The menu opens just below the button's lower left corner.
        mnu.Show(buttMA_Loc_Lookup, New Point(0, buttMA_Loc_Lookup.Height))
    End Sub
    ''' <summary>
    ''' Opens the master account that owns the chosen location, then selects that location. A
    ''' location with no master account does nothing.
    ''' </summary>
    Private Sub menu__MA_Loc_Lookup(sender As Object, e As EventArgs)
        Dim lid As Long = CLng(CType(sender, MenuItem).Tag)
        Dim ma As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(lid)
        If IsNothing(ma) Then Exit Sub
        ' The account is switched only when it differs from the current one. Setting the combo
        ' text to the current account would go through the account reset again.
        If IsNothing(Selected_MA) OrElse Selected_MA.AutoNum <> ma.AutoNum Then cmbMasterAccount.Text = ma.Title
        Select_This_Location(lid, Guid.Empty)
    End Sub

    ''' <summary>
    ''' Opens the screen on one job (Core.Dig_Accounting__Open): its location on the job's day, then
    ''' (Show_Job__Next) its tech's jobs, then (Pull_Calls__Finished) the job itself.
    ''' </summary>
    Friend Sub Show_Job(ByVal TechID As String, ByVal LocationID As Long, ByVal dt As Date, ByVal JobID As Guid)
        ' Same account lookup as the location menu. A location with no master account ends the
        ' sequence before any state is set.
        Dim ma As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(LocationID)
        If IsNothing(ma) Then Exit Sub
        If IsNothing(Selected_MA) OrElse Selected_MA.AutoNum <> ma.AutoNum Then cmbMasterAccount.Text = ma.Title

        ' These fields carry the request across the asynchronous replies. Show_Job__Next reads the
        ' tech ID, and Pull_Calls__Finished reads the job ID.
        Show_Job__TechID = TechID
        Show_Job__JobID = JobID
        Show_Job__DT = dt
        dtpFrom.Value = dt.Date
        dtpTo.Value = dt.Date
        Selected_Date__Start = dt.Date
        ' Widens the end to the last instant the range uses, 23:59:59.998 of the job's day. Jobs
        ' stamped at any time that day then fall inside the range.
        Selected_Date__End = New DateTime(dt.Year, dt.Month, dt.Day, 23, 59, 59, 998)
        ' Step 1 marks the location stage as under way. Show_Job__Next moves it to 2, and
        ' Pull_Calls__Finished acts only at 2 and then returns it to 0.
        Show_Job__Step = 1
        Select_This_Location(LocationID, Guid.Empty)
    End Sub
    ''' <summary>
    ''' Second stage of Show_Job: chooses the job's tech, shows its details and starts pulling that
    ''' tech's jobs.
    ''' </summary>
    Private Sub Show_Job__Next()
        Show_Job__Step = 2
        Selected_Tech = Personnel.Mgr.Get_Per(Show_Job__TechID)
        ' If the tech is unknown, the sequence stops at step 0, so the finishing stage will not
        ' try to focus the job.
        If IsNothing(Selected_Tech) Then Show_Job__Step = 0 : Exit Sub
        cmbTech.Text = Selected_Tech.Get_Name
        ' Pulling by tech rather than by location.
        Location_Search_Mode = False
        Refresh_Selected_Per()
        Pull_Calls__Start()
        TabControl1.SelectTab(tpDetails)
    End Sub

    ''' <summary>
    ''' Runs after a pull. It rebuilds the filter menus from the new jobs before filling the grid,
    ''' so the filters test against current data.
    ''' </summary>
    Private Sub Pull_Calls__Finished()
        Filter_Check__Refresh()
        Refresh_Detail_List(False, False)
        ' Only a pull started by Show_Job focuses a job, and it does so once. Resetting the step
        ' first keeps later pulls from focusing again.
        If Show_Job__Step = 2 Then
            Show_Job__Step = 0
            Focus_Call(Show_Job__JobID)
        End If
    End Sub
#End Region

#Region "Jobs"
    ''' <summary>
    ''' Linear search of the loaded jobs by UID. Every grid-row-to-job mapping in this form goes
    ''' through it. Rows whose job is no longer loaded come back as Nothing and are skipped by the
    ''' callers.
    ''' </summary>
    Private Function get_Call(ByVal Call_UID As Guid) As Accounting.ACall__Detail
        For Each w In Working_Jobs
            If w.Call_UID = Call_UID Then Return w
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Drops the job from Working_Jobs and deletes the first grid row that carries its UID. No
    ''' other lists are changed.
    ''' </summary>
    Private Sub remove_Call(ByVal Call_UID As Guid)
        Dim w As Accounting.ACall__Detail = get_Call(Call_UID)
        If Not IsNothing(w) Then Working_Jobs.Remove(w)
        For Each r In gxDetails.GetRows
            If CType(r.Cells("CallUID").Value, Guid) = Call_UID Then r.Delete() : Exit For
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection and moves to and selects the row of this job. A job that is filtered
    ''' out or not loaded leaves the selection untouched. Show_Job and the verify window's
    ''' Highlight_Job event both use it.
    ''' </summary>
    Private Sub Focus_Call(ByVal Call_UID As Guid)
        For Each r In gxDetails.GetRows
            If CType(r.Cells("CallUID").Value, Guid) = Call_UID Then
                gxDetails.SelectedItems.Clear()
                gxDetails.MoveTo(r)
                gxDetails.SelectedItems.Add(r.Position)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Redraws only the job's row. Totals and other rows are not refigured here.
    ''' </summary>
    Private Sub Change_Call__Update_Screen(ByVal w As Accounting.ACall__Detail)
        For Each r In gxDetails.GetRows
            If CType(r.Cells("CallUID").Value, Guid) = w.Call_UID Then
                r.BeginEdit()
                Fill_Row(r, w)
                r.EndEdit()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The account's charge for the job's task, from the account's rates (as the v7 screen figures
    ''' it).
    ''' </summary>
    Private Sub Apply_Account(ByVal w As Accounting.ACall__Detail)
        ' The figuring is shared with frm_Accounting_v7 so both screens charge a job the same
        ' amount.
        frm_Accounting_v7.Figure_Account_Amount(w)
    End Sub

    ''' <summary>
    ''' Splits what was collected into labor and tax at the job's tax area.
    ''' </summary>
    Private Sub Pull_Calls__Decompile__Adjust_Numbers(ByVal w As Accounting.ACall__Detail, Optional ByVal Tax_Everything_Forced As Boolean = False)
        ' The two Nothing arguments and the optional flag are passed straight through to
        ' Roll_Labor. By default nothing is forced to be taxed.
        Accounting.Payroll.Roll_Labor(w, Nothing, Nothing, Tax_Everything_Forced)
    End Sub

    ''' <summary>
    ''' Re-forms one job with the taxable amounts shifted (Payroll.Shift_Tax) and its pay figured
    ''' again; the reply comes back as code 18, which counts down ReCal_Total.
    ''' </summary>
    Private Sub Reform_Based_On_Shift(ByVal w As Accounting.ACall__Detail)
        Dim n As New Accounting.ACall__Detail
        n.DeCompile_v2(w.Compile_v2, True)
        Accounting.Payroll.Shift_Tax(n)
        Accounting.Payroll.Calculate_Pay_Pro(n)
        ' Counted before the request goes out, so that one reply per reformed job brings the count
        ' back down.
        ReCal_Total += 1
        Change_This_Call(n, 18, w)
    End Sub

    Private Sub ReformPartsAndLaborBasedOnTaxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReformPartsAndLaborBasedOnTaxToolStripMenuItem.Click
        ' Only the rows the current view and filters show are reformed. Hidden jobs are left as
        ' they are.
        For Each r In gxDetails.GetRows
            Dim w As Accounting.ACall__Detail = get_Call(CType(r.Cells("CallUID").Value, Guid))
            If Not IsNothing(w) Then Reform_Based_On_Shift(w)
        Next
    End Sub

    ''' <summary>
    ''' The adjustments on the job as "Title: amount" pairs.
    ''' </summary>
    Private Function Auth_Adj__Text(ByVal w As Accounting.ACall__Detail) As String
        ' Example: adjustments "Fuel" of 5 and "Tip" of 10 give "Fuel: $5.00  Tip: $10.00". The
        ' "c" format follows the current culture, and Trim removes the two trailing spaces.
        Dim s As String = ""
        For Each ai In w.get_Auth_List
            s &= ai.Title & ": " & ai.Amount.ToString("c") & "  "
        Next
        Return s.Trim
    End Function

    ''' <summary>
    ''' Writes every column of one job row. The cell names must match the grid's column keys, and
    ''' several of them are shared with the totals row in Refresh_Detail_Totals.
    ''' </summary>
    Private Sub Fill_Row(ByVal r As Janus.Windows.GridEX.GridEXRow, ByVal w As Accounting.ACall__Detail)
        r.Cells("CallUID").Value = w.Call_UID
        r.Cells("Attached Forms").Value = w.Attached_Forms
        r.Cells("Invoice #").Value = w.InvoiceNum
        r.Cells("Status").Value = Calls.details.Status(w.Status)
        r.Cells("Cash").Value = w.Payment_Cash
        r.Cells("CC").Value = w.Payment_CC
        r.Cells("Billed").Value = w.Payment_Account
        r.Cells("Check").Value = w.Payment_Check
        r.Cells("Account").Value = w.Account
        r.Cells("TC").Value = w.TC
        r.Cells("Labor").Value = w.Labor_Total
        r.Cells("Parts").Value = w.Parts_Total
        r.Cells("Tax").Value = w.Tax
        r.Cells("CoG").Value = w.Cost_of_Goods
        r.Cells("Paid Labor").Value = w.Labor_Paid
        r.Cells("Paid Parts").Value = w.Parts_Paid
        r.Cells("Gross").Value = w.Pay
        r.Cells("Customer Name").Value = w.CustomerName
        r.Cells("Date").Value = w.Date_Dispatched
        r.Cells("Task").Value = w.Task
        r.Cells("Auth Adj").Value = Auth_Adj__Text(w)
        r.Cells("Notes").Value = w.Notes
        r.Cells("Pay Adj").Value = w.get_Pay_Adj
        r.Cells("Tax Area").Value = w.Tax_Area__to_String
        r.Cells("Surcharge").Value = w.Surcharge_Total
        r.Cells("Quoted").Value = w.Quoted
        r.Cells("Pay%").Value = w.get_Pay_percentage
        r.Cells("Labor%").Value = w.get_Labor_Pay_Percentage
        ' Shown as charged / paid, each through Currency.Empty_Or_Money.
        r.Cells("HolHaz").Value = Currency.Empty_Or_Money(w.HolHaz) & " / " & Currency.Empty_Or_Money(w.HolHaz_Paid)
        r.Cells("OOA").Value = Currency.Empty_Or_Money(w.OOA) & " / " & Currency.Empty_Or_Money(w.OOA_Paid)
        r.Cells("PO").Value = w.Acc_PO
        r.Cells("CC L4").Value = w.get_CCL4
        r.Cells("Parts (Taxed)").Value = w.Parts
        r.Cells("Parts (Non-Taxed)").Value = w.Parts__Non_Tax
        r.Cells("Labor (Taxed)").Value = w.Labor
        r.Cells("Labor (Non-Taxed)").Value = w.Labor__Non_Tax
        r.Cells("Surcharge (Taxed)").Value = w.Charged_Surcharge
        r.Cells("Surcharge (Non-Taxed)").Value = w.Charged_Surcharge__Non_Tax
        ' The combined columns are summed here rather than stored on the job, in the same way
        ' Refresh_Detail_Totals sums them.
        r.Cells("Parts/Labor/Surcharge (Taxed)").Value = w.Parts + w.Labor + w.Charged_Surcharge
        r.Cells("Parts/Labor/Surcharge (Non-Taxed)").Value = w.Parts__Non_Tax + w.Labor__Non_Tax + w.Charged_Surcharge__Non_Tax
        r.Cells("Tech").Value = w.TechName
        r.Cells("DT Completed").Value = w.DT_Completed
        r.Cells("Service Labor").Value = w.LB_Service_Labor.Invoiced
        r.Cells("Service Labor Pay").Value = w.LB_Service_Labor.Paid
        ' Only filled AA slots get a value. A job without the slot's adjustment shows 0, so the
        ' column still sums.
        For c As Integer = 1 To 6
            If IsNothing(AA_Slot(c)) Then Continue For
            Dim ai As Accounting.Auth_Adjustment_Item__Detail = w.get_Auth(AA_Slot(c).Title)
            r.Cells("AA" & c).Value = If(IsNothing(ai), 0D, ai.Amount)
        Next
    End Sub

    ''' <summary>
    ''' Whether a job passes the filters: task, payment kind, tax area, location and the selected
    ''' days of the pay period.
    ''' </summary>
    Private Function Refresh_Pass_Check(ByVal w As Accounting.ACall__Detail) As Boolean
        ' Tests are applied in order, and the first one that fails rejects the job.
        If Not Filter_Check__Task(w.Task & "") Then Return False

        ' With no payment kind checked, payment kinds do not filter at all. Otherwise a job passes
        ' if it has an amount above zero in any checked kind. Example: with Cash and Credit
        ' checked, a job paid only by check is hidden.
        If paymentMI_Cash.Checked Or paymentMI_Check.Checked Or paymentMI_Credit.Checked Or paymentMI_Accounts.Checked Then
            If Not ((paymentMI_Cash.Checked AndAlso w.Payment_Cash > 0) Or (paymentMI_Check.Checked AndAlso w.Payment_Check > 0) Or
                    (paymentMI_Credit.Checked AndAlso w.Payment_CC > 0) Or (paymentMI_Accounts.Checked AndAlso w.Payment_Account > 0)) Then Return False
        End If

        ' An empty tax-area set means no tax-area filter. Several checked areas pass a job in any
        ' of them.
        If Filter__Tax_Areas.Count > 0 AndAlso Not Filter__Tax_Areas.Contains(w.Tax_Area__to_String & "") Then Return False
        ' Filtered_Location 0 means every location.
        If Filtered_Location <> 0 AndAlso w.Loc_ID <> Filtered_Location Then Return False
        ' In mode 1 only jobs whose pay-period date lies within the day strip's chosen days pass.
        ' Mode 0 applies no day test.
        If Date_Selection__Mode = 1 AndAlso (w.Date_PayPeriod < Date_Selection__Start Or w.Date_PayPeriod > Date_Selection__End) Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the job grid from Working_Jobs for the current view (process flag) and filters.
    ''' Keep_Selection reselects the rows that were selected; Selection_Totals_Only only refigures the
    ''' totals, for a changed multi-selection.
    ''' </summary>
    Private Sub Refresh_Detail_List(Optional ByVal Keep_Selection As Boolean = False, Optional ByVal Selection_Totals_Only As Boolean = False)
        ' Used when only the multi-selection changed. The rows stay and only the sums are
        ' refigured.
        If Selection_Totals_Only Then
            Refresh_Detail_Totals()
            Exit Sub
        End If

        ' The selected UIDs are read before ClearItems, because clearing the grid loses the
        ' selection.
        Dim Selected_UIDs As New List(Of Guid)
        If Keep_Selection Then
            For Each si As Janus.Windows.GridEX.GridEXSelectedItem In gxDetails.SelectedItems
                Selected_UIDs.Add(CType(si.GetRow.Cells("CallUID").Value, Guid))
            Next
        End If

        gxDetails.ClearItems()
        For Each w In Working_Jobs
            ' Only jobs at the current view's process flag are listed.
            If w.Process_Flag <> Current_View Then Continue For
            If Not Refresh_Pass_Check(w) Then Continue For
            Dim r As Janus.Windows.GridEX.GridEXRow = gxDetails.AddItem
            r.BeginEdit()
            Fill_Row(r, w)
            r.EndEdit()
        Next

        ' Rows that are still shown after the rebuild are selected again. Jobs that the filters
        ' now hide drop out of the selection.
        If Selected_UIDs.Count > 0 Then
            For Each r In gxDetails.GetRows
                If Selected_UIDs.Contains(CType(r.Cells("CallUID").Value, Guid)) Then gxDetails.SelectedItems.Add(r.Position)
            Next
        End If
        Refresh_Detail_Totals()
    End Sub

    ''' <summary>
    ''' Sums the shown jobs, or the selected ones when several are selected, into the totals row and
    ''' the breakdown on the right, with the listed deposits and expenses.
    ''' </summary>
    Private Sub Refresh_Detail_Totals()
        ' With two or more rows selected, the totals cover just those jobs. With one or none
        ' selected, they cover every shown row.
        Dim Jobs As New List(Of Accounting.ACall__Detail)
        If gxDetails.SelectedItems.Count > 1 Then
            For Each si As Janus.Windows.GridEX.GridEXSelectedItem In gxDetails.SelectedItems
                Dim w As Accounting.ACall__Detail = get_Call(CType(si.GetRow.Cells("CallUID").Value, Guid))
                If Not IsNothing(w) Then Jobs.Add(w)
            Next
        Else
            For Each r In gxDetails.GetRows
                Dim w As Accounting.ACall__Detail = get_Call(CType(r.Cells("CallUID").Value, Guid))
                If Not IsNothing(w) Then Jobs.Add(w)
            Next
        End If

        Dim Sums As New Dictionary(Of String, Decimal)
        Dim Counts As New Dictionary(Of String, Integer)
        ' Sums every value by column key. Counts counts only non-zero values. Example: cash of 20,
        ' 0 and 15 gives a Cash sum of 35 and a count of 2.
        Dim Sum = Sub(key As String, v As Decimal)
                      If Not Sums.ContainsKey(key) Then Sums(key) = 0 : Counts(key) = 0
                      Sums(key) += v
                      If v <> 0 Then Counts(key) += 1
                  End Sub
        For Each w In Jobs
            Sum("Cash", w.Payment_Cash) : Sum("CC", w.Payment_CC) : Sum("Billed", w.Payment_Account) : Sum("Check", w.Payment_Check)
            Sum("Labor", w.Labor_Total) : Sum("Parts", w.Parts_Total) : Sum("Tax", w.Tax) : Sum("CoG", w.Cost_of_Goods)
            Sum("Paid Labor", w.Labor_Paid) : Sum("Paid Parts", w.Parts_Paid) : Sum("Gross", w.Pay)
            Sum("Surcharge", w.Surcharge_Total) : Sum("Quoted", w.Quoted)
            Sum("Parts (Taxed)", w.Parts) : Sum("Parts (Non-Taxed)", w.Parts__Non_Tax)
            Sum("Labor (Taxed)", w.Labor) : Sum("Labor (Non-Taxed)", w.Labor__Non_Tax)
            Sum("Surcharge (Taxed)", w.Charged_Surcharge) : Sum("Surcharge (Non-Taxed)", w.Charged_Surcharge__Non_Tax)
            Sum("Parts/Labor/Surcharge (Taxed)", w.Parts + w.Labor + w.Charged_Surcharge)
            Sum("Parts/Labor/Surcharge (Non-Taxed)", w.Parts__Non_Tax + w.Labor__Non_Tax + w.Charged_Surcharge__Non_Tax)
            Sum("Service Labor", w.LB_Service_Labor.Invoiced) : Sum("Service Labor Pay", w.LB_Service_Labor.Paid)
            Sum("HolHaz", w.HolHaz) : Sum("OOA", w.OOA)
            ' AA columns are summed only for filled slots, and in the same way as in Fill_Row.
            For c As Integer = 1 To 6
                If IsNothing(AA_Slot(c)) Then Continue For
                Dim ai As Accounting.Auth_Adjustment_Item__Detail = w.get_Auth(AA_Slot(c).Title)
                Sum("AA" & c, If(IsNothing(ai), 0D, ai.Amount))
            Next
        Next

        gxDetails__Total.ClearItems()
        Dim t As Janus.Windows.GridEX.GridEXRow = gxDetails__Total.AddItem
        t.BeginEdit()
        ' In the totals row, the Invoice # cell holds the number of jobs summed.
        t.Cells("Invoice #").Value = Jobs.Count
        ' Only keys that some job produced are written. HolHaz and OOA go in as currency text
        ' because their job cells are text.
        For Each k In Sums.Keys
            If k = "HolHaz" Or k = "OOA" Then t.Cells(k).Value = Sums(k).ToString("c") Else t.Cells(k).Value = Sums(k)
        Next
        t.EndEdit()

        gxSide_Totals.ClearItems()
        Dim Side = Sub(sField As String, iCount As Integer, dValue As Decimal)
                       Dim r As Janus.Windows.GridEX.GridEXRow = gxSide_Totals.AddItem
                       r.BeginEdit()
                       r.Cells("Field").Value = sField
                       r.Cells("Count").Value = iCount
                       r.Cells("Value").Value = dValue.ToString("c")
                       r.EndEdit()
                   End Sub
        ' When no jobs were summed, Sums is empty and the side totals show zeros. The Jobs line is
        ' the sum of all four payment kinds.
        Side("Jobs", Jobs.Count, If(Sums.ContainsKey("Cash"), Sums("Cash") + Sums("Check") + Sums("CC") + Sums("Billed"), 0D))
        For Each k In {"Cash", "Check", "CC", "Billed", "Labor", "Parts", "Tax", "CoG", "Gross"}
            If Sums.ContainsKey(k) Then Side(k, Counts(k), Sums(k)) Else Side(k, 0, 0D)
        Next
        Dim dDeposits, dExpenses As Decimal
        Dim iDeposits, iExpenses As Integer
        ' Deposits and expenses come from the full deposit list, whatever jobs are shown or
        ' selected. An entry counts as a deposit or an expense by its own flags, and an entry with
        ' both flags counts as both.
        For Each d In Deposit_List
            If d.is_Deposit Then dDeposits += d.Amount_Cash : iDeposits += 1
            If d.is_Expense Then dExpenses += d.Amount_Cash : iExpenses += 1
        Next
        Side("Deposits", iDeposits, dDeposits)
        Side("Expenses", iExpenses, dExpenses)
        gxSide_Totals.AutoSizeColumns()
    End Sub
#End Region

#Region "Filters"
    ''' <summary>
    ''' Turns the task filter on when any service is checked, and rebuilds the Tax Area and Location
    ''' filter menus from the loaded jobs.
    ''' </summary>
    Private Sub Filter_Check__Refresh()
        ' The task filter is on exactly when at least one service item is checked. Separators and
        ' other non-menu items in the drop-down are skipped.
        Task_Filter_Activated = False
        For Each mi As ToolStripItem In ServiceToolStripMenuItem.DropDownItems
            If TypeOf mi Is ToolStripMenuItem AndAlso CType(mi, ToolStripMenuItem).Checked Then Task_Filter_Activated = True
        Next

        ' The Tax Area and Location menus are rebuilt from all loaded jobs, not just the shown
        ' ones. This lets a filter be turned off again even when it hides everything.
        TaxAreaToolStripMenuItem.DropDownItems.Clear()
        LocationToolStripMenuItem.DropDownItems.Clear()
        Dim Areas As New List(Of String)
        Dim Locs As New List(Of Long)
        For Each w In Working_Jobs
            Dim ta As String = w.Tax_Area__to_String & ""
            ' Blank tax areas get no menu item. Each area and each location is listed once.
            If Not String.IsNullOrEmpty(ta) AndAlso Not Areas.Contains(ta) Then Areas.Add(ta)
            If Not Locs.Contains(w.Loc_ID) Then Locs.Add(w.Loc_ID)
        Next
        For Each ta In Areas
            ' Checked states are taken from the filter state itself, which survives each rebuild
            ' of the menus.
            Dim mi As New ToolStripMenuItem(ta) With {.Checked = Filter__Tax_Areas.Contains(ta)}
            AddHandler mi.Click, AddressOf Filter__Tax_Area_Click
            TaxAreaToolStripMenuItem.DropDownItems.Add(mi)
        Next
        For Each lid In Locs
            Dim l As Location.Location__Detail = PRIRELOR.Location.Locations.Get_Location(lid)
            ' A location with no record is listed by its ID. The Tag holds the ID that the click
            ' handler reads back.
            Dim mi As New ToolStripMenuItem(If(IsNothing(l), lid.ToString, l.Loc_Name__Full)) With {.Checked = (Filtered_Location = lid), .Tag = lid}
            AddHandler mi.Click, AddressOf Filter__Location_Click
            LocationToolStripMenuItem.DropDownItems.Add(mi)
        Next

        ' Any active filter turns the Filters menu red, so the user can see that jobs may be
        ' hidden.
        Dim Active As Boolean = Task_Filter_Activated Or Filter__Tax_Areas.Count > 0 Or Filtered_Location <> 0 Or
            paymentMI_Cash.Checked Or paymentMI_Check.Checked Or paymentMI_Credit.Checked Or paymentMI_Accounts.Checked
        FiltersToolStripMenuItem.ForeColor = If(Active, Color.Red, SystemColors.ControlText)
    End Sub
    ''' <summary>
    ''' Toggles one tax area in the filter set. The menus are rebuilt before the grid so the checks
    ''' match the new set.
    ''' </summary>
    Private Sub Filter__Tax_Area_Click(sender As Object, e As EventArgs)
        Dim ta As String = CType(sender, ToolStripMenuItem).Text
        If Filter__Tax_Areas.Contains(ta) Then Filter__Tax_Areas.Remove(ta) Else Filter__Tax_Areas.Add(ta)
        Filter_Check__Refresh()
        Refresh_Detail_List(False, False)
    End Sub
    Private Sub Filter__Location_Click(sender As Object, e As EventArgs)
        Dim lid As Long = CLng(CType(sender, ToolStripMenuItem).Tag)
        ' Only one location can be filtered at a time. Clicking the filtered location again sets
        ' the filter back to 0, which shows every location.
        Filtered_Location = If(Filtered_Location = lid, 0, lid)
        Filter_Check__Refresh()
        Refresh_Detail_List(False, False)
    End Sub

    ''' <summary>
    ''' Unchecks every service and payment kind and clears the tax-area and location filters. It
    ''' then rebuilds the menus and the grid.
    ''' </summary>
    Private Sub Filter_Check__Reset()
        For Each mi As ToolStripItem In ServiceToolStripMenuItem.DropDownItems
            If TypeOf mi Is ToolStripMenuItem Then CType(mi, ToolStripMenuItem).Checked = False
        Next
        paymentMI_Cash.Checked = False
        paymentMI_Check.Checked = False
        paymentMI_Credit.Checked = False
        paymentMI_Accounts.Checked = False
        Filter__Tax_Areas.Clear()
        Filtered_Location = 0
        Filter_Check__Refresh()
        Refresh_Detail_List(False, False)
    End Sub
#End Region

#Region "Pay period and day strip"
    ''' <summary>
    ''' Shows the chosen period's title. With none chosen, the text depends on whether the account
    ''' has a pay-period calendar, which also decides what clicking the button does.
    ''' </summary>
    Private Sub Refresh_Set_PP_Button()
        If Not IsNothing(Selected_Pay_Period) Then
            buttSet_PayPeriod.Text = Selected_Pay_Period.Title
        ElseIf Not IsNothing(Selected_MA) AndAlso Selected_MA.Accounting__PP__Type <> Accounting.Pay_Period_Types.None Then
            buttSet_PayPeriod.Text = "Select Pay Period"
        Else
            buttSet_PayPeriod.Text = "Setup Pay Period"
        End If
    End Sub

    ''' <summary>
    ''' With no pay-period calendar on the master account, the calendar setup opens; otherwise the
    ''' periods are offered on mouse-up.
    ''' </summary>
    Private Sub buttSet_PayPeriod_Click(sender As Object, e As EventArgs) Handles buttSet_PayPeriod.Click
        ' Click and MouseUp both fire on this button. Click acts only when the account has no
        ' calendar, and MouseUp exits in that case, so one click never does both.
        If IsNothing(Selected_MA) Then Exit Sub
        If Selected_MA.Accounting__PP__Type = Accounting.Pay_Period_Types.None Then Pay_Period__Setup()
    End Sub
    Private Sub Pay_Period__Setup()
        Dim f As New frm_Pay_Period__Setup(Selected_MA)
        AddHandler f.MA_Updated, AddressOf Refresh_Set_PP_Button
        f.Show()
        f.BringToFront()
    End Sub

    ''' <summary>
    ''' The master account's pay periods by year (this year and the two before), as the deposit view
    ''' lists them, and the calendar setup.
    ''' </summary>
    Private Sub buttSet_PayPeriod_MouseUp(sender As Object, e As MouseEventArgs) Handles buttSet_PayPeriod.MouseUp
        ' No menu is offered before an account with a calendar is chosen.
        If IsNothing(Selected_MA) OrElse Selected_MA.Accounting__PP__Type = Accounting.Pay_Period_Types.None Then Exit Sub
        Dim mnu As New ContextMenu
        ' Years are listed newest first. A period is placed by the year of its start, and years
        ' with no periods are left out.
        For y As Integer = Now.Year To Now.Year - 2 Step -1
            Dim mnu_Year As New MenuItem(y.ToString)
            For Each p In Selected_MA.Pay_Periods__Future.Concat(Selected_MA.Pay_Periods__History)
                ' Each item's Tag holds the period object itself, which menu__Select_Pay_Period
                ' reads back.
                If p.DT_Start.Year = y Then mnu_Year.MenuItems.Add(p.Title, AddressOf menu__Select_Pay_Period).Tag = p
            Next
            If mnu_Year.MenuItems.Count > 0 Then mnu.MenuItems.Add(mnu_Year)
        Next
        mnu.MenuItems.Add("-")
        ' The setup entry is kept below a separator, so it is still reachable once a calendar
        ' exists.
        mnu.MenuItems.Add("Pay Period Setup", Sub() Pay_Period__Setup())
        mnu.Show(buttSet_PayPeriod, e.Location)
    End Sub
    Private Sub menu__Select_Pay_Period(sender As Object, e As EventArgs)
        Dim PP As Accounting.Pay_Period__Detail = CType(CType(sender, MenuItem).Tag, Accounting.Pay_Period__Detail)
        ' Choosing a period sets both date pickers and the selected range. The range runs from
        ' midnight of the start day to 23:59:59.998 of the end day.
        Selected_Pay_Period = PP
        dtpFrom.Value = PP.DT_Start
        dtpTo.Value = PP.DT_End
        Selected_Date__Start = New DateTime(PP.DT_Start.Year, PP.DT_Start.Month, PP.DT_Start.Day, 0, 0, 0, 0)
        Selected_Date__End = New DateTime(PP.DT_End.Year, PP.DT_End.Month, PP.DT_End.Day, 23, 59, 59, 998)
        buttDate_Range.Text = "Date Range: " & dtpFrom.Value.Date & " - " & dtpTo.Value.Date

        ' The period is remembered by its ID together with the year of its start. A period's notes
        ' header is matched on the same pair.
        Settingsx.Accounting.Last_PP_ID = PP.ID
        Settingsx.Accounting.Last_PP_Year = PP.DT_Start.Year
        Settingsx.Mgr.Save()

        ' The period's notes header, or a new one that 11010 saves.
        Selected_PP_Drop_Header = Nothing
        For Each h In PP_Drop_Headers
            If h.PP_ID = PP.ID AndAlso h.PP_Year = PP.DT_Start.Year Then Selected_PP_Drop_Header = h : Exit For
        Next
        If IsNothing(Selected_PP_Drop_Header) Then
            ' A new header has no AutoNum yet. buttSaveNotes_Click uses that to choose between
            ' creating it and updating it.
            Selected_PP_Drop_Header = New Accounting.PP_Drop_Header__Detail With {.PP_ID = PP.ID, .PP_Year = PP.DT_Start.Year, .MA_ID = Selected_MA.AutoNum, .Notes = ""}
        End If

        Refresh_Set_PP_Button()
        ' The day strip is rebuilt for the new range before New_Date_Range runs.
        Date_Selection__Setup()
        New_Date_Range()
    End Sub

    ''' <summary>
    ''' The notes headers of the account's pay periods (reply 11030), joined to its periods so their
    ''' titles show Open or Comp.
    ''' </summary>
    Private Sub PP_Drop_Headers__Decompile(ByVal results As String)
        ' All of the account's headers are replaced by the reply.
        PP_Drop_Headers.Clear()
        Do Until String.IsNullOrEmpty(results)
            Dim h As New Accounting.PP_Drop_Header__Detail
            h.DeCompile(results)
            PP_Drop_Headers.Add(h)
        Loop
        If IsNothing(Selected_MA) Then Exit Sub
        For Each p In Selected_MA.Pay_Periods__Future.Concat(Selected_MA.Pay_Periods__History)
            ' A period with no header gets Nothing.
            p.ph = PP_Drop_Headers.Find(Function(h) h.PP_ID = p.ID AndAlso h.PP_Year = p.DT_Start.Year)
        Next
        Refresh_Set_PP_Button()
    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        ' Only typing counts. Text set while the box is not focused does not change the header or
        ' show the save button.
        If Not txtNotes.Focused OrElse IsNothing(Selected_PP_Drop_Header) Then Exit Sub
        Selected_PP_Drop_Header.Notes = txtNotes.Text
        buttSaveNotes.Visible = True
    End Sub
    Private Sub buttSaveNotes_Click(sender As Object, e As EventArgs) Handles buttSaveNotes.Click
        If IsNothing(Selected_PP_Drop_Header) OrElse IsNothing(Selected_MA) Then Exit Sub
        ' Disabled once sent, so the same notes are not sent twice with one click.
        buttSaveNotes.Enabled = False
        ' A header that has no AutoNum yet is created. One that has an AutoNum is updated, and its
        ' AutoNum goes with the request.
        If Selected_PP_Drop_Header.AutoNum = 0 Then
            WCF_Engine.SendData(11010, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Selected_PP_Drop_Header.Compile}, {Selected_MA.AutoNum}, Nothing)
        Else
            WCF_Engine.SendData(11020, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Selected_PP_Drop_Header.Compile}, {Selected_MA.AutoNum, Selected_PP_Drop_Header.AutoNum}, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Swaps the date-range and pay-period buttons for the panel that edits the range.
    ''' </summary>
    Private Sub buttDate_Range_Click(sender As Object, e As EventArgs) Handles buttDate_Range.Click
        pNewDateRange.Visible = True
        buttDate_Range.Visible = False
        buttSet_PayPeriod.Visible = False
    End Sub

    ''' <summary>
    ''' Names the day labels after the days of the selected range (16 at most) and selects them all.
    ''' </summary>
    Private Sub Date_Selection__Setup()
        ' The unselected colour is taken from the All Days label each time, so the strip matches
        ' whatever that label shows.
        mc_UnSelected = lblAllDays.BackColor
        Date_Selection__Days.Clear()
        ' One label per day from the start. Labels past the end of the range are hidden, and days
        ' past the last label get no label.
        Dim d As Date = Selected_Date__Start.Date
        For Each lbl In Date_Selection__Labels
            If d <= Selected_Date__End.Date Then
                Date_Selection__Days.Add(d)
                lbl.Text = d.ToString("ddd d")
                lbl.Visible = True
            Else
                lbl.Visible = False
            End If
            d = d.AddDays(1)
        Next
        ' A new range starts with every day selected, which is mode 0.
        Date_Selection__Select(0, Date_Selection__Days.Count - 1, True)
    End Sub
    ''' <summary>
    ''' Shows only the jobs whose pay-period date falls on the days iStart to iEnd; All_Days shows
    ''' the whole range.
    ''' </summary>
    Private Sub Date_Selection__Select(ByVal iStart As Integer, ByVal iEnd As Integer, Optional ByVal All_Days As Boolean = False)
        ' With no days listed, any selection falls back to the whole range.
        If Date_Selection__Days.Count = 0 Then All_Days = True
        Date_Selection__Mode = If(All_Days, 0, 1)
        Date_Selection__StartID = iStart
        Date_Selection__EndID = iEnd
        If All_Days Then
            Date_Selection__Start = Selected_Date__Start
            Date_Selection__End = Selected_Date__End
        Else
            Date_Selection__Start = Date_Selection__Days(iStart)
            ' The end is the end of day iEnd: midnight of the next day less 2 ms, which is
            ' 23:59:59.998. This matches how Selected_Date__End is built.
            Date_Selection__End = Date_Selection__Days(iEnd).AddDays(1).AddMilliseconds(-2)
        End If
        ' Labels inside the chosen span take the highlight colour. In all-days mode every label
        ' keeps the unselected colour.
        For i As Integer = 0 To Date_Selection__Labels.Count - 1
            Date_Selection__Labels(i).BackColor = If(Not All_Days AndAlso i >= iStart AndAlso i <= iEnd, Label5.BackColor, mc_UnSelected)
        Next
        ' A new day selection changes only which jobs pass Refresh_Pass_Check, so the grid is
        ' rebuilt from the jobs already loaded.
        Refresh_Detail_List(False, False)
    End Sub
    Private Sub lblD_Click(sender As Object, e As EventArgs) Handles lblD1.Click, lblD2.Click, lblD3.Click, lblD4.Click, lblD5.Click, lblD6.Click, lblD7.Click, lblD8.Click,
        lblD9.Click, lblD10.Click, lblD11.Click, lblD12.Click, lblD13.Click, lblD14.Click, lblD15.Click, lblD16.Click
        ' The left button sets the first day.
        Dim i As Integer = Date_Selection__Labels.IndexOf(CType(sender, Label))
        ' Clicks on hidden labels, past the last day of the range, are ignored.
        If i < 0 OrElse i >= Date_Selection__Days.Count Then Exit Sub
        ' In a partial selection the end is kept when it lies after the clicked day. Otherwise the
        ' selection shrinks to that one day. Example: with days 2 to 5 chosen, clicking day 3
        ' gives 3 to 5, and clicking day 6 gives 6 to 6.
        Date_Selection__Select(i, If(Date_Selection__Mode = 1 AndAlso Date_Selection__EndID > i, Date_Selection__EndID, i))
    End Sub
    Private Sub lblD_MouseUp(sender As Object, e As MouseEventArgs) Handles lblD1.MouseUp, lblD2.MouseUp, lblD3.MouseUp, lblD4.MouseUp, lblD5.MouseUp, lblD6.MouseUp, lblD7.MouseUp, lblD8.MouseUp,
        lblD9.MouseUp, lblD10.MouseUp, lblD11.MouseUp, lblD12.MouseUp, lblD13.MouseUp, lblD14.MouseUp, lblD15.MouseUp, lblD16.MouseUp
        ' The right button sets the last day.
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' Labels are found by their place in Date_Selection__Labels, which is also their day
        ' index.
        Dim i As Integer = Date_Selection__Labels.IndexOf(CType(sender, Label))
        If i < 0 OrElse i >= Date_Selection__Days.Count Then Exit Sub
        ' The current first day anchors the span, and Min and Max order the two ends. Example:
        ' with the first day at 4, a right click on day 1 gives 1 to 4. With no partial selection,
        ' a right click chooses just that day.
        Dim iStart As Integer = If(Date_Selection__Mode = 1, Date_Selection__StartID, i)
        Date_Selection__Select(Math.Min(iStart, i), Math.Max(iStart, i))
    End Sub
    ''' <summary>
    ''' Both All Days labels go back to the whole range.
    ''' </summary>
    Private Sub lblAllDays_Click(sender As Object, e As EventArgs) Handles lblAllDays.Click, lblAllDays2.Click
        Date_Selection__Select(0, Date_Selection__Days.Count - 1, True)
    End Sub
#End Region

#Region "Deposits and expenses"
    ''' <summary>
    ''' Linear search of the loaded deposits by Auto_Num. Nothing means that entry is not loaded.
    ''' </summary>
    Private Function get_Deposit(ByVal Auto_Num As Long) As Accounting.Deposit__Detail
        For Each d In Deposit_List
            If d.Auto_Num = Auto_Num Then Return d
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The deposits and expenses of the pulled tech or locations (replies 7000/7090).
    ''' </summary>
    Private Sub Deposits__Decompile(ByVal results As String)
        ' The whole deposit list is replaced by each reply.
        Deposit_List.Clear()
        Do Until String.IsNullOrEmpty(results)
            Dim d As New Accounting.Deposit__Detail
            d.DeCompile(results)
            Deposit_List.Add(d)
        Loop
        Deposits__Refresh()
    End Sub

    Private Sub Deposits__Refresh()
        ' Both grids are built from the same list. Only the deposits-and-expenses grid has a Tech
        ' column, filled by name or by the raw ID when the person is unknown.
        For Each g As Janus.Windows.GridEX.GridEX In {gxDeposits, gxDandE}
            g.ClearItems()
            For Each d In Deposit_List
                Dim r As Janus.Windows.GridEX.GridEXRow = g.AddItem
                r.BeginEdit()
                r.Cells("ID").Value = d.Auto_Num
                r.Cells("DType").Value = d.get_Action_Title
                r.Cells("Deposit").Value = d.DateTime_Entered.ToShortDateString
                r.Cells("Amount").Value = d.Amount_Cash.ToString("c")
                r.Cells("Comments").Value = d.Comments
                r.Cells("Pay Period").Value = d.Pay_Period.ToShortDateString
                r.Cells("Created By").Value = d.Entered_By
                r.Cells("Created On").Value = d.GMT_Stamp.ToLocalTime
                r.Cells("Img_ID").Value = d.get_First_Image
                r.Cells("DepositType").Value = CInt(d.Action_Type)
                If g Is gxDandE Then
                    Dim p As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(d.Tech_ID)
                    r.Cells("Tech").Value = If(IsNothing(p), d.Tech_ID, p.Get_Name)
                End If
                r.EndEdit()
            Next
            g.AutoSizeColumns()
        Next
        ' The side totals include deposits and expenses, so they are refigured whenever the list
        ' changes.
        Refresh_Detail_Totals()
    End Sub

    ''' <summary>
    ''' The menu item's Tag holds the deposit entry. The typed text is sent to the server as
    ''' entered, without being parsed here.
    ''' </summary>
    Private Sub menu__Deposit__Amount(sender As Object, e As EventArgs)
        Dim d As Accounting.Deposit__Detail = CType(CType(sender, MenuItem).Tag, Accounting.Deposit__Detail)
        Dim sAmt As String = InputBox("Enter the new amount.", d.DateTime_Entered.ToShortDateString & " " & d.Amount_Cash.ToString("c"), d.Amount_Cash.ToString("c")).Trim
        ' An empty answer, which is also what InputBox returns on Cancel, sends nothing.
        If String.IsNullOrEmpty(sAmt) Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(7040, 0, WCF_Engine.Sections.Accounting, My_Page_ID, {sAmt}, {d.Auto_Num}, Nothing)
    End Sub
    Private Sub menu__Deposit__Change_Deposit_Date(sender As Object, e As EventArgs)
        Deposit__Change_Date(CType(CType(sender, MenuItem).Tag, Accounting.Deposit__Detail), True)
    End Sub
    Private Sub menu__Deposit__Change_Payperoid_Date(sender As Object, e As EventArgs)
        Deposit__Change_Date(CType(CType(sender, MenuItem).Tag, Accounting.Deposit__Detail), False)
    End Sub
    ''' <summary>
    ''' 7060 carries the new date and "1" for the entered date, "0" for the pay-period date.
    ''' </summary>
    Private Sub Deposit__Change_Date(ByVal d As Accounting.Deposit__Detail, ByVal isDeposit_Date As Boolean)
        ' The box starts with the entry's current date of the chosen kind.
        Dim dOld As Date = If(isDeposit_Date, d.DateTime_Entered, d.Pay_Period)
        Dim sDate As String = InputBox("Enter the new " & If(isDeposit_Date, "date", "pay period date") & ".", d.Amount_Cash.ToString("c"), dOld.ToShortDateString).Trim
        ' Text that is not a date, including the empty string from Cancel, sends nothing.
        If Not IsDate(sDate) Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(7060, 0, WCF_Engine.Sections.Accounting, My_Page_ID, {Date_TS.SDT(CDate(sDate)), If(isDeposit_Date, "1", "0")}, {d.Auto_Num}, Nothing)
    End Sub
    Private Sub menu__Deposit__Delete(sender As Object, e As EventArgs)
        Dim d As Accounting.Deposit__Detail = CType(CType(sender, MenuItem).Tag, Accounting.Deposit__Detail)
        ' Deleting needs a Yes in the confirmation box.
        If MessageBox.Show("Delete " & d.get_Action_Title & " of " & d.Amount_Cash.ToString("c") & " on " & d.DateTime_Entered.ToShortDateString & "?", "Delete Entry", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(7020, 0, WCF_Engine.Sections.Accounting, My_Page_ID, Nothing, {d.Auto_Num}, Nothing)
    End Sub

    Private Sub buttExport_Deposits_Click(sender As Object, e As EventArgs) Handles buttExport_Deposits.Click
        ' The export takes the deposits grid as shown, titled with the current date-range text.
        Export_PHASEOUT.v2(gxDeposits, "AccPayroll Pro Deposits", buttDate_Range.Text, "", False, False, False, False)
    End Sub
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Export_PHASEOUT.v2(gxDandE, "AccPayroll Pro Deposits & Expenses", buttDate_Range.Text, "", False, False, False, False)
    End Sub

    ''' <summary>
    ''' Saved only once setup has finished, so splitter moves made while the form is loading do not
    ''' overwrite the stored size.
    ''' </summary>
    Private Sub SplitContainer2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer2.SplitterMoved
        ' Load restores this size; moves made while loading are not saved.
        If Not isSetup Then Exit Sub
        Settingsx.Accounting.Deposit_Size = SplitContainer2.Panel2.Height
        Settingsx.Mgr.Save()
    End Sub
#End Region

#Region "Authorized adjustments"
    ''' <summary>
    ''' The saved order of the AA columns (Settingsx.Accounting.Column__Auth_Adjustments: titles, each
    ''' ended by "*"), into slots 1 to 6.
    ''' </summary>
    Private Sub AA__Setup()
        ' Reads up to six titles from the saved order and numbers them 1 to 6 in the order they
        ' are stored. Each title is taken with Cut at "*", and the loop also stops once six slots
        ' are filled.
        Auth_Adjustments__Order.Clear()
        Dim s As String = Settingsx.Accounting.Column__Auth_Adjustments & ""
        Dim slot As Integer = 0
        Do Until String.IsNullOrEmpty(s) OrElse slot = 6
            slot += 1
            Auth_Adjustments__Order.Add(New AA_Order_Detail With {.Title = Cut(s, "*"), .Slot = slot})
        Loop
    End Sub

    ''' <summary>
    ''' Refills the adjustments from the selected master account, gives the first six an AA column
    ''' (those in the saved order keep their slots) and lists them under Authorized Adjustments for
    ''' editing.
    ''' </summary>
    Private Sub AA__Load()
        ' Every slot is emptied first, so columns from the previous account do not carry over.
        Auth_Adjustments.Clear()
        For i As Integer = 0 To AA_Slot.GetUpperBound(0)
            AA_Slot(i) = Nothing
        Next
        If Not IsNothing(Selected_MA) Then
            Dim s As String = Selected_MA.Auth_Adjustments & ""
            ' The loop ends only once the account's settings string is empty.
            Do Until String.IsNullOrEmpty(s)
                Dim a As New Accounting.Auth_Adjustment__Detail
                a.Decompile_Setting(s)
                Auth_Adjustments.Add(a)
            Loop
        End If

        ' A saved slot is kept only when the account still has an adjustment of that title.
        For Each o In Auth_Adjustments__Order
            If Auth_Adjustments.Exists(Function(a) a.Title = o.Title) Then AA_Slot(o.Slot) = o
        Next
        Dim nextSlot As Integer = 1
        ' Adjustments without a saved slot fill the lowest free slots in the account's order. Any
        ' beyond six get no column. Example: with the saved order Fuel in slot 1 and Tip in slot
        ' 2, and an account that has Tip and Bonus, Tip keeps slot 2 and Bonus takes slot 1.
        For Each a In Auth_Adjustments
            If AA_Slot.Any(Function(x) Not IsNothing(x) AndAlso x.Title = a.Title) Then Continue For
            Do While nextSlot <= 6 AndAlso Not IsNothing(AA_Slot(nextSlot))
                nextSlot += 1
            Loop
            If nextSlot > 6 Then Exit For
            AA_Slot(nextSlot) = New AA_Order_Detail With {.Title = a.Title, .Slot = nextSlot}
        Next
        ' The job grid and its totals grid get the same AA columns. An empty slot's column is
        ' hidden and keeps its AA-number caption.
        For c As Integer = 1 To 6
            For Each g As Janus.Windows.GridEX.GridEX In {gxDetails, gxDetails__Total}
                g.RootTable.Columns("AA" & c).Visible = Not IsNothing(AA_Slot(c))
                g.RootTable.Columns("AA" & c).Caption = If(IsNothing(AA_Slot(c)), "AA" & c, AA_Slot(c).Title)
            Next
        Next

        ' New Entry and its separator stay first.
        While AuthorizedAdjustmentsToolStripMenuItem.DropDownItems.Count > 2
            AuthorizedAdjustmentsToolStripMenuItem.DropDownItems.RemoveAt(2)
        End While
        ' Every adjustment is listed for editing, including any without a column. Each item's Tag
        ' carries the adjustment ID that menu__AA__Edit looks up.
        For Each a In Auth_Adjustments
            AuthorizedAdjustmentsToolStripMenuItem.DropDownItems.Add(a.Title, Nothing, AddressOf menu__AA__Edit).Tag = a.ID
        Next

        ' Rows are rebuilt, keeping the selection, so the AA cells follow the new slots.
        Refresh_Detail_List(True, False)
    End Sub

    ''' <summary>
    ''' Looks up an adjustment by ID. Nothing means it is no longer in the list.
    ''' </summary>
    Private Function get_Auth_Adj(ByVal ID As Guid) As Accounting.Auth_Adjustment__Detail
        For Each a In Auth_Adjustments
            If a.ID = ID Then Return a
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' The master account's adjustment of this title, as an item whose Auth_Set it is.
    ''' </summary>
    Private Function get_Auth_Adj(ByVal Title As String) As Accounting.Auth_Adjustment_Item__Detail
        ' Returns a new item wrapping the first adjustment with that title. Nothing means the
        ' account has none by that title.
        For Each a In Auth_Adjustments
            If a.Title = Title Then Return New Accounting.Auth_Adjustment_Item__Detail With {.Title = a.Title, .Auth_Set = a}
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' New (5500), changed (5510) and deleted (5520) adjustments of the master account; the replies
    ''' update the list.
    ''' </summary>
    Private Sub AA__Send(ByVal Header As Integer, ByVal a As Accounting.Auth_Adjustment__Detail)
        ' Needs a chosen account. The adjustment goes in its setting form, and the account number
        ' and this page's ID go with it.
        If IsNothing(Selected_MA) Then Exit Sub
        WCF_Engine.SendData(Header, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {a.Compile_Setting}, {Selected_MA.AutoNum, My_Page_ID}, Nothing)
    End Sub
    Private Sub menuitemNewAuthAdj_Click(sender As Object, e As EventArgs) Handles menuitemNewAuthAdj.Click
        ' The dialog is given the current list. Only OK sends the new adjustment.
        Dim f As New frm_Auth_Adjustment__Item(Auth_Adjustments)
        If f.ShowDialog = DialogResult.OK Then AA__Send(5500, f.Selected_Adj)
    End Sub
    Private Sub menu__AA__Edit(sender As Object, e As EventArgs)
        ' The ID comes from the menu item's Tag. An adjustment that has since been removed does
        ' nothing.
        Dim a As Accounting.Auth_Adjustment__Detail = get_Auth_Adj(CType(CType(sender, ToolStripItem).Tag, Guid))
        If IsNothing(a) Then Exit Sub
        AA__Edit(a)
    End Sub
    ''' <summary>
    ''' OK sends the edited adjustment as a change. Ignore deletes the original one. Any other
    ''' result sends nothing.
    ''' </summary>
    Private Sub AA__Edit(ByVal a As Accounting.Auth_Adjustment__Detail)
        Dim f As New frm_Auth_Adjustment__Item(Auth_Adjustments, a.Compile_Setting)
        Select Case f.ShowDialog
            Case DialogResult.OK : AA__Send(5510, f.Selected_Adj)
            Case DialogResult.Ignore : AA__Send(5520, a)
        End Select
    End Sub

    ''' <summary>
    ''' Lanmenix jobs are settled through the "Lanmenix" adjustment (Lanmenix_Cleanup): Setup
    ''' creates or edits it, Disable deletes it.
    ''' </summary>
    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click
        ' An adjustment with this title that already exists is edited instead of being added a
        ' second time.
        Dim a As Accounting.Auth_Adjustment__Detail = Auth_Adjustments.Find(Function(x) x.Title = "Lanmenix")
        If Not IsNothing(a) Then AA__Edit(a) : Exit Sub

        ' A new adjustment starts with a fresh ID and an empty amount, and is sent only if the
        ' dialog returns OK.
        Dim n As New Accounting.Auth_Adjustment__Detail With {.Title = "Lanmenix", .ID = Guid.NewGuid, .Amount = ""}
        Dim f As New frm_Auth_Adjustment__Item(Auth_Adjustments, n.Compile_Setting)
        If f.ShowDialog = DialogResult.OK Then AA__Send(5500, f.Selected_Adj)
    End Sub
    Private Sub DisableToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableToolStripMenuItem.Click
        ' Tells the user when there is nothing to remove. Removal needs a Yes.
        Dim a As Accounting.Auth_Adjustment__Detail = Auth_Adjustments.Find(Function(x) x.Title = "Lanmenix")
        If IsNothing(a) Then MessageBox.Show("Lanmenix is not set up.") : Exit Sub
        If MessageBox.Show("Remove the Lanmenix adjustment?", "Lanmenix", MessageBoxButtons.YesNo) = DialogResult.Yes Then AA__Send(5520, a)
    End Sub
#End Region

#Region "Menus and buttons"
    ''' <summary>
    ''' Shows or hides columns of both job grids and keeps the choice in the accounting settings.
    ''' </summary>
    Private Sub Column__Toggle(ByVal mi As ToolStripMenuItem, ByRef Setting As Boolean, ByVal ParamArray Columns() As String)
        ' The menu check, the setting and the columns change together. The setting is saved right
        ' away, and both the job grid and its totals grid follow it.
        mi.Checked = Not mi.Checked
        Setting = mi.Checked
        Settingsx.Mgr.Save()
        For Each c In Columns
            gxDetails.RootTable.Columns(c).Visible = mi.Checked
            gxDetails__Total.RootTable.Columns(c).Visible = mi.Checked
        Next
    End Sub
    Private Sub QuotedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuotedToolStripMenuItem.Click
        Column__Toggle(QuotedToolStripMenuItem, Settingsx.Accounting.Column__Quoted, "Quoted")
    End Sub
    Private Sub PayVsInvoicedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PayVsInvoicedToolStripMenuItem.Click
        Column__Toggle(PayVsInvoicedToolStripMenuItem, Settingsx.Accounting.Column__PayPercent, "Pay%")
    End Sub
    Private Sub LaborPayVsInvoicedLaborPercentageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaborPayVsInvoicedLaborPercentageToolStripMenuItem.Click
        Column__Toggle(LaborPayVsInvoicedLaborPercentageToolStripMenuItem, Settingsx.Accounting.Column__LaborPercent, "Labor%")
    End Sub
    Private Sub HolHazPayHolHazToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HolHazPayHolHazToolStripMenuItem.Click
        Column__Toggle(HolHazPayHolHazToolStripMenuItem, Settingsx.Accounting.Column__HolHaz, "HolHaz")
    End Sub
    Private Sub OOAOOAPayOOAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OOAOOAPayOOAToolStripMenuItem.Click
        Column__Toggle(OOAOOAPayOOAToolStripMenuItem, Settingsx.Accounting.Column__OOA, "OOA")
    End Sub
    Private Sub POToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles POToolStripMenuItem.Click
        Column__Toggle(POToolStripMenuItem, Settingsx.Accounting.Column__PO, "PO")
    End Sub
    Private Sub Column__Service_Labor_Click(sender As Object, e As EventArgs) Handles Column__Service_Labor.Click
        Column__Toggle(Column__Service_Labor, Settingsx.Accounting.Column__Service_Labor, "Service Labor", "Service Labor Pay")
    End Sub
    Private Sub PartsTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartsTaxedToolStripMenuItem.Click
        Column__Toggle(PartsTaxedToolStripMenuItem, Settingsx.Accounting.Column__Parts_Taxed, "Parts (Taxed)")
    End Sub
    Private Sub PartsNonTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartsNonTaxedToolStripMenuItem.Click
        Column__Toggle(PartsNonTaxedToolStripMenuItem, Settingsx.Accounting.Column__Parts_Non_Taxed, "Parts (Non-Taxed)")
    End Sub
    Private Sub LaborTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaborTaxedToolStripMenuItem.Click
        Column__Toggle(LaborTaxedToolStripMenuItem, Settingsx.Accounting.Column__Labor_Taxed, "Labor (Taxed)")
    End Sub
    Private Sub LaborNonTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaborNonTaxedToolStripMenuItem.Click
        Column__Toggle(LaborNonTaxedToolStripMenuItem, Settingsx.Accounting.Column__Labor_Non_Taxed, "Labor (Non-Taxed)")
    End Sub
    Private Sub SurchargeTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SurchargeTaxedToolStripMenuItem.Click
        Column__Toggle(SurchargeTaxedToolStripMenuItem, Settingsx.Accounting.Column__Surcharge_Taxed, "Surcharge (Taxed)")
    End Sub
    Private Sub SurchangeNonTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SurchangeNonTaxedToolStripMenuItem.Click
        Column__Toggle(SurchangeNonTaxedToolStripMenuItem, Settingsx.Accounting.Column__Surcharge_Non_Taxed, "Surcharge (Non-Taxed)")
    End Sub
    Private Sub PartsLaborSurchargeTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartsLaborSurchargeTaxedToolStripMenuItem.Click
        Column__Toggle(PartsLaborSurchargeTaxedToolStripMenuItem, Settingsx.Accounting.Column__Parts_Labor_Surcharge_Taxed, "Parts/Labor/Surcharge (Taxed)")
    End Sub
    Private Sub PartsLaborSurchargeNonTaxedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PartsLaborSurchargeNonTaxedToolStripMenuItem.Click
        Column__Toggle(PartsLaborSurchargeNonTaxedToolStripMenuItem, Settingsx.Accounting.Column__Parts_Labor_Surcharge_Non_Taxed, "Parts/Labor/Surcharge (Non-Taxed)")
    End Sub
    Private Sub TechNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TechNameToolStripMenuItem.Click
        Column__Toggle(TechNameToolStripMenuItem, Settingsx.Accounting.Column__Tech_Assigned, "Tech")
    End Sub
    Private Sub CompletedDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompletedDateToolStripMenuItem.Click
        Column__Toggle(CompletedDateToolStripMenuItem, Settingsx.Accounting.Column__DT_Completed, "DT Completed")
    End Sub
    Private Sub CreditCardAuthToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreditCardAuthToolStripMenuItem.Click
        Column__Toggle(CreditCardAuthToolStripMenuItem, Settingsx.Accounting.Column__Credit_Last_4, "CC L4")
    End Sub

    ''' <summary>
    ''' Flips the menu check and stores it in the setting, then saves.
    ''' </summary>
    Private Sub Option__Toggle(ByVal mi As ToolStripMenuItem, ByRef Setting As Boolean)
        mi.Checked = Not mi.Checked
        Setting = mi.Checked
        Settingsx.Mgr.Save()
    End Sub
    Private Sub AutoReCalOnPendingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoReCalOnPendingToolStripMenuItem.Click
        Option__Toggle(AutoReCalOnPendingToolStripMenuItem, Settingsx.Accounting.ReCal_On_Pending)
    End Sub
    Private Sub DisableAutoShiftTaxable_Click(sender As Object, e As EventArgs) Handles DisableAutoShiftTaxable.Click
        Option__Toggle(DisableAutoShiftTaxable, Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable)
    End Sub
    Private Sub NoPromptAndRollRightClickMenuOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoPromptAndRollRightClickMenuOptionsToolStripMenuItem.Click
        Option__Toggle(NoPromptAndRollRightClickMenuOptionsToolStripMenuItem, Settingsx.Accounting.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem)
    End Sub
    Private Sub ClearOOAOnAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearOOAOnAccountsToolStripMenuItem.Click
        Option__Toggle(ClearOOAOnAccountsToolStripMenuItem, Settingsx.Accounting.Clear_OOA_On_Accounts__Non_Public)
    End Sub

    ''' <summary>
    ''' The second argument is passed as 1. When zero or several locations are chosen, 0 is passed
    ''' as the location.
    ''' </summary>
    Private Sub TaxAreasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TaxAreasToolStripMenuItem.Click
        ' The tax-area section of the location screen, on the selected location when there is one.
        PRIRELOR.Location.Locations.Open_Locations(If(Selected_Loc_IDs.Count = 1, Selected_Loc_IDs(0), 0), 1)
    End Sub

    ''' <summary>
    ''' Checks the card payments of the selected pay period against the processors (frm_Verify); its
    ''' matches are confirmed like the Confirm Call menu, and a highlighted job is focused here.
    ''' </summary>
    Private Sub buttConfirmer_Click(sender As Object, e As EventArgs) Handles buttConfirmer.Click
        If IsNothing(Selected_MA) OrElse IsNothing(Selected_Pay_Period) Then Exit Sub
        ' One verify window is reused while it is open. The handlers are attached only when it is
        ' created, so events are never handled twice.
        If IsNothing(Verify) OrElse Verify.IsDisposed Then
            ' The window gets this form's Working_Jobs list itself, with the chosen tech's ID or
            ' an empty string when no tech is chosen.
            Verify = New frm_Verify(Selected_MA, Selected_Pay_Period, If(IsNothing(Selected_Tech), "", Selected_Tech.ID), Working_Jobs)
            AddHandler Verify.Push_To_Pending, AddressOf Verify__Push_To_Pending
            AddHandler Verify.Highlight_Job, AddressOf Focus_Call
        End If
        Verify.Show()
        Verify.BringToFront()
    End Sub
    ''' <summary>
    ''' Only matched jobs that are loaded and still unconfirmed are gathered. They go through
    ''' Confirm_Call with Completed, the same path as the Confirm Call menu, and nothing is called
    ''' when none qualify.
    ''' </summary>
    Private Sub Verify__Push_To_Pending(ByVal CCLst As List(Of Accounting.CC.CC__Detail), ByVal sender As ucCC_Lookup)
        menu__Selected_Jobs.Clear()
        For Each charge As Accounting.CC.CC__Detail In CCLst
            Dim w As Accounting.ACall__Detail = get_Call(charge.Call_UID)
            If Not IsNothing(w) AndAlso w.Process_Flag = Accounting.Process_Flags.UnConfirmed Then menu__Selected_Jobs.Add(w)
        Next
        If menu__Selected_Jobs.Count > 0 Then Confirm_Call(Accounting.Process_Flags.Completed)
    End Sub

    Private Sub SquareToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SquareToolStripMenuItem.Click
        If IsNothing(Selected_MA) Then Exit Sub
        ' One lookup window is reused while it is open, and it is given the tech tallies as they
        ' stand at creation.
        If IsNothing(Square_Lookups) OrElse Square_Lookups.IsDisposed Then Square_Lookups = New frm_Square_Lookup(Selected_MA, Selected_Pay_Period, Tech_Totals)
        Square_Lookups.Show()
        Square_Lookups.BringToFront()
    End Sub
    Private Sub ScanPayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScanPayToolStripMenuItem.Click
        If IsNothing(Selected_MA) Then Exit Sub
        ' Created only when no lookup window is open, with the chosen tech's ID or an empty
        ' string.
        If IsNothing(ScanPay_Lookups) OrElse ScanPay_Lookups.IsDisposed Then
            ScanPay_Lookups = New frm_ScanPay_Lookup(Selected_MA, Selected_Pay_Period, If(IsNothing(Selected_Tech), "", Selected_Tech.ID), Working_Jobs)
        End If
        ScanPay_Lookups.Show()
        ScanPay_Lookups.BringToFront()
    End Sub

    ''' <summary>
    ''' How the pay of the shown jobs was made up, by labor group.
    ''' </summary>
    Private Sub PayBreakdownToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PayBreakdownToolStripMenuItem.Click
        ' The breakdown window is reused while it is open, and is filled with the jobs the grid
        ' shows.
        If IsNothing(Pay_Breakdown) OrElse Pay_Breakdown.IsDisposed Then Pay_Breakdown = New frm_PayBreakdown
        Pay_Breakdown.Show()
        Pay_Breakdown.BringToFront()
        Dim Jobs As New List(Of Accounting.ACall__Detail)
        For Each r In gxDetails.GetRows
            Dim w As Accounting.ACall__Detail = get_Call(CType(r.Cells("CallUID").Value, Guid))
            If Not IsNothing(w) Then Jobs.Add(w)
        Next
        Pay_Breakdown.Show_Jobs(Jobs)
        ' Marks the breakdown as filled and enables its export item.
        Pay_Breakdown__Active = True
        PayBreakdownToolStripMenuItem1.Text = "Pay Breakdown"
        PayBreakdownToolStripMenuItem1.Enabled = True
    End Sub
    Private Sub PayBreakdownToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PayBreakdownToolStripMenuItem1.Click
        ' Exports only when a filled breakdown window is still open.
        If Not Pay_Breakdown__Active OrElse IsNothing(Pay_Breakdown) OrElse Pay_Breakdown.IsDisposed Then Exit Sub
        Export_PHASEOUT.v2(Pay_Breakdown.gx, "AccPayroll Pro Pay Breakdown", buttDate_Range.Text, "", False, False, False, False)
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        MessageBox.Show("The collected amount does not match the quoted amount.  example; Job quoted for $59.95, tech collects $55.95 in cash.")
    End Sub
#End Region

    Private Sub PayPeriodSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PayPeriodSetupToolStripMenuItem.Click
        ' Process.Start is handed a web address, which the system opens with its default handler.
        Process.Start("https://youtu.be/mb_uMmTtP04")
    End Sub

End Class

Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Threading.Tasks
Imports Janus.Windows.CalendarCombo
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

    Private Sub buttUpdateComments_Click(sender As Object, e As EventArgs) Handles buttUpdateComments.Click
        ' Without a selected deposit there is nothing to attach the comment to. The button stays
        ' disabled after the send; this handler never turns it back on.
        If Selected_Deposit = 0 Then Exit Sub
        buttUpdateComments.Enabled = False
        WCF_Engine.SendData(7030, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {txtComments.Text.Trim}, {Selected_Deposit}, Nothing)
    End Sub

    Private Sub buttReCalLS_Click(sender As Object, e As EventArgs) Handles buttReCalLS.Click
        ' Only locksmith calls whose Process_Flag matches the current view are recalculated, using
        ' the two pay options from the menu. The lists are refreshed once after the loop rather
        ' than once per call.
        For Each c In Working_Jobs
            If Task_Is_Locksmith(c.Task) = True AndAlso c.Process_Flag = Current_View Then
                c.BasePay = Nothing
                Payroll.Calculate_Pay(c, True, DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)
                Change_Range(c, False)
            End If
        Next
        Refresh_Changes()
        Refresh_DetailList()
    End Sub

    Private Sub buttAuthAdj_Click(sender As Object, e As EventArgs) Handles buttAuthAdj.Click

    End Sub
    Private Sub buttAuthAdj_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAuthAdj.MouseUp
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Auth Adjustments")
        Dim mRemoveMe As New MenuItem("*Remove*")
        Dim aa As Accounting.Auth_Adjustment__Detail

        Dim s As String = My.Settings.Auth_Adjustments
        ' The separator under the header is added only when saved adjustments exist; for an empty
        ' string the GoTo skips it.
        If s = "" Then GoTo jump_here
        cm.MenuItems.Add("-")
jump_here:
        Do Until s = ""
            aa = New Accounting.Auth_Adjustment__Detail
            aa.Decompile_Call(s)

            ' The titles only list the saved adjustments; a call's own menu (Change ? > Auth Adjustment)
            ' assigns them.
            cm.MenuItems.Add(aa.Title & IIf(aa.Affect_Gross, " (Adj Labor)", ""))

            ' The remove submenu gets the bare title, without the Adj Labor suffix, so
            ' Remove_Auth_Adjustment can compare sender.Text to the title directly.
            mRemoveMe.MenuItems.Add(aa.Title, AddressOf Remove_Auth_Adjustment)
        Loop
        cm.MenuItems.Add("-")
        cm.MenuItems.Add("*Add New*", AddressOf New_Auth_Adjustment)
        cm.MenuItems.Add(mRemoveMe)

        ' The menu opens on any mouse button release, at the pointer position inside the button.
        cm.Show(sender, e.Location)
    End Sub


    ''' <summary>
    ''' The saved string is rebuilt without every entry whose title equals the clicked item's text.
    ''' Auth_Adjustments is refilled from what remains, and saved to the location when one is pulled.
    ''' </summary>
    Private Sub Remove_Auth_Adjustment(sender As MenuItem, e As EventArgs)
        Dim s As String = My.Settings.Auth_Adjustments
        Dim aa As Accounting.Auth_Adjustment__Detail
        Dim r As String = ""
        ' With a location pulled, the list also holds the location's adjustments (AA__Load), and
        ' aa__Save has emptied the settings copy, so the list is what is rebuilt.
        If Not IsNothing(Selected_Location) Then
            s = ""
            For Each aa In Auth_Adjustments
                s &= aa.Compile_Call
            Next
        End If
        Auth_Adjustments.Clear()

        Do Until s = ""
            aa = New Accounting.Auth_Adjustment__Detail
            aa.Decompile_Call(s)

            ' Every entry with the clicked title is dropped, not just the first; each remaining
            ' entry is both re-encoded into r and re-added to the list.
            If aa.Title = sender.Text Then GoTo skip_sub_engine
            r &= aa.Compile_Call
            Auth_Adjustments.Add(aa)
skip_sub_engine:
        Loop

        ' Without a location, r becomes the new settings string and aa__Save returns at once. With
        ' a location, aa__Save writes the list there and empties the settings string again.
        My.Settings.Auth_Adjustments = r
        My.Settings.Save()
        aa__Save()

    End Sub
    Private Sub New_Auth_Adjustment(sender As Object, e As EventArgs)
        Dim aa As New Accounting.Auth_Adjustment__Detail
        ' Colons and angle brackets are stripped from the title before it is stored. A cancelled
        ' or blank InputBox gives an empty title, and nothing is added.
        aa.Title = InputBox("Enter name of the new Auth Adjustment", "New Auth Adjustment").Replace(":", "").Replace("<", "").Replace(">", "").Trim
        If aa.Title = "" Then Exit Sub
        ' Answering Yes sets Affect_Gross, which puts the amount in the labor total in
        ' Refresh__Auth_Adjustments and shows as (Adj Labor) in the menu.
        aa.Affect_Gross = MessageBox.Show("Do you want this adjustment to affect Labor?", "New Auth Adjustment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes

        ' Only the settings string and the in-memory list receive the new entry; aa__Save is not
        ' called from this method.
        My.Settings.Auth_Adjustments &= aa.Compile_Call
        My.Settings.Save()
        Auth_Adjustments.Add(aa)
    End Sub
    Private Sub Change__Auth_Adjustment__Remove(sender As Object, e As EventArgs)
        Dim sAuth As String = sender.Text
        ' Menu text may carry the Adj Labor suffix, and a colon followed by more text; both are
        ' cut so only the title remains. For example, "Discount: $5" becomes "Discount".
        If sAuth.Contains(" (Adj Labor)") Then sAuth = sAuth.Substring(0, sAuth.IndexOf(" (Adj Labor)")).Trim
        If sAuth.Contains(":") Then sAuth = sAuth.Substring(0, sAuth.IndexOf(":")).Trim
        Dim aa As Accounting.Auth_Adjustment__Detail

        Dim sData As String
        Dim r As String = ""
        For Each c In Working_Jobs
            ' The call is found by the UID in column 30 of the first selected row; the method
            ' stops after the first matching call.
            If c.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                sData = c.Auth_Adj
                Dim temp As New Accounting.Auth_Adjustment__Detail
                Do Until sData = ""
                    aa = New Accounting.Auth_Adjustment__Detail
                    aa.Decompile_Call(sData)

                    ' Every other record is rebuilt into r. If several records share the title,
                    ' all of them are removed and each one's amount is added back.
                    If aa.Title = sAuth Then
                        ' For a Reduce_Labor entry, the labor taken off by Auth_Adj__Apply is
                        ' given back: an entry of 20 on a Labor of 180 returns Labor to 200.
                        temp.Decompile_Call(aa.Compile_Call)
                        If temp.Reduce_Labor Then
                            c.Labor += temp.Amount
                        End If
                    Else
                        r &= aa.Compile_Call
                    End If
                Loop
                ' The call keeps only the entries that did not match; when r is empty, all of its
                ' adjustments are cleared.
                c.Auth_Adj = r

                ' Pay is recomputed from the restored Labor, and the row's adjustment, labor, pay,
                ' parts and percent columns are then redrawn the same way Auth_Adj__Apply does it.
                Payroll.Refresh__Labor_Paid(c)
                c.Pay = Payroll.Get_Gross(c)

                Dim _Adj_NoLabor__calls As Double = 0
                Dim _Adj_Labor__calls As Double = 0
                ' Both totals start at zero because Refresh__Auth_Adjustments adds to them. The
                ' fresh AAB_Detail has no Selected title, so its tally is not used.
                Refresh__Auth_Adjustments(c, _Adj_NoLabor__calls, _Adj_Labor__calls, New AAB_Detail)


                ' A total of zero or less leaves the column blank.
                lvCalls.SelectedItems(0).SubItems(24).Text = IIf(_Adj_NoLabor__calls > 0, _Adj_NoLabor__calls.ToString("c"), "")
                lvCalls.SelectedItems(0).SubItems(26).Text = IIf(_Adj_Labor__calls > 0, _Adj_Labor__calls.ToString("c"), "")

                lvCalls.SelectedItems(0).SubItems(12).Text = c.Labor_Total & "/" & c.Labor_Paid
                lvCalls.SelectedItems(0).SubItems(13).Text = CStr(c.Pay)
                lvCalls.SelectedItems(0).SubItems(11).Text = IIf(c.Parts_Paid = 0, c.Parts_Total, c.Parts_Total & "/" & c.Parts_Paid)

                lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(c)
                Change_Call(c, False)
                Exit Sub
            End If
        Next
    End Sub
    Private Sub Change__Auth_Adjustment(sender As Object, e As EventArgs)
        Dim sAuth As String = sender.Text
        If sAuth.Contains(" (Adj Labor)") Then sAuth = sAuth.Replace(" (Adj Labor)", "").Trim
        Dim aa As Accounting.Auth_Adjustment__Detail
        ' When the GoTo jumps out, the For Each leaves aa on the matching entry. Falling through
        ' means no saved adjustment has this title.
        For Each aa In Auth_Adjustments
            If aa.Title = sAuth Then
                GoTo found_auth_adj
            End If
        Next
        Exit Sub

found_auth_adj:
        Dim aa_Copy As New Accounting.Auth_Adjustment__Detail
        ' A copy is applied so that any Amount filled in by Auth_Adj__Apply, from an InputBox or a
        ' percentage, stays off the saved entry in Auth_Adjustments.
        aa_Copy.Decompile_Call(aa.Compile_Call)

        For Each c In Working_Jobs
            If c.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                Auth_Adj__Apply(aa_Copy, c, sAuth, False)
                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Auth_Adj__Apply(ByRef aa As Accounting.Auth_Adjustment__Detail, ByRef w As Accounting.ACall__Detail, sAuth As String, dont_update_call As Boolean)
        ' A saved entry without an amount asks for one each time it is applied; a cancelled or
        ' blank answer applies nothing.
        If aa.Amount = "" Then
            aa.Amount = InputBox(sAuth & ControlChars.NewLine & "Enter Amount", "Apply Auth Adj").Trim
        End If
        If aa.Amount = "" Then Exit Sub
        ' An entry whose title, wrapped in asterisks, already appears in the call's string is not
        ' applied a second time.
        If w.Auth_Adj.Contains("*" & aa.Title & "*") Then Exit Sub
        ' The new entry plus the call's existing adjustment string may not exceed 100 characters.
        If aa.Compile_Call.Length + w.Auth_Adj.Length > 100 Then
            MessageBox.Show(w.CustomerName & " can not hold any more Auth Adjustments")
            Exit Sub
        End If
        If aa.Reduce_Labor Then
            ' When Percentage is Nothing, the entered Amount is kept. Otherwise the amount is a
            ' share of the chosen base: a Percentage of 0.1 on a Labor_Total of 200 gives 20, and
            ' Labor then drops by 20.
            If aa.Percentage <> Nothing Then
                Select Case aa.Get_Based_On()
                    Case Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG
                        aa.Amount = (aa.Percentage * w.Labor_plus_Parts_mins_CoG)
                    Case Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced
                        aa.Amount = (aa.Percentage * w.Payment)
                    Case Auth_Adjustment__Detail.Based_On__Types.Labor
                        aa.Amount = (aa.Percentage * w.Labor_Total)
                End Select
            End If
            ' Only Reduce_Labor entries lower Labor; other entries are just recorded and counted
            ' in the totals.
            w.Labor -= aa.Amount
        End If
        ' The stored entry carries the computed Amount, which Change__Auth_Adjustment__Remove
        ' later adds back to Labor.
        w.Auth_Adj &= aa.Compile_Call
        Payroll.Refresh__Labor_Paid(w)
        w.Pay = Payroll.Get_Gross(w)

        Dim _Adj_NoLabor__calls As Double = 0
        Dim _Adj_Labor__calls As Double = 0
        Refresh__Auth_Adjustments(w, _Adj_NoLabor__calls, _Adj_Labor__calls, New AAB_Detail)

        ' All row updates go to the first selected row, so w must be the call shown there.
        lvCalls.SelectedItems(0).SubItems(24).Text = IIf(_Adj_NoLabor__calls > 0, _Adj_NoLabor__calls.ToString("c"), "")
        lvCalls.SelectedItems(0).SubItems(26).Text = IIf(_Adj_Labor__calls > 0, _Adj_Labor__calls.ToString("c"), "")

        lvCalls.SelectedItems(0).SubItems(12).Text = w.Labor_Total & "/" & w.Labor_Paid
        lvCalls.SelectedItems(0).SubItems(13).Text = CStr(w.Pay)
        lvCalls.SelectedItems(0).SubItems(11).Text = IIf(w.Parts_Paid = 0, w.Parts_Total, w.Parts_Total & "/" & w.Parts_Paid)

        lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(w)
        ' Passing True skips Change_Call; the caller in this class passes False.
        If dont_update_call = False Then
            Change_Call(w, False)
        End If

    End Sub
    ''' <summary>
    ''' The breakdown of one adjustment over the listed calls (as v6's frm_Accounting.AAB_Detail),
    ''' with the sum of its stored amounts.
    ''' </summary>
    Public Class AAB_Detail
        ''' <summary>
        ''' The title to tally; entries with any other title leave the record unchanged.
        ''' </summary>
        Public Selected As String
        ''' <summary>
        ''' Count of the call's entries whose title matches Selected.
        ''' </summary>
        Public NumOfAdjCalls As Integer
        ''' <summary>
        ''' Holds the one amount shared by every matching entry, or -1 once two amounts differ.
        ''' </summary>
        Public Adj_Rate As Double
        Public Fig1 As Double
        ''' <summary>
        ''' Sum of Labor_Total over the matching entries.
        ''' </summary>
        Public Labor As Double
        Public Fig2 As Double
        Public Result1 As Double
        ''' <summary>
        ''' Sum of Labor_Total less each matching entry's labor-affecting amount.
        ''' </summary>
        Public LaborForPay As Double
        Public PayRate As String
        Public Result2 As Double
        Public Adj_Total As Double
    End Class
    ''' <summary>
    ''' Decodes each entry in the call's Auth_Adj string and adds its value to the labor or the
    ''' non-labor total, chosen by Affect_Gross. Percentage entries are worked out from their base
    ''' at the time of the call; other entries use the stored Amount through cmv. The ByRef totals
    ''' are added to, not reset, so callers start them at zero.
    ''' </summary>
    Private Sub Refresh__Auth_Adjustments(ByRef w As Accounting.ACall__Detail, ByRef Auth_Adj__NoLabor As Double, ByRef Auth_Adj__Labor As Double, ByRef AAB As AAB_Detail)
        Dim sData As String
        Dim aa As Accounting.Auth_Adjustment__Detail

        Dim _Adj__Labor As Double = 0
        Dim _Adj__NoLabor As Double = 0

        sData = w.Auth_Adj
        Do Until sData = ""
            ' Both figures are reset for each entry, so an entry that fits no Based_On case adds
            ' nothing.
            _Adj__Labor = 0
            _Adj__NoLabor = 0

            aa = New Accounting.Auth_Adjustment__Detail
            aa.Decompile_Call(sData)

            If aa.Affect_Gross Then
                If aa.Amt_Percentage Then
                    Select Case aa.Get_Based_On()
                        Case Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG
                            _Adj__Labor = aa.Percentage * w.Labor_plus_Parts_mins_CoG
                        Case Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced
                            _Adj__Labor = aa.Percentage * w.Payment
                        Case Auth_Adjustment__Detail.Based_On__Types.Labor
                            _Adj__Labor = aa.Percentage * w.Labor_Total
                    End Select
                Else
                    _Adj__Labor = cmv(aa.Amount)
                End If
            Else
                If aa.Amt_Percentage Then
                    Select Case aa.Get_Based_On()
                        Case Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG
                            _Adj__NoLabor = aa.Percentage * w.Labor_plus_Parts_mins_CoG
                        Case Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced
                            _Adj__NoLabor = aa.Percentage * w.Payment
                        Case Auth_Adjustment__Detail.Based_On__Types.Labor
                            _Adj__NoLabor = aa.Percentage * w.Labor_Total
                    End Select
                Else
                    _Adj__NoLabor = cmv(aa.Amount)
                End If
            End If
            ' The AAB figures use the stored Amount text through Currency.Cleand, even for
            ' percentage entries whose bucket figure was recomputed above.
            If AAB.Selected = aa.Title Then
                AAB.NumOfAdjCalls += 1
                AAB.Adj_Total += Currency.Cleand(aa.Amount)
                ' Traced on amounts 25, 25 and 30, Adj_Rate becomes 25, stays 25, then becomes -1.
                ' Once set, -1 sticks for every later entry.
                If AAB.Adj_Rate > 0 AndAlso AAB.Adj_Rate <> Currency.Cleand(aa.Amount) Then AAB.Adj_Rate = -1
                If AAB.Adj_Rate <> -1 Then AAB.Adj_Rate = Currency.Cleand(aa.Amount)
                AAB.Labor += w.Labor_Total
                AAB.LaborForPay += w.Labor_Total - _Adj__Labor

            End If

            Auth_Adj__Labor += _Adj__Labor
            Auth_Adj__NoLabor += _Adj__NoLabor
        Loop
    End Sub

    Private Sub gxAuthAdjustments_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAuthAdjustments.FormattingRow

    End Sub
    Private Sub gxAuthAdjustments_SelectionChanged(sender As Object, e As EventArgs) Handles gxAuthAdjustments.SelectionChanged
        ' Delete and Update are enabled only while a grid row is selected.
        If gxAuthAdjustments.SelectedItems.Count = 0 Then
            buttaa_Delete.Enabled = False
            buttaa_Update.Enabled = False
            lblAuthAdj.Text = "Select or Create"
        Else
            lblAuthAdj.Text = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text
            buttaa_Delete.Enabled = True
            buttaa_Update.Enabled = True
        End If

    End Sub
    Private Sub buttaa_Update_Click(sender As Object, e As EventArgs) Handles buttaa_Update.Click
        If gxAuthAdjustments.SelectedItems.Count = 0 Then Exit Sub

        ' The selected row is matched to the list by both its Title and its Amount text.
        Dim SelectedAA As New Accounting.Auth_Adjustment__Detail
        SelectedAA.Title = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text
        SelectedAA.Amount = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Amount").Text
        For a = 0 To Auth_Adjustments.Count - 1
            Dim c = Auth_Adjustments(a)
            If c.Title = SelectedAA.Title AndAlso c.Amount = SelectedAA.Amount Then
                Dim af As New frm_Accounting__AuthAdj
                af.Selected_Adj = c
                af.Show_Adj()
                ' On Cancel the method returns without saving.
                If af.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                For b = 0 To Auth_Adjustments.Count - 1
                    ' The entry being edited is skipped, so keeping its own title does not count
                    ' as a duplicate.
                    If b = a Then Continue For
                    If Auth_Adjustments(b).Title = af.Selected_Adj.Title Then
                        MessageBox.Show("A Auth Adj with the title " & c.Title & " already exist.  Update Cancelled", "Update")
                        af.Dispose()
                        Exit Sub
                    End If
                Next
                aa__Save()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub aa__Save()
        ' With no location pulled, nothing is written, and list changes stay in memory only.
        If IsNothing(Selected_Location) Then
            Exit Sub
        End If
        Dim s As String = ""
        For Each a In Auth_Adjustments
            s &= a.Compile_Call
        Next
        ' The settings copy is emptied because the location now holds the list;
        ' Remove_Auth_Adjustment relies on this when it rebuilds from the list.
        My.Settings.Auth_Adjustments = ""
        Selected_Location.Auth_Adj = s
        ' The compiled list is sent under the location settings section, keyed by the location's
        ' Loc_ID.
        WCF_Engine.Send_Data__Phaseout(50000, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_Page_ID, {Selected_Location.Auth_Adj}, Nothing, Nothing)
        My.Settings.Save()
    End Sub

    Private Sub buttaa_Insert_Click(sender As Object, e As EventArgs) Handles buttaa_Insert.Click
        Dim frm As New frm_Accounting__AuthAdj
        ' Any result other than Cancel is taken as accepted; a title already in the list stops the
        ' insert.
        If frm.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            For Each c In Auth_Adjustments
                If c.Title = frm.Selected_Adj.Title Then
                    MessageBox.Show("A Auth Adj with the title " & c.Title & " already exist.  Insert Cancelled", "Insert")
                    frm.Dispose()
                    Exit Sub

                End If
            Next
            Auth_Adjustments.Add(frm.Selected_Adj)
            aa__Save()
        End If
    End Sub

    Private Sub buttaa_Delete_Click(sender As Object, e As EventArgs) Handles buttaa_Delete.Click
        If gxAuthAdjustments.SelectedItems.Count = 0 Then Exit Sub
        Dim sTitle As String = gxAuthAdjustments.SelectedItems(0).GetRow.Cells("Title").Text
        ' Only the first entry with the title is removed, and aa__Save runs even when none
        ' matched.
        For x = 0 To Auth_Adjustments.Count - 1
            If Auth_Adjustments.Item(x).Title = sTitle Then
                Auth_Adjustments.RemoveAt(x)
                Exit For
            End If
        Next
        aa__Save()
    End Sub

    Private Sub cmbFilter__Misc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter__Misc.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub cmbAAB__List_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAAB__List.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        MessageBox.Show("The collected amount does not match the quoted amount.  example; Job quoted for $59.95, tech collects $55.95 in cash.")
    End Sub

    Private Sub lvCalls_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvCalls.MouseDoubleClick
        ' A setting of 0 opens the payment change, with a blank-text MenuItem as sender; 1 fetches
        ' the invoice; any other value does nothing.
        If IDSS.Settingsx.Accounting.Double_Click_Default = 0 Then
            menu__ChangePayment(New MenuItem With {.Text = ""}, Nothing)
        ElseIf IDSS.Settingsx.Accounting.Double_Click_Default = 1 Then
            menu__Fetch_Invoice(Nothing, Nothing)
        End If
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint

    End Sub

    Private Sub TreatBatteryJobsAsLocksmithToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TreatBatteryJobsAsLocksmithToolStripMenuItem.Click
        ' Checked is flipped by hand, then stored in My_Settings and saved; the two toggles below
        ' follow the same pattern.
        If TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked Then
            TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked = False
        Else
            TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked = True
        End If
        My_Settings.Treat_Batt_As_LS = TreatBatteryJobsAsLocksmithToolStripMenuItem.Checked
        Save_Settings()
    End Sub

    Private Sub TreatLockPicksAsALocksmithJobToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TreatLockPicksAsALocksmithJobToolStripMenuItem.Click
        If TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked Then
            TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked = False
        Else
            TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked = True
        End If
        My_Settings.Treat_Picks_As_LS = TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked
        Save_Settings()
    End Sub

    Private Sub DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Click
        If DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked Then
            DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked = False
        Else
            DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked = True
        End If
        My_Settings.Accounting_Clear_OOA_For_Accounts = DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked
        Save_Settings()
    End Sub

    Private Sub ResetColumnOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetColumnOrderToolStripMenuItem.Click
        ' An empty string clears the saved column order, which is read only when the screen opens.
        My_Settings.Accounting_Columns = ""
        Save_Settings()
        MessageBox.Show("Column Header Order has been reset.  You have to close this screen and reopen it for these changes to take affect.", "Reset Column Header Order")
    End Sub

    Private Sub UsePartsLaborTaxOnAllCallsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsePartsLaborTaxOnAllCallsToolStripMenuItem.Click
        UsePartsLaborTaxOnAllCallsToolStripMenuItem.Checked = Not UsePartsLaborTaxOnAllCallsToolStripMenuItem.Checked
        ' Unlike the neighbouring toggles, this one is kept in My.Settings rather than
        ' My_Settings.
        My.Settings.Acc__Parts_Labor_Tax = UsePartsLaborTaxOnAllCallsToolStripMenuItem.Checked
        My.Settings.Save()
    End Sub

    Private Sub IncludeDigitalInvoicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IncludeDigitalInvoicesToolStripMenuItem.Click
        IncludeDigitalInvoicesToolStripMenuItem.Checked = Not IncludeDigitalInvoicesToolStripMenuItem.Checked
        ' Stored as 2 when checked and 1 when not.
        My_Settings.Include_Digital_Invoices = IIf(IncludeDigitalInvoicesToolStripMenuItem.Checked, 2, 1)
        Save_Settings()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        pAuthAdj.Visible = Not pAuthAdj.Visible
    End Sub

    Private Sub buttAuth_Hide_Click(sender As Object, e As EventArgs) Handles buttAuth_Hide.Click
        pAuthAdj.Visible = False
    End Sub

    Private Sub buttTotals_Info_Click(sender As Object, e As EventArgs) Handles buttTotals_Info.Click
        ' The button text names the tab now showing, and each click switches to the other tab.
        If buttTotals_Info.Text = "View: Totals" Then
            buttTotals_Info.Text = "View: Call Extra Info"
            tcBottomLeft.SelectTab(tpCall_Info)
        Else
            buttTotals_Info.Text = "View: Totals"
            tcBottomLeft.SelectTab(tpTotals)
        End If
    End Sub

    ''' <summary>
    ''' The menu item and ToolStripButton2 share this handler; the deposits panel and the calls list
    ''' are swapped so only one is visible.
    ''' </summary>
    Private Sub DepositsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepositsToolStripMenuItem.Click, ToolStripButton2.Click
        DepositsToolStripMenuItem.Checked = Not DepositsToolStripMenuItem.Checked
        If DepositsToolStripMenuItem.Checked Then
            pDeposits.Visible = True
            lvCalls.Visible = False
        Else
            pDeposits.Visible = False
            lvCalls.Visible = True
        End If
    End Sub
End Class

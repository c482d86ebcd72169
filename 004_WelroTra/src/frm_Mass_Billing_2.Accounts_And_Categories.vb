' Maintains billing accounts and rate profiles and builds the per-location billing summary shown
' in the mass-billing form. Refresh_Accounts walks each account with a non-empty ID and every
' location its star-delimited Location string names. For each match it gathers up to six profiles
' for that location from gxSProfiles and totals the Loc_Totals amounts per profile by call type.
' It then writes a detailed row to gxAccounts and a summary row, with child breakdown rows, to
' gxSimple. The add, update and remove handlers build records from the editing controls and send
' them through PRIRELOR.WCF_Engine.Send_Data__Phaseout with a numeric request code. The __Result
' methods then apply the server's answer to My_Accounts or My_Profiles, so New_Account and
' Selected_Account must not change between a send and its reply.
#Region " Imports "

Imports Janus.Windows.TimeLine
Imports Janus.Windows.GridEX
Imports Janus.Windows.EditControls

Imports WelroTra.Gen

#End Region

Partial Public Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

#Region " Set Up Screen "

#End Region

#Region " Refresh "

    ''' <summary>
    ''' Rebuilds both account grids and the account combo from scratch. Slot 0 of My_Accounts is
    ''' skipped, and any account whose ID was blanked by a removal is left out.
    ''' </summary>
    Private Sub Refresh_Accounts()
        gxAccounts.ClearItems()
        gxSimple.ClearItems()
        ' The gxSimple layout is set up again after clearing and before any rows are added.
        Setup_Screen__gxSimple()

        Dim q As New ListViewItem

        cmbAccount.Items.Clear()
        Dim ar As UIComboBoxItem
        Dim r As GridEXRow
        Dim nr As GridEXRow
        Dim T As Double
        Dim rate1 As Double
        Dim rate2 As Double
        Dim rate3 As Double

        Dim atd As Integer, x As Integer, loc_id As Integer, idx0 As Integer
        For x = 1 To My_Accounts.GetUpperBound(0)
            If My_Accounts(x).ID <> "" Then
                ' The combo item's value is the array index x, so a selection maps straight back
                ' into My_Accounts.
                ar = New Janus.Windows.EditControls.UIComboBoxItem(My_Accounts(x).Name, x)
                cmbAccount.Items.Add(ar)
                Dim idx(0) As Long
                For loc_id = 1 To Locs.Location.GetUpperBound(0)
                    ' Account locations are stored as IDs, each followed by "*". Matching between "*"
                    ' marks keeps one ID from matching a longer one that starts or ends the same way.
                    If ("*" & My_Accounts(x).Location).Contains("*" & Locs.Location(loc_id).ID_String & "*") Then

                        'Get profile information
                        Dim pros(0) As strucProfiles
                        Dim intCount As Integer = 0
                        ' Only the first gxSProfiles row whose ID equals this location is used.
                        ' Its P1 to P6 cells hold profile IDs, and 0 or unparsable cells are
                        ' skipped.
                        For Each row In gxSProfiles.GetRows
                            'Find the row that matches the loction name
                            If row.Cells("ID").Text = Locs.Location(loc_id).ID_String Then
                                'Extract the ids
                                For cnt2 = 1 To 6
                                    Dim profile_id As Long = sLong(row.Cells("P" & cnt2).Text)
                                    If profile_id > 0 Then
                                        'Add profile
                                        For Each pro In My_Profiles
                                            If pro.PID = profile_id Then
                                                intCount += 1
                                                ReDim Preserve pros(intCount)
                                                pros(intCount) = pro
                                                Exit For
                                            End If
                                        Next
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        ' idx is sized to match pros. idx(n) collects the call count for profile
                        ' n, and idx(0) is the slot for amounts outside every profile.
                        ReDim idx(intCount)
                        For idx0 = 0 To pros.GetUpperBound(0)
                            idx(idx0) = 0
                        Next
                        Dim oCallTypes As String = ""
                        Dim boolFound As Boolean = False
                        Dim lngGrandTotal As Long = 0

                        ' Call types are indexed 0 to 1000. Every non-zero amount goes into the
                        ' grand total, and into each profile whose Call_Types holds it between "*"
                        ' marks. For example, with Call_Types "3*7*", type 7 matches "*7*" in
                        ' "*3*7*".
                        For n = 0 To 1000
                            If Loc_Totals(loc_id).Amounts(n) <> 0 Then
                                lngGrandTotal += Loc_Totals(loc_id).Amounts(n)
                                For idx0 = 1 To pros.GetUpperBound(0)
                                    If ("*" & pros(idx0).Call_Types).Contains("*" & n & "*") Then
                                        idx(idx0) += Loc_Totals(loc_id).Amounts(n)
                                        boolFound = True
                                    End If
                                Next
                                ' When the For loop finishes, idx0 is one past the last profile,
                                ' so this resets it to 0 before the check below.
                                If idx0 > pros.GetUpperBound(0) Then
                                    idx0 = 0
                                End If
                                If idx0 = 0 AndAlso boolFound = False Then
                                    ' Builds the "Other Breakdown" text as "type: amount, " pairs,
                                    ' using Billing_Get_Type for the label.
                                    oCallTypes &= Billing_Get_Type(n) & ": " & Loc_Totals(loc_id).Amounts(n) & ", "
                                End If
                            End If
                        Next

                        'Old Way
                        r = gxAccounts.AddItem
                        r.BeginEdit()

                        r.Cells("Account Name").Value = My_Accounts(x).Name
                        r.Cells("Notes").Value = My_Accounts(x).Notes.Replace(vbCr, "   ")
                        r.Cells("Billing Preference").Value = My_Accounts(x).Billing_Pref
                        r.Cells("Location").Value = Locs.Location(loc_id).Loc_Name
                        T = 0

                        ' Each profile fills numbered columns, and T sums count times rate. For
                        ' example, 10 calls at a rate of 1.50 show Owe $15.00 and add 15 to T.
                        For atd = 1 To pros.GetUpperBound(0)
                            r.Cells("Profile " & atd).Value = pros(atd).Title
                            r.Cells("Rate " & atd).Value = pros(atd).Rate.ToString("c")
                            r.Cells("Total " & atd).Value = idx(atd)
                            r.Cells("Owe " & atd).Value = (idx(atd) * pros(atd).Rate).ToString("c")
                            T += idx(atd) * pros(atd).Rate
                        Next
                        ' After the loop, atd is one past the last profile, so the "Other" entry
                        ' lands in the next free numbered column set.
                        If idx(0) > 0 Then
                            r.Cells("Profile " & atd).Value = "Other"
                            r.Cells("Rate " & atd).Value = "-"
                            r.Cells("Total " & atd).Value = idx(0)
                            r.Cells("Owe " & atd).Value = "-"
                        End If

                        lngGrandTotal += idx(0)

                        r.Cells("Grand Total").Value = T.ToString("c")
                        r.Cells("Other Breakdown").Value = oCallTypes

                        r.EndEdit()

                        'New Way
                        nr = gxSimple.AddItem
                        nr.BeginEdit()

                        nr.Cells("Account Name").Value = My_Accounts(x).Name
                        nr.Cells("Location").Value = Locs.Location(loc_id).Loc_Name
                        nr.Cells("Preference").Value = My_Accounts(x).Billing_Pref
                        nr.Cells("Total").Value = lngGrandTotal
                        nr.Cells("Total 800 Calls").Value = Loc_Call_Count(loc_id)
                        ' Shows minutes to one decimal place with the raw seconds in parentheses.
                        ' For example, 150 seconds gives "2.5 (150)".
                        nr.Cells("Total Mins").Value = (Loc_Sec_Total(loc_id) / 60).ToString("###,###.#") & " (" & Loc_Sec_Total(loc_id) & ")"
                        nr.Cells("Total Unlisted").Value = idx(0)

                        rate1 = 0
                        rate2 = 0

                        ' Ranks profile rates so that rate1 is the highest, rate2 the second and
                        ' rate3 the third. For example, rates 1.00, 2.00 and 0.50 give rate1 =
                        ' 2.00, rate2 = 1.00 and rate3 = 0.50: the 2.00 pushes 1.00 down to rate2,
                        ' and 0.50 only beats rate3.
                        For atd = 1 To pros.GetUpperBound(0)
                            If rate1 = 0 Then
                                rate1 = pros(atd).Rate

                            ElseIf pros(atd).Rate > rate1 Then
                                rate3 = rate2
                                rate2 = rate1
                                rate1 = pros(atd).Rate

                            ElseIf pros(atd).Rate > rate2 Then
                                rate3 = rate2
                                rate2 = pros(atd).Rate

                            ElseIf pros(atd).Rate > rate3 Then
                                rate3 = pros(atd).Rate
                            End If

                            ' The rate is appended in parentheses as currency unless it is 0. For
                            ' example, "Basic (1.50 formatted as currency)".
                            nr.Cells("Profile/Rate " & atd).Value = pros(atd).Title & IIf(pros(atd).Rate = 0, "", " (" & pros(atd).Rate.ToString("c") & ")")
                            nr.Cells("Total " & atd).Value = idx(atd)
                        Next

                        ' This discount block runs only for one specific Center_ID.
                        If Center_ID = 9992058 Then
                            ' Each cell shows its count and its value, or stays blank when the
                            ' count is 0. Charged to Discount is valued at the gap between the top
                            ' two rates. For example, 4 calls with rate1 = 2 and rate2 = 1 are
                            ' worth $4.00.
                            nr.Cells("Charged to Discount").Value = IIf(loc_CD(loc_id) = 0, "", loc_CD(loc_id) & " (" & (loc_CD(loc_id) * (rate1 - rate2)).ToString("c") & ")")
                            nr.Cells("Charged to Free").Value = IIf(loc_CF(loc_id) = 0, "", loc_CF(loc_id) & " (" & (loc_CF(loc_id) * rate1).ToString("c") & ")")
                            nr.Cells("Discount to Free").Value = IIf(loc_DF(loc_id) = 0, "", loc_DF(loc_id) & " (" & (loc_DF(loc_id) * rate2).ToString("c") & ")")
                            nr.Cells("Self Dispatched to Free").Value = IIf(loc_SF(loc_id) = 0, "", loc_SF(loc_id) & " (" & (loc_SF(loc_id) * rate3).ToString("c") & ")")

                            ' rate1 is reused here to hold the combined discount, rounded to
                            ' cents, which the Owed and Blended Rate cells below subtract from T.
                            rate1 = loc_CD(loc_id) * (rate1 - rate2) + loc_CF(loc_id) * rate1 + loc_DF(loc_id) * rate2 + loc_SF(loc_id) * rate3
                            rate1 = Math.Round(rate1, 2)

                            nr.Cells("Discount Total").Value = IIf(rate1 = 0, "", rate1.ToString("c"))
                        End If

                        nr.Cells("Owed").Value = (T - rate1).ToString("c")
                        ' Spreads the owed amount over the total call count. For example, $30 owed
                        ' over 20 calls gives $1.50.
                        nr.Cells("Blended Rate").Value = ((T - rate1) / lngGrandTotal).ToString("c")
                        nr.Cells("Pulsar Mins").Value = (Loc_Totals(loc_id).Seconds / 60).ToString("######.##")

                        ' Self-dispatch totals for this location go into a column named after
                        ' their center, or into "No Center" when the center is empty.
                        For Each summ In Self_Disp_Totals
                            If summ.Location = Locs.Location(loc_id).Loc_Name Then
                                If String.IsNullOrEmpty(summ.Center) = True Then
                                    nr.Cells("No Center").Value = summ.Total
                                Else
                                    nr.Cells(summ.Center).Value = summ.Total
                                End If

                            End If
                        Next

                        nr.EndEdit()

                        'Add child nodes for original vlue
                        For idxIndex = 0 To 1000
                            If Loc_Totals(loc_id).Amounts(idxIndex) <> 0 Then
                                Dim rChd As GridEXRow
                                rChd = gxSimple.AddItem(nr, gxSimple.RootTable.ChildTables(0))
                                rChd.BeginEdit()
                                rChd.Cells("Type").Value = Billing_Get_Type(idxIndex)
                                rChd.Cells("Count").Value = Loc_Totals(loc_id).Amounts(idxIndex)
                                rChd.EndEdit()
                            End If
                        Next

                        ' Adds further child rows for the location's self-dispatch totals,
                        ' labelled by center.
                        For Each summ In Self_Disp_Totals
                            If summ.Location = Locs.Location(loc_id).Loc_Name Then
                                Dim rChd As GridEXRow
                                rChd = gxSimple.AddItem(nr, gxSimple.RootTable.ChildTables(0))
                                rChd.BeginEdit()
                                rChd.Cells("Type").Value = IIf(String.IsNullOrEmpty(summ.Center) = True, "No Center", summ.Center)
                                rChd.Cells("Count").Value = summ.Total
                                rChd.EndEdit()
                            End If
                        Next
                    End If
                Next
            End If
        Next


    End Sub

    ''' <summary>
    ''' Lists locations that no account's Location string names.
    ''' </summary>
    Private Sub Refresh_NonLocs()

        lvNoLocs.Items.Clear()

        Dim l As Integer

        For x = 1 To Locs.Location.GetUpperBound(0)

            For l = 1 To My_Accounts.GetUpperBound(0)
                ' The search leaves early on the first account that claims the location.
                If ("*" & My_Accounts(l).Location).IndexOf("*" & Locs.Location(x).ID_String & "*") > -1 Then Exit For
            Next
            ' l passes the upper bound only when the loop ran to the end without a match.
            If l > My_Accounts.GetUpperBound(0) Then
                lvNoLocs.Items.Add(Locs.Location(x).Loc_Name)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Checks each lvKeys entry whose text equals a location listed as unassigned, so it can be
    ''' added to the account being edited.
    ''' </summary>
    Private Sub buttCheckLocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCheckLocs.Click
        For Each nolocsel As ListViewItem In lvNoLocs.Items
            For Each nolocFirst As ListViewItem In lvKeys.Items
                If nolocFirst.Text = nolocsel.Text Then
                    nolocFirst.Checked = True
                    Exit For
                End If
            Next
        Next
    End Sub

#End Region

#Region " Data Entry "
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub gxAccounts_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAccounts.FormattingRow

    End Sub

#Region " Account "

    ''' <summary>
    ''' Loads the selected account into the edit controls. A Selected_Account of 0 means nothing is
    ''' selected.
    ''' </summary>
    Private Sub Show_Account()

        If Selected_Account = 0 Then Exit Sub

        txtName.Text = My_Accounts(Selected_Account).Name
        txtAddress1.Text = My_Accounts(Selected_Account).Address
        txtAccNotes.Text = My_Accounts(Selected_Account).Notes
        txtBillingPref.Text = My_Accounts(Selected_Account).Billing_Pref
        cmbSetting_SelfDispatch.SelectedItem = My_Accounts(Selected_Account).Self_Dispatch
        For Each itm As ListViewItem In lvKeys.CheckedItems
            itm.Checked = False
        Next

        For Each itm As ListViewItem In lvKeys.Items
            ' Each key's second column is formatted to "000.0" and searched for with a trailing
            ' "*" in the account's Location. For example, a key value of 12 looks for "012.0*".
            If My_Accounts(Selected_Account).Location.IndexOf(Format(Val(itm.SubItems(1).Text), "000.0") & "*") > -1 Then
                itm.Checked = True
            End If
        Next

    End Sub

    ''' <summary>
    ''' Colors each key by its checked state, so the locations assigned to the account stand out.
    ''' </summary>
    Private Sub lvKeys_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvKeys.ItemChecked

        If e.Item.Checked Then
            e.Item.BackColor = Color.LightGreen

        Else
            e.Item.BackColor = Color.LightCyan

        End If

    End Sub


#End Region

#Region " Call Types "

    ''' <summary>
    ''' A single click moves the row from the available call types to the selected ones. Both cells
    ''' are copied before the source row is deleted.
    ''' </summary>
    Private Sub gxCats_Avail_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxCats_Avail.MouseClick


        If gxCats_Avail.SelectedItems.Count = 0 Then Exit Sub

        Dim s As GridEXRow
        s = gxCats_Avail.SelectedItems(0).GetRow
        Dim r As GridEXRow
        r = gxCats_Selected.AddItem
        r.BeginEdit()
        r.Cells("CallType").Value = s.Cells("CallType").Text
        r.Cells("Type of Call").Value = s.Cells("Type of Call").Text
        r.EndEdit()
        s.Delete()

    End Sub

    Private Sub gxCats_Avail_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxCats_Avail.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' This is the reverse move, from the selected call types back to the available ones.
    ''' </summary>
    Private Sub gxCats_Selected_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxCats_Selected.MouseClick


        If gxCats_Selected.SelectedItems.Count = 0 Then Exit Sub

        Dim s As GridEXRow
        s = gxCats_Selected.SelectedItems(0).GetRow
        Dim r As GridEXRow
        r = gxCats_Avail.AddItem
        r.BeginEdit()
        r.Cells("CallType").Value = s.Cells("CallType").Text
        r.Cells("Type of Call").Value = s.Cells("Type of Call").Text
        r.EndEdit()
        s.Delete()

    End Sub

    Private Sub gxCats_Selected_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxCats_Selected.MouseDoubleClick

    End Sub

#End Region

#End Region

#Region " Add Account "

    ''' <summary>
    ''' The button stays disabled until Account_Add__Result re-enables it, or until validation
    ''' fails, so the request cannot be sent twice.
    ''' </summary>
    Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click

        buttAdd.Enabled = False

        If txtName.Text = "" Or txtAddress1.Text = "" Then
            MessageBox.Show("Please include something in the name and address fields.")
            buttAdd.Enabled = True
            Exit Sub
        End If

        ' New_Account is cleared and refilled here. It must keep these values until the reply,
        ' because Account_Add__Result stores it as the new account.
        New_Account = Nothing

        New_Account.ID = Get_Special_ID()
        New_Account.Name = txtName.Text
        New_Account.LastBilled = Now()
        ' Backticks and angle brackets are removed from the notes and the address before they are
        ' compiled into the request.
        New_Account.Notes = txtAccNotes.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        New_Account.Address = txtAddress1.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        New_Account.Self_Dispatch = cmbSetting_SelfDispatch.SelectedItem
        Dim s As String = ""

        ' Builds the Location string in the same "ID*ID*" form that the searches above expect. For
        ' example, checked keys 012.0 and 034.0 give "012.0*034.0*".
        For cnt = 0 To lvKeys.CheckedItems.Count - 1
            s &= lvKeys.CheckedItems(cnt).SubItems(1).Text & "*"
        Next

        New_Account.Location = s

        PRIRELOR.WCF_Engine.Send_Data__Phaseout(9080, 0, PRIRELOR.WCF_Engine.Sections.Accounting, my_page_id, New String() {New_Account.Compile}, New Long() {Center_ID}, Nothing)

    End Sub

    ''' <summary>
    ''' When the result succeeds, My_Accounts grows by one, the new account is placed and selected
    ''' at the new last index, and the grids are rebuilt. The button is re-enabled either way.
    ''' </summary>
    Private Sub Account_Add__Result(ByRef r As PRIRELOR.WCF_Engine.Request_Details)

        If r.Result_to_Boolean Then
            Dim u As Integer = My_Accounts.GetUpperBound(0) + 1
            ReDim Preserve My_Accounts(u)
            My_Accounts(u) = New_Account
            Selected_Account = u
            Refresh_Accounts()
            MessageBox.Show("Account Added", "Add Account", MessageBoxButtons.OK)
        Else
            MessageBox.Show("Account could not be added", "Add Account", MessageBoxButtons.OK)
        End If

        buttAdd.Enabled = True

    End Sub


#End Region

#Region " Update Account "

    ''' <summary>
    ''' Update keeps the selected account's ID, and a blank ID marks a slot emptied by a removal.
    ''' </summary>
    Private Sub buttUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttUpdate.Click

        If Selected_Account = 0 Then Exit Sub

        buttUpdate.Enabled = False

        New_Account = Nothing
        New_Account.ID = My_Accounts(Selected_Account).ID
        If New_Account.ID = "" Then
            MessageBox.Show("Nothing Selected", "Update")
            buttUpdate.Enabled = True
            Exit Sub
        End If
        New_Account.Name = txtName.Text
        New_Account.LastBilled = Now()
        New_Account.Notes = txtAccNotes.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        New_Account.Address = txtAddress1.Text.Replace("`", "").Replace(">", "").Replace("<", "").Trim
        New_Account.Billing_Pref = txtBillingPref.Text.Trim
        New_Account.Self_Dispatch = cmbSetting_SelfDispatch.SelectedItem
        Dim s As String = ""

        For cnt = 0 To lvKeys.CheckedItems.Count - 1
            s &= lvKeys.CheckedItems(cnt).SubItems(1).Text & "*"
        Next

        New_Account.Location = s

        ' The reply is handled by Update_Account__Result, which writes New_Account back into the
        ' Selected_Account slot.
        PRIRELOR.WCF_Engine.Send_Data__Phaseout(9040, 0, PRIRELOR.WCF_Engine.Sections.Accounting, my_page_id, New String(0) {New_Account.Compile}, Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' Selected_Account must still point at the edited account when the reply arrives, because
    ''' New_Account is stored at that index.
    ''' </summary>
    Private Sub Update_Account__Result(oResponce As Boolean, s As String)
        If oResponce = True Then
            Dim r As New strucBillers
            r.DeCompile(s)
            My_Accounts(Selected_Account) = New_Account
            MessageBox.Show("Updated", "Update Account", MessageBoxButtons.OK)
            Refresh_Accounts()
        Else
            MessageBox.Show("Could Not Update", "Update Account", MessageBoxButtons.OK)
        End If

        buttUpdate.Enabled = True

    End Sub


#End Region

#Region " Remove Account "

    ''' <summary>
    ''' Only a Yes answer sends the removal, while No or Cancel re-enables the button at once.
    ''' </summary>
    Private Sub buttRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove.Click

        If Selected_Account = 0 Then Exit Sub
        buttRemove.Enabled = False

        If MessageBox.Show("Are you sure you want to remove this account?" & vbCrLf & vbCrLf & My_Accounts(Selected_Account).Name, "Remove Account", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            PRIRELOR.WCF_Engine.Send_Data__Phaseout(9050, 0, PRIRELOR.WCF_Engine.Sections.Accounting, my_page_id, New String(0) {My_Accounts(Selected_Account).ID}, Nothing, Nothing)
        Else
            buttRemove.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The slot is emptied and its ID blanked rather than taken out of the array, so the indices
    ''' held by combo items stay valid and Refresh_Accounts skips the slot.
    ''' </summary>
    Private Sub Remove_Account__Result(oResponce As Boolean)
        If oResponce = True Then
            My_Accounts(Selected_Account) = Nothing
            My_Accounts(Selected_Account).ID = ""
            Refresh_Accounts()
            MessageBox.Show("Account Removed", "Remove Account", MessageBoxButtons.OK)
        Else
            MessageBox.Show("Could Not Remove", "Remove Account", MessageBoxButtons.OK)
        End If

        buttRemove.Enabled = True

    End Sub

#End Region

#Region " New Account "

    ''' <summary>
    ''' Setting Selected_Account to 0 makes Show_Account, update and remove exit early until another
    ''' account is chosen.
    ''' </summary>
    Private Sub buttClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClear.Click

        Selected_Account = 0

        For Each itm As ListViewItem In lvKeys.CheckedItems
            itm.Checked = False
            txtAccNotes.Text = ""
            txtAddress1.Text = ""
        Next

    End Sub

#End Region

#Region " Add Profile "

    ''' <summary>
    ''' A title that is empty or exactly "11" is rejected before anything is sent.
    ''' </summary>
    Private Sub buttP_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Add.Click

        If txtTitle.Text = "" Then Exit Sub
        If txtTitle.Text.Trim = "11" Then
            MessageBox.Show("You can not title a profile ""11"".  Please enter another.", "Add Profile", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim r As New strucProfiles
        Dim oCallTypes As String = ""

        r.Title = txtTitle.Text.Trim
        ' The "$" is stripped before Val parses the rate. For example, "$1.25" becomes 1.25, and
        ' text Val cannot read gives 0.
        r.Rate = Val(txtRate.Text.Replace("$", "").Trim)

        ' The call types in the selected grid become a "*"-terminated list such as "3*7*", which
        ' Refresh_Accounts matches between "*" marks.
        For Each row As GridEXRow In gxCats_Selected.GetRows
            oCallTypes &= row.Cells("CallType").Text & "*"
        Next

        r.Call_Types = oCallTypes

        PRIRELOR.WCF_Engine.Send_Data__Phaseout(9030, 0, PRIRELOR.WCF_Engine.Sections.Accounting, my_page_id, New String() {r.Title, r.Call_Types, r.Rate}, New Long() {Center_ID}, Nothing)

    End Sub

    ''' <summary>
    ''' Rebuilds the profile from the strings sent with the request and takes the new PID from the
    ''' result. A PID of 0 is treated as failure.
    ''' </summary>
    Private Sub Add_Profile_Result(ByRef r As PRIRELOR.WCF_Engine.Request_Details)
        Dim l As New strucProfiles
        l.Title = r.s(0)
        l.Call_Types = r.s(1)
        l.Rate = sDecimal(r.s(2))
        l.PID = sLong(r.Results)

        If l.PID = 0 Then
            MessageBox.Show("Error Adding", "Add New")
            Exit Sub
        End If

        Dim u As Integer = My_Profiles.GetUpperBound(0) + 1
        ReDim Preserve My_Profiles(u)
        My_Profiles(u) = l

        Dim row As GridEXRow
        row = gxProfiles.AddItem
        row.BeginEdit()
        row.Cells("Profile").Value = l.Title
        row.Cells("Rate").Value = l.Rate.ToString("c")
        ' The grid's ID cell holds the profile's index in My_Profiles, and PID holds the server's
        ' ID.
        row.Cells("ID").Value = u
        row.Cells("PID").Value = l.PID
        row.EndEdit()

        Set_Status(My_Profiles(u).Title & " has been added")

    End Sub

    ''' <summary>
    ''' Prefixes each status message with the current date and time.
    ''' </summary>
    Private Sub Set_Status(ByVal s As String)

        lblStatus.Text = Now() & " - " & s

    End Sub


#End Region

#Region " Update Profile "
    ''' <summary>
    ''' Starts from the stored profile so its PID is kept, then overwrites the title, rate and call
    ''' types from the controls.
    ''' </summary>
    Private Sub buttP_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttP_Update.Click

        If txtTitle.Text = "" Then Exit Sub
        If Selected_Profile = 0 Then Exit Sub

        Dim r As New strucProfiles
        Dim oCallTypes As String = ""

        r = My_Profiles(Selected_Profile)

        r.Title = txtTitle.Text.Trim
        ' The rate is assigned from the trimmed text without a Val call, so it relies on the
        ' conversion to the profile's Rate type.
        r.Rate = txtRate.Text.Replace("$", "").Trim

        For Each row As GridEXRow In gxCats_Selected.GetRows
            oCallTypes &= row.Cells("CallType").Text & "*"
        Next

        r.Call_Types = oCallTypes

        PRIRELOR.WCF_Engine.Send_Data__Phaseout(9070, 0, PRIRELOR.WCF_Engine.Sections.Accounting, my_page_id, New String() {r.Title, r.Call_Types, r.Rate}, New Long() {r.PID}, Nothing)
        buttP_Update.Enabled = False

    End Sub


#End Region


End Class

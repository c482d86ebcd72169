' Handles the editing side of the pricing profile form: it creates, clones and deletes vehicle
' groups in Selected_PP.SVP__List, adds and removes usage-key price entries in
' Selected_SVP.Price_List, and writes text box edits back into the selected profile or price item.
' Most edits end by calling a Refresh_* method to redraw the affected grid and then Changes_Made
' to mark the profile as changed. The vehicle filter runs on a worker thread that reads
' Search_Terms_New. The Search_Live flag keeps that worker to a single instance, and each grid
' insert is marshalled back to the UI thread with BeginInvoke/EndInvoke. Other handlers request
' profiles through Send_Data__Phaseout, realign group IDs against Master_Group, and build a
' context menu for assigning a duplicate-analysis make and model to a group.
Imports System.Data.SqlClient
Imports System.Threading
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR

Namespace PRIRELOR.LORRILIA
Partial Public Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking a price row removes it from both the grid and the group's Price_List. It
    ''' then clears Selected_PPItem, Selected_PPRow and the detail text boxes, since the removed
    ''' entry can no longer be the current one.
    ''' </summary>
    Private Sub gxPrices_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxPrices.MouseDoubleClick
        If gxPrices.SelectedItems.Count = 0 Then Return
        Dim row As GridEXRow = gxPrices.SelectedItems(0).GetRow
        Dim key = CStr(row.Cells("Usage Key").Value)
        ' The grid row and its entry are deleted only when its Usage Key matches an entry in the
        ' selected group's price list.
        For Each y In Selected_SVP.Price_List
            If y.ID_Key = key Then
                Selected_PPItem = Nothing
                Selected_PPRow = Nothing
                row.Delete()
                ' The handler returns right after Remove, so the For Each never resumes over the
                ' list it just changed.
                Selected_SVP.Price_List.Remove(y)
                txtMarkup.Text = ""
                txtLabor.Text = ""
                txtCoG.Text = ""
                txtServiceProgramming.Text = ""
                txtUpcharge.Text = ""
                txtSubTotal.Text = ""
                txtNotes.Text = ""
                txtPrice.Text = ""
                txtKey_Usage.Text = ""
                Changes_Made()
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds a new price entry keyed by the lowest free "%n" slot, with n from 1 to 9. The new entry
    ''' becomes Selected_PPItem, and its grid row becomes Selected_PPRow and the grid selection.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If IsNothing(Selected_SVP) Then Return
        Dim iCount = 0
        ' Each pass tries the next n. If any existing key contains "%n", the GoTo skips Exit Do
        ' and the loop tries n+1; otherwise n is kept. Example: keys %1 and %2 exist, so passes 1
        ' and 2 jump and %3 is used. When n reaches 10, the message is shown and nothing is added.
        Do
            iCount += 1
            If iCount > 9 Then
                MessageBox.Show("Max Prices Listed")
                Return
            End If
            For Each x In Selected_SVP.Price_List
                If x.ID_Key.Contains("%" & iCount.ToString) Then GoTo jmp_jump
            Next
            Exit Do
jmp_jump:
        Loop
        Dim y As New Part_Price__Detail
        y.ID_Key = "%" & iCount.ToString
        Selected_PPRow = gxPrices.AddItem
        Selected_PPItem = y
        Selected_SVP.Price_List.Add(y)
        With Selected_PPRow
            .BeginEdit()
            .Cells("Usage Key").Value = y.ID_Key
            ' Retail is written as currency-formatted text, while Markup and Labor go in as raw
            ' values.
            .Cells("Retail").Value = y.Retail.ToString("c")
            .Cells("Markup").Value = y.Markup
            .Cells("Labor").Value = y.Labor
            .EndEdit()
        End With
        gxPrices.SelectedItems.Clear()
        ' Selection is by the row's Position, so the new row is selected only after AddItem has
        ' placed it.
        gxPrices.SelectedItems.Add(Selected_PPRow.Position)
        Show_Prices()
        Changes_Made()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Create_Group()
    End Sub

    ''' <summary>
    ''' Returns the first "New Entry n" name, counting from 1, that no group in
    ''' Selected_PP.SVP__List uses. Each clash restarts the scan of the whole list through the GoTo.
    ''' Example: with "New Entry 1" and "New Entry 2" taken, it returns "New Entry 3".
    ''' </summary>
    Private Function get_Title() As String
        Dim i As Integer = 0
jmp:
        i += 1
        Dim sName = "New Entry " & i
        For Each m In Selected_PP.SVP__List
            If m.Group = sName Then GoTo jmp
        Next
        Return sName
    End Function

    ''' <summary>
    ''' Both Create_Group overloads follow the same steps. Each clears the screen, builds a header
    ''' with a fresh ID and Guid, adds it to SVP__List and keeps that list ordered by Group. It then
    ''' adds a combo item whose Value is the header ID, selects that item, and makes the header
    ''' Selected_SVP before refreshing. This overload names the group with get_Title, so the name
    ''' differs from every current group name.
    ''' </summary>
    Private Sub Create_Group()
        Clear_Screen()
        Dim x As New Vehicle_Pricing_Header__Detail
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        x.Group = get_Title()
        Selected_PP.SVP__List.Add(x)
        ' String.CompareTo orders the names by the current culture's rules.
        Selected_PP.SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))
        Dim cb_item As New UIComboBoxItem()
        cb_item.Text = x.Group
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.Items.Sort()
        cmbGroups.SelectedItem = cb_item
        Selected_SVP = x
        Refresh_SVP()
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Works like Create_Group() but takes the caller's title without checking it against existing
    ''' group names. It returns the new header so the caller can keep filling it.
    ''' </summary>
    Private Function Create_Group(title As String) As Vehicle_Pricing_Header__Detail
        Clear_Screen()
        Dim x As New Vehicle_Pricing_Header__Detail
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        x.Group = title
        Selected_PP.SVP__List.Add(x)
        Selected_PP.SVP__List.Sort(Function(xx, y) xx.Group.CompareTo(y.Group))
        Dim cb_item As New UIComboBoxItem()
        cb_item.Text = x.Group
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.Items.Sort()
        cmbGroups.SelectedItem = cb_item
        Selected_SVP = x
        Refresh_SVP()
        Changes_Made()
        Return x
    End Function

    ''' <summary>
    ''' Only an explicit Yes deletes. The default button is the third one (Cancel), so pressing
    ''' Enter keeps the group.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles buttDelete_Group.Click
        If IsNothing(Selected_SVP) Then Return
        Dim dr = MessageBox.Show("Continue with deleting " & Selected_SVP.Group & "?", "Delete Group", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If dr <> Windows.Forms.DialogResult.Yes Then Return
        Selected_PP.SVP__List.Remove(Selected_SVP)
        ' This removes the combo's currently selected item, which relies on that item being the
        ' one for Selected_SVP.
        cmbGroups.Items.Remove(cmbGroups.SelectedItem)
        cmbGroups.Text = ""
        Selected_SVP = Nothing
        Clear_Screen()
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Resets every group and price detail control. Note that cbNotQuotable and cbOverride are
    ''' reset to checked, while cbLockPrice is reset to unchecked.
    ''' </summary>
    Private Sub Clear_Screen()
        gxVehicles.ClearItems()
        txtGroupTitle.Text = ""
        cbNotQuotable.Checked = True
        cbOverride.Checked = True
        gxPrices.ClearItems()
        txtMessage.Text = ""
        txtMessage_To_Customer.Text = ""
        txtKey_Usage.Text = ""
        txtPrice.Text = ""
        txtParts_After_Markup.Text = ""
        txtCoG.Text = ""
        txtLabor.Text = ""
        txtMarkup.Text = ""
        txtServiceProgramming.Text = ""
        txtUpcharge.Text = ""
        cbLockPrice.Checked = False
        txtSubTotal.Text = ""
        txtNotes.Text = ""
    End Sub

    ''' <summary>
    ''' Cloning is refused while the profile is synced.
    ''' </summary>
    Private Sub CloneGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles buttClone_Group.Click
        If Selected_PP.is_Synced Then
            MessageBox.Show("You can not clone groups while synced to the Master Profile.  This block be removed after next version.")
            Return
        End If
        If IsNothing(Selected_SVP) Then Return
        Dim x As New Vehicle_Pricing_Header__Detail
        x.Decompile(Selected_SVP.Compile)
        x.Group = "Clone of " & Selected_SVP.Group
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        ' Unlike Create_Group, the copy is appended without sorting SVP__List or the combo, and
        ' Selected_SVP is left unchanged here. The combo item shows x.Display rather than x.Group.
        Selected_PP.SVP__List.Add(x)

        Dim cb_item As New UIComboBoxItem()
        cb_item.Text = x.Display
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.SelectedItem = cb_item
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Shared by the five cost boxes. The Focused test lets only user typing through, so code that
    ''' fills these boxes does not recalculate or mark changes. sender is used late-bound, so every
    ''' handled control must expose a Textbox property.
    ''' </summary>
    Private Sub txtCoG_TextChanged(sender As Object, e As EventArgs) Handles txtCoG.TextChanged, txtMarkup.TextChanged, txtServiceProgramming.TextChanged, txtUpcharge.TextChanged, txtLabor.TextChanged
        If sender.Textbox.Focused = False Then Return
        Refresh__PPItem__Totals()
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub txtMods_TextChanged(sender As Object, e As EventArgs) Handles txtMod_CoG.TextChanged, txtMod_Labor.TextChanged, txtMod_Markup_Percents.TextChanged, txtMod_Svr_Prog.TextChanged, txtMod_Upcharge.TextChanged
        If sender.Textbox.Focused = False Then Return
        ' Whichever box changed, all five profile-wide modifier strings are copied from their
        ' boxes, trimmed, before the price list and snapshot are refreshed.
        Selected_PP.Mod_CoG = txtMod_CoG.Text.Trim
        Selected_PP.Mod_Labor = txtMod_Labor.Text.Trim
        Selected_PP.Mod_Markup = txtMod_Markup_Percents.Text.Trim
        Selected_PP.Mod_ServiceProgramming = txtMod_Svr_Prog.Text.Trim
        Selected_PP.Mod_Upcharge = txtMod_Upcharge.Text.Trim
        Refresh_Price_List()
        Refresh_Snapshot()
        Changes_Made()
    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        If txtNotes.TextBox.Focused = False Then Return
        ' Notes are stored only when a price item is selected; otherwise the typing is kept only
        ' in the box.
        If IsNothing(Selected_PPItem) Then Return
        Selected_PPItem.Notes = txtNotes.Text.Trim
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub FromSpecificToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FromSpecificToolStripMenuItem.Click
        ' InputBox returns an empty string on Cancel, which ends the handler. Text that sLong
        ' turns into 0 is also ignored.
        Dim x = InputBox("Please enter the ID you want to import from", "Import").Trim
        If String.IsNullOrEmpty(x) Then Return
        Dim id = sLong(x)
        If id = 0 Then Return
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {id})
    End Sub

    Private Sub MasterGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterGroupToolStripMenuItem.Click
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {2})
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem.Click
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {MASTER_EXCEPTION_PROFILE_ID})
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtNotes_Leave(sender As Object, e As EventArgs) Handles txtNotes.Leave

    End Sub

    Private Sub cbLockPrice_CheckedChanged(sender As Object, e As EventArgs) Handles cbLockPrice.CheckedChanged
        If cbLockPrice.Focused = False Then Return
        If IsNothing(Selected_PPItem) Then Return
        ' The lock flag is written straight onto the selected item and takes effect on the next
        ' Refresh_Price_List.
        Selected_PPItem.Lock_Price = cbLockPrice.Checked
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub buttStartUpdate_Click(sender As Object, e As EventArgs) Handles buttStartUpdate.Click
        ' Profiles_To_Update is cleared first. Profile ID 2 requests the child profile list,
        ' MASTER_EXCEPTION_PROFILE_ID starts the update directly, and any other profile sends
        ' nothing. The button is disabled in every case.
        Profiles_To_Update.Clear()
        If Selected_PP.ID = 2 Then
            Send_Data__Phaseout(WCF_Engine.Headers.Get_Child_Profile_List, , Sections.Location_Settings, my_page_id)
        ElseIf Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            Send_Data__Phaseout(WCF_Engine.Headers.Start_Child_Profile_List_Update, , Sections.Location_Settings, my_page_id)
        End If
        buttStartUpdate.Enabled = False
    End Sub

    Private Sub gxSnapshot_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxSnapshot.FormattingRow

    End Sub

    Private Sub gxSnapshot_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxSnapshot.MouseDoubleClick
        If gxSnapshot.SelectedItems.Count = 0 Then Return
        Dim x = gxSnapshot.SelectedItems(0)
        Dim row = x.GetRow
        ' Select_Usage_Key is stored before the combo text switches groups, and the first tab is
        ' then shown.
        Select_Usage_Key = row.Cells("Usage Key").Value
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    Private Sub cbApply_Mods_CheckedChanged(sender As Object, e As EventArgs) Handles cbApply_Mods.CheckedChanged
        Refresh_Price_List()
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Filter()
    End Sub

    ''' <summary>
    ''' The new terms are always stored, but a worker thread starts only when Search_Live is False.
    ''' A running worker notices changed terms and restarts. A change that arrives after it stops
    ''' checking is caught in Refresh_Filter__Finished.
    ''' </summary>
    Private Sub Refresh_Filter()
        Search_Terms_New = txtFilter.Text.Trim.ToUpper
        If Search_Live = True Then Return
        Search_Live = True
        Dim th As New Thread(AddressOf Refresh_Filter__Thread)
        th.Start()
    End Sub

    Private Sub Refresh_Filter__Reset()
        gxVS.ClearItems()
    End Sub

    Private Delegate Sub Refresh_Filter__InsertDel(x As Vehicle_Pricing_Header__Detail, y As Vehicle_Pricing___Detail)
    Private Sub Refresh_Filter__Insert(x As Vehicle_Pricing_Header__Detail, m As Vehicle_Pricing___Detail)
        Dim row = gxVS.AddItem
        With row
            .BeginEdit()
            .Cells("Make").Value = m.Make_Name
            .Cells("Model").Value = m.Model_Name
            .Cells("Year(s)").Value = m.Year_Range
            .Cells("Group").Value = x.Group
            .EndEdit()
        End With
    End Sub

    Private Sub Refresh_Filter__Finished()
        gxVS.AutoSizeColumns()
        ' Runs the filter again if the terms changed after the worker last copied them, or if the
        ' worker set Search_Terms to Nothing.
        If Search_Terms Is Nothing OrElse Search_Terms <> Search_Terms_New Then Refresh_Filter()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. Every touch of gxVS goes through BeginInvoke followed by EndInvoke,
    ''' so each grid change finishes before the scan continues.
    ''' </summary>
    Private Sub Refresh_Filter__Thread()
        Try
            Dim asyncResult As IAsyncResult
            Dim terms As List(Of String) = New List(Of String)
            Dim x As New MethodInvoker(AddressOf Refresh_Filter__Reset)

' Each start or restart first clears gxVS, then copies the terms so later typing can be detected
' by comparison.
jmp__start_again:
            asyncResult = BeginInvoke(x)
            EndInvoke(asyncResult)
            Search_Terms = Search_Terms_New
            terms.Clear()
            Dim iYear As Integer
            Dim tfilter As String
            ' Terms are split on single spaces, and empty pieces from repeated spaces are dropped.
            ' The terms are already uppercase from Refresh_Filter.
            For Each s In Search_Terms.Split(" ")
                If String.IsNullOrEmpty(s.Trim) = False Then
                    terms.Add(s)
                End If
            Next
            For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
                ' Changed terms are checked once per group header, not once per vehicle entry.
                If Search_Terms <> Search_Terms_New Then GoTo jmp__start_again
                If IsNothing(z.Groups) = False Then
                    For Each vv As Vehicle_Pricing___Detail In z.Groups
                        If IsNothing(vv) = False Then
                            For Each p In terms
                                ' A term that sInt reads as a number from 1901 to 2199 is treated
                                ' as a year, and the entry must cover it. Any other term must
                                ' appear in the uppercased make, model or year-range text. Every
                                ' term must match before the entry is inserted. Example: "2015
                                ' FORD" keeps only entries covering 2015 whose make, model or year
                                ' text contains FORD.
                                iYear = sInt(p)
                                If iYear > 1900 AndAlso iYear < 2200 Then
                                    If vv.is_Within_Year(iYear) = True Then
                                    Else
                                        GoTo jmp_skip
                                    End If
                                Else
                                    tfilter = (vv.Make_Name & "").ToUpper
                                    If tfilter.Contains(p) = False Then
                                        tfilter = (vv.Model_Name & "").ToUpper
                                        If tfilter.Contains(p) = False Then
                                            tfilter = (vv.Year_Range & "").ToUpper
                                            If tfilter.Contains(p) = False Then GoTo jmp_skip
                                        End If
                                    End If
                                End If
                            Next
                            Dim y As New Refresh_Filter__InsertDel(AddressOf Refresh_Filter__Insert)
                            asyncResult = BeginInvoke(y, New Object() {z, vv})
                            EndInvoke(asyncResult)
                        End If
jmp_skip:
                    Next
                End If
            Next
        Catch ex As InvalidOperationException
            ' Setting Search_Terms to Nothing makes Refresh_Filter__Finished start a new search.
            Search_Terms = Nothing
        Catch ex As Exception
        End Try
        ' Other exceptions are swallowed. Search_Live is cleared after the Try so the next text change
        ' can start a new worker.
        Search_Live = False
        Invoke(New MethodInvoker(AddressOf Refresh_Filter__Finished))
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Refresh_Snapshot()
    End Sub

    Private Sub gxVS_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles gxVS.RowDoubleClick
        If gxVS.SelectedItems.Count = 0 Then Return
        Dim x = gxVS.SelectedItems(0)
        Dim row = x.GetRow
        ' Setting the combo text to the row's group switches to that group, and the main tab is
        ' then shown.
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' For each local group, finds the first Master_Group group with the same name and copies its
    ''' ID when the two IDs differ. Groups without a name match keep their ID. Example: a local
    ''' "Trucks" with ID 7 and a master "Trucks" with ID 12 ends with ID 12.
    ''' </summary>
    Private Function ReAlignment() As Boolean
        If IsNothing(Master_Group) Then Return False
        Dim change_made As Boolean = False
        For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
            For Each jz As Vehicle_Pricing_Header__Detail In Master_Group.SVP__List
                If z.Group = jz.Group Then
                    If z.ID = jz.ID Then Exit For
                    z.ID = jz.ID
                    change_made = True
                    GoTo jmp_out
                End If
            Next
jmp_out:
        Next
        If change_made = True Then Changes_Made()
        ' Returns False only when Master_Group is Nothing, so the caller reports Done even when no
        ' ID changed.
        Return True
    End Function

    Private Sub UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Click
        If ReAlignment() = False Then
            MessageBox.Show("No Master Profile Found", "Realign Profile")
            Return
        End If
        MessageBox.Show("Done", "Realign Profile")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Refresh_Analysis_Dup__Start()
    End Sub

    Private Sub Refresh_Analysis_Dup__Start()
        ' The menu strip is disabled while the duplicate analysis thread runs, and the grid is
        ' cleared before the thread starts.
        MenuStrip2.Enabled = False
        gxAna_Dups.ClearItems()
        Dim th As New Thread(AddressOf Refresh_Analysis_Dup__Thread)
        th.Start()
    End Sub

    Private Sub GxAna_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAna.FormattingRow

    End Sub

    ''' <summary>
    ''' Resolves the clicked record's make and model into Dup__Selected_Make and Dup__Selected_Model
    ''' for the menu handlers. It stops with a message if either lookup fails.
    ''' </summary>
    Private Sub gxAna_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAna.MouseUp
        If gxAna.SelectedItems.Count = 0 Then Return
        If gxAna.SelectedItems(0).RowType <> RowType.Record Then Return
        Dim make = gxAna.SelectedItems(0).GetRow.Cells("Make").Text
        Dim model = gxAna.SelectedItems(0).GetRow.Cells("Model").Text
        Dup__Selected_Make = MM.Mgr.get_Make(make)
        If IsNothing(Dup__Selected_Make) Then
            MessageBox.Show("Make not found")
            Return
        End If
        Dup__Selected_Model = MM.Mgr.get_Model(Dup__Selected_Make.MyID, model)
        If IsNothing(Dup__Selected_Model) Then
            MessageBox.Show("Model not found")
            Return
        End If
        Dim menu_made_found_in As New MenuItem("Make Found In")
        Dim menu_all_groups As New MenuItem("All Groups")
        Dim menu_custom__made_found_in As New MenuItem("Make Found In")
        Dim menu_custom__all_groups As New MenuItem("All Groups")
        Dim menu_fill__make_found_in As New MenuItem("Make Found In")
        Dim menu_fill__all_groups As New MenuItem("All Groups")
        ' Builds three add modes: all years, custom year range, and fill a lower year range. Each
        ' mode gets the same four targets: Last Used, groups holding this make, all groups, and
        ' New Group. Every group item stores the group UID in Tag.
        For Each x In Selected_PP.SVP__List
            menu_all_groups.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign).Tag = x.UID
            menu_custom__all_groups.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Custom).Tag = x.UID
            menu_fill__all_groups.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Fill).Tag = x.UID
            ' A group is listed under "Make Found In" once, at the first vehicle entry whose
            ' Make_Name exactly equals the make text.
            For Each d In x.Groups
                If d.Make_Name = make Then
                    menu_made_found_in.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign).Tag = x.UID
                    menu_custom__made_found_in.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Custom).Tag = x.UID
                    menu_fill__make_found_in.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Fill).Tag = x.UID
                    Exit For
                End If
            Next
        Next

        Dim menu_New_Group = New MenuItem("New Group", AddressOf menu__New_Assign)
        Dim menu_custom__New_Group = New MenuItem("New Group", AddressOf menu__New_Assign_Custom)
        Dim menu_fill__New_Group = New MenuItem("New Group", AddressOf menu__New_Assign_Fill)
        Dim menuLast_Used = New MenuItem("Last Used")
        Dim menu_custom__Last_Used = New MenuItem("Last Used")
        Dim menu_fill__Last_Used = New MenuItem("Last Used")

        ' With no recent groups, the three Last Used submenus are shown disabled rather than left
        ' out.
        If Dup_Last_Used.Count = 0 Then
            menuLast_Used.Enabled = False
            menu_custom__Last_Used.Enabled = False
            menu_fill__Last_Used.Enabled = False
        Else
            For Each x In Dup_Last_Used
                menuLast_Used.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign).Tag = x.UID
                menu_custom__Last_Used.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Custom).Tag = x.UID
                menu_fill__Last_Used.MenuItems.Add(x.Display, AddressOf menu__Dup_Assign_Fill).Tag = x.UID
            Next
        End If

        Dim menu_all_years = New MenuItem("Add as ""All Year Ranges""")
        Dim menu_custom_year = New MenuItem("Add with a Custom Year Range")
        Dim menu_change_lower_year = New MenuItem("Add and Fill a Lower Year Range")
        menu_custom_year.MenuItems.Add(menu_custom__Last_Used)
        menu_custom_year.MenuItems.Add(menu_custom__made_found_in)
        menu_custom_year.MenuItems.Add(menu_custom__all_groups)
        menu_custom_year.MenuItems.Add(menu_custom__New_Group)

        menu_all_years.MenuItems.Add(menuLast_Used)
        menu_all_years.MenuItems.Add(menu_made_found_in)
        menu_all_years.MenuItems.Add(menu_all_groups)
        menu_all_years.MenuItems.Add(menu_New_Group)

        menu_change_lower_year.MenuItems.Add(menu_fill__Last_Used)
        menu_change_lower_year.MenuItems.Add(menu_fill__make_found_in)
        menu_change_lower_year.MenuItems.Add(menu_fill__all_groups)
        menu_change_lower_year.MenuItems.Add(menu_fill__New_Group)

        Dim cm = New ContextMenu
        With cm.MenuItems
            ' The first entry is a caption naming the make and model, with no click handler.
            .Add(make & " " & model)
            .Add("-")
            .Add(menu_all_years)
            .Add(menu_custom_year)
            .Add(menu_change_lower_year)

            .Add("-")
            .Add("Remove", AddressOf menu__Dup_Remove)
        End With
        cm.Show(CType(sender, Control), e.Location)
    End Sub

    ''' <summary>
    ''' Deletes only the grid row of the first selected item; no profile list is touched here.
    ''' </summary>
    Private Sub menu__Dup_Remove(sender As Object, e As EventArgs)
        gxAna.SelectedItems(0).GetRow.Delete()
    End Sub

End Class
End Namespace

Imports System.Threading
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR.LORRILIA

Namespace PRIRELOR.Ecomm
''' <summary>
''' The handlers of the e-commerce profile editor's menus, grids and boxes, taken after
''' frm_Pricing_Profile_v2, of which this form is the e-commerce copy.
''' </summary>
Partial Public Class frm_Pricing_Profile_EComm
    Inherits Form

    Private Sub buttHelpQuotable_Click(sender As Object, e As EventArgs) Handles buttHelpQuotable.Click
        MessageBox.Show("Quotable: the group's prices are quoted online to the customer." & vbCrLf &
                        "Not quotable: the customer is asked to call, and the operator sees the group's message.", "Quotable")
    End Sub

    Private Sub ExportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem1.Click
        Export_PHASEOUT.v2(gxSnapshot, "Pricing Snapshot", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem2.Click
        Export_PHASEOUT.v2(gxAna, "Pricing Analysis", Selected_PP.Title)
    End Sub

    Private Sub ExportToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem3.Click
        Export_PHASEOUT.v2(gxAna_Dups, "Pricing Duplicates", Selected_PP.Title)
    End Sub

    Private Sub FromSpecificToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FromSpecificToolStripMenuItem.Click
        Dim x = InputBox("Please enter the ID you want to import from", "Import").Trim
        ' Cancelling the InputBox yields an empty string, which ends here along with a zero ID.
        If String.IsNullOrEmpty(x) Then Return
        Dim id = sLong(x)
        If id = 0 Then Return
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {id})
    End Sub

    Private Sub GlobalModsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalModsToolStripMenuItem.Click
        pGlobalMods.Visible = Not pGlobalMods.Visible
        GlobalModsToolStripMenuItem.Checked = pGlobalMods.Visible
    End Sub

    Private Sub GuideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuideToolStripMenuItem.Click
        MessageBox.Show("Not Assigned: models of the locksmith vehicle list that no group of this profile holds; a customer asking for one is referred to a locksmith." & vbCrLf & vbCrLf &
                        "Duplicates: models that more than one group holds for the same years; only one group can price them." & vbCrLf & vbCrLf &
                        "Right-click a row to add the model to a group or to change a group's year range.", "Analysis Guide")
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem.Click
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {MASTER_EXCEPTION_PROFILE_ID})
    End Sub

    Private Sub MasterExceptionsProfileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MasterExceptionsProfileToolStripMenuItem1.Click
        Selected_PP.Auto_Sync_Exceptions = Not Selected_PP.Auto_Sync_Exceptions
        MasterExceptionsProfileToolStripMenuItem1.Checked = Selected_PP.Auto_Sync_Exceptions
        Changes_Made()
    End Sub

    Private Sub MasterGroupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterGroupToolStripMenuItem.Click
        ' Uses the same profile ID 2 that buttStartUpdate_Click handles with request 12300.
        Send_Data__Phaseout(WCF_Engine.Headers.Get_LORRILIA_Profile, , Sections.Location_Settings, my_page_id, , {2})
    End Sub

    Private Sub MasterPricingProfileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MasterPricingProfileToolStripMenuItem.Click
        Selected_PP.Auto_Sync = Not Selected_PP.Auto_Sync
        MasterPricingProfileToolStripMenuItem.Checked = Selected_PP.Auto_Sync
        Changes_Made()
    End Sub

    ''' <summary>Unsaved changes (the save button is enabled by Changes_Made) are offered for saving.</summary>
    Private Sub frm_Pricing_Profile_v2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.Cancel OrElse Not buttSaveChanges.Enabled Then Return
        Select Case MessageBox.Show("Save the changes to " & Selected_PP.Title & "?", "Pricing Profile", MessageBoxButtons.YesNoCancel)
            Case DialogResult.Yes : Save_Changes()
            Case DialogResult.Cancel : e.Cancel = True
        End Select
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Create_Group()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Refresh_Analysis_Dup__Start()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        Refresh_Snapshot()
    End Sub

    Private Sub UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Click
        If ReAlignment() = False Then
            MessageBox.Show("No Master Profile Found", "Realign Profile")
            Return
        End If
        MessageBox.Show("Done", "Realign Profile")
    End Sub

    Private Sub VehicleGroupsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles VehicleGroupsToolStripMenuItem2.Click
        VehicleGroupsToolStripMenuItem2.ShowDropDown()
    End Sub

    ''' <summary>Adds a user (ID and name) to the profile's access list.</summary>
    Private Sub buttAddAccess_Click(sender As Object, e As EventArgs) Handles buttAddAccess.Click
        Dim id As String = InputBox("User ID", "Add Access").Trim
        If String.IsNullOrEmpty(id) Then Return
        Dim title As String = InputBox("Name", "Add Access").Trim
        With gxAccess.AddItem
            .BeginEdit()
            .Cells("ID").Value = id
            .Cells("Title").Value = title
            .EndEdit()
        End With
        Access__Compile()
        Changes_Made()
    End Sub

    ''' <summary>Right-click on the add button lists the users already given access.</summary>
    Private Sub buttAddAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddAccess.MouseUp
        If e.Button <> MouseButtons.Right Then Return
        Dim m As New ContextMenu
        For Each r As GridEXRow In gxAccess.GetRows
            m.MenuItems.Add(r.Cells("ID").Value & " " & r.Cells("Title").Value).Enabled = False
        Next
        If m.MenuItems.Count = 0 Then m.MenuItems.Add("No users").Enabled = False
        m.Show(buttAddAccess, e.Location)
    End Sub

    ''' <summary>
    ''' Blocked while the profile is synced to the master profile.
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
        ' A new ID and UID keep the clone distinct from its source.
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        Selected_PP.SVP__List.Add(x)

        Dim cb_item As New UIComboBoxItem()
        ' The combo shows Display here, where Create_Group uses Group.
        cb_item.Text = x.Display
        cb_item.Value = x.ID
        cmbGroups.Items.Add(cb_item)
        cmbGroups.SelectedItem = cb_item
        Changes_Made()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles buttDelete_Group.Click
        If IsNothing(Selected_SVP) Then Return
        ' The default button is Cancel, so pressing Enter does not delete. Any answer but Yes
        ' leaves the group in place.
        Dim dr = MessageBox.Show("Continue with deleting " & Selected_SVP.Group & "?", "Delete Group", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If dr <> Windows.Forms.DialogResult.Yes Then Return
        Selected_PP.SVP__List.Remove(Selected_SVP)
        cmbGroups.Items.Remove(cmbGroups.SelectedItem)
        cmbGroups.Text = ""
        Selected_SVP = Nothing
        Clear_Screen()
        Changes_Made()
    End Sub

    Private Sub buttStartUpdate_Click(sender As Object, e As EventArgs) Handles buttStartUpdate.Click
        Profiles_To_Update.Clear()
        ' Only profile 2 and the master exception profile send an update request. The button is
        ' disabled afterwards in every case.
        If Selected_PP.ID = 2 Then
            Send_Data__Phaseout(WCF_Engine.Headers.Get_Child_Profile_List, , Sections.Location_Settings, my_page_id)
        ElseIf Selected_PP.ID = MASTER_EXCEPTION_PROFILE_ID Then
            Send_Data__Phaseout(WCF_Engine.Headers.Start_Child_Profile_List_Update, , Sections.Location_Settings, my_page_id)
        End If
        buttStartUpdate.Enabled = False
    End Sub

    Private Sub cbApply_Mods_CheckedChanged(sender As Object, e As EventArgs) Handles cbApply_Mods.CheckedChanged
        Refresh_Price_List()
    End Sub

    Private Sub cbLockPrice_CheckedChanged(sender As Object, e As EventArgs) Handles cbLockPrice.CheckedChanged
        If cbLockPrice.Focused = False Then Return
        If IsNothing(Selected_PPItem) Then Return
        Selected_PPItem.Lock_Price = cbLockPrice.Checked
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub gxAccess_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAccess.FormattingRow
        If String.IsNullOrEmpty(e.Row.Cells("Title").Value & "") Then e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.MistyRose}
    End Sub

    Private Sub gxAccess_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAccess.MouseUp
        If e.Button <> MouseButtons.Right OrElse gxAccess.SelectedItems.Count = 0 Then Return
        Dim m As New ContextMenu
        m.MenuItems.Add("Remove", Sub()
                                      gxAccess.SelectedItems(0).GetRow.Delete()
                                      Access__Compile()
                                      Changes_Made()
                                  End Sub)
        m.Show(gxAccess, e.Location)
    End Sub

    Private Sub GxAna_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAna.FormattingRow

    End Sub

    ''' <summary>The duplicates grid's context menu, built in Pricing_Profile__Dup_Menu.</summary>
    Private Sub gxAna_MouseUp(sender As Object, e As MouseEventArgs) Handles gxAna.MouseUp
        Pricing_Profile__Dup_Menu.Show(gxAna, e, Selected_PP, Dup_Last_Used, Dup__Selected_Make, Dup__Selected_Model,
            AddressOf menu__Dup_Assign, AddressOf menu__Dup_Assign_Custom, AddressOf menu__Dup_Assign_Fill,
            AddressOf menu__New_Assign, AddressOf menu__New_Assign_Custom, AddressOf menu__New_Assign_Fill, AddressOf menu__Dup_Remove)
    End Sub

    Private Sub gxPrices_FormattingRow(ByVal sender As Object, ByVal e As RowLoadEventArgs) Handles gxPrices.FormattingRow

    End Sub

    ''' <summary>
    ''' Double-clicking a price row deletes it. The selection references are cleared first so
    ''' nothing still points at the removed row. The editor boxes are emptied while unfocused, so
    ''' their TextChanged handlers return early.
    ''' </summary>
    Private Sub gxPrices_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxPrices.MouseDoubleClick
        If gxPrices.SelectedItems.Count = 0 Then Return
        Dim row As GridEXRow = gxPrices.SelectedItems(0).GetRow
        Dim key = CStr(row.Cells("Usage Key").Value)
        ' The grid row is deleted only when its Usage Key matches an entry in the selected group's
        ' price list.
        For Each y In Selected_SVP.Price_List
            If y.ID_Key = key Then
                Selected_PPItem = Nothing
                Selected_PPRow = Nothing
                row.Delete()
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

    Private Sub gxPrices_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gxPrices.SelectionChanged
        If Me.gxPrices.SelectedItems.Count = 0 Then Exit Sub
        Selected_PPRow = Me.gxPrices.SelectedItems(0).GetRow
        Show_Prices()
    End Sub

    Private Sub gxSnapshot_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxSnapshot.FormattingRow

    End Sub

    Private Sub gxSnapshot_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxSnapshot.MouseDoubleClick
        If gxSnapshot.SelectedItems.Count = 0 Then Return
        Dim x = gxSnapshot.SelectedItems(0)
        Dim row = x.GetRow
        ' Stored before cmbGroups.Text changes, so the key is already set if the group switch
        ' reacts to it.
        Select_Usage_Key = row.Cells("Usage Key").Value
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    Private Sub gxVS_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles gxVS.RowDoubleClick
        If gxVS.SelectedItems.Count = 0 Then Return
        Dim x = gxVS.SelectedItems(0)
        Dim row = x.GetRow
        cmbGroups.Text = row.Cells("Group").Value
        tcMain.SelectedIndex = 0
    End Sub

    ''' <summary>Right-click on a vehicle: remove it from the group.</summary>
    Private Sub gxVehicles_MouseUp(sender As Object, e As MouseEventArgs) Handles gxVehicles.MouseUp
        If e.Button <> MouseButtons.Right OrElse gxVehicles.SelectedItems.Count = 0 Then Return
        Dim m As New ContextMenu
        m.MenuItems.Add("Remove", Sub() Remove_Selected_Vehicle_Entry())
        m.Show(gxVehicles, e.Location)
    End Sub

    ''' <summary>
    ''' sender is late-bound, so every handled control must expose a Textbox property. The Focused
    ''' check means only user typing recalculates totals and flags changes. Text set by code, such
    ''' as in Clear_Screen, does not.
    ''' </summary>
    Private Sub txtCoG_TextChanged(sender As Object, e As EventArgs) Handles txtCoG.TextChanged, txtMarkup.TextChanged, txtServiceProgramming.TextChanged, txtUpcharge.TextChanged, txtLabor.TextChanged
        If sender.Textbox.Focused = False Then Return
        Refresh__PPItem__Totals()
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As EventArgs) Handles txtFilter.TextChanged
        Refresh_Filter()
    End Sub

    ''' <summary>
    ''' Profile-wide modifiers are stored as trimmed text, then the price list and snapshot are
    ''' rebuilt.
    ''' </summary>
    Private Sub txtMods_TextChanged(sender As Object, e As EventArgs) Handles txtMod_CoG.TextChanged, txtMod_Labor.TextChanged, txtMod_Markup_Percents.TextChanged, txtMod_Svr_Prog.TextChanged, txtMod_Upcharge.TextChanged
        If sender.Textbox.Focused = False Then Return
        Selected_PP.Mod_CoG = txtMod_CoG.Text.Trim
        Selected_PP.Mod_Labor = txtMod_Labor.Text.Trim
        Selected_PP.Mod_Markup = txtMod_Markup_Percents.Text.Trim
        Selected_PP.Mod_ServiceProgramming = txtMod_Svr_Prog.Text.Trim
        Selected_PP.Mod_Upcharge = txtMod_Upcharge.Text.Trim
        Refresh_Price_List()
        Refresh_Snapshot()
        Changes_Made()
    End Sub

    Private Sub txtNotes_Leave(sender As Object, e As EventArgs) Handles txtNotes.Leave

    End Sub

    Private Sub txtNotes_TextChanged(sender As Object, e As EventArgs) Handles txtNotes.TextChanged
        If txtNotes.TextBox.Focused = False Then Return
        If IsNothing(Selected_PPItem) Then Return
        Selected_PPItem.Notes = txtNotes.Text.Trim
        Refresh_Price_List()
        Changes_Made()
    End Sub

    Private Sub txtPrice_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPrice.TextChanged

    End Sub

    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        If Not txtTitle.Focused Then Return
        Selected_PP.Title = txtTitle.Text.Trim
        Me.Text = Selected_PP.Title
        Changes_Made()
    End Sub

    ''' <summary>
    ''' Adds an empty group with a new ID and UID, selects it in the combo and loads it into the
    ''' editor.
    ''' </summary>
    Private Sub Create_Group()
        Clear_Screen()
        Dim x As New Vehicle_Pricing_Header__Detail
        x.ID = get_Next_ID()
        x.UID = Guid.NewGuid
        x.Group = get_Title()
        Selected_PP.SVP__List.Add(x)
        ' Keeps SVP__List ordered by group name after each add.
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
    ''' Same as Create_Group() but with a given title, and returns the new header to the caller.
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

    Private Sub Refresh_Filter()
        ' Terms are upper-cased here, and the worker upper-cases each field it compares against.
        Search_Terms_New = txtFilter.Text.Trim.ToUpper
        ' Only one worker runs at a time. A running worker picks up the new terms through
        ' Search_Terms_New and restarts.
        If Search_Live = True Then Return
        Search_Live = True
        Dim th As New Thread(AddressOf Refresh_Filter__Thread)
        th.Start()
    End Sub

    Private Sub menu__Dup_Remove(sender As Object, e As EventArgs)
        ' Deletes only the row in the analysis grid.
        gxAna.SelectedItems(0).GetRow.Delete()
    End Sub

    ''' <summary>
    ''' The menu of gxAna (gxAna_MouseUp) adds the picked model (Dup__Selected_Make/Model) to a
    ''' group: for all years, for a year range the user types, or for the years below the ones the
    ''' model already has in other groups ("fill"). The group is the one whose UID the menu item
    ''' carries, or a new one.
    ''' </summary>
    Private Sub menu__Dup_Assign(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), "All Years")
    End Sub

    Private Sub menu__Dup_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(get_Group_By_UID(sender.Tag), years)
    End Sub

    Private Sub menu__Dup_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(get_Group_By_UID(sender.Tag), Fill_Year_Range())
    End Sub

    Private Sub menu__New_Assign(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), "All Years")
    End Sub

    Private Sub menu__New_Assign_Custom(sender As Object, e As EventArgs)
        Dim years = Ask_Year_Range()
        If Not String.IsNullOrEmpty(years) Then Dup_Assign(Create_Group(get_Title()), years)
    End Sub

    Private Sub menu__New_Assign_Fill(sender As Object, e As EventArgs)
        Dup_Assign(Create_Group(get_Title()), Fill_Year_Range())
    End Sub

    ''' <summary>
    ''' Returns the first "New Entry n" name that no group in the profile uses. For example, with
    ''' "New Entry 1" and "New Entry 2" present it returns "New Entry 3". Each clash rescans the
    ''' whole list.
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
    ''' All grid access is marshalled to the UI thread. EndInvoke waits for each call, so the reset
    ''' finishes before any insert and rows arrive in scan order.
    ''' </summary>
    Private Sub Refresh_Filter__Thread()
        Try
            Dim asyncResult As IAsyncResult
            Dim terms As List(Of String) = New List(Of String)
            Dim x As New MethodInvoker(AddressOf Refresh_Filter__Reset)

' Restart point: clears the grid and rebuilds the term list from the latest text.
jmp__start_again:
            asyncResult = BeginInvoke(x)
            EndInvoke(asyncResult)
            Search_Terms = Search_Terms_New
            terms.Clear()
            Dim iYear As Integer
            Dim tfilter As String
            ' Splits on single spaces and drops empty pieces. For example, "FORD  F150" gives two
            ' terms.
            For Each s In Search_Terms.Split(" ")
                If String.IsNullOrEmpty(s.Trim) = False Then
                    terms.Add(s)
                End If
            Next
            For Each z As Vehicle_Pricing_Header__Detail In Selected_PP.SVP__List
                ' Checked once per group. If the text changed mid-scan, the search starts over
                ' from an empty grid.
                If Search_Terms <> Search_Terms_New Then GoTo jmp__start_again
                If IsNothing(z.Groups) = False Then
                    For Each vv As Vehicle_Pricing___Detail In z.Groups
                        If IsNothing(vv) = False Then
                            ' Every term must match for a vehicle to be listed.
                            For Each p In terms
                                iYear = sInt(p)
                                ' A term from 1901 to 2199 is treated as a year and must fall
                                ' within the vehicle's range. For example, "2015" does not match a
                                ' range that ends before 2015. Other terms are substring matches.
                                If iYear > 1900 AndAlso iYear < 2200 Then
                                    If vv.is_Within_Year(iYear) = True Then
                                    Else
                                        GoTo jmp_skip
                                    End If
                                Else
                                    ' & "" turns a missing name into an empty string, so ToUpper
                                    ' does not fail.
                                    tfilter = (vv.Make_Name & "").ToUpper
                                    If tfilter.Contains(p) = False Then
                                        tfilter = (vv.Model_Name & "").ToUpper
                                        If tfilter.Contains(p) = False Then
                                            tfilter = (vv.Year_Range & "").ToUpper
                                            ' A term found in none of make, model or year range
                                            ' skips this vehicle.
                                            If tfilter.Contains(p) = False Then GoTo jmp_skip
                                        End If
                                    End If
                                End If
                            Next
                            Dim y As New Refresh_Filter__InsertDel(AddressOf Refresh_Filter__Insert)
                            asyncResult = BeginInvoke(y, New Object() {z, vv})
                            EndInvoke(asyncResult)
                        End If
' The label sits before Next, so GoTo skips only the insert for this vehicle.
jmp_skip:
                    Next
                End If
            Next
        Catch ex As InvalidOperationException
            Search_Terms = Nothing
        Catch ex As Exception
        End Try
        ' Other exceptions are swallowed. Search_Live is cleared after the Try so the next text change
        ' can start a new worker.
        Search_Live = False
        Invoke(New MethodInvoker(AddressOf Refresh_Filter__Finished))
    End Sub

    Private Function get_Group_By_UID(uid As Object) As Vehicle_Pricing_Header__Detail
        If IsNothing(uid) Then Return Nothing
        Return Selected_PP.get_Group(CType(uid, Guid))
    End Function

    ''' <summary>Start and end year from the user; "" when cancelled.</summary>
    Private Function Ask_Year_Range() As String
        Dim s As String = InputBox("First year (empty for no lower limit)", "Year Range").Trim
        Dim e As String = InputBox("Last year (empty for no upper limit)", "Year Range").Trim
        LORRILIA.Misc.Car_Year(s)
        LORRILIA.Misc.Car_Year(e)
        If s = "" AndAlso e = "" Then Return "All Years"
        Return Collect_Year_Range(sInt(s), sInt(e))
    End Function

    ''' <summary>
    ''' The years below the lowest year the model already has in any group: "Up to" that year less
    ''' one, or all years when it has none.
    ''' </summary>
    Private Function Fill_Year_Range() As String
        Dim lowest As Integer = 0
        For Each svp In Selected_PP.SVP__List
            For Each g In svp.Groups
                If g.Model_ID = Dup__Selected_Model.MyID Then
                    Dim l As Integer = g.get_Lowest_Year
                    If l > 0 AndAlso (lowest = 0 OrElse l < lowest) Then lowest = l
                End If
            Next
        Next
        If lowest = 0 Then Return "All Years"
        Return Collect_Year_Range(0, lowest - 1)
    End Function

    Private Sub Dup_Assign(svp As Vehicle_Pricing_Header__Detail, year_Range As String)
        If IsNothing(svp) OrElse IsNothing(Dup__Selected_Make) OrElse IsNothing(Dup__Selected_Model) Then Return
        If Not IsNothing(svp.get_YMM(Dup__Selected_Make.MyID, Dup__Selected_Model.MyID, year_Range)) Then
            MessageBox.Show(svp.Group & " already holds " & Dup__Selected_Model.Name & " " & year_Range)
            Return
        End If
        svp.Groups.Add(New Vehicle_Pricing___Detail With {.Make_ID = Dup__Selected_Make.MyID, .Model_ID = Dup__Selected_Model.MyID,
                                                          .Make_Name = Dup__Selected_Make.Name, .Model_Name = Dup__Selected_Model.Name, .Year_Range = year_Range})
        Dup_Last_Used.Remove(svp)
        Dup_Last_Used.Insert(0, svp)
        If gxAna.SelectedItems.Count > 0 Then gxAna.SelectedItems(0).GetRow.Delete()
        If svp Is Selected_SVP Then Refresh_SVP()
        Changes_Made()
    End Sub

    Private Sub Refresh_Filter__Reset()
        gxVS.ClearItems()
    End Sub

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
        If Search_Terms Is Nothing OrElse Search_Terms <> Search_Terms_New Then Refresh_Filter()
    End Sub

End Class
End Namespace

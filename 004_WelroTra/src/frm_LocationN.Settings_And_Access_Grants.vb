' Handles the events behind the location settings form's schedule, call shopper, incident, map,
' pricing, status and access controls. Most setting handlers call Change_Made only while their
' control has focus, so values written by code during a location load don't mark the form as
' changed. Digital access edits are kept in the Access_Grants__Digital_Assigned list, shown by
' rebuilding the grid from that list, and flagged with Change_Made. Dispatch-center access,
' status, owner/admin grants and map re-downloads are sent at once through Send_Data__Phaseout or
' SendData. Granted-personnel data is requested only while Access_Grants__Need_Refresh is set,
' then parsed into Access_Grants__Personnel__Pulled_Users and filtered into gxGranted_Access.
Imports System.IO
Imports Janus.Windows.GridEX
Imports System.ComponentModel
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine


Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form


#Region "Location Specific Settings - Service/Pricing Settings - Display Detail"
#Region "Details - Wrecker"

#Region "... Schedule Directory Controls"
    Private Sub ser_cmbSch_Slots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ser_cmbSch_Slots.SelectedIndexChanged
        ' The focus guard skips index changes made by code, for example while a detail is being
        ' loaded into the combo, so only user picks are written back.
        If Not ser_cmbSch_Slots.Focused Then Exit Sub
        If IsNothing(Selected_Detail) Then Exit Sub
        ' The new slot count goes onto the in-memory detail first, and the list row is then synced
        ' from that value.
        Selected_Detail.Schedule_Slots = sInt(ser_cmbSch_Slots.Text)

        For Each tItem As ListViewItem In ser_lvServiceDetail.Items
            ' GoTo SkipItem works as a continue. Rows whose first column (the detail ID) doesn't
            ' match are passed over, and the first match gets subitem 13 updated, so the list
            ' shows the new slot count without a reload.
            If sLong(tItem.Text) <> Selected_Detail.ID Then GoTo SkipItem
            tItem.SubItems(13).Text = Selected_Detail.Schedule_Slots
            Exit For
SkipItem:
        Next


        Change_Made()
    End Sub
#End Region

#Region "... Schedule Code Controls"

    Private Sub cmbSchedule_System_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSchedule_System.SelectedIndexChanged
        If Not cmbSchedule_System.Focused Then Exit Sub

        ' Only the "Slots" choice has a precondition. Any other choice goes straight to
        ' Change_Made.
        Select Case cmbSchedule_System.Text
            Case "Slots"
                'Slots are only allowed with Pricing Services.  If you have selected that IF you have slots and auto complete on, it will ruin your tech pay.
                If Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.NewPricing_Active) = False Then
                    ' The choice is put back to "Disabled" and the handler exits before
                    ' Change_Made, so the refused choice is not recorded as a change.
                    cmbSchedule_System.Text = "Disabled"
                    MessageBox.Show("Slots can only be used with Pricing Services, you currently are using Pricing Timecodes.")
                    Exit Sub
                End If
        End Select
        Change_Made()
    End Sub

#End Region
#End Region

#Region "Call Shopper"

    Private Sub shopper_cbActivate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shopper_cbActivate.CheckedChanged
        If shopper_cbActivate.Focused Then Change_Made()
        ' The enable state is synced with or without focus, so the locksmith option also follows
        ' the checkbox when a location is loaded.
        shopper_cbLocksmithOnly.Enabled = shopper_cbActivate.Checked
    End Sub
#End Region

#End Region

#Region "Location Specific Settings - Live Incidents"
#Region "Incident System Override Controls"
    Private Sub cmbAutoCloseHours_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAutoCloseHours.SelectedIndexChanged
        If cmbAutoCloseHours.Focused Then Change_Made()
    End Sub

    Private Sub cbActivate_Tech_Cancel_Msg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActivate_Tech_Cancel_Msg.CheckedChanged
        If cbActivate_Tech_Cancel_Msg.Focused Then Change_Made()
        ' The alert text box is usable only while the message is switched on.
        txtTech_Cancel_Alert.Enabled = cbActivate_Tech_Cancel_Msg.Checked

        ' A default message is filled in only when the box is turned on and empty, so text that is
        ' already there is never overwritten.
        If txtTech_Cancel_Alert.Enabled And txtTech_Cancel_Alert.Text = "" Then
            txtTech_Cancel_Alert.Text = "Thanks for calling Northwind Service Co, we show that you canceled your request or that you were not there when we arrived. If you actually did receive service but did NOT receive a written or electronic receipt, please contact us at xxx-xxx-xxxx to report this."
        End If
    End Sub

    Private Sub txtTech_Cancel_Alert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTech_Cancel_Alert.TextChanged
        If txtTech_Cancel_Alert.Focused Then Change_Made()
    End Sub
#End Region

#End Region

#Region "Misc Section"
    Private Sub buttLoc_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttLoc_Filter.Click
        ' The search form is opened non-modally. The chosen location comes back later through the
        ' Location_Selected event, handled by Location_Filter__Selected.
        Dim frm As New frm_Location__Search
        AddHandler frm.Location_Selected, AddressOf Location_Filter__Selected
        frm.Visible = True
        frm.txtFilter.Focus()
    End Sub
    Private Sub Location_Filter__Selected(ByVal loc_id As Long)
        Dim tloc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(loc_id)
        ' An ID with no matching location in memory is ignored, and the current selection stays.
        If IsNothing(tloc) Then Exit Sub

        ' The combo text and Select_This_Location are both given the full location name, which is
        ' the key used to load a location.
        cmbLocations.Text = tloc.Loc_Name__Full
        Select_This_Location(tloc.Loc_Name__Full)
    End Sub

#Region "Teamwork"
    Private Sub cbAllowTeamwork_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAllowTeamwork.CheckedChanged
        If cbAllowTeamwork.Focused Then Change_Made()

        ' With no location loaded there is no ID to share, so the field is cleared whatever the
        ' checkbox state.
        If IsNothing(Selected_Location) Then
            txtShare_Loc_ID.Text = ""

        Else
            ' The share ID field shows this location's Loc_ID only while teamwork is allowed.
            If cbAllowTeamwork.Checked = True Then
                txtShare_Loc_ID.Text = Selected_Location.Loc_ID
            Else
                txtShare_Loc_ID.Text = ""
            End If

        End If

    End Sub
#End Region
    Private Sub buttZonesv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttZonesv2.Click
        MessageBox.Show("This does not offically convert until you press Save on the map editor window.")
        ' The map editor is opened non-modally on the selected location, and the handler returns
        ' right away.
        With New frm_Map_Editor_v2(Selected_Location, False, "")
            .Visible = True
            .BringToFront()
        End With
    End Sub


#Region "Digital Tab Functions"
    Private Sub pricing_tc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricing_tc.SelectedIndexChanged
        ' Tabs are matched by TabIndex here, but by Name in the check below. The e-commerce
        ' control is told every time whether its tab is now showing or hidden.
        If pricing_tc.SelectedTab.TabIndex = tpEComm.TabIndex Then
            ucEComm.Screen_Viewed()
        Else
            ucEComm.Screen_Unviewed()
        End If

        If pricing_tc.SelectedTab.Name = tpPricing__Digital_Dispatching.Name Then
            ' The digital dispatching list is reloaded for the current location each time its tab
            ' is picked.
            Uc_Digital_Settings1.Refresh_List(Selected_Location.Loc_ID, Selected_Location.Loc_Name)
        End If
    End Sub


#Region "Tech Cancel Messages"
    Private Sub cbTech_Cancel__Include_Account_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTech_Cancel__Include_Account.CheckedChanged

    End Sub

#End Region

#End Region

    Private Sub cbFullDigitalInvoicing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFullDigitalInvoicing.CheckedChanged
        If Not cbFullDigitalInvoicing.Focused Then Exit Sub
        Change_Made()
    End Sub
#Region "Re-download the map"
    Private Sub buttRedownloadMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRedownloadMap.Click
        ' The button is disabled so the two requests below can't be sent again by repeated clicks.
        ' Its text is set to show the first of two download stages.
        buttRedownloadMap.Enabled = False
        Send_Data__Phaseout(WCF_Commands.Location__Re_Download_Map, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, {Selected_Location.Loc_ID}, Nothing)
        Send_Data__Phaseout(WCF_Commands.Get_DARS, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, {Selected_Location.Loc_ID}, Nothing)
        buttRedownloadMap.Text = "Downloading Part 1 of 2"
    End Sub
#End Region

    Private Sub lvTaxable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvTaxable.SelectedIndexChanged

    End Sub

#Region "Pricing Schedule"

    Private Sub buttEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttEdit.Click
        ' A code that parses to 0 counts as no code, and nothing is sent.
        If sLong(txtPricingCode.Text) = 0 Then Exit Sub

        ' The button stays disabled after the edit request is sent, so it can't be sent twice.
        buttEdit.Enabled = False
        Send_Data__Phaseout(WCF_Commands.Edit_Pricing_Code, 0, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, {sLong(txtPricingCode.Text)}, Nothing)
    End Sub

#End Region

#Region "... Cancel Changes"
    Private Sub buttCancelChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancelChanges.Click
        ' The save/cancel buttons are put back to idle first, and location navigation is
        ' re-enabled.
        Save_Complete(is_cancelled:=False)

        'Force the reload of the specific item from memory (instead of relying on it coming back from the server)
        Selected_Location = IDSS.Location.Locations.Get_Location(Selected_Location.Loc_ID)
        ' Re-selecting by full name reloads every control from the freshly fetched location, which
        ' throws away the unsaved edits shown on screen.
        Select_This_Location(Selected_Location.Loc_Name__Full)
    End Sub

    ''' <summary>
    ''' Returns the form to its no-pending-changes state: navigation controls are re-enabled, and
    ''' the save button is reset to its default text and colour and disabled.
    ''' </summary>
    Private Sub Save_Complete(Optional ByVal is_cancelled As Boolean = False)
        buttCancelChanges.Enabled = False
        cmbLocations.Enabled = True
        buttLoc_Filter.Enabled = True
        txtSearchLoc.Enabled = True
        buttSaveChanges.Text = "Save ALL Location Changes"
        buttSaveChanges.BackColor = Color.WhiteSmoke
        buttSaveChanges.Enabled = False
    End Sub

#End Region

#Region "Location Status - Live Incidents Top"

    Private Sub cmbLocationStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocationStatus.SelectedIndexChanged
        ' Empty text and changes made by code are both ignored, so loading a location's status
        ' doesn't send a status change.
        If String.IsNullOrEmpty(cmbLocationStatus.Text) Then Exit Sub
        If Not cmbLocationStatus.Focused Then Exit Sub

        ' The combo is disabled once the request is sent, so a second status can't be picked
        ' before this one is handled.
        cmbLocationStatus.Enabled = False
        Send_Data__Phaseout(WCF_Commands.Location__Status__Change, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID,
                                  {cmbLocationStatus.Text, Loggingx.Logger.Title_This("Status: " & cmbLocationStatus.Text)}, Nothing, Nothing)
    End Sub

#End Region

#End Region

#Region "Access"
    Private Sub buttGrant_Owner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttGrant_Owner.Click
        ' InputBox returns an empty string when cancelled, and Trim turns input made only of
        ' spaces into empty too, so both cases exit below.
        Dim per_id As String = InputBox("Enter the System ID for the person you want to grant access to.  They can find their System ID under Personnel -> General Tab -> Bottom of page.", "Grant Owner Access").Trim
        If String.IsNullOrEmpty(per_id) Then Exit Sub

        ' The ID typed in is sent as entered, along with the location's ID string. The personnel
        ' ID is not checked locally.
        Send_Data__Phaseout(WCF_Commands.Location__Assign_Owner, Selected_Location.Loc_ID, WCF_Engine.Sections.Personnel, My_ID, {per_id, Selected_Location.ID_String}, Nothing, Nothing)
    End Sub

    Private Sub buttGrant_Location_Admin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttGrant_Location_Admin.Click
        ' Works the same way as the owner grant, but sends the admin-assign command.
        Dim per_id As String = InputBox("Enter the System ID for the person you want to grant access to.  They can find their System ID under Personnel -> General Tab -> Bottom of page.",
                                        "Grant Location Admin").Trim
        If String.IsNullOrEmpty(per_id) Then Exit Sub

        Send_Data__Phaseout(WCF_Commands.Location__Assign_Admin, Selected_Location.Loc_ID, WCF_Engine.Sections.Personnel, My_ID, {per_id, Selected_Location.ID_String}, Nothing, Nothing)
    End Sub

#Region "Digital Access"
    Private Sub buttAccess_Digital_Add_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttAccess_Digital_Add.MouseUp
        Dim cm As New ContextMenu
        Dim cmPrimary As New MenuItem("Primary")
        Dim cmSecondary As New MenuItem("Secondary")

        ' Centers already in the grid are gathered by their display name, which is the value the
        ' duplicate check below compares against.
        Dim existing_centers As New List(Of String)
        For Each row As GridEXRow In gxAccess_Digital.GetRows
            existing_centers.Add(CStr(row.Cells("Dispatch Center").Value))
        Next
        For Each dc As Dispatch_Centers.Dispatch_Center__Detail In Dispatch_Centers.Main_List
            If existing_centers.Contains(dc.Center_Name) Then
                ' Centers that are already listed still appear in both submenus, but disabled and
                ' marked, so the user sees them without being able to add them twice.
                cmSecondary.MenuItems.Add(dc.Center_Name & " (already added)").Enabled = False
                cmPrimary.MenuItems.Add(dc.Center_Name & " (already added)").Enabled = False
                Continue For
            End If

            ' Each enabled item's Tag holds the Center_ID and its text holds the bare center name.
            ' The add handlers read both.
            cmSecondary.MenuItems.Add(dc.Center_Name, AddressOf access_digital__Menu_Add_Secondary).Tag = dc.Center_ID
            cmPrimary.MenuItems.Add(dc.Center_Name, AddressOf access_digital__Menu_Add_Primary).Tag = dc.Center_ID

        Next
        cm.MenuItems.Add(cmPrimary)
        cm.MenuItems.Add(cmSecondary)
        cm.Show(CType(sender, Control), e.Location)
    End Sub
    Private Sub access_digital__Menu_Add_Primary(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        ' The center comes from the clicked menu item, whose text is the center name, and the
        ' entry is added with the Primary position.
        Dim dg As New Digital.Digital_Assignment__Detail
        dg.Center_ID = CStr(sender.Tag)
        dg.Dispatch_Center = sender.Text
        dg.Position = "Primary"
        ' Only the local list changes here. The grid is then rebuilt from that list, and
        ' Change_Made marks the form so the new entry is sent with the save.
        Access_Grants__Digital_Assigned.Add(dg)

        access_digital__Refresh_List()
        Change_Made()
    End Sub
    ''' <summary>
    ''' Clears the digital access grid and refills it from Access_Grants__Digital_Assigned, so the
    ''' grid always mirrors that list in its order.
    ''' </summary>
    Private Sub access_digital__Refresh_List()
        gxAccess_Digital.ClearItems()

        For Each dg As Digital.Digital_Assignment__Detail In Access_Grants__Digital_Assigned
            Dim tRow As GridEXRow = gxAccess_Digital.AddItem
            tRow.BeginEdit()
            tRow.Cells("Center ID").Value = dg.Center_ID
            tRow.Cells("Dispatch Center").Value = dg.Dispatch_Center
            tRow.Cells("Position").Value = dg.Position
            tRow.EndEdit()
        Next
        gxAccess_Digital.AutoSizeColumns()

    End Sub


    Private Sub access_digital__Menu_Add_Secondary(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        ' Same as the Primary handler, except the position is Secondary.
        Dim dg As New Digital.Digital_Assignment__Detail
        dg.Center_ID = CStr(sender.Tag)
        dg.Dispatch_Center = sender.Text
        dg.Position = "Secondary"
        Access_Grants__Digital_Assigned.Add(dg)

        access_digital__Refresh_List()
        Change_Made()
    End Sub

    Private Sub buttGrant_Location_Admin_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttGrant_Location_Admin.MouseUp

    End Sub
    Private Sub access_dispatch__Menu_Add(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        ' Unlike digital access, a dispatch center assignment is sent straight away, using the
        ' Center_ID from the Tag and the center name. Change_Made is not called.
        Send_Data__Phaseout(WCF_Commands.Location__Assign__Dispatch_Center, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, {CStr(sender.Tag), sender.Text}, Nothing, Nothing)
    End Sub

    Private Sub tcAccess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcAccess.SelectedIndexChanged
        ' Personnel data is loaded only when the grant tab is opened, and Access_Granted__Refresh
        ' decides whether a new fetch is needed.
        If tcAccess.SelectedTab.Name = tpAccess_Grant.Name Then
            Access_Granted__Refresh()
        End If
    End Sub
    Private Sub Access_Granted__Refresh()
        If IsNothing(Selected_Location) Then Exit Sub

        ' The flag is cleared before the requests go out, so switching tabs again doesn't ask
        ' again. Both grids are disabled and the granted grid is emptied while the replies are
        ' awaited.
        If Access_Grants__Need_Refresh Then
            Access_Grants__Need_Refresh = False
            gxGranted_Access.Enabled = False
            gxAccess_Dispatch.Enabled = False
            gxGranted_Access.ClearItems()

            SendData(WCF_Commands.Location__Personnel_Granted_List, Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, Nothing, Nothing, Nothing)


            Dim tMa As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
            ' With no master account found, the personnel list request is skipped. The flag is
            ' already cleared and the grids stay disabled.
            If IsNothing(tMa) Then Exit Sub

            ' The master account's full location list is sent with the request, so the reply can
            ' cover personnel from all of the account's locations.
            SendData(WCF_Commands.Location__Personnel_List, Sections.Personnel, Selected_Location.Loc_ID, My_ID, {Selected_Location.ID_String}, tMa.Loc_List.ToArray, Nothing)
        End If
    End Sub
    Private Sub Access_Granted__Personnel__Decompile(ByVal sData As String)
        ' s1 separates the fields within a record, and s2 separates one record from the next.
        Dim s1 As String = "px8q1"
        Dim s2 As String = "Z,93s"

        ' The filter is reset to its default before the list is rebuilt, so each fresh load starts
        ' with the no-dispatch filter on.
        cmbAccess_User_Filter.Text = "Users not Assigned to Dispatch"
        Access_Grants__Personnel__Pulled_Users.Clear()

        ' The loop ends only when sData is empty, so it depends on Cut removing each record it
        ' returns from sData.
        While Not String.IsNullOrEmpty(sData)
            Dim tDetail As New Granted_Access__Personnel_Detail

            ' Six fields are read in a fixed order: user, personnel ID, job title number, access
            ' level number, center, and master location ID.
            Dim bItem As String = Cut(sData, s2)
            tDetail.User = Cut(bItem, s1)
            tDetail.Per_ID = Cut(bItem, s1)
            Dim iTit As Personnel.Mgr.Job_Titles = CType(sInt(Cut(bItem, s1)), Personnel.Mgr.Job_Titles)
            ' A title value of 0 shows as "No Title". Any other value shows its enum name with
            ' underscores turned into spaces, so a name like A_B displays as "A B".
            If iTit = 0 Then
                tDetail.Title = "No Title"
            Else
                tDetail.Title = iTit.ToString.Replace("_", " ")
            End If

            tDetail.Access_Level = Access.Mgr_Access.get_Basic_Access_Title(sInt(Cut(bItem, s1)))
            tDetail.Center = Cut(bItem, s1)
            tDetail.Master_Location_New = sLong(Cut(bItem, s1))

            Access_Grants__Personnel__Pulled_Users.Add(tDetail)
        End While

        Access_Granted__Personnel__Refresh_Filter()
    End Sub
    Private Sub Access_Granted__Personnel__Refresh_Filter()
        gxGranted_Access.ClearItems()

        Dim center_names As New List(Of String)
        ' Builds the names of the dispatch centers in Dispatch_Center_Flag_List, skipping IDs that
        ' have no name, so users can be matched to them by center name.
        For Each dc As DispatchCenter.Center_Flag__Detail In Dispatch_Center_Flag_List
            Dim dName As String = Dispatch_Centers.get_Center_Name(dc.CenterID)
            If String.IsNullOrEmpty(dName) Then Continue For
            center_names.Add(dName)
        Next

        Dim tMA As Master_Account.Master_Account__Detail = Master_Account.MA_Mgr.Get_MA__By_Loc_ID(Selected_Location.Loc_ID)
        ' With no master account the grid is left empty and disabled.
        If IsNothing(tMA) Then Exit Sub

        Dim filter_no_dispatch As Boolean = cmbAccess_User_Filter.Text = "Users not Assigned to Dispatch"
        Dim filter_no_master_loc As Boolean = cbGranted_Access__Hide_Local.Checked

        For Each user As Granted_Access__Personnel_Detail In Access_Grants__Personnel__Pulled_Users
            ' With the default filter on, users whose center is one of the listed dispatch centers
            ' are hidden.
            If filter_no_dispatch Then
                'Determine if they are a dispatcher.  If so, continue.
                If center_names.Contains(user.Center) Then Continue For
            End If

            ' Users whose master location is one of the account's own locations are hidden when
            ' this box is ticked.
            If filter_no_master_loc Then
                'Determine if this user should be in the BASE location_id.  If so, continue.  Otherwise, they are achievable for this location.
                If tMA.Loc_List.Contains(user.Master_Location_New) Then Continue For
            End If


            Dim tRow As GridEXRow = gxGranted_Access.AddItem
            tRow.BeginEdit()
            tRow.Cells("User").Value = user.User
            tRow.Cells("Per ID").Value = user.Per_ID
            tRow.Cells("Title").Value = user.Title
            tRow.Cells("Access Level").Value = user.Access_Level
            tRow.Cells("Center").Value = user.Center
            tRow.EndEdit()

        Next

        gxGranted_Access.AutoSizeColumns()
        ' The grid is re-enabled only after a full fill, which ends the disabled state set by
        ' Access_Granted__Refresh.
        gxGranted_Access.Enabled = True
    End Sub

    Private Sub gxAccess_Digital_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxAccess_Digital.MouseUp
        If gxAccess_Digital.SelectedItems.Count = 0 Then Exit Sub

        Dim cm As New ContextMenu

        ' Only the first selected row is used. Its Center ID goes in the menu item's Tag for the
        ' delete handler.
        Dim row As GridEXRow = gxAccess_Digital.SelectedItems(0).GetRow
        Dim mi_del As MenuItem = cm.MenuItems.Add("Remove " & row.Cells("Dispatch Center").Value, AddressOf access_digital__Menu_Delete)
        mi_del.Tag = row.Cells("Center ID").Value

        cm.Show(DirectCast(sender, Control), e.Location)
    End Sub
    Private Sub access_digital__Menu_Delete(ByVal sender As System.Windows.Forms.MenuItem, ByVal e As System.EventArgs)
        ' Only the first entry with a matching Center_ID is removed. Exit For is needed because a
        ' For Each can't go on over a list after removing from it.
        For Each dg As Digital.Digital_Assignment__Detail In Access_Grants__Digital_Assigned
            If dg.Center_ID <> sender.Tag Then Continue For
            Access_Grants__Digital_Assigned.Remove(dg)
            Exit For
        Next
        ' The grid is rebuilt from the changed list, and the removal is marked as a pending change
        ' for the save.
        access_digital__Refresh_List()
        Change_Made()
    End Sub

#End Region

#Region "Dispatch Access"
    Private Sub buttAccess_Dispatch__Add_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttAccess_Dispatch__Add.MouseUp
        Dim cm As New ContextMenu

        Dim existing_centers As New List(Of String)
        ' Assigned centers are gathered by display name, the same way as in the digital add menu.
        For Each row As GridEXRow In gxAccess_Dispatch.GetRows
            existing_centers.Add(CStr(row.Cells("Dispatch Center").Value))
        Next
        For Each d As Dispatch_Centers.Dispatch_Center__Detail In Dispatch_Centers.Main_List
            If existing_centers.Contains(d.Center_Name) Then
                ' Centers already assigned stay visible in the menu but disabled. Unassigned ones
                ' carry their Center_ID in the Tag.
                cm.MenuItems.Add(d.Center_Name & " (already assigned)").Enabled = False
            Else
                cm.MenuItems.Add(d.Center_Name, AddressOf access_dispatch__Menu_Add).Tag = d.Center_ID
            End If
        Next
        cm.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub gxAccess_Dispatch_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxAccess_Dispatch.MouseUp
        If gxAccess_Dispatch.SelectedItems.Count = 0 Then Exit Sub

        ' The selected row's AutoNum is the key used to find its flag record in
        ' Dispatch_Center_Flag_List. If no record matches, no menu is shown.
        Dim anum As Long = CLng(gxAccess_Dispatch.SelectedItems(0).GetRow.Cells("AutoNum").Value)
        Dim cm As New ContextMenu

        Dim row As GridEXRow = gxAccess_Dispatch.SelectedItems(0).GetRow
        Dim tCenter As DispatchCenter.Center_Flag__Detail = get_DispatchCenter_Flagging(anum)
        If IsNothing(tCenter) Then Exit Sub

        ' Full and No Access are always offered. Each of the six sections then gets a Strip item
        ' if it is currently granted or a Grant item if not, and the item's Tag carries the
        ' section for the shared handler.
        Dim mi_access As New MenuItem("Change Access")

        'Full Access
        mi_access.MenuItems.Add("Full Access", AddressOf access_Dispatch__Menu_Assign_All)

        'No Access
        mi_access.MenuItems.Add("No Access", AddressOf access_Dispatch__Menu_StripAll)

        'Loc Settings
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Settings) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Location Settings", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Settings
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Location Settings", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Settings
        End If

        'Call Search
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Call_Search) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Call Search", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Call_Search
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Call Search", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Call_Search
        End If

        'Overrides
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Overrides) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Overrides", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Overrides
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Overrides", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Loc_Overrides
        End If

        'Account List
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Account_List) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Account List", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Account_List
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Account List", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Account_List
        End If

        'Accounting/Payroll
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Accounting_Payroll) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Accounting/Payroll", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Accounting_Payroll
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Accounting/Payroll", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Accounting_Payroll
        End If

        'Reports
        If tCenter.access_Get(DispatchCenter.Center_Flag__Detail.Access_Sections.Reports) Then
            'Strip section
            mi_access.MenuItems.Add("Strip Reports", AddressOf access_Dispatch__Menu_Strip).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Reports
        Else
            'Allow section
            mi_access.MenuItems.Add("Grant Reports", AddressOf access_Dispatch__Menu_Assign).Tag = DispatchCenter.Center_Flag__Detail.Access_Sections.Reports
        End If
        cm.MenuItems.Add(mi_access)

        Dim mi_del As MenuItem = cm.MenuItems.Add("Remove " & row.Cells("Dispatch Center").Value, AddressOf access_Dispatch__Menu_Delete)
        ' The remove item is tagged with the row's AutoNum, so the delete handler can find the
        ' exact assignment.
        mi_del.Tag = row.Cells("AutoNum").Value

        cm.Show(CType(sender, Control), e.Location)
    End Sub
    ''' <summary>
    ''' Searches Dispatch_Center_Flag_List in order and returns the first record whose AutoNum
    ''' equals anum, or Nothing when none does.
    ''' </summary>
    Private Function get_DispatchCenter_Flagging(ByVal anum As Long) As DispatchCenter.Center_Flag__Detail
        For Each dFC As DispatchCenter.Center_Flag__Detail In Dispatch_Center_Flag_List
            If dFC.AutoNum <> anum Then Continue For
            Return dFC
        Next

        Return Nothing
    End Function


    Private Sub access_Dispatch__Menu_Assign_All(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The target is read again from the current grid selection at click time, not from the
        ' menu item.
        If gxAccess_Dispatch.SelectedItems.Count = 0 Then Exit Sub

        Dim anum As Long = CLng(gxAccess_Dispatch.SelectedItems(0).GetRow.Cells("AutoNum").Value)

        Dim tCurrent As DispatchCenter.Center_Flag__Detail = get_DispatchCenter_Flagging(anum)
        If IsNothing(tCurrent) Then Exit Sub

        ' A new detail is built from the current record's string form, so the change goes onto a
        ' new instance and not onto the entry held in the list.
        Dim tDC As New DispatchCenter.Center_Flag__Detail
        tDC.DeCompile(tCurrent.Compile)
        tDC.access_Set_All()

        ' The whole record, with every section set, is sent to the server as one access change.
        SendData(WCF_Commands.Location__Dispatch_Center__Access_Change, Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {tDC.Compile}, Nothing, Nothing)
    End Sub
    Private Sub access_Dispatch__Menu_StripAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If gxAccess_Dispatch.SelectedItems.Count = 0 Then Exit Sub

        Dim anum As Long = CLng(gxAccess_Dispatch.SelectedItems(0).GetRow.Cells("AutoNum").Value)

        Dim tCurrent As DispatchCenter.Center_Flag__Detail = get_DispatchCenter_Flagging(anum)
        If IsNothing(tCurrent) Then Exit Sub

        ' Works like Assign_All, but clears every section before the full record is sent.
        Dim tDC As New DispatchCenter.Center_Flag__Detail
        tDC.DeCompile(tCurrent.Compile)
        tDC.access_Set_None()

        SendData(WCF_Commands.Location__Dispatch_Center__Access_Change, Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {tDC.Compile}, Nothing, Nothing)
    End Sub

#End Region

#End Region

End Class

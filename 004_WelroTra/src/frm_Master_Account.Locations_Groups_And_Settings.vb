Imports Janus.Windows.GridEX
Partial Public Class frm_Master_Account
    Inherits System.Windows.Forms.Form

    Private Sub Show_Selected()
        ' Everything below reads Selected_MA, so with no account chosen the screen is left exactly
        ' as it was.
        If IsNothing(Selected_MA) Then Exit Sub

        txtMA_ID.Text = Selected_MA.AutoNum

        Dim locs As String
        ' Loc_IDs holds the account's location IDs as '*'-separated text; each pass takes the next
        ' piece, and pieces that parse to 0 add no row.
        locs = Selected_MA.Loc_IDs

        gxLocs.ClearItems()
        While locs <> ""
            Dim loc_ID As Long
            loc_ID = sLong(Cut(locs, "*"))
            If loc_ID = 0 Then Continue While
            ' Each ID is looked up in the global location list, and Exit For keeps it to one row
            ' per ID; an ID with no matching location adds no row.
            For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                If loc.Loc_ID = loc_ID Then
                    With gxLocs.AddItem
                        .BeginEdit()

                        .Cells("Loc ID").Value = loc.Loc_ID
                        .Cells("Location").Value = loc.Loc_Name__Full
                        .Cells("Status").Value = loc.Status
                        .EndEdit()
                    End With
                    Exit For
                End If
            Next
        End While

        ' The link text carries the account number as its query value, so the link label opens
        ' that account's page directly.
        llOT_Web_Access.Text = "https://ot-lookup.example/otlookup.aspx?x=" & Selected_MA.AutoNum.ToString

        ' The group grid is rebuilt from Selected_MA.Loc_Groups; Refresh_Loc_Groups clears it
        ' first, so repeated calls never stack rows.
        Refresh_Loc_Groups()
        gxLocs.AutoSizeColumns()

        ' Every embedded tab control gets the same account object, so all tabs show the account
        ' just chosen rather than the last one.
        ucVM.Refresh_Screen(Selected_MA)
        ucPricing.Refresh_Screen(Selected_MA)
        ucEI_Books.Refresh_Screen(Selected_MA)
        ucDiscounts.Refresh_Screen(Selected_MA)
        ucLORRILIA_Profiles.Setup(Selected_MA)
        ucPer.MA_Force(Selected_MA)
        ucLogs.Setup(Selected_MA)
        ucShiftMgr.Refresh_MA(Selected_MA)
        ucSMS_Msgs.Refresh_Screen(Selected_MA)
        ucDI_Agreement.Refresh_Boxes(Selected_MA)
        ucDI_Agreementv2.Refresh_Boxes(Selected_MA)
        ucEI_Header_Edit.Setup(Selected_MA)
        ucCustomerPage.Refresh_Screen(Selected_MA)
        ucAssess.Refresh_Screen(Selected_MA)
        ucScanPay.Refresh_Screen(Selected_MA)
        ucSquare.Refresh_Screen(Selected_MA)
        ucReportDesigner.Refresh_Screen(Selected_MA)
        ucAvailable_Reports.Refresh_Screen(Selected_MA)

        Dim dd As String
        dd = Selected_MA.DD__Numbers
        gxDD_SMS.ClearItems()

        While dd <> ""
            Dim dc As New IDSS.SMS.Direct_Targets__Detail
            dc.DeCompile(dd)
            ' Entries without a Per_ID are dropped from the grid.
            If Not String.IsNullOrEmpty(dc.Per_ID) Then
                Dim per As IDSS.Personnel.Personnel__Detail
                per = IDSS.Personnel.Mgr.Get_Per(dc.Per_ID)
                With gxDD_SMS.AddItem
                    .BeginEdit()
                    .Cells("Per_ID").Value = dc.Per_ID
                    ' If the person no longer exists, Tech shows the stored title plus a
                    ' '(Deleted/Stored)' marker while Tech_Name keeps the plain stored title;
                    ' otherwise both columns take the current name.
                    If IsNothing(per) Then
                        .Cells("Tech").Value = dc.Title & " (Deleted/Stored)"
                    Else
                        dc.Title = per.Get_Name
                        .Cells("Tech").Value = dc.Title
                    End If
                    .Cells("Tech_Name").Value = dc.Title
                    ' Number keeps the raw digits and Phone Number the formatted form, so the raw
                    ' value stays available without parsing the display text.
                    .Cells("Number").Value = dc.Phone_Number
                    .Cells("Phone Number").Value = IDSS.Misc.PhoneNumber_Pretty(dc.Phone_Number)

                    .EndEdit()
                End With
            End If

        End While
        gxDD_SMS.AutoSizeColumns()
        cbDD_SMS_Enable_LanneRo.Checked = Selected_MA.DD__Enable_LanneRo

        cbActiveSMS__Cancel_GOA.Checked = Selected_MA.SMS_Cloud__Cancel_GOA
        cbActiveSMS__Messages.Checked = Selected_MA.SMS_Cloud__Canned
        cbActiveSMS__Receipts.Checked = Selected_MA.SMS_Cloud__Receipt
        cbActiveSMS__Surveys.Checked = Selected_MA.SMS_Cloud__Survey
        cbSMSCustomer_Portal.Checked = Selected_MA.SMS_Cloud__CustomerPortal

        ' Exactly one radio is set for a known portal moment, and an unknown value clears all
        ' three.
        Select Case Selected_MA.SMS_Cloud__CustomerPortal_At
            Case IDSS.Master_Account.Master_Account__Detail.SMS_Portal_Records.Enroute
                rbSMS_Portal__Enroute.Checked = True
                rbSMS_Portal__Accepted.Checked = False
                rbSMS_Portal__Dispatched.Checked = False
            Case IDSS.Master_Account.Master_Account__Detail.SMS_Portal_Records.Accepted
                rbSMS_Portal__Enroute.Checked = False
                rbSMS_Portal__Accepted.Checked = True
                rbSMS_Portal__Dispatched.Checked = False
            Case IDSS.Master_Account.Master_Account__Detail.SMS_Portal_Records.Dispatched
                rbSMS_Portal__Enroute.Checked = False
                rbSMS_Portal__Accepted.Checked = False
                rbSMS_Portal__Dispatched.Checked = True
            Case Else
                rbSMS_Portal__Enroute.Checked = False
                rbSMS_Portal__Accepted.Checked = False
                rbSMS_Portal__Dispatched.Checked = False

        End Select

        cmbSch_Range.Text = Selected_MA.Schedule_Range
        cmbSch_Roadside_Duration.Text = Selected_MA.Schedule_Roadside_Duration
        cmbSch_LS_Auto_Duration.Text = Selected_MA.Schedule_LS_Auto_Duration
        cmbSch_LS_Res_Duration.Text = Selected_MA.Schedule_LS_Res_Duration
        cmbSch_LS_Bus_Duration.Text = Selected_MA.Schedule_LS_Bus_Duration
        txtCompany_Name.Text = Selected_MA.Company_Name
        cbShow_Disabled_When_Not_Schedule.Checked = Selected_MA.Show_Disabled_When_Not_Schedule

        ' Only the two known modes set the radios; any other value leaves them as they were for
        ' the previous account.
        Select Case Selected_MA.Schedule_Mode
            Case IDSS.Master_Account.Master_Account__Detail.Schedule_Modes.Slots
                rbSchedule_Slots.Checked = True
                rbSchedule_SetSchedule.Checked = False

            Case IDSS.Master_Account.Master_Account__Detail.Schedule_Modes.Set_Schedules
                rbSchedule_SetSchedule.Checked = True
                rbSchedule_Slots.Checked = False
        End Select

    End Sub

    Private Sub cmbMA_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbMA.SelectedIndexChanged
        ' Accounts are matched by title, so the first account whose title equals the combo text is
        ' the one shown.
        For Each MA As IDSS.Master_Account.Master_Account__Detail In IDSS.Master_Account.MA_Mgr.Master_Accounts
            If MA.Title = cmbMA.Text Then
                Selected_MA = MA
                Show_Selected()
                Exit For
            End If
        Next
    End Sub

    Private Sub gxLocs_FormattingRow(sender As System.Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocs.FormattingRow

    End Sub

    Private Sub frm_Master_Account_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each tab control is shut down or cleaned up before the form goes, ucPer is also disposed
        ' here.
        ucVM.Shutdown()
        ucEI_Books.Shutdown()
        ucPricing.Shutdown()
        ucPer.Cleanup()
        ucPer.Dispose()
        ucLORRILIA_Profiles.Cleanup()
        ucSMS_Msgs.Shutdown()
        ucDI_Agreement.Cleanup()
        ucDI_Agreementv2.Cleanup()
        ucEI_Header_Edit.Cleanup()
        ucCustomerPage.Shutdown()
        ucAssess.Shutdown()
        ucDiscounts.Shutdown()
        ucScanPay.Shutdown()
        ucSquare.Shutdown()
        ucReportDesigner.Shutdown()
        ucAvailable_Reports.Shutdown()

        ' Detaching these handlers stops the shared engine from calling into this form after it is
        ' disposed.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
        RemoveHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection_NewData
        Me.Dispose()

        Master_Account_Mgr = Nothing
    End Sub

    ''' <summary>
    ''' Shows the first account whose Loc_List contains the given location; if none does, nothing
    ''' changes.
    ''' </summary>
    Friend Sub Show_MA(loc_ID As Long)
        For Each MA As IDSS.Master_Account.Master_Account__Detail In IDSS.Master_Account.MA_Mgr.Master_Accounts
            If MA.Loc_List.Contains(loc_ID) Then
                Selected_MA = MA
                cmbMA.Text = Selected_MA.Title
                Show_Selected()
                Exit For
            End If
        Next

    End Sub

    Private Sub gxLocs_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles gxLocs.MouseDoubleClick
        If gxLocs.SelectedItems.Count = 0 Then Exit Sub

        Dim loc_ID As Long
        ' Only the first selected row is used; its Loc ID cell is converted to Long and handed to
        ' the location screen.
        loc_ID = gxLocs.SelectedItems(0).GetRow().Cells("Loc ID").Value

        IDSS.Location.Locations.Open_Locations(loc_ID)
    End Sub

    Private Sub CreateNewToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CreateNewToolStripMenuItem1.Click
        ' Both the create and the edit forms open modeless; the edit form is given the current
        ' account.
        Dim mac As New frm_Master_Account__Create
        mac.Visible = True
    End Sub

    Private Sub RenameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        Dim new_title As String = ""
        ' InputBox uses its second argument as the caption, so the prompt window shows the current
        ' title; the typed text is trimmed.
        new_title = InputBox("Enter new Title", Selected_MA.Title, "").Trim

        ' Only an explicit Yes goes on; Cancel is the default button, so pressing Enter stops the
        ' rename.
        If MessageBox.Show("Is this correct?" & vbCrLf & vbCrLf & new_title & vbCrLf, "Rename MA", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The rename is applied to a fresh copy decoded from Selected_MA.Compile, so the account
        ' shown keeps its old title until new data arrives.
        Dim Post As New IDSS.Master_Account.Master_Account__Detail
        Post.DeCompile(Selected_MA.Compile)
        Post.Title = new_title
        IDSS.WCF_Engine.Send_Data__Phaseout(210, Post.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Location_Settings, 0)
    End Sub

    Private Sub EditToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditToolStripMenuItem1.Click
        Dim mac As New frm_Master_Account__Create(Selected_MA)
        mac.Visible = True
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        IDSS.WCF_Engine.Send_Data__Phaseout(220, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, Nothing, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub

    Private Sub buttLoc_Filter_Click(sender As System.Object, e As System.EventArgs) Handles buttLoc_Filter.Click
        Dim lf_search As New frm_Location__Search
        ' The search form reports its pick through Location_Selected, which is handled by
        ' Location_Filter__Selected below.
        AddHandler lf_search.Location_Selected, AddressOf Location_Filter__Selected
        lf_search.Visible = True
        lf_search.txtFilter.Focus()
    End Sub
    Private Sub Location_Filter__Selected(loc_id As Long)
        Dim loc As IDSS.Location.Location__Detail
        loc = IDSS.Location.Locations.Get_Location(loc_id)

        ' A location that can't be found, or whose MA_ID maps to no account, leaves the selection
        ' unchanged.
        If IsNothing(loc) Then Exit Sub
        Dim mas As IDSS.Master_Account.Master_Account__Detail
        mas = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(loc.MA_ID)

        If IsNothing(mas) Then Exit Sub
        ' Setting the combo text to an item's text selects that item, which raises
        ' cmbMA_SelectedIndexChanged and so shows the account.
        cmbMA.Text = mas.Title
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Every tab control is told whether its own page is now showing; both digital invoicing
        ' controls follow the same page.
        If TabControl1.SelectedTab.TabIndex = tpDiscounts.TabIndex Then
            ucDiscounts.Screen_Viewed()
        Else
            ucDiscounts.Screen_Unviewed()
        End If
        If TabControl1.SelectedTab.TabIndex = tpSMS.TabIndex Then
            ucSMS_Msgs.Screen_Viewed()
        Else
            ucSMS_Msgs.Screen_Unviewed()
        End If
        If TabControl1.SelectedTab.TabIndex = tpDigitalInvoicing.TabIndex Then
            ucDI_Agreement.Is_InView()
        Else
            ucDI_Agreement.Is_OutofView()
        End If

        If TabControl1.SelectedTab.TabIndex = tpCustomerPage.TabIndex Then
            ucCustomerPage.Screen_Viewed()
        Else
            ucCustomerPage.Screen_Unviewed()
        End If

        If TabControl1.SelectedTab.TabIndex = tpAssessments.TabIndex Then
            ucAssess.Screen_Viewed()
        Else
            ucAssess.Screen_Unviewed()
        End If
        If TabControl1.SelectedTab.TabIndex = tpDigitalInvoicing.TabIndex Then
            ucDI_Agreementv2.Is_InView()
        Else
            ucDI_Agreementv2.Is_OutofView()
        End If
    End Sub

    Private Sub tcSchdeduling_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tcSchdeduling.SelectedIndexChanged
        ' Same view/unview signalling for the shift manager inside the scheduling tabs.
        If tcSchdeduling.SelectedTab.TabIndex = tpShiftManager.TabIndex Then
            ucShiftMgr.Screen_Viewed()
        Else
            ucShiftMgr.Screen_Unviewed()
        End If
    End Sub

    Private Sub buttNewGroup_Click(sender As System.Object, e As System.EventArgs) Handles buttLoc_Groups__NewGroup.Click
        ' The selection dialog is scoped to this account's number; it is disposed on both the
        ' cancel path and the OK path.
        Dim lf As New frm_Location_Selection(Selected_MA.AutoNum)
        If lf.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            lf.Dispose()
            Exit Sub
        End If

        Dim locs As New List(Of Long)
        ' The picked IDs are copied out before the dialog is disposed.
        locs.AddRange(lf.Selected_Locations.ToArray)
        lf.Dispose()


        Dim loc_names As String = ""
        ' Names are listed in the order of the global location list, not the order they were
        ' picked.
        For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If locs.Contains(loc.Loc_ID) Then
                loc_names = loc_names & loc.Loc_Name__Full & vbCrLf
            End If
        Next

        Dim Title As String
        Title = InputBox("Enter Title for this location group.  This title will show in place of all location titles on reports, its recommended to give it a descriptive title.  It can be changed safely at any time.  50 Characters max." & vbCrLf & vbCrLf & "Locations: " & vbCrLf & loc_names, "Location Group", "").Trim
        ' Cancel or a blank entry gives an empty string, and no group is made.
        If String.IsNullOrEmpty(Title) Then Exit Sub
        ' Longer titles are cut, e.g. 60 characters become the first 50, then trimmed, so the
        ' result may be shorter than 50.
        If Title.Length > 50 Then Title = Title.Substring(0, 50).Trim
        Dim NewGroup As New IDSS.Master_Account.Location_Group__Detail
        NewGroup.Title = Title
        NewGroup.Location_IDs.AddRange(locs.ToArray)
        ' A new Guid identifies the group; the other group handlers find a group by this value
        ' from the grid's ID column.
        NewGroup.ID = Guid.NewGuid
        ' The new group's compiled text is appended after the existing groups, so the request
        ' carries the full list with the new group last.
        Dim settings As String = Selected_MA.Complile_Loc_Groups & NewGroup.Compile
        ' Unlike delete, rename and change, a new group sends a second long (1) after the account
        ' number.
        IDSS.WCF_Engine.Send_Data__Phaseout(230, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, New String() {settings}, New Long() {Selected_MA.AutoNum, 1}, Nothing)
    End Sub

    Private Sub Refresh_Loc_Groups()
        ' The grid is cleared before the null check, so it ends up empty when no account is
        ' selected.
        gxLocGroups.ClearItems()
        If IsNothing(Selected_MA) Then Exit Sub

        For Each group As IDSS.Master_Account.Location_Group__Detail In Selected_MA.Loc_Groups
            With gxLocGroups.AddItem
                .BeginEdit()

                ' The ID cell holds the group's Guid, which the delete, rename and change handlers
                ' read back.
                .Cells("ID").Value = group.ID
                .Cells("Title").Value = group.Title
                .Cells("Locations Included").Value = group.Loc_Names
                .EndEdit()
            End With
        Next
        gxLocGroups.AutoSizeColumns()
    End Sub

    Private Sub gxLocGroups_FormattingRow(sender As System.Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxLocGroups.FormattingRow

    End Sub

    Private Sub gxLocGroups_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles gxLocGroups.SelectionChanged
        ' The three group buttons are enabled on a selection; Loc_Group__Enable(False) turns them
        ' off again after an edit is sent.
        If gxLocGroups.SelectedItems.Count = 0 Then Exit Sub
        buttLoc_Groups__Change_Locations.Enabled = True
        buttLoc_Groups__Delete.Enabled = True
        buttLoc_Groups__RenameGroup.Enabled = True
    End Sub

    Private Sub buttLoc_Groups__Delete_Click(sender As System.Object, e As System.EventArgs) Handles buttLoc_Groups__Delete.Click
        If gxLocGroups.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Guid
        ' The Guid in the first selected row picks the group to act on.
        ID = gxLocGroups.SelectedItems(0).GetRow.Cells("ID").Value

        For Each group As IDSS.Master_Account.Location_Group__Detail In Selected_MA.Loc_Groups
            If group.ID = ID Then
                ' Removing from the list being enumerated is only allowed because Exit For follows
                ' at once; going on with the loop would fail.
                Selected_MA.Loc_Groups.Remove(group)
                Loc_Group__Enable(False)
                ' The group is already gone from Selected_MA locally; the request carries the
                ' whole remaining list, not just the deleted ID.
                IDSS.WCF_Engine.Send_Data__Phaseout(230, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, New String() {Selected_MA.Complile_Loc_Groups}, New Long() {Selected_MA.AutoNum}, Nothing)

                Exit For
            End If
        Next
    End Sub
    Private Sub buttLoc_Groups__RenameGroup_Click(sender As System.Object, e As System.EventArgs) Handles buttLoc_Groups__RenameGroup.Click
        If gxLocGroups.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Guid
        ID = gxLocGroups.SelectedItems(0).GetRow.Cells("ID").Value

        For Each group As IDSS.Master_Account.Location_Group__Detail In Selected_MA.Loc_Groups
            If group.ID = ID Then
                Dim Title As String
                ' The current title is the default answer, and a blank answer leaves the group
                ' untouched.
                Title = InputBox("Enter a new Title for this location group" & vbCrLf & "Locations: " & vbCrLf & group.Loc_Names, "Location Group", group.Title).Trim
                If String.IsNullOrEmpty(Title) Then Exit Sub
                ' The title is changed on the live group object in Selected_MA before the full
                ' list is sent.
                group.Title = Title
                Loc_Group__Enable(False)
                IDSS.WCF_Engine.Send_Data__Phaseout(230, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, New String() {Selected_MA.Complile_Loc_Groups}, New Long() {Selected_MA.AutoNum}, Nothing)
                Exit For
            End If
        Next
    End Sub

    Private Sub buttLoc_Groups__Change_Locations_Click(sender As System.Object, e As System.EventArgs) Handles buttLoc_Groups__Change_Locations.Click
        If gxLocGroups.SelectedItems.Count = 0 Then Exit Sub
        Dim ID As Guid
        ID = gxLocGroups.SelectedItems(0).GetRow.Cells("ID").Value

        For Each group As IDSS.Master_Account.Location_Group__Detail In Selected_MA.Loc_Groups
            If group.ID = ID Then
                ' The dialog is given the group's current IDs along with the account number.
                Dim lf As New frm_Location_Selection(Selected_MA.AutoNum, group.Location_IDs)
                If lf.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                    lf.Dispose()
                    Exit Sub
                End If

                ' The old list is cleared only after OK, so the group's locations are replaced,
                ' not merged, and a cancel keeps them.
                group.Location_IDs.Clear()
                group.Location_IDs.AddRange(lf.Selected_Locations.ToArray)
                lf.Dispose()

                Loc_Group__Enable(False)
                IDSS.WCF_Engine.Send_Data__Phaseout(230, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, New String() {Selected_MA.Complile_Loc_Groups}, New Long() {Selected_MA.AutoNum}, Nothing)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets all three group edit buttons together.
    ''' </summary>
    Private Sub Loc_Group__Enable(ByVal o As Boolean)
        buttLoc_Groups__Delete.Enabled = o
        buttLoc_Groups__RenameGroup.Enabled = o
        buttLoc_Groups__Change_Locations.Enabled = o
    End Sub

    Private Sub LocationsWithNoMAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LocationsWithNoMAToolStripMenuItem.Click
        Dim str As String = ""
        For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            ' Lists each location whose MA_ID is 0, one per line; with none, the message box is
            ' empty.
            If l.MA_ID = 0 Then str = str & l.Loc_Name__Full & vbCrLf
        Next
        MessageBox.Show(str)
    End Sub

    Private Sub buttOTW__Reset_Click(sender As System.Object, e As System.EventArgs) Handles buttOTW__Reset.Click
        Dim new_pass As String = ""
        new_pass = InputBox("Enter new Password for Opening Technique's Web Access", , "").Trim

        ' A blank or cancelled entry sends nothing; otherwise the button stays disabled once the
        ' request goes out.
        If String.IsNullOrEmpty(new_pass) Then Exit Sub

        buttOTW__Reset.Enabled = False
        IDSS.WCF_Engine.Send_Data__Phaseout(250, Selected_MA.AutoNum, IDSS.WCF_Engine.Sections.Location_Settings, My_Page_ID, New String() {new_pass}, New Long() {Selected_MA.AutoNum}, Nothing)
    End Sub

    Private Sub llOT_Web_Access_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llOT_Web_Access.LinkClicked
        ' The link text is copied to the clipboard and also opened with the shell's default
        ' handler.
        Clipboard.SetText(llOT_Web_Access.Text)
        Process.Start(llOT_Web_Access.Text)

    End Sub

    Private Sub MoveMAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MoveMAToolStripMenuItem.Click
        Dim mover As New frm_MA_Mover
        mover.Show()
    End Sub

    Private Sub AdminModeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AdminModeToolStripMenuItem.Click

    End Sub

    Private Sub TargetMAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TargetMAToolStripMenuItem.Click

    End Sub

    Private Sub PokeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PokeToolStripMenuItem.Click
        ' The refresh runs on its own thread so the form stays responsive; the account number is
        ' taken at click time and passed as the thread argument.
        Dim PokeT As New Threading.Thread(AddressOf Fire_PokeMA)
        PokeT.Start(Selected_MA.AutoNum)
    End Sub

    Private Sub Fire_PokeMA(ByVal l As Long)
        Ecomm.Mgr.Force_Ecom_Refresh__MasterAccount(l)
    End Sub

    Private Sub UpdatePersonnelMAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdatePersonnelMAsToolStripMenuItem.Click
        Dim loc_ID As Long = 0
        Try
            ' A number on the clipboard is offered as the default; if reading the clipboard
            ' throws, the default stays 0.
            loc_ID = sLong(Clipboard.GetText)
        Catch ex As Exception

        End Try

        loc_ID = sLong(InputBox("Enter Loc ID they are Stored Under", , loc_ID))
        ' Cancel, a blank entry, or text that parses to 0 stops here.
        If loc_ID = 0 Then Exit Sub

        Dim MA_ID As Long
        MA_ID = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(loc_ID)
        If MA_ID = 0 Then
            MessageBox.Show("Failed to find MA ID for " & loc_ID.ToString)
            Exit Sub
        End If
        Dim Changed_By As String = "Master Account"

        Dim cnt_Patients_Updated As Integer = 0

        For Each per As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List
            ' Only personnel stored under this location whose MA_ID differs are changed, so
            ' running it again on the same location updates none.
            If per.Master_Location_New = loc_ID AndAlso per.MA_ID <> MA_ID Then
                per.MA_ID = MA_ID
                cnt_Patients_Updated += 1
                ' Each changed person is sent on its own with code 5111, keyed by their location,
                ' with 'False' and the Changed_By text as extra strings.
                IDSS.WCF_Engine.SendData(5111, IDSS.WCF_Engine.Sections.Personnel, per.Master_Location_New, 0, New String() {per.Compile_v5(), "False", Changed_By}, Nothing, Nothing)
            End If
        Next

        MessageBox.Show("Done" & vbCrLf & vbCrLf & cnt_Patients_Updated & " Updated")
    End Sub

    Private Sub rbSchedule_Slots_Click(sender As System.Object, e As System.EventArgs) Handles rbSchedule_Slots.Click
        ' Nothing is sent when the button already reads as checked; otherwise both radios stay
        ' disabled while the update is sent.
        If rbSchedule_Slots.Checked Then Exit Sub

        rbSchedule_Slots.Enabled = False
        rbSchedule_SetSchedule.Enabled = False

        ' The mode change goes on a copy of the account; Update_Settings sends that copy's
        ' Get_Stored_Details as section 1.
        Dim Post As New IDSS.Master_Account.Master_Account__Detail
        Post.DeCompile(Selected_MA.Compile)
        Post.Schedule_Mode = IDSS.Master_Account.Master_Account__Detail.Schedule_Modes.Slots
        Update_Settings(1, Post.Get_Stored_Details)


    End Sub
    Private Sub rbSchedule_SetSchedule_Click(sender As Object, e As EventArgs) Handles rbSchedule_SetSchedule.Click
        If rbSchedule_SetSchedule.Checked Then Exit Sub

        rbSchedule_Slots.Enabled = False
        rbSchedule_SetSchedule.Enabled = False

        Dim Post As New IDSS.Master_Account.Master_Account__Detail
        Post.DeCompile(Selected_MA.Compile)
        Post.Schedule_Mode = IDSS.Master_Account.Master_Account__Detail.Schedule_Modes.Set_Schedules
        ' Set schedules is sent as section 2; slots use 1, the duration boxes 3 and the disabled
        ' checkbox 4.
        Update_Settings(2, Post.Get_Stored_Details)

    End Sub

    Private Sub Update_Settings(section As Long, Settings As String)
        ' The longs carry the account number, the section number chosen by the caller and this
        ' client's connection ID.
        IDSS.WCF_Engine.SendData(5300, IDSS.WCF_Engine.Sections.Location_Settings, 0, My_Page_ID, New String() {Settings}, New Long() {Selected_MA.AutoNum, section, IDSS.Core.My_Connection_ID}, Nothing)
    End Sub


    Private Sub cmbSch_Range_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSch_Range.SelectedIndexChanged, cmbSch_Roadside_Duration.SelectedIndexChanged, cmbSch_LS_Res_Duration.SelectedIndexChanged, cmbSch_LS_Auto_Duration.SelectedIndexChanged, cmbSch_LS_Bus_Duration.SelectedIndexChanged
        ' Show_Selected sets these combos in code, which also raises this event; the focus check
        ' keeps that from sending an update.
        If sender.Focused = False Then Exit Sub

        ' The whole schedule settings page is disabled so no further edits go out while this
        ' update is sent.
        tpScheduleSettings.Enabled = False

        Dim Post As New IDSS.Master_Account.Master_Account__Detail
        Post.DeCompile(Selected_MA.Compile)
        ' All five combos are read whatever one changed, so one handler serves all five and the
        ' copy always carries every current value.
        Post.Schedule_Range = cmbSch_Range.Text.Trim
        Post.Schedule_Roadside_Duration = cmbSch_Roadside_Duration.Text.Trim
        Post.Schedule_LS_Auto_Duration = cmbSch_LS_Auto_Duration.Text.Trim
        Post.Schedule_LS_Res_Duration = cmbSch_LS_Res_Duration.Text.Trim
        Post.Schedule_LS_Bus_Duration = cmbSch_LS_Bus_Duration.Text.Trim
        Update_Settings(3, Post.Get_Stored_Details)

    End Sub

    Private Sub cbShow_Disabled_When_Not_Schedule_Click(sender As Object, e As EventArgs) Handles cbShow_Disabled_When_Not_Schedule.Click
        ' The checkbox is disabled while the update is sent, and the value written is the negation
        ' of its Checked state.
        cbShow_Disabled_When_Not_Schedule.Enabled = False

        Dim Post As New IDSS.Master_Account.Master_Account__Detail
        Post.DeCompile(Selected_MA.Compile)
        Post.Show_Disabled_When_Not_Schedule = Not cbShow_Disabled_When_Not_Schedule.Checked

        Update_Settings(4, Post.Get_Stored_Details)
    End Sub

    Private Sub buttAccessProfiles_Click(sender As Object, e As EventArgs) Handles buttAccessProfiles.Click
        If IsNothing(Selected_MA) Then Exit Sub
        IDSS.Core.Access_Profiles__Open(Selected_MA)
    End Sub

    ''' <summary>
    ''' Offers the account's personnel with a cell number; the one picked is added to the direct
    ''' dispatch list. The list is saved by the lock (lckDD_SMS), so it must be unlocked.
    ''' </summary>
    Private Sub buttDD_Add_Click(sender As Object, e As EventArgs) Handles buttDD_Add.Click
        If IsNothing(Selected_MA) Then Exit Sub
        ' A throwaway context menu is built for each click.
        Dim cm As New ContextMenu
        Dim L As New List(Of IDSS.Personnel.Personnel__Detail)
        For Each per As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List
            ' Only personnel of the current account who have a Contact_Per number are offered.
            If per.MA_ID <> Selected_MA.AutoNum Then Continue For
            If String.IsNullOrEmpty(per.Contact_Per) Then Continue For
            L.Add(per)
        Next
        ' Names are sorted with String.CompareTo, which is culture-aware, so the menu reads
        ' alphabetically.
        L.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))
        For Each p As IDSS.Personnel.Personnel__Detail In L
            ' The person object rides in the menu item's Tag so menu__DD_Add can recover it
            ' without a lookup.
            cm.MenuItems.Add(p.Get_Name & "  " & IDSS.Misc.PhoneNumber_Pretty(p.Contact_Per), AddressOf menu__DD_Add).Tag = p
        Next
        ' With nobody to offer, a disabled placeholder item keeps the menu from appearing empty.
        If cm.MenuItems.Count = 0 Then cm.MenuItems.Add("No personnel with a cell number").Enabled = False
        ' The menu opens just below the button's bottom edge.
        cm.Show(buttDD_Add, New Point(0, buttDD_Add.Height))
    End Sub
    Private Sub menu__DD_Add(sender As Object, e As EventArgs)
        ' The person comes back from the Tag set when the menu was built.
        Dim per As IDSS.Personnel.Personnel__Detail = CType(CType(sender, MenuItem).Tag, IDSS.Personnel.Personnel__Detail)
        ' The row is added to the grid only; nothing is sent from here, and Tech and Tech_Name
        ' both get the current name.
        With gxDD_SMS.AddItem
            .BeginEdit()
            .Cells("Per_ID").Value = per.ID
            .Cells("Tech_Name").Value = per.Get_Name
            .Cells("Tech").Value = per.Get_Name
            .Cells("Number").Value = per.Contact_Per
            .Cells("Phone Number").Value = IDSS.Misc.PhoneNumber_Pretty(per.Contact_Per)
            .EndEdit()
        End With
        gxDD_SMS.AutoSizeColumns()
    End Sub
    Private Sub gxDD_SMS_MouseUp(sender As Object, e As MouseEventArgs) Handles gxDD_SMS.MouseUp
        ' Removal is offered only on a right click with a row selected, and only while buttDD_Add
        ' is enabled, so a locked list can't be edited.
        If e.Button <> MouseButtons.Right OrElse gxDD_SMS.SelectedItems.Count = 0 OrElse Not buttDD_Add.Enabled Then Exit Sub
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Remove " & CStr(gxDD_SMS.SelectedItems(0).GetRow.Cells("Tech").Value), AddressOf menu__DD_Remove)
        cm.Show(gxDD_SMS, e.Location)
    End Sub
    Private Sub menu__DD_Remove(sender As Object, e As EventArgs)
        If gxDD_SMS.SelectedItems.Count = 0 Then Exit Sub
        ' Removes the row from the grid only; no request is sent here.
        gxDD_SMS.SelectedItems(0).GetRow.Delete()
    End Sub

    Private Sub cbSMSCustomer_Portal_CheckedChanged(sender As Object, e As EventArgs) Handles cbSMSCustomer_Portal.CheckedChanged
        ' The link is only sent when the portal is on, so the moment to send it is only chosen then.
        rbSMS_Portal__Enroute.Enabled = cbSMSCustomer_Portal.Checked
        rbSMS_Portal__Accepted.Enabled = cbSMSCustomer_Portal.Checked
        rbSMS_Portal__Dispatched.Enabled = cbSMSCustomer_Portal.Checked
        ' Label22 is enabled and disabled with the three radios.
        Label22.Enabled = cbSMSCustomer_Portal.Checked
    End Sub

    Private Sub CreateNewLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewLocationToolStripMenuItem.Click
        Dim State, Loc As String
        State = InputBox("Enter State", , "").Trim
        Loc = InputBox("Enter Loc", , "").Trim
        ' A blank state becomes 'XX', while a blank location name cancels the whole action.
        If String.IsNullOrEmpty(State) Then State = "XX"
        If String.IsNullOrEmpty(Loc) = False Then
            ' Only Yes sends; No and Cancel both stop.
            If MessageBox.Show("Continue with this?" & vbCrLf & State & vbCrLf & Loc, "Create Location under this Master Account?", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
                ' The request sends state and location name as strings, with the current account's
                ' number as the only long.
                IDSS.WCF_Engine.SendData(1002, IDSS.WCF_Engine.Sections.Advanced, 0, My_Page_ID, New String() {State, Loc}, New Long() {Selected_MA.AutoNum}, Nothing)
            End If
        End If
    End Sub


End Class

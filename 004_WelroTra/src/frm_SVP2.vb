' Lets the user maintain per-location vehicle entries, each with a make, model, year range, extra
' charge and three flags, shown in a grid for the chosen location and edited in the boxes beside
' it. Refresh_List filters the shared IDSS.SVP.SVP_List by location and optional make/model
' filters, then runs a duplicate check on the location's entries. Saves and deletes go out through
' WCF_Engine.Send_Data__Phaseout with header 7010, 7020 or 7030 and this form's page id. Replies
' come back on Req.Response and are moved to the UI thread before they update the local list. Bulk
' copying to another location sends one entry at a time, with each reply triggering the next send.
Imports Janus.Windows.GridEX

Public Class frm_SVP2
    ''' <summary>
    ''' Zero means no location is chosen; Refresh_List then leaves the grid empty and does nothing
    ''' else.
    ''' </summary>
    Dim Selected_Loc_ID As Long = 0
    ''' <summary>
    ''' Make picked in the editor; it decides which models Refresh_Models offers.
    ''' </summary>
    Dim Selected_Make As IDSS.MM.Make__Detail = Nothing
    ''' <summary>
    ''' Make picked in the filter combo; it decides which models Refresh_FModels offers.
    ''' </summary>
    Dim Selected_FMake As IDSS.MM.Make__Detail = Nothing
    ''' <summary>
    ''' Nothing means the next save creates an entry (7020); otherwise the save updates this entry
    ''' (7010).
    ''' </summary>
    Dim Selected_SVP As IDSS.SVP.SVP__Detail = Nothing
    ''' <summary>
    ''' Sent with every request, and Connection__Data_Arrived handles only replies carrying it, so
    ''' replies meant for other open screens are ignored.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID

    ''' <summary>
    ''' All entries of the chosen location, taken before the make/model filters are applied, so both
    ''' duplicate checks cover the whole location and not just the visible rows.
    ''' </summary>
    Dim Selected_SVP_Items As New List(Of IDSS.SVP.SVP__Detail)

    ''' <summary>
    ''' Lets the reply handler run through Invoke on the form's thread.
    ''' </summary>
    Private Delegate Sub Connection__Data_Arrived__Action_Delegate(ByVal r As IDSS.WCF_Engine.Request_Details)

    ''' <summary>
    ''' Text built by Check_For_Duplicates and shown by buttWarning_Click.
    ''' </summary>
    Dim svpDups As String

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        setup_Fonts()
    End Sub
    Private Sub frm_SVP2_Load(sender As Object, e As EventArgs) Handles Me.Load
        If My_Settings.is_Admin Then buttDupListed.Visible = True
        Me.Icon = My.Resources.pulsar40_2

        For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            cmbLocation.Items.Add(l.Loc_Name__Full)
        Next

        If My_Settings.is_Admin Then buttDupListed.Visible = True

        IDSS.Core.setDefault_Font(Me)

        cmbLocation.Sorted = True

        ' "All Prev" and "All After" are open-ended bounds; Get_Screen stores them as 0 and 9999,
        ' and Show_SVP turns those values back into these words.
        cmbFromYear.Items.Add("All Prev")
        cmbToYear.Items.Add("All After")

        ' Years run from next year down to 1920, newest first; in 2025, for example, the list
        ' begins at 2026.
        For c As Integer = Now.Year + 1 To 1920 Step -1
            cmbFromYear.Items.Add(c)
            cmbToYear.Items.Add(c)
        Next

        ' The hidden ID column is what gx_SelectionChanged reads to find the entry behind a row.
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("ID").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Year Range")
        gx.RootTable.Columns.Add("Extra Charge")
        gx.RootTable.Columns.Add("Make")
        gx.RootTable.Columns.Add("Model")
        gx.RootTable.Columns.Add("Notes")
        gx.RootTable.SortKeys.Add("Title")
        gx.RootTable.Columns.Add("LS Only")
        gx.RootTable.Columns.Add("Trunk Requires LS")
        gx.RootTable.Columns.Add("No Tire Changes")

        ' The blank first items let the user clear a make or model; Refresh_List treats blank
        ' filter text as no filter.
        cmbModel.Items.Add("")
        cmbMake.Items.Add("")
        cmbFilterMake.Items.Add("")
        cmbFilterModel.Items.Add("")

        For Each mm As IDSS.MM.Make__Detail In IDSS.MM.Mgr.Make_List
            cmbMake.Items.Add(mm.Name)
            cmbFilterMake.Items.Add(mm.Name)
        Next

        ' Subscribes to a shared event, so the handler must be removed in FormClosing or it keeps
        ' receiving replies after the form closes.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived

        ' cmbLocation_SelectedIndexChanged ignores this change because the combo is not focused,
        ' so the id is set here directly.
        Dim loc As IDSS.Location.Location__Detail = My_Settings.MeMe.get_Default_Location
        cmbLocation.SelectedItem = loc.Loc_Name__Full
        Selected_Loc_ID = loc.Loc_ID

        Refresh_List()
    End Sub
    ''' <summary>
    ''' Sets the split panels' minimum widths to suit the configured font size when screen scaling
    ''' support is off; Small keeps the designer values.
    ''' </summary>
    Private Sub setup_Fonts()
        If Not IDSS.Settingsx.Core_Settings.ScreenScalingSupport Then
            Select Case IDSS.Settingsx.Core_Settings.Screen_Font_Size
                Case IDSS.Settingsx.Core_Settings.Screen_Font_Sizes.Small

                Case IDSS.Settingsx.Core_Settings.Screen_Font_Sizes.Medium

                    SplitContainer1.Panel1MinSize = 937
                    SplitContainer1.Panel2MinSize = 264

                Case IDSS.Settingsx.Core_Settings.Screen_Font_Sizes.Large

                    SplitContainer1.Panel1MinSize = 1069
                    SplitContainer1.Panel2MinSize = 286

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Can run on whatever thread raises Response; Invoke blocks that thread until the action has
    ''' run on the form's thread, where the controls can be touched.
    ''' </summary>
    Private Sub Connection__Data_Arrived(ByVal r As IDSS.WCF_Engine.Request_Details)
        If r.Section = IDSS.WCF_Engine.Sections.Location_Settings Then
            If r.Page_ID = my_page_id Then

                Invoke(New Connection__Data_Arrived__Action_Delegate(AddressOf Connection__Data_Arrived__Action), New Object() {r})

            End If
        End If
    End Sub
    ''' <summary>
    ''' Each reply header matches the header of the request that caused it: 7010 update, 7020
    ''' create, 7030 delete.
    ''' </summary>
    Private Sub Connection__Data_Arrived__Action(ByVal r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 7010 ' save
                buttSave.Enabled = True

                If r.Result_to_Boolean Then
                    buttSave.Text = "Save"
                    ' The rule the save was sent for (found by the sent text's SVP_ID) is refreshed
                    ' from that text before the list is rebuilt, not a row picked while the reply
                    ' was pending.
                    Dim _sent As New IDSS.SVP.SVP__Detail
                    _sent.DeCompile(r.s1.ToString)
                    IDSS.SVP.Get_SVP(_sent.SVP_ID).DeCompile(r.s1.ToString)

                    Refresh_List()
                Else
                    buttSave.Text = "Error"
                End If

            Case 7020 ' save new
                ' During a bulk copy, each 7020 reply only adds the copy to the local list;
                ' Dup_Next runs whether or not it succeeded, so a failed copy is skipped and the
                ' chain continues. The grid is not refreshed because the copies belong to another
                ' location.
                If Dup_SVP_Shift_In_Process Then
                    If r.Result_to_Boolean Then
                        Dim ss As New IDSS.SVP.SVP__Detail
                        ss.DeCompile(r.s1.ToString)
                        IDSS.SVP.Add_SVP(ss)
                    End If
                    Dup_Next()
                Else
                    buttSave.Enabled = True
                    buttNew.Enabled = True

                    ' The stored entry from the reply becomes the selection, so a later Save
                    ' updates it instead of creating another one.
                    If r.Result_to_Boolean Then
                        buttSave.Text = "Save"
                        Dim ss As New IDSS.SVP.SVP__Detail
                        ss.DeCompile(r.s1.ToString)
                        Selected_SVP = IDSS.SVP.Add_SVP(ss)

                        Refresh_List()
                    Else
                        buttSave.Text = "Error"
                    End If
                End If

            Case 7030 ' delete
                If r.Result_to_Boolean Then
                    buttDelete.Text = "Delete"
                    ' The local rule is removed only after the server confirms the delete. It is the
                    ' one the delete was sent for (its SVP_ID in l1), and the selection is dropped
                    ' only if it is still that rule, not a row picked while the reply was pending.
                    IDSS.SVP.Delete_SVP(r.l1)
                    If Not IsNothing(Selected_SVP) AndAlso Selected_SVP.SVP_ID = r.l1 Then Selected_SVP = Nothing

                    Refresh_List()
                Else
                    buttDelete.Text = "Error"
                End If
        End Select
    End Sub
    Private Sub Enable_Boxes(ByVal enable As Boolean)
        txtTitle.Enabled = enable
        txtExtra.Enabled = enable
        txtNotes.Enabled = enable
        cmbFromYear.Enabled = enable
        cmbToYear.Enabled = enable
        cmbMake.Enabled = enable
        cmbModel.Enabled = enable
    End Sub
    ''' <summary>
    ''' Resets only the editor; whether the next save creates or updates still depends on
    ''' Selected_SVP.
    ''' </summary>
    Private Sub Clear_Boxes()
        txtTitle.Text = ""
        txtExtra.Text = ""
        txtNotes.Text = ""
        cmbFromYear.Text = ""
        cmbToYear.Text = ""
        cmbMake.Text = ""
        cmbModel.Text = ""
        cbLSOnly.Checked = False
        cbLS_on_Trunk.Checked = False
        cbNoTireChanges.Checked = False
    End Sub
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' Acts only on user changes; code that sets the combo also sets Selected_Loc_ID itself.
        ' Text matching no location leaves the id at 0 and the grid empty.
        If cmbLocation.Focused Then
            Selected_Loc_ID = 0
            For Each l As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                If cmbLocation.Text = l.Loc_Name__Full Then
                    Selected_Loc_ID = l.Loc_ID

                    Exit For
                End If
            Next

            Refresh_List()
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid first, so an unset location shows an empty grid.
    ''' </summary>
    Private Sub Refresh_List()
        gx.ClearItems()

        If Selected_Loc_ID = 0 Then Return

        Selected_SVP_Items.Clear()

        For Each s As IDSS.SVP.SVP__Detail In IDSS.SVP.SVP_List
            If s.Loc_ID <> Selected_Loc_ID Then Continue For

            ' Added before the filter tests so duplicates are found across the whole location.
            Selected_SVP_Items.Add(s)

            If Not String.IsNullOrEmpty(cmbFilterMake.Text) Then If cmbFilterMake.Text <> s.Make Then Continue For
            If Not String.IsNullOrEmpty(cmbFilterModel.Text) Then If cmbFilterModel.Text <> s.Model Then Continue For

            Dim x As GridEXRow = gx.AddItem

            x.BeginEdit()

            x.Cells("ID").Value = s.SVP_ID
            x.Cells("Title").Value = s.SVP_Name
            x.Cells("Year Range").Value = s.Year_Range
            ' A zero charge shows as blank; any other amount uses the current culture's currency
            ' format, for example 25 shows as "$25.00" under en-US.
            x.Cells("Extra Charge").Value = IIf(s.Amt = 0, "", s.Amt.ToString("c"))
            x.Cells("Make").Value = s.Make
            x.Cells("Model").Value = s.Model
            x.Cells("Notes").Value = s.Notes
            ' Each true flag shows as a short label and each false flag as blank, which keeps the
            ' columns easy to scan.
            x.Cells("LS Only").Value = IIf(s.LS_Only = True, "LS Only", "")
            x.Cells("Trunk Requires LS").Value = IIf(s.LS_on_Trunk = True, "Trunk Req LS", "")
            x.Cells("No Tire Changes").Value = IIf(s.No_Tire_Changes = True, "No Tire Changes", "")

            x.EndEdit()
        Next

        gx.AutoSizeColumns()

        Check_For_Duplicates()
    End Sub
    ''' <summary>
    ''' Compares every pair of entries in the location. An entry is listed once when some other
    ''' entry with the same make and model has s2.isInRange(s1) true; Exit For stops it from being
    ''' listed again.
    ''' </summary>
    Private Sub Check_For_Duplicates()
        buttWarning.Visible = False
        svpDups = ""

        For Each s1 As IDSS.SVP.SVP__Detail In Selected_SVP_Items
            For Each s2 As IDSS.SVP.SVP__Detail In Selected_SVP_Items
                If s1.SVP_ID = s2.SVP_ID Then Continue For

                If s1.Make <> s2.Make Then Continue For
                If s1.Model <> s2.Model Then Continue For

                If Not s2.isInRange(s1) Then Continue For

                ' Each line reads "Name: range make model", and the name part is left out when it
                ' is blank.
                svpDups &= IIf(String.IsNullOrEmpty(s1.SVP_Name), "", s1.SVP_Name + ": ") & s1.Year_Range & " " & s1.Make & " " & s1.Model & vbNewLine

                Exit For
            Next
        Next

        If Not String.IsNullOrEmpty(svpDups) Then buttWarning.Visible = True
    End Sub
    ''' <summary>
    ''' Text matching no make leaves the earlier Selected_FMake in place.
    ''' </summary>
    Private Sub cmbFilterMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilterMake.SelectedIndexChanged
        If String.IsNullOrEmpty(cmbFilterMake.Text) Then
            Selected_FMake = Nothing
        Else
            For Each mm As IDSS.MM.Make__Detail In IDSS.MM.Mgr.Make_List
                If mm.Name = cmbFilterMake.Text Then
                    Selected_FMake = mm
                    Exit For
                End If
            Next
        End If

        Refresh_FModels()

        Refresh_List()
    End Sub
    ''' <summary>
    ''' Rebuilds the filter model list from the models of Selected_FMake, skipping blank names,
    ''' after a blank first item.
    ''' </summary>
    Private Sub Refresh_FModels()
        cmbFilterModel.Items.Clear()
        cmbFilterModel.Items.Add("")

        If IsNothing(Selected_FMake) Then Exit Sub

        For Each mm As IDSS.MM.Model__Detail In IDSS.MM.Mgr.Model_List
            If String.IsNullOrEmpty(mm.Name) Then Continue For

            If mm.VMake_ID <> Selected_FMake.MyID Then Continue For

            cmbFilterModel.Items.Add(mm.Name)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the editor's model list in the same way, for Selected_Make.
    ''' </summary>
    Private Sub Refresh_Models()
        cmbModel.Items.Clear()
        cmbModel.Items.Add("")

        If IsNothing(Selected_Make) Then Exit Sub

        For Each mm As IDSS.MM.Model__Detail In IDSS.MM.Mgr.Model_List
            If String.IsNullOrEmpty(mm.Name) Then Continue For

            If mm.VMake_ID <> Selected_Make.MyID Then Continue For

            cmbModel.Items.Add(mm.Name)
        Next
    End Sub
    Private Sub cmbMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMake.SelectedIndexChanged
        If String.IsNullOrEmpty(cmbMake.Text) Then
            Selected_Make = Nothing
        Else
            For Each mm As IDSS.MM.Make__Detail In IDSS.MM.Mgr.Make_List
                If mm.Name = cmbMake.Text Then
                    Selected_Make = mm
                    Exit For
                End If
            Next
        End If

        Refresh_Models()
    End Sub
    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub
    ''' <summary>
    ''' Reads the hidden ID and looks the entry up; if the lookup returns Nothing, Show_SVP clears
    ''' the boxes.
    ''' </summary>
    Private Sub gx_SelectionChanged(sender As Object, e As EventArgs) Handles gx.SelectionChanged
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim SVP_ID As Long = gx.SelectedItems(0).GetRow.Cells("ID").Value
        Selected_SVP = IDSS.SVP.Get_SVP(SVP_ID)

        Show_SVP()
    End Sub
    ''' <summary>
    ''' Resetting the Delete text cancels any "Confirm" left from another row. Unlike the grid, the
    ''' charge box always shows a currency value, even for zero.
    ''' </summary>
    Private Sub Show_SVP()
        If IsNothing(Selected_SVP) Then
            Clear_Boxes()
            Exit Sub
        End If

        buttNew.Enabled = True
        buttDelete.Enabled = True
        buttDelete.Text = "Delete"

        With Selected_SVP
            txtTitle.Text = .SVP_Name
            cmbMake.Text = .Make
            cmbModel.Text = .Model
            txtNotes.Text = .Notes
            txtExtra.Text = .Amt.ToString("c")
            cbLSOnly.Checked = .LS_Only
            cbLS_on_Trunk.Checked = .LS_on_Trunk
            cbNoTireChanges.Checked = .No_Tire_Changes

            ' 9999 and 0 are the open-ended bounds written by Get_Screen.
            If .Year_End = 9999 Then
                cmbToYear.Text = "All After"
            Else
                cmbToYear.Text = .Year_End
            End If

            If .Year_Start = 0 Then
                cmbFromYear.Text = "All Prev"
            Else
                cmbFromYear.Text = .Year_Start
            End If
        End With
    End Sub
    Private Sub cmbFilterModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilterModel.SelectedIndexChanged
        Refresh_List()
    End Sub
    ''' <summary>
    ''' Needs two clicks: the first changes the text to "Confirm" and the second sends 7030 with the
    ''' entry id in the position the reply returns as r.l1.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Selected_SVP) Then Exit Sub

        If buttDelete.Text <> "Confirm" Then
            buttDelete.Text = "Confirm"
        Else
            buttDelete.Enabled = False
            IDSS.WCF_Engine.Send_Data__Phaseout(7030, "", "", Selected_SVP.SVP_ID, 0, Selected_Loc_ID, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
        End If
    End Sub
    ''' <summary>
    ''' Clearing the selection makes the next save a create; New stays disabled until a row is
    ''' chosen or a new save succeeds.
    ''' </summary>
    Private Sub buttNew_Click(sender As Object, e As EventArgs) Handles buttNew.Click
        Selected_SVP = Nothing
        Clear_Boxes()
        buttNew.Enabled = False
    End Sub
    ''' <summary>
    ''' Copies the editor into s and leaves SVP_ID alone, so an update keeps its id. Year text is
    ''' converted with sInt, except for the two open-ended words.
    ''' </summary>
    Private Sub Get_Screen(ByRef s As IDSS.SVP.SVP__Detail)
        s.Amt = IDSS.Currency.Cleand(txtExtra.Text)
        s.Loc_ID = Selected_Loc_ID
        s.Make = cmbMake.Text
        s.Model = cmbModel.Text
        s.Notes = txtNotes.Text.Trim
        s.LS_Only = cbLSOnly.Checked
        s.LS_on_Trunk = cbLS_on_Trunk.Checked
        s.No_Tire_Changes = cbNoTireChanges.Checked
        s.SVP_Name = txtTitle.Text

        If cmbFromYear.Text = "All Prev" Then
            s.Year_Start = 0
        Else
            s.Year_Start = sInt(cmbFromYear.Text)
        End If

        If cmbToYear.Text = "All After" Then
            s.Year_End = 9999
        Else
            s.Year_End = sInt(cmbToYear.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when no other entry in the location has the same make and model with s inside
    ''' its range (s2.isInRange(s)); an entry with the same id as s is skipped, so an update does
    ''' not clash with itself.
    ''' </summary>
    Private Function Check_Dup_Single(ByVal s As IDSS.SVP.SVP__Detail) As Boolean
        For Each s2 As IDSS.SVP.SVP__Detail In Selected_SVP_Items
            If s.SVP_ID = s2.SVP_ID Then Continue For

            If s.Make <> s2.Make Then Continue For
            If s.Model <> s2.Model Then Continue For

            If Not s2.isInRange(s) Then Continue For

            Return False
        Next

        Return True
    End Function
    ''' <summary>
    ''' Disabling the button prevents a second request; each early exit re-enables it, and after a
    ''' send the reply handler re-enables it.
    ''' </summary>
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        buttSave.Enabled = False

        If IsNothing(Selected_SVP) Then
            Dim s As New IDSS.SVP.SVP__Detail
            Get_Screen(s)
            If String.IsNullOrEmpty(s.Make) Then
                cmbMake.Focus()
                cmbMake.DroppedDown = True
                buttSave.Enabled = True
                Exit Sub
            End If

            ' The id is given before the check; the check skips any entry with this id.
            s.SVP_ID = IDSS.Misc.Get_Special_ID()
            s.Loc_ID = Selected_Loc_ID

            If Not Check_Dup_Single(s) Then
                MessageBox.Show("This year range already exists on another entry, could not save.")
                buttSave.Enabled = True
                Exit Sub
            End If

            IDSS.WCF_Engine.Send_Data__Phaseout(7020, s.Compile, "", 0, 0, Selected_Loc_ID, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
        Else
            Dim s As New IDSS.SVP.SVP__Detail
            s.DeCompile(Selected_SVP.Compile)
            Get_Screen(s)
            If String.IsNullOrEmpty(s.Make) Then
                cmbMake.Focus()
                cmbMake.DroppedDown = True
                buttSave.Enabled = True
                Exit Sub
            End If

            If Not Check_Dup_Single(s) Then
                MessageBox.Show("This year range already exists on another entry, could not save.")
                buttSave.Enabled = True
                Exit Sub
            End If

            IDSS.WCF_Engine.Send_Data__Phaseout(7010, s.Compile, "", 0, 0, Selected_Loc_ID, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
        End If

        ' The reply handler replaces this text with "Save" or "Error".
        buttSave.Text = "Please Wait.."
    End Sub
    Private Sub frm_SVP2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
    Private Sub txtExtra_TextChanged(sender As Object, e As EventArgs) Handles txtExtra.TextChanged

    End Sub
    ''' <summary>
    ''' Opens the search form without blocking; a pick comes back through Location_Search__Selected.
    ''' </summary>
    Private Sub buttLocSearch_Click(sender As Object, e As EventArgs) Handles buttLocSearch.Click
        Dim f As New frm_Location__Search
        AddHandler f.Location_Selected, AddressOf Location_Search__Selected
        f.TopMost = True
        f.Select()
        f.Visible = True
    End Sub
    ''' <summary>
    ''' An id that matches no location is ignored.
    ''' </summary>
    Private Sub Location_Search__Selected(ByVal loc_id As Long)
        Dim l As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(loc_id)
        If IsNothing(l) Then
        Else
            cmbLocation.SelectedItem = l.Loc_Name__Full
            Selected_Loc_ID = l.Loc_ID
            Refresh_List()
        End If
    End Sub
    ''' <summary>
    ''' The same menu opens from the label and from the duplicate button, at the mouse position.
    ''' </summary>
    Private Sub Label10_MouseUp(sender As Object, e As MouseEventArgs) Handles Label10.MouseUp, buttDupListed.MouseUp
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Duplicate Entries to Another Location", AddressOf Dup_SVP)
        cm.Show(sender, e.Location)
    End Sub
    Private Sub Dup_SVP(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f1 As New WelroTra.frm_Location_Selection_Single(Pulsar_Call_Screen.Per.mod_Per.Access_Levels.SVP)
        ' Accept returns OK and a double-click Yes; Cancel or closing the dialog returns Cancel.
        If f1.ShowDialog <> Windows.Forms.DialogResult.OK AndAlso f1.DialogResult <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dup_Loc = f1.Selected_Loc

        If MessageBox.Show("Are you sure you want to duplicate all entries to " & Dup_Loc.Location_Title & "?", "Dup Entries", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Every entry of the current location is copied, whatever the make/model filters show.
        SVP_to_Shift.Clear()

        Dim ids As New List(Of Long)

        For Each s As IDSS.SVP.SVP__Detail In IDSS.SVP.SVP_List
            If s.Loc_ID <> Selected_Loc_ID Then Continue For

            Dim s2 As New IDSS.SVP.SVP__Detail
            s2.DeCompile(s.Compile)

            ' Gives each copy an id not yet used within this batch.
            Do
                s2.SVP_ID = IDSS.Misc.Get_Special_ID
            Loop Until Not ids.Contains(s2.SVP_ID)

            ids.Add(s2.SVP_ID)

            ' Each copy is moved to the target location before it is queued.
            s2.Loc_ID = Dup_Loc.Loc_ID
            SVP_to_Shift.Enqueue(s2)
        Next

        ' With no entries, nothing is sent and the flag stays False.
        If SVP_to_Shift.Count > 0 Then
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = SVP_to_Shift.Count
            ProgressBar1.Visible = True

            Dup_SVP_Shift_In_Process = True

            Dup_Next()
        End If
    End Sub
    ''' <summary>
    ''' Sends one queued copy per call; the 7020 reply calls this again, and when the queue is empty
    ''' the bar is hidden and replies are handled as normal saves again.
    ''' </summary>
    Private Sub Dup_Next()
        If SVP_to_Shift.Count > 0 Then
            Dim c As IDSS.SVP.SVP__Detail = SVP_to_Shift.Dequeue

            ' The bar shows the count still queued: with 5 queued it goes to 4 on the first send
            ' and to 0 on the last.
            ProgressBar1.Value = SVP_to_Shift.Count

            IDSS.WCF_Engine.Send_Data__Phaseout(7020, c.Compile, "", 0, 0, Dup_Loc.Loc_ID, 0, IDSS.WCF_Engine.Sections.Location_Settings, my_page_id)
        Else
            ProgressBar1.Visible = False
            Dup_SVP_Shift_In_Process = False
        End If
    End Sub
    ''' <summary>
    ''' Shows the list built by Check_For_Duplicates.
    ''' </summary>
    Private Sub buttWarning_Click(sender As System.Object, e As System.EventArgs) Handles buttWarning.Click
        MessageBox.Show("Duplicate entries found: " & vbNewLine & svpDups)
    End Sub
    ''' <summary>
    ''' Copies waiting to be sent by Dup_Next.
    ''' </summary>
    Dim SVP_to_Shift As New Queue(Of IDSS.SVP.SVP__Detail)
    ''' <summary>
    ''' While True, 7020 replies are handled as bulk copies instead of user saves.
    ''' </summary>
    Dim Dup_SVP_Shift_In_Process As Boolean = False
    ''' <summary>
    ''' Target location for the bulk copy; its Loc_ID goes with each request.
    ''' </summary>
    Dim Dup_Loc As IDSS.Location.Location__Detail
    Private Sub buttDupListed_Click(sender As System.Object, e As System.EventArgs) Handles buttDupListed.Click

    End Sub
End Class

' A user control that lists the schedule overrides stored for one location and for its master
' account, and edits one at a time in a lower panel before sending it to the server. The host
' passes the location through set_Location_Detail, which also looks up the master account;
' refresh_List decodes both accounts' Overrides_v2 strings into Selected_Overrides and grid rows,
' keeping only those whose holiday flag matches the one given to the constructor. Picking a row or
' a new-override menu fills the panel through fill_Screen or Reset_Screen, and Save and Delete
' read it through get_Screen and call WCF_Engine.SendData tagged with My_ID. Replies arrive on
' WCF_Engine events, are filtered by My_ID and run on the control's thread through Invoke, where
' the cached strings are updated and the list is rebuilt; Cleanup detaches those event handlers.
Imports Janus.Windows.GridEX

Public Class uc_Overrides
    ''' <summary>
    ''' Set at the end of the Load handler. set_Location_Detail and Select_Override only touch the
    ''' grid or the edit panel once it is True; before that they just store their argument and Load
    ''' picks it up.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Read by nearly every method here (refresh_List, the time labels, the add menus, the save and
    ''' delete calls); it is only assigned in set_Location_Detail, so those methods assume that call
    ''' has already happened.
    ''' </summary>
    Dim Selected_Location As IDSS.Location.Location__Detail = Nothing
    ''' <summary>
    ''' Master account of Selected_Location, looked up from its MA_ID in set_Location_Detail; its
    ''' Overrides_v2 string supplies the grid rows flagged ISMA and receives master-account saves
    ''' and deletes.
    ''' </summary>
    Dim Selected_MA As IDSS.Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' Decoded overrides behind the current grid rows, rebuilt by refresh_List; gx_MouseUp finds
    ''' the clicked override here by matching the hidden ID cell.
    ''' </summary>
    Dim Selected_Overrides As New List(Of IDSS.Location.Override__Detail)
    ''' <summary>
    ''' Override being edited. Nothing means the panel describes a new override, which is what
    ''' buttSave_Click and buttDelete_Click test. The 5200 and 5206 reply handlers decode the
    ''' server's copy into it.
    ''' </summary>
    Dim Selected_Override As IDSS.Location.Override__Detail = Nothing
    ''' <summary>
    ''' Per-instance ID sent as the page ID on every SendData call. Connection__Response only acts
    ''' on replies whose Page_ID equals it, and Connection__NewData ignores sync notices whose l2
    ''' equals it, since this instance already rebuilt its list when its own reply arrived.
    ''' </summary>
    Dim My_ID As Long = IDSS.Misc.Get_Special_ID()
    ''' <summary>
    ''' Set by Hide_Bottom. While True, New_Override and gx_MouseUp open a separate frm_Overrides
    ''' window instead of expanding this control's edit panel.
    ''' </summary>
    Dim Popup_Override As Boolean = False
    ''' <summary>
    ''' Panel state behind the Override Active / Override Disabled toggle; get_Screen copies it into
    ''' Override_Disabled and fill_Screen loads it back.
    ''' </summary>
    Dim is_Disabled As Boolean = False
    ''' <summary>
    ''' Whether the override being edited belongs to the master account. It chooses headers 5206 and
    ''' 5226 with Selected_MA.AutoNum instead of 5200 and 5220 with Selected_Location.Loc_ID when
    ''' saving or deleting.
    ''' </summary>
    Dim is_MA_Override As Boolean = False

    ''' <summary>
    ''' Source tag passed to the logger when a save or delete reply reports failure.
    ''' </summary>
    Private Const FILE_TAG As String = "uc Overrides"

    ''' <summary>
    ''' Designer constructor; the instance handles ordinary, non-holiday overrides.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        isHoliday = False
    End Sub
    ''' <summary>
    ''' Fixed at construction. refresh_List shows only overrides whose isHoliday equals this,
    ''' get_Screen stamps it onto saved overrides, and it switches both New menus to the
    ''' preset-holiday picker.
    ''' </summary>
    Dim isHoliday As Boolean
    ''' <summary>
    ''' Constructor that chooses whether this instance lists and edits holiday overrides (True) or
    ''' ordinary ones.
    ''' </summary>
    Public Sub New(ByVal is_Holiday As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        isHoliday = is_Holiday
    End Sub

    ''' <summary>
    ''' Sets up the pickers, grid columns and event hookups, then replays any location or override
    ''' handed over before the control was loaded.
    ''' </summary>
    Private Sub uc_Overrides_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpStartTime.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpExpireTime.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpHoliday_Start.CustomFormat = "hh:mm tt"
        dtpHoliday_Expire.CustomFormat = "hh:mm tt"

        ' Default start is the next whole hour: at 14:37 the minutes are dropped to give 14:00 and
        ' one hour is added, giving 15:00. Expiry starts equal to it.
        dtpStartTime.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0, 0).AddHours(1)
        dtpExpireTime.Value = dtpStartTime.Value

        ' Attached only after the initial values are set, so the two assignments above do not run
        ' refresh_Times.
        AddHandler dtpStartTime.ValueChanged, AddressOf refresh_Times
        AddHandler dtpExpireTime.ValueChanged, AddressOf refresh_Times

        refresh_ETA_Adjustments()

        ' The grid is built in code. ID links a row back to Selected_Overrides, and the hidden
        ' ISDisabled and ISMA flags feed gx_FormattingRow and gx_MouseUp.
        gx.RootTable = New GridEXTable

        gx.RootTable.Columns.Add("ID").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Start")
        gx.RootTable.Columns.Add("Expire")
        gx.RootTable.Columns.Add("Description")
        gx.RootTable.Columns.Add("ISDisabled").Visible = False
        gx.RootTable.Columns.Add("ISMA").Visible = False

        ' The edit panel stays hidden until an override is selected or a new one is started.
        SplitContainer1.Panel2Collapsed = True

        ' Covers set_Location_Detail being called before Load, when it skipped refresh_List
        ' because isLoaded was still False.
        If Not IsNothing(Selected_Location) Then
            refresh_List()
        End If

        ' Both handlers hand their work to this control's thread through Me.Invoke; Cleanup
        ' removes them again.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__NewData
        isLoaded = True

        ' Select_Override called before Load only stored the override, so it is filled into the
        ' panel now that the controls are ready.
        If Not IsNothing(Selected_Override) Then
            Select_Override(Selected_Override, is_MA_Override)
        End If
    End Sub
    ''' <summary>
    ''' Only sets Popup_Override; afterwards New_Override and gx_MouseUp open frm_Overrides instead
    ''' of expanding the lower panel.
    ''' </summary>
    Friend Sub Hide_Bottom()
        Popup_Override = True
    End Sub
    ''' <summary>
    ''' Hides the menu and collapses the list half, leaving only the edit panel visible.
    ''' </summary>
    Friend Sub Hide_Top()
        MenuStrip1.Visible = False
        SplitContainer1.Panel1Collapsed = True
    End Sub

    ''' <summary>
    ''' Sync notices about changes made elsewhere: header 1004 carries a location ID in l1 and 1005
    ''' a master-account ID. A match with the current location or its master account rebuilds the
    ''' list, unless l2 equals this instance's My_ID.
    ''' </summary>
    Private Sub Connection__NewData(e As IDSS.WCF_Engine.New_Data__Details)
        Select Case e.header
            Case 1004 'Loc Override (v2)
                If e.l1 = Selected_Location.Loc_ID Then
                    If e.l2 <> My_ID Then
                        ' Invoke waits until refresh_List has finished on the control's thread.
                        Me.Invoke(New MethodInvoker(AddressOf refresh_List))
                        Exit Sub
                    End If
                End If
            Case 1005 'MA Overrides
                If e.l1 = Selected_Location.MA_ID Then
                    If e.l2 <> My_ID Then
                        Me.Invoke(New MethodInvoker(AddressOf refresh_List))
                        Exit Sub
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Passes only replies whose Page_ID matches this instance to Connection__Response__Action on
    ''' the control's thread. Any exception, including one from Invoke, is discarded.
    ''' </summary>
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If My_ID = r.Page_ID Then
                Me.Invoke(New Connection__ResponseD(AddressOf Connection__Response__Action), r)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Delegate type that lets Invoke pass the reply through as an argument.
    ''' </summary>
    Private Delegate Sub Connection__ResponseD(r As IDSS.WCF_Engine.Request_Details)
    ''' <summary>
    ''' Applies a server reply: the saved or deleted override is mirrored into the cached
    ''' Overrides_v2 string of the location (5200, 5220) or of the master account (5206, 5226), the
    ''' list is rebuilt, the panel closes and Change_Made is raised. l(1) echoes the 1 or 2 sent by
    ''' buttSave_Click, telling a new override from an edit.
    ''' </summary>
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            Case 5200 'Upadet Overrides (v2)
                If r.Result_to_Boolean Then
                    If r.l(1) = 1 Then 'New
                        Selected_Override = New IDSS.Location.Override__Detail
                        ' The server's copy in s(0) is decoded rather than the local one, and its
                        ' Compile output is appended to the cached string that refresh_List later
                        ' reads back.
                        Selected_Override.Decompile(r.s(0).ToString)
                        Selected_Location.Overrides_v2 &= Selected_Override.Compile
                        refresh_List()
                    Else 'block change
                        ' Decodes the server copy over the existing Selected_Override object,
                        ' which is then handed to update_Overrides_V2 to replace its entry in the
                        ' cached string.
                        Selected_Override.Decompile(r.s(0))
                        Selected_Location.update_Overrides_V2(Selected_Override)
                        refresh_List()
                    End If
                    SplitContainer1.Panel2Collapsed = True
                    RaiseEvent Change_Made()
                Else
                    IDSS.Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG)
                End If
                ' Re-enabled whether or not the save succeeded; buttSave_Click disabled it while
                ' the request was pending.
                buttSave.Enabled = True
            ' Master-account counterpart of 5200, writing into Selected_MA instead of
            ' Selected_Location.
            Case 5206
                If r.Result_to_Boolean Then
                    If r.l(1) = 1 Then 'New
                        Selected_Override = New IDSS.Location.Override__Detail
                        Selected_Override.Decompile(r.s(0).ToString)
                        Selected_MA.Overrides_v2 &= Selected_Override.Compile
                        refresh_List()
                    Else 'block change
                        Selected_Override.Decompile(r.s(0))
                        Selected_MA.update_Overrides_V2(Selected_Override)
                        refresh_List()
                    End If
                    SplitContainer1.Panel2Collapsed = True
                    RaiseEvent Change_Made()
                Else
                    IDSS.Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG)
                End If
                buttSave.Enabled = True
            ' Unlike the save branches, the panel is closed and reset, the list rebuilt and
            ' Change_Made raised whether or not the delete succeeded.
            Case 5220 'Delete Overridev
                If r.Result_to_Boolean Then
                    Selected_Location.delete_Overrides_V2(Selected_Override)
                    Selected_Override = Nothing
                Else
                    IDSS.Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG)
                End If
                ' buttDelete_Click disabled the button and set its text back to Delete before
                ' sending.
                buttDelete.Enabled = True
                SplitContainer1.Panel2Collapsed = True
                Reset_Screen()

                refresh_List()

                RaiseEvent Change_Made()
            ' Master-account counterpart of 5220, removing the entry from Selected_MA.
            Case 5226 'Delete MA Overridev
                If r.Result_to_Boolean Then
                    Selected_MA.delete_Overrides_V2(Selected_Override)
                    Selected_Override = Nothing
                Else
                    IDSS.Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG)
                End If
                buttDelete.Enabled = True
                SplitContainer1.Panel2Collapsed = True
                Reset_Screen()

                refresh_List()

                RaiseEvent Change_Made()
        End Select
    End Sub
    ''' <summary>
    ''' Detaches from the WCF_Engine events; while attached, those events keep referencing this
    ''' control and keep calling its handlers.
    ''' </summary>
    Friend Sub Cleanup()
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__NewData
    End Sub

    ''' <summary>
    ''' Keeps expiry no earlier than start: moving the start to 16:00 while expiry is 15:00 pulls
    ''' expiry to 16:00. That assignment raises this handler again, which then finds the pair in
    ''' order.
    ''' </summary>
    Private Sub refresh_Times(sender As Object, e As EventArgs)
        If dtpExpireTime.Value < dtpStartTime.Value Then
            dtpExpireTime.Value = dtpStartTime.Value
        End If
        refresh_Start_Length()
        refresh_Expire_Length()
    End Sub
    ''' <summary>
    ''' Shared by both start radios; the picker is only editable for a fixed start. The expiry text
    ''' depends on the start choice, so it is refreshed too.
    ''' </summary>
    Private Sub rbStartNow_CheckedChanged(sender As Object, e As EventArgs) Handles rbStartNow.CheckedChanged, rbStartDT.CheckedChanged
        dtpStartTime.Enabled = rbStartDT.Checked

        refresh_Start_Length()
        refresh_Expire_Length()
    End Sub
    ''' <summary>
    ''' Describes when the override begins, measured against the location's local clock
    ''' (Get_Local_Now) rather than this machine's.
    ''' </summary>
    Private Sub refresh_Start_Length()
        If rbStartDT.Checked Then
            pStart.BackColor = Color.AliceBlue
            Dim t1 As DateTime = dtpStartTime.Value
            Dim t2 As DateTime = Selected_Location.Get_Local_Now
            ' A start at or before the location's current time reads as immediate.
            If t2 >= t1 Then
                lblStartLen.Text = "Override will begin immediately."
            Else
                ' The later time is passed first, as refresh_Expire_Length also does.
                lblStartLen.Text = "Override will begin in " & IDSS.Date_TS.get_Shortest_Incrament(t1, t2) & "."
            End If
        Else
            lblStartLen.Text = "Override will begin immediately."
            pStart.BackColor = pBG.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Shared by both expiry radios; the picker is only editable when an expiry time is used.
    ''' </summary>
    Private Sub rbExpireNever_CheckedChanged(sender As Object, e As EventArgs) Handles rbExpireNever.CheckedChanged, rbExpireAfter.CheckedChanged
        dtpExpireTime.Enabled = rbExpireAfter.Checked

        refresh_Expire_Length()
    End Sub
    ''' <summary>
    ''' Describes how long the override lasts. The duration runs from the chosen start time, or from
    ''' the location's current time when starting now.
    ''' </summary>
    Private Sub refresh_Expire_Length()
        If rbExpireNever.Checked Then
            lblEndLen.Text = "Overrde will never expire."
            pExpire.BackColor = pBG.BackColor
        Else
            pExpire.BackColor = Color.AliceBlue
            ' The expired check uses the location's local time, as the start check does.
            If Selected_Location.Get_Local_Now >= dtpExpireTime.Value Then
                lblEndLen.Text = "Override time in the past, is Expired."
                Exit Sub
            End If

            ' The names are swapped relative to refresh_Start_Length so the later time is again
            ' passed first.
            Dim t2 As DateTime = dtpStartTime.Value
            Dim t1 As DateTime = dtpExpireTime.Value
            If rbStartDT.Checked = True Then
                lblEndLen.Text = "Override will last " & IDSS.Date_TS.get_Shortest_Incrament(t1, t2) & "."
            Else
                lblEndLen.Text = "Override will last " & IDSS.Date_TS.get_Shortest_Incrament(t1, Selected_Location.Get_Local_Now) & "."
            End If

        End If
    End Sub

    ''' <summary>
    ''' One handler for both the mode and the target radio groups, since the enabled state of the
    ''' target controls depends on both.
    ''' </summary>
    Private Sub rbETA_No_CheckedChanged(sender As Object, e As EventArgs) Handles rbETA_No.CheckedChanged, rbETA_All.CheckedChanged, rbETA_Accounts.CheckedChanged, rbETA_Zones.CheckedChanged, rbETA_Replace_ETA.CheckedChanged, rbETA_Increase_ETA.CheckedChanged
        refresh_ETA_Adjustments()
    End Sub
    ''' <summary>
    ''' The target group is only enabled for Increase or Replace. Within it, the ETA text is enabled
    ''' for any target, and the account list and its add button only for Accounts or Zones, where
    ''' specific names are picked.
    ''' </summary>
    Private Sub refresh_ETA_Adjustments()
        If rbETA_Increase_ETA.Checked = True Or rbETA_Replace_ETA.Checked = True Then
            pETA_Root.BackColor = Color.AliceBlue
            pETAs.Enabled = True
            If rbETA_Accounts.Checked = True Or rbETA_Zones.Checked = True Then
                pETAs.BackColor = Color.AliceBlue
                txtETA.Enabled = True
                lvAccounts.Enabled = True
                buttAddAccount.Enabled = True
            ElseIf rbETA_All.Checked Then
                pETAs.BackColor = Color.AliceBlue
                txtETA.Enabled = True
                lvAccounts.Enabled = False
                buttAddAccount.Enabled = False
            Else 'Nothing checked
                pETAs.BackColor = pBG.BackColor
                txtETA.Enabled = False
                lvAccounts.Enabled = False
                buttAddAccount.Enabled = False
            End If
        Else
            ' The children keep their own Enabled values; disabling the parent panel blocks all of
            ' them at once.
            pETAs.Enabled = False
            pETA_Root.BackColor = pBG.BackColor
            pETAs.BackColor = pBG.BackColor
        End If
    End Sub

    ''' <summary>
    ''' The service list and its add button are only usable when Disable is chosen.
    ''' </summary>
    Private Sub rbService__No_CheckedChanged(sender As Object, e As EventArgs) Handles rbService__No.CheckedChanged, rbService__Disable.CheckedChanged
        If rbService__No.Checked Then
            lvServices.Enabled = False
            buttAddService.Enabled = False
            pService.BackColor = pBG.BackColor
        Else
            lvServices.Enabled = True
            buttAddService.Enabled = True
            pService.BackColor = Color.AliceBlue
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the host. Looks up the master account from the location's MA_ID, shows the
    ''' time zone and enables the menus that need a location. Before Load, refresh_List is left for
    ''' the Load handler.
    ''' </summary>
    Friend Sub set_Location_Detail(ByVal selectedLocation As IDSS.Location.Location__Detail)
        Selected_Location = selectedLocation
        Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
        lblTZ.Text = Selected_Location.TimeZone
        NewOverrideToolStripMenuItem.Enabled = True
        LocationLogsToolStripMenuItem.Enabled = True
        NewMAOverrideToolStripMenuItem.Enabled = True
        If isLoaded Then
            refresh_List()
        End If
    End Sub
    Private Sub refresh_List()
        Dim base As String = Selected_Location.Overrides_v2
        Selected_Overrides.Clear()
        gx.ClearItems()

        While Not String.IsNullOrEmpty(base)
            Dim x As New IDSS.Location.Override__Detail
            x.Decompile(base)
            ' Holiday and ordinary overrides share one string; each instance shows only its own
            ' kind, and only entries whose Version is 0 or less.
            If isHoliday = x.isHoliday Then
                If x.Version <= 0 Then
                    Selected_Overrides.Add(x)

                    Dim gxr As GridEXRow = gx.AddItem

                    gxr.BeginEdit()

                    ' gx_MouseUp uses this ID to find the entry again in Selected_Overrides.
                    gxr.Cells("ID").Value = x.ID
                    gxr.Cells("Title").Value = x.Title
                    gxr.Cells("Start").Value = x.get_Start_Friendly
                    gxr.Cells("Expire").Value = x.get_Expire_Friendly
                    gxr.Cells("Description").Value = x.get_Description
                    ' ISDisabled only drives the grey styling in gx_FormattingRow. It is true for
                    ' a switched-off override or one whose expiry has passed in the location's
                    ' local time.
                    If x.Override_Disabled Then
                        gxr.Cells("ISDisabled").Value = True
                    ElseIf x.Expire_Option = IDSS.Location.Override__Detail.DT_Options.DT_Used AndAlso Selected_Location.Get_Local_Now > x.Expire_DT Then
                        gxr.Cells("ISDisabled").Value = True
                    Else
                        gxr.Cells("ISDisabled").Value = False
                    End If
                    ' Marks a location-level row; gx_FormattingRow and gx_MouseUp use the flag to
                    ' tell these from master-account rows.
                    gxr.Cells("ISMA").Value = False

                    gxr.EndEdit()
                End If
            End If
        End While
        ' Master-account overrides follow the location's in the same list with ISMA True. Their
        ' expiry is also judged by the location's local time.
        base = Selected_MA.Overrides_v2
        While Not String.IsNullOrEmpty(base)
            Dim x As New IDSS.Location.Override__Detail
            x.Decompile(base)
            If isHoliday = x.isHoliday Then
                If x.Version <= 0 Then
                    Selected_Overrides.Add(x)

                    Dim gxr As GridEXRow = gx.AddItem

                    gxr.BeginEdit()

                    gxr.Cells("ID").Value = x.ID
                    gxr.Cells("Title").Value = x.Title
                    gxr.Cells("Start").Value = x.get_Start_Friendly
                    gxr.Cells("Expire").Value = x.get_Expire_Friendly
                    gxr.Cells("Description").Value = x.get_Description()
                    If x.Override_Disabled Then
                        gxr.Cells("ISDisabled").Value = True
                    ElseIf x.Expire_Option = IDSS.Location.Override__Detail.DT_Options.DT_Used AndAlso Selected_Location.Get_Local_Now > x.Expire_DT Then
                        gxr.Cells("ISDisabled").Value = True
                    Else
                        gxr.Cells("ISDisabled").Value = False
                    End If
                    gxr.Cells("ISMA").Value = True

                    gxr.EndEdit()
                End If
            End If
        End While

        ' Column widths are fitted after all rows from both sources exist.
        gx.AutoSizeColumns()
    End Sub
    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
    End Sub

    ''' <summary>
    ''' Click handler for the menu built in buttAddService_MouseDown: the item's text becomes the
    ''' list entry, so get_Screen stores service titles. Picking the same title twice adds it twice.
    ''' </summary>
    Private Sub menu__Add_Service(sender As Object, e As EventArgs)
        lvServices.Items.Add(sender.Text)
    End Sub
    ''' <summary>
    ''' Shared by the account and the zone menus, so lvAccounts holds account names or zone names
    ''' depending on the chosen target.
    ''' </summary>
    Private Sub menu__Add_Account(sender As Object, e As EventArgs)
        lvAccounts.Items.Add(sender.Text)
    End Sub
    ''' <summary>
    ''' The menu is built anew on each press from the location's services and shown at the click
    ''' point.
    ''' </summary>
    Private Sub buttAddService_MouseDown(sender As Object, e As MouseEventArgs) Handles buttAddService.MouseDown
        Dim menu As New ContextMenu

        For Each service As IDSS.Location.Service_Header__Detail In Selected_Location.Services
            menu.MenuItems.Add(service.Short_Title, (AddressOf menu__Add_Service))
        Next

        menu.Show(sender, e.Location)
    End Sub
    ''' <summary>
    ''' Double-clicking an entry removes the first selected item.
    ''' </summary>
    Private Sub lvServices_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvServices.MouseDoubleClick
        If lvServices.SelectedItems.Count > 0 Then
            lvServices.Items.Remove(lvServices.SelectedItems(0))
        End If
    End Sub

    Private Sub lvAccounts_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lvAccounts.MouseDoubleClick
        If lvAccounts.SelectedItems.Count > 0 Then
            lvAccounts.Items.Remove(lvAccounts.SelectedItems(0))
        End If
    End Sub
    ''' <summary>
    ''' Offers account names when Accounts is chosen, otherwise zone names from the location's zone
    ''' map; when no map is found a message is shown and no menu opens.
    ''' </summary>
    Private Sub buttAddAccount_MouseDown(sender As Object, e As MouseEventArgs) Handles buttAddAccount.MouseDown
        Dim menu As New ContextMenu
        If rbETA_Accounts.Checked = True Then
            Dim List As List(Of IDSS.Accountsx.Account__Detail)
            List = IDSS.Accounts.Get_Account_List(Selected_Location.Loc_ID)

            For Each acct As IDSS.Accountsx.Account__Detail In List
                menu.MenuItems.Add(acct.Account_Name, (AddressOf menu__Add_Account))
            Next

            menu.Show(sender, e.Location)
        Else
            Dim mz As IDSS.Mapping.Zone_Map__Detail = IDSS.Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
            If IsNothing(mz) Then
                MessageBox.Show("No Zones Set", "Add Zone")
                Exit Sub
            End If
            For Each z As IDSS.Mapping.Zone__Detail In mz.Zones
                menu.MenuItems.Add(z.Zone_Name, (AddressOf menu__Add_Account))
            Next
            menu.Show(sender, e.Location)
        End If

    End Sub

    ''' <summary>
    ''' Left empty; the item acts on MouseUp, where the popup can be placed at the pointer.
    ''' </summary>
    Private Sub NewOverrideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewOverrideToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Holiday instances get a menu of preset holidays, each item's Tag carrying its Holidays value
    ''' for menu__New_Entry. Ordinary instances go straight to a blank location override.
    ''' </summary>
    Private Sub NewOverrideToolStripMenuItem_MouseUp(sender As Object, e As MouseEventArgs) Handles NewOverrideToolStripMenuItem.MouseUp
        If isHoliday Then
            Dim menu As New ContextMenu
            menu.MenuItems.Add("New Empty", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Custom
            menu.MenuItems.Add("Christmas Eve", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Christmas_Eve
            menu.MenuItems.Add("Christmas Day", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Christmas_Day
            menu.MenuItems.Add("4th of July", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Fourth_Of_July
            menu.MenuItems.Add("Mardi Gras", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Mardi_Gras
            menu.MenuItems.Add("Martin Luther King Jr. Day", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.MLK_Day
            menu.MenuItems.Add("New Years Eve", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.New_Years_Eve
            menu.MenuItems.Add("New Years Day", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.New_Years_Day
            menu.MenuItems.Add("Thanksgiving", AddressOf menu__New_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Thanksgiving

            menu.Show(MenuStrip1, e.Location)
        Else
            New_Override(False)
        End If
    End Sub

    ''' <summary>
    ''' Starts a new override and pre-fills title, holiday name and times for the chosen preset. The
    ''' holiday pickers show only hh:mm tt, so the fixed 1 January 2000 date is not seen. Most
    ''' presets run 00:00 to 23:59:59.998; Christmas Eve and New Years Eve start at 17:00.
    ''' </summary>
    Private Sub set_Holiday(ByVal targetHoliday As IDSS.Location.Override__Detail.Holidays, ByVal is_MA As Boolean)
        Select Case targetHoliday
            Case IDSS.Location.Override__Detail.Holidays.Custom
                New_Override(is_MA)
            Case IDSS.Location.Override__Detail.Holidays.MLK_Day
                ' New_Override runs first because its Reset_Screen clears the title and the other
                ' fields filled in below.
                New_Override(is_MA, True)
                txtTitle.Text = "Martin Luther King Jr. Day"
                ' cmbHoliday is set before the pickers because its change handler sets
                ' Selected_Holiday and resets dtpHoliday_Start; the explicit times below then take
                ' effect.
                cmbHoliday.Text = "Martin Luther King Jr. Day"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.Christmas_Eve
                New_Override(is_MA, True)
                txtTitle.Text = "Christmas Eve"
                cmbHoliday.Text = "Christmas Eve"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 17, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.Christmas_Day
                New_Override(is_MA, True)
                txtTitle.Text = "Christmas Day"
                cmbHoliday.Text = "Christmas Day"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.New_Years_Eve
                New_Override(is_MA, True)
                txtTitle.Text = "New Years Eve"
                cmbHoliday.Text = "New Years Eve"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 17, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.New_Years_Day
                New_Override(is_MA, True)
                txtTitle.Text = "New Years Day"
                cmbHoliday.Text = "New Years Day"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.Thanksgiving
                New_Override(is_MA, True)
                txtTitle.Text = "Thanksgiving"
                cmbHoliday.Text = "Thanksgiving"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.Mardi_Gras
                New_Override(is_MA, True)
                txtTitle.Text = "Mardi Gras"
                cmbHoliday.Text = "Mardi Gras"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
            Case IDSS.Location.Override__Detail.Holidays.Fourth_Of_July
                New_Override(is_MA, True)
                txtTitle.Text = "4th of July"
                cmbHoliday.Text = "4th of July"
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
                dtpHoliday_Expire.Value = New DateTime(2000, 1, 1, 23, 59, 59, 998)
        End Select
    End Sub
    ''' <summary>
    ''' Holiday kind written to Holiday_ID by get_Screen; set by the new-holiday menus, by
    ''' cmbHoliday and by fill_Screen. get_Screen only uses the holiday pickers when it is above
    ''' zero, and the Custom case of cmbHoliday sets it to 0.
    ''' </summary>
    Dim Selected_Holiday As IDSS.Location.Override__Detail.Holidays = IDSS.Location.Override__Detail.Holidays.Custom
    ''' <summary>
    ''' Master-account variant of menu__New_Entry; the Tag holds the Holidays value attached when
    ''' the menu was built.
    ''' </summary>
    Private Sub menu__New_MA_Entry(sender As Object, e As EventArgs)
        Selected_Holiday = sender.tag
        set_Holiday(Selected_Holiday, True)
    End Sub
    Private Sub menu__New_Entry(sender As Object, e As EventArgs)
        Selected_Holiday = sender.tag
        set_Holiday(Selected_Holiday, False)
    End Sub
    ''' <summary>
    ''' Returns the edit panel to defaults for a new override. Setting each radio raises its change
    ''' handler, which updates enabled states and colours. The date pickers and cmbHoliday are left
    ''' as they are.
    ''' </summary>
    Private Sub Reset_Screen()
        rbETA_No.Checked = True
        rbExpireNever.Checked = True
        rbService__No.Checked = True
        rbPrice_None.Checked = True

        o_txtMsg.Text = ""
        o_txtPrice_New.Text = ""

        ' ListView.Clear removes columns as well as items, whereas fill_Screen uses Items.Clear.
        lvAccounts.Clear()
        lvServices.Clear()

        txtETA.Text = ""

        o_cbShutdown.Checked = False

        rbStartNow.Checked = True

        cbPassAsHoliday.Checked = False

        txtTitle.Text = ""

        ' A new override starts active.
        is_Disabled = False
        refresh_Override_Enable()
    End Sub
    ''' <summary>
    ''' Shows is_Disabled on the toggle button's text and colour.
    ''' </summary>
    Private Sub refresh_Override_Enable()
        If is_Disabled = False Then
            buttServiceEnable.Text = "Override Active"
            buttServiceEnable.BackColor = Color.AliceBlue

        Else
            buttServiceEnable.Text = "Override Disabled"
            buttServiceEnable.BackColor = Color.LightGray
        End If

    End Sub
    ''' <summary>
    ''' Shared by the three price radios. Passing the amount into the holiday is only offered for
    ''' Add; the other two choices also untick it, so get_Screen stores False for them.
    ''' </summary>
    Private Sub rbPrice_None_CheckedChanged(sender As Object, e As EventArgs) Handles rbPrice_None.CheckedChanged, rbPrice_Add.CheckedChanged, rbPrice_New.CheckedChanged
        If rbPrice_None.Checked Then
            o_txtPrice_New.Enabled = False
            pPublicPricing.BackColor = pBG.BackColor

            cbPassAsHoliday.Checked = False
            cbPassAsHoliday.Enabled = False
        Else
            If rbPrice_Add.Checked Then
                o_txtPrice_New.Enabled = True
                pPublicPricing.BackColor = Color.AliceBlue
                cbPassAsHoliday.Enabled = True
            Else
                o_txtPrice_New.Enabled = True
                pPublicPricing.BackColor = Color.AliceBlue

                cbPassAsHoliday.Checked = False
                cbPassAsHoliday.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the panel as a new override when Selected_Override is Nothing, otherwise as a change.
    ''' The string array carries the compiled override and a readable log line; the number array
    ''' carries the target ID, 1 for new or 2 for change, and My_ID. The button stays disabled until
    ''' the reply arrives.
    ''' </summary>
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click

        If IsNothing(Selected_Override) Then
            'New!
            Dim x As New IDSS.Location.Override__Detail
            ' A new override gets a freshly generated ID, which later links its grid row and any
            ' delete request to it.
            x.ID = IDSS.Misc.Get_Special_ID()

            get_Screen(x)

            If is_MA_Override Then
                IDSS.WCF_Engine.SendData(5206, IDSS.WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {x.Compile, "New Override " & ControlChars.NewLine & x.get_Description_Full}, {Selected_MA.AutoNum, 1, My_ID})
            Else
                IDSS.WCF_Engine.SendData(5200, IDSS.WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {x.Compile, "New Override " & ControlChars.NewLine & x.get_Description_Full}, {Selected_Location.Loc_ID, 1, My_ID})
            End If

        Else
            'Change!
            Dim x As New IDSS.Location.Override__Detail
            x.Decompile(Selected_Override.Compile)

            get_Screen(x)

            If is_MA_Override Then
                IDSS.WCF_Engine.SendData(5206, IDSS.WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {x.Compile, "Override Changed from " & ControlChars.NewLine & Selected_Override.get_Description_Full & ControlChars.NewLine & " to " & ControlChars.NewLine & x.get_Description_Full & ""}, {Selected_MA.AutoNum, 2, My_ID})
            Else
                IDSS.WCF_Engine.SendData(5200, IDSS.WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {x.Compile, "Override Changed from " & ControlChars.NewLine & Selected_Override.get_Description_Full & ControlChars.NewLine & " to " & ControlChars.NewLine & x.get_Description_Full & ""}, {Selected_Location.Loc_ID, 2, My_ID})
            End If
        End If
        buttSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies every panel control into x, overwriting its editable fields; fields the panel does
    ''' not cover keep whatever x already held.
    ''' </summary>
    Private Sub get_Screen(ByRef x As IDSS.Location.Override__Detail)
        x.Message_To_Op = o_txtMsg.Text.Trim
        ' Version 0 keeps the entry visible to refresh_List, which skips versions above zero.
        x.Version = 0
        x.isHoliday = isHoliday
        If isHoliday Then
            ' Selected_Holiday is the value last set by the new-holiday menu, the loaded override or
            ' cmbHoliday.
            x.Holiday_ID = Selected_Holiday
        Else
            x.Holiday_ID = 0
        End If
        x.Override_Disabled = is_Disabled
        x.Title = txtTitle.Text.Trim
        If rbStartNow.Checked Then
            x.Start_Option = IDSS.Location.Override__Detail.DT_Options.DT_Not_Used
        Else
            x.Start_Option = IDSS.Location.Override__Detail.DT_Options.DT_Used
        End If
        x.Start_DT = dtpStartTime.Value

        If rbExpireNever.Checked Then
            x.Expire_Option = IDSS.Location.Override__Detail.DT_Options.DT_Not_Used
        Else
            x.Expire_Option = IDSS.Location.Override__Detail.DT_Options.DT_Used
        End If
        x.Expire_DT = dtpExpireTime.Value
        ' For holiday presets the time-only holiday pickers replace the start and expiry values,
        ' while Start_Option and Expire_Option still follow the radios.
        If x.Holiday_ID > 0 Then
            x.Start_DT = dtpHoliday_Start.Value
            x.Expire_DT = dtpHoliday_Expire.Value
        End If

        If rbPrice_None.Checked Then
            x.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.No_Adjustments
        ElseIf rbPrice_Add.Checked Then
            x.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.Add_on_to_Price
        ElseIf rbPrice_New.Checked Then
            x.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.Replace_Price
        End If

        ' The amount text passes through IDSS.Currency.Cleand before being stored.
        x.Pricing_Amount = IDSS.Currency.Cleand(o_txtPrice_New.Text.Trim)
        x.Pricing_Pass_Amount_Into_Holiday = cbPassAsHoliday.Checked
        x.Shutdown_Location = o_cbShutdown.Checked

        ' With no ETA change, ETA_Change_Type_Option keeps whatever x already held.
        If rbETA_No.Checked Then
            x.ETA_Option = IDSS.Location.Override__Detail.ETA_Options.No_ETA_Changes
        Else
            If rbETA_Increase_ETA.Checked Then
                x.ETA_Option = IDSS.Location.Override__Detail.ETA_Options.Bump_ETAs
                If rbETA_Accounts.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Accounts
                ElseIf rbETA_All.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.All_ETAs
                ElseIf rbETA_Zones.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Zones
                End If
            Else
                x.ETA_Option = IDSS.Location.Override__Detail.ETA_Options.Replace_ETAs
                If rbETA_Accounts.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Accounts
                ElseIf rbETA_All.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.All_ETAs
                ElseIf rbETA_Zones.Checked Then
                    x.ETA_Change_Type_Option = IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Zones
                End If
            End If
        End If
        x.ETA_Amount = txtETA.Text.Trim

        ' Each entry is followed by a comma, as in A,B, and fill_Screen reads the string back one
        ' piece at a time with Cut until it is empty.
        x.ETA_Accounts_NOT_USED_IN_V3 = ""
        For Each li As ListViewItem In lvAccounts.Items
            x.ETA_Accounts_NOT_USED_IN_V3 &= li.Text & ","
        Next

        ' If neither service radio is checked, Service_Option keeps its prior value.
        If rbService__No.Checked Then
            x.Service_Option = IDSS.Location.Override__Detail.Service_Options.No_Serviec_Changes
        ElseIf rbService__Disable.Checked Then
            x.Service_Option = IDSS.Location.Override__Detail.Service_Options.Diable_Specific_Services
        End If

        x.Service_Accounts = ""
        For Each li As ListViewItem In lvServices.Items
            x.Service_Accounts &= li.Text & ","
        Next
    End Sub
    ''' <summary>
    ''' Loads an override into the panel. Each radio assignment raises its change handler, so
    ''' enabled states and colours follow the loaded values.
    ''' </summary>
    Private Sub fill_Screen(ByVal x As IDSS.Location.Override__Detail)
        ' Drops any pending Confirm from the two-step delete when another override is loaded.
        buttDelete.Text = "Delete"
        o_txtMsg.Text = x.Message_To_Op
        txtTitle.Text = x.Title

        is_Disabled = x.Override_Disabled
        refresh_Override_Enable()

        Select Case x.Start_Option
            Case IDSS.Location.Override__Detail.DT_Options.DT_Not_Used
                rbStartNow.Checked = True
            Case IDSS.Location.Override__Detail.DT_Options.DT_Used
                rbStartDT.Checked = True
        End Select
        ' Setting the start can make refresh_Times pull the old expiry up to it; the expiry
        ' assignment below then replaces it. Both normal and holiday pickers get the same values.
        dtpStartTime.Value = x.Start_DT
        dtpHoliday_Start.Value = x.Start_DT
        Select Case x.Expire_Option
            Case IDSS.Location.Override__Detail.DT_Options.DT_Not_Used
                rbExpireNever.Checked = True
            Case IDSS.Location.Override__Detail.DT_Options.DT_Used
                rbExpireAfter.Checked = True
        End Select
        dtpExpireTime.Value = x.Expire_DT
        dtpHoliday_Expire.Value = x.Expire_DT

        Select Case x.Pricing_Option
            Case IDSS.Location.Override__Detail.Pricing_Options.Add_on_to_Price
                rbPrice_Add.Checked = True
            Case IDSS.Location.Override__Detail.Pricing_Options.No_Adjustments
                rbPrice_None.Checked = True
            Case IDSS.Location.Override__Detail.Pricing_Options.Replace_Price
                rbPrice_New.Checked = True
        End Select
        o_txtPrice_New.Text = x.Pricing_Amount
        cbPassAsHoliday.Checked = x.Pricing_Pass_Amount_Into_Holiday
        o_cbShutdown.Checked = x.Shutdown_Location

        ' Mode and target are set together; an ETA_Change_Type_Option outside the three cases
        ' leaves both groups unchanged.
        Select Case x.ETA_Option
            Case IDSS.Location.Override__Detail.ETA_Options.No_ETA_Changes
                rbETA_No.Checked = True
            Case IDSS.Location.Override__Detail.ETA_Options.Replace_ETAs
                Select Case x.ETA_Change_Type_Option
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.All_ETAs
                        rbETA_Replace_ETA.Checked = True
                        rbETA_All.Checked = True
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Accounts
                        rbETA_Replace_ETA.Checked = True
                        rbETA_Accounts.Checked = True
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Zones
                        rbETA_Replace_ETA.Checked = True
                        rbETA_Zones.Checked = True
                End Select
            Case IDSS.Location.Override__Detail.ETA_Options.Bump_ETAs
                Select Case x.ETA_Change_Type_Option
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.All_ETAs
                        rbETA_Increase_ETA.Checked = True
                        rbETA_All.Checked = True
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Accounts
                        rbETA_Increase_ETA.Checked = True
                        rbETA_Accounts.Checked = True
                    Case IDSS.Location.Override__Detail.ETA_Change_Type_Options.Specific_Zones
                        rbETA_Increase_ETA.Checked = True
                        rbETA_Zones.Checked = True
                End Select
        End Select
        txtETA.Text = x.ETA_Amount
        Dim base As String = x.ETA_Accounts_NOT_USED_IN_V3
        lvAccounts.Items.Clear()

        ' Rebuilds the list from the comma-terminated string written by get_Screen; the loop ends
        ' only once Cut has emptied base.
        While Not String.IsNullOrEmpty(base)
            lvAccounts.Items.Add(Cut(base, ","))
        End While

        Select Case x.Service_Option
            Case IDSS.Location.Override__Detail.Service_Options.No_Serviec_Changes
                rbService__No.Checked = True
            Case IDSS.Location.Override__Detail.Service_Options.Diable_Specific_Services
                rbService__Disable.Checked = True
        End Select
        base = x.Service_Accounts
        lvServices.Items.Clear()
        While Not String.IsNullOrEmpty(base)
            lvServices.Items.Add(Cut(base, ","))
        End While

        ' Holiday fields are only restored on holiday instances, and the holiday pickers are only
        ' shown when Holiday_ID is above zero.
        If isHoliday Then
            Selected_Holiday = x.Holiday_ID
            If x.Holiday_ID > 0 Then
                pHolidayDates.Visible = True
                pHoliday.BringToFront()
                lblStartTime.Text = "Holiday Details"
                Select Case x.Holiday_ID
                    Case IDSS.Location.Override__Detail.Holidays.Christmas_Day
                        ' Setting cmbHoliday.Text raises SelectedIndexChanged when the index
                        ' changes. That sets Selected_Holiday and resets dtpHoliday_Start, so the
                        ' override's start is set again after this Select.
                        cmbHoliday.Text = "Christmas Day"
                    Case IDSS.Location.Override__Detail.Holidays.Christmas_Eve
                        cmbHoliday.Text = "Christmas Eve"
                    Case IDSS.Location.Override__Detail.Holidays.Fourth_Of_July
                        cmbHoliday.Text = "4th of July"
                    Case IDSS.Location.Override__Detail.Holidays.Mardi_Gras
                        cmbHoliday.Text = "Mardi Gras"
                    Case IDSS.Location.Override__Detail.Holidays.MLK_Day
                        cmbHoliday.Text = "Martin Luther King Jr. Day"
                    Case IDSS.Location.Override__Detail.Holidays.New_Years_Day
                        cmbHoliday.Text = "New Years Day"
                    Case IDSS.Location.Override__Detail.Holidays.New_Years_Eve
                        cmbHoliday.Text = "New Years Eve"
                    Case IDSS.Location.Override__Detail.Holidays.Thanksgiving
                        cmbHoliday.Text = "Thanksgiving"
                End Select
                dtpHoliday_Start.Value = x.Start_DT

            End If
        End If

    End Sub
    ''' <summary>
    ''' Colours rows from the hidden flags: master-account rows get a light steel blue background
    ''' and disabled or expired rows grey text, so an expired master-account row gets both. Any
    ''' error reading the cells is ignored.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            Try
                If e.Row.Cells("ISDisabled").Value = True Then
                    If e.Row.Cells("ISMA").Value = True Then
                        e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightSteelBlue, .ForeColor = Color.Gray}
                    Else
                        e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.ForeColor = Color.Gray}
                    End If
                Else
                    If e.Row.Cells("ISMA").Value = True Then
                        e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightSteelBlue}
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Finds the clicked row's override by its hidden ID and opens it, either in a frm_Overrides
    ''' popup whose Change_Made reruns refresh_List, or in this control's panel. The selection count
    ''' is used as a condition, so any nonzero count proceeds.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count Then
            Dim TargetID As Long = gx.SelectedItems(0).GetRow.Cells("ID").Value
            Dim isMA As Boolean = gx.SelectedItems(0).GetRow.Cells("ISMA").Value
            ' Location and master-account entries are searched together, so the first entry with a
            ' matching ID is the one opened.
            For Each x As IDSS.Location.Override__Detail In Selected_Overrides
                If x.ID = TargetID Then
                    If Popup_Override Then
                        Dim f As New frm_Overrides(Selected_Location, x, isMA)
                        f.Show()
                        f.BringToFront()
                        AddHandler f.Change_Made, AddressOf refresh_List
                    Else
                        Select_Override(x, isMA)
                    End If
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Clears the grid selection, Selected_Override and the panel so buttSave_Click treats the next
    ''' save as new, then opens the popup or the panel. showHoliday switches the start area to the
    ''' holiday time pickers.
    ''' </summary>
    Friend Sub New_Override(ByVal isMA As Boolean, Optional ByVal showHoliday As Boolean = False)
        is_MA_Override = isMA
        lblMA.Visible = isMA
        gx.SelectedItems.Clear()
        Selected_Override = Nothing
        Reset_Screen()
        If Popup_Override Then
            Dim f As New frm_Overrides(Selected_Location, isMA)
            f.Show()
            f.BringToFront()
            AddHandler f.Change_Made, AddressOf refresh_List
        Else
            SplitContainer1.Panel2Collapsed = False
        End If
        If showHoliday Then
            lblStartTime.Text = "Holiday Details"
            pHolidayDates.Visible = True
            pHolidayDates.BringToFront()
        Else
            lblStartTime.Text = "Start Time"
            pHolidayDates.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Records the override and whether it belongs to the master account; the panel is only filled
    ''' once loaded, and Load replays the call otherwise.
    ''' </summary>
    Friend Sub Select_Override(ByVal x As IDSS.Location.Override__Detail, ByVal isMA As Boolean)
        is_MA_Override = isMA
        Selected_Override = x
        lblMA.Visible = isMA
        If isLoaded Then
            fill_Screen(Selected_Override)
            SplitContainer1.Panel2Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' Highlights the holiday panel while the amount is passed into the holiday.
    ''' </summary>
    Private Sub cbPassAsHoliday_CheckedChanged(sender As Object, e As EventArgs) Handles cbPassAsHoliday.CheckedChanged
        If cbPassAsHoliday.Checked Then
            pHoliday.BackColor = Color.AliceBlue
        Else
            pHoliday.BackColor = pBG.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Highlight only; the empty colour is taken from lvAccounts.
    ''' </summary>
    Private Sub o_txtMsg_TextChanged(sender As Object, e As EventArgs) Handles o_txtMsg.TextChanged
        If o_txtMsg.Text.Length = 0 Then
            o_txtMsg.BackColor = lvAccounts.BackColor
        Else
            o_txtMsg.BackColor = Color.AliceBlue
        End If
    End Sub

    Private Sub o_cbShutdown_CheckedChanged(sender As Object, e As EventArgs) Handles o_cbShutdown.CheckedChanged
        If o_cbShutdown.Checked Then
            o_cbShutdown.ForeColor = Color.Red
        Else
            o_cbShutdown.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Raised after a save or delete reply has been applied. gx_MouseUp and New_Override subscribe
    ''' refresh_List to the event of the same name on frm_Overrides.
    ''' </summary>
    Public Event Change_Made()

    ''' <summary>
    ''' Raised before the panel collapses, so a host can react to cancelling.
    ''' </summary>
    Public Event Cancel_Pressed()
    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        RaiseEvent Cancel_Pressed()
        SplitContainer1.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' Two-step delete: the first click only relabels the button Confirm; the second sends the
    ''' delete with the override's ID as the fourth number and disables the button until the reply.
    ''' fill_Screen puts the label back when another override is loaded.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If Not IsNothing(Selected_Override) Then
            If buttDelete.Text = "Delete" Then
                buttDelete.Text = "Confirm"
            Else
                buttDelete.Text = "Delete"
                buttDelete.Enabled = False
                If is_MA_Override Then
                    IDSS.WCF_Engine.SendData(5226, IDSS.WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {"Override deleted: " & Selected_Override.get_Description_Full}, {Selected_MA.AutoNum, 1, My_ID, Selected_Override.ID})
                Else
                    IDSS.WCF_Engine.SendData(5220, IDSS.WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {"Override deleted: " & Selected_Override.get_Description_Full}, {Selected_Location.Loc_ID, 1, My_ID, Selected_Override.ID})
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Left empty; the account and zone menu opens on MouseDown.
    ''' </summary>
    Private Sub buttAddAccount_Click(sender As Object, e As EventArgs) Handles buttAddAccount.Click

    End Sub

    ''' <summary>
    ''' Opens the log window for the current location; the menu item is enabled by
    ''' set_Location_Detail.
    ''' </summary>
    Private Sub LocationLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocationLogsToolStripMenuItem.Click
        Dim x As New frm_Location_Logs(Me.Selected_Location)
        x.Show()
        x.BringToFront()
    End Sub

    ''' <summary>
    ''' Flips the state that get_Screen saves; nothing is sent to the server until Save.
    ''' </summary>
    Private Sub buttServiceEnable_Click(sender As Object, e As EventArgs) Handles buttServiceEnable.Click
        is_Disabled = Not is_Disabled

        refresh_Override_Enable()
    End Sub

    ''' <summary>
    ''' Highlight only; the empty colour is taken from lvAccounts.
    ''' </summary>
    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged
        If txtTitle.Text.Length = 0 Then
            txtTitle.BackColor = lvAccounts.BackColor
        Else
            txtTitle.BackColor = Color.AliceBlue
        End If
    End Sub

    ''' <summary>
    ''' Left empty; MouseUp handles this item.
    ''' </summary>
    Private Sub NewMAOverrideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewMAOverrideToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Master-account counterpart of NewOverrideToolStripMenuItem_MouseUp, routing presets through
    ''' menu__New_MA_Entry and plain new overrides through New_Override(True).
    ''' </summary>
    Private Sub NewMAOverrideToolStripMenuItem_MouseUp(sender As Object, e As MouseEventArgs) Handles NewMAOverrideToolStripMenuItem.MouseUp
        If isHoliday Then
            Dim menu As New ContextMenu
            menu.MenuItems.Add("New Empty", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Custom
            menu.MenuItems.Add("Christmas Eve", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Christmas_Eve
            menu.MenuItems.Add("Christmas Day", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Christmas_Day
            menu.MenuItems.Add("4th of July", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Fourth_Of_July
            menu.MenuItems.Add("Mardi Gras", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Mardi_Gras
            menu.MenuItems.Add("Martin Luther King Jr. Day", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.MLK_Day
            menu.MenuItems.Add("New Years Eve", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.New_Years_Eve
            menu.MenuItems.Add("New Years Day", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.New_Years_Day
            menu.MenuItems.Add("Thanksgiving", AddressOf menu__New_MA_Entry).Tag = IDSS.Location.Override__Detail.Holidays.Thanksgiving

            menu.Show(MenuStrip1, e.Location)
        Else
            New_Override(True)
        End If
    End Sub

    ''' <summary>
    ''' Keeps Selected_Holiday and the description label in step with the chosen name. The holiday
    ''' start is reset to midnight first, then to 17:00 for the two eve holidays, and the expiry is
    ''' left alone. Mardi Gras and Thanksgiving show a date computed by IDSS.Date_TS. Custom hides
    ''' the holiday pickers and sets Selected_Holiday to 0, so get_Screen uses the normal start and
    ''' expiry. Text matching no case leaves Selected_Holiday unchanged.
    ''' </summary>
    Private Sub cmbHoliday_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHoliday.SelectedIndexChanged
        dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 0, 0, 0)
        Dim x As DateTime
        Select Case cmbHoliday.Text
            Case "Custom"
                lblStartTime.Text = "Start Time"
                pHolidayDates.Visible = False
                Selected_Holiday = 0
            Case "Martin Luther King Jr. Day"
                lblHolidayDetail.Text = "3rd Monday in January"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.MLK_Day
            Case "Christmas Eve"
                lblHolidayDetail.Text = "24th of December"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.Christmas_Eve
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 17, 0, 0)
            Case "Christmas Day"
                lblHolidayDetail.Text = "25th of December"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.Christmas_Day
            Case "New Years Eve"
                lblHolidayDetail.Text = "31st of December"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.New_Years_Eve
                dtpHoliday_Start.Value = New DateTime(2000, 1, 1, 17, 0, 0)
            Case "New Years Day"
                lblHolidayDetail.Text = "1st of January"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.New_Years_Day
            Case "Mardi Gras"
                x = IDSS.Date_TS.get_MardiGras
                lblHolidayDetail.Text = IDSS.Misc.Day_Pretty(x.Day) & " of " & MonthName(x.Month) & " " & x.Year
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.Mardi_Gras
            Case "Thanksgiving"
                x = IDSS.Date_TS.get_Thanksgiving
                lblHolidayDetail.Text = IDSS.Misc.Day_Pretty(x.Day) & " of " & MonthName(x.Month) & " " & x.Year
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.Thanksgiving
            Case "4th of July"
                lblHolidayDetail.Text = "4th of July"
                Selected_Holiday = IDSS.Location.Override__Detail.Holidays.Fourth_Of_July
        End Select
    End Sub

End Class

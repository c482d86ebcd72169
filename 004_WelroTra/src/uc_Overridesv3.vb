' Lists the overrides of one location together with those of its master account, and edits them in
' the second panel of SplitContainer1. set_Location_Detail supplies the location, and refresh_List
' decodes both Overrides_v2 strings into grid rows. A grid click loads a copy of the chosen
' override through fill_Screen, and buttSave rebuilds it with get_Screen and sends it through
' WCF_Engine.SendData. The list changes only when the matching reply reaches
' Connection__Response__Action, which patches the cached location or master account and raises
' Change_Made. Handlers attached in Load stay attached until Cleanup removes them.
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports WelroTra.General
Imports WelroTra.PRIRELOR

''' <summary>
''' The host picks one of two ways to edit. By default the editor opens inline in Panel2. After
''' Hide_Bottom, each override opens in its own frm_Overrides window instead. Hide_Top collapses the
''' list side, leaving only the editor panel.
''' </summary>
Public Class uc_Overridesv3
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Stays False until Load has built the grid columns. refresh_List and Select_Override check
    ''' it, so a caller may set a location or an override before the control is shown. Load then
    ''' replays both.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Assigned only by set_Location_Detail. Many methods here use it without a Nothing check,
    ''' including the time labels, the save and delete requests and the task list. It must therefore
    ''' be set before the editor is used.
    ''' </summary>
    Dim Selected_Location As Location.Location__Detail = Nothing
    ''' <summary>
    ''' Looked up from the location's MA_ID. Its Overrides_v2 feeds the second loop of refresh_List,
    ''' and its AutoNum addresses the master-account save and delete requests.
    ''' </summary>
    Dim Selected_MA As Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' Rebuilt by refresh_List with location overrides first and master-account overrides after
    ''' them. gx_MouseUp searches it by ID to find the override behind a clicked row.
    ''' </summary>
    Dim Selected_Overrides As New List(Of Location.Override__Detail)
    ''' <summary>
    ''' The override open in the editor. Nothing means buttSave creates a new override and
    ''' buttDelete does nothing. After a reply it is replaced or refreshed on a save and set to
    ''' Nothing on a delete.
    ''' </summary>
    Dim Selected_Override As Location.Override__Detail = Nothing
    ''' <summary>
    ''' Fixed once per instance and sent with every request. Connection__Response acts only on
    ''' replies whose Page_ID equals it, and Connection__NewData ignores notices that carry it in
    ''' e.l2.
    ''' </summary>
    Dim My_ID As Long = Get_Special_ID()

    ''' <summary>
    ''' Passed as the source tag to Loggingx.Logger.Record whenever a save or delete reply reports
    ''' failure.
    ''' </summary>
    Const FILE_TAG As String = "uc Overrides"
#Region "Public Setting Items"
    Dim Popup_Override As Boolean = False                   'If the individual overrides should pop-up and be handled in frm_Overrides
    ''' <summary>
    ''' Toggled by buttServiceEnable and copied into Override_Disabled by get_Screen. Reset_Screen
    ''' clears it and fill_Screen loads it from the override.
    ''' </summary>
    Dim is_Disabled As Boolean = False                      'If the override is disabled or not (DISABLED COMMAND)
    ''' <summary>
    ''' Chooses the request codes: 5206 and 5226 for the master account, 5200 and 5220 for the
    ''' location. It is set by New_Override and Select_Override and is read later by buttSave and
    ''' buttDelete.
    ''' </summary>
    Dim is_MA_Override As Boolean = False
    ''' <summary>
    ''' Raised after a successful save reply. After a delete reply it is raised whatever the result.
    ''' </summary>
    Public Event Change_Made()
    ''' <summary>
    ''' Raised by buttCancel just before the editor panel collapses.
    ''' </summary>
    Public Event Cancel_Pressed()
#End Region
    ''' <summary>
    ''' InitializeComponent must run before the fields are set, because Load and every handler rely
    ''' on the designer controls. Holiday mode and the popup flag are fixed for the life of the
    ''' control. An empty Target_Category turns off the category filter.
    ''' </summary>
    Public Sub New(ByVal is_Holiday As Boolean, ByVal is_Popup As Boolean)

        ' This call is required by the designer.
        InitializeComponent()


        isHoliday = is_Holiday
        isPopup = is_Popup
        Target_Category = ""
    End Sub
    ''' <summary>
    ''' Same as the first constructor, except that a non-empty Required_Category limits the location
    ''' rows in refresh_List to overrides whose Category equals it exactly.
    ''' </summary>
    Public Sub New(ByVal is_Holiday As Boolean, ByVal is_Popup As Boolean, ByVal Required_Category As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isHoliday = is_Holiday
        isPopup = is_Popup
        Target_Category = Required_Category
    End Sub
    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved

    End Sub
    Private Sub uc_Overrides_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps the designer's title background so txtTitle_TextChanged can restore it when the
        ' title is emptied.
        default_TextBox_BackColor = txtTitle.BackColor

        dtpStartTime.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"
        dtpExpireTime.CustomFormat = "dddd, MMMM dd, yyyy  hh:mm tt"

        dtpHoliday_Start.CustomFormat = "hh:mm tt"
        dtpHoliday_Expire.CustomFormat = "hh:mm tt"

        ' Rounds the default start to the next whole hour on the machine clock. At 14:37 the
        ' minutes drop to give 14:00, and AddHours(1) makes it 15:00 today. Expire copies it, so
        ' the expire ≥ start rule in refresh_Times already holds.
        dtpStartTime.Value = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, 0, 0, 0).AddHours(1)
        dtpExpireTime.Value = dtpStartTime.Value

        ' Attached only after the default values are assigned, so those assignments do not run
        ' refresh_Times, which reads Selected_Location while it may still be Nothing.
        AddHandler dtpStartTime.ValueChanged, AddressOf refresh_Times
        AddHandler dtpExpireTime.ValueChanged, AddressOf refresh_Times


        If isHoliday Then
            cbRepeat.Visible = False
        End If

        ' The hidden ID, ISDisabled and ISMA columns carry the data that gx_MouseUp and
        ' gx_FormattingRow read back. Their keys must match the cell names used in refresh_List.
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("ID").Visible = False
        gx.RootTable.Columns.Add("Title")
        gx.RootTable.Columns.Add("Start")
        gx.RootTable.Columns.Add("Expire")
        gx.RootTable.Columns.Add("Category")
        gx.RootTable.Columns.Add("Description")
        gx.RootTable.Columns.Add("ISDisabled").Visible = False
        gx.RootTable.Columns.Add("ISMA").Visible = False
        ' Rows are sorted by title, so the grid order can differ from Selected_Overrides. For that
        ' reason gx_MouseUp matches rows by ID, not by position.
        gx.RootTable.SortKeys.Add("Title")

        ' The two small grids are filled from the editor's working lists by
        ' refresh_Requirement_List and refresh_Actions.
        gxRequirements.RootTable = New GridEXTable
        gxRequirements.RootTable.Columns.Add("Item")
        gxRequirements.RootTable.Columns.Add("Detail")

        gxActions.RootTable = New GridEXTable
        gxActions.RootTable.Columns.Add("Item")
        gxActions.RootTable.Columns.Add("Detail")

        ' The editor stays hidden until New_Override or Select_Override opens it through
        ' Show_Pane2.
        SplitContainer1.Panel2Collapsed = True

        ' These handlers stay on WCF_Engine's events until Cleanup removes them.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__NewData

        isLoaded = True

        ' Replays a location or override that was handed over before Load. Until now refresh_List
        ' and Select_Override had returned early.
        If Not IsNothing(Selected_Location) Then
            refresh_List()
        End If
        If Not IsNothing(Selected_Override) Then
            Select_Override(Selected_Override, is_MA_Override)
        End If
    End Sub

    ''' <summary>
    ''' Passed to frm_Prompt_Value in menu__Action_Increase_Quoted, right after the current
    ''' holiday/hazard value.
    ''' </summary>
    Dim disable_HolHaz_Check As Boolean = False
    Friend Sub Setup(ByVal Disable_Holiday_Haz_Option As Boolean)
        disable_HolHaz_Check = Disable_Holiday_Haz_Option
    End Sub

    ''' <summary>
    ''' After this call, grid clicks and new overrides open a frm_Overrides window instead of the
    ''' inline panel. Each window's Change_Made is wired back to refresh_List.
    ''' </summary>
    Friend Sub Hide_Bottom()
        Popup_Override = True
    End Sub
    ''' <summary>
    ''' Leaves only the editor side visible. The menu strip is hidden with it, so new overrides must
    ''' come through New_Override or Select_Override.
    ''' </summary>
    Friend Sub Hide_Top()
        MenuStrip1.Visible = False
        SplitContainer1.Panel1Collapsed = True
    End Sub

#Region "Connection"
    ''' <summary>
    ''' Handles sync notices from WCF_Engine.Syncer. Only headers 1004 and 1005 are acted on, and
    ''' only when e.l1 matches the current location's Loc_ID or its MA_ID.
    ''' </summary>
    Private Sub Connection__NewData(ByVal e As WCF_Engine.New_Data__Details)

        If IsNothing(Selected_Location) Then Exit Sub

        Select Case e.header
            Case 1004    'LOCATION
                If e.l1 <> Selected_Location.Loc_ID Then Exit Sub
                ' Skips notices whose e.l2 equals My_ID, the value this control sends with its own
                ' requests. Replies to those requests already refresh the list through
                ' Connection__Response__Action.
                If e.l2 = My_ID Then Exit Sub

                ' Invoke runs refresh_List on the thread that owns the control, because it
                ' rebuilds grid and combo items. The notifying thread waits until the refresh
                ' finishes.
                Invoke(New MethodInvoker(AddressOf refresh_List))


            Case 1005      'MASTER ACCOUNT
                If e.l1 <> Selected_Location.MA_ID Then Exit Sub
                If e.l2 = My_ID Then Exit Sub

                Invoke(New MethodInvoker(AddressOf refresh_List))

        End Select

    End Sub
    ''' <summary>
    ''' MethodInvoker takes no argument, so this delegate type is needed to pass the reply into
    ''' Invoke.
    ''' </summary>
    Private Delegate Sub Connection__ResponseD(ByVal r As WCF_Engine.Request_Details)
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        Try
            ' Replies meant for other screens are dropped here, because every subscriber to
            ' WCF_Engine.Req.Response receives every reply.
            If My_ID <> r.Page_ID Then Exit Sub

            Invoke(New Connection__ResponseD(AddressOf Connection__Response__Action), r)

        Catch ex As Exception
#If DEBUG Then
            MessageBox.Show("UC Locsx Connection Response Error")
            Stop
#End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. It dispatches on the reply header: 5200 and 5206 are location and
    ''' master-account saves, and 5220 and 5226 are location and master-account deletes.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 5200   'Update LOCATION Overrides v2
                If r.Result_to_Boolean Then


                    ' buttSave sends 1 in the second slot of the numeric array for a new override
                    ' and 2 for an update. This branch checks r.l(1) = 1. A new override is built
                    ' from the returned text, and its Compile is appended to Overrides_v2, the
                    ' concatenated form that refresh_List reads back.
                    If r.l(1) = 1 Then  'This is a NEW override
                        Selected_Override = New Location.Override__Detail
                        Selected_Override.Decompile(r.s(0).ToString)
                        Selected_Location.Overrides_v2 &= Selected_Override.Compile
                        refresh_List()

                    Else    'This is an UPDATE
                        ' On an update, the returned text is decoded into the existing
                        ' Selected_Override object. update_Overrides_V2 then writes it into the
                        ' cached location's string, so the list reflects it without a reload.
                        Selected_Override.Decompile(r.s(0))
                        Selected_Location.update_Overrides_V2(Selected_Override)
                        refresh_List()

                    End If

                    ' Runs the Ecomm refresh on its own thread so the UI thread is not held. Start
                    ' passes Loc_ID as an Object to Fire_Poke.
                    Dim PokeT As New Threading.Thread(AddressOf Fire_Poke)
                    PokeT.Start(Selected_Location.Loc_ID)

                    ' The editor closes only on success. On failure it stays open with the user's
                    ' edits, and buttSave is re-enabled below in both cases so the user can retry.
                    Me.SplitContainer1.Panel2Collapsed = True

                    RaiseEvent Change_Made()
                Else
                    Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG, "", False, "")
                End If

                buttSave.Enabled = True

            Case 5206   'Update MASTER_ACCOUNT Overrides v2
                If r.Result_to_Boolean Then


                    If r.l(1) = 1 Then  'This is a NEW override
                        Selected_Override = New Location.Override__Detail
                        Selected_Override.Decompile(r.s(0).ToString)
                        Selected_MA.Overrides_v2 &= Selected_Override.Compile
                        refresh_List()

                    Else    'This is an UPDATE
                        Selected_Override.Decompile(r.s(0))
                        Selected_MA.update_Overrides_V2(Selected_Override)
                        refresh_List()

                    End If
                    ' The master-account variant follows the same steps as the location save
                    ' above. The poke sends the location's MA_ID to Fire_PokeMA.
                    Dim PokeT As New Threading.Thread(AddressOf Fire_PokeMA)
                    PokeT.Start(Selected_Location.MA_ID)

                    Me.SplitContainer1.Panel2Collapsed = True

                    RaiseEvent Change_Made()
                Else
                    Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG, "", False, "")
                End If

                buttSave.Enabled = True

            ' On success the override is removed from the cached location string. On failure the
            ' result is only logged. Either way the editor closes, the screen resets and the list
            ' is rebuilt from the cache.
            Case 5220   'DELETE Location Overrides v2
                If r.Result_to_Boolean Then
                    Selected_Location.delete_Overrides_V2(Selected_Override)
                    Selected_Override = Nothing
                Else
                    Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG, "", False, "")
                End If
                buttDelete.Enabled = True
                SplitContainer1.Panel2Collapsed = True
                ' Reset_Screen runs before refresh_List, so the editor's working lists are already
                ' empty when the grid is redrawn.
                Reset_Screen()
                refresh_List()
                RaiseEvent Change_Made()


            Case 5226    'DELETE MASTER_ACCOUNT Overrides v2
                If r.Result_to_Boolean Then
                    Selected_MA.delete_Overrides_V2(Selected_Override)
                    Selected_Override = Nothing
                Else
                    Loggingx.Logger.Record("Failed to Update Overrides (v2)", "Update Overrides", FILE_TAG, "", False, "")
                End If
                buttDelete.Enabled = True
                SplitContainer1.Panel2Collapsed = True
                Reset_Screen()
                refresh_List()
                RaiseEvent Change_Made()

        End Select
    End Sub

    ''' <summary>
    ''' Entry point for the thread started after a location save. The Long parameter receives the
    ''' Object passed to Thread.Start.
    ''' </summary>
    Private Sub Fire_Poke(ByVal l As Long)
        Ecomm.Mgr.Force_Ecom_Refresh__Location(l)
    End Sub
    Private Sub Fire_PokeMA(ByVal l As Long)
        Ecomm.Mgr.Force_Ecom_Refresh__MasterAccount(l)
    End Sub

    ''' <summary>
    ''' Must be called when the host is finished with the control. Until then the WCF_Engine events
    ''' still hold delegates to this instance and keep calling into it.
    ''' </summary>
    Friend Sub Cleanup()
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__NewData
    End Sub
#End Region

    ''' <summary>
    ''' Keeps expire ≥ start. If start moves to 18:00 while expire is 17:00, expire becomes 18:00.
    ''' That assignment raises ValueChanged again, and the second pass finds the condition false.
    ''' </summary>
    Private Sub refresh_Times(ByVal sender As Object, ByVal e As EventArgs)
        If dtpExpireTime.Value < dtpStartTime.Value Then
            dtpExpireTime.Value = dtpStartTime.Value
        End If
        refresh_Start_Length()
        refresh_Expire_Length()
    End Sub

    'START Panel
    Private Sub rbStartNow_CheckedChanged(sender As Object, e As EventArgs) Handles rbStartNow.CheckedChanged, rbStartDT.CheckedChanged
        ' The start picker is editable only for a specific start. Both labels are refreshed
        ' because the duration text depends on the start mode.
        dtpStartTime.Enabled = rbStartDT.Checked
        refresh_Start_Length()
        refresh_Expire_Length()
    End Sub
    ''' <summary>
    ''' Compares the start with the location's local time from Get_Local_Now(False), not the machine
    ''' clock. A start at or before that time reads as immediate.
    ''' </summary>
    Private Sub refresh_Start_Length()
        If rbStartDT.Checked Then
            pStart.BackColor = Color.AliceBlue
            Dim d As Date = dtpStartTime.Value
            Dim n As Date = Selected_Location.Get_Local_Now(False)
            If d <= n Then
                lblStartLen.Text = "Override will begin immediately."
            Else
                ' The later time is passed first to get_Shortest_Incrament, with the start as d
                ' and the location's current time as n.
                lblStartLen.Text = "Override will begin in " & Date_TS.get_Shortest_Incrament(d, n) & "."
            End If
        Else
            lblStartLen.Text = "Override will begin immediately."
            pStart.BackColor = pBG.BackColor
        End If
    End Sub

    'Expire Panel
    Private Sub rbExpireNever_CheckedChanged(sender As Object, e As EventArgs) Handles rbExpireNever.CheckedChanged, rbExpireAfter.CheckedChanged
        ' The expire picker is editable only when "expire after" is chosen.
        dtpExpireTime.Enabled = rbExpireAfter.Checked
        refresh_Expire_Length()
    End Sub
    ''' <summary>
    ''' When the expiry is not yet past, the duration runs from the chosen start, or from the
    ''' location's current time when the override starts immediately.
    ''' </summary>
    Private Sub refresh_Expire_Length()
        If rbExpireNever.Checked Then
            lblEndLen.Text = "Overrde will never expire."
            pExpire.BackColor = pBG.BackColor
        Else
            pExpire.BackColor = Color.AliceBlue
            ' Expiry is compared with the location's local time from Get_Local_Now, as the start
            ' label is.
            If dtpExpireTime.Value <= Selected_Location.Get_Local_Now(False) Then
                lblEndLen.Text = "Override time in the past, is Expired."
                Exit Sub
            End If
            Dim s As Date = dtpStartTime.Value
            Dim e As Date = dtpExpireTime.Value
            If rbStartDT.Checked Then
                ' With start 15:00 and expire 18:00, the helper receives (18:00, 15:00). The
                ' result is whatever it returns for that span.
                lblEndLen.Text = "Override will last " & Date_TS.get_Shortest_Incrament(e, s) & "."
            Else
                lblEndLen.Text = "Override will last " & Date_TS.get_Shortest_Incrament(e, Selected_Location.Get_Local_Now(False)) & "."
            End If
        End If
    End Sub

    ''' <summary>  Call this after setting Target Location.  It will load or refresh lists. </summary>
    Friend Sub set_Location_Detail(ByVal selectedLocation As Location.Location__Detail)
        ' This is the only place Selected_Location and Selected_MA are set. The MA lookup result
        ' is not checked here, yet refresh_List reads its Overrides_v2.
        Selected_Location = selectedLocation
        Selected_MA = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)


        ' Shows the location's TimeZone next to the pickers, the same location whose Get_Local_Now
        ' drives the start and expire labels.
        lblTZ.Text = Selected_Location.TimeZone

        ' The three menu items depend on Selected_Location, so they are switched on only here.
        NewOverrideToolStripMenuItem.Enabled = True
        LocationLogsToolStripMenuItem.Enabled = True
        NewMAOverrideToolStripMenuItem.Enabled = True

        ' Before Load, only the fields are stored. Load performs the first refresh.
        If isLoaded Then
            refresh_List()
            SplitContainer1.Panel2Collapsed = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds gx, Selected_Overrides and the category combo from the cached strings. Location
    ''' overrides are added first, then master-account overrides.
    ''' </summary>
    Friend Sub refresh_List()

        If Not isLoaded Then Exit Sub               'SHOULD NOT DO ANYTHING UNTIL LOADED
        If IsNothing(gx.RootTable) Then Exit Sub    'SHOULD NOT DO ANYTHING IF THE GRID IS NOT SET UP

        Dim p As String = Selected_Location.Overrides_v2

        Selected_Overrides.Clear()
        gx.ClearItems()
        Dim CategoryList As New List(Of String)
        ' The filter is active only when a category was given to the constructor.
        Dim CategoryFilter As Boolean = Not String.IsNullOrEmpty(Target_Category)
        While Not String.IsNullOrEmpty(p)
            Dim x As New Location.Override__Detail
            x.Decompile(p)

            ' A stored category of "0" is treated as no category for display, filtering and the
            ' combo list.
            If x.Category = "0" Then x.Category = ""
            ' Categories are gathered before the holiday and category filters, so the combo offers
            ' every category found among the location's overrides.
            If Not String.IsNullOrEmpty(x.Category) AndAlso Not CategoryList.Contains(x.Category) Then CategoryList.Add(x.Category)

            ' Holiday mode lists only holiday overrides, and normal mode lists only the others.
            If Not isHoliday = x.isHoliday Then Continue While
            If CategoryFilter AndAlso Not x.Category = Target_Category Then Continue While

            Selected_Overrides.Add(x)

            Dim r As GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = x.ID
            r.Cells("Title").Value = x.Title
            r.Cells("Start").Value = x.get_Start_Friendly
            r.Cells("Expire").Value = x.get_Expire_Friendly
            r.Cells("Category").Value = x.Category
            r.Cells("Description").Value = x.Get_Description(False)
            ' Disabled rows and expired non-holiday rows are flagged so gx_FormattingRow greys
            ' them. Expiry is judged on the location's local time, as the call screen judges it.
            ' Holiday times sit on 1 Jan 2000, so comparing their Expire_DT with it would always
            ' read as expired.
            If x.Override_Disabled Then
                r.Cells("ISDisabled").Value = True
            ElseIf x.Expire_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Used AndAlso Selected_Location.Get_Local_Now(False) > x.Expire_DT AndAlso Not x.isHoliday Then
                r.Cells("ISDisabled").Value = True
            Else
                r.Cells("ISDisabled").Value = False
            End If
            ' False marks a location row. gx_FormattingRow uses it for colouring, and gx_MouseUp
            ' uses it to choose the save and delete codes later.
            r.Cells("ISMA").Value = False
            r.EndEdit()
            r = Nothing
        End While

        ' Master-account overrides are filtered only on the holiday flag. Target_Category is not
        ' consulted in this loop, and categories are gathered after the holiday check.
        p = Selected_MA.Overrides_v2

        While Not String.IsNullOrEmpty(p)
            Dim x As New Location.Override__Detail
            x.Decompile(p)

            If Not isHoliday = x.isHoliday Then Continue While

            If Not String.IsNullOrEmpty(x.Category) AndAlso Not CategoryList.Contains(x.Category) Then CategoryList.Add(x.Category)

            Selected_Overrides.Add(x)

            Dim r As GridEXRow = gx.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = x.ID
            r.Cells("Title").Value = x.Title
            r.Cells("Start").Value = x.get_Start_Friendly
            r.Cells("Expire").Value = x.get_Expire_Friendly
            r.Cells("Category").Value = x.Category
            r.Cells("Description").Value = x.Get_Description(False)
            ' In this MA loop the expiry test also excludes holiday rows.
            If x.Override_Disabled Then
                r.Cells("ISDisabled").Value = True
            ElseIf x.Expire_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Used AndAlso Selected_Location.Get_Local_Now(False) > x.Expire_DT AndAlso Not x.isHoliday Then
                r.Cells("ISDisabled").Value = True
            Else
                r.Cells("ISDisabled").Value = False
            End If
            ' True marks a master-account row, which gets the blue background and routes edits to
            ' the 5206 and 5226 requests.
            r.Cells("ISMA").Value = True
            r.EndEdit()
            r = Nothing
        End While

        ' Columns are sized once, after every row has been added.
        gx.AutoSizeColumns()

        ' The combo is refilled on every refresh. A category added in buttSave stays listed only
        ' if some stored override carries it.
        cmbCategory.Items.Clear()
        cmbCategory.Items.AddRange(CategoryList.ToArray)

    End Sub

    ''' <summary>
    ''' In holiday mode, a menu offers each preset. Each item's Tag holds its Holidays value, which
    ''' menu__New_Entry reads back. Otherwise a blank location override opens directly.
    ''' </summary>
    Private Sub NewOverrideToolStripMenuItem_MouseUp(sender As Object, e As MouseEventArgs) Handles NewOverrideToolStripMenuItem.MouseUp
        If isHoliday Then
            Dim cMenu As New ContextMenu()
            cMenu.MenuItems.Add("New Empty", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom
            cMenu.MenuItems.Add("Black Friday", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
            cMenu.MenuItems.Add("Christmas Eve", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
            cMenu.MenuItems.Add("Christmas Day", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
            cMenu.MenuItems.Add("Easter Sat", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
            cMenu.MenuItems.Add("Easter Sun", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
            cMenu.MenuItems.Add("4th of July", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
            cMenu.MenuItems.Add("Labor Day", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
            cMenu.MenuItems.Add("Mardi Gras", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
            cMenu.MenuItems.Add("Martin Luther King Jr. Day", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
            cMenu.MenuItems.Add("Memorial Day", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
            cMenu.MenuItems.Add("New Years Eve", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
            cMenu.MenuItems.Add("New Years Day", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
            cMenu.MenuItems.Add("Thanksgiving", New EventHandler(AddressOf menu__New_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving

            cMenu.Show(MenuStrip1, e.Location)
        Else
            New_Override(False, False)
        End If

    End Sub
    ''' <summary>
    ''' Custom opens the plain editor without the holiday panel. Every other preset opens with the
    ''' panel, a preset title and combo text, and preset times.
    ''' </summary>
    Private Sub set_Holiday(ByVal targetHoliday As Location.Override__Detail.Holidays, ByVal is_MA As Boolean)
        Select Case targetHoliday
            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom
                New_Override(is_MA, False)
            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
                New_Override(is_MA, True)
                ' The title and combo are set before the times. Assigning cmbHoliday.Text runs its
                ' handler, which resets dtpHoliday_Start, so writing the times afterwards keeps
                ' the preset.
                txtTitle.Text = "Easter Sat"
                cmbHoliday.Text = "Easter Sat"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
                New_Override(is_MA, True)
                txtTitle.Text = "Easter Sun"
                cmbHoliday.Text = "Easter Sun"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
                New_Override(is_MA, True)
                txtTitle.Text = "Labor Day"
                cmbHoliday.Text = "Labor Day"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
                New_Override(is_MA, True)
                txtTitle.Text = "Memorial Day"
                cmbHoliday.Text = "Memorial Day"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
                New_Override(is_MA, True)
                txtTitle.Text = "Black Friday"
                cmbHoliday.Text = "Black Friday"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
                New_Override(is_MA, True)
                txtTitle.Text = "Martin Luther King Jr. Day"
                cmbHoliday.Text = "Martin Luther King Jr. Day"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
                New_Override(is_MA, True)
                txtTitle.Text = "Christmas Eve"
                cmbHoliday.Text = "Christmas Eve"
                ' Christmas Eve and New Years Eve start at 17:00, and every other preset starts at
                ' midnight. All presets end at 23:59:59.998 on the same day.
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 17, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
                New_Override(is_MA, True)
                txtTitle.Text = "Christmas Day"
                cmbHoliday.Text = "Christmas Day"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
                New_Override(is_MA, True)
                txtTitle.Text = "New Years Eve"
                cmbHoliday.Text = "New Years Eve"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 17, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
                New_Override(is_MA, True)
                txtTitle.Text = "New Years Day"
                cmbHoliday.Text = "New Years Day"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving
                New_Override(is_MA, True)
                txtTitle.Text = "Thanksgiving"
                cmbHoliday.Text = "Thanksgiving"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
                New_Override(is_MA, True)
                txtTitle.Text = "Mardi Gras"
                cmbHoliday.Text = "Mardi Gras"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

            Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
                New_Override(is_MA, True)
                txtTitle.Text = "4th of July"
                cmbHoliday.Text = "4th of July"
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
                dtpHoliday_Expire.Value = New Date(2000, 1, 1, 23, 59, 59, 998)

        End Select
    End Sub
    ''' <summary>
    ''' sender.Tag is read late-bound, and its Holidays value is applied as a master-account
    ''' override.
    ''' </summary>
    Private Sub menu__New_MA_Entry(ByVal sender As Object, ByVal e As EventArgs)
        Selected_Holiday = sender.Tag
        set_Holiday(Selected_Holiday, True)
    End Sub
    Private Sub menu__New_Entry(ByVal sender As Object, ByVal e As EventArgs)
        Selected_Holiday = sender.Tag
        set_Holiday(Selected_Holiday, False)
    End Sub

    ''' <summary>
    ''' Set once in the constructor. It chooses which rows refresh_List keeps, whether the
    ''' new-override menus offer holidays, and how buttSave treats the start and expire radios.
    ''' </summary>
    Dim isHoliday As Boolean
    ''' <summary>
    ''' Updated by the holiday menus, cmbHoliday and fill_Screen. get_Screen writes it into
    ''' Holiday_ID only in holiday mode.
    ''' </summary>
    Dim Selected_Holiday As Location.Override__Detail.Holidays = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom

#Region "Editor Controls"

    ''' <summary>
    ''' Working copies edited by the requirement menus. fill_Screen copies them from an override,
    ''' get_Screen copies them back, and Reset_Screen empties them.
    ''' </summary>
    Dim Selected_Keywords As New List(Of Location.Override__Detail.Keyword__Detail)
    Dim Selected_Account_Requirements As New List(Of String)
    Dim Selected_Zone_Requirements As New List(Of String)
    Dim Selected_Task_Requirements As New List(Of String)
    Dim Selected_TimeCodes As New List(Of Integer)
    Dim Sleected_Keywords__Section As Location.Override__Detail.KeyWord__Section_Types

    ''' <summary>
    ''' Clears the editor's action and requirement state before a new override or after a delete. It
    ''' unchecks all four start and expire radios, so a non-holiday save will demand a fresh choice.
    ''' </summary>
    Private Sub Reset_Screen()
        action_Is_Shutdown = False
        ' Assigning Nothing to a Decimal gives 0. The action checks here use "> 0" to mean the
        ' action is set.
        action_Quoted_Increase = Nothing
        action_ETAs_Replace = ""
        action_ETAs_Increase = Nothing
        action_Message_Op = ""
        action_Message_Customer = ""

        cbRepeat.Checked = False
        Selected_Repeat_Option = WelroTra.PRIRELOR.Location.Override__Detail.Repeat_Options.NoRepeat
        Selected_Account_Requirements.Clear()
        Selected_Task_Requirements.Clear()
        Selected_Zone_Requirements.Clear()
        Selected_Keywords.Clear()
        Selected_TimeCodes.Clear()

        ' Any other category text is kept, so a new override starts with the last category
        ' entered.
        If cmbCategory.Text = "0" Then cmbCategory.Text = ""

        gxRequirements.ClearItems()
        gxActions.ClearItems()

        rbExpireAfter.Checked = False
        rbExpireNever.Checked = False
        rbStartNow.Checked = False
        rbStartDT.Checked = False
        txtTitle.Text = ""

        is_Disabled = False

        refresh_Override_Enable()
    End Sub
    ''' <summary>
    ''' Repaints the enable button from is_Disabled. It changes nothing in the override until the
    ''' next save.
    ''' </summary>
    Private Sub refresh_Override_Enable()
        If Not is_Disabled Then
            buttServiceEnable.Text = "Override Active"
            buttServiceEnable.BackColor = Color.AliceBlue
        Else
            buttServiceEnable.Text = "Override Disabled"
            buttServiceEnable.BackColor = Color.LightGray
        End If
    End Sub
    Private Sub buttSave_Click(sender As Object, e As EventArgs) Handles buttSave.Click
        ' In holiday mode both "specific time" radios are cleared, so get_Screen stores
        ' DT_Not_Used for start and expire. The holiday pickers then supply the times whenever
        ' Holiday_ID is above zero.
        If isHoliday Then
            rbStartDT.Checked = False
            rbExpireAfter.Checked = False
        Else
            ' A non-holiday save needs one radio from each pair. Reset_Screen leaves all four
            ' unchecked.
            If Not rbStartNow.Checked And Not rbStartDT.Checked Then
                MessageBox.Show("You must set a Start Time", "Save Override")
                Exit Sub
            End If
            If Not rbExpireAfter.Checked And Not rbExpireNever.Checked Then
                MessageBox.Show("You must set  Expire Time", "Save Override")
                Exit Sub
            End If
        End If

        ' A newly typed category is added to the combo right away, so it can be picked again
        ' before the next refresh.
        If Not String.IsNullOrEmpty(cmbCategory.Text) AndAlso Not cmbCategory.Items.Contains(cmbCategory.Text.Trim) Then
            cmbCategory.Items.Add(cmbCategory.Text.Trim)
        End If

        If IsNothing(Selected_Override) Then
            'ADD NEW
            Dim tmpx As New Location.Override__Detail

            ' The ID is created here, on the client. gx_MouseUp and the delete request later find
            ' the override by this value.
            tmpx.ID = Get_Special_ID()
            get_Screen(tmpx)
            If is_MA_Override Then
                ' The string array carries the compiled override plus a readable description. The
                ' numeric array carries the target ID, a 1 for new, and My_ID. The reply comes
                ' back through Connection__Response.
                WCF_Engine.SendData(5206, WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {tmpx.Compile, "New Override " & vbNewLine & tmpx.get_Description_Full}, {Selected_MA.AutoNum, 1, My_ID}, Nothing)
            Else
                WCF_Engine.SendData(5200, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {tmpx.Compile, "New Override " & vbNewLine & tmpx.get_Description_Full}, {Selected_Location.Loc_ID, 1, My_ID}, Nothing)
            End If

        Else
            'UPDATE EXISTING
            Dim x2 As New Location.Override__Detail
            x2.Decompile(Selected_Override.Compile)


            get_Screen(x2)
            If is_MA_Override Then
                WCF_Engine.SendData(5206, WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {x2.Compile, "Override Changed from " & vbNewLine & Selected_Override.get_Description_Full & vbNewLine & " to " & vbNewLine & x2.get_Description_Full}, {Selected_MA.AutoNum, 2, My_ID}, Nothing)
            Else
                WCF_Engine.SendData(5200, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {x2.Compile, "Override Changed from " & vbNewLine & Selected_Override.get_Description_Full & vbNewLine & " to " & vbNewLine & x2.get_Description_Full}, {Selected_Location.Loc_ID, 2, My_ID}, Nothing)
            End If

        End If
        ' Stays disabled until the reply handler re-enables it, so a second click cannot send a
        ' duplicate.
        buttSave.Enabled = False
    End Sub


    ''' <summary>
    ''' Writes every editor setting onto x. Fields the editor does not cover keep their earlier
    ''' values on the copy made for an update, or their defaults on a new override.
    ''' </summary>
    Private Sub get_Screen(ByRef x As Location.Override__Detail)
        x.Version = 3
        x.Message_To_Op = action_Message_Op
        x.Message_To_Customer = action_Message_Customer


        x.isHoliday = isHoliday
        If isHoliday Then
            x.Holiday_ID = Selected_Holiday
        Else
            x.Holiday_ID = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom
        End If
        x.Repeat_Option = Selected_Repeat_Option
        x.Override_Disabled = is_Disabled
        x.Title = txtTitle.Text.Trim
        ' Start_DT is always written, even when the start option is DT_Not_Used.
        If rbStartNow.Checked Then
            x.Start_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used
        Else
            x.Start_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Used
        End If
        x.Start_DT = dtpStartTime.Value
        If rbExpireNever.Checked Then
            x.Expire_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used
        Else
            x.Expire_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Used
        End If
        x.Expire_DT = dtpExpireTime.Value
        ' For any Holiday_ID above zero, the holiday pickers replace the start and expire times
        ' just written from the main pickers.
        If x.Holiday_ID > 0 Then
            x.Start_DT = dtpHoliday_Start.Value
            x.Expire_DT = dtpHoliday_Expire.Value
        End If

        ' If no target radio is checked, Global_Target keeps its existing value.
        If rbTarget_All.Checked Then
            x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.All_Calls
        ElseIf rbTarget_Public.Checked Then
            x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.Public_Calls
        ElseIf rbTarget_Accounts.Checked Then
            x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.Account_Calls
        End If
        x.Category = cmbCategory.Text


        x.Keywords.Clear()
        x.Keywords.AddRange(Selected_Keywords)

        x.TimeCodes.Clear()
        x.TimeCodes.AddRange(Selected_TimeCodes)
        ' An increase of 5.00 gives Add_on_to_Price with an amount of 5. An increase of 0 stores
        ' No_Adjustments with an amount of 0.
        If action_Quoted_Increase > 0 Then
            x.Pricing_Amount = action_Quoted_Increase
            x.Pricing_Option = WelroTra.PRIRELOR.Location.Override__Detail.Pricing_Options.Add_on_to_Price
        Else
            x.Pricing_Amount = 0
            x.Pricing_Option = WelroTra.PRIRELOR.Location.Override__Detail.Pricing_Options.No_Adjustments
        End If
        x.Pricing_Pass_Amount_Into_Holiday = action_Pass_Price_Increase_As_Holiday

        x.Shutdown_Location = action_Is_Shutdown

        'SERVICE REQUIREMENTS
        x.set_Zone_Requirement_List(Selected_Zone_Requirements)
        x.set_Account_Requirement_List(Selected_Account_Requirements)
        x.set_Task_Requirement_List(Selected_Task_Requirements)
        ' Service_Option follows the task list: any task requirement selects
        ' Diable_Specific_Services.
        If x.has_Task_Requirements Then
            x.Service_Option = WelroTra.PRIRELOR.Location.Override__Detail.Service_Options.Diable_Specific_Services
        Else
            x.Service_Option = WelroTra.PRIRELOR.Location.Override__Detail.Service_Options.No_Serviec_Changes
        End If

        'ETAS
        If action_ETAs_Increase > 0 Then
            x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.Bump_ETAs
            x.ETA_Amount = action_ETAs_Increase
        ElseIf Not String.IsNullOrEmpty(action_ETAs_Replace) Then
            x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.Replace_ETAs
            x.ETA_Amount = action_ETAs_Replace
        Else
            x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.No_ETA_Changes
            x.ETA_Amount = ""
        End If
        x.ETA_Accounts_NOT_USED_IN_V3 = ""


    End Sub
    ''' <summary>
    ''' The reverse of get_Screen. It copies an override's fields into the editor state and
    ''' controls, then rebuilds both small grids.
    ''' </summary>
    Private Sub fill_Screen(ByVal x As Location.Override__Detail)
        ' Cancels a pending delete confirmation left over from an earlier override.
        buttDelete.Text = "Delete"

        action_Message_Op = x.Message_To_Op
        action_Message_Customer = x.Message_To_Customer
        Selected_Repeat_Option = x.Repeat_Option

        Select Case Selected_Repeat_Option
            Case WelroTra.PRIRELOR.Location.Override__Detail.Repeat_Options.Daily
                cbRepeat.Checked = True
                cbRepeat.Text = "Repeat Daily"
            Case WelroTra.PRIRELOR.Location.Override__Detail.Repeat_Options.Weekly
                cbRepeat.Checked = True
                cbRepeat.Text = "Repeat Weekly"
            Case Else
                cbRepeat.Checked = False
                cbRepeat.Text = "Repeat"
        End Select
        txtTitle.Text = x.Title

        is_Disabled = x.Override_Disabled
        refresh_Override_Enable()

        Selected_Zone_Requirements.Clear()
        Selected_Zone_Requirements.AddRange(x.get_Zone_Requirement_List.ToArray)

        Selected_Account_Requirements.Clear()
        Selected_Account_Requirements.AddRange(x.get_Account_Requirement_List.ToArray)

        Selected_Task_Requirements.Clear()
        Selected_Task_Requirements.AddRange(x.get_Task_Requirement_List.ToArray)

        cmbCategory.Text = x.Category

        'PRICING
        If x.Pricing_Option = WelroTra.PRIRELOR.Location.Override__Detail.Pricing_Options.Add_on_to_Price Then
            ' Only Add_on_to_Price carries an amount. Any other option leaves the increase at 0.
            action_Quoted_Increase = sDecimal(x.Pricing_Amount)
        Else
            action_Quoted_Increase = Nothing
        End If

        'ETAS
        If x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.No_ETA_Changes Then
            action_ETAs_Replace = ""
            action_ETAs_Increase = Nothing
        ElseIf x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.Bump_ETAs Then
            action_ETAs_Replace = ""
            action_ETAs_Increase = sDecimal(x.ETA_Amount)
        ElseIf x.ETA_Option = WelroTra.PRIRELOR.Location.Override__Detail.ETA_Options.Replace_ETAs Then
            action_ETAs_Replace = x.ETA_Amount
            action_ETAs_Increase = Nothing
        End If

        If x.Start_Option = WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used Then
            rbStartNow.Checked = True
            rbStartDT.Checked = False
        Else
            rbStartNow.Checked = False
            rbStartDT.Checked = True
        End If

        Selected_Keywords.Clear()
        Selected_Keywords.AddRange(x.Keywords)

        Selected_TimeCodes.Clear()
        Selected_TimeCodes.AddRange(x.TimeCodes)
        ' The start is pushed into both pickers. The holiday panel decides which one the user
        ' sees.
        dtpStartTime.Value = x.Start_DT
        dtpHoliday_Start.Value = x.Start_DT
        ' An Expire_Option outside these two leaves the radios as they were.
        Select Case x.Expire_Option
            Case WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Not_Used
                rbExpireNever.Checked = True
            Case WelroTra.PRIRELOR.Location.Override__Detail.DT_Options.DT_Used
                rbExpireAfter.Checked = True
        End Select
        dtpExpireTime.Value = x.Expire_DT
        dtpHoliday_Expire.Value = x.Expire_DT

        ' A Global_Target outside these three leaves the target radios as they were.
        If x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.All_Calls Then
            rbTarget_All.Checked = True
        ElseIf x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.Public_Calls Then
            rbTarget_Public.Checked = True
        ElseIf x.Global_Target = WelroTra.PRIRELOR.Location.Override__Detail.Global_Targets.Account_Calls Then
            rbTarget_Accounts.Checked = True
        End If

        action_Pass_Price_Increase_As_Holiday = x.Pricing_Pass_Amount_Into_Holiday
        action_Is_Shutdown = x.Shutdown_Location

        Selected_Holiday = x.Holiday_ID
        ' The holiday panel opens only in holiday mode and for an override with a Holiday_ID above
        ' zero.
        If isHoliday AndAlso x.Holiday_ID > 0 Then
            pHolidayDates.Visible = True
            pHolidayDates.BringToFront()
            lblStartTime.Text = "Holiday Details"
            Select Case x.Holiday_ID
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
                    cmbHoliday.Text = "Christmas Day"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
                    cmbHoliday.Text = "Christmas Eve"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
                    cmbHoliday.Text = "4th of July"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
                    cmbHoliday.Text = "Mardi Gras"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
                    cmbHoliday.Text = "Martin Luther King Jr. Day"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
                    cmbHoliday.Text = "New Years Day"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
                    cmbHoliday.Text = "New Years Eve"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving
                    cmbHoliday.Text = "Thanksgiving"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
                    cmbHoliday.Text = "Easter Sat"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
                    cmbHoliday.Text = "Easter Sun"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
                    cmbHoliday.Text = "Labor Day"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
                    cmbHoliday.Text = "Memorial Day"
                Case WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
                    cmbHoliday.Text = "Black Friday"
            End Select
            ' The combo's handler reset the start time, so the override's own is set again.
            dtpHoliday_Start.Value = x.Start_DT
        Else
            pHolidayDates.Visible = False
        End If

        ' Both grids are rebuilt from the working lists filled above.
        refresh_Actions()
        refresh_Requirement_List()
    End Sub

    ''' <summary>
    ''' Only record rows are styled. A master-account row gets a blue background, a disabled row
    ''' gets grey text, and a row that is both gets both. Any exception while reading the cells
    ''' leaves the default style.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow
        If e.Row.RowType <> RowType.Record Then Exit Sub
        Try
            If e.Row.Cells("ISDisabled").Value = True AndAlso e.Row.Cells("ISMA").Value = True Then
                e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.LightSteelBlue, .ForeColor = Color.Gray}
            ElseIf e.Row.Cells("ISDisabled").Value = True Then
                e.Row.RowStyle = New GridEXFormatStyle With {.ForeColor = Color.Gray}
            ElseIf e.Row.Cells("ISMA").Value = True Then
                e.Row.RowStyle = New GridEXFormatStyle With {.BackColor = Color.LightSteelBlue}
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        ' Nothing selected means the click landed off a row, so there is nothing to open.
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim t As Long = gx.SelectedItems(0).GetRow.Cells("ID").Value
        Dim isMA As Boolean = gx.SelectedItems(0).GetRow.Cells("ISMA").Value

        ' The first override with a matching ID wins. Location overrides come before
        ' master-account ones in the list.
        For Each x In Selected_Overrides
            If x.ID <> t Then Continue For

            Dim o As New Location.Override__Detail
            ' Edits go to a copy. The cached override and its string change only after a
            ' successful save reply.
            o.Decompile(x.Compile)
            ' Version 0 records are moved to the v3 layout before editing. Saving them then writes
            ' Version 3 through get_Screen.
            If o.Version = 0 Then o.Shift_To_V3()

            If Popup_Override Then
                Dim f As New frm_Overrides(Selected_Location, o, isMA)
                f.Show()
                f.BringToFront()
                AddHandler f.Change_Made, AddressOf refresh_List
                Exit For
            Else
                Select_Override(o, isMA)
                Exit For
            End If

        Next
    End Sub
    ''' <summary>
    ''' Clears the grid selection and Selected_Override, so the next save creates a new override. It
    ''' then opens an empty editor inline or in a frm_Overrides window.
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
            Show_Pane2()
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
    ''' Before Load this only records the override. Load calls this method again to fill and show
    ''' the editor.
    ''' </summary>
    Friend Sub Select_Override(ByVal x As Location.Override__Detail, ByVal isMA As Boolean)
        is_MA_Override = isMA
        Selected_Override = x
        lblMA.Visible = isMA
        If isLoaded Then
            fill_Screen(Selected_Override)
            Show_Pane2()
        End If
    End Sub

    Dim isPopup As Boolean = False
    ''' <summary>
    ''' Sets the panel minimum sizes for the screen font, then shows the editor. In popup mode the
    ''' editor panel is never shown.
    ''' </summary>
    Private Sub Show_Pane2()
        If Not isPopup Then
            ' Font size 0 and Large each get their own minimums. Any other size keeps the current
            ' ones.
            If Settingsx.Core_Settings.Screen_Font_Size = 0 Then
                SplitContainer1.Panel2MinSize = 375
                SplitContainer1.Panel1MinSize = 205
            ElseIf Settingsx.Core_Settings.Screen_Font_Size = Settingsx.Core_Settings.Screen_Font_Sizes.Large Then
                SplitContainer1.Panel2MinSize = 462
                SplitContainer1.Panel1MinSize = 279
            End If
            SplitContainer1.Panel2Collapsed = False
        End If
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        RaiseEvent Cancel_Pressed()
        SplitContainer1.Panel2Collapsed = True
    End Sub

    ''' <summary>
    ''' Deleting takes two clicks: the first turns the button into "Confirm", and the second sends
    ''' the request. fill_Screen and the reply reset the button.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Selected_Override) Then Exit Sub
        If buttDelete.Text = "Delete" Then
            buttDelete.Text = "Confirm"
        Else
            buttDelete.Text = "Delete"
            buttDelete.Enabled = False
            If is_MA_Override Then
                ' The override's ID goes fourth in the numeric array. The reply handler removes
                ' Selected_Override, so it must not change while the request is pending.
                WCF_Engine.SendData(5226, WCF_Engine.Sections.Location_Settings, Selected_MA.AutoNum, My_ID, {"Override deleted: " & Selected_Override.get_Description_Full}, {Selected_MA.AutoNum, 1, My_ID, Selected_Override.ID}, Nothing)
            Else
                WCF_Engine.SendData(5220, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {"Override deleted: " & Selected_Override.get_Description_Full}, {Selected_Location.Loc_ID, 1, My_ID, Selected_Override.ID}, Nothing)
            End If
        End If
    End Sub

    Private Sub LocationLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocationLogsToolStripMenuItem.Click
        Dim l As New frm_Location_Logs(Selected_Location)
        l.Show()
        l.BringToFront()
    End Sub

    ''' <summary>
    ''' Changes only the editor state. The flag is stored when Save is pressed.
    ''' </summary>
    Private Sub buttServiceEnable_Click(sender As Object, e As EventArgs) Handles buttServiceEnable.Click
        is_Disabled = Not is_Disabled
        refresh_Override_Enable()
    End Sub

    Dim default_TextBox_BackColor As Color
    Private Sub txtTitle_TextChanged(sender As Object, e As EventArgs) Handles txtTitle.TextChanged

        ' An empty title returns to the background captured in Load, and any text shades it.
        If txtTitle.Text.Length = 0 Then
            txtTitle.BackColor = default_TextBox_BackColor
        Else
            txtTitle.BackColor = Color.AliceBlue
        End If
    End Sub

    Private Sub NewMAOverrideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewMAOverrideToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Works like the location menu above, except every item, including the non-holiday path,
    ''' creates a master-account override.
    ''' </summary>
    Private Sub NewMAOverrideToolStripMenuItem_MouseUp(sender As Object, e As MouseEventArgs) Handles NewMAOverrideToolStripMenuItem.MouseUp
        If isHoliday Then
            Dim cMenu As New ContextMenu()
            cMenu.MenuItems.Add("New Empty", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom
            cMenu.MenuItems.Add("Black Friday", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
            cMenu.MenuItems.Add("Christmas Eve", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
            cMenu.MenuItems.Add("Christmas Day", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
            cMenu.MenuItems.Add("Easter Sat", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
            cMenu.MenuItems.Add("Easter Sun", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
            cMenu.MenuItems.Add("4th of July", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
            cMenu.MenuItems.Add("Labor Day", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
            cMenu.MenuItems.Add("Mardi Gras", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
            cMenu.MenuItems.Add("Martin Luther King Jr. Day", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
            cMenu.MenuItems.Add("Memorial Day", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
            cMenu.MenuItems.Add("New Years Eve", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
            cMenu.MenuItems.Add("New Years Day", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
            cMenu.MenuItems.Add("Thanksgiving", New EventHandler(AddressOf menu__New_MA_Entry)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving

            cMenu.Show(MenuStrip1, e.Location)
        Else
            New_Override(True, False)
        End If

    End Sub

    Private Sub cmbHoliday_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbHoliday.SelectedIndexChanged
        ' Every selection resets the start to midnight first. The two eve cases then move it to
        ' 17:00. The expire picker is not touched.
        dtpHoliday_Start.Value = New Date(2000, 1, 1, 0, 0, 0, 0)

        Select Case cmbHoliday.Text
            ' Choosing Custom hides the holiday panel and records the Custom holiday.
            Case "Custom"
                lblStartTime.Text = "Start Time"
                pHolidayDates.Visible = False
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Custom
            Case "Martin Luther King Jr. Day"
                lblHolidayDetail.Text = "3rd Monday in January"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.MLK_Day
            Case "Christmas Eve"
                lblHolidayDetail.Text = "24th of December"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Eve
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 17, 0, 0, 0)
            Case "Christmas Day"
                lblHolidayDetail.Text = "25th of December"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Christmas_Day
            Case "New Years Eve"
                lblHolidayDetail.Text = "31st of December"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Eve
                dtpHoliday_Start.Value = New Date(2000, 1, 1, 17, 0, 0, 0)
            Case "New Years Day"
                lblHolidayDetail.Text = "1st of January"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.New_Years_Day
            Case "Mardi Gras"
                Dim x As Date = Date_TS.get_MardiGras
                ' The label is built from the computed date as the Day_Pretty text, "of", the full
                ' month name and the year.
                lblHolidayDetail.Text = Date_TS.Day_Pretty(x.Day) & " of " & MonthName(x.Month, False) & " " & x.Year
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Mardi_Gras
            Case "Thanksgiving"
                Dim x As Date = Date_TS.get_Thanksgiving
                lblHolidayDetail.Text = Date_TS.Day_Pretty(x.Day) & " of " & MonthName(x.Month, False) & " " & x.Year
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Thanksgiving
            Case "4th of July"
                lblHolidayDetail.Text = "4th of July"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Fourth_Of_July
            Case "Easter Sat"
                lblHolidayDetail.Text = "Easter Sat"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sat
            Case "Easter Sun"
                lblHolidayDetail.Text = "Easter Sun"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Easter_Sun
            Case "Labor Day"
                lblHolidayDetail.Text = "Labor Day"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Labor_Day
            Case "Memorial Day"
                lblHolidayDetail.Text = "Memorial Day"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Memorial_Day
            Case "Black Friday"
                lblHolidayDetail.Text = "Black Friday"
                Selected_Holiday = WelroTra.PRIRELOR.Location.Override__Detail.Holidays.Black_Friday
        End Select

    End Sub

    Private Sub rbTarget_All_CheckedChanged(sender As Object, e As EventArgs) Handles rbTarget_All.CheckedChanged _
                                        , rbTarget_Public.CheckedChanged, rbTarget_Accounts.CheckedChanged
        ' Enables the requirement controls once any target is chosen. Nothing here disables them
        ' again.
        If rbTarget_All.Checked Or rbTarget_Public.Checked Or rbTarget_Accounts.Checked Then
            torbeRias.Enabled = True
            pRequirements.Enabled = True
        End If
    End Sub


    Private Sub buttAddRequirement_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddRequirement.MouseUp
        show_Add_Requirement_Menu(sender, e.Location)

    End Sub
    ''' <summary>
    ''' The checkmarks reflect the current state. The keyword items carry their section in Tag, and
    ''' existing keywords and time codes get their own submenus.
    ''' </summary>
    Private Sub show_Add_Requirement_Menu(sender As Object, loc As Point)
        Dim cMenu As New ContextMenu()

        cMenu.MenuItems.Add("Account Calls Only", New EventHandler(AddressOf menu__Account_Calls_Only)).Checked = (rbTarget_Accounts.Checked)
        cMenu.MenuItems.Add("Public Calls Only", New EventHandler(AddressOf menu__Public_Calls_Only)).Checked = (rbTarget_Public.Checked)
        cMenu.MenuItems.Add("Specific Task(s)", New EventHandler(AddressOf menu__Add_Task)).Checked = (Selected_Task_Requirements.Count > 0)
        cMenu.MenuItems.Add("Specific Account(s)", New EventHandler(AddressOf menu__Add_Account)).Checked = (Selected_Account_Requirements.Count > 0)
        cMenu.MenuItems.Add("Specific Zone(s)", New EventHandler(AddressOf menu__Add_Zones)).Checked = (Selected_Zone_Requirements.Count > 0)
        Dim kMenu As New MenuItem("Keyword Detection")
        kMenu.MenuItems.Add("All Fields (Notes, CallBack, Cus Name, Address, Business)", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.All_Fields
        kMenu.MenuItems.Add("Notes", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.Notes
        kMenu.MenuItems.Add("Address", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.Address
        kMenu.MenuItems.Add("CallBack", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.CallBack
        kMenu.MenuItems.Add("Business", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.Business
        kMenu.MenuItems.Add("Cus Name", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.Customer_Name
        kMenu.MenuItems.Add("Vehicle Make", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.VMake
        kMenu.MenuItems.Add("Vehicle Model", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.VModel
        kMenu.MenuItems.Add("Vehicle Year", New EventHandler(AddressOf menu__KeyWord_Enable)).Tag = WelroTra.PRIRELOR.Location.Override__Detail.KeyWord__Section_Types.VYear
        kMenu.MenuItems.Add("Please explain this", New EventHandler(AddressOf menu__KeyWord_Help))
        cMenu.MenuItems.Add(kMenu)

        ' Each existing keyword is listed with its object in Tag. Clicking it lets the user edit
        ' or remove it.
        If Selected_Keywords.Count > 0 Then
            ''Existing
            Dim exMenu As New MenuItem("Keyword Detection (Added)")
            For Each x In Selected_Keywords
                Dim exItem As MenuItem = exMenu.MenuItems.Add(x.getTitle, New EventHandler(AddressOf menu__KeyWord__Remove))
                exItem.Tag = x
                exItem.Checked = True
            Next
            cMenu.MenuItems.Add(exMenu)
        End If

        Dim tMenu As New MenuItem("TimeCodes")
        ' Time codes run 1 to 10. If {3} is selected, item "3" appears checked and wired to the
        ' remove handler, and the rest are wired to add.
        For i = 1 To 10
            If Selected_TimeCodes.Contains(i) Then
                Dim m As MenuItem = tMenu.MenuItems.Add(i.ToString, New EventHandler(AddressOf menu__TimeCode__Remove))
                m.Tag = i
                m.Checked = True
            Else
                Dim m As MenuItem = tMenu.MenuItems.Add(i.ToString, New EventHandler(AddressOf menu__TimeCode__Add))
                m.Tag = i
            End If
        Next
        cMenu.MenuItems.Add(tMenu)


        cMenu.Show(sender, loc)
    End Sub
    Private Sub menu__TimeCode__Add(ByVal sender As Object, ByVal e As EventArgs)
        Dim x As Integer = sender.Tag
        ' Codes are appended in click order, which is the order refresh_Requirement_List joins
        ' them in.
        Selected_TimeCodes.Add(x)
        refresh_Requirement_List()
    End Sub
    Private Sub menu__TimeCode__Remove(ByVal sender As Object, ByVal e As EventArgs)
        Dim x As Integer = sender.Tag
        Selected_TimeCodes.Remove(x)
        refresh_Requirement_List()
    End Sub

    Private Sub menu__KeyWord__Remove(ByVal sender As Object, ByVal e As EventArgs)
        Dim x As Location.Override__Detail.Keyword__Detail = sender.Tag
        ' An empty answer takes the removal branch. InputBox also returns an empty string when
        ' Cancel is pressed.
        Dim y As String = InputBox("Edit Keyword", "Keyword", x.Keyword, -1, -1).Trim
        If String.IsNullOrEmpty(y) Then
            Selected_Keywords.Remove(x)
        Else
            x.Keyword = y
        End If

        refresh_Requirement_List()
    End Sub
    Private Sub menu__KeyWord_Help(ByVal sender As Object, ByVal e As EventArgs)
        MessageBox.Show("Keyword Detection will add an additional requirement to the override based on if what you have entered is found." & vbNewLine & vbNewLine &
                        "Example if you target the Address field for 'State' and the word state is typed in that field, the override requirement will be met, this includes words like Torsarix. ")
    End Sub
    Private Sub menu__KeyWord_Enable(ByVal sender As Object, ByVal e As EventArgs)
        Dim tmp As New Location.Override__Detail.Keyword__Detail
        tmp.Section = sender.Tag
        ' The keyword is stored as the user typed it, after Trim. An empty answer or Cancel adds
        ' nothing.
        tmp.Keyword = InputBox("Please comma separate all keywords you want to look for.  Casing does not matter." & vbNewLine & vbNewLine &
                               "Example: hwyway,hyway,highway,hwy", "New Keyword Detection", "", -1, -1).Trim
        If Not String.IsNullOrEmpty(tmp.Keyword) Then
            Selected_Keywords.Add(tmp)
            refresh_Requirement_List()
        End If
    End Sub
    Private Sub menu__Public_Calls_Only(ByVal sender As Object, ByVal e As EventArgs)
        ' Toggles Public Calls Only: a second click returns to All.
        If rbTarget_Public.Checked Then
            rbTarget_All.Checked = True
            rbTarget_Public.Checked = False
            rbTarget_Accounts.Checked = False
        Else
            rbTarget_Public.Checked = True
            rbTarget_Accounts.Checked = False
            rbTarget_All.Checked = False
        End If
        refresh_Requirement_List()
    End Sub

    Private Sub menu__Account_Calls_Only(ByVal sender As Object, ByVal e As EventArgs)
        ' Toggles Account Calls Only: a second click returns to All.
        If rbTarget_Accounts.Checked Then
            rbTarget_All.Checked = True
            rbTarget_Public.Checked = False
            rbTarget_Accounts.Checked = False
        Else
            rbTarget_Public.Checked = False
            rbTarget_Accounts.Checked = True
            rbTarget_All.Checked = False
        End If
        refresh_Requirement_List()
    End Sub
    Private Sub menu__Add_Task(ByVal sender As Object, ByVal e As EventArgs)

        Dim All_task_names As New List(Of String)

        ' The choices are the Short_Title of each service at the location. The selector starts
        ' with the current requirements pre-checked, and OK replaces the list.
        For Each s As Location.Service_Header__Detail In Selected_Location.Services
            All_task_names.Add(s.Short_Title)
        Next

        Dim f As New frm_MultiSelector("Add Task as a Requirement", "Task Selection", "Task", All_task_names.ToArray, Selected_Task_Requirements.ToArray)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Task_Requirements.Clear()
            Selected_Task_Requirements.AddRange(f.Selected_List.ToArray)
            refresh_Requirement_List()
        End If
    End Sub

    Private Sub menu__Add_Zones(ByVal sender As Object, ByVal e As EventArgs)
        ' A location without a map gets a message and no selector.
        Dim tmpmap As Mapping.Zone_Map__Detail = Mapping.Map_Manager.Get_Detailv2(Selected_Location.Loc_ID)
        If IsNothing(tmpmap) Then
            MessageBox.Show("This location's map does not have any zones", "Add Zone")
            Exit Sub
        End If

        Dim All_zone_names As New List(Of String)

        For Each z As Mapping.Zone__Detail In tmpmap.Zones
            All_zone_names.Add(z.Zone_Name)
        Next

        Dim f As New frm_MultiSelector("Add Zones as a Requirement", "Zone Selection", "Zone", All_zone_names.ToArray, Selected_Zone_Requirements.ToArray)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Zone_Requirements.Clear()
            Selected_Zone_Requirements.AddRange(f.Selected_List.ToArray)
            refresh_Requirement_List()
        End If
    End Sub
    Private Sub menu__Add_Account(ByVal sender As Object, ByVal e As EventArgs)
        Dim cMenu As New ContextMenu()
        ' Account names come from the location's account list. OK replaces the current account
        ' requirements with the selection.
        Dim Accounts As List(Of Accountsx.Account__Detail) = WelroTra.PRIRELOR.Accounts.get_Account_List(Selected_Location.Loc_ID)

        Dim All_Account_names As New List(Of String)

        For Each a As Accountsx.Account__Detail In Accounts
            All_Account_names.Add(a.Account_Name)
        Next

        Dim f As New frm_MultiSelector("Add Accounts as a Requirement", "Account Selection", "Account", All_Account_names.ToArray, Selected_Account_Requirements.ToArray)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Account_Requirements.Clear()
            Selected_Account_Requirements.AddRange(f.Selected_List.ToArray)
            refresh_Requirement_List()
        End If

    End Sub

#End Region
#Region "Actions"

    ''' <summary>
    ''' Editor-side action values that get_Screen copies into the override. For the Decimal fields,
    ''' 0 means no change.
    ''' </summary>
    Private action_Is_Shutdown As Boolean = False
    Private action_Quoted_Increase As Decimal
    Private action_ETAs_Replace As String
    Private action_ETAs_Increase As Decimal
    Private action_Message_Op As String
    Private action_Message_Customer As String
    Private action_Pass_Price_Increase_As_Holiday As Boolean

    Private Sub buttAddChange_Click(sender As Object, e As EventArgs) Handles buttAddChange.Click

    End Sub

    Private Sub buttAddChange_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAddChange.MouseUp
        show_Actions_Menu(sender, e.Location)
    End Sub
    Private Sub show_Actions_Menu(sender As Object, loc As Point)
        Dim cMenu As New ContextMenu()

        ' Each item is checked when its action is already set.
        cMenu.MenuItems.Add("Message to Dispatcher", New EventHandler(AddressOf menu__Action_Message_Dispatch)).Checked = Not String.IsNullOrEmpty(action_Message_Op)
        cMenu.MenuItems.Add("Message to Customer", New EventHandler(AddressOf menu__Action_Message_Customer)).Checked = Not String.IsNullOrEmpty(action_Message_Customer)
        cMenu.MenuItems.Add("Increase ETAs", New EventHandler(AddressOf menu__Action_Increase_ETAs)).Checked = (action_ETAs_Increase > 0)
        cMenu.MenuItems.Add("Repalce ETAs", New EventHandler(AddressOf menu__Action_Replace_ETAs)).Checked = Not String.IsNullOrEmpty(action_ETAs_Replace)
        cMenu.MenuItems.Add("Increase Quoted Amounts", New EventHandler(AddressOf menu__Action_Increase_Quoted)).Checked = (action_Quoted_Increase > 0)
        cMenu.MenuItems.Add("Shutdown", New EventHandler(AddressOf menu__Action_Shutdown)).Checked = action_Is_Shutdown
        cMenu.Show(sender, loc)
    End Sub
    ''' <summary>
    ''' Clicking anywhere on the actions grid reopens the actions menu at the mouse point.
    ''' </summary>
    Private Sub gxActions_MouseUp(sender As Object, e As MouseEventArgs) Handles gxActions.MouseUp
        show_Actions_Menu(sender, e.Location)
    End Sub
    Private Sub menu__Action_Shutdown(ByVal sender As Object, ByVal e As EventArgs)

        action_Is_Shutdown = Not action_Is_Shutdown
        refresh_Actions()
    End Sub

    Private Sub menu__Action_Message_Customer(ByVal sender As Object, ByVal e As EventArgs)
        ' Cancel keeps the previous message. An empty result removes the row from the actions
        ' grid.
        Dim f As New frm_Prompt_Value("Message To Customer", "Enter below the Message to Customer", "Message", action_Message_Customer, frm_Prompt_Value.Value_Types.MultiLine_Value, "", False, False, 0)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            action_Message_Customer = f.get_String_Value
            refresh_Actions()
        End If
    End Sub
    Private Sub menu__Action_Message_Dispatch(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New frm_Prompt_Value("Message To Dispatcher", "Enter below the Message to Dispatcher", "Message", action_Message_Op, frm_Prompt_Value.Value_Types.MultiLine_Value, "", False, False, 0)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            action_Message_Op = f.get_String_Value
            refresh_Actions()
        End If
    End Sub

    Private Sub menu__Action_Increase_Quoted(ByVal sender As Object, ByVal e As EventArgs)
        ' The prompt opens with the current increase formatted as currency.
        Dim f As New frm_Prompt_Value("Quoted Amount", "Enter how much to increase Quoted Amounts by", "Quoted Amount", action_Quoted_Increase.ToString("c"), frm_Prompt_Value.Value_Types.Decimal_w_Check, "Treat Amount as Holiday/Hazard Labor In Accounting", action_Pass_Price_Increase_As_Holiday, disable_HolHaz_Check, 0)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            action_Quoted_Increase = f.get_Currency_Value
            action_Pass_Price_Increase_As_Holiday = f.get_Check_Value
            ' A zero increase also clears the holiday/hazard flag, so the flag never stands alone.
            If action_Quoted_Increase = 0 Then action_Pass_Price_Increase_As_Holiday = False
            refresh_Actions()
        End If
    End Sub
    Private Sub menu__Action_Replace_ETAs(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New frm_Prompt_Value("Repalce ETAs", "Enter below what you want to replace ETAs with", "New ETA", action_ETAs_Replace, frm_Prompt_Value.Value_Types.String_Value, "", False, False, 0)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Setting a replacement clears any increase, keeping the two ETA actions exclusive.
            action_ETAs_Replace = f.get_String_Value
            action_ETAs_Increase = Nothing
            refresh_Actions()
        End If
    End Sub
    Private Sub menu__Action_Increase_ETAs(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New frm_Prompt_Value("Increase ETAs", "Enter below what you want to increase ETAs by", "ETA Increase", action_ETAs_Increase, frm_Prompt_Value.Value_Types.Int_Value, "", False, False, 0)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Setting an increase clears any replacement text.
            action_ETAs_Increase = f.get_Int_Value
            action_ETAs_Replace = ""
            refresh_Actions()
        End If
    End Sub

    ''' <summary>
    ''' Rows follow a fixed order. Multi-line messages are flattened to one line with spaces.
    ''' </summary>
    Private Sub refresh_Actions()
        gxActions.ClearItems()
        If action_Is_Shutdown Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Shutdown"
            r.Cells("Detail").Value = "Dispatch will not be able to add the call to the live board."
            r.EndEdit()
        End If
        If action_Quoted_Increase > 0 Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Quote Increase"
            r.Cells("Detail").Value = action_Quoted_Increase.ToString("c")
            r.EndEdit()
        End If
        If action_Pass_Price_Increase_As_Holiday Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Quote Holiday/Hazard"
            r.Cells("Detail").Value = "Increased amount will be treated as Holiday/Hazard Labor"
            r.EndEdit()
        End If
        If Not String.IsNullOrEmpty(action_ETAs_Replace) Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Replace ETAs"
            r.Cells("Detail").Value = action_ETAs_Replace
            r.EndEdit()
        End If
        If action_ETAs_Increase > 0 Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "ETAs Increase"
            r.Cells("Detail").Value = action_ETAs_Increase
            r.EndEdit()
        End If
        If Not String.IsNullOrEmpty(action_Message_Op) Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Message To Dispatcher"
            r.Cells("Detail").Value = action_Message_Op.Replace(vbNewLine, " ")
            r.EndEdit()
        End If
        If Not String.IsNullOrEmpty(action_Message_Customer) Then
            Dim r As GridEXRow = gxActions.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Message To Customer"
            r.Cells("Detail").Value = action_Message_Customer.Replace(vbNewLine, " ")
            r.EndEdit()
        End If
        gxActions.AutoSizeColumns()
    End Sub

#End Region


    Private Sub refresh_Requirement_List()
        gxRequirements.ClearItems()


        'ACCOUNT FILTER
        If Not rbTarget_All.Checked Then
            If rbTarget_Accounts.Checked Then
                Dim r As GridEXRow = gxRequirements.AddItem
                r.BeginEdit()
                r.Cells("Item").Value = "Account Calls Only"
                r.Cells("Detail").Value = ""
                r.EndEdit()
            ElseIf rbTarget_Public.Checked Then
                Dim r As GridEXRow = gxRequirements.AddItem
                r.BeginEdit()
                r.Cells("Item").Value = "Public Calls Only"
                r.Cells("Detail").Value = "Accounts Flagged as Charge Going Rate will be included"
                r.EndEdit()
            End If
        End If

        'ZONE FILTER
        If Selected_Zone_Requirements.Count > 0 Then
            Dim s As String = ""
            For Each n As String In Selected_Zone_Requirements
                s &= n & ", "
            Next
            ' The trailing separator is cut off. Zones A and B build "A, B, ", and removing two
            ' characters gives "A, B".
            s = s.Substring(0, s.Length - 2).Trim
            Dim r As GridEXRow = gxRequirements.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Required Zones"
            r.Cells("Detail").Value = s
            r.EndEdit()
        End If


        'ACCOUNT FILTER
        If Selected_Account_Requirements.Count > 0 Then
            Dim s As String = ""
            For Each n As String In Selected_Account_Requirements
                s &= n & ", "
            Next
            s = s.Substring(0, s.Length - 2).Trim
            Dim r As GridEXRow = gxRequirements.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Required Accounts"
            r.Cells("Detail").Value = s
            r.EndEdit()
        End If


        'TASK FILTER
        If Selected_Task_Requirements.Count > 0 Then
            Dim s As String = ""
            For Each n As String In Selected_Task_Requirements
                s &= n & ", "
            Next
            s = s.Substring(0, s.Length - 2).Trim
            Dim r As GridEXRow = gxRequirements.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Required Tasks"
            r.Cells("Detail").Value = s
            r.EndEdit()
        End If

        'Keywords
        For Each n As Location.Override__Detail.Keyword__Detail In Selected_Keywords
            Dim r As GridEXRow = gxRequirements.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "Keyword"
            r.Cells("Detail").Value = n.getTitle
            r.EndEdit()
        Next

        'TimeCodes
        If Selected_TimeCodes.Count > 0 Then
            Dim s As String = ""
            For Each n As Integer In Selected_TimeCodes
                s &= n.ToString & " or "
            Next
            ' Codes 2 and 5 build "2 or 5 or ", and removing four characters gives "2 or 5".
            s = s.Substring(0, s.Length - 4).Trim
            Dim r As GridEXRow = gxRequirements.AddItem
            r.BeginEdit()
            r.Cells("Item").Value = "TimeCode"
            r.Cells("Detail").Value = s
            r.EndEdit()
        End If


        gxRequirements.AutoSizeColumns()
    End Sub

    Private Sub buttAddRequirement_Click(sender As Object, e As EventArgs) Handles buttAddRequirement.Click

    End Sub


    Private Sub gxRequirements_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxRequirements.FormattingRow

    End Sub

    Private Sub gxRequirements_MouseUp(sender As Object, e As MouseEventArgs) Handles gxRequirements.MouseUp

        ' Clicking the requirements grid reopens the add-requirement menu at the mouse point.
        show_Add_Requirement_Menu(sender, e.Location)
    End Sub

    Private Sub gxActions_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxActions.FormattingRow

    End Sub


    Private Sub NewOverrideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewOverrideToolStripMenuItem.Click

    End Sub
    Private Sub NewOverrideToolStripMenuItem_MouseMove(sender As Object, e As MouseEventArgs) Handles NewOverrideToolStripMenuItem.MouseMove

    End Sub

    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel2.Paint

    End Sub

    ''' <summary>
    ''' Only fill_Screen and Reset_Screen assign this. get_Screen writes it into Repeat_Option.
    ''' </summary>
    Dim Selected_Repeat_Option As Location.Override__Detail.Repeat_Options
    ''' <summary>
    ''' Empty means no category filter. The constructors set it once.
    ''' </summary>
    Dim Target_Category As String = ""

End Class

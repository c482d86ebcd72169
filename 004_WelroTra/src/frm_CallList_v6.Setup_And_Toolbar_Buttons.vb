Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls

''' <summary>
''' The board's setup, its replies and pushes, and the hub buttons that open the other areas.
''' </summary>
Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    ''' <summary>Slots of the message popups shown from the board (2310/2320).</summary>
    Private Msg_Slot__Next As Integer = 0

#Region "Setup"
    ''' <summary>
    ''' Builds the board's columns, sort choices, location and tech lists, the schedule timeline
    ''' and the floaters, and hands the chat grid and snooze button to their managers.
    ''' </summary>
    Private Sub Setup_Screen()
        ' Runs before the column and location setup, so whatever Calls.Mgr.Access_Call_View__Setup
        ' prepares is in place before the location loop reads Calls.Mgr.Access_Call_View_Filter.
        Setup_Access_Details()

        ' The columns are rebuilt from scratch, one for each index from 0 to Column_Count - 1.
        ' Each is named after the gCallList value with that index, so gCallList values serve as
        ' column indexes in the Columns(...) lookups below.
        gCalls.Columns.Clear()
        For i As Integer = 0 To Column_Count - 1
            Dim col As DataGridViewColumn
            ' The Task column is the only one that holds images, zoomed to fit the cell; every
            ' other column is text.
            If i = gCallList.Task Then
                col = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
            Else
                col = New DataGridViewTextBoxColumn
            End If
            col.Name = CType(i, gCallList).ToString
            col.HeaderText = New Call_Column__Detail(i).Title
            ' With programmatic sort mode, clicking a header does not sort the grid by itself; any
            ' sorting has to be done in code.
            col.SortMode = DataGridViewColumnSortMode.Programmatic
            gCalls.Columns.Add(col)
        Next
        ' These six columns are always hidden. The columns after them show or hide according to
        ' the user's Main_Call_List settings.
        gCalls.Columns(gCallList.ID).Visible = False
        gCalls.Columns(gCallList.TotalAge).Visible = False
        gCalls.Columns(gCallList.Loc_Full_Sort).Visible = False
        gCalls.Columns(gCallList.CallID).Visible = False
        gCalls.Columns(gCallList.Call_UID).Visible = False
        gCalls.Columns(gCallList.CallDetail).Visible = False
        gCalls.Columns(gCallList.Dispatch_Len).Visible = Settingsx.Main_Call_List.Column__Dispatch_Length
        gCalls.Columns(gCallList.Scheduled_Date).Visible = Settingsx.Main_Call_List.Column__Scheduled_Date
        gCalls.Columns(gCallList.Flags).Visible = Settingsx.Main_Call_List.Column__Flags
        gCalls.Columns(gCallList.Last_Messages).Visible = Settingsx.Main_Call_List.Column__Last_Messages
        gCalls.Columns(gCallList.Assigned_Techs).Visible = Settingsx.Main_Call_List.Column__Assigned_Techs
        ' Stage is visible when either the full or the shortened setting is on, and the shortened
        ' setting decides the width. For example, Column__Stage False with Column__Stage__Shorten
        ' True gives a visible column 104 wide; Shorten False gives 280.
        gCalls.Columns(gCallList.Stage).Visible = Settingsx.Main_Call_List.Column__Stage Or Settingsx.Main_Call_List.Column__Stage__Shorten
        gCalls.Columns(gCallList.Stage).Width = IIf(Settingsx.Main_Call_List.Column__Stage__Shorten, 104, 280)

        ' Each of the six sort combos gets a Call_Column__Detail for every column index, in index
        ' order. A combo's item index therefore matches the gCallList value, and "Title" shows the
        ' same text as the grid header.
        For Each cmb In {cmbSortP1, cmbSortP2, cmbSortP3, cmbSortP4, cmbSortP5, cmbSortP6}
            cmb.DisplayMember = "Title"
            For i As Integer = 0 To Column_Count - 1
                cmb.Items.Add(New Call_Column__Detail(i))
            Next
        Next

        ' Location filter: one row per location this user may see, grouped by state; columns 4
        ' and 5 generate a test roadside / locksmith call.
        gxLocs.RootTable = New GridEXTable
        gxLocs.RootTable.Columns.Add("Vis", ColumnType.CheckBox)
        gxLocs.RootTable.Columns.Add("Location")
        gxLocs.RootTable.Columns.Add("State")
        gxLocs.RootTable.Columns.Add("ID").Visible = False
        gxLocs.RootTable.Columns.Add("Test").ButtonStyle = ColumnButtonStyle.ButtonCell
        gxLocs.RootTable.Columns.Add("LS Test").ButtonStyle = ColumnButtonStyle.ButtonCell
        ' Grouping on State gives one group header per state initial, with that state's locations
        ' listed under it.
        gxLocs.RootTable.Groups.Add(New GridEXGroup(gxLocs.RootTable.Columns("State")))
        cmbTech_Location.Items.Clear()
        For Each l In IDSS.Location.Locations.Loc_List()
            ' Only locations in the access filter get a row here and an entry in cmbTech_Location.
            If Not Calls.Mgr.Access_Call_View_Filter.Contains(l.Loc_ID) Then Continue For
            Dim r = gxLocs.AddItem()
            ' BeginEdit and EndEdit wrap the cell writes, so the row is committed once with all
            ' six values. Every row starts with Vis unchecked.
            r.BeginEdit()
            r.Cells("Vis").Value = False
            r.Cells("Location").Value = l.Loc_Name__Full
            r.Cells("State").Value = l.State_Initial
            r.Cells("ID").Value = l.Loc_ID
            r.Cells("Test").Value = "Call"
            r.Cells("LS Test").Value = "LS"
            r.EndEdit()
            ' cmbTech_Location gets the same locations in the same order as the gxLocs rows, but
            ' by full name rather than by ID.
            cmbTech_Location.Items.Add(l.Loc_Name__Full)
        Next

        ' The tech grid gets its columns here, a hidden ID plus tech, status and location; no rows
        ' are added in this method.
        gxTechs.RootTable = New GridEXTable
        gxTechs.RootTable.Columns.Add("ID").Visible = False
        gxTechs.RootTable.Columns.Add("Tech")
        gxTechs.RootTable.Columns.Add("Status")
        gxTechs.RootTable.Columns.Add("Location")

        floater_gxFlags.RootTable = New GridEXTable
        floater_gxFlags.RootTable.Columns.Add("Flag", ColumnType.Image)
        floater_gxFlags.RootTable.Columns.Add("Flag_ID").Visible = False
        floater_gxFlags.RootTable.Columns.Add("Description")

        ' The last-messages floater has five visible columns in display order, plus a hidden Msg
        ' column.
        floater_gxLastMessages.RootTable = New GridEXTable
        For Each k In {"Date/Time", "Action", "From", "Target", "Details"}
            floater_gxLastMessages.RootTable.Columns.Add(k)
        Next
        floater_gxLastMessages.RootTable.Columns.Add("Msg").Visible = False

        ' From here on, the chat grid and the snooze button are driven by the Chat and Alerts
        ' managers.
        Chat.Setup(gxChat)
        Alerts.Setup(buttAlert_Snooze)

        ' Each call creates a new schedule control and docks it to fill the second panel of
        ' scMain.
        Sch_Control = New uc_Schedule With {.Dock = DockStyle.Fill}
        scMain.Panel2.Controls.Add(Sch_Control)
    End Sub

    Private Sub Setup_Access_Details()
        Calls.Mgr.Access_Call_View__Setup()
    End Sub

    ''' <summary>Shows only the buttons and menus this user's access levels allow.</summary>
    Private Sub Enable_Access()
        ' A Developer job title turns on every button below regardless of access level. The admin
        ' menu ignores it and follows is_Admin alone.
        Dim dev As Boolean = My_Settings.MeMe.JobTitle = IDSS.Personnel.Job_Titles.Developer
        AdminOptionsToolStripMenuItem.Visible = My_Settings.is_Admin()
        buttNewCall.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_New_Call) Or dev
        buttCallSearch.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_Call_Search) Or dev
        buttETAList.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Main_Screen_ETA_Requests) Or dev
        buttPersonnel.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Personnel) Or dev
        buttLocation.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location) Or dev
        buttSVP.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.SVP) Or dev
        buttAccounts.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounts) Or dev
        ' Job title 100 opens reports even without the Reports access level (as Accounting's Reports button).
        buttReport.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports) Or My_Settings.MeMe.JobTitle = 100 Or dev
        buttAccountManager.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager) Or dev
        ' Accounts Payable copies Accounting Manager's result, developer override included, and
        ' UiButton10 copies the Accounting result from the line below.
        buttAccountsPayable.Enabled = buttAccountManager.Enabled
        buttComplaints.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Misc_Complaint) Or dev
        buttAcc_Payroll_Pro.Enabled = Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) Or dev
        UiButton10.Enabled = buttAcc_Payroll_Pro.Enabled
    End Sub
#End Region

#Region "Replies and pushes"
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        ' Replies for every page arrive here. Only those whose Page_ID matches this form's My_ID
        ' are handled, and Invoke runs the handler on the UI thread while the calling thread waits
        ' for it to finish.
        If r.Page_ID = My_ID Then Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            Case WCF_Engine.Messaging.Codes.Location_Gather
                ' The locations this user works: "*"-separated Loc_IDs, which become the board's
                ' access filter.
                If String.IsNullOrEmpty(r.Results) Then Exit Sub
                ' Each pass takes the next piece with Cut, which has to shorten s for the loop to
                ' end. A piece that sLong returns as 0 is dropped, so "12*0*7" leaves only 12 and
                ' 7.
                Dim s As String = r.Results
                Dim l As New List(Of Long)
                Do Until String.IsNullOrEmpty(s)
                    Dim id = sLong(Cut(s, "*"))
                    If id <> 0 Then l.Add(id)
                Loop
                ' The filter is replaced as a whole and marked as set up, then the board is reset
                ' so its rows follow the new filter. An empty reply exits earlier and leaves the
                ' old filter and its flag unchanged.
                Calls.Mgr.Access_Call_View_Filter = l
                Calls.Mgr.Access_Call_View_Filter__Setup = True
                Refresh_Calls__RESET()
            Case 12500
                ' The button is re-enabled before the empty check, so it becomes usable again
                ' whether or not a profile came back.
                buttOpen_LS_Pricing_Profile.Enabled = True
                If String.IsNullOrEmpty(r.Results) Then
                    MessageBox.Show("Profile Not Found")
                    Exit Sub
                End If
                ' The reply text is decoded into a Pricing_Profile__Detail, which is shown in a
                ' new frm_Pricing_Profile_v3 window with True as its second argument.
                Dim pp As New LORRILIA.Pricing_Profile__Detail
                pp.Decompile(r.Results.ToString)
                Dim frm As New LORRILIA.frm_Pricing_Profile_v3(pp, True)
                frm.Visible = True
                frm.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Pushes are not filtered by Page_ID, and each case posts its work with BeginInvoke, so the
    ''' thread that raised the push does not wait for the UI.
    ''' </summary>
    Private Sub Connection__New_Data(e As WCF_Engine.New_Data__Details)
        Select Case e.header
            Case 2310, 2320
                Me.BeginInvoke(Sub()
                                   ' The counter only changes on the UI thread, so successive
                                   ' popups get slots 1, 2, 3 and so on; nothing shown here resets
                                   ' it.
                                   Msg_Slot__Next += 1
                                   ' When e.g is Nothing the popup gets Guid.Empty; otherwise it
                                   ' gets the first Guid in e.g.
                                   Dim p As New frm_Messaging_Popup(e.s1, If(IsNothing(e.g), Guid.Empty, e.g(0))) With {.Msg_Slot = Msg_Slot__Next}
                                   p.Visible = True
                               End Sub)
            Case 1020
                ' Tech duty is refreshed only while pTechs is visible, and pushes that arrive
                ' while it is hidden are dropped. The visibility check runs on the push's thread,
                ' before the post.
                If pTechs.Visible Then Me.BeginInvoke(Sub() Refresh_Tech_Duty())
            Case Sync.Header_Types.Digital__New_Job, Sync.Header_Types.Digital__New_MA_Job
                ' A new digital offer (s1 vendor id, s2 the offer's details, l1 its location) pops a toaster while toasters are on.
                If Not Digital.RSO.Popup_Enabled OrElse IsNothing(e.g) Then Exit Sub
                ' The account is looked up by vendor and location first, then by vendor alone.
                ' With no account found, no toaster appears.
                Dim acc = Digital.RSO.get_Digital_Account(e.s1, e.l1)
                If IsNothing(acc) Then acc = Digital.RSO.get_Digital_Account(e.s1)
                If IsNothing(acc) Then Exit Sub
                ' e.g(0) is read inside the posted lambda, which runs only after the Nothing check
                ' above has passed.
                Me.BeginInvoke(Sub() Digital.Toaster.Show_Digital(e.s1, e.g(0), e.l1, e.s2, acc))
        End Select
    End Sub

    ''' <summary>A call handed to this user (sync 1050): opened as a transferred new call.</summary>
    Public Sub Call_Transfer(sCall As String)
        If String.IsNullOrEmpty(sCall) Then Exit Sub
        Dim parsed As New Call_old__Detail
        parsed.DeCompile_3(sCall)
        Dim cs As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Transfer__New_Call, parsed, "", "", 157, "", "", "Standard", "", "", False, "", False, 0)
        cs.Visible = True
    End Sub
    ''' <summary>A live call handed to this user (sync 1051, the call's UID): opened from the board.</summary>
    Public Sub Call_Open(Call_UID As String)
        ' The UID text is converted with sGuid and looked up among the calls Calls.Mgr holds. If
        ' no call is found, nothing opens.
        Dim c = Calls.Mgr.Get__Call(sGuid(Call_UID))
        If IsNothing(c) Then Exit Sub
        Dim cs As New frm_CallScreen_New(c, frm_CallScreen_New.CallTypes.Open_Existing, Nothing)
        cs.Visible = True
    End Sub
#End Region

#Region "Hub"
    Private Sub buttMore_Click(sender As Object, e As EventArgs) Handles buttMore.Click
        ' Each click flips the pMore panel between shown and hidden.
        pMore.Visible = Not pMore.Visible
    End Sub

    Private Sub buttNewCall_Click(sender As Object, e As EventArgs) Handles buttNewCall.Click
        Dim cs As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.New_Call, Nothing, "", "", 157, "", "", "Standard", "", "", False, "", False, 0)
        cs.Visible = True
    End Sub
    ''' <summary>A right click offers the user's locations; the call screen opens with the one picked.</summary>
    Private Sub buttNewCall_MouseDown(sender As Object, e As MouseEventArgs) Handles buttNewCall.MouseDown
        ' Only the right button builds the menu; a left click is handled by buttNewCall_Click.
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' The menu is rebuilt on every right click from the same access filter as the location
        ' grid, with one item per location whose text is its full name.
        Dim m As New ContextMenu
        For Each l In IDSS.Location.Locations.Loc_List()
            If Not Calls.Mgr.Access_Call_View_Filter.Contains(l.Loc_ID) Then Continue For
            m.MenuItems.Add(l.Loc_Name__Full, AddressOf menu__New_Call_At)
        Next
        m.Show(ToolStrip1, New Point(buttNewCall.Bounds.Left, buttNewCall.Bounds.Bottom))
    End Sub
    Private Sub menu__New_Call_At(sender As Object, e As EventArgs)
        Dim cs As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.New_Call, Nothing, "", "", 157, "", "", "Standard", "", "", False, "", False, 0)
        ' The picked item's text, a location's full name, is set as Auto_Loc_Selection before the
        ' screen is shown.
        cs.Auto_Loc_Selection = CType(sender, MenuItem).Text
        cs.Visible = True
    End Sub

    Private Sub buttCallSearch_Click(sender As Object, e As EventArgs) Handles buttCallSearch.Click
        Core.Open_Call_Search_Cloud(False)
    End Sub
    Private Sub buttDigital_Click(sender As Object, e As EventArgs) Handles buttDigital.Click
        Core.RSO__Open()
    End Sub
    Private Sub buttETAList_Click(sender As Object, e As EventArgs) Handles buttETAList.Click
        Dim f As New frm_ETA
        f.Visible = True
    End Sub
    Private Sub buttDispatchRanking_Click(sender As Object, e As EventArgs) Handles buttDispatchRanking.Click
        Dim f As New frm_Ranking
        f.Visible = True
    End Sub
    Private Sub buttCallTotals_Click(sender As Object, e As EventArgs) Handles buttCallTotals.Click
        Dim f As New frm_Report__Today
        f.Visible = True
    End Sub
    Private Sub buttComplaints_Click(sender As Object, e As EventArgs) Handles buttComplaints.Click
        Complaints.Open__Complaints()
    End Sub
    Private Sub buttComplaintForm_Click(sender As Object, e As EventArgs) Handles buttComplaintForm.Click
        Dim f As New frm_Complaint_Form
        f.Visible = True
    End Sub
    Private Sub buttContactMsg_Click(sender As Object, e As EventArgs) Handles buttContactMsg.Click
        Core.Open__Contact_BB()
    End Sub
    Private Sub buttPopList_Click(sender As Object, e As EventArgs) Handles buttPopList.Click
        Dim f As New frm_Talvadex_List
        f.Visible = True
    End Sub
    ''' <summary>The one locksmith board (frmLS_Board, which its closing clears): opened once, then brought up.</summary>
    Private Sub buttScheduledLocksmith_Click(sender As Object, e As EventArgs) Handles buttScheduledLocksmith.Click
        ' A new board is created only when there is none or the old one was disposed. A minimized
        ' board is restored first, so Show and BringToFront make it visible.
        If IsNothing(frmLS_Board) OrElse frmLS_Board.IsDisposed Then frmLS_Board = New frm_CallList__LS
        If frmLS_Board.WindowState = FormWindowState.Minimized Then frmLS_Board.WindowState = FormWindowState.Normal
        frmLS_Board.Show()
        frmLS_Board.BringToFront()
    End Sub
    Private Sub buttOpenings_Click(sender As Object, e As EventArgs) Handles buttOpenings.Click
        Vehicles.Open_OT()
    End Sub
    ''' <summary>The signed-in tech's own drop sheet (frm_Report__Tech_Totals, "Tech Drop Sheet").</summary>
    Private Sub buttTechSheet_Click(sender As Object, e As EventArgs) Handles buttTechSheet.Click
        Dim f As New frm_Report__Tech_Totals(True)
        f.Visible = True
    End Sub
    Private Sub buttFAQ_Click(sender As Object, e As EventArgs) Handles buttFAQ.Click
        Dim f As New frm_FAQ
        f.Visible = True
    End Sub
    ''' <summary>
    ''' Both settings buttons open the same settings, with this form passed to Open_Settings.
    ''' </summary>
    Private Sub buttPSettings_Click(sender As Object, e As EventArgs) Handles buttPSettings.Click, buttPulsar_Settings.Click
        IDSS.Settings.Open_Settings(Me)
    End Sub
    Private Sub buttSVP_Click(sender As Object, e As EventArgs) Handles buttSVP.Click
        Core.SVP__Open()
    End Sub
    Private Sub buttAccounts_Click(sender As Object, e As EventArgs) Handles buttAccounts.Click
        IDSS.Accounts.Open_Accounts()
    End Sub
    Private Sub buttLocation_Click(sender As Object, e As EventArgs) Handles buttLocation.Click
        IDSS.Location.Locations.Open_Locations()
    End Sub
    Private Sub buttPersonnel_Click(sender As Object, e As EventArgs) Handles buttPersonnel.Click
        IDSS.Personnel.Mgr.Open_Personnel()
    End Sub
    Private Sub buttMasterAccount_Click(sender As Object, e As EventArgs) Handles buttMasterAccount.Click
        Dim Selector As New frm_MA_Selection
        ' Cancelling the selector opens nothing. A master account that is not found or has no
        ' locations also opens nothing; otherwise its first location is used.
        If Selector.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim ma = Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selector.Selected_MA)
        If IsNothing(ma) OrElse ma.Loc_List.Count = 0 Then Exit Sub
        Dim f As New frm_Master_Account(ma.Loc_List(0))
        f.Visible = True
    End Sub
    Private Sub buttDiscounts_Click(sender As Object, e As EventArgs) Handles buttDiscounts.Click
        Dim f As New frm_Discount_Promotions
        f.Visible = True
    End Sub
    Private Sub buttReport_Click(sender As Object, e As EventArgs) Handles buttReport.Click
        Dim f As New frm_Report
        f.Visible = True
    End Sub
    Private Sub buttBilling_Click(sender As Object, e As EventArgs) Handles buttBilling.Click
        Dim f As New frm_Mass_Billing_3
        f.Visible = True
    End Sub
    Private Sub buttAccountsPayable_Click(sender As Object, e As EventArgs) Handles buttAccountsPayable.Click
        Dim f As New frm_Accounting_Payables
        f.Visible = True
    End Sub
    Private Sub buttAccountManager_Click(sender As Object, e As EventArgs) Handles buttAccountManager.Click
        FormArray_Load(Forms.Accounting_Manager)
    End Sub
    ''' <summary>Accounting/Payroll v7, for the same users as the Reporting menu's item.</summary>
    Private Sub buttAcc_Payroll_v7_Click(sender As Object, e As EventArgs) Handles buttAcc_Payroll_v7.Click
        ' The access check runs at click time rather than through Enable_Access, and here the
        ' Developer title does not grant entry; only the Accounting level or job title 100 does.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) Or My_Settings.MeMe.JobTitle = 100 Then Core.Accounting7__Open(False)
    End Sub
    Private Sub buttYellowPages_Click(sender As Object, e As EventArgs) Handles buttYellowPages.Click
        ' The page opens in a new frm_Browser window.
        Dim f As New frm_Browser("http://www.yellowpages.com/")
        f.Visible = True
    End Sub
    Private Sub buttWhitePages_Click(sender As Object, e As EventArgs) Handles buttWhitePages.Click
        Dim f As New frm_Browser("http://www.whitepages.com/")
        f.Visible = True
    End Sub
#End Region

End Class

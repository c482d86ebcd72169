Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Personnel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let the Handles clauses in this class attach to these controls;
    ''' gxAssigned_Locations gets its columns built in code during Load rather than in the designer.
    ''' </summary>
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents txtNameLast As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Section_Events_All As System.Windows.Forms.CheckBox
    Friend WithEvents cbApp__Section_Events_My As System.Windows.Forms.CheckBox
    Friend WithEvents cbLanmenixUser As System.Windows.Forms.CheckBox
    Friend WithEvents tpLanmenix As System.Windows.Forms.TabPage
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents lanmenix__txtFraction As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents lanmenix__txtFee As System.Windows.Forms.TextBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents buttDisableTech As System.Windows.Forms.Button
    Friend WithEvents cbDefaultInvis As System.Windows.Forms.CheckBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents cbApp__AutoSendSurvey As System.Windows.Forms.CheckBox
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Reports_Snaps As System.Windows.Forms.CheckBox
    Friend WithEvents buttLogRequest As System.Windows.Forms.Button
    Friend WithEvents buttAdminSetting As System.Windows.Forms.Button
    Friend WithEvents txtEverythingSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents cbApp__Section_Digitals As System.Windows.Forms.CheckBox
    Friend WithEvents cbApp__PPMobile As System.Windows.Forms.CheckBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents tcAccess As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cbAccess__Change_Options As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cbHideFromSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents buttStripNew As System.Windows.Forms.Button
    Friend WithEvents buttLocationsAssigned_Options As System.Windows.Forms.Button
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents cmbSquareCC As System.Windows.Forms.ComboBox
    Friend WithEvents cbPellatra_Houston As System.Windows.Forms.CheckBox
    Friend WithEvents buttResetIndexes As System.Windows.Forms.Button
    Friend WithEvents cbApp__Void As System.Windows.Forms.CheckBox
    Friend WithEvents tpAccessV2 As System.Windows.Forms.TabPage
    Friend WithEvents gxAssigned_Locations As Janus.Windows.GridEX.GridEX

    ''' <summary>
    ''' Holds the personnel record currently shown on this control.
    ''' </summary>
    Private Selected_Per As Personnel__Detail

    ''' <summary>
    ''' This text matches the class name, but renaming the class does not update it.
    ''' </summary>
    Private Const FILE_TAG As String = "uc_Personnel"

    ''' <summary>
    ''' Starts at 0 until assigned. The field itself has nothing that tells 0 apart from an unset
    ''' value.
    ''' </summary>
    Private Selected_WU As Integer
    Private oON As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Member calls such as .Length or
    ''' .Trim throw until a value is assigned, while VB's = comparison and Len treat Nothing as
    ''' empty.
    ''' </summary>
    Private Emp_Updated As String
    ''' <summary>
    ''' Starts at 0 until assigned, the same as Selected_WU.
    ''' </summary>
    Private Selected_Eval As Integer

    ''' <summary>
    ''' Long starts at 0 until assigned.
    ''' </summary>
    Private My_ID As Long

    ''' <summary>
    ''' These four image fields all start as Nothing and are set independently of one another.
    ''' </summary>
    Private Selected_Head_Image As String
    Private Selected_Veh_Image As String


    ''' <summary>
    ''' The master account the control works under: Load takes the signed-in user's account only
    ''' when MA_Force has not already set one. It supplies the MA_ID of new records, the pricing,
    ''' vehicle and invoice-book lists of the mobile app tab, and the locations that the
    ''' all-locations menu assigns.
    ''' </summary>
    Private Selected_MA As Master_Account__Detail

    Private Selected_Stored_MA As Master_Account__Detail

    ''' <summary>
    ''' Created in Load and placed on the changes tab. Fill_Screen calls its Setup with each shown
    ''' person's UID and name, so Fill_Screen must not run before Load.
    ''' </summary>
    Private Log_Lookup As uc_Logs

    ''' <summary>
    ''' These two are not WithEvents, so a Handles clause cannot target them. Their events can only
    ''' be hooked with AddHandler, and handlers added that way stay attached until RemoveHandler is
    ''' called.
    ''' </summary>
    Private uc_SkillSets As ucAssignments
    ''' <summary>
    ''' Both are created and docked in Load and told to shut down in Cleanup.
    ''' </summary>
    Private uc_Access As uc_Access_Assignment



    Private Personnel_Storage As String

    Private Delegate Sub Refresh_Personnel__InsertDelegate(ByVal item As ListViewItem)
    Private Delegate Sub Refresh_Images__Result(ByVal img As Image)
    ''' <summary>
    ''' Matches Connection__Response__Action, so an engine response can be passed to the UI thread
    ''' through Invoke.
    ''' </summary>
    Private Delegate Sub Connection__Response__ActionDel(ByVal r As IDSS.WCF_Engine.Request_Details)
    ''' <summary>
    ''' Set once by Load. Until then Refresh_Personnel_List does nothing and MA_Force only stores
    ''' the account, leaving Load's own first search to use it.
    ''' </summary>
    Private isSetup As Boolean = False

#Region "Setup"
    ''' <summary>
    ''' Builds the screen in a fixed order: page ID and rights first, then the title and location
    ''' lists, the grid columns, the hosted child controls and the engine handlers. Only then come
    ''' the cleared screen, the button states and the first search, which reads the filter combos
    ''' filled above.
    ''' </summary>
    Private Sub uc_Personnel_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The flag keeps the combos, columns, child controls and engine handlers from being added
        ' a second time if Load is raised again.
        If isSetup Then Exit Sub
        isSetup = True
        ' My_ID tags every request this control sends, and Connection__Response drops responses
        ' whose Page_ID differs, so replies meant for other pages are ignored.
        My_ID = IDSS.Misc.Get_Special_ID
        I_Admin = My_Settings.is_Admin
        ' A master account set by MA_Force before Load is kept; only an unset one falls back to
        ' the signed-in user's account.
        If IsNothing(Selected_MA) Then Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA__By_MA_ID(My_Settings.MeMe.MA_ID)

        ' Titles, as Personnel.Mgr.GetJob names them.
        cmbTitle.Items.Clear()
        cmbFilter_Title.Items.Clear()
        cmbFilter_Title.Items.Add("*ALL*")
        ' Job titles for which GetJob returns an empty name are left out of both combos. The two
        ' lists therefore hold the same titles in enum order, and the filter list has its *ALL*
        ' entry first.
        For Each t As Integer In [Enum].GetValues(GetType(IDSS.Personnel.Mgr.Job_Titles))
            If IDSS.Personnel.Mgr.GetJob(t) = "" Then Continue For
            cmbTitle.Items.Add(IDSS.Personnel.Mgr.GetJob(t))
            cmbFilter_Title.Items.Add(IDSS.Personnel.Mgr.GetJob(t))
        Next
        ' *ALL* is also what Refresh_Personnel_List sends when this box is empty, so both mean no
        ' title filter.
        cmbFilter_Title.Text = "*ALL*"

        ' Locations, by full name.
        Dim Names As New List(Of String)
        ' The shared location list is locked while it is read, so code that locks the same list
        ' cannot change it during the walk.
        SyncLock IDSS.Location.Locations.Loc_List
            For Each oLoc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                Names.Add(oLoc.Loc_Name__Full)
            Next
        End SyncLock
        ' The one sorted name list fills six combos. They differ only in their leading entry:
        ' *ALL* for the location filter, an empty entry for the master filter, Basic for the
        ' profile owner, and none for the rest.
        Names.Sort()
        cmbFilter_Location.Items.Clear()
        cmbFilter_Location.Items.Add("*ALL*")
        cmbFilter_Location.Items.AddRange(Names.ToArray)
        cmbFilter_Location.Text = "*ALL*"
        cmbFilter_MasterLoc.Items.Clear()
        cmbFilter_MasterLoc.Items.Add("")
        cmbFilter_MasterLoc.Items.AddRange(Names.ToArray)
        cmbMasterLocation.Items.Clear()
        cmbMasterLocation.Items.AddRange(Names.ToArray)
        cmbTCLocs.Items.Clear()
        cmbTCLocs.Items.AddRange(Names.ToArray)
        cmbAC_Cat.Items.Clear()
        cmbAC_Cat.Items.Add("Basic")
        cmbAC_Cat.Items.AddRange(Names.ToArray)
        cmbStorage_Loc.Items.Clear()
        cmbStorage_Loc.Items.AddRange(Names.ToArray)
        cmbStorage_MA.Items.Clear()
        ' The storage account combo lists master account titles rather than location names.
        cmbStorage_MA.Items.AddRange(IDSS.Master_Account.MA_Mgr.get_MA_Title_List.ToArray)

        ' The hidden ID column keeps each location's ID_String, which the remove menu and the
        ' double-click handler read back. Location and Master hold what Refresh_Assigned_Locations
        ' writes for display.
        gxAssigned_Locations.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxAssigned_Locations.RootTable.Columns.Add("ID").Visible = False
        gxAssigned_Locations.RootTable.Columns.Add("Location")
        gxAssigned_Locations.RootTable.Columns.Add("Master")
        gxPayroll.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In {"Title", "Amount", "Labor Type", "Call Source", "TCs", "Services"}
            gxPayroll.RootTable.Columns.Add(c)
        Next
        gxStored.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In {"Name", "ID", "EID", "Locations Assigned", "Stored By", "Stored On", "PID", "Loc ID", "PUID"}
            ' PID, Loc ID and PUID are added but hidden, so rows can carry those values without
            ' showing them; every other column is visible.
            gxStored.RootTable.Columns.Add(c).Visible = Not {"PID", "Loc ID", "PUID"}.Contains(c)
        Next

        ' The skill sets and the access v2 tabs hold their own controls.
        uc_SkillSets = New ucAssignments With {.Name = "ucSkillSets", .Dock = DockStyle.Fill}
        tpSkillSets.Controls.Add(uc_SkillSets)
        uc_Access = New uc_Access_Assignment With {.Dock = DockStyle.Fill}
        tpAccessV2.Controls.Add(uc_Access)
        Log_Lookup = New uc_Logs(uc_Logs.LModes.Personnel) With {.Dock = DockStyle.Fill}
        tpChanges.Controls.Add(Log_Lookup)

        ' These engine events outlive the control. The handlers stay attached, and keep this
        ' control reachable, until Cleanup removes them. Both handlers marshal to the UI thread
        ' with Invoke or BeginInvoke before touching any control.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        AddHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

        ' Checking rbChangeCurrent first puts the screen in edit mode, so Update_Addnew below
        ' hides the add button. Refresh_Personnel_List then runs because isSetup is already true.
        rbChangeCurrent.Checked = True
        Clear_Screen()
        Update_Addnew()
        Refresh_Personnel_List()
    End Sub

    ''' <summary>
    ''' Limits the list to the personnel stored under the locations of this master account.
    ''' </summary>
    Friend Sub MA_Force(MA As IDSS.Master_Account.Master_Account__Detail)
        ' Before Load, only the account and the flag are stored. After Load, the list is searched
        ' again at once under the new account.
        Selected_MA = MA
        _MA_Forced = True
        If isSetup Then Refresh_Personnel_List()
    End Sub

    ''' <summary>
    ''' The owner calls this before discarding the control; until then the engine events keep
    ''' calling it. It may also run before Load, because the child controls are checked for Nothing
    ''' and removing a handler that was never added does nothing.
    ''' </summary>
    Friend Sub Cleanup()
        Search__Stop = True
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
        RemoveHandler IDSS.WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data
        If Not IsNothing(uc_Access) Then uc_Access.Shutdown()
        If Not IsNothing(uc_SkillSets) Then uc_SkillSets.Shutdown()
    End Sub

    ''' <summary>
    ''' Runs on whatever thread raises the engine event. Invoke waits until the UI thread has
    ''' handled the response. Any exception, including one from invoking on a closed control, is
    ''' logged instead of being passed back to the engine.
    ''' </summary>
    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> My_ID Then Exit Sub
            Me.Invoke(New Connection__Response__ActionDel(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record(ex, "Response", FILE_TAG, False)
        End Try
    End Sub
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        ' 5111 is the save request that Save_Person sends. The named cases answer the
        ' device-profile, storage-search and unstore requests. Any header not listed is ignored.
        Select Case r.header
            Case 5111
                ' The saved record comes back through the sync (1020); here only the button is reset.
                If r.Result_to_Boolean Then
                    buttUpdate.Text = "Saved"
                    buttAddNew.Enabled = True
                Else
                    buttUpdate.Text = "Failed to Save"
                    buttUpdate.Enabled = True
                    buttAddNew.Enabled = True
                End If
            Case srv_IDSS_Enums.IDSS_Requests.Settings__Profile_Request
                ' The phone's answer to buttAnalyse_Device: its device profile.
                If Not String.IsNullOrEmpty(r.Results) Then
                    ' A non-empty profile opens in its own report form; an empty result shows
                    ' nothing.
                    Dim f As New frm_Personnel__Device_Report(r.Results)
                    f.Show()
                End If
            Case srv_IDSS_Enums.IDSS_Requests.Store__Query
                ' The stored people of the searched master account; the search locked the tab.
                Stored__Decompile(r.Results)
                ' The split container, search button and filter box are enabled again only after
                ' the result has been shown.
                SplitContainer1.Enabled = True
                buttStorage_Search.Enabled = True
                txtStorage_Filter.Enabled = True
            Case srv_IDSS_Enums.IDSS_Requests.Store__UnStore
                ' The restored person comes back through the sync (1020); the list is searched again.
                SplitContainer1.Enabled = True
                ' A failed restore unlocks the tab without searching again, so the stored list
                ' stays as it was.
                If r.Result_to_Boolean Then Storage__Search()
            Case 5113
                If r.Result_to_Boolean Then
                    Personnel_Action_Update_Center(0)
                Else
                    Personnel_Action_Update_Failed()
                End If
        End Select
    End Sub
    Private Sub Connection__New_Data(e As IDSS.WCF_Engine.New_Data__Details)
        ' A changed or deleted person (sync 1020/1021) refreshes the list.
        If e.header <> 1020 AndAlso e.header <> 1021 Then Exit Sub
        Try
            ' BeginInvoke does not wait, so the engine thread is not held up. If the control has
            ' no handle or is closed, the exception is swallowed and the refresh is skipped.
            Me.BeginInvoke(New MethodInvoker(AddressOf Refresh_Personnel_List))
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Personnel List"
    ''' <summary>
    ''' Copies the filter boxes for the search thread and starts it; a search already running starts
    ''' over with the new filters.
    ''' </summary>
    Private Sub Refresh_Personnel_List()
        ' Before Load has run there is nothing to filter.
        If Not isSetup Then Exit Sub
        ' The search thread reads only these copied values and never the controls, since controls
        ' may only be read on the UI thread. An empty location or title box is sent as *ALL*.
        Search__Settings__New._cmbFilter_Location = If(cmbFilter_Location.Text = "", "*ALL*", cmbFilter_Location.Text)
        Search__Settings__New._cmbFilter_MasterLoc = cmbFilter_MasterLoc.Text
        Search__Settings__New._txtFilter = txtFilter.Text.Trim
        Search__Settings__New._txtIDFilter = txtIDFilter.Text.Trim
        Search__Settings__New._txtFilterCenter = txtFilterCenter.Text.Trim
        Search__Settings__New._cbNoDispatchers = cbNoDispatchers.Checked
        Search__Settings__New._txtHouseFilter = txtHouseFilter.Text.Trim
        Search__Settings__New._txtFilterEmail = txtFilterEmail.Text.Trim
        Search__Settings__New._cbMainCenters = cbMainCenters.Checked
        Search__Settings__New._cbCentex_Houston = cbCentex_Houston.Checked
        Search__Settings__New._cmbHideFilter = cmbHideFilter.Text
        Search__Settings__New._cmbFilter_Title = If(cmbFilter_Title.Text = "", "*ALL*", cmbFilter_Title.Text)
        Search__Settings__New._txtEverythingSearch = txtEverythingSearch.Text

        ' Only one search thread runs at a time. Search_Active is set before the thread starts, so
        ' a call made while it runs only raises Search__ReStart after updating the copied filters.
        If Search_Active Then
            Search__ReStart = True
            Exit Sub
        End If
        Search_Active = True
        ' A list closed while it refreshes ends the refresh, as its Invoke calls then throw.
        Dim th As New Threading.Thread(Sub()
                                           Try
                                               Refresh_Personnel__Thread()
                                           Catch ex As InvalidOperationException When IsDisposed OrElse Not IsHandleCreated
                                           End Try
                                       End Sub) With {.IsBackground = True}
        th.Start()
    End Sub
    ''' <summary>
    ''' Start disables the refresh button and Finished enables it again, so the button stays greyed
    ''' for the whole refresh.
    ''' </summary>
    Private Sub Refresh_Personnel__Start()
        buttRefresh.Enabled = False
    End Sub
    Private Sub Refresh_Personnel__Reset()
        ' BeginUpdate and EndUpdate stop the list from repainting while it is emptied.
        lvPersonnel.BeginUpdate()
        lvPersonnel.Items.Clear()
        lvPersonnel.EndUpdate()
    End Sub
    ''' <summary>
    ''' Its signature matches Refresh_Personnel__InsertDelegate, so items can be added one at a time
    ''' through Invoke.
    ''' </summary>
    Private Sub Refresh_Personnel__Insert(ByVal item As ListViewItem)
        lvPersonnel.Items.Add(item)
    End Sub
    Private Sub Refresh_Personnel__Finished()
        buttRefresh.Enabled = True
        ' The tab title counts the listed items; with 42 people listed it reads Search (42).
        tpSearch.Text = "Search (" & lvPersonnel.Items.Count & ")"
    End Sub
#End Region

#Region "Screen"
    ''' <summary>
    ''' Add-new mode clears the record; the buttons follow the mode and the rights.
    ''' </summary>
    Private Sub Update_Addnew()
        ' Admins can always add; other users need the Personnel access level.
        Dim CanAdd As Boolean = I_Admin OrElse Check_My_Access(Access_Levels.Personnel)
        ' Both buttons sit in one place; the mode shows one of them.
        buttAddNew.Visible = rbAddNew.Checked
        txtID.ReadOnly = Not rbAddNew.Checked   ' the System ID is typed for a new person only
        ' The save button shows only in change mode, and only while a person is selected.
        buttUpdate.Visible = Not rbAddNew.Checked AndAlso Not IsNothing(Selected_Per)
        If rbAddNew.Checked Then
            ' Adding needs the right plus a name and a title. The System ID and its uniqueness are
            ' checked only when the button is clicked.
            buttAddNew.Enabled = CanAdd AndAlso txtName.Text.Trim <> "" AndAlso cmbTitle.Text <> ""
            buttUpdate.Enabled = False
            buttDelete.Enabled = False
            buttStoreEmp.Enabled = False
        Else
            buttAddNew.Enabled = False
            ' Deleting needs a selected person and either admin rights or the delete access level.
            ' Storing and disabling follow the same rule.
            buttDelete.Enabled = Not IsNothing(Selected_Per) AndAlso (I_Admin OrElse Check_My_Access(Access_Levels.Personnel_Delete))
            buttStoreEmp.Enabled = buttDelete.Enabled
            buttDisableTech.Enabled = buttDelete.Enabled
        End If
    End Sub

    ''' <summary>
    ''' Shows Selected_Per on the details tabs and opens tab target_Tab of tbPersonnel.
    ''' </summary>
    Private Sub Fill_Screen(ByVal target_Tab As Integer)
        ' Clear_Screen runs first so that no value of the previous person survives. With no person
        ' selected, the screen is left cleared.
        Clear_Screen()
        If IsNothing(Selected_Per) Then Exit Sub
        ' The boxes below are written without focus, so Detail_TextChanged and
        ' cbHideFromSchedule_Changed, which act only for a focused control, do not mark the record
        ' as changed.
        Hold_While_Load = True
        With Selected_Per
            tpDetail.Text = "Details - " & .Display_Name
            txtName.Text = .Display_Name
            txtNameFirst.Text = .Name_First
            txtNameLast.Text = .Name_Last
            txtTitle.Text = .Title
            txtID.Text = .ID
            txtDID.Text = .Displayed_ID
            txtUID.Text = .UID.ToString
            txtEmpID.Text = .Emp_ID.ToString
            txtNickName.Text = .Call_Sign
            cmbTitle.Text = IDSS.Personnel.Mgr.GetJob(.JobTitle)
            cbInvis.Checked = .Invisible
            cbBlockView.Checked = .InActive
            txtHouse.Text = .House
            txtLoginName.Text = .Login_Name
            txtJOBOXID.Text = .LANMENIX_ID
            cbLanmenixUser.Checked = Not String.IsNullOrEmpty(.LANMENIX_ID)
            lanmenix__txtFee.Text = .LANMENIX_Fee.ToString
            cbHideFromSchedule.Checked = .Hide_From_Schedule
            cbTrace_User.Checked = .Trace_Logs
            cbOpt_Operations.Checked = .Opt_Operations
            cbOpt_Accounting.Checked = .Opt_AccReports
            ' A stored color of 0 means none and is shown as act_buttRefreshAct's color.
            ' Get_Screen treats that same color as unset and then leaves Techs_Color_Int as it
            ' was.
            buttTechColor.BackColor = If(.Techs_Color_Int = 0, act_buttRefreshAct.BackColor, Color.FromArgb(.Techs_Color_Int))
            buttCenter.Enabled = True
            buttCenter.Text = If(String.IsNullOrEmpty(.Dispatch_Center), "Set Center", .Dispatch_Center)
            ' The master location is looked up by Loc_ID; an unknown one leaves the combo empty.
            Dim ML = IDSS.Location.Locations.Get_Location(.Master_Location_New)
            cmbMasterLocation.Text = If(IsNothing(ML), "", ML.Loc_Name__Full)

            txtWorkNum.Text = .Contact_Work
            txtHomeNum.Text = .Contact_Home
            txtPerNum.Text = .Contact_Per
            txtEmail.Text = .Contact_Email
            ' Index 0 is Nothing so that box i pairs with OutBound(i) for i from 1 to 4.
            ' Get_Screen builds the same arrays to write the values back.
            Dim Pages() As TextBox = {Nothing, txtPaging1, txtPaging2, txtPaging3, txtPaging4}
            Dim Used() As CheckBox = {Nothing, cbPageAUsed1, cbPageAUsed2, cbPageAUsed3, cbPageAUsed4}
            Dim Types() As CheckBox = {Nothing, cbPageA1Type, cbPageA2Type, cbPageA3Type, cbPageA4Type}
            For i As Integer = 1 To 4
                Pages(i).Text = .OutBound(i)
                Used(i).Checked = .OutBound_Used(i)
                ' Any nonzero type counts as checked. Get_Screen writes back 1 or 0, so any other
                ' nonzero value becomes 1 on the next save.
                Types(i).Checked = .OutBound_Type(i) <> 0
            Next
            cbAlert_Pulsar.Checked = .Alert_Updates
            cbAlert_Outage.Checked = .Alert_Emergency
            cbBlockTech.Checked = .Block_CDU
            cbBlockLP.Checked = .Block_LP
            cbBlockLS.Checked = .Block_LS
            cbBlockMessages.Checked = .Block_Msg
            txtGPS_Device.Text = If(.GPS__Device_ID = 0, "", .GPS__Device_ID.ToString)
            cbGPS_Enable.Checked = .GPS__Active

            With .Payroll
                ' The 56 values must stay in Payroll_Boxes' order: nine time-code groups of five
                ' (indexes 0 to 44), then GOA through Taxable_Income (indexes 45 to 55). A shorter
                ' array throws in the loop below, and a reordered one puts amounts in the wrong
                ' boxes.
                Dim Pay() As String = {.Core_TC1, .Core_TC2, .Core_TC3, .Core_TC4, .Core_TC5, .Account_TC1, .Account_TC2, .Account_TC3, .Account_TC4, .Account_TC5,
                                       .Core_Tire_TC1, .Core_Tire_TC2, .Core_Tire_TC3, .Core_Tire_TC4, .Core_Tire_TC5, .MedDuty_TC1, .MedDuty_TC2, .MedDuty_TC3, .MedDuty_TC4, .MedDuty_TC5,
                                       .Account_Tire_TC1, .Account_Tire_TC2, .Account_Tire_TC3, .Account_Tire_TC4, .Account_Tire_TC5, .EDU_CDU_TC1, .EDU_CDU_TC2, .EDU_CDU_TC3, .EDU_CDU_TC4, .EDU_CDU_TC5,
                                       .EDU_Pick_TC1, .EDU_Pick_TC2, .EDU_Pick_TC3, .EDU_Pick_TC4, .EDU_Pick_TC5, .Pick_TC1, .Pick_TC2, .Pick_TC3, .Pick_TC4, .Pick_TC5,
                                       .Labor_TC1, .Labor_TC2, .Labor_TC3, .Labor_TC4, .Labor_TC5,
                                       .GOA, .OOA, .HolHaz, .Pick, .Dead, .LS, .Labor, .Parts, .CDU_EDU, .Pick_EDU, .Taxable_Income}
                Dim Boxes() As TextBox = Payroll_Boxes()
                ' The loop runs over the box count, so Pay must have at least that many entries.
                For i As Integer = 0 To Boxes.Length - 1
                    Boxes(i).Text = Pay(i)
                Next
            End With
            ' The non-taxable share is 100 minus the taxable box, so 30 shows 70%. Val reads the
            ' leading digits, so 30% gives the same result; a blank box leaves the share blank.
            txtNonTaxable.Text = If(txtTaxable.Text.Trim = "", "", (100 - Val(txtTaxable.Text)) & "%")

            .Decompile_Payroll_Settings()
            ' The items are copied into Payroll_Pro_Items, the working list that the grid, the
            ' menus and Get_Screen use.
            Payroll_Pro_Items.Clear()
            Payroll_Pro_Items.AddRange(.Payroll_Pro_List)
            Refresh__Payroll_Pro_Settings()

            ' Assigned locations: Location holds their ID_Strings, each closed by "*".
            Assigned_Locations.Clear()
            ' Nothing is read as empty. The loop ends only because Cut shortens s. Blank and
            ' repeated IDs are skipped, so A*A**B* gives A and B.
            Dim s As String = If(.Location, "")
            Do Until String.IsNullOrEmpty(s)
                Dim sID As String = Cut(s, "*").Trim
                If sID <> "" AndAlso Not Assigned_Locations.Contains(sID) Then Assigned_Locations.Add(sID)
            Loop
            Refresh_Assigned_Locations()

            App_Settings__Show(.Mobile_Settings)
            Log_Lookup.Setup(.UID, .Display_Name)
        End With
        Hold_While_Load = False
        buttUpdate.Enabled = False
        buttUpdate.Text = "Save Changes"
        Update_Addnew()
        ' A target of -1, or any index past the last tab, leaves the current tab selected.
        If target_Tab >= 0 AndAlso target_Tab < tbPersonnel.TabCount Then tbPersonnel.SelectedIndex = target_Tab
    End Sub

    ''' <summary>
    ''' The payroll boxes in the order Fill_Screen and Get_Screen pair them with strucPer_PayRoll.
    ''' </summary>
    Private Function Payroll_Boxes() As TextBox()
        ' Fill_Screen, Get_Screen and buttExportPayroll_Click all pair boxes with values or labels
        ' by position. A box added here must be added at the same position in all three.
        Return {txtCoreTC1, txtCoreTC2, txtCoreTC3, txtCoreTC4, txtCoreTC5, txtAccountTC1, txtAccountTC2, txtAccountTC3, txtAccountTC4, txtAccountTC5,
                txtTireTC1, txtTireTC2, txtTireTC3, txtTireTC4, txtTireTC5, txtMedDutyTC1, txtMedDutyTC2, txtMedDutyTC3, txtMedDutyTC4, txtMedDutyTC5,
                txtATireTC1, txtATireTC2, txtATireTC3, txtATireTC4, txtATireTC5, txtEDUCDUTC1, txtEDUCDUTC2, txtEDUCDUTC3, txtEDUCDUTC4, txtEDUCDUTC5,
                txtEDUPickTC1, txtEDUPickTC2, txtEDUPickTC3, txtEDUPickTC4, txtEDUPickTC5, txtPickTC1, txtPickTC2, txtPickTC3, txtPickTC4, txtPickTC5,
                txtLaborTC1, txtLaborTC2, txtLaborTC3, txtLaborTC4, txtLaborTC5,
                txtGOA, txtOOA, txtHolHaz, txtPick, txtDead, txtLS, txtLabor, txtParts, txtCDUEDU, txtPickEDU, txtTaxable}
    End Function

    ''' <summary>
    ''' Exports the shown person's payroll boxes, each beside its label: the nine time-code groups
    ''' (TC1 to TC5 each), then the single boxes, in Payroll_Boxes' order.
    ''' </summary>
    Private Sub buttExportPayroll_Click(sender As Object, e As EventArgs) Handles buttExportPayroll.Click
        ' Nine group labels, one per five time codes, then eleven labels for the single boxes. Box
        ' i below 45 is named by Heads(i \ 5) and TC(i Mod 5 + 1), so box 12 is group 2, TC3. From
        ' 45 on, box i uses Heads(i - 36), so box 45 takes label 9 and box 55 takes label 19.
        Dim Heads() As Label = {Label19, Label36, Label30, Label42, Label60, Label67, Label73, Label138, Label145,
                                Label43, Label46, Label45, Label47, Label44, Label51, Label53, Label52, Label48, Label49, Label86}
        Dim Boxes() As TextBox = Payroll_Boxes()
        Dim lv As New ListView
        lv.Columns.Add("Pay")
        lv.Columns.Add("Amount")
        For i As Integer = 0 To Boxes.Length - 1
            ' Labels show && for an ampersand, and this turns it back into a single & for the
            ' export.
            lv.Items.Add(If(i < 45, Heads(i \ 5).Text.Replace("&&", "&") & " TC" & (i Mod 5 + 1), Heads(i - 36).Text)).SubItems.Add(Boxes(i).Text)
        Next
        IDSS.Export_PHASEOUT.v2(lv, "Payroll", txtName.Text, "")
    End Sub

    ''' <summary>
    ''' The record as the screen shows it: a copy of Selected_Per (or a new record) with the screen's
    ''' values written over it.
    ''' </summary>
    Private Function Get_Screen(ByVal isNew As Boolean) As IDSS.Personnel.Personnel__Detail
        Dim p As New IDSS.Personnel.Personnel__Detail
        If Not isNew AndAlso Not IsNothing(Selected_Per) Then
            p.Decompile_v5(Selected_Per.Compile_v5)
        Else
            ' A new record gets a fresh UID and Selected_MA's AutoNum, or the signed-in user's
            ' MA_ID when no account is set.
            p.UID = Guid.NewGuid
            p.MA_ID = If(IsNothing(Selected_MA), My_Settings.MeMe.MA_ID, Selected_MA.AutoNum)
        End If
        With p
            .Display_Name = txtName.Text.Trim
            .Name_First = txtNameFirst.Text.Trim
            .Name_Last = txtNameLast.Text.Trim
            .Title = txtTitle.Text.Trim
            ' The System ID is taken only for a new record, so an existing person's ID never
            ' changes here.
            If isNew Then .ID = txtID.Text.Trim
            .Displayed_ID = txtDID.Text.Trim
            .Call_Sign = txtNickName.Text.Trim
            .JobTitle = IDSS.Personnel.Mgr.GetJob_Num(cmbTitle.Text)
            .Invisible = cbInvis.Checked
            .InActive = cbBlockView.Checked
            .House = txtHouse.Text.Trim
            ' With the user box unchecked, the ID is cleared whatever txtJOBOXID holds.
            .LANMENIX_ID = If(cbLanmenixUser.Checked, txtJOBOXID.Text.Trim, "")
            .LANMENIX_Fee = sDecimal(lanmenix__txtFee.Text)
            .Hide_From_Schedule = cbHideFromSchedule.Checked
            .Trace_Logs = cbTrace_User.Checked
            .Opt_Operations = cbOpt_Operations.Checked
            .Opt_AccReports = cbOpt_Accounting.Checked
            ' Only a color other than the default is written; picking the default color again
            ' keeps the old value.
            If buttTechColor.BackColor <> act_buttRefreshAct.BackColor Then .Techs_Color_Int = buttTechColor.BackColor.ToArgb
            ' An unknown or empty master location name leaves both master fields as they were
            ' copied from the record.
            Dim ML = IDSS.Location.Locations.Get_Location__By_FullName(cmbMasterLocation.Text)
            If Not IsNothing(ML) Then
                .Master_Location_New = ML.Loc_ID
                .Master_Location = ML.ID_Num
            End If

            .Contact_Work = txtWorkNum.Text.Trim
            .Contact_Home = txtHomeNum.Text.Trim
            .Contact_Per = txtPerNum.Text.Trim
            .Contact_Email = txtEmail.Text.Trim
            Dim Pages() As TextBox = {Nothing, txtPaging1, txtPaging2, txtPaging3, txtPaging4}
            Dim Used() As CheckBox = {Nothing, cbPageAUsed1, cbPageAUsed2, cbPageAUsed3, cbPageAUsed4}
            Dim Types() As CheckBox = {Nothing, cbPageA1Type, cbPageA2Type, cbPageA3Type, cbPageA4Type}
            For i As Integer = 1 To 4
                .OutBound(i) = Pages(i).Text.Trim
                .OutBound_Used(i) = Used(i).Checked
                .OutBound_Type(i) = If(Types(i).Checked, 1, 0)
            Next
            .Alert_Updates = cbAlert_Pulsar.Checked
            .Alert_Emergency = cbAlert_Outage.Checked
            .Block_CDU = cbBlockTech.Checked
            .Block_LP = cbBlockLP.Checked
            .Block_LS = cbBlockLS.Checked
            .Block_Msg = cbBlockMessages.Checked
            .GPS__Device_ID = sLong(txtGPS_Device.Text)
            .GPS__Active = cbGPS_Enable.Checked

            Dim B() As TextBox = Payroll_Boxes()
            ' v(i) is box i of Payroll_Boxes, trimmed; the numbers below are that array's
            ' positions.
            Dim v As Func(Of Integer, String) = Function(i) B(i).Text.Trim
            With .Payroll
                .Core_TC1 = v(0) : .Core_TC2 = v(1) : .Core_TC3 = v(2) : .Core_TC4 = v(3) : .Core_TC5 = v(4)
                .Account_TC1 = v(5) : .Account_TC2 = v(6) : .Account_TC3 = v(7) : .Account_TC4 = v(8) : .Account_TC5 = v(9)
                .Core_Tire_TC1 = v(10) : .Core_Tire_TC2 = v(11) : .Core_Tire_TC3 = v(12) : .Core_Tire_TC4 = v(13) : .Core_Tire_TC5 = v(14)
                .MedDuty_TC1 = v(15) : .MedDuty_TC2 = v(16) : .MedDuty_TC3 = v(17) : .MedDuty_TC4 = v(18) : .MedDuty_TC5 = v(19)
                .Account_Tire_TC1 = v(20) : .Account_Tire_TC2 = v(21) : .Account_Tire_TC3 = v(22) : .Account_Tire_TC4 = v(23) : .Account_Tire_TC5 = v(24)
                .EDU_CDU_TC1 = v(25) : .EDU_CDU_TC2 = v(26) : .EDU_CDU_TC3 = v(27) : .EDU_CDU_TC4 = v(28) : .EDU_CDU_TC5 = v(29)
                .EDU_Pick_TC1 = v(30) : .EDU_Pick_TC2 = v(31) : .EDU_Pick_TC3 = v(32) : .EDU_Pick_TC4 = v(33) : .EDU_Pick_TC5 = v(34)
                .Pick_TC1 = v(35) : .Pick_TC2 = v(36) : .Pick_TC3 = v(37) : .Pick_TC4 = v(38) : .Pick_TC5 = v(39)
                .Labor_TC1 = v(40) : .Labor_TC2 = v(41) : .Labor_TC3 = v(42) : .Labor_TC4 = v(43) : .Labor_TC5 = v(44)
                .GOA = v(45) : .OOA = v(46) : .HolHaz = v(47) : .Pick = v(48) : .Dead = v(49) : .LS = v(50) : .Labor = v(51) : .Parts = v(52)
                ' CByte rounds to a whole number and throws OverflowException for values below 0
                ' or above 255.
                .CDU_EDU = v(53) : .Pick_EDU = v(54) : .Taxable_Income = CByte(Val(v(55)))   ' a blank box is 0
            End With

            Dim sSettings As String = ""
            For Each item In Payroll_Pro_Items
                sSettings &= item.Compile
            Next
            .Payroll_Settings = sSettings

            ' Each ID is closed by *, the form Fill_Screen splits; an empty list gives an empty
            ' string.
            Dim sLocs As String = ""
            For Each sID In Assigned_Locations
                sLocs &= sID & "*"
            Next
            .Location = sLocs

            ' The string is rebuilt from the boxes alone, so only entries named after the current
            ' controls are kept.
            .Mobile_Settings = App_Settings__Get(.Mobile_Settings)
        End With
        Return p
    End Function

    ''' <summary>
    ''' The mobile app boxes (cbApp__*, cmbApp__*, txtApp__* and cmbSquareCC) are kept in
    ''' Mobile_Settings as "control name:value" entries, each closed by "*".
    ''' </summary>
    Private Function App_Settings__Controls() As List(Of Control)
        ' Walk is declared before it is assigned so the lambda can call itself. It visits controls
        ' at any depth under tpMobileApp, such as boxes inside group boxes.
        Dim L As New List(Of Control)
        Dim Walk As Action(Of Control) = Nothing
        Walk = Sub(c As Control)
                   For Each cc As Control In c.Controls
                       ' The name prefixes decide what is stored. A renamed control drops out of
                       ' Mobile_Settings, and its old entry is no longer shown or saved.
                       If cc.Name.StartsWith("cbApp__") OrElse cc.Name.StartsWith("cmbApp__") OrElse cc.Name.StartsWith("txtApp__") OrElse cc.Name = "cmbSquareCC" Then L.Add(cc)
                       Walk(cc)
                   Next
               End Sub
        Walk(tpMobileApp)
        Return L
    End Function
    Private Sub App_Settings__Show(ByVal s As String)
        Dim Values As New Dictionary(Of String, String)
        ' Nothing reads as empty. Each entry is cut at * and then at :, so cbApp__Void:True* sets
        ' Values(cbApp__Void) to True. A later entry with the same name overwrites an earlier one,
        ' and an entry with an empty name is ignored.
        s = If(s, "")
        Do Until String.IsNullOrEmpty(s)
            Dim sEntry As String = Cut(s, "*")
            Dim sName As String = Cut(sEntry, ":")
            If sName <> "" Then Values(sName) = sEntry
        Loop
        ' Controls with no entry keep whatever value they hold. Checkboxes go through sBool; other
        ' controls take the text as stored.
        For Each c In App_Settings__Controls()
            If Not Values.ContainsKey(c.Name) Then Continue For
            If TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = sBool(Values(c.Name))
            Else
                c.Text = Values(c.Name)
            End If
        Next
        ' The group boxes offer this master account's pricing groups, vehicles and invoice books.
        If Not IsNothing(Selected_MA) Then
            For Each pg In IDSS.Pricing.Pricing_Groups
                If pg.MA_ID = Selected_MA.AutoNum Then
                    cmbApp__Pricing_Group.Items.Add(pg.Title)
                    ' Each combo shows the title whose AutoNum equals the number in its txtApp__
                    ' box. Those boxes are what App_Settings__Get saves; the combos themselves are
                    ' skipped there.
                    If pg.AutoNum.ToString = txtApp__Pricing_Group.Text Then cmbApp__Pricing_Group.Text = pg.Title
                End If
            Next
            For Each vg In IDSS.Vehicles.Vehicle_List
                If vg.MA_ID = Selected_MA.AutoNum Then
                    cmbApp__Vehicle_Group.Items.Add(vg.Title)
                    If vg.AutoNum.ToString = txtApp__Vehicle_Group.Text Then cmbApp__Vehicle_Group.Text = vg.Title
                End If
            Next
            For Each ib In IDSS.EI.Invoice_Books.Invoice_Book_List
                If ib.MA_ID = Selected_MA.AutoNum Then
                    cmbApp__Invoicing_Book.Items.Add(ib.Title)
                    If ib.AutoNum.ToString = txtApp__Invoice_Group.Text Then cmbApp__Invoicing_Book.Text = ib.Title
                End If
            Next
        End If
        Refresh_App_Digital_Check()
    End Sub
    Private Function App_Settings__Get(ByVal sOld As String) As String
        Dim s As String = ""
        For Each c In App_Settings__Controls()
            ' The three group combos are skipped because their choice is kept through the matching
            ' txtApp__ boxes.
            If c Is cmbApp__Pricing_Group OrElse c Is cmbApp__Vehicle_Group OrElse c Is cmbApp__Invoicing_Book Then Continue For
            ' A checkbox is saved as True or False. Text loses every * and :, the two separators,
            ' so a:b*c is saved as abc.
            Dim v As String = If(TypeOf c Is CheckBox, CType(c, CheckBox).Checked.ToString, c.Text.Replace("*", "").Replace(":", ""))
            s &= c.Name & ":" & v & "*"
        Next
        Return s
    End Function

    ''' <summary>
    ''' The Master mark follows Selected_Per's stored master location, not cmbMasterLocation, so it
    ''' changes only when a saved record is shown again. With no person selected, no row is marked.
    ''' </summary>
    Private Sub Refresh_Assigned_Locations()
        gxAssigned_Locations.ClearItems()
        Dim Master As String = ""
        If Not IsNothing(Selected_Per) Then
            Dim ML = IDSS.Location.Locations.Get_Location(Selected_Per.Master_Location_New)
            If Not IsNothing(ML) Then Master = ML.ID_String
        End If
        For Each sID In Assigned_Locations
            Dim L As IDSS.Location.Location__Detail = Nothing
            For Each oLoc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
                ' Each ID is found by walking the location list. An ID that matches no location is
                ' shown as the ID followed by (Unknown) and stays in the list.
                If oLoc.ID_String = sID Then L = oLoc : Exit For
            Next
            Dim r As Janus.Windows.GridEX.GridEXRow = gxAssigned_Locations.AddItem
            r.BeginEdit()
            r.Cells("ID").Value = sID
            r.Cells("Location").Value = If(IsNothing(L), sID & " (Unknown)", L.Loc_Name__Full)
            r.Cells("Master").Value = If(sID = Master, "Master", "")
            r.EndEdit()
        Next
        gxAssigned_Locations.AutoSizeColumns()
    End Sub

    ''' <summary>
    ''' Takes the location picked in the location filter off every person whose ID is given, saving
    ''' each changed record.
    ''' </summary>
    Private Sub Strip_Location__Thread(ByVal oIDs As Object)
        ' Runs on a worker thread. The combo is read through Invoke, which waits, and messages are
        ' shown through BeginInvoke.
        Dim sLocName As String = ""
        Me.Invoke(Sub() sLocName = cmbFilter_Location.Text)
        Dim L = IDSS.Location.Locations.Get_Location__By_FullName(sLocName)
        If IsNothing(L) Then
            Me.BeginInvoke(Sub() MessageBox.Show("Pick the location to strip in the location filter first.", "Strip Location"))
            Exit Sub
        End If
        Dim cnt As Integer = 0
        ' Each given ID is looked up with Get_Per; unknown IDs and people without the location are
        ' skipped.
        For Each sID As String In CType(oIDs, String())
            Dim p As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(sID)
            ' The * put in front makes only whole IDs match. For Location 12*7* and ID 2, the test
            ' looks for *2* in *12*7* and finds none.
            If IsNothing(p) OrElse Not ("*" & p.Location).Contains("*" & L.ID_String & "*") Then Continue For
            Dim x As New IDSS.Personnel.Personnel__Detail
            x.Decompile_v5(p.Compile_v5)
            ' The removal works on the same padded string: *12*7* with ID 7 becomes *12*, and
            ' Substring(1) drops the added * to leave 12*.
            x.Location = ("*" & x.Location).Replace("*" & L.ID_String & "*", "*").Substring(1)
            ' Sent as the same save request that Save_Person builds, with the history from
            ' Get_Changes. Each answer comes back as a 5111 response carrying this page's ID and
            ' sets buttUpdate's text.
            IDSS.WCF_Engine.SendData(5111, IDSS.WCF_Engine.Sections.Personnel, x.Master_Location_New, My_ID, {x.Compile_v5, "False", IDSS.Personnel.Mgr.Get_Changes(x, p)}, Nothing, Nothing)
            cnt += 1
        Next
        ' cnt counts save requests sent, not saves confirmed.
        Me.BeginInvoke(Sub() MessageBox.Show(cnt & " personnel stripped of " & L.Loc_Name__Full, "Strip Location"))
    End Sub
#End Region

#Region "Save, add, delete"
    ''' <summary>
    ''' Saves, deletes, storing, disabling and location changes all send request 5111 tagged with
    ''' My_ID. The request carries the compiled record, True or False for a new record, and the
    ''' history text. The reply reaches the 5111 case of Connection__Response__Action, and the saved
    ''' record itself arrives through sync 1020, which refreshes the list.
    ''' </summary>
    Private Sub Save_Person(ByVal p As IDSS.Personnel.Personnel__Detail, ByVal isNew As Boolean, ByVal sHistory As String)
        IDSS.WCF_Engine.SendData(5111, IDSS.WCF_Engine.Sections.Personnel, p.Master_Location_New, My_ID, {p.Compile_v5, isNew.ToString, sHistory}, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The history compares the screen's copy with the stored Selected_Per. The button stays
    ''' disabled until the 5111 reply.
    ''' </summary>
    Private Sub buttUpdate_Click(sender As Object, e As EventArgs) Handles buttUpdate.Click
        If IsNothing(Selected_Per) Then Exit Sub
        If txtName.Text.Trim = "" Then
            MessageBox.Show("A name is required.", "Personnel")
            Exit Sub
        End If
        Dim p = Get_Screen(False)
        buttUpdate.Enabled = False
        buttUpdate.Text = "Saving..."
        Save_Person(p, False, IDSS.Personnel.Mgr.Get_Changes(p, Selected_Per))
    End Sub
    ''' <summary>
    ''' The checks run in order: name and title, then a typed System ID, then that Get_Per finds no
    ''' person with that ID. The add button stays disabled until the 5111 reply enables it again.
    ''' </summary>
    Private Sub buttAddNew_Click(sender As Object, e As EventArgs) Handles buttAddNew.Click
        If txtName.Text.Trim = "" OrElse cmbTitle.Text = "" Then
            MessageBox.Show("A name and a title are required.", "Personnel")
            Exit Sub
        End If
        If txtID.Text.Trim = "" Then
            MessageBox.Show("A System ID is required.", "Personnel")
            txtID.Focus()
            Exit Sub
        End If
        If Not IsNothing(IDSS.Personnel.Mgr.Get_Per(txtID.Text.Trim)) Then
            MessageBox.Show("System ID " & txtID.Text.Trim & " is already in use.", "Personnel")
            txtID.Focus()
            Exit Sub
        End If
        Dim p = Get_Screen(True)
        buttAddNew.Enabled = False
        Save_Person(p, True, Loggingx.Logger.Title_This("New Personnel", p.Display_Name))
    End Sub
    ''' <summary>
    ''' Deleting sends a copy of the stored record with Deleted status through the normal save, so
    ''' unsaved edits on the screen are not included.
    ''' </summary>
    Private Sub buttDelete_Click(sender As Object, e As EventArgs) Handles buttDelete.Click
        If IsNothing(Selected_Per) Then Exit Sub
        If MessageBox.Show("Delete " & Selected_Per.Display_Name & "?", "Personnel", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub
        Dim p As New IDSS.Personnel.Personnel__Detail
        p.Decompile_v5(Selected_Per.Compile_v5)
        p.Status = IDSS.Sync.Sync_Status.Deleted
        Save_Person(p, False, Loggingx.Logger.Title_This("Deleted", p.Display_Name))
    End Sub
    ''' <summary>
    ''' Storing is the same save with Archived status; Store__UnStore on the storage tab restores
    ''' the person.
    ''' </summary>
    Private Sub buttStoreEmp_Click(sender As Object, e As EventArgs) Handles buttStoreEmp.Click
        If IsNothing(Selected_Per) Then Exit Sub
        If MessageBox.Show("Put " & Selected_Per.Display_Name & " in storage?  Stored users can be restored from the storage tab.", "Personnel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Dim p As New IDSS.Personnel.Personnel__Detail
        p.Decompile_v5(Selected_Per.Compile_v5)
        p.Status = IDSS.Sync.Sync_Status.Archived
        Save_Person(p, False, Loggingx.Logger.Title_This("Stored", p.Display_Name))
    End Sub
    ''' <summary>
    ''' Only InActive and Invisible change from the stored record; unsaved screen edits are not
    ''' sent.
    ''' </summary>
    Private Sub buttDisableTech_Click(sender As Object, e As EventArgs) Handles buttDisableTech.Click
        If IsNothing(Selected_Per) Then Exit Sub
        If MessageBox.Show("Disable " & Selected_Per.Display_Name & "?  The user is set inactive and invisible.", "Personnel", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Dim p As New IDSS.Personnel.Personnel__Detail
        p.Decompile_v5(Selected_Per.Compile_v5)
        p.InActive = True
        p.Invisible = True
        Save_Person(p, False, IDSS.Personnel.Mgr.Get_Changes(p, Selected_Per))
    End Sub
#End Region

#Region "List and filters"
    Private Sub buttRefresh_Click(sender As Object, e As EventArgs) Handles buttRefresh.Click
        Refresh_Personnel_List()
    End Sub
    ''' <summary>
    ''' Each keystroke or check starts the search, or restarts the one already running with the
    ''' latest filters.
    ''' </summary>
    Private Sub Filter_Changed(sender As Object, e As EventArgs) Handles txtFilter.TextChanged, txtFilterCenter.TextChanged, txtEverythingSearch.TextChanged, cbNoDispatchers.CheckedChanged
        Refresh_Personnel_List()
    End Sub
    Private Sub txtFilterEmail_TextChanged(sender As Object, e As EventArgs) Handles txtFilterEmail.TextChanged
        ' An emptied box shows everyone again; otherwise the search waits for Enter (KeyDown).
        If txtFilterEmail.Text = "" Then Refresh_Personnel_List()
    End Sub
    ''' <summary>
    ''' Opens the details only when a person is already selected; this handler does not select one
    ''' itself.
    ''' </summary>
    Private Sub lvPersonnel_ItemActivate(sender As Object, e As EventArgs) Handles lvPersonnel.ItemActivate
        If IsNothing(Selected_Per) Then Exit Sub
        tcMain.SelectTab("tpDetail")
    End Sub
    Private Sub rbAddNew_CheckedChanged(sender As Object, e As EventArgs) Handles rbAddNew.CheckedChanged
        ' The handler also runs when the button is unchecked; that side is left to
        ' rbChangeCurrent_CheckedChanged.
        If Not rbAddNew.Checked Then Exit Sub
        ' A new record starts blank.
        Selected_Per = Nothing
        lvPersonnel.SelectedItems.Clear()
        Clear_Screen()
        Assigned_Locations.Clear()
        Payroll_Pro_Items.Clear()
        Refresh__Payroll_Pro_Settings()
        tpDetail.Text = "Details - New"
        tcMain.SelectTab("tpDetail")
        Update_Addnew()
    End Sub
    Private Sub rbChangeCurrent_CheckedChanged(sender As Object, e As EventArgs) Handles rbChangeCurrent.CheckedChanged
        Update_Addnew()
    End Sub
#End Region

#Region "Details"
    Private Sub Detail_TextChanged(sender As Object, e As EventArgs) Handles txtNameFirst.TextChanged, txtNameLast.TextChanged, txtTitle.TextChanged, txtWorkNum.TextChanged, txtJOBOXID.TextChanged,
                                                                             cmbApp__PPTCIgnore1.SelectedIndexChanged, cmbApp__PPTCIgnore2.SelectedIndexChanged, cmbApp__PPTCIgnore3.SelectedIndexChanged
        ' Only a focused control counts. Values written by Fill_Screen or other code do not mark
        ' the record as changed; only the user typing or picking does.
        If CType(sender, Control).Focused Then Changes_Made()
    End Sub
    ''' <summary>
    ''' CheckedChanged and MouseUp both lead here, and as above only a focused checkbox marks a
    ''' change.
    ''' </summary>
    Private Sub cbHideFromSchedule_Changed(sender As Object, e As EventArgs) Handles cbHideFromSchedule.CheckedChanged, cbHideFromSchedule.MouseUp
        If cbHideFromSchedule.Focused Then Changes_Made()
    End Sub
    Private Sub txtName_Enter(sender As Object, e As EventArgs) Handles txtName.Enter
        ' The display name is offered as "Last, First" from the two name boxes.
        If txtName.Text.Trim = "" AndAlso (txtNameFirst.Text.Trim <> "" OrElse txtNameLast.Text.Trim <> "") Then
            ' The comma and spaces are trimmed from both ends. Last B and first A give B, A; only
            ' a first name A gives A; only a last name B gives B.
            txtName.Text = (txtNameLast.Text.Trim & ", " & txtNameFirst.Text.Trim).Trim(","c, " "c)
        End If
    End Sub
    ''' <summary>
    ''' One message serves both EDU help buttons.
    ''' </summary>
    Private Sub buttCDUEDU_Click(sender As Object, e As EventArgs) Handles buttCDUEDU.Click, buttPickEDU.Click
        MessageBox.Show("EDU pay is paid when the tech educates the customer instead of doing the job (lockout or pick).  Enter an amount, or a percent such as 40%.", "EDU Pay")
    End Sub
    Private Sub buttLogRequest_Click(sender As Object, e As EventArgs) Handles buttLogRequest.Click
        ' The person's logged changes.
        If IsNothing(Selected_Per) Then Exit Sub
        tbPersonnel.SelectedTab = tpChanges
    End Sub
    Private Sub buttSchedule_Click(sender As Object, e As EventArgs) Handles buttSchedule.Click
        ' The schedule form is shown modeless, so this control stays usable.
        Dim f As New frm_Personnel_Schedule
        f.Show()
        f.BringToFront()
    End Sub
    Private Sub buttHelp_Click(sender As Object, e As EventArgs) Handles buttHelp.Click
        ' The help page opens in a web view form that is shown without waiting.
        Dim ucD As New frm_Discussion_WebView("http://support.example/personnel/personnel.htm", True, False)
        ucD.Visible = True
    End Sub
    Private Sub buttGPSHelp_MouseDown(sender As Object, e As MouseEventArgs) Handles buttGPSHelp.MouseDown
        ' The second argument is True only for a left-button press; any other button opens the
        ' same page with it False.
        Dim ucD As New frm_Discussion_WebView("http://support.example/personnel/gps.htm", e.Button = MouseButtons.Left, False)
        ucD.Visible = True
    End Sub
    ''' <summary>
    ''' Only a change made by the user while a profile is selected runs the profile selection
    ''' handler again, which reloads the lists for the new owner.
    ''' </summary>
    Private Sub cmbAC_Cat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAC_Cat.SelectedIndexChanged
        ' The profile lists follow the owner picked here.
        If cmbAC_Cat.Focused AndAlso lvProfiles.SelectedItems.Count > 0 Then lvProfiles_SelectedIndexChanged(lvProfiles, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Shows the time codes the picked location uses on the picked weekday: each service band with
    ''' its code and hours.
    ''' </summary>
    Private Sub TC_Lookup_Changed(sender As Object, e As EventArgs) Handles cmbDayOfWeek.SelectedIndexChanged, cmbTCLocs.SelectedIndexChanged
        ' The list is cleared first, so an unknown location or no weekday leaves it empty.
        lvTC.Items.Clear()
        Dim L = IDSS.Location.Locations.Get_Location__By_FullName(cmbTCLocs.Text)
        If IsNothing(L) OrElse cmbDayOfWeek.SelectedIndex < 0 Then Exit Sub
        ' The weekday combo's index is used as the index into each band's Days, so the combo's
        ' items must stay in the same order as Days.
        Dim iDay As Integer = cmbDayOfWeek.SelectedIndex
        For Each h As IDSS.Location.Service_Header__Detail In L.Services
            For Each d As mod_Location.TC_Service__Detail In h.Detail_List
                If Not d.Days(iDay) Then Continue For
                ' A band with a title shows as the header, a dash, then the band title; a band
                ' without a title shows the header alone.
                Dim li As ListViewItem = lvTC.Items.Add(h.Title & If(String.IsNullOrEmpty(d.Title), "", " - " & d.Title))
                li.SubItems.Add(d.Time_Code_ID.ToString)
                li.SubItems.Add(d.Time_Start.ToShortTimeString & " - " & d.Time_End.ToShortTimeString)
            Next
        Next
    End Sub
#End Region

#Region "Assigned locations"
    Private Sub gxAssigned_Locations_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAssigned_Locations.FormattingRow
        ' Group and header rows are skipped; only record rows marked Master get the yellow style.
        If e.Row.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub
        If CStr(e.Row.Cells("Master").Value) = "Master" Then e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle With {.BackColor = Color.LightYellow}
    End Sub
    Private Sub gxAssigned_Locations_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gxAssigned_Locations.MouseDoubleClick
        ' A double-click makes the location the person's master location.
        If gxAssigned_Locations.SelectedItems.Count = 0 Then Exit Sub
        ' The ID comes from the hidden ID column; an ID that matches no location changes nothing.
        Dim sID As String = CStr(gxAssigned_Locations.SelectedItems(0).GetRow.Cells("ID").Value)
        For Each oLoc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If oLoc.ID_String = sID Then
                ' Only the combo changes here. The record's master location and the grid's Master
                ' mark follow only after a save is shown again.
                cmbMasterLocation.Text = oLoc.Loc_Name__Full
                Changes_Made()
                Exit For
            End If
        Next
    End Sub
    Private Sub buttLocationsAssigned_Options_Click(sender As Object, e As EventArgs) Handles buttLocationsAssigned_Options.Click, buttLocationsAssigned_Options.MouseUp
        ' The menu is built fresh each time. Remove Selected is enabled only with a grid
        ' selection, and the all-locations item only with a master account.
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Add / Remove Locations", AddressOf menu__Assigned_Locations__Pick)
        cm.MenuItems.Add("Remove Selected", AddressOf menu__Assigned_Locations__Remove).Enabled = gxAssigned_Locations.SelectedItems.Count > 0
        cm.MenuItems.Add("Assign all of the Master Account's Locations", AddressOf menu__Assigned_Locations__All_MA).Enabled = Not IsNothing(Selected_MA)
        cm.Show(buttLocationsAssigned_Options, New Point(0, buttLocationsAssigned_Options.Height))
    End Sub
    Private Sub menu__Assigned_Locations__Pick(sender As Object, e As EventArgs)
        ' Pre holds the Loc_IDs of assigned locations that the list knows. IDs matching no
        ' location are not in Pre, so they are dropped when the list is rebuilt from the dialog's
        ' choice.
        Dim Pre As New List(Of Long)
        For Each oLoc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            If Assigned_Locations.Contains(oLoc.ID_String) Then Pre.Add(oLoc.Loc_ID)
        Next
        Dim f As New frm_Location_Selection(Pre, True)
        ' Cancelling leaves the assigned list unchanged; OK replaces it completely.
        If f.ShowDialog <> DialogResult.OK Then Exit Sub
        Assigned_Locations.Clear()
        For Each id In f.Selected_Locations
            Dim oLoc = IDSS.Location.Locations.Get_Location(id)
            If Not IsNothing(oLoc) AndAlso Not Assigned_Locations.Contains(oLoc.ID_String) Then Assigned_Locations.Add(oLoc.ID_String)
        Next
        Refresh_Assigned_Locations()
        Changes_Made()
    End Sub
    Private Sub menu__Assigned_Locations__Remove(sender As Object, e As EventArgs)
        For Each s As Janus.Windows.GridEX.GridEXSelectedItem In gxAssigned_Locations.SelectedItems
            ' The hidden ID column names which entries to remove. List.Remove takes the first
            ' match, and the list holds no duplicates.
            Assigned_Locations.Remove(CStr(s.GetRow.Cells("ID").Value))
        Next
        Refresh_Assigned_Locations()
        Changes_Made()
    End Sub
    Private Sub menu__Assigned_Locations__All_MA(sender As Object, e As EventArgs)
        ' Adds the account's locations that are not yet assigned; locations outside the account
        ' stay assigned.
        For Each oLoc In Selected_MA.Locations
            If Not Assigned_Locations.Contains(oLoc.ID_String) Then Assigned_Locations.Add(oLoc.ID_String)
        Next
        Refresh_Assigned_Locations()
        Changes_Made()
    End Sub
    Private Sub buttLocs_Click(sender As Object, e As EventArgs) Handles buttLocs.Click
        ' The listed personnel with their locations, one per line.
        Dim s As String = ""
        For Each it As ListViewItem In lvPersonnel.Items
            ' Column 0 is the name and column 2 the locations, one person per line with a tab
            ' between them.
            s &= it.Text & vbTab & it.SubItems(2).Text & vbNewLine
        Next
        ' Clipboard.SetText rejects an empty string, so an empty list leaves the clipboard alone.
        If s <> "" Then Clipboard.SetText(s)
    End Sub
    Private Sub buttAssign_Click(sender As Object, e As EventArgs) Handles buttAssign.Click
        ' Gives the location picked in the location filter to every listed person (the reverse of Strip).
        Dim IDs As New List(Of String)
        For Each it As ListViewItem In lvPersonnel.Items
            ' Column 1 holds the System ID that Get_Per looks up in the worker.
            IDs.Add(it.SubItems(1).Text)
        Next
        ' The question names the combo's current text. The worker reads the combo again and stops
        ' with a message if it names no location.
        If MessageBox.Show("Assign " & cmbFilter_Location.Text & " to the " & IDs.Count & " listed personnel?", "Assign Location", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Dim th As New Threading.Thread(AddressOf Assign_Location__Thread)
        ' The ID array is passed as the thread's object argument and cast back in
        ' Assign_Location__Thread.
        th.Start(IDs.ToArray)
    End Sub
    Private Sub Assign_Location__Thread(ByVal oIDs As Object)
        Dim sLocName As String = ""
        Me.Invoke(Sub() sLocName = cmbFilter_Location.Text)
        Dim L = IDSS.Location.Locations.Get_Location__By_FullName(sLocName)
        If IsNothing(L) Then
            Me.BeginInvoke(Sub() MessageBox.Show("Pick the location to assign in the location filter first.", "Assign Location"))
            Exit Sub
        End If
        Dim cnt As Integer = 0
        For Each sID As String In CType(oIDs, String())
            Dim p As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(sID)
            ' The * padding matches whole IDs, as in Strip; people who already have the location
            ' are skipped.
            If IsNothing(p) OrElse ("*" & p.Location).Contains("*" & L.ID_String & "*") Then Continue For
            Dim x As New IDSS.Personnel.Personnel__Detail
            x.Decompile_v5(p.Compile_v5)
            ' Appending keeps the * closed form: 12* plus 7 gives 12*7*, and an unset Location
            ' gives just 7*.
            x.Location = If(x.Location, "") & L.ID_String & "*"
            ' Unlike Strip, this goes through Save_Person, but both send the same request.
            Save_Person(x, False, IDSS.Personnel.Mgr.Get_Changes(x, p))
            cnt += 1
        Next
        ' cnt counts save requests sent for people who lacked the location.
        Me.BeginInvoke(Sub() MessageBox.Show(cnt & " personnel given " & L.Loc_Name__Full, "Assign Location"))
    End Sub
#End Region

#Region "Payroll Pro menu"
    Private Function Payroll__Decompile(ByVal s As String) As List(Of Payroll_Pro_Item__Detail)
        Dim L As New List(Of Payroll_Pro_Item__Detail)
        Do Until String.IsNullOrEmpty(s)
            Dim o As New Payroll_Pro_Item__Detail
            o.DeCompile(s)
            L.Add(o)
        Loop
        Return L
    End Function
    ''' <summary>
    ''' Entries are matched by title: an incoming entry replaces any entry with the same title and
    ''' is added at the end. With GOA and Labor existing and an incoming Labor, the list becomes
    ''' GOA, then the new Labor. Replace empties the list first.
    ''' </summary>
    Private Sub Payroll__Merge(ByVal Items As List(Of Payroll_Pro_Item__Detail), ByVal Replace As Boolean)
        If Replace Then Payroll_Pro_Items.Clear()
        For Each o In Items
            Payroll_Pro_Items.RemoveAll(Function(x) x.Title = o.Title)
            Payroll_Pro_Items.Add(o)
        Next
        Refresh__Payroll_Pro_Settings()
        Changes_Made()
    End Sub
    Private Sub PasteCopiedEntriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteCopiedEntriesToolStripMenuItem.Click
        ' Needs a shown person and a copied blob. Pasted entries merge with the current ones
        ' instead of replacing them.
        If IsNothing(Selected_Per) OrElse String.IsNullOrEmpty(Payroll_Pro__Copy_Blob) Then Exit Sub
        Payroll__Merge(Payroll__Decompile(Payroll_Pro__Copy_Blob), False)
    End Sub
    Private Sub AllFromATechToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllFromATechToolStripMenuItem.Click
        If IsNothing(Selected_Per) Then Exit Sub
        ' The tech list is for Selected_MA when one is set, otherwise for the shown person's own
        ' account.
        Dim f As New frm_Tech_Selection(If(IsNothing(Selected_MA), Selected_Per.MA_ID, Selected_MA.AutoNum))
        ' OK and Yes both count as a choice. The form is disposed on every path, since a form
        ' shown with ShowDialog is not disposed when it closes.
        If f.ShowDialog <> DialogResult.OK AndAlso f.DialogResult <> DialogResult.Yes Then f.Dispose() : Exit Sub
        If IsNothing(f.Selected_Tech) Then f.Dispose() : Exit Sub
        ' The chosen tech's entries replace the whole list.
        Payroll__Merge(Payroll__Decompile(f.Selected_Tech.Payroll_Settings), True)
        f.Dispose()
    End Sub
    Private Sub ReplaceExisitingWithCurrentPayrollToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReplaceExisitingWithCurrentPayrollToolStripMenuItem.Click
        ' Each entry takes the amount of the Payroll tab's box of its own title where one matches.
        If IsNothing(Selected_Per) Then Exit Sub
        ' The amounts come from the Payroll tab as it stands, unsaved edits included, through
        ' Get_Screen.
        Dim p = Get_Screen(False)
        For Each o In Payroll_Pro_Items
            Dim t As String = o.Title.ToUpper
            Dim v As String = ""
            ' The checks run in this order and the first match wins: a title holding both GOA and
            ' LABOR takes GOA, and HOL or HAZ take HolHaz. Titles matching none, or matching a
            ' blank box, leave the entry as it was.
            If t.Contains("GOA") Then
                v = p.Payroll.GOA
            ElseIf t.Contains("OOA") Then
                v = p.Payroll.OOA
            ElseIf t.Contains("HOL") OrElse t.Contains("HAZ") Then
                v = p.Payroll.HolHaz
            ElseIf t.Contains("PARTS") Then
                v = p.Payroll.Parts
            ElseIf t.Contains("LABOR") Then
                v = p.Payroll.Labor
            End If
            If v <> "" Then
                o.Amount = v
                ' A % anywhere marks a percent, so 40% is a percent and 40 is an amount.
                ' Amount_Value is taken from Currency.Cleand of the same text.
                o.Amount_Is_Percent = v.Contains("%")
                o.Amount_Value = IDSS.Currency.Cleand(v)
            End If
        Next
        Refresh__Payroll_Pro_Settings()
        Changes_Made()
    End Sub
#End Region

#Region "Payroll Pro items"
    ''' <summary>
    ''' Matches by title, so titles must stay unique for edit and remove to reach the intended
    ''' entry; with several equal titles the first one is returned.
    ''' </summary>
    Private Function Payroll__Selected_Item() As Payroll_Pro_Item__Detail
        If gxPayroll.SelectedItems.Count = 0 Then Return Nothing
        For Each R As Payroll_Pro_Item__Detail In Payroll_Pro_Items
            If R.Title = gxPayroll.SelectedItems(0).GetRow.Cells("Title").Value Then Return R
        Next
        Return Nothing
    End Function
    Private Function Payroll__Titles() As List(Of String)
        Dim L As New List(Of String)
        For Each a As Payroll_Pro_Item__Detail In Payroll_Pro_Items
            L.Add(a.Title)
        Next
        Return L
    End Function
    ''' <summary>
    ''' The edited entry replaces the old one at its index, so the list keeps its order.
    ''' </summary>
    Private Sub menu_Payroll__Edit(ByVal sender As Object, ByVal e As EventArgs)
        Dim R = Payroll__Selected_Item()
        If IsNothing(R) Then Exit Sub
        ' The dialog gets the existing titles, the entry to edit, and True, where the clone menu
        ' passes False.
        Dim FFF As New frm_Payroll_Pro_Item(Selected_Per, Payroll__Titles(), R, True)
        If FFF.ShowDialog = DialogResult.OK Then
            Payroll_Pro_Items(Payroll_Pro_Items.IndexOf(R)) = FFF.Collect_Item
            Refresh__Payroll_Pro_Settings()
            Changes_Made()
        End If
    End Sub
    ''' <summary>
    ''' Removing asks for no confirmation. The change reaches the record only when it is saved,
    ''' because Get_Screen compiles the working list.
    ''' </summary>
    Private Sub menu_Payroll__Remove(ByVal sender As Object, ByVal e As EventArgs)
        Dim R = Payroll__Selected_Item()
        If IsNothing(R) Then Exit Sub
        Payroll_Pro_Items.Remove(R)
        Refresh__Payroll_Pro_Settings()
        Changes_Made()
    End Sub
    Private Sub menu_Payroll__Clone(ByVal sender As Object, ByVal e As EventArgs)
        Dim R = Payroll__Selected_Item()
        If IsNothing(R) Then Exit Sub
        Dim FFF As New frm_Payroll_Pro_Item(Selected_Per, Payroll__Titles(), R, False)
        If FFF.ShowDialog = DialogResult.OK Then
            ' A cloned entry is added at the end, and no existing entry is removed.
            Payroll_Pro_Items.Add(FFF.Collect_Item)
            Refresh__Payroll_Pro_Settings()
            Changes_Made()
        End If
    End Sub
#End Region

    '// ACTIVATE ALL //
    '// END ACTIVATE ALL


End Class

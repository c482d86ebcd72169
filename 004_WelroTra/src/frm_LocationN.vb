Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports LiveCharts.Charts
Imports System.Web
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets a user view and change one location's settings in a form that talks to the server
    ''' through the shared Req object and WCF_Engine. Load builds the tabs and grids the designer
    ''' does not hold, fills the location, center and time-zone lists, and subscribes to server
    ''' responses. Responses are moved onto the UI thread with Invoke, then routed by section and by
    ''' this window's My_ID. The Display_Location__ routines copy Selected_Location onto controls,
    ''' and Get_Screen reads them back into the Location__Detail that the Save button sends. An
    ''' enabled Save button marks unsaved work, and closing unhooks the response handler and
    ''' releases the runtime controls.
    ''' </summary>
    Friend WithEvents cbServicesRendered As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents cbActiveSMS__Receipts As System.Windows.Forms.CheckBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents cbIncludeTaxes_When_Quoted As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents tpOverrides_Holidays As System.Windows.Forms.TabPage
    Friend WithEvents tpOverridesv3 As System.Windows.Forms.TabPage
    Friend WithEvents cbLanmenix__Reject_Messages_Only_Update As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents VCardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tpEComm As TabPage
    Friend WithEvents Label109 As Label
    Friend WithEvents Panel22 As Panel
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents rbQ__Use_LSQuoter As RadioButton
    Friend WithEvents rbQ__Use_LSConnect As RadioButton
    Friend WithEvents rbQ__Use_Mixed As RadioButton
    Friend WithEvents tpEcomm2 As TabPage
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents ser_txtMessageToCustomer As TextBox
    Friend WithEvents Panel23 As Panel
    Friend WithEvents shopper_cbLocksmithOnly As CheckBox
    Friend WithEvents Label113 As Label
    Friend WithEvents txtConvenienceFee As TextBox
    Friend WithEvents Label112 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents buttShowExample_ConvFee_CC As Button
    Friend WithEvents buttShowExample_ConvFee_Cash As Button

    ''' <summary>
    ''' These controls are created at runtime rather than by the designer, so closing releases them
    ''' here.
    ''' </summary>
    Private ucEComm As uc_EComm_Settings
    Private LocOverrides_Holidays As uc_Overridesv3
    Private LocOverridesv3 As uc_Overridesv3
    Private wvEcomm As Microsoft.Web.WebView2.WinForms.WebView2

    ''' <summary>
    ''' Passed to Logger.Record as the source name, so logged errors from this form can be told
    ''' apart.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_LocationN"
    ''' <summary>
    ''' Which copy of the SOAP services answers (mod_Local.IP_Active_Now).
    ''' </summary>
    Private Enum PowerOptions As Integer
        alsaVanServer = 0
        bData = 1
        tData = 2
    End Enum
    ''' <summary>
    ''' Set once at load from My_Settings.is_Admin.
    ''' </summary>
    Private I_Admin As Boolean = False
    ''' <summary>
    ''' Holds the location's GPS password in memory rather than in a text box, so rbGPS_PW can show
    ''' only whether one exists.
    ''' </summary>
    Private GPS_PW As String = ""
    Private oShutdown As Boolean
    Private Selected_Day As Integer = 0
    Private Copied_Detail As mod_Location.TC_Service__Detail
    Private subarea__Imports As New Queue(Of String)
    Private subarea__Importing As Boolean = False
    Private Dispatch_Center_Flag_List As New List(Of DispatchCenter.Center_Flag__Detail)
    Private Access_Grants__Digital_Assigned As New List(Of Digital.Digital_Assignment__Detail)
    ''' <summary>
    ''' Starts True and is set True again after each grant response, before Access_Granted__Refresh
    ''' runs.
    ''' </summary>
    Private Access_Grants__Need_Refresh As Boolean = True
    Private Access_Grants__Personnel__Pulled_Users As New List(Of Granted_Access__Personnel_Detail)
    ''' <summary>
    ''' Built in Load rather than by the designer, so it is Nothing until Load has run.
    ''' </summary>
    Friend WithEvents Uc_Digital_Settings1 As uc_Digital_Settings
    Friend WithEvents UcLogs As uc_Logs

    ''' <summary>
    ''' Colours of the service bands in the pie and chart, by band number (21 slots, 0 to 20).
    ''' </summary>
    Private Function ser_oColor(ByVal i As Integer) As Color
        Static Palette() As Color = {Color.LightGray, Color.SkyBlue, Color.LightGreen, Color.Gold, Color.Orchid, Color.LightSalmon,
                                     Color.Aquamarine, Color.Khaki, Color.Plum, Color.LightSteelBlue, Color.PaleGreen,
                                     Color.SandyBrown, Color.Turquoise, Color.Thistle, Color.YellowGreen, Color.LightCoral,
                                     Color.CornflowerBlue, Color.Wheat, Color.MediumAquamarine, Color.Pink, Color.LightSeaGreen}
        ' The band number wraps round the 21 colours: band 23 gives 23 Mod 21 = 2, LightGreen, and
        ' band -1 gives 1, SkyBlue.
        Return Palette(Math.Abs(i) Mod Palette.Length)
    End Function

    Private Sub frm_LocationN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' My_ID must be set before the response handler is attached, because
        ' Connection__Response__Action drops every non-settings response whose Page_ID differs
        ' from it.
        My_ID = IDSS.Misc.Get_Special_ID
        I_Admin = My_Settings.is_Admin
        AddHandler Req.Response, AddressOf Connection__Response

        ' Controls that the designer does not hold.
        ucEComm = New uc_EComm_Settings
        tpEComm.Controls.Add(ucEComm)
        ucEComm.Dock = DockStyle.Fill
        LocOverrides_Holidays = New uc_Overridesv3(True, False)
        tpOverrides_Holidays.Controls.Add(LocOverrides_Holidays)
        LocOverrides_Holidays.Dock = DockStyle.Fill
        LocOverridesv3 = New uc_Overridesv3(False, False)
        tpOverridesv3.Controls.Add(LocOverridesv3)
        LocOverridesv3.Dock = DockStyle.Fill
        ' Both override tabs reload their lists whenever Override_Updated is raised, so a change
        ' made in one shows up in the other.
        AddHandler Override_Updated, AddressOf LocOverridesv3.refresh_List
        AddHandler Override_Updated, AddressOf LocOverrides_Holidays.refresh_List
        Uc_Digital_Settings1 = New uc_Digital_Settings
        tpPricing__Digital_Dispatching.Controls.Add(Uc_Digital_Settings1)
        Uc_Digital_Settings1.Dock = DockStyle.Fill
        UcLogs = New uc_Logs(uc_Logs.LModes.Location)
        tpLoggedChanges.Controls.Add(UcLogs)
        UcLogs.Dock = DockStyle.Fill
        Try
            wvEcomm = New Microsoft.Web.WebView2.WinForms.WebView2
            tpEcomm2.Controls.Add(wvEcomm)
            wvEcomm.Dock = DockStyle.Fill
        Catch ex As Exception
            ' The web view needs the WebView2 runtime; without it the tab stays empty.
            wvEcomm = Nothing
            Logger.Record(ex, "Load", FILE_TAG, False)
        End Try

        ' Grid columns, named as the rows below read them.
        Setup_Grid(gxAccess_Dispatch, {"AutoNum", "Center ID"}, {"Dispatch Center", "Access Level", "Location Settings", "Overrides", "Account List", "Accounting/Payroll", "Reports", "Call Search"})
        Setup_Grid(gxAccess_Digital, {"Center ID"}, {"Dispatch Center", "Position"})
        Setup_Grid(gxGranted_Access, {"Per ID"}, {"User", "Title", "Access Level", "Center"})
        Setup_Grid(gxZips, {}, {"Zipcode", "Population", "Notes"})
        Setup_Grid(gxResults_Loc, {"ID", "ID OLD"}, {"Location", "Status", "State", "DB Name"})
        Setup_Grid(gxResults_SubArea, {}, {"Location", "Area", "State"})
        Setup_Grid(gxResults_Per, {}, {"Name", "Title", "Location", "Center", "Email", "Login", "Home", "Personal", "Work", "Callsign", "Displayed ID", "System ID", "Emp ID", "GPS ID",
                                       "Outbound1", "Outbound2", "Outbound3", "Outbound4", "CDU Block", "Pick Block", "LS Block", "Msg Block"})
        ' This grid is built by hand because its first column is an editable check box, which
        ' Setup_Grid cannot create.
        gxLSCenters.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxLSCenters.RootTable.Columns.Add("Active", Janus.Windows.GridEX.ColumnType.CheckBox, Janus.Windows.GridEX.EditType.CheckBox)
        gxLSCenters.RootTable.Columns.Add("CenterID").Visible = False
        gxLSCenters.RootTable.Columns.Add("Center")
        ' With no center list loaded, the grid keeps its columns but gets no rows.
        If Not IsNothing(Dispatch_Centers.Main_List) Then
            For Each dc In Dispatch_Centers.Main_List
                Dim r As Janus.Windows.GridEX.GridEXRow = gxLSCenters.AddItem
                r.BeginEdit()
                ' Every center starts unticked, with its ID kept in the hidden column so the tick
                ' can be matched back to a center.
                r.Cells("Active").Value = False
                r.Cells("CenterID").Value = dc.Center_ID
                r.Cells("Center").Value = dc.Center_Name
                r.EndEdit()
            Next
        End If
        Sub_Area__Load()

        cmbTimeZone.Items.Clear()
        ' The combo holds time-zone Ids, so Display_Location__Misc can select the location's
        ' stored TimeZone text directly.
        For Each tz As TimeZoneInfo In TimeZoneInfo.GetSystemTimeZones
            cmbTimeZone.Items.Add(tz.Id)
        Next
        ' Only center names are listed; Display_Location__Misc picks the location's center by
        ' setting the combo text to Primary_Center.
        cmbCenter.Items.Clear()
        If Not IsNothing(Dispatch_Centers.Main_List) Then
            For Each dc In Dispatch_Centers.Main_List
                cmbCenter.Items.Add(dc.Center_Name)
            Next
        End If

        ' The location list holds every location the user may enter, by full name.
        cmbLocations.Items.Clear()
        Dim Names As New List(Of String)
        ' The shared location list is locked while it is walked, so other code that locks it
        ' cannot change it mid-loop.
        SyncLock Locations.Loc_List
            For Each oLoc As Location__Detail In Locations.Loc_List
                ' A user with JobTitle 100 sees every location; anyone else sees only locations
                ' where Check_My_Access grants the Location access level.
                If My_Settings.MeMe.JobTitle = 100 OrElse Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location, oLoc) Then Names.Add(oLoc.Loc_Name__Full)
            Next
        End SyncLock
        ' Sorting the names first makes the drop-down alphabetical, whatever order Loc_List holds.
        Names.Sort()
        cmbLocations.Items.AddRange(Names.ToArray)
        ' Runs only after the location list is filled.
        Update_Access()
        Save_Complete()

        ' The last location viewed opens again.
        If Names.Contains(My.Settings.Loc_Settings__Last_Loc) Then cmbLocations.Text = My.Settings.Loc_Settings__Last_Loc
    End Sub
    ''' <summary>
    ''' Shown columns are added before hidden ones, so hidden columns always sit at the end; an
    ''' empty Hidden array adds none. Callers later read cells by these exact names.
    ''' </summary>
    Private Sub Setup_Grid(gx As Janus.Windows.GridEX.GridEX, Hidden() As String, Shown() As String)
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In Shown
            gx.RootTable.Columns.Add(c)
        Next
        For Each c In Hidden
            gx.RootTable.Columns.Add(c).Visible = False
        Next
    End Sub

    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        Try
            ' Responses may arrive off the UI thread, so Invoke runs the handling on the form's
            ' thread; any failure, such as the form having no window handle, is logged, not
            ' raised.
            Me.Invoke(New Connection__ResponseD(AddressOf Connection__Response__Action), r)
        Catch ex As Exception
            Logger.Record(ex, "Response", FILE_TAG, False)
        End Try
    End Sub
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        ' Settings responses are handled before the Page_ID check, so they are acted on whichever
        ' window sent the request.
        If r.Section = WCF_Engine.Sections.Location_Settings Then
            Connection__Response__Action__LocationSettings(r)
            Exit Sub
        End If
        ' Every other response must belong to this window, which prevents two open forms from
        ' acting on each other's replies.
        If r.Page_ID <> My_ID Then Exit Sub
        Select Case r.header
            Case WCF_Commands.Location__Personnel_List
                Access_Granted__Personnel__Decompile(r.Results)
            ' Two raw command numbers share this branch with the owner and admin assignments, and
            ' all four refresh the grant lists the same way.
            Case 7112, 7120, WCF_Commands.Location__Assign_Owner, WCF_Commands.Location__Assign_Admin
                ' A grant changed: the lists are pulled again.
                If r.Result_to_Boolean = False Then MessageBox.Show("Failed to change access", "Access", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Access_Grants__Need_Refresh = True
                Access_Granted__Refresh()
        End Select
    End Sub

    Private Sub buttSaveChanges_Click(sender As Object, e As EventArgs) Handles buttSaveChanges.Click
        ' With no location chosen there is nothing to save, and the click does nothing.
        If IsNothing(Selected_Location) Then Exit Sub
        Dim l As Location__Detail = Get_Screen()
        ' The button stays disabled while the save is outstanding, and because FormClosing treats
        ' an enabled button as unsaved work, closing in that window gives no warning.
        buttSaveChanges.Enabled = False
        buttSaveChanges.Text = "Saving..."
        ' The screen is sent as one compiled string under the location's ID and My_ID, and the
        ' reply comes back in the Location_Settings section.
        WCF_Engine.SendData(5001, WCF_Engine.Sections.Location_Settings, Selected_Location.Loc_ID, My_ID, {l.Compile_v5}, Nothing, Nothing)
    End Sub

    Private Sub lvDiscounts_Click(sender As Object, e As EventArgs) Handles lvDiscounts.Click
        ' A click can tick or untick a discount, which Get_Screen saves as its Used flag.
        If Not IsNothing(Selected_Location) Then Change_Made()
    End Sub
    Private Sub lvReferrals_Click(sender As Object, e As EventArgs) Handles lvReferrals.Click
        ' Referrals are changed by double-click; a click only picks the entry.
        If lvReferrals.SelectedItems.Count > 0 Then lvReferrals.FocusedItem = lvReferrals.SelectedItems(0)
    End Sub

    Private Sub Display_Location__Referrals()
        lvReferrals.Items.Clear()
        ' Slots run from 1 to 15, so list row n shows slot n+1; empty or missing slots show the
        ' "<Empty>" placeholder.
        For G As Integer = 1 To 15
            lvReferrals.Items.Add(If(String.IsNullOrEmpty(Selected_Location.Referrals(G)), "<Empty>", Selected_Location.Referrals(G)))
        Next
    End Sub
    Private Sub Display_Location__Discounts()
        lvDiscounts.Items.Clear()
        ' Positions 1 to 10 always give ten rows: a missing discount shows a blank title and
        ' amount and stays unticked.
        For iPosition As Integer = 1 To 10
            Dim d = Selected_Location.Discount(iPosition)
            Dim li As New ListViewItem(If(IsNothing(d), "", d.Title))
            li.SubItems.Add(If(IsNothing(d), "", CStr(d.Amount)))
            li.Checked = Not IsNothing(d) AndAlso d.Used
            lvDiscounts.Items.Add(li)
        Next
        lvDiscounts.Visible = True
    End Sub
    ''' <summary>
    ''' Shows what Get_Screen reads back in its Location_Misc section.
    ''' </summary>
    Private Sub Display_Location__Misc()
        With Selected_Location
            cbActivate_Tech_Cancel_Msg.Checked = .Setting_Read(Loc_Settings.Cancel_GOA_Message)
            txtDigital_Contact_Number.Text = .Contact__Motorclub
            txtTech_Cancel_Alert.Text = .Tech_Cancel_Alert
            cmbAutoCloseHours.Text = .Auto_Close_Delay.ToString
            txtOfficeNumber.Text = .Office_Number
            txtOfficeFax.Text = .Office_Fax_Number
            txtCanMakeChanges.Text = .Location_OPS
            txtTimeAdj.Text = .TimeAdj.ToString
            txtLocInit.Text = .Loc_Initial
            txtStateInit.Text = .State_Initial
            cbAcceptCash.Checked = .AcceptCash
            cbAcceptChecks.Checked = .AcceptChecks
            cbAcceptCredit.Checked = .AcceptCredit
            cbPP.Checked = .PP
            ' A missing password is stored as an empty string, so the radio button is checked only
            ' when some password text exists.
            GPS_PW = If(.GPS_PW, "")
            rbGPS_PW.Checked = GPS_PW <> ""
            cbForcePayments.Checked = .Tech_Activation
            cbBlockAccepts.Checked = .BlockAccepts
            cbBlockETASendOuts.Checked = .Block_ETA_Sendouts
            cmbTimeZone.SelectedItem = .TimeZone
            txtAreaCodes.Text = .Area_Codes
            txtFaxContacts.Text = .Complaint_EmailAddresses
            cbZonesReq.Checked = .Req_Zones
            cbLocksmith_Reminder.Checked = .Locksmith_Reminder
            cbTechAssign.Checked = .Accept_Resendouts
            txtLocationPointer.Text = .Location_Pointer.ToString
            ' The "#,##0" format adds group separators, so 1234567 shows as 1,234,567 and 0 shows
            ' as 0.
            txtPopulation.Text = .Population.ToString("#,##0")
            cmbCountry.Text = .Country
            txtPalCheck.Text = .Pal_Check
            txtAdv_Address.Text = .Adv_Address
            txtAdv_City.Text = .Adv_City
            txtAdv_State.Text = .Adv_State
            txtAdv_WebPage.Text = .Adv_Webpage
            txtAdv_Zipcode.Text = .Adv_Zipcode

            cbPT_Active.Checked = .Setting_Read(Loc_Settings.Pulsar_Connect__Active)
            cbSMSSendouts.Checked = .Setting_Read(Loc_Settings.SMS_Sendout__Survey)
            cbActiveSMS__Receipts.Checked = .Setting_Read(Loc_Settings.SMS_Sendout__Receipt)
            cbSend_On_Direct.Checked = .Setting_Read(Loc_Settings.Send_Call_On_Direct)
            cbTreat_All_jobs_as_LS.Checked = .Setting_Read(Loc_Settings.Treat_All_Jobs_as_LS_Phaseout)
            cbLanmenix__Reject_Messages_Only_Update.Checked = .Setting_Read(Loc_Settings.Lanmenix__Cancels_Do_Not_Closeout)

            ' Social sites are stored in a fixed order, each closed by the same separator.
            Dim Sites As String = If(.Social_Sites, "")
            ' Each box takes the next field of the stored text, so this array's order must match
            ' the stored order; moving a box in the array would show another site's address in it.
            For Each tb As TextBox In {txtSSite_AngiesList, txtSSite_CitySearch, txtSSite_Facebook, txtSSite_Google, txtSSite_LinkedIn, txtSSite_Superpages,
                                       txtSSite_Twitter, txtSSite_YellowPages, txtSSite_Yelp, txtSSite_YouTube, txtSSite_Review_US}
                tb.Text = Cut(Sites, Chr(110) & Chr(126) & "cx")
            Next

            txtSFAFranID.Text = .Fran_ID
            txtProperTitle.Text = .Proper_Title

            lvDispatchedNumbers.Items.Clear()
            Dim Numbers As String = If(.Dispatch_Numbers, "")
            ' Each pass takes one entry off the front of Numbers; a missing value becomes empty,
            ' which leaves the list with no rows.
            Do Until String.IsNullOrEmpty(Numbers)
                Dim Entry As String = Cut(Numbers, "5R|q")
                ' The part before the inner marker becomes the row text and the rest of the entry
                ' becomes its one subitem.
                Dim li As ListViewItem = lvDispatchedNumbers.Items.Add(Cut(Entry, Chr(82) & Chr(83) & Chr(42) & Chr(41)))
                li.SubItems.Add(Entry)
            Loop

            cbAllowTeamwork.Checked = .Setting_Read(Loc_Settings.Allow_Teamwork)
            ' The share box shows the location's own ID only while teamwork is allowed and is
            ' blank otherwise.
            txtShare_Loc_ID.Text = If(cbAllowTeamwork.Checked, .Loc_ID.ToString, "")
            cbUseNewCodes.Checked = .Setting_Read(Loc_Settings.NewCodes_Active)
            cbZonesOptional.Checked = .Setting_Read(Loc_Settings.Zones_Optional)
            cb5MinReminder.Checked = .Setting_Read(Loc_Settings.Reminder__5min_Techs_Disable)
            cbTechCancel.Checked = .Setting_Read(Loc_Settings.Techs_Can_Cancel_Disable)
            cbTechGOA.Checked = .Setting_Read(Loc_Settings.Techs_Can_GOA_Disable)
            cbPartRequired.Checked = .Setting_Read(Loc_Settings.LS_Parts__Required)
            cbAuthAdjReq.Checked = .Setting_Read(Loc_Settings.LS_Auth_Adj__Required)
            cb10minReminder.Checked = .Setting_Read(Loc_Settings.Reminder__10min_Techs)
            cbETA_Req__Reminder_Only.Checked = .Setting_Read(Loc_Settings.ETA_Req__Only_Remind)
            cbQuote_Sendout__LS.Checked = .Setting_Read(Loc_Settings.Quote_Sendouts__Locksmith)
            cbQuote_Sendout__Roadside.Checked = .Setting_Read(Loc_Settings.Quote_Sendouts__Roadside)
            cbFullDigitalInvoicing.Checked = .Setting_Read(Loc_Settings.Full_Digital_Invoicing)
            cbTireInter.Checked = .Setting_Read(Loc_Settings.No_Tire_Changes_Interstate)
            cbETAReqNoTech.Checked = .Setting_Read(Loc_Settings.ETA_Req__SendTech_Disable)
            cbNOEDUETA.Checked = .Setting_Read(Loc_Settings.ETA__No_EDUs)
            cbTorsarixGPS.Checked = .Setting_Read(Loc_Settings.Account__Torsarix_GPS)
            cbDigital_Location_Loc.Checked = .Setting_Read(Loc_Settings.Digital_Location_Lock)
            cbDigital__Transmit_GOA.Checked = .Setting_Read(Loc_Settings.Digital__GOA_Transmit)

            cmbCenter.Text = .Primary_Center
            txtDisabledPrompt.Text = .Disabled_Message
            cbShutDown.Checked = .Setting_Read(Loc_Settings.Shutdown_Location)
            ' Shutdown controls are enabled only for JobTitle 100 or for a user whose upper-cased
            ' display name contains a fixed text; everyone else sees them read-only.
            Dim CanShutdown As Boolean = My_Settings.MeMe.JobTitle = 100 Or (My_Settings.MeMe.Display_Name.ToUpper.IndexOf("MORGAN") > -1)
            txtDisabledPrompt.Enabled = CanShutdown
            cbShutDown.Enabled = CanShutdown
            txtFOOAdjust.Text = .FOO_Adjustment

            lvEmailAlerts.Items.Clear()
            ' Empty pieces are skipped, so doubled or trailing separators add no blank rows, and a
            ' missing value adds none.
            For Each sAddress In If(.Email_Alerts, "").Split(Chr(42))
                If sAddress <> "" Then lvEmailAlerts.Items.Add(sAddress)
            Next

            txtAddDelay3or4.Text = .Add_Delay_3or4.ToString
            txtAddDelay5or6.Text = .Add_Delay_5or6.ToString
            txtAddDelay7or8.Text = .Add_Delay_7or8.ToString
            txtAddDelay9or10.Text = .Add_Delay_9or10.ToString
            txtAddDelay11or12.Text = .Add_Delay_11or12.ToString
            txtAddDelay13UP.Text = .Add_Delay_13UP.ToString

            ' Any tax style other than the two named, including an unknown value, selects the
            ' middle option.
            Select Case .Tax_Style
                Case IDSS.TAX.Tax_Types.Tax_Only_Parts : rbTaxOption1.Checked = True
                Case IDSS.TAX.Tax_Types.Tax_Everything : rbTaxOption3.Checked = True
                Case Else : rbTaxOption2.Checked = True
            End Select
        End With
    End Sub
    Private Sub Display_Location__Colors()
        With Selected_Location
            ' Each scroll bar takes one 0 to 255 colour channel.
            hsbForeRed.Value = .Color_Fore.R
            hsbForeGreen.Value = .Color_Fore.G
            hsbForeBlue.Value = .Color_Fore.B
            hsbBackRed.Value = .Color_Back.R
            hsbBackGreen.Value = .Color_Back.G
            hsbBackBlue.Value = .Color_Back.B
            ' FromArgb with three channels gives an opaque colour, so the stored alpha does not
            ' affect the preview.
            cmbLocations.ForeColor = Color.FromArgb(.Color_Fore.R, .Color_Fore.G, .Color_Fore.B)
            cmbLocations.BackColor = Color.FromArgb(.Color_Back.R, .Color_Back.G, .Color_Back.B)
            lblNewColor.ForeColor = cmbLocations.ForeColor
            lblNewColor.BackColor = cmbLocations.BackColor
            lblID.Text = .ID_String
        End With
    End Sub
    ''' <summary>
    ''' Shows what Get_Screen reads back in its Location_Pricing section (the services list itself is
    ''' shown by ser_Reset_All).
    ''' </summary>
    Private Sub Display_Location__Pricing_ThisCode()
        With Selected_Location
            ' Slots is checked first, so a location with both schedule flags set shows as "Slots".
            If .Setting_Read(Loc_Settings.Sch__Slots_Enabled) Then
                cmbSchedule_System.Text = "Slots"
            ElseIf .Setting_Read(Loc_Settings.Sch__Indiv_Enabled) Then
                cmbSchedule_System.Text = "Individual"
            Else
                cmbSchedule_System.Text = "Disabled"
            End If
            pricing_cbTechsCanOpenTrunks.Checked = .Setting_Read(Loc_Settings.Tech_Can__Open_Trunks)
            pricing_cbChargeService.Checked = .Setting_Read(Loc_Settings.Pricing__Extra_Services_Include_ServChrg)
            cbPerPoliceDiscount.Checked = .Setting_Read(Loc_Settings.Pricing__Discount__Per_Police_10)
            cbFreePet.Checked = .Setting_Read(Loc_Settings.Pricing__Free_Pet_Unlocking)
            cbTreat_Roadside_As_Locksmith.Checked = .Setting_Read(Loc_Settings.Treat_Roadside_As_Locksmith)
            cbServicesRendered.Checked = .Setting_Read(Loc_Settings.Services_Rendered)
            cbIncludeTaxes_When_Quoted.Checked = .Setting_Read(Loc_Settings.Include_Taxes_When_Quoting)
            ' A missing fee shows as an empty box rather than raising an error.
            txtConvenienceFee.Text = If(.EI_ConvFee, "")
            Digital_Invoice_Header__Show(If(.Digital_Invoice_Header, ""))
        End With
    End Sub
    ''' <summary>
    ''' Holiday rows keep their day titles (column 0); the stored text holds start, end and extra for
    ''' each row in order, as Get_Screen writes them.
    ''' </summary>
    Private Sub Display_Location__Holiday()
        ' The auto-pricing text takes precedence; the holiday text is used only when the
        ' auto-pricing text is missing or empty.
        Dim s As String = If(Selected_Location.LS_Auto_Pricing, "")
        If s = "" Then s = If(Selected_Location.Holiday_Extra, "")
        For Each li As ListViewItem In lvHolidayPricing.Items
            ' Rows are padded to four cells so cells 1 to 3 exist before they are written.
            Do While li.SubItems.Count < 4
                li.SubItems.Add("")
            Loop
            ' Each row consumes three fields in order, so the rows must stay in the order
            ' Get_Screen wrote them.
            li.SubItems(1).Text = Cut(s, Chr(42))
            li.SubItems(2).Text = Cut(s, Chr(42))
            li.SubItems(3).Text = Cut(s, Chr(42))
        Next
    End Sub

    Private Sub frm_LocationN_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' An enabled Save button is what marks unsaved changes here.
        If Me.buttSaveChanges.Enabled = True Then
            ' Only Yes lets the window close, through the cleanup below; No and Cancel both keep it open.
            If MessageBox.Show("Changes have been made and not saved!  Are you sure you want to exit?", "Exit Locations", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Detach from server responses so the request object no longer calls back into this form
        ' or keeps it alive once it is disposed.
        RemoveHandler Req.Response, AddressOf Connection__Response

        ' The web view may never have been created, so it is released only when present.
        If Not IsNothing(wvEcomm) Then

            ' Take it off the tab page before disposing it so the page holds no disposed control.
            Me.tpEcomm2.Controls.Remove(Me.wvEcomm)

            Me.wvEcomm.Dispose()

        End If

        ' Both override controls are created in Load, so they exist once the form has loaded.
        Me.LocOverrides_Holidays.Cleanup()
        Me.LocOverridesv3.Cleanup()


        ' The e-commerce settings control is stopped after the other runtime controls are
        ' released.
        ucEComm.Shutdown()

        ' The form is disposed here, before the shared Location_Form reference is cleared below.
        Me.Dispose()

        ' Clearing the shared reference makes the next open create a new window instead of reusing
        ' this disposed one.
        Locations.Location_Form = Nothing

    End Sub


End Class

' Provides the master account settings window: a combo box of master accounts, tab pages hosting
' one user control per settings area, and three edit locks for the company name, SMS options and
' direct-dispatch SMS list. Load builds the tabs and combo through Setup_Screen, picks the master
' account holding the requested or the user's own master location, then subscribes to connection
' replies and sync pushes. Each lock's Save handler edits a copy of Selected_MA and passes it to
' Update_Settings with a section number. The later 5300 reply uses that number in r.l(1) to store
' the details and report success or failure to the matching lock. Other Location_Settings replies
' add, rename or remove accounts in the shared MA_Mgr list and the combo.
Imports Janus.Windows.GridEX

Partial Public Class frm_Master_Account
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tpSquare As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpAvailableReports As System.Windows.Forms.TabPage
    Friend WithEvents tpReportDesigners As System.Windows.Forms.TabPage
    Friend WithEvents tpAccess As System.Windows.Forms.TabPage
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents buttAccessProfiles As System.Windows.Forms.Button
    Friend WithEvents tpDI_Agreementsv2 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' The master account shown on screen; save handlers copy it, and reply handlers overwrite it
    ''' in place.
    ''' </summary>
    Dim Selected_MA As PRIRELOR.Master_Account.Master_Account__Detail = Nothing
    ''' <summary>
    ''' Tags this form's requests; Connection__Data_Arrived compares r.Page_ID to it to pick out
    ''' replies meant for this window.
    ''' </summary>
    Dim My_Page_ID As Long = PRIRELOR.Misc.Get_Special_ID()
    Dim Admin_Mode As Boolean = False
    Private Const FILE_TAG As String = "frm_Master_Account"
    ''' <summary>
    ''' The location whose master account is shown first; 0 for the user's own master location.
    ''' </summary>
    Private Select_This_Loc_ID As Long = 0
    ''' <summary>
    ''' Lets replies raised by the connection be passed through Me.Invoke, so their handlers run on
    ''' the form's UI thread.
    ''' </summary>
    Private Delegate Sub Connection__Data_Arrived__ActionDel(r As PRIRELOR.WCF_Engine.Request_Details)

    ' The tabs' user controls, created in Setup_Screen.
    Private ucVM As uc_Vehicle_Mgr
    Private ucPricing As uc_Pricing_Groups
    Private ucScanPay As uc_ScanPay
    Private ucSquare As ucSquareSettings
    Private ucReportDesigner As PRIRELOR.Reports.Designer.ucReport_Designer
    Private ucAvailable_Reports As uc_Published_Reports
    Private ucEI_Books As uc_EI_Books
    Private ucPer As uc_Personnel
    Private ucLogs As uc_Logs
    Private ucLORRILIA_Profiles As uc_LORRILIA_Pricing_Profiles
    Private ucSMS_Msgs As uc_SMS_Messages
    Private ucDiscounts As uc_Discounts
    Private ucCustomerPage As uc_Customer_Page
    Private ucAssess As uc_Assessment__Setup
    Private ucShiftMgr As uc_Schedule_List
    Private ucRoyalty As PRIRELOR.Master_Account.Royalties.uc_Royalty
    Private ucDI_Agreement As uc_Digital_Agreements
    Private ucDI_Agreementv2 As uc_Digital_Agreements
    Private ucEI_Header_Edit As uc_EI_Header_Edit

    ' Edit locks of the company profile, SMS settings and direct-dispatch SMS boxes.
    Private lckDD_SMS As PRIRELOR.Control_Lock
    Private lckCompany_Profile As PRIRELOR.Control_Lock
    Private lckSMS_Settings As PRIRELOR.Control_Lock

    ''' <summary>
    ''' Opens on the master account that contains the current user's master location.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Select_This_Loc_ID = 0
    End Sub

    ''' <summary>
    ''' Opens on the master account whose Loc_List contains Loc_ID; if none does, Selected_MA stays
    ''' Nothing.
    ''' </summary>
    Public Sub New(Loc_ID As Long)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Select_This_Loc_ID = Loc_ID
    End Sub


    Private Sub frm_Master_Account_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call PRIRELOR.Core.setDefault_Font(Me)
        If Not PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport Then
            ' Fixed width is used only when screen scaling support is turned off in the core
            ' settings.
            Me.Width = 1580
        End If
        ' Each Control_Lock ties a lock picture box to the controls it guards and raises Save,
        ' handled by the matching __Save method below.
        lckDD_SMS = New PRIRELOR.Control_Lock(pbDD_Lock, cbDD_SMS_Enable_LanneRo, gxDD_SMS, buttDD_Add)
        AddHandler lckDD_SMS.Save, AddressOf lckDD_SMS__Save
        lckCompany_Profile = New PRIRELOR.Control_Lock(pbItemLock, txtCompany_Name)
        AddHandler lckCompany_Profile.Save, AddressOf lckCompany_Profile__Save
        lckSMS_Settings = New PRIRELOR.Control_Lock(pbSMSSettings, gbSMSSettings)
        AddHandler lckSMS_Settings.Save, AddressOf lckSMS_Settings__Save
        Me.Icon = My.Resources.pulsar40_2
        Try
            ' Only users whose JobTitle is 100 see the menu strip and the master account ID box.
            If My_Settings.MeMe.JobTitle <> 100 Then
                MenuStrip1.Visible = False
                txtMA_ID.Visible = False
                lblMA_ID.Visible = False
            Else
                MenuStrip1.Visible = True
                txtMA_ID.Visible = True
                lblMA_ID.Visible = True
            End If

            TabControl1.TabPages.Remove(tpAccountingPayroll)

            Setup_Screen()


            ' The combo is filled by Setup_Screen, so an empty combo means the user may open none
            ' of the master accounts and selection is disabled.
            If cmbMA.Items.Count > 0 Then
                If Select_This_Loc_ID = 0 Then
                    ' Takes the first master account listing the location; accounts are checked in
                    ' MA_Mgr list order.
                    For Each mlx In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
                        If mlx.Loc_List.Contains(My_Settings.MeMe.Master_Location_New) Then
                            Selected_MA = mlx
                            cmbMA.Text = mlx.Title
                            Exit For

                        End If
                    Next
                Else
                    For Each mlx In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
                        If mlx.Loc_List.Contains(Me.Select_This_Loc_ID) Then
                            Selected_MA = mlx
                            cmbMA.Text = mlx.Title
                            Exit For

                        End If
                    Next
                End If

                Call Show_Selected()
            Else
                cmbMA.Enabled = False
            End If


            ' Subscribed only after the screen is built and an account selected, so replies that
            ' arrive earlier are not handled by this form.
            AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection__Data_Arrived
            AddHandler PRIRELOR.WCF_Engine.Syncer.New_Data, AddressOf Connection_NewData
        Catch ex As Exception
            Call PRIRELOR.Loggingx.Logger.Record(ex, "Load", FILE_TAG, False)
        End Try
    End Sub
    Private Sub lckDD_SMS__Save()
        Dim MA As New PRIRELOR.Master_Account.Master_Account__Detail
        MA.DeCompile(Selected_MA.Compile())
        MA.DD__Enable_LanneRo = cbDD_SMS_Enable_LanneRo.Checked

        Dim DD_SMS As String = ""

        Dim dTarg As PRIRELOR.SMS.Direct_Targets__Detail
        ' Each grid row becomes a Direct_Targets__Detail from the hidden Per_ID and Number columns
        ' and the visible Tech column; their compiled strings are joined in row order into
        ' DD__Numbers.
        For Each iRow As GridEXRow In gxDD_SMS.GetRows
            dTarg = New PRIRELOR.SMS.Direct_Targets__Detail
            With dTarg
                .Per_ID = iRow.Cells("Per_ID").Value
                .Title = iRow.Cells("Tech").Value
                .Phone_Number = iRow.Cells("Number").Value
            End With

            DD_SMS &= dTarg.Compile()
        Next
        MA.DD__Numbers = DD_SMS

        ' Section 700 is the value the 5300 reply handler checks in r.l(1) to call Save_Success or
        ' Save_Failed on lckDD_SMS.
        Update_Settings(700, MA.get_Stored_Details)
        Dim Sql_Text = "https://api.dispatch.example/cleanup.ashx"
        ' After the save call, a ResetData request with this master account's AutoNum is posted to
        ' a cleanup web handler; it does not wait for the 5300 reply.
        Dim json_Payload = "{""RequestType"":""ResetData"",""MA_ID"":" & MA.AutoNum.ToString & "}"
        PRIRELOR.html.Post(Sql_Text, json_Payload, New String() {}, New String() {})
    End Sub

    ''' <summary>
    ''' Saves the trimmed company name as section 5, copying Selected_MA first as the DD SMS save
    ''' does.
    ''' </summary>
    Private Sub lckCompany_Profile__Save()
        Dim MA As New PRIRELOR.Master_Account.Master_Account__Detail
        MA.DeCompile(Selected_MA.Compile())
        MA.Company_Name = txtCompany_Name.Text.Trim
        Call Update_Settings(5, MA.get_Stored_Details)
    End Sub

    ''' <summary>
    ''' Saves the SMS cloud options as section 6; the five check boxes map one to one onto MA flags.
    ''' </summary>
    Private Sub lckSMS_Settings__Save()
        Dim MA = New PRIRELOR.Master_Account.Master_Account__Detail
        MA.DeCompile(Selected_MA.Compile())

        MA.SMS_Cloud__Canned = cbActiveSMS__Messages.Checked
        MA.SMS_Cloud__CustomerPortal = cbSMSCustomer_Portal.Checked
        MA.SMS_Cloud__Receipt = cbActiveSMS__Receipts.Checked
        MA.SMS_Cloud__Survey = cbActiveSMS__Surveys.Checked
        MA.SMS_Cloud__Cancel_GOA = cbActiveSMS__Cancel_GOA.Checked
        ' Customer portal trigger: Enroute is 0, Accepted is 1, Dispatched is 2, and no selection
        ' falls back to 0.
        If rbSMS_Portal__Enroute.Checked Then
            MA.SMS_Cloud__CustomerPortal_At = 0
        ElseIf rbSMS_Portal__Accepted.Checked Then
            MA.SMS_Cloud__CustomerPortal_At = 1
        ElseIf rbSMS_Portal__Dispatched.Checked Then
            MA.SMS_Cloud__CustomerPortal_At = 2
        Else
            MA.SMS_Cloud__CustomerPortal_At = 0
        End If


        Call Update_Settings(6, MA.get_Stored_Details)
    End Sub

    ''' <summary>
    ''' Sync push handler; header 1006 carries a master account ID in l1 and a schedule mode in l2,
    ''' and exceptions are dropped silently.
    ''' </summary>
    Private Sub Connection_NewData(e As PRIRELOR.WCF_Engine.New_Data__Details)
        Try
            Select Case e.header
                Case 1006
                    ' Pushes for a master account other than the one on screen are ignored, e.g.
                    ' l1 = 12 while Selected_MA.AutoNum = 15 does nothing.
                    If Selected_MA.AutoNum <> e.l1 Then
                        'You need to be viewing the location this is going to otherwise do nothing
                        Exit Sub
                    End If

                    ' The push can arrive off the UI thread, so the radio buttons are changed
                    ' through Invoke.
                    Me.Invoke(New PassLongDelegate(AddressOf refresh_Setting_Change), New Object() {e.l2})
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Value 1 selects slot scheduling and 2 selects a set schedule; any other value leaves both
    ''' radio buttons unchanged.
    ''' </summary>
    Private Sub refresh_Setting_Change(Target_Value As Long)
        Select Case Target_Value
            Case 1 'Slots
                rbSchedule_Slots.Checked = True
                rbSchedule_SetSchedule.Checked = False
            Case 2 'Set schedule
                rbSchedule_Slots.Checked = False
                rbSchedule_SetSchedule.Checked = True
        End Select
    End Sub

    Private Sub Setup_Screen()
        Try
            ' The save handler reads Per_ID, Tech and Number by name, so those column keys must
            ' stay as they are; Number is hidden and Phone Number is the one shown.
            With gxDD_SMS
                .RootTable = New GridEXTable
                .RootTable.Columns.Add("Per_ID").Visible = False
                .RootTable.Columns.Add("Tech_Name").Visible = False
                .RootTable.Columns.Add("Tech")
                .RootTable.Columns.Add("Number").Visible = False
                .RootTable.Columns.Add("Phone Number")
            End With


            ' Each settings tab gets its own control, added to its page and docked to fill it;
            ' only some controls also need their own Setup_Screen call.
            ucVM = New uc_Vehicle_Mgr
            tpVehicles.Controls.Add(ucVM)
            ucVM.Dock = DockStyle.Fill
            ucVM.Refresh()
            ucVM.Setup_Screen()


            ucPricing = New uc_Pricing_Groups
            tpPricing.Controls.Add(ucPricing)
            ucPricing.Dock = DockStyle.Fill
            ucPricing.Refresh()
            ucPricing.Setup_Screen()

            ucScanPay = New uc_ScanPay
            tpScanPay.Controls.Add(ucScanPay)
            ucScanPay.Dock = DockStyle.Fill
            ucScanPay.Refresh()
            ucScanPay.Setup_Screen()

            ucSquare = New ucSquareSettings
            tpSquare.Controls.Add(ucSquare)
            ucSquare.Dock = DockStyle.Fill
            ucSquare.Refresh()
            ucSquare.Setup_Screen()

            ucReportDesigner = New PRIRELOR.Reports.Designer.ucReport_Designer
            tpReportDesigners.Controls.Add(ucReportDesigner)
            ucReportDesigner.Dock = DockStyle.Fill
            ucReportDesigner.Refresh()
            ucReportDesigner.Setup_Screen()


            ucAvailable_Reports = New uc_Published_Reports
            tpAvailableReports.Controls.Add(ucAvailable_Reports)
            ucAvailable_Reports.Dock = DockStyle.Fill
            ucAvailable_Reports.Refresh()
            ucAvailable_Reports.Setup_Screen()
            ' A duplicated report in the published reports list moves the user to the designer tab
            ' showing the copy.
            AddHandler ucAvailable_Reports.Report_Duped, AddressOf ucAvailable_Reports__Report_Duped

            ucEI_Books = New uc_EI_Books
            tpEI_Books.Controls.Add(ucEI_Books)
            ucEI_Books.Dock = DockStyle.Fill
            ucEI_Books.Refresh()
            ucEI_Books.Setup_Screen()


            ucPer = New uc_Personnel(True)
            tpPer.Controls.Add(ucPer)
            ucPer.Dock = DockStyle.Fill
            ucPer.Refresh()

            ucLogs = New uc_Logs
            tpLogs.Controls.Add(ucLogs)
            ucLogs.Dock = DockStyle.Fill
            ucLogs.Refresh()

            ucLORRILIA_Profiles = New uc_LORRILIA_Pricing_Profiles
            tpLORRILIAPricingProfile.Controls.Add(ucLORRILIA_Profiles)
            ucLORRILIA_Profiles.Dock = DockStyle.Fill
            ucLORRILIA_Profiles.Refresh()

            ucSMS_Msgs = New uc_SMS_Messages
            tpSMSMsgs.Controls.Add(ucSMS_Msgs)
            ucSMS_Msgs.Dock = DockStyle.Fill
            ucSMS_Msgs.Refresh()

            ucDiscounts = New uc_Discounts
            tpDiscounts.Controls.Add(ucDiscounts)
            ucDiscounts.Dock = DockStyle.Fill
            ucDiscounts.Refresh()

            ucCustomerPage = New uc_Customer_Page
            tpCustomerPage.Controls.Add(ucCustomerPage)
            ucCustomerPage.Dock = DockStyle.Fill
            ucCustomerPage.Refresh()

            ucAssess = New uc_Assessment__Setup
            tpAssessments.Controls.Add(ucAssess)
            ucAssess.Dock = DockStyle.Fill
            ucAssess.Refresh()


            ucShiftMgr = New uc_Schedule_List
            tpShiftManager.Controls.Add(ucShiftMgr)
            ucShiftMgr.Dock = DockStyle.Fill
            ucShiftMgr.Refresh()


            ucRoyalty = New PRIRELOR.Master_Account.Royalties.uc_Royalty
            tpRoyalties.Controls.Add(ucRoyalty)
            ucRoyalty.Dock = DockStyle.Fill
            ucRoyalty.Refresh()


            ' Both digital agreement tabs use the same control class; the constructor argument 1
            ' or 2 tells them apart.
            ucDI_Agreement = New uc_Digital_Agreements(1)
            tpDI_Agreements.Controls.Add(ucDI_Agreement)
            ucDI_Agreement.Dock = DockStyle.Fill
            ucDI_Agreement.Refresh()

            ucDI_Agreementv2 = New uc_Digital_Agreements(2)
            tpDI_Agreementsv2.Controls.Add(ucDI_Agreementv2)
            ucDI_Agreementv2.Dock = DockStyle.Fill
            ucDI_Agreementv2.Refresh()

            ucEI_Header_Edit = New uc_EI_Header_Edit
            tpInvoiceHeaders.Controls.Add(ucEI_Header_Edit)
            ucEI_Header_Edit.Dock = DockStyle.Fill
            ucEI_Header_Edit.Refresh()

            With gxLocGroups
                .RootTable = New GridEXTable
                With .RootTable.Columns
                    .Add("ID").Visible = False
                    .Add("Title")
                    .Add("Locations Included")
                End With
            End With

            With gxLocs
                .RootTable = New GridEXTable
                .RootTable.Columns.Add("Loc ID").Visible = False
                .RootTable.Columns.Add("Location")
                .RootTable.Columns.Add("Status")
            End With

            ' Disabled master accounts are skipped, and users whose JobTitle is not 100 only see
            ' an account if they pass the location access check for every enabled location in it.
            For Each MAx In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
                If MAx.is_Dsiabled Then Continue For

                If My_Settings.MeMe.JobTitle <> 100 Then
                    For Each Loc As IDSS.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
                        If Loc.Disabled Then Continue For
                        If MAx.Loc_List.Contains(Loc.Loc_ID) = False Then Continue For

                        ' One failed check jumps to NoAccess, past the Add, so the whole account
                        ' is left out of the combo.
                        If Pulsar_Call_Screen.Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location, Loc) = False Then GoTo NoAccess
                    Next
                End If

                cmbMA.Items.Add(MAx.Title)
NoAccess:
            Next

            ' The Royalty Admin tab is built here and not in the designer; it appears only for one
            ' master location ID or for JobTitle 100.
            If My_Settings.MeMe.Master_Location_New = 201002101611137548 Or My_Settings.MeMe.JobTitle = 100 Then
                Dim TP As New TabPage
                TP.Text = "Royalty Admin"

                Dim Y As New PRIRELOR.Master_Account.Royalties.ucAdmin

                TP.Controls.Add(Y)
                Y.Dock = DockStyle.Fill
                Y.Refresh()


                TabControl1.TabPages.Add(TP)
            End If


        Catch ex As Exception
            Call PRIRELOR.Loggingx.Logger.Record(ex, "Setup Screen", FILE_TAG, False)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the designer with the current master account before highlighting, so the
    ''' duplicated report is in its list.
    ''' </summary>
    Private Sub ucAvailable_Reports__Report_Duped(Report_ID As Long)
        TabControl2.SelectTab(tpReportDesigners)
        Call ucReportDesigner.Refresh_Screen(Selected_MA)
        Call ucReportDesigner.Highlight_Report(Report_ID)
    End Sub

    ''' <summary>
    ''' Routes every connection reply: Location_Settings replies go to
    ''' Connection__Data_Arrived__Action even when another window requested them, keeping the shared
    ''' account list and combo in step.
    ''' </summary>
    Private Sub Connection__Data_Arrived(r As PRIRELOR.WCF_Engine.Request_Details)
        Try
            ' Location_Settings replies are acted on whatever their Page_ID, except 5300 save
            ' results, which must answer this form. Every other section
            ' is handled only when it answers a request tagged with this form's My_Page_ID.
            If r.Section = PRIRELOR.WCF_Engine.Sections.Location_Settings AndAlso (r.header <> 5300 OrElse r.Page_ID = My_Page_ID) Then
                Call Me.Invoke(New Connection__Data_Arrived__ActionDel(AddressOf Connection__Data_Arrived__Action), New Object() {r})
            ElseIf r.Page_ID = My_Page_ID Then
                ' Non Location_Settings replies tagged with this form go to the Advanced handler.
                Call Me.Invoke(New Connection__Data_Arrived__ActionDel(AddressOf Connection__Data_Arrivedb__Action), New Object() {r})
            End If
        Catch ex As Exception
            Call PRIRELOR.Loggingx.Logger.Record(ex, "Connection Data Arrival", FILE_TAG, True)
        End Try
    End Sub

    ''' <summary>
    ''' Advanced header 1002 answers a location creation; an empty result means it failed.
    ''' </summary>
    Private Sub Connection__Data_Arrivedb__Action(r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Section = PRIRELOR.WCF_Engine.Sections.Advanced Then
            Select Case r.header
                Case 1002
                    If String.IsNullOrEmpty(r.Results) Then
                        MessageBox.Show("Failed to create location")
                        Exit Sub
                    End If

                    Dim Loc As New PRIRELOR.Location.Location__Detail
                    ' The new location is added to the global location list and to Selected_MA
                    ' before the screen is redrawn, so Show_Selected sees it.
                    Loc.Decompile_v5(r.Results.ToString())
                    PRIRELOR.Location.Locations.Loc_List.Add(Loc)

                    Selected_MA.add_Location(Loc)
                    Call Show_Selected()
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Location_Settings reply handler; r.header chooses the operation and errors are logged with
    ''' the flag set to True.
    ''' </summary>
    Private Sub Connection__Data_Arrived__Action(r As PRIRELOR.WCF_Engine.Request_Details)
        Try
            If r.Section <> PRIRELOR.WCF_Engine.Sections.Location_Settings Then Exit Sub
            Select Case r.header
                Case 200
                    ' A new master account's ID comes back in r.Results; zero or less means it was
                    ' not created.
                    If sLong(r.Results) <= 0 Then
                        Exit Sub
                    End If
                    ' The new account starts with Status 1, title from r.s2 and Loc_IDs from r.s1
                    ' with a leading asterisk, and is added to the list and the combo.
                    Dim MA_New = New PRIRELOR.Master_Account.Master_Account__Detail With {.AutoNum = sLong(r.Results), .Status = 1, .Title = r.s2, .Loc_IDs = "*" & r.s1}
                    PRIRELOR.Master_Account.MA_Mgr.Master_Accounts.Add(MA_New)
                    cmbMA.Items.Add(MA_New.Title)
                Case 210
                    If r.Result_to_Boolean = False Then Exit Sub

                    Dim MA_Temp As New PRIRELOR.Master_Account.Master_Account__Detail
                    MA_Temp.DeCompile(r.s1.ToString)


                    ' Combo items are titles, so a rename swaps the old title for the new one; the
                    ' new title goes to the end of the list.
                    If Selected_MA.AutoNum = MA_Temp.AutoNum AndAlso Selected_MA.Title <> MA_Temp.Title Then
                        cmbMA.Items.Remove(Selected_MA.Title)
                        cmbMA.Items.Add(MA_Temp.Title)
                    End If

                    ' The shown account is refreshed in place and redrawn; another account is
                    ' updated in the shared list, and its combo entry is renamed only if present.
                    If Selected_MA.AutoNum = MA_Temp.AutoNum Then
                        Selected_MA.DeCompile(r.s1.ToString)
                        cmbMA.Text = Selected_MA.Title
                        Call Show_Selected()
                    Else
                        For Each MAz In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
                            If MAz.AutoNum <> MA_Temp.AutoNum Then Continue For

                            If MAz.Title <> MA_Temp.Title AndAlso cmbMA.Items.Contains(MAz.Title) Then
                                cmbMA.Items.Remove(MAz.Title)
                                cmbMA.Items.Add(MA_Temp.Title)
                            End If
                            MAz.DeCompile(r.s1.ToString)
                            Exit For
                        Next
                    End If

                Case 220
                    If r.Result_to_Boolean = False Then
                        MessageBox.Show("Error Deleteing MA")
                        Exit Sub
                    End If

                    ' Exits right after Remove so enumeration never continues over the changed
                    ' collection; the combo text is cleared because the deleted account may be the
                    ' one shown.
                    For Each MA In PRIRELOR.Master_Account.MA_Mgr.Master_Accounts
                        If MA.AutoNum <> r.l1 Then Continue For

                        cmbMA.Items.Remove(MA.Title)
                        PRIRELOR.Master_Account.MA_Mgr.Master_Accounts.Remove(MA)
                        cmbMA.Text = ""
                        Exit For
                    Next

                Case 230
                    If r.Result_to_Boolean Then
                        Selected_MA.DeCompile__Loc_Group(r.s(0))
                        Call Refresh_Loc_Groups()
                    Else
                        Call PRIRELOR.Loggingx.Logger.Record("Failed to update changes", "Master Account Location Group", FILE_TAG, False, "")
                    End If
                Case 250
                    If r.Result_to_Boolean Then
                        MessageBox.Show("Password Set Success", "Reset Password")
                    Else
                        MessageBox.Show("Password Set Failed, please try again", "Reset Password")
                    End If

                    ' Re-enabled whatever the result, so the user can try the reset again.
                    buttOTW__Reset.Enabled = True
                Case 700
                    Select Case r.l(0)
                        Case 0
                            Dim Vals As New Queue(Of Long)
                            For Each lx As Long In r.l
                                Vals.Enqueue(lx)
                            Next
                    End Select

                Case 5300
                    If r.Result_to_Boolean Then
                        tpScheduleSettings.Enabled = True
                        ' Every successful save refreshes Selected_MA's stored details from r.s(0)
                        ' before r.l(1) picks which controls to update.
                        Selected_MA.set_Stored_Details(r.s(0))

                        ' r.l(1) is the section number that was saved: 1 and 2 are schedule modes,
                        ' 4 the show-disabled option, 5, 6 and 700 the three locks.
                        Select Case r.l(1)
                            Case 1
                                rbSchedule_Slots.Checked = True
                                rbSchedule_SetSchedule.Checked = False
                                rbSchedule_Slots.Enabled = True
                                rbSchedule_SetSchedule.Enabled = True
                            Case 2
                                rbSchedule_Slots.Checked = False
                                rbSchedule_SetSchedule.Checked = True
                                rbSchedule_Slots.Enabled = True
                                rbSchedule_SetSchedule.Enabled = True
                            Case 4
                                cbShow_Disabled_When_Not_Schedule.Enabled = True
                                cbShow_Disabled_When_Not_Schedule.Checked = Selected_MA.Show_Disabled_When_Not_Schedule

                            Case 5
                                Call lckCompany_Profile.Save_Success()
                            Case 6
                                Call lckSMS_Settings.Save_Success()
                            Case 700
                                Call lckDD_SMS.Save_Success()
                        End Select
                    Else
                        ' On failure only the three locks are told, so they can leave edit mode;
                        ' schedule sections get no response here.
                        Select Case r.l(1)
                            Case 5
                                Call lckCompany_Profile.Save_Failed()
                            Case 6
                                Call lckSMS_Settings.Save_Failed()
                            Case 700
                                Call lckDD_SMS.Save_Failed()
                        End Select
                    End If
            End Select
        Catch ex As Exception
            Call PRIRELOR.Loggingx.Logger.Record(ex, "Connection Data Arrival Action", FILE_TAG, True)
        End Try
    End Sub

End Class

' Form logic for a call screen: the load sequence, the LS quoter tab and the handling of server
' replies. Load sets up the form by call type, with each stage in its own Try so a failure is
' logged under that stage and the next stage still runs. It then turns a transferred call into a
' new call and, for PAD_D calls, either marks the locale checks complete or starts a new address
' lookup. Replies from the shared WCF_Engine events arrive off the UI thread. Connection__Response
' filters them by My_ID or by the digital UID and marshals the matches onto the form with Invoke.
' Scheduler and quoter events feed the price refreshes through fields this class shares, such as
' Scheduled_Time and lSPricing_Quoter__Amt.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Calls.Mgr
Imports WelroTra.PRIRELOR.Digital
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.ServiceModel
Imports WelroTra.PRIRELOR.PADD

Partial Public Class frm_CallScreen_New

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the scheduler events: the current time when the schedule unlocks, or the chosen date
    ''' when it locks. NowTime is kept equal to it.
    ''' </summary>
    Public Scheduled_Time As Date
    ''' <summary>
    ''' Handed to the PAD_D controller and to set_Names when Load builds the controller.
    ''' </summary>
    Dim Target_MA_ID As Int64

    ''' <summary>
    ''' Read in the storage view: if its Attached_Forms holds "*1*", Load requests the tracker
    ''' history.
    ''' </summary>
    Dim Selected_Call As PRIRELOR.Calls.Call__Detail


    ''' <summary>
    ''' When not empty, Load copies it into cmbFilter_Location after all the setup stages.
    ''' </summary>
    Public Auto_Loc_Selection As String
    ''' <summary>
    ''' In the active view, each entry whose Header is 500 relabels the call and reopens it at the
    ''' end of Load.
    ''' </summary>
    Dim Active_Settings As List(Of PRIRELOR.Calls.Mgr.Call__Settings)
    Dim NowTime As DateTime
    Dim The_Scheduler As uc_Scheduler
    ''' <summary>
    ''' ReDim(13) in Load gives 14 slots, indexes 0 through 13.
    ''' </summary>
    Dim BRAVEBEX_Accounts() As String
    ''' <summary>
    ''' A zero in either coordinate counts as not yet mapped when a PAD_D call finishes loading. The
    ''' pair is also handed to the LS quoter when its tab is created.
    ''' </summary>
    Friend Mapped_GPS__Lat As Decimal
    Friend Mapped_GPS__Lon As Decimal
    ''' <summary>
    ''' The quoter note last put in front of txtExtra, kept so the next update can strip it out
    ''' again.
    ''' </summary>
    Dim last_Entry As String
    ''' <summary>
    ''' The price from the LS quoter's latest details update, stored before the screen refresh.
    ''' </summary>
    Dim lSPricing_Quoter__Amt As Decimal

    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtMem As System.Windows.Forms.TextBox
    Friend WithEvents cmbAccount As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Each stage (pre-setup, setup, define, focus) has its own Try, so a failing stage is logged
    ''' under its label and the later stages still run. The last part runs outside any Try.
    ''' </summary>
    Private Sub frm_CallScreen_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.icon_pal
        My_ID = PRIRELOR.Misc.Get_Special_ID


        Try
            Dim CS = PRIRELOR.Settingsx.Core_Settings.Screen_Font_Size
            Select Case CS
                Case Settingsx.Core_Settings.Screen_Font_Sizes.Normal
                Case Else
            End Select

            ' The controller is set up in order: title and Target_MA_ID first, then set_Names,
            ' then Start with this form.
            If Is_PAD_D Then
                PAD_D__Controller = New PRIRELOR.PADD.Mgr.Screen_MGR
                PAD_D__Controller.Title = DInterface.Digital__Title
                PAD_D__Controller.Target_MA_ID = Target_MA_ID
                PRIRELOR.PADD.Mgr.set_Names(PAD_D__Controller, Target_MA_ID)
                PAD_D__Controller.Start(Me)
            End If


            ' Without screen scaling support, these controls get fixed font sizes.
            If Not PRIRELOR.Settingsx.Core_Settings.ScreenScalingSupport Then
                lblTitle.Font = New Font("Microsoft Sans Serif", 24)
                txtETA.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
                txtLSQuote.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
                lblPriceQ.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
                lvAreas.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Bold)
            End If

            'Connect our syncer
            AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
            ' Both handlers hang off shared WCF_Engine events. Connection__Response keeps only
            ' replies for this screen's My_ID, set just above, or for the current digital UID.
            AddHandler WCF_Engine.Syncer.New_Data, AddressOf Connection__New_Data

            If My.MySettings.Default.Settings__Disable_Max_New_Call Then


                WindowState = FormWindowState.Normal

            Else
                WindowState = FormWindowState.Maximized
            End If

            ' This check runs before a Transfer__New_Call is turned into New_Call at the end of
            ' Load, so transferred calls lose the scheduler tab. The change buttons start disabled
            ' only on the two scheduler views.
            If Screen_Detail.CallType = CallTypes.New_Call Or Screen_Detail.CallType = CallTypes.CallView_Active Then

                The_Scheduler = New uc_Scheduler(Me)

                tpScheduler.Controls.Add(The_Scheduler)
                The_Scheduler.Dock = DockStyle.Fill

                AddHandler The_Scheduler.Schedule_Locked, AddressOf The_Scheduler__Locked
                AddHandler The_Scheduler.Schedule_UnLocked, AddressOf The_Scheduler__UnLocked

                buttChangeInvoice.Enabled = False
                buttChangePO.Enabled = False
                buttChangeMem.Enabled = False
                buttChangeTech.Enabled = False
                buttChangeStatus.Enabled = False
                buttChangeReferral.Enabled = False

            Else
                tcView.TabPages.Remove(tpScheduler)
            End If


            ReDim BRAVEBEX_Accounts(13)

            BRAVEBEX_Accounts(0) = "AutoDial"
            BRAVEBEX_Accounts(1) = "Brookline Realty"
            BRAVEBEX_Accounts(2) = "Exit"
            BRAVEBEX_Accounts(3) = "Internet"
            BRAVEBEX_Accounts(4) = "Harbor Homes"
            BRAVEBEX_Accounts(5) = "Maple & Stone"
            BRAVEBEX_Accounts(6) = "Home Check Inspections"
            BRAVEBEX_Accounts(7) = "Summit Properties"
            BRAVEBEX_Accounts(8) = "Northgate - Alpha"
            BRAVEBEX_Accounts(9) = "Northgate - Beta"
            BRAVEBEX_Accounts(10) = "Northgate - Gamma"
            BRAVEBEX_Accounts(11) = "Ridgeview Realty"
            BRAVEBEX_Accounts(12) = "Oak Lane Realty"
            BRAVEBEX_Accounts(13) = "Crestwood Realty"

            cmbAuthAdj.Items.Add("Auth Adj")
            cmbAuthAdj.SelectedIndex = 0

            If Not IsNothing(WebBrowser1) Then WebBrowser1.Visible = False

            ' JobTitle 100 shows the time code, and 90 or above shows the system event log button.
            If My_Settings.MeMe.JobTitle = 100 Then
                lblTimeCode.Visible = True

            Else
                lblTimeCode.Visible = False

            End If

            If My_Settings.MeMe.JobTitle >= 90 Then
                buttEvent_Log__Include_Sys.Visible = True

            Else
                buttEvent_Log__Include_Sys.Visible = False

            End If


            AddHandler Lookup_Map.GPS_Locate__Success, AddressOf Lookup_Map__GPS_Success
            AddHandler Lookup_Map.GPS_Locate__Failed, AddressOf Lookup_Map__GPS_Failed
            AddHandler Lookup_Map.GPS_Locate__Could_Not_Locate, AddressOf Lookup_Map__Could_Not_Locate
            AddHandler Lookup_Map.GPS_Locate__Found_But_Not_In_Zone, AddressOf Me.GPS_Locate__Found_But_Not_In_Zone
            AddHandler Lookup_Map.Zone_Selected, AddressOf Lookup_Map__Zone_Selected
            AddHandler lookup_map.GPS_Locate__Multiple_Options, AddressOf GPS_Locate__Multiple_Options
            AddHandler Lookup_Map.GPS_Locate__Success_AutoClicked, AddressOf Lookup_Map__GPS_Success_AutoClicked
            AddHandler Lookup_Map.Alert_PADD, AddressOf Lookup_Map__Alert_PADD

            ' ToUpper makes the match case-insensitive, so any login name containing "station" in
            ' any case shows cb411.
            If My_Settings.MeMe.Login_Name.ToUpper.IndexOf("STATION") > -1 Then
                cb411.Visible = True
            End If

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Load: Pre-Setup", FILE_TAG, False)
        End Try

        Try


            Setup__Country()
            Setup__General()

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Load: Setup", FILE_TAG, False)
        End Try

        ' Puts the notification panel's bottom edge at the title label's height. For example, a
        ' title 60 high and a panel 20 high give Top = 40.
        pNotifications.Top = lblTitle.Height - pNotifications.Height


        Try

            ' Transfer and club digital calls run Setup_CallView before the new-call setup, while
            ' New_Digital skips it. Plain New_Call runs only Setup__NewCall.
            Select Case Screen_Detail.CallType
                Case CallTypes.Transfer__New_Call
                    Setup_CallView()
                    Setup__NewCall()
                    Setup__Digital()
                    lvServices__Item_Check("", True, True, 0)
                    Refresh__Screen()

                    ' PO and membership become editable only once an account is filled in.
                    If cmbAccount.Text <> "" Then
                        txtPO.ReadOnly = False
                        txtMem.ReadOnly = False
                    End If


                    buttCloseCallAsQuote.Visible = True
                    Other__LockDown(False)

                    gbTimes.Visible = False
                    lblTook.Visible = False
                    lblClosed.Visible = False
                    txtCClosed.Visible = False
                    txtCTook.Visible = False
                    buttChangeCall.Visible = False
                    buttAddCall.Visible = True

                Case CallTypes.New_Digital
                    Setup__NewCall()
                    Setup__Digital()
                    lvServices__Item_Check("", True, True, 0)
                    Refresh__Screen()

                Case CallTypes.Digital_From_Club
                    Setup_CallView()
                    Setup__NewCall()
                    Setup__Digital()
                    lvServices__Item_Check("", True, True, 0)
                    Refresh__Screen()

                Case CallTypes.New_Call
                    Setup__NewCall()

                Case CallTypes.CallView_Active
                    Setup_CallView()
                    Setup_Active_View()
                    pSigBilling.Enabled = False
                    buttApplyPrice.Visible = False

                    buttLS_Auto__Copy.Visible = True
                    ' CallInfo_New is preferred over CallInfo. When a record's Call_UID is
                    ' Guid.Empty, its Call_ID is shown instead.
                    If Not IsNothing(Screen_Detail.CallInfo_New) Then


                        If Screen_Detail.CallInfo_New.Call_UID = Guid.Empty Then
                            txtCallUID.Text = Screen_Detail.CallInfo_New.Call_ID
                        Else
                            txtCallUID.Text = Screen_Detail.CallInfo_New.Call_UID.ToString
                        End If
                    Else
                        If Screen_Detail.CallInfo.Call_UID = Guid.Empty Then
                            txtCallUID.Text = Screen_Detail.CallInfo.Call_ID
                        Else
                            txtCallUID.Text = Screen_Detail.CallInfo.Call_UID.ToString
                        End If
                    End If


                Case CallTypes.CallView_Storage
                    Setup_CallView()
                    Setup_Storage_View()
                    ' Billing labels replace the signature panel for JobTitle 30 and above, and
                    ' only JobTitle 100 gets the change-billing button.
                    If My_Settings.MeMe.JobTitle > 29 Then
                        pSigBilling.Visible = False
                        lblBillingStatus.Text = Mod_CallInfo.Billing_Get_Type(Screen_Detail.CallInfo.Billed)
                        lblBillingType.Text = Mod_CallInfo.Billing_Get_Charge(Screen_Detail.CallInfo.Billed)

                        If My_Settings.MeMe.JobTitle = 100 Then
                            buttChangeBilling.Visible = True
                        End If
                    End If

                    buttChangeCall.Visible = False

                    txtCClosed.Text = Screen_Detail.CallInfo.Disp_Closed__Lookup
                    lblInvoiceNumber.Text = Screen_Detail.CallInfo.InvoiceNum

                    lblCallType.Text = Screen_Detail.CallInfo.Call_Type
                    If Not IsNothing(Screen_Detail.CallInfo_New) Then


                        If Screen_Detail.CallInfo_New.Call_UID = Guid.Empty Then
                            txtCallUID.Text = Screen_Detail.CallInfo_New.Call_ID
                        Else
                            txtCallUID.Text = Screen_Detail.CallInfo_New.Call_UID.ToString
                        End If

                    ElseIf Not IsNothing(Screen_Detail.CallInfo) Then

                        If Screen_Detail.CallInfo.Call_UID = Guid.Empty Then
                            txtCallUID.Text = Screen_Detail.CallInfo.Call_ID
                        Else
                            txtCallUID.Text = Screen_Detail.CallInfo.Call_UID.ToString
                        End If

                    End If

                    Label7.Visible = False
                    rbExtraCancel.Visible = True
                    rbExtraNotes.Visible = True

                    ' The storage view gives the important-info box a fixed position and size, and
                    ' the text box inside is resized to 408 by 174 to match.
                    With gbImportantInfo
                        .Left = 596
                        .Top = 504
                        .Width = 424
                        .Height = 200
                    End With

                    txtImportantInfo.Width = 408
                    txtImportantInfo.Height = 174

                    If Not IsNothing(Selected_Call) Then
                        If Selected_Call.Attached_Forms.Contains("*1*") Then 'Def a LS
                            ' The reply comes back to Connection__Response__Action with this
                            ' screen's My_ID and the Pull_Tracker_History header, where it is
                            ' shown as interactions.
                            WCF_Engine.Send_Data__Phaseout(WCF_Engine.Action_Table.Pull_Tracker_History, 0, WCF_Engine.Sections.Active_Jobs, My_ID, Nothing, {Selected_Call.Call_ID_Tracker__PHASEOUT}, Nothing)
                        End If
                    End If


            End Select
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Load: Define", FILE_TAG, False)
        End Try

        Try
            If Screen_Detail.CallType = CallTypes.New_Call Then
                txtArea.Focus()
            End If

        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Load: Focus", FILE_TAG, False)
        End Try


        If Auto_Loc_Selection <> "" Then
            cmbFilter_Location.Text = Auto_Loc_Selection
        End If
        If mod_local.Sig_Check = False Then
            buttSubmit_Misc.Visible = False
            buttEventLog.Visible = False
            txtSearch.Visible = False
            buttRefresh.Visible = False
            gxNav.Visible = False
            buttEventLog2.Visible = False
            gxETACalls.Visible = False
            gxSearch.Visible = False

            Label9.Visible = False
            lblETAReq.Visible = False
            RadioButton3.Visible = False
            rbETAReq.Visible = False
            rbCancellation.Visible = False
            rbUpdateInformation.Visible = False
            buttFill.Visible = False
            buttEventLog.Visible = False
            Label72.Visible = False
            cmbSwitchLock.Visible = False
            buttSubmit_Misc.Visible = False
            buttCloseNav.Visible = False
        End If

        ' The transfer setup above has already run. From here on the screen acts as a new call, so
        ' it is refreshed again under the new type.
        If Screen_Detail.CallType = CallTypes.Transfer__New_Call Then
            Screen_Detail.CallType = CallTypes.New_Call
            Refresh__Screen()
        End If

        If Screen_Detail.CallType = CallTypes.CallView_Active And Active_Settings.Count > 0 Then
            For Each Setting In Active_Settings
                'Shopper:Success
                If Setting.Header = 500 Then
                    Screen_Detail.CallInfo.Call_Type = "Shopper:Success"
                    Change_Call__Open()
                End If
            Next
        End If

        ' A failed zone, or a zero in either coordinate, leaves the controller waiting on zoning
        ' and starts a new lookup of the trimmed address.
        If Is_PAD_D Then
            If PAD_D__Controller.Zone_Failed Or Mapped_GPS__Lat = 0 Or Mapped_GPS__Lon = 0 Then

                PAD_D__Controller.Update__Locale_Checks_Complete_But_Waiting_To_Zone()

                Web_Lookup(txtAddress.Text.Trim)
            Else
                PAD_D__Controller.Update__Locale_Checks_Complete()
            End If

        End If

    End Sub

    ''' <summary>
    ''' lsTQuoter_Active makes this run once per form, so later calls do nothing. The tab is added
    ''' by its text and then found again by that text so the quoter control can be docked into it.
    ''' </summary>
    Private Sub lsTQuoter__Setup()
        If lsTQuoter_Active = False Then

            lsTQuoter_Active = True
            lsTQuoter = New ucLSPricing
            tcView.TabPages.Add("LS Quoter")
            For Each T As TabPage In tcView.TabPages
                If T.Text = "LS Quoter" Then
                    lsTQuoter__TP = T

                    lsTQuoter__TP.Controls.Add(lsTQuoter)
                    lsTQuoter.Dock = DockStyle.Fill

                    Exit For
                End If
            Next

            AddHandler lsTQuoter.Details__Updated, AddressOf ucLSPricing__Details__Updated
            AddHandler lsTQuoter.Veh_Year__Updated, AddressOf ucLSPricing__Veh_Year__Updated
            AddHandler lsTQuoter.Veh_Make__Updated, AddressOf ucLSPricing__Veh_Make__Updated
            AddHandler lsTQuoter.Veh_Model__Updated, AddressOf ucLSPricing__Model__Updated
            ' The coordinates are passed only at creation, so later mapping changes do not reach
            ' the quoter through this method.
            lsTQuoter.setGPS(Mapped_GPS__Lat, Mapped_GPS__Lon)

        End If
    End Sub

    Private Sub ucLSPricing__Model__Updated(sModel As String)
        cmbModel.Text = sModel
    End Sub

    Private Sub ucLSPricing__Veh_Make__Updated(sMake As String)
        ' The make text is passed through Check_Make before it fills cmbMake.
        cmbMake.Text = PRIRELOR.MM.Mgr.Check_Make(sMake)
    End Sub

    Private Sub ucLSPricing__Veh_Year__Updated(vYear As Integer)
        txtCarYear.Text = sInt(vYear)
    End Sub

    ''' <summary>
    ''' Replace strips every occurrence of the previous note before the new one is put in front. For
    ''' example, txtExtra "X" with note "A" becomes "A X"; a later note "B" removes "A", leaving "
    ''' X", and gives "B  X".
    ''' </summary>
    Private Sub ucLSPricing__Details__Updated(sType As String, sSKU As String, dPrice As Decimal, sVendor As String, Additonal_Notes As String)
        Dim AN = Additonal_Notes.Trim


        If Not String.IsNullOrEmpty(last_Entry) Then txtExtra.Text = txtExtra.Text.Replace(last_Entry, "")

        last_Entry = AN
        txtExtra.Text = AN & " " & txtExtra.Text
        lSPricing_Quoter__Amt = dPrice


        Refresh__Screen()
    End Sub

    ''' <summary>
    ''' Only Process and Detail are passed on to the PAD_D controller.
    ''' </summary>
    Friend Sub Add_PADD_Note(Process As String, Detail As String, PADD_ID As Long, Current_Stage As Integer)
        PAD_D__Controller.add_Note(Process, Detail)
    End Sub

    ''' <summary>
    ''' With no DInterface, the return value is never assigned, so the result is Guid.Empty.
    ''' </summary>
    Friend Function getCall_UID() As Guid
        If Not IsNothing(DInterface) Then

            getCall_UID = DInterface.Digital__UID

        End If
    End Function

    ''' <summary>
    ''' Mapping alerts are logged as PAD_D notes only when the screen is a PAD_D call.
    ''' </summary>
    Private Sub Lookup_Map__Alert_PADD(msg As String)
        If Is_PAD_D Then
            PAD_D__Controller.add_Note("Mapping", msg)
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the address lookup on the trimmed address text, the same lookup Load starts when
    ''' zoning is incomplete.
    ''' </summary>
    Friend Sub PADD_Request__ReMap()
        Web_Lookup(txtAddress.Text.Trim)
    End Sub

    ''' <summary>
    ''' Unlocking reprices the call for the current time. Overrides are refreshed before the price
    ''' check, and the price check runs before the screen refresh.
    ''' </summary>
    Private Sub The_Scheduler__UnLocked()
        Scheduled_Time = Now()
        NowTime = Scheduled_Time

        Dim C As Decimal = 0

        refresh_Overridesv2()

        Refresh__Screen_Price_Service__New_CheckAmt_v2(C)

        Refresh__Screen()
    End Sub

    ''' <summary>
    ''' Locking reprices the call for the chosen date, in the same order as unlocking. C starts at
    ''' zero for each recalculation.
    ''' </summary>
    Private Sub The_Scheduler__Locked(Schedule_Date As DateTime)

        Scheduled_Time = Schedule_Date
        NowTime = Scheduled_Time

        Dim C As Decimal = 0

        refresh_Overridesv2()

        Refresh__Screen_Price_Service__New_CheckAmt_v2(C)

        Refresh__Screen()
    End Sub

    ''' <summary>
    ''' Runs on the thread that raises the WCF_Engine event, so matching replies go through
    ''' Me.Invoke to reach the UI thread. Only the second branch catches errors from Invoke.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        'Forward off what we know.
        If r.Page_ID = 0 AndAlso r.Section = WCF_Engine.Sections.Active_Jobs AndAlso r.header = 6300 Then

            If Not IsNothing(DInterface) Then 'there can't be another active digital if we are getting a response
                ' A Page_ID 0 reply is matched to this screen only when its first Guid equals the
                ' current digital UID.
                If DInterface.Digital__UID = r.g(0) Then

                    Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Digital_Response), r)
                End If
            End If
        ElseIf r.Page_ID = My_ID AndAlso (r.Section = WCF_Engine.Sections.Active_Jobs Or r.Section = WCF_Engine.Sections.Location_Settings) Then
            Try
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "Response(t)", FILE_TAG, True)
            End Try
        End If


    End Sub

    Private Sub Connection__Response__Digital_Response(r As WCF_Engine.Request_Details)
        If r.Result_Is_Empty = False Then
            Dim pass As String = r.Results.ToString
            ' A status of 7 stops the digital process and sets Accept_Result to 4. Any other
            ' value, or an empty result, is ignored.
            Dim _R As Integer = sInt(Cut(pass, "*"))
            Select Case _R
                Case 7
                    'Cancelled by the club.

                    DInterface.Process__Stop("Cancelled by Club")
                    DInterface.Accept_Result = 4
            End Select
        End If


    End Sub


    ''' <summary>
    ''' Replies meant for this screen (Page_ID = My_ID), on the UI thread.
    ''' </summary>
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 202
                    ' The new call was sent and the screen disabled; the server's answer closes
                    ' it, or hands it back for another try.
                    If r.Result_to_Boolean Then
                        Me.Enabled = True ' Mono closes no disabled form
                        Me.Close()
                    Else
                        ' Let_This_Close is cleared and buttResubmit is shown, so sending the call
                        ' again is left to the user.
                        Let_This_Close = False
                        Me.Enabled = True
                        buttResubmit.Visible = True
                        pMsgbox("The server did not take this call, please try again.", MsgBoxStyle.Exclamation, "Add Call")
                    End If

                Case 3300
                    ' The e-commerce settings of a location, kept per location for the quoter.
                    If r.Result_Is_Empty Then Exit Sub
                    Dim ES As New Ecomm.EComm_Settings
                    ES.DeCompile(r.Results.ToString)
                    ' Removing by Loc_ID before adding keeps at most one settings entry per
                    ' location. Auto pricing reruns only when it is active.
                    Selected_Settings_List.RemoveAll(Function(x) x.Loc_ID = ES.Loc_ID)
                    Selected_Settings_List.Add(ES)
                    If AutoPricingActive() Then AutoV2Pricing()

                Case 5090
                    ' The sites of the selected account.
                    Sites__Loaded.Clear()
                    Dim Data As String = r.Results
                    While Not String.IsNullOrEmpty(Data)
                        Dim Site As New Accountsx.Site__Detail
                        Site.DeCompile(Data)
                        Sites__Loaded.Add(Site)
                    End While
                    buttAccount_Site.Enabled = Sites__Loaded.Count > 0

                Case 6012
                    ' The call's event log; s(0) asks for a printout once it is in, s(1) for the
                    ' system entries as well.
                    If sBool(r.s2) Then
                        Event_Log__System__Decompile(r.Results)
                    Else
                        Event_Log__Decompile(r.Results)
                    End If
                    If sBool(r.s1) Then Other__Print_Detailed()

                Case 4100
                    ' Names for the people the log only held by ID.
                    Event_Log_Name__Update(r.Results, False)

                Case 4110
                    ' Uses the same name updater as 4100, with the flag set to True.
                    Event_Log_Name__Update(r.Results, True)

                Case WCF_Engine.Action_Table.Pull_Tracker_History
                    ' A locksmith call's tracker history, shown as interactions in the log.
                    Interactions__Decompile(r.Results)

                Case 12000
                    ' The location's LORRILIA pricing profile.
                    LORRILIA_Profile_InLookup = False
                    If r.Result_Is_Empty Then Exit Sub
                    Selected_LORRILIA_Profile = New LORRILIA.Pricing_Profile__Detail
                    Selected_LORRILIA_Profile.Decompile(r.Results.ToString)
                    Temp_Storage.update_Profile(Selected_LORRILIA_Profile)
                    Refresh__LORRILIA__Pricing()
            End Select
        Catch ex As Exception
            ' The header number is added to the log label so the failing reply type can be
            ' identified.
            Loggingx.Logger.Record(ex, "Connection__Response__Action " & r.header, FILE_TAG, False)
        End Try
    End Sub
End Class

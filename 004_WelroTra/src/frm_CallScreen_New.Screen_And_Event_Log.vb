Imports System.Data.SqlClient
Imports System.Math
Imports System.Web.Script.Serialization
Imports System.Runtime.InteropServices
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the quoted call from the screen, marks it closed as a quote, encrypts it and sends it
    ''' with a close packet. bType picks the close reason: 1 to 9 and 11 each have a branch, and any
    ''' other value (such as 10) adds no note and leaves Close_Reason at its default. sReason is
    ''' used only for 3, 5 and 8. Every path that reaches the end returns True, so a failure shows
    ''' up as an exception rather than False.
    ''' </summary>
    Private Function Other__Close_Quoted(ByVal bType As Byte, Optional ByVal sReason As String = "", Optional ByVal Override_Call_Type As String = "") As Boolean

        Dim cInfo As Calls.Call_Close__Packet
        Dim cModEncrypt As cls_TripleDes


        ' Other__Get_Screen can also set Selected_Account and txtArea.Text as side effects, so
        ' those may have changed after this call.
        Dim cDet As Call_old__Detail = Other__Get_Screen()

        'SET TAGS
        Screen_Detail.New_Call_Info.Add_Tag(Calls.Mgr.Tag__Quoted)

        ' On one line the Then part sets Loc, LocCity and Loc_ID together, and the Else part sets
        ' only Loc_ID, because Loc was already filled by Other__Get_Screen. bType 9 forces the
        ' fixed Loc_ID even when a location is selected.
        If IsNothing(Selected_Location) = True Or bType = 9 Then cDet.Loc = "UNKNOWN" : cDet.LocCity = txtArea.Text : cDet.Loc_ID = 201002101606095923 Else cDet.Loc_ID = Selected_Location.Loc_ID

        'GET CALL TYPE
        If Not String.IsNullOrEmpty(Override_Call_Type) Then
            ' A non-empty Override_Call_Type wins over every rule below.
            cDet.Call_Type = Override_Call_Type
        Else
            If Not IsNothing(Screen_Detail) Then
                If Screen_Detail.CallType = CallTypes.New_Digital Then
                    ' Digital calls also copy the VIN from the stored call info into
                    ' New_Call_Info.
                    If Me.Digital_Fax = True Then cDet.Call_Type = "D-Fax" Else cDet.Call_Type = "Digital"
                    Screen_Detail.New_Call_Info.Veh_Vin = Screen_Detail.CallInfo.Veh_Vin
                ElseIf Me.cb411.Checked = True Then
                    cDet.Call_Type = "411"
                Else
                    cDet.Call_Type = sThe_CallType
                End If
            Else
                cDet.Call_Type = sThe_CallType
            End If
        End If
        ' The task is never sent empty: a blank task becomes "UK".
        If cDet.Task = "" Then cDet.Task = "UK"


        ' The zone note is added only while the zone box is visible and not blank. For example,
        ' "*Select*" appends " Zone: None Selected".
        If cmbZone.Visible And cmbZone.Text <> "" Then
            If cmbZone.Text <> "*Select*" Then
                cDet.Extra_Notes &= " Zone: " & cmbZone.Text
            Else
                cDet.Extra_Notes &= " Zone: None Selected"
            End If
        End If

        ' String.IndexOf(String) is case-sensitive, so only an address containing "Referral" with
        ' this casing is cleared.
        If cDet.Address.IndexOf("Referral") > -1 Then cDet.Address = ""

        cInfo = New Calls.Call_Close__Packet()

        ' Most codes append a tag to the notes. For example, bType 3 with sReason "closed" ends
        ' the notes with " (NO SERVICE-QUOTE) Reason: closed".
        If bType = 1 Then 'Price Quote
            cDet.Extra_Notes &= " (PRICE-QUOTE)"
            cInfo.Close_Reason = "PRICE-QUOTE"
        ElseIf bType = 2 Then 'ETa Quote
            cDet.Extra_Notes &= " (ETA-QUOTE)"
            cInfo.Close_Reason = "ETA-QUOTE"
        ElseIf bType = 3 Then 'No Service
            cDet.Extra_Notes &= " (NO SERVICE-QUOTE) Reason: " & sReason
            cInfo.Close_Reason = "NO SERVICE-QUOTE"
        ElseIf bType = 4 Then 'No Tech
            cDet.Extra_Notes &= " (NO TECH-QUOTE)"
            cInfo.Close_Reason = "NO TECH-QUOTE"
        ElseIf bType = 5 Then 'NO COVERAGE
            cDet.Extra_Notes &= " (NO COVERAGE-QUOTE) Reason: " & sReason
            cInfo.Close_Reason = "NO COVERAGE-QUOTE"
        ElseIf bType = 6 Then 'PRICE or ETA
            cDet.Extra_Notes &= " (PRICE OR ETA-QUOTE)"
            cInfo.Close_Reason = "PRICE OR ETA-QUOTE"
        ElseIf bType = 7 Then ' Disconnected
            cDet.Extra_Notes &= " (DISCONNECTED-QUOTE)"
            cInfo.Close_Reason = "DISCONNECTED-QUOTE"
        ElseIf bType = 8 Then ' OTHER
            cDet.Extra_Notes &= " (OTHER-QUOTE) Reason: " & sReason
            cInfo.Close_Reason = "OTHER-QUOTE"
        ElseIf bType = 9 Then ' NO AREA
            ' NO AREA puts the area and tag in front of the existing notes instead of after them.
            cDet.Extra_Notes = Me.txtArea.Text & " (NO AREA-QUOTE)    " & cDet.Extra_Notes
            cInfo.Close_Reason = "NO AREA-QUOTE"
        ElseIf bType = 11 Then 'REQUEST PHONE CALL
            cDet.Extra_Notes &= " (REQUEST PHONE CALL-QUOTE)"
            cInfo.Close_Reason = "REQUEST PHONE CALL-QUOTE"
        End If

        ' This replaces whatever status Other__Get_Screen chose from the task.
        cDet.Status = Pulsar_Call_Screen.Call_Status.Quote

        ' When Is_PAD_D is set, the closer, dispatcher and center come from PADD.Mgr for
        ' Target_MA_ID instead of the logged-in user.
        If Is_PAD_D Then
            cInfo.Closed_By = PADD.Mgr.My_SYS(Target_MA_ID)
            cDet.Dispatched_By = PADD.Mgr.My_SYS(Target_MA_ID)
            cDet.Dispatched_Center = PADD.Mgr.My_Center(Target_MA_ID)
        Else
            cInfo.Closed_By = My_Settings.MeMe.ID
            cDet.Dispatched_By = My_Settings.MeMe.ID
            cDet.Dispatched_Center = My_Settings.MeMe.Dispatch_Center
        End If

        ' Call_ID and Call_ID_Tracker each get their own Get_Special_ID call.
        cDet.Call_ID = IDSS.Misc.Get_Special_ID
        cDet.Call_ID_Tracker = IDSS.Misc.Get_Special_ID
        ' The UID is created once and kept on New_Call_Info, so later sends for this screen reuse
        ' the same Call_UID.
        If Screen_Detail.New_Call_Info.Call_UID = Guid.Empty Then Screen_Detail.New_Call_Info.Call_UID = Guid.NewGuid
        cDet.Call_UID = Screen_Detail.New_Call_Info.Call_UID


        cInfo.Close_Status = Pulsar_Call_Screen.Call_Status.Quote 'CLOSED QUOTE (No Invoice)
        ' MA_ID is looked up from the final Loc_ID, so after the bType 9 override it comes from
        ' the fixed Loc_ID.
        cInfo.MA_ID = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(cDet.Loc_ID)

        ' Every GMT stage stamp gets one shared instant, replacing the separate stamps that
        ' Other__Get_Screen took.
        cDet.StatusGMTDate.CompleteJob = Now.ToUniversalTime
        cDet.StatusGMTDate.Arrived = cDet.StatusGMTDate.CompleteJob
        cDet.StatusGMTDate.Dispatched = cDet.StatusGMTDate.CompleteJob
        cDet.StatusGMTDate.Enroute = cDet.StatusGMTDate.CompleteJob
        cDet.StatusGMTDate.JobAccepted = cDet.StatusGMTDate.CompleteJob
        cDet.StatusGMTDate.UT_Dispatched = cDet.StatusGMTDate.CompleteJob

        'Shopper Call (Quotes only for now)
        If bType <> 9 Then

            ' Shopper calls need a selected location with Shopper_Calls enabled and are skipped
            ' for NO AREA. When the locksmith-only setting is on, only tasks whose Task_ID passes
            ' Task_Is_Locksmith generate one.
            If Not IsNothing(Selected_Location) Then

                'Check if allowed
                If Selected_Location.Setting_Read(PRIRELOR.Location.Loc_Settings.Shopper_Calls) = True Then

                    'Check if limited to Locksmith
                    If Selected_Location.Setting_Read(PRIRELOR.Location.Loc_Settings.Shopper_Calls__Locksmith_Only) Then

                        'Only generate Locksmith shoppers
                        If Task_Is_Locksmith(cDet.Task_ID) = True Then
                            'LOCKSMITH
                            Calls.Mgr.Generate_Shopper(cDet, Selected_Location, Selected_Account)
                        End If

                    Else
                        'Generate Any Calls
                        Calls.Mgr.Generate_Shopper(cDet, Selected_Location, Selected_Account)

                    End If

                End If

            End If

        End If

        ' This reaches the automotive control through the fixed tab page and control names, so
        ' those names must exist or the lookup fails. The breakdown and total replace the screen
        ' values only when present, and a quote reason is recorded against this Call_UID only when
        ' Amt_to_Quote is above zero.
        If Me.AutoPricingActive() And Screen_Detail.Current_Task.Contains("Auto.LS") Then
            ' Each lookup by name returns a nested control, so renaming any of the three controls
            ' breaks this line.
            Dim vUC As ucAutomotive = tcView.TabPages("tpLSPricingV2").Controls("ucLSPricingV2").Controls("ucAutomotive")
            'Details
            If Not String.IsNullOrWhiteSpace(vUC.encodedBreakdown) Then cDet.Quote_Breakdown = vUC.encodedBreakdown
            'Price
            If vUC.CP IsNot Nothing Then cDet.Price_Quoted = vUC.CP.ReturnBreakdown().Total
            If Amt_to_Quote.Value > 0 Then vUC.UpdateLookupResult(ucAutomotive.LookupItemNumber.DefineQuoteReason, ucAutomotive.LookupResults.NextProcessItem.None, "", True, False, cDet.Call_UID)

        End If

        'Encryption
        'Key and IV placeholders: supply the real values
        cModEncrypt = New cls_TripleDes(My.Settings.TripleDES_Key)
        ' The detail is serialized by Compile_4, encrypted with the settings key and
        ' Base64-encoded. The encrypted text goes out together with the compiled close packet in
        ' one WCF send.
        Dim decrypted As String

        ' Compile_4 must run after every cDet change above, or those changes are not part of the
        ' sent data.
        decrypted = cDet.Compile_4()
        Dim encrypted As String = cModEncrypt.Encrypt_B64(decrypted)


        'WCF
        WCF_Engine.Send_Data__Phaseout(230, encrypted, cInfo.Compile, 0, 0, cDet.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, My_ID)


        ' Let_This_Close is set only after the send, so it is not set when the code above throws.
        cDet = Nothing
        Let_This_Close = True

        Return True
    End Function
    ''' <summary>
    ''' Reads the form controls into a new Call_old__Detail for Other__Close_Quoted. Besides
    ''' building the result, it can change form state: Selected_Account, txtArea.Text,
    ''' Detailed_Quote, Amt_to_Quote and CallStart.
    ''' </summary>
    Private Function Other__Get_Screen() As Call_old__Detail
        Dim xDet As New Call_old__Detail

        ' When no account is resolved yet, this takes the first account at the selected location
        ' whose name equals the combo text exactly, and stores it in Selected_Account for later
        ' calls.
        If IsNothing(Selected_Account) = True And cmbAccount.Text <> "" AndAlso Not IsNothing(Selected_Location) Then
            For Each rAcc In Accounts.Acc_List
                If rAcc.is_In_Loc(Selected_Location.Loc_ID) = True Then
                    If rAcc.Account_Name = cmbAccount.Text Then
                        Selected_Account = rAcc
                        Exit For
                    End If
                End If
            Next
        End If

        ' Cross streets are joined only when both are filled, for example "Main & 1st". When only
        ' the second box has text, Add_Cross ends up empty.
        If txtCross1.Text <> "" And txtCross2.Text <> "" Then
            xDet.Add_Cross = txtCross1.Text.Trim & " & " & txtCross2.Text.Trim
        Else
            xDet.Add_Cross = txtCross1.Text.Trim
        End If


        xDet.Address = txtAddress.Text.Trim
        xDet.Business = txtBusiness.Text.Trim
        xDet.Veh_Vin = txtVIN.Text.Trim
        xDet.Active_Flags = New_Call_Info_v2.Active_Flags
        xDet.Car_Color = cmbColor.Text.Trim
        xDet.Car_Make = cmbMake.Text.Trim
        ' Model text such as "Camry -- Sedan" has "--" at position 7 (InStr counts from 1), so
        ' Substring(0, 6) keeps "Camry ", which trims to "Camry".
        If InStr(cmbModel.Text, "--") = 0 Then
            xDet.Car_Model = cmbModel.Text.Trim()
        Else
            xDet.Car_Model = (cmbModel.Text.Substring(0, InStr(cmbModel.Text, "--") - 1)).Trim()
        End If
        ' Val reads leading digits and gives 0 for text that is not a number. For example, "2015x"
        ' gives 2015.
        xDet.Car_Year = Val(txtCarYear.Text)
        xDet.Cus_Name = txtCusName.Text.Trim
        ' The dispatch length starts at 0 here and is computed at the end of this function.
        xDet.Dispatched_By = My_Settings.MeMe.ID
        xDet.Dispatched_By_Length = 0
        xDet.Extra_Notes = txtExtra.Text.Trim
        xDet.Email_Address = txtEmailAddress.Text.Trim
        xDet.Auth_Adj = Selected_Auth_Adj.Compile_Call()


        ' Without a location, the fixed Loc_ID and "UNKNOWN" are used. The Else part sets both Loc
        ' and Loc_ID.
        If IsNothing(Selected_Location) = True Then xDet.Loc = "UNKNOWN" : xDet.Loc_ID = 201002101606095923 Else xDet.Loc = Selected_Location.Loc_Name : xDet.Loc_ID = Selected_Location.Loc_ID
        ' Tax_Area and Tax_Rate are set only when a sub-area is selected. Otherwise they keep
        ' their defaults and the typed area becomes LocCity.
        If IsNothing(Selected_Sub_Area) = True Then xDet.LocCity = txtArea.Text Else xDet.LocCity = Selected_Sub_Area.Area_Name : xDet.Tax_Area = Selected_Sub_Area.Tax_Area : xDet.Tax_Rate = Selected_Sub_Area.Tax_Rate
        xDet.Price_Added_Tax = Applied_Tax_Amount

        ' For this master account, a blank area or "NEW YORK" (in any case) is replaced by a name
        ' tied to the selected Loc_ID. The first Loc_ID applies only when the area is blank, and
        ' the other two apply in both cases. txtArea.Text is updated too.
        If Is_PAD_D = True AndAlso Target_MA_ID = 100000102 Then 'auto detect area
            If Not IsNothing(Selected_Location) Then
                If xDet.LocCity.ToUpper.Trim = "NEW YORK" Or String.IsNullOrEmpty(xDet.LocCity.Trim) = True Then

                    If String.IsNullOrEmpty(xDet.LocCity.Trim) And Selected_Location.Loc_ID = 201002101607236465 Then
                        txtArea.Text = "New York"
                        xDet.LocCity = "New York"
                    End If


                    If Selected_Location.Loc_ID = 201002101607211628 Then
                        txtArea.Text = "Manhattan"
                        xDet.LocCity = "Manhattan"
                    End If

                    If Selected_Location.Loc_ID = 201002101607254100 Then
                        txtArea.Text = "Staten Island"
                        xDet.LocCity = "Staten Island"
                    End If
                End If
            End If
        End If

        xDet.MeetAt = txtMeetAt.Text.Trim
        xDet.Phone_CallBack = txtCallBack.Text.Trim
        xDet.Phone_CallID = txtCallID.Text.Trim
        ' Val turns a non-numeric adjustment into 0. Price_Quoted may be replaced further down by
        ' the LS quote.
        xDet.Price_ADJ = Val(cmbAdjPrice.Text.Trim)
        xDet.Price_Quoted = Amt_to_Quote.Value
        xDet.Price_Info = ""
        ' Any exception while reading Account__Extra, including a missing Screen_Detail, is
        ' logged, and the field keeps its default.
        Try
            If Not IsNothing(Screen_Detail.CallInfo) Then xDet.Account__Extra = Screen_Detail.CallInfo.Account__Extra
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Other__Get_Screen:Account__Extra", FILE_TAG, True)
        End Try

        xDet.RCMem = txtMem.Text.Trim
        xDet.RCName = cmbAccount.Text.Trim
        xDet.RCPO = txtPO.Text.Trim
        xDet.Referral = cmbRef.Text.Trim

        xDet.Task_ID = ""
        xDet.Sendout_Info = ""

        ' The tag depends only on whether account text was typed, not on whether an account was
        ' resolved.
        If xDet.RCName <> "" Then
            xDet.Add_Tag(Calls.Mgr.Tag__Account_Call)
        Else
            xDet.Add_Tag(Calls.Mgr.Tag__Public_Call)
        End If

        ' RCID and National_Account come from the account only when it was resolved. An account
        ' with Account_Type 4 is marked national.
        If xDet.RCName <> "" And Not IsNothing(Selected_Account) Then
            xDet.RCID = Selected_Account.Acc_ID
            If Selected_Account.Account_Type = 4 Then xDet.National_Account = True Else xDet.National_Account = False
            ' Charge_Going_Rate swaps the account-call tag for the public-account-call tag.
            If Selected_Account.Charge_Going_Rate = True Then
                xDet.Add_Tag(Calls.Mgr.Tag__Public_Account_Call)
                xDet.Remove_Tag(Calls.Mgr.Tag__Account_Call)
            End If

            If Not String.IsNullOrEmpty(Selected_Account.SendoutInfo_Title) Or Not String.IsNullOrEmpty(Selected_Account.SendoutInfo) Then
                ' The title and info are joined with the fixed marker strings shown. This happens
                ' when either one is non-empty.
                xDet.Sendout_Info = Selected_Account.SendoutInfo_Title & "?6{9" & Selected_Account.SendoutInfo & "{TC4"
            End If

        Else
            xDet.National_Account = False
            xDet.RCID = 0
        End If

        'New Status stuff
        If IsNothing(Selected_Location) Then
            xDet.StatusDate.Dispatched = Now
        Else
            xDet.StatusDate.Dispatched = Selected_Location.Get_Local_Now(False)
        End If

        xDet.StatusDate.Arrived = xDet.StatusDate.Dispatched
        xDet.StatusDate.CompleteJob = xDet.StatusDate.Dispatched
        xDet.StatusDate.Enroute = xDet.StatusDate.Dispatched
        xDet.StatusDate.JobAccepted = xDet.StatusDate.Dispatched

        ' Each GMT stamp calls Now again, so these values can differ by a few ticks.
        xDet.StatusGMTDate.Dispatched = Now.ToUniversalTime
        xDet.StatusGMTDate.Arrived = Now.ToUniversalTime
        xDet.StatusGMTDate.CompleteJob = Now.ToUniversalTime
        xDet.StatusGMTDate.Enroute = Now.ToUniversalTime
        xDet.StatusGMTDate.JobAccepted = Now.ToUniversalTime


        If Schedule_Call = True Then
            xDet.Scheduled_Date = dtpSch.Value
            xDet.Sch_Details = uc_Scheduler.get_Screen_Default

        Else
            ' An unscheduled call always stores this fixed date.
            xDet.Scheduled_Date = #6/6/1980#
        End If

        If IsNothing(DInterface) = False Then
            If Digital.SELVATIA.is_SELVATIA(DInterface.Account) = True Then
                ' For SELVATIA accounts, v4 is appended after a colon when present. For example,
                ' vendor "123" and v4 "A" give "123:A".
                xDet.Account__Vendor_ID = DInterface.Digital__Vendor_ID & IIf(String.IsNullOrEmpty(DInterface.v4), "", ":" & DInterface.v4)
            Else
                xDet.Account__Vendor_ID = DInterface.Digital__Vendor_ID
            End If

        End If

        xDet.ETA_Given = get_Screen_Fix_ETA(txtETA.Text)
        ' "*Select*" is stored as an empty zone.
        xDet.Selected_Zone = IIf(cmbZone.Text = "*Select*", "", cmbZone.Text)

        Dim sTask As String = Get_Task_Short()

        '***** DISCOUNTS CHECK *****
        xDet.Tech_Direct = ""

        ' Each checked discount overwrites Discount, so the last checked item wins. Each checked
        ' item whose text contains "EDU" puts "EDU." in front of the task.
        If Me.lvDiscounts.Items.Count <> 0 Then
            For Each itmX As ListViewItem In Me.lvDiscounts.Items
                If itmX.Checked Then
                    xDet.Discount = itmX.Tag
                    If itmX.Text.Contains("EDU") Then
                        sTask = "EDU." & sTask
                    End If
                End If
            Next
        End If

        If IsNothing(Selected_Account) = False AndAlso mod_Accounts.Acc.Accounts.Count > 0 Then

            ' An account prefix is added for new calls, or when the task does not already carry
            ' it. For example, Init "AB" and task "Lockout" give "AB.Lockout", with Task_Notes
            ' "AB". An empty Init leaves the bare task.
            If Screen_Detail.CallType = CallTypes.New_Call Or Not If(xDet.Task, "").Contains(Selected_Account.Init & ".") Then
                If Selected_Account.Init <> "" Then

                    xDet.Task = Selected_Account.Init & "." & sTask
                    xDet.Task_Notes = Selected_Account.Init

                    ' Gas notes are put in front of the existing notes. Gas_Delivery 1 and 2 fix
                    ' who pays. With 0, the radio buttons decide, and gallons take precedence over
                    ' dollars when both are filled.
                    If xDet.Task.IndexOf("Gas") > -1 And xDet.Loc <> "Lafayette" Then
                        If Selected_Account.Gas_Delivery = 1 Then
                            xDet.Extra_Notes = "RC pays for gas. " & String.Format("{0:c}", Selected_Account.Gas_Collect) & " " & xDet.Extra_Notes
                        ElseIf Selected_Account.Gas_Delivery = 2 Then
                            xDet.Extra_Notes = "Customer pays for gas. " & xDet.Extra_Notes
                        ElseIf Selected_Account.Gas_Delivery = 0 Then
                            If rbCustomerCovers.Checked = True Then
                                xDet.Extra_Notes = "Customer pays for gas. " & xDet.Extra_Notes
                            ElseIf rbRCCovers.Checked = True Then
                                If Val(txtGasGallons.Text) > 0 Then
                                    xDet.Extra_Notes = "Road Club covers " & Val(txtGasGallons.Text) & " gallons. " & xDet.Extra_Notes
                                ElseIf Val(txtGasDollars.Text) > 0 Then
                                    xDet.Extra_Notes = "Road Club covers up to " & String.Format("{0:c}", Val(txtGasDollars.Text)) & ". " & xDet.Extra_Notes
                                End If


                            End If
                        End If
                    End If

                Else
                    xDet.Task = sTask
                End If

            Else
                xDet.Task = sTask
            End If
        Else
            xDet.Task = sTask
        End If

        ' The radio-button overrides below replace both the prefixed task and, for ETA requests,
        ' the Task_ID.
        xDet.Task_ID = Get_Selected_Task_ID()


        If rbCancellation.Checked = True Then
            xDet.Task = "Cancel"

        ElseIf rbETAReq.Checked = True Then
            xDet.Task = "ETA.Req"
            xDet.Task_ID = "*ETA.Req*"

        ElseIf rbUpdateInformation.Checked = True Then
            xDet.Task = "NewInfo"

        End If

        ' Status is tested on the task after the overrides. Locksmith tasks become
        ' scheduled-dispatched or scheduled-before-dispatch depending on Schedule_Call, and all
        ' others become Dispatched.
        If Task_Is_Locksmith(xDet.Task) = True Then 'Tech Assign
            If Schedule_Call = True Then
                xDet.Status = Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched
            Else
                xDet.Status = Pulsar_Call_Screen.Call_Status.Sheduled_B4_Dispatch
            End If

        Else

            xDet.Status = Pulsar_Call_Screen.Call_Status.Dispatched
        End If
        xDet.TC = p_TC
        xDet.OOA = p_OOA
        xDet.HoliHaz = p_Holhaz
        xDet.Tax = p_Tax
        xDet.Customer_ZipCode = txtZipCode.Text
        xDet.GOA_Amt = p_GOA
        xDet.GPS_Lat = Screen_Detail.Call_Lat
        xDet.GPS_Lon = Screen_Detail.Call_Lon

        'REMOVE < >
        xDet.Extra_Notes = xDet.Extra_Notes.Replace("<", "") 'remove < >
        xDet.Extra_Notes = xDet.Extra_Notes.Replace(">", "") 'remove < >


        xDet.Address = xDet.Address.Replace("<", "") 'remove < >
        xDet.Address = xDet.Address.Replace(">", "") 'remove < >
        xDet.Add_Cross = xDet.Add_Cross.Replace("<", "") 'remove < >
        xDet.Add_Cross = xDet.Add_Cross.Replace(">", "") 'remove < >
        xDet.Business = xDet.Business.Replace("<", "") 'remove < >
        xDet.Business = xDet.Business.Replace(">", "") 'remove < >

        'LOCK PRICING ADDED 10.11.2013
        If txtLSQuote.Visible = True Then
            ' A visible LS quote replaces the form-level Detailed_Quote and Amt_to_Quote as well,
            ' so later readers see this amount. Text that is not a number formats as a zero
            ' amount.
            Detailed_Quote = "LS Quote: " & String.Format("{0:c}", Val(txtLSQuote.Text.Trim())) & vbCrLf

            Amt_to_Quote = New Currency(sDouble(txtLSQuote.Text.Trim))

            xDet.Price_Quoted = Amt_to_Quote.Value

        End If

        ' New calls and new digital calls use the breakdown built on screen, and all others keep
        ' the stored breakdown.
        If Screen_Detail.CallType = CallTypes.New_Call Then

            xDet.Quote_Breakdown = Detailed_Quote
        ElseIf Screen_Detail.CallType = CallTypes.New_Digital Then

            xDet.Quote_Breakdown = Detailed_Quote
        Else

            xDet.Quote_Breakdown = Screen_Detail.CallInfo.Quote_Breakdown
        End If


        'END LOCK PRICING
        If lblTechSch.Text <> "Roadside" Then
            xDet.Job_Stage = Calls.Stages.Mgr.Roadside__Scheduled
            xDet.Sleeper_Schedule_Active = True

            If IsNothing(Selected_Location) Then
                xDet.Sleeper_Schedule_GMT = dtpSchTech.Value.ToUniversalTime
            Else
                xDet.Sleeper_Schedule_GMT = Selected_Location.get_UTC_Time(dtpSchTech.Value)
            End If

        Else
            xDet.Sleeper_Schedule_Active = False
            xDet.Sleeper_Schedule_GMT = Now
        End If

        'LOGGING
        If CallStart = "" Then CallStart = Now
        If My_Settings.MeMe.Dispatch_Center = "Signal Communications" Then
            xDet.Dispatched_By_Length = DateDiff(DateInterval.Second, Time_Tracker, Now)
        Else
            xDet.Dispatched_By_Length = DateDiff(DateInterval.Second, CDate(CallStart), Now)
        End If

        Return xDet
    End Function
    Private Sub tpEventlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpEventlog.Click
    End Sub
    ''' <summary>
    ''' The event log is loaded the first time its tab is shown while the grid is empty.
    ''' </summary>
    Private Sub tcView_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tcView.Selected
        If Not IsNothing(e.TabPage) Then
            If e.TabPage.Name = tpEventlog.Name Then
                If gxEventLog.RowCount <= 0 Then Refresh_EventLog()
            End If
        End If
    End Sub
    Private Sub Refresh_EventLog(Optional print_After As Boolean = False)
        ' Nothing is sent when both IDs are 0, or while Event_Log__List already holds entries.
        If Screen_Detail.CallInfo.Call_ID_Tracker = 0 And Screen_Detail.CallInfo.Call_ID = 0 Then Exit Sub
        If Event_Log__List.Count > 0 Then Exit Sub
        Dim call_id As Long
        ' The tracker ID is preferred. Call_ID is used only when the tracker ID is 0.
        If Screen_Detail.CallInfo.Call_ID_Tracker = 0 Then
            call_id = Screen_Detail.CallInfo.Call_ID
        Else
            call_id = Screen_Detail.CallInfo.Call_ID_Tracker
        End If
        Dim params() As String = {print_After.ToString}
        Dim ids() As Long = {call_id}
        Dim uids() As Guid = {Screen_Detail.CallInfo.Call_UID}
        WCF_Engine.SendData(6012, WCF_Engine.Sections.Active_Jobs, 0, My_ID, params, ids, uids)
        gxEventLog.Visible = True : gxEventLog.Enabled = False : buttRefreshLog.Enabled = False
    End Sub

    Private Sub Interactions__Decompile(goodies As String)
        Dim historyBit As Logging.Location_Log__Detail
        Dim pers As New List(Of Guid)
        Do While Not String.IsNullOrEmpty(goodies)
            historyBit = New Logging.Location_Log__Detail
            historyBit.DeCompile(goodies)
            Dim q As New EventLog.Event_Log__Detail()
            ' Stamps arrive in GMT and are shown in local time.
            q.DT_Stamp = historyBit.GMT_Stamp.ToLocalTime()
            q.iAction = CType(historyBit.Header_ID, Calls.Mgr.Tech_Actions)
            Dim p = Personnel.Mgr.Get_Per(historyBit.Changed_By)
            q.Per_UID = historyBit.Changed_By
            ' Unknown personnel get a placeholder name, and their UIDs are gathered (repeats
            ' included) for one 4110 request after the loop.
            If IsNothing(p) Then
                pers.Add(historyBit.Changed_By)
                q.sPer = "[User Stored or Deleted]"
            Else
                q.sPer = p.Display_Name
            End If
            q.Interaction__Setup()
            Event_Log__List.Add(q)
        Loop
        If pers.Count > 0 Then
            WCF_Engine.SendData(4110, WCF_Engine.Sections.Active_Jobs, 0, My_ID, Nothing, Nothing, pers.ToArray)
        End If
        EventLog__Refresh()
        EventLog__Refresh()
        tcView.SelectedTab = tpEventlog

    End Sub
    ''' <summary>
    ''' Adds the decoded entries to the shared list and re-enables refresh. Every entry in the whole
    ''' list whose person or tech name was not found is then gathered once into a single 4100
    ''' request before the grid is refreshed.
    ''' </summary>
    Private Sub Event_Log__System__Decompile(goodies As String)
        Me.buttRefreshLog.Enabled = True
        While Not String.IsNullOrEmpty(goodies)
            Dim ml As New EventLog.Event_Log__Detail
            ml.DeCompile(goodies)
            Event_Log__List.Add(ml)
        End While
        Dim p As New List(Of String)
        For Each l In Event_Log__List
            If l.Per_Name_Not_Found = True Then
                If Not p.Contains(l.sPer) Then
                    p.Add(l.sPer)
                End If
            End If
            If l.Tech_name_Not_Found = True Then

                If Not p.Contains(l.sTech) Then
                    p.Add(l.sTech)
                End If
            End If
        Next
        If p.Count > 0 Then
            WCF_Engine.SendData(4100, WCF_Engine.Sections.Active_Jobs, 0, My_ID, p.ToArray, Nothing, Nothing)
        End If
        EventLog__Refresh()
    End Sub
    Private Sub Event_Log__Decompile(goodies As String)
        Me.buttRefreshLog.Enabled = True
        While Not String.IsNullOrEmpty(goodies)
            Dim ml As New EventLog.Event_Log__Detail
            ml.DeCompile(goodies)
            Event_Log__List.Add(ml)
        End While
        Dim p As New List(Of String)
        For Each l In Event_Log__List
            If l.Per_Name_Not_Found = True Then
                If Not p.Contains(l.sPer) Then
                    p.Add(l.sPer)
                End If
            End If
            If l.Tech_name_Not_Found = True Then

                If Not p.Contains(l.sTech) Then
                    p.Add(l.sTech)
                End If
            End If
        Next
        If p.Count > 0 Then
            WCF_Engine.SendData(4100, WCF_Engine.Sections.Active_Jobs, 0, My_ID, p.ToArray, Nothing, Nothing)
        End If
        EventLog__Refresh()
    End Sub

End Class

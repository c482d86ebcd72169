' Reads the location settings form back into a location detail object and drives several of the
' form's smaller editors. Get_Screen starts from the selected location's stored data and
' overwrites only the groups the current user's access levels allow, packing list views and text
' boxes into delimited strings and setting flags through Set_Loc. The digital invoice header pair
' converts between seven text boxes and one compiled string in both directions. The colour scroll
' bars recolour the location combo box, and Get_Screen later saves those colours. The tax-area
' list and the sub-area grid edit Selected_Location and Selected_Area directly.
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Maps.MapControl.WPF
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Web.WebView2.Core
Imports System.Windows.Forms.DataVisualization.Charting
Imports Janus.Windows

Partial Public Class frm_LocationN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the detail to be saved: a new object loaded from the selected location, then
    ''' overwritten section by section from the controls; sections the user may not edit keep their
    ''' loaded values.
    ''' </summary>
    Private Function Get_Screen() As IDSS.Location.Location__Detail
        Dim l As New IDSS.Location.Location__Detail
        ' Byte index shared by the discount and holiday-pricing loops, so it can only hold 0 to
        ' 255.
        Dim iPosition As Byte

        l.Decompile_v5(Selected_Location.Compile_v5)
        ' Replaces the loaded overrides with whatever Overrides__Get returns.
        l.Override = Overrides__Get()

        ' Only a user with job title code 100 can change the map-edit disable flag; for anyone
        ' else the loaded value stays.
        If My_Settings.MeMe.JobTitle = 100 Then l.Set_Loc(IDSS.Location.Loc_Settings.Admin_Disable_Map_Edit, cbDisableMapAccess.Checked)

        With l

            ' The miscellaneous block is written only with Location_Misc access or as admin.
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location_Misc) Or I_Admin Then
                .Set_Loc(IDSS.Location.Loc_Settings.Cancel_GOA_Message, cbActivate_Tech_Cancel_Msg.Checked)
                .Contact__Motorclub = txtDigital_Contact_Number.Text.Trim
                .Tech_Cancel_Alert = txtTech_Cancel_Alert.Text
                .Auto_Close_Delay = sInt(cmbAutoCloseHours.Text)
                .Office_Number = txtOfficeNumber.Text.Trim
                .Office_Fax_Number = txtOfficeFax.Text.Trim
                .Location_OPS = txtCanMakeChanges.Text.Trim
                ' Val reads only the leading number and gives 0 for text that is not numeric, e.g.
                ' "2 hrs" becomes 2.
                .TimeAdj = Val(txtTimeAdj.Text)
                .Loc_Initial = txtLocInit.Text.Trim
                .State_Initial = txtStateInit.Text.Trim
                .AcceptCash = cbAcceptCash.Checked
                .AcceptChecks = cbAcceptChecks.Checked
                .AcceptCredit = cbAcceptCredit.Checked
                .PP = cbPP.Checked
                .GPS_PW = GPS_PW
                .Forced_Payments = False
                .Tech_Activation = cbForcePayments.Checked
                .BlockAccepts = cbBlockAccepts.Checked
                .Block_ETA_Sendouts = cbBlockETASendOuts.Checked
                .TimeZone = cmbTimeZone.SelectedItem
                .Area_Codes = txtAreaCodes.Text.Trim
                .Complaint_EmailAddresses = txtFaxContacts.Text.Trim
                .Req_Zones = cbZonesReq.Checked
                .Locksmith_Reminder = cbLocksmith_Reminder.Checked
                .Accept_Resendouts = cbTechAssign.Checked
                .Location_Pointer = Val(txtLocationPointer.Text)
                ' Commas are removed first because Val stops at a comma: "12,500" would read as
                ' 12, but after the replace it reads as 12500.
                .Population = Val(txtPopulation.Text.Replace(",", ""))
                .Country = cmbCountry.Text
                .Pal_Check = txtPalCheck.Text.Trim
                .Adv_Address = txtAdv_Address.Text.Trim
                .Adv_City = txtAdv_City.Text.Trim
                .Adv_State = txtAdv_State.Text.Trim
                .Adv_Webpage = txtAdv_WebPage.Text.Trim
                .Adv_Zipcode = txtAdv_Zipcode.Text.Trim

                Dim lvCurr As ListViewItem


                .Set_Loc(IDSS.Location.Loc_Settings.Pulsar_Connect__Active, cbPT_Active.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.SMS_Sendout__Survey, cbSMSSendouts.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.SMS_Sendout__Receipt, cbActiveSMS__Receipts.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Send_Call_On_Direct, cbSend_On_Direct.Checked) '**Pulsar Connect Testing**
                .Set_Loc(IDSS.Location.Loc_Settings.Treat_All_Jobs_as_LS_Phaseout, cbTreat_All_jobs_as_LS.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Lanmenix__Cancels_Do_Not_Closeout, cbLanmenix__Reject_Messages_Only_Update.Checked)

                '**Social Sites**
                .Social_Sites = ""
                ' Eleven site boxes are appended in a fixed order, each followed by the same
                ' separator. An empty box still adds its separator, so each site is identified by
                ' its position, and adding or reordering boxes changes the stored layout.
                .Social_Sites += txtSSite_AngiesList.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_CitySearch.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Facebook.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Google.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_LinkedIn.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Superpages.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Twitter.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_YellowPages.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Yelp.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_YouTube.Text.Trim & Chr(110) & Chr(126) & "cx"
                .Social_Sites += txtSSite_Review_US.Text.Trim & Chr(110) & Chr(126) & "cx"


                .Digital_Accounts = ""

                .Fran_ID = txtSFAFranID.Text.Trim

                .Proper_Title = txtProperTitle.Text.Trim

                '**Dispatched Numbers**
                .Dispatch_Numbers = ""
                For Each lvCurr In lvDispatchedNumbers.Items
                    ' Each row stores its text and its second column joined by a fixed separator
                    ' and closed by a fixed terminator, so two rows give two pairs back to back.
                    .Dispatch_Numbers += lvCurr.Text & Chr(82) & Chr(83) & Chr(42) & Chr(41) & lvCurr.SubItems(1).Text & "5R|q"
                Next

                ' NewPricing_Active is set true on every save, whatever the form shows.
                .Set_Loc(IDSS.Location.Loc_Settings.NewPricing_Active, True)
                .Set_Loc(IDSS.Location.Loc_Settings.Allow_Teamwork, cbAllowTeamwork.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.NewCodes_Active, cbUseNewCodes.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Zones_Optional, cbZonesOptional.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Reminder__5min_Techs_Disable, cb5MinReminder.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Techs_Can_Cancel_Disable, cbTechCancel.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Techs_Can_GOA_Disable, cbTechGOA.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.LS_Parts__Required, cbPartRequired.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.LS_Auth_Adj__Required, cbAuthAdjReq.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Reminder__10min_Techs, cb10minReminder.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.ETA_Req__Only_Remind, cbETA_Req__Reminder_Only.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Quote_Sendouts__Locksmith, cbQuote_Sendout__LS.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Quote_Sendouts__Roadside, cbQuote_Sendout__Roadside.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Full_Digital_Invoicing, cbFullDigitalInvoicing.Checked)
                ' These five flags repeat the values already given to AcceptCash, AcceptChecks,
                ' AcceptCredit, Tech_Activation and PP above, so the property and the flag carry
                ' the same value.
                .Set_Loc(IDSS.Location.Loc_Settings.Accept_Cash, cbAcceptCash.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Accept_Check, cbAcceptChecks.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Accept_Credit, cbAcceptCredit.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Accept_Forced, cbForcePayments.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.PP_Enabled, cbPP.Checked)
                ' Map_Used is stored as false on every save from this form.
                .Set_Loc(IDSS.Location.Loc_Settings.Map_Used, False)
                .Set_Loc(IDSS.Location.Loc_Settings.Accepts__Blocked, cbBlockAccepts.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Accepts__ReSent, cbTechAssign.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.No_ETA_SendOuts, cbBlockETASendOuts.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Zones_Required, cbZonesReq.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Reminder__30min_Locksmiths, cbLocksmith_Reminder.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.No_Tire_Changes_Interstate, cbTireInter.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.ETA_Req__SendTech_Disable, cbETAReqNoTech.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.ETA__No_EDUs, cbNOEDUETA.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Account__Torsarix_GPS, cbTorsarixGPS.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Digital_Location_Lock, cbDigital_Location_Loc.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Digital__GOA_Transmit, cbDigital__Transmit_GOA.Checked)

                .Primary_Center = cmbCenter.Text.Trim
                ' The disabled message and the shutdown flag can be edited only by job title code
                ' 100 or by a user whose display name contains a fixed string, compared in upper
                ' case.
                If My_Settings.MeMe.JobTitle = 100 Or (My_Settings.MeMe.Display_Name.ToUpper.IndexOf("MORGAN") > -1) Then
                    .Disabled_Message = txtDisabledPrompt.Text.Trim
                    ' The prompts and the log run only when the checkbox differs from the loaded
                    ' flag, so saving without toggling it asks nothing.
                    If cbShutDown.Checked <> .Setting_Read(IDSS.Location.Loc_Settings.Shutdown_Location) Then
                        Dim sString As String = ""
                        ' Each prompt repeats until the answer is non-empty. Cancelling re-prompts
                        ' too, so a toggled shutdown box cannot be saved without all three
                        ' answers.
                        Do While sString = ""
                            sString = InputBox("Who Authorized the Add Button to be disabled?", "Disable Add Button")
                        Loop
                        Dim sReason As String = ""
                        Do While sReason = ""
                            sReason = InputBox("Why is the Add Button being disabled?", "Disable Add Button")
                        Loop
                        ' The log text is authorizer, reason, new state and name, in that order,
                        ' each closed by the same fixed separator.
                        sString = sString & "hg95ks" & sReason & "hg95ks"
                        If cbShutDown.Checked = True Then
                            sString = sString & "Add Button is now disabledhg95ks"
                        Else
                            sString = sString & "Add Button is now enabledhg95ks"
                        End If
                        Dim sInitials As String = ""
                        Do While sInitials = ""
                            sInitials = InputBox("Please enter your name.", "Disable Add Button")
                        Loop
                        Dim ERR As Exception
                        sString = sString & sInitials & "hg95ks"

                        Try
                            ' The log is sent only when IP_Active_Now is 0. Any exception is
                            ' swallowed, so a failed log does not stop the save.
                            If IP_Active_Now = 0 Then oShutdown = My.WebServices.WelroTra_alsaVan_p_Service1.Logs__Location_Shutdown_Insert("YOUR_SERVICE_PASSPHRASE", sString, .Loc_Name, My_Settings.MeMe.Display_Name)
                        Catch ERR
                        End Try
                    End If
                    ' The flag is written after the log attempt, including when no log was sent.
                    .Set_Loc(IDSS.Location.Loc_Settings.Shutdown_Location, cbShutDown.Checked)
                End If
                .FOO_Adjustment = txtFOOAdjust.Text

                '**Email Alerts
                .Email_Alerts = ""
                For Each lvCurr In lvEmailAlerts.Items
                    ' Each alert entry is followed by a one-character separator, so a non-empty
                    ' list ends with a trailing separator.
                    .Email_Alerts += lvCurr.Text & Chr(42)
                Next

                '**ADDITIONAL DELAYS
                .Add_Delay_3or4 = Val(txtAddDelay3or4.Text)
                ' Delays are parsed with Val, so a blank or non-numeric box is stored as 0.
                .Add_Delay_5or6 = Val(txtAddDelay5or6.Text)
                .Add_Delay_7or8 = Val(txtAddDelay7or8.Text)
                .Add_Delay_9or10 = Val(txtAddDelay9or10.Text)
                .Add_Delay_11or12 = Val(txtAddDelay11or12.Text)
                .Add_Delay_13UP = Val(txtAddDelay13UP.Text)
            End If
            .Digital_Accounts = ""
            ' Rebuilt outside any access check by concatenating the compiled text of every
            ' assigned grant in list order; an empty list stores "".
            For Each Instance In Access_Grants__Digital_Assigned
                .Digital_Accounts += Instance.Compile
            Next

            '**Colors**
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location_Color) Or I_Admin Then
                ' Colours come from the location combo box, which the scroll handlers below
                ' recolour as a preview.
                .Color_Back = cmbLocations.BackColor
                .Color_Fore = cmbLocations.ForeColor
            End If

            '**Discounts**
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location_Discounts) Or I_Admin Then
                ' While the discount group box is disabled, the discounts keep their loaded
                ' values.
                If gbDiscounts.Enabled = True Then
                    For iPosition = 1 To 10
                        ' The loop stops at the end of the list, so slots beyond the item count
                        ' keep their loaded values. List items are 0-based and discounts are
                        ' 1-based, e.g. the third row fills Discount(3).
                        If iPosition > lvDiscounts.Items.Count Then Exit For
                        .Discount(iPosition).Used = lvDiscounts.Items(iPosition - 1).Checked
                        If .Discount(iPosition).Used Then
                            ' SubItems(0) is the row's own text, which holds the discount title.
                            .Discount(iPosition).Title = lvDiscounts.Items(iPosition - 1).SubItems(0).Text
                            .Discount(iPosition).Amount = lvDiscounts.Items(iPosition - 1).SubItems(1).Text
                        Else
                            .Discount(iPosition).Title = ""
                            .Discount(iPosition).Amount = 0
                        End If
                    Next
                End If
            End If

            '****Pricing and Settings****
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Location_Pricing) Or I_Admin Then
                '** Services Block **
                .Services_Block = ""
                For Each Instance In Selected_Services
                    ' The services block is the concatenated compiled text of each selected
                    ' service.
                    .Services_Block += Instance.Compile
                Next

                '****Digital_Invoice_Header****
                .Digital_Invoice_Header = Digital_Invoice_Header__Get()

                ' The schedule combo sets at most one of the two flags. The text "Slots" enables
                ' one and "Individual" the other, and any other text disables both; the comparison
                ' is exact and case-sensitive.
                If cmbSchedule_System.Text = "Slots" Then
                    .Set_Loc(IDSS.Location.Loc_Settings.Sch__Slots_Enabled, True)
                Else
                    .Set_Loc(IDSS.Location.Loc_Settings.Sch__Slots_Enabled, False)
                End If

                If cmbSchedule_System.Text = "Individual" Then
                    .Set_Loc(IDSS.Location.Loc_Settings.Sch__Indiv_Enabled, True)
                Else
                    .Set_Loc(IDSS.Location.Loc_Settings.Sch__Indiv_Enabled, False)
                End If

                .Set_Loc(IDSS.Location.Loc_Settings.Shopper_Calls, shopper_cbActivate.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Shopper_Calls__Locksmith_Only, shopper_cbLocksmithOnly.Checked)

                .Set_Loc(IDSS.Location.Loc_Settings.Tech_Can__Open_Trunks, pricing_cbTechsCanOpenTrunks.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Pricing__Extra_Services_Include_ServChrg, pricing_cbChargeService.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Pricing__Discount__Per_Police_10, cbPerPoliceDiscount.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Pricing__Free_Pet_Unlocking, cbFreePet.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Treat_Roadside_As_Locksmith, cbTreat_Roadside_As_Locksmith.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Services_Rendered, cbServicesRendered.Checked)
                .Set_Loc(IDSS.Location.Loc_Settings.Include_Taxes_When_Quoting, cbIncludeTaxes_When_Quoted.Checked)

                ' A fee whose cleaned value is zero is stored as an empty string; any other value
                ' stores the cleaned text.
                If (IDSS.Currency.Cleand(txtConvenienceFee.Text.Trim) = 0) Then
                    .EI_ConvFee = ""
                Else
                    .EI_ConvFee = IDSS.Currency.Clean(txtConvenienceFee.Text.Trim)
                End If

                ' If() substitutes "" when the trimmed text is Nothing.
                .LS_Pricing_Codes = If(txtPricingCode.Text.Trim, "")

                .Set_Loc(IDSS.Location.Loc_Settings.LS_Auto__Enable_Services, cbLORRILIA_Use_Pulsar_Tcs.Checked)

                ' Quote mode code: 1 for LSQuoter, 2 for mixed, and 0 when neither button is
                ' checked.
                If rbQ__Use_LSQuoter.Checked Then
                    .Set_Loc_int(IDSS.Location.Loc_Settings.LS_Quote_Used, 1)
                ElseIf rbQ__Use_Mixed.Checked Then
                    .Set_Loc_int(IDSS.Location.Loc_Settings.LS_Quote_Used, 2)
                Else
                    .Set_Loc_int(IDSS.Location.Loc_Settings.LS_Quote_Used, 0)
                End If

                '**LOCKSMITH AUTO--PULSAR/TCS PRICING**
                Dim sString As String = ""
                ' Each row adds columns 1 to 3, each followed by a one-character separator, so two
                ' rows give six fields. The row's first column is not stored.
                For iPosition = 0 To lvHolidayPricing.Items.Count - 1
                    sString += lvHolidayPricing.Items(iPosition).SubItems(1).Text & Chr(42)
                    sString += lvHolidayPricing.Items(iPosition).SubItems(2).Text & Chr(42)
                    sString += lvHolidayPricing.Items(iPosition).SubItems(3).Text & Chr(42)
                Next
                ' The same string is stored in both Holiday_Extra and LS_Auto_Pricing.
                l.Holiday_Extra = sString
                .LS_Auto_Pricing = sString

                '**Center Parts Pricing**
                .LS_Pricing__Centers = ""
                Dim rEach As Janus.Windows.GridEX.GridEXRow

                For Each rEach In gxLSCenters.GetRows
                    ' A row is skipped only when its Active cell equals False. Each kept ID is
                    ' wrapped in the separator on both sides, so IDs 4 and 9 each appear enclosed
                    ' by their own separator pair.
                    If Not rEach.Cells("Active").Value = False Then .LS_Pricing__Centers += Chr(42) & rEach.Cells("CenterID").Text & Chr(42)
                Next
            End If

            '**TAXES**
            If rbTaxOption1.Checked Then
                ' Tax style is set regardless of access. Option 1 taxes only parts and option 3
                ' taxes everything; any other choice taxes the total when parts are included.
                .Tax_Style = IDSS.TAX.Tax_Types.Tax_Only_Parts
            ElseIf rbTaxOption3.Checked Then
                .Tax_Style = IDSS.TAX.Tax_Types.Tax_Everything
            Else
                .Tax_Style = IDSS.TAX.Tax_Types.Tax_Total_If_Parts_Included
            End If
        End With

        Get_Screen = l

    End Function

    ''' <summary>
    ''' Returns the compiled header, or "" when all seven fields trim to empty, so an unused header
    ''' stores nothing.
    ''' </summary>
    Private Function Digital_Invoice_Header__Get() As String
        Dim l As New IDSS.EI.Digital_Invoice_Header__Detail

        l.Box1 = txtDI_Box1.Text.Trim
        l.Box2 = txtDI_Box2.Text.Trim
        l.Box3 = txtDI_Box3.Text.Trim
        l.Box4 = txtDI_Box4.Text.Trim
        l.Box5 = txtDI_Box5.Text.Trim
        l.Box6 = txtDI_Box6.Text.Trim
        l.Title = txtDI_Title.Text.Trim

        If String.IsNullOrEmpty(l.Box1) AndAlso
           String.IsNullOrEmpty(l.Box2) AndAlso
           String.IsNullOrEmpty(l.Box3) AndAlso
           String.IsNullOrEmpty(l.Box4) AndAlso
           String.IsNullOrEmpty(l.Box5) AndAlso
           String.IsNullOrEmpty(l.Box6) AndAlso
           String.IsNullOrEmpty(l.Title) Then

            Digital_Invoice_Header__Get = ""
        Else
            Digital_Invoice_Header__Get = l.Compile
        End If
    End Function

    Private Sub Digital_Invoice_Header__Show(ByVal s As String)
        Dim l As New IDSS.EI.Digital_Invoice_Header__Detail

        l.DeCompile(s)
        txtDI_Box1.Text = l.Box1
        txtDI_Box2.Text = l.Box2
        txtDI_Box3.Text = l.Box3
        txtDI_Box4.Text = l.Box4
        txtDI_Box5.Text = l.Box5
        txtDI_Box6.Text = l.Box6
        txtDI_Title.Text = l.Title
    End Sub

    Private Sub buttChangeMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttChangeMessages.Click
        ' Opens a visible messages window for the selected location; nothing happens when no
        ' location is selected.
        If Not IsNothing(Selected_Location) Then
            Dim ff As New frm_Location_Messages(Selected_Location) With {.Visible = True}
        End If
    End Sub

    Private Sub lvTaxable_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lvTaxable.DoubleClick
        ' Count is used as a condition, so any nonzero count passes; only the first selected row
        ' is edited.
        If lvTaxable.SelectedItems.Count Then
            If Not IsNothing(Selected_Location) Then
                If (MsgBox("Are you sure you want to change this entry?" & Chr(13) & Chr(10) & lvTaxable.SelectedItems(0).Text, MsgBoxStyle.YesNo, "Taxable Area") = vbYes) Then
                    ' InputBox returns "" on Cancel, which leaves the entry as it was.
                    Dim sHolder As String = InputBox("Enter New Taxable Area.", "Taxable Area", lvTaxable.SelectedItems(0).Text.Trim).Trim
                    If sHolder = "" Then Exit Sub
                    ' The default amount is Val of the shown text, which stops at the percent
                    ' sign, e.g. "7.5%" is offered as 7.5.
                    Dim sAmount As String = InputBox("Enter Tax Amount.", "Taxable Area", Val(lvTaxable.SelectedItems(0).SubItems(1).Text))
                    If sAmount = "" Then Exit Sub
                    Dim dHolder As Decimal = sDecimal(sAmount)

                    With Selected_Location
                        ' The third column holds the index into Tax_Name and Tax_Amount. Both the
                        ' location and the list row are updated before Change_Made is called.
                        .Tax_Name(Val(lvTaxable.SelectedItems(0).SubItems(2).Text)) = sHolder
                        .Tax_Amount(Val(lvTaxable.SelectedItems(0).SubItems(2).Text)) = dHolder
                        lvTaxable.SelectedItems(0).Text = sHolder
                        ' The row redisplays the amount with a percent sign, e.g. 7.5 shows as
                        ' "7.5%", which the default prompt strips again on the next edit.
                        lvTaxable.SelectedItems(0).SubItems(1).Text = (dHolder & "%")
                    End With
                    Change_Made()
                End If
            End If
        End If
    End Sub

    Private Sub buttBilling_Click(sender As System.Object, e As System.EventArgs) Handles buttBilling.Click
        FormArray_Load(Forms.Billing)
    End Sub

    Private Sub buttZones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttZones.Click
        ' Opens a visible map editor on the selected location and raises it above this form.
        Dim ff As New frm_Map_Editor_v2(Selected_Location, False, "") With {.Visible = True}
        ff.BringToFront()
    End Sub

    ''' <summary>
    ''' One handler serves all three foreground bars. It reads every bar, so moving any one rebuilds
    ''' the colour from all three current values, and FromArgb throws when a value is outside 0 to
    ''' 255.
    ''' </summary>
    Private Sub hsbForeRed_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbForeGreen.Scroll, hsbForeBlue.Scroll, hsbForeRed.Scroll
        cmbLocations.ForeColor = Color.FromArgb(hsbForeRed.Value, hsbForeGreen.Value, hsbForeBlue.Value)
        lblNewColor.ForeColor = cmbLocations.ForeColor
        lblNewColor.Visible = True
    End Sub

    Private Sub hsbBackRed_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles hsbBackGreen.Scroll, hsbBackBlue.Scroll, hsbBackRed.Scroll
        ' Same pattern for the background bars. The preview label mirrors the result, and
        ' Get_Screen later saves the combo box colours.
        cmbLocations.BackColor = Color.FromArgb(hsbBackRed.Value, hsbBackGreen.Value, hsbBackBlue.Value)
        lblNewColor.BackColor = cmbLocations.BackColor
        lblNewColor.Visible = True
    End Sub

    Public Sub Update_Location(iLoc As Integer)
    End Sub


    Private Sub buttAutoPricing_Click(sender As System.Object, e As System.EventArgs) Handles buttAutoPricing.Click
    End Sub


    ''' <summary>
    ''' Rebuilds the areas grid's root table with nine columns, ID and Zone hidden, before
    ''' Sub_Area__Refresh_Areas runs, then enables the area details box.
    ''' </summary>
    Private Sub Sub_Area__Load()
        Sub_Area__gxAreas.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim AColumn As New Janus.Windows.GridEX.GridEXColumn("Area Name")
        AColumn.Width = 160
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)

        AColumn = New Janus.Windows.GridEX.GridEXColumn("ID")
        AColumn.Visible = False
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Extra Charge")
        AColumn.Width = 40
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Coverage")
        AColumn.Width = 60
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("State")
        AColumn.Width = 20
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Zone")
        AColumn.Visible = False
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Tax Area")
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Tax Rate")
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)
        AColumn = New Janus.Windows.GridEX.GridEXColumn("Message")
        AColumn.Width = 400
        Sub_Area__gxAreas.RootTable.Columns.Add(AColumn)

        Sub_Area__Refresh_Areas()

        gbAreaDetails.Enabled = True

    End Sub

    Private Sub Sub_Area__Show_Area()
        ' Does nothing when no area is selected, so the details show whatever they held before.
        If Not IsNothing(Selected_Area) Then
            With Selected_Area
                gbAreaDetails.Enabled = True
                gbAreaDetails.Text = "Area - " & .Area_Name
                Sub_Area__txtAreaName.Text = .Area_Name
                Sub_Area__txtDayC.Text = .OOA_Charge
                Sub_Area__txtNightC.Text = .OOA_Charge_night
                Sub_Area__txtMessage.Text = .Message
                Sub_Area__txtStateI.Text = .State_Initial
                Sub_Area__txtZone.Text = .Inside_Zone
                ' Coverage codes 0 to 7 map to combo text; any other code leaves the previous text
                ' shown.
                Select Case .CoverType
                    Case 0
                        Sub_Area__cbCoverage.Text = "Cover"
                    Case 1
                        Sub_Area__cbCoverage.Text = "Day Only"
                    Case 2
                        Sub_Area__cbCoverage.Text = "Night Only"
                    Case 3
                        Sub_Area__cbCoverage.Text = "Do Not Cover"
                    Case 4
                        Sub_Area__cbCoverage.Text = "Ask If Able"
                    Case 5
                        Sub_Area__cbCoverage.Text = "NO RC / Cash Only"
                    Case 6
                        Sub_Area__cbCoverage.Text = "Message"
                    Case 7
                        Sub_Area__cbCoverage.Text = "No Cover Message"
                End Select

                txtNoCoverMsg.Text = .Do_Not_Cover__Message

                cbNOEDU.Checked = .No_EDU

                Sub_Area__txtTaxArea.Text = .Tax_Area
                ' A zero rate is shown as blank instead of "0".
                Sub_Area__txtTax_Rate.Text = IIf(.Tax_Rate = 0, "", .Tax_Rate.ToString)
            End With
        End If
    End Sub


    Private Sub Sub_Area__buttSaveArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sub_Area__buttSaveArea.Click
        ' The save button delegates entirely to Sub_Area__Update.
        Sub_Area__Update()
    End Sub

End Class

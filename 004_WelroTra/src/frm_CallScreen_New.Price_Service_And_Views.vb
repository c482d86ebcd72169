' Works out the quote, time code and service rules for the call screen, and fills the screen for
' new, active and stored calls. Refresh__Screen_Price_Service__New has
' Refresh__Screen_Price_Service__New_CheckAmt_v2 pick a header service and time code, then adds
' the other selected services' additional charges. Check_Override applies a location override's
' ETA, price, service and location settings to txtETA, Amt_to_Quote and Detailed_Quote.
' Refresh__Screen__Selected_Zone and Refresh__Screen_Zone_TaskCheck stop a call by zone, account
' or service. All of them read NowTime, Selected_Location and the checked services, so NowTime
' must be set first; Setup_CallView sets it to the call's dispatch time.
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Map detail for the chosen zone; it is cleared together with Selected_Zone when a zone moves
    ''' the screen to another location.
    ''' </summary>
    Dim Selected_Map As Mapping.Zone_Map__Detail


    ''' <summary>
    ''' What the last override did to the ETA: "+" and the amount for a bump, or the amount alone
    ''' for a replacement.
    ''' </summary>
    Private overridev2__ETA$
    ''' <summary>
    ''' What the last override did to the price, in the same "+amount" or "amount" form, after
    ''' Currency.Cleand.
    ''' </summary>
    Public overridev2__Price$
    ''' <summary>
    ''' The selected service that an override shut down.
    ''' </summary>
    Private overridev2__Service$
    ''' <summary>
    ''' The last override popup text. A refresh that builds the same text again does not show the
    ''' popup a second time.
    ''' </summary>
    Private overridev2__Popup$
    ''' <summary>
    ''' The last zone dispatch message shown, so each distinct message pops up once per screen.
    ''' </summary>
    Private zone__Popup$

    ''' <summary>
    ''' Applies one override and returns False when it blocks the call (a shut-down service or
    ''' location), else True. Its messages to the operator and customer are added to sMsg, each
    ''' followed by a blank line, and this text goes into any shutdown popup.
    ''' </summary>
    Private Function Check_Override(ByRef o As PRIRELOR.Location.Override__Detail, ByRef sMsg$) As Boolean
        If String.IsNullOrEmpty(o.Message_To_Op) = False Then sMsg &= o.Message_To_Op & vbNewLine & vbNewLine
        If String.IsNullOrEmpty(o.Message_To_Customer) = False Then sMsg &= o.Message_To_Customer & vbNewLine & vbNewLine

        'ETA 
        If o.ETA_Option <> PRIRELOR.Location.Override__Detail.ETA_Options.No_ETA_Changes Then
            ' Zone names are matched as comma-terminated entries. For the list "North,South," the
            ' text ",North,South," contains ",South,", so South matches. This is why each entry in
            ' the list must end with a comma.
            If o.ETA_Change_Type_Option = PRIRELOR.Location.Override__Detail.ETA_Change_Type_Options.Specific_Zones Then
                If Not IsNothing(Selected_Zone) Then
                    If ("," & o.ETA_Accounts_NOT_USED_IN_V3).Contains("," & Selected_Zone.Zone_Name & ",") Then
                        If o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Bump_ETAs Then
                            overridev2__ETA = "+" & o.ETA_Amount
                            ' The bumped ETA comes from the override's increase_ETA working on the
                            ' current text; overridev2__ETA only records the "+amount" for the
                            ' quote.
                            o.increase_ETA(txtETA.Text)
                        ElseIf o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Replace_ETAs Then
                            overridev2__ETA = o.ETA_Amount
                            txtETA.Text = overridev2__ETA
                        End If
                    End If
                End If
            ElseIf o.ETA_Change_Type_Option = PRIRELOR.Location.Override__Detail.ETA_Change_Type_Options.Specific_Accounts Then
                If Not IsNothing(Selected_Account) Then
                    ' The same comma-terminated matching as the zone list, this time against the
                    ' selected account's name.
                    If ("," & o.ETA_Accounts_NOT_USED_IN_V3).Contains("," & Selected_Account.Account_Name & ",") Then
                        If o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Bump_ETAs Then
                            overridev2__ETA = "+" & o.ETA_Amount
                            o.increase_ETA(txtETA.Text)
                            Detailed_Quote &= "Override ETA Increase: " & overridev2__ETA & vbNewLine
                        ElseIf o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Replace_ETAs Then
                            overridev2__ETA = o.ETA_Amount
                            txtETA.Text = overridev2__ETA
                            Detailed_Quote &= "Override ETA Replace: " & overridev2__ETA & vbNewLine
                        End If
                    End If
                End If
            ElseIf o.ETA_Change_Type_Option = PRIRELOR.Location.Override__Detail.ETA_Change_Type_Options.All_ETAs Then
                ' All_ETAs applies the bump or replacement whatever the zone or account.
                If o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Bump_ETAs Then
                    overridev2__ETA = "+" & o.ETA_Amount
                    o.increase_ETA(txtETA.Text)
                    Detailed_Quote &= "Override ETA Increase: " & overridev2__ETA & vbNewLine
                ElseIf o.ETA_Option = PRIRELOR.Location.Override__Detail.ETA_Options.Replace_ETAs Then
                    overridev2__ETA = o.ETA_Amount
                    txtETA.Text = overridev2__ETA
                    Detailed_Quote &= "Override ETA Replace: " & overridev2__ETA & vbNewLine
                End If
            End If
        End If

        'Pricing
        If Not (o.Pricing_Option = PRIRELOR.Location.Override__Detail.Pricing_Options.No_Adjustments Or Amt_to_Quote.Is_Zero) Then
            If o.Pricing_Option = PRIRELOR.Location.Override__Detail.Pricing_Options.Add_on_to_Price Then
                ' An account that does not charge the going rate keeps its own price. Only calls
                ' with no account, or with a going-rate account, get the add-on.
                If IsNothing(Selected_Account) OrElse Selected_Account.Charge_Going_Rate Then
                    ' Example: a quote of 60 with a Pricing_Amount of 15 becomes 75, and the quote
                    ' reads "+15".
                    Amt_to_Quote.Add(PRIRELOR.Currency.Cleand(o.Pricing_Amount))
                    overridev2__Price = "+" & PRIRELOR.Currency.Cleand(o.Pricing_Amount)
                    Detailed_Quote &= "Override Price Increase: " & overridev2__Price & vbNewLine
                    Show_Price_Quote(Amt_to_Quote)
                End If
            ElseIf o.Pricing_Option = PRIRELOR.Location.Override__Detail.Pricing_Options.Replace_Price Then
                If IsNothing(Selected_Account) OrElse Selected_Account.Charge_Going_Rate Then
                    ' Replace clears all earlier amounts first, so the quote ends up as the
                    ' override amount alone.
                    Amt_to_Quote.Clear()
                    Amt_to_Quote.Add(PRIRELOR.Currency.Cleand(o.Pricing_Amount))
                    overridev2__Price = PRIRELOR.Currency.Cleand(o.Pricing_Amount)
                    Detailed_Quote &= "Override Price Replace: " & overridev2__Price & vbNewLine
                    Show_Price_Quote(Amt_to_Quote)
                End If
            End If
        End If

        'Service Shutdown
        If o.Service_Option <> PRIRELOR.Location.Override__Detail.Service_Options.No_Serviec_Changes Then
            If o.Service_Option = PRIRELOR.Location.Override__Detail.Service_Options.Diable_Specific_Services Then
                ' Service_Accounts uses the same comma-terminated form as the ETA lists. The
                ' message removes its last character, which is that trailing comma.
                If o.Service_Accounts.Length > 0 Then
                    ' The selected task IDs are separated by "*". Cut takes the next ID off ss on
                    ' each pass, and the loop ends once ss is empty or a match returns.
                    Dim ss = get_Selected_Task_ID()
                    Dim t$ = "," & o.Service_Accounts
                    Do While String.IsNullOrEmpty(ss) = False
                        Dim s$ = Cut(ss, "*")
                        'only 1 selected service (cdu for example), in list (shutdown cdu for example)
                        If (String.IsNullOrEmpty(s) = False AndAlso t.Contains("," & s & ",")) Then
                            overridev2__Service = s
                            Refresh__AddEnable()
                            ' The shutdown line goes in front of the override messages already
                            ' collected, so the popup leads with it.
                            sMsg = "Override has the following service(s) shutdown: " & o.Service_Accounts.Substring(0, o.Service_Accounts.Length - 1) & vbNewLine & vbNewLine & sMsg
                            If (overridev2__Popup = sMsg.Trim) = False Then
                                overridev2__Popup = sMsg.Trim
                                Show__Popup(overridev2__Popup, True)
                                buttIsShutdown.Visible = True
                            End If
                            ' The first matching service stops the override, and the location
                            ' shutdown check below is not reached.
                            Return False
                        End If
                    Loop
                End If
            End If
        End If

        'Location Shutdown
        If o.Shutdown_Location Then
            ' A location shutdown blocks the call whatever service is chosen. Refresh__AddEnable
            ' then reflects the flag.
            overridev2__LocShutdown = True
            Refresh__AddEnable()
            sMsg = "Override has this location shutdown" & vbNewLine & vbNewLine & sMsg
            ' The untrimmed text is compared and stored here, while the service branch stores the
            ' trimmed text.
            If (overridev2__Popup = sMsg) = False Then
                overridev2__Popup = sMsg
                Show__Popup(overridev2__Popup.Trim, True)
                buttIsShutdown.Visible = True
            End If
            Return False
        End If

        ' No blocking setting applied, so the call may go on with any ETA and price changes made
        ' above.
        Return True
    End Function

    ''' <summary>
    ''' Passes on the extra account text stored with the call.
    ''' </summary>
    Friend Function get_Account_Extra() As String
        Return Screen_Detail.CallInfo.Account__Extra
    End Function

    ''' <summary>
    ''' Checks the chosen zone against coverage, the selected services and account rules, in that
    ''' order. The first denial prompts the operator, replaces Detailed_Quote with the reason,
    ''' disables Add Call and returns False. Returns True when the zone allows the call.
    ''' </summary>
    Private Function Refresh__Screen__Selected_Zone() As Boolean
        ' ******************** ZONE CHECK ********************
        'We have our user selected our address
        If Selected_Zone.No_Coverage Then
            mPrompt("This Zone is outside our coverage.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Detailed_Quote = "Zone Deny: No Coverage"
            buttAddCall.Enabled = False
            Return False
        End If

        ' Locksmith-only zones refuse a call only when a roadside service is selected.
        If Selected_Zone.Locksmith_Only AndAlso is_Selected_Service__Roadside() Then
            mPrompt("This Zone is flagged Locksmith Only.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Detailed_Quote = "Zone Deny: Locksmith Only"
            buttAddCall.Enabled = False
            Return False
        End If

        ' A zone tied to another location moves the screen to that location. It goes ahead only
        ' when that location can be found; otherwise the checks below go on with the current
        ' location.
        If Selected_Zone.Auto_Select_Location > 0 Then
            If Selected_Zone.Auto_Select_Location <> Selected_Location.Loc_ID Then
                Dim sLoc = PRIRELOR.Location.Locations.Get_Location(Selected_Zone.Auto_Select_Location)
                If IsNothing(sLoc) = False Then
                    Selected_Location = sLoc
                    ' Zone and map are cleared because they belong to the old location;
                    ' Area_Selected and the lookup then choose them again.
                    Selected_Zone = Nothing
                    Selected_Map = Nothing
                    If Lookup_Map.Visible Then
                        Lookup_Map.Visible = False
                        mPrompt("This zone belongs to a different Location.  Your screen is switching to that location now.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                        Area_Selected(False)
                        ' With the map open, the address is looked up again so that the zone can
                        ' be found within the new location.
                        Web_Lookup(txtAddress.Text.Trim)
                    Else
                        mPrompt("This zone belongs to a different Location.  Your screen is switching to that location now.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                        Area_Selected(False)
                    End If
                    Return False   'we need to start over
                End If
            End If
        End If

        ' Account rules apply only when the zone has rules and an account is typed in. The account
        ' is looked up within the current location by its name.
        If Selected_Zone.Acc_Rule_List.Count > 0 AndAlso String.IsNullOrEmpty(cmbAccount.Text) = False Then
            Dim sAcc As Accountsx.Account__Detail = PRIRELOR.Accounts.Get_Account(Selected_Location.Loc_ID, cmbAccount.Text)
            If IsNothing(sAcc) = False Then
                If Selected_Zone.Acc_Rule_List__IDs.Contains(sAcc.UID) Then
                    Dim sRul As Mapping.Account_Rule__Detail = Selected_Zone.get_Rule(sAcc.UID)
                    If IsNothing(sRul) = False Then
                        ' Block_All refuses every service and is checked before the single-service
                        ' blocks.
                        If sRul.Block_All Then
                            mPrompt("We do not provide Any services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block"
                            buttAddCall.Enabled = False
                            Return False
                        End If
                        ' The blocks below form one ElseIf chain. A rule with Block_Locksmith set
                        ' ends the chain whether or not a locksmith service is picked, and so does
                        ' Block_Roadside. The CDU, gas, tire/air, jump and battery checks move on
                        ' to the next one when their service is not checked.
                        If sRul.Block_Locksmith Then
                            If is_Selected_Service__Locksmith() Then
                                mPrompt("We do not provide Locksmith services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                                Detailed_Quote = "Zone Deny: Account Block"
                                buttAddCall.Enabled = False
                                Return False
                            End If
                        ElseIf sRul.Block_Roadside Then
                            If is_Selected_Service__Roadside() Then
                                mPrompt("We do not provide Roadside services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                                Detailed_Quote = "Zone Deny: Account Block"
                                buttAddCall.Enabled = False
                                Return False
                            End If
                        ElseIf sRul.Block_CDU AndAlso Services_Checked(Services.CDU) Then
                            mPrompt("We do not provide Car Door Unlocking services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block CDU"
                            buttAddCall.Enabled = False
                            Return False
                        ElseIf sRul.Block_Gas AndAlso Services_Checked(Services.Gas) Then
                            mPrompt("We do not provide Gas services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block Gas"
                            buttAddCall.Enabled = False
                            Return False
                        ElseIf sRul.Block_Tire_Air AndAlso (Services_Checked(Services.TireChange) Or Services_Checked(Services.Air)) Then
                            mPrompt("We do not provide Tire Change/Air services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block Tire/Air"
                            buttAddCall.Enabled = False
                            Return False
                        ElseIf sRul.Block_Jump AndAlso Services_Checked(Services.Jump) Then
                            mPrompt("We do not provide Jump Start services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block Jump"
                            buttAddCall.Enabled = False
                            Return False
                        ElseIf sRul.Block_Battery AndAlso Services_Checked(Services.Battery) Then
                            mPrompt("We do not provide Battery services to this account in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                            Detailed_Quote = "Zone Deny: Account Block Battery"
                            buttAddCall.Enabled = False
                            Return False
                        End If
                    End If
                End If
            End If
        End If

        ' Only services with a nonempty UID can be excluded. The first checked service found in
        ' the zone's list refuses the call.
        If Selected_Zone.Services_Excluded.Count > 0 Then
            For Each x In Selected_Location.Services
                If x.UID <> Guid.Empty AndAlso Services_Checked(x.ID) AndAlso Selected_Zone.Services_Excluded.Contains(x.UID) Then
                    mPrompt("We do not provide " & x.Title & " in this Zone.", "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
                    Detailed_Quote = "Zone Deny: Service Block"
                    buttAddCall.Enabled = False
                    Return False   'We dont do em
                End If
            Next
        End If

        'need to show the message at this point if we have one.
        If String.IsNullOrEmpty(Selected_Zone.Message_To_Dispatch) = False AndAlso (zone__Popup = Selected_Zone.Message_To_Dispatch) = False Then
            zone__Popup = Selected_Zone.Message_To_Dispatch
            Show__Popup(zone__Popup.Trim, True)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the quote for the selected services: the header service's full charge plus the
    ''' additional charge of every other selected service. Its ByRef arguments come back with the
    ''' chosen time code's public, EDU and account ETAs. It also rebuilds
    ''' Screen_Detail.Current_Task, sets p_TC and appends to Detailed_Quote.
    ''' </summary>
    Private Function Refresh__Screen_Price_Service__New(ByRef sPublic_ETA$, ByRef sEDU_ETA$, ByRef sAcc_EDU$) As Decimal
        Dim xAmt As Decimal
        Try
            Screen_Detail.Current_Task = ""
            Dim xPre As Double = 0
            ' Fills xAmt and picks Selected_Header_Service and Selected_TC_Service. Both
            ' selections end up as Nothing when no checked service has a time code valid now.
            Refresh__Screen_Price_Service__New_CheckAmt_v2(xAmt)
            If IsNothing(Selected_Header_Service) Then
                ' With no valid time code, the task is still named from the selected services
                ' joined by "." (for example "CDU.Gas"). The result is 0 and the time code is 0.
                For Each ss As PRIRELOR.Location.Service_Header__Detail In Selected_Services
                    If Not Screen_Detail.Current_Task = "" Then Screen_Detail.Current_Task &= "."
                    Screen_Detail.Current_Task &= ss.Short_Title
                Next
                p_TC = 0
                Detailed_Quote &= "No Eligible Timecode Available" & vbNewLine
                Return 0
            End If
            Screen_Detail.Current_Task = Selected_Header_Service.Short_Title
            sPublic_ETA = Selected_TC_Service.ETA_Core
            sEDU_ETA = Selected_TC_Service.ETA_EDU
            sAcc_EDU = Selected_TC_Service.ETA_Acc
            p_TC = Selected_TC_Service.Time_Code_ID


            ' The amount appears in the quote line only when it is nonzero and no account is
            ' selected; account calls show just the service and time code.
            If xAmt = 0 Or IsNothing(Selected_Account) = False Then
                Detailed_Quote &= Selected_Header_Service.Short_Title & " (" & Selected_TC_Service.Title & ")" & vbNewLine
            Else
                Detailed_Quote &= Selected_Header_Service.Short_Title & ": " & xAmt & " (" & Selected_TC_Service.Title & ")" & vbNewLine
            End If
            Detailed_Quote &= "TC: " & p_TC & vbNewLine

            Dim sService As WelroTra.PRIRELOR.Location.Service_Header__Detail
            ' Every other selected service adds its own additional charge. Example: a header with
            ' a full charge of 50, plus Gas with an additional charge of 20, gives 70.
            For Each sService In Selected_Services
                If sService.ID <> Selected_Header_Service.ID Then
                    xPre += Refresh__Screen_Price_Service__New_AdditonalAmt(sService.ID)
                End If
            Next
            xAmt += xPre
        Catch ex As Exception
            ' On an error the call is logged and whatever xAmt held at that point is returned.
            PRIRELOR.Loggingx.Logger.Record(ex, "Refresh__Screen_Price_Service__New", FILE_TAG, True)
        End Try
        Return xAmt
    End Function

    Private Sub Refresh__Screen_Price_Service__New_CheckAmt(ByRef oAmt As Double, ByRef iSer As PRIRELOR.Location.Service_Header__Detail, ByRef iTC As Integer)
        Dim iTC_Loop As Integer
        For Each ss In Selected_Location.Services
            If Services_Checked(ss.ID) Then
                For Each s In ss.Detail_List
                    If (s.Time_End.Hour = s.Time_Start.Hour And s.Time_End.Minute = s.Time_Start.Minute) OrElse mod_General.Time_Within(NowTime, s.Time_Start, s.Time_End, Selected_Location.TimeAdj - My_Settings.Time_Zone) Then
                        If s.Days(Weekday(NowTime) - 1) Then
                            If s.Charge_Full > oAmt Then
                                oAmt = s.Charge_Full
                                iSer = ss
                            End If
                            iTC = iTC_Loop
                            Exit For
                        End If
                    End If
                Next s
            End If
        Next ss
    End Sub


    ''' <summary>
    ''' For each checked service, takes the first detail whose time window covers NowTime and whose
    ''' weekday flag is set. A detail with the same start and end hour and minute counts as valid
    ''' all day. The highest Charge_Full wins and becomes the header service and time code.
    ''' </summary>
    Sub Refresh__Screen_Price_Service__New_CheckAmt_v2(ByRef oAmt As Decimal)
        Dim iTC_Loop As Integer = 0
        ' The location's offset against the user's time zone, passed to Time_Within for every
        ' window test.
        Dim iMinutes As Integer = CInt(Selected_Location.TimeAdj - My_Settings.Time_Zone)
        ' The selections are cleared before this returns, so an empty service list leaves no
        ' earlier time code in place.
        Selected_TC_Service = Nothing
        Selected_Header_Service = Nothing
        If Selected_Services.Count = 0 Then Exit Sub
        For Each ss In Selected_Location.Services
            If Services_Checked(ss.ID) Then
                For Each s In ss.Detail_List
                    If (s.Time_End.Hour = s.Time_Start.Hour And s.Time_End.Minute = s.Time_Start.Minute) OrElse mod_General.Time_Within(NowTime, s.Time_Start, s.Time_End, iMinutes) Then
                        ' Weekday counts from 1 for Sunday, so index 0 of Days is Sunday.
                        If s.Days(Weekday(NowTime) - 1) Then
                            ' A locksmith service sets the base amount to 0 instead of raising it.
                            ' The service that sets the amount also becomes the header; the first
                            ' match is taken when no header is set yet.
                            If s.Charge_Full > oAmt OrElse IsNothing(Selected_Header_Service) Then
                                If ss.is_Locksmith Then
                                    oAmt = 0
                                Else
                                    oAmt = s.Charge_Full
                                End If
                                Selected_Header_Service = ss
                                lblTimeCode.Text = s.Title
                                Selected_TC_Service = s
                                p_TC = Selected_TC_Service.Time_Code_ID
                            End If
                            ' Only the first valid detail of each service is considered, even when
                            ' a later detail would charge more.
                            Exit For
                        End If
                    End If
                Next s
            End If
        Next ss
    End Sub

    ''' <summary>
    ''' Returns the additional charge of the first detail of service i that is valid at NowTime, or
    ''' 0 when none is. A positive charge also adds a quote line and appends the service's short
    ''' title to Current_Task after a ".".
    ''' </summary>
    Private Function Refresh__Screen_Price_Service__New_AdditonalAmt(i As Integer) As Double
        For Each ss In Selected_Location.Services
            If ss.ID = i Then
                For Each s In ss.Detail_List
                    If ((s.Time_End.Hour = s.Time_Start.Hour And s.Time_End.Minute = s.Time_Start.Minute) OrElse mod_General.Time_Within(NowTime, s.Time_Start, s.Time_End, Selected_Location.TimeAdj - My_Settings.Time_Zone)) AndAlso s.Days(Weekday(NowTime) - 1) Then
                        If s.Charge_Additional > 0 Then
                            Detailed_Quote &= ss.Short_Title & ": +" & s.Charge_Additional & " (" & s.Title & ")" & vbNewLine
                            Screen_Detail.Current_Task &= "." & ss.Short_Title
                        End If
                        Return s.Charge_Additional
                    End If
                Next s
            End If
        Next ss
        Return 0
    End Function

    ''' <summary>
    ''' Checks the current task against the old zone's hours and flags. Returns False after showing
    ''' a modal alert when the zone cannot take the task, and True otherwise. The check runs only
    ''' with a task set and a zone ID above 0.
    ''' </summary>
    Private Function Refresh__Screen_Zone_TaskCheck() As Boolean
        If Not Screen_Detail.Current_Task = "" And Not Selected_Zone_ID_OLD <= 0 And Not Selected_Zone_ID_OLD = -1 Then
            Task_Disable = True 'reset the form if they uncheck locksmith
            With Active_Zones(Selected_Zone_ID_OLD)
                ' Zone windows are checked against the location's own time.
                Dim iTime As Date = Selected_Location.Get_Local_Now()
                ' A window with equal start and end is treated as not set. The NoLS window refuses
                ' locksmith tasks during its hours, and the NoCore window refuses all other tasks.
                If .NoLS_Start <> .NoLS_End Then
                    If Time_Within(iTime, .NoLS_Start, .NoLS_End, 0) And Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                        Task_Disable = False    'reset the form if they uncheck locksmith
                        Refresh__AddEnable()
                        Dim f As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                        f.ShowDialog()
                        f.Dispose()
                        Return False
                    End If
                End If
                If .NoCore_Start <> .NoCore_End Then
                    If Time_Within(iTime, .NoCore_Start, .NoCore_End, 0) And Not Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                        Task_Disable = False    'reset the form if they uncheck locksmith
                        Refresh__AddEnable()
                        Dim f As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                        f.ShowDialog()
                        f.Dispose()
                        Return False
                    End If
                End If

                ' Any task whose text contains "Pick" is decided by NoPick alone. When NoPick is
                ' not set it returns True right away, so the NoCore and NoLocksmith checks below
                ' never see pick tasks.
                If Screen_Detail.Current_Task.IndexOf("Pick") > -1 Then
                    If .NoPick Then
                        Task_Disable = False    'reset the form if they uncheck locksmith
                        Refresh__AddEnable()
                        Dim f As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                        f.ShowDialog()
                        f.Dispose()
                        Return False
                    Else
                        Return True
                    End If
                End If

                ' Outside the windows, NoCore refuses non-locksmith tasks at any hour, and
                ' NoLocksmith refuses locksmith tasks at any hour.
                If .NoCore And Not Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                    Task_Disable = False    'reset the form if they uncheck locksmith
                    Refresh__AddEnable()
                    Dim f As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                    f.ShowDialog()
                    f.Dispose()
                    Return False
                End If
                If .NoLocksmith And Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                    Task_Disable = False    'reset the form if they uncheck locksmith
                    Refresh__AddEnable()
                    Dim f As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                    f.ShowDialog()
                    f.Dispose()
                    Return False
                End If
            End With
        End If
        Return True
    End Function

    ''' <summary>
    ''' The services checked on the screen, in the order the price loop walks them for additional
    ''' charges.
    ''' </summary>
    Dim Selected_Services As List(Of PRIRELOR.Location.Service_Header__Detail)

    ''' <summary>
    ''' Time code ID of the current quote, or 0 when none applies. A Byte holds 0 to 255.
    ''' </summary>
    Private p_TC As Byte
    ''' <summary>
    ''' Set while the zone task check runs and cleared when it refuses the task.
    ''' </summary>
    Private Task_Disable As Boolean

    ''' <summary>
    ''' Fills the screen from Screen_Detail.CallInfo for a call that already exists: location and
    ''' area, customer, vehicle, account, times, schedule, GPS and tasks. The fields are then
    ''' locked until Change Call opens them.
    ''' </summary>
    Private Sub Setup_CallView()
        ' Every field comes from the stored call. Change_Call__Open is the only step in this file
        ' that unlocks them again.
        With Screen_Detail.CallInfo
            ' The location is found by ID, else by name. Without one the title and the zone limits
            ' stay as they were.
            Selected_Location = PRIRELOR.Location.Locations.Get_Location(.Loc_ID)
            If IsNothing(Selected_Location) AndAlso Not String.IsNullOrEmpty(.Loc) Then Selected_Location = PRIRELOR.Location.Locations.Get_Location(.Loc)
            If Not IsNothing(Selected_Location) Then
                lblTitle.Text = Selected_Location.Loc_Name
                Select_Sub_Area__From_Loc__By_Title(.LocCity)
                Refresh__ZoneLimits()
            End If

            tcView.SelectTab(tpDetails)
            buttCloseCallAsQuote.Visible = False
            lblTook.Visible = True
            lblClosed.Visible = True
            txtCClosed.Visible = True
            txtCTook.Visible = True
            buttChangeCall.Visible = True
            buttAddCall.Visible = False
            txtETA.Visible = False

            ' The stored task text is put back before the refresh, so the zone and task checks see
            ' the call's own task.
            Screen_Detail.Current_Task = .Task
            ' "Main St & 5th Ave" gives "Main St" and "5th Ave".
            If (.Add_Cross & " ").IndexOf("&") > -1 Then
                txtCross1.Text = .Add_Cross.Substring(0, .Add_Cross.IndexOf("&") - 1).Trim
                txtCross2.Text = .Add_Cross.Substring(.Add_Cross.IndexOf("&") + 1).Trim
            Else
                txtCross1.Text = .Add_Cross
                txtCross2.Text = ""
            End If
            txtAddress.Text = .Address
            txtBusiness.Text = .Business
            cmbColor.Text = .Car_Color
            cmbMake.Text = .Car_Make
            cmbModel.Text = .Car_Model
            ' A year of 0 is shown as "?".
            If .Car_Year = 0 Then txtCarYear.Text = "?" Else txtCarYear.Text = .Car_Year
            txtCusName.Text = .Cus_Name
            txtCTook.Text = .Dispatched_By__Lookup
            txtCClosed.Text = ""
            txtExtra.Text = .Extra_Notes
            txtArea.Text = .LocCity
            ' The stored price adjustment is shown as text; the combo box does not need it among
            ' its items.
            cmbAdjPrice.Text = .Price_ADJ.ToString

            Refresh__Screen()

            ' The discount is kept as the location's discount slot, which is each item's Tag.
            If .Discount > 0 Then
                For Each itm As ListViewItem In lvDiscounts.Items
                    If sInt(itm.Tag) = .Discount Then
                        itm.Checked = True
                        Exit For
                    End If
                Next
            End If
            txtMeetAt.Text = .MeetAt
            txtCallBack.Text = .Phone_CallBack
            txtCallID.Text = .Phone_CallID
            lblPriceQ.Text = .Price_Quoted
            txtMem.Text = .RCMem
            ' An account no longer in the list is added so the call still shows it.
            If Not String.IsNullOrEmpty(.RCName) AndAlso Not cmbAccount.Items.Contains(.RCName) Then cmbAccount.Items.Add(.RCName)
            cmbAccount.Text = .RCName
            txtPO.Text = .RCPO
            cmbRef.Text = .Referral
            For Each rAcc In Accounts.Acc_List
                If rAcc.Account_Name = .RCName AndAlso rAcc.is_In_Loc(.Loc_ID) Then
                    txtAccountRequirements.Text = rAcc.Requirements
                    Exit For
                End If
            Next
            txtETA.Text = .ETA_Given
            txtETA.Visible = True
            txtZipCode.Text = .Customer_ZipCode
            txtVIN.Text = .Veh_Vin
            txtEmailAddress.Text = .Email_Address
            ' A stored date at or below the picker's minimum is skipped, and the picker keeps its
            ' default.
            If .Scheduled_Date > dtpSch.MinDate Then dtpSch.Value = .Scheduled_Date

            ' A roadside schedule locks its picker and shows its time in the label.
            If .Sleeper_Schedule_Active Then
                If IsNothing(Selected_Location) Then
                    dtpSchTech.Value = .Sleeper_Schedule_GMT.ToLocalTime
                Else
                    ' The stored GMT time is moved by the location's offset against the user's
                    ' time zone before conversion to local time. With no location, only the
                    ' conversion is done.
                    dtpSchTech.Value = .Sleeper_Schedule_GMT.AddHours(Selected_Location.TimeAdj - My_Settings.Time_Zone).ToLocalTime
                End If
                dtpSchTech.Enabled = False
                lblTechSch.Text = "Roadside - " & dtpSchTech.Value
            End If

            ' A scheduled date after the dispatch time means the call was scheduled; a held call
            ' needs a call back.
            If .Scheduled_Date > .StatusDate.Dispatched Then
                Schedule_Call = True
                Scheduled_Time = dtpSch.Value
                Call_Required = False
                buttCallRequired.Visible = False
                buttCallRequired.BackColor = Color.LightYellow
                buttScheduleCall.BackColor = Color.Honeydew
                buttScheduleCall.Width = 240
                buttScheduleCall.Text = "Scheduled: " & Scheduled_Time.Date & " " & Scheduled_Time.ToShortTimeString
            ElseIf .Status = Call_Status.Call_Req Then
                Call_Required = True
                Schedule_Call = False
                buttCallRequired.Visible = True
                buttCallRequired.BackColor = Color.Honeydew
                buttScheduleCall.BackColor = Color.LightYellow
                buttScheduleCall.Width = 120
                buttScheduleCall.Text = "Schedule Call"
            End If

            ' NowTime becomes the dispatch time, so time-code windows checked after this point use
            ' when the call was dispatched, not the present.
            NowTime = .StatusDate.Dispatched
            TempTime = NowTime
            Screen_Detail.Call_Lon = .GPS_Lon
            Screen_Detail.Call_Lat = .GPS_Lat
            ' GPS counts as stored only when both coordinates are nonzero.
            If .GPS_Lon <> 0 And .GPS_Lat <> 0 Then buttGetGPS.BackColor = Color.LightGreen : buttGetGPS.Text = "GPS Stored"
            ' The location's services are listed first (a new call lists them at its area), so its task can be ticked.
            If Not IsNothing(Selected_Location) Then Setup_Services() : Other__Check_Task_Boxes(If(String.IsNullOrEmpty(.Task_ID), .Task, .Task_ID))
            ' The key location comes from the markers in the notes, Interior before Trunk.
            If (.Extra_Notes & "").IndexOf("K/Interior") > -1 Then
                lblKeyLocation.Text = "Interior"
            ElseIf (.Extra_Notes & "").IndexOf("K/Trunk") > -1 Then
                lblKeyLocation.Text = "Trunk"
            End If
            p_TC = .TC
            p_OOA = .OOA
            ' Shown as currency in the current culture, for example 12.5 as "$12.50" under US
            ' settings.
            lblOOA.Text = String.Format("{0:c}", p_OOA)
            p_HolHaz = .HoliHaz
            p_Tax = .Tax
            p_GOA = .GOA_Amt
        End With

        ' The fields are locked before the schedule panels are enabled, so the panel states set
        ' below are the ones that stay.
        Other__LockDown(True)
        ' Locksmith calls use the schedule panel, a pick uses both, anything else roadside only.
        If Services_Checked(Services.LS_Auto) Or Services_Checked(Services.LS_Bus) Or Services_Checked(Services.LS_Res) Then
            pSchedule.Enabled = True
            pScheduleRoadSide.Enabled = False
        ElseIf Services_Checked(Services.Pick) Then
            pSchedule.Enabled = True
            pScheduleRoadSide.Enabled = True
        Else
            pScheduleRoadSide.Enabled = True
            pSchedule.Enabled = False
        End If
        txtRequirements.Text = ""
        txtRequirements.BackColor = Color.MintCream
    End Sub

    ''' <summary>
    ''' The times of the call's stages, in the centre's time (GMT shown local) and at the location,
    ''' and the tech on the call.
    ''' </summary>
    Private Sub Setup__Times()
        ' The first five boxes convert the stored GMT times to this machine's local time. The L
        ' boxes show the location times as stored.
        With Screen_Detail.CallInfo
            lblTech.Text = .Tech_Direct
            txtDT_Dispatch.Text = .StatusGMTDate.Dispatched.ToLocalTime.ToString
            txtDT_Accepted.Text = .StatusGMTDate.JobAccepted.ToLocalTime.ToString
            txtDT_Enroute.Text = .StatusGMTDate.Enroute.ToLocalTime.ToString
            txtDT_Arrived.Text = .StatusGMTDate.Arrived.ToLocalTime.ToString
            txtDT_Complete.Text = .StatusGMTDate.CompleteJob.ToLocalTime.ToString
            txtDT_DispatchL.Text = .StatusDate.Dispatched.ToString
            txtDT_AcceptedL.Text = .StatusDate.JobAccepted.ToString
            txtDT_EnrouteL.Text = .StatusDate.Enroute.ToString
            txtDT_ArrivedL.Text = .StatusDate.Arrived.ToString
            txtDT_CompleteL.Text = .StatusDate.CompleteJob.ToString
        End With
        gbTimes.Visible = True
    End Sub

    ''' <summary>
    ''' A call on the board: its times and type are shown, and Change Call unlocks it.
    ''' </summary>
    Private Sub Setup_Active_View()
        ' Times are filled before the type and button, and NoClose is cleared so this view can be
        ' closed.
        Setup__Times()
        lblCallType.Text = Screen_Detail.CallInfo.Call_Type
        buttChangeCall.Text = "Change Call"
        buttChangeCall.Visible = True
        NoClose = False
    End Sub

    ''' <summary>
    ''' A closed call out of storage: shown with its times, and only Resend turns it into a new call.
    ''' </summary>
    Private Sub Setup_Storage_View()
        ' Only Resend is added, and Change Call is not set up here, so the stored call stays
        ' read-only.
        Setup__Times()
        buttReSend.Visible = True
        NoClose = False
    End Sub

    ''' <summary>
    ''' Opens the fields of an existing call for changes; Change Call then reads "Accept".
    ''' </summary>
    Private Sub Change_Call__Open()
        ' Unlocking shows the ETA box again, because a new ETA may be given when the call changes.
        Other__LockDown(False)
        txtETA.Visible = True
        buttChangeCall.Text = "Accept"
    End Sub

    ''' <summary>
    ''' The setup every screen gets before its call type is set up: tabs, filters, pickers, makes,
    ''' colours, the tech menu and the grid columns.
    ''' </summary>
    Private Sub Setup__General()
        ' Both tabs are removed for every screen type.
        tcView.TabPages.Remove(tpRes)
        tcView.TabPages.Remove(TabPage3)

        ' Special-account users see only their own account, and the account box is locked.
        If My_Settings.MeMe.JobTitle = Per.mod_Per.Job_Titles.Special_Account Then
            cmbAccount.Items.Clear()
            cmbAccount.Items.Add(My_Settings.MeMe.Display_Name)
            cmbAccount.Text = My_Settings.MeMe.Display_Name
            cmbAccount.Enabled = False
        End If

        ' A one-element array, which clears any fax entries from before.
        Fax_List = New strucFaxInfo(0) {}

        cmbFilter_AreaType.Items.Clear()
        ' The first item of each filter is its label ("Type", "Sub Areas", "State", "Location"),
        ' and selecting it means no filter.
        cmbFilter_AreaType.Items.Add("Type")
        cmbFilter_AreaType.Text = "Type"
        cmbFilter_SubArea.Items.Clear()
        cmbFilter_SubArea.Items.Add("Sub Areas")
        ' Character codes 65 to 90 are the letters A to Z.
        For X As Integer = 65 To 90
            cmbFilter_SubArea.Items.Add(Chr(X))
        Next
        cmbFilter_SubArea.Text = "Sub Areas"

        cmbFilter_State.Items.Clear()
        cmbFilter_State.Items.Add("State")
        cmbFilter_State.Items.AddRange(New Object() {"AL - ALABAMA", "AK - ALASKA", "AZ - ARIZONA ", "AR - ARKANSAS", "CA - CALIFORNIA", "CO - COLORADO ", "CT - CONNECTICUT",
            "DE - DELAWARE", "FL - FLORIDA", "GA - GEORGIA", "HI - HAWAII", "ID - IDAHO", "IL - ILLINOIS", "IN - INDIANA", "IA - IOWA", "KS - KANSAS", "KY - KENTUCKY",
            "LA - LOUISIANA", "ME - MAINE", "MD - MARYLAND", "MA - MASSACHUSETTS", "MI - MICHIGAN", "MN - MINNESOTA", "MS - MISSISSIPPI", "MO - MISSOURI", "MT - MONTANA",
            "NE - NEBRASKA", "NV - NEVADA", "NH - NEW HAMPSHIRE", "NJ - NEW JERSEY", "NM - NEW MEXICO", "NY - NEW YORK", "NC - NORTH CAROLINA", "ND - NORTH DAKOTA",
            "OH - OHIO", "OK - OKLAHOMA", "OR - OREGON", "PA - PENNSYLVANIA", "RI - RHODE ISLAND", "SC - SOUTH CAROLINA", "SD - SOUTH DAKOTA", "TN - TENNESSEE",
            "TX - TEXAS", "UT - UTAH", "VT - VERMONT", "VA - VIRGINIA", "WA - WASHINGTON", "WV - WEST VIRGINIA", "WI - WISCONSIN", "WY - WYOMING"})
        cmbFilter_State.Text = "State"

        cmbFilter_Location.Items.Clear()
        cmbFilter_Location.Items.Add("Location")
        For Each L In PRIRELOR.Location.Locations.Loc_List
            cmbFilter_Location.Items.Add(L.Loc_Name__Full)
        Next
        cmbFilter_Location.Text = "Location"

        ' Each array is redimensioned to a single element, dropping the contents of any earlier
        ' setup.
        ReDim cExtra(0)
        ReDim dStart(0)
        ReDim dEnd(0)
        ReDim Active_Zones(0)

        ' Defaults for a new call; Setup_CallView puts the call's own times in.
        NowTime = Now
        TempTime = NowTime
        dtpSch.Value = Now
        dtpSch.CustomFormat = "MMMM dd (dddd), yyyy  hh:mm tt"
        dtpSchTech.Value = Now
        dtpSchTech.CustomFormat = "MMMM dd (dddd), yyyy  hh:mm tt"
        ls_dtp.Value = Now
        ls_dtp.CustomFormat = "MMM dd(ddd), yyyy  hh:mm tt"

        Setup__Car_Colors()
        lvServices.Columns.Add("Services", 150, HorizontalAlignment.Center)

        cmbRef.Items.Add("Account")
        ' When a referral is not required, the address box is cleared and left open for typing.
        If My_Settings.Disable_Req_Referral Then
            txtAddress.Text = ""
            txtAddress.ReadOnly = False
        End If

        Refresh__Clocks()
        Setup__Techs_Menu()
        pSchedule.BringToFront()
        cmbRef.Text = "Could Not Ask"

        ' Assigning a new RootTable drops any columns the grid had.
        gxEventLog.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim tColum As Janus.Windows.GridEX.GridEXColumn
        tColum = New Janus.Windows.GridEX.GridEXColumn("Date/Time")
        tColum.Width = 70
        tColum.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        gxEventLog.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Action")
        tColum.Width = 80
        gxEventLog.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Details")
        tColum.Width = 320
        tColum.WordWrap = True
        gxEventLog.RootTable.Columns.Add(tColum)
        ' The hidden Msg column holds each event's full text; the ten-line preview row below shows
        ' the long entries.
        tColum = New Janus.Windows.GridEX.GridEXColumn("Msg")
        tColum.Visible = False
        gxEventLog.RootTable.Columns.Add(tColum)
        gxEventLog.RootTable.PreviewRow = True
        gxEventLog.RootTable.PreviewRowLines = 10
        gxEventLog.AlternatingColors = True
        txtEventLog.Visible = False

        ' ID, TID and CallBack are hidden, so each row carries them without showing them.
        gxETACalls.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In New String() {"ID", "TID", "CallBack", "Customer Name", "Business", "Address", "Area", "Task"}
            tColum = New Janus.Windows.GridEX.GridEXColumn(c)
            ' Columns of these grids are looked up by name, so the names here must match the names
            ' used when their rows are filled.
            tColum.Visible = (c <> "ID" And c <> "TID" And c <> "CallBack")
            gxETACalls.RootTable.Columns.Add(tColum)
        Next
        gxETACalls.GroupByBoxVisible = False

        gxNav.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In New String() {"ID", "TID", "Age", "ETA Given", "Status", "Tech", "CallBack", "Customer Name", "Business", "Address", "Area", "Task"}
            tColum = New Janus.Windows.GridEX.GridEXColumn(c)
            tColum.Visible = (c <> "ID" And c <> "TID" And c <> "CallBack")
            Select Case c
                Case "Age", "Tech" : tColum.Width = 50
                Case "ETA Given" : tColum.Width = 60
                Case "Status" : tColum.Width = 70
            End Select
            gxNav.RootTable.Columns.Add(tColum)
        Next

        ' Only CallBack is hidden in the search grid; Area and Tech come first so that calls read
        ' by area.
        gxSearch.RootTable = New Janus.Windows.GridEX.GridEXTable
        For Each c In New String() {"Area", "Tech", "CallBack", "Customer Name", "Business", "Address", "Task", "Account", "PO", "Location"}
            tColum = New Janus.Windows.GridEX.GridEXColumn(c)
            tColum.Visible = (c <> "CallBack")
            If c = "Tech" Then tColum.Width = 50
            gxSearch.RootTable.Columns.Add(tColum)
        Next

        ' The makes come last: they are there only once the makes and models are loaded.
        Refresh__MM()
    End Sub

    Private Sub Setup__Car_Colors()
        ' Cleared first so a repeated setup does not duplicate colours; Sorted orders them.
        cmbColor.Items.Clear()
        cmbColor.Sorted = True
        cmbColor.Items.AddRange(New Object() {"Beige", "Black", "Blue", "Bronze", "Brown", "Burgundy", "Candy Apple Red", "Champagne", "Cherry", "Copper", "Gold",
            "Green", "Grey", "Maroon", "Orange", "Pewter", "Pink", "Purple", "Red", "Rust", "Silver", "Tan", "Teal", "Turquoise", "White", "Yellow"})
    End Sub
End Class

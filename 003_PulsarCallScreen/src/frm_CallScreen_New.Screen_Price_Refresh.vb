' Fills the call screen's colour list and context menus, and recomputes the quoted price, the Add
' Call button state and zone availability each time the screen refreshes. Refresh__Screen drives
' this: it prices from a location-wide time code, or from per-service detail rows when the
' location's new pricing is on. It then adds the 411, special-vehicle, override, discount,
' holiday, out-of-area and manual amounts to the total. Results pass through shared form fields
' (Detailed_Quote, p_TC, Quoted_Amount, Screen_Detail.Current_Task) rather than return values, so
' the price helpers must run before the zone check that reads Current_Task.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileSystem

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'OVERRIDES

    'SERVICES

    'GOA



#Region "Logic"
    Private Sub Setup__Car_Colors()
        cmbColor.Items.Clear()
        ' With Sorted on, the combo keeps its items in alphabetical order whatever order they are
        ' added in.
        cmbColor.Sorted = True

        'Import Car Colors
        With cmbColor.Items
            .Add("Beige")
            .Add("Black")
            .Add("Blue")
            .Add("Bronze")
            .Add("Brown")
            .Add("Burgundy")
            .Add("Candy Apple Red")
            .Add("Champagne")
            .Add("Cherry")
            .Add("Copper")
            .Add("Gold")
            .Add("Green")
            .Add("Grey")
            .Add("Maroon")
            .Add("Orange")
            .Add("Pewter")
            .Add("Pink")
            .Add("Purple")
            .Add("Red")
            .Add("Rust")
            .Add("Silver")
            .Add("Tan")
            .Add("Teal")
            .Add("Turquoise")
            .Add("White")
            .Add("Yellow")
        End With
    End Sub

    ''' <summary>
    ''' Builds a nested menu for buttOther: location, then weekday, then time-code slot, then one
    ''' line per priced item. Any exception is swallowed, and because the menu is attached only as
    ''' the last step, a failure leaves buttOther's current menu in place.
    ''' </summary>
    Private Sub Setup__Price_Menu()
        Try
            Dim myMnuItem As MenuItem, mySubMnuItem As MenuItem, mySubMnuSubItem As MenuItem
            'Setup the price menu contextstrip
            Dim locReportMenu As New ContextMenu

            ' Location index 0 is skipped; real locations start at 1.
            For i As Integer = 1 To Locs.Location.GetUpperBound(0)
                myMnuItem = New MenuItem(Locs.Location(i).Loc_Name)
                ' b runs 1 to 7, with Sunday as day 1, and the same b indexes TC_Day so each
                ' weekday gets its own time-code set.
                For b As Byte = 1 To 7
                    mySubMnuItem = New MenuItem(WeekdayName(b, False, FirstDayOfWeek.Sunday))
                    For ii As Byte = 1 To 5
                        ' iLabel keeps the label number while ii is rewritten. Slots 1 to 4 are
                        ' shown as TC1 to TC4, and slot 0 is shown last as TC5.
                        Dim iLabel As Byte = ii

                        If ii = 5 Then
                            ii = 0
                        End If

                        ' Only slots marked Used appear, so a day can show fewer than five TC
                        ' entries, or none.
                        If Locs.TimeCode(Locs.Location(i).TC_Day(b)).TC(ii).Used = True Then
                            With Locs.TimeCode(Locs.Location(i).TC_Day(b)).TC(ii)

                                mySubMnuSubItem = New MenuItem("TC" & iLabel & " (" & .Time_Starts & " to " & .Time_Ends & ")")
                                If .CDU_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.CDU & " - CDU ")
                                End If
                                If .Gas_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.Gas & " - Gas ")
                                End If
                                If .JS_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.JS & " - JS ")
                                End If
                                If .TC_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.TC & " - Tire ")
                                End If
                                If .Trunk_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.Trunk & " - Trunk ")
                                End If
                                If .LP_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add(.LP & " - Pick ")
                                End If
                                ' Unlike the price lines above, the LS line is always added,
                                ' reading Yes or No.
                                If .LS_Used = True Then
                                    mySubMnuSubItem.MenuItems.Add("LS on Duty: Yes")
                                Else
                                    mySubMnuSubItem.MenuItems.Add("LS on Duty: No")
                                End If

                            End With
                            mySubMnuItem.MenuItems.Add(mySubMnuSubItem)
                        End If
                        ' The exit is required: ii was forced to 0 for the fifth pass, so without
                        ' it Next would step ii back to 1 and the loop would never end.
                        If ii = 0 Then Exit For
                    Next ii
                    myMnuItem.MenuItems.Add(mySubMnuItem)
                Next b
                locReportMenu.MenuItems.Add(myMnuItem)
            Next i
            buttOther.ContextMenu = locReportMenu
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Puts the technician list on buttComplaint. With no location selected every person is listed
    ''' with name and ID; otherwise only people assigned to the selected location are listed, by
    ''' name only.
    ''' </summary>
    Private Sub Setup__Techs_Menu()
        'Setup the location Tech listing
        Dim mySubMnuItem As ContextMenu
        mySubMnuItem = New ContextMenu
        If Selected_Location = 0 Then
            For i As Integer = 1 To Personnel.GetUpperBound(0)
                mySubMnuItem.MenuItems.Add(Personnel(i).Per_Name & vbTab & " | " & Personnel(i).ID)
            Next i
        Else
            For i As Integer = 1 To Personnel.GetUpperBound(0)
                If Not Personnel(i).Location = "" Then
                    ' Personnel(i).Location is a star-separated list of location IDs. Prefixing a
                    ' star lets the first entry match. Each entry, the last included, must be
                    ' followed by a star: "3*5*" matches IDs 3 and 5, but "3*5" matches only 3.
                    If ("*" & Personnel(i).Location).IndexOf("*" & Locs.Location(Selected_Location).ID_String & "*") > -1 Then
                        mySubMnuItem.MenuItems.Add(Personnel(i).Per_Name)
                    End If
                End If
            Next i
        End If
        buttComplaint.ContextMenu = mySubMnuItem
    End Sub

    ''' <summary>
    ''' Starts from enabled and lets any blocking condition switch the Add Call button off, so call
    ''' it again whenever one of these flags changes.
    ''' </summary>
    Private Sub Refresh__AddEnable()
        Dim Add_Enabled As Boolean = True
        If SubArea_Disabled = True Then Add_Enabled = False
        If Service_Disbled = True Then Add_Enabled = False
        If Locs.Location(Selected_Location).Loc_Set(Loc_Settings.Shutdown_Location) = True Then Add_Enabled = False
        If Not Selected_Zone <= 0 Then
            ' A zone marked NoAccounts blocks adding only when an account name has been entered.
            If Active_Zones(Selected_Zone).NoAccounts = True AndAlso cmbAccount.Text <> "" Then Add_Enabled = False
        End If
        ' Add stays enabled only while Task_Disable is True. Refresh__Screen_Zone_TaskCheck sets
        ' it True before its checks and False when a zone rule blocks the task.
        If Task_Disable = False Then Add_Enabled = False
        ' Overrides count only until override__Expire, held in this computer's time, so compared with Now.
        If Now < override__Expire Then
            If override__Shutdown = True Then Add_Enabled = False
        End If
        buttAddCall.Enabled = Add_Enabled
    End Sub

    ''' <summary>
    ''' Recomputes the whole quote for the selected location and updates the price label, the Add
    ''' button and the ETAs. Several branches exit early, and each early exit skips the ETA refresh
    ''' at the end.
    ''' </summary>
    Private Sub Refresh__Screen()
        If Selected_Location = 0 Then Exit Sub
        ' Services 8, 9 or 10 use the schedule panel only; service 6 uses both panels; anything
        ' else uses the roadside schedule panel only.
        If Services_Checked(9) = True Or Services_Checked(10) = True Or _
            Services_Checked(8) = True Then
            pSchedule.Enabled = True
            pScheduleRoadSide.Enabled = False
        ElseIf Services_Checked(6) = True Then
            pSchedule.Enabled = True
            pScheduleRoadSide.Enabled = True
        Else
            pScheduleRoadSide.Enabled = True
            pSchedule.Enabled = False
        End If
        Refresh__AddEnable()
        Detailed_Quote = ""
        Refresh__AddEnable()
        Refresh__Clocks()

        Dim PU_ETA, EDU_ETA, Acc_ETA As String
        PU_ETA = ""
        EDU_ETA = ""
        Acc_ETA = ""

        If Not Locs.Location(Selected_Location).Loc_Set(Loc_Settings.NewPricing_Active) Then
            'Old TimeCode Decompile
            Selected_TimeCode = Locs.Location(Selected_Location).Decompile_TimeCode
            Dim x As Byte
            ' The first time code whose weekday flag (DaysAffected indexed by Weekday, 1 to 7) and
            ' time window match the location's local time wins; later matches are ignored.
            For x = 1 To Selected_TimeCode.TC.GetUpperBound(0)
                If Selected_TimeCode.TC(x).DaysAffected(Weekday(NowTime)) = True Then
                    If Goodies.Time_Within(NowTime, _
                                           Selected_TimeCode.TC(x).Time_Start, _
                                           Selected_TimeCode.TC(x).Time_End, _
                                           Locs.Location(Selected_Location).TimeAdj - My_Settings.Time_Zone) =  _
                                           True Then Exit For
                End If
            Next x
            ' When no entry matched, the For loop leaves x one past the upper bound, which is how
            ' "no pricing for this time" is detected.
            If x > Selected_TimeCode.TC.GetUpperBound(0) Then
                MsgBox("There is no pricing setup for this time")
                Exit Sub
            End If
            Detailed_Quote = Detailed_Quote & "Pricing: " & Selected_TimeCode.TC(x).Name & vbCrLf
            p_TC = Selected_TimeCode.TC(x).TC_ID
            Selected_TimeCode.TimeCode = x
            Detailed_Quote = Detailed_Quote & "TC: " & p_TC & vbCrLf
            ' In this pricing mode the public and EDU ETAs both come from Core_ETA; only the
            ' account ETA differs.
            PU_ETA = Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Core_ETA
            Acc_ETA = Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Account_ETA
            EDU_ETA = Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Core_ETA
        Else
            'CHECK TO MAKE SURE SERVICIS HAS NOT BEEN DISABLED
            Dim oAmt As Double = -1
            Dim iSer As Integer = 0, iTC As Integer = 0
            For i As Integer = 1 To Services_Checked.GetUpperBound(0)
                If Services_Checked(i) = True Then
                    Refresh__Screen_Price_Service__New_CheckAmt(oAmt, iSer, iTC)
                    ' A checked service that fails the silent check flags the whole screen as
                    ' disabled and stops the scan.
                    If lvServices_ItemCheck__Check_Silent(i) = False Then
                        Service_Disbled = True
                        Exit For
                    Else
                        If iSer <> 0 Then
                            ' The shutdown message belongs to the top-charge service and detail,
                            ' not to service i, so the same message is shown whichever checked
                            ' service reached this point first.
                            If Not Locs.Location(Selected_Location).Services(iSer). _
                                Details(iTC).Shutdown_Message = "" Then

                                MessageBox.Show("This location is current shutdown because of the following" & vbCrLf & Locs.Location(Selected_Location).Services(iSer). _
                                Details(iTC).Shutdown_Message & vbCrLf)
                                Service_Disbled = True
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next i
        End If

        ' Refresh__Location runs only when the location changes, not on every price refresh.
        If Viewed_Location <> Selected_Location Then
            'Check the last location if this is the same use it!
            Viewed_Location = Selected_Location
            Refresh__Location()
        End If

        'Basic Price Calculation
        Dim Price_Total As Double = 0
        If Not Locs.Location(Selected_Location).Loc_Set(Loc_Settings.NewPricing_Active) Then
            Price_Total = Price_Total + Refresh__Screen_Price_Service()
        Else
            ' The new-pricing helper also fills the three ETA strings by reference and replaces
            ' Detailed_Quote with its own breakdown.
            Price_Total = Price_Total + Refresh__Screen_Price_Service__New(PU_ETA, EDU_ETA, Acc_ETA)
        End If

        '411
        If sThe_CallType = "411" Then
            ' Val yields 0 for a blank or non-numeric adjustment, so a missing setting adds
            ' nothing.
            Price_Total = Price_Total + Val(Locs.Location(Selected_Location).FOO_Adjustment)
            Detailed_Quote = Detailed_Quote & "411 Chrg: " & Val(Locs.Location(Selected_Location).FOO_Adjustment) & vbCrLf
        End If

        'Special Vehicle Pricing
        If Price_Total <> 0 Then Price_Total += Refresh__Screen_Price_SVP()

        'Overrides
        If Now < override__Expire Then
            If override__Price_Addition <> 0 Then
                Price_Total += override__Price_Addition
                Detailed_Quote = Detailed_Quote & "Override Addition: +" & override__Price_Addition & vbCrLf
            End If
        End If

        Refresh__Screen_Apply_Discount(Price_Total)
        Refresh__ImportantInfo()
        Refresh__AddEnable()

        ' The account path runs when an account is entered and either it differs from the call's
        ' stored RC name or the task string has no "." (only one service in it).
        If cmbAccount.Text <> "" And (Screen_Detail.CallInfo.RCName <> cmbAccount.Text _
            Or (Screen_Detail.Current_Task & "").IndexOf(".") = -1) Then

            If Selected_Zone > 0 Then

                If Active_Zones(Selected_Zone).NoAccounts = True Then
                    Refresh__AddEnable()
                    ' This alert is shown modelessly (Visible) rather than with ShowDialog, and
                    ' the early exit skips the ETA refresh.
                    Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf _
                                                & Active_Zones(Selected_Zone).Message)
                    frmNew.Visible = True
                    Exit Sub
                End If
            End If

            For i As Integer = 0 To Acc.Accounts.GetUpperBound(0)
                ' CSng requires ID_String to be numeric; a non-numeric ID raises an exception
                ' here. Account search starts at index 0, and the first match is used.
                If Acc.Accounts(i).Loc_ID = CSng(Locs.Location(Selected_Location).ID_String) And _
                    Acc.Accounts(i).Account_Name = cmbAccount.Text Then
                    Selected_Account = i
                    Refresh__Screen_Accounts(Price_Total)
                    Exit For
                End If
            Next i
        Else
            'Incase New Task Changes Zone
            If Refresh__Screen_Zone_TaskCheck() = False Then
                Exit Sub
            End If

            p_GOA = 0
            Selected_Account = 0

            ' A zero total means nothing priced; it reads "Free" only when a discount produced it.
            If Price_Total = 0 Then
                lblPriceQ.Text = IIf(Me.Discount_Used = True, "Free", "????")
                Detailed_Quote &= "Quoted Amount: " & IIf(Me.Discount_Used = True, "Free", "0") & vbCrLf
            ElseIf Price_Total >= 999 Then
                lblPriceQ.Text = "Not Serviceable"
            Else
                'Holiday Check
                Dim Holiday As Double = Refresh__Screen_Apply_Holiday()
                If Holiday > 0 Then
                    Detailed_Quote = Detailed_Quote & "Holiday Extra: +" & Holiday & vbCrLf
                End If

                Price_Total += Holiday
                Refresh__Screen_Apply_OOA(Price_Total)
                ' Worked example: total 85 plus holiday 10 gives 95; if Refresh__Screen_Apply_OOA
                ' leaves it there, a manual adjust of "5" makes Quoted_Amount 100.
                Quoted_Amount = Price_Total + Val(cmbAdjPrice.Text)

                If Val(cmbAdjPrice.Text) <> 0 Then
                    Detailed_Quote = Detailed_Quote & "Manual Adjust: " & Val(cmbAdjPrice.Text) & vbCrLf
                End If

                If Now < override__Expire Then
                    If override__NewPrice <> 0 Then
                        Price_Total = override__NewPrice
                        Quoted_Amount = override__NewPrice
                        ' An active override price replaces Detailed_Quote rather than appending,
                        ' so the breakdown built so far is dropped and the quote shows only the
                        ' override and the final amount.
                        Detailed_Quote = "Override Price: " & override__NewPrice & vbCrLf
                    End If
                End If
                Detailed_Quote = Detailed_Quote & "Quoted Amount: " & Quoted_Amount & vbCrLf

                If Screen_Detail.CallType = CallTypes.New_Call Then
                    If Not Locs.Location(Selected_Location).Loc_Set(Loc_Settings.Zones_Optional) Then
                        ' On a new call, when zones are required and the zone combo is visible, a
                        ' missing zone hides the price and skips the ETA refresh.
                        If cmbZone.Visible = True And Selected_Zone = 0 Then
                            lblPriceQ.Text = "No Zone Selected"
                            Exit Sub
                        End If
                    End If
                    ' The C format uses the current culture's currency symbol and decimals.
                    lblPriceQ.Text = String.Format("{0:C}", Quoted_Amount)

                    If Locs.Location(Selected_Location).Loc_Name = "Syracuse" Or Locs.Location(Selected_Location).Loc_Name = "Ithaca" Then
                        lblPriceQ.Text = lblPriceQ.Text & " + Tax"
                    End If

                Else
                    ' For an existing call the stored quoted price is shown, so the amount just
                    ' computed is not displayed.
                    Quoted_Amount = Screen_Detail.CallInfo.Price_Quoted
                    lblPriceQ.Text = String.Format("{0:C}", Quoted_Amount)
                End If

                If Locs.Location(Selected_Location).Loc_Name = "Nashville" Then
                    lblNashville.Visible = True
                    cmbAdjPrice.Visible = False
                    ' Shows a cash price 3 below the quoted amount: 100 displays as "97 cash 100
                    ' check or credit". This label replaces the manual adjust combo for that
                    ' location only.
                    lblNashville.Text = Quoted_Amount - 3 & " cash " & Quoted_Amount & " check or credit"
                Else
                    lblNashville.Visible = False
                    cmbAdjPrice.Visible = True
                End If
            End If
        End If

        'ETA's
        Refresh__Screen_ETA(PU_ETA, EDU_ETA, Acc_ETA)
        Refresh__AddEnable()
    End Sub

    ''' <summary>
    ''' Prices the new model: the checked service with the highest full charge is the main charge,
    ''' and each other checked service adds its additional charge. It rebuilds
    ''' Screen_Detail.Current_Task and Detailed_Quote, sets p_TC and returns the ETAs by reference.
    ''' Example: checked IDs 2 (full 75) and 5 (additional 20) give 95 and task "Desc2.Desc5".
    ''' </summary>
    Private Function Refresh__Screen_Price_Service__New(ByRef sPublic_ETA As String, ByRef sEDU_ETA As String, ByRef sAcc_EDU As String) As Double
        Screen_Detail.Current_Task = ""

        'The first service in the list is the manditory service the other are just added on
        'First we need to get the highest priced initial service and TC
        Dim Highest_Service_ID As Integer = 0, HighestTC_ID As Integer, oAmt_Holder As Double

        ' oAmt_Holder starts at 0, so a checked service whose only valid full charge is 0 is never
        ' picked and falls through to the zero-price branch.
        Refresh__Screen_Price_Service__New_CheckAmt(oAmt_Holder, Highest_Service_ID, HighestTC_ID)
        ' With no pricable service, the task becomes the checked services' initials joined by
        ' dots, and the price 0 marks the call as unpriced.
        If Highest_Service_ID = 0 Then
            'This should not be able to happen unless all services were disables during the last the call was accessed
            For i As Integer = 1 To Services_Checked.GetUpperBound(0)
                If Services_Checked(i) = True Then
                    If Not Screen_Detail.Current_Task = "" Then
                        Screen_Detail.Current_Task = Screen_Detail.Current_Task & "."
                    End If
                    Screen_Detail.Current_Task = Screen_Detail.Current_Task & Services_Initials(i)
                End If
            Next i
            Return 0
        Else
            Screen_Detail.Current_Task = Locs.Location(Selected_Location).Services(Highest_Service_ID).Description
            Detailed_Quote = Locs.Location(Selected_Location).Services(Highest_Service_ID).Description & ": " & oAmt_Holder & " (" & Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).Title & ")" & vbCrLf
            sPublic_ETA = Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).ETA_Core
            sEDU_ETA = Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).ETA_EDU
            sAcc_EDU = Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).ETA_Acc
        End If
        ' CByte raises an exception if Time_Code_ID is outside 0 to 255.
        p_TC = CByte(Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).Time_Code_ID)
        Detailed_Quote = Detailed_Quote & "TC: " & p_TC & vbCrLf
        Dim oAddHolder As Double = 0
        For i As Integer = 1 To Services_Checked.GetUpperBound(0)
            If Services_Checked(i) = True Then
                ' Services_Checked is indexed by service ID, so the main service is skipped by
                ' comparing its ID, not its position in the Services array.
                If Not i = Locs.Location(Selected_Location).Services(Highest_Service_ID).ID Then
                    oAddHolder += Refresh__Screen_Price_Service__New_AdditonalAmt(i)
                End If
            End If
        Next i
        oAmt_Holder += oAddHolder
        p_TC = CByte(Locs.Location(Selected_Location).Services(Highest_Service_ID).Details(HighestTC_ID).Time_Code_ID)
        Return oAmt_Holder
    End Function

    ''' <summary>
    ''' Finds, among checked services, the detail row with the highest full charge valid now,
    ''' leaving the result in the ByRef arguments. The caller's starting oAmt is the bar to beat;
    ''' iSer and iTC stay unchanged if nothing beats it.
    ''' </summary>
    Private Sub Refresh__Screen_Price_Service__New_CheckAmt(ByRef oAmt As Double, ByRef iSer As Integer, ByRef iTC As Integer)
        For i As Integer = 1 To Locs.Location(Selected_Location).Services.GetUpperBound(0)    'From the lack price list
            If Services_Checked(CInt(Locs.Location(Selected_Location).Services(i).ID)) = True Then    'If Checked
                For ii As Integer = 1 To Locs.Location(Selected_Location).Services(i).Details.GetUpperBound(0)
                    ' A detail whose start and end times are equal (to the minute) has no time
                    ' limit; otherwise the location's local time must fall inside its window.
                    If Not Locs.Location(Selected_Location).Services(i).Details(ii).Time_End.Hour = Locs.Location(Selected_Location).Services(i).Details(ii).Time_Start.Hour Or _
                        Not Locs.Location(Selected_Location).Services(i).Details(ii).Time_End.Minute = Locs.Location(Selected_Location).Services(i).Details(ii).Time_Start.Minute Then
                        If Not Goodies.Time_Within(NowTime, Locs.Location(Selected_Location).Services(i).Details(ii).Time_Start, _
                                                   Locs.Location(Selected_Location).Services(i).Details(ii).Time_End, _
                                                   Locs.Location(Selected_Location).TimeAdj - My_Settings.Time_Zone) Then
                            Continue For
                        End If
                    End If
                    ' Days is indexed from 0, so Sunday (Weekday 1) is Days(0).
                    If Locs.Location(Selected_Location).Services(i).Details(ii).Days(Weekday(NowTime) - 1) = True Then
                        ' Strict greater-than means that on a tie the earlier service keeps the
                        ' slot.
                        If Locs.Location(Selected_Location).Services(i).Details(ii).Charge_Full > oAmt Then

                            oAmt = Locs.Location(Selected_Location).Services(i).Details(ii).Charge_Full
                            iSer = i
                            iTC = ii
                        End If
                        ' Only the first detail matching today is considered per service, even if
                        ' it does not beat oAmt; later details of that service are not examined.
                        Exit For
                    End If
                Next ii
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Returns the additional charge of service ID i from its first detail whose time window fits
    ''' now; only the window is tested here, not the Days flags. Returns 0 if the ID is not found or
    ''' no detail fits.
    ''' </summary>
    Private Function Refresh__Screen_Price_Service__New_AdditonalAmt(i As Integer) As Double
        For ii As Integer = 1 To Locs.Location(Selected_Location).Services.GetUpperBound(0)
            If Locs.Location(Selected_Location).Services(ii).ID = i Then
                For iii As Integer = 1 To Locs.Location(Selected_Location).Services(ii).Details.GetUpperBound(0)
                    If Not Locs.Location(Selected_Location).Services(ii).Details(iii).Time_End.Hour = Locs.Location(Selected_Location).Services(ii).Details(iii).Time_Start.Hour Or _
                                            Not Locs.Location(Selected_Location).Services(ii).Details(iii).Time_End.Minute = Locs.Location(Selected_Location).Services(ii).Details(iii).Time_Start.Minute Then
                        If Not Goodies.Time_Within(NowTime, Locs.Location(Selected_Location).Services(ii).Details(iii).Time_Start, _
                                                   Locs.Location(Selected_Location).Services(ii).Details(iii).Time_End, _
                                                   Locs.Location(Selected_Location).TimeAdj - My_Settings.Time_Zone) Then
                            Continue For
                        End If
                    End If
                    ' Only positive add-ons are written to the quote and appended to the task
                    ' string, so a zero add-on leaves no trace in Current_Task.
                    If Locs.Location(Selected_Location).Services(ii).Details(iii).Charge_Additional > 0 Then
                        Detailed_Quote = Detailed_Quote & Locs.Location(Selected_Location).Services(ii).Description & ": +" & Locs.Location(Selected_Location).Services(ii).Details(iii).Charge_Additional & _
                            " (" & Locs.Location(Selected_Location).Services(ii).Details(iii).Title & ")" & vbCrLf
                        Screen_Detail.Current_Task = Screen_Detail.Current_Task & "." & Locs.Location(Selected_Location).Services(ii).Description
                    End If
                    Return Locs.Location(Selected_Location).Services(ii).Details(iii).Charge_Additional
                Next iii
            End If
        Next ii
        Return 0
    End Function

    ''' <summary>
    ''' Tests the current task against the selected zone's restrictions, in order. On the first
    ''' block it clears Task_Disable, refreshes the Add button, shows a modal alert and returns
    ''' False. It returns True when nothing blocks, or when no task or zone is set.
    ''' </summary>
    Private Function Refresh__Screen_Zone_TaskCheck() As Boolean
        If Not Screen_Detail.Current_Task = "" And Selected_Zone > 0 And Not Selected_Zone = -1 Then
            Task_Disable = True
            Dim Zone_Time As Date
            With Active_Zones(Selected_Zone)
                ' Zone windows are tested against the location's time, as the screen shows it:
                ' the clock less Time_Zone, shifted by TimeAdj hours.
                Zone_Time = Now.AddHours(My_Settings.Time_Zone * -1).AddHours(Locs.Location(Selected_Location).TimeAdj)

                ' Equal start and end times mean the no-locksmith window is not set. Offset 0 is
                ' passed because Zone_Time is already in location time.
                If .NoLS_Start <> .NoLS_End Then
                    If Goodies.Time_Within(Zone_Time, .NoLS_Start, .NoLS_End, 0) And Goodies.Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                        Task_Disable = False
                        Refresh__AddEnable()
                        Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf & Active_Zones(Selected_Zone).Message)
                        frmNew.ShowDialog()
                        Return False
                    End If
                End If

                If .NoCore_Start <> .NoCore_End Then
                    If Goodies.Time_Within(Zone_Time, .NoCore_Start, .NoCore_End, 0) And Not Goodies.Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                        Task_Disable = False
                        Refresh__AddEnable()
                        Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf & Active_Zones(Selected_Zone).Message)
                        frmNew.ShowDialog()
                        Return False
                    End If
                End If

                ' A task containing "Pick" (case-sensitive) is judged only by NoPick and returns
                ' early, so the NoCore and NoLocksmith flags below never apply to it.
                If Screen_Detail.Current_Task.IndexOf("Pick") > -1 Then
                    If .NoPick = True Then
                        Task_Disable = False
                        Refresh__AddEnable()
                        Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf & Active_Zones(Selected_Zone).Message)
                        frmNew.ShowDialog()
                        Return False
                    End If
                    Return True
                End If

                ' The flag checks block regardless of time, after the windowed checks above have
                ' passed.
                If .NoCore = True And Not Goodies.Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                    Task_Disable = False
                    Refresh__AddEnable()
                    Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf & Active_Zones(Selected_Zone).Message)
                    frmNew.ShowDialog()
                    Return False
                End If

                If .NoLocksmith = True And Goodies.Task_Is_Locksmith(Screen_Detail.Current_Task) Then
                    Task_Disable = False
                    Refresh__AddEnable()
                    Dim frmNew As New frm_Alert("We do not have anyone available to service that area at this time." & vbCrLf & vbCrLf & Active_Zones(Selected_Zone).Message)
                    frmNew.ShowDialog()
                    Return False
                End If
            End With
        End If
        Return True
    End Function
#End Region

End Class

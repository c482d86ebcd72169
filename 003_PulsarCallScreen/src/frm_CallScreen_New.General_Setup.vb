' Sets up the call screen form in two routines. Setup__General runs the one-time preparation. It
' removes two tabs, gates the account and price-check controls by the signed-in user's job title
' and dispatch center, and fills the service list, service initials table and filter dropdowns. It
' also resets shared arrays and date pickers, loads vehicle makes, models and colors, and builds
' the column layouts of five GridEX grids, appending a numbered marker to the caller's boot log
' after each stage. Setup_CallView loads the existing call held in CallInfo into the controls. It
' resolves the location and area indexes first, because later steps (zone limits, discount lookup,
' technician time shift) read Selected_Location. It then sets the scheduling flags and enables the
' schedule panels from Services_Checked, which it reads only after calling Other__Check_Task_Boxes
' with the call's task.
Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    Private Sub Setup_CallView()
        Dim X As Integer
        Dim P As Byte
        '==============================================================================================================
        For X = 1 To Locs.Location.GetUpperBound(0)
            If Locs.Location(X).Loc_Name = CallInfo.Loc Then Exit For
        Next
        ' When the loop runs without Exit For, VB leaves X one past the upper bound, which is how
        ' "not found" is detected here. Title, last-location and zone limits are only refreshed on
        ' a real match.
        If X > Locs.Location.GetUpperBound(0) Then
            'This will usually happen on live calls processed in RETX.
            Selected_Location = 0
        Else
            Selected_Location = X
            lblTitle.Text = Locs.Location(Selected_Location).Loc_Name
            Last_Call_Location = Selected_Location
            Refresh__ZoneLimits()
        End If
        ' The area must match both the city name and Selected_Location, so when the location fell
        ' back to 0 only areas pointing at location 0 can match. A miss leaves X at Count, and
        ' Selected_Area becomes 0, the same value as a real match on the first area.
        For X = 0 To Locs.Area.Count - 1
            If Locs.Area(X).Area_Name = CallInfo.LocCity And Locs.Area(X).Location_Pointer = Selected_Location Then Exit For
        Next
        If X > Locs.Area.Count - 1 Then
            If True Then
                'This will usually happen on live calls processed in RETX.
                Selected_Area = 0
            End If
        Else
            Selected_Area = X
        End If
        '==============================================================================================================
        tcView.SelectTab(tpDetails)
        ' Switches the form to viewing an existing call: the took/closed fields and the change
        ' button are shown, while the add and close-as-quote buttons are hidden.
        buttCloseCallAsQuote.Visible = False
        lblTook.Visible = True
        lblClosed.Visible = True
        txtCClosed.Visible = True
        txtCTook.Visible = True
        buttChangeCall.Visible = True
        buttAddCall.Visible = False
        txtETA.Visible = False
        '================================================================================================
        'DISASTER RECOVERY STUFF
        Current_Task = CallInfo.Task
        ' Splits a cross-street value on its first "&". For "Main St & Oak Ave", IndexOf gives 8,
        ' Substring(0, 7) gives "Main St", and Substring(9) trimmed gives "Oak Ave". The -1 drops
        ' the character just before the "&". Concatenating " " lets the test run even when
        ' Add_Cross is Nothing.
        If (CallInfo.Add_Cross & " ").IndexOf("&") > -1 Then
            txtCross1.Text = CallInfo.Add_Cross.Substring(0, CallInfo.Add_Cross.IndexOf("&") - 1).Trim
            txtCross2.Text = CallInfo.Add_Cross.Substring(CallInfo.Add_Cross.IndexOf("&") + 1).Trim
        Else
            txtCross1.Text = CallInfo.Add_Cross
            txtCross2.Text = ""
        End If
        '================================================================================================
        txtAddress.Text = CallInfo.Address
        txtBusiness.Text = CallInfo.Business
        ' Personnel is scanned from index 1 with a case-insensitive ID match. On a hit, the call's
        ' Tech_Direct itself is rewritten to the Displayed_ID. If nothing matches, Tech_Direct
        ' keeps its stored value.
        For X = 1 To Personnel.GetUpperBound(0)
            If Personnel(X).ID.ToUpper = CallInfo.Tech_Direct.ToUpper Then CallInfo.Tech_Direct = Personnel(X).Displayed_ID : Exit For
        Next
        cmbColor.Text = CallInfo.Car_Color
        cmbMake.Text = CallInfo.Car_Make
        cmbModel.Text = CallInfo.Car_Model
        ' A year of 0 is shown as "?". Any other year is converted implicitly to text.
        If CallInfo.Car_Year = 0 Then txtCarYear.Text = "?" Else txtCarYear.Text = CallInfo.Car_Year
        txtCusName.Text = CallInfo.Cus_Name

        txtCTook.Text = CallInfo.Dispatched_By
        txtCClosed.Text = ""
        txtExtra.Text = CallInfo.Extra_Notes
        txtArea.Text = CallInfo.LocCity
        cmbAdjPrice.Text = CallInfo.Price_ADJ

        ' Refresh__Screen runs before the discount step below, which reads the items of
        ' lvDiscounts.
        Refresh__Screen()

        'handle discount
        If CallInfo.Discount > 0 Then
            For P = 0 To lvDiscounts.Items.Count - 1
                If lvDiscounts.Items(P).Text = Locs.Location(Selected_Location).Discount(CallInfo.Discount).Title Then
                    lvDiscounts.Items(P).Checked = True
                    Exit For
                End If
            Next
        End If
        txtMeetAt.Text = CallInfo.MeetAt
        txtCallBack.Text = CallInfo.Phone_CallBack
        txtCallID.Text = CallInfo.Phone_CallID
        ' Sets the adjusted price again after Refresh__Screen, so the call's value is what the
        ' combo shows once that refresh has run.
        cmbAdjPrice.Text = CallInfo.Price_ADJ.ToString
        lblPriceQ.Text = CallInfo.Price_Quoted
        Quoted_Amount = CallInfo.Price_Quoted
        p_GOA = CallInfo.GOA_Amt
        p_OOA = CallInfo.OOA
        ' The "c" format writes p_OOA as currency in the current culture; 12.5 becomes "$12.50"
        ' under en-US.
        lblOOA.Text = String.Format("{0:c}", p_OOA)
        txtMem.Text = CallInfo.RCMem
        If CallInfo.RCName <> "" Then
            ' The account name is added to the combo when missing, so that setting Text below
            ' shows it. An empty name is not added.
            If cmbAccount.Items.Contains(CallInfo.RCName) = False Then cmbAccount.Items.Add(CallInfo.RCName)
        End If
        cmbAccount.Text = CallInfo.RCName
        txtPO.Text = CallInfo.RCPO
        cmbRef.Text = CallInfo.Referral
        Dim Y As Integer
        ' Requirements come from the first account whose name and location both equal the call's.
        ' With no match, txtAccountRequirements keeps whatever text it had.
        For Y = 0 To Acc.Accounts.GetUpperBound(0)
            If Acc.Accounts(Y).Account_Name = CallInfo.RCName Then
                If Acc.Accounts(Y).Location = CallInfo.Loc Then
                    txtAccountRequirements.Text = Acc.Accounts(Y).Requirements
                    Exit For
                End If
            End If
        Next
        txtETA.Text = CallInfo.ETA_Given
        ' txtETA was hidden earlier in this routine and is shown again once it holds the call's
        ' ETA.
        txtETA.Visible = True
        txtZipCode.Text = CallInfo.Customer_ZipCode
        ' The date is rebuilt as text in month/day/year hour:minute:second form with no zero
        ' padding. The implicit string-to-Date conversion parses it back, using the current
        ' culture.
        dtpSch.Value = CallInfo.Scheduled_Date.Month & "/" & CallInfo.Scheduled_Date.Day & "/" & CallInfo.Scheduled_Date.Year & " " & CallInfo.Scheduled_Date.Hour & ":" & CallInfo.Scheduled_Date.Minute & ":" & CallInfo.Scheduled_Date.Second
        Dim tTimeZ As Date = CallInfo.Schedule__Time.ToLocalTime
        ' dtpSchTech_Local shows Schedule__Time converted to the machine's local time.
        dtpSchTech_Local.Value = tTimeZ.Month & "/" & tTimeZ.Day & "/" & tTimeZ.Year & " " & tTimeZ.Hour & ":" & tTimeZ.Minute & ":" & tTimeZ.Second
        ' The technician picker shifts the local time back by My_Settings.Time_Zone hours and then
        ' forward by the location's TimeAdj. With Time_Zone 2 and TimeAdj -1, 10:00 local becomes
        ' 7:00. On the fallback location, index 0's TimeAdj is used.
        tTimeZ = tTimeZ.AddHours(My_Settings.Time_Zone * -1)
        tTimeZ = tTimeZ.AddHours(Locs.Location(Selected_Location).TimeAdj)
        dtpSchTech.Value = tTimeZ.Month & "/" & tTimeZ.Day & "/" & tTimeZ.Year & " " & tTimeZ.Hour & ":" & tTimeZ.Minute & ":" & tTimeZ.Second
        ' An active roadside schedule locks both technician pickers and echoes the time in
        ' lblTechSch.
        If CallInfo.Schedule__Active = True Then dtpSchTech.Enabled = False : dtpSchTech_Local.Enabled = False : lblTechSch.Text = "Roadside - " & dtpSchTech.Value

        'Check to see if it was scheduled or not....
        'Scheduled manually specified
        If CallInfo.Scheduled_Date > CallInfo.StatusDate.Dispatched Then
            ' Taken when the scheduled date is later than the dispatch time. The call counts as
            ' scheduled, so the call-required button is hidden and the schedule button is widened
            ' to show the time.
            Schedule_Call = True
            Scheduled_Time = dtpSch.Value
            Call_Required = False
            buttCallRequired.Visible = False
            buttCallRequired.BackColor = Color.LightYellow
            buttScheduleCall.BackColor = Color.Honeydew
            buttScheduleCall.Width = 240
            buttScheduleCall.Text = "Scheduled: " & Scheduled_Time.Date & " " & Scheduled_Time.ToShortTimeString
            'Call needs a call required time specified
        ElseIf CallInfo.Status = Call_Status.Hold Then
            ' Taken for held calls that were not scheduled after dispatch: the call-required
            ' button is shown. If neither branch applies, Schedule_Call and Call_Required keep
            ' their previous values.
            Call_Required = True
            Schedule_Call = False
            buttCallRequired.Visible = True
            buttCallRequired.BackColor = Color.Honeydew
            buttScheduleCall.BackColor = Color.LightYellow
            buttScheduleCall.Width = 120
            buttScheduleCall.Text = "Schedule Call"

        End If

        ' The working times start from the dispatch time, whereas Setup__General starts them from
        ' Now.
        NowTime = CallInfo.StatusDate.Dispatched
        TempTime = NowTime
        Call_Lon = CallInfo.GPS_Lon
        Call_Lat = CallInfo.GPS_Lat
        ' GPS counts as stored only when both coordinates are non-zero.
        If Call_Lon <> 0 And Call_Lat <> 0 Then buttGetGPS.BackColor = Color.LightGreen : buttGetGPS.Text = "GPS Stored"
        Current_Task = CallInfo.Task
        Other__Check_Task_Boxes(CallInfo.Task)
        ' The key location is read from markers in the notes. The search is case-sensitive, and
        ' "K/Interior" wins when both markers appear. With neither marker, the label is left as it
        ' was.
        If CallInfo.Extra_Notes.IndexOf("K/Interior") > -1 Then
            lblKeyLocation.Text = "Interior"
        ElseIf CallInfo.Extra_Notes.IndexOf("K/Trunk") > -1 Then
            lblKeyLocation.Text = "Trunk"
        End If
        ' p_OOA and p_GOA were already set from the same fields above; here they are set again
        ' together with the other price parts.
        p_TC = CallInfo.TC
        p_OOA = CallInfo.OOA
        p_HolHaz = CallInfo.HoliHaz
        p_Tax = CallInfo.Tax
        p_GOA = CallInfo.GOA_Amt
        Other__LockDown(True)
        Try
        Catch

        End Try
        ' The checks run in order. Any of entries 8, 9 or 10 enables only the general schedule
        ' panel. Entry 6 alone enables both panels. Everything else enables only the roadside
        ' panel.
        If Services_Checked(9) = True Or Services_Checked(10) = True Or Services_Checked(8) = True Then
            'locksmith
            pSchedule.Enabled = True
            pScheduleRoadSide.Enabled = False
        ElseIf Services_Checked(6) Then
            'tow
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
    ''' boot_log is passed by reference, and a number is appended after each stage, so if setup
    ''' throws, the last number in the caller's string shows the last stage reached.
    ''' </summary>
    Private Sub Setup__General(ByRef boot_log As String)
        boot_log &= "1" & vbNewLine
        tcView.TabPages.Remove(tpRes)
        tcView.TabPages.Remove(TabPage3)
        boot_log &= "2" & vbNewLine
        ' A Special_Account user is limited to their own name as the only account and cannot
        ' change it.
        If My_Settings.MeMe.JobTitle = Per.Job_Titles.Special_Account Then
            cmbAccount.Items.Clear()
            cmbAccount.Items.Add(My_Settings.MeMe.Per_Name)
            cmbAccount.Text = My_Settings.MeMe.Per_Name
            cmbAccount.Enabled = False
        End If
        boot_log &= "3" & vbNewLine
        ' The dispatch center is matched case-insensitively as a substring, and & "" lets the
        ' check run when it is Nothing. Administrators get the price check regardless.
        If (My_Settings.MeMe.Dispatch_Center & "").ToUpper.Contains("HOUSTON") = True Or My_Settings.MeMe.JobTitle = Per.Job_Titles.Administrator Then
            buttCheckPrice.Enabled = True
        Else
            buttCheckPrice.Enabled = False
        End If

        boot_log &= "4" & vbNewLine

        'INITIALLIZE NEW SERVICE SYSTEM
        Fax_List = New strucFaxInfo(0) {}

        '=================================================
        'SERVICES
        lvServices.Items.Add("Car Door Unlocking", 0)
        ' The second argument is the image index. The three locksmith entries and "Ultimate Lock"
        ' share image 3. Item positions follow this order of adding.
        lvServices.Items.Add("Trunk Opening", 8)
        lvServices.Items.Add("Gas Delivery", 2)
        lvServices.Items.Add("Jumpstart", 11)
        lvServices.Items.Add("Tire Change", 13)
        lvServices.Items.Add("Air Service", 6)
        lvServices.Items.Add("Lock Pick", 12)
        lvServices.Items.Add("Res Locksmith", 3)
        lvServices.Items.Add("Auto Locksmith", 3)
        lvServices.Items.Add("Bus Locksmith", 3)
        lvServices.Items.Add("Battery Assist", 10)
        lvServices.Items.Add("Message", 14)
        lvServices.Items.Add("Vehicle Inspection", 15)
        lvServices.Items.Add("Towing Service", 7)
        lvServices.Items.Add("Ultimate Lock", 3)
        boot_log &= "5" & vbNewLine
        ' Initials use indexes 1 to 15 in an order that differs from the list above; "Trunk
        ' Opening" is the second list item but index 11 here. Position in lvServices is therefore
        ' not the index into this table.
        Services_Initials(1) = "CDU"
        Services_Initials(2) = "Gas"
        Services_Initials(3) = "Jump"
        Services_Initials(4) = "Tire"
        Services_Initials(5) = "Air"
        Services_Initials(6) = "Pick"
        Services_Initials(7) = "Bat"
        Services_Initials(8) = "Res.LS"
        Services_Initials(9) = "Auto.LS"
        Services_Initials(10) = "Bus.LS"
        Services_Initials(11) = "Trunk"
        Services_Initials(12) = "Tow"
        Services_Initials(13) = "Msg"
        Services_Initials(14) = "UltLock.Res.LS"
        Services_Initials(15) = "VI"
        '==================================================
        'Filters
        '==================================================
        boot_log &= "6" & vbNewLine
        cmbFilter_AreaType.Items.Clear()
        cmbFilter_AreaType.Items.Add("Type")
        cmbFilter_AreaType.Text = "Type"
        cmbFilter_SubArea.Items.Clear()
        cmbFilter_SubArea.Items.Add("Sub Areas")
        boot_log &= "7" & vbNewLine
        Dim X As Integer

        ' Character codes 65 to 90 add the letters A to Z, giving 26 sub-areas after the
        ' placeholder item.
        For X = 65 To 90
            cmbFilter_SubArea.Items.Add(Chr(X))
        Next
        boot_log &= "8" & vbNewLine
        cmbFilter_SubArea.Text = "Sub Areas"
        '=================================================
        'cmbFilter_State
        '=================================================
        cmbFilter_State.Items.Add("State")
        ' The placeholder "State" is item 0, followed by 50 state entries in "code - NAME" form.
        cmbFilter_State.Items.Add("AL - ALABAMA")
        cmbFilter_State.Items.Add("AK - ALASKA")
        cmbFilter_State.Items.Add("AZ - ARIZONA ")
        cmbFilter_State.Items.Add("AR - ARKANSAS")
        cmbFilter_State.Items.Add("CA - CALIFORNIA")
        cmbFilter_State.Items.Add("CO - COLORADO ")
        cmbFilter_State.Items.Add("CT - CONNECTICUT")
        cmbFilter_State.Items.Add("DE - DELAWARE")
        cmbFilter_State.Items.Add("FL - FLORIDA")
        cmbFilter_State.Items.Add("GA - GEORGIA")
        cmbFilter_State.Items.Add("HI - HAWAII")
        cmbFilter_State.Items.Add("ID - IDAHO")
        cmbFilter_State.Items.Add("IL - ILLINOIS")
        cmbFilter_State.Items.Add("IN - INDIANA")
        cmbFilter_State.Items.Add("IA - IOWA")
        cmbFilter_State.Items.Add("KS - KANSAS")
        cmbFilter_State.Items.Add("KY - KENTUCKY")
        cmbFilter_State.Items.Add("LA - LOUISIANA")
        cmbFilter_State.Items.Add("ME - MAINE")
        cmbFilter_State.Items.Add("MD - MARYLAND")
        cmbFilter_State.Items.Add("MA - MASSACHUSETTS")
        cmbFilter_State.Items.Add("MI - MICHIGAN")
        cmbFilter_State.Items.Add("MN - MINNESOTA")
        cmbFilter_State.Items.Add("MS - MISSISSIPPI")
        cmbFilter_State.Items.Add("MO - MISSOURI")
        cmbFilter_State.Items.Add("MT - MONTANA")
        cmbFilter_State.Items.Add("NE - NEBRASKA")
        cmbFilter_State.Items.Add("NV - NEVADA")
        cmbFilter_State.Items.Add("NH - NEW HAMPSHIRE")
        cmbFilter_State.Items.Add("NJ - NEW JERSEY")
        cmbFilter_State.Items.Add("NM - NEW MEXICO")
        cmbFilter_State.Items.Add("NY - NEW YORK")
        cmbFilter_State.Items.Add("NC - NORTH CAROLINA")
        cmbFilter_State.Items.Add("ND - NORTH DAKOTA")
        cmbFilter_State.Items.Add("OH - OHIO")
        cmbFilter_State.Items.Add("OK - OKLAHOMA")
        cmbFilter_State.Items.Add("OR - OREGON")
        cmbFilter_State.Items.Add("PA - PENNSYLVANIA")
        cmbFilter_State.Items.Add("RI - RHODE ISLAND")
        cmbFilter_State.Items.Add("SC - SOUTH CAROLINA")
        cmbFilter_State.Items.Add("SD - SOUTH DAKOTA")
        cmbFilter_State.Items.Add("TN - TENNESSEE")
        cmbFilter_State.Items.Add("TX - TEXAS")
        cmbFilter_State.Items.Add("UT - UTAH")
        cmbFilter_State.Items.Add("VT - VERMONT")
        cmbFilter_State.Items.Add("VA - VIRGINIA")
        cmbFilter_State.Items.Add("WA - WASHINGTON")
        cmbFilter_State.Items.Add("WV - WEST VIRGINIA")
        cmbFilter_State.Items.Add("WI - WISCONSIN")
        cmbFilter_State.Items.Add("WY - WYOMING")
        cmbFilter_State.Text = "State"
        '=================================================
        'Location
        '=================================================
        cmbFilter_Location.Items.Add("Location")
        cmbFilter_Location.Text = "Location"
        boot_log &= "9" & vbNewLine
        ' Each shared array is reset to one element, which discards any earlier contents.
        ReDim cExtra(0)
        ReDim dStart(0)
        ReDim dEnd(0)
        ReDim Active_Zones(0)
        boot_log &= "10" & vbNewLine
        ' All four pickers start at the current time. The custom formats show the month, day,
        ' weekday in parentheses, year and 12-hour time with AM/PM; ls_dtp uses the short month
        ' and weekday names.
        NowTime = Now
        TempTime = NowTime
        dtpSch.Value = Now
        dtpSch.CustomFormat = "MMMM dd (dddd), yyyy  hh:mm tt"
        dtpSchTech.Value = Now
        dtpSchTech.CustomFormat = "MMMM dd (dddd), yyyy  hh:mm tt"
        dtpSchTech_Local.Value = Now
        dtpSchTech_Local.CustomFormat = "MMMM dd (dddd), yyyy  hh:mm tt"
        ls_dtp.Value = Now
        ls_dtp.CustomFormat = "MMM dd(ddd), yyyy  hh:mm tt"

        '==============================================================================================================================================================

        boot_log &= "11" & vbNewLine
        ' Only named accounts of Account_Type 1 are passed, together with their array index, to
        ' Refresh__CommonLocation_Insert.
        For X = 0 To Acc.Accounts.GetUpperBound(0)
            If Acc.Accounts(X).Account_Name <> "" Then
                If Acc.Accounts(X).Account_Type = 1 Then
                    Refresh__CommonLocation_Insert(Acc.Accounts(X), X)
                End If
            End If
        Next

        boot_log &= "12" & vbNewLine
        cmbMake.Items.Clear()
        ' "*ALL*" is item 0 and is selected before Refresh__Models runs.
        cmbMake.Items.Add("*ALL*")
        boot_log &= "13" & vbNewLine
        For Each e As IDSS.VMake In MM.Makes
            cmbMake.Items.Add(e.Name)
        Next
        cmbMake.Text = "*ALL*"
        boot_log &= "14" & vbNewLine
        Refresh__Models()
        '------------------------------------------------------------------------------------------
        boot_log &= "15" & vbNewLine
        Call Setup__Car_Colors()

        boot_log &= "16" & vbNewLine
        lvServices.Columns.Add("Services", 150, HorizontalAlignment.Center)
        Setup__Price_Menu()

        boot_log &= "17" & vbNewLine
        cmbRef.Items.Add("Account")

        ' With Disable_Req_Referral on, the address box is cleared and made editable.
        If My_Settings.Disable_Req_Referral = True Then
            txtAddress.Text = ""
            txtAddress.ReadOnly = False
        End If

        boot_log &= "18" & vbNewLine
        Refresh__Clocks()

        boot_log &= "19" & vbNewLine
        Setup__Techs_Menu()

        boot_log &= "20" & vbNewLine
        pSchedule.BringToFront()
        cmbRef.Text = "Could Not Ask"
        '==============================================================================================================================================================
        boot_log &= "21" & vbNewLine
        ' Each grid gets a fresh root table, and the single tColum variable is reused for every
        ' column added. In the event log, the Msg column is hidden and preview rows of up to 10
        ' lines are enabled.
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
        tColum.Visible = True
        gxEventLog.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Msg")
        tColum.Visible = False
        gxEventLog.RootTable.Columns.Add(tColum)
        gxEventLog.RootTable.PreviewRow = True
        gxEventLog.RootTable.PreviewRowLines = 10
        gxEventLog.AlternatingColors = True
        txtEventLog.Visible = False

        boot_log &= "22" & vbNewLine
        ' The ID, TID and CallBack columns are added but hidden, so only customer, business,
        ' address, area and task are displayed.
        gxETACalls.RootTable = New Janus.Windows.GridEX.GridEXTable
        tColum = New Janus.Windows.GridEX.GridEXColumn("ID")
        tColum.Visible = False
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("TID")
        tColum.Visible = False
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("CallBack")
        tColum.Visible = False
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Customer Name")
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Business")
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Address")
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Area")
        gxETACalls.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Task")
        gxETACalls.RootTable.Columns.Add(tColum)
        gxETACalls.GroupByBoxVisible = False

        boot_log &= "23" & vbNewLine
        ' The navigation grid repeats the ETA grid's columns and adds visible Age, ETA Given,
        ' Status and Tech columns with fixed widths.
        gxNav.RootTable = New Janus.Windows.GridEX.GridEXTable
        tColum = New Janus.Windows.GridEX.GridEXColumn("ID")
        tColum.Visible = False
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("TID")
        tColum.Visible = False
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Age")
        tColum.Width = 50
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("ETA Given")
        tColum.Width = 60
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Status")
        tColum.Width = 70
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Tech")
        tColum.Width = 50
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("CallBack")
        tColum.Visible = False
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Customer Name")
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Business")
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Address")
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Area")
        gxNav.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Task")
        gxNav.RootTable.Columns.Add(tColum)


        ' The search grid has no ID or TID columns; it keeps only CallBack hidden and adds
        ' Account, PO and Location.
        gxSearch.RootTable = New Janus.Windows.GridEX.GridEXTable
        tColum = New Janus.Windows.GridEX.GridEXColumn("Area")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Tech")
        tColum.Width = 50
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("CallBack")
        tColum.Visible = False
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Customer Name")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Business")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Address")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Task")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Account")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("PO")
        gxSearch.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Location")
        gxSearch.RootTable.Columns.Add(tColum)

        boot_log &= "24" & vbNewLine
        ' The account e-mail grid hides ID and shows PO, account, customer, address and arrival
        ' columns.
        gxRCEmails.RootTable = New Janus.Windows.GridEX.GridEXTable
        tColum = New Janus.Windows.GridEX.GridEXColumn("ID")
        tColum.Visible = False
        gxRCEmails.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("PO")
        gxRCEmails.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Account")
        gxRCEmails.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Customer")
        gxRCEmails.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Address")
        gxRCEmails.RootTable.Columns.Add(tColum)
        tColum = New Janus.Windows.GridEX.GridEXColumn("Arrived")
        gxRCEmails.RootTable.Columns.Add(tColum)


    End Sub
End Class

' Drives the wizard call screen. On load it fills the area list and the car make, model and colour
' lists, and starts the clock timer. Double-clicking an area resolves its location, checks
' coverage and shutdown, then rebuilds the title, account and zone lists. Selected_Area and
' Selected_Location are form-wide fields read by the title painter, the quote checkboxes and
' Switch_Lafayettes, so they must be set before Refresh_Screen_Settings runs. Ticking quote
' services can swap the location between IDs 1 and 1.1 and flags services the Selected_TC flags do
' not cover; when nothing is flagged, it lays out the matching question boxes and refreshes the
' quote.
Option Strict Off
Option Explicit On

Partial Public Class frm_CallScreen_Wiz
    Inherits System.Windows.Forms.Form


    Private Sub lvSubArea_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvSubArea.MouseDoubleClick
        ' A double-click on empty space selects nothing, so there is no row to read.
        If lvSubArea.SelectedItems.Count = 0 Then Exit Sub
        ' The first column holds the Locs.Area index written by intro_Refresh_SubAreas, so Val
        ' turns it straight back into the area number.
        SubArea_Selected(Val(lvSubArea.SelectedItems(0).Text))
        ge_cmbService.Focus()
    End Sub
    ''' <summary>
    ''' Selects an area and resolves its location. Selected_Area is stored before the zero check, so
    ''' an area of 0 still replaces the previous selection but refreshes nothing.
    ''' </summary>
    Private Sub SubArea_Selected(ByVal iArea As Integer)

        '######################################################################################################################

        intro_Label2.Enabled = False            '### Turn OFF BLINKING


        '### CLEAR OLD SELECTION
        txtArea.BackColor = Drawing.Color.MintCream

        '### Change MAP
        Selected_Area = iArea

        '### GET LOCATION CONTACT INFO

        If Selected_Area = 0 Then Exit Sub

        '### Check for NE Coverage
        If Locs.Area(Selected_Area).CoverType = 3 Then
            ' For a CoverType 3 area only the no-coverage button changes; the location, title and
            ' lists are left as they were.
            buttNoCoverage.Visible = True
        Else
            buttNoCoverage.Visible = False

            ' Selected_Location is the loop variable itself, so after the loop it holds the index
            ' of the first location whose ID_Num matches the area's Location_Num__PHASEOUT.
            For Selected_Location = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(Selected_Location).ID_Num = Locs.Area(Selected_Area).Location_Num__PHASEOUT Then
                    Exit For
                End If
            Next Selected_Location

            ' A For loop that runs to the end leaves its variable one past the upper bound, which
            ' is how "no matching location" is detected.
            If Selected_Location > Locs.Location.GetUpperBound(0) Then
                Selected_Location = 0
                Exit Sub
            End If

            '### Check for Shutdown Location
            If Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Shutdown_Location) Then
                ' Selected_Location already points at the shutdown location here, but the screen
                ' is not refreshed for it.
                MessageBox.Show("We do not answer for this location", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The zoning flags are read here and again in Switch_Lafayettes; Refresh_Screen_Settings
            ' depends on them being set first.
            Loc_Requires_Zoning = Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Zones_Required)
            Loc_Optional_Zoning = Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Zones_Optional)

            ' This runs before the radio button is changed, and rbQuote_CheckedChanged then
            ' recolours rbIntro as unchecked.
            rbIntro.BackColor = Color.Honeydew


            ' The location must be resolved and the zoning flags read before this call, which
            ' builds the title, accounts and zones from them.
            Refresh_Screen_Settings()
            ' Switching to the quote page fires rbQuote_CheckedChanged, which shows the quote
            ' panel.
            rbQuote.Checked = True
            Refresh__Clocks()
        End If



    End Sub
    ''' <summary>
    ''' Rebuilds everything that depends on Selected_Location and Selected_Area. It is called both
    ''' after an area pick and after Switch_Lafayettes changes the location.
    ''' </summary>
    Private Sub Refresh_Screen_Settings()

        Dim I As Integer
        Dim strTemp As String


        ' The label's text is drawn over the gradient painted in lblTitle_Paint, so Refresh forces
        ' a repaint in the new location's colours.
        lblTitle.Text = Locs.Location(Selected_Location).Loc_Name & "  -  " & Locs.Area(Selected_Area).Area_Name
        lblTitle.Refresh()

        Collect_TimeCode()
        ' The free pet checkbox is enabled only for a location with the setting, and a tick left
        ' from an earlier location is cleared.
        cbDiscount_FreePet.Enabled = Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Pricing__Free_Pet_Unlocking)
        If Not cbDiscount_FreePet.Enabled Then cbDiscount_FreePet.Checked = False

        '########################################################################################################
        '### ACCOUNT NUMBER

        strTemp = cmbAccount.Text

        ' The text the user typed is saved in strTemp before the list is cleared, so it can be
        ' restored or matched afterwards.
        Me.cmbAccount.Items.Clear()
        ' The blank first entry lets the account be left empty, and it makes an empty saved text
        ' count as found.
        cmbAccount.Items.Add("")
        ' Lists only accounts that have a nonzero location ID and a name, are not DORDAVIO type, and
        ' belong to the selected location.
        For I = 0 To Acc.GetUpperBound
            If Acc.Accounts(I).Loc_ID__OLD <> 0 Then
                If Acc.Accounts(I).Account_Name <> "" Then
                    If Acc.Accounts(I).Account_Type <> eAcct.DORDAVIO Then
                        If Acc.Accounts(I).Loc_ID__OLD = Locs.Location(Selected_Location).ID_Num Then
                            cmbAccount.Items.Add(Acc.Accounts(I).Account_Name)
                        End If
                    End If
                End If
            End If
        Next I


        ' The exact text is kept if it still exists. Otherwise the first account containing it,
        ' ignoring case, is chosen; for example "acme" picks "ACME TOWING".
        If Not cmbAccount.Items.Contains(strTemp) Then
            For I = 0 To cmbAccount.Items.Count - 1
                If CStr(cmbAccount.Items.Item(I)).ToUpper().IndexOf(strTemp.ToUpper()) > -1 Then
                    cmbAccount.Text = cmbAccount.Items.Item(I)
                    Exit For
                End If
            Next
        Else
            cmbAccount.Text = strTemp
        End If

        '#############################################################################################
        '### Get Zones
        If Loc_Requires_Zoning Then
            ' The two fixed entries always come first, so zone names start at combo index 2.
            lblZone.Visible = True
            cmbZone.Visible = True
            cmbZone.Items.Clear()
            cmbZone.Items.Add("*Select*")
            cmbZone.Items.Add("Could Not Locate")
            I = 0
            ' Mapped_Zones is read as a chain of zone records until the string is empty. Each
            ' record gives, in order: name, three flags, added minutes, added price, message, a
            ' NoCore start-end pair split by "-", a NoLS pair, a NoPick flag, and three fields
            ' that are skipped.
            strTemp = Locs.Location(Selected_Location).Mapped_Zones
            Do While strTemp <> ""
                I += 1
                ' Active_Zones grows by one per zone and is used from index 1, so Active_Zones(n)
                ' matches combo item n + 1.
                ReDim Preserve Active_Zones(I)
                With Active_Zones(I)
                    .Name = CutIt(strTemp, "*")
                    ' A flag field is True only when it is exactly "N"; any other value, including
                    ' blank, gives False.
                    .NoAccounts = IIf(CutIt(strTemp, "*") = "N", True, False)
                    .NoCore = IIf(CutIt(strTemp, "*") = "N", True, False)
                    .NoLocksmith = IIf(CutIt(strTemp, "*") = "N", True, False)
                    .Add_Mins = Val(CutIt(strTemp, "*"))
                    .Add_Price = Val(CutIt(strTemp, "*"))
                    .Message = CutIt(strTemp, "*")
                    .NoCore_Start = CutIt(strTemp, "-")
                    .NoCore_End = CutIt(strTemp, "*")
                    .NoLS_Start = CutIt(strTemp, "-")
                    .NoLS_End = CutIt(strTemp, "*")
                    .NoPick = IIf(CutIt(strTemp, "*") = "N", True, False)
                    ' These three reads discard fields so the next record starts at its name.
                    CutIt(strTemp, "*")
                    CutIt(strTemp, "*")
                    CutIt(strTemp, "*")
                    cmbZone.Items.Add(.Name)
                End With
            Loop
            ' With exactly one mapped zone it is preselected; otherwise the operator must choose.
            If I = 1 Then
                cmbZone.Text = Active_Zones(1).Name
            Else
                cmbZone.Text = "*Select*"
            End If
        Else
            ' Even when zoning is off, the combo is left holding "*Select*", so code reading it
            ' sees a consistent value.
            lblZone.Visible = False
            cmbZone.Visible = False
            cmbZone.Items.Clear()
            cmbZone.Items.Add("*Select*")
            cmbZone.Text = "*Select*"
        End If


    End Sub
    ''' <summary>
    ''' Handles all three page radio buttons: the panel of the checked button is shown and that
    ''' button is highlighted, while the others are hidden and dimmed.
    ''' </summary>
    Private Sub rbQuote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbQuote.CheckedChanged, rbLocation.CheckedChanged, rbIntro.CheckedChanged
        pIntro.Visible = rbIntro.Checked
        pLocation.Visible = rbLocation.Checked
        pQuote.Visible = rbQuote.Checked

        If rbQuote.Checked Then
            rbQuote.BackColor = Color.DodgerBlue
        Else
            rbQuote.BackColor = Color.AliceBlue
        End If

        If rbIntro.Checked Then
            rbIntro.BackColor = Color.DodgerBlue
        Else
            rbIntro.BackColor = Color.AliceBlue
        End If

        If rbLocation.Checked Then
            rbLocation.BackColor = Color.DodgerBlue
        Else
            rbLocation.BackColor = Color.AliceBlue
        End If
    End Sub

    ''' <summary>
    ''' Tidy_Up_Screen runs on every close, whatever the close reason.
    ''' </summary>
    Private Sub frm_CallScreen_Wiz_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Tidy_Up_Screen()
    End Sub

    Private Sub frm_CallScreen_Wiz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' NowTime is stamped before anything else on load.
        NowTime = Now

        ' An empty filter lists every eligible area.
        intro_Refresh_SubAreas(lvSubArea, "")


        Call Setup_Screen()

    End Sub
    ''' <summary>
    ''' One-time setup for the clock timer and the vehicle lists of both the quote panel and the ge_
    ''' controls.
    ''' </summary>
    Private Sub Setup_Screen()
        Dim I As Integer


        Dim sTemp As String

        sTemp = My_Settings.MapPoint

        ' The lock count starts at a single lock.
        cmbPick_Locks.Text = "1 Lock"


        ' The interval is in milliseconds, so the clock timer ticks every 10 seconds.
        tmrClock.Interval = 10000
        tmrClock.Enabled = True
        tmrClock.Start()



        '########################################################################################################
        '### CAR MAKE
        Me.cmbCarMake.Items.Clear()
        ' Both make combos get the same entries, with "*ALL*" first and the makes after it.
        ge_cmbCarMake.Items.Clear()
        Me.cmbCarMake.Items.Add("*ALL*")
        ge_cmbCarMake.Items.Add("*ALL*")


        ' CarMake is read from index 1, and blank slots are skipped.
        For I = 1 To IDSS.MM.Mgr.CarMake.GetUpperBound(0)
            If IDSS.MM.Mgr.CarMake(I) <> "" Then
                cmbCarMake.Items.Add(IDSS.MM.Mgr.CarMake(I))
                ge_cmbCarMake.Items.Add(IDSS.MM.Mgr.CarMake(I))
            End If
        Next

        cmbCarMake.Text = "*ALL*"
        ge_cmbCarMake.Text = "*ALL*"

        ' Only the quote panel's model list is built here; it starts as every model because the
        ' make is "*ALL*".
        Refresh__Models()

        Setup__Car_Colors(cmbCarColor)
        Setup__Car_Colors(ge_cmbCarColor)
    End Sub
    ''' <summary>
    ''' Fills a colour combo with a fixed list. Sorted is set before the items are added, so the
    ''' combo keeps them in alphabetical order.
    ''' </summary>
    Private Sub Setup__Car_Colors(ByRef c As ComboBox)

        c.Items.Clear()
        c.Sorted = True
        With c.Items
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
    ''' Same logic as Refresh__Models, but it drives the ge_ make and model combos.
    ''' </summary>
    Private Sub ge_Refresh__Models()
        Dim I As Integer
        Dim II As Integer

        ' With "*ALL*", every named model is listed with its make appended after "    --", looked
        ' up through Make_ID.
        If ge_cmbCarMake.Text = "*ALL*" Then
            ge_cmbCarModel.Items.Clear()
            For I = 1 To IDSS.MM.Mgr.CarModel.GetUpperBound(0)
                If IDSS.MM.Mgr.CarModel(I).Name <> "" Then
                    ge_cmbCarModel.Items.Add(IDSS.MM.Mgr.CarModel(I).Name & "    --" & IDSS.MM.Mgr.CarMake(IDSS.MM.Mgr.CarModel(I).Make_ID))
                End If
            Next
        Else
            For I = 1 To IDSS.MM.Mgr.CarMake.GetUpperBound(0)
                ' Finds the make's index by exact text; Make_ID values in CarModel refer to this
                ' same index.
                If IDSS.MM.Mgr.CarMake(I) = ge_cmbCarMake.Text Then Exit For
            Next
            ' An unknown make leaves the current model list untouched.
            If I > IDSS.MM.Mgr.CarMake.GetUpperBound(0) Then Exit Sub
            II = I
            ge_cmbCarModel.Items.Clear()
            For I = 1 To IDSS.MM.Mgr.CarModel.GetUpperBound(0)
                If II = IDSS.MM.Mgr.CarModel(I).Make_ID Then
                    If IDSS.MM.Mgr.CarModel(I).Name <> "" Then
                        ' For example, if "Ford" sits at index 3, each named model with Make_ID 3
                        ' appears as "<model>    --Ford".
                        ge_cmbCarModel.Items.Add(IDSS.MM.Mgr.CarModel(I).Name & "    --" & IDSS.MM.Mgr.CarMake(II))
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the quote panel's model list from the selected make, showing every model for
    ''' "*ALL*" or only that make's models.
    ''' </summary>
    Private Sub Refresh__Models()
        Dim I As Integer
        Dim II As Integer

        If cmbCarMake.Text = "*ALL*" Then
            cmbCarModel.Items.Clear()
            For I = 1 To IDSS.MM.Mgr.CarModel.GetUpperBound(0)
                If IDSS.MM.Mgr.CarModel(I).Name <> "" Then
                    cmbCarModel.Items.Add(IDSS.MM.Mgr.CarModel(I).Name & "    --" & IDSS.MM.Mgr.CarMake(IDSS.MM.Mgr.CarModel(I).Make_ID))
                End If
            Next
        Else
            For I = 1 To IDSS.MM.Mgr.CarMake.GetUpperBound(0)
                If IDSS.MM.Mgr.CarMake(I) = cmbCarMake.Text Then Exit For
            Next
            ' Typed text that matches no make exits before the clear, so the old model list stays.
            If I > IDSS.MM.Mgr.CarMake.GetUpperBound(0) Then Exit Sub
            II = I
            cmbCarModel.Items.Clear()
            For I = 1 To IDSS.MM.Mgr.CarModel.GetUpperBound(0)
                If II = IDSS.MM.Mgr.CarModel(I).Make_ID Then
                    If IDSS.MM.Mgr.CarModel(I).Name <> "" Then
                        cmbCarModel.Items.Add(IDSS.MM.Mgr.CarModel(I).Name & "    --" & IDSS.MM.Mgr.CarMake(II))
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Refills the area list. An area is included only if it has a name and a nonzero
    ''' Location_Num__PHASEOUT. A non-empty filter keeps only areas whose name contains it, ignoring
    ''' case.
    ''' </summary>
    Private Sub intro_Refresh_SubAreas(ByRef lv As ListView, ByVal s As String)
        Dim I As Integer
        Dim lItem As ListViewItem

        lv.Items.Clear()
        For I = 1 To Locs.Area.GetUpperBound(0)
            If Locs.Area(I).Area_Name <> "" Then
                If Locs.Area(I).Location_Num__PHASEOUT <> 0 Then

                    If s = "" Then
                        ' The first column holds the area index for lvSubArea_MouseDoubleClick to
                        ' read back; name and state follow as subitems.
                        lItem = New ListViewItem(CStr(I))
                        lItem.SubItems.Add(Locs.Area(I).Area_Name)
                        lItem.SubItems.Add(Locs.Area(I).State_Initial)
                        lv.Items.Add(lItem)
                    Else
                        If Locs.Area(I).Area_Name.ToUpper.IndexOf(s.ToUpper()) <> -1 Then
                            lItem = New ListViewItem(CStr(I))
                            lItem.SubItems.Add(Locs.Area(I).Area_Name)
                            lItem.SubItems.Add(Locs.Area(I).State_Initial)
                            lv.Items.Add(lItem)
                        End If
                    End If
                End If
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Shared handler for the quote service checkboxes. Whenever one changes, it reruns the
    ''' location switch, the not-serviceable checks and the question layout.
    ''' </summary>
    Private Sub quote_cbCDU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles quote_cbBat.CheckedChanged, quote_cbGas.CheckedChanged, quote_cbJump.CheckedChanged, quote_cbTire.CheckedChanged, quote_cbCDU.CheckedChanged, quote_cbLocksmith.CheckedChanged, quote_cbPick.CheckedChanged

        ' Location ID 1 with lock pick or locksmith ticked switches to location 1.1. Location 1.1
        ' with any roadside service ticked switches back to 1. The zoning flags are re-read on
        ' this switch for the new location.
        If Locs.Location(Selected_Location).ID_Num = 1 Then
            ' With a lock service and a roadside service both ticked, each later checkbox change
            ' flips the location between 1 and 1.1 again.
            If quote_cbPick.Checked Or quote_cbLocksmith.Checked Then
                Call Switch_Lafayettes()
            End If
        ElseIf Locs.Location(Selected_Location).ID_Num = 1.1F Then
            If quote_cbCDU.Checked Or quote_cbJump.Checked Or quote_cbGas.Checked Or quote_cbTire.Checked Or quote_cbAir.Checked Or quote_cbBat.Checked Then
                Call Switch_Lafayettes()
            End If
        End If

        ' A not-serviceable button is shown when a service is ticked but the matching Selected_TC
        ' flag is off. Tire and air both depend on TC_Used.
        If quote_cbCDU.Checked And Not Selected_TC.CDU_Used Then
            buttNotServiceable_CDU.Visible = True
        Else
            buttNotServiceable_CDU.Visible = False
        End If
        If quote_cbJump.Checked And Not Selected_TC.JS_Used Then
            buttNotServiceable_Jump.Visible = True
        Else
            buttNotServiceable_Jump.Visible = False
        End If

        If quote_cbGas.Checked And Not Selected_TC.Gas_Used Then
            buttNotServiceable_Gas.Visible = True
        Else
            buttNotServiceable_Gas.Visible = False
        End If
        If quote_cbTire.Checked And Not Selected_TC.TC_Used Then
            buttNotServiceable_Tire.Visible = True
        Else
            buttNotServiceable_Tire.Visible = False
        End If
        If quote_cbAir.Checked And Not Selected_TC.TC_Used Then
            buttNotServiceable_Air.Visible = True
        Else
            buttNotServiceable_Air.Visible = False
        End If
        ' Battery is judged by location ID alone: it is flagged at every location except ID 109.
        If quote_cbBat.Checked And Not Locs.Location(Selected_Location).ID_Num = 109 Then
            buttNotServiceable_Bat.Visible = True
        Else
            buttNotServiceable_Bat.Visible = False
        End If
        If quote_cbPick.Checked And Not Selected_TC.LP_Used Then
            buttNotServiceable_Pick.Visible = True
        Else
            buttNotServiceable_Pick.Visible = False
        End If
        If quote_cbLocksmith.Checked And Not Selected_TC.LS_Used Then
            buttNotServiceable_Locksmith.Visible = True
        Else
            buttNotServiceable_Locksmith.Visible = False
        End If

        ' The location page is disabled while locksmith is ticked.
        rbLocation.Enabled = Not quote_cbLocksmith.Checked

        ' The questions are laid out and the quote refreshed only when no service is flagged as
        ' not serviceable.
        If Not (buttNotServiceable_CDU.Visible Or buttNotServiceable_Jump.Visible Or buttNotServiceable_Gas.Visible Or buttNotServiceable_Tire.Visible Or buttNotServiceable_Air.Visible Or buttNotServiceable_Bat.Visible Or buttNotServiceable_Pick.Visible Or buttNotServiceable_Locksmith.Visible) Then
            buttNotServiceable_CDU.Visible = False
            quote_label1.Enabled = False
            Call quote_Show_Questions()
        End If

    End Sub
    ''' <summary>
    ''' Toggles Selected_Location between the locations with ID_Num 1 and 1.1, found by scanning
    ''' Locs.Location from index 1.
    ''' </summary>
    Private Sub Switch_Lafayettes()
        Dim I As Integer

        If Locs.Location(Selected_Location).ID_Num = 1 Then
            For I = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(I).ID_Num = 1.1F Then Exit For
                If Locs.Location(I).Loc_Name.IndexOf("Laf") > -1 Then
                    I = I
                End If
            Next
            Selected_Location = I
        Else
            For I = 1 To Locs.Location.GetUpperBound(0)
                If Locs.Location(I).ID_Num = 1 Then Exit For
            Next
            Selected_Location = I
        End If

        ' The zoning flags must be re-read for the new location before Refresh_Screen_Settings
        ' rebuilds the zone combo from them.
        Loc_Requires_Zoning = Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Zones_Required)
        Loc_Optional_Zoning = Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Zones_Optional)

        Refresh_Screen_Settings()

    End Sub

    Private Sub cmbAutoYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAutoYear.SelectedIndexChanged
        ' Two-digit years below 80 become 20xx, and all others become 19xx. For example, "05"
        ' gives 2005 and "95" gives 1995; non-numeric text has Val 0 and so gets "20".
        If Val(cmbAutoYear.Text) < 80 Then
            txtCarYear.Text = "20" & cmbAutoYear.Text
        Else
            txtCarYear.Text = "19" & cmbAutoYear.Text
        End If
        ' The quote is refreshed only for a user choice, not when code sets the index.
        If cmbAutoYear.Focused Then
            Call Refresh__Quote()
        End If
    End Sub
    ''' <summary>
    ''' Stacks the question boxes for the ticked services from 248 pixels down, with 8-pixel gaps.
    ''' The order is fixed: CDU, tire, gas, jump, pick, then locksmith.
    ''' </summary>
    Private Sub quote_Show_Questions()
        Dim iHeight As Integer

        iHeight = 248
        If quote_cbCDU.Checked Then
            ' The vehicle box is shared. Each service that needs it moves it below its own box and
            ' adds its height again, so with CDU and tire both ticked the slot it first held stays
            ' empty.
            gbVehicle_Information.Top = iHeight
            gbVehicle_Information.Visible = True
            iHeight = iHeight + gbVehicle_Information.Height + 8
            gbCDU_Information.Top = iHeight
            gbCDU_Information.Visible = True
            iHeight = iHeight + gbCDU_Information.Height + 8
        Else
            ' The vehicle box is hidden here first; later branches for tire, jump or locksmith
            ' show it again, so this branch must stay ahead of them.
            gbVehicle_Information.Visible = False
            gbCDU_Information.Visible = False
        End If
        If quote_cbTire.Checked Then
            gbTireChange.Top = iHeight
            gbTireChange.Visible = True
            iHeight = iHeight + gbTireChange.Height + 8
            gbVehicle_Information.Top = iHeight
            gbVehicle_Information.Visible = True
            iHeight = iHeight + gbVehicle_Information.Height + 8
        Else
            gbTireChange.Visible = False
        End If
        If quote_cbGas.Checked Then
            gbGas.Top = iHeight
            gbGas.Visible = True
            iHeight = iHeight + gbGas.Height + 8
        Else
            gbGas.Visible = False
        End If
        If quote_cbJump.Checked Then
            gbJumpstart.Top = iHeight
            gbJumpstart.Visible = True
            iHeight = iHeight + gbJumpstart.Height + 8
            gbVehicle_Information.Top = iHeight
            gbVehicle_Information.Visible = True
            iHeight = iHeight + gbVehicle_Information.Height + 8
        Else
            gbJumpstart.Visible = False
        End If
        If quote_cbPick.Checked Then
            gbPick.Top = iHeight
            gbPick.Visible = True
            iHeight = iHeight + gbPick.Height + 8
        Else
            gbPick.Visible = False
        End If
        If quote_cbLocksmith.Checked Then
            gbVehicle_Information.Top = iHeight
            gbVehicle_Information.Visible = True
            iHeight = iHeight + gbVehicle_Information.Height + 8

            gbLS.Top = iHeight
            gbLS.Visible = True
            iHeight = iHeight + gbLS.Height + 8

        Else
            gbLS.Visible = False
        End If

        ' The quote is refreshed after the layout, whichever services are ticked.
        Call Refresh__Quote()
    End Sub

    Private Sub txtArea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArea.TextChanged
        ' The area list is filtered again on every keystroke in the search box.
        intro_Refresh_SubAreas(lvSubArea, txtArea.Text)
    End Sub


    ''' <summary>
    ''' The picture is split into three horizontal bands by pixel X: under 25 shows the trunk image,
    ''' over 75 the car image, and the middle the interior image.
    ''' </summary>
    Private Sub pbCar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseMove
        If e.X < 25 Then
            pbCar.Image = pbCarTrunk.Image
        ElseIf e.X > 75 Then
            pbCar.Image = pbCarCar.Image
        Else
            pbCar.Image = pbCarInt.Image
        End If
    End Sub

    Private Sub pbCar_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseDown
        cdu_lbl2.Enabled = False
        If e.X < 25 Then
            ' Uses the same bands as the hover images; a click on the right band clears the key
            ' location.
            lblKeyLocation.Text = "Trunk"
        ElseIf e.X > 75 Then
            lblKeyLocation.Text = ""
        Else
            lblKeyLocation.Text = "Interior"
        End If


        Call Refresh__Quote()
    End Sub
    Private Sub Refresh__WebBox(ByVal sArea As String, ByVal sAddress As String, ByVal sCross As String)
    End Sub

    Private Sub Refresh__WebBox_Place(ByVal sPlace As String)
    End Sub

    Private Sub lblTitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblTitle.Paint
        ' The gradient's start colour is computed by Get_Location_Color from the location's back
        ' colour, and its other colours come from the location's back and fore colours.
        DrawFormGradient(e.Graphics, sender, Get_Location_Color(Locs.Location(Selected_Location).Color_Back), Locs.Location(Selected_Location).Color_Back, Locs.Location(Selected_Location).Color_Fore)
    End Sub

    ''' <summary>
    ''' The star count is inverted: a score of 1 shows five stars and 5 shows one, so the count is 6
    ''' minus the score. Any other value hides all stars.
    ''' </summary>
    Private Sub Show_Stars(ByVal iScore As Integer)
        Select Case iScore
            Case 1
                pbStar1.Visible = True
                pbStar2.Visible = True
                pbStar3.Visible = True
                pbStar4.Visible = True
                pbStar5.Visible = True
            Case 2
                pbStar1.Visible = True
                pbStar2.Visible = True
                pbStar3.Visible = True
                pbStar4.Visible = True
                pbStar5.Visible = False
            Case 3
                pbStar1.Visible = True
                pbStar2.Visible = True
                pbStar3.Visible = True
                pbStar4.Visible = False
                pbStar5.Visible = False
            Case 4
                pbStar1.Visible = True
                pbStar2.Visible = True
                pbStar3.Visible = False
                pbStar4.Visible = False
                pbStar5.Visible = False
            Case 5
                pbStar1.Visible = True
                pbStar2.Visible = False
                pbStar3.Visible = False
                pbStar4.Visible = False
                pbStar5.Visible = False
            Case Else
                pbStar1.Visible = False
                pbStar2.Visible = False
                pbStar3.Visible = False
                pbStar4.Visible = False
                pbStar5.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Autocompletes typed text in four combos. Sender is late-bound, which Option Strict Off
    ''' allows.
    ''' </summary>
    Private Sub cmbCarMake_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCarMake.KeyUp, ge_cmbCarMake.KeyUp, cmbCarColor.KeyUp, ge_cmbCarColor.KeyUp
        Dim i As Long, curpos As Long
        If sender.Text = "" Then Exit Sub
        ' Backspace and Delete are skipped so the user can remove characters without them being
        ' filled back in.
        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then Exit Sub
        For i = 0 To (sender.Items.Count - 1)
            ' InStr returning 1 with vbTextCompare means the item starts with the typed text,
            ' ignoring case.
            If InStr(1, sender.Items(i), sender.Text, vbTextCompare) = 1 Then
                curpos = sender.SelectionStart
                sender.Text = sender.Items(i)
                ' The completed tail stays selected so the next keystroke overwrites it. For
                ' example, typing "Ch" fills "Champagne" and selects its last 7 characters.
                sender.SelectionStart = curpos
                sender.SelectionLength = Len(sender.Text) - curpos
                Exit For
            End If
        Next i
        i = 0
        curpos = 0
    End Sub

    Private Sub cmbCarMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCarMake.SelectedIndexChanged
        ' Only a user-driven change reacts, so filling the combo in code does not rebuild the
        ' models or the quote.
        If cmbCarMake.Focused Then
            ' quote_label3 is disabled once year, make, model and colour are all filled and the
            ' make is a real make rather than "*ALL*".
            If txtCarYear.Text <> "" And cmbCarMake.Text <> "" And cmbCarModel.Text <> "" And cmbCarMake.Text <> "*ALL*" And cmbCarColor.Text <> "" Then
                quote_label3.Enabled = False
            End If
            Call Refresh__Models()
            Call Refresh__Quote()
        End If
    End Sub


End Class

' Fills the call screen's location-dependent lists and builds the locksmith price text for the
' selected location and vehicle. Refresh__Location rebuilds the referral, account and discount
' lists from Selected_Location. Refresh__CommonLocation lists matching accounts, and
' Refresh__Models rebuilds the model list from the make and year. Pricing goes through
' Refresh__LORRILIA__Pricing, which checks a chain of preconditions, gets or requests a pricing
' profile, finds a vehicle pricing header and passes it to CommitBreakout. CommitBreakout writes
' txtLSPrice and txtBreakdown and enables buttApplyPrice. When the V2 automotive tab exists,
' AutoV2Pricing moves txtBreakdown into that control and requests or reuses location settings
' cached in Selected_Settings_List.
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports Microsoft.Web.WebView2.Core
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Ecomm
Imports WelroTra.PRIRELOR.MM
Imports WelroTra.PRIRELOR.Inventory
Imports WelroTra.PRIRELOR.AM
Imports WelroTra.PRIRELOR.LORRILIA
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Accountsx
Imports System.ServiceModel

Partial Public Class frm_CallScreen_New
    Inherits Form

    ''' <summary>
    ''' Returns a state code for a sub-area. A fixed set of area names is matched case-insensitively
    ''' and gets a lowercase code. Any other name takes the area's own State_Initial in uppercase.
    ''' If that is empty, it takes the linked Location's initial in uppercase, or "" when no
    ''' location is set.
    ''' </summary>
    Private Function Refresh__SubAreas_Insert_StateID(ByVal a As PRIRELOR.Sub_Areas.Area__Detail) As String
        Refresh__SubAreas_Insert_StateID = ""
        Select Case a.Area_Name.ToUpper
            Case "ARCHER", "ATHOL", "CHEYENNE", "FORT SANDERS", "GLEASON", "GRANITE", "LARAMIE", "OTTO", "SPEER", "VEDAUWOO GLEN", "WEST LAVAUEIE", "LARAMIE AIRPORT"
                Refresh__SubAreas_Insert_StateID = "wy"
            Case "SOUTH HAVEN", "HORN LAKE", "OLIVE BRANCH", "HERNANDO"
                Refresh__SubAreas_Insert_StateID = "ms"
            Case "ARKOMA", "GANS", "POCOLA", "SPIRO", "MOFFETT", "MULDROW", "ROCK ISLAND"
                Refresh__SubAreas_Insert_StateID = "ok"
            Case "REHOBOTH", "SEEKONK", "ATTLEBORO"
                Refresh__SubAreas_Insert_StateID = "ma"
            Case Else
                ' The area's own initial wins over its Location. The Location is consulted only
                ' when the area's initial is blank.
                If a.State_Initial = "" Then
                    If a.Location_Set() Then
                        Refresh__SubAreas_Insert_StateID = a.Location.State_Initial.ToUpper
                    Else
                        Refresh__SubAreas_Insert_StateID = ""
                    End If
                Else
                    Refresh__SubAreas_Insert_StateID = a.State_Initial.ToUpper
                End If
        End Select
    End Function

    ''' <summary>
    ''' Fills lvCommonLocList with accounts at the selected location whose business contains
    ''' txtBusiness, compared case-insensitively, and whose Account_Type is 1. An empty txtBusiness
    ''' matches every such account, because IndexOf of an empty string returns 0.
    ''' </summary>
    Private Sub Refresh__CommonLocation()
        If IsNothing(Selected_Location) = True Then Exit Sub
        ' The list is cleared before the loop, so each call rebuilds it from scratch rather than
        ' appending.
        lvCommonLocList.Items.Clear()


        Dim i As Integer
        For i = 0 To Acc.GetUpperBound
            If Acc.Accounts(i).Location = Selected_Location.Loc_Name Or
                    IsNothing(Selected_Location) = True Then
                If Acc.Accounts(i).Business.ToUpper.IndexOf(txtBusiness.Text.ToUpper) > -1 And
                    Acc.Accounts(i).Account_Type = 1 Then
                    Call Refresh__CommonLocation_Insert(Acc.Accounts(i), i)
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Adds one row with the business, address and location columns. The last column holds iID, the
    ''' account's index in Acc.Accounts, which lets a selected row be traced back to its account.
    ''' </summary>
    Private Sub Refresh__CommonLocation_Insert(ByRef acc As strucAccounts, ByVal iID As Integer)
        Dim b As New ListViewItem(acc.Business)
        b.SubItems.Add(acc.Address)
        b.SubItems.Add(acc.Location)
        b.SubItems.Add(iID)
        lvCommonLocList.Items.Add(b)
    End Sub

    ''' <summary>
    ''' Rebuilds cmbModel from the chosen make and the vehicle year. A year of zero or less disables
    ''' the year filter. The general model list is used when General_Models_Listed is set, and the
    ''' LSMakes/LSModels lists otherwise. At the end the items are sorted and the previous selection
    ''' or typed text is restored.
    ''' </summary>
    Public Sub Refresh__Models()
        Dim Year As Integer = sInt(txtCarYear.Text.Trim)
        If General_Models_Listed = True Then
            ' With no make, or "*ALL*", every model is listed with "    --" and its make name
            ' appended, so models with the same name under different makes stay distinguishable.
            If cmbMake.Text = "*ALL*" Or
                cmbMake.Text = "" Then
                cmbModel.Items.Clear()
                For Each itm In MM.Mgr.Model_List
                    If IsNothing(itm.Make) = False Then
                        If itm.Name <> "" Then
                            If Year <= 0 OrElse itm.Years.Contains(Year) Then
                                ' Entries of type Name_Variation_Ref are left out of both
                                ' general-list branches.
                                If itm.Model_Type <> Model_Types.Name_Variation_Ref Then
                                    Dim b As New ucAutomotive.ComboBoxItem(itm.Name & "    --" & itm.Make.Name, itm.MyID)
                                    cmbModel.Items.Add(b)
                                End If
                            End If
                        End If
                    End If
                Next
            Else
                For Each itm In MM.Mgr.Make_List
                    ' The list is cleared only once a make with the exact typed name is found. If
                    ' the typed make matches nothing, the previous model items stay in place.
                    If cmbMake.Text = itm.Name Then
                        cmbModel.Items.Clear()
                        For Each it2 In MM.Mgr.Model_List
                            If it2.Name <> "" Then
                                If it2.VMake_ID = itm.MyID Then
                                    If Year <= 0 OrElse it2.Years.Contains(Year) Then
                                        If it2.Model_Type <> Model_Types.Name_Variation_Ref Then
                                            Dim b As New ucAutomotive.ComboBoxItem(it2.Name, it2.MyID)
                                            cmbModel.Items.Add(b)
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        Else
            If cmbMake.Text = "*ALL*" Or
                cmbMake.Text = "" Then
                cmbModel.Items.Clear()
                For Each it2 In MM.Mgr.LSModels
                    If it2.Name <> "" Then
                        If Year <= 0 OrElse it2.Years.Contains(Year) Then
                            Dim b As New ucAutomotive.ComboBoxItem(it2.Name & "    --" & it2.Make.Name, it2.MyID)
                            cmbModel.Items.Add(b)
                        End If
                    End If
                Next
            Else
                For Each itm In MM.Mgr.LSMakes
                    If cmbMake.Text = itm.Name Then
                        cmbModel.Items.Clear()
                        For Each it2 In MM.Mgr.LSModels
                            If it2.Name <> "" Then
                                If it2.VMake_ID = itm.MyID Then
                                    If Year <= 0 OrElse it2.Years.Contains(Year) Then
                                        Dim b As New ucAutomotive.ComboBoxItem(it2.Name, it2.MyID)
                                        cmbModel.Items.Add(b)
                                    End If
                                End If
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        End If

        ' Sorting means clearing and re-adding the items. The selected item object and the typed
        ' text are saved first so they can be restored afterwards.
        Dim z As String = cmbModel.Text
        Dim i As ucAutomotive.ComboBoxItem = cmbModel.SelectedItem
        ' Items are ordered by their display string. For example, "Civic    --Honda" sorts before
        ' "Corolla    --Toyota".
        Dim it = cmbModel.Items.Cast(Of Object)().OrderBy(Function(item) item.ToString()).ToArray()
        cmbModel.Items.Clear()
        cmbModel.Items.AddRange(it)
        If i Is Nothing Then
            cmbModel.Text = z
        Else
            ' IndexOf finds the same item object that was saved before the items were re-added, so
            ' the selection survives the reorder.
            cmbModel.SelectedIndex = cmbModel.Items.IndexOf(i)
        End If

    End Sub

    ''' <summary>
    ''' Prepares the V2 automotive pricing control. It clears the control, validates the location
    ''' and zone, parks txtBreakdown inside the control, and then either reuses cached location
    ''' settings or requests them with code 3300.
    ''' </summary>
    Public Sub AutoV2Pricing()
        Dim auto As ucAutomotive = tcView.TabPages("tpLSPricingV2").Controls("ucLSPricingV2").Controls("ucAutomotive")
        auto.bigClear(True)

        Try
            ' Validation failures are thrown as exceptions whose text starts with "Error -". The
            ' catch block uses that prefix to decide whether to show the text as the price
            ' message.
            If IsNothing(Selected_Location) = True Then Throw New Exception("Error - Please Select Location")
            If Selected_Location.Req_Zones Then
                If String.IsNullOrEmpty(cmbZone.Text) Then
                    Throw New Exception("Error - Zone Selection Required")
                End If
            End If

            ' Adding txtBreakdown to the automotive control re-parents it there, because a
            ' WinForms control has only one parent. It is then hidden while it lives inside that
            ' control.
            auto.Controls.Add(txtBreakdown)
            txtBreakdown.Location = New Point(600, 600)
            txtBreakdown.Size = New Size(50, 50)
            txtBreakdown.Visible = False
            txtBreakdown.BringToFront()


            'Request Location Settings
            Dim tSend As Boolean = True
            If Not Selected_Settings_List Is Nothing Then
                If Not Selected_Settings_List.Count = 0 Then
                    ' Settings already held for this Loc_ID are reused. Only a missing entry
                    ' triggers a request, and the reply is not handled inside this method.
                    If Not Selected_Settings_List.Find(Function(x) x.Loc_ID = Selected_Location.Loc_ID) Is Nothing Then tSend = False
                End If
            End If
            If tSend Then
                Call WCF_Engine.SendData(3300, WCF_Engine.Sections.Location_Settings, 0, My_ID, {""}, {Selected_Location.Loc_ID}, Nothing)
            Else
                auto.CurrentEcommLocSetting = Selected_Settings_List.Find(Function(x) x.Loc_ID = Selected_Location.Loc_ID)
            End If

        Catch ex As Exception
            ' Only messages raised by the checks above, which carry the "Error -" prefix, become
            ' priceMessage. Every exception is passed to ErrorOut.
            If Mid(ex.Message, 1, 7) = "Error -" Then
                auto.priceMessage = ex.Message
            End If
            auto.ErrorOut(ex.Message)

            ' On failure txtBreakdown is moved back onto tpAutoLS at its normal position. The
            ' check skips this when it is already there, so the control is never added twice.
            If tpAutoLS.Controls.IndexOf(txtBreakdown) < 0 Then
                tpAutoLS.Controls.Add(txtBreakdown)
                txtBreakdown.Location = New Point(15, 336)
                txtBreakdown.Size = DefaultSize
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Writes the price message and the line-by-line breakdown. The running total starts at the
    ''' base time-code service charge and then adds OOA and Holiday amounts when they are positive.
    ''' Each retail price is added to that total before it replaces its placeholder in the header's
    ''' Message.
    ''' </summary>
    Public Sub CommitBreakout(ByVal o As Vehicle_Pricing_Header__Detail, Optional CP As AutoV2Price = Nothing)


        Dim iTotal As Decimal = 0@
        Dim ls As String = ""

        Dim iOOA As Decimal = Refresh__Screen_Collect_OOA()
        Dim iHoliday As Decimal = Refresh__Screen_Apply_Holiday()

        ' When a V2 price object is passed, it receives the time-code charge and any positive OOA
        ' and Holiday amounts.
        If Not CP Is Nothing Then
            Dim tTotCheck As Decimal = 0@
            Refresh__Screen_Price_Service__New_CheckAmt_v2(tTotCheck)
            CP.Time_Code = Selected_TC_Service.Charge_Full
            If iOOA > 0 Then CP.OOA = iOOA
            If iHoliday > 0 Then CP.Holiday = iHoliday
        End If

        If Not IsNothing(Selected_TC_Service) Then
            ls = "Base Service(TC " & Selected_TC_Service.Time_Code_ID & "): " & Selected_TC_Service.Charge_Full.ToString("c") & vbNewLine
            iTotal = Selected_TC_Service.Charge_Full
        End If
        If iOOA > 0 Then
            ls &= "OOA: " & iOOA.ToString("c") & vbNewLine
            iTotal += iOOA
        End If
        If iHoliday > 0 Then
            ls &= "Holiday: " & iHoliday.ToString("c") & vbNewLine
            iTotal += iHoliday
        End If

        Dim msg As String = o.Message
        ls &= "Base Retails" & vbNewLine

        ' The two fixed prices fill the placeholders %1 and %2. For example, a charge of $50, OOA
        ' of $10 and Price of $75 put $135 in place of %1. A price of zero or less leaves its
        ' placeholder untouched.
        If Currency.Cleand(o.Price) > 0 Or Currency.Cleand(o.Price2) > 0 Then
            If Currency.Cleand(o.Price) > 0 Then
                ls &= "Price1: " & Currency.Cleand(o.Price).ToString("c") & vbNewLine
                msg = msg.Replace("%1", Currency.Empty_Or_Money(iTotal + Currency.Cleand(o.Price)))
            End If
            If Currency.Cleand(o.Price2) > 0 Then
                ls &= "Price2: " & Currency.Cleand(o.Price2).ToString("c") & vbNewLine
                msg = msg.Replace("%2", Currency.Empty_Or_Money(iTotal + Currency.Cleand(o.Price2)))
            End If
        Else
            ' Without fixed prices, each entry in Price_List is adjusted by the pricing profile's
            ' Apply_Mods. The entry's ID_Key text in the message is then replaced with the total
            ' plus that adjusted price.
            Dim iPrice As Decimal
            For Each p In o.Price_List
                iPrice = Selected_LORRILIA_Profile.Apply_Mods(o, p)
                ls &= p.ID_Key & ": " & p.Retail.ToString("c") & " -> " & (iTotal + iPrice).ToString("c") & vbNewLine
                msg = msg.Replace(p.ID_Key, Currency.Empty_Or_Money(iTotal + iPrice))
            Next
        End If

        txtLSPrice.Text = msg
        txtBreakdown.Text = ls

        ' Applying the price is allowed only once a breakdown has been written. The "inspection
        ' required" paths elsewhere in this file disable the button instead.
        buttApplyPrice.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs the locksmith price lookup after the call details change. It stops early, usually with
    ''' a message in lblLS_Pricing__Notsetup, when any of these is missing: a location, an enabled
    ''' check button, the auto-services setting, a pricing code, a required zone, a profile, a year,
    ''' a make or a model.
    ''' </summary>
    Private Sub Refresh__LORRILIA__Pricing()

        If AutoPricingActive() Then
            Dim auto As ucAutomotive = tcView.TabPages("tpLSPricingV2").Controls("ucLSPricingV2").Controls("ucAutomotive")
            ' The V2 control is refreshed only when it reports a new lookup. The older pricing
            ' path below still runs afterwards.
            If auto.isNewLookup() Then Call AutoV2Pricing()
        End If


        If IsNothing(Selected_Location) = True Then Exit Sub


        Call lsTQuoter__Check_Vis()


        If buttCheckPrice.Enabled = False Then Exit Sub
        If Selected_Location.Setting_Read(PRIRELOR.Location.Loc_Settings.LS_Auto__Enable_Services) = False Then Exit Sub

        Dim iPricingCode As Long = sLong(Selected_Location.LS_Pricing_Codes)


        ' A pricing code of zero means the location has no locksmith pricing, so nothing further
        ' is attempted.
        If iPricingCode = 0 Then
            lblLS_Pricing__Notsetup.Text = "This location is not setup for Locksmith Pricing"
            lblLS_Pricing__Notsetup.Visible = True
            Exit Sub
        End If

        If Selected_Location.Req_Zones Then
            If String.IsNullOrEmpty(cmbZone.Text) Then
                lblLS_Pricing__Notsetup.Text = "Zone Selection Required"
                lblLS_Pricing__Notsetup.Visible = True
                Exit Sub
            End If
        End If

        lblLS_Pricing__Notsetup.Visible = False
        If IsNothing(Selected_Header_Service) = False AndAlso
                    Selected_Header_Service.is_Automotive Then
            ' While a profile request is in progress this whole branch is skipped. The flag is set
            ' here and is not cleared in this method.
            If LORRILIA_Profile_InLookup = False Then
                Selected_LORRILIA_Profile = Temp_Storage.get_Profile(iPricingCode)
                If IsNothing(Selected_LORRILIA_Profile) Then
                    LORRILIA_Profile_InLookup = True
                    ' The counter limits profile requests. The first two misses each send a
                    ' request. The third logs a failure and stops without sending. Any later miss
                    ' stops silently.
                    LORRILIA_Lookup_Attempts += 1
                    If LORRILIA_Lookup_Attempts = 3 Then
                        Logger.Record("Failed to collect Pricing Profile", "Refresh__LORRILIA__Pricing", FILE_TAG, False, "")
                        Exit Sub
                    ElseIf LORRILIA_Lookup_Attempts > 3 Then
                        Exit Sub
                    End If

                    Call WCF_Engine.Send_Data__Phaseout(12000, Selected_Location.Loc_ID, WCF_Engine.Sections.Active_Jobs, My_ID, Nothing, New Long() {iPricingCode}, Nothing)
                    Exit Sub
                Else
                    ' A profile with ID 0 is treated as "no pricing": the price box shows that an
                    ' inspection is needed and applying a price is disabled.
                    If Selected_LORRILIA_Profile.ID = 0 Then
                        txtLSPrice.Text = "Locksmith Inspection Required"
                        txtBreakdown.Text = ""
                        buttApplyPrice.Enabled = False
                        Exit Sub
                    End If

                    ' When the location's LS_Quote_Used setting is 1, the screen switches to the
                    ' tpAutoLS tab so the quote is visible.
                    If Selected_Location.Setting_Read_int(PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 1 AndAlso
                            tcView.SelectedTab.Name <> tpAutoLS.Name Then tcView.SelectedTab = tpAutoLS
                    txtBreakdown.Text = ""
                    buttApplyPrice.Enabled = False

                    Dim iMake As Integer = 0
                    ' This value is the vehicle year parsed from txtCarYear. Zero, including text
                    ' that does not parse, stops pricing with a prompt for the year.
                    iMake = sInt(txtCarYear.Text.Trim)
                    If iMake = 0 Then
                        lblLS_Pricing__Notsetup.Text = "Vehicle year required"
                        lblLS_Pricing__Notsetup.Visible = True
                        Exit Sub
                    End If

                    Dim MyReq As Make__Detail = MM.Mgr.get_Make(cmbMake.Text.Trim, False)
                    If IsNothing(MyReq) Then
                        lblLS_Pricing__Notsetup.Text = cmbMake.Text & " does not match any listed makes"
                        lblLS_Pricing__Notsetup.Visible = True
                        Exit Sub
                    End If

                    Dim mymod As Model__Detail = MM.Mgr.get_Model(MyReq.MyID, cmbModel.Text, False)
                    If IsNothing(mymod) Then
                        lblLS_Pricing__Notsetup.Text = cmbModel.Text & " does not match any listed models"
                        lblLS_Pricing__Notsetup.Visible = True
                        Exit Sub
                    End If


                    ' Year, make, model and profile together select the pricing header. Nothing
                    ' found is shown the same way as a profile with ID 0.
                    Dim p4 As Vehicle_Pricing_Header__Detail = LORRILIA.Lookup.Find(iMake, MyReq, mymod, Selected_LORRILIA_Profile)

                    If IsNothing(p4) Then
                        txtLSPrice.Text = "Locksmith Inspection Required"
                        txtBreakdown.Text = ""
                        buttApplyPrice.Enabled = False
                    Else
                        Call CommitBreakout(p4)
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the location's info followed by a blank line. The selected sub-area's message is
    ''' appended with a leading "*" when it is not empty. Selected_Location must already be set.
    ''' </summary>
    Private Sub Refresh__ImportantInfo()
        txtImportantInfo.Text = Selected_Location.Loc_Info & vbNewLine & vbNewLine
        If Not IsNothing(Selected_Sub_Area) Then
            If Selected_Sub_Area.Message <> "" Then
                txtImportantInfo.Text &= "*" & Selected_Sub_Area.Message & vbNewLine & vbNewLine
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads everything that depends on the selected location: payment icons, referral sources,
    ''' the account lists and the optional account prompt, and the discount list.
    ''' </summary>
    Private Sub Refresh__Location()
        pbCash.Visible = Selected_Location.AcceptCash
        pbChecks.Visible = Selected_Location.AcceptChecks
        pbCredit.Visible = Selected_Location.AcceptCredit

        Dim Old_Text As String = cmbRef.Text
        cmbRef.Items.Clear()
        Dim i As Integer
        ' Referral slots run from 1 to 15. Index 0 of check is never used. Each flag marks a slot
        ' already placed in the list.
        Dim check(15) As Boolean
        Randomize()
        ' Sixty random draws in 1..15 add the non-empty referrals in random order, each slot at
        ' most once. The loop after this appends, in index order, any slot the draws missed. So
        ' every non-empty referral appears exactly once.
        For i = 1 To 60
            Dim num As Byte = Fix(Rnd() * 15) + 1
            If check(num) = False Then
                check(num) = True
                If Selected_Location.Referrals(num) <> "" Then
                    cmbRef.Items.Add(Selected_Location.Referrals(num))
                End If
            End If
        Next
        For i = 1 To 15
            If Selected_Location.Referrals(i) <> "" And check(i) = False Then
                cmbRef.Items.Add(Selected_Location.Referrals(i))
            End If
        Next
        cmbRef.Items.Add("Could Not Ask")

        ' "Could Not Ask" is always appended last and becomes the default selection.
        cmbRef.Text = "Could Not Ask"
        Old_Text = cmbAccount.Text
        ' Account lists are rebuilt only for users whose job title is not Locksmith. For
        ' locksmiths the account combo is left as it was.
        If My_Settings.MeMe.JobTitle <> Per.mod_Per.Job_Titles.Locksmith Then
            cmbAccount.Items.Clear()
            cmbAccount.Items.Add("")

            ' The account prompt panel opens only on a new call, when nothing has been chosen in
            ' it yet and the user's Prompt_Account setting is on.
            If Screen_Detail.CallType = CallTypes.New_Call And
            cmbAccPrompt.Text = "" And
            My_Settings.Prompt_Account Then
                cmbAccPrompt.Items.Clear()
                cmbAccPrompt.Items.Add("*Core Market*")
                pAccountPrompt.Size = New Size(1027, 670)
                pAccountPrompt.BringToFront()
                pAccountPrompt.Visible = True
            End If
            For Each itm In Accounts.Acc_List
                ' Accounts are listed when active, present at this location, named, and of type
                ' Call_Center or higher. The prompt list gets the same accounts under the same
                ' new-call condition.
                If itm.Account_Active AndAlso itm.is_In_Loc(Selected_Location.Loc_ID) AndAlso
                    Not String.IsNullOrEmpty(itm.Account_Name) AndAlso itm.Account_Type >= Accountsx.Account_Types.Call_Center Then
                    cmbAccount.Items.Add(itm.Account_Name)
                    If Screen_Detail.CallType = CallTypes.New_Call And
                        cmbAccPrompt.Text = "" And
                        My_Settings.Prompt_Account Then cmbAccPrompt.Items.Add(itm.Account_Name)


                End If
            Next
            ' The previous account text is restored after the list is cleared and refilled. The
            ' selection is then checked against the new list.
            cmbAccount.Text = Old_Text
            Call Check_Account_Selection()
        End If


        If Screen_Detail.CallType = CallTypes.New_Call Then Call Refresh_Pelvevex()

        'Get Location Discounts
        lvDiscounts.Items.Clear()
        Dim t As Integer
        ' Discounts occupy slots 1 to 10. Each used slot is listed by title, and its slot number
        ' is stored in the item's Tag.
        For t = 1 To 10
            If Selected_Location.Discount(t).Used Then
                lvDiscounts.Items.Add(Selected_Location.Discount(t).Title).Tag = t
            End If
        Next
    End Sub


    ''' <summary>
    ''' E-commerce settings already received (3300), one per location.
    ''' </summary>
    Private Selected_Settings_List As New List(Of Ecomm.EComm_Settings)
    ''' <summary>
    ''' Profile loaded for the location's pricing code. Nothing means no profile was found, and ID 0
    ''' means inspection is required.
    ''' </summary>
    Private Selected_LORRILIA_Profile As LORRILIA.Pricing_Profile__Detail
    ''' <summary>
    ''' Set when a profile request has been sent. While True, Refresh__LORRILIA__Pricing skips the
    ''' profile lookup.
    ''' </summary>
    Private LORRILIA_Profile_InLookup As Boolean
    ''' <summary>
    ''' Counts profile lookup misses. Once the count reaches 3, no further requests are sent.
    ''' </summary>
    Private LORRILIA_Lookup_Attempts As Integer

    ''' <summary>
    ''' The automotive pricing tab (tpLSPricingV2 holding ucLSPricingV2 and its ucAutomotive) is in
    ''' use only when the screen has it.
    ''' </summary>
    Private Function AutoPricingActive() As Boolean
        Return tcView.TabPages.ContainsKey("tpLSPricingV2")
    End Function

    ''' <summary>
    ''' The account list was just rebuilt, which drops the fixed account of the special call types;
    ''' Refresh_Lowes puts it back.
    ''' </summary>
    Private Sub Refresh_Pelvevex()
        Refresh_Lowes()
    End Sub
End Class

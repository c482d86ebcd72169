' Holds the call screen's pricing state, its constructors and the routine that rebuilds the quote
' whenever the screen is refreshed. Both constructors end in the full one, which stores the
' handed-over call fields in Screen_Detail and creates every list. The existing-call constructor
' then copies the stored call into it. Refresh__Screen keeps a digital or LSPricing price, repeats
' a stored call's price, or builds a new one step by step into Amt_to_Quote and Detailed_Quote.
' The override pass then filters each active override and may change the ETA, shut the location
' down or change that quote.
Imports System.Threading
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Web
Imports System.Web.Script.Serialization
Imports Janus.Windows.Common
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Runtime.InteropServices
Imports WelroTra.PRIRELOR
Imports Microsoft.Maps.MapControl.WPF

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When set and the new-call quote comes out zero, the price label and the breakdown show
    ''' "Free" instead of "????" and "0".
    ''' </summary>
    Private Discount_Used As Boolean
    ''' <summary>
    ''' Version 3 overrides with time codes are skipped while this is Nothing; otherwise its
    ''' Time_Code_ID must be in the override's time-code list.
    ''' </summary>
    Public Selected_TC_Service As mod_Location.TC_Service__Detail
    ''' <summary>
    ''' When set, Refresh__Screen first runs Refresh__Screen__Selected_Zone and stops if that
    ''' returns False; it also supplies OOA_To_Payroll and the zone name that zone-restricted
    ''' overrides check.
    ''' </summary>
    Private Selected_Zone As WelroTra.PRIRELOR.Mapping.Zone__Detail
    ''' <summary>
    ''' Reset to zero at the start of every refresh, before taxes may be applied again.
    ''' </summary>
    Private Applied_Tax_Amount As Decimal


    ''' <summary>
    ''' Combined with an RCName of "LanneRo" it keeps the price sent with the call; otherwise it
    ''' only adds the digital account and vendor lines to the breakdown.
    ''' </summary>
    Public Pulsar_Digital As Boolean

    ''' <summary>
    ''' For new calls it is looked up again only when the account text changes or the account is not
    ''' in the selected location; Nothing means public pricing.
    ''' </summary>
    Private Selected_Account As WelroTra.PRIRELOR.Accountsx.Account__Detail
    Private Is_Alerted As Boolean

    ''' <summary>
    ''' Compared with the current UTC time: the two override amounts below apply only while that
    ''' time is before this expiry.
    ''' </summary>
    Public override__Expire As Date
    Public override__Price_Addition As Double
    Public override__NewPrice As Double

    ''' <summary>
    ''' Running quote that the new-call path clears and then builds up step by step; the override
    ''' pass may add to it or replace it.
    ''' </summary>
    Public Amt_to_Quote As WelroTra.PRIRELOR.Currency
    ''' <summary>
    ''' Walked in order by Refresh__Screen_Overridesv2; an empty list only resets the override
    ''' values and the shutdown button.
    ''' </summary>
    Public Active_Overrides As List(Of IDSS.Location.Override__Detail)

    ''' <summary>
    ''' Set to zero in each public-pricing pass of a new call.
    ''' </summary>
    Dim p_GOA As Decimal
    ''' <summary>
    ''' Cleared on every refresh and taken from the selected zone only on the public-pricing path.
    ''' </summary>
    Dim OOA_To_Payroll As Decimal

    ''' <summary>
    ''' Remembers the last location shown so that Refresh__Location runs only when the selected
    ''' location changes, not on every refresh.
    ''' </summary>
    Private Viewed_Location_ID As Long
    ''' <summary>
    ''' Indexed by Selected_Zone_ID_OLD; an entry with NoAccounts set blocks account pricing with an
    ''' alert that shows its Message.
    ''' </summary>
    Private Active_Zones() As strucZones
    ''' <summary>
    ''' Zero means no zone picked from this list; the zone-required check and the NoAccounts alert
    ''' both depend on it.
    ''' </summary>
    Private Selected_Zone_ID_OLD As Integer
    ''' <summary>
    ''' Text breakdown of the quote, one line per pricing step ending in vbNewLine, emptied at the
    ''' start of each refresh.
    ''' </summary>
    Public Detailed_Quote As String

    ''' <summary>
    ''' Each array holds 17 entries, indexes 0 to 16, one per Services value.
    ''' </summary>
    Private Services_Checked(16) As Boolean
    Private p_HolHaz As Decimal
    Private p_Tax As Decimal
    Public Time_Tracker As Date

    ''' <summary>
    ''' Opens an existing call: the board, search, schedule, messages, RSO and accounting screens.
    ''' Settings with header 500 run Change_Call__Open once the screen has loaded.
    ''' </summary>
    Public Sub New(ByVal Call_Detail As Calls.Call__Detail, ByVal Call_Type As CallTypes, Optional ByVal Settings() As Calls.Mgr.Call__Settings = Nothing)
        ' Chaining runs InitializeComponent and creates Active_Settings and the other lists before
        ' the call detail is copied, which the AddRange below depends on.
        Me.New(Call_Type, Nothing, "", "", Phone_Lines.USA, "", "", "", "", "", False, "", False, 0)
        Selected_Call = Call_Detail
        If Not IsNothing(Call_Detail) Then
            New_Call_Info_v2 = Call_Detail
            Screen_Detail.CallInfo_New = Call_Detail
            Screen_Detail.CallInfo.DeCompile_3(Call_Detail.Compile_5)
            ' Compile_5 has no invoice number (a stored call's full record has, DeCompile__Full).
            Screen_Detail.CallInfo.InvoiceNum = Call_Detail.InvoiceNum
            ' Set after the invoice number is copied, so New_Call_Info gets it too.
            Screen_Detail.New_Call_Info = Screen_Detail.CallInfo
        End If
        If Not IsNothing(Settings) Then Active_Settings.AddRange(Settings)
    End Sub

    ''' <summary>
    ''' Opens a new call, or one handed over with its details (digital job, transfer, live map). The
    ''' fields are those 003 read from its command line: caller number, calling from, phone line,
    ''' RSO zone, digital job ID, call type, member, digital account, digital fax, location,
    ''' PAD_D and the target master account.
    ''' </summary>
    Public Sub New(ByVal Call_Type As CallTypes, ByVal Call_Info As Call_old__Detail, ByVal Calling_Number As String, ByVal Calling_From As String, ByVal Calling_Line As Phone_Lines, ByVal RSO_Zone As String, ByVal Digital_Job_ID As String, ByVal The_Call_Type As String, ByVal Member As String, ByVal Digital_Acc As String, ByVal Is_Digital_Fax As Boolean, ByVal Location_Selection As String, ByVal PAD_D As Boolean, ByVal MA_ID As Long)
        InitializeComponent()

        ' The mapped type is stored, not the raw one; Refresh__Screen tests it against New_Call
        ' and New_Digital to choose between pricing a new call and showing a stored price.
        Screen_Detail.CallType = get_Screen_Type(Call_Type)
        Screen_Detail.CallInfo = Call_Info
        Screen_Detail.Calling_Number = Calling_Number
        Screen_Detail.Calling_From = Calling_From
        Screen_Detail.Calling_Line = Calling_Line
        Selected_RSOZone = RSO_Zone
        Digital_JobID = Digital_Job_ID
        sThe_CallType = The_Call_Type
        ' An empty member leaves RCMem as it came with the call info.
        If Not String.IsNullOrEmpty(Member) Then Screen_Detail.CallInfo.RCMem = Member
        Digital_Account = Digital_Acc
        Digital_Fax = Is_Digital_Fax
        Auto_Loc_Selection = Location_Selection
        Is_PAD_D = PAD_D
        Target_MA_ID = MA_ID

        ' Time_Tracker and TempTime both start at the moment the screen is built.
        Time_Tracker = Now
        TempTime = Now
        Task_Disable = True
        General_Models_Listed = True
        Fax_Langth = 30
        Amt_to_Quote = New Currency
        ' These lists and objects are created here so that later code, including the existing-call
        ' constructor, can add to them without checking for Nothing.
        Active_Overrides = New List(Of IDSS.Location.Override__Detail)
        Active_Settings = New List(Of PRIRELOR.Calls.Mgr.Call__Settings)
        Auth_Adj__List = New List(Of WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail)
        Selected_Auth_Adj = New WelroTra.PRIRELOR.Accounting.Auth_Adjustment__Detail
        Selected_Services = New List(Of PRIRELOR.Location.Service_Header__Detail)
        Event_Log__List = New List(Of EventLog.Event_Log__Detail)
        Digital_GPS = New Mapping.pointGPS
        ' A blank call; the existing-call constructor replaces it with the stored call.
        New_Call_Info_v2 = New Calls.Call__Detail
    End Sub

    ''' <summary>
    ''' The screen type that Load sets up for each way of opening: new calls, digital jobs, calls
    ''' carried over with their details, active calls, and calls out of storage or accounting.
    ''' </summary>
    Private Shared Function get_Screen_Type(ByVal Call_Type As CallTypes) As CallTypes
        ' For example Sub_Call gives New_Call and Read_Only gives CallView_Storage; a type not
        ' listed, such as New_Call itself, is returned unchanged.
        Select Case Call_Type
            Case CallTypes.Phone, CallTypes.Sub_Call, CallTypes.Call_
                Return CallTypes.New_Call
            Case CallTypes.Digital
                Return CallTypes.New_Digital
            Case CallTypes.Digital_Dispatch_Pulsar
                Return CallTypes.Digital_From_Club
            Case CallTypes.Existing_Call__Active_Form, CallTypes.Management, CallTypes.BreakInOpen, CallTypes.Open_Existing, CallTypes.LanmenixMessage,
                 CallTypes.Pending, CallTypes.RSO, CallTypes.Shopper_Callback
                Return CallTypes.CallView_Active
            Case CallTypes.Archived, CallTypes.Call_Search, CallTypes.Accounting, CallTypes.Direct, CallTypes.Read_Only
                Return CallTypes.CallView_Storage
            Case Else
                Return Call_Type
        End Select
    End Function

#Region "Sub: Refresh__Screen"
    'Purpose: 
    'This module allows me to can blanketly manage the screen. It's designed to capture everything, then go through each section setting it up by priorty.
    'Input:
    'Output:
    'Use on: 
    'Has a test setup?: No
    Private Sub Refresh__Screen()
        ' Any exception is logged under "Refresh__Screen" and ends the refresh, leaving the labels
        ' and quote as far as they had been set.
        Try
            If Not IsNothing(Selected_Zone) Then 'Zone selected but tasks not complete, send it back to get them done
                If Not Refresh__Screen__Selected_Zone() Then Exit Sub
            End If
            ' Cleared on each pass.
            Is_Alerted = False
            Dim Total_Quote As New Currency(Amt_to_Quote.Value)
            ' With no location nothing below runs, so the schedules, clocks and price keep their
            ' previous state.
            If IsNothing(Selected_Location) Then Exit Sub
            'Sets which time schedule to show
            If Services_Checked(Services.LS_Auto) Or Services_Checked(Services.LS_Bus) Or Services_Checked(Services.LS_Res) Then
                ' Locksmith services take priority over Pick: a call with both LS_Auto and Pick
                ' gets only pSchedule; Pick alone enables both panels; anything else enables only
                ' the roadside schedule.
                pSchedule.Enabled = True
                pScheduleRoadSide.Enabled = False
            ElseIf Services_Checked(Services.Pick) Then
                pSchedule.Enabled = True
                pScheduleRoadSide.Enabled = True
            Else
                pScheduleRoadSide.Enabled = True
                pSchedule.Enabled = False
            End If
            ' overridev2__LocShutdown still holds the result of the previous override pass here,
            ' because Refresh__Screen_Overridesv2 resets and sets it again later in this refresh.
            If overridev2__LocShutdown = True Or svp_Disabled Or svp_LS_on_Trunk = True Or svp_No_Tire_Changes Then buttSVPDisabled.Visible = True Else buttSVPDisabled.Visible = False

            ' These totals are reset so that the steps below re-add their amounts instead of
            ' piling onto the last refresh.
            Me.OOA_To_Payroll = 0
            Me.Detailed_Quote = ""
            Me.Applied_Tax_Amount = 0
            Me.lblTaxesIncluded.Visible = False
            Refresh__ImportantInfo()
            Refresh__Clocks()
            Refresh__Auth_Adjus(True)
            Dim sResponse As String = ""
            Dim Response_Pulled_From_IDSS As String = ""
            Dim sPricing_Using As String = ""
            If Viewed_Location_ID <> Selected_Location.Loc_ID Then
                Viewed_Location_ID = Selected_Location.Loc_ID
                Refresh__Location()
            End If

            ' LanneRo digital calls keep the price sent with the call instead of calculating one.
            If Pulsar_Digital AndAlso Screen_Detail.CallInfo.RCName = "LanneRo" Then
                Amt_to_Quote = New Currency(Screen_Detail.CallInfo.Price_Quoted)
                ' Replaces the breakdown with the digital account and the price sent with the
                ' call.
                Me.Detailed_Quote = "Digital Account: " & DInterface.Account & vbNewLine
                Me.Detailed_Quote &= "Digital Quoted: " & Me.Amt_to_Quote.Display & vbNewLine
                lblPriceQ.Text = Amt_to_Quote.Display
            Else
                ' A positive LSPricing quoter amount replaces every calculation; zero or less
                ' falls through to normal pricing.
                If Me.lSPricing_Quoter__Amt > 0 Then
                    Me.Amt_to_Quote = New Currency(lSPricing_Quoter__Amt)
                    Me.Detailed_Quote = "LSPricing Quote: " & Me.lSPricing_Quoter__Amt & vbNewLine
                    lblPriceQ.Text = Amt_to_Quote.Display
                Else
                    ' A failed zone task check stops the refresh before any tab icon or price is
                    ' set.
                    If Not Refresh__Screen_Zone_TaskCheck() Then Exit Sub
                    If is_Selected_Service__AutoLocksmith() Then
                        ' LS_Quote_Used 1 marks tpAutoLS, 2 marks tpAutoLS and the LSPricingV2
                        ' tab, 0 marks only the LSPricingV2 tab; that tab is looked up by name
                        ' because it may not exist.
                        If Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 1 Then
                            tpAutoLS.ImageIndex = 1
                        ElseIf Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 2 Then
                            tpAutoLS.ImageIndex = 1
                            If Not IsNothing(tcView.TabPages("tpLSPricingV2")) Then tcView.TabPages("tpLSPricingV2").ImageIndex = 1
                        ElseIf Selected_Location.Setting_Read_int(WelroTra.PRIRELOR.Location.Loc_Settings.LS_Quote_Used) = 0 Then
                            If Not IsNothing(tcView.TabPages("tpLSPricingV2")) Then tcView.TabPages("tpLSPricingV2").ImageIndex = 1
                        End If
                    Else
                        tpAutoLS.ImageIndex = -1
                        If Not IsNothing(tcView.TabPages("tpLSPricingV2")) Then tcView.TabPages("tpLSPricingV2").ImageIndex = -1
                    End If
                    'Planning functions
                    If Me.Screen_Detail.CallType = CallTypes.New_Call Or
                       Me.Screen_Detail.CallType = CallTypes.New_Digital Then 'New call
                        'identify Account
                        'Load the quote
                        If cmbAccount.Text <> "" Then
                            If IsNothing(Selected_Account) Then
                                ' Looked up by location ID and the typed account name.
                                Selected_Account = WelroTra.PRIRELOR.Accounts.Get_Account(Selected_Location.Loc_ID, cmbAccount.Text)
                            Else
                                If Selected_Account.Account_Name <> cmbAccount.Text OrElse Not Selected_Account.is_In_Loc(Selected_Location.Loc_ID) Then
                                    Selected_Account = WelroTra.PRIRELOR.Accounts.Get_Account(Selected_Location.Loc_ID, cmbAccount.Text)
                                End If
                            End If
                        Else
                            Selected_Account = Nothing
                        End If
                        ' Starts the new-call quote from zero so the service price below is the
                        ' base.
                        Me.Amt_to_Quote.Clear()
                        Dim isAccountSelected As Boolean = Not IsNothing(Selected_Account)
                        Dim isCharge_Going_Rate As Boolean = False
                        If isAccountSelected Then isCharge_Going_Rate = Selected_Account.Charge_Going_Rate
                        ' The three strings filled here are handed on to Refresh__Screen_ETA
                        ' further down.
                        Amt_to_Quote.Add(Refresh__Screen_Price_Service__New(sResponse, sPricing_Using, Response_Pulled_From_IDSS))
                        ' Public pricing runs when there is no account or the account charges the
                        ' going rate; other accounts take the account branch below.
                        If (Not isAccountSelected OrElse isCharge_Going_Rate) Then
                            If Amt_to_Quote.Is_Zero() Then
                                ' A zero price skips SVP, overrides, discounts, taxes and the zone
                                ' check, but the ETA and override pass below still run.
                                Me.lblPriceQ.Text = IIf(Discount_Used, "Free", "????")
                                Detailed_Quote &= "Quoted Amount: " & IIf(Discount_Used, "Free", "0") & vbNewLine
                            ElseIf Amt_to_Quote.Value >= 999 Then 'Locksmith Service
                                ' A base of 999 or more gets no further price steps and no price
                                ' display here.
                                lblPriceQ.Text = "Not Serviceable"
                            Else
                                If Not Amt_to_Quote.Is_Zero() Then
                                    ' The SVP amount is added on top of the service price.
                                    Amt_to_Quote.Add(Refresh__Screen_Price_SVP)
                                Else
                                    Refresh__Screen_Price_SVP()
                                End If

                                ' While the override is unexpired its addition comes before every
                                ' discount, so a 10.00 addition on 60.00 gives 70.00 for the
                                ' discounts to work on.
                                If Date.Now.ToUniversalTime < Me.override__Expire Then
                                    If Me.override__Price_Addition <> 0 Then
                                        Amt_to_Quote.Add(Me.override__Price_Addition)
                                        Detailed_Quote &= "Override Addition: +" & override__Price_Addition & vbNewLine
                                    End If
                                End If


                                '########################################################
                                ' First check if we need to give a discount
                                '########################################################'###############
                                Dim Holiday_Discount As Decimal

                                ' The order is fixed: general discount, account discount, holiday
                                ' extra, OOA, manual adjustment, forced price, then taxes; moving
                                ' a step changes what the percentage and tax are taken from.
                                Refresh__Screen_Apply_Discount(Amt_to_Quote)
                                If isCharge_Going_Rate Then
                                    ' Skipped when the quote is zero or less, or the discount
                                    ' setting is "" or "0".
                                    If Amt_to_Quote.Value > 0 AndAlso Selected_Account.Charge_Discount <> "" And Selected_Account.Charge_Discount <> "0" Then
                                        If Selected_Account.Charge_Discount.IndexOf("%") > -1 Then
                                            ' A setting containing "%" is taken as a percentage of
                                            ' the current quote: if Cleand reads "10%" as 10, a
                                            ' 70.00 quote loses 7.00 and becomes 63.00.
                                            Amt_to_Quote.Subtract(Amt_to_Quote.Value * (Currency.Cleand(Selected_Account.Charge_Discount) * 0.01))
                                            Me.Detailed_Quote &= "Acc Discount: " & Selected_Account.Charge_Discount & vbNewLine
                                        Else
                                            ' Without "%" the setting is a flat amount, so "5"
                                            ' takes 70.00 to 65.00.
                                            Amt_to_Quote.Subtract(Selected_Account.Charge_Discount)
                                            Me.Detailed_Quote &= "Acc Discount: " & Selected_Account.Charge_Discount & vbNewLine
                                        End If
                                    End If
                                End If
                                '###############
                                'Added holiday extra
                                Holiday_Discount = Refresh__Screen_Apply_Holiday()
                                ' Only a positive amount gets a breakdown line, but the amount is
                                ' added either way.
                                If Holiday_Discount > 0 Then Me.Detailed_Quote &= "Holiday Extra: +" & Holiday_Discount & vbNewLine
                                Amt_to_Quote.Add(Holiday_Discount)
                                p_GOA = 0

                                ' The OOA step changes the quote in place.
                                Refresh__Screen_Apply_OOA(Amt_to_Quote)

                                ' End section about discout
                                '#############################################################################################
                                If Currency.isNotZero(cmbAdjPrice.Text) Then
                                    ' The manual amount is added after all discounts, so discounts
                                    ' never reduce it.
                                    Amt_to_Quote.Add(cmbAdjPrice.Text)
                                    Detailed_Quote &= "Manual Adjust: " & Val(cmbAdjPrice.Text) & vbNewLine
                                End If
                                If Date.Now.ToUniversalTime < Me.override__Expire Then
                                    If Me.override__NewPrice <> 0 Then
                                        ' Replaces everything computed so far, including
                                        ' discounts, holiday extra and manual adjustment; only
                                        ' taxes are applied after it.
                                        Amt_to_Quote = New Currency(override__NewPrice)
                                        Detailed_Quote &= "Override Price: " & override__NewPrice & vbNewLine
                                    End If
                                End If
                                '################################################################################
                                'Tax Issues
                                If Not IsNothing(Selected_Location) Then
                                    ' Taxes go into the quote only when the location asks for
                                    ' them, and after the forced price, so a forced 95.00 is
                                    ' taxed.
                                    If Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.Include_Taxes_When_Quoting) Then
                                        Refresh__Screen__Apply_Taxes(Amt_to_Quote)
                                    End If
                                End If
                                Detailed_Quote &= "Quoted Amount: " & Amt_to_Quote.Display & vbNewLine
                                'Setup Zones when needed. If zones are required, do not allow it to be quoted
                                If Not Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.Zones_Optional) Then
                                    ' When zones are required, a visible zone box with no zone
                                    ' chosen either way stops the refresh here, before the price,
                                    ' ETA and overrides are shown, unless it reads "Not
                                    ' Zone-Able".
                                    If cmbZone.Visible = True And Selected_Zone_ID_OLD = 0 And IsNothing(Selected_Zone) And cmbZone.Text <> "Not Zone-Able" Then
                                        lblPriceQ.Text = "No Zone Selected"
                                        Exit Sub
                                    End If
                                End If
                                Show_Price_Quote(Me.Amt_to_Quote)
                                cmbAdjPrice.Visible = True
                            End If

                            ' Payroll OOA comes from the zone even when the price was zero or
                            ' unserviceable.
                            If Not IsNothing(Selected_Zone) Then OOA_To_Payroll = Selected_Zone.OOA_To_Payroll
                            '############################

                            'Setup the Locksmithing Pricing / if service is locksmithing, else set to invisible  only set to visible in the control when 
                            'pricing is found.
                            Refresh__LORRILIA__Pricing()

                            ' ETA comes first so that Bump or Replace overrides act on the ETA it
                            ' just set; the overrides also act on the finished, taxed quote, so a
                            ' 15.00 add-on takes 50.00 to 65.00.
                            Refresh__Screen_ETA(sResponse, sPricing_Using, Response_Pulled_From_IDSS)
                            'Get the location overrides and apply them
                            Refresh__Screen_Overridesv2()
                        Else 'Charge_Going_Rate is set to FALSE AND there IS an account
                            Me.Amt_to_Quote.Clear()
                            If Selected_Zone_ID_OLD > 0 Then 'If we are TRYING to quote for a band that doesn't have players, throw a warning.
                                ' An account quote for a zone with nobody to serve it shows a
                                ' non-modal alert and stops the refresh.
                                If Active_Zones(Selected_Zone_ID_OLD).NoAccounts = True Then
                                    Refresh__AddEnable()
                                    Dim frmX As New frm_Alert("We do not have anyone available to service that area at this time." & vbNewLine & vbNewLine & Active_Zones(Selected_Zone_ID_OLD).Message)
                                    frmX.Visible = True
                                    Exit Sub
                                End If
                            End If


                            Refresh__Screen_ETA(sResponse, sPricing_Using, Response_Pulled_From_IDSS)
                            'Get the location overrides and apply them
                            Refresh__Screen_Overridesv2()

                            ' Cleared again after the override pass, so any override price change
                            ' is discarded and the account pricing below alone sets the quote.
                            Me.Amt_to_Quote.Clear()
                            Refresh__Screen_Accounts(Amt_to_Quote)

                            Refresh__Account_Rules()
                        End If
                        ' Shown for both paths; the public path may have shown a price already.
                        Show_Price_Quote(Me.Amt_to_Quote)
                        Refresh__AddEnable()
                        '############################
                    Else 'Not a new call
                        'Check/Find/Comfirm Account Still Valid
                        If Not String.IsNullOrEmpty(Screen_Detail.CallInfo.RCName) Then
                            ' A stored call keeps its account name, so the account is fetched
                            ' again from RCName rather than from the account box.
                            Selected_Account = Accounts.Get_Account(Selected_Location.Loc_ID, Screen_Detail.CallInfo.RCName)
                        End If
                        '#########################################
                        'Setup the ETA for the Call
                        Refresh__Screen_ETA(sResponse, sPricing_Using, Response_Pulled_From_IDSS)
                        Refresh__AddEnable()
                        Amt_to_Quote.Clear()
                        ' Stored calls are not priced again; the screen shows the price quoted
                        ' when the call was taken.
                        Amt_to_Quote.Add(Screen_Detail.CallInfo.Price_Quoted)
                        Show_Price_Quote(Me.Amt_to_Quote)
                    End If
                    If Pulsar_Digital Then
                        If Not IsNothing(DInterface) Then
                            ' Digital lines go at the end of the breakdown, after every pricing
                            ' step.
                            Detailed_Quote &= "Digital: " & DInterface.Account & vbNewLine
                            Detailed_Quote &= "Vendor ID: " & DInterface.Digital__Vendor_ID & vbNewLine
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            IDSS.Loggingx.Logger.Record_transmit(ex, "Refresh__Screen", FILE_TAG, "")
        End Try
    End Sub
#End Region

#Region "Sub: Refresh_Screen__Overridesv2()"
    ''' <summary>
    ''' Set from an override's pricing amount when that override passes its amount into the holiday
    ''' step.
    ''' </summary>
    Private overridev2__HolHaz As Decimal
    ''' <summary>
    ''' Set when an override shuts the location down; it shows the SVP-disabled button on the next
    ''' refresh.
    ''' </summary>
    Private overridev2__LocShutdown As Boolean
    Private svp_Disabled As Boolean
    Private svp_LS_on_Trunk As Boolean
    Private svp_No_Tire_Changes As Boolean

    ''' <summary>
    ''' Each version 0 override goes to Check_Override and each version 3 override to
    ''' Check_Overridev3; other versions are ignored. A False result, which Check_Overridev3 gives
    ''' only for a shutdown, ends the walk before the message popup below.
    ''' </summary>
    Public Sub Refresh__Screen_Overridesv2()
        Me.overridev2__Service = ""
        Me.overridev2__ETA = ""
        Me.overridev2__Price = ""

        Me.overridev2__LocShutdown = False
        Me.buttIsShutdown.Visible = False
        Me.overridev2__HolHaz = 0
        If Active_Overrides.Count = 0 Then Exit Sub
        Dim sMessage As String = ""
        For Each O As IDSS.Location.Override__Detail In Active_Overrides
            If O.Version = 0 Then
                If Not Check_Override(O, sMessage) Then Exit Sub
            ElseIf O.Version = 3 Then
                ' Skipping here also keeps Check_Overridev3 from reading Time_Code_ID while no
                ' time-code service is selected.
                If (O.TimeCodes.Count > 0 AndAlso IsNothing(Selected_TC_Service)) Then
                    'Skip TCB time codes when not relavent.
                Else
                    If Not Check_Overridev3(O, sMessage) Then Exit Sub
                End If
            End If
        Next

        If Not String.IsNullOrEmpty(sMessage) Then
            ' The popup appears only when the combined message differs from the last one shown, so
            ' refreshes do not repeat it.
            If Me.overridev2__Popup <> sMessage Then
                Me.overridev2__Popup = sMessage
                Show__Popup(Me.overridev2__Popup.Trim, True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Matches v only as a whole word bounded by spaces or the ends of txt: "main" matches "main
    ''' st" but not "maine st" or "main, st". Callers lower-case both strings first.
    ''' </summary>
    Private Function Check_Overridev3__KeyWord(txt As String, v As String) As Boolean
        If txt.Contains(v) = False Then Return False
        Dim x As Integer = txt.IndexOf(v)
        While x > -1
            If x = 0 OrElse txt.Substring(x - 1, 1) = " " Then
                If x + v.Length = txt.Length Then Return True
                If txt.Substring(x + v.Length, 1) = " " Then Return True
            End If
            ' Searching on from x + 1 finds later occurrences when an earlier one was part of a
            ' longer word.
            x = txt.IndexOf(v, x + 1)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Returns True to go on to the next override whether or not this one applied, and False only
    ''' when it shuts the location down. The filters run in order and the first one that fails
    ''' returns True with nothing applied. Messages are appended to sMsg.
    ''' </summary>
    Private Function Check_Overridev3(ByRef o As IDSS.Location.Override__Detail, ByRef sMsg As String) As Boolean
        'First Check the Global Targets
        'Check if is a LS call if needed
        If o.Global_Target = IDSS.Location.Override__Detail.Global_Targets.Account_Calls Then If IsNothing(Selected_Account) Then Return True
        ' Public-only overrides skip calls on an account that does not charge the going rate.
        If o.Global_Target = IDSS.Location.Override__Detail.Global_Targets.Public_Calls Then If Not IsNothing(Selected_Account) Then If Selected_Account.Charge_Going_Rate = False Then Return True
        'Then Check the Keywords
        If (o.TimeCodes.Count > 0) Then
            If Not o.TimeCodes.Contains(Selected_TC_Service.Time_Code_ID) Then
                Return True
            End If
        End If
        Dim sCheck As String
        ' Each keyword entry may hold comma-separated words and matches if any word appears in its
        ' section; every entry must match. With "ice" in Notes and "ford,chevy" in VMake, the
        ' notes need "ice" and the make "ford" or "chevy".
        If (o.Keywords.Count > 0) Then
            For Each k In o.Keywords
                Dim sWord As New List(Of String)
                sWord.AddRange(k.Keyword.Split(","c))
                For Each sC In sWord
                    If Not String.IsNullOrEmpty(sC.Trim()) Then
                        sCheck = sC.Trim.ToLower
                        Select Case k.Section
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.Address_Cross
                                If Check_Overridev3__KeyWord(txtCross1.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtCross2.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.Address
                                If Check_Overridev3__KeyWord(txtAddress.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.All_Fields
                                If Check_Overridev3__KeyWord(txtAddress.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtBusiness.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtCallBack.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtCusName.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtExtra.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtCross1.Text.ToLower, sCheck) = True Then GoTo SkipNext
                                If Check_Overridev3__KeyWord(txtCross2.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.Business
                                If Check_Overridev3__KeyWord(txtBusiness.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.CallBack
                                If Check_Overridev3__KeyWord(txtCallBack.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.Customer_Name
                                If Check_Overridev3__KeyWord(txtCusName.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.Notes
                                If Check_Overridev3__KeyWord(txtExtra.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.VMake
                                If Check_Overridev3__KeyWord(cmbMake.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.VModel
                                If Check_Overridev3__KeyWord(cmbModel.Text.ToLower, sCheck) = True Then GoTo SkipNext
                            Case IDSS.Location.Override__Detail.KeyWord__Section_Types.VYear
                                If Check_Overridev3__KeyWord(txtCarYear.Text.ToLower, sCheck) = True Then GoTo SkipNext
                        End Select
                    End If
                Next
                ' No word of this entry matched, so the override does not apply.
                Return True
SkipNext:
            Next
        End If
        'Is Not Over Ride Search Criteria
        If o.has_Task_Requirements Then
            ' The selected task IDs come as one "*"-separated string that mod_General.Cut splits
            ' piece by piece; one task on the requirement list is enough.
            Dim sCurrent As String = Me.get_Selected_Task_ID()
            Dim sTask As String
            Dim s As List(Of String) = o.get_Task_Requirement_List()
            While Not String.IsNullOrEmpty(sCurrent)
                sTask = mod_General.Cut(sCurrent, "*")
                If Not String.IsNullOrEmpty(sTask) Then
                    If s.Contains(sTask) Then GoTo Break_Subs_TaskCheck
                End If
            End While
            Return True
        End If
Break_Subs_TaskCheck:
        'Check Account Requirement
        If o.has_Account_Requirements Then
            ' An override tied to accounts skips calls with no account or with an account not on
            ' its list.
            If IsNothing(Selected_Account) Then Return True
            If Not o.get_Account_Requirement_List.Contains(Selected_Account.Account_Name) Then Return True
        End If
        'Check Zone Requirement
        If o.has_Zone_Requirements Then
            ' The same rule holds for zones, checked by zone name.
            If IsNothing(Selected_Zone) Then Return True
            If Not o.get_Zone_Requirement_List.Contains(Selected_Zone.Zone_Name) Then Return True
        End If

        ' Operator and customer messages pile up across overrides, each followed by a blank line.
        If Not String.IsNullOrEmpty(o.Message_To_Op) Then sMsg &= o.Message_To_Op & vbNewLine & vbNewLine
        If Not String.IsNullOrEmpty(o.Message_To_Customer) Then sMsg &= o.Message_To_Customer & vbNewLine & vbNewLine

        If o.Pricing_Pass_Amount_Into_Holiday = True Then
            overridev2__HolHaz = mod_General.sDecimal(o.Pricing_Amount)
        End If

        ' Bump passes the ETA box to increase_ETA; Replace writes ETA_Amount into it directly.
        If o.ETA_Option = IDSS.Location.Override__Detail.ETA_Options.Bump_ETAs Then
            Me.overridev2__ETA = "+" & o.ETA_Amount
            o.increase_ETA(Me.txtETA.Text)
            Me.Detailed_Quote &= "Override ETA Increase: " & Me.overridev2__ETA & vbNewLine
        ElseIf o.ETA_Option = IDSS.Location.Override__Detail.ETA_Options.Replace_ETAs Then
            Me.overridev2__ETA = o.ETA_Amount
            Me.txtETA.Text = Me.overridev2__ETA
            Me.Detailed_Quote &= "Override ETA Replace: " & Me.overridev2__ETA & vbNewLine
        End If

        'Shut down locations
        If o.Shutdown_Location Then
            ' A shutdown puts a heading before the gathered messages, shows them once, and returns
            ' False so that no later override is checked.
            overridev2__LocShutdown = True
            Refresh__AddEnable()
            sMsg = "Override has this location shutdown" & vbNewLine & vbNewLine & sMsg
            If Me.overridev2__Popup <> sMsg Then
                Me.overridev2__Popup = sMsg
                Show__Popup(Me.overridev2__Popup.Trim, True)
                buttIsShutdown.Visible = True
            End If
            Return False
        End If

        ' A zero quote is never adjusted, so a free or unpriced call stays at zero.
        If o.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.No_Adjustments Or Amt_to_Quote.Is_Zero = True Then Return True

        If o.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.Add_on_to_Price Then
            ' Add-on raises the current quote: 60.00 with an amount of 15 becomes 75.00, while
            ' Replace below makes it 15.00.
            Me.Amt_to_Quote.Add(Currency.Cleand(o.Pricing_Amount))
            Me.overridev2__Price = "+" & Currency.Cleand(o.Pricing_Amount)
            Me.Detailed_Quote &= "Override Price Increase: " & Me.overridev2__Price & vbNewLine
            Show_Price_Quote(Me.Amt_to_Quote)
        ElseIf o.Pricing_Option = IDSS.Location.Override__Detail.Pricing_Options.Replace_Price Then
            Me.Amt_to_Quote.Clear()
            Me.Amt_to_Quote.Add(Currency.Cleand(o.Pricing_Amount))
            Me.overridev2__Price = Currency.Cleand(o.Pricing_Amount)
            Me.Detailed_Quote &= "Override Price Replace: " & Me.overridev2__Price & vbNewLine
            Show_Price_Quote(Me.Amt_to_Quote)
        End If
        Return True
    End Function
#End Region


    ''' <summary>
    ''' Only the exact code "AU" changes the layout; every other country keeps the designer layout.
    ''' </summary>
    Private Sub Setup__Country()
        ' The code is compared exactly, so "au" or "AUS" keep the designer layout.
        If Country_Code = "AU" Then
            pbCash.Image = My.Resources.cash
            txtBusiness.Width = 145
            buttBusinessLookup.Location = New System.Drawing.Point(225, 87)
            lblArea.Text = "Suburb"
        End If
    End Sub

    Private ReadOnly Property Country_Code As String
        Get
            ' Read from the application settings each time it is used.
            Return My.Settings.Country_Code
        End Get
    End Property
End Class

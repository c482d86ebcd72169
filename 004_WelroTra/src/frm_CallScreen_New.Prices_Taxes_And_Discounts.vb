' Builds the call screen's price quote from the checked services. The sources are the time code's
' rates, account flat rates and account discounts, vehicle-specific SVP pricing, out-of-area
' charges, tax, and location or coupon discounts. Most steps change a Currency passed ByRef and
' append a line to Detailed_Quote. Refresh__Screen_Price_Service rebuilds
' Screen_Detail.Current_Task as a dot-joined list of task tokens, which the account and SVP steps
' then search, so it has to run before them for them to see the current services. Shared form
' state such as Selected_Account, Selected_Location, Selected_Sub_Area, Selected_Zone, p_OOA and
' Discount_Used chooses the branches, and lblPriceQ ends up showing an amount, "Charge" or "No
' Zone".
Option Explicit On

Imports WelroTra.PRIRELOR.Locksmith
Imports WelroTra.PRIRELOR.Models
Imports WelroTra.PRIRELOR.Services
Imports WelroTra.PRIRELOR.Services.Trunk
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.SBA_Towing
Imports Janus.Windows.GridEX
Imports Janus.Windows.TimeLine
Imports Janus.Windows.UI.CommandBars
Imports WelroTra.mod_Load_Timers
Imports WelroTra.AES
Imports System.Web.Script.Serialization
Imports Janus.Windows.Editors
Imports Janus.Windows.GridEX.EditControls
Imports WelroTra.frm_CallScreen_New
Imports Janus.Windows.Ribbon

Partial Public Class frm_CallScreen_New

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Coupon applied by Refresh__Screen_Apply_Discount only when no checked list discount matched.
    ''' It takes effect only when its AutoNum is above zero.
    ''' </summary>
    Private Discount__Selected As mod_Discounts_Promotions.strucDiscount_Promotions
    ''' <summary>
    ''' Last SVP entry matched for the vehicle. Refresh__Screen_Price_SVP resets it to Nothing on
    ''' each run, so a stale match never carries over.
    ''' </summary>
    Private Selected_SVP As IDSS.SVP.SVP__Detail
    ''' <summary>
    ''' Text of the last SVP popup shown. A popup appears only when the new message differs, so
    ''' repeated refreshes do not show the same warning again.
    ''' </summary>
    Private svp__Popup As String
    Friend WithEvents txtAccountRequirements As System.Windows.Forms.TextBox
    ''' <summary>
    ''' UID of the account the COD warning was last shown for, so the warning appears once per
    ''' selected account rather than on every refresh.
    ''' </summary>
    Private Last_Account_Prompts As Guid
    Friend WithEvents pGas As System.Windows.Forms.Panel
    Friend WithEvents lblKeyLocation As System.Windows.Forms.Label
    ''' <summary>
    ''' Its TC collection, indexed by its own TimeCode, supplies the per-service rates used by
    ''' Refresh__Screen_Price_Service.
    ''' </summary>
    Private Selected_TimeCode As strucTC


#Enable Warning BC42301 ' XML comment block must be the first statement on a line
#Enable Warning BC42302 ' XML comment must be the first statement on a line

    ''' <summary>
    ''' Applies account rules to the running amount. It reads the task tokens built by
    ''' Refresh__Screen_Price_Service, so those tokens must already reflect the checked services.
    ''' </summary>
    Private Sub Refresh__Screen_Accounts(ByRef Amt As IDSS.Currency)

        With Selected_Account

            '--Account Gas Station...
            '------------------------------------------------------------
            If .Gas_Delivery = 0 And Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                ' The gas panel shows only when the account's Gas_Delivery is zero and a Gas task
                ' is present.
                pGas.Visible = True
            Else
                pGas.Visible = False
            End If

            'tag - create account req reference and require info
            If .Requirements <> "" Then
                txtAccountRequirements.Text = .Requirements
                txtAccountRequirements.Visible = True
            Else
                txtAccountRequirements.Visible = False
                ' When requirements text exists, txtPO and txtMem are left as they are; only the
                ' empty case makes them visible.
                txtPO.Visible = True
                txtMem.Visible = True
            End If
            '------------------------------------------------------------

            '--Account COD...
            '------------------------------------------------------------
            If Screen_Detail.CallType = CallTypes.New_Call AndAlso .COD AndAlso Last_Account_Prompts <> Selected_Account.UID Then
                ' Shown only on new calls, and only once per account UID, because
                ' Last_Account_Prompts is updated right after.
                pMsgbox("This account is marked COD.  The customer's account can not be charged and must pay now if service is needed.", MsgBoxStyle.Exclamation, "COD")
                Last_Account_Prompts = Selected_Account.UID
            End If
            '------------------------------------------------------------

            p_GOA = .Charge_GOA

            ' Repricing and the quote label happen only for new calls and new digital calls; other
            ' call types keep the amount untouched here.
            If Screen_Detail.CallType = CallTypes.New_Call Or Screen_Detail.CallType = CallTypes.New_Digital Then

                ' Accounts without going rates replace the computed price with a flat per-service
                ' charge. The first token that matches in this order wins, so a task "CDU.Gas"
                ' gets Charge_CDU, and "MDuty" is tested before "Bat".
                If .Charge_Going_Rate = False Then

                    'UPDATES PRICE SINCE THE ACCOUNT DOES NOT CHARGE GOING RATES... JUST FLAT RATE CHARGES...
                    If Screen_Detail.Current_Task.IndexOf("CDU") > -1 Then
                        Amt = New IDSS.Currency(.Charge_CDU)
                    ElseIf Screen_Detail.Current_Task.Contains("JS") Or Screen_Detail.Current_Task.Contains("Jump") Then
                        Amt = New IDSS.Currency(.Charge_JS)
                    ElseIf Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                        Amt = New IDSS.Currency(.Charge_Gas)
                    ElseIf Screen_Detail.Current_Task.IndexOf("Pick") > -1 Then
                        Amt = New IDSS.Currency(.Charge_LockPick)
                    ElseIf Screen_Detail.Current_Task.IndexOf("Tire") > -1 Then
                        Amt = New IDSS.Currency(.Charge_Tire)
                    ElseIf Screen_Detail.Current_Task.IndexOf("MDuty") > -1 Then
                        Amt = New IDSS.Currency(.Charge_Battery)
                    ElseIf Screen_Detail.Current_Task.IndexOf("Air") > -1 Then
                        Amt = New IDSS.Currency(.Charge_Air)
                    ElseIf Screen_Detail.Current_Task.IndexOf("Bat") > -1 Then
                        Amt = New IDSS.Currency(.Charge_Battery)
                    Else
                        ' No recognised token means the amount is cleared rather than left at the
                        ' going rate.
                        Amt.Clear()
                    End If
                End If

                ' Account discount applies only to a positive amount and a discount that is
                ' neither empty nor "0".
                If Amt.Value > 0 AndAlso .Charge_Discount <> "" And .Charge_Discount <> "0" Then
                    If .Charge_Discount.IndexOf("%") > -1 Then
                        ' Val reads the leading number of a text like "15%", so an amount of 80
                        ' drops by 80 * 0.15 = 12 to 68.
                        Amt.Subtract((Amt.Value * (Val(.Charge_Discount) * 0.01)))
                        Detailed_Quote &= "Acc Discount: " & .Charge_Discount & vbCrLf
                    Else
                        ' A discount without "%" is a fixed amount, so "5" takes 80 down to 75.
                        Amt.Subtract(.Charge_Discount)
                        Detailed_Quote &= "Acc Discount: " & .Charge_Discount & vbCrLf
                    End If

                End If

                Show_Price_Quote(Amt)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Shows the numeric quote when there is no account or the account charges going rates;
    ''' flat-rate accounts show the word "Charge" instead of a figure.
    ''' </summary>
    Private Sub Show_Price_Quote(amt As IDSS.Currency)

        Dim tAmt = New IDSS.Currency(amt.Value)

        If IsNothing(Selected_Account) Then
            lblPriceQ.Text = tAmt.Display
            Return
        End If

        If Selected_Account.Charge_Going_Rate = True Then
            lblPriceQ.Text = tAmt.Display
            Return
        End If

        lblPriceQ.Text = "Charge"

    End Sub


    ''' <summary>
    ''' Adds tax only when the sub area has a nonzero rate and the location taxes everything. The
    ''' result is stored in Applied_Tax_Amount and added to x.
    ''' </summary>
    Private Sub Refresh__Screen__Apply_Taxes(ByRef x As IDSS.Currency)

        'APPLY TAX...
        '------------------------------------------------------------------------------------------
        If Not IsNothing(Selected_Sub_Area) Then

            If Selected_Sub_Area.Tax_Rate <> 0 AndAlso Selected_Location.Tax_Style = IDSS.TAX.Tax_Types.Tax_Everything Then

                ' Tax is taken from Amt_to_Quote, not from x, and rounded to cents away from zero.
                ' For example, 33.33 at 7.5% is 2.49975, which becomes 2.50.
                Dim taxAmt As Decimal = Math.Round((Me.Amt_to_Quote.Value * (Selected_Sub_Area.Tax_Rate * 0.01)), 2, MidpointRounding.AwayFromZero)
                Detailed_Quote &= "Tax Included Amount: " & taxAmt.ToString("c") & vbCrLf

                Applied_Tax_Amount = taxAmt

                x.Add(taxAmt)
                ' The "taxes included" label turns on only for a positive tax; it is never hidden
                ' here.
                If taxAmt > 0 Then lblTaxesIncluded.Visible = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the base service price from the time code rates. The first checked priced service
    ''' sets the price, and each later one adds a flat 10. For example, CDU at 65 plus Gas gives 75.
    ''' The method also rebuilds Screen_Detail.Current_Task.
    ''' </summary>
    Private Function Refresh__Screen_Price_Service() As Decimal

        Dim x0 As Double
        Dim x1 As Double
        Dim x2 As Double
        Dim x3 As Double
        Dim x4 As Double
        Dim x5 As Double
        Dim x6 As Double
        Dim x7 As Double

        '--Going Rate...
        x0 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_CDU
        '--PIT Rate...
        x1 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Emergency
        '--Trunk Fee...
        x2 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Trunk
        '--Gas Service...
        x3 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Gas
        '--Jump...
        x4 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Jump
        '--Tire...
        x5 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Tire
        x6 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Tire
        '--Lockpick...
        x7 = Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode).Charge_Pick

        ' Cleared first so the task string is rebuilt from scratch on every call and the later ""
        ' tests work.
        Screen_Detail.Current_Task = ""

        Dim Amt As Double

        '--Pricing - Going Rate...
        '-------------------------------------------------
        If Services_Checked(Services.CDU) Then
            If Amt = 0 Then
                ' CDU takes its rate only when a specific make is chosen. Otherwise Amt stays 0,
                ' so the next checked service sets the base price instead of adding 10.
                If cmbMake.Text <> "" And cmbMake.Text <> "*ALL*" Then
                    Amt = x0
                End If
                Detailed_Quote &= "CDU: " & x0 & vbCrLf

            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10

            End If

            ' Tokens are joined with dots, e.g. CDU then Gas gives "CDU.Gas", which the account
            ' and SVP steps search with IndexOf and Contains.
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "CDU", ".CDU")

        End If

        '--Pricing - Trunk...
        '-------------------------------------------------
        If Services_Checked(Services.Trunk) Then
            If Amt = 0 Then
                Amt = x2
                Detailed_Quote &= "Trunk: " & x2 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Trunk", ".Trunk")

        End If

        '--Pricing - Gas Price...
        '-------------------------------------------------
        If Services_Checked(Services.Gas) Then
            If Amt = 0 Then
                Amt = x3
                Detailed_Quote &= "Gas: " & x3 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Gas", ".Gas")

        End If

        '--Pricing - Jump Pricing...
        '-------------------------------------------------
        If Services_Checked(Services.Jump) Then
            If Amt = 0 Then
                Amt = x4
                Detailed_Quote &= "Jump: " & x4 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "JS", ".JS")

        End If

        '--Pricing - Tire Change...
        '-------------------------------------------------
        If Services_Checked(Services.TireChange) Then
            If Amt = 0 Then
                Amt = x5
                Detailed_Quote &= "Tire: " & x5 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Tire", ".Tire")

        End If

        '--Pricing - Air...
        '-------------------------------------------------
        If Services_Checked(Services.Air) Then
            If Amt = 0 Then
                Amt = x6
                Detailed_Quote &= "Air: " & x6 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Air", ".Air")

        End If

        '--Pricing - Lockpick...
        '-------------------------------------------------
        If Services_Checked(Services.Pick) Then
            If Amt = 0 Then
                Amt = x7
                Detailed_Quote &= "Pick: " & x7 & vbCrLf
            Else
                Detailed_Quote &= "Extra Service: +10" & vbCrLf
                Amt += 10
            End If
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Pick", ".Pick")

        End If


        '--Locksmith Service
        '----------------------------------------------------------------
        If Services_Checked(Services.LS_Auto) Then
            ' Locksmith tokens are put in front of the existing task rather than appended. With
            ' Auto and Res both checked after CDU, the result is "Res.LS.Auto.LS.CDU".
            Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Auto.LS", "Auto.LS." & Screen_Detail.Current_Task)
            Detailed_Quote &= "Auto.LS: Yes" & vbCrLf
        End If


        'Locksmith - Bus
        '----------------------------------------------------------------
        If Services_Checked(Services.LS_Bus) Then
            Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Bus.LS", "Bus.LS." & Screen_Detail.Current_Task)
            Detailed_Quote &= "Bus.LS: Yes" & vbCrLf
        End If

        'Locksmith Res
        '----------------------------------------------------------------
        If Services_Checked(Services.LS_Res) Then
            Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Res.LS", "Res.LS." & Screen_Detail.Current_Task)
            Detailed_Quote &= "Res.LS: Yes" & vbCrLf
        End If

        'Message Service
        '----------------------------------------------------------------
        If Services_Checked(Services.Message) Then
            ' Message and instruction services add only a task token and a quote line; they never
            ' change the price.
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Msg", ".Msg")
            Detailed_Quote &= "Msg: Yes" & vbCrLf
        End If

        'Instructions Service
        '----------------------------------------------------------------
        If Services_Checked(Services.VI) Then
            Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "VI", ".VI")
            Detailed_Quote &= "VI: Yes" & vbCrLf
        End If

        '-------- Write to Tasks -------------------------------------------------------

        If Screen_Detail.Current_Task = "" Then
            ' When no listed service matched, the task falls back to the short titles of
            ' Selected_Services.
            Screen_Detail.Current_Task = Get_Task_Short()
        End If

        Return Amt

    End Function

    ''' <summary>
    ''' Joins the Short_Title of each selected service with dots, e.g. "A" and "B" give "A.B"; with
    ''' no services it returns an empty string.
    ''' </summary>
    Private Function Get_Task_Short() As String

        Dim sTxt As String = ""

        For Each svc In Selected_Services
            If Not String.IsNullOrEmpty(sTxt) Then sTxt &= "."
            sTxt &= svc.Short_Title

        Next
        Return sTxt


    End Function

    ''' <summary>
    ''' Looks up an SVP surcharge for the vehicle at the current location. It runs only for CDU,
    ''' Trunk or Tire tasks with a specific make, returns the first matching entry's Amt and sets
    ''' one warning flag, or returns 0.
    ''' </summary>
    Private Function Refresh__Screen_Price_SVP() As Double

        ' Flags are reset up front so a warning from an earlier vehicle or service set does not
        ' persist when nothing matches now.
        svp_Disabled = False
        svp_LS_on_Trunk = False
        svp_No_Tire_Changes = False

        Selected_SVP = Nothing

        If (Screen_Detail.Current_Task.Contains("CDU") Or Screen_Detail.Current_Task.Contains("Trunk") Or Screen_Detail.Current_Task.Contains("Tire")) Then

            If cmbMake.Text <> "" And cmbMake.Text <> "*ALL*" Then

                For Each svpItem As IDSS.SVP.SVP__Detail In IDSS.SVP.SVP_List

                    If svpItem.Loc_ID = Selected_Location.Loc_ID Then

                        'Same Make
                        '------------------------------------------------------------------
                        If svpItem.Make = "" OrElse svpItem.Make.ToUpper = cmbMake.Text.ToUpper Then

                            ' An empty Make or Model matches any vehicle. When the model text has
                            ' "--", only the part before it is compared: for "Civic -- Sedan",
                            ' InStr gives 7, so Mid takes 6 characters, trimmed to "Civic".
                            If svpItem.Model = "" OrElse If(InStr(cmbModel.Text, "--") > 0, svpItem.Model.ToUpper = Mid(cmbModel.Text, 1, InStr(cmbModel.Text, "--") - 1).Trim.ToUpper, svpItem.Model.ToUpper = cmbModel.Text.Trim.ToUpper) Then

                                'Same Year
                                '------------------------------------------------------------------
                                If svpItem.Year_Start <= 0 OrElse Val(txtCarYear.Text) >= svpItem.Year_Start Then
                                    ' A Year_Start or Year_End of zero or less leaves that side
                                    ' open. Start 2010 with End 0 matches 2015, while a blank year
                                    ' reads as 0 and fails any positive start.
                                    If svpItem.Year_End <= 0 OrElse Val(txtCarYear.Text) <= svpItem.Year_End Then

                                        Selected_SVP = svpItem

                                        'Result
                                        '------------------------------------------------------------------
                                        Detailed_Quote &= "SVP: +" & Selected_SVP.Amt & vbCrLf

                                        ' Only the first applicable flag is raised. LS_Only is
                                        ' skipped for tire tasks, LS_on_Trunk needs a CDU task
                                        ' with the key in the trunk, and No_Tire_Changes needs a
                                        ' tire task.
                                        If Selected_SVP.LS_Only AndAlso Not Screen_Detail.Current_Task.Contains("Tire") Then

                                            svp_Disabled = True
                                            Dim x As String = "This vehicle is flagged Locksmith Only, please uncheck CDU."
                                            Refresh__AddEnable()
                                            If svp__Popup <> x Then
                                                svp__Popup = x
                                                Show__Popup(svp__Popup.Trim, True)
                                            End If

                                        ElseIf Selected_SVP.LS_on_Trunk AndAlso Screen_Detail.Current_Task.Contains("CDU") AndAlso lblKeyLocation.Text = "Trunk" Then

                                            svp_LS_on_Trunk = True
                                            Dim x As String = "This vehicle is flagged Locksmith Only for working on the trunk, please uncheck CDU."
                                            Refresh__AddEnable()
                                            If svp__Popup <> x Then
                                                svp__Popup = x
                                                Show__Popup(svp__Popup.Trim, True)
                                            End If

                                        ElseIf Selected_SVP.No_Tire_Changes AndAlso Screen_Detail.Current_Task.Contains("Tire") Then

                                            svp_No_Tire_Changes = True
                                            Dim x As String = "This vehicle is flagged for No Tire Changes."
                                            Refresh__AddEnable()
                                            If svp__Popup <> x Then
                                                svp__Popup = x
                                                Show__Popup(svp__Popup.Trim, True)
                                            End If

                                        End If

                                        ' The first matching entry ends the search, so the order
                                        ' of SVP_List decides which entry wins when several match.
                                        Return Selected_SVP.Amt

                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Picks the out-of-area charge. With no sub area it is 0. "Not Zone-Able" or no zone gives the
    ''' sub area charge. A zone with sub-area pricing gives the larger of the two, e.g. 25 over 15,
    ''' and any other zone gives its own adjustment.
    ''' </summary>
    Private Function Refresh__Screen_Collect_OOA() As Decimal

        '--O.O.A. being calculated...
        If IsNothing(Selected_Sub_Area) Then
            Return 0

        ElseIf cmbZone.Text = "Not Zone-Able" Then
            Return Selected_Sub_Area.OOA_Charge

        ElseIf Not IsNothing(Selected_Zone) Then

            If Selected_Zone.Sub_Area_Pricing = True Then

                If Selected_Sub_Area.OOA_Charge > Selected_Zone.Price_Adjustment Then
                    Return Selected_Sub_Area.OOA_Charge
                Else
                    Return Selected_Zone.Price_Adjustment
                End If
            Else
                Return Selected_Zone.Price_Adjustment
            End If

        Else
            Return Selected_Sub_Area.OOA_Charge
        End If

    End Function

    ''' <summary>
    ''' Updates p_OOA from zone and sub-area data when the location requires zones, then adds it to
    ''' the amount. When zones are not required, the existing p_OOA is added unchanged.
    ''' </summary>
    Private Sub Refresh__Screen_Apply_OOA(ByRef Amt As IDSS.Currency)

        If Selected_Location.Req_Zones = True AndAlso cmbZone.Visible = True Then

            '--No Zone found...
            If Refresh__Screen_Check_Zone() = False Then
                lblPriceQ.Text = "No Zone"
                ' New calls and new digital calls stop here with no OOA added. Other call types
                ' fall through and still add the current p_OOA.
                If Me.Screen_Detail.CallType = CallTypes.New_Call Or Me.Screen_Detail.CallType = CallTypes.New_Digital Then
                    Return
                End If
            Else

                If Not IsNothing(Selected_Zone) Then
                    '--Using Sub Area OOA as it's higher than the zone's price?
                    If Selected_Zone.Sub_Area_Pricing = True AndAlso Not IsNothing(Selected_Sub_Area) Then
                        ' Sub-area pricing only raises p_OOA, never lowers it.
                        If Selected_Sub_Area.OOA_Charge > p_OOA Then
                            Detailed_Quote &= "Zone: SubArea Pricing Override Enforced" & vbCrLf
                            '--Using Sub Area OOA...
                            p_OOA = Selected_Sub_Area.OOA_Charge
                        End If
                    End If


                    '--No Zone, using Sub Area OOA...
                ElseIf Selected_Zone_ID_OLD = -1 Then
                    If Not IsNothing(Selected_Sub_Area) Then
                        p_OOA = Selected_Sub_Area.OOA_Charge
                    End If

                ElseIf cmbZone.Text = "Not Zone-Able" Then
                    If Not IsNothing(Selected_Sub_Area) Then
                        p_OOA = Selected_Sub_Area.OOA_Charge
                    End If
                End If

                ' Only New_Call keeps the computed charge; every other call type, New_Digital
                ' included, uses the OOA stored on the call.
                If Screen_Detail.CallType <> CallTypes.New_Call Then
                    p_OOA = Screen_Detail.CallInfo.OOA
                End If

                lblOOA.Text = String.Format("{0:c}", p_OOA)

            End If

        End If

        If p_OOA > 0 Then
            Detailed_Quote &= "OOA: +" & p_OOA & vbCrLf
            Amt.Add(p_OOA)
        End If

    End Sub

    ''' <summary>
    ''' Applies one discount. The first checked list item is matched by title against location
    ''' discount slots 1 to 10. If none is used, the selected coupon is applied instead.
    ''' </summary>
    Private Sub Refresh__Screen_Apply_Discount(ByRef Amt As IDSS.Currency)

        Discount_Used = False

        'USE DISCOUNT...
        '-------------------------------------------------------------------------------------------
        For x = 0 To lvDiscounts.Items.Count - 1
            ' Only the first checked item is considered; if its title matches no slot, Exit For
            ' ends the loop without trying other checked items.
            If Not IsNothing(lvDiscounts.Items.Item(x)) AndAlso lvDiscounts.Items.Item(x).Checked = True Then
                For k = 1 To 10

                    If Selected_Location.Discount(k).Title = lvDiscounts.Items.Item(x).Text Then
                        If InStr(Selected_Location.Discount(k).Amount, "%") = 0 Then

                            Amt.Subtract(Selected_Location.Discount(k).Amount)
                            Detailed_Quote &= "Discount: " & Selected_Location.Discount(k).Amount & vbCrLf
                        Else

                            If Selected_Location.Discount(k).Amount.Contains("%") Then
                                ' The "%" is stripped and the rest converted, so "10%" on 50 gives
                                ' 5 and leaves 45.
                                Dim pDiff As Double = sDouble(Selected_Location.Discount(k).Amount.Replace("%", "")) * 0.01
                                pDiff *= Amt.Value
                                Amt.Subtract(pDiff)

                            Else
                                Amt = New IDSS.Currency(Val(Selected_Location.Discount(k).Amount) * 0.01 * Amt.Value)

                            End If

                            Detailed_Quote &= "Discount: " & Selected_Location.Discount(k).Amount & vbCrLf
                        End If

                        Discount_Used = True
                        ' Jumps past the loop so a matched list discount ends the search and the
                        ' coupon step below is skipped.
                        GoTo Discount__Selected_1
                    End If
                Next
                Exit For
            End If
        Next

Discount__Selected_1:

        If Not Discount_Used Then
            '--Using Auto/Selected Coupon...
            '--------------------------------------------------------------------------------
            If Discount__Selected.AutoNum > 0 Then
                Discount_Used = True
                ' A percentage takes priority over a fixed amount. For example, 10% of 80 removes
                ' 8 and leaves 72.
                If Discount__Selected.Adjust_Percent > 0 Then
                    Amt.Subtract(CSng(Amt.Value) * Discount__Selected.Adjust_Percent * 0.01)
                    Detailed_Quote &= "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Percent & "%)" & vbCrLf

                Else
                    ' Amt_as_Base replaces the whole amount with the coupon's Adjust_Amount
                    ' instead of subtracting it.
                    If Discount__Selected.Amt_as_Base = True Then
                        Amt = New IDSS.Currency(Discount__Selected.Adjust_Amount)
                        Detailed_Quote = "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Amount.ToString("c") & ")" & vbCrLf
                    Else
                        Amt.Subtract(Discount__Selected.Adjust_Amount)
                        Detailed_Quote &= "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Amount.ToString("c") & ")" & vbCrLf
                    End If
                End If
            End If
            '--------------------------------------------------------------------------------
        End If

    End Sub

End Class

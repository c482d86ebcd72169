' Builds the price quote and the sub-area list for the call screen, using form-level state that
' the methods share. Refresh__Screen_Price_Service turns the checked services into a base charge
' and rebuilds Screen_Detail.Current_Task. Refresh__Screen_Price_SVP and Refresh__Screen_Accounts
' choose prices by searching that task string. Refresh__Screen_Apply_OOA and
' Refresh__Screen_Apply_Discount then adjust a ByRef amount, and every step writes its line into
' Detailed_Quote. Refresh__SubAreas filters Locs.Area against the filter controls and hands each
' matching index to Refresh__SubAreas_Insert, which adds one row to lvAreas.
Imports System.Web
Imports System.Math
Imports System.Drawing

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


#Region " Variables "

    'Discount used by Sales Reps

    'Definitely used by Dispatchers

    'Used by dispatchers

    'Can be used by everyone





#End Region

#Region " Controls "

#End Region

#Region " Price Screen Sub routines "

    ''' <summary>
    ''' Prices the call from the selected account and sets the account-driven controls. Amt is used
    ''' only when the account shows its charge; it is read and never written back.
    ''' </summary>
    Private Sub Refresh__Screen_Accounts(ByRef Amt As Double)
        With Acc.Accounts(Selected_Account)
            'Check GAS to see if allowed
            If .Gas_Delivery = False And Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                ' The gas warning panel shows only when the account does not allow gas delivery
                ' and the current task includes "Gas".
                pGas.Visible = True
            Else
                pGas.Visible = False
            End If

            'Check type of billing and see if we should use a discount instead
            If .Requirements <> "" Then
                txtAccountRequirements.Text = .Requirements
                txtAccountRequirements.Visible = True
            Else
                txtAccountRequirements.Visible = False
                ' These boxes are made visible only when there are no requirements; nothing in
                ' this method hides them again.
                txtPO.Visible = True
                txtMem.Visible = True
            End If

            'Check what amt MUST be paid before service
            If .COD = True Then
                MsgBox("This account is marked COD.  The customer's account can not be charged and must pay now if service is needed.", MsgBoxStyle.Exclamation, "COD")
            End If

            p_GOA = .Charge_GOA


            'If there is a charge on this form...
            If .Show_Charge Then
                ' When the account shows its charge, the amount passed in is kept and
                ' Detailed_Quote is not reset, so the earlier service lines stay and the discount
                ' line is appended to them.
                Quoted_Amount = Amt

                'Price for specific service ---
            ElseIf Screen_Detail.Current_Task.IndexOf("CDU") > -1 Then
                ' The branches are tested in order and the first substring found wins. A task of
                ' "CDU.Gas" is priced at Charge_CDU, and "Jump" or "JS" anywhere selects
                ' Charge_JS. Each of these branches replaces Detailed_Quote instead of appending
                ' to it.
                Quoted_Amount = .Charge_CDU
                Detailed_Quote = "Acc CDU: " & .Charge_CDU & vbCrLf

            ElseIf Screen_Detail.Current_Task.Contains("JS") Or Screen_Detail.Current_Task.Contains("Jump") Then
                Quoted_Amount = .Charge_JS
                Detailed_Quote = "Acc JS: " & .Charge_JS & vbCrLf

            ElseIf Screen_Detail.Current_Task.IndexOf("Gas") > -1 Then
                Quoted_Amount = .Charge_Gas
                Detailed_Quote = "Acc Gas: " & .Charge_Gas & vbCrLf

            ElseIf Screen_Detail.Current_Task.IndexOf("Pick") > -1 Then
                Quoted_Amount = .Charge_LockPick
                Detailed_Quote = "Acc LockPick: " & .Charge_LockPick & vbCrLf

            ElseIf Screen_Detail.Current_Task.IndexOf("Tire") > -1 Then
                Quoted_Amount = .Charge_Tire
                Detailed_Quote = "Acc Tire: " & .Charge_Tire & vbCrLf

            ElseIf Screen_Detail.Current_Task.IndexOf("MDuty") > -1 Then
                Quoted_Amount = .Charge_MDuty
                Detailed_Quote = "Acc MDuty: " & .Charge_MDuty & vbCrLf

            ElseIf Screen_Detail.Current_Task.IndexOf("Air") > -1 Then
                Quoted_Amount = .Charge_Air
                Detailed_Quote = "Acc Air: " & .Charge_Air & vbCrLf

                'No price was found
            Else
                ' If no task keyword matches, the quote drops to zero and Detailed_Quote keeps its
                ' previous text.
                Quoted_Amount = 0
            End If


            'Specific Discount
            If .Charge_Discount <> "" And .Charge_Discount <> "0" Then

                'Check for percent
                If .Charge_Discount.IndexOf("%") > -1 Then
                    ' Val reads the leading number, so "10%" gives 10. With a quote of 50, 50 *
                    ' 0.10 is formatted as "5.00" and converted back when it is subtracted,
                    ' leaving 45.
                    Quoted_Amount -= Format(Quoted_Amount * (Val(.Charge_Discount) * 0.01), "##0.00")
                    Detailed_Quote &= "Acc Discount: " & .Charge_Discount & vbCrLf
                Else
                    ' Without a "%", the discount text is treated as a flat amount. CDbl throws if
                    ' the text is not numeric.
                    Quoted_Amount -= CDbl(.Charge_Discount)
                    Detailed_Quote &= "Acc Discount: " & .Charge_Discount & vbCrLf
                End If

            End If


            ' Accounts that hide their charge show the word "Charge" instead of the computed
            ' figure.
            If .Show_Charge Then
                lblPriceQ.Text = String.Format("{0:c}", Quoted_Amount)
            Else
                lblPriceQ.Text = "Charge"
            End If
        End With

    End Sub
    ''' <summary>
    ''' Builds the base charge from the checked services and the selected time code, and rebuilds
    ''' Current_Task as a dot-joined list of service keys. The first priced service sets the base,
    ''' and each later priced service adds 10. Lines are appended to Detailed_Quote without clearing
    ''' it first.
    ''' </summary>
    Private Function Refresh__Screen_Price_Service() As Double

        Dim Serv_CDU As Double
        Dim Serv_Bat As Double
        Dim Serv_Trunk As Double
        Dim Serv_Gas As Double
        Dim Serv_Jump As Double
        Dim Serv_Tire As Double
        Dim Serv_Air As Double
        Dim Serv_Pick As Double
        Dim retFullCharge As Double


        ' The charges come from the time-code record that Selected_TimeCode.TimeCode currently
        ' points at.
        With Me.Selected_TimeCode.TC(Me.Selected_TimeCode.TimeCode)

            'Set price array information
            Serv_CDU = .Charge_CDU
            Serv_Bat = .Charge_Bat

            'Other items will be picked up by the boolean array

            Serv_Trunk = .Charge_Trunk
            Serv_Gas = .Charge_Gas
            Serv_Jump = .Charge_Jump
            Serv_Tire = .Charge_Tire
            Serv_Air = .Charge_Tire
            Serv_Pick = .Charge_Pick


            'Reduce whole amount
            Screen_Detail.Current_Task = ""
            ' The task string and the charge both start empty, so stale services from an earlier
            ' refresh never carry over.
            retFullCharge = 0

            '         ------ Check Services ---------
            If Services_Checked(1) = True Then

                ' A priced service counts as "first" whenever the running charge is still 0. A
                ' service whose charge is 0, or a CDU with no make chosen, therefore lets the next
                ' checked service become the base instead of adding 10.
                If retFullCharge = 0 Then
                    If Me.cmbMake.Text <> "" And Me.cmbMake.Text <> "*ALL*" Then
                        ' CDU takes its price only once a specific make is picked; "*ALL*" or a
                        ' blank make leaves the charge at 0.
                        retFullCharge = Serv_CDU
                    End If
                    Detailed_Quote &= "CDU: " & Serv_CDU & vbCrLf
                Else
                    ' Example: CDU at 45 with a make chosen, then Gas checked, gives 45 + 10 = 55
                    ' and a task of "CDU.Gas".
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                ' IIf adds a dot separator only when the task string already has an entry.
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "CDU", ".CDU")
            End If

            'Trunk
            If Services_Checked(11) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Trunk
                    Detailed_Quote &= "Trunk: " & Serv_Trunk & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Trunk", ".Trunk")
            End If


            If Services_Checked(2) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Gas
                    Detailed_Quote &= "Gas: " & Serv_Gas & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Gas", ".Gas")
            End If

            If Services_Checked(3) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Jump
                    Detailed_Quote &= "Jump: " & Serv_Jump & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "JS", ".JS")
            End If

            If Services_Checked(4) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Tire
                    Detailed_Quote &= "Tire: " & Serv_Tire & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Tire", ".Tire")
            End If

            If Services_Checked(5) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Air
                    Detailed_Quote &= "Air: " & Serv_Air & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Air", ".Air")
            End If

            If Services_Checked(6) = True Then
                If retFullCharge = 0 Then
                    retFullCharge = Serv_Pick
                    Detailed_Quote &= "Pick: " & Serv_Pick & vbCrLf
                Else
                    Detailed_Quote &= "Extra Service: +10" & vbCrLf
                    retFullCharge += 10
                End If
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Pick", ".Pick")
            End If
            '               -- Other Services - NO COST --
            If Services_Checked(9) = True Then
                ' Lockout types are put in front rather than appended. With all three checked plus
                ' CDU, the result is "Res.LS.Bus.LS.Auto.LS.CDU", because index 8 is handled last.
                Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Auto.LS", "Auto.LS." & Screen_Detail.Current_Task)
                Detailed_Quote &= "Auto.LS: Yes" & vbCrLf
            End If
            If Services_Checked(10) = True Then
                Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Bus.LS", "Bus.LS." & Screen_Detail.Current_Task)
                Detailed_Quote &= "Bus.LS: Yes" & vbCrLf
            End If
            If Services_Checked(8) = True Then
                Screen_Detail.Current_Task = IIf(Screen_Detail.Current_Task = "", "Res.LS", "Res.LS." & Screen_Detail.Current_Task)
                Detailed_Quote &= "Res.LS: Yes" & vbCrLf
            End If

            ' Messages and VI carry no charge and are appended after the priced services.
            If Services_Checked(13) = True Then
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "Msg", ".Msg")
                Detailed_Quote &= "Msg: Yes" & vbCrLf
            End If

            If Services_Checked(15) = True Then
                Screen_Detail.Current_Task &= IIf(Screen_Detail.Current_Task = "", "VI", ".VI")
                Detailed_Quote &= "VI: Yes" & vbCrLf
            End If

            'Somthing must be compatible
            'NO: Means that nothing is being done
            If Screen_Detail.Current_Task = "" Then
                ' If no service above produced a key, the task is rebuilt from Services_Initials
                ' for every checked index from 1 upward, so the task stays empty only when nothing
                ' is checked.
                Dim RCnt As Integer
                For RCnt = 1 To Services_Checked.GetUpperBound(0)
                    If Services_Checked(RCnt) = True Then
                        If Screen_Detail.Current_Task <> "" Then
                            Screen_Detail.Current_Task &= "."
                        End If
                        Screen_Detail.Current_Task &= Services_Initials(RCnt)
                    End If

                Next RCnt
            End If

        End With

        Return retFullCharge

    End Function

    ''' <summary>
    ''' Looks up a special vehicle price for CDU or Trunk tasks and returns its amount, or 0 when
    ''' none applies. It reads Current_Task, so that string has to be rebuilt by
    ''' Refresh__Screen_Price_Service for the result to reflect the current checks.
    ''' </summary>
    Private Function Refresh__Screen_Price_SVP() As Double

        ' Selected_SVP is cleared first, so it stays 0 unless a record matches below.
        Selected_SVP = 0

        'Only certain services will be applicable for SVP
        If Screen_Detail.Current_Task.Contains("CDU") = True Or Screen_Detail.Current_Task.Contains("Trunk") Then
            ' Without a specific make, no SVP record is considered at all.
            If Me.cmbMake.Text <> "" And Me.cmbMake.Text <> "*ALL*" Then
                Dim SVP_Cnt As Integer 'this will tell us what SVP Record we're on, if we select one, this will also tell us which one we selected
                'We selected our location before getting here... sure hope that's true
                For SVP_Cnt = 1 To SVP.GetUpperBound(0)
                    ' Records are scanned from index 1 up, and the first one that passes every
                    ' filter is used. Unnamed records are skipped.
                    If SVP(SVP_Cnt).SVP_Name = "" Then GoTo NextSVP
                    'Eliminate certain parameters
                    If SVP(SVP_Cnt).Loc_ID <> Locs.Location(Selected_Location).ID_Num Then GoTo NextSVP
                    ' Each blank Make or Model, and each zero year bound, acts as a wildcard for
                    ' that field. Make and model compare without regard to case.
                    If SVP(SVP_Cnt).Make <> "" Then
                        If SVP(SVP_Cnt).Make.ToUpper <> Me.cmbMake.Text.ToUpper Then GoTo NextSVP
                    End If
                    'Model WILL be specific (if necessary)
                    If SVP(SVP_Cnt).Model <> "" Then
                        'Look for the end of the model (remember to strip off the comments).  If applicatble, add the comments to a list.
                        If InStr(Me.cmbModel.Text, "--") > 0 Then
                            ' Cuts the model at "--" so trailing comments are ignored. Trim also
                            ' drops the space before it, so "Civic -- note" gives "Civic".
                            If SVP(SVP_Cnt).Model.ToUpper <> Mid(Me.cmbModel.Text, 1, InStr(Me.cmbModel.Text, "--") - 1).Trim.ToUpper Then GoTo NextSVP
                        Else
                            ' A model typed without "--" is only trimmed before the comparison.
                            If SVP(SVP_Cnt).Model.ToUpper <> Me.cmbModel.Text.Trim.ToUpper Then GoTo NextSVP
                        End If
                    End If
                    If SVP(SVP_Cnt).Year_Start > 0 Then
                        ' Val returns 0 for a blank or non-numeric year, so any record with a
                        ' start year rejects that call.
                        If Val(Me.txtCarYear.Text) < SVP(SVP_Cnt).Year_Start Then GoTo NextSVP
                    End If
                    If SVP(SVP_Cnt).Year_End > 0 Then
                        If Val(Me.txtCarYear.Text) > SVP(SVP_Cnt).Year_End Then GoTo NextSVP
                    End If

                    ' Selected_SVP holds the matching record's index so other code can tell which
                    ' record was applied.
                    Selected_SVP = SVP_Cnt

                    'Adjust Price --- ADD/SUBTRACT on the fly

                    Detailed_Quote &= "SVP: +" & SVP(SVP_Cnt).Amt & vbCrLf

                    Return SVP(SVP_Cnt).Amt
NextSVP:
                Next SVP_Cnt

            End If
        End If
        ' 0 is returned when the task is not CDU or Trunk, when no make is set, or when no record
        ' matches.
        Return 0
    End Function

    ''' <summary>
    ''' Adds the out-of-area charge held in p_OOA to Amt. p_OOA is a form field, so a value set by
    ''' an earlier call still applies when the zone block below is skipped.
    ''' </summary>
    Private Sub Refresh__Screen_Apply_OOA(ByRef Amt As Double)

        'OUT OF AREA-------------
        If Locs.Location(Me.Selected_Location).Req_Zones = True AndAlso Me.cmbZone.Visible = True Then
            ' The zone check runs only when the location requires zones and the zone box is on
            ' screen.
            If Refresh__Screen_Check_Zone() = False Then
                Me.lblPriceQ.Text = "No Zone"
                ' A new call with no valid zone leaves without adding any OOA. Other call types
                ' still fall through and add the current p_OOA.
                If Screen_Detail.CallType = CallTypes.New_Call Then Exit Sub
            Else
                ' Selected_Zone = -1 takes the area's own OOA charge. An existing call then
                ' overrides it with the OOA stored on that call, so saved calls keep their
                ' original charge.
                If Selected_Zone = -1 Then p_OOA = Locs.Area(Selected_Area).OOA_Charge
                If (Me.Screen_Detail.CallType <> frm_CallScreen_New.CallTypes.New_Call) Then p_OOA = Me.Screen_Detail.CallInfo.OOA
                Me.lblOOA.Text = String.Format("{0:c}", p_OOA)
            End If

        End If

        ' Only positive charges are added and listed in the quote.
        If p_OOA > 0 Then
            Detailed_Quote &= "OOA: +" & p_OOA & vbCrLf
            Amt += p_OOA
        End If
    End Sub

    ''' <summary>
    ''' Applies at most one discount to Amt. A checked manual discount from lvDiscounts takes
    ''' priority; only when none is applied does the selected promotion discount apply.
    ''' </summary>
    Private Sub Refresh__Screen_Apply_Discount(ByRef Amt As Double)
        'Check to see if a discount button has already been pressed

        Discount_Used = False
        ' Only the first checked item is used. The outer Exit For ends the scan even when that
        ' item's title matches none of the location's ten discounts, and in that case
        ' Discount_Used stays False and the promotion can still apply.
        For CNT As Integer = 0 To lvDiscounts.Items.Count - 1
            If lvDiscounts.Items(CNT).Checked = True Then

                For X As Integer = 1 To 10
                    If Locs.Location(Me.Selected_Location).Discount(X).Title = lvDiscounts.Items(CNT).Text Then
                        ' An amount without "%" is a flat deduction, so "5" takes 5 off.
                        If InStr(Locs.Location(Me.Selected_Location).Discount(X).Amount, "%") = 0 Then
                            Amt -= Val(Locs.Location(Me.Selected_Location).Discount(X).Amount)
                            Detailed_Quote &= "Discount: " & Locs.Location(Me.Selected_Location).Discount(X).Amount & vbCrLf

                        Else
                            ' A percent amount reduces Amt by that share of itself: "15%" on 60
                            ' takes off 9, leaving 51.
                            Amt -= Val(Locs.Location(Me.Selected_Location).Discount(X).Amount) * 0.01 * Amt
                            Detailed_Quote &= "Discount: " & Locs.Location(Me.Selected_Location).Discount(X).Amount & vbCrLf
                        End If
                        Discount_Used = True
                        Exit For
                    End If
                Next X
                Exit For

            End If
        Next CNT

        'selected manual discounts bypass promotion discounts for sale reps

        'Check to see if a promotion discount is activated
        If Discount_Used = False Then
            ' AutoNum > 0 marks that a promotion is selected.
            If Discount__Selected.AutoNum > 0 Then
                Discount_Used = True
                ' A percent takes priority over the amount fields: 10% of 55 leaves 49.5.
                If Discount__Selected.Adjust_Percent > 0 Then
                    Amt -= Amt * Discount__Selected.Adjust_Percent * 0.01
                    Detailed_Quote &= "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Percent & "%)" & vbCrLf
                ElseIf Discount__Selected.Amt_as_Base = True Then
                    ' A base-amount promotion replaces the price outright and resets
                    ' Detailed_Quote to this single line, dropping the earlier service, OOA and
                    ' account lines.
                    Amt = Discount__Selected.Adjust_Amount
                    Detailed_Quote = "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Amount.ToString("c") & ")" & vbCrLf
                Else
                    Amt -= Discount__Selected.Adjust_Amount
                    Detailed_Quote &= "S Discount: " & Discount__Selected.Title & " (" & Discount__Selected.Adjust_Amount.ToString("c") & ")" & vbCrLf

                End If
            End If
        End If

        If Discount_Used = True Then
            ' Rounds to two decimals by formatting to a string and converting back, so 49.505 is
            ' stored as 49.51 (or 49.5 by banker's rounding, depending on the value).
            Amt = Amt.ToString("##########0.00")
        End If
    End Sub

    ''' <summary>
    ''' Refills lvAreas with the areas that pass the name, sub-area letter, state, location and
    ''' area-code filters. Each surviving index goes to Refresh__SubAreas_Insert.
    ''' </summary>
    Private Sub Refresh__SubAreas()
        Dim Cnt As Integer
        ' Column 3 is the state column that Refresh__SubAreas_Insert fills.
        lvAreas.Columns(3).TextAlign = HorizontalAlignment.Left
        Dim CNT2 As Integer
        Dim FILTER_UseState As Boolean
        Dim FILTER_UseLocation As Boolean
        Dim FILTER_UseSubitem As Boolean
        Dim FILTER_Sname As String
        Dim FilterSubitem As Boolean

        ' Every filter is off while its combo still shows its placeholder text ("Sub Areas",
        ' "State" or "Location") or the prefix box is empty.
        Try


            'Default to showing stuff
            'For FILTER
            FILTER_Sname = Me.txtArea.Text.ToUpper 'We want to see where this text is REGARDLESS of whether it is a starting character or not
            'For of the other filters
            FILTER_UseState = False
            FILTER_UseLocation = False
            FILTER_UseSubitem = False
            FilterSubitem = False


            If Me.cmbFilter_SubArea.Text <> "Sub Areas" Then
                FILTER_UseSubitem = True
            End If

            If Me.cmbFilter_State.Text <> "State" Then
                FILTER_UseState = True
            End If

            If Me.cmbFilter_Location.Text <> "Location" Then
                FILTER_UseLocation = True
            End If

            ' The prefix box only switches the filter on; the match itself uses
            ' Screen_Detail.SubArea_Filter.
            If Me.txtPrefix.Text <> "" Then
                FilterSubitem = True
            End If


            ' BeginUpdate stops redraws while the list is rebuilt, so EndUpdate must run on both
            ' the normal and the error path.
            Me.lvAreas.BeginUpdate()
            Me.lvAreas.Items.Clear()


            'Now ran the sub areas
            For Cnt = 0 To Locs.Area.Count - 1
                'If there are no characters, then we move on
                If Locs.Area(Cnt).Area_Name = "" Then GoTo NextCount
                'We want to see if the txtbox matches the beginning of the sub area
                If Locs.Area(Cnt).Area_Name.ToUpper.IndexOf(FILTER_Sname) <> -1 Then
                    'Check the next filter if there is one
                    If FILTER_UseSubitem = True Then
                        '1. The checking
                        If Locs.Area(Cnt).Area_Name(0) <> Me.cmbFilter_SubArea.Text Then GoTo NextCount
                    End If
                    If FILTER_UseState = True Then
                        ' The state code is taken as the text before the first space in the combo.
                        ' The text must contain a space; otherwise Substring throws and the Catch
                        ' handles it.
                        Dim FilterStateName As String = Me.cmbFilter_State.Text.Substring(0, Me.cmbFilter_State.Text.IndexOf(" "))
                        If Locs.Area(Cnt).State_Initial.ToUpper <> FilterStateName.ToUpper Then GoTo NextCount
                    End If
                    ' The location filter compares names, not IDs. An area whose location points
                    ' to a parent location is matched by the parent's name instead of its own.
                    If FILTER_UseLocation = True Then
                        'If there is no ID pointer, just use what is already there
                        If Locs.Location(Locs.Area(Cnt).Location_Pointer).Location_Pointer > 0 Then
                            ' This is a linear search of locations from index 1 for the parent ID.
                            ' If it runs past the upper bound, no parent was found and the area is
                            ' skipped.
                            For CNT2 = 1 To Locs.Location.GetUpperBound(0)
                                If Locs.Location(CNT2).ID_Num = Locs.Location(Locs.Area(Cnt).Location_Pointer).Location_Pointer Then Exit For
                            Next CNT2
                            'No ID number, means this sub area belongs to a satellite, which we are not looking for RIGHT NOW
                            If CNT2 > Locs.Location.GetUpperBound(0) Then GoTo NextCount
                            If Locs.Location(CNT2).Loc_Name <> Me.cmbFilter_Location.Text Then GoTo NextCount
                        Else
                            If Locs.Location(Locs.Area(Cnt).Location_Pointer).Loc_Name <> Me.cmbFilter_Location.Text Then GoTo NextCount
                        End If
                    End If
                    'Filter by special characters
                    If FilterSubitem = True Then
                        '1. The checking
                        'Find the string that is used to qualify the Sub Area suffix
                        If Locs.Location(Locs.Area(Cnt).Location_Pointer).Area_Codes.IndexOf(Me.Screen_Detail.SubArea_Filter) = -1 Then GoTo NextCount
                    End If
                Else
                    ' The name filter is a case-insensitive "contains" test, so an empty text box
                    ' matches every named area.
                    GoTo NextCount
                End If

                ' Reached only when every active filter passed; each GoTo NextCount skips this
                ' insert.
                Refresh__SubAreas_Insert(Cnt)
NextCount:
            Next Cnt
            Me.lvAreas.EndUpdate()
        Catch ex As Exception
            ' EndUpdate here keeps the list drawable after an error. The message box shows the
            ' loop index that was reached when the error occurred.
            Me.lvAreas.EndUpdate()
            MsgBox(Cnt)
            Local_Report_Error(ex, "Call Screen", "Refresh Sub Areas at ?")
        End Try

    End Sub

    ''' <summary>
    ''' Builds one lvAreas row for Locs.Area(i). The columns are: name, location, cover type, state,
    ''' area codes and region number.
    ''' </summary>
    Private Sub Refresh__SubAreas_Insert(ByVal i As Integer)
        'Extra information should be inserted here
        Dim LVI As System.Windows.Forms.ListViewItem
        With Locs.Area(i)

            'Add sub areas to list
            LVI = New System.Windows.Forms.ListViewItem(.Area_Name)

            'Location
            LVI.SubItems.Add(.Location_Name)

            'Area Type
            Select Case .CoverType
                ' Cover types 0 to 5 each add a column. Any other value adds nothing, which shifts
                ' the later values one column to the left.
                Case 0 'All Areas
                    LVI.SubItems.Add("")
                Case 1 'Daytime Only
                    LVI.SubItems.Add("Daytime Only")
                Case 2 'Nightime Only
                    LVI.SubItems.Add("Nighttime Only")
                Case 3 'Do not cover
                    LVI.SubItems.Add("Do Not Cover")
                Case 4 'Ask if able
                    LVI.SubItems.Add("Ask If Able")
                Case 5 'No RC, Intitials only
                    LVI.SubItems.Add("No Lannotia/Cash Only")
            End Select

            'State
            LVI.SubItems.Add(Refresh__SubAreas_Insert_StateName(Refresh__SubAreas_Insert_StateID(i)) & "  ( " & Refresh__SubAreas_Insert_StateID(i) & " )")

            'Area Code
            LVI.SubItems.Add(Locs.Location(.Location_Pointer).Area_Codes)

            'Region #
            LVI.SubItems.Add(.Location_Num.ToString("000.0"))

            ' Areas flagged as duplicates are shown in red; Location_Num above is formatted so
            ' that 7 reads "007.0".
            If .Dup = True Then LVI.BackColor = Color.Red
            lvAreas.Items.Add(LVI)
        End With

    End Sub

#End Region

End Class

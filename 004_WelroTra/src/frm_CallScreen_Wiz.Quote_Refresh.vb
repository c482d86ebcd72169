' Recomputes the call screen's service quote whenever vehicle, tire, jump-start, lock-pick or year
' inputs change, and also tidies the year and callback-number fields. Each input handler updates
' its own prompts and then calls Refresh__Quote, which resets the shared Quoted_* fields and runs
' the validator of each checked service. A validator returns an empty string after setting
' Quoted_Charge, or a comma-joined list of missing items that stops the run. Account overrides for
' ETA and charge are then applied, discounts are taken off the sum, and the result goes to
' buttQuote or the missing list to quote_label2. Refresh__Quote does nothing until
' Selected_Location is set and Selected_TC is a used time code, as picked by Collect_TimeCode.
Imports System.Windows
Imports Janus.Windows.GridEX
Imports Microsoft.VisualBasic.FileIO
Imports registration.mod_calc
Imports System.Net.WebRequestMethods
Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_Wiz
    Inherits Form

    Private Sub cmbCarModel_KeyUp(sender As Object, e As KeyEventArgs) _
        Handles cmbCarModel.KeyUp, ge_cmbCarModel.KeyUp

        ' Backspace and Delete are skipped so that erasing text is not immediately re-completed
        ' with the same suggestion.
        If sender.Text <> "" AndAlso e.KeyCode <> Windows.Forms.Keys.Back AndAlso e.KeyCode <> Windows.Forms.Keys.Delete Then
            Dim i As Long, k As Long
            For i = 0 To sender.Items.Count - 1
                ' InStr returning 1 means the item starts with the typed text, ignoring case, and
                ' the first such item wins. Typing "Civ" with item "Civic" gives k = 3, so the
                ' text becomes "Civic" with "ic" selected and the next keystroke replaces the
                ' suggestion.
                If InStr(1, sender.Items(i), sender.Text, vbTextCompare) = 1 Then
                    k = sender.SelectionStart
                    sender.Text = sender.Items(i)
                    sender.SelectionStart = k
                    sender.SelectionLength = Len(sender.Text) - k
                    Exit For
                End If
            Next i
            i = 0
            k = 0
        End If
    End Sub

    Private Sub cmbCarModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCarModel.SelectedIndexChanged
        ' Only user-driven changes re-quote; changing the model from code while the combo lacks
        ' focus leaves the quote alone.
        If cmbCarModel.Focused Then
            ' Greys out the vehicle prompt once year, make, model and colour are all filled and
            ' the make is not the "*ALL*" placeholder.
            If txtCarYear.Text <> "" And cmbCarMake.Text <> "" And cmbCarModel.Text <> "" And cmbCarMake.Text <> "*ALL*" And cmbCarColor.Text <> "" Then quote_label3.Enabled = False

            ' Model entries in the form "Model -- Make" also set the make: for "Civic -- Honda"
            ' the "--" is at 7, Mid from 9 gives " Honda" and Trim leaves "Honda".
            If InStr(cmbCarModel.Text, "--") <> 0 Then
                cmbCarMake.Text = Trim(Mid(cmbCarModel.Text, InStr(cmbCarModel.Text, "--") + 2))
            End If

            Refresh__Quote()
        End If
    End Sub


#Region "Tire"

    Private Sub rbTire_GoodSpare_Yes_CheckedChanged(sender As Object, e As EventArgs) _
        Handles rbTire_GoodSpare_Yes.CheckedChanged, rbTire_GoodSpare_No.CheckedChanged
        ' Once either spare answer is chosen the question label is greyed out.
        tire_lbl1.Enabled = False

        If rbTire_GoodSpare_No.Checked Then
            ' A missing spare shows the button for closing the quote on that ground.
            buttCloseQuote_NoSpare.Visible = True
        Else
            buttCloseQuote_NoSpare.Visible = False
        End If

        Refresh__Quote()
    End Sub

    Private Sub rbTire_CusLug_Yes_CheckedChanged(sender As Object, e As EventArgs) _
        Handles rbTire_CusLug_Yes.CheckedChanged, rbTire_CusLug_No.CheckedChanged
        ' The lug-key question and its panel only appear when custom lugs are present.
        tire_lbl2.Enabled = False

        If rbTire_CusLug_Yes.Checked Then
            tire_lbl3.Visible = True
            pTire_CusLugKey.Visible = True
        Else
            tire_lbl3.Visible = False
            pTire_CusLugKey.Visible = False
            ' Hiding the key panel also hides the no-key close button, so it cannot linger after
            ' the answer changes to no custom lugs.
            buttCloseQuote_NoLugKey.Visible = False
        End If

        Refresh__Quote()
    End Sub

    Private Sub rbTire_CusLugKey_Yes_CheckedChanged(sender As Object, e As EventArgs) _
        Handles rbTire_CusLugKey_Yes.CheckedChanged, rbTire_CusLugKey_No.CheckedChanged
        tire_lbl3.Enabled = False

        ' Having no key for the custom lugs offers the close-quote button for that case.
        If rbTire_CusLugKey_No.Checked Then
            buttCloseQuote_NoLugKey.Visible = True
        Else
            buttCloseQuote_NoLugKey.Visible = False
        End If

        Refresh__Quote()
    End Sub

#End Region


#Region "SVP Calc"


    ''' <summary>
    ''' Matches the vehicle against SVP_OLD entries for the current location. A blank Make or Model
    ''' matches any, make is compared without case, the model is taken from the text before "--"
    ''' when present, and a Year_Start or Year_End of 0 leaves that side open. The loop does not
    ''' stop on a match, so the last matching entry sets Selected_SVP and Quoted_SVP.
    ''' </summary>
    Private Sub Refresh__SVP_Charge()

        '! SVP is only applicable with CDU
        ' Only do this calc if the services required are CDU
        If quote_cbCDU.Checked AndAlso cmbCarMake.Text <> "" And cmbCarMake.Text <> "*ALL*" Then

            Dim i As Integer
            ' Scanning starts at index 1, so entry 0 is never matched and a Selected_SVP of 0
            ' means no SVP applies.
            For i = 1 To SVP_OLD.GetUpperBound(0)
                ' If it finds an SVP for the location that matches

                If SVP_OLD(i).Loc_ID = Locs.Location(Selected_Location).ID_Num Then
                    If SVP_OLD(i).Make = "" OrElse SVP_OLD(i).Make.ToUpper = cmbCarMake.Text.ToUpper Then
                        ' Make Matches

                        If SVP_OLD(i).Model <> "" Then
                            If InStr(cmbCarModel.Text, "--") > 0 Then
                                ' Takes the text before "--". For "Civic -- Honda", "--" is at 7,
                                ' so Mid(…, 1, 6) trimmed gives "Civic".
                                If SVP_OLD(i).Model.ToUpper = Mid(cmbCarModel.Text, 1, InStr(cmbCarModel.Text, "--") - 1).Trim.ToUpper Then
                                    ' Model Matches
                                Else
                                    Continue For    ' look at the next SVP
                                End If

                            Else
                                If SVP_OLD(i).Model.ToUpper = cmbCarModel.Text.Trim.ToUpper Then
                                    ' Model Matches
                                Else
                                    Continue For    ' look at the next SVP
                                End If
                            End If
                        End If

                        ' Val turns "?" or blank into 0, which only passes when no start year is
                        ' set.
                        If SVP_OLD(i).Year_Start > 0 AndAlso Val(txtCarYear.Text) < SVP_OLD(i).Year_Start Then
                            Continue For    ' Don't match
                        End If

                        If SVP_OLD(i).Year_End > 0 AndAlso Val(txtCarYear.Text) > SVP_OLD(i).Year_End Then
                            Continue For    ' don't match
                        End If

                        ' If get this far, then the SVP matches
                        Selected_SVP = i
                        Quoted_SVP = SVP_OLD(i).Amt

                    End If
                End If
            Next i

        End If
    End Sub

#End Region

    Private Sub Refresh__Quote()

        ' With no location or an unused time code the screen keeps whatever quote it showed
        ' before.
        If Selected_Location = 0 OrElse Selected_TC.Used = False Then Exit Sub

        dFinalCharge = 0
        Selected_SVP = 0
        Quoted_SVP = 0
        ' The out-of-area charge comes from the selected area and is added to every quote unless
        ' an account without Show_Charge zeroes it.
        Quoted_OOA = Locs.Area(Selected_Area).OOA_Charge

        Dim t_ETA As String = Selected_TC.ETA
        Dim s As String = ""


        ' Services are checked in a fixed order, and the first one with missing answers jumps to
        ' Quote_End, so later services are not validated. Each passing service overwrites
        ' Quoted_Charge, so with several checked the last one's rate is used.
        If quote_cbCDU.Checked Then
            s = Refresh_Qoute__CDU()

            If s <> "" Then GoTo Quote_End
        End If

        ' JUMP START
        If quote_cbJump.Checked Then
            s = Refresh_Quote__Jump()

            If s <> "" Then GoTo Quote_End
        End If

        ' TIRE
        If quote_cbTire.Checked Then
            s = Refresh_Quote__Tire()

            If s <> "" Then GoTo Quote_End
        End If

        ' AIR
        If quote_cbAir.Checked Then
            ' Air needs no answers and takes its rate straight from the time code.
            Quoted_Charge = Selected_TC.TC
            If s <> "" Then GoTo Quote_End
        End If

        ' GAS
        If quote_cbGas.Checked Then
            s = Refresh_Quote__Gas()

            If s <> "" Then GoTo Quote_End
        End If

        ' PICK
        If quote_cbPick.Checked Then
            s = Refresh_Quote__Pick()
            If s <> "" Then GoTo Quote_End
        End If


        If Selected_Account <> 0 Then
            t_ETA = Selected_TC.ETA_RC

            ' Selected_TimeCode is the 0-based slot from Collect_TimeCode, so adding 1 maps slot 0
            ' to ETA_TC1 and slot 4 to ETA_TC5. An empty account ETA keeps the ETA_RC value.
            Select Case Selected_TimeCode + 1
                Case 1 : If Acc.Accounts(Selected_Account).ETA_TC1 <> "" Then t_ETA = Acc.Accounts(Selected_Account).ETA_TC1
                Case 2 : If Acc.Accounts(Selected_Account).ETA_TC2 <> "" Then t_ETA = Acc.Accounts(Selected_Account).ETA_TC2
                Case 3 : If Acc.Accounts(Selected_Account).ETA_TC3 <> "" Then t_ETA = Acc.Accounts(Selected_Account).ETA_TC3
                Case 4 : If Acc.Accounts(Selected_Account).ETA_TC4 <> "" Then t_ETA = Acc.Accounts(Selected_Account).ETA_TC4
                Case 5 : If Acc.Accounts(Selected_Account).ETA_TC5 <> "" Then t_ETA = Acc.Accounts(Selected_Account).ETA_TC5
            End Select


            ' Accounts that show the charge add Val(Charge_Discount) to the quoted rate. Other
            ' accounts are billed a flat account rate, chosen for the first checked service in the
            ' order CDU, Jump, Tire, Air, Gas, Pick, with SVP and out-of-area cleared.
            If Acc.Accounts(Selected_Account).Show_Charge = True Then
                Quoted_Charge += Val(Acc.Accounts(Selected_Account).Charge_Discount)
            Else

                Quoted_SVP = 0
                Quoted_OOA = 0

                If quote_cbCDU.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_CDU
                ElseIf quote_cbJump.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_JS
                ElseIf quote_cbTire.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_Tire
                ElseIf quote_cbAir.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_Air
                ElseIf quote_cbGas.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_Gas
                ElseIf quote_cbPick.Checked = True Then
                    Quoted_Charge = Acc.Accounts(Selected_Account).Charge_LockPick
                End If
            End If
        Else
            ' Without an account, a quote is only shown if some service is ticked. Otherwise the
            ' sub exits, leaving the buttons and sQuoted_ETA as they were. quote_cbBat counts here
            ' although it has no validator.
            If quote_cbCDU.Checked = True Or quote_cbJump.Checked = True Or quote_cbTire.Checked = True Or quote_cbAir.Checked = True Or quote_cbGas.Checked = True Or quote_cbPick.Checked = True Or quote_cbBat.Checked = True Then
                ' Do Nothing, continue
            Else
                ' No Services are checked, so Exit Sub
                GoTo Quote_Exit
            End If
        End If


' Reached by falling through with s empty, or by a jump with the missing items in s, in which case
' the account adjustments above were skipped.
Quote_End:

        ' Percent signs are removed from the ETA text before it is shown and stored.
        t_ETA = t_ETA.Replace("%", "")

        If s = "" Then
            Dim fc As Double
            fc = Quoted_SVP + Quoted_Charge + Quoted_OOA

            If cbDiscount_EDU.Checked = True Then fc = 0
            If cbDiscount_EHU.Checked = True Then fc = 0
            If cbDiscount_FreePet.Checked = True Then fc = 0
            ' Per-police discount: with the location setting on, 10 is taken off (80 becomes 70),
            ' otherwise half (80 becomes 40). Any of the other ticked discounts makes the charge
            ' 0.
            If cbDiscount_PerPolice.Checked = True Then fc = IIf(Locs.Location(Selected_Location).Setting_Read(IDSS.Location.Loc_Settings.Pricing__Discount__Per_Police_10), fc - 10, fc - (fc * 0.5))
            If cbDiscount_Marked.Checked = True Then fc = 0
            dFinalCharge = fc

            buttNeedAddress.Visible = False

            ' Accounts without Show_Charge get a billing message with no price. The "Click Here"
            ' prompt is dropped when rbLocation is checked.
            If Selected_Account > 0 And Acc.Accounts(Selected_Account).Show_Charge Then
                buttQuote.Text = "The price will be " & String.Format("{0:c}", fc) & " and will take an estimated " & t_ETA & " depending on traffic." & IIf(rbLocation.Checked, "", " (Click Here if customer is interested)")
            ElseIf Selected_Account > 0 Then
                buttQuote.Text = "The account will be billed and will take an estimated " & t_ETA & " depending on traffic." & IIf(rbLocation.Checked, "", " (Click Here if customer is interested)")
            Else
                buttQuote.Text = "The price will be " & String.Format("{0:c}", fc) & " and will take an estimated " & t_ETA & " depending on traffic." & IIf(rbLocation.Checked, "", " (Click Here if customer is interested)")
            End If
            buttQuote.Visible = True
            buttQuote__Price.Visible = True
            buttQuote__ETA.Visible = True
            quote_label2.Visible = False

        ElseIf s = "Zone Selected" Then
            If pQuote.Visible = True Then
                buttNeedAddress.Visible = True
            End If
            quote_label2.Text = "Can not give quote until the following have been selected: " & s

            buttQuote.Visible = False
            buttQuote__Price.Visible = False
            buttQuote__ETA.Visible = False

        Else
            buttNeedAddress.Visible = False
            quote_label2.Text = "Can not give quote until the following have been selected: " & s

            buttQuote.Visible = False
            buttQuote__Price.Visible = False
            buttQuote__ETA.Visible = False

        End If


        ' The ETA is stored whether or not a quote could be given.
        sQuoted_ETA = t_ETA

Quote_Exit:
    End Sub


    Private Function Refresh_Quote__Pick() As String
        Dim s As String = ""

        ' Every validator appends each missing item followed by vbNewLine. Trim then removes the
        ' trailing break and the rest become commas, so "Good Spare" and "Custom Lugs" come out as
        ' "Good Spare,Custom Lugs".
        If Not (rbPick_Lic_Yes.Checked = True Or rbPick_Lic_No.Checked = True) Then
            s &= "Proof of ownership" & vbNewLine
        End If

        ' The zone is only required when the location needs zoning and it is not optional.
        ' "*Select*" is the combo's unselected placeholder.
        If Loc_Requires_Zoning = True AndAlso Loc_Optional_Zoning = False Then
            If cmbZone.Text = "*Select*" Then
                s &= "Zone Selected" & vbNewLine
            End If
        End If


        If s = "" Then
            Quoted_Charge = Selected_TC.LP
            ' Each lock beyond the first adds 10: three locks give LP + 20.
            Quoted_Charge += (CDbl(Val(cmbPick_Locks.Text)) - 1) * 10
            Return ""
        Else
            s = s.Trim
            s = s.Replace(vbNewLine, ",")
            Return s
        End If


    End Function

    Private Function Refresh_Quote__Gas() As String
        Dim s As String = ""

        ' Both a payer and either a gallon or a dollar amount must be given before the gas rate is
        ' used.
        If Not (gas_rbPay_Customer.Checked = True Or gas_rbPay_Account.Checked = True) Then
            s &= "Who Paying" & vbNewLine
        End If

        If txtGasGallons.Text = "" And txtGasDollars.Text = "" Then
            s &= "Gas or Cash" & vbNewLine
        End If


        If Loc_Requires_Zoning = True AndAlso Loc_Optional_Zoning = False Then
            If cmbZone.Text = "*Select*" Then
                s &= "Zone Selected" & vbNewLine
            End If
        End If


        If s = "" Then
            Quoted_Charge = Selected_TC.Gas
            Return ""
        Else
            s = s.Trim
            s = s.Replace(vbNewLine, ",")
            Return s
        End If



    End Function

    Private Function Refresh_Quote__Tire() As String
        Dim s As String = ""

        If Not (rbTire_GoodSpare_Yes.Checked = True Or rbTire_GoodSpare_No.Checked = True) Then
            s &= "Good Spare" & vbNewLine
        End If

        If Not (rbTire_CusLug_Yes.Checked = True Or rbTire_CusLug_No.Checked = True) Then
            s &= "Custom Lugs" & vbNewLine
        End If

        ' The key question is only required when custom lugs were answered yes, matching when its
        ' panel is visible.
        If (rbTire_CusLug_Yes.Checked = True) AndAlso Not (rbTire_CusLugKey_Yes.Checked = True Or rbTire_CusLugKey_No.Checked = True) Then
            s &= "Custom Lugs Key" & vbNewLine
        End If


        If Loc_Requires_Zoning = True AndAlso Loc_Optional_Zoning = False Then
            If cmbZone.Text = "*Select*" Then
                s &= "Zone Selected" & vbNewLine
            End If
        End If


        If s = "" Then
            Quoted_Charge = Selected_TC.JS
            Return ""

        Else
            s = s.Trim
            s = s.Replace(vbNewLine, ",")
            Return s
        End If

    End Function

    Private Function Collect_TimeCode() As Boolean

        Dim tc As Integer = 0

        For tc = 0 To 4
            ' The day's time-code set is chosen through the location's TC_Day table, indexed by
            ' Weekday (1 for Sunday to 7 for Saturday). The first used slot whose window contains
            ' the current time, shifted by the location and configured time-zone offsets, is
            ' taken.
            With Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime)))
                If .TC(tc).Used = True Then
                    If Time_Within(NowTime, .TC(tc).Time_Starts, .TC(tc).Time_Ends, Locs.Location(Selected_Location).TimeAdj + My_Settings.Time_Zone) = True Then
                        Exit For
                    End If
                End If
            End With
        Next

        ' A For loop that finds no slot leaves tc at 5, one past the last slot. Selected_TC is
        ' then cleared, which makes Refresh__Quote exit until a time code is found.
        If tc = 5 Then
            Selected_TC = Nothing

            MsgBox("Timecode not found")
            Return False
        End If

        Selected_TC = Locs.TimeCode(Locs.Location(Selected_Location).TC_Day(Weekday(NowTime))).TC(tc)
        ' Saved as 0 to 4 and used by Refresh__Quote to pick the account's ETA_TC1 to ETA_TC5.
        Selected_TimeCode = tc

        Return True

    End Function

    Private Function Refresh_Quote__Jump() As String
        Dim s As String = ""

        If Not (rbJS_Lights_Yes.Checked = True Or rbJS_Lights_No.Checked = True) Then
            s &= "Lights Working" & vbNewLine
        End If


        If Loc_Requires_Zoning = True AndAlso Loc_Optional_Zoning = False Then
            If cmbZone.Text = "*Select*" Then
                s &= "Zone Selected" & vbNewLine
            End If
        End If


        If s = "" Then
            Quoted_Charge = Selected_TC.JS
            Return ""

        Else
            s = s.Trim
            s = s.Replace(vbNewLine, ",")
            Return s
        End If

    End Function

    ''' <summary>
    ''' Besides the vehicle details and key location, the CDU check may add a special vehicle price
    ''' before setting the CDU rate.
    ''' </summary>
    Private Function Refresh_Qoute__CDU() As String
        Dim s As String = ""

        ' Make
        If cmbCarMake.Text = "" Or cmbCarMake.Text = "*ALL*" Then
            s &= "Vehicle Make" & vbNewLine
        End If

        ' Model
        If cmbCarModel.Text = "" Then
            s &= "Vehicle Model" & vbNewLine
        End If

        ' Year
        If txtCarYear.Text = "" Then
            s &= "Vehicle Year" & vbNewLine
        End If

        ' Key Location
        If lblKeyLocation.Text = "" Then
            s &= "Key Location" & vbNewLine
        End If

        If Loc_Requires_Zoning = True AndAlso Loc_Optional_Zoning = False Then
            If cmbZone.Text = "*Select*" Then
                s &= "Zone Selected" & vbNewLine
            End If
        End If

        If s = "" Then
            ' Make Check is good, so we can look for SVP
            Dim i As Integer
            For i = 1 To SVP_OLD.GetUpperBound(0)
                ' If it finds an SVP for the location that matches

                If SVP_OLD(i).Loc_ID = Locs.Location(Selected_Location).ID_Num Then

                    ' Unlike Refresh__SVP_Charge, the year bounds are compared directly with no
                    ' open-ended 0, and make and model are compared exactly, case included. The
                    ' first match ends the search.
                    If Val(txtCarYear.Text) > SVP_OLD(i).Year_End Then
                        Continue For    ' don't match
                    End If

                    If Val(txtCarYear.Text) < SVP_OLD(i).Year_Start Then
                        Continue For    ' Don't match
                    End If

                    ' Make
                    If cmbCarMake.Text = SVP_OLD(i).Make Then
                        ' Make Matches

                        ' Model
                        If SVP_OLD(i).Model = "" OrElse SVP_OLD(i).Model = cmbCarModel.Text Then
                            ' Model Matches
                            Selected_SVP = i
                            Quoted_SVP = SVP_OLD(i).Amt
                            Exit For
                        Else
                            Continue For    ' look at the next SVP
                        End If


                    End If


                End If


            Next i

            ' The base CDU rate is set whether or not an SVP matched; the SVP is added separately
            ' in the final sum.
            Quoted_Charge = Selected_TC.CDU

            Return ""

        Else
            s = s.Trim
            s = s.Replace(vbNewLine, ",")
            Return s
        End If


    End Function

    Private Sub txtCarYear_Leave(sender As Object, e As EventArgs) _
        Handles txtCarYear.Leave, ge_txtYear.Leave
        ' "u", "uk" and "?" in any case are stored as "?" to mark an unknown year.
        If sender.Text.ToLower = "u" Or sender.Text.ToLower = "uk" Or sender.Text = "?" Then
            sender.Text = "?"
        Else
            If Val(sender.Text) < 1000 Then
                ' Values under 1000 are short years: n becomes 2000 + n unless that passes the
                ' current year plus two, then 1900 + n. With Now.Year + 2 = 2030, "30" gives 2030
                ' and "31" gives 1931. A blank field has Val 0 and becomes "2000".
                If Val(sender.Text) + 2000 > Now.Year + 2 Then
                    sender.Text = Val(sender.Text) + 1900
                Else
                    sender.Text = Val(sender.Text) + 2000
                End If
            End If
        End If

        ' Years above 3000 are replaced with 2000.
        If Val(sender.Text) > 3000 Then sender.Text = "2000"

    End Sub

    Private Sub txtCarYear_TextChanged(sender As Object, e As EventArgs) Handles txtCarYear.TextChanged
        ' Only typing by the user re-quotes, but the vehicle prompt is checked on every change.
        If txtCarYear.Focused Then Refresh__Quote()

        If txtCarYear.Text <> "" And cmbCarMake.Text <> "" And cmbCarModel.Text <> "" And cmbCarMake.Text <> "*ALL*" And cmbCarColor.Text <> "" Then quote_label3.Enabled = False


    End Sub

    Private Sub rbJS_Lights_Yes_CheckedChanged(sender As Object, e As EventArgs) _
        Handles rbJS_Lights_Yes.CheckedChanged, rbJS_Lights_No.CheckedChanged
        ' Answering the lights question greys out its prompt before re-quoting.
        js_lbl1.Enabled = False

        Refresh__Quote()


    End Sub

    Private Sub rbPick_Lic_Yes_CheckedChanged(sender As Object, e As EventArgs) _
        Handles rbPick_Lic_Yes.CheckedChanged, rbPick_Lic_No.CheckedChanged
        lp_lbl1.Enabled = False

        ' Without proof of ownership, the close-quote button for that case is shown.
        If rbPick_Lic_No.Checked Then
            buttCloseQuote_Proof.Visible = True
        Else
            buttCloseQuote_Proof.Visible = False
        End If

        Refresh__Quote()
    End Sub

    Private Sub txtCB_Leave(sender As Object, e As EventArgs) Handles txtCB.Leave
        ' Seven characters become "123-4567" and ten become "123-456-7890". Any other length,
        ' including text already formatted, is left unchanged.
        If txtCB.Text.Length = 7 Then
            txtCB.Text = txtCB.Text.Substring(0, 3) & "-" & txtCB.Text.Substring(3)
        ElseIf txtCB.Text.Length = 10 Then
            txtCB.Text = txtCB.Text.Substring(0, 3) & "-" & txtCB.Text.Substring(3, 3) & "-" & txtCB.Text.Substring(6)
        End If

    End Sub
End Class

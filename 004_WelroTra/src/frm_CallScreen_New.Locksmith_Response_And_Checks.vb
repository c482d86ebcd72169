' Prices a residential locksmith rekey job for the call screen and turns the result into a
' dispatch message. It also holds the general checks that gate adding or closing a call, GPS
' capture, ETA text parsing and the schedule / call-back toggles. Radio-button and text-box
' handlers call Update_LS_Show_Price. It fills the form-level LS_ fields, then calls
' ls_Refresh__Msg, which builds its text only from those fields and the current controls.
' buttSubmit_Click copies that message into txtExtra and sets Schedule_Call and Call_Required,
' which Other__Check_Before_Add later requires for new locksmith calls.
Imports System.ComponentModel
Imports System.Net.Mime.MediaTypeNames
Imports Janus.Windows.GridEX


Partial Public Class frm_CallScreen_New
    Inherits Form

#Region "LOCKSMITH PRICING"
    ''' <summary>
    ''' These fields carry the last computed quote from Update_LS_Show_Price to ls_Refresh__Msg.
    ''' LS_PerKey is the keyhole charge (unit price times keyhole count), LS_Service the service
    ''' subtotal, LS_ExrtaKeys the extra-key cost and LS_Tax the rounded tax.
    ''' </summary>
    Dim LS_PerKey As Double
    Dim LS_Service As Double
    Dim LS_ExrtaKeys As Double
    Dim LS_Tax As Double
    Dim LS_Amt_Extra As Byte
    Dim LS_Amt_PerKey As Double
    ''' <summary>
    ''' Without a selected location nothing is shown or recalculated, so the message keeps whatever
    ''' was computed last.
    ''' </summary>
    Private Sub Update_LS_Show_Price()
        If IsNothing(Selected_Location) Then Exit Sub



        gbPriceQuoteC.Visible = True

        ' These defaults apply to every location except the two matched below, which overwrite
        ' them.
        Dim LS_Day_Outside As Double = 10
        Dim LS_Day_KeyHoleOut As Double = 14

        Dim LS_Day_CDU As Double = 0.08

        ' Base service prices, one of which is chosen by the p_TC case further down.
        Dim LocksOnly_Locked As Double = 45
        Dim LocksOnly_Unlocked As Double = 55
        Dim LocksOnly_BrokenKey As Double = 65

        Dim LocksOnly_DayOutside As Double = 55

        Dim LocksOnly_KeyHole As Double = 55

        Dim LS_Night_CDU As Double = 0
        Dim LS_Night_Outside As Double = 2
        Dim LS_Night_KeyHoleOut As Double = 4


        Dim LS_Day_PerKey As Double = 2
        Dim LS_Night_PerKey As Double = 2
        Dim LS_Amt_Extra_Def As Byte = 2
        Dim LS_Amt_Extra_Price As Double = 2


        ' Starts at zero so that locations without an adjustment add nothing when question 3 is
        ' answered Yes.
        Dim RES_OOA__FEE As Double = 0

        'OOA ADJUSTMENTS

        If Selected_Location.Loc_Name = "Sacramento" Or Selected_Location.Loc_Name = "Placer" Then
            ' Sacramento and Placer use a flat 45 fee and zero tax, so LS_Day_CDU of 0 makes
            ' U_Tot_Tax 0 whatever the subtotal.
            LS_Day_Outside = 14
            LS_Day_KeyHoleOut = 18
            LS_Day_CDU = 0

            LocksOnly_Locked = 55
            LocksOnly_Unlocked = 65
            LocksOnly_BrokenKey = 85
            LocksOnly_DayOutside = 65
            LocksOnly_KeyHole = 65


            LS_Night_CDU = 0
            LS_Night_Outside = 2
            LS_Night_KeyHoleOut = 6

            LS_Day_PerKey = 2
            LS_Night_PerKey = 2
            LS_Amt_Extra_Def = 3
            LS_Amt_Extra_Price = 2

            RES_OOA__FEE = 45

        ElseIf (Selected_Location.Loc_Name = "Lafayette Locksmith") Then

            LS_Day_Outside = 10
            LS_Day_KeyHoleOut = 14

            LS_Day_CDU = 0.08

            LocksOnly_Locked = 35
            LocksOnly_Unlocked = 45
            LocksOnly_BrokenKey = 55

            LocksOnly_DayOutside = 45

            LocksOnly_KeyHole = 45

            LS_Night_CDU = 0
            LS_Night_Outside = 2
            LS_Night_KeyHoleOut = 4

            LS_Day_PerKey = 2
            LS_Night_PerKey = 2
            LS_Amt_Extra_Def = 2
            LS_Amt_Extra_Price = 2



            ' For Lafayette the fee is the LP of the current time-code entry minus the base price
            ' for the same p_TC case. Adding it under a Yes to question 3 therefore brings the
            ' service to LP plus p_OOA. For example, LP 80 with p_TC 1 gives 80 - 35 = 45, and the
            ' service becomes 35 + 45 + p_OOA.
            Select Case p_TC
                Case Is = 0
                    ' The time-code table is picked by TC_Day for the weekday of NowTime, so the
                    ' fee can differ by day of the week.
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_KeyHole
                Case Is = 1
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_Locked
                Case Is = 2
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_Unlocked
                Case Is = 3
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_BrokenKey
                Case Is = 4
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_DayOutside
                Case Is = 5
                    RES_OOA__FEE = Locs.TimeCode(Selected_Location.TC_Day(DateAndTime.Weekday(NowTime))).TC(p_TC).LP - LocksOnly_KeyHole
            End Select

        End If

        Dim U_Tot_Price As Double = 0
        Dim U_Tot_Tax As Double = 0
        Dim U_SubTot_Price As Double = 0
        Dim U_SubTot_Unit_Price As Double = 0
        ' Reset before recomputing so the message never shows an extra-key amount from an earlier
        ' pass.
        LS_ExrtaKeys = 0

        ' The extra-key charge uses the typed count from txtLSExtraCount, while lblLSExtraCount
        ' only displays LS_Amt_Extra_Def.
        LS_Amt_PerKey = LS_Amt_Extra_Price
        ' Val yields a Double that is held to 0 to 255 so the extra-key count fits a Byte.
        LS_Amt_Extra = CType(Math.Max(0, Math.Min(255, Val(txtLSExtraCount.Text))), Byte)
        lblLSExtraCount.Text = CStr(LS_Amt_Extra_Def)
        lblLSExtraPer.Text = String.Format("{0:c}", LS_Amt_Extra_Price)

        ' p_TC picks the base service price and the starting per-keyhole price. A value outside 0
        ' to 5 leaves both at 0. Cases 0 and 5 give the same pair.
        Select Case p_TC
            Case Is = 0
                U_SubTot_Price = LocksOnly_KeyHole
                U_SubTot_Unit_Price = LS_Night_PerKey

            Case Is = 1
                U_SubTot_Price = LocksOnly_Locked
                U_SubTot_Unit_Price = LS_Night_CDU

            Case Is = 2

                U_SubTot_Price = LocksOnly_Unlocked
                U_SubTot_Unit_Price = LS_Night_Outside

            Case Is = 3

                U_SubTot_Price = LocksOnly_BrokenKey
                U_SubTot_Unit_Price = LS_Night_KeyHoleOut
            Case Is = 4
                U_SubTot_Price = LocksOnly_DayOutside
                U_SubTot_Unit_Price = LS_Day_PerKey
            Case Is = 5
                U_SubTot_Price = LocksOnly_KeyHole
                U_SubTot_Unit_Price = LS_Night_PerKey

        End Select

        ' p_OOA is added to the service before the question 3 fee, so it is lost again if question
        ' 3 is unanswered.
        U_SubTot_Price += CDbl(p_OOA)

        ' A Yes to question 2 adds the outside rate and a No adds the keyhole-out rate. If neither
        ' is chosen, the per-keyhole price is forced to 0 and keyholes cost nothing.
        If rbLS_Res_Q2_Yes.Checked Then
            U_SubTot_Unit_Price += LS_Day_Outside


        ElseIf rbLS_Res_Q2_No.Checked Then
            U_SubTot_Unit_Price += LS_Day_KeyHoleOut
        Else
            U_SubTot_Unit_Price = 0

        End If

        ' A Yes to question 3 adds the location fee and a No adds nothing. If neither is chosen,
        ' the whole service subtotal, including p_OOA, becomes 0.
        If (rbLS_Res_Q3_Yes.Checked) Then
            U_SubTot_Price += RES_OOA__FEE
        ElseIf rbLS_Res_Q3_No.Checked Then
            U_SubTot_Price += 0
        Else
            U_SubTot_Price = 0
        End If



        lblLSService.Text = String.Format("{0:c}", U_SubTot_Price)
        lblLSKeyHole.Text = String.Format("{0:c}", U_SubTot_Unit_Price)

        ' For example, an extra-key count of 3 at 2 each gives 6.
        LS_ExrtaKeys = LS_Amt_Extra * LS_Amt_PerKey

        lblKeyHoles.Text = CStr(Val(txtLSKeyHole.Text))
        ' Val returns 0 for empty or non-numeric text, so the keyhole part drops out. Sacramento
        ' example: p_TC 1, Q2 Yes, Q3 Yes, p_OOA 0 gives service 55 + 45 = 100 and unit 0 + 14 =
        ' 14. With 3 keyholes that is 100 + 42 = 142.
        U_Tot_Price = U_SubTot_Price + (U_SubTot_Unit_Price * Val(txtLSKeyHole.Text))

        LS_PerKey = (U_SubTot_Unit_Price * (Val(txtLSKeyHole.Text)))
        LS_Service = U_SubTot_Price

        ' Continuing the example, 2 extra keys at 2 each give 142 + 4 = 146 before tax.
        U_Tot_Price = U_Tot_Price + LS_ExrtaKeys

        ' Tax is the pre-tax total times LS_Day_CDU, rounded to two decimals through the format
        ' string and converted back to Double. For example, 146 × 0.08 = 11.68.
        U_Tot_Tax = Format((U_Tot_Price * LS_Day_CDU), "####0.00")

        LS_Tax = U_Tot_Tax

        U_Tot_Price = U_Tot_Price + U_Tot_Tax
        lblLS_Res_Total.Text = String.Format("{0:c}", U_Tot_Price)
        ' The service label shows the pre-tax total (service, keyholes and extra keys), not just
        ' U_SubTot_Price.
        lblLS_Res_Service.Text = String.Format("{0:c}", U_Tot_Price - U_Tot_Tax)

        lblLS_Res_Tax.Text = String.Format("{0:c}", U_Tot_Tax)

        gbPriceQuoteC.Visible = True
        gbPriceQuoteD.Visible = True

        ' The message is rebuilt last so it reads the LS_ fields just assigned.
        ls_Refresh__Msg()


    End Sub 'END LS PRICING

    ''' <summary>
    ''' Assembles the one-line rekey summary from the LS_ fields and the current control values.
    ''' Handlers that change only the schedule, ETA or locksmith call it directly, reusing the last
    ''' computed price.
    ''' </summary>
    Private Sub ls_Refresh__Msg()
        txtLSMsg.Text = ""
        Dim ls_Name As String = ""
        Dim ls_Time As String = ""
        Dim ls_TaxText As String = ""

        ' Without a dash in the locksmith text, a placeholder is used. Otherwise the name is the
        ' text before the first dash, minus the two characters just before it.
        If cmbLocksmith.Text.IndexOf("-") = -1 Then
            ls_Name = "LS PLZ CALL"
        Else
            ls_Name = cmbLocksmith.Text.Substring(0, cmbLocksmith.Text.IndexOf("-") - 2)
        End If

        Dim LS_Etas As String = ""

        ' The extra-key part appears only when it is non-zero, as "+amount(countxKys)".
        If LS_ExrtaKeys <> 0 Then LS_Etas += "+" & LS_ExrtaKeys & "(" & LS_Amt_Extra & "xKys)"

        ' Time and ETA are appended only for a scheduled job. Hours above 12 are reduced by 12 and
        ' hour 12 is marked pm, so 13:05 becomes "1:05pm".
        If ls_rbSched.Checked Then
            If ls_dtp.Value.Hour > 12 Then
                ls_Time = ((ls_dtp.Value.Hour - 12)).ToString + ":" + Format(ls_dtp.Value.Minute, "00") + "pm"
            ElseIf (ls_dtp.Value.Hour = 12) Then
                ls_Time = ls_dtp.Value.Hour.ToString + ":" + Format(ls_dtp.Value.Minute, "00") + "pm"
            Else
                ls_Time = ls_dtp.Value.Hour.ToString + ":" + Format(ls_dtp.Value.Minute, "00") + "am"
            End If

            LS_Etas += " ETA " + txtLSETA.Text.Trim + " (" & ls_dtp.Value.Date & ", " & ls_Time & ")"

        End If


        ' A zero tax, as at Sacramento or Placer, leaves the tax phrase out entirely.
        If LS_Tax = 0 Then
            ls_TaxText = ""
        Else
            ls_TaxText += "+ " & String.Format("{0:c}", LS_Tax) & "tax"


        End If

        ' Only a checked Yes to question 2 gives "w/keys". A No or no answer gives "wout/keys".
        ' Both texts show the pre-tax total and then the total with tax.
        If rbLS_Res_Q2_Yes.Checked Then

            txtLSMsg.Text = "RES.REKEY, " & Val(txtLSKeyHole.Text) & " keyhole" & IIf(Val(txtLSKeyHole.Text) > 1, "s", "") & ", w/keys VAL.ID " & ls_Name & " $" & LS_Service & "+$" & LS_PerKey & " total " & String.Format("{0:c}", LS_Service + LS_PerKey + LS_ExrtaKeys) & " " & ls_TaxText & ": " & String.Format("{0:c}", LS_PerKey + LS_Tax + LS_Service + LS_ExrtaKeys) & LS_Etas


        Else
            txtLSMsg.Text = "RES.REKEY, " & Val(txtLSKeyHole.Text) & " keyhole" & IIf(Val(txtLSKeyHole.Text) > 1, "s", "") & ", wout/keys VAL.ID " & ls_Name & " $" & LS_Service & "+$" & LS_PerKey & " total " & String.Format("{0:c}", LS_Service + LS_PerKey + LS_ExrtaKeys) & " " & ls_TaxText & ": " & String.Format("{0:c}", LS_PerKey + LS_Tax + LS_Service + LS_ExrtaKeys) & LS_Etas


        End If


    End Sub
    ''' <summary>
    ''' Choosing to change locks disables every later question group and both quote panels, leaving
    ''' only the rekey prompt. Keeping the locks enables them again.
    ''' </summary>
    Private Sub rbLS_Res_ChangeLocks_CheckedChanged(sender As Object, e As EventArgs) Handles rbLS_Res_ChangeLocks.CheckedChanged, rbLS_Res_KeepLocks.CheckedChanged
        If rbLS_Res_ChangeLocks.Checked Then
            lblResponce.Text = "Would you rather have your locks ReKeyed?  It would be cheaper than having your locks changed. (if NO call locksmith)"
            gbLS_2.Enabled = False
            gbLS_3.Enabled = False
            gbLS_4.Enabled = False
            gbLS_5.Enabled = False
            gbPriceQuoteC.Enabled = False
            gbPriceQuoteD.Enabled = False
            gbLSRes_Final.Enabled = False
        Else
            lblResponce.Text = "Ask Questions Below"
            gbLS_2.Enabled = True
            gbLS_3.Enabled = True
            gbLS_4.Enabled = True
            gbLS_5.Enabled = True
            gbPriceQuoteC.Enabled = True
            gbPriceQuoteD.Enabled = True
            gbLSRes_Final.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' A No to question 1 disables the other question groups and quote panels until it is changed
    ''' to Yes.
    ''' </summary>
    Private Sub rbLS_Res_Q1_Yes_CheckedChanged(sender As Object, e As EventArgs) Handles rbLS_Res_Q1_Yes.CheckedChanged, rbLS_Res_Q1_No.CheckedChanged
        If rbLS_Res_Q1_No.Checked Then
            lblResponce.Text = "Can you arrange for the owner to be there?  If not please call back when you can."
            gbLS_1.Enabled = False
            gbLS_3.Enabled = False
            gbLS_4.Enabled = False
            gbLS_5.Enabled = False
            gbPriceQuoteC.Enabled = False
            gbPriceQuoteD.Enabled = False
            gbLSRes_Final.Enabled = False
        Else
            lblResponce.Text = "Ask Questions Below"
            gbLS_1.Enabled = True
            gbLS_3.Enabled = True
            gbLS_4.Enabled = True
            gbLS_5.Enabled = True
            gbPriceQuoteC.Enabled = True
            gbPriceQuoteD.Enabled = True
            gbLSRes_Final.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both buttons of the pair raise CheckedChanged on one click, one unchecking and one checking,
    ''' so the price is recalculated twice. The second pass sees the final state.
    ''' </summary>
    Private Sub rbLS_Res_Q2_Yes_CheckedChanged(sender As Object, e As EventArgs) Handles rbLS_Res_Q2_Yes.CheckedChanged, rbLS_Res_Q2_No.CheckedChanged
        Update_LS_Show_Price()
    End Sub

    Private Sub rbLS_Res_Q3_No_CheckedChanged(sender As Object, e As EventArgs) Handles rbLS_Res_Q3_No.CheckedChanged, rbLS_Res_Q3_Yes.CheckedChanged
        Update_LS_Show_Price()

    End Sub


    ''' <summary>
    ''' Each keystroke reprices, since the extra-key count is read straight from the text.
    ''' </summary>
    Private Sub txtLSExtraCount_TextChanged(sender As Object, e As EventArgs) Handles txtLSExtraCount.TextChanged
        Update_LS_Show_Price()

    End Sub

    Private Sub txtLSKeyHole_TextChanged(sender As Object, e As EventArgs) Handles txtLSKeyHole.TextChanged
        Update_LS_Show_Price()
    End Sub

    ''' <summary>
    ''' The date picker is usable only when Scheduled is chosen. The message is refreshed because
    ''' the ETA part depends on that choice.
    ''' </summary>
    Private Sub ls_rbSched_CheckedChanged(sender As Object, e As EventArgs) Handles ls_rbSched.CheckedChanged, ls_rbCallReq.CheckedChanged
        If ls_rbSched.Checked Then
            ls_dtp.Enabled = True
        Else
            ls_dtp.Enabled = False
        End If
        ls_Refresh__Msg()
    End Sub

    Private Sub ls_dtp_ValueChanged(sender As Object, e As EventArgs) Handles ls_dtp.ValueChanged
        ls_Refresh__Msg()
    End Sub

    Private Sub txtLSETA_TextChanged(sender As Object, e As EventArgs) Handles txtLSETA.TextChanged
        ls_Refresh__Msg()
    End Sub

    Private Sub cmbLocksmith_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocksmith.SelectedIndexChanged
        ls_Refresh__Msg()
    End Sub

    ''' <summary>
    ''' Mirrors the locksmith panel's choice onto the main screen's schedule and call-back state. If
    ''' neither option is chosen, both flags stay as they were but the message is still copied.
    ''' </summary>
    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click

        If ls_rbSched.Checked Then
            Schedule_Call = True
            ' The scheduled time is copied to both Scheduled_Time and dtpSch so the main schedule
            ' picker matches the locksmith panel.
            Scheduled_Time = ls_dtp.Value
            dtpSch.Value = ls_dtp.Value


            Call_Required = False
            buttCallRequired.Visible = False
            buttCallRequired.BackColor = Color.LightYellow
            buttScheduleCall.BackColor = Color.Honeydew
            buttScheduleCall.Width = 240
            buttScheduleCall.Text = "Scheduled: " & Scheduled_Time.Date & " " & Scheduled_Time.ToShortTimeString


        ElseIf ls_rbCallReq.Checked Then
            Call_Required = True
            Schedule_Call = False
            buttCallRequired.Visible = True
            buttCallRequired.BackColor = Color.Honeydew
            buttScheduleCall.BackColor = Color.LightYellow
            buttScheduleCall.Width = 120
            buttScheduleCall.Text = "Schedule Call"
        End If

        ' The message goes into txtExtra trimmed and replaces any text already there.
        txtExtra.Text = txtLSMsg.Text.Trim

    End Sub

#End Region

#Region "GENERAL FUNCTIONS"

    ''' <summary>
    ''' True makes the call fields read-only and disables the adjust and schedule controls. False
    ''' reverses this. Combos and txtArea take the form's back colour when locked so they look
    ''' inactive.
    ''' </summary>
    Private Sub Other__LockDown(ByVal LockAll As Boolean)


        cmbAuthAdj.Enabled = Not LockAll
        buttScheduleCall.Enabled = Not LockAll
        buttCallRequired.Enabled = Not LockAll

        txtCross1.ReadOnly = LockAll
        txtCross2.ReadOnly = LockAll
        txtAddress.ReadOnly = LockAll
        txtEmailAddress.ReadOnly = LockAll
        txtBusiness.ReadOnly = LockAll
        txtCarYear.ReadOnly = LockAll
        txtCusName.ReadOnly = LockAll
        txtCTook.ReadOnly = LockAll
        txtCClosed.ReadOnly = LockAll


        txtExtra.ReadOnly = LockAll
        txtMeetAt.ReadOnly = LockAll


        txtCallBack.ReadOnly = LockAll
        txtCallID.ReadOnly = LockAll
        txtMem.ReadOnly = LockAll
        txtPO.ReadOnly = LockAll
        txtDT_Dispatch.ReadOnly = LockAll
        txtDT_Accepted.ReadOnly = LockAll
        txtDT_Enroute.ReadOnly = LockAll
        txtDT_Arrived.ReadOnly = LockAll
        txtDT_Complete.ReadOnly = LockAll

        txtDT_DispatchL.ReadOnly = LockAll
        txtDT_AcceptedL.ReadOnly = LockAll
        txtDT_EnrouteL.ReadOnly = LockAll
        txtDT_ArrivedL.ReadOnly = LockAll
        txtDT_CompleteL.ReadOnly = LockAll


        txtArea.ReadOnly = LockAll
        txtZipCode.ReadOnly = LockAll
        txtVIN.ReadOnly = LockAll

        If LockAll Then
            txtArea.BackColor = Me.BackColor
        Else
            txtArea.BackColor = Color.Snow
        End If


        cmbRef.BackColor = IIf(LockAll, BackColor, Color.White)
        cmbAccount.BackColor = IIf(LockAll, BackColor, Color.White)
        cmbAdjPrice.BackColor = IIf(LockAll, BackColor, Color.White)

        cmbColor.BackColor = IIf(LockAll, BackColor, Color.White)
        cmbMake.BackColor = IIf(LockAll, BackColor, Color.White)
        cmbModel.BackColor = IIf(LockAll, BackColor, Color.White)


    End Sub
    ''' <summary>
    ''' Matches each service of the selected location by looking for its Short_Title anywhere inside
    ''' sTask. It checks the service and ticks only the first list item whose Tag equals that
    ''' service's ID.
    ''' </summary>
    Public Sub Other__Check_Task_Boxes(ByVal sTask As String)

        Select Case sTask.ToUpper
            Case "UK"

        End Select

        For Each Serv In Selected_Location.Services

            If sTask.Contains(Serv.Short_Title) Then
                Services_Check_This(Serv)

                For Each lix As ListViewItem In lvServices.Items
                    If lix.Tag = Serv.ID Then
                        lix.Checked = True
                        Exit For
                    End If
                Next


            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns whether the screen may close, testing in order: the forced-close flag, a storage
    ''' view, an active view not being changed, then NoClose, and finally asking the user.
    ''' </summary>
    Private Function Other__I_Am_Closing() As Boolean


        If Let_This_Close Then
            Other__I_Am_Closing = True


        ElseIf Screen_Detail.CallType = CallTypes.CallView_Storage Then
            'Just Clearing Screen
            Other__I_Am_Closing = True

        ElseIf (Screen_Detail.CallType = CallTypes.CallView_Active) And buttChangeCall.Text = "Change Call" Then

            'Just Clearing Screen

            Other__I_Am_Closing = True


        ElseIf NoClose Then


            'YOU ARE EITHER SAVING AS A QUOTE OR NOT
            pClosePW.Visible = True


            ' With NoClose set, closing is refused and the password panel is shown so the user can
            ' close by password instead.
            pMsgbox("You must save this call as a quote if you are not sending it out.  You can close this screen also via password located in the top right corner.", MsgBoxStyle.OkOnly, "Close Screen")
            txtClosePassword.Focus()

            Other__I_Am_Closing = False

        ElseIf pMsgbox("Closing the screen will lose all that you have typed, Are you sure?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.AbortRetryIgnore, "Close") <> MsgBoxResult.Yes Then
            Other__I_Am_Closing = False
        Else
            Other__I_Am_Closing = True


        End If


    End Function

    ''' <summary>
    ''' A latitude or longitude of exactly 0 counts as not mapped. Otherwise the point is stored on
    ''' Screen_Detail and the button turns LightGreen, which Other__Check_Before_Add looks for.
    ''' </summary>
    Private Sub Other__Grab_GPS_Loc()

        If (Mapped_GPS__Lat = 0) Or (Mapped_GPS__Lon = 0) Then
            mPrompt("Please remap your call, GPS was not found", "GPS", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        Else

            ' The quoter gets the same point first, but only when it is active.
            If lsTQuoter_Active Then lsTQuoter.setGPS(Mapped_GPS__Lat, Mapped_GPS__Lon)

            Screen_Detail.Call_Lat = Mapped_GPS__Lat
            Screen_Detail.Call_Lon = Mapped_GPS__Lon
            buttGetGPS.BackColor = Color.LightGreen
            buttGetGPS.Text = "GPS Stored"

        End If
    End Sub
    ''' <summary>
    ''' Computes arccos as π/2 minus arctan(x / √(1 − x²)), with 2·Atan(1) giving π/2. For x = 1 the
    ''' square root would be 0, so 0 is returned directly. For x = 0 the result is π/2.
    ''' </summary>
    Private Function Other__Grab_GPS_Loc_Arccos(ByVal x As Double) As Double
        Dim SQRT As Double
        If x = 1 Then
            Other__Grab_GPS_Loc_Arccos = CType(0, Double)
        Else
            SQRT = Math.Sqrt(-(x * x) + 1)
            Other__Grab_GPS_Loc_Arccos = Math.Atan(-x / SQRT) + (2 * Math.Atan(1))
        End If
    End Function

    ''' <summary>
    ''' Runs the add-call checks in order. The first failure prompts the user, often moves focus,
    ''' and returns False. True is returned only after every check passes.
    ''' </summary>
    Friend Function Other__Check_Before_Add() As Boolean

        If lblTitle.Text = "UNKNOWN" Then
            'Exit This Function because the user is just clearing the Location
            mPrompt("You have not selected an Area yet,  Double Click on the proper area the customer is in.", "Add Job", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            txtArea.Focus()

            Other__Check_Before_Add = False
            Exit Function
        End If

        If pbGasLoc.Visible Then
            If (rbCustomerCovers.Checked = False) And (cmbAccount.Text <> "") Then

                ' With an account set and the customer not covering gas, an amount (gallons or
                ' dollars) is needed and the road-club option must be checked. Otherwise the gas
                ' panel is highlighted yellow.
                If ((Val(txtGasGallons.Text) = 0) And (Val(txtGasDollars.Text) = 0)) Or (rbRCCovers.Checked = False) Then

                    pbGasLoc.BackColor = Color.Yellow
                    rbCustomerCovers.BackColor = Color.Yellow
                    rbRCCovers.BackColor = Color.Yellow
                    lblgas1.BackColor = Color.Yellow
                    lblgas2.BackColor = Color.Yellow
                    lblgas3.BackColor = Color.Yellow

                    mPrompt("You must enter if the customer or the roadclub will be paying for the gas.", "Add Job", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    txtGasDollars.Focus()

                    Other__Check_Before_Add = False

                    Exit Function

                End If
            End If
        End If
        If pGas.Visible Then
            If (rbCustomerCovers.Checked = False) And (rbRCCovers.Checked = False) And (cmbAccount.Text <> "") Then
                pMsgbox("You must select who will be paying for the gas.", MsgBoxStyle.OkOnly, "Gas Delivery")
                Other__Check_Before_Add = False
                Exit Function

            End If
        End If


        If Not Is_PAD_D Then
            If mod_Local.My_Settings.Disable_Req_GPS = False Then
                ' LightCoral marks a GPS button not yet pressed. Other__Grab_GPS_Loc changes it to
                ' LightGreen on success.
                If buttGetGPS.BackColor = Color.LightCoral Then
                    pMsgbox("You must press the GPS button.", MsgBoxStyle.OkOnly, "NO GPS SELECTED")
                    Other__Check_Before_Add = False
                    Exit Function
                End If
            End If
        End If


        If Task_Is_Locksmith(Screen_Detail.Current_Task) And Screen_Detail.CallType = CallTypes.New_Call Then

            ' New locksmith calls need Scheduled or Call Back Required, unless a scheduler exists
            ' and is locked.
            If IsNothing(The_Scheduler) OrElse Not The_Scheduler.Is_Locked Then
                If Not Schedule_Call And Not Call_Required Then
                    pMsgbox("Because this is a locksmith call you must select either Scheduled or Call Back Required." & vbNewLine & "You can find this on the bottom left of your screen.", MsgBoxStyle.OkOnly, "Add Call")
                    Other__Check_Before_Add = False
                    Exit Function
                End If
            End If


        End If


        If IsNothing(Selected_Location) Or IsNothing(Selected_Sub_Area) Then
            pMsgbox("You must select a Location and Area", MsgBoxStyle.Information, "Add Call")
            Other__Check_Before_Add = False
            Exit Function
        End If
        If Not (Is_PAD_D) Then
            If Not IsNothing(Selected_Sub_Area) Then
                ' The sub-area must belong to the selected location; otherwise the user is made to
                ' pick it again.
                If Not Selected_Sub_Area.Location_Num__PHASEOUT = Selected_Location.ID_String Then
                    pMsgbox("Reselect your area.", MsgBoxStyle.Information, "Add Call")
                    Other__Check_Before_Add = False
                    Exit Function
                End If
            End If
        End If

        If Screen_Detail.Current_Task = "" Then
            pMsgbox("You must select a task!", MsgBoxStyle.Information, "Add Call")
            Other__Check_Before_Add = False
            Exit Function

        ElseIf (Not Is_PAD_D) And (Screen_Detail.Current_Task.IndexOf("CDU") > -1) And (lblKeyLocation.Text = "") Then
            pMsgbox("You must select the location of the customer's keys.", MsgBoxStyle.OkOnly, "Add Call")
            Other__Check_Before_Add = False

            Exit Function
        End If

        If cmbZone.Visible Then
            If cmbZone.Text = "*Select*" Then
                pMsgbox("You must lookup this call on the map and select the proper zone.", MsgBoxStyle.OkOnly, "No Zone")
                Other__Check_Before_Add = False
                Exit Function
            End If
        End If

        'If did not get a zone
        If lblPriceQ.Text = "No Zone" Then
            pMsgbox("You must lookup this call on the map and select the proper zone.", MsgBoxStyle.OkOnly, "No Zone")
            Other__Check_Before_Add = False
            Exit Function
        End If

        ' A read-only address field is treated as a sign that no referral has been chosen yet.
        If txtAddress.ReadOnly Then

            pMsgbox("You must select a Referral.", MsgBoxStyle.Information, "Add Call")
            Other__Check_Before_Add = False
            Exit Function

        End If


        Other__Check_Before_Add = True


    End Function
    Friend Function get_Screen_Fix_ETA() As String

        ' Reads txtETA from the screen, trimmed, and passes it to the parsing overload.
        Return get_Screen_Fix_ETA(txtETA.Text.Trim)
    End Function
    ''' <summary>
    ''' Reduces free ETA text to "N" or "N to M". "30 min" gives "30", "30 to 45" gives "30 to 45",
    ''' and empty text gives "No ETA". A range with no letters between the numbers, such as "30-45",
    ''' gives only "30".
    ''' </summary>
    Friend Function get_Screen_Fix_ETA(ByVal ETA As String) As String
        If ETA = "" Then Return "No ETA"
        Dim sETA As String = ETA.Trim
        Dim sETA2 As String = ""
        Try
            ' When the text starts with a digit and contains a space, the first number is the part
            ' before the first space. Otherwise leading non-digits are stripped and Val reads the
            ' leading number, returning "" if no digit is found.
            If Char.IsDigit(sETA.Chars(0)) And sETA.IndexOf(" ") > -1 Then
                sETA = Val((sETA & " ").Substring(0, sETA.IndexOf(" ")).Trim)
            Else
                While Char.IsDigit(sETA.Chars(0)) = False And sETA <> ""
                    sETA = sETA.Remove(0, 1)
                    If sETA = "" Then Return ""
                End While
                sETA = Val(sETA)
            End If

            ' The second number is searched for after the first one. First everything up to a
            ' letter (such as "to") is skipped, then everything up to a digit. If either skip runs
            ' out of text, only the first number is returned.
            sETA2 = ETA.Substring(ETA.IndexOf(sETA))
            While Char.IsLetter(sETA2.Chars(0)) = False And sETA2 <> ""
                sETA2 = sETA2.Remove(0, 1)
                If sETA2 = "" Then Return sETA
            End While
            While Char.IsDigit(sETA2.Chars(0)) = False And sETA2 <> ""
                sETA2 = sETA2.Remove(0, 1)
                If sETA2 = "" Then Return sETA
            End While
            sETA2 = Val(sETA2)
        Catch ex As Exception

            MessageBox.Show("Fix ETA: " & ex.Message)
            Return ""
        End Try
        ' A second number that reads as 0 is dropped, so "30 to 0" gives just "30".
        If Val(sETA2) = 0 Then Return sETA
        Return sETA & " to " & sETA2

    End Function

#End Region

    ''' <summary>
    ''' The listed place types open a details dialog whose results replace the business, extra and
    ''' meet-at text only when it is accepted. House and Trailer fill the meet-at text directly. In
    ''' every case except a cancelled dialog, the combo is swapped for the meet-at text box.
    ''' </summary>
    Private Sub cmbVehLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVehLoc.SelectedIndexChanged
        If cmbVehLoc.Text = "Gas Pump" Or cmbVehLoc.Text = "Garage" Or cmbVehLoc.Text = "Parking Lot" Or cmbVehLoc.Text = "Shopping Center" Or cmbVehLoc.Text = "Mall" Or cmbVehLoc.Text = "Apartment" Or cmbVehLoc.Text = "Walmart" Or cmbVehLoc.Text = "Residential" Or cmbVehLoc.Text = "Roadside" Or cmbVehLoc.Text = "Airport" Then

            Dim frm As New frm_CallScreen_LocInfo
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.sBusiness = txtBusiness.Text
            frm.sExtraInfo = txtExtra.Text
            frm.cmbVehLoc.Text = cmbVehLoc.Text
            frm.ShowDialog()
            If frm.Accepted = True Then
                txtBusiness.Text = frm.sBusiness
                txtExtra.Text = frm.sExtraInfo
                txtMeetAt.Text = frm.Saved_Info
                cmbVehLoc.Visible = False
                txtMeetAt.Visible = True
            End If
            frm.Close()
            frm.Dispose()


        ElseIf cmbVehLoc.Text = "House" Then
            txtMeetAt.Text = "House"
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        ElseIf cmbVehLoc.Text = "Trailer" Then
            txtMeetAt.Text = "Trailer"
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        Else
            cmbVehLoc.Visible = False
            txtMeetAt.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles call-back-required on and off. Either way scheduling is cleared and the schedule
    ''' button goes back to its narrow unscheduled look.
    ''' </summary>
    Private Sub buttCallRequired_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCallRequired.Click

        If Call_Required Then
            Call_Required = False
            Schedule_Call = False
            buttCallRequired.Visible = True
            buttCallRequired.BackColor = Color.LightYellow

            buttScheduleCall.BackColor = Color.LightYellow
            buttScheduleCall.Width = 120
            buttScheduleCall.Text = "Schedule Call"
        Else
            Call_Required = True
            Schedule_Call = False
            buttCallRequired.Visible = True
            buttCallRequired.BackColor = Color.Honeydew

            buttScheduleCall.BackColor = Color.LightYellow
            buttScheduleCall.Width = 120
            buttScheduleCall.Text = "Schedule Call"
        End If

    End Sub

    ''' <summary>
    ''' Sets call-back-required unconditionally, unlike the toggle in buttCallRequired_Click.
    ''' </summary>
    Private Sub buttSch_CallReq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSch_CallReq.Click
        Call_Required = True
        Schedule_Call = False
        buttCallRequired.Visible = True

        buttCallRequired.BackColor = Color.Honeydew

        buttScheduleCall.BackColor = Color.LightYellow
        buttScheduleCall.Width = 120
        buttScheduleCall.Text = "Schedule Call"
    End Sub

    ''' <summary>
    ''' Clears both the scheduled and call-back flags, which leaves a new locksmith call unable to
    ''' pass Other__Check_Before_Add until one is chosen again.
    ''' </summary>
    Private Sub buttSch_UnSch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSch_UnSch.Click
        Schedule_Call = False
        Call_Required = False
        buttCallRequired.Visible = True
        buttCallRequired.BackColor = Color.LightYellow

        buttScheduleCall.BackColor = Color.LightYellow
        buttScheduleCall.Width = 120
        buttScheduleCall.Text = "Schedule Call"
    End Sub

    ''' <summary>
    ''' The ETA as the screen would give it (uc_Digital_Offer offers it for counters and accepts).
    ''' </summary>
    Friend Function Screen_Fix_ETA() As String
        Return get_Screen_Fix_ETA()
    End Function

    ''' <summary>
    ''' A message from the digital interface, shown as MessageBox.Show(text, caption) would.
    ''' </summary>
    Friend Sub Show_Message(ByVal sBody As String, ByVal sTitle As String)
        mPrompt(sBody, sTitle)
    End Sub
End Class

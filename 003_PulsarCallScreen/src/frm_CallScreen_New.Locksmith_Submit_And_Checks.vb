' Partial form code behind the locksmith questionnaire, the schedule and call-back choice, and the
' pre-save checks of the call screen. Locksmith radio buttons and text boxes feed
' Update_LS_Show_Price and ls_Refresh__Msg, and buttSubmit_Click copies the chosen scheduling into
' the shared Schedule_Call and Call_Required flags. Other__Check_Before_Add later reads those same
' flags, together with area, zone, GPS and task state, to refuse a save. The schedule buttons keep
' those flags and their button colours in step. The rest handles locking fields, ticking service
' boxes from a task string, shifting event-log times, and normalising ETA text.
Imports Janus.Windows.GridEX
Imports Pulsar_Call_Screen.frm_CallScreen_LocInfo

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both radio buttons share this handler, so switching the answer raises it twice: once for the
    ''' button being cleared and once for the one being set. Each pass sets every group from the
    ''' current No state, so the repeat leaves the same result.
    ''' </summary>
    Private Sub rbLS_Res_Q1_Yes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLS_Res_Q1_Yes.CheckedChanged, rbLS_Res_Q1_No.CheckedChanged
        ' Answering No to the first question disables every later question group, both price quote
        ' groups and the final group, so nothing further can be filled in.
        If rbLS_Res_Q1_No.Checked = True Then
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
    ''' Any change to the second question re-prices the quote; like the other paired handlers, it
    ''' runs once for each of the two buttons.
    ''' </summary>
    Private Sub rbLS_Res_Q2_Yes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLS_Res_Q2_No.CheckedChanged, rbLS_Res_Q2_Yes.CheckedChanged
        Update_LS_Show_Price()
    End Sub

    Private Sub rbLS_Res_Q3_No_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLS_Res_Q3_No.CheckedChanged, rbLS_Res_Q3_Yes.CheckedChanged
        Update_LS_Show_Price()
    End Sub

    ''' <summary>
    ''' The extra count and key hole boxes feed the price too, so each keystroke recomputes it.
    ''' </summary>
    Private Sub txtLSExtraCount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLSExtraCount.TextChanged
        Update_LS_Show_Price()
    End Sub

    Private Sub txtLSKeyHole_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLSKeyHole.TextChanged
        Update_LS_Show_Price()
    End Sub

    Private Sub ls_rbSched_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ls_rbSched.CheckedChanged, ls_rbCallReq.CheckedChanged
        ' The date picker is only usable while Scheduled is chosen; choosing Call Back Required
        ' disables it. The message preview is then rebuilt either way.
        If ls_rbSched.Checked = True Then
            ls_dtp.Enabled = True
        Else
            ls_dtp.Enabled = False
        End If

        ls_Refresh__Msg()
    End Sub

    ''' <summary>
    ''' The picker value, ETA text and chosen locksmith all show up in the preview message, so each
    ''' change rebuilds it.
    ''' </summary>
    Private Sub ls_dtp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ls_dtp.ValueChanged
        ls_Refresh__Msg()
    End Sub

    Private Sub txtLSETA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLSETA.TextChanged
        ls_Refresh__Msg()
    End Sub

    Private Sub cmbLocksmith_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLocksmith.SelectedIndexChanged
        ls_Refresh__Msg()
    End Sub

    Private Sub buttSubmit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttSubmit.Click
        ' Moves the locksmith tab's choice into the form-wide flags that Other__Check_Before_Add
        ' checks for new locksmith calls. Scheduling clears Call_Required and hides its button,
        ' and widens the schedule button so it can show the chosen date and short time.
        If ls_rbSched.Checked Then
            Schedule_Call = True
            Scheduled_Time = ls_dtp.Value
            ' Mirrors the time into the main schedule picker so both pickers agree.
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

        ' This runs even when neither option is chosen; in that case the flags are left as they
        ' were and only the message is copied into the extra-info box.
        txtExtra.Text = txtLSMsg.Text.Trim
    End Sub

    ''' <summary>
    ''' With a zero Time_Zone the log is shown unchanged. Otherwise each line that holds a time is
    ''' moved by Time_Zone hours before display.
    ''' </summary>
    Sub Refresh__EventLog(ByVal data As String)
        Dim sPreText As String = CutIt(data, "<")

        If My_Settings.Time_Zone = 0 Then
            txtEventLog.Text = Show_Eventlog(data)
            Exit Sub
        End If
        ' An empty log returns before any parsing, leaving the box as it was.
        If data = "" Then Exit Sub
        Dim sData As String() = data.Split(vbCrLf)
        Dim i As Integer = 0
        Dim dDate As Date
        data = ""
        For i = 0 To sData.GetUpperBound(0)
            sData(i) = sData(i).Trim
            ' A line such as "<date> 3:00 PM: Dispatched" is cut just after the M of AM/PM. That
            ' prefix is parsed, moved by Time_Zone hours (2 gives 5:00 PM), and joined back to ":
            ' Dispatched". Lines that fail to parse are kept as they are.
            If sData(i).IndexOf("M:") > -1 Then
                If Date.TryParse(sData(i).Substring(0, sData(i).IndexOf("M:") + 1), dDate) Then
                    ' Joining a Date to a string formats it with the current culture's date and
                    ' time format, so the output can differ from the stored text.
                    sData(i) = dDate.AddHours(My_Settings.Time_Zone) & sData(i).Substring(sData(i).IndexOf("M:") + 1)
                End If
            End If
            ' Every line, the last one included, is rebuilt with a trailing CR LF.
            data &= sData(i) & vbCrLf
        Next

        txtEventLog.Text = Show_Eventlog(data)
    End Sub

    ''' <summary>
    ''' True makes the call's customer and vehicle fields read-only and disables both schedule
    ''' buttons; False reverses this. Other__Check_Before_Add treats a read-only txtAddress as a
    ''' sign that no referral has been chosen yet.
    ''' </summary>
    Private Sub Other__LockDown(ByVal LockAll As Boolean)
        buttScheduleCall.Enabled = Not LockAll
        buttCallRequired.Enabled = Not LockAll

        txtCross1.ReadOnly = LockAll
        txtCross2.ReadOnly = LockAll
        txtAddress.ReadOnly = LockAll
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


        txtArea.ReadOnly = LockAll
        txtZipCode.ReadOnly = LockAll


        ' Locked fields take the form's own background colour so they look inactive. Unlocked, the
        ' area box uses Snow and the combo boxes use White.
        If LockAll = True Then
            txtArea.BackColor = BackColor
        Else
            txtArea.BackColor = Color.Snow
        End If
        ' IIf evaluates both branches and returns an Object that is converted to a Color on
        ' assignment.
        cmbRef.BackColor = IIf(LockAll = True, BackColor, Color.White)
        cmbAccount.BackColor = IIf(LockAll = True, BackColor, Color.White)
        cmbAdjPrice.BackColor = IIf(LockAll = True, BackColor, Color.White)
        cmbColor.BackColor = IIf(LockAll = True, BackColor, Color.White)
        cmbMake.BackColor = IIf(LockAll = True, BackColor, Color.White)
        cmbModel.BackColor = IIf(LockAll = True, BackColor, Color.White)


    End Sub

    ''' <summary>
    ''' Each tag found anywhere in the task string ticks the service list item with that exact text
    ''' and sets the matching Services_Checked slot. For example, "Auto.LS Tow" ticks Auto Locksmith
    ''' (slot 9) and Towing Service (slot 12).
    ''' </summary>
    Private Sub Other__Check_Task_Boxes(ByVal sTask As String)
        Dim i As Integer
        ' A slot is set only when its list item is found by text; if no item has that text,
        ' neither the tick nor the flag changes.
        If InStr(sTask, "Trunk") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Trunk Opening" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(11) = True
                    Exit For
                End If
            Next
        End If

        If InStr(sTask, "CDU") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Car Door Unlocking" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(1) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Gas") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Gas Delivery" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(2) = True
                    Exit For
                End If
            Next
        End If
        ' "JS" and "Jump" both map to Jumpstart and slot 3, so either tag ticks the same item.
        If InStr(sTask, "JS") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Jumpstart" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(3) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Jump") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Jumpstart" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(3) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Tire") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Tire Change" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(4) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Pick") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Lock Pick" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(6) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Air") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Air Service" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(5) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Auto.LS") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Auto Locksmith" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(9) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Bus.LS") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Bus Locksmith" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(10) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Res.LS") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Res Locksmith" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(8) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Bat") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Battery Assist" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(7) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Tow") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Towing Service" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(12) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "Msg") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Message" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(13) = True
                    Exit For
                End If
            Next
        End If
        If InStr(sTask, "VI") > 0 Then
            For i = 0 To lvServices.Items.Count - 1
                If lvServices.Items(i).Text = "Vehicle Inspection" Then
                    lvServices.Items(i).Checked = True
                    Services_Checked(15) = True
                    Exit For
                End If
            Next
        End If
        ' Ticks and flags are only ever set here, never cleared, so services already ticked stay
        ' ticked.
        sTask = Nothing
        i = Nothing
    End Sub
    ''' <summary>
    ''' Returns True when the form may close. The checks run in order: an explicit release flag,
    ''' storage view, an active call not being edited, then the NoClose quote rule, and finally a
    ''' confirmation box.
    ''' </summary>
    Private Function Other__I_Am_Closing() As Boolean

        If Let_This_Close = True Then Return True

        If Screen_Detail.CallType = CallTypes.CallView_Storage Then
            Return True
        End If

        If Screen_Detail.CallType = CallTypes.CallView_Active And buttChangeCall.Text = "Change Call" Then
            Return True
        End If

        ' When closing is blocked, the password box is shown and focused so the operator can close
        ' the screen another way.
        If NoClose = True Then
            txtClosePassword.Visible = True
            MsgBox("You must save this call as a quote if you are not sending it out.  You can close this screen also via password located in the top right corner.", MsgBoxStyle.OkOnly, "Close Screen")
            txtClosePassword.Focus()
            Return False
        End If
        ' Closing goes ahead only if the message box returns Yes; any other answer keeps the
        ' screen open.
        If MsgBox("Closing the screen will lose all that you have typed, Are you sure?", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Close") <> MsgBoxResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Locks or unlocks the customer and location text fields as a group. When locking, it also
    ''' tells the operator that a call back number is needed before the call can go on.
    ''' </summary>
    Private Sub Other__KnoxLockdown(ByVal oLock As Boolean)
        txtCusName.ReadOnly = oLock
        txtCross1.ReadOnly = oLock
        txtCross2.ReadOnly = oLock

        txtBusiness.ReadOnly = oLock

        txtExtra.ReadOnly = oLock

        txtMeetAt.ReadOnly = oLock

        If oLock = True Then MsgBox("Get a call back number from the customer.  If customer does not have one turn down call and save turn down as a quote.", MsgBoxStyle.Information, "Required call back")
    End Sub

    Private Sub Other__Grab_GPS_Loc()
        ' A zero latitude or longitude counts as an unmapped call, so nothing is stored. Otherwise
        ' the mapped point is copied into the call details and the button turns green.
        If Mapped_GPS__Lat = 0 Or Mapped_GPS__Lon = 0 Then
            MessageBox.Show(Me, "Please remap your call, GPS was not found", "GPS")
        Else
            Screen_Detail.Call_Lat = Mapped_GPS__Lat
            Screen_Detail.Call_Lon = Mapped_GPS__Lon
            buttGetGPS.BackColor = Color.LightGreen
            buttGetGPS.Text = "GPS Stored"
        End If
    End Sub
    ''' <summary>
    ''' Arccosine built from arctangent: acos(x) = atan(-x / sqrt(1 - x squared)) + pi/2, where
    ''' 2*Atan(1) equals pi/2. For example, x = 0.5 gives atan(-0.577) = -pi/6, plus pi/2, which is
    ''' pi/3.
    ''' </summary>
    Private Function Other__Grab_GPS_Loc_Arccos(ByVal x As Double) As Double
        ' At x = 1 the denominator would be zero, so the known result 0 is returned directly.
        If x = 1 Then Return 0
        Return Math.Atan(-x / Math.Sqrt(-x * x + 1)) + 2 * Math.Atan(1)
    End Function


    ''' <summary>
    ''' Runs the pre-save checks in a fixed order and stops at the first failure, showing its
    ''' message and returning False. True means every check passed.
    ''' </summary>
    Private Function Other__Check_Before_Add() As Boolean
        If lblTitle.Text = "UNKNOWN" Then
            MessageBox.Show("You have not selected an Area yet,  Double Click on the proper area the customer is in.", "Add Job", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtArea.Focus()
            Return False
        End If

        If pbGasLoc.Visible = True Then
            If rbCustomerCovers.Checked = False Then
                If cmbAccount.Text <> "" Then
                    ' And binds tighter than Or here, so this fires when both gas amounts are
                    ' zero, or whenever the road club option is also unchecked.
                    If Val(txtGasGallons.Text) = 0 And Val(txtGasDollars.Text) = 0 Or rbRCCovers.Checked = False Then
                        pbGasLoc.BackColor = Color.Yellow
                        rbCustomerCovers.BackColor = Color.Yellow
                        rbRCCovers.BackColor = Color.Yellow
                        lblgas1.BackColor = Color.Yellow
                        lblgas2.BackColor = Color.Yellow
                        lblgas3.BackColor = Color.Yellow
                        MessageBox.Show("You must enter if the customer or the roadclub will be paying for the gas.", "Add Job", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        txtGasDollars.Focus()
                        Return False
                    End If
                End If
            End If
        End If
        ' The gas panel additionally requires a payer choice whenever an account is selected.
        If pGas.Visible = True Then
            If rbCustomerCovers.Checked = False Then
                If rbRCCovers.Checked = False Then
                    If cmbAccount.Text <> "" Then
                        MsgBox("You must select who will be paying for the gas.", MsgBoxStyle.OkOnly, "Gas Delivery")
                        Return False
                    End If
                End If
            End If
        End If
        ' A button still showing LightCoral means GPS was never stored; Other__Grab_GPS_Loc turns
        ' it LightGreen.
        If My_Settings.Disable_Req_GPS = False Then
            If buttGetGPS.BackColor = Color.LightCoral Then
                MsgBox("You must press the GPS button.", MsgBoxStyle.OkOnly, "NO GPS SELECTED")
                Return False
            End If
        End If
        ' New locksmith calls must have either Schedule_Call or Call_Required set, which
        ' buttSubmit_Click or the schedule buttons provide.
        If Task_Is_Locksmith(Screen_Detail.Current_Task) = True Then
            If Screen_Detail.CallType = CallTypes.New_Call Then
                If Schedule_Call = False And Call_Required = False Then
                    MsgBox("Because this is a locksmith call you must select either Scheduled or Call Back Required." & vbCrLf & "You can find this on the bottom left of your screen.", MsgBoxStyle.OkOnly, "Add Call")
                    Return False
                End If
            End If
        End If
        ' Zero in either index means nothing has been selected. This check must come before the
        ' Locs lookups below, which index by these values.
        If Selected_Location = 0 Or Selected_Area = 0 Then
            MsgBox("You must select a Location and Area", MsgBoxStyle.Information, "Add Call")
            Return False
        End If


        ' The chosen area must belong to the chosen location: its Location_Num is compared with
        ' the location's ID_String converted to Single.
        If Locs.Area(Selected_Area).Location_Num <> CSng(Locs.Location(Selected_Location).ID_String) Then
            MsgBox("Reselect your area.", MsgBoxStyle.Information, "Add Call")
            Return False
        End If

        If Screen_Detail.Current_Task = "" Then
            MsgBox("You must select a task!", MsgBoxStyle.Information, "Add Call")
            Return False
        End If
        ' Car door unlocking tasks also require the key location label to be filled in.
        If Screen_Detail.Current_Task.IndexOf("CDU") > -1 And lblKeyLocation.Text = "" Then
            MsgBox("You must select the location of the customer's keys.", MsgBoxStyle.OkOnly, "Add Call")
            Return False
        End If
        If cmbZone.Visible = True And cmbZone.Text = "*Select*" Then
            MsgBox("You must lookup this call on the map and select the proper zone.", MsgBoxStyle.OkOnly, "No Zone")
            Return False
        End If
        If lblPriceQ.Text = "No Zone" Then
            MsgBox("You must lookup this call on the map and select the proper zone.", MsgBoxStyle.OkOnly, "No Zone")
            Return False
        End If
        ' txtAddress stays read-only while Other__LockDown has locked the screen, which is taken
        ' to mean no referral has been picked yet.
        If txtAddress.ReadOnly = True Then
            MsgBox("You must select a Referral.", MsgBoxStyle.Information, "Add Call")
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Reduces free ETA text to "N" or "N to M" minutes. For example, "30 to 45 min" gives 30, then
    ''' strips "30 " to reach "to", then strips "to " to reach "45", and returns "30 to 45". "45min"
    ''' returns "45", and "" returns "No ETA".
    ''' </summary>
    Private Function Other__Get_Screen_Fix_ETA(ByVal ETA As String) As String
        If ETA = "" Then Return "No ETA"
        Dim sETA As String = ETA.Trim
        Dim sETA2 As String = ""
        Try
            ' A leading number followed by a space is cut at the first space. Otherwise leading
            ' non-digits are dropped and Val reads the number, so "about 20" becomes 20. Text with
            ' no digits returns "".
            If Char.IsDigit(sETA.Chars(0)) And sETA.IndexOf(" ") > -1 Then
                sETA = Val((sETA & " ").Substring(0, sETA.IndexOf(" ")).Trim)
            Else
                While Char.IsDigit(sETA.Chars(0)) = False And sETA <> ""
                    sETA = sETA.Remove(0, 1)
                    If sETA = "" Then Return ""
                End While
                sETA = Val(sETA)
            End If

            ' The second number is looked for after the first: skip to the first letter (the
            ' "to"), then to the next digit. Running out of text at either step returns the first
            ' number alone.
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
        ' A second number of zero is treated as missing, so only the first is returned.
        If Val(sETA2) = 0 Then Return sETA
        Return sETA & " to " & sETA2

    End Function

    Private Sub txtMeetAt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtMeetAt.TextChanged

    End Sub

    Private Sub cmbVehLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVehLoc.SelectedIndexChanged
        ' For these public or shared places, a detail dialog collects business and extra info. Its
        ' results are copied back and the combo box is swapped for the meet-at text box only if
        ' the dialog was accepted.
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
    ''' Only opens the schedule tab; the flags are set later, by buttSubmit_Click or the schedule
    ''' tab's own buttons.
    ''' </summary>
    Private Sub buttScheduleCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttScheduleCall.Click
        tcView.SelectTab(tpSchedule)
    End Sub

    Private Sub buttCallRequired_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCallRequired.Click

        ' Toggles the call back requirement. Both branches clear Schedule_Call and reset the
        ' schedule button, and only this button's colour shows the new state.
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
    ''' Sets call back required from the schedule tab, leaving the same flag and button state as
    ''' choosing Call Back Required in buttSubmit_Click.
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
    ''' Clears both flags and resets both buttons. For a new locksmith call this causes
    ''' Other__Check_Before_Add to refuse the save until one option is chosen again.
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
End Class

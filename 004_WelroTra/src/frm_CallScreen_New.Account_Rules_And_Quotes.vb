' Handles the call-entry form's account choice, vehicle key location, GPS and callback
' requirements, zone choice, quote-closing buttons, service notices and account site picking. Most
' handlers change form state (Screen_Detail, Selected_Account, lblKeyLocation, GPS fields) and
' then call Refresh_Requirement_List or Refresh__Screen to redraw what depends on it. Each quote
' button asks for confirmation or a reason, then calls Other__Close_Quoted with a kind number and
' closes the form only when that call returns True. Choosing an account that includes sites sends
' request 5090 once per account UID, which is recorded in Account_Sites__Loaded. The Sites__Loaded
' list feeds a menu whose chosen site fills the address fields and may set the call's GPS.
Imports WelroTra.Loc
Imports WelroTra.TCP
Imports WelroTra.Company
Imports WelroTra.Tow
Imports WelroTra.DiGS
Imports WelroTra.Per
Imports WelroTra.PRIRELOR
Imports WelroTra.Maps
Imports System.Net.Mail
Imports System.Security.Cryptography

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits the picture into three bands by pointer X: below 25 shows the trunk image, above 75
    ''' the car image, and 25 to 75 inclusive the interior image. For example, X = 25 falls in the
    ''' interior band.
    ''' </summary>
    Private Sub pbCar_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseMove
        If e.X < 25 Then
            pbCar.Image = pbCarTrunk.Image
        ElseIf e.X > 75 Then
            pbCar.Image = pbCarCar.Image
        Else
            pbCar.Image = pbCarInt.Image
        End If
    End Sub
    ''' <summary>
    ''' Uses the same bands as MouseMove so the clicked area matches the image shown. The right band
    ''' clears the key location, and Refresh_Requirement_List counts an empty label as not done for
    ''' CDU tasks.
    ''' </summary>
    Private Sub pbCar_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pbCar.MouseDown
        If e.X < 25 Then
            lblKeyLocation.Text = "Trunk"
        ElseIf e.X > 75 Then
            lblKeyLocation.Text = ""
        Else
            lblKeyLocation.Text = "Interior"
        End If
        ' The requirement text is rebuilt first so the screen refresh sees the new key location.
        Refresh_Requirement_List()
        Refresh__Screen()
    End Sub
    Private Sub buttServiceNote_Click(sender As System.Object, e As System.EventArgs) Handles buttServiceNote.Click
        Show__Service_Note()
    End Sub
    ''' <summary>
    ''' The match is case-insensitive because the typed text is upper-cased before the comparison.
    ''' NoClose is cleared before Close is called, so it already holds False when the form begins
    ''' closing. The box is emptied after every Enter, whether the text matched or not.
    ''' </summary>
    Private Sub txtClosePassword_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtClosePassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtClosePassword.Text.ToUpper = "CLOSEPASSWORD" Then
                NoClose = False
                Me.Close()
            End If
            txtClosePassword.Text = ""
        End If
    End Sub
    Private Sub buttReSend_Click(sender As System.Object, e As System.EventArgs) Handles buttReSend.Click
        Change_to_New_Call()
    End Sub
    ''' <summary>
    ''' Turns the call on screen into a new call. sThe_CallType records "activeboard" only when the
    ''' call was a storage view and "callsearch" otherwise. The call type becomes New_Call, the took
    ''' and closed fields are hidden and emptied, and editing is unlocked.
    ''' </summary>
    Private Sub Change_to_New_Call()
        If Screen_Detail.CallType <> CallTypes.CallView_Storage Then
            sThe_CallType = "callsearch"
        Else
            sThe_CallType = "activeboard"
        End If
        buttCloseCallAsQuote.Visible = True
        Screen_Detail.CallType = CallTypes.New_Call
        pQuote.Enabled = True
        txtCTook.Visible = False
        lblTook.Visible = False
        txtCClosed.Visible = False
        lblClosed.Visible = False
        ' Truncates the schedule to the current minute, so 14:37:52.8 becomes 14:37:00.
        dtpSch.Value = New DateTime(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, 0, 0)
        gbTimes.Visible = False
        Other__LockDown(False)
        buttChangeCall.Visible = True
        buttAddCall.Visible = True
        txtCClosed.Text = ""
        lblInvoiceNumber.Text = ""
        lblCallType.Text = ""

        Label7.Visible = True
        rbExtraCancel.Visible = False
        rbExtraNotes.Visible = False

        ' Puts the important-info box at a fixed place and size; the text box is 16 narrower and
        ' 26 shorter than its group.
        With gbImportantInfo
            .Left = 460
            .Top = 504
            .Width = 560
            .Height = 200
            txtImportantInfo.Width = 544
            txtImportantInfo.Height = 174
        End With
        ' Uses the selected location's local time when there is one and the machine clock
        ' otherwise; TempTime starts from the same value.
        If IsNothing(Selected_Location) Then
            NowTime = Now
        Else
            NowTime = Selected_Location.Get_Local_Now(True)
        End If
        ' A fresh UID keeps the new call separate from the call it was copied from.
        Screen_Detail.New_Call_Info.Call_UID = System.Guid.NewGuid

        TempTime = NowTime
        ' Zones, area, models and LS pricing are refreshed after the time and UID are set, so they
        ' work from the new-call state.
        Refresh__ZoneVis()
        Area_Selected(False)
        Refresh__Models()
        Check_Model_Selection()

        Refresh__LS_Pricing()
    End Sub

    Private Sub cmbAccount_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbAccount.KeyDown
        ' Key code 32 is the space bar, which opens the account list.
        If e.KeyCode = 32 Then
            cmbAccount.DroppedDown = True
        End If
    End Sub
    Private Sub cmbAccount_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAccount.SelectedIndexChanged
        ' Acts only when the combo has focus, so index changes made by code while the form fills
        ' do not run the account checks or send site requests.
        If cmbAccount.Focused = True Then
            BRAVEBEX_Account_Check()
            ' A non-empty account sets the reference to "Account" and unlocks the PO and memo
            ' fields.
            If cmbAccount.Text <> "" Then
                cmbRef.Text = "Account"
                txtPO.ReadOnly = False
                txtMem.ReadOnly = False
            End If
            buttGet_Transcript.Visible = False
            Refresh__Screen()
            If IsNothing(Selected_Account) Then
                buttAccount_Site.Enabled = False
            Else
                If Selected_Account.Sites__Included Then
                    ' The first time an account is chosen, its sites are requested with 5090 and
                    ' the site button is left unchanged here. When the same account is chosen
                    ' again, the button is enabled only if Sites__Loaded has entries. An account
                    ' with an empty UID sends no request.
                    If Account_Sites__Loaded <> Selected_Account.UID AndAlso Not Selected_Account.UID = Guid.Empty Then
                        Account_Sites__Loaded = Selected_Account.UID
                        WCF_Engine.Send_Data__Phaseout(5090, Selected_Account.Loc_ID, WCF_Engine.Sections.Active_Jobs, My_ID, Nothing, Nothing, New Guid() {Selected_Account.UID})
                    ElseIf Account_Sites__Loaded = Selected_Account.UID Then
                        If Sites__Loaded.Count > 0 Then
                            buttAccount_Site.Enabled = True
                        Else
                            buttAccount_Site.Enabled = False
                        End If
                    End If
                Else
                    buttAccount_Site.Enabled = False
                End If
                Show__Account_Rules()
            End If
            If txtAccountRequirements.Text <> "" Then
                tcView.SelectTab(tpAccountInformation)
            End If
            ' The paste button appears only when the trimmed, upper-cased account text equals
            ' "USAC".
            If cmbAccount.Text.ToUpper.Trim = "USAC" Then
                buttTowPaste.Visible = True
            Else
                buttTowPaste.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the requirement box and disables the rules button, then fills them from
    ''' Selected_Account.Requirements. With no account or empty requirements, both stay cleared.
    ''' </summary>
    Private Sub Refresh__Account_Rules()
        buttAccount_Rules.Enabled = False
        txtAccountRequirements.Text = ""
        If IsNothing(Selected_Account) = False AndAlso String.IsNullOrEmpty(Selected_Account.Requirements) = False Then
            txtAccountRequirements.Text = Selected_Account.Requirements

            buttAccount_Rules.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Switches to the account tab only when the account has non-empty Account_Notes. A zero
    ''' selection length leaves the loaded text unhighlighted.
    ''' </summary>
    Private Sub Show__Account_Rules()
        Refresh__Account_Rules()
        If IsNothing(Selected_Account) = False AndAlso String.IsNullOrEmpty(Selected_Account.Account_Notes) = False Then
            tcView.SelectTab(tpAccountInformation)
            txtAccountRequirements.SelectionLength = 0
        End If
    End Sub
    ''' <summary>
    ''' The account, PO and memo fields all bring up the account tab on entry whenever requirement
    ''' text is present.
    ''' </summary>
    Private Sub cmbAccount_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAccount.Enter
        If txtAccountRequirements.Text <> "" Then
            tcView.SelectTab(tpAccountInformation)
        End If
    End Sub
    ''' <summary>
    ''' A blank or whitespace-only memo is reset to the "Vin/Miles" placeholder.
    ''' </summary>
    Private Sub txtMem_Leave(sender As Object, e As System.EventArgs) Handles txtMem.Leave
        If txtMem.Text.Trim = "" Then
            txtMem.Text = "Vin/Miles"
        End If
    End Sub
    Private Sub txtPO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPO.Enter
        If txtAccountRequirements.Text <> "" Then
            tcView.SelectTab(tpAccountInformation)
        End If
    End Sub
    Private Sub txtMem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMem.Enter
        If txtAccountRequirements.Text <> "" Then
            tcView.SelectTab(tpAccountInformation)
        End If
    End Sub
    Private Sub txtPO_Leave(sender As Object, e As System.EventArgs) Handles txtPO.Leave
    End Sub
    ''' <summary>
    ''' Works in two modes. Without a map, the zone is an index into Active_Zones stored in
    ''' Selected_Zone_ID_OLD: 0 for "*Select*", -1 for "Not Zone-Able", and the matching index
    ''' otherwise. With a map, the zone is looked up by name and the screen refreshes only on user
    ''' changes.
    ''' </summary>
    Private Sub cmbZone_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbZone.SelectedIndexChanged
        If IsNothing(Selected_Map) Then
            Selected_Zone_ID_OLD = 0
            ' "*Select*" refreshes the screen only when the user made the change.
            If cmbZone.Text = "*Select*" Then
                If cmbZone.Focused = True Then
                    Refresh__Screen()
                Else
                    Exit Sub
                End If
            ElseIf cmbZone.Text = "" Then
                'Do nothing
                Exit Sub
            ElseIf cmbZone.Text = "Not Zone-Able" Then
                Selected_Zone_ID_OLD = -1
                Refresh__Screen()
            Else
                ' The search starts at index 1, so element 0 is never matched. If
                ' Active_Zones(3).Name equals the text, the ID becomes 3. When nothing matches,
                ' the ID stays 0 and no refresh runs, although the back colour is still reset to
                ' white.
                Dim x As Integer
                cmbZone.BackColor = Color.White
                For x = 1 To Active_Zones.GetUpperBound(0)
                    If Active_Zones(x).Name = cmbZone.Text Then
                        Selected_Zone_ID_OLD = x
                        Refresh__Screen()
                        Exit For
                    End If
                Next
                Exit Sub
            End If
        Else
            Selected_Zone = Selected_Map.get_Zone(cmbZone.Text)
            If cmbZone.Focused = True Then
                Refresh__Screen()
            End If
        End If
    End Sub
    Private Sub lvDiscounts_ItemChecked(sender As Object, e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvDiscounts.ItemChecked
        Refresh__Screen()

    End Sub
    Private Sub lvDiscounts_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lvDiscounts.MouseUp
    End Sub
    Private Sub buttClearArea_Click(sender As System.Object, e As System.EventArgs) Handles buttClearArea.Click
        ' Emptying the prefix raises TextChanged with blank text, which clears the sub-area
        ' filter.
        txtPrefix.Text = ""
        txtArea.Focus()
    End Sub
    Private Sub txtPrefix_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPrefix.TextChanged
        ' The filter applies only for three or more trimmed characters, or for blank text. For
        ' example, "12" changes nothing, "123" filters the list, and clearing the box restores the
        ' full list. The untrimmed text is what gets stored.
        If txtPrefix.Text.Trim.Length > 2 Or txtPrefix.Text.Trim = "" Then
            Screen_Detail.SubArea_Filter = txtPrefix.Text
            Refresh__SubAreas()
        End If
    End Sub
    Private Sub txtPrefix_Enter(sender As System.Object, e As System.EventArgs) Handles txtPrefix.Enter
        tcView.SelectTab(tpSubAreas)
    End Sub
    ''' <summary>
    ''' Builds the requirement status text one line per check. sNotDone keeps the last failing item,
    ''' so when both checks fail the key location is named. The box turns green when every check
    ''' passes and red when any fails.
    ''' </summary>
    Private Sub Refresh_Requirement_List()
        Dim bRequirementsNotMet As Boolean = False
        Dim sMsg As String = ""
        Dim sNotDone As String = ""

        'GPS Location
        If My_Settings.Disable_Req_GPS = False Then
            ' GPS counts as done when the operator chose "No Loc" or either coordinate is nonzero.
            ' The check is skipped entirely when Disable_Req_GPS is set.
            If buttGetGPS.Text = "No Loc" Or Screen_Detail.Call_Lon <> 0 Or Screen_Detail.Call_Lat <> 0 Then
                sMsg &= vbNewLine & "GPS Location - Completed"
            Else
                bRequirementsNotMet = True
                sMsg &= vbNewLine & "GPS Location - Not Done"
                sNotDone = "GPS Location"
            End If
        End If

        'Key Location
        If Screen_Detail.Current_Task <> "" Then
            If Task_Is_Locksmith(Screen_Detail.Current_Task) = False Then
                If Screen_Detail.Current_Task.IndexOf("CDU") > -1 Then
                    If lblKeyLocation.Text = "" Then
                        bRequirementsNotMet = True
                        sMsg &= vbNewLine & "Vehicle's Key Location - Not Done"
                        sNotDone = "Vehicle's Key Location"
                    Else
                        sMsg &= vbNewLine & "Vehicle's Key Location - Completed"
                    End If
                End If
            End If
        End If

        If bRequirementsNotMet = False Then
            txtRequirements.Text = "*All Requirements Met*" & vbNewLine & sMsg
            txtRequirements.BackColor = Color.Honeydew
            txtRequirements.ForeColor = Color.DarkGreen
        Else
            txtRequirements.Text = "*Requirements Have Not Been Met* (" & sNotDone & ")" & vbNewLine & sMsg
            txtRequirements.BackColor = Color.MistyRose
            txtRequirements.ForeColor = Color.DarkRed
        End If
    End Sub
    ''' <summary>
    ''' Only the callback is enforced here; whitespace alone counts as empty, and the user is told
    ''' why the check failed.
    ''' </summary>
    Private Function Check_Requirements() As Boolean
        If txtCallBack.Text.Trim = "" Then
            mPrompt("You must enter a callback", "New Call", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
            Return False
        End If

        Return True
    End Function
    Private Sub tmrUpdateClocks_Tick(sender As System.Object, e As System.EventArgs) Handles tmrUpdateClocks.Tick
        Refresh__Clocks()
    End Sub
    Private Sub buttGetGPS_Click(sender As System.Object, e As System.EventArgs) Handles buttGetGPS.Click
        Try
            ' On Yes, the map's last point is copied only if the lookup map exists, is not
            ' disposed, and was opened by this call (its Source_ID equals My_ID). Those early
            ' exits skip the requirement refresh. On No, or on any exception, the call is marked
            ' "No Loc" with zeroed coordinates, and the requirements are refreshed.
            If mPrompt("Were you able to locate this address on the map?", "Found Location?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                If IsNothing(Lookup_Map) Then Exit Sub
                If Lookup_Map.IsDisposed Then Exit Sub
                If Lookup_Map.Source_ID <> My_ID Then
                    pMsgbox("This map lookup belongs to a different call.", MsgBoxStyle.OkOnly, "")
                    Exit Sub
                End If
                Mapped_GPS__Lat = Lookup_Map.ucMap.Last_Lat
                Mapped_GPS__Lon = Lookup_Map.ucMap.Last_Lon
                Other__Grab_GPS_Loc()
            Else
                buttGetGPS.BackColor = Color.Orange
                buttGetGPS.Text = "No Loc"
                Screen_Detail.Call_Lon = 0
                Screen_Detail.Call_Lat = 0
            End If
            Refresh_Requirement_List()
        Catch ex As Exception
            buttGetGPS.BackColor = Color.Orange
            buttGetGPS.Text = "No Loc"
            Screen_Detail.Call_Lon = 0
            Screen_Detail.Call_Lat = 0
            Refresh_Requirement_List()
        End Try
    End Sub
    Private Sub buttQuote_Click(sender As System.Object, e As System.EventArgs) Handles buttQuote.Click
        Dim A As DialogResult
        Dim B As Boolean
        ' Quote buttons refuse to run while the title reads "UNKNOWN", meaning no location is
        ' chosen.
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If
        A = pMsgbox("Close call as a ETA Quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote")
        ' Only Yes proceeds; No and Cancel leave the call open. Kind 2 closes the call as an ETA
        ' quote, and the form closes only when Other__Close_Quoted reports success.
        If A = MsgBoxResult.Yes Then
            B = Check_Shopper()
            If B = True Then Exit Sub
            If Other__Close_Quoted(2, "", "") Then
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Function Check_Shopper() As Boolean
        Return False
    End Function
    Private Sub buttQuotePr_Click(sender As System.Object, e As System.EventArgs) Handles buttQuotePr.Click
        Dim A As DialogResult
        Dim B As Boolean
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If
        A = pMsgbox("Close call as a Price Quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote")
        If A = MsgBoxResult.Yes Then
            B = Check_Shopper()
            If B = True Then Exit Sub
            ' Kind 1 closes the call as a price quote.
            If Other__Close_Quoted(1, "", "") Then
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub buttClose_Click(sender As System.Object, e As System.EventArgs) Handles buttClose.Click
        ' The form closes only when Other__I_Am_Closing approves.
        If Other__I_Am_Closing() Then Me.Close()
    End Sub
    Private Sub buttCloseQuote_Click(sender As System.Object, e As System.EventArgs) Handles buttCloseQuote.Click
        Dim A As String
        Dim B As Boolean

        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If
        B = Check_Shopper()
        If B = True Then Exit Sub
        ' The reason typed here is the confirmation; a blank or whitespace-only answer cancels.
        ' The reason is passed with kind 3.
        A = InputBox("Please enter the reason why we can not service this call?" & vbNewLine & "Leave blank to cancel", "Not Serviceable", "", -1, -1)
        If A.Trim = "" Then
            Exit Sub
        ElseIf Other__Close_Quoted(3, A, "") Then
            Me.Close()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub
    Private Sub buttQuoteNoTech_Click(sender As System.Object, e As System.EventArgs) Handles buttQuoteNoTech.Click
        Dim A As DialogResult
        Dim B As Boolean
        If lblTitle.Text = "UNKNOWN" Then
            pMsgbox("You must select a location", MsgBoxStyle.OkOnly, "Close Quote")
            Exit Sub
        End If
        A = pMsgbox("Close call as a No Tech/LS Available quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote")
        If A = MsgBoxResult.Yes Then
            B = Check_Shopper()
            If B = True Then Exit Sub
            ' Kind 4 closes the call as a no tech or no locksmith quote.
            If Other__Close_Quoted(4, "", "") Then
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub buttQuoteCoverage_Click(sender As System.Object, e As System.EventArgs) Handles buttQuoteCoverage.Click
        Dim A As DialogResult
        Dim B As String
        Dim C As Boolean
        C = Check_Shopper()
        If C = True Then Exit Sub
        ' This button has no location check. The prompt starts with the current area text, and the
        ' reason is passed with kind 5. Any exception from closing is shown to the user instead of
        ' being raised.
        B = InputBox("Please enter the area's name that we do not cover and any additional information you have." & vbNewLine & "Leave blank to cancel", "Not Serviceable", txtArea.Text, -1, -1)
        If B.Trim = "" Then
            Exit Sub
        Else
            A = pMsgbox("Close call as a No Coverage quote, Are you sure?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Close Quote")
            If A = MsgBoxResult.Yes Then
                Try
                    If Other__Close_Quoted(5, B, "") Then Me.Close()
                    Exit Sub
                Catch ex As Exception
                    pMsgbox(ex.Message, MsgBoxStyle.OkOnly, "Close Quote")
                    Exit Sub
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub buttLive_Click(sender As System.Object, e As System.EventArgs) Handles buttLive.Click
        Show__Popup("", True)
    End Sub
    ''' <summary>
    ''' Skipped for Is_PAD_D, when popups are disabled, when no location is chosen, or when the
    ''' location uses new pricing. For each checked service, the current time code is tested first
    ''' and then the location's note for that service is shown. Several checked services can each
    ''' raise their own dialog, in this order.
    ''' </summary>
    Private Sub Show__Service_Note()
        If Is_PAD_D Then Exit Sub
        If My_Settings.Disable_Popup Then Exit Sub
        If IsNothing(Selected_Location) Then Exit Sub
        If Selected_Location.Setting_Read(IDSS.Location.Loc_Settings.NewPricing_Active) Then Exit Sub


        If Services_Checked(Services.CDU) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_CDU Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_CDU <> "" Then
                mPrompt(Selected_Location.Note_CDU, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If

        If Services_Checked(Services.Trunk) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Trunk Then
                Show__Service_Note_NoCover("This Location's Techs can not open trunks, treat this call as a locksmith")
            End If
            If Selected_Location.Note_Trunk <> "" Then
                mPrompt(Selected_Location.Note_Trunk, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.Gas) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Gas Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_Gas <> "" Then
                mPrompt(Selected_Location.Note_Gas, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.Jump) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Jump Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_JS <> "" Then
                mPrompt(Selected_Location.Note_JS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.TireChange) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Tire Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_Tire <> "" Then
                mPrompt(Selected_Location.Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.Air) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Tire Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_Tire <> "" Then
                mPrompt(Selected_Location.Note_Tire, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.Pick) Then
            If Not Selected_TimeCode.TC(Selected_TimeCode.TimeCode).Used_Pick Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            If Selected_Location.Note_Pick <> "" Then
                mPrompt(Selected_Location.Note_Pick, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        If Services_Checked(Services.LS_Auto) Or Services_Checked(Services.LS_Res) Or Services_Checked(Services.LS_Bus) Then
            ' Locksmith availability is a text flag, so only the exact value "No" raises the
            ' notice.
            If Selected_TimeCode.TC(Selected_TimeCode.TimeCode).LS_Avail = "No" Then
                Show__Service_Note_NoCover("We do not provide that service at this time.")
            End If
            ' When the centre title contains "SIGNAL" (case-insensitive), the live popup opens
            ' even if popups are disabled.
            If My_Settings.My_Center_Title <> "" Then
                If My_Settings.My_Center_Title.ToUpper.IndexOf("SIGNAL") > -1 Then
                    Show__Popup("", True)
                End If
            End If
            If Selected_Location.Note_LS <> "" Then
                mPrompt(Selected_Location.Note_LS, "Important Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
        End If
        ' Battery and tow always raise the no-cover notice.
        If Services_Checked(Services.Battery) Or Services_Checked(Services.Tow) Then
            Show__Service_Note_NoCover("We do not provide that service at this time.")
        End If
    End Sub
    ''' <summary>
    ''' Shows the message, then prepends it to the important info with no separator. For example,
    ''' "X" followed by existing text "Y" becomes "XY". It then sets Service_Disbled and refreshes
    ''' the add buttons.
    ''' </summary>
    Private Sub Show__Service_Note_NoCover(Optional sMsg As String = "We do not provide that service at this time.")
        If Is_PAD_D Then Exit Sub
        pMsgbox(sMsg, MsgBoxStyle.OkOnly, "")
        txtImportantInfo.Text = sMsg & txtImportantInfo.Text
        Service_Disbled = True
        Refresh__AddEnable()
    End Sub
    ''' <summary>
    ''' An override message becomes the first text. Otherwise both texts come by reference from
    ''' Refresh__Popup_Get_LiveText. Nothing opens when both are empty.
    ''' </summary>
    Private Sub Show__Popup(Optional OverrideMessage As String = "", Optional IgnoreBlock As Boolean = False)
        If Is_PAD_D Then Exit Sub
        If My_Settings.Disable_Popup And IgnoreBlock = False Then Exit Sub
        Dim temp As String = ""
        Dim temp2 As String = ""

        If OverrideMessage <> "" Then
            temp = OverrideMessage
        Else
            Refresh__Popup_Get_LiveText(temp, temp2)
        End If
        If temp = "" And temp2 = "" Then
            Exit Sub
        Else
            ' The location info and any sub-area message (marked with "*") are each followed by a
            ' blank line.
            Dim sLocAdd As String = Selected_Location.Loc_Info & vbNewLine & vbNewLine
            If Not IsNothing(Selected_Sub_Area) Then
                If Selected_Sub_Area.Message <> "" Then
                    sLocAdd &= "*" & Selected_Sub_Area.Message & vbNewLine & vbNewLine
                End If
            End If

            ' LiveNotes is replaced by a new window on every call and is coloured and titled from
            ' the selected location.
            LiveNotes = New frm_CallScreen_Area(temp, temp2, My_Settings.Login_Name__PHASOUT, Selected_Location.Color_Back, Selected_Location.Color_Fore, Selected_Location.Loc_Name, sLocAdd)
            If My_Settings.My_Center_Title <> "" Then
                If My_Settings.My_Center_Title.ToUpper.IndexOf("SIGNAL") > -1 Then
                    ' Signal centres open on the window's second tab (index 1).
                    LiveNotes.TabControl1.SelectTab(1)
                End If
            End If
            LiveNotes.Visible = True
            Exit Sub
        End If
    End Sub
    Private Sub LS_Res_Setup()
        ' Prepares the residential locksmith panel. The list always starts with a "Did not talk to
        ' locksmith" choice, which is also the default.
        lblLSExtraCount.Text = "2"
        pLS_Res.Visible = True
        lblResponce.Visible = True

        cmbLocksmith.Items.Clear()
        cmbLocksmith.Items.Add("Did not talk to locksmith")
        Dim x As Integer
        For x = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            ' Only job titles 20 through 30 or Owner qualify, and only personnel whose location
            ' string holds this location's ID between "*" marks. The list is read from index 1.
            If (Personnel_OLD_LIST(x).JobTitle > 19 And Personnel_OLD_LIST(x).JobTitle < 31 _
                Or Personnel_OLD_LIST(x).JobTitle = Pulsar_Call_Screen.Per.mod_Per.Job_Titles.Owner) _
                    AndAlso ("*" & Personnel_OLD_LIST(x).Location).IndexOf("*" & Selected_Location.ID_String & "*") > -1 Then
                ' Each entry is the person's ID, five spaces, "- " and their name.
                cmbLocksmith.Items.Add(Personnel_OLD_LIST(x).ID & "     - " & Personnel_OLD_LIST(x).Per_Name)
            End If
        Next
        cmbLocksmith.Text = "Did not talk to locksmith"
    End Sub


    ''' <summary>
    ''' The account whose sites were requested (5090) and the sites that came back.
    ''' </summary>
    Private Account_Sites__Loaded As Guid
    Private Sites__Loaded As New List(Of Accountsx.Site__Detail)

    Private Sub buttAccount_Rules_Click(sender As Object, e As EventArgs) Handles buttAccount_Rules.Click
        Show__Account_Rules()
    End Sub

    Private Sub buttAccount_Site_Click(sender As Object, e As EventArgs) Handles buttAccount_Site.Click
        ' A left click opens the site menu just below the button; a right click opens it at the
        ' pointer.
        Account_Site__Menu(buttAccount_Site, New Point(0, buttAccount_Site.Height))
    End Sub

    Private Sub buttAccount_Site_MouseDown(sender As Object, e As MouseEventArgs) Handles buttAccount_Site.MouseDown
        If e.Button = MouseButtons.Right Then Account_Site__Menu(buttAccount_Site, e.Location)
    End Sub

    ''' <summary>
    ''' Lists the account's sites (5090); picking one fills the address fields from it.
    ''' </summary>
    Private Sub Account_Site__Menu(c As Control, p As Point)
        ' No menu is shown when no sites have been loaded.
        If Sites__Loaded.Count = 0 Then Exit Sub
        Dim cm As New ContextMenu
        For Each S In Sites__Loaded
            ' The caption is "Title - Address", or the address alone when the title is empty. The
            ' Tag carries the site to the click handler.
            Dim mi As New MenuItem(If(String.IsNullOrEmpty(S.Title), S.Address, S.Title & " - " & S.Address), AddressOf Account_Site__Selected)
            mi.Tag = S
            cm.MenuItems.Add(mi)
        Next
        cm.Show(c, p)
    End Sub

    Private Sub Account_Site__Selected(sender As Object, e As EventArgs)
        ' The address, business, cross streets and zip are always overwritten. Extra info is
        ' appended after a space and trimmed. Callback and email are filled only when they are
        ' empty.
        Dim S As Accountsx.Site__Detail = CType(sender, MenuItem).Tag
        txtAddress.Text = S.Address
        txtBusiness.Text = S.Business
        txtCross1.Text = S.Cross1
        txtCross2.Text = S.Cross2
        txtZipCode.Text = S.Zipcode
        If Not String.IsNullOrEmpty(S.Extra_Info) Then txtExtra.Text = (txtExtra.Text & " " & S.Extra_Info).Trim
        If String.IsNullOrEmpty(txtCallBack.Text) Then txtCallBack.Text = S.Phone_Callback
        If String.IsNullOrEmpty(txtEmailAddress.Text) Then txtEmailAddress.Text = S.Email_Address
        ' A site with coordinates gives the call its GPS.
        If S.GPS_Lat <> 0 And S.GPS_Lon <> 0 Then
            ' Both coordinates must be nonzero, so a site with only one coordinate set leaves the
            ' GPS unchanged. Refresh_Requirement_List then marks GPS as done.
            Mapped_GPS__Lat = S.GPS_Lat
            Mapped_GPS__Lon = S.GPS_Lon
            Other__Grab_GPS_Loc()
            Refresh_Requirement_List()
        End If
    End Sub
End Class

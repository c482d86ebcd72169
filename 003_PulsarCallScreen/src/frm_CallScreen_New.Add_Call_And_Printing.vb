Imports System.Text
Imports System.Threading

Partial Public Class frm_CallScreen_New
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Add_Call builds New_Call_Info with Other__Get_Screen and appends notes for the key location,
  ''' account billing, SVP, 411, zone and discount. It then sets the call type and dispatcher,
  ''' encrypts the compiled record and sends it to the host that IP_Active_Now names. An empty
  ''' decrypted reply counts as success: the form closes and End stops the application. Any other
  ''' reply restores the window and keeps the call on screen.
  ''' </summary>
  Private Sub Add_Call(ByVal Ignore_Requirements As Boolean)
    'Ignore_Requirements  -  Used to Add the call, even though check_requirements and other check_before_add fail
    '                        This is for when the command to add the call or use the soft button before the critical dialog
    '                        is activated, and is clicked
    Try
      'Check requirements
      If Ignore_Requirements = False Then If Check_Requirements() = False Then Exit Sub
      ' The server lock is checked even when Ignore_Requirements is True, so a forced add still
      ' cannot be sent while the server is locked.
      If Server_ShuttingDown Then
        MsgBox("This call will not be sent to the server because the server has been LOCKED.  Possibly because the server has been rebooted, exiting and logging back in will allow you to add calls in again." & vbNewLine & vbNewLine & vbNewLine & "NOTE: Exiting the program will lose this calls information.", MsgBoxStyle.Critical, "Server LOCKED")
        Exit Sub
      End If
      If Ignore_Requirements = False Then
        'Don't add the call if neither the above requirements, the other check before requirements are not fullfilled
        If Other__Check_Before_Add() = False Then Exit Sub
      End If

      ' With no location chosen the add stops without a message; Other__Get_Screen indexes
      ' Locs.Location by Selected_Location.
      If Selected_Location = 0 Then
        Exit Sub
      End If
      New_Call_Info = Other__Get_Screen(Selected_Location)
      ' Other__Get_Screen sets this length from a DateDiff in seconds; a negative result is
      ' clamped to 0 here.
      If New_Call_Info.Dispatched_By_Length < 0 Then New_Call_Info.Dispatched_By_Length = 0

      'Add Key Loc (Extra_Notes)
      If New_Call_Info.Task = "" Then
        MsgBox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
        Exit Sub
      End If
      ' The key location is added as " K/..." only when the notes hold neither the K/Interior nor
      ' the K/Trunk tag, so a location already typed into the notes is not repeated.
      If New_Call_Info.Extra_Notes.IndexOf("K/Interior") = -1 And New_Call_Info.Extra_Notes.IndexOf("K/Trunk") = -1 Then
        If lblKeyLocation.Text <> "" Then New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " K/" & lblKeyLocation.Text
      End If

      'RC Price Adj, forced in above
      If New_Call_Info.RCName <> "" And Selected_Account > 0 Then
        ' At most one billing note is added. COD wins over Show_Charge, which wins over
        ' Send_Price; the last two write the same text with Price_Quoted.
        If Acc.Accounts(Selected_Account).COD = True Then
          New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /Must collect payment from customer, Customer is on COD "
        ElseIf Acc.Accounts(Selected_Account).Show_Charge = True Then
          New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /Account will be billed for: " & New_Call_Info.Price_Quoted
        ElseIf Acc.Accounts(Selected_Account).Send_Price = True Then
          New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /Account will be billed for: " & New_Call_Info.Price_Quoted
        End If
      End If

      'SVP Add Collect Amount
      If Selected_SVP <> 0 Then
        ' Selected_SVP is set by Refresh__Screen_Price_SVP, where 0 means no SVP record matched,
        ' so a nonzero value indexes the matched record.
        New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /SVP+" & SVP(Selected_SVP).Amt & " "
      End If

      'Add 411 Call
      If cb411.Checked = True Then
        New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /411:Call"
      End If

      'Add Zone
      If cmbZone.Visible = True And cmbZone.Text <> "" Then
        ' "*Select*" is the zone combo's unselected text and is not written to the notes.
        If cmbZone.Text <> "*Select*" Then New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " Zone: " & cmbZone.Text
      End If

      'Add Discount
      If Discount__Selected.AutoNum > 0 Then
        New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " /Discount: " & Discount__Selected.Title
      End If

      'Get Call_Type
      If CallType = CallTypes.New_Digital Then
        New_Call_Info.Call_Type = "Digital"
      ElseIf cb411.Checked Then
        New_Call_Info.Call_Type = "411"
      Else
        New_Call_Info.Call_Type = sThe_CallType
      End If

      'Get Dispatched_By
      New_Call_Info.Dispatched_By = My_Settings.Login_Name
      ' A blank login name is looked up in Personnel by My_ID and stored back into My_Settings; if
      ' it is still blank, the add stops before anything is sent.
      If New_Call_Info.Dispatched_By.Trim = "" Then
        'Error, Can't get Login name, reset
        For i = 1 To Personnel.GetUpperBound(0)
          If Personnel(i).ID = My_Settings.My_ID Then
            My_Settings.Login_Name = Personnel(i).Login_Name
            Exit For
          End If
        Next i
        New_Call_Info.Dispatched_By = My_Settings.Login_Name
        If New_Call_Info.Dispatched_By.Trim = "" Then
          MessageBox.Show("Your login name is missing or incorrect.  Please relog.", "Dispatched By", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
          Exit Sub
        End If
      End If

      'Add Detailed quote to Extra Notes for Dispatchers to see
      If buttApplyPrice.Text = "Unlock Price" Then
        ' When the apply button reads "Unlock Price", the breakdown and the LS price text are sent
        ' with the call after passing through Clean_Key.
        New_Call_Info.Quote_Breakdown = Clean_Key(txtBreakdown.Text).Trim
        New_Call_Info.Extra_Notes = New_Call_Info.Extra_Notes & " LS Quote: " & Clean_Key(txtLSPrice.Text).Trim & ""
      End If

      Dim dStr As String = The_Des.Encrypt(Fit_For_SQL(CallInfo_Compile_2(New_Call_Info)))
      ' The record is compiled by CallInfo_Compile_2, passed through Fit_For_SQL, UTF-8 encoded
      ' and encrypted with The_Des; these bytes are what the service receives.
      Dim dmsg As Byte() = The_Des.Encrypt(Encoding.UTF8.GetBytes(Fit_For_SQL(CallInfo_Compile_2(New_Call_Info))))


      ' The window is minimized during the server call and put back to Last_Windowstate only when
      ' the add fails.
      Last_Windowstate = WindowState
      WindowState = FormWindowState.Minimized
      Me.Refresh()

      Dim d As String = ""
      Try
        ' Both hosts take the same method and arguments. The reply is decrypted, and any exception
        ' from the call or the decryption turns it into "Err".
        Select Case IP_Active_Now
          Case Server_IP.WinHost_A
            d = My.WebServices.Pulsar_Call_Screen_com_torbeRia_Service1.Call__Add_New_Secure__Float("YOUR_SERVICE_KEY", dmsg)
          Case Server_IP.WinHost_B
            d = My.WebServices.Pulsar_Call_Screen_com_torbeRia_B_Service1.Call__Add_New_Secure__Float("YOUR_SERVICE_KEY", dmsg)
        End Select
        d = The_Des.Decrypt(d)
      Catch ex As Exception
        d = "Err"
      End Try

      ' Any non-empty reply, including "Err", is treated as a failed add.
      If d <> "" Then
        WindowState = Last_Windowstate
        Me.Refresh()
        MessageBox.Show("Could not connect to the Pulsar server, please try again.")
        Exit Sub
      End If

      ' After Close, End terminates the whole application, so nothing after it in this method
      ' runs.
      Let_This_Close = True
      Me.Close()
      End

    Catch ex As Exception
      ' Exceptions from the steps above, other than the web call itself, go to Local_Report_Error
      ' instead of to the user.
      Local_Report_Error(ex, "Call Screen", "Add Call")
    End Try
  End Sub
  Private Sub Other__Print_Customer()

  End Sub
  Private Sub Other__Print_Detailed()

  End Sub

  ''' <summary>
  ''' Other__Close_Quoted records the call as a quote instead of dispatching it. bType picks the tag
  ''' appended to the notes: types 1 to 9 and 11 each add one, and other values add none. sReason is
  ''' used only for types 3, 5 and 8. On failure it shows the reply and returns False.
  ''' </summary>
  Private Function Other__Close_Quoted(ByVal bType As Byte, Optional ByVal sReason As String = "") As Boolean
    '------------------------------------------------<Close Quoted Call>-----------------------------------------------
    Dim iLoc As Integer
    ' Other__Get_Screen reads Selected_Location itself, not its argument.
    Dim mCall2 As strucCallInfo = Other__Get_Screen(iLoc)
    ' Type 9 (no area) replaces the location with "UNKNOWN" and uses the typed area text as the
    ' city; the same text is also put in front of the notes further down.
    If bType = 9 Then
      mCall2.Loc = "UNKNOWN"
      mCall2.LocCity = txtArea.Text
    End If
    mCall2.Call_Type = sThe_CallType
    ' An empty task is sent as "UK".
    If mCall2.Task = "" Then mCall2.Task = "UK"

    'Add Zone
    If cmbZone.Visible = True And cmbZone.Text <> "" Then
      ' Unlike Add_Call, an unselected zone is recorded in the notes as "None Selected".
      If cmbZone.Text <> "*Select*" Then
        mCall2.Extra_Notes = mCall2.Extra_Notes & " Zone: " & cmbZone.Text
      Else
        mCall2.Extra_Notes = mCall2.Extra_Notes & " Zone: None Selected"
      End If
    End If

    ' An address containing "Referral" is sent as empty.
    If mCall2.Address.IndexOf("Referral") > -1 Then mCall2.Address = ""
    If bType = 1 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (PRICE-QUOTE)"
    ElseIf bType = 2 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (ETA-QUOTE)"
    ElseIf bType = 3 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (NO SERVICE-QUOTE) Reason: " & sReason
    ElseIf bType = 4 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (NO TECH-QUOTE)"
    ElseIf bType = 5 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (NO COVERAGE-QUOTE) Reason: " & sReason
    ElseIf bType = 6 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (PRICE OR ETA-QUOTE)"
    ElseIf bType = 7 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (DISCONNECTED-QUOTE)"
    ElseIf bType = 8 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (OTHER-QUOTE) Reason: " & sReason
    ElseIf bType = 9 Then
      mCall2.Extra_Notes = txtArea.Text & " (NO AREA-QUOTE)    " & mCall2.Extra_Notes
    ElseIf bType = 11 Then
      mCall2.Extra_Notes = mCall2.Extra_Notes & " (REQUEST PHONE CALL-QUOTE)"
    End If
    ' The status is forced to Quote, overriding the status that Other__Get_Screen derived from the
    ' task.
    mCall2.Status = Call_Status.Quote
    Last_Windowstate = WindowState
    WindowState = FormWindowState.Minimized
    Me.Refresh()
    Dim s As String = ""
    Try
      Select Case IP_Active_Now
        Case Server_IP.WinHost_A
          ' Unlike Add_Call, the quote record is sent only UTF-8 encoded, without Fit_For_SQL or
          ' The_Des.
          s = My.WebServices.Pulsar_Call_Screen_com_torbeRia_Service1.CallQuote__Add_New__Floater("YOUR_SERVICE_KEY", Encoding.UTF8.GetBytes(CallInfo_Compile_2(mCall2)))
        Case Server_IP.WinHost_B
          s = My.WebServices.Pulsar_Call_Screen_com_torbeRia_B_Service1.CallQuote__Add_New__Floater("YOUR_SERVICE_KEY", Encoding.UTF8.GetBytes(CallInfo_Compile_2(mCall2)))
        ' Any other connection, such as the backup site, gets a message string, which counts as a
        ' failure below.
        Case Else
          s = "You can not close a quoted call using backup site connection"
      End Select
      s = s
    Catch ex As Exception
      s = ex.Message
    End Try
    ' Any non-empty s, whether it is a server reply, the backup message or an exception text, is
    ' shown, and the call stays open.
    If s <> "" Then
      WindowState = Last_Windowstate
      Me.Refresh()
      MessageBox.Show("Could not connect to the Pulsar server, please try again." & vbNewLine & s)
      Return False
    End If

    Let_This_Close = True
    Me.Close()
    End
    mCall2 = Nothing
    iLoc = Nothing
    Let_This_Close = True
    Return True
    '-----------------------------------------------</Close Quoted Call>----------------------------------------------
  End Function

  ''' <summary>
  ''' Other__Get_Screen builds a call record from the form's controls and pricing fields. It can
  ''' also change form state: it may set Selected_Account from the account combo and prefix
  ''' Current_Task with "EDU.". When the LS quote box is visible, it overwrites Detailed_Quote and
  ''' Quoted_Amount. Add_Call and Other__Close_Quoted both start from its result.
  ''' </summary>
  Private Function Other__Get_Screen(ByVal Loc As Integer) As strucCallInfo
    Dim I As Byte
    Dim mInst As New strucCallInfo : mInst = Nothing

    ' When no account index is set but a name is typed, the first account with that name at the
    ' selected location is chosen.
    If Selected_Account = 0 And cmbAccount.Text <> "" Then
      For iAcc As Integer = 0 To Acc.GetUpperBound
        If Acc.Accounts(iAcc).Loc_ID = Locs.Location(Selected_Location).ID_Num AndAlso Acc.Accounts(iAcc).Account_Name = cmbAccount.Text Then
          Selected_Account = iAcc
          Exit For
        End If
      Next iAcc
    End If
    ' Cross streets are joined only when both are filled; "Main" and "5th" give "Main & 5th".
    If txtCross1.Text <> "" And txtCross2.Text <> "" Then
      mInst.Add_Cross = txtCross1.Text.Trim & " & " & txtCross2.Text.Trim
    Else
      mInst.Add_Cross = txtCross1.Text.Trim
    End If

    mInst.Address = txtAddress.Text.Trim
    mInst.Business = txtBusiness.Text.Trim
    mInst.Car_Color = cmbColor.Text.Trim
    mInst.Car_Make = cmbMake.Text.Trim
    ' Model text after "--" is a comment and is dropped, matching the model comparison in
    ' Refresh__Screen_Price_SVP.
    If InStr(cmbModel.Text, "--") = 0 Then
      mInst.Car_Model = cmbModel.Text.Trim
    Else
      mInst.Car_Model = cmbModel.Text.Substring(0, InStr(cmbModel.Text, "--") - 1).Trim
    End If
    ' Val gives 0 for an empty or non-numeric year.
    mInst.Car_Year = Val(txtCarYear.Text)
    mInst.Cus_Name = txtCusName.Text.Trim
    mInst.Dispatched_By = My_Settings.Login_Name
    mInst.Dispatched_By_Length = 0

    mInst.Extra_Notes = txtExtra.Text.Trim
    mInst.Loc = Locs.Location(Selected_Location).Loc_Name
    mInst.LocCity = Locs.Area(Selected_Area).Area_Name

    mInst.MeetAt = txtMeetAt.Text.Trim
    mInst.Phone_CallBack = txtCallBack.Text.Trim
    mInst.Phone_CallID = txtCallID.Text.Trim
    mInst.Price_ADJ = Val(cmbAdjPrice.Text.Trim)
    mInst.Price_Quoted = Quoted_Amount
    mInst.Price_Info = ""

    mInst.RCMem = txtMem.Text.Trim
    mInst.RCName = cmbAccount.Text.Trim
    mInst.RCPO = txtPO.Text.Trim
    mInst.Referral = cmbRef.Text.Trim
    mInst.Task_ID = ""

    mInst.Sendout_Info = ""
    If mInst.RCName <> "" And Selected_Account > 0 Then
      mInst.RCID = Acc.Accounts(Selected_Account).Acc_ID
      ' Account_Type 4 marks a national account.
      If Acc.Accounts(Selected_Account).Account_Type = 4 Then mInst.National_Account = True Else mInst.National_Account = False
      If Acc.Accounts(Selected_Account).SendoutInfo_Title <> "" Then
        mInst.Sendout_Info = Acc.Accounts(Selected_Account).SendoutInfo_Title & "?6{9" & Acc.Accounts(Selected_Account).SendoutInfo & "{TC4"
      End If
    Else
      mInst.National_Account = False
      mInst.RCID = 0
    End If
    ' Each local status time is Now shifted back by My_Settings.Time_Zone hours, so with Time_Zone
    ' 2 a time of 14:00 becomes 12:00.
    mInst.StatusDate.Dispatched = Now.AddHours(My_Settings.Time_Zone * -1)
    mInst.StatusDate.Arrived = Now.AddHours(My_Settings.Time_Zone * -1)
    mInst.StatusDate.CompleteJob = Now.AddHours(My_Settings.Time_Zone * -1)
    mInst.StatusDate.Enroute = Now.AddHours(My_Settings.Time_Zone * -1)
    mInst.StatusDate.JobAccepted = Now.AddHours(My_Settings.Time_Zone * -1)

    mInst.StatusGMTDate.Dispatched = mInst.StatusDate.Dispatched.ToUniversalTime
    mInst.StatusGMTDate.Arrived = mInst.StatusDate.Dispatched.ToUniversalTime
    mInst.StatusGMTDate.CompleteJob = mInst.StatusDate.Dispatched.ToUniversalTime
    mInst.StatusGMTDate.Enroute = mInst.StatusDate.Dispatched.ToUniversalTime
    mInst.StatusGMTDate.JobAccepted = mInst.StatusDate.Dispatched.ToUniversalTime

    ' A call that is not scheduled gets a scheduled date five days before its dispatch time.
    If Schedule_Call Then mInst.Scheduled_Date = dtpSch.Value Else mInst.Scheduled_Date = mInst.StatusDate.Dispatched.AddDays(-5)
    mInst.ETA_Given = Other__Get_Screen_Fix_ETA(txtETA.Text)
    mInst.Selected_Zone = IIf(cmbZone.Text = "*Select*", "", cmbZone.Text)
    mInst.Tech_Direct = ""

    If lvDiscounts.Items.Count = 0 Then
    Else
      ' Only the first checked discount is recorded, by its list index. A discount whose text
      ' contains "EDU" adds an "EDU." prefix to Current_Task once; the StartsWith check stops the
      ' prefix from stacking on repeated calls.
      For I = 0 To lvDiscounts.Items.Count - 1
        If lvDiscounts.Items(I).Checked = True Then
          mInst.Discount = I
          If InStr(lvDiscounts.Items(I).Text.ToUpper, "EDU") > 0 AndAlso Not (Current_Task & "").StartsWith("EDU.") Then
            Current_Task = "EDU." & Current_Task
          End If
          Exit For
        End If
      Next I
    End If
    ' The account initials are put in front of the task for a new call, or when the task does not
    ' already contain them followed by a dot. With Init "AB" and task "Gas", the task becomes
    ' "AB.Gas".
    If CallType = CallTypes.New_Call Or (Current_Task & "").Contains(Acc.Accounts(Selected_Account).Init & ".") = False Then
      If Selected_Account > 0 And Acc.Accounts(Selected_Account).Init <> "" Then
        mInst.Task = Acc.Accounts(Selected_Account).Init & "." & Current_Task
        ' Gas notes apply only to accounts with initials, a task containing "Gas" and a location
        ' other than the named one. Gas_Delivery 1 puts the account's gas collect amount first,
        ' and 2 says the customer pays. Zero (Nothing) falls back to the radio buttons, where
        ' gallons take precedence over dollars.
        If mInst.Task.IndexOf("Gas") > -1 And mInst.Loc <> "Lafayette" Then
          If Acc.Accounts(Selected_Account).Gas_Delivery = 1 Then
            mInst.Extra_Notes = "RC pays for gas. " & String.Format("{0:c}", Acc.Accounts(Selected_Account).Gas_Collect) & " " & mInst.Extra_Notes
          ElseIf Acc.Accounts(Selected_Account).Gas_Delivery = 2 Then
            mInst.Extra_Notes = "Customer pays for gas. " & mInst.Extra_Notes
          ElseIf Acc.Accounts(Selected_Account).Gas_Delivery = Nothing Then
            If rbCustomerCovers.Checked Then
              mInst.Extra_Notes = "Customer pays for gas. " & mInst.Extra_Notes
            ElseIf rbRCCovers.Checked Then
              If Val(txtGasGallons.Text) > 0 Then
                mInst.Extra_Notes = "Road Club covers " & Val(txtGasGallons.Text) & " gallons. " & mInst.Extra_Notes
              ElseIf Val(txtGasDollars.Text) > 0 Then
                mInst.Extra_Notes = "Road Club covers up to " & String.Format("{0:c}", Val(txtGasDollars.Text)) & ". " & mInst.Extra_Notes
              End If
            End If
          End If
        End If
      Else
        mInst.Task = Current_Task
      End If
    Else
      mInst.Task = Current_Task
    End If
    ' These radio buttons replace the whole task, including any account prefix.
    If rbCancellation.Checked Then
      mInst.Task = "Cancel"
    ElseIf rbETAReq.Checked Then
      mInst.Task = "ETA.Req"
    ElseIf rbUpdateInformation.Checked Then
      mInst.Task = "NewInfo"
    End If

    ' Locksmith tasks get Scheduled or PendingCallBack status; every other task is marked
    ' Dispatched.
    If Task_Is_Locksmith(mInst.Task) Then
      If Schedule_Call Then
        mInst.Status = Call_Status.Scheduled
      Else
        mInst.Status = Call_Status.PendingCallBack
      End If
    Else
      mInst.Status = Call_Status.Dispatched
    End If
    mInst.TC = p_TC
    mInst.OOA = p_OOA
    mInst.HoliHaz = p_HolHaz
    mInst.Tax = p_Tax

    mInst.Customer_ZipCode = txtZipCode.Text
    mInst.GOA_Amt = p_GOA
    mInst.GPS_Lat = Call_Lat
    mInst.GPS_Lon = Call_Lon


    ' Angle brackets are removed from the free-text fields before the record is compiled.
    mInst.Extra_Notes = mInst.Extra_Notes.Replace("<", "")
    mInst.Extra_Notes = mInst.Extra_Notes.Replace(">", "")
    mInst.Address = mInst.Address.Replace("<", "")
    mInst.Address = mInst.Address.Replace(">", "")
    mInst.Add_Cross = mInst.Add_Cross.Replace("<", "")
    mInst.Add_Cross = mInst.Add_Cross.Replace(">", "")
    mInst.Business = mInst.Business.Replace("<", "")
    mInst.Business = mInst.Business.Replace(">", "")

    'Quote details
    If txtLSQuote.Visible Then
      Detailed_Quote = "LS Quote: " & String.Format("{0:c}", Val(txtLSQuote.Text.Trim)) & vbNewLine
      Quoted_Amount = Val(txtLSQuote.Text.Trim)
      mInst.Price_Quoted = Quoted_Amount
    End If
    ' Calls that are not new keep the breakdown already stored in CallInfo.
    If CallType = CallTypes.New_Call Then
      mInst.Quote_Breakdown = Detailed_Quote
    Else
      mInst.Quote_Breakdown = CallInfo.Quote_Breakdown
    End If

    'Schedule Time
    If lblTechSch.Text <> "Roadside" Then
      mInst.Schedule__Active = True
      ' The tech schedule time is shifted by the location's TimeAdj and the user's Time_Zone, then
      ' converted to UTC.
      mInst.Schedule__Time = dtpSchTech.Value.AddHours((Locs.Location(Selected_Location).TimeAdj * -1) + My_Settings.Time_Zone).ToUniversalTime
    Else
      mInst.Schedule__Active = False
      mInst.Schedule__Time = Now
    End If
    ' An empty CallStart is set to Now, which makes the measured length about zero.
    If CallStart = "" Then CallStart = Now
    ' For this one dispatch center, the length is measured from Time_Tracker instead of CallStart.
    If mInst.Dispatched_Center = "Signal Communications" Then
      mInst.Dispatched_By_Length = DateDiff(DateInterval.Second, Time_Tracker, Now)
    Else
      mInst.Dispatched_By_Length = DateDiff(DateInterval.Second, CDate(CallStart), Now)
    End If
    Return mInst
  End Function
  ''' <summary>
  ''' Asks the active host for the digital call's PO and member number. An empty reply means the PO
  ''' has not arrived, except for a fax job whose PO box is already filled, where the button is
  ''' simply hidden. The button stays disabled during the request and is re-enabled unless the PO
  ''' was found.
  ''' </summary>
  Private Sub buttFetchDigitalPO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttFetchDigitalPO.Click
    buttFetchDigitalPO.Enabled = False
    Try
      Dim DigitalCall As String = ""
      Select Case IP_Active_Now
        Case Server_IP.WinHost_A
          DigitalCall = My.WebServices.Pulsar_Call_Screen_com_alsaVan_Service1.Digital___Get_PO__v2("YOUR_PO_SERVICE_KEY", Digital_JobID, Digital_Account)
        Case Server_IP.WinHost_B
          DigitalCall = My.WebServices.Pulsar_Call_Screen_com_alsaVan_B_Service1.Digital___Get_PO__v2("YOUR_PO_SERVICE_KEY", Digital_JobID, Digital_Account)
      End Select

      If DigitalCall <> "" Then
        Dim Therec As New strucCallInfo
        Therec = CallInfo_DeCompile_New(DigitalCall)
        txtPO.Text = Therec.RCPO
        txtMem.Text = Therec.RCMem
        buttFetchDigitalPO.Visible = False
        Exit Sub
      Else
        If Digital_Fax Then If txtPO.Text <> "" Then buttFetchDigitalPO.Visible = False : Exit Sub
      End If
    Catch ex As Exception
      MessageBox.Show("Could not connect to the Pulsar server, please try again." & vbNewLine & ex.Message, "PO", MessageBoxButtons.OK)
      buttFetchDigitalPO.Enabled = True
      Exit Sub
    End Try
    MessageBox.Show("Your PO has not arrived yet, Please wait..", "PO", MessageBoxButtons.OK)
    buttFetchDigitalPO.Enabled = True
  End Sub

  Private Sub tpEventlog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tpEventlog.Click
  End Sub
  Private Sub tcView_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tcView.Selected
    ' The event log loads only the first time its tab is shown; a grid that already has rows is
    ' left as it is.
    If e.TabPage.Name = tpEventlog.Name Then
      If gxEventLog.RowCount > 0 Then Exit Sub
      Refresh_EventLog()
    End If
  End Sub

  ''' <summary>
  ''' The log needs a call tracker id. EvtLog is cleared and the fetch runs on a separate thread so
  ''' the form keeps responding.
  ''' </summary>
  Private Sub Refresh_EventLog()
    If CallInfo.Call_ID_Tracker = 0 Then
      MessageBox.Show(Me, "No eventlog found for this call", "Eventlog")
      Exit Sub
    End If
    EvtLog = ""
    buttRefreshLog.Enabled = False
    Dim t As New Thread(AddressOf Refresh_EventLog__Thread)
    t.Start()
    gxEventLog.Visible = True
    txtEventLog.Visible = False
    buttRefreshLog.Enabled = False
  End Sub
  Private Sub Refresh_EventLog__Thread()
    Try
      Select Case IP_Active_Now
        Case Server_IP.WinHost_A
          ' On the backup connection a message is shown and EvtLog stays empty.
          EvtLog = My.WebServices.Pulsar_Call_Screen_com_pReports_reports.report__Event_Log("YOUR_SERVICE_KEY", CallInfo.Call_ID_Tracker)
        Case Server_IP.WinHost_B
          EvtLog = My.WebServices.Pulsar_Call_Screen_com_pReports_B_reports.report__Event_Log("YOUR_SERVICE_KEY", CallInfo.Call_ID_Tracker)
        Case Server_IP.WinHost_Backup
          MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
      End Select
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
    Try
      ' Invoke runs the finishing step on the form's own thread; any exception from it, such as
      ' one raised when the form is already gone, is ignored.
      Me.Invoke(New MethodInvoker(AddressOf Refresh_EventLog__Finished))
    Catch ex As Exception

    End Try
  End Sub

End Class

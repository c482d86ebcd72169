Imports WelroTra.PRIRELOR

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only when The_Scheduler is Nothing. When True, the call is marked Scheduled_Dispatched
    ''' with no scheduled date or details.
    ''' </summary>
    Public Schedule_Call As Boolean

    ''' <summary>
    ''' When set on a non-digital call, the call reuses PrePay_Mode__New_ID as its UID, gets the
    ''' PrePaid tag and takes the call type "PrePaid".
    ''' </summary>
    Dim PrePay_Mode__Activated As Boolean
    Dim PrePay_Mode__New_ID As Guid

    ''' <summary>
    ''' Used as Call_Type only for calls that are neither New_Digital nor 411. Refresh_Lowes also
    ''' tests it for the "C-LOWES" and "C-LOWESFAX" values.
    ''' </summary>
    Private sThe_CallType As String
    ''' <summary>
    ''' Read only for New_Digital calls, where it picks "D-Fax" over "Digital".
    ''' </summary>
    Private Digital_Fax As Boolean

    ''' <summary>
    ''' Add_Call runs the checks, builds New_Call_Info from the screen, applies tags, notes,
    ''' schedule, call type and dispatcher, then encrypts and sends the compiled call.
    ''' Ignore_Requirements skips only Check_Requirements and Other__Check_Before_Add. The PrePay
    ''' prompt, server lock, PO prompt and task check still apply. An exception is logged and the
    ''' form stays enabled.
    ''' </summary>
    Friend Sub Add_Call(Ignore_Requirements As Boolean)
        Try
            If Not Ignore_Requirements Then
                If Not Check_Requirements() Then Exit Sub
            End If

            If PrePay_Mode__Prompt_Activated Then
                ' YesNoCancel is used, so both No and Cancel stop the add.
                If MessageBox.Show("You have sent a PrePay link and the customer has not yet paid, do you want to continue to Add this call?", "PrePay", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            ' This runs before the lock check and the prompts below, so the button stays hidden
            ' even when the add stops there.
            buttResubmit.Visible = False

            If Server_ShuttingDown Then
                pMsgbox("This call will not be sent to the server because the server has been LOCKED.  Possibly because the server has been rebooted, exiting and logging back in will allow you to add calls in again." & vbNewLine & vbNewLine & vbNewLine &
                        "NOTE: Exiting the program will lose this calls information.", MsgBoxStyle.Critical, "Server LOCKED")
                Exit Sub
            End If

            ' The missing-PO warning applies only outside PADD mode, and only to digital calls
            ' that have account text.
            If Not PADD.Mgr.Activated Then
                If Not IsNothing(DInterface) Then
                    If Not String.IsNullOrEmpty(cmbAccount.Text) Then
                        If String.IsNullOrEmpty(txtPO.Text.Trim) Then
                            If MessageBox.Show("You have selected an Account with No PO, are you sure you want to add this call?", "Add Call", MessageBoxButtons.YesNoCancel) <> DialogResult.Yes Then Exit Sub
                        End If
                    End If
                End If
            End If

            If Not Ignore_Requirements Then
                If Not Other__Check_Before_Add() Then Exit Sub
            End If

            ' With no location the add stops without any message.
            If IsNothing(Selected_Location) Then Exit Sub

            'Build Screen
            Screen_Detail.New_Call_Info = Other__Get_Screen()

            'Select Account
            If IsNothing(DInterface) Then
                ' Non-digital path: the UID comes from PrePay mode or a new Guid.
                If PrePay_Mode__Activated Then
                    Screen_Detail.New_Call_Info.Call_UID = PrePay_Mode__New_ID
                    sThe_CallType = "PrePaid"
                    Screen_Detail.New_Call_Info.Add_Tag(Calls.Mgr.Tag__PrePaid)
                Else
                    Screen_Detail.New_Call_Info.Call_UID = Guid.NewGuid
                End If
            Else
                ' Digital path: the UID comes from DInterface, and the tracking ID format depends
                ' on the account type. For example, dispatch ID "D1" with Option1 "A" and Option2
                ' "B" gives "D1*A*B". With no selected account, the ?. operators yield Nothing,
                ' which concatenates as empty and gives "D1**".
                Screen_Detail.New_Call_Info.Add_Tag(Calls.Mgr.Tag__Digital)
                Screen_Detail.New_Call_Info.Call_UID = DInterface.Digital__UID
                If Not IsNothing(DInterface.Selected_Digital_Account) AndAlso DInterface.Selected_Digital_Account.is_TowMagic Then
                    Screen_Detail.New_Call_Info.Account__Tracking_ID = DInterface.Digital__Dispatch_ID & "*TM*"
                ElseIf DInterface.Account = "Sybevia" Then
                    Screen_Detail.New_Call_Info.Account__Tracking_ID = DInterface.Selected_Digital_Account?.Option1 & "*" & DInterface.Digital__JID
                ElseIf DInterface.isLanneRo Then
                    Screen_Detail.New_Call_Info.Account__Tracking_ID = DInterface.v5
                Else
                    Screen_Detail.New_Call_Info.Account__Tracking_ID = DInterface.Digital__Dispatch_ID & "*" & DInterface.Selected_Digital_Account?.Option1 & "*" & DInterface.Selected_Digital_Account?.Option2
                End If
            End If

            ' Comparing with Nothing tests for Guid.Empty, so an empty PrePay or digital UID still
            ' gets a fresh Guid.
            If Screen_Detail.New_Call_Info.Call_UID = Nothing Then Screen_Detail.New_Call_Info.Call_UID = Guid.NewGuid
            ' The payroll OOA fills in only when the screen left OOA at zero. The holiday/hazard
            ' override below replaces the value whenever it is positive.
            If OOA_To_Payroll > 0 AndAlso Screen_Detail.New_Call_Info.OOA = 0 Then
                Screen_Detail.New_Call_Info.OOA = OOA_To_Payroll
            End If
            If overridev2__HolHaz > 0 Then Screen_Detail.New_Call_Info.HoliHaz = overridev2__HolHaz

            'Finish Requirements
            If Screen_Detail.New_Call_Info.Dispatched_By_Length < 0 Then Screen_Detail.New_Call_Info.Dispatched_By_Length = 0
            ' The task check runs after the UID and overrides are set. It stops the add before
            ' anything is sent.
            If Screen_Detail.New_Call_Info.Task = "" Then
                pMsgbox("Please select a Task.", MsgBoxStyle.OkOnly, "No Task Selected")
                Exit Sub
            End If

            'Misc
            If Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Interior") = -1 And Screen_Detail.New_Call_Info.Extra_Notes.IndexOf("K/Trunk") = -1 Then
                If lblKeyLocation.Text <> "" Then Screen_Detail.New_Call_Info.Extra_Notes &= " K/" & lblKeyLocation.Text
            End If
            ' COD takes precedence. Charge_Going_Rate and Send_Price add the same billing note
            ' with the quoted price.
            If Screen_Detail.New_Call_Info.RCName <> "" And Not IsNothing(Selected_Account) Then
                If Selected_Account.COD Then
                    Screen_Detail.New_Call_Info.Extra_Notes &= " /Must collect payment from customer, Customer is on COD "
                ElseIf Selected_Account.Charge_Going_Rate Then
                    Screen_Detail.New_Call_Info.Extra_Notes &= " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted
                ElseIf Selected_Account.Send_Price Then
                    Screen_Detail.New_Call_Info.Extra_Notes &= " /Account will be billed for: " & Screen_Detail.New_Call_Info.Price_Quoted
                End If
            End If
            If Not IsNothing(Selected_SVP) Then Screen_Detail.New_Call_Info.Extra_Notes &= " /SVP+" & Selected_SVP.Amt & " "
            If cb411.Checked Then Screen_Detail.New_Call_Info.Extra_Notes &= " /411:Call "

            'Schedule
            If Not IsNothing(The_Scheduler) Then
                ' A locked scheduler wins over Schedule_Call and the sleeper schedule. The tech is
                ' preset only when the master account uses Set_Schedules mode.
                If The_Scheduler.Is_Locked Then
                    Screen_Detail.New_Call_Info.Scheduled_Date = The_Scheduler.dtpSch.Value
                    Screen_Detail.New_Call_Info.Sch_Details = The_Scheduler.get_Screen
                    Screen_Detail.New_Call_Info.Status = Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched
                    Screen_Detail.New_Call_Info.Quote_Breakdown &= "Sch: " & Screen_Detail.New_Call_Info.Scheduled_Date.ToString & vbNewLine
                    Dim Target_MA As PRIRELOR.Master_Account.Master_Account__Detail = PRIRELOR.Master_Account.MA_Mgr.Get_MA__By_MA_ID(Selected_Location.MA_ID)
                    If Not IsNothing(Target_MA) AndAlso Target_MA.Schedule_Mode = PRIRELOR.Master_Account.Master_Account__Detail.Schedule_Modes.Set_Schedules Then
                        Screen_Detail.New_Call_Info.Tech_Direct = The_Scheduler.Selected_Tech
                    End If
                End If
            ElseIf Schedule_Call Then
                Screen_Detail.New_Call_Info.Status = Pulsar_Call_Screen.Call_Status.Scheduled_Dispatched
            ElseIf Is_PAD_D AndAlso lblScheduledJobAlert.Visible Then
                Screen_Detail.New_Call_Info.Sleeper_Schedule_Active = True
                Screen_Detail.New_Call_Info.Sleeper_Schedule_GMT = Screen_Detail.CallInfo.Sleeper_Schedule_GMT
            End If

            'Final Finish up
            If cmbZone.Visible And cmbZone.Text <> "" And cmbZone.Text <> "*Select*" Then Screen_Detail.New_Call_Info.Extra_Notes &= " Zone: " & cmbZone.Text

            'Discount 
            If Discount__Selected.AutoNum > 0 Then Screen_Detail.New_Call_Info.Extra_Notes &= " /Discount: " & Discount__Selected.Title

            ' The call type is chosen in this order: digital, then 411, then sThe_CallType. The
            ' quote suffix below and the PAD D override can still change it.
            If Screen_Detail.CallType = CallTypes.New_Digital Then
                If Digital_Fax Then
                    Screen_Detail.New_Call_Info.Call_Type = "D-Fax"
                Else
                    Screen_Detail.New_Call_Info.Call_Type = "Digital"
                End If
                Screen_Detail.New_Call_Info.Veh_Vin = Screen_Detail.CallInfo.Veh_Vin '06/2022 - By Pass Into Call Format
            ElseIf cb411.Checked Then
                Screen_Detail.New_Call_Info.Call_Type = "411"
            Else
                Screen_Detail.New_Call_Info.Call_Type = sThe_CallType
            End If

            ' The button reading "Unlock Price" means the price is locked. The typed breakdown
            ' replaces the quote breakdown, and for example "Digital" becomes "Digital-LSQuoted".
            If buttApplyPrice.Text = "Unlock Price" Then
                Screen_Detail.New_Call_Info.Quote_Breakdown = txtBreakdown.Text.Trim
                Screen_Detail.New_Call_Info.Extra_Notes &= " LS Quote: " & Clean_Key(txtLSPrice.Text).Trim
                Screen_Detail.New_Call_Info.Call_Type &= "-LSQuoted"
            End If

            ' Under this location setting, non-locksmith tasks are prefixed. For example, "Jump"
            ' becomes "Auto.LS.Jump", while tasks containing "Pick" get "Res.LS.".
            If Selected_Location.Setting_Read(PRIRELOR.Location.Loc_Settings.Treat_All_Jobs_as_LS_Phaseout) AndAlso Not Task_Is_Locksmith(Screen_Detail.New_Call_Info.Task) Then
                If Screen_Detail.New_Call_Info.Task.Contains("Pick") Then
                    Screen_Detail.New_Call_Info.Task = "Res.LS." & Screen_Detail.New_Call_Info.Task
                Else
                    Screen_Detail.New_Call_Info.Task = "Auto.LS." & Screen_Detail.New_Call_Info.Task
                End If
            End If

            'Alterations for PAD D
            If Is_PAD_D Then
                ' For PAD D, the dispatcher, center and call type all come from PADD.Mgr. This
                ' replaces the call type set above, including any "-LSQuoted" suffix.
                Screen_Detail.New_Call_Info.Dispatched_By = PADD.Mgr.get_My_SYS(Target_MA_ID)
                Screen_Detail.New_Call_Info.Dispatched_Center = PADD.Mgr.get_My_Center(Target_MA_ID)
                Screen_Detail.New_Call_Info.Call_Type = PADD.Mgr.get_Call_Type(Target_MA_ID)
            Else
                Screen_Detail.New_Call_Info.Dispatched_By = My_Settings.MeMe.ID
                Screen_Detail.New_Call_Info.Dispatched_Center = My_Settings.MeMe.Dispatch_Center
            End If

            'Some Final Fields before sending
            Screen_Detail.New_Call_Info.Loc_ID = Selected_Location.Loc_ID

            ' Any referral left empty defaults to "Could Not Ask".
            If Screen_Detail.New_Call_Info.Referral = "" Then 'Default herer to CNA if not caught elsewhere
                Screen_Detail.New_Call_Info.Referral = "Could Not Ask"
            End If

            Screen_Detail.New_Call_Info.Call_Loc_ID = Selected_Location.Get_Initials
            ' The check uses Screen_Detail.Current_Task, not New_Call_Info.Task, so the LS
            ' prefixing above does not affect it. The control is found by tab and control names,
            ' which must match the designer.
            If AutoPricingActive() And Screen_Detail.Current_Task.Contains("Auto.LS") Then
                Dim uc As ucAutomotive = tcView.TabPages("tpLSPricingV2").Controls("ucLSPricingV2").Controls("ucAutomotive")
                If Not String.IsNullOrWhiteSpace(uc.encodedBreakdown) Then
                    Screen_Detail.New_Call_Info.Quote_Breakdown = uc.encodedBreakdown
                End If
                If uc.CP IsNot Nothing Then
                    Screen_Detail.New_Call_Info.Price_Quoted = CDbl(uc.CP.ReturnBreakdown.Total)
                End If

                ' The lookup result is updated only when there is a positive quote amount, and it
                ' is tied to this call's UID.
                If Amt_to_Quote.Value > 0 Then
                    uc.UpdateLookupResult(13, ucAutomotive.LookupResults.NextProcessItem.None, "", False, True, Screen_Detail.New_Call_Info.Call_UID)
                End If
            End If

            ' Compile_4 serializes the call, which is TripleDES-encrypted with the settings key
            ' and Base64-encoded. It is then sent with code 202 to the Active_Jobs section.
            Dim Crypto As New cls_TripleDes(My.Settings.TripleDES_Key)
            'Send
            Dim sEncrypted, sData As String
            sData = Screen_Detail.New_Call_Info.Compile_4()
            sEncrypted = Crypto.Encrypt_B64(sData)


            WCF_Engine.Send_Data__Phaseout(202, sEncrypted, "", sInt(Selected_Location.TimeAdj), 0, Selected_Location.Loc_ID, 0, PRIRELOR.WCF_Engine.Sections.Active_Jobs, My_ID)

            ' The form is disabled and allowed to close only after a send. An exception skips
            ' both, so the user can retry.
            Me.Enabled = False
            Me.Let_This_Close = True
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Add_Call", FILE_TAG, False)
        End Try
    End Sub
End Class

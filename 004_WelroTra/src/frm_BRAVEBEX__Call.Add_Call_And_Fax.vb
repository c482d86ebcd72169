Imports Newtonsoft.Json
''' <summary>
''' BRAVEBEX provider call screen: the provider shown, the call it adds, the fax/e-mail text and
''' the clear, which its other pieces name.
''' </summary>
Partial Public Class frm_BRAVEBEX__Call
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows BRAVEBEXAccounts(Selected_Provider): its list entry, contact, fax and e-mail, its
    ''' rates and its notes.
    ''' </summary>
    Private Sub Show_Provider()
        ' Index 0 means no provider, as Clear_Screen leaves it. Any index outside 1 to the upper
        ' bound returns with the fields unchanged.
        If Selected_Provider < 1 Or Selected_Provider > BRAVEBEXAccounts.GetUpperBound(0) Then Exit Sub
        With BRAVEBEXAccounts(Selected_Provider)
            ' The text is the name and ID, then a run of spaces, then the ID padded to seven
            ' digits (42 gives 0000042). Show_Detail cuts its title at that run of spaces.
            cmbAccount.Text = .Company_Name & " (" & .AutoID & ")                                   " & Format(.AutoID, "0000000")
            cmbAccountID.Text = .AutoID & " - " & .Company_Name
            txtContact.Text = .Contact_Number
            txtFax.Text = .Contact_Fax
            txtEMail.Text = .Email
            txtQuote_Ser.Text = String.Format("{0:c}", .Quote__Service)
            txtQuote_PerKH.Text = String.Format("{0:c}", .Quote__Per_KeyHole)
            txtLS_Ser.Text = String.Format("{0:c}", .LS_Keeps__Service)
            txtLS_PerKH.Text = String.Format("{0:c}", .LS_Keeps__Per_KeyHole)
            ' The percent keeps its "%" sign. Show_Detail copies this text into txtLS_Percent when
            ' the call has none, and the fee formulas strip the sign before Val.
            txtLS_OtherPercent.Text = .LS_Percent & "%"
            txtProviderNotes.Text = .Notes
        End With
    End Sub

    ''' <summary>
    ''' Saves the call on the screen with the status given; returns its work order, 0 when the
    ''' service gave none.
    ''' </summary>
    Private Function Add_Call(ByVal status As Integer) As Long
        Dim c As New strucBRAVEBEXCallDetail
        With c
            .Provider_Point = Selected_Provider
            ' Selected_Provider is used both as the index stored in Provider_Point and to look up
            ' the provider's AutoID sent as PID.
            .PID = BRAVEBEXAccounts(Selected_Provider).AutoID
            .Cus_Name = txtCusName.Text
            .Cus_PhoneA = txtCallBack.Text
            .Cus_PhoneB = txtCallBackAlt.Text
            .Cus_Address = txtAddress.Text
            .Cus_City = txtCity.Text
            .Cus_State = txtState.Text
            .Cus_ZipCode = txtZipCode.Text
            .Cus_Email = txtCusEmail.Text
            ' Statue gets the same code that is passed to the service, the one buttAddNoSend_Click
            ' maps from the status text.
            .Statue = status
            .Extra_Info = txtExtraInfo.Text
            .Call_Notes = txtCallNotes.Text
            .Service_Requested = cmbService.Text
            .Call_Source = cmbCallSource.Text
            .Call_Source_Extra = txtSourceExtra.Text
            .DT_Stamp = Now
            .Scheduled_Time = dtpScheduled.Value
            ' This is the window length in hours, which Show_Detail adds back to the start time.
            ' For example, 17:00 to 19:00 gives 2, and 17:00 to 18:30 gives 1.5.
            .Scheduled_Range = (dtpAnd.Value - dtpScheduled.Value).TotalHours
            ' Val stops at the first character it cannot read, so "$" and "," are removed first;
            ' for example, "$1,250.00" becomes 1250.
            .CusQ_Ser = Val(txtCusQuote_Svr.Text.Replace("$", "").Replace(",", ""))
            .CusQ_PKhl = Val(txtCusQuote_PerKhl.Text.Replace("$", "").Replace(",", ""))
            .LS_Ser = Val(txtLSCut_Svr.Text.Replace("$", "").Replace(",", ""))
            .LS_PKhl = Val(txtLSCut_PerKhl.Text.Replace("$", "").Replace(",", ""))
            .Keyhole_Count = Val(txtKeyQua.Text)
            .Dispatched_By = My_Settings.MeMe.Display_Name
            .DT_Complete = dtp_Complete.Value
        End With
        Dim lID As Long = 0
        ' IP_Active_Now picks one of three service endpoints, and each is sent the same JSON. Any
        ' other value makes no call, so lID stays 0.
        Select Case mod_Local.IP_Active_Now
            Case 0
                My.WebServices.WelroTra_bravebex_p_bravebex.BRAVEBEX__Add_Call("YOUR_API_KEY", JsonConvert.SerializeObject(c), lID, status)
            Case 1
                My.WebServices.WelroTra_bravebex_b_bravebex.BRAVEBEX__Add_Call("YOUR_API_KEY", JsonConvert.SerializeObject(c), lID, status)
            Case 2
                My.WebServices.WelroTra_bravebex_t_bravebex.BRAVEBEX__Add_Call("YOUR_API_KEY", JsonConvert.SerializeObject(c), lID, status)
        End Select
        Return lID
    End Function

    ''' <summary>
    ''' The text sent to the provider by fax or e-mail: the work order, the customer and the job
    ''' (with the notes meant for the field, not the call notes), and by type the quote, the
    ''' close-out, the amount owed or the cancellation.
    ''' </summary>
    Private Function Fax_Build(ByVal Fax_Type As BRAVEBEX_Fax_Types) As String
        ' Fax_ID is the work order set when a call is added; Clear_Screen resets it to 0.
        Dim s As String = "Work Order: " & Fax_ID & vbNewLine & "Provider: " & cmbAccountID.Text & vbNewLine & vbNewLine
        Select Case Fax_Type
            Case BRAVEBEX_Fax_Types.Call_Detail : s &= "CALL DETAIL" & vbNewLine
            Case BRAVEBEX_Fax_Types.Reminder : s &= "REMINDER | CLOSE OUT DETAIL" & vbNewLine
            Case BRAVEBEX_Fax_Types.Cancellation : s &= "CANCELLED: this call has been cancelled." & vbNewLine
            Case BRAVEBEX_Fax_Types.Payment_Invoice : s &= "PAYMENT INVOICE" & vbNewLine
        End Select
        ' Every type gets this customer block. The schedule shows the full start but only the time
        ' of day of the end, and the alternate number appears only when filled.
        s &= "Customer: " & txtCusName.Text & vbNewLine &
            "Address: " & txtAddress.Text & ", " & txtCity.Text & " " & txtState.Text & " " & txtZipCode.Text & vbNewLine &
            "Call Back: " & txtCallBack.Text & IIf(txtCallBackAlt.Text = "", "", "  Alt: " & txtCallBackAlt.Text) & vbNewLine &
            "Service: " & cmbService.Text & vbNewLine &
            "Scheduled: " & dtpScheduled.Value.ToString("dddd MMMM dd, yyyy h:mm tt") & " - " & dtpAnd.Value.ToShortTimeString & vbNewLine
        ' Cancellation gets only its heading and the customer block, because this Select has no
        ' case for it.
        Select Case Fax_Type
            Case BRAVEBEX_Fax_Types.Call_Detail
                s &= "Quote: Service " & txtCusQuote_Svr.Text & "  Per Keyhole " & txtCusQuote_PerKhl.Text & "  Keyholes " & txtKeyQua.Text & vbNewLine &
                    "Locksmith Cut: Service " & txtLSCut_Svr.Text & "  Per Keyhole " & txtLSCut_PerKhl.Text & vbNewLine &
                    "Extra Information: " & txtExtraInfo.Text & vbNewLine
            Case BRAVEBEX_Fax_Types.Reminder
                ' The totals quoted here are the ones Refresh_Quote_Totals last wrote into
                ' txtClose_Quote_Total and txtClose_LSFee_Total.
                s &= "Please send the close out for this call:" & vbNewLine &
                    "Customer Charge: Service " & txtClose_Quote_Service.Text & "  Per Keyhole " & txtClose_Quote_PerKeyhole.Text & "  Other " & txtClose_Quote_Other.Text & "  Parts " & txtClose_Quote_Parts.Text & "  Tax " & txtClose_Quote_Tax.Text & "  Total " & txtClose_Quote_Total.Text & vbNewLine &
                    "Owed to BRAVEBEX: " & txtClose_LSFee_Total.Text & vbNewLine
            Case BRAVEBEX_Fax_Types.Payment_Invoice
                ' Amount Due repeats the fee total, which is the sum of the four fee boxes listed
                ' above it.
                s &= "Completed: " & dtp_Complete.Value.ToShortDateString & vbNewLine &
                    "Customer Charge Total: " & txtClose_Quote_Total.Text & vbNewLine &
                    "Owed to BRAVEBEX: Service " & txtClose_LSFee_Service.Text & "  Per Keyhole " & txtClose_LSFee_PKhl.Text & "  Other " & txtClose_LSFee_Other.Text & "  Parts " & txtClose_LSFee_Parts.Text & vbNewLine &
                    "Amount Due: " & txtClose_LSFee_Total.Text & vbNewLine
        End Select
        Return s
    End Function

    ''' <summary>
    ''' Empties the screen for a new call, in the state New(Nothing) and Load leave it.
    ''' </summary>
    Private Sub Clear_Screen()
        ' Resetting the structure sets UID to 0, which Show_Detail treats as no saved call.
        Selected_BRAVEBEX = Nothing
        Selected_Provider = 0
        Selected_ID = 0
        Fax_ID = 0
        ' The two total boxes are not in this list. Refresh_Quote_Totals below sets both to zero,
        ' because Val of an empty string is 0.
        For Each t As TextBox In New TextBox() {txtCusName, txtAddress, txtCity, txtState, txtZipCode, txtCusEmail, txtCallBack, txtCallBackAlt, txtContact, txtFax, txtEMail,
            txtQuote_Ser, txtQuote_PerKH, txtLS_Ser, txtLS_PerKH, txtExtraInfo, txtCallNotes, txtSourceExtra, txtProviderNotes, txtEventLog,
            txtCusQuote_Svr, txtCusQuote_PerKhl, txtLSCut_Svr, txtLSCut_PerKhl, txtKeyQua, txtClose_Quote_Service, txtClose_Quote_PerKeyhole, txtClose_Quote_Other,
            txtClose_Quote_Parts, txtClose_Quote_Tax, txtClose_LS_Service, txtClose_LS_PerKeyhole, txtClose_LSFee_Service, txtClose_LSFee_PKhl, txtClose_LSFee_Other,
            txtClose_LSFee_Parts, txtLS_Percent, txtCredit4Digit, txtCreditApproval, txtItemName, txtBought, txtSold, txtShipto}
            t.Text = ""
        Next
        cmbAccount.Text = "" : cmbAccountID.Text = "" : cmbAccount_Call.Text = ""
        ' "Live" maps to status code 0 in buttAddNoSend_Click.
        cmbService.Text = "" : cmbCallSource.Text = "" : cmbStatus.Text = "Live"
        ' The date-and-time text is converted back to a Date. This gives a default window from
        ' 17:00 to 19:00 today, which is a Scheduled_Range of 2.
        dtpScheduled.Value = DateAndTime.Now.Date & " 17:00:00"
        dtpAnd.Value = DateAndTime.Now.Date & " 19:00:00"
        dtp_Complete.Value = Now
        Refresh_Quote_Totals()
        ' These controls match the new-call state. buttAddNoSend_Click turns them back on once the
        ' service returns a work order.
        buttUpdateCall.Enabled = False
        ReSendToolStripMenuItem.Visible = False
        ReSendEmailToolStripMenuItem.Visible = False
        ReSendPulsarToolStripMenuItem.Visible = False
        fennoTec.Enabled = False
        Me.Text = "New Call"
    End Sub
End Class

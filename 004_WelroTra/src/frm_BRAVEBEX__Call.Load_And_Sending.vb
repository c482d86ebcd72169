' Builds and sends a new call for a provider selected from BRAVEBEXAccounts. Load fills the
' pickers and the two account lists. The add button validates status and call source, maps the
' status to a numeric type and creates the call through Add_Call. If it gets a nonzero ID, it
' stores that ID in Selected_BRAVEBEX, Fax_ID and Selected_ID and then sends the call by each
' checked channel: fax, e-mail, call screen or verbal notice. Fax and e-mail share Fax_Target and
' Fax_Body, and each picks one of three web services by mod_Local.IP_Active_Now.
Partial Public Class frm_BRAVEBEX__Call
    Inherits System.Windows.Forms.Form

    Private Sub frm_BRAVEBEX__Call_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frm_BRAVEBEX__Call_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frm_BRAVEBEX__Call_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The text date and time are concatenated and converted back to Date. For example, today's
        ' date & " 17:00:00" gives 5:00 PM today, and the second picker gets 7:00 PM.
        dtpScheduled.CustomFormat = "dddd MMMM dd, yyyy  - h:mm tt"
        dtpScheduled.Value = DateAndTime.Now.Date & " 17:00:00"
        dtpAnd.CustomFormat = "dddd MMMM dd, yyyy  - h:mm tt"
        dtpAnd.Value = DateAndTime.Now.Date & " 19:00:00"
        WindowState = FormWindowState.Maximized

        dtp_Complete.Value = Now

        ' The provider list is filled before Show_Detail runs last, so the detail is shown with
        ' the lists already loaded.
        Display_BRAVEBEXAccounts()

        cmbStatus.Text = "Live"

        Update_Accounts()

        Show_Detail()
    End Sub

    Private Sub Update_Accounts()
        cmbAccount_Call.Items.Clear()
        Dim X As Integer = 0
        ' Lists only accounts whose Loc_ID__OLD equals 904.8F and whose name is not empty. The
        ' list is cleared first, so repeated calls do not duplicate entries.
        For X = 0 To Acc.GetUpperBound
            If Acc.Accounts(X).Loc_ID__OLD = 904.8F Then
                If Not Acc.Accounts(X).Account_Name = "" Then
                    cmbAccount_Call.Items.Add(Acc.Accounts(X).Account_Name)
                End If
            End If
        Next
    End Sub

    Private Sub Display_BRAVEBEXAccounts()
        cmbAccount.Items.Clear()
        ' A blank first entry lets the account box show no provider.
        cmbAccount.Items.Add("")
        cmbAccountID.Items.Add("")

        ' Index 0 of BRAVEBEXAccounts is never listed. Only providers whose Settings(8) is "1" appear.
        For X = 1 To mod_BRAVEBEX.BRAVEBEXAccounts.GetUpperBound(0)
            With mod_BRAVEBEX.BRAVEBEXAccounts(X)

                If .Settings(8) = "1" Then
                    ' The padded AutoID suffix is formatted to seven digits, so AutoID 42 gives
                    ' "0000042".
                    cmbAccount.Items.Add(.Company_Name & " (" & .AutoID & ")                                   " & Format(.AutoID, "0000000"))
                    cmbAccountID.Items.Add(.AutoID & " - " & .Company_Name)
                End If
            End With
        Next
        ' Sorting reorders the entries, so a list index no longer matches a BRAVEBEXAccounts index.
        ' Selection is therefore matched by text.
        cmbAccount.Sorted = True
        cmbAccountID.Sorted = True
    End Sub

    Private Sub buttAreaLookup_Click(sender As Object, e As EventArgs) Handles buttAreaLookup.Click
        ' Only warns when the city is empty. With a city entered, the handler does nothing else.
        If txtCity.Text = "" Then
            MessageBox.Show("You must enter a Address and City before mapping.", "Lookup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        ' The Focused check limits matching to user selections. A text change made by code while
        ' the box is not focused does not change Selected_Provider.
        If cmbAccount.Focused Then

            For X = 1 To mod_BRAVEBEX.BRAVEBEXAccounts.GetUpperBound(0)

                ' This must rebuild exactly the text added in Display_BRAVEBEXAccounts, or no provider
                ' matches. Change both together.
                If cmbAccount.Text = BRAVEBEXAccounts(X).Company_Name & " (" & BRAVEBEXAccounts(X).AutoID & ")                                   " & Format(BRAVEBEXAccounts(X).AutoID, "0000000") Then
                    Selected_Provider = X
                    Show_Provider()
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub buttSecPro_Click(sender As Object, e As EventArgs) Handles buttSecPro.Click
        Dim iBType As Integer = 0

        ' Status is checked before call source, so only the first empty field is highlighted
        ' orange and reported per click.
        If cmbStatus.Text = "" Then
            cmbStatus.BackColor = Color.Orange
            cmbStatus.Focus()
            MessageBox.Show("You must select a status before adding!", "Add New", MessageBoxButtons.OK)
            Exit Sub
        ElseIf cmbCallSource.Text = "" Then
            cmbCallSource.BackColor = Color.Orange
            cmbCallSource.Focus()
            MessageBox.Show("You must select a call source before adding!", "Add New", MessageBoxButtons.OK)
            Exit Sub
        Else
            'Select status for iBType
            Select Case cmbStatus.Text
                Case "Live"
                    iBType = 0
                Case "Completed"
                    iBType = 1
                Case "Cancelled"
                    iBType = 5
                Case "Quote"
                    iBType = 10
                Case "Lead"
                    iBType = 7
                Case "Junk"
                    iBType = 20
                Case "No Pro"
                    iBType = 21
                Case "Pro Found"
                    iBType = 22
            End Select
        End If

        ' Add_Call returns the new call's ID. A result of 0 skips everything below, so nothing is
        ' sent and the form stays unchanged.
        Dim sID As Long = Add_Call(iBType)
        If Not sID = 0 Then
            ' Resetting to Nothing clears every field of Selected_BRAVEBEX, so only UID carries
            ' the new call.
            Selected_BRAVEBEX = Nothing
            Selected_BRAVEBEX.UID = sID

            ReSendToolStripMenuItem.Visible = True
            ReSendEmailToolStripMenuItem.Visible = True
            ReSendPulsarToolStripMenuItem.Visible = True

            fennoTec.Enabled = True

            Fax_ID = sID
            Selected_ID = sID

            ' The channels run in order fax, e-mail, call screen, verbal. Each can show its own
            ' dialog before "Call Added" appears.
            If cbSendFax.Checked Then
                BRAVEBEX__Send_Fax(txtFax.Text.Trim, BRAVEBEX_Fax_Types.Call_Detail)
            End If
            If cbSendEmail.Checked Then
                BRAVEBEX__Send_Email(txtEMail.Text.Trim, BRAVEBEX_Fax_Types.Call_Detail)
            End If
            If cbSendPulsar.Checked Then
                Send_Pulsar(0, sID)
            End If
            If cbSendVerbal.Checked Then
                MessageBox.Show("This Provider requires you to give the information over the phone." & vbNewLine & vbNewLine &
                                    "Contact: " & txtContact.Text, "Verbal")
            End If

            ' The title ends with the work order, so "Smith - Acme (42) ... Work Order: 1234"
            ' identifies the saved call.
            Me.Text = txtCusName.Text & " - " & cmbAccount.Text & "       Work Order: " & sID

            buttUpdateCall.Enabled = True

            MessageBox.Show("Call Added", "Add Call", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' With iCall 0 the call screen is filled from this form. Otherwise it is filled from
    ''' BRAVEBEX_Call_Search(iCall). The quote and cut amounts always come from this form.
    ''' </summary>
    Private Sub Send_Pulsar(ByVal iCall As Integer, ByVal lID As Long)
        ' The call screen opens with "BRAVEBEX - " plus lID as one of its arguments, and lID is
        ' also written to its PO field in the first branch.
        Dim cForm As New frm_CallScreen_New(frm_CallScreen_New.CallTypes.Call_, Nothing, "", "", 157, "", "", "BRAVEBEX - " & lID, "", "", False, "", False, 0)

        cForm.Visible = True

        ' DoEvents lets the newly shown form finish drawing before its fields are filled.
        DoEvents()

        If iCall = 0 Then
            cForm.txtCusName.Text = txtCusName.Text
            cForm.txtAddress.Text = txtAddress.Text
            cForm.txtZipCode.Text = txtZipCode.Text
            ' The alternate number is appended only when present, for example "5550100 Alt:
            ' 5550199".
            cForm.txtCallBack.Text = txtCallBack.Text & IIf(txtCallBackAlt.Text = "", "", " Alt: " & txtCallBackAlt.Text)
            cForm.txtArea.Text = txtCity.Text
            cForm.txtExtra.Text = "Quote Service: " & txtCusQuote_Svr.Text & "   Per Keyhole: " & txtCusQuote_PerKhl.Text & vbNewLine &
                "LS Cut Service: " & txtLSCut_Svr.Text & "  Per Keyhole: " & txtLSCut_PerKhl.Text
            cForm.dtpSch.Value = dtpScheduled.Value
            cForm.cmbAccount.Text = "Security Professionals"
            cForm.txtPO.Text = lID

            cForm.Scheduled_Time = dtpScheduled.Value
        Else
            With mod_BRAVEBEX.BRAVEBEX_Call_Search(iCall)
                cForm.txtCusName.Text = .Cus_Name
                cForm.txtAddress.Text = .Cus_Address
                cForm.txtZipCode.Text = .Cus_ZipCode
                cForm.txtCallBack.Text = .Cus_PhoneA & IIf(.Cus_PhoneB = "", "", " Alt: " & .Cus_PhoneB)
                cForm.txtArea.Text = .Cus_City
                cForm.txtExtra.Text = "Quote Service: " & txtCusQuote_Svr.Text & "   Per Keyhole: " & txtCusQuote_PerKhl.Text & vbNewLine &
                    "LS Cut Service: " & txtLSCut_Svr.Text & "  Per Keyhole: " & txtLSCut_PerKhl.Text
                ' In this branch the picker still takes this form's scheduled value, while
                ' Scheduled_Time and the button text come from the search record.
                cForm.dtpSch.Value = dtpScheduled.Value

                cForm.Scheduled_Time = .Scheduled_Time

                cForm.Call_Required = False
                cForm.Schedule_Call = True
                cForm.buttCallRequired.BackColor = Color.LightYellow
                cForm.buttScheduleCall.BackColor = Color.Honeydew

                cForm.buttScheduleCall.Width = 240

                ' The button shows the record's date and short time, which is why it is widened to
                ' 240.
                cForm.buttScheduleCall.Text = "Scheduled: " & cForm.Scheduled_Time.Date & " " & cForm.Scheduled_Time.ToShortTimeString

                cForm.buttCallRequired.Visible = False
            End With
        End If
    End Sub

    Private Sub BRAVEBEX__Send_Fax(ByVal sTarget As String, Fax_Type As BRAVEBEX_Fax_Types)
        Dim sFax As String = sTarget

        If sFax Is Nothing Then
            sFax = ""
        End If
        ' Strips dashes, parentheses and spaces, so "(123) 456-7890" becomes "1234567890", length
        ' 10.
        sFax = sFax.Replace("-", "").Replace("(", "").Replace(")", "").Replace(" ", "").Trim

        Dim sSubject As String = ""
        Select Case Fax_Type
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Call_Detail
                sSubject = "Call Detail"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Cancellation
                sSubject = "Cancelled"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Reminder
                sSubject = "Reminder | Close Out Detail"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Payment_Invoice
                sSubject = "Payment Invoice"
        End Select

CheckSize:
        ' Only a ten-digit result is sent. Otherwise the user can re-enter and loop back, or
        ' decline and nothing is sent.
        If sFax.Length = 10 Then
            GoTo Send
        End If
        ' A re-entered value is only trimmed, not stripped, so it must be typed as plain digits to
        ' pass the length check.
        sFax = InputBox("Fax number is correct?", "Fax Call", sFax).Trim
        If MessageBox.Show("The fax number must be 10 digits.  Do not add the 1 infront.  Reenter fax number?", "Fax", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            GoTo CheckSize
        Else
            MessageBox.Show("Fax not sent", "Fax", MessageBoxButtons.OK)
            Exit Sub
        End If

' Fax_Target is set before Fax_Build runs, and both are shared fields that later sends overwrite.
Send:   Fax_Target = sFax
        Fax_Body = Fax_Build(Fax_Type)
        Dim bSent As Boolean = False

        ' IP_Active_Now chooses one of three web services. Any other value leaves bSent False and
        ' reports an error.
        Select Case mod_Local.IP_Active_Now
            Case 0
                ' The fax goes out as mail to "1" plus the ten digits at the gateway domain.
                bSent = My.WebServices.WelroTra_bravebex_p_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", "1" & Fax_Target & "@j2send.com", sSubject, Fax_Body)


            Case 1
                bSent = My.WebServices.WelroTra_bravebex_b_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", "1" & Fax_Target & "@j2send.com", sSubject, Fax_Body)


            Case 2
                bSent = My.WebServices.WelroTra_bravebex_t_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", "1" & Fax_Target & "@j2send.com", sSubject, Fax_Body)

        End Select


        If bSent = False Then
            MessageBox.Show("Fax not sent, Error.", "Fax", MessageBoxButtons.OK)
        Else
            MessageBox.Show("Fax sent.", "Fax", MessageBoxButtons.OK)
        End If
        Exit Sub

    End Sub

    Private Sub BRAVEBEX__Send_Email(ByVal sTarget As String, Fax_Type As BRAVEBEX_Fax_Types)
        Dim sEMail() As String
        Dim sE As String = sTarget
        Dim X, Y As Integer

        Dim sSubject As String = ""
        Select Case Fax_Type
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Call_Detail
                sSubject = "Call Detail"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Cancellation
                sSubject = "Cancelled"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Reminder
                sSubject = "Reminder | Close Out Detail"
            Case mod_BRAVEBEX.BRAVEBEX_Fax_Types.Payment_Invoice
                sSubject = "Payment Invoice"
        End Select

        ' An address with both "@" and "." skips the prompt. Otherwise the user gets one chance to
        ' correct it, and that reply is not rechecked here.
        If sE.IndexOf("@") > -1 And sE.IndexOf(".") > -1 Then
            GoTo Send
        Else
            sE = InputBox("E-Mail address is correct?", "EMail Call", sE).Trim
        End If

Send:   ReDim sEMail(0)
        If sE.IndexOf(",") > -1 Then
            sEMail = sE.Split(",")
        Else
            sEMail(0) = sE
        End If

        Y = 0
        ' The body is built once and reused for every recipient.
        Fax_Body = Fax_Build(Fax_Type)

        For X = 0 To sEMail.GetUpperBound(0)
            If Not sEMail(X) = "" Then
                ' Entries lacking "@" or "." are skipped silently and do not count toward Y.
                If sEMail(X).IndexOf("@") = -1 Or sEMail(X).IndexOf(".") = -1 Then
                    GoTo NextIt
                End If


                Fax_Target = sEMail(X).Trim
                Dim bSent As Boolean = False

                Select Case mod_Local.IP_Active_Now
                    Case 0
                        bSent = My.WebServices.WelroTra_bravebex_p_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", Fax_Target, sSubject, Fax_Body)

                    Case 1
                        bSent = My.WebServices.WelroTra_bravebex_b_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", Fax_Target, sSubject, Fax_Body)

                    Case 2
                        bSent = My.WebServices.WelroTra_bravebex_t_bravebex.BRAVEBEX__SendEmail("YOUR_API_KEY", Fax_Target, sSubject, Fax_Body)

                End Select
                ' Y counts only successful sends, so two good addresses with one failure report "1
                ' E-Mail(s) sent."
                If bSent Then Y += 1
            End If
NextIt:

        Next
        If Y = 0 Then
            MessageBox.Show("E-Mail not sent, Error.", "E-Mail", MessageBoxButtons.OK)
        Else
            MessageBox.Show(Y & " E-Mail(s) sent.", "E-Mail", MessageBoxButtons.OK)
        End If
    End Sub
End Class

' Drives the detail screen for one call record. The constructor stores the record, or Nothing for
' a new call, in Selected_BRAVEBEX, and Show_Detail copies its fields into the form. The close-out
' area keeps quote, LS and LS fee amounts. Fee values are recomputed from the other two when the
' user edits a box, applies rates or changes the percent, and each of those paths ends in
' Refresh_Quote_Totals. The handlers act only while their control has focus, so values written by
' code do not set off more recalculation. Menu items send the call by fax, email or Pulsar, and
' buttAddNoSend saves a new call.
Imports System.Web.Services.Protocols
Imports Janus.Windows.GridEX
Imports Newtonsoft.Json
Partial Public Class frm_BRAVEBEX__Call
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delegate signature taking area, address, cross street, state and zip code as strings, in
    ''' that order.
    ''' </summary>
    Public Delegate Sub Refresh__Webbox_Del(ByVal sArea As String, ByVal sAddress As String, ByVal sCross As String, ByVal sState As String, ByVal sZipCode As String)

    ''' <summary>
    ''' Passing Nothing puts the form in new-call mode. Update and re-send are switched off until
    ''' buttAddNoSend saves the call.
    ''' </summary>
    Public Sub New(ByVal oCall As Object)
        InitializeComponent()

        If oCall Is Nothing Then
            buttUpdateCall.Enabled = False
            ReSendToolStripMenuItem.Visible = False
            ReSendEmailToolStripMenuItem.Visible = False
            ReSendPulsarToolStripMenuItem.Visible = False
            fennoTec.Enabled = False
            Exit Sub
        End If

        ' CType throws InvalidCastException if oCall is not a strucBRAVEBEXCallDetail, so callers
        ' must pass that type or Nothing.
        Selected_BRAVEBEX = CType(oCall, strucBRAVEBEXCallDetail)
        ReSendToolStripMenuItem.Visible = True
        ReSendEmailToolStripMenuItem.Visible = True
        ReSendPulsarToolStripMenuItem.Visible = True
    End Sub


    Public Sub Show_Detail()

        ' A UID of 0 means no saved record. Only the status box is cleared, and every other field
        ' keeps whatever it already holds.
        If Selected_BRAVEBEX.UID = 0 Then
            cmbStatus.Text = ""
            Exit Sub
        End If

        TabControl1.SelectTab(tpQuoteDetail)

        With Selected_BRAVEBEX
            Selected_ID = .UID
            txtCusName.Text = .Cus_Name
            txtAddress.Text = .Cus_Address
            txtCity.Text = .Cus_City
            txtZipCode.Text = .Cus_ZipCode
            txtState.Text = .Cus_State
            txtCusEmail.Text = .Cus_Email
            txtContact.Text = ""
            txtFax.Text = ""
            cmbService.Text = .Service_Requested
            txtQuote_PerKH.Text = ""
            txtQuote_Ser.Text = ""
            txtCallBack.Text = .Cus_PhoneA
            txtCallBackAlt.Text = .Cus_PhoneB
            dtpScheduled.Value = .Scheduled_Time
            ' The end of the window is the start plus Scheduled_Range hours, e.g. 9:00 with a
            ' range of 2 gives 11:00.
            dtpAnd.Value = .Scheduled_Time.AddHours(.Scheduled_Range)

            txtLS_PerKH.Text = ""
            txtLS_Ser.Text = ""
            txtCallNotes.Text = .Call_Notes
            txtExtraInfo.Text = .Extra_Info
            cmbCallSource.Text = .Call_Source
            txtSourceExtra.Text = .Call_Source_Extra
            txtCallNotes.Text = .Call_Notes
            Selected_Provider = .Provider_Point
            ' These two status values get fixed labels here, and every other status takes its text
            ' from Get_Status.
            If .Statue = BRAVEBEX_Status_Types.NoPro Then
                cmbStatus.Text = "No Pro"
            ElseIf .Statue = BRAVEBEX_Status_Types.ProFound Then
                cmbStatus.Text = "Pro Found"
            Else
                cmbStatus.Text = .Get_Status
            End If

            Show_Provider()
            DoEvents()
            ' The account text is split at a run of spaces, and only the trimmed part before it
            ' goes into the title. Show_Provider and DoEvents run first, before cmbAccount.Text is
            ' read.
            If cmbAccount.Text.IndexOf("                                 ") > -1 Then
                Me.Text = .Cus_Name & " - " & cmbAccount.Text.Substring(0, cmbAccount.Text.IndexOf("                                 ")).Trim & "       Work Order: " & .UID
            Else
                Me.Text = .Cus_Name & "       Work Order: " & .UID
            End If

            ' A zero customer service quote marks a record whose customer quote has not been
            ' seeded. The customer quote is copied from the Q values, and the per-keyhole
            ' close-out amounts become totals. For example, Q_Ser 100, Q_PKhl 20 and Keyhole_Count
            ' 3 give CusQ_Ser 100, CusQ_PKhl 20 and Q_PKhl 60, and Ded_Pkhl becomes LS_PKhl times
            ' 3.
            If .CusQ_Ser = 0 Then
                .CusQ_Ser = .Q_Ser
                .CusQ_PKhl = .Q_PKhl
                .Q_PKhl = .Q_PKhl * .Keyhole_Count

                .Ded_Ser = .LS_Ser
                .Ded_Pkhl = .LS_PKhl * .Keyhole_Count
            End If

            'Quote Numbers
            txtCusQuote_Svr.Text = String.Format("{0:c}", .CusQ_Ser)
            txtCusQuote_PerKhl.Text = String.Format("{0:c}", .CusQ_PKhl)
            txtLSCut_Svr.Text = String.Format("{0:c}", .LS_Ser)
            txtLSCut_PerKhl.Text = String.Format("{0:c}", .LS_PKhl)
            txtKeyQua.Text = .Keyhole_Count

            'Close Out Numbers
            txtClose_Quote_Service.Text = String.Format("{0:c}", .Q_Ser)
            txtClose_Quote_PerKeyhole.Text = String.Format("{0:c}", .Q_PKhl)
            txtClose_Quote_Other.Text = String.Format("{0:c}", .Q_Other)
            txtClose_Quote_Parts.Text = String.Format("{0:c}", .Q_Parts)
            txtClose_Quote_Tax.Text = String.Format("{0:c}", .Q_Tax)

            txtClose_LS_Service.Text = String.Format("{0:c}", .Ded_Ser)
            txtClose_LS_PerKeyhole.Text = String.Format("{0:c}", .Ded_Pkhl)

            txtClose_LSFee_Service.Text = String.Format("{0:c}", .LS_Fee_Ser)
            txtClose_LSFee_PKhl.Text = String.Format("{0:c}", .LS_Fee_PKhl)
            txtClose_LSFee_Other.Text = String.Format("{0:c}", .LS_Fee_Other)
            txtClose_LSFee_Parts.Text = String.Format("{0:c}", .LS_Fee_Parts)

            ' A zero percent on the record falls back to whatever txtLS_OtherPercent currently
            ' shows.
            If .LS_Percent = 0 Then
                txtLS_Percent.Text = txtLS_OtherPercent.Text
            Else
                txtLS_Percent.Text = .LS_Percent & "%"
            End If
            txtEventLog.Text = .Logged_Notes
            txtCredit4Digit.Text = .CC_Last4Digits
            txtCreditApproval.Text = .CC_Approval
            txtItemName.Text = .Item_Name
            txtBought.Text = .Item_Bought
            txtSold.Text = .Item_Sold
            txtShipto.Text = .Ship_To
            dtp_Complete.Value = .DT_Complete

        End With

        ' Totals are rebuilt from the text just written rather than from the record, so they match
        ' what is on screen.
        Refresh_Quote_Totals()

    End Sub


    Private Sub ClearScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearScreenToolStripMenuItem.Click
        Clear_Screen()
    End Sub


    Private Sub ByFaxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByFaxToolStripMenuItem.Click

        ' The fax number is read from the box as typed. Show_Detail blanks txtFax, so it must be
        ' filled in by hand first.
        BRAVEBEX__Send_Fax(txtFax.Text.Trim, BRAVEBEX_Fax_Types.Reminder)

    End Sub




    ''' <summary>
    ''' The Focused test limits recalculation to user typing. Text set by Show_Detail or
    ''' buttApplyRates does not cascade through here.
    ''' </summary>
    Private Sub txtClose_Quote_Service_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClose_LSFee_Parts.TextChanged, txtClose_LSFee_PKhl.TextChanged, txtClose_LSFee_Service.TextChanged, txtClose_LSFee_Other.TextChanged, txtClose_LS_PerKeyhole.TextChanged, txtClose_LS_Service.TextChanged, txtClose_Quote_Tax.TextChanged, txtClose_Quote_Other.TextChanged, txtClose_Quote_PerKeyhole.TextChanged, txtClose_Quote_Service.TextChanged, txtClose_Quote_Parts.TextChanged
        If CType(sender, TextBox).Focused Then


            ' Fee equals quote minus LS. "$" and "," are stripped because Val stops at the first
            ' non-numeric character. For example, "$150.00" minus "$90.00" gives a fee of $60.00.
            If CType(sender, TextBox).Name = txtClose_Quote_Service.Name Or CType(sender, TextBox).Name = txtClose_LS_Service.Name Then
                txtClose_LSFee_Service.Text = String.Format("{0:c}", Val(txtClose_Quote_Service.Text.Replace("$", "").Replace(",", "")) - Val(txtClose_LS_Service.Text.Replace("$", "").Replace(",", "")))
            ElseIf CType(sender, TextBox).Name = txtClose_Quote_PerKeyhole.Name Or CType(sender, TextBox).Name = txtClose_LS_PerKeyhole.Name Then
                txtClose_LSFee_PKhl.Text = String.Format("{0:c}", Val(txtClose_Quote_PerKeyhole.Text.Replace("$", "").Replace(",", "")) - Val(txtClose_LS_PerKeyhole.Text.Replace("$", "").Replace(",", "")))
            ElseIf CType(sender, TextBox).Name = txtClose_Quote_Other.Name Then
                ' The Other fee is a percentage of the quoted Other amount. For example, $200 with
                ' "15%" gives 15 × 0.01 = 0.15, so the fee is $30.00.
                txtClose_LSFee_Other.Text = String.Format("{0:c}", (Val(txtClose_Quote_Other.Text.Replace("$", "").Replace(",", "")) * (Val(txtLS_Percent.Text.Replace("%", "")) * 0.01)))
            End If

            ' Every edit path ends here so both totals follow the changed box.
            Refresh_Quote_Totals()
        End If
    End Sub

    Private Sub txtQuoted_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeyQua.TextChanged, txtCusQuote_Svr.TextChanged, txtLSCut_Svr.TextChanged, txtLSCut_PerKhl.TextChanged, txtCusQuote_PerKhl.TextChanged
        If CType(sender, TextBox).Focused Then
            Refresh_Quote_Totals()
        End If
    End Sub

    ''' <summary>
    ''' Both totals are summed from screen text. An empty or non-numeric box counts as 0 through
    ''' Val.
    ''' </summary>
    Private Sub Refresh_Quote_Totals()
        Dim dTotal As Double = 0

        ' The quote total includes tax. For example, 100 + 60 + 0 + 25 + 10 gives $195.00.
        dTotal += Val(txtClose_Quote_Service.Text.Replace("$", "").Replace(",", ""))
        dTotal += Val(txtClose_Quote_PerKeyhole.Text.Replace("$", "").Replace(",", ""))
        dTotal += Val(txtClose_Quote_Other.Text.Replace("$", "").Replace(",", ""))
        dTotal += Val(txtClose_Quote_Parts.Text.Replace("$", "").Replace(",", ""))
        dTotal += Val(txtClose_Quote_Tax.Text.Replace("$", "").Replace(",", ""))

        txtClose_Quote_Total.Text = String.Format("{0:c}", dTotal)

        Dim dTotal2 As Double = 0

        ' The fee total covers only four fee boxes, because there is no tax box on the fee side.
        dTotal2 += Val(txtClose_LSFee_Service.Text.Replace("$", "").Replace(",", ""))
        dTotal2 += Val(txtClose_LSFee_PKhl.Text.Replace("$", "").Replace(",", ""))
        dTotal2 += Val(txtClose_LSFee_Other.Text.Replace("$", "").Replace(",", ""))
        dTotal2 += Val(txtClose_LSFee_Parts.Text.Replace("$", "").Replace(",", ""))

        txtClose_LSFee_Total.Text = String.Format("{0:c}", dTotal2)


    End Sub

    Private Sub RefreshProvidersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshProvidersToolStripMenuItem.Click
        Display_BRAVEBEXAccounts()

    End Sub

    Private Sub buttApplyRates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttApplyRates.Click

        ' The rate boxes are copied into the close-out columns. Per-keyhole amounts are multiplied
        ' by the keyhole quantity, so a $25 rate times 4 becomes $100.00.
        txtClose_Quote_Service.Text = String.Format("{0:c}", Val(txtCusQuote_Svr.Text.Replace("$", "").Replace(",", "")))
        txtClose_Quote_PerKeyhole.Text = String.Format("{0:c}", Val(txtCusQuote_PerKhl.Text.Replace("$", "").Replace(",", "")) * Val(txtKeyQua.Text.Replace("$", "").Replace(",", "")))

        txtClose_LS_Service.Text = String.Format("{0:c}", Val(txtLSCut_Svr.Text.Replace("$", "").Replace(",", "")))
        txtClose_LS_PerKeyhole.Text = String.Format("{0:c}", Val(txtLSCut_PerKhl.Text.Replace("$", "").Replace(",", "")) * Val(txtKeyQua.Text.Replace("$", "").Replace(",", "")))

        ' The fees are recomputed straight from the rate boxes, not from the close-out text just
        ' written. Both give the same result here.
        txtClose_LSFee_Service.Text = String.Format("{0:c}", Val(txtCusQuote_Svr.Text.Replace("$", "").Replace(",", "")) - Val(txtLSCut_Svr.Text.Replace("$", "").Replace(",", "")))
        txtClose_LSFee_PKhl.Text = String.Format("{0:c}", (Val(txtCusQuote_PerKhl.Text.Replace("$", "").Replace(",", "")) * Val(txtKeyQua.Text.Replace("$", "").Replace(",", ""))) - (Val(txtLSCut_PerKhl.Text.Replace("$", "").Replace(",", "")) * Val(txtKeyQua.Text.Replace("$", "").Replace(",", ""))))
        txtClose_LSFee_Other.Text = String.Format("{0:c}", (Val(txtClose_Quote_Other.Text.Replace("$", "").Replace(",", "")) * (Val(txtLS_Percent.Text.Replace("%", "")) * 0.01)))


        Refresh_Quote_Totals()
    End Sub

    Private Sub txtLS_Percent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLS_Percent.TextChanged
        ' A new percent reprices only the Other fee, and the service and per-keyhole fees stay as
        ' they are.
        If CType(sender, TextBox).Focused Then
            ' The "%" is removed before Val, so "12.5%" gives 12.5 and a factor of 0.125.
            txtClose_LSFee_Other.Text = String.Format("{0:c}", (Val(txtClose_Quote_Other.Text.Replace("$", "").Replace(",", "")) * (Val(txtLS_Percent.Text.Replace("%", "")) * 0.01)))
            Refresh_Quote_Totals()
        End If
    End Sub

    Private Sub cmbStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged
        If cmbStatus.Focused Then
            ' Only a status picked by the user stamps the completion time. Show_Detail setting
            ' "Completed" leaves dtp_Complete unchanged.
            If cmbStatus.Text = "Completed" Then Press_Complete()
        End If
    End Sub

    Private Sub CancellationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellationToolStripMenuItem.Click
        BRAVEBEX__Send_Fax(txtFax.Text.Trim, BRAVEBEX_Fax_Types.Cancellation)

    End Sub

    Private Sub Press_Complete()
        dtp_Complete.Value = Now
    End Sub



    Private Sub buttAddNoSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddNoSend.Click
        Dim iStatus As Integer = 0

        ' The empty box is highlighted and focused so the user sees which field blocked the save.
        If cmbStatus.Text = "" Then
            cmbStatus.BackColor = Color.Orange
            cmbStatus.Focus()
            MessageBox.Show("You must select a status before adding!", "Add New", MessageBoxButtons.OK)
            Exit Sub
        End If

        If cmbCallSource.Text = "" Then
            cmbCallSource.BackColor = Color.Orange
            cmbCallSource.Focus()
            MessageBox.Show("You must select a call source before adding!", "Add New", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Each status text maps to a numeric code passed to Add_Call. Any text not listed leaves
        ' iStatus at 0, the same code as "Live".
        Select Case cmbStatus.Text
            Case "Live" : iStatus = 0
            Case "Completed" : iStatus = 1
            Case "Cancelled" : iStatus = 5
            Case "Quote" : iStatus = 10
            Case "Lead" : iStatus = 7
            Case "Junk" : iStatus = 20
            Case "No Pro" : iStatus = 21
            Case "Pro Found" : iStatus = 22
        End Select
        Dim iID As Long = Add_Call(iStatus)

        ' Add_Call returning 0 is taken as failure. The form then stays in new-call mode with
        ' nothing changed.
        If iID <> 0 Then

            ' The record is reset, and only the new UID is kept. Later actions such as the Pulsar
            ' menu therefore target the saved call.
            Selected_BRAVEBEX = Nothing
            Selected_BRAVEBEX.UID = iID
            ReSendToolStripMenuItem.Visible = True
            ReSendEmailToolStripMenuItem.Visible = True
            ReSendPulsarToolStripMenuItem.Visible = True
            fennoTec.Enabled = True
            Fax_ID = iID
            Selected_ID = iID


            ' The title uses the full account text here, while Show_Detail cuts it at the run of
            ' spaces.
            Me.Text = txtCusName.Text & " - " & cmbAccount.Text & "       Work Order: " & iID

            buttUpdateCall.Enabled = True
            MessageBox.Show("Call Added", "Add Call", MessageBoxButtons.OK)

        End If
        Exit Sub

    End Sub

    Private Sub ByFaxIntroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByFaxIntroToolStripMenuItem.Click
        BRAVEBEX__Send_Fax(txtFax.Text.Trim, BRAVEBEX_Fax_Types.Call_Detail)

    End Sub

    Private Sub ReSendPulsarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReSendPulsarToolStripMenuItem.Click

    End Sub

    Private Sub PulsarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsarToolStripMenuItem.Click
        ' For a call not yet saved, UID is 0 until buttAddNoSend stores the new id.
        Send_Pulsar(0, Selected_BRAVEBEX.UID)

    End Sub

    Private Sub CallDetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallDetailToolStripMenuItem.Click
        ' The email address comes from txtEMail as typed. The Call_Detail type is shared with the
        ' fax intro.
        BRAVEBEX__Send_Email(txtEMail.Text.Trim, BRAVEBEX_Fax_Types.Call_Detail)
    End Sub

    Private Sub pbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbClose.Click
        Me.Close()
    End Sub

    Private Sub ReminderCloseOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReminderCloseOutToolStripMenuItem.Click
        BRAVEBEX__Send_Email(txtEMail.Text.Trim, BRAVEBEX_Fax_Types.Reminder)

    End Sub

    Private Sub PaymentInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentInvoiceToolStripMenuItem.Click
        BRAVEBEX__Send_Email(txtEMail.Text.Trim, BRAVEBEX_Fax_Types.Payment_Invoice)

    End Sub

    Private Sub CancellationToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellationToolStripMenuItem1.Click
        BRAVEBEX__Send_Email(txtEMail.Text.Trim, BRAVEBEX_Fax_Types.Cancellation)
    End Sub

    Private Sub ByEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByEmailToolStripMenuItem.Click

        ' This handler sends a fax of type Payment_Invoice using the fax box.
        BRAVEBEX__Send_Fax(txtFax.Text.Trim, BRAVEBEX_Fax_Types.Payment_Invoice)

    End Sub

    Private Sub cmbAccount_Call_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAccount_Call.SelectedIndexChanged
        ' The handler acts only on a user choice, so filling the list from code does not overwrite
        ' the rate boxes.
        If cmbAccount_Call.Focused Then
            Dim iPos As Integer = 0
            Dim sPricing As String = ""
            ' The search is linear over indices 0 to GetUpperBound inclusive, and the first
            ' account whose name matches wins.
            For iPos = 0 To Acc.GetUpperBound
                If Acc.Accounts(iPos).Account_Name = cmbAccount_Call.Text Then
                    sPricing = Acc.Accounts(iPos).Account_Pricing
                    Exit For
                End If
            Next
            ' If no account matches, sPricing stays empty and the rate boxes keep their values.
            If sPricing <> "" Then
                ' Setting these boxes from code does not refresh totals, because txtQuoted_Change
                ' acts only on a focused sender. The close-out figures change only after
                ' buttApplyRates.
                txtCusQuote_Svr.Text = Cut(sPricing, "oo45Pf")
                txtCusQuote_PerKhl.Text = Cut(sPricing, "oo45Pf")
                txtLSCut_Svr.Text = Cut(sPricing, "oo45Pf")
                txtLSCut_PerKhl.Text = Cut(sPricing, "oo45Pf")

            End If

        End If
    End Sub

End Class

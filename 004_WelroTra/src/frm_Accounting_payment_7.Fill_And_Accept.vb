' Loads one service call's accounting figures onto the payment form, lets the user edit charges,
' pay and payments, and writes them back to Selected_Call on accept. Fill_Screen copies the call
' into the controls and rebuilds the adjustment grid and Auth_Adj string, and Collect_Screen
' copies them back. Both choose between the line-service panels and the tech payroll panels with
' the same test (Pro_Mode or Is_LS) that Refresh_Pay_Panels uses. Accept_Changes checks the
' balance label set by Refresh_LPT, then the pay period date, before returning OK. Tax_Style
' decides how Refresh_Tax fills the tax box, and the key handlers move focus between the money
' fields.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting

Partial Public Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

#Region "Load Show Fills"




    ''' <summary>
    ''' Fills every control from Selected_Call, Selected_Location and Selected_Tech, which must
    ''' already be set. Pro-mode buckets are filled last, and only when Pro_Mode is on.
    ''' </summary>
    Private Sub Fill_Screen()
        Dim Ts_AA As String = Selected_Call.Auth_Adj
        gxAA.ClearItems()
        Auth_Adj = ""
        While Not String.IsNullOrEmpty(Ts_AA)
            Dim Ts_Call__AA As New IDSS.Accounting.Auth_Adjustment__Detail
            Ts_Call__AA.Decompile_Call(Ts_AA)
            ' Auth_Adj is rebuilt from the recompiled entries, so Collect_Screen later writes back
            ' this form of the string rather than the call's raw text.
            Auth_Adj &= Ts_Call__AA.Compile_Call
            Selected_Auth_Adjustments.Add(Ts_Call__AA)

            Dim Ts_GX_Row As Janus.Windows.GridEX.GridEXRow = gxAA.AddItem
            Ts_GX_Row.BeginEdit()
            Ts_GX_Row.Cells("Auth Adj").Value = Ts_Call__AA.Title
            Ts_GX_Row.Cells("Amt").Value = Ts_Call__AA.Amount
            ' Only a true Affect_Gross shows "yes"; false leaves the cell blank.
            Ts_GX_Row.Cells("Affect Gross").Value = IIf(Ts_Call__AA.Affect_Gross, "yes", "")
            Ts_GX_Row.EndEdit()
        End While

        gxAA.AutoSizeColumns()


        cmbLocation.Text = Selected_Location.Loc_Name__Full

        Refresh_Selected_Location()


        'show current pay paid
        txtCash.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Cash)
        txtCheck.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Check)
        txtCreditCard.Text = Currency.Empty_Or_Money(Selected_Call.Payment_CC)
        txtAccount.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Account)
        cmbTC.Text = Selected_Call.TC

        ' Runs after the payment boxes are set so that the correct pay panels are visible for the
        ' call's Is_LS value.
        Refresh_Pay_Panels()


        ' Both surcharge boxes get the same value because Collect_Screen reads only the one whose
        ' panel applies, LS in pro or LS mode and RS otherwise.
        txtSurcharge_LS.Text = Currency.Empty_Or_Money(Selected_Call.Charged_Surcharge)
        txtSurcharge_RS.Text = Currency.Empty_Or_Money(Selected_Call.Charged_Surcharge)
        txtSurcharge_LS__Non_Tax.Text = Currency.Empty_Or_Money(Selected_Call.Charged_Surcharge__Non_Tax)
        txtLabor.Text = Currency.Empty_Or_Money(Selected_Call.Labor)
        txtParts.Text = Currency.Empty_Or_Money(Selected_Call.Parts)
        txtTax.Text = Currency.Empty_Or_Money(Selected_Call.Tax)
        txtCostofGoods.Text = Currency.Empty_Or_Money(Selected_Call.Cost_of_Goods)
        txtNotes.Text = Selected_Call.Notes

        txtLabor__Non_Tax.Text = Currency.Empty_Or_Money(Selected_Call.Labor__Non_Tax)
        txtParts__Non_Tax.Text = Currency.Empty_Or_Money(Selected_Call.Parts__Non_Tax)


        txtLabor_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Labor_Paid)
        txtParts_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Parts_Paid)


        txtPayAdjust_RC__Reason.Text = Selected_Call.Pay_Adj_Type
        txtPayAdjust_LS__Reason.Text = Selected_Call.Pay_Adj_Type

        ' The pay adjustment labels show only while no adjustment reason is stored, and are hidden
        ' once a reason exists.
        If String.IsNullOrEmpty(Selected_Call.Pay_Adj_Type) Then
            lblPayAdjust_LS.Visible = True
            lblPay_Adjust__RC.Visible = True
        Else
            lblPayAdjust_LS.Visible = False
            lblPay_Adjust__RC.Visible = False
        End If
        txtPayAdjust_RC__Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay_Adj_Amount)
        txtPayAdjust_LS__Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay_Adj_Amount)


        txtBase.Text = Currency.Empty_Or_Money(Selected_Call.BasePay)
        txtHoliday.Text = Currency.Empty_Or_Money(Selected_Call.HolHaz)
        txtHoliday_Paid.Text = Currency.Empty_Or_Money(Selected_Call.HolHaz_Paid)
        txtOOA.Text = Currency.Empty_Or_Money(Selected_Call.OOA)
        txtOOA_Paid.Text = Currency.Empty_Or_Money(Selected_Call.OOA_Paid)
        txtGross_LS_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay)
        txtGross_RS_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay)

        'default selected_tax_format
        Dim Ts_Tax As IDSS.Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get(Selected_Call.Tax_Area__to_String)
        ' If the call's tax area is not among the location's areas, the combo keeps whatever text
        ' it already had.
        If Not IsNothing(Ts_Tax) Then
            cmbTaxArea.Text = Ts_Tax.Title_Full
        End If


        txtName.Text = Selected_Call.CustomerName
        ' An invoice number of 0 is shown as an empty box instead of "0".
        txtInvoice.Text = IIf(Selected_Call.InvoiceNum = 0, "", Selected_Call.InvoiceNum)
        txtTask.Text = Selected_Call.Task

        ' Years before 1980 count as an unset date, so a stored year of 1900 opens the picker on
        ' today instead.
        If Selected_Call.Date_PayPeriod.Year < 1980 Then  'sql '00's date
            dtpDate.Value = Now
        Else
            dtpDate.Value = Selected_Call.Date_PayPeriod
        End If

        dtpDispatched.Value = Selected_Call.Date_Dispatched

        ' Without a selected tech the raw TechID stored on the call is shown; otherwise the tech's
        ' displayed ID is used.
        If IsNothing(Selected_Tech) Then
            txtTechID.Text = Selected_Call.TechID
        Else
            txtTechID.Text = Selected_Tech.Displayed_ID
        End If


        cmbStatus.Text = Gen.GetStatus_v2(Selected_Call.Status)
        cmbAccount.Text = Selected_Call.Account
        txtMem.Text = Selected_Call.Acc_Mem
        txtPO.Text = Selected_Call.Acc_PO


        If Pro_Mode Then
            Fill_Screen__Pro_Mode()
        End If
    End Sub

    ''' <summary>
    ''' Fills the invoiced amounts of the service labor, OOA, holiday and ten LS group buckets. When
    ''' Invoice_Only is True, the paid boxes keep their current text.
    ''' </summary>
    Private Sub Fill_Screen__Pro_Mode(Optional ByVal Invoice_Only As Boolean = False)
        'fill in buckets
        txtLB_SL__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Invoiced)
        txtLB_OOA__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_OOA.Invoiced)
        txtLB_Hol__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_HolHaz.Invoiced)
        txtLB_LG1__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_1.Invoiced)
        txtLB_LG2__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_2.Invoiced)
        txtLB_LG3__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_3.Invoiced)
        txtLB_LG4__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_4.Invoiced)
        txtLB_LG5__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_5.Invoiced)
        txtLB_LG6__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_6.Invoiced)
        txtLB_LG7__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_7.Invoiced)
        txtLB_LG8__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_8.Invoiced)
        txtLB_LG9__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_9.Invoiced)
        txtLB_LG10__Invoiced.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_10.Invoiced)

        If Invoice_Only = False Then
            txtLB_SL__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Paid)
            txtLB_OOA__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_OOA.Paid)
            txtLB_Hol__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_HolHaz.Paid)
            txtLB_LG1__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_1.Paid)
            txtLB_LG2__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_2.Paid)
            txtLB_LG3__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_3.Paid)
            txtLB_LG4__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_4.Paid)
            txtLB_LG5__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_5.Paid)
            txtLB_LG6__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_6.Paid)
            txtLB_LG7__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_7.Paid)
            txtLB_LG8__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_8.Paid)
            txtLB_LG9__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_9.Paid)
            txtLB_LG10__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_10.Paid)
        End If

    End Sub


    ''' <summary>
    ''' Uses the same Pro_Mode or Is_LS test as Collect_Screen and Accept_Changes, so the visible
    ''' panel is the one that gets saved and checked for balance.
    ''' </summary>
    Private Sub Refresh_Pay_Panels()
        'shows correct pay boxes

        If Pro_Mode = True Or Selected_Call.Is_LS Then
            pLS_Payroll.Visible = True
            pTech_Payroll.Visible = False
            pLS_Invoiced.Visible = True

        Else
            pLS_Payroll.Visible = False
            pTech_Payroll.Visible = True
            pLS_Invoiced.Visible = False
        End If
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Writes the controls back into Selected_Call; it changes only the in-memory object. Each
    ''' branch zeroes the fields that belong to the other panel set, so a call saved in LS or pro
    ''' mode loses its base, holiday and OOA figures. The other branch likewise loses labor, parts,
    ''' tax and cost of goods.
    ''' </summary>
    Private Sub Collect_Screen()
        With Selected_Call
            .Location = Selected_Location.Loc_Name
            .Loc_ID = Selected_Location.Loc_ID
            .Notes = txtNotes.Text.Trim

            .Auth_Adj = Auth_Adj

            .CustomerName = txtName.Text.Trim
            .InvoiceNum = sLong(txtInvoice.Text.Trim)
            .Task = txtTask.Text

            ' Appending midnight and parsing again drops the time of day, so 3:45 PM on a date is
            ' stored as 00:00 on that date.
            .Date_PayPeriod = CDate(dtpDate.Value.Date & " 00:00:00")
            .Status = Gen.GetStatus_Num_v2(cmbStatus.Text)

            If Pro_Mode Or .Is_LS Then

                'zeroing out psuedo techie pay numbers first
                .BasePay = 0
                .HolHaz = 0
                .HolHaz_Paid = 0
                .OOA = 0
                .OOA_Paid = 0

                ' Surcharge here comes from the LS box; the other branch reads the RS box instead.
                .Charged_Surcharge = Currency.Cleand(txtSurcharge_LS.Text.Trim)
                .Charged_Surcharge__Non_Tax = Currency.Cleand(txtSurcharge_LS__Non_Tax.Text.Trim)
                .Labor = Currency.Cleand(txtLabor.Text.Trim)
                .Labor_Paid = Currency.Cleand(txtLabor_Pay.Text.Trim)
                .Labor__Non_Tax = Currency.Cleand(txtLabor__Non_Tax.Text.Trim)
                .Parts = Currency.Cleand(txtParts.Text.Trim)
                .Parts_Paid = Currency.Cleand(txtParts_Pay.Text.Trim)
                .Parts__Non_Tax = Currency.Cleand(txtParts__Non_Tax.Text.Trim)
                .Tax = Currency.Cleand(txtTax.Text.Trim)
                .Cost_of_Goods = Currency.Cleand(txtCostofGoods.Text.Trim)

                .Pay = Currency.Cleand(txtGross_LS_Pay.Text.Trim)
                .Pay_Adj_Amount = Currency.Cleand(txtPayAdjust_LS__Pay.Text.Trim)
                .Pay_Adj_Type = txtPayAdjust_LS__Reason.Text.Trim

                ' The tax area is found by its full title in the combo; text that matches no area
                ' clears Tax_Area to an empty string.
                Dim Ts_Tax As IDSS.Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
                If Not IsNothing(Ts_Tax) Then
                    .Tax_Area = Ts_Tax.Compile
                Else
                    .Tax_Area = ""
                End If
            Else
                .Labor = 0
                .Labor_Paid = 0
                .Labor__Non_Tax = 0
                .Parts = 0
                .Parts_Paid = 0
                .Parts__Non_Tax = 0
                .Tax = 0
                .Charged_Surcharge__Non_Tax = 0
                .Cost_of_Goods = 0

                ' Pay adjustment and gross pay come from the RS boxes in this branch, as the LS
                ' boxes are hidden in this mode.
                .Pay_Adj_Amount = Currency.Cleand(txtPayAdjust_RC__Pay.Text.Trim)
                .Pay_Adj_Type = txtPayAdjust_RC__Reason.Text.Trim
                .BasePay = Currency.Cleand(txtBase.Text.Trim)
                .HolHaz = Currency.Cleand(txtHoliday.Text.Trim)
                .HolHaz_Paid = Currency.Cleand(txtHoliday_Paid.Text.Trim)
                .OOA = Currency.Cleand(txtOOA.Text.Trim)
                .OOA_Paid = Currency.Cleand(txtOOA_Paid.Text.Trim)
                .Pay = Currency.Cleand(txtGross_RS_Pay.Text.Trim)
                .Charged_Surcharge = Currency.Cleand(txtSurcharge_RS.Text.Trim)
            End If

            .Payment_Cash = Currency.Cleand(txtCash.Text.Trim)
            .Payment_Check = Currency.Cleand(txtCheck.Text.Trim)
            .Payment_CC = Currency.Cleand(txtCreditCard.Text.Trim)
            .Payment_Account = Currency.Cleand(txtAccount.Text.Trim)
            .TC = sInt(cmbTC.Text)

            ' Negative payments are clamped after parsing, so "-5.00" typed as cash is stored as
            ' 0. Charges and pay are not clamped this way.
            If .Payment_Cash < 0 Then
                .Payment_Cash = 0
            End If
            If .Payment_CC < 0 Then
                .Payment_CC = 0
            End If
            If .Payment_Check < 0 Then
                .Payment_Check = 0
            End If
            If .Payment_Account < 0 Then
                .Payment_Account = 0
            End If

            .Account = cmbAccount.Text.Trim
            .Acc_Mem = txtMem.Text.Trim
            .Acc_PO = txtPO.Text.Trim

        End With
    End Sub
#End Region


#Region "Buttons"
    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        Accept_Changes()
    End Sub

    ''' <summary>
    ''' Runs in order: balance check, collect, future-date prompt, 90-day limit, tax shift, then OK.
    ''' An early exit after Collect_Screen leaves Selected_Call holding the edited values but does
    ''' not set DialogResult.
    ''' </summary>
    Private Sub Accept_Changes()
        If Pro_Mode = True Or Selected_Call.Is_LS = True Then  'pro mode
            ' The save goes ahead when the label reads "Balanced" or the user answers Yes. No is
            ' the default button, so pressing Enter on the prompt stops the save.
            If lblShort_Over.Text = "Balanced" OrElse MessageBox.Show("Your totals do not match.  Continue?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
        End If

        ' Must run before the date checks below, because they read Date_PayPeriod from
        ' Selected_Call rather than from the picker.
        Collect_Screen()

        'if violates restraints show message
        If Selected_Call.Date_PayPeriod > Now Then
            ' Any answer other than Yes, including Cancel, stops the save.
            If MessageBox.Show("Entered Date beyond today check: Are you sure you want to change the date to " & Selected_Call.Date_PayPeriod.ToShortDateString & "?", "Date Check", MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        ' If the new pay period date maps to the same target table the call already uses, no day
        ' limit applies.
        If Selected_Call.Target_Table = IDSS.Calls.DB_Shift.Target_Table(Selected_Call.Date_PayPeriod) Then

        Else 'moving more than one year over

            ' A move into another table is allowed only within 90 days of dispatch in either
            ' direction. For example, a call dispatched on Jan 1 with a pay period date of Apr 15
            ' gives 104 days and is refused.
            If DateDiff(DateInterval.Day, Selected_Call.Date_Dispatched, Selected_Call.Date_PayPeriod) > 90 Or DateDiff(DateInterval.Day, Selected_Call.Date_Dispatched, Selected_Call.Date_PayPeriod) < -90 Then
                MessageBox.Show("You can not change a date by more than 3 Months from the date of dispatched: " & Selected_Call.Date_Dispatched.ToShortDateString)
                Exit Sub
            End If
        End If

        'auto tax
        If Not Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable Then
            Payroll.Shift_Tax(Selected_Call)
        End If


        ' Setting DialogResult on a form shown with ShowDialog closes it and hands OK to the
        ' caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' 0, 1 and 3 are the cases Refresh_Tax computes; 2 computes no tax. Any other style
    ''' shows the not-setup text.
    ''' </summary>
    Private Sub Refresh_Tax_Style()
        Select Case Tax_Style
            Case 0
                lblTaxStyle.Text = "Total will be taxed if parts are included."
            Case 1
                lblTaxStyle.Text = "Only parts will be taxed."
            Case 2  '  nothing will happen
                lblTaxStyle.Text = "Tax will not be calculated."
            Case 3
                lblTaxStyle.Text = "Total collected will be taxed."
            Case Else
                lblTaxStyle.Text = "Taxes are not setup properly"
        End Select
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        ' The caller receives Cancel, and nothing from the form is copied back to Selected_Call.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Refresh Functionality"

    Private Sub Refresh_BasePay()

        If IsNothing(Selected_Tech) Then
            'leave it, I've disabled the button that would let us get here
        Else

        End If
    End Sub

#End Region

#Region "Tab Stops"
    ''' <summary>
    ''' Down and Enter step forward through Cash, Check, Credit Card, Account, Cost of Goods, Parts,
    ''' Labor and Tax Area, and Up steps back. In targeted mode, Enter in a payment box accepts at
    ''' once.
    ''' </summary>
    Private Sub txtCash_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCash.KeyDown
        If e.KeyCode = Keys.Down Then
            txtCheck.Select()
            txtCheck.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                'finished work order
                Accept_Changes()
            Else
                txtCheck.Select()
                txtCheck.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up from the first payment box wraps focus to the Accept button.
            buttAccept.Select()
        End If
    End Sub

    Private Sub txtCheck_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCheck.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCash.Select()
            txtCash.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                'finished work order
                Accept_Changes()
            Else
                txtCreditCard.Select()
                txtCreditCard.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtCreditCard.Select()
            txtCreditCard.SelectAll()
        End If
    End Sub

    Private Sub txtCreditCard_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCreditCard.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCheck.Select()
            txtCheck.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                'finished work order
                Accept_Changes()
            Else
                txtAccount.Select()
                txtAccount.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtAccount.Select()
            txtAccount.SelectAll()
        End If
    End Sub

    Private Sub txtAccount_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAccount.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCreditCard.Select()
            txtCreditCard.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                'finished work order
                Accept_Changes()
            Else
                txtCostofGoods.Select()
                txtCostofGoods.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtCostofGoods.Select()
            txtCostofGoods.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Parts and Labor advance on Enter even in targeted mode, because only the four payment boxes
    ''' accept directly.
    ''' </summary>
    Private Sub txtParts_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtParts.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCostofGoods.Select()
            txtCostofGoods.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            txtLabor.Select()
            txtLabor.SelectAll()
        ElseIf e.KeyCode = Keys.Down Then
            txtLabor.Select()
            txtLabor.SelectAll()
        End If
    End Sub
    Private Sub txtTax_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTax.KeyDown
    End Sub
    Private Sub txtLabor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLabor.KeyDown
        If e.KeyCode = Keys.Up Then
            txtParts.Select()
            txtParts.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter here only moves focus; Enter on the tax area then recalculates tax and
            ' balance.
            cmbTaxArea.Select()


        ElseIf e.KeyCode = Keys.Down Then
            cmbTaxArea.Select()

        End If
    End Sub


    ''' <summary>
    ''' Down from Accept wraps back to Cash, which completes the loop with txtCash's Up key. Up goes
    ''' to the tax box.
    ''' </summary>
    Private Sub buttAccept_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles buttAccept.KeyDown
        If e.KeyCode = Keys.Up Then
            txtTax.Select()
            txtTax.SelectAll()
        ElseIf e.KeyCode = Keys.Down Then
            txtCash.Select()
            txtCash.SelectAll()
        ElseIf e.KeyCode = Keys.Right Then
            buttCancel.Select()
        End If
    End Sub
    Private Sub buttCancel_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles buttCancel.KeyDown
        If e.KeyCode = Keys.Left Then
            buttAccept.Select()
        End If
    End Sub

#End Region

#Region "Shorts Overs"

    ''' <summary>
    ''' Compares what is charged (tax, labor, parts and holiday) with what is paid (cash, check,
    ''' card and account). It returns True when balanced or when nothing is charged, and False
    ''' otherwise. Accept_Changes reads the label text this function sets, not its return value.
    ''' </summary>
    Private Function Refresh_LPT() As Boolean
        'the difference between charged and collected
        Dim Ts_Due As New Currency
        Ts_Due.Add(txtTax.Text) 'tax costs
        Ts_Due.Add(txtLabor.Text) 'labor costs
        Ts_Due.Add(txtParts.Text) 'parts costs
        Ts_Due.Add(txtHoliday.Text) 'holiday costs


        Dim Ts_Paying As New Currency
        Ts_Paying.Add(New String() {txtCash.Text, txtCheck.Text, txtCreditCard.Text, txtAccount.Text}) 'covered costs

        ' When nothing is charged, the label keeps its previous text, so an older "Balanced" or
        ' shortfall message can remain.
        If Ts_Due.Is_Zero Then
            Return True
        ElseIf Ts_Due.Matches(Ts_Paying) Then
            lblShort_Over.ForeColor = Color.DimGray
            lblShort_Over.Text = "Balanced"
            Return True
        Else
            ' The label shows charged minus paid. For example, 108.00 charged and 100.00 paid
            ' leaves 8.00 in red.
            Ts_Due.Subtract(Ts_Paying)
            lblShort_Over.ForeColor = Color.Red
            lblShort_Over.Text = Ts_Due.Display
            Return False
        End If
    End Function

#End Region

#Region "Tax"


    'after collecting user input use this number
    Private Sub Refresh_Tax()
        ' While Done_Loading is False, for example during Fill_Screen, txtTax keeps the stored
        ' value. Each case multiplies by Sel_Tax and formats to two decimals.
        If Done_Loading = True Then
            Select Case Tax_Style
                Case 0 'if parts greater than zero
                    ' With labor 100, parts 50, holiday 0 and Sel_Tax 0.08, the tax is 150 × 0.08
                    ' = "12.00". With no parts the box is left unchanged, not cleared.
                    If Currency.Cleand(txtParts.Text) > 0 Then
                        txtTax.Text = Format(((Currency.Cleand(txtHoliday.Text) + Currency.Cleand(txtLabor.Text) + Currency.Cleand(txtParts.Text)) * Sel_Tax), "#####0.00") 'calculates tax from holiday, labor and parts
                    End If
                Case 1 'if parts greater than 0
                    If Currency.Cleand(txtParts.Text) > 0 Then
                        ' Parts 50 at 0.08 gives "4.00"; labor and holiday are ignored here.
                        txtTax.Text = Format((Currency.Cleand(txtParts.Text) * Sel_Tax), "#####0.00") 'calculates tax from parts
                    End If
                Case 3
                    ' Tax is taken on the total of the four payments, so 200 collected at 0.08
                    ' gives "16.00" whatever the charges are.
                    txtTax.Text = Format(((Currency.Cleand(txtCash.Text) + Currency.Cleand(txtCheck.Text) + Currency.Cleand(txtCreditCard.Text) + Currency.Cleand(txtAccount.Text)) * Sel_Tax), "#####0.00")
                ' Style 2 and unknown styles leave the tax box untouched.
                Case Else
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Enter recalculates tax, then the balance using that new tax, then moves focus to the tax box
    ''' for review.
    ''' </summary>
    Private Sub cmbTaxArea_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbTaxArea.KeyDown
        If e.KeyCode = Keys.Enter Then
            Refresh_Tax()
            Refresh_LPT()
            txtTax.Select()
            txtTax.SelectAll()
        End If
    End Sub

    Private Sub cmbTaxArea_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTaxArea.SelectedIndexChanged
        Dim Ts_Selected_Tax_Area As IDSS.Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
        If IsNothing(Ts_Selected_Tax_Area) Then
            'do nothing
        Else
            ' The rate is stored as a percentage, so 8.25 becomes 0.0825. Refresh_Tax itself
            ' multiplies by Sel_Tax.
            Selected_Tax_Rate = Ts_Selected_Tax_Area.Rate * 0.01
            Refresh_Tax()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Cost of goods sits between Account and Parts in the arrow-key chain; unlike the other boxes,
    ''' it does not select its target's text.
    ''' </summary>
    Private Sub txtCostofGoods_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCostofGoods.KeyDown


        If e.KeyCode = Keys.Up Then
            txtAccount.Select()

        ElseIf e.KeyCode = Keys.Enter Then
            txtParts.Select()

        ElseIf e.KeyCode = Keys.Down Then
            txtParts.Select()
        End If
    End Sub

End Class

' Loads the selected call record into the edit controls, recalculates tax and the short/over
' balance as the user edits, and writes the controls back to the record on accept. Fill_Screen
' decodes the stored authorization-adjustment text into items, links each to a known adjustment
' set by title, and rebuilds Auth_Adj from them; Collect_Screen later saves that same Auth_Adj.
' Accept_Changes reads the balance label that Refresh_LPT sets, runs Collect_Screen before its
' date checks, and sets DialogResult OK only when every check passes. Arrow and Enter handlers
' chain the money fields in a fixed order, and Enter in a payment box can accept at once in
' targeted mode.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR

Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the location refresh first, then the adjustment grid, payments, charges, pay, tax area,
    ''' identity and dates, and finally the pro-mode labor columns with both invoiced and paid
    ''' values.
    ''' </summary>
    Private Sub Fill_Screen()
        cmbLocation.Text = Selected_Location.Loc_Name__Full
        Refresh_Selected_Location()

        Dim A_A As String = Selected_Call.Auth_Adj
        gxAA.ClearItems()
        ' Auth_Adj is rebuilt from each item's Compile output, so the text Collect_Screen saves is
        ' the recompiled form, not the raw stored string.
        Auth_Adj = ""
        Do Until String.IsNullOrEmpty(A_A)
            Dim New_A_A As New Auth_Adjustment_Item__Detail
            New_A_A.Decompile(A_A)

            For Each A As Auth_Adjustment__Detail In Auth_Adjustments
                If A.Title = New_A_A.Title Then
                    New_A_A.Auth_Set = A
                    Exit For
                End If
            Next
            Auth_Adj &= New_A_A.Compile
            Selected_Auth_Adjustments.Add(New_A_A)

            Dim R As GridEXRow = gxAA.AddItem
            R.BeginEdit()
            R.Cells("Auth Adj").Value = New_A_A.Title
            ' The "c" format shows the amount as currency under the current culture.
            R.Cells("Amt").Value = New_A_A.Amount.ToString("c")
            R.Cells("Adjustments").Value = New_A_A.Adj_Type
            R.EndEdit()
        Loop
        gxAA.AutoSizeColumns()

        txtCash.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Cash)
        txtCheck.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Check)
        txtCreditCard.Text = Currency.Empty_Or_Money(Selected_Call.Payment_CC)
        txtAccount.Text = Currency.Empty_Or_Money(Selected_Call.Payment_Account)
        cmbTC.Text = Selected_Call.TC

        Refresh_Pay_Panels()

        ' The same charged surcharge fills both the LS and RS boxes, but Collect_Screen reads back
        ' only the LS box. Pay adjustment and gross pay follow the same pattern further down.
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

        ' The adjustment labels show only while no pay adjustment reason is stored, and both are
        ' hidden once a reason exists.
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


        ' If the stored tax area has no match for this location, cmbTaxArea keeps whatever text it
        ' already had.
        Dim TD As Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get(Selected_Call.Tax_Area__to_String)
        If Not IsNothing(TD) Then
            cmbTaxArea.Text = TD.Title_Full()
        End If


        txtName.Text = Selected_Call.CustomerName
        ' An invoice number of 0 is shown blank. Collect_Screen turns the text back into a number
        ' with sLong.
        txtInvoice.Text = IIf(Selected_Call.InvoiceNum = 0, "", Selected_Call.InvoiceNum)
        txtTask.Text = Selected_Call.Task

        ' A pay-period year before 1980 counts as unset, and the picker shows the current date and
        ' time instead.
        If Selected_Call.Date_PayPeriod.Year < 1980 Then
            dtpDate.Value = Now
        Else
            dtpDate.Value = Selected_Call.Date_PayPeriod
        End If


        dtpDispatched.Value = Selected_Call.Date_Dispatched
        ' With no selected tech the raw TechID from the call is shown. Collect_Screen does not
        ' write the tech ID back.
        If IsNothing(Selected_Tech) Then
            txtTechID.Text = Selected_Call.TechID

        Else
            txtTechID.Text = Selected_Tech.Displayed_ID
        End If
        cmbStatus.Text = Gen.GetStatus_v2(Selected_Call.Status)
        cmbAccount.Text = Selected_Call.Account
        txtMem.Text = Selected_Call.Acc_Mem
        txtPO.Text = Selected_Call.Acc_PO

        Fill_Screen__Pro_Mode()
    End Sub
    ''' <summary>
    ''' With Invoice_Only True, only the invoiced column of the labor breakdown is refreshed and the
    ''' paid boxes keep their current text.
    ''' </summary>
    Private Sub Fill_Screen__Pro_Mode(Optional ByVal Invoice_Only As Boolean = False)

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
    ''' The same panels are set every time, whatever the call holds: the LS payroll and LS invoiced
    ''' panels are shown and the tech payroll panel is hidden.
    ''' </summary>
    Private Sub Refresh_Pay_Panels()
        pLS_Payroll.Visible = True
        pTech_Payroll.Visible = False

        pLS_Invoiced.Visible = True
    End Sub

    ''' <summary>
    ''' Overwrites Selected_Call in place. Nothing is saved here; Accept_Changes acts on the record
    ''' afterwards.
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

            ' Joins the picked date with a midnight time and parses it with CDate, so the stored
            ' pay-period date has no time part.
            .Date_PayPeriod = CDate(dtpDate.Value.Date & " 00:00:00")

            .Status = Gen.GetStatus_Num_v2(cmbStatus.Text)

            ' Base pay, holiday and out-of-area amounts, with their paid values, are always
            ' cleared to zero. The values Fill_Screen put in txtBase, txtHoliday and txtOOA are
            ' not read back.
            .BasePay = 0D
            .HolHaz = 0D
            .HolHaz_Paid = 0D

            .OOA = 0D
            .OOA_Paid = 0D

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


            ' Stores the compiled tax detail for the chosen full title, or an empty string when
            ' the combo text matches no tax area of the location.
            Dim TADetail As Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
            If Not IsNothing(TADetail) Then
                .Tax_Area = TADetail.Compile
            Else
                .Tax_Area = ""
            End If

            .Payment_Cash = Currency.Cleand(txtCash.Text.Trim)
            .Payment_Check = Currency.Cleand(txtCheck.Text.Trim)
            .Payment_CC = Currency.Cleand(txtCreditCard.Text.Trim)
            .Payment_Account = Currency.Cleand(txtAccount.Text.Trim)
            .TC = sInt(cmbTC.Text)

            ' Any payment that parses negative is clamped to zero after parsing, so the saved
            ' payments are never below zero.
            If .Payment_Cash < 0 Then
                .Payment_Cash = 0 'We sometimes get a negative value in the checks field
            End If
            If .Payment_CC < 0 Then
                .Payment_CC = 0 'We sometimes get a negative value in the checks field
            End If
            If .Payment_Check < 0 Then
                .Payment_Check = 0 'We sometimes get a negative value in the checks field
            End If
            If .Payment_Account < 0 Then
                .Payment_Account = 0 'We sometimes get a negative value in the checks field
            End If


            .Account = cmbAccount.Text.Trim
            .Acc_Mem = txtMem.Text.Trim
            .Acc_PO = txtPO.Text.Trim

        End With
    End Sub

    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        Call Accept_Changes()
    End Sub

    Private Sub Accept_Changes()
        ' Proceeds straight away only when Refresh_LPT last wrote "Balanced". Otherwise the user
        ' must confirm, and No is the default button.
        If lblShort_Over.Text = "Balanced" OrElse MessageBox.Show("Your totals do not match.  Continue?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Collect_Screen()
            ' Collect_Screen has already changed Selected_Call, so if the user declines here the
            ' record keeps the edited values without DialogResult being set. With YesNoCancel,
            ' both No and Cancel stop the accept.
            If Selected_Call.Date_PayPeriod <= Now OrElse MessageBox.Show("Entered Date beyond today check: Are you sure you want to change the date to " & Selected_Call.Date_PayPeriod.ToShortDateString & "?", "Date Check", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
                ' The dispatch-distance check applies only when the new pay-period date maps to a
                ' different target table than the record's current one.
                If Selected_Call.Target_Table <> Calls.DB_Shift.Target_Table(Selected_Call.Date_PayPeriod) Then
                    Dim Temp As Integer = DateDiff(DateInterval.Day, Selected_Call.Date_Dispatched, Selected_Call.Date_PayPeriod)

                    ' DateDiff counts whole days. For example, dispatched Jan 1 with a pay period
                    ' of Apr 5 gives 94, which is blocked, while exactly 90 either way is allowed.
                    If Temp > 90 Or Temp < -90 Then
                        MessageBox.Show("You can not change a date by more than 3 Months from the date of dispatched: " & Selected_Call.Date_Dispatched.ToShortDateString)
                        Exit Sub
                    End If


                End If

                ' Shift_Tax runs on the collected record unless the accounting setting turns the
                ' automatic non-taxable shift off.
                If Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable = False Then
                    Payroll.Shift_Tax(Selected_Call)
                End If


                ' Setting DialogResult on a modal form closes it and reports OK to the caller.
                Me.DialogResult = DialogResult.OK

            End If

        End If
    End Sub

    Private Sub Refresh_Tax_Style()
        ' Maps Tax_Style to the same four cases that Refresh_Tax uses. Any other value reports a
        ' setup problem.
        Select Case Tax_Style
            Case 0
                lblTaxStyle.Text = "Total will be taxed if parts are included."
            Case 1
                lblTaxStyle.Text = "Only parts will be taxed."
            Case 2  '  nothing will happen
                lblTaxStyle.Text = "Tax will not be calculated."
            Case 3  '  always on
                lblTaxStyle.Text = "Total collected will be taxed."
            Case Else
                lblTaxStyle.Text = "Taxes are not setup properly"
        End Select
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Refresh_BasePay()
        If IsNothing(Selected_Tech) Then Exit Sub

    End Sub

    ''' <summary>
    ''' Navigation order is Cash, Check, Credit Card, Account, Cost of Goods, Parts, Labor, then Tax
    ''' Area. Up from Cash wraps to the Accept button.
    ''' </summary>
    Private Sub txtCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCash.KeyDown
        If e.KeyCode = Keys.Down Then
            txtCheck.Select()
            txtCheck.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            ' In targeted mode, Enter in any of the four payment boxes accepts the edit instead of
            ' moving to the next field.
            If Targeted_Mode_Enabled = True Then
                Call Accept_Changes()
            Else
                txtCheck.Select()
                txtCheck.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            buttAccept.Select()
        End If
    End Sub

    Private Sub txtCheck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCheck.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCash.Select()
            txtCash.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled Then
                Call Accept_Changes()
            Else
                txtCreditCard.Select()
                txtCreditCard.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtCreditCard.Select()
            txtCreditCard.SelectAll()
        End If
    End Sub

    Private Sub txtCreditCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditCard.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCheck.Select()
            txtCheck.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                Call Accept_Changes()
            Else
                txtAccount.Select()
                txtAccount.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtAccount.Select()
            txtAccount.SelectAll()
        End If
    End Sub

    Private Sub txtAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccount.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCreditCard.Select()
            txtCreditCard.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            If Targeted_Mode_Enabled = True Then
                Call Accept_Changes()
            Else
                txtCostofGoods.Select()
                txtCostofGoods.SelectAll()
            End If
        ElseIf e.KeyCode = Keys.Down Then
            txtCostofGoods.Select()
            txtCostofGoods.SelectAll()
        End If
    End Sub

    Private Sub txtParts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtParts.KeyDown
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
    Private Sub txtTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTax.KeyDown
    End Sub
    Private Sub txtLabor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLabor.KeyDown
        If e.KeyCode = Keys.Up Then
            txtParts.Select()
            txtParts.SelectAll()
        ElseIf e.KeyCode = Keys.Enter Then
            cmbTaxArea.Select()
        ElseIf e.KeyCode = Keys.Down Then
            cmbTaxArea.Select()
        End If
    End Sub
    ''' <summary>
    ''' Up goes to the tax box and Down goes back to Cash, so the key chain wraps around through the
    ''' Accept button.
    ''' </summary>
    Private Sub buttAccept_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles buttAccept.KeyDown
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

    Private Sub buttCancel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles buttCancel.KeyDown
        If e.KeyCode = Keys.Left Then
            buttAccept.Select()
        End If
    End Sub
    ''' <summary>
    ''' Compares the charged total (tax, labor, parts and holiday) with the collected total (cash,
    ''' check, credit card and account). The result is True when they match or nothing is charged,
    ''' and False when they differ.
    ''' </summary>
    Private Function Refresh_LPT() As Boolean

        Dim C1 As New Currency
        C1.Add(txtTax.Text)
        C1.Add(txtLabor.Text)
        C1.Add(txtParts.Text)
        C1.Add(txtHoliday.Text)

        Dim C2 As New Currency
        C2.Add({txtCash.Text, txtCheck.Text, txtCreditCard.Text, txtAccount.Text})

        ' A zero charged total returns True without touching lblShort_Over, so the label keeps
        ' whatever text it showed before.
        If C1.Is_Zero Then
            Return True
        ElseIf C1.Matches(C2) Then
            lblShort_Over.ForeColor = Color.DimGray
            lblShort_Over.Text = "Balanced"
            Return True
        Else
            ' For example, tax 8 + labor 100 gives 108 charged. With 100 in cash, the 8 difference
            ' is shown in red, and Accept_Changes will then ask for confirmation.
            C1.Subtract(C2)
            lblShort_Over.ForeColor = Color.Red
            lblShort_Over.Text = C1.Display
            Return False

        End If
    End Function

    Private Sub Refresh_Tax()
        ' Until Done_Loading is True, events raised while the screen is filled do not overwrite
        ' the stored tax.
        If Done_Loading = False Then Exit Sub

        Select Case Tax_Style
            ' Style 0 taxes holiday + labor + parts, but only when parts are above zero. For
            ' example, labor 100, parts 50 and Sel_Tax 0.08 give "12.00". With no parts, txtTax is
            ' left unchanged.
            Case 0
                If Currency.Cleand(txtParts.Text) > 0 Then
                    txtTax.Text = Format(CDbl(Currency.Cleand(txtHoliday.Text) + Currency.Cleand(txtLabor.Text) + Currency.Cleand(txtParts.Text)) * Sel_Tax, "#####0.00")
                End If

            Case 1 '  Only parts will be taxed.
                ' Style 1 taxes the parts amount alone, and again leaves txtTax unchanged when
                ' parts are zero or less.
                If Currency.Cleand(txtParts.Text) > 0 Then
                    txtTax.Text = Format(CDbl(Currency.Cleand(txtParts.Text)) * Sel_Tax, "#####0.00")
                End If
            Case 2  '  nothing will happen
            Case 3  '  always on
                ' Style 3 always taxes the sum of the four payment boxes, even when that sum is
                ' zero.
                txtTax.Text = Format(CDbl(Currency.Cleand(txtCash.Text) + Currency.Cleand(txtCheck.Text) + Currency.Cleand(txtCreditCard.Text) + Currency.Cleand(txtAccount.Text)) * Sel_Tax, "#####0.00")

        End Select

    End Sub
    ''' <summary>
    ''' Tax is recalculated before the balance so that Refresh_LPT compares against the new tax
    ''' amount. Focus then moves to the tax box.
    ''' </summary>
    Private Sub cmbTaxArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTaxArea.KeyDown
        If Not e.KeyCode = Keys.Enter Then Exit Sub

        Refresh_Tax()
        Refresh_LPT()

        txtTax.Select()
        txtTax.SelectAll()

    End Sub
    Private Sub cmbTaxArea_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTaxArea.SelectedIndexChanged
        Dim TD As Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
        If Not IsNothing(TD) Then
            ' The rate is held as a percentage and stored as a fraction, so a rate of 8.25 becomes
            ' 0.0825 before Refresh_Tax runs.
            Selected_Tax_Rate = TD.Rate * 0.01
            Refresh_Tax()

        End If
    End Sub

    ''' <summary>
    ''' Unlike the payment boxes, these moves do not select the target box's text.
    ''' </summary>
    Private Sub txtCostofGoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCostofGoods.KeyDown
        If e.KeyCode = Keys.Up Then
            txtAccount.Select()
        ElseIf e.KeyCode = Keys.Enter Then
            txtParts.Select()
        ElseIf e.KeyCode = Keys.Down Then
            txtParts.Select()
        End If
    End Sub
End Class

' Recalculates an accounting entry's payment, invoice, tax and pay figures on an edit form, and
' manages its authorized adjustments and the sending of the entry as a new call. Most edits funnel
' into Refresh_Totals, which sums the screen fields, rebalances the labor breakdown and
' recalculates pay on Selected_Call when that is allowed. Refresh_Totals then runs ReCheck_AAs,
' which recomputes adjustment amounts and pushes labor-group amounts back into the screen. The tax
' and roll-labor paths all load the rate from the chosen tax area as Rate * 0.01 before working
' out tax or labor. Adding or removing an adjustment keeps three things in step:
' Selected_Auth_Adjustments, the gxAA grid, and the compiled Auth_Adj string on both the form and
' Selected_Call.
#Region "Imports"

Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.Web

#End Region

Partial Public Class frm_Digital_Accounting__Edit_Item
    Inherits System.Windows.Forms.Form

#Region "Pay Calculation"

    ''' <summary>
    ''' Central recalculation. Do_Not_ReCal skips the payroll recalculation but still repaints every
    ''' total. NotAgain is set only on the single repeat pass at the end, so that repeat cannot
    ''' recurse again.
    ''' </summary>
    Private Sub Refresh_Totals(Optional ByVal Do_Not_ReCal As Boolean = False, Optional NotAgain As Boolean = False)

        ' Stops the field events that fire while the form is filling from computing totals from
        ' half-loaded fields.
        If Done_Loading = False Then Exit Sub

        Dim dTotal_Payments As Decimal
        Dim dTotal_Invoiced As Decimal
        Dim dTotal_Short_Over As Decimal

        'Set PayAdjust Based on Pay_Can_Be_Calculated
        If Pay_Can_Be_Calculated = True Then
            Me.txtPayAdjust_RC__Pay.BackColor = System.Drawing.Color.White
            Me.lblPay_Adjust__RC.BackColor = System.Drawing.Color.White
            Me.txtPayAdjust_RC__Reason.BackColor = System.Drawing.Color.White
            Me.txtPayAdjust_RC__Pay.ReadOnly = False
            Me.txtPayAdjust_RC__Reason.ReadOnly = False

            Me.txtPayAdjust_LS__Pay.BackColor = System.Drawing.Color.White
            Me.lblPayAdjust_LS.BackColor = System.Drawing.Color.White
            Me.txtPayAdjust_LS__Reason.BackColor = System.Drawing.Color.White
            Me.txtPayAdjust_LS__Pay.ReadOnly = False
            Me.txtPayAdjust_LS__Reason.ReadOnly = False
        Else
            Me.txtPayAdjust_RC__Pay.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.lblPay_Adjust__RC.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.txtPayAdjust_RC__Reason.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.txtPayAdjust_RC__Pay.ReadOnly = True
            Me.txtPayAdjust_RC__Reason.ReadOnly = True

            Me.txtPayAdjust_LS__Pay.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.lblPayAdjust_LS.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.txtPayAdjust_LS__Reason.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
            Me.txtPayAdjust_LS__Pay.ReadOnly = True
            Me.txtPayAdjust_LS__Reason.ReadOnly = True
        End If



        'Total Collected Payments
        dTotal_Payments = 0.0
        dTotal_Payments += IDSS.Currency.Cleand(Me.txtCash.Text.Trim)
        dTotal_Payments += IDSS.Currency.Cleand(Me.txtCheck.Text.Trim)
        dTotal_Payments += IDSS.Currency.Cleand(Me.txtCreditCard.Text.Trim)
        dTotal_Payments += IDSS.Currency.Cleand(Me.txtAccount.Text.Trim)

        Me.txtPayment_Total.Text = IDSS.Currency.Empty_Or_Money(dTotal_Payments)
        Me.txtTotal_Payments.Text = IDSS.Currency.Empty_Or_Money(dTotal_Payments)

        'Total Invoiced
        dTotal_Invoiced = 0.0
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtLabor.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtParts.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtLabor__Non_Tax.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtParts__Non_Tax.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtSurcharge_LS.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtSurcharge_LS__Non_Tax.Text.Trim)
        dTotal_Invoiced += IDSS.Currency.Cleand(Me.txtTax.Text.Trim)

        Me.txtInvoiced_Total.Text = IDSS.Currency.Empty_Or_Money(dTotal_Invoiced)

        'Total Short/Over
        dTotal_Short_Over = (dTotal_Payments - dTotal_Invoiced)
        If dTotal_Short_Over > 0 Then
            lblShort_Over.ForeColor = Drawing.Color.DarkGreen
            lblShort_Over.Text = IDSS.Currency.Empty_Or_Money(dTotal_Short_Over)
        ElseIf dTotal_Short_Over < 0 Then
            lblShort_Over.ForeColor = Drawing.Color.DarkRed
            lblShort_Over.Text = IDSS.Currency.Empty_Or_Money(dTotal_Short_Over)
        Else
            lblShort_Over.ForeColor = Drawing.Color.DimGray
            lblShort_Over.Text = "Balanced"
        End If

        'Total Labor
        Me.txtTotal_labor.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Labor_Total)

        'Total Parts
        Me.txtTotal_Parts.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Parts_Total)

        'ReBalance Breakdown
        If Selected_Call.Labor_Total <> Selected_Call.Labor_Breakdown__Total_Invoiced Then
            Selected_Call.Labor_Breakdown__ReBalance()
            Call Fill_Screen__Pro_Mode(True)
        End If


        'Calculate All Pay
        If Pay_Can_Be_Calculated = True Then

            ' Collect_Screen runs first so Calculate_Pay_Pro works from the values currently on
            ' screen rather than stale call values.
            If Do_Not_ReCal = False Then
                Collect_Screen()
                IDSS.Accounting.Payroll.Calculate_Pay_Pro(Selected_Call)
            End If

        End If


        'Update Full Screen
        Me.txtBase.Text = ""
        Me.txtHoliday_Paid.Text = ""
        Me.txtOOA_Paid.Text = ""
        Me.txtGross_RS_Pay.Text = ""

        Me.txtLB_SL__Paid.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Paid)
        Me.txtLB_OOA__Paid.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.LB_OOA.Paid)
        Me.txtLB_Hol__Paid.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.LB_HolHaz.Paid)
        Me.txtLB_LG1__Paid.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_1.Paid)

        Me.txtLabor_Pay.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Labor_Paid)
        Me.txtParts_Pay.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Parts_Paid)

        Me.txtGross_LS_Pay.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Pay)

        ' ReCheck_AAs returns False when any adjustment injects into a labor group, because it may
        ' have rewritten group amounts. A second pass then recomputes totals and pay with those
        ' amounts.
        If ReCheck_AAs() = False Then
            If Not NotAgain Then
                Call Refresh_Totals(Do_Not_ReCal, True)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True when no labor-group injection applies, so the caller need not repeat. Confirmed
    ''' calls return True at once and their adjustments are left untouched.
    ''' </summary>
    Private Function ReCheck_AAs() As Boolean

        If Selected_Call.Process_Flag = Call_Process_Flags.Confirmed Then Return True

        Dim bExit As Boolean = True
        Dim bMatches As Boolean = True

        Dim dAA As Decimal
        Dim bNeedsReLoad As Boolean = False


        For Each aaI In Selected_Auth_Adjustments

            If Not IsNothing(aaI.Auth_Set) Then

                ' Adjustments flagged to rerun are recalculated from their template amount against
                ' the call's current figures. For example, a 10 percent of labor adjustment
                ' follows labor changes. A changed amount marks the grid and the compiled string
                ' for rebuilding.
                If aaI.Auth_Set.ReRunNumbersOnChange Then

                    dAA = AA__Add_Item__Amount(aaI.Auth_Set, IDSS.Currency.Cleand(aaI.Auth_Set.Amount))
                    If dAA <> aaI.Amount Then

                        bNeedsReLoad = True
                        aaI.Amount = dAA

                    End If

                End If

                ' Group IDs 1 to 10 map to the matching invoiced text box and labor breakdown
                ' group. Any other ID maps to no text box and leaves bExit unchanged.
                If aaI.Auth_Set.Labor_Group__Injection Then

                    Dim mTemp_textbox As TextBox
                    Dim ALB_Grp As New IDSS.Accounting.ACall__Detail.Labor_Breakdown__Detail

                    Select Case aaI.Auth_Set.Labor_Group__ID
                        Case = 1
                            mTemp_textbox = Me.txtLB_LG1__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_1
                            bExit = False
                        Case = 2
                            mTemp_textbox = Me.txtLB_LG2__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_2
                            bExit = False
                        Case = 3
                            mTemp_textbox = Me.txtLB_LG3__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_3
                            bExit = False
                        Case = 4
                            mTemp_textbox = Me.txtLB_LG4__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_4
                            bExit = False
                        Case = 5
                            mTemp_textbox = Me.txtLB_LG5__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_5
                            bExit = False
                        Case = 6
                            mTemp_textbox = Me.txtLB_LG6__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_6
                            bExit = False
                        Case = 7
                            mTemp_textbox = Me.txtLB_LG7__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_7
                            bExit = False
                        Case = 8
                            mTemp_textbox = Me.txtLB_LG8__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_8
                            bExit = False
                        Case = 9
                            mTemp_textbox = Me.txtLB_LG9__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_9
                            bExit = False
                        Case = 10
                            mTemp_textbox = Me.txtLB_LG10__Invoiced
                            ALB_Grp = Selected_Call.LB_LS_Group_10
                            bExit = False
                        Case Else
                            mTemp_textbox = Nothing
                    End Select

                    If Not IsNothing(mTemp_textbox) Then
                        ' The amount is written into the group only when it differs from what the
                        ' box shows, so LB_ReBalance runs only on a real change.
                        If aaI.Amount <> IDSS.Currency.Cleand(mTemp_textbox.Text) Then

                            mTemp_textbox.Text = IDSS.Currency.Empty_Or_Money(aaI.Amount)
                            ALB_Grp.Invoiced = aaI.Amount

                            Call LB_ReBalance()

                        End If
                    End If

                End If

            End If

        Next

        ' Rebuilds every grid row and recompiles Auth_Adj by concatenating each item's Compile
        ' output in list order. The form copy and the call copy are stored with the same result.
        If bNeedsReLoad Then

            Dim sRes As String = ""

            Me.gxAA.ClearItems()


            For Each aaI In Selected_Auth_Adjustments

                sRes &= aaI.Compile

                Dim aRow As GridEXRow = Me.gxAA.AddItem

                aRow.BeginEdit()

                aRow.Cells("Auth Adj").Value = aaI.Title
                aRow.Cells("Amt").Value = aaI.Amount.ToString("c")
                aRow.Cells("Adjustments").Value = aaI.get_Adj_Type
                aRow.EndEdit()

            Next

            Selected_Call.Auth_Adj = sRes
            Me.Auth_Adj = sRes

        End If

        Return bExit

    End Function

    Private Sub txtTax_Enter(ByVal sender As System.Object, e As EventArgs) Handles txtTax.Enter

        ' Entering the tax field figures tax automatically only while its cleaned value is zero,
        ' so a tax that was already entered is not overwritten.
        If IDSS.Currency.Cleand(Me.txtTax.Text.Trim) = 0 Then
            Figure_Tax()
        End If

    End Sub
    Private Sub buttFigureTax_Click(sender As Object, e As EventArgs) Handles buttFigureTax.Click

        Figure_Tax()

    End Sub
    ''' <summary>
    ''' Uses the sub-area's default tax area when none is chosen. If there is still none, it opens
    ''' the combo for the user and computes nothing.
    ''' </summary>
    Private Sub Figure_Tax()
        If Me.cmbTaxArea.Text = "" Then
            Call Select_Tax_Area()
        End If

        If Me.cmbTaxArea.Text = "" Then
            Me.cmbTaxArea.Select()
            Me.cmbTaxArea.DroppedDown = True
        Else

            ' The rate is reloaded from the selected tax area each time, as both Roll_Labor paths do.
            Dim mTax_Area = Selected_Location.Tax_Areas__Get_From_Full(Me.cmbTaxArea.Text)
            If IsNothing(mTax_Area) Then Exit Sub
            Selected_Tax_Rate = Convert.ToDouble(mTax_Area.Rate) * 0.01

            ' The text box shows the currency-formatted tax, while Selected_Call.Tax receives dTax
            ' exactly as Figure_TaxV computed it.
            Dim dTax As Decimal = Figure_TaxV(IDSS.Currency.Cleand(Me.txtLabor.Text.Trim))
            Me.txtTax.Text = dTax.ToString("c")
            Selected_Call.Tax = dTax
            Call Refresh_Totals()

        End If

    End Sub
    ''' <summary>
    ''' Taxes labor, taxable parts and the taxable surcharge only; the non-tax fields are left out.
    ''' For example, with Rate 8, 61.06 labor and nothing else gives 0.08 * 61.06 = 4.8848.
    ''' </summary>
    Private Function Figure_TaxV(ByVal dLabor As Decimal) As Decimal

        Dim dFIGURE As Decimal = 0.0
        dFIGURE += dLabor
        dFIGURE += IDSS.Currency.Cleand(Me.txtParts.Text.Trim)
        dFIGURE += IDSS.Currency.Cleand(Me.txtSurcharge_LS.Text.Trim) 'NuLS Surcharge Has to Generate Tax

        Figure_TaxV = Selected_Tax_Rate * dFIGURE

    End Function
    ''' <summary>
    ''' Looks up the call's sub-area and fills the tax area combo with that area's full title. It
    ''' leaves the combo unchanged if either lookup returns Nothing.
    ''' </summary>
    Private Sub Select_Tax_Area()

        Dim mLocAddress As IDSS.Sub_Areas.Area__Detail = IDSS.Sub_Areas.Sub_Area_Mgr.Get_SubArea(Selected_Call.Loc_ID, Selected_Call.Sub_Area)

        If Not IsNothing(mLocAddress) Then

            Dim mTaxArea = Selected_Location.Tax_Areas__Get(mLocAddress.Tax_Area)

            If Not IsNothing(mTaxArea) Then

                Me.cmbTaxArea.Text = mTaxArea.Title_Full

            End If

        End If


    End Sub
    Private Sub buttRollLabor_Click(sender As Object, e As EventArgs) Handles buttRollLabor.Click

        Call Roll_Labor()


    End Sub
    ''' <summary>
    ''' Same flow as Roll_Labor, but delegates to Payroll.Roll_Labor with True instead of the
    ''' tax-type-aware Roll_LaborT.
    ''' </summary>
    Private Sub Roll_Labor_Standard()

        If Me.cmbTaxArea.Text = "" Then Call Select_Tax_Area()
        ' Lets pending window messages be processed before the combo text is read again.
        Call DoEvents()

        If Me.cmbTaxArea.Text = "" Then
            Me.cmbTaxArea.Select()
            Me.cmbTaxArea.DroppedDown = True
        Else

            Dim mTaxArea = Selected_Location.Tax_Areas__Get_From_Full(Me.cmbTaxArea.Text)

            If IsNothing(mTaxArea) Then Exit Sub

            Selected_Tax_Rate = Convert.ToDouble(mTaxArea.Rate) * 0.01

            IDSS.Accounting.Payroll.Roll_Labor(Selected_Call, Selected_Location, mTaxArea, True)

            Me.txtLabor.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Labor)
            Me.txtTax.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Tax)

            Call Refresh_Totals()

        End If

    End Sub
    ''' <summary>
    ''' Payroll.Roll_LaborT sets Labor and Tax on Selected_Call; both are copied back to the screen
    ''' and totals are then recomputed.
    ''' </summary>
    Private Sub Roll_Labor()

        If Me.cmbTaxArea.Text = "" Then Call Select_Tax_Area()
        Call DoEvents()

        If Me.cmbTaxArea.Text = "" Then
            Me.cmbTaxArea.Select()
            Me.cmbTaxArea.DroppedDown = True
        Else

            Dim mTaxArea = Selected_Location.Tax_Areas__Get_From_Full(Me.cmbTaxArea.Text)

            If IsNothing(mTaxArea) Then Exit Sub

            Selected_Tax_Rate = Convert.ToDouble(mTaxArea.Rate) * 0.01

            Dim fTax As IDSS.TAX.Tax_Types = Selected_Tax

            ' With the taxes-applied box cleared, Tax_Nothing is used in place of the selected tax
            ' type, so the roll runs without tax.
            If Me.cbTaxes_Applied.Checked = False Then
                fTax = IDSS.TAX.Tax_Types.Tax_Nothing
            End If

            IDSS.Accounting.Payroll.Roll_LaborT(Selected_Call, fTax, Selected_Location, mTaxArea)

            Me.txtLabor.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Labor)
            Me.txtTax.Text = IDSS.Currency.Empty_Or_Money(Selected_Call.Tax)

            Call Refresh_Totals()

        End If

    End Sub
    ''' <summary>
    ''' Backs labor out of the payment total: payments minus the given tax minus every other
    ''' invoiced item. For example, 65.95 paid with 4.88 tax and no parts or surcharges gives 61.07
    ''' labor.
    ''' </summary>
    Private Function Roll_Labor(ByVal dTax As Decimal) As Decimal

        Dim dTotal As Decimal = IDSS.Currency.Cleand(Me.txtPayment_Total.Text)
        Dim dFIGURE As Decimal = 0.0

        dFIGURE += IDSS.Currency.Cleand(Me.txtParts.Text.Trim)
        dFIGURE += IDSS.Currency.Cleand(Me.txtLabor__Non_Tax.Text.Trim)
        dFIGURE += IDSS.Currency.Cleand(Me.txtParts__Non_Tax.Text.Trim)
        dFIGURE += IDSS.Currency.Cleand(Me.txtSurcharge_LS.Text.Trim)
        dFIGURE += IDSS.Currency.Cleand(Me.txtSurcharge_LS__Non_Tax.Text.Trim)

        Roll_Labor = dTotal - dTax - dFIGURE

    End Function
    ''' <summary>
    ''' Rolls labor without asking Payroll to adjust tax: the tax already on screen is kept and
    ''' labor absorbs the rest. The rate is reloaded only when it is still zero.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles buttRollLabor_W_O_Fix.Click
        If Me.cmbTaxArea.Text = "" Then
            Me.cmbTaxArea.Select()
            Me.cmbTaxArea.DroppedDown = True
        Else

            If Selected_Tax_Rate = 0 Then
                Dim mTaxArea = Selected_Location.Tax_Areas__Get_From_Full(Me.cmbTaxArea.Text)
                If IsNothing(mTaxArea) Then Exit Sub
                Selected_Tax_Rate = Convert.ToDouble(mTaxArea.Rate) * 0.01
            End If

            Dim dTAX As Decimal = IDSS.Currency.Cleand(Me.txtTax.Text)

            ' The Decimal result is converted to text unformatted, not through Empty_Or_Money.
            Me.txtLabor.Text = Roll_Labor(dTAX)

        End If
    End Sub
    Private Sub buttRoll_Labor_Help_Click(sender As Object, e As EventArgs) Handles buttRoll_Labor_Help.Click

        MessageBox.Show("Roll Labor will set a correct amount of tax by adjusting the Labor amount.  If there is a 1 cent offset, it will be put into Tax. " & vbNewLine & vbNewLine &
" Example of Offset. " & vbNewLine &
"$65.95 Total job with 8% Tax:" & vbNewLine &
"$61.06 Labor * 8% = $4.88 Taxes for a Total: $65.94" & vbNewLine &
"$61.07 Labor * 8% = $4.89 Taxes for a Total: $65.96" & vbNewLine &
"Impossible to reverse tax adjust, so the 1 cent offset is added into Tax.", "Roll Labor")

    End Sub

    ''' <summary>
    ''' Both Figure Pay buttons turn pay calculation on for the rest of the form's life, hide
    ''' themselves, and let Refresh_Totals unlock the pay-adjust fields and calculate pay.
    ''' </summary>
    Private Sub buttFigure_Pay_Click(sender As Object, e As EventArgs) Handles buttFigure_Pay.Click, buttFigure_Pay2.Click

        Pay_Can_Be_Calculated = True

        Me.buttFigure_Pay.Visible = False
        Me.buttFigure_Pay2.Visible = False

        Call Refresh_Totals()

    End Sub

#End Region


    Private Sub cmbTC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTC.SelectedIndexChanged

        ' Reacts only while the combo has focus, so setting it from code while filling the screen
        ' does not change the call's TC or trigger recalculation.
        If Me.cmbTC.Focused Then
            Selected_Call.TC = sInt(Me.cmbTC.Text)
            Call Refresh_Pay_Panels()
            Call Refresh_Totals()
        End If

    End Sub
    Private Sub txtCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtCash.TextChanged, _
        txtCheck.TextChanged, _
        txtCreditCard.TextChanged, _
        txtAccount.TextChanged, _
        txtTax.TextChanged, _
        txtPayAdjust_LS__Pay.TextChanged, _
        txtCostofGoods.TextChanged, _
        txtPayAdjust_RC__Pay.TextChanged, _
        txtSurcharge_RS.TextChanged, _
        txtOOA.TextChanged, _
        txtHoliday.TextChanged

        ' sender is late-bound; only edits made in the focused field trigger recalculation, not
        ' text set from code during refreshes.
        If sender.Focused = False Then Exit Sub

        Call Refresh_Totals()

    End Sub


#Region "Auth Adjustments"

    Private Sub gxAA_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxAA.FormattingRow

    End Sub
    Private Sub gxAA_Click(sender As Object, e As EventArgs) Handles gxAA.Click

    End Sub
    Private Sub gxAA_RowCheckStateChanged(sender As Object, e As RowCheckStateChangeEventArgs) Handles gxAA.RowCheckStateChanged

    End Sub
    ''' <summary>
    ''' Linear search of the available adjustment templates; returns the first with an exactly equal
    ''' title, or Nothing.
    ''' </summary>
    Private Function get_AA(ByVal sTitle As String) As IDSS.Accounting.Auth_Adjustment__Detail

        For Each aa In Auth_Adjustments
            If aa.Title = sTitle Then Return aa
        Next
        Return Nothing

    End Function
    ''' <summary>
    ''' Click handler for the context menu items built in buttAdd_Auth_MouseUp, whose Tag holds the
    ''' template title.
    ''' </summary>
    Private Sub Auth_Adjustment__Add(sender As Object, e As EventArgs)

        Dim aaI As IDSS.Accounting.Auth_Adjustment__Detail = get_AA(sender.Tag)

        If Not IsNothing(aaI) Then

            Call AA__Add_Item(aaI)

        End If

    End Sub
    ''' <summary>
    ''' Builds an adjustment item from a template. It resolves the amount, then appends the item to
    ''' the list, the grid and the compiled Auth_Adj string before recalculating.
    ''' </summary>
    Private Sub AA__Add_Item(ByVal aa As IDSS.Accounting.Auth_Adjustment__Detail)

        Dim AAI As New IDSS.Accounting.Auth_Adjustment_Item__Detail

        AAI.Auth_Set = aa
        AAI.Title = aa.Title

        Dim dAmount As Decimal = 0

        ' Prompts when the template has no amount or is of the Prompted type. A literal "0" adds a
        ' zero item, while any other input that cleans to zero abandons the add.
        If String.IsNullOrEmpty(aa.Amount) Or aa.Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Prompted Then
            Dim sRes = InputBox("Enter Amount for this Authorized Adjustment" & vbNewLine & vbNewLine & "Title: " & aa.Title)
            If sRes = "0" Then
                dAmount = 0.00
            Else

                Dim dUserAmt As Decimal = IDSS.Currency.Cleand(sRes)

                If dUserAmt = 0 Then
                    'User Cancled or Closed out of Adding Auth Adjustment
                    Exit Sub
                End If
                dAmount = dUserAmt
            End If
        Else
            dAmount = IDSS.Currency.Cleand(aa.Amount)
        End If

        AAI.Amount = AA__Add_Item__Amount(aa, dAmount)


        ' Affect_Gross wins over Reduce_Labor when both are set. With neither set, Adjusted_Type
        ' keeps its default.
        If aa.Affect_Gross Then
            AAI.Adjusted_Type = 1 'A
        ElseIf aa.Reduce_Labor Then
            AAI.Adjusted_Type = 2 'L
        End If

        ' Appends to the existing string rather than recompiling; Refresh_Totals may still rebuild
        ' it through ReCheck_AAs if a rerun amount changes.
        Auth_Adj &= AAI.Compile

        Me.Selected_Auth_Adjustments.Add(AAI)

        Dim aRow As GridEXRow = Me.gxAA.AddItem

        aRow.BeginEdit()

        aRow.Cells("Auth Adj").Value = AAI.Title
        aRow.Cells("Amt").Value = AAI.Amount.ToString("c")
        aRow.Cells("Adjustments").Value = AAI.get_Adj_Type
        aRow.EndEdit()

        Selected_Call.Auth_Adj = Auth_Adj
        Call Refresh_Totals()

        Me.gxAA.AutoSizeColumns()

    End Sub
    ''' <summary>
    ''' Prompted and Whole_Amt amounts are used as given. The percentage types treat aa_amt as a
    ''' percent of the chosen call figure and round through currency text. For example, 10 on labor
    ''' of 250.00 gives 25.00.
    ''' </summary>
    Private Function AA__Add_Item__Amount(ByVal aa As IDSS.Accounting.Auth_Adjustment__Detail, ByVal aa_amt As Decimal) As Decimal
        ' This first test reads Based_On directly, while the later branches compare Get_Based_On;
        ' unmatched types fall through to the raw amount.
        If aa.Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Prompted Or _
 aa.Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Whole_Amt _
 Then
            Return aa_amt
        ElseIf aa.Get_Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Amount_Invoiced Then
            Return IDSS.Currency.Cleand((Convert.ToDouble(aa_amt) * 0.01 * Convert.ToDouble(Selected_Call.Invoiced)).ToString("c"))
        ElseIf aa.Get_Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Labor Then
            Return IDSS.Currency.Cleand((Convert.ToDouble(aa_amt) * 0.01 * Convert.ToDouble(Selected_Call.Labor_Total)).ToString("c"))
        ElseIf aa.Get_Based_On = IDSS.Accounting.Auth_Adjustment__Detail.Based_On__Types.Labor_Parts_CoG Then
            Return IDSS.Currency.Cleand((Convert.ToDouble(aa_amt) * 0.01 * Convert.ToDouble(Selected_Call.Labor_plus_Parts_mins_CoG)).ToString("c"))
        Else
            Return aa_amt
        End If

    End Function
    Private Sub buttRemove_Auth_Click(sender As Object, e As EventArgs) Handles buttRemove_Auth.Click

        Call AA__Remove_Item()

    End Sub
    ''' <summary>
    ''' Drops the first adjustment titled as the remove button's Tag, and rebuilds Auth_Adj from the
    ''' ones left, as the payment screen does.
    ''' </summary>
    Private Sub AA__Remove_Item()
        If Me.gxAA.SelectedItems.Count = 0 Then Exit Sub

        ' Removes the first list item whose title matches the Tag. Leaving the loop straight after
        ' Remove stops the enumeration from continuing over the changed collection.
        For Each aaI In Selected_Auth_Adjustments
            If aaI.Title = Me.buttRemove_Auth.Tag Then
                Selected_Auth_Adjustments.Remove(aaI)
                Exit For
            End If
        Next
        ' The grid row removed is the selected one, whose title supplied the Tag in
        ' gxAA_SelectionChanged.
        Me.gxAA.SelectedItems(0).GetRow.Delete()

        Auth_Adj = ""
        For Each aaI In Selected_Auth_Adjustments
            Auth_Adj &= aaI.Compile
        Next
        Selected_Call.Auth_Adj = Auth_Adj
        Call Refresh_Totals()

        Me.buttRemove_Auth.Enabled = False
        Me.buttRemove_Auth.Text = "Remove Auth"
    End Sub
    ''' <summary>
    ''' Copies the selected row's title into the remove button's caption and Tag, which
    ''' AA__Remove_Item matches against.
    ''' </summary>
    Private Sub gxAA_SelectionChanged(sender As Object, e As EventArgs) Handles gxAA.SelectionChanged

        If Me.gxAA.SelectedItems.Count = 0 Then Exit Sub
        Me.buttRemove_Auth.Text = "Remove " & Me.gxAA.SelectedItems(0).GetRow().Cells("Auth Adj").Value
        Me.buttRemove_Auth.Tag = Me.gxAA.SelectedItems(0).GetRow().Cells("Auth Adj").Value
        Me.buttRemove_Auth.Enabled = True

    End Sub

    ''' <summary>
    ''' The menu most recently built for adding adjustments, kept so it can be disposed before the
    ''' next one is built.
    ''' </summary>
    Private mAdd_Auth_Menu As ContextMenu

    ''' <summary>
    ''' Rebuilds the menu on each click so it reflects the current templates. Items for Affect_Gross
    ''' templates are labelled " (Adj Labor)", and each item's Tag carries the template title.
    ''' </summary>
    Private Sub buttAdd_Auth_MouseUp(sender As Object, e As MouseEventArgs) Handles buttAdd_Auth.MouseUp
        If Not IsNothing(mAdd_Auth_Menu) Then mAdd_Auth_Menu.Dispose()
        Dim mContextMenu As New ContextMenu
        mAdd_Auth_Menu = mContextMenu

        For Each AA_ In Auth_Adjustments
            mContextMenu.MenuItems.Add(AA_.Title & IIf(AA_.Affect_Gross, " (Adj Labor)", ""), AddressOf Auth_Adjustment__Add).Tag = AA_.Title
        Next

        mContextMenu.Show(sender, e.Location)

    End Sub

#End Region


    Private Sub buttAddNew_Click(sender As Object, e As EventArgs) Handles buttAddNew.Click

    End Sub
    ''' <summary>
    ''' Creates a new call from an accounting entry and sends it with a close packet. It logs and
    ''' stops when the location or its master account cannot be resolved.
    ''' </summary>
    Public Sub Send_NewCall_v3(ByVal aCall As IDSS.Accounting.ACall__Detail)


        Dim mLocation As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(aCall.Loc_ID)

        If IsNothing(mLocation) Then
            Dim eInfo As New Exception("Invalid Location")
            IDSS.Loggingx.Logger.Record(eInfo, "Create New Entry", FILE_TAG, False)
            Exit Sub
        End If


        Dim mCall As New IDSS.Calls.Call__Detail

        mCall.Import_From_A(aCall)

        mCall.Loc_ID = mLocation.Loc_ID

        ' Gives the call a fresh GUID and special ID, and records the current user and dispatch
        ' center from My_Settings.MeMe.
        mCall.Call_UID = Guid.NewGuid
        mCall.Dispatched_By = My_Settings.MeMe.ID
        mCall.Dispatched_Center = My_Settings.MeMe.Dispatch_Center
        mCall.Call_ID = IDSS.Misc.Get_Special_ID()
        mCall.Call_Type = "Input"


        Dim big_split_check As New IDSS.Calls.Call_Close__Packet


        With big_split_check
            .Auth_Adj = aCall.Auth_Adj
            .Charged_Labor = aCall.Labor
            .Charged_Parts = aCall.Parts
            .Closed_By = My_Settings.MeMe.ID
            .Close_Notes = aCall.ExtraInfo
            .Close_Reason = aCall.CancelReason
            .Close_Status = aCall.Status
            .Collected_Account = aCall.Payment_Account
            .Collected_Cash = aCall.Payment_Cash
            .Collected_CC = aCall.Payment_CC
            .Collected_Check = aCall.Payment_Check
            .Collected_Holiday_Haz = aCall.HolHaz
            .Collected_OOA = aCall.OOA
            .Collected_Tax = aCall.Tax
            .Collected_Type = ""
            .Cost_of_Goods = aCall.Cost_of_Goods
            .Customer_Mileage = 0
            .Tech_Mileage = aCall.Tech_Mileage
            .Invoice_Number = aCall.InvoiceNum
            .Remote_Handled = False
            .Work_Time = 0
            .Charged_Labor_NonTax = aCall.Labor__Non_Tax
            .Charged_Parts_NonTax = aCall.Parts__Non_Tax
            .Charged_Surcharge__Non_Tax = aCall.Charged_Surcharge__Non_Tax
            .Charged_Surcharge = aCall.Charged_Surcharge

            .Tax_Area = aCall.Tax_Area
            .Pay_Adj_Amount = aCall.Pay_Adj_Amount
            .Pay_Adj_Type = aCall.Pay_Adj_Type
            .Custome_PayPeroid = aCall.Date_PayPeriod

            .Labor_Breakdown_Items = aCall.Labor_Breakdown_Items

            .Process_Status = 0

            .Gross_Pay = aCall.Pay
            .Payroll_Notes = aCall.Notes
            .MA_ID = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(mLocation.Loc_ID)
            ' Unconfirmed, Pending and Confirmed map to status 0, 1 and 2; any other text keeps
            ' the 0 set above.
            Select Case Me.cmbInsert_Under.Text
                Case "Unconfirmed"
                    .Process_Status = 0
                Case "Pending"
                    .Process_Status = 1
                Case "Confirmed"
                    .Process_Status = 2
            End Select
        End With

        ' An MA_ID of zero means the location resolved to no master account, so nothing is sent.
        If big_split_check.MA_ID = 0 Then

            Dim eInfo As New Exception("Invalid Master Account")
            IDSS.Loggingx.Logger.Record(eInfo, "Create New Entry", FILE_TAG, False)
            Exit Sub

        End If

        ' The payload is the compiled call followed directly by the compiled close packet,
        ' addressed by the call's location in the Accounting section.
        Call IDSS.WCF_Engine.Send_Data__Phaseout(8202, mCall.Compile_5 & big_split_check.Compile, "", 0, 0, mCall.Loc_ID, 0, IDSS.WCF_Engine.Sections.Accounting, My_Page_ID)

    End Sub


End Class

' Handles the totals, tax, labor-rolling and authorized-adjustment logic of a payment entry form
' for a single call held in Selected_Call. Most edit handlers copy the typed amount into
' Selected_Call and then call Refresh_Totals, which sums payments and invoiced charges, shows the
' short/over result, recalculates pay through Accounting.Payroll when allowed, and writes the pay
' figures back to the screen. Tax and labor rolling share Selected_Tax_Rate, which is filled from
' the chosen tax area the first time it is needed. Send_NewCall_v3 packages a call and its close
' data and sends them through WCF_Engine.
Imports WelroTra.PRIRELOR

Partial Public Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

#Region "Refresh_Totals"

    ''' <summary>
    ''' Recomputes every derived amount on the form; pass Do_Not_ReCal = True to refresh the display
    ''' without running the payroll calculation.
    ''' </summary>
    Private Sub Refresh_Totals(Optional ByVal Do_Not_ReCal As Boolean = False)

        ' Handlers fire while the form is still being filled, so nothing is computed until loading
        ' has finished.
        If Not Done_Loading Then Exit Sub

        ' The pay adjustment fields can only be edited once pay may be calculated; otherwise they
        ' are grayed and read-only.
        If Pay_Can_Be_Calculated Then
            txtPayAdjust_RC__Pay.BackColor = Color.White
            lblPay_Adjust__RC.BackColor = Color.White
            txtPayAdjust_RC__Reason.BackColor = Color.White
            txtPayAdjust_RC__Pay.ReadOnly = False
            txtPayAdjust_RC__Reason.ReadOnly = False

            txtPayAdjust_LS__Pay.BackColor = Color.White
            lblPayAdjust_LS.BackColor = Color.White
            txtPayAdjust_LS__Reason.BackColor = Color.White
            txtPayAdjust_LS__Pay.ReadOnly = False
            txtPayAdjust_LS__Reason.ReadOnly = False
        Else
            txtPayAdjust_RC__Pay.BackColor = Color.FromArgb(224, 224, 224)
            lblPay_Adjust__RC.BackColor = Color.FromArgb(224, 224, 224)
            txtPayAdjust_RC__Reason.BackColor = Color.FromArgb(224, 224, 224)
            txtPayAdjust_RC__Pay.ReadOnly = True
            txtPayAdjust_RC__Reason.ReadOnly = True

            txtPayAdjust_LS__Pay.BackColor = Color.FromArgb(224, 224, 224)
            lblPayAdjust_LS.BackColor = Color.FromArgb(224, 224, 224)
            txtPayAdjust_LS__Reason.BackColor = Color.FromArgb(224, 224, 224)
            txtPayAdjust_LS__Pay.ReadOnly = True
            txtPayAdjust_LS__Reason.ReadOnly = True
        End If

        ' r is the total collected across the four payment methods; blank boxes add zero through
        ' Currency.Cleand.
        Dim r As Decimal = 0

        r += Currency.Cleand(txtCash.Text.Trim)
        r += Currency.Cleand(txtCheck.Text.Trim)
        r += Currency.Cleand(txtCreditCard.Text.Trim)
        r += Currency.Cleand(txtAccount.Text.Trim)

        txtPayment_Total.Text = Currency.Empty_Or_Money(r)
        txtTotal_Payments.Text = Currency.Empty_Or_Money(r)

        ' i, the invoiced total, is only built in Pro mode or for LS calls; other calls show blank
        ' invoiced, labor and parts totals.
        Dim i As Decimal = 0
        If Pro_Mode Or Selected_Call.Is_LS Then
            i += Currency.Cleand(txtLabor.Text.Trim)
            i += Currency.Cleand(txtParts.Text.Trim)
            i += Currency.Cleand(txtLabor__Non_Tax.Text.Trim)
            i += Currency.Cleand(txtParts__Non_Tax.Text.Trim)
            i += Currency.Cleand(txtSurcharge_LS.Text.Trim)
            i += Currency.Cleand(txtSurcharge_LS__Non_Tax.Text.Trim)

            i += Currency.Cleand(txtTax.Text.Trim)

            txtInvoiced_Total.Text = Currency.Empty_Or_Money(i)

            Dim Short_Over As Decimal

            ' Payments minus invoiced, for example 100.00 collected on 95.00 invoiced gives 5.00
            ' over in dark green, while 90.00 gives -5.00 short in dark red, and an exact match
            ' shows "Balanced".
            Short_Over = r - i

            If Short_Over > 0 Then
                lblShort_Over.ForeColor = Color.DarkGreen
                lblShort_Over.Text = Currency.Empty_Or_Money(Short_Over)
            ElseIf Short_Over < 0 Then
                lblShort_Over.ForeColor = Color.DarkRed
                lblShort_Over.Text = Currency.Empty_Or_Money(Short_Over)
            Else
                lblShort_Over.ForeColor = Color.DimGray
                lblShort_Over.Text = "Balanced"
            End If

            txtTotal_labor.Text = Currency.Empty_Or_Money(Selected_Call.Labor_Total)
            txtTotal_Parts.Text = Currency.Empty_Or_Money(Selected_Call.Parts_Total)
        Else
            txtInvoiced_Total.Text = ""
            txtTotal_labor.Text = ""
            txtTotal_Parts.Text = ""
        End If

        ' In Pro mode the labor breakdown must add up to the labor total; when it does not, it is
        ' rebalanced and the Pro mode screen is filled again before pay is figured.
        If Pro_Mode = True Then
            If Not Selected_Call.Labor_Total = Selected_Call.Labor_Breakdown__Total_Invoiced Then
                Selected_Call.Labor_Breakdown__ReBalance()
                Fill_Screen__Pro_Mode(True)
            End If
        End If

        ' Collect_Screen runs before the payroll call, and pay is only calculated after the Figure
        ' Pay button has set Pay_Can_Be_Calculated.
        If Pay_Can_Be_Calculated Then
            If Not Do_Not_ReCal Then
                Collect_Screen()


                If Pro_Mode = True Then
                    Accounting.Payroll.Calculate_Pay_Pro(Selected_Call)
                Else
                    Accounting.Payroll.Calculate_Pay(Selected_Call, Selected_Call.Is_LS, Do_Not_Clear_OOA_On_Account, Treat_Pick_As_LS)
                End If
            End If
        End If

        ' Pay figures are read back from Selected_Call after the calculation, so they show the
        ' fresh result; LS and Pro mode use the labor/parts pay boxes, and other calls use the
        ' base, holiday and OOA boxes.
        If Pro_Mode Or Selected_Call.Is_LS Then
            txtBase.Text = ""
            txtHoliday_Paid.Text = ""
            txtOOA_Paid.Text = ""
            txtGross_RS_Pay.Text = ""

            If Pro_Mode Then
                txtLB_SL__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_Service_Labor.Paid)
                txtLB_OOA__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_OOA.Paid)
                txtLB_Hol__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_HolHaz.Paid)
                txtLB_LG1__Paid.Text = Currency.Empty_Or_Money(Selected_Call.LB_LS_Group_1.Paid)
            End If

            txtLabor_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Labor_Paid)
            txtParts_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Parts_Paid)
            txtGross_LS_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay)
        Else
            txtLabor_Pay.Text = ""
            txtParts_Pay.Text = ""
            txtGross_LS_Pay.Text = ""

            txtBase.Text = Currency.Empty_Or_Money(Selected_Call.BasePay)
            txtHoliday_Paid.Text = Currency.Empty_Or_Money(Selected_Call.HolHaz_Paid)
            txtOOA_Paid.Text = Currency.Empty_Or_Money(Selected_Call.OOA_Paid)

            txtGross_RS_Pay.Text = Currency.Empty_Or_Money(Selected_Call.Pay)
        End If

    End Sub

#End Region

#Region "Figure Tax"
    ''' <summary>
    ''' Tax is only figured automatically on entering the box when it holds no amount, so a typed
    ''' tax value is kept.
    ''' </summary>
    Private Sub txtTax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTax.Enter
        If Currency.Cleand(txtTax.Text.Trim) = 0 Then Figure_Tax()
    End Sub

    ''' <summary>
    ''' Needs a tax area: it first tries the call's sub-area, and if none is found it opens the tax
    ''' area list and stops.
    ''' </summary>
    Private Sub Figure_Tax()
        If cmbTaxArea.Text = "" Then Select_Tax_Area()

        If cmbTaxArea.Text = "" Then
            cmbTaxArea.Select()
            cmbTaxArea.DroppedDown = True
            Exit Sub
        End If

        ' Selected_Tax_Rate is cached as a fraction; a rate of 8 from the tax area becomes 0.08
        ' and is not looked up again while it is nonzero.
        If Selected_Tax_Rate = 0 Then
            Dim TA As Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
            If IsNothing(TA) Then Exit Sub

            Selected_Tax_Rate = CDec(CDbl(TA.Rate) * 0.01)
        End If

        ' With labor 61.06, no parts and no surcharge at 0.08, Figure_TaxV returns 4.8848, rounded
        ' to 4.88.
        Dim iTax As Decimal = Math.Round(Figure_TaxV(Currency.Cleand(txtLabor.Text.Trim)), 2, MidpointRounding.AwayFromZero)
        ' The text and Selected_Call.Tax both hold the currency-rounded value, for example 4.88.
        txtTax.Text = iTax.ToString("c")
        Selected_Call.Tax = iTax
        Refresh_Totals()

    End Sub

    ''' <summary>
    ''' Taxable base is the given labor plus taxable parts and the taxable LS surcharge; the non-tax
    ''' boxes are left out.
    ''' </summary>
    Private Function Figure_TaxV(ByVal dLabor As Decimal) As Decimal
        Dim R As Decimal = 0

        R += dLabor
        R += Currency.Cleand(txtParts.Text.Trim)
        R += Currency.Cleand(txtSurcharge_LS.Text.Trim)

        Return Selected_Tax_Rate * R
    End Function

    Private Sub buttFigureTax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttFigureTax.Click
        Figure_Tax()
    End Sub
#End Region

#Region "Select Tax Area"
    ''' <summary>
    ''' Sets the tax area box from the call's location and sub-area; it leaves the box unchanged
    ''' when either lookup returns nothing.
    ''' </summary>
    Private Sub Select_Tax_Area()
        Dim oArea As Sub_Areas.Area__Detail = Sub_Areas.Sub_Area_Mgr.Get_SubArea(Selected_Call.Loc_ID, Selected_Call.Sub_Area)

        If Not IsNothing(oArea) Then
            Dim oTax As Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get(oArea.Tax_Area)

            If Not IsNothing(oTax) Then cmbTaxArea.Text = oTax.Title_Full
        End If
    End Sub
#End Region

#Region "Roll Labor"
    Private Sub buttRollLabor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRollLabor.Click
        Roll_Labor()
    End Sub

    ''' <summary>
    ''' Same steps as Roll_Labor but hands the tax detail to Payroll.Roll_Labor with a fixed True
    ''' flag instead of a tax type.
    ''' </summary>
    Private Sub Roll_Labor_Standard()
        If cmbTaxArea.Text = "" Then Select_Tax_Area()

        ' DoEvents lets the combo box text set by Select_Tax_Area be processed before it is
        ' checked again.
        DoEvents()

        If cmbTaxArea.Text = "" Then
            cmbTaxArea.Select()
            cmbTaxArea.DroppedDown = True
            Exit Sub
        End If

        Dim oTax As Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
        If IsNothing(oTax) Then Exit Sub

        ' The rate is always refreshed here, unlike Figure_Tax, so a changed tax area takes
        ' effect.
        Selected_Tax_Rate = CDec(CDbl(oTax.Rate) * 0.01)

        Accounting.Payroll.Roll_Labor(Selected_Call, Selected_Location, oTax, True)

        txtLabor.Text = Currency.Empty_Or_Money(Selected_Call.Labor)
        txtTax.Text = Currency.Empty_Or_Money(Selected_Call.Tax)

        Refresh_Totals()
    End Sub

    ''' <summary>
    ''' Asks the payroll code to adjust Selected_Call's labor and tax for the chosen area, then
    ''' shows both amounts and refreshes totals.
    ''' </summary>
    Private Sub Roll_Labor()
        If cmbTaxArea.Text = "" Then Select_Tax_Area()

        DoEvents()

        If cmbTaxArea.Text = "" Then
            cmbTaxArea.Select()
            cmbTaxArea.DroppedDown = True
            Exit Sub
        End If

        Dim oTax As Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
        If IsNothing(oTax) Then Exit Sub

        Selected_Tax_Rate = CDec(CDbl(oTax.Rate) * 0.01)

        ' When the taxes-applied box is unchecked, the roll is made with no tax type.
        Dim r_tax As TAX.Tax_Types = Selected_Tax
        If Not cbTaxes_Applied.Checked Then r_tax = TAX.Tax_Types.Tax_Nothing

        Accounting.Payroll.Roll_LaborT(Selected_Call, r_tax, Selected_Location, oTax)

        txtLabor.Text = Currency.Empty_Or_Money(Selected_Call.Labor)
        txtTax.Text = Currency.Empty_Or_Money(Selected_Call.Tax)

        Refresh_Totals()
    End Sub

    ''' <summary>
    ''' Labor is the payment total less the given tax and all other charges; with 65.95 paid, 4.88
    ''' tax and no other charges it returns 61.07.
    ''' </summary>
    Private Function Roll_Labor(ByVal dTax As Decimal) As Decimal
        ' Reads the payment total box that Refresh_Totals fills, so it reflects the last refresh.
        Dim gT As Decimal = Currency.Cleand(txtPayment_Total.Text)

        Dim n As Decimal = 0

        n += Currency.Cleand(txtParts.Text.Trim)
        n += Currency.Cleand(txtLabor__Non_Tax.Text.Trim)
        n += Currency.Cleand(txtParts__Non_Tax.Text.Trim)
        n += Currency.Cleand(txtSurcharge_LS.Text.Trim)
        n += Currency.Cleand(txtSurcharge_LS__Non_Tax.Text.Trim)

        'Gross Total - taxes - non adjustments
        Return gT - dTax - n
    End Function


    ''' <summary>
    ''' Rolls labor from the tax already on screen without recomputing tax, so any cent offset stays
    ''' in the short/over result.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRollLabor_W_O_Fix.Click
        If cmbTaxArea.Text = "" Then
            cmbTaxArea.Select()
            cmbTaxArea.DroppedDown = True
            Exit Sub
        End If

        ' The rate is only looked up if not already cached, though this path itself uses the
        ' on-screen tax rather than the rate.
        If Selected_Tax_Rate = 0 Then
            Dim TA As Accounting.Taxes.Tax_Detail = Selected_Location.Tax_Areas__Get_From_Full(cmbTaxArea.Text)
            If IsNothing(TA) Then Exit Sub

            Selected_Tax_Rate = CDec(CDbl(TA.Rate) * 0.01)
        End If

        Dim dTax As Decimal = Currency.Cleand(txtTax.Text)

        ' Labor becomes payments minus the tax already on screen minus every other charge. CStr
        ' gives an unformatted number, and txtLabor is not focused here, so its change handler
        ' does not run; Selected_Call.Labor is set directly below.
        txtLabor.Text = CStr(Roll_Labor(dTax))
        Selected_Call.Labor = Currency.Cleand(txtLabor.Text.Trim)

        Refresh_Totals()

    End Sub

    Private Sub buttRoll_Labor_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRoll_Labor_Help.Click
        MessageBox.Show("Roll Labor will set a correct amount of tax by adjusting " & _
                        "the Labor amount.  If there is a 1 cent offset, it will be put into Tax. " & vbCrLf & vbCrLf & _
                        " Example of Offset. " & vbCrLf & _
                        "$65.95 Total job with 8% Tax:" & vbCrLf & _
                        "$61.06 Labor * 8% = $4.88 Taxes for a Total: $65.94" & vbCrLf & _
                        "$61.07 Labor * 8% = $4.89 Taxes for a Total: $65.96" & vbCrLf & _
                        "Impossible to reverse tax adjust, so the 1 cent offset is added into Tax.", "Roll Labor")
    End Sub
#End Region

#Region "Payments - Funcs"

#Region "Figure Pay"
    ''' <summary>
    ''' Both Figure Pay buttons enable pay calculation for the rest of the form's life and hide
    ''' themselves.
    ''' </summary>
    Private Sub buttFigure_Pay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttFigure_Pay.Click, buttFigure_Pay2.Click

        Pay_Can_Be_Calculated = True

        buttFigure_Pay.Visible = False
        buttFigure_Pay2.Visible = False

        Refresh_Totals()
    End Sub
#End Region

#Region "Combo Box"

    ''' <summary>
    ''' Only a user selection changes the call's TC; programmatic changes while the box lacks focus
    ''' are ignored.
    ''' </summary>
    Private Sub cmbTC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTC.SelectedIndexChanged
        If Not cmbTC.Focused Then Exit Sub

        Selected_Call.TC = sInt(cmbTC.Text)

        Refresh_Pay_Panels()
        Refresh_Totals()
    End Sub
#End Region


    ''' <summary>
    ''' Shared handler for fields whose value Refresh_Totals reads from the screen directly, so only
    ''' a refresh is needed here.
    ''' </summary>
    Private Sub txtCash_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCostofGoods.TextChanged, txtHoliday.TextChanged, txtTax.TextChanged, txtAccount.TextChanged, _
         txtCreditCard.TextChanged, txtCheck.TextChanged, txtCash.TextChanged, txtOOA.TextChanged, txtSurcharge_RS.TextChanged, txtPayAdjust_RC__Pay.TextChanged, txtPayAdjust_LS__Pay.TextChanged

        ' The focus check keeps text set by code, such as the tax written by Figure_Tax from a
        ' button, from starting another refresh.
        If sender.Focused = False Then Exit Sub
        Refresh_Totals()
    End Sub

#End Region

#Region "Auth Adj"

    Private Sub gxAA_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxAA.FormattingRow

    End Sub

    Private Sub gxAA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gxAA.Click

    End Sub

    Private Sub gxAA_RowCheckStateChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxAA.RowCheckStateChanged

    End Sub

    ''' <summary>
    ''' Returns the first defined adjustment whose title matches, or Nothing when none does.
    ''' </summary>
    Private Function get_AA(ByVal sTitle As String) As Accounting.Auth_Adjustment__Detail
        For Each aa As Accounting.Auth_Adjustment__Detail In Auth_Adjustments
            If aa.Title = sTitle Then
                Return aa
            End If
        Next

        Return Nothing
    End Function

    Private Sub Auth_Adjustment__Add(ByVal sender As Object, ByVal e As EventArgs)
        ' The menu item's Tag holds the adjustment title, set when the context menu is built.
        Dim id As Accounting.Auth_Adjustment__Detail = get_AA(sender.Tag)

        If Not IsNothing(id) Then
            Dim nAA As New Accounting.Auth_Adjustment__Detail

            ' The template is copied through its setting string, so editing the new adjustment's
            ' amount does not change the template.
            nAA.Decompile_Setting(id.Compile_Setting)

            ' Only adjustments without a preset amount prompt the user.
            If String.IsNullOrEmpty((nAA.Amount)) Then
                Dim sVal As String

                sVal = InputBox("Enter Amount for this Authorized Adjustment" & vbCrLf & vbCrLf & _
                            "Title: " & nAA.Title)

                Dim dVal As Decimal

                ' A typed "0" is accepted as a zero amount, but any other input that cleans to
                ' zero, such as a blank or cancelled prompt, abandons the add.
                If sVal = "0" Then
                    dVal = 0
                Else
                    dVal = Currency.Cleand(sVal)

                    If dVal = 0 Then Exit Sub
                End If

                nAA.Amount = dVal
            End If

            ' Auth_Adj is a running string of compiled adjustments; the list, grid row and call
            ' field are all updated together so they stay in step.
            Auth_Adj &= nAA.Compile_Call

            Selected_Auth_Adjustments.Add(nAA)

            Dim gxNew As Janus.Windows.GridEX.GridEXRow = gxAA.AddItem()
            gxNew.BeginEdit()

            gxNew.Cells("Auth Adj").Value = nAA.Title
            gxNew.Cells("Amt").Value = nAA.Amount
            gxNew.Cells("Affect Gross").Value = IIf(nAA.Affect_Gross, "yes", "")

            gxNew.EndEdit()

            Selected_Call.Auth_Adj = Auth_Adj

            Refresh_Totals()
        End If
    End Sub

    ''' <summary>
    ''' Removes the adjustment matching the selected grid row's title, then rebuilds the compiled
    ''' string from what is left.
    ''' </summary>
    Private Sub buttRemove_Auth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove_Auth.Click
        If gxAA.SelectedItems.Count = 0 Then Exit Sub

        For Each id As Accounting.Auth_Adjustment__Detail In Selected_Auth_Adjustments
            If id.Title = gxAA.SelectedItems(0).GetRow.Cells("Auth Adj").Text Then
                ' Exit For is required because removing from the list invalidates the For Each
                ' enumerator; with duplicate titles only the first match is removed.
                Selected_Auth_Adjustments.Remove(id)
                Exit For
            End If
        Next

        gxAA.SelectedItems(0).GetRow.Delete()

        Dim sAA As String = ""

        For Each id As Accounting.Auth_Adjustment__Detail In Selected_Auth_Adjustments
            sAA &= id.Compile_Call
        Next

        Selected_Call.Auth_Adj = sAA

        Auth_Adj = sAA

        Refresh_Totals()

        buttRemove_Auth.Enabled = False
        buttRemove_Auth.Text = "Remove Auth"
    End Sub

    Private Sub gxAA_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gxAA.SelectionChanged
        ' Clearing the selection leaves the button as it was; only a new selection updates its
        ' text, tag and enabled state.
        If (gxAA.SelectedItems.Count <> 0) Then
            buttRemove_Auth.Text = "Remove " & gxAA.SelectedItems(0).GetRow.Cells("Auth Adj").Value
            buttRemove_Auth.Tag = gxAA.SelectedItems(0).GetRow.Cells("Auth Adj").Value
            buttRemove_Auth.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Kept so the previous menu and the last one at closing can be disposed.
    ''' </summary>
    Private mnAuth_Add As ContextMenu

    Private Sub buttAdd_Auth_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttAdd_Auth.MouseUp
        ' A new menu is built on every click so it always reflects the current Auth_Adjustments
        ' list.
        If Not IsNothing(mnAuth_Add) Then mnAuth_Add.Dispose()

        Dim mnFA As New ContextMenu
        mnAuth_Add = mnFA

        For Each id As Accounting.Auth_Adjustment__Detail In Auth_Adjustments
            ' Adjustments that affect gross are marked "(Adj Labor)" in the menu; the Tag keeps
            ' the plain title for get_AA.
            mnFA.MenuItems.Add(id.Title & IIf(id.Affect_Gross, " (Adj Labor)", ""), AddressOf Auth_Adjustment__Add).Tag = id.Title
        Next

        mnFA.Show(sender, e.Location)
    End Sub


    Private Sub buttAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAddNew.Click
    End Sub

#End Region

    ''' <summary>
    ''' Builds a new call record and a close packet from aCall and sends both as one command; it
    ''' logs and sends nothing when the location or its master account cannot be found.
    ''' </summary>
    Public Sub Send_NewCall_v3(ByVal aCall As Accounting.ACall__Detail)
        Dim LL As Location.Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location(aCall.Loc_ID)
        If IsNothing(LL) Then
            Dim eX As New Exception("Invalid Location")
            Loggingx.Logger.Record(eX, "Create New Entry", FILE_TAG, False)

            Exit Sub
        End If

        ' The call gets a new GUID, the current user as dispatcher, a new call ID and the type
        ' "Input".
        Dim T3 As Calls.Call__Detail = New Calls.Call__Detail
        T3.Import_From_A(aCall)

        ' NOTE: Don't assign tech.  If they want tech assigned, then they should select it with add new

        T3.Loc_ID = LL.Loc_ID
        T3.Call_UID = Guid.NewGuid
        T3.Dispatched_By = My_Settings.MeMe.ID
        T3.Dispatched_Center = My_Settings.MeMe.Dispatch_Center

        T3.Call_ID = Misc.Get_Special_ID()
        T3.Call_Type = "Input"

        Dim T4 As Calls.Call_Close__Packet = New Calls.Call_Close__Packet
        With T4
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
            .Tech_Mileage = CInt(aCall.Tech_Mileage)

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

            ' Process_Status defaults to 0 and stays there unless the insert-under box reads
            ' "Pending" (1) or "Confirmed" (2).
            .Process_Status = 0

            .Gross_Pay = aCall.Pay
            .Payroll_Notes = aCall.Notes

            .MA_ID = WelroTra.PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(LL.Loc_ID)

            Select Case cmbInsert_Under.Text
                Case "Unconfirmed"
                    .Process_Status = 0
                Case "Pending"
                    .Process_Status = 1
                Case "Confirmed"
                    .Process_Status = 2
            End Select
        End With

        ' A master account ID of 0 means none was found for the location.
        If T4.MA_ID = 0 Then
            Dim eX As New Exception("Invalid Master Account")
            Loggingx.Logger.Record(eX, "Create New Entry", FILE_TAG, False)

            Exit Sub
        End If

        ' The payload is the call's Compile_5 text followed directly by the packet's Compile text.
        WCF_Engine.Send_Data__Phaseout(WCF_Engine.Commands.Accounting_NewCall_v3, T3.Compile_5 & T4.Compile, "", 0, 0, T3.Loc_ID, 0, WCF_Engine.Sections.Accounting, My_Page_ID)
    End Sub

#Region "Form Closing"

    Private Sub frm_Accounting_payment_7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unhooks the response handler so WCF_Engine stops calling into this form after it closes.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response

        If Not IsNothing(mnAuth_Add) Then mnAuth_Add.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' A user-chosen location replaces Selected_Location and the call's location name and ID before
    ''' the location-dependent parts are refreshed.
    ''' </summary>
    Private Sub cmbLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocation.SelectedIndexChanged
        If Not cmbLocation.Focused Then Exit Sub

        Dim CC As Location.Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
        If IsNothing(CC) Then Exit Sub

        Selected_Location = CC
        Selected_Call.Location = CC.Loc_Name
        Selected_Call.Loc_ID = CC.Loc_ID

        Refresh_Selected_Location()

        Refresh_Totals()


    End Sub

#Region "Change Data Types"

    ''' <summary>
    ''' Each handler below copies a user edit into the matching Selected_Call field and refreshes;
    ''' the focus check skips text written by code.
    ''' </summary>
    Private Sub txtLabor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLabor.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Labor = Currency.Cleand(txtLabor.Text.Trim)

        Refresh_Totals()
    End Sub

    Private Sub txtLabor__Non_Tax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLabor__Non_Tax.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Labor__Non_Tax = Currency.Cleand(txtLabor__Non_Tax.Text.Trim)

        Refresh_Totals()
    End Sub

    Private Sub txtParts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParts.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Parts = Currency.Cleand(txtParts.Text.Trim)

        Refresh_Totals()
    End Sub
    Private Sub txtParts__Non_Tax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtParts__Non_Tax.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Parts__Non_Tax = Currency.Cleand(txtParts__Non_Tax.Text.Trim)

        Refresh_Totals()
    End Sub

    Private Sub txtSurcharge_LS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSurcharge_LS.TextChanged
        If sender.Focused = False Then Exit Sub

        Selected_Call.Charged_Surcharge = Currency.Cleand(txtSurcharge_LS.Text.Trim)

        Refresh_Totals()
    End Sub

    Private Sub txtBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBase.TextChanged

    End Sub
#End Region

    Private Sub txtPayAdjust_RC__Reason_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayAdjust_RC__Reason.TextChanged

    End Sub


    ''' <summary>
    ''' Entering the reason box hides the RC pay adjustment label.
    ''' </summary>
    Private Sub txtPayAdjust_RC__Reason_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayAdjust_RC__Reason.Enter
        lblPay_Adjust__RC.Visible = False
    End Sub
End Class

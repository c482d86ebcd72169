' Edits how one call's payment is split between how it was collected (cash, check, credit card,
' account) and what it pays for (labor, parts, tax, plus holiday and cost-of-goods boxes). It also
' edits the authorized adjustments attached to the call. The constructor fills the boxes and the
' tax-area list from the caller's values and the location's tax slots, and Load then builds the
' adjustment grid. Choosing a tax area sets the rate and tax style that Refresh_NewTax and
' Refresh_Tax use to work labor and tax out of the collected total, and Refresh_LPT shows whether
' the two sides balance. Accept hands everything back to the late-bound parent form and closes;
' Cancel only clears the parent's confirm flag.
Imports Janus.Windows.GridEX
Public Class frm_Accounting_payment
    Private CallID As Integer
    ''' <summary>
    ''' Sel_Tax holds the chosen area's rate as a fraction (7.25 becomes 0.0725). It stays 0 until a
    ''' tax area is picked, and goes back to 0 when the blank entry is chosen.
    ''' </summary>
    Private Sel_Per As Integer, Sel_Tax As Double
    ''' <summary>
    ''' Tax_Used is the slot index of the chosen tax name and goes back to the parent on Accept.
    ''' Tax_Style comes from the location and selects the rule in Refresh_Tax_Style, Refresh_NewTax
    ''' and Refresh_Tax; it stays 0 until a tax area is selected.
    ''' </summary>
    Private Tax_Used, Tax_Style As Byte
    Private Selected_Location As Integer
    Private Auth_Adjustments As IEnumerable(Of IDSS.Accounting.Auth_Adjustment__Detail)
    ''' <summary>
    ''' Auth_Adj is the call's adjustments as one compiled string, which Load reads entry by entry.
    ''' Accept replaces it with the string built from the checked grid rows.
    ''' </summary>
    Private Auth_Adj As String = ""
    Private MyParent As Object
    Public Sub New(ByVal dCash As Double, ByVal dCheck As Double, ByVal dCC As Double, ByVal dAccount As Double, ByVal dLabor As Double, ByVal dParts As Double, ByVal dTax As Double, ByVal iPer As Integer, ByVal Call_ID As Integer, ByVal iLoc As Integer, ByVal bTaxUsed As Byte, ByVal AA As IEnumerable(Of IDSS.Accounting.Auth_Adjustment__Detail), ByVal AuthAdj As String, ByRef my_Parent As Object)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Each amount is shown with two decimals and no grouping, so 1234.5 becomes 1234.50 and
        ' Val can read it back on Accept.
        txtCash.Text = Format(dCash, "###0.00")
        txtCheck.Text = Format(dCheck, "###0.00")
        txtCreditCard.Text = Format(dCC, "###0.00")
        txtAccount.Text = Format(dAccount, "###0.00")
        txtLabor.Text = Format(dLabor, "###0.00")
        txtParts.Text = Format(dParts, "###0.00")
        txtTax.Text = Format(dTax, "###0.00")
        Tax_Used = bTaxUsed
        ' Load runs after the constructor and sets this box again from Accounting__Auto_Labor_Adj,
        ' so that setting decides the starting state.
        cbAlterTax.Checked = Not My_Settings.Payroll_Disable_AlterTax
        Sel_Per = iPer
        CallID = Call_ID ' Used to save work
        cmbTaxArea.Items.Clear()
        MyParent = my_Parent
        Selected_Location = iLoc
        ' The blank first entry stands for no tax. Only non-blank names from slots 1 to 10 are
        ' listed after it.
        cmbTaxArea.Items.Add("")
        For iTax As Byte = 1 To 10
            If Locs.Location(iLoc).Tax_Name(iTax) <> "" Then cmbTaxArea.Items.Add(Locs.Location(iLoc).Tax_Name(iTax))
        Next iTax
        cmbTaxArea.Text = Locs.Location(iLoc).Tax_Name(bTaxUsed)
        Auth_Adjustments = AA
        Auth_Adj = AuthAdj
        ' Accept is wired here rather than with a Handles clause, so this line is the only route
        ' from the click to buttAccept_Click.
        AddHandler buttAccept.Click, AddressOf buttAccept_Click
    End Sub
    ''' <summary>
    ''' Hands the amounts back to the payroll screen (ChangePayment_frommenu, late-bound like
    ''' Continue_Confirm). The checked rows of gxAA become the call's adjustments, each with the
    ''' amount typed in its Amt cell; one already on the call keeps its stored form.
    ''' </summary>
    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' sAA collects the compiled form of each kept row, in grid order, and becomes the new
        ' Auth_Adj.
        Dim sAA As String = ""
        For Each row As GridEXRow In gxAA.GetRows
            If row.Cells("Selected").Value = False Then Continue For
            Dim tAA As IDSS.Accounting.Auth_Adjustment__Detail = Nothing
            ' The call's existing adjustments are searched first, starting again from the full
            ' Auth_Adj string for each row. The loop stops once the title is found or f is empty.
            Dim f As String = Auth_Adj
            While f <> "" AndAlso IsNothing(tAA)
                Dim L As New IDSS.Accounting.Auth_Adjustment__Detail
                L.Decompile_Call(f)
                If L.Title = row.Cells("Auth Adj").Text Then tAA = L
            End While
            ' Only when the call does not already carry this title is it taken from the configured
            ' list. It is rebuilt from that entry's compiled setting, so the Amount set below goes
            ' on a new object rather than on the list's own entry.
            If IsNothing(tAA) Then
                For Each a As IDSS.Accounting.Auth_Adjustment__Detail In Auth_Adjustments
                    If a.Title = row.Cells("Auth Adj").Text Then tAA = New IDSS.Accounting.Auth_Adjustment__Detail : tAA.Decompile_Setting(a.Compile_Setting) : Exit For
                Next
            End If
            ' A checked row whose title matches neither source is left out of the result.
            If IsNothing(tAA) Then Continue For
            ' The typed Amt text replaces whatever amount the found entry had.
            tAA.Amount = row.Cells("Amt").Text
            sAA &= tAA.Compile_Call
        Next
        Auth_Adj = sAA

        ' The parent is reached late-bound, so these member names are resolved only at run time.
        ' Val reads each box's leading number, so a blank or non-numeric box goes back as 0.
        MyParent.Continue_Confirm = True
        MyParent.ChangePayment_frommenu(CallID, Val(txtCash.Text), Val(txtCheck.Text), Val(txtCreditCard.Text), Val(txtAccount.Text), Val(txtLabor.Text), Val(txtParts.Text), Val(txtTax.Text), Val(txtHoliday.Text), Tax_Used, Val(txtCostofGoods.Text), Auth_Adj)
        Me.Close()
    End Sub
    Private Sub Refresh_Tax_Style()
        ' Only the label changes here. The same Tax_Style values select the arithmetic in
        ' Refresh_NewTax and Refresh_Tax, where style 2 and unknown values compute no tax.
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
        ' Only the parent's confirm flag is set; no amounts or adjustments are handed back.
        MyParent.Continue_Confirm = False
        Me.Close()
    End Sub
    Private Sub Refresh_BasePay()

    End Sub
    ''' <summary>
    ''' Enter and Down move forward through Cash, Check, Credit Card, Account, Cost of Goods, Parts,
    ''' Labor, the tax-area list and Tax to Accept. Up moves back, and Up from Cash jumps to Accept.
    ''' </summary>
    Private Sub txtCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCash.KeyDown
        If e.KeyCode = Keys.Down Then
            txtCheck.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtCheck.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            buttAccept.Focus()
        End If
    End Sub
    Private Sub txtCheck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCheck.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCash.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtCreditCard.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtCreditCard.Focus()
        End If
    End Sub
    Private Sub txtCreditCard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditCard.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCheck.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtAccount.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtAccount.Focus()
        End If
    End Sub
    Private Sub txtAccount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccount.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCreditCard.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtCostofGoods.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtCostofGoods.Focus()
        End If
    End Sub
    Private Sub txtParts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtParts.KeyDown
        If e.KeyCode = Keys.Up Then
            txtCostofGoods.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtLabor.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtLabor.Focus()
        End If
    End Sub
    Private Sub txtTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTax.KeyDown
        If e.KeyCode = Keys.Up Then
            txtLabor.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter on Tax recomputes the split only when the alter-tax box is checked. It always
            ' refreshes the short/over display before moving to Accept.
            If cbAlterTax.Checked = True Then Refresh_NewTax()
            Refresh_LPT()
            buttAccept.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            buttAccept.Focus()
        End If
    End Sub
    Private Sub txtLabor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLabor.KeyDown
        If e.KeyCode = Keys.Up Then
            txtParts.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            cmbTaxArea.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            cmbTaxArea.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Down wraps round to Cash and Right steps to Cancel.
    ''' </summary>
    Private Sub buttAccept_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles buttAccept.KeyDown
        If e.KeyCode = Keys.Up Then
            txtTax.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtCash.Focus()
        ElseIf e.KeyCode = Keys.Right Then
            buttCancel.Focus()
        End If
    End Sub
    Private Sub buttCancel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles buttCancel.KeyDown
        If e.KeyCode = Keys.Left Then
            buttAccept.Focus()
        End If
    End Sub
#Region "A Tax and Totals"
    ''' <summary>
    ''' Works labor back out of the collected total. With a 0.07 rate, 107.00 collected and 40.00
    ''' parts, labor is 107.00 / 1.07 = 100.00 less 40.00 = 60.00. Nothing happens when nothing was
    ''' collected, when no tax area or a zero rate is chosen, or when parts plus holiday is zero
    ''' under any style but 3.
    ''' </summary>
    Private Sub Refresh_NewTax()
        Dim tTotal As Double = Val(txtCash.Text) + Val(txtCheck.Text) + Val(txtCreditCard.Text) + Val(txtAccount.Text)
        If tTotal <> 0 Then
            Dim tPartsCharge As Double = Val(txtParts.Text) + Val(txtHoliday.Text)
            If tPartsCharge <> 0 Or Tax_Style = 3 Then
                If cmbTaxArea.Text <> "" Then
                    If Sel_Tax <> 0 Then
                        ' Format rounds the pre-tax total to cents before the subtraction, and the
                        ' string result is converted back to a number.
                        Dim tLabor As Double = Format(tTotal / (Sel_Tax + 1), "###0.00") - tPartsCharge
                        Select Case Tax_Style
                            Case 0 'Total will be taxed
                                ' If the rounded labor plus parts, taxed and added back, misses
                                ' the collected total, labor is raised one cent. In the 107.00
                                ' example, 100.00 * 1.07 is exactly 107.00, so labor stays 60.00.
                                If Val(Format(((tLabor + tPartsCharge) * Sel_Tax) + (tLabor + tPartsCharge), "####0.00")) <> tTotal Then
                                    tLabor += 0.01
                                End If
                            ' Style 1 taxes parts only. With the alter-tax box checked, labor
                            ' becomes what is left: 100.00 collected and 40.00 parts at 0.07 gives
                            ' tax 2.80 and labor 100.00 - 2.80 - 40.00 = 57.20. When the box is
                            ' unchecked, labor keeps the value worked out above.
                            Case 1
                                If Val(txtParts.Text) > 0 Then txtTax.Text = Format(Val(txtParts.Text) * Sel_Tax, "#####0.00")
                                If cbAlterTax.Checked Then tLabor = Val(txtCash.Text) + Val(txtCheck.Text) + Val(txtCreditCard.Text) + Val(txtAccount.Text) - Val(txtTax.Text) - Val(txtParts.Text) - Val(txtHoliday.Text)
                            ' Style 3 taxes everything collected. For example, 100.00 at 0.07
                            ' gives tax 7.00, and with no parts or holiday and the box checked,
                            ' labor is 93.00. Style 2 and other values keep the labor worked out
                            ' above.
                            Case 3 'Total will be taxed
                                txtTax.Text = Format(((Val(txtCash.Text) + Val(txtCheck.Text) + Val(txtCreditCard.Text) + Val(txtAccount.Text)) * Sel_Tax), "#####0.00")
                                If cbAlterTax.Checked Then tLabor = Val(txtCash.Text) + Val(txtCheck.Text) + Val(txtCreditCard.Text) + Val(txtAccount.Text) - Val(txtTax.Text) - Val(txtParts.Text) - Val(txtHoliday.Text)
                        End Select
                        txtLabor.Text = Format(tLabor, "###0.00")
                        ' The tax box is then recomputed from the new labor under the same style.
                        Refresh_Tax()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Compares the charges side (tax, labor, parts, holiday) with the collected side (cash, check,
    ''' credit card, account) using IDSS.Currency. When the charges sum to zero it returns True
    ''' without touching the short/over box, so any earlier message stays shown.
    ''' </summary>
    Private Function Refresh_LPT() As Boolean
        Dim xDebits As New IDSS.Currency()
        With xDebits
            .Add(txtTax.Text)
            .Add(txtLabor.Text)
            .Add(txtParts.Text)
            .Add(txtHoliday.Text)
            Dim xCredits As New IDSS.Currency()
            xCredits.Add(New String() {txtCash.Text, txtCheck.Text, txtCreditCard.Text, txtAccount.Text})
            If .Is_Zero() Then
                Return True
            ElseIf .Matches(xCredits) Then
                txtShortOver.ForeColor = Color.Black
                txtShortOver.Text = "Match"
                Return True
            Else
                ' The difference shown is charges minus collected, so 105.00 charged against
                ' 100.00 collected leaves 5.00.
                .Subtract(xCredits)
                txtShortOver.ForeColor = Color.Red
                txtShortOver.Text = .Display
                Return False
            End If
        End With
    End Function
    ''' <summary>
    ''' Tax is recomputed from the boxes and rounded to cents; for example, style 0 with 60.00
    ''' labor, 40.00 parts and 0.07 gives 7.00. Under styles 0 and 1 the box is left unchanged when
    ''' parts are zero or less, and style 2 and other values never change it.
    ''' </summary>
    Private Sub Refresh_Tax()
        If Tax_Style = 0 Then 'Total will be taxed if parts are included.
            If Val(txtParts.Text) > 0 Then txtTax.Text = Format((Val(txtHoliday.Text) + Val(txtLabor.Text) + Val(txtParts.Text)) * Sel_Tax, "#####0.00")
        ElseIf Tax_Style = 1 Then 'Only parts will be taxed.
            If Val(txtParts.Text) > 0 Then txtTax.Text = Format(Val(txtParts.Text) * Sel_Tax, "#####0.00")
        ElseIf Tax_Style = 3 Then 'Total will be taxed
            txtTax.Text = Format(((Val(txtCash.Text) + Val(txtCheck.Text) + Val(txtCreditCard.Text) + Val(txtAccount.Text)) * Sel_Tax), "#####0.00")
        End If
    End Sub
    ''' <summary>
    ''' Enter in the tax-area list applies the current rate to the tax box and rebalances before
    ''' moving to Tax. Unlike Enter on Tax, labor is not recalculated here.
    ''' </summary>
    Private Sub cmbTaxArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTaxArea.KeyDown
        If e.KeyCode = Keys.Enter Then
            Refresh_Tax()
            Refresh_LPT()
            txtTax.Focus()
        End If
    End Sub
    Private Sub cmbTaxArea_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTaxArea.SelectedIndexChanged
        ' A blank choice zeroes the rate, but the search below still runs.
        If cmbTaxArea.Text = "" Then 'No taxes.
            Sel_Tax = 0
        End If
        For iTax As Byte = 1 To 10
            If Locs.Location(Selected_Location).Tax_Name(iTax) = cmbTaxArea.Text Then
                ' The stored amount is a percentage: 7.25 becomes 0.0725, kept to four decimals.
                Sel_Tax = Format((Locs.Location(Selected_Location).Tax_Amount(iTax) * 0.01), "0.0000")
                Tax_Used = iTax
                ' The style is read from the location, not from the tax slot, so every name at the
                ' location shares it. The first slot whose name matches wins.
                Tax_Style = Locs.Location(Selected_Location).Tax_Style
                Refresh_Tax_Style()
                Exit For
            End If
        Next iTax
    End Sub


#End Region


    Private Sub frm_Accounting_payment_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid is built in code with four columns, and only Selected and Amt can be edited.
        gxAA.RootTable = New GridEXTable()
        Dim tC As GridEXColumn = New GridEXColumn("Selected", ColumnType.CheckBox, EditType.Default)
        gxAA.RootTable.Columns.Add(tC)
        tC = New GridEXColumn("Auth Adj", ColumnType.Text, EditType.NoEdit)

        gxAA.RootTable.Columns.Add(tC)
        tC = New GridEXColumn("Amt", ColumnType.Text)
        gxAA.RootTable.Columns.Add(tC)
        tC = New GridEXColumn("Affect Gross", ColumnType.Text, EditType.NoEdit)
        gxAA.RootTable.Columns.Add(tC)
        ' Adjustments already on the call come first, checked and with their stored amounts. Their
        ' titles are kept in AL.
        Dim f As String = Auth_Adj
        Dim L As IDSS.Accounting.Auth_Adjustment__Detail
        Dim AL As New List(Of String)
        While f <> ""
            L = New IDSS.Accounting.Auth_Adjustment__Detail()
            L.Decompile_Call(f)
            AL.Add(L.Title)
            Dim r As GridEXRow = gxAA.AddItem()
            r.BeginEdit()
            r.Cells("Selected").Value = True
            r.Cells("Auth Adj").Value = L.Title
            r.Cells("Amt").Value = L.Amount
            r.Cells("Affect Gross").Value = IIf(L.Affect_Gross, "yes", "")
            r.EndEdit()
        End While

        ' Configured adjustments follow, unchecked, but only those whose title the call does not
        ' already have.
        For Each a As IDSS.Accounting.Auth_Adjustment__Detail In Auth_Adjustments
            If Not AL.Contains(a.Title) Then
                Dim r As GridEXRow = gxAA.AddItem()
                r.BeginEdit()
                r.Cells("Selected").Value = False
                r.Cells("Auth Adj").Value = a.Title
                r.Cells("Amt").Value = a.Amount
                r.Cells("Affect Gross").Value = IIf(a.Affect_Gross, "yes", "")
                r.EndEdit()
            End If
        Next

        gxAA.AutoSizeColumns()
        cbAlterTax.Checked = My.Settings.Accounting__Auto_Labor_Adj
    End Sub

    Private Sub txtAccount_TextChanged(sender As Object, e As EventArgs) Handles txtAccount.TextChanged

    End Sub

    Private Sub txtCash_TextChanged(sender As Object, e As EventArgs) Handles txtCash.TextChanged

    End Sub

    Private Sub txtCostofGoods_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCostofGoods.KeyDown
        If e.KeyCode = Keys.Up Then
            txtAccount.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            txtParts.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtParts.Focus()
        End If
    End Sub

    Private Sub txtCostofGoods_TextChanged(sender As Object, e As EventArgs) Handles txtCostofGoods.TextChanged

    End Sub

    Private Sub txtParts_TextChanged(sender As Object, e As EventArgs) Handles txtParts.TextChanged

    End Sub

    Private Sub cbAlterTax_CheckedChanged(sender As Object, e As EventArgs) Handles cbAlterTax.CheckedChanged
        ' Only a change made while the box has focus is saved. Setting Checked from code in the
        ' constructor and in Load therefore does not write the setting.
        If cbAlterTax.Focused Then

            My.Settings.Accounting__Auto_Labor_Adj = cbAlterTax.Checked
            My.Settings.Save()
        End If

    End Sub

    Private Sub buttAccept_ChangeUICues(sender As Object, e As UICuesEventArgs) Handles buttAccept.ChangeUICues

    End Sub
End Class

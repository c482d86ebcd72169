' Handlers for the right-click menu of the lvCalls list view, each editing one field of a call and
' keeping the row and its job in step. Each handler finds the ACall__Detail in Working_Jobs whose
' Call_UID equals the GUID in column 30 of a selected row, writes the new value, recalculates pay
' where the field feeds pay, rewrites the affected columns, and passes the job to Change_Call, or
' to Change_Range for tech changes. The two surcharge-all, hol/haz and tech handlers loop over
' every selected row, while the rest act only on the first selected row. Most numeric prompts ask
' for a Yes before storing a zero.
Imports Janus.Windows.GridEX
Imports System.Threading.Tasks


Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form


#Region "    LISTVIEW Functions"

    ''' <summary>
    ''' Applies one surcharge to every selected row. The prompt is prefilled from column 8 of the
    ''' first selected row, but the new value is written to column 28. A blank or cancelled entry
    ''' returns without changes, and a value that parses to zero needs a Yes first.
    ''' </summary>
    Private Sub menu__ChangeSurcharges(sender As Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change surcharge..sets entire column
        '-----------------------------------------------------------------------
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim surcharge As Decimal

        Dim It_Com As String = InputBox("Enter Surcharge Amount.  Changing " & lvCalls.SelectedItems.Count & " Call(s)", "Change Surcharge", sDecimal(lvCalls.SelectedItems(0).SubItems(8).Text)).Trim

        If String.IsNullOrEmpty(It_Com) Then Exit Sub

        surcharge = sDecimal(It_Com)
        If surcharge = 0 Then
            ' IIf picks the wording by selection count, so two selected calls ask about "these
            ' calls?" and one asks about "this call?".
            If MsgBox("Change Surcharge to 0.00 for " & IIf(lvCalls.SelectedItems.Count = 1, "this call?", "these calls?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' For each row, the inner loop finds the job by UID, and Exit For ends the search at the
        ' first match, so each row updates at most one job.
        For Each it As ListViewItem In lvCalls.SelectedItems
            For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
                If _Job.Call_UID = sGuid(it.SubItems(30).Text) = True Then
                    Dim tech = IDSS.Personnel.Mgr.Get_Per(_Job.TechID)
                    ' If a job's tech can't be found, the whole handler returns. That row and
                    ' every row after it keep their old values, while rows already processed stay
                    ' changed.
                    If IsNothing(tech) Then Exit Sub
                    _Job.Charged_Surcharge = surcharge
                    ' Labor paid is refreshed before Get_Gross, so the gross works from the job
                    ' with the new surcharge. Columns 12, 13 and 22 then show labor/labor-paid,
                    ' the gross and the pay percent.
                    IDSS.Accounting.Payroll.Refresh__Labor_Paid(_Job)
                    _Job.Pay = IDSS.Accounting.Payroll.Get_Gross(_Job)
                    it.SubItems(28).Text = surcharge
                    it.SubItems(12).Text = _Job.Labor & "/" & _Job.Labor_Paid
                    it.SubItems(13).Text = _Job.Pay
                    it.SubItems(22).Text = Collect_PayPercent(_Job)
                    Change_Call(_Job, False)
                    Exit For
                End If
            Next
        Next

    End Sub
    Private Sub ChangeTC(sender As System.Object, e As System.EventArgs)

        '----------------------------------------------------------------------------
        ' PURPOSE       : allows user to change Tech Commission for this call 
        '----------------------------------------------------------------------------

        '-----------------------------------------------------------------------
        ' CALLED BY     : right clicking for the checklist,call listview
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        ' The TC comes from the clicked menu item's caption through Val, which reads leading
        ' digits, so a caption of "40%" gives 40. Assigning to Byte means a number above 255
        ' raises an OverflowException.
        Dim it_nbr As Byte = Val(CType(sender, MenuItem).Text)

        '---------------------------------------------------------------------------------
        ' change the TC for this
        '---------------------------------------------------------------------------------

        ' REDO LIST OF WORKING JOBS
        ' =========================================================================================
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            ' Only the first selected row is changed, even when several are selected.
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.TC = it_nbr
                lvCalls.SelectedItems(0).SubItems(6).Text = it_nbr
                ' BasePay is cleared, then Payroll.Calculate_Pay runs with the check states of the
                ' two option menu items, and lvCalls_ChangeSubItem rewrites the row from the
                ' recalculated job.
                _Job.BasePay = Nothing
                IDSS.Accounting.Payroll.Calculate_Pay(_Job, False, Me.DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, Me.TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub

    Private Sub menu__Fetch_Invoice(sender As Object, e As System.EventArgs)
        Show_Call()
    End Sub
    ''' <summary>
    ''' Applies one Hol/Haz amount to every selected row. The prompt is prefilled from column 9 of
    ''' the first row through Currency.Cleand, and the entry is parsed the same way. A blank or
    ''' cancelled entry returns at once.
    ''' </summary>
    Private Sub menu__ChangeHolHaz(sender As Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change Taxes
        '-----------------------------------------------------------------------

        '-----------------------------------------------------------------------
        ' CALLED BY     : right clicking for the checklist,call listview
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim holhaz As Decimal

        Dim IT_Com As String = InputBox("Enter Holiday/Hazard Amount.  Changing " & lvCalls.SelectedItems.Count & " Call(s).", "Change Hol/Haz", IDSS.Currency.Cleand(lvCalls.SelectedItems(0).SubItems(9).Text)).Trim


        If String.IsNullOrEmpty(IT_Com) = True Then Exit Sub

        holhaz = IDSS.Currency.Cleand(IT_Com)
        If holhaz = 0 Then
            If MsgBox("Change Tax to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        For Each it As ListViewItem In lvCalls.SelectedItems

            For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs

                If _Job.Call_UID = sGuid(it.SubItems(30).Text) = True Then

                    Dim tech = IDSS.Personnel.Mgr.Get_Per(_Job.TechID)
                    ' A missing tech returns from the whole handler, leaving this row and any
                    ' later selected rows unchanged.
                    If IsNothing(tech) Then Exit Sub
                    _Job.HolHaz = holhaz
                    ' A zero amount sets the paid part to zero directly. Otherwise the paid part
                    ' comes from Get_BasePay_Amount, using the tech's HolHaz payroll setting and
                    ' the entered amount. Column 9 then reads "amount/paid", so a cleared call
                    ' shows "0/0".
                    If _Job.HolHaz = 0 Then
                        _Job.HolHaz_Paid = 0
                    Else
                        _Job.HolHaz_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(tech.Payroll.HolHaz, _Job.HolHaz)
                    End If

                    ' Only the gross and columns 9 and 13 are refreshed here, and column 22 is
                    ' left as it was.
                    _Job.Pay = IDSS.Accounting.Payroll.Get_Gross(_Job)
                    it.SubItems(9).Text = holhaz & "/" & _Job.HolHaz_Paid
                    it.SubItems(13).Text = _Job.Pay

                    Change_Call(_Job, False)
                    Exit For
                End If
            Next

        Next

    End Sub
    ''' <summary>
    ''' Edits the tax on the first selected row only, with no pay recalculation. Val turns a blank
    ''' or cancelled entry into 0, so cancelling leads to the zero prompt rather than a silent exit,
    ''' and answering Yes stores zero.
    ''' </summary>
    Private Sub ChangeTax(sender As System.Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change Taxes
        '-----------------------------------------------------------------------

        '-----------------------------------------------------------------------
        ' CALLED BY     : right clicking for the checklist,call listview
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim tax As Double

        Dim IT_Com As String = InputBox("Enter Tax Amount", "Change Tax", lvCalls.SelectedItems(0).SubItems(10).Text, , ).Trim

        tax = Val(IT_Com)
        If tax = 0 Then
            If MsgBox("Change Tax to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' REDO LIST OF WORKING JOBS
        ' =========================================================================================
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs

            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then

                _Job.Tax = tax
                lvCalls.SelectedItems(0).SubItems(10).Text = tax
                Change_Call(_Job, False)
                Exit For
            End If
        Next


    End Sub
    ''' <summary>
    ''' Edits parts on the first selected row. Val stops at the first character that isn't numeric,
    ''' so "$45" parses as 0 and leads to the zero prompt.
    ''' </summary>
    Private Sub ChangeParts(sender As System.Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change Parts
        '-----------------------------------------------------------------------

        '-----------------------------------------------------------------------
        ' CALLED BY     : right clicking for the checklist,call listview
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim dParts As Double

        Dim IT_Com As String = InputBox("Enter Parts Amount", "Change Parts", lvCalls.SelectedItems(0).SubItems(11).Text, , ).Trim

        dParts = Val(IT_Com)
        If dParts = 0 Then
            If MsgBox("Change Parts to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If


        ' REDO LIST OF WORKING JOBS
        ' =========================================================================================
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                Dim tech = IDSS.Personnel.Mgr.Get_Per(_Job.TechID)
                ' A missing tech returns before any field is changed.
                If IsNothing(tech) Then Exit Sub
                _Job.Parts = dParts
                ' The parts pay base is Parts_Total minus Cost_of_Goods, not the raw entry. For
                ' example, a Parts_Total of 100 with a Cost_of_Goods of 40 passes 60.
                _Job.Parts_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(tech.Payroll.Parts, _Job.Parts_Total - _Job.Cost_of_Goods)
                _Job.Pay = IDSS.Accounting.Payroll.Get_Gross(_Job)
                lvCalls.SelectedItems(0).SubItems(13).Text = _Job.Pay
                ' Column 11 shows the entry alone when Parts_Paid is zero, otherwise "entry/paid",
                ' for example "80/20".
                lvCalls.SelectedItems(0).SubItems(11).Text = IIf(_Job.Parts_Paid = 0, dParts, dParts & "/" & _Job.Parts_Paid)
                lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(_Job)
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Edits labor on the first selected row. A blank or cancelled entry isn't rejected here; it
    ''' goes through sDecimal and then to the zero check.
    ''' </summary>
    Private Sub ChangeLabor(sender As System.Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change labor
        '-----------------------------------------------------------------------

        '-----------------------------------------------------------------------
        ' CALLED BY     : right clicking for the checklist,call listview
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim labor As Decimal

        Dim IT_Com As String = InputBox("Enter Labor Amount", "Change Labor", lvCalls.SelectedItems(0).SubItems(12).Text, , ).Trim

        labor = sDecimal(IT_Com)
        If labor = 0 Then
            If MsgBox("Change Labor to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' REDO LIST OF WORKING JOBS
        ' =========================================================================================
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Labor = labor
                ' Refresh__Labor_Paid must run before Get_Gross so the gross works from the new
                ' labor-paid value. Columns 12, 13 and 22 are then rewritten from the job.
                IDSS.Accounting.Payroll.Refresh__Labor_Paid(_Job)
                _Job.Pay = IDSS.Accounting.Payroll.Get_Gross(_Job)
                lvCalls.SelectedItems(0).SubItems(12).Text = labor & "/" & _Job.Labor_Paid
                lvCalls.SelectedItems(0).SubItems(13).Text = _Job.Pay
                lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(_Job)
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Sets the surcharge on the first selected row only, prefilled through
    ''' Currency.Empty_Or_Money. Unlike menu__ChangeSurcharges, it does no labor-paid or gross
    ''' recalculation, so only Charged_Surcharge and column 28 change.
    ''' </summary>
    Private Sub menu__Change_Surcharge(sender As Object, e As System.EventArgs)

        '--------------------------------------------------------------------------
        ' Purpose       : change the suchage
        '--------------------------------------------------------------------------
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                If IsNothing(_Job) Then Exit Sub

                Dim ItCom As String = ""
                ItCom = InputBox("Enter Surcharge Amount", "Change Surcharge", IDSS.Currency.Empty_Or_Money(_Job.Charged_Surcharge), , ).Trim
                ' A blank or cancelled entry returns before the zero prompt.
                If String.IsNullOrEmpty(ItCom) Then Exit Sub
                Dim newCharge As Decimal = IDSS.Currency.Cleand(ItCom)

                If newCharge = 0 Then
                    If MsgBox("Change Surcharge to $0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                _Job.Charged_Surcharge = newCharge
                lvCalls.SelectedItems(0).SubItems(28).Text = IDSS.Currency.Empty_Or_Money(_Job.Charged_Surcharge)
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Reassigns every selected row to the tech whose ID is the clicked menu item's Name. The
    ''' 1-based loop indexes SelectedItems with i - 1.
    ''' </summary>
    Private Sub ChangeTech(sender As Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change the tech for the call
        ' Called BY     : Right mouse clicking for the checklist call listview
        '-----------------------------------------------------------------------
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub


        For i As Integer = 1 To lvCalls.SelectedItems.Count

            For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
                If _Job.Call_UID = sGuid(lvCalls.SelectedItems(i - 1).SubItems(30).Text) = True Then

                    _Job.TechID = CType(sender, MenuItem).Name
                    ' The personnel list is matched without regard to case by uppercasing both
                    ' IDs. If nothing matches, TechID still changes, but TechName and column 15
                    ' keep the previous display ID.
                    For Each pers As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List()
                        If pers.ID.ToUpper = _Job.TechID.ToUpper = True Then
                            lvCalls.SelectedItems(i - 1).SubItems(15).Text = pers.Displayed_ID
                            _Job.TechName = pers.Displayed_ID
                            Exit For
                        End If
                    Next
                    ' Each job goes to Change_Range rather than Change_Call, and Refresh_Changes
                    ' runs once after all rows are done.
                    Change_Range(_Job, False)
                    Exit For
                End If
            Next
        Next
        Refresh_Changes()

    End Sub
    Private Sub ChangeNote(sender As System.Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change notes
        '-----------------------------------------------------------------------
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        ' An empty result, including a cancelled prompt, asks whether to clear the notes. Yes
        ' stores an empty string in the job and in column 16.
        Dim NewValue As String = InputBox("Enter Notes", "Change Notes", lvCalls.SelectedItems(0).SubItems(16).Text, , ).Trim
        If NewValue = "" Then
            If MsgBox("Clear notes for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Notes = NewValue
                lvCalls.SelectedItems(0).SubItems(16).Text = NewValue
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    Private Sub ChangeCustomerName(sender As System.Object, e As System.EventArgs)

        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change customer name
        '-----------------------------------------------------------------------
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim NewValue As String = InputBox("Enter new customer name", "Change Name", lvCalls.SelectedItems(0).SubItems(0).Text, , ).Trim

        ' The customer name can't be blanked: an empty or cancelled entry returns without changes.
        If NewValue = "" Then Exit Sub

        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.CustomerName = NewValue
                lvCalls.SelectedItems(0).SubItems(0).Text = NewValue
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Edits cost of goods on the first selected row. The current value is read from column 25
    ''' through CM, offered in currency format by ToString("c"), and the reply is parsed back
    ''' through CM. The prompt only appears after the tech is found, so a missing tech returns
    ''' without asking.
    ''' </summary>
    Private Sub Change__Cost_of_Goods(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim cost As Double = CM(lvCalls.SelectedItems(0).SubItems(25).Text)

        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                Dim tech = IDSS.Personnel.Mgr.Get_Per(_Job.TechID)
                If IsNothing(tech) Then Exit Sub

                cost = CM(InputBox("Enter new amount", "Change Cost of Goods", cost.ToString("c")))

                ' With YesNoCancel, only an explicit Yes goes on; No, Cancel or closing the box
                ' all return.
                If cost = 0 AndAlso MessageBox.Show("Are you sure you want to change the cost of goods to zero?", "Change Cost of Goods", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

                _Job.Cost_of_Goods = cost
                ' Parts_Paid is recalculated from the new cost, so raising the cost shrinks the
                ' Parts_Total minus Cost_of_Goods base. Then the gross and columns 13, 11, 22 and
                ' 25 are rewritten.
                _Job.Parts_Paid = IDSS.Accounting.Payroll.Get_BasePay_Amount(tech.Payroll.Parts, _Job.Parts_Total - _Job.Cost_of_Goods)
                _Job.Pay = IDSS.Accounting.Payroll.Get_Gross(_Job)
                lvCalls.SelectedItems(0).SubItems(13).Text = _Job.Pay
                lvCalls.SelectedItems(0).SubItems(11).Text = IIf(_Job.Parts_Paid = 0, _Job.Parts_Total, _Job.Parts_Total & "/" & _Job.Parts_Paid)
                lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(_Job)
                lvCalls.SelectedItems(0).SubItems(25).Text = cost
                Change_Call(_Job, False)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Edits the invoice number on the first selected row. Val into a Long turns a cancelled or
    ''' non-numeric entry into 0, which triggers the confirmation, and only Yes proceeds.
    ''' </summary>
    Private Sub ChangeInvoice(sender As System.Object, e As System.EventArgs)
        '-----------------------------------------------------------------------
        ' PURPOSE       : allows user to change the invoice number
        '-----------------------------------------------------------------------

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim NewValue As Long = Val(InputBox("Enter new invoice number", "Change Invoice", lvCalls.SelectedItems(0).SubItems(3).Text))

        If NewValue = 0 AndAlso MessageBox.Show("Are you sure you want to change this voice number to zero?", "Change Invoice", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub


        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.InvoiceNum = NewValue
                lvCalls.SelectedItems(0).SubItems(3).Text = NewValue
                Change_Call(_Job, False)
                ' Refresh_MissingInvoices runs after the job has been passed to Change_Call, once
                ' the new number is set.
                Refresh_MissingInvoices()

                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets the task of the first selected row from the clicked menu item's caption and writes it
    ''' to column 2. BasePay is then cleared and pay recalculated through Calculate_Tech_Pay, not
    ''' the Payroll.Calculate_Pay call that ChangeTC uses.
    ''' </summary>
    Private Sub ChangeTask(sender As System.Object, e As System.EventArgs)

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Task = CType(sender, MenuItem).Text

                lvCalls.SelectedItems(0).SubItems(2).Text = CType(sender, MenuItem).Text
                _Job.BasePay = Nothing
                Calculate_Tech_Pay(_Job)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)
                Change_Call(_Job, False)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' The four status handlers share one sequence on the first selected row: set the status, clear
    ''' BasePay, run Calculate_Tech_Pay, redraw the row, then call Change_Call with True, whereas
    ''' the field edits pass False.
    ''' </summary>
    Private Sub ChangeStatus_Complete(sender As System.Object, e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub


        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Status = IDSS.Accounting.ACall__Status.Complete
                _Job.BasePay = Nothing
                Calculate_Tech_Pay(_Job)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)
                Change_Call(_Job, True)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same sequence as ChangeStatus_Complete, setting the status to Cancel.
    ''' </summary>
    Private Sub ChangeStatus_Cancel(sender As System.Object, e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub


        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Status = IDSS.Accounting.ACall__Status.Cancel
                _Job.BasePay = Nothing
                Calculate_Tech_Pay(_Job)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)
                Change_Call(_Job, True)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same sequence as ChangeStatus_Complete, setting the status to GOA.
    ''' </summary>
    Private Sub ChangeStatus_GOA(sender As System.Object, e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Status = IDSS.Accounting.ACall__Status.GOA
                _Job.BasePay = Nothing
                Calculate_Tech_Pay(_Job)

                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)

                Change_Call(_Job, True)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same sequence as ChangeStatus_Complete, setting the status to VOID.
    ''' </summary>
    Private Sub ChangeStatus_VOID(sender As System.Object, e As System.EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        For Each _Job As IDSS.Accounting.ACall__Detail In Working_Jobs
            If _Job.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) = True Then
                _Job.Status = IDSS.Accounting.ACall__Status.VOID
                _Job.BasePay = Nothing
                Calculate_Tech_Pay(_Job)
                lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), _Job)
                Change_Call(_Job, True)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Passes straight through to Confirm_Calls with False.
    ''' </summary>
    Private Sub ConfirmCalls(sender As System.Object, e As System.EventArgs)
        Confirm_Calls(False)
    End Sub
#End Region

End Class

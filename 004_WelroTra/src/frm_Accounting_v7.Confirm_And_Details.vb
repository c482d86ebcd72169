Imports WelroTra.My.Resources
Imports System.Drawing.Drawing2D
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Sub_Areas
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Accounting

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "--- Confirm & Back --- "
    ''' <summary>
    ''' No_Prompts only suppresses the account-amount InputBox for non-locksmith account calls. The
    ''' locksmith payment dialog can still appear. A missing tech ends the whole sub at once: calls
    ''' earlier in the selection stay confirmed, and the status labels and animation are not
    ''' refreshed.
    ''' </summary>
    Public Sub Confirm_Calls(No_Prompts As Boolean)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim ilength As Integer = lvCalls.SelectedItems.Count
        For Each t As ListViewItem In lvCalls.SelectedItems
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(t.SubItems(30).Text) Then
                    With w
                        ' Negative payment amounts are clamped to zero before any pay is
                        ' recomputed or confirmed.
                        If w.Payment_Cash < 0 Then w.Payment_Cash = 0
                        If w.Payment_CC < 0 Then w.Payment_CC = 0
                        If w.Payment_Check < 0 Then w.Payment_Check = 0
                        If w.Payment_Account < 0 Then w.Payment_Account = 0
                    End With
                    ' Only calls still at flag 0 have their proposed pay figures copied into the
                    ' real pay fields. Calls confirmed from another flag keep their current pay
                    ' values.
                    If w.Process_Flag = 0 Then
                        With w
                            If .Pay <> .Pay_Proposed Then .Pay = .Pay_Proposed
                            If .BasePay <> .BasePay__Proposed Then .BasePay = .BasePay__Proposed
                            If .Labor_Paid <> .Labor_Paid__Proposed Then .Labor_Paid = .Labor_Paid__Proposed
                            If .Parts_Paid <> .Parts_Paid__Proposed Then .Parts_Paid = .Parts_Paid__Proposed
                            If .OOA_Paid <> .OOA_Paid__Proposed Then .OOA_Paid = .OOA_Paid__Proposed
                            If .HolHaz_Paid <> .HolHaz_Paid__Proposed Then .HolHaz_Paid = .HolHaz_Paid__Proposed
                        End With
                    End If

                    If Task_Is_Locksmith(w.Task) Then
                        Dim Confirm_Location As PRIRELOR.Location.Location__Detail = Locations.Get_Location(w.Loc_ID)
                        'Checks.
                        If IsNothing(PRIRELOR.Personnel.Mgr.Get_Per(w.TechID)) Then
                            MessageBox.Show("Tech not assigned", "Confirm Call")
                            Exit Sub
                        End If

                        ' A tax area is filled in only when the call is taxed and has none yet. It
                        ' is taken from the tax area of the call's sub-area at its location, so a
                        ' call with no sub-area or an unknown tax area stays blank.
                        If w.Tax > 0 AndAlso String.IsNullOrEmpty(w.Tax_Area) Then
                            Dim sub_Area As Area__Detail = Sub_Area_Mgr.Get_SubArea(w.Loc_ID, w.Sub_Area)
                            If Not IsNothing(sub_Area) Then
                                Dim Tax As Taxes.Tax_Detail = Confirm_Location.Tax_Areas__Get(sub_Area.Tax_Area)
                                If Not IsNothing(Tax) Then
                                    w.Tax_Area = Tax.Compile()
                                End If
                            End If
                        End If
                        Continue_Confirm = False
                        ' Or evaluates both sides. The payment dialog appears unless the call is a
                        ' perfection call and the prompt-on-all-locksmith setting is off.
                        If w.is_Perfection = False Or Settingsx.Accounting.Prompt_To_Change_On_All_LS = True Then
                            Dim Accounting_Data As New frm_Accounting_payment_7(w, w.Call_UID, Confirm_Location, Me.TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked, Me.DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked, 0)
                            AddHandler Accounting_Data.New_Call, AddressOf Send_NewCall_v3
                            If Accounting_Data.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' On OK, the dialog's edited copy is serialized and loaded back
                                ' into w, so w receives the dialog's changes without replacing the
                                ' list entry.
                                w.DeCompile_v2(Accounting_Data.Selected_Call.Compile_v2, False)
                                Continue_Confirm = True
                            Else
                                'user canceled. 
                            End If
                            ' The handler is removed before Dispose so the dialog no longer holds
                            ' a reference back to this form.
                            RemoveHandler Accounting_Data.New_Call, AddressOf Send_NewCall_v3
                            Accounting_Data.Dispose()
                        Else
                            Continue_Confirm = True
                        End If

                        If Continue_Confirm = True Then
                            'Continue On to Confirmation
                        Else
                            ' This leaves only the inner Working_Jobs loop. The cancelled call
                            ' keeps its flag and its row, and the outer loop moves on to the next
                            ' selected row.
                            Exit For
                        End If
                    ElseIf w.Account <> "" And w.Payment_Account = 0 Then
                        'Find Account. To apply their rate.
                        'Account look up.
                        'Get account Info.
                        Dim lLoc As Integer
                        ' Matches the location by name starting at index 1. If nothing matches,
                        ' lLoc ends at upper bound + 1 and is reset to 0. For example, with an
                        ' upper bound of 5 and no match, lLoc becomes 6 and then 0.
                        For lLoc = 1 To Locs.Location.GetUpperBound(0)
                            If w.Location = Locs.Location(lLoc).Loc_Name Then Exit For
                        Next : If lLoc > Locs.Location.GetUpperBound(0) Then lLoc = 0
                        Dim lAcct As Integer
                        ' If no account matches both the location ID and the name, lAcct ends one
                        ' past the upper bound, and the amount falls back to 0.
                        For lAcct = 0 To Acc.GetUpperBound
                            If (Acc.Accounts(lAcct).Loc_ID__OLD = Locs.Location(lLoc).ID_Num And
                                Acc.Accounts(lAcct).Account_Name = w.Account) Then
                                Exit For
                            End If
                        Next
                        Dim lAmount As Double
                        If lAcct > Acc.GetUpperBound Then
                            lAmount = 0
                        Else
                            If w.Status = Pulsar_Call_Screen.Call_Status.GOA Then
                                lAmount = Acc.Accounts(lAcct).Charge_GOA
                            Else
                                ' Order matters: the first matching keyword wins. "CDU" is matched
                                ' case-sensitively and the others against the upper-cased task. A
                                ' task "Tire Air" gives Charge_Air, not Charge_Tire. "JS" and
                                ' "JUMP" share Charge_JS.
                                If w.Task.IndexOf("CDU") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_CDU
                                ElseIf w.Task.ToUpper.IndexOf("AIR") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_Air
                                ElseIf w.Task.ToUpper.IndexOf("TIRE") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_Tire
                                ElseIf w.Task.ToUpper.IndexOf("PICK") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_LockPick
                                ElseIf w.Task.ToUpper.IndexOf("JS") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_JS
                                ElseIf w.Task.ToUpper.IndexOf("JUMP") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_JS
                                ElseIf w.Task.ToUpper.IndexOf("GAS") > -1 Then
                                    lAmount = Acc.Accounts(lAcct).Charge_Gas
                                Else
                                    lAmount = 0
                                End If
                            End If
                        End If
                        ' The looked-up amount is only used as the prompt's default. With
                        ' No_Prompts set, Payment_Account is left as it was.
                        If No_Prompts = False Then
                            ' Val reads the leading number, so "25abc" gives 25. Cancel returns an
                            ' empty string, giving 0, and 0 leaves the call unchanged.
                            lAmount = Val(InputBox("Account: " & w.Account & vbCrLf &
                          "TC: " & w.TC & vbCrLf &
                          "Task: " & w.Task & vbCrLf &
                          "Invoice: " & w.InvoiceNum & vbCrLf & vbCrLf & vbCrLf &
                          "Enter amount this account will be charged.",
                          "Account Amount", CStr(lAmount)))
                            If lAmount <> 0 Then
                                w.Payment_Account = CDec(lAmount)
                                ' Labor paid is refreshed before gross pay, because Get_Gross
                                ' reads the updated labor and account figures.
                                Payroll.Refresh__Labor_Paid(w)
                                w.Pay = CDec(Payroll.Get_Gross(w))
                            End If
                        End If
                    End If
                    With w
                        ' Confirming records the display name, while the back/unconfirm handlers
                        ' below record the login name.
                        .Processed_By = My_Settings.MeMe.Display_Name

                        ' A raw status of 40 is promoted to Completed at confirmation. Any other
                        ' status is kept.
                        If .Status = 40 Then .Status = Pulsar_Call_Screen.Call_Status.Completed 'Bueno
                        ' Flag 1 is the bucket Saved_Workingdetails counts as pending, matching
                        ' Start_Ani(1) below.
                        .Process_Flag = 1
                    End With

                    ' Auto-apply adjustments are applied before the tax shift and Change_Range, so
                    ' both see the adjusted amounts.
                    Auth_Adj__Verify(w)
                    t.Remove() 'Remove from listview.
                    If Settingsx.Accounting.Disable_Auto_Shift_Non_Taxable = False Then
                        'leave payments which can not be taxed as non taxable. We leave it here instead of the select case so we do not break the change range function.
                        Payroll.Shift_Tax(w)
                    End If
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Next
        Refresh_Status_Labels()
        Start_Ani(1)
    End Sub
    ''' <summary>
    ''' Shared helper that fills in an account charge without prompting, using the Accounts lookup
    ''' rather than the array scan in Confirm_Calls. It does nothing when the account is blank, the
    ''' location is unknown or the account is not found.
    ''' </summary>
    Friend Shared Sub Figure_Account_Amount(ByVal w As ACall__Detail)
        If Not String.IsNullOrEmpty(w.Account) Then
            If Not IsNothing(Locations.Get_Location(w.Loc_ID)) Then
                Dim Taccount As Accountsx.Account__Detail
                Taccount = Accounts.Get_Account(w.Loc_ID, w.Account)
                If IsNothing(Taccount) = False Then
                    Dim lAmount As Decimal
                    If w.Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        lAmount = Taccount.Charge_GOA
                    Else
                        ' Unlike Confirm_Calls, task-based charges apply only to Completed calls.
                        ' Any other non-GOA status gets 0.
                        If w.Status = Pulsar_Call_Screen.Call_Status.Completed Then
                            If w.Task.IndexOf("CDU") > -1 Then
                                lAmount = Taccount.Charge_CDU
                            ElseIf w.Task.ToUpper.IndexOf("AIR") > -1 Then
                                lAmount = Taccount.Charge_Air
                            ElseIf w.Task.ToUpper.IndexOf("TIRE") > -1 Then
                                lAmount = Taccount.Charge_Tire
                            ElseIf w.Task.ToUpper.IndexOf("PICK") > -1 Then
                                lAmount = Taccount.Charge_LockPick
                            ElseIf w.Task.ToUpper.IndexOf("JS") > -1 Then
                                lAmount = Taccount.Charge_JS
                            ElseIf w.Task.ToUpper.IndexOf("JUMP") > -1 Then
                                lAmount = Taccount.Charge_JS
                            ElseIf w.Task.ToUpper.IndexOf("GAS") > -1 Then
                                lAmount = Taccount.Charge_Gas
                            Else
                                lAmount = 0
                            End If
                        Else
                            lAmount = 0
                        End If
                    End If
                    ' An amount already entered is never overwritten. Only a zero Payment_Account
                    ' takes the computed charge.
                    If w.Payment_Account = 0D Then w.Payment_Account = lAmount
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Overwrites all payment inputs of the call and recomputes the tech's pay from them. If the
    ''' call or its tech cannot be found, the sub returns silently without changing anything.
    ''' </summary>
    Public Sub ChangePayment_frommenu(cuid As Guid,
                              ByVal dCash As Double,
                              ByVal dCheck As Double,
                              dCC As Double,
                              ByVal dAccount As Double,
                              ByVal dLabor As Double,
                              ByVal dParts As Double,
                              ByVal dTax As Double,
                              ByVal dHoliday As Double,
                              ByVal bTaxUsed As Byte,
                              ByVal dCost_of_Goods As Double,
                              ByVal Auth_Adj As String)
        'Used to Change the payment parameters from the menu system.
        'This operates on the call already displayed in the list.
        'This is Hit by PLU from menu.
        Dim lCall = get_Job(cuid)
        If Not IsNothing(lCall) Then
            Dim Target_Tech As Personnel__Detail = PRIRELOR.Personnel.Mgr.Get_Per(lCall.TechID)
            If Not IsNothing(Target_Tech) Then
                Dim w As ACall__Detail = lCall
                With w
                    .Auth_Adj = Auth_Adj
                    .Payment_Account = CDec(dAccount)
                    .Payment_Cash = CDec(dCash)
                    .Payment_Check = CDec(dCheck)
                    .Payment_CC = CDec(dCC)
                    .Cost_of_Goods = CDec(dCost_of_Goods)
                    .Labor = CDec(dLabor)
                    ' Labor paid is refreshed right after Labor is set and before parts and base
                    ' pay, so later figures use the new labor amount.
                    Payroll.Refresh__Labor_Paid(lCall)
                    .Parts = CDec(dParts)
                    ' Parts pay uses the tech's parts rate on parts profit: Parts_Total minus
                    ' Cost_of_Goods.
                    .Parts_Paid = Payroll.Get_BasePay_Amount(Target_Tech.Payroll.Parts, .Parts_Total - .Cost_of_Goods)

                    .Tax = CDec(dTax)
                    .TaxUsed = bTaxUsed
                    .HolHaz = CDec(dHoliday)
                    .HolHaz_Paid = Payroll.Get_BasePay_Amount(Target_Tech.Payroll.HolHaz, .HolHaz)
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                        ' A GOA call pays the tech's flat GOA figure, parsed with Val, regardless
                        ' of the payments.
                        .BasePay = CDec(Val(Target_Tech.Payroll.GOA))
                    Else
                        ' Flat-rate tasks are based on the full payment total. Others exclude OOA
                        ' and HolHaz. For example, account 100, cash 20, OOA 10 and HolHaz 5 give
                        ' 120 for flat and 105 otherwise.
                        If Payroll.Get_IsFlat(Target_Tech, .Task, .TC, .Account <> "") Then
                            .BasePay = CDec(Payroll.Get_BasePay(Target_Tech, .Task, .Account.Trim = "", .TC, CDbl(.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check)))
                        Else
                            .BasePay = CDec(Payroll.Get_BasePay(Target_Tech, .Task, .Account.Trim = "", .TC, CDbl(.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check - .OOA - .HolHaz)))
                        End If
                    End If
                    ' Gross pay is computed last because it depends on every paid figure set
                    ' above.
                    .Pay = CDec(Payroll.Get_Gross(lCall))
                    'Display those changes in the Listview.
                    If lvCalls.SelectedItems.Count = 0 Then
                        ' With no row selected, the whole list is rebuilt so the new values are
                        ' recalculated for display.
                        Refresh_DetailList() ' replaced with refresh to recalculate the data the user entered
                    Else
                        Dim sPayment As String = ""
                        If .Payment_Account > 0 Then
                            sPayment = .Payment_Account & " ac"
                        End If
                        If .Payment_Cash > 0 Then
                            sPayment = sPayment & "  " & .Payment_Cash & " ca"
                            ' Trim removes the leading spaces when earlier parts are empty. Cash
                            ' 20 alone gives "20 ca", while account 50 plus cash 20 gives "50 ac
                            ' 20 ca".
                            sPayment = sPayment.Trim
                        End If
                        If .Payment_CC > 0 Then
                            sPayment = sPayment & "  " & .Payment_CC & " cc"
                            sPayment = sPayment.Trim
                        End If
                        If .Payment_Check > 0 Then
                            sPayment = sPayment & "  " & .Payment_Check & " ck"
                            sPayment = sPayment.Trim
                        End If
                        ' The first selected row is assumed to be the row for cuid.
                        lvCalls.SelectedItems(0).SubItems(4).Text = sPayment
                        lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), lCall)
                    End If
                End With
                Change_Call(lCall, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every auto-apply adjustment whose task matches is applied in turn, so several can stack on
    ''' one call.
    ''' </summary>
    Private Sub Auth_Adj__Verify(ByRef w As ACall__Detail)
        For Each act As Auth_Adjustment__Detail In Auth_Adjustments
            If act.AutoApply = True AndAlso act.Is_Task(w.Task) Then
                Auth_Adj__Apply(act, w, "", True)
            End If
        Next
    End Sub
    Private Sub UnconfirmCalls(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        ' Each pass handles the first selected row and removes it, so the selection shrinks until
        ' it is empty.
        Do While lvCalls.SelectedItems.Count <> 0
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                    w.Processed_By = My_Settings.Login_Name__PHASOUT
                    w.Process_Flag = 0
                    lvCalls.SelectedItems(0).Remove()
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Loop
        Refresh_Status_Labels()
        Start_Ani(0)
    End Sub
    Private Sub menu__Back_To_Unconfirmed(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Do While lvCalls.SelectedItems.Count <> 0
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                    w.Processed_By = My_Settings.Login_Name__PHASOUT
                    w.Process_Flag = 0
                    ' Unlike UnconfirmCalls, this handler also reruns payroll on the call before
                    ' moving it back to flag 0.
                    Payroll_Run(w)
                    lvCalls.SelectedItems(0).Remove()
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Loop
        Refresh_Status_Labels()
        Start_Ani(0)
    End Sub
    Private Sub menu__Back_To_Pending(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Do While lvCalls.SelectedItems.Count <> 0
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                    'Call this call back to the pending status tab for re-review.
                    w.Processed_By = My_Settings.Login_Name__PHASOUT
                    ' Flag 1 is the same bucket that Confirm_Calls sets.
                    w.Process_Flag = 1
                    lvCalls.SelectedItems(0).Remove()
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Loop
        Refresh_Status_Labels()
        Start_Ani(1)
    End Sub
    Private Sub menu__Back_To_Reconcile(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Do While lvCalls.SelectedItems.Count <> 0
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                    w.Processed_By = My_Settings.Login_Name__PHASOUT
                    ' Flag 3 is the bucket Saved_Workingdetails counts as unreported, the same
                    ' flag UnreportedCalls sets.
                    w.Process_Flag = 3
                    lvCalls.SelectedItems(0).Remove()
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Loop
        Refresh_Status_Labels()
        Start_Ani(3)
    End Sub
#End Region
#Region "--- Context Menu ---"
    Private Sub UnreportedCalls(sender As Object, e As EventArgs)
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Do While lvCalls.SelectedItems.Count <> 0
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(0).SubItems(30).Text) Then
                    w.Processed_By = My_Settings.Login_Name__PHASOUT
                    w.Process_Flag = 3
                    lvCalls.SelectedItems(0).Remove()
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Loop
        Refresh_Status_Labels()
        Start_Ani(3)
    End Sub

    Private Sub ChangeDates(sender As Object, e As EventArgs)
        Dim d As Date, i As String
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        ' An empty entry or Cancel exits. Text that Fix_Date cannot parse shows "Bad Date".
        i = InputBox("Enter Date", "New Date", "")
        If String.IsNullOrEmpty(i) Then Exit Sub
        If Not Fix_Date(i, d) Then MsgBox("Bad Date", , "New Date") : Exit Sub
        If d > Now Then
            ' Only Yes continues. No and Cancel both abort a future date.
            If MessageBox.Show("Entered Date beyond today check: Are you sure you want to change the date to " & d.ToShortDateString & "?",
                               "Change Date", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If
        End If

        For c As Integer = 1 To lvCalls.SelectedItems.Count
            For Each w As ACall__Detail In Working_Jobs
                If w.Call_UID = sGuid(lvCalls.SelectedItems(c - 1).SubItems(30).Text) Then
                    Dim Days As Integer = CInt(DateDiff(DateInterval.Day, w.Date_Dispatched, d))
                    ' A call dispatched 100 days before the entered date is rejected. Calls
                    ' earlier in the selection keep their new date, and Refresh_Changes is
                    ' skipped.
                    If Days > 90 Or Days < -90 Then
                        MessageBox.Show("You can not change a date by more than 3 Months from the date of dispatched: " & w.Date_Dispatched.ToShortDateString)
                        Exit Sub
                    End If
                    w.Date_PayPeriod = d
                    ' The storage table is chosen from the new date, so moving a call's pay-period
                    ' date can change where it is saved.
                    w.Target_Table = Storage.get_Target_Table(d)
                    ' Column 1 shows the month followed by a two-digit day.
                    lvCalls.SelectedItems(c - 1).SubItems(1).Text = d.Month & Format(d.Day, "/00")
                    Change_Range(w, False)
                    Exit For
                End If
            Next
        Next
        Refresh_Changes()
    End Sub

#End Region

    Private Sub Show_Details(ByVal lIndex As Long)
        Dim t As ACall__Detail = get_Job(lIndex)
        If IsNothing(t) = False Then
            With t
                txtProcessedBy.Text = .Processed_By
                txtCancelReason.Text = .CancelReason
                txtExtraNotes.Text = .ExtraInfo
            End With
        End If
    End Sub
    Private Sub lvCalls_Click(sender As Object, e As EventArgs) Handles lvCalls.Click
        If lvCalls.SelectedItems.Count > 0 Then
            ' Details are looked up by the numeric index in sub-item 17, not by the GUID in
            ' sub-item 30.
            Show_Details(CLng(lvCalls.SelectedItems(0).SubItems(17).Text))
        End If
    End Sub
#Region "--- Tech Details ---"
    Sub Show_Tech_Detail(ByVal sData As String, ByVal Title As String)
        Dim FrmI As Integer

        FrmI = 0

        ' The chart form opens non-modal with index 0 and is not kept or disposed here.
        Dim c As New frm_Reports_Chart(FrmI, frm_Reports_Chart.tReports.Tech_Detail2, sData)
        c.Text = Title : c.Visible = True : c.BringToFront()

    End Sub
    Sub Show_Drop_Detail(ByVal sData As String)
        ' Drop details go through FormArray_Load_Report.
        FormArray_Load_Report(Forms.Report_Accounting__Drop_Detail2, sData, frm_Reports_Chart.tReports.Drop_Detail2)

    End Sub
#End Region
    Public Sub Saved_Workingdetails()
        'This is Activated if the details from the working calls are saved and need to have their status reflected in the lists.
        If Location__Mode = True Then Exit Sub
        If IsNothing(frm_ToDo) Then Exit Sub
        For Each sSearchTech In frm_ToDo.ToDo_Emps
            If sSearchTech.sTech = Target_Tech.ID Then
                'found.
                With sSearchTech
                    'reset values.
                    .lCon = 0
                    .lPen = 0
                    .lUnCon = 0
                    .lUnRep = 0
                    For Each w As ACall__Detail In Working_Jobs
                        If w.TechID.ToUpper = Target_Tech.ID.ToUpper Then
                            ' Flags outside 0 to 3 are not counted in any total.
                            Select Case w.Process_Flag
                                Case 0 : .lUnCon += 1
                                Case 1 : .lPen += 1
                                Case 2 : .lCon += 1
                                Case 3 : .lUnRep += 1
                            End Select
                        End If
                    Next
                End With
                frm_ToDo.Refresh_List()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub buttConfirmAllPending_Click(sender As Object, e As EventArgs) Handles buttConfirmAllPending.Click
        If MsgBox("Are you sure you want to confirm all pending calls?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm Pending") = MsgBoxResult.Yes Then
            'Moved every pending item to confirm.
            For Each w As ACall__Detail In Working_Jobs
                ' This is Confirm Reconcile, shown in four-step mode only: flag 4 (Reconcile, where
                ' Confirm Pending puts pending calls in that mode) moves to flag 2, which
                ' Saved_Workingdetails counts as confirmed.
                If w.Process_Flag = 4 Then
                    w.Process_Flag = 2
                    ' Each moved call goes through Change_Range individually, and the lists are
                    ' rebuilt once afterwards.
                    Change_Range(w, False)
                End If
            Next
            Refresh_Changes()
            Refresh_DetailList()
            Refresh_Status_Labels()
            Start_Ani(2)
        End If
    End Sub
    Private Sub export__Simple_Tax()
        ' Exports only calls in the current view's flag that pass Refresh_Pass_Check. Money
        ' columns are left empty for empty amounts by Empty_Or_Money.
        Dim sOutput As String = "Date,Task,Invoice#,Payment,Taxable Parts,Taxable Labor,Taxable Surcharge,Tax,Tax Area" & vbCrLf
        For Each w As ACall__Detail In Working_Jobs
            If w.Process_Flag = Current_View Then
                If Refresh_Pass_Check(w) = True Then
                    With w
                        ' no need for the list to calculte the tax off these items.  it is already formatted in the object.  
                        sOutput &= .Date_Dispatched.ToString() & ","
                        sOutput &= Csv_Field(.Task) & ","
                        sOutput &= Csv_Field(CStr(.InvoiceNum)) & ","
                        sOutput &= Currency.Empty_Or_Money(.Payment) & ","
                        sOutput &= Currency.Empty_Or_Money(.Parts) & ","
                        sOutput &= Currency.Empty_Or_Money(.Labor) & ","
                        sOutput &= Currency.Empty_Or_Money(.Charged_Surcharge) & ","
                        sOutput &= Currency.Empty_Or_Money(.Tax) & ","
                        sOutput &= .Tax_Area__to_String
                        sOutput &= vbCrLf
                    End With
                End If
            End If
        Next
        ' The CSV text is built fully in memory and handed over in one call.
        cls_Excel__GridX.Export_This_CSV__v2(sOutput, "Tax")
    End Sub
    ''' <summary>
    ''' Quotes a field only when it contains a comma, quote or line break, doubling inner quotes:
    ''' Lock, "A" becomes "Lock, ""A""". Nothing becomes an empty field.
    ''' </summary>
    Private Function Csv_Field(ByVal s As String) As String
        If s Is Nothing Then Return ""
        If s.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
        Return """" & s.Replace("""", """""") & """"
    End Function


End Class

' Lets accounting staff move calls between processing states (0 unconfirmed, 1 pending, 2
' confirmed, 3 unreported), adjust their charges and pay-period dates, and save edits in the
' background. Every action finds a Working_Detail record by matching its Index to the call index
' in column 17 of the selected lvCalls row. It then sets Changed and refreshes the list and
' totals. A timer or the save buttons start one worker thread, guarded by Save_Changes__Active,
' that posts each changed record to the web service. Successful saves clear Changed on the form's
' thread.
Imports System.Threading

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the selected calls pending (Process_Flag 1), filling in payment details first. A
    ''' locksmith task gets the payment dialog, but only when exactly one row is selected and
    ''' prompts are allowed. A task billed to an account with no account payment gets an amount
    ''' prompt. When No_Prompts is True, neither prompt appears and the account payment is left
    ''' unchanged.
    ''' </summary>
    Public Sub Confirm_Calls(No_Prompts As Boolean)
        Dim chkAsk As Boolean
        Dim z, iIndex, iLoc_Index As Integer
        Dim dTotalAmount, dGettingAmount As Double

        ' Nothing is selected, so there is nothing to confirm and the status labels are not
        ' refreshed.
        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        chkAsk = lvCalls.SelectedItems.Count = 1
        If No_Prompts = True Then chkAsk = False

        For Each litem As ListViewItem In lvCalls.SelectedItems
            ' Working_Detail is searched from 1, so slot 0 is never matched.
            For iIndex = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(iIndex).Index = CLng(litem.SubItems(17).Text) Then

                    With Working_Detail(iIndex)

                        If Task_Is_Locksmith(.Task) = True And chkAsk = True Then
                            For iLoc_Index = 1 To Locs.Location.GetUpperBound(0)
                                If Working_Detail(iIndex).Location = Locs.Location(iLoc_Index).Loc_Name Then Exit For
                            Next iLoc_Index
                            ' The call's location is not in Locs, so Exit For leaves the record
                            ' search without marking this call.
                            If iLoc_Index > Locs.Location.GetUpperBound(0) Then Exit For

                            ' Continue_Confirm is cleared before the dialog opens, which receives
                            ' Me. The call is confirmed only if Continue_Confirm is True once
                            ' ShowDialog returns.
                            Continue_Confirm = False
                            With Working_Detail(iIndex)
                                Dim objAccounting As New frm_Accounting_payment(.Payment_Cash, .Payment_Check, .Payment_CC, .Payment_Account, .Labor, .Parts, .Tax, Person_Used, iIndex, iLoc_Index, .TaxUsed, Auth_Adjustments, .Auth_Adj, Me)
                                objAccounting.txtCostofGoods.TabIndex = 0
                                objAccounting.txtParts.TabIndex = 1
                                objAccounting.txtLabor.TabIndex = 2
                                objAccounting.cmbTaxArea.TabIndex = 3
                                objAccounting.txtTax.TabIndex = 4
                                objAccounting.buttAccept.TabIndex = 5
                                objAccounting.buttCancel.TabIndex = 6
                                objAccounting.txtCostofGoods.Text = .Cost_of_Goods
                                objAccounting.txtCostofGoods.Focus()
                                objAccounting.ShowDialog()
                            End With
                            ' The dialog ended without Continue_Confirm being set, so this call is
                            ' skipped and keeps its state.
                            If Continue_Confirm = False Then Exit For

                        ElseIf Working_Detail(iIndex).Account <> "" And Working_Detail(iIndex).Payment_Account = 0 Then

                            For iLoc_Index = 1 To Locs.Location.GetUpperBound(0)
                                If Working_Detail(iIndex).Location = Locs.Location(iLoc_Index).Loc_Name Then Exit For
                            Next iLoc_Index
                            ' An unknown location falls back to slot 0 rather than leaving the
                            ' index past the end of the array.
                            If iLoc_Index > Locs.Location.GetUpperBound(0) Then iLoc_Index = 0

                            For z = 0 To Acc.GetUpperBound
                                'Matched by Loc_ID instead of Loc_Name, because the Loc_Name on the Account
                                'will change and be impossible to find if said location NAME is changed.
                                If Acc.Accounts(z).Loc_ID__OLD = Locs.Location(iLoc_Index).ID_Num And Acc.Accounts(z).Account_Name = Working_Detail(iIndex).Account Then Exit For
                            Next z
                            ' No matching account leaves the suggested amount at zero. Otherwise
                            ' the first keyword test that matches picks the charge: GOA status,
                            ' then CDU, AIR, TIRE, PICK, JS, JUMP, GAS. CDU, JS and JUMP are
                            ' case-sensitive, while the others are matched against upper case. For
                            ' example, task "Tire Air" hits AIR before TIRE and suggests
                            ' Charge_Air.
                            If z > Acc.GetUpperBound Then
                                dGettingAmount = 0
                            Else
                                If Working_Detail(iIndex).Status = Pulsar_Call_Screen.Call_Status.GOA Then
                                    dGettingAmount = Acc.Accounts(z).Charge_GOA
                                ElseIf Working_Detail(iIndex).Task.IndexOf("CDU") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_CDU
                                ElseIf Working_Detail(iIndex).Task.ToUpper.IndexOf("AIR") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_Air
                                ElseIf Working_Detail(iIndex).Task.ToUpper.IndexOf("TIRE") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_Tire
                                ElseIf Working_Detail(iIndex).Task.ToUpper.IndexOf("PICK") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_LockPick
                                ElseIf Working_Detail(iIndex).Task.IndexOf("JS") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_JS
                                ElseIf Working_Detail(iIndex).Task.IndexOf("JUMP") > -1 Then 'New Name for Jumps
                                    dGettingAmount = Acc.Accounts(z).Charge_JS
                                ElseIf Working_Detail(iIndex).Task.ToUpper.IndexOf("GAS") > -1 Then
                                    dGettingAmount = Acc.Accounts(z).Charge_Gas
                                Else
                                    dGettingAmount = 0
                                End If
                            End If

                            If No_Prompts = False Then
                                ' The suggested amount is the input box default, and Val turns the
                                ' reply into a number. An empty reply or Cancel gives 0, which
                                ' leaves the payment untouched. A reply such as "45.50" sets
                                ' Payment_Account to 45.5 and recomputes labor paid and gross pay.
                                dTotalAmount = Val(InputBox("Account: " & .Account & vbNewLine & "TC: " & .TC & vbNewLine & "Task: " & .Task & vbNewLine & "Invoice: " & .InvoiceNum & vbNewLine & vbNewLine & vbNewLine & "Enter amount this account will be charged.", "Account Amount", dGettingAmount))
                                If dTotalAmount <> 0 Then
                                    Working_Detail(iIndex).Payment_Account = dTotalAmount
                                    Refresh__Labor_Paid(Working_Detail(iIndex))
                                    Working_Detail(iIndex).Pay = Get_Gross(iIndex)
                                End If
                            End If

                        End If
                    End With

                    ' Every matched call that was not skipped above ends up here, whichever
                    ' payment branch ran. A Pending status becomes Completed, and the record is
                    ' flagged 1 so Saved_Workingdetails counts it as pending.
                    With Working_Detail(iIndex)
                        .Changed = True
                        .Processed_By = My_Settings.Login_Name__PHASOUT
                        If .Status = Pulsar_Call_Screen.Call_Status.Pending Then .Status = Pulsar_Call_Screen.Call_Status.Completed
                        .Process_Flag = 1

                        ' Auto-apply adjustments run after the payment figures are set, so they
                        ' see the final amounts.
                        Auth_Adj__Verify(Working_Detail(iIndex))
                    End With
                    ' The confirmed row leaves the list, and the totals and change count are
                    ' recalculated before the next selected row.
                    lvCalls.SelectedItems(0).Remove()

                    Refresh_Totals()
                    Refresh_Changes()
                    Exit For
                End If
            Next iIndex
        Next litem

        Refresh_Status_Labels()
        ' The argument matches the new Process_Flag, as in the other state changes.
        Start_Ani(1)
    End Sub

    ''' <summary>
    ''' Applies every adjustment marked AutoApply whose Is_Task accepts the call's task. Passing w
    ''' ByRef lets Auth_Adj__Apply change the caller's array element directly.
    ''' </summary>
    Private Sub Auth_Adj__Verify(ByRef w As strucCallDetail)
        For Each AuthAdj As IDSS.Auth_Adjustment In Auth_Adjustments
            If Not AuthAdj.AutoApply Then Continue For
            If Not AuthAdj.Is_Task(w.Task) Then Continue For

            Auth_Adj__Apply(AuthAdj, w, "")
        Next
    End Sub

    ''' <summary>
    ''' Returns the selected calls to unconfirmed (Process_Flag 0). Each matched row is removed,
    ''' which shrinks SelectedItems until the While loop ends.
    ''' </summary>
    Private Sub UnconfirmCalls(sender As Object, e As System.EventArgs)
        Dim z As Integer

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        While lvCalls.SelectedItems.Count <> 0
            For z = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(z).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                    Working_Detail(z).Changed = True
                    Working_Detail(z).Processed_By = My_Settings.Login_Name__PHASOUT
                    Working_Detail(z).Process_Flag = 0
                    lvCalls.SelectedItems(0).Remove()
                    Refresh_Totals()
                    Refresh_Changes()
                    Exit For
                End If
            Next z
        End While

        Refresh_Status_Labels()
        Start_Ani(0)
    End Sub

    ''' <summary>
    ''' Sets or removes the authorization adjustment of the first selected call on the server. The
    ''' prompt defaults to the amount shown in column 24.
    ''' </summary>
    Private Sub Auth_Adj(sender As Object, e As EventArgs)
        Dim sTemp As String
        Dim dNewAmount As Double
        Dim TEMP_call_index As Integer

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        For TEMP_call_index = 1 To Working_Detail.GetUpperBound(0)
            With Working_Detail(TEMP_call_index)
                If .Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                    sTemp = CM(InputBox("Enter New Amount", "Auth Adj", lvCalls.SelectedItems(0).SubItems(24).Text))
                    ' An empty result from CM ends without touching the server.
                    If sTemp = "" Then Exit For
                    dNewAmount = Val(sTemp)

                    Dim chkUpdated As Boolean = False
                    Try
                        ' An amount of 0 deletes the server-side adjustment, while any other
                        ' amount inserts it for the call index.
                        If dNewAmount = 0 Then
                            chkUpdated = ws_torbeRia.Accounts__Auth_Adjustment__Delete("YOUR_SERVICE_KEY", Working_Detail(TEMP_call_index).Index)
                        Else
                            chkUpdated = ws_torbeRia.Accounts__Auth_Adjustment__Insert("YOUR_SERVICE_KEY", Working_Detail(TEMP_call_index).Index, dNewAmount)
                        End If

                    Catch e1 As Exception
                    End Try
                    ' A thrown service call leaves chkUpdated False and so shows the error below.
                    ' The local value and column 24 change only after the server reports success,
                    ' with 0 shown as a blank cell.
                    If chkUpdated = True Then
                        Working_Detail(TEMP_call_index).Auth_Adj_old = dNewAmount
                        lvCalls.SelectedItems(0).SubItems(24).Text = IIf(dNewAmount = 0, "", dNewAmount.ToString("c"))
                        Exit For
                    Else
                        MessageBox.Show("Error Updating Auth Adjustment", "Auth Adj")
                        Exit Sub
                    End If
                End If
            End With
        Next TEMP_call_index
    End Sub

    ''' <summary>
    ''' Moves the selected calls to unreported (Process_Flag 3), removing rows the same way as
    ''' UnconfirmCalls.
    ''' </summary>
    Private Sub UnreportedCalls(sender As Object, e As System.EventArgs)
        Dim z As Integer

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        While lvCalls.SelectedItems.Count <> 0
            For z = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(z).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                    Working_Detail(z).Changed = True
                    Working_Detail(z).Processed_By = My_Settings.Login_Name__PHASOUT
                    Working_Detail(z).Process_Flag = 3
                    lvCalls.SelectedItems(0).Remove()
                    Refresh_Totals()
                    Refresh_Changes()
                    Exit For
                End If
            Next z
        End While

        Refresh_Status_Labels()
        Start_Ani(3)
    End Sub

    ''' <summary>
    ''' Moves every selected call to a new pay-period date. The date entered is parsed by Fix_Date
    ''' into dtNewDate, and nothing changes if it fails.
    ''' </summary>
    Private Sub ChangeDates(sender As Object, e As System.EventArgs)
        Dim dtNewDate As Date
        Dim z, iIndex As Integer

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        If Fix_Date(InputBox("Enter Date", "New Date"), dtNewDate) = False Then
            MsgBox("Bad Date", , "New Date")
            Exit Sub
        End If

        ' SelectedItems is zero-based, hence z - 1. Rows stay in the list here, so the selection
        ' does not shift while looping.
        For z = 1 To lvCalls.SelectedItems.Count
            For iIndex = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(iIndex).Index = CLng(lvCalls.SelectedItems(z - 1).SubItems(17).Text) Then
                    Working_Detail(iIndex).Changed = True
                    Working_Detail(iIndex).Date_PayPeriod = dtNewDate
                    ' Column 1 shows the month, then the day padded to two digits. For example,
                    ' March 5 shows as "3/05".
                    lvCalls.SelectedItems(z - 1).SubItems(1).Text = dtNewDate.Month & Format(dtNewDate.Day, "/00")
                    Exit For
                End If
            Next iIndex
        Next z

        ' Only the change count is refreshed, since a date move does not alter the totals.
        Refresh_Changes()
    End Sub

    ''' <summary>
    ''' Fills the detail text boxes for the call with this index. An index not in Working_Detail
    ''' leaves the boxes as they were.
    ''' </summary>
    Private Sub Show_Details(lIndex As Long)
        Dim iIndex As Integer

        For iIndex = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(iIndex).Index = lIndex Then Exit For
        Next iIndex

        If iIndex > Working_Detail.GetUpperBound(0) Then Exit Sub
        With Working_Detail(iIndex)
            txtProcessedBy.Text = .Processed_By
            txtCancelReason.Text = .CancelReason
            txtExtraNotes.Text = .ExtraInfo
        End With
    End Sub

    Private Sub lvCalls_Click(sender As Object, e As EventArgs) Handles lvCalls.Click
        If lvCalls.SelectedItems.Count <= 0 Then Exit Sub
        Show_Details(CLng(lvCalls.SelectedItems(0).SubItems(17).Text))
    End Sub

    Private Sub buttCancelChanges_Click(sender As System.Object, e As System.EventArgs) Handles buttCancelChanges.Click
        ' Only a Yes answer proceeds. No and Cancel both keep the changes.
        If MsgBox("Are you sure you want to REMOVE all changes you made?", MsgBoxStyle.YesNoCancel, "Cancel Changes") <> MsgBoxResult.Yes Then Exit Sub
        ' Shrinks the working set to the unused slot 0, discarding every unsaved edit before the
        ' list is rebuilt.
        ReDim Working_Detail(0)
        Refresh_DetailList()
        lblIncoming.Text = "Changes cancelled."
    End Sub

    Private Sub buttSaveChanges_Click(sender As Object, e As System.EventArgs) Handles buttSaveChanges.Click, buttSave2.Click
        Save_Changes__Check()
    End Sub

    Private Sub tmrSaveCalls_Tick(sender As System.Object, e As System.EventArgs) Handles tmrSaveCalls.Tick
        Save_Changes__Check()
    End Sub

    ''' <summary>
    ''' Starts at most one save thread at a time. The thread starts only if some record has Changed
    ''' set, so a timer tick with nothing to save costs one scan.
    ''' </summary>
    Private Sub Save_Changes__Check()
        If Save_Changes__Active = True Then Exit Sub

        For iIndex As Integer = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(iIndex).Changed = True Then
                Dim ThreadAction As Thread
                ThreadAction = New Thread(AddressOf Save_Changes__Thread)
                ' The flag is set before Start so a timer tick that fires meanwhile cannot launch
                ' a second thread.
                Save_Changes__Active = True
                ThreadAction.Start()
                Exit For
            End If
        Next iIndex
    End Sub

    Private Sub Save_Changes__Thread()
        Dim chkUpdated As Boolean
        ' The thread works on the array as it was when it started.
        Dim Save_Detail As strucCallDetail() = Working_Detail

        Save_Changes__Active = True

        For iIndex As Integer = 1 To Save_Detail.GetUpperBound(0)
            If Save_Detail(iIndex).Changed = True Then

                Try
                    chkUpdated = False
                    Dim sSent As String = Save_Detail(iIndex).Compile
                    ' IP_Active_Now picks between two service endpoints. Any other value leaves
                    ' chkUpdated False, so the record stays Changed.
                    Select Case IP_Active_Now
                        Case 0
                            ' The record is sent as its Compile string encoded as UTF-8, together
                            ' with this user's ID.
                            chkUpdated = My.WebServices.WelroTra_torbeRia_p_Service1.Accounting_Payroll__Update_Call__v2("YOUR_SERVICE_KEY", System.Text.Encoding.UTF8.GetBytes(sSent), My_Settings.My_ID)
                        Case 1
                            chkUpdated = My.WebServices.WelroTra_torbeRia_b_Service1.Accounting_Payroll__Update_Call__v2("YOUR_SERVICE_KEY", System.Text.Encoding.UTF8.GetBytes(sSent), My_Settings.My_ID)
                    End Select

                    ' A failed or throwing call leaves Changed set, so the record is retried on a
                    ' later tick or button press.
                    If chkUpdated = True Then
                        ' This runs on a worker thread, so clearing Changed and the UI refresh are
                        ' marshalled to the form's thread with Invoke.
                        Me.Invoke(New Action(Of strucCallDetail(), Integer, String)(AddressOf Save_Changes__Clear), Save_Detail, iIndex, sSent)

                    End If
                Catch e1 As Exception
                End Try

            End If
        Next iIndex

        ' Clearing the flag lets the next check start a new thread.
        Save_Changes__Active = False
    End Sub

    Private Sub Save_Changes__Clear(Save_Detail As strucCallDetail(), iIndex As Integer, sSent As String)
        ' A record edited since it was sent keeps Changed, so it is sent again.
        If Save_Detail(iIndex).Compile = sSent Then Save_Detail(iIndex).Changed = False
        ' Runs on the form's thread through Invoke, so the UI refresh is allowed here.
        Refresh_Changes()
    End Sub

    Public Sub Show_Tech_Detail(sData As String)
        ' Shows the tech detail report built from sData.
        FormArray_Load_Report(Forms.Report_Accounting__Tech_Detail, sData, frm_Reports_Chart.tReports.Tech_Detail)
    End Sub

    Public Sub Show_Drop_Detail(sData As String)
        ' Shows the drop detail report built from sData.
        FormArray_Load_Report(Forms.Report_Accounting__Drop_Detail, sData, frm_Reports_Chart.tReports.Drop_Detail)
    End Sub

    ''' <summary>
    ''' Handles a save result. sData is read with CutIt on "&lt;" as a count followed by that many
    ''' call indexes, and Changed is cleared on each matching record. Saving is then re-enabled, and
    ''' the To-Do form's counts for the current person are rebuilt.
    ''' </summary>
    Public Sub Saved_Workingdetails(sData As String)
        Dim iNum As Integer
        Dim z, iIndex As Integer
        Dim lTechIndex As Long

        Dim iLastToDoIndex As Integer

        ' For example, "2<15<27<" clears Changed on the calls with index 15 and 27.
        iNum = CInt(CutIt(sData, "<"))
        For z = 1 To iNum
            lTechIndex = sLong(CutIt(sData, "<"))
            For iIndex = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(iIndex).Index = lTechIndex Then
                    Working_Detail(iIndex).Changed = False
                    Exit For
                End If
            Next iIndex
        Next z

        Refresh_Changes()
        buttSaveChanges.Enabled = True
        buttSave2.Enabled = True
        tmrRepopButton.Stop()
        ' The repopulate timer stops and the periodic save timer resumes.
        tmrSaveCalls.Start()

        iLastToDoIndex = 0
        If frm_ToDo Is Nothing = False Then
            ' The To-Do row is found by a case-insensitive match on the current person's ID. Not
            ' finding it sets z to 0, which skips the recount.
            For z = 1 To frm_ToDo.ToDo_Emp.GetUpperBound(0)
                If frm_ToDo.ToDo_Emp(z).sTech.ToUpper = Personnel_OLD_LIST(Person_Used).ID.ToUpper Then Exit For
            Next z
            If z > frm_ToDo.ToDo_Emp.GetUpperBound(0) Then z = 0
            iLastToDoIndex = z
        End If
        ' Counts are zeroed, then rebuilt from every working call of this tech by Process_Flag: 0
        ' unconfirmed, 1 pending, 2 confirmed, 3 unreported.
        If iLastToDoIndex <> 0 Then
            frm_ToDo.ToDo_Emp(iLastToDoIndex).lCon = 0
            frm_ToDo.ToDo_Emp(iLastToDoIndex).lPen = 0
            frm_ToDo.ToDo_Emp(iLastToDoIndex).lUnCon = 0
            frm_ToDo.ToDo_Emp(iLastToDoIndex).lUnRep = 0

            For iIndex = 1 To Working_Detail.GetUpperBound(0)
                If Working_Detail(iIndex).TechID.ToUpper = Personnel_OLD_LIST(Person_Used).ID.ToUpper Then

                    Select Case Working_Detail(iIndex).Process_Flag
                        Case 0
                            frm_ToDo.ToDo_Emp(iLastToDoIndex).lUnCon += 1
                        Case 1
                            frm_ToDo.ToDo_Emp(iLastToDoIndex).lPen += 1
                        Case 2
                            frm_ToDo.ToDo_Emp(iLastToDoIndex).lCon += 1
                        Case 3
                            frm_ToDo.ToDo_Emp(iLastToDoIndex).lUnRep += 1
                    End Select

                End If
            Next iIndex
            frm_ToDo.Refresh_List()
        End If
    End Sub

    Private Sub buttConfirmAllPending_Click(sender As System.Object, e As System.EventArgs) Handles buttConfirmAllPending.Click
        ' Only a Yes answer proceeds.
        If MsgBox("Are you sure you want to confirm all pending calls?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm Pending") <> MsgBoxResult.Yes Then Exit Sub

        For iIndex As Integer = 1 To Working_Detail.GetUpperBound(0)
            ' Only pending calls (flag 1) become confirmed (flag 2). Status is left as it is,
            ' unlike in Confirm_Calls.
            If Working_Detail(iIndex).Process_Flag = 1 Then
                Working_Detail(iIndex).Process_Flag = 2
                Working_Detail(iIndex).Changed = True

            End If
        Next iIndex

        Refresh_Changes()

        ' The whole list is rebuilt because confirmed rows may now be filtered differently.
        Refresh_DetailList()
        Refresh_Status_Labels()
        Start_Ani(2)
    End Sub

End Class

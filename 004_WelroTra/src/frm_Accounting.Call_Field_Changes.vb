Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX.EditControls
Imports System.Data.OleDb

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Open / Close Form"

    ''' <summary>
    ''' Each edit here acts on the first selected row only. ChangeTech is the exception and changes
    ''' every selected row.
    ''' </summary>
    Private Sub ChangeBasePay(sender As Object, e As EventArgs)
        ' #################################################
        ' gets values from change base pay menu and puts them
        ' into the working call detail
        ' #################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter Amount tech will collect", _
            "Change Base Pay", lvCalls.SelectedItems(0).SubItems(7).Text).Trim)

        ' Val reads only the leading number, and a cancelled InputBox returns an empty string.
        ' Cancel, a blank answer and text such as "abc" therefore all arrive here as 0, and a zero
        ' goes through only when the user answers Yes.
        If Amount = 0 Then
            If MsgBox("Change base pay to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        For Index = 1 To Working_Detail.GetUpperBound(0)
            ' Calls are matched by comparing subitem 17 with each detail's Index. These handlers
            ' start the search at element 1, so they never edit element 0 of Working_Detail. CLng
            ' raises an error if subitem 17 does not hold a number.
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .BasePay = Amount
                    ' Get_Gross takes only the index, so the new amount must be stored in
                    ' Working_Detail before it is called.
                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(7).Text = CStr(Amount) ' BasePay
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                End With

                ' Amounts changed, so the totals are refreshed along with the change list.
                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeOOA(sender As Object, e As EventArgs)
        ' #################################################
        ' gets values from change ooa menu and puts them
        ' into the working call detail
        ' #################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter OOA Amount", _
            "Change OOA", CStr(Val(lvCalls.SelectedItems(0).SubItems(8).Text))).Trim)

        ' Subitem 8 holds "amount/paid", so Val keeps only the part before the slash for the
        ' default. For example, "25/12.5" gives 25.
        If Amount = 0 Then
            If MsgBox("Change Out of Area to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If


        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .OOA = Amount
                    ' The paid amount uses the OOA rate of the person at Person_Used, not the rate
                    ' of the call's TechID.
                    .OOA_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.OOA, .OOA)
                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(8).Text = CStr(Amount) & "/" & .OOA_Paid
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeTC(sender As Object, e As EventArgs)
        ' #################################################
        ' gets values from change tech count menu and puts them
        ' into the working call detail
        ' #################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Byte = Val(CType(sender, MenuItem).Text)
        ' The tech count is the clicked menu item's caption, e.g. "3" gives 3. Byte holds 0 to
        ' 255, so a caption outside that range raises an overflow.
        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .TC = Amount
                    lvCalls.SelectedItems(0).SubItems(6).Text = CStr(Amount)
                    ' Base pay is cleared before Calculate_Pay, so an amount typed through
                    ' ChangeBasePay is lost when the tech count changes. The same holds for task
                    ' and status changes.
                    Working_Detail(Index).BasePay = 0
                    Calculate_Pay(Index, False)
                    ' Calculate_Pay sets the new amounts, so the row is refreshed from the detail
                    ' as a whole rather than column by column.
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub menu__Fetch_Invoice(sender As Object, e As EventArgs)
        Show_Call()
    End Sub

    Private Sub ChangeHolHaz(sender As Object, e As EventArgs)
        ' holiday and hazard are combined.
        ' ###########################################################
        ' gets values from change Hol/Haz menu and puts them
        ' into the working call detail
        ' ###########################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter Holiday/Hazard Amount", _
            "Change Hol/Haz", CStr(Val(lvCalls.SelectedItems(0).SubItems(9).Text))).Trim)

        If Amount = 0 Then
            If MsgBox("Change Holiday/Hazard to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If


        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .HolHaz = Amount
                    ' A zero amount sets the paid part to 0 without consulting the payroll rate.
                    If .HolHaz = 0 Then
                        .HolHaz_Paid = 0
                    Else
                        .HolHaz_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.HolHaz, .HolHaz)
                    End If

                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(9).Text = CStr(Amount) & "/" & .HolHaz_Paid
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ChangeTax(sender As Object, e As EventArgs)
        ' ###########################################################
        ' gets values from change tax menu and puts them
        ' into the working call detail
        ' ###########################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter Tax Amount", _
            "Change Tax", lvCalls.SelectedItems(0).SubItems(10).Text).Trim)

        If Amount = 0 Then
            If MsgBox("Change Tax to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    ' Pay is not recomputed after a tax change, so only this column and the totals
                    ' change.
                    .Tax = Amount
                    lvCalls.SelectedItems(0).SubItems(10).Text = CStr(Amount)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ChangeParts(sender As Object, e As EventArgs)
        ' parts are subtracted from tech's pay
        ' #############################################################################
        ' gets values from change parts menu and puts them
        ' into the working call detail
        ' #################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter Parts Amount", _
            "Change Parts", lvCalls.SelectedItems(0).SubItems(11).Text).Trim)

        If Amount = 0 Then
            If MsgBox("Change Parts to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If



        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .Parts = Amount
                    ' Parts pay is based on parts less cost of goods. For example, parts 100 and
                    ' cost 40 pass 60 to Get_BasePay_Amount. Change__Cost_of_Goods uses the same
                    ' formula, so the two must stay in step.
                    .Parts_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Parts, .Parts - .Cost_of_Goods)
                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                    ' When the paid amount is zero the column shows the bare parts amount,
                    ' otherwise "amount/paid", as in "100/30". IIf evaluates both branches before
                    ' choosing one.
                    lvCalls.SelectedItems(0).SubItems(11).Text = IIf(.Parts_Paid = 0, Amount, CStr(Amount) & "/" & .Parts_Paid)
                    lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(Index)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ChangeLabor(sender As Object, e As EventArgs)
        ' Labor is deducted from tech pay
        ' #############################################################################
        ' gets values from change labor menu and puts them
        ' into the working call detail
        ' ################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change pay
        Dim Amount As Double = Val(InputBox("Enter Labor Amount", _
            "Change Labor", lvCalls.SelectedItems(0).SubItems(12).Text).Trim)

        ' Subitem 12 shows "amount/paid", and accepting that default keeps only the amount. For
        ' example, "80/40" gives 80.
        If Amount = 0 Then
            If MsgBox("Change Labor to 0.00 for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If


        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .Labor = Amount
                    Refresh__Labor_Paid(Working_Detail(Index)) ' calculates labor-paid and sets it to working call
                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(12).Text = CStr(Amount) & "/" & .Labor_Paid
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                    lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(Index)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeTech(sender As Object, e As EventArgs)
        ' ###########################################################
        ' changes tech company ID based on selected techs in
        ' lvcalls.selected items. it changes  the name on the list
        ' item only. Changes on this name do not appear in the 
        ' grid until the changes have been reviewed by Q&A
        ' ###########################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub


        Dim Call_Index, Detail_Index, Tech_Index As Integer

        ' go through the selected calls
        For Call_Index = 1 To lvCalls.SelectedItems.Count
            ' find call in working array
            For Detail_Index = 1 To Working_Detail.GetUpperBound(0)
                ' SelectedItems is zero-based while Call_Index starts at 1, hence the minus one.
                ' Unlike the other edits, this one changes every selected call.
                If Working_Detail(Detail_Index).Index = CLng(lvCalls.SelectedItems(Call_Index - 1).SubItems(17).Text) Then


                    ' find tech in personnel array 
                    Working_Detail(Detail_Index).Changed = True
                    ' The menu item's Name carries the tech ID. It is stored even if no personnel
                    ' entry matches below, and in that case the row and TechName keep the old
                    ' name.
                    Working_Detail(Detail_Index).TechID = CType(sender, MenuItem).Name
                    For Tech_Index = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                        ' IDs are compared without regard to case, and the first match wins.
                        If Personnel_OLD_LIST(Tech_Index).ID.ToUpper = Working_Detail(Detail_Index).TechID.ToUpper Then
                            lvCalls.SelectedItems(Call_Index - 1).SubItems(15).Text = Personnel_OLD_LIST(Tech_Index).Displayed_ID
                            ' make assignments
                            Working_Detail(Detail_Index).TechName = Personnel_OLD_LIST(Tech_Index).Displayed_ID
                            Exit For
                        End If
                    Next
                    ' Leaves the detail search so the next selected call is handled. Each call
                    ' Index is expected to appear only once in Working_Detail.
                    Exit For
                End If
            Next ' call detail
        Next ' selected call in listview

        ' Reassigning a tech recalculates no pay, so totals are not refreshed.
        Refresh_Changes()
    End Sub

    Private Sub ChangeNote(sender As Object, e As EventArgs)
        ' #################################################
        ' allows to change call notes to any value.
        ' #################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change note
        Dim NewNote As String = InputBox("Enter Notes", _
            "Change Notes", lvCalls.SelectedItems(0).SubItems(16).Text).Trim()

        ' Cancel also returns an empty string, so cancelling the prompt asks whether to clear the
        ' notes.
        If NewNote = "" Then
            If MsgBox("Clear notes for this call?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        For Index = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index)
                    .Changed = True
                    .Notes = NewNote
                    lvCalls.SelectedItems(0).SubItems(16).Text = NewNote
                End With

                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeCustomerName(sender As Object, e As EventArgs)
        ' ################################################
        ' going to allow changing the name of the customer.
        '  
        ' ################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change name
        Dim NewName As String = InputBox("Enter new customer name", _
            "Change Name", lvCalls.SelectedItems(0).SubItems(0).Text).Trim()

        ' A blank answer, including Cancel, leaves the name unchanged, so a customer name cannot
        ' be cleared here.
        If NewName = "" Then
            Exit Sub
        End If

        For Index = 1 To Working_Detail.GetUpperBound(0)

            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then

                With Working_Detail(Index)
                    .Changed = True
                    .CustomerName = NewName
                    lvCalls.SelectedItems(0).SubItems(0).Text = NewName
                End With

                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Change__Cost_of_Goods(sender As Object, e As EventArgs)
        ' ################################################
        ' change cost of goods
        ' ################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim Index As Integer

        ' ask user to change cost of goods
        Dim Amount As Double = CM(lvCalls.SelectedItems(0).SubItems(25).Text)

        Amount = CM(InputBox("Enter new amount", "Change Cost of Goods", Amount.ToString("c")))

        ' A Double equal to Nothing is 0, so both tests make the same check. With YesNoCancel,
        ' both No and Cancel abort.
        If Amount = Nothing OrElse Amount = 0 Then
            If MessageBox.Show("Are you sure you want to change the cost of goods to zero?", "Change Cost of Goods", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        End If

        For Index = 1 To Working_Detail.GetUpperBound(0)

            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then

                With Working_Detail(Index)
                    .Changed = True
                    .Cost_of_Goods = Amount
                    ' Parts pay depends on cost of goods, so it is recomputed with the new amount
                    ' before Pay.
                    .Parts_Paid = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Parts, .Parts - .Cost_of_Goods)
                    .Pay = Get_Gross(Index)
                    lvCalls.SelectedItems(0).SubItems(13).Text = CStr(.Pay)
                    lvCalls.SelectedItems(0).SubItems(11).Text = IIf(.Parts_Paid = 0, .Parts, CStr(.Parts) & "/" & CStr(.Parts_Paid))
                    lvCalls.SelectedItems(0).SubItems(22).Text = Collect_PayPercent(Index)
                    lvCalls.SelectedItems(0).SubItems(25).Text = Amount
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeInvoice(sender As Object, e As EventArgs)
        ' ################################################
        ' going to allow changing the invoice of the customer.
        '  in the past this generated N invoices, now changing 
        '  the invoice number to blank will unassign it.
        ' added security for accidental blank invoice number
        ' ################################################

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index As Integer

        ' ask user to change invoice number
        Dim Amount As Long = Val(InputBox("Enter new invoice number", _
            "Change Invoice", lvCalls.SelectedItems(0).SubItems(3).Text))

        ' A Long equal to Nothing is 0, so both tests are the same. Val stops at the first
        ' non-digit, so "1234-A" gives 1234. Converting to Long rounds half to even, so "12.5"
        ' gives 12.
        If Amount = Nothing OrElse Amount = 0 Then
            If MessageBox.Show("Are you sure you want to change this voice number to zero?", "Change Invoice", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub


        End If


        For Index = 1 To Working_Detail.GetUpperBound(0)

            If Working_Detail(Index).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then

                With Working_Detail(Index)
                    .Changed = True
                    .InvoiceNum = Amount
                    lvCalls.SelectedItems(0).SubItems(3).Text = Amount
                End With

                Refresh_Changes()
                Refresh_MissingInvoices() ' put it on the top

                Exit Sub
            End If
        Next

    End Sub

    Private Sub ChangeTask(sender As Object, e As EventArgs)
        ' #################################################
        ' changes tech count values based on selected techs in
        ' tvPayroll.selected items. it changes  the BP/OOA Note

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index1 As Integer

        ' find call in working array
        For Index1 = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index1).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index1)
                    .Changed = True
                    ' The task is the clicked menu item's caption, stored as shown.
                    .Task = CType(sender, MenuItem).Text
                    lvCalls.SelectedItems(0).SubItems(2).Text = CType(sender, MenuItem).Text
                    Working_Detail(Index1).BasePay = 0
                    Calculate_Pay(Index1, False)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index1)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit Sub
            End If
        Next
        ' call detail

    End Sub

    Private Sub ChangeStatus_Complete(sender As Object, e As EventArgs)
        ' changes tech count values based on selected techs in
        ' tvPayroll.selected items. it changes  the BP/OOA Note
        ' this was a bad design. changing the status of the call only should change 
        ' the tech count to 7,complete and the other to 1, parts call. those are the 
        ' most common. The user could later change the task number if he/she chooses 

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub
        Dim Index1 As Integer


        ' find call in working array
        For Index1 = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index1).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then

                With Working_Detail(Index1)
                    .Changed = True
                    .Status = Pulsar_Call_Screen.Call_Status.Completed
                    Working_Detail(Index1).BasePay = 0
                    Calculate_Pay(Index1, False)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index1)
                End With

                Refresh_Totals()
                Refresh_Changes()
                ' Exit For is used rather than Exit Sub so that Refresh_DetailList below still
                ' runs. It also runs when no detail matched.
                Exit For
            End If
        Next

        Refresh_DetailList()

    End Sub

    Private Sub ChangeStatus_Cancel(sender As Object, e As EventArgs)
        ' changes tech count values based on selected techs in
        ' tvPayroll.selected items. it changes  the BP/OOA Note
        ' this was a bad design. changing the status of the call only should change 
        ' the tech count to 7,complete and the other to 1, parts call. those are the 
        ' most common. The user could later change the task number if he/she chooses 

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim Index1 As Integer

        ' find call in working array
        For Index1 = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index1).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index1)
                    .Changed = True
                    .Status = Pulsar_Call_Screen.Call_Status.Canceled
                    Working_Detail(Index1).BasePay = 0
                    Calculate_Pay(Index1, False)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index1)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit For
            End If
        Next

        Refresh_DetailList()

    End Sub

    Private Sub ChangeStatus_GOA(sender As Object, e As EventArgs)
        ' changes tech count values based on selected techs in
        ' tvPayroll.selected items. it changes  the BP/OOA Note

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim Index1 As Integer

        ' find call in working array
        For Index1 = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index1).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then
                With Working_Detail(Index1)
                    .Changed = True
                    .Status = Pulsar_Call_Screen.Call_Status.GOA
                    Working_Detail(Index1).BasePay = 0
                    Calculate_Pay(Index1, False)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index1)
                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit For
            End If
        Next

        Refresh_DetailList()

    End Sub

    Private Sub ChangeStatus_VOID(sender As Object, e As EventArgs)
        ' changes tech count values based on selected techs in
        ' tvPayroll.selected items. it changes  the BP/OOA Note

        If lvCalls.SelectedItems.Count = 0 Then Exit Sub

        Dim Index1 As Integer

        ' find call in working array
        For Index1 = 1 To Working_Detail.GetUpperBound(0)
            If Working_Detail(Index1).Index = CLng(lvCalls.SelectedItems(0).SubItems(17).Text) Then

                With Working_Detail(Index1)
                    .Changed = True
                    .Status = Pulsar_Call_Screen.Call_Status.Void
                    Working_Detail(Index1).BasePay = 0

                    Calculate_Pay(Index1, False)
                    lvCalls_ChangeSubItem(lvCalls.SelectedItems(0), Index1)

                End With

                Refresh_Totals()
                Refresh_Changes()
                Exit For
            End If
        Next

        Refresh_DetailList()

    End Sub

    Private Sub ConfirmCalls(sender As Object, e As EventArgs)
        Confirm_Calls(False)
    End Sub

#End Region

End Class

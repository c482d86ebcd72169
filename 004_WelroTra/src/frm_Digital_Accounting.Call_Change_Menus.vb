' Lets the accounting form change one field at a time on the calls selected in its detail grid,
' and shows the returned updates in that grid. Each edit handler gets a value from an input box,
' the notes dialog, the account selector or the clicked menu text. It fills a new ACall__Detail
' from each selected call's Compile_v2 text, sets one field on it, and passes it to
' Change_This_Call with a numeric section code. Change_This_Call sends the edited call, its source
' and that code through WCF_Engine.Send_Data__Phaseout as request 5104. Change_This_Call__Update
' takes serialized call data and an item number, refreshes the cached call and its grid row, then
' reloads the list.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting

Partial Public Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes gross pay under section 16. The prompt is inside the loop, so one box appears for
    ''' each selected job, and every box is pre-filled with the first job's value. An empty or
    ''' cancelled entry ends the handler, so jobs later in the list are left unchanged.
    ''' </summary>
    Private Sub menu__Paid_Gross(sender As Object, e As EventArgs)
        For Each i In menu__Selected_Jobs
            ' The edit is made on a new object filled from the job's Compile_v2 text, not on the
            ' selected entry. The grid and the cached call change only when
            ' Change_This_Call__Update runs.
            Dim x As New ACall__Detail
            x.DeCompile_v2(i.Compile_v2)

            Dim n = InputBox("Enter new Gross Amount", "Change Gross", menu__Selected_Jobs(0).Pay.ToString("c"))
            If String.IsNullOrEmpty(n) = True Then Exit Sub

            x.Pay = Currency.Clean(n)
            Change_This_Call(x, 16, i)
        Next
    End Sub
    ''' <summary>
    ''' Changes paid parts under section 15. Like gross, it prompts once for each job and stops at
    ''' the first empty entry.
    ''' </summary>
    Private Sub menu__Paid_Parts(sender As Object, e As EventArgs)
        For Each i In menu__Selected_Jobs
            Dim x As New ACall__Detail
            x.DeCompile_v2(i.Compile_v2)

            Dim n = InputBox("Enter new Paid Parts Amount", "Change Paid Parts", menu__Selected_Jobs(0).Parts_Paid.ToString("c"))
            If String.IsNullOrEmpty(n) = True Then Exit Sub

            x.Parts_Paid = Currency.Clean(n)
            Change_This_Call(x, 15, i)
        Next
    End Sub
    ''' <summary>
    ''' Changes paid labor under section 14. It prompts once before the loop, so the same cleaned
    ''' amount goes to every selected job. Cancelling sends nothing.
    ''' </summary>
    Private Sub menu__Paid_Labor(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Paid Labor Amount", "Change Paid Labor", menu__Selected_Jobs(0).Labor_Paid.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Labor_Paid = Currency.Clean(n)
                Change_This_Call(x, 14, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The notes dialog opens with the first job's notes. On OK, the trimmed text replaces the
    ''' notes on every selected job under section 13.
    ''' </summary>
    Private Sub menu__Notes(sender As Object, e As EventArgs)
        Dim x As New AccX.frm_Notes(menu__Selected_Jobs(0).Notes)
        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each i In menu__Selected_Jobs
                Dim p As New ACall__Detail
                p.DeCompile_v2(i.Compile_v2)

                p.Notes = x.txtNotes.Text.Trim
                Change_This_Call(p, 13, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The clicked menu item's text picks the status, so these strings must match the menu
    ''' captions. Any other text exits before anything is sent. Status changes use section 12.
    ''' </summary>
    Private Sub menu__Status(sender As MenuItem, e As EventArgs)
        Dim s As Integer = 0
        Select Case sender.Text
            Case "Complete" : s = Pulsar_Call_Screen.Call_Status.Completed
            Case "Cancel" : s = Pulsar_Call_Screen.Call_Status.Canceled
            Case "GOA" : s = Pulsar_Call_Screen.Call_Status.Gone_On_Arrival
            Case "Void" : s = Pulsar_Call_Screen.Call_Status.Voided
            Case "Quote" : s = Pulsar_Call_Screen.Call_Status.Quote
            Case Else : Exit Sub
        End Select

        For Each i In menu__Selected_Jobs
            Dim p As New ACall__Detail
            p.DeCompile_v2(i.Compile_v2)

            p.Status = s
            Change_This_Call(p, 12, i)
        Next
    End Sub


    ''' <summary>
    ''' Sends no field edit. It re-runs Reform_Based_On_Shift for each selected job, then refreshes
    ''' the list once after the loop.
    ''' </summary>
    Private Sub menu__ReCheck_AutoShift(sender As MenuItem, e As EventArgs)
        For Each e2 In menu__Selected_Jobs
            Reform_Based_On_Shift(e2)
        Next
        Refresh_Detail_List(False, False)
    End Sub
    ''' <summary>
    ''' Changes cost of goods under section 11. The prompt is shown once, and an empty answer leaves
    ''' every job unchanged.
    ''' </summary>
    Private Sub menu__Inv_CoG(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Cost of Goods Amount", "Change CoG", menu__Selected_Jobs(0).Cost_of_Goods.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Cost_of_Goods = Currency.Clean(n)
                Change_This_Call(x, 11, i)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Changes tax under section 10, with one prompt for all selected jobs.
    ''' </summary>
    Private Sub menu__Inv_Tax(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Tax Amount", "Change Tax", menu__Selected_Jobs(0).Tax.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Tax = Currency.Clean(n)
                Change_This_Call(x, 10, i)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Changes parts under section 9, with one prompt for all selected jobs.
    ''' </summary>
    Private Sub menu__Inv_Parts(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Parts Amount", "Change Parts", menu__Selected_Jobs(0).Parts.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Parts = Currency.Clean(n)
                Change_This_Call(x, 9, i)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The default comes from Labor_Total, but the new amount is written to Labor. Grid case 8
    ''' later shows Labor_Total.
    ''' </summary>
    Private Sub menu__Inv_Labor(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Labor Amount", "Change Labor", menu__Selected_Jobs(0).Labor_Total.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Labor = Currency.Clean(n)
                Change_This_Call(x, 8, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The TC is parsed with sInt and sent under section 7. The prompt is pre-filled with the first
    ''' job's TC.
    ''' </summary>
    Private Sub menu__TC(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new TC", "Change TC", menu__Selected_Jobs(0).TC)

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.TC = sInt(n)
                Change_This_Call(x, 7, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the account on the first selected job only, using section 6, the same section as the
    ''' other account handlers.
    ''' </summary>
    Private Sub menu__Account_Remove(sender As Object, e As EventArgs)
        Dim x As New ACall__Detail
        x.DeCompile_v2(menu__Selected_Jobs(0).Compile_v2)

        x.Account = ""
        Change_This_Call(x, 6, menu__Selected_Jobs(0))
    End Sub
    Private Sub menu__Account_Remove_All(sender As Object, e As EventArgs)
        For Each i In menu__Selected_Jobs
            Dim x As New ACall__Detail
            x.DeCompile_v2(i.Compile_v2)

            ' Jobs that already have no account are skipped, so no request is sent for them.
            If String.IsNullOrEmpty(x.Account) = False Then
                x.Account = ""
                Change_This_Call(x, 6, i)
            End If
        Next
    End Sub

    Private Sub menu__Account(sender As Object, e As EventArgs)
        ' The selector is loaded with the first job's Loc_ID. The chosen account is then applied
        ' to every selected job.
        Dim x As New Accountsx.frm_Account_Selector(menu__Selected_Jobs(0).Loc_ID)
        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each i In menu__Selected_Jobs
                Dim p As New ACall__Detail
                p.DeCompile_v2(i.Compile_v2)

                p.Account = x.Selected_Account
                Change_This_Call(p, 6, i)
            Next
        End If
    End Sub


    ''' <summary>
    ''' The collected amounts use Currency.Cleand and sections 5 (billed), 4 (card), 3 (check) and 2
    ''' (cash).
    ''' </summary>
    Private Sub menu__Collected_Billed(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Billed Amount", "Change Amount", menu__Selected_Jobs(0).Payment_Account.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Payment_Account = Currency.Cleand(n)
                Change_This_Call(x, 5, i)
            Next
        End If
    End Sub
    Private Sub menu__Collected_CC(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Credit Card Amount", "Change Amount", menu__Selected_Jobs(0).Payment_CC.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Payment_CC = Currency.Cleand(n)
                Change_This_Call(x, 4, i)
            Next
        End If
    End Sub
    Private Sub menu__Collected_Check(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Check Amount", "Change Amount", menu__Selected_Jobs(0).Payment_Check.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Payment_Check = Currency.Cleand(n)
                Change_This_Call(x, 3, i)
            Next
        End If
    End Sub
    Private Sub menu__Collected_Cash(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new Cash Amount", "Change Amount", menu__Selected_Jobs(0).Payment_Cash.ToString("c"))

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.Payment_Cash = Currency.Cleand(n)
                Change_This_Call(x, 2, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The invoice number is parsed with sLong and sent under section 1.
    ''' </summary>
    Private Sub menu__Invoice_Num(sender As Object, e As EventArgs)
        Dim n = InputBox("Enter new invoice number", "Change Invoice", menu__Selected_Jobs(0).InvoiceNum)

        If String.IsNullOrEmpty(n) = False Then
            For Each i In menu__Selected_Jobs
                Dim x As New ACall__Detail
                x.DeCompile_v2(i.Compile_v2)

                x.InvoiceNum = sLong(n)
                Change_This_Call(x, 1, i)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Every handler in this class uses this overload. It pairs the edited call's Compile_v2 with
    ''' the Source of the selected entry the edit was copied from. The section and Call_UID go in
    ''' their own arrays.
    ''' </summary>
    Private Sub Change_This_Call(w As ACall__Detail, section As Long, xSource As ACall__Detail)
        Call WCF_Engine.Send_Data__Phaseout(5104, w.Loc_ID, WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, xSource.Source}, {section}, {w.Call_UID})
    End Sub
    ''' <summary>
    ''' Same request, but the Source is taken from the edited call itself.
    ''' </summary>
    Private Sub Change_This_Call(w As ACall__Detail, section As Long)
        Call WCF_Engine.Send_Data__Phaseout(5104, w.Loc_ID, WCF_Engine.Sections.Accounting, My_Page_ID, {w.Compile_v2, w.Source}, {section}, {w.Call_UID})
    End Sub
    ''' <summary>
    ''' Applies an updated call to the form. The item_id numbers match the section codes the
    ''' handlers send: for example, 6 refreshes the Account cell.
    ''' </summary>
    Private Sub Change_This_Call__Update(data As String, item_id As Long)
        Dim x As New ACall__Detail
        x.DeCompile_v2(data)
        ' The cached call for this Call_UID is refilled in place, so other code reading it sees
        ' the new values.
        get_Call(x.Call_UID).DeCompile_v2(x.Compile_v2)

        Dim cc As Janus.Windows.GridEX.GridEXRow
        ' cc is declared outside the loop, so after the GoTo it still holds the row whose CallUID
        ' matched.
        For Each cc In gxDetails.GetRows
            If CType(cc.Cells("CallUID").Value, Guid) = x.Call_UID Then GoTo Reload
        Next
        ' If no visible row has this call, the cached call has still been updated, but the grid
        ' and list are not refreshed.
        Exit Sub

Reload:
        Select Case item_id
            Case 1
                cc.BeginEdit()
                cc.Cells("Invoice #").Value = x.InvoiceNum
                cc.EndEdit()

            Case 2 'Cash
                cc.BeginEdit()
                cc.Cells("Cash").Value = Currency.Empty_Or_Money(x.Payment_Cash)
                cc.EndEdit()

            Case 3 'Check
                cc.BeginEdit()
                cc.Cells("Check").Value = Currency.Empty_Or_Money(x.Payment_Check)
                cc.EndEdit()

            Case 4 'CC
                cc.BeginEdit()
                cc.Cells("CC").Value = Currency.Empty_Or_Money(x.Payment_CC)
                cc.EndEdit()

            Case 5 'Billed
                cc.BeginEdit()
                cc.Cells("Billed").Value = Currency.Empty_Or_Money(x.Payment_Account)
                cc.EndEdit()

            Case 6 'Account
                cc.BeginEdit()
                cc.Cells("Account").Value = x.Account
                cc.EndEdit()

            Case 7 'TC
                cc.BeginEdit()
                cc.Cells("TC").Value = x.TC
                cc.EndEdit()

            Case 8 'Labor
                cc.BeginEdit()
                cc.Cells("Labor").Value = Currency.Empty_Or_Money(x.Labor_Total)
                cc.EndEdit()

            Case 9 'Parts
                cc.BeginEdit()
                cc.Cells("Parts").Value = Currency.Empty_Or_Money(x.Parts)
                cc.EndEdit()

            Case 10 'Tax
                cc.BeginEdit()
                cc.Cells("Tax").Value = Currency.Empty_Or_Money(x.Tax)
                cc.EndEdit()

            Case 11 'CoG
                cc.BeginEdit()
                cc.Cells("CoG").Value = Currency.Empty_Or_Money(x.Cost_of_Goods)
                cc.EndEdit()

            Case 12 'Status
                cc.BeginEdit()
                cc.Cells("Status").Value = Calls.details.Status(x.Status)
                cc.EndEdit()

            Case 13 'Notes
                cc.BeginEdit()
                cc.Cells("Notes").Value = x.Notes.Trim
                cc.EndEdit()

            Case 14 'Paid_Labor
                cc.BeginEdit()
                cc.Cells("Paid Labor").Value = Currency.Empty_Or_Money(x.Labor_Paid)
                cc.EndEdit()

            Case 15 'Paid_Parts
                cc.BeginEdit()
                cc.Cells("Paid Parts").Value = Currency.Empty_Or_Money(x.Parts_Paid)
                cc.EndEdit()

            Case 16 'Paid_Gross
                cc.BeginEdit()
                cc.Cells("Gross").Value = Currency.Empty_Or_Money(x.Pay)
                cc.EndEdit()

            ' Item 17 removes the row, recomputes the totals and starts the animation for the
            ' call's Process_Flag.
            Case 17 'Reform_Call
                cc.Delete()
                Refresh_Detail_Totals()
                Start_Ani(x.Process_Flag)

            ' Item 18 rewrites the five money cells and counts down the recalculation. For
            ' example, with ReCal_Total at 3 the button reads "2 Left to ReCal". When the count
            ' reaches 0, ReCal__Finished runs instead.
            Case 18 'complete_call
                cc.BeginEdit()
                cc.Cells("Labor").Value = Currency.Empty_Or_Money(x.Labor_Total)
                cc.Cells("Parts").Value = Currency.Empty_Or_Money(x.Parts)

                cc.Cells("Paid Labor").Value = Currency.Empty_Or_Money(x.Labor_Paid)
                cc.Cells("Paid Parts").Value = Currency.Empty_Or_Money(x.Parts_Paid)

                cc.Cells("Gross").Value = Currency.Empty_Or_Money(x.Pay)
                cc.EndEdit()
                Start_Ani(x.Process_Flag)

                ReCal_Total -= 1
                If ReCal_Total <= 0 Then
                    ReCal__Finished()
                Else
                    buttReCal.Text = ReCal_Total & " Left to ReCal"
                End If

        End Select

        ' Runs after every item number, including ones with no case.
        Refresh_Detail_List(True, False)
    End Sub

    ''' <summary>
    ''' Opens the first selected job's account in Accounts, using that job's Loc_ID.
    ''' </summary>
    Private Sub menu__Open_Account(sender As Object, e As EventArgs)
        If IsNothing(menu__Selected_Jobs(0)) = False Then Call Accounts.Open_Accounts(menu__Selected_Jobs(0).Account, menu__Selected_Jobs(0).Loc_ID)
    End Sub

    ''' <summary>
    ''' Request 3000 to the Active_Jobs section carries only the call UID, with no string or number
    ''' payload.
    ''' </summary>
    Private Sub menu__Open_Digital_Invoice(sender As Object, e As EventArgs)
        If IsNothing(menu__Selected_Jobs(0)) = False Then Call WCF_Engine.Send_Data__Phaseout(3000, menu__Selected_Jobs(0).Loc_ID,
                                                         WCF_Engine.Sections.Active_Jobs, My_Page_ID, Nothing, Nothing, {menu__Selected_Jobs(0).Call_UID})
    End Sub
    ''' <summary>
    ''' Request 155 carries the Target_Table text and MA_ID along with the call UID.
    ''' </summary>
    Private Sub menu__Open_Call(sender As Object, e As EventArgs)
        If IsNothing(menu__Selected_Jobs(0)) = False Then Call WCF_Engine.Send_Data__Phaseout(155, menu__Selected_Jobs(0).Loc_ID,
                                                         WCF_Engine.Sections.Active_Jobs, My_Page_ID,
                                                         {menu__Selected_Jobs(0).Target_Table.ToString}, {menu__Selected_Jobs(0).MA_ID}, {menu__Selected_Jobs(0).Call_UID})
    End Sub

End Class

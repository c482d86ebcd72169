' Works out two things for the accounting form: which invoice numbers are duplicated or missing,
' and a driver's base pay for a call. Refresh_MissingInvoices walks Working_Detail and keeps the
' rows that pass the status, payment and task combo filters and match Current_View. It hands their
' invoice numbers to Refresh_MissingInvoice, which sorts them and writes duplicates and short gaps
' onto buttMissingInvoices. Get_BasePay picks a rate string from the Payroll record of
' Personnel_OLD_LIST(Person_Used) by task text, account flag and bTC. Get_BasePay_Amount then
' turns that string into money, either as a flat amount or as a percentage of the total.
Imports WelroTra.PRIRELOR.Callsx

Partial Public Class frm_Accounting
    Inherits Form

#Region "Missing Invoices"

    ''' <summary>
    ''' Rebuilds the invoice check from scratch on each call. When Inc_Total is zero it exits before
    ''' touching the button, so the button keeps its previous text and state.
    ''' </summary>
    Private Sub Refresh_MissingInvoices()
        Dim i As Integer
        Try
            If Inc_Total = 0 Then Exit Sub
            Dim iCount As Integer = 0
            ' Slot 0 is never filled and stays zero, so kept invoice numbers occupy slots 1 to
            ' iCount.
            Dim iMissing(0) As Long
            Dim StrTask As String

            ' Starts at 1, so entry 0 of Working_Detail is never checked.
            For i = 1 To Working_Detail.GetUpperBound(0)
                With Working_Detail(i)
                    StrTask = .Task
                    ' A GOA row is matched by the task filter on the text "GOA" instead of its
                    ' real task, so it drops out of the Pick, CDU, Tire, Gas and JS choices.
                    If .Status = Call_Status.GOA Then StrTask = "GOA"
                    ' Each of the three filters passes a row when its combo box is blank, and
                    ' otherwise drops it when the negated case for the selected text holds.
                    ' Combined choices compare raw status numbers: "GOA & Cancel" keeps 5 and 6,
                    ' "Complete & GOA & Cancel" keeps 4 to 6, and "Complete & GOA" keeps 4 to 6
                    ' except Canceled. Text matching no case drops nothing.
                    If cmbStatusFilter.Text = "" OrElse Not (
                        (cmbStatusFilter.Text = "No Cancel" And .Status = Call_Status.Canceled) OrElse
                        (cmbStatusFilter.Text = "Complete" And .Status <> Call_Status.Completed) OrElse
                        (cmbStatusFilter.Text = "GOA" And .Status <> Call_Status.GOA) OrElse
                        (cmbStatusFilter.Text = "Cancel" And .Status <> Call_Status.Canceled) OrElse
                        (cmbStatusFilter.Text = "Void" And .Status <> Call_Status.Void) OrElse
                        (cmbStatusFilter.Text = "GOA & Cancel" AndAlso (.Status < 5 Or .Status > 6)) OrElse
                        (cmbStatusFilter.Text = "Complete & GOA" AndAlso (.Status < 4 Or .Status = Call_Status.Canceled Or .Status > 6)) OrElse
                        (cmbStatusFilter.Text = "Complete & GOA & Cancel" AndAlso (.Status < 4 Or .Status > 6))) Then
                        ' Keeps rows with a nonzero amount in the chosen payment field. "Cash &
                        ' Check" needs either one to be nonzero, and "Account" needs a nonblank
                        ' account.
                        If cmbFilter.Text = "" OrElse Not (
                    (cmbFilter.Text = "Cash & Check" And .Payment_Cash = 0 And .Payment_Check = 0) OrElse
                    (cmbFilter.Text = "Cash" And .Payment_Cash = 0) OrElse
                    (cmbFilter.Text = "Check" And .Payment_Check = 0) OrElse
                    (cmbFilter.Text = "Credit Card" And .Payment_CC = 0) OrElse
                    (cmbFilter.Text = "Account" And .Account = "")) Then
                            ' Matching is case-sensitive on StrTask. "JS" accepts either JS or
                            ' Jump, "LS & Pick" accepts a locksmith task or one containing Pick,
                            ' and "NON LS & Pick" rejects both.
                            If cmbTaskFilter.Text = "" OrElse Not (
                            (cmbTaskFilter.Text = "LS" And (Not Task_Is_Locksmith(StrTask))) OrElse
                            (cmbTaskFilter.Text = "Pick" And StrTask.IndexOf("Pick") = -1) OrElse
                            (cmbTaskFilter.Text = "CDU" And StrTask.IndexOf("CDU") = -1) OrElse
                            (cmbTaskFilter.Text = "LS & Pick" And StrTask.IndexOf("Pick") = -1 And (Not Task_Is_Locksmith(StrTask))) OrElse
                            (cmbTaskFilter.Text = "Tire" And StrTask.IndexOf("Tire") = -1) OrElse
                            (cmbTaskFilter.Text = "Gas" And StrTask.IndexOf("Gas") = -1) OrElse
                            (cmbTaskFilter.Text = "JS" AndAlso (StrTask.Contains("JS") = False And StrTask.Contains("Jump") = False)) OrElse
                            (cmbTaskFilter.Text = "NON LS & Pick" AndAlso (Task_Is_Locksmith(StrTask) OrElse StrTask.IndexOf("Pick") > -1))) Then

                                ' The view check comes last, after all filters, so only rows of
                                ' the current view are compared.
                                If .Process_Flag = Current_View Then
                                    iCount += 1
                                    ' Grows the array by one slot for each kept row and keeps
                                    ' earlier entries.
                                    ReDim Preserve iMissing(iCount)
                                    iMissing(iCount) = .InvoiceNum
                                End If

                            End If
                        End If
                    End If
                End With
            Next

            ' Passes a copy, so the sort inside Refresh_MissingInvoice leaves iMissing in
            ' collection order.
            Refresh_MissingInvoice(CType(iMissing.Clone, Long()))
        Catch ex As Exception
            ' Prefixes the message with the Working_Detail index reached when the error was
            ' raised.
            MsgBox(i & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Compares each number with its neighbour after sorting, and skips any pair containing a zero.
    ''' Example: 101, 101, 104 gives "101 Duplicated" and then 102 and 103 Missing. An array with at
    ''' most one kept invoice never enters the loop and shows "All Invoices Found".
    ''' </summary>
    Private Sub Refresh_MissingInvoice(ByVal l() As Long)
        Dim i As Integer
        Dim count As Integer = 0
        Dim strMsg As String = ""
        Dim j As Integer
        Dim Countdups As Integer = 0
        ' Sorting puts equal numbers side by side and orders gaps, so one pass over neighbours
        ' finds both.
        Array.Sort(l)
        ' The first pair compared is slots 1 and 2.
        For i = 2 To l.GetUpperBound(0)
            If l(i) <> 0 AndAlso l(i - 1) <> 0 AndAlso l(i) = l(i - 1) Then
                Countdups += 1
                strMsg = strMsg & "Invioce " & l(i) & " Duplicated" & vbNewLine
            ElseIf l(i) <> 0 AndAlso l(i - 1) <> 0 AndAlso l(i - 1) + 1 <> l(i) Then
                ' A gap is listed only when the difference is at most 48. For example, 101 to 149
                ' lists the 47 numbers between them, while 101 to 150 lists nothing and leaves
                ' count unchanged.
                If l(i) - l(i - 1) + 1 <= 49 Then
                    count += 1
                    For j = l(i - 1) + 1 To l(i) - 1
                        strMsg = strMsg & "Invioce " & j & " Missing" & vbNewLine
                    Next
                End If
            End If
        Next i

        ' Only listed gaps raise count. Duplicates raise Countdups, and either one enables the
        ' button.
        If count > 0 OrElse Countdups > 0 Then
            ' The whole message goes onto the button, so the text grows by one line per duplicate
            ' or missing number.
            buttMissingInvoices.Text = "Missing Invoices" & vbNewLine & vbNewLine & strMsg
            buttMissingInvoices.Enabled = True
        Else
            buttMissingInvoices.Text = "All Invoices Found"
            buttMissingInvoices.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns zero for locksmith tasks. The task is uppercased first, so matching ignores case. A
    ''' bTC of 0 uses the TC5 rate, and a bTC above 5 matches no Case and returns 0.
    ''' </summary>
    Private Function Get_BasePay(ByVal sTask As String, ByVal NoAccount As Boolean, ByVal bTC As Byte, ByVal dTotal As Double) As Double
        Dim dPay As Double

        'reset task
        sTask = sTask.ToUpper

        If Task_Is_Locksmith(sTask) Then

            dPay = 0

        Else


            ' With an account, every task lacking TIRE and PICK takes an Account rate here. The
            ' EDU-without-PICK, TRUNK, MDUTY and Core branches below are therefore reached only
            ' when NoAccount is True.
            If NoAccount = False And sTask.IndexOf("TIRE") = -1 And sTask.IndexOf("PICK") = -1 Then
                'do not deduct commer from Notired, Tired, Gas Opend fees

                Select Case bTC 'has only one flag because only TC5 APM or other task can not be done by APM

                    Case 0
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC5, dTotal)
                    Case 1
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC1, dTotal)
                    Case 2
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC2, dTotal)
                    Case 3
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC3, dTotal)
                    Case 4
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC4, dTotal)
                    Case 5
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_TC5, dTotal)
                End Select

            ElseIf sTask.IndexOf("EDU") > -1 Then

                ' EDU is tested before plain PICK, so a task containing both uses the EDU_Pick
                ' rates. Other EDU tasks use the EDU_CDU rates.
                If sTask.IndexOf("PICK") > -1 Then

                    Select Case bTC
                        Case 0
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC5, dTotal)
                        Case 1
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC1, dTotal)
                        Case 2
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC2, dTotal)
                        Case 3
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC3, dTotal)
                        Case 4
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC4, dTotal)
                        Case 5
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_Pick_TC5, dTotal)

                    End Select
                Else

                    Select Case bTC
                        Case 0
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC5, dTotal)
                        Case 1
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC1, dTotal)
                        Case 2
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC2, dTotal)
                        Case 3
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC3, dTotal)
                        Case 4
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC4, dTotal)
                        Case 5
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.EDU_CDU_TC5, dTotal)
                    End Select
                End If

            ElseIf sTask.IndexOf("PICK") > -1 Then

                ' Tasks with PICK but not EDU land here whatever NoAccount is.
                Select Case bTC

                    Case 0
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC5, dTotal)
                    Case 1
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC1, dTotal)
                    Case 2
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC2, dTotal)
                    Case 3
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC3, dTotal)
                    Case 4
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC4, dTotal)
                    Case 5
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick_TC5, dTotal)
                End Select
            ElseIf sTask.IndexOf("TRUNK") > -1 Then

                ' TRUNK takes the single Pick rate and ignores bTC.
                dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Pick, dTotal)

            ElseIf sTask.IndexOf("TIRE") > -1 Then

                ' Account tire tasks reach this point because the first test excludes TIRE, and
                ' they use the Account_Tire rates. Tire tasks without an account use the Core_Tire
                ' rates.
                If NoAccount Then

                    Select Case bTC

                        Case 0
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC5, dTotal)
                        Case 1
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC1, dTotal)
                        Case 2
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC2, dTotal)
                        Case 3
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC3, dTotal)
                        Case 4
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC4, dTotal)
                        Case 5
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_Tire_TC5, dTotal)
                    End Select
                Else
                    Select Case bTC

                        Case 0
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC5, dTotal)
                        Case 1
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC1, dTotal)
                        Case 2
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC2, dTotal)
                        Case 3
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC3, dTotal)
                        Case 4
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC4, dTotal)
                        Case 5
                            dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Account_Tire_TC5, dTotal)
                    End Select
                End If

            ElseIf sTask.IndexOf("MDUTY") > -1 Then

                ' MDUTY is tested after TIRE, so a task naming both is paid at the tire rate.
                Select Case bTC

                    Case 0
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC5, dTotal)
                    Case 1
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC1, dTotal)
                    Case 2
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC2, dTotal)
                    Case 3
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC3, dTotal)
                    Case 4
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC4, dTotal)
                    Case 5
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.MedDuty_TC5, dTotal)
                End Select
            Else

                ' Any other task without an account uses the Core rates.
                Select Case bTC

                    Case 0
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC5, dTotal)
                    Case 1
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC1, dTotal)
                    Case 2
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC2, dTotal)
                    Case 3
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC3, dTotal)
                    Case 4
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC4, dTotal)
                    Case 5
                        dPay = Get_BasePay_Amount(Personnel_OLD_LIST(Person_Used).Payroll.Core_TC5, dTotal)
                End Select
            End If
        End If

        Return dPay

    End Function

    ''' <summary>
    ''' Converts a rate string into pay for one call. A string containing "%" is a share of dTotal,
    ''' and any other string is a flat amount.
    ''' </summary>
    Private Function Get_BasePay_Amount(ByRef sPay As String, ByRef dTotal As Double) As Double

        If sPay.IndexOf("%") > -1 Then

            ' A percentage of a zero total is zero, so no rate is read.
            If dTotal = 0 Then

                Get_BasePay_Amount = 0

            Else

                ' Strips the "%" and scales by 0.01. Format rounds to two decimals and returns a
                ' string, which is converted back to Double. Example: "20%" with a total of 150
                ' gives 150 × 0.20 = 30.00.
                Get_BasePay_Amount = Format(dTotal * (Val((sPay & "").Replace("%", "")) * 0.01), "##0.00")

            End If

        Else

            ' Val reads the leading number, so "45" gives 45 and text that does not start with a
            ' digit gives 0.
            Get_BasePay_Amount = Val(sPay)

        End If

    End Function

End Class

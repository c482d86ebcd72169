' Loads pulled call-detail records into the shared Working_Detail array, prepares them for
' accounting, and renders them as the form's filtered call list. Pull_Arrived handles one batch:
' it decodes each record into the next slot, cleans it, prices unprocessed calls and queues its
' index on Auth_Q. It then either sends "08002" plus My_Call_ID to ask for another batch, or, on
' the final batch, clears Pull_Active and rebuilds the views through Refresh_DetailList.
' Refresh_DetailList reads the same array with the filter combos, Current_View and the AAB
' selection. Get_IsFlat, Get_Gross and Refresh_Deposits are helpers over Personnel_OLD_LIST, a
' single detail and a deposit string.
Imports Janus.Windows.GridEX

Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one batch of pulled calls; oCompleted marks the last batch, the only one that ends
    ''' the pull and refreshes the screen.
    ''' </summary>
    Public Sub Pull_Arrived(ByVal sData As String, Optional ByVal oCompleted As Boolean = False)
        ' The count before the first "<" sets how many records follow; Val yields 0 for a
        ' non-numeric prefix, so then no record is decoded and only the progress and next-step
        ' logic runs.
        Dim vCalls As Integer = Val(CutIt(sData, "<"))
        Dim LocCnt As Integer
        Dim cnt As Integer

        Try
            For cnt = 1 To vCalls
                ' Slots are filled from 1 upward, so index 0 of Working_Detail stays unused; the
                ' array must already be large enough or the exception handler below ends the
                ' batch.
                Working_Detail_Spot += 1
                Working_Detail(Working_Detail_Spot).DeCompile(sData)
                For LocCnt = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If Personnel_OLD_LIST(LocCnt).ID = Working_Detail(Working_Detail_Spot).TechID Then
                        Working_Detail(Working_Detail_Spot).TechName = Personnel_OLD_LIST(LocCnt).Displayed_ID
                        Exit For
                    End If
                Next LocCnt
                ' Strips quotes, brackets, separators and slashes from the customer name one
                ' character at a time; the order does not matter since each call removes a single
                ' character everywhere.
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("'", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("""", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("(", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(")", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(",", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace(";", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("{", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("}", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("[", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("]", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("~", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("/", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("\", "")
                Working_Detail(Working_Detail_Spot).CustomerName = Working_Detail(Working_Detail_Spot).CustomerName.Replace("=", "")

                'add LS to calls that are Pick but doesn't have LS in the name and have Pick as Task Category
                If cbPickToLS.Checked Then
                    With Working_Detail(Working_Detail_Spot)
                        ' The match is case-sensitive, so "Pick Up" becomes "LS.Pick Up" while
                        ' "pick up" and "LS Pick" stay unchanged.
                        If .Task.IndexOf("LS") = -1 And .Task.IndexOf("Pick") > -1 Then
                            .Task = .Task.Replace("Pick", "LS.Pick")
                        End If
                    End With
                End If

                ' Pay is computed only for calls whose Process_Flag is 0; calls already flagged
                ' keep their stored pay figures.
                If Working_Detail(Working_Detail_Spot).Process_Flag = 0 Then
                    Calculate_Pay(Working_Detail_Spot, False)

                    ' GOA and canceled calls lose their authorization adjustment text after pay is
                    ' calculated, so Refresh_DetailList's "Only Auth" and "No Auth" filters see
                    ' them as unauthorized unless Auth_Adj_old is set.
                    If Working_Detail(Working_Detail_Spot).Status = Pulsar_Call_Screen.Call_Status.GOA Or Working_Detail(Working_Detail_Spot).Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                        Working_Detail(Working_Detail_Spot).Auth_Adj = ""
                    End If
                End If

                ' Every decoded call is queued, whether or not its pay was calculated.
                Auth_Q.Enqueue(Working_Detail(Working_Detail_Spot).Index)
            Next cnt

            ' Working_Detail_Spot is the running total across all batches, so the bar and label
            ' show overall progress, for example "40 / 120 calls have arrived" after the second
            ' batch of 20.
            pbPull.Value = Working_Detail_Spot
            lblIncoming.Text = Working_Detail_Spot & " / " & Inc_Total & " calls have arrived"

            ' Only the final batch hides the bar, clears Pull_Active, re-enables the range button
            ' and redraws the list and status labels.
            If oCompleted Then
                pbPull.Visible = False
                Pull_Active = False

                buttPullRange.Enabled = True
                Refresh_DetailList()
                Refresh_Status_Labels()

                lblIncoming.Text = Inc_Total & " Calls 0 Need Saved"

                ' The invoice comparison runs only when no digital-invoice pull is active and that
                ' form exists.
                If Pull_DI_Active = False Then
                    If Not IsNothing(frmDigital_Invoices) Then
                        frmDigital_Invoices.Run_Comparison()
                    End If
                End If
            Else
                ' Asks the server for the next batch; Pull_Arrived is called again when it
                ' arrives, so the pull continues one batch at a time.
                TCP_Con.Send_Data("08002" & My_Call_ID)
            End If

        Catch ex As Exception
            ' cnt is the 1-based position within this batch of the failing record; earlier records
            ' stay stored, and neither the next-batch request nor the completion steps run.
            MessageBox.Show(cnt & ": " & ex.Message, "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the deposits list from a string of seven "&lt;"-terminated fields per deposit:
    ''' begin date, end date, amount, taken by, given to, reason, id.
    ''' </summary>
    Private Sub Refresh_Deposits(ByVal data As String)
        Dim id As Integer
        Dim d_begin As Date
        Dim d_end As Date
        Dim amt As Double
        Dim taken_by As String
        Dim given_to As String
        Dim reason As String
        Dim working As ListViewItem

        lvDeposits.Items.Clear()
        ' The loop ends only when data becomes empty, so each pass must take exactly one full
        ' seven-field record.
        Do Until data = ""
            ' The date text is converted implicitly, so a field that is not a valid date raises an
            ' exception and stops the rebuild part way.
            d_begin = CutIt(data, "<")
            d_end = CutIt(data, "<")
            amt = Val(CutIt(data, "<"))
            taken_by = CutIt(data, "<")
            given_to = CutIt(data, "<")
            reason = CutIt(data, "<")
            id = Val(CutIt(data, "<"))
            ' Columns are id, the fixed type label, both dates, amount as currency, then taken by,
            ' given to and reason.
            working = New ListViewItem(id)
            working.SubItems.Add("Deposite")
            working.SubItems.Add(d_begin)
            working.SubItems.Add(d_end)
            working.SubItems.Add(String.Format("{0:c}", amt))
            working.SubItems.Add(taken_by)
            working.SubItems.Add(given_to)
            working.SubItems.Add(reason)
            lvDeposits.Items.Add(working)
        Loop
    End Sub

#Region "General Functions"
    ''' <summary>
    ''' Returns True when the payroll rate chosen for this technician, task and code holds no "%".
    ''' bTC 0 reads the TC5 field and 1 to 4 read TC1 to TC4.
    ''' </summary>
    Private Function Get_IsFlat(ByVal who As Integer, ByVal sTask As String, ByVal bTC As Byte, ByVal IsAccount As Boolean) As Boolean
        ' Upper-casing makes the "PICK" and "TIRE" checks case-insensitive, unlike the task
        ' matching in Pull_Arrived.
        sTask = sTask.ToUpper
        ' Pick rates win before the account check, so "Pick Tire" with IsAccount True still reads
        ' Pick_TC rates.
        If sTask.IndexOf("PICK") > -1 Then
            Select Case bTC
                Case 0
                    Return Personnel_OLD_LIST(who).Payroll.Pick_TC5.IndexOf("%") = -1
                Case 1
                    Return Personnel_OLD_LIST(who).Payroll.Pick_TC1.IndexOf("%") = -1
                Case 2
                    Return Personnel_OLD_LIST(who).Payroll.Pick_TC2.IndexOf("%") = -1
                Case 3
                    Return Personnel_OLD_LIST(who).Payroll.Pick_TC3.IndexOf("%") = -1
                Case 4
                    Return Personnel_OLD_LIST(who).Payroll.Pick_TC4.IndexOf("%") = -1
            End Select
        End If

        ' Non-account calls use Core rates and account calls use Account rates, each with a
        ' separate Tire set; for example "tire change", IsAccount False, bTC 0 reads
        ' Core_Tire_TC5, and "25%" there returns False.
        If IsAccount = False Then
            If sTask.IndexOf("TIRE") > -1 Then
                Select Case bTC
                    Case 0
                        Return Personnel_OLD_LIST(who).Payroll.Core_Tire_TC5.IndexOf("%") = -1
                    Case 1
                        Return Personnel_OLD_LIST(who).Payroll.Core_Tire_TC1.IndexOf("%") = -1
                    Case 2
                        Return Personnel_OLD_LIST(who).Payroll.Core_Tire_TC2.IndexOf("%") = -1
                    Case 3
                        Return Personnel_OLD_LIST(who).Payroll.Core_Tire_TC3.IndexOf("%") = -1
                    Case 4
                        Return Personnel_OLD_LIST(who).Payroll.Core_Tire_TC4.IndexOf("%") = -1
                End Select
            Else
                Select Case bTC
                    Case 0
                        Return Personnel_OLD_LIST(who).Payroll.Core_TC5.IndexOf("%") = -1
                    Case 1
                        Return Personnel_OLD_LIST(who).Payroll.Core_TC1.IndexOf("%") = -1
                    Case 2
                        Return Personnel_OLD_LIST(who).Payroll.Core_TC2.IndexOf("%") = -1
                    Case 3
                        Return Personnel_OLD_LIST(who).Payroll.Core_TC3.IndexOf("%") = -1
                    Case 4
                        Return Personnel_OLD_LIST(who).Payroll.Core_TC4.IndexOf("%") = -1
                End Select
            End If
        Else
            ' For account tire calls with bTC outside 0 to 4, no case matches and control falls
            ' through to the plain Account rates below.
            If sTask.IndexOf("TIRE") > -1 Then
                Select Case bTC
                    Case 0
                        Return Personnel_OLD_LIST(who).Payroll.Account_Tire_TC5.IndexOf("%") = -1
                    Case 1
                        Return Personnel_OLD_LIST(who).Payroll.Account_Tire_TC1.IndexOf("%") = -1
                    Case 2
                        Return Personnel_OLD_LIST(who).Payroll.Account_Tire_TC2.IndexOf("%") = -1
                    Case 3
                        Return Personnel_OLD_LIST(who).Payroll.Account_Tire_TC3.IndexOf("%") = -1
                    Case 4
                        Return Personnel_OLD_LIST(who).Payroll.Account_Tire_TC4.IndexOf("%") = -1
                End Select
            End If

            ' When bTC is outside 0 to 4, no branch returns and the function yields the Boolean
            ' default, False.
            Select Case bTC
                Case 0
                    Return Personnel_OLD_LIST(who).Payroll.Account_TC5.IndexOf("%") = -1
                Case 1
                    Return Personnel_OLD_LIST(who).Payroll.Account_TC1.IndexOf("%") = -1
                Case 2
                    Return Personnel_OLD_LIST(who).Payroll.Account_TC2.IndexOf("%") = -1
                Case 3
                    Return Personnel_OLD_LIST(who).Payroll.Account_TC3.IndexOf("%") = -1
                Case 4
                    Return Personnel_OLD_LIST(who).Payroll.Account_TC4.IndexOf("%") = -1
            End Select
        End If
    End Function

    ''' <summary>
    ''' Gross pay for the detail at this slot: base plus out-of-area, holiday or hazard, labor,
    ''' parts and surcharge, minus the pay adjustment, never below zero.
    ''' </summary>
    Private Function Get_Gross(ByVal detail_spot As Integer) As Double
        Get_Gross = Working_Detail(detail_spot).BasePay
        Get_Gross += Working_Detail(detail_spot).OOA_Paid
        Get_Gross += Working_Detail(detail_spot).HolHaz_Paid
        Get_Gross += Working_Detail(detail_spot).Labor_Paid
        Get_Gross += Working_Detail(detail_spot).Parts_Paid
        Get_Gross += Working_Detail(detail_spot).Pay_Surcharge

        Get_Gross -= Working_Detail(detail_spot).Pay_Adj_Amount

        ' Clamping keeps a large adjustment from producing negative gross, for example 40 + 10 -
        ' 60 gives 0, not -10.
        If Get_Gross < 0 Then
            Get_Gross = 0
        End If
    End Function

    ''' <summary>
    ''' Applies the same sum and zero floor to a structure passed directly; the structure's fields
    ''' are only read.
    ''' </summary>
    Private Function Get_Gross(ByRef w As strucCallDetail) As Double
        Get_Gross = w.BasePay
        Get_Gross += w.OOA_Paid
        Get_Gross += w.HolHaz_Paid
        Get_Gross += w.Labor_Paid
        Get_Gross += w.Parts_Paid
        Get_Gross += w.Pay_Surcharge

        Get_Gross -= w.Pay_Adj_Amount

        If Get_Gross < 0 Then
            Get_Gross = 0
        End If
    End Function
#End Region

#Region "Assign Client"
    ''' <summary>
    ''' Rebuilds lvCalls from Working_Detail with the misc, status, payment and task filters and
    ''' Current_View. It also tallies over-50% pay ratios and fills the AAB figures, then refreshes
    ''' totals and the missing-invoice check.
    ''' </summary>
    Private Sub Refresh_DetailList()

        lvCalls.Items.Clear()
        ' Returning before BeginUpdate keeps BeginUpdate and EndUpdate paired, but the AAB labels,
        ' totals and missing-invoice list are then left as they were.
        If Working_Detail_Spot = 0 Then Exit Sub

        Dim i As Integer
        Dim sPay As String
        Dim LocCnt As Integer
        Dim cnt As Integer
        Dim task2 As String
        Dim over50Count As Integer = 0
        ' Slot 0 stays unused; the array grows by one for each row shown and holds the invoice
        ' numbers in display order.
        Dim missingInvoices(0) As Long

        lvCalls.BeginUpdate()
        Dim item As ListViewItem
        Dim Adj_tmp, Adj_Labor_tmp As Double
        Dim aab As New AAB_Detail

        aab.Selected = cmbAAB__List.SelectedItem
        ' The AAB pay rate comes from the labor rate of the personnel entry at Person_Used.
        aab.PayRate = Personnel_OLD_LIST(Person_Used).Payroll.Labor

        ' Walks every slot up to the array's upper bound, not just up to Working_Detail_Spot.
        For i = 1 To Working_Detail.GetUpperBound(0)

            With Working_Detail(i)
                task2 = .Task
                ' GOA calls show "GOA" as their task, which also drives the task filter and
                ' locksmith checks below.
                If .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    task2 = "GOA"
                End If

                'apply filters
                If Not String.IsNullOrEmpty(cmbFilter__Misc.Text) Then
                    If cmbFilter__Misc.Text = "Only Auth" Then
                        ' "Only Auth" keeps a call when it has adjustment text or Auth_Adj_old is
                        ' not 0.
                        If String.IsNullOrEmpty(.Auth_Adj) And .Auth_Adj_old = 0 Then
                            Continue For
                        End If
                    ElseIf cmbFilter__Misc.Text = "Holiday" Then
                        If .HolHaz = 0 Then
                            Continue For
                        End If
                    ElseIf cmbFilter__Misc.Text = "OOA" Then
                        If .OOA = 0 Then
                            Continue For
                        End If
                    ElseIf cmbFilter__Misc.Text = "No Auth" Then
                        ' "No Auth" keeps only calls with empty adjustment text and Auth_Adj_old
                        ' of 0 or less.
                        If String.IsNullOrEmpty(.Auth_Adj) Then
                            If .Auth_Adj_old > 0 Then
                                Continue For
                            End If
                        Else
                            Continue For
                        End If
                    ElseIf cmbFilter__Misc.Text = "Invoiced vs Parts Tax Labor" Then
                        ' This filter hides calls with no labor, tax or parts and calls whose
                        ' payment equals their sum: Labor 50, Tax 5, Parts 20 with Payment 75 is
                        ' hidden, with Payment 80 it is shown.
                        If .Labor + .Tax + .Parts = 0 Then
                            Continue For
                        Else
                            If .Payment = .Labor + .Tax + .Parts Then
                                Continue For
                            End If
                        End If
                    End If
                End If

                ' A call passes when the filter is blank or no exclusion clause matches, so
                ' unknown filter text hides nothing. The combined options work on numeric status:
                ' "GOA & Cancel" keeps 5 and 6, "Complete & GOA & Cancel" keeps 4 to 6, "Complete
                ' & GOA" keeps 4 to 6 except Canceled.
                If cmbStatusFilter.Text = "" _
                    OrElse Not ((cmbStatusFilter.Text = "No Cancel" And .Status = Pulsar_Call_Screen.Call_Status.Canceled) _
                    OrElse (cmbStatusFilter.Text = "Complete" And Not .Status = Pulsar_Call_Screen.Call_Status.Completed) _
                    OrElse (cmbStatusFilter.Text = "GOA" And Not .Status = Pulsar_Call_Screen.Call_Status.GOA) _
                    OrElse (cmbStatusFilter.Text = "Cancel" And Not .Status = Pulsar_Call_Screen.Call_Status.Canceled) _
                    OrElse (cmbStatusFilter.Text = "Void" And Not .Status = Pulsar_Call_Screen.Call_Status.Void) _
                    OrElse (cmbStatusFilter.Text = "GOA & Cancel" And (.Status < 5 Or .Status > 6)) _
                    OrElse (cmbStatusFilter.Text = "Complete & GOA" And (.Status < 4 Or .Status = Pulsar_Call_Screen.Call_Status.Canceled Or .Status > 6)) _
                    OrElse (cmbStatusFilter.Text = "Complete & GOA & Cancel" And (.Status < 4 Or .Status > 6))) Then

                    ' Payment filters hide calls with a zero amount in the chosen method; "Cash &
                    ' Check" hides a call only when both are zero.
                    If cmbFilter.Text = "" _
                         OrElse Not ((cmbFilter.Text = "Cash & Check" And .Payment_Cash = 0 And .Payment_Check = 0) _
                         OrElse (cmbFilter.Text = "Cash" And .Payment_Cash = 0) _
                         OrElse (cmbFilter.Text = "Check" And .Payment_Check = 0) _
                         OrElse (cmbFilter.Text = "Credit Card" And .Payment_CC = 0) _
                         OrElse (cmbFilter.Text = "Account" And .Payment_Account = 0)) Then

                        ' Task filters match case-sensitively on the display task; the "NON"
                        ' options exclude locksmith or Pick calls rather than require them.
                        If cmbTaskFilter.Text = "" _
                             OrElse Not ((cmbTaskFilter.Text = "LS" And Task_Is_Locksmith(task2) = False) _
                             OrElse (cmbTaskFilter.Text = "Pick" And task2.IndexOf("Pick") = -1) _
                             OrElse (cmbTaskFilter.Text = "CDU" And task2.IndexOf("CDU") = -1) _
                             OrElse (cmbTaskFilter.Text = "LS & Pick" And task2.IndexOf("Pick") = -1 And Task_Is_Locksmith(task2) = False) _
                             OrElse (cmbTaskFilter.Text = "Tire" And task2.IndexOf("Tire") = -1) _
                             OrElse (cmbTaskFilter.Text = "Gas" And task2.IndexOf("Gas") = -1) _
                             OrElse (cmbTaskFilter.Text = "JS" And (task2.Contains("JS") = False And task2.Contains("Jump") = False)) _
                             OrElse (cmbTaskFilter.Text = "LS & NON Pick" And (Task_Is_Locksmith(task2) = False Or task2.Contains("Pick"))) _
                             OrElse (cmbTaskFilter.Text = "NON LS & Pick" And (Task_Is_Locksmith(task2) Or task2.IndexOf("Pick") > -1))) Then

                            ' Only calls whose Process_Flag equals Current_View become rows;
                            ' filtered calls in other views still feed the over-50 count in the
                            ' Else branch.
                            If .Process_Flag = Current_View Then
                                cnt += 1
                                ReDim Preserve missingInvoices(cnt)
                                missingInvoices(cnt) = .InvoiceNum

                                item = New ListViewItem(Working_Detail(i).CustomerName)

                                ' Status colors come first; for other statuses Khaki marks
                                ' non-locksmith calls with no account whose payments total differs
                                ' from Quoted, and Fuchsia below can still override any of these.
                                If .Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                                    item.BackColor = Color.LightCoral
                                ElseIf .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                                    item.BackColor = Color.LimeGreen
                                ElseIf .Status = Pulsar_Call_Screen.Call_Status.Void Then
                                    item.BackColor = Color.LightGray
                                Else
                                    If (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check = .Quoted) = False And Task_Is_Locksmith(task2) = False Then
                                        If .Account = "" Then
                                            item.BackColor = Color.Khaki
                                        Else
                                            item.BackColor = Color.WhiteSmoke
                                        End If
                                    Else
                                        item.BackColor = Color.WhiteSmoke
                                    End If
                                End If

                                ' Shows the pay-period date as month and two-digit day, for
                                ' example "3/07".
                                item.SubItems.Add(.Date_PayPeriod.Month & "/" & Format(.Date_PayPeriod.Day, "00"))
                                item.SubItems.Add(task2)
                                item.SubItems.Add(Working_Detail(i).InvoiceNum)

                                sPay = ""
                                ' Canceled calls get an empty payment cell. The account amount is
                                ' shown net of the surcharge, and each later part is joined with
                                ' two spaces and trimmed so the text never begins with spaces.
                                If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
                                    If .Payment_Account > 0 Then
                                        sPay = Format(.Payment_Account - .Pay_Surcharge, "####0.00") & " ac"
                                    End If

                                    If .Payment_Cash > 0 Then
                                        sPay &= "  " & Format(.Payment_Cash, "####0.00") & " ca"
                                        sPay = sPay.Trim()
                                    End If

                                    If .Payment_CC > 0 Then
                                        sPay &= "  " & Format(.Payment_CC, "####0.00") & " cc"
                                        sPay = sPay.Trim()
                                    End If

                                    If .Payment_Check > 0 Then
                                        sPay &= "  " & Format(.Payment_Check, "####0.00") & " ck"
                                        sPay = sPay.Trim()
                                    End If
                                End If
                                item.SubItems.Add(sPay)
                                item.SubItems.Add(.Account)
                                item.SubItems.Add(.TC)

                                item.SubItems.Add(.BasePay)
                                item.SubItems.Add(.OOA & "/" & .OOA_Paid)
                                item.SubItems.Add(.HolHaz & "/" & .HolHaz_Paid)
                                item.SubItems.Add(.Tax)
                                item.SubItems.Add(IIf(.Parts_Paid = 0, .Parts, .Parts & "/" & .Parts_Paid))
                                item.SubItems.Add(IIf(.Labor_Paid = 0, .Labor, .Labor & "/" & .Labor_Paid))

                                item.SubItems.Add(.Pay)
                                item.SubItems.Add(Gen.Gen.GetStatus(.Status))
                                item.SubItems.Add(.TechName)
                                item.SubItems.Add(.Notes)
                                item.SubItems.Add(.Index)
                                item.SubItems.Add(.Mileage)
                                If .Pay_Adj_Type = "" Then
                                    item.SubItems.Add("")
                                Else
                                    item.SubItems.Add(.Pay_Adj_Type & ": " & String.Format("{0:c}", .Pay_Adj_Amount))
                                End If

                                'get correct tax to show
                                If .TaxUsed > 0 Then
                                    'find location
                                    For LocCnt = 1 To Locs.Location.GetUpperBound(0)
                                        If Locs.Location(LocCnt).Loc_Name = .Location Then Exit For
                                    Next
                                    ' When the search finds no location of this name, LocCnt ends
                                    ' one past the upper bound and the tax cell is left blank.
                                    If LocCnt > Locs.Location.GetUpperBound(0) Then
                                        item.SubItems.Add("")
                                    Else
                                        item.SubItems.Add(Locs.Location(LocCnt).Tax_Name(.TaxUsed))
                                    End If
                                Else
                                    item.SubItems.Add("")
                                End If

                                item.SubItems.Add(.Pay_Surcharge)

                                ' The pay ratio uses labor when there is any, otherwise total
                                ' payments; Pay 26 on Labor 50 gives 52.0%, above 50.4, so the row
                                ' turns Fuchsia and counts only if Process_Flag is above 0.
                                If .Labor > 0 Then
                                    item.SubItems.Add(Format(.Pay / .Labor * 100, "0.0") & "%")
                                    If Val(.Pay / .Labor * 100) > 50.4 Then
                                        If .Process_Flag > 0 Then
                                            over50Count += 1
                                        End If
                                        item.BackColor = Color.Fuchsia
                                    End If
                                Else
                                    If .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0 Then
                                        item.SubItems.Add(Format(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100, "0.0") & "%")
                                        If Val(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100) > 50.4 Then
                                            If .Process_Flag > 0 Then
                                                over50Count += 1
                                            End If
                                            item.BackColor = Color.Fuchsia
                                        End If
                                    Else
                                        item.SubItems.Add("-")
                                    End If
                                End If
                                item.SubItems.Add(.Location)

                                ' Both values are zeroed before each call so one row's adjustments
                                ' do not carry into the next; only positive results are shown.
                                Adj_tmp = 0 : Adj_Labor_tmp = 0
                                Call Refresh__Auth_Adjustments(Working_Detail(i), Adj_tmp, Adj_Labor_tmp, aab)

                                item.SubItems.Add(IIf(Adj_tmp > 0, Adj_tmp.ToString("c"), ""))
                                item.SubItems.Add(.Cost_of_Goods)
                                item.SubItems.Add(IIf(Adj_Labor_tmp > 0, Adj_Labor_tmp.ToString("c"), ""))

                                item.SubItems.Add(.Sub_Area)

                                lvCalls.Items.Add(item)
                            Else
                                ' Repeats the over-50 test without drawing a row, so the label
                                ' counts filtered calls from every processed view.
                                If .Labor > 0 Then
                                    If Val(.Pay / .Labor * 100) > 50.4 Then
                                        If .Process_Flag > 0 Then
                                            over50Count += 1
                                        End If
                                    End If
                                Else
                                    If .Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check > 0 Then
                                        If Val(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100) > 50.4 Then
                                            If .Process_Flag > 0 Then
                                                over50Count += 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End With
        Next i

        ' With no AAB selection all figures show 0; otherwise they use the counts and totals held
        ' in aab after the loop.
        If String.IsNullOrEmpty(aab.Selected) Then
            lblAAB__NumOfAdjCalls.Text = "0"
            lblAAB__Adj_Rate.Text = "0"
            lblAAB__Fig1.Text = "0"
            lblAAB__Labor.Text = "0"
            lblAAB__Fig2.Text = "0"
            lblAAB__Result1.Text = "0"
            lblAAB__LaborForPay.Text = "0"
            lblAAB__Result2.Text = "0"
        Else
            With aab
                ' Fig1 and Fig2 are the same product; for example 4 calls at $10 give $40, and
                ' Labor of $300 gives Result1 of $260.
                .Fig1 = .NumOfAdjCalls * .Adj_Rate
                .Fig2 = .NumOfAdjCalls * .Adj_Rate
                .Result1 = .Labor - .Fig1
                .Result2 = .LaborForPay * (CM(.PayRate) * 0.01)

                lblAAB__NumOfAdjCalls.Text = .NumOfAdjCalls
                lblAAB__Adj_Rate.Text = .Adj_Rate.ToString("c")
                lblAAB__Fig1.Text = .Fig1.ToString("c")
                lblAAB__Labor.Text = .Labor.ToString("c")
                lblAAB__Fig2.Text = .Fig2.ToString("c")
                lblAAB__Result1.Text = .Result1.ToString("c")
                lblAAB__LaborForPay.Text = .LaborForPay.ToString("c")
                lblAAB__Result2.Text = .Result2.ToString("c")
            End With
        End If

        ' The label stays blank rather than showing 0 when no processed call exceeds 50.4%.
        lblOver50Percent.Text = IIf(over50Count > 0, over50Count, "")

        lvCalls.EndUpdate()
        Refresh_Totals()

        ' Passes a copy of the invoice array, so the callee works on its own array object,
        ' distinct from the local one.
        Refresh_MissingInvoice(missingInvoices.Clone)
    End Sub
#End Region
End Class

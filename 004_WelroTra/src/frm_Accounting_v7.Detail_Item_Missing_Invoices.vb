' Fills accounting list rows from call detail records, and checks the invoice numbers of the
' current view for gaps and duplicates. Refresh_DetailList_Single__This writes one call into a
' ListViewItem and colors it by status, payment balance and pay ratio. It also tallies calls whose
' pay exceeds 50.4 percent of labor or of payments. Refresh_MissingInvoices runs the status,
' payment and task combo filters over Working_Jobs and gathers the invoice numbers of calls whose
' Process_Flag equals Current_View. It passes them to Refresh_MissingInvoice, which sorts them and
' writes its findings onto buttMissingInvoices.
Imports System.Math
Imports WelroTra.PRIRELOR.Accounting

Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the call passes Refresh_Pass_Check and its Process_Flag equals
    ''' Current_View, after writing subitems 0 through 31 of lvTarget, so the item needs at least 32
    ''' subitems. sTask is set before any check, even when False is returned. iOver50 is only ever
    ''' increased here, so the caller must reset it.
    ''' </summary>
    Private Function Refresh_DetailList_Single__This(ByRef w As WelroTra.PRIRELOR.Accounting.ACall__Detail, ByRef sTask As String, ByRef iOver50 As Integer, ByRef lvTarget As ListViewItem, ByRef Selected_AAB As AAB_Detail) As Boolean
        With w
            Dim sPay_tmp As String
            Dim dtmp As Double
            Dim dtmp_total As Double

            sTask = .Task
            ' GOA calls are shown and tested as task "GOA" in place of their stored task.
            If .Status = Pulsar_Call_Screen.Call_Status.GOA Then sTask = "GOA"
            If Not Refresh_Pass_Check(w) Then
                Return False
            End If

            If (.Process_Flag = Current_View) Then

                lvTarget.SubItems.Item(0).Text = w.CustomerName

                ' Color precedence: status comes first, then an unbalanced payment on a
                ' non-locksmith task (Khaki with no account, WhiteSmoke with one). The pay-ratio
                ' test further down can still override any of these with High_Pay_Color.
                If .Status = Pulsar_Call_Screen.Call_Status.Canceled Then
                    lvTarget.BackColor = Color.LightCoral
                ElseIf .Status = Pulsar_Call_Screen.Call_Status.GOA Then
                    lvTarget.BackColor = Color.LimeGreen
                ElseIf .Status = Pulsar_Call_Screen.Call_Status.Void Then
                    lvTarget.BackColor = Color.LightGray
                ElseIf ((.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) <> .Quoted) And Not mod_General.Task_Is_Locksmith(sTask) Then
                    If .Account <> "" Then
                        lvTarget.BackColor = Color.WhiteSmoke
                    Else
                        lvTarget.BackColor = Color.Khaki
                    End If
                Else
                    lvTarget.BackColor = Color.WhiteSmoke
                End If

                ' Pay period is shown as month and two-digit day, e.g. March 7 gives "3/07".
                lvTarget.SubItems.Item(1).Text = CStr(.Date_PayPeriod.Month) & "/" & Format(.Date_PayPeriod.Day, "00")

                lvTarget.SubItems.Item(2).Text = sTask
                lvTarget.SubItems.Item(3).Text = CStr(.InvoiceNum)

                sPay_tmp = ""

                ' Canceled calls keep column 4 empty. Each Trim drops the two leading spaces when
                ' earlier parts were empty, e.g. cash 20 and card 15.5 give "20.00 ca  15.50 cc".
                ' The account part shows Payment_Account less Additional_Pay, while the test is on
                ' Payment_Account alone.
                If .Status <> Pulsar_Call_Screen.Call_Status.Canceled Then
                    If .Payment_Account > 0 Then
                        sPay_tmp = "" & Format(.Payment_Account - .Additional_Pay, "####0.00") & " ac"
                    End If
                    If (.Payment_Cash > 0) Then
                        sPay_tmp = sPay_tmp & "  " & Format(.Payment_Cash, "####0.00") & " ca"
                        sPay_tmp = sPay_tmp.Trim
                    End If
                    If .Payment_CC > 0 Then
                        sPay_tmp = sPay_tmp & "  " & Format(.Payment_CC, "####0.00") & " cc"
                        sPay_tmp = sPay_tmp.Trim
                    End If
                    If .Payment_Check > 0 Then
                        sPay_tmp = sPay_tmp & "  " & Format(.Payment_Check, "####0.00") & " ck"
                        sPay_tmp = sPay_tmp.Trim
                    End If
                End If

                lvTarget.SubItems.Item(4).Text = sPay_tmp
                lvTarget.SubItems.Item(5).Text = .Account

                lvTarget.SubItems.Item(6).Text = CStr(.TC)
                lvTarget.SubItems.Item(7).Text = .BasePay.ToString("#######0.##")
                lvTarget.SubItems.Item(8).Text = .OOA.ToString("#######0.##") & "/" & .OOA_Paid.ToString("#######0.##")
                lvTarget.SubItems.Item(9).Text = .HolHaz.ToString("#######0.##") & "/" & .HolHaz_Paid.ToString("#######0.##")
                lvTarget.SubItems.Item(10).Text = .Tax.ToString("#######0.##")

                ' Parts and labor show the total alone while nothing is paid, otherwise
                ' "total/paid", e.g. "80/40".
                lvTarget.SubItems.Item(11).Text = IIf((.Parts_Paid = 0.0), .Parts_Total.ToString("#######0.##"),
                                                      .Parts_Total.ToString("#######0.##") & "/" & .Parts_Paid.ToString("#######0.##"))

                lvTarget.SubItems.Item(12).Text = IIf((.Labor_Paid = 0.0), .Labor_Total.ToString("#######0.##"),
                                                      .Labor_Total.ToString("#######0.##") & "/" & .Labor_Paid.ToString("#######0.##"))
                lvTarget.SubItems.Item(13).Text = .Pay.ToString("#######0.##")
                lvTarget.SubItems.Item(14).Text = Gen.Gen.GetStatus(.Status)
                lvTarget.SubItems.Item(15).Text = .TechName
                lvTarget.SubItems.Item(16).Text = .Notes
                lvTarget.SubItems.Item(17).Text = CStr(.Index)
                lvTarget.SubItems.Item(18).Text = .Tech_Mileage.ToString("#######0.##")
                If .Pay_Adj_Type = "" Then
                    lvTarget.SubItems.Item(19).Text = ""
                Else
                    lvTarget.SubItems.Item(19).Text = .Pay_Adj_Type & ": " & String.Format("{0:c}", .Pay_Adj_Amount)
                End If

                lvTarget.SubItems.Item(20).Text = .Tax_Area__to_String
                lvTarget.SubItems.Item(21).Text = IDSS.Currency.Empty_Or_Money(.Additional_Pay)

                ' The pay ratio uses Labor_Total when it is positive, otherwise the payment sum.
                ' For example, Pay 60 over labor 100 gives "60.0%", which is above 50.4, so the
                ' row turns High_Pay_Color. With neither base positive the column shows "-". The
                ' tally counts only calls with Process_Flag above zero, while the color applies to
                ' any shown row.
                If .Labor_Total > 0 Then
                    lvTarget.SubItems.Item(22).Text = Format(.Pay / .Labor_Total * 100, "0.0") & "%"
                    If Val(.Pay / .Labor_Total * 100) > 50.4 Then
                        If (.Process_Flag > 0) Then iOver50 += 1
                        lvTarget.BackColor = High_Pay_Color

                    End If
                Else
                    If (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) > 0 Then
                        lvTarget.SubItems.Item(22).Text = Format(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100, "0.0") & "%"
                        If Val(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100) > 50.4 Then
                            If (.Process_Flag > 0) Then iOver50 += 1
                            lvTarget.BackColor = High_Pay_Color

                        End If
                    Else
                        lvTarget.SubItems.Item(22).Text = "-"
                    End If

                End If

                lvTarget.SubItems.Item(23).Text = .Location

                ' Both amounts start at zero, so columns 24 and 26 stay blank unless a positive
                ' value comes back from Refresh__Auth_Adjustments.
                dtmp = 0
                dtmp_total = 0
                Refresh__Auth_Adjustments(w, dtmp, dtmp_total, Selected_AAB)

                lvTarget.SubItems.Item(24).Text = IIf(dtmp > 0, dtmp.ToString("c"), "")
                lvTarget.SubItems.Item(25).Text = .Cost_of_Goods
                lvTarget.SubItems.Item(26).Text = IIf(dtmp_total > 0, dtmp_total.ToString("c"), "")
                lvTarget.SubItems.Item(27).Text = .Sub_Area
                lvTarget.SubItems.Item(28).Text = IDSS.Currency.Empty_Or_Money(.Surcharge_Total)

                lvTarget.SubItems.Item(31).Text = IDSS.Currency.Empty_Or_Money(.Labor__Non_Tax)
                lvTarget.SubItems.Item(29).Text = IDSS.Currency.Empty_Or_Money(.Parts__Non_Tax)

                lvTarget.SubItems.Item(30).Text = .Call_UID.ToString

                Return True
            Else
                ' Calls outside the current view get no row but still run the same 50.4 percent
                ' tests. So iOver50 counts qualifying calls of every view with a positive
                ' Process_Flag.
                If .Labor_Total > 0 Then
                    If Val(.Pay / .Labor_Total * 100) > 50.4 AndAlso (.Process_Flag > 0) Then
                        iOver50 += 1
                    End If
                ElseIf (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) > 0 Then
                    If Val(.Pay / (.Payment_Account + .Payment_Cash + .Payment_CC + .Payment_Check) * 100) > 50.4 AndAlso (.Process_Flag > 0) Then
                        iOver50 += 1
                    End If
                End If

                Return False
            End If
        End With
    End Function

    ''' <summary>
    ''' Builds the invoice list for the missing-invoice check. A call must pass every combo whose
    ''' text is non-empty, and combo text that matches none of the tests lets all calls through.
    ''' </summary>
    Private Sub Refresh_MissingInvoices()
        Dim y_Task As String
        Dim x As Integer

        Try
            Dim Last_Song_Index As Integer
            Last_Song_Index = 0

            ' Index 0 stays 0 and numbers fill from index 1, so the array always has at least one
            ' element. Refresh_MissingInvoice skips any pair involving a zero.
            Dim lSongs(0) As Long ' For Missing Invoice

            For Each w In Working_Jobs
                With w
                    y_Task = .Task
                    If .Status = Pulsar_Call_Screen.Call_Status.GOA Then y_Task = "GOA"

                    If cmbStatusFilter.Text <> "" Then
                        If cmbStatusFilter.Text = "No Cancel" And .Status = Pulsar_Call_Screen.Call_Status.Canceled Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Complete" And Not .Status = Pulsar_Call_Screen.Call_Status.Completed Then GoTo Next_Song
                        If cmbStatusFilter.Text = "GOA" And Not .Status = Pulsar_Call_Screen.Call_Status.GOA Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Cancel" And Not .Status = Pulsar_Call_Screen.Call_Status.Canceled Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Void" And Not .Status = Pulsar_Call_Screen.Call_Status.Void Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Quote" And Not .Status = Pulsar_Call_Screen.Call_Status.Quote Then GoTo Next_Song
                        ' Numeric status ranges: "GOA & Cancel" keeps 5 and 6, "Complete & GOA"
                        ' keeps 4 and 6, and "Complete & GOA & Cancel" keeps 4 through 6.
                        If cmbStatusFilter.Text = "GOA & Cancel" AndAlso Not (.Status >= 5 And .Status <= 6) Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Complete & GOA" AndAlso Not (.Status >= 4 And .Status <> 5 And .Status <= 6) Then GoTo Next_Song
                        If cmbStatusFilter.Text = "Complete & GOA & Cancel" AndAlso Not (.Status >= 4 And .Status <= 6) Then GoTo Next_Song
                    End If

                    If cmbFilter.Text <> "" Then
                        If cmbFilter.Text = "Cash & Check" And .Payment_Cash = 0 And .Payment_Check = 0 Then GoTo Next_Song

                        If cmbFilter.Text = "Cash" And .Payment_Cash = 0 Then GoTo Next_Song
                        If cmbFilter.Text = "Check" And .Payment_Check = 0 Then GoTo Next_Song
                        If cmbFilter.Text = "Credit Card" And .Payment_CC = 0 Then GoTo Next_Song
                        If cmbFilter.Text = "Account" And .Account = "" Then GoTo Next_Song
                    End If

                    ' Task tests use y_Task, so a GOA call is matched as "GOA" here; for example,
                    ' the "Pick" filter drops it whatever its stored task.
                    If cmbTaskFilter.Text <> "" Then
                        If cmbTaskFilter.Text = "LS" And Task_Is_Locksmith(y_Task) = False Then GoTo Next_Song
                        If cmbTaskFilter.Text = "Pick" And y_Task.IndexOf("Pick") = -1 Then GoTo Next_Song
                        If cmbTaskFilter.Text = "CDU" And y_Task.IndexOf("CDU") = -1 Then GoTo Next_Song
                        If cmbTaskFilter.Text = "LS & Pick" And y_Task.IndexOf("Pick") = -1 And Task_Is_Locksmith(y_Task) = False Then GoTo Next_Song
                        If cmbTaskFilter.Text = "Tire" And y_Task.IndexOf("Tire") = -1 Then GoTo Next_Song
                        If cmbTaskFilter.Text = "Gas" And y_Task.IndexOf("Gas") = -1 Then GoTo Next_Song
                        If cmbTaskFilter.Text = "JS" AndAlso (y_Task.Contains("JS") = False And y_Task.Contains("Jump") = False) Then GoTo Next_Song
                        If cmbTaskFilter.Text = "NON LS & Pick" AndAlso (Task_Is_Locksmith(y_Task) OrElse y_Task.IndexOf("Pick") > -1) Then GoTo Next_Song
                    End If

                    ' Only calls of the current view that survived every filter are collected.
                    ' Each GoTo above jumps past this to the loop's Next.
                    If .Process_Flag = Current_View Then
                        Last_Song_Index += 1
                        ReDim Preserve lSongs(Last_Song_Index)
                        lSongs(Last_Song_Index) = .InvoiceNum
                    End If
                End With

Next_Song:
            Next

            Refresh_MissingInvoice(lSongs.Clone)
        Catch ex As Exception
            MsgBox(x & ": " & ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Compares each sorted number with its lower neighbour from index 2 upward and lists
    ''' duplicates and gaps in z. n_Missing_Invoices counts gaps, not missing numbers.
    ''' </summary>
    Private Sub Refresh_MissingInvoice(ByVal l() As Long)
        Dim n_Missing_Invoices As Integer
        n_Missing_Invoices = 0

        Dim z As String
        z = ""

        Dim j As Long
        Dim iDulicatedInvoice As Integer
        iDulicatedInvoice = 0

        ' Sorting ascending makes equal numbers adjacent, so duplicates and gaps show up between
        ' neighbours.
        Array.Sort(l)

        ' With fewer than three elements (one collected invoice or none) the loop does not run,
        ' and the button reads "All Invoices Found".
        For i = 2 To l.GetUpperBound(0)
            If l(i) = 0 Or l(i - 1) = 0 Then
                GoTo NextFor
            End If
            'look for miss or duplicated invoice numbers
            If l(i) = l(i - 1) Then
                ' Each extra copy counts, e.g. three calls with invoice 105 add two "Duplicated"
                ' lines.
                iDulicatedInvoice += 1
                z += "Invioce " & l(i) & " Duplicated" & vbCrLf
                GoTo NextFor
            End If

            If l(i - 1) + 1 = l(i) Then
                GoTo NextFor
            End If

            ' Gaps spanning more than 49 numbers, counting both ends, are ignored. For example,
            ' 100 then 148 gives 49 and lists 101 through 147, while 100 then 149 gives 50 and
            ' lists nothing.
            If l(i) - l(i - 1) + 1 > 49 Then
                'Something is wrong with this data file
                GoTo NextFor
            End If
            ' One gap adds one to the count however many numbers it lists; 100 then 103 lists 101
            ' and 102 but counts once.
            n_Missing_Invoices += 1

            For j = l(i - 1) + 1 To l(i) - 1
                z += "Invioce " & j & " Missing" & vbCrLf
            Next

NextFor:
        Next

        ' Duplicates reach the button text as gaps do. With neither gaps nor duplicates the
        ' button reads "All Invoices Found".
        If n_Missing_Invoices > 0 OrElse iDulicatedInvoice > 0 Then
            buttMissingInvoices.Text = "Missing Invoices" & vbCrLf & vbCrLf & z
            buttMissingInvoices.Enabled = True
        Else
            buttMissingInvoices.Text = "All Invoices Found"
            buttMissingInvoices.Enabled = False
        End If
    End Sub

End Class

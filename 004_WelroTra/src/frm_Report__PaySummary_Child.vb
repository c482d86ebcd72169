''' <summary>
''' Fills one ListView, lvOutput, with one of two reports built from delimited text: a pay summary
''' (the two Work_This overloads) or a cycle time grid (Cycle_Time_Report). Pay summary rows split
''' each invoice's amount into earnings and surcharge, and the rows end with totals split by a
''' taxable percentage. The cycle time grid merges admin adjustments fetched from a reports web
''' service chosen by IP_Active_Now, and it keeps its total row in lvTotal. When Cycle_Mode is True,
''' right-clicking a grid row lets a user add, change or remove an adjustment through the same
''' service. The row and total are then recomputed by Refresh_Totals, which relies on
''' Cycle_Time_Report having built the columns and lvTotal first.
''' </summary>
Public Class frm_Report__PaySummary_Child
    ''' <summary>
    ''' Passed as-is to the adjustment insert and update services; nothing in this form assigns it.
    ''' </summary>
    Public Tech_ID As String
    ''' <summary>
    ''' A right-click on the list opens the adjustment menu only when this is True; nothing in this
    ''' form sets it.
    ''' </summary>
    Public Cycle_Mode As Boolean
    ''' <summary>
    ''' Rebuilt from the selected row's date and start-time cells just before each insert or update,
    ''' and sent with that call.
    ''' </summary>
    Public In_Date As Date
    ''' <summary>
    ''' The Total Hours row added by Cycle_Time_Report; Refresh_Totals rewrites its second cell, so
    ''' it must exist before any adjustment is made.
    ''' </summary>
    Private lvTotal As ListViewItem
    ''' <summary>IP_Active_Now, by the names this screen gives it: 0 the primary services, 1 the backup, 2 the offline copy.</summary>
    Private Enum action As Integer
        Primary = 0
        Back_Up = 1
        Current_Offline = 2
    End Enum
    Private Sub frm_Report__PaySummary_Child_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Builds the pay summary from sData. Its records are separated by "Av4A", and each record's
    ''' fields, cut in order by "&lt;t", are: first-column text, timestamp, gross amount, notes,
    ''' adjustment pay, adjustment name and surcharge. dTaxable is a percentage, e.g. 30 means 30%,
    ''' and is used only for the taxable split of the total.
    ''' </summary>
    Public Sub Work_This(ByVal sData As String, ByVal dTaxable As Decimal, ByVal dNonTax As Decimal, ByVal Include_Adj As Boolean)
        Dim sTaxable As String = dTaxable & "%"
        Dim sNonTaxable As String = dNonTax & "%"
        Dim sNotes As String
        Dim dBF, dPay, dNonTaxable, dSurcharge As Decimal
        Dim dTS As Date
        Dim b3, sAdjName As String
        Dim lvi As ListViewItem
        dSurcharge = 0
        ' Turns the percentage into a factor (30 becomes 0.3) after the label text was captured
        ' above, so the label still reads "30%".
        dTaxable *= 0.01
        dNonTax *= 0.1
        Dim count As Integer = 0
        Dim dTotal As Double = 0
        lvOutput.Items.Clear()
        ' Cut removes each record from the front of sData, so the loop ends once every record is
        ' consumed; an empty sData gives no invoice rows but still the separator and total rows.
        Do Until String.IsNullOrEmpty(sData)
            count += 1
            b3 = Cut(sData, "Av4A")
            lvi = New ListViewItem(Cut(b3, "<t"))
            dTS = IDSS.Date_TS.set_SDT(Cut(b3, "<t"))
            lvi.SubItems.Add(dTS.Month & "/" & dTS.Day & "/" & dTS.Year)
            dBF = sDecimal(Cut(b3, "<t").Replace("%", ""))
            sNotes = Cut(b3, "<t")
            dPay = sDecimal(Cut(b3, "<t").Replace("%", ""))
            sAdjName = Cut(b3, "<t")
            dNonTaxable = sDecimal(Cut(b3, "<t").Replace("%", ""))
            ' The surcharge is taken out of the invoice amount and counted on its own. For gross
            ' 120 with surcharge 20, the invoice row shows 100.00 with a 20.00 Surcharge row under
            ' it, and 100 is added to dTotal and 20 to dSurcharge.
            dBF = dBF - dNonTaxable
            dSurcharge += dNonTaxable
            dTotal += dBF
            ' The adjustment is put before any existing notes, joined by "/". With pay zero only
            ' the name is used (Cell/late); with positive pay the name and amount are used (in
            ' en-US, Cell: $10.00/late); with only pay, "PAdj:" and the amount are used. A named
            ' adjustment with negative pay leaves the notes unchanged.
            If Include_Adj Then
                If Not String.IsNullOrEmpty(sAdjName) And dPay = 0 Then
                    If String.IsNullOrEmpty(sNotes) Then
                        sNotes = sAdjName
                    Else
                        sNotes = sAdjName & "/" & sNotes
                    End If
                ElseIf Not String.IsNullOrEmpty(sAdjName) And dPay > 0 Then
                    'show as $10 - Cell
                    If String.IsNullOrEmpty(sNotes) Then
                        sNotes = sAdjName & ": " & dPay.ToString("c")
                    Else
                        sNotes = sAdjName & ": " & dPay.ToString("c") & "/" & sNotes
                    End If
                ElseIf String.IsNullOrEmpty(sAdjName) And dPay > 0 Then
                    'show as $10 - Cell
                    If String.IsNullOrEmpty(sNotes) Then
                        sNotes = "PAdj: " & dPay.ToString("c")
                    Else
                        sNotes = "PAdj: " & dPay.ToString("c") & "/" & sNotes
                    End If

                End If
            End If
            lvi.SubItems.Add(String.Format("{0:c}", dBF))
            lvi.SubItems.Add(sNotes)
            lvOutput.Items.Add(lvi)
            ' A surcharge row, with blank first two cells, follows its invoice only when that
            ' invoice's surcharge is positive.
            If dNonTaxable > 0 Then
                lvi = New ListViewItem("")
                lvi.SubItems.Add("")
                lvi.SubItems.Add(String.Format("{0:c}", dNonTaxable))
                lvi.SubItems.Add("Surcharge")
                lvOutput.Items.Add(lvi)
            End If

        Loop
        lvi = New ListViewItem("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------------------------")
        lvOutput.Items.Add(lvi)
        'Now the total
        dTaxable = Val(Format(dTotal * dTaxable, "###00.00"))
        dNonTax = dTotal - dTaxable
        lvi = New ListViewItem("Count")
        lvi.SubItems.Add(count & " Invoices")
        lvi.SubItems.Add(String.Format("{0:c}", dTotal))
        lvi.SubItems.Add("Non-Taxable Income Percentage  (" & sNonTaxable & "): " & String.Format("{0:c}", dNonTax))
        lvOutput.Items.Add(lvi)
        lvi = New ListViewItem("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("  Taxable Income Percentage  (" & sTaxable & "): " & String.Format("{0:c}", dTaxable))
        lvOutput.Items.Add(lvi)
        ' Appears only when the surcharges summed above zero.
        If dSurcharge > 0 Then
            lvi = New ListViewItem("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add(String.Format("{0:c}", dSurcharge))
            lvi.SubItems.Add("Total Surcharge")
            lvOutput.Items.Add(lvi)
        End If

    End Sub
    ''' <summary>
    ''' Same summary for data holding iCount records whose fields are cut by "&lt;" in the same
    ''' order, with no record separator. The adjustment name is read and dropped, and no adjustment
    ''' notes are added. The loop runs iCount times rather than until sData is consumed, and the
    ''' Count row shows iCount.
    ''' </summary>
    Public Sub Work_This(ByVal sData As String, ByVal iCount As Integer, ByVal dTaxable As Double, ByVal dNonTax As Double)
        Dim sTaxable As String = dTaxable & "%"
        Dim sNonTaxable As String = dNonTax & "%"
        Dim sNotes As String
        Dim dBF, dPay, dNonTaxable As Double
        Dim dSurcharge As Double = 0
        Dim dTS As Date
        Dim b3 As String
        Dim lvi As ListViewItem
        dTaxable *= 0.01
        dNonTax *= 0.1
        Dim count As Integer
        Dim dTotal As Double = 0
        lvOutput.Items.Clear()
        For count = 1 To iCount
            lvi = New ListViewItem(CutIt(sData, "<"))
            b3 = CutIt(sData, "<")
            ' A date field that IsDate accepts is shown as month/day/year; anything else is shown
            ' exactly as received.
            If IsDate(b3) Then
                dTS = b3
                lvi.SubItems.Add(dTS.Month & "/" & dTS.Day & "/" & dTS.Year)
            Else
                lvi.SubItems.Add(b3)
            End If
            ' Val reads the leading number after any % signs are stripped, so text that isn't
            ' numeric counts as 0.
            dBF = Val(CutIt(sData, "<").Replace("%", ""))
            sNotes = CutIt(sData, "<")
            dPay = Val(CutIt(sData, "<").Replace("%", ""))
            b3 = CutIt(sData, "<")
            dNonTaxable = Val(CutIt(sData, "<").Replace("%", ""))
            dBF = dBF - dNonTaxable
            dSurcharge += dNonTaxable
            dTotal += dBF
            lvi.SubItems.Add(String.Format("{0:c}", dBF))
            lvi.SubItems.Add(sNotes)
            lvOutput.Items.Add(lvi)
            If dNonTaxable > 0 Then
                lvi = New ListViewItem("")
                lvi.SubItems.Add("")
                lvi.SubItems.Add(String.Format("{0:c}", dNonTaxable))
                lvi.SubItems.Add("Surcharge")
                lvOutput.Items.Add(lvi)
            End If

        Next
        lvi = New ListViewItem("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------------------------")
        lvOutput.Items.Add(lvi)
        'Now the total
        dTaxable = Val(Format(dTotal * dTaxable, "###00.00"))
        dNonTax = dTotal - dTaxable
        lvi = New ListViewItem("Count")
        lvi.SubItems.Add(iCount & " Invoices")
        lvi.SubItems.Add(String.Format("{0:c}", dTotal))
        lvi.SubItems.Add("Non-Taxable Income Percentage  (" & sNonTaxable & "): " & String.Format("{0:c}", dNonTax))
        lvOutput.Items.Add(lvi)
        lvi = New ListViewItem("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("  Taxable Income Percentage  (" & sTaxable & "): " & String.Format("{0:c}", dTaxable))
        lvOutput.Items.Add(lvi)
        If dSurcharge > 0 Then
            lvi = New ListViewItem("")
            lvi.SubItems.Add("")
            lvi.SubItems.Add(String.Format("{0:c}", dSurcharge))
            lvi.SubItems.Add("Total Surcharge")
            lvOutput.Items.Add(lvi)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the list as the cycle time grid. Each "Av4A" record carries task name, call ID,
    ''' start, end, status, job minutes and invoice ID, cut by "&lt;t". The adjustment code relies
    ''' on these columns: 0 is the invoice ID in a zero-width column, 7 the reported minutes, 8 the
    ''' admin adjustment and 9 the cycle time.
    ''' </summary>
    Public Sub Cycle_Time_Report(ByVal sData As String)
        Dim b1 As String = "<t"
        Dim b2 As String = "Av4A"
        lvOutput.Columns.Clear()
        lvOutput.Columns.Add("CallID", 0)
        lvOutput.Columns.Add("Invoice", 80)
        lvOutput.Columns.Add("Date", 80)
        lvOutput.Columns.Add("Start Time", 80)
        lvOutput.Columns.Add("End Time", 80)
        lvOutput.Columns.Add("Status", 60)
        lvOutput.Columns.Add("Job Time", 80)
        lvOutput.Columns.Add("Reported Time", 100)
        lvOutput.Columns.Add("Admin Adj", 80)
        lvOutput.Columns.Add("Cycle Time", 80)
        Dim invoices As Integer = 0
        Dim Call_ID As Long
        Dim StartTime, EndTime As DateTime
        Dim CallStatus As String
        Dim CycleOffset, Job_Time As Integer
        Dim TaskName As String
        ' Locksmith tasks have their start moved 10 minutes earlier. The shifted time feeds the
        ' date, start time and Job Time cells, and later In_Date for adjustments.
        CycleOffset = -10
        Dim CycleTime As Integer
        Dim LSCycleTime As Integer
        Dim LSCount, NonLSCount As Integer
        LSCount = 0
        NonLSCount = 0
        lvOutput.Items.Clear()
        Dim invoice_id As Long
        Dim lvi As ListViewItem
        Dim row As String = ""
        Dim inlist As String = ""
        Do Until sData = ""
            row = Cut(sData, b2)
            TaskName = Cut(row, b1)
            Call_ID = sLong(Cut(row, b1))
            StartTime = IDSS.Date_TS.set_SDT(Cut(row, b1))
            EndTime = IDSS.Date_TS.set_SDT(Cut(row, b1))
            CallStatus = Cut(row, b1)
            ' CInt throws on a job time that isn't numeric, unlike the sLong and Val reads around
            ' it.
            Job_Time = CInt(Cut(row, b1))
            invoice_id = Val(Cut(row, b1))
            ' Each invoice ID is followed by "hg95ks", e.g. 101 and 102 give 101hg95ks102hg95ks;
            ' this list is sent to the adjustment service.
            inlist &= invoice_id & "hg95ks"

            If Task_Is_Locksmith(TaskName) Then
                StartTime = StartTime.AddMinutes(CycleOffset)
            End If
            lvi = New ListViewItem(invoice_id)
            lvi.SubItems.Add(Call_ID)
            lvi.SubItems.Add(StartTime.ToShortDateString)
            lvi.SubItems.Add(StartTime.ToShortTimeString)
            lvi.SubItems.Add(EndTime.ToShortTimeString)
            lvi.SubItems.Add(IIf(Task_Is_Locksmith(TaskName), "LS ", "") & CallStatus)
            ' Job Time is the minutes between the shifted start and the end; Reported Time and the
            ' starting Cycle Time are the job minutes from the data.
            lvi.SubItems.Add(DateDiff(DateInterval.Minute, StartTime, EndTime))
            lvi.SubItems.Add(Job_Time)
            lvi.SubItems.Add("")
            lvi.SubItems.Add(0 + Job_Time)
            lvOutput.Items.Add(lvi)
            invoices += 1
            ' Reported minutes are summed separately for locksmith and other tasks; both sums are
            ' added together for the total hours.
            If Task_Is_Locksmith(TaskName) Then
                LSCycleTime += Job_Time
                LSCount += 1
            Else
                CycleTime += Job_Time
                NonLSCount += 1
            End If
        Loop
        ' Cleared before the call, so the offline case or a call that throws leaves it empty, the
        ' merge loop below is skipped and no admin adjustments are shown.
        sData = ""
        Dim invoice_task_id As Long
        Dim calltime As Integer
        Try
            Select Case IP_Active_Now
                Case action.Primary
                    sData = My.WebServices.WelroTra_Reports_p_reports.report__CycleTime_Load("YOUR_API_KEY", inlist)

                Case action.Back_Up
                    sData = My.WebServices.WelroTra_Reports_b_reports.report__CycleTime_Load("YOUR_API_KEY", inlist)
                Case action.Current_Offline
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Loading Adjustments. Admin adjustments are not included in this report.", "Cycle Time Report")
        End Try

        ' The reply alternates invoice ID and adjustment minutes, each ended by "hg95ks". Only the
        ' first row with a matching ID gets the minutes; e.g. reported 45 plus adjustment 15 makes
        ' its cycle time 60, and the 15 is added to the running total. Minutes for an ID with no
        ' row are dropped, and an ID of 0 consumes only that one field.
        Do Until sData = ""
            invoice_task_id = Val(Cut(sData, "hg95ks"))
            If invoice_task_id <> 0 Then
                calltime = Val(Cut(sData, "hg95ks"))
                For Each lvi In lvOutput.Items
                    If Val(lvi.SubItems(0).Text) = Val(invoice_task_id) Then
                        CycleTime += calltime
                        lvi.SubItems(8).Text = calltime
                        lvi.SubItems(9).Text = calltime + Val(lvi.SubItems(7).Text)
                        Exit For
                    End If
                Next
            End If

        Loop

        lvi = New ListViewItem("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------")
        lvi.SubItems.Add("---------------------------")
        lvOutput.Items.Add(lvi)
        lvi = New ListViewItem("Count")
        lvi.SubItems.Add(invoices & " Invoices")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("")
        lvi.SubItems.Add("")
        lvOutput.Items.Add(lvi)
        ' Kept in lvTotal so Refresh_Totals can rewrite it after an adjustment. Minutes become
        ' hours to one decimal: 150 minutes plus 30 locksmith minutes gives 3.0 hours.
        lvTotal = New ListViewItem("Total Hours")
        lvTotal.SubItems.Add(Format((CycleTime + LSCycleTime) / 60, "###0.0") & " hours")

        lvTotal.SubItems.Add("")
        lvTotal.SubItems.Add("")
        lvTotal.SubItems.Add("")
        lvTotal.SubItems.Add("")
        lvOutput.Items.Add(lvTotal)
    End Sub

    ''' <summary>
    ''' The adjustment menu is offered only in Cycle_Mode, on a right-click with a row selected, and
    ''' for the three JobTitle values listed. The adjustment cell decides the choice: blank or zero
    ''' (Val gives 0 for both) offers Add, and anything else offers Change and Remove.
    ''' </summary>
    Private Sub lvOutput_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvOutput.MouseUp
        If Cycle_Mode = True Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If lvOutput.SelectedItems.Count = 0 Then
                    Exit Sub
                End If
                If My_Settings.MeMe.JobTitle = 90 Or My_Settings.MeMe.JobTitle = 100 Or My_Settings.MeMe.JobTitle = 32 Then
                    Dim ContextMenu As New ContextMenu()
                    If Val(lvOutput.SelectedItems(0).SubItems(8).Text) = 0 Then
                        ContextMenu.MenuItems.Add("Add Amount", AddressOf menu__Add_Amount)
                    Else
                        ContextMenu.MenuItems.Add("Change Amount", AddressOf menu__Change_Amount)
                        ContextMenu.MenuItems.Add("Remove Amount", AddressOf menu__Remove_Amount)
                    End If
                    ContextMenu.Show(sender, e.Location)

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores a new adjustment for the selected row. In_Date joins the row's date and start-time
    ''' cells and is converted to Date implicitly, so for locksmith rows it carries the start
    ''' already moved 10 minutes earlier.
    ''' </summary>
    Private Sub menu__Add_Amount()
        In_Date = lvOutput.SelectedItems(0).SubItems(2).Text & " " & lvOutput.SelectedItems(0).SubItems(3).Text
        Dim invoice_number As Long = sLong(lvOutput.SelectedItems(0).Text)
        If invoice_number = 0 Then
            Exit Sub
        End If

        ' Val reads the leading number of the reply, and the result is stored as a whole number.
        ' An empty reply, a cancelled box or text that isn't a number gives 0, and nothing is
        ' sent.
        Dim Adjust As Long = Val(InputBox("Enter amount", "Add Adjustment", "").Trim)
        If Adjust = 0 Then
            Exit Sub
        End If
        ' Stays False when offline or when the call throws, so the grid changes only after the
        ' service reports success.
        Dim Ok As Boolean = False
        Try
            Select Case IP_Active_Now
                Case action.Primary
                    Ok = My.WebServices.WelroTra_Reports_p_reports.report__CycleTime_Insert("YOUR_API_KEY", invoice_number, Adjust, Tech_ID, In_Date)
                Case action.Back_Up
                    Ok = My.WebServices.WelroTra_Reports_b_reports.report__CycleTime_Insert("YOUR_API_KEY", invoice_number, Adjust, Tech_ID, In_Date)
                Case action.Current_Offline
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Adding Adjustment", "Add Amount")

        End Try
        ' The row shows the new adjustment, its cycle time becomes the adjustment plus the
        ' reported minutes in column 7, and the total row is then recomputed from the whole grid.
        If Ok = True Then
            lvOutput.SelectedItems(0).SubItems(8).Text = Adjust
            lvOutput.SelectedItems(0).SubItems(9).Text = Adjust + Val(lvOutput.SelectedItems(0).SubItems(7).Text)
            Refresh_Totals()

        End If

    End Sub

    ''' <summary>
    ''' Same flow as Add but replaces an existing adjustment through the update service; a zero
    ''' entry leaves the adjustment unchanged rather than clearing it.
    ''' </summary>
    Private Sub menu__Change_Amount()
        In_Date = lvOutput.SelectedItems(0).SubItems(2).Text & " " & lvOutput.SelectedItems(0).SubItems(3).Text
        Dim invoice_number As Long = sLong(lvOutput.SelectedItems(0).Text)
        If invoice_number = 0 Then
            Exit Sub
        End If
        Dim Adjust As Long = Val(InputBox("Enter new amount", "Change Adjustment", "").Trim)
        If Adjust = 0 Then
            Exit Sub
        End If
        Dim Ok As Boolean = False
        Try
            Select Case IP_Active_Now
                Case action.Primary
                    Ok = My.WebServices.WelroTra_Reports_p_reports.report__CycleTime_Update("YOUR_API_KEY", invoice_number, Adjust, Tech_ID, In_Date)
                Case action.Back_Up
                    Ok = My.WebServices.WelroTra_Reports_b_reports.report__CycleTime_Update("YOUR_API_KEY", invoice_number, Adjust, Tech_ID, In_Date)
                Case action.Current_Offline
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Updating Adjustment", "Change Amount")

        End Try
        If Ok = True Then
            lvOutput.SelectedItems(0).SubItems(8).Text = Adjust
            lvOutput.SelectedItems(0).SubItems(9).Text = Adjust + Val(lvOutput.SelectedItems(0).SubItems(7).Text)
            Refresh_Totals()

        End If

    End Sub
    ''' <summary>
    ''' Deletes the adjustment by invoice number alone, with no prompt. On success it clears the
    ''' adjustment cell and resets the cycle time to the reported minutes.
    ''' </summary>
    Private Sub menu__Remove_Amount()
        Dim invoice_number As Long = sLong(lvOutput.SelectedItems(0).Text)
        If invoice_number = 0 Then
            Exit Sub
        End If
        Dim Ok As Boolean = False
        Try
            Select Case IP_Active_Now
                Case action.Primary
                    Ok = My.WebServices.WelroTra_Reports_p_reports.report__CycleTime_Delete("YOUR_API_KEY", invoice_number)
                Case action.Back_Up
                    Ok = My.WebServices.WelroTra_Reports_b_reports.report__CycleTime_Delete("YOUR_API_KEY", invoice_number)
                Case action.Current_Offline
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select
        Catch ex As Exception
            MessageBox.Show("Error Removing Adjustment", "Remove Amount")

        End Try
        If Ok = True Then
            lvOutput.SelectedItems(0).SubItems(8).Text = ""
            lvOutput.SelectedItems(0).SubItems(9).Text = lvOutput.SelectedItems(0).SubItems(7).Text
            Refresh_Totals()

        End If
    End Sub

    Private Sub lvOutput_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvOutput.SelectedIndexChanged


    End Sub
    ''' <summary>
    ''' Recomputes total hours from column 9 of every row with more than seven cells, which leaves
    ''' out the separator (four cells) and the Count and total rows (six cells each). It reads the
    ''' current grid, so adjustments made since loading are included; lvTotal must already be set by
    ''' Cycle_Time_Report.
    ''' </summary>
    Private Sub Refresh_Totals()
        Dim lvi As ListViewItem
        Dim CycleTime As Integer = 0
        For Each lvi In lvOutput.Items
            If lvi.SubItems.Count > 7 Then
                CycleTime += Val(lvi.SubItems(9).Text)
            End If
        Next
        ' E.g. cycle times of 60 and 30 minutes give 90 / 60, shown as 1.5 hours.
        lvTotal.SubItems(1).Text = Format(CycleTime / 60, "###0.0") & " hours"
    End Sub
End Class

' Filters, shows and totals accounting detail rows for pulled calls, and handles location choice
' and call pulling for the form. Refresh_DetailList walks Working_AccountDetail from index 1 and
' applies the hide-cancelled, hide-Gas and view filters through filter_Check. It builds one
' ListView row per record, tags the row with its call Guid, then calls Refresh_Totals.
' Refresh_Detail_Item later rewrites a single row in place, found by that Guid, so both must keep
' the same column order. Checking locations rebuilds Selected_Loc_ID and the account list; pulling
' checks the inputs, queues date ranges, clears the working data and sends the first range
' request.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Threading
Imports WelroTra.PRIRELOR

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Decides whether a record passes the view chosen in cmbPView by comparing Total_Collected
    ''' with Payment_Account. Any text not matched, including "All", passes everything. For example,
    ''' a record with 40 collected on a 100 account passes "Not Paid", "Not Fully Paid" and both
    ''' combined views, but fails "Paid", "No Payments" and "Over Paid".
    ''' </summary>
    Private Function filter_Check(ByRef x As strucAccountDetail) As Boolean
        Select Case cmbPView.Text
            Case "No Payments"
                If x.Total_Collected = 0 Then Return True Else Return False
            Case "Paid"
                If x.Total_Collected >= x.Payment_Account Then Return True Else Return False
            Case "Not Paid"
                If x.Total_Collected < x.Payment_Account Then Return True Else Return False
            Case "Not Fully Paid"
                If (x.Total_Collected > 0 AndAlso x.Total_Collected < x.Payment_Account) Then Return True Else Return False
            Case "Over Paid"
                If x.Total_Collected > x.Payment_Account Then Return True Else Return False
            Case "Bad Debt"
                ' A Paid_Status of 5 is the bad-debt marker; get_BackColor and Refresh_Totals test
                ' the same value.
                If x.Paid_Status = 5 Then Return True Else Return False
            Case "Paid/Not Fully Paid"
                ' Passes any record paid in full or paid in part. A zero-amount record with
                ' nothing collected also passes, because 0 >= 0.
                If x.Total_Collected >= x.Payment_Account Then Return True
                If (x.Total_Collected > 0 AndAlso x.Total_Collected < x.Payment_Account) Then Return True
                Return False
            Case "Not Paid/Not Fully Paid"
                If x.Total_Collected < x.Payment_Account Then Return True
                If (x.Total_Collected > 0 AndAlso x.Total_Collected < x.Payment_Account) Then Return True
                Return False
            Case Else
                Return True
        End Select
    End Function
    ''' <summary>
    ''' Rebuilds the whole list from Working_AccountDetail. BeginUpdate and EndUpdate wrap the adds
    ''' so the control redraws once.
    ''' </summary>
    Private Sub Refresh_DetailList()
        Dim LV As ListViewItem
        lvList.Items.Clear()
        lvList.BeginUpdate()

        Dim Total_Collected As Double = 0
        Dim Total_Missed As Double = 0
        Dim Total_Missed_ud As Double = 0
        Dim Total_Collection_AMT As Double = 0
        Dim Total_Display As Integer = 0


        ' The filter label is only reassigned and flashed when the view text changes, so repeated
        ' refreshes under the same filter do not flash it again.
        If cmbPView.Text = "" Or cmbPView.Text = "All" Then
            lblFilter.Text = ""
        Else
            If lblFilter.Text <> "Filter Set:  " & cmbPView.Text Then
                lblFilter.Text = "Filter Set:  " & cmbPView.Text
                Filter_Label_Highlighter.PingPong(6)
                lblFilter.Visible = True
            End If
        End If
        Dim sPayments As String

        ' Starts at 1 because slot 0 is left unused; Pull_Range_Old resets the array with ReDim
        ' Working_AccountDetail(0).
        For i = 1 To Working_AccountDetail.GetUpperBound(0)
            If cbHideCancelled.Checked = True And Working_AccountDetail(i).Status = Paid_Type.Cancelled Then Continue For
            If cbHide_Gas.Checked Then
                ' String.Contains is case sensitive, so a task holding "gas" in lower case is not
                ' hidden.
                If (Working_AccountDetail(i).Task.Contains("Gas")) Then Continue For
            End If
            If cmbPView.Text <> "" AndAlso Not filter_Check(Working_AccountDetail(i)) Then Continue For

            Total_Display += 1
            ' Subitem order set here (name, date, memo, invoice, task, PO, amount, status letter,
            ' tech, "-", collected, notes, index, payments, sub area, labor, parts, VIN, car
            ' miles, miles) is the 0 to 19 index layout that Refresh_Detail_Item writes to.
            LV = New ListViewItem(Working_AccountDetail(i).CustomerName)
            LV.SubItems.Add(Working_AccountDetail(i).Disp_Date.ToString("MM/dd/yy"))
            LV.SubItems.Add(Working_AccountDetail(i).Acc_Mem)
            LV.SubItems.Add(Working_AccountDetail(i).Invoice)
            LV.SubItems.Add(Working_AccountDetail(i).Task)
            LV.SubItems.Add(Working_AccountDetail(i).Acc_PO)

            Total_Collection_AMT += Working_AccountDetail(i).Payment_Account

            If Working_AccountDetail(i).Total_Collected <> Working_AccountDetail(i).Payment_Account Then
                If Working_AccountDetail(i).Total_Collected > Working_AccountDetail(i).Payment_Account Then
                    Total_Missed_ud += Working_AccountDetail(i).Payment_Account - Working_AccountDetail(i).Total_Collected
                Else
                    Total_Missed += Working_AccountDetail(i).Payment_Account - Working_AccountDetail(i).Total_Collected
                    Total_Missed_ud += Working_AccountDetail(i).Payment_Account - Working_AccountDetail(i).Total_Collected
                End If
            End If

            LV.SubItems.Add(String.Format("{0:c}", Working_AccountDetail(i).Payment_Account))
            ' Status letter: C for completed, G for guaranty, X for every other status.
            If Working_AccountDetail(i).Status = Paid_Type.Completed Then
                LV.SubItems.Add("C")
            ElseIf Working_AccountDetail(i).Status = Paid_Type.Guaranty Then
                LV.SubItems.Add("G")
            Else
                LV.SubItems.Add("X")
            End If

            LV.SubItems.Add(Working_AccountDetail(i).Tech_Displayed)
            LV.SubItems.Add("-")

            Total_Collected += Working_AccountDetail(i).Total_Collected
            LV.SubItems.Add(String.Format("{0:c}", Working_AccountDetail(i).Total_Collected))

            LV.SubItems.Add((Working_AccountDetail(i).Payroll_Notes & " " & Working_AccountDetail(i).Notes).Trim)

            LV.SubItems.Add(Working_AccountDetail(i).Index)
            ' The row colour comes from the legend labels, so changing a legend label's BackColor
            ' changes the matching rows.
            LV.BackColor = get_BackColor(i)

            ' Column 13 shows the string returned by the second CutIt call on the record's payment
            ' text.
            sPayments = Working_AccountDetail(i).Payments
            CutIt(sPayments, "<")
            sPayments = CutIt(sPayments, "<")
            LV.SubItems.Add(sPayments)

            LV.SubItems.Add(Working_AccountDetail(i).SubArea)

            ' CInt rounds, so small amounts show blank. For example, 0.40 and 0.50 both round to 0
            ' and leave the cell empty, because of banker's rounding, while 0.51 rounds to 1 and
            ' is shown as currency.
            If CInt(Working_AccountDetail(i).Labor) = 0 Then
                LV.SubItems.Add("")
            Else
                LV.SubItems.Add(Working_AccountDetail(i).Labor.ToString("c"))
            End If

            If CInt(Working_AccountDetail(i).Parts) = 0 Then
                LV.SubItems.Add("")
            Else
                LV.SubItems.Add(Working_AccountDetail(i).Parts.ToString("c"))
            End If
            LV.SubItems.Add(Working_AccountDetail(i).Veh_Vin)
            LV.SubItems.Add(Working_AccountDetail(i).Car_Miles)
            LV.SubItems.Add(Working_AccountDetail(i).Miles)

            ' The Guid stored in Tag is the key Refresh_Detail_Item matches on.
            LV.Tag = Working_AccountDetail(i).Call_UID

            lvList.Items.Add(LV)
        Next
        lvList.EndUpdate()
        ' Totals are recomputed from the array rather than from the rows just added.
        Refresh_Totals()
    End Sub
    ''' <summary>
    ''' Updates the single row whose Tag Guid equals o.Call_UID, writing the same column indexes the
    ''' full rebuild creates, then stops at the first match. If no row matches, nothing changes.
    ''' Field values come from the Pull_Detail passed in, not from Working_AccountDetail.
    ''' </summary>
    Private Sub Refresh_Detail_Item(ByRef o As Acc_Rec.Pull_Detail)
        For Each LV As ListViewItem In lvList.Items
            If CType(LV.Tag, Guid) <> o.Call_UID Then Continue For

            LV.SubItems(0).Text = o.Customer_Name
            LV.SubItems(1).Text = o.Pay_Period.ToString("MM/dd/yy")
            LV.SubItems(2).Text = o.Account_Mem
            LV.SubItems(3).Text = o.Invoice_Number
            LV.SubItems(4).Text = o.Task

            LV.SubItems(5).Text = o.Account_PO

            Dim Total_Collection_AMT As Decimal = 0
            Total_Collection_AMT += o.Collected_Account

            LV.SubItems(6).Text = String.Format("{0:c}", o.Collected_Account)
            If o.Status = Paid_Type.Completed Then
                LV.SubItems(7).Text = "C"
            ElseIf o.Status = Paid_Type.Guaranty Then
                LV.SubItems(7).Text = "G"
            Else
                LV.SubItems(7).Text = "X"
            End If
            LV.SubItems(8).Text = o.Tech_Displayed
            LV.SubItems(9).Text = "-"
            LV.SubItems(10).Text = String.Format("{0:c}", o.Total_Collected)
            LV.SubItems(11).Text = o.Account_Notes
            LV.SubItems(12).Text = o.Call_ID

            ' Uses the Pull_Detail overload of get_BackColor, so the colour follows o's own
            ' amounts.
            LV.BackColor = get_BackColor(o)

            Dim sPayments As String = o.Account_Payments
            CutIt(sPayments, "<")
            sPayments = CutIt(sPayments, "<")
            LV.SubItems(13).Text = sPayments
            LV.SubItems(14).Text = o.Sub_Area

            If CInt(o.Charged_Labor) = 0 Then
                LV.SubItems(15).Text = ""
            Else
                LV.SubItems(15).Text = o.Charged_Labor.ToString("c")
            End If

            If CInt(o.Charged_Parts) = 0 Then
                LV.SubItems(16).Text = ""
            Else
                LV.SubItems(16).Text = o.Charged_Parts.ToString("c")
            End If
            LV.SubItems(17).Text = o.Car_Vin
            LV.SubItems(18).Text = o.Car_Miles
            LV.SubItems(19).Text = o.Tech_Mileage
            Exit For
        Next
    End Sub
    ''' <summary>
    ''' Picks a legend colour in priority order: bad debt first, then by comparing collected with
    ''' the amount due. For example, 50 collected on 80 gives lblNotFully, 90 on 80 gives lblOver,
    ''' and 80 on 80 gives lblPaidFull. Zero or negative collected gives lblDel whatever the amount.
    ''' </summary>
    Private Function get_BackColor(ByVal i As Integer) As Color
        If Working_AccountDetail(i).Paid_Status = 5 Then
            Return lblBadDebt.BackColor
        Else
            If Working_AccountDetail(i).Total_Collected > 0 Then
                If Working_AccountDetail(i).Total_Collected < Working_AccountDetail(i).Payment_Account Then
                    Return lblNotFully.BackColor
                ElseIf Working_AccountDetail(i).Total_Collected > Working_AccountDetail(i).Payment_Account Then
                    Return lblOver.BackColor
                Else
                    Return lblPaidFull.BackColor
                End If
            Else
                Return lblDel.BackColor
            End If
        End If
    End Function
    ''' <summary>
    ''' Same decision as the index overload, but reads Account_Paid for the bad-debt test and
    ''' Collected_Account as the amount due.
    ''' </summary>
    Private Function get_BackColor(ByRef o As Acc_Rec.Pull_Detail) As Color
        If o.Account_Paid = 5 Then
            Return lblBadDebt.BackColor
        Else
            If o.Total_Collected > 0 Then
                If o.Total_Collected < o.Collected_Account Then
                    Return lblNotFully.BackColor
                ElseIf o.Total_Collected > o.Collected_Account Then
                    Return lblOver.BackColor
                Else
                    Return lblPaidFull.BackColor
                End If
            Else
                Return lblDel.BackColor
            End If
        End If
    End Function
    ''' <summary>
    ''' Sums the records that survive the hide and view filters into the totals boxes.
    ''' </summary>
    Private Sub Refresh_Totals()
        Dim Total_Invoiced As Double = 0
        Dim Total_Collected As Double = 0
        Dim Total_Missed As Double = 0
        Dim Total_Display As Integer = 0

        Dim Total_Labor As Double = 0
        Dim Total_Parts As Double = 0

        For i = 1 To Working_AccountDetail.GetUpperBound(0)
            If cbHideCancelled.Checked = True And Working_AccountDetail(i).Status = Pulsar_Call_Screen.Call_Status.Canceled Then Continue For
            If cbHide_Gas.Checked Then
                If (Working_AccountDetail(i).Task.Contains("Gas")) Then Continue For
            End If
            If cmbPView.Text <> "" AndAlso Not filter_Check(Working_AccountDetail(i)) Then Continue For

            Total_Display += 1

            Total_Labor += Working_AccountDetail(i).Labor
            Total_Parts += Working_AccountDetail(i).Parts

            Total_Invoiced += Working_AccountDetail(i).Payment_Account
            Total_Collected += Working_AccountDetail(i).Total_Collected

            ' Bad-debt records count toward invoiced and collected but not toward the outstanding
            ' figure.
            If Working_AccountDetail(i).Paid_Status <> 5 Then
                If Working_AccountDetail(i).Total_Collected < Working_AccountDetail(i).Payment_Account Then
                    ' The shortfall is subtracted, so outstanding shows as a negative amount. For
                    ' example, 100 due with 60 collected takes Total_Missed from 0 to -40.
                    Total_Missed -= Working_AccountDetail(i).Payment_Account - Working_AccountDetail(i).Total_Collected
                End If
            End If
        Next

        txtTotalDue.Text = String.Format("{0:c}", Total_Invoiced)
        txtTotalPaid.Text = String.Format("{0:c}", Total_Collected)
        txtTotalOut.Text = String.Format("{0:c}", Total_Missed)
        ' Net of collected minus invoiced, so overpayments offset shortfalls. For example, 500
        ' invoiced and 450 collected shows -50.
        txtTotalOut_wo_Overpayments.Text = String.Format("{0:c}", Total_Collected - Total_Invoiced)
        txtTotalInvoices.Text = Total_Display

        txtTotalParts.Text = Total_Parts.ToString("c")
        txtTotalLabor.Text = Total_Labor.ToString("c")

    End Sub

    ''' <summary>
    ''' Runs only when the user checks an item directly: the Focused test ignores check changes made
    ''' in code while the list is filled. It also needs a selected manager account, Selected_MA.
    ''' </summary>
    Private Sub lvLocations_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvLocations.ItemChecked
        If Not lvLocations.Focused Then Exit Sub
        If IsNothing(Selected_MA) Then Exit Sub

        ' Selected_Loc_ID is rebuilt from scratch on every check change.
        Selected_Loc_ID.Clear()

        Dim iCount As Integer = 0
        For Each lvi As ListViewItem In lvLocations.Items
            If lvi.Checked Then iCount += 1
        Next


        Dim a As Integer = lvLocations.CheckedItems.Count
        If lvLocations.CheckedItems.Count > 0 Then
            ' When the first checked row is "*ALL*", every location of Selected_MA is taken and
            ' the other checked rows are ignored. Otherwise each checked row's second column is
            ' parsed as a location ID, and IDs that do not resolve are skipped.
            If lvLocations.CheckedItems(0).Text <> "*ALL*" Then
                For i = 0 To lvLocations.CheckedItems.Count - 1
                    Dim LO As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(i).SubItems(1).Text))
                    If Not IsNothing(LO) Then Selected_Loc_ID.Add(LO.Loc_ID)
                Next

            Else
                Selected_Loc_ID.AddRange(Selected_MA.Loc_List.ToArray)
            End If
        End If

        Refresh_Selected_Locations()
    End Sub
    ''' <summary>
    ''' Shows the chosen locations on the menu item, then refills cmbAccounts for them.
    ''' </summary>
    Private Sub Refresh_Selected_Locations()
        Dim sText As String = ""
        ' "All Locations" is shown only when the selection count equals the count of every known
        ' location, not just those of Selected_MA.
        If Selected_Loc_ID.Count = IDSS.Location.Locations.Loc_List.Count Then
            sText = "All Locations"
        Else
            For Each l In Selected_Loc_ID
                Dim t_Loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(l)
                If Not IsNothing(t_Loc) Then
                    If String.IsNullOrEmpty(sText) Then
                        sText += t_Loc.Loc_Name__Full
                    Else
                        sText += ", " & t_Loc.Loc_Name__Full
                    End If
                End If
            Next
        End If

        If String.IsNullOrEmpty(sText) Then sText = "Select a Location"
        menuSelected_Locations.Text = sText

        cmbAccounts.Items.Clear()
        ' Lists each active account in the selected locations once by name. Two accounts with the
        ' same name in different locations give a single entry.
        For Each a In Accounts.Acc_List
            If Not a.Account_Active Then Continue For
            If Not a.is_In_Loc(Selected_Loc_ID) Then Continue For
            If cmbAccounts.Items.Contains(a.Account_Name) Then Continue For

            cmbAccounts.Items.Add(a.Account_Name)
        Next

    End Sub

    Private Sub buttPullRange_Click(sender As Object, e As EventArgs) Handles buttPullRange.Click
    End Sub
    ''' <summary>
    ''' The pull runs on MouseUp; the Click handler is empty.
    ''' </summary>
    Private Sub buttPullRange_MouseUp(sender As Object, e As MouseEventArgs) Handles buttPullRange.MouseUp
        Pull_Calls()
    End Sub
    Private Sub Pull_Calls()
        If IsNothing(Selected_MA) Then Exit Sub
        ' The button is disabled while a pull is in progress, so this blocks a second pull from
        ' starting.
        If Not buttPullRange.Enabled Then Exit Sub

        Pull_Range_Old()

        Notes__Reset(False)
        pbNotes_Lock.Visible = False

    End Sub
    ''' <summary>
    ''' Checks the inputs, works out the location set, queues the date ranges and sends the first
    ''' pull request. Every early exit leaves the current list and data untouched.
    ''' </summary>
    Private Sub Pull_Range_Old()
        If Can_Close = False Then
            ' Any answer other than Yes, including No and Cancel, keeps the unsaved changes and
            ' stops.
            If MessageBox.Show("You have unsaved call information.  If you pull more calls your changes will be lost.  Continue?", "Pull Calls", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        ' A blank ref is allowed; a non-blank ref must be at least 3 characters after trimming.
        If (txtRef.Text.Trim.Length < 3) And (txtRef.Text.Trim <> "") Then
            MessageBox.Show("Your ref lookup must be atleast 3 numbers and/or letters long.", "Pull Calls", MessageBoxButtons.OK)
            Exit Sub
        End If

        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select an location.", , "Pull Calls")
            Exit Sub
        End If
        If cmbAccounts.Text = "" Then
            MsgBox("You must select an account.", , "Pull Calls")
            Exit Sub
        End If

        lblCustomerName.Text = ""
        ' Widens the range to whole days: the start date runs from midnight, and the end date runs
        ' to 23:59:59.
        dtpFrom.Value = dtpFrom.Value.Date & " 00:00:00"
        dtpTo.Value = dtpTo.Value.Date & " 23:59:59"

        Pull_Account = cmbAccounts.Text
        Pull_Ref = txtRef.Text.Trim

        Working_List.Clear()
        Dim Pull_Index As Integer = 0
        get_Selected_Locations(Pull_Index)

        Dim Loc_List As New List(Of Long)
        Dim Loc_List_Text As String = ""
        ' Row 0 checked means all locations. In that case the saved text is "0*", and
        ' Selected_MA's locations are kept only where the user has Accounting_Manager access.
        ' Otherwise the saved text lists each checked ID followed by "*". For example, IDs 12 and
        ' 15 give "12*15*" before the suffix.
        If Not lvLocations.Items(0).Checked Then
            For i = 0 To lvLocations.CheckedItems.Count - 1
                Dim LO As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(sLong(lvLocations.CheckedItems(i).SubItems(1).Text))
                If Not IsNothing(LO) Then
                    Loc_List.Add(LO.Loc_ID)
                    Loc_List_Text += LO.Loc_ID & "*"
                End If
            Next
        Else
            Loc_List_Text = "0*"
            For Each l In Selected_MA.Loc_List
                Dim o As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(l)
                If Not IsNothing(o) AndAlso Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting_Manager, o) Then Loc_List.Add(o.Loc_ID)
            Next

        End If
        Loc_List_Text += "A_j3"

        Pull_Locs = Loc_List.ToArray()

        ' Fills the Pull_Request queue for the day range. The last argument is 2 when more than
        ' two locations are pulled and 4 otherwise.
        Call_Storage.Build_Pull_Range_No_Time(dtpFrom.Value, dtpTo.Value, Pull_Request, IIf(Pull_Locs.Length > 2, 2, 4))

        If Pull_Request.Count = 0 Then
            Loggingx.Logger.Record("Date Range Mismatch", "Pull Calls", FILE_TAG, False, "")
            Exit Sub
        End If
        ' The selection is saved before the empty-location check, so a set with no accessible
        ' locations is still remembered.
        My.Settings.Acc_Rec_Last = Loc_List_Text
        My.Settings.Save()

        If Pull_Locs.Length = 0 Then
            Loggingx.Logger.Record("No Locations Selected", "Pull Calls", FILE_TAG, False, "")
            Exit Sub
        End If

        buttSaveChanges.Visible = False
        buttCancelChanges.Visible = False

        lblIncoming.Text = "Please wait..."
        lblIncoming.Refresh()

        buttPullRange.Enabled = False

        Working_AccountDetail_Spot = 0
        lvList.Items.Clear()
        ' Resets the array to the unused slot 0 only, matching the loops that start at index 1.
        ReDim Working_AccountDetail(0)
        Pulled_Jobs.Clear()


        ' Only the first queued range is sent below. The count left in the queue after this
        ' dequeue becomes the progress bar maximum.
        Dim Pull As Call_Storage.Pull_Range__Detail = Pull_Request.Dequeue

        pbProgress.Minimum = 0
        pbProgress.Value = 0
        pbProgress.Maximum = Pull_Request.Count
        pbProgress.Visible = True


        '1  start date
        '2  end date
        '3  ref
        '4  account
        '5  target table
        '6  branch/mgr number
        WCF_Engine.SendData(6000, WCF_Engine.Sections.Accounting, 0, my_Page_ID, {Date_TS.get_SDT(Pull.Start_Date), Date_TS.get_SDT(Pull.End_Date), Pull_Ref, Pull_Account, Pull.Target_Table, Selected_MA.AutoNum}, Pull_Locs, Nothing)
    End Sub


    ''' <summary>
    ''' Records the range, account and ref in form fields before starting Pull_Calls_Weekly_Thread,
    ''' which receives sLocs as its start parameter.
    ''' </summary>
    Private Sub Pull_Calls_Weekly(ByVal sLocs As String)
        buttPullRange.Enabled = False

        lvList.Items.Clear()

        dStart_Org = dtpFrom.Value.Date & " 00:00:00"
        dEnd_Org = dtpTo.Value.Date & " 23:59:59"
        sAccount = cmbAccounts.Text.Trim
        sRef = txtRef.Text.Trim

        pbProgress.Value = 0
        ' Counts days inclusively. For example, a to date six days after the from date gives a
        ' maximum of 7.
        pbProgress.Maximum = DateDiff(DateInterval.Day, CDate(dtpFrom.Value.Date & " 00:00:00"), dtpTo.Value) + 1
        pbProgress.Visible = True

        Dim Pull_1 As New Threading.Thread(AddressOf Pull_Calls_Weekly_Thread)
        Pull_1.Start(sLocs)

    End Sub
End Class

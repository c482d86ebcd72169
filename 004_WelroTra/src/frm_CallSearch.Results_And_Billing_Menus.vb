Imports Janus.Windows.GridEX
Imports System.Runtime.InteropServices
Imports WelroTra.PRIRELOR.Calls
Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checked only when a page arrives, so a cancel takes effect at the next page and not
    ''' mid-page.
    ''' </summary>
    Dim Cancel_Search As Boolean
    ''' <summary>
    ''' Read by every menu handler below, so it must be set before any of them runs.
    ''' </summary>
    Dim Selected_Call As Call__Detail
    ''' <summary>
    ''' Used as the caption of message boxes raised by this form.
    ''' </summary>
    Private Const FILE_TAG As String = "Call Search"

    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents buttSearch As System.Windows.Forms.Button
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtCallType As System.Windows.Forms.TextBox
    Friend WithEvents Task As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttTask As System.Windows.Forms.Button
    Friend WithEvents pbCalls As System.Windows.Forms.ProgressBar
    Friend WithEvents cbHoldValues As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtTechID As Janus.Windows.GridEX.EditControls.EditBox

#Region "Into Decompile"

    ''' <summary>
    ''' Handles one page of a search. The page starts with two fields split by "Alz(3": this page's
    ''' call count, then a total that is sent back in the next request. The remaining text is read
    ''' one call at a time.
    ''' </summary>
    Private Sub Decompile_Call_Search_Cloud(ByVal r1 As IDSS.WCF_Engine.Request_Details)

        If Cancel_Search = True Then lblSearch.Text = "Search Cancelled" : Decompile_Call_SearchX__Finished() : Exit Sub
        If r1.Results = "TO" Then lblSearch.Text = "Large Pull Delayed, Please Try Again." : Decompile_Call_SearchX__Finished() : Exit Sub
        Dim tData As String = r1.Results
        Dim tCount As Integer = sInt(Cut(tData, "Alz(3"))
        Dim tTotal As Long = sLong(Cut(tData, "Alz(3"))
        ' Total_Calls adds up over all pages of one search, so the label shows the running count.
        Total_Calls += tCount

        ' No calls on any page so far: the search ends as after the last page.
        If Total_Calls = 0 Then lblSearch.Text = "Nothing Found" : Decompile_Call_SearchX__Finished() : Exit Sub
        ' A later page that comes back empty ends the search and leaves the label showing the
        ' count from earlier pages.
        If tCount = 0 Then Decompile_Call_SearchX__Finished() : Exit Sub
        lblSearch.Text = CStr(Total_Calls) & " Found"
        ' New_Batch holds only this page, so Refresh_New_Batch adds only this page's rows.
        ' Pulled_Calls keeps every page.
        New_Batch.Clear()


        Do Until tData = ""
            Dim TempCall As New IDSS.Calls.Call__Detail
            Try
                TempCall.DeCompile__Payroll(tData)

                ' Dispatched_By, Disp_Closed and Tech_Direct hold personnel IDs. Each is replaced
                ' by a display name only when Get_Per finds that person, and keeps its raw value
                ' otherwise.
                Dim tPer As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(TempCall.Dispatched_By)
                If Not IsNothing(tPer) Then TempCall.Dispatched_By = tPer.Display_Name

                tPer = IDSS.Personnel.Mgr.Get_Per(TempCall.Disp_Closed)
                If Not IsNothing(tPer) Then TempCall.Disp_Closed = tPer.Display_Name

                tPer = IDSS.Personnel.Mgr.Get_Per(TempCall.Tech_Direct)
                If Not IsNothing(tPer) Then TempCall.Tech_Direct = tPer.Display_Name

                New_Batch.Add(TempCall)

            Catch ex As Exception
                ' A call that fails to parse or resolve is logged and left out. The rest of the
                ' page is still added.
                IDSS.Loggingx.Logger.Record(ex, "Decompile Call Search Cloud", "Call Search C", False)
            End Try

        Loop
        Pulled_Calls.AddRange(New_Batch.ToArray)
        Refresh_New_Batch()

        If tCount < 50 Then
            Decompile_Call_SearchX__Finished()
        Else
            ' Repeats the request with the same arguments, except that the fourth one becomes the
            ' total read from this page.
            IDSS.WCF_Engine.Send_Data__Phaseout(8020, 0, IDSS.WCF_Engine.Sections.Reporting, My_Page_ID, {r1.s(0), r1.s(1), r1.s(2), tTotal.ToString, r1.s(4), r1.s(5)}, r1.l, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' A message shorter than 100 characters that starts with "R" is a summary line for report
    ''' mode. Any other message ends a normal search, which finishes the grid and re-enables the
    ''' controls.
    ''' </summary>
    Private Sub Decompile_Call_Search_WebServ(ByVal Data As String)
        Debug.Print(Data)
        If Data <> "" AndAlso Data.Length < 100 AndAlso Data(0) = "R" Then

            Dim special As String = ""
            Dim spacer As String = "     "
            ' Lists the date range, then each filter that is not at its default, each after a
            ' five-space spacer. For example, Location North with everything else default gives
            ' "start to end     Location: North".
            special &= dtpStart.Value & " to " & dtpEnd.Value
            If cmbLocation.Text <> "*ALL*" Then special &= spacer & "Location: " & cmbLocation.Text
            If cmbStatus.Text <> "*ALL*" Then special &= spacer & "Status: " & cmbStatus.Text
            If txtTechID.Text <> "" Then special &= spacer & "TechID: " & txtTechID.Text
            If cmbCenter.Text <> "" Then special &= spacer & "Center: " & cmbCenter.Text
            If cmbAccounts.Text <> "" Then special &= spacer & "Account: " & cmbAccounts.Text
            If txtCallType.Text <> "" Then special &= spacer & "CallType: " & txtCallType.Text
            If txtInvoice.Text <> "" Then special &= spacer & "Invoice: " & txtInvoice.Text
            ' Only says that tasks were filtered, not which tasks.
            If buttTask.Text <> "*ALL*" Then special &= spacer & "Task: Mixed"
            If cmbBilling.Text <> "*ALL*" Then special &= spacer & "Billing: " & cmbBilling.Text

            Dim xRow As GridEXRow = gxReport.AddItem
            xRow.BeginEdit()
            ' Drops the leading "R" and every "<" before storing the text as the summary.
            xRow.Cells(0).Value = Data.Substring(1).Replace("<", "").Trim
            xRow.Cells(1).Value = special
            xRow.EndEdit()

            buttSearch.Enabled = True
            tsPullRequest.Enabled = True
        Else

            Data = Data.Replace(vbLf, vbCrLf)
            pbCalls.Value = 0
            pbCalls.Maximum = Total_Calls
            pbCalls.Visible = True
            If Total_Calls = 0 Then lblSearch.Text = "Nothing Found" : buttSearch.Enabled = True : Exit Sub
            ' Exactly 1000 results is shown as the cap being reached. Any other count is shown as
            ' is.
            If Total_Calls = 1000 Then lblSearch.Text = "1000 Found, Reached Limit" Else lblSearch.Text = CStr(Total_Calls) & " Found"
            ' Lets the label and progress bar paint before the grid is filled.
            DoEvents()
            pbCalls.Visible = False
            Refresh_CallList(Pulled_Calls)
            lblTotal.Text = gxData.RowCount & " items"

            Total_Calls = 0
            buttSearch.Enabled = True
            tsPullRequest.Enabled = True


        End If

    End Sub

#End Region


#Region "Support"
    ''' <summary>
    ''' ID starts at 0 on each call. Show_Call increments it for each row, so the CallID column
    ''' numbers each page from 1.
    ''' </summary>
    Private Sub Refresh_New_Batch()
        Dim ID As Integer
        For Each xCall As Call__Detail In New_Batch
            ' Skips calls whose Call_ID is still the default value of its type.
            If xCall.Call_ID <> Nothing Then
                Try
                    Show_Call(xCall, ID)
                Catch
                    MessageBox.Show("Error showing call #" & ID)
                End Try
            End If
        Next


    End Sub

    ''' <summary>
    ''' Adds rows for every call in the list, then appends record counts to group captions.
    ''' </summary>
    Private Sub Refresh_CallList(ByRef xPulled_Calls As List(Of Call__Detail))
        Dim ID As Integer
        For Each xCall As Call__Detail In xPulled_Calls
            If xCall.Call_ID <> Nothing Then
                Try
                    Show_Call(xCall, ID)
                Catch
                    MessageBox.Show("Error showing call #" & ID)
                End Try
            End If
        Next
        Try
            Dim xRows() As GridEXRow = gxData.GetRows
            For Each tRow As GridEXRow In xRows
                ' A caption that already has a total is cut back to the text before "(total" and
                ' given the new count, so repeated refreshes do not stack totals. For example,
                ' "North    (total 5)" becomes "North    (total 8)".
                If tRow.GroupCaption <> "" Then
                    If tRow.GroupCaption.Contains("(total") Then
                        tRow.GroupCaption = tRow.GroupCaption.Substring(0, tRow.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & tRow.GetRecordCount & ")"
                    Else
                        tRow.GroupCaption = tRow.GroupCaption & "    (total " & tRow.GetRecordCount & ")"
                    End If

                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, FILE_TAG)
        End Try

        ' With hold checked, each search's calls are added to Stored_Calls, which grows across
        ' searches.
        If cbHoldValues.Checked = True Then Stored_Calls.AddRange(Pulled_Calls.ToArray)

        ID = 0

    End Sub

    ''' <summary>
    ''' MyID is ByRef, so the caller's counter moves on by one for each row that reaches the CallID
    ''' cell.
    ''' </summary>
    Private Sub Show_Call(ByRef tCall As Call__Detail, ByRef MyID As Integer)
        Try
            Dim xRow As GridEXRow = gxData.AddItem
            xRow.BeginEdit()
            xRow.Cells("AutoID").Value = tCall.Call_ID
            xRow.Cells("Customer Name").Value = tCall.Cus_Name
            ' Shows local dispatch and completion times as H:MM-H:MM, with hours not padded, for
            ' example "9:05-10:40".
            xRow.Cells("Time").Value = tCall.StatusDate.Dispatched.Hour & ":" & Format(tCall.StatusDate.Dispatched.Minute, "00") & "-" & tCall.StatusDate.CompleteJob.Hour & ":" & Format(tCall.StatusDate.CompleteJob.Minute, "00")
            ' Whole minutes from local dispatch to completion, for example "95mins".
            xRow.Cells("Length").Value = DateDiff(DateInterval.Minute, tCall.StatusDate.Dispatched, tCall.StatusDate.CompleteJob) & "mins"
            xRow.Cells("DT Dispatched").Value = tCall.StatusDate.Dispatched
            xRow.Cells("DT Accept").Value = tCall.StatusDate.JobAccepted
            xRow.Cells("DT Enroute").Value = tCall.StatusDate.Enroute
            xRow.Cells("DT Onsite").Value = tCall.StatusDate.Arrived
            xRow.Cells("DT Complete").Value = tCall.StatusDate.CompleteJob

            ' Uses GMT times. It is blank when Enroute equals JobAccepted or Arrived, treated as
            ' not recorded. Otherwise it is seconds divided by 60, to one decimal: 450 seconds
            ' gives "7.5".
            xRow.Cells("Enroute (mins)").Value = IIf(tCall.StatusGMTDate.Enroute = tCall.StatusGMTDate.JobAccepted Or tCall.StatusGMTDate.Enroute = tCall.StatusGMTDate.Arrived, "", (DateDiff(DateInterval.Second, tCall.StatusGMTDate.Enroute, tCall.StatusGMTDate.Arrived) / 60).ToString("####0.#"))
            ' Blank when Arrived equals Enroute or CompleteJob equals JobAccepted. Otherwise it
            ' gives the minutes from arrival to completion, to one decimal.
            xRow.Cells("Onsite (mins)").Value = IIf(tCall.StatusGMTDate.Arrived = tCall.StatusGMTDate.Enroute Or tCall.StatusGMTDate.CompleteJob = tCall.StatusGMTDate.JobAccepted, "", (DateDiff(DateInterval.Second, tCall.StatusGMTDate.Arrived, tCall.StatusGMTDate.CompleteJob) / 60).ToString("####0.#"))
            xRow.Cells("Date Disp").Value = tCall.StatusDate.Dispatched.ToShortDateString & "  "
            xRow.Cells("Date Closed").Value = tCall.StatusDate.CompleteJob.ToShortDateString & "  "
            xRow.Cells("Invoice").Value = tCall.InvoiceNum
            xRow.Cells("Dispatch Closed").Value = tCall.Disp_Closed
            xRow.Cells("Address").Value = tCall.Address
            xRow.Cells("Cancel Reason").Value = tCall.Cancel_Reason
            xRow.Cells("Notes").Value = tCall.Extra_Notes
            xRow.Cells("Cross Street").Value = tCall.Add_Cross
            xRow.Cells("Business").Value = tCall.Business
            xRow.Cells("Meet At").Value = tCall.MeetAt
            xRow.Cells("Call Back").Value = tCall.Phone_CallBack
            xRow.Cells("Caller ID").Value = tCall.Phone_CallID
            xRow.Cells("Location").Value = tCall.Loc
            xRow.Cells("Area").Value = tCall.LocCity
            xRow.Cells("Dispatch").Value = tCall.Dispatched_By
            xRow.Cells("Task").Value = tCall.Task
            xRow.Cells("Tech ID").Value = tCall.Tech_Direct
            xRow.Cells("Car Year").Value = tCall.Car_Year
            xRow.Cells("Car Make").Value = tCall.Car_Make
            xRow.Cells("Car Model").Value = tCall.Car_Model
            xRow.Cells("Status").Value = Gen.GetStatus(tCall.Status)
            xRow.Cells("PriceQ").Value = tCall.Price_Quoted
            xRow.Cells("Account").Value = tCall.RCName
            xRow.Cells("Account Mem").Value = tCall.RCMem
            xRow.Cells("Account PO").Value = tCall.RCPO
            xRow.Cells("Referral").Value = tCall.Referral
            ' Numbered just before CallID is written, so the first row of a batch gets 1.
            MyID += 1
            xRow.Cells("CallID").Value = MyID
            xRow.Cells("Billed").Value = Billing_Get_Type(tCall.Billed)
            xRow.Cells("Call Open").Value = tCall.Dispatched_By_Length
            xRow.Cells("Vin").Value = tCall.Veh_Vin
            ' Equal arrival and completion times are shown as "-". Otherwise this is whole GMT
            ' minutes from dispatch to arrival.
            If tCall.StatusGMTDate.Arrived = tCall.StatusGMTDate.CompleteJob Then
                xRow.Cells("ATA (mins)").Value = "-"
            Else
                xRow.Cells("ATA (mins)").Value = DateDiff(DateInterval.Minute, tCall.StatusGMTDate.Dispatched, tCall.StatusGMTDate.Arrived)
            End If

            xRow.Cells("Dispatch Center").Value = tCall.Dispatched_Center
            xRow.Cells("Customer ZipCode").Value = tCall.Customer_ZipCode
            xRow.Cells("Quote Breakdown").Value = tCall.Quote_Breakdown.Replace(vbCrLf, "   ")
            xRow.Cells("Customer Zone").Value = tCall.Selected_Zone

            xRow.Cells("ETA Given").Value = tCall.ETA_Given
            xRow.Cells("Call ID New").Value = tCall.Call_ID_New__PHASEOUT
            xRow.Cells("GPS Lat").Value = tCall.GPS_Lat
            xRow.Cells("GPS Lon").Value = tCall.GPS_Lon
            xRow.Cells("Call Type").Value = tCall.Call_Type
            xRow.Cells("Pay Period").Value = tCall.PayPeroid
            xRow.Cells("Cycle Time").Value = tCall.Work_Time
            xRow.Cells("Tech Mileage").Value = tCall.Tech_Mileage
            xRow.Cells("Call UID").Value = tCall.Call_UID
            xRow.Cells("Tax Area").Value = tCall.Tax_Area

            ' Accounting columns are filled only in accounting mode and only when the call has
            ' Acc_Fields. Money uses the "c" currency format of the current culture.
            If Accounting_Mode = True AndAlso Not IsNothing(tCall.Acc_Fields) Then
                xRow.Cells("Collected Cash").Value = tCall.Acc_Fields.Collected_Cash.ToString("c")
                xRow.Cells("Collected Check").Value = tCall.Acc_Fields.Collected_Check.ToString("c")
                xRow.Cells("Collected CC").Value = tCall.Acc_Fields.Collected_CC.ToString("c")
                xRow.Cells("Collected Account").Value = tCall.Acc_Fields.Collected_Account.ToString("c")
                xRow.Cells("Collected Tax").Value = tCall.Acc_Fields.Collected_Tax.ToString("c")
                xRow.Cells("Charged Labor").Value = tCall.Acc_Fields.Charged_Labor.ToString("c")
                xRow.Cells("Charged Parts").Value = tCall.Acc_Fields.Charged_Parts.ToString("c")
                xRow.Cells("Cost of Goods").Value = tCall.Acc_Fields.Cost_of_Goods.ToString("c")
                xRow.Cells("Collected Holiday Haz").Value = tCall.Acc_Fields.Collected_Holiday_Haz.ToString("c")
                xRow.Cells("Collected OOA").Value = tCall.Acc_Fields.Collected_OOA.ToString("c")
                xRow.Cells("Payroll Notes").Value = tCall.Acc_Fields.Payroll_Notes
                xRow.Cells("Account Notes").Value = tCall.Acc_Fields.Account_Notes
                xRow.Cells("Process Status").Value = tCall.Acc_Fields.Process_Status__To_String
                xRow.Cells("Tech Paid Holiday Haz").Value = tCall.Acc_Fields.Tech_Paid_Holiday_Haz.ToString("c")
                xRow.Cells("Tech Paid OOA").Value = tCall.Acc_Fields.Tech_Paid_OOA.ToString("c")
                xRow.Cells("Tech Paid Gross").Value = tCall.Acc_Fields.Tech_Paid_Gross.ToString("c")
                xRow.Cells("Tech Paid BasePay").Value = tCall.Acc_Fields.Tech_Paid_BasePay.ToString("c")
                xRow.Cells("Tech Paid Labor").Value = tCall.Acc_Fields.Tech_Paid_Labor.ToString("c")
                xRow.Cells("Tech Paid Parts").Value = tCall.Acc_Fields.Tech_Paid_Parts.ToString("c")
                xRow.Cells("Charged Surcharge").Value = tCall.Acc_Fields.Charged_Surcharge.ToString("c")
                xRow.Cells("Charged Parts  Non Tax").Value = tCall.Acc_Fields.Charged_Parts__Non_Tax.ToString("c")
                xRow.Cells("Charged Labor  Non Tax").Value = tCall.Acc_Fields.Charged_Labor__Non_Tax.ToString("c")
                xRow.Cells("Paid By Account").Value = tCall.Acc_Fields.Account_Collected.ToString("c")

            End If

            xRow.EndEdit()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Open Call")
        End Try

    End Sub

#End Region

#Region "Button Handles"

    ''' <summary>
    ''' Pressing Enter in this control runs the search, the same as clicking buttSearch.
    ''' </summary>
    Private Sub dtpStart_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub buttMapPointIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Load_Map_Files()

    End Sub

    ''' <summary>
    ''' In report mode the summary grid gxReport is exported, and the call grid is not.
    ''' </summary>
    Private Sub buttExport_Excel_Click(sender As System.Object, e As System.EventArgs)

        Dim outPut As String = ""
        If ReportModeToolStripMenuItem.Checked = True Then
            IDSS.Export_PHASEOUT.v2(gxReport, "CallSearch")
            Exit Sub
        End If
        Try
            ' GetRows(0) throws on an empty grid. The catch below then ends the export with
            ' a message. Only the CSV path offers headers only and opens the file afterwards.
            If gxData.GetRows(0).ChildrenLoaded = True Then
                If MessageBox.Show("Headers only?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' The trailing True asks for the header row only.
                    outPut = cls_Excel__GridX.Export_This_CSV__v2(gxData, "CallSearch", , , True)
                Else
                    outPut = cls_Excel__GridX.Export_This_CSV__v2(gxData, "CallSearch")
                End If
            Else

                IDSS.Export_PHASEOUT.v2(gxData, "CallSearch")
            End If

            ' Only the CSV export returns a path, and the file is then opened with its default
            ' program.
            If Not String.IsNullOrEmpty(outPut) Then Process.Start(outPut)
        Catch ex As Exception
            MessageBox.Show(ex.Message, FILE_TAG)
        End Try

    End Sub

#End Region

#Region "KeyPress Replace ENTER"

    ''' <summary>
    ''' Each handler in this region makes Enter in its control start the search.
    ''' </summary>
    Private Sub txtCustomerName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAccMem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAccPO_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarMake_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarModel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarYear_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtInvoice_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtTechID_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbStatus_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbTask_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbAccounts_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbReferrals_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub dtpEnd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

#End Region

    ''' <summary>
    ''' The response loses backticks and angle brackets, because "&lt;" splits the fields of the
    ''' message. The message is "04008", a code (0 here, 1 discounted, 2 charged), then Call_ID,
    ''' Billed and the response. For example, code 2 with Call_ID 123, Billed 4 and response "ok"
    ''' gives "040082&lt;123&lt;4&lt;ok".
    ''' </summary>
    Private Sub Menu_Approve_Billing_ToFree(sender As System.Object, e As System.EventArgs)
        Dim tmpResp As String
        tmpResp = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        TCP_Con.Send_Data("04008" & 0 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & tmpResp)
        ' Removes the first selected grid row, so a row must be selected and it should be
        ' Selected_Call's row.
        gxData.SelectedItems.Item(0).GetRow.Delete()
    End Sub
    Private Sub Menu_Approve_Billing_ToDiscounted(sender As System.Object, e As System.EventArgs)
        Dim tmpResp As String
        tmpResp = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        TCP_Con.Send_Data("04008" & 1 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & tmpResp)
        gxData.SelectedItems.Item(0).GetRow.Delete()
    End Sub
    Private Sub Menu_Approve_Billing_ToCharged(sender As System.Object, e As System.EventArgs)
        Dim tmpResp As String
        tmpResp = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        TCP_Con.Send_Data("04008" & 2 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & tmpResp)
        gxData.SelectedItems.Item(0).GetRow.Delete()
    End Sub
    ''' <summary>
    ''' Decline sends "04010" with only Call_ID and the response, with no code and no Billed value,
    ''' then removes the selected row in the same way.
    ''' </summary>
    Private Sub Menu_Decline_Billing(sender As System.Object, e As System.EventArgs)
        Dim tmpResp As String = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        TCP_Con.Send_Data("04010" & Selected_Call.Call_ID & "<" & tmpResp)
        gxData.SelectedItems.Item(0).GetRow.Delete()
    End Sub
    ''' <summary>
    ''' Linear search of Pulled_Calls by Call_UID. It returns the first match, or Nothing when no
    ''' call has that UID.
    ''' </summary>
    Private Function Get_Call(cuid As Guid) As Call__Detail
        For Each call1 As Call__Detail In Pulled_Calls
            If call1.Call_UID = cuid Then
                Return call1
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Opens the email form without blocking, using Selected_Call's tracker ID and the result of
    ''' Build_Email.
    ''' </summary>
    Private Sub Menu_Email_Call(sender As System.Object, e As System.EventArgs)
        Dim xEmail As New frm_EmailCall(Selected_Call.Call_ID_Tracker__PHASEOUT, Build_Email)
        xEmail.Visible = True
    End Sub
    ''' <summary>
    ''' Requests the invoice for Selected_Call through the WCF engine, passing its tracker ID and
    ''' Loc_ID.
    ''' </summary>
    Private Sub Menu_Invoice(sender As System.Object, e As System.EventArgs)
        IDSS.WCF_Engine.Send_Data__Phaseout(111, "", "", Selected_Call.Call_ID_Tracker__PHASEOUT, 1, Selected_Call.Loc_ID, 0, IDSS.WCF_Engine.Sections.Active_Jobs, My_Page_ID)

    End Sub
    Private Sub Menu_Open_EI(sender As System.Object, e As System.EventArgs)
        ' Passes Selected_Call's Call_UID as the only element of the data array.
        IDSS.WCF_Engine.Send_Data__Phaseout(3000, , IDSS.WCF_Engine.Sections.Active_Jobs, 7777777, , , {Selected_Call.Call_UID})
    End Sub
End Class

Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Loggingx

Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form


#Region "Report Mode"
    ''' <summary>
    ''' Builds one gxReport row per report request: the first cell is Data without its first
    ''' character and with every "&lt;" removed (so "X123&lt;" becomes "123"), and the second is a
    ''' one-line summary of the date range, MA, location and chosen terms. Data must hold at least
    ''' one character, or Substring(1) throws.
    ''' </summary>
    Private Sub Decompile_Call_Search__Report_Mode(ByVal Data As String)
        Dim Values As String = ""
        Dim spacer As String = "     "
        Values &= dtpStart.Value & " to " & dtpEnd.Value
        If cmbMA.Text <> "" Then Values &= spacer & "MA: " & cmbMA.Text
        If cmbLocation.Text <> "*ALL*" Then Values &= spacer & "Location: " & cmbLocation.Text
        Values &= spacer & txtSelected_Terms.Text.Trim
        ' The terms box lists section headings, each on its own line, above the chosen terms. Each
        ' heading is removed together with its line break, so only the terms stay in the summary.
        Values = Values.Replace("Call Center" & vbNewLine, "").Replace("Service" & vbNewLine, "").Replace("Vehicle" & vbNewLine, "").Replace("Account" & vbNewLine, "").Replace("Customer" & vbNewLine, "").Replace("Time Range" & vbNewLine, "")
        Dim NewX As GridEXRow = gxReport.AddItem
        NewX.BeginEdit()
        NewX.Cells(0).Value = Data.Substring(1).Replace("<", "").Trim
        NewX.Cells(1).Value = Values
        NewX.EndEdit()
        ' A report row ends the request, so the search controls become usable again here.
        buttSearch.Enabled = True
        tsPullRequest.Enabled = True
    End Sub
#End Region

#Region "Call Search X"
    ''' <summary>
    ''' Shared ending for every path of a cloud search (stopped, timed out, empty or last page). It
    ''' clears the in-progress flag and hides the stop button before the grid and buttons are
    ''' enabled again.
    ''' </summary>
    Private Sub Decompile_Call_SearchX__Finished()
        Search_In_Progress = False
        Stop_Button_Vis(False)
        If cbAutoResizeColumns.Checked = True Then gxData.AutoSizeColumns()
        lblTotal.Text = gxData.RowCount & " items"
        gxData.Enabled = True
        buttSearch.Enabled = True
        tsPullRequest.Enabled = True

        ' In MA search mode, a finished search chains straight into the next MA without user
        ' action.
        If MASearchToolStripMenuItem.Checked Then MASearch__Next()
    End Sub
#End Region


#Region "MASearch Extension"
    Private Sub MASearch__Next()
        ' An empty MA queue ends the chain and hides the progress bar; otherwise another search
        ' starts, which in turn ends here again through the finish routine.
        If MAs_To_Pull.Count = 0 Then
            pbCallPull.Visible = False
        Else
            Search_Start()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Handles one reply page. MA_Mode picks which request is sent for the following page, so the
    ''' flag must match the request that produced r.
    ''' </summary>
    Private Sub Decompile_Call_Search_Cloud(ByVal r As WCF_Engine.Request_Details, ByVal MA_Mode As Boolean)
        ' A stop request is checked before the reply is read, so a cancelled search discards the
        ' page it receives.
        If Cancel_Search Then
            lblSearch.Text = "Search Stopped"
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If
        ' The reply text "TO" stands in place of results and ends the search with a retry message.
        If r.Results = "TO" Then
            lblSearch.Text = "Large Pull Delayed, Please Try Again."
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If

        ' The reply starts with two fields split by "Alz(3": the page's call count and a value
        ' sent back as the third parameter of the next page request. The call records follow.
        Dim Data As String = r.Results
        Dim This_Batch As Integer = sInt(Cut(Data, "Alz(3"))
        Dim Time_To_Next As String = Cut(Data, "Alz(3")

        ' Total_Calls adds up across every page of one search. A total of 0 therefore means the
        ' first page was empty, and that case shows "Nothing Found" and runs the finish routine.
        Total_Calls += This_Batch
        If Total_Calls = 0 Then
            lblSearch.Text = "Nothing Found"
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If
        ' A later page with no calls ends the search quietly, so the "N Found" label from earlier
        ' pages stays.
        If This_Batch = 0 Then
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If
        lblSearch.Text = Total_Calls & " Found"
        ' New_Batch holds only the current page, so Refresh_New_Batch draws each call once, while
        ' Pulled_Calls keeps the whole search.
        New_Batch.Clear()
        ' Each pass parses one call from Data, and the loop runs until Data is empty or Nothing.
        While Not String.IsNullOrEmpty(Data)
            Dim tCall As New Calls.Call__Detail
            Try
                tCall.DeCompile__Payroll(Data)
                ' Calls_Pulled lasts across pages, so a call returned on two pages is added and
                ' drawn only once.
                If Calls_Pulled.Contains(tCall.Call_UID) = True Then Continue While
                Calls_Pulled.Add(tCall.Call_UID)
                ' When a personnel lookup returns Nothing, the raw value stays in the field. The
                ' tech's name goes into Tech_Displayed_ID, so Tech_Direct keeps the ID that
                ' Menu_Open_APPRO passes on later.
                Dim Pulled_Per As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(tCall.Dispatched_By)
                If Not IsNothing(Pulled_Per) Then tCall.Dispatched_By = Pulled_Per.Display_Name
                Pulled_Per = Personnel.Mgr.Get_Per(tCall.Disp_Closed)
                If Not IsNothing(Pulled_Per) Then tCall.Disp_Closed = Pulled_Per.Display_Name
                Pulled_Per = Personnel.Mgr.Get_Per(tCall.Tech_Direct)
                If Not IsNothing(Pulled_Per) Then tCall.Tech_Displayed_ID = Pulled_Per.Display_Name
                New_Batch.Add(tCall)
            Catch ex As Exception
                ' A record that fails to parse is logged and skipped, and the loop goes on to the
                ' next record.
                Logger.Record(ex, "Decompile Call Search Cloud", "Call Search C", False)
            End Try
        End While
        Pulled_Calls.AddRange(New_Batch.ToArray)

        Refresh_New_Batch()

        ' A page of 50 calls counts as full and another page is requested; fewer means the last
        ' page. For pages of 50 and then 12, two requests are made and the search finishes after
        ' the second. The test uses the server's count, not the number added after duplicates are
        ' dropped.
        If This_Batch < 50 Then
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If

        ' The next-page request copies the earlier parameters and replaces only the third with
        ' Time_To_Next. MA mode uses request 8060 with seven parameters, and normal mode uses 8050
        ' with six.
        If MA_Mode Then
            WCF_Engine.Send_Data__Phaseout(8060, 0, WCF_Engine.Sections.Reporting, My_Page_ID, {r.s(0), r.s(1), Time_To_Next, r.s(3), r.s(4), r.s(5), r.s(6)}, r.l, Nothing)
        Else
            WCF_Engine.Send_Data__Phaseout(8050, 0, WCF_Engine.Sections.Reporting, My_Page_ID, {r.s(0), r.s(1), Time_To_Next, r.s(3), r.s(4), r.s(5)}, r.l, Nothing)
        End If


    End Sub

    ''' <summary>
    ''' Draws only the latest page. MyId starts at 0 on every call, so the "CallID" column numbers
    ''' restart at 1 for each page.
    ''' </summary>
    Private Sub Refresh_New_Batch()
        Dim MyId As Integer
        For Each tCall As Calls.Call__Detail In New_Batch
            If tCall.Call_ID = 0 Then Continue For
            Try
                Show_Call(tCall, MyId)
            Catch
                MessageBox.Show("Error showing call #" & MyId)
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Redraws every call in the given list, skipping Call_ID 0, then rewrites each group caption
    ''' with its record count. Any earlier "(total …)" suffix is cut off first. For example, "Tow
    ''' (total 3)" with 5 records becomes "Tow    (total 5)".
    ''' </summary>
    Private Sub Refresh_CallList(ByRef xPulled_Calls As List(Of Calls.Call__Detail))
        Dim MyId As Integer
        For Each tCall As Calls.Call__Detail In xPulled_Calls
            If tCall.Call_ID = 0 Then Continue For
            Try
                Show_Call(tCall, MyId)
            Catch
                MessageBox.Show("Error showing call #" & MyId)
            End Try
        Next
        Try
            Dim NewX As GridEXRow
            For Each NewX In gxData.GetRows
                If NewX.GroupCaption <> "" Then
                    If NewX.GroupCaption.Contains("(total") = True Then
                        NewX.GroupCaption = NewX.GroupCaption.Substring(0, NewX.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & NewX.GetRecordCount & ")"
                    Else
                        NewX.GroupCaption &= "    (total " & NewX.GetRecordCount & ")"
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Call Search")
        End Try
        ' Adds Pulled_Calls to Stored_Calls, whichever list was passed in, so results build up
        ' across searches while "hold values" is checked.
        If cbHoldValues.Checked Then
            Stored_Calls.AddRange(Pulled_Calls.ToArray)
        End If

        MyId = 0
    End Sub

    ''' <summary>
    ''' Adds one gxData row and fills it by column key, so each key used here must exist in the grid
    ''' layout. MyID is passed ByRef and goes up by one per row, which numbers rows for the caller.
    ''' Any error shows a message and leaves the row unfinished.
    ''' </summary>
    Private Sub Show_Call(ByRef tCall As Calls.Call__Detail, ByRef MyID As Integer)
        Try
            Dim tRow As GridEXRow
            tRow = gxData.AddItem

            tRow.BeginEdit()
            tRow.Cells("Match").Value = tCall.Match
            tRow.Cells("AutoID").Value = tCall.Call_ID
            tRow.Cells("Customer Name").Value = tCall.Cus_Name
            ' Writes the dispatch-to-completion span as hour and two-digit minute, with hours
            ' unpadded: 9:05 to 10:40 gives "9:05-10:40".
            tRow.Cells("Time").Value = tCall.StatusDate.Dispatched.Hour & ":" & Format(tCall.StatusDate.Dispatched.Minute, "00") & "-" & tCall.StatusDate.CompleteJob.Hour & ":" & Format(tCall.StatusDate.CompleteJob.Minute, "00")
            tRow.Cells("Length").Value = DateDiff(DateInterval.Minute, tCall.StatusDate.Dispatched, tCall.StatusDate.CompleteJob) & "mins"
            tRow.Cells("DT Dispatched").Value = tCall.StatusDate.Dispatched
            tRow.Cells("DT Accept").Value = tCall.StatusDate.JobAccepted
            tRow.Cells("DT Enroute").Value = tCall.StatusDate.Enroute
            tRow.Cells("DT Onsite").Value = tCall.StatusDate.Arrived
            tRow.Cells("DT Complete").Value = tCall.StatusDate.CompleteJob
            ' Left blank when the enroute time equals the accepted or arrival time. Otherwise it
            ' is the seconds from enroute to arrival in minutes with at most one decimal: 630 s
            ' gives "10.5" and 720 s gives "12". IIf evaluates both branches, so the difference is
            ' always computed.
            tRow.Cells("Enroute (mins)").Value = IIf(tCall.StatusGMTDate.Enroute = tCall.StatusGMTDate.JobAccepted Or tCall.StatusGMTDate.Enroute = tCall.StatusGMTDate.Arrived, "", CDbl(DateDiff(DateInterval.Second, tCall.StatusGMTDate.Enroute, tCall.StatusGMTDate.Arrived) / 60).ToString("####0.#"))
            ' Left blank when arrival equals enroute or completion equals acceptance. Otherwise it
            ' is the onsite seconds in minutes, so 1800 s gives "30".
            tRow.Cells("Onsite (mins)").Value = IIf(tCall.StatusGMTDate.Arrived = tCall.StatusGMTDate.Enroute Or tCall.StatusGMTDate.CompleteJob = tCall.StatusGMTDate.JobAccepted, "", CDbl(DateDiff(DateInterval.Second, tCall.StatusGMTDate.Arrived, tCall.StatusGMTDate.CompleteJob) / 60).ToString("####0.#"))
            tRow.Cells("Date Disp").Value = tCall.StatusDate.Dispatched
            tRow.Cells("Date Closed").Value = tCall.StatusDate.CompleteJob
            tRow.Cells("Invoice").Value = tCall.InvoiceNum
            tRow.Cells("Dispatch Closed").Value = tCall.Disp_Closed
            tRow.Cells("Address").Value = tCall.Address
            tRow.Cells("Cancel Reason").Value = tCall.Cancel_Reason
            tRow.Cells("Notes").Value = tCall.Extra_Notes
            tRow.Cells("Cross Street").Value = tCall.Add_Cross
            tRow.Cells("Business").Value = tCall.Business
            tRow.Cells("Meet At").Value = tCall.MeetAt
            tRow.Cells("Call Back").Value = tCall.Phone_CallBack
            tRow.Cells("Caller ID").Value = tCall.Phone_CallID
            tRow.Cells("Location").Value = tCall.Loc
            tRow.Cells("Area").Value = tCall.LocCity
            tRow.Cells("Dispatch").Value = tCall.Dispatched_By
            tRow.Cells("Task").Value = tCall.Task
            tRow.Cells("Tech ID").Value = tCall.Tech_Displayed_ID
            tRow.Cells("Car Year").Value = tCall.Car_Year
            tRow.Cells("Car Make").Value = tCall.Car_Make
            tRow.Cells("Car Model").Value = tCall.Car_Model
            ' CByte needs the status to fit 0–255; a value outside that range throws and falls
            ' into the Catch below.
            tRow.Cells("Status").Value = Gen.Gen.GetStatus(CByte(tCall.Status))
            tRow.Cells("PriceQ").Value = tCall.Price_Quoted
            tRow.Cells("Account").Value = tCall.RCName
            tRow.Cells("Account Mem").Value = tCall.RCMem
            tRow.Cells("Account PO").Value = tCall.RCPO
            tRow.Cells("Referral").Value = tCall.Referral
            ' MyID is raised before it is written, so the first row drawn shows 1.
            MyID += 1
            tRow.Cells("CallID").Value = MyID
            tRow.Cells("Billed").Value = Billing_Get_Type(CByte(tCall.Billed))
            tRow.Cells("Call Open").Value = tCall.Dispatched_By_Length
            tRow.Cells("Vin").Value = tCall.Veh_Vin
            ' ATA is the whole minutes from dispatch to arrival on GMT times, or "-" when the
            ' arrival and completion times are equal. The column therefore mixes numbers and text.
            If tCall.StatusGMTDate.Arrived <> tCall.StatusGMTDate.CompleteJob Then
                tRow.Cells("ATA (mins)").Value = DateDiff(DateInterval.Minute, tCall.StatusGMTDate.Dispatched, tCall.StatusGMTDate.Arrived)
            Else
                tRow.Cells("ATA (mins)").Value = "-"
            End If
            tRow.Cells("Dispatch Center").Value = tCall.Dispatched_Center
            tRow.Cells("Customer ZipCode").Value = tCall.Customer_ZipCode
            ' Line breaks become three spaces so the quote breakdown fits on one line in its cell.
            tRow.Cells("Quote Breakdown").Value = tCall.Quote_Breakdown.Replace(vbNewLine, "   ")
            tRow.Cells("Customer Zone").Value = tCall.Selected_Zone
            tRow.Cells("ETA Given").Value = tCall.ETA_Given
            tRow.Cells("Call ID New").Value = tCall.Call_ID_New__PHASEOUT
            tRow.Cells("GPS Lat").Value = tCall.GPS_Lat
            tRow.Cells("GPS Lon").Value = tCall.GPS_Lon
            tRow.Cells("Call Type").Value = tCall.Call_Type
            tRow.Cells("Pay Period").Value = tCall.PayPeroid
            tRow.Cells("Cycle Time").Value = tCall.Work_Time
            tRow.Cells("Tech Mileage").Value = tCall.Tech_Mileage
            tRow.Cells("Call UID").Value = tCall.Call_UID
            tRow.Cells("Tax Area").Value = tCall.Tax_Area
            ' Accounting columns are filled only in accounting mode and only for calls with
            ' Acc_Fields. Money values use the current culture's currency format.
            If Accounting_Mode = True AndAlso IsNothing(tCall.Acc_Fields) = False Then
                tRow.Cells("Collected Cash").Value = tCall.Acc_Fields.Collected_Cash.ToString("c")
                tRow.Cells("Collected Check").Value = tCall.Acc_Fields.Collected_Check.ToString("c")
                tRow.Cells("Collected CC").Value = tCall.Acc_Fields.Collected_CC.ToString("c")
                tRow.Cells("Collected Account").Value = tCall.Acc_Fields.Collected_Account.ToString("c")
                tRow.Cells("Collected Tax").Value = tCall.Acc_Fields.Collected_Tax.ToString("c")
                tRow.Cells("Charged Labor").Value = tCall.Acc_Fields.Charged_Labor.ToString("c")
                tRow.Cells("Charged Parts").Value = tCall.Acc_Fields.Charged_Parts.ToString("c")
                tRow.Cells("Cost of Goods").Value = tCall.Acc_Fields.Cost_of_Goods.ToString("c")
                tRow.Cells("Collected Holiday Haz").Value = tCall.Acc_Fields.Collected_Holiday_Haz.ToString("c")
                tRow.Cells("Collected OOA").Value = tCall.Acc_Fields.Collected_OOA.ToString("c")
                tRow.Cells("Payroll Notes").Value = tCall.Acc_Fields.Payroll_Notes
                tRow.Cells("Account Notes").Value = tCall.Acc_Fields.Account_Notes
                tRow.Cells("Process Status").Value = tCall.Acc_Fields.Process_Status__To_String
                tRow.Cells("Tech Paid Holiday Haz").Value = tCall.Acc_Fields.Tech_Paid_Holiday_Haz.ToString("c")
                tRow.Cells("Tech Paid OOA").Value = tCall.Acc_Fields.Tech_Paid_OOA.ToString("c")
                tRow.Cells("Tech Paid Gross").Value = tCall.Acc_Fields.Tech_Paid_Gross.ToString("c")
                tRow.Cells("Tech Paid BasePay").Value = tCall.Acc_Fields.Tech_Paid_BasePay.ToString("c")
                tRow.Cells("Tech Paid Labor").Value = tCall.Acc_Fields.Tech_Paid_Labor.ToString("c")
                tRow.Cells("Tech Paid Parts").Value = tCall.Acc_Fields.Tech_Paid_Parts.ToString("c")
                tRow.Cells("Charged Surcharge").Value = tCall.Acc_Fields.Charged_Surcharge.ToString("c")
                tRow.Cells("Charged Parts  Non Tax").Value = tCall.Acc_Fields.Charged_Parts__Non_Tax.ToString("c")
                tRow.Cells("Charged Labor  Non Tax").Value = tCall.Acc_Fields.Charged_Labor__Non_Tax.ToString("c")
                tRow.Cells("Paid By Account").Value = tCall.Acc_Fields.Account_Collected.ToString("c")
            End If

            tRow.EndEdit()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Open Call")
        End Try
    End Sub

#Region "Keypress Handelers"
    Private Sub dtpStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpStart.KeyDown
        ' Each filter control's Enter key starts the search as if the Search button had been
        ' clicked.
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    ''' <summary>
    ''' The map gets every call pulled in the search (Pulled_Calls), not just the rows now shown in
    ''' gxData.
    ''' </summary>
    Private Sub buttMapPointIt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttMapPointIt.Click
        Dim NewMap As New frm_Map_Report
        NewMap.Visible = True
        NewMap.Refresh()
        NewMap.BringToFront()
        NewMap.Show_Calls(Pulled_Calls)
    End Sub

    Private Sub Load_Map_Files()
    End Sub


    Private Sub buttExport_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport_Excel.Click
        ' Report mode exports the summary grid; otherwise the data grid is exported. When the
        ' first row's children are loaded, the user chooses whether to export headers only. With
        ' an empty grid GetRows(0) fails, and the Catch shows its message.
        If ReportModeToolStripMenuItem.Checked = True Then
            Export_PHASEOUT.v2(gxReport, "CallSearch", "", "", False, False, False, False)
        Else
            Try
                If gxData.GetRows(0).ChildrenLoaded = True Then
                    If MessageBox.Show("Headers only?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Dim NewData As String = cls_Excel__GridX.Export_This_CSV__v2(gxData, "CallSearch", "", "", True)
                    Else
                        Dim NewData As String = cls_Excel__GridX.Export_This_CSV__v2(gxData, "CallSearch", "", "", False)
                    End If
                Else
                    Export_PHASEOUT.v2(gxData, "CallSearch", "", "", False, False, False, False)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, FILE_TAG)
            End Try
        End If
    End Sub

    Private Sub txtCustomerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCustomerName.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAccMem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccMem.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAccPO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAccPO.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarMake_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCarMake.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarModel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCarModel.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtCarYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCarYear.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtInvoice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoice.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub txtTechID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTechID.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbStatus.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbTask_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbAccounts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAccounts.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub cmbReferrals_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbReferrals.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    Private Sub dtpEnd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpEnd.KeyDown
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub
#End Region

    Private Sub Menu_Approve_Billing_ToFree(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Backticks and angle brackets are stripped because "<" separates the message fields.
        ' Cancelling the InputBox returns an empty string, which is still sent. Here the message
        ' is "04008", then mode digit 0, then Call_ID, Billed and the response, all split by "<";
        ' call 123 gives "040080<123<…".
        Dim Response As String = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        TCP_Con.Send_Data("04008" & 0 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & Response)
        ' The row is removed locally right after sending, without waiting for a reply.
        gxData.SelectedItems(0).GetRow.Delete()
    End Sub

    Private Sub Menu_Approve_Billing_ToDiscounted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Response As String = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        ' Same message as the approve-to-free handler, with mode digit 1.
        TCP_Con.Send_Data("04008" & 1 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & Response)
        gxData.SelectedItems(0).GetRow.Delete()
    End Sub

    Private Sub Menu_Approve_Billing_ToCharged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Response As String = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        ' Same message as the approve-to-free handler, with mode digit 2.
        TCP_Con.Send_Data("04008" & 2 & "<" & Selected_Call.Call_ID & "<" & Selected_Call.Billed & "<" & Response)
        gxData.SelectedItems(0).GetRow.Delete()
    End Sub

    Private Sub Menu_Decline_Billing(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Response As String = InputBox("Enter response", "Response").Replace("`", "").Replace(">", "").Replace("<", "").Trim
        ' A decline sends "04010" followed by the call ID and the response, with no mode digit and
        ' no billed value.
        TCP_Con.Send_Data("04010" & Selected_Call.Call_ID & "<" & Response)
        gxData.SelectedItems(0).GetRow.Delete()
    End Sub

    ''' <summary>
    ''' Linear search of Pulled_Calls that returns the first call with the given UID, or Nothing
    ''' when there is none.
    ''' </summary>
    Private Function Get_Call(ByVal cuid As Guid) As Calls.Call__Detail
        For Each pCall As Calls.Call__Detail In Pulled_Calls
            If pCall.Call_UID = cuid Then Return pCall
        Next
        Return Nothing
    End Function

    Private Sub Menu_Email_Call(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim NewX As New frm_EmailCall(Selected_Call.Call_ID_Tracker__PHASEOUT, Build_Email)
        NewX.Visible = True
    End Sub

    Private Sub Menu_Invoice(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Request 112 to Active_Jobs carries the call's location ID and the value 1, plus the call
        ' UID.
        WCF_Engine.SendData(112, WCF_Engine.Sections.Active_Jobs, 0, Me.My_Page_ID, {""}, {Selected_Call.Loc_ID, 1}, {Selected_Call.Call_UID})
    End Sub

    Private Sub Menu_Open_EI(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MainAcc_ID As Long = WelroTra.PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Call.Loc_ID)
        ' A master account ID of 0 means the location has none, and nothing is sent.
        If MainAcc_ID = 0 Then Exit Sub
        WCF_Engine.Send_Data__Phaseout(3002, 0, WCF_Engine.Sections.Active_Jobs, 7777777, Nothing, {MainAcc_ID}, {Selected_Call.Call_UID})
    End Sub

    Private Sub menu__Open_Account()
        ' Opens the account only for users with Accounts access or the Admin job title. Or
        ' evaluates both tests even when the first is true.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounts) Or mod_Local.My_Settings.MeMe.JobTitle = Per.Per_JobTitles.Admin Then IDSS.Accounts.Open_Accounts(Selected_Call.RCName, Selected_Call.Loc_ID)
    End Sub

    Private Sub Menu_Open_APPRO(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens accounting only for users with Accounting access or the Admin job title. It passes
        ' the tech ID, location, pay period and call UID of the selected call.
        If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting) Or mod_Local.My_Settings.MeMe.JobTitle = Per.Per_JobTitles.Admin Then IDSS.Core.Dig_Accounting__Open(Selected_Call.Tech_Direct, Selected_Call.Loc_ID, Selected_Call.PayPeroid, Selected_Call.Call_UID)
    End Sub
End Class

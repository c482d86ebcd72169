#Region "Imports"
#Region "Standard Imports"
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
#End Region

#Region "Internal Imports"
Imports WelroTra.CallTaker
Imports WelroTra.CallTaker.CallTaker
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Date_TS
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.Per
Imports Locs = WelroTra.PRIRELOR.Location.Locations
#End Region

#End Region

Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

#Region "Search_Pull -"
    ''' <summary>
    ''' Being an Async Sub, this method cannot be awaited by its callers. Its Awaits, used only in
    ''' the historical branch, hand control back to the form between batches, and Cancel_Search is
    ''' reset here because the polling loop checks it.
    ''' </summary>
    Private Async Sub Search_Start()
        Cancel_Search = False
        ' When Hold Values is checked, the existing grid rows and Stored_Calls are kept, so the
        ' new results are added to the earlier ones.
        If cbHoldValues.Checked = False Then
            gxData.ClearItems()
        End If
        ' ReDim without Preserve replaces tVoid with a new one-element array, so nothing left from
        ' the previous search remains in it.
        ReDim tVoid(0)

        ' Pulled_Locations records exactly the locations this search covers, so it is emptied
        ' before being refilled below.
        Pulled_Locations.Clear()

        Dim _CSV As String = ""

        Dim Locations As New List(Of Int64)
        ' In MA search mode each call takes the next MA off the queue, forces all locations, and
        ' sets the progress bar to the number still queued. Repeated calls therefore walk the
        ' queue, and the queue must not be empty when this runs.
        If MASearchToolStripMenuItem.Checked = True Then
            cmbMA.Text = MAs_To_Pull.Dequeue
            cmbLocation.Text = "*ALL*"
            Selected_MA = MA_Mgr.Get_MA(cmbMA.Text)
            pbCallPull.Value = MAs_To_Pull.Count
        End If
        If cmbLocation.Text = "*ALL*" Then

            ' For *ALL*, a location is taken if it passes the access check and either no MA is
            ' selected or it belongs to the selected MA.
            For Each _Location In IDSS.Location.Locations.Loc_List
                If mod_Per.Check_My_Access(Required_Access, _Location) = True Then
                    If IsNothing(Selected_MA) = True OrElse _Location.MA_ID = Selected_MA.AutoNum Then
                        Locations.Add(_Location.Loc_ID)

                        Pulled_Locations.Add(_Location.Loc_ID)
                    End If
                End If
            Next
        Else
            ' Otherwise only the user's chosen location IDs are used. IDs that do not resolve to a
            ' location, or that fail the access check, are skipped without any message.
            For Each _Location In Selected_Locations
                Dim Loc = IDSS.Location.Locations.Get_Location(_Location)
                If IsNothing(Loc) = False Then
                    If mod_Per.Check_My_Access(Required_Access, Loc) = True Then
                        Locations.Add(Loc.Loc_ID)

                        Pulled_Locations.Add(Loc.Loc_ID)

                    End If
                End If
            Next
        End If

        ' If no location qualifies, the method returns before any state is reset or any request is
        ' sent, and the search button stays enabled.
        If Locations.Count = 0 Then
            Exit Sub
        End If

        ' Each filter is written as its field code, a colon, the value, then this separator. For
        ' example, name "Smith" plus invoice "123" gives "1:Smith*zc49:123*zc4". Codes 3 and 26
        ' are never produced here.
        Dim Seperator As String = "*zc4"

        _CSV = ""

        ' _SearchCount counts the filters that were added. When more than one is set and partial
        ' matches are included, the Match column is shown.
        Dim _SearchCount As Integer = 0

        If String.IsNullOrEmpty(txtCustomerName.Text.Trim) = False Then
            _CSV += "1:" + txtCustomerName.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtAddress.Text.Trim) = False Then
            _CSV += "2:" + txtAddress.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(Selected_Account_Field) = False Then
            _CSV += "4:" + Selected_Account_Field + Seperator
            _SearchCount += 1
        End If

        If String.IsNullOrEmpty(txtAccMem.Text.Trim) = False Then
            _CSV += "5:" + txtAccMem.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtAccPO.Text.Trim) = False Then
            _CSV += "6:" + txtAccPO.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtTechID.Text.Trim) = False Then
            _CSV += "7:" + txtTechID.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(Selected_Task) = False Then
            ' The selected task value is sent with a "0" appended to it.
            _CSV += "8:" + Selected_Task + "0" + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtInvoice.Text.Trim) = False Then
            _CSV += "9:" + txtInvoice.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtDispatched_By.Text.Trim) = False Then
            _CSV += "10:" + txtDispatched_By.Text.Trim + Seperator
            _SearchCount += 1
        End If
        Dim statusnum As String = ""

        ' The status text maps to a numeric code, and 46–48 stand for the combined choices. *ALL*,
        ' Stnd Calls and any unlisted text add no status filter at all.
        Select Case cmbStatus.Text.Trim
            Case "*ALL*"
                statusnum = ""
            Case "Complete"
                statusnum = "4"
            Case "Cancel"
                statusnum = "5"
            Case "GOA/10-22"
                statusnum = "6"
            Case "Stnd Calls"
                statusnum = ""
            Case "Void"
                statusnum = "7"
            Case "Quote"
                statusnum = "8"
            Case "Complete & GOA"
                statusnum = "46"
            Case "Complete & Cancel & GOA"
                statusnum = "47"
            Case "Cancel & GOA"
                statusnum = "48"
            Case Else
                statusnum = ""
        End Select
        If String.IsNullOrEmpty(statusnum) = False Then
            _CSV += "11:" + statusnum + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(cmbReferrals.Text.Trim) = False Then
            _CSV += "12:" + cmbReferrals.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtCarModel.Text.Trim) = False Then
            _CSV += "13:" + txtCarModel.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtCarMake.Text.Trim) = False Then
            _CSV += "14:" + txtCarMake.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtCarYear.Text.Trim) = False Then
            _CSV += "15:" + txtCarYear.Text.Trim + Seperator
            _SearchCount += 1

        End If
        ' Billing uses SelectedValue, where 0 means no selection. The & operator converts the
        ' Object value to text when it is concatenated.
        If cmbBilling.SelectedValue <> 0 Then
            _CSV &= "16:" & cmbBilling.SelectedValue & Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtCallType.Text.Trim) = False Then
            _CSV += "17:" + txtCallType.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtCallID.Text.Trim) = False Then
            _CSV += "18:" + txtCallID.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(cmbCenter.Text.Trim) = False Then
            _CSV += "19:" + cmbCenter.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtBusiness.Text.Trim) = False Then
            _CSV += "20:" + txtBusiness.Text.Trim + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtAreaCode.Text.Trim) = False Then
            _CSV += "21:" + txtAreaCode.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtPrefix.Text.Trim) = False Then
            _CSV += "22:" + txtPrefix.Text.Trim + Seperator
            _SearchCount += 1
        End If
        If String.IsNullOrEmpty(txtPrime.Text.Trim) = False Then
            _CSV += "23:" + txtPrime.Text.Trim + Seperator
            _SearchCount += 1
        End If
        ' The over-ETA filter is added only when it is checked and the call age parses to a value
        ' above zero.
        If cbOverETA.Checked = True Then
            If sDecimal(txtCallAge.Text) > 0 Then
                _CSV += "24:" + CStr(sDecimal(txtCallAge.Text)) + Seperator
                _SearchCount += 1
            End If
        End If
        If cbTimeRange.Checked = True Then
            ' The first two characters of each time box are read as the hour. A start hour later
            ' than the end hour aborts the search before any state is cleared, while equal hours
            ' are allowed.
            If sDecimal(cmbTimeStart.Text.Substring(0, 2)) > sDecimal(cmbTimeEnd.Text.Substring(0, 2)) Then
                MessageBox.Show("Time Range Limit end time must be later then the start time.",
                                 "Call Search", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' The hour window is widened by one on each side. For example, "08:00" to "17:00" is
            ' sent as "25:7*18".
            _CSV += "25:"
            _CSV += CStr(sDecimal(CStr(CDbl(cmbTimeStart.Text.Substring(0, 2)) - 1))) + "*"
            _CSV += CStr(sDecimal(CStr(CDbl(cmbTimeEnd.Text.Substring(0, 2)) + 1))) + Seperator

            _SearchCount += 1

        End If
        ' The confirmed filter always sends the fixed value 2.
        If cbConfirmed.Checked = True Then
            _CSV += "27:2" + Seperator
            _SearchCount += 1

        End If
        If String.IsNullOrEmpty(txtVin.Text.Trim) = False Then
            ' The VIN is sent in upper case, so the letter case the user typed does not matter.
            _CSV += "28:" + txtVin.Text.Trim.ToUpper + Seperator
            _SearchCount += 1

        End If

        Dim CSV As String = _CSV
        Dim SortMode As Int32
        ' The date choice maps to a mode number: Dispatched is 1, GMT Completed is 2, Completed is
        ' 3, Pay Period is 4. Any other text falls back to 1.
        Select Case cmbSearch_Date.Text
            Case "Dispatched Time"
                SortMode = 1
            Case "Completed Time"
                SortMode = 3
            Case "Pay Period"
                SortMode = 4
            Case "GMT Completed Time"
                SortMode = 2
            Case Else
                SortMode = 1
        End Select
        ' Modes 2 and 4 require a selected MA. Without one, the search stops here, before the pull
        ' state below is reset.
        If (SortMode = 4 Or SortMode = 2) AndAlso IsNothing(Selected_MA) Then
            MessageBox.Show("You must select a MA in order to Pull by Pay Peroid")
            Exit Sub
        End If

        lblSearch.Text = "Searching..."

        ' The search button is disabled from this point. Only the historical branch enables it
        ' again within this method.
        buttSearch.Enabled = False
        Total_Calls = 0

        ' These collections and counters hold the results of the previous pull and are emptied for
        ' the new one. Stored_Calls survives only when Hold Values is checked.
        Pulled_Calls.Clear()
        Calls_Pulled.Clear()
        If Me.cbHoldValues.Checked = False Then
            Stored_Calls.Clear()
        End If
        Calls_To_Pull_Count = 0
        Calls_To_Pull_Partial_Count = 0
        Calls_To_Pull.Clear()
        Calls_To_Pull_Partial.Clear()

        If _SearchCount > 1 AndAlso cbIncludePartial.Checked = True Then
            gxData.RootTable.Columns("Match").Visible = True
        Else
            gxData.RootTable.Columns("Match").Visible = False
        End If
        If Historical_Mode = True Then
            ' Poll data for historical mode.
            Cancel_Search = False 'Reset the Cancel request
            ' A history search cannot run without an MA. Because the button was already disabled
            ' above, it is re-enabled before returning.
            If IsNothing(Selected_MA) Then
                Calls_To_Pull_MA_ID = 0

                MsgBox("must select a ma for a history search")
                buttSearch.Enabled = True
                Exit Sub
            Else
                Calls_To_Pull_MA_ID = Selected_MA.AutoNum
            End If
            Me.buttStop.Visible = True
            ' The same Guid is sent with the first request and with every follow-up 10100 request,
            ' so each later batch belongs to this one search.
            Dim Guid = System.Guid.NewGuid()

            ' Request 10000 carries the filter string, the sort mode, the MA ID, the start and end
            ' dates, the accounting, report and historical flags, and the location IDs.
            Dim result = Await Reports.Service.Mgr.Send_Data(10000, New String() {_CSV, SortMode.ToString(), CStr(
                                    Calls_To_Pull_MA_ID), SDT(dtpStart.Value),
                                SDT(dtpEnd.Value), CStr(Accounting_Mode), CStr(ReportModeToolStripMenuItem.Checked), CStr(Historical_Mode)}, Locations.ToArray(), {Guid})

            ' The marker that mod_General.Cut takes from the reply decides whether more batches
            ' follow, and only "1" starts the polling loop.
            Dim Ending = mod_General.Cut(result, "*")
            Search_Pull__Decompile(result, True)
            lblSearch.Text = CStr(Pulled_Calls.Count) & " Calls"


            If Ending = "1" Then
                ' The loop keeps requesting the next batch until the marker is "0" or empty or
                ' Cancel_Search becomes True. The count label is refreshed after every batch.
                Do Until Cancel_Search = True

                    Dim result2 = Await Reports.Service.Mgr.Send_Data(10100, Nothing, Nothing, {Guid})

                    Ending = mod_General.Cut(result2, "*")
                    Search_Pull__Decompile(result2, True)
                    lblSearch.Text = CStr(Pulled_Calls.Count) & " Calls"

                    If Ending = "0" Or Ending = "" Then
                        Exit Do
                    End If
                Loop
            End If
            ' Once polling ends, the stop button is hidden, the final count is shown and searching
            ' is allowed again.
            Me.buttStop.Visible = False


            lblSearch.Text = CStr(Pulled_Calls.Count) & " Calls"

            buttSearch.Enabled = True
        Else

            ' This path is taken when filters exist or Pay Period is chosen, and it sends the
            ' filters along with the include-partial flag. Report mode selects 8072/8082 instead
            ' of 8070/8080. With no MA, the variant that sends ID 0 is used.
            If String.IsNullOrEmpty(CSV) = False Or SortMode = 4 Then
                If ReportModeToolStripMenuItem.Checked = True Then
                    If IsNothing(Selected_MA) Then
                        Calls_To_Pull_MA_ID = 0
                        WCF_Engine.SendData(8072,
                                            WCF_Engine.Sections.Reporting,
                                            0,
                                            My_Page_ID,
                                            {CSV, SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value),
                                             CStr(Accounting_Mode), CStr(0), CStr(cbIncludePartial.Checked)},
                                            Locations.ToArray, Nothing)
                    Else
                        Calls_To_Pull_MA_ID = Selected_MA.AutoNum
                        WCF_Engine.SendData(8082,
                                            WCF_Engine.Sections.Reporting,
                                            0,
                                            My_Page_ID,
                                            {CSV, SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value),
                                             CStr(Accounting_Mode), CStr(Selected_MA.AutoNum), CStr(cbIncludePartial.Checked)},
                                            Locations.ToArray, Nothing)
                    End If
                Else
                    ' The stop button is shown only for non-report pulls.
                    Stop_Button_Vis(True)
                    If IsNothing(Selected_MA) Then
                        Calls_To_Pull_MA_ID = 0
                        WCF_Engine.SendData(8070,
                                            WCF_Engine.Sections.Reporting,
                                            0,
                                            My_Page_ID,
                                            {CSV, SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value),
                                             CStr(Accounting_Mode), CStr(0), CStr(cbIncludePartial.Checked)},
                                            Locations.ToArray, Nothing)
                    Else
                        Calls_To_Pull_MA_ID = Selected_MA.AutoNum
                        WCF_Engine.SendData(8080,
                                            WCF_Engine.Sections.Reporting,
                                            0,
                                            My_Page_ID,
                                            {CSV, SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value),
                                             CStr(Accounting_Mode), CStr(Selected_MA.AutoNum), CStr(cbIncludePartial.Checked)},
                                            Locations.ToArray, Nothing)
                    End If
                End If

            Else
                ' With no filters and a mode other than Pay Period, the older Send_Data__Phaseout
                ' call is used with an empty filter. Report mode sends 8030 or 8035, and normal
                ' mode sends 8050 or 8060.
                If ReportModeToolStripMenuItem.Checked = True Then
                    If IsNothing(Selected_MA) Then
                        WCF_Engine.Send_Data__Phaseout(8030,
                                                       0,
                                                       WCF_Engine.Sections.Reporting,
                                                       My_Page_ID,
                                                       {"", SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value)},
                                                       Locations.ToArray, Nothing)
                    Else
                        WCF_Engine.Send_Data__Phaseout(8035,
                                                       0,
                                                       WCF_Engine.Sections.Reporting,
                                                       My_Page_ID,
                                                       {"", SortMode.ToString(), SDT(dtpStart.Value), SDT(dtpEnd.Value), Selected_MA.AutoNum.ToString},
                                                       Locations.ToArray, Nothing)
                    End If
                Else

                    ' Only this branch disables the grid and sets Search_In_Progress while the
                    ' pull runs.
                    Me.gxData.Enabled = False
                    Stop_Button_Vis(True)
                    Search_In_Progress = True
                    If IsNothing(Selected_MA) Then
                        WCF_Engine.Send_Data__Phaseout(8050,
                                                       0,
                                                       WCF_Engine.Sections.Reporting,
                                                       My_Page_ID,
                                                       {"", SortMode.ToString(), "", SDT(dtpStart.Value),
                                                        SDT(dtpEnd.Value), CStr(Accounting_Mode)},
                                                       Locations.ToArray, Nothing)
                    Else
                        WCF_Engine.Send_Data__Phaseout(8060,
                                                       0,
                                                       WCF_Engine.Sections.Reporting,
                                                       My_Page_ID,
                                                       {"", SortMode.ToString(), "", SDT(dtpStart.Value),
                                                        SDT(dtpEnd.Value), CStr(Accounting_Mode),
                                                        Selected_MA.AutoNum.ToString},
                                                       Locations.ToArray, Nothing)

                    End If

                End If

            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' This menu item awaits Check_Dups with both of its flags set to False.
    ''' </summary>
    Private Async Sub RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem.Click
        Await Check_Dups(False, False)
    End Sub
End Class

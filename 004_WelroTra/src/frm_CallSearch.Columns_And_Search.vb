' Sets up the call search grids, sends a search built from the form's filters, and then handles
' the replies one page at a time. Setup_Columns builds the result grid gxData and a matching
' column chooser gxColumns. buttSearch_Click packs the filters into a '<'-separated string and the
' chosen locations into a comma-separated ID list. In normal mode each reply page is added to
' Pulled_Calls, and the next page is requested using the last call ID until a page holds fewer
' than 50 calls. Report mode instead gets a single summary row in gxReport; Total_Calls,
' Pulled_Calls, Search_In_Progress and Cancel_Search carry state between the click and the reply
' handlers.
Imports WelroTra.PRIRELOR
Imports WelroTra.Per

Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The status codes the search request carries for the status box, the same numbers the cloud
    ''' search sends (4 complete ... 48 cancel and GOA).
    ''' </summary>
    Private Enum enuStatus
        ''' <summary>
        ''' Each value is sent as the number in the status field of the request; the "*ALL*", "Stnd
        ''' Calls" and unmatched choices send an empty field instead.
        ''' </summary>
        Closed = 4
        Cancel = 5
        GO10_22 = 6
        Void = 7
        Quote = 8
        CloseGO = 46
        CloseCa = 47
        CancelGO = 48
    End Enum

    Private Sub Setup_Columns()
        ' Both root tables are replaced rather than cleared, so any earlier columns on either grid
        ' are dropped before the lists below are built.
        gxData.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxColumns.RootTable = New Janus.Windows.GridEX.GridEXTable

        ' The chooser's "Visible" and "Column" columns must exist before any
        ' Setup_Column__Add_Column call, since that method writes its cells by these keys.
        Dim col As Janus.Windows.GridEX.GridEXColumn = New Janus.Windows.GridEX.GridEXColumn("Visible", Janus.Windows.GridEX.ColumnType.CheckBox)
        col.Width = 50
        col.ActAsSelector = True
        gxColumns.RootTable.Columns.Add(col)

        col = New Janus.Windows.GridEX.GridEXColumn("Column")
        gxColumns.RootTable.Columns.Add(col)

        Setup_Column__Add_Column("Customer Name")
        Setup_Column__Add_Column("Time")
        Setup_Column__Add_Column("Length")
        Setup_Column__Add_Column("Date Disp")
        Setup_Column__Add_Column("Date Closed")

        Setup_Column__Add_Column("DT Dispatched")
        Setup_Column__Add_Column("DT Accept")
        Setup_Column__Add_Column("DT Enroute")
        Setup_Column__Add_Column("DT Onsite")
        Setup_Column__Add_Column("DT Complete")

        Setup_Column__Add_Column("Enroute (mins)")
        Setup_Column__Add_Column("Onsite (mins)")

        Setup_Column__Add_Column("Invoice")
        Setup_Column__Add_Column("Dispatch Closed")
        Setup_Column__Add_Column("Address")
        Setup_Column__Add_Column("Cancel Reason")
        Setup_Column__Add_Column("Notes")

        Setup_Column__Add_Column("Cross Street")
        Setup_Column__Add_Column("Business")
        Setup_Column__Add_Column("Meet At")
        Setup_Column__Add_Column("Call Back")
        Setup_Column__Add_Column("Caller ID")
        Setup_Column__Add_Column("Location")

        Setup_Column__Add_Column("Area")
        Setup_Column__Add_Column("Dispatch")
        Setup_Column__Add_Column("Task")
        Setup_Column__Add_Column("Tech ID")

        Setup_Column__Add_Column("Car Year")
        Setup_Column__Add_Column("Car Make")
        Setup_Column__Add_Column("Car Model")

        Setup_Column__Add_Column("Status")
        Setup_Column__Add_Column("PriceQ")
        Setup_Column__Add_Column("Account")
        Setup_Column__Add_Column("Account Mem")
        Setup_Column__Add_Column("Account PO")
        Setup_Column__Add_Column("Referral")

        ' CallID is always added hidden, so it stays in the data grid but never appears in the
        ' chooser or lvFields.
        Setup_Column__Add_Column("CallID", True)

        Setup_Column__Add_Column("Billed")
        Setup_Column__Add_Column("Call Open")
        Setup_Column__Add_Column("Vin")
        Setup_Column__Add_Column("ATA (mins)")
        Setup_Column__Add_Column("Dispatch Center")
        Setup_Column__Add_Column("Customer ZipCode")
        Setup_Column__Add_Column("Quote Breakdown")
        Setup_Column__Add_Column("Customer Zone")
        Setup_Column__Add_Column("ETA Given")
        Setup_Column__Add_Column("Call ID New")
        Setup_Column__Add_Column("GPS Lat")
        Setup_Column__Add_Column("GPS Lon")
        Setup_Column__Add_Column("Call Type")
        Setup_Column__Add_Column("Pay Period")
        Setup_Column__Add_Column("Cycle Time")
        ' AutoID is shown only when the user's JobTitle is 100; for every other value it is added
        ' hidden like CallID.
        Setup_Column__Add_Column("AutoID", IIf(My_Settings.MeMe.JobTitle = 100, False, True))
        Setup_Column__Add_Column("Tech Mileage")
        Setup_Column__Add_Column("Call UID")
        Setup_Column__Add_Column("Tax Area")

        ' The money and payroll columns exist only in accounting mode; the same Accounting_Mode
        ' flag is also sent with each normal search request.
        If Accounting_Mode = True Then

            Setup_Column__Add_Column("Collected Cash")
            Setup_Column__Add_Column("Collected Check")
            Setup_Column__Add_Column("Collected CC")
            Setup_Column__Add_Column("Collected Account")
            Setup_Column__Add_Column("Collected Tax")

            Setup_Column__Add_Column("Charged Labor")
            Setup_Column__Add_Column("Charged Parts")

            Setup_Column__Add_Column("Cost of Goods")

            Setup_Column__Add_Column("Collected Holiday Haz")
            Setup_Column__Add_Column("Collected OOA")

            Setup_Column__Add_Column("Payroll Notes")
            Setup_Column__Add_Column("Account Notes")

            Setup_Column__Add_Column("Process Status")

            Setup_Column__Add_Column("Tech Paid Holiday Haz")
            Setup_Column__Add_Column("Tech Paid OOA")
            Setup_Column__Add_Column("Tech Paid Gross")
            Setup_Column__Add_Column("Tech Paid BasePay")
            Setup_Column__Add_Column("Tech Paid Labor")
            Setup_Column__Add_Column("Tech Paid Parts")

            Setup_Column__Add_Column("Charged Surcharge")
            Setup_Column__Add_Column("Charged Parts  Non Tax")
            Setup_Column__Add_Column("Charged Labor  Non Tax")

            Setup_Column__Add_Column("Paid By Account")

        End If

        ' Each style is added to gxData under a key so rows can be coloured by that key; any
        ' lookup must use these exact key strings.
        Dim o As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        o.Key = "complete"
        o.BackColor = Color.LightGreen
        gxData.FormatStyles.Add(o)

        Dim o2 As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        o2.Key = "cancel"
        o2.BackColor = Color.LightSalmon
        gxData.FormatStyles.Add(o2)

        Dim o3 As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        o3.Key = "goa"
        o3.BackColor = Color.YellowGreen
        gxData.FormatStyles.Add(o3)

        Dim o4 As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        o4.Key = "quote"
        o4.BackColor = Color.LightGray
        gxData.FormatStyles.Add(o4)

        Dim o5 As Janus.Windows.GridEX.GridEXFormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle
        o5.Key = "void"
        o5.BackColor = Color.DarkGray
        gxData.FormatStyles.Add(o5)

    End Sub

    ''' <summary>
    ''' Every key becomes a gxData column, but only visible ones get a checked row in the chooser
    ''' and an entry in lvFields, so both lists hold the same visible columns in the same order.
    ''' </summary>
    Private Sub Setup_Column__Add_Column(ByVal sKey As String, Optional ByVal oHidden As Boolean = False)

        Dim oColumn As New Janus.Windows.GridEX.GridEXColumn(sKey)
        oColumn.Visible = Not oHidden
        gxData.RootTable.Columns.Add(oColumn)

        If oHidden = False Then
            Dim oRow As Janus.Windows.GridEX.GridEXRow = gxColumns.AddItem

            ' The cell writes and IsChecked are wrapped in BeginEdit/EndEdit so the row is
            ' committed as one edit.
            oRow.BeginEdit()
            oRow.Cells("Column").Value = sKey
            oRow.Cells("Visible").Value = True
            oRow.IsChecked = True
            oRow.EndEdit()

            lvFields.Items.Add(sKey)
        End If


    End Sub

    Private Sub cmbLocation_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        ' Enter in the location box runs the search as if the Search button were clicked.
        If e.KeyCode = Keys.Enter Then buttSearch.PerformClick()
    End Sub

    ''' <summary>
    ''' Rebuilds the account, national-account and referral lists for the current Selected_Locations
    ''' while keeping what the user had typed in the account box.
    ''' </summary>
    Private Sub Refresh_Accounts()
        Dim sCurAcc As String = cmbAccounts.Text

        cmbAccounts.Enabled = True

        cmbAccounts.Items.Clear()
        cmbNational.Items.Clear()
        cmbReferrals.Items.Clear()

        ' The first three entries are fixed choices placed ahead of the real account names; the
        ' blank one lets the box be cleared.
        cmbAccounts.Items.Add("*Only Accounts*")
        cmbAccounts.Items.Add("*No Accounts*")
        cmbAccounts.Items.Add("")

        cmbNational.Items.Add("")

        For Each oAcc In Accounts.Acc_List
            ' Accounts of type 1 are never listed; the rest are listed only if they belong to a
            ' selected location, and a name already listed is not added again even if two accounts
            ' share it.
            If oAcc.Account_Type = 1 Then
                'Dont Add ITs Nothing
            ElseIf oAcc.is_In_Loc(Selected_Locations) Then
                If cmbAccounts.Items.Contains(oAcc.Account_Name) = False Then cmbAccounts.Items.Add(oAcc.Account_Name)
                If oAcc.Account_Type = Accountsx.Account__Detail.Account_Type_Options.National Then
                    If cmbNational.Items.Contains(oAcc.Account_Name) = False Then cmbNational.Items.Add(oAcc.Account_Name)
                End If
            End If

        Next

        ' Clearing Items can wipe the text, so the saved value is put back; it may no longer match
        ' any listed account.
        cmbAccounts.Text = sCurAcc
    End Sub

    ''' <summary>
    ''' Keeps Selected_Locations in step with the location box and refills the account and referral
    ''' lists.
    ''' </summary>
    Private Sub cmbLocation_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Dim nLoc As IDSS.Location.Location__Detail = Locations.Get_Location__By_FullName(cmbLocation.Text)
        Dim sCurAcc As String = cmbAccounts.Text

        ' Only a change made by the user (box focused) replaces Selected_Locations; when the text
        ' is set from code, a list already built elsewhere is kept, such as the several locations
        ' behind "Mixed".
        If cmbLocation.Focused = True Then
            Selected_Locations.Clear()
            If IsNothing(nLoc) = False Then Selected_Locations.Add(nLoc.Loc_ID)
        End If

        Refresh_Accounts()

        If IsNothing(nLoc) = False Then
            ' Referral slots start at 1, so element 0 is never listed; empty slots are skipped.
            For i = 1 To nLoc.Referrals.GetUpperBound(0)
                If nLoc.Referrals(i) <> "" Then
                    cmbReferrals.Items.Add(nLoc.Referrals(i))
                End If
            Next
        Else

            ' With no matching location the account text is restored for every JobTitle except 15.
            If My_Settings.MeMe.JobTitle <> 15 Then
                cmbAccounts.Text = sCurAcc
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds and sends the search request; the reply handlers below take over when results return.
    ''' </summary>
    Private Sub buttSearch_Click(sender As System.Object, e As System.EventArgs)
        Dim dat As String = ""
        Cancel_Search = False

        ' With cbHoldValues checked the rows already shown stay, so a new search adds to them; the
        ' same flag guards Stored_Calls further down.
        If cbHoldValues.Checked = False Then gxData.ClearItems()
        ReDim tVoid(0)

        Dim LCount As Integer = 0
        Pulled_Locations.Clear()
        Dim locnames As String = ""

        ' Locations are picked in one of three ways: network providers (names containing a dot),
        ' every location for "*ALL*", or the Selected_Locations list; in each case only locations
        ' passing Check_My_Access are used.
        If NetworkProvidersToolStripMenuItem.Checked = True Then
            For Each oLoc In Locations.Loc_List
                If Check_My_Access(Required_Access, oLoc) = True Then
                    If oLoc.Loc_Name.Contains(".") = True Then
                        locnames = locnames & oLoc.Loc_ID.ToString & ","
                        LCount += 1
                        Pulled_Locations.Add(oLoc.Loc_ID)
                    End If
                End If
            Next

        ElseIf cmbLocation.Text = "*ALL*" Then
            For Each oLoc In Locations.Loc_List
                If Check_My_Access(Required_Access, oLoc) = True Then
                    locnames = locnames & oLoc.Loc_ID.ToString & ","
                    LCount += 1
                    Pulled_Locations.Add(oLoc.Loc_ID)
                End If
            Next

        Else
            For Each oLoc In Selected_Locations
                Dim nLoc As IDSS.Location.Location__Detail = Locations.Get_Location(oLoc)
                If IsNothing(nLoc) = False Then
                    If Check_My_Access(Required_Access, nLoc) = True Then
                        locnames = locnames & nLoc.Loc_ID.ToString & ","
                        LCount += 1
                        Pulled_Locations.Add(nLoc.Loc_ID)
                    End If
                End If
            Next

        End If

        ' If no accessible location was found, no request is sent and the button is left as it
        ' was.
        If LCount = 0 Then Exit Sub
        If String.IsNullOrEmpty(locnames) = True Then Exit Sub

        ' Drops the trailing comma, e.g. IDs 3 and 7 give "3,7," and then "3,7".
        locnames = locnames.Substring(0, locnames.Length - 1).Trim 'Remove that last comma

        lblSearch.Text = "Searching..."
        buttSearch.Enabled = False

        ' Each filter is one '<'-terminated field placed by position, so adding, removing or
        ' moving one shifts every later field; empty filters still send an empty field to keep the
        ' positions.
        dat = ""
        dat = dat & dtpStart.Value.ToString & "<"
        dat = dat & dtpEnd.Value.ToString & "<"
        dat = dat & txtCustomerName.Text.Trim & "<"
        dat = dat & txtAddress.Text.Trim & "<"

        ' "*ALL*" and "Mixed" send an empty location name because the chosen IDs already go in
        ' locnames; a name that matches no location ends the search and restores the button.
        If cmbLocation.Text = "*ALL*" Then
            dat = dat & "<"
        ElseIf cmbLocation.Text = "Mixed" Then
            dat = dat & "<"
        Else
            Dim nLoc As IDSS.Location.Location__Detail = Locations.Get_Location__By_FullName(cmbLocation.Text)
            If IsNothing(nLoc) = False Then
                dat = dat & nLoc.Loc_Name & "<"
            Else
                lblSearch.Text = "Search Ready"
                buttSearch.Enabled = True
                Exit Sub
            End If
        End If

        ' JobTitle 15 always sends the account text; other users send it only while the account
        ' box is enabled.
        If My_Settings.MeMe.JobTitle = 15 Then
            dat = dat & cmbAccounts.Text.Trim & "<"
        Else
            If cmbAccounts.Enabled = False Then
                dat = dat & "<"
            Else
                dat = dat & cmbAccounts.Text.Trim & "<"
            End If
        End If

        dat = dat & txtAccMem.Text.Trim & "<"
        dat = dat & txtAccPO.Text.Trim & "<"

        dat = dat & txtTechID.Text.Trim & "<"
        ' With UltimateLock checked, the literal "UltLock" takes the task field's place instead of
        ' Selected_Task.
        If UltimateLockToolStripMenuItem.Checked = True Then
            dat = dat & "UltLock<"
        Else
            dat = dat & Selected_Task & "<"
        End If

        dat = dat & txtInvoice.Text.Trim & "<"
        dat = dat & txtDispatched_By.Text.Trim & "<"

        ' Status text is turned into its enuStatus number, e.g. "Complete & GOA" sends 46.
        Select Case cmbStatus.Text.Trim
            Case "*ALL*" : dat = dat & "<"
            Case "Complete" : dat = dat & enuStatus.Closed & "<"
            Case "Cancel" : dat = dat & enuStatus.Cancel & "<"
            Case "GOA/10-22" : dat = dat & enuStatus.GO10_22 & "<"
            Case "Stnd Calls" : dat = dat & "<"
            Case "Void" : dat = dat & enuStatus.Void & "<"
            Case "Quote" : dat = dat & enuStatus.Quote & "<"
            Case "Complete & GOA" : dat = dat & enuStatus.CloseGO & "<"
            Case "Complete & Cancel & GOA" : dat = dat & enuStatus.CloseCa & "<"
            Case "Cancel & GOA" : dat = dat & enuStatus.CancelGO & "<"
            Case Else : dat = dat & "<"
        End Select

        dat = dat & cmbReferrals.Text.Trim & "<"
        dat = dat & txtCarModel.Text.Trim & "<"
        dat = dat & txtCarMake.Text.Trim & "<"
        dat = dat & txtCarYear.Text.Trim & "<"
        dat = dat & cmbBilling.SelectedValue & "<"
        dat = dat & txtCallType.Text.Trim & "<"
        dat = dat & txtCallID.Text.Trim & "<"
        dat = dat & txtEverything.Text.Trim & "<"
        dat = dat & cmbCenter.Text.Trim & "<"
        dat = dat & txtBusiness.Text.Trim & "<"
        dat = dat & txtAreaCode.Text.Trim & "<"
        dat = dat & txtPrefix.Text.Trim & "<"
        dat = dat & txtPrime.Text.Trim & "<"

        ' Over-ETA is a flag field: "0" when checked, empty otherwise.
        dat = dat & IIf(cbOverETA.Checked, "0", "") & "<"

        ' Val turns blank or non-numeric text into 0, so the age field is always numeric.
        dat = dat & Val(txtCallAge.Text) & "<"

        If cbTimeRange.Checked Then
            ' Only the first two characters, the hour, are compared, so both texts must be at
            ' least two characters long; equal hours pass the check.
            If Val(Me.cmbTimeStart.Text.Substring(0, 2)) > Val(Me.cmbTimeEnd.Text.Substring(0, 2)) Then
                MessageBox.Show("Time Range Limit end time must be later then the start time.",
                                FILE_TAG,
                                MessageBoxButtons.OK)
                lblSearch.Text = "Search Ready"
                buttSearch.Enabled = True
                Exit Sub

            Else
                ' The hour bounds are widened by one on each side, e.g. 08 to 17 sends
                ' "DoIt<7<18<"; subtracting from the string relies on VB's implicit numeric
                ' conversion.
                dat = dat & "DoIt<"
                dat = dat & Val(Me.cmbTimeStart.Text.Substring(0, 2) - 1) & "<"
                dat = dat & Val(Me.cmbTimeEnd.Text.Substring(0, 2) + 1) & "<"

            End If

        Else
            ' With no time range the three time fields are sent empty to keep later positions in
            ' place.
            dat = dat & "<"
            dat = dat & "<"
            dat = dat & "<"

        End If

        dat = dat & IIf(ReportModeToolStripMenuItem.Checked, "YES", "") & "<"
        ' A Boolean concatenates as "True" or "False".
        dat = dat & cbConfirmed.Checked & "<"

        Dim nSearch As Integer

        ' Date basis codes are dispatched 1, GMT completed 2, completed 3 and pay period 4;
        ' unknown text falls back to 1.
        Select Case cmbSearch_Date.Text
            Case "Dispatched Time"
                nSearch = 1
            Case "Completed Time"
                nSearch = 3
            Case "Pay Period"
                nSearch = 4
            Case "GMT Completed Time"
                nSearch = 2
            Case Else
                nSearch = 1
        End Select

        ' Paging counters start fresh for each search; Total_Calls grows with each page received.
        Total_Calls = 0
        Pulled_Calls.Clear()

        If cbHoldValues.Checked = False Then Stored_Calls.Clear()

        ' Report mode sends one request with five values and no paging slot. The normal request
        ' sends seven, with "0" in the fourth slot as the starting call ID, which later pages
        ' replace with the last ID received.
        If ReportModeToolStripMenuItem.Checked Then
            WCF_Engine.Send_Data__Phaseout(Ref_ID.Func_WelroTra.Load_Call_Search_By_Request, 0, WCF_Engine.Sections.RServer,
                                       My_Page_ID,
                                       New String() {dat, locnames, nSearch.ToString, Date_TS.SDT(dtpStart.Value), Date_TS.SDT(dtpEnd.Value)},
                                       Nothing, Nothing)
        Else
            ' The grid is locked and the stop button shown until the finishing routine undoes
            ' these steps; the label width 222 pairs with the 295 restored there.
            gxData.Enabled = False
            buttStop.Visible = True
            lblSearch.Width = 222
            Search_In_Progress = True
            WCF_Engine.Send_Data__Phaseout(Ref_ID.Func_WelroTra.Load_Call_Search, 0, WCF_Engine.Sections.RServer,
                                       My_Page_ID,
                                       New String() {dat, locnames, nSearch.ToString, "0",
                                                     Date_TS.SDT(dtpStart.Value), Date_TS.SDT(dtpEnd.Value), CStr(Accounting_Mode)},
                                       Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Reads void requests from a '&lt;'-separated string whose first field is the count, followed
    ''' by four fields per request; each CutIt call is expected to take the next field off Data.
    ''' </summary>
    Public Sub Decompile_Void_Request(ByVal Data As String)
        ' The array is sized to the count and filled from index 1, e.g. a count of 2 gives slots 0
        ' to 2 with 1 and 2 used; a blank or non-numeric count leaves only slot 0, so the loop
        ' does nothing.
        ReDim tVoid(Val(mod_General.CutIt(Data, "<")))
        For i = 1 To tVoid.GetUpperBound(0)
            tVoid(i).Call_ID = sLong(mod_General.CutIt(Data, "<"))
            tVoid(i).sRequest = mod_General.CutIt(Data, "<")
            tVoid(i).bNewStatus = mod_General.CutIt(Data, "<")
            tVoid(i).Per_ID = mod_General.CutIt(Data, "<")

            ' Swaps the stored ID for the person's name when a match is found in
            ' Personnel_OLD_LIST, searched from index 1; with no match the ID is kept.
            For x = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If tVoid(i).Per_ID = Personnel_OLD_LIST(x).ID Then
                    tVoid(i).Per_ID = Personnel_OLD_LIST(x).Per_Name
                    Exit For
                End If
            Next


        Next

    End Sub

    ''' <summary>
    ''' Handles the single report-mode reply by putting the reply text and a readable summary of the
    ''' filters into one new gxReport row.
    ''' </summary>
    Private Sub Decompile_Call_Search__Report_Mode(ByVal Data As String)

        Dim sCriteria As String = ""
        ' Five spaces separate each criterion in the summary, and only filters that differ from
        ' their empty or "*ALL*" value are listed.
        Dim Pad As String = "     "

        sCriteria = sCriteria & dtpStart.Value & " to " & dtpEnd.Value

        If cmbLocation.Text <> "*ALL*" Then sCriteria = sCriteria & Pad & "Location: " & cmbLocation.Text
        If cmbStatus.Text <> "*ALL*" Then sCriteria = sCriteria & Pad & "Status: " & cmbStatus.Text
        If txtTechID.Text <> "" Then sCriteria = sCriteria & Pad & "TechID: " & txtTechID.Text
        If cmbCenter.Text <> "" Then sCriteria = sCriteria & Pad & "Center: " & cmbCenter.Text
        If cmbAccounts.Text <> "" Then sCriteria = sCriteria & Pad & "Account: " & cmbAccounts.Text
        If txtCallType.Text <> "" Then sCriteria = sCriteria & Pad & "CallType: " & txtCallType.Text
        If txtInvoice.Text <> "" Then sCriteria = sCriteria & Pad & "Invoice: " & txtInvoice.Text

        ' The task itself is not spelled out; any choice other than "*ALL*" shows as "Mixed".
        If buttTask.Text <> "*ALL*" Then sCriteria = sCriteria & Pad & "Task: Mixed"

        If cmbBilling.Text <> "*ALL*" Then sCriteria = sCriteria & Pad & "Billing: " & cmbBilling.Text

        Dim aRow As Janus.Windows.GridEX.GridEXRow = gxReport.AddItem

        aRow.BeginEdit()
        ' The reply's first character is dropped and every '<' removed before it is shown.
        aRow.Cells(0).Value = Data.Substring(1).Replace("<", "").Trim
        aRow.Cells(1).Value = sCriteria
        aRow.EndEdit()

        ' Report mode never disabled the grid or showed the stop button, so only the buttons are
        ' re-enabled here.
        buttSearch.Enabled = True
        tsPullRequest.Enabled = True
    End Sub

    ''' <summary>
    ''' Ends a normal search by undoing the in-progress UI changes made when the request was sent,
    ''' then shows the current row count.
    ''' </summary>
    Private Sub Decompile_Call_SearchX__Finished()
        Search_In_Progress = False

        buttStop.Visible = False
        lblSearch.Width = 295
        lblTotal.Text = gxData.RowCount & " items"

        gxData.Enabled = True
        buttSearch.Enabled = True
        tsPullRequest.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles one page of a normal search reply and, if the page was full, requests the next one.
    ''' </summary>
    Private Sub Decompile_Call_SearchX(ByVal r As WCF_Engine.Request_Details)

        ' Cancel_Search is cleared at the start of every search; once it is set, the next page to
        ' arrive is dropped and the search is finished.
        If Cancel_Search = True Then
            lblSearch.Text = "Search Cancelled"
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If

        ' A result of "TO" carries no call data, so the search ends with a retry message.
        If r.Results = "TO" Then
            lblSearch.Text = "Large Pull Delayed, Please Try Again."

            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If

        Dim dat As String = r.Results
        ' The reply starts with two header fields, the number of calls in this page and the last
        ' call ID, each ended by the "Alz(3" marker; Cut is expected to remove each one from dat.
        Dim nNum As Integer = sInt(mod_General.Cut(dat, "Alz(3"))
        Dim lLastCallID As Long = sLong(mod_General.Cut(dat, "Alz(3"))

        Total_Calls += nNum

        ' Total_Calls is 0 only when no page has returned anything, so "Nothing Found" shows only
        ' then; an empty later page just finishes and leaves the earlier "N Found" text.
        If Total_Calls = 0 Then
            lblSearch.Text = "Nothing Found"
            Decompile_Call_SearchX__Finished()
            Exit Sub
        End If

        If nNum = 0 Then
            Decompile_Call_SearchX__Finished()
            Exit Sub
        Else
            lblSearch.Text = Total_Calls & " Found"
        End If


        New_Batch.Clear()

        Do While String.IsNullOrEmpty(dat) = False

            Dim Call_Detail As New Calls.Call__Detail

            Try
                Call_Detail.DeCompile__Payroll(dat)

                Dim tPer As Personnel.Personnel__Detail
                ' The dispatcher, closer and tech fields arrive as personnel IDs and are replaced
                ' with display names when the person is known; otherwise the ID is left.
                tPer = Personnel.Mgr.Get_Per(Call_Detail.Dispatched_By)
                If IsNothing(tPer) = False Then Call_Detail.Dispatched_By = tPer.Display_Name
                tPer = Personnel.Mgr.Get_Per(Call_Detail.Disp_Closed)
                If IsNothing(tPer) = False Then Call_Detail.Disp_Closed = tPer.Display_Name
                tPer = Personnel.Mgr.Get_Per(Call_Detail.Tech_Direct)
                If IsNothing(tPer) = False Then Call_Detail.Tech_Direct = tPer.Display_Name

                New_Batch.Add(Call_Detail)

            Catch ex As Exception
                ' A call that fails to parse is logged and left out of the batch, while the rest
                ' of the page is still read.
                Logger.Record(ex, "Decompile Call Search", FILE_TAG, False)
            End Try

        Loop

        ' The whole page is added to Pulled_Calls before Refresh_New_Batch is called.
        Pulled_Calls.AddRange(New_Batch.ToArray)

        Refresh_New_Batch()


        ' 50 is the full page size, so a page with fewer calls is the last one: 37 calls ends the
        ' search, while 50 asks for more.
        If nNum < 50 Then
            Decompile_Call_SearchX__Finished()
            Exit Sub
        Else

            ' The follow-up repeats the original seven request values unchanged except the fourth,
            ' which becomes this page's last call ID so the next page starts after it.
            WCF_Engine.Send_Data__Phaseout(Ref_ID.Func_WelroTra.Load_Call_Search, 0, WCF_Engine.Sections.RServer,
                              My_Page_ID,
                              New String() {r.s(0), r.s(1), r.s(2), lLastCallID.ToString, r.s(4), r.s(5), r.s(6)},
                              Nothing, Nothing)
        End If


    End Sub

End Class

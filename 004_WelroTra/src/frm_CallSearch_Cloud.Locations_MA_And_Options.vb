' Code for the cloud call search form that turns the filter controls into a readable summary,
' keeps the master account and location pickers in step, saves display options to settings, and
' switches the form into historical or accounting mode before a search. Filter text boxes and
' check boxes all feed Refresh_Selected_Terms, which rebuilds the summary from scratch each time.
' Choosing a master account runs MA_Selected, which sets Selected_MA, then Refresh_Locations
' (which also trims Selected_Locations), then the date limits, and then saves the choice. Handlers
' check Focused so that only changes made by the user write state, while code paths call
' MA_Selected directly. buttSearch_Click either queues every master account title into MAs_To_Pull
' or runs one search, and both paths go through Search_Start.
Imports WelroTra.PRIRELOR.Master_Account
Partial Public Class frm_CallSearch_Cloud
    Inherits Form

#Region "Pull Target Settings"

    ''' <summary>
    ''' Public fields holding one pull request's date bounds, master account id, location id and the
    ''' Date_Use_Billing flag; nothing here checks that DT_Start is not after DT_End.
    ''' </summary>
    Public Class Target_Settings__Detail
        Public DT_Start As Date
        Public DT_End As Date

        Public MA_ID As Long
        Public Date_Use_Billing As Boolean
        Public Loc_ID As Long
    End Class
#End Region


#Region "SubItem Sorter"

    ''' <summary>
    ''' Orders ListViewItems by the text of one subitem column, so every item must be a ListViewItem
    ''' with at least iTarget+1 subitems, or the cast or the SubItems index throws.
    ''' </summary>
    Private Class SORTER_Subitem
        Implements System.Collections.IComparer
        ''' <summary>
        ''' Zero-based index of the subitem column whose text is compared.
        ''' </summary>
        Private iTarget As Integer
        ''' <summary>
        ''' True sorts ascending (x &gt; y gives 1); False, the default, reverses every result to
        ''' sort descending.
        ''' </summary>
        Private oDir_ As Boolean
        Sub New(iSubItem As Integer, Optional oDir As Boolean = False)
            iTarget = iSubItem
            oDir_ = oDir
        End Sub
        ''' <summary>
        ''' Text is compared as strings with the VB operators, not as numbers, so "10" sorts before
        ''' "9" and equal text returns 0 in both directions.
        ''' </summary>
        Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare

            If oDir_ = True Then

                If CType(x, ListViewItem).SubItems(iTarget).Text > CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 1

                ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                    Return 0

                Else
                    Return -1
                End If

            ElseIf CType(x, ListViewItem).SubItems(iTarget).Text < CType(y, ListViewItem).SubItems(iTarget).Text Then
                Return 1

            ElseIf CType(x, ListViewItem).SubItems(iTarget).Text = CType(y, ListViewItem).SubItems(iTarget).Text Then
                Return 0

            Else
                Return -1

            End If

        End Function
    End Class

#End Region

#Region "Selected Search Terms"
    ''' <summary>
    ''' Rebuilds the summary of active filters, one titled block per section, and colours each
    ''' section button black when it has terms or dim gray when it has none. Each section builds
    ''' "Label: value, " pieces and then cuts off the final two characters.
    ''' </summary>
    Private Sub Refresh_Selected_Terms()
        Dim n As String = ""
        ' Cleared on every rebuild, so emptying both account boxes also clears the account filter
        ' value kept for the search.
        Selected_Account_Field = ""

        'Everything
        Dim everything As String = ""
        If String.IsNullOrEmpty(txtTechID.Text) = False Then
            ' When the tech id resolves to a person, the name is shown; an unknown id is shown as
            ' typed.
            Dim Tech As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(txtTechID.Text)
            If IsNothing(Tech) Then
                everything &= "TechID: " & txtTechID.Text & ", "
            Else
                everything &= "Tech: " & Tech.Get_Name() & ", "
            End If
        End If


        If String.IsNullOrEmpty(txtEverything.Text) = False Then
            everything &= "Term(s): " & txtEverything.Text & ", "
        End If
        If String.IsNullOrEmpty(everything) = False Then
            ' Example: "Term(s): brake, " has its last two characters removed to give "Term(s):
            ' brake", followed by the header line and a blank line.
            n &= "Everything" & vbNewLine & everything.Substring(0, everything.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Everything.ForeColor = Color.Black
        Else
            buttSection_Everything.ForeColor = Color.DimGray
        End If

        'Service
        Dim service As String = ""
        ' The task filter comes from the Selected_Task field rather than a control, and its
        ' display text comes from get_sTask.
        If String.IsNullOrEmpty(Selected_Task) = False Then
            service &= "Task: " & Me.get_sTask() & ", "
        End If
        If String.IsNullOrEmpty(txtInvoice.Text) = False Then
            service &= "Invoice#: " & txtInvoice.Text & ", "
        End If
        ' "*ALL*" means no status filter; any other text, even empty, is listed.
        If Not cmbStatus.Text = "*ALL*" Then
            service &= "Status: " & cmbStatus.Text & ", "
        End If
        If String.IsNullOrEmpty(txtCallID.Text) = False Then
            service &= "Call ID: " & txtCallID.Text & ", "
        End If
        If String.IsNullOrEmpty(service) = False Then
            n &= "Service" & vbNewLine & service.Substring(0, service.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Service.ForeColor = Color.Black
        Else
            buttSection_Service.ForeColor = Color.DimGray
        End If


        'Vehicle
        Dim vehicle As String = ""
        If String.IsNullOrEmpty(txtCarYear.Text) = False Then
            vehicle &= "Year: " & txtCarYear.Text & ", "
        End If
        If String.IsNullOrEmpty(txtCarMake.Text) = False Then
            vehicle &= "Make: " & txtCarMake.Text & ", "
        End If
        If String.IsNullOrEmpty(txtCarModel.Text) = False Then
            vehicle &= "Model: " & txtCarModel.Text & ", "
        End If
        If String.IsNullOrEmpty(vehicle) = False Then
            n &= "Vehicle" & vbNewLine & vehicle.Substring(0, vehicle.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Vehicle.ForeColor = Color.Black
        Else
            buttSection_Vehicle.ForeColor = Color.DimGray
        End If

        'Call Center--------------
        Dim callcenter As String = ""
        If String.IsNullOrEmpty(txtDispatched_By.Text) = False Then
            Dim Dispatcher As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(txtDispatched_By.Text)
            If IsNothing(Dispatcher) Then
                callcenter &= "Dispatched By: " & txtDispatched_By.Text & ", "
            Else
                callcenter &= "Dispatched By: " & Dispatcher.Get_Name() & ", "
            End If
        End If

        If String.IsNullOrEmpty(cmbCenter.Text) = False Then
            callcenter &= "Center: " & cmbCenter.Text & ", "
        End If

        If String.IsNullOrEmpty(txtCallType.Text) = False Then
            callcenter &= "Call Type: " & txtCallType.Text & ", "
        End If
        If String.IsNullOrEmpty(cmbReferrals.Text) = False Then
            callcenter &= "Referral: " & cmbReferrals.Text & ", "
        End If
        ' Same "*ALL*" rule as the status filter, applied to billing.
        If Not cmbBilling.Text = "*ALL*" Then
            callcenter &= "Billing: " & cmbBilling.Text & ", "
        End If
        If String.IsNullOrEmpty(callcenter) = False Then
            n &= "Call Center" & vbNewLine & callcenter.Substring(0, callcenter.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_CallCenter.ForeColor = Color.Black
        Else
            buttSection_CallCenter.ForeColor = Color.DimGray
        End If


        'Account
        Dim Account As String = ""
        ' Both account boxes set Selected_Account_Field; when both are filled, the trimmed
        ' txtAccountName wins and two "Name:" entries appear.
        If String.IsNullOrEmpty(cmbAccounts.Text) = False Then
            Selected_Account_Field = cmbAccounts.Text
            Account &= "Name: " & Selected_Account_Field & ", "
        End If
        If String.IsNullOrEmpty(txtAccountName.Text) = False Then
            Selected_Account_Field = txtAccountName.Text.Trim
            Account &= "Name: " & Selected_Account_Field & ", "
        End If

        If String.IsNullOrEmpty(txtAccMem.Text) = False Then
            Account &= "Member#: " & txtAccMem.Text & ", "
        End If
        If String.IsNullOrEmpty(txtAccPO.Text) = False Then
            Account &= "PO: " & txtAccPO.Text & ", "
        End If
        If String.IsNullOrEmpty(cmbNational.Text) = False Then
            Account &= "National: " & cmbNational.Text & ", "
        End If
        If String.IsNullOrEmpty(Account) = False Then
            n &= "Account" & vbNewLine & Account.Substring(0, Account.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Account.ForeColor = Color.Black
        Else
            buttSection_Account.ForeColor = Color.DimGray
        End If


        'Customer
        Dim Customer As String = ""
        If String.IsNullOrEmpty(txtCustomerName.Text) = False Then
            Customer &= "Customer Name: " & txtCustomerName.Text & ", "
        End If
        If String.IsNullOrEmpty(txtAddress.Text) = False Then
            Customer &= "Address: " & txtAddress.Text & ", "
        End If
        If String.IsNullOrEmpty(txtBusiness.Text) = False Then
            Customer &= "Business: " & txtBusiness.Text & ", "
        End If
        If String.IsNullOrEmpty(txtAreaCode.Text) = False Then
            Customer &= "Area Code: " & txtAreaCode.Text & ", "
        End If
        If String.IsNullOrEmpty(txtPrefix.Text) = False Then
            Customer &= "Prefix: " & txtPrefix.Text & ", "
        End If
        If String.IsNullOrEmpty(txtPrime.Text) = False Then
            Customer &= "Last4: " & txtPrime.Text & ", "
        End If
        If String.IsNullOrEmpty(Customer) = False Then
            n &= "Customer" & vbNewLine & Customer.Substring(0, Customer.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Customer.ForeColor = Color.Black
        Else
            buttSection_Customer.ForeColor = Color.DimGray
        End If


        'Time Range
        Dim TimeRange As String = ""
        ' The time range and ETA values are listed whenever their box is ticked, even if the value
        ' controls are empty.
        If cbTimeRange.Checked Then
            TimeRange &= "Hour Range: " & Me.cmbTimeStart.Text & " - " & cmbTimeEnd.Text & ", "
        End If
        If cbOverETA.Checked Then
            TimeRange &= "Over ETA: " & Me.txtCallAge.Text & ", "
        End If
        If String.IsNullOrEmpty(TimeRange) = False Then
            n &= "Time Range" & vbNewLine & TimeRange.Substring(0, TimeRange.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_TimeRange.ForeColor = Color.Black
        Else
            buttSection_TimeRange.ForeColor = Color.DimGray
        End If

        'Accounting
        Dim Accounting As String = ""
        ' Concatenating the Boolean gives "True", the only value that can appear here.
        If cbConfirmed.Checked Then
            Accounting &= "Cnofirmed: " & cbConfirmed.Checked & ", "
        End If

        If String.IsNullOrEmpty(Accounting) = False Then
            n &= "Accounting" & vbNewLine & Accounting.Substring(0, Accounting.Length - 2).Trim() & vbNewLine & vbNewLine
            buttSection_Accounting.ForeColor = Color.Black
        Else
            buttSection_Accounting.ForeColor = Color.DimGray
        End If

        ' Trim drops the blank lines after the last section; with no filters the summary is empty.
        Me.txtSelected_Terms.Text = n.Trim()
    End Sub


    ''' <summary>
    ''' One handler for most filter text boxes, so any edit rebuilds the whole summary.
    ''' </summary>
    Private Sub TxtAccMem_TextChanged(sender As Object, e As EventArgs) Handles txtInvoice.TextChanged,
            txtAddress.TextChanged, txtAccPO.TextChanged,
            txtAccMem.TextChanged, txtCustomerName.TextChanged,
            txtCarModel.TextChanged, txtCarMake.TextChanged, txtCarYear.TextChanged,
            txtCallType.TextChanged, txtCallID.TextChanged, txtBusiness.TextChanged,
            txtPrime.TextChanged, txtPrefix.TextChanged, txtAreaCode.TextChanged, txtCallAge.TextChanged,
            txtDispatched_By.TextChanged
        Refresh_Selected_Terms()

    End Sub

    ''' <summary>
    ''' The value controls follow the check box, and the summary is refreshed because it reads
    ''' Checked.
    ''' </summary>
    Private Sub CbTimeRange_CheckedChanged(sender As Object, e As EventArgs) Handles cbTimeRange.CheckedChanged
        Me.cmbTimeStart.Enabled = cbTimeRange.Checked
        cmbTimeEnd.Enabled = cbTimeRange.Checked
        Refresh_Selected_Terms()

    End Sub

    ''' <summary>
    ''' Same pattern as the time range box, for the ETA age box.
    ''' </summary>
    Private Sub CbOverETA_CheckedChanged(sender As Object, e As EventArgs) Handles cbOverETA.CheckedChanged
        txtCallAge.Enabled = cbOverETA.Checked
        Refresh_Selected_Terms()

    End Sub
#End Region

#Region "Master Account Filter"
    ''' <summary>
    ''' With no master account, both pickers cannot go earlier than DB_Shift.A_Oldest; with one
    ''' chosen, the floor drops to the start of 2000. A DateTimePicker moves its Value up when
    ''' MinDate is raised above it.
    ''' </summary>
    Private Sub Refresh_Search_Date_Resistrictions()
        If IsNothing(Selected_MA) Then
            dtpStart.MinDate = IDSS.Calls.DB_Shift.A_Oldest
            dtpEnd.MinDate = IDSS.Calls.DB_Shift.A_Oldest
        Else
            dtpStart.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            dtpEnd.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        End If
    End Sub

    'Master Account cmbMA selected index changed
    Private Sub CmbMA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMA.SelectedIndexChanged
        ' Only user selections pass this check; code that sets cmbMA.Text calls MA_Selected
        ' itself.
        If cmbMA.Focused = True Then
            MA_Selected()
        End If
    End Sub
    ''' <summary>
    ''' Order matters: Selected_MA must be set before Refresh_Locations filters by it and before the
    ''' date limits read it. The chosen AutoNum, or 0 for none, is saved on every change.
    ''' </summary>
    Private Sub MA_Selected()

        If String.IsNullOrEmpty(cmbMA.Text) Then
            Selected_MA = Nothing
        Else
            ' The blank " " entry is not empty, so it reaches Get_MA as "" after Trim, and
            ' whatever that returns becomes Selected_MA.
            Selected_MA = IDSS.Master_Account.MA_Mgr.Get_MA(cmbMA.Text.Trim)
        End If
        Refresh_Locations()
        Refresh_Search_Date_Resistrictions()
        If IsNothing(Selected_MA) = False Then
            IDSS.Settingsx.Call_Search.Last_MA_Selected = Selected_MA.AutoNum
        Else
            IDSS.Settingsx.Call_Search.Last_MA_Selected = 0
        End If
        IDSS.Settingsx.Mgr.Save()

    End Sub
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        ' The account text is captured before Refresh_Accounts can change it, so it can be put
        ' back below.
        Dim Location As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(Me.cmbLocation.Text)
        Dim SelectedAccount As String = Me.cmbAccounts.Text
        ' Selected_Locations is replaced only when the user picks a location, so refilling the
        ' list from code keeps the current selection.
        If cmbLocation.Focused Then
            Selected_Locations.Clear()
            If IsNothing(Location) = False Then Selected_Locations.Add(Location.Loc_ID)
        End If

        Refresh_Accounts()


        If IsNothing(Location) = False Then
            ' Referrals are read from index 1 to the upper bound, so index 0 is skipped, blank
            ' entries are left out, and an array with upper bound 0 adds nothing. Items are
            ' appended without clearing cmbReferrals in this method.
            For iRef = 1 To Location.Referrals.GetUpperBound(0)
                If Not Location.Referrals(iRef) = "" Then
                    Me.cmbReferrals.Items.Add(Location.Referrals(iRef))
                End If
            Next
        Else

            ' With no matching location, users other than Super_Admin get their earlier account
            ' text back after Refresh_Accounts.
            If My_Settings.MeMe.JobTitle <> Per.mod_Per.Job_Titles.Super_Admin Then
                Me.cmbAccounts.Text = SelectedAccount
            End If

        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the location list with "*ALL*" first, then each enabled location the user can reach
    ''' at Required_Access. With a master account chosen, only that account's locations are listed,
    ''' and ids of reachable locations under other accounts are removed from Selected_Locations;
    ''' disabled or unreachable ones are not removed.
    ''' </summary>
    Private Sub Refresh_Locations()
        Me.cmbLocation.Items.Clear()
        cmbLocation.Items.Add("*ALL*")
        If IsNothing(Selected_MA) Then
            For Each Location As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List()
                If Location.Disabled = False Then
                    If Per.mod_Per.Check_My_Access(Me.Required_Access, Location) = True Then

                        Me.cmbLocation.Items.Add(Location.Loc_Name__Full)

                    End If
                End If
            Next
        Else
            For Each Location As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List()
                If Location.Disabled = False Then
                    If Per.mod_Per.Check_My_Access(Me.Required_Access, Location) = True Then
                        If Not Location.MA_ID = Selected_MA.AutoNum Then
                            If Selected_Locations.Contains(Location.Loc_ID) Then
                                Selected_Locations.Remove(Location.Loc_ID)
                            End If
                        Else
                            Me.cmbLocation.Items.Add(Location.Loc_Name__Full)
                        End If
                    End If
                End If
            Next
        End If

        ' Runs after Selected_Locations has been trimmed, so the dropdown reflects the pruned set.
        Refresh_Selected_Location_Dropdown()
    End Sub

    Private Sub ButtMA_Select_Click(sender As Object, e As EventArgs) Handles buttMA_Select.Click
        ' Opens a non-modal location search; its Location_Selected event delivers the chosen id to
        ' Location_Filter__Selected.
        Dim form As New frm_Location__Search
        AddHandler form.Location_Selected, AddressOf Location_Filter__Selected
        form.Visible = True
        form.txtFilter.Focus()
    End Sub
    ''' <summary>
    ''' Maps a location id to its master account and selects that account. Because cmbMA is not
    ''' focused, its change handler skips MA_Selected, so it is called here. An unknown location or
    ''' account leaves everything unchanged.
    ''' </summary>
    Private Sub Location_Filter__Selected(loc_id As Long)
        Dim Location As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(loc_id)
        If IsNothing(Location) = False Then
            Dim MA As Master_Account__Detail = MA_Mgr.Get_MA__By_MA_ID(Location.MA_ID)
            If IsNothing(MA) = False Then
                cmbMA.Text = MA.Title
                MA_Selected()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A single-space entry comes first so the user can pick no master account; disabled accounts
    ''' are left out.
    ''' </summary>
    Private Sub Refresh_Master_Accounts()
        ' Populates the MA drop down list.
        Me.cmbMA.Items.Clear()
        cmbMA.Items.Add(" ")
        For Each mMA As Master_Account__Detail In MA_Mgr.Master_Accounts
            If mMA.is_Dsiabled = False Then
                cmbMA.Items.Add(mMA.Title)
            End If
        Next
    End Sub

#End Region

    Private Sub CbIncludePartial_CheckedChanged(sender As Object, e As EventArgs) Handles cbIncludePartial.CheckedChanged
        ' The Focused check keeps code that sets this box from writing back to settings; only a
        ' user click saves.
        If cbIncludePartial.Focused = False Then Exit Sub
        IDSS.Settingsx.Call_Search.Include_Partial_Results = cbIncludePartial.Checked
        IDSS.Settingsx.Mgr.Save()

    End Sub

    Private Sub CbAutoResizeColumns_CheckedChanged(sender As Object, e As EventArgs) Handles cbAutoResizeColumns.CheckedChanged
        ' Same Focused check as the partial results box.
        If cbAutoResizeColumns.Focused = False Then Exit Sub
        IDSS.Settingsx.Call_Search.Auto_Resize_Columns = cbAutoResizeColumns.Checked
        IDSS.Settingsx.Mgr.Save()

    End Sub

    ''' <summary>
    ''' Each font item saves its size, applies it to gxData and ticks only itself among the three
    ''' sizes.
    ''' </summary>
    Private Sub MenuitemFont10_Click(sender As Object, e As EventArgs) Handles menuitemFont10.Click
        IDSS.Settingsx.Call_Search.Data_Font_Size = 10
        IDSS.Settingsx.Mgr.Save()
        Me.gxData.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        menuitemFont10.Checked = True
        menuitemFont12.Checked = False
        menuitemFont8.Checked = False

    End Sub

    Private Sub MenuitemFont12_Click(sender As Object, e As EventArgs) Handles menuitemFont12.Click
        IDSS.Settingsx.Call_Search.Data_Font_Size = 12
        IDSS.Settingsx.Mgr.Save()

        Me.gxData.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
        menuitemFont10.Checked = False
        menuitemFont12.Checked = True
        menuitemFont8.Checked = False

    End Sub

    Private Sub MenuitemFont8_Click(sender As Object, e As EventArgs) Handles menuitemFont8.Click
        IDSS.Settingsx.Call_Search.Data_Font_Size = 8
        IDSS.Settingsx.Mgr.Save()
        Me.gxData.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        menuitemFont10.Checked = False
        menuitemFont12.Checked = False
        menuitemFont8.Checked = True

    End Sub

    Private Sub SmallToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SmallToolStripMenuItem.Click

    End Sub

    Private Sub txtAccountName_TextChanged(sender As Object, e As EventArgs) Handles txtAccountName.TextChanged
        Refresh_Selected_Terms()
    End Sub

    Private Sub MASearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MASearchToolStripMenuItem.Click
        ' Toggles master account search and mirrors the new state into cbHoldValues.
        MASearchToolStripMenuItem.Checked = Not MASearchToolStripMenuItem.Checked
        cbHoldValues.Checked = MASearchToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' While master account search is on, both pickers are disabled, because the search walks every
    ''' title in cmbMA instead of one selection.
    ''' </summary>
    Private Sub MA_Search__Refresh()
        If MASearchToolStripMenuItem.Checked = True Then
            cmbMA.Enabled = False
            cmbLocation.Enabled = False
        Else
            cmbMA.Enabled = True
            cmbLocation.Enabled = True
        End If
    End Sub


    Private Sub cbHistoricalMode_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Normal mode limits the pickers to today, ending at 23:59:59.998, and sets the range to the
    ''' whole day, with the floor at the first active storage date. Historical mode lowers the floor
    ''' to 2000 before setting values, aims at today's month and day in the year of the last vaulted
    ''' date, and then caps the maximum at that date.
    ''' </summary>
    Private Sub refresh_Date_Selection()
        If HistoricalSearchToolStripMenuItem.Checked = False Then

            ' MaxDate is raised before Value is assigned, because a DateTimePicker throws when
            ' Value falls outside MinDate to MaxDate.
            dtpStart.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
            dtpEnd.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
            dtpStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)
            dtpEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)

            dtpStart.MinDate = IDSS.Calls.Storage.getActive__First_Date
            dtpEnd.MinDate = IDSS.Calls.Storage.getActive__First_Date
            HistoricalSearchToolStripMenuItem.Image = Nothing
            cmbSearch_Date.Enabled = True
        Else


            HistoricalSearchToolStripMenuItem.Image = My.Resources.confirm
            dtpStart.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
            dtpEnd.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)

            ' The day is clamped to that month's length in the target year: if today is the 29th
            ' and that month has 28 days there, day 28 is used. If the result is after the new
            ' MaxDate, the picker pulls Value back down to it.
            dtpStart.Value = New Date(IDSS.Calls.Storage.getVaulted__Last_Date.Year, Now.Month, Math.Min(Now.Day, Date.DaysInMonth(IDSS.Calls.Storage.getVaulted__Last_Date.Year, Now.Month)), 0, 0, 0, 0)
            dtpEnd.Value = New Date(IDSS.Calls.Storage.getVaulted__Last_Date.Year, Now.Month, Math.Min(Now.Day, Date.DaysInMonth(IDSS.Calls.Storage.getVaulted__Last_Date.Year, Now.Month)), 23, 59, 59, 998)

            dtpStart.MaxDate = IDSS.Calls.Storage.getVaulted__Last_Date
            dtpEnd.MaxDate = IDSS.Calls.Storage.getVaulted__Last_Date
            ' Historical searches are fixed to dispatched time, and the date type combo is locked.
            Me.cmbSearch_Date.Text = "Dispatched Time"
            cmbSearch_Date.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Turning historical mode on first sends an announcement request through WCF_Engine; turning
    ''' it off sends nothing. Dates are reset and Historical_Mode follows the menu check in both
    ''' cases.
    ''' </summary>
    Private Sub HistoricalSearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoricalSearchToolStripMenuItem.Click
        If HistoricalSearchToolStripMenuItem.Checked = True Then

            HistoricalSearchToolStripMenuItem.Checked = False
        Else

            IDSS.WCF_Engine.SendData(IDSS.FlagBytes.Data_Request__Historical_Call_Search_Announcement, IDSS.WCF_Engine.Sections.Active_Jobs, 0, 0, Nothing, Nothing, Nothing)
            HistoricalSearchToolStripMenuItem.Checked = True

        End If
        refresh_Date_Selection()
        Historical_Mode = HistoricalSearchToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' One-way switch into accounting mode: the trigger is hidden so it cannot run twice.
    ''' Required_Access is raised to Accounting, so the closing Refresh_Locations refilters
    ''' locations by that level.
    ''' </summary>
    Private Sub cbAccountingCallSearch_Click(sender As Object, e As EventArgs) Handles cbAccountingCallSearch.Click


        cbAccountingCallSearch.Visible = False
        buttSection_Accounting.Enabled = True
        Accounting_Mode = True
        Required_Access = Per.mod_Per.Access_Levels.Accounting
        pbAccMode.Visible = True

        Me.cmbSearch_Date.Text = "Pay Period"
        buttSection_Accounting.Enabled = True


        ' Adds 23 accounting columns, one call each, in this order.
        Setup_Column__Add_Column("Collected Cash", False, "")
        Setup_Column__Add_Column("Collected Check", False, "")
        Setup_Column__Add_Column("Collected CC", False, "")
        Setup_Column__Add_Column("Collected Account", False, "")
        Setup_Column__Add_Column("Collected Tax", False, "")
        Setup_Column__Add_Column("Charged Labor", False, "")
        Setup_Column__Add_Column("Charged Parts", False, "")
        Setup_Column__Add_Column("Cost of Goods", False, "")
        Setup_Column__Add_Column("Collected Holiday Haz", False, "")
        Setup_Column__Add_Column("Collected OOA", False, "")
        Setup_Column__Add_Column("Payroll Notes", False, "")
        Setup_Column__Add_Column("Account Notes", False, "")
        Setup_Column__Add_Column("Process Status", False, "")
        Setup_Column__Add_Column("Tech Paid Holiday Haz", False, "")
        Setup_Column__Add_Column("Tech Paid OOA", False, "")
        Setup_Column__Add_Column("Tech Paid Gross", False, "")
        Setup_Column__Add_Column("Tech Paid BasePay", False, "")
        Setup_Column__Add_Column("Tech Paid Labor", False, "")
        Setup_Column__Add_Column("Tech Paid Parts", False, "")
        Setup_Column__Add_Column("Charged Surcharge", False, "")
        Setup_Column__Add_Column("Charged Parts  Non Tax", False, "")
        Setup_Column__Add_Column("Charged Labor  Non Tax", False, "")
        Setup_Column__Add_Column("Paid By Account", False, "")

        Refresh_Locations()

    End Sub
    Private Sub txtEverything_TextChanged(sender As Object, e As EventArgs) Handles txtEverything.TextChanged
        Refresh_Selected_Terms()
    End Sub
    Private Sub cbAccountingCallSearch_CheckedChanged(sender As Object, e As EventArgs) Handles cbAccountingCallSearch.CheckedChanged

    End Sub

    Private Sub frm_CallSearch_Cloud_Enter(sender As Object, e As EventArgs) Handles Me.Enter
    End Sub

    ''' <summary>
    ''' In normal mode, a form left open past midnight gets its maximum moved to the end of the new
    ''' day. Only the day of the month is compared, so a change is seen when, for example, the max
    ''' is on the 5th and it is now the 6th.
    ''' </summary>
    Private Sub frm_CallSearch_Cloud_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If HistoricalSearchToolStripMenuItem.Checked Then
        Else
            If Not Now.Day = dtpStart.MaxDate.Day Then
                dtpStart.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
                dtpEnd.MaxDate = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
            End If
        End If
    End Sub


    Private Sub ReshowPullToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReshowPullToolStripMenuItem.Click

        ' Redisplays the calls already held in Pulled_Calls without running a new search.
        Me.gxData.ClearItems()
        lblSearch.Text = Pulled_Calls.Count & " Jobs"
        Refresh_CallList(Pulled_Calls)

    End Sub

    ''' <summary>
    ''' With master account search on, every non-blank title in cmbMA is queued in order, and the
    ''' progress bar's maximum is set to the queue length before Search_Start runs. Otherwise the
    ''' bar is hidden and a single search starts.
    ''' </summary>
    Private Async Sub buttSearch_Click(sender As Object, e As EventArgs) Handles buttSearch.Click
        If MASearchToolStripMenuItem.Checked Then
            pbCallPull.Value = 0
            MAs_To_Pull.Clear()
            gxData.ClearItems()
            For Each MA_Title As String In cmbMA.Items
                If String.IsNullOrEmpty(MA_Title.Trim()) = False Then
                    MAs_To_Pull.Enqueue(MA_Title)
                End If
            Next
            pbCallPull.Maximum = MAs_To_Pull.Count
            pbCallPull.Visible = True
            Search_Start()
        Else
            pbCallPull.Visible = False
            Search_Start()
        End If
    End Sub


End Class

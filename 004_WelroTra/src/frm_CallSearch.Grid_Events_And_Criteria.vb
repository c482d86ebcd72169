' Handles the call search form's grid events, printing, saved column layouts and named search
' criteria for a partial form class. Right-clicking a call in gxData builds a context menu, and
' for calls with a pending billing change that menu also holds approve and decline items plus the
' call's notes. Double-clicking a call opens it in a call screen. Column layout changes enable a
' save button that serializes column order, visibility and width into My_Settings. Search criteria
' are stored as delimited records in My.Settings.Call_Search__Settings: criteria__Save writes the
' fields in a fixed order, and criteria__Display must read them back in that same order.
Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Print components used by buttPrint_MouseDown, which prepares this document before either
    ''' printing or previewing it.
    ''' </summary>
    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents UltimateLockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkProvidersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Parent menu whose drop-down is cleared and rebuilt by criteria__Refresh_Menu each time a
    ''' criteria record is added or removed.
    ''' </summary>
    Friend WithEvents StoredCriteriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub gxData_MouseUp(sender As Object, e As MouseEventArgs)
        Dim id As Long
        Dim call_id As Guid
        Dim i As Integer
        Dim call_data As IDSS.Calls.Call__Detail

        ' With nothing selected there is no row to read the call from, so no menu is shown.
        If gxData.SelectedItems.Count = 0 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Right Then
            id = sLong(gxData.SelectedItems(0).GetRow.Cells.Item("AutoID").Text)
            call_id = gxData.SelectedItems(0).GetRow.Cells.Item("Call UID").Value
            ' Selected_Call is replaced only when the lookup returns a call, so the menu handlers
            ' added below act on the call loaded here.
            call_data = Get_Call(call_id)
            If IsNothing(call_data) = False Then
                Selected_Call = call_data

                Dim menu As New ContextMenu

                menu.MenuItems.Add("Email Call", New EventHandler(AddressOf Menu_Email_Call))
                menu.MenuItems.Add("Open Receipt", New EventHandler(AddressOf Menu_Invoice))
                menu.MenuItems.Add("Open Digital Invoice", New EventHandler(AddressOf Menu_Open_EI))


                ' tVoid is used from index 1 upward and index 0 is skipped, so an upper bound of 0
                ' means there are no pending billing requests.
                If tVoid.GetUpperBound(0) > 0 Then
                    Dim Temp_String As String = ""
                    For i = 1 To tVoid.GetUpperBound(0)
                        If Selected_Call.Call_ID = tVoid(i).Call_ID Then

                            Exit For
                        End If
                    Next
                    ' When no entry matches, the For loop finishes with i one past the upper
                    ' bound, so this test tells whether a match was found. For example, with an
                    ' upper bound of 3 and no match, i ends at 4 and the approval block is
                    ' skipped.
                    If i <= tVoid.GetUpperBound(0) Then
                        menu.MenuItems.Add("-")
                        ' bNewStatus selects which approve handler is used: 0 is free, 1 is
                        ' discounted and 2 is charged. Any other value adds no Approve item, but
                        ' Decline is still added.
                        Select Case tVoid(i).bNewStatus
                            Case 0 : menu.MenuItems.Add("Approve", New EventHandler(AddressOf Menu_Approve_Billing_ToFree))
                            Case 1 : menu.MenuItems.Add("Approve", New EventHandler(AddressOf Menu_Approve_Billing_ToDiscounted))
                            Case 2 : menu.MenuItems.Add("Approve", New EventHandler(AddressOf Menu_Approve_Billing_ToCharged))
                        End Select
                        menu.MenuItems.Add("Decline", New EventHandler(AddressOf Menu_Decline_Billing))
                        menu.MenuItems.Add("-")
                        menu.MenuItems.Add(tVoid(i).Per_ID & " request")
                        Select Case tVoid(i).bNewStatus
                            Case 0 : menu.MenuItems.Add("TO: Free")
                            Case 1 : menu.MenuItems.Add("TO: Discounted")
                            Case 2 : menu.MenuItems.Add("TO: Charged")
                        End Select
                        menu.MenuItems.Add("Currently: " & Billing_Get_Charge(Selected_Call.Billed) & "  (" & Billing_Get_Type(Selected_Call.Billed) & ")")
                        menu.MenuItems.Add("-")
                        menu.MenuItems.Add("Reason: " & tVoid(i).sRequest)

                        menu.MenuItems.Add("-")
                        menu.MenuItems.Add("*Extra Info*")
                        ' A trailing line break is appended so the last line is also cut off as
                        ' its own menu item. The loop depends on CutIt shortening Temp_String on
                        ' each pass.
                        Temp_String = Selected_Call.Extra_Notes & vbCrLf
                        While InStr(Temp_String, vbCrLf) <> 0
                            menu.MenuItems.Add(CutIt(Temp_String, vbCrLf).Trim)
                        End While

                        menu.MenuItems.Add("-")
                        menu.MenuItems.Add("*Cancel Reason*")
                        Temp_String = Selected_Call.Cancel_Reason & vbCrLf
                        While InStr(Temp_String, vbCrLf) <> 0
                            menu.MenuItems.Add(CutIt(Temp_String, vbCrLf).Trim)
                        End While
                        menu.MenuItems.Add("-")
                        menu.MenuItems.Add("*Event Log*")
                        Temp_String = Selected_Call.EventLog & vbCrLf
                        While InStr(Temp_String, vbCrLf) <> 0
                            menu.MenuItems.Add(CutIt(Temp_String, vbCrLf).Trim)
                        End While
                    End If
                End If


                ' The menu opens at the mouse position relative to the grid that raised the event.
                menu.Show(sender, e.Location)
            End If
        End If

    End Sub

    Private Sub gxData_RecordAdded(sender As Object, e As EventArgs)

    End Sub

    Private Sub gxData_RowCollapsed(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs)

    End Sub

    Private Sub gxData_RowExpanded(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs)

    End Sub

    Private Sub buttPrint_MouseDown(sender As Object, e As MouseEventArgs)
        ' The document is prepared before either button path, so both printing and previewing use
        ' the grid's current contents.
        GridEXPrintDocument1.PrepareDocument()
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then GridEXPrintDocument1.Print()
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    Private Sub gxData_SelectionChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub gxData_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs)
        Dim call_id As Guid
        Dim call_data As IDSS.Calls.Call__Detail

        If gxData.SelectedItems.Count = 0 Then Exit Sub

        ' The call is looked up again by its UID rather than taken from the row, and nothing opens
        ' if the lookup fails.
        call_id = gxData.SelectedItems(0).GetRow.Cells.Item("Call UID").Value
        call_data = Get_Call(call_id)
        If IsNothing(call_data) = False Then
            Selected_Call = call_data
            IDSS.WCF_Engine.Send_Data__Phaseout(97002, call_data.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, 0, Nothing, Nothing, {My_Settings.MeMe.UID, call_data.Call_UID})
            ' The form is shown without blocking, so several archived calls can be open at once.
            Dim frm As frm_CallScreen_New = New frm_CallScreen_New(Selected_Call, frm_CallScreen_New.CallTypes.Archived, Nothing)
            frm.Visible = True
        End If
    End Sub

    Private Sub txtTechID_ButtonClick(sender As Object, e As EventArgs)
        Dim ctm As New ContextMenu
        Dim Load_Sorter As New List(Of MenuItem)

        ' Builds one submenu per location, each listing the visible, active staff assigned to that
        ' location, sorted by display text.
        For Each loc As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            Dim tMenu As New MenuItem(loc.Loc_Name__Full)


            Load_Sorter.Clear()
            For Each per As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List
                ' per.Location holds location IDs separated by "*", and prefixing a "*" lets even
                ' the first ID be matched as "*id*". For example, "3*12*" becomes "*3*12*", which
                ' matches location 12 but not location 1.
                If per.ID <> "" AndAlso ("*" & per.Location).Contains("*" & loc.ID_String & "*") AndAlso per.Invisible = False AndAlso per.InActive = False Then
                    ' Continue For skips the person for the listed job titles. NEtCallCheck has no
                    ' Continue, so those staff are still added.
                    Select Case CType(per.JobTitle, IDSS.Personnel.Job_Titles)
                        Case IDSS.Personnel.Job_Titles.Accountant : Continue For
                        Case IDSS.Personnel.Job_Titles.Accountant_Network : Continue For
                        Case IDSS.Personnel.Job_Titles.Corporate_Network : Continue For
                        Case IDSS.Personnel.Job_Titles.Dispatcher_Supervisor : Continue For
                        Case IDSS.Personnel.Job_Titles.Invisible : Continue For
                        Case IDSS.Personnel.Job_Titles.NEtCallCheck
                        Case IDSS.Personnel.Job_Titles.PACcalculate : Continue For
                        Case IDSS.Personnel.Job_Titles.SalesOps : Continue For
                        Case IDSS.Personnel.Job_Titles.Vice_Global : Continue For
                    End Select

                    Dim tItem As MenuItem
                    tItem = New MenuItem(per.Display_Name & " (" & per.Displayed_ID & ")", AddressOf menu_Tech__Click)
                    ' The item's Name carries the person's ID, which menu_Tech__Click copies into
                    ' the text box.
                    tItem.Name = per.ID
                    Load_Sorter.Add(tItem)
                End If
            Next
            Load_Sorter.Sort(Function(x, y) x.Text.CompareTo(y.Text))
            tMenu.MenuItems.AddRange(Load_Sorter.ToArray)
            ctm.MenuItems.Add(tMenu)
        Next
        ctm.Show(sender, txtTechID.Location)

    End Sub

    Private Sub menu_Tech__Click(sender As MenuItem, e As EventArgs)
        txtTechID.Text = sender.Name
    End Sub

    Private Sub buttSaveOrder_Click(sender As Object, e As EventArgs)

        ' The layout string starts with a fixed prefix. Each column then adds key, position,
        ' visibility and width, with every value followed by the same separator.
        Dim sData As String = "777oo45Pf"

        ' Walking positions from 0 upward and finding the column at each one writes the columns in
        ' display order rather than collection order. A position held by no column is simply
        ' skipped.
        For iPosition As Integer = 0 To gxData.RootTable.Columns.Count - 1
            For Each oColumn As Janus.Windows.GridEX.GridEXColumn In gxData.RootTable.Columns
                If oColumn.Position = iPosition Then
                    sData &= oColumn.Key & "oo45Pf" & oColumn.Position & "oo45Pf" & oColumn.Visible & "oo45Pf" & oColumn.Width & "oo45Pf"
                    Exit For
                End If
            Next
        Next

        My_Settings.Search_Columns = sData
        IDSS.WCF_Engine.Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, IDSS.WCF_Engine.Sections.Personnel, 0)
        ' Stays disabled until a layout event below enables it again.
        buttSaveOrder.Enabled = False
    End Sub

    Private Sub gxData_ColumnMoved(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs)
        ' The focus check means only layout changes made while the grid has focus enable saving.
        If gxData.Focused = True Then buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_ColumnVisibleChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs)
        If gxData.Focused = True Then buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_ColumnAutoSize(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs)
        If gxData.Focused = True Then
            buttSaveOrder.Enabled = True
        End If
    End Sub

    Private Sub gxData_SizeChanged(sender As Object, e As EventArgs)
        If gxData.Focused = True Then buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_SizingColumn(sender As Object, e As Janus.Windows.GridEX.SizingColumnEventArgs)
        If gxData.Focused = True Then buttSaveOrder.Enabled = True
    End Sub

    Private Sub buttResetOrder_Click(sender As Object, e As EventArgs)
        ' Both call lists are cleared together with the grid before the columns are rebuilt. The
        ' save button is then enabled so the default layout can be stored.
        gxData.ClearItems()
        Pulled_Calls.Clear()
        Stored_Calls.Clear()

        Setup_Columns()
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxColumns_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs)
    End Sub

    Private Sub cmbBilling_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub UltimateLockToolStripMenuItem_Click(sender As Object, e As EventArgs)
        UltimateLockToolStripMenuItem.Checked = Not UltimateLockToolStripMenuItem.Checked
    End Sub

    Private Sub Reset_Dates()

    End Sub

    Private Sub NetworkProvidersToolStripMenuItem_Click(sender As Object, e As EventArgs)
        NetworkProvidersToolStripMenuItem.Checked = Not NetworkProvidersToolStripMenuItem.Checked

        ' The location combo box is enabled only while this option is unchecked.
        cmbLocation.Enabled = Not NetworkProvidersToolStripMenuItem.Checked

    End Sub

    Private Sub Report_Mode__Refresh()
        ' Exactly one of the two grids is visible, depending on the report mode menu check.
        gxReport.ClearItems()
        If ReportModeToolStripMenuItem.Checked = True Then
            gxReport.Visible = True
            gxData.Visible = False
        Else
            gxReport.Visible = False
            gxData.Visible = True
        End If
    End Sub


    Private Sub cmbNational_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' The copy happens only while cmbNational has focus, so setting its text from code does
        ' not overwrite cmbAccounts.
        If cmbNational.Focused = True Then
            cmbAccounts.Text = cmbNational.Text
        End If
    End Sub

    Private Sub SaveCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs)
        criteria__Save()
    End Sub

    Private Sub criteria__Save()
        ' A duplicate title shows a message and asks again through recursion. An empty title saves
        ' nothing.
        Dim newName As String = InputBox("Enter title", "Save Criteria").Trim
        If criteria__Check_Name(newName) = False Then
            MessageBox.Show("Title already used", "Save Criteria")
            criteria__Save()
        ElseIf newName = "" Then

        Else
            Dim nData As String

            ' Every field ends in "-Qg;" and the record ends in "c>$co". The title must come first
            ' because the menu, load and delete code match on the first field.
            nData &= newName & "-Qg;"

            nData &= ReportModeToolStripMenuItem.Checked & "-Qg;"

            nData &= cbTimeRange.Checked & "-Qg;"
            nData &= txtDispatched_By.Text & "-Qg;"
            nData &= cmbCenter.Text & "-Qg;"
            nData &= txtCallType.Text & "-Qg;"
            nData &= cmbReferrals.Text & "-Qg;"
            nData &= cmbBilling.Text & "-Qg;"


            nData &= txtTechID.Text & "-Qg;"
            nData &= Selected_Task & "-Qg;"
            nData &= txtInvoice.Text & "-Qg;"

            nData &= cmbStatus.Text & "-Qg;"
            nData &= txtCallID.Text & "-Qg;"

            nData &= cmbAccounts.Text & "-Qg;"
            nData &= txtAccMem.Text & "-Qg;"
            nData &= txtAccPO.Text & "-Qg;"

            nData &= txtCarYear.Text & "-Qg;"
            nData &= txtCarMake.Text & "-Qg;"
            nData &= txtCarModel.Text & "-Qg;"
            nData &= cbOverETA.Checked & "-Qg;"

            nData &= txtCustomerName.Text & "-Qg;"
            nData &= txtAddress.Text & "-Qg;"
            nData &= txtBusiness.Text & "-Qg;"
            nData &= txtAreaCode.Text & "-Qg;"
            nData &= txtPrefix.Text & "-Qg;"
            nData &= txtPrime.Text & "-Qg;"
            nData &= buttTask.Text & "-Qg;"

            ' Fixed placeholder field, skipped by criteria__Display.
            nData &= False & "-Qg;"

            nData &= cmbLocation.Text & "-Qg;"
            ' Three empty fields follow cmbLocation. criteria__Display reads the third one to
            ' choose how to parse the location list that comes next.
            nData &= "-Qg;"
            nData &= "-Qg;"
            nData &= "-Qg;"

            ' Each selected location ID is followed by "*", so the list is one field, for example
            ' "4*17*".
            For Each locID As Long In Selected_Locations
                nData &= locID.ToString & "*"
            Next
            nData &= "-Qg;"


            nData &= cmbSearch_Date.Text & "-Qg;"


            nData &= "c>$co"


            ' The new record is appended to the existing ones, and the menu is rebuilt only after
            ' the settings are saved.
            My.Settings.Call_Search__Settings &= nData

            My.Settings.Save()
            criteria__Refresh_Menu()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when no stored record has this title, meaning the name is free. It returns
    ''' False on the first match.
    ''' </summary>
    Private Function criteria__Check_Name(newname As String) As Boolean

        Dim Main_Settings As String = My.Settings.Call_Search__Settings
        Dim tData As String

        ' The loop ends only because Cut consumes Main_Settings, which is a local copy, so the
        ' stored setting is not changed.
        While Main_Settings <> ""
            tData = Cut(Main_Settings, "c>$co")
            If newname = Peek(tData, "-Qg;") Then Return False
        End While
        Return True
    End Function

    Private Sub criteria__Refresh_Menu()
        Dim Main_Settings As String = My.Settings.Call_Search__Settings
        Dim tData As String
        ' The menu is rebuilt from scratch: "Save Current", a separator, then one item per stored
        ' record, in stored order, titled by its first field.
        StoredCriteriaToolStripMenuItem.DropDownItems.Clear()

        Dim tMenuItem As ToolStripMenuItem
        tMenuItem = New ToolStripMenuItem("Save Current", Nothing, AddressOf SaveCurrentToolStripMenuItem_Click)
        StoredCriteriaToolStripMenuItem.DropDownItems.Add(tMenuItem)

        StoredCriteriaToolStripMenuItem.DropDownItems.Add(New ToolStripSeparator)


        While Main_Settings <> ""
            tData = Cut(Main_Settings, "c>$co")
            tMenuItem = New ToolStripMenuItem(Cut(tData, "-Qg;"), Nothing, AddressOf criteria__Click)
            StoredCriteriaToolStripMenuItem.DropDownItems.Add(tMenuItem)
        End While
    End Sub

    Private Sub criteria__Click(sender As ToolStripMenuItem, e As EventArgs)
        ' A shift-click deletes the record, and only a Yes answer confirms it. A plain click loads
        ' the record into the form.
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            If MessageBox.Show("Are you sure you want to delete " & sender.Text & "?", "Delete Criteria", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
                criteria__Delete(sender.Text)
            End If
        Else
            criteria__Load(sender.Text)
        End If
    End Sub

    Private Sub criteria__Delete(title As String)
        Dim Main_Settings As String = My.Settings.Call_Search__Settings
        Dim tData As String
        Dim new_Settings As String = ""

        ' Records are rebuilt without the matching title, so every record sharing that title is
        ' removed, not only the first.
        While Main_Settings <> ""
            tData = Cut(Main_Settings, "c>$co")
            If Peek(tData, "-Qg;") <> title Then new_Settings &= tData & "c>$co"
        End While

        My.Settings.Call_Search__Settings = new_Settings
        My.Settings.Save()
        criteria__Refresh_Menu()
    End Sub

    Private Sub criteria__Load(title As String)
        Dim Main_Settings As String = My.Settings.Call_Search__Settings
        Dim new_Settings As String = ""

        ' Only the first record with the title is displayed.
        While Main_Settings <> ""
            Dim tData As String = Cut(Main_Settings, "c>$co")
            If Peek(tData, "-Qg;") = title Then
                criteria__Display(tData)
                Exit Sub
            End If
        End While
    End Sub

    Private Sub criteria__Display(sData As String)
        ' Discards the title. The remaining reads must follow the exact field order used by
        ' criteria__Save, or every later control gets the wrong value.
        Cut(sData, "-Qg;")

        ReportModeToolStripMenuItem.Checked = sBool(Cut(sData, "-Qg;"))
        ' Called right after the check is set, so the visible grid matches the loaded report mode.
        Report_Mode__Refresh()

        cbTimeRange.Checked = sBool(Cut(sData, "-Qg;"))
        txtDispatched_By.Text = Cut(sData, "-Qg;")

        cmbCenter.Text = Cut(sData, "-Qg;")
        txtCallType.Text = Cut(sData, "-Qg;")
        cmbReferrals.Text = Cut(sData, "-Qg;")
        cmbBilling.Text = Cut(sData, "-Qg;")


        txtTechID.Text = Cut(sData, "-Qg;")
        Selected_Task = Cut(sData, "-Qg;")
        txtInvoice.Text = Cut(sData, "-Qg;")

        cmbStatus.Text = Cut(sData, "-Qg;")
        txtCallID.Text = Cut(sData, "-Qg;")

        cmbAccounts.Text = Cut(sData, "-Qg;")
        txtAccMem.Text = Cut(sData, "-Qg;")
        txtAccPO.Text = Cut(sData, "-Qg;")

        txtCarYear.Text = Cut(sData, "-Qg;")
        txtCarMake.Text = Cut(sData, "-Qg;")
        txtCarModel.Text = Cut(sData, "-Qg;")
        cbOverETA.Checked = sBool(Cut(sData, "-Qg;"))

        txtCustomerName.Text = Cut(sData, "-Qg;")
        txtAddress.Text = Cut(sData, "-Qg;")
        txtBusiness.Text = Cut(sData, "-Qg;")
        txtAreaCode.Text = Cut(sData, "-Qg;")
        txtPrefix.Text = Cut(sData, "-Qg;")
        txtPrime.Text = Cut(sData, "-Qg;")
        buttTask.Text = Cut(sData, "-Qg;")

        ' Discards the fixed placeholder field that criteria__Save writes after buttTask.
        Cut(sData, "-Qg;")

        cmbLocation.Text = Cut(sData, "-Qg;")
        Cut(sData, "-Qg;")
        Cut(sData, "-Qg;")


        Selected_Locations.Clear()
        Dim Location As IDSS.Location.Location__Detail
        ' tData is the third empty field after cmbLocation, and sTemp is the field after it. That
        ' field is the ID list as criteria__Save writes it.
        Dim tData As String = Cut(sData, "-Qg;")
        Dim sTemp As String = Cut(sData, "-Qg;")
        cmbSearch_Date.Text = Cut(sData, "-Qg;")

        ' When that field is empty, as criteria__Save writes it, the following field is parsed as
        ' "*"-separated location IDs, and zero values are dropped. Otherwise the field itself is
        ' parsed as "*"-separated full location names, and names that don't resolve are skipped.
        If String.IsNullOrEmpty(tData) = True Then
            While String.IsNullOrEmpty(sTemp) = False
                tData = Cut(sTemp, "*")
                If sLong(tData) <> 0 Then Selected_Locations.Add(sLong(tData))
            End While
        Else
            While String.IsNullOrEmpty(tData) = False
                sTemp = Cut(tData, "*")
                If String.IsNullOrEmpty(sTemp) = False Then
                    Location = IDSS.Location.Locations.Get_Location__By_FullName(sTemp)
                    If IsNothing(Location) = False Then
                        Selected_Locations.Add(Location.Loc_ID)
                    End If
                End If
            End While
        End If
        ' Updates the location combo box to show the loaded selection.
        Refresh_Selected_Location_Dropdown()

    End Sub

    Private Sub llLocation_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ' The dialog receives the current selection. On OK the same list object is emptied and
        ' refilled rather than replaced.
        Dim frm As New frm_Location_Selection(Selected_Locations, Required_Access)
        If frm.ShowDialog = DialogResult.OK Then
            Selected_Locations.Clear()
            Selected_Locations.AddRange(frm.Selected_Locations.ToArray)
            Refresh_Selected_Location_Dropdown()
        End If
        frm.Dispose()
    End Sub

    Private Sub Refresh_Selected_Location_Dropdown()
        ' No selection shows "*ALL*", and more than one shows "Mixed". With a single selection
        ' whose location can't be found, the combo box is left unchanged.
        If Selected_Locations.Count = 0 Then
            cmbLocation.SelectedItem = "*ALL*"
        ElseIf Selected_Locations.Count = 1 Then
            Dim loc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(Selected_Locations(0))
            If IsNothing(loc) = False Then
                cmbLocation.SelectedItem = loc.Loc_Name__Full
            End If
        Else
            cmbLocation.SelectedItem = "Mixed"

        End If
    End Sub

    Private Sub DateTimeBreakdownToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim i As Integer

        ' Builds a CSV with one row per pulled call whose Call_ID is not 0, ending in a
        ' spreadsheet formula for elapsed minutes.
        Dim Output As String = "Customer Name,Dispatched,Accepted,Enroute,Onsite,Completed, Dispatched to Completed" & vbCrLf
        For Each row As IDSS.Calls.Call__Detail In Pulled_Calls
            If row.Call_ID <> 0 Then
                i += 1
                ' Appending "" turns a Nothing name into an empty string, and embedded quotes are
                ' doubled so the field stays one CSV cell.
                Output &= """" & Replace(row.Cus_Name & "", """", """""") & ""","
                ' Times are converted from GMT to local time, and seconds are written as 00.
                Output &= row.StatusGMTDate.Dispatched.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
                Output &= row.StatusGMTDate.JobAccepted.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
                Output &= row.StatusGMTDate.Enroute.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
                Output &= row.StatusGMTDate.Arrived.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
                Output &= row.StatusGMTDate.CompleteJob.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
                ' i counts only the rows written, and the header takes spreadsheet row 1, so data
                ' row i sits at row i+1. F holds Completed and B holds Dispatched, and the date
                ' difference times 1440 gives minutes. For example, the third written row gets
                ' "=(F4-B4)*1440".
                Output &= "=(F" & i + 1 & "-B" & i + 1 & ")*1440"
                Output &= vbCrLf
            End If
        Next

        Dim sfdPath As New SaveFileDialog
        sfdPath.Filter = "CSV files (*.csv)|*.csv"


        ' Any result other than Cancel writes the file. It is then opened with the program the
        ' system associates with .csv.
        If sfdPath.ShowDialog <> Windows.Forms.DialogResult.Cancel Then

            IO.File.WriteAllText(sfdPath.FileName, Output)
            Process.Start(sfdPath.FileName)
        End If

    End Sub

    Private Sub gxReport_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs)
    End Sub

    Private Sub frm_CallSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches this form's response handler so a closed form no longer receives WCF responses.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf WCF_Data_Arrived
    End Sub

    Private Sub menu__Dispatched_By(sender As MenuItem, e As EventArgs)
        ' The menu item's Tag holds the text copied into the dispatcher box.
        txtDispatched_By.Text = sender.Tag
    End Sub


End Class

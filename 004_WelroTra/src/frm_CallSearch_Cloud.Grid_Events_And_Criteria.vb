' Handles the call search form's grid interactions, printing, CSV export and saved search
' criteria. Right-click and double-click on a grid row look up the call by its "Call UID" through
' Get_Call and store it in Selected_Call, which the menu handlers and the call screen then read.
' Layout changes enable a save button that writes the column layout into My_Settings. Saved
' criteria live in one string, My.Settings.Call_Search__Settings: each record ends with "c>$co",
' its fields are separated by "-Qg;" and the title comes first. criteria__Save and
' criteria__Display must write and read the fields in the same order, and loading a record sets
' criteria__Selected so the menu offers to update it.
Imports System.Net.Mail
Imports System.ServiceModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports Microsoft.Maps.MapControl.WPF
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Per
Imports WelroTra.SMS
Partial Public Class frm_CallSearch_Cloud
    Inherits Form

    ''' <summary>
    ''' Builds a context menu for the first selected row only. Selected_Call is set before any item
    ''' is added, because the item handlers are not passed the call and act on that field.
    ''' </summary>
    Private Sub gxData_MouseUp(sender As Object, e As MouseEventArgs) Handles gxData.MouseUp
        If gxData.SelectedItems.Count = 0 Then Exit Sub
        If e.Button = MouseButtons.Right Then
            Dim autoID As Long = sLong(gxData.SelectedItems(0).GetRow.Cells("AutoID").Text)
            Dim c1 As Guid = gxData.SelectedItems(0).GetRow.Cells("Call UID").Value
            Dim x As Call__Detail = Get_Call(c1)
            ' Returns without a menu when the call cannot be found, so Selected_Call keeps its
            ' previous value.
            If IsNothing(x) Then Exit Sub
            Selected_Call = x
            Dim c As New ContextMenu
            c.MenuItems.Add("Email Call", AddressOf Menu_Email_Call)
            c.MenuItems.Add("Open Receipt", AddressOf Menu_Invoice)
            c.MenuItems.Add("Open Digital Invoice", AddressOf Menu_Open_EI)
            ' The account item is shown but disabled when the call has no RCName or the user lacks
            ' Accounts access, so the menu layout stays the same.
            If String.IsNullOrEmpty(x.RCName) OrElse Check_My_Access(Per.mod_Per.Access_Levels.Accounts) = False Then
                c.MenuItems.Add("Open Account (no account)").Enabled = False
            Else
                c.MenuItems.Add("Open " & x.RCName, Sub() menu__Open_Account())
            End If

            If Accounting_Mode Then
                If String.IsNullOrEmpty(x.Tech_Direct) Then
                    c.MenuItems.Add("Open In AP Pro (No Tech Assigned)").Enabled = False
                Else
                    c.MenuItems.Add("Open In AP Pro", AddressOf Menu_Open_APPRO)
                End If
            End If

            ' tVoid is scanned from index 1 and index 0 is never read, so an upper bound of 0
            ' means there is nothing to check.
            If tVoid.GetUpperBound(0) > 0 Then
                Dim l As String = ""
                Dim z As Integer
                ' When no entry matches, the For loop leaves z at upper bound + 1. For example,
                ' with an upper bound of 3 and no match, z ends at 4 and the test below skips the
                ' billing section.
                For z = 1 To tVoid.GetUpperBound(0)
                    If Selected_Call.Call_ID = tVoid(z).Call_ID Then Exit For
                Next
                If z <= tVoid.GetUpperBound(0) Then

                    c.MenuItems.Add("-")
                    ' bNewStatus 0, 1 and 2 select the Free, Discounted and Charged approve
                    ' handlers. Any other value adds no Approve item, but Decline is still
                    ' offered.
                    Select Case tVoid(z).bNewStatus
                        Case 0 : c.MenuItems.Add("Approve", AddressOf Menu_Approve_Billing_ToFree)
                        Case 1 : c.MenuItems.Add("Approve", AddressOf Menu_Approve_Billing_ToDiscounted)
                        Case 2 : c.MenuItems.Add("Approve", AddressOf Menu_Approve_Billing_ToCharged)
                    End Select

                    c.MenuItems.Add("Decline", AddressOf Menu_Decline_Billing)
                    c.MenuItems.Add("-")

                    ' The items from here down have no handler and are display-only text lines
                    ' that show the request and the call's current billing.
                    c.MenuItems.Add(tVoid(z).Per_ID & " request")
                    Select Case tVoid(z).bNewStatus
                        Case 0 : c.MenuItems.Add("TO: Free")
                        Case 1 : c.MenuItems.Add("TO: Discounted")
                        Case 2 : c.MenuItems.Add("TO: Charged")
                    End Select
                    c.MenuItems.Add("Currently: " & Billing_Get_Charge(Selected_Call.Billed) & "  (" & Billing_Get_Type(Selected_Call.Billed) & ")")
                    c.MenuItems.Add("-")
                    c.MenuItems.Add("Reason: " & tVoid(z).sRequest)
                    c.MenuItems.Add("-")


                    c.MenuItems.Add("*Extra Info*")
                    ' Appending vbCrLf makes the last line end with the separator so the loop
                    ' emits it too. For example, "a" & vbCrLf & "b" gives the two items "a" and
                    ' "b", and empty notes give one blank item.
                    l = Selected_Call.Extra_Notes & vbCrLf
                    Do Until InStr(l, vbCrLf) = 0
                        c.MenuItems.Add(CutIt(l, vbCrLf).Trim)
                    Loop
                    c.MenuItems.Add("-")

                    c.MenuItems.Add("*Cancel Reason*")
                    l = Selected_Call.Cancel_Reason & vbCrLf
                    Do Until InStr(l, vbCrLf) = 0
                        c.MenuItems.Add(CutIt(l, vbCrLf).Trim)
                    Loop
                    c.MenuItems.Add("-")

                    c.MenuItems.Add("*Event Log*")
                    l = Selected_Call.EventLog & vbCrLf
                    Do Until InStr(l, vbCrLf) = 0
                        c.MenuItems.Add(CutIt(l, vbCrLf).Trim)
                    Loop
                End If
            End If

            c.Show(sender, e.Location)
        End If
    End Sub

    Private Sub gxData_RecordAdded(sender As Object, e As EventArgs) Handles gxData.RecordAdded

    End Sub

    Private Sub gxData_RowCollapsed(sender As Object, e As RowActionEventArgs) Handles gxData.RowCollapsed

    End Sub

    Private Sub gxData_RowExpanded(sender As Object, e As RowActionEventArgs) Handles gxData.RowExpanded

    End Sub

    Private Sub buttPrint_MouseDown(sender As Object, e As MouseEventArgs) Handles buttPrint.MouseDown
        ' The document is prepared before either branch, so printing and preview both use the
        ' grid's current contents.
        GridEXPrintDocument1.PrepareDocument()
        ' A left click prints after the printer dialog is confirmed, and a right click opens the
        ' preview instead.
        If e.Button = MouseButtons.Left Then
            If PrintDialog1.ShowDialog() = DialogResult.OK Then GridEXPrintDocument1.Print()
        ElseIf e.Button = MouseButtons.Right Then
            PrintPreviewDialog1.ShowDialog()
        End If


    End Sub

    Private Sub gxData_SelectionChanged(sender As Object, e As EventArgs) Handles gxData.SelectionChanged

    End Sub

    Private Sub gxData_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles gxData.RowDoubleClick
        If gxData.SelectedItems.Count = 0 Then Exit Sub
        ' Looks up the call the same way as the right-click menu and sets Selected_Call before
        ' opening the call screen.
        Dim c1 As Guid = gxData.SelectedItems(0).GetRow.Cells("Call UID").Value
        Dim x As Call__Detail = Get_Call(c1)
        If IsNothing(x) Then Exit Sub
        Selected_Call = x
        ' Sends the current user's UID and the call's UID before the screen opens.
        Send_Data__Phaseout(97002, x.Loc_ID, Sections.Active_Jobs, 0, Nothing, Nothing, {My_Settings.MeMe.UID, x.Call_UID})
        Dim cs As New frm_CallScreen_New(Selected_Call, frm_CallScreen_New.CallTypes.Call_Search, Nothing)
        ' The call screen is shown modelessly, so several calls can be open while the search form
        ' stays usable.
        cs.Visible = True
    End Sub

    Private Sub txtTechID_ButtonClick(sender As Object, e As EventArgs) Handles txtTechID.ButtonClick

        Dim c As New ContextMenu


        Dim m1 As MenuItem
        Dim m2 As MenuItem


        ' allvalids holds one location's tech items at a time and is cleared for each location.
        Dim allvalids As New List(Of MenuItem)
        Dim all_locs As New List(Of Long)
        Dim all_techs As List(Of Personnel__Detail)

        ' Without a selected MA every tech is listed. With one, techs come from that MA and its
        ' locations restrict the menu.
        If IsNothing(Selected_MA) Then
            all_techs = Personnel.Mgr.Build_List(False)
        Else

            all_techs = Personnel.Mgr.Build_List(Selected_MA, False)
            all_locs.AddRange(Selected_MA.Loc_List.ToArray)
        End If

        ' An empty all_locs means no restriction, so every location in Locations.Loc_List is
        ' considered.
        If Selected_Locations.Count > 0 Then all_locs.AddRange(Selected_Locations.ToArray)

        For Each l As Location__Detail In Locations.Loc_List


            If all_locs.Count <= 0 OrElse all_locs.Contains(l.Loc_ID) Then

                m1 = New MenuItem(l.Loc_Name__Full)
                allvalids.Clear()
                For Each t As Personnel__Detail In all_techs
                    ' A tech is listed only when it has an ID and a location, its location list
                    ' contains this location, and Operations or AccReports is enabled.
                    If t.ID = "" Then Continue For
                    If String.IsNullOrEmpty(t.Location) Then Continue For
                    ' Matches the location's ID_String between "*" marks, so location 2 does not match "12*".
                    If ("*" & t.Location).Contains("*" & l.ID_String & "*") = False Then Continue For
                    If t.Opt_Operations = False AndAlso t.Opt_AccReports = False Then Continue For
                    m2 = New MenuItem(t.Display_Name & " (" & t.Displayed_ID & ")", AddressOf menu_Tech__Click)
                    ' The tech ID is kept in Name so menu_Tech__Click can copy it into txtTechID
                    ' without parsing the item text.
                    m2.Name = t.ID
                    allvalids.Add(m2)
                Next
                ' Locations with no matching tech are left out of the menu, and the techs under
                ' each location are sorted by their display text.
                If allvalids.Count > 0 Then
                    allvalids.Sort(Function(x, y) (x.Text.CompareTo(y.Text)))
                    m1.MenuItems.AddRange(allvalids.ToArray)
                    c.MenuItems.Add(m1)
                End If
            End If
        Next
        c.Show(sender, txtTechID.Location)
        Refresh_Selected_Terms()
    End Sub
    Private Sub menu_Tech__Click(sender As MenuItem, e As EventArgs)
        txtTechID.Text = sender.Name
    End Sub

    Private Sub buttSaveOrder_Click(sender As Object, e As EventArgs) Handles buttSaveOrder.Click
        ' The layout string starts with a marker, then has four "oo45Pf"-terminated values per
        ' column: key, position, visible and width.
        Dim Compile As String = "777oo45Pf"
        ' The outer loop walks the display positions in order and the inner loop finds the column
        ' at each position, so columns are written left to right whatever their collection order.
        ' For example, columns A at position 1 and B at position 0 are written B then A.
        For x = 0 To gxData.RootTable.Columns.Count - 1
            For Each c As GridEXColumn In gxData.RootTable.Columns
                If c.Position <> x Then Continue For
                Compile &= c.Key & "oo45Pf" & c.Position & "oo45Pf" & c.Visible & "oo45Pf" & c.Width & "oo45Pf"
                Exit For
            Next
        Next
        My_Settings.Search_Columns = Compile
        ' After the layout is stored in My_Settings, the compiled settings are sent out.
        Send_Data__Phaseout(3400, My_Settings.Compile, "", 0, 0, 0, 0, Sections.Personnel, 0)
        ' The button stays disabled until a user layout change enables it again.
        buttSaveOrder.Enabled = False
    End Sub

    Private Sub gxData_ColumnMoved(sender As Object, e As ColumnActionEventArgs) Handles gxData.ColumnMoved
        ' Events are ignored unless the grid has focus, so layout changes made by code do not
        ' enable the save button. The same check is used in the handlers below.
        If gxData.Focused = False Then Exit Sub
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_ColumnVisibleChanged(sender As Object, e As ColumnActionEventArgs) Handles gxData.ColumnVisibleChanged
        If gxData.Focused = False Then Exit Sub
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_ColumnAutoSize(sender As Object, e As ColumnActionEventArgs) Handles gxData.ColumnAutoSize
        If gxData.Focused = False Then Exit Sub
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_SizeChanged(sender As Object, e As EventArgs) Handles gxData.SizeChanged
        If gxData.Focused = False Then Exit Sub
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub gxData_SizingColumn(sender As Object, e As SizingColumnEventArgs) Handles gxData.SizingColumn
        If gxData.Focused = False Then Exit Sub
        buttSaveOrder.Enabled = True
    End Sub

    Private Sub buttResetOrder_Click(sender As Object, e As EventArgs) Handles buttResetOrder.Click
        ' Clears the grid and both call caches before rebuilding the default columns. The save
        ' button is enabled so the reset layout can be stored.
        gxData.ClearItems()
        Pulled_Calls.Clear()
        Stored_Calls.Clear()
        Setup_Columns()
        buttSaveOrder.Enabled = True
    End Sub

    ''' <summary>The search range back to today, as the live mode sets it (refresh_Date_Selection).</summary>
    Private Sub Reset_Dates()
        dtpStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)
        ' Ending at 23:59:59.998 covers the whole current day.
        dtpEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59, 998)
    End Sub

    Private Sub Report_Mode__Refresh()
        ' The menu text names the mode that clicking will switch to, not the current mode.
        If ReportModeToolStripMenuItem.Checked Then
            ReportModeToolStripMenuItem.Text = "Switch to Full Data Mode"
        Else
            ReportModeToolStripMenuItem.Text = "Switch to Report Mode"
        End If
        ' The report grid is cleared on every switch, so its rows must be rebuilt after a mode
        ' change.
        gxReport.ClearItems()
        If ReportModeToolStripMenuItem.Checked Then
            gxReport.Visible = True
            gxData.Visible = False
        Else
            gxReport.Visible = False
            gxData.Visible = True
        End If
    End Sub


    Private Sub cmbNational_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNational.SelectedIndexChanged
        Refresh_Selected_Terms()
        ' Account text is copied only when the user changed the combo, so programmatic selections
        ' do not overwrite cmbAccounts.
        If cmbNational.Focused Then cmbAccounts.Text = cmbNational.Text
    End Sub

    Private Sub UpdateCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Update deletes every record with the selected title and appends the new one, so the
        ' updated entry moves to the end of the menu.
        criteria__Delete(criteria__Selected)
        criteria__Save(criteria__Selected)
    End Sub

    Private Sub SaveCurrentToolStripMenuItem_Click(sender As Object, e As EventArgs)
        criteria__Save()
    End Sub
    ''' <summary>
    ''' With no title given, the user is prompted and asked again while the name is taken. A
    ''' cancelled or blank prompt returns "", which saves nothing.
    ''' </summary>
    Private Sub criteria__Save(Optional ByVal Set_Title As String = "")
        Dim t As String
        If String.IsNullOrEmpty(Set_Title) Then
            t = InputBox("Enter title", "Save Criteria").Trim
            If criteria__Check_Name(t) = False Then
                MessageBox.Show("Title already used", "Save Criteria")
                criteria__Save()
                Exit Sub
            End If
        Else
            ' When a title is passed, the record always uses criteria__Selected, which is the
            ' value the Update handler passes.
            t = criteria__Selected
        End If
        If t = "" Then Exit Sub
        ' The field order below must match criteria__Display. ReportMode is written twice, and the
        ' constant "False" and the four empty fields hold positions the loader reads and discards.
        t &= "-Qg;"
        t &= ReportModeToolStripMenuItem.Checked & "-Qg;"
        t &= cbTimeRange.Checked & "-Qg;"

        t &= txtDispatched_By.Text & "-Qg;"
        t &= cmbCenter.Text & "-Qg;"
        t &= txtCallType.Text & "-Qg;"
        t &= cmbReferrals.Text & "-Qg;"
        t &= cmbBilling.Text & "-Qg;"
        t &= txtTechID.Text & "-Qg;"

        t &= Selected_Task & "-Qg;"
        t &= txtInvoice.Text & "-Qg;"
        t &= cmbStatus.Text & "-Qg;"
        t &= txtCallID.Text & "-Qg;"
        t &= cmbAccounts.Text & "-Qg;"
        t &= txtAccMem.Text & "-Qg;"
        t &= txtAccPO.Text & "-Qg;"
        t &= txtCarYear.Text & "-Qg;"
        t &= txtCarMake.Text & "-Qg;"
        t &= txtCarModel.Text & "-Qg;"
        t &= cbOverETA.Checked & "-Qg;"
        t &= txtCustomerName.Text & "-Qg;"
        t &= txtAddress.Text & "-Qg;"
        t &= txtBusiness.Text & "-Qg;"
        t &= txtAreaCode.Text & "-Qg;"
        t &= txtPrefix.Text & "-Qg;"
        t &= txtPrime.Text & "-Qg;"
        t &= buttTask.Text & "-Qg;"
        t &= "False" & "-Qg;"
        t &= cmbLocation.Text & "-Qg;"
        t &= "-Qg;"
        t &= "-Qg;"
        t &= "-Qg;"
        t &= "-Qg;"
        ' Selected location IDs are joined with "*", each followed by "*". For example, {3, 7}
        ' gives "3*7*".
        For Each l As Long In Selected_Locations
            t &= l.ToString & "*"
        Next
        t &= "-Qg;"
        t &= cmbSearch_Date.Text & "-Qg;"
        t &= Columns__Compile() & "-Qg;"
        t &= cmbMA.Text & "-Qg;"
        t &= ReportModeToolStripMenuItem.Checked & "-Qg;"
        t &= cbHoldValues.Checked & "-Qg;"
        t &= txtEverything.Text.Trim & "-Qg;"
        t &= "c>$co"
        ' The new record is appended after any existing records and the settings are saved
        ' straight away.
        My.Settings.Call_Search__Settings &= t
        My.Settings.Save()
        criteria__Refresh_Menu()
    End Sub
    ''' <summary>
    ''' Returns False when any stored record already has this title. Cut takes one record at a time
    ''' off tData until it is empty, and Peek reads its first field, the title.
    ''' </summary>
    Private Function criteria__Check_Name(ByVal newname As String) As Boolean
        Dim tData As String = My.Settings.Call_Search__Settings
        While tData <> ""
            Dim x As String = Cut(tData, "c>$co")
            If newname = Peek(x, "-Qg;") Then Return False
        End While
        Return True
    End Function
    Private Sub criteria__Refresh_Menu()

        Dim tData As String = My.Settings.Call_Search__Settings
        StoredCriteriaToolStripMenuItem.DropDownItems.Clear()

        Dim myString As String

        ' The menu always starts with "Save New Entry" and an update item, which is disabled until
        ' criteria are loaded. A separator follows, then one item per stored record.
        Dim m As New ToolStripMenuItem("Save New Entry", Nothing, AddressOf SaveCurrentToolStripMenuItem_Click)
        StoredCriteriaToolStripMenuItem.DropDownItems.Add(m)

        If String.IsNullOrEmpty(criteria__Selected) Then
            m = New ToolStripMenuItem("Update Entry")
            m.Enabled = False
        Else
            m = New ToolStripMenuItem("Update " & criteria__Selected, Nothing, AddressOf UpdateCurrentToolStripMenuItem_Click)
        End If

        StoredCriteriaToolStripMenuItem.DropDownItems.Add(m)

        StoredCriteriaToolStripMenuItem.DropDownItems.Add(New ToolStripSeparator)
        While tData <> ""
            myString = Cut(tData, "c>$co")
            ' Each record's item text is its title, which criteria__Click later passes on as the
            ' record key.
            m = New ToolStripMenuItem(Cut(myString, "-Qg;"), Nothing, AddressOf criteria__Click)
            StoredCriteriaToolStripMenuItem.DropDownItems.Add(m)
        End While


    End Sub
    Private Sub criteria__Click(ByVal sender As ToolStripMenuItem, ByVal e As EventArgs)
        ' Shift-click deletes the record after a Yes confirmation, and a plain click loads it.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If MessageBox.Show("Are you sure you want to delete " & sender.Text & "?", "Delete Criteria", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
                criteria__Delete(sender.Text)
            Else
                Exit Sub
            End If
        Else
            criteria__Load(sender.Text)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the settings string without every record whose title matches, so duplicate titles
    ''' are all removed.
    ''' </summary>
    Private Sub criteria__Delete(ByVal title As String)
        Dim tData As String = My.Settings.Call_Search__Settings
        Dim myString As String
        Dim tBuild As String = ""
        While tData <> ""
            myString = Cut(tData, "c>$co")
            If Peek(myString, "-Qg;") = title Then

            Else
                tBuild &= myString & "c>$co"
            End If
        End While
        My.Settings.Call_Search__Settings = tBuild
        My.Settings.Save()
        criteria__Refresh_Menu()
    End Sub
    Private Sub criteria__Load(ByVal title As String)
        ' The title is selected first so the refreshed menu offers "Update <title>". Only the
        ' first matching record is displayed.
        criteria__Selected = title
        criteria__Refresh_Menu()
        Dim tData As String = My.Settings.Call_Search__Settings
        Dim myString As String
        While tData <> ""
            myString = Cut(tData, "c>$co")
            If Peek(myString, "-Qg;") <> title Then
            Else
                criteria__Display(myString)
                Exit While
            End If
        End While
    End Sub
    Private Sub criteria__Display(ByVal sdata As String)
        ' Discards the title field. Each later Cut consumes the next field in the order
        ' criteria__Save wrote it.
        Cut(sdata, "-Qg;")
        ReportModeToolStripMenuItem.Checked = sBool(Cut(sdata, "-Qg;"))
        Report_Mode__Refresh()
        cbTimeRange.Checked = sBool(Cut(sdata, "-Qg;"))
        txtDispatched_By.Text = Cut(sdata, "-Qg;")
        cmbCenter.Text = Cut(sdata, "-Qg;")
        txtCallType.Text = Cut(sdata, "-Qg;")
        cmbReferrals.Text = Cut(sdata, "-Qg;")
        cmbBilling.Text = Cut(sdata, "-Qg;")
        txtTechID.Text = Cut(sdata, "-Qg;")
        Selected_Task = Cut(sdata, "-Qg;")

        txtInvoice.Text = Cut(sdata, "-Qg;")
        cmbStatus.Text = Cut(sdata, "-Qg;")
        txtCallID.Text = Cut(sdata, "-Qg;")
        cmbAccounts.Text = Cut(sdata, "-Qg;")
        txtAccMem.Text = Cut(sdata, "-Qg;")
        txtAccPO.Text = Cut(sdata, "-Qg;")
        txtCarYear.Text = Cut(sdata, "-Qg;")
        txtCarMake.Text = Cut(sdata, "-Qg;")
        txtCarModel.Text = Cut(sdata, "-Qg;")
        cbOverETA.Checked = sBool(Cut(sdata, "-Qg;"))
        txtCustomerName.Text = Cut(sdata, "-Qg;")
        txtAddress.Text = Cut(sdata, "-Qg;")
        txtBusiness.Text = Cut(sdata, "-Qg;")
        txtAreaCode.Text = Cut(sdata, "-Qg;")
        txtPrefix.Text = Cut(sdata, "-Qg;")
        txtPrime.Text = Cut(sdata, "-Qg;")
        buttTask.Text = Cut(sdata, "-Qg;")
        ' Skips the constant "False" field, and the three Cuts after cmbLocation skip three of the
        ' four empty fields.
        Cut(sdata, "-Qg;")
        cmbLocation.Text = Cut(sdata, "-Qg;")
        Cut(sdata, "-Qg;")
        Cut(sdata, "-Qg;")
        Cut(sdata, "-Qg;")

        Selected_Locations.Clear()
        Dim tLoc As Location__Detail
        ' tsel reads the fourth empty field and tsel2 reads the location ID list. criteria__Save
        ' always writes tsel empty, so its records take the ID branch.
        Dim tsel As String = Cut(sdata, "-Qg;")
        Dim tsel2 As String = Cut(sdata, "-Qg;")

        cmbSearch_Date.Text = Cut(sdata, "-Qg;")
        If String.IsNullOrEmpty(tsel) Then
            Do Until String.IsNullOrEmpty(tsel2)
                tsel = Cut(tsel2, "*")
                ' Entries that sLong turns into 0 are skipped, so blanks and non-numbers add
                ' nothing.
                If sLong(tsel) = 0 Then Continue Do
                Selected_Locations.Add(sLong(tsel))
            Loop
        Else
            ' This branch reads tsel as "*"-separated full location names and skips names with no
            ' matching location.
            Do Until String.IsNullOrEmpty(tsel)
                Dim tItem As String = Cut(tsel, "*")
                If String.IsNullOrEmpty(tItem) Then Continue Do
                tLoc = Locations.Get_Location__By_FullName(tItem)
                If IsNothing(tLoc) Then Continue Do
                Selected_Locations.Add(tLoc.Loc_ID)
            Loop
        End If

        ' The column field is kept until after the terms are refreshed, and it is parsed as a JSON
        ' list of strings only when present.
        Dim c As String = Cut(sdata, "-Qg;")
        cmbMA.Text = Cut(sdata, "-Qg;")
        ' This second ReportMode value is applied last, and Report_Mode__Refresh runs again to
        ' match it.
        ReportModeToolStripMenuItem.Checked = sBool(Cut(sdata, "-Qg;"))
        cbHoldValues.Checked = sBool(Cut(sdata, "-Qg;"))
        txtEverything.Text = Cut(sdata, "-Qg;")
        Report_Mode__Refresh()


        Refresh_Selected_Terms()
        If Not String.IsNullOrEmpty(c) Then Columns__Decompile(JsonConvert.DeserializeObject(Of List(Of String))(c))
        Refresh_Selected_Location_Dropdown()
    End Sub
    Private Sub Refresh_Selected_Location_Dropdown()
        ' No selected locations shows "*ALL*", one shows its full name (if it is found) and
        ' several show "Mixed".
        If Selected_Locations.Count = 0 Then
            cmbLocation.SelectedItem = "*ALL*"
        ElseIf Selected_Locations.Count = 1 Then
            Dim l As Location__Detail = Locations.Get_Location(Selected_Locations(0))
            If Not IsNothing(l) Then
                cmbLocation.SelectedItem = l.Loc_Name__Full
            End If
        Else
            cmbLocation.SelectedItem = "Mixed"
        End If
    End Sub
    Private Sub DateTimeBreakdownToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DateTimeBreakdownToolStripMenuItem.Click
        Const Column_Titles As String = "Customer Name,Dispatched,Accepted,Enroute,Onsite,Completed, Dispatched to Completed" & vbCrLf
        Dim r As Integer
        Dim tData As String = Column_Titles
        For Each c As Call__Detail In Pulled_Calls
            ' Rows with Call_ID 0 are skipped. r counts only the rows written, so the formulas
            ' point at the right lines.
            If c.Call_ID = 0 Then Continue For
            ' The customer name is quoted and inner quotes are doubled, so commas and quotes in
            ' names do not split the CSV field.
            tData &= """" & Replace(c.Cus_Name & "", """", """""") & ""","
            ' GMT status times are converted to local time, and the seconds are written as 00.
            tData &= c.StatusGMTDate.Dispatched.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
            tData &= c.StatusGMTDate.JobAccepted.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
            tData &= c.StatusGMTDate.Enroute.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
            tData &= c.StatusGMTDate.Arrived.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
            tData &= c.StatusGMTDate.CompleteJob.ToLocalTime.ToString("MM/dd/yyyy HH:mm:00") & ","
            r += 1
            ' Row r + 1 is used because the header is row 1, so the first call gets
            ' "=(F2-B2)*1440". This gives minutes from Dispatched to Completed, since a
            ' spreadsheet day is 1440 minutes.
            tData &= "=(F" & (r + 1).ToString & "-B" & (r + 1).ToString & ")*1440"

            tData &= vbCrLf
        Next
        Dim sfile As New SaveFileDialog
        sfile.Filter = "CSV files (*.csv)|*.csv"
        If sfile.ShowDialog = DialogResult.Cancel Then Exit Sub
        IO.File.WriteAllText(sfile.FileName, tData)
        ' Opens the saved file with the default program for .csv.
        Process.Start(sfile.FileName)
    End Sub

    Private Sub gxReport_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gxReport.FormattingRow

    End Sub

    Private Sub frm_CallSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Signals any running search to stop and detaches the WCF response handler, so replies
        ' that arrive after closing no longer reach this form.
        Cancel_Search = True
        RemoveHandler Req.Response, AddressOf WCF_Data_Arrived
    End Sub
    Private Sub menu__Dispatched_By(ByVal sender As MenuItem, e As EventArgs)

        txtDispatched_By.Text = sender.Tag
    End Sub
End Class

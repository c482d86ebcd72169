' Backs the call search form: it builds a plain-text report of the selected call, keeps the search
' filter fields in step with each other, and runs a panel of 16 task checkboxes whose choice is
' stored as a mask string. It also sends a location-based pull request over the TCP connection,
' maps a call's task, dispatcher, status and notes to a numeric billing code, and styles and
' captions the rows of the results grid. Selected_Task is shared between the task panel, the Clear
' button and the search. Search_In_Progress decides whether group headers get their totals.
Imports System.ComponentModel
Imports System.Threading
Imports Janus.Windows.GridEX
Partial Public Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtAccPO As System.Windows.Forms.TextBox
    Friend WithEvents txtAccMem As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents cmbReferrals As System.Windows.Forms.ComboBox
    Friend WithEvents txtCarModel As System.Windows.Forms.TextBox
    Friend WithEvents txtCarMake As System.Windows.Forms.TextBox
    Friend WithEvents txtCarYear As System.Windows.Forms.TextBox
    Friend WithEvents txtCallID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Typing anything here disables most of the specific filter fields, and clearing it enables
    ''' them again (see txtEverything_TextChanged).
    ''' </summary>
    Friend WithEvents txtEverything As System.Windows.Forms.TextBox
    Friend WithEvents pFields As System.Windows.Forms.Panel
    Friend WithEvents lvTask As System.Windows.Forms.ListView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtBusiness As System.Windows.Forms.TextBox
    Friend WithEvents txtPrime As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents txtAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents cbOverETA As System.Windows.Forms.CheckBox
    Friend WithEvents cbTimeRange As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Enabled by gxColumns_CellValueChanged whenever a cell in the column chooser grid is edited.
    ''' </summary>
    Friend WithEvents buttSaveOrder As System.Windows.Forms.Button
    Friend WithEvents txtDispatched_By As Janus.Windows.GridEX.EditControls.EditBox

    ''' <summary>
    ''' Reads every field from Selected_Call inside one With block, so Selected_Call must be set
    ''' before this is called. The report has four headed sections, with blank lines between them.
    ''' </summary>
    Private Function Build_Email() As String
        With Selected_Call
            Dim str As String
            ' Now() is turned into text with the current culture's date and time format.
            str = "Closed Call " & Now() & vbNewLine & vbNewLine
            str = str & "Call ID: " & .Call_ID_New__PHASEOUT & vbNewLine

            str = str & "-Customer Information-" & vbNewLine
            str = str & "Customer Name: " & .Cus_Name & vbNewLine
            str = str & "Address: " & .Address & vbNewLine
            str = str & "Cross: " & .Add_Cross & vbNewLine
            str = str & "Zipcode: " & .Customer_ZipCode & vbNewLine
            str = str & "Business: " & .Business & vbNewLine
            str = str & "Zone: " & .Selected_Zone & vbNewLine
            str = str & "Location: " & .Loc & vbNewLine
            str = str & "Area: " & .LocCity & vbNewLine
            str = str & "MeetAt: " & .MeetAt & vbNewLine
            str = str & "Call Back: " & .Phone_CallBack & vbNewLine
            str = str & "Caller ID: " & .Phone_CallID & vbNewLine
            str = str & "Referral: " & .Referral & vbNewLine
            str = str & "Extra Info: " & .Extra_Notes & vbNewLine & vbNewLine


            str = str & "Cancelled Reason: " & .Cancel_Reason & vbNewLine & vbNewLine & vbNewLine

            str = str & "-Car and Service Information-" & vbNewLine
            str = str & "Car Model: " & .Car_Model & vbNewLine
            str = str & "Car Make: " & .Car_Make & vbNewLine
            str = str & "Car Year: " & .Car_Year & vbNewLine
            str = str & "Car Color: " & .Car_Color & vbNewLine
            str = str & "Service: " & .Task & vbNewLine
            str = str & "ETA Given: " & .ETA_Given & vbNewLine
            str = str & "Price Quoted: " & .Price_Quoted & vbNewLine & vbNewLine & vbNewLine

            str = str & "-Account Information-" & vbNewLine
            str = str & "Account: " & .RCName & vbNewLine
            str = str & "Mem #: " & .RCMem & vbNewLine
            str = str & "PO #: " & .RCPO & vbNewLine & vbNewLine & vbNewLine

            str = str & "-Tech and Call Information-" & vbNewLine
            str = str & "Tech on Call: " & .Tech_Direct & vbNewLine
            ' No space goes before the unit, so a length of 45 prints as "45seconds".
            str = str & "Call Taken Length: " & .Dispatched_By_Length & "seconds" & vbNewLine
            ' The raw status value goes through Gen.Gen.GetStatus to get readable text, not a
            ' number.
            str = str & "Call Status: " & Gen.Gen.GetStatus(.Status) & vbNewLine
            str = str & "Dispatched By: " & .Dispatched_By & vbNewLine
            str = str & "Dispatched Closed: " & .Disp_Closed & vbNewLine

            ' The event log and quote breakdown are inserted as they are, so any line breaks
            ' inside them carry into the report.
            str = str & "Event Log:" & vbNewLine & .EventLog & vbNewLine & vbNewLine

            str = str & "Quote Breakdown:" & vbNewLine & .Quote_Breakdown & vbNewLine & vbNewLine

            Return str
        End With
    End Function

    Private Sub frm_CallSearch_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' The menu item's caption is the only record of the panel state. "Hide" means the left panel
    ''' is showing, so changing that caption text would break the toggle.
    ''' </summary>
    Private Sub Resize_Click()
        If HideToolStripMenuItem.Text = "Hide" Then
            SplitContainer1.Panel1Collapsed = True
            HideToolStripMenuItem.Text = "Show"
        Else
            SplitContainer1.Panel1Collapsed = False
            HideToolStripMenuItem.Text = "Hide"
        End If
    End Sub

    Private Sub lvResults_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Resets every filter to its neutral value. An empty Selected_Task together with the "*ALL*"
    ''' caption is the same no-task-filter state that task_buttAccept_Click produces when all tasks
    ''' are checked.
    ''' </summary>
    Private Sub buttClear_Click(sender As Object, e As EventArgs)
        cbTimeRange.Checked = False
        txtDispatched_By.Text = ""
        cmbCenter.Text = ""
        txtCallType.Text = ""
        cmbReferrals.Text = ""
        cmbBilling.Text = ""
        txtTechID.Text = ""
        Selected_Task = ""
        buttTask.Text = "*ALL*"
        txtInvoice.Text = ""
        cmbStatus.Text = ""
        txtCallID.Text = ""
        cmbAccounts.Text = ""
        txtAccMem.Text = ""
        txtAccPO.Text = ""
        txtCarYear.Text = ""
        txtCarMake.Text = ""
        txtCarModel.Text = ""
        cbOverETA.Checked = False
        txtCustomerName.Text = ""
        txtAddress.Text = ""
        txtBusiness.Text = ""
        txtAreaCode.Text = ""
        txtPrefix.Text = ""
        txtPrime.Text = ""
    End Sub



    ''' <summary>
    ''' Pressing Enter in this box runs the search as if the Search button had been clicked.
    ''' </summary>
    Private Sub txtCallID_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            buttSearch.PerformClick()
        End If
    End Sub

    Private Sub txtEverything_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            buttSearch.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Each listed control is enabled only while txtEverything is empty. The business, phone,
    ''' center and checkbox filters are not listed here, so they stay usable alongside a free-text
    ''' search.
    ''' </summary>
    Private Sub txtEverything_TextChanged(sender As Object, e As EventArgs)
        txtCustomerName.Enabled = txtEverything.Text = ""
        txtAccMem.Enabled = txtEverything.Text = ""
        txtTechID.Enabled = txtEverything.Text = ""
        txtInvoice.Enabled = txtEverything.Text = ""
        txtDispatched_By.Enabled = txtEverything.Text = ""
        txtAddress.Enabled = txtEverything.Text = ""
        cmbAccounts.Enabled = txtEverything.Text = ""
        txtAccPO.Enabled = txtEverything.Text = ""
        cmbStatus.Enabled = txtEverything.Text = ""
        cmbReferrals.Enabled = txtEverything.Text = ""
        txtCarModel.Enabled = txtEverything.Text = ""
        txtCarMake.Enabled = txtEverything.Text = ""
        txtCarYear.Enabled = txtEverything.Text = ""
        txtCallType.Enabled = txtEverything.Text = ""
        cmbBilling.Enabled = txtEverything.Text = ""
        txtCallID.Enabled = txtEverything.Text = ""
    End Sub


#Region "Field Listbox"
    ''' <summary>
    ''' The columns are rebuilt first, then the grid is refilled from Pulled_Calls, so the calls
    ''' already fetched show in the new layout without pulling them again.
    ''' </summary>
    Private Sub buttChangeCols_Click(sender As Object, e As EventArgs)
        Setup_Columns()
        Refresh_CallList(Pulled_Calls)
        pFields.Visible = False
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs)
        pFields.Visible = False
    End Sub

    ''' <summary>
    ''' Checks every entry in the field list, and Button3_Click unchecks them all. Neither takes
    ''' effect until buttChangeCols_Click applies the list.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        For Each item As ListViewItem In lvFields.Items
            item.Checked = True
        Next
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        For Each item As ListViewItem In lvFields.Items
            item.Checked = False
        Next
    End Sub

    Private Sub buttFields_Click(sender As Object, e As EventArgs)
        pFields.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' Loads the panel from Selected_Task before showing it. Empty means all tasks, so every box is
    ''' checked. A 16-character mask sets box i from character i, "1" meaning checked. A mask of any
    ''' other length leaves the boxes as they were.
    ''' </summary>
    Private Sub buttTask_Click(sender As Object, e As EventArgs)
        If Selected_Task = "" Then
            For Each item As ListViewItem In lvTask.Items
                item.Checked = True
            Next
        Else
            If Selected_Task.Length = 16 Then
                For i = 0 To 15
                    If Selected_Task.Substring(i, 1) = "1" Then
                        lvTask.Items(i).Checked = True
                    Else
                        lvTask.Items(i).Checked = False
                    End If
                Next
            End If
        End If

        pTask.Visible = True
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        pTask.Visible = False
    End Sub


    ''' <summary>
    ''' Rebuilds the mask from the 16 boxes in order. For example, with only boxes 1 and 8 checked,
    ''' Selected_Task becomes "0100000010000000" and str lists those two items' texts, separated by
    ''' commas, for the tooltip.
    ''' </summary>
    Private Sub task_buttAccept_Click(sender As Object, e As EventArgs)
        Dim i As Integer
        Dim str As String = ""
        Selected_Task = ""

        For i = 0 To 15
            If lvTask.Items(i).Checked = True Then
                Selected_Task &= "1"
                str &= lvTask.Items(i).Text & ","
            Else
                Selected_Task &= "0"
            End If
        Next


        ' Drops the trailing comma left by the loop. An empty str means no box was checked.
        If str <> "" Then
            str = str.Substring(0, str.Length - 1)
        End If

        ToolTip1.SetToolTip(buttTask, str)

        If str = "1111111111111111" Then
            buttTask.Text = "*ALL*"
        Else
            If lvTask.CheckedItems.Count = lvTask.Items.Count Then   'All the tasks are checked, so clear it all effectively making the selection *ALL*
                Selected_Task = ""
                buttTask.Text = "*ALL*"
            Else
                buttTask.Text = "Mixed"
            End If
        End If

        pTask.Visible = False
    End Sub

    ''' <summary>
    ''' The preset buttons only change the check boxes. Selected_Task and the button caption change
    ''' only when the choice is accepted. This preset checks boxes 1 to 8.
    ''' </summary>
    Private Sub task_buttAllService_Click(sender As Object, e As EventArgs)
        lvTask.Items(0).Checked = False
        lvTask.Items(1).Checked = True
        lvTask.Items(2).Checked = True
        lvTask.Items(3).Checked = True
        lvTask.Items(4).Checked = True
        lvTask.Items(5).Checked = True
        lvTask.Items(6).Checked = True
        lvTask.Items(7).Checked = True
        lvTask.Items(8).Checked = True
        lvTask.Items(9).Checked = False
        lvTask.Items(10).Checked = False
        lvTask.Items(11).Checked = False
        lvTask.Items(12).Checked = False
        lvTask.Items(13).Checked = False
        lvTask.Items(14).Checked = False
        lvTask.Items(15).Checked = False
    End Sub

    Private Sub task_buttClear_Click(sender As Object, e As EventArgs)
        For i = 0 To 15
            lvTask.Items(i).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Checks boxes 9 to 11 only.
    ''' </summary>
    Private Sub task_buttNonService_Click(sender As Object, e As EventArgs)
        lvTask.Items(0).Checked = False
        lvTask.Items(1).Checked = False
        lvTask.Items(2).Checked = False
        lvTask.Items(3).Checked = False
        lvTask.Items(4).Checked = False
        lvTask.Items(5).Checked = False
        lvTask.Items(6).Checked = False
        lvTask.Items(7).Checked = False
        lvTask.Items(8).Checked = False
        lvTask.Items(9).Checked = True
        lvTask.Items(10).Checked = True
        lvTask.Items(11).Checked = True
        lvTask.Items(12).Checked = False
        lvTask.Items(13).Checked = False
        lvTask.Items(14).Checked = False
        lvTask.Items(15).Checked = False
    End Sub

    ''' <summary>
    ''' Checks boxes 7 and 8 only.
    ''' </summary>
    Private Sub task_buttPickLS_Click(sender As Object, e As EventArgs)
        lvTask.Items(0).Checked = False
        lvTask.Items(1).Checked = False
        lvTask.Items(2).Checked = False
        lvTask.Items(3).Checked = False
        lvTask.Items(4).Checked = False
        lvTask.Items(5).Checked = False
        lvTask.Items(6).Checked = False
        lvTask.Items(7).Checked = True
        lvTask.Items(8).Checked = True
        lvTask.Items(9).Checked = False
        lvTask.Items(10).Checked = False
        lvTask.Items(11).Checked = False
        lvTask.Items(12).Checked = False
        lvTask.Items(13).Checked = False
        lvTask.Items(14).Checked = False
        lvTask.Items(15).Checked = False
    End Sub


    ''' <summary>
    ''' Sets exactly the same boxes as task_buttAllService_Click: 1 to 8.
    ''' </summary>
    Private Sub task_buttTech_Click(sender As Object, e As EventArgs)
        lvTask.Items(0).Checked = False
        lvTask.Items(1).Checked = True
        lvTask.Items(2).Checked = True
        lvTask.Items(3).Checked = True
        lvTask.Items(4).Checked = True
        lvTask.Items(5).Checked = True
        lvTask.Items(6).Checked = True
        lvTask.Items(7).Checked = True
        lvTask.Items(8).Checked = True
        lvTask.Items(9).Checked = False
        lvTask.Items(10).Checked = False
        lvTask.Items(11).Checked = False
        lvTask.Items(12).Checked = False
        lvTask.Items(13).Checked = False
        lvTask.Items(14).Checked = False
        lvTask.Items(15).Checked = False
    End Sub

    ''' <summary>
    ''' Checks box 8 only.
    ''' </summary>
    Private Sub task_buttLocksmith_Click(sender As Object, e As EventArgs)
        lvTask.Items(0).Checked = False
        lvTask.Items(1).Checked = False
        lvTask.Items(2).Checked = False
        lvTask.Items(3).Checked = False
        lvTask.Items(4).Checked = False
        lvTask.Items(5).Checked = False
        lvTask.Items(6).Checked = False
        lvTask.Items(7).Checked = False
        lvTask.Items(8).Checked = True
        lvTask.Items(9).Checked = False
        lvTask.Items(10).Checked = False
        lvTask.Items(11).Checked = False
        lvTask.Items(12).Checked = False
        lvTask.Items(13).Checked = False
        lvTask.Items(14).Checked = False
        lvTask.Items(15).Checked = False
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub HideToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Resize_Click()
    End Sub

    ''' <summary>
    ''' ReDim tVoid(0) in tsPullRequest_Click resets this array to a single element before each pull
    ''' request.
    ''' </summary>
    Private tVoid() As strucBilling

    ''' <summary>
    ''' Clears the grid and sends one request, built as the fixed prefix "04110" followed by a
    ''' location count and names, each ending in "&lt;".
    ''' </summary>
    Private Sub tsPullRequest_Click(sender As Object, e As EventArgs)

        ReDim tVoid(0)

        ' Within this method, the item is enabled again only when the location lookup fails.
        tsPullRequest.Enabled = False

        lblSearch.Text = "Pulling requested calls"

        gxData.ClearItems()
        cbHoldValues.Checked = False

        Dim str As String = ""

        If cmbLocation.Text = "*ALL*" Then
            Dim i As Integer
            For i = 1 To Locs.Location.GetUpperBound(0)
                str = str & Locs.Location(i).Loc_Name & "<"
            Next i
            str = Locs.Location.GetUpperBound(0) & "<" & str
        Else
            Dim tLoc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocation.Text)
            ' If the combo text matches no location, nothing is sent and the menu item is enabled
            ' again. The grid has already been cleared by this point.
            If IsNothing(tLoc) Then
                tsPullRequest.Enabled = True
                Exit Sub
            End If

            ' A single location is sent as a count of 1 followed by its short name, for example
            ' "1<A<".
            str = 1 & "<" & tLoc.Loc_Name & "<"
        End If

        TCP_Con.Send_Data("04110" & str)
    End Sub

    ''' <summary>
    ''' Returns a billing code, and the order of the checks decides which code wins. An EDU task
    ''' gives 8. Then a dispatcher name containing "input" gives 4. Then forced-self gives 3, or 0
    ''' for a quote whose completed and dispatched times are equal. ETA.REQ, CANCEL and MSG in the
    ''' task give 6, 7 and 5. Only then does the status pick a code from the locksmith range (50 and
    ''' up) or the other range (20 and up).
    ''' </summary>
    Private Function LiveCall__Billing_Fetch(ByVal sTask As String, ByVal oForce_Self As Boolean, ByVal sDispatched_By As String, ByVal oStatus As Pulsar_Call_Screen.Call_Status, ByVal sExtra_Notes As String, ByVal DT_Completed As DateTime, ByVal DT_Dispatched As DateTime) As Integer
        ' Any task that contains PICK, in any letter case, also counts as locksmith. The ToUpper
        ' and ToLower calls mean sTask and sDispatched_By must not be Nothing.
        Dim tmpLocksmith As Boolean = Task_Is_Locksmith(sTask)
        If tmpLocksmith = False And sTask.ToUpper.Contains("PICK") = True Then tmpLocksmith = True

        Dim tmpBilling As Integer
        ' Task matches ignore letter case because the task is uppercased, but the note markers
        ' checked further down must match in case exactly.
        If sTask.ToUpper.Contains("EDU") Then
            tmpBilling = 8
        ElseIf sDispatched_By.ToLower.Contains("input") Then
            tmpBilling = 4
        ElseIf oForce_Self = True Then
            If oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                If DT_Completed <> DT_Dispatched Then
                    tmpBilling = 3
                Else
                    tmpBilling = 0
                End If
            Else
                tmpBilling = 3
            End If

        ElseIf sTask.ToUpper.Contains("ETA.REQ") Then
            tmpBilling = 6
        ElseIf sTask.ToUpper.Contains("CANCEL") Then
            tmpBilling = 7
        ElseIf sTask.ToUpper.Contains("MSG") Then
            tmpBilling = 5
        ElseIf tmpLocksmith = True Then
            ' For example, a task containing "PICK" that matches none of the earlier tests and has
            ' status Canceled gets 51. The same call on a non-locksmith task gets 21. Each
            ' locksmith code is 30 above the matching non-locksmith code.
            If oStatus = Pulsar_Call_Screen.Call_Status.Completed Then
                tmpBilling = 50

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Canceled Then
                tmpBilling = 51

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.GOA Then
                tmpBilling = 52

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Void Then
                tmpBilling = 53

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                ' Empty notes give the same code as the OTHER marker or no marker at all. When the
                ' notes hold more than one marker, the first match in this list decides. "(PRICE
                ' OR ETA-QUOTE)" does not contain "(ETA-QUOTE)" with its opening bracket, so it
                ' reaches its own branch.
                If sExtra_Notes = "" Then
                    tmpBilling = 61

                ElseIf sExtra_Notes.Contains("(PRICE-QUOTE)") = True Then
                    tmpBilling = 56
                ElseIf sExtra_Notes.Contains("(ETA-QUOTE)") = True Then
                    tmpBilling = 54
                ElseIf sExtra_Notes.Contains("(NO SERVICE-QUOTE)") = True Then
                    tmpBilling = 58
                ElseIf sExtra_Notes.Contains("(NO TECH-QUOTE)") = True Then
                    tmpBilling = 57
                ElseIf sExtra_Notes.Contains("(NO COVERAGE-QUOTE)") = True Then
                    tmpBilling = 59
                ElseIf sExtra_Notes.Contains("(PRICE OR ETA-QUOTE)") = True Then
                    tmpBilling = 55
                ElseIf sExtra_Notes.Contains("(DISCONNECTED-QUOTE)") = True Then
                    tmpBilling = 60
                ElseIf sExtra_Notes.Contains("(OTHER-QUOTE)") = True Then
                    tmpBilling = 61
                Else
                    tmpBilling = 61
                End If
            Else
                ' Any status other than Completed, Canceled, GOA, Void or Quote ends up here.
                tmpBilling = 100 'WTF is this?
            End If

        ElseIf Not tmpLocksmith Then
            If oStatus = Pulsar_Call_Screen.Call_Status.Completed Then
                tmpBilling = 20

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Canceled Then
                tmpBilling = 21

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.GOA Then
                tmpBilling = 22

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Void Then
                tmpBilling = 23

            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                If sExtra_Notes = "" Then
                    tmpBilling = 31

                ElseIf sExtra_Notes.Contains("(PRICE-QUOTE)") = True Then
                    tmpBilling = 26
                ElseIf sExtra_Notes.Contains("(ETA-QUOTE)") = True Then
                    tmpBilling = 24
                ElseIf sExtra_Notes.Contains("(NO SERVICE-QUOTE)") = True Then
                    tmpBilling = 28
                ElseIf sExtra_Notes.Contains("(NO TECH-QUOTE)") = True Then
                    tmpBilling = 27
                ElseIf sExtra_Notes.Contains("(NO COVERAGE-QUOTE)") = True Then
                    tmpBilling = 29
                ElseIf sExtra_Notes.Contains("(PRICE OR ETA-QUOTE)") = True Then
                    tmpBilling = 25
                ElseIf sExtra_Notes.Contains("(DISCONNECTED-QUOTE)") = True Then
                    tmpBilling = 30
                ElseIf sExtra_Notes.Contains("(OTHER-QUOTE)") = True Then
                    tmpBilling = 31
                Else
                    tmpBilling = 31
                End If
            Else
                tmpBilling = 100 'WTF is this?
            End If
        End If

        Return tmpBilling
    End Function

    Private Sub Set_Me(ByVal s As String)
        Text = s
    End Sub


    ''' <summary>
    ''' Shows or hides the column chooser grid each time the button is clicked.
    ''' </summary>
    Private Sub buttColumns_Click(sender As Object, e As EventArgs)
        gxColumns.Visible = Not gxColumns.Visible
    End Sub

    Private Sub gxColumns_CellValueChanged(sender As Object, e As ColumnActionEventArgs)
        buttSaveOrder.Enabled = True
    End Sub

    ''' <summary>
    ''' A checked row in the column chooser hides the gxData column named in its "Column" cell, and
    ''' an unchecked row shows it. Checking the header box hides every data column, and unchecking
    ''' it shows every one.
    ''' </summary>
    Private Sub gxColumns_RowCheckStateChanged(sender As Object, e As RowCheckStateChangeEventArgs)
        If e.ChangeType = CheckStateChangeType.RowChange Then
            Dim cell As GridEXCell = e.Row.Cells("Column")
            gxData.RootTable.Columns(cell.Value).Visible = IIf(e.CheckState = RowCheckState.Unchecked, True, False)
        ElseIf e.ChangeType = CheckStateChangeType.HeaderChange Then
            If e.CheckState = RowCheckState.Unchecked Then
                For Each column As GridEXColumn In gxData.RootTable.Columns
                    column.Visible = True
                Next
            ElseIf e.CheckState = RowCheckState.Checked Then
                For Each column As GridEXColumn In gxData.RootTable.Columns
                    column.Visible = False
                Next
            End If
        End If
    End Sub

    Private Sub gxData_AddingRecord(sender As Object, e As CancelEventArgs)

    End Sub

    Private Sub gxData_CellUpdated(sender As Object, e As ColumnActionEventArgs)

    End Sub

    ''' <summary>
    ''' Runs for each row as the grid draws it. Record rows get a style looked up by status name, so
    ''' gxData.FormatStyles must have the keys "complete", "cancel", "goa", "quote" and "void".
    ''' </summary>
    Private Sub gxData_FormattingRow(sender As Object, e As RowLoadEventArgs)

        If e.Row.RowType = RowType.Record Then
            'Color some rows based on what call status they are at
            Dim tmpStatus As String = ""
            ' Errors while reading the Status cell are ignored, for example when no such column is
            ' present, and the row keeps its default style.
            Try
                If e.Row.Cells("Status").Text = "Completed" Then
                    tmpStatus = "complete"
                ElseIf e.Row.Cells("Status").Text = "Canceled" Then
                    tmpStatus = "cancel"
                ElseIf e.Row.Cells("Status").Text = "GOA" Then
                    tmpStatus = "goa"
                ElseIf e.Row.Cells("Status").Text = "Quote" Then
                    tmpStatus = "quote"
                ElseIf e.Row.Cells("Status").Text = "Void" Then
                    tmpStatus = "void"
                End If
            Catch ex As Exception
            End Try

            ' A status outside the five names leaves tmpStatus empty, so the row keeps its default
            ' style.
            If Not String.IsNullOrEmpty(tmpStatus) Then
                e.Row.RowStyle = gxData.FormatStyles(tmpStatus)
            End If
        End If

        'When the search is NOT in prog, do stuff. Mostly just the counts of groups to the end of groups
        If Not Search_In_Progress Then


            ' Group totals are added only once the search is no longer running.
            If e.Row.RowType = RowType.GroupHeader Then
                If e.Row.GroupCaption.Contains("(total") = True Then
                    ' Removes any earlier total before adding the current one, so repeated
                    ' formatting never stacks suffixes. For example, "Status: Completed    (total
                    ' 3)" becomes "Status: Completed    (total 5)" when the group now holds five
                    ' records.
                    e.Row.GroupCaption = e.Row.GroupCaption.Substring(0, e.Row.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & e.Row.GetRecordCount & ")"
                Else
                    e.Row.GroupCaption &= "    (total " & e.Row.GetRecordCount & ")"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three view buttons switch the same grid between table, card and single-card layouts.
    ''' </summary>
    Private Sub buttView_Table_Click(sender As Object, e As EventArgs)
        gxData.View = Janus.Windows.GridEX.View.TableView
    End Sub

    Private Sub buttView_Card_Click(sender As Object, e As EventArgs)
        gxData.View = Janus.Windows.GridEX.View.CardView
    End Sub

    Private Sub buttView_SCard_Click(sender As Object, e As EventArgs)
        gxData.View = Janus.Windows.GridEX.View.SingleCard
    End Sub

    ''' <summary>
    ''' After the grouping changes, walks every row and refreshes the group header totals with the
    ''' same strip-and-append rule used in gxData_FormattingRow. Headers with an empty caption are
    ''' skipped.
    ''' </summary>
    Private Sub gxData_GroupsChanged(sender As Object, e As GroupsChangedEventArgs)
        For Each row As GridEXRow In gxData.GetRows
            If row.RowType = RowType.GroupHeader Then
                If row.GroupCaption <> "" Then
                    If row.GroupCaption.Contains("(total") = True Then
                        row.GroupCaption = row.GroupCaption.Substring(0, row.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & row.GetRecordCount & ")"
                    Else
                        row.GroupCaption &= "    (total " & row.GetRecordCount & ")"
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Groups on the two date columns are set to day intervals, so calls from the same day fall
    ''' into one group whatever their time of day.
    ''' </summary>
    Private Sub gxData_GroupsChanging(sender As Object, e As GroupsChangingEventArgs)
        If e.Group.Column.Key = "Date Disp" Then
            e.Group.GroupInterval = GroupInterval.Day
        ElseIf e.Group.Column.Key = "Date Closed" Then
            e.Group.GroupInterval = GroupInterval.Day
        End If

    End Sub
End Class

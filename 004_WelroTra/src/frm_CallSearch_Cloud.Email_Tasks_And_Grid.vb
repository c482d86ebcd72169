' Backs a call-search form. It builds a plain-text report of the selected call, resets the search
' criteria, runs the column chooser and the task-filter panel, maps a call's task, dispatcher,
' status and notes to an integer billing code, and formats the GridEX results grid. The task
' filter is kept in Selected_Task as a 17-character string of "1"/"0" flags, one per lvTask item,
' where an empty string means no filter. buttTask_Click reads that string into the checkboxes, the
' preset buttons only change the checkboxes, task_buttAccept_Click writes the string back, and
' get_sTask turns it into readable names. lvTask must therefore hold at least 17 items.
Imports System.Drawing
Imports Janus.Windows.GridEX
Imports Janus
Imports Janus.Windows
Imports Newtonsoft.Json.Linq
Partial Public Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

#Region "General"

    ''' <summary>
    ''' Builds the report from Selected_Call's fields, headed "Closed Call" and the current local
    ''' time from Now. Sections are separated by two extra newlines. The status is turned into text
    ''' through Gen.Gen.GetStatus, and the event log and quote breakdown go in as multi-line blocks
    ''' under their labels.
    ''' </summary>
    Private Function Build_Email() As String
        With Selected_Call
            Dim mTXT As String = "Closed Call " & Now & vbNewLine & vbNewLine
            mTXT = mTXT & "Call ID: " & .Call_ID_New__PHASEOUT & vbNewLine
            mTXT = mTXT & "-Customer Information-" & vbNewLine
            mTXT = mTXT & "Customer Name: " & .Cus_Name & vbNewLine
            mTXT = mTXT & "Address: " & .Address & vbNewLine
            mTXT = mTXT & "Cross: " & .Add_Cross & vbNewLine
            mTXT = mTXT & "Zipcode: " & .Customer_ZipCode & vbNewLine
            mTXT = mTXT & "Business: " & .Business & vbNewLine
            mTXT = mTXT & "Zone: " & .Selected_Zone & vbNewLine
            mTXT = mTXT & "Location: " & .Loc & vbNewLine
            mTXT = mTXT & "Area: " & .LocCity & vbNewLine
            mTXT = mTXT & "MeetAt: " & .MeetAt & vbNewLine
            mTXT = mTXT & "Call Back: " & .Phone_CallBack & vbNewLine
            mTXT = mTXT & "Caller ID: " & .Phone_CallID & vbNewLine
            mTXT = mTXT & "Referral: " & .Referral & vbNewLine
            mTXT = mTXT & "Extra Info: " & .Extra_Notes & vbNewLine & vbNewLine
            mTXT = mTXT & "Cancelled Reason: " & .Cancel_Reason & vbNewLine & vbNewLine & vbNewLine

            mTXT = mTXT & "-Car and Service Information-" & vbNewLine
            mTXT = mTXT & "Car Model: " & .Car_Model & vbNewLine
            mTXT = mTXT & "Car Make: " & .Car_Make & vbNewLine
            mTXT = mTXT & "Car Year: " & .Car_Year & vbNewLine
            mTXT = mTXT & "Car Color: " & .Car_Color & vbNewLine
            mTXT = mTXT & "Service: " & .Task & vbNewLine
            mTXT = mTXT & "ETA Given: " & .ETA_Given & vbNewLine
            mTXT = mTXT & "Price Quoted: " & .Price_Quoted & vbNewLine & vbNewLine & vbNewLine

            mTXT = mTXT & "-Account Information-" & vbNewLine
            mTXT = mTXT & "Account: " & .RCName & vbNewLine
            mTXT = mTXT & "Mem #: " & .RCMem & vbNewLine
            mTXT = mTXT & "PO #: " & .RCPO & vbNewLine & vbNewLine & vbNewLine

            mTXT = mTXT & "-Tech and Call Information-" & vbNewLine
            mTXT = mTXT & "Tech on Call: " & .Tech_Direct & vbNewLine
            mTXT = mTXT & "Call Taken Length: " & .Dispatched_By_Length & "seconds" & vbNewLine
            mTXT = mTXT & "Call Status: " & Gen.Gen.GetStatus(.Status) & vbNewLine
            mTXT = mTXT & "Dispatched By: " & .Dispatched_By & vbNewLine
            mTXT = mTXT & "Dispatched Closed: " & .Disp_Closed & vbNewLine
            mTXT = mTXT & "Event Log:" & vbNewLine & .EventLog & vbNewLine & vbNewLine
            mTXT = mTXT & "Quote Breakdown:" & vbNewLine & .Quote_Breakdown & vbNewLine & vbNewLine

            Return mTXT

        End With

    End Function

    Private Sub frm_CallSearch_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

    End Sub
    ''' <summary>
    ''' The menu item's caption doubles as the toggle state. Any caption other than exactly "Hide
    ''' Criteria" takes the Else branch, which shows the criteria panel again.
    ''' </summary>
    Private Sub Resize_Click()
        If HideToolStripMenuItem.Text = "Hide Criteria" Then
            Me.SplitContainer1.Panel1Collapsed = True
            Me.HideToolStripMenuItem.Text = "Show Criteria"
        Else
            Me.SplitContainer1.Panel1Collapsed = False
            Me.HideToolStripMenuItem.Text = "Hide Criteria"

        End If
    End Sub
    Private Sub lvResults_SelectedIndexChanged(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Turns report mode off and refreshes it before resetting the criteria. Clearing Selected_Task
    ''' and showing "*ALL*" on buttTask follows the rule that an empty flag string means every task.
    ''' </summary>
    Private Sub buttClear_Click(sender As Object, e As System.EventArgs) Handles buttClear.Click
        ReportModeToolStripMenuItem.Checked = False
        Report_Mode__Refresh()

        Me.cbTimeRange.Checked = False

        Me.txtDispatched_By.Text = ""
        Me.cmbCenter.Text = ""
        Me.txtCallType.Text = ""
        Me.cmbReferrals.Text = ""
        Me.cmbBilling.Text = "*ALL*"
        Me.txtTechID.Text = ""
        Selected_Task = ""
        Me.buttTask.Text = "*ALL*"
        Me.txtInvoice.Text = ""
        Me.cmbStatus.Text = "*ALL*"
        Me.txtCallID.Text = ""
        Me.cmbAccounts.Text = ""
        Me.txtAccMem.Text = ""
        Me.txtAccPO.Text = ""
        Me.txtCarYear.Text = ""
        Me.txtCarMake.Text = ""
        Me.txtCarModel.Text = ""
        Me.cbOverETA.Checked = False
        Me.txtCustomerName.Text = ""
        Me.txtAddress.Text = ""
        Me.txtBusiness.Text = ""
        Me.txtAreaCode.Text = ""
        Me.txtPrefix.Text = ""
        Me.txtPrime.Text = ""
        Me.cbConfirmed.Checked = False
    End Sub

    ''' <summary>
    ''' Enter in the call ID box runs the search through PerformClick, so the same code path runs as
    ''' for a mouse click on buttSearch.
    ''' </summary>
    Private Sub txtCallID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCallID.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.buttSearch.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-search shortcut as the call ID box, for the free-text box.
    ''' </summary>
    Private Sub txtEverything_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtEverything.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.buttSearch.PerformClick()
        End If
    End Sub


#End Region


#Region "Fields"
    ''' <summary>
    ''' Rebuilds the column setup first, then redraws the already pulled calls (Pulled_Calls) with
    ''' it, so applying a new field choice needs no new query.
    ''' </summary>
    Private Sub buttChangeCols_Click(sender As System.Object, e As System.EventArgs) Handles buttChangeCols.Click
        Setup_Columns()
        Refresh_CallList(Pulled_Calls)
        pFields.Visible = False
    End Sub
    Private Sub buttCancel_Click(sender As System.Object, e As System.EventArgs) Handles buttCancel.Click
        pFields.Visible = False
    End Sub
    ''' <summary>
    ''' Checks every entry in the field list. Button3 below does the reverse.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        For Each Rec As ListViewItem In lvFields.Items
            Rec.Checked = True
        Next
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        For Each Rec As ListViewItem In lvFields.Items
            Rec.Checked = False
        Next
    End Sub
    Private Sub buttFields_Click(sender As System.Object, e As System.EventArgs)
        pFields.Visible = True
    End Sub
#End Region


#Region "Task"

    ''' <summary>
    ''' Loads the saved filter into the checkboxes before showing the panel. An empty filter checks
    ''' everything. A 17-flag string sets item i from character i, so "10000000000000001" checks
    ''' only items 0 and 16. A string of any other length leaves the checkboxes as they were.
    ''' </summary>
    Private Sub buttTask_Click(sender As System.Object, e As System.EventArgs) Handles buttTask.Click
        If Selected_Task = "" Then
            For Each rec As ListViewItem In lvTask.Items
                rec.Checked = True
            Next
        ElseIf Selected_Task.Length = 17 Then
            For i As Integer = 0 To 16
                If Selected_Task.Substring(i, 1) = "1" Then
                    lvTask.Items.Item(i).Checked = True
                Else
                    lvTask.Items.Item(i).Checked = False
                End If
            Next
        End If
        pTask.Visible = True
        pTask.BringToFront()
        Refresh_Selected_Terms()
    End Sub
    ''' <summary>
    ''' Returns the names of the flagged tasks joined by ", ", or "" when there is no filter. For
    ''' example, flags "101" followed by fourteen zeros give "A, C" when items 0 and 2 are named A
    ''' and C. A string that is not 17 long also yields "".
    ''' </summary>
    Private Function get_sTask() As String
        Dim mTXT As String = ""

        If Selected_Task = "" Then
            Return mTXT
        End If

        If Selected_Task.Length = 17 Then
            For i As Integer = 0 To 16
                If Selected_Task.Substring(i, 1) = "1" Then
                    mTXT = mTXT & lvTask.Items(i).Text & ", "
                Else

                End If
            Next
        End If

        ' Removes the trailing ", " left by the loop. The guard avoids a negative length when
        ' nothing was flagged.
        If Not String.IsNullOrEmpty(mTXT) Then
            mTXT = mTXT.Substring(0, mTXT.Length - 2).Trim
        End If
        Return mTXT
    End Function
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles task_buttCancel.Click
        Me.pTask.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds Selected_Task from the checkboxes of items 0 to 16 and puts the checked names,
    ''' joined by commas, into the button's tooltip. When no box is checked, the flag string is all
    ''' zeros and the button reads "Mixed".
    ''' </summary>
    Private Sub task_buttAccept_Click(sender As System.Object, e As System.EventArgs) Handles task_buttAccept.Click
        Dim OUT As String = ""
        Selected_Task = ""
        For i = 0 To 16
            If lvTask.Items(i).Checked = True Then
                Selected_Task += "1"
                OUT = OUT & lvTask.Items(i).Text & ","
            Else
                Selected_Task += "0"
            End If
        Next

        If OUT <> "" Then
            OUT = OUT.Substring(0, OUT.Length - 1)
        End If
        Me.ToolTip1.SetToolTip(Me.buttTask, OUT)


        If OUT = "11111111111111111" Then
            buttTask.Text = "*ALL*"
        Else
            ' When every item is checked, the flag string is collapsed back to "" so later code
            ' treats it as no task filter at all, matching what buttClear_Click sets.
            If Me.lvTask.CheckedItems.Count = Me.lvTask.Items.Count Then
                Selected_Task = ""
                Me.buttTask.Text = "*ALL*"
            Else
                Me.buttTask.Text = "Mixed"
            End If

        End If

        Me.pTask.Visible = False
        Me.Refresh_Selected_Terms()
    End Sub
    ''' <summary>
    ''' Each preset button below only sets the checkboxes. Selected_Task does not change until
    ''' Accept is pressed, so leaving with Cancel discards the preset. This one checks all 17 items.
    ''' </summary>
    Private Sub task_buttAllService_Click(sender As System.Object, e As System.EventArgs) Handles task_buttAllService.Click
        lvTask.Items.Item(0).Checked = True
        lvTask.Items.Item(1).Checked = True
        lvTask.Items.Item(2).Checked = True
        lvTask.Items.Item(3).Checked = True
        lvTask.Items.Item(4).Checked = True
        lvTask.Items.Item(5).Checked = True
        lvTask.Items.Item(6).Checked = True
        lvTask.Items.Item(7).Checked = True

        lvTask.Items.Item(8).Checked = True
        lvTask.Items.Item(9).Checked = True
        lvTask.Items.Item(10).Checked = True
        lvTask.Items.Item(11).Checked = True
        lvTask.Items.Item(12).Checked = True
        lvTask.Items.Item(13).Checked = True
        lvTask.Items.Item(14).Checked = True
        lvTask.Items.Item(15).Checked = True
        lvTask.Items.Item(16).Checked = True
    End Sub
    ''' <summary>
    ''' Unchecks all 17 items. Accepting this afterwards stores seventeen "0" flags and not "".
    ''' </summary>
    Private Sub task_buttClear_Click(sender As System.Object, e As System.EventArgs) Handles task_buttClear.Click
        For i As Integer = 0 To 16
            lvTask.Items(i).Checked = False
        Next
    End Sub
    ''' <summary>
    ''' Preset that checks only items 9, 10 and 11.
    ''' </summary>
    Private Sub task_buttNonService_Click(sender As System.Object, e As System.EventArgs) Handles task_buttNonService.Click

        lvTask.Items.Item(0).Checked = False
        lvTask.Items.Item(1).Checked = False
        lvTask.Items.Item(2).Checked = False
        lvTask.Items.Item(3).Checked = False
        lvTask.Items.Item(4).Checked = False
        lvTask.Items.Item(5).Checked = False
        lvTask.Items.Item(6).Checked = False
        lvTask.Items.Item(7).Checked = False

        lvTask.Items.Item(8).Checked = False
        lvTask.Items.Item(9).Checked = True
        lvTask.Items.Item(10).Checked = True
        lvTask.Items.Item(11).Checked = True
        lvTask.Items.Item(12).Checked = False
        lvTask.Items.Item(13).Checked = False
        lvTask.Items.Item(14).Checked = False
        lvTask.Items.Item(15).Checked = False
        lvTask.Items.Item(16).Checked = False

    End Sub
    ''' <summary>
    ''' Preset that checks only items 7 and 8.
    ''' </summary>
    Private Sub task_buttPickLS_Click(sender As System.Object, e As System.EventArgs) Handles task_buttPickLS.Click
        lvTask.Items.Item(0).Checked = False
        lvTask.Items.Item(1).Checked = False
        lvTask.Items.Item(2).Checked = False
        lvTask.Items.Item(3).Checked = False
        lvTask.Items.Item(4).Checked = False
        lvTask.Items.Item(5).Checked = False
        lvTask.Items.Item(6).Checked = False
        lvTask.Items.Item(7).Checked = True

        lvTask.Items.Item(8).Checked = True
        lvTask.Items.Item(9).Checked = False
        lvTask.Items.Item(10).Checked = False
        lvTask.Items.Item(11).Checked = False
        lvTask.Items.Item(12).Checked = False
        lvTask.Items.Item(13).Checked = False
        lvTask.Items.Item(14).Checked = False
        lvTask.Items.Item(15).Checked = False
        lvTask.Items.Item(16).Checked = False
    End Sub
    ''' <summary>
    ''' Preset that checks items 0 to 7 and item 16.
    ''' </summary>
    Private Sub task_buttTech_Click(sender As System.Object, e As System.EventArgs) Handles task_buttTech.Click
        lvTask.Items.Item(0).Checked = True
        lvTask.Items.Item(1).Checked = True
        lvTask.Items.Item(2).Checked = True
        lvTask.Items.Item(3).Checked = True
        lvTask.Items.Item(4).Checked = True
        lvTask.Items.Item(5).Checked = True
        lvTask.Items.Item(6).Checked = True
        lvTask.Items.Item(7).Checked = True

        lvTask.Items.Item(8).Checked = False
        lvTask.Items.Item(9).Checked = False
        lvTask.Items.Item(10).Checked = False
        lvTask.Items.Item(11).Checked = False
        lvTask.Items.Item(12).Checked = False
        lvTask.Items.Item(13).Checked = False
        lvTask.Items.Item(14).Checked = False
        lvTask.Items.Item(15).Checked = False

        lvTask.Items.Item(16).Checked = True
    End Sub
    ''' <summary>
    ''' Preset that checks only item 8.
    ''' </summary>
    Private Sub task_buttLocksmith_Click(sender As System.Object, e As System.EventArgs) Handles task_buttLocksmith.Click
        lvTask.Items.Item(0).Checked = False
        lvTask.Items.Item(1).Checked = False
        lvTask.Items.Item(2).Checked = False
        lvTask.Items.Item(3).Checked = False
        lvTask.Items.Item(4).Checked = False
        lvTask.Items.Item(5).Checked = False
        lvTask.Items.Item(6).Checked = False
        lvTask.Items.Item(7).Checked = False

        lvTask.Items.Item(8).Checked = True
        lvTask.Items.Item(9).Checked = False
        lvTask.Items.Item(10).Checked = False
        lvTask.Items.Item(11).Checked = False
        lvTask.Items.Item(12).Checked = False
        lvTask.Items.Item(13).Checked = False
        lvTask.Items.Item(14).Checked = False
        lvTask.Items.Item(15).Checked = False
        lvTask.Items.Item(16).Checked = False
    End Sub

#End Region

    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HideToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Resize_Click()
    End Sub

    ''' <summary>
    ''' Clears the grid and disables the pull button while calls are fetched, and resets tVoid to a
    ''' single slot.
    ''' </summary>
    Private Sub tsPullRequest_Click(sender As System.Object, e As System.EventArgs) Handles tsPullRequest.Click

        ReDim tVoid(0)

        tsPullRequest.Enabled = False
        lblSearch.Text = "Pulling requested calls"


        gxData.ClearItems()

        cbHoldValues.Checked = False


        Dim LIST As String = ""
        ' LIST is a count, then names, each ended by "<". For "*ALL*" it walks Locs.Location from
        ' index 1, so slot 0 is skipped. Two locations A and B give "2<A<B<". A single named
        ' location gives "1<name<", and an unknown name leaves LIST empty.
        If Me.cmbLocation.Text = "*ALL*" Then
            For i = 1 To Locs.Location.GetUpperBound(0)
                LIST = LIST & Locs.Location(i).Loc_Name & "<"
            Next
            LIST = Locs.Location.GetUpperBound(0) & "<" & LIST
        Else
            Dim mLoc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location__By_FullName(Me.cmbLocation.Text)
            If IsNothing(mLoc) = False Then
                LIST = 1 & "<" & mLoc.Loc_Name & "<"
            End If
        End If



    End Sub

#Region "Billing"
    ''' <summary>
    ''' Picks a billing code by precedence, and the first match wins: task contains "EDU" gives 8,
    ''' dispatcher contains "input" gives 4, a forced self-dispatch gives 3 or 0, then task text
    ''' "ETA.REQ" gives 6, "CANCEL" gives 7 and "MSG" gives 5. Only after these does the status
    ''' decide, in the 50s for locksmith work and the 20s otherwise. Task matches ignore case and
    ''' hit anywhere in the text. sTask and sDispatched_By must not be Nothing, because ToUpper and
    ''' ToLower are called on them.
    ''' </summary>
    Private Function LiveCall__Billing_Fetch(sTask As String, oForce_Self As Boolean, sDispatched_By As String, oStatus As Pulsar_Call_Screen.Call_Status, sExtra_Notes As String, DT_Completed As DateTime, DT_Dispatched As DateTime) As Integer
        ' A task also counts as locksmith work when its text contains "PICK", even if
        ' Task_Is_Locksmith says no.
        Dim iLocksmith As Boolean = Task_Is_Locksmith(sTask)

        If iLocksmith = False And sTask.ToUpper.Contains("PICK") = True Then
            iLocksmith = True
        End If


        If sTask.ToUpper.Contains("EDU") = True Then Return 8

        If sDispatched_By.ToLower.Contains("input") = True Then Return 4

        ' A forced self-dispatch returns 0 only for a Quote whose completed and dispatched times
        ' are identical. Any other status, or a Quote with differing times, returns 3.
        If oForce_Self = True Then
            'Dispatched by self is the only one that sets it as status as quote.
            If oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                If DT_Completed <> DT_Dispatched Then
                    Return 3
                Else
                    Return 0
                End If
            Else
                Return 3
            End If

        End If


        If sTask.ToUpper.Contains("ETA.REQ") = True Then Return 6


        If sTask.ToUpper.Contains("CANCEL") = True Then Return 7

        If sTask.ToUpper.Contains("MSG") = True Then
            Return 5
        End If

#Region "LockSmith"

        ' Every locksmith code is the matching non-locksmith code plus 30, for example Completed
        ' gives 50 against 20. Statuses other than the five listed give 100 in both branches, so
        ' the function always returns.
        If iLocksmith = True Then
            If oStatus = Pulsar_Call_Screen.Call_Status.Completed Then
                Return 50
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Canceled Then
                Return 51
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.GOA Then
                Return 52
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Void Then
                Return 53
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                ' Notes are matched case-sensitively in this order. In VB, a Nothing string
                ' compares equal to "", so missing notes fall to the "other" code 61, the same as
                ' unmatched text. For example, notes "(ETA-QUOTE) customer declined" give 54.
                If sExtra_Notes = "" Then
                    Return 61
                ElseIf sExtra_Notes.Contains("(PRICE-QUOTE)") = True Then
                    Return 56
                ElseIf sExtra_Notes.Contains("(ETA-QUOTE)") = True Then
                    Return 54
                ElseIf sExtra_Notes.Contains("(NO SERVICE-QUOTE)") = True Then
                    Return 58
                ElseIf sExtra_Notes.Contains("(NO TECH-QUOTE)") = True Then
                    Return 57
                ElseIf sExtra_Notes.Contains("(NO COVERAGE-QUOTE)") = True Then
                    Return 59
                ElseIf sExtra_Notes.Contains("(PRICE OR ETA-QUOTE)") = True Then
                    Return 55
                ElseIf sExtra_Notes.Contains("(DISCONNECTED-QUOTE)") = True Then
                    Return 60
                ElseIf sExtra_Notes.Contains("(OTHER-QUOTE)") = True Then
                    Return 61

                Else
                    Return 61
                End If
            Else
                Return 100
            End If
        End If
#End Region

#Region "Not Locksmith"
        If iLocksmith = False Then
            If oStatus = Pulsar_Call_Screen.Call_Status.Completed Then
                Return 20
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Canceled Then
                Return 21
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.GOA Then
                Return 22
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Void Then
                Return 23
            ElseIf oStatus = Pulsar_Call_Screen.Call_Status.Quote Then
                ' Mirrors the locksmith quote mapping: empty, "(OTHER-QUOTE)" or unmatched notes
                ' give 31, and each tagged reason gets its own code from 24 to 30.
                If sExtra_Notes = "" Then
                    Return 31
                ElseIf sExtra_Notes.Contains("(PRICE-QUOTE)") = True Then
                    Return 26
                ElseIf sExtra_Notes.Contains("(ETA-QUOTE)") = True Then
                    Return 24
                ElseIf sExtra_Notes.Contains("(NO SERVICE-QUOTE)") = True Then
                    Return 28
                ElseIf sExtra_Notes.Contains("(NO TECH-QUOTE)") = True Then
                    Return 27
                ElseIf sExtra_Notes.Contains("(NO COVERAGE-QUOTE)") = True Then
                    Return 29
                ElseIf sExtra_Notes.Contains("(PRICE OR ETA-QUOTE)") = True Then
                    Return 25
                ElseIf sExtra_Notes.Contains("(DISCONNECTED-QUOTE)") = True Then
                    Return 30
                ElseIf sExtra_Notes.Contains("(OTHER-QUOTE)") = True Then
                    Return 31
                Else
                    Return 31
                End If
            Else
                Return 100
            End If
        End If
#End Region

    End Function

#End Region

    ''' <summary>
    ''' Sets the form's title bar text.
    ''' </summary>
    Private Sub Set_Me(ByVal s As String)
        Me.Text = s

    End Sub

    Private Sub buttColumns_Click(sender As System.Object, e As System.EventArgs) Handles buttColumns.Click
        Me.gxColumns.Visible = Not Me.gxColumns.Visible
    End Sub
    ''' <summary>
    ''' Any edit in the column list enables saving the column order.
    ''' </summary>
    Private Sub gxColumns_CellValueChanged(sender As System.Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxColumns.CellValueChanged
        Me.buttSaveOrder.Enabled = True
    End Sub
    ''' <summary>
    ''' Each row of gxColumns carries, in its "Column" cell, the key of a gxData column, so checking
    ''' a row shows that column and unchecking hides it. The header checkbox shows or hides every
    ''' column at once. An indeterminate header state changes nothing.
    ''' </summary>
    Private Sub gxColumns_RowCheckStateChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowCheckStateChangeEventArgs) Handles gxColumns.RowCheckStateChanged

        If e.ChangeType = CheckStateChangeType.Cell Then
            Dim Row As GridEXRow = e.Row
            Dim gCell As GridEXCell = Row.Cells.Item("Column")
            gxData.RootTable.Columns.Item(gCell.Value).Visible = IIf(e.CheckState = RowCheckState.Checked, True, False)
        ElseIf e.ChangeType = CheckStateChangeType.Header Then
            If e.CheckState = RowCheckState.Checked Then
                For Each rec As GridEXColumn In gxData.RootTable.Columns
                    rec.Visible = True
                Next
            ElseIf e.CheckState = RowCheckState.Unchecked Then
                For Each rec As GridEXColumn In gxData.RootTable.Columns
                    rec.Visible = False
                Next
            End If
        End If

    End Sub
    Private Sub gxData_AddingRecord(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles gxData.AddingRecord


    End Sub

    Private Sub gxData_CellUpdated(sender As System.Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gxData.CellUpdated

    End Sub

    ''' <summary>
    ''' Chooses a row style by the "Status" cell text. The keys "complete", "cancel", "goa", "quote"
    ''' and "void" must exist in gxData.FormatStyles. Any exception while reading the cell is
    ''' swallowed and the row keeps the default style, as does any other status text.
    ''' </summary>
    Private Sub gxData_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxData.FormattingRow
        If e.Row.RowType = RowType.Record Then

            Dim Status As String = ""
            Try
                If e.Row.Cells.Item("Status").Text = "Completed" Then
                    Status = "complete"
                ElseIf e.Row.Cells.Item("Status").Text = "Canceled" Then
                    Status = "cancel"
                ElseIf e.Row.Cells.Item("Status").Text = "GOA" Then
                    Status = "goa"
                ElseIf e.Row.Cells.Item("Status").Text = "Quote" Then
                    Status = "quote"
                ElseIf e.Row.Cells.Item("Status").Text = "Void" Then
                    Status = "void"
                End If
            Catch ex As Exception

            End Try

            If Not String.IsNullOrEmpty(Status) Then
                e.Row.RowStyle = Me.gxData.FormatStyles(Status)
            End If

        End If

        ' Group captions are left alone while a search is running. Otherwise "    (total N)" is
        ' appended with the group's record count. An existing total is first cut off, along with
        ' the character before "(total", and trimmed, so "Completed    (total 3)" becomes
        ' "Completed    (total 5)" rather than stacking totals.
        If Search_In_Progress = False Then
            If e.Row.RowType = RowType.GroupHeader Then

                If e.Row.GroupCaption.Contains("(total") Then
                    e.Row.GroupCaption = e.Row.GroupCaption.Substring(0, e.Row.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & e.Row.GetRecordCount & ")"
                Else
                    e.Row.GroupCaption = e.Row.GroupCaption & "    (total " & e.Row.GetRecordCount & ")"
                End If
            End If
        End If

    End Sub

    Private Sub buttView_Table_Click(sender As System.Object, e As System.EventArgs) Handles buttView_Table.Click
        Me.gxData.View = Janus.Windows.GridEX.View.Table
    End Sub

    Private Sub buttView_Card_Click(sender As System.Object, e As System.EventArgs) Handles buttView_Card.Click
        Me.gxData.View = Janus.Windows.GridEX.View.CardView
    End Sub

    Private Sub buttView_SCard_Click(sender As System.Object, e As System.EventArgs) Handles buttView_SCard.Click
        Me.gxData.View = Janus.Windows.GridEX.View.SingleCard

    End Sub

    ''' <summary>
    ''' After regrouping, rewrites every group header caption with the current record count, using
    ''' the same cut-and-append rule as FormattingRow. Empty captions are skipped.
    ''' </summary>
    Private Sub gxData_GroupsChanged(sender As System.Object, e As Janus.Windows.GridEX.GroupsChangedEventArgs) Handles gxData.GroupsChanged

        Dim Row As Janus.Windows.GridEX.GridEXRow
        For Each Row In Me.gxData.GetRows

            If Row.RowType = RowType.GroupHeader Then
                If Row.GroupCaption = "" Then Continue For
                If Row.GroupCaption.Contains("(total") Then
                    Row.GroupCaption = Row.GroupCaption.Substring(0, Row.GroupCaption.IndexOf("(total") - 1).Trim & "    (total " & Row.GetRecordCount & ")"
                Else
                    Row.GroupCaption = Row.GroupCaption & "    (total " & Row.GetRecordCount & ")"
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Grouping by the "Date Disp" column buckets rows by month and year instead of by each
    ''' distinct date and time.
    ''' </summary>
    Private Sub gxData_GroupsChanging(sender As System.Object, e As Janus.Windows.GridEX.GroupsChangingEventArgs) Handles gxData.GroupsChanging

        If e.Group.Column.Key = "Date Disp" Then
            e.Group.GroupInterval = GroupInterval.DateMonthAndYear
        End If

    End Sub

End Class

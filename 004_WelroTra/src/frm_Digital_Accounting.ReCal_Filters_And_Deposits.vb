' Menu and grid handlers on the accounting form start a tech report, open calls, recalculate pay
' on the displayed invoices, filter the detail list by task and manage deposit and expense
' entries. Report requests and deposit edits are packed into string arrays and passed to
' WCF_Engine with a numeric code, so this code only gathers and formats input. Both recalculation
' menus copy every CallUID in gxDetails into a list and hand it to a background thread. That
' thread rebuilds each call, recomputes its pay and passes the new copy to Change_This_Call. New
' deposits and expenses come back through frm_Deposit_View's New_Entry event and are kept only
' when their pay period falls inside the selected range.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.Per

Partial Public Class frm_Digital_Accounting
    Inherits Form

    ''' <summary>
    ''' One handler serves both menu items: Confirmed_Only is True only when the sender's Name
    ''' matches the confirmed-calls item, and any other sender runs the all-calls report.
    ''' </summary>
    Private Sub TBAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TBAllToolStripMenuItem.Click, TBConfirmedCallsToolStripMenuItem.Click
        Dim _Tag As String = "TB: "
        Dim Confirmed_Only As Boolean = IIf(CType(sender, ToolStripItem).Name = TBConfirmedCallsToolStripMenuItem.Name, True, False)

        If IsNothing(Selected_Tech) Then
            MessageBox.Show("You must select a tech before running this report.  Report will run based on all locations assigned to that tech.", "Tech Detail", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim Location_List As String
        Dim Location_Name_List As String
        ' If the selected tech has an empty ID, the handler ends without any message.
        If Selected_Tech.ID <> "" Then
            Location_List = ""
            Location_Name_List = ""
            For Each l As Location__Detail In Locations.Loc_List
                ' A location is included only if the user has Accounting access to it and its ID
                ' string stands between "*" marks in the tech's Location string.
                If Check_My_Access(Access_Levels.Accounting, l) = True Then
                    ' For example, a tech Location of "3*7*" becomes "*3*7*". That matches ID
                    ' strings "3" and "7" but not "17", because the ID must end with "*" in the
                    ' tech's string.
                    If ("*" & Selected_Tech.Location).IndexOf("*" & l.ID_String & "*") <> -1 Then
                        ' Loc_IDs are joined with a trailing "<", giving for example "12<15<". If
                        ' no location matched, the list is empty and the report is still offered.
                        Location_List += l.Loc_ID & "<"
                        Location_Name_List += l.Loc_Name__Full & vbNewLine
                    End If
                End If
            Next
            ' The deposit question comes before the confirmation dialog, so it is asked even when
            ' the user later declines.
            Dim Include_Deposits As Boolean = IIf(MessageBox.Show("Include deposits?", "Detail", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes, True, False)

            ' Only Yes sends the request; No and Cancel both end the handler with nothing sent.
            If MessageBox.Show(IIf(Confirmed_Only, "Confirmed Calls", "All Calls") & " Detail will run on " & dtpFrom.Value & " to " & dtpTo.Value & ".  On the following locations;" & vbNewLine & vbNewLine & Location_Name_List & vbNewLine & "Continue?", "Tech Detail", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Booleans concatenate as "True" or "False", so the parameters read
                ' start*end*True* with a trailing "*".
                Dim s_Params As String = IDSS.Date_TS.SDT(Selected_Date__Start) & "*" & IDSS.Date_TS.SDT(Selected_Date__End) & "*" & Include_Deposits & "*"
                _Tag &= IIf(Confirmed_Only, "Confirmed Calls", "All Calls") & " "
                _Tag &= " Range: " & Selected_Date__Start.ToShortDateString & " - " & Selected_Date__End.ToShortDateString
                WCF_Engine.SendData(7000, WCF_Engine.Sections.Reporting, 0, My_Page_ID, {Location_List, s_Params, Confirmed_Only.ToString, _Tag}, {Selected_MA.AutoNum}, Nothing)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens a new, non-modal report chart window for the given data each time it is called; every
    ''' call creates a separate window.
    ''' </summary>
    Public Sub Show_Tech_Detail(sData As String, Title As String)

        Dim frmReports As New frm_Reports_Chart(0, frm_Reports_Chart.tReports.Tech_Detail2, sData)
        With frmReports
            .Text = Title
            .Visible = True
            .BringToFront()
        End With
    End Sub
    Private Sub AccountingCallSearchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AccountingCallSearchToolStripMenuItem1.Click
        IDSS.Core.Open_Call_Search_Cloud(True)
    End Sub
    Private Sub FetchCallByCallIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchCallByCallIDToolStripMenuItem.Click
        Try
            ' InputBox returns an empty string on Cancel, so Cancel and a blank entry both exit
            ' quietly.
            Dim _Call_ID As String = InputBox("Enter ID", String.Empty, String.Empty).Trim
            If String.IsNullOrEmpty(_Call_ID) Then Exit Sub
            ' Any text that sGuid turns into Guid.Empty is raised as "Invalid ID" and handled by
            ' the catch below.
            Dim call_ID As Guid = sGuid(_Call_ID)
            If call_ID = Guid.Empty Then Throw New Exception("Invalid ID")
            Calls.Storage.Open_Call(call_ID)
            Exit Sub
        Catch ex As Exception
            ' Every failure, including one raised while opening the call, is logged with its
            ' message and shown to the user.
            Logger.Record(ex.Message, "Fetch Call", FILE_TAG, False, "")
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The menu opens on mouse-up of any button, at the pointer position within the button.
    ''' </summary>
    Private Sub buttReCal_MouseUp(sender As Object, e As MouseEventArgs) Handles buttReCal.MouseUp
        Dim mnu As New ContextMenu
        mnu.MenuItems.Add("Pay Only", AddressOf Recal_Pay_Only)
        mnu.MenuItems.Add("Full Sweep", AddressOf ReCal)
        mnu.MenuItems.Add("-")
        mnu.MenuItems.Add("Explain These", AddressOf ReCal_Prompt)
        mnu.Show(CType(sender, Control), e.Location)

    End Sub
    Private Sub ReCal_Prompt(sender As Object, e As EventArgs)
        MessageBox.Show("Pay Only" & vbNewLine &
                        "Each job processed will have its payroll amounts reran against the selected tech's pay rates.  This can be helpful if a tech's pay needs to be changed/updated on already processed jobs." & vbNewLine & vbNewLine &
                        "Full Sweep" & vbNewLine &
                        "Each job processed will have its payroll amounts reran, missing labor amounts will be checked, rogue v7 payments cleared, missing account amounts entered, and missing tax areas added.", "ReCal")
    End Sub
    Private Sub buttReCal_Click(sender As Object, e As EventArgs) Handles buttReCal.Click
    End Sub
    ''' <summary>
    ''' The CallUIDs are read from the grid on the UI thread before the worker starts, so the worker
    ''' only sees this fixed list. ReCal_Total records how many calls are queued.
    ''' </summary>
    Private Sub ReCal()
        buttReCal.Enabled = False
        Dim Calls_To_Change As New List(Of Guid)
        For Each CR As GridEXRow In gxDetails.GetRows
            Calls_To_Change.Add(CType(CR.Cells("CallUID").Value, Guid))
        Next
        ReCal_Total = Calls_To_Change.Count
        ' Thread.Start(Object) passes the list as the worker's single parameter.
        Dim t As New Threading.Thread(AddressOf ReCal__Thread)
        t.Start(Calls_To_Change)
    End Sub
    Private Sub Recal_Pay_Only()
        buttReCal.Enabled = False
        Dim Calls_To_Change As New List(Of Guid)
        For Each CR As GridEXRow In gxDetails.GetRows
            Calls_To_Change.Add(CType(CR.Cells("CallUID").Value, Guid))
        Next
        ReCal_Total = Calls_To_Change.Count

        Dim t As New Threading.Thread(AddressOf ReCal__PayOnly__Thread)
        t.Start(Calls_To_Change)
    End Sub
    ''' <summary>
    ''' Works through the queued calls in order and skips any Guid for which get_Call returns
    ''' Nothing.
    ''' </summary>
    Private Sub ReCal__Thread(Calls_To_Change As List(Of Guid))
        Dim tGuid As Guid
        Dim tCall, New_Call As ACall__Detail
        For Each tGuid In Calls_To_Change
            tCall = get_Call(tGuid)
            If Not IsNothing(tCall) Then

                New_Call = New ACall__Detail
                New_Call.DeCompile_v2(tCall.Compile_v2, True)

                ' The pay fields are cleared before the sweep and Calculate_Pay_Pro run. No
                ' earlier pay amount survives in the new copy unless those calls set it again.
                New_Call.Pay = Nothing
                New_Call.BasePay = Nothing
                New_Call.BasePay__Proposed = Nothing

                'not all calls have been fully costed out.  need to run checks against that
                If New_Call.is_Balanced = False AndAlso New_Call.Labor = 0D Then
                    ' Labor takes Payment only when Labor_Total is also zero. The split below
                    ' reads Labor_Total after that step; for example, Labor_Total 120 with OOA 20
                    ' and HolHaz 10 puts 90 on service labor.
                    If New_Call.Labor_Total = 0D Then New_Call.Labor = New_Call.Payment

                    New_Call.LB_Service_Labor.Invoiced = New_Call.Labor_Total - (New_Call.OOA + New_Call.HolHaz)
                    New_Call.LB_OOA.Invoiced = New_Call.OOA
                    New_Call.LB_HolHaz.Invoiced = New_Call.HolHaz
                End If
                Dim Loc As Location__Detail = Locations.Get_Location(New_Call.Loc_ID)
                ' The sweep runs before pay is calculated, so Calculate_Pay_Pro sees the filled-in
                ' amounts.
                Calls__Full_Sweep(New_Call, Loc, False, False)
                Payroll.Calculate_Pay_Pro(New_Call)

                ' The rebuilt call and the original are both handed over, with the same argument
                ' 18 that the pay-only path also uses.
                Change_This_Call(New_Call, 18, tCall)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlike the full sweep, this path keeps the existing pay and labor fields on the copy and
    ''' only reruns Calculate_Pay_Pro.
    ''' </summary>
    Private Sub ReCal__PayOnly__Thread(Calls_To_Change As List(Of Guid))
        Dim tGuid As Guid
        Dim tCall, New_Call As ACall__Detail
        For Each tGuid In Calls_To_Change
            tCall = get_Call(tGuid)
            If Not IsNothing(tCall) Then
                New_Call = New ACall__Detail
                New_Call.DeCompile_v2(tCall.Compile_v2, True)

                Payroll.Calculate_Pay_Pro(New_Call)
                Change_This_Call(New_Call, 18, tCall)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Restores the button's caption and re-enables it, undoing the disabled state set when a
    ''' recalculation starts.
    ''' </summary>
    Private Sub ReCal__Finished()

        buttReCal.Text = "Recalculate Pay on Displayed Invoices"
        buttReCal.Enabled = True

    End Sub
    Private Sub ClearAllFiltersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearAllFiltersToolStripMenuItem.Click
        Filter_Check__Reset()
    End Sub
    ''' <summary>
    ''' When the task filter is on, the first checked item whose text test matches returns True, and
    ''' the tests are case-sensitive substring checks. For example, Task "Bat/Tire" with only Tire
    ''' checked fails the Battery test but passes the Tire test.
    ''' </summary>
    Private Function Filter_Check__Task(ByVal Task As String) As Boolean

        If Task_Filter_Activated = False Then
            Return True

        ElseIf CDUToolStripMenuItem.Checked AndAlso Task.Contains("CDU") Then
            Return True

        ElseIf BatteryToolStripMenuItem.Checked AndAlso Task.Contains("Bat") Then
            Return True

        ElseIf GasToolStripMenuItem.Checked AndAlso Task.Contains("Gas") Then
            Return True

        ElseIf JumpToolStripMenuItem.Checked AndAlso (Task.Contains("Jump") Or Task.Contains("JS")) Then
            Return True

        ElseIf TireToolStripMenuItem.Checked AndAlso Task.Contains("Tire") Then
            Return True

        ElseIf ResidentialLocksmithToolStripMenuItem.Checked AndAlso Task.Contains("Res.LS") Then
            Return True

        ElseIf BusinessLocksmithToolStripMenuItem.Checked AndAlso Task.Contains("Bus.LS") Then
            Return True

        ElseIf AutomotiveLocksmithToolStripMenuItem.Checked AndAlso Task.Contains("Auto.LS") Then
            Return True

        ElseIf AllLocksmithToolStripMenuItem.Checked AndAlso Task_Is_Locksmith(Task) Then
            Return True

        ElseIf PickToolStripMenuItem.Checked AndAlso Task.Contains("Pick") Then
            Return True

        ElseIf CDUBatteryGasJumpTireLockPickToolStripMenuItem.Checked Then
            If Task.Contains("Pick") Then Return True
            If Task.Contains("Bat") Then Return True
            If Task.Contains("CDU") Then Return True
            If Task.Contains("Gas") Then Return True
            If Task.Contains("Tire") Then Return True
            If Task.Contains("Jump") Or Task.Contains("JS") Then Return True

        End If

        Return False

    End Function
    ''' <summary>
    ''' Each click toggles only the item that was clicked, chosen by its display Text, and then the
    ''' filter state and detail list are refreshed.
    ''' </summary>
    Private Sub CDUToolStripMenuItem_Click(sender As ToolStripMenuItem, e As EventArgs) Handles CDUToolStripMenuItem.Click, _
        BatteryToolStripMenuItem.Click, _
        GasToolStripMenuItem.Click, _
        JumpToolStripMenuItem.Click, _
        TireToolStripMenuItem.Click, _
        AutomotiveLocksmithToolStripMenuItem.Click, _
        BusinessLocksmithToolStripMenuItem.Click, _
        ResidentialLocksmithToolStripMenuItem.Click, _
        AllLocksmithToolStripMenuItem.Click, _
        PickToolStripMenuItem.Click, _
        CDUBatteryGasJumpTireLockPickToolStripMenuItem.Click

        Select Case sender.Text
            Case "CDU" : CDUToolStripMenuItem.Checked = Not CDUToolStripMenuItem.Checked
            Case "Battery" : BatteryToolStripMenuItem.Checked = Not BatteryToolStripMenuItem.Checked
            Case "Tire" : TireToolStripMenuItem.Checked = Not TireToolStripMenuItem.Checked
            Case "Gas" : GasToolStripMenuItem.Checked = Not GasToolStripMenuItem.Checked
            Case "Jump" : JumpToolStripMenuItem.Checked = Not JumpToolStripMenuItem.Checked
            Case "Automotive Locksmith" : AutomotiveLocksmithToolStripMenuItem.Checked = Not AutomotiveLocksmithToolStripMenuItem.Checked
            Case "Business Locksmith" : BusinessLocksmithToolStripMenuItem.Checked = Not BusinessLocksmithToolStripMenuItem.Checked
            Case "Residential Locksmith" : ResidentialLocksmithToolStripMenuItem.Checked = Not ResidentialLocksmithToolStripMenuItem.Checked
            Case "All Locksmith" : AllLocksmithToolStripMenuItem.Checked = Not AllLocksmithToolStripMenuItem.Checked
            Case "Lock Pick" : PickToolStripMenuItem.Checked = Not PickToolStripMenuItem.Checked
            ' Each Case string must match the item's Text exactly; an item whose Text matches no
            ' Case is not toggled but still triggers the refresh.
            Case "CDU, Battery, Gas, Jump, Tire, Lock Pick" : CDUBatteryGasJumpTireLockPickToolStripMenuItem.Checked = Not CDUBatteryGasJumpTireLockPickToolStripMenuItem.Checked
        End Select
        Filter_Check__Refresh()
        Refresh_Detail_List(False, False)
    End Sub
    Private Sub ResetOrderOfColumnsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetOrderOfColumnsToolStripMenuItem.Click
        ' Saves an empty column order and then closes the form; nothing here reopens it.
        IDSS.Settingsx.Accounting.Column_Order = String.Empty
        IDSS.Settingsx.Mgr.Save()
        Me.Close()
    End Sub
    Private Sub NoPromptOnBalancedConfirmToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NoPromptOnBalancedConfirmToolStripMenuItem.Click
        NoPromptOnBalancedConfirmToolStripMenuItem.Checked = Not NoPromptOnBalancedConfirmToolStripMenuItem.Checked
        ' The checked state is written to settings and saved at once on every toggle.
        IDSS.Settingsx.Accounting.No_Prompt_On_Confirm = NoPromptOnBalancedConfirmToolStripMenuItem.Checked
        IDSS.Settingsx.Mgr.Save()
    End Sub

    ''' <summary>
    ''' Handles two menu items. The new deposit belongs to the selected tech, and its pay period is
    ''' derived from dtpTo's value by Get_Date__Time_reset.
    ''' </summary>
    Private Sub DepositToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DepositToolStripMenuItem.Click, ToolStripMenuItem4.Click
        If IsNothing(Selected_Tech) Then
            MessageBox.Show("No Tech Selected")
            Exit Sub
        End If

        Dim nD As New Deposit__Detail
        nD.Action_Type = Deposit__Detail.Action_Types.Deposit
        nD.DateTime_Entered = Now
        nD.Pay_Period = IDSS.Date_TS.Get_Date__Time_reset(dtpTo.Value)
        nD.Tech_ID = Selected_Tech.ID


        ' The deposit and expense handlers differ only in Action_Type and this third constructor
        ' flag, which is True here and False for expenses.
        Dim CN As New frm_Deposit_View(nD, False, True, Selected_MA)
        AddHandler CN.New_Entry, AddressOf Deposit__New_Entry
        CN.Show()
    End Sub
    ''' <summary>
    ''' The range test is inclusive at both ends, so a pay period equal to Selected_Date__End is
    ''' kept. The entry is added on the calling thread, and the grid refresh is marshalled to the UI
    ''' thread through Invoke.
    ''' </summary>
    Private Sub Deposit__New_Entry(selected_deposit As Deposit__Detail)
        If Selected_Date__Start <= selected_deposit.Pay_Period AndAlso Selected_Date__End >= selected_deposit.Pay_Period Then
            Deposit_List.Add(selected_deposit)
            Me.Invoke(New MethodInvoker(AddressOf Deposits__Refresh))
        End If
    End Sub
    Private Sub ExpenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseToolStripMenuItem.Click, ToolStripMenuItem5.Click
        If IsNothing(Selected_Tech) Then
            MessageBox.Show("Please Select a Tech")
            Exit Sub
        End If

        Dim nD As New Deposit__Detail
        nD.Action_Type = Deposit__Detail.Action_Types.Expense
        nD.DateTime_Entered = Now
        nD.Pay_Period = IDSS.Date_TS.Get_Date__Time_reset(dtpTo.Value)
        nD.Tech_ID = Selected_Tech.ID

        Dim CN As New frm_Deposit_View(nD, False, False, Selected_MA)
        AddHandler CN.New_Entry, AddressOf Deposit__New_Entry

        CN.Show()

    End Sub
    ''' <summary>
    ''' Shared by both deposit grids. A non-empty Img_ID gives the Deposit cell image 1, and
    ''' DepositType 2 or 4 turns the row light yellow. Any exception leaves the row as already
    ''' formatted.
    ''' </summary>
    Private Sub gxDeposits_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxDeposits.FormattingRow, gxDandE.FormattingRow
        If e.Row.RowType = RowType.Record Then
            Try
                If Not IsNothing(e.Row.Cells("Img_ID").Value) AndAlso Not String.IsNullOrEmpty(e.Row.Cells("Img_ID").Value) Then e.Row.Cells("Deposit").ImageIndex = 1
                If Not IsNothing(e.Row.Cells("DepositType").Value) Then
                    If e.Row.Cells("DepositType").Value = 2 Or e.Row.Cells("DepositType").Value = 4 Then '(2= Confirmed:No Image; 4= Confirmed:With Image)
                        Dim tStyle As New GridEXFormatStyle
                        tStyle.BackColor = Color.LightYellow
                        e.Row.RowStyle = tStyle
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub gxDeposits_MouseUp(sender As Object, e As MouseEventArgs) Handles gxDeposits.MouseUp, gxDandE.MouseUp
        ' Only the first selected item is used. If get_Deposit finds no entry for its ID cell, no
        ' menu appears.
        If sender.SelectedItems.Count <> 0 Then
            Dim selRow As GridEXRow = sender.SelectedItems(0).GetRow
            Dim mnu As New ContextMenu

            Dim AutoNum As Long = selRow.Cells("ID").Value
            Dim row_title As String = selRow.Cells("Deposit").Value & " " & selRow.Cells("Amount").Value
            Dim selVal As Deposit__Detail = get_Deposit(AutoNum)
            If IsNothing(selVal) Then Exit Sub

            mnu.MenuItems.Add(row_title).Enabled = False
            mnu.MenuItems.Add("-")
            ' An entry that is neither a deposit nor an expense gets no Open item, but every other
            ' action is still offered. Each action receives the Deposit__Detail through its Tag.
            If selVal.is_Deposit Then
                mnu.MenuItems.Add("Open Deposit", AddressOf menu__Deposit__Open_Img).Tag = selVal
            ElseIf selVal.is_Expense Then
                mnu.MenuItems.Add("Open Expense", AddressOf menu__Deposit__Open_Img).Tag = selVal
            End If

            mnu.MenuItems.Add("-")
            mnu.MenuItems.Add("Update Comments", AddressOf menu__Deposit__Comments).Tag = selVal
            mnu.MenuItems.Add("Update Amount", AddressOf menu__Deposit__Amount).Tag = selVal
            mnu.MenuItems.Add("Change Date", AddressOf menu__Deposit__Change_Deposit_Date).Tag = selVal
            mnu.MenuItems.Add("Change Pay Period Date", AddressOf menu__Deposit__Change_Payperoid_Date).Tag = selVal
            mnu.MenuItems.Add("-")

            mnu.MenuItems.Add("Delete Entry", AddressOf menu__Deposit__Delete).Tag = selVal

            mnu.Show(CType(sender, Control), e.Location)
        End If
    End Sub
    Private Sub menu__Deposit__Confirm_Img(sender As Object, e As EventArgs)
        ' Here the deposit is looked up again by converting sender.Tag to a numeric ID, and the
        ' view opens with its second flag set to True.
        Dim selVal As Deposit__Detail = get_Deposit(sLong(CStr(sender.Tag)))
        If IsNothing(selVal) Then Exit Sub

        Dim menu As New frm_Deposit_View(selVal, True, True, Selected_MA)
        AddHandler menu.Confirmed_Deposit, AddressOf menu__Deposit__Confirm_Img__Result
        menu.Visible = True
        menu.BringToFront()
    End Sub
    Private Sub menu__Deposit__Confirm_Img__Result(DepositID As Long, DepositAmount As Decimal, NewComments As String, dtDeposit As Date, newAction As Integer, dtPP As Date)
        ' The new values go in the first array and DepositID in the key array, with both dates
        ' formatted through SDT.
        WCF_Engine.SendData(7054, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {newAction, DepositAmount, NewComments, IDSS.Date_TS.SDT(dtDeposit), IDSS.Date_TS.SDT(dtPP)}, {DepositID}, Nothing)
    End Sub
    Private Sub menu__Deposit__Open_Img(sender As Object, e As EventArgs)
        Dim selVal As Deposit__Detail = sender.Tag
        If IsNothing(selVal) Then Exit Sub

        ' Both Update_Entry and Confirmed_Deposit are handled, so this view can send either an
        ' edit or a confirmation.
        Dim menu As New frm_Deposit_View(selVal, False, True, Selected_MA)
        AddHandler menu.Update_Entry, AddressOf menu__Deposit__Update_Entry
        AddHandler menu.Confirmed_Deposit, AddressOf menu__Deposit__Confirm_Img__Result
        menu.Visible = True
        menu.BringToFront()
    End Sub
    Private Sub menu__Deposit__Update_Entry(DepositID As Long, NewComments As String, NewAmt As Decimal, dtDeposit As Date, dtPP As Date)

        ' The server array order (comments, amount, deposit date, pay period) differs from the
        ' event's parameter order.
        WCF_Engine.SendData(7072, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {NewComments, NewAmt, IDSS.Date_TS.SDT(dtDeposit), IDSS.Date_TS.SDT(dtPP)}, {DepositID}, Nothing)

    End Sub
    Private Sub Open_Pic(id As Long)

    End Sub
    Private Sub menu__Deposit__Comments(sender As Object, e As EventArgs)
        Dim selVal As Deposit__Detail = CType(sender.Tag, Deposit__Detail)

        Dim ID_String As String = selVal.DateTime_Entered.ToShortDateString & " " & selVal.Amount_Cash.ToString("c")
        ' Cancelling the input box yields an empty string, and that empty comment is still put to
        ' the confirmation question.
        Dim new_Comments As String = InputBox("Enter Comment changes.", ID_String, selVal.Comments)

        Dim question As String = "Confirm Comments for " & ID_String & "?" & vbNewLine & vbNewLine & new_Comments
        If MessageBox.Show(question, ID_String, MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
            ' Only Yes sends the update. This call uses Send_Data__Phaseout, whose section
            ' argument comes third rather than second as in SendData.
            WCF_Engine.Send_Data__Phaseout(7030, 0, WCF_Engine.Sections.Accounting, My_Page_ID, {new_Comments}, {selVal.Auto_Num}, Nothing)
        End If
    End Sub
End Class

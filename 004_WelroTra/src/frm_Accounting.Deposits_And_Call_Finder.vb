' Runs parts of the accounting form: tech and drop detail reports, cash deposits, call lookup and
' saved display settings. The reports and deposit inserts and deletes go to web services, and the
' deposit results are mirrored straight into lvDeposits. Call lookups go out over the TCP
' connection, and the reply arrives later in Show_Call_Finder. Person_Used, an index into
' Personnel_OLD_LIST where 0 means no tech is selected, is shared by most handlers. Order_Set must
' be true before column or day changes are written to My_Settings. Messages are "<"-separated
' fields that CutIt reads in a fixed order.
Imports System.ServiceModel
Imports WelroTra.Gen
Imports WelroTra.Gen.Structures
Imports Janus.Windows.GridEX
Imports WelroTra.Win_32_Functions
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math


Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form


#Region "Tech Detail"


    ''' <summary>
    ''' One handler serves both report buttons. The tech's location list, the date range and the
    ''' deposit choice are packed into one "&lt;"-separated string and passed to the report service.
    ''' </summary>
    Private Sub buttTechDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttDropDetail.Click, buttTechDetail.Click

        ' The two buttons are told apart only by caption: the tech report runs when the sender's
        ' Text equals buttTechDetail's Text.
        Dim bTechRpt As Boolean = IIf(CType(sender, Button).Text = buttTechDetail.Text, True, False)

        If Me.Person_Used = 0 Then
            MessageBox.Show("You must select a tech before running this report.  Report will run based on all locations assigned to that tech.", "Tech Detail", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'get ID of selected person
        Dim ID As String = mod_Personnel.Personnel_OLD_LIST(Me.Person_Used).ID

        If ID <> "" Then

            'get index of selected person
            Dim g As Integer = 0
            ' The search starts at 1 and takes the first match, so g stays 0 when no entry from 1
            ' up has the ID. If IDs repeat, g can differ from Person_Used.
            For tg As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(tg).ID = ID Then
                    g = tg
                    Exit For
                End If
            Next

            If g = 0 Then
                MsgBox("Personnel not found")
                Exit Sub
            End If

            Dim s As String = ""
            ' loc_max is a Byte, so more than 255 matching locations would raise an overflow on
            ' the increment below.
            Dim loc_max As Byte = 0
            Dim viewable_locs As String = ""

            For iLoc As Integer = 1 To Locs.Location.GetUpperBound(0)
                ' A location is sent only if the current user has Accounting access to it and its
                ' ID_String stands between "*" marks in the tech's Location text.
                If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, iLoc) AndAlso ("*" & Personnel_OLD_LIST(g).Location).IndexOf("*" & Locs.Location(iLoc).ID_String & "*") <> -1 Then
                    loc_max = loc_max + 1
                    s = s & Locs.Location(iLoc).Loc_Name & "<"
                    viewable_locs = viewable_locs & Locs.Location(iLoc).Loc_Name & vbNewLine
                End If
            Next

            Dim tt As String = ""
            ' This is asked before the confirmation, so it is answered even when the run is then
            ' declined. Yes sends 1 and No sends 0.
            Dim incl_Dep_Ex As Byte = IIf(MessageBox.Show("Include deposits?", "Detail", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes, 1, 0)
            ' The date range is shown for confirmation. No and Cancel both end the handler without
            ' sending anything.
            Dim hp As DialogResult = MessageBox.Show(IIf(bTechRpt, "Tech", "Drop") & " Detail will run on " & Me.dtpFrom.Value & " to " & Me.dtpTo.Value & ".  On the following locations;" & vbNewLine & vbNewLine & viewable_locs & vbNewLine & "Continue?", "Tech Detail", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If hp = DialogResult.Yes Then
                ' The layout is the count, then each location name, then from, to and the deposit
                ' flag, each followed by "<". Two locations A and B with deposits give
                ' "2<A<B<from<to<1<".
                tt = loc_max & "<" & s & dtpFrom.Value & "<" & Me.dtpTo.Value & "<" & incl_Dep_Ex & "<"


                Dim resp As String = ""

                ' The call is synchronous and not wrapped in Try, so a service failure leaves the
                ' handler. The returned text goes unchanged to Show_Tech_Detail.
                If bTechRpt Then
                    resp = My.WebServices.WelroTra_Reports_p_reports.report__Run("ACCESS_KEY_PLACEHOLDER", WelroTra.mod_Reports.enuRPRT_WHICH.Accounting_Tech, tt)
                Else
                    resp = My.WebServices.WelroTra_Reports_p_reports.report__Run("ACCESS_KEY_PLACEHOLDER", WelroTra.mod_Reports.enuRPRT_WHICH.Accounting_DropDetail, tt)

                End If

                Show_Tech_Detail(resp)
            End If
        End If
    End Sub


#End Region

    Private Sub cmbStatusFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatusFilter.SelectedIndexChanged
        Me.Refresh_DetailList()
    End Sub

    ''' <summary>
    ''' Each tick enables both save buttons again. The timer is not stopped here.
    ''' </summary>
    Private Sub tmrRepopButton_Tick(sender As Object, e As EventArgs) Handles tmrRepopButton.Tick

        Me.buttSaveChanges.Enabled = True
        Me.buttSave2.Enabled = True

    End Sub



#Region "search radio buttons"

    ''' <summary>
    ''' This handles four radio buttons and fires on both uncheck and check. Each run selects the
    ''' tab of whichever button is checked, so tabs 0 to 3 must stay in this order.
    ''' </summary>
    Private Sub rbTotals_CheckedChanged(sender As Object, e As EventArgs) Handles rbTotals.CheckedChanged, rbCallInfo.CheckedChanged, rbCallLookup.CheckedChanged, rbSettings.CheckedChanged

#Disable Warning BC42016
        ' TabCount is used as a Boolean, where any non-zero count is True. The suppressed warning
        ' covers that implicit conversion.
        If Me.TabControl1.TabCount Then

            If Me.rbTotals.Checked Then
                Me.TabControl1.SelectTab(0)
            ElseIf Me.rbCallInfo.Checked Then
                Me.TabControl1.SelectTab(1)
            ElseIf Me.rbCallLookup.Checked Then
                Me.TabControl1.SelectTab(2)
            ElseIf Me.rbSettings.Checked Then
                Me.TabControl1.SelectTab(3)
            End If
        End If
#Enable Warning BC42016

    End Sub

#End Region

    Private Sub lvDeposits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDeposits.SelectedIndexChanged

        If Me.lvDeposits.SelectedItems.Count Then
            ' The first column holds the deposit's Auto_Num, and sLong turns that text into the
            ' ID.
            Me.Selected_Deposit = sLong(Me.lvDeposits.SelectedItems(0).Text)
            Me.buttDeleteDeposit.Enabled = True

            If Me.Selected_Deposit > 0 Then
                ' Column 8 is the comments text placed last by Deposit_Expense__Insert, after the
                ' two blank columns.
                Me.txtComments.Text = Me.lvDeposits.SelectedItems(0).SubItems(8).Text
                Me.buttUpdateComments.Enabled = False
            End If
        End If

    End Sub

#Region "New deposit"
    Private Sub buttNewDeposit_Click(sender As Object, e As EventArgs) Handles buttNewDeposit.Click


        Dim entered_Date As Date
        ' Fix_Date must parse the trimmed entry into entered_Date. The default text is today's
        ' month and day, each padded to two digits, followed by the year.
        If Not Fix_Date(InputBox("Enter Date of Deposit" & vbNewLine & "MM/DD/YY" & vbNewLine & "MMDDYY", "New Deposit", Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Year, "00")).Trim, entered_Date) Then
            MessageBox.Show("Invalid Date", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub

        End If

        ' Val gives 0 for empty, Cancel or non-numeric input, so all of these are rejected. Text
        ' such as "12abc" becomes 12, and negative amounts pass.
        Dim Amount As Double = Val(InputBox("Enter Amount", "New Deposit"))
        If Amount = 0 Then
            MessageBox.Show("Amount can not be zero", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The tech check comes after the date and amount prompts, so those are asked even when no
        ' tech is selected.
        If Me.Person_Used = 0 Then
            MessageBox.Show("You must select a tech before adding a new deposit.", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim tID As String = mod_Personnel.Personnel_OLD_LIST(Person_Used).ID

        Dim lc_Comments As String = InputBox("Enter comments", "Deposit").Trim

        If MessageBox.Show("Insert Deposit?" & vbNewLine & vbNewLine & "Tech: " & mod_Personnel.Personnel_OLD_LIST(Me.Person_Used).Displayed_ID & vbNewLine & "Deposit Date: " & entered_Date.Date & vbNewLine & "Pay Period: " & Me.dtpFrom.Value.Date & vbNewLine & "Amount: " & String.Format("{0:c}", Amount) & vbNewLine & "Comments: " & lc_Comments & vbNewLine, "New Deposit", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim o As New strucDeposits_Expenses
            o.Pay_Period = Me.dtpFrom.Value
            o.DateTime_Entered = entered_Date
            o.Amount_Cash = Amount
            ' Action_Type 1 marks a deposit; Deposit_Expense__Insert shows any other value as
            ' "Expense".
            o.Action_Type = 1
            o.Entered_By = My_Settings.MeMe.ID
            o.Tech_ID = tID
            ' Auto_Num starts at 0 so that an exception in the insert call leaves it 0. The check
            ' below then treats that as failure.
            o.Auto_Num = 0
            o.Comments = lc_Comments

            Try
                ' The service returns the new record's number, which becomes the row ID shown in
                ' lvDeposits.
                o.Auto_Num = ws_torbeRia.Deposits_Expenses__Insert("ACCESS_KEY_PLACEHOLDER", o.Compile)
            Catch ex As Exception

            End Try

            ' A returned 0 and an exception are reported the same way. A list row and a totals
            ' refresh happen only on success.
            If o.Auto_Num = 0 Then
                MessageBox.Show("Error adding new deposit", "New Deposit")
                Exit Sub
            Else
                Deposit_Expense__Insert(o)
                Refresh_Totals()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds one lvDeposits row. The column order is fixed: ID, type, date, pay period, amount,
    ''' entered by, two blanks and comments. Other handlers read columns 2 to 5 and 8 by index.
    ''' </summary>
    Private Sub Deposit_Expense__Insert(ByRef o As strucDeposits_Expenses)

        ' Entered_By holds an ID, which is replaced by that person's name when found. Otherwise
        ' the raw ID is shown.
        Dim goodName As String = o.Entered_By
        For h As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(h).ID = goodName Then
                goodName = Personnel_OLD_LIST(h).Per_Name
                Exit For
            End If
        Next

        Dim QQ As New ListViewItem(o.Auto_Num)
        QQ.SubItems.Add(IIf(o.Action_Type = 1, "Deposit", "Expense"))
        QQ.SubItems.Add(o.DateTime_Entered.ToShortDateString)
        QQ.SubItems.Add(o.Pay_Period.ToShortDateString)
        QQ.SubItems.Add(o.Amount_Cash.ToString("c"))
        QQ.SubItems.Add(goodName)
        QQ.SubItems.Add("")
        QQ.SubItems.Add("")
        ' A null Comments is shown as empty, and LF line breaks become CRLF so the list and
        ' txtComments show them as separate lines.
        QQ.SubItems.Add((If(o.Comments, "")).Replace(vbLf, vbNewLine))
        Me.lvDeposits.Items.Add(QQ)

    End Sub

    ''' <summary>
    ''' Handles a pushed notice of a deposit. The fields are read in this order: entered by, amount,
    ''' deposit date, pay period, comments and deposit ID.
    ''' </summary>
    Public Sub New_Deposit_Added(ByVal Data As String)

        Dim pEntered_By As String = CutIt(Data, "<").ToUpper
        Dim Amount As Double = Val(CutIt(Data, "<"))
        Dim pDeposited As Date = fDate(CutIt(Data, "<"))
        Dim pPay_Period As Date = fDate(CutIt(Data, "<"))
        Dim comments As String = CutIt(Data, "<")


        Dim DepositID As Long = sLong(CutIt(Data, "<"))

        ' The row is built by Deposit_Expense__Insert so it uses the same column layout.
        Dim o As New strucDeposits_Expenses
        o.Auto_Num = DepositID
        o.Action_Type = 1
        o.DateTime_Entered = pDeposited
        o.Pay_Period = pPay_Period
        o.Amount_Cash = Amount
        o.Entered_By = pEntered_By
        o.Comments = comments
        Deposit_Expense__Insert(o)

        Refresh_Totals()

        ' buttNewExpense is enabled again on success here and on failure in New_Deposit_Error.
        Me.buttNewExpense.Enabled = True
    End Sub

    Public Sub New_Deposit_Error()
        Me.buttNewExpense.Enabled = True
    End Sub

#End Region

    Private Sub buttDeleteDeposit_Click(sender As Object, e As EventArgs) Handles buttDeleteDeposit.Click

        ' The delete button is switched off when nothing is selected, so it stays off until a row
        ' is chosen again.
        If Me.lvDeposits.SelectedItems.Count = 0 Then
            Me.buttDeleteDeposit.Enabled = False
            MessageBox.Show("You must select a deposit.", "Delete Deposit", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The amount column holds currency text, so "$" and "," are stripped and "(" made "-" before Val;
        ' "$1,250.00" becomes 1250, "($12.50)" -12.5. Button2 makes No the default.
        If MessageBox.Show("Are you sure you want to delete this Deposit?" & vbNewLine & vbNewLine & "Deposited On: " & Me.lvDeposits.SelectedItems(0).SubItems(2).Text & vbNewLine & "Pay Period: " & Me.lvDeposits.SelectedItems(0).SubItems(3).Text & vbNewLine & "Amount: " & String.Format("{0:c}", Val(Me.lvDeposits.SelectedItems(0).SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))) & vbNewLine & "Entered By: " & Me.lvDeposits.SelectedItems(0).SubItems(5).Text, "Delete Deposit", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            Dim deleteOK As Boolean = False

            Try
                ' The first column's text is the record ID sent for removal. An exception leaves
                ' deleteOK False.
                deleteOK = ws_torbeRia.Deposits_Expenses__Remove("ACCESS_KEY_PLACEHOLDER", sLong(Me.lvDeposits.SelectedItems(0).Text))
            Catch ex As Exception

            End Try

            ' The row is removed from the list only after the service confirms, and totals are
            ' recomputed from the remaining rows.
            If deleteOK Then
                Me.lvDeposits.Items.Remove(Me.lvDeposits.SelectedItems(0))
                Me.buttDeleteDeposit.Enabled = False
                Me.Refresh_Totals()
            Else
                MessageBox.Show("Error Deleting Deposit", "Delete Deposit")
            End If

        End If


    End Sub

    ''' <summary>
    ''' lID 0 means the delete failed. Any other value removes the first row whose ID matches.
    ''' </summary>
    Public Sub Delete_Deposit(lID As Long)
        If lID = 0 Then
            MessageBox.Show("Could not delete deposit", "Delete Deposit", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.buttDeleteDeposit.Enabled = True
            Exit Sub
        Else

            ' The loop stops right after removing, so the index shift from Remove never affects
            ' it. If no row matches, only the button is enabled again.
            For p As Integer = 0 To Me.lvDeposits.Items.Count - 1
                If sLong(Me.lvDeposits.Items(p).SubItems(0).Text) = lID Then
                    Me.lvDeposits.Items(p).Remove()
                    Me.Refresh_Totals()
                    Me.buttDeleteDeposit.Enabled = True
                    Exit Sub
                End If
            Next
            Me.buttDeleteDeposit.Enabled = True

        End If

    End Sub


    ''' <summary>
    ''' This handler and the next keep the two search boxes exclusive: text in one disables the
    ''' other, so a search uses a single key.
    ''' </summary>
    Private Sub txtFindCallID_TextChanged(sender As Object, e As EventArgs) Handles txtFindCallID.TextChanged

        If Me.txtFindCallID.Text = "" Then
            Me.txtFindInvoice.Enabled = True
        Else
            Me.txtFindInvoice.Enabled = False
        End If

    End Sub

    Private Sub txtFindInvoice_TextChanged(sender As Object, e As EventArgs) Handles txtFindInvoice.TextChanged
        If Me.txtFindInvoice.Text = "" Then
            Me.txtFindCallID.Enabled = True
        Else
            Me.txtFindCallID.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the call-ID builder. It is filled with every location initial, the tech's default
    ''' initial and the date parts of dtpFrom.
    ''' </summary>
    Private Sub lblFindCall_Click(sender As Object, e As EventArgs) Handles lblFindCall.Click

        If Me.Person_Used = 0 Then Exit Sub

        Dim s As String = ""

        Me.gbCallID.Visible = True
        Me.cmbLocInit.Items.Clear()
        Me.cmbDay.Items.Clear()

        For t As Integer = 1 To Locs.Location.GetUpperBound(0)
            Me.cmbLocInit.Items.Add(Locs.Location(t).Loc_Initial)
            ' The location whose ID stands between "*" marks in the tech's list becomes the default
            ' initial. If several match, the last one wins; if none match, it is left blank.
            If ("*" & Personnel_OLD_LIST(Person_Used).Location).IndexOf("*" & Locs.Location(t).ID_String & "*") > -1 Then
                s = Locs.Location(t).Loc_Initial
            End If
        Next
        Me.cmbLocInit.Text = s
        ' Only the last two digits of dtpFrom's year are kept. A year ending in 07 gives Val("07")
        ' = 7, formatted as "07".
        Me.cmbYear.Text = Format(Val(Me.dtpFrom.Value.Year.ToString.Substring(2)), "00")
        Me.cmbMonth.Text = Format(Me.dtpFrom.Value.Month, "00")

        ' The two-digit combo values go to DaysInMonth, so February's length follows the two-digit
        ' year. Digits 00 give year 0, which DaysInMonth rejects with an exception.
        Dim daysinmonth As Integer = DateTime.DaysInMonth(CInt(Val(Me.cmbYear.Text)), CInt(Val(Me.cmbMonth.Text)))
        For tw As Integer = 1 To daysinmonth
            Me.cmbDay.Items.Add(Format(tw, "00"))
        Next
        Me.cmbDay.Text = Format(Me.dtpFrom.Value.Day, "00")

    End Sub

    Private Sub lblFindCall_MouseEnter(sender As Object, e As EventArgs) Handles lblFindCall.MouseEnter
        Me.lblFindCall.ForeColor = Color.Blue
    End Sub

    Private Sub lblFindCall_MouseLeave(sender As Object, e As EventArgs) Handles lblFindCall.MouseLeave
        Me.lblFindCall.ForeColor = Color.Black
    End Sub

    Private Sub buttFindIT_Click(sender As Object, e As EventArgs) Handles buttFindIT.Click

        If Me.Person_Used = 0 Then Exit Sub

        ' Nothing is sent unless one of the two boxes has text.
        If Me.txtFindCallID.Text.Trim = "" And Me.txtFindInvoice.Text.Trim = "" Then
            Exit Sub
        End If

        ' Here locations are chosen only by the tech's "*"-marked list. No Accounting access check
        ' is applied, unlike in the detail report.
        Dim loc_max As Byte = 0
        Dim s As String = ""
        For t As Integer = 1 To Locs.Location.GetUpperBound(0)
            If ("*" & Personnel_OLD_LIST(Person_Used).Location).IndexOf("*" & Locs.Location(t).ID_String & "*") <> -1 Then
                loc_max += 1
                s = s & Locs.Location(t).Loc_Name & "<"
            End If
        Next

        If Me.txtFindCallID.Text.Trim <> "" Then
            ' Mode 1 searches by call ID and mode 2 by invoice. The month comes from cmbFindMonth,
            ' where blank gives 0. buttFindIT stays disabled until Show_Call_Finder handles the
            ' reply.
            mod_Local.TCP_Con.Send_Data("08014" & 1 & "<" & loc_max & "<" & s & Me.txtFindCallID.Text.Trim & "<" & Val(Me.cmbFindMonth.Text) & "<" & dtpFrom.Value.Year & "<")
            Me.buttFindIT.Enabled = False
        ElseIf Me.txtFindInvoice.Text.Trim <> "" Then
            mod_Local.TCP_Con.Send_Data("08014" & 2 & "<" & loc_max & "<" & s & Me.txtFindInvoice.Text.Trim & "<" & Val(Me.cmbFindMonth.Text) & "<" & dtpFrom.Value.Year & "<")
            Me.buttFindIT.Enabled = False
        End If

    End Sub

    Private Sub buttXCallId_Click(sender As Object, e As EventArgs) Handles buttXCallId.Click
        Me.gbCallID.Visible = False
    End Sub

    Private Sub buttSetCallID_Click(sender As Object, e As EventArgs) Handles buttSetCallID.Click
        Me.txtFindInvoice.Text = ""
        ' The ID is the location initial, two-digit year, month and day, a dot, then the call
        ' number padded to three digits. Initial "AB" with call 7 ends in ".007".
        Me.txtFindCallID.Text = Me.cmbLocInit.Text & Me.cmbYear.Text & Me.cmbMonth.Text & Me.cmbDay.Text & "." & Format(Val(Me.txtCallNum.Text), "000")
        Me.gbCallID.Visible = False
    End Sub

    Public Sub Show_Call_Finder(ByVal sData As String)
        Me.lvCallsFound.Items.Clear()

        Dim tLoc_Init As String
        Dim tCall_ID As String
        Dim tInvoice_Num As String
        Dim tCall_Date As String

        ' The first field is read and dropped. The loop overwrites tAuto_Num before it is used.
        Dim tAuto_Num As Long = Val(CutIt(sData, "<"))
        Dim tBy As String
        Dim tStatus As Byte
        Dim tEntered_On As Date

        ' Each pass reads eight fields: initial, call ID, invoice, call date, record number,
        ' entered by, status and entered on. The loop ends once sData is used up.
        Do Until sData = ""
            tLoc_Init = CutIt(sData, "<")
            tCall_ID = CutIt(sData, "<")
            tInvoice_Num = CutIt(sData, "<")
            tCall_Date = CutIt(sData, "<")
            tAuto_Num = Val(CutIt(sData, "<"))
            tBy = CutIt(sData, "<")
            tStatus = Val(CutIt(sData, "<"))
            ' The text is converted to Date implicitly under the current culture, so text that
            ' does not parse raises an exception.
            tEntered_On = CutIt(sData, "<")

            Dim NewLVItem As New ListViewItem(tAuto_Num)

            NewLVItem.SubItems.Add(tLoc_Init)
            NewLVItem.SubItems.Add(tCall_ID)
            NewLVItem.SubItems.Add(tInvoice_Num)
            NewLVItem.SubItems.Add(tCall_Date)
            NewLVItem.SubItems.Add(tBy)

            Select Case tStatus
                Case 0
                    NewLVItem.SubItems.Add("Unconfirmed")
                Case 1
                    NewLVItem.SubItems.Add("Pending")
                Case 2
                    NewLVItem.SubItems.Add("Confirmed")
                Case Else
                    NewLVItem.SubItems.Add("-")
            End Select

            NewLVItem.SubItems.Add(tEntered_On.ToShortDateString)

            Me.lvCallsFound.Items.Add(NewLVItem)
        Loop

        ' An empty reply still shows one row with "None Found" in the second column.
        If Me.lvCallsFound.Items.Count = 0 Then
            Dim j As New ListViewItem("")
            j.SubItems.Add("None Found")

            Me.lvCallsFound.Items.Add(j)
        End If

        ' Re-enables the search button that buttFindIT_Click disabled when it sent the request.
        Me.buttFindIT.Enabled = True

    End Sub

    Private Sub buttMissingInvoices_Click(sender As Object, e As EventArgs) Handles buttMissingInvoices.Click
        MessageBox.Show(Me.buttMissingInvoices.Text)
    End Sub


    ''' <summary>
    ''' Layout changes are saved only when Order_Set is true. While it is False, reordering leaves
    ''' the saved layout untouched.
    ''' </summary>
    Private Sub lvCalls_ColumnReordered(sender As Object, e As ColumnReorderedEventArgs) Handles lvCalls.ColumnReordered
        If Me.Order_Set Then
            My_Settings.Accounting_Columns = ListView__ColumnReordered(Me.lvCalls, e)
        End If
    End Sub

    Private Sub lvCalls_ColumnWidthChanged(sender As Object, e As ColumnWidthChangedEventArgs) Handles lvCalls.ColumnWidthChanged

        If Me.Order_Set Then
            My_Settings.Accounting_Columns = ListView__ColumnWidthChanged(Me.lvCalls)
        End If

    End Sub

    Private Sub cbRCOOA_CheckedChanged(sender As Object, e As EventArgs) Handles cbRCOOA.CheckedChanged

    End Sub

    Private Sub cbPickToLS_CheckedChanged(sender As Object, e As EventArgs) Handles cbPickToLS.CheckedChanged

    End Sub

    ''' <summary>
    ''' Clearing the saved string has no effect on the open list. The default order only appears
    ''' when the form is built again.
    ''' </summary>
    Private Sub buttResetCS_Click(sender As Object, e As EventArgs) Handles buttResetCS.Click
        My_Settings.Accounting_Columns = ""
        MessageBox.Show("Column Header Order has been reset.  You have to close this screen and reopen it for these changes to take affect.", "Reset Column Header Order")
    End Sub

    ''' <summary>
    ''' The value is saved on MouseUp rather than CheckedChanged, so setting Checked in code never
    ''' writes the setting.
    ''' </summary>
    Private Sub cbPickToLS_MouseUp(sender As Object, e As MouseEventArgs) Handles cbPickToLS.MouseUp
        My_Settings.Treat_Picks_As_LS = cbPickToLS.Checked
    End Sub

    Private Sub cbRCOOA_MouseUp(sender As Object, e As MouseEventArgs) Handles cbRCOOA.MouseUp
        My_Settings.Accounting_Clear_OOA_For_Accounts = cbRCOOA.Checked
    End Sub


    Private Sub cmbStartTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStartTime.SelectedIndexChanged

        If Me.Order_Set Then
            ' CByte accepts 0 to 255. A value outside that range, or a negative one, raises an
            ' overflow.
            My_Settings.Accounting_Startday = CByte(Val(Me.cmbStartTime.Text))
        End If


    End Sub

    Private Sub cmbEndTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEndTime.SelectedIndexChanged

        If Me.Order_Set Then
            My_Settings.Accounting_Endday = CByte(Val(Me.cmbEndTime.Text))
        End If
    End Sub


    Private Sub cmbWho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWho.SelectedIndexChanged

    End Sub

    Private Sub buttHelp_Click(sender As Object, e As EventArgs) Handles buttHelp.Click

        ' The help page opens as a separate non-modal window, and this handler does not wait for
        ' it.
        Dim z As New frm_Discussion_WebView("http://help.example/apps/faq/FAQ.aspx", False, False)
        z.Visible = True

    End Sub
End Class
#Region "Misc Functions"

#End Region

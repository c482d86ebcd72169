' Builds a summary list of pay-type totals and deposits from the form's labels and deposit rows.
' It also handles the deposit list: entering, showing, selecting and deleting deposits. The add
' and delete buttons only send numbered requests (7010 to insert, 7020 to delete). Rows appear
' only through the Deposit_Expense__Insert overloads and disappear only through Delete_Deposit, so
' every handler that reads lvDeposits depends on the column layout those overloads write. Column,
' time and pay-period handlers save user preferences, but only once Order_Set is true.
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.Gen

Partial Public Class frm_Accounting_v7

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current text of the summary labels into lvTemp, so those labels must already show
    ''' up-to-date totals. It appends columns and rows and never clears them, so it expects an empty
    ''' list view.
    ''' </summary>
    Private Sub FixUp_Total_Listview(ByRef lvTemp As System.Windows.Forms.ListView)
        lvTemp.View = View.Details
        With lvTemp.Columns
            Call .Add("Pay Type", 175)
            Call .Add("Count", 145)
            Call .Add("Amount", 175)
        End With

        Dim li As ListViewItem
        ' Items with empty text serve as spacer rows between the groups of totals.
        lvTemp.Items.Add("")

        li = New ListViewItem("Cash")
        li.SubItems.Add(lblCashCount.Text)
        li.SubItems.Add(lblCashTotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Check")
        li.SubItems.Add(lblCheckCount.Text)
        li.SubItems.Add(lblCheckTotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Subtotal")
        li.SubItems.Add(lblCashCheckSubCount.Text)
        li.SubItems.Add(lblCashCheckSubTotal.Text)
        lvTemp.Items.Add(li)

        lvTemp.Items.Add("")

        li = New ListViewItem("Credit Cards")
        li.SubItems.Add(lblCCCount.Text)
        li.SubItems.Add(lblCCTotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Total")
        li.SubItems.Add(lblCCSubCount.Text)
        li.SubItems.Add(lblCCSubTotal.Text)
        lvTemp.Items.Add(li)

        lvTemp.Items.Add("")

        li = New ListViewItem("Accounts")
        li.SubItems.Add(lblAccCount.Text)
        li.SubItems.Add(lblAccTotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("GOAs")
        li.SubItems.Add(lblGOACount.Text)
        li.SubItems.Add(lblGOATotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Subtotal")
        li.SubItems.Add(lblAccSubCount.Text)
        li.SubItems.Add(lblAccSubTotal.Text)
        lvTemp.Items.Add(li)

        lvTemp.Items.Add("")

        ' Dead calls carry a count only, so the Amount column stays empty for this row.
        li = New ListViewItem("Dead Calls")
        li.SubItems.Add(lblDeadCount.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Grand Total")
        li.SubItems.Add(lblTotalCount.Text)
        li.SubItems.Add(lblTotalTotal.Text)
        lvTemp.Items.Add(li)

        lvTemp.Items.Add("")
        lvTemp.Items.Add("")
        lvTemp.Items.Add("")
        lvTemp.Items.Add("")

        li = New ListViewItem("Cash & Check")
        li.SubItems.Add(lblCashCheckSubCount.Text)
        li.SubItems.Add(lblCashCheckSubTotal.Text)
        lvTemp.Items.Add(li)

        li = New ListViewItem("Deposits")
        li.SubItems.Add("")
        li.SubItems.Add("")
        lvTemp.Items.Add(li)

        ' Sums the amount column (index 4) of every deposit row. "$" and "," are stripped and "("
        ' becomes "-". For example, "($1,234.50)" becomes "-1234.50)", and Val stops at the ")"
        ' and returns -1234.5. Each deposit row shows its date (index 2), its reformatted amount
        ' and its comments (index 8) as a fourth sub-item beyond the three defined columns.
        Dim Deposit_Total As Double = 0
        Dim lviTemp As ListViewItem
        For Each lviTemp In lvDeposits.Items
            Deposit_Total += Val(lviTemp.SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))
            li = New ListViewItem("")
            li.SubItems.Add(lviTemp.SubItems(2).Text)
            li.SubItems.Add(String.Format("{0:c}", Val(lviTemp.SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))))
            li.SubItems.Add(lviTemp.SubItems(8).Text)
            lvTemp.Items.Add(li)
        Next lviTemp

        li = New ListViewItem("Subtotal")
        li.SubItems.Add("")
        li.SubItems.Add(String.Format("{0:c}", Deposit_Total))
        lvTemp.Items.Add(li)

        li = New ListViewItem("")
        li.SubItems.Add("")
        li.SubItems.Add("------------")
        lvTemp.Items.Add(li)

        li = New ListViewItem("Balance Due")
        li.SubItems.Add("")
        ' Balance due is the deposit total minus the cash and check subtotal. For example,
        ' deposits of $300.00 against a subtotal label of "$250.00" give $50.00. Only "$" and ","
        ' are stripped here, not parentheses.
        li.SubItems.Add(String.Format("{0:c}", Deposit_Total - Val(lblCashCheckSubTotal.Text.Replace("$", "").Replace(",", ""))))
        lvTemp.Items.Add(li)

    End Sub

    Private Sub cmbPP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmbPP.MouseUp

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        ' The pay-period combo and both date pickers go to the settings manager, which handles the
        ' selection.
        Call IDSS.Reports.Settings_Mgr.Pay_Peroid__Run(cmbPP, dtpTo, dtpFrom)
    End Sub

    ''' <summary>
    ''' A tech must be chosen first. If no location is selected, the handler returns with no
    ''' message.
    ''' </summary>
    Private Sub buttNewCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewCall.Click
        If IsNothing(Target_Tech) Then
            MessageBox.Show("Noone selected", "New Call", MessageBoxButtons.OK)
            Exit Sub
        End If

        If Not IsNothing(Selected_Location) Then
            Dim Tech_ID As String = Target_Tech.ID
            ' The new call is prefilled as Completed, with a fresh GUID, the pay period taken from
            ' dtpFrom and a dispatch time of now.
            Dim NewCall As New ACall__Detail

            With NewCall
                .Loc_ID = Selected_Location.Loc_ID
                .Location = Selected_Location.Loc_Name
                .Call_UID = Guid.NewGuid
                .Call_Tracking_ID = WelroTra.PRIRELOR.Misc.Get_Special_ID
                .TechID = Target_Tech.ID
                .Status = Pulsar_Call_Screen.Call_Status.Completed
                .Date_PayPeriod = dtpFrom.Value
                .Date_Dispatched = Now
            End With

            ' The states of the two menu options are passed to the payment form. Its New_Call
            ' event is routed to Send_NewCall_v3.
            Dim frm As New frm_Accounting_payment_7(NewCall, Selected_Location, TreatLockPicksAsALocksmithJobToolStripMenuItem.Checked, DoNotClearOOAoutOfAreaForAccountCallsToolStripMenuItem.Checked)
            AddHandler frm.New_Call, AddressOf Send_NewCall_v3

            frm.Visible = True
            frm.BringToFront()
        End If

    End Sub

    Private Sub cmbStatusFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatusFilter.SelectedIndexChanged
        Refresh_DetailList()
    End Sub

    ''' <summary>
    ''' Reads the deposit id from the first column of the first selected row and enables delete.
    ''' Comments are copied from column 8 only when the parsed id is positive.
    ''' </summary>
    Private Sub lvDeposits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDeposits.SelectedIndexChanged
        If lvDeposits.SelectedItems.Count = 0 Then Exit Sub

        Selected_Deposit = sLong(lvDeposits.SelectedItems(0).Text)
        buttDeleteDeposit.Enabled = True

        If Selected_Deposit > 0 Then
            txtComments.Text = lvDeposits.SelectedItems(0).SubItems(8).Text
            buttUpdateComments.Enabled = False
        End If

    End Sub

    Private Sub buttNewDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewDeposit.Click
        Dim Date_Deposited As Date

        ' The default answer is built from today's month, day and year, each padded to at least
        ' two digits. When Fix_Date reports failure, the insert stops.
        If Not Fix_Date(InputBox("Enter Date of Deposit" & vbNewLine & "MM/DD/YY" & vbNewLine & "MMDDYY", "New Deposit", Format(Now.Month, "00") & Format(Now.Day, "00") & Format(Now.Year, "00")).Trim, Date_Deposited) Then
            MessageBox.Show("Invalid Date", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The text typed in is passed through Cleand, and a zero result stops the insert.
        Dim Amount As Double = IDSS.Currency.Cleand(InputBox("Enter Amount", "New Deposit"))

        If Amount = 0 Then
            MessageBox.Show("Amount can not be zero", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        ' The tech check comes after the date and amount prompts, so a missing tech is reported
        ' only after those are answered.
        If IsNothing(Target_Tech) Then
            MessageBox.Show("You must select a tech before adding a new deposit.", "New Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim Tech As String = Target_Tech.ID
        Dim Comment As String = InputBox("Enter comments", "Deposit").Trim

        ' Only Yes sends the deposit. No and Cancel both leave without any change.
        If MessageBox.Show("Insert Deposit?" & vbNewLine _
                            & vbNewLine & "Tech: " & Target_Tech.Displayed_ID _
                            & vbNewLine & "Deposit Date: " & Date_Deposited.Date _
                            & vbNewLine & "Pay Period: " & dtpFrom.Value.Date _
                            & vbNewLine & "Amount: " & String.Format("{0:c}", Amount) _
                            & vbNewLine & "Comments: " & Comment & vbNewLine, _
                            "New Deposit", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then


            ' The deposit is stamped with the current user's display name and the dtpFrom pay
            ' period. Its compiled form is sent with code 7010, and no row is added to lvDeposits
            ' here.
            Dim DE1 As New Deposit__Detail
            With DE1
                .Action_Type = Deposit__Detail.Action_Types.Deposit
                .Amount_Cash = Amount
                .DateTime_Entered = Date_Deposited
                .Pay_Period = dtpFrom.Value
                .Tech_ID = Tech
                .Entered_By = My_Settings.MeMe.Display_Name
                .Comments = Comment
            End With
            Call Send_Data__Phaseout(7010, 0, Sections.Accounting, My_Page_ID, {DE1.Compile}, Nothing, Nothing)

        End If

    End Sub
    ''' <summary>
    ''' Adds a row from the older structure, where Action_Type 1 means Deposit and any other value
    ''' means Expense. The column order is fixed: 0 id, 2 date, 3 pay period, 4 amount, 5 entered
    ''' by, 8 comments. The other handlers read these indexes. Entered_By is replaced by the
    ''' person's display name when Get_Per finds one; otherwise the raw value is kept.
    ''' </summary>
    Private Sub Deposit_Expense__Insert(ByRef o As strucDeposits_Expenses)
        Dim Entered_By As String = o.Entered_By
        Dim Tech As Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(Entered_By)
        If Not IsNothing(Tech) Then Entered_By = Tech.Display_Name

        Dim lvi As New ListViewItem(o.Auto_Num)
        lvi.SubItems.Add(IIf(o.Action_Type = 1, "Deposit", "Expense"))
        lvi.SubItems.Add(o.DateTime_Entered.ToShortDateString)
        lvi.SubItems.Add(o.Pay_Period.ToShortDateString)
        lvi.SubItems.Add(o.Amount_Cash.ToString("c"))
        lvi.SubItems.Add(Entered_By)
        lvi.SubItems.Add("") 'Location
        lvi.SubItems.Add("") 'Customer
        ' A null comment becomes empty. Bare line feeds become CR-LF so the text breaks lines when
        ' shown in txtComments.
        lvi.SubItems.Add(If(o.Comments, "").Replace(vbLf, vbCrLf))
        lvi.SubItems.Add("OLD") 'Source

        lvDeposits.Items.Add(lvi)
    End Sub
    ''' <summary>
    ''' Uses the same column layout as the structure overload, but takes the deposit type from the
    ''' enum and tags the source column "NEW".
    ''' </summary>
    Private Sub Deposit_Expense__Insert(ByRef o As Deposit__Detail)
        Dim Entered_By As String = o.Entered_By
        Dim Tech As Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(Entered_By)
        If Not IsNothing(Tech) Then Entered_By = Tech.Display_Name

        Dim lvi As New ListViewItem(o.Auto_Num)
        lvi.SubItems.Add(IIf(o.Action_Type = Deposit__Detail.Action_Types.Deposit, "Deposit", "Expense"))
        lvi.SubItems.Add(o.DateTime_Entered.ToShortDateString)
        lvi.SubItems.Add(o.Pay_Period.ToShortDateString)
        lvi.SubItems.Add(o.Amount_Cash.ToString("c"))
        lvi.SubItems.Add(Entered_By)
        lvi.SubItems.Add("") 'Location
        lvi.SubItems.Add("") 'Customer
        lvi.SubItems.Add(If(o.Comments, "").Replace(vbLf, vbCrLf))
        lvi.SubItems.Add("NEW") 'Source

        lvDeposits.Items.Add(lvi)
    End Sub
    ''' <summary>
    ''' With nothing selected, the button disables itself. The confirmation defaults to No, and Yes
    ''' only sends request 7020 with the row's id. The row is removed later by Delete_Deposit.
    ''' </summary>
    Private Sub buttDeleteDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDeleteDeposit.Click
        If lvDeposits.SelectedItems.Count = 0 Then
            buttDeleteDeposit.Enabled = False

            MessageBox.Show("You must select a deposit.", "Delete Deposit", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure you want to delete this Deposit?" & vbNewLine _
                           & vbNewLine & "Deposited On: " & lvDeposits.SelectedItems(0).SubItems(2).Text _
                           & vbNewLine & "Pay Period: " & lvDeposits.SelectedItems(0).SubItems(3).Text _
                           & vbNewLine & "Amount: " & String.Format("{0:c}", Val(lvDeposits.SelectedItems(0).SubItems(4).Text.Replace("$", "").Replace(",", "").Replace("(", "-"))) _
                           & vbNewLine & "Entered By: " & lvDeposits.SelectedItems(0).SubItems(5).Text _
                           , "Delete Deposit", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim Dep_ID As Long = sLong(lvDeposits.SelectedItems(0).Text)

            Call SendData(7020, Sections.Accounting, 0, My_Page_ID, Nothing, {Dep_ID}, Nothing)

        End If


    End Sub
    ''' <summary>
    ''' An id of 0 means the delete failed. Otherwise, the first row whose first column equals the
    ''' id is removed and the totals are recalculated. The delete button is re-enabled on every
    ''' path, including when no row matches.
    ''' </summary>
    Public Sub Delete_Deposit(ByVal lID As Long)
        If lID = 0 Then
            MessageBox.Show("Could not delete deposit", "Delete Deposit", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            buttDeleteDeposit.Enabled = True
            Exit Sub
        End If

        For I As Integer = 0 To lvDeposits.Items.Count - 1
            If CLng(lvDeposits.Items(I).SubItems(0).Text) = lID Then

                lvDeposits.Items(I).Remove()
                Refresh_Totals()
                buttDeleteDeposit.Enabled = True
                Exit Sub
            End If
        Next

        buttDeleteDeposit.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the button's own caption.
    ''' </summary>
    Private Sub buttMissingInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttMissingInvoices.Click
        MessageBox.Show(buttMissingInvoices.Text)
    End Sub

    ''' <summary>
    ''' Column order and widths are saved to Accounting_Columns only when Order_Set is true.
    ''' </summary>
    Private Sub lvCalls_ColumnReordered(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnReorderedEventArgs) Handles lvCalls.ColumnReordered
        If Order_Set Then
            My_Settings.Accounting_Columns = ListView__ColumnReordered(lvCalls, e)
        End If
    End Sub
    Private Sub lvCalls_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles lvCalls.ColumnWidthChanged
        If Order_Set Then
            My_Settings.Accounting_Columns = ListView__ColumnWidthChanged(lvCalls)
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading number of the combo text, giving 0 when the text does not start with a
    ''' number.
    ''' </summary>
    Private Sub cmbStartTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStartTime.SelectedIndexChanged
        If Order_Set Then
            My_Settings.Accounting_Startday = Val(cmbStartTime.Text)
        End If

    End Sub

    Private Sub cmbEndTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEndTime.SelectedIndexChanged
        If Order_Set Then
            My_Settings.Accounting_Endday = Val(cmbEndTime.Text)
        End If
    End Sub

    ''' <summary>
    ''' Opens the help FAQ page in a discussion web-view form.
    ''' </summary>
    Private Sub buttHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttHelp.Click
        Dim frm As New frm_Discussion_WebView("http://helpdesk.example/apps/helpdesk/FAQ.aspx", False, False)
        frm.Visible = True

    End Sub

End Class

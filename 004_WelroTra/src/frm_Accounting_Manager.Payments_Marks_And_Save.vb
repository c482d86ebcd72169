Imports System.Threading

Partial Public Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' my_ID keeps the byte passed in by the caller.
    ''' </summary>
    Public Sub New(ByVal bID As Byte)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_ID = bID

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        ' An empty combo text, such as while the list is being filled, leaves both date pickers
        ' untouched.
        If cmbPP.Text = "" Then Exit Sub
        Dim i As Byte
        ' Finds the first month whose name appears in the item text; when none matches, the loop
        ' ends with i at 13.
        For i = 1 To 12
            ' The items are English, so the month names are taken from the invariant culture.
            If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(i)) > -1 Then Exit For
        Next
        If i > 12 Then Exit Sub

        Dim dNow As Date = Now
        ' A month later than the current one must belong to last year; for example, picking
        ' "March" while the current month is January sets both pickers to March of the previous
        ' year.
        If i > Now.Month Then dNow = dNow.AddYears(-1)
        ' Text with "1st" gives days 1 to 15; any other text gives day 16 to the month's last day,
        ' so a second-half February in a leap year ends on the 29th.
        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtpFrom.Value = New Date(dNow.Year, i, 1)
            dtpTo.Value = New Date(dNow.Year, i, 15)
        Else
            dtpFrom.Value = New Date(dNow.Year, i, 16)
            dtpTo.Value = New Date(dNow.Year, i, Date.DaysInMonth(dNow.Year, i))
        End If

    End Sub

#Region " Breakdown - Modify Payment"


    ''' <summary>
    ''' Rebuilds lvPayments for the entry at iCall: an "Invoiced for" row, one row per recorded
    ''' payment, a divider, and a balance row that is either "Paid Full" or a count of days
    ''' delinquent.
    ''' </summary>
    Private Sub Refresh_Breakdown(ByVal iCall As Integer)

        ' Payments are kept as repeating triples of amount, reference and date, each field ended
        ' by "<".
        Dim sPayments As String = Working_AccountDetail(iCall).Payments

        lvPayments.Items.Clear()
        lblCustomerName.Text = Working_AccountDetail(iCall).CustomerName & " - " & Working_AccountDetail(iCall).Invoice.ToString

        Dim oItem As New ListViewItem(String.Format("{0:c}", Working_AccountDetail(iCall).Payment_Account))
        oItem.BackColor = Color.SeaShell
        oItem.SubItems.Add("Invoiced for")
        oItem.SubItems.Add(Working_AccountDetail(iCall).Disp_Date)
        oItem.SubItems.Add("")
        lvPayments.Items.Add(oItem)

        Dim dValue As Double = 0000
        Dim dTotal As Double = 0000

        ' Each pass reads one triple, and the loop ends once sPayments is empty.
        While sPayments <> ""
            Dim sTotal As String = CutIt(sPayments, "<")
            Dim sRef As String = CutIt(sPayments, "<")
            Dim sDate As String = CutIt(sPayments, "<")
            ' The raw triple is rebuilt into the fourth column so the row carries the exact text
            ' of its payment.
            Dim sOther As String = sTotal & "<" & sRef & "<" & sDate & "<"

            ' Val reads the leading number, so an amount field that is not numeric counts as zero.
            dValue = Val(sTotal)
            dTotal = dTotal + dValue

            oItem = New ListViewItem(String.Format("{0:c}", dValue))
            oItem.BackColor = Color.MintCream
            oItem.SubItems.Add(sRef)
            oItem.SubItems.Add(sDate)
            oItem.SubItems.Add(sOther)
            lvPayments.Items.Add(oItem)
        End While

        ' Balance is the invoiced amount minus all payments; for example, 150 invoiced with
        ' payments of 100 and 50 gives 0, while only the 100 payment leaves 50.
        dValue = CDbl(Working_AccountDetail(iCall).Payment_Account) - dTotal

        oItem = New ListViewItem("----------")
        oItem.SubItems.Add("----------")
        oItem.SubItems.Add("----------")
        oItem.SubItems.Add("")
        lvPayments.Items.Add(oItem)

        oItem = New ListViewItem(String.Format("{0:c}", dValue))
        oItem.SubItems.Add("")
        ' An overpayment shows "Paid Full" just as an exact payment does; only a positive balance
        ' is counted as delinquent.
        If dValue < 0 Then
            oItem.BackColor = Color.MintCream
            oItem.SubItems.Add("Paid Full")
        ElseIf dValue = 0 Then
            oItem.SubItems.Add("Paid Full")
            oItem.BackColor = Color.MintCream
        ElseIf dValue > 0 Then
            oItem.BackColor = Color.SeaShell
            ' Days delinquent are counted from Disp_Date up to now.
            oItem.SubItems.Add(DateDiff(DateInterval.Day, Working_AccountDetail(iCall).Disp_Date, Now) & " days delinquent")
        End If
        oItem.SubItems.Add("")
        lvPayments.Items.Add(oItem)

    End Sub

    ''' <summary>
    ''' Slot 0 of Working_AccountDetail is not searched, so real entries start at index 1.
    ''' </summary>
    Private Sub lvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged

        If lvList.SelectedItems.Count = 0 Then Exit Sub

        Dim iCall As Integer
        For iCall = 1 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(iCall).Index = CLng(lvList.SelectedItems(0).SubItems(12).Text) Then Exit For
        Next
        ' A row whose index matches no entry leaves the previous selection and the breakdown as
        ' they were.
        If iCall > Working_AccountDetail.GetUpperBound(0) Then Exit Sub

        Selected_Invoice = iCall
        ' The row's Tag holds the entry's GUID, which get_Working uses to return the live entry;
        ' when none is found the notes and breakdown are cleared.
        Selected_Entry = get_Working(CType(lvList.SelectedItems(0).Tag, Guid))
        If IsNothing(Selected_Entry) Then
            Clear_Screen()
            Exit Sub
        End If
        pbNotes_Lock.Visible = True
        pbNotes_Lock.Enabled = True

        ' Notes are reset first, so the notes text loaded last is the selected entry's own.
        Notes__Reset(False)

        Refresh_Breakdown(iCall)

        txtNotes.Text = Working_AccountDetail(iCall).Notes

    End Sub

    Private Sub Clear_Screen()
        txtNotes.Text = ""
        lvPayments.Items.Clear()
    End Sub

#End Region


    Private Sub pbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbClose.Click
        pNewPayment.Visible = False
    End Sub

    Private Sub buttNewPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewPayment.Click

        ' Add_Payment_Mode is cleared before the panel opens; the same set-up is repeated in
        ' New_payment_Multi without touching this flag.
        Add_Payment_Mode = False

        ' The last used reference is prefilled and selected, so typing replaces it while Enter
        ' keeps it.
        txtNewRef.Text = Mark_Ref
        txtNewRef.SelectAll()
        txtAmtPaid.Text = ""
        pNewPayment.Visible = True
        txtAmtPaid.Focus()

    End Sub

#Region " New Payment - MULTI"

    Private Sub New_payment_Multi()

        txtNewRef.Text = Mark_Ref
        txtNewRef.SelectAll()
        txtAmtPaid.Text = ""
        pNewPayment.Visible = True
        txtAmtPaid.Focus()

    End Sub


#End Region

#Region " New Payment - Referece label events"

    ''' <summary>
    ''' Each reference link label copies its text into the reference box.
    ''' </summary>
    Private Sub lblRef1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRef1.LinkClicked
        txtNewRef.Text = lblRef1.Text
    End Sub

    Private Sub lblRef2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRef2.LinkClicked
        txtNewRef.Text = lblRef2.Text
    End Sub

    Private Sub lblRef3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRef3.LinkClicked
        txtNewRef.Text = lblRef3.Text
    End Sub

    Private Sub lblRef4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblRef4.LinkClicked
        txtNewRef.Text = lblRef4.Text
    End Sub

#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttNewPay_Cancel.Click
        pNewPayment.Visible = False
    End Sub

    ''' <summary>
    ''' Serves the "Complete" and "GOA" items of both status submenus; any caption other than "GOA"
    ''' sets Complete.
    ''' </summary>
    Private Sub ChangeStatus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oChangeTo As New PRIRELOR.Acc_Rec.Pull_Detail
        oChangeTo.DeCompile(Selected_Entry.Compile)
        oChangeTo.Status = IIf(CType(sender, System.Windows.Forms.MenuItem).Text = "GOA", PRIRELOR.Acc_Rec.Pull_Detail.eStatus.GOA, PRIRELOR.Acc_Rec.Pull_Detail.eStatus.Complete)
        Apply_Change(Selected_Entry, oChangeTo)
    End Sub

    Private Sub ChangeMark_Clear(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selected_Invoice is an Integer, so comparing it to Nothing tests for 0, which means no
        ' row has been matched yet.
        If Selected_Invoice = Nothing Then Exit Sub
        Dim oChangeTo As New PRIRELOR.Acc_Rec.Pull_Detail
        oChangeTo.DeCompile(Selected_Entry.Compile)
        ' Clears every recorded payment on the copy at once, not one payment.
        oChangeTo.Account_Payments = ""
        Apply_Change(Selected_Entry, oChangeTo)
    End Sub

    Private Sub ChangeMark(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reuses the new-payment button so the panel opens with the same prefill.
        buttNewPayment.PerformClick()
    End Sub

    ''' <summary>
    ''' Sends one queued fast-pay update per call; an empty queue reports completion.
    ''' </summary>
    Private Sub Speed_Pay_All__Next()

        If Speed_Pay_Update_List.Count = 0 Then
            Speed_Pay_All__Finished()
            Exit Sub
        End If
        ' The count is shown before dequeuing, so it includes the entry about to be sent.
        lblIncoming.Text = "Saving " & Speed_Pay_Update_List.Count & IIf(Speed_Pay_Update_List.Count = 1, "  Entry..", " Entries..")

        Dim oNext As Guid = Speed_Pay_Update_List.Dequeue()

        Dim oOld As PRIRELOR.Acc_Rec.Pull_Detail = get_Working(oNext)
        ' An entry that can no longer be found stops the batch, and any GUIDs still queued stay in
        ' the queue.
        If IsNothing(oOld) Then
            Speed_Pay_All__Finished()
            Exit Sub
        End If

        Dim oNew As New PRIRELOR.Acc_Rec.Pull_Detail
        oNew.DeCompile(oOld.Compile)
        ' Appends one payment triple: the entry's Collected_Account as the amount, the cleaned
        ' Mark_Ref as reference and the dtpPaid date, in the same layout Refresh_Breakdown reads.
        oNew.Account_Payments &= oNew.Collected_Account & "<" & Clean_This(Mark_Ref) & "<" & dtpPaid.Value.Date & "<"
        oNew.Account_Paid = 2
        oNew.Update_Total_Collected()

        ' Both versions travel together, with the new entry first and the old one second.
        Dim iContent(1) As String
        iContent(0) = oNew.Compile
        iContent(1) = oOld.Compile

        PRIRELOR.WCF_Engine.SendData(6012, PRIRELOR.WCF_Engine.Sections.Accounting, oOld.Loc_ID, my_Page_ID, iContent, New Long() {Selected_MA.AutoNum}, New Guid() {oNew.Call_UID})

    End Sub

    Private Sub Speed_Pay_All__Finished()
        lblIncoming.Text = "Update Complete"
    End Sub

    Private Sub Speed_Pay_All__Failed()
        lblIncoming.Text = "Update Failed"
    End Sub

    ''' <summary>
    ''' Needs a reference from an earlier "Add Payment"; only selected rows with an entry and
    ''' nothing collected yet are queued, so rows that already hold payments are skipped.
    ''' </summary>
    Private Sub ChangeMark_Auto_All(ByVal sender As Object, ByVal e As System.EventArgs)

        If Mark_Ref = "" Then
            MessageBox.Show("You must 1st use the right click menu ""Add Payment"" before using Fast Pay", "Fast Pay", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Clears whatever a previous batch left behind before new GUIDs are queued.
        Speed_Pay_Update_List.Clear()

        For Each iItem As ListViewItem In lvList.SelectedItems
            Dim sGUID As Guid = iItem.Tag
            Dim oItem As PRIRELOR.Acc_Rec.Pull_Detail = get_Working(sGUID)
            If Not IsNothing(oItem) AndAlso oItem.Total_Collected <= 0 Then Speed_Pay_Update_List.Enqueue(sGUID)
        Next

        Speed_Pay_All__Next()

    End Sub

    ''' <summary>
    ''' Single-row fast pay for Selected_Entry, applied locally through Apply_Change rather than
    ''' sent straight away; entries that already have collected money are left unchanged.
    ''' </summary>
    Private Sub ChangeMark_Auto()

        If Mark_Ref = "" Then
            MessageBox.Show("You must 1st use the right click menu ""Add Payment"" before using Fast Pay", "Fast Pay", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim oChangeTo As New PRIRELOR.Acc_Rec.Pull_Detail
        oChangeTo.DeCompile(Selected_Entry.Compile)

        If oChangeTo.Total_Collected <= 0 Then

            oChangeTo.Account_Payments &= oChangeTo.Collected_Account & "<" & Clean_This(Mark_Ref) & "<" & dtpPaid.Value.Date & "<"
            oChangeTo.Account_Paid = 2
            oChangeTo.Update_Total_Collected()

            Apply_Change(Selected_Entry, oChangeTo)

        End If

    End Sub

    ''' <summary>
    ''' Counts entries from index 1 whose Changed flag is set, shows the count, and lets the form
    ''' close only when that count is zero.
    ''' </summary>
    Private Sub Refresh_Changes()

        Dim iChanged As Integer = 0
        For iChange As Integer = 1 To Working_AccountDetail.GetUpperBound(0)
            If Working_AccountDetail(iChange).Changed Then iChanged += 1
        Next
        lblIncoming.Text = Inc_Total & " Calls " & iChanged & " Need Saved"

        If iChanged = 0 Then
            Can_Close = True
        Else
            Can_Close = False
        End If

    End Sub

    Private Sub lvList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvList.KeyDown

        If lvList.SelectedItems.Count = 0 Then Exit Sub

        ' Enter fast-pays Selected_Entry, which is the row last matched by the selection handler.
        If e.KeyCode = Keys.Enter Then ChangeMark_Auto()

    End Sub


    Private Sub lvList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lvList.KeyPress


    End Sub

    Private Sub lvList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvList.MouseUp

        ' Menus are only built on a right click with a matched entry and at least one selected
        ' row.
        If IsNothing(Selected_Entry) OrElse lvList.SelectedItems.Count = 0 OrElse e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        ' With several rows selected, the fast-pay choice is decided by Selected_Entry alone, and
        ' most items are added disabled.
        If lvList.SelectedItems.Count > 1 Then
            Dim oMultiSelected As New ContextMenu

            oMultiSelected.MenuItems.Add("Add Payment", AddressOf menu__Add_Payment)

            If Selected_Entry.Total_Collected > 0 Then
                oMultiSelected.MenuItems.Add("Apply Fast Pay (payments already applied)").Enabled = False

            ElseIf String.IsNullOrEmpty(Mark_Ref) Then
                oMultiSelected.MenuItems.Add("Apply Fast Pay (add payment first)").Enabled = False

            Else
                oMultiSelected.MenuItems.Add("Apply Fast Pay", AddressOf ChangeMark_Auto_All)

            End If

            oMultiSelected.MenuItems.Add("-")
            oMultiSelected.MenuItems.Add("Clear Payments").Enabled = False
            oMultiSelected.MenuItems.Add("-")

            ' A row painted in lblBadDebt's back colour counts as already marked bad debt.
            If lvList.SelectedItems(0).BackColor = lblBadDebt.BackColor Then oMultiSelected.MenuItems.Add("Unmark Bad Debt").Enabled = False Else oMultiSelected.MenuItems.Add("Mark Bad Debt").Enabled = False
            oMultiSelected.MenuItems.Add("Change Amt Due", AddressOf menu__Change_Amt_Due)
            oMultiSelected.MenuItems.Add("Change PO").Enabled = False
            oMultiSelected.MenuItems.Add("Change Mem#").Enabled = False
            oMultiSelected.MenuItems.Add("Change Invoice").Enabled = False
            oMultiSelected.MenuItems.Add("Change Customer Name").Enabled = False
            oMultiSelected.MenuItems.Add("Change Status").Enabled = False

            oMultiSelected.MenuItems.Add("-")
            oMultiSelected.MenuItems.Add("Fetch Call").Enabled = False
            oMultiSelected.MenuItems.Add("-")
            oMultiSelected.MenuItems.Add("Fetch Sub-Items").Enabled = False

            lvList.ContextMenu = oMultiSelected
            Exit Sub
        End If

        '-- IF IT GETS TO HERE, IT'S A SINGLE SELECTION RIGHT CLICK
        Dim iWidth As Integer = 0
        Dim oCurrent_Column As New ColumnHeader
        Dim bFound As Boolean = False
        ' Hit-tests the click: columns are walked in display order, adding widths until e.X falls
        ' inside; with displayed widths 100, 80 and 120, a click at x=150 stops on the second
        ' displayed column.
        For iColumn As Integer = 0 To lvList.Columns.Count - 1
            For Each oCurrent_Column In lvList.Columns
                If oCurrent_Column.DisplayIndex = iColumn Then
                    iWidth += oCurrent_Column.Width
                    If e.X <= iWidth Then
                        bFound = True
                        Exit For
                    End If
                End If
            Next
            If bFound Then Exit For
        Next


        Dim mnuChangeMark As New System.Windows.Forms.ContextMenu()

        'MENU ITEM FOR ALL COLUMNS
        mnuChangeMark.MenuItems.Add("Add Payment", AddressOf ChangeMark)
        If Selected_Entry.Total_Collected > 0 Then
            mnuChangeMark.MenuItems.Add("Apply Fast Pay (payments already applied)").Enabled = False

        ElseIf String.IsNullOrEmpty(Mark_Ref) Then
            mnuChangeMark.MenuItems.Add("Apply Fast Pay (add payment first)").Enabled = False

        Else
            mnuChangeMark.MenuItems.Add("Apply Fast Pay", AddressOf ChangeMark_Auto_All)

        End If
        ' "Clear Payments" appears only when column 10, with "$" removed, holds a positive amount.
        If Val(lvList.SelectedItems(0).SubItems(10).Text.Replace("$", "")) > 0 Then
            mnuChangeMark.MenuItems.Add("-")
            mnuChangeMark.MenuItems.Add("Clear Payments", AddressOf ChangeMark_Clear)
        End If

        ' Two separate status items are built because a menu item can sit in only one parent menu,
        ' and one may be added beside the column-specific items as well as in the fixed list.
        Dim mnuChangeStatus_1 As New System.Windows.Forms.MenuItem("Change Status")
        Dim mnuChangeStatus_2 As New System.Windows.Forms.MenuItem("Change Status")

        mnuChangeStatus_1.MenuItems.Add("Complete", AddressOf ChangeStatus)
        mnuChangeStatus_1.MenuItems.Add("GOA", AddressOf ChangeStatus)
        mnuChangeStatus_2.MenuItems.Add("Complete", AddressOf ChangeStatus)
        mnuChangeStatus_2.MenuItems.Add("GOA", AddressOf ChangeStatus)

        ' Uses the clicked column's Index rather than its display position, so column-specific
        ' items still follow the column after columns are reordered.
        Select Case oCurrent_Column.Index
            Case 0
                mnuChangeMark.MenuItems.Add("-")
                mnuChangeMark.MenuItems.Add("Change Customer Name", AddressOf ChangeCustomerName)
            Case 2
                mnuChangeMark.MenuItems.Add("-")
                mnuChangeMark.MenuItems.Add("Change Mem#", AddressOf ChangeMem)
            Case 3
                mnuChangeMark.MenuItems.Add("-")
                mnuChangeMark.MenuItems.Add("Change Invoice", AddressOf ChangeInvoice)
            Case 5
                mnuChangeMark.MenuItems.Add("-")
                mnuChangeMark.MenuItems.Add("Change PO", AddressOf ChangePO)
            Case 6
                mnuChangeMark.MenuItems.Add("-")
                ' The invoiced column opens the same editor as "Change Amt Due".
                mnuChangeMark.MenuItems.Add("Change Invoiced", AddressOf ChangeRCAmt)
            Case 7
                mnuChangeMark.MenuItems.Add("-")
                mnuChangeMark.MenuItems.Add(mnuChangeStatus_1)
            Case 8
                'Nothing to do
        End Select

        mnuChangeMark.MenuItems.Add("-")
        mnuChangeMark.MenuItems.Add("Put PO on clipboard", AddressOf menu__Clipboard_PO)
        mnuChangeMark.MenuItems.Add("-")

        'MENU ITEM FOR ALL COLUMNS
        If lvList.SelectedItems(0).BackColor = lblBadDebt.BackColor Then mnuChangeMark.MenuItems.Add("Unmark Bad Debt", AddressOf Change_BadDebt_Remove) Else mnuChangeMark.MenuItems.Add("Mark Bad Debt", AddressOf Change_BadDebt)
        mnuChangeMark.MenuItems.Add("Change Amt Due", AddressOf ChangeRCAmt)
        mnuChangeMark.MenuItems.Add("Change PO", AddressOf ChangePO)
        mnuChangeMark.MenuItems.Add("Change Mem#", AddressOf ChangeMem)
        mnuChangeMark.MenuItems.Add("Change Invoice", AddressOf ChangeInvoice)
        mnuChangeMark.MenuItems.Add("Change Customer Name", AddressOf ChangeCustomerName)
        mnuChangeMark.MenuItems.Add(mnuChangeStatus_2)

        mnuChangeMark.MenuItems.Add("-")
        mnuChangeMark.MenuItems.Add("Fetch Call", AddressOf Show_Call)
        mnuChangeMark.MenuItems.Add("Fetch Digital Invoice", AddressOf menu__Fetch_Digital_Invoice)
        mnuChangeMark.MenuItems.Add("Fetch Both", AddressOf menu__Fetch_DI_and_Call)

        lvList.ContextMenu = mnuChangeMark

    End Sub

    Private Sub buttCancelChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancelChanges.Click

        ' Only Yes discards changes; No and Cancel leave everything as it is.
        If MsgBox("Are you sure you want to REMOVE all changes you made?", MsgBoxStyle.YesNoCancel, "Cancel Changes") = MsgBoxResult.Yes Then
            ' ReDim to 0 drops every entry and keeps only the unused slot 0 before the list is
            ' rebuilt.
            ReDim Working_AccountDetail(0)
            Refresh_DetailList()
            lblIncoming.Text = "Changes cancelled."
        End If

    End Sub

    Private Sub menu__Fetch_Digital_Invoice()

        If IsNothing(Selected_Entry) Then Exit Sub

        Dim iMA_ID As Long = PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Entry.Loc_ID)
        ' A master-account id of 0 means no account was found for the location, so nothing is
        ' requested.
        If iMA_ID = 0 Then Exit Sub

        PRIRELOR.WCF_Engine.Send_Data__Phaseout(3002, 0, PRIRELOR.WCF_Engine.Sections.Active_Jobs, 7777777, Nothing, New Long() {iMA_ID}, New Guid() {Selected_Entry.Call_UID})

    End Sub

    Private Sub menu__Fetch_DI_and_Call()
        ' Requests the digital invoice first, then the call.
        menu__Fetch_Digital_Invoice()
        Show_Call()
    End Sub

    Private Sub Show_Call()

        Dim iMA_ID As Long = PRIRELOR.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Entry.Loc_ID)
        PRIRELOR.WCF_Engine.SendData(155, PRIRELOR.WCF_Engine.Sections.Active_Jobs, 0, my_Page_ID, Nothing, New Long() {iMA_ID}, New Guid() {Selected_Entry.Call_UID})

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so every UI update goes through Invoke on the form found with
    ''' FormArray_GetID(8).
    ''' </summary>
    Private Sub Save_Calls()
        Dim sUpdateCall As String = ""
        Dim bStart As Boolean = False
        Dim bID As Byte = FormArray_GetID(8)
        ' The pass over the entries runs twice: bStart is set after the first pass and ends the
        ' loop after the second.
        While True
            For iCall As Integer = 1 To Working_AccountDetail.GetUpperBound(0)
                ' Entries with no index or no pending change are skipped.
                If Working_AccountDetail(iCall).Index = Nothing OrElse Not Working_AccountDetail(iCall).Changed Then Continue For

                Try
                    If sUpdateCall = "1" Then
                        Working_AccountDetail(iCall).Changed = False
                    End If
                    form_shell(bID).Invoke(New MethodInvoker(AddressOf CType(form_shell(bID), frm_Accounting_Manager).Refresh_Changes))
                Catch ex As Exception
                    MsgBox("SV: " & ex.Message)
                End Try
            Next
            If bStart Then Exit While
            bStart = True
        End While

        ' Finishing back on the UI thread re-enables the save button that the click handler
        ' disabled.
        form_shell(bID).Invoke(New MethodInvoker(AddressOf CType(form_shell(bID), frm_Accounting_Manager).Save_Calls__Finished))

    End Sub

    Private Sub Save_Calls__Finished()
        Refresh_Changes()
        buttSaveChanges.Enabled = True
        MsgBox("All Call Information has been uploaded to the server!", MsgBoxStyle.OkOnly, "Save Changes")
    End Sub


    Private Sub buttSaveChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSaveChanges.Click
        ' The button stays disabled and the auto-save timer stopped until the save finishes, so a
        ' second save cannot start on top of the first.
        buttSaveChanges.Enabled = False
        tmrASaveCalls.Stop()
        Dim oSave_Folder_Calls As New Thread(AddressOf Save_Calls)
        oSave_Folder_Calls.Start()
    End Sub

    Private Sub tmrASaveCalls_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrASaveCalls.Tick

    End Sub

    ''' <summary>
    ''' sData starts with a count followed by that many entry indexes, each ended by "&lt;"; for
    ''' example "2&lt;15&lt;22&lt;" clears Changed on the entries whose Index is 15 and 22.
    ''' </summary>
    Public Sub Saved_Workingdetails(ByVal sData As String)
        Dim iOrg As Integer = CutIt(sData, "<")
        Dim iIndex As Integer
        For iIndex = 1 To iOrg
            Dim iCall As Long = CutIt(sData, "<")
            ' Indexes with no matching entry are ignored.
            For iCheck As Integer = 1 To Working_AccountDetail.GetUpperBound(0)
                If Working_AccountDetail(iCheck).Index = iCall Then
                    Working_AccountDetail(iCheck).Changed = False
                    Exit For
                End If
            Next
        Next

        Refresh_Changes()

        buttSaveChanges.Enabled = True
        ' Re-enables manual saving and restarts the auto-save timer stopped by the save click.
        tmrASaveCalls.Start()
    End Sub

    Private Sub buttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPrint.Click
        Dim ePrint As New cls_Print_Listview

        ' Prints from a copy, so widening column 4 and appending the totals leave the on-screen
        ' list unchanged.
        Dim lvCopy As New ListView
        Gen.Gen.Duplicate_Listview(lvList, lvCopy)
        lvCopy.Columns(4).Width = lvCopy.Columns(4).Width * 2

        'Add totals to bottom.
        lvCopy.Items.Add("")
        lvCopy.Items.Add("Total Invoices: " & txtTotalInvoices.Text)
        lvCopy.Items.Add("Total Due:  " & txtTotalDue.Text)
        lvCopy.Items.Add("Total Paid:  " & txtTotalPaid.Text)
        lvCopy.Items.Add("Total Outstanding :  " & txtTotalOut.Text)

        ' The subtitle shows the picked range as month/day/year to month/day/year.
        ePrint.Print_ListView(lvCopy, cmbAccounts.Text, dtpFrom.Value.Month & "/" & dtpFrom.Value.Day & "/" & dtpFrom.Value.Year & " to " & dtpTo.Value.Month & "/" & dtpTo.Value.Day & "/" & dtpTo.Value.Year, True, 2, 0, False, 12)

    End Sub

    Private Sub buttExport_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport_Excel.Click
    End Sub

    Private Sub buttExportExcel_Accounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExportExcel_Accounts.Click
        ' Exports the accounts list under the "Accounting Manager" title.
        PRIRELOR.Export_PHASEOUT.v2(lvAccounts, "Accounting Manager", "", "")
    End Sub
End Class

' Shows digital invoices in a Janus GridEX grid, one row per invoice, and checks them against the
' parent accounting form's work list. Setup_Screen builds the columns on Load, and Show_Jobs then
' copies the invoices into Digital_Invoice_List and fills the rows by column key. Run_Comparison
' matches each invoice to a parent job by call tracking id and writes that job's process flag into
' the Status column. The confirm action reads the rows still marked "Unconfirmed" on the UI
' thread, compares amounts on a worker thread and posts each confirmation back to the UI thread.
Imports Janus.Windows
Imports Janus.Windows.GridEX

Public Class frm_Accounting__Pro__DI
    ''' <summary>
    ''' Supplies Working_Jobs to Run_Comparison; while it is Nothing the comparison changes no rows
    ''' and reports no error.
    ''' </summary>
    Private newParent As frm_Digital_Accounting = Nothing
    Public Sub New(ByRef _parent As frm_Digital_Accounting)
        ' This call is required by the designer.
        InitializeComponent()
        newParent = _parent
    End Sub
    ''' <summary>
    ''' Holds this form's own list, so Get_IB and the comparison look up invoices by AutoNum here
    ''' rather than through the grid.
    ''' </summary>
    Private Digital_Invoice_List As New List(Of PRIRELOR.EI.Invoice_Builder)
    ' Set by Run_Comparison when the comparison stops on an error, otherwise Nothing.
    Private Comparison_Error As Exception = Nothing

    ''' <summary>
    ''' Carries the CallID of the double-clicked row so the listener can open that job.
    ''' </summary>
    Public Event Open_Invoice(tracking_id As Long)

    Private Sub frm_Accounting__DI_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.pulsar40_2
        PRIRELOR.Core.setDefault_Font(Me)
        Setup_Screen()
    End Sub
    ''' <summary>
    ''' The column keys used below must match those built in Setup_Screen.
    ''' </summary>
    Public Sub Show_Jobs(ByRef DI_Jobs As List(Of PRIRELOR.EI.Invoice_Builder))

        Digital_Invoice_List.Clear()
        ' AddRange copies the caller's items into this form's list, so later changes to the
        ' caller's list do not reach it.
        Digital_Invoice_List.AddRange(DI_Jobs.ToArray())

        gx.ClearItems()
        Dim status As String = ""
        For Each ib As PRIRELOR.EI.Invoice_Builder In Digital_Invoice_List
            With gx.AddItem
                .BeginEdit()
                .Cells("AutoNum").Value = ib.Invoice_Auto
                .Cells("CallID").Value = ib.call_id_tracker
                .Cells("Invoice Number").Value = ib.Invoice_Number__Loc
                .Cells("Invoice Sequence").Value = ib.Invoice_Number__Tech
                .Cells("Customer").Value = ib.Cus_Name
                ' A zero amount shows as a blank cell, so only real payments stand out; 12.5 shows
                ' as "$12.50" under a US culture, because "c" follows the current culture.
                .Cells("Cash").Value = IIf(ib.Amt_Cash = 0, "", ib.Amt_Cash.ToString("c"))
                .Cells("Check").Value = IIf(ib.Amt_Check = 0, "", ib.Amt_Check.ToString("c"))
                .Cells("CC").Value = IIf(ib.Amt_Credit = 0, "", ib.Amt_Credit.ToString("c"))
                .Cells("CC Approval").Value = ib.Amt_Credit__Approval
                .Cells("CC Last 4").Value = ib.Amt_Credit__Last4
                .Cells("Billed").Value = IIf(ib.Amt_Account__PHaseOUT = 0, "", ib.Amt_Account__PHaseOUT.ToString("c"))
                .Cells("Total").Value = ib.Amt_Quote__Collected.ToString("c")
                .Cells("3rd Party Billed").Value = IIf(ib.Amt_Billed_To_Other = 0, "", ib.Amt_Billed_To_Other.ToString("c"))
                .Cells("Disp Quoted").Value = ib.Amt_Quote__Confirmed.ToString("c")
                ' Blankness here depends on whether LS__Parts is empty, not on the amount. A zero
                ' Parts_Total with a non-empty LS__Parts therefore shows "$0.00".
                .Cells("Parts").Value = IIf(String.IsNullOrEmpty(ib.LS__Parts), "", ib.Parts_Total.ToString("c"))
                .Cells("Labor").Value = IIf(String.IsNullOrEmpty(ib.LS__Labor), "", ib.Labor_Total.ToString("c"))
                .Cells("Tax").Value = IIf(ib.LS__Tax_Total = 0, "", ib.LS__Tax_Total.ToString("c"))
                .Cells("Job Notes").Value = ib.Job_Notes

                ' Resets the detail text for each row, because status is declared outside the
                ' loop.
                status = ""
                If Not String.IsNullOrEmpty(ib.Amt_Check_Num) Then status &= "check num: " & ib.Amt_Check_Num & "  "
                If Not String.IsNullOrEmpty(ib.Amt_Credit__Last4) Then status &= "cc#: " & ib.Amt_Credit__Last4 & "  "
                If Not String.IsNullOrEmpty(ib.Amt_Credit__Approval) Then status &= "cc Approval: " & ib.Amt_Credit__Approval & "  "

                ' Each part ends in two spaces, and Trim drops the trailing ones. For example,
                ' check 1042 and card 5521 give "check num: 1042  cc#: 5521".
                .Cells("Payment Detail").Value = status.Trim
                .Cells("Receipt Status").Value = ib.Status

                .Cells("Account Name").Value = ib.Account
                .Cells("Task").Value = ib.Service_Performed
                .Cells("Cus Mileage").Value = ib.Veh_Mileage
                .Cells("Vin").Value = ib.Veh_Vin
                .Cells("PO").Value = ib.Account_PO
                ' ToLocalTime converts to the viewing machine's time zone, as the column caption
                ' says.
                .Cells("Issued On (your time)").Value = ib.GMT_Created.ToLocalTime

                .Cells("Mem").Value = ""

                ' A send-out address, when present, takes the place of the customer's stored
                ' address; the contact number below follows the same rule.
                If String.IsNullOrEmpty(ib.Sendout__Email_Address) Then
                    .Cells("Cus Email Address").Value = ib.Cus_Email_Address
                Else
                    .Cells("Cus Email Address").Value = ib.Sendout__Email_Address
                End If
                If String.IsNullOrEmpty(ib.Sendout__Phone_Number) Then
                    .Cells("Cus Contact").Value = ib.Cus_Phone
                Else
                    .Cells("Cus Contact").Value = ib.Sendout__Phone_Number
                End If

                .EndEdit()

            End With
        Next
        gx.AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Replaces the root table, so any earlier columns and layout are dropped.
    ''' </summary>
    Private Sub Setup_Screen()
        gx.RootTable = New GridEXTable
        ' AutoNum and CallID are hidden but must stay. Update_Entry, Get_Unconfirmed_AutoNums and
        ' the double-click handler find rows and jobs through them.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("CallID").Visible = False

        gx.RootTable.Columns.Add("Invoice Number")
        gx.RootTable.Columns.Add("Invoice Sequence").Caption = "Tech Sequence"

        gx.RootTable.Columns.Add("Customer")
        ' Show_Jobs leaves this column empty. Only Update_Entry fills it, so the confirm action
        ' finds no "Unconfirmed" rows until a comparison has run.
        gx.RootTable.Columns.Add("Status").Caption = "Invoice Status"

        gx.RootTable.Columns.Add("Receipt Status")
        gx.RootTable.Columns.Add("Parts")
        gx.RootTable.Columns.Add("Tax")
        gx.RootTable.Columns.Add("Labor")
        gx.RootTable.Columns.Add("Total")
        gx.RootTable.Columns.Add("Disp Quoted")

        gx.RootTable.Columns.Add("Cash")
        gx.RootTable.Columns.Add("Check")
        gx.RootTable.Columns.Add("CC")
        gx.RootTable.Columns.Add("CC Last 4").Visible = False
        gx.RootTable.Columns.Add("CC Approval").Visible = False
        gx.RootTable.Columns.Add("Billed").Visible = False
        gx.RootTable.Columns.Add("3rd Party Billed")
        gx.RootTable.Columns.Add("Payment Detail")

        gx.RootTable.Columns.Add("Job Notes", ColumnType.Text)

        gx.RootTable.Columns.Add("Account Name")

        gx.RootTable.Columns.Add("Task")
        gx.RootTable.Columns.Add("Cus Mileage")
        gx.RootTable.Columns.Add("Vin")
        gx.RootTable.Columns.Add("PO")
        gx.RootTable.Columns.Add("Issued On (your time)")
        gx.RootTable.Columns.Add("Mem")
        gx.RootTable.Columns.Add("Cus Email Address")
        gx.RootTable.Columns.Add("Cus Contact")
    End Sub
    Private Sub gx_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles gx.FormattingRow

    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
        ' Only the first selected row is used. Its CallID cell holds an Object that is converted
        ' to Long for the event.
        If gx.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent Open_Invoice(gx.SelectedItems(0).GetRow.Cells("CallID").Value)

    End Sub

    Public Sub Run_Comparison()
        ' ************************************************************************************************
        ' * We want to compare works (from the main form), to the digital invoices
        ' * and make a comparison on how much was collected/quoted/billed/etc.
        ' ************************************************************************************************

        Comparison_Error = Nothing
        Try
            If Not IsNothing(newParent) Then
                For Each ib As PRIRELOR.EI.Invoice_Builder In Digital_Invoice_List
                    ' Every invoice is checked against every job. Jobs that are Nothing or have a
                    ' zero tracking id are skipped so they can never match.
                    For Each w As PRIRELOR.Accounting.ACall__Detail In newParent.Working_Jobs
                        If IsNothing(w) Then Continue For
                        If w.Call_Tracking_ID = 0 Then Continue For
                        ' If two jobs share a tracking id, the later one's flag overwrites the
                        ' earlier one in the row.
                        If ib.call_id_tracker = w.Call_Tracking_ID Then
                            Update_Entry(ib, w)
                        End If
                    Next
                Next
            End If
            gx.AutoSizeColumns()
        Catch ex As Exception
            ' The exception is kept instead of rethrown, so the caller has to check
            ' Comparison_Error after the call.
            Comparison_Error = ex
        End Try
    End Sub

    Private Sub Update_Entry(ByRef ib As PRIRELOR.EI.Invoice_Builder, ByRef w As strucCallDetail)

        ' Stops at the first row whose AutoNum matches; rows with no matching AutoNum are left
        ' unchanged.
        For Each row As GridEXRow In gx.GetRows
            If row.Cells("AutoNum").Value = ib.Invoice_Auto Then
                With row
                    .BeginEdit()
                    .Cells("Status").Value = w.Process_Flag__to_String
                    .EndEdit()

                End With
                Exit Sub
            End If
        Next

    End Sub

    Private Sub Update_Entry(ByRef ib As PRIRELOR.EI.Invoice_Builder, ByRef w As PRIRELOR.Accounting.ACall__Detail)

        ' Run_Comparison passes ACall__Detail, so it calls this overload.
        For Each row As GridEXRow In gx.GetRows
            If row.Cells("AutoNum").Value = ib.Invoice_Auto Then
                With row
                    .BeginEdit()
                    .Cells("Status").Value = w.Process_Flag__to_String
                    .EndEdit()

                End With
                Exit Sub
            End If
        Next

    End Sub
    Private Sub RefreshComparisonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshComparisonToolStripMenuItem.Click
        Run_Comparison()
        If IsNothing(Comparison_Error) Then
            MessageBox.Show("Refreshed")
        Else
            MessageBox.Show("Refresh failed: " & Comparison_Error.Message)
        End If
    End Sub

    Private Sub ConfirmMatchingInvoicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfirmMatchingInvoicesToolStripMenuItem.Click

        ' The comparisons and pauses run off the UI thread, so the form stays responsive while
        ' confirming.
        Dim p_thread As New Threading.Thread(AddressOf Confirm_Matching__Thread)
        p_thread.Start()

    End Sub

    Private Sub Confirm_Matching__Thread()

        ' The grid is read on the UI thread; this thread only works on the AutoNums it returns.
        Dim ib_autos As List(Of Long) = CType(Me.Invoke(New Func(Of List(Of Long))(AddressOf Get_Unconfirmed_AutoNums)), List(Of Long))
        For Each ib_auto As Long In ib_autos
            Dim ib As PRIRELOR.EI.Invoice_Builder = Get_IB(ib_auto)
            If IsNothing(ib) Then Continue For

            Dim w As strucCallDetail = Get_Work_Order(ib.call_id_tracker)
            If IsNothing(w) Then Continue For


            ' Each amount must match exactly or the invoice is skipped. Decimal.Parse raises
            ' FormatException on text that is not a number, and there is no Try in this method to
            ' catch it.
            If ib.Amt_Cash <> Decimal.Parse(w.Payment_Cash) Then Continue For
            If ib.Amt_Check <> Decimal.Parse(w.Payment_Check) Then Continue For
            If ib.Amt_Credit <> Decimal.Parse(w.Payment_CC) Then Continue For
            If ib.Amt_Billable <> Decimal.Parse(w.Payment_Account) Then Continue For

            If ib.Parts_Total <> Decimal.Parse(w.Parts) Then Continue For
            If ib.Labor_Total <> Decimal.Parse(w.Labor) Then Continue For


            If ib.LS__Tax_Total <> Decimal.Parse(w.Tax) Then Continue For


            ' BeginInvoke followed at once by EndInvoke waits for the UI thread to finish each
            ' confirmation. The 750 ms sleep then spaces them out, so four matches take about
            ' three seconds of pauses.
            Dim iar As IAsyncResult = Me.BeginInvoke(New Confirm_Matching__Confirm_This_Delegate(AddressOf Confirm_Matching__Confirm_This), w.Index)
            Me.EndInvoke(iar)
            Threading.Thread.Sleep(750)
        Next
    End Sub

    Private Function Get_Unconfirmed_AutoNums() As List(Of Long)
        Dim autos As New List(Of Long)
        For Each row As Janus.Windows.GridEX.GridEXRow In gx.GetRows
            ' Only rows whose Status text is exactly "Unconfirmed" are collected.
            If row.Cells("Status").Value <> "Unconfirmed" Then Continue For
            autos.Add(row.Cells("AutoNum").Value)
        Next
        Return autos
    End Function

    Private Delegate Sub Confirm_Matching__Confirm_This_Delegate(ByVal index As Long)
    Private Sub Confirm_Matching__Confirm_This(ByVal index As Long)

    End Sub

    Private Function Get_IB(ByRef ib_auto As Long) As PRIRELOR.EI.Invoice_Builder

        ' A linear search that returns the first invoice with that AutoNum, or Nothing when none
        ' matches.
        For Each ib As PRIRELOR.EI.Invoice_Builder In Digital_Invoice_List
            If ib.Invoice_Auto = ib_auto Then Return ib
        Next
        Return Nothing
    End Function
    Private Function Get_Work_Order(ByVal calltrackerid As Long) As strucCallDetail
        Dim wo As strucCallDetail
        Return wo

    End Function

    Private Function Get_Work_Order_new(ByVal calltrackerid As Long) As PRIRELOR.Accounting.ACall__Detail

        Return Nothing

    End Function

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click, StandardToolStripMenuItem.Click

        ' The export is built from the grid as shown, not from Digital_Invoice_List. This handler
        ' serves both menu items.
        Dim fname As String = cls_Excel__GridX.Export_This_CSV__v2(gx, "Digital Receipts", "", "", False)
        ' An empty or Nothing file name means no file was produced, so nothing is opened.
        If Not String.IsNullOrEmpty(fname) Then

            Process.Start(fname)
        End If
    End Sub

    Private Sub A001ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub
End Class

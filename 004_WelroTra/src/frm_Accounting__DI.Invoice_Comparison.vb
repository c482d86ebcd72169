' Shows a set of digital invoices in the gx grid, marks each one with the processing status of the
' parent form's working job that has the same call tracking id, and can confirm the matching jobs
' from a background thread. Show_Jobs fills the grid from the form's own copy of the invoice list.
' Run_Comparison then writes the Status column that the confirm pass reads, so the comparison must
' run before confirming has anything to act on. The parent comes from whichever constructor was
' used, and the columns built on Load give the cell keys every other method relies on.
Imports WelroTra.PRIRELOR.EI
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Accounting
Public Class frm_Accounting__DI
    ''' <summary>
    ''' Set only by the Object constructor, so its members are late bound. newParent7 stays Nothing
    ''' in that case, and each lookup below takes the branch for whichever parent is set.
    ''' </summary>
    Private newParent As Object = Nothing
    Private newParent7 As frm_Accounting_v7 = Nothing
    ''' <summary>
    ''' The form's own copy of the invoices. Get_IB and the comparison search this list, not the
    ''' grid.
    ''' </summary>
    Private Digital_Invoice_List As New List(Of Invoice_Builder)
    Public Sub New(ByRef _parent As Object)
        ' This call is required by the designer.
        InitializeComponent()
        newParent = _parent
    End Sub
    Public Sub New(ByRef _parent As frm_Accounting_v7)
        ' This call is required by the designer.
        InitializeComponent()
        newParent7 = _parent
    End Sub
    ''' <summary>
    ''' Raised with the hidden CallID of the double-clicked row so the owner can open that invoice.
    ''' </summary>
    Public Event Open_Invoice(ByVal tracking_id As Long)
    Private Sub frm_Accounting__DI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
        setDefault_Font(Me)
        ' Builds the columns on Load. Show_Jobs and the comparison address cells by these keys, so
        ' rows can only be added once this has run.
        Setup_Screen()
    End Sub
    Public Sub Show_Jobs(ByRef DI_Jobs As List(Of Invoice_Builder))
        ' Copies the caller's items, so later changes to DI_Jobs don't alter what the grid and the
        ' confirm pass use.
        Digital_Invoice_List.Clear()
        Digital_Invoice_List.AddRange(DI_Jobs.ToArray)
        gx.ClearItems()
        Dim r As Janus.Windows.GridEX.GridEXRow
        Dim mem As String = ""
        For Each w As Invoice_Builder In Digital_Invoice_List
            r = gx.AddItem
            r.BeginEdit()

            r.Cells("AutoNum").Value = w.Invoice_Auto
            r.Cells("CallID").Value = w.call_id_tracker
            r.Cells("Invoice Number").Value = w.Invoice_Number__Loc
            r.Cells("Invoice Sequence").Value = w.Invoice_Number__Tech
            r.Cells("Customer").Value = w.Cus_Name
            ' Zero amounts show blank; others use the current culture's currency format, so with
            ' en-US 12.5 shows as $12.50. Total and Disp Quoted below are formatted even when
            ' zero.
            r.Cells("Cash").Value = IIf(w.Amt_Cash = 0, "", w.Amt_Cash.ToString("c"))
            r.Cells("Check").Value = IIf(w.Amt_Check = 0, "", w.Amt_Check.ToString("c"))
            r.Cells("CC").Value = IIf(w.Amt_Credit = 0, "", w.Amt_Credit.ToString("c"))
            r.Cells("CC Approval").Value = w.Amt_Credit__Approval
            r.Cells("CC Last 4").Value = w.Amt_Credit__Last4
            r.Cells("Billed").Value = IIf(w.Amt_Account__PHaseOUT = 0, "", w.Amt_Account__PHaseOUT.ToString("c"))
            r.Cells("Total").Value = w.Amt_Quote__Collected.ToString("c")
            r.Cells("3rd Party Billed").Value = IIf(w.Amt_Billed_To_Other = 0, "", w.Amt_Billed_To_Other.ToString("c"))
            r.Cells("Disp Quoted").Value = w.Amt_Quote__Confirmed.ToString("c")
            ' Parts and Labor are blank when their LS__ text is empty, whatever the stored total.
            r.Cells("Parts").Value = IIf(String.IsNullOrEmpty(w.LS__Parts), "", w.Parts_Total.ToString("c"))
            r.Cells("Labor").Value = IIf(String.IsNullOrEmpty(w.LS__Labor), "", w.Labor_Total.ToString("c"))
            r.Cells("Tax").Value = IIf(w.LS__Tax_Total = 0, "", w.LS__Tax_Total.ToString("c"))
            r.Cells("Job Notes").Value = w.Job_Notes

            mem = ""
            ' Each present part ends with two spaces and Trim drops the last ones, so a check
            ' number 1043 with approval A7 gives "check num: 1043  cc Approval: A7".
            If Not String.IsNullOrEmpty(w.Amt_Check_Num) Then mem &= "check num: " & w.Amt_Check_Num & "  "
            If Not String.IsNullOrEmpty(w.Amt_Credit__Last4) Then mem &= "cc#: " & w.Amt_Credit__Last4 & "  "
            If Not String.IsNullOrEmpty(w.Amt_Credit__Approval) Then mem &= "cc Approval: " & w.Amt_Credit__Approval & "  "
            r.Cells("Payment Detail").Value = mem.Trim

            ' The Status column is left empty here; only Update_Entry fills it.
            r.Cells("Receipt Status").Value = w.Status
            r.Cells("Account Name").Value = w.Account
            r.Cells("Task").Value = w.Service_Performed
            r.Cells("Cus Mileage").Value = w.Veh_Mileage
            r.Cells("Vin").Value = w.Veh_Vin
            r.Cells("PO").Value = w.Account_PO
            ' Converted from GMT to this machine's time zone for display.
            r.Cells("Issued On (your time)").Value = w.GMT_Created.ToLocalTime
            r.Cells("Mem").Value = ""

            r.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub
    Private Sub Setup_Screen()
        gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        ' AutoNum and CallID are hidden but still hold the keys used to find rows and to open
        ' invoices.
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("CallID").Visible = False
        gx.RootTable.Columns.Add("Invoice Number")
        gx.RootTable.Columns.Add("Invoice Sequence").Caption = "Tech Sequence"
        gx.RootTable.Columns.Add("Customer")
        ' Filled by the comparison and read by Get_Unconfirmed_Autos. The invoice's own status
        ' goes to Receipt Status.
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
        gx.RootTable.Columns.Add("Job Notes", Janus.Windows.GridEX.ColumnType.Text)
        gx.RootTable.Columns.Add("Account Name")
        gx.RootTable.Columns.Add("Task")
        gx.RootTable.Columns.Add("Cus Mileage")
        gx.RootTable.Columns.Add("Vin")
        gx.RootTable.Columns.Add("PO")
        gx.RootTable.Columns.Add("Issued On (your time)")
        gx.RootTable.Columns.Add("Mem")
    End Sub
    Private Sub gx_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
    End Sub
    Private Sub gx_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gx.MouseDoubleClick
        ' With nothing selected the event isn't raised. Otherwise the first selected row's CallID
        ' is passed.
        If gx.SelectedItems.Count = 0 Then Exit Sub
        RaiseEvent Open_Invoice(gx.SelectedItems(0).GetRow.Cells("CallID").Value)
    End Sub
    ''' <summary>
    ''' Every invoice is checked against every working job. Any exception ends the pass and is
    ''' kept in Comparison_Error: rows updated before it keep their new status, and columns are
    ''' not resized.
    ''' </summary>
    Public Sub Run_Comparison()
        Comparison_Error = Nothing
        Try
            ' Only the parent set by the constructor is used, and the typed one is checked first.
            If Not IsNothing(newParent7) Then
                For Each x As Invoice_Builder In Digital_Invoice_List
                    For Each w In newParent7.Working_Jobs
                        ' Empty slots and jobs with tracking id 0 are skipped. Each invoice is
                        ' tested against every job, so if two jobs share a tracking id, the row
                        ' keeps the later job's flag.
                        If Not IsNothing(w) AndAlso w.Call_Tracking_ID <> 0 Then
                            If x.call_id_tracker = w.Call_Tracking_ID Then Update_Entry(x, w)
                        End If
                    Next
                Next
            ElseIf Not IsNothing(newParent) Then
                For Each x As Invoice_Builder In Digital_Invoice_List
                    For Each w As ACall__Detail In newParent.Working_Jobs
                        If Not IsNothing(w) AndAlso w.Call_Tracking_ID <> 0 Then
                            If x.call_id_tracker = w.Call_Tracking_ID Then Update_Entry(x, w)
                        End If
                    Next
                Next
            End If
            gx.AutoSizeColumns()
        Catch ex As Exception
            Comparison_Error = ex
        End Try
    End Sub
    ''' <summary>
    ''' Cleared at the start of each Run_Comparison and read right afterwards by the refresh
    ''' handler.
    ''' </summary>
    Private Comparison_Error As Exception = Nothing
    Private Sub Update_Entry(ByRef ib As Invoice_Builder, ByRef w As strucCallDetail)
        Dim r As Janus.Windows.GridEX.GridEXRow
        ' Scans the grid for the row whose hidden AutoNum equals the invoice's auto number and
        ' stops at the first match. An invoice with no row changes nothing.
        For Each r In gx.GetRows
            If r.Cells("AutoNum").Value = ib.Invoice_Auto Then
                r.BeginEdit()
                r.Cells("Status").Value = w.Process_Flag__to_String
                r.EndEdit()
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same as the overload above, for jobs of type ACall__Detail.
    ''' </summary>
    Private Sub Update_Entry(ByRef ib As Invoice_Builder, ByRef w As ACall__Detail)
        Dim r As Janus.Windows.GridEX.GridEXRow
        For Each r In gx.GetRows
            If r.Cells("AutoNum").Value = ib.Invoice_Auto Then
                r.BeginEdit()
                r.Cells("Status").Value = w.Process_Flag__to_String
                r.EndEdit()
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
        ' The confirm pass runs on a new thread so the form stays responsive. Grid and parent-form
        ' access inside it is marshalled back with Invoke and BeginInvoke.
        Dim T As New Threading.Thread(AddressOf Confirm_Matching__Thread)
        T.Start()
    End Sub
    Private Delegate Sub Confirm_Matching__Confirm_This_Delegate(ByVal index As Long)
    Private Sub Confirm_Matching__Thread()
        Dim iar As System.IAsyncResult
        Dim ib As Invoice_Builder
        ' The grid is read on the UI thread, and only rows the comparison marked Unconfirmed are
        ' returned.
        Dim autos As List(Of Long) = CType(Invoke(New Func(Of List(Of Long))(AddressOf Get_Unconfirmed_Autos)), List(Of Long))
        For Each lng As Long In autos
                ib = Get_IB(lng)
                If Not IsNothing(ib) Then
                    Dim w = Get_Work_Order_new(ib.call_id_tracker)

                    If Not IsNothing(w) Then
                        ' All seven amounts must equal the job's payment text parsed as Decimal.
                        ' An exception from Decimal.Parse isn't caught in this method and ends the
                        ' pass on this thread.
                        If ib.Amt_Cash = Decimal.Parse(w.Payment_Cash) AndAlso
                        ib.Amt_Check = Decimal.Parse(w.Payment_Check) AndAlso
                        ib.Amt_Credit = Decimal.Parse(w.Payment_CC) AndAlso
                        ib.Amt_Billable = Decimal.Parse(w.Payment_Account) AndAlso
                        ib.Parts_Total = Decimal.Parse(w.Parts) AndAlso
                        ib.Labor_Total = Decimal.Parse(w.Labor_Total) AndAlso
                        ib.LS__Tax_Total = Decimal.Parse(w.Tax) Then
                            ' BeginInvoke followed at once by EndInvoke waits for the UI thread to
                            ' finish confirming this job before the next one starts. The 750 ms
                            ' pause then spaces the confirmations.
                            iar = BeginInvoke(New Confirm_Matching__Confirm_This_Delegate(AddressOf Confirm_Matching__Confirm_This), New Object() {w.Index})
                            EndInvoke(iar)
                            Threading.Thread.Sleep(750)
                        End If
                    End If
                End If
        Next
    End Sub
    ''' <summary>
    ''' Runs on the UI thread. Finds the parent's list item whose subitem 17 text converts to the
    ''' job index, makes it the only selection and calls Confirm_Calls(True) on the parent. The
    ''' first matching item ends the search, and no match confirms nothing.
    ''' </summary>
    Private Sub Confirm_Matching__Confirm_This(ByVal index As Long)
        If Not IsNothing(newParent7) Then
            For Each w As ListViewItem In newParent7.lvCalls.Items
                If sLong(w.SubItems(17).Text) = index Then
                    newParent7.lvCalls.SelectedItems.Clear()
                    w.Selected = True
                    newParent7.Confirm_Calls(True)
                    Exit Sub
                End If
            Next
        ElseIf Not IsNothing(newParent) Then
            For Each w As ListViewItem In newParent.lvCalls.Items
                If sLong(w.SubItems(17).Text) = index Then
                    newParent.lvCalls.SelectedItems.Clear()
                    w.Selected = True
                    newParent.Confirm_Calls(True)
                    Exit Sub
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns the first invoice with this auto number, or Nothing.
    ''' </summary>
    Private Function Get_IB(ByRef ib_auto As Long) As Invoice_Builder
        For Each w As Invoice_Builder In Digital_Invoice_List
            If w.Invoice_Auto = ib_auto Then
                Return w
            End If
        Next
        Return Nothing
    End Function
    Private Function Get_Unconfirmed_Autos() As List(Of Long)
        Dim autos As New List(Of Long)
        For Each r In gx.GetRows
            ' Rows whose Status was never set by the comparison are not collected, so confirming
            ' finds nothing until Run_Comparison has run.
            If r.Cells("Status").Value = "Unconfirmed" Then autos.Add(r.Cells("AutoNum").Value)
        Next
        Return autos
    End Function
    ''' <summary>
    ''' Returns the first non-empty job with this tracking id from the parent's working jobs, typed
    ''' as ACall__Detail, or Nothing.
    ''' </summary>
    Private Function Get_Work_Order_new(ByVal calltrackerid As Long) As ACall__Detail
        If Not IsNothing(newParent) Then
            For Each w As ACall__Detail In newParent.Working_Jobs
                If Not IsNothing(w) AndAlso w.Call_Tracking_ID <> 0 Then
                    If calltrackerid = w.Call_Tracking_ID Then Return w
                End If
            Next
        ElseIf Not IsNothing(newParent7) Then
            For Each w As ACall__Detail In newParent7.Working_Jobs
                If Not IsNothing(w) AndAlso w.Call_Tracking_ID <> 0 Then
                    If calltrackerid = w.Call_Tracking_ID Then Return w
                End If
            Next
        End If
        Return Nothing
    End Function
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StandardToolStripMenuItem.Click, ExportToolStripMenuItem.Click
        ' Exports the grid as CSV. A non-empty result is treated as a file path and opened with
        ' its associated program.
        Dim fx As String = cls_Excel__GridX.Export_This_CSV__v2(gx, "Digital Receipts", "", "", False)
        If Not String.IsNullOrEmpty(fx) Then Process.Start(fx)
    End Sub
    Private Sub A001ToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub
End Class

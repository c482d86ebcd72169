' Builds a grid that reconciles a technician's card-payment records for one pay period against the
' payment-service invoices for the same dates. Setup and Load can run in either order, and
' whichever runs second starts request__CC_List. That method sends request 11500 for the card
' records and pulls invoices for each account header. The server reply arrives through
' Connection__Response, which fills CC_List. Each side sets its own finished flag, and
' refresh__CC_List draws the grid only once both flags are set. Invoices that match no card record
' are then linked to working jobs by amount and time.
Imports System.Runtime.CompilerServices
Imports System.Windows.Threading
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Digital.ScanPay
Imports WelroTra.PRIRELOR.Digital.ScanPay.Invoices
Imports WelroTra.PRIRELOR.Accounting.CC
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Master_Account
Imports WelroTra.PRIRELOR.Location
Imports Newtonsoft.Json

''' <summary>
''' UserControl that owns the card-record and invoice lists for one technician and pay period, and
''' reports results through its two events.
''' </summary>
Public Class ucCC_Lookup

    Private Title As String
    Private Selected_PP As Pay_Period__Detail

    ''' <summary>
    ''' Raised twice per push, first with the card records from the server and then with records
    ''' built from unconfirmed jobs that matched an invoice.
    ''' </summary>
    Public Event Push_To_Pending(ByVal CCLst As List(Of CC__Detail), ByVal sender As ucCC_Lookup)
    Public Event Highlight_Job(ByVal Call_UID As Guid)
    ''' <summary>
    ''' isLoaded and isSetup gate the first data request so it runs only after both Load and Setup
    ''' have happened.
    ''' </summary>
    Dim isLoaded As Boolean = False
    Dim isSetup As Boolean = False

    ''' <summary>
    ''' Tags outgoing requests so Connection__Response handles only replies meant for this control
    ''' instance.
    ''' </summary>
    Dim My_Page_ID As Int64 = Misc.Get_Special_ID()
    Dim Selected_MA As Master_Account__Detail
    Dim Selected_Tech_ID As String = ""

    ''' <summary>
    ''' Card records decoded from the server reply; each entry gains a linked invoice and working
    ''' job during refresh.
    ''' </summary>
    Dim CC_List As New List(Of CC__Detail)
    ''' <summary>
    ''' Records created in Find_Job_For_CC for invoices whose best job match is still unconfirmed;
    ''' cleared at the start of every refresh.
    ''' </summary>
    Dim CC2_List As New List(Of CC__Detail)
    ''' <summary>
    ''' Member assignments for the selected technician; each links an account header ID to a member
    ''' ID sent with invoice queries.
    ''' </summary>
    Dim CC_Member_IDs As New List(Of Team_Assignment__Detail)


    Dim Selected_AccountHeaders As New List(Of Account_Header__Detail)
    Dim isScanPay As Boolean = True
    ''' <summary>
    ''' Set by Cleanup so that async pulls still in flight stop after their next await.
    ''' </summary>
    Dim Window_Closing As Boolean = False
    Dim Stop_Pull As Boolean = False

    ''' <summary>
    ''' One entry per account header pulled; matched invoices are removed from these lists during
    ''' refresh, so later refreshes see only the unmatched ones.
    ''' </summary>
    Dim ScanPay_Results As New List(Of Invoices.Invoice__Detail)

    ''' <summary>
    ''' The grid is drawn only when both this flag and Pulsar_Data__Finished are true.
    ''' </summary>
    Dim ScanPay_Data__Finished As Boolean = False
    Dim Pulsar_Data__Finished As Boolean = False

    ''' <summary>
    ''' Defines the grid columns by name; refresh__CC_List fills cells by these exact names, so
    ''' renaming a column here breaks it.
    ''' </summary>
    Private Sub ucCC_Lookup_Load(sender As Object, e As EventArgs) Handles Me.Load
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("GMT_Stamp").Caption = "Date/Time"
        ' Three format sections: 1234.5 shows as "$1,234.50", -20 as "($20.00)", and zero as a
        ' blank.
        gx.RootTable.Columns.Add("Amount").FormatString = "$#,##0.00;($#,##0.00); "

        gx.RootTable.Columns.Add("Location")
        gx.RootTable.Columns.Add("AutoNum").Visible = False
        gx.RootTable.Columns.Add("Tech").Visible = False

        gx.RootTable.Columns.Add("EI_Tech_ID").Visible = False
        gx.RootTable.Columns.Add("EI_Loc_ID").Caption = "Invoice Number"

        gx.RootTable.Columns.Add("Confirmed").Visible = False
        gx.RootTable.Columns.Add("Status")
        gx.RootTable.Columns.Add("Call_UID").Visible = False

        gx.RootTable.Columns.Add("Payment Method")
        gx.RootTable.Columns.Add("ScanPay Invoice#")
        gx.RootTable.Columns.Add("ScanPay Status")

        ' If Setup already ran, its own request was skipped because isLoaded was false, so the
        ' request starts here instead.
        isLoaded = True
        If isSetup Then
            request__CC_List()
        End If


        ' The response event is shared by every listener, and Cleanup must remove this handler.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Private Sub Connection__Response(ByVal r As WCF_Engine.Request_Details)
        ' Replies carrying another page's ID are ignored.
        If r.Page_ID = My_Page_ID Then
            Try
                ' The reply arrives outside the UI thread, so it is marshalled onto the control's
                ' thread before the lists and grid are touched; any failure in Invoke is ignored.
                Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Reasponse__Local), r)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Looks up an invoice by number, first among invoices already linked to card records and then
    ''' among the unmatched pulled invoices; returns Nothing if neither holds it.
    ''' </summary>
    Private Function getScanPay_Invoice(ByVal InvoiceNumber As String) As Invoices.Invoice
        For Each c In CC_List
            If Not IsNothing(c.ScanPay_Invoice) AndAlso c.ScanPay_Invoice.invoiceNumber = InvoiceNumber Then Return c.ScanPay_Invoice
        Next
        For Each x In ScanPay_Results
            For Each y In x.data.invoices
                If y.invoiceNumber = InvoiceNumber Then
                    Return y
                End If
            Next
        Next
        Return Nothing
    End Function

    Private Function getCall(ByVal Call_UID As Guid) As CC__Detail
        For Each x In CC_List
            If x.Call_UID = Call_UID Then Return x
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Looks up the caller-supplied working job with the given ID, or Nothing.
    ''' </summary>
    Private Function getWorking_Call(ByVal Call_UID As Guid) As ACall__Detail
        For Each x In Working_Jobs
            If x.Call_UID = Call_UID Then Return x
        Next

        Return Nothing
    End Function

    Friend Sub Cleanup()
        ' Pulls check this flag after each await and exit, so no further requests or UI updates
        ' follow.
        Window_Closing = True

        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub
    Private Working_Jobs As List(Of ACall__Detail)
    ''' <summary>
    ''' Stores the context and resolves which account headers to query; Working_Jobs must be
    ''' non-null before any refresh, because matching iterates it directly.
    ''' </summary>
    Sub Setup(ByVal MA As Master_Account__Detail, ByVal sTitle As String, ByVal PP As Pay_Period__Detail, ByVal Target_Tech As String, ByVal isScanPay_ As Boolean, ByVal workingJobs As List(Of ACall__Detail))
        Title = sTitle
        Selected_PP = PP
        Working_Jobs = workingJobs

        Selected_MA = MA
        Selected_Tech_ID = Target_Tech

        isScanPay = isScanPay_

        If isScanPay Then
            If Not String.IsNullOrEmpty(Selected_MA.ScanPay__Accounts) Then
                ' The master account stores its account headers as a JSON array.
                Dim AcctHeaders As List(Of Account_Header__Detail) = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Account_Header__Detail))(Selected_MA.ScanPay__Accounts)
                CC_Member_IDs = Actions_ScanPay.getMemberIDs(Selected_MA, Selected_Tech_ID)

                ' Keeps each header to one entry even when several member assignments point at it;
                ' for each member, only the first header with the same ID is considered.
                Dim AddedHeader As New List(Of Int32)

                For Each z In CC_Member_IDs
                    For Each p In AcctHeaders
                        If z.Acc_ID = p.ID Then
                            If AddedHeader.Contains(p.ID) Then : Exit For : Else : AddedHeader.Add(p.ID) : End If

                            Selected_AccountHeaders.Add(p)
                            Exit For
                        End If
                    Next
                Next
            End If
        End If

        ' If Load already ran, the request starts now; otherwise Load starts it.
        isSetup = True
        If isLoaded Then
            request__CC_List()
        End If
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        Export_PHASEOUT.v2(gx, Title, "", "", False, False, False, False)

    End Sub

    ''' <summary>
    ''' Rows marked confirmed are painted light green.
    ''' </summary>
    Private Sub gx_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gx.FormattingRow
        If e.Row.RowType = RowType.Record Then
            If e.Row.Cells("Confirmed").Value = True Then
                e.Row.RowStyle = New GridEXFormatStyle() With {.BackColor = Color.LightGreen}
            End If
        End If
    End Sub


    Private Sub PushToPendingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PushToPendingToolStripMenuItem.Click
        RaiseEvent Push_To_Pending(CC_List, Me)
        RaiseEvent Push_To_Pending(CC2_List, Me)
    End Sub

    Private Delegate Sub Job_Confirmed_LocalD(ByVal Call_UID As Guid)
    ''' <summary>
    ''' Can be called from other threads, so the update is marshalled onto the UI thread.
    ''' </summary>
    Sub Job_Confirmed(ByVal Call_UID As Guid)
        Me.Invoke(New Job_Confirmed_LocalD(AddressOf Job_Confirmed_Local), Call_UID)
    End Sub
    ''' <summary>
    ''' Marks the first record with this call ID as confirmed and redraws, but the redraw does
    ''' nothing until both data sources have finished.
    ''' </summary>
    Private Async Sub Job_Confirmed_Local(ByVal Call_UID As Guid)
        For Each x In CC_List
            If x.Call_UID = Call_UID Then
                x.Confirmed = True
                Await refresh__CC_List()
                Exit For
            End If
        Next
    End Sub

    Private Sub gx_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles gx.MouseDoubleClick
    End Sub

    ''' <summary>
    ''' Builds the context menu for the first selected row each time the mouse is released over the
    ''' grid.
    ''' </summary>
    Private Sub gx_MouseUp(sender As Object, e As MouseEventArgs) Handles gx.MouseUp
        If gx.SelectedItems.Count <> 0 Then
            Dim Call_UID As Guid = gx.SelectedItems(0).GetRow.Cells("Call_UID").Value
            Dim menuC As New System.Windows.Forms.ContextMenu

            ' An empty call ID means the row was never linked to a job, so navigation is shown but
            ' disabled.
            If Call_UID = Guid.Empty Then
                menuC.MenuItems.Add("Goto Call (Not Processed Through Pulsar)").Enabled = False
            Else
                menuC.MenuItems.Add("Goto Call", New EventHandler(AddressOf menu__Goto_Call))
            End If

            menuC.MenuItems.Add("Open Invoice", New EventHandler(AddressOf menu__Open_Invoice))


            menuC.Show(sender, e.Location)
        End If
    End Sub

    Private Sub menu__Goto_Call(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count <> 0 Then
            Dim Call_UID As Guid = gx.SelectedItems(0).GetRow.Cells("Call_UID").Value

            RaiseEvent Highlight_Job(Call_UID)
        End If
    End Sub


    ''' <summary>
    ''' Handles request 11500: replaces CC_List with the records decoded from the reply, then sets
    ''' the server-side finished flag and tries to draw.
    ''' </summary>
    Private Async Sub Connection__Reasponse__Local(ByVal r As WCF_Engine.Request_Details)
        Select Case r.header
            Case 11500
                CC_List.Clear()
                Dim x As String = r.Results
                While Not String.IsNullOrEmpty(x)
                    Dim CC As New CC__Detail
                    CC.DeCompile(x)
                    CC_List.Add(CC)
                End While

                Pulsar_Data__Finished = True
                Await refresh__CC_List()
        End Select
    End Sub


    Private Async Function Refresh__Statuses() As Task
        Try


        Catch

        End Try
    End Function

    ''' <summary>
    ''' Links every card record to its invoice and working job, writes one row per record, then adds
    ''' rows for the invoices left unmatched.
    ''' </summary>
    Private Async Function refresh__CC_List() As Task
        ' Returns early until both sources are done; the second of the two to finish performs the
        ' actual draw.
        If Not Pulsar_Data__Finished Or Not ScanPay_Data__Finished Then Exit Function

        CC2_List.Clear()
        gx.ClearItems()

        Dim Loc As String = ""
        Dim Loc_ID As Int64 = 0
        Dim Tech As String = ""
        Dim Tech_ID As String = ""

        ' Loc, Loc_ID, Tech and Tech_ID cache the last name lookup across rows, so runs of records
        ' sharing a location or technician trigger one lookup each.
        For Each x In CC_List
            For Each z In ScanPay_Results
                For Each y In z.data.invoices
                    ' An invoice belongs to a record when its id equals the record's
                    ' Approval_Code; only the first match is kept.
                    If y.id = x.Approval_Code Then
                        If IsNothing(x.ScanPay_Invoice) Then x.ScanPay_Invoice = y
                        ' Removing from the list being enumerated invalidates the enumerator, so
                        ' the loop must exit right after the removal.
                        z.data.invoices.Remove(y)
                        Exit For
                    End If
                Next
            Next

            ' Links the record to the working job with the same call ID, unless it was already
            ' linked on an earlier refresh.
            If IsNothing(x.Working_Detail) Then
                For Each y In Working_Jobs
                    If x.Call_UID = y.Call_UID Then
                        x.Working_Detail = y
                        Exit For
                    End If
                Next
            End If

            ' When the linked job's card amount differs from the record's amount and the job has a
            ' Payment_Account, the record is moved to another job with the same customer and
            ' technician whose card amount equals the record's. Example: a record of 120 linked to
            ' a job showing 80 moves to a sibling job showing 120.
            If Not IsNothing(x.Working_Detail) And Not IsNothing(x.ScanPay_Invoice) Then
                If x.Amount <> x.Working_Detail.Payment_CC Then
                    If x.Working_Detail.Payment_Account > 0 Then

                        For Each y In Working_Jobs
                            If y.Call_UID <> x.Working_Detail.Call_UID Then
                                If y.CustomerName = x.Working_Detail.CustomerName Then
                                    If y.TechID = x.Tech_ID Then
                                        If x.Amount = y.Payment_CC Then
                                            x.Call_UID = y.Call_UID
                                            x.Working_Detail = y
                                            Exit For
                                        End If
                                    End If
                                End If
                            End If
                        Next

                    End If
                End If
            End If

            ' Each record becomes one grid row, edited between BeginEdit and EndEdit.
            Dim row As GridEXRow = gx.AddItem
            row.BeginEdit()
            row.Cells("GMT_Stamp").Value = x.GMT_Stamp.ToLocalTime
            row.Cells("Amount").Value = x.Amount
            row.Cells("Call_UID").Value = x.Call_UID

            If x.Loc_ID <> Loc_ID Then
                Loc_ID = x.Loc_ID
                Loc = Locations.Get__Name_Full(x.Loc_ID)
            End If
            row.Cells("Location").Value = Loc

            If x.Tech_ID <> Tech_ID Then
                Tech_ID = x.Tech_ID
                Tech = Personnel.Mgr.Get_Per__Name(x.Tech_ID)
            End If
            row.Cells("Tech").Value = Tech
            row.Cells("AutoNum").Value = x.AutoNum
            row.Cells("EI_Tech_ID").Value = x.EI_Tech_ID
            row.Cells("EI_Loc_ID").Value = x.EI_Loc_ID

            row.Cells("Confirmed").Value = x.Confirmed

            ' Records without an invoice show blanks in the invoice columns rather than failing.
            row.Cells("Payment Method").Value = If(IsNothing(x.ScanPay_Invoice), "", x.ScanPay_Invoice.paymentMethod)
            row.Cells("ScanPay Invoice#").Value = If(IsNothing(x.ScanPay_Invoice), "", x.ScanPay_Invoice.invoiceNumber)

            row.Cells("Status").Value = If(IsNothing(x.Working_Detail), "Not Linked", x.Working_Detail.Process_Flag__to_String)
            row.Cells("ScanPay Status").Value = If(IsNothing(x.ScanPay_Invoice), "", x.ScanPay_Invoice.status)

            row.EndEdit()
        Next

        ' Second pass: every invoice still in ScanPay_Results matched no card record, and each
        ' gets its own row.
        For Each x In ScanPay_Results
            For Each y In x.data.invoices
                ' Invoices with status PENDING are skipped and get no row.
                If y.status = "PENDING" Then Continue For

                ' Sets Pulsar_Job_ID and Pulsar_Job_Status on the invoice, and may add a record to
                ' CC2_List.
                Await Find_Job_For_CC(y)

                Dim row As GridEXRow = gx.AddItem
                row.BeginEdit()
                row.Cells("GMT_Stamp").Value = y.createdAt.ToLocalTime
                row.Cells("Amount").Value = y.amount
                ' Guid.Empty when no job matched, which disables "Goto Call" in the context menu.
                row.Cells("Call_UID").Value = y.Pulsar_Job_ID
                row.Cells("Location").Value = "ScanPay Charge"
                If String.IsNullOrEmpty(y.Pulsar_Job_Status) Then
                    row.Cells("Status").Value = "Could not locate a solid match"
                Else
                    row.Cells("Status").Value = y.Pulsar_Job_Status
                End If

                If y.Pulsar_Job_ID = Guid.Empty Then
                    row.Cells("EI_Loc_ID").Value = "Not Processed Through Pulsar"
                Else
                    row.Cells("EI_Loc_ID").Value = 0
                End If

                row.Cells("ScanPay Invoice#").Value = y.invoiceNumber
                row.Cells("ScanPay Status").Value = y.status

                row.Cells("Tech").Value = ""
                row.Cells("AutoNum").Value = 0
                row.Cells("EI_Tech_ID").Value = 0

                row.Cells("Confirmed").Value = False
                row.EndEdit()
            Next
        Next

        ' Runs after all rows are added so widths fit the final content.
        gx.AutoSizeColumns()
    End Function


    ''' <summary>
    ''' Finds the working job closest in time to the invoice, first by card amount and then by cash
    ''' or check amount; both passes accept only gaps under 30 minutes. Example for an invoice of
    ''' 50: jobs paid 50 by card, completed 20 minutes and 1 minute away, give "Found Solid Match"
    ''' on the second job. If the nearest were 45 minutes away, the cash/check pass would run.
    ''' </summary>
    Private Async Function Find_Job_For_CC(ByVal x As Invoices.Invoice) As Task

        Dim Target As New ACall__Detail
        ' Starts above any real gap so the first amount match always becomes the candidate.
        Dim Counter As Int32 = 9999999
        Dim Pass As Boolean = False

        For Each y In Working_Jobs
            Dim MIN As Int32
            ' The gap is whole minutes between job completion and invoice creation, in either
            ' direction; strict < keeps the earlier job on ties.
            If y.Payment_CC = x.amount Then
                MIN = Math.Abs(DateDiff(DateInterval.Minute, y.GMT_Completed, x.createdAt))

                If MIN < Counter Then
                    Counter = MIN
                    Target = y
                    Pass = True

                    ' A gap of one minute or less ends the search at once.
                    If Counter <= 1 Then
                        x.Pulsar_Job_Status = "Found Solid Match"
                        Exit For
                    End If
                End If
            End If
        Next

        ' For gaps from 2 to 29 minutes, the status names the matched job's process state.
        If Pass AndAlso Counter < 30 Then
            x.Pulsar_Job_ID = Target.Call_UID
            If Counter > 1 Then x.Pulsar_Job_Status = "Found Match in " & Target.Process_Flag__to_String

            ' Only a match on an unconfirmed job produces a new record, built from the invoice but
            ' given the job's ID, card amount, invoice number and location.
            If Target.Process_Flag <> Process_Flags.UnConfirmed Then
                If Counter > 1 Then x.Pulsar_Job_Status = "Found Match in " & Target.Process_Flag__to_String
            Else

                Dim cc As New CC__Detail
                cc.Import(x, Selected_MA.AutoNum)

                cc.Call_UID = Target.Call_UID
                cc.Amount = Target.Payment_CC

                cc.EI_Loc_ID = Target.InvoiceNum
                cc.Loc_ID = Target.Loc_ID

                CC2_List.Add(cc)
            End If

        Else
            'Try To Get Job Via Cash
            Counter = 9999999
            ' Fallback search: the invoice amount equals a job's cash or check payment, which
            ' suggests the job's payment method was recorded wrongly.
            Pass = False
            Dim isCash As Boolean = False
            For Each y In Working_Jobs
                Dim MIN As Int32
                If y.Payment_Cash = x.amount Or y.Payment_Check = x.amount Then
                    MIN = Math.Abs(DateDiff(DateInterval.Minute, y.GMT_Completed, x.createdAt))

                    If MIN < Counter Then
                        Counter = MIN
                        Target = y
                        Pass = True

                        ' Records which field matched on the current nearest job, so the final
                        ' status names cash or check correctly.
                        isCash = (y.Payment_Cash = x.amount)

                        If Counter <= 1 Then

                            If y.Payment_Cash = x.amount Then
                                x.Pulsar_Job_Status = "Maybe Incorrectly set to Cash"
                            Else
                                x.Pulsar_Job_Status = "Maybe Incorrectly set to Check"
                            End If

                            Exit For
                        End If
                    End If
                End If
            Next

            ' Same 30-minute limit as the card pass; beyond it the invoice keeps an empty job ID
            ' and status.
            If Pass AndAlso Counter < 30 Then
                x.Pulsar_Job_ID = Target.Call_UID
                If isCash Then
                    x.Pulsar_Job_Status = "Maybe Incorrectly set to Cash"
                Else
                    x.Pulsar_Job_Status = "Maybe Incorrectly set to Check"
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' Sends the card-record request, then pulls invoices for each selected header in turn, showing
    ''' progress; the server reply is handled separately by Connection__Response.
    ''' </summary>
    Private Async Sub request__CC_List()
        Dim SDT As Date = Selected_PP.DT_Start
        Dim EDT As Date = Selected_PP.DT_End

        WCF_Engine.SendData(11500, WCF_Engine.Sections.Accounting, 0, My_Page_ID, {Selected_Tech_ID, Date_TS.SDT(SDT), Date_TS.SDT(EDT)}, {Selected_MA.AutoNum}, Nothing)


        ' With invoice pulling off, the invoice side is marked finished immediately with no
        ' results.
        If isScanPay Then
            ProgressBar1.BringToFront()
            ProgressBar1.Value = 1
            ' The bar starts at 1 of count + 1 and advances only when more than one header is
            ' pulled.
            ProgressBar1.Maximum = Selected_AccountHeaders.Count + 1
            ProgressBar1.Visible = True

            For Each h In Selected_AccountHeaders
                Await ScanPay__Pull(h)

                If Window_Closing Then Exit Sub
                If Stop_Pull Then Exit For

                If Selected_AccountHeaders.Count > 1 Then ProgressBar1.Value += 1
            Next

            ProgressBar1.Visible = False
        End If

        ' Set even after a Stop_Pull break, so whatever invoices were gathered still get drawn.
        ScanPay_Data__Finished = True

        Await refresh__CC_List()
    End Sub


    ''' <summary>
    ''' Queries one account header for invoices in the pay period and stores the first page, then
    ''' appends later pages into that same object's list.
    ''' </summary>
    Private Async Function ScanPay__Pull(ByVal h As IDSS.Digital.ScanPay.Account_Header__Detail) As Task
        Dim x As New Invoice_Req__Detial()

        x.MA_ID = Selected_MA.AutoNum
        x.Key_ID = h.ID
        x.isTest = False


        Dim ShareVal As Boolean = False

        ' Dates are sent as yyyy-MM-dd; the time of day is dropped.
        x.params.Add("startDate", Selected_PP.DT_Start.ToString("yyyy-MM-dd"))
        x.params.Add("endDate", Selected_PP.DT_End.ToString("yyyy-MM-dd"))

        ' Uses the first member assignment for this header; with none, the header is not queried
        ' at all.
        For Each z In CC_Member_IDs
            If z.Acc_ID = h.ID Then
                x.params.Add("memberId", z.SP_ID.ToString)
                ShareVal = True
                Exit For
            End If
        Next
        ' A header with no member ID yields no request and no results.
        If Not ShareVal Then Exit Function
        Dim Result As String = Await Outbound.Actions.send_PacketAsync(3020, JsonConvert.SerializeObject(x))

        ' Nothing is stored if the control closed or pulling stopped while the request was out.
        If Window_Closing OrElse Stop_Pull Then Exit Function

        Dim FirstPull As Invoices.Invoice__Detail = JsonConvert.DeserializeObject(Of Invoices.Invoice__Detail)(Result)


        If IsNothing(FirstPull) Then
            Exit Function
        End If

        ' The header ID is copied to every invoice at the end so menu__Open_Invoice can pick the
        ' right key.
        FirstPull.Header_ID = h.ID

        If IsNothing(FirstPull.data.invoices) Then
            Exit Function
        End If

        ' Added before paging, so pages appended later also appear in ScanPay_Results.
        ScanPay_Results.Add(FirstPull)

        ' The first request carries no page parameter; further pages are fetched while more than
        ' 10 invoices remain. Example: totalCount 35 gives TC 25, then requests for pages 1, 2 and
        ' 3, leaving TC at -5.
        If FirstPull.data.totalCount > 10 Then
            Dim TC As Int32 = FirstPull.data.totalCount - 10
            Dim page As Int32 = 1
            Dim count As Int32 = 0

            x.params.Add("page", page)

            ' A null reply retries the same page, and count grows across the whole loop; the fifth
            ' failure shows a message and abandons this header's remaining pages.
            While TC > 0
                Dim Result2 As String = Await Outbound.Actions.send_PacketAsync(3020, JsonConvert.SerializeObject(x))

                If Window_Closing Then Exit While
                If Stop_Pull Then Exit While


                Dim NextPull As Invoices.Invoice__Detail = JsonConvert.DeserializeObject(Of Invoices.Invoice__Detail)(Result2)

                If IsNothing(NextPull) Then
                    count += 1
                    If count >= 5 Then
                        MessageBox.Show("Failed to pull data")
                        Exit Function
                    End If

                    Continue While
                End If

                If Not IsNothing(NextPull.data.invoices) Then
                    FirstPull.data.invoices.AddRange(NextPull.data.invoices.ToArray)
                End If

                ' The page number and remaining count advance only after a reply that
                ' deserialised.
                page += 1
                x.params("page") = page
                TC -= 10
            End While
        End If

        If Window_Closing Then Exit Function

        Dim User As String = Personnel.Mgr.Get_Per__Name(Selected_Tech_ID)

        ' Stamps the technician's display name and the header ID on every invoice gathered for
        ' this header.
        For Each y In FirstPull.data.invoices
            y.Pulsar_User = User
            y.Header_ID = FirstPull.Header_ID
        Next
    End Function


    ''' <summary>
    ''' Requests the invoice page for the selected row and shows the reply in a browser form.
    ''' </summary>
    Private Async Sub menu__Open_Invoice(sender As Object, e As EventArgs)
        If gx.SelectedItems.Count = 0 Then Exit Sub

        Dim x As New Invoices.Invoice_Req__Detial
        x.MA_ID = Selected_MA.AutoNum
        x.isTest = False

        ' Rows without an invoice number find nothing, and the handler returns quietly.
        Dim Target_Invoice As Invoices.Invoice = getScanPay_Invoice(gx.SelectedItems(0).GetRow.Cells("ScanPay Invoice#").Value)

        If IsNothing(Target_Invoice) Then
            Exit Sub
        End If

        ' The key is set only when the invoice's header is among the selected headers; otherwise
        ' the request goes out without one.
        For Each z In Selected_AccountHeaders
            If Target_Invoice.Header_ID = z.ID Then
                x.Key_ID = Target_Invoice.Header_ID
                Exit For
            End If
        Next
        x.params.Add("iid", Target_Invoice.id)

        ' Request 3040 takes the invoice id as "iid"; an empty reply is reported to the user.
        Dim Response As String = Await IDSS.Outbound.Actions.send_PacketAsync(3040, JsonConvert.SerializeObject(x))
        If String.IsNullOrEmpty(Response) Then
            MessageBox.Show("There was a issue looking up the invoice")
            Exit Sub
        End If

        ' The reply is passed to Show_Page as the content to display.
        Dim FRM As New frm_Browser
        FRM.Show()
        FRM.BringToFront()

        FRM.Show_Page(Response, False)
    End Sub

    Private Async Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Await Refresh__All()
    End Sub

    ''' <summary>
    ''' Redraws from the data already held; no new server request or invoice pull is made.
    ''' </summary>
    Public Async Function Refresh__All() As Task
        Await Refresh__Statuses()
        Await refresh__CC_List()
    End Function
End Class

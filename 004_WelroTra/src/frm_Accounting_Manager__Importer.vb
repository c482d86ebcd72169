' Shows a list of payment rows in a grid and imports them one at a time through WCF_Engine,
' writing each row's outcome into its Result cell. One of the Import_Torsarix overloads loads the
' list and grid, and the Start Import menu copies the list into Import_Queue.
' Import__SELVATIA__Next sends one request per item. Each reply for this form's page ID is
' marshalled to the UI thread and passed to Import__SELVATIA__Process, which records a result and
' calls Next again, so requests never overlap. An empty queue or a processing exception calls
' Import__Finished, which re-enables the menu.
Imports Janus.Windows.GridEX
Imports WelroTra.PRIRELOR
Public Class frm_Accounting_Manager__Importer
    Private Selected_MA As Master_Account.Master_Account__Detail
    Private The_List As List(Of AR_Importer.Torsarix_Detail)
    Private Import_Queue As Queue(Of AR_Importer.Torsarix_Detail)
    Private Location_Filter As String
    Private Selected_Account As String
    Private Loc_Filter() As Long
    ''' <summary>
    ''' Tags every request this form sends, so that replies from the shared Response event can be
    ''' told apart from other pages' traffic.
    ''' </summary>
    Private My_Page_ID As Long = Get_Special_ID()
    Private Sub frm_Accounting_Manager__Importer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This subscription is removed in FormClosing; otherwise a closed form would keep
        ' receiving replies.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
        Setup_Screen()
    End Sub
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID = My_Page_ID Then
            ' Replies are marshalled onto the UI thread. An exception from processing is shown
            ' and ends the import; any other exception is dropped.
            Try : Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r) : Catch : End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Try
            ' Both the first request (6500) and the follow-up write (6510) go to the same
            ' processor, which tells them apart by section and header.
            Select Case r.header
                Case 6500 : Import__SELVATIA__Process(r)
                Case 6510 : Import__SELVATIA__Process(r)
            End Select
        Catch ex As Exception
            Import__Finished()
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub
    Private Sub Setup_Screen()
        gx.RootTable = New GridEXTable
        gx.RootTable.Columns.Add("Paid_date")
        gx.RootTable.Columns.Add("City")
        gx.RootTable.Columns.Add("Check_Num")
        gx.RootTable.Columns.Add("PO")
        gx.RootTable.Columns.Add("Service")
        gx.RootTable.Columns.Add("PaidAmount")
        gx.RootTable.Columns.Add("CustName")
        gx.RootTable.Columns.Add("Service_Date")
        gx.RootTable.Columns.Add("Result")
    End Sub
    ''' <summary>
    ''' This overload does not set Loc_Filter; Selected_MA is the signed-in user's master account.
    ''' </summary>
    Public Sub Import_Torsarix(ByRef xList As List(Of AR_Importer.Torsarix_Detail), Locations As String, account_name As String)
        Selected_MA = Core.Default_MA
        ' For example, Locations "A<B<" becomes "A,B,", and the title shows "A,B", because the
        ' Substring drops the final character; an empty Locations string would make the Substring
        ' length negative.
        Location_Filter = Locations.Replace("<", ",")
        Selected_Account = account_name
        Text = "Importer - " & account_name & ": " & Location_Filter.Substring(0, Location_Filter.Length - 1)


        ' Grid rows are added in list order, and the queue is built from The_List in the same
        ' order, so results land on matching rows.
        The_List = xList

        gx.ClearItems()
        For Each row In xList
            Dim gr As GridEXRow = gx.AddItem
            gr.BeginEdit()
            gr.Cells("Paid_date").Value = row.Paid_date
            gr.Cells("City").Value = row.City
            gr.Cells("Check_Num").Value = row.Check_Num
            gr.Cells("PO").Value = row.PO
            gr.Cells("Service").Value = row.Service
            gr.Cells("PaidAmount").Value = row.PaidAmount
            gr.Cells("CustName").Value = row.CustName
            gr.Cells("Service_Date").Value = row.Service_Date
            gr.Cells("Result").Value = ""
            gr.EndEdit()
        Next
        gx.AutoSizeColumns()
    End Sub
    Public Sub Import_Torsarix(ByRef xList As List(Of AR_Importer.Torsarix_Detail), locFilter As List(Of Long), account_name As String, Loc_Names As String, SelectedMA As Master_Account.Master_Account__Detail)
        Loc_Filter = locFilter.ToArray
        Selected_MA = SelectedMA
        Selected_Account = account_name
        Text = "Importer - " & account_name & ": " & Loc_Names
        The_List = xList

        gx.ClearItems()
        For Each row In xList
            Dim gr As GridEXRow = gx.AddItem
            gr.BeginEdit()
            gr.Cells("Paid_date").Value = row.Paid_date
            gr.Cells("City").Value = row.City
            gr.Cells("Check_Num").Value = row.Check_Num
            gr.Cells("PO").Value = row.PO
            gr.Cells("Service").Value = row.Service
            gr.Cells("PaidAmount").Value = row.PaidAmount
            gr.Cells("CustName").Value = row.CustName
            gr.Cells("Service_Date").Value = row.Service_Date
            gr.Cells("Result").Value = ""
            gr.EndEdit()
        Next
        gx.AutoSizeColumns()

    End Sub
    Private Sub StartImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartImportToolStripMenuItem.Click
        ' The menu stays disabled until Import__Finished, which prevents a second import from
        ' starting while the queue is still being worked.
        MenuStrip1.Enabled = False
        pb.Value = 0
        pb.Maximum = The_List.Count
        pb.Visible = True
        ' Results are cleared first because Import__Update_Result only writes to a row whose
        ' Result is still empty.
        For Each row As GridEXRow In gx.GetRows
            row.BeginEdit()
            row.Cells("Result").Value = ""
            row.EndEdit()
        Next

        ' The queue is rebuilt from The_List on every start. Only one item is in flight at a time;
        ' the next one is sent only after the reply is processed.
        Import_Queue = New Queue(Of AR_Importer.Torsarix_Detail)
        For Each i In The_List
            Import_Queue.Enqueue(i)
        Next
        Import__SELVATIA__Next()

    End Sub
    Private Sub Import__SELVATIA__Next()
        If Import_Queue.Count = 0 Then
            Import__Finished() : Exit Sub
        End If
        Dim i As AR_Importer.Torsarix_Detail = Import_Queue.Dequeue
        ' The service date picks the backend. The RServer request omits the service date, while
        ' the Accounting request puts it first, which shifts the PO to index 2.
        If Calls.DB_Shift.Target_Table(i.Service_Date) = Enum_Shift_Target_Table.RServer Then
            WCF_Engine.SendData(6500, WCF_Engine.Sections.RServer, , My_Page_ID, _
                                {Selected_Account, i.PO, i.PaidAmount.ToString, i.Check_Num, Date_TS.SDT(i.Paid_date), Selected_MA.AutoNum} _
                                , Loc_Filter)
        Else
            WCF_Engine.SendData(6500, WCF_Engine.Sections.Accounting, , My_Page_ID, _
                                {Date_TS.SDT(i.Service_Date), Selected_Account, i.PO, i.PaidAmount.ToString, i.Check_Num, Date_TS.SDT(i.Paid_date), Selected_MA.AutoNum} _
                                , Loc_Filter)
        End If
    End Sub
    Private Sub Import__SELVATIA__Process(r As WCF_Engine.Request_Details)
        If r.Section = WCF_Engine.Sections.RServer Then
            ' Without the marker, the reply text itself is shown as the row's result and the
            ' import moves on.
            If r.Results.Contains("Zfl(3") Then
                'Good Data - Workorder Found 
                Dim Results As String = Peek(r.Results, "Zfl(3")
                ' Each Cut call consumes the next "AJ%a"-separated field from Results, so the
                ' guid, loc and existing paid list must be read in this order.
                Dim g As Guid = sGuid(Cut(Results, "AJ%a"))
                Dim loc As Decimal = sDecimal(Cut(Results, "AJ%a"))
                Dim Paids As String = Cut(Results, "AJ%a")
                Dim PaidAmt As Decimal = sDecimal(r.s(2))
                Dim The_Old_Par As Decimal
                Dim The_Old_Check As String
                Dim Torsarix_Check As String = r.s(3)
                Dim Sum As Decimal = 0
                Dim Paid_Date As Date = Date_TS.SDT(r.s(4))
                Results = Paids
                ' Paids holds repeated amount<check<date< triples; each pass consumes one triple
                ' and adds its amount to Sum.
                Do While Not String.IsNullOrEmpty(Results)
                    The_Old_Par = sDecimal(Cut(Results, "<")) : The_Old_Check = Cut(Results, "<") : Cut(Results, "<")
                    ' A payment counts as a duplicate when the amount matches and the checks
                    ' match, either as trimmed case-insensitive text or as equal non-zero values
                    ' from sLong; the row is then skipped without sending a write.
                    If (The_Old_Check.ToUpper.Trim = Torsarix_Check.ToUpper.Trim Or (sLong(The_Old_Check.ToUpper.Trim) <> 0 AndAlso sLong(The_Old_Check.ToUpper.Trim) = sLong(Torsarix_Check.ToUpper.Trim))) AndAlso The_Old_Par = PaidAmt Then
                        Import__Update_Result("Not Updated:  Already Assigned", r.s(1)) : Import__SELVATIA__Next() : Exit Sub
                    Else
                        Sum += The_Old_Par
                    End If
                Loop
                Sum += PaidAmt
                ' For example, if Paids is "50<123<" plus a date, with a new amount of 30, Sum
                ' becomes 80 and a new "30<check<date<" triple is appended.
                Paids += PaidAmt.ToString & "<" & Torsarix_Check & "<" & Paid_Date.ToShortDateString & "<"
                ' The write is sent to the Accounting section, so its reply is handled in the
                ' branch below under header 6510, and Next is called only after that reply.
                WCF_Engine.SendData(6510, WCF_Engine.Sections.Accounting, , My_Page_ID, _
                  {Paids, r.s(1), loc, Sum}, {Selected_MA.AutoNum}, {g})
            Else
                Import__Update_Result(r.Results, r.s(1))
            End If
        Else
            ' Accounting replies: for 6500 the reply text is the result and r.s(2) is the PO; for
            ' 6510 r.s(1) is the PO.
            Select Case r.header
                Case 6500 : Import__Update_Result(r.Results, r.s(2))
                Case 6510
                    If r.Result_to_Boolean = False Then Import__Update_Result("Not Updated:  Failed to Update", r.s(1)) : GoTo Process_Next
                    ' For example, a paid amount of 100 against a job amount of 80 gives "Over
                    ' Paid" followed by both values in currency format; equal amounts give "Paid
                    ' Full".
                    Dim PaidAmt As Decimal = sDecimal(r.s(3)) : Dim JobAmt As Decimal = sDecimal(r.s(2))
                    If PaidAmt = JobAmt Then
                        Import__Update_Result("Updated: Paid Full", r.s(1))
                    ElseIf PaidAmt > JobAmt Then
                        Import__Update_Result("Updated: Over Paid " & PaidAmt.ToString("c") & " / " & JobAmt.ToString("c"), r.s(1))
                    Else
                        Import__Update_Result("Updated: Under Paid " & PaidAmt.ToString("c") & " / " & JobAmt.ToString("c"), r.s(1))
                    End If
            End Select
        End If
' Every non-exception path reaches here, including the RServer branch without the marker, so the
' queue keeps draining.
Process_Next:
        Import__SELVATIA__Next()
    End Sub
    Private Sub Import__Finished()
        pb.Visible = False
        MenuStrip1.Enabled = True
        Beep() : gx.AutoSizeColumns()
    End Sub
    Private Sub Import__Update_Result(result As String, po As String)
        ' The guard keeps the bar from going past Maximum, since setting Value above Maximum would
        ' throw.
        If pb.Value <> pb.Maximum Then pb.Value += 1
        For Each row As GridEXRow In gx.GetRows
            ' Only the first row with this PO and an empty Result is filled, so duplicate POs are
            ' answered in grid order.
            If row.Cells("PO").Value = po And row.Cells("Result").Value = "" Then
                row.BeginEdit()
                row.Cells("Result").Value = result
                row.EndEdit()
                Exit Sub
            End If
        Next
    End Sub
    Private Sub EntireListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EntireListToolStripMenuItem.Click
        Export_PHASEOUT.v2(gx, Selected_Account & " export")
    End Sub
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click

    End Sub
    Private Sub frm_Accounting_Manager__Importer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This pairs with the AddHandler in Load; the shared event outlives this form.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
    Private Delegate Sub Import__Update_Result_Delegate(result As String, po As String)

End Class

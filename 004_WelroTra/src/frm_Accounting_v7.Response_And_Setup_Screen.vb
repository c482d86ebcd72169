' Handles the accounting form's step-mode layout, its replies from the WCF connection, opening
' invoice links, the authorization-adjustment grid and first-time screen setup. Replies arrive on
' Connection__Response, are marshalled onto the UI thread, and are routed by section and header
' number in Connection__Response__Action. Depending on the reply, that handler updates list views,
' the shared Working_Jobs list or the Updating counter, or sends a follow-up request. Fetching an
' invoice is a chain of requests: Fetch_Invoice sends header 110, and each reply either opens the
' returned link, retries with header 111, or asks for the call record (150) and shows it on a call
' screen. Setup_Screen must create the adjustment grid's columns before aa_Refresh fills rows by
' column key.
Imports WelroTra.Per
Imports WelroTra.PRIRELOR.Accounting
Imports WelroTra.PRIRELOR.Accounting.Settings

Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.Communication
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.GridEX
Imports System.Web.UI.WebControls.WebControl

Imports WelroTra.PRIRELOR.Reports
Imports WelroTra.PRIRELOR.Accounting.Payroll
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Calls.Appointments

Partial Public Class frm_Accounting_v7
    Inherits System.Windows.Forms.Form

#Region "Variables"

    'Group 1
    Private Const FILE_TAG As String = "frm Accounting v7"

    'Location > Personal

#End Region

#Region "Setup Screen / Steps"
    ''' <summary>
    ''' Switches the payroll toolbar between three-step and four-step layouts based on the saved
    ''' step-mode setting.
    ''' </summary>
    Private Sub Setup__Steps()

        ' Only the exact value "3" selects the three-step layout; any other value, including an
        ' empty one, gets the four-step layout.
        If My.Settings.Acc_Payroll__Step_Mode = "3" Then


            rbReconcile.Visible = False
            ' Hiding the reconcile option frees its slot, so both remaining options shift left by
            ' 136 pixels: 733 becomes 597 and 869 becomes 733.
            rbConfirmed.Left = 597
            rbUnReported.Left = 733
            buttConfirmAllPending.Visible = False
            StepToolStripMenuItem.Text = "Change to 4 Step Processing"
            ' The menu item is shown in three-step mode. The four-step branch does not set
            ' Visible, so the item keeps its current visibility.
            StepToolStripMenuItem.Visible = True


        Else


            rbReconcile.Visible = True
            rbConfirmed.Left = 733
            rbUnReported.Left = 869
            buttConfirmAllPending.Visible = True
            StepToolStripMenuItem.Text = "Change to 3 Step Processing"

        End If
    End Sub
#End Region

#Region "WCF"
    ''' <summary>
    ''' Entry point for replies from the connection, which may arrive off the UI thread; replies
    ''' meant for other pages are ignored.
    ''' </summary>
    Private Sub Connection__Response(ByVal r As Request_Details)

        If r.Page_ID = My_Page_ID Then
            Try
                ' Invoke runs the handler on the form's UI thread and waits for it to finish; any
                ' exception from the marshalling is discarded here.
                Me.Invoke(New WCF_Data_Arrived__Delegate(AddressOf Connection__Response__Action), New Object() {r})
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Routes a reply by Section and then by header number. Two If chains run in turn, and a reply
    ''' handled in the first chain can leave early so the second chain does not process it again.
    ''' </summary>
    Private Sub Connection__Response__Action(ByVal r As Request_Details)


        Try
            If r.Section = WelroTra.PRIRELOR.WCF_Engine.Sections.Location_Settings Then


                Select Case r.header

                    ' A reply to saving authorization adjustments; on success the grid and filter
                    ' lists are rebuilt.
                    Case 50000
                        If r.Result_to_Boolean = True Then
                            MessageBox.Show("Auth Adj Updated")
                            aa_Refresh()
                        Else
                            MessageBox.Show("Auth Adj Failed to Update")
                        End If

                End Select

            ElseIf r.Section = WelroTra.PRIRELOR.WCF_Engine.Sections.Active_Jobs Then
                Select Case r.header
                    Case 111
                        ' An empty result means the retry for the invoice link found nothing.
                        If String.IsNullOrEmpty(r.Results) Then
                            MessageBox.Show("Receipt not found")
                        Else
                            Dim Source As String = r.Results
                            Dim Collection As New List(Of String)
                            Dim Target As String
                            ' The loop ends only when Source is empty, so it relies on Cut
                            ' consuming Source on each pass; empty pieces are skipped rather than
                            ' collected.
                            Do Until String.IsNullOrEmpty(Source)
                                Target = Cut(Source, "79$yl2")

                                If Not String.IsNullOrEmpty(Target) Then Collection.Add(Target)
                            Loop
                            ' Zero links shows a message, one link opens directly, and several
                            ' links are announced by count and then each opened in turn.
                            If Collection.Count = 0 Then
                                MessageBox.Show("No invoices found")
                            ElseIf Collection.Count = 1 Then
                                Open_Invoice_Link(Collection(0))
                            Else
                                MessageBox.Show(Collection.Count & " Invoices found attached to that job.")
                                For Each item As String In Collection
                                    Open_Invoice_Link(item)
                                Next
                            End If

                        End If
                        Exit Sub
                End Select
            End If

            ' The second chain; Page_ID is checked again for these sections.
            If r.Section = Sections.Personnel AndAlso r.Page_ID = My_Page_ID Then
                Select Case r.header
                    Case 3400
                        If r.Result_to_Boolean = True Then Changes_Saved() Else Changes_NotSaved()
                End Select

            ElseIf r.Section = Sections.Reporting AndAlso r.Page_ID = My_Page_ID Then
                Select Case r.header
                    Case 7000
                        Show_Tech_Detail(r.Results, r.s(3))
                End Select

            ElseIf r.Section = Sections.Active_Jobs Then
                Select Case r.header
                    Case 110
                        If r.Page_ID <> My_Page_ID Then Exit Sub
                        If r.s1 <> "2" Then Exit Sub
                        ' Re-enables the call list that Fetch_Invoice disabled while the request
                        ' was pending.
                        lvCalls.Enabled = True

                        Dim Collection As String = r.Results
                        ' Takes only the first link from the results; any later ones are ignored
                        ' in this branch.
                        Dim Added As String = Cut(Collection, "79$yl2")

                        If String.IsNullOrEmpty(Added) Then
                            ' When no link comes back, the same request is sent again as header
                            ' 111, reusing the original strings, numbers and GUIDs.
                            Send_Data__Phaseout(111, 0, Sections.Active_Jobs, My_Page_ID, r.s, r.l, r.g)
                        Else
                            ' Otherwise the link is stored on the matching working call, and
                            ' header 150 asks for that call's full record. If the call is not in
                            ' Working_Jobs, the link is opened instead.
                            If r.l2 = 0 Then
                                Open_Invoice_Link(Added)

                            Else
                                Dim Call_Selected As ACall__Detail = get_Working_Call(r.g(0))
                                If Not IsNothing(Call_Selected) Then
                                    Call_Selected.Digital_Invoice__URL = Added
                                    Send_Data__Phaseout(150, 0, Sections.Active_Jobs, My_Page_ID, New String() {Call_Selected.Target_Table.ToString}, Nothing, New Guid() {Call_Selected.Call_UID})
                                Else
                                    Open_Invoice_Link(Added)
                                End If
                            End If
                        End If

                    Case 111
                        If r.Page_ID <> My_Page_ID Then Exit Sub
                        If r.s1 <> "2" Then Exit Sub
                        lvCalls.Enabled = True

                        Dim Collection As String = r.Results
                        Dim Added As String = Cut(Collection, "79$yl2")

                        If String.IsNullOrEmpty(Added) Then

                            Dim Call_Selected As ACall__Detail = get_Working_Call(r.g(0))
                            Send_Data__Phaseout(150, 0, Sections.Active_Jobs, My_Page_ID, New String() {Call_Selected.Target_Table.ToString}, Nothing, New Guid() {Call_Selected.Call_UID})

                        Else
                            If r.l2 = 0 Then
                                Open_Invoice_Link(Added)

                            Else
                                Dim Call_Selected As ACall__Detail = get_Working_Call(r.g(0))
                                If Not IsNothing(Call_Selected) Then
                                    Call_Selected.Digital_Invoice__URL = Added
                                    Send_Data__Phaseout(150, 0, Sections.Active_Jobs, My_Page_ID, New String() {Call_Selected.Target_Table.ToString}, Nothing, New Guid() {Call_Selected.Call_UID})
                                Else
                                    Open_Invoice_Link(Added)
                                End If
                            End If
                        End If

                    ' The reply carries a serialized call; it is rebuilt and shown on a new call
                    ' screen that opens without blocking this form.
                    Case 150, 155
                        Dim C As New PRIRELOR.Calls.Call__Detail
                        C.DeCompile__Full(r.Results.ToString)
                        Dim test As New frm_CallScreen_New(C, frm_CallScreen_New.CallTypes.Direct, Nothing)
                        test.Visible = True

                End Select
            Else
                ' Received a response from Rserver Sends this section
                If r.Section = Sections.RServer Then


                    Select Case r.header
                        Case 5001

                            ' 5001 and 5004 are both decoded the same way, with the flag off.
                            Pull_Calls__Decompile(r, False)

                        Case 5004

                            Pull_Calls__Decompile(r, False)

                        Case 7000

                            Show_Tech_Detail(r.Results, r.s(3))
                    End Select

                ElseIf r.Section = 0 Then

                    Select Case r.header
                        Case 101
                            ' Headers 101 and 110 share one step routine and differ only in the
                            ' flag passed.
                            Pull_digital_Invoices__Step(r, True)

                        Case 110
                            Pull_digital_Invoices__Step(r, False)

                        Case 5001
                            Pull_Calls__Decompile(r, False)

                        Case 5004

                            Pull_Calls__Decompile(r, False)

                        Case 5021
                            Pull_Calls__Decompile__Cloud(r)

                        Case 5024
                            Pull_Calls__Decompile__Cloud(r)

                        Case 5102
                            lvCalls.Enabled = True
                            buttPullRange.Enabled = True

                            ' Updating counts update requests still awaiting a reply; each 5102 or
                            ' 5103 reply lowers it by one.
                            Updating -= 1

                            If r.Result_to_Boolean = False Then
                                Dim Call_Check As ACall__Detail = get_Job(r.g(0))
                                ' On failure the call is rebuilt from its unchanged Source,
                                ' undoing local edits, and every dependent list is refreshed.
                                Call_Check.DeCompile_v2(Call_Check.Source.ToString, True)
                                Refresh_DetailList()
                                Refresh_Totals()
                                Refresh_MissingInvoices()
                                MessageBox.Show("Failed to update entry")
                            Else
                                Dim Call_changeed As ACall__Detail = get_Job(r.g(0))
                                ' On success the server's returned source replaces the stored one.
                                ' The row is redrawn only when the first number in the reply is 1.
                                Call_changeed.Source = r.s(0)

                                If r.l(0) = 1 Then
                                    Refresh_DetailList_Single(Call_changeed)
                                End If


                            End If
                            Saved_Workingdetails()

                            ' For example, with two updates pending, the first reply shows
                            ' "Updating 1 Call" and the second shows "Ready" and runs
                            ' Refresh_Changes.
                            If Updating = 0 Then
                                lblIncoming.Text = "Ready"
                                Refresh_Changes()
                            Else
                                lblIncoming.Text = "Updating " & Updating & " Call" & IIf(Updating = 1, "", "s")
                            End If


                        Case 5103
                            lvCalls.Enabled = True
                            buttPullRange.Enabled = True

                            Updating -= 1

                            If r.Result_to_Boolean = False Then
                                MessageBox.Show("Failed to update entry")
                            Else
                                Dim Call_changeed As ACall__Detail = get_Job(r.g(0))
                                Call_changeed.Source = r.s(0)
                                ' Unlike 5102, a successful 5103 also re-decodes the call from its
                                ' new source and refreshes the totals along with the row.
                                Call_changeed.DeCompile_v2(Call_changeed.Source.ToString, True)
                                If r.l(0) = 1 Then
                                    Refresh_DetailList_Single(Call_changeed)
                                    Refresh_Totals()

                                End If


                            End If
                            Saved_Workingdetails()

                            If Updating = 0 Then
                                lblIncoming.Text = "Ready"
                                Refresh_Changes()
                            Else
                                lblIncoming.Text = "Updating " & Updating & " Call" & IIf(Updating = 1, "", "s")
                            End If

                        Case 6400
                            ' OOA search runs one request at a time. Each reply adds its amount to
                            ' the tally, then removes the next call from Working_Jobs and sends
                            ' another 6400 request, so the list is consumed as the search
                            ' proceeds.
                            OOA_Search__Tally += sDecimal(r.Results)
                            If Working_Jobs.Count > 0 Then

                                Dim call_selected As ACall__Detail = Working_Jobs(0)
                                Working_Jobs.RemoveAt(0)
                                Refresh_DetailList()
                                Send_Data__Phaseout(6400, Selected_Location.Loc_ID, Sections.Accounting, My_Page_ID, New String() {call_selected.Target_Table}, Nothing, New Guid() {call_selected.Call_UID})
                            Else
                                Refresh_DetailList()
                                ' Once Working_Jobs is empty, the tally is converted at the tech's
                                ' OOA rate, and the result is copied to the clipboard as currency
                                ' and reported.
                                Dim final_Total As Decimal = Get_BasePay_Amount(Target_Tech.Payroll.OOA, OOA_Search__Tally)
                                Clipboard.SetText(final_Total.ToString("c"))
                                MessageBox.Show(OOA_Search__Tally.ToString("c") & " OOA at rate of " & Target_Tech.Payroll.OOA & ": " & final_Total.ToString("c") & ".  amount added to clipboard")
                            End If

                        Case 7000
                            If r.Page_ID <> My_Page_ID Then Exit Sub
                            Deposits__Decompile(r.Results)
                        Case 7010
                            If r.Page_ID <> My_Page_ID Then Exit Sub
                            ' A non-positive result means the insert failed, so nothing is added
                            ' locally.
                            If r.Result_to_Long <= 0 Then Exit Sub
                            Dim temp As New Deposit__Detail
                            temp.DeCompile(r.s(0).ToString)
                            ' The number returned by the server becomes the deposit's Auto_Num
                            ' before it is inserted into the list.
                            temp.Auto_Num = r.Result_to_Long
                            Deposit_Expense__Insert(temp)


                            Refresh_Totals()
                        Case 7020
                            If r.Page_ID <> My_Page_ID Then Exit Sub
                            If r.Result_to_Boolean = True Then
                                ' Removes the first deposit row whose text parses to the deleted
                                ' number.
                                For Each item As ListViewItem In lvDeposits.Items
                                    If sLong(item.Text) = r.l(0) Then
                                        lvDeposits.Items.Remove(item)
                                        ' Leaving the loop right after the removal avoids further
                                        ' enumeration of the changed collection.
                                        Exit For
                                    End If
                                Next
                                Refresh_Totals()
                            End If
                        Case 7030
                            If r.Page_ID <> My_Page_ID Then Exit Sub
                            If r.Result_to_Boolean = True Then
                                Try
                                    ' Writes the new comment into the ninth column of the first
                                    ' selected row. If no row is selected, the error is caught and
                                    ' the row is left unchanged.
                                    lvDeposits.SelectedItems(0).SubItems(8).Text = r.s(0)
                                Catch

                                End Try
                            Else
                                MessageBox.Show("Failed to update Comments")
                            End If
                            ' The comments button is re-enabled whether or not the update
                            ' succeeded.
                            buttUpdateComments.Enabled = True

                        Case 8201
                            If r.Result_to_Boolean = True Then MessageBox.Show("Call Added") Else _
                          Logger.Record("Failed to add Call", "Connection__Response__Action", FILE_TAG, False, "Add New Call")

                    End Select
                End If
            End If


        Catch ex As Exception
            ' Any error raised while handling a reply is shown to the user instead of propagating.
            MessageBox.Show("New Data Process Error:  " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Linear search of Working_Jobs; returns the first call with the given GUID, or Nothing when
    ''' none matches.
    ''' </summary>
    Private Function get_Working_Call(ByVal Call_UID As Guid) As ACall__Detail
        For Each c As ACall__Detail In Working_Jobs
            If c.Call_UID = Call_UID Then
                Return c
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Same search keyed on the call's Index instead of its GUID.
    ''' </summary>
    Private Function get_Working_Call(ByVal index As Long) As ACall__Detail
        For Each c As ACall__Detail In Working_Jobs
            If c.Index = index Then
                Return c
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Starts the invoice-link chain. The "2" sent here is the value the 110 and 111 handlers check
    ''' before acting.
    ''' </summary>
    Private Sub Fetch_Invoice(ByVal call_id_tracker As Long, ByVal call_id As Long, ByVal Call_UID As Guid)
        ' When every identifier is zero or empty there is nothing to look up, so no request is
        ' sent.
        If call_id = 0 And call_id_tracker = 0 And Call_UID = Guid.Empty Then Exit Sub
        Send_Data__Phaseout(110, 0, Sections.Active_Jobs, My_Page_ID, New String() {"2"}, New Long() {call_id_tracker, call_id}, New Guid() {Call_UID})
        ' The call list stays disabled until a 110 or 111 reply re-enables it.
        lvCalls.Enabled = False
    End Sub

    Private Sub Open_Invoice_Link(ByVal address As String)
        Dim target As Uri = Nothing
        ' Only absolute http or https addresses are passed to Process.Start, which opens them with
        ' the system's default handler; anything else produces a message.
        If Uri.TryCreate(address, UriKind.Absolute, target) AndAlso (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(target.AbsoluteUri)
        Else
            MessageBox.Show("Invoice link could not be opened")
        End If
    End Sub

#End Region

#Region "Auth Adjustment"
    ''' <summary>
    ''' Rebuilds the adjustment grid, the adjustment list and the filter choices from
    ''' Auth_Adjustments.
    ''' </summary>
    Private Sub aa_Refresh()

        gxAuthAdjustments.ClearItems()

        cmbFilter__Misc.Enabled = True
        cmbFilter__Misc.Items.Clear()
        ' The blank entry and the three fixed filters always come first; each adjustment then adds
        ' a filter prefixed with "-".
        cmbFilter__Misc.Items.Add("")
        cmbFilter__Misc.Items.Add("Holiday")
        cmbFilter__Misc.Items.Add("Only Auth")
        cmbFilter__Misc.Items.Add("No Auth")
        cmbAAB__List.Items.Clear()


        For Each a As Auth_Adjustment__Detail In Auth_Adjustments
            cmbAAB__List.Items.Add(a.Title)
            cmbFilter__Misc.Items.Add("-" & a.Title)

            ' Cells are addressed by the column keys that Setup_Screen created, so this requires
            ' Setup_Screen to have run first.
            Dim temp As GridEXRow = gxAuthAdjustments.AddItem
            temp.BeginEdit()

            temp.Cells("Title").Value = a.Title
            ' The "Affect Labor" column is captioned "Affect Gross" and holds Affect_Gross;
            ' "Reduce Labor" is filled even though its column is hidden.
            temp.Cells("Affect Labor").Value = a.Affect_Gross
            temp.Cells("Reduce Labor").Value = a.Reduce_Labor
            temp.Cells("Based on").Value = a.Based_On_Type
            temp.Cells("Amount").Value = a.Amount


            temp.EndEdit()

        Next

    End Sub


#End Region

#Region "Screen"
    ''' <summary>
    ''' One-time layout: fills the location picker, sets the pay periods and defines the adjustment
    ''' grid's columns.
    ''' </summary>
    Private Sub Setup_Screen()

        Dim Total_Loc_Count As Integer = 0

        For Each l As PRIRELOR.Location.Location__Detail In PRIRELOR.Location.Locations.Loc_List
            ' Only locations where the user has accounting access are offered.
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Accounting, l) = True Then
                cmbLocation.Items.Add(l.Loc_Name__Full)
                Total_Loc_Count += 1
            End If
        Next
        ' Turning Sorted on sorts the names once; turning it off again keeps the placeholder
        ' inserted next at index 0.
        cmbLocation.Sorted = True
        cmbLocation.Sorted = False
        cmbLocation.Items.Insert(0, "Select Location")
        cmbLocation.Text = "Select Location"

        ' With more than ten permitted locations, the dropdown is replaced by a selection button.
        If Total_Loc_Count > 10 Then
            cmbLocation.Visible = False
            buttLocation_Selection.Visible = True

        Else
            cmbLocation.Visible = True
            buttLocation_Selection.Visible = False
        End If

        Settings_Mgr.Pay_Peroid__Set(cmbPP)

        Dim temp2 As GridEXColumn

        ' Column keys set here must match the names aa_Refresh uses when it fills the cells.
        gxAuthAdjustments.RootTable = New GridEXTable
        temp2 = New GridEXColumn("Title")
        gxAuthAdjustments.RootTable.Columns.Add(temp2)
        temp2 = New GridEXColumn("Affect Labor", ColumnType.CheckBox, EditType.CheckBox)
        temp2.Caption = "Affect Gross"
        gxAuthAdjustments.RootTable.Columns.Add(temp2)
        temp2 = New GridEXColumn("Reduce Labor", ColumnType.CheckBox, EditType.CheckBox)
        temp2.Visible = False
        gxAuthAdjustments.RootTable.Columns.Add(temp2)
        temp2 = New GridEXColumn("Based on")
        gxAuthAdjustments.RootTable.Columns.Add(temp2)
        temp2 = New GridEXColumn("Amount")
        gxAuthAdjustments.RootTable.Columns.Add(temp2)

    End Sub

#End Region

End Class

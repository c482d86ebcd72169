' Shows a technician's jobs over a date range with their cash, check, credit card and
' account-charge amounts, and lets the user correct single fields of a job. A pull click reads the
' tech's ID from the combo text and sends the request from a background thread. The reply comes
' back through the shared WCF_Engine response event, is marshalled onto the UI thread and is
' routed by header: 7002 fills Job_List and redraws the list with totals, and 7024 confirms an
' edit. Edits start from a right-click menu that records Selected_Job, and the list stays disabled
' from the send until the 7024 reply.
Imports WelroTra.Per

Public Class frm_Report__Tech_Totals
    Private frmNewReport As frm_Report__Tech_Totals
    Private Selected_Invoice As Integer

    Private sTask As String
    Private Only_Me As Boolean
    Private Selected_Location As IDSS.Location.Location__Detail

    ''' <summary>
    ''' Passed with every request this form sends.
    ''' </summary>
    Private my_Page_ID As Long = IDSS.Misc.Get_Special_ID

    ''' <summary>
    ''' Jobs parsed from the last 7002 reply. Each lvBreakdown job row stores its job's Id in Tag,
    ''' so get_Job can map a row back to its entry here.
    ''' </summary>
    Dim Job_List As New List(Of Pull_Detail)
    ''' <summary>
    ''' Set by a right-click on a job row and read by the menu handlers that build the 7024 edit
    ''' request.
    ''' </summary>
    Private Selected_Job As Pull_Detail = Nothing
    ''' <summary>
    ''' Built on first use by Setup_Accounts and reused by every later context menu.
    ''' </summary>
    Private menu__Change_Account As MenuItem = Nothing
    ''' <summary>
    ''' Personnel ID parsed from the cmbTech text. It is sent with the report request and compared
    ''' against new calls.
    ''' </summary>
    Dim Tech As String = ""
    Dim Person As String = ""

    ''' <summary>
    ''' Locations of the pulled tech, appended on each pull click.
    ''' </summary>
    Dim Tech_Locations As New List(Of IDSS.Location.Location__Detail)

    Private Sub frm_Report__Tech_Totals_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the whole previous month. AddMonths(-1) handles the year change, so in
        ' January the range is all of the previous December, day 1 at 00:00:00 to day 31 at
        ' 23:59:59.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        ' The third tab is dropped from the control before the form is shown.
        Me.TabControl1.TabPages.Remove(Me.TabPage3)

        For Each LL As IDSS.Location.Location__Detail In IDSS.Location.Locations.Loc_List
            ' The access check does not depend on LL, so either every location is listed or none
            ' is.
            If Check_My_Access(Access_Levels.Drop_Sheet_All) OrElse Check_My_Access(Access_Levels.Drop_Sheet_Own) Then
                cmbLocations.Items.Add(LL.Loc_Name__Full)
            End If
        Next

        cmbTech.Sorted = True
        cmbLocations.Sorted = True
        ' Needs Loc_List to have at least one entry. When the text matches a listed item, that
        ' item is selected, which runs cmbLocations_SelectedIndexChanged and fills cmbTech. If
        ' nothing was listed, Selected_Location stays Nothing.
        cmbLocations.Text = IDSS.Location.Locations.Loc_List()(0).Loc_Name__Full

        If Only_Me = True Then
            cmbLocations.Enabled = False
            DoEvents()
            ' Builds the same string shape as cmbLocations_SelectedIndexChanged: display text,
            ' padding, then the ID between Ǵ markers. buttPullReport_Click relies on that shape to
            ' parse Tech.
            cmbTech.Text = My_Settings.MeMe.Displayed_ID & " - " & My_Settings.MeMe.Display_Name & "                                                                 Ǵ" & My_Settings.MeMe.ID & "Ǵ"
            cmbTech.Enabled = False
        End If

        ' The engine's event is shared, so it is subscribed here and removed in FormClosing.
        ' Without the removal, replies would keep reaching a closed form.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub frm_Report__Tech_Totals_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        ' Only Active_Jobs replies are handled. Invoke moves the work onto the UI thread because
        ' the event may be raised on another thread.
        If r.Section = IDSS.WCF_Engine.Sections.Active_Jobs Then
            Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
        End If
    End Sub

    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        ' 7002 carries the packed job list. 7024 answers an edit sent by the menu_ChangeJob
        ' family; its s(0) holds the field code that was sent, and g(0) holds the job Guid.
        Select Case r.header
            Case 7002
                Report_Finished(r.Results)
            Case 7024
                ' Re-enables the list that was disabled when the edit was sent, whatever the
                ' result.
                lvBreakdown.Enabled = True

                If r.Result_to_Boolean Then
                    ' Codes 1 to 6 come from menu_ChangeJob, 7 from menu_changeJob_Task, and 8
                    ' from menu_changeJob_Account. Each code writes the new value into the
                    ' selected row and into the matching Job_List entry.
                    Select Case sInt(r.s(0))
                        Case 1
                            ' Customer name goes in column 3. This assumes the edited row is still
                            ' the selected one.
                            lvBreakdown.SelectedItems(0).SubItems(3).Text = r.s(1)

                            Dim tJob As Pull_Detail = get_Job(r.g(0))

                            If IsNothing(tJob) Then Exit Sub

                            tJob.Customer = r.s(1)
                        Case 2
                            lvBreakdown.SelectedItems(0).SubItems(4).Text = r.s(1)

                            Dim tJob As Pull_Detail = get_Job(r.g(0))

                            If IsNothing(tJob) Then Exit Sub

                            tJob.Invoice = sInt(r.s(1))
                        Case 3
                            lvBreakdown.SelectedItems(0).SubItems(5).Text = String.Format("{0:c}", sMoney(r.s(1)))

                            Dim tJob As Pull_Detail = get_Job(r.g(0))
                            ' Amount codes 3 to 6 also update the cached job, so Calculate_Totals
                            ' can refresh the subtotal row from Job_List.
                            If IsNothing(tJob) = False Then tJob.Cash = sMoney(r.s(1))
                            Calculate_Totals()
                        Case 4
                            lvBreakdown.SelectedItems(0).SubItems(6).Text = String.Format("{0:c}", sMoney(r.s(1)))

                            Dim tJob As Pull_Detail = get_Job(r.g(0))
                            If IsNothing(tJob) = False Then tJob.Check = sMoney(r.s(1))
                            Calculate_Totals()
                        Case 5
                            lvBreakdown.SelectedItems(0).SubItems(7).Text = String.Format("{0:c}", sMoney(r.s(1)))

                            Dim tJob As Pull_Detail = get_Job(r.g(0))
                            If IsNothing(tJob) = False Then tJob.CC = sMoney(r.s(1))
                            Calculate_Totals()
                        Case 6
                            lvBreakdown.SelectedItems(0).SubItems(8).Text = String.Format("{0:c}", sMoney(r.s(1)))

                            Dim tJob As Pull_Detail = get_Job(r.g(0))
                            If IsNothing(tJob) = False Then tJob.Acc_Charge = sMoney(r.s(1))
                            Calculate_Totals()
                        Case 7
                            lvBreakdown.SelectedItems(0).SubItems(1).Text = r.s(1)

                            Dim tJob As Pull_Detail = get_Job(r.g(0))

                            If IsNothing(tJob) Then Exit Sub

                            tJob.Task = r.s(1)
                        Case 8
                            lvBreakdown.SelectedItems(0).SubItems(8).Text = r.s(1)

                            Dim tJob As Pull_Detail = get_Job(r.g(0))

                            If IsNothing(tJob) Then Exit Sub

                            tJob.Acc_Name = r.s(1)
                        Case Else
                    End Select
                Else
                    MessageBox.Show("Update Failed")
                End If
        End Select
    End Sub

    Private Sub Report_Start()
        ' The start date is widened to midnight and the end date to the last moment of its day, so
        ' the whole of both end days is included.
        Dim SD As New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 0, 0, 0, 0)
        Dim ED As New Date(dtp_To.Value.Year, dtp_To.Value.Month, dtp_To.Value.Day, 23, 59, 59, 998)

        ' Runs on a worker thread started by buttPullReport_Click. The reply is handled as header
        ' 7002 in Connection__Response__Action.
        IDSS.WCF_Engine.SendData(7002, IDSS.WCF_Engine.Sections.Active_Jobs, Selected_Location.Loc_ID, my_Page_ID, {Tech, IDSS.Date_TS.SDT(SD), IDSS.Date_TS.SDT(ED)}, {Selected_Location.MA_ID}, Nothing)
    End Sub

    Private Sub Report_Start_2()
        Try
            Dim SD As New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 0, 0, 0, 0)
            Dim ED As New Date(dtp_To.Value.Year, dtp_To.Value.Month, dtp_To.Value.Day, 23, 59, 59, 999)

        Catch ex As Exception

        End Try
    End Sub

#Region "Report Finished"
    ''' <summary>
    ''' Restores the pull buttons that buttPullReport_Click disabled, then shows the breakdown tab.
    ''' </summary>
    Sub Report_Finished(ByVal sData As String)
        Show_Report(sData)
        buttPullReport.Enabled = True
        buttPull_Log.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)
        Play_Sound(1)
    End Sub

    Sub Report_Finished_2(ByVal sData As String)
        Show_Report_2(sData)
        buttPull_Log.Enabled = True
        buttPullReport.Enabled = True
        buttPull_Log.Text = "Pull Log"
        TabControl1.SelectTab(2)
        Play_Sound(1)
    End Sub

    Sub Show_Report(ByVal sData As String)
        While Not String.IsNullOrEmpty(sData)
            Dim tPull_Detail As New Pull_Detail
            tPull_Detail.DeCompile(sData)
            Job_List.Add(tPull_Detail)
        End While
        ' Job_List was cleared by the pull click, so only this reply's jobs are drawn.
        Add_to_LV()
        Calculate_Totals()
        TabControl1.SelectTab(1)
    End Sub

    Sub Show_Report_2(ByVal sData As String)
        Add_to_LV_2(sData)
        TabControl1.SelectTab(2)
    End Sub

#End Region

    Private Sub buttPullReport_Click(sender As Object, e As System.EventArgs) Handles buttPullReport.Click
        ' Nothing happens until a tech is chosen.
        If cmbTech.Text = "" Then Exit Sub
        lvBreakdown.Items.Clear()
        Job_List.Clear()

        Dim lName As String = cmbTech.Text

        ' The combo text is the display text followed by the ID between two Ǵ markers. The first
        ' call's result is discarded, and the second call's result is kept as the ID.
        CutIt(lName, "Ǵ")
        Tech = CutIt(lName, "Ǵ")
        InputNewCallToolStripMenuItem.DropDownItems.Clear()

        ' If the ID is not found, the click stops here and the buttons stay enabled.
        Dim tPer As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(Tech)

        If IsNothing(tPer) Then Exit Sub

        Dim xLoc As String = tPer.Location
        Dim tLoation As IDSS.Location.Location__Detail

        ' tPer.Location holds location IDs joined by "*". Each pass cuts one off until the string
        ' is empty. IDs that match no location are skipped.
        While Not String.IsNullOrEmpty(xLoc)
            tLoation = IDSS.Location.Locations.Get_Location(sSingle(Cut(xLoc, "*")))

            If IsNothing(tLoation) = False Then
                Tech_Locations.Add(tLoation)
                ' Each of the tech's locations gets a submenu entry. Its Tag carries the Loc_ID
                ' that Input_New_Call reads back.
                Dim tTSMI As New ToolStripMenuItem(tLoation.Loc_Name__Full, Nothing, AddressOf Input_New_Call)
                tTSMI.Tag = tLoation.Loc_ID
                InputNewCallToolStripMenuItem.DropDownItems.Add(tTSMI)
            End If
        End While
        ' The buttons stay disabled until Report_Finished handles the 7002 reply.
        buttPullReport.Text = "Please Wait..."
        buttPullReport.Enabled = False
        buttPull_Log.Enabled = False
        Dim report_thread As New Threading.Thread(AddressOf Report_Start)
        report_thread.Start()
    End Sub

    Private Sub Input_New_Call(sender As Object, e As EventArgs)
        ' The sender is the submenu item built in buttPullReport_Click, so its Tag holds the
        ' location ID.
        Dim tLoc As IDSS.Location.Location__Detail = IDSS.Location.Locations.Get_Location(sLong(sender.Tag))

        If IsNothing(tLoc) Then Exit Sub

        Dim tAcc_Pay As New frm_Accounting_payment_7(Tech, tLoc, dtp_From.Value)

        tAcc_Pay.lblInsert_Under.Visible = False
        tAcc_Pay.cmbInsert_Under.Visible = False

        ' When the payment form raises New_Input, frm_Accounting_Payment_7__New_Input decides
        ' whether to refresh this report.
        AddHandler tAcc_Pay.New_Input, AddressOf frm_Accounting_Payment_7__New_Input

        tAcc_Pay.Visible = True
        tAcc_Pay.BringToFront()
    End Sub

    Private Sub frm_Accounting_Payment_7__New_Input(xCall As IDSS.Calls.Call__Detail, cp As IDSS.Calls.Call_Close__Packet)
        ' A job put in for the shown tech is pulled again with the sheet.
        If xCall.Tech_Direct = Tech Then buttPullReport_Click(buttPullReport, EventArgs.Empty)
    End Sub

#Region "Pull Report"
    ''' <summary>
    ''' Draws one row per job in Job_List order. Column order: Invoice label, Task, date, customer,
    ''' invoice, cash, check, credit card, account name. Zero amounts show as blank.
    ''' </summary>
    Private Sub Add_to_LV()
        lvBreakdown.Items.Clear()

        For Each tPull_Detail As Pull_Detail In Job_List
            With tPull_Detail
                Dim lvi As New ListViewItem

                lvi.Tag = .Id
                lvi.Text = "Invoice"
                lvi.SubItems.Add(.Task)
                lvi.SubItems.Add(.DT_Comp)
                lvi.SubItems.Add(.Customer)
                lvi.SubItems.Add(.Invoice)
                lvi.SubItems.Add(IIf(.Cash = 0, "", .Cash.ToString("c")))
                lvi.SubItems.Add(IIf(.Check = 0, "", .Check.ToString("c")))
                lvi.SubItems.Add(IIf(.CC = 0, "", .CC.ToString("c")))
                lvi.SubItems.Add(.Acc_Name)
                lvBreakdown.Items.Add(lvi)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Redraws the list grouped by payment type: cash jobs first, then check, credit card and
    ''' account charge. A job with several non-zero amounts appears once in each matching group,
    ''' with only that group's amount column filled.
    ''' </summary>
    Private Sub Sort_As_G_Drop()
        lvBreakdown.Items.Clear()

        '******Split According to Payment Type
        Dim iPayType As Integer
        iPayType = 0
        ' iPayType runs from 1 to 5. Only 1 to 4 match a branch.
        While iPayType <> 5
            iPayType += 1
            For Each tPull_Detail As Pull_Detail In Job_List

                '********************     CASH
                If iPayType = 1 Then
                    'Add Calls paid in Cash
                    If tPull_Detail.Cash <> Val(0) Then
                        Dim lvi2 As New ListViewItem

                        lvi2.Tag = tPull_Detail.Id
                        lvi2.Text = "Invoice"
                        lvi2.SubItems.Add(tPull_Detail.Task)
                        lvi2.SubItems.Add(tPull_Detail.DT_Comp)
                        lvi2.SubItems.Add(tPull_Detail.Customer)
                        lvi2.SubItems.Add(tPull_Detail.Invoice)
                        lvi2.SubItems.Add(IIf(Val(tPull_Detail.Cash) = 0, "", String.Format("{0:c}", tPull_Detail.Cash)))
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        lvBreakdown.Items.Add(lvi2)
                    End If

                    '*****************      CHECK
                ElseIf iPayType = 2 Then
                    'Add Calls Paid in Checks
                    If tPull_Detail.Check <> Val(0) Then
                        Dim lvi2 As New ListViewItem

                        lvi2.Tag = tPull_Detail.Id
                        lvi2.Text = "Invoice"
                        lvi2.SubItems.Add(tPull_Detail.Task)
                        lvi2.SubItems.Add(tPull_Detail.DT_Comp)
                        lvi2.SubItems.Add(tPull_Detail.Customer)
                        lvi2.SubItems.Add(tPull_Detail.Invoice)
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add(IIf(Val(tPull_Detail.Check) = 0, "", String.Format("{0:c}", tPull_Detail.Check)))
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        lvBreakdown.Items.Add(lvi2)
                    End If
                ElseIf iPayType = 3 Then    'CC

                    'Add Calls Paid in CC
                    If tPull_Detail.CC <> Val(0) Then
                        Dim lvi2 As New ListViewItem

                        lvi2.Tag = tPull_Detail.Id
                        lvi2.Text = "Invoice"
                        lvi2.SubItems.Add(tPull_Detail.Task)
                        lvi2.SubItems.Add(tPull_Detail.DT_Comp)
                        lvi2.SubItems.Add(tPull_Detail.Customer)
                        lvi2.SubItems.Add(tPull_Detail.Invoice)
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add(IIf(Val(tPull_Detail.CC) = 0, "", String.Format("{0:c}", Val(tPull_Detail.CC))))
                        lvi2.SubItems.Add("")
                        lvBreakdown.Items.Add(lvi2)
                    End If

                ElseIf iPayType = 4 Then      'Account Charge
                    'Add Calls Unbilled to Account
                    If tPull_Detail.Acc_Charge <> Val(0) Then
                        Dim lvi2 As New ListViewItem

                        lvi2.Tag = tPull_Detail.Id
                        lvi2.Text = "Invoice"
                        lvi2.SubItems.Add(tPull_Detail.Task)
                        lvi2.SubItems.Add(tPull_Detail.DT_Comp)
                        lvi2.SubItems.Add(tPull_Detail.Customer)
                        lvi2.SubItems.Add(tPull_Detail.Invoice)
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        lvi2.SubItems.Add("")
                        ' Account-charge rows show the account name in the last column rather than
                        ' an amount.
                        lvi2.SubItems.Add(tPull_Detail.Acc_Name)
                        lvBreakdown.Items.Add(lvi2)
                    End If
                End If

            Next

        End While
    End Sub
#End Region

#Region "Log"
    ''' <summary>
    ''' Log rows are "&lt;"-separated, six fields per record. The second field is parsed as a date
    ''' and shown in local time. The loop stops when every field has been cut from sData.
    ''' </summary>
    Private Sub Add_to_LV_2(sData As String)

        lvLog.Items.Clear()

        While sData <> ""
            Dim lvi As New ListViewItem

            lvi.Text = CutIt(sData, "<")
            Dim x As Date = CutIt(sData, "<")
            lvi.SubItems.Add(x.ToLocalTime)
            lvi.SubItems.Add(CutIt(sData, "<"))
            lvi.SubItems.Add(CutIt(sData, "<"))
            lvi.SubItems.Add(CutIt(sData, "<"))
            lvi.SubItems.Add(CutIt(sData, "<"))
            lvLog.Items.Add(lvi)
        End While

    End Sub
#End Region

    ''' <summary>
    ''' Reformats the amount columns 5, 6 and 7 of row i as currency and skips column 8. Example:
    ''' "$1,234.5" has "$" and "," stripped, Val gives 1234.5, and under an en-US culture it is
    ''' shown as "$1,234.50".
    ''' </summary>
    Private Sub Format_Line(ByVal i As Integer)
        Dim ii As Integer
        ii = 5
        While ii <> 9
            If ii <> 8 Then
                If lvBreakdown.Items(i).SubItems(ii).Text <> "" Then
                    lvBreakdown.Items(i).SubItems(ii).Text = String.Format("{0:c}", Val(lvBreakdown.Items(i).SubItems(ii).Text.Replace("$", "").Replace(",", "")))
                End If

                ii += 1
            Else
                ii += 1
            End If
        End While
        ii = 5
    End Sub

#Region "Calculate Total"
    ''' <summary>
    ''' Sums all of Job_List, not just the visible rows. The grand total adds account charges to the
    ''' three payment columns.
    ''' </summary>
    Private Sub Calculate_Totals()
        Dim sCash As Decimal = 0
        Dim sCheck As Decimal = 0
        Dim sCC As Decimal = 0
        Dim sAccount As Decimal = 0
        Dim sTotal As Decimal = 0
        For Each P As Pull_Detail In Job_List
            sCash += P.Cash
            sCheck += P.Check
            sCC += P.CC
            sAccount += P.Acc_Charge
        Next
        sTotal = sCash + sAccount + sCheck + sCC
        Dim ii As Integer = 0
        For ii = 0 To lvBreakdown.Items.Count - 1
            ' Summary rows are marked with "x" as their first text and carry their label in column
            ' 4. The first pass updates any "Sub-Totals:" rows and stops at a "Totals:" row.
            If lvBreakdown.Items(ii).SubItems(0).Text = "x" Then
                If lvBreakdown.Items(ii).SubItems(4).Text = "Sub-Totals:" Then
                    lvBreakdown.Items(ii).SubItems(5).Text = String.Format("{0:c}", sCash)
                    lvBreakdown.Items(ii).SubItems(6).Text = String.Format("{0:c}", sCheck)
                    lvBreakdown.Items(ii).SubItems(7).Text = String.Format("{0:c}", sCC)
                End If
                If lvBreakdown.Items(ii).SubItems(4).Text = "Totals:" Then
                    lvBreakdown.Items(ii).SubItems(5).Text = String.Format("{0:c}", Val(sTotal))
                    Exit Sub
                End If
            End If
        Next
        ' If no "x"-marked row returned early, this pass checks rows with at least seven subitems
        ' for a subtotal label and stops at the first one it rewrites.
        For Each Li As ListViewItem In lvBreakdown.Items
            If Li.SubItems.Count >= 7 Then
                If Li.SubItems(4).Text = "Sub-Totals:" Then
                    Li.SubItems(5).Text = String.Format("{0:c}", sCash)
                    Li.SubItems(6).Text = String.Format("{0:c}", sCheck)
                    Li.SubItems(7).Text = String.Format("{0:c}", sCC)
                    Exit Sub
                End If
            End If
        Next
        ' Reached only when no subtotal row was found. A blank spacer row is added, then an
        ' "x"-marked subtotal row in the cash, check and credit card columns.
        Dim Li2 As New ListViewItem
        Li2.Text = ""
        lvBreakdown.Items.Add(Li2)
        Li2 = New ListViewItem
        Li2.Text = "x"
        Li2.SubItems.Add("")
        Li2.SubItems.Add("")
        Li2.SubItems.Add("")
        Li2.SubItems.Add("Sub-Totals:")
        Li2.SubItems.Add(String.Format("{0:c}", sCash))
        Li2.SubItems.Add(String.Format("{0:c}", sCheck))
        Li2.SubItems.Add(String.Format("{0:c}", sCC))
        lvBreakdown.Items.Add(Li2)
    End Sub
#End Region

    ''' <summary>
    ''' Linear search by Guid. Returns Nothing when no loaded job has that Id.
    ''' </summary>
    Private Function get_Job(G As Guid) As Pull_Detail
        For Each tp As Pull_Detail In Job_List
            If tp.Id = G Then Return tp
        Next
        Return Nothing
    End Function

    Private Sub buttExport_Click(sender As System.Object, e As System.EventArgs)
        IDSS.Export_PHASEOUT.v2(lvBreakdown, "Tech Totals", My_Settings.MeMe.Display_Name & " " & My_Settings.MeMe.ID, "")
    End Sub

#Region "Change Job Info"


    Private Sub lvBreakdown_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvBreakdown.MouseUp
        ' Only right-clicks build a menu. The old menu is cleared first, so a click that exits
        ' early leaves no menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            lvBreakdown.ContextMenu = Nothing
            If lvBreakdown.SelectedItems.Count = 0 Then Exit Sub
            Dim gItem As Guid
            ' Job rows carry the job Guid in Tag. A row whose Tag matches no loaded job ends the
            ' handler here.
            gItem = lvBreakdown.SelectedItems(0).Tag
            Dim tJ As Pull_Detail = get_Job(gItem)
            If IsNothing(tJ) Then Exit Sub
            Selected_Job = tJ

            lvBreakdown.ContextMenu = Nothing
            'Find the clicked column type
            If lvBreakdown.SelectedItems.Count = 0 Then Exit Sub
            If lvBreakdown.SelectedItems(0).SubItems.Count = 0 Then Exit Sub
            If lvBreakdown.SelectedItems(0).SubItems(0).Text = "" Then Exit Sub
            Dim Col As New ColumnHeader
            Dim I As Byte = 0
            Dim ii As Integer = 0

            ' Walks the columns in display order, adding up their widths until the click's X falls
            ' inside one. Example: widths 80, 60, 100 and X = 150 give running sums 80, 140, 240,
            ' so the third displayed column is chosen.
            While I <> lvBreakdown.Columns.Count
                For Each Col In lvBreakdown.Columns
                    If Col.DisplayIndex = I Then
                        I += 1
                        ii += Col.Width
                        If e.X <= ii Then
                            Exit While
                        End If
                    End If
                Next
            End While

            If IsNothing(menu__Change_Account) Then Setup_Accounts()

            Dim mClick As New ContextMenu

            ' The column under the pointer adds one matching entry at the top. Its text is the
            ' column header, which menu_ChangeJob also accepts.
            Select Case Col.Text
                Case "Task"
                    Select_Menus(mClick)
                Case "Date Completed"
                Case "Customer Name"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Invoice #"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Cash"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Check"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Credit Card"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Charge"
                    mClick.MenuItems.Add(Col.Text, AddressOf menu_ChangeJob)
                Case "Account Charged"
                    mClick.MenuItems.Add(menu__Change_Account)
            End Select

            ' After a separator, every edit is offered regardless of the column clicked.
            mClick.MenuItems.Add("-")
            Select_Menus(mClick)
            mClick.MenuItems.Add("Change Customer Name", AddressOf menu_ChangeJob)
            mClick.MenuItems.Add("Change Invoice #", AddressOf menu_ChangeJob)
            mClick.MenuItems.Add("Change Cash", AddressOf menu_ChangeJob)
            mClick.MenuItems.Add("Change Check", AddressOf menu_ChangeJob)
            mClick.MenuItems.Add("Change Credit Card", AddressOf menu_ChangeJob)
            mClick.MenuItems.Add(menu__Change_Account)
            lvBreakdown.ContextMenu = mClick
        End If
    End Sub

    Private Sub menu_ChangeJob(sender As MenuItem, e As EventArgs)
        Dim sChange As String = ""

        ' Each branch asks for a value, confirms it, and sends a 7024 request. The request carries
        ' a field code, the new value and a "from to" change description, along with the
        ' location's MA_ID, the job's oldid and its Guid.
        Select Case sender.Text
            Case "Change Customer Name", "Customer Name"
                Dim Answer As String = InputBox("What is the Customer Name?", sender.Text, Selected_Job.Customer)
                ' InputBox returns an empty string on cancel, so a cancel also ends up in this
                ' refusal.
                If Answer = "" Then
                    MessageBox.Show("The Customer Name Cannot be Empty.", sender.Text, MessageBoxButtons.OK)
                    Exit Sub
                End If
                sChange &= "Cus Name: " & Selected_Job.Customer & " to " & Answer
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"1", Answer, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                lvBreakdown.Enabled = False
                Exit Sub
            Case "Change Invoice #", "Invoice #"
                Dim Answer As String = InputBox("New Invoice Number", sender.Text)
                If String.IsNullOrEmpty(Answer) = True Then Exit Sub
                ' Text that sInt reads as 0 goes through the zero confirmation rather than being
                ' rejected.
                Dim Answer_i As Integer = sInt(Answer)
                If Answer_i = 0 Then
                    If MessageBox.Show("Are you sure you want to change this Invoice number to Zero?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    If MessageBox.Show("Are you sure you want to change this Invoice number to " & Answer_i.ToString & "?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                sChange &= "Invoice Number: " & Selected_Job.Invoice & " to " & Answer
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"2", Answer_i.ToString, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                ' Stays disabled until the 7024 reply re-enables it in
                ' Connection__Response__Action.
                lvBreakdown.Enabled = False
                Exit Sub
            Case "Change Cash", "Cash"
                Dim Answer As String = InputBox("New Cash Amount", sender.Text)
                If String.IsNullOrEmpty(Answer) = True Then Exit Sub
                Dim Answer_i As Decimal = sDecimal(Answer)
                If Answer_i = 0 Then
                    If MessageBox.Show("Are you sure you want to change this Amount to Zero?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    If MessageBox.Show("Are you sure you want to change this Amount to " & Answer_i.ToString("c") & "?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                sChange &= "Cash Amount: " & Selected_Job.Cash.ToString("c") & " to " & Answer_i.ToString("c")
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"3", Answer_i.ToString, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                lvBreakdown.Enabled = False
                Exit Sub
            Case "Change Check", "Check"
                Dim Answer As String = InputBox("New Check Amount", sender.Text)
                If String.IsNullOrEmpty(Answer) = True Then Exit Sub
                Dim Answer_i As Decimal = sDecimal(Answer)
                If Answer_i = 0 Then
                    If MessageBox.Show("Are you sure you want to change this Amount to Zero?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    If MessageBox.Show("Are you sure you want to change this Amount to " & Answer_i.ToString("c") & "?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                sChange &= "Check Amount: " & Selected_Job.Check.ToString("c") & " to " & Answer_i.ToString("c")
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"4", Answer_i.ToString, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                lvBreakdown.Enabled = False
                Exit Sub
            Case "Change Credit Card", "Credit Card"
                Dim Answer As String = InputBox("New Credit Card Amount", sender.Text)
                If String.IsNullOrEmpty(Answer) = True Then Exit Sub
                Dim Answer_i As Decimal = sDecimal(Answer)
                If Answer_i = 0 Then
                    If MessageBox.Show("Are you sure you want to change this Amount to Zero?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    If MessageBox.Show("Are you sure you want to change this Amount to " & Answer_i.ToString("c") & "?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                sChange &= "Credit Card Amount: " & Selected_Job.CC.ToString("c") & " to " & Answer_i.ToString("c")
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"5", Answer_i.ToString, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                lvBreakdown.Enabled = False
                Exit Select
            Case "Change Account Charged", "Account Charged"
                Dim Answer As String = InputBox("New Account Charged Amount", sender.Text)
                If String.IsNullOrEmpty(Answer) = True Then Exit Sub
                Dim Answer_i As Decimal = sDecimal(Answer)
                If Answer_i = 0 Then
                    If MessageBox.Show("Are you sure you want to change this Amount to Zero?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Else
                    If MessageBox.Show("Are you sure you want to change this Amount to " & Answer_i.ToString("c") & "?", sender.Text, MessageBoxButtons.YesNoCancel) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                End If
                sChange &= "Account Amount: " & Selected_Job.Acc_Charge.ToString("c") & " to " & Answer_i.ToString("c")
                IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"6", Answer_i.ToString, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
                lvBreakdown.Enabled = False
                Exit Select
        End Select
    End Sub

    Private Sub menu_changeJob_Task(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sMA_ID As Long = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Location.Loc_ID)
        Dim delim As String = CType(sender, MenuItem).Text
        Dim answer As DialogResult
        Dim oldbilltypestr As String
        Dim newbilltype As String
        Dim sChange As String

        ' The clicked submenu item's text is the new task. The default button is Cancel, so
        ' pressing Enter does not send.
        answer = MessageBox.Show("Are you sure you want to change this call to a " & delim & " call?", "Task Change", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If answer = Windows.Forms.DialogResult.Yes Then

            oldbilltypestr = Selected_Job.Task
            newbilltype = delim
            sChange = "Task: " & oldbilltypestr & " to " & newbilltype

            ' Code 7 is handled in the reply by writing the task into column 1.
            IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"7", newbilltype, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
            lvBreakdown.Enabled = False
        End If
    End Sub

    Private Sub menu_changeJob_Account(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sMA_ID As Long = IDSS.Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(Selected_Location.Loc_ID)
        Dim delim As String = CType(sender, MenuItem).Text
        Dim answer As DialogResult
        Dim oldbilltypestr As String
        Dim newbilltype As String
        Dim sChange As String

        ' The clicked entry's text is the account name to switch to.
        answer = MessageBox.Show("Are you sure you want to change this Account to " & delim & " call?", "Account Change", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
        If answer = Windows.Forms.DialogResult.Yes Then

            oldbilltypestr = Selected_Job.Acc_Name
            newbilltype = delim
            sChange = "Account: " & oldbilltypestr & " to " & newbilltype

            ' Code 8 is handled in the reply by writing the name into column 8 and Acc_Name.
            IDSS.WCF_Engine.Send_Data__Phaseout(7024, Selected_Location.Loc_ID, IDSS.WCF_Engine.Sections.Active_Jobs, my_Page_ID, {"8", newbilltype, sChange}, {Selected_Location.MA_ID, Selected_Job.oldid}, {Selected_Job.Id})
            lvBreakdown.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Lists each account name once, skips accounts of type 1, and sorts the names alphabetically.
    ''' Each entry sends its own name as the new account.
    ''' </summary>
    Private Sub Setup_Accounts()
        menu__Change_Account = New MenuItem("Change Account")

        Dim Accounts As New List(Of String)

        For Each A As IDSS.Accountsx.Account__Detail In IDSS.Accounts.Acc_List
            If Not Accounts.Contains(A.Account_Name) Then
                If A.Account_Type <> 1 Then
                    Accounts.Add(A.Account_Name)
                End If
            End If
        Next

        Accounts.Sort()

        For Each MI As String In Accounts
            menu__Change_Account.MenuItems.Add(MI, AddressOf menu_changeJob_Account)
        Next
    End Sub

    ''' <summary>
    ''' Fixed set of task names. Each entry's text is sent as the new task by menu_changeJob_Task.
    ''' </summary>
    Private Sub Select_Menus(mClick As ContextMenu)
        Dim mTask As New MenuItem("Task")

        mTask.MenuItems.Add("CDU", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("EDU.CDU", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("JS", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("Tire", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("Gas", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("CDU.Trunk", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("PICK", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("EDU.PICK", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("Batt", AddressOf menu_changeJob_Task)
        mTask.MenuItems.Add("LS", AddressOf menu_changeJob_Task)

        mClick.MenuItems.Add(mTask)
    End Sub


#End Region

    Private Sub lvBreakdown_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvBreakdown.SelectedIndexChanged
        Dim x As Integer = lvBreakdown.SelectedItems.Count
    End Sub

    Private Sub cmbLocations_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocations.SelectedIndexChanged
        'Lookup Selected Location
        Selected_Location = IDSS.Location.Locations.Get_Location__By_FullName(cmbLocations.Text)
        If IsNothing(Selected_Location) Then Exit Sub

        'Display List of Tech
        Dim PList As List(Of IDSS.Personnel.Personnel__Detail)

        cmbTech.Items.Clear()

        ' The tech list is rebuilt for the chosen location. Only people with the operations or
        ' accounting-reports option are listed, in the same "Ǵ"-wrapped ID format that the pull
        ' click parses.
        PList = IDSS.Personnel.Mgr.Build_List(Selected_Location.ID_String, False)

        For Each P As IDSS.Personnel.Personnel__Detail In PList
            If P.Opt_Operations = True OrElse P.Opt_AccReports = True Then
                cmbTech.Items.Add(P.Displayed_ID & " - " & P.Display_Name & "                                                                 Ǵ" & P.ID & "Ǵ")
            End If
        Next

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles buttPull_Log.Click
        If cmbTech.Text = "" Then Exit Sub
        buttPull_Log.Text = "Please Wait..."
        buttPull_Log.Enabled = False
        buttPullReport.Enabled = False
        Dim lName As String = cmbTech.Text

        ' Parses Tech the same way as buttPullReport_Click.
        CutIt(lName, "Ǵ")
        Tech = CutIt(lName, "Ǵ")

        Dim report_thread As New Threading.Thread(AddressOf Report_Start_2)
        report_thread.Start()
    End Sub

    Private Sub ViewAsDropGToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewAsDropGToolStripMenuItem.Click
        ' Calculate_Totals runs after every redraw, because each redraw clears the list and
        ' removes the subtotal row.
        Sort_As_G_Drop()
        Calculate_Totals()
    End Sub

    Private Sub SortByDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SortByDateToolStripMenuItem.Click
        Add_to_LV()
        Calculate_Totals()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        IDSS.Export_PHASEOUT.v2(lvBreakdown, "Tech Totals", My_Settings.MeMe.Display_Name & " " & My_Settings.MeMe.ID, "")
    End Sub

    Private Sub ExportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem1.Click
        IDSS.Export_PHASEOUT.v2(lvLog, "Tech Totals Log", My_Settings.MeMe.Display_Name & " " & My_Settings.MeMe.ID, "")
    End Sub

    Private Structure strucCalls
        Dim Id As Long
        Dim Task As String
        Dim DT_Comp As Date
        Dim Customer As String
        Dim Invoice As String
        Dim Cash As Double
        Dim Check As Double
        Dim CC As Double
        Dim Acc_Charge As Double
        Dim Acc_Name As String
    End Structure

    ''' <summary>
    ''' Only_Me must be set here, before Load runs, because Load uses it to lock the location and
    ''' tech to the current user.
    ''' </summary>
    Public Sub New(ByVal OnlyMe As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Only_Me = OnlyMe
    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back plus today makes a seven-day range.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

    Private Class Pull_Detail
        Public Id As Guid
        Public Task As String
        Public DT_Comp As Date
        Public Customer As String
        Public Invoice As String
        Public Cash As Decimal
        Public Check As Decimal
        Public CC As Decimal
        Public Acc_Charge As Decimal
        Public Acc_Name As String
        Public oldid As Long

        ''' <summary>
        ''' key_mid separates fields within a record, and key_end closes each record.
        ''' </summary>
        Const key_mid As String = "JA3*3A"
        Const key_end As String = "$%A22f"
        Public Function Compile() As String
            Compile = ""
            Compile &= Id.ToString & key_mid
            Compile &= Task & key_mid
            Compile &= DT_Comp.ToBinary & key_mid
            Compile &= Customer & key_mid
            Compile &= Invoice & key_mid
            Compile &= Cash & key_mid
            Compile &= Check & key_mid
            Compile &= CC & key_mid
            Compile &= Acc_Charge & key_mid
            Compile &= Acc_Name & key_mid
            Compile &= oldid.ToString & key_mid
            Compile &= key_end
        End Function
        Public Sub DeCompile(ByRef sBlock As String)
            ' Cuts one whole record off the front of sBlock (passed ByRef), then splits that
            ' record's fields in order. This is what lets Show_Report loop until the string is
            ' empty.
            Dim T As String = Cut(sBlock, key_end)

            Id = sGuid(Cut(T, key_mid))
            Task = Cut(T, key_mid)
            DT_Comp = IDSS.Date_TS.set_SDT(Cut(T, key_mid))
            Customer = Cut(T, key_mid)
            Invoice = Cut(T, key_mid)
            ' The amount fields rely on implicit string-to-Decimal conversion of the cut text.
            Cash = Cut(T, key_mid)
            Check = Cut(T, key_mid)
            CC = Cut(T, key_mid)
            Acc_Charge = Cut(T, key_mid)
            Acc_Name = Cut(T, key_mid)
            oldid = sLong(Cut(T, key_mid))
        End Sub
    End Class


End Class

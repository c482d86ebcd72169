''' <summary>
''' Builds a commissions report for the technicians checked in a list, requesting one technician at
''' a time from the server. Refresh_Tech_List fills the list from the personnel manager, filtered by
''' the locations selected in rf. Pulling a report loads the checked IDs into Techs_To_Pull, and
''' com_Next sends one request with code 2850 per technician. Each matching response opens a
''' minimized child form under frmR_Comm and then calls com_Next again, so only one request is
''' outstanding at a time. Print and Export then walk those child forms.
''' </summary>
Public Class frm_Report__Commissions_Control
    ''' <summary>
    ''' Tags outgoing requests so Connection_Response can ignore responses meant for other pages.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    ''' <summary>
    ''' Holds the technician IDs not yet requested; com_Next dequeues one per round trip.
    ''' </summary>
    Dim Techs_To_Pull As New Queue(Of String)

    ''' <summary>
    ''' Slot 0 stays empty after com_Pull_Report resets it, so technician IDs start at index 1.
    ''' </summary>
    Dim Comm_Techs() As String
    Dim Comm_Data() As String

    ''' <summary>
    ''' The response handler is attached last, after the settings are restored and the list is
    ''' filled.
    ''' </summary>
    Private Sub frm_Report__Commissions_Control_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rf.Setup(Per.mod_Per.Access_Levels.Reports_PaySummary, False, ucReport_Feilds.BGStyles.Expanded, 0)
        AddHandler rf.Location_Changed, AddressOf Refresh_Tech_List
        cbOnlyShowOptedIn.Checked = IDSS.Settingsx.Reports.Only_Show_Opted_In
        cbInclude_Payroll_Adj.Checked = IDSS.Settingsx.Reports.Include_Payroll_Adj
        Refresh_Tech_List()
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    ''' <summary>
    ''' The response event is shared by every page, so only responses carrying this form's page ID
    ''' are marshalled onto the UI thread with Invoke.
    ''' </summary>
    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection_Response_Action), r)
    End Sub
    Private Sub Connection_Response_Action(r As IDSS.WCF_Engine.Request_Details)
        ' Code 2850 matches the request sent in com_Next, and r.s(3) is the technician ID passed
        ' as the fourth string there. Calling com_Next after the update keeps the chain going
        ' until the queue is empty.
        Select Case r.header
            Case 2850
                com_Pull_Report__Update(r.Results, r.s(3))
                com_Next()
        End Select
    End Sub
    ''' <summary>
    ''' Detaching here stops the shared event from calling into this form after it closes.
    ''' </summary>
    Private Sub frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the selected locations, skipping people with an empty ID, an Emp_ID
    ''' of 0, no report opt-in, or a master location outside the selection. Column 1 holds the ID
    ''' that com_Pull_Report reads.
    ''' </summary>
    Private Sub Refresh_Tech_List()
        Dim loc As List(Of Long) = rf.get_Selected_Locations()
        Dim SQL As String() = {""}

        lvTechs.Items.Clear()

        For Each p As IDSS.Personnel.Personnel__Detail In IDSS.Personnel.Mgr.Personnel_List
            ' An exception from one personnel record drops only that row.
            Try
                If String.IsNullOrEmpty(p.ID) Then Continue For
                If p.Emp_ID = 0 Then Continue For
                If p.Opt_AccReports = False Then Continue For
                If loc.Contains(p.Master_Location_New) = False Then Continue For
                Dim lvItem As New ListViewItem(p.Displayed_ID)
                lvItem.SubItems.Add(p.ID)
                lvItem.SubItems.Add(p.Display_Name)
                lvTechs.Items.Add(lvItem)
            Catch : End Try
        Next


    End Sub
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        com_Pull_Report()
    End Sub
#Region "Pull_Report"
    ''' <summary>
    ''' The button stays disabled until com_Pull_Report__Completed runs, which blocks a second pull
    ''' while the queue drains.
    ''' </summary>
    Private Sub com_Pull_Report()
        Dim a As ListViewItem
        Dim i As Integer

        If lvTechs.CheckedItems.Count = 0 Then
            MsgBox("You must select atleast 1 tech.", MsgBoxStyle.Information, "Commissions")
            Exit Sub
        End If
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.. " & lvTechs.CheckedItems.Count & " Left"
        buttPullReport.Refresh()
        ' DoEvents lets the new button caption paint before the first request goes out.
        DoEvents()
        ReDim Comm_Techs(0)
        ReDim Comm_Data(0)

        Techs_To_Pull.Clear()

        ' For example, with 3 checked items Comm_Techs ends with an upper bound of 3, Comm_Data is
        ' sized 0 to 3, and the queue holds 3 IDs.
        For Each a In lvTechs.CheckedItems
            ReDim Preserve Comm_Techs(Comm_Techs.GetUpperBound(0) + 1)
            Comm_Techs(Comm_Techs.GetUpperBound(0)) = a.SubItems(1).Text
            Techs_To_Pull.Enqueue(a.SubItems(1).Text)
        Next
        ReDim Comm_Data(Comm_Techs.GetUpperBound(0))
        com_Next()
    End Sub
    ''' <summary>
    ''' An empty ID or an unknown person is skipped by recursing straight to the next entry, so no
    ''' request is sent for them. Once the queue is empty, the pull completes.
    ''' </summary>
    Private Sub com_Next()
        If Techs_To_Pull.Count = 0 Then
            com_Pull_Report__Completed()
            Exit Sub
        End If

        Dim sTech As String = Techs_To_Pull.Dequeue

        If String.IsNullOrEmpty(sTech) Then
            com_Next()
            Exit Sub
        End If


        Dim Per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(sTech)

        If IsNothing(Per) Then
            com_Next()
            Exit Sub
        End If

        IDSS.WCF_Engine.SendData(2850, IDSS.WCF_Engine.Sections.Reporting, 0, my_page_id, {
                                 Per.Payroll.Compile,
                                 rf.getDate_Start_SDT,
                                 rf.getDate_End_SDT,
                                 Per.ID
                                     }, {
                                 rf.getMA_ID
                                     }, Nothing)
    End Sub


    Private Sub com_Pull_Report__Thread()

    End Sub

    ''' <summary>
    ''' Opens a minimized MDI child for one technician. Taxable_Income and its complement to 100 are
    ''' passed on, so 30 gives 30 and 70. When the person is missing, only the form is skipped, and
    ''' the caller still advances the queue.
    ''' </summary>
    Private Sub com_Pull_Report__Update(data As String, sTech As String)
        Dim Per As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(sTech)

        If IsNothing(Per) Then
            MsgBox("Error, Could not locate employee - " & sTech, MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        Dim frm As New frm_Report__Commissions_Child
        frm.MdiParent = frmR_Comm
        frm.Height = 599
        frm.Text = Per.Displayed_ID
        frm.Tech_ID = sTech
        frm.Work_This_Commissions(data, Per.Payroll.Taxable_Income, 100 - Per.Payroll.Taxable_Income, rf.getDate_Start, rf.getDate_End, cbInclude_Payroll_Adj.Checked)
        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True
        ' This runs before com_Next dequeues again, so the count is the technicians not yet
        ' requested. With 3 queued, the first response shows "2 Left".
        buttPullReport.Text = "Please Wait..   " & Techs_To_Pull.Count & " Left"
        buttPullReport.Refresh()
        DoEvents()
    End Sub


    ''' <summary>
    ''' Looks up the person in Personnel_OLD_LIST starting at index 1. If nothing matches, the loop
    ''' leaves k one past the upper bound, which the check below catches.
    ''' </summary>
    Private Sub com_Pull_Report__Update(ByVal i As Integer)
        Dim Tech As String = CutIt(Comm_Data(i), "<")
        Dim MR As Integer = Val(CutIt(Comm_Data(i), "<"))
        Dim k As Integer = 1
        Dim Tax As Integer

        For k = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(k).ID = Comm_Techs(i) Then Exit For
        Next
        If k > Personnel_OLD_LIST.GetUpperBound(0) Then
            MsgBox("Error, Could not locate employee - " & Comm_Techs(i), MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        Tax = Personnel_OLD_LIST(k).Payroll.Taxable_Income

        Dim frm As New frm_Report__Commissions_Child
        frm.MdiParent = frmR_Comm
        frm.Height = 599
        frm.Text = Personnel_OLD_LIST(k).Displayed_ID
        frm.Tech_ID = Tech
        frm.Work_This_Commissions(Comm_Data(i), MR, Tax, 100 - Tax, rf.getDate_Start, rf.getDate_End)
        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True
        buttPullReport.Text = "Please Wait..   " & Comm_Techs.GetUpperBound(0) - i & " Left"
        buttPullReport.Refresh()
        DoEvents()
    End Sub


    ''' <summary>
    ''' Re-enables the button and restores its caption to end a pull.
    ''' </summary>
    Private Sub com_Pull_Report__Completed()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        Play_Sound(1)
    End Sub


    ''' <summary>
    ''' Prints each child's list except the one captioned Criteria. A child whose Tech_ID is not in
    ''' Personnel_OLD_LIST is reported and skipped. The header wording depends on this form's
    ''' caption.
    ''' </summary>
    Private Sub buttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPrint.Click
        Dim x As New cls_Print_Listview
        Dim i As Integer
        Dim frm As Form
        Dim Headder As String
        For Each frm In frmR_Comm.MdiChildren
            If frm.Text = "Criteria" Then Continue For
            For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(i).ID = CType(frm, frm_Report__Commissions_Child).Tech_ID Then Exit For
            Next
            If i > Personnel_OLD_LIST.GetUpperBound(0) Then
                MsgBox("Could not find " & frm.Text, MsgBoxStyle.OkOnly, "Print")
                Continue For
            End If
            If Me.Text = "Commissions By Driver" Then Headder = "Commissions" Else Headder = "Pay Summary"
            x.Print_ListView(CType(frm, frm_Report__Commissions_Child).lvOutput, Headder, Personnel_OLD_LIST(i).Per_Name & "(" & Personnel_OLD_LIST(i).Displayed_ID & ") " & rf.getDate_Start.Date & " - " & rf.getDate_End, False, 2, 0, True, -1)
        Next
        x = Nothing
    End Sub

#End Region


    ''' <summary>
    ''' Both this form and the reports window are minimized before exporting. Each child except
    ''' Criteria is exported, and a child with no personnel match is still exported but with blank
    ''' titles.
    ''' </summary>
    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        Dim i As Integer
        Dim frm As Form
        WindowState = FormWindowState.Minimized
        If mod_Local.frmNewReports IsNot Nothing Then mod_Local.frmNewReports.WindowState = FormWindowState.Minimized
        frm = mod_Local.frmR_Comm.ActiveMdiChild

        For Each frm In mod_Local.frmR_Comm.MdiChildren
            If frm.Text = "Criteria" Then Continue For
            For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                If Personnel_OLD_LIST(i).ID = CType(frm, frm_Report__Commissions_Child).Tech_ID Then Exit For
            Next
            If i <= Personnel_OLD_LIST.GetUpperBound(0) Then
                IDSS.Export_PHASEOUT.v2(CType(frm, frm_Report__Commissions_Child).lvOutput, "Commissions", mod_Local.frmR_Comm.Text & " " & rf.getDate_Start.Date & " to " & rf.getDate_End.Date, Personnel_OLD_LIST(i).Per_Name & " (" & Personnel_OLD_LIST(i).Displayed_ID & ")")
            Else
                IDSS.Export_PHASEOUT.v2(CType(frm, frm_Report__Commissions_Child).lvOutput, "Commissions", "", "")
            End If
        Next
    End Sub


    ''' <summary>
    ''' Setting Checked in code during Load raises this event while the box is unfocused, so the
    ''' focus check ensures only a user click saves the setting and refreshes the list.
    ''' </summary>
    Private Sub CbOnlyShowOptedIn_CheckedChanged(sender As Object, e As EventArgs) Handles cbOnlyShowOptedIn.CheckedChanged
        If cbOnlyShowOptedIn.Focused = False Then Exit Sub
        IDSS.Settingsx.Reports.Only_Show_Opted_In = cbOnlyShowOptedIn.Checked
        IDSS.Settingsx.Mgr.Save()
        Refresh_Tech_List()

    End Sub
    ''' <summary>
    ''' The focus check keeps the value set in code during Load from being saved again.
    ''' </summary>
    Private Sub CbInclude_Payroll_Adj_CheckedChanged(sender As Object, e As EventArgs) Handles cbInclude_Payroll_Adj.CheckedChanged
        If cbInclude_Payroll_Adj.Focused = False Then Exit Sub
        IDSS.Settingsx.Reports.Include_Payroll_Adj = cbInclude_Payroll_Adj.Checked
        IDSS.Settingsx.Mgr.Save()
    End Sub


End Class

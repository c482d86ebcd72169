' Lists techs for the selected locations and pulls a pay summary or cycle-time report for each
' checked tech from the server. Each report opens as a minimized MDI child under my_Parent. Both
' pulls load the checked tech IDs into Techs_To_Pull and send one request at a time.
' Connection_Response accepts only responses tagged with my_page_id and runs them on the UI
' thread, where the child is built and only then is the next request sent. When the queue drains,
' the completion routine re-enables both buttons. Print and Export walk the parent's MDI children,
' skipping the one titled Criteria.
Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Report__PaySummary_Control

#Region "My Page ID"
    ''' <summary>
    ''' Sent with every request and compared with each response's Page_ID; responses carrying any
    ''' other value are ignored by this form.
    ''' </summary>
    Private my_page_id As Long = PRIRELOR.Misc.Get_Special_ID
#End Region

#Region "Queue Pulls To Server"
    ''' <summary>
    ''' Shared by both the pay summary and cycle-time pulls, which is why each pull disables both
    ''' buttons until it completes.
    ''' </summary>
    Dim Techs_To_Pull As New Queue(Of String) 'TechID's
#End Region

    Public Sub New(ByRef myparent As frm_Report__PaySummary)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        my_Parent = myparent

    End Sub

    Dim my_Parent As frm_Report__PaySummary

    ''' <summary>
    ''' Filled from index 1 up; index 0 is left empty by the ReDim(0) before appending, so with 3
    ''' checked techs the upper bound is 3.
    ''' </summary>
    Dim Pay_Summary_Techs() As String
    Dim Tech_Data() As String

#Region "Form Load"
    Private Sub frm_Report__PaySummary_Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rf.Setup(Per.mod_Per.Access_Levels.Reports_PaySummary, False, ucReport_Feilds.BGStyles.Expanded, 0)
        ' Each location change rebuilds the list, and Clear drops any checks the user had made.
        AddHandler rf.Location_Changed, AddressOf Refresh_Tech_List

        ' Setting Checked here fires CheckedChanged, but the Focused test in those handlers keeps
        ' this load from re-saving the settings.
        cbOnlyShowOptedIn.Checked = PRIRELOR.Settingsx.Reports.Only_Show_Opted_In
        cbInclude_Payroll_Adj.Checked = PRIRELOR.Settingsx.Reports.Include_Payroll_Adj

        Refresh_Tech_List()

        ' Attached after the list is built; the matching RemoveHandler is in frm_FormClosing.
        AddHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    Private Sub Connection_Response(ByVal r As PRIRELOR.WCF_Engine.Request_Details)
        If r.Page_ID <> my_page_id Then Exit Sub
        ' Invoke runs the action synchronously on this form's UI thread, where child forms can be
        ' created and buttons changed.
        Invoke(New Delegate__Response(AddressOf Connection_Response_Action), {r})
    End Sub

    Private Sub Connection_Response_Action(ByVal r As PRIRELOR.WCF_Engine.Request_Details)
        ' The header matches the number each sender put in SendData: pay summary requests use 2800
        ' and cycle-time requests use 2810.
        Select Case r.header

            Case 2800

                pp_Pull_Report__Update(r.s(2), r.Results)

                ' Called even if the update could not find the employee, so one missing tech does
                ' not stall the rest of the queue.
                pp_Next()

            Case 2810

                ct_Pull_Report__Update(r.s(2), r.Results)

                ct_Next()

        End Select

    End Sub

    Private Sub frm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Without this, responses arriving after close would still be routed to this form's
        ' handler.
        RemoveHandler PRIRELOR.WCF_Engine.Req.Response, AddressOf Connection_Response

    End Sub

    Private Sub Refresh_Tech_List()

        ' Techs whose Master_Location_New is not in this list are skipped below, so an empty
        ' selection yields an empty list.
        Dim locs As List(Of Long) = rf.get_Selected_Locations()
        Dim p(0) As String

        lvTechs.Items.Clear()

        Dim li As ListViewItem
        For Each td As PRIRELOR.Personnel.Personnel__Detail In PRIRELOR.Personnel.Mgr.Personnel_List
            ' A tech is listed only with a non-empty ID, a non-zero Emp_ID and Opt_AccReports set;
            ' any exception on one record skips just that record.
            Try

                If String.IsNullOrEmpty(td.ID) Then Continue For
                If td.Emp_ID = 0 Then Continue For
                If td.Opt_AccReports = False Then Continue For

                'See if we should be adding it:
                If Not locs.Contains(td.Master_Location_New) Then Continue For

                ' Column order matters: SubItems(1) holds td.ID, which the pull routines read as
                ' the tech ID to request.
                li = New ListViewItem(td.Displayed_ID)
                li.SubItems.Add(td.ID)
                li.SubItems.Add(td.Display_Name)
                lvTechs.Items.Add(li)

            Catch : End Try
        Next
    End Sub

#End Region

#Region "Pull Report _ Pay Summary"

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        pp_Pull_Report()
    End Sub
    Private Sub pp_Pull_Report()

        'Validate that we have atleast 1 checked item:
        If lvTechs.CheckedItems.Count = 0 Then
            MsgBox("You must select atleast 1 tech.", MsgBoxStyle.Information, "Pay Summary")
            Exit Sub
        End If

        ' Disabled before DoEvents so a second click cannot start a parallel run while messages
        ' are pumped. The cycle-time pull shares Techs_To_Pull, so its button is disabled too.
        buttPullReport.Enabled = False
        buttPullCycleTime.Enabled = False
        ' Shows the starting count, e.g. "3 Left" for three checked techs, before any request is
        ' sent.
        buttPullReport.Text = "Please Wait.. " & lvTechs.CheckedItems.Count & " Left"
        buttPullReport.Refresh()
        DoEvents()

        ' Reset before appending so a second pull does not keep the previous run's techs.
        ReDim Pay_Summary_Techs(0)
        ReDim Tech_Data(0)
        Dim li As ListViewItem

        Techs_To_Pull.Clear()

        For Each li In lvTechs.CheckedItems
            ReDim Preserve Pay_Summary_Techs(Pay_Summary_Techs.GetUpperBound(0) + 1)
            Pay_Summary_Techs(Pay_Summary_Techs.GetUpperBound(0)) = li.SubItems(1).Text
            Techs_To_Pull.Enqueue(li.SubItems(1).Text)
        Next

        'Setup report variables:
        ReDim Tech_Data(Pay_Summary_Techs.GetUpperBound(0))

        'Start pulling reports
        pp_Next()

    End Sub

    Private Sub pp_Next()

        ' Reached once more after the last response is handled; this completion call is the only
        ' place that re-enables the buttons after a pay summary pull.
        If Techs_To_Pull.Count = 0 Then
            pp_Pull_Report__Completed()
            Exit Sub
        End If

        'Send request
        PRIRELOR.WCF_Engine.SendData( _
           2800 _
           , Sections.Reporting _
           , 0 _
           , my_page_id _
           , {rf.getDate_Start_SDT, rf.getDate_End_SDT, Techs_To_Pull.Dequeue()} _
           , {rf.getMA_ID}, Nothing)

    End Sub

    Private Sub pp_Pull_Report__Thread()

    End Sub

    ''' <summary>
    ''' Takes the tech ID found at index 2 of the response, which is the index where pp_Next placed
    ''' the dequeued tech.
    ''' </summary>
    Private Sub pp_Pull_Report__Update(ByVal sTech As String, ByVal data As String)

        Dim per As PRIRELOR.Personnel.Personnel__Detail = PRIRELOR.Personnel.Mgr.Get_Per(sTech)
        If IsNothing(per) Then MsgBox("Error, Could not locate employee - " & sTech, MsgBoxStyle.OkOnly, "Error") : Exit Sub

        'Create our child
        Dim frm As New frm_Report__PaySummary_Child
        frm.MdiParent = my_Parent
        frm.Height = 599
        frm.Text = per.Displayed_ID
        frm.Tech_ID = sTech

        'Send the data:
        frm.Work_This(data,
                      New Decimal(per.Payroll.Taxable_Income),
                      New Decimal(100 - per.Payroll.Taxable_Income), cbInclude_Payroll_Adj.Checked)

        ' The progress text below reads Techs_To_Pull.Count, which pp_Next has already reduced by
        ' Dequeue, so with 3 techs it shows 2, 1, then 0 Left.
        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True


        'Update the report button to display our progress
        buttPullReport.Text = "Please Wait..   " & Techs_To_Pull.Count & " Left"
        buttPullReport.Refresh()
        DoEvents()

    End Sub

    ''' <summary>
    ''' Takes an index into Tech_Data instead of a response and finds the employee by scanning
    ''' Personnel_OLD_LIST from index 1.
    ''' </summary>
    Private Sub pp_Pull_Report__Update(ByVal i As Integer)

        Dim iEMP As Integer
        Dim iTech As String = CutIt(Tech_Data(i), "<")
        Dim iLocation As Integer = Val(CutIt(Tech_Data(i), "<"))

        'Find this tech:
        For iEMP = 1 To UBound(Personnel_OLD_LIST)
            If Personnel_OLD_LIST(iEMP).ID = iTech Then Exit For
        Next
        ' If the scan finds no match, the For loop leaves iEMP at UBound + 1, which is the
        ' not-found case tested here.
        If iEMP > UBound(Personnel_OLD_LIST) Then
            MsgBox("Error, Could not locate employee - " & iTech, MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        'Create our child
        Dim frm As New frm_Report__PaySummary_Child
        frm.MdiParent = my_Parent
        frm.Height = 599
        frm.Text = Personnel_OLD_LIST(iEMP).Displayed_ID
        frm.Tech_ID = iTech

        'Send the data:
        frm.Work_This(Tech_Data(i), iLocation, Personnel_OLD_LIST(iEMP).Payroll.Taxable_Income, 100 - Personnel_OLD_LIST(iEMP).Payroll.Taxable_Income)
        ' The remaining count is worked out from indexes; with an upper bound of 3 and i = 1 it
        ' shows 2 Left.
        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True

        'Update the report button to display our progress
        buttPullReport.Text = "Please Wait..   " & Pay_Summary_Techs.GetUpperBound(0) - i & " Left"
        buttPullReport.Refresh()
        DoEvents()

    End Sub

    ''' <summary>
    ''' Restores both buttons because the pull disabled both of them while it shared Techs_To_Pull.
    ''' </summary>
    Private Sub pp_Pull_Report__Completed()
        buttPullReport.Enabled = True
        buttPullCycleTime.Enabled = True
        buttPullReport.Text = "Pull Report"
        Play_Sound(1)
    End Sub

    Private Sub buttPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPrint.Click
        Dim pp As New cls_Print_Listview

        Dim iEMP As Integer

        'Can't print one if this is a child:
        For Each frm As Form In my_Parent.MdiChildren
            ' Every child other than Criteria is cast to frm_Report__PaySummary_Child.
            If frm.Text = "Criteria" Then Continue For
            'Locate Employee:
            For iEMP = 1 To UBound(Personnel_OLD_LIST)
                ' The tech is found by a linear scan from index 1; on no match, iEMP ends one past
                ' the upper bound.
                If Personnel_OLD_LIST(iEMP).ID = CType(frm, frm_Report__PaySummary_Child).Tech_ID Then Exit For
            Next

            If iEMP > UBound(Personnel_OLD_LIST) Then
                MsgBox("Could not find " & frm.Text, MsgBoxStyle.OkOnly, "Print")
                Continue For
            End If

            Dim STitle As String
            ' The printed title follows this form's caption: "Commissions By Driver" prints as
            ' Commissions, and any other caption prints as Pay Summary.
            If Me.Text = "Commissions By Driver" Then
                STitle = "Commissions"
            Else
                STitle = "Pay Summary"
            End If

            'Print this one:
            If CType(frm, frm_Report__PaySummary_Child).Cycle_Mode Then
                ' Cycle-time children print a copy made by Gen.Duplicate_Listview rather than
                ' their own lvOutput.
                Dim lv As New ListView
                Gen.Duplicate_Listview(CType(frm, frm_Report__PaySummary_Child).lvOutput, lv, 0)
                pp.Print_ListView(lv, STitle, Personnel_OLD_LIST(iEMP).Per_Name & "(" & Personnel_OLD_LIST(iEMP).Displayed_ID & ") " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, False, 2, 0, True, -1)
            Else
                pp.Print_ListView(CType(frm, frm_Report__PaySummary_Child).lvOutput, STitle, Personnel_OLD_LIST(iEMP).Per_Name & "(" & Personnel_OLD_LIST(iEMP).Displayed_ID & ") " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, False, 2, 0, True, -1)
            End If
        Next
        pp = Nothing
    End Sub

    ''' <summary>
    ''' Minimizes this form and frmNewReports first, then exports each child in turn.
    ''' </summary>
    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        'Can't export one if this is a child:
        Me.WindowState = FormWindowState.Minimized
        If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized

        For Each frm As Form In my_Parent.MdiChildren
            If frm.Text = "Criteria" Then Continue For
            Dim iEMP As Integer
            'Locate Employee:
            For iEMP = 1 To UBound(Personnel_OLD_LIST)
                If Personnel_OLD_LIST(iEMP).ID = CType(frm, frm_Report__PaySummary_Child).Tech_ID Then Exit For
            Next


            ' A child whose Tech_ID matches no employee is still exported, but with an empty title
            ' and an empty subtitle.
            If iEMP <= UBound(Personnel_OLD_LIST) Then
                'Export this one:
                With CType(frm, frm_Report__PaySummary_Child)
                    PRIRELOR.Export_PHASEOUT.v2(.lvOutput, "Pay Summary", my_Parent.Text & " " & rf.getDate_Start & " to " & rf.getDate_End.Date, Personnel_OLD_LIST(iEMP).Per_Name & " (" & Personnel_OLD_LIST(iEMP).Displayed_ID & ")")
                End With
            Else
                'Summary Export
                With CType(frm, frm_Report__PaySummary_Child)
                    PRIRELOR.Export_PHASEOUT.v2(.lvOutput, "Pay Summary", "", "")
                End With
            End If
        Next

    End Sub

#End Region

#Region "Pull Report _ Cycle Time Info"

    Private Sub buttPullCycleTime_Click(sender As Object, e As EventArgs) Handles buttPullCycleTime.Click
        ct_Pull_Report()
    End Sub
    ''' <summary>
    ''' Mirrors pp_Pull_Report but sends header 2810 through ct_Next, and its responses are routed
    ''' to ct_Pull_Report__Update.
    ''' </summary>
    Private Sub ct_Pull_Report()

        'Validate that we have atleast 1 checked item:
        If lvTechs.CheckedItems.Count = 0 Then
            MsgBox("You must select atleast 1 tech.", MsgBoxStyle.Information, "Pay Summary")
            Exit Sub
        End If

        buttPullCycleTime.Enabled = False
        buttPullReport.Enabled = False
        buttPullCycleTime.Text = "Please Wait.. " & lvTechs.CheckedItems.Count & " Left"
        buttPullCycleTime.Refresh()
        DoEvents()

        ReDim Pay_Summary_Techs(0)
        ReDim Tech_Data(0)
        Dim li As ListViewItem

        Techs_To_Pull.Clear()

        For Each li In lvTechs.CheckedItems
            ReDim Preserve Pay_Summary_Techs(Pay_Summary_Techs.GetUpperBound(0) + 1)
            Pay_Summary_Techs(Pay_Summary_Techs.GetUpperBound(0)) = li.SubItems(1).Text
            Techs_To_Pull.Enqueue(li.SubItems(1).Text)
        Next

        'Setup report variables:
        ReDim Tech_Data(Pay_Summary_Techs.GetUpperBound(0))

        'Start pulling reports
        ct_Next()

    End Sub

    ''' <summary>
    ''' Sends the next queued tech; when the queue is empty it calls ct_Pull_Report__Completed,
    ''' which re-enables the buttons.
    ''' </summary>
    Private Sub ct_Next()

        If Techs_To_Pull.Count = 0 Then
            ct_Pull_Report__Completed()
            Exit Sub
        End If

        'Send request
        PRIRELOR.WCF_Engine.SendData( _
           2810 _
           , Sections.Reporting _
           , 0 _
           , my_page_id _
           , {rf.getDate_Start_SDT, rf.getDate_End_SDT, Techs_To_Pull.Dequeue()} _
           , {rf.getMA_ID}, Nothing)

    End Sub

    Private Sub ct_Pull_Report__Thread()

    End Sub

    ''' <summary>
    ''' Builds a cycle-time child from the response data and sets its In_Date to one hour after the
    ''' start date from rf.
    ''' </summary>
    Private Sub ct_Pull_Report__Update(ByVal sTech As String, ByVal data As String)

        Dim per As PRIRELOR.Personnel.Personnel__Detail = PRIRELOR.Personnel.Mgr.Get_Per(sTech)
        If IsNothing(per) Then MsgBox("Error, Could not locate employee - " & sTech, MsgBoxStyle.OkOnly, "Error") : Exit Sub

        'Create our child
        Dim frm As New frm_Report__PaySummary_Child
        frm.MdiParent = my_Parent
        frm.Height = 599
        frm.Text = per.Displayed_ID
        frm.Tech_ID = sTech

        'Send the data:
        frm.Cycle_Time_Report(data)
        frm.In_Date = rf.getDate_Start.AddHours(1)

        frm.WindowState = FormWindowState.Minimized
        frm.Visible = True

        'we need to set a flag so we know this windows has cycle time data in it
        frm.Cycle_Mode = True

        'Update the report button to display our progress
        buttPullCycleTime.Text = "Please Wait..   " & Techs_To_Pull.Count & " Left"
        buttPullCycleTime.Refresh()
        DoEvents()

    End Sub

    ''' <summary>
    ''' Restores both buttons and this button's caption after the last cycle-time response.
    ''' </summary>
    Private Sub ct_Pull_Report__Completed()
        buttPullCycleTime.Enabled = True
        buttPullReport.Enabled = True
        buttPullCycleTime.Text = "Pull Cycle Time Report"
        Play_Sound(1)
    End Sub

#End Region

#Region "Obsolete SUBS"
    Private Sub dtp_From_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exit Sub
    End Sub


#End Region

#Region "Changes Last Report Pulled"
    Private Sub lvTechs_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lvTechs.MouseUp
    End Sub

    Private Sub lvTechs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvTechs.SelectedIndexChanged
    End Sub
#End Region

    Private Sub CbOnlyShowOptedIn_CheckedChanged(sender As Object, e As EventArgs) Handles cbOnlyShowOptedIn.CheckedChanged
        ' Only user interaction focuses the box, so the value set during Load is not saved back; a
        ' real toggle saves the setting and rebuilds the list.
        If cbOnlyShowOptedIn.Focused Then
            PRIRELOR.Settingsx.Reports.Only_Show_Opted_In = cbOnlyShowOptedIn.Checked
            PRIRELOR.Settingsx.Mgr.Save()
            Refresh_Tech_List()
        End If
    End Sub

    Private Sub CbInclude_Payroll_Adj_CheckedChanged(sender As Object, e As EventArgs) Handles cbInclude_Payroll_Adj.CheckedChanged
        ' Saves the setting only on user interaction; the stored value is read in Load and passed
        ' to each pay summary child through Work_This.
        If cbInclude_Payroll_Adj.Focused Then
            PRIRELOR.Settingsx.Reports.Include_Payroll_Adj = cbInclude_Payroll_Adj.Checked
            PRIRELOR.Settingsx.Mgr.Save()
        End If
    End Sub

End Class

' Builds a per-dispatcher report of daytime and overnight job totals for one dispatch center and a
' set of locations over a date range. On load the form restores the last saved center, location
' list and dispatched/completed choice, and subscribes to the shared request engine's response
' event; closing the form unsubscribes it. Pulling the report validates the inputs, saves them,
' disables the button and sends a reporting request tagged with this form's page ID. The matching
' response is marshalled onto the UI thread, parsed into the daytime and overnight list views, and
' the button is re-enabled.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports WelroTra.PRIRELOR
Imports Janus.Windows.GridEX
Public Class frm_Report__Dispatch_Totals

    ''' <summary>
    ''' Tags outgoing requests so that Connection__Response can ignore replies meant for other open
    ''' forms listening on the same event.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID
    Private Const FILE_TAG As String = "frm_Report__Dispatch_Count"

    ''' <summary>
    ''' Location IDs chosen in the selection dialog; restored from and written to the saved
    ''' settings, and sent with the report request.
    ''' </summary>
    Private Selected_Locations As New List(Of Long)

    Private Sub frm_Report__Dispatch_Count_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report

        ' Job title 100 may pick any center; everyone else gets only their own center, which is
        ' also preselected.
        If My_Settings.MeMe.JobTitle = 100 Then
            For Each u In IDSS.Dispatch_Centers.Main_List
                cmbDispatchCenter.Items.Add(u.Center_Name)
            Next
        Else
            cmbDispatchCenter.Items.Add(My_Settings.MeMe.Dispatch_Center)
            cmbDispatchCenter.Text = My_Settings.MeMe.Dispatch_Center
        End If


        ' Defaults to the whole previous month; in January, AddMonths(-1) rolls back to December
        ' of the prior year.
        dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, DateTime.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        ' Fixed date with times 00:00:00 and 05:59:59; these two values are sent as the third and
        ' fourth timestamps of the request.
        dtp_FromOT.Value = CDate("1/1/2000 00:00:00")
        dtp_ToOT.Value = CDate("1/1/2000 5:59:59")

        'Load the settings 
        Dim ss As String = Reports.Settings_Mgr.get_Settings(IDSS.Reports.Report_Settings__Detail.Forms_Reports.Dispatch_Totals)
        ' Segments are read in the same order Save_Settings writes them: location list, center,
        ' then the dispatched flag.
        Dim locations As String = Cut(ss, "hg95ks")
        Dim Saved_Center As String = Cut(ss, ("hg95ks"))
        ' The saved center only replaces the selection for job title 100, so other users stay on
        ' their own center.
        If My_Settings.MeMe.JobTitle = 100 Then cmbDispatchCenter.Text = Saved_Center
        Dim OnDispatched As String = Cut(ss, ("hg95ks"))

        ' An empty value, as when nothing was saved, defaults to dispatched time.
        If String.IsNullOrEmpty(OnDispatched) = True Then
            rbDispatched.Checked = True
        Else
            If OnDispatched.sBool Then
                rbDispatched.Checked = True
            Else
                rbCompleted.Checked = True
            End If
        End If

        ' Location IDs are separated by asterisks; zero IDs are skipped.
        Do While String.IsNullOrEmpty(locations) = False
            Dim Location As Long = Cut(locations, "*").sLong
            If Location <> 0 Then Selected_Locations.Add(Location)
        Loop
        Refresh_Location_Names()

        Reports.Settings_Mgr.Pay_Peroid__Set(Me.cmbPP)


        ' Subscribes to the shared response event; FormClosing removes this handler.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response

    End Sub

    ''' <summary>
    ''' Choosing a pay period rewrites the from and to pickers.
    ''' </summary>
    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged
        Reports.Settings_Mgr.Pay_Peroid__Run(Me.cmbPP, dtp_To, dtp_From)
    End Sub

    ''' <summary>
    ''' Builds the asterisk-terminated location IDs, then center and dispatched flag, each closed by
    ''' the separator; e.g. locations 12 and 40, center North, dispatched gives 12*40*, separator,
    ''' North, separator, True, separator.
    ''' </summary>
    Private Sub Save_Settings()

        Dim s As String = ""
        For Each l As Long In Selected_Locations
            s &= l.ToString & "*"
        Next
        s &= "hg95ks"
        s &= cmbDispatchCenter.Text & "hg95ks"
        s &= rbDispatched.Checked & "hg95ks"

        Reports.Settings_Mgr.save_Settings(IDSS.Reports.Report_Settings__Detail.Forms_Reports.Dispatch_Totals, s)


    End Sub

    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        ' Only replies carrying this form's page ID and the reporting section are handled.
        If r.Page_ID <> my_page_id Then Exit Sub
        If r.Section <> WCF_Engine.Sections.Reporting Then Exit Sub
        ' The event may be raised off the UI thread, so handling is marshalled with Invoke before
        ' any control is touched.
        Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        ' Only header 200 is handled: the results fill the lists, the results tab is shown and the
        ' pull button, disabled when the request was sent, is re-enabled.
        Select Case r.header
            Case 200
                Display_Report(r.Results)
                TabControl1.SelectTab(1)
                buttPullReport.Enabled = True
                Play_Sound(1)
        End Select
    End Sub

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click

        ' DateDiff counts month boundaries crossed, so a start date in the month three calendar
        ' months back is rejected, e.g. any day in January when run in April, while February is
        ' allowed.
        If DateDiff(DateInterval.Month, dtp_From.Value, Now) > 2 Then
            MessageBox.Show("You can only run this report for a month. ")
            Exit Sub
        End If
        ' Settings are saved before the remaining checks, so an incomplete selection is still
        ' remembered.
        Save_Settings()

        If DateDiff(DateInterval.Month, dtp_From.Value, Now) > 2 AndAlso rbCompleted.Checked = True Then
            MessageBox.Show("You can only run it on dispatched time for this time range. ")
            Exit Sub
        End If

        ' An empty center opens the drop-down instead of sending.
        If cmbDispatchCenter.Text = "" Then
            cmbDispatchCenter.DroppedDown = True
            Exit Sub
        End If

        ' With no locations the selection dialog opens; the user must click again to run the
        ' report.
        If Selected_Locations.Count = 0 Then
            Get_Locations()
            Exit Sub
        End If

        ' Stays disabled until a header 200 response arrives.
        buttPullReport.Enabled = False

        Run_Report__New()
    End Sub

    Private Sub Run_Report__New()

        Dim s As String = ""

        ' Four asterisk-terminated timestamps: start of the from day, end of the to day at
        ' 23:59:59.999, then the two window times as picked.
        s &= Date_TS.Get_SDT(New Date(dtp_From.Value.Year, dtp_From.Value.Month, dtp_From.Value.Day, 0, 0, 0, 0)) & "*"
        s &= Date_TS.Get_SDT(New Date(dtp_To.Value.Year, dtp_To.Value.Month, dtp_To.Value.Day, 23, 59, 59, 999)) & "*"
        s &= Date_TS.Get_SDT(dtp_FromOT.Value) & "*"
        s &= Date_TS.Get_SDT(dtp_ToOT.Value) & "*"

        ' Sends the timestamp string, center name and completed flag (True for completed time,
        ' False for dispatched), plus the location IDs.
        WCF_Engine.Send_Data__Phaseout(200, 0, WCF_Engine.Sections.Reporting, my_page_id, {s, cmbDispatchCenter.Text, rbCompleted.Checked.ToString}, Selected_Locations.ToArray, Nothing)

    End Sub

    Private Sub Run_Report__OLD()

        Dim s As String = ""

        Try

            ' Picks one of three web-service endpoints by IP_Active_Now; any exception is
            ' swallowed, leaving s empty so the lists are simply cleared.
            Select Case IP_Active_Now
                Case 0
                    s = My.WebServices.WelroTra_Reports_p_reports.report__Dispatch_Count_Request("YOUR_REPORTS_KEY", fDate_toString(dtp_From.Value), fDate_toString(dtp_To.Value), cmbDispatchCenter.Text, fDate_toString(dtp_FromOT.Value), fDate_toString(dtp_ToOT.Value))
                Case 1
                    s = My.WebServices.WelroTra_Reports_b_reports.report__Dispatch_Count_Request("YOUR_REPORTS_KEY", fDate_toString(dtp_From.Value), fDate_toString(dtp_To.Value), cmbDispatchCenter.Text, fDate_toString(dtp_FromOT.Value), fDate_toString(dtp_ToOT.Value))
                Case 2
                    s = My.WebServices.WelroTra_Reports_t_reports.report__Dispatch_Count_Request("YOUR_REPORTS_KEY", fDate_toString(dtp_From.Value), fDate_toString(dtp_To.Value), cmbDispatchCenter.Text, fDate_toString(dtp_FromOT.Value), fDate_toString(dtp_ToOT.Value))

            End Select
        Catch

        End Try

        Display_Report(s)

        TabControl1.SelectTab(1)
        buttPullReport.Enabled = True
        Play_Sound(1)

    End Sub

    ''' <summary>
    ''' Each record is sixteen backtick-separated fields: name, personnel ID, seven daytime counts,
    ''' then the same seven counts for overnight, read in that order until s is empty.
    ''' </summary>
    Private Sub Display_Report(s As String)

        lvOutput.Items.Clear()
        lvOverNight.Items.Clear()

        Do While s <> ""

            Dim itm As ListViewItem
            Dim Dispatcher As String = CutIt(s, "`")
            Dim Dispatcher_ID As String = CutIt(s, "`")

            Dim p As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(Dispatcher_ID)

            ' Known personnel are shown by their displayed ID; unknown IDs are shown as received.
            If IsNothing(p) = False Then Dispatcher_ID = p.Displayed_ID

            Dim lng_Core_Completed As Long = CutIt(s, "`")
            Dim lng_Core_Cancelled As Long = CutIt(s, "`")
            Dim lng_LS_Completed As Long = CutIt(s, "`")
            Dim lng_LS_Cancelled As Long = CutIt(s, "`")
            Dim lng_LS_Quote As Long = CutIt(s, "`")
            Dim lng_Digitals As Long = CutIt(s, "`")
            Dim lng_Other As Long = CutIt(s, "`")
            Dim lng_OverNight_Core_Completed As Long = CutIt(s, "`")
            Dim lng_OverNight_Core_Cancelled As Long = CutIt(s, "`")
            Dim lng_OverNight_LS_Completed As Long = CutIt(s, "`")
            Dim lng_OverNight_LS_Cancelled As Long = CutIt(s, "`")
            Dim lng_OverNight_LS_Quote As Long = CutIt(s, "`")
            Dim lng_OverNight_Digitals As Long = CutIt(s, "`")
            Dim lng_OverNight_Other As Long = CutIt(s, "`")

            ' A daytime row is added only if the seven daytime counts sum to non-zero; overnight
            ' is judged separately, so one dispatcher can appear in either list or both.
            If lng_Other + lng_Core_Completed + lng_Core_Cancelled + lng_LS_Completed + lng_LS_Cancelled + lng_LS_Quote + lng_Digitals <> 0 Then

                itm = New ListViewItem(Dispatcher)

                itm.SubItems.Add(Dispatcher_ID)

                itm.SubItems.Add(lng_Core_Completed)
                itm.SubItems.Add(lng_Core_Cancelled)
                itm.SubItems.Add(lng_LS_Completed)
                itm.SubItems.Add(lng_LS_Cancelled)
                itm.SubItems.Add(lng_LS_Quote)
                itm.SubItems.Add(lng_Digitals)
                itm.SubItems.Add(lng_Other)

                lvOutput.Items.Add(itm)

            End If

            If lng_OverNight_Other + lng_OverNight_Core_Completed + lng_OverNight_Core_Cancelled + lng_OverNight_LS_Completed + lng_OverNight_LS_Cancelled + lng_OverNight_LS_Quote + lng_OverNight_Digitals <> 0 Then

                itm = New ListViewItem(Dispatcher)

                itm.SubItems.Add(Dispatcher_ID)

                itm.SubItems.Add(lng_OverNight_Core_Completed)
                itm.SubItems.Add(lng_OverNight_Core_Cancelled)
                itm.SubItems.Add(lng_OverNight_LS_Completed)
                itm.SubItems.Add(lng_OverNight_LS_Cancelled)
                itm.SubItems.Add(lng_OverNight_LS_Quote)
                itm.SubItems.Add(lng_OverNight_Digitals)
                itm.SubItems.Add(lng_OverNight_Other)

                lvOverNight.Items.Add(itm)
            End If
        Loop

    End Sub

    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click


        ' Each list is exported on its own.
        Export_PHASEOUT.v2(lvOutput, "Daytime", "Daytime", "")
        Export_PHASEOUT.v2(lvOverNight, "Overnight", "Overnight", "")

    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Seven days including today, e.g. on the 10th it covers the 4th at 00:00:00 through the
        ' 10th at 23:59:59.
        dtp_From.Value = New DateTime(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        ' On 15 March this gives 1 February 00:00:00 to the last day of February at 23:59:59, with
        ' 28 or 29 taken from DaysInMonth.
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, DateTime.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

    Private Sub frm_Report__Dispatch_Count_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Without removing the handler, the shared event would keep calling this closed form.
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub buttSelectLocations_Click(sender As Object, e As EventArgs) Handles buttSelectLocations.Click
        Get_Locations()
    End Sub

    Private Sub Get_Locations()
        ' The dialog starts from the current selection; on OK the list is replaced, on cancel it
        ' is kept unchanged.
        Dim f As New frm_Location_Selection(Selected_Locations)

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Selected_Locations.Clear()
            Selected_Locations.AddRange(f.Selected_Locations.ToArray)
            Refresh_Location_Names()
        End If

    End Sub

    Private Sub Refresh_Location_Names()
        If Selected_Locations.Count = 0 Then
            lblLocations.Text = "No Locations Selected"
            Exit Sub
        End If

        lblLocations.Text = ""

        For Each l As Long In Selected_Locations
            ' One full location name per line.
            lblLocations.Text &= IDSS.Location.Locations.Get__Name_Full(l) & vbNewLine
        Next

    End Sub

End Class

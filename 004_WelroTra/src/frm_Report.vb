' Builds the reports launcher: on load it fills the button bars bbStat, bbFin, bbPayroll, bbCenter
' and bbAdmin with report buttons chosen by the current user's access rights, job title and ID.
' Clicking any button on any bar goes to one shared handler, which picks the report form by the
' button's Key. Each Key added in the load handler therefore needs a matching Case label there, or
' the click does nothing. Some reports open a new form on every click. Others reuse one open
' instance through a shared variable, and a few first ask for a disclaimer or a typed password.
' The form also records itself in frmNewReports while it exists.
Imports WelroTra.Per
Public Class frm_Report
    ''' <summary>
    ''' Clears the shared frmNewReports reference that the load handler set, so a disposed form is
    ''' no longer reported as open.
    ''' </summary>
    Private Sub frm_Report_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        frmNewReports = Nothing
    End Sub

    ''' <summary>
    ''' Adds every report button at run time rather than in the designer, so each user sees only the
    ''' reports they may open; the bars themselves come from the designer.
    ''' </summary>
    Private Sub frm_Report_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Publishes this instance in the shared frmNewReports variable; the Disposed handler
        ' resets it to Nothing.
        frmNewReports = Me
        Me.Icon = My.Resources.icon_report

        IDSS.Core.setDefault_Font(Me)
        ' Each flag gates one group of buttons below: can_TC the Tech Compare button, can_CS the
        ' rest of bbStat, can_Marketing bbFin, and can_PaySummary bbPayroll.
        Dim can_TC As Boolean = False
        Dim can_CS As Boolean = False
        Dim can_Marketing As Boolean = False
        Dim can_PaySummary As Boolean = False

        ' This first instance is never added to a bar; every button below assigns a new
        ' ButtonBarItem to mnuItem before setting it up.
        Dim mnuItem As New Janus.Windows.ButtonBar.ButtonBarItem
        ' Job title 100 skips the per-location checks and gets all four flags; any other title
        ' needs at least one location that grants each right.
        If My_Settings.MeMe.JobTitle <> 100 Then 'Administrator Permission is ALL
            ' Starts at index 1, so slot 0 of Locs.Location is never checked; with an upper bound
            ' of 3, locations 1, 2 and 3 are tested, and an upper bound of 0 runs no pass and
            ' leaves every flag False.
            For aa As Integer = 1 To Locs.Location.GetUpperBound(0)
                ' Once a flag is True it is not checked again, so one granting location is enough
                ' and later locations cannot clear it.
                If Not can_CS Then
                    can_CS = Check_My_Access(Access_Levels.Reports_CallStats, aa)
                End If
                If Not can_TC Then
                    can_TC = Check_My_Access(Access_Levels.Reports_Tech_Compare, aa)
                End If

                If Not can_Marketing Then
                    can_Marketing = Check_My_Access(Access_Levels.Reports_Marketing, aa)
                End If
                If Not can_PaySummary Then
                    can_PaySummary = Check_My_Access(Access_Levels.Reports_PaySummary, aa)
                End If

            Next
        Else
            can_CS = True
            can_TC = True
            can_Marketing = True
            can_PaySummary = True
        End If

        ' Tech Compare goes on bbStat under its own right; the other bbStat reports below all
        ' share the Call Stats right.
        If can_TC Then
            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "techcompare"
            mnuItem.Text = "Tech Compare"
            mnuItem.Image = My.Resources.ss_tech_compare
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)
        End If
        If can_CS Then

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "dts"
            mnuItem.Text = "Daily Time Scale"
            mnuItem.Image = My.Resources.ss_daily_time_scale
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "digitalgpsTrans"
            mnuItem.Text = "Digital GPS Transmitter"
            mnuItem.Image = My.Resources.report_pic
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "callstats"
            mnuItem.Text = "Call Stats"
            mnuItem.Image = My.Resources.ss_call_statistics
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "quote"
            mnuItem.Text = "Quote"
            mnuItem.Image = My.Resources.ss_quote
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "etabreakdown"
            mnuItem.Text = "ETAs by Zone"
            mnuItem.Image = My.Resources.repot_eta_by_zone
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "techanalyst"
            mnuItem.Text = "Tech Analyst"
            mnuItem.Image = My.Resources.ss_Accounts_Billing
            Me.bbStat.Groups("Group1").Items.Add(mnuItem)



        End If

        ' Every bbFin button is added only under the marketing right; two of them also need a
        ' further job title or ID check.
        If can_Marketing Then
            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "market"
            mnuItem.Text = "Marketing"
            mnuItem.Image = My.Resources.ss_marketing
            bbFin.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "royalbreak"
            mnuItem.Text = "Royalty Breakdown"
            mnuItem.Image = My.Resources.ss_marketing
            bbFin.Groups("Group1").Items.Add(mnuItem)


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "ac"
            mnuItem.Text = "Account Compare"
            mnuItem.Image = My.Resources.ss_account_compare
            Me.bbFin.Groups("Group1").Items.Add(mnuItem)
            ' Or evaluates every part here, and any one of them is enough: a job title of 90 or
            ' more, or one of the two listed IDs.
            If My_Settings.MeMe.JobTitle >= 90 Or My_Settings.MeMe.ID = "U100" Or My_Settings.MeMe.ID = "1000000000000001" Then
                mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
                mnuItem.Key = "th"
                mnuItem.Text = "Tech Hourly"
                mnuItem.Image = My.Resources.ss_tech_hourly
                Me.bbFin.Groups("Group1").Items.Add(mnuItem)

                mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
                mnuItem.Key = "e2e"
                mnuItem.Text = "Event to Event"
                mnuItem.Image = My.Resources.ss_tech_hourly
                Me.bbFin.Groups("Group1").Items.Add(mnuItem)
            End If


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "subarea"
            mnuItem.Text = "Sub Area"
            mnuItem.Image = My.Resources.ss_Sub_Area
            Me.bbFin.Groups("Group1").Items.Add(mnuItem)
            ' DORDAVIO Report is shown only to admins or the listed IDs, and only when marketing access
            ' is granted.
            If My_Settings.is_Admin Or My_Settings.MeMe.ID = "ZZ000.1" Or My_Settings.MeMe.ID = "100000000000000002" Then
                mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
                mnuItem.Key = "DORDAVIOReport"
                mnuItem.Text = "DORDAVIO Report"
                mnuItem.Image = My.Resources.ss_Sub_Area
                Me.bbFin.Groups("Group1").Items.Add(mnuItem)
            End If

        End If
        ' The payroll bar needs the pay summary right; the first button also needs a matching
        ' MA_ID or admin status.
        If can_PaySummary Then
            ' Only this button is limited to MA_ID 100000087 or admins; the payroll buttons after
            ' it appear for anyone with the pay summary right.
            If My_Settings.MeMe.MA_ID = 100000087 Or My_Settings.is_Admin Then
                mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
                mnuItem.Key = "payroll1"
                mnuItem.Text = "Fairhaven Payroll"
                mnuItem.Image = My.Resources.ss_pay_summary
                Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)
            End If

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "paysum"
            mnuItem.Text = "Pay Summary"
            mnuItem.Image = My.Resources.ss_pay_summary
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "commissions"
            mnuItem.Text = "Commissions"
            mnuItem.Image = My.Resources.ss_commissions
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "taxbreakdown"
            mnuItem.Text = "Tax Breakdown"
            mnuItem.Image = My.Resources.ss_Tax_Breakdown
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "partsinvoiced"
            mnuItem.Text = "Parts Invoiced"
            mnuItem.Image = My.Resources.ss_locksmith_parts
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)

            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "partsdetail"
            mnuItem.Text = "Parts Detail"
            mnuItem.Image = My.Resources.ss_locksmith_parts
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)


            mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
            mnuItem.Key = "eiDetail"
            mnuItem.Text = "Digital Invoice Detail"
            mnuItem.Image = My.Resources.report__ei__detail
            Me.bbPayroll.Groups("Group1").Items.Add(mnuItem)
        End If


        ' The dispatch-center buttons have no access check, so every user who opens this form sees
        ' them.
        mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
        mnuItem.Key = "dispatchertotals"
        mnuItem.Text = "Dispatcher Totals"
        mnuItem.Image = My.Resources.ss_dispatcher_totals
        Me.bbCenter.Groups("Group1").Items.Add(mnuItem)

        mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
        mnuItem.Key = "Evaluations"
        mnuItem.Text = "Evaluations"
        mnuItem.Image = My.Resources.ss_evaluations
        Me.bbCenter.Groups("Group1").Items.Add(mnuItem)

        mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
        mnuItem.Key = "Call Error Report"
        mnuItem.Text = "Call Error Report"
        mnuItem.Image = My.Resources.ss_Call_Error_Report
        Me.bbCenter.Groups("Group1").Items.Add(mnuItem)

        mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
        mnuItem.Key = "Call Type Report"
        mnuItem.Text = "Call Type Report"
        mnuItem.Image = My.Resources.ss_call_type
        Me.bbCenter.Groups("Group1").Items.Add(mnuItem)

        mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
        mnuItem.Key = "Center Stats"
        mnuItem.Text = "Center Stats"
        mnuItem.Image = My.Resources.ss_call_type
        Me.bbCenter.Groups("Group1").Items.Add(mnuItem)

        ' The Administrator panel starts closed in the designer and is opened only for job title
        ' 100. The BRAVEBEX panel is left closed.
        If My_Settings.MeMe.JobTitle = 100 Then
            Me.pAdmin.Closed = False

            ' The administrator reports: one button for each of their cases in bbStat_ItemClick.
            For Each adm In {New With {.Key = "Lanrilix Detail", .Text = "Lanrilix Detail", .Image = CType(My.Resources.ss_lanrilix_detail, Image)},
                             New With {.Key = "didtotal", .Text = "DID Totals", .Image = CType(My.Resources.ss_marketing, Image)},
                             New With {.Key = "lsparts", .Text = "Locksmith Parts", .Image = CType(My.Resources.ss_locksmith_parts, Image)},
                             New With {.Key = "lspartstotals", .Text = "Locksmith Parts Totals", .Image = CType(My.Resources.ss_locksmith_parts, Image)},
                             New With {.Key = "accountsbilling", .Text = "Accounts Billing", .Image = CType(My.Resources.ss_Accounts_Billing, Image)},
                             New With {.Key = "locTotals", .Text = "Location Totals", .Image = CType(My.Resources.report_pic, Image)},
                             New With {.Key = "centerTotals", .Text = "Dispatch Center Totals", .Image = CType(My.Resources.ss_dispatcher_totals, Image)}}
                ' Casting each Image to Image gives every anonymous element the same property
                ' types, so the array literal infers a single element type that the loop can read.
                mnuItem = New Janus.Windows.ButtonBar.ButtonBarItem()
                mnuItem.Key = adm.Key
                mnuItem.Text = adm.Text
                mnuItem.Image = adm.Image
                Me.bbAdmin.Groups("Group1").Items.Add(mnuItem)
            Next
        End If

    End Sub

    Private Sub ButtonBar1_ItemClick(sender As Object, e As Janus.Windows.ButtonBar.ItemEventArgs) Handles ButtonBar1.ItemClick

    End Sub

    ''' <summary>
    ''' One handler for six bars; because it works only from e.Item.Key, a button's Key must be
    ''' unique across all the bars to reach the intended report.
    ''' </summary>
    Private Sub bbStat_ItemClick(sender As Object, e As Janus.Windows.ButtonBar.ItemEventArgs) Handles bbStat.ItemClick, bbAdmin.ItemClick, bbFin.ItemClick, bbPayroll.ItemClick, bbCenter.ItemClick, bbBRAVEBEX.ItemClick
        Select Case e.Item.Key

            Case "DORDAVIOReport"
                ' Opens a new form on each click with no reuse check, so repeated clicks stack
                ' copies; the other reports that declare a local x and make it visible with no
                ' shared-variable check work the same way.
                Dim x As New frm_Report__DORDAVIO
                x.Visible = True

            Case "payroll1"
                ' Show makes the form visible, and BringToFront lifts it above this launcher.
                Dim x As New frm_Payroll_Report_1
                x.Show()
                x.BringToFront()

            Case "techanalyst"
                Dim x As New frm_Report__Mobile_Analyse
                x.Visible = True
                x.Show()
                x.BringToFront()

            Case "etabreakdown"
                Dim x As New frm_Report__ETA
                x.Visible = True
                x.BringToFront()
            Case "eiDetail"

                ' Reuse pattern: the shared frmR_EI__Detail holds the one open instance, and this
                ' case is the only one in this file that assigns that variable itself.
                If frmR_EI__Detail Is Nothing Then
                    frmR_EI__Detail = New frm_Report__EI__Detail
                    frmR_EI__Detail.Visible = True
                Else
                    ' A second click on an open report only sets WindowState to Normal, which
                    ' restores a minimized form; it does not call BringToFront.
                    frmR_EI__Detail.WindowState = FormWindowState.Normal
                End If
            Case "royalbreak"
                Dim x As New IDSS.Reports.frm_Royalty_Breakdown
                x.Visible = True
                x.BringToFront()
            Case "digitalgpsTrans"
                Dim x As New WelroTra.frm__GPS_Transmitter
                x.Visible = True
                x.BringToFront()
            Case "Center Stats"
                ' The first argument is the prompt and the second the dialog title; Cancel returns
                ' an empty string, so Trim and ToUpper still run and the comparison fails.
                Dim inp As String = InputBox("Center Stats", "Password")
                ' Trimming and upper-casing make the check ignore surrounding spaces and letter
                ' case; if the text does not match, nothing opens and no message is shown.
                If inp.Trim.ToUpper = "<CENTER_STATS_PASSWORD>" Then
                    Dim x As New frm_Report__Center_Stats
                    x.Visible = True
                    x.BringToFront()
                End If

            Case "partsdetail"
                Dim x As New frm_Report__Part_Details
                x.Visible = True
            Case "partsinvoiced"
                Dim x As New frm_Report__Parts_Invoiced
                x.Visible = True
            Case "techcompare"
                ' Checks frmR_TC but opens the new form through a local variable, so this case
                ' does not set frmR_TC; the same holds for the cases below that test a shared
                ' frmR_ variable.
                If frmR_TC Is Nothing Then
                    Dim x As New frm_Report__TechCompare
                    x.Visible = True
                Else
                    frmR_TC.WindowState = FormWindowState.Normal
                End If
            Case "dts"
                If frmR_DTS Is Nothing Then
                    Dim x As New frm_Report__DailyTimeScale
                    x.Visible = True
                Else
                    frmR_DTS.WindowState = FormWindowState.Normal
                End If
            Case "callstats"
                If frmR_CS Is Nothing Then
                    Dim x As New frm_Report__CallStats
                    x.Visible = True
                Else
                    frmR_CS.WindowState = FormWindowState.Normal
                End If


            Case "quote"
                If frmR_Quote Is Nothing Then
                    Dim x As New frm_Report__Quote
                    x.Visible = True
                Else
                    frmR_Quote.WindowState = FormWindowState.Normal
                End If

            Case "didtotal"
                Dim x As New frm_Report__SEM
                x.Visible = True
            Case "vtype"
            Case "market"
                If (frmR_Mark Is Nothing) Then
                    Dim x As New IDSS.Reports.frm_Marketing
                    x.Visible = True
                Else
                    frmR_Mark.WindowState = FormWindowState.Normal
                End If
            Case "ac"
                If frmR_AC Is Nothing Then
                    Dim x As New frm_Report__Account_Compare
                    x.Visible = True
                Else
                    frmR_AC.WindowState = FormWindowState.Normal
                End If
            Case "th"
                ' Opens only for job title 90 or 100 or ID U100; any other caller reaches End If
                ' and nothing happens.
                If My_Settings.MeMe.JobTitle = 90 Or My_Settings.MeMe.JobTitle = 100 Or My_Settings.MeMe.ID = "U100" Then
                    ' ShowDialog blocks until the disclaimer closes, so Accepted is read after the
                    ' user answers; End Using then disposes the disclaimer form.
                    Using frm As New frm_Disclaimer
                    frm.ShowDialog()
                    Try
                        ' The Try covers only reading Accepted and creating the report form; an
                        ' error there is shown in a message box instead of reaching the button
                        ' bar.
                        If frm.Accepted = True Then
                            Dim x As New frm_Report__Tech_Hourly
                            x.Visible = True
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    End Using
                End If
            Case "e2e"

                ' Tech E2E goes through the same disclaimer step as Tech Hourly, but this case has
                ' no job title check, so anyone who sees the button can reach the disclaimer.
                Using frm As New frm_Disclaimer
                frm.ShowDialog()
                Try
                    If frm.Accepted = True Then
                        Dim x As New frm_Report__Tech_E2E
                        x.Visible = True
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                End Using

            Case "subarea"
                Dim x As New frm_Report__Sub_Volume
                x.Visible = True

            Case "paysum"
                Dim x As New frm_Report__PaySummary
                x.Visible = True

            Case "commissions"
                If frmR_Comm Is Nothing Then
                    Dim x As New frm_Report__Commissions
                    x.Visible = True
                Else
                    frmR_Comm.WindowState = FormWindowState.Normal
                End If

            Case "taxbreakdown"
                If frmR_Tax Is Nothing Then
                    Dim x As New frm_Report__Tax
                    x.Visible = True
                Else
                    frmR_Tax.WindowState = FormWindowState.Normal
                End If

            Case "dispatchertotals"
                Dim x As New frm_Report__Dispatch_Totals
                x.Visible = True

            Case "Evaluations"
                Dim x As New frm_Report__Evaluation
                x.Visible = True

            Case "Call Error Report"
                Dim x As New frm_Report__Call_Errors
                x.Visible = True

            Case "Lanrilix Detail"
                ' Prompt, title and default text are all empty; as with Center Stats, only
                ' trimmed, upper-cased input equal to the fixed string opens the report.
                Dim inp As String = InputBox("", "", "")
                If inp.Trim.ToUpper = "<EXCEL_DETAIL_PASSWORD>" Then
                    Dim x As New frm_Report__Lanrilix_Detail
                    x.Visible = True
                End If

            Case "Call Type Report"
                Dim x As New frm_Report__Call_Type_Breakdown
                x.Visible = True

            Case "tspdisp"
            Case "tspbilling"
            Case "tspcalltotals"

            Case "BRAVEBEX Dispatcher"
            Case "lsparts"
                ' The parts and parts-totals reports each reuse one instance through their own
                ' shared variable, frmR_Part and frmR_Part_Totals.
                If frmR_Part Is Nothing Then
                    Dim x As New frm_Report__Parts
                    x.Visible = True
                Else
                    frmR_Part.WindowState = FormWindowState.Normal
                End If
            Case "lspartstotals"
                If frmR_Part_Totals Is Nothing Then
                    Dim x As New frm_Report__Parts_Totals
                    x.Visible = True
                Else
                    frmR_Part_Totals.WindowState = FormWindowState.Normal
                End If
            ' The admin-only reports from here on open a new form on every click.
            Case "accountsbilling"
                Dim x As New frm_Report__Accounts_Billing
                x.Visible = True
            Case "locTotals"
                Dim x As New frm_Report__Location__Totals
                x.Visible = True
            Case "centerTotals"
                Dim x As New frm_Report__Dispatch_Center
                x.Visible = True
        End Select
    End Sub
End Class

' Lets the user pick locations and a date range, fetches per-location totals from a reports web
' service on a background thread, and shows them as counts and percentages in lvOutput. The Pull
' Report click copies the chosen locations and dates into form fields, then starts Report_Start on
' a new thread. That thread calls the active server and marshals the reply back through Invoke,
' either to Report_Finished, which parses it in Show_Report, or to Report_Error on failure. The
' date pickers are filled by defaults on load, by the pay-period combo, or by the quick-range
' links.
Imports WelroTra.Per

Public Class frm_Report__Location__Totals

    ''' <summary>
    ''' Lets the worker thread hand the reply string to Report_Finished on the UI thread.
    ''' </summary>
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)


    ''' <summary>
    ''' Set on the UI thread before the worker starts and only read by Report_Start, so the worker
    ''' never touches the controls for its inputs.
    ''' </summary>
    Dim sLocs As String
    Dim dStart As Date
    Dim dEnd As Date

    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtp_From.Value = oDefault_Date__Start
        dtp_To.Value = oDefault_Date__End
        Me.Icon = My.Resources.icon_report

        ' Item 0 is always the *ALL* entry, and Get_Locs relies on that position.
        lvLocations.Items.Add("*ALL*")
        ' Location indexes start at 1, and each is shown only if the user has call-stats report
        ' access there.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Check_My_Access(Access_Levels.Reports_CallStats, i) Then
                lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next
    End Sub


    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If cmbPP.Text = "" Then Exit Sub
        Dim i As Byte
        ' Stops at the first month whose name appears in the text; if none matches, i ends at 13
        ' and the handler exits.
        For i = 1 To 12
            If cmbPP.Text.IndexOf(MonthName(i)) > -1 Then Exit For
        Next
        If i > 12 Then Exit Sub

        'if now is less than the month being requested, then this is last year
        Dim d As Date = Now
        ' For example, picking "2nd March" in January gives i=3 > 1, so the year is last year and
        ' the range is 16–31 March.
        If i > Now.Month Then d = d.AddYears(-1)

        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New Date(d.Year, i, 1)
            dtp_To.Value = New Date(d.Year, i, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New Date(d.Year, i, 16)
            dtp_To.Value = New Date(d.Year, i, Date.DaysInMonth(d.Year, i))
        Else
            dtp_From.Value = New Date(d.Year, i, 1)
            dtp_To.Value = New Date(d.Year, i, Date.DaysInMonth(d.Year, i))
        End If

    End Sub

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(lvOutput, "Marketing", "Marketing " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "")
    End Sub

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click

        ' Concatenating the date and a time gives a string that is converted back to Date, so the
        ' range starts at midnight and ends at the last second of the day.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"

        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If

        lvOutput.Items.Clear()

        ' Disabling the button keeps a second run from overwriting the shared fields while a
        ' thread is still using them.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        sLocs = Get_Locs()
        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        Dim t As New System.Threading.Thread(AddressOf Me.Report_Start)
        t.Start()
    End Sub

    Private Function Get_Locs() As String
        Dim iCnt As Byte
        Dim sTmp As String = ""

        ' If *ALL* is checked, other checks are ignored and every location except *ALL* is sent.
        If lvLocations.Items(0).Checked = False Then
            For i As Integer = 0 To lvLocations.CheckedItems.Count - 1
                iCnt += 1
                sTmp &= lvLocations.CheckedItems.Item(i).Text & "<"
            Next
        Else
            For i As Integer = 0 To lvLocations.Items.Count - 1
                If lvLocations.Items(i).Text <> "*ALL*" Then
                    iCnt += 1
                    sTmp &= lvLocations.Items(i).Text & "<"
                End If
            Next
        End If

        ' The result is the count followed by the names, each ending in "<". For example, North
        ' and South give "2<North<South<".
        Get_Locs = iCnt & "<" & sTmp
    End Function

    Private Sub Report_Start()
        Dim sData As String = ""
        Try
            ' In the Data_Server case sData stays empty, so Report_Finished adds no rows but still
            ' re-enables the button.
            Select Case IP_Active_Now
                Case Active_IP.Primary_Server
                    sData = My.WebServices.WelroTra_Reports_p_reports.report__Location__Totals("YOUR_REPORTS_SERVICE_KEY", dStart, dEnd, sLocs)
                Case Active_IP.Backup_Server
                    sData = My.WebServices.WelroTra_Reports_b_reports.report__Location__Totals("YOUR_REPORTS_SERVICE_KEY", dStart, dEnd, sLocs)
                Case Active_IP.Data_Server
                    MessageBox.Show("You can not run this report using backup site connection", "Error", MessageBoxButtons.OK)
            End Select


            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)
        Catch
            ' If the form was closed while the call ran, there is nothing to report back to.
            If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The form can still close between the check above and Invoke; those two exceptions
            ' are swallowed for that case.
            Try
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex As ObjectDisposedException
            Catch ex As InvalidOperationException
            End Try
        End Try
    End Sub

    Sub Report_Finished(ByVal sData As String)
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try

        ' The button is restored even when parsing fails, and the second tab is then selected.
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)


    End Sub

    Private Function Pct(ByVal n As Long, ByVal d As Long) As String
        ' A zero denominator gives "0%" rather than a division error. Otherwise 1 of 3 formats as
        ' "33.3%" and 7 of 20 as "35%".
        If d = 0 Then Return "0%"
        Return Format(n / d * 100, "##0.#") & "%"
    End Function

    Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

    Sub Show_Report(ByVal sData As String)

        lvOutput.Columns.Clear()

        lvOutput.Columns.Add("Location")
        lvOutput.Columns.Add("Total")
        lvOutput.Columns.Add("Public")
        lvOutput.Columns.Add("Public Completed")
        lvOutput.Columns.Add("Public Quote")
        lvOutput.Columns.Add("Public Capture")
        lvOutput.Columns.Add("Public Complete")
        lvOutput.Columns.Add("Public Quote")
        lvOutput.Columns.Add("Acc")
        lvOutput.Columns.Add("Acc Completed")
        lvOutput.Columns.Add("Acc Quote")
        lvOutput.Columns.Add("Acc Capture")
        lvOutput.Columns.Add("Acc Complete")
        lvOutput.Columns.Add("Acc Quote")


        Dim sTmp As String = ""
        ' The loop ends only when sData is empty, so it relies on Cut removing each record from
        ' sData.
        While sData <> ""
            Dim lvi As ListViewItem
            sTmp = Cut(sData, "juAfj4")

            Dim sLoc As String = Cut(sTmp, "hg95ks")
            ' Fields arrive in a different order from the columns: public total, account total,
            ' account complete, account quote, public complete, public quote. Val turns a missing
            ' or non-numeric field into 0.
            Dim total_pub As Long = CLng(Val(Cut(sTmp, "hg95ks")))
            Dim total_acc As Long = CLng(Val(Cut(sTmp, "hg95ks")))
            Dim complete_acc As Long = CLng(Val(Cut(sTmp, "hg95ks")))
            Dim quote_acc As Long = CLng(Val(Cut(sTmp, "hg95ks")))
            Dim complete_pub As Long = CLng(Val(Cut(sTmp, "hg95ks")))
            Dim quote_pub As Long = CLng(Val(Cut(sTmp, "hg95ks")))

            ' Capture is total minus quotes. For example, total 20 and quote 5 give capture 15,
            ' and with 12 completed the complete column shows 12/15 = "80%".
            Dim capture_pub As Long = total_pub - quote_pub
            Dim capture_acc As Long = total_acc - quote_acc


            lvi = New ListViewItem(sLoc)

            lvi.SubItems.Add((total_pub + total_acc).ToString)

            lvi.SubItems.Add(total_pub.ToString)
            lvi.SubItems.Add(complete_pub.ToString)
            lvi.SubItems.Add(quote_pub.ToString)
            lvi.SubItems.Add(Pct(capture_pub, total_pub))
            lvi.SubItems.Add(Pct(complete_pub, capture_pub))
            lvi.SubItems.Add(Pct(quote_pub, total_pub))

            lvi.SubItems.Add(total_acc.ToString)
            lvi.SubItems.Add(complete_acc.ToString)
            lvi.SubItems.Add(quote_acc.ToString)
            lvi.SubItems.Add(Pct(capture_acc, total_acc))
            lvi.SubItems.Add(Pct(complete_acc, capture_acc))
            lvi.SubItems.Add(Pct(quote_acc, total_acc))


            lvOutput.Items.Add(lvi)
        End While
    End Sub

    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back through today makes seven days including today.
        Me.dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        ' AddMonths(-1) handles January by giving December of the previous year, and DaysInMonth
        ' supplies that month's last day.
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
End Class

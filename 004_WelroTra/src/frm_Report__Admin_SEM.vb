''' <summary>
''' Fetches a per-item cost listing for a chosen date range from a web service and shows it in a
''' list view with a total row. The load handler, the preset links and the pay-period combo only set
''' the two date pickers. The pull button normalises the pickers, copies them into dStart and dEnd,
''' and starts a background thread. Report_Start calls the service on that thread, then uses Invoke
''' to return to the UI thread, calling Report_Finished to parse and display the data or
''' Report_Error to restore the button.
''' </summary>
Public Class frm_Report__Admin_SEM
    Dim sLocs As String

    ''' <summary>
    ''' Written on the UI thread before the worker starts and read by Report_Start, so the worker
    ''' never reads the pickers.
    ''' </summary>
    Dim dStart, dEnd As Date
    Dim oSort As New cls_ListView_Sorter
    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the whole previous month; run in March of a leap year, this gives the 1st at
        ' 00:00:00 to the 29th of February at 23:59:59, because DaysInMonth handles leap years.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        Me.Icon = My.Resources.icon_report
    End Sub
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        Dim i As Byte = 1

        ' Takes the first month whose full name appears in the combo text; if none matches, i ends
        ' at 13 and the pickers are left unchanged.
        Do Until i > 12
            If cmbPP.Text.IndexOf(MonthName(i, False)) > -1 Then Exit Do
            i += 1
        Loop
        If i <= 12 Then
            'Default to this year
            Dim dThen As Date = Now
            ' A month later than the current one means last year, so choosing November while it is
            ' March selects the previous November.
            If i > Now.Month Then
                'Show last year
                dThen = dThen.AddYears(-1)
            End If
            ' "1st" gives days 1 to 15, "2nd" the 16th to month end (16 to 28 in a non-leap
            ' February), and any other text the whole month; these values carry no time of day.
            If cmbPP.Text.IndexOf("1st") > -1 Then
                dtp_From.Value = New Date(dThen.Year, i, 1)
                dtp_To.Value = New Date(dThen.Year, i, 15)
            ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
                dtp_From.Value = New Date(dThen.Year, i, 16)
                dtp_To.Value = New Date(dThen.Year, i, Date.DaysInMonth(dThen.Year, i))
            Else
                dtp_From.Value = New Date(dThen.Year, i, 1)
                dtp_To.Value = New Date(dThen.Year, i, Date.DaysInMonth(dThen.Year, i))
            End If
        End If
    End Sub
    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(ListView1, "SEM", "411 - " & Me.dtp_From.Value.Date & " to " & Me.dtp_To.Value.Date, "")
    End Sub
    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' Joining the date with a time string converts back to a Date, pinning From to midnight
        ' and To to the last second so the whole end day is included.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"
        ' Stays disabled until Report_Finished or Report_Error runs, so a second worker cannot
        ' start while one is running.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        Dim myThread As New System.Threading.Thread(AddressOf Report_Start)
        myThread.Start()
    End Sub
    Private Sub Report_Start()
        Dim sResult As String = ""
        Dim sResult2 As String = ""
        Try
            ' Only IP_Active_Now = 0 calls the service; any other value leaves both strings empty,
            ' so an empty report with a zero total is shown.
            Select Case mod_Local.IP_Active_Now
                Case 0 : sResult2 = My.WebServices.WelroTra_alsaVan_p_Service1.Report__Admin_SEM_Calls_Load("YOUR_SERVICE_KEY", dStart, dEnd)
                Case 1
            End Select
        Catch ex As Exception
            sResult = "Error pulling report, " & ex.Message
        End Try
        ' sResult is set only when the service call threw; the message box is shown before the
        ' button is restored.
        If sResult <> "" Then
            MessageBox.Show(sResult, "BRAVEBEX Calls Report - 1", MessageBoxButtons.OK)
            Try
                ' InvalidOperationException from Invoke is ignored, which covers the form being
                ' closed while the worker ran.
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex As InvalidOperationException
            End Try
        End If
        If sResult = "" Then
            Try
                Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), New Object() {sResult2})
            Catch ex As InvalidOperationException
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke; the button is restored even when parsing fails, and
    ''' the second tab is then selected.
    ''' </summary>
    Public Sub Report_Finished(ByVal sData As String)
        Try
            Show_Report(sData)
        Catch ex As Exception
            MessageBox.Show("Error displaying report, " & ex.Message)
        End Try
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)
    End Sub
    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

    Public Sub Show_Report(ByVal sData As String)
        ListView1.Items.Clear()
        Dim itmX As ListViewItem
        Dim sConverge As String = ""
        Dim dCost_Each As Double = 0.0
        Dim sTemp As String = ""
        ' Splits the data into records on "Ǵ" and each record into name and cost pairs on "<";
        ' both loops end only as CutIt shortens the string it is given.
        While sData <> ""
            sTemp = CutIt(sData, "Ǵ")
            While sTemp <> ""
                sConverge = CutIt(sTemp, "<")
                itmX = New ListViewItem
                itmX.Text = sConverge
                ' Val reads the leading number and yields 0 for text that is not numeric.
                dCost_Each = Val(CutIt(sTemp, "<"))
                itmX.SubItems.Add(dCost_Each)
                ListView1.Items.Add(itmX)
            End While
        End While
        Dim h As Integer = 0
        ' Double total, so fractional costs are kept: 2.5 then 1.25 sums to 3.75.
        Dim total As Double = 0
        ' h advances alongside the For Each, so each data row's cost column is read once; this
        ' runs before the blank and total rows are added.
        For Each itmX In ListView1.Items
            total += Val(ListView1.Items(h).SubItems(1).Text)
            h += 1
        Next
        ' The spacer and total rows are ordinary list items, so an export of ListView1 includes
        ' them.
        itmX = New ListViewItem
        itmX.Text = ""
        ListView1.Items.Add(itmX)

        itmX = New ListViewItem
        itmX.Text = "Total :"
        itmX.SubItems.Add(total)
        ListView1.Items.Add(itmX)
    End Sub

    Private Sub lvOutput_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvOutput.ColumnClick
        oSort.Sort(sender, e)
    End Sub
    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back plus today gives seven calendar days inclusive.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' Month to date, from the 1st through the end of today.
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
End Class

''' <summary>
''' Builds a report of average accept times by dispatcher for one dispatch center and date range.
''' The load handler, the quick-range links and the cmbPP text fill the two date pickers. The pull
''' button copies the center and range into fields and starts a worker thread. The worker calls the
''' web service and hands the returned delimited text back to the UI thread, where Show_Report fills
''' lvOutput with one row per record and a totals row. The button stays disabled from the click
''' until Report_Finished or Report_Error runs.
''' </summary>
Public Class frm_Report__Dispatcher_Accept

    Private dStart As DateTime
    Private dEnd As DateTime
    Private sCenter As String
    Private Sub frm_Report__NewReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults to the whole previous month. AddMonths handles the year change, so in January
        ' the range is December 1 00:00:00 to December 31 23:59:59 of the prior year.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

        Icon = My.Resources.icon_report


        ' When JobTitle is 100, every center in Main_List is offered. Otherwise only the user's
        ' own center is listed, and it is preselected.
        If My_Settings.MeMe.JobTitle = 100 Then
            For Each oCenter As IDSS.Dispatch_Centers.Dispatch_Center__Detail In IDSS.Dispatch_Centers.Main_List
                cmbDispatchCenter.Items.Add(oCenter.Center_Name)
            Next
        Else
            cmbDispatchCenter.Items.Add(My_Settings.MeMe.Dispatch_Center)
            cmbDispatchCenter.Text = My_Settings.MeMe.Dispatch_Center
        End If

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        Dim Month As Byte

        If cmbPP.Text = "" Then Exit Sub

        ' The first month whose full name appears in the text wins. If none matches, the loop
        ' leaves Month at 13 and the check below exits without changing the pickers.
        For Month = 1 To 12
            If cmbPP.Text.IndexOf(MonthName(Month, False)) > -1 Then Exit For
        Next

        If Month > 12 Then Exit Sub

        Dim dTime As Date = Now

        ' A month later than the current one is taken as last year. For example, "2nd March" read
        ' in January gives March 16 to March 31 of the previous year.
        If Month > Now.Month Then
            dTime = dTime.AddYears(-1)
        End If

        If cmbPP.Text.IndexOf("1st") > -1 Then
            dtp_From.Value = New Date(dTime.Year, Month, 1)
            dtp_To.Value = New Date(dTime.Year, Month, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            dtp_From.Value = New Date(dTime.Year, Month, 16)
            dtp_To.Value = New Date(dTime.Year, Month, Date.DaysInMonth(dTime.Year, Month))
        Else
            dtp_From.Value = New Date(dTime.Year, Month, 1)
            dtp_To.Value = New Date(dTime.Year, Month, Date.DaysInMonth(dTime.Year, Month))
        End If

    End Sub


    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click

        ' Extends the range to whole days: the start becomes midnight and the end becomes the last
        ' second of its day.
        dtp_From.Value = dtp_From.Value.Date & " 00:00:00"
        dtp_To.Value = dtp_To.Value.Date & " 11:59:59 PM"

        If cmbDispatchCenter.Text = "" Then
            MsgBox("You must select a Dispatch Center.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If

        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        ' These values are copied into fields so the worker thread reads the fields and never
        ' touches the controls.
        sCenter = cmbDispatchCenter.Text
        dStart = dtp_From.Value
        dEnd = dtp_To.Value

        Dim tThread As New Threading.Thread(AddressOf Report_Start)
        tThread.Start()


    End Sub

    Private Sub Report_Start()
        Try

            ' Runs on the worker thread, so the form stays responsive while the service call
            ' blocks.
            Dim sData As String = My.WebServices.WelroTra_alsaVan_p_Service1.disp__Average_Accepts(dStart, dEnd, "YOUR_SERVICE_PASSWORD", sCenter)

            ' Invoke marshals the result back to the UI thread, because the ListView and button
            ' may only be changed there.
            Me.Invoke(New Report_Finished_Delegate(AddressOf Report_Finished), sData)

        Catch eX As Exception
            ' If the form is closed or has no handle yet, Invoke cannot run, so the error is not
            ' reported.
            If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub
            MessageBox.Show(eX.Message, "report start")
            ' The form can still close between the check and this call. The resulting
            ' InvalidOperationException is ignored.
            Try
                Me.Invoke(New MethodInvoker(AddressOf Report_Error))
            Catch ex2 As InvalidOperationException
            End Try
        End Try
    End Sub

    Private Delegate Sub Report_Finished_Delegate(ByVal sData As String)
    Public Sub Report_Finished(ByVal sData As String)
        Try
            Show_Report(sData)
        Catch eX As Exception
            MessageBox.Show("Error displaying report, " & eX.Message)
        End Try
        ' These lines run even when Show_Report throws, so the button is always re-enabled and the
        ' output tab is selected.
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
        TabControl1.SelectTab(1)
    End Sub
    Public Sub Report_Error()
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"
    End Sub

    Public Sub Show_Report(ByVal sData As String)
        lvOutput.Items.Clear()

        Dim liData As ListViewItem

        Dim sName As String = ""
        Dim sTime As String = ""
        Dim sSecs As Integer = 0
        Dim sCalls As Integer = 0
        Dim sTotalTime As Double = 0

        Dim iCalls As Integer = 0
        Dim iLines As Integer = 0

        ' Each record is three fields split by "Ǵ": name, call count and seconds. The loop ends
        ' only once sData is empty, so it depends on CutIt shrinking sData.
        While sData <> ""
            sName = CutIt(sData, "Ǵ")
            iCalls = Val(CutIt(sData, "Ǵ"))
            sSecs = Val(CutIt(sData, "Ǵ"))
            sTotalTime = sTotalTime + sSecs
            sCalls = sCalls + iCalls

            If sSecs < 60 Then
                sTime = "0:" & Format(sSecs, "00")
            Else
                ' Converts seconds to m:ss. For example, 125 gives Fix(2.08)=2 and 125-120=5,
                ' which shows as "2:05".
                sTime = Fix(sSecs / 60) & ":" & Format(sSecs - (Fix(sSecs / 60) * 60), "00")
            End If
            liData = New ListViewItem
            liData.Text = sName
            liData.SubItems.Add(sTime)
            liData.SubItems.Add(iCalls)
            lvOutput.Items.Add(liData)
            iLines = iLines + 1

        End While

        ' A blank row separates the per-record rows from the totals row.
        liData = New ListViewItem
        liData.Text = ""
        lvOutput.Items.Add(liData)

        liData = New ListViewItem
        liData.Text = "Totals: "

        ' The totals row shows the mean of the per-row seconds and the sum of the calls. Rows of
        ' 30 and 90 seconds show "1:00". With no rows, the guard avoids dividing by zero and the
        ' row shows "0:00".
        If iLines > 0 Then sTotalTime = sTotalTime / iLines
        sTime = Fix(sTotalTime / 60) & ":" & Format(sTotalTime - (Fix(sTotalTime / 60) * 60), "00")

        liData.SubItems.Add(sTime)
        liData.SubItems.Add(sCalls)
        lvOutput.Items.Add(liData)

    End Sub

    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click

        ' The form is minimized before the ListView is exported under a title that carries the
        ' picker dates.
        Me.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(lvOutput, "Dispatcher Acceptance", "Average Accept Times By Dispatcher " & dtp_From.Value.Date & " to " & dtp_To.Value.Date, "")

    End Sub

    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Seven days including today: the start is six days back at midnight.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        ' Month to date: the range runs from the first of the month to the end of today.
        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
End Class

''' <summary>
''' A form that requests a daily time-scale report from the reporting service and shows the returned
''' per-interval values both as a chart series and as list rows. Pulling the report sends request
''' code 2000 tagged with this form's page ID. The shared Response event handler keeps only replies
''' carrying that ID and runs the display step on the form's thread. The handler is attached on Load
''' and detached on FormClosing, and the global frmR_DTS points to this form from Load until
''' Dispose.
''' </summary>
Public Class frm_Report__DailyTimeScale
    ''' <summary>
    ''' Sent with every request and compared with each response's Page_ID so that replies meant for
    ''' other forms are ignored.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    Dim Approved_MAs As New List(Of Long)()
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub frm_Report__DailyTimeScale_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the global reference set in Load.
        frmR_DTS = Nothing
    End Sub

    Private Sub frm_Report__DailyTimeScale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        rf.Setup(Per.Access_Levels.Reports_CallStats, True, ucReport_Feilds.BGStyles.Normal, 0)

        frmR_DTS = Me

        Me.Icon = My.Resources.icon_report
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    Private Sub Connection__Response(r As IDSS.WCF_Engine.Request_Details)
        If r.Page_ID = my_page_id Then
            Try
                ' Runs the display step on the form's own thread; any exception from Invoke is
                ' swallowed.
                Me.Invoke(New IDSS.WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), r)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub Connection__Response__Action(r As IDSS.WCF_Engine.Request_Details)
        Select Case r.header
            ' Matches the request code sent by buttPullReport_Click, and re-enables the button
            ' that the click disabled.
            Case 2000
                TabControl1.SelectTab(1)
                Show_Report(r.Results)
                buttPullReport.Enabled = True
                buttPullReport.Text = "Pull Report"
                Play_Sound(1)
        End Select
    End Sub
    ''' <summary>
    ''' Reads '&lt;'-separated fields in order: interval count, window title, one further value,
    ''' then one value per interval. A parse error stops filling silently, so the chart and list may
    ''' be left partly filled.
    ''' </summary>
    Sub Show_Report(sData As String)
        lvTimes.Items.Clear()
        Dim z As Integer
        Dim y As Byte = Val(CutIt(sData, "<"))
        Me.Text = CutIt(sData, "<")
        Chart1.Series.Clear()

        Dim dtCurr As Date = CDate("00:00")
        Try
            With Chart1
                .Series.Add("Calls Per Hour")

                z = Val(CutIt(sData, "<"))

                For i = 1 To y
                    Dim rTime As String = dtCurr.ToShortTimeString
                    ' Each row is labelled with the time before stepping. With 48 intervals the
                    ' labels run 00:00, 00:30 … 23:30. With 145 intervals the last label is 144 ×
                    ' 10 min later, so it shows 00:00 again.
                    Select Case y
                        Case 24
                            dtCurr = dtCurr.AddHours(1)
                        Case 48
                            dtCurr = dtCurr.AddMinutes(30)
                        Case 145 ' 1 day divided by 10 min increments to get 145 (144increments+1)
                            dtCurr = dtCurr.AddMinutes(10)
                    End Select
                    Dim r As Double = Val(CutIt(sData, "<"))
                    Chart1.Series(0).Points.AddXY(rTime, r)

                    Dim lv As New ListViewItem(rTime)
                    lv.SubItems.Add(r)
                    lvTimes.Items.Add(lv)
                Next
                .ResetAutoValues()
            End With
        Catch

        End Try

    End Sub

    Private Sub cbDayAvg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDayAvg.CheckedChanged
        If cbDayAvg.Checked = False Then
            lvDates.Items.Clear()
        Else
            Update_dates()
        End If
    End Sub
    ''' <summary>
    ''' Lists four dates a week apart, starting at the chosen start date, e.g. four consecutive
    ''' Mondays.
    ''' </summary>
    Private Sub Update_dates()
        lvDates.Items.Clear()
        Dim dt As Date = rf.getDate_Start
        lvDates.Items.Add(dt.Date)
        dt = dt.AddDays(7)
        lvDates.Items.Add(dt.Date)
        dt = dt.AddDays(7)
        lvDates.Items.Add(dt.Date)
        dt = dt.AddDays(7)
        lvDates.Items.Add(dt.Date)

    End Sub


    Private Sub dtp_From_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cbDayAvg.Checked = True Then
            Update_dates()
        End If
    End Sub

    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        If Not rf.is_Loc_Checked Then
            MsgBox("You must select a location.", MsgBoxStyle.OkOnly, "Pull Report")
            Exit Sub
        End If
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        ' The button stays disabled until the code-2000 reply arrives.
        IDSS.WCF_Engine.SendData(2000, IDSS.WCF_Engine.Sections.Reporting, 0, my_page_id, {"24", rf.get_Locs(), cbDayAvg.Checked.ToString, cbIgnoreSybevia.Checked.ToString, rf.getDate_Start_SDT}, {rf.getMA_ID}, Nothing)
    End Sub

    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        Me.WindowState = FormWindowState.Minimized
        If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized
        IDSS.Export_PHASEOUT.v2(lvTimes, "Daily Time Scale", "", "")
    End Sub

    Private Sub frm_Report__DailyTimeScale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches from the shared event so it no longer calls into this closed form.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub
End Class

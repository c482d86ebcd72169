' Shows the current user's connection quality as text, colours and a chart. Load fills the title
' and user boxes, then starts a ten-second timer; the load handler and every tick both call
' Refresh_Screen. Refresh_Screen reads overall figures and a list of ping results from
' WCF_Engine.Syncer, and works out the recent-window figures from the last entries of that list.
Imports System.Windows.Forms.DataVisualization.Charting
Imports WelroTra.PRIRELOR
Imports WelroTra.Per

Public Class frm_My_Stats

    Private Sub frm_My_Stats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2

        txtTitle.Text = GetJob(My_Settings.MeMe.JobTitle)
        txtUser.Text = My_Settings.MeMe.Get_Name

        ' The interval is in milliseconds, so 10000 refreshes the figures every ten seconds.
        tmrTick.Interval = 10000
        tmrTick.Start()

        ' Fills the screen at once instead of leaving it empty until the first tick.
        Call Refresh_Screen()
    End Sub


    ''' <summary>
    ''' Gives every series in Chart1 the same chart type.
    ''' </summary>
    Private Sub Set_ChartType(t As SeriesChartType)
        For Each series As Series In Chart1.Series
            series.ChartType = t
        Next
    End Sub


    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick
        Call Refresh_Screen()
    End Sub


    Private Sub Refresh_Screen()
        Dim failed_packets As Integer
        Dim avg_ping As Integer
        Dim avg_ping_in_last_60_seconds As Integer
        Dim my_ping_results As New List(Of Integer)
        ' The four variables passed here are read straight afterwards as the report's results.
        WCF_Engine.Syncer.Run_Report__Avg_Sync(avg_ping_in_last_60_seconds, avg_ping, failed_packets, my_ping_results)

        txtAvgPing.Text = avg_ping & " ms"
        txtAvgPing_L6.Text = avg_ping_in_last_60_seconds & " ms"

        Dim Failed_Packets_Last_15_Mins As Integer = 0
        Dim Total_Packets_Last_15_Mins As Integer = 0
        ' Walks back from the newest result and stops after six, so the recent window holds at
        ' most six entries. A result of 0 counts as failed: for example, six entries with two
        ' zeros give 2 of 6, shown as 33.3 %.
        For k As Integer = my_ping_results.Count - 1 To 0 Step -1
            Total_Packets_Last_15_Mins += 1
            If my_ping_results(k) = 0 Then
                Failed_Packets_Last_15_Mins += 1
            End If

            If Total_Packets_Last_15_Mins = 6 Then
                Exit For
            End If
        Next

        If failed_packets = 0 Then
            txtFailed_Packets.Text = "0 %"
            txtFailed_Packets.ForeColor = Color.ForestGreen
        Else
            txtFailed_Packets.Text = (failed_packets / my_ping_results.Count * 100).ToString("##0.#") & " %"
            txtFailed_Packets.ForeColor = Color.Firebrick
        End If

        If Failed_Packets_Last_15_Mins = 0 Then
            txtFailed_Packets_L6.Text = "0 %"
            txtFailed_Packets_L6.ForeColor = Color.ForestGreen
        Else
            txtFailed_Packets_L6.Text = (Failed_Packets_Last_15_Mins / Total_Packets_Last_15_Mins * 100).ToString("##0.#") & " %"
            txtFailed_Packets_L6.ForeColor = Color.Firebrick
        End If

        ' Order matters: no overall failures wins first, then a clean recent window. When every
        ' recent entry failed, the status is Blocked/Offline. Any other recent failure gives Poor.
        If failed_packets = 0 Then
            lblConnectionStrength.Text = "Excellent"
            lblConnectionStrength.ForeColor = Color.ForestGreen
        ElseIf Failed_Packets_Last_15_Mins = 0 And failed_packets > 0 Then
            lblConnectionStrength.Text = "Good"
            lblConnectionStrength.ForeColor = Color.ForestGreen
        ElseIf Failed_Packets_Last_15_Mins = Total_Packets_Last_15_Mins Then
            lblConnectionStrength.Text = "Blocked/Offline"
            lblConnectionStrength.ForeColor = Color.Firebrick
        ElseIf Failed_Packets_Last_15_Mins > 0 Then
            lblConnectionStrength.Text = "Poor"
            lblConnectionStrength.ForeColor = Color.DarkGoldenrod
        Else
            lblConnectionStrength.Text = "Checking"
            lblConnectionStrength.ForeColor = Color.Black
        End If

        Dim ping_raw As New List(Of Integer)
        Dim ping_fixed As New List(Of Integer)
        ' Series 0 plots pings capped at 1000 ms. Series 1 marks each failure at 500 and is 0
        ' elsewhere. For example, [40, 0, 1500] becomes [40, 0, 1000] and [0, 500, 0].
        For Each p As Integer In my_ping_results
            If p = 0 Then
                ping_raw.Add(500)
            Else
                ping_raw.Add(0)
            End If
            If p > 1000 Then
                ping_fixed.Add(1000)
            Else
                ping_fixed.Add(p)
            End If
        Next


        Chart1.Series(0).Points.DataBindY(ping_fixed.ToArray)
        Chart1.Series(1).Points.DataBindY(ping_raw.ToArray)

    End Sub

End Class

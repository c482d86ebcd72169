' Builds a call-statistics report from server responses and renders it into grids and charts. The
' form subscribes to the shared Req.Response event on load, keeps only responses tagged with its
' own page id, and handles them on the UI thread. A single Get_Call_TypeS response fills only the
' current-period totals. A Get_Call_TypeS_2 response starts a chain: it fills the y2 lists and
' requests _3, whose response fills the y1 lists and requests _4, which fills the current lists
' and renders everything.
Imports Janus.Windows.GridEX
Imports LiveCharts.Wpf 'Needed to work.
Imports LiveCharts 'Needed for the Axex and stuff....
Imports LiveCharts.WinForms
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.IDS
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form


    Private Sub frm_Report__CallStats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmR_CS = Me

        Me.Icon = My.Resources.icon_report

        ' Sets up the shared report field control with the call-stats access level; the report
        ' requests read its MA id through rf.getMA_ID.
        rf.Setup(Per.mod_Per.Access_Levels.Reports_CallStats, False, ucReport_Feilds.BGStyles.Normal, 0)
        cmbDaily.Text = "Daily"

        ' Integer division truncates, so the three stacked panels can fall short of the tab; a
        ' 400-pixel tab gives 133 each, 399 in all.
        pPTrends1.Height = tpTrends.Height \ 3
        pPTrends2.Height = tpTrends.Height \ 3
        pPTrends3.Height = tpTrends.Height \ 3

        pPATrend1.Height = tpTrends.Height \ 3
        pPATrend2.Height = tpTrends.Height \ 3
        pPATrend3.Height = tpTrends.Height \ 3

        ' Must be undone in FormClosing, since Req outlives the form and would keep calling Invoke
        ' on it after it closes.
        AddHandler Req.Response, AddressOf Connection_Response

        Setup_Data_GX()
    End Sub
    Private Sub Connection_Response(r As Request_Details)
        If r.Page_ID = my_page_id Then
            ' Invoke runs the handler synchronously on the UI thread, because the response event
            ' may be raised on another thread and controls can't be touched from there.
            Invoke(New Delegate__Response(AddressOf Connection_Response_Action), r)
        End If
    End Sub
    ''' <summary>
    ''' Called only at the start of a report, never between the chained _3 and _4 steps, so earlier
    ''' steps' lists survive until the chain ends.
    ''' </summary>
    Private Sub Reset_Values()

        tTotal = New Call_Type__Totals
        tLYTotal = New Call_Type__Totals
        tLY2Total = New Call_Type__Totals

        Core__Counts.Clear()
        RC__Counts.Clear()
        Counts__Total.Clear()

        y1_Core__Counts.Clear()
        y1_RC__Counts.Clear()
        y1_Counts__Total.Clear()

        y2_Core__Counts.Clear()
        y2_RC__Counts.Clear()
        y2_Counts__Total.Clear()
    End Sub
    Private Sub Connection_Response_Action(r As Request_Details)
        Select Case r.header
            Case MT.Call_Stats__Get_Call_TypeS
                Dim s = r.Results
                Reset_Values()

                ' The single-period path still adds one empty prior-year entry per list, which
                ' leaves those lists non-empty for Report_Finishedx to render.
                y1_Core__Counts.Add(New Call_Type__Totals)
                y1_RC__Counts.Add(New Call_Type__Totals)
                y1_Counts__Total.Add(New Call_Type__Totals)

                y2_Core__Counts.Add(New Call_Type__Totals)
                y2_RC__Counts.Add(New Call_Type__Totals)
                y2_Counts__Total.Add(New Call_Type__Totals)

                Unload_Data_Currentx(s, Core__Counts, RC__Counts, tTotal, lCoreTotal, lRCTotal, lTotal)
                Report_Finishedx()

            Case MT.Call_Stats__Get_Call_TypeS_2
                Dim s = r.Results
                Reset_Values()
                ' Asks for the same range shifted back one year, e.g. 2021-03-01 to 2021-03-31 for
                ' 2022-03-01 to 2022-03-31, and sends it before unloading the current results.
                SendData(MT.Call_Stats__Get_Call_TypeS_3, Sections.Reporting, 0, my_page_id, {r.s(0), Date_TS.SDT(DT_Start.AddYears(-1)), Date_TS.SDT(DT_End.AddYears(-1)), cmbDaily.Text}, {rf.getMA_ID}, Nothing)
                Unload_Data_Currentx(s, y2_Core__Counts, y2_RC__Counts, tLY2Total, lLY2CoreTotal, lLY2RCTotal, lLY2Total)

            Case MT.Call_Stats__Get_Call_TypeS_3
                Dim s = r.Results
                ' Asks for the original, unshifted range, the last link of the chain.
                SendData(MT.Call_Stats__Get_Call_TypeS_4, Sections.Reporting, 0, my_page_id, {r.s(0), Date_TS.SDT(DT_Start), Date_TS.SDT(DT_End), cmbDaily.Text}, {rf.getMA_ID}, Nothing)
                Unload_Data_Currentx(s, y1_Core__Counts, y1_RC__Counts, tLYTotal, lLYCoreTotal, lLYRCTotal, lLYTotal)

            Case MT.Call_Stats__Get_Call_TypeS_4
                Dim s = r.Results
                Unload_Data_Currentx(s, Core__Counts, RC__Counts, tTotal, lCoreTotal, lRCTotal, lTotal)
                Show_Report_4_Chart()

                Report_Finishedx()
        End Select
    End Sub
    Private Sub frm_Report__CallStats_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler Req.Response, AddressOf Connection_Response
    End Sub
    ''' <summary>
    ''' Renders every report view, then re-enables the pull button that a request disables.
    ''' </summary>
    Private Sub Report_Finishedx()
        Call DoEvents()

        TabControl1.SelectTab(1)
        Show_Report_1x()
        Show_Report_1_Chartx()

        Show_Report_2()
        Show_Report_2_Chart()

        Show_Report_3()
        Show_Report_3_Chart()

        Show_Data()

        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"

        mod_Local.Play_Sound(1)
    End Sub
    ''' <summary>
    ''' Same ending as Report_Finishedx but renders nothing, only switching tabs and resetting the
    ''' button.
    ''' </summary>
    Private Sub Report_Finished()
        Call DoEvents()

        TabControl1.SelectTab(1)

        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Report"

        mod_Local.Play_Sound(1)
    End Sub
    Private Sub Show_By_Dates_Yearly()

    End Sub
    Private Sub Show_By_Status()

    End Sub
    Private Sub Show_By_Totals()

    End Sub
    ''' <summary>
    ''' Zeroes every count and blanks the title so one totals object can be reused for a new run.
    ''' </summary>
    Private Sub Clear_This(ByRef o As Call_Type__Totals)
        With o
            .Title = ""
            .CDU = 0
            .EDU = 0
            .Pick = 0
            .Tire = 0
            .MedDuty = 0
            .LS = 0
            .JS = 0

            .Gas = 0
            .Other = 0
            .Complete = 0
            .Cancel = 0
            .GOA = 0
            .Quote = 0

            .LS_Quote = 0
            .LS_Complete = 0
            .LS_Cancel = 0
            .LS_GOA = 0
            .ETA_Req = 0
        End With
    End Sub

End Class

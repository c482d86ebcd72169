' Builds the call statistics report form: it checks the chosen location and date range, sends a
' reporting request over WCF_Engine, and shows returned yearly figures in lvReply as CORE,
' ACCOUNTS and COMBINED blocks of job-type counts and percentages. The form-level arrays tCore and
' tRC, the running tTotal, Include_Trends and DT_Start/DT_End are shared between the pull and
' display steps. buttPullReport_Click resets the arrays, sets Include_Trends and runs
' Pull_Report__Setup_Screen before the request, so trend tabs and columns match the data. The
' remaining handlers switch charts, resize trend panels, toggle chart slots and export the list
' views.
Imports WelroTra.PRIRELOR.Reports
Imports WelroTra.PRIRELOR
Imports System.Math
Imports LiveCharts.Wpf
Imports System.Linq
Imports System.Data.SqlClient

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads sData in a fixed order through CutIt with "&lt;" as the delimiter: for each month 1 to
    ''' 12, fourteen core fields, then fourteen account fields. That is 336 fields in all, so any
    ''' change to the field order must match the sender. Val turns blank or non-numeric text into 0.
    ''' Index 0 of each array collects the year's sum for that group, and the list is then filled
    ''' from those sums.
    ''' </summary>
    Public Sub Show_Report_Yearly(ByRef sData As String)
        'Yearly totals

        ReDim tCore(12)
        ReDim tRC(12)
        ' lTTotal (core), lCTotal (accounts) and lTotal (combined) add up only the nine job types.
        ' Cancel, Complete, GOA and Quote are not part of these totals.
        Dim lTotal As Long
        Dim lTTotal As Long = 0
        Dim lCTotal As Long = 0
        For I As Byte = 1 To 12
            With tCore(I)
                .CDU = Val(CutIt(sData, "<"))
                .EDU = Val(CutIt(sData, "<"))
                .Gas = Val(CutIt(sData, "<"))
                .JS = Val(CutIt(sData, "<"))
                .LS = Val(CutIt(sData, "<"))
                .MedDuty = Val(CutIt(sData, "<"))
                .Other = Val(CutIt(sData, "<"))
                .Pick = Val(CutIt(sData, "<"))
                .Tire = Val(CutIt(sData, "<"))

                ' Title is kept as text and is the only field not passed through Val.
                .Title = CutIt(sData, "<")
                .Cancel = Val(CutIt(sData, "<"))
                .Complete = Val(CutIt(sData, "<"))
                .GOA = Val(CutIt(sData, "<"))
                .Quote = Val(CutIt(sData, "<"))
            End With
            With tRC(I)
                .CDU = Val(CutIt(sData, "<"))
                .EDU = Val(CutIt(sData, "<"))
                .Gas = Val(CutIt(sData, "<"))
                .JS = Val(CutIt(sData, "<"))
                .LS = Val(CutIt(sData, "<"))
                .MedDuty = Val(CutIt(sData, "<"))
                .Other = Val(CutIt(sData, "<"))
                .Pick = Val(CutIt(sData, "<"))
                .Tire = Val(CutIt(sData, "<"))

                .Title = CutIt(sData, "<")
                .Cancel = Val(CutIt(sData, "<"))
                .Complete = Val(CutIt(sData, "<"))
                .GOA = Val(CutIt(sData, "<"))
                .Quote = Val(CutIt(sData, "<"))
            End With

            'increment totals
            With tTotal
                ' tTotal adds both groups together for the COMBINED block. It is not reset in this
                ' method.
                .CDU += tRC(I).CDU + tCore(I).CDU
                .EDU += tRC(I).EDU + tCore(I).EDU
                .Gas += tRC(I).Gas + tCore(I).Gas
                .JS += tRC(I).JS + tCore(I).JS
                .LS += tRC(I).LS + tCore(I).LS
                .MedDuty += tRC(I).MedDuty + tCore(I).MedDuty
                .Other += tRC(I).Other + tCore(I).Other
                .Pick += tRC(I).Pick + tCore(I).Pick
                .Tire += tRC(I).Tire + tCore(I).Tire

                .Cancel += tRC(I).Cancel + tCore(I).Cancel
                .Complete += tRC(I).Complete + tCore(I).Complete
                .GOA += tRC(I).GOA + tCore(I).GOA
                .Quote += tRC(I).Quote + tCore(I).Quote
            End With

            'incremnt month
            With tCore(I)
                ' Only the nine job-type fields of the month go into the core total.
                lTTotal += .CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire
            End With
            With tCore(0)
                .CDU += tCore(I).CDU
                .EDU += tCore(I).EDU
                .Gas += tCore(I).Gas
                .JS += tCore(I).JS
                .LS += tCore(I).LS
                .MedDuty += tCore(I).MedDuty
                .Other += tCore(I).Other
                .Pick += tCore(I).Pick
                .Tire += tCore(I).Tire

                .Cancel += tCore(I).Cancel
                .Complete += tCore(I).Complete
                .GOA += tCore(I).GOA
                .Quote += tCore(I).Quote
            End With
            'incremnt month
            With tRC(I)
                lCTotal += .CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire
            End With
            With tRC(0)
                .CDU += tRC(I).CDU
                .EDU += tRC(I).EDU
                .Gas += tRC(I).Gas
                .JS += tRC(I).JS
                .LS += tRC(I).LS
                .MedDuty += tRC(I).MedDuty
                .Other += tRC(I).Other
                .Pick += tRC(I).Pick
                .Tire += tRC(I).Tire

                .Cancel += tRC(I).Cancel
                .Complete += tRC(I).Complete
                .GOA += tRC(I).GOA
                .Quote += tRC(I).Quote
            End With
        Next
        With tTotal
            ' The combined job count is the percentage base for the COMBINED rows and for both
            ' group header rows.
            lTotal = .CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire

        End With

        With lvReply.Items
            .Clear()
            Dim lvi As New ListViewItem("CORE")
            lvi.SubItems.Add("")
            ' Group share of all jobs, for example 300 core jobs out of 1200 gives "25.0%". The
            ' "#00.0" format pads to two integer digits, so 5 percent shows as "05.0%".
            lvi.SubItems.Add(Format((lTTotal / lTotal) * 100, "#00.0") & "%")
            lvi.BackColor = Drawing.Color.LightBlue
            .Add(lvi)
            ' The first argument is the percentage base and the second is the count, so each row's
            ' percent is its share of the group's job total.
            CS_AddItem(lTTotal, tCore(0).EDU, "EDU")
            CS_AddItem(lTTotal, tCore(0).CDU, "CDU")
            CS_AddItem(lTTotal, tCore(0).Gas, "Gas")
            CS_AddItem(lTTotal, tCore(0).JS, "Jump")
            CS_AddItem(lTTotal, tCore(0).Tire, "Tire")
            CS_AddItem(lTTotal, tCore(0).MedDuty, "Med Duty")
            CS_AddItem(lTTotal, tCore(0).Pick, "Lock Pick")
            CS_AddItem(lTTotal, tCore(0).LS, "Locksmith")
            CS_AddItem(lTTotal, tCore(0).Other, "Other")
            lvi = New ListViewItem("Total")
            lvi.SubItems.Add(lTTotal)
            lvi.SubItems.Add("")
            .Add(lvi)

            .Add("")

            ' Outcome rows use the same job-total base, so they are not guaranteed to add up to
            ' 100 percent.
            CS_AddItem(lTTotal, tCore(0).Complete, "Complete")
            CS_AddItem(lTTotal, tCore(0).Cancel, "Cancel")
            CS_AddItem(lTTotal, tCore(0).GOA, "GOA")


            .Add("")
            ' Quotes are outside lTTotal, so they are added to the base. For example, 300 jobs and
            ' 100 quotes give 100/400 = "25.0%".
            CS_AddItem(lTTotal + tCore(0).Quote, tCore(0).Quote, "Quotes")

            .Add("")
            .Add("")

            lvi = New ListViewItem("ACCOUNTS")
            lvi.SubItems.Add("")
            lvi.SubItems.Add(Format((lCTotal / lTotal) * 100, "#00.0") & "%")
            lvi.BackColor = Drawing.Color.LightBlue
            .Add(lvi)
            CS_AddItem(lCTotal, tRC(0).EDU, "EDU")
            CS_AddItem(lCTotal, tRC(0).CDU, "CDU")
            CS_AddItem(lCTotal, tRC(0).Gas, "Gas")
            CS_AddItem(lCTotal, tRC(0).JS, "Jump")
            CS_AddItem(lCTotal, tRC(0).Tire, "Tire")
            CS_AddItem(lCTotal, tRC(0).MedDuty, "Med Duty")
            CS_AddItem(lCTotal, tRC(0).Pick, "Lock Pick")
            CS_AddItem(lCTotal, tRC(0).LS, "Locksmith")
            CS_AddItem(lCTotal, tRC(0).Other, "Other")
            lvi = New ListViewItem("Total")
            lvi.SubItems.Add(lCTotal)
            lvi.SubItems.Add("")
            .Add(lvi)

            .Add("")

            CS_AddItem(lCTotal, tRC(0).Complete, "Complete")
            CS_AddItem(lCTotal, tRC(0).Cancel, "Cancel")
            CS_AddItem(lCTotal, tRC(0).GOA, "GOA")

            .Add("")
            CS_AddItem(lCTotal + tRC(0).Quote, tRC(0).Quote, "Quotes")

            .Add("")
            .Add("")

            ' The COMBINED header leaves both the count and percentage cells blank.
            lvi = New ListViewItem("COMBINED")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            lvi.BackColor = Drawing.Color.LightBlue
            .Add(lvi)

            CS_AddItem(lTotal, tTotal.EDU, "EDU")
            CS_AddItem(lTotal, tTotal.CDU, "CDU")
            CS_AddItem(lTotal, tTotal.Gas, "Gas")
            CS_AddItem(lTotal, tTotal.JS, "Jump")
            CS_AddItem(lTotal, tTotal.Tire, "Tire")
            CS_AddItem(lTotal, tTotal.MedDuty, "Med Duty")
            CS_AddItem(lTotal, tTotal.Pick, "Lock Pick")
            CS_AddItem(lTotal, tTotal.LS, "Locksmith")
            CS_AddItem(lTotal, tTotal.Other, "Other")
            lvi = New ListViewItem("Total")
            lvi.SubItems.Add(lTotal)
            lvi.SubItems.Add("")
            .Add(lvi)

            .Add("")

            CS_AddItem(lTotal, tTotal.Complete, "Complete")
            CS_AddItem(lTotal, tTotal.Cancel, "Cancel")
            CS_AddItem(lTotal, tTotal.GOA, "GOA")

            .Add("")
            CS_AddItem(lTotal + tTotal.Quote, tTotal.Quote, "Quotes")

        End With

        ' Runs after lvReply is built, with tCore, tRC and tTotal still holding this year's
        ' figures.
        Show_By_Dates_Yearly()

    End Sub

    ''' <summary>
    ''' Adds one row: title, count and percent of the base. The names are swapped compared with
    ''' their use: lTotal is the base and lTTotal is the count. A zero count shows a blank percent,
    ''' which also avoids 0/0 when both are zero. The trend cells are added only when Include_Trends
    ''' is set, to match the "Last"/"Last2" columns from Pull_Report__Setup_Screen. Callers in
    ''' Show_Report_Yearly don't pass them, so those cells show 0.
    ''' </summary>
    Private Sub CS_AddItem(ByVal lTotal As Long, ByVal lTTotal As Long, ByVal sTitle As String, Optional lLast As Long = 0, Optional lLast2 As Long = 0)
        'Title  = Title of the row
        Dim lvi As New ListViewItem

        lvi = New ListViewItem(sTitle)
        lvi.SubItems.Add(lTTotal)
        If (lTTotal = 0) Then
            lvi.SubItems.Add("")
        Else
            lvi.SubItems.Add(Format((lTTotal / lTotal) * 100, "#00.0") & "%")
        End If
        If Include_Trends Then
            lvi.SubItems.Add(lLast)
            lvi.SubItems.Add(lLast2)
        End If
        lvReply.Items.Add(lvi)
    End Sub



    Private Sub buttJobs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttJobs.Click
        Show_Report_1_Chartx()

    End Sub

    Private Sub buttStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttStatus.Click
        Show_By_Status()
    End Sub

    Private Sub buttTotals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttTotals.Click
        Show_By_Totals()
    End Sub

    ''' <summary>
    ''' Minimizes this form and, if it exists, frmNewReports, then exports the main report list.
    ''' </summary>
    Private Sub buttExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttExportAP.Click

        Me.WindowState = FormWindowState.Minimized

        If (frmNewReports IsNot Nothing) Then
            frmNewReports.WindowState = FormWindowState.Minimized
        End If

        Export_PHASEOUT.v2(Me.lvReply, "Call Stats", "", "")

    End Sub

    Private Sub frm_Report__CallStats_AutoSizeChanged(sender As Object, e As EventArgs) Handles Me.AutoSizeChanged
        ' Each of the six trend panels gets a third of the trend tab's height, using integer
        ' division. For example, a height of 601 gives 200 each.
        pPTrends1.Height = (tpTrends.Height \ 3)
        pPTrends2.Height = (tpTrends.Height \ 3)
        pPTrends3.Height = (tpTrends.Height \ 3)
        pPATrend1.Height = (tpTrends.Height \ 3)
        pPATrend2.Height = (tpTrends.Height \ 3)
        pPATrend3.Height = (tpTrends.Height \ 3)
    End Sub

    Private Sub frm_Report__CallStats_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Clears the global reference so it no longer points at the disposed form.
        frmR_CS = Nothing
    End Sub

    ''' <summary>
    ''' Checks that a location is chosen, locks the button, resets the arrays and sends one of three
    ''' requests depending on the period and the trends option. The button is left disabled and
    ''' showing "Please Wait.." when this handler returns.
    ''' </summary>
    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click
        Dim sLocs As String = ""

        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", , "Pull Report")

            Exit Sub
        End If

        ' Refresh repaints the button straight away so the wait text shows before the request is
        ' built.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()

        'set up default arrays
        ReDim tCore(0)
        ReDim tRC(0)

        DoEvents()

        sLocs = rf.get_Locs
        Include_Trends = cbTrends.Checked

        DT_Start = rf.getDate_Start
        DT_End = rf.getDate_End

        ' Daily turns trends off and sends the picker's own date strings unchanged, then exits
        ' before the weekly and monthly date adjustment.
        If cmbDaily.Text = "Daily" Then
            Include_Trends = False
            Pull_Report__Setup_Screen()
            WCF_Engine.SendData(MT.Call_Stats__Get_Call_TypeS, WCF_Engine.Sections.Reporting, 0,
                                Me.my_page_id,
                                {sLocs,
                               rf.getDate_Start_SDT,
                               rf.getDate_End_SDT, cmbDaily.Text},
                               {rf.getMA_ID}, Nothing)

            Exit Sub
        End If

        Pull_Report__Setup_Screen()

        ' Weekly.Fix_Dates adjusts DT_Start and DT_End through the ByRef pair before they are
        ' sent.
        If (cmbDaily.Text = "Weekly") Then
            'date isn't going to be a full week, convert it to a week
            Weekly.Fix_Dates(DT_Start, DT_End)
        Else 'cmbmonthly
            ' Monthly widens the range to whole months. For example, a start of the 15th of March
            ' becomes the 1st at 00:00. An end of the 10th of June moves to July, then to the 1st
            ' at 23:59:59.998, and one day back gives the 30th of June at 23:59:59.998.
            DT_Start = New DateTime(DT_Start.Year, DT_Start.Month, 1, 0, 0, 0, 0)
            DT_End = DT_End.AddMonths(1)
            DT_End = New DateTime(DT_End.Year, DT_End.Month, 1, 23, 59, 59, 998)
            DT_End = DT_End.AddDays(-1)
        End If

        ' With trends on, the _2 message is sent with both bounds moved back two years, and the
        ' list pane is given more room (340 rather than 211).
        If Include_Trends Then
            SplitContainer1.SplitterDistance = 340
            WCF_Engine.SendData(MT.Call_Stats__Get_Call_TypeS_2, WCF_Engine.Sections.Reporting, 0,
                                Me.my_page_id,
                                {sLocs,
                               Date_TS.SDT(DT_Start.AddYears(-2)),
                               Date_TS.SDT(DT_End.AddYears(-2)), cmbDaily.Text},
                               {rf.getMA_ID}, Nothing)

        Else
            'pull only 1 year
            SplitContainer1.SplitterDistance = 211

            WCF_Engine.SendData(MT.Call_Stats__Get_Call_TypeS, WCF_Engine.Sections.Reporting, 0,
                                Me.my_page_id,
                                {sLocs, Date_TS.SDT(DT_Start),
                                 Date_TS.SDT(DT_End), cmbDaily.Text},
                               {rf.getMA_ID}, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Makes the tabs and list columns match Include_Trends, so it must run after Include_Trends is
    ''' set. Trend tabs are added only if they are missing, so repeat pulls don't duplicate them.
    ''' </summary>
    Private Sub Pull_Report__Setup_Screen()

        If Include_Trends Then
            If TabControl1.TabPages.Contains(tpATrends) = False Then TabControl1.TabPages.Add(tpATrends)
            If TabControl1.TabPages.Contains(tpTrends) = False Then TabControl1.TabPages.Add(tpTrends)

            ' Old trend columns are removed first so their headers are rebuilt from the current
            ' start date. If the start is in year Y, the headers read Y-1 and Y-2.
            If ((lvReply.Columns.ContainsKey("Last"))) Then
                lvReply.Columns.RemoveByKey("Last")
                lvReply.Columns.RemoveByKey("Last2")
            End If

            If (lvReply.Columns.ContainsKey("Last") = False) Then
                Dim ch As New ColumnHeader
                ch.Name = "Last"
                ch.Text = rf.getDate_Start.AddYears(-1).Year
                lvReply.Columns.Add(ch)

                ch = New ColumnHeader
                ch.Name = "Last2"
                ch.Text = rf.getDate_Start.AddYears(-2).Year
                lvReply.Columns.Add(ch)
            End If

        Else
            ' Without trends, both trend tabs and both extra columns are removed, so rows from
            ' CS_AddItem carry only title, count and percent.
            If TabControl1.TabPages.Contains(tpATrends) Then TabControl1.TabPages.Remove(tpATrends)
            If TabControl1.TabPages.Contains(tpTrends) Then TabControl1.TabPages.Remove(tpTrends)
            If ((lvReply.Columns.ContainsKey("Last"))) Then
                lvReply.Columns.RemoveByKey("Last")
                lvReply.Columns.RemoveByKey("Last2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler for three radio buttons. It ignores the unchecked event from the button losing
    ''' its check, and any change made while the control isn't focused, so the chart is redrawn once
    ''' per user click.
    ''' </summary>
    Private Sub rbTotal_CheckedChanged(sender As Object, e As EventArgs) Handles rbLSBreakdown.CheckedChanged, rbBreakdown.CheckedChanged, rbTotal.CheckedChanged
        If DirectCast(sender, RadioButton).Checked = False Then Exit Sub
        If DirectCast(sender, RadioButton).Focused = False Then Exit Sub

        Show_Report_1_Chartx()

    End Sub

    Private Sub frm_Report__CallStats_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Same sizing as the AutoSizeChanged handler, applied when a drag-resize ends.
    ''' </summary>
    Private Sub frm_Report__CallStats_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        pPTrends1.Height = (tpTrends.Height \ 3)
        pPTrends2.Height = (tpTrends.Height \ 3)
        pPTrends3.Height = (tpTrends.Height \ 3)
        pPATrend1.Height = (tpTrends.Height \ 3)
        pPATrend2.Height = (tpTrends.Height \ 3)
        pPATrend3.Height = (tpTrends.Height \ 3)
    End Sub

    ''' <summary>
    ''' Applies the same third-of-height sizing on every size change, including maximize and
    ''' restore, which don't raise ResizeEnd.
    ''' </summary>
    Private Sub frm_Report__CallStats_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        pPTrends1.Height = (tpTrends.Height \ 3)
        pPTrends2.Height = (tpTrends.Height \ 3)
        pPTrends3.Height = (tpTrends.Height \ 3)
        pPATrend1.Height = (tpTrends.Height \ 3)
        pPATrend2.Height = (tpTrends.Height \ 3)
        pPATrend3.Height = (tpTrends.Height \ 3)
    End Sub

    ''' <summary>
    ''' Redraws the second chart only for a user click that checks a button, using the same focus
    ''' and checked tests as rbTotal_CheckedChanged.
    ''' </summary>
    Private Sub rbPTotal_CheckedChanged(sender As Object, e As EventArgs) Handles rbPPer.CheckedChanged, rbPRoadside.CheckedChanged
        If (DirectCast(sender, RadioButton).Focused) Then
            If (DirectCast(sender, RadioButton).Checked) Then
                Show_Report_2_Chart()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same guard as rbPTotal_CheckedChanged, for the third chart.
    ''' </summary>
    Private Sub rbATotal_CheckedChanged(sender As Object, e As EventArgs) Handles rbAPer.CheckedChanged, rbA_RoadSide.CheckedChanged
        If (DirectCast(sender, RadioButton).Focused) Then
            If (DirectCast(sender, RadioButton).Checked) Then
                Show_Report_3_Chart()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same minimize-then-export steps as buttExport_Click, but for lvQB.
    ''' </summary>
    Private Sub buttExportPB_Click(sender As Object, e As EventArgs) Handles buttExportPB.Click
        Me.WindowState = FormWindowState.Minimized

        If (frmNewReports IsNot Nothing) Then
            frmNewReports.WindowState = FormWindowState.Minimized
        End If

        Export_PHASEOUT.v2(Me.lvQB, "Call Stats", "", "")
    End Sub

    ''' <summary>
    ''' Same minimize-then-export steps, for lvAcQB.
    ''' </summary>
    Private Sub buttExportAB_Click(sender As Object, e As EventArgs) Handles buttExportAB.Click
        Me.WindowState = FormWindowState.Minimized

        If (frmNewReports IsNot Nothing) Then
            frmNewReports.WindowState = FormWindowState.Minimized
        End If

        Export_PHASEOUT.v2(Me.lvAcQB, "Call Stats", "", "")
    End Sub

    ''' <summary>
    ''' Daily reports never use trends (buttPullReport_Click forces Include_Trends off), so the
    ''' checkbox is cleared and locked for Daily.
    ''' </summary>
    Private Sub cmbDaily_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDaily.SelectedIndexChanged

        If (cmbDaily.Text = "Daily") Then
            cbTrends.Checked = False
            cbTrends.Enabled = False
        Else
            cbTrends.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Slot 1's visibility is read from chart_PSlot1 alone, and chart_ASlot1 is set to match, so
    ''' both charts toggle together. The label is greyed while hidden, and its colour comes back
    ''' from Tag, which must hold a Color for the assignment to work.
    ''' </summary>
    Private Sub lblCA_S1_Click(sender As Object, e As EventArgs) Handles lblCA_S1.Click
        'if the series is visible then unload it and change the color
        If (chart_PSlot1.Visibility = Windows.Visibility.Visible) Then
            lblCA_S1.ForeColor = Drawing.Color.Gray

            chart_PSlot1.Visibility = Windows.Visibility.Hidden
            chart_ASlot1.Visibility = Windows.Visibility.Hidden
        Else
            lblCA_S1.ForeColor = lblCA_S1.Tag
            chart_PSlot1.Visibility = Windows.Visibility.Visible
            chart_ASlot1.Visibility = Windows.Visibility.Visible

        End If

    End Sub

    ''' <summary>
    ''' Same toggle as slot 1, for slot 2.
    ''' </summary>
    Private Sub lblCA_S2_Click(sender As Object, e As EventArgs) Handles lblCA_S2.Click
        'if the series is visible then unload it and change the color
        If (chart_PSlot2.Visibility = Windows.Visibility.Visible) Then
            lblCA_S2.ForeColor = Drawing.Color.Gray

            chart_PSlot2.Visibility = Windows.Visibility.Hidden
            chart_ASlot2.Visibility = Windows.Visibility.Hidden
        Else
            lblCA_S2.ForeColor = lblCA_S2.Tag
            chart_PSlot2.Visibility = Windows.Visibility.Visible
            chart_ASlot2.Visibility = Windows.Visibility.Visible

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as slot 1, for slot 3.
    ''' </summary>
    Private Sub lblCA_S3_Click(sender As Object, e As EventArgs) Handles lblCA_S3.Click
        'if the series is visible then unload it and change the color
        If (chart_PSlot3.Visibility = Windows.Visibility.Visible) Then
            lblCA_S3.ForeColor = Drawing.Color.Gray

            chart_PSlot3.Visibility = Windows.Visibility.Hidden
            chart_ASlot3.Visibility = Windows.Visibility.Hidden
        Else
            lblCA_S3.ForeColor = lblCA_S3.Tag
            chart_PSlot3.Visibility = Windows.Visibility.Visible
            chart_ASlot3.Visibility = Windows.Visibility.Visible

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as slot 1, for slot 4.
    ''' </summary>
    Private Sub lblCA_S4_Click(sender As Object, e As EventArgs) Handles lblCA_S4.Click
        'if the series is visible then unload it and change the color
        If (chart_PSlot4.Visibility = Windows.Visibility.Visible) Then
            lblCA_S4.ForeColor = Drawing.Color.Gray

            chart_PSlot4.Visibility = Windows.Visibility.Hidden
            chart_ASlot4.Visibility = Windows.Visibility.Hidden
        Else
            lblCA_S4.ForeColor = lblCA_S4.Tag
            chart_PSlot4.Visibility = Windows.Visibility.Visible
            chart_ASlot4.Visibility = Windows.Visibility.Visible

        End If
    End Sub

    ''' <summary>
    ''' Same toggle as slot 1, for slot 5.
    ''' </summary>
    Private Sub lblCA_S5_Click(sender As Object, e As EventArgs) Handles lblCA_S5.Click
        'if the series is visible then unload it and change the color
        If (chart_PSlot5.Visibility = Windows.Visibility.Visible) Then
            lblCA_S5.ForeColor = Drawing.Color.Gray

            chart_PSlot5.Visibility = Windows.Visibility.Hidden
            chart_ASlot5.Visibility = Windows.Visibility.Hidden
        Else
            lblCA_S5.ForeColor = lblCA_S5.Tag
            chart_PSlot5.Visibility = Windows.Visibility.Visible
            chart_ASlot5.Visibility = Windows.Visibility.Visible

        End If
    End Sub
End Class

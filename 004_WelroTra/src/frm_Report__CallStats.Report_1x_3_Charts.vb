Imports LiveCharts
Imports LiveCharts.Wpf

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

#Region "REPORT 1 Chart"

    ''' <summary>Line colours of the seven slots; each slot label (lblCA_S1..7) shows its colour.</summary>
    Private Shared ReadOnly Slot_Colors As Color() = {Color.SeaGreen, Color.RoyalBlue, Color.DarkOrange, Color.Firebrick, Color.MediumPurple, Color.Teal, Color.Goldenrod}

    ''' <summary>
    ''' Draws the period lines of the public (ccPublic, Core__Counts) and account (ccAccounts,
    ''' RC__Counts) charts in up to seven slots: the outcome groups ("Groups"), the services ("By
    ''' Service") or the locksmith breakdown ("Locksmith"). Index 0 of the lists, the sum, is not
    ''' charted. Each slot label takes its slot's title and colour, and clicking it hides or shows
    ''' the slot in both charts.
    ''' </summary>
    Private Sub Show_Report_1_Chartx()
        ' titles and pick must stay in step: slot s of both charts takes titles(s) as its name and
        ' element s of the picker's result as its value, so each picker returns exactly seven
        ' counts in title order.
        Dim titles As String()
        Dim pick As Func(Of Call_Type__Totals, Integer())
        If rbBreakdown.Checked Then
            titles = {"CDU", "Pick", "Tire", "Jump", "Gas", "Battery", "Locksmith"}
            pick = Function(x) {x.CDU, x.Pick, x.Tire, x.JS, x.Gas, x.Battery, x.LS}
        ElseIf rbLSBreakdown.Checked Then
            titles = {"LS Total", "LS Auto", "LS Res", "LS Com", "LS Complete", "LS Cancel/GOA", "LS Quote"}
            ' Cancel and GOA share one slot, so LS_Cancel 3 and LS_GOA 2 plot as 5.
            pick = Function(x) {x.LS, x.LS_Auto, x.LS_Res, x.LS_Bus, x.LS_Complete, x.LS_Cancel + x.LS_GOA, x.LS_Quote}
        Else
            titles = {"Complete", "Cancel/GOA", "Quote", "ETA Request", "Tows", "VI", "Other"}
            ' Each outcome adds its roadside and locksmith fields: Complete 40 with LS_Complete 10
            ' plots as 50. ETA Request, Tows, VI and Other are single fields.
            pick = Function(x) {x.Complete + x.LS_Complete, x.Cancel + x.GOA + x.LS_Cancel + x.LS_GOA, x.Quote + x.LS_Quote, x.ETA_Req, x.Tow, x.VI, x.Other}
        End If

        ' An upper bound of 6 gives seven elements, 0 to 6, one per slot; P feeds the public chart
        ' and A the account chart.
        Dim P(6), A(6) As LineSeries
        For s As Integer = 0 To 6
            ' The WinForms colour becomes a fully opaque WPF brush, and one brush is shared by the
            ' P and A series of a slot, so a slot looks the same in both charts.
            Dim brush As New System.Windows.Media.SolidColorBrush(System.Windows.Media.Color.FromArgb(255, Slot_Colors(s).R, Slot_Colors(s).G, Slot_Colors(s).B))
            ' A transparent fill draws plain lines, so overlapping slots do not hide one another.
            P(s) = New LineSeries With {.Title = titles(s), .Values = New ChartValues(Of Integer)(), .Stroke = brush, .Fill = System.Windows.Media.Brushes.Transparent}
            A(s) = New LineSeries With {.Title = titles(s), .Values = New ChartValues(Of Integer)(), .Stroke = brush, .Fill = System.Windows.Media.Brushes.Transparent}
        Next

        Dim Labels As New List(Of String)
        Try
            ' Core__Counts sets the periods for both charts; with one item or none, both charts
            ' end up with no points.
            For i As Integer = 1 To Core__Counts.Count - 1
                Labels.Add(Core__Counts(i).Title)
                Dim pv As Integer() = pick(Core__Counts(i))
                ' When RC__Counts is shorter, the account chart gets seven zeros for the missing
                ' periods, so its points stay aligned with the labels. With 5 core items and 3
                ' account items, periods 3 and 4 plot 0 in ccAccounts.
                Dim av As Integer() = If(i < RC__Counts.Count, pick(RC__Counts(i)), New Integer(6) {})
                For s As Integer = 0 To 6
                    P(s).Values.Add(pv(s))
                    A(s).Values.Add(av(s))
                Next
            Next
        Catch ex As Exception
            ' After an error the loop stops, the series keep the points added so far, and the code
            ' below still puts them on the charts.
            MsgBox("Call Stats 1: " & ex.Message)
        End Try

        ' The fields hold the same series objects that are added to the charts below, so later
        ' changes through them affect what is drawn.
        chart_PSlot1 = P(0) : chart_PSlot2 = P(1) : chart_PSlot3 = P(2) : chart_PSlot4 = P(3) : chart_PSlot5 = P(4) : chart_PSlot6 = P(5) : chart_PSlot7 = P(6)
        chart_ASlot1 = A(0) : chart_ASlot2 = A(1) : chart_ASlot3 = A(2) : chart_ASlot4 = A(3) : chart_ASlot5 = A(4) : chart_ASlot6 = A(5) : chart_ASlot7 = A(6)

        Dim lbls As Label() = {lblCA_S1, lblCA_S2, lblCA_S3, lblCA_S4, lblCA_S5, lblCA_S6, lblCA_S7}
        For s As Integer = 0 To 6
            lbls(s).Text = titles(s)
            ' Tag keeps the slot colour alongside ForeColor.
            lbls(s).Tag = Slot_Colors(s)
            lbls(s).ForeColor = Slot_Colors(s)
        Next

        ' Both charts go through the same steps. Clearing Series and AxisX first makes a redraw
        ' replace the old lines instead of adding to them, and the one Labels list keeps the
        ' periods aligned in both charts.
        For Each pair In {New With {.Chart = ccPublic, .Series = P}, New With {.Chart = ccAccounts, .Series = A}}
            pair.Chart.Series.Clear()
            pair.Chart.AxisX.Clear()
            pair.Chart.AxisX.Add(New Axis With {.Title = "", .Labels = Labels.ToArray})
            pair.Chart.Series.AddRange(pair.Series)
        Next
    End Sub

#End Region

#Region "REPORT 3 Chart"

    ''' <summary>
    ''' The account-call (RC__Counts) version of Show_Report_2_Chart: totals and percentages of
    ''' quote, complete and cancel/GOA per period, roadside or locksmith by rbA_RoadSide, with last
    ''' year's lines from y1_RC__Counts when trends are on.
    ''' </summary>
    Private Sub Show_Report_3_Chart()
        ' The option is read once, so the lambda below uses the same field set for every period
        ' and for both years.
        Dim roadside As Boolean = rbA_RoadSide.Checked
        ' Quote, Complete, Cancel/GOA of one period's counts.
        Dim qcc As Func(Of Call_Type__Totals, Integer()) =
            Function(x) If(roadside, {x.Quote, x.Complete, x.Cancel + x.GOA}, {x.LS_Quote, x.LS_Complete, x.LS_Cancel + x.LS_GOA})
        ' Quote over all outcomes; Complete and Cancel/GOA over the non-quote jobs; 0 with no jobs.
        Dim pct As Func(Of Integer(), Decimal()) =
            Function(v) {If(v(0) + v(1) + v(2) = 0, 0D, mod_General.sDecimal(Format(v(0) / (v(0) + v(1) + v(2)) * 100, "##0.0"))),
                         If(v(1) + v(2) = 0, 0D, mod_General.sDecimal(Format(v(1) / (v(1) + v(2)) * 100, "##0.0"))),
                         If(v(1) + v(2) = 0, 0D, mod_General.sDecimal(Format(v(2) / (v(1) + v(2)) * 100, "##0.0")))}

        ' The order of names and pNames matches qcc's result: Quote, Complete, Cancel/GOA.
        Dim names As String() = {"Quote", "Complete", "Cancel/GOA"}
        Dim pNames As String() = {"Quote vs Total Jobs", "Complete vs Total Non Quotes", "Cancel/GOA vs Total Non Quotes"}
        Dim dta_Total As New List(Of LineSeries)
        Dim dta_Percent As New List(Of LineSeries)
        For k As Integer = 0 To 2
            dta_Total.Add(New LineSeries With {.Title = names(k), .Values = New ChartValues(Of Integer)()})
            dta_Percent.Add(New LineSeries With {.Title = pNames(k), .Values = New ChartValues(Of Decimal)(),
                                                 .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y)})
        Next
        ' Only the Complete series, index 1, gets the shared brushes, matching the public report 2
        ' charts.
        dta_Total(1).Stroke = Complete_Stroke : dta_Total(1).Fill = Complete_Fill
        dta_Percent(1).Stroke = Complete_Stroke : dta_Percent(1).Fill = Complete_Fill
        ' Last year's series sit at indexes 3 to 5 and exist only with trends on, and the loop
        ' uses 3 + k only behind the same test.
        If Include_Trends Then
            For k As Integer = 0 To 2
                dta_Total.Add(New LineSeries With {.Title = "Last Year " & names(k), .Values = New ChartValues(Of Integer)()})
                dta_Percent.Add(New LineSeries With {.Title = "Last Year " & names(k), .Values = New ChartValues(Of Decimal)(),
                                                     .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y)})
            Next
        End If

        Dim Labels As New List(Of String)
        Try
            ' RC__Counts sets the periods. With trends on, y1_RC__Counts is read at the same index
            ' and must hold at least as many items.
            For i As Integer = 1 To RC__Counts.Count - 1
                Labels.Add(RC__Counts(i).Title)
                Dim v As Integer() = qcc(RC__Counts(i))
                ' Quote 10, Complete 30 and Cancel/GOA 10 give 10/50 = 20.0%, 30/40 = 75.0% and
                ' 10/40 = 25.0%.
                Dim p As Decimal() = pct(v)
                For k As Integer = 0 To 2
                    dta_Total(k).Values.Add(v(k))
                    dta_Percent(k).Values.Add(p(k))
                Next
                If Include_Trends Then
                    Dim ly As Integer() = qcc(y1_RC__Counts(i))
                    Dim lp As Decimal() = pct(ly)
                    For k As Integer = 0 To 2
                        dta_Total(3 + k).Values.Add(ly(k))
                        dta_Percent(3 + k).Values.Add(lp(k))
                    Next
                End If
            Next
        Catch ex As Exception
            ' A failure leaves the points added so far, and those still replace the charts below.
            MsgBox("Call Stats 3: " & ex.Message)
        End Try

        ' Series and axes are cleared before adding, so a redraw replaces the old lines, and both
        ' charts share one set of period labels.
        ccAB_Totals.Series.Clear()
        ccAB_Percents.Series.Clear()
        ccAB_Totals.AxisX.Clear()
        ccAB_Percents.AxisX.Clear()
        ccAB_Totals.AxisX.Add(New Axis With {.Title = "", .Labels = Labels.ToArray})
        ccAB_Percents.AxisX.Add(New Axis With {.Title = "", .Labels = Labels.ToArray})
        ccAB_Totals.Series.AddRange(dta_Total.ToArray)
        ccAB_Percents.Series.AddRange(dta_Percent.ToArray)
    End Sub

#End Region

End Class

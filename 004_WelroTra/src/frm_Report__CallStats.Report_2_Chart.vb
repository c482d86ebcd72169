' Builds the two line charts of the second call-stats report: one of outcome counts and one of
' outcome percentages, with one point per entry of Core__Counts after the first. The rbPRoadside
' radio button picks which set of count fields feeds both charts. Include_Trends adds three series
' titled Last Year to each chart, read from y1_Core__Counts at the same index. The series are
' filled inside a Try, then both charts lose their old series and X axes and get the new ones with
' one shared label array, while Share_Percent turns each count pair into a percentage rounded to
' one decimal for the second chart.
Imports System.Reflection.Emit
Imports System.Windows.Media
Imports Janus.Windows.Common.Layouts
Imports Janus.Windows.GridEX
Imports LiveCharts
Imports LiveCharts.Wpf
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms
Imports Newtonsoft.Json
Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

#Region "REPORT 2"

    ''' <summary>
    ''' Series are later addressed by position: 0 to 2 are the current Quote, Complete and
    ''' Cancel/GOA lines and 3 to 5 the matching Last Year lines. The order of the Add calls below
    ''' must stay in step with the indexes used in the loop.
    ''' </summary>
    Private Sub Show_Report_2_Chart()

        ' Totals hold Integer values and percents hold Decimal values, each series typed to match
        ' what the loop adds to it.
        Dim dta_Total As New List(Of LineSeries)
        Dim dta_Percent As New List(Of LineSeries)
        ' One label is added per loop pass, so label n lines up with point n of every series.
        Dim Labels As New List(Of String)


        Try
            dta_Total.Add(New LineSeries With {
                        .Title = "Quote",
                        .Values = New ChartValues(Of Integer)()
                    })
            ' Only the current Complete line gets the shared stroke and fill, in both charts, so
            ' it looks the same in each; the other lines keep the chart's default styling.
            dta_Total.Add(New LineSeries With {
                        .Title = "Complete",
                        .Values = New ChartValues(Of Integer)(),
                        .Stroke = Complete_Stroke,
                        .Fill = Complete_Fill
                    })
            dta_Total.Add(New LineSeries With {
                        .Title = "Cancel/GOA",
                        .Values = New ChartValues(Of Integer)()
                    })

            ' When trends are off only three series exist, and indexes 3 to 5 are touched in the
            ' loop only under the same flag.
            If Include_Trends = True Then
                dta_Total.Add(New LineSeries With {
                        .Title = "Last Year Quote",
                        .Values = New ChartValues(Of Integer)()
                    })
                dta_Total.Add(New LineSeries With {
                        .Title = "Last Year Complete",
                        .Values = New ChartValues(Of Integer)()
                    })
                dta_Total.Add(New LineSeries With {
                        .Title = "Last Year Cancel/GOA",
                        .Values = New ChartValues(Of Integer)()
                    })
            End If

            ' Each percent label shows the point's Y value followed by " %", so 12.5 reads "12.5
            ' %".
            dta_Percent.Add(New LineSeries With {
                        .Title = "Quote vs Total Jobs",
                        .Values = New ChartValues(Of Decimal)(),
                        .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                    })
            dta_Percent.Add(New LineSeries With {
                        .Title = "Complete vs Total Non Quotes",
                        .Values = New ChartValues(Of Decimal)(),
                        .Stroke = Complete_Stroke,
                        .Fill = Complete_Fill,
                        .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                    })
            dta_Percent.Add(New LineSeries With {
                        .Title = "Cancel/GOA vs Total Non Quotes",
                        .Values = New ChartValues(Of Decimal)(),
                        .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                    })

            If Include_Trends = True Then
                dta_Percent.Add(New LineSeries With {
                            .Title = "Last Year Quote",
                            .Values = New ChartValues(Of Decimal)(),
                            .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                        })
                dta_Percent.Add(New LineSeries With {
                            .Title = "Last Year Complete",
                            .Values = New ChartValues(Of Decimal)(),
                            .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                        })
                dta_Percent.Add(New LineSeries With {
                            .Title = "Last Year Cancel/GOA",
                            .Values = New ChartValues(Of Decimal)(),
                            .LabelPoint = Function(chartPoint) String.Format("{0} %", chartPoint.Y, chartPoint.Participation)
                        })
            End If


            ' Entry 0 of Core__Counts is never charted; an empty or one-entry list leaves every
            ' series and the label array empty.
            For i = 1 To Me.Core__Counts.Count - 1
                Labels.Add(Me.Core__Counts(i).Title)

                ' Checked picks the plain Quote, Complete, Cancel and GOA fields, unchecked picks
                ' the LS_ fields, and Cancel and GOA are summed into one line either way.
                If rbPRoadside.Checked = True Then
                    dta_Total(0).Values.Add(Me.Core__Counts(i).Quote)
                    dta_Total(1).Values.Add(Me.Core__Counts(i).Complete)
                    dta_Total(2).Values.Add(Me.Core__Counts(i).Cancel + Me.Core__Counts(i).GOA)

                    If Include_Trends = True Then
                        ' y1_Core__Counts is read at the same index i, so with trends on it must
                        ' have at least as many entries as Core__Counts; a shorter list throws,
                        ' which the Catch reports.
                        dta_Total(3).Values.Add(Me.y1_Core__Counts(i).Quote)
                        dta_Total(4).Values.Add(Me.y1_Core__Counts(i).Complete)
                        dta_Total(5).Values.Add(Me.y1_Core__Counts(i).Cancel + Me.y1_Core__Counts(i).GOA)
                    End If
                Else
                    dta_Total(0).Values.Add(Me.Core__Counts(i).LS_Quote)
                    dta_Total(1).Values.Add(Me.Core__Counts(i).LS_Complete)
                    dta_Total(2).Values.Add(Me.Core__Counts(i).LS_Cancel + Me.Core__Counts(i).LS_GOA)

                    If Include_Trends = True Then
                        dta_Total(3).Values.Add(Me.y1_Core__Counts(i).LS_Quote)
                        dta_Total(4).Values.Add(Me.y1_Core__Counts(i).LS_Complete)
                        dta_Total(5).Values.Add(Me.y1_Core__Counts(i).LS_Cancel + Me.y1_Core__Counts(i).LS_GOA)
                    End If
                End If
                If rbPRoadside.Checked = True Then
                    ' Quote is a share of all four outcomes, while Complete and Cancel/GOA are
                    ' shares of non-quote jobs only. For example, Quote 20, Complete 60, Cancel 15
                    ' and GOA 5 chart as 20.0%, 75.0% and 25.0%. A share whose total is zero
                    ' charts as 0.0%.
                    dta_Percent(0).Values.Add(Share_Percent(Me.Core__Counts(i).Quote, Me.Core__Counts(i).Cancel + Me.Core__Counts(i).GOA + Me.Core__Counts(i).Complete + Me.Core__Counts(i).Quote))
                    ' Adding to series 2 before series 1 does not matter, since each value goes to
                    ' its own series by index.
                    dta_Percent(2).Values.Add(Share_Percent(Me.Core__Counts(i).Cancel + Me.Core__Counts(i).GOA, Me.Core__Counts(i).Cancel + Me.Core__Counts(i).GOA + Me.Core__Counts(i).Complete))
                    dta_Percent(1).Values.Add(Share_Percent(Me.Core__Counts(i).Complete, Me.Core__Counts(i).Cancel + Me.Core__Counts(i).GOA + Me.Core__Counts(i).Complete))

                    If Include_Trends = True Then
                        dta_Percent(3).Values.Add(Share_Percent(Me.y1_Core__Counts(i).Quote, Me.y1_Core__Counts(i).Cancel + Me.y1_Core__Counts(i).GOA + Me.y1_Core__Counts(i).Complete + Me.y1_Core__Counts(i).Quote))
                        dta_Percent(5).Values.Add(Share_Percent(Me.y1_Core__Counts(i).Cancel + Me.y1_Core__Counts(i).GOA, Me.y1_Core__Counts(i).Cancel + Me.y1_Core__Counts(i).GOA + Me.y1_Core__Counts(i).Complete))
                        dta_Percent(4).Values.Add(Share_Percent(Me.y1_Core__Counts(i).Complete, Me.y1_Core__Counts(i).Cancel + Me.y1_Core__Counts(i).GOA + Me.y1_Core__Counts(i).Complete))
                    End If
                Else
                    dta_Percent(0).Values.Add(Share_Percent(Me.Core__Counts(i).LS_Quote, Me.Core__Counts(i).LS_Cancel + Me.Core__Counts(i).LS_GOA + Me.Core__Counts(i).LS_Complete + Me.Core__Counts(i).LS_Quote))
                    dta_Percent(2).Values.Add(Share_Percent(Me.Core__Counts(i).LS_Cancel + Me.Core__Counts(i).LS_GOA, Me.Core__Counts(i).LS_Cancel + Me.Core__Counts(i).LS_GOA + Me.Core__Counts(i).LS_Complete))
                    dta_Percent(1).Values.Add(Share_Percent(Me.Core__Counts(i).LS_Complete, Me.Core__Counts(i).LS_Cancel + Me.Core__Counts(i).LS_GOA + Me.Core__Counts(i).LS_Complete))

                    If Include_Trends = True Then
                        dta_Percent(3).Values.Add(Share_Percent(Me.y1_Core__Counts(i).LS_Quote, Me.y1_Core__Counts(i).LS_Cancel + Me.y1_Core__Counts(i).LS_GOA + Me.y1_Core__Counts(i).LS_Complete + Me.y1_Core__Counts(i).LS_Quote))
                        dta_Percent(5).Values.Add(Share_Percent(Me.y1_Core__Counts(i).LS_Cancel + Me.y1_Core__Counts(i).LS_GOA, Me.y1_Core__Counts(i).LS_Cancel + Me.y1_Core__Counts(i).LS_GOA + Me.y1_Core__Counts(i).LS_Complete))
                        dta_Percent(4).Values.Add(Share_Percent(Me.y1_Core__Counts(i).LS_Complete, Me.y1_Core__Counts(i).LS_Cancel + Me.y1_Core__Counts(i).LS_GOA + Me.y1_Core__Counts(i).LS_Complete))
                    End If
                End If
            Next

        Catch Ex As Exception
            ' Execution carries on after the message, so the charts below are still rebuilt from
            ' whatever points were added before the failure, and series may end up with different
            ' lengths.
            MsgBox("Call Stats 2: " & Ex.Message)
        End Try


        ' Clearing first keeps repeated calls from stacking new series and axes on top of the old
        ' ones.
        ccPB_Totals.Series.Clear()
        ccPB_Percents.Series.Clear()
        ccPB_Totals.AxisX.Clear()
        ccPB_Percents.AxisX.Clear()

        ' Both charts get the same label array, one label per charted entry.
        ccPB_Totals.AxisX.Add(New Axis With {
        .Title = "",
        .Labels = Labels.ToArray
        })
        ccPB_Percents.AxisX.Add(New Axis With {
        .Title = "",
        .Labels = Labels.ToArray
        })

        ccPB_Totals.Series.AddRange(dta_Total.ToArray)
        ccPB_Percents.Series.AddRange(dta_Percent.ToArray)

    End Sub

    ''' <summary>
    ''' Returns Part as a percentage of Total to one decimal place, or 0 when Total is zero.
    ''' </summary>
    Private Function Share_Percent(ByVal Part As Double, ByVal Total As Double) As Decimal
        ' The guard returns 0 for a period with no jobs; without it the Double division would
        ' yield NaN or infinity rather than a number.
        If Total = 0 Then Return 0
        ' Format rounds to one decimal as text, and mod_General.sDecimal turns that text back into
        ' the Decimal the chart stores; for example Part 1 and Total 3 give 33.333..., formatted
        ' as "33.3".
        Return mod_General.sDecimal(Format(Part / Total * 100, "##0.0"))
    End Function

#End Region

End Class

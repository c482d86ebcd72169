' Builds six LiveCharts column charts that show, for each row of Core__Counts, the difference
' between a count and the matching count in its y1_ list. Show_Report_4_Chart walks the count
' lists once. It fills six lists of three series each, plus one label list, and then clears each
' chart and binds its axis and series. Core__Counts, RC__Counts and their y1_ lists are form state
' read by the same index, so all four must line up row for row.
Imports LiveCharts
Imports LiveCharts.Wpf
Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

#Region "4-Charts"

    ''' <summary>
    ''' Reads items 1 through Count-1 of the four count lists by one shared index, so item 0 is
    ''' never charted. RC__Counts and both y1_ lists need at least as many items as Core__Counts.
    ''' </summary>
    Private Sub Show_Report_4_Chart()

        'Create new chart
        Dim s As New List(Of ColumnSeries)
        Dim s1 As New List(Of ColumnSeries)
        Dim s2 As New List(Of ColumnSeries)
        Dim z As New List(Of ColumnSeries)
        Dim z1 As New List(Of ColumnSeries)
        Dim z2 As New List(Of ColumnSeries)
        ' Holds one x-axis label per row. The label and every series value are added in the same
        ' iteration, so label i sits under bar i.
        Dim nc As New List(Of String)
        Dim r, r2 As Integer

        Try
            ' The loop fills each list's series by position 0, 1 and 2, so the titles here must
            ' stay in step with the sums below.
            s.Add(New ColumnSeries With {.Title = "Complete", .Values = New ChartValues(Of Integer)})
            s.Add(New ColumnSeries With {.Title = "Cancel/GOA", .Values = New ChartValues(Of Integer)})
            s.Add(New ColumnSeries With {.Title = "Quote", .Values = New ChartValues(Of Integer)})
            s1.Add(New ColumnSeries With {.Title = "Complete", .Values = New ChartValues(Of Integer)})
            s1.Add(New ColumnSeries With {.Title = "Cancel/GOA", .Values = New ChartValues(Of Integer)})
            s1.Add(New ColumnSeries With {.Title = "Quote", .Values = New ChartValues(Of Integer)})
            z.Add(New ColumnSeries With {.Title = "CDU", .Values = New ChartValues(Of Integer)})
            z.Add(New ColumnSeries With {.Title = "Locksmith", .Values = New ChartValues(Of Integer)})
            z.Add(New ColumnSeries With {.Title = "Pick", .Values = New ChartValues(Of Integer)})
            z1.Add(New ColumnSeries With {.Title = "Tire", .Values = New ChartValues(Of Integer)})
            z1.Add(New ColumnSeries With {.Title = "Jump", .Values = New ChartValues(Of Integer)})
            z1.Add(New ColumnSeries With {.Title = "Gas", .Values = New ChartValues(Of Integer)})
            s2.Add(New ColumnSeries With {.Title = "CDU", .Values = New ChartValues(Of Integer)})
            s2.Add(New ColumnSeries With {.Title = "Locksmith", .Values = New ChartValues(Of Integer)})
            s2.Add(New ColumnSeries With {.Title = "Pick", .Values = New ChartValues(Of Integer)})
            z2.Add(New ColumnSeries With {.Title = "Tire", .Values = New ChartValues(Of Integer)})
            z2.Add(New ColumnSeries With {.Title = "Jump", .Values = New ChartValues(Of Integer)})
            z2.Add(New ColumnSeries With {.Title = "Gas", .Values = New ChartValues(Of Integer)})

            ' r always equals r2 here, so current and y1_ items are paired by the same index.
            For r2 = 1 To Core__Counts.Count - 1
                r = r2
                nc.Add(Core__Counts.Item(r2).Title)
                ' Worked example: Complete 10 plus LS_Complete 4 gives 14, and the y1_ Complete 8
                ' plus LS_Complete 3 gives 11, so the bar shows 3. Values go negative when the y1_
                ' total is larger.
                s.Item(0).Values.Add((Core__Counts.Item(r2).LS_Complete + Core__Counts.Item(r2).Complete) - (y1_Core__Counts.Item(r).Complete + y1_Core__Counts.Item(r).LS_Complete))
                ' This bar merges four fields on each side: Cancel, LS_Cancel, GOA and LS_GOA.
                s.Item(1).Values.Add((Core__Counts.Item(r2).LS_Cancel + Core__Counts.Item(r2).Cancel + Core__Counts.Item(r2).LS_GOA + Core__Counts.Item(r2).GOA) - (y1_Core__Counts.Item(r).Cancel + y1_Core__Counts.Item(r).LS_Cancel + y1_Core__Counts.Item(r).GOA + y1_Core__Counts.Item(r).LS_GOA))
                s.Item(2).Values.Add((Core__Counts.Item(r2).LS_Quote + Core__Counts.Item(r2).Quote) - (y1_Core__Counts.Item(r).Quote + y1_Core__Counts.Item(r).LS_Quote))

                s1.Item(0).Values.Add((RC__Counts.Item(r2).LS_Complete + RC__Counts.Item(r2).Complete) - (y1_RC__Counts.Item(r).Complete + y1_RC__Counts.Item(r).LS_Complete))
                s1.Item(1).Values.Add((RC__Counts.Item(r2).LS_Cancel + RC__Counts.Item(r2).Cancel + RC__Counts.Item(r2).LS_GOA + RC__Counts.Item(r2).GOA) - (y1_RC__Counts.Item(r).Cancel + y1_RC__Counts.Item(r).LS_Cancel + y1_RC__Counts.Item(r).GOA + y1_RC__Counts.Item(r).LS_GOA))
                s1.Item(2).Values.Add((RC__Counts.Item(r2).LS_Quote + RC__Counts.Item(r2).Quote) - (y1_RC__Counts.Item(r).Quote + y1_RC__Counts.Item(r).LS_Quote))

                ' These series subtract one field each, with no LS_ field merged in.
                z.Item(0).Values.Add(RC__Counts.Item(r2).CDU - y1_RC__Counts.Item(r).CDU)
                z.Item(1).Values.Add(RC__Counts.Item(r2).LS - y1_RC__Counts.Item(r).LS)
                z.Item(2).Values.Add(RC__Counts.Item(r2).Pick - y1_RC__Counts.Item(r).Pick)

                z1.Item(0).Values.Add(RC__Counts.Item(r2).Tire - y1_RC__Counts.Item(r).Tire)
                z1.Item(1).Values.Add(RC__Counts.Item(r2).JS - y1_RC__Counts.Item(r).JS)
                z1.Item(2).Values.Add(RC__Counts.Item(r2).Gas - y1_RC__Counts.Item(r).Gas)

                s2.Item(0).Values.Add(Core__Counts.Item(r2).CDU - y1_Core__Counts.Item(r).CDU)
                s2.Item(1).Values.Add(Core__Counts.Item(r2).LS - y1_Core__Counts.Item(r).LS)
                s2.Item(2).Values.Add(Core__Counts.Item(r2).Pick - y1_Core__Counts.Item(r).Pick)

                z2.Item(0).Values.Add(Core__Counts.Item(r2).Tire - y1_Core__Counts.Item(r).Tire)
                z2.Item(1).Values.Add(Core__Counts.Item(r2).JS - y1_Core__Counts.Item(r).JS)
                z2.Item(2).Values.Add(Core__Counts.Item(r2).Gas - y1_Core__Counts.Item(r).Gas)

            Next
        Catch ex As Exception
            ' Execution continues after the message, so the charts are still drawn with the values
            ' added before the failure. Series filled earlier in that iteration may hold one more
            ' value than the rest.
            MsgBox("Call Stats 4: " & Err.Description)
        End Try



        ' Clearing series and axes first keeps repeated calls from stacking old series or extra
        ' axes on the charts.
        ccTA1.Series.Clear()
        ccTA2.Series.Clear()
        ccTA3.Series.Clear()
        ccTA1.AxisX.Clear()
        ccTA2.AxisX.Clear()
        ccTA3.AxisX.Clear()
        ' Each chart gets its own label array from ToArray.
        ccTA1.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})
        ccTA2.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})
        ccTA3.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})

        ccTP1.Series.Clear()
        ccTP2.Series.Clear()
        ccTP3.Series.Clear()
        ccTP1.AxisX.Clear()
        ccTP2.AxisX.Clear()
        ccTP3.AxisX.Clear()
        ccTP1.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})
        ccTP2.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})
        ccTP3.AxisX.Add(New Axis With {.Title = "", .Labels = nc.ToArray})

        ' ccTA1 to ccTA3 receive the RC__Counts Tire/Jump/Gas, the Core__Counts CDU/Locksmith/Pick
        ' and the Core__Counts Tire/Jump/Gas series. ccTP1 to ccTP3 receive the Core__Counts
        ' outcome, the RC__Counts outcome and the RC__Counts CDU/Locksmith/Pick series.
        ccTA1.Series.AddRange(z1.ToArray)
        ccTA2.Series.AddRange(s2.ToArray)
        ccTA3.Series.AddRange(z2.ToArray)
        ccTP1.Series.AddRange(s.ToArray)
        ccTP2.Series.AddRange(s1.ToArray)
        ccTP3.Series.AddRange(z.ToArray)

    End Sub

#End Region

End Class

' Charts report results fetched from the server as a line chart, with one line per distinct value
' of a chosen column and one x-axis point per returned period. On load the form subscribes to the
' shared WCF_Engine response event, fills the axis and line pickers from the visible report
' columns, and asks for data. Refresh__Data sends the request with a date range taken from the
' report frequency and the selected range option. Responses tagged with this form's page id are
' marshalled to the UI thread, deserialized into Pulled_Results and drawn by Refresh_Report.
' Picker changes redraw from the stored results without a new request.
Imports LiveCharts, LiveCharts.Wpf, LiveCharts.WinForms
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports
Imports WelroTra.PRIRELOR.Loggingx

Public Class frm_Report_Designer__Chart
    ''' <summary>
    ''' One returned period: its date becomes an x-axis label, and each dictionary in Cols is one
    ''' row mapping a column's SQL name to its value as text.
    ''' </summary>
    Private Class Report_Data__Load__Range__Result__Detail
        Public dt As Date
        Public Cols As List(Of Dictionary(Of String, String)) = New List(Of Dictionary(Of String, String))
    End Class

    Private Class VK
        Public Value As String
        Public Key As String
    End Class

    Private Report_Result As Newtonsoft.Json.Linq.JArray
    Private Selected_Chart As Designer.Chart__Detail
    Private Selected_Design As Designer.Report_Designer_Detail
    Private Selected_Sub As Designer.Sub__Detail

    Private Chart_Line As LiveCharts.WinForms.CartesianChart = Nothing
    Private xCol As Designer.Column__Detail = Nothing
    Private yCol As Designer.Column__Detail = Nothing
    Private lineCol As Designer.Column__Detail = Nothing

    ''' <summary>
    ''' Sent with every request and compared against each response's Page_ID, so only replies to
    ''' this form are handled.
    ''' </summary>
    Private my_page_id As Long = Get_Special_ID()
    Private FILE_TAG As String = "frm_Report_Designer__Chart"

    ''' <summary>
    ''' Period count for the Custom range option; it stays 0 until the user enters a nonzero number.
    ''' </summary>
    Private Interation_Count As Integer = 0

    ''' <summary>
    ''' Replaced as a whole on each response; the pickers redraw from whatever it holds last.
    ''' </summary>
    Private Pulled_Results As New List(Of Report_Data__Load__Range__Result__Detail)


    ''' <summary>
    ''' Only the chart type is kept from the caller's chart settings; a new Chart__Detail is made
    ''' around it.
    ''' </summary>
    Public Sub New(selectedDesign As Designer.Report_Designer_Detail, chartType As Designer.Chart__Detail.Chart_Types, selectedSub As Designer.Sub__Detail, reportResult As Newtonsoft.Json.Linq.JArray)
        InitializeComponent()

        Me.Selected_Design = selectedDesign
        Me.Selected_Sub = selectedSub
        Me.Report_Result = reportResult

        Me.Selected_Chart = New Designer.Chart__Detail
        Me.Selected_Chart.Chart_Type = chartType
    End Sub

    Private Sub frm_Report_Designer__Chart_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Add handler for all received responses from server
        AddHandler WCF_Engine.Req.Response, AddressOf Connection_Response

        cmbYAxies.Items.Add("Date")

        For Each itm As Designer.Column__Detail In Selected_Design.Report.Columns
            If itm.Hidden_Column = True Then
                Continue For
            End If
            cmbXAxies.Items.Add(itm.Title)
            cmbYAxies.Items.Add(itm.Title)
            cmbLines.Items.Add(itm.Title)

            ' The X picker defaults to the first visible Calculation column; if none exists it
            ' stays empty.
            If String.IsNullOrEmpty(cmbXAxies.Text) AndAlso itm.column_type = Designer.Column_Types.Calculation Then
                cmbXAxies.Text = itm.Title
            End If
        Next

        cmbYAxies.Text = "Date"

        ' The chart control exists only for the Line type.
        Select Case Selected_Chart.Chart_Type
            Case Designer.Chart__Detail.Chart_Types.Line
                Chart_Line = New LiveCharts.WinForms.CartesianChart()
                Me.Controls.Add(Chart_Line)
                Chart_Line.Dock = DockStyle.Fill
                Chart_Line.BringToFront()

                Chart_Line.LegendLocation = LegendLocation.Left
        End Select


        ' Refresh report data
        Refresh__Data()
    End Sub

    Private Sub Connection_Response(r As WCF_Engine.Request_Details)
        Try
            If r.Page_ID <> Me.my_page_id Then Return
            ' Invoke runs the action on the form's UI thread, because it enables controls and
            ' rebuilds the chart.
            Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection_Response__Action), r)
        Catch ex As Exception
            Logger.Record(ex, "Connection_Response", FILE_TAG, True)
        End Try
    End Sub
    Private Sub Connection_Response__Action(r As WCF_Engine.Request_Details)
        Try
            Select Case r.header
                Case 20600 'Receive report data with a from and to date
                    Decompile_Report(r.Results, True)
                    Refresh_Enable(True)
                Case 20610 'Receive report data with a from and to date
                    Decompile_Report(r.Results, False)
                    Refresh_Enable(True)
            End Select
        Catch ex As Exception
            Logger.Record(ex, "Connection_Response__Action", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the four range options while a request is out, so a second request can't be started
    ''' until the response re-enables them.
    ''' </summary>
    Private Sub Refresh_Enable(ByVal enable As Boolean)
        rbRange_LastYear.Enabled = enable
        rbRange_Custom.Enabled = enable
        rbRange_Current.Enabled = enable
        rbRange_Last4.Enabled = enable
    End Sub
    Private Sub Refresh__Data()
        Refresh_Enable(False)

        ' The start date is the beginning of the current period: midnight today, the week start
        ' from Weekly.get_Week, the first of the month, or the first of January.
        Dim startDate As Date = Now
        Select Case Selected_Design.Report.Report_Freq
            Case Designer.Report__Detail.Report_Frequencies.Daily
                startDate = Now
                startDate = New Date(startDate.Year, startDate.Month, startDate.Day, 0, 0, 0, 0)
            Case Designer.Report__Detail.Report_Frequencies.Weekly
                startDate = Weekly.get_Week(Now).Start_Date
            Case Designer.Report__Detail.Report_Frequencies.Monthly
                startDate = New Date(startDate.Year, startDate.Month, 1, 0, 0, 0, 0)
            Case Designer.Report__Detail.Report_Frequencies.Yearly
                startDate = New Date(startDate.Year, 1, 1, 0, 0, 0, 0)
            ' Any other frequency returns here without sending a request.
            Case Else
                Return
        End Select


        ' Each list ends in a comma, for example Calculation column A with data columns B and C
        ' gives "A," and "B,C,".
        Dim cols_Data_Retreive_F As String = ""
        Dim cols_Calculate_F As String = ""
        For Each ro As Designer.Column__Detail In Selected_Design.Report.Columns
            If ro.column_type = Designer.Column_Types.Calculation Then
                cols_Calculate_F &= ro.getSQLName() & ","
            Else
                cols_Data_Retreive_F &= ro.getSQLName() & ","
            End If
        Next

        ' Current sends the start date in both date slots, so only the current period is asked
        ' for.
        If rbRange_Current.Checked Then
            WCF_Engine.SendData(20610, WCF_Engine.Sections.Location_Settings, 0L, my_page_id,
               {SDT(startDate), cols_Calculate_F, cols_Data_Retreive_F, SDT(startDate)},
               {Selected_Design.AutoNum, Selected_Sub.Target_ID}, Nothing)
        ElseIf rbRange_Last4.Checked Or rbRange_Custom.Checked Then
            ' The earlier date steps back whole periods from the start date: Last 4 on a weekly
            ' report goes back 28 days, and on a monthly report back to the first of the month
            ' four months earlier.
            Dim periodCount As Integer
            If rbRange_Custom.Checked Then
                periodCount = Interation_Count
            Else
                periodCount = 4
            End If

            Dim periodDT As Date = Now
            Select Case Selected_Design.Report.Report_Freq
                Case Designer.Report__Detail.Report_Frequencies.Daily
                    periodDT = startDate.AddDays(-1 * periodCount)
                Case Designer.Report__Detail.Report_Frequencies.Weekly
                    periodDT = startDate.AddDays(7 * periodCount * -1)
                Case Designer.Report__Detail.Report_Frequencies.Monthly
                    periodDT = startDate.AddMonths(-1 * periodCount)
                Case Designer.Report__Detail.Report_Frequencies.Yearly
                    periodDT = startDate.AddYears(-1 * periodCount)
            End Select

            WCF_Engine.SendData(20610, WCF_Engine.Sections.Location_Settings, 0L, my_page_id,
               {SDT(startDate), cols_Calculate_F, cols_Data_Retreive_F, SDT(periodDT)},
               {Selected_Design.AutoNum, Selected_Sub.Target_ID}, Nothing)
        ElseIf rbRange_LastYear.Checked Then
            ' Last Year sends the start of the current period and the same point one year before.
            Dim priorYear As Date = startDate.AddYears(-1)
            WCF_Engine.SendData(20610, WCF_Engine.Sections.Location_Settings, 0L, my_page_id,
                {SDT(startDate), cols_Calculate_F, cols_Data_Retreive_F, SDT(priorYear)},
                {Selected_Design.AutoNum, Selected_Sub.Target_ID}, Nothing)
        Else
            ' With no range option checked nothing is sent, so the options are unlocked again at
            ' once.
            Refresh_Enable(True)
        End If
    End Sub

    Private Sub Decompile_Report(ByVal data As String, ByVal isSingle As Boolean)
        ' The JSON must be an array of objects with dt and Cols; a parse error goes to the
        ' caller's catch, and the chart is left as it was.
        Pulled_Results = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Report_Data__Load__Range__Result__Detail))(data)
        Refresh_Report()
    End Sub

    Private Sub Refresh_Report()
        If Pulled_Results.Count = 0 Then Return
        ' All three pickers must have a column before anything is drawn.
        If IsNothing(xCol) Or IsNothing(yCol) Or IsNothing(lineCol) Then Return

        Dim series_Lines As New List(Of LineSeries)
        Dim series_x As New List(Of String)
        Dim series_x_Basic As New List(Of String)

        Try


            Dim line_Title As String
            Dim line_Series As LineSeries

            Dim iter As Integer = 1
            ' iter is the 1-based position of the period, and each series should hold exactly iter
            ' values after that period.
            For Each report__Data As Report_Data__Load__Range__Result__Detail In Pulled_Results
                ' Add the row date to x asxie
                series_x.Add(report__Data.dt.ToShortDateString)


                For Each col As Dictionary(Of String, String) In report__Data.Cols
                    ' A row whose dictionary lacks the chosen column raises KeyNotFoundException.
                    ' That ends the build; the error is recorded and the chart is not redrawn.
                    Dim x_val As String = xCol.applyOutput(col.Item(xCol.getSQLName))

                    ' The line column's formatted value names the series; rows where it is blank
                    ' after trimming add no point.
                    line_Title = lineCol.applyOutput(col.Item(lineCol.getSQLName)).Trim

                    If String.IsNullOrEmpty(line_Title.Trim) Then GoTo next_col

                    ' On the first period every row starts a new series holding only its value.
                    If iter = 1 Then
                        ' First interation. Simply add
                        line_Series = New LiveCharts.Wpf.LineSeries
                        line_Series.Title = line_Title
                        line_Series.Values = New ChartValues(Of Decimal)
                        line_Series.Values.Add(Currency.Cleand(x_val))
                        series_Lines.Add(line_Series)
                    Else
                        ' Not first interation. See if line exists, if not create a new one
                        For Each subInspect As LineSeries In series_Lines
                            If subInspect.Title = line_Title Then
                                ' Pads with zeros for any periods the series skipped before adding
                                ' this one. Example: a series with a value only in period 1, met
                                ' again at iter 3, holds 1 value, so one zero is added and the new
                                ' value lands at index 2.
                                For intr As Integer = subInspect.Values.Count To iter - 2
                                    subInspect.Values.Add(0D)
                                Next
                                subInspect.Values.Add(Currency.Cleand(x_val))
                                GoTo next_col
                            End If
                        Next

                        line_Series = New LiveCharts.Wpf.LineSeries
                        line_Series.Title = line_Title
                        line_Series.Values = New ChartValues(Of Decimal)

                        ' A series first seen at period iter gets iter minus 1 leading zeros, so
                        ' its value lines up with that period's label.
                        For intr As Integer = 1 To iter - 1
                            line_Series.Values.Add(0D)
                        Next

                        line_Series.Values.Add(Currency.Cleand(x_val))
                        series_Lines.Add(line_Series)
                    End If

next_col:
                Next
                iter += 1
            Next


            ' Fill in missing series cells with nothing value. This is done so the cooresponding points can be implied
            iter = Pulled_Results.Count
            ' Series whose last value came before the final period are padded with zeros up to
            ' Pulled_Results.Count, so every line has one value per x label.
            For Each subInspect As LineSeries In series_Lines
                If subInspect.Values.Count <> iter Then
                    ' Value is missing. add zero'
                    For inter As Integer = subInspect.Values.Count To iter - 1
                        subInspect.Values.Add(0D)
                    Next
                End If
            Next
        Catch ex As Exception
            Logger.Record(ex, "Refresh_Report", FILE_TAG, False)
            Return
        End Try

        ' The old series and axis are removed before the new ones are added.
        Chart_Line.Series.Clear()
        Chart_Line.AxisX.Clear()

        Chart_Line.Series.AddRange(series_Lines.ToArray())
        Chart_Line.AxisX.Add(New Axis() With {.Title = "", .Labels = series_x.ToArray()})
        Chart_Line.Pan = PanningOptions.None
    End Sub

    ''' <summary>
    ''' The first column whose title matches the picker text is used.
    ''' </summary>
    Private Sub cmbXAxies_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbXAxies.SelectedIndexChanged
        For Each ro As Designer.Column__Detail In Selected_Design.Report.Columns
            If ro.Title = cmbXAxies.Text Then
                xCol = ro
                Exit For
            End If
        Next

        ' Only user changes redraw; a change made by code happens without the combo having focus,
        ' so the column is stored but nothing is redrawn.
        If sender.Focused <> False Then
            Refresh_Report()
        End If
    End Sub

    Private Sub cmbYAxies_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYAxies.SelectedIndexChanged
        If cmbYAxies.Text = "Date" Then
            ' "Date" is not a report column, so a bare column titled Date is made for it.
            yCol = New Designer.Column__Detail
            yCol.Title = "Date"
        Else
            For Each ro As Designer.Column__Detail In Selected_Design.Report.Columns
                If ro.Title = cmbYAxies.Text Then
                    yCol = ro
                    Exit For
                End If
            Next
        End If

        If sender.Focused <> False Then
            Refresh_Report()
        End If
    End Sub

    Private Sub cmbLines_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLines.SelectedIndexChanged
        For Each ro As Designer.Column__Detail In Selected_Design.Report.Columns
            If ro.Title = cmbLines.Text Then
                lineCol = ro
                Exit For
            End If
        Next

        If sender.Focused <> False Then
            Refresh_Report()
        End If
    End Sub

    ''' <summary>
    ''' Without this the shared engine would keep calling this form's handler after it closes.
    ''' </summary>
    Private Sub frm_Report_Designer__Chart_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    ''' <summary>
    ''' Handles all four range options; each checked change sends a new request.
    ''' </summary>
    Private Sub rbRange_Current_CheckedChanged(sender As Object, e As EventArgs) Handles rbRange_Current.CheckedChanged, rbRange_Last4.CheckedChanged, rbRange_Custom.CheckedChanged, rbRange_LastYear.CheckedChanged
        ' Switching options fires CheckedChanged on both the option being cleared and the one
        ' being set; the focus test keeps one request per user change.
        If sender.Focused = False Then Return

        If rbRange_Custom.Checked Then
            ' The number typed is passed through sInt; entering 6, for example, sets the count to
            ' 6 and the label to "Custom: 6".
            Dim val As Integer = sInt(InputBox("Enter how many interations", "Custom Interations", "4"))
            ' A result of 0 keeps the earlier count and sends no request.
            If val = 0 Then Return
            Interation_Count = val
            rbRange_Custom.Text = "Custom: " & val.ToString
        End If

        Refresh__Data()
    End Sub

    Private Sub rbRange_Last4_CheckedChanged(sender As Object, e As EventArgs) Handles rbRange_Last4.CheckedChanged
    End Sub
End Class

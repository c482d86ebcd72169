' Builds a per-location comparison report from a delimited text batch that a server request
' returns, and shows it three ways: a multi-series chart over reporting periods, a list with
' per-period and total rows, and six pie panels. A pull button sends request 2402 tagged with this
' form's page id. The response handler filters on that id, moves to the UI thread and hands the
' text to Setup_Data, which parses it into oAcc and Date_List and then draws the chart and list.
' The chart buttons, pie panels, selectors and printing all read that shared oAcc array, so they
' show whatever the last parse left there. A separate tax layout and an older account layout reuse
' the same list view.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop
Imports Janus.Windows
Imports WelroTra.PRIRELOR.WCF_Engine
Imports WelroTra.PRIRELOR
Imports System.Net.Mail
Imports WelroTra.PRIRELOR.Engine__ImportData


Public Class frm_Report__Account_Compare

    ''' <summary>
    ''' Holds the distinct period labels in the order first seen in the batch. Every chart uses them
    ''' as its x-axis, and a location's period is plotted at the index where its JDate matches one
    ''' of them.
    ''' </summary>
    Dim Date_List As New List(Of String)
    ''' <summary>
    ''' Tags outgoing requests so that Connection_Response can ignore responses meant for other
    ''' pages. It is fixed for the life of the form.
    ''' </summary>
    Dim my_page_id As Long = IDSS.Misc.Get_Special_ID
    ''' <summary>
    ''' Used only in the printed titles; nothing in this form assigns them.
    ''' </summary>
    Public dFrom As Date, dTo As Date
    ''' <summary>
    ''' Set True by Show_Tax_Report and False by Show_ReportOLD. It chooses the tax or account title
    ''' and layout when printing.
    ''' </summary>
    Dim oTax As Boolean = False


    Private Sub frm_Report__Account_Compare_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed

        ' Undoes the assignment made in Load, so frmR_AC no longer refers to this disposed form.
        frmR_AC = Nothing

    End Sub

    Private Sub frm_Report__Account_Compare_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Publishes this instance through frmR_AC; the Disposed handler resets it.
        frmR_AC = Me
        Me.Icon = My.Resources.icon_report
        ' Gives oAcc one grand-total slot before any data arrives. The chart, list and pie code
        ' call oAcc.GetUpperBound(0), so they loop zero times instead of failing on an unset
        ' array, for example when a panel paints before the first pull.
        ReDim oAcc(0)

        rf.Setup(Per.mod_Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0)

        ' Default grouping; the text of cmbDaily is sent with each pull request.
        cmbDaily.Text = "Weekly"

        ' Paired with RemoveHandler in FormClosing. AddressOf on the same method yields an equal
        ' delegate, so the removal detaches this exact subscription.
        AddHandler Req.Response, AddressOf Connection_Response

    End Sub

    Private Sub Connection_Response(r As IDSS.WCF_Engine.Request_Details)

        ' Responses for other page ids are dropped. Invoke runs the action on the thread that owns
        ' this form, whatever thread raised the event, and waits for it to finish, because the
        ' action updates controls.
        If r.Page_ID = my_page_id Then Me.Invoke(New Delegate__Response(AddressOf Connection_Response_Action), r)

    End Sub

    Private Sub Connection_Response_Action(r As Request_Details)

        ' Both header codes take the same path; the pull button sends 2402.
        Select Case r.header

            Case 2400, 2402
                Pull__Arrived(r.Results)

        End Select

    End Sub

    Private Sub frm_Report__CallStats_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Without this, a closed form would keep receiving responses through the handler added in
        ' Load.
        RemoveHandler Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub buttAccountNames_Click(sender As System.Object, e As System.EventArgs) Handles buttAccountNames.Click

    End Sub

    Private Sub buttTotal_2d_Click(sender As System.Object, e As System.EventArgs) Handles buttTotal_2d.Click
        ' Both club buttons redraw every series from oAcc; the 3D variant only changes the chart
        ' area style.
        Setup_Chart__Club()
    End Sub


    Private Sub buttTotal_3d_Click(sender As System.Object, e As System.EventArgs) Handles buttTotal_3d.Click
        Setup_Chart__Club(True)
    End Sub

    Private Sub buttQu_2d_Click(sender As System.Object, e As System.EventArgs) Handles buttQu_2d.Click

        Setup_Chart__Quotes()

    End Sub

    Private Sub buttQu_3d_Click(sender As System.Object, e As System.EventArgs) Handles buttQu_3d.Click

        Setup_Chart__Quotes(True)

    End Sub


    Private Sub buttGOA_2d_Click(sender As System.Object, e As System.EventArgs) Handles buttGOA_2d.Click

        Setup_Chart__CancelGOA()

    End Sub

    Private Sub buttGOA_3d_Click(sender As System.Object, e As System.EventArgs) Handles buttGOA_3d.Click

        Setup_Chart__CancelGOA(True)

    End Sub

    ''' <summary>
    ''' Shows a tax summary instead of the account comparison. sData is read field by field in a
    ''' fixed order: location name, non-taxed labor and parts, unassigned labor, parts and tax, then
    ''' labor, parts and tax for each named tax slot of that location. Every CutIt call takes the
    ''' next field, so the order and count of calls must match what the caller supplies.
    ''' </summary>
    Public Sub Show_Tax_Report(sData As String)

        ' Makes the print menu use the tax title and layout.
        oTax = True

        Dim t_loc As String = CutIt(sData, "<"), idx As Integer
        Dim li As ListViewItem
        ' Linear search from slot 1. When no name matches, the loop ends with idx one past the
        ' upper bound, which the check below treats as not found.
        For idx = 1 To mod_Location.Locs.Location.GetUpperBound(0)
            If mod_Location.Locs.Location(idx).Loc_Name = t_loc Then Exit For
        Next

        If idx > mod_Location.Locs.Location.GetUpperBound(0) Then
            MsgBox("Location for this report could not be found, Err", , "Tax Report")
            Exit Sub
        End If

        ' Columns are rebuilt on each call, so calling this twice doesn't duplicate them.
        lvList.Columns.Clear()
        lvList.Columns.Add("Tax Location", 100, HorizontalAlignment.Left)
        lvList.Columns.Add("Labor", 100, HorizontalAlignment.Center)
        lvList.Columns.Add("Parts", 100, HorizontalAlignment.Center)
        lvList.Columns.Add("Tax", 100, HorizontalAlignment.Center)


        ' Narrows the list and form to fit four 100-pixel columns plus a small margin.
        lvList.Width = 420
        Me.Width = 428


        lvList.Items.Clear()
        li = New ListViewItem("Non Taxed")
        ' Val turns a blank or non-numeric field into 0, so a missing amount shows as a zero
        ' currency value.
        li.SubItems.Add(Format(Val(CutIt(sData, "<")), "c"))
        li.SubItems.Add(Format(Val(CutIt(sData, "<")), "c"))
        li.SubItems.Add("-")
        lvList.Items.Add(li)


        ' Blank spacer row between the non-taxed row and the tax rows.
        lvList.Items.Add("")
        ' These three fields are consumed whether or not the row is shown. That keeps the read
        ' position aligned for the tax slots below.
        Dim labor As Double = CutIt(sData, "<"), parts As Double = CutIt(sData, "<"), tax As Double = CutIt(sData, "<")
        ' The row is skipped only when the three amounts sum to zero.
        If labor + parts + tax <> 0 Then

            li = New ListViewItem("Not Assigned")
            li.SubItems.Add(Format(labor, "c"))
            li.SubItems.Add(Format(parts, "c"))
            li.SubItems.Add(Format(tax, "c"))
            lvList.Items.Add(li)

        End If
        ' Tax slots 1 to 10 of the matched location are scanned. Only slots that have a name
        ' consume three fields from sData, so the data must carry values for named slots only, in
        ' slot order.
        For iTax As Double = 1 To 10
            If Locs.Location(idx).Tax_Name(iTax) <> "" Then
                li = New ListViewItem(Locs.Location(idx).Tax_Name(iTax))
                li.SubItems.Add(Format(Val(CutIt(sData, "<")), "c"))
                li.SubItems.Add(Format(Val(CutIt(sData, "<")), "c"))
                li.SubItems.Add(Format(Val(CutIt(sData, "<")), "c"))
                lvList.Items.Add(li)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Parses a batch into oAcc and Date_List, then rebuilds the selectors, chart and list. oAcc(0)
    ''' holds the grand total and slots 1..n hold one location each. Within a location every array
    ''' is indexed by period, with index 0 holding the sum over its periods. The batch has a
    ''' location part and a date part split by the first separator. Locations are split by their own
    ''' separator, and each location is its name followed by 19 fields per period.
    ''' </summary>
    Public Sub Setup_Data(sBatch As String)

        Try

            ' iAddNew starts at 0, so the grand total's arrays below get only slot 0.
            Dim iAddNew As Integer, iNULCount As Integer = 0
            ' Cleared so that labels from a previous pull don't mix with the new ones.
            Date_List.Clear()

            ' Drops every location from the previous pull. Only the grand total's Total(0) is
            ' accumulated later; its other arrays stay at zero.
            ReDim oAcc(0)
            With oAcc(0)
                .Location = "Grand Total"
                ReDim Preserve .CDU(iAddNew)
                ReDim Preserve .GOA(iAddNew)
                ReDim Preserve .Jump(iAddNew)
                ReDim Preserve .CDU(iAddNew)
                ReDim Preserve .LS(iAddNew)
                ReDim Preserve .Other(iAddNew)
                ReDim Preserve .Quote(iAddNew)
                ReDim Preserve .Tire(iAddNew)
                ReDim Preserve .Gas(iAddNew)
                ReDim Preserve .ATC_Total(iAddNew)
                ReDim Preserve .ATC_Count(iAddNew)
                ReDim Preserve .Complete(iAddNew)
                ReDim Preserve .Cancel(iAddNew)
                ReDim Preserve .Bat(iAddNew)
                ReDim Preserve .ATA_Total(iAddNew)
                ReDim Preserve .ATA_Count(iAddNew)
                ReDim Preserve .Pick(iAddNew)
                ReDim Preserve .Other_Task(iAddNew)
                ReDim Preserve .JDate(iAddNew)
                ReDim Preserve .Collected(iAddNew)
                ReDim Preserve .Total(iAddNew)

                ReDim Preserve .TotalPer(iAddNew)

            End With

            ' Count of location slots created so far; it is also shown in the error message if
            ' parsing fails.
            Dim iNew As Integer = 0

            Try
                ' Exit Try skips the parsing only, so the selectors, chart and list below are
                ' rebuilt from oAcc, which now holds only the grand total slot.
                If sBatch = "" Then MsgBox("No Data") : Exit Try

                Dim sHead As String, sDates As String
                ' The first Cut returns the location part and the second returns the date part.
                ' Each call reads from what the previous one left in sBatch.
                sHead = Cut(sBatch, "T#7&u")

                sDates = Cut(sBatch, "T#7&u")

                ' sBatch now holds only the location part for the loop further down.
                sBatch = sHead
                ' Each pass takes one label. Blanks are ignored and duplicates are kept once, so
                ' labels A, B, A, C give a Date_List of A, B, C.
                While sDates <> ""
                    sHead = Cut(sDates, "Ymcr")
                    If sHead <> "" Then
                        If Not Date_List.Contains(sHead) Then Date_List.Add(sHead)
                    End If
                End While


                ' One pass per location record. The slot is grown before its fields are read, so a
                ' record that fails partway still leaves a slot that the sort and list code below
                ' will use.
                While sBatch <> ""
                    sHead = Cut(sBatch, "D0h!")
                    iNew += 1
                    ReDim Preserve oAcc(iNew)

                    With oAcc(iNew)
                        ' The period index restarts for each location; slot 0 of every array is
                        ' reserved for this location's sums.
                        iAddNew = 0

                        .Location = CutIt(sHead, "<")

                        ' A record with only a name gets one-element arrays, so its totals are
                        ' zero and the later period loops run zero times.
                        If sHead = "" Then
                            iAddNew = 0
                            ReDim Preserve .GOA(iAddNew)
                            ReDim Preserve .Jump(iAddNew)
                            ReDim Preserve .CDU(iAddNew)
                            ReDim Preserve .LS(iAddNew)
                            ReDim Preserve .Other(iAddNew)
                            ReDim Preserve .Quote(iAddNew)
                            ReDim Preserve .Tire(iAddNew)
                            ReDim Preserve .Gas(iAddNew)
                            ReDim Preserve .ATC_Total(iAddNew)
                            ReDim Preserve .ATC_Count(iAddNew)
                            ReDim Preserve .Complete(iAddNew)
                            ReDim Preserve .Cancel(iAddNew)
                            ReDim Preserve .Bat(iAddNew)
                            ReDim Preserve .ATA_Total(iAddNew)
                            ReDim Preserve .ATA_Count(iAddNew)
                            ReDim Preserve .Pick(iAddNew)
                            ReDim Preserve .Other_Task(iAddNew)
                            ReDim Preserve .JDate(iAddNew)
                            ReDim Preserve .Collected(iAddNew)
                            ReDim Preserve .Total(iAddNew)

                            ReDim Preserve .TotalPer(iAddNew)

                        Else


                            ' Each pass reads one period of 19 fields. All arrays grow together to
                            ' the same upper bound, which later code relies on when it loops to
                            ' the bound of CDU or JDate and indexes the rest.
                            While sHead <> ""
                                iAddNew += 1
                                ReDim Preserve .GOA(iAddNew)
                                ReDim Preserve .Jump(iAddNew)
                                ReDim Preserve .CDU(iAddNew)
                                ReDim Preserve .LS(iAddNew)
                                ReDim Preserve .Other(iAddNew)
                                ReDim Preserve .Quote(iAddNew)
                                ReDim Preserve .Tire(iAddNew)
                                ReDim Preserve .Gas(iAddNew)
                                ReDim Preserve .ATC_Total(iAddNew)
                                ReDim Preserve .ATC_Count(iAddNew)
                                ReDim Preserve .Complete(iAddNew)
                                ReDim Preserve .Cancel(iAddNew)
                                ReDim Preserve .Bat(iAddNew)
                                ReDim Preserve .ATA_Total(iAddNew)
                                ReDim Preserve .ATA_Count(iAddNew)
                                ReDim Preserve .Pick(iAddNew)
                                ReDim Preserve .Other_Task(iAddNew)
                                ReDim Preserve .JDate(iAddNew)
                                ReDim Preserve .Collected(iAddNew)
                                ReDim Preserve .Total(iAddNew)

                                ReDim Preserve .TotalPer(iAddNew)


                                ' Fields are read in a fixed order: date label, then Bat, Cancel,
                                ' CDU, Complete, Gas, GOA, Jump, LS, Other, Other_Task, Pick,
                                ' Quote and Tire, then ATA count and total, ATC count and total,
                                ' and finally Collected. The batch must carry them in this order.
                                Dim i As Integer = iAddNew
                                .JDate(i) = CutIt(sHead, "<")
                                .Bat(i) = CutIt(sHead, "<")
                                .Cancel(i) = CutIt(sHead, "<")
                                .CDU(i) = CutIt(sHead, "<")
                                .Complete(i) = CutIt(sHead, "<")
                                .Gas(i) = CutIt(sHead, "<")
                                .GOA(i) = CutIt(sHead, "<")
                                .Jump(i) = CutIt(sHead, "<")
                                .LS(i) = CutIt(sHead, "<")
                                .Other(i) = CutIt(sHead, "<")

                                .Other_Task(i) = CutIt(sHead, "<")
                                .Pick(i) = CutIt(sHead, "<")
                                .Quote(i) = CutIt(sHead, "<")
                                .Tire(i) = CutIt(sHead, "<")

                                .ATA_Count(i) = CutIt(sHead, "<")
                                .ATA_Total(i) = CutIt(sHead, "<")
                                .ATC_Count(i) = CutIt(sHead, "<")
                                .ATC_Total(i) = CutIt(sHead, "<")

                                .Collected(i) = CutIt(sHead, "<")


                                ' Running sums across this location's periods go into slot 0. The
                                ' record's arrays start out new, so slot 0 begins at 0.
                                .Bat(0) += .Bat(i)
                                .Cancel(0) += .Cancel(i)

                                .CDU(0) += .CDU(i)

                                .Complete(0) += .Complete(i)

                                .Gas(0) += .Gas(i)
                                .GOA(0) += .GOA(i)
                                .Jump(0) += .Jump(i)
                                .LS(0) += .LS(i)
                                .Other(0) += .Other(i)

                                .Other_Task(0) += .Other_Task(i)
                                .Pick(0) += .Pick(i)
                                .Quote(0) += .Quote(i)
                                .Tire(0) += .Tire(i)

                                .ATA_Count(0) += .ATA_Count(i)
                                .ATA_Total(0) += .ATA_Total(i)
                                .ATC_Count(0) += .ATC_Count(i)
                                .ATC_Total(0) += .ATC_Total(i)

                                .Collected(0) += .Collected(i)

                                ' The period total counts only CDU, Bat, Gas, Jump, LS, Pick and
                                ' Tire; Quote, Complete, Cancel, GOA, Other and Other_Task are
                                ' left out. For CDU 2, Bat 1 and Tire 3 with the rest 0, Total(i)
                                ' is 6.
                                .Total(i) = .CDU(i) + .Bat(i) + .Gas(i) + .Jump(i) + .LS(i) + .Pick(i) + .Tire(i)

                            End While
                        End If


                        ' The location total is built from the slot-0 sums with the same seven
                        ' types. It is then added into the grand total, which becomes the
                        ' denominator of each location's percentage below.
                        .Total(0) = .CDU(0) + .Bat(0) + .Gas(0) + .Jump(0) + .LS(0) + .Pick(0) + .Tire(0)
                        oAcc(0).Total(0) += .Total(0)
                    End With

                End While


            Catch ex As Exception
                ' Reports the failure with the number of location slots made so far. Parsing stops
                ' at the failed record and later records are not read, but the method carries on
                ' and displays whatever was parsed.
                MsgBox(iNew & ", " & iNULCount & ", " & ex.Message)
            End Try

            Dim b_SORTER_Alpha As New SORTER_Alpha
            ' Sorts only slots 1 to n by location name, with the length taken from the upper
            ' bound, so the grand total stays in slot 0. With no locations the length is 0 and
            ' nothing moves.
            Array.Sort(oAcc, 1, oAcc.GetUpperBound(0), b_SORTER_Alpha)
            b_SORTER_Alpha = Nothing

            ' All six pie selectors get the same list: four fixed aggregate views, then each
            ' location name in sorted order. Redraw_Panel matches these exact strings.
            cmbP1.Items.Clear()
            cmbP2.Items.Clear()
            cmbP3.Items.Clear()
            cmbP4.Items.Clear()
            cmbP5.Items.Clear()
            cmbP6.Items.Clear()

            cmbP1.Items.Add("Total")
            cmbP2.Items.Add("Total")
            cmbP3.Items.Add("Total")
            cmbP4.Items.Add("Total")
            cmbP5.Items.Add("Total")
            cmbP6.Items.Add("Total")

            cmbP1.Items.Add("Total - CDU")
            cmbP2.Items.Add("Total - CDU")
            cmbP3.Items.Add("Total - CDU")
            cmbP4.Items.Add("Total - CDU")
            cmbP5.Items.Add("Total - CDU")
            cmbP6.Items.Add("Total - CDU")

            cmbP1.Items.Add("Total - Roadside")
            cmbP2.Items.Add("Total - Roadside")
            cmbP3.Items.Add("Total - Roadside")
            cmbP4.Items.Add("Total - Roadside")
            cmbP5.Items.Add("Total - Roadside")
            cmbP6.Items.Add("Total - Roadside")

            cmbP1.Items.Add("Total - Locksmith")
            cmbP2.Items.Add("Total - Locksmith")
            cmbP3.Items.Add("Total - Locksmith")
            cmbP4.Items.Add("Total - Locksmith")
            cmbP5.Items.Add("Total - Locksmith")
            cmbP6.Items.Add("Total - Locksmith")


            cmbAccounts.Items.Clear()
            ' The empty first entry matches no series, so choosing it highlights none.
            cmbAccounts.Items.Add("")
            For iMain = 1 To oAcc.GetUpperBound(0)
                cmbAccounts.Items.Add(oAcc(iMain).Location)

                cmbP1.Items.Add(oAcc(iMain).Location)
                cmbP2.Items.Add(oAcc(iMain).Location)
                cmbP3.Items.Add(oAcc(iMain).Location)
                cmbP4.Items.Add(oAcc(iMain).Location)
                cmbP5.Items.Add(oAcc(iMain).Location)
                cmbP6.Items.Add(oAcc(iMain).Location)

                ' Percentages are stored as text. A location's share is of the grand total, so 30
                ' of 120 gives 25.0%. Period shares are of the location total, so 6 of 30 gives
                ' 20.0%. When a location total is 0, only slot 0 is set and the period strings
                ' stay unset.
                If oAcc(iMain).Total(0) = 0 Then
                    oAcc(iMain).TotalPer(0) = "0%"
                Else
                    oAcc(iMain).TotalPer(0) = Format((oAcc(iMain).Total(0) / oAcc(0).Total(0)) * 100, "##0.0") & "%"
                    For idx = 1 To oAcc(iMain).CDU.GetUpperBound(0)
                        If oAcc(iMain).Total(idx) = 0 Then
                            oAcc(iMain).TotalPer(idx) = "0%"
                        Else
                            oAcc(iMain).TotalPer(idx) = Format((oAcc(iMain).Total(idx) / oAcc(iMain).Total(0)) * 100, "##0.0") & "%"
                        End If
                    Next
                End If

            Next

            ' Pre-selects up to the first three locations for panels 1 to 3, and fixed aggregates
            ' for panels 4 to 6.
            If oAcc.GetUpperBound(0) > 0 Then
                cmbP1.Text = oAcc(1).Location
                If oAcc.GetUpperBound(0) > 1 Then cmbP2.Text = oAcc(2).Location
                If oAcc.GetUpperBound(0) > 2 Then cmbP3.Text = oAcc(3).Location

            End If
            cmbP4.Text = "Total - CDU"
            cmbP5.Text = "Total - Roadside"
            cmbP6.Text = "Total"

            ' Each new pull redraws the chart as the club line chart, whichever chart button was
            ' last used.
            Setup_Chart__Club()

            Show_Report()

        Catch ex As Exception
            MsgBox(ex.Message & " ,,, " & ex.StackTrace)
        End Try

    End Sub


    ''' <summary>
    ''' Plots each location's period totals as one series over the Date_List labels. Periods whose
    ''' date label isn't in Date_List are skipped, and dates a location lacks plot as 0.
    ''' </summary>
    Private Sub Setup_Chart__Club(Optional o3d As Boolean = False)

        Dim i As Integer, t As Integer
        Dim iLabel As New List(Of String)
        For i = 0 To Date_List.Count - 1

            iLabel.Add(Date_List(i))

        Next


        ' One slot per label, shared by every series. It is zeroed for each location so that
        ' values from the previous location don't carry over.
        Dim iVal(Date_List.Count - 1) As Integer
        Chart1.Series.Clear()

        For iMain = 1 To oAcc.GetUpperBound(0)
            With oAcc(iMain)
                Dim tSerices = Chart1.Series.Add(.Location)
                tSerices.BorderWidth = 5
                For t = 0 To iVal.GetUpperBound(0)
                    iVal(t) = 0
                Next
                ' Finds the label's position by linear scan; when nothing matches, the loop leaves
                ' t equal to Date_List.Count. With labels A, B, C and JDate B, t is 1, so that
                ' period's total goes to the second point.
                For i = 1 To .JDate.GetUpperBound(0)
                    For t = 0 To Date_List.Count - 1
                        If Date_List(t) = .JDate(i) Then Exit For
                    Next
                    If t < Date_List.Count Then
                        iVal(t) = .Total(i)
                    End If

                Next

                ' Binds the labels as x values and the totals as y values; both lists have
                ' Date_List.Count entries.
                tSerices.Points.DataBindXY(iLabel, iVal)
                tSerices = Nothing
            End With
        Next

        If o3d = True Then

            ' Both branches use a line chart and differ only in the 3D flag. The chart type is set
            ' after the series exist, because Set_ChartType only changes series already in Chart1.
            Set_ChartType(DataVisualization.Charting.SeriesChartType.Line)
            Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = True
        Else
            Set_ChartType(DataVisualization.Charting.SeriesChartType.Line)
            Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = False
        End If

        ' Recomputes the axis ranges for the new data.
        Chart1.ResetAutoValues()


    End Sub

    ''' <summary>
    ''' Applies one chart type to every existing series; series added later keep their own type.
    ''' </summary>
    Private Sub Set_ChartType(t As DataVisualization.Charting.SeriesChartType)

        For Each s In Chart1.Series
            s.ChartType = t

        Next

    End Sub


    ''' <summary>
    ''' Plots, for each period, the quote count as a percentage of Complete plus Cancel plus GOA,
    ''' drawn as bars. For Quote 3 with Complete 10, Cancel 4 and GOA 1, the value is 20.0.
    ''' </summary>
    Private Sub Setup_Chart__Quotes(Optional o3d As Boolean = False)

        Dim i As Integer, t As Integer

        Dim iLabel As New List(Of String)
        For i = 0 To Date_List.Count - 1

            iLabel.Add(Date_List(i))

        Next


        Dim iVal(Date_List.Count - 1) As Integer
        Chart1.Series.Clear()

        For iMain = 1 To oAcc.GetUpperBound(0)
            With oAcc(iMain)
                Dim tSerices = Chart1.Series.Add(.Location)
                tSerices.BorderWidth = 5
                For t = 0 To iVal.GetUpperBound(0)
                    iVal(t) = 0
                Next

                For i = 1 To .JDate.GetUpperBound(0)
                    For t = 0 To Date_List.Count - 1
                        If Date_List(t) = .JDate(i) Then Exit For
                    Next
                    If t < Date_List.Count Then

                        ' The formatted value is parsed back and stored in an Integer array, so it
                        ' ends up as a whole number: 33.3 becomes 33.
                        iVal(t) = Val(Format((.Quote(i) / (.Complete(i) + .Cancel(i) + .GOA(i))) * 100, "##0.0"))

                    End If

                Next

                tSerices.Points.DataBindXY(iLabel, iVal)
                tSerices = Nothing
            End With
        Next

        If o3d = True Then

            Set_ChartType(DataVisualization.Charting.SeriesChartType.Bar)
            Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = True
        Else
            Set_ChartType(DataVisualization.Charting.SeriesChartType.Bar)
            Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = False
        End If


    End Sub
    ''' <summary>
    ''' Plots Cancel plus GOA per period for each location as line series. Any exception shows a
    ''' short message and leaves the chart as far as it got.
    ''' </summary>
    Private Sub Setup_Chart__CancelGOA(Optional o3d As Boolean = False)

        Try
            Dim i As Integer, t As Integer

            Dim iLabel As New List(Of String)
            For i = 0 To Date_List.Count - 1

                iLabel.Add(Date_List(i))

            Next


            Dim iVal(Date_List.Count - 1) As Integer
            Chart1.Series.Clear()

            For iMain = 1 To oAcc.GetUpperBound(0)
                With oAcc(iMain)
                    Dim tSerices = Chart1.Series.Add(.Location)
                    tSerices.BorderWidth = 5
                    For t = 0 To iVal.GetUpperBound(0)
                        iVal(t) = 0
                    Next

                    For i = 1 To .JDate.GetUpperBound(0)
                        For t = 0 To Date_List.Count - 1
                            If Date_List(t) = .JDate(i) Then Exit For
                        Next
                        If t < Date_List.Count Then

                            iVal(t) = .Cancel(i) + .GOA(i)

                        End If

                    Next

                    tSerices.Points.DataBindXY(iLabel, iVal)
                    tSerices = Nothing
                End With
            Next

            If o3d = True Then

                Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = True
                Set_ChartType(DataVisualization.Charting.SeriesChartType.Line)
            Else
                Chart1.ChartAreas.Item(0).Area3DStyle.Enable3D = False
                Set_ChartType(DataVisualization.Charting.SeriesChartType.Line)
            End If
        Catch ex As Exception
            MsgBox("err")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the list from oAcc. Each location gets a name row, then one row per period unless the
    ''' totals-only menu item is checked, then a Total row from slot 0 and a blank spacer. The
    ''' sub-item order is date, total, share, collected, average ATC and ATA minutes, quote
    ''' percentage, Complete, Cancel, GOA, Quote, CDU, Tire, Gas, Jump, Bat, Pick and LS.
    ''' </summary>
    Private Sub Show_Report()
        lvList.Items.Clear()

        For iMain = 1 To oAcc.GetUpperBound(0)
            With oAcc(iMain)
                lvList.Items.Add(.Location)

                If Not ShowOnlyTotalsToolStripMenuItem.Checked Then
                    ' Loops to the CDU bound and indexes the other arrays, relying on them all
                    ' having the same bound from Setup_Data.
                    For i = 1 To .CDU.GetUpperBound(0)

                        ' Periods with a blank date label are left out.
                        If .JDate(i).Trim <> "" Then


                            Dim li As New ListViewItem("")

                            li.SubItems.Add(.JDate(i))
                            li.SubItems.Add(.Total(i))
                            li.SubItems.Add(.TotalPer(i))
                            li.SubItems.Add(Format(.Collected(i), "c"))

                            ' Averages are the summed minutes divided by the summed count, so 90
                            ' over 6 shows 15.0 mins. The quote percentage uses the same ratio as
                            ' the quotes chart.
                            li.SubItems.Add(Format(.ATC_Total(i) / .ATC_Count(i), "##0.0") & " mins")
                            li.SubItems.Add(Format(.ATA_Total(i) / .ATA_Count(i), "##0.0") & " mins")
                            li.SubItems.Add(Format((.Quote(i) / (.Complete(i) + .Cancel(i) + .GOA(i))) * 100, "##0.0") & "%")

                            li.SubItems.Add(.Complete(i))
                            li.SubItems.Add(.Cancel(i))
                            li.SubItems.Add(.GOA(i))

                            li.SubItems.Add(.Quote(i))
                            li.SubItems.Add(.CDU(i))
                            li.SubItems.Add(.Tire(i))
                            li.SubItems.Add(.Gas(i))
                            li.SubItems.Add(.Jump(i))
                            li.SubItems.Add(.Bat(i))
                            li.SubItems.Add(.Pick(i))
                            li.SubItems.Add(.LS(i))


                            lvList.Items.Add(li)


                        End If



                    Next
                End If


                ' Slot 0 holds this location's sums, so the Total row shows sums over all periods.
                ' Its averages come from summed minutes and counts, not from averaging the period
                ' averages.
                Dim liT As New ListViewItem(""), i0 As Integer = 0

                liT.SubItems.Add("Total")
                liT.SubItems.Add(.Total(i0))
                liT.SubItems.Add(.TotalPer(i0))
                liT.SubItems.Add(Format(.Collected(i0), "c"))

                liT.SubItems.Add(Format(.ATC_Total(i0) / .ATC_Count(i0), "##0.0") & " mins")
                liT.SubItems.Add(Format(.ATA_Total(i0) / .ATA_Count(i0), "##0.0") & " mins")
                liT.SubItems.Add(Format((.Quote(i0) / (.Complete(i0) + .Cancel(i0) + .GOA(i0))) * 100, "##0.0") & "%")

                liT.SubItems.Add(.Complete(i0))
                liT.SubItems.Add(.Cancel(i0))
                liT.SubItems.Add(.GOA(i0))

                liT.SubItems.Add(.Quote(i0))
                liT.SubItems.Add(.CDU(i0))
                liT.SubItems.Add(.Tire(i0))
                liT.SubItems.Add(.Gas(i0))
                liT.SubItems.Add(.Jump(i0))
                liT.SubItems.Add(.Bat(i0))
                liT.SubItems.Add(.Pick(i0))
                liT.SubItems.Add(.LS(i0))

                lvList.Items.Add(liT)
                lvList.Items.Add("")

            End With
        Next

    End Sub


    ''' <summary>
    ''' One location's data as parallel arrays by period. All arrays share one upper bound; index 0
    ''' holds the sums across periods, and 1..n hold one period each in arrival order.
    ''' </summary>
    Private Structure strucAccReport

        Public Location As String
        Public JDate() As String
        Public Complete(), Cancel(), GOA() As Long
        Public Quote(), Other() As Long
        Public CDU(), Tire(), Gas(), Jump(), LS(), Bat(), Pick(), Other_Task() As Long
        Public ATC_Total(), ATC_Count(), ATA_Total(), ATA_Count() As Long
        Public Collected() As Double

        ''' <summary>
        ''' Seven-type job total per period; TotalPer holds the matching percentage text.
        ''' </summary>
        Public Total() As Long
        Public TotalPer() As String

    End Structure
    ''' <summary>
    ''' Slot 0 is the grand total; slots 1..n are locations, sorted by name after each parse.
    ''' </summary>
    Dim oAcc() As strucAccReport


    ''' <summary>
    ''' Orders records by Location using VB string comparison, which follows the file's Option
    ''' Compare setting. Equal names compare as 0, so duplicates can end up in either order.
    ''' </summary>
    Private Class SORTER_Alpha
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements System.Collections.IComparer.Compare
            If CType(x, strucAccReport).Location > CType(y, strucAccReport).Location Then
                Return 1
            ElseIf CType(x, strucAccReport).Location = CType(y, strucAccReport).Location Then
                Return 0
            Else
                Return -1
            End If
        End Function
    End Class

#Region "Old"


    ''' <summary>
    ''' Per-account figures for the older layout. For each job type it holds a count, a quote count,
    ''' a paid amount, ETA and ATA, and two minute strings, plus account totals.
    ''' </summary>
    Private Structure strucJobTypes
        Public CDU_Count As Integer, CDU_Q As Integer, CDU_Paid As Double

        Public CDU_ETA As Single, CDU_ATA As Single, CDU_Mins As String, CDU_AMins As String

        Public JS_Count As Integer, JS_Q As Integer, JS_Paid As Double

        Public JS_ETA As Single, JS_ATA As Single, JS_Mins As String, JS_AMins As String

        Public Gas_Count As Integer, Gas_Q As Integer, Gas_Paid As Double

        Public Gas_ETA As Single, Gas_ATA As Single, Gas_Mins As String, Gas_AMins As String


        Public Tire_Count As Integer, Tire_Q As Integer, Tire_Paid As Double

        Public Tire_ETA As Single, Tire_ATA As Single, Tire_Mins As String, Tire_AMins As String


        Public Bat_Count As Integer, Bat_Q As Integer, Bat_Paid As Double

        Public Bat_ETA As Single, Bat_ATA As Single, Bat_Mins As String, Bat_AMins As String


        Public LS_Count As Integer, LS_Q As Integer, LS_Paid As Double

        Public LS_ETA As Single, LS_ATA As Single, LS_Mins As String
        Public LS_AMins As String


        Public Pick_Count As Integer, Pick_Q As Integer, Pick_Paid As Double

        Public Pick_ETA As Single, Pick_ATA As Single, Pick_Mins As String, Pick_AMins As String


        Public MDuty_Count As Integer, MDuty_Q As Integer, MDuty_Paid As Double

        Public MDuty_ETA As Single, MDuty_ATA As Single, MDuty_Mins As String, MDuty_AMins As String

        Public T_ETA As Single, T_ATA As Single, Name As String
        Public lQTotal As Long, lTotal As Long, dTotal As Long, dATC As Double, dATC_Count As Integer

    End Structure
    Dim oAccOLD() As strucJobTypes

    ''' <summary>
    ''' Older account layout. The first field gives the account count and sizes oAccOLD, so slot 0
    ''' stays unused. Each account then takes a name, seven fields for each of eight job types in
    ''' the order CDU, Bat, Gas, JS, LS, Pick, MDuty, Tire, and two overall time fields. Every CutIt
    ''' takes the next field, so the data must match this order exactly.
    ''' </summary>
    Public Sub Show_ReportOLD(sData As String)

        lvList.Items.Clear()
        ' Marks the account layout for printing.
        oTax = False
        ReDim oAccOLD(Val(CutIt(sData, "<")))

        ' The count is read before this check, so sData is empty here when the data held only the
        ' count or nothing at all.
        If sData = "" Then MsgBox("No Data Found") : Exit Sub

        Dim i As Integer, li As ListViewItem, lQuotes As Long = 0

        For i = 1 To oAccOLD.GetUpperBound(0)
            With oAccOLD(i)
                .Name = CutIt(sData, "<")


                ' Within each type the fields are count, paid, ETA, ATA, quote count and the two
                ' minute strings.
                .CDU_Count = CutIt(sData, "<")
                .CDU_Paid = CutIt(sData, "<")
                .CDU_ETA = CutIt(sData, "<")
                .CDU_ATA = CutIt(sData, "<")
                .CDU_Q = CutIt(sData, "<")
                .CDU_Mins = CutIt(sData, "<")
                .CDU_AMins = CutIt(sData, "<")


                .Bat_Count = CutIt(sData, "<")
                .Bat_Paid = CutIt(sData, "<")
                .Bat_ETA = CutIt(sData, "<")
                .Bat_ATA = CutIt(sData, "<")
                .Bat_Q = CutIt(sData, "<")
                .Bat_Mins = CutIt(sData, "<")
                .Bat_AMins = CutIt(sData, "<")


                .Gas_Count = CutIt(sData, "<")
                .Gas_Paid = CutIt(sData, "<")
                .Gas_ETA = CutIt(sData, "<")
                .Gas_ATA = CutIt(sData, "<")
                .Gas_Q = CutIt(sData, "<")
                .Gas_Mins = CutIt(sData, "<")
                .Gas_AMins = CutIt(sData, "<")



                .JS_Count = CutIt(sData, "<")
                .JS_Paid = CutIt(sData, "<")
                .JS_ETA = CutIt(sData, "<")
                .JS_ATA = CutIt(sData, "<")
                .JS_Q = CutIt(sData, "<")
                .JS_Mins = CutIt(sData, "<")
                .JS_AMins = CutIt(sData, "<")


                .LS_Count = CutIt(sData, "<")
                .LS_Paid = CutIt(sData, "<")
                .LS_ETA = CutIt(sData, "<")
                .LS_ATA = CutIt(sData, "<")
                .LS_Q = CutIt(sData, "<")
                .LS_Mins = CutIt(sData, "<")
                .LS_AMins = CutIt(sData, "<")


                .Pick_Count = CutIt(sData, "<")
                .Pick_Paid = CutIt(sData, "<")
                .Pick_ETA = CutIt(sData, "<")
                .Pick_ATA = CutIt(sData, "<")
                .Pick_Q = CutIt(sData, "<")
                .Pick_Mins = CutIt(sData, "<")
                .Pick_AMins = CutIt(sData, "<")


                .MDuty_Count = CutIt(sData, "<")
                .MDuty_Paid = CutIt(sData, "<")
                .MDuty_ETA = CutIt(sData, "<")
                .MDuty_ATA = CutIt(sData, "<")
                .MDuty_Q = CutIt(sData, "<")
                .MDuty_Mins = CutIt(sData, "<")
                .MDuty_AMins = CutIt(sData, "<")


                .Tire_Count = CutIt(sData, "<")
                .Tire_Paid = CutIt(sData, "<")
                .Tire_ETA = CutIt(sData, "<")
                .Tire_ATA = CutIt(sData, "<")
                .Tire_Q = CutIt(sData, "<")
                .Tire_Mins = CutIt(sData, "<")
                .Tire_AMins = CutIt(sData, "<")

                .T_ETA = CutIt(sData, "<")
                .T_ATA = CutIt(sData, "<")

                ' Account totals over all eight types. lQuotes sums these job counts across
                ' accounts and is the denominator of each account's share in its Total row.
                .lTotal = .CDU_Count + .Bat_Count + .Gas_Count + .JS_Count + .LS_Count + .MDuty_Count + .Tire_Count + .Pick_Count
                .dTotal = .CDU_Paid + .Bat_Paid + .Gas_Paid + .JS_Paid + .LS_Paid + .MDuty_Paid + .Tire_Paid + .Pick_Paid
                .lQTotal = .CDU_Q + .Bat_Q + .Gas_Q + .JS_Q + .LS_Q + .MDuty_Q + .Tire_Q + .Pick_Q

                lQuotes += .lTotal

            End With
        Next


        ' Bold marks account name rows and underline marks account Total rows.
        Dim ff As New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Dim ffu As New Font("Microsoft Sans Serif", 8, FontStyle.Underline)


        cmbP1.Items.Clear()
        cmbP2.Items.Clear()
        cmbP3.Items.Clear()
        cmbP4.Items.Clear()
        cmbP5.Items.Clear()
        cmbP6.Items.Clear()

        cmbP1.Items.Add("Total")
        cmbP2.Items.Add("Total")
        cmbP3.Items.Add("Total")
        cmbP4.Items.Add("Total")
        cmbP5.Items.Add("Total")
        cmbP6.Items.Add("Total")

        cmbP1.Items.Add("Total - CDU")
        cmbP2.Items.Add("Total - CDU")
        cmbP3.Items.Add("Total - CDU")
        cmbP4.Items.Add("Total - CDU")
        cmbP5.Items.Add("Total - CDU")
        cmbP6.Items.Add("Total - CDU")

        cmbP1.Items.Add("Total - Roadside")
        cmbP2.Items.Add("Total - Roadside")
        cmbP3.Items.Add("Total - Roadside")
        cmbP4.Items.Add("Total - Roadside")
        cmbP5.Items.Add("Total - Roadside")
        cmbP6.Items.Add("Total - Roadside")

        cmbP1.Items.Add("Total - Locksmith")
        cmbP2.Items.Add("Total - Locksmith")
        cmbP3.Items.Add("Total - Locksmith")
        cmbP4.Items.Add("Total - Locksmith")
        cmbP5.Items.Add("Total - Locksmith")
        cmbP6.Items.Add("Total - Locksmith")

        For i = 1 To oAccOLD.GetUpperBound(0)

            With oAccOLD(i)

                cmbP1.Items.Add(.Name)
                cmbP2.Items.Add(.Name)
                cmbP3.Items.Add(.Name)
                cmbP4.Items.Add(.Name)
                cmbP5.Items.Add(.Name)
                cmbP6.Items.Add(.Name)


                li = New ListViewItem(.Name)
                li.Font = ff
                lvList.Items.Add(li)

                ' A type row appears only when its count is above zero. Its share is of the
                ' account's job count, so 5 of 20 shows 25.00%.
                If .CDU_Count > 0 Then

                    li = New ListViewItem("CDU")
                    li.SubItems.Add(.CDU_Count)
                    li.SubItems.Add(Format(Val(.CDU_Count / .lTotal) * 100, "0.00") & "%")
                    li.SubItems.Add(Format(.CDU_Paid, "c"))
                    li.SubItems.Add(.CDU_ETA & " mins")
                    li.SubItems.Add(.CDU_ATA & " mins")
                    li.SubItems.Add(.CDU_Q & " quotes")
                    li.SubItems.Add(.CDU_Mins)
                    li.SubItems.Add(.CDU_AMins)

                    lvList.Items.Add(li)

                End If
                If .Tire_Count > 0 Then
                    li = New ListViewItem("Tire")
                    li.SubItems.Add(.Tire_Count)
                    li.SubItems.Add(Format(Val(.Tire_Count / .lTotal) * 100, "0.00") & "%")
                    li.SubItems.Add(Format(.Tire_Paid, "c"))
                    li.SubItems.Add(.Tire_ETA & " mins")
                    li.SubItems.Add(.Tire_ATA & " mins")
                    li.SubItems.Add(.Tire_Q & " quotes")
                    li.SubItems.Add(.Tire_Mins)
                    li.SubItems.Add(.Tire_AMins)

                    lvList.Items.Add(li)
                End If
                If .JS_Count > 0 Then
                    li = New ListViewItem("JS")
                    li.SubItems.Add(.JS_Count)
                    li.SubItems.Add(Format(Val(.JS_Count / .lTotal) * 100, "0.00") & "%")
                    li.SubItems.Add(Format(.JS_Paid, "c"))
                    li.SubItems.Add(.JS_ETA & " mins")
                    li.SubItems.Add(.JS_ATA & " mins")
                    li.SubItems.Add(.JS_Q & " quotes")
                    li.SubItems.Add(.JS_Mins)
                    li.SubItems.Add(.JS_AMins)

                    lvList.Items.Add(li)
                End If
                If .Gas_Count > 0 Then
                    li = New ListViewItem("Gas")
                    li.SubItems.Add(.Gas_Count)
                    li.SubItems.Add(Format(Val(.Gas_Count / .lTotal) * 100, "0.00") & "%")

                    li.SubItems.Add(Format(.Gas_Paid, "c"))
                    li.SubItems.Add(.Gas_ETA & " mins")
                    li.SubItems.Add(.Gas_ATA & " mins")
                    li.SubItems.Add(.Gas_Q & " quotes")
                    li.SubItems.Add(.Gas_Mins)
                    li.SubItems.Add(.Gas_AMins)

                    lvList.Items.Add(li)

                End If
                If .LS_Count > 0 Then
                    li = New ListViewItem("LS")
                    li.SubItems.Add(.LS_Count)
                    li.SubItems.Add(Format(Val(.LS_Count / .lTotal) * 100, "0.00") & "%")
                    li.SubItems.Add(Format(.LS_Paid, "c"))
                    li.SubItems.Add(.LS_ETA & " mins")
                    li.SubItems.Add(.LS_ATA & " mins")
                    li.SubItems.Add(.LS_Q & " quotes")
                    li.SubItems.Add(.LS_Mins)
                    li.SubItems.Add(.LS_AMins)

                    lvList.Items.Add(li)
                End If

                If .Bat_Count > 0 Then
                    li = New ListViewItem("Bat")
                    li.SubItems.Add(.Bat_Count)
                    li.SubItems.Add(Format(Val(.Bat_Count / .lTotal) * 100, "0.00") & "%")

                    li.SubItems.Add(Format(.Bat_Paid, "c"))
                    li.SubItems.Add(.Bat_ETA & " mins")
                    li.SubItems.Add(.Bat_ATA & " mins")
                    li.SubItems.Add(.Bat_Q & " quotes")
                    li.SubItems.Add(.Bat_Mins)
                    li.SubItems.Add(.Bat_AMins)

                    lvList.Items.Add(li)
                End If
                If .MDuty_Count > 0 Then
                    li = New ListViewItem("MDuty")
                    li.SubItems.Add(.MDuty_Count)
                    li.SubItems.Add(Format(Val(.MDuty_Count / .lTotal) * 100, "0.00") & "%")

                    li.SubItems.Add(Format(.MDuty_Paid, "c"))
                    li.SubItems.Add(.MDuty_ETA & " mins")
                    li.SubItems.Add(.MDuty_ATA & " mins")
                    li.SubItems.Add(.MDuty_Q & " quotes")
                    li.SubItems.Add(.MDuty_Mins)
                    li.SubItems.Add(.MDuty_AMins)

                    lvList.Items.Add(li)
                End If

                ' Shows the account's share of all accounts' jobs, then 100 minus the quote share:
                ' lQTotal 5 of lTotal 20 shows 75%.
                If .lTotal > 0 Then
                    li = New ListViewItem("Total")
                    li.Font = ffu
                    li.SubItems.Add(.lTotal)
                    li.SubItems.Add(Format(Val(.lTotal / lQuotes) * 100, "0.00") & "%")

                    li.SubItems.Add(Format(.dTotal, "c"))
                    li.SubItems.Add(.T_ETA & " mins")
                    li.SubItems.Add(.T_ATA & " mins")
                    li.SubItems.Add(Format(100 - ((.lQTotal / .lTotal) * 100), "##0") & "%")
                    li.SubItems.Add("")
                    li.SubItems.Add("")

                    lvList.Items.Add(li)


                End If
                lvList.Items.Add("")

            End With

        Next


        ' Same default pie selections as Setup_Data, here using account names.
        If oAccOLD.GetUpperBound(0) > 0 Then
            cmbP1.Text = oAccOLD(1).Name
            If oAccOLD.GetUpperBound(0) > 1 Then cmbP2.Text = oAccOLD(2).Name
            If oAccOLD.GetUpperBound(0) > 2 Then cmbP3.Text = oAccOLD(3).Name

        End If
        cmbP4.Text = "Total - CDU"
        cmbP5.Text = "Total - Roadside"
        cmbP6.Text = "Total"

    End Sub

    ''' <summary>
    ''' Opens a visible Excel instance, writes the numbers 2 to 10 into A2:A10 and adds an exploded
    ''' pie chart from A2:A6, with x values from A2:A11. It then moves the chart onto the sheet and
    ''' positions it. Any COM failure shows a Printing message.
    ''' </summary>
    Private Sub Print_Account()

        Try

            Dim appExcel As New Excel.Application
            Dim appBook As Excel.Workbook = appExcel.Workbooks.Add()
            Dim wksheet As Excel.Worksheet
            Try

                ' Falls back to adding a worksheet when the new workbook has no first sheet to
                ' take.
                wksheet = CType(appBook.Worksheets.Item(1), Excel.Worksheet)
            Catch : wksheet = CType(appBook.Worksheets.Add, Excel.Worksheet) : End Try

            Dim range As Excel.Range

            Dim oCells As Excel.Range = wksheet.Cells


            appExcel.Visible = True

            Dim xChart As Excel.Chart = CType(appExcel.Charts.Add, _
                              Excel.Chart)


            range = wksheet.Range("A2", "A6")

            '' Fill rows of data with values
            For i As Integer = 2 To 10

                wksheet.Range("A" & i).Value = i


            Next i

            With xChart
                .ChartType = Excel.XlChartType.xlPieExploded
                .SetSourceData(Source:=range)

                ' Set the X values for the chart
                CType(.SeriesCollection(1), _
                Excel.Series).XValues = _
                wksheet.Range("A2", "A11")


                ' Set the chart Name
                .SeriesCollection(1).Name = "=""Series1"""

                ' Change the location of the Chart to the sheet
                .Location(Excel.XlChartLocation.xlLocationAsObject, _
                          wksheet.Name)

            End With

            ' Looks up the embedded chart by the name Excel gives it. If the name differs, Item
            ' throws and the outer Catch reports it.
            Dim shape1 As Excel.Shape = wksheet.Shapes.Item("Chart 1")

            With shape1
                ' Places the chart at row 10, column B, and sizes it to 300 by 300 points.
                .Top = wksheet.Rows.Item(10).Top
                .Left = wksheet.Columns.Item(2).Left

                ' Set the width, in points
                .Width = 300

                ' Set the height, in points
                .Height = 300
            End With
            appExcel.Visible = True

        Catch ex As Exception
            MsgBox("Printing: " & ex.Message)
        End Try
    End Sub


#End Region


    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        Dim prt As New cls_Print_Listview

        ' oTax picks the title and the layout arguments passed to Print_ListView.
        If oTax Then
            prt.Print_ListView(lvList, "Tax Report " & dFrom & " - " & dTo, "", False, 4, 0, False, -1)
        Else
            prt.Print_ListView(lvList, "Account Report " & dFrom & " - " & dTo, "", True, 0, 0, False, -1)
        End If

    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint, Panel2.Paint, Panel3.Paint, Panel4.Paint, Panel5.Paint, Panel6.Paint
        ' Handles all six panels. The sixth character of a name such as Panel3 is the panel
        ' number, so the controls must keep the Panel-plus-one-digit naming.
        Redraw_Panel(CType(CType(sender, Panel).Name.Substring(5, 1), Byte))
    End Sub

    ''' <summary>
    ''' Builds the labels, values and colours for one pie and passes them, with panel bNum, to
    ''' Create_Pie. The text of the matching selector chooses the data: the four aggregate views
    ''' give each location's share of a summed job count, and any other text is taken as a location
    ''' name and gives that location's job types. A number outside 1 to 6 falls back to panel 1.
    ''' </summary>
    Private Sub Redraw_Panel(bNum As Byte)

        Dim cC As New cls_Charts

        Dim oCtrl As Panel, sTitle As String


        Select Case bNum
            Case 1
                oCtrl = Panel1
                sTitle = cmbP1.Text
            Case 2
                oCtrl = Panel2
                sTitle = cmbP2.Text
            Case 3
                oCtrl = Panel3
                sTitle = cmbP3.Text

            Case 4
                oCtrl = Panel4
                sTitle = cmbP4.Text


            Case 5
                oCtrl = Panel5
                sTitle = cmbP5.Text
            Case 6
                oCtrl = Panel6
                sTitle = cmbP6.Text
            Case Else
                oCtrl = Panel1
                sTitle = cmbP1.Text
        End Select


        Dim sLoc As String() = Nothing, lCount As Single() = Nothing, colors As System.Drawing.Color() = Nothing

        ' The arrays follow oAcc's layout, so slot 0 is left unset and slots 1..n hold the
        ' locations. Shares are of the sum of location totals, so totals of 30 and 90 give 25.00
        ' and 75.00.
        If sTitle = "Total" Then

            ReDim sLoc(oAcc.GetUpperBound(0)), lCount(oAcc.GetUpperBound(0)), colors(oAcc.GetUpperBound(0))

            Dim lTotal As Long = 0

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                sLoc(i) = oAcc(i).Location
                lTotal += oAcc(i).Total(0)
            Next

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                lCount(i) = Format(Val((oAcc(i).Total(0) / lTotal)) * 100, "##0.00")

                ' Colours are random, so each repaint can recolour the slices.
                Randomize()
                colors(i) = Color.FromArgb(Rnd() * 255, Rnd() * 255, Rnd() * 255)
            Next
            cC.Create_Pie(oCtrl, sLoc, lCount, colors, 0)

        ElseIf sTitle = "Total - CDU" Then
            ReDim sLoc(oAcc.GetUpperBound(0)), lCount(oAcc.GetUpperBound(0)), colors(oAcc.GetUpperBound(0))

            Dim lTotal As Long = 0

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                sLoc(i) = oAcc(i).Location
                lTotal += oAcc(i).CDU(0)
            Next

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                lCount(i) = Format(Val((oAcc(i).CDU(0) / lTotal)) * 100, "##0.00")

                Randomize()
                colors(i) = Color.FromArgb(Rnd() * 255, Rnd() * 255, Rnd() * 255)
            Next
            cC.Create_Pie(oCtrl, sLoc, lCount, colors, 0)
        ElseIf sTitle = "Total - Roadside" Then
            ReDim sLoc(oAcc.GetUpperBound(0)), lCount(oAcc.GetUpperBound(0)), colors(oAcc.GetUpperBound(0))

            Dim lTotal As Long = 0

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                sLoc(i) = oAcc(i).Location
                ' Roadside here sums Tire, Gas, Jump, CDU and Bat from each location's slot 0.
                lTotal += oAcc(i).Tire(0) + oAcc(i).Gas(0) + oAcc(i).Jump(0) + oAcc(i).CDU(0) + oAcc(i).Bat(0)
            Next

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                lCount(i) = Format(Val(((oAcc(i).Tire(0) + oAcc(i).Gas(0) + oAcc(i).Jump(0) + oAcc(i).CDU(0) + oAcc(i).Bat(0)) / lTotal)) * 100, "##0.00")

                Randomize()
                colors(i) = Color.FromArgb(Rnd() * 255, Rnd() * 255, Rnd() * 255)
            Next
            cC.Create_Pie(oCtrl, sLoc, lCount, colors, 0)
        ElseIf sTitle = "Total - Locksmith" Then
            ReDim sLoc(oAcc.GetUpperBound(0)), lCount(oAcc.GetUpperBound(0)), colors(oAcc.GetUpperBound(0))

            Dim lTotal As Long = 0

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                sLoc(i) = oAcc(i).Location
                lTotal += oAcc(i).LS(0)
            Next

            For i As Integer = 1 To oAcc.GetUpperBound(0)
                lCount(i) = Format(Val((oAcc(i).LS(0) / lTotal)) * 100, "##0.00")

                Randomize()
                colors(i) = Color.FromArgb(Rnd() * 255, Rnd() * 255, Rnd() * 255)
            Next
            cC.Create_Pie(oCtrl, sLoc, lCount, colors, 0)
        Else

            ' Any selector text that isn't an aggregate view is matched against the location
            ' names.
            Dim x As Integer
            For x = 1 To oAcc.GetUpperBound(0)
                If oAcc(x).Location = sTitle Then
                    With oAcc(x)
                        ' xy counts slices, and slot 0 is again left unset. Each job type with a
                        ' positive sum adds one slice as its share of the location total, so CDU
                        ' 12 of 30 gives 40.00.
                        Dim xy As Byte = 0
                        ReDim sLoc(xy), lCount(xy), colors(xy)


                        If .CDU(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "CDU"
                            lCount(xy) = Format(Val((.CDU(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.Orange

                        End If
                        If .Tire(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "Tire"
                            lCount(xy) = Format(Val((.Tire(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.Black

                        End If
                        If .Jump(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "JS"
                            lCount(xy) = Format(Val((.Jump(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.DodgerBlue

                        End If
                        If .Gas(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "Gas"
                            lCount(xy) = Format(Val((.Gas(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.DarkGreen

                        End If
                        If .LS(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "LS"
                            lCount(xy) = Format(Val((.LS(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.BurlyWood

                        End If
                        If .Bat(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "Bat"
                            lCount(xy) = Format(Val((.Bat(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.Aquamarine

                        End If
                        If .Pick(0) > 0 Then
                            xy += 1
                            ReDim Preserve sLoc(xy), lCount(xy), colors(xy)

                            sLoc(xy) = "Pick"
                            lCount(xy) = Format(Val((.Pick(0) / .Total(0))) * 100, "##0.00")

                            colors(xy) = Color.Aquamarine

                        End If

                        ' Create_Pie isn't called when every type is zero.
                        If xy <> 0 Then cC.Create_Pie(oCtrl, sLoc, lCount, colors, 0)

                    End With
                End If
            Next


        End If

    End Sub

    Private Sub cmbP1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbP1.SelectedIndexChanged, cmbP2.SelectedIndexChanged, cmbP3.SelectedIndexChanged, cmbP4.SelectedIndexChanged, cmbP5.SelectedIndexChanged, cmbP6.SelectedIndexChanged
        ' The fifth character of a name such as cmbP3 is the panel number; the string is compared
        ' with the numeric cases below.
        Dim sName As String = CType(sender, ComboBox).Name.Substring(4, 1)


        Select Case sName

            Case 1
                ' Refresh repaints at once, which raises Paint and so runs Redraw_Panel for the
                ' new selection.
                Panel1.Refresh()
            Case 2
                Panel2.Refresh()
            Case 3
                Panel3.Refresh()
            Case 4
                Panel4.Refresh()
            Case 5
                Panel5.Refresh()
            Case 6
                Panel6.Refresh()
        End Select
    End Sub

    Private Sub buttExport_Click(sender As System.Object, e As System.EventArgs) Handles buttExport.Click
        ' Both this form and the reports form are minimized before the list is exported.
        Me.WindowState = FormWindowState.Minimized
        If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized
        Export_PHASEOUT.v2(lvList, "Account Compare", "", "")
    End Sub

    ''' <summary>
    ''' Both pull buttons share this handler. Both stay disabled until Pull__Finished re-enables
    ''' them after the response arrives.
    ''' </summary>
    Private Sub buttPullReport_Click(sender As System.Windows.Forms.Button, e As System.EventArgs) Handles buttPullConfirmed.Click, buttPullReport.Click


        ' When rf.is_Loc_Checked is False, a message is shown and nothing is sent.
        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", vbOKOnly, "Pull Report")
            Exit Sub
        End If

        buttPullReport.Enabled = False
        buttPullConfirmed.Enabled = False

        ' Compared before the caption changes. The flag is True when the clicked button's caption
        ' equals buttPullReport's, so once Pull__Finished has given the two buttons different
        ' captions, only buttPullReport sends True.
        Dim bForceUpdate As Boolean = IIf(buttPullReport.Text = sender.Text, True, False)
        sender.Text = "Please Wait.."

        buttPullReport.Refresh()

        ' Request 2402 carries the page id, so only this form handles the reply. The argument
        ' array carries values from rf, the grouping text, the force flag and the exclude
        ' checkbox.
        SendData(2402, Sections.Reporting, 0, my_page_id, {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, cmbDaily.Text, bForceUpdate, cbExclude_CC_Cash_Check.Checked}, {rf.getMA_ID}, Nothing)

    End Sub


    ''' <summary>
    ''' Runs on the UI thread through Connection_Response. It parses and displays the data first,
    ''' then restores the buttons.
    ''' </summary>
    Private Sub Pull__Arrived(data As String)

        Setup_Data(data)
        Pull__Finished()

    End Sub

    Private Sub Pull__Finished()

        ' Switches to the tab at index 1 once the data has been displayed.
        TabControl1.SelectTab(1)

        buttPullReport.Enabled = False
        buttPullReport.Enabled = True

        buttPullConfirmed.Enabled = True
        ' Captions are reset because the clicked button showed Please Wait. These captions are
        ' also what the force-update comparison uses on the next click.
        buttPullConfirmed.Text = "Pull Report Confirmed"

        buttPullReport.Text = "Pull Report Projected"

        Play_Sound(1)


    End Sub

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click

    End Sub

    Private Sub Chart1_MouseCaptureChanged(sender As Object, e As EventArgs) Handles Chart1.MouseCaptureChanged

    End Sub

    Private Sub Chart1_MouseDown(sender As Object, e As MouseEventArgs) Handles Chart1.MouseDown
        Try
            ' Putting the hit series' name into cmbAccounts highlights that series. A click that
            ' hits no series has no series to name, and the resulting exception is ignored.
            cmbAccounts.Text = Chart1.HitTest(e.X, e.Y).Series.Name
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Chart1_SelectionRangeChanged(sender As Object, e As CursorEventArgs) Handles Chart1.SelectionRangeChanged

    End Sub

    Private Sub Chart1_SelectionRangeChanging(sender As Object, e As CursorEventArgs) Handles Chart1.SelectionRangeChanging

    End Sub

    ''' <summary>
    ''' Widens the series named in cmbAccounts to 10 and sets all others back to the default 5. The
    ''' empty entry matches no series and so resets them all.
    ''' </summary>
    Private Sub cbAccounts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccounts.SelectedIndexChanged
        For Each sr In Chart1.Series

            If sr.Name = cmbAccounts.Text Then
                sr.BorderWidth = 10
            Else
                sr.BorderWidth = 5
            End If
        Next

    End Sub
End Class

' Lets a user edit the time bands (details) of the services attached to a location, and keeps a
' list view, a pie chart and an uncovered-minutes label in step with each edit. Shared form state
' links the handlers: Selected_Location, Selected_Services, Selected_Service (the service picked
' in ser_lvServices) and Selected_Detail (the band being edited). Picking a service in
' ser_lvServices sets Selected_Service, and Insert, Delete and the chart all work on that service.
' Trackbars and time pickers write start and end times into Selected_Detail and its list row, then
' repaint the chart and recount uncovered minutes. New services come from a list built by
' ser_Display and are added through ser_buttSAddService_Click, which can also copy the bands of
' the current service.
Imports System.Drawing.Drawing2D
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Location.Settings.Location__SideBar
Imports WelroTra.PRIRELOR.WCF_Engine

Partial Public Class frm_LocationN
    Inherits Form
#Region "Services"

    ''' <summary>
    ''' Maps the trackbar position to a time in half-hour steps, with 47 as midnight and each tick
    ''' lower being 30 minutes later.
    ''' </summary>
    Private Sub ser_tbTime_Start_Scroll(sender As Object, e As EventArgs) Handles ser_tbTime_Start.Scroll
        Dim dTime As New DateTime
        dTime = New DateTime(2000, 1, 1, 0, 0, 0)
        ' With Value 47 this adds -1440 minutes, giving 00:00 on the previous day. Value 1 gives
        ' 23:00 and Value 0 gives 23:30, so only the time of day is meaningful here.
        dTime = dTime.AddMinutes((-ser_tbTime_Start.Value * 30) - 30)
        ser_dtp_Start.Value = dTime
        ser_Refresh_Totals()

        'Update The time and change colors
        If Not IsNothing(Selected_Detail) Then
            ' The list row for a band is found by matching its first column (Text) to the band ID.
            ' SubItems(2) holds the start time and SubItems(3) the end time.
            Selected_Detail.Time_Start = ser_dtp_Start.Value
            For Each oItem As ListViewItem In ser_lvServiceDetail.Items
                If CLng(oItem.Text) = Selected_Detail.ID Then
                    oItem.SubItems(2).Text = Selected_Detail.Time_Start.ToShortTimeString
                    Exit For
                End If
            Next
            Change_Made()
            ser_Refresh_TimeGapCheck()
            ser_pChart.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Turns an hour and a 0-or-30 minute into a trackbar tick, the inverse of the scroll handlers:
    ''' tick = 47 - 2*hour, less one for :30. For example, 9:30 gives 47 - 18 - 1 = 28. An hour
    ''' outside 0 to 23 leaves the result at 0, or -1 when the minute is 30.
    ''' </summary>
    Private Function ser_scroll_Tick(iHour As Integer, iMin As Integer) As Integer
        ser_scroll_Tick = 0
        Select Case iHour
            Case 0
                ser_scroll_Tick = 47
            Case 1
                ser_scroll_Tick = 45
            Case 2
                ser_scroll_Tick = 43
            Case 3
                ser_scroll_Tick = 41
            Case 4
                ser_scroll_Tick = 39
            Case 5
                ser_scroll_Tick = 37
            Case 6
                ser_scroll_Tick = 35
            Case 7
                ser_scroll_Tick = 33
            Case 8
                ser_scroll_Tick = 31
            Case 9
                ser_scroll_Tick = 29
            Case 10
                ser_scroll_Tick = 27
            Case 11
                ser_scroll_Tick = 25
            Case 12
                ser_scroll_Tick = 23
            Case 13
                ser_scroll_Tick = 21
            Case 14
                ser_scroll_Tick = 19
            Case 15
                ser_scroll_Tick = 17
            Case 16
                ser_scroll_Tick = 15
            Case 17
                ser_scroll_Tick = 13
            Case 18
                ser_scroll_Tick = 11
            Case 19
                ser_scroll_Tick = 9
            Case 20
                ser_scroll_Tick = 7
            Case 21
                ser_scroll_Tick = 5
            Case 22
                ser_scroll_Tick = 3
            Case 23
                ser_scroll_Tick = 1
        End Select
        ' Any minute other than 30 counts as the whole hour here, and callers pass only 0 or 30.
        If iMin = 30 Then ser_scroll_Tick -= 1
    End Function

    ''' <summary>
    ''' Same as the start handler, but for the end time, and it updates list column 3.
    ''' </summary>
    Private Sub ser_tbTime_End_Scroll(sender As Object, e As EventArgs) Handles ser_tbTime_End.Scroll
        Dim dTime As New DateTime
        dTime = New DateTime(2000, 1, 1, 0, 0, 0)
        dTime = dTime.AddMinutes((-ser_tbTime_End.Value * 30) - 30)
        ser_dtp_End.Value = dTime
        ser_Refresh_Totals()

        'Update The time and change colors
        If Not IsNothing(Selected_Detail) Then
            Selected_Detail.Time_End = ser_dtp_End.Value
            For Each oItem As ListViewItem In ser_lvServiceDetail.Items
                If sLong(oItem.Text) = Selected_Detail.ID Then
                    oItem.SubItems(3).Text = Selected_Detail.Time_End.ToShortTimeString
                    Exit For
                End If
            Next
            ser_pChart.Refresh()
            ser_Refresh_TimeGapCheck()
            Change_Made()
        End If
    End Sub


    ''' <summary>
    ''' The Focused check makes this react only to the user's own edits. When the scroll handler
    ''' sets ser_dtp_Start.Value, the trackbar has focus, so this handler does not write back into
    ''' the trackbar.
    ''' </summary>
    Private Sub ser_dtp_Start_ValueChanged(sender As Object, e As EventArgs) Handles ser_dtp_Start.ValueChanged
        If Not IsNothing(Selected_Detail) AndAlso ser_dtp_Start.Focused Then
            Selected_Detail.Time_Start = ser_dtp_Start.Value
            For Each oitem As ListViewItem In ser_lvServiceDetail.Items
                If sLong(oitem.Text) = Selected_Detail.ID Then
                    oitem.SubItems(2).Text = Selected_Detail.Time_Start.ToShortTimeString
                    Exit For
                End If
            Next
            ' Any nonzero minute is sent as 30, so 9:15 places the slider at the 9:30 tick (28).
            ' Setting Value in code does not raise the Scroll event, so the slider move does not
            ' loop back.
            ser_tbTime_Start.Value = ser_scroll_Tick(ser_dtp_Start.Value.Hour, IIf(ser_dtp_Start.Value.Minute = 0, 0, 30))
            ser_pChart.Refresh()
            ser_Refresh_TimeGapCheck()
            Change_Made()
        End If
    End Sub

    ''' <summary>
    ''' Counts the minutes of the day that no titled band of Selected_Service covers and shows the
    ''' count in ser_lblMissing. When there is no service or it has no bands, the label keeps its
    ''' previous text.
    ''' </summary>
    Private Sub ser_Refresh_TimeGapCheck()

        'Update the Time Check in the display
        If Not IsNothing(Selected_Service) AndAlso Selected_Service.Detail_List.Count <> 0 Then
            Dim iMissing As Integer = 0
            Dim lDay As DateTime = DateAndTime.Now
            lDay = CDate(lDay.Date & " 00:00:00")
            ' lDay is moved forward before each test, so the minutes checked run from 00:01 to the
            ' next midnight, 1440 in all, and iMissing can reach at most 1440.
            Do While lDay.Date = DateAndTime.Now.Date
                lDay = lDay.AddMinutes(1)
                ' For each minute, the first titled band for which Time_Within holds marks it
                ' covered and ends the inner search, and a minute no band covers adds one, so
                ' overlapping bands count a minute once. Untitled bands are skipped.
                Dim bCovered As Boolean = False
                For Each oSD In Selected_Service.Detail_List
                    If oSD.Title <> "" Then
                        ' A titled band whose start equals its end counts as a full day. The count
                        ' is forced to 0 and the whole minute scan ends, so the label reads "All
                        ' time is covered".
                        If oSD.Time_Start = oSD.Time_End Then
                            iMissing = 0
                            Exit Do
                        ElseIf Time_Within(lDay, oSD.Time_Start, oSD.Time_End, 0) Then
                            bCovered = True
                            Exit For
                        End If
                    End If
                Next
                If Not bCovered Then iMissing += 1
            Loop
            If iMissing = 0 Then
                ser_lblMissing.Text = "All time is covered"
                ser_lblMissing.ForeColor = Color.Black
            Else
                ser_lblMissing.Text = iMissing & " mins left uncovered!"
                ser_lblMissing.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of ser_dtp_Start_ValueChanged for the end time. The Focused guard keeps the scroll
    ''' handler's assignment from re-entering here.
    ''' </summary>
    Private Sub ser_dtp_End_ValueChanged(sender As Object, e As EventArgs) Handles ser_dtp_End.ValueChanged
        If ser_dtp_End.Focused AndAlso Not IsNothing(Selected_Detail) Then
            Selected_Detail.Time_End = ser_dtp_End.Value
            For Each oitem As ListViewItem In ser_lvServiceDetail.Items
                If sLong(oitem.Text) = Selected_Detail.ID Then
                    oitem.SubItems(3).Text = Selected_Detail.Time_End.ToShortTimeString
                    Exit For
                End If
            Next
            ser_tbTime_End.Value = ser_scroll_Tick(ser_dtp_End.Value.Hour, IIf(ser_dtp_End.Value.Minute = 0, 0, 30))
            ser_pChart.Refresh()
            ser_Refresh_TimeGapCheck()
            Change_Made()
        End If
    End Sub


    ''' <summary>
    ''' Shows the length of the picker range as hours and minutes. For example, 9:00 to 17:30 gives
    ''' 510, which shows as "8 hours 30 mins". 60 gives "1 hour", and 45 gives "45 mins".
    ''' </summary>
    Private Sub ser_Refresh_Totals()
        Dim lTotal As Integer = ser_Get_Range(ser_dtp_Start.Value, ser_dtp_End.Value)
        Dim iHrs As Integer
        Dim iMins As Integer

        If lTotal > 59 Then
            ' Fix drops the fraction, so 510 / 60 = 8.5 becomes 8 hours, leaving 30 minutes.
            iHrs = Fix(lTotal / 60)
            iMins = lTotal - (iHrs * 60)
            ser_lblDifference.Text = iHrs & IIf(iHrs = 1, " hour", " hours")
            If iMins > 0 Then
                ser_lblDifference.Text &= " " & iMins & IIf(iMins = 1, " min", " mins")
            End If
        Else
            ser_lblDifference.Text = lTotal & " mins"
        End If
    End Sub

    ''' <summary>
    ''' Returns the minutes from start to end as a time of day on one clock. A start that equals the
    ''' end counts as 1440 (a full day), and an end before the start wraps past midnight.
    ''' </summary>
    Private Function ser_Get_Range(oStart As DateTime, oEnd As DateTime) As Single
        If oStart.Date <> oEnd.Date Then
            Try
                ' Moves the start onto the end's date and keeps its time, so dates carried over
                ' from stored data do not add whole days to the difference.
                oStart = CDate(oEnd.ToShortDateString & " " & oStart.ToLongTimeString)
            Catch ex As Exception
                MessageBox.Show("Error setting up dates, " & ex.Message)
            End Try
        End If
        If oEnd = oStart Then
            Return 1440
        ElseIf oEnd < oStart Then
            ' For example, 22:00 to 02:00 moves the end to the next day, giving 240 minutes.
            oEnd = oEnd.AddDays(1)
        End If
        Return DateDiff(DateInterval.Minute, oStart, oEnd)
    End Function

    ''' <summary>
    ''' Tells whether a time of day lies inside a start-to-end band, with both ends included. The
    ''' start and the checked time are first placed on the end's date.
    ''' </summary>
    Private Function ser_In_Range(oStart As DateTime, oEnd As DateTime, oCheck As DateTime) As Boolean
        ser_In_Range = False
        ' A DateTime cannot be Nothing, so only its time part matters after this string rebuild
        ' onto oEnd's date.
        oCheck = oEnd.Date & " " & oCheck.ToLongTimeString
        If oStart.Date <> oEnd.Date Then
            oStart = oEnd.Date & " " & oStart.ToLongTimeString
        End If
        If oEnd = oStart Then
            Return True
        ElseIf oEnd < oStart Then
            ' For example, a 22:00 to 02:00 band with a check at 23:00 tests 23:00 against 22:00
            ' and 02:00 on the next day, giving True.
            oEnd = oEnd.AddDays(1)
        End If
        If oCheck >= oStart AndAlso oCheck <= oEnd Then Return True
    End Function

    ''' <summary>
    ''' Draws the service's bands as a 24-hour pie on the panel, with a legend of titles, share of
    ''' the day and full charge. Each minute of the day is first given to one band, or to the "Not
    ''' Set" slot.
    ''' </summary>
    Private Sub ser_pChart_Paint(sender As Object, e As PaintEventArgs) Handles ser_pChart.Paint
        Dim lPercent() As Integer
        Dim oArray() As TC_Service__Detail
        Dim iLoop As Integer

        If Not IsNothing(Selected_Service) AndAlso Selected_Service.Detail_List.Count <> 0 Then
            Try
                oArray = Selected_Service.Detail_List.ToArray
                If oArray Is Nothing Then Exit Sub

                ser_pPie.Refresh()

                ' One slot per band plus one extra slot at the end for minutes that no band
                ' claims.
                ReDim lPercent(0 To oArray.GetUpperBound(0) + 1)

                'work out the percentage
                Dim lDay As New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
                While lDay.Date = Now.Date
                    lDay = lDay.AddMinutes(1)
                    ' Bands are tested from index 0 and the first match wins. The last slot of
                    ' lPercent gathers the minutes that no titled band claims, and it is shown as
                    ' "Not Set".
                    For iLoop = 0 To oArray.GetUpperBound(0)
                        If oArray(iLoop).Title <> "" Then
                            ' Unlike the gap check, a full-day band (start equals end) here just
                            ' claims the minute, so every later band gets nothing once such a band
                            ' is reached.
                            If (oArray(iLoop).Time_Start = oArray(iLoop).Time_End) OrElse (Time_Within(lDay, oArray(iLoop).Time_Start, oArray(iLoop).Time_End, 0)) Then
                                Exit For
                            End If
                        End If
                    Next
                    ' When the For runs out without Exit For, iLoop is one past the upper bound,
                    ' so that minute goes to the last slot.
                    lPercent(iLoop) += 1
                End While

                'Invalid Data do not resize the Image. It was causing the GDI+ object error.
                If lPercent.GetUpperBound(0) = 0 Then Exit Sub

                Dim lRatio() As Single
                Dim lPercentTotaled() As String

                ReDim lRatio(0 To oArray.GetUpperBound(0) + 1)
                ReDim lPercentTotaled(0 To oArray.GetUpperBound(0) + 1)

                For iLoop = 0 To oArray.GetUpperBound(0) + 1
                    If iLoop > oArray.GetUpperBound(0) Then
                        ' A share is slot minutes out of 1440. For example, 360 minutes gives 25,
                        ' shown as "25%", and the charge is shown in the current culture's
                        ' currency format.
                        lPercentTotaled(iLoop) = "Not Set " & Format((lPercent(iLoop) / (60 * 24)) * 100, "#00") & "%"
                    Else
                        lPercentTotaled(iLoop) = oArray(iLoop).Title & " " & Format((lPercent(iLoop) / (60 * 24)) * 100, "#00") & "%   - " & String.Format("{0:c}", oArray(iLoop).Charge_Full)
                    End If
                    ' Minutes turned into degrees, so 360 minutes gives 90 degrees.
                    lRatio(iLoop) = (lPercent(iLoop) / (60 * 24)) * 360
                Next

                'Get Control to draw on
                Dim pForDraw As Panel = CType(sender, Panel)
                Dim iDiameterPixels As Single = 140
                Dim oDraw As Graphics = pForDraw.CreateGraphics()
                Dim oPen As New Pen(Color.Black, 1)
                Dim oText As New Font("arial", 10, FontStyle.Bold, GraphicsUnit.Pixel)
                Dim oText2 As New Font("arial", 12, FontStyle.Bold, GraphicsUnit.Pixel)
                Dim oBrush As LinearGradientBrush
                Dim iStart As Single = 360

                'Draw the pie
                Dim iColor As Integer = 0
                ' iColor counts only titled bands, starting at 1 and going back to 0 after 20, and
                ' the same number picks both the colour and the legend row.
                For iLoop = 0 To oArray.GetUpperBound(0)
                    If oArray(iLoop).Title <> "" Then
                        iColor += 1
                        If iColor = 21 Then iColor = 0
                        Dim oColor As Color = ser_oColor(iColor)
                        ' A band with a shutdown message is always drawn red, whatever its place
                        ' in the colour list.
                        If oArray(iLoop).Shutdown_Message <> "" Then oColor = Color.Red
                        ' GDI+ angles run clockwise from 3 o'clock, so adding 90 puts midnight at
                        ' the bottom. 1440 minutes / 4 = 360 degrees, so noon (720) maps to 270
                        ' (top) and 18:00 maps to 360 (right), which matches the clock labels
                        ' drawn below.
                        iStart = ((oArray(iLoop).Time_Start.Hour * 60) + oArray(iLoop).Time_Start.Minute) / 4 + 90
                        ' The sweep uses the same scale of 4 minutes per degree. An 8-hour band
                        ' sweeps 120 degrees, and a band with equal start and end sweeps the full
                        ' 360.
                        Dim lResult As Single = ser_Get_Range(oArray(iLoop).Time_Start, oArray(iLoop).Time_End) / 4

                        oBrush = New LinearGradientBrush(New RectangleF(30, 10, iDiameterPixels, iDiameterPixels), Color.AliceBlue, oColor, LinearGradientMode.Vertical)
                        oDraw.FillPie(oBrush, 30, 10, iDiameterPixels, iDiameterPixels, iStart, lResult)
                        oDraw.DrawPie(oPen, 30, 10, iDiameterPixels, iDiameterPixels, iStart, lResult)
                        oBrush.Dispose()

                        'Draw the color box
                        oBrush = New LinearGradientBrush(New RectangleF(10, 10, iDiameterPixels, iDiameterPixels), Color.AliceBlue, oColor, LinearGradientMode.Vertical)
                        ' Legend rows sit 20 pixels apart below the pie, starting at y = 140 + 20
                        ' * iColor, so the first titled band sits at 160.
                        oDraw.FillRectangle(oBrush, 10, iDiameterPixels + (20 * iColor), 20, 20)
                        oDraw.DrawString(lPercentTotaled(iLoop), oText2, Brushes.Black, 42, iDiameterPixels + (20 * iColor) + 2)
                        oBrush.Dispose()
                    End If
                Next iLoop
                ' The hour labels are placed by hand to match the angle mapping above, in the
                ' 140-pixel circle drawn at (30, 10).
                oDraw.DrawString("noon", oText, Brushes.Black, 88, 10)
                oDraw.DrawString("midnight", oText, Brushes.Black, 78, 134)
                oDraw.DrawString("3pm", oText, Brushes.Black, 130, 30)
                oDraw.DrawString("6pm", oText, Brushes.Black, 146, 72)
                oDraw.DrawString("9pm", oText, Brushes.Black, 130, 116)
                oDraw.DrawString("3am", oText, Brushes.Black, 46, 116)
                oDraw.DrawString("6am", oText, Brushes.Black, 32, 72)
                oDraw.DrawString("9am", oText, Brushes.Black, 46, 32)
                oText.Dispose()
                oText2.Dispose()
                oPen.Dispose()
                oDraw.Dispose()
            Catch ex As Exception
                Loggingx.Logger.Record(ex, "ser_pChart:Paint", FILE_TAG, True)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Builds a new band from the form fields, adds it to Selected_Service, and gives it a list
    ''' row, a chart repaint and a gap recount. A service must be selected and a title entered
    ''' first.
    ''' </summary>
    Private Sub ser_buttInsert_Click(sender As Object, e As EventArgs) Handles ser_buttInsert.Click
        If IsNothing(Selected_Location) Or IsNothing(Selected_Service) Then Exit Sub
        If ser_txtTitle.Text.Trim = "" Then
            MessageBox.Show("You must enter a title before adding a new time code detail", "", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim oSD As New TC_Service__Detail
        With oSD
            .Title = Clean_Key(ser_txtTitle.Text).Trim
            .Time_Start = ser_dtp_Start.Value
            .Time_End = ser_dtp_End.Value
            .Time_Code_ID = Val(ser_cmbCodeID.Text)
            .ETA_Acc = Clean_Key(ser_txtETA_Accounts.Text).Trim
            .ETA_Core = Clean_Key(ser_txtETA_Public.Text).Trim
            .ETA_EDU = Clean_Key(ser_txtETA_EDU.Text).Trim
            ' "$" and "," are removed before Val, so "$1,250.50" becomes 1250.5. Val stops at the
            ' first character it cannot read and gives 0 for text with no leading number.
            .Charge_Additional = Val(ser_txtCharge_Additional.Text.Replace("$", "").Replace(",", "").Trim)
            .Charge_Full = Val(ser_txtCharge_Full.Text.Replace("$", "").Replace(",", "").Trim)
            .Charge_Service = Val(ser_txtCharge_Service.Text.Replace("$", "").Replace(",", "").Trim)
            .Days(0) = ser_cbDoW_0.Checked
            .Days(1) = ser_cbDoW_1.Checked
            .Days(2) = ser_cbDoW_2.Checked
            .Days(3) = ser_cbDoW_3.Checked
            .Days(4) = ser_cbDoW_4.Checked
            .Days(5) = ser_cbDoW_5.Checked
            .Days(6) = ser_cbDoW_6.Checked
            ' Two flags stand for three radio buttons: with Standard chosen, both are False.
            .Always_Tax = ser_rbTax_Always.Checked
            .Never_Tax = ser_rbTax_NeverTax.Checked
            .Shutdown_Message = Clean_Key(ser_txtShutDownMessage.Text)
            .Schedule_Slots = sInt(ser_cmbSch_Slots.Text)
            ' Each band gets a fresh ID, and the list view and the Delete handler find rows by
            ' that ID.
            .ID = Misc.Get_Special_ID
        End With
        Selected_Service.Detail_List.Add(oSD)
        ser_Refresh__Service_Details__Insert(oSD)

        ser_pChart.Refresh()
        ser_Refresh_TimeGapCheck()

        Change_Made()
    End Sub

    ''' <summary>
    ''' Removes the selected band from the service and its row from the list view, then clears the
    ''' selection and refreshes the chart and the gap label.
    ''' </summary>
    Private Sub ser_buttDelete_Click(sender As Object, e As EventArgs) Handles ser_buttDelete.Click
        If IsNothing(Selected_Location) Or IsNothing(Selected_Service) Or IsNothing(Selected_Detail) Then Exit Sub

        ' The ID is kept first because the list row is matched after the band has been removed.
        Dim lID As Long = Selected_Detail.ID
        Selected_Service.Detail_List.Remove(Selected_Detail)
        For Each oItem As ListViewItem In ser_lvServiceDetail.Items
            If sLong(oItem.Text) = lID Then
                ' Removing an item breaks the For Each enumeration, which is why the loop exits
                ' right after the removal.
                ser_lvServiceDetail.Items.Remove(oItem)
                Exit For
            End If
        Next
        Selected_Detail = Nothing
        ser_pChart.Refresh()

        ser_Refresh_TimeGapCheck()

        Change_Made()
    End Sub

    ''' <summary>
    ''' Clears the edit fields and the band list, then rebuilds the services list from
    ''' Selected_Services.
    ''' </summary>
    Private Sub ser_Reset_All()
        ser_Clear_Screen()
        ser_lvServiceDetail.Items.Clear()
        ser_Refresh__Services()
    End Sub

    ''' <summary>
    ''' Resets the text fields, day checkboxes, tax radio buttons and auto-assign fields. The time
    ''' pickers, trackbars, code ID and slot boxes keep their values.
    ''' </summary>
    Private Sub ser_Clear_Screen()
        ser_txtTitle.Text = ""
        ser_txtCharge_Full.Text = ""
        ser_txtCharge_Additional.Text = ""
        ser_txtCharge_Service.Text = ""
        ser_txtETA_Public.Text = ""
        ser_txtETA_EDU.Text = ""
        ser_txtETA_Accounts.Text = ""
        ser_txtShutDownMessage.Text = ""
        ser_cbDoW_0.Checked = False
        ser_cbDoW_1.Checked = False
        ser_cbDoW_2.Checked = False
        ser_cbDoW_3.Checked = False
        ser_cbDoW_4.Checked = False
        ser_cbDoW_5.Checked = False
        ser_cbDoW_6.Checked = False
        ser_rbTax_Standard.Checked = False
        ser_rbTax_NeverTax.Checked = False
        ser_rbTax_Always.Checked = False
        ser_cbLanmenix_AutoAssign.Checked = False
        ser_txtLanmenix_AutoAssign.Text = ""
    End Sub

    Private Sub ser_Enable(enable As Boolean)
        ' The buttons that work on the selected time code (Selected_Detail).
        ser_buttApplyTitles.Enabled = enable
        ser_buttAddToAll.Enabled = enable
        ser_buttCopyEntry.Enabled = enable
    End Sub


    Private Sub ser_pbClose_Click(sender As Object, e As EventArgs) Handles ser_pbClose.Click
        ser_pAddService.Visible = False
    End Sub

    Private Sub ser_buttCancelService_Click(sender As Object, e As EventArgs) Handles ser_buttCancelService.Click
        ser_pAddService.Visible = False
    End Sub

    ''' <summary>
    ''' Adds the service picked in ser_lvNewService to the location and makes it the selected one.
    ''' The WTC button also copies the bands of the service that was selected before.
    ''' </summary>
    Private Sub ser_buttSAddService_Click(sender As Object, e As EventArgs) Handles ser_buttAddNewService.Click, ser_buttAddNewService_WTC.Click
        Dim oDetail() As TC_Service__Detail = Nothing

        ' The old service's bands are taken before Selected_Service is replaced below, since that
        ' reference is lost after.
        If Not IsNothing(Selected_Service) Then oDetail = Selected_Service.Detail_List.ToArray

        If ser_lvNewService.SelectedItems.Count <> 0 Then
            ser_pAddService.Visible = False
            Selected_Service = New Service_Header__Detail
            Selected_Services.Add(Selected_Service)
            ' These columns follow the order ser_Display writes: ID, Title, Short_Title, UID.
            Selected_Service.ID = Val(ser_lvNewService.SelectedItems(0).Text)
            Selected_Service.Title = ser_lvNewService.SelectedItems(0).SubItems(1).Text
            Selected_Service.Short_Title = ser_lvNewService.SelectedItems(0).SubItems(2).Text
            Selected_Service.UID = sGuid(ser_lvNewService.SelectedItems(0).SubItems(3).Text)
            Selected_Service.Detail_Data = ""
            ser_Clear_Screen()
            ser_lvServiceDetail.Items.Clear()
            ser_Refresh__Services()
            Selected_Detail = Nothing

            ' Both buttons share this handler and are told apart only by their Text, so their
            ' captions must differ. oDetail is Nothing when no service was selected, and
            ' ser_Display disables this button in that case.
            ' Each band is copied into a new object with a new ID, as Insert gives a new band, so an
            ' edit in one service does not change the other.
            If CType(sender, Button).Text = ser_buttAddNewService_WTC.Text Then
                For Each oOld In oDetail
                    Dim oSD As New TC_Service__Detail
                    oSD.Decompile(oOld.Compile)
                    oSD.ID = Misc.Get_Special_ID
                    Selected_Service.Detail_List.Add(oSD)
                Next
            End If
            ' Clearing and then setting the selection raises ser_lvServices_SelectedIndexChanged,
            ' which loads the new service into the band list and the chart through the usual path.
            For Each oItem As ListViewItem In ser_lvServices.SelectedItems
                oItem.Selected = False
            Next
            For Each oitem As ListViewItem In ser_lvServices.Items
                If oitem.Text = Selected_Service.ID Then
                    oitem.Selected = True
                    Exit For
                End If
            Next

            Change_Made()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ser_lvServices with one row (ID, Title) per service in Selected_Services.
    ''' </summary>
    Private Sub ser_Refresh__Services()
        ser_lvServices.Items.Clear()
        Dim oItem As ListViewItem
        Dim iPanelHeight As Integer

        For Each oHeader In Selected_Services
            oItem = New ListViewItem(oHeader.ID)
            oItem.SubItems.Add(oHeader.Title)
            ser_lvServices.Items.Add(oItem)
        Next
        ser_lvServices.AutoResizeColumn(1, ColumnHeaderAutoResizeStyle.ColumnContent)

        ser_pPie.Height = Fix(iPanelHeight / 2) * 60
    End Sub

    ''' <summary>
    ''' Only the plain Add button follows the selection. The WTC button is set in ser_Display, and
    ''' the add handler checks the selection count itself.
    ''' </summary>
    Private Sub ser_lvNewService_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ser_lvNewService.SelectedIndexChanged
        'Disable the buttons if nothing is selected.
        If ser_lvNewService.SelectedItems.Count = 0 Then
            ser_buttAddNewService.Enabled = False
        Else
            ser_buttAddNewService.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends a Location_Settings request with the selected location's ID. With no location
    ''' selected, it does nothing.
    ''' </summary>
    Private Sub ser_buttAddService_Click(sender As Object, e As EventArgs) Handles ser_buttAddService.Click
        'Display the Available Services
        If Not IsNothing(Selected_Location) Then
            Send_Data__Phaseout(4000, Selected_Location.Loc_ID, WCF_Engine.Sections.Location_Settings, My_ID, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Fills ser_lvNewService from the serialized service list s, skipping any service whose ID_OLD
    ''' is already in Selected_Services, then shows the add panel. Because of this skip, a service
    ''' cannot be added twice by ID through this path.
    ''' </summary>
    Private Sub ser_Display(s As String)
        ser_lvNewService.Items.Clear()
        If IsNothing(Selected_Service) Then ser_buttAddNewService_WTC.Enabled = False Else ser_buttAddNewService_WTC.Enabled = True
        Do While s <> ""
            Dim oSer As New IDSS.Services.Service__Detail
            oSer.DeCompile(s)
            If Not IsNothing(Selected_Services) Then
                For Each oLoc In Selected_Services
                    If oLoc.ID = oSer.ID_OLD Then
                        GoTo NEXT_STRING
                    End If
                Next
            End If
            Dim oItem As New ListViewItem(oSer.ID_OLD)
            oItem.SubItems.Add(oSer.Title)
            oItem.SubItems.Add(oSer.Short_Title)
            oItem.SubItems.Add(oSer.UID.ToString)
            ser_lvNewService.Items.Add(oItem)
NEXT_STRING:
        Loop
        ser_pAddService.Visible = True
        ' The panel is added last to the tab, behind the service lists, so it is brought to the front to be seen.
        ser_pAddService.BringToFront()
    End Sub

    ''' <summary>
    ''' Loads the clicked service: it looks the service up by ID, clears the band selection, redraws
    ''' the chart and gap label, and refills the band list. An empty selection, which happens
    ''' mid-change, is ignored.
    ''' </summary>
    Private Sub ser_lvServices_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ser_lvServices.SelectedIndexChanged
        If ser_lvServices.SelectedItems.Count = 0 Then
        Else
            ser_buttInsert.Enabled = True
            ser_buttDelete.Enabled = True

            Dim iKey As Long = sLong(ser_lvServices.SelectedItems(0).Text)

            ' Both are cleared first, so if no service matches the ID, Selected_Service stays
            ' Nothing and the later calls do nothing.
            Selected_Service = Nothing
            Selected_Detail = Nothing

            For Each oLoc In Selected_Services
                If oLoc.ID = iKey Then
                    Selected_Service = oLoc
                    ser_lblService.Text = oLoc.Title
                    Exit For
                End If
            Next
            ' No band is selected after a service change, so the band buttons start disabled.
            ser_Enable(False)
            ser_pChart.Refresh()
            ser_Refresh_TimeGapCheck()

            ser_lvServiceDetail.Items.Clear()
            ser_Refresh__Service_Details()

            ser_Clear_Screen()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Adds a list row for each band of Selected_Service in list order. It does not clear the list,
    ''' so callers clear ser_lvServiceDetail first to avoid duplicate rows.
    ''' </summary>
    Private Sub ser_Refresh__Service_Details()
        If IsNothing(Selected_Service) Then Exit Sub

        For Each oSD In Selected_Service.Detail_List
            ser_Refresh__Service_Details__Insert(oSD)
        Next
    End Sub
End Class

' Builds a report of how each location's total splits across dispatch centers for a chosen date
' range. The user picks locations and a range (directly, from pay-period text or through quick
' links), and the pull button sends these, with every center name, to a reports web service on a
' background thread. The reply is parsed on the UI thread into Report_Output, which Refresh_Report
' lays out in two grids: gx has one percentage column per center, and gx2 shows each location's
' leading center. gx2's columns are created once at load, but gx's columns are rebuilt on every
' refresh.
Imports WelroTra.mod_General

Public Class frm_Report__Dispatch_Center
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the last parsed reply. It is cleared and refilled only in Pull_Report__Finished, and
    ''' it is read by Refresh_Report.
    ''' </summary>
    Private Report_Output As New List(Of Loc_Totals)
    ''' <summary>
    ''' One parsed record: a location, its grand total, and the count for each center in the order
    ''' the reply lists them.
    ''' </summary>
    Private Class Loc_Totals
        Public Location As String
        Public Center As New List(Of Center_Total)
        Public Total As Integer
        '-----------------------------------------------------------------------------
        Public Function Collect_Most() As Center_Total
            ' Starts from an empty entry with Total 0 and keeps any center that is strictly
            ' greater, so a tie keeps the earlier center. If there are no centers or all counts
            ' are 0, the result has no name and Total 0, which percent then shows as blank.
            Collect_Most = New Center_Total : Collect_Most.Total = 0
            For Each j As Center_Total In Center
                If j.Total > Collect_Most.Total Then Collect_Most.Total = j.Total : Collect_Most.Center_Name = j.Center_Name
            Next
        End Function
    End Class
    Private Class Center_Total
        Public Center_Name As String
        Public Total As Integer
    End Class
    '------------------------------------------------------------------------------------------------------------------
    Private Sub frm_Report__Dispatch_Center_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.icon_report
        ' Item 0 is the *ALL* entry that buttPullReport_Click checks for. Real locations follow
        ' it.
        Me.lvLocations.Items.Add("*ALL*")
        ' Starts at index 1 of Locs.Location and lists only locations the user may see at the
        ' Reports_Marketing access level.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_Marketing, i) = True Then
                Me.lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next
        ' The default range is the whole previous month. AddMonths(-1) carries the year back, so
        ' in January this gives December 1 to 31 of the prior year.
        Me.dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        ' gx2 gets its fixed columns here, and Refresh_Report only clears its rows. gx's columns
        ' are made at refresh time instead.
        Me.gx.RootTable = New Janus.Windows.GridEX.GridEXTable
        Me.gx2.RootTable = New Janus.Windows.GridEX.GridEXTable
        Dim ColX As Janus.Windows.GridEX.GridEXColumn
        ColX = New Janus.Windows.GridEX.GridEXColumn("Location")
        Me.gx2.RootTable.Columns.Add(ColX)

        ColX = New Janus.Windows.GridEX.GridEXColumn("GTotal")
        Me.gx2.RootTable.Columns.Add(ColX)
        ColX = New Janus.Windows.GridEX.GridEXColumn("Center")
        Me.gx2.RootTable.Columns.Add(ColX)
        ColX = New Janus.Windows.GridEX.GridEXColumn("Total")
        Me.gx2.RootTable.Columns.Add(ColX)


    End Sub
    Private Sub cmbPP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPP.SelectedIndexChanged
        If Me.cmbPP.Text = "" Then Exit Sub
        Dim CurMonth As Byte
        For CurMonth = 1 To 12
            ' Matches English month names whatever the UI culture is, taking the first month from
            ' January on whose name appears in the text.
            If Me.cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(CurMonth)) > -1 Then
                Exit For
            End If
        Next
        ' When no month name matches, the loop leaves CurMonth at 13 and the dates stay as they
        ' are.
        If CurMonth > 12 Then Exit Sub
        Dim tDate As Date = Now
        ' A month later than the current one means last year. For example, picking November text
        ' in February gives the previous year's November.
        If CurMonth > Now.Month Then tDate = tDate.AddYears(-1)
        ' Text with "1st" covers days 1 to 15, text with "2nd" covers day 16 to month end, and
        ' anything else covers the whole month. Times are set later, when the report is pulled.
        If Me.cmbPP.Text.IndexOf("1st") > -1 Then
            Me.dtp_From.Value = New DateTime(tDate.Year, CurMonth, 1)
            Me.dtp_To.Value = New DateTime(tDate.Year, CurMonth, 15)
        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then
            Me.dtp_From.Value = New DateTime(tDate.Year, CurMonth, 16)
            Me.dtp_To.Value = New DateTime(tDate.Year, CurMonth, Date.DaysInMonth(tDate.Year, CurMonth))
        Else
            Me.dtp_From.Value = New DateTime(tDate.Year, CurMonth, 1)
            Me.dtp_To.Value = New DateTime(tDate.Year, CurMonth, Date.DaysInMonth(tDate.Year, CurMonth))
        End If
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub llToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLast7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' The range is six days back plus today, which makes seven calendar days.
        Me.dtp_From.Value = New DateTime(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        Me.dtp_From.Value = New DateTime(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub
    Private Sub llLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        Me.dtp_From.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New DateTime(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub
    '------------------------------------------------------------------------------------------------------------------
    Private Sub buttPullReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        ' Joins the date with a fixed time as text and lets it convert back to Date, so From
        ' starts at midnight and To ends at 11:59:59 PM.
        Me.dtp_From.Value = Me.dtp_From.Value.Date & " 00:00:00"
        Me.dtp_To.Value = Me.dtp_To.Value.Date & " 11:59:59 PM"
        ' CHECK THE LOCATIONS
        Dim ReportValues As String = ""
        Dim Lo As Integer
        ' When *ALL* is unchecked only the checked items are sent. When it is checked, every
        ' listed location after index 0 is sent, whether checked or not.
        If Me.lvLocations.Items(0).Checked = False Then
            For i As Integer = 0 To Me.lvLocations.CheckedItems.Count - 1
                Lo += 1
                ReportValues &= Me.lvLocations.CheckedItems(i).Text & "<"
            Next
        Else
            For i As Integer = 1 To Me.lvLocations.Items.Count - 1
                Lo += 1
                ReportValues &= Me.lvLocations.Items(i).Text & "<"
            Next
        End If
        ReportValues = Lo & "<" & ReportValues
        '------------------------------------------------------------------------------
        Dim Centers As String = ""
        ' Each center name is followed by "*", for example "North*South*".
        For Each c As IDSS.Dispatch_Centers.Dispatch_Center__Detail In IDSS.Dispatch_Centers.Main_List
            Centers &= c.Center_Name & "*"
        Next

        ReportValues = "0<" & ReportValues
        ' The web call runs off the UI thread. The button stays disabled until
        ' Pull_Report__Finished turns it back on.
        Dim thread As New System.Threading.Thread(AddressOf Pull_Report__Thread)
        thread.Start(New String() {ReportValues, Centers, Me.dtp_From.Value.Date & " 00:00:00", Me.dtp_To.Value.Date & " 11:59:59 PM"})
        Me.buttPullReport.Enabled = False
    End Sub
    Private Sub Pull_Report__Thread(ByVal values As String())
        Dim data As String = ""
        Dim errMsg As String = Nothing
        ' The reply bytes are decoded as UTF-8. On failure data stays empty and the message is
        ' kept for display.
        Try : data = System.Text.Encoding.UTF8.GetString(ws_pReports.Locations_by_Dispatch_Center("YOUR_ACCESS_CODE", values(0), values(1), values(2), values(3)))
        Catch ex As Exception : errMsg = ex.Message : End Try
        If Me.IsDisposed Then Exit Sub
        Try
            ' Finished still runs on failure, with empty data, so the button is re-enabled and the
            ' grids are cleared before the error box appears.
            Me.Invoke(New Pull_Report__Finished_Delegate(AddressOf Pull_Report__Finished), data)
            If errMsg IsNot Nothing Then Me.Invoke(New MethodInvoker(Sub() MessageBox.Show(Me, "The report could not be pulled." & vbCrLf & errMsg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)))
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException When Me.IsDisposed OrElse Not Me.IsHandleCreated
        End Try
    End Sub
    Private Delegate Sub Pull_Report__Finished_Delegate(ByVal data As String)
    Private Sub Pull_Report__Finished(ByVal data As String)
        Report_Output.Clear()
        Dim val As String
        Dim L As Loc_Totals

        ' Fields inside a record are separated by sep, and records are separated by "EPa75".
        Dim sep As String = "X*.}"
        Dim c As Center_Total

        ' The loops end only once Cut has used up the string, so each record is read as location,
        ' grand total, then pairs of center name and count.
        While data <> ""
            val = Cut(data, "EPa75")
            L = New Loc_Totals
            L.Location = Cut(val, sep)
            L.Total = sInt(Cut(val, sep))
            While val <> ""
                c = New Center_Total
                c.Center_Name = Cut(val, sep)
                c.Total = sInt(Cut(val, sep))
                L.Center.Add(c)
            End While
            Report_Output.Add(L)
        End While
        Me.buttPullReport.Enabled = True
        Refresh_Report()
        Me.TabControl1.SelectTab(1)
        Play_Sound(1)
    End Sub
    Private Sub Refresh_Report()
        Dim Centers As String = ""
        ' Clears gx's columns as well as its rows, because the set of centers can change between
        ' pulls.
        Me.gx.ClearItems() : Me.gx.RootTable.Columns.Clear() : Me.gx2.ClearItems()
        Dim ColX As New Janus.Windows.GridEX.GridEXColumn("Location")
        Me.gx.RootTable.Columns.Add(ColX)
        ColX = New Janus.Windows.GridEX.GridEXColumn("Total")
        Me.gx.RootTable.Columns.Add(ColX)


        For Each l As Loc_Totals In Report_Output
            For Each c As Center_Total In l.Center
                ' Centers is a list of "*name*" entries, so a whole-name check adds each distinct
                ' center column once across all locations.
                If Centers.Contains("*" & c.Center_Name & "*") = False Then
                    ColX = New Janus.Windows.GridEX.GridEXColumn(c.Center_Name)
                    Me.gx.RootTable.Columns.Add(ColX) : Centers &= "*" & c.Center_Name & "*"
                End If
            Next
            Dim R2 As Janus.Windows.GridEX.GridEXRow = Me.gx2.AddItem()
            R2.BeginEdit()
            R2.Cells("Location").Value = l.Location
            R2.Cells("GTotal").Value = l.Total
            R2.Cells("Center").Value = l.Collect_Most.Center_Name
            ' Shows the top center's share of the location total rather than its raw count.
            R2.Cells("Total").Value = percent(l.Total, l.Collect_Most.Total)
            R2.EndEdit()
        Next

        ' The second pass fills rows only after every center column exists. A location with no
        ' count for a center leaves that cell empty.
        For Each l As Loc_Totals In Report_Output
            Dim R As Janus.Windows.GridEX.GridEXRow = Me.gx.AddItem()
            R.BeginEdit() : R.Cells("Location").Value = l.Location : R.Cells("Total").Value = l.Total
            For Each c As Center_Total In l.Center
                R.Cells(c.Center_Name).Value = percent(l.Total, c.Total)
            Next
            R.EndEdit() : R = Nothing
        Next
    End Sub
    '-------------------------------------------------------------------------
    Private Sub buttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttExport.Click
        ' Exports the per-center percentage grid. buttExportCenter_Click exports gx2 instead.
        IDSS.Export_PHASEOUT.v2(Me.gx, "Report Dispatch Centers", "", "", False, False, False, False)
    End Sub
    Private Function percent(ByVal gtotal As Integer, ByVal sub_tot As Integer) As String
        ' A zero total or zero count gives a blank cell, not "0.0%", and this also avoids dividing
        ' by zero.
        If gtotal = 0 Then Return ""
        If sub_tot = 0 Then Return ""
        ' For example, 1 of 3 gives 33.33, which is formatted as "33.3%".
        Return (sub_tot / gtotal * 100).ToString("##0.0") & "%"
    End Function

    Private Sub buttExportCenter_Click(sender As System.Object, e As System.EventArgs) Handles buttExportCenter.Click
        IDSS.Export_PHASEOUT.v2(Me.gx2, "Report Dispatch Centers", "", "", False, False, False, False)
    End Sub
End Class

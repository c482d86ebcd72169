' Builds three reports of technicians' hours and pay in two Janus GridEX grids: a seven-day
' report, a totals report, and a multi-week range report. Each pull reads the form's settings and
' then takes one of two paths. It either sends a request through IDSS.WCF_Engine, whose answer
' comes back through Connection_Response on the form's thread, or, with Shift held, calls the
' reports web service directly. The returned text is cut into strucPay rows in oTechs or oTechsR,
' filled from slot 1 up with slot 0 left empty. Refresh_Report rebuilds the whole gxData grid from
' oTechs alone and runs again whenever a penalty box changes. The range report requests one week
' at a time through a queue and merges the weeks before it draws gxR.
Imports System.Text
Imports Janus.Windows.GridEX

Imports WelroTra.PRIRELOR.WCF_Engine

Public Class frm_Report__Tech_Hourly

    ''' <summary>
    ''' Filled by buttPullRange_Click with a title holding the range dates, and used as the export
    ''' title when gxR is exported.
    ''' </summary>
    Private New_header As String
    Const Report_Version As String = "1.0"
    ''' <summary>
    ''' Sent with every SendData request and compared in Connection_Response, so this form handles
    ''' only answers to its own requests.
    ''' </summary>
    Private my_page_id As Long = IDSS.Misc.Get_Special_ID()

    ''' <summary>
    ''' One report row per tech. Because this is a Structure (a value type), the code writes through
    ''' oTechs(i), or With on the array element, rather than through a copy; changes made to a
    ''' copied local would be lost.
    ''' </summary>
    Private Structure strucPay
        Dim Day1 As Double
        Dim Day2 As Double
        Dim Day3 As Double
        Dim Day4 As Double
        Dim Day5 As Double
        Dim Day6 As Double
        Dim Day7 As Double

        ''' <summary>
        ''' Hours per day for reports longer than a week, indexed from 1 to the number of days;
        ''' index 0 is not shown.
        ''' </summary>
        Dim Dayi() As Double

        ''' <summary>
        ''' Sized with ReDim (7), which gives indices 0 to 7; the code uses 1 to 7 as the days of
        ''' the week. Show_TReport never allocates these arrays, and Refresh_Report checks for
        ''' Nothing.
        ''' </summary>
        Dim dStart_Time() As Date
        Dim dEnd_Time() As Date
        Dim Total_Milage As Long
        Dim Total_Completed As Integer
        Dim Total_Core As Integer
        Dim Total_Calls As Integer
        Dim sTech As String
        ''' <summary>
        ''' Set from the grid's context menu in menu__Adjust_Hours and added inside the TotalHours
        ''' getter, so OT, overtime pay and per-hour values all follow it.
        ''' </summary>
        Dim Hour_Adjustment As Double
        Dim sSysID As String
        Dim oTechPay As Double

        Dim Completed_Percent As Single
        Dim Worked_Percent As Single
        Dim Core_Percent As Single

        Private _TotalHours As Double
        ''' <summary>
        ''' The getter returns the stored hours plus Hour_Adjustment, floored at zero. For example
        ''' 38 + 5 returns 43, and 10 + (-12) returns 0. The setter stores the raw value without the
        ''' adjustment.
        ''' </summary>
        Public Property TotalHours As Double
            Get
                If _TotalHours + Hour_Adjustment < 0 Then
                    Return 0
                Else
                    Return _TotalHours + Hour_Adjustment
                End If
            End Get
            Set(value As Double)
                _TotalHours = value
            End Set
        End Property
        ''' <summary>
        ''' Hours above 40 of the adjusted total: 43 gives 3, and 40 or less gives 0.
        ''' </summary>
        Public ReadOnly Property OT As Double
            Get
                If TotalHours > 40 Then
                    Return TotalHours - 40
                Else
                    Return 0
                End If
            End Get
        End Property
        ''' <summary>
        ''' Filled from Payroll.Taxable_Income. Refresh treats it as the percent of oTechPay counted
        ''' as W2 (Value = oTechPay × Milage × 0.01) and shows the remainder in the Mileage column.
        ''' </summary>
        Dim Milage As Double
        Dim Ignore As Boolean

        ''' <summary>
        ''' Divided by 60 when shown in the LORRILIA column and when added to its total.
        ''' </summary>
        Dim lWorked As Long
    End Structure
    ''' <summary>
    ''' Bundles the settings that LS_Report__Thread and E2E__Thread receive as one argument.
    ''' </summary>
    Private Class Start_Details
        Public Start_Date As Date
        Public End_Date As Date
        Public Loc_id As String
        Public Gap_Mod As Integer
        Public Gap_Mode__Include_Quotes As Boolean
        Public Ignore_Voids As Boolean
        ''' <summary>
        ''' Per the condition in E2E__Thread: 0 keeps every job title, 1 keeps only Locksmith, and 2
        ''' keeps all except Locksmith.
        ''' </summary>
        Public Per_Filter As Integer 'tech filter
    End Class

    ''' <summary>
    ''' Lets Pull_Range__Thread call Pull_Range__Progress on the form's thread through Invoke,
    ''' passing the week number and the total.
    ''' </summary>
    Private Delegate Sub Pull_Range__Progress_del(ByVal i As Integer, ByVal iTotal As Integer)

    ''' <summary>
    ''' Builds the gxData layout. gxR gets only an empty root table here; Show_Range_Report__Setup
    ''' adds its columns later. Column keys are looked up by string throughout the form (D1N, D1T1,
    ''' PWorked, Penalty, LORRILIA and others), so renaming a key means changing every Cells or
    ''' Columns lookup that uses it.
    ''' </summary>
    Private Sub Setup_Columns()
        gxR.RootTable = New GridEXTable
        gxData.RootTable = New GridEXTable

        ' The HO style must exist before any row is formatted, because gxData_FormattingRow
        ' fetches it by key for every row.
        Dim fs As New GridEXFormatStyle()
        fs.Key = "HO"
        fs.BackColor = Color.LightGray
        gxData.FormatStyles.Add(fs)

        gxData.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        gxData.RowHeaderContent = RowHeaderContent.RowPosition

        Dim c As GridEXColumn
        c = New GridEXColumn("Tech")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)

        ' Each day has three columns: DnN for hours (its caption is later set to the date), DnT1
        ' for start time and DnT2 for end time. Other methods build these keys as "D" & n & "N",
        ' "T1" or "T2", so the pattern has to stay the same for D1 to D7.
        c = New GridEXColumn("D1N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D1T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D1T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D2N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D2T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D2T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D3N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D3T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D3T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D4N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D4T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D4T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D5N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D5T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D5T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D6N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D6T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D6T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("D7N")
        c.Caption = ""
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D7T1")
        c.Caption = "Start Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("D7T2")
        c.Caption = "End Time"
        c.Width = 60
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("PWorked")
        c.Caption = "Hours Worked"
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        ' Hidden by default. Refresh_Report fills it from the minutes between each day's start and
        ' end times.
        c = New GridEXColumn("POnCall")
        c.Caption = "Hours On Call"
        c.Width = 80
        c.Visible = False
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Hour Adj")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("POT")
        c.Caption = "Hours Overtime"
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("LORRILIA")
        c.Caption = "LS Cycle Time"
        c.Width = 80
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("Total Completed")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Total Core")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("$ Commission")
        c.Caption = "Commission & Reimbursement"
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("W2 Wages")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        ' The key is changed to "Penalty", so code writes to Cells("Penalty"), while the caption
        ' stays "Comp Penalty".
        c = New GridEXColumn("Comp Penalty")
        c.Key = "Penalty"
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Core Penalty")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Adjusted W2 Wages")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Per Hour w/o OT")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Overtime")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Total")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Per Hour")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)

        c = New GridEXColumn("Mileage")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Total Miles")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)
        c = New GridEXColumn("Cents Per Mile")
        c.Width = 80
        gxData.RootTable.Columns.Add(c)

    End Sub

    Private oTechs() As strucPay
    Private oTechsR() As strucPay

    ''' <summary>
    ''' Count-prefixed location list built by Set_Loc_Filter and passed to the web service by
    ''' Pull_Range__Thread.
    ''' </summary>
    Dim Loc_Filter As String = ""

    Private Sub buttPullReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttPullReport.Click
        Pull_report()
    End Sub


    ''' <summary>
    ''' Collects the settings, writes a plain-text description of them, and starts the seven-day
    ''' report. Without Shift the answer arrives later through Connection_Response_Action; with
    ''' Shift the direct service call blocks and Report_Arrived runs at once.
    ''' </summary>
    Private Sub Pull_report()
        Dim sLocs As String = ""
        Dim sData As String = ""
        Dim loc_Qty As Byte

        ' Stops before the button is disabled, so a missing location leaves the form unchanged.
        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If

        ' The button stays disabled until Report_Arrived restores it. Refresh and DoEvents repaint
        ' it before the request is made.
        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."
        buttPullReport.Refresh()
        DoEvents()

        ' ii starts as the new-day gap and is then replaced according to the gap option: Standard
        ' uses txtMod, Full sends 1, None sends the new-day value. If no option is checked, it
        ' keeps the new-day value.
        Dim ii As Integer = sInt(txtNewDay.Text.Trim)

        Dim s As String = ""
        s &= "Report: Tech" & vbNewLine
        ' The description always shows seven days, start through start + 6, whatever end date is
        ' set.
        s &= "Date Range: " & rf.getDate_Start.ToShortDateString & " to " & rf.getDate_Start.AddDays(6).ToShortDateString & vbNewLine

        If rbGap_Standard.Checked Then
            s &= "Gap Time: " & txtMod.Text.Trim & vbNewLine
            ii = sInt(txtMod.Text.Trim)
        ElseIf rbGap_Full.Checked Then
            s &= "Gap Time: Full" & vbNewLine
            ii = 1
        ElseIf rbGap_None.Checked Then
            s &= "Gap Time: None" & vbNewLine
            ii = sInt(txtNewDay.Text.Trim)
        End If
        s &= "New Work Day Gap Time: " & txtNewDay.Text.Trim & vbNewLine
        If cbIgnoreVoids.Checked Then
            s &= "Voids:  Ignored" & vbNewLine
        Else
            s &= "Voids:  Included" & vbNewLine
        End If

        '0 = Dispatched
        '1 = Accepted / Directed
        '2 = Enroute
        '3 = Onsite
        Dim iFirst As Integer = 0
        ' iFirst and iRemaing use the 0–3 codes listed above and stay 0 when no button in their
        ' group is checked.
        Dim iRemaing As Integer = 0
        If rbFirst_Dispatched.Checked Then
            s &= "First call of the day starts on:  Dispatched" & vbNewLine
            iFirst = 0
        ElseIf rbFirst_Accepted.Checked Then
            s &= "First call of the day starts on:  Accepted" & vbNewLine
            iFirst = 1
        ElseIf rbFirst_Enroute.Checked Then
            s &= "First call of the day starts on:  Enroute" & vbNewLine
            iFirst = 2
        ElseIf rbFirst_Onsite.Checked Then
            s &= "First call of the day starts on:  Onsite" & vbNewLine
            iFirst = 3
        End If

        If rbStart_Dispatched.Checked Then
            s &= "Remaing calls starts on:  Dispatched" & vbNewLine
            iRemaing = 0
        ElseIf rbStart_Accepted.Checked Then
            s &= "Remaing calls starts on:  Accepted" & vbNewLine
            iRemaing = 1
        ElseIf rbStart_Enroute.Checked Then
            s &= "Remaing calls starts on:  Enroute" & vbNewLine
            iRemaing = 2
        ElseIf rbStart_Onsite.Checked Then
            s &= "Remaing calls starts on:  Onsite" & vbNewLine
            iRemaing = 3
        End If

        s &= "All calls end on:  Completed" & vbNewLine

        If rbTimerReset_WorkWeek.Checked Then
            s &= "Timer Resets:  At the start and end of the work week" & vbNewLine
        Else
            s &= "Timer Resets:  Never" & vbNewLine
        End If

        s &= "-Locksmith calls ignored" & vbNewLine
        s &= "-Locations Included" & vbNewLine
        Dim locs = rf.get_Selected_Locations()
        ' Builds sLocs as each location id followed by "<", then puts the count in front:
        ' locations 3 and 7 give "2<3<7<". loc_Qty is a Byte, so it holds counts from 0 to 255.
        For Each l In locs
            loc_Qty = loc_Qty + 1
            sLocs = sLocs & l.ToString & "<"
            s &= IDSS.Location.Locations.Get__Name_Full(l) & vbNewLine
        Next
        sLocs = loc_Qty & "<" & sLocs

        txtResultDescription.Text = s

        ' Shift not held sends the asynchronous request and leaves the button disabled until the
        ' answer arrives. The window title shows which path ran.
        If My.Computer.Keyboard.ShiftKeyDown = False Then
            ' The string array carries the same settings as the direct call below, in this order:
            ' locations, start date, gap, voids, first-call code, remaining-call code, timer
            ' reset, new-day gap.
            IDSS.WCF_Engine.SendData(Sections.Reporting__Hourly_Sheet__Tech, Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, rf.getDate_Start_SDT, CStr(ii), CStr(cbIgnoreVoids.Checked), CStr(iFirst), CStr(iRemaing), CStr(rbTimerReset_WorkWeek.Checked), CStr(sInt(txtNewDay.Text.Trim))}, New Long() {rf.getMA_ID}, Nothing)
            Text = "Tech Hourly"
        Else
            Text = "Tech Hourly Old"
            Try
                ' Only ST_VPS_1 calls the service. For the other servers sData stays "", so
                ' Show_Report returns at once, but Report_Arrived still re-enables the button.
                Select Case IP_Active_Now
                    Case Active_Server.ST_VPS_1
                        sData = My.WebServices.WelroTra_Reports_p_reports.report__Tech_Shift_v4("YOUR_REPORTS_SERVICE_KEY", sLocs, rf.getDate_Start, ii, cbIgnoreVoids.Checked, iFirst, iRemaing, rbTimerReset_WorkWeek.Checked, sInt(txtNewDay.Text.Trim))
                    Case Active_Server.WINDSTREAM
                    Case Active_Server.iWeb__GoDaddy
                End Select
            Catch
                MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
            Report_Arrived(sData)
        End If
    End Sub

    ''' <summary>
    ''' The common end of both request paths: parse and draw, switch to the data tab, restore the
    ''' button and play the completion sound.
    ''' </summary>
    Private Sub Report_Arrived(ByVal sData As String)
        Show_Report(sData)
        TabControl1.SelectTab(1)
        buttPullReport.Enabled = True
        buttPullReport.Text = "Tech"
        Play_Sound(1)
    End Sub


    ''' <summary>
    ''' Captions D1N onward with the dates from dStart, one per day, and stops after the seventh
    ''' even if the range is longer; a ten-day range labels D1 to D7 only.
    ''' </summary>
    Private Sub LS_Report__Setup(ByVal dStart As Date, ByVal dEnd As Date)
        Dim i As Integer = 0
        Do Until dStart > dEnd
            i += 1
            gxData.RootTable.Columns("D" & i.ToString & "N").Caption = MonthName(dStart.Month, True) & " " & Gen.Gen.Day_Pretty(dStart.Day)
            gxData.RootTable.Columns("D" & i.ToString & "N").Visible = True
            dStart = dStart.AddDays(1)
            If i = 7 Then
                Exit Do
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Runs off the form's thread. For each locksmith at the location it fetches two payloads,
    ''' parses them into oTechs at slot c, redraws the grid, and finally signals completion.
    ''' </summary>
    Private Sub LS_Report__Thread(ByVal d As Start_Details)
        Dim sData() As Byte
        Dim alsaVan() As Byte
        Dim i As Integer
        Dim c As Integer = 0
        ' Starts at 1, so slot 0 of Personnel_OLD_LIST is never examined.
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            ' Only locksmiths whose location text holds the id between * marks are fetched.
            If ("*" & Personnel_OLD_LIST(i).Location).Contains("*" & d.Loc_id & "*") AndAlso Personnel_OLD_LIST(i).JobTitle = Per.mod_Per.Job_Titles.Locksmith Then
                Select Case IP_Active_Now
                    Case Active_Server.ST_VPS_1
                        ' The summary request converts the dates with ToLocalTime, while the
                        ' event-log request below passes them as given.
                        alsaVan = My.WebServices.WelroTra_Reports_p_reports.Event_Log__Tech_Data("YOUR_REPORTS_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d.Start_Date.ToLocalTime, d.End_Date.ToLocalTime, d.Ignore_Voids)
                        sData = My.WebServices.WelroTra_Reports_p_reports.report__Event_Log__By_Tech_ID_2("YOUR_REPORTS_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d.Start_Date, d.End_Date, d.Gap_Mod, d.Gap_Mode__Include_Quotes)
                    Case Active_Server.WINDSTREAM
                        sData = Nothing
                        alsaVan = Nothing
                    Case Else
                        sData = Nothing
                        alsaVan = Nothing
                End Select
                ' Only ST_VPS_1 returns data. c counts only techs whose data arrived, so the
                ' filled oTechs slots stay contiguous from 1.
                If sData IsNot Nothing Then
                    c = c + 1
                    Show_Report_LS(Encoding.UTF8.GetString(sData), c, Personnel_OLD_LIST(i).Per_Name, d.Start_Date, d.End_Date, Encoding.UTF8.GetString(alsaVan), Personnel_OLD_LIST(i).Payroll.Taxable_Income)
                    ' EndInvoke(BeginInvoke(...)) runs Refresh_Report on the form's thread and
                    ' waits for it, so this thread does not parse the next tech while the grid is
                    ' reading oTechs.
                    EndInvoke(BeginInvoke(New MethodInvoker(AddressOf Refresh_Report)))
                End If
            End If
        Next
        ' Invoke blocks this thread until LS_Report__Finished has run on the form's thread.
        Invoke(New MethodInvoker(AddressOf LS_Report__Finished))
    End Sub
    Private Sub LS_Report__Finished()
        DoEvents()
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' Clears oTechs, then fetches and parses data for each person who passes the job-title filter
    ''' and whose Master_Loc__PHASEOUT equals the location id.
    ''' </summary>
    Private Sub E2E__Thread(ByVal d As Start_Details)
        ReDim oTechs(0)
        Dim sData() As Byte
        Dim alsaVan() As Byte
        Dim i As Integer
        Dim c As Integer = 0
        For i = 1 To Personnel_OLD_LIST.GetUpperBound(0)
            ' Tracing the filter: with 0 both clauses are true for everyone; with 1 the first
            ' clause needs Locksmith and the second is true because 1 ≠ 2; with 2 the first is
            ' true and the second needs a non-Locksmith.
            If (d.Per_Filter <> 1 OrElse Personnel_OLD_LIST(i).JobTitle = Per.mod_Per.Job_Titles.Locksmith) AndAlso (d.Per_Filter <> 2 OrElse Personnel_OLD_LIST(i).JobTitle <> Per.mod_Per.Job_Titles.Locksmith) Then
                ' The location id text is converted by sSingle before the comparison, so the
                ' comparison is numeric.
                If Personnel_OLD_LIST(i).Master_Loc__PHASEOUT = sSingle(d.Loc_id) Then
                    Select Case IP_Active_Now
                        Case Active_Server.ST_VPS_1
                            alsaVan = My.WebServices.WelroTra_Reports_p_reports.Event_Log__Tech_Data("YOUR_REPORTS_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d.Start_Date.ToLocalTime, d.End_Date.ToLocalTime, d.Ignore_Voids)
                            sData = My.WebServices.WelroTra_Reports_p_reports.Event_Log__By_Tech_ID__E2E("YOUR_REPORTS_SERVICE_KEY", Personnel_OLD_LIST(i).ID, d.Start_Date, d.End_Date, d.Gap_Mod, d.Gap_Mode__Include_Quotes)
                        Case Active_Server.WINDSTREAM
                            sData = Nothing
                            alsaVan = Nothing
                        Case Else
                            sData = Nothing
                            alsaVan = Nothing
                    End Select
                    If sData IsNot Nothing Then
                        c = c + 1
                        ' The displayed name is Per_Name followed by Displayed_ID in parentheses,
                        ' and that name is what menu__Adjust_Hours later matches against.
                        E2E__Decompile(Encoding.UTF8.GetString(sData), c, Personnel_OLD_LIST(i).Per_Name & " (" & Personnel_OLD_LIST(i).Displayed_ID & ")", Encoding.UTF8.GetString(alsaVan), Personnel_OLD_LIST(i).Payroll.Taxable_Income)
                        EndInvoke(BeginInvoke(New MethodInvoker(AddressOf Refresh_Report)))
                    End If
                End If
            End If
        Next
        Invoke(New MethodInvoker(AddressOf LS_Report__Finished))
    End Sub
    ''' <summary>
    ''' Parses one tech's payloads into oTechs(i) and then recomputes every tech's completed, core
    ''' and worked percentages against the totals of all rows filled so far.
    ''' </summary>
    Private Sub E2E__Decompile(ByVal sData As String, ByVal i As Integer, ByVal Per_Name As String, ByVal alsavan As String, ByVal Payroll_Milage As Byte)
        Dim ArTech As New ArrayList
        Dim s As String
        Dim dDate As Date
        Dim iSUBA As Integer
        Dim iDay As Integer = 0

        ' Grows the array to i while keeping earlier techs, then replaces slot i with a new
        ' strucPay so no values remain from a previous run before the time arrays are allocated.
        ReDim Preserve oTechs(i)
        oTechs(i) = New strucPay
        ReDim Preserve oTechs(i).dStart_Time(7)
        ReDim Preserve oTechs(i).dEnd_Time(7)
        oTechs(i).sTech = Per_Name
        ' alsavan holds six *-separated fields: pay, miles, worked, completed, total calls and core.
        ' The loop repeats while text remains, so if there are several groups the last one wins.
        Do Until alsavan = ""
            oTechs(i).oTechPay = Val(Cut(alsavan, "*"))
            oTechs(i).Total_Milage = sLong(Cut(alsavan, "*"))
            oTechs(i).lWorked = sLong(Cut(alsavan, "*"))
            oTechs(i).Total_Completed = sInt(Cut(alsavan, "*"))
            oTechs(i).Total_Calls = sInt(Cut(alsavan, "*"))
            oTechs(i).Total_Core = sInt(Cut(alsavan, "*"))
        Loop
        ' Payroll_Milage is a Byte, so the W2 percent passed here is within 0 to 255.
        oTechs(i).Milage = Payroll_Milage

        Dim sSub As String = ""
        Dim sSubExt As String = ""
        ' The part before "`fyax" is kept in sSub as the list of start and end times. The rest of
        ' sData holds per-day entries ending at "JRqS", each a date and a count joined by "*".
        sSub = Cut(sData, "`fyax")
        Do Until sData = ""
            s = Cut(sData, "JRqS")
            dDate = fDate(Cut(s, "*"))
            iSUBA = sInt(Cut(s, "*"))

            iDay += 1
            iDay = DateAndTime.DateDiff(DateInterval.Day, rf.getDate_Start.Date, dDate) + 1

            ' Stores only days 1 to 7 with a positive count. A date before the start date gives
            ' iDay ≤ 0 and matches no Case. Example: start Monday, entry Wednesday, DateDiff 2,
            ' iDay 3.
            If iDay < 8 And iSUBA > 0 Then
                Select Case iDay
                    Case 1
                        ' The count is divided by 3600, formatted to at most one decimal, and the
                        ' text converted back to Double on assignment: 9000 becomes "2.5", and
                        ' 3700 (1.027…) becomes "1".
                        oTechs(i).Day1 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 2
                        oTechs(i).Day2 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 3
                        oTechs(i).Day3 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 4
                        oTechs(i).Day4 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 5
                        oTechs(i).Day5 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 6
                        oTechs(i).Day6 = (iSUBA / 60 / 60).ToString("###0.#")
                    Case 7
                        oTechs(i).Day7 = (iSUBA / 60 / 60).ToString("###0.#")
                End Select
            End If

            ' sSub is copied on every pass, so the whole time list is scanned again for each day.
            ' Its items come in threes: date text, start, end. The date text has to equal
            ' dDate.ToShortDateString exactly to match.
            sSubExt = sSub
            Do Until String.IsNullOrEmpty(sSubExt)
                s = Cut(sSubExt, "wh~l")

                If s = dDate.ToShortDateString Then
                    ' Start and end go into the slot numbered by iDay, the same day position used
                    ' for the hours above.
                    oTechs(i).dStart_Time(iDay) = IDSS.Date_TS.set_SDT(Cut(sSubExt, "wh~l"))
                    oTechs(i).dEnd_Time(iDay) = IDSS.Date_TS.set_SDT(Cut(sSubExt, "wh~l"))
                Else
                    Cut(sSubExt, "wh~l")
                    Cut(sSubExt, "wh~l")
                End If
            Loop
        Loop
        ' The seven days are summed through the setter; Hour_Adjustment is applied later by the
        ' getter.
        oTechs(i).TotalHours = oTechs(i).Day1 + oTechs(i).Day2 + oTechs(i).Day3 + oTechs(i).Day4 + oTechs(i).Day5 + oTechs(i).Day6 + oTechs(i).Day7

        Dim lTotalHours As Double = 0
        Dim lTotalCompleted As Long = 0
        Dim lTotalCore As Long = 0

        ' Runs on every call, so each added tech changes the shares of the earlier ones. The loop
        ' reuses the parameter i, so nothing after it may rely on i still naming the new tech.
        For i = 1 To oTechs.GetUpperBound(0)
            lTotalCompleted = lTotalCompleted + oTechs(i).Total_Completed
            lTotalCore = lTotalCore + oTechs(i).Total_Core
            ' Core here is measured against Total_Calls: 6 core out of 30 calls gives 20.
            oTechs(i).Core_Percent = (oTechs(i).Total_Core / oTechs(i).Total_Calls) * 100
            ' Worked_Percent is taken against the fractional hour total.
            lTotalHours = lTotalHours + oTechs(i).TotalHours
        Next

        For i = 1 To oTechs.GetUpperBound(0)
            ' Shares of the group totals: a tech with 40 of 160 completed gets 25, and one with 45
            ' of 180 hours gets 25.
            oTechs(i).Completed_Percent = (oTechs(i).Total_Completed / lTotalCompleted) * 100
            oTechs(i).Worked_Percent = (oTechs(i).TotalHours / lTotalHours) * 100
        Next
    End Sub

    Private Sub Show_Report_LS(ByVal sData As String, ByVal i As Integer, ByVal Per_Name As String, ByVal Start_Date As Date, ByVal End_Date As Date, ByVal alsaVan As String, ByVal Payroll_Tax As Byte)
        Dim ArTech As New ArrayList
        Dim s As String
        Dim dDate As Date
        Dim iSUBA As Integer
        Dim dSUBA As Double
        Dim iDay As Integer = 0

        ReDim Preserve oTechs(i)
        ReDim Preserve oTechs(i).dStart_Time(7)
        ReDim Preserve oTechs(i).dEnd_Time(7)
        ' One Dayi slot per day of the range plus index 0: for start to start + 6, DateDiff is 6,
        ' which gives indices 0 to 7.
        ReDim Preserve oTechs(i).Dayi(DateAndTime.DateDiff(DateInterval.Day, Start_Date, End_Date) + 1)
        oTechs(i).Dayi(0) = 0

        oTechs(i).TotalHours = 0
        oTechs(i).Milage = Payroll_Tax
        oTechs(i).sTech = Per_Name
        Do Until alsaVan = ""
            oTechs(i).oTechPay = Val(Cut(alsaVan, "*"))
            oTechs(i).Total_Milage = sLong(Cut(alsaVan, "*"))
            oTechs(i).lWorked = sLong(Cut(alsaVan, "*"))
            oTechs(i).Total_Completed = sInt(Cut(alsaVan, "*"))
            oTechs(i).Total_Calls = sInt(Cut(alsaVan, "*"))
            oTechs(i).Total_Core = sInt(Cut(alsaVan, "*"))
        Loop


        Dim sSub As String = ""
        Dim sSubExt As String = ""
        sSub = Cut(sData, "`fyax")
        Do Until sData = ""
            s = Cut(sData, "JRqS")
            dDate = fDate(Cut(s, "*"))
            iSUBA = sInt(Cut(s, "*"))

            ' Days are counted from midnight of Start_Date, so a time of day in Start_Date does
            ' not shift an entry into the next day slot.
            iDay = DateAndTime.DateDiff(DateInterval.Day, fDate(Start_Date.ToShortDateString & " 00:00:00"), dDate) + 1

            If iSUBA > 0 Then
                ' Rounded to one decimal: 9000 gives 2.5 and 3700 gives 1.0.
                dSUBA = Math.Round(iSUBA / 60 / 60, 1)
                oTechs(i).Dayi(iDay) = dSUBA
                Select Case iDay
                    Case 1
                        oTechs(i).Day1 = dSUBA
                    Case 2
                        oTechs(i).Day2 = dSUBA
                    Case 3
                        oTechs(i).Day3 = dSUBA
                    Case 4
                        oTechs(i).Day4 = dSUBA
                    Case 5
                        oTechs(i).Day5 = dSUBA
                    Case 6
                        oTechs(i).Day6 = dSUBA
                    Case 7
                        oTechs(i).Day7 = dSUBA
                End Select
                ' Adds through the property, so the getter's adjusted value is read back and
                ' stored again.
                oTechs(i).TotalHours += dSUBA
            End If

            sSubExt = sSub
            Do Until String.IsNullOrEmpty(sSubExt)
                s = Cut(sSubExt, "wh~l")

                If s = dDate.ToShortDateString Then
                    oTechs(i).dStart_Time(iDay) = IDSS.Date_TS.set_SDT(Cut(sSubExt, "wh~l"))
                    oTechs(i).dEnd_Time(iDay) = IDSS.Date_TS.set_SDT(Cut(sSubExt, "wh~l"))
                Else
                    Cut(sSubExt, "wh~l")
                    Cut(sSubExt, "wh~l")
                End If
            Loop
        Loop

    End Sub
    ''' <summary>
    ''' Parses the seven-day report text into oTechs, sets the day captions from the leading date,
    ''' computes the percentages and redraws.
    ''' </summary>
    Private Sub Show_Report(ByVal sData As String)
        ' An empty answer leaves the grid and oTechs as they were.
        If sData = "" Then Exit Sub

        ' Resets the rows, so any Hour_Adjustment entered from the context menu is lost when a new
        ' report is loaded.
        ReDim oTechs(0)

        Dim i As Integer
        Dim iSUBA As Integer
        Dim s As String
        Dim dDate As Date

        ' The first field is the start date; the next six captions are the following consecutive
        ' days.
        dDate = fDate(Cut(sData, "hg95ks"))
        gxData.RootTable.Columns("D1N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D2N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D3N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D4N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D5N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D6N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)
        dDate = dDate.AddDays(1)
        gxData.RootTable.Columns("D7N").Caption = MonthName(dDate.Month, True) & " " & Gen.Gen.Day_Pretty(dDate.Day)

        gxData.RootTable.Columns("D1N").Visible = True
        gxData.RootTable.Columns("D2N").Visible = True
        gxData.RootTable.Columns("D3N").Visible = True
        gxData.RootTable.Columns("D4N").Visible = True
        gxData.RootTable.Columns("D5N").Visible = True
        gxData.RootTable.Columns("D6N").Visible = True
        gxData.RootTable.Columns("D7N").Visible = True


        ' Each record ends at "juAfj4" and its fields are split at "hg95ks" in a fixed order: id,
        ' pay, mileage, seven groups of day value, start and end, then worked, completed and core.
        ' One extra or missing field shifts every later one.
        Do Until sData = ""
            s = Cut(sData, "juAfj4")
            i += 1

            ReDim Preserve oTechs(i)
            ReDim Preserve oTechs(i).dStart_Time(7)
            ReDim Preserve oTechs(i).dEnd_Time(7)
            oTechs(i).Ignore = False

            With oTechs(i)
                ' sSysID keeps the raw id. sTech is replaced by Displayed_ID only when a
                ' case-insensitive id match is found; otherwise the raw id is shown.
                .sTech = Cut(s, "hg95ks")
                .sSysID = .sTech
                For iSUBA = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If Personnel_OLD_LIST(iSUBA).ID.ToUpper = .sTech.ToUpper Then
                        .sTech = Personnel_OLD_LIST(iSUBA).Displayed_ID
                        Exit For
                    End If
                Next
                .oTechPay = Val(Cut(s, "hg95ks"))
                .Total_Milage = Val(Cut(s, "hg95ks"))
                ' Day values are divided by 60 before being shown in the hour columns, so 150
                ' becomes 2.5.
                .Day1 = Val(Cut(s, "hg95ks")) / 60
                ' The start and end texts are converted implicitly from String to Date on
                ' assignment.
                .dStart_Time(1) = Cut(s, "hg95ks")
                .dEnd_Time(1) = Cut(s, "hg95ks")
                .Day2 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(2) = Cut(s, "hg95ks")
                .dEnd_Time(2) = Cut(s, "hg95ks")

                .Day3 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(3) = Cut(s, "hg95ks")
                .dEnd_Time(3) = Cut(s, "hg95ks")

                .Day4 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(4) = Cut(s, "hg95ks")
                .dEnd_Time(4) = Cut(s, "hg95ks")

                .Day5 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(5) = Cut(s, "hg95ks")
                .dEnd_Time(5) = Cut(s, "hg95ks")

                .Day6 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(6) = Cut(s, "hg95ks")
                .dEnd_Time(6) = Cut(s, "hg95ks")

                .Day7 = Val(Cut(s, "hg95ks")) / 60
                .dStart_Time(7) = Cut(s, "hg95ks")
                .dEnd_Time(7) = Cut(s, "hg95ks")

                .lWorked = sLong(Cut(s, "hg95ks"))
                .Total_Completed = sInt(Cut(s, "hg95ks"))
                .Total_Core = sInt(Cut(s, "hg95ks"))

                For iSUBA = 1 To 7
                    ' When end and start fall on different days of the month, the end is set to
                    ' 23:59:59 on the start's date. For example, 22:00 on the 5th to 01:30 on the
                    ' 6th becomes 22:00 to 23:59:59 on the 5th.
                    If .dStart_Time(iSUBA).Day <> .dEnd_Time(iSUBA).Day Then
                        .dEnd_Time(iSUBA) = .dStart_Time(iSUBA).Date & " 23:59:59"
                    End If
                Next

                .TotalHours = .Day1 + .Day2 + .Day3 + .Day4 + .Day5 + .Day6 + .Day7

                ' Looked up by the raw sSysID. With no match it stays 0, so Refresh_Report shows
                ' no W2 value and puts the whole pay under Mileage.
                .Milage = 0
                For iSUBA = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                    If Personnel_OLD_LIST(iSUBA).ID.ToUpper = .sSysID.ToUpper Then
                        .Milage = Personnel_OLD_LIST(iSUBA).Payroll.Taxable_Income
                        Exit For
                    End If
                Next
            End With

        Loop

        Dim lTotalHours As Double = 0
        Dim lTotalCompleted As Long = 0
        Dim lTotalCore As Long = 0

        For i = 1 To oTechs.GetUpperBound(0)
            lTotalCompleted = lTotalCompleted + oTechs(i).Total_Completed
            lTotalCore = lTotalCore + oTechs(i).Total_Core
            ' Core here is measured against Total_Completed: 10 core of 40 completed gives 25.
            oTechs(i).Core_Percent = (oTechs(i).Total_Core / oTechs(i).Total_Completed) * 100
            ' Worked_Percent is taken against the fractional hour total.
            lTotalHours = lTotalHours + oTechs(i).TotalHours
        Next

        For i = 1 To oTechs.GetUpperBound(0)
            oTechs(i).Completed_Percent = (oTechs(i).Total_Completed / lTotalCompleted) * 100
            oTechs(i).Worked_Percent = (oTechs(i).TotalHours / lTotalHours) * 100
        Next

        ' Drawing happens only after every row and percentage has been computed.
        Refresh_Report()
    End Sub

    ''' <summary>
    ''' Parses the totals report, whose records are id, pay, mileage, one hours value and worked.
    ''' All hours go into Day1, and every day and time column of gxData is hidden.
    ''' </summary>
    Private Sub Show_TReport(ByVal sData As String)
        If sData = "" Then Exit Sub

        ReDim oTechs(0)

        Dim i As Integer
        Dim iSUBA As Integer
        Dim s As String
        Dim dDate As Date

        ' The leading date field is taken off before the records are read; the totals layout has
        ' no day captions.
        dDate = fDate(Cut(sData, "hg95ks"))

        gxData.RootTable.Columns("D1N").Visible = False
        gxData.RootTable.Columns("D2N").Visible = False
        gxData.RootTable.Columns("D3N").Visible = False
        gxData.RootTable.Columns("D4N").Visible = False
        gxData.RootTable.Columns("D5N").Visible = False
        gxData.RootTable.Columns("D6N").Visible = False
        gxData.RootTable.Columns("D7N").Visible = False

        For iSUBA = 1 To 7
            gxData.RootTable.Columns("D" & iSUBA & "T1").Visible = False
            gxData.RootTable.Columns("D" & iSUBA & "T2").Visible = False
        Next


        Do Until sData = ""
            s = Cut(sData, "juAfj4")
            i += 1

            ' No time arrays are allocated here, so Refresh_Report's IsNothing check skips the
            ' time cells for these rows.
            ReDim Preserve oTechs(i)
            oTechs(i).Ignore = False

            With oTechs(i)
                .sTech = Cut(s, "hg95ks")
                .oTechPay = Val(Cut(s, "hg95ks"))
                .Total_Milage = Val(Cut(s, "hg95ks"))
                .Day1 = Val(Cut(s, "hg95ks")) / 60
                .lWorked = Val(Cut(s, "hg95ks"))
                .TotalHours = .Day1

                .Milage = 0
                ' Resolves the raw id through Get_Per. If found, the W2 percent and the name come
                ' from it; otherwise the raw id is shown and Milage stays 0.
                Dim p As IDSS.Personnel.Personnel__Detail = IDSS.Personnel.Mgr.Get_Per(.sTech)
                If Not IsNothing(p) Then
                    .Milage = p.Payroll.Taxable_Income
                    .sTech = p.Get_Name
                End If
            End With

        Loop

        Refresh_Report()
    End Sub

    ''' <summary>
    ''' Clears gxData and rebuilds every row, the totals row and the settings footer from oTechs and
    ''' the four penalty boxes, so it can be called any number of times.
    ''' </summary>
    Private Sub Refresh_Report()
        ' oTechs is Nothing until the first report is parsed. The TextChanged handlers can call
        ' this earlier, and it then does nothing.
        If oTechs Is Nothing Then Exit Sub
        gxData.ClearItems()
        Dim i As Integer
        Dim oTechOT As Double = 0
        Dim oTechComm As Double = 0
        Dim Day1G, Day2G, Day3G, Day4G, Day5G, Day6G, Day7G As Double

        Dim o_Time As Double
        Dim tPercent As Double
        Dim tmiles As Double
        Dim Value As Double
        Dim OT_Value As Double

        Dim lLSCTOTAL As Long
        Dim sTOTAL As Long

        Dim ss As Double
        Dim mm As Double
        Dim s_Time As Integer
        Dim i_Time As Integer
        Dim c_Time As Integer
        Dim gL_Time As Double
        Dim t_Time As Double
        Dim tTOTAL As Double
        Dim OT_TOTAL As Double
        Dim OT_Pay_TOTAL As Double

        Dim lTOTAL As Long

        Dim sTotalCore As Long

        Dim pTotal As Single
        Dim pPenalty_Core As Single

        Dim bPercent As Single

        Dim oRow As GridEXRow

        ' One row per tech, while the day, overtime, hours, mileage and commission totals for the
        ' Totals row are summed.
        For i = 1 To oTechs.GetUpperBound(0)
            With oTechs(i)
                oTechOT = oTechOT + .OT
                Day1G = Day1G + .Day1
                Day2G = Day2G + .Day2
                Day3G = Day3G + .Day3
                Day4G = Day4G + .Day4
                Day5G = Day5G + .Day5
                Day6G = Day6G + .Day6
                Day7G = Day7G + .Day7

                oTechComm = oTechComm + .oTechPay

                oRow = gxData.AddItem
                oRow.BeginEdit()
                oRow.Cells("Tech").Value = .sTech
                ' Zero adjustments are left blank rather than showing 0.
                If .Hour_Adjustment = 0 Then
                    oRow.Cells("Hour Adj").Value = ""
                Else
                    oRow.Cells("Hour Adj").Value = .Hour_Adjustment
                End If
                ' Days without hours show blank; other days show one decimal, e.g. 2.5 as "2.5".
                oRow.Cells("D1N").Value = IIf(.Day1 = 0, "", Format(.Day1, "##0.0"))
                oRow.Cells("D2N").Value = IIf(.Day2 = 0, "", Format(.Day2, "##0.0"))
                oRow.Cells("D3N").Value = IIf(.Day3 = 0, "", Format(.Day3, "##0.0"))
                oRow.Cells("D4N").Value = IIf(.Day4 = 0, "", Format(.Day4, "##0.0"))
                oRow.Cells("D5N").Value = IIf(.Day5 = 0, "", Format(.Day5, "##0.0"))
                oRow.Cells("D6N").Value = IIf(.Day6 = 0, "", Format(.Day6, "##0.0"))
                oRow.Cells("D7N").Value = IIf(.Day7 = 0, "", Format(.Day7, "##0.0"))

                ' s_Time sums the minutes between start and end over the days whose end time is
                ' shown; it feeds the hidden POnCall column.
                s_Time = 0
                Try
                    ' Any exception while reading the times is caught, the remaining time cells of
                    ' that row stay blank, and the row is still finished.
                    If Not IsNothing(.dStart_Time) Then
                        For i_Time = 1 To 7
                            ' Year > 2000 filters out an unset Date (year 1). Starts are shown
                            ' only before start + 2 months, and ends only after start − 1 month.
                            If .dStart_Time(i_Time).Year > 2000 And .dStart_Time(i_Time) < rf.getDate_Start.AddMonths(2) Then
                                oRow.Cells("D" & i_Time & "T1").Value = .dStart_Time(i_Time).ToShortTimeString
                            End If
                            If .dEnd_Time(i_Time) > rf.getDate_Start.AddMonths(-1) Then
                                oRow.Cells("D" & i_Time & "T2").Value = .dEnd_Time(i_Time).ToShortTimeString
                                ' For example 08:00 to 17:30 adds 570 minutes; POnCall then shows
                                ' 570 / 60 = 9.5.
                                s_Time = s_Time + DateAndTime.DateDiff(DateInterval.Minute, .dStart_Time(i_Time), .dEnd_Time(i_Time))
                            End If
                        Next
                    End If
                Catch ex As Exception
                End Try
                If .TotalHours > 0 Then
                    oRow.Cells("PWorked").Value = Format(.TotalHours, "##0.0")
                End If
                tTOTAL = tTOTAL + .TotalHours
                If s_Time > 0 Then
                    oRow.Cells("POnCall").Value = Format(s_Time / 60, "##0.0")
                End If
                If .OT > 0 Then
                    oRow.Cells("POT").Value = Format(.OT, "##0.0")
                    OT_TOTAL = OT_TOTAL + .OT
                End If

                ' With Milage at 100 the whole pay counts as W2, so the commission text is left
                ' blank.
                If .oTechPay > 0 And .Milage <> 100 Then
                    oRow.Cells("$ Commission").Value = String.Format("{0:c}", .oTechPay)
                End If
                ' With pay 1000 and Milage 80: Value (W2) = 800, and mm = 200 goes to Mileage.
                Value = .oTechPay * (.Milage * 0.01)
                If Value > 0 Then
                    oRow.Cells("W2 Wages").Value = String.Format("{0:c}", Value)
                End If
                mm = .oTechPay - Value
                If mm > 0 Then
                    oRow.Cells("Mileage").Value = String.Format("{0:c}", mm)
                End If

                tmiles = tmiles + mm
                If .Total_Completed > 0 Then
                    oRow.Cells("Total Completed").Value = .Total_Completed & "  (" & .Completed_Percent.ToString("##0.#") & "%)"
                End If
                sTOTAL += .Total_Completed
                If .Total_Core > 0 Then
                    oRow.Cells("Total Core").Value = .Total_Core & "  (" & .Core_Percent.ToString("##0.#") & "%)"
                End If
                sTotalCore += .Total_Core

                ' Example: Completed_Percent 55.3 minus base 50 gives 5.3; times adjustment 2
                ' gives 10.6, so the penalty is 10.6% of Value. The percent is rounded to one
                ' decimal through its text form first.
                pTotal = Val(.Completed_Percent.ToString("##0.#")) - Val(mod_General.Clean_Money(tstxtPercent_Base.Text))
                If pTotal > 0 Then
                    pTotal = Val((pTotal * Val(mod_General.Clean_Money(tstxtAdjustment.Text))).ToString("##0.#"))
                    If pTotal > 0 Then
                        oRow.Cells("Penalty").Value = pTotal & "%  (" & (Value * (pTotal * 0.01)).ToString("c") & ")"
                        ' The completion penalty lowers Value before the core penalty, so the core
                        ' penalty applies to the reduced amount: 800 − 84.80 = 715.20, then 4%
                        ' core takes 28.61, leaving 686.59.
                        Value = Value - (Value * (pTotal * 0.01))
                    End If
                End If

                pPenalty_Core = Val(.Core_Percent.ToString("##0.#")) - Val(mod_General.Clean_Money(tstxtCore_Limit.Text))
                If pPenalty_Core > 0 Then
                    pPenalty_Core = Val((pPenalty_Core * Val(mod_General.Clean_Money(tstxtCore_Pent.Text))).ToString("##0.#"))
                    If pPenalty_Core > 0 Then
                        oRow.Cells("Core Penalty").Value = pPenalty_Core & "%  (" & (Value * (pPenalty_Core * 0.01)).ToString("c") & ")"
                        Value = Value - (Value * (pPenalty_Core * 0.01))
                    End If
                End If

                ' bPercent adds, for each tech, completed share × core share as fractions,
                ' skipping zero shares. tPercent adds worked share × completed share. Both end up
                ' as percentages in the Weighted Avg labels.
                If .Completed_Percent <> 0 And .Core_Percent <> 0 Then
                    bPercent += ((.Completed_Percent * 0.01) * (.Core_Percent * 0.01))
                End If
                tPercent += ((.Worked_Percent * 0.01) * (.Completed_Percent * 0.01))

                If Value > 0 Then
                    oRow.Cells("Adjusted W2 Wages").Value = Value.ToString("c")
                End If
                If .Total_Milage > 0 Then
                    oRow.Cells("Total Miles").Value = .Total_Milage
                End If
                lTOTAL += .Total_Milage

                If mm > 0 Then
                    ' Mileage dollars per mile: 200 over 400 miles shows $0.50.
                    oRow.Cells("Cents Per Mile").Value = String.Format("{0:c}", (mm / .Total_Milage))
                End If
                ' OT_Value = OT / (2 × TotalHours) × Value: 45 hours with 5 OT and Value 900 gives
                ' 5/90 × 900 = 50. With zero hours this is 0/0, which is NaN for Double; NaN fails
                ' every > 0 test, so the cells stay blank.
                OT_Value = ((.OT / (.TotalHours * 2)) * Value)
                If OT_Value > 0 Then
                    oRow.Cells("$ Overtime").Value = String.Format("{0:c}", OT_Value)
                End If
                o_Time = OT_Value
                ' A negative overtime value is not added to $ Total, which then equals Value
                ' alone.
                If Val(o_Time.ToString) < 0 Then
                    o_Time = 0
                End If
                o_Time += Value
                If o_Time > 0 Then
                    oRow.Cells("$ Total").Value = String.Format("{0:c}", o_Time)
                End If
                If .lWorked > 0 Then
                    oRow.Cells("LORRILIA").Value = Format(.lWorked / 60, "#,##0.0")
                End If

                ' Val(" " & x) converts through text; Val stops at the first character that is not
                ' a number, so a NaN adds 0 to the total.
                gL_Time = gL_Time + Val(" " & mm)
                OT_Pay_TOTAL = OT_Pay_TOTAL + Val(" " & OT_Value)
                ' lLSCTOTAL is a Long, so each one-decimal value is rounded to a whole number as
                ' it is added.
                lLSCTOTAL = lLSCTOTAL + Val(Format(.lWorked / 60, "###0.0"))


                ss = ss + Val(" " & OT_Value + mm)
                ' Per-hour rates use the penalised Value: (686.59 + 50) / 45 hours ≈ $16.37 with
                ' overtime, 686.59 / 45 ≈ $15.26 without.
                If Value > 0 And .TotalHours > 0 Then
                    oRow.Cells("$ Per Hour").Value = String.Format("{0:c}", ((Value + OT_Value) / .TotalHours))
                    oRow.Cells("$ Per Hour w/o OT").Value = String.Format("{0:c}", (Value / .TotalHours))
                End If

                If mm > 0 Then
                    c_Time = c_Time + 1
                End If
                t_Time = t_Time + Val(" " & (mm / .TotalHours))

                oRow.EndEdit()

            End With

        Next

        ' The sums are fractions, so they are multiplied by 100 for display: 0.253 shows "25.3%".
        lblWeighted_Avg.Text = "Weighted Avg: " & (bPercent * 100).ToString("##0.0") & "%"
        lblWeighted_Avg2.Text = "Weighted Avg: " & (tPercent * 100).ToString("##0.0") & "%"

        ' The Totals row's $ Total is total overtime pay plus total commission; it does not add
        ' the adjusted W2 values.
        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = "Totals"
        oRow.Cells("LORRILIA").Value = lLSCTOTAL
        oRow.Cells("Mileage").Value = String.Format("{0:c}", tmiles)
        oRow.Cells("Total Miles").Value = lTOTAL
        oRow.Cells("PWorked").Value = Format(tTOTAL, "##0.0")
        oRow.Cells("POT").Value = Format(OT_TOTAL, "##0.0")
        oRow.Cells("Total Completed").Value = sTOTAL
        oRow.Cells("Total Core").Value = sTotalCore
        oRow.Cells("$ Overtime").Value = String.Format("{0:c}", OT_Pay_TOTAL)
        oRow.Cells("$ Commission").Value = String.Format("{0:c}", oTechComm)
        oRow.Cells("$ Total").Value = String.Format("{0:c}", OT_Pay_TOTAL + oTechComm)
        oRow.Cells("D1N").Value = Format(Day1G, "##0.0")
        oRow.Cells("D2N").Value = Format(Day2G, "##0.0")
        oRow.Cells("D3N").Value = Format(Day3G, "##0.0")
        oRow.Cells("D4N").Value = Format(Day4G, "##0.0")
        oRow.Cells("D5N").Value = Format(Day5G, "##0.0")
        oRow.Cells("D6N").Value = Format(Day6G, "##0.0")
        oRow.Cells("D7N").Value = Format(Day7G, "##0.0")
        oRow.EndEdit()

        ' An empty row separates the totals from the footer rows that echo the weighted averages
        ' and the four penalty settings.
        gxData.AddItem()
        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = lblWeighted_Avg2.Text
        oRow.EndEdit()

        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = "Completion Limit: " & tstxtPercent_Base.Text
        oRow.EndEdit()

        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = "Penalty: " & tstxtAdjustment.Text
        oRow.EndEdit()

        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = lblWeighted_Avg.Text
        oRow.EndEdit()

        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = "Core Limit: " & tstxtCore_Limit.Text
        oRow.EndEdit()
        oRow = gxData.AddItem()
        oRow.BeginEdit()
        oRow.Cells("Tech").Value = "Penalty: " & tstxtCore_Pent.Text
        oRow.EndEdit()

    End Sub

    ''' <summary>
    ''' Sets the end date six days after the start at 23:59:59, giving a seven-day default range,
    ''' then builds the grid and subscribes to server responses.
    ''' </summary>
    Private Sub frm_Report__Tech_Hourly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = My.Resources.icon_report
        rf.Setup(Per.mod_Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Expanded, 0)

        Dim dDate As Date = New Date(rf.getDate_Start.Year, rf.getDate_Start.Month, rf.getDate_Start.Day, 23, 59, 59)
        rf.set_Date_End(dDate.AddDays(6))
        Setup_Columns()

        ' Paired with the RemoveHandler in FormClosing.
        AddHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    ''' <summary>
    ''' Answers carrying another Page_ID are ignored. Invoke runs the action on the form's thread
    ''' and waits, so the controls are touched only there.
    ''' </summary>
    Private Sub Connection_Response(ByVal r As Request_Details)
        If r.Page_ID = my_page_id Then
            Invoke(New Delegate__Response(AddressOf Connection_Response_Action), New Object() {r})
        End If
    End Sub
    ''' <summary>
    ''' Dispatches by header: weekly answers to Report_Arrived, range weeks to the queue chain,
    ''' totals to Report_Tech_Totals__Finished.
    ''' </summary>
    Private Sub Connection_Response_Action(ByVal r As Request_Details)
        Select Case r.header
            Case Sections.Reporting__Hourly_Sheet__Tech
                Report_Arrived(r.Results)

            ' Stores this week's text in arrival order and asks for the next week, so the range
            ' requests run one at a time.
            Case Sections.Reporting__Hourly_Sheet__Tech__Range
                report_range__Data.Add(r.Results)
                Pull_Range__Next()

            Case Sections.Reporting__Hourly_Sheet__Tech__Total
                Report_Tech_Totals__Finished(r.Results)
        End Select
    End Sub

    Private Sub frm_Report__CallStats_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Without this, the shared Response event would keep calling into the closed form.
        RemoveHandler IDSS.WCF_Engine.Req.Response, AddressOf Connection_Response
    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll
        ' Copies the scroll value into txtMod, the gap used by the Standard option.
        txtMod.Text = HScrollBar1.Value
    End Sub

    Private Sub buttPullLSReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Tab 1 exports gxData under a fixed title; any other tab exports gxR titled with New_header.
    ''' </summary>
    Private Sub tsbuttExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbuttExport.Click
        If TabControl1.SelectedIndex = 1 Then
            IDSS.Export_PHASEOUT.v2(gxData, "Report Tech Hourly", "Tech Hourly - v1.0", "", False, False, False, False)
        Else
            IDSS.Export_PHASEOUT.v2(gxR, "Report Tech Hourly", New_header & " - v1.0", "", False, False, False, False)
        End If

    End Sub

    ''' <summary>
    ''' Shades the Tech column and days 2, 4 and 6 with the HO style on every row, giving
    ''' alternating bands of days.
    ''' </summary>
    Private Sub gxData_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxData.FormattingRow
        e.Row.Cells("Tech").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D2N").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D2T1").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D2T2").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D4N").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D4T1").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D4T2").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D6N").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D6T1").FormatStyle = gxData.FormatStyles("HO")
        e.Row.Cells("D6T2").FormatStyle = gxData.FormatStyles("HO")
    End Sub

    ''' <summary>
    ''' Flips each time column on its own, so columns hidden by Show_TReport become visible again
    ''' after one click.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim i As Integer
        For i = 1 To 7
            gxData.RootTable.Columns("D" & i & "T1").Visible = Not gxData.RootTable.Columns("D" & i & "T1").Visible
            gxData.RootTable.Columns("D" & i & "T2").Visible = Not gxData.RootTable.Columns("D" & i & "T2").Visible
        Next
    End Sub

    ''' <summary>
    ''' Same settings and two paths as Pull_report, but with an end date and the totals service; the
    ''' button is restored in Report_Tech_Totals__Finished or in the Catch.
    ''' </summary>
    Private Sub buttPullTotals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullTotals.Click
        Dim sLocs As String = ""
        Dim sData As String = ""
        Dim loc_Qty As Byte

        If Not rf.is_Loc_Checked = True Then
            MsgBox("You must select a location.", , "Pull Report")
            Exit Sub
        End If

        buttPullTotals.Enabled = False
        buttPullTotals.Text = "Please Wait.."
        buttPullTotals.Refresh()

        ' Rejects spans of more than 32 days and restores the button: 32 days apart is allowed, 33
        ' is not.
        If DateAndTime.DateDiff(DateInterval.Day, rf.getDate_Start, rf.getDate_End) > 32 Then
            MessageBox.Show("You can only run this report for 1 month at a time.", "Pull Report")
            buttPullTotals.Enabled = True
            buttPullTotals.Text = "Tech Totals"
            Exit Sub
        End If

        Dim ii As Integer = sInt(txtNewDay.Text.Trim)
        Dim s As String = ""
        s &= "Report: Tech Totals" & vbNewLine
        s &= "Date Range: " & rf.getDate_Start.ToShortDateString & " to " & rf.getDate_End.Date.ToShortDateString & vbNewLine

        If rbGap_Standard.Checked Then
            s &= "Gap Time: " & txtMod.Text.Trim & vbNewLine
            ii = sInt(txtMod.Text.Trim)
        ElseIf rbGap_Full.Checked Then
            s &= "Gap Time: Full" & vbNewLine
            ii = 1
        ElseIf rbGap_None.Checked Then
            s &= "Gap Time: None" & vbNewLine
            ii = sInt(txtNewDay.Text.Trim)
        End If

        s &= "New Work Day Gap Time: " & txtNewDay.Text.Trim & vbNewLine

        If cbIgnoreVoids.Checked Then
            s &= "Voids:  Ignored" & vbNewLine
        Else
            s &= "Voids:  Included" & vbNewLine
        End If

        '0 = Dispatched
        '1 = Accepted / Directed
        '2 = Enroute
        '3 = Onsite
        Dim iFirst As Integer = 0
        Dim iRemaing As Integer = 0
        If rbFirst_Dispatched.Checked Then
            s &= "First call of the day starts on:  Dispatched" & vbNewLine
            iFirst = 0
        ElseIf rbFirst_Accepted.Checked Then
            s &= "First call of the day starts on:  Accepted" & vbNewLine
            iFirst = 1
        ElseIf rbFirst_Enroute.Checked Then
            s &= "First call of the day starts on:  Enroute" & vbNewLine
            iFirst = 2
        ElseIf rbFirst_Onsite.Checked Then
            s &= "First call of the day starts on:  Onsite" & vbNewLine
            iFirst = 3
        End If

        If rbStart_Dispatched.Checked Then
            s &= "Remaing calls starts on:  Dispatched" & vbNewLine
            iRemaing = 0
        ElseIf rbStart_Accepted.Checked Then
            s &= "Remaing calls starts on:  Accepted" & vbNewLine
            iRemaing = 1
        ElseIf rbStart_Enroute.Checked Then
            s &= "Remaing calls starts on:  Enroute" & vbNewLine
            iRemaing = 2
        ElseIf rbStart_Onsite.Checked Then
            s &= "Remaing calls starts on:  Onsite" & vbNewLine
            iRemaing = 3
        End If
        s &= "All calls end on:  Completed" & vbNewLine

        If rbTimerReset_WorkWeek.Checked Then
            s &= "Timer Resets:  At the start and end of the work week" & vbNewLine
        Else
            s &= "Timer Resets:  Never" & vbNewLine
        End If

        s &= "-Locksmith calls ignored" & vbNewLine

        txtResultDescription.Text = s

        DoEvents()

        ' The location names are added to the description after it has first been shown, then it
        ' is shown again.
        Dim locs = rf.get_Selected_Locations()
        For Each l In locs
            loc_Qty = loc_Qty + 1
            sLocs = sLocs & l.ToString & "<"
            s &= IDSS.Location.Locations.Get__Name_Full(l) & vbNewLine
        Next
        sLocs = loc_Qty & "<" & sLocs
        txtResultDescription.Text = s

        Try
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                ' The order differs from the weekly request: the end date follows the start, timer
                ' reset comes before the first and remaining codes, and voids come last.
                IDSS.WCF_Engine.SendData(Sections.Reporting__Hourly_Sheet__Tech__Total, Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, rf.getDate_Start_SDT, rf.getDate_End_SDT, CStr(ii), CStr(rbTimerReset_WorkWeek.Checked), CStr(iFirst), CStr(iRemaing), CStr(sInt(txtNewDay.Text.Trim)), CStr(cbIgnoreVoids.Checked)}, New Long() {rf.getMA_ID}, Nothing)
            Else
                sData = My.WebServices.WelroTra_Reports_p_reports.report__Tech_Shift__Total_v2("YOUR_REPORTS_SERVICE_KEY", sLocs, rf.getDate_Start, rf.getDate_End, ii, rbTimerReset_WorkWeek.Checked, iFirst, iRemaing, sInt(txtNewDay.Text.Trim), cbIgnoreVoids.Checked)
                Report_Tech_Totals__Finished(sData)
            End If
        Catch
            buttPullTotals.Enabled = True
            buttPullTotals.Text = "Tech Totals"
            MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Switches to the data tab before parsing, so the rows appear on the visible tab; then
    ''' restores the button.
    ''' </summary>
    Private Sub Report_Tech_Totals__Finished(ByVal sData As String)
        DoEvents()
        TabControl1.SelectTab(1)
        Show_TReport(sData)
        buttPullTotals.Enabled = True
        buttPullTotals.Text = "Tech Totals"
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' All four penalty boxes rerun the refresh, so penalties and adjusted wages update as the user
    ''' types.
    ''' </summary>
    Private Sub tstxtAdjustment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstxtAdjustment.TextChanged
        Refresh_Report()
    End Sub

    Private Sub tstxtPercent_Base_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstxtPercent_Base.TextChanged
        Refresh_Report()
    End Sub

    Private Sub tstxtCore_Limit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstxtCore_Limit.TextChanged
        Refresh_Report()
    End Sub

    Private Sub tstxtCore_Pent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstxtCore_Pent.TextChanged
        Refresh_Report()
    End Sub


    ''' <summary>
    ''' Starts the multi-week report. Set_Loc_Filter both checks the selection and fills Loc_Filter,
    ''' which the Shift path needs.
    ''' </summary>
    Private Sub buttPullRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttPullRange.Click
        If Set_Loc_Filter() = False Then Exit Sub

        New_header = "Tech Hourly Range: " & rf.getDate_Start.Date & " to " & rf.getDate_End.Date
        buttPullRange.Enabled = False

        Dim ii As Integer = sInt(txtNewDay.Text.Trim)
        Dim s As String = ""
        s &= "Report: Tech Range" & vbNewLine
        s &= "Date Range: " & rf.getDate_Start.ToShortDateString & " to " & rf.getDate_End.Date.ToShortDateString & vbNewLine

        If rbGap_Standard.Checked Then
            s &= "Gap Time: " & txtMod.Text.Trim & vbNewLine
            ii = sInt(txtMod.Text.Trim)
        ElseIf rbGap_Full.Checked Then
            s &= "Gap Time: Full" & vbNewLine
            ii = 1
        ElseIf rbGap_None.Checked Then
            s &= "Gap Time: None" & vbNewLine
            ii = sInt(txtNewDay.Text.Trim)
        End If
        s &= "New Work Day Gap Time: " & txtNewDay.Text.Trim & vbNewLine
        If cbIgnoreVoids.Checked Then
            s &= "Voids:  Ignored" & vbNewLine
        Else
            s &= "Voids:  Included" & vbNewLine
        End If

        If rbFirst_Dispatched.Checked Then
            s &= "First call of the day starts on:  Dispatched" & vbNewLine
        ElseIf rbFirst_Accepted.Checked Then
            s &= "First call of the day starts on:  Accepted" & vbNewLine
        ElseIf rbFirst_Enroute.Checked Then
            s &= "First call of the day starts on:  Enroute" & vbNewLine
        ElseIf rbFirst_Onsite.Checked Then
            s &= "First call of the day starts on:  Onsite" & vbNewLine
        End If

        If rbStart_Dispatched.Checked Then
            s &= "Remaing calls starts on:  Dispatched" & vbNewLine
        ElseIf rbStart_Accepted.Checked Then
            s &= "Remaing calls starts on:  Accepted" & vbNewLine
        ElseIf rbStart_Enroute.Checked Then
            s &= "Remaing calls starts on:  Enroute" & vbNewLine
        ElseIf rbStart_Onsite.Checked Then
            s &= "Remaing calls starts on:  Onsite" & vbNewLine
        End If

        s &= "All calls end on:  Completed" & vbNewLine

        If rbTimerReset_WorkWeek.Checked Then
            s &= "Timer Resets:  At the start and end of the work week" & vbNewLine
        Else
            s &= "Timer Resets:  Never" & vbNewLine
        End If

        s &= "-Locksmith calls ignored" & vbNewLine

        txtResultDescription.Text = s


        ' Without Shift, weeks are requested through the response chain; with Shift,
        ' Pull_Range__Thread calls the service for each week on a worker thread.
        If My.Computer.Keyboard.ShiftKeyDown = False Then
            Text = "Tech Ranged Hourly"
            Pull_Range__Start()
        Else
            Text = "Tech Ranged Hourly Old"
            Dim t As New Threading.Thread(AddressOf Pull_Range__Thread)
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' Returns False with a message when no location is chosen; otherwise stores the count-prefixed
    ''' list, e.g. "2&lt;3&lt;7&lt;", in Loc_Filter.
    ''' </summary>
    Private Function Set_Loc_Filter() As Boolean
        Dim sLocs As String = ""
        Dim loc_Qty As Byte
        If rf.is_Loc_Checked = False Then
            MsgBox("You must select a location.", , "Pull Report")

            Return False
        Else
            Dim locs = rf.get_Selected_Locations()
            For Each l In locs
                loc_Qty = loc_Qty + 1
                sLocs = sLocs & l.ToString & "<"
            Next
            Loc_Filter = loc_Qty & "<" & sLocs

            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads the settings once into the report_range__ fields, fills the queue with one start date
    ''' per week and sends the first request.
    ''' </summary>
    Private Sub Pull_Range__Start()
        Dim s_Gap As Integer = sInt(txtNewDay.Text.Trim)
        If rbGap_Standard.Checked Then
            s_Gap = sInt(txtMod.Text.Trim)
        ElseIf rbGap_Full.Checked Then
            s_Gap = 1
        ElseIf rbGap_None.Checked Then
            s_Gap = sInt(txtNewDay.Text.Trim)
        End If

        Dim i_NewDay_Gap As Boolean = cbIgnoreVoids.Checked

        Dim first_Col As Integer = 0
        Dim remaining_Col As Integer = 0
        If rbFirst_Dispatched.Checked Then
            first_Col = 0
        ElseIf rbFirst_Accepted.Checked Then
            first_Col = 1
        ElseIf rbFirst_Enroute.Checked Then
            first_Col = 2
        ElseIf rbFirst_Onsite.Checked Then
            first_Col = 3
        End If
        If rbStart_Dispatched.Checked Then
            remaining_Col = 0
        ElseIf rbStart_Accepted.Checked Then
            remaining_Col = 1
        ElseIf rbStart_Enroute.Checked Then
            remaining_Col = 2
        ElseIf rbStart_Onsite.Checked Then
            remaining_Col = 3
        End If


        Try
            Dim d As Date
            Dim i As Integer

            ' determine total weeks
            Dim total As Integer = 0
            ' Counts week starts up to the end date: with end = start + 19, the starts +0, +7 and
            ' +14 count and +21 stops the loop, so total is 3.
            d = rf.getDate_Start
            Do Until d > rf.getDate_End
                total += 1
                d = d.AddDays(7)
            Loop

            ' set up new requests 
            report_range__Data.Clear()
            ' Clearing both collections keeps leftovers from an earlier range run out of this one.
            report_range__Days.Clear()
            report_range__Gap = s_Gap
            report_range__First = first_Col
            report_range__Remaining = remaining_Col
            report_range__Total = total

            d = rf.getDate_Start
            For i = 1 To total
                report_range__Days.Enqueue(d)
                d = d.AddDays(7)
            Next
            ' Only the first request is sent here; each answer in Connection_Response_Action
            ' triggers the next.
            Pull_Range__Next()
        Catch ex As Exception
            ' Any exception restores the range button and shows the connection message.
            Pull_Range__Failed()
        End Try
    End Sub
    ''' <summary>
    ''' Called once to start and once after each week's answer. It either sends the next week or,
    ''' when the queue is empty, hands the collected texts on for drawing.
    ''' </summary>
    Private Sub Pull_Range__Next()
        If report_range__Days.Count = 0 Then
            ' done    
            ReDim Me.report_data(report_range__Data.Count)
            Me.report_data(0) = ""
            For i As Integer = 1 To report_range__Data.Count
                Me.report_data(i) = report_range__Data(i - 1)
            Next
            Pull_Range__Finished()
        Else
            ' start next
            Pull_Range__Progress(report_range__Total - report_range__Days.Count, report_range__Total)
            ' Dequeue removes this week's start date, so the queue shrinks by one per request and
            ' empties after the last.
            IDSS.WCF_Engine.SendData(Sections.Reporting__Hourly_Sheet__Tech__Range, Sections.Reporting, 0, my_page_id, New String() {rf.get_Locs, IDSS.Date_TS.get_SDT(report_range__Days.Dequeue), CStr(report_range__Gap), CStr(cbIgnoreVoids.Checked), CStr(report_range__First), CStr(report_range__Remaining), CStr(rbTimerReset_WorkWeek.Checked), CStr(sInt(txtNewDay.Text.Trim))}, New Long() {rf.getMA_ID}, Nothing)
        End If
    End Sub


    Private Sub Pull_Range__Thread()
        ' (only called when the Shift key is down... uses old report)
        Dim s_Gap As Integer = sInt(txtNewDay.Text.Trim)
        If rbGap_Standard.Checked Then
            s_Gap = sInt(txtMod.Text.Trim)
        ElseIf rbGap_Full.Checked Then
            s_Gap = 1
        ElseIf rbGap_None.Checked Then
            s_Gap = sInt(txtNewDay.Text.Trim)
        End If

        Dim i_NewDay_Gap As Boolean = cbIgnoreVoids.Checked

        Dim first_Col As Integer = 0
        Dim remaining_Col As Integer = 0
        If rbFirst_Dispatched.Checked Then
            first_Col = 0
        ElseIf rbFirst_Accepted.Checked Then
            first_Col = 1
        ElseIf rbFirst_Enroute.Checked Then
            first_Col = 2
        ElseIf rbFirst_Onsite.Checked Then
            first_Col = 3
        End If
        If rbStart_Dispatched.Checked Then
            remaining_Col = 0
        ElseIf rbStart_Accepted.Checked Then
            remaining_Col = 1
        ElseIf rbStart_Enroute.Checked Then
            remaining_Col = 2
        ElseIf rbStart_Onsite.Checked Then
            remaining_Col = 3
        End If


        Try
            Dim d As Date
            Dim i As Integer

            ' determine total weeks
            Dim total As Integer = 0
            d = rf.getDate_Start
            Do Until d > rf.getDate_End
                total += 1
                d = d.AddDays(7)
            Loop

            ' One slot per week, used from 1 to total.
            ReDim report_data(total)
            For i = 1 To total
                report_data(total) = ""
            Next

            ' run reports
            d = rf.getDate_Start
            For i = 1 To total
                ' One blocking service call per week; d moves forward seven days after each.
                report_data(i) = My.WebServices.WelroTra_Reports_p_reports.report__Tech_Shift_v4("YOUR_REPORTS_SERVICE_KEY", Loc_Filter, d, s_Gap, cbIgnoreVoids.Checked, first_Col, remaining_Col, rbTimerReset_WorkWeek.Checked, sInt(txtNewDay.Text.Trim))
                d = d.AddDays(7)
                ' Invoke passes the week number and total to the form's thread after each week.
                Invoke(New Pull_Range__Progress_del(AddressOf Pull_Range__Progress), i, total)
            Next

            ' done
            Invoke(New MethodInvoker(AddressOf Pull_Range__Finished))
        Catch ex As Exception
            Invoke(New MethodInvoker(AddressOf Pull_Range__Failed))
        End Try
    End Sub

    ''' <summary>
    ''' Shows "Progress i/total" on the range button.
    ''' </summary>
    Private Sub Pull_Range__Progress(ByVal i As Integer, ByVal iTotal As Integer)
        buttPullRange.Text = "Progress " & i & "/" & iTotal
    End Sub

    ''' <summary>
    ''' Restores the range button and shows the connection message on the form's thread.
    ''' </summary>
    Private Sub Pull_Range__Failed()
        buttPullRange.Enabled = True
        buttPullRange.Text = "Tech Range"
        MessageBox.Show("Your internet connection has dropped or your firewall is currently blocking Pulsar.  Please try again.", "Pulsar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Restores the button, merges and draws the weeks, then switches to the range tab.
    ''' </summary>
    Private Sub Pull_Range__Finished()
        buttPullRange.Enabled = True
        buttPullRange.Text = "Tech Range"

        Show_Range_Report()
        TabControl1.SelectTab(2)
        Play_Sound(1)
    End Sub

    ''' <summary>
    ''' One weekly answer text per slot from 1 to the number of weeks; slot 0 is "".
    ''' </summary>
    Private report_data() As String

    ''' <summary>
    ''' State shared by Pull_Range__Start, Pull_Range__Next and the response handler while a range
    ''' request chain runs.
    ''' </summary>
    Private report_range__Days As New Queue(Of Date)
    Private report_range__Data As New List(Of String)
    Private report_range__Gap As Integer
    Private report_range__First As Integer
    Private report_range__Remaining As Integer
    Private report_range__Total As Integer


    ''' <summary>
    ''' Setup must run first, because Fix_data and Refresh address gxR's day columns by keys it
    ''' creates. Any exception is shown in a message instead of being thrown.
    ''' </summary>
    Private Sub Show_Range_Report()
        Try
            Show_Range_Report__Setup()
            Show_Range_Report__Fix_data()
            Show_Range_Report__Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tech Hourly")
        End Try
    End Sub

    ''' <summary>
    ''' Merges the weekly texts into oTechsR, one row per raw tech id, placing each week's days at
    ''' their position in the full range and adding up the totals.
    ''' </summary>
    Private Sub Show_Range_Report__Fix_data()
        ReDim oTechsR(0)
        Dim numOfDays As Integer = 0

        Dim iDay As Integer = 0
        Dim d As Date
        Dim sd, s1, temp As String

        ' numOfDays counts the days from start to end inclusive; a 20-day range gives D1N to D20N.
        iDay = 0
        d = Me.rf.getDate_Start
        Do Until d > Me.rf.getDate_End
            iDay += 1
            numOfDays += 1
            gxR.RootTable.Columns("D" & iDay & "N").Caption = MonthName(d.Month, True) & " " & Gen.Gen.Day_Pretty(d.Day)
            gxR.RootTable.Columns("D" & iDay & "N").Visible = True
            d = d.AddDays(1)
        Loop


        Dim iSUBA As Integer = 0
        For iWeek As Integer = 1 To report_data.GetUpperBound(0)
            ' Day offset for this week: week 1 gives 0, week 2 gives 7, week 3 gives 14, so day j
            ' of the week lands in Dayi(iSUBA + j).
            iSUBA = (7 * iWeek) - 7

            ' extract next record
            sd = Me.report_data(iWeek)
            ' read elements of record
            d = CDate(Cut(sd, "hg95ks"))
            Do Until sd = ""
                s1 = Cut(sd, "juAfj4")

                ' Searches by raw id. When no match is found, the loop ends with iDay one past the
                ' upper bound, and that index becomes the new tech's slot.
                temp = Cut(s1, "hg95ks")
                For iDay = 1 To oTechsR.GetUpperBound(0)
                    If oTechsR(iDay).sSysID = temp Then Exit For
                Next
                If iDay > oTechsR.GetUpperBound(0) Then
                    ReDim Preserve oTechsR(iDay)
                    ReDim Preserve oTechsR(iDay).dStart_Time(7)
                    ReDim Preserve oTechsR(iDay).dEnd_Time(7)
                    ' Dayi gets one slot per day of the range, so later weeks fit into the same
                    ' row.
                    ReDim Preserve oTechsR(iDay).Dayi(numOfDays)
                    oTechsR(iDay).Milage = 0
                End If

                With oTechsR(iDay)
                    .Ignore = False

                    .sSysID = temp
                    ' The display name and W2 percent are resolved only the first time a tech is
                    ' seen.
                    If .sTech = "" Then
                        .sTech = temp
                        For Array_Pos As Integer = 1 To Personnel_OLD_LIST.GetUpperBound(0)
                            If Personnel_OLD_LIST(Array_Pos).ID.ToUpper = .sTech.ToUpper Then
                                .sTech = Personnel_OLD_LIST(Array_Pos).Displayed_ID
                                If .Milage = 0 Then
                                    .Milage = Personnel_OLD_LIST(Array_Pos).Payroll.Taxable_Income
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    ' Pay and mileage add up across weeks.
                    .oTechPay += Val(Cut(s1, "hg95ks"))
                    .Total_Milage += Val(Cut(s1, "hg95ks"))
                    ' Each day has three fields: hours, then start and end, which are skipped.
                    ' Days past the range end are read without being stored so the later fields
                    ' stay aligned. In a 20-day range, week 3 covers days 15 to 21 and day 21 is
                    ' skipped.
                    For iDay = iSUBA + 1 To iSUBA + 7
                        If iDay <= .Dayi.GetUpperBound(0) Then
                            .Dayi(iDay) += Val(Cut(s1, "hg95ks")) / 60
                        Else
                            Cut(s1, "hg95ks")
                        End If
                        Cut(s1, "hg95ks")
                        Cut(s1, "hg95ks")
                    Next

                    .lWorked += sLong(Cut(s1, "hg95ks"))
                    .Total_Completed += sInt(Cut(s1, "hg95ks"))
                    .Total_Core += sInt(Cut(s1, "hg95ks"))

                End With
            Loop

            ' TotalHours is rebuilt from Dayi after every week, so after the last week it holds
            ' the sum over the whole range.
            Dim iTotalHours As Long = 0
            For iDay = 1 To oTechsR.GetUpperBound(0)
                oTechsR(iDay).TotalHours = 0
                For ii As Integer = 1 To numOfDays
                    oTechsR(iDay).TotalHours += oTechsR(iDay).Dayi(ii)
                Next
                iTotalHours += oTechsR(iDay).TotalHours
            Next

        Next
    End Sub
    ''' <summary>
    ''' Rebuilds gxR on each range run: clears rows and columns and adds one DnN column per day from
    ''' start to end, then the pay and mileage columns.
    ''' </summary>
    Private Sub Show_Range_Report__Setup()
        Dim fs As New GridEXFormatStyle()
        fs.Key = "HO"
        fs.BackColor = Color.LightGray
        gxR.FormatStyles.Add(fs)
        gxR.ClearItems()
        gxR.RootTable.Columns.Clear()
        gxR.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        gxR.RowHeaderContent = RowHeaderContent.RowPosition

        Dim c As GridEXColumn
        c = New GridEXColumn("Tech")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)

        Dim i As Integer = 0
        Dim d As Date = Me.rf.getDate_Start
        Do Until d > Me.rf.getDate_End
            i += 1
            c = New GridEXColumn("D" & i & "N")
            c.Caption = MonthName(d.Month, True) & " " & Gen.Gen.Day_Pretty(d.Day)
            c.Width = 60
            gxR.RootTable.Columns.Add(c)
            d = d.AddDays(1)
        Loop

        c = New GridEXColumn("PWorked")
        c.Caption = "Hours Worked"
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("POnCall")
        c.Caption = "Hours On Call"
        c.Width = 80
        c.Visible = False
        gxR.RootTable.Columns.Add(c)

        c = New GridEXColumn("$ Total")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Per Hour")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)

        c = New GridEXColumn("Mileage")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("Total Miles")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("Cents Per Mile")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
    End Sub
    ''' <summary>
    ''' Builds the same gxR layout as Show_Range_Report__Setup.
    ''' </summary>
    Private Sub Show_Range_Report__v2__Setup()
        Dim fs As New GridEXFormatStyle()
        fs.Key = "HO"
        fs.BackColor = Color.LightGray
        gxR.FormatStyles.Add(fs)
        gxR.ClearItems()
        gxR.RootTable.Columns.Clear()
        gxR.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        gxR.RowHeaderContent = RowHeaderContent.RowPosition

        Dim c As GridEXColumn
        c = New GridEXColumn("Tech")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)

        Dim i As Integer = 0
        Dim d As Date = Me.rf.getDate_Start
        Do Until d > Me.rf.getDate_End
            i += 1
            c = New GridEXColumn("D" & i & "N")
            c.Caption = MonthName(d.Month, True) & " " & Gen.Gen.Day_Pretty(d.Day)
            c.Width = 60
            gxR.RootTable.Columns.Add(c)
            d = d.AddDays(1)
        Loop

        c = New GridEXColumn("PWorked")
        c.Caption = "Hours Worked"
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("POnCall")
        c.Caption = "Hours On Call"
        c.Width = 80
        c.Visible = False
        gxR.RootTable.Columns.Add(c)

        c = New GridEXColumn("$ Total")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("$ Per Hour")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)

        c = New GridEXColumn("Mileage")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("Total Miles")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
        c = New GridEXColumn("Cents Per Mile")
        c.Width = 80
        gxR.RootTable.Columns.Add(c)
    End Sub
    ''' <summary>
    ''' Draws one gxR row per merged tech, using the same W2, penalty, overtime and mileage
    ''' arithmetic as Refresh_Report.
    ''' </summary>
    Private Sub Show_Range_Report__Refresh()
        gxR.ClearItems()

        Dim i As Integer
        Dim iday As Integer
        Dim oRow As GridEXRow

        Dim t_Miles As Double
        Dim ohd As Double
        Dim gL_Time As Double = 0
        Dim t_OT As Double = 0
        Dim t_Time As Double = 0
        Dim h_Time As Double = 0
        Dim c_Time As Integer = 0
        Dim t_LSCTOTAL As Long = 0
        Dim lTOTAL As Long = 0
        Dim tmiles As Double = 0
        Dim tTotal As Double = 0
        Dim oTechOT As Double = 0
        Dim Value As Double = 0
        Dim o_Time As Double = 0
        Dim tPercent As Double = 0
        Dim sTOTAL As Long = 0
        Dim pPenalty As Single = 0
        Dim sTotalCore As Long = 0
        Dim pPenalty_Core As Single = 0
        Dim bPercent As Single = 0

        For i = 1 To oTechsR.GetUpperBound(0)
            With oTechsR(i)

                oRow = gxR.AddItem()
                oRow.BeginEdit()
                oRow.Cells("Tech").Value = .sTech
                ' One cell per Dayi slot, matching the DnN columns Setup created for the same
                ' range.
                For iday = 1 To .Dayi.GetUpperBound(0)
                    oRow.Cells("D" & iday & "N").Value = IIf(.Dayi(iday) = 0, "", Format(.Dayi(iday), "##0.0"))
                Next
                If .TotalHours > 0 Then
                    oRow.Cells("PWorked").Value = Format(.TotalHours, "##0.0")
                End If
                tTotal = tTotal + .TotalHours

                If .OT > 0 Then
                    oTechOT = oTechOT + .OT
                End If

                ' Same split as the weekly grid: pay × percent is W2 Value, and the remainder goes
                ' to Mileage.
                Value = .oTechPay * (.Milage * 0.01)
                t_Miles = .oTechPay - Value
                If t_Miles > 0 Then
                    oRow.Cells("Mileage").Value = String.Format("{0:c}", t_Miles)
                End If
                tmiles = tmiles + t_Miles

                sTOTAL += .Total_Completed
                sTotalCore += .Total_Core

                pPenalty = Val(.Completed_Percent.ToString("##0.#")) - Val(mod_General.Clean_Money(tstxtPercent_Base.Text))
                If pPenalty > 0 Then
                    pPenalty = Val((pPenalty * Val(mod_General.Clean_Money(tstxtAdjustment.Text))).ToString("##0.#"))
                    If pPenalty > 0 Then
                        Value -= Value * (pPenalty * 0.01)
                    End If
                End If

                pPenalty_Core = Val(.Core_Percent.ToString("##0.#")) - Val(mod_General.Clean_Money(tstxtCore_Limit.Text))
                If pPenalty_Core > 0 Then
                    pPenalty_Core = Val((pPenalty_Core * Val(mod_General.Clean_Money(tstxtCore_Pent.Text))).ToString("##0.#"))
                    If pPenalty_Core > 0 Then
                        oRow.Cells("Core Penalty").Value = pPenalty_Core & "%  (" & (Value * (pPenalty_Core * 0.01)).ToString("c") & ")"
                        Value -= Value * (pPenalty_Core * 0.01)
                    End If
                End If

                If .Completed_Percent <> 0 And .Core_Percent <> 0 Then
                    bPercent += ((.Completed_Percent * 0.01) * (.Core_Percent * 0.01))
                End If

                tPercent += ((.Worked_Percent * 0.01) * (.Completed_Percent * 0.01))


                If .Total_Milage > 0 Then
                    oRow.Cells("Total Miles").Value = .Total_Milage
                End If
                lTOTAL += .Total_Milage

                If t_Miles > 0 Then
                    oRow.Cells("Cents Per Mile").Value = String.Format("{0:c}", (t_Miles / .Total_Milage))
                End If
                ' Same overtime arithmetic as Refresh_Report: OT / (2 × hours) × Value.
                ohd = ((.OT / (.TotalHours * 2)) * Value)
                o_Time = ohd
                If Val(o_Time.ToString) < 0 Then o_Time = 0
                o_Time += Value
                If o_Time > 0 Then
                    oRow.Cells("$ Total").Value = String.Format("{0:c}", o_Time)
                End If

                gL_Time = gL_Time + Val(" " & t_Miles)
                t_OT = t_OT + Val(" " & ohd)
                t_LSCTOTAL = t_LSCTOTAL + Val(Format((.lWorked / 60), "###0.0"))

                t_Time = t_Time + Val(" " & ohd + t_Miles)
                If Value > 0 And .TotalHours > 0 Then
                    oRow.Cells("$ Per Hour").Value = String.Format("{0:c}", ((Value + ohd) / .TotalHours))
                End If

                If t_Miles > 0 Then
                    c_Time = c_Time + 1
                End If
                h_Time = h_Time + Val(" " & (t_Miles / .TotalHours))

                oRow.EndEdit()
            End With
        Next
    End Sub

    ''' <summary>
    ''' Passes filter code 0 to E2E_Start; the LS and Tech buttons below pass 1 and 2.
    ''' </summary>
    Private Sub buttE2E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        E2E_Start(0)
    End Sub
    Private Sub E2E_Start(ByVal tech_Filter As Integer)
    End Sub

    ''' <summary>
    ''' Shows a fixed text of the rules for the locksmith report.
    ''' </summary>
    Private Sub buttRules_LSReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("" _
        & "-Report based on Event Logs" & vbNewLine _
        & "-Uses GAP time" & vbNewLine _
        & "-Has 6 hour GAP time even if GAP time is not used" & vbNewLine _
        & "-Working timer starts on Enroute or Onsite" & vbNewLine _
        & "-Working timer End when call status changes from Enroute or Onsite" & vbNewLine _
        & "-Quotes while working are ignored" & vbNewLine _
        & "-Quotes while not working can add up to 15mins" & vbNewLine _
        & "(a ls closes a quote 10mins after he finishes a call, he only gets 10mins for that quote)" & vbNewLine _
        & "-A Call that continues through midnght will be counted towards the previous day." & vbNewLine _
        )
    End Sub

    ''' <summary>
    ''' Shows a fixed text of the rules for the E2E report.
    ''' </summary>
    Private Sub buttRules_E2E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("" _
        & "-Report based on Event Logs" & vbNewLine _
        & "-Uess GAP time" & vbNewLine _
        & "-Has 6 hour GAP time even if GAP time is not used" & vbNewLine _
        & "-Working timer starts on the 1st interaction" & vbNewLine _
        & "-Working timer stops on the last interaction of the day" & vbNewLine _
        & "-Calls going through midnight are cut at midnight and split between the days" & vbNewLine _
        )
    End Sub

    ''' <summary>
    ''' Opens the event log form without blocking this one.
    ''' </summary>
    Private Sub buttEventLogViewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New frm_Report__EventLog
        f.Visible = True
        f.BringToFront()
    End Sub

    Private Sub buttE2E_LS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        E2E_Start(1)
    End Sub

    Private Sub buttE2E_Tech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        E2E_Start(2)
    End Sub

    Private Sub gxData_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gxData.MouseUp
        ' The menu opens on the right button, and its first item is only the tech's
        ' name.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If gxData.SelectedItems.Count <> 0 Then
                Dim mnu As New ContextMenu
                With mnu
                    .MenuItems.Add(gxData.SelectedItems(0).GetRow.Cells("Tech").Text)
                    .MenuItems.Add("-")
                    .MenuItems.Add("Change Hour Adjustment", New EventHandler(AddressOf menu__Adjust_Hours))

                End With

                ' Shows the menu at the mouse point, relative to the grid that raised the event.
                mnu.Show(sender, e.Location)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds the first oTechs row whose sTech equals the selected row's Tech text; a duplicate name
    ''' only ever reaches the first. Cancelling the InputBox returns "", which Val turns into 0 and
    ''' so clears the adjustment. The grid is then redrawn with the new hours and pay.
    ''' </summary>
    Private Sub menu__Adjust_Hours()
        If gxData.SelectedItems.Count <> 0 Then
            Dim oRow As GridEXRow = gxData.SelectedItems(0).GetRow
            Dim i As Integer
            For i = 1 To oTechs.GetUpperBound(0)
                If oTechs(i).sTech = oRow.Cells("Tech").Text Then
                    oTechs(i).Hour_Adjustment = Val(InputBox("Enter Hour Adjustment", "Hour Adjustment", oTechs(i).Hour_Adjustment).Trim)
                    Refresh_Report()
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub buttPullReport_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttPullReport.MouseMove

    End Sub

    ''' <summary>
    ''' Shows a worked example of the two timer-reset choices.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        MsgBox("" _
               & "Example tech worked Jan 8th - 14th" & vbNewLine _
               & "Gap time set to 60mins" & vbNewLine _
               & vbNewLine _
               & "This tech finishes a call at 11:50pm Jan 7th and starts a call at 12:30am Jan 8th" & vbNewLine _
               & vbNewLine _
               & "Time between 12:00am and 12:30am will be considered:" & vbNewLine _
               & "Never:  WORK time" & vbNewLine _
               & "B/E Work Week:  OFF time" & vbNewLine _
               & vbNewLine)
    End Sub

    ''' <summary>
    ''' Handles both Button2 and Button3 with one explanation of the new-day gap.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click, Button3.Click
        MessageBox.Show("Note that if the 4 hour(new day) gap time is used the 1st call of the day will be used again as well." & vbNewLine _
                        & vbNewLine _
                        & "Example, tech finishes a call at 2am and starts a call at 10am that same morning, the time between the two exceeds the 4 hour(new day) gap time, which will treat that 10am call as the 1st call of the day.")
    End Sub

    ''' <summary>
    ''' Shows an example of how gap time marks the time between calls as worked or off.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        MessageBox.Show("**This flags the time between calls as Worked or Off." & vbNewLine _
                        & "Example, if set at 30mins." & vbNewLine _
                        & "Tech Completes a call at 2:00pm" & vbNewLine _
                        & "Tech Accepts a call at 2:15pm" & vbNewLine _
                        & "*Because a call came in under 30mins the 15mins he was free is flagged as Worked time" & vbNewLine _
                        & vbNewLine _
                        & "Tech Completes a call at 2:00pm" & vbNewLine _
                        & "Tech Accepts a call at 2:55pm" & vbNewLine _
                        & "*Because a call did not come in under 30mins the 55minutes between those 2 calls is considered off time")
    End Sub


    ''' <summary>
    ''' Explains the new-day gap field.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        MessageBox.Show("If the time between 2 calls exeeds this amount, it is considered a new day.")
    End Sub

    Private Sub buttRunOld_Click(sender As System.Object, e As System.EventArgs) Handles buttRunOld.Click

    End Sub

    Private Sub buttExport_Click(sender As System.Object, e As System.EventArgs) Handles buttExport.Click

    End Sub

    Private Sub buttTest_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Loops one week at a time from a fixed start: pulls the weekly report, waits, exports the
    ''' grid, then moves forward seven days until the date passes the present.
    ''' </summary>
    Private Sub Start_Special()
        Dim dStart As Date = New Date(2014, 1, 5, 0, 0, 0, 0)


        Do
            Data_Arrived = False

            ' Runs Pull_report on the form's thread and waits for it; the two-second sleep gives
            ' the asynchronous answer time to fill the grid before the export.
            EndInvoke(BeginInvoke(New MethodInvoker(AddressOf Pull_report)))

            Threading.Thread.Sleep(2000)
            ' Each export is named by its week's start date as year-month-day with two-digit month
            ' and day.
            IDSS.Export_PHASEOUT.v2(gxData, dStart.Year.ToString & "-" & dStart.Month.ToString("00") & "-" & dStart.Day.ToString("00"), "Tech Hourly", "", False, False, False, True)

            dStart = dStart.AddDays(7)
            EndInvoke(BeginInvoke(New MethodInvoker(AddressOf Update_date)))

        Loop Until dStart > Now
    End Sub
    Private Sub Update_date()
    End Sub

    Dim Data_Arrived As Boolean = False
End Class

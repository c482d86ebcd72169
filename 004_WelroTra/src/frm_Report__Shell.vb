' Lets the user choose locations and a date range, packs them into a Report_Settings object and
' hands it to a Digital_RC reporter. On load, the form lists an *ALL* entry plus each location the
' user may see for marketing reports, then sets the range to last month. The historical checkbox,
' shortcut links and pay-period combo all move the two date pickers, and Refresh_Historical keeps
' their minimum and maximum bounds in step. Pulling a report disables the button until the
' reporter raises Report_Finished, which re-enables it and switches tabs.
Imports WelroTra.PRIRELOR
Imports WelroTra.PRIRELOR.Reports

Public Class frm_Report__Shell

    Private Current_Report As Object

#Region "Form Related"

    Private Sub frm_Report__Shell_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.icon_report

        lvLocations.Items.Add("*ALL*")

        ' The loop starts at 1, so index 0 of Locs.Location is never listed, and each index is
        ' shown only if Check_My_Access allows marketing reports for it.
        For i As Integer = 1 To Locs.Location.GetUpperBound(0)
            If Per.mod_Per.Check_My_Access(Per.mod_Per.Access_Levels.Reports_Marketing, i) = True Then
                lvLocations.Items.Add(Locs.Location(i).Loc_Name)
            End If
        Next

        ' The picker bounds are set before the default range below is assigned.
        Refresh_Historical()

        ' On 10 March, for example, last month is February, which gives 1 Feb 00:00:00 to 28 or 29
        ' Feb 23:59:59.
        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPP.SelectedIndexChanged

        If cmbPP.Text = "" Then Exit Sub

        Dim mon As Byte

        For mon = 1 To 12
            If cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(mon)) > -1 Then
                Exit For
            End If
        Next

        If mon > 12 Then Exit Sub

        Dim d As Date = Now()
        ' A month later than the current one is taken from last year, so picking December in March
        ' gives the previous December.
        If mon > Now.Month Then d = d.AddYears(-1)

        ' A "1st" period covers days 1 to 15, a "2nd" period covers day 16 to month end, and
        ' anything else covers the whole month.
        If cmbPP.Text.IndexOf("1st") > -1 Then

            dtp_From.Value = New Date(d.Year, mon, 1)
            dtp_To.Value = New Date(d.Year, mon, 15)

        ElseIf cmbPP.Text.IndexOf("2nd") > -1 Then

            dtp_From.Value = New Date(d.Year, mon, 16)
            dtp_To.Value = New Date(d.Year, mon, Date.DaysInMonth(d.Year, mon))

        Else

            dtp_From.Value = New Date(d.Year, mon, 1)
            dtp_To.Value = New Date(d.Year, mon, Date.DaysInMonth(d.Year, mon))

        End If

    End Sub

    ''' <summary>
    ''' In historical mode both pickers are confined to 1/1/2000 through 31 Dec of three years ago;
    ''' otherwise they start at 1 Jan of two years ago. Values are shifted by whole years before the
    ''' bounds change.
    ''' </summary>
    Private Sub Refresh_Historical()

        If cbHistorical.Checked = True Then

            dtp_From.MinDate = "1/1/2000"
            dtp_To.MinDate = "1/1/2000"

            If dtp_From.Value > "12/31/" & Now.AddYears(-3).Year Then
                ' In 2025 the cutoff year is 2022, so a From date of 15 May 2025 becomes 15 May
                ' 2022.
                dtp_From.Value = dtp_From.Value.AddYears(Now.AddYears(-3).Year - dtp_From.Value.Year)
            End If

            If dtp_To.Value > "12/31/" & Now.AddYears(-3).Year Then
                dtp_To.Value = dtp_To.Value.AddYears(Now.AddYears(-3).Year - dtp_To.Value.Year)
            End If

            dtp_To.MaxDate = "12/31/" & Now.AddYears(-3).Year
            dtp_From.MaxDate = "12/31/" & Now.AddYears(-3).Year

        Else        'NO - HISTORICAL DATA

            dtp_From.MaxDate = "1/1/9998"
            dtp_To.MaxDate = "1/1/9998"

            If dtp_From.Value < "1/1/" & Now.AddYears(-2).Year Then
                ' An older date moves to the same day in the current year, so in 2025 a 2010 date
                ' becomes its 2025 equivalent.
                dtp_From.Value = dtp_From.Value.AddYears(Now.Year - dtp_From.Value.Year)
            End If

            If dtp_To.Value < "1/1/" & Now.AddYears(-2).Year Then
                dtp_To.Value = dtp_To.Value.AddYears(Now.Year - dtp_To.Value.Year)
            End If

            dtp_From.MinDate = "1/1/" & Now.AddYears(-2).Year
            dtp_To.MinDate = "1/1/" & Now.AddYears(-2).Year

        End If

    End Sub

    Private Sub cbHistorical_CheckedChanged(sender As Object, e As EventArgs) Handles cbHistorical.CheckedChanged
        Refresh_Historical()
    End Sub

    ''' <summary>
    ''' Declared WithEvents so that Reporter_Report_Finished is wired to this instance.
    ''' </summary>
    Public WithEvents Reporter As New Digital_RC   'Digital_RC

    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click

        buttPullReport.Enabled = False
        buttPullReport.Text = "Please Wait.."

        ' Normalises the range to whole days, from midnight to 11:59:59 PM.
        dtp_From.Value = CDate(dtp_From.Value.Date & " 00:00:00")
        dtp_To.Value = CDate(dtp_To.Value.Date & " 11:59:59 PM")

        Dim l As String = ""

        If lvLocations.CheckedItems.Count = 0 Then
            MsgBox("You must select a location.", , "Pull Report")
            buttPullReport.Enabled = True
            buttPullReport.Text = "Pull Report"
            Exit Sub
        End If

        buttPullReport.Refresh()
        DoEvents()

        Dim how_many As Integer

        ' With *ALL* unchecked only the checked names go in; with it checked, every name after
        ' index 0 is used whatever its check state.
        If lvLocations.Items(0).Checked = False Then

            For i As Integer = 0 To lvLocations.CheckedItems.Count - 1
                how_many += 1
                l += lvLocations.CheckedItems.Item(i).Text + "<"
            Next

        Else

            For i As Integer = 1 To lvLocations.Items.Count - 1
                how_many += 1
                l += lvLocations.Items.Item(i).Text + "<"
            Next

        End If

        ' The count leads and each name ends with "<", so sites A and B give "2<A<B<".
        l = how_many & "<" & l

        Dim Settings As New Report_Settings

        Settings.gx = gx
        Settings.Locations = l
        Settings.Start_Date = dtp_From.Value
        Settings.End_Date = dtp_To.Value

        Reporter.settings = Settings

        ' The button stays disabled here; only Reporter_Report_Finished re-enables it.
        Reporter.Run_Report()

        If CType(sender, Button).Text = buttPullReport.Text = False Then
            Exit Sub
        End If

    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked

        ' Historical mode is switched off first so that the recent dates below fall within the
        ' picker bounds.
        cbHistorical.Checked = False
        Refresh_Historical()

        dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked

        cbHistorical.Checked = False
        Refresh_Historical()

        ' Seven days including today, from six days ago at midnight to today at 23:59:59.
        dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked

        cbHistorical.Checked = False
        Refresh_Historical()


        dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)

    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked

        cbHistorical.Checked = False
        Refresh_Historical()

        dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub

#End Region

#Region " Report  "

    Sub New(Title As String)
        InitializeComponent()
    End Sub

    Public report_list As New List(Of Digital_RC__Data)


    ''' <summary>
    ''' Runs when the reporter signals completion, selecting the second tab, relabelling the button
    ''' and playing a sound.
    ''' </summary>
    Private Sub Reporter_Report_Finished() Handles Reporter.Report_Finished

        DoEvents()
        tc.SelectTab(1)
        buttPullReport.Enabled = True
        buttPullReport.Text = "Pull Confirmed"
        Play_Sound(1)

    End Sub


    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        ' Passes "Report" as the second argument and sets all four Boolean flags to False.
        Export_PHASEOUT.v2(gx, "Report", "", "", False, False, False, False)

    End Sub

#End Region

End Class

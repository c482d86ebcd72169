''' <summary>
''' A dialog that fills a From/To pair of date pickers with a report range, chosen by hand, from the
''' cmbPP month list or from quick-range links. Each handler overwrites both pickers, with the start
''' at midnight and the end at 23:59:59 so the last day counts in full. The form opens on the whole
''' of last month, and the pull-report button closes it with OK.
''' </summary>
Public Class frm_Report__Date_Selector

    ''' <summary>
    ''' Set to True only by the pull-report button.
    ''' </summary>
    Private Run_Report As Boolean = False

    Private Sub frm_Report__Date_Selector_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Taking the month from Now.AddMonths(-1) also rolls the year back, so in January this
        ' gives last December; on 15 March 2024 the range is 1 Feb 00:00 to 29 Feb 23:59:59.
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)

    End Sub

    Private Sub cmbPP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPP.SelectedIndexChanged

        If Me.cmbPP.Text <> "" Then

            Dim x As Byte

            ' The first English month name found in the text wins; if none matches, the loop
            ' leaves x at 13, which the check below rejects.
            For x = 1 To 12
                If Me.cmbPP.Text.IndexOf(System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(x)) > -1 Then
                    Exit For
                End If
            Next x

            If x <= 12 Then

                Dim bStart As Date = Now

                ' A month later than the current one is taken as last year's, so picking November
                ' in March gives the previous November.
                If x > Now.Month Then
                    bStart = bStart.AddYears(-1)
                End If

                ' Text with "1st" gives days 1 to 15, "2nd" gives day 16 to month end, and
                ' anything else gives the whole month.
                If Me.cmbPP.Text.IndexOf("1st") > -1 Then 'First Half
                    ' The end date is set to 23:59:59 so the whole last day is included.
                    Me.dtp_From.Value = New Date(bStart.Year, x, 1)
                    Me.dtp_To.Value = New Date(bStart.Year, x, 15, 23, 59, 59)
                ElseIf Me.cmbPP.Text.IndexOf("2nd") > -1 Then 'Second Half
                    Me.dtp_From.Value = New Date(bStart.Year, x, 16)
                    Me.dtp_To.Value = New Date(bStart.Year, x, Date.DaysInMonth(bStart.Year, x), 23, 59, 59)
                Else 'whole Month
                    Me.dtp_From.Value = New Date(bStart.Year, x, 1)
                    Me.dtp_To.Value = New Date(bStart.Year, x, Date.DaysInMonth(bStart.Year, x), 23, 59, 59)
                End If

            End If

        End If

    End Sub

    Private Sub llToday_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llToday.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLast7_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLast7.LinkClicked
        ' Six days back plus today makes seven days.
        Me.dtp_From.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llSoFar_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llSoFar.LinkClicked
        Me.dtp_From.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
    End Sub

    Private Sub llLastMonth_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llLastMonth.LinkClicked
        Me.dtp_From.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
        Me.dtp_To.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
    End Sub

    Private Sub buttPullReport_Click(sender As Object, e As System.EventArgs) Handles buttPullReport.Click

        Me.Run_Report = True
        ' When shown with ShowDialog, setting DialogResult closes the form and hands OK to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub
End Class

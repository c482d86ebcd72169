''' <summary>
''' Fills a pair of DateTimePickers with preset date ranges such as today, yesterday, the last seven
''' days, this month so far or a whole past month. Setup must be called first to hand over the
''' pickers; until then every preset handler does nothing. Each handler checks only dtStart and then
''' writes both pickers, so both must be supplied together. Ranges start at midnight and end at
''' 23:59:59, and whole-month ranges end at 23:59:59.998. The More button builds a context menu on
''' mouse-up, and each month item carries its first day in Tag for menu__Month_Range to read back.
''' </summary>
Public Class ucDate_Setter
    Private dtStart As DateTimePicker = Nothing
    Private dtEnd As DateTimePicker = Nothing
    ''' <summary>
    ''' Menu last built by buttMore_MouseUp, kept so it can be disposed when rebuilt or when the
    ''' control is disposed.
    ''' </summary>
    Private moreMenu As ContextMenu = Nothing

    Public Sub Setup(ByVal dt_Start As DateTimePicker, ByVal dt_End As DateTimePicker)
        Me.dtStart = dt_Start
        Me.dtEnd = dt_End
    End Sub

    Private Sub buttToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttToday.Click
        If IsNothing(Me.dtStart) = False Then
            Me.dtStart.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0)
            Me.dtEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
        End If
    End Sub

    Private Sub UcDate_Setter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub UcDate_Setter_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If IsNothing(Me.moreMenu) = False Then Me.moreMenu.Dispose()
        Me.moreMenu = Nothing
    End Sub

    Private Sub buttYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttYesterday.Click
        If IsNothing(Me.dtStart) = False Then
            ' Now.AddDays(-1) is evaluated once, so both pickers get the same calendar day, e.g.
            ' on the 1st of a month it yields the last day of the previous month.
            With Now.AddDays(-1)
                Me.dtStart.Value = New Date(.Year, .Month, .Day, 0, 0, 0)
                Me.dtEnd.Value = New Date(.Year, .Month, .Day, 23, 59, 59)
            End With
        End If
    End Sub

    Private Sub buttLastSevenDays_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttLastSevenDays.Click
        If IsNothing(Me.dtStart) = False Then
            ' Six days back plus today gives seven calendar days inclusive, e.g. on the 10th the
            ' range runs from the 4th at 00:00:00 to the 10th at 23:59:59.
            Me.dtStart.Value = New Date(Now.AddDays(-6).Year, Now.AddDays(-6).Month, Now.AddDays(-6).Day, 0, 0, 0)
            Me.dtEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
        End If
    End Sub

    Private Sub LlSoFar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNothing(Me.dtStart) = False Then
            Me.dtStart.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
            Me.dtEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
        End If
    End Sub
    Private Sub LlLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsNothing(Me.dtStart) = False Then
            Me.dtStart.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, 1, 0, 0, 0)
            ' In January, Now.AddMonths(-1) yields December of the previous year, and DaysInMonth
            ' gives that month's last day, here 31.
            Me.dtEnd.Value = New Date(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month, Date.DaysInMonth(Now.AddMonths(-1).Year, Now.AddMonths(-1).Month), 23, 59, 59)
        End If
    End Sub

    Private Sub buttMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttMore.Click

    End Sub

    Private Sub buttMore_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buttMore.MouseUp
        ' Disposing the previous menu before replacing it keeps only one menu alive at a time.
        If IsNothing(Me.moreMenu) = False Then Me.moreMenu.Dispose()
        Dim months = New ContextMenu
        Me.moreMenu = months

        Dim sel_month = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
        ' DateDiff counts whole days from the first of the month to now, so on the 1st the label
        ' shows 0 days.
        months.MenuItems.Add("So Far This Month:  " & sel_month.ToShortDateString & " - Today (" & DateDiff(DateInterval.Day, sel_month, Now) & " days)", New System.EventHandler(AddressOf Me.menu__SoFarThisMonth))

        sel_month = sel_month.AddMonths(-1)
        ' Rebuilding from Year and Month pins the date to day 1 at midnight.
        sel_month = New Date(sel_month.Year, sel_month.Month, 1, 0, 0, 0)
        Dim sel_month_end = New Date(sel_month.Year, sel_month.Month, Date.DaysInMonth(sel_month.Year, sel_month.Month), 23, 59, 59, 998)
        ' The Tag stores the month's first day for menu__Month_Range. Only this first past month
        ' is labelled as last month.
        months.MenuItems.Add(MonthName(sel_month.Month, False) & "(Last Month):  " & sel_month.ToShortDateString & " - " & sel_month_end.ToShortDateString, New System.EventHandler(AddressOf Me.menu__Month_Range)).Tag = sel_month

        ' The same steps repeat for two and then three months back.
        sel_month = sel_month.AddMonths(-1)
        sel_month = New Date(sel_month.Year, sel_month.Month, 1, 0, 0, 0)
        sel_month_end = New Date(sel_month.Year, sel_month.Month, Date.DaysInMonth(sel_month.Year, sel_month.Month), 23, 59, 59, 998)
        months.MenuItems.Add(MonthName(sel_month.Month, False) & ":  " & sel_month.ToShortDateString & " - " & sel_month_end.ToShortDateString, New System.EventHandler(AddressOf Me.menu__Month_Range)).Tag = sel_month

        sel_month = sel_month.AddMonths(-1)
        sel_month = New Date(sel_month.Year, sel_month.Month, 1, 0, 0, 0)
        sel_month_end = New Date(sel_month.Year, sel_month.Month, Date.DaysInMonth(sel_month.Year, sel_month.Month), 23, 59, 59, 998)
        months.MenuItems.Add(MonthName(sel_month.Month, False) & ":  " & sel_month.ToShortDateString & " - " & sel_month_end.ToShortDateString, New System.EventHandler(AddressOf Me.menu__Month_Range)).Tag = sel_month

        ' The menu opens at the mouse position relative to the clicked button.
        months.Show(sender, e.Location)
    End Sub
    Private Sub menu__SoFarThisMonth(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(Me.dtStart) = False Then
            Me.dtStart.Value = New Date(Now.Year, Now.Month, 1, 0, 0, 0)
            Me.dtEnd.Value = New Date(Now.Year, Now.Month, Now.Day, 23, 59, 59)
        End If
    End Sub

    Private Sub menu__Month_Range(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(Me.dtStart) = False Then
            ' sender is the clicked MenuItem, and its Tag is read late-bound as the first-of-month
            ' date stored when the menu was built.
            Dim date_from As Date = sender.tag
            Me.dtStart.Value = date_from
            ' The month end is recomputed from date_from, matching the 23:59:59.998 end shown in
            ' the menu labels.
            Me.dtEnd.Value = New Date(date_from.Year, date_from.Month, Date.DaysInMonth(date_from.Year, date_from.Month), 23, 59, 59, 998)
        End If
    End Sub

End Class

' Builds a read-only week grid for one schedule in a Janus GridEX. Setup_Screen creates the
' columns, Refresh_Week_View fills them with date rows and then shift rows, and Update_Background
' and the FormattingRow handler highlight today. Every step that fills or highlights cells looks
' columns up by string key, so Setup_Screen must run before any of them. The schedule given to the
' constructor is kept in Selected_Schedule, and the fill code only reads it.
Imports WelroTra.PRIRELOR.Scheduling

Public Class frm_Schedule_Viewer

    ''' <summary>
    ''' Must hold a schedule before Load fires, because Refresh_Week_View reads its Shifts_List,
    ''' dates and repeat mode directly.
    ''' </summary>
    Private Selected_Schedule As Schedule__Detail
    ''' <summary>
    ''' Only the reference is copied into the field. The caller's variable is never reassigned here
    ''' even though the parameter is ByRef.
    ''' </summary>
    Public Sub New(ByRef targetSchedule As Schedule__Detail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Selected_Schedule = targetSchedule
    End Sub

    ''' <summary>
    ''' The columns are built first because Refresh_Week_View and Update_Background index cells and
    ''' columns by the keys that Setup_Screen creates.
    ''' </summary>
    Private Sub frm_Schedule_Viewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Setup_Screen()
        Refresh_Week_View()


    End Sub
    ''' <summary>
    ''' Each weekday gets three columns: a day column, a Range column keyed prefix &amp; "R" and a
    ''' Tech column keyed prefix &amp; "T". The one-letter prefixes are M, T, W, R (Thursday), F, S
    ''' and U (Sunday), and Update_Background relies on them. Tuesday, Thursday and Saturday are
    ''' shaded light gray to band the week.
    ''' </summary>
    Private Sub Setup_Screen()
        gxWeekView.RootTable = New Janus.Windows.GridEX.GridEXTable
        gxWeekView.RootTable.Columns.Add("Monday")
        gxWeekView.RootTable.Columns.Add("MR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("MT").Caption = "Tech"

        gxWeekView.RootTable.Columns.Add("Tuesday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
            {
             .BackColor = Color.LightGray
             }
        With gxWeekView.RootTable.Columns.Add("TR")
            .Caption = "Range"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With
        With gxWeekView.RootTable.Columns.Add("TT")
            .Caption = "Tech"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With

        gxWeekView.RootTable.Columns.Add("Wednesday")
        gxWeekView.RootTable.Columns.Add("WR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("WT").Caption = "Tech"

        gxWeekView.RootTable.Columns.Add("Thursday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
            {
             .BackColor = Color.LightGray
             }

        With gxWeekView.RootTable.Columns.Add("RR")
            .Caption = "Range"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With
        With gxWeekView.RootTable.Columns.Add("RT")
            .Caption = "Tech"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With


        gxWeekView.RootTable.Columns.Add("Friday")
        gxWeekView.RootTable.Columns.Add("FR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("FT").Caption = "Tech"

        gxWeekView.RootTable.Columns.Add("Saturday").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
            {
             .BackColor = Color.LightGray
             }

        With gxWeekView.RootTable.Columns.Add("SR")
            .Caption = "Range"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With
        With gxWeekView.RootTable.Columns.Add("ST")
            .Caption = "Tech"
            .CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle() With _
            {
             .BackColor = Color.LightGray
             }
        End With

        gxWeekView.RootTable.Columns.Add("Sunday")
        gxWeekView.RootTable.Columns.Add("UR").Caption = "Range"
        gxWeekView.RootTable.Columns.Add("UT").Caption = "Tech"

        ' These hidden columns, one per day, carry the id of the shift shown in that day's cells
        ' on the same row. They give each row a way back to its underlying shifts without showing
        ' the ids.
        gxWeekView.RootTable.Columns.Add("MID").Visible = False
        gxWeekView.RootTable.Columns.Add("TID").Visible = False
        gxWeekView.RootTable.Columns.Add("WID").Visible = False
        gxWeekView.RootTable.Columns.Add("RID").Visible = False
        gxWeekView.RootTable.Columns.Add("FID").Visible = False
        gxWeekView.RootTable.Columns.Add("SID").Visible = False
        gxWeekView.RootTable.Columns.Add("UID").Visible = False
    End Sub

    ''' <summary>
    ''' Uses the 0 = Sunday to 6 = Saturday numbering of DayOfWeek. For example, 4 gives prefix "R"
    ''' and restyles the Thursday, RR and RT columns. Any value outside 0 to 6 leaves the grid
    ''' unchanged.
    ''' </summary>
    Private Sub Update_Background(targetDoW As Integer)
        Dim targetPrefix As String
        Dim targetDayname As String
        Select Case targetDoW
            Case 0
                targetPrefix = "U"
                targetDayname = "Sunday"
            Case 1
                targetPrefix = "M"
                targetDayname = "Monday"
            Case 2
                targetPrefix = "T"
                targetDayname = "Tuesday"
            Case 3
                targetPrefix = "W"
                targetDayname = "Wednesday"
            Case 4
                targetPrefix = "R"
                targetDayname = "Thursday"
            Case 5
                targetPrefix = "F"
                targetDayname = "Friday"
            Case 6
                targetPrefix = "S"
                targetDayname = "Saturday"
            Case Else
                Exit Sub
        End Select

        ' A new style object replaces the column's whole CellStyle. On Tuesday, Thursday or
        ' Saturday the light yellow therefore takes the place of the gray band set in
        ' Setup_Screen.
        gxWeekView.RootTable.Columns(targetDayname).CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
          {
           .BackColor = Color.LightYellow
           }
        gxWeekView.RootTable.Columns(targetPrefix & "R").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
         {
          .BackColor = Color.LightYellow
          }
        gxWeekView.RootTable.Columns(targetPrefix & "T").CellStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
        {
         .BackColor = Color.LightYellow
         }

    End Sub
    ''' <summary>
    ''' Clears the grid and then, only if the schedule has at least one shift, adds date rows, one
    ''' blank separator row and then shift rows. A schedule with no shifts leaves the grid empty,
    ''' with no date rows either.
    ''' </summary>
    Private Sub Refresh_Week_View()
        gxWeekView.ClearItems()

        If Not Selected_Schedule.Shifts_List.Count = 0 Then
            Dim mLst_Monday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Tuesday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Wednesday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Thursday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Friday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Saturday As New List(Of Shifts.Shift__Detail)
            Dim mLst_Sunday As New List(Of Shifts.Shift__Detail)

            ' The bounds are inclusive, so today's column is highlighted on the first and last
            ' moments of the schedule as well.
            If Now >= Selected_Schedule.DT_Start AndAlso Now <= Selected_Schedule.DT_End Then
                Update_Background(Now.DayOfWeek)

            End If
            ' Dates are written one after another under the Monday to Sunday headers, whatever
            ' weekday First_Day really is. The headers match the dates only when First_Day is a
            ' Monday.
            Dim targetDay As DateTime = Selected_Schedule.First_Day
            Dim targetIndex As Integer = 0
            ' Four date rows is the default. No_Repat cuts this to one row, and a mode not listed
            ' here keeps four rows with no skipped weeks.
            Dim aMaxRows As Integer = 4
            Dim aSkipFactor As Integer = 0
            Select Case Selected_Schedule.Repeat_Mode
                Case Schedule__Detail.Repeat_Modes.No_Repat
                    aMaxRows = 1
                Case Schedule__Detail.Repeat_Modes.Weekly
                    aSkipFactor = 0
                Case Schedule__Detail.Repeat_Modes.Every_Other_Week
                    aSkipFactor = 1
                Case Schedule__Detail.Repeat_Modes.Every_Four_Weeks
                    aSkipFactor = 3

            End Select
            ' Each row writes seven consecutive days, which leaves targetDay one week past the
            ' row's start, and then skips 7 * aSkipFactor more days. With Every_Other_Week (factor
            ' 1) the rows start at First_Day +0, +14, +28 and +42. With Every_Four_Weeks (factor
            ' 3) they start at +0, +28, +56 and +84.
            For targetIndex = 1 To aMaxRows
                Dim mRow As Janus.Windows.GridEX.GridEXRow = gxWeekView.AddItem()
                mRow.BeginEdit()
                mRow.Cells("Monday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Tuesday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Wednesday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Thursday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Friday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Saturday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.Cells("Sunday").Value = targetDay.ToShortDateString
                targetDay = targetDay.AddDays(1)
                mRow.EndEdit()
                targetDay = targetDay.AddDays(7 * aSkipFactor)
            Next

            ' An empty row separates the date rows above from the shift rows below.
            gxWeekView.AddItem()

            ' Disabled shifts are left out. Each shift is placed only under its starting day,
            ' using the same 0 = Sunday numbering, and a Sch_Start_DoW outside 0 to 6 drops the
            ' shift from the view.
            For Each tmpShift In Selected_Schedule.Shifts_List
                If tmpShift.is_Disabled = False Then
                    Select Case tmpShift.Sch_Start_DoW
                        Case 1
                            mLst_Monday.Add(tmpShift)
                        Case 2
                            mLst_Tuesday.Add(tmpShift)
                        Case 3
                            mLst_Wednesday.Add(tmpShift)
                        Case 4
                            mLst_Thursday.Add(tmpShift)
                        Case 5
                            mLst_Friday.Add(tmpShift)
                        Case 6
                            mLst_Saturday.Add(tmpShift)
                        Case 0
                            mLst_Sunday.Add(tmpShift)

                    End Select
                End If
            Next
            ' Sorting by start time makes each day column read from earliest to latest going down.
            ' List.Sort is not stable, so shifts with equal start times may appear in any order.
            mLst_Monday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Tuesday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Wednesday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Thursday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Friday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Saturday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))
            mLst_Sunday.Sort(Function(x, y) x.Sch_Start_Time.CompareTo(y.Sch_Start_Time))

            ' Row n holds the n-th shift of every day that has that many, and days with fewer
            ' shifts leave those cells blank. For example, three Monday shifts and one Friday
            ' shift make three rows, and Friday fills only the first. Because this is Do...Loop
            ' Until, one row is added even when every shift is disabled.
            targetIndex = 0
            Do
                Dim mRow As Janus.Windows.GridEX.GridEXRow = gxWeekView.AddItem()
                mRow.BeginEdit()
                If targetIndex <= mLst_Monday.Count - 1 Then
                    mRow.Cells("Monday").Value = mLst_Monday(targetIndex).Title
                    mRow.Cells("MID").Value = mLst_Monday(targetIndex).id
                    mRow.Cells("MR").Value = mLst_Monday(targetIndex).RangeB
                    mRow.Cells("MT").Value = mLst_Monday(targetIndex).Assigned
                End If

                If targetIndex <= mLst_Tuesday.Count - 1 Then
                    mRow.Cells("Tuesday").Value = mLst_Tuesday(targetIndex).Title
                    mRow.Cells("TID").Value = mLst_Tuesday(targetIndex).id
                    mRow.Cells("TR").Value = mLst_Tuesday(targetIndex).RangeB
                    mRow.Cells("TT").Value = mLst_Tuesday(targetIndex).Assigned
                End If

                If targetIndex <= mLst_Wednesday.Count - 1 Then
                    mRow.Cells("Wednesday").Value = mLst_Wednesday(targetIndex).Title
                    mRow.Cells("WID").Value = mLst_Wednesday(targetIndex).id
                    mRow.Cells("WR").Value = mLst_Wednesday(targetIndex).RangeB
                    mRow.Cells("WT").Value = mLst_Wednesday(targetIndex).Assigned
                End If

                If targetIndex <= mLst_Thursday.Count - 1 Then
                    mRow.Cells("Thursday").Value = mLst_Thursday(targetIndex).Title
                    mRow.Cells("RID").Value = mLst_Thursday(targetIndex).id
                    mRow.Cells("RR").Value = mLst_Thursday(targetIndex).RangeB
                    mRow.Cells("RT").Value = mLst_Thursday(targetIndex).Assigned
                End If

                If targetIndex <= mLst_Friday.Count - 1 Then
                    mRow.Cells("Friday").Value = mLst_Friday(targetIndex).Title
                    mRow.Cells("FID").Value = mLst_Friday(targetIndex).id
                    mRow.Cells("FR").Value = mLst_Friday(targetIndex).RangeB
                    mRow.Cells("FT").Value = mLst_Friday(targetIndex).Assigned

                End If

                If targetIndex <= mLst_Saturday.Count - 1 Then
                    mRow.Cells("Saturday").Value = mLst_Saturday(targetIndex).Title
                    mRow.Cells("SID").Value = mLst_Saturday(targetIndex).id
                    mRow.Cells("SR").Value = mLst_Saturday(targetIndex).RangeB
                    mRow.Cells("ST").Value = mLst_Saturday(targetIndex).Assigned

                End If

                If targetIndex <= mLst_Sunday.Count - 1 Then
                    mRow.Cells("Sunday").Value = mLst_Sunday(targetIndex).Title
                    mRow.Cells("UID").Value = mLst_Sunday(targetIndex).id
                    mRow.Cells("UR").Value = mLst_Sunday(targetIndex).RangeB
                    mRow.Cells("UT").Value = mLst_Sunday(targetIndex).Assigned

                End If

                mRow.EndEdit()
                mRow = Nothing
                targetIndex += 1
            Loop Until _
                targetIndex > mLst_Monday.Count - 1 AndAlso
                targetIndex > mLst_Tuesday.Count - 1 AndAlso
                targetIndex > mLst_Wednesday.Count - 1 AndAlso
                targetIndex > mLst_Thursday.Count - 1 AndAlso
                targetIndex > mLst_Friday.Count - 1 AndAlso
                targetIndex > mLst_Saturday.Count - 1 AndAlso
                targetIndex > mLst_Sunday.Count - 1
            ' Widths are fitted only after all dates and titles are in place, so the longest text
            ' in each column is counted.
            gxWeekView.AutoSizeColumns()
        End If
    End Sub

    ''' <summary>
    ''' For each record row, this compares every day cell with today's ToShortDateString, the same
    ''' format used to write the dates. Only the first matching column in the row turns yellow,
    ''' because the checks are chained with ElseIf. This bright cell stands out against the light
    ''' yellow column from Update_Background.
    ''' </summary>
    Private Sub gxWeekView_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxWeekView.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' Today's date text is rebuilt for each formatted row, so a grid left open past
            ' midnight marks the new day once its rows are formatted again.
            Dim targetValue As String = Now.ToShortDateString

            If e.Row.Cells("Monday").Value = targetValue Then
                e.Row.Cells("Monday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Tuesday").Value = targetValue Then
                e.Row.Cells("Tuesday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Wednesday").Value = targetValue Then
                e.Row.Cells("Wednesday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Thursday").Value = targetValue Then
                e.Row.Cells("Thursday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Friday").Value = targetValue Then
                e.Row.Cells("Friday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Saturday").Value = targetValue Then
                e.Row.Cells("Saturday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }
            ElseIf e.Row.Cells("Sunday").Value = targetValue Then
                e.Row.Cells("Sunday").FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle With _
                    {
                     .BackColor = Color.Yellow
                     }

            End If
        End If

    End Sub
End Class

' Splits a year into consecutive seven-day blocks counted from 1 January and fills combo boxes
' with labelled "Week N" entries. Each entry label comes from Week_Year or Week_Year_v2, which
' count blocks from 1 January up to a given date. get_FirstDate reverses a label back to its
' block's first day. get_Week and Fix_Dates widen an arbitrary date range so that it covers whole
' blocks.
Imports System.Data.SqlClient
Namespace PRIRELOR.Reports
Public Class Weekly
    ''' <summary>
    ''' Combo entry whose Value holds the week number, or 0 for separator rows.
    ''' </summary>
    Public Class Weekly_Item
        Inherits ComboBoxItem
        Public DT_Start As Date
        Public DT_End As Date
        Sub New()
            MyBase.new()
        End Sub
        Sub New(display As String, value As Object)
            MyBase.new(display, value)
        End Sub
    End Class
    Public Class Week__Detail
        Public Start_Date As Date
        Public End_Date As Date
        Sub New()
        End Sub
        Sub New(StartDate As Date, EndDate As Date)
            Start_Date = StartDate
            End_Date = EndDate
        End Sub
    End Class
    ''' <summary>
    ''' Adds one string label per seven-day block of the current year, stepping from 1 January until
    ''' the year changes.
    ''' </summary>
    Public Shared Sub Build_Weeks(ByRef cmb As System.Windows.Forms.ComboBox)
        cmb.Items.Clear()
        Dim d As New Date(Now.Year, 1, 1, 0, 0, 0)

        Do While d.Year = Now.Year
            cmb.Items.Add(Week_Year(d))
            d = d.AddDays(7)
        Loop

    End Sub
    ''' <summary>
    ''' Brackets the block containing Now with two separator rows of value 0. Returns that block's
    ''' week number, or 0 when Now does not fall in iYear.
    ''' </summary>
    Public Shared Function Build_Weeks_v2(ByRef cmb As System.Windows.Forms.ComboBox, iYear As Integer) As Integer
        cmb.Items.Clear()
        Dim d As New Date(iYear, 1, 1, 0, 0, 0)
        Dim i_Current_Week_Number As Integer = 0
        Do While d.Year = iYear
            ' A block counts as current when its start is at or before Now and its start plus 7
            ' days is after Now.
            If d <= Now AndAlso d.AddDays(7) > Now Then
                cmb.Items.Add(New Weekly_Item("------------------------------------------", 0))
                Dim w As Weekly_Item = Week_Year_v2(d, iYear)
                i_Current_Week_Number = CInt(w.Value)
                cmb.Items.Add(w)
                cmb.Items.Add(New Weekly_Item("------------------------------------------", 0))
            Else
                cmb.Items.Add(Week_Year_v2(d, iYear))
            End If
            d = d.AddDays(7)
        Loop
        Return i_Current_Week_Number
    End Function
    ''' <summary>
    ''' Counts blocks until passing d, then steps back one. For example, with d = 10 January, the
    ''' count goes Jan 1, Jan 8, Jan 15, so the result is week 2 starting Jan 8.
    ''' </summary>
    Friend Shared Function Week_Year_v2(d As Date, iYear As Integer) As Weekly_Item
        Dim dRet As New Date(iYear, 1, 1, 0, 0, 0, 0)
        Dim iWeek As Integer = 1
        Do While dRet <= d
            dRet = dRet.AddDays(7)
            iWeek += 1
        Loop
        iWeek -= 1
        dRet = dRet.AddDays(-7)
        Dim sRet As String = MonthName(dRet.Month, True)
        ' The last block starts on 31 December in non-leap years, so its end falls in the next
        ' year and the label is clipped at the 31st.
        If dRet.Month <> dRet.AddDays(6).Month Then
            If dRet.Year <> dRet.AddDays(6).Year Then
                sRet &= " " & Date_TS.Day_Pretty(CByte(dRet.Day)) & " - " & _
                     sRet & " 31st"
            Else
                sRet = sRet & " " & Date_TS.Day_Pretty(CByte(dRet.Day)) & " - " &
                    MonthName(dRet.AddDays(6).Month, True) & " " &
                    Date_TS.Day_Pretty(CByte(dRet.AddDays(6).Day))
            End If
        Else
            sRet = sRet & " " & Date_TS.Day_Pretty(CByte(dRet.Day)) & " - " &
                Date_TS.Day_Pretty(CByte(dRet.AddDays(6).Day))
        End If
        Return New Weekly_Item With {.Display = "Week " & iWeek & ":  " & sRet, .Value = iWeek}
    End Function
    ''' <summary>
    ''' Returns 1 January 1980 when the text has no "Week " or yields week 0. Separator rows contain
    ''' no "Week ", so they return this date.
    ''' </summary>
    Friend Shared Function get_FirstDate(text As String, year As Integer) As Date
        If Not text.Contains("Week ") Then Return New Date(1980, 1, 1)
        ' Reads the two characters after "Week " and strips the colon, so "Week 2:" yields 2.
        Dim iWeekStart As Integer = sInt(text.Substring(5, 2).Replace(":", "").Trim)
        If iWeekStart = 0 Then Return New Date(1980, 1, 1)
        Dim dRet As New Date(year, 1, 1, 0, 0, 0, 0)
        ' Week N starts (N-1)*7 days after 1 January; week 2 gives 8 January.
        dRet = dRet.AddDays((iWeekStart - 1) * 7)
        Return dRet
    End Function
    Friend Shared Function Week_Year(d As Date) As String
        Dim dRet As New Date(Now.Year, 1, 1, 0, 0, 0, 0)
        Dim iWeek As Integer = 1
        Do While dRet <= d
            dRet = dRet.AddDays(7)
            iWeek += 1
        Loop
        iWeek -= 1
        dRet = dRet.AddDays(-7)
        Dim sRet As String = MonthName(dRet.Month, True)
        If dRet.Month <> dRet.AddDays(6).Month Then
            If dRet.Year <> dRet.AddDays(6).Year Then
                sRet = sRet & " (" & Date_TS.Day_Pretty(CByte(dRet.Day)) & "-31st)"
            Else
                sRet = sRet & "-" & MonthName(dRet.AddDays(6).Month, True)
                sRet = sRet & " (" & Date_TS.Day_Pretty(CByte(dRet.Day)) & "-" & Date_TS.Day_Pretty(CByte(dRet.AddDays(6).Day)) & ")"
            End If
        Else
            sRet = sRet & " (" & Date_TS.Day_Pretty(CByte(dRet.Day)) & "-" & Date_TS.Day_Pretty(CByte(dRet.AddDays(6).Day)) & ")"
        End If
        Return "Week " & iWeek & " " & sRet
    End Function
    ''' <summary>
    ''' When d is itself a block start, the early return builds that block. Otherwise the loop
    ''' overshoots and then steps back 7 days, so 10 January gives the block Jan 8 to Jan 14.
    ''' </summary>
    Friend Shared Function get_Week(d As Date) As Week__Detail
        Dim dRet As New Date(d.Year, 1, 1, 0, 0, 0, 0)
        Do While dRet <= d
            dRet = dRet.AddDays(7)
            If dRet.Year = d.Year AndAlso dRet.Month = d.Month AndAlso dRet.Day = d.Day Then
                Return New Week__Detail(dRet, dRet.AddDays(6))
            End If
        Loop
        dRet = dRet.AddDays(-7)
        Return New Week__Detail(dRet, dRet.AddDays(6))
    End Function

    ''' <summary>
    ''' Widens the range to start at midnight on its first block's first day and end at 23:59:59.998
    ''' on its last block's final day.
    ''' </summary>
    Friend Shared Sub Fix_Dates(ByRef dT_Start As Date, ByRef dT_End As Date)
        Dim wd As Week__Detail = get_Week(dT_Start)
        dT_Start = New Date(wd.Start_Date.Year, wd.Start_Date.Month, wd.Start_Date.Day, 0, 0, 0, 0)
        wd = get_Week(dT_End)
        dT_End = New Date(wd.End_Date.Year, wd.End_Date.Month, wd.End_Date.Day, 23, 59, 59, 998)
    End Sub
End Class
End Namespace

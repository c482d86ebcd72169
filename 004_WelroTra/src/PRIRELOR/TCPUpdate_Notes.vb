' Provides report helpers: a linear price markup, calendar weeks counted as seven-day blocks from
' 1 January regardless of weekday, message-box error display, and a settings object holding a
' report's filters and grid.
Namespace PRIRELOR

    Public Class Markup
        Private Const Low_Amt As Double = 1
        Private Const High_Amt As Double = 150
        Private Const Low_Markup As Double = 4
        Private Const High_Markup As Double = 200

        ''' <summary>
        ''' The linear part maps a cost of 1 to 4 and 150 to 200, then the cost itself is added, so
        ''' a cost of 1 returns 5 and 150 returns 350.
        ''' </summary>
        Public Shared Function Calculate(cost As Double) As Double
            Return (1.3154362416107384 * cost) + 2.6845637583892614 + cost
        End Function

    End Class

    Public Class Week_Manager
        ''' <summary>
        ''' The last block can run into the next year, so 2023 ends with Week 53, 12/31 - 1/6.
        ''' </summary>
        Public Shared Function Collect_Weeks(iYear As Integer) As String
            Dim Str As String = ""

            Dim dt1 As New Date(iYear, 1, 1)
            Dim i As Integer = 0
            Do While dt1.Year <> iYear + 1
                i += 1
                Str = Str & "Week " & i & "   " & dt1.Month & "/" & dt1.Day & " - "
                dt1 = dt1.AddDays(6)
                Str = Str & dt1.Month & "/" & dt1.Day & vbNewLine
                dt1 = dt1.AddDays(1)
            Loop
            Return Str
        End Function

        ''' <summary>
        ''' If iWeek is below 1 or past the year's last block, neither date is assigned, so the
        ''' caller's values stay unchanged.
        ''' </summary>
        Public Shared Sub Collect_Range(iYear As Integer, iWeek As Integer, ByRef Date_Start As Date, ByRef Date_End As Date)
            Dim dt1 As New Date(iYear, 1, 1)
            Dim i As Integer = 0

            Do While dt1.Year <> iYear + 1
                i += 1
                If i = iWeek Then
                    Date_Start = New Date(dt1.Year, dt1.Month, dt1.Day, 0, 0, 0)
                    dt1 = dt1.AddDays(6)
                    Date_End = New Date(dt1.Year, dt1.Month, dt1.Day, 23, 59, 59, 999)
                    Exit Do
                End If
                dt1 = dt1.AddDays(7)
            Loop
        End Sub
    End Class

    Public Class Wrong_Code
        Public Shared Sub Report_Error(s As String, s2 As String)
            MsgBox(s)
        End Sub
        Public Shared Sub Report_Error(ex As Exception, s2 As String)
            MsgBox(ex.Message)
        End Sub
    End Class

    Public Class Report_Settings
        Public Start_Date, End_Date As Date
        Public Locations As String
        Public Confirmed_Calls As Boolean
        Public Loc_IDs As New List(Of Single)
        Public Gap_Mod, Per_Filter As Integer
        Public Ignore_Voids, Gap_Mode__Include_Quotes As Boolean
        Public gx As Janus.Windows.GridEX.GridEX
    End Class

End Namespace

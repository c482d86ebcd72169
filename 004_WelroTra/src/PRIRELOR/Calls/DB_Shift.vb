' Maps a date to a table tier by comparing it with four cutoffs, each the 1st of a month at
' midnight, worked out from the current UTC time on every call. With the current UTC month M, A is
' the 1st of month M-3, B of M-6, C of M-12 and D of M-36, so A > B > C > D. get_Target_Table
' tests these from newest to oldest and returns 1, 2, 3, 6 or 10. Test_Function prints the tier on
' each side of every cutoff to the clipboard.
Namespace PRIRELOR.Calls
Public Class DB_Shift

    Public Shared Sub Test_Function()

        Dim _Date As Date = Now
        Dim msg As String = ""

        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf

        msg &= "A" & vbCrLf
        ' Each group starts one day before a cutoff, so that line shows the older tier and the
        ' next two lines show the cutoff's own tier.
        _Date = get_A_Oldest.AddDays(-1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf

        msg &= "B" & vbCrLf
        _Date = get_B_Oldest.AddDays(-1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf

        msg &= "C" & vbCrLf
        _Date = get_C_Oldest.AddDays(-1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf

        msg &= "D" & vbCrLf
        _Date = get_D_Oldest.AddDays(-1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf
        _Date = _Date.AddDays(1)
        msg &= _Date.ToLongDateString & ": " & get_Target_Table(_Date) & vbCrLf

        Clipboard.SetText(msg)
    End Sub

    ''' <summary>
    ''' The checks must stay newest-first. For example, a date four months old fails the A test and
    ''' passes the B test, so it returns 2.
    ''' </summary>
    Public Shared Function get_Target_Table(d As Date) As Integer
        If d >= get_A_Oldest() Then
            Return 1
        ElseIf d >= get_B_Oldest() Then
            Return 2
        ElseIf d >= get_C_Oldest() Then
            Return 3
        ElseIf d >= get_D_Oldest() Then
            ' Dates on or after D but before C give 6, and anything older than D gives 10.
            Return 6
        Else : Return 10
        End If
    End Function

    ''' <summary>The names the callers use for get_Target_Table and get_A_Oldest.</summary>
    Public Shared Function Target_Table(d As Date) As Integer
        Return get_Target_Table(d)
    End Function
    Public Shared Function A_Oldest() As Date
        Return get_A_Oldest()
    End Function

    ''' <summary>
    ''' The day and time are reset after subtracting the year, so the cutoff only moves when the UTC
    ''' month changes.
    ''' </summary>
    Public Shared Function get_C_Oldest() As Date            '    '---First date= 1 yr old, 1st of the month, 12:00 am
        Dim Ref As Date, tmp As Date
        tmp = Now : tmp = tmp.ToUniversalTime()
        Ref = tmp.AddYears(-1)
        Return New Date(Ref.Year, Ref.Month, 1, 0, 0, 0, 0)
    End Function

    Public Shared Function get_B_Oldest() As Date            '    '---First date= 6 months after the C date
        ' The cutoff is built from the C cutoff, so the gap between B and C is always six months.
        Return get_C_Oldest().AddMonths(6)
    End Function

    Public Shared Function get_A_Oldest() As Date         '    '---First date= 3 months before the 1st of this month, 12:00 am
        Dim _Date = Now.ToUniversalTime()
        ' Taking the 1st before AddMonths means no day clamping can happen at month ends.
        Dim dt As New Date(_Date.Year, _Date.Month, 1, 0, 0, 0, 0)
        Return dt.AddMonths(-3)
    End Function

    Public Shared Function get_D_Oldest() As Date            '    '---First date= 3 yr old, 1st of the month, 12:00 am
        Dim Ref As Date, tmp As Date
        tmp = Now : tmp = tmp.ToUniversalTime()
        Ref = tmp.AddYears(-3)
        Return New Date(Ref.Year, Ref.Month, 1, 0, 0, 0, 0)
    End Function
End Class
End Namespace

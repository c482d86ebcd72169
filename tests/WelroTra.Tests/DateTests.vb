Imports WelroTra.PRIRELOR
Imports Xunit

' Date_TS: the 17-digit "SDT" stamps every record and request carries, and the holidays the call
' screen prices by.
Public Class DateTests

    <Fact>
    Public Sub SDT_stamp_round_trips_to_the_millisecond()
        Dim d As New Date(2024, 3, 31, 14, 5, 9, 7)
        ' The stamp is yyyyMMddHHmmssfff, with milliseconds as three digits: 7 ms becomes "007",
        ' giving 17 digits.
        Assert.Equal("20240331140509007", Date_TS.get_SDT(d))
        Assert.Equal(d, Date_TS.set_SDT(Date_TS.get_SDT(d)))
        ' SDT is overloaded both ways, Date to stamp and stamp to Date.
        Assert.Equal(d, Date_TS.SDT(Date_TS.SDT(d)))
    End Sub

    ''' <summary>A missing, short or broken stamp reads as 1 January 1970, or as the caller's default.</summary>
    <Fact>
    Public Sub SDT_stamp_missing_or_broken_reads_as_1970_or_the_default()
        Dim epoch As New Date(1970, 1, 1)
        ' Nothing reads as the epoch rather than throwing.
        Assert.Equal(epoch, Date_TS.set_SDT(CStr(Nothing)))
        ' Ten digits is too short, so it reads as the epoch.
        Assert.Equal(epoch, Date_TS.set_SDT("2024033114"))
        ' Seventeen digits with month 13, day 99 and hour 25 still reads as the epoch, not an
        ' exception.
        Assert.Equal(epoch, Date_TS.set_SDT("20241399250000000"))
        Dim fallback As New Date(1980, 1, 1)
        ' With a default passed, an empty or short stamp gives that default instead of 1970.
        Assert.Equal(fallback, Date_TS.set_SDT("", fallback))
        Assert.Equal(fallback, Date_TS.set_SDT("123", fallback))
    End Sub

    ''' <summary>The 12-hour clock shown on the board and call screens.</summary>
    <Fact>
    Public Sub Pretty_Time_shows_midnight_and_noon_as_12()
        ' Hour 0 shows as 12 AM, and the hour has no leading zero ("9:30").
        Assert.Equal("12:05 AM", Date_TS.Pretty_Time(New Date(2024, 1, 1, 0, 5, 0)))
        Assert.Equal("9:30 AM", Date_TS.Pretty_Time(New Date(2024, 1, 1, 9, 30, 0)))
        ' Noon counts as PM.
        Assert.Equal("12:00 PM", Date_TS.Pretty_Time(New Date(2024, 1, 1, 12, 0, 0)))
        Assert.Equal("1:05 PM", Date_TS.Pretty_Time(New Date(2024, 1, 1, 13, 5, 0)))
    End Sub

    ''' <summary>The holidays the call screen's holiday charge looks for (frm_CallScreen_New.Apply_Holiday.vb and .Event_Log_And_Digital.vb).</summary>
    <Fact>
    Public Sub Holidays_fall_on_their_days()
        Assert.Equal(New Date(2024, 3, 31), Date_TS.When_Easter(2024))
        Assert.Equal(New Date(2025, 4, 20), Date_TS.When_Easter(2025))
        Assert.True(Date_TS.Is_Easter(New Date(2025, 4, 20)))
        Assert.False(Date_TS.Is_Easter(New Date(2025, 4, 21)))
        ' 2024 Easter is 31 March, and 13 February is 47 days before it.
        Assert.True(Date_TS.Is_MardiGras(New Date(2024, 2, 13)))
        ' 28 November is the fourth Thursday of November 2024, and 21 November is the third.
        Assert.True(Date_TS.Is_Thanksgiving(New Date(2024, 11, 28)))
        Assert.False(Date_TS.Is_Thanksgiving(New Date(2024, 11, 21)))
        Assert.True(Date_TS.is_Black_Friday(New Date(2024, 11, 29)))
        ' 1 January 2024 was a Monday, so the 15th is the third Monday and the 8th is only the
        ' second.
        Assert.True(Date_TS.Is_MLKDay(New Date(2024, 1, 15)))
        Assert.False(Date_TS.Is_MLKDay(New Date(2024, 1, 8)))
        Assert.True(Date_TS.Is_Laborday(New Date(2024, 9, 2)))
        ' The Friend is_Labor_Day agrees with the public Is_Laborday for the first Monday of
        ' September.
        Assert.True(CBool(Friend_Call("WelroTra.PRIRELOR.Date_TS", "is_Labor_Day", New Date(2024, 9, 2))))
        ' 27 May is the last Monday of May 2024, and the 20th is not.
        Assert.True(CBool(Friend_Call("WelroTra.PRIRELOR.Date_TS", "is_Memorial_Day", New Date(2024, 5, 27))))
        Assert.False(CBool(Friend_Call("WelroTra.PRIRELOR.Date_TS", "is_Memorial_Day", New Date(2024, 5, 20))))
        ' 30 March is the Saturday before 2024 Easter.
        Assert.True(CBool(Friend_Call("WelroTra.PRIRELOR.Date_TS", "is_Easter_Sat", New Date(2024, 3, 30))))
    End Sub
End Class

Imports Xunit

' mod_General (a Friend module): the text and number helpers every record and screen uses.
Public Class GeneralTests
    Private Const General_Type As String = "WelroTra.mod_General"

    ''' <summary>Cut takes the text before a key of any length off the front; a missing key takes the rest and empties the buffer, which ends every read loop.</summary>
    <Fact>
    Public Sub Cut_takes_fields_off_the_front_until_the_buffer_is_empty()
        Dim args() As Object = {"ab{cYk{cYkc", "{cYk"}
        Assert.Equal("ab", CStr(Friend_Call(General_Type, "Cut", args)))
        Assert.Equal("{cYkc", CStr(args(0)))
        Assert.Equal("", CStr(Friend_Call(General_Type, "Cut", args)))
        Assert.Equal("c", CStr(args(0)))
        Assert.Equal("c", CStr(Friend_Call(General_Type, "Cut", args)))
        Assert.Equal("", CStr(args(0)))
    End Sub

    ''' <summary>CutIt, the one-character form (default key "&lt;") of the older records.</summary>
    <Fact>
    Public Sub CutIt_splits_at_a_one_character_key_until_the_buffer_is_empty()
        Dim args() As Object = {"12<<x", "<"}
        Assert.Equal("12", CStr(Friend_Call(General_Type, "CutIt", args)))
        Assert.Equal("", CStr(Friend_Call(General_Type, "CutIt", args)))
        Assert.Equal("x", CStr(Friend_Call(General_Type, "CutIt", args)))
        Assert.Equal("", CStr(args(0)))
    End Sub

    ''' <summary>Record fields that are empty or not numbers read as 0; ids of 18 digits (Emp_ID, Call_ID) fit sLong.</summary>
    <Fact>
    Public Sub sInt_and_sLong_read_empty_or_text_as_zero_and_keep_long_ids()
        Assert.Equal(0, CInt(Friend_Call(General_Type, "sInt", "")))
        Assert.Equal(0, CInt(Friend_Call(General_Type, "sInt", "abc")))
        Assert.Equal(42, CInt(Friend_Call(General_Type, "sInt", " 42 ")))
        Assert.Equal(0L, CLng(Friend_Call(General_Type, "sLong", "")))
        Assert.Equal(0L, CLng(Friend_Call(General_Type, "sLong", "x12")))
        Assert.Equal(201703151855472619L, CLng(Friend_Call(General_Type, "sLong", "201703151855472619")))
    End Sub

    <Fact>
    Public Sub Fix_PhoneNumber_dashes_seven_and_ten_digit_numbers_only()
        Assert.Equal("555-1234", CStr(Friend_Call(General_Type, "Fix_PhoneNumber", "5551234")))
        Assert.Equal("504-555-1234", CStr(Friend_Call(General_Type, "Fix_PhoneNumber", "5045551234")))
        Assert.Equal("15045551234", CStr(Friend_Call(General_Type, "Fix_PhoneNumber", "15045551234")))
        Assert.Equal("", CStr(Friend_Call(General_Type, "Fix_PhoneNumber", "")))
    End Sub

    ''' <summary>Decides locksmith work (colours, pricing, work time) from the call's task text.</summary>
    <Fact>
    Public Sub Task_Is_Locksmith_knows_locksmith_tasks_from_road_service()
        Assert.True(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", "LS")))
        Assert.True(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", "ls.Lockout")))
        Assert.True(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", "Auto.LS*Rekey")))
        Assert.False(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", "CDU")))
        Assert.False(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", "Tow")))
        Assert.False(CBool(Friend_Call(General_Type, "Task_Is_Locksmith", DirectCast(Nothing, String))))
    End Sub

    ''' <summary>Service hours: a window may run past midnight; both ends count.</summary>
    <Fact>
    Public Sub Time_Within_handles_day_and_overnight_windows()
        Dim d = New Date(2024, 5, 1)
        Dim at = Function(h As Integer, mi As Integer) d.AddHours(h).AddMinutes(mi)
        Assert.True(CBool(Friend_Call(General_Type, "Time_Within", at(9, 0), at(8, 0), at(17, 0), 0.0F)))
        Assert.True(CBool(Friend_Call(General_Type, "Time_Within", at(17, 0), at(8, 0), at(17, 0), 0.0F)))
        Assert.False(CBool(Friend_Call(General_Type, "Time_Within", at(17, 1), at(8, 0), at(17, 0), 0.0F)))
        Assert.True(CBool(Friend_Call(General_Type, "Time_Within", at(23, 30), at(22, 0), at(2, 0), 0.0F)))
        Assert.True(CBool(Friend_Call(General_Type, "Time_Within", at(1, 0), at(22, 0), at(2, 0), 0.0F)))
        Assert.False(CBool(Friend_Call(General_Type, "Time_Within", at(12, 0), at(22, 0), at(2, 0), 0.0F)))
    End Sub
End Class

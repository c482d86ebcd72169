Imports System.Globalization
Imports System.Threading
Imports WelroTra.PRIRELOR
Imports Xunit

' Currency: how money typed on the screens is read (Cleand, ~400 uses), shown (Empty_Or_Money,
' ~370 uses), divided for the reports (Frendly_Divide*, ~300 uses) and summed (Currency amounts).
Public Class CurrencyTests
    Implements IDisposable
    Private Const Currency_Type As String = "WelroTra.PRIRELOR.Currency"
    ''' <summary>
    ''' Type name passed to Friend_Call, which reaches the Friend members of Currency by name.
    ''' </summary>
    Private ReadOnly oldCulture As CultureInfo = Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test runs under en-US and expects "$"
    ''' with "," and "." in its strings.
    ''' </summary>
    Public Sub New()
        ' The program runs in US dollars.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test, so later tests on the same thread keep their own
    ''' culture.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = oldCulture
    End Sub

    <Fact>
    Public Sub Cleand_reads_typed_money_and_gives_0_for_anything_else()
        Assert.Equal(1234.5D, Currency.Cleand("$1,234.50"))
        ' Parentheses read as a negative amount, so "($5.00)" gives -5.
        Assert.Equal(-5D, Currency.Cleand("($5.00)"))
        ' The percent sign is dropped and the number is kept.
        Assert.Equal(7.5D, Currency.Cleand("7.5%"))
        Assert.Equal(0D, Currency.Cleand(""))
        ' Text that is not a number gives 0 instead of throwing.
        Assert.Equal(0D, Currency.Cleand("n/a"))
    End Sub

    <Fact>
    Public Sub Empty_Or_Money_shows_zero_as_blank_and_negatives_with_a_minus()
        Assert.Equal("", Currency.Empty_Or_Money(0D))
        Assert.Equal("$12.50", Currency.Empty_Or_Money(12.5D))
        ' A negative amount is expected with a leading minus, not in parentheses.
        Assert.Equal("-$5.00", Currency.Empty_Or_Money(-5D))
        ' The string form reads "$0.00" as zero, so it shows blank too.
        Assert.Equal("", Currency.Empty_Or_Money_String("$0.00"))
        Assert.Equal("10%", Currency.Empty_Or_Money_Or_Percent("10%"))
    End Sub

    ''' <summary>Report ratios never divide by zero.</summary>
    <Fact>
    Public Sub Frendly_Divide_family_gives_zero_forms_for_a_zero_divisor()
        ' 5 / 2 = 2.5, and a divisor of 0 gives 0 instead of throwing.
        Assert.Equal(2.5D, CDec(Friend_Call(Currency_Type, "Frendly_Divide", 5D, 2D)))
        Assert.Equal(0D, CDec(Friend_Call(Currency_Type, "Frendly_Divide", 5D, 0D)))
        ' 1 / 8 = 0.125, shown as a percent with two decimals, "12.50%".
        Assert.Equal("12.50%", CStr(Friend_Call(Currency_Type, "Frendly_DivideP", 1D, 8D)))
        Assert.Equal("0.00%", CStr(Friend_Call(Currency_Type, "Frendly_DivideP", 1D, 0D)))
        Assert.Equal("$2.50", CStr(Friend_Call(Currency_Type, "Frendly_DivideC", 5D, 2D)))
        Assert.Equal("$0.00", CStr(Friend_Call(Currency_Type, "Frendly_DivideC", 5D, 0D)))
        ' The CE form shows a zero divisor as blank, not "$0.00".
        Assert.Equal("", CStr(Friend_Call(Currency_Type, "Frendly_DivideCE", 5D, 0D)))
    End Sub

    ''' <summary>Every amount that comes in is rounded to cents under the amount's rounding mode.</summary>
    <Fact>
    Public Sub Amounts_round_each_addend_to_cents_by_their_mode()
        ' 2.345 sits halfway between cents, so banker's rounding goes to the even cent (2.34) and
        ' Nearest goes away from zero (2.35).
        Assert.Equal(2.34D, New Currency(2.345D, Currency.Round_Option.Nearest_Even__Bankers).Value)
        Assert.Equal(2.35D, New Currency(2.345D, Currency.Round_Option.Nearest).Value)
        ' Up raises 1.231 to 1.24, while Down cuts 1.239 to 1.23.
        Assert.Equal(1.24D, New Currency(1.231D, Currency.Round_Option.Up).Value)
        Assert.Equal(1.23D, New Currency(1.239D, Currency.Round_Option.Down).Value)
        Dim sum As New Currency()
        sum.Add("$10.00")
        sum.Add(2.5)
        sum.Subtract("1.25")
        ' Worked sum: 10.00 + 2.50 - 1.25 = 11.25, and "junk" adds nothing.
        sum.Add("junk")
        Assert.Equal(11.25D, sum.Value)
        Assert.True(sum.Matches(11.25))
    End Sub
End Class

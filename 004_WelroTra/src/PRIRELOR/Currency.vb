' Holds a running money total in a Decimal, rounding every incoming amount to two decimal places
' by the chosen Round_Option before it is added, subtracted or assigned. Strings, numbers and
' other Currency objects all funnel into the Decimal Add and Subtract overloads, and strings are
' first stripped of symbols by Cleand. The shared helpers format amounts as culture currency text,
' turn zero into an empty string for display, and divide without throwing on a zero divisor. Set
' Rounding before adding amounts, because values already summed are not re-rounded.
Option Explicit On

Namespace PRIRELOR
Public Class Currency
    Dim CAmt As Decimal
    ''' <summary>
    ''' Defaults to banker's rounding, which every constructor without a Round_Option argument
    ''' keeps.
    ''' </summary>
    Public Rounding As Round_Option = Round_Option.Nearest_Even__Bankers
    Public Enum Round_Option
        Nearest_Even__Bankers = 1
        Up = 2
        Down = 3
        Nearest = 4
    End Enum
    Public Sub New()
        CAmt = 0
    End Sub

    Public Sub New(ByVal amt() As Double)
        CAmt = 0
        For Each d As Double In amt
            Add(d)
        Next
    End Sub

    Public Sub New(ByVal amt() As String)
        CAmt = 0
        For Each d As String In amt
            Add(d)
        Next
    End Sub

    Public Sub New(ByVal amt As Double)
        CAmt = 0
        Add(amt)
    End Sub

    Public Sub New(ByVal rnd_option As Round_Option)
        Rounding = rnd_option
        CAmt = 0
    End Sub

    Public Sub New(ByVal amt As Double, ByVal rnd_option As Round_Option)
        ' Rounding is set before Add so the first amount is already rounded with the requested
        ' option.
        Rounding = rnd_option
        CAmt = 0
        Add(amt)
    End Sub

    Public Shared Function Empty_Or_Money(ByVal d As Decimal) As String
        If d = 0 Then
            Return ""
        Else
            Return toCurrencyString(d)

        End If
    End Function
    ''' <summary>
    ''' When the current culture writes negative currency in parentheses, they become a leading
    ''' minus, so ($5.00) turns into -$5.00.
    ''' </summary>
    Public Shared Function toCurrencyString(ByVal d As Decimal) As String
        If d < 0 Then
            Return d.ToString("c").Replace("(", "-").Replace(")", "")
        Else
            Return d.ToString("c")

        End If
    End Function
    ''' <summary>
    ''' Text with a percent sign passes through unchanged; anything else is parsed, and empty,
    ''' unparseable or zero input yields an empty string.
    ''' </summary>
    Public Shared Function Empty_Or_Money_Or_Percent(ByVal s As String) As String
        If String.IsNullOrEmpty(s) Then
            Return ""
        ElseIf s.Contains("%") Then
            Return s
        Else
            Dim d As Decimal = Cleand(s)
            If d = 0 Then
                Return ""
            Else
                Return toCurrencyString(d)
            End If
        End If
    End Function
    Public Shared Function Empty_Or_Money_String(ByVal s As String) As String
        If String.IsNullOrEmpty(s) Then
            Return ""
        Else
            Dim d As Decimal = Cleand(s)
            If d = 0 Then
                Return ""
            Else
                Return toCurrencyString(d)
            End If
        End If
    End Function
    Public Shared Function Empty_Or_Int(ByVal i As Integer) As String
        If i = 0 Then
            Return ""
        Else
            ' The Integer is converted to text implicitly on return.
            Return i
        End If
    End Function
    Public Shared Function Empty_Or_Long(ByVal i As Long) As String
        If i = 0 Then
            Return ""
        Else
            Return i
        End If
    End Function
    ''' <summary>
    ''' Returns cleaned text rather than a number, removing plus signs but keeping percent signs,
    ''' and gives "0" for empty input.
    ''' </summary>
    Public Shared Function Clean(ByVal amt As String) As String
        If String.IsNullOrEmpty(amt) Then Return "0"
        Return amt.Replace("$", "").Replace(",", "").Replace("(", "-").Replace(")", "").Replace("+", "").Trim
    End Function
    Public Shared Function Cleand(ByVal amt As String) As Decimal
        If String.IsNullOrEmpty(amt) Then Return 0
        Dim d As Decimal = 0
        ' Parenthesised negatives become minus signs and percent signs are dropped, so
        ' "(1,234.50)" gives -1234.50 and "12%" gives 12; text that still fails to parse gives 0.
        If Decimal.TryParse(amt.Replace("$", "").Replace(",", "").Replace("(", "-").Replace(")", "").Replace("%", "").Trim, d) Then
            Return d
        End If
        Return 0
    End Function
    Public Function Is_Zero() As Boolean
        Return CAmt = 0
    End Function
    Public Property Value() As Decimal
        Set(ByVal v As Decimal)
            ' Assigned values are rounded the same way as added ones.
            CAmt = Check_Rounding(v)
        End Set
        Get
            Return CAmt
        End Get
    End Property
    Public ReadOnly Property Display() As String
        Get
            Return CAmt.ToString("c")
        End Get
    End Property
    Public Sub Clear()
        CAmt = 0
    End Sub
    Private Function Check_Rounding(ByVal v As Decimal) As Decimal
        ' Each option keeps two decimal places; with 2.345, Nearest gives 2.35 and banker's gives
        ' 2.34, while 2.355 gives 2.36 under both.
        Select Case Rounding
            ' Truncates the magnitude toward zero, so 2.349 and -2.349 become 2.34 and -2.34.
            Case Round_Option.Down : Return CDec(Math.Sign(v) * Math.Floor(Math.Abs(v) * 100) / 100.0)
            Case Round_Option.Nearest : Return CDec(Math.Round(v, 2, MidpointRounding.AwayFromZero))
            Case Round_Option.Nearest_Even__Bankers : Return CDec(Math.Round(v, 2, MidpointRounding.ToEven))
            ' Ceiling moves toward positive infinity, so 2.341 becomes 2.35 but -2.349 becomes
            ' -2.34.
            Case Round_Option.Up : Return Math.Ceiling(v * 100) / 100
            Case Else : Return CDec(Math.Round(v, 2))
        End Select
    End Function

    ''' <summary>
    ''' Compares the stored totals directly, with no further rounding of the other object.
    ''' </summary>
    Public Function Matches(ByRef c As Currency) As Boolean
        Return CAmt = c.Value
    End Function
    Public Function Matches(ByVal amt As Double) As Boolean
        ' The Double is rounded with this object's option first, so 1.004 matches a total of 1.00.
        Return CAmt = Check_Rounding(CDec(amt))
    End Function
    Public Sub Add(ByVal amt() As Object)
        For Each a As Object In amt
            ' Each element is passed as Object, so the overload is chosen at run time from the
            ' element's actual type.
            Add(a)
        Next
    End Sub
    Public Sub Add(ByVal amt() As Double)
        For Each a As Double In amt
            Dim d As Decimal = CDec(a)
            Add(d)
        Next
    End Sub
    Public Sub Add(ByVal amt() As String)
        For Each s As String In amt
            Add(s)
        Next
    End Sub
    Public Sub Add(ByVal amt As String)
        If String.IsNullOrEmpty(amt) Then Return
        Dim d As Decimal = Cleand(amt)
        ' Empty, unparseable and zero text leave the total untouched.
        If d = 0 Then Return
        Add(d)
    End Sub
    Public Sub Add(ByVal amt As Long)
        Dim i As Decimal = CDec(amt)
        Add(i)
    End Sub
    Public Sub Add(ByVal amt As Integer)
        Dim i As Decimal = CDec(amt)
        Add(i)
    End Sub
    Public Sub Add(ByRef c As Currency)
        Add(c.Value)
    End Sub
    Public Sub Add(ByVal amt As Single)
        Dim i As Decimal = CDec(amt)
        Add(i)
    End Sub
    Public Sub Add(ByVal amt As Double)
        Dim i As Decimal = CDec(amt)
        Add(i)
    End Sub
    Public Sub Add(ByVal amt As Decimal)
        ' Rounding happens per amount, not on the sum: adding 0.005 three times under banker's
        ' rounding adds 0.00 each time and leaves the total unchanged.
        Dim x As Decimal = Check_Rounding(amt)
        CAmt += x
    End Sub
    Public Sub Subtract(ByVal amt() As String)
        For Each s As String In amt
            Subtract(s)
        Next
    End Sub
    Public Sub Subtract(ByVal amt() As Double)
        For Each a As Double In amt
            Subtract(a)
        Next
    End Sub
    Public Sub Subtract(ByVal amt() As Object)
        For Each a As Object In amt
            Subtract(a)
        Next
    End Sub
    Public Sub Subtract(ByVal amt As String)
        If String.IsNullOrEmpty(amt) Then Return
        Dim d As Decimal = Cleand(amt)
        If d = 0 Then Return
        Subtract(d)
    End Sub
    Public Sub Subtract(ByVal amt As Long)
        Dim i As Decimal = CDec(amt)
        Subtract(i)
    End Sub
    Public Sub Subtract(ByVal amt As Integer)
        Dim i As Decimal = CDec(amt)
        Subtract(i)
    End Sub
    Public Sub Subtract(ByVal amt As Single)
        Dim i As Decimal = CDec(amt)
        Subtract(i)
    End Sub
    Public Sub Subtract(ByVal amt As Decimal)
        ' Mirrors Add: the amount is rounded before it is taken off.
        amt = Check_Rounding(amt)
        CAmt -= amt
    End Sub
    Public Sub Subtract(ByRef c As Currency)
        Subtract(c.Value)
    End Sub
    Public Sub Subtract(ByVal amt As Double)
        Dim i As Decimal = CDec(amt)
        Subtract(i)
    End Sub
    Public Function Add_ForShow(ByVal o As Object) As Currency
        ' Works on a copy built from the current value and rounding option, so this object's total
        ' is left unchanged.
        Dim c As New Currency(CDbl(Value), Rounding)
        c.Add(o)

        Return c
    End Function
    Public Function Subtract_ForShow(ByVal o As Object) As Currency
        Dim c As New Currency(CDbl(Value), Rounding)
        c.Subtract(o)

        Return c
    End Function
    Public Function Add_ForShow(ByVal o() As Object) As Currency
        Dim c As New Currency(CDbl(Value), Rounding)
        c.Add(o)

        Return c
    End Function
    Public Function Subtract_ForShow(ByVal o() As Object) As Currency
        Dim c As New Currency(CDbl(Value), Rounding)
        c.Subtract(o)

        Return c
    End Function
    Friend Shared Function Frendly_Divide(ByVal v1 As Decimal, ByVal v2 As Decimal) As Decimal
        ' A zero divisor returns 0 instead of letting Decimal division throw.
        If v2 = 0 Then Return 0
        Return v1 / v2
    End Function
    Friend Shared Function Frendly_DivideC(ByVal v1 As Decimal, ByVal v2 As Decimal) As String
        If v2 = 0 Then Return (0).ToString("c")
        Return (v1 / v2).ToString("c")
    End Function
    Friend Shared Function Frendly_DivideCE(ByVal v1 As Decimal, ByVal v2 As Decimal) As String
        If v2 = 0 Then Return ""
        Return Currency.Empty_Or_Money(v1 / v2)
    End Function
    Friend Shared Function Frendly_DivideP(ByVal v1 As Decimal, ByVal v2 As Decimal) As String
        If v2 = 0 Then Return "0.00%"
        ' The ratio is scaled to a percentage, so 1 over 8 gives "12.50%".
        Return (CDec(v1 / v2) * 100).ToString("##0.00") & "%"
    End Function
    Friend Shared Function isNotZero(ByVal value As String) As Boolean
        Return Not isZero(value)
    End Function
    Friend Shared Function isZero(ByVal value As String) As Boolean
        ' Empty or unparseable text counts as zero because Cleand returns 0 for it.
        Return Cleand(value) = 0
    End Function
End Class
End Namespace

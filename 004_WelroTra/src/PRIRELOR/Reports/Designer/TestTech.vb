' Produces random sample numbers and timestamps from one shared Random. NumberHigh falls between
' 20 and 30 and NumberLow between 10 and 20, both rounded to two decimals, so the two ranges meet
' only at 20.00. DateHigh picks a random instant within a fixed month, and DateLow does the same
' and then adds one month.
Namespace prirelor.Reports.Designer
    Public Class TestTech
        Public Name As String
        Private Shared rand As Random = New Random()

        Public Shared ReadOnly Property NumberHigh As Double
            Get
                Return Math.Round(20.0 + rand.NextDouble() * 10.0, 2)
            End Get
        End Property

        Public Shared ReadOnly Property NumberLow As Double
            Get
                Return Math.Round(10.0 + rand.NextDouble() * 10.0, 2)
            End Get
        End Property

        Public Shared ReadOnly Property DateHigh As DateTime
            Get
                Dim startDate As DateTime = New DateTime(2023, 5, 1)
                Dim endDate As DateTime = New DateTime(2023, 5, 31, 23, 59, 59)

                Dim timeDifference = endDate - startDate
                ' NextDouble is below 1, so the floored tick offset stays inside the span; 0.5
                ' lands mid-month.
                Dim randomTicks = CLng(Math.Floor(rand.NextDouble() * timeDifference.Ticks))
                Return startDate.AddTicks(randomTicks)
            End Get
        End Property

        Public Shared ReadOnly Property DateLow As DateTime
            Get
                Dim startDate As DateTime = New DateTime(2023, 5, 1)
                Dim endDate As DateTime = New DateTime(2023, 5, 31, 23, 59, 59)

                Dim timeDifference = endDate - startDate
                Dim randomTicks = CLng(Math.Floor(rand.NextDouble() * timeDifference.Ticks))
                Dim v = startDate.AddTicks(randomTicks)
                Return v.AddMonths(1)
            End Get
        End Property

    End Class
End Namespace

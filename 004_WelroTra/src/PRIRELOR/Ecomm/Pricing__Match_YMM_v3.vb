Namespace PRIRELOR.Ecomm

	''' <summary>
	''' Year / make / model entry of a v3 pricing group. It is the LORRILIA vehicle range
	''' (Vehicle_Pricing___Detail) with what the v3 lookups ask of it.
	''' </summary>
	Public Class Pricing__Match_YMM_v3

		Public Sub New()
			Me.YMM = New YMMType()
		End Sub

		Public Property YMM As YMMType

		Public Class YMMType
			Inherits LORRILIA.Vehicle_Pricing___Detail

			''' <summary>
			''' Highest year of the range; an open upper end gives 99999.
			''' </summary>
			Friend Function get_Highest_Year() As Integer
				Dim s As String = Year_Range
				If String.IsNullOrEmpty(s) OrElse s.Contains("All Years") OrElse s.Contains("and up") Then Return 99999
				If s.Contains("Up to") Then
					Cut(s, "Up to")
					Return sInt(s)
				End If
				If s.Contains("-") Then Cut(s, "-")
				Return sInt(s)
			End Function

			''' <summary>
			''' Number of years the range covers, so the narrowest range can be preferred.
			''' </summary>
			Public ReadOnly Property rangeCount As Integer
				Get
					Return get_Highest_Year() - get_Lowest_Year() + 1
				End Get
			End Property

			''' <summary>
			''' One year inside the range: its first year, else its last, else this year.
			''' </summary>
			Public Function ReturnSampleYear() As Integer
				Dim low As Integer = get_Lowest_Year()
				If low > 0 Then Return low
				Dim high As Integer = get_Highest_Year()
				If high > 0 AndAlso high < 99999 Then Return high
				Return Now.Year
			End Function

		End Class
	End Class
End Namespace

' Guesses whether delimited text is tab- or comma-separated by counting how many times each
' delimiter can be cut from its first 1000 characters.
Namespace PRIRELOR
Public Class Import
	Public Enum File_Type
		Tab
		Comma
		Unknown
	End Enum

	Public Shared Function is_Tab_Or_Comma(ByRef s As String) As File_Type
		Dim tabs As Integer = 0, commas As Integer = 0
		Dim sTabs As String, sCommas As String
		If s.Length > 1000 Then
			sTabs = s.Substring(0, 1000)
			sCommas = s.Substring(0, 1000)
		Else
			sTabs = s
			sCommas = s
		End If


		' Counting ends when the sample is used up or Cut throws. Equal totals, such as those from
		' empty text, give Unknown.
		Try
			Do Until String.IsNullOrEmpty(sTabs)
				Cut(sTabs, vbTab)
				tabs += 1
			Loop
		Catch ex As Exception

		End Try

		Try
			Do Until String.IsNullOrEmpty(sCommas)
				Cut(sCommas, ",")
				commas += 1
			Loop
		Catch ex As Exception

		End Try


		If commas > tabs Then
			Return File_Type.Comma
		ElseIf tabs > commas Then
			Return File_Type.Tab
		Else
			Return File_Type.Unknown
		End If
	End Function
End Class
End Namespace

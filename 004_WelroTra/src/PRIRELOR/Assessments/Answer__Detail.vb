' Holds one answer and its result and joins them into a delimited text block, or splits one back
' out through Cut.
Imports System.Windows.Forms

Namespace PRIRELOR.Assessments
	Public Class Answer__Detail
		Public Answer, Result As String
		Public ID As Long
		Public Controls As New List(Of Control)
		Public txtAnswer As TextBox
		Public txtResult As TextBox

		Private Const key_mid As String = "BL:,"
		Private Const key_end As String = "e[5=D"

		Public Sub New()
		End Sub

		Public Function Compile() As String
			' The output is the answer, a separator, the result, another separator, then the end
			' marker.
			Compile = "" & Answer & key_mid &
							Result & key_mid &
							key_end
		End Function

		''' <summary>
		''' Cut is called first with the end marker, then twice with the separator, in the order
		''' that Compile writes them.
		''' </summary>
		Public Sub DeCompile(ByRef sBlock As String)
			Dim sSection As String = Cut(sBlock, key_end)
			Answer = Cut(sSection, key_mid)
			Result = Cut(sSection, key_mid)
		End Sub

	End Class
End Namespace

Imports System.Drawing.Imaging
Namespace PRIRELOR
Public Class Image_Options
	''' <summary>
	''' The output is larger by twice the width on each axis: a 10x10 image with width 3 becomes
	''' 16x16, with the original drawn at (3,3).
	''' </summary>
	Friend Shared Function AddBorder(ByVal bm As Bitmap, ByVal borderColor As Color, ByVal borderWidthInPixels As Integer) As Bitmap

		'Draw a border around all sides of the image

		Dim bmOut As Bitmap = New Bitmap(bm.Width + borderWidthInPixels * 2,
										 bm.Height + borderWidthInPixels * 2)

		'Draw the top margin
		For i = 0 To bmOut.Width - 1
			' The inclusive loop paints width+1 rows, and the extra row is then covered by the
			' drawn image. The same holds for the other three sides.
			For j = 0 To borderWidthInPixels
				bmOut.SetPixel(i, j, borderColor)
			Next
		Next

		'Draw the bottom margin
		For x = 0 To bmOut.Width - 1
			For y = bmOut.Height - 1 To bmOut.Height - 1 - borderWidthInPixels Step -1
				bmOut.SetPixel(x, y, borderColor)
			Next
		Next

		'Draw the left margin
		For x = 0 To borderWidthInPixels
			For y = 0 To bmOut.Height - 1
				bmOut.SetPixel(x, y, borderColor)
			Next
		Next

		'Draw the right margin
		For x = bmOut.Width - 1 To bmOut.Width - 1 - borderWidthInPixels Step -1
			For y = 0 To bmOut.Height - 1
				bmOut.SetPixel(x, y, borderColor)
			Next
		Next

		'Draw the original image in the new image
		Dim g As Graphics = Graphics.FromImage(bmOut)
		' Only the Graphics is disposed here. The caller still owns bm and the returned bitmap.
		g.DrawImage(bm, borderWidthInPixels, borderWidthInPixels,
					bm.Width, bm.Height)
		g.Dispose()

		Return bmOut
	End Function

End Class
End Namespace

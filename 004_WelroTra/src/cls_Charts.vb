' Draws a pie chart with a legend straight onto a panel's surface from parallel arrays of names,
' percentages and colours. Create_Pie first has Sort_These reorder all three arrays together by
' percentage, largest first. It then turns each percentage into a sweep angle and draws the slices
' one after another, each starting where the last one ended. The arrays are read from index 1, so
' index 0 is ignored.
Option Strict On

Public Class cls_Charts

#Region "Pies"

    Public Sub Create_Pie(ByRef P As Panel, ByVal Name() As String, ByVal Percent() As Single, ByVal BColor() As Color, Optional ByVal oAdjust As Integer = 0)
        Dim degrees() As Single = New Single(Name.GetUpperBound(0)) {}
        Dim i As Byte

        'sort these in descending order
        Sort_These(Name, Percent, BColor)

        Dim Diameter As Single = P.Width - 20 + oAdjust 'desired diameter
        ' The drawing is made outside the panel's Paint event, so it is not redrawn when the panel
        ' repaints.
        Dim g As Graphics = P.CreateGraphics 'this doesn't have to be the pictureboxes graphics, it could be the forms or panels instead
        Dim oBrush As Drawing2D.LinearGradientBrush
        Dim oPen As New Pen(Color.Black, 1)
        Dim StartDeg As Single = 360
        ' For example, 25 percent gives 25 × 0.01 × 360 = 90 degrees.
        For i = 1 To CByte(Name.GetUpperBound(0))
            degrees(i) = CType((Percent(i) * 0.01 * 360.0), Single)
        Next
        Dim F As New Font("arial", 12, FontStyle.Bold, GraphicsUnit.Pixel)
        For i = 1 To CByte(Name.GetUpperBound(0))
            oBrush = New Drawing2D.LinearGradientBrush(New RectangleF(10, 10, Diameter, Diameter), BColor(i), Color.AliceBlue, Drawing2D.LinearGradientMode.Horizontal)
            ' A negative sweep draws the slices counterclockwise from the 360 position, so after a
            ' 90-degree first slice the next one starts at 270.
            g.FillPie(oBrush, 10, 10, Diameter, Diameter, StartDeg, -degrees(i))
            g.DrawPie(oPen, 10, 10, Diameter, Diameter, StartDeg, -degrees(i))
            ' Legend rows stack below the pie 20 pixels apart, and each swatch uses the same brush
            ' as its slice.
            g.FillRectangle(oBrush, 10, Diameter + (20 * i), 20, 20)
            g.DrawString(CStr(Percent(i)) & "% " & Name(i), F, Brushes.Black, 32, Diameter + (20 * i) + 2)
            StartDeg -= degrees(i)
            If StartDeg < 0 Then StartDeg = 0
            oBrush.Dispose()
        Next
        F.Dispose()
        oPen.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Bubble sort, descending by c. Each swap moves s and d along with c, so every name,
    ''' percentage and colour stay matched. Arrays are reference types, so the caller's arrays are
    ''' reordered in place.
    ''' </summary>
    Private Sub Sort_These(ByRef s() As String, ByRef c() As Single, ByRef d() As Color)
        Dim x, z As Integer, t, a As String, y As Color
        For z = 1 To s.GetUpperBound(0) - 1
            For x = 1 To s.GetUpperBound(0) - 1
                If c(x) < c(x + 1) Then
                    t = s(x + 1) : a = CStr(c(x + 1)) : y = d(x + 1)
                    c(x + 1) = c(x) : s(x + 1) = s(x) : d(x + 1) = d(x)
                    c(x) = CType(a, Single) : s(x) = t : d(x) = y
                End If
            Next
        Next
    End Sub


#End Region

End Class

' Plane geometry on PointD values in Decimal arithmetic: a test for whether two segments cross,
' the distance from a point to a segment together with the nearest point on it, and the centroid
' of a polygon given as an ordered vertex list. The three functions share no state and can be
' called in any order.
Imports System.Math

Namespace PRIRELOR.Mapping
Public Class MMath


    ''' <summary>
    '''   This method returns true if line 1 intersects line 2... 
    ''' </summary>

    Friend Shared Function LineIntersectsLine(l1p1 As PointD, l1p2 As PointD, l2p1 As PointD, l2p2 As PointD) As Boolean
        ' d is the cross product of the two direction vectors. When it is zero the lines are
        ' parallel or collinear, and the function returns False before dividing, even for
        ' collinear segments that overlap.
        Dim q As Decimal = (l1p1.y - l2p1.y) * (l2p2.x - l2p1.x) - (l1p1.x - l2p1.x) * (l2p2.y - l2p1.y)
        Dim d As Decimal = (l1p2.x - l1p1.x) * (l2p2.y - l2p1.y) - (l1p2.y - l1p1.y) * (l2p2.x - l2p1.x)

        If d = 0 Then
            Return False
        End If

        ' r and s are the crossing's positions along segment 1 and segment 2, 0 at the first point
        ' and 1 at the second. Both must be in [0,1] for the crossing to lie on both segments,
        ' endpoints included. Example: (0,0)-(2,2) against (0,2)-(2,0) gives q = -4 and d = -8, so
        ' r = 0.5 and s = 0.5, a crossing at (1,1).
        Dim r As Decimal = q / d

        q = (l1p1.y - l2p1.y) * (l1p2.x - l1p1.x) - (l1p1.x - l2p1.x) * (l1p2.y - l1p1.y)
        Dim s As Decimal = q / d

        If r < 0 OrElse r > 1 OrElse s < 0 OrElse s > 1 Then
            Return False
        End If

        Return True
    End Function
    Friend Shared Function DistanceFromPointToLine(pt As PointD, p1 As PointD, p2 As PointD, ByRef closest As PointD) As Decimal
        Dim dx As Decimal
        Dim dy As Decimal

        Try

            ' t projects pt onto the segment, 0 at p1 and 1 at p2, and outside that range the
            ' nearer endpoint is used. Example: p1 (0,0), p2 (4,0) and pt (2,3) give t = 8/16 =
            ' 0.5, closest (2,0) and distance 3.
            dx = p2.x - p1.x
            dy = p2.y - p1.y
            If (dx = 0) And (dy = 0) Then
                ' It's a point not a line segment.
                closest = p1
                dx = pt.x - p1.x
                dy = pt.y - p1.y

                Return Sqrt(dx * dx + dy * dy)
            End If

            ' Calculate the t that minimizes the distance.
            Dim t As Decimal = ((pt.x - p1.x) * dx + (pt.y - p1.y) * dy) / (dx * dx + dy * dy)

            ' See if this represents one of the segment's
            ' end points or a point in the middle.
            If t < 0 Then
                closest = New PointD(p1.x, p1.y)
                dx = pt.x - p1.x
                dy = pt.y - p1.y
            ElseIf t > 1 Then
                closest = New PointD(p2.x, p2.y)
                dx = pt.x - p2.x
                dy = pt.y - p2.y
            Else
                closest = New PointD(p1.x + t * dx, p1.y + t * dy)
                dx = pt.x - closest.x
                dy = pt.y - closest.y
            End If

            Return Sqrt(dx * dx + dy * dy)
        Catch ex As Exception
            ' Any exception, such as a Decimal overflow, returns 9999999 in place of a distance,
            ' and closest may not have been set.
            Return 9999999
        End Try
    End Function

    Friend Shared Function Compute2DPolygonCentroid(ByRef pLst As List(Of PointD)) As PointD
        If pLst.Count = 0 Then
            Return New PointD(0, 0)
        Else
            Dim res As New PointD()
            Dim signedArea As Decimal = 0.0
            Dim x0 As Decimal = 0.0 ' Current vertex X
            Dim y0 As Decimal = 0.0 ' Current vertex Y
            Dim x1 As Decimal = 0.0 ' Next vertex X
            Dim y1 As Decimal = 0.0 ' Next vertex Y
            Dim a As Decimal = 0.0  ' Partial signed area

            ' For all vertices except last
            Dim i As Integer
            ' When this loop ends, VB leaves i at Count - 1, which the closing step uses to pair
            ' the last vertex with the first. Example: the square (0,0),(2,0),(2,2),(0,2) gives
            ' area terms 0, 4, 4, 0, a signed area of 4 and weighted sums of 24 and 24, so the
            ' centroid is (1,1).
            For i = 0 To pLst.Count - 2
                x0 = pLst(i).X
                y0 = pLst(i).Y
                x1 = pLst(i + 1).X
                y1 = pLst(i + 1).Y
                a = x0 * y1 - x1 * y0
                signedArea += a
                res.X += (x0 + x1) * a
                res.Y += (y0 + y1) * a
            Next

            ' Do last vertex
            x0 = pLst(i).X
            y0 = pLst(i).Y
            x1 = pLst(0).X
            y1 = pLst(0).Y
            a = x0 * y1 - x1 * y0
            signedArea += a
            res.X += (x0 + x1) * a
            res.Y += (y0 + y1) * a

            ' Halving the shoelace sum gives the signed area, and dividing the weighted sums by
            ' six times that area gives the centroid. The sign cancels, so the vertices may run
            ' either way round. A zero-area polygon, including any one- or two-point list, makes
            ' the divisor zero, which throws for Decimal.
            signedArea *= 0.5
            res.X /= 6 * signedArea
            res.Y /= 6 * signedArea

            Return res
        End If
    End Function
End Class
End Namespace

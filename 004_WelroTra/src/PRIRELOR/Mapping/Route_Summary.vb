' Plain data holders for a route's length in miles and duration in seconds, and for a decimal
' latitude and longitude point.
Namespace PRIRELOR.Mapping
Public Class Route_Summary
    Public Miles As Decimal
    Public Seconds As Integer
End Class

Public Class pointGPS
    Public Lat As New Decimal
    Public Lon As New Decimal

    Public Sub New()
    End Sub

    Public Sub New(ByVal _lat As Decimal, ByVal _lon As Decimal)
        Lat = _lat
        Lon = _lon
    End Sub
End Class
End Namespace

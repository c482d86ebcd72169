' Tests whether a value lies in a range inclusive at both ends; a minimum above the maximum always
' fails.
Namespace PRIRELOR.Ecomm
Module IntegerExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Function IsInRange(value As Integer, minValue As Integer, maxValue As Integer) As Boolean
        Return value >= minValue AndAlso value <= maxValue
    End Function
End Module
End Namespace

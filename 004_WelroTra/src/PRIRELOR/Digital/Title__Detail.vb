' Pairs a title with an account, a location and a digital job UID.
Namespace PRIRELOR.Digital
Public Class Title__Detail
    Public Title As String
    Public Digital_UID As Guid
    Public Account As String
    Public Location As String
End Class
End Namespace

' Carries a device's name and version as two public strings.
Namespace PRIRELOR.Personnel
Public Class Login_Fields
    Public Device_Name As String
    Public Device_Ver As String
End Class
End Namespace

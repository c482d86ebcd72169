' Declares an empty class named LanneRo with no members.
Namespace PRIRELOR.Digital
Public Class LanneRo

End Class
End Namespace

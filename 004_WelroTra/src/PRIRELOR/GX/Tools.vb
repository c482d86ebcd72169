' Declares the PRIRELOR.GX Tools class, which has no members.
Namespace PRIRELOR.GX
Public Class Tools

End Class
End Namespace

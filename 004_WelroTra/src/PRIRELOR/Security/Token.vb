' Pairs a token identifier with the time it expires.
Namespace PRIRELOR.Security
    Public Class Token
        Public ID As Guid
        Public Expire_On As Date
    End Class
End Namespace

Namespace PRIRELOR.Personnel
Partial Public Class Personnel__Detail
    ''' <summary>
    ''' The person's master account (Core.Default_MA reads it for the signed-in user). A function,
    ''' as a property of this name would clash with get_Default_MA.
    ''' </summary>
    Friend Function Default_MA() As Master_Account.Master_Account__Detail
        Return get_Default_MA()
    End Function
End Class
End Namespace

Namespace PRIRELOR.Calls
''' <summary>
''' Display text of a call's status number, as the accounting grids and exports show it
''' ("Completed", "Canceled", "GOA", "Void", "Quote", ...). A number outside the list shows as
''' itself.
''' </summary>
Public Class details
    Public Shared Function Status(ByVal i As Integer) As String
        Return CType(i, Pulsar_Call_Screen.Call_Status).ToString
    End Function
End Class
End Namespace

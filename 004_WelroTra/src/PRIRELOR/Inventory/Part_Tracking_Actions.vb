Namespace PRIRELOR.Inventory
    ''' <summary>
    ''' What a stock movement log entry (Tracking_Entry__Detail.Action) records; stored as its number.
    ''' </summary>
    Public Enum Part_Tracking_Actions As Integer
        Stock_Set = 0
        Added_To_Stock = 1
        Removed_From_Stock = 2
        Transfered = 3
        ReStocked = 4
        Stock_Invoiced = 5
    End Enum
End Namespace

Namespace PRIRELOR.Personnel
    ''' <summary>
    ''' Job titles that call search and the board test beside Mgr.Job_Titles; stored in the same
    ''' Byte JobTitle field, so each value stays clear of Mgr.Job_Titles' values.
    ''' </summary>
    Public Enum Job_Titles As Byte
        Accountant = 40
        Accountant_Network = 41
        Corporate_Network = 42
        Dispatcher_Supervisor = 43
        Invisible = 44
        NEtCallCheck = 45
        PACcalculate = 46
        SalesOps = 47
        Vice_Global = 48
        Developer = 102
    End Enum
End Namespace
